Option Strict Off
Option Explicit On

' frmMain: falls and deductions, the video review, quit.
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "Falls and deductions"
    ' FrDoAllDeductions:<code>:<marks>...:<uniqueStr> with every deduction of the segment.
    Public Sub SendAllDeductions()
        ' The message starts with the command name from DoCmd and gets one code/marks pair per
        ' slot in use.
        Dim strWork As String = DoCmd("FrDoAllDeductions")
        For i As Integer = 1 To gintDedCode.Length - 1
            ' Only slots with a code are sent. For example, codes 71 and 72 holding 200 and 0 give
            ' ...:71:200:72:0 followed by the unique string.
            If gintDedCode(i) <> 0 Then
                strWork &= ":" & gintDedCode(i) & ":" & gintDedMarks(i)
            End If
        Next
        SockOutBufferWrite(strWork & ":" & pstrUniqueStr)
    End Sub

    ' Fall (+), Dec (-) and C (clear) change the fall deduction by its step (100 a fall).
    Private Sub btnFall_Click(sender As Object, e As EventArgs) Handles btnFall.Click, btnFallDec.Click, btnFallClear.Click
        Dim i As Integer = gintTcFallIndex
        If i < 1 Or i > gintDedCode.Length - 1 Then Exit Sub
        Dim intStep As Integer = If(gintDedStep(i) > 0, gintDedStep(i), 100)
        If sender Is btnFall Then
            gintDedMarks(i) += intStep
        ElseIf sender Is btnFallDec Then
            ' Dec never takes the marks below 0.
            gintDedMarks(i) = Math.Max(0, gintDedMarks(i) - intStep)
        Else
            gintDedMarks(i) = 0
        End If
        ' The counter shows marks divided by 100, so 300 marks shows 3.
        lblFallCount.Text = (gintDedMarks(i) / 100).ToString
        ' Each press resends every deduction, the same way frmDeductions does.
        SendAllDeductions()
        WriteOpeLog("Fall count " & lblFallCount.Text)
    End Sub

    ' Dance: a fall in the selected element (Tag 1) or its cancel (Tag c).
    Private Sub btnFallInDance_Click(sender As Object, e As EventArgs) Handles btnFallInDance1.Click, btnFallInDance0.Click
        Dim n As Integer = pintSelElements
        If sender.Tag.ToString = "1" Then
            ' A fall cannot be marked on an empty row.
            If lblElmName(n).Text = "" Then Exit Sub
            lblElm2nd(n).Visible = True
            lblElm2nd(n).Text = "F"
            lblElm2nd(n).BackColor = Color.Red
            lblElm2nd(n).ForeColor = Color.White
            SockOutBufferWrite(DoCmd("DanceFall") & ":" & n & ":" & pstrUniqueStr)
        Else
            lblElm2nd(n).Text = ""
            lblElm2nd(n).BackColor = pnlExElem.BackColor
            SockOutBufferWrite(DoCmd("DanceFallCancel") & ":" & n & ":" & pstrUniqueStr)
        End If
        ' The row is written back to the ini in both the fall and the cancel case.
        WriteElementToIniFile(n, lblElmName(n).Text)
    End Sub

    Private Sub btnDedDeductions_Click(sender As Object, e As EventArgs) Handles btnDedDeductions.Click
        ' frmDed is pointed at the default frmDeductions instance, which is then shown and brought
        ' forward.
        frmDed = frmDeductions
        frmDeductions.Show()
        frmDeductions.BringToFront()
    End Sub
#End Region

#Region "Video"
    ' The review window for the selected element (VC's recording, cut by VC's times).
    Private Sub btnVideo_Click(sender As Object, e As EventArgs) Handles btnVideo.Click, btnVideo1.Click
        ' The element number is stored before the window opens and is then handed to DispElement.
        pintVideoElementNo = pintSelElements
        frmV = frmVideo
        frmVideo.Show()
        frmVideo.BringToFront()
        frmVideo.DispElement(pintVideoElementNo)
    End Sub

    ' VC has started: the paused recording goes on.
    Public Sub ResumeRecording()
        ' Nothing happens unless the grabber reports the recording state. The label that
        ' changevideoipfor turned lime on pause turns red here.
        If VideoGrabber.CurrentState <> VidGrab.TCurrentState.cs_Recording Then Exit Sub
        VideoGrabber.ResumeRecording()
        lblRecording.BackColor = Color.Red
        lblRecording.Visible = True
        WriteAppLog("録画を再開しました。")
    End Sub

    Private Sub VideoGrabber_OnRecordingStarted(sender As Object, e As VidGrab.TOnFileNotificationEventArgs) Handles VideoGrabber.OnRecordingStarted
        ' Polled by the start wait loop in AnalizeData's changevideoipfor branch.
        pbolRecordingStarted = True
    End Sub

    Private Sub VideoGrabber_OnRecordingCompleted(sender As Object, e As VidGrab.TOnRecordingCompletedEventArgs) Handles VideoGrabber.OnRecordingCompleted
        ' Polled by the stop wait loop in changevideoipfor, which clears it before calling
        ' StopRecording.
        pbolRecordingComplete = True
    End Sub
#End Region

    Public Sub btnQuit_Click(sender As Object, e As EventArgs) Handles btnQuit.Click
        ' Quitting goes through the confirm form; nothing closes here.
        frmQuitConfirm.Show()
        frmQuitConfirm.BringToFront()
    End Sub

End Class
