' Video review of one element: VC's recording (gstrVcVideoFolder/gstrVcVideoFileName) played from
' the element's cut times that VC sent (gstrCutTime, 2 per element). RS's VCTimeForDO checks
' optUpdateTimeLine, which reloads the times.
Public Class frmVideo
    Inherits System.Windows.Forms.Form

    Friend WithEvents VideoGrabber As VidGrab.VideoGrabber
    Friend WithEvents optUpdateTimeLine As RadioButton
    Friend WithEvents lblTitle As Label
    Friend WithEvents btnPlay As Button
    Friend WithEvents btnStop As Button
    Friend WithEvents btnClose As Button
    ''' <summary>
    ''' Holds the element last passed to DispElement and stays 0 until then, so checking
    ''' optUpdateTimeLine reloads nothing before an element has been shown.
    ''' </summary>
    Private pintElement As Integer

    Public Sub New()
        VideoGrabber = New VidGrab.VideoGrabber With {.Location = New Point(8, 40), .Size = New Size(640, 360), .BackColor = Color.Black}
        lblTitle = New Label With {.Location = New Point(8, 8), .Size = New Size(640, 28), .Font = New Font("Verdana", 12.0!, FontStyle.Bold)}
        optUpdateTimeLine = New RadioButton With {.Location = New Point(8, 408), .Size = New Size(180, 24), .Text = "Update time line"}
        btnPlay = New Button With {.Location = New Point(328, 408), .Size = New Size(100, 32), .Text = "Play"}
        btnStop = New Button With {.Location = New Point(436, 408), .Size = New Size(100, 32), .Text = "Stop"}
        btnClose = New Button With {.Location = New Point(548, 408), .Size = New Size(100, 32), .Text = "Close"}
        Controls.AddRange(New Control() {VideoGrabber, lblTitle, optUpdateTimeLine, btnPlay, btnStop, btnClose})
        ClientSize = New Size(656, 448)
        Text = "Video Review"
        Name = "frmVideo"
    End Sub

    ' Opens the recording at the element's start time.
    Public Sub DispElement(ByVal intElement As Integer)
        pintElement = intElement
        ' Cut times come in 1-based pairs: element n starts at index 2n-1 and ends at index 2n, so
        ' element 3 reads indexes 5 and 6.
        Dim strStart As String = gstrCutTime(intElement * 2 - 1)
        Dim strEnd As String = gstrCutTime(intElement * 2)
        lblTitle.Text = "Video:" & intElement.ToString("00") & "  " & frmMain.lblElmName(intElement).Text & "  " & strStart & " - " & strEnd
        ' The player is stopped and closed before the file-name check, so an earlier recording is
        ' released even when there is no file to open.
        VideoGrabber.StopPlayer()
        VideoGrabber.ClosePlayer()
        If gstrVcVideoFileName = "" Then Exit Sub
        VideoGrabber.PlayerFileName = gstrVcVideoFolder & "/" & gstrVcVideoFileName
        If VideoGrabber.OpenPlayer() Then
            ' The start string becomes seconds through ConvTimeStr2Double and is scaled to player
            ' ticks. The player is only positioned here, and Play starts it.
            VideoGrabber.SetPlayerTimePosition(CLng(ConvTimeStr2Double(strStart) * VidGrab.VideoGrabber.TICKS_PER_SECOND))
        End If
    End Sub

    Private Sub optUpdateTimeLine_CheckedChanged(sender As Object, e As EventArgs) Handles optUpdateTimeLine.CheckedChanged
        If Not optUpdateTimeLine.Checked Then Exit Sub
        ' Setting Checked back to False raises CheckedChanged again, which the check above
        ' ignores. Each time the button is checked, the times reload once and the button can be
        ' checked again.
        optUpdateTimeLine.Checked = False
        If pintElement > 0 Then DispElement(pintElement)
    End Sub

    Private Sub btnPlay_Click(sender As Object, e As EventArgs) Handles btnPlay.Click
        VideoGrabber.RunPlayer()
    End Sub

    Private Sub btnStop_Click(sender As Object, e As EventArgs) Handles btnStop.Click
        ' Stop pauses rather than stops, so Play carries on from the same position.
        VideoGrabber.PausePlayer()
    End Sub

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        VideoGrabber.StopPlayer()
        ' The form is hidden, not disposed, so the same instance and its pintElement are reused by
        ' the next DispElement.
        Hide()
    End Sub
End Class
