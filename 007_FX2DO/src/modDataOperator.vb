' Holds the program's shared state and helpers for entering skating elements and reviewing video.
' Public module fields hold the settings, per-line info and deduction arrays, and cut-time slots,
' and other code reads and writes them directly. ReadSettings, which calls ReadPlayRateSettings,
' fills the setting fields from the Settings section through FXIniFileReadStr and writes a default
' back for each missing key; WriteSettings stores most of them again. Until ReadSettings runs,
' only the fields with initializers hold values and the rest stay Nothing. The Is* predicates
' classify an element code by the text it contains, and CheckPushedNext, CountElement,
' CheckElementsValue and WriteElementToIniFile combine them with gstrCategory and frmMain's
' controls. Two converters turn m:ss.ff text into seconds and milliseconds into mm:ss text.
Imports VideoGrabberNET

Module modDataOperator
    Public gstrVideoFolder As String
    Public gstrPlaybackFileName As String
    ''' <summary>
    ''' Matches the fallback ReadSettings uses, so the colour is the same before and after settings
    ''' are read.
    ''' </summary>
    Public gstrHighLightColor As String = "LightGreen"
    Public gstrDeviceKind As String = "IP"
    Public gbolEmuMode As Boolean = False
    ''' <summary>
    ''' ReadSettings overwrites this with the raw Language value, whose own default is "Japanese",
    ''' so after startup the field no longer holds "J" unless the INI says so.
    ''' </summary>
    Public gstrLang As String = "J"
    Public gstrCategory As String
    Public gintClassCode As Integer
    Public gintSegmentCode As Integer
    Public gstrCategoryTitle As String
    Public gstrSegmentTitle As String
    Public gintStartingOrder As Integer

    Public gstrUser As String
    Public gstrIP As String
    Public gstrIP2 As String
    Public gstrPort As String
    Public gstrSharedFolder As String
    Public gstrDOName As String
    Public gstrResolution As String
    Public gstrDeviceIndex As String
    Public gstrIpURL As String
    Public gstrTimeShift As String
    Public gstrEmuVideoFullpath As String
    Public gstrVideoFrameRate As String
    Public gstrVideoCompression As String
    Public gstrSlowPlayRate As String
    Public gstrSuperSlowPlayRate As String
    Public gstrPlayReverseInterval As String
    Public gstrPlayReverseFrame As String
    Public gstrPlaySlowReverseFrame As String
    Public gstrPlayX3ReverseFrame As String
    Public gstrVcVideoFolder As String
    Public gstrVcVideoFileName As String
    Public gstrMenuCategory As String
    Public gstrMenuSegment As String
    Public gstrMenuPattern As String
    Public gstrWaltzJumpEnabled As String
    Public gstrUsingQuit As String
    Public gintTcFallIndex As Int32
    Public gbolJsfLowClassLevelFix As Boolean
    Public gstrRecPlayGap As String
    Public gintNoVideo As Integer
    Public gstrVideoStreamPath As String
    ''' <summary>
    ''' Both screen sizes are captured once, as strings, when the module is first initialised, so
    ''' later display changes are not reflected.
    ''' </summary>
    Public gstrScreenWidth As String = Screen.PrimaryScreen.Bounds.Width.ToString
    Public gstrScreenHeight As String = Screen.PrimaryScreen.Bounds.Height.ToString

    ''' <summary>
    ''' Array bounds below are evaluated from this value at module initialisation; changing
    ''' MAX_ELEMENT afterwards does not resize any of them.
    ''' </summary>
    Public MAX_ELEMENT As Integer = 16

    Public MODE_STAND_ALONE = 0
    Public MODE_ON_LINE = 1

    ''' <summary>
    ''' Starts on-line; these mode fields are plain Public variables, not constants, so any code can
    ''' reassign them.
    ''' </summary>
    Public gintMode As Integer = MODE_ON_LINE

    ''' <summary>
    ''' Each INFO_ value is a distinct power of two (8192 is 2^13), which is what lets SetInfoStatus
    ''' combine and clear them bit by bit inside one Integer.
    ''' </summary>
    Public INFO_NONE = 0
    Public INFO_REVIEW = 1
    Public INFO_UNDER = 2
    Public INFO_DOWN = 4
    Public INFO_EDGE = 8
    Public INFO_ATTN = 16
    Public INFO_KICKOUT = 8192

    Public gintInfo(MAX_ELEMENT + 5) As Integer
    Public gintDedCode(MAX_ELEMENT + 5) As Integer
    Public gstrDedTitle(MAX_ELEMENT + 5) As String
    Public gintDedStep(MAX_ELEMENT + 5) As Integer
    Public gintDedMaximum(MAX_ELEMENT + 5) As Integer
    Public gintDedVote(MAX_ELEMENT + 5) As Integer
    Public gintDedMarks(MAX_ELEMENT + 5) As Integer

    Public gstrGenre As String = ""

    ''' <summary>
    ''' Upper bound 16 * 2 + 8 = 40, so each cut-time array has 41 entries.
    ''' </summary>
    Public gstrCutTime(MAX_ELEMENT * 2 + 8) As String
    Public gstrCutTimeByDO(MAX_ELEMENT * 2 + 8) As String

    ''' <summary>
    ''' Each setting follows one pattern: read with the fallback "none", and if that fallback comes
    ''' back, substitute a built-in default and write it to the INI so the key exists on the next
    ''' start, then log the value. Order matters where one value feeds another: User decides the
    ''' IP2, DOName and highlight-colour handling, and IP must be read before the shared folder path
    ''' is built.
    ''' </summary>
    Sub ReadSettings()

        WriteAppLog("▽設定パラメータ")

        '設定情報
        gstrUser = FXIniFileReadStr("Settings", "User", "none")
        ' A stored value that is literally "none" is treated the same as a missing key and
        ' replaced by the default.
        If (gstrUser = "none") Then
            gstrUser = "guest"
            FXIniFileWrite("Settings", "User", gstrUser)
        End If
        WriteAppLog("User=" & gstrUser)

        gstrMenuCategory = FXIniFileReadStr("Settings", "MenuCategory", "none")
        If (gstrMenuCategory = "none") Then
            gstrMenuCategory = "Single"
            FXIniFileWrite("Settings", "MenuCategory", gstrMenuCategory)
        End If
        WriteAppLog("MenuCategory=" & gstrMenuCategory)

        gstrMenuSegment = FXIniFileReadStr("Settings", "MenuSegment", "none")
        If (gstrMenuSegment = "none") Then
            gstrMenuSegment = "Short Program"
            FXIniFileWrite("Settings", "MenuSegment", gstrMenuSegment)
        End If
        WriteAppLog("MenuSegment=" & gstrMenuSegment)

        gstrMenuPattern = FXIniFileReadStr("Settings", "MenuPattern", "none")
        If (gstrMenuPattern = "none") Then
            gstrMenuPattern = "[FO]Fourteenstep"
            FXIniFileWrite("Settings", "MenuPattern", gstrMenuPattern)
        End If
        WriteAppLog("MenuPattern=" & gstrMenuPattern)
        'Directory Name must be Full Path of the folder
        gstrVideoFolder = FXIniFileReadStr("Settings", "VideoFolder", "none")
        If gstrVideoFolder = "none" Then
            gstrVideoFolder = "c:/FX2DO/Video"
            FXIniFileWrite("Settings", "VideoFolder", gstrVideoFolder)
        End If
        WriteAppLog("VideoFolder=" & gstrVideoFolder)

        'IP address
        gstrIP = FXIniFileReadStr("Settings", "IP", "none")
        If (gstrIP = "none") Then
            gstrIP = "0.0.0.0"
            FXIniFileWrite("Settings", "IP", gstrIP)
        End If
        WriteAppLog("IP=" & gstrIP)
        ' IP2 is read for every user, but only the power-user name gets a default written and the
        ' value logged; for others the field keeps whatever was read, possibly "none".
        gstrIP2 = FXIniFileReadStr("Settings", "IP2", "none")
        If gstrUser = "poweruser@0001" Then
            If gstrIP2 = "none" Then
                gstrIP2 = "0.0.0.0"
                FXIniFileWrite("Settings", "IP2", gstrIP2)
            End If
            WriteAppLog("IP2=" & gstrIP2)

        End If
        'Port
        gstrPort = FXIniFileReadStr("Settings", "Port", "none")
        If (gstrPort = "none") Then
            gstrPort = "20001"
            FXIniFileWrite("Settings", "Port", gstrPort)
        End If
        WriteAppLog("Port=" & gstrPort)

        '共有フォルダ
        gstrSharedFolder = "\\" & gstrIP & "\FigureExtremeEx2SQL"

        'DO Name
        gstrDOName = FXIniFileReadStr("Settings", "DOName", "none")
        ' Anything other than exactly "DO" or "DOs" (case matters) is reset to "DO" and written
        ' back, e.g. "dos" becomes "DO".
        If gstrDOName = "none" Or (gstrDOName <> "DO" And gstrDOName <> "DOs") Then
            gstrDOName = "DO"
            FXIniFileWrite("Settings", "DOName", gstrDOName)
        End If
        ' Only the power-user name may keep "DOs"; any other user is forced back to "DO" and the
        ' INI is corrected.
        If gstrUser <> "poweruser@0001" And gstrDOName <> "DO" Then
            gstrDOName = "DO"
            FXIniFileWrite("Settings", "DOName", gstrDOName)
            WriteAppLog("DOName=" & gstrDOName)
        End If
        'IP TV Stream URL

        gstrIpURL = FXIniFileReadStr("Settings", "IpStreamingURL", "none")
        ' The URL is logged only when the default is applied, so a configured URL does not appear
        ' in the log.
        If gstrIpURL = "none" Then
            gstrIpURL = "rtsp://127.0.0.1/stream1"
            FXIniFileWrite("Settings", "IpStreamingURL", gstrIpURL)
            WriteAppLog("IpStreamingURL=" & gstrIpURL)
        End If

        Dim strWork As String

        ' The Language text is stored as-is, with no trimming or case change, so code comparing
        ' gstrLang must match the INI spelling.
        strWork = FXIniFileReadStr("Settings", "Language", "none")
        If (strWork = "none") Then
            strWork = "Japanese"
            FXIniFileWrite("Settings", "Language", strWork)
        End If
        gstrLang = strWork
        WriteAppLog("Language=" & gstrLang)

        strWork = FXIniFileReadStr("Settings", "WaltzJumpEnabled", "none")
        If (strWork = "none") Then
            strWork = "No"
            FXIniFileWrite("Settings", "WaltzJumpEnabled", strWork)
        End If
        ' Trimmed and lowercased, so " Yes " in the INI is held as "yes"; WriteSettings writes
        ' this lowercased form back.
        gstrWaltzJumpEnabled = LCase(strWork.Trim)
        WriteAppLog("WaltzJumpEnabled=" & gstrWaltzJumpEnabled)

        strWork = FXIniFileReadStr("Settings", "UsingQuit", "none")
        If (strWork = "none") Then
            strWork = "No"
            FXIniFileWrite("Settings", "UsingQuit", strWork)
        End If
        gstrUsingQuit = LCase(strWork.Trim)
        WriteAppLog("UsingQuit=" & gstrUsingQuit)

        strWork = FXIniFileReadStr("Settings", "EmulationMode", "none")
        If (strWork = "none") Then
            strWork = "No"
            FXIniFileWrite("Settings", "EmulationMode", strWork)
        End If
        ' Only "yes" after trimming, in any case, turns emulation on; any other text, including
        ' "true" or "1", leaves it off.
        If (LCase(strWork.Trim) = "yes") Then
            gbolEmuMode = True
        Else
            gbolEmuMode = False
        End If
        WriteAppLog("EmulationMode=" & gbolEmuMode)

        gstrHighLightColor = FXIniFileReadStr("Settings", "ElementHighLightColor", "none")
        If gstrHighLightColor = "none" Then
            gstrHighLightColor = "LightGreen"
            ' The default colour is applied for everyone, but it is written to the INI only when
            ' the user name contains the power-user name anywhere (IndexOf rather than equality as
            ' elsewhere).
            If (gstrUser.IndexOf("poweruser@0001") >= 0) Then
                FXIniFileWrite("Settings", "ElementHighLightColor", gstrHighLightColor)
            End If
        End If
        WriteAppLog("ElementHighLightColor=" & gstrHighLightColor)

        gstrVideoCompression = FXIniFileReadStr("Settings", "VideoCompression", "none")
        If (gstrVideoCompression = "none") Then
            gstrVideoCompression = "yes"
            FXIniFileWrite("Settings", "VideoCompression", gstrVideoCompression)
        End If
        ' Whatever the INI holds, the field ends as "yes" here, and WriteSettings later writes
        ' that value back.
        gstrVideoCompression = "yes"
        gstrVideoCompression = gstrVideoCompression.ToLower
        WriteAppLog("VideoCompression=" & gstrVideoCompression)

        ' Play-rate settings are read at this point, between compression and RecPlayGap, so they
        ' follow the same logging order in the log file.
        ReadPlayRateSettings()
        gstrRecPlayGap = FXIniFileReadStr("Settings", "RecPlayGap", "none")
        If (gstrRecPlayGap = "none") Then
            gstrRecPlayGap = "yes"
            FXIniFileWrite("Settings", "RecPlayGap", gstrRecPlayGap)
        End If
        gstrVideoCompression = gstrVideoCompression.ToLower
        WriteAppLog("RecPlayGap=" & gstrRecPlayGap)

        ' The default is a UNC path, so reaching it depends on the network share being available.
        gstrVcVideoFolder = FXIniFileReadStr("Settings", "VcVideoFolder", "none")
        If gstrVcVideoFolder = "none" Then
            gstrVcVideoFolder = "\\Fx2VC\Video"
            FXIniFileWrite("Settings", "VcVideoFolder", gstrVcVideoFolder)
        End If
        WriteAppLog("VcVideoFolder=" & gstrVcVideoFolder)

        WriteAppLog("△設定パラメータ")

    End Sub
    ''' <summary>
    ''' Reads the playback speed and reverse-step settings; each missing key gets its default
    ''' written back, and each value is kept as the raw string with no numeric check, so a malformed
    ''' entry passes through to whatever parses it.
    ''' </summary>
    Sub ReadPlayRateSettings()
        Dim strWork As String

        strWork = FXIniFileReadStr("Settings", "SlowPlayRate", "none")
        If (strWork = "none") Then
            gstrSlowPlayRate = "0.5"
            FXIniFileWrite("Settings", "SlowPlayRate", gstrSlowPlayRate)
        Else
            gstrSlowPlayRate = strWork
        End If
        WriteAppLog("SlowPlayRate=" & gstrSlowPlayRate)

        strWork = FXIniFileReadStr("Settings", "SuperSlowPlayRate", "none")
        If (strWork = "none") Then
            gstrSuperSlowPlayRate = "0.2"
            FXIniFileWrite("Settings", "SuperSlowPlayRate", gstrSuperSlowPlayRate)
        Else
            gstrSuperSlowPlayRate = strWork
        End If
        WriteAppLog("SuperSlowPlayRate=" & gstrSuperSlowPlayRate)

        strWork = FXIniFileReadStr("Settings", "PlayReverseInterval", "none")
        If strWork = "none" Then
            gstrPlayReverseInterval = "100"
            FXIniFileWrite("Settings", "PlayReverseInterval", gstrPlayReverseInterval)
        Else
            gstrPlayReverseInterval = strWork
        End If
        WriteAppLog("PlayReverseInterval=" & gstrPlayReverseInterval)


        strWork = FXIniFileReadStr("Settings", "PlayReverseFrame", "none")
        If strWork = "none" Then
            gstrPlayReverseFrame = "5"
            FXIniFileWrite("Settings", "PlayReverseFrame", gstrPlayReverseFrame)
        Else
            gstrPlayReverseFrame = strWork
        End If
        WriteAppLog("PlayReverseFrame=" & gstrPlayReverseFrame)


        strWork = FXIniFileReadStr("Settings", "PlaySlowReverseFrame", "none")
        If strWork = "none" Then
            gstrPlaySlowReverseFrame = "2"
            FXIniFileWrite("Settings", "PlaySlowReverseFrame", gstrPlaySlowReverseFrame)
        Else
            gstrPlaySlowReverseFrame = strWork
        End If
        WriteAppLog("PlaySlowReverseFrame=" & gstrPlaySlowReverseFrame)


        strWork = FXIniFileReadStr("Settings", "PlayX3ReverseFrame", "none")
        If strWork = "none" Then
            gstrPlayX3ReverseFrame = "12"
            FXIniFileWrite("Settings", "PlayX3ReverseFrame", gstrPlayX3ReverseFrame)
        Else
            gstrPlayX3ReverseFrame = strWork
        End If
        WriteAppLog("PlayX3ReverseFrame=" & gstrPlayX3ReverseFrame)
    End Sub
    ''' <summary>
    ''' Writes back most fields filled by ReadSettings; User, VideoFolder, RecPlayGap and
    ''' ElementHighLightColor are not written, so changes made to them in memory are not persisted
    ''' here.
    ''' </summary>
    Public Sub WriteSettings()

        ' SharedFolder is stored although ReadSettings never reads it and rebuilds the path from
        ' IP on every start.
        FXIniFileWrite("Settings", "SharedFolder", gstrSharedFolder)
        FXIniFileWrite("Settings", "IP", gstrIP)
        ' IP2 is written only for the power-user name, matching how ReadSettings defaults it.
        If gstrUser = "poweruser@0001" Then
            FXIniFileWrite("Settings", "IP2", gstrIP2)
        End If
        FXIniFileWrite("Settings", "DOName", gstrDOName)
        FXIniFileWrite("Settings", "IpStreamingURL", gstrIpURL)
        FXIniFileWrite("Settings", "MenuCategory", gstrMenuCategory)
        FXIniFileWrite("Settings", "MenuSegment", gstrMenuSegment)
        FXIniFileWrite("Settings", "MenuPattern", gstrMenuPattern)
        FXIniFileWrite("Settings", "WaltzJumpEnabled", gstrWaltzJumpEnabled)
        FXIniFileWrite("Settings", "UsingQuit", gstrUsingQuit)
        ' Written as "Yes"/"No", which ReadSettings reads back case-insensitively.
        If (gbolEmuMode) Then
            FXIniFileWrite("Settings", "EmulationMode", "Yes")
        Else
            FXIniFileWrite("Settings", "EmulationMode", "No")
        End If
        FXIniFileWrite("Settings", "Language", gstrLang)
        FXIniFileWrite("Settings", "VideoCompression", gstrVideoCompression)
        FXIniFileWrite("Settings", "SlowPlayRate", gstrSlowPlayRate)
        FXIniFileWrite("Settings", "SuperSlowPlayRate", gstrSuperSlowPlayRate)
        FXIniFileWrite("Settings", "PlayReverseInterval", gstrPlayReverseInterval)
        FXIniFileWrite("Settings", "PlayReverseFrame", gstrPlayReverseFrame)
        FXIniFileWrite("Settings", "PlaySlowReverseFrame", gstrPlaySlowReverseFrame)
        FXIniFileWrite("Settings", "PlayX3ReverseFrame", gstrPlayX3ReverseFrame)
        FXIniFileWrite("Settings", "VcVideoFolder", gstrVcVideoFolder)

    End Sub
    ''' <summary>
    ''' Parses m:ss or m:ss.ff text into seconds. Example "1:23.45": the dot is at position 5, so
    ''' the whole part becomes "00:1:23" (83 seconds) and the fraction ".45" is added, giving 83.45.
    ''' Without a dot, "1:23" gives 83. Any text Date.Parse rejects returns 0.
    ''' </summary>
    Public Function ConvTimeStr2Double(ByVal strTime As String) As Double
        Dim strWork1 As String
        Dim intPos As Integer
        Dim dblParam1 As Double

        Try
            ' InStr is 1-based and returns 0 when there is no dot, so intPos - 1 is the 0-based
            ' index of the dot for Substring.
            intPos = InStr(strTime, ".")
            If intPos > 0 Then
                strWork1 = "00:" & strTime.Substring(0, intPos - 1)
                ' The substring starts at the dot itself, so Val reads ".45" as 0.45 rather than
                ' 45.
                dblParam1 = Val(strTime.Substring(intPos - 1, strTime.Length - intPos + 1))
            Else
                strWork1 = "00:" & strTime
                dblParam1 = 0
            End If
            ' Prefixing "00:" makes the text hours:minutes:seconds, and DateDiff in seconds
            ' against midnight turns it into a whole number of seconds.
            ConvTimeStr2Double = DateDiff(DateInterval.Second, Date.Parse("00:00:00"), Date.Parse(strWork1)) + dblParam1
        Catch ex As Exception
            ConvTimeStr2Double = 0
        End Try
    End Function
    ''' <summary>
    ''' Formats milliseconds as mm:ss with intDig fraction digits (0 to 2). Example 83450 with
    ''' intDig 2: 1 minute, remainder 23450 padded to "23450", split as "23.450", giving "01:23.45";
    ''' intDig 1 gives "01:23.4" and 0 gives "01:23".
    ''' </summary>
    Public Function ConvTimeLong2Str(ByVal lngTime As Long, Optional intDig As Integer = 2) As String
        Dim lngMin As Long
        Dim lngSec As Long
        Dim strWork As String

        ' Zero returns a fixed string for intDig 0 to 2; any other intDig falls through and ends
        ' in Case Else with "".
        If lngTime = 0 Then
            Select Case intDig
                Case 0
                    Return "00:00"
                Case 1
                    Return "00:00.0"
                Case 2
                    Return "00:00.00"
            End Select
        End If

        ' Integer division and Mod split the value into whole minutes and the milliseconds left
        ' within the minute (0 to 59999).
        lngMin = lngTime \ 60000
        lngSec = lngTime Mod 60000
        ' Left-padding to five digits keeps two second digits and three millisecond digits, e.g.
        ' 5007 becomes "05007" and then "05.007".
        strWork = "00000" & lngSec
        strWork = Right(strWork, 5)
        strWork = Left(strWork, 2) & "." & Right(strWork, 3)
        ' Digits beyond intDig are cut off by Left, not rounded, and Right keeps only the last two
        ' minute digits.
        Select Case intDig
            Case 0
                ConvTimeLong2Str = Right("00" & lngMin, 2) & ":" & Left(strWork, 2)
            Case 1
                ConvTimeLong2Str = Right("00" & lngMin, 2) & ":" & Left(strWork, 4)
            Case 2
                ConvTimeLong2Str = Right("00" & lngMin, 2) & ":" & Left(strWork, 5)
            Case Else
                ConvTimeLong2Str = ""
        End Select
    End Function
    ''' <summary>
    ''' gintInfo holds the INFO_ values as bit flags per line, so several can be set at once, e.g.
    ''' INFO_UNDER Or INFO_EDGE = 10. An intKind of INFO_NONE clears every flag of the line. Otherwise,
    ''' bolFlag True sets the bits of intKind and False clears only those bits. intLine must be from
    ''' 0 to 21.
    ''' </summary>
    Sub SetInfoStatus(ByVal intLine As Integer, ByVal intKind As Integer, ByVal bolFlag As Boolean)

        If intKind = INFO_NONE Then
            gintInfo(intLine) = INFO_NONE
            Exit Sub
        End If

        If bolFlag Then
            gintInfo(intLine) = gintInfo(intLine) Or (intKind)
        Else
            ' Example: a line holding 10 (INFO_UNDER Or INFO_EDGE) cleared of INFO_EDGE gives 10
            ' And Not 8 = 2, so INFO_UNDER stays set.
            gintInfo(intLine) = gintInfo(intLine) And (Not intKind)
        End If

    End Sub
    ''' <summary>
    ''' Decides whether entering strElm should move input on to the next element. Returns False
    ''' without advancing when the label of the currently selected element is empty, or when the
    ''' previous and new elements are of the same kind for the current category; otherwise calls
    ''' frmMain.NextProc(True) and returns True. Example in category "M": last "3Lz", new "2A" are
    ''' both jumps, so nothing advances; last "CCoSp4", new "3T" advances.
    ''' </summary>
    Public Function CheckPushedNext(strElm As String) As Boolean

        Dim strElmLast As String

        ' The previous element is read from frmMain's label at its selected index, so frmMain must
        ' be loaded and pintSelElements must be a valid index.
        strElmLast = frmMain.lblElmName(frmMain.pintSelElements).Text
        If strElmLast = "" Then
            Exit Function
        End If

        ' The first matching same-kind pair ends the function, so only the combination of kinds
        ' matters, not which check matched.
        Select Case gstrCategory
            Case "M", "L"
                If (IsJump(strElmLast) And IsJump(strElm)) Then
                    '2+2
                    Exit Function
                End If
                If (IsSpin(strElmLast) And IsSpin(strElm)) Then
                    'sp+sp
                    Exit Function
                End If
                If (IsStep(strElmLast) And IsStep(strElm)) Then
                    'St+St
                    Exit Function
                End If
            ' The pair checks rely on substrings, so one code can match several kinds; for example
            ' "PCoSp" is a pair spin and also contains "CoSp", so it matches IsSpin as well.
            Case "P"
                If (IsJump(strElmLast) And IsJump(strElm)) Then
                    'Jp+Jp
                    Exit Function
                End If
                If (IsThrow(strElmLast) And IsThrow(strElm)) Then
                    'Th+Th
                    Exit Function
                End If
                If (IsDeath(strElmLast) And IsDeath(strElm)) Then
                    'DW+DW
                    Exit Function
                End If
                If (IsStep(strElmLast) And IsStep(strElm)) Then
                    'Sq+Sq
                    Exit Function
                End If
                If (IsPairSpin(strElmLast) And IsPairSpin(strElm)) Then
                    'pSp+pSp
                    Exit Function
                End If
                If (IsSpin(strElmLast) And IsSpin(strElm)) Then
                    'sp+sp
                    Exit Function
                End If
                If (IsPairLift(strElmLast) And IsPairLift(strElm)) Then
                    'pLi+pLi
                    Exit Function
                End If
                If (IsTwist(strElmLast) And IsTwist(strElm)) Then
                    'Tw+Tw
                    Exit Function
                End If
            ' The dance checks are broad substring tests: any code containing "Sp", "Tw", "Li",
            ' "St", "Ch" or one of the pattern-dance markers pairs with another code containing
            ' the same text.
            Case "D"
                If (IsDanceSpin(strElmLast) And IsDanceSpin(strElm)) Then
                    'dance spin
                    Exit Function
                End If
                If (IsTwizzle(strElmLast) And IsTwizzle(strElm)) Then
                    'dance twizzle
                    Exit Function
                End If
                If (IsDanceLift(strElmLast) And IsDanceLift(strElm)) Then
                    'dance lift
                    Exit Function
                End If
                If (IsDanceStep(strElmLast) And IsDanceStep(strElm)) Then
                    'dance step
                    Exit Function
                End If
                If (IsDancePD(strElmLast) And IsDancePD(strElm)) Then
                    'dance pd
                    Exit Function
                End If
                If (IsDanceChoreo(strElmLast) And IsDanceChoreo(strElm)) Then
                    'dance choreo
                    Exit Function
                End If
            ' Category "S" has no checks, so it always advances; a category not listed here also
            ' falls through and advances.
            Case "S"
                '何もしない(2つ続けて入力ＯＫ）
        End Select
        ' Reached only when no same-kind pair was found.
        frmMain.NextProc(True)
        CheckPushedNext = True

    End Function
    ''' <summary>
    ''' Counts the "+"-separated elements in frmMain.txtElement, with a ceiling of 6. Example
    ''' "3Lz+3T+2A" gives 3, "3Lz+" gives 1 after the trailing "+" is dropped, and seven parts still
    ''' give 6.
    ''' </summary>
    Public Function CountElement() As Integer
        Dim i As Integer = 0
        Dim strWork As String

        strWork = frmMain.txtElement.Text
        If strWork.Length = 0 Then
            Return 0
        End If
        ' Only one trailing "+" is removed, so "3Lz++" keeps one "+" and counts as 2.
        If Right(strWork, 1) = "+" Then
            strWork = Mid(strWork, 1, strWork.Length - 1)
        End If
        '無条件に１個
        i = 1
        Dim intIndex As Integer
        ' The search starts at index 1, so a "+" in the very first character is not counted as a
        ' separator.
        intIndex = strWork.IndexOf("+", 1)
        If intIndex > 0 Then
            i = 2
            intIndex = strWork.IndexOf("+", intIndex + 1)
            If intIndex > 0 Then
                i = 3
                intIndex = strWork.IndexOf("+", intIndex + 1)
                If intIndex > 0 Then
                    i = 4
                    intIndex = strWork.IndexOf("+", intIndex + 1)
                    If intIndex > 0 Then
                        i = 5
                        intIndex = strWork.IndexOf("+", intIndex + 1)
                        If intIndex > 0 Then
                            i = 6
                        End If
                    End If
                End If
            End If
        End If
        Return i
    End Function
    ''' <summary>
    ''' Tests only the first "+" part, after removing the marks q, &lt;, !, e and *, so
    ''' "3Lze&lt;+2T" is checked as "3Lz". Returns True for the listed jump codes at rotation 0 to
    ''' 4, for "1W", and for any code containing "Th" or "Tw".
    ''' </summary>
    Public Function IsJumpOrThrow(ByVal strElement As String) As Boolean
        Dim bolFound As Boolean
        Dim strElm As String

        Dim strWork() As String
        bolFound = False
        ' Split always returns at least one element, so strWork(0) exists even for an empty
        ' string, which simply matches nothing.
        strWork = Split(strElement, "+")
        strElm = strWork(0)
        ' Every occurrence is removed, so "<<" and repeated marks disappear as well; a lowercase
        ' "e" inside a code is also removed.
        strElm = Replace(strElm, "q", "")
        strElm = Replace(strElm, "<", "")
        strElm = Replace(strElm, "!", "")
        strElm = Replace(strElm, "e", "")
        strElm = Replace(strElm, "*", "")
        If strElm = "1W" Then
            bolFound = True
        End If
        If strElm = "4A" Or
            strElm = "4T" Or
            strElm = "4Lz" Or
            strElm = "4F" Or
            strElm = "4Lo" Or
            strElm = "4S" Then
            bolFound = True
        End If
        If strElm = "3A" Or
            strElm = "3T" Or
            strElm = "3Lz" Or
            strElm = "3F" Or
            strElm = "3Lo" Or
            strElm = "3S" Then
            bolFound = True
        End If
        If strElm = "2A" Or
            strElm = "2T" Or
            strElm = "2Lz" Or
                strElm = "2F" Or
                strElm = "2Lo" Or
                strElm = "2S" Then
            bolFound = True
        End If
        If strElm = "1A" Or
            strElm = "1T" Or
            strElm = "1Lz" Or
            strElm = "1F" Or
            strElm = "1Lo" Or
            strElm = "1S" Then
            bolFound = True
        End If
        '一桁の場合
        If strElm = "A" Or
            strElm = "T" Or
            strElm = "Lz" Or
            strElm = "F" Or
            strElm = "Lo" Or
            strElm = "S" Then
            bolFound = True
        End If
        'add typeだけ
        If InStr(strElm, "Th") <> 0 Then
            '基本のThだけでOK
            bolFound = True
        End If
        ' "Tw" anywhere makes it True, so codes with a prefix digit or a level suffix, such as
        ' "3Tw2", are included.
        If InStr(strElm, "Tw") <> 0 Then
            bolFound = True
        End If
        IsJumpOrThrow = bolFound
    End Function
    ''' <summary>
    ''' Same first-part stripping and jump list as IsJumpOrThrow, but throws and twists are excluded
    ''' and "Eu"/"1Eu" are added; codes with other suffixes, such as a level digit after the jump,
    ''' do not match.
    ''' </summary>
    Public Function IsJump(ByVal strElement As String) As Boolean
        Dim bolFound As Boolean
        Dim strElm As String
        bolFound = False
        Dim strWork() As String
        strWork = Split(strElement, "+")
        strElm = strWork(0)
        strElm = Replace(strElm, "<", "")
        strElm = Replace(strElm, "!", "")
        strElm = Replace(strElm, "e", "")
        strElm = Replace(strElm, "*", "")
        strElm = Replace(strElm, "q", "")
        If strElm = "1W" Then
            bolFound = True
        End If
        If strElm = "4A" Or
            strElm = "4T" Or
            strElm = "4Lz" Or
            strElm = "4F" Or
            strElm = "4Lo" Or
            strElm = "4S" Then
            bolFound = True
        End If
        If strElm = "3A" Or
            strElm = "3T" Or
            strElm = "3Lz" Or
            strElm = "3F" Or
            strElm = "3Lo" Or
            strElm = "3S" Then
            bolFound = True
        End If
        If strElm = "2A" Or
            strElm = "2T" Or
            strElm = "2Lz" Or
            strElm = "2F" Or
                strElm = "2Lo" Or
                strElm = "2S" Then
            bolFound = True
        End If
        If strElm = "1A" Or
            strElm = "1T" Or
            strElm = "1Lz" Or
            strElm = "1F" Or
            strElm = "1Lo" Or
            strElm = "1S" Then
            bolFound = True
        End If
        '一桁の場合
        If strElm = "A" Or
            strElm = "T" Or
            strElm = "Lz" Or
            strElm = "F" Or
            strElm = "Lo" Or
            strElm = "S" Then
            bolFound = True
        End If
        ' Uppercase "E" survives the "e" removal, so "Eu" and "1Eu" can still be recognised here.
        If strElm = "Eu" Or strElm = "1Eu" Then
            bolFound = True
        End If
        IsJump = bolFound
    End Function
    ''' <summary>
    ''' True when the first "+" part contains "Th", e.g. "3LzTh+2T"; because the test is a substring
    ''' search, the mark removal before it has no effect on the result.
    ''' </summary>
    Public Function IsThrow(ByVal strElement As String) As Boolean
        Dim bolFound As Boolean
        Dim strElm As String
        bolFound = False
        Dim strWork() As String
        strWork = Split(strElement, "+")
        strElm = strWork(0)
        strElm = Replace(strElm, "<", "")
        strElm = Replace(strElm, "!", "")
        strElm = Replace(strElm, "e", "")
        strElm = Replace(strElm, "*", "")
        If InStr(strElm, "Th") <> 0 Then
            bolFound = True
        End If
        IsThrow = bolFound
    End Function
    ''' <summary>
    ''' Unlike the jump tests, the whole string is checked without splitting on "+", so "3Lz+3T"
    ''' returns False while "3Lze" or "3FTh*" return True after their marks are removed.
    ''' </summary>
    Public Function IsFlipLutz(ByVal strElement As String) As Boolean
        Dim strElm As String

        strElm = strElement
        strElm = Replace(strElm, "*", "")
        strElm = Replace(strElm, "q", "")
        strElm = Replace(strElm, "<", "")
        strElm = Replace(strElm, "e", "")
        strElm = Replace(strElm, "!", "")
        Select Case strElm
            Case "F", "1F", "2F", "3F", "4F", "Lz", "1Lz", "2Lz", "3Lz", "4Lz",
                 "FTh", "1FTh", "2FTh", "3FTh", "4FTh", "LzTh", "1LzTh", "2LzTh", "3LzTh", "4LzTh"
                IsFlipLutz = True
                Exit Function
            Case Else
                IsFlipLutz = False
                Exit Function
        End Select
    End Function
    ''' <summary>
    ''' Substring test on the whole string, including any level or prefix, so "FCSp4" and "CCoSp3"
    ''' both count. Nothing or blank text returns False.
    ''' </summary>
    Public Function IsSpin(ByVal strElement As String) As Boolean
        Dim bolFound As Boolean
        Dim strElm As String
        If strElement Is Nothing OrElse strElement.Trim = "" Then
            IsSpin = False
            Exit Function
        End If
        bolFound = False
        strElm = strElement
        ' "CSp" does not match "CoSp", which is why both are listed.
        If (strElm.IndexOf("SSp") >= 0) Or (strElm.IndexOf("LSp") >= 0) Or (strElm.IndexOf("USp") >= 0) Or (strElm.IndexOf("CSp") >= 0) Or (strElm.IndexOf("CoSp") >= 0) Then
            bolFound = True
        End If
        IsSpin = bolFound
    End Function
    ''' <summary>
    ''' Any code containing "Sq" counts as a step, e.g. "StSq3" or "ChSq1".
    ''' </summary>
    Public Function IsStep(ByVal strElement As String) As Boolean
        Dim bolFound As Boolean
        Dim strElm As String
        If strElement Is Nothing OrElse strElement.Trim = "" Then
            IsStep = False
            Exit Function
        End If
        bolFound = False
        strElm = strElement
        If (strElm.IndexOf("Sq") >= 0) Then
            bolFound = True
        End If
        IsStep = bolFound
    End Function
    ''' <summary>
    ''' True for codes containing "Ds" or "PiF".
    ''' </summary>
    Public Function IsDeath(ByVal strElement As String) As Boolean
        Dim bolFound As Boolean
        Dim strElm As String
        If strElement Is Nothing OrElse strElement.Trim = "" Then
            IsDeath = False
            Exit Function
        End If
        bolFound = False
        strElm = strElement
        If (strElm.IndexOf("Ds") >= 0) Or (strElm.IndexOf("PiF") >= 0) Then
            bolFound = True
        End If
        IsDeath = bolFound
    End Function
    ''' <summary>
    ''' Both patterns are needed because "PCoSp" does not contain "PSp".
    ''' </summary>
    Public Function IsPairSpin(ByVal strElement As String) As Boolean
        Dim bolFound As Boolean
        Dim strElm As String
        If strElement Is Nothing OrElse strElement.Trim = "" Then
            IsPairSpin = False
            Exit Function
        End If
        bolFound = False
        strElm = strElement
        If (strElm.IndexOf("PSp") >= 0) Or (strElm.IndexOf("PCoSp") >= 0) Then
            bolFound = True
        End If
        IsPairSpin = bolFound
    End Function
    ''' <summary>
    ''' Any "Li" in the text counts, including group-prefixed lifts such as "5ALi4".
    ''' </summary>
    Public Function IsPairLift(ByVal strElement As String) As Boolean
        Dim bolFound As Boolean
        Dim strElm As String
        If strElement Is Nothing OrElse strElement.Trim = "" Then
            IsPairLift = False
            Exit Function
        End If
        bolFound = False
        strElm = strElement
        If (strElm.IndexOf("Li") >= 0) Then
            bolFound = True
        End If
        IsPairLift = bolFound
    End Function
    ''' <summary>
    ''' Same test as IsTwizzle: any code containing "Tw".
    ''' </summary>
    Public Function IsTwist(ByVal strElement As String) As Boolean
        Dim bolFound As Boolean
        Dim strElm As String
        If strElement Is Nothing OrElse strElement.Trim = "" Then
            IsTwist = False
            Exit Function
        End If
        bolFound = False
        strElm = strElement
        If (strElm.IndexOf("Tw") >= 0) Then
            bolFound = True
        End If
        IsTwist = bolFound
    End Function
    ''' <summary>
    ''' Any "Sp" counts, so every code containing "CoSp" is already covered by the first test.
    ''' </summary>
    Public Function IsDanceSpin(ByVal strElement As String) As Boolean
        Dim bolFound As Boolean
        Dim strElm As String
        If strElement Is Nothing OrElse strElement.Trim = "" Then
            IsDanceSpin = False
            Exit Function
        End If
        bolFound = False
        strElm = strElement
        If (strElm.IndexOf("Sp") >= 0) Or (strElm.IndexOf("CoSp") >= 0) Then
            bolFound = True
        End If
        IsDanceSpin = bolFound
    End Function
    ''' <summary>
    ''' Same text test as IsTwist; used by CheckPushedNext for dance.
    ''' </summary>
    Public Function IsTwizzle(ByVal strElement As String) As Boolean
        Dim bolFound As Boolean
        Dim strElm As String
        If strElement Is Nothing OrElse strElement.Trim = "" Then
            IsTwizzle = False
            Exit Function
        End If
        bolFound = False
        strElm = strElement
        If (strElm.IndexOf("Tw") >= 0) Then
            bolFound = True
        End If
        IsTwizzle = bolFound
    End Function
    Public Function IsDanceLift(ByVal strElement As String) As Boolean
        Dim bolFound As Boolean
        Dim strElm As String
        If strElement Is Nothing OrElse strElement.Trim = "" Then
            IsDanceLift = False
            Exit Function
        End If
        bolFound = False
        strElm = strElement
        If (strElm.IndexOf("Li") >= 0) Then
            bolFound = True
        End If
        IsDanceLift = bolFound
    End Function
    ''' <summary>
    ''' Any "St" counts, which includes "StSq" codes and any code with "St" inside it; the test is
    ''' case-sensitive.
    ''' </summary>
    Public Function IsDanceStep(ByVal strElement As String) As Boolean
        Dim bolFound As Boolean
        Dim strElm As String
        If strElement Is Nothing OrElse strElement.Trim = "" Then
            IsDanceStep = False
            Exit Function
        End If
        bolFound = False
        strElm = strElement
        If (strElm.IndexOf("St") >= 0) Then
            bolFound = True
        End If
        IsDanceStep = bolFound
    End Function
    ''' <summary>
    ''' Matches the pattern-dance markers "TR", "AT", "TT" and "FS" anywhere in the code,
    ''' case-sensitively.
    ''' </summary>
    Public Function IsDancePD(ByVal strElement As String) As Boolean
        Dim bolFound As Boolean
        Dim strElm As String
        If strElement Is Nothing OrElse strElement.Trim = "" Then
            IsDancePD = False
            Exit Function
        End If
        bolFound = False
        strElm = strElement
        If (strElm.IndexOf("TR") >= 0) Or (strElm.IndexOf("AT") >= 0) Or (strElm.IndexOf("TT") >= 0) Or (strElm.IndexOf("FS") >= 0) Then
            bolFound = True
        End If
        IsDancePD = bolFound
    End Function
    ''' <summary>
    ''' Any "Ch" counts, e.g. "ChSq1".
    ''' </summary>
    Public Function IsDanceChoreo(ByVal strElement As String) As Boolean
        Dim bolFound As Boolean
        Dim strElm As String
        If strElement Is Nothing OrElse strElement.Trim = "" Then
            IsDanceChoreo = False
            Exit Function
        End If
        bolFound = False
        strElm = strElement
        If (strElm.IndexOf("Ch") >= 0) Then
            bolFound = True
        End If
        IsDanceChoreo = bolFound
    End Function
    ''' <summary>
    ''' Maps the first "+" part to a display group. A trailing level character B or 1 to 4 is
    ''' dropped first, so "TE3" becomes "TE" and gives "TWIZZLE ELEM.", and "PB4" gives "PIVOTING
    ''' ELEM.". A one-character part is kept whole, so "B" alone gives "LINEAR ELEM.".
    ''' </summary>
    Public Function StripLevelSys(ByVal strElements As String) As String
        Dim strElement As String
        Dim strWork(0) As String

        If strElements = "" Then
            Return ""
        End If

        strWork = Split(strElements, "+")
        ' Without this guard a single "B" or digit would be stripped to an empty string.
        If strWork(0).Length = 1 Then
            strElement = strWork(0)
        Else
            If strWork(0).EndsWith("B") Or
                strWork(0).EndsWith("1") Or
                strWork(0).EndsWith("2") Or
                strWork(0).EndsWith("3") Or
                strWork(0).EndsWith("4") Then
                strElement = strWork(0).Substring(0, strWork(0).Length - 1)
            Else
                strElement = strWork(0)
            End If
        End If

        Select Case strElement
            Case "AB", "AC", "AL", "AW"
                Return "ARTISTIC ELEM."
            Case "Cr"
                Return "CREATIVE ELEM."
            Case "Mi"
                Return "MIXED ELEM."
            Case "GL"
                Return "GROUP LIFT ELEM."
            Case "I"
                Return "INTERSECTION"
            Case "B", "L"
                Return "LINEAR ELEM."
            Case "C", "W"
                Return "ROTATING ELEM."
            Case "NHE"
                Return "NO HOLD ELEM."
            Case "ME"
                Return "MOVE ELEM."
            Case "Pa"
                Return "PAIR ELEM."
            Case "PB", "PL"
                Return "PIVOTING ELEM."
            Case "SySp"
                Return "SYNCHRONIZED SPIN"
            Case "TC", "TW"
                Return "TRAVELLING ELEM."
            Case "TE"
                Return "TWIZZLE ELEM."
            Case "TRANSITION"

        End Select
        ' Unknown codes, and "TRANSITION", return an empty string.
        Return ""
    End Function
    ''' <summary>
    ''' Returns the spin type found first in the order SSp, LSp, USp, CSp, CoSp, dropping any prefix
    ''' or level, e.g. "FCSp4" gives "CSp" and "PCoSp3" gives "CoSp"; "" if none.
    ''' </summary>
    Public Function StripSpin(ByVal strElement As String) As String
        '引数のスピンのタイプのみ
        If strElement.IndexOf("SSp") >= 0 Then
            Return "SSp"
        ElseIf strElement.IndexOf("LSp") >= 0 Then
            Return "LSp"
        ElseIf strElement.IndexOf("USp") >= 0 Then
            Return "USp"
        ElseIf strElement.IndexOf("CSp") >= 0 Then
            Return "CSp"
        ElseIf strElement.IndexOf("CoSp") >= 0 Then
            Return "CoSp"
        Else
            Return ""
        End If
    End Function
    ''' <summary>
    ''' Same type lookup as StripSpin, with a level appended. The level is searched anywhere in the
    ''' text and later checks override earlier ones, so the highest of B &lt; 1 &lt; 2 &lt; 3 &lt; 4
    ''' present wins, e.g. "CCoSpB" gives "CoSpB". A digit elsewhere in the code, such as a prefix,
    ''' is also taken as the level.
    ''' </summary>
    Public Function StripSpinWithLevel(ByVal strElement As String) As String
        '引数のスピンのタイプのみレベル付き
        Dim strLevel As String = ""

        If (strElement.IndexOf("B") >= 0) Then
            strLevel = "B"
        End If
        If (strElement.IndexOf("1") >= 0) Then
            strLevel = "1"
        End If
        If (strElement.IndexOf("2") >= 0) Then
            strLevel = "2"
        End If
        If (strElement.IndexOf("3") >= 0) Then
            strLevel = "3"
        End If
        If (strElement.IndexOf("4") >= 0) Then
            strLevel = "4"
        End If
        If strElement.IndexOf("SSp") >= 0 Then
            Return "SSp" & strLevel
        ElseIf strElement.IndexOf("LSp") >= 0 Then
            Return "LSp" & strLevel
        ElseIf strElement.IndexOf("USp") >= 0 Then
            Return "USp" & strLevel
        ElseIf strElement.IndexOf("CSp") >= 0 Then
            Return "CSp" & strLevel
        ElseIf strElement.IndexOf("CoSp") >= 0 Then
            Return "CoSp" & strLevel
        Else
            Return ""
        End If
    End Function
    ''' <summary>
    ''' True when the text contains B or any digit from 1 to 4 anywhere, so a prefix digit or an
    ''' uppercase B in the name also counts.
    ''' </summary>
    Public Function IsWithSpinLevel(ByVal strElement As String) As Boolean
        If (strElement.IndexOf("B") >= 0) Then
            Return True
        End If
        If (strElement.IndexOf("1") >= 0) Then
            Return True
        End If
        If (strElement.IndexOf("2") >= 0) Then
            Return True
        End If
        If (strElement.IndexOf("3") >= 0) Then
            Return True
        End If
        If (strElement.IndexOf("4") >= 0) Then
            Return True
        End If

        Return False
    End Function
    ''' <summary>
    ''' Counts the "+" parts that carry a level (or count as one) under the rules of gstrCategory;
    ''' parts containing "*" are skipped. Example in "M": "3Lz+3T" gives 2, "1A&lt;&lt;+2T" gives 1,
    ''' "3Lz*+2T" gives 1. For "S" the result is 1 as soon as any part without "*" is seen.
    ''' </summary>
    Public Function CheckElementsValue(ByVal strElement As String) As Integer
        '数値要素の数を返す
        Dim strWork(0) As String
        Dim i As Integer
        Dim j As Integer
        Dim strElm As String
        Dim bolFound As Boolean

        If strElement.Trim = "" Then
            Return 0
        End If
        j = 0
        strWork = Split(strElement, "+")
        For i = 0 To strWork.Length - 1
            ' InStr returns 0 when "*" is absent, so only parts without it are counted.
            If InStr(strWork(i), "*") = 0 Then
                'not with error
                strElm = strWork(i)
                Select Case gstrCategory
                    Case "M", "L"
                        bolFound = False
                        ' A part containing "W" counts 1 before the level checks; a part starting
                        ' with "1" and containing "<<" counts 0 even though it has a digit.
                        If InStr(strElm, "W") <> 0 Then
                            'WUで１となる
                            j = j + 1
                        ElseIf InStr(strElm, "B") = 0 And
                            InStr(strElm, "1") = 0 And
                            InStr(strElm, "2") = 0 And
                            InStr(strElm, "3") = 0 And
                            InStr(strElm, "4") = 0 Then
                            '普通のジャンプは、レベルがない（通常0）
                        ElseIf (strElm.Substring(0, 1) = "1" And
                            InStr(strElm, "<<") <> 0) Then
                            '1A<<等は連続数が加算されていないので
                        Else
                            'WUで１となる
                            j = j + 1
                        End If
                    Case "P"
                        bolFound = False
                        ' InStr gives a position, and Or on two Integers is nonzero when either is
                        ' found, so the If takes that as True. For lifts and twists the first
                        ' character is dropped so a leading group digit is not taken as a level,
                        ' e.g. "5ALi4" becomes "ALi4" and counts 1.
                        If InStr(1, strElm, "Li") Or
                            InStr(strElm, "Tw") Then
                            'リフトは(1)から(4)で１
                            strElm = strElm.Substring(1)
                        End If
                        ' For P, B counts only as the last character, while digits count anywhere.
                        ' An empty part, such as the one after a trailing "+", counts 0.
                        If strElm.EndsWith("B") Or
                            InStr(strElm, "1") <> 0 Or
                            InStr(strElm, "2") <> 0 Or
                            InStr(strElm, "3") <> 0 Or
                            InStr(strElm, "4") <> 0 Then
                            '１
                            j = j + 1
                        Else
                            'B及び'1～4'がないならゼロ
                        End If
                    ' Blank parts are skipped here; "1MB", "1BL" and "2BL" count 0 even though
                    ' they contain digits, and any other part counts when its last character is B
                    ' or it contains 1 to 4.
                    Case "D"
                        If strElm.Trim <> "" Then
                            'Danceの場合、以下を１とする　ただし、IsDanceChoreoは先に条件の入力で処理する
                            'スピンとステップシークエンス
                            If strElm = "1MB" Or strElm = "1BL" Or strElm = "2BL" Then
                                'Mid-Low Dance Spin
                            ElseIf strElm.Substring(strElm.Length - 1, 1) = "B" Or
                            InStr(strElm, "1") <> 0 Or
                            InStr(strElm, "2") <> 0 Or
                            InStr(strElm, "3") <> 0 Or
                            InStr(strElm, "4") <> 0 Or
                            InStr(strElm.ToLower, "+trans") <> 0 Then
                                j = j + 1
                            End If
                        End If
                    ' Sets rather than adds, so "S" never counts more than 1.
                    Case "S"
                        j = 1
                End Select
            End If
        Next
        Return j
    End Function
    ''' <summary>
    ''' Saves one element line to the Elements section under key "Element" plus the two-digit
    ''' position, e.g. position 3 uses "Element03". The record joins five colon-separated fields
    ''' taken from frmMain's labels at that position: element text, "R" if the number label is red,
    ''' "NV" if that label is visible, the trimmed info text, and the text of lblElm2nd.
    ''' </summary>
    Public Sub WriteElementToIniFile(ByVal intPosition As Integer, ByVal strElement As String)
        Dim strRecord As String
        Dim strRed As String
        Dim strNv As String
        Dim strInfo As String
        Dim strX As String

        If frmMain.lblElmNo(intPosition).BackColor = Color.Red Then
            strRed = "R"
        Else
            strRed = ""
        End If
        If frmMain.lblElmNv(intPosition).Visible Then
            strNv = "NV"
        Else
            strNv = ""
        End If
        If frmMain.lblElm2nd(intPosition).Visible Then
            strX = "X"
        Else
            strX = ""
        End If
        strInfo = frmMain.lblElmInfo(intPosition).Text.Trim
        strX = frmMain.lblElm2nd(intPosition).Text
        ' Example: "3Lz+3T", red, NV shown, info "!", second label text "x" gives
        ' "3Lz+3T:R:NV:!:x"; empty flags leave empty fields, as in "2A::::".
        strRecord = strElement & ":" & strRed & ":" & strNv & ":" & strInfo & ":" & strX
        FXIniFileWrite("Elements", "Element" & intPosition.ToString("00"), strRecord)

    End Sub
    ''' <summary>
    ''' Lowercases the whole text and looks for "junior", "jr", or either katakana spelling, so any
    ''' category merely containing "jr" counts as junior.
    ''' </summary>
    Public Function IsJunior(strCat As String) As Boolean
        strCat = strCat.ToLower
        If strCat.IndexOf("junior") >= 0 Then
            Return True
        ElseIf strCat.IndexOf("jr") >= 0 Then
            Return True
        ElseIf strCat.IndexOf("ジュニア") >= 0 Then
            Return True
        ElseIf strCat.IndexOf("ｼﾞｭﾆｱ") >= 0 Then
            Return True
        End If
        Return False
    End Function

End Module
