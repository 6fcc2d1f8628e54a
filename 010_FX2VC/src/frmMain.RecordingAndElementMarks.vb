' Drives one recording session and the marking of element start and end times against it, then
' hands the finished file to the player for review. RecordStartStopProc toggles between starting
' (resume the grabber and note the start time) and stopping (close any open element, pause the
' grabber and open the file through OpenPlayPlayer). While pintStatus is VC_RECORDING,
' OnFrameProgress2 keeps pstrRecordingPos current, and RecordProc and the restart, undo and
' duplicate handlers read it to fill pstrCutTime, where slots 2i-1 and 2i hold the start and end
' of element i and pintCurrent counts marks taken. PlayBackProc and SelectElementBoxProc turn
' those slots into a player range, and ResetProcSub clears everything for the next run.
Imports System.IO
Imports System.Threading

Partial Public Class frmMain
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Returns the form to its pre-recording state: calls DeleteVideoFile on gstrVideoFolder, hides
	''' the timing and playback controls, and blanks every element's title, mark label and both
	''' cut-time slots. The grabber is paused rather than restarted here, which lets
	''' RecordStartStopProc resume it on the next start.
	''' </summary>
	Private Sub ResetProcSub()
        timReverse.Enabled = False
        Call DeleteVideoFile(gstrVideoFolder)
		lblCurrentTimeTitle.Visible = False
		lblCurrentTime.Visible = False
		lblSkatingTimeTitle.Visible = False
		lblSkatingTime.Visible = False
		btnInsert.Enabled = False
		btnSplit.Enabled = False
		btnDelete.Enabled = False
		btnStartSkating.Enabled = False
        ' VC_RECORDING and VC_STANDBY_RECORDING are treated as recording, so PlayTerminateProc
        ' only runs when neither those nor VC_INITIALIZING are set.
        If pintStatus <> VC_INITIALIZING And pintStatus <> VC_STANDBY_RECORDING And pintStatus <> VC_RECORDING Then
            Call PlayTerminateProc()
        End If
        TimeLineClear()
		pnlTime.Visible = False
		picCurrentLine.Left = 0
        If pintStatus = VC_RECORDING Or pintStatus = VC_STANDBY_RECORDING Then
            VideoGrabber.PauseRecording()
        End If
        VideoPlayer.Visible = False
        lblHalf00.Text = "2nd half"
		For i As Integer = 1 To MAX_ELEMENT
			btnElements(i).Text = ""
			lblInfos(i).Text = ""
			lblInfos(i).Text = ""
			lblInfos(i).BackColor = Color.DimGray
			lblTrims(i).Text = ""
			lblTrims(i).BackColor = Color.Blue
			lblTrims(i).ForeColor = Color.White
			' The half marker's colour and text depend on the category code; in both cases it
			' starts hidden.
			If pstrCategoryCode = "D" Then
				lblHalfs(i).Visible = False
                lblHalfs(i).BackColor = Color.Red
                lblHalfs(i).Text = "F"
            Else
				lblHalfs(i).Visible = False
                lblHalfs(i).BackColor = Color.FromArgb(255, 128, 0)
                lblHalfs(i).Text = "↓"
            End If
			' Element i owns two cut-time slots, 2i-1 for its start and 2i for its end; element 3
			' uses slots 5 and 6.
			pstrCutTime((i * 2) - 1) = ""
			pstrCutTime(i * 2) = ""

			btnNos(i).ForeColor = Color.White
			btnNos(i).BackColor = Color.Blue
			btnElements(i).ForeColor = Color.White
			btnElements(i).BackColor = Color.Blue
		Next
		' No marks taken, so the next RecordProc call increments to slot 1, the start of element
		' 1.
		pintCurrent = 0
        btnRecord.BackColor = Color.FromArgb(0,64,0)
		btnRecord.Enabled = False
		btnUndo.Enabled = False
		btnReStart.Enabled = False
		btnDuplicate.Enabled = False
		btnStartStop.Text = "START RECORDING"
		btnStartStop.BackColor = Color.Red
		btnLive.Visible = False
        DispStatus()
		pnlRecord.Visible = True
		pintSelectedElementPos = 0
		pintPrevSelectedElementPos = 0
		Call WriteElementTitle(0)
		Call WriteCutTime(0)
		Call WriteElementTitle(0)
        ComnetSocket.Enabled = False
        VideoPlayer.Visible = False
        DispStatus()
		Application.DoEvents()
        ComnetSocket.Enabled = True
		btnStartStop.Visible = True

    End Sub

	Private Sub btnNos_Click(ByVal sender As Object, ByVal e As System.EventArgs)
		Dim intIndex As Integer
        ' The element number comes from the clicked button's Tag, so each numbered button needs
        ' its element index there.
        intIndex = CInt(CType(sender, System.Windows.Forms.Button).Tag)
        Call PlayBackProc(intIndex)
    End Sub

	''' <summary>
	''' Playback is refused while recording (VC_RECORDING or VC_STANDBY_RECORDING) and for
	''' elements with no trims.
	''' </summary>
	Private Sub PlayBackProc(ByVal intIndex As Integer)
		If pintStatus <> VC_STANDBY_RECORDING And pintStatus <> VC_RECORDING Then
			If lblTrims(intIndex).Text = "" Then
				Exit Sub
			End If
			' Stores the selection and redraws the timeline, then SelectElementBoxProc seeks to
			' the element start before play begins at speed ratio 1.
			pintSelectedElementPos = intIndex
			TimeLineDraw()
			SelectElementBoxProc(intIndex)
			timReverse.Enabled = False
			pintStatus = VC_PLAYING
			VideoPlayer.PlayerSpeedRatio = 1
			VideoPlayer.RunPlayer()
			DispStatus()
			' Editing buttons stay off while playing.
			btnInsert.Enabled = False
			btnSplit.Enabled = False
			btnDelete.Enabled = False
		End If
    End Sub
    ''' <summary>
    ''' Sets the playback range pdblElePosSt to pdblElePosEd and seeks to its start. Index 0, or an
    ''' element with no marks, selects the whole file: start 0 and end PlayerDuration / 100000.
    ''' Otherwise both cut-time slots must be filled; if one is empty the earlier range and position
    ''' are kept, but the element is still highlighted and pbolRepeat set. Any exception, such as an
    ''' index outside the control arrays, is swallowed.
    ''' </summary>
    Private Sub SelectElementBoxProc(ByVal intIndex As Integer)
        Try
            If intIndex = 0 OrElse lblTrims(intIndex).Text = "" Then
                pdblElePosSt = 0
                pdblElePosEd = VideoPlayer.PlayerDuration / 100000
                ' Seek positions are range values times 10,000,000, so a start of 2.5 seeks to
                ' 25,000,000.
                Call VideoPlayer.SetPlayerTimePosition(pdblElePosSt * 10000000)
            Else
                ' Element 4 reads slot 7 for its start and slot 8 for its end.
                If pstrCutTime(((intIndex) * 2) - 1) <> "" And pstrCutTime(((intIndex) * 2)) <> "" Then
                    pdblElePosSt = ConvTimeStr2Double(pstrCutTime(((intIndex) * 2) - 1))
                    pdblElePosEd = ConvTimeStr2Double(pstrCutTime((intIndex) * 2))
                    Call VideoPlayer.SetPlayerTimePosition(pdblElePosSt * 10000000)
                End If
                pbolRepeat = True
                ' Restores the previously selected element button before inverting the colours of
                ' the new one.
                If pintPrevSelectedElementPos > 0 Then
                    btnElements(pintPrevSelectedElementPos).ForeColor = Color.White
                    btnElements(pintPrevSelectedElementPos).BackColor = Color.Blue
                End If
                btnElements(intIndex).ForeColor = Color.Blue
                btnElements(intIndex).BackColor = Color.White
                pintSelectedElementPos = intIndex
                pintPrevSelectedElementPos = intIndex
            End If
        Catch ex As Exception

        End Try

    End Sub

    Private Sub btnStartStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStartStop.Click
        Call RecordStartStopProc()
    End Sub

    ''' <summary>
    ''' The button caption decides the direction: text containing START begins recording, anything
    ''' else stops it. Stopping can be cancelled in the confirmation dialog, which appears only
    ''' outside client mode, without a forced reset and with test mode off.
    ''' </summary>
    Private Sub RecordStartStopProc()
        Dim newfilename As String = ""
		Dim playfilename As String = ""
		Dim i As Integer
		btnInitialVideo.Enabled = False
        If InStr(btnStartStop.Text, "START") Then
            pbolClientMode = False
            ' A LIVE status skips the reset, so marks already on the form are not cleared here.
            If lblStatus.Text.ToUpper <> "LIVE" Then
                ResetProcSub()
            End If
            lblStatus.Text = "PREPARING..."
            lblStatus.ForeColor = Color.Yellow
            btnLive.Visible = False
            btnStartSkating.Enabled = False
            ' Start notices go out over the socket, with an -S suffix when this instance's name is
            ' not VC.
            If pbolClientMode = False Then
                If gstrVCName = "VC" Then
                    SockOutBufferWrite("VCStart")
                    SockOutBufferWrite("FrVCRecordingStart")
                Else
                    SockOutBufferWrite("VCStart-S")
                    SockOutBufferWrite("FrVCRecordingStart-S")
                End If
            End If
            Application.DoEvents()
            Try
                With VideoGrabber
                    ' VC_RECORDING must be set before ResumeRecording so the first-frame and
                    ' frame-progress handlers, which act only in VC_RECORDING, start updating at
                    ' once.
                    pintStatus = VC_RECORDING
                    Debug.Print("Before    ResumeRecording" & Now.ToString("HH:mm:ss.fff"))
					Debug.Print("ResumeReording=" & CStr(VideoGrabber.ResumeRecording))

					Debug.Print("After     ResumeRecording" & Now.ToString("HH:mm:ss.fff"))

					Call SendSockdata("VcVideoFileName:" & gstrVideoFileName)
					' The start time is taken after ResumeRecording returns; OnFrameProgress2
					' measures pstrRecordingPos from it.
					pdtRecordStartTime = Date.Now
				End With
            Catch ex As Exception
                ' On failure the status shows the error and the button changes below are skipped.
                lblStatus.Text = "RECORDING ERROR"
                lblStatus.ForeColor = Color.Magenta
                Exit Sub
            End Try
            btnStartSkating.Enabled = True
            btnStartStop.Text = "STOP RECORDING"
            btnStartStop.BackColor = Color.Green
            btnRecord.Enabled = True
            pnlTime.Visible = False
            Call WriteAppLog("録画レジュームしました。[" & Path.GetFileName(gstrVideoFileName) & "]")
            If gstrVideoCompression = "yes" Then
                Call WriteAppLog("記録モードは圧縮モードです。")
            Else
                Call WriteAppLog("記録モードは非圧縮モードです。")
            End If

			btnRecord.Focus()
			pbolRecordingComplete = False
		Else

			If pbolClientMode = False And pbolForceStopByReset = False And gstrTestMode.ToLower = "off" Then
				frmConfirm.BackColor = Color.Green
				If gstrLang = "Japanese" Then
					frmConfirm.lblMessage.Text = "録画を停止します"
					frmConfirm.btnYes.Text = "停止！"
					frmConfirm.btnCancel.Text = "キャンセル"
				Else
					frmConfirm.lblMessage.Text = "Do you want to stop Recording?"
					frmConfirm.btnYes.Text = "Stop!"
					frmConfirm.btnCancel.Text = "Cancel"
				End If
				frmConfirm.BringToFront()
				frmConfirm.ShowDialog()
				If frmConfirm.pstrAnswer = "cancel" Then
					Exit Sub
				End If
			End If
            ' Leaving VC_RECORDING here stops OnFrameProgress2 from moving pstrRecordingPos, so the
            ' closing cut time below is the position at stop.
            pintStatus = VC_PLAYING
            If pbolClientMode = False Then
                If gstrVCName = "VC" Then
                    SockOutBufferWrite("VCStop")
                Else
                    SockOutBufferWrite("VCStop-S")
                End If
            End If
            btnStartStop.Visible = False
            ' Finds the element the last mark belongs to. An odd pintCurrent means a start with no
            ' end, so the element is closed at the stop position: for pintCurrent 3, element 2
            ' gets slot 4. With no marks, (0 - 1) \ 2 truncates to 0 and i is 1.
            i = (pintCurrent - 1) \ 2 + 1
            If pintCurrent Mod 2 = 1 Then
                pintCurrent += 1
                pstrCutTime(pintCurrent) = pstrRecordingPos
                lblTrims(i).Text = lblTrims(i).Text & pstrCutTime(pintCurrent)
                SendCutTime()
                WriteCutTime(i)
            End If
            lblTrims(i).BackColor = Color.Blue
            lblTrims(i).ForeColor = Color.White
            btnElements(i).BackColor = Color.Blue
            btnElements(i).ForeColor = Color.White
            ' The next element's button is reset too, guarded so i + 1 never passes MAX_ELEMENT.
            If i < MAX_ELEMENT Then
                btnElements(i + 1).BackColor = Color.Blue
                btnElements(i + 1).ForeColor = Color.White
            End If
            If pintDoIndicatePos > 0 And pintDoIndicatePos <= MAX_ELEMENT Then
                btnElements(pintDoIndicatePos).BackColor = Color.Blue
                btnElements(pintDoIndicatePos).ForeColor = Color.White
            End If
            btnStartSkating.Visible = False
            lblCurrentTimeTitle.Visible = True
            lblCurrentTime.Visible = True
            If gstrLang = "Japanese" Then
                lblSkatingTimeTitle.Visible = True
                lblSkatingTime.Visible = True
            End If
            pbolRecordingComplete = False
            Try
                With VideoGrabber
                    ComnetSocket.Enabled = False
                    pbolRecordingPaused = False
                    pbolRecordingComplete = False
                    WriteAppLog("録画停止します。[" & gstrVideoFileName & "]")
                    Debug.Print(VideoGrabber.RecordingFileName)
                    ' The recorded file name is read before PauseRecording; this is the file the
                    ' player opens afterwards.
                    playfilename = VideoGrabber.RecordingFileName
                    .PauseRecording()
                    WriteAppLog("今回の録画でのドロップフレーム数は (" & (CStr(VideoGrabber.DroppedFrames)) & ")です。")
                    Dim pdtTime As DateTime = Now
                    ' Pumps messages until pbolRecordingComplete becomes True or the DateDiff
                    ' count passes three seconds; a timeout is logged and the stop continues
                    ' anyway.
                    Do
                        Application.DoEvents()
                        If pbolRecordingComplete = True Then
                            WriteAppLog("レコーダーの録画停止処理が完了しました。[" & Path.GetFileName(gstrVideoFileName) & "]")
                            Application.DoEvents()
                            Exit Do
                        End If
                        If Math.Abs(DateDiff(DateInterval.Second, pdtTime, Now)) > 3 Then
                            WriteAppLog("【エラー】レコーダーの録画終了完了待ちでタイムアウトしました。[" & Path.GetFileName(gstrVideoFileName) & "]")
                            Exit Do
                        End If
                    Loop
                    ' Next session's file: the folder, FX2VC_ plus a yyyyMMdd_HHmmss stamp, and
                    ' gstrExtention. It becomes gstrVideoFileName only after the player is opened,
                    ' so OpenPlayPlayer still logs the finished recording's name.
                    newfilename = gstrVideoFolder & "/" & "FX2VC_" & DateAndTime.Now.ToString("yyyyMMdd_HHmmss") & gstrExtention
                    WriteAppLog("次回録画時のファイル名は[" & Path.GetFileName(newfilename) & "]")
                    ComnetSocket.Enabled = True
                End With
            Catch ex As Exception
            End Try
			' In test-play mode a fixed sample file is played instead of the recording.
			If gbolTestPlayVideo = False Then
				VideoPlayer.PlayerFileName = playfilename
			Else
				VideoPlayer.PlayerFileName = "c:/FX2VC/test.mp4"
			End If
			Call OpenPlayPlayer()
            gstrVideoFileName = newfilename
            btnStartStop.Text = "START RECORDING"
            btnStartStop.BackColor = Color.Red
            lblStatus.Text = "PLAY"
            lblStatus.ForeColor = Color.LightGreen
            pnlRecord.Visible = False
            ' Collect, run pending finalizers, collect again, so objects released by those
            ' finalizers are also reclaimed.
            GC.Collect()
            GC.WaitForPendingFinalizers()
            GC.Collect()
        End If
    End Sub

    ''' <summary>
    ''' Opens the current PlayerFileName, waits for a usable duration, sets the timeline scale and
    ''' leaves the player paused on the whole file with pintStatus VC_PAUSE. pbolPlayerOpened is
    ''' cleared first and polled below, so code outside this method must set it once the player
    ''' reports open.
    ''' </summary>
    Private Sub OpenPlayPlayer()
        pbolPlayerOpened = False
		' A TestVideo FullPath entry in the ini file replaces gstrVideoFileName; the default none
		' leaves it unchanged.
		Dim pstrFileName As String = FXIniFileReadStr("TestVideo", "FullPath", "none")
        If pstrFileName <> "none" Then
            gstrVideoFileName = pstrFileName
        End If
        WriteAppLog("プレーヤのファイルオープンを開始しました。")
		WriteAppLog("プレーヤのファイルオープンファイル名は[" & Path.GetFileName(gstrVideoFileName) & "]")
        Dim pdtTimeOut As DateTime = Now
		Dim pbolDoVideoUsed As Boolean = False
		' OpenPlayer returning without error ends the loop at once. After an exception the loop
		' sleeps 100 ms, pumps messages and checks pbolPlayerOpened. Past three seconds it
		' switches once to the DO file with a fresh timer, and a second timeout gives up.
		Do
			Try
				VideoPlayer.OpenPlayer()
				Exit Do
			Catch ex As Exception
			WriteAppLog("【エラー】プレーヤのファイルオープンでエラー、リトライします。[" & Path.GetFileName(gstrVideoFileName) & "]" & ex.Message)
			End Try
			Thread.Sleep(100)
            Application.DoEvents()
			If pbolPlayerOpened = True Then
                WriteAppLog("プレーヤのファイルオープンの完了です。[" & Path.GetFileName(gstrVideoFileName) & "]")
				Exit Do
			End If
			If Math.Abs(DateDiff(DateInterval.Second, pdtTimeOut, Now)) > 3 Then
				If pbolDoVideoUsed = False Then
					WriteAppLog("【エラー】プレーヤのファイルオープンがタイムアウトしました。[" & Path.GetFileName(gstrVideoFileName) & "]")
					VideoPlayer.PlayerFileName = gstrDoVideoFolder & "/" & gstrDoVideoFileName
					WriteAppLog("プレーヤのファイルオープンの対象をDOのファイルに変更しました。[" & gstrDoVideoFolder & "\" & gstrDoVideoFileName & "]")
					pbolDoVideoUsed = True
					pdtTimeOut = Now
				Else
					WriteAppLog("【エラー】DOのファイルオープンもタイムアウトしました。[" & gstrDoVideoFolder & "\" & gstrDoVideoFileName & "]")
					Exit Do
				End If
			End If
		Loop
        VideoPlayer.Visible = True
        pdtTimeOut = Now
        ' Waits for PlayerDuration above 100000, so plngDuration is at least 1 after division. It
        ' polls every 200 ms for a little over two seconds, then continues with whatever value it
        ' has.
        Do
            If VideoPlayer.PlayerDuration>100000 Then
                Exit Do
            End If
            Application.DoEvents()
            Thread.Sleep(200)
            If Math.Abs(DateDiff(DateInterval.Second, pdtTimeOut, Now)) > 2 Then
                WriteAppLog("【エラー】動画ファイルのDuretoin取得がタイムアウトしました。[" & Path.GetFileName(gstrVideoFileName) & "]")
                Exit Do
            End If
        Loop
        Try
            VideoPlayer.BringToFront()
			' plngDuration is PlayerDuration / 100000, rounded by CLng. With picTime.Width 600 and
			' plngDuration 12000, the scale is 0.05 pixels per unit. A value of 0 or less skips
			' the division.
			plngDuration = CLng(VideoPlayer.PlayerDuration / 100000)
			WriteAppLog("録画の記録処理上の秒数は " & pstrRecordingPos & " でした。")
			If plngDuration <= 0 Then
                WriteAppLog("【エラー】プレーヤファイルのDurationが0以下だったので演算をスキップしました。[" & CStr(plngDuration) & "]")
            Else
                pdblTimeLineScale = picTime.Width / plngDuration
                WriteAppLog("録画ファイルの記録秒数は " & ConvTimeLong2Str(plngDuration * 10, 1) & " でした。")
                lblDurationTitle.Visible = True
                lblDuration.Text = ConvTimeLong2Str(plngDuration * 10, 1)
                lblDuration.Visible = True
            End If
            ' Position 0 makes SelectElementBoxProc set the whole-file range and seek to the start
            ' before the player is paused.
            pintSelectedElementPos = 0
            pintPrevSelectedElementPos = 0
            pnlTime.Visible = True
            Call TimeLineDraw()
            Call SelectElementBoxProc(pintSelectedElementPos)
            Application.DoEvents()
            VideoPlayer.PausePlayer()
            pintStatus = VC_PAUSE
            DispStatus()
        Catch ex As Exception
            WriteAppLog(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Acts only in VC_RECORDING: shows the first frame's wall-clock time to the millisecond and
    ''' sends it in an FrVcFirstFrameReceived message.
    ''' </summary>
    Private Sub VideoGrabber_OnFirstFrameReceived(ByVal sender As Object, ByVal e As System.EventArgs) Handles VideoGrabber.OnFirstFrameReceived
        If pintStatus = VC_RECORDING Then
            Debug.Print("on First Frame Received  " & Now.ToString("HH:mm:ss.fff"))
            Dim dtFrameTime As DateTime = Now
            lblRecStartTime.Text = dtFrameTime.ToString("HH:mm:ss") & "." & dtFrameTime.Millisecond.ToString("000")
            SockOutBufferWrite("FrVcFirstFrameReceived:" & dtFrameTime.ToString("HH:mm:ss") & "." & dtFrameTime.Millisecond.ToString("000"))
        End If
    End Sub
    ''' <summary>
    ''' Turns elapsed time since pdtRecordStartTime into pstrRecordingPos, the string the mark
    ''' handlers copy into cut-time slots.
    ''' </summary>
    Private Sub VideoGrabber_OnFrameProgress2(ByVal sender As Object, ByVal e As VidGrab.TOnFrameProgress2EventArgs) Handles VideoGrabber.OnFrameProgress2
        Dim pdtTempStart As DateTime = Now
        Dim pdtTimeSpan As TimeSpan
        If pintStatus = VC_RECORDING Then
            pdtTimeSpan = pdtTempStart - pdtRecordStartTime
            ' TimeSpan.ToString gives hh:mm:ss.fffffff, so 00:01:23.4567890 yields 01:23.4 from
            ' Substring(3, 7), dropping hours. The appended 00 keeps the string long enough for
            ' Substring when no fraction is printed.
            pstrRecordingPos = (pdtTimeSpan.ToString & "00").Substring(3, 7)
            ' plngCurrentPos is the converted position value times 1000.
            plngCurrentPos = CLng(Val(ConvTimeStr2Double(pstrRecordingPos)) * 1000)
            lblStatus.ForeColor = Color.Red
            lblStatus.Text = "RECORDING... " & pstrRecordingPos
        End If
    End Sub
	''' <summary>
	''' Announces live mode over the socket unless in client mode, then resets the form through
	''' ResetProc and stops the player.
	''' </summary>
	Private Sub btnLive_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLive.Click
        btnStartStop.Visible = False
        If pbolClientMode = False Then
            If gstrVCName = "VC" Then
                SockOutBufferWrite("VCLive")
            Else
                SockOutBufferWrite("VCLive-S")
            End If
        End If
        Call ResetProc()
        VideoPlayer.StopPlayer()
        btnLive.Visible = False
        pSw1.Reset()
    End Sub

    ''' <summary>
    ''' Moves the highlight from the mark label of the element holding pintCurrent to the one
    ''' holding intCurrentNo, then makes intCurrentNo current; 0 on either side means no label
    ''' changes.
    ''' </summary>
    Private Sub SetElementFocus(ByVal intCurrentNo As Integer)
        If pintCurrent > 0 Then
            lblTrims((pintCurrent - 1) \ 2 + 1).BackColor = Color.Blue
            lblTrims((pintCurrent - 1) \ 2 + 1).ForeColor = Color.White
        End If
        If intCurrentNo > 0 Then
            lblTrims((intCurrentNo - 1) \ 2 + 1).BackColor = Color.White
            lblTrims((intCurrentNo - 1) \ 2 + 1).ForeColor = Color.Blue
        End If
        pintCurrent = intCurrentNo
    End Sub
    Private Sub btnRecord_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRecord.Click
        Call RecordProc()


	End Sub
    ''' <summary>
    ''' Takes the next mark at the current recording position. pintCurrent advances one slot, with
    ''' odd slots starting element i and even slots ending it; marks 5 and 6 both belong to element
    ''' 3, since (6 - 1) \ 2 + 1 = 3. Once all MAX_ELEMENT * 2 slots are used the call does nothing.
    ''' </summary>
    Private Sub RecordProc()
        Dim i As Integer
        If pintCurrent >= MAX_ELEMENT * 2 Then
            pintCurrent = MAX_ELEMENT * 2
            Exit Sub
        End If
        If pintCurrent > 0 Then
            lblTrims((pintCurrent - 1) \ 2 + 1).BackColor = Color.Blue
            lblTrims((pintCurrent - 1) \ 2 + 1).ForeColor = Color.White
        End If
        pintCurrent += 1
        i = (pintCurrent - 1) \ 2 + 1
        lblTrims(i).BackColor = Color.White
        lblTrims(i).ForeColor = Color.Blue
        ' The mark is pstrRecordingPos passed through CalcTimeShift with a 0.0 shift.
        pstrCutTime(pintCurrent) = CalcTimeShift(pstrRecordingPos, "0.0")
        If pintCurrent Mod 2 = 1 Then '1st factor = odd factor
            If pbolClientMode = False Then
                ' The start line ends with CrLf so the end mark appended later sits on the label's
                ' second line.
                lblTrims(i).Text = pstrCutTime(pintCurrent) & vbCrLf
            End If
            ' A red record button and enabled ReStart mark an open element; Duplicate stays off
            ' until it closes.
            btnRecord.BackColor = Color.Red
            btnReStart.Enabled = True
            btnDuplicate.Enabled = False
            If pbolClientMode = False Then
                If gstrVCName = "VC" Then
                    SendSockdata("FrVcTrimStart")
                Else
                    SendSockdata("FrVcTrimStart-S")
                End If
            End If
            WriteAppLog("カットスタートです。要素[" & CStr(i) & "]")
            If gbolForceOffline = True Then
                btnElements(i).Text = "Element #" & CStr(i)
            End If
        Else
            If pbolClientMode = False Then
                lblTrims(i).Text = lblTrims(i).Text & pstrCutTime(pintCurrent)
            End If
            btnRecord.BackColor = Color.FromArgb(0, 64, 0)
            btnReStart.Enabled = False
            btnDuplicate.Enabled = True
            If pbolClientMode = False Then
                If gstrVCName = "VC" Then
                    SendSockdata("FrVcTrimEnd")
                Else
                    SendSockdata("FrVcTrimEnd-S")
                End If
            End If
            WriteAppLog("カットストップです。要素[" & CStr(i) & "]")
        End If
        btnUndo.Enabled = True
        If pbolClientMode = False Then
            SendCutTime()
        End If
        WriteCutTime(i)
    End Sub
    ''' <summary>
    ''' Removes the last mark and steps pintCurrent back, reversing RecordProc. Undoing a start
    ''' clears the label; undoing an end trims the label back to its start line. After undoing a
    ''' start, Duplicate is enabled only when an earlier mark exists.
    ''' </summary>
    Private Sub btnUndo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUndo.Click
        Dim i As Integer
        Try
            i = (pintCurrent - 1) \ 2 + 1
            lblTrims(i).BackColor = Color.Blue
            lblTrims(i).ForeColor = Color.White
            pstrCutTime(pintCurrent) = ""
            If pintCurrent Mod 2 = 1 Then
                If pbolClientMode = False Then
                    lblTrims(i).Text = ""
                    If gbolForceOffline = True Then
                        btnElements(i).Text = ""
                    End If
                End If
                btnRecord.BackColor = Color.FromArgb(0, 64, 0)
                btnReStart.Enabled = False
                If pintCurrent > 1 Then
                    btnDuplicate.Enabled = True
                Else
                    btnDuplicate.Enabled = False
                End If
            Else
                If pbolClientMode = False Then
                    ' Keeps the first nine characters: a seven-character mark such as 01:23.4 plus
                    ' its CrLf.
                    lblTrims(i).Text = lblTrims(i).Text.Substring(0, 9)
                End If
                btnRecord.BackColor = Color.Red
                btnReStart.Enabled = True
                btnDuplicate.Enabled = False
            End If
        Catch ex As Exception
        End Try
        If pbolClientMode = False Then
            If gstrVCName = "VC" Then
                SendSockdata("FrVcUndo")
            Else
                SendSockdata("FrVcUndo-S")
            End If
        End If
        If pbolClientMode = False Then
            SendCutTime()
        End If
        ' i still names the element that was edited, because pintCurrent moves back only after
        ' this.
        WriteCutTime(i)
        pintCurrent -= 1
        If pintCurrent > 0 Then
            i = (pintCurrent - 1) \ 2 + 1
            lblTrims(i).BackColor = Color.White
            lblTrims(i).ForeColor = Color.Blue
        End If
        If pintCurrent = 0 Then
            btnUndo.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Overwrites the open element's start slot with the current recording position and rebuilds
    ''' its label from that start alone.
    ''' </summary>
    Private Sub btnReStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReStart.Click
        Dim i As Integer
        i = (pintCurrent - 1) \ 2 + 1
        pstrCutTime(pintCurrent) = pstrRecordingPos
        lblTrims(i).Text = pstrCutTime(pintCurrent) & vbCrLf
    End Sub

    ''' <summary>
    ''' Copies the last closed element's start and end into the next element and advances
    ''' pintCurrent by two. RecordProc enables this after an end mark, so with pintCurrent 4, slots
    ''' 3 and 4 are copied to 5 and 6 and pintCurrent becomes 6. Nothing happens on the last
    ''' element.
    ''' </summary>
    Private Sub btnDuplicate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDuplicate.Click
        Dim i As Integer
        i = (pintCurrent - 1) \ 2 + 1
        If i >= MAX_ELEMENT Then
            Exit Sub
        Else
            lblTrims(i + 1).Text = lblTrims(i).Text
            pstrCutTime(pintCurrent + 1) = pstrCutTime(pintCurrent - 1)
            pstrCutTime(pintCurrent + 2) = pstrCutTime(pintCurrent)
            pintCurrent += 2
        End If
    End Sub

    ''' <summary>
    ''' intFlag -1 relabels every element according to whether its mark label has text. 1 labels the
    ''' element holding pintCurrent, and any other value clears that element's title.
    ''' WriteElementTitle gets 0 after a full pass, otherwise the single element changed.
    ''' </summary>
    Private Sub DispElementNo(ByVal intFlag As Integer)
        Dim pintLineNo As Integer
		If intFlag = -1 Then
			For i As Integer = 1 To MAX_ELEMENT
				If lblTrims(i).Text <> "" Then
					btnElements(i).Text = "Element " & Format(i, "00")
				Else
					btnElements(i).Text = ""
				End If
			Next
			Call WriteElementTitle(0)
		Else
			pintLineNo = (pintCurrent - 1) \ 2 + 1
			If intFlag = 1 Then
				btnElements(pintLineNo).Text = "Element " & Format(pintLineNo, "00")
			Else
				btnElements(pintLineNo).Text = ""
			End If
            Call WriteElementTitle(pintLineNo)
        End If
    End Sub
End Class
