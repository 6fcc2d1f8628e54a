''' <summary>
''' Holds the shared state and helper routines for a judge's scoring terminal: globals for elements,
''' per-element info flags, deductions, cut times and video state, plus routines that the forms
''' call. Element strings are classified by text rules in CheckElementsValue, IsJump, IsLift and
''' CheckJumpElements, and the first of these depends on gstrCategoryChar. AllInputDone checks that
''' every visible element row has a GOE and every visible PC has points, then enables or greys the
''' SEND button on frmMain and, when the show flags are set, on frmMainPC and frmMainDed. SendProc
''' and ChangeSendStatus then switch that button between SEND and SENT. The current marks are
''' mirrored into the registry sections Elements, GOE, PCS and CutTime under keys No01, No02 and so
''' on; the Read functions and checkElmAndGoeAndPcs read them back, and resetTitleRegistry clears
''' them. RunCmd runs shell commands that point the Windows time service at gstrIP and resync the
''' clock.
''' </summary>
Module modJudge

    'Input status
    Public Const ST_RESET = 1
    ''' <summary>
    ''' DispStatus turns each of these codes into a colour and a Japanese or English message. A code
    ''' with no case there leaves the label text as it was.
    ''' </summary>
    Public Const ST_SET_ELEMENTS = 2
    Public Const ST_REVISE_ELEMENTS = 3
    Public Const ST_INSERT_ELEMENTS = 4
    Public Const ST_DELETE_ELEMENTS = 5
    Public Const ST_DECIDE_ELEMENTS = 6
    Public Const ST_START_CALC = 7
    Public Const ST_HURRY_UP = 8
    Public Const ST_CANCEL_AUTHORIZED = 9
    Public Const ST_UPDATE_ORDER = 20
    Public Const ST_UPDATE_RESULTS = 21

    ''' <summary>
    ''' These are bit values, so several can be held in one gintInfo entry at once. SetInfoStatus
    ''' ORs them in and masks them out.
    ''' </summary>
    Public Const INFO_REVIEW = 1
    Public Const INFO_LANDED_QUARTER = 2
    Public Const INFO_UNDERROTATION = 4
    Public Const INFO_DOWNGRADE = 8
    Public Const INFO_ATTENTION = 16
    Public Const INFO_EDGE = 32
    Public Const INFO_ESU = 64
    Public Const INFO_REPEATED = 256
    Public Const INFO_LIFT_TIMEOVER = 1024
    Public Const INFO_KICKOUT = 2048
    Public Const INFO_SYS_FALL = 4096
    Public Const INFO_NOVALUE = 8192

    Public Const VIDEO_NONE = 0
    Public Const VIDEO_INIT = 1
    Public Const VIDEO_RECORDING = 2
    Public Const VIDEO_PLAYING = 3

    Public Const STATUS_MAX = 13

    Public Const GALMEVIK_DLL As String = "GalmeVik.dll"
    Public Const COMNET_LIB_DLL As String = "ComnetLib.dll"
    Public Const VIDEO_GRABBER_DLL As String = "VideoGrabberNET.dll"
    Public Const DATASTEAD_RTSP_FILTER As String = "DatasteadRTSPFilter.zip"

    Public Const POWER_COMNET As String = "<power-password>"


    Public Const JAPANESE As String = "日本語"
    Public Const ENGLISH As String = "english"
    ''' <summary>
    ''' Set elsewhere and not read in this module. DispStatus chooses its language from gstrLang
    ''' instead.
    ''' </summary>
    Public gstrSelectLanguage As String

    Public gstrUserMode As String = ""
    Public gstrDebugMode As String = "false"
    Public gstrRefereePreviewMode As String = "false"
    Public gstrBackUpMode As String = "false"

    Public gstrKpDisp As String = "false"
    Public gstrLoadingDisp As String = "false"

    ''' <summary>
    ''' Current element row. Rows in this module are numbered from 1, not 0.
    ''' </summary>
    Public gintCurrentElePos As Integer = 1
    Public gclsInitRS As New clsInitRS

    Public gbolShowDeductions As Boolean = False
    Public gbolShowComponents As Boolean = False

    Public gstrCategory As String
    Public gstrCategoryChar As String
    Public gstrSegment As String

    ''' <summary>
    ''' Selects which completeness check AllInputDone applies: 1 needs the element GOEs, 2 needs the
    ''' PC points, 3 needs both, and 0 enables sending only when the previous function was "Event
    ''' Referee".
    ''' </summary>
    Public gintFunction As Integer = 3
    ''' <summary>
    ''' Number of element rows. Every row loop here and each registry key range for Elements, GOE
    ''' and CutTime runs from 1 to this value.
    ''' </summary>
    Public MAX_ELEMENT = 16
    Public gintMaxElements As Integer
    Public fontFactor As Single
    ''' <summary>
    ''' These six arrays run in parallel by deduction slot. SendProc sends slots 1 to 30 as
    ''' code:value pairs, so slot 0 is never sent.
    ''' </summary>
    Public gintDedCode(30) As Integer
    Public gstrDedTitle(30) As String
    Public gintDedMax(30) As Integer
    Public gintDedStep(30) As Integer
    Public gintDedValue(30) As Integer
    Public gintDedVote(30) As Integer

    Public gstrCriteria(6, 11) As String
    ''' <summary>
    ''' One bit-flag word per element row, built from the INFO_ constants through SetInfoStatus.
    ''' </summary>
    Public gintInfo(20) As Integer
    ''' <summary>
    ''' Holds two entries per element: row n uses indexes 2n-1 and 2n. This is how WriteCutTime
    ''' pairs them.
    ''' </summary>
    Public gstrCutTime(40) As String
    Public gstrCutDefaultTime(40) As String
    Public gintCutTimeDuration(20) As Integer
    ''' <summary>
    ''' Holds one of the VIDEO_ constants.
    ''' </summary>
    Public gintVideoStatus As Integer = VIDEO_NONE
    Public gsngVcRecordTimingGap As Single = -1
    Public gbolJugeInput As Boolean


    Public gbolPlayerOpened As Boolean = False
    Public gbolRecordStopFlag As Boolean = False
    Public gdblProgramStartTime As Double = 0
    Public gdblProgramEndTime As Double = 0
    Public gdblElePosSt As Double = 0
    Public gdblElePosEd As Double = 0
    Public gclsVideoLoad As New clsVideoLoad

    Public gintPcIndex As Integer
    ''' <summary>
    ''' Indexed from 1 to MAX_ELEMENT. AllInputDone and WriteGOETitle read GOEValue from it, so each
    ''' used slot must hold an object before those run.
    ''' </summary>
    Public glistElmSummarize(20) As clsElement
    Public gstrPrevFunction As String

    ''' <summary>
    ''' While True, ChangeSendStatus shows the authorized message again when a SENT button is reset
    ''' to SEND.
    ''' </summary>
    Public gbolDecideElements As Boolean
    Public gbolLookedDeduction As Boolean
    Public gintTcFallCode As Integer

#Region "Global Variables"

    Public gstrVideoStreamPath As String
    Public gstrWithVideo As String
    Public gbolRecording As Boolean
    Public gstrVideoFolder As String
    Public gstrVideoFileName As String
    Public gstrVideoFilePath As String
    Public gbolPlayingVideo As Boolean
    Public gclsMultiClick As clsMultiClick

#End Region

#Region "Logging"

    Public gLogger As Logger

#End Region

#Region "Setting from registry"

    ''' <summary>
    ''' Uses "none" as the marker for a missing value. The default is written back on first run, so
    ''' later reads find a stored value and the defaults apply only once.
    ''' </summary>
    Public Sub GetSettings()
        '--- Read from Setting registry ---
        gstrVideoFolder = CStr(ReadRegistry("Settings", "Vs1SharedFolder", "none"))
        If gstrVideoFolder = "none" Then
            gstrVideoFolder = "c:\FxJS"
            WriteRegistry("Settings", "Vs1SharedFolder", gstrVideoFolder)
        End If
        gstrVideoFileName = CStr(ReadRegistry("Settings", "VideoFileName", "none"))
        If gstrVideoFileName = "none" Then
            gstrVideoFileName = "vg000001.avi"
            WriteRegistry("Settings", "VideoFileName", gstrVideoFileName)
        End If
    End Sub

#End Region

    ''' <summary>
    ''' Converts "mm:ss" or "mm:ss.fff" to seconds. For "01:23.45", InStr finds the dot at 6, so
    ''' strTmp is "00:01:23" (83 seconds) and Val(".45") adds 0.45, giving 83.45. Without a dot the
    ''' fraction is 0. Text that Date.Parse rejects throws.
    ''' </summary>
    Public Function ConvTimeStr2Double(ByVal strTime As String) As Double
        Dim intPos As Integer
        Dim strTmp As String
        Dim sBuf As Double
        Dim dblSecond As Double

        intPos = InStr(strTime, ".")
        If intPos > 0 Then
            ' The "00:" prefix makes Date.Parse read the input as minutes and seconds rather than
            ' hours and minutes.
            strTmp = "00:" & strTime.Substring(0, intPos - 1)
            sBuf = CDbl(Val(strTime.Substring(intPos - 1, (strTime.Length - intPos) + 1)))
        Else
            strTmp = "00:" & strTime
            sBuf = 0
        End If
        dblSecond = DateDiff(DateInterval.Second, Date.Parse("00:00:00"), Date.Parse(strTmp)) + sBuf
        Return dblSecond

    End Function
    ''' <summary>
    ''' Formats milliseconds as mm:ss with intDig decimals (0 to 2). For 83450: minutes = 1,
    ''' remainder 23450 is padded to "23450" and split to "23.450", so intDig 2 gives "01:23.45", 1
    ''' gives "01:23.4" and 0 gives "01:23".
    ''' </summary>
    Public Function ConvTimeLong2Str(ByVal lngTime As Long, Optional ByVal intDig As Integer = 2) As String
        Dim lngMin As Long
        Dim lngSec As Long
        Dim strTmp As String

        ' Zero returns a fixed string for intDig 0 to 2. Any other intDig falls through to the
        ' Case Else below and returns "".
        If lngTime = 0 Then
            Select Case intDig
                Case 0
                    ConvTimeLong2Str = "00:00"
                    Exit Function
                Case 1
                    ConvTimeLong2Str = "00:00.0"
                    Exit Function
                Case 2
                    ConvTimeLong2Str = "00:00.00"
                    Exit Function
            End Select
        End If
        lngMin = lngTime \ 60000
        lngSec = lngTime Mod 60000

        ' Pads to five digits so that seconds under 10 keep a leading zero: 5000 ms becomes
        ' "05000", then "05.000".
        strTmp = "00000" & CStr(lngSec)
        strTmp = Right(strTmp, 5)
        strTmp = Left(strTmp, 2) & "." & Right(strTmp, 3)

        Select Case intDig
            Case 0
                ' Right(..., 2) keeps only the last two minute digits, so 100 minutes shows as
                ' "00".
                ConvTimeLong2Str = Right("00" & CStr(lngMin), 2) & ":" & Left(strTmp, 2)
            Case 1
                ConvTimeLong2Str = Right("00" & CStr(lngMin), 2) & ":" & Left(strTmp, 4)
            Case 2
                ConvTimeLong2Str = Right("00" & CStr(lngMin), 2) & ":" & Left(strTmp, 5)
            Case Else
                ConvTimeLong2Str = ""
        End Select

    End Function
    ''' <summary>
    ''' Sets or clears the given bits in row intPos. With 32 and then 1 set, the word is 33;
    ''' clearing 32 leaves 1. Other bits are untouched.
    ''' </summary>
    Public Sub SetInfoStatus(ByVal intPos As Integer, ByVal intInfo As Integer, ByVal bolSet As Boolean)

        If bolSet = True Then
            gintInfo(intPos) = gintInfo(intPos) Or intInfo
        Else
            gintInfo(intPos) = gintInfo(intPos) And Not intInfo
        End If
    End Sub

    ''' <summary>
    ''' Returns 1 if any "+"-separated part of strElement counts as a leveled or valued element
    ''' under the current category rules, otherwise 0. Empty or blank input returns 0, and any count
    ''' above 1 is reduced to 1 at the end.
    ''' </summary>
    Public Function CheckElementsValue(ByVal strElement As String) As Integer
        Dim i As Integer
        Dim intCheckVal As Integer
        Dim strSplit() As String
        Dim strTmp As String

        If strElement.Trim() = "" Then Return 0

        strSplit = Split(strElement, "+")

        intCheckVal = 0
        For i = 0 To strSplit.Length - 1

            If strSplit(i).Trim() = "" Then Continue For

            ' For single jump
            If strSplit.Length = 1 And InStr(1, strSplit(i), "*") > 0 Then
                intCheckVal = 0
                Exit For
            End If

            ' Writes to the shared global, not to a local copy, so an empty category stays "L" for
            ' every later caller.
            If gstrCategoryChar = "" Then gstrCategoryChar = "L"

            Select Case gstrCategoryChar
                Case "L", "M"
                    If strSplit(i) = "W" Then
                        intCheckVal += 1
                        Continue For
                    End If
                    ' In VB, And binds tighter than Or. The part is skipped if it has no "B" and
                    ' no digit 1 to 4, or if it starts with "1" and contains "<<". So "3Lz"
                    ' counts, while "CCoSp" and "1A<<" do not.
                    If InStr(1, strSplit(i), "B") = 0 And InStr(1, strSplit(i), "1") = 0 And InStr(1, strSplit(i), "2") = 0 And _
                        InStr(1, strSplit(i), "3") = 0 And InStr(1, strSplit(i), "4") = 0 Or _
                        (Left(strSplit(i), 1) = "1" And InStr(1, strSplit(i), "<<")) _
                    Then
                        Continue For
                    End If

                    intCheckVal += 1

                Case "P"
                    ' Drops the first character of lift and twizzle parts before the test, so the
                    ' leading digit does not count as a level. "3Tw2" becomes "Tw2" and counts;
                    ' "3Tw" becomes "Tw" and does not.
                    If InStr(1, strSplit(i), "Li") > 0 Or InStr(1, strSplit(i), "Tw") > 0 Then
                        strTmp = Mid(strSplit(i), 2)

                    Else
                        strTmp = strSplit(i)
                    End If

                    If Right(strTmp, 1) <> "B" And InStr(1, strTmp, "1") = 0 And InStr(1, strTmp, "2") = 0 And _
                        InStr(1, strTmp, "3") = 0 And InStr(1, strTmp, "4") = 0 Then
                        Continue For
                    End If

                    intCheckVal += 1

                Case "D"

                    ' Strips one leading "1" and then one leading "2". "2TwW3" becomes "TwW3" and
                    ' counts through the 3, while "2TwW" counts only when the whole element
                    ' contains "+trans" in any letter case.
                    If Left(strSplit(i), 1) = "1" Then strSplit(i) = Mid(strSplit(i), 2)
                    If Left(strSplit(i), 1) = "2" Then strSplit(i) = Mid(strSplit(i), 2)

                    If InStr(1, strSplit(i), "1") = 0 And InStr(1, strSplit(i), "2") = 0 And _
                        InStr(1, strSplit(i), "3") = 0 And InStr(1, strSplit(i), "4") = 0 And InStr(1, LCase(strElement), "+trans") = 0 Then
                        Continue For
                    End If

                    intCheckVal += 1

                Case "S"
                    ' Here the value is overwritten for each part instead of added to, so the last
                    ' non-empty part decides. In "SlLi4+W" the final part "W" is one character
                    ' long and gives 0.
                    intCheckVal = 1

                    Dim sUpper As String
                    Dim sR As String

                    sUpper = UCase(strSplit(i))

                    sR = Right(strSplit(i), 1)

                    If Len(sUpper) = 1 Then

                        intCheckVal = 0

                    Else
                        If sR <> "B" And sR <> "1" And sR <> "2" And sR <> "3" And sR <> "4" Then

                            intCheckVal = 0

                        Else

                            intCheckVal = 1

                        End If

                    End If

            End Select

        Next i

        If intCheckVal > 0 Then intCheckVal = 1

        Return intCheckVal

    End Function

    ''' <summary>
    ''' Tests only the first "+" part after removing "&lt;", "!", lowercase "e" and "*". "3Lze&lt;"
    ''' reduces to "3Lz" and returns True. A bare "W" is not in the lists, but "1W" is.
    ''' </summary>
    Public Function IsJump(ByVal strElement As String) As Boolean

        Dim blnReturn As Boolean = False
        Dim strJump = (Split(strElement, "+")(0))

        strJump = Replace(strJump, "<", "")
        strJump = Replace(strJump, "!", "")
        strJump = Replace(strJump, "e", "")
        strJump = Replace(strJump, "*", "")

        If strJump = "1W" Then
            blnReturn = True
        End If

        If strJump = "4A" Or strJump = "4T" Or strJump = "4Lz" Or _
            strJump = "4F" Or strJump = "4Lo" Or strJump = "4S" Then
            blnReturn = True
        End If

        If strJump = "3A" Or strJump = "3T" Or strJump = "3Lz" Or _
            strJump = "3F" Or strJump = "3Lo" Or strJump = "3S" Then
            blnReturn = True
        End If

        If strJump = "2A" Or strJump = "2T" Or strJump = "2Lz" Or _
            strJump = "2F" Or strJump = "2Lo" Or strJump = "2S" Then
            blnReturn = True
        End If

        If strJump = "1A" Or strJump = "1T" Or strJump = "1Lz" Or _
            strJump = "1F" Or strJump = "1Lo" Or strJump = "1S" Then
            blnReturn = True
        End If

        If strJump = "A" Or strJump = "T" Or strJump = "Lz" Or _
            strJump = "F" Or strJump = "Lo" Or strJump = "S" Then
            blnReturn = True
        End If

        If strJump = "1Eu" Or strJump = "Eu" Then
            blnReturn = True
        End If

        Return blnReturn

    End Function

    ''' <summary>
    ''' Like IsJump but also strips "&gt;", and tests only the first part against the lift codes
    ''' with an optional B or a 1 to 4 suffix. "CuLi4&lt;" reduces to "CuLi4" and returns True. ChLi
    ''' is accepted only plain or with the 1 suffix.
    ''' </summary>
    Public Function IsLift(ByVal strElement As String) As Boolean

        Dim blnReturn As Boolean = False
        Dim strLift = (Split(strElement, "+")(0))

        strLift = Replace(strLift, "<", "")
        strLift = Replace(strLift, "!", "")
        strLift = Replace(strLift, "e", "")
        strLift = Replace(strLift, "*", "")
        strLift = Replace(strLift, ">", "")

        '単一
        If strLift = "StaLi" Or strLift = "SlLi" Or strLift = "CuLi" Or strLift = "RoLi" Or strLift = "ChLi" Or strLift = "Li" Then
            blnReturn = True
        End If
        'B 付き 3 人用
        If strLift = "StaLiB" Or strLift = "SlLiB" Or strLift = "CuLiB" Or strLift = "RoLiB" Then
            blnReturn = True
        End If
        '1 人用
        If strLift = "StaLi1" Or strLift = "SlLi1" Or strLift = "CuLi1" Or strLift = "RoLi1" Or strLift = "ChLi1" Then
            blnReturn = True
        End If
        '2 人用
        If strLift = "StaLi2" Or strLift = "SlLi2" Or strLift = "CuLi2" Or strLift = "RoLi2" Then
            blnReturn = True
        End If
        '3 人用
        If strLift = "StaLi3" Or strLift = "SlLi3" Or strLift = "CuLi3" Or strLift = "RoLi3" Then
            blnReturn = True
        End If
        '4 人用
        If strLift = "StaLi4" Or strLift = "SlLi4" Or strLift = "CuLi4" Or strLift = "RoLi4" Then
            blnReturn = True
        End If

        Return blnReturn

    End Function

    ''' <summary>
    ''' True when any "+"-separated part contains a digit 1 to 4 directly followed by a jump code.
    ''' "3Lz+2T" is True and "A" alone is False.
    ''' </summary>
    Public Function CheckJumpElements(elements As String) As Boolean
        Dim result As New List(Of Boolean)

        For Each element In elements.Split("+")
            result.Add(CheckJump(element))
        Next

        Return result.FindIndex(Function(x) x) >= 0
    End Function

    Private Function CheckJump(element As String) As Boolean
        Dim jumps As New List(Of String) From {"W", "A", "S", "T", "Lo", "F", "Lz", "Eu"}

        For Each jump In jumps
            ' The pattern is not anchored, so a match anywhere in the part is enough. "3Tw2"
            ' matches through "3T".
            If Text.RegularExpressions.Regex.IsMatch(element, "[1-4]" & jump) Then Return True
        Next

        Return False
    End Function

    Public Function AllInputDone() As Boolean
        Dim i As Integer
        Dim mark As Boolean = True
        Dim markJudgeDone As Boolean
        Dim pcJudgeDone As Boolean

        ' Always returns True for gintFunction values with no case below. In that case the send
        ' buttons are left as they are.
        With frmMain

            markJudgeDone = True
            ' Rows 1 to MAX_ELEMENT are read until the first hidden one. A hidden first row
            ' means no elements, so marks are not complete. Every visible row before that needs
            ' a GOE.
            For i = 1 To MAX_ELEMENT
                If Not .elmHost(i).Visible Then
                    If i = 1 Then
                        markJudgeDone = False
                    End If
                    Exit For
                End If
                If glistElmSummarize(i).GOEValue = "" Then
                    markJudgeDone = False
                    Exit For
                End If
            Next i

            ' A visible PC still counts as missing while its label shows "" or "0.00". Hidden PC
            ' panels are ignored.
            pcJudgeDone = True
            For i = 1 To 5
                If .pnlPcBase(i).Visible Then
                    If .lblPcPoints(i).Text = "" Then
                        pcJudgeDone = False
                        Exit For
                    End If
                    If .lblPcPoints(i).Text = "0.00" Then
                        pcJudgeDone = False
                        Exit For
                    End If
                End If
            Next i

            ' gintFunction 0 is handled only on this branch, where the send button is enabled
            ' without checking any input.
            If InStr(1, gstrPrevFunction, "Event Referee") Then
                Select Case gintFunction
                    Case 0
                        mark = EnabledInAllInputDone()
                    Case 3
                        If markJudgeDone And pcJudgeDone Then
                            mark = EnabledInAllInputDone()
                        Else
                            mark = DisabledInAllInputDone()
                        End If
                    Case 1
                        If markJudgeDone Then
                            mark = EnabledInAllInputDone()
                        Else
                            mark = DisabledInAllInputDone()
                        End If
                    Case 2
                        If pcJudgeDone Then
                            mark = EnabledInAllInputDone()
                        Else
                            mark = DisabledInAllInputDone()
                        End If
                End Select
            Else
                Select Case gintFunction
                    Case 3
                        If markJudgeDone And pcJudgeDone Then
                            mark = EnabledInAllInputDone()
                        Else
                            mark = DisabledInAllInputDone()
                        End If
                    Case 1
                        If markJudgeDone Then
                            mark = EnabledInAllInputDone()
                        Else
                            mark = DisabledInAllInputDone()
                        End If
                    Case 2
                        If pcJudgeDone Then
                            mark = EnabledInAllInputDone()
                        Else
                            mark = DisabledInAllInputDone()
                        End If
                End Select
            End If
        End With

        Return mark

    End Function

    ''' <summary>
    ''' Returns True only when frmMain's button reads SEND or SENT. For any other text nothing
    ''' changes and it returns False.
    ''' </summary>
    Private Function EnabledInAllInputDone() As Boolean

        Dim bolCurr As Boolean

        With frmMain
            ' Captured before any change, because the SENT branch must restore this prior enabled
            ' state.
            bolCurr = .btnSend.Enabled

            If .btnSend.Text = "SEND" Then
                .btnSend.Enabled = True
                .btnSend.BackColor = Color.Blue

                If gbolShowComponents Then
                    With frmMainPC
                        .btnSend.Enabled = True
                        .btnSend.BackColor = Color.Blue
                    End With

                End If

                If gbolShowDeductions Then
                    With frmMainDed
                        .btnSend.Enabled = True
                        .btnSend.BackColor = Color.Blue
                    End With
                End If

                EnabledInAllInputDone = True

            ' SENT stays red. Each button is enabled only if frmMain's button was already enabled,
            ' so a locked button stays locked. frmMain's earlier state also decides this for the
            ' PC and deduction forms.
            ElseIf .btnSend.Text = "SENT" Then
                .btnSend.Enabled = True
                .btnSend.BackColor = Color.Red

                If bolCurr = False Then
                    .btnSend.Enabled = False
                End If

                If gbolShowComponents Then
                    With frmMainPC
                        .btnSend.Enabled = True
                        .btnSend.BackColor = Color.Red

                        If bolCurr = False Then
                            .btnSend.Enabled = False
                        End If
                    End With

                End If

                If gbolShowDeductions Then
                    With frmMainDed
                        .btnSend.Enabled = True
                        .btnSend.BackColor = Color.Red

                        If bolCurr = False Then
                            .btnSend.Enabled = False
                        End If
                    End With
                End If

                EnabledInAllInputDone = True

            Else
                EnabledInAllInputDone = False
            End If

        End With

    End Function

    ''' <summary>
    ''' Gray marks a send button that must stay off. EnabledButtonProc checks for this colour and
    ''' then leaves the button disabled when it unlocks input.
    ''' </summary>
    Private Function DisabledInAllInputDone() As Boolean

        frmMain.btnSend.Enabled = False
        frmMain.btnSend.BackColor = Color.Gray

        If gbolShowComponents Then
            With frmMainPC
                .btnSend.Enabled = False
                .btnSend.BackColor = Color.Gray
            End With
        End If

        If gbolShowDeductions Then
            With frmMainDed
                .btnSend.Enabled = False
                .btnSend.BackColor = Color.Gray
            End With
        End If

        DisabledInAllInputDone = False

    End Function

    ''' <summary>
    ''' Marks the marks as sent and shows SENT in red on all three forms. Unless bolBackUp is set,
    ''' it also sends the deductions line to both output buffers and then calls
    ''' frmMain.SendAllMarkProc.
    ''' </summary>
    Public Sub SendProc(ByVal bolBackUp As Boolean)
        Dim strTmp As String
        Dim i As Integer

        gclsMessage.Sent = True
        With frmMain
            .lblMessage.ForeColor = gclsColors.AuthorizedForeColor
            .lblMessage.BackColor = gclsColors.AuthorizedBackColor
            frmMainPC.lblMessage.ForeColor = gclsColors.AuthorizedForeColor
            frmMainPC.lblMessage.BackColor = gclsColors.AuthorizedBackColor
            frmMainDed.lblMessage.ForeColor = gclsColors.AuthorizedForeColor
            frmMainDed.lblMessage.BackColor = gclsColors.AuthorizedBackColor
            .btnSend.BackColor = Color.Red
            .btnSend.Text = "SENT"
            frmMainPC.btnSend.BackColor = Color.Red
            frmMainPC.btnSend.Text = "SENT"
            frmMainDed.btnSend.BackColor = Color.Red
            frmMainDed.btnSend.Text = "SENT"
            .pnlSendBase.BackColor = Color.Black
            frmMainPC.pnlSendBase.BackColor = Color.Black
            frmMainDed.pnlSendBase.BackColor = Color.Black

            If bolBackUp = False Then
                strTmp = ""
                ' Builds "FrJsAllDeductions:<judge ID>" followed by code:value pairs for codes 51
                ' to 69 only. For example, a slot with code 52 and value 1 adds ":52:1".
                strTmp = "FrJsAllDeductions:" & frmMain.pstrJudgeID
                For i = 1 To 30
                    If gintDedCode(i) > 50 And gintDedCode(i) < 70 Then
                        If gintDedCode(i) <> 0 Then
                            strTmp = strTmp & ":" & gintDedCode(i)
                            strTmp = strTmp & ":" & gintDedValue(i)
                        End If
                    End If
                Next

                strTmp = gclsInitRS.AddCmdIdentificationCode(strTmp)
                ' The line needs CRLF after the identification code is added, so the code ends up
                ' before the line break.
                strTmp = strTmp & vbCrLf

                SockOutBufferWrite(strTmp)
                SockOutBufferWrite2(strTmp)

                frmMain.SendAllMarkProc()
            End If

            ' If a lock was requested while input was still open, it takes effect here, after
            ' sending. The GOE buttons are disabled and the flag is cleared so the lock is applied
            ' only once.
            If frmMain.pbolButtonLockFlag Then
                gbolJugeInput = False
                EnabledButtonProc(gbolJugeInput)
                frmMain.pbolButtonLockFlag = False
            End If
        End With

    End Sub

    ''' <summary>
    ''' Enables or disables the five PC title buttons and GOE buttons 0 to 10, then disposes any
    ''' open PC or deduction form.
    ''' </summary>
    Public Sub EnabledProc(ByVal bolFlag As Boolean)

        Dim intI As Integer

        With frmMain
            For intI = 1 To 5
                .btnPcTitle(intI).Enabled = bolFlag
            Next intI

            For intI = 0 To 10

                .btnGOE(intI).Enabled = bolFlag

            Next intI
        End With

        If gbolShowComponents Then
            frmMain.pnlDispForm.Visible = False
            frmMainPC.Dispose()
            ' The flag is cleared with the Dispose. Code that checks gbolShowComponents before
            ' touching frmMainPC then skips the disposed form.
            gbolShowComponents = False
        End If

        If gbolShowDeductions Then
            frmMain.pnlDispForm.Visible = False
            frmMainDed.Dispose()
            gbolShowDeductions = False
        End If

    End Sub

    ''' <summary>
    ''' Switches each form's Help button between red and black on its own. A button with any other
    ''' colour keeps it. SendAllMarkProc is called afterwards in every case.
    ''' </summary>
    Public Sub HelpProc()

        If frmMain.btnHelp.BackColor = Color.Red Then
            frmMain.btnHelp.BackColor = Color.Black
        ElseIf frmMain.btnHelp.BackColor = Color.Black Then
            frmMain.btnHelp.BackColor = Color.Red
        End If

        If frmMainPC.btnHelp.BackColor = Color.Red Then
            frmMainPC.btnHelp.BackColor = Color.Black
        ElseIf frmMainPC.btnHelp.BackColor = Color.Black Then
            frmMainPC.btnHelp.BackColor = Color.Red
        End If

        If frmMainDed.btnHelp.BackColor = Color.Red Then
            frmMainDed.btnHelp.BackColor = Color.Black
        ElseIf frmMainDed.btnHelp.BackColor = Color.Black Then
            frmMainDed.btnHelp.BackColor = Color.Red
        End If

        frmMain.SendAllMarkProc()
    End Sub

    ''' <summary>
    ''' Locks (False) or unlocks (True) mark input: GOE buttons 0 to 10, PC point buttons 0 to 14,
    ''' and deduction buttons 1 to 10. The lock message is shown whenever input is locked.
    ''' </summary>
    Public Sub EnabledButtonProc(ByVal bolFlag As Boolean)

        Dim intI As Integer

        With frmMain

            For intI = 0 To 10
                .btnGOE(intI).Enabled = bolFlag
            Next intI
            .lblLockMessage.Visible = Not bolFlag

            ' A gray send button was disabled by DisabledInAllInputDone because input is
            ' incomplete. Skipping it keeps an unlock from enabling a send that is not yet
            ' allowed.
            If .btnSend.BackColor <> Color.Gray Then
                .btnSend.Enabled = bolFlag
                .lblLockMessage.BringToFront()
            End If

        End With

        ' The sub-forms are changed only while their show flag is set and the form is visible. The
        ' visible one is brought to the front so the lock state can be seen.
        If gbolShowComponents And frmMainPC.Visible Then
            frmMainPC.BringToFront()
            For intI = 0 To 14
                frmMainPC.btnPoints(intI).Enabled = bolFlag
            Next intI
            frmMainPC.lblLockMessage.Visible = Not bolFlag

            If frmMainPC.btnSend.BackColor <> Color.Gray Then
                frmMainPC.btnSend.Enabled = bolFlag
            End If

        End If

        If gbolShowDeductions And frmMainDed.Visible Then
            frmMainDed.BringToFront()
            For intI = 1 To 10
                frmMainDed.btnDecimal(intI).Enabled = bolFlag
                frmMainDed.btnClear(intI).Enabled = bolFlag
            Next intI
            frmMainDed.lblLockMessage.Visible = Not bolFlag

            If frmMainDed.btnSend.BackColor <> Color.Gray Then
                frmMainDed.btnSend.Enabled = bolFlag
            End If

        End If

    End Sub
    ''' <summary>
    ''' Shows or hides the message panel together with the lock label on all three forms.
    ''' EnableAuthorizedMessage below changes only the panels.
    ''' </summary>
    Public Sub VisibleMessageProc(ByVal bolFlag As Boolean)
        With frmMain
            .pnlMessage.Visible = bolFlag
            .lblLockMessage.Visible = bolFlag
        End With

        With frmMainPC
            .pnlMessage.Visible = bolFlag
            .lblLockMessage.Visible = bolFlag
        End With

        With frmMainDed
            .pnlMessage.Visible = bolFlag
            .lblLockMessage.Visible = bolFlag
        End With

    End Sub

    Public Sub EnableAuthorizedMessage(ByVal bolFlag As Boolean)

        frmMain.pnlMessage.Visible = bolFlag
        frmMainPC.pnlMessage.Visible = bolFlag
        frmMainDed.pnlMessage.Visible = bolFlag

    End Sub

    ''' <summary>
    ''' A button showing SENT is reset to SEND in blue on all three forms, and Sent becomes False.
    ''' For any other text, only Sent is set to True; SendProc makes the matching screen changes.
    ''' </summary>
    Public Sub ChangeSendStatus(ByVal btnTarget As Button)

        If btnTarget.Text = "SENT" Then
            gclsMessage.Sent = False

            With frmMain
                .btnSend.Text = "SEND"
                .btnSend.BackColor = Color.Blue
                frmMainPC.btnSend.Text = "SEND"
                frmMainPC.btnSend.BackColor = Color.Blue
                frmMainDed.btnSend.Text = "SEND"
                frmMainDed.btnSend.BackColor = Color.Blue

                ' After elements are authorized, resetting SEND shows the authorized message panel
                ' again on each form.
                If gbolDecideElements Then
                    .pnlMessage.Visible = True
                    .pnlMessage.BackColor = Color.White
                    .lblMessage.ForeColor = gclsColors.AuthorizedForeColor
                    .lblMessage.BackColor = gclsColors.AuthorizedBackColor
                    With frmMainPC
                        .pnlMessage.Visible = True
                        .pnlMessage.BackColor = Color.White
                        .lblMessage.ForeColor = gclsColors.AuthorizedForeColor
                        .lblMessage.BackColor = gclsColors.AuthorizedBackColor
                    End With
                    With frmMainDed
                        .pnlMessage.Visible = True
                        .pnlMessage.BackColor = Color.White
                        .lblMessage.ForeColor = gclsColors.AuthorizedForeColor
                        .lblMessage.BackColor = gclsColors.AuthorizedBackColor
                    End With
                End If
            End With

        Else
            gclsMessage.Sent = True
        End If

    End Sub

    ''' <summary>
    ''' True if strFunction equals strCommand, if strCommand is "all" in any case, or if strFunction
    ''' has exactly two "+" parts and one of them equals strCommand. With "A+B", "B" is True; with
    ''' "A+B+C", "A" is False.
    ''' </summary>
    Public Function YesOrNoCommand(ByVal strCommand As String, ByVal strFunction As String) As Boolean
        Dim strSplit() As String

        strSplit = strFunction.Split("+")

        If strFunction = strCommand Then
            Return True
        ElseIf strCommand.ToLower = "all" Then
            Return True
        ElseIf strSplit.Count = 2 Then
            If strSplit(0) = strCommand Or strSplit(1) = strCommand Then
                Return True
            Else
                Return False
            End If
        Else
            Return False
        End If


    End Function

    ''' <summary>
    ''' Compares two function strings after removing the trailing "s" and changing "s+" to "+". For
    ''' example, "3s+4s" becomes "3+4" and matches "3+4". "3s+4" has no trailing "s", so it is left
    ''' as it is and does not match.
    ''' </summary>
    Public Function CheckJudgeNumberBackUp(ByVal strFunction As String, ByVal strNumber As String) As Boolean
        Dim strFunctionBackUp As String = "" 'Dec. 17/07 Beta3 add S-user mode
        Dim strNumberBackUp As String = "" 'Dec. 17/07 Beta3 add S-user mode

        CheckJudgeNumberBackUp = False

        If GetRightWord(strFunction, 1) = "s" Then
            strFunctionBackUp = GetLeftWord(strFunction, strFunction.Length - 1)
            strFunctionBackUp = strFunctionBackUp.Replace("s+", "+")
        Else
            strFunctionBackUp = strFunction
        End If

        If GetRightWord(strNumber, 1) = "s" Then
            strNumberBackUp = GetLeftWord(strNumber, strNumber.Length - 1)
            strNumberBackUp = strNumberBackUp.Replace("s+", "+")
        Else
            strNumberBackUp = strNumber
        End If

        If strFunctionBackUp = strNumberBackUp Then
            CheckJudgeNumberBackUp = True
        Else
            CheckJudgeNumberBackUp = False
        End If

    End Function

    ''' <summary>
    ''' obj is late-bound and must expose timTimerSet and lblMessageSet. Any form with those members
    ''' can be passed.
    ''' </summary>
    Public Sub DispStatus(ByVal obj As Object, ByVal intStatus As Integer)

        ' The timer is set to 100 ms but left stopped, so whatever re-enables it starts from a
        ' fresh interval.
        obj.timTimerSet.Interval = 100
        obj.timTimerSet.Enabled = False

        With obj.lblMessageSet
            Select Case intStatus
                Case ST_RESET
                    .BackColor = Color.FromArgb(255, 204, 255, 204)
                    .ForeColor = Color.Black
                    If gstrLang = "J" Then
                        .Text = "リセットしました"
                    Else
                        .Text = "Reseted."
                    End If
                Case ST_SET_ELEMENTS
                    .BackColor = Color.FromArgb(255, 204, 255, 204)
                    .ForeColor = Color.Black
                    If gstrLang = "J" Then
                        .Text = "要素がセットされました"
                    Else
                        .Text = "Element is coming."
                    End If
                Case ST_REVISE_ELEMENTS
                    .BackColor = Color.FromArgb(255, 255, 255, 128)
                    .ForeColor = Color.Black
                    If gstrLang = "J" Then
                        .Text = "要素が変更されました"
                    Else
                        .Text = "Element is changed."
                    End If

                Case ST_INSERT_ELEMENTS
                    .BackColor = Color.FromArgb(255, 255, 102, 255)
                    .ForeColor = Color.White
                    If gstrLang = "J" Then
                        .Text = "要素が挿入されました"
                    Else
                        .Text = "Element is inserted."
                    End If

                Case ST_DELETE_ELEMENTS
                    .BackColor = Color.FromArgb(255, 255, 255, 128)
                    .ForeColor = Color.Black
                    If gstrLang = "J" Then
                        .Text = "要素が削除されました"
                    Else
                        .Text = "Element is deleted."
                    End If
                Case ST_DECIDE_ELEMENTS
                    .BackColor = Color.Red
                    .ForeColor = Color.White
                    If gstrLang = "J" Then
                        .Text = "要素が決定されました"
                    Else
                        .Text = "Elements are authorized."
                    End If

                Case ST_CANCEL_AUTHORIZED
                    .BackColor = Color.FromArgb(255, 255, 102, 255)
                    .ForeColor = Color.White
                    If gstrLang = "J" Then
                        .Text = "要素確定がｷｬﾝｾﾙされました"
                    Else
                        .Text = "'Authorized' is Canceled."
                    End If

                Case ST_START_CALC
                    .BackColor = Color.Yellow
                    .ForeColor = Color.Black
                    If gstrLang = "J" Then
                        .Text = "成績処理が開始されました"
                    Else
                        .Text = "Result procedure is started."
                    End If

                Case ST_HURRY_UP
                    .BackColor = Color.Red
                    .ForeColor = Color.White
                    If gstrLang = "J" Then
                        .Text = "早く入力を行なうよう要求がありました"
                    Else
                        .Text = "Hurry Up !!!!!"
                    End If

                Case ST_UPDATE_ORDER
                    .BackColor = Color.Blue
                    .ForeColor = Color.White
                    If gstrLang = "J" Then
                        .Text = "演技順が更新されました"
                    Else
                        .Text = "Initialized."
                    End If

                Case ST_UPDATE_RESULTS
                    .BackColor = Color.FromArgb(255, 255, 102, 255)
                    .ForeColor = Color.White
                    If gstrLang = "J" Then
                        .Text = "成績が更新されました"
                    Else
                        .Text = "Results Updated."
                    End If

            End Select

            ' Repaints the label at once, so the message appears even if the caller keeps the UI
            ' thread busy afterwards.
            .Refresh()
        End With

    End Sub

    ''' <summary>
    ''' Returns False when the first slot of Elements, GOE or PCS has never been written ("none").
    ''' Otherwise it returns True as soon as any element entry is neither ":0" nor ":", or any GOE or
    ''' PCS entry is not empty.
    ''' </summary>
    Public Function checkElmAndGoeAndPcs() As Boolean
        Dim i As Integer

        i = 1

        Select Case ReadRegistry("Elements", "No" & Format(i, "00"), "none")
            Case "none"
                Return False
        End Select
        Select Case ReadRegistry("GOE", "No" & Format(i, "00"), "none")
            Case "none"
                Return False
        End Select
        Select Case ReadRegistry("PCS", "No" & Format(i, "00"), "none")
            Case "none"
                Return False
        End Select

        ' WriteElementTitle stores "text:flag", so ":0" (and ":" after a reset) means an empty
        ' row. A later row with no key at all returns "none", which counts as data and returns
        ' True.
        For i = 1 To MAX_ELEMENT
            Dim strElement As String = ReadRegistry("Elements", "No" & Format(i, "00"), "none")
            If strElement <> ":0" And strElement <> ":" Then
                Return True
            End If
            If ReadRegistry("GOE", "No" & Format(i, "00"), "none") <> "" Then
                Return True
            End If

        Next
        For i = 1 To 5
            If ReadRegistry("PCS", "No" & Format(i, "00"), "none") <> "" Then
                Return True
            End If
        Next
        Return False
    End Function

    ''' <summary>
    ''' Writes "element:flag" for one row, or for every row when intPos is 0. The flag is 1 while
    ''' lblAddInfo is visible, for example "3Lz:1". ReadElementTitle splits it back.
    ''' </summary>
    Public Sub WriteElementTitle(ByVal intPos As Integer)
        Dim strKey As String
        Dim intSt As Integer
        Dim intEd As Integer

        If intPos = 0 Then
            intSt = 1
            intEd = MAX_ELEMENT
        Else
            intSt = intPos
            intEd = intPos
        End If

        For intI = intSt To intEd

            strKey = "No" & Format(intI, "00")

            If frmMain.lblAddInfo(intI).Visible = False Then
                WriteRegistry("Elements", strKey, frmMain.pstrOrgElements(intI) & ":" & "0")
            Else
                WriteRegistry("Elements", strKey, frmMain.pstrOrgElements(intI) & ":" & "1")
            End If

        Next

    End Sub
    ''' <summary>
    ''' Same 0-means-all rule as WriteElementTitle. Writes each row's current GOEValue.
    ''' </summary>
    Public Sub WriteGOETitle(ByVal intPos As Integer)
        Dim strKey As String
        Dim intSt As Integer
        Dim intEd As Integer

        If intPos = 0 Then
            intSt = 1
            intEd = MAX_ELEMENT
        Else
            intSt = intPos
            intEd = intPos
        End If

        For intI = intSt To intEd

            strKey = "No" & Format(intI, "00")
            WriteRegistry("GOE", strKey, glistElmSummarize(intI).GOEValue)

        Next
    End Sub
    ''' <summary>
    ''' intPos 0 writes all five PC labels as they are shown, including "" or "0.00".
    ''' </summary>
    Public Sub WritePCSTitle(ByVal intPos As Integer)
        Dim strKey As String
        Dim intSt As Integer
        Dim intEd As Integer

        If intPos = 0 Then
            intSt = 1
            intEd = 5
        Else
            intSt = intPos
            intEd = intPos
        End If
        For intI = intSt To intEd

            strKey = "No" & Format(intI, "00")
            WriteRegistry("PCS", strKey, frmMain.lblPcPoints(intI).Text)
        Next

    End Sub

    Public Sub WriteCutTime(ByVal intPos As Integer)
        Dim strKey As String
        Dim strWriteTime As String
        Dim intSt As Integer
        Dim intEd As Integer

        If intPos = 0 Then
            intSt = 1
            intEd = MAX_ELEMENT
        Else
            intSt = intPos
            intEd = intPos
        End If

        For intI = intSt To intEd

            strKey = "No" & Format(intI, "00")
            ' Joins the row's two cut times with a comma. Row 3 uses gstrCutTime(5) and
            ' gstrCutTime(6).
            strWriteTime = gstrCutTime((intI * 2) - 1) & "," & gstrCutTime((intI * 2))
            If strWriteTime = Nothing Then
                strWriteTime = ""
            End If
            WriteRegistry("CutTime", strKey, strWriteTime)

        Next

    End Sub

    ''' <summary>
    ''' Reads back what WriteElementTitle stored for row intPos: the element text and the
    ''' additional-mark flag ("1" shown, "0" hidden).
    ''' </summary>
    Public Function ReadElementTitle(ByVal intPos As Integer) As String()
        Dim strValue As String = CStr(ReadRegistry("Elements", "No" & Format(intPos, "00"), ":"))
        ' Splits on the last colon so that element text containing ":" stays whole. "3Lz:1" gives
        ' {"3Lz", "1"}. The reset value ":" gives {"", ""}, and a value with no colon gets flag
        ' "0".
        Dim intColon As Integer = strValue.LastIndexOf(":")
        If intColon < 0 Then Return {strValue, "0"}
        Return {strValue.Substring(0, intColon), strValue.Substring(intColon + 1)}
    End Function
    Public Function ReadGOETitle(ByVal intPos As Integer) As String
        Return CStr(ReadRegistry("GOE", "No" & Format(intPos, "00"), ""))
    End Function
    Public Function ReadPCSTitle(ByVal intPos As Integer) As String
        Return CStr(ReadRegistry("PCS", "No" & Format(intPos, "00"), ""))
    End Function

    ''' <summary>
    ''' The marks line as recoverymarks reads it back: FrJsAllMarks:judge ID:function, 16 GOEs
    ''' (fields 3 to 18), 5 PCs (19 to 23), the Help and Sent flags (1/0), then the identification
    ''' code. strGOE and strPC are indexed from 1.
    ''' </summary>
    Public Function MakeAllMarksLine(ByVal strJudgeID As String, ByVal strFunction As String, ByVal strGOE() As String,
                                     ByVal strPC() As String, ByVal bolHelp As Boolean, ByVal bolSent As Boolean) As String
        ' strGOE must reach index 16 and strPC index 5. Empty entries still produce empty fields,
        ' so field positions never shift.
        Dim strLine As String = "FrJsAllMarks:" & strJudgeID & ":" & strFunction
        For i As Integer = 1 To 16
            strLine &= ":" & strGOE(i)
        Next
        For i As Integer = 1 To 5
            strLine &= ":" & strPC(i)
        Next
        strLine &= ":" & If(bolHelp, "1", "0") & ":" & If(bolSent, "1", "0")
        Return gclsInitRS.AddCmdIdentificationCode(strLine)
    End Function

    ''' <summary>
    ''' After this, ReadElementTitle returns {"", ""} for every row, and checkElmAndGoeAndPcs
    ''' returns False because ":" and "" are treated as empty.
    ''' </summary>
    Public Sub resetTitleRegistry()

        Dim i As Integer
        Dim strKey As String

        For i = 1 To MAX_ELEMENT

            strKey = "No" & Format(i, "00")
            WriteRegistry("Elements", strKey, ":")
            WriteRegistry("GOE", strKey, "")

        Next

        For i = 1 To 5
            strKey = "No" & Format(i, "00")
            WriteRegistry("PCS", strKey, "")
        Next

    End Sub

    'added 2017/12/20 2017/9/29 for SU-NT implement.
    Public Function gCancelReviewCancel(ByVal s1 As String) As String
        ' Cuts s1 at the last "review" (case-sensitive), so "3Lzreview" becomes "3Lz". Text
        ' without it is returned as is. Any exception, such as s1 being Nothing, returns "1".
        Try
            Dim l1 As Integer
            l1 = s1.LastIndexOf("review")
            If l1 = -1 Then
                gCancelReviewCancel = s1
            Else
                gCancelReviewCancel = s1.Substring(0, l1)
            End If

        Catch ex As Exception
            gCancelReviewCancel = "1"
        End Try
    End Function
    ''' <summary>
    ''' A length longer than the text returns the whole text. A negative length makes Substring
    ''' throw.
    ''' </summary>
    Public Function GetRightWord(ByVal stTarget As String, ByVal iLength As Integer) As String
        ' **************************************************
        ' Purpose: 右端からiLengthバイトを返す/Dec. 17/07 Beta3 <= IT30	
        ' **************************************************
        If iLength <= stTarget.Length Then
            GetRightWord = stTarget.Substring(stTarget.Length - iLength)
        Else
            GetRightWord = stTarget
        End If
    End Function

    ''' <summary>
    ''' A length longer than the text returns the whole text. A negative length makes Substring
    ''' throw.
    ''' </summary>
    Public Function GetLeftWord(ByVal stTarget As String, ByVal iLength As Integer) As String
        ' **************************************************
        ' Purpose: 左端からiLengthバイトを返す/Dec. 17/07 Beta3 <= IT30
        ' **************************************************
        If iLength <= stTarget.Length Then
            GetLeftWord = stTarget.Substring(0, iLength)
        Else
            GetLeftWord = stTarget
        End If
    End Function

    ''' <summary>
    ''' Points the Windows time service at gstrIP and then resyncs. Any exception is logged as a
    ''' warning instead of being raised to the caller.
    ''' </summary>
    Public Sub SetSyncNtp(ByVal frmParent As Form)
        Try
            gLogger.WriteAppLog("Start to sync NTP server.", "")
            ' gstrIP is placed straight into a command line, so only host-name and address
            ' characters are accepted. Appending "" turns Nothing into "", which fails the "+"
            ' pattern and exits.
            If Not Text.RegularExpressions.Regex.IsMatch(gstrIP & "", "^[A-Za-z0-9.:\-]+$") Then
                gLogger.WriteWarnLog("Invalid NTP server address.", gclsInitRS.IdentificationCode)
                Exit Sub
            End If
            ' Order matters: set the service to start automatically, start it, set the manual
            ' peer, restart the service so the setting applies, then resync.
            gLogger.WriteAppLog("w32time service is enabled. : " & RunCmd("sc config w32time start= delayed-auto", True, frmParent), "")
            gLogger.WriteAppLog("w32time service is enabled.  : " & RunCmd("net start w32time", True, frmParent), "")
            gLogger.WriteAppLog("Setting NTP server (" & gstrIP & "). : " & RunCmd("w32tm /config /update /manualpeerlist:" & gstrIP & " /syncfromflags:manual", True, frmParent), "")
            gLogger.WriteAppLog("w32time service is enabled.  : " & RunCmd("net stop w32time", True, frmParent), "")
            gLogger.WriteAppLog("w32time service is run. : " & RunCmd("net start w32time", True, frmParent), "")
            SyncNtp(frmParent)
        Catch ex As Exception
            gLogger.WriteWarnLog("An exception occurring when NTP sync. " & vbCrLf & _
                "" & Replace(ex.Message, vbCr, "") & vbCrLf & _
                "" & String.Join(vbCrLf, ex.StackTrace), gclsInitRS.IdentificationCode)
        End Try
    End Sub

    Public Sub SyncNtp(ByVal frmParent As Form)
        Try
            ' /nowait makes w32tm return without waiting for the sync to finish, so the log
            ' records only the command's own output.
            gLogger.WriteAppLog("NTP sync. : " & RunCmd("w32tm /resync /nowait", True, frmParent), "")
        Catch ex As Exception
            gLogger.WriteWarnLog("An exception occurring when NTP sync. " & vbCrLf & _
                "" & Replace(ex.Message, vbCr, "") & vbCrLf & _
                "" & String.Join(vbCrLf, ex.StackTrace), gclsInitRS.IdentificationCode)
        End Try
    End Sub

    ''' <summary>
    ''' Runs strcmd through the command interpreter named by ComSpec with /c, so the shell exits
    ''' when the command ends. It returns only standard output; standard error is not captured.
    ''' </summary>
    Public Function RunCmd(ByVal strcmd As String, _
            Optional ByVal bolAdmin As Boolean = False, _
            Optional ByVal frmParent As Form = Nothing) As String
        Dim objProc As New Process()
        With objProc.StartInfo
            .FileName = Environment.GetEnvironmentVariable("ComSpec")
            .UseShellExecute = False
            .RedirectStandardOutput = True
            .RedirectStandardInput = False
            .CreateNoWindow = True
            If bolAdmin Then
                .Verb = "runas"
                If frmParent IsNot Nothing Then
                    .ErrorDialog = True
                    .ErrorDialogParentHandle = frmParent.Handle
                End If
            End If
            .Arguments = "/c " & strcmd
        End With
        objProc.Start()

        ' Output is read to the end before WaitForExit. Waiting first could stall if the child
        ' fills the output pipe while nothing reads it.
        Dim strResult As String = objProc.StandardOutput.ReadToEnd()
        objProc.WaitForExit()
        objProc.Close()
        Return strResult
    End Function
End Module
