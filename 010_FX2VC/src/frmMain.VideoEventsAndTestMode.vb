' Keeps the form's playback display and trim markers in step with the video player, and drives the
' recorder's retry and re-initialise paths and a scripted test run. Frame-progress events turn
' each frame's sample time into a time display and a timeline marker position, and they loop or
' stop playback. The trim labels are handled in a fixed order: MouseDown records the kind in
' pstrTrimKind and seeks, MouseMove drags the seek, and MouseUp commits the trim and clears the
' kind. pintStatus and pbolRepeat are shared between these handlers and decide which of them acts.
' TestProgress replays the colon-separated commands in gstrTestScenario until gbolTestQuit is set.
Imports VidGrab
Imports System.Threading

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ' flags and status variables

    Private Delegate Sub SetElementsInvoker(ByVal no As Integer, ByVal str As String)

    Private Sub VideoPlayer_OnFrameProgress(ByVal sender As Object, ByVal e As VidGrab.TOnFrameProgressEventArgs) Handles VideoPlayer.OnFrameProgress
        ' VC_PAUSE is also the paused-at-marker state set by the trim handlers, and it must still
        ' update the display.
        If pintStatus <> VC_PLAYING And pintStatus <> VC_SLOW And pintStatus <> VC_SSLOW _
            And pintStatus <> VC_PAUSE And pintStatus <> VC_REVERSE And pintStatus <> VC_SLOWREV Then Exit Sub
        Dim min As Long
        Dim sec As Long
        Dim lngHs As Long
        min = VideoPlayer.GetFrameInfo(e.frameId, TFrameInfoId.fi_SampleTime_Min)
        sec = VideoPlayer.GetFrameInfo(e.frameId, TFrameInfoId.fi_SampleTime_Sec)
        lngHs = VideoPlayer.GetFrameInfo(e.frameId, TFrameInfoId.fi_SampleTime_Hs)
        Dim lngHundredths As Long
        ' For example, 1 min 2 s 50 hs gives (60 + 2) * 100 + 50 = 6250, which is 62.5 s.
        lngHundredths = (min * 60 + sec) * 100 + lngHs   ' lngHs = 1/100 sec.
        Try
            ' DispPlayTime takes tenths of a second, so the 6250 hundredths above are passed as
            ' 625.
            DispPlayTime(lngHundredths / 10)
            ' The marker position is the time scaled by pdblTimeLineScale. It is clamped only on
            ' the right, at the width of picTime.
            picCurrentLine.Left = pdblTimeLineScale * lngHundredths
            If picCurrentLine.Left > picTime.Width Then
                picCurrentLine.Left = picTime.Width
            End If
            ' Player positions divided by 10,000,000 are compared with pdblElePosSt and
            ' pdblElePosEd, so those values are in seconds. Forward states jump back to the start
            ' once they pass the end, and reverse states jump to the end once they pass the start.
            If pbolRepeat Then
                If pintStatus = VC_PLAYING Or pintStatus = VC_SLOW Or pintStatus = VC_SSLOW Then
                    If VideoPlayer.GetPlayerTimePosition / 10000000 > pdblElePosEd Then
                        VideoPlayer.SetPlayerTimePosition(pdblElePosSt * 10000000)
                    End If
                End If
                If pintStatus = VC_REVERSE Or pintStatus = VC_SLOWREV Then
                    If VideoPlayer.GetPlayerTimePosition / 10000000 < pdblElePosSt Then
                        VideoPlayer.SetPlayerTimePosition(pdblElePosEd * 10000000)
                    End If
                End If
            Else
                ' One hundredth of a second is 100,000 player units. The +5 pauses 50 ms before
                ' the end; for example, lngHundredths 6245 becomes 6250 * 100000 = 62.5 s.
                If (lngHundredths + 5) * 100000 >= VideoPlayer.GetPlayerDuration Then
                    ' Without repeat, reaching the last 50 ms parks the player at its duration and
                    ' pauses it, so playback stops on the final frame.
                    VideoPlayer.SetPlayerTimePosition(VideoPlayer.GetPlayerDuration)
                    VideoPlayer.PausePlayer()
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub VideoPlayer_OnPlayerStateChanged(ByVal sender As Object, ByVal e As VidGrab.TOnPlayerStateChangedEventArgs) Handles VideoPlayer.OnPlayerStateChanged
        ' pbolPlayerOpened is only ever set to True here, on the first state change to the playing
        ' value.
        If e.newPlayerState = VC_PLAYING Then pbolPlayerOpened = True
    End Sub

    Private Sub VideoGrabber_OnMouseDown(ByVal sender As Object, ByVal e As VidGrab.TOnVideoMouseUpDownEventArgs) Handles VideoGrabber.OnMouseDown
        ' A click on the live video moves focus to the record button.
        btnRecord.Focus()
    End Sub

    ''' <summary>
    ''' Handles both trim labels, which are told apart by their Tag. pstrTrimKind stores the Tag
    ''' upper-cased for MouseUp, but the branch below compares the raw Tag with "IN"
    ''' case-sensitively.
    ''' </summary>
    Private Sub lblTrimIn_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblTrimOut.MouseDown, lblTrimIn.MouseDown
        Dim x, y As Integer
        Dim p As System.Drawing.Point

        ' Trim
        pstrTrimKind = sender.tag.ToString.ToUpper

        If sender.tag = "IN" Then
            timReverse.Enabled = False
            p = lblTrimIn.PointToClient(Cursor.Position)
            ' Adding the label's Left converts the cursor into the label parent's coordinates,
            ' which serve as the timeline x.
            x = p.X + lblTrimIn.Left
            y = p.Y
            picCurrentLine.Left = x

            Dim lngIn As Long
            ' The x position is taken as a fraction of the timeline width; for example, x 150 on a
            ' 600-pixel timeline gives a quarter of PlayerDuration.
            lngIn = x / picTime.Width * VideoPlayer.PlayerDuration
            VideoPlayer.OpenPlayerAtTimePositions(lngIn, VideoPlayer.PlayerDuration, False, False)
            VideoPlayer.PausePlayer()
            ' Dividing by 1,000,000 gives tenths of a second, the same scale DispPlayTime gets
            ' from frame progress, assuming 10,000,000 player units per second.
            DispPlayTime(lngIn / 1000000)
            pbolRepeat = False
            pintStatus = VC_PAUSE
            DispStatus()
            pintPointedElementPos = GetElementNoByTime(lngIn)
            ' When the position falls on an element, it can be split or deleted. When it does not,
            ' only an insert is allowed.
            If pintPointedElementPos > 0 Then
                btnInsert.Enabled = False
                btnSplit.Enabled = True
                btnDelete.Enabled = True
            Else
                btnInsert.Enabled = True
                btnSplit.Enabled = False
                btnDelete.Enabled = False
            End If
        Else
            timReverse.Enabled = False
            p = lblTrimOut.PointToClient(Cursor.Position)
            x = p.X + lblTrimOut.Left
            y = p.Y
            picCurrentLine.Left = x

            Dim lngOut As Long
            lngOut = x / picTime.Width * VideoPlayer.PlayerDuration
            VideoPlayer.OpenPlayerAtTimePositions(lngOut, VideoPlayer.PlayerDuration, False, False)
            VideoPlayer.PausePlayer()
            DispPlayTime(lngOut / 1000000)
            pbolRepeat = False
            pintStatus = VC_PAUSE
            DispStatus()
            pintPointedElementPos = GetElementNoByTime(lngOut)
            If pintPointedElementPos > 0 Then
                btnInsert.Enabled = False
                btnSplit.Enabled = True
                btnDelete.Enabled = True
            Else
                btnInsert.Enabled = True
                btnSplit.Enabled = False
                btnDelete.Enabled = False
            End If
        End If
    End Sub

    Private Sub OptForceStop_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optForceStop.CheckedChanged
        ' The check box acts as a one-shot trigger. Clearing it raises CheckedChanged again, but
        ' Checked is then False, so the click is not repeated.
        If optForceStop.Checked Then
            btnStartStop_Click(sender, e)
            optForceStop.Checked = False
        End If
    End Sub


    Private Sub lblTrimIn_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblTrimOut.MouseMove, lblTrimIn.MouseMove
        Select Case e.Button
            ' Only a left-button drag seeks; other buttons are ignored.
            Case Windows.Forms.MouseButtons.Left
                timReverse.Enabled = False
                Dim x, y As Integer
                Dim p As System.Drawing.Point
                ' Dragging is measured against the timeline itself, not the label. Positions
                ' outside it are clamped.
                p = picTime.PointToClient(Cursor.Position)
                x = p.X
                y = p.Y
                If x < 0 Then x = 0
                If x > picTime.Width Then x = picTime.Width
                picCurrentLine.Left = x
                ' Because x is clamped to 0 through the width, the seek stays within 0 to
                ' GetPlayerDuration.
                VideoPlayer.SetPlayerTimePosition(x / picTime.Width * VideoPlayer.GetPlayerDuration)
        End Select
    End Sub

    Private Sub lblTrimIn_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblTrimOut.MouseUp, lblTrimIn.MouseUp

        ' The kind was set by MouseDown. Clearing it afterwards makes a MouseUp with no matching
        ' MouseDown do nothing.
        Select Case pstrTrimKind
            Case "IN"
                btnTrimIn_Click(sender, e)
            Case "OUT"
                btnTrimOut_Click(sender, e)
        End Select
        pstrTrimKind = ""
    End Sub

    Private Sub VideoGrabber_OnRecordingPaused(ByVal sender As Object, ByVal e As System.EventArgs) Handles VideoGrabber.OnRecordingPaused
        pbolRecordingPaused = True
    End Sub

    ''' <summary>
    ''' Runs on the UI thread and keeps the form responsive through Application.DoEvents.
    ''' gbolTestQuit is polled after every command and during sleeps. On exit, ResetProc runs and
    ''' the quit flag is cleared so that a later run can start.
    ''' </summary>
    Public Sub TestProgress()

        frmTestMode.lblStatus.ForeColor = Color.Red
        frmTestMode.lblStatus.Text = "Test Scenario is running."

        WriteTestModeLog("***** Test Scenario Count:" & gintTestCount & " *****")
        Dim i As Integer = 0
        Do

            If gbolTestQuit Then
                Exit Do
            End If
            ' An empty entry ends a pass: the count is increased and i jumps to
            ' gintTestScenarioRepeatPoint. For example, {"recordstart:sleep2:recordend", ""} with
            ' repeat point 0 repeats that one line until quit.
            If gstrTestScenario(i) = "" Then
                gintTestCount = gintTestCount + 1
                WriteTestModeLog("*****Test Scenario Count:" & gintTestCount & " *****")
                frmTestMode.lblScenarioCount.Text = gintTestCount

                i = gintTestScenarioRepeatPoint
            End If
            Dim wrds() As String = Split(gstrTestScenario(i), ":")
            For j As Integer = 0 To wrds.Length - 1
                frmTestMode.lblPreScenario.Text = wrds(j)
                Application.DoEvents()

                ' The match is a substring test, so any word that contains "sleep" is taken as a
                ' sleep command.
                If wrds(j).ToLower.IndexOf("sleep") >= 0 Then
                    Debug.WriteLine(wrds(j))
                    Dim sleep As String = Replace(wrds(j).ToLower, "sleep", "")
                    ' Each unit waits 80 times 10 ms, so "sleep2" gives 160 iterations, at least
                    ' 1.6 s. A non-numeric suffix makes Val return 0, so there is no wait.
                    For k As Integer = 1 To Val(sleep) * 80
                        Application.DoEvents()
                        Thread.Sleep(10)
                        If gbolTestQuit Then
                            Exit For
                        End If
                    Next
                ElseIf wrds(j).ToLower.IndexOf("playback") >= 0 Then
                    ' "playback3" passes 3 to PlayBackProc. The log records the suffix text as
                    ' written.
                    Dim sNo As String = Replace(wrds(j).ToLower, "playback", "")
                    PlayBackProc(Val(sNo))
                    WriteTestModeLog("Playback:" & sNo)
                Else
                    ' "recordstart" and "recordend" make the same call, as do "trimin" and
                    ' "trimout", so their effect depends on their order in the scenario. Any word
                    ' not listed is ignored.
                    Select Case wrds(j).ToLower
                        Case "recordstart"
                            Debug.WriteLine("recordstart")
                            RecordStartStopProc()
                            WriteTestModeLog("Record Start")
                            SaveMemoryLog()
                        Case "recordend"
                            Debug.WriteLine("recordend")
                            RecordStartStopProc()
                            WriteTestModeLog("Record End")
                            SaveMemoryLog()
                        Case "reset"
                            Debug.WriteLine("reset")
                            ResetProc()
                            WriteTestModeLog("Reset")
                            SaveMemoryLog()
                        Case "trimin"
                            Debug.WriteLine("trimin")
                            RecordProc()
                            WriteTestModeLog("Trim In")
                            SaveMemoryLog()
                        Case "trimout"
                            Debug.WriteLine("trimout")
                            RecordProc()
                            WriteTestModeLog("Trim Out")
                            SaveMemoryLog()
                    End Select
                End If
                Application.DoEvents()
                If gbolTestQuit Then
                    Exit For
                End If
            Next
            If gbolTestQuit Then
                Exit Do
            End If
            i += 1
        Loop
        ResetProc()
        gbolTestQuit = False
        frmTestMode.lblStatus.ForeColor = Color.Blue
        frmTestMode.lblStatus.Text = "Test Scenario quit."
    End Sub

    Private Sub timRecStart_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles timRecStart.Tick
        ' Each tick counts as one retry. It shows the count, restarts recording synchronously, and
        ' reveals the button for manual re-initialisation.
        pintVideoRecRetryCt += 1
        lblVideoRecError.Text = "Warning: Video Recording Error (" & pintVideoRecRetryCt & ")"
        lblVideoRecError.Visible = True
        VideoGrabber.OpenURLAsync = False
        VideoGrabber.StartRecording()
        btnInitialVideo.Visible = True
    End Sub


    Private Sub VideoGrabber_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles VideoGrabber.Load

    End Sub

    Private Sub btnInitialVideo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInitialVideo.Click
        ' The retry timer is stopped first so that a tick cannot restart recording while the
        ' grabber is being re-initialised.
        timRecStart.Enabled = False
        VideoGrabber.StopRecording()
        Dim intRtn As Integer
        ' The result of InitialVideo does not change what follows.
        intRtn = InitialVideo(VideoGrabber, "RECORDER")
        If intRtn = -1 Then
        End If
        lblVideoRecError.Visible = True
        VideoGrabber.OpenURLAsync = False
        ' Recording is started and then paused at once, which leaves the grabber ready without
        ' capturing.
        VideoGrabber.StartRecording()
        VideoGrabber.PauseRecording()
    End Sub

    Private Sub timMemory_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles timMemory.Tick
        ' Each tick appends to the memory log that test commands also write through SaveMemoryLog.
        WriteMemoryLog()
    End Sub

    Private Sub btnRewind_DragLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRewind.DragLeave

    End Sub

    ''' <summary>
    ''' Grabber frames do no work here; only player frames drive the display.
    ''' </summary>
    Private Sub VideoGrabber_OnFrameProgress(ByVal sender As Object, ByVal e As VidGrab.TOnFrameProgressEventArgs) Handles VideoGrabber.OnFrameProgress
    End Sub
End Class
