Option Strict Off
Option Explicit On

Imports System.Threading

Partial Public Class frmMain
    Inherits Form

#Region "データ解析処理"
    ''' <summary>
    ''' Handles one line from RS. Fields are separated by colons and the first is the command,
    ''' matched case-insensitively. Most commands end with the unique string, and a mismatch there
    ''' is logged as critical and dropped. For paired commands, the primary (gstrDOName "DO") acts
    ''' only on the -s form and any other DO only on the plain form.
    ''' </summary>
    Private Sub AnalizeData(ByVal strData As String)
        Dim wstrElementName As String = ""
        Dim wintElementIndex As Integer
        Dim strWork As String
        Dim wintIndex As Integer
        Dim wintIndex2 As Integer
        Dim wstrDedSymbol() As String
        Dim wstrDedName As String
        Dim wstrDedStep As String
        Dim wstrCommand As String
        Dim wsender As System.Object = Nothing
        Dim weventargs As System.EventArgs = Nothing

        Dim wVal1 As Double
        Dim wVallInt As Integer


        ' CR and LF are removed before splitting, so the last field compares exactly with
        ' pstrUniqueStr.
        strWork = Replace(strData, Chr(13), "")
        strWork = Replace(strWork, Chr(10), "")
        ' Every colon splits, so no field can hold a colon. Times therefore arrive with '.' or ';'
        ' and are turned into ':' below.
        Dim wstrCommands() As String = Split(strWork, ":")
        ' Handshake: the DO answers with its role, then asks for the setups.
        If wstrCommands(0).ToLower = "who are you?" Then
            If gstrDOName = "DO" Then
                SendSockDataOnConnect("I am DO")
            Else
                SendSockDataOnConnect("I am DOs")
            End If
            ' Messages are pumped, then the UI thread waits 300 ms between the reply and the
            ' request.
            Application.DoEvents()
            Thread.Sleep(300)
            SendSockData("DoRequestSetups")
            Exit Sub
        End If

        Debug.WriteLine(wstrCommands(0))
        ' A lowercased copy used by the -s suffix checks in the paired commands.
        wstrCommand = wstrCommands(0).ToLower
        Dim wstrIniName As String
        Select Case wstrCommands(0).ToLower
            Case "changevideoipfor"
                ' And binds tighter than Or, so this reads as (primary and target "do") or (backup
                ' and target "dos").
                If (gstrDOName.ToLower = "do") And (wstrCommands(1).ToLower = "do") _
                    Or (gstrDOName.ToLower = "dos") And (wstrCommands(1).ToLower = "dos") Then
                    'ピクチャーコントロールの初期化
                    Dim wdtStartTime As Date
                    ' The recorder is stopped before the stream URL changes. A preview is simply
                    ' stopped; a recording is stopped and its completion waited for.
                    Select Case VideoGrabber.CurrentState
                        Case VidGrab.TCurrentState.cs_Preview
                            VideoGrabber.StopPreview()
                        Case VidGrab.TCurrentState.cs_Down
                            'Nop!
                        Case VidGrab.TCurrentState.cs_Recording
                            pbolRecordingComplete = False               '録画継続中
                            VideoGrabber.StopRecording()
                            wdtStartTime = Now
                            ' Waits about 5 seconds at most, pumping messages so
                            ' OnRecordingCompleted can set the flag. On timeout it logs and
                            ' carries on.
                            Do While True
                                Application.DoEvents()
                                If pbolRecordingComplete Then
                                    WriteAppLog("レコーダーの録画停止処理が完了しました。")
                                    Application.DoEvents()
                                    Exit Do
                                End If
                                If Math.Abs(DateDiff(DateInterval.Second, wdtStartTime, Now)) > 5 Then
                                    WriteAppLog("【エラー】レコーダーの録画ポーズ完了待ちでタイムアウトしました。")
                                    Exit Do
                                End If
                            Loop
                    End Select

                    gstrIpURL = "rtsp://" & wstrCommands(2) & "/stream1"
                    FXIniFileWrite("Settings", "IpStreamingURL", gstrIpURL)

                    lblRecording.Visible = False
                    gintNoVideo = 0
                    ' A host that does not answer ping sets gintNoVideo to 1. Recording is then
                    ' not started here, and vcstart is ignored later.
                    If PingCheck(wstrCommands(2)) = False Then
                        gintNoVideo = 1
                    End If

                    ' The result of InitialVideo is not acted on. Setup continues either way.
                    If InitialVideo(VideoGrabber, False) = -1 Then
                        'Nop!
                    End If

                    'RECORDER
                    VideoGrabber.RecordingCanPause = True
                    VideoGrabber.RecordingPauseCreatesNewFile = True
                    ' AutoFileName is assigned again further down. The fn_DateTime value set later
                    ' is the one in effect.
                    VideoGrabber.AutoFileName = VidGrab.TAutoFileName.fn_Sequential
                    VideoGrabber.StoragePath = gstrVideoFolder
                    VideoGrabber.RecordingTimer = VidGrab.TRecordingTimer.rt_Disabled

                    VideoGrabber.CompressionMode = VidGrab.TCompressionMode.cm_CompressOnTheFly
                    VideoGrabber.CompressionType = VidGrab.TCompressionType.ct_Video

                    'SubPCの場合
                    VideoGrabber.VideoCompressor = VideoGrabber.VideoCompressorIndex("ffdshow video encoder")

                    VideoGrabber.AutoFileName = VidGrab.TAutoFileName.fn_DateTime
                    ' File names are built from this prefix, the date-time format and the suffix.
                    VideoGrabber.AutoFilePrefix = "FX2VC_"
                    VideoGrabber.AutoFileSuffix = "_Auto"
                    VideoGrabber.AutoFileNameDateTimeFormat = "yyyymmdd-hhmmsszzz"

                    If gintNoVideo = 0 Then
                        pbolRecordingStarted = False                       '録画開始
                        ' Recording is started and paused at once, so a later vcstart only has to
                        ' resume it. The label is lime while paused and turns red on resume.
                        VideoGrabber.StartRecording()
                        WriteAppLog("[AnalizeData-ChangeVideoIP]録画スタートしました。")
                        wdtStartTime = Now
                        ' Waits about 2 seconds at most for OnRecordingStarted, then pauses even
                        ' on timeout.
                        Do While True
                            Application.DoEvents()
                            If pbolRecordingStarted Then
                                Exit Do
                            End If
                            If Math.Abs(DateDiff(DateInterval.Second, wdtStartTime, Now)) > 2 Then
                                WriteAppLog("【エラー】[AnalizeData-ChangeVideoIP]録画スタートのコールバックがタイムアウトしました。")
                                Exit Do
                            End If
                        Loop
                        VideoGrabber.PauseRecording()
                        WriteAppLog("[AnalizeData-ChangeVideoIP]録画ポーズしました。")
                        lblRecording.BackColor = Color.Lime
                        lblRecording.Visible = True
                    End If
                End If
            Case "changeipforprs"
            Case "changeipforbrs"
            Case "cancelsubtomain"
                ' Drops the change-to-main state and sets both network labels back to their normal
                ' colours.
                pbolChangeSubToMain = False
                lblNetworkStatus.ForeColor = Color.White
                lblNetworkStatus2.ForeColor = Color.Gray

            Case "reset"
                ' pbolForceSkip is set around the clear and the reset. The txtElement handler
                ' still saves the row but sends nothing back to RS.
                pbolForceSkip = True
                txtElement.Text = ""
                ResetProc()
                pbolForceSkip = False
            Case "time"
                ' The time arrives with '.' separators, so 01.23 shows as 01:23. Each time message
                ' also resets pintAliveCount.
                lblTime.Text = Replace(wstrCommands(1), ".", ":")
                pintAliveCount = 0
            Case "timer"
                lblTimer.Text = Replace(wstrCommands(1), ".", ":")
            Case "rs_turn_on"
                SockOutBufferWrite("DoRequestSetups")
            Case "todosetups0"  'Starting Order, Category ID, Segment ID, Name, Category, Orders,Uniquestr
                frmInitial.Show()
                frmInitial.timTimeout.Enabled = True
                pstrInitialID = wstrCommands(1)
                gintClassCode = Val(wstrCommands(3))
                ' The unique string is the two-digit class code, then the segment id, then 00.
                ' Class 5 and segment 2 give 05200, and competitor later replaces the last two
                ' characters.
                pstrUniqueStr = gintClassCode.ToString("00") & Val(wstrCommands(6)).ToString & "00"
                Dim wstrDoText As String
                If gstrDOName = "DO" Then
                    wstrDoText = "Primary DO"
                Else
                    wstrDoText = "Backup DO"
                End If
                ' The title uses field 4 and field 7 and is kept in pstrMyCaptionBase, which
                ' competitor extends.
                Me.Text = "Figure Extreme EX2 - Data Operator (" & wstrDoText & ")  Version " & My.Application.Info.Version.ToString & "   /   " & wstrCommands(4) & "   /   " & wstrCommands(7)
                pstrMyCaptionBase = Me.Text
                gstrCategory = wstrCommands(5)
                gintSegmentCode = CInt(Val(wstrCommands(6)))                            'SegmentIDをSegmentCodeでも使用
                ' For category D, segment 3 becomes 4 when IsJunior holds for the category title
                ' in field 4.
                If gstrCategory = "D" And gintSegmentCode = 3 And IsJunior(wstrCommands(4)) Then
                    gintSegmentCode = 4
                End If
                gstrCategoryTitle = wstrCommands(4)
                gstrSegmentTitle = wstrCommands(7)

                If pintPrevCategorySegment <> CInt(wstrCommands(3)) * 10 + gintSegmentCode Then
                    pbolForceToResetProc = True
                Else
                    pbolForceToResetProc = False
                End If
                pintPrevCategorySegment = CInt(wstrCommands(3)) * 10 + gintSegmentCode
                FormInitial()
            Case "todosetups1"
            Case "todosetups2"
            Case "todosetups3"
                ' All codes are cleared first, so slots missing from this message end up unused.
                For wintIndex = 1 To gintDedCode.Length - 1
                    gintDedCode(wintIndex) = 0
                Next
                ' Each deduction takes five fields: code, title, step, maximum, vote. Eleven
                ' fields give (11 - 1) \ 5 = 2 deductions, and a trailing partial group is
                ' ignored.
                For wintIndex = 1 To (wstrCommands.Length - 1) \ 5
                    ' Stops at the smallest upper bound of the five arrays.
                    If wintIndex > UBound(gintDedCode) Or wintIndex > UBound(gstrDedTitle) _
                        Or wintIndex > UBound(gintDedStep) Or wintIndex > UBound(gintDedMaximum) _
                        Or wintIndex > UBound(gintDedVote) Then
                        Exit For
                    End If
                    ' String-to-number conversion is implicit under Option Strict Off. A
                    ' non-numeric field throws out of AnalizeData here.
                    gintDedCode(wintIndex) = wstrCommands(1 + (wintIndex - 1) * 5)
                    gstrDedTitle(wintIndex) = wstrCommands(2 + (wintIndex - 1) * 5).Trim
                    gintDedStep(wintIndex) = wstrCommands(3 + (wintIndex - 1) * 5)
                    gintDedMaximum(wintIndex) = wstrCommands(4 + (wintIndex - 1) * 5)
                    gintDedVote(wintIndex) = wstrCommands(5 + (wintIndex - 1) * 5)
                    ' Each slot is written to the section frmDeductions reads when
                    ' pbolDeductionInitial is set.
                    FXIniFileWriteDeductions("Deductions_" & gstrCategory & gintSegmentCode, "DeductionCode" & wintIndex.ToString("00"), gintDedCode(wintIndex))
                    FXIniFileWriteDeductions("Deductions_" & gstrCategory & gintSegmentCode, "DeductionTitle" & wintIndex.ToString("00"), gstrDedTitle(wintIndex))
                    FXIniFileWriteDeductions("Deductions_" & gstrCategory & gintSegmentCode, "DeductionStep" & wintIndex.ToString("00"), gintDedStep(wintIndex))
                    FXIniFileWriteDeductions("Deductions_" & gstrCategory & gintSegmentCode, "DeductionMaximum" & wintIndex.ToString("00"), gintDedMaximum(wintIndex))
                    FXIniFileWriteDeductions("Deductions_" & gstrCategory & gintSegmentCode, "DeductionVote" & wintIndex.ToString("00"), gintDedVote(wintIndex))
                    ' The fall row is a code above 70 whose title contains fall or 転倒. InStr gives
                    ' a position, and any non-zero value counts as true. Its step is forced to
                    ' 100, and if several rows match, the last one wins.
                    If gintDedCode(wintIndex) > 70 And (InStr(gstrDedTitle(wintIndex).ToLower, "fall") Or InStr(gstrDedTitle(wintIndex).ToLower, "転倒")) Then
                        gintTcFallIndex = wintIndex
                        FXIniFileWriteDeductions("Deductions_" & gstrCategory & gintSegmentCode, "DeductionFallIndex", gintTcFallIndex)
                        gintDedStep(wintIndex) = 100
                        FXIniFileWriteDeductions("Deductions_" & gstrCategory & gintSegmentCode, "DeductionStep" & wintIndex.ToString("00"), gintDedStep(wintIndex))
                    End If
                Next
            Case "todosetups4"
            Case "todosetups5"
                'jsfの減点初期化の追加
                If wstrCommands(1) = "1" Then
                    ' Field 1 "1" turns the flag on; any other value turns it off.
                    gbolJsfLowClassLevelFix = True
                Else
                    gbolJsfLowClassLevelFix = False
                End If
                gstrGenre = wstrCommands(2).ToString.ToUpper
                'todosetupsが終わりますので、初期化需要を示すON：pbolDeductionInitialを立てる
                pbolDeductionInitial = True

                frmInitial.Close()
                frmInitial = Nothing
                SockOutBufferWrite("DoCompletedInitialized:" & pstrInitialID & ":" & gstrDOName & ":" & Application.ProductVersion)
                If pbolForceToResetProc = True Then
                    ResetProc()
                End If
            Case "competitor"
                Try
                    ' Field 1 is the starting order. On a parse failure both values keep their old
                    ' contents.
                    gintStartingOrder = Val(wstrCommands(1))
                    ' The first three characters are kept and the two-digit order is appended, so
                    ' 05200 with order 7 becomes 05207.
                    pstrUniqueStr = pstrUniqueStr.Substring(0, 3) & Val(wstrCommands(1)).ToString("00")
                Catch ex As Exception

                End Try
                ' In Japanese mode the op log name is the unique string. Otherwise it is
                ' order_field4_field3, with _field5 added for categories other than M, L and S.
                If gstrCategory = "M" Or gstrCategory = "L" Or gstrCategory = "S" Then
                    If gstrLang = "J" Then
                        gstrOpeLogFileName = pstrUniqueStr
                    Else
                        gstrOpeLogFileName = Val(wstrCommands(1)).ToString("00") & "_" _
                                                    & wstrCommands(4) & "_" & wstrCommands(3)
                    End If
                Else
                    If gstrLang = "J" Then
                        gstrOpeLogFileName = pstrUniqueStr
                    Else
                        gstrOpeLogFileName = Val(wstrCommands(1)).ToString("00") & "_" _
                                                    & wstrCommands(4) & "_" & wstrCommands(3) & "_" & wstrCommands(5)
                    End If
                End If

                Dim wstrCaption As String = pstrMyCaptionBase
                ' The caption is the base, the order, field 3 (plus /field 5 when present), then
                ' field 4 (plus /field 6 when present and different).
                wstrCaption = wstrCaption & "     " & wstrCommands(1).Trim & ".  "
                If wstrCommands(5).Trim <> "" Then
                    wstrCaption = wstrCaption & wstrCommands(3).Trim & "/" & wstrCommands(5).Trim & "   "
                Else
                    wstrCaption = wstrCaption & wstrCommands(3).Trim & "   "
                End If
                If wstrCommands(6).Trim <> "" And wstrCommands(4).Trim <> wstrCommands(6).Trim Then
                    wstrCaption = wstrCaption & wstrCommands(4).Trim & "/" & wstrCommands(6).Trim
                Else
                    wstrCaption = wstrCaption & wstrCommands(4).Trim
                End If
                Me.Text = wstrCaption
            Case "panelnamedata"
                ' At least 14 fields are needed for the fixed slots and the judge count in field
                ' 13.
                If wstrCommands.Length < 14 Then Exit Sub
                ' Only the names in slots 1 to 25 are cleared; nations keep their old values until
                ' overwritten.
                For wintIndex = 1 To 25
                    pstrPanelNameData(wintIndex) = ""
                Next
                ' Fields 1 to 12 are name/nation pairs for the fixed slots 15 and 21 to 25.
                pstrPanelNameData(15) = wstrCommands(1)
                pstrPanelNationData(15) = wstrCommands(2)
                pstrPanelNameData(21) = wstrCommands(3)
                pstrPanelNationData(21) = wstrCommands(4)
                pstrPanelNameData(22) = wstrCommands(5)
                pstrPanelNationData(22) = wstrCommands(6)
                pstrPanelNameData(23) = wstrCommands(7)
                pstrPanelNationData(23) = wstrCommands(8)
                pstrPanelNameData(24) = wstrCommands(9)
                pstrPanelNationData(24) = wstrCommands(10)
                pstrPanelNameData(25) = wstrCommands(11)
                pstrPanelNationData(25) = wstrCommands(12)

                pintPanelMaxJudge = Val(wstrCommands(13))

                ' Judge n takes fields 2n+12 and 2n+13, so judge 1 gets 14 and 15 and judge 2 gets
                ' 16 and 17. The loop stops once a field or a slot runs out.
                For wintIndex = 1 To pintPanelMaxJudge
                    If wintIndex > UBound(pstrPanelNameData) Or wintIndex > UBound(pstrPanelNationData) _
                        Or ((wintIndex - 1) * 2) + 15 > UBound(wstrCommands) Then
                        Exit For
                    End If
                    pstrPanelNameData(wintIndex) = wstrCommands(((wintIndex - 1) * 2) + 14)
                    pstrPanelNationData(wintIndex) = wstrCommands(((wintIndex - 1) * 2) + 15)
                Next
                ' The saver redraws only when it is showing.
                If frmSaver.Visible = True Then
                    frmSaver.DispPanelData()
                End If
            Case "saver"
                If wstrCommands(1) = "1" Then
                    frmSaver.BringToFront()
                    frmSaver.Show()
                Else
                    If frmSaver.Visible = True Then
                        frmSaver.Hide()
                    End If
                End If
            Case "frrstoallcover"
                ' "off" closes and releases the cover form. Anything else shows it and passes it
                ' every field.
                If wstrCommands(1).ToLower = "off" Then
                    frmCover.Close()
                    frmCover = Nothing
                Else
                    frmCover.BringToFront()
                    frmCover.Show()
                    frmCover.DispStatus(wstrCommands)
                End If
            Case "todoelementdeduction"
                ' Any error in this block ends the parse quietly, and the rows set so far stay.
                Try
                    For wintIndex = 1 To MAX_ELEMENT
                        lblElmName(wintIndex).Text = ""
                        lblElmInfo(wintIndex).Text = ""
                        lblElm2nd(wintIndex).Text = ""
                    Next

                    For wintIndex = 1 To MAX_ELEMENT
                        ' Row n takes field 2n-1, so the element names fill fields 1 to 39 and the
                        ' 40 fields before the deductions.
                        lblElmName(wintIndex).Text = wstrCommands((wintIndex - 1) * 2 + 1)
                    Next
                    ' From field 41 the deductions come in groups of four: code, marks, special
                    ' rule, step.
                    For wintIndex = 0 To (wstrCommands.Length - 41) / 4 - 1
                        For wintIndex2 = 1 To gintDedCode.Length - 1
                            If gintDedCode(wintIndex2) = Val(wstrCommands(wintIndex * 4 + 41)) Then
                                gintDedMarks(wintIndex2) = Val(wstrCommands(wintIndex * 4 + 42))
                                ' Only a row whose title begins with fall or 転倒 gets the
                                ' conversion below.
                                If gstrDedTitle(wintIndex2).ToLower.IndexOf("fall") = 0 Or gstrDedTitle(wintIndex2).IndexOf("転倒") = 0 Then
                                    pstrDedSpecial = wstrCommands(wintIndex * 4 + 43)
                                    pintDedStep = Val(wstrCommands(wintIndex * 4 + 44))
                                    Select Case pstrDedSpecial.ToLower
                                        ' Under 2016srfall, 100 and 200 stay; 400 becomes 300 and
                                        ' 600 becomes 400; above 600, 900 becomes 500 and 1200
                                        ' becomes 600. Values not listed, such as 300, stay as
                                        ' they are.
                                        Case "2016srfall"
                                            Select Case gintDedMarks(wintIndex2)
                                                Case 100, 200   '1,2
                                                    'Nop!
                                                Case 400, 600   '4,6
                                                    'x1.5
                                                    gintDedMarks(wintIndex2) = 300 + ((gintDedMarks(wintIndex2) - 400) / 2)
                                                Case Is > 600   '7以降
                                                    'x2.0
                                                    gintDedMarks(wintIndex2) = 500 + ((gintDedMarks(wintIndex2) - 900) / 3)
                                            End Select
                                            lblFallCount.Text = gintDedMarks(wintIndex2) / 100
                                        Case Else
                                            ' Otherwise marks are divided by step/100, so 400
                                            ' marks with step 200 become 200 and the counter shows
                                            ' 2.
                                            gintDedMarks(wintIndex2) = gintDedMarks(wintIndex2) / (pintDedStep / 100)
                                            lblFallCount.Text = gintDedMarks(wintIndex2) / 100
                                    End Select
                                End If
                                ' Only the first slot with a matching code is updated.
                                Exit For
                            End If
                        Next
                    Next
                Catch ex As Exception
                End Try
            Case "tododancefall"
                ' Marks the selected row without checking that it holds an element.
                lblElm2nd(pintSelElements).Visible = True
                lblElm2nd(pintSelElements).BackColor = Color.Red
                lblElm2nd(pintSelElements).ForeColor = Color.White
                lblElm2nd(pintSelElements).Text = "F"
            Case "pdabbr"
                frmMainPatternDance.SetPatternDance(wstrCommands(1))
            Case "connected"
                ' Status labels are matched by their text. The first label with the name in field
                ' 1 turns green.
                For wintIndex = 0 To STATUS_MAX
                    If lblStatus(wintIndex).Text = wstrCommands(1) Then
                        lblStatus(wintIndex).BackColor = Color.LightGreen
                        Exit For
                    End If
                Next
            Case "disconnected"
                For wintIndex = 0 To STATUS_MAX
                    If lblStatus(wintIndex).Text = wstrCommands(1) Then
                        lblStatus(wintIndex).BackColor = Color.White
                        Exit For
                    End If
                Next
            Case "connectionstatus"
                For wintIndex = 1 To wstrCommands.Length - 1
                    ' Each field reads name/back colour/fore colour, such as VC/LightGreen/Black,
                    ' and colours are looked up by name. A field with fewer than three parts
                    ' throws here.
                    wstrDedSymbol = Split(wstrCommands(wintIndex), "/")
                    For wintIndex2 = 0 To STATUS_MAX
                        If wstrDedSymbol(0) = lblStatus(wintIndex2).Text Then
                            lblStatus(wintIndex2).BackColor = Color.FromName(wstrDedSymbol(1))
                            lblStatus(wintIndex2).ForeColor = Color.FromName(wstrDedSymbol(2))
                            Exit For
                        End If
                    Next
                Next
            Case "todoreset"
                ' The same as reset, and the initial form is also closed and released.
                pbolForceSkip = True
                txtElement.Text = ""
                ResetProc()
                pbolForceSkip = False
                frmInitial.Close()
                frmInitial = Nothing
            Case "frrsdeductions"
                Try
                    ' Fields come as code/marks pairs. Only codes below 70 or exactly 73 are
                    ' applied, so codes 70 to 72 and those above 73 keep their marks.
                    For wintIndex = 0 To (wstrCommands.Length - 1) / 2 - 1
                        If Val(wstrCommands(wintIndex * 2 + 1)) < 70 Or Val(wstrCommands(wintIndex * 2 + 1)) = 73 Then
                            For wintIndex2 = 1 To gintDedCode.Length - 1
                                If gintDedCode(wintIndex2) = Val(wstrCommands(wintIndex * 2 + 1)) Then
                                    gintDedMarks(wintIndex2) = Val(wstrCommands(wintIndex * 2 + 2))
                                    Exit For
                                End If
                            Next
                        End If
                    Next
                Catch ex As Exception
                End Try
            Case "danceliftovertime"
                ' Field 1 is the row and field 2 its text. For the selected row, setting
                ' txtElement runs its change handler, which saves the row and sends Elements,
                ' since pbolForceSkip is not set here.
                wintElementIndex = Val(wstrCommands(1))
                If wintElementIndex < 1 Or wintElementIndex > MAX_ELEMENT Then Exit Sub
                lblElmName(wintElementIndex).Text = wstrCommands(2)
                If Val(wstrCommands(1)) = pintSelElements Then
                    txtElement.Text = lblElmName(wintElementIndex).Text
                End If
            Case "elementsbv"
                'bv=0だったら（x)を表示
                wintElementIndex = Val(wstrCommands(1))
                If wintElementIndex < 1 Or wintElementIndex > MAX_ELEMENT Then Exit Sub
                wVallInt = Val(wstrCommands(2))
                ' A base value of 0 in field 2 shows the row's (x) label; anything else hides it.
                If wVallInt = 0 Then lblElmNv(wintElementIndex).Visible = True Else lblElmNv(wintElementIndex).Visible = False
            Case "initial"
            Case "2ndhalfstartnum"
                lbl2ndHalf.Text = "2nd half" & vbLf & "from No." & wstrCommands(1)
                ' The number is kept as well as shown, and the pink and red look matches
                ' lbl2ndHalf_Click.
                pint2ndStartNum = wstrCommands(1)
                lbl2ndHalf.BackColor = Color.Pink
                lbl2ndHalf.ForeColor = Color.Red
            Case "elements", "revise", "elements-s"
                'elements-s, revise-sはCommandチェック。
                If wstrCommands(wstrCommands.Length - 1) <> pstrUniqueStr Then
                    WriteCriticalLog(gintClassCode, gintSegmentCode, gintStartingOrder,
                                     "関数[AnalizeData]のコマンド[elements][elements-s][revise]解析で矛盾検出。")
                    Exit Sub
                End If
                Try
                    ' If parsing fails, the index stays 0 and the range check below rejects it.
                    wintElementIndex = wstrCommands(1)
                    wstrElementName = wstrCommands(2).Trim
                Catch ex As Exception

                End Try
                If wintElementIndex < 1 Or wintElementIndex > MAX_ELEMENT Then Exit Sub
                lblElmName(wintElementIndex).Text = wstrElementName
                ' DispElementInfo2 saves the row and refreshes txtElement with its event
                ' suppressed, so nothing goes back to RS.
                DispElementInfo2(wintElementIndex)
            Case "2ndhalfbonusstatus"
                For wintIndex = 1 To MAX_ELEMENT
                    ' Field n is row n. A "2" shows X; any other value, or a missing field, clears
                    ' the mark.
                    If wintIndex <= UBound(wstrCommands) AndAlso wstrCommands(wintIndex) = "2" Then
                        lblElm2nd(wintIndex).Visible = True
                        lblElm2nd(wintIndex).BackColor = Color.White
                        lblElm2nd(wintIndex).ForeColor = Color.Black
                        lblElm2nd(wintIndex).Text = "X"
                    Else
                        lblElm2nd(wintIndex).BackColor = pnlExElem.BackColor
                        lblElm2nd(wintIndex).Text = ""
                    End If
                Next
            Case "todoelementfall"
                For wintIndex = 1 To MAX_ELEMENT
                    ' Same layout as 2ndhalfbonusstatus, with "1" showing F.
                    If wintIndex <= UBound(wstrCommands) AndAlso wstrCommands(wintIndex) = "1" Then
                        lblElm2nd(wintIndex).Visible = True
                        lblElm2nd(wintIndex).BackColor = Color.Red
                        lblElm2nd(wintIndex).ForeColor = Color.White
                        lblElm2nd(wintIndex).Text = "F"
                    Else
                        lblElm2nd(wintIndex).BackColor = pnlExElem.BackColor
                        lblElm2nd(wintIndex).Text = ""
                    End If
                Next
            Case "clearelement"
                ' Only the index is read; no row changes.
                wintElementIndex = wstrCommands(1)
            Case "frrsdeleteelement"
                wintElementIndex = wstrCommands(1)
                ' Insert and delete check the range themselves and, unlike the buttons, send
                ' nothing to RS.
                DeleteElement(wintElementIndex)
            Case "frrsinsertelement"
                wintElementIndex = wstrCommands(1)
                InsertElement(wintElementIndex)
            Case "frrsrequestallelements"
                '全シートの全エレメントを返す
                If gstrDOName = "DO" Then
                    strWork = "FrDoResponseAllElements"
                    For wintIndex = 1 To MAX_ELEMENT
                        strWork = strWork & ":" & lblElmName(wintIndex).Text
                        strWork = strWork & ":0"
                    Next
                    strWork = strWork & ":" & pstrUniqueStr
                    SockOutBufferWrite(strWork)
                End If
            Case "frrstodoprovideallelements"  '引数にデータがない旧型フォーマット。becauseの切り分けが出来ない
                Try
                    '全シートの全エレメントを初期化
                    For wintIndex = 1 To MAX_ELEMENT
                        lblElmName(wintIndex).Text = ""
                        lblElmInfo(wintIndex).Text = ""
                        lblElm2nd(wintIndex).Text = ""
                    Next

                    '全エレメント数をセット
                    For wintIndex = 1 To UBound(wstrCommands) - 1
                        If (wintIndex <= MAX_ELEMENT) Then
                            lblElmName(wintIndex).Text = wstrCommands((wintIndex - 1) * 2 + 1)
                            If wstrCommands((wintIndex - 1) * 2 + 2) = "2" Then
                                lblElm2nd(wintIndex).Text = "X"
                            End If
                        End If
                    Next

                Catch ex As Exception
                End Try
            Case "currentno"
                '現在表示中の選手名（動画・PC）戻り処理（帰り処理）
            Case "2ndhalf"
                '2ndハーフ処理（スタート時）
                '　映像取込中のLED制御など
            Case "vcstart", "vcstart-s"
                'DO->VCのコマンドだけどVCstart->DOに戻るコマンドを受信していない
                If gintNoVideo > 0 Then Exit Sub

                ' The stopwatch restarts at each vcstart, but only when video is available.
                pSw.Reset() : pSw.Start()
                Try
                    Debug.WriteLine("********** VC Start **********")
                    ' An error while resuming ends the handling quietly.
                    ResumeRecording()
                Catch ex As Exception
                    Exit Sub
                End Try
            Case "vcstop", "vcstop-s"
            Case "vctimefordo", "vctimefordo-s"
                'VCのデータを受ける前に数値データをセットしてカウントスタート
                Try
                    ' Fields are taken in pairs with ';' turned into ':'. Each is stored in
                    ' gstrCutTime at its field index and in TrimTimeByVC as Time01, Time02 and so
                    ' on. An odd count throws, and the Catch ends the loop there.
                    For wintIndex = 1 To wstrCommands.Length - 1 Step 2
                        gstrCutTime(wintIndex) = Replace(wstrCommands(wintIndex), ";", ":")
                        gstrCutTime(wintIndex + 1) = Replace(wstrCommands(wintIndex + 1), ";", ":")
                        FXIniFileWrite("TrimTimeByVC", "Time" & wintIndex.ToString("00"), Replace(wstrCommands(wintIndex), ";", ":"))
                        FXIniFileWrite("TrimTimeByVC", "Time" & (wintIndex + 1).ToString("00"), Replace(wstrCommands(wintIndex + 1), ";", ":"))
                    Next

                    ' When the review window is open, its timeline update option is checked.
                    If frmV.Visible = True Then
                        frmVideo.optUpdateTimeLine.Checked = True
                    End If
                Catch ex As Exception
                End Try
            Case "frvcrecordingstartedgap"
            Case "stop", "stop-s"
                'stop,stop-sはCommandチェック。20180323
                If wstrCommands(wstrCommands.Length - 1) <> pstrUniqueStr Then
                    WriteCriticalLog(gintClassCode, gintSegmentCode, gintStartingOrder,
                                     "関数[AnalizeData]のコマンド[stop][stop-s]解析で矛盾検出。")
                    Exit Sub
                End If

                'stopはhost pcからだけ受信。
                If (gstrDOName = "DO" And wstrCommand.EndsWith("-s")) _
                        Or (gstrDOName <> "DO" And Not (wstrCommand.EndsWith("-s"))) Then

                    StopProc()
                End If
            Case "frdoalldeductions", "frdoalldeductions-s"
                If (gstrDOName = "DO" And wstrCommand.EndsWith("-s")) _
                        Or (gstrDOName <> "DO" And Not (wstrCommand.EndsWith("-s"))) Then

                    ' Fields come as code/marks pairs up to the unique string. Every slot with the
                    ' code is updated, and code 71 also refreshes the fall counter.
                    For wintIndex = 1 To wstrCommands.Length - 2 Step 2
                        For wintIndex2 = 1 To gintDedCode.Length - 1
                            If gintDedCode(wintIndex2) = CInt(wstrCommands(wintIndex)) Then
                                gintDedMarks(wintIndex2) = wstrCommands(wintIndex + 1)
                                If gintDedCode(wintIndex2) = 71 Then
                                    lblFallCount.Text = gintDedMarks(wintIndex2) / 100
                                End If
                            End If
                        Next
                    Next
                End If
            Case "frdoinsertelement", "frdoinsertelement-s"
                If wstrCommands(wstrCommands.Length - 1) <> pstrUniqueStr Then
                    WriteCriticalLog(gintClassCode, gintSegmentCode, gintStartingOrder,
                                     "関数[AnalizeData]のコマンド[frdoinsertelement][frdoinsertelement-s]解析で矛盾検出。")
                    Exit Sub
                End If
                If (gstrDOName = "DO" And wstrCommand.EndsWith("-s")) _
                        Or (gstrDOName <> "DO" And Not (wstrCommand.EndsWith("-s"))) Then

                    ' The field is converted to the Integer parameter implicitly, and
                    ' InsertElement rejects out-of-range positions.
                    InsertElement(wstrCommands(1))

                End If
            Case "frdodeleteelement", "frdodeleteelement-s"
                If wstrCommands(wstrCommands.Length - 1) <> pstrUniqueStr Then
                    WriteCriticalLog(gintClassCode, gintSegmentCode, gintStartingOrder,
                                     "関数[AnalizeData]のコマンド[frdodeleteelement][frdodeleteelement-s]解析で矛盾検出。")
                    Exit Sub
                End If
                If (gstrDOName = "DO" And wstrCommand.EndsWith("-s")) _
                        Or (gstrDOName <> "DO" And Not (wstrCommand.EndsWith("-s"))) Then

                    DeleteElement(wstrCommands(1))

                End If
            Case "authorized", "authorized-s"
                If wstrCommands(wstrCommands.Length - 1) <> pstrUniqueStr Then
                    WriteCriticalLog(gintClassCode, gintSegmentCode, gintStartingOrder,
                                     "関数[AnalizeData]のコマンド[authorized][authorized-s]解析で矛盾検出。")
                    Exit Sub
                End If
                If (gstrDOName = "DO" And wstrCommand.EndsWith("-s")) _
                        Or (gstrDOName <> "DO" And Not (wstrCommand.EndsWith("-s"))) Then

                    ' AuthorizedProc is called directly, so nothing is sent back.
                    AuthorizedProc(True)
                End If
            Case "authorizedcancel", "authorizedcancel-s"
                If wstrCommands(wstrCommands.Length - 1) <> pstrUniqueStr Then
                    WriteCriticalLog(gintClassCode, gintSegmentCode, gintStartingOrder,
                                     "関数[AnalizeData]のコマンド[authorizedcancel][authorizedcancel-s]解析で矛盾検出。")
                    Exit Sub
                End If
                If (gstrDOName = "DO" And wstrCommand.EndsWith("-s")) _
                        Or (gstrDOName <> "DO" And Not (wstrCommand.EndsWith("-s"))) Then

                    AuthorizedProc(False)
                End If
            Case "next", "next-s"
                If wstrCommands(wstrCommands.Length - 1) <> pstrUniqueStr Then
                    WriteCriticalLog(gintClassCode, gintSegmentCode, gintStartingOrder,
                                     "関数[AnalizeData]のコマンド[next][next-s]解析で矛盾検出。")
                    Exit Sub
                End If
                If (gstrDOName = "DO" And wstrCommand.EndsWith("-s")) _
                        Or (gstrDOName <> "DO" And Not (wstrCommand.EndsWith("-s"))) Then

                    ' The Next button handler runs with pbolForceSkip set. The selection moves on
                    ' and nothing is sent back.
                    pbolForceSkip = True
                    btnNext_Click(wsender, weventargs)
                    pbolForceSkip = False
                End If
            Case "review", "review-s"
                If (gstrDOName = "DO" And wstrCommand.EndsWith("-s")) _
                        Or (gstrDOName <> "DO" And Not (wstrCommand.EndsWith("-s"))) Then

                    wintElementIndex = wstrCommands(1)
                    If wintElementIndex < 1 Or wintElementIndex > MAX_ELEMENT Then Exit Sub
                    pbolForceSkip = True
                    ' The selection moves to the given row first, so the review handler marks that
                    ' row and the selection stays there.
                    pintSelElements = wintElementIndex
                    btnCtrlReview_Click(wsender, weventargs)
                    pbolForceSkip = False
                End If
            Case "reviewcancel", "reviewcancel-s"
                If (gstrDOName = "DO" And wstrCommand.EndsWith("-s")) _
                        Or (gstrDOName <> "DO" And Not (wstrCommand.EndsWith("-s"))) Then

                    pbolForceSkip = True
                    ' No index is read, so the cancel applies to whatever row is currently
                    ' selected.
                    btnCtrlReviewCancel_Click(wsender, weventargs)
                    pbolForceSkip = False
                End If
            Case "sysfall", "sysfall-s", "dancefall", "dancefall-s"
                If wstrCommands(wstrCommands.Length - 1) <> pstrUniqueStr Then
                    WriteCriticalLog(gintClassCode, gintSegmentCode, gintStartingOrder,
                                     "関数[AnalizeData]のコマンド[sysfall][sysfall-s][dancefall][dancefall-s]解析で矛盾検出。")
                    Exit Sub
                End If
                If (gstrDOName = "DO" And wstrCommand.EndsWith("-s")) _
                        Or (gstrDOName <> "DO" And Not (wstrCommand.EndsWith("-s"))) Then

                    ' F is shown only on a non-empty selected row and is not written to the ini
                    ' here.
                    If lblElmName(pintSelElements).Text <> "" Then
                        lblElm2nd(pintSelElements).Visible = True
                        lblElm2nd(pintSelElements).Text = "F"
                        lblElm2nd(pintSelElements).BackColor = Color.Red
                        lblElm2nd(pintSelElements).ForeColor = Color.White
                    End If
                End If
            Case "sysfallcancel", "sysfallcancel-s", "dancefallcancel", "dancefallcancel-s"
                If wstrCommands(wstrCommands.Length - 1) <> pstrUniqueStr Then
                    WriteCriticalLog(gintClassCode, gintSegmentCode, gintStartingOrder,
                                     "関数[AnalizeData]のコマンド[sysfallcancel][sysfallcancel-s][dancefallcancel][dancefallcancel-s]解析で矛盾検出。")
                    Exit Sub
                End If
                If (gstrDOName = "DO" And wstrCommand.EndsWith("-s")) _
                        Or (gstrDOName <> "DO" And Not (wstrCommand.EndsWith("-s"))) Then

                    ' The cancel hides the label and leaves its text.
                    If lblElm2nd(pintSelElements).Visible = True Then
                        lblElm2nd(pintSelElements).Visible = False
                    End If
                End If
            Case "frdoelemposition", "frdoelemposition-s"
                'frdoelemposition, frdoelemposition;1;1;0;1;UniqueStrだった場合、パラメータはElementIndex;IsOptionObj;OptionBonus;Rotate;RotateTyep
                If (gstrDOName = "DO" And wstrCommand.EndsWith("-s")) _
                        Or (gstrDOName <> "DO" And Not (wstrCommand.EndsWith("-s"))) Then

                    ' CInt throws on a non-numeric field. SetElementPositionProc ignores positions
                    ' outside 1 to MAX_ELEMENT.
                    SetElementPositionProc(CInt(wstrCommands(1)))

                End If
            Case "vcvideofilename"   '20210513 VC側で画面録画シーン読込完了時間
                ' The name is stored as received.
                gstrVcVideoFileName = wstrCommands(1)

        End Select
    End Sub
#End Region

End Class
