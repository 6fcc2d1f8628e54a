''' <summary>
''' WTT team-ranking check window (shown when WttTeamRank=yes). frmScreen fills the grid from the
''' "teamrank"/"teamrankdisplay" data and sets DATA READY. In Auto mode frmScreen draws the ranking
''' itself; in Manual mode the data blinks here until the operator presses Display, and the
''' buttons press frmScreen's one-shot radios.
''' </summary>
Public Class frmTeamRanking

    ' A WTT has six teams; frmScreen writes into these rows by index.
    Private Const TEAM_ROWS As Integer = 6

    Private Sub frmTeamRanking_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        dgv.RowCount = TEAM_ROWS
    End Sub

    Private Sub optManual_CheckedChanged(sender As Object, e As EventArgs) Handles optManual.CheckedChanged
        btnDisplay.Enabled = optManual.Checked
        btnClear.Enabled = optManual.Checked
        btnBlack.Enabled = optManual.Checked
        If Not optManual.Checked Then StopBlink()
    End Sub

    Private Sub timBlink_Tick(sender As Object, e As EventArgs) Handles timBlink.Tick
        If lblDataStatus.BackColor = Color.Yellow Then
            lblDataStatus.BackColor = SystemColors.Control
        Else
            lblDataStatus.BackColor = Color.Yellow
        End If
    End Sub

    Private Sub StopBlink()
        timBlink.Enabled = False
        lblDataStatus.BackColor = SystemColors.Control
    End Sub

    ' The screen that is running, or Nothing before Start (no new frmScreen is made here).
    Private Function RunningScreen() As frmScreen
        Return Application.OpenForms.OfType(Of frmScreen)().FirstOrDefault()
    End Function

    Private Sub btnDisplay_Click(sender As Object, e As EventArgs) Handles btnDisplay.Click
        Dim scr As frmScreen = RunningScreen()
        If scr Is Nothing Then Exit Sub
        StopBlink()
        scr.optDispWttTeamRanking.Checked = True
    End Sub

    Private Sub btnClear_Click(sender As Object, e As EventArgs) Handles btnClear.Click
        Dim scr As frmScreen = RunningScreen()
        If scr IsNot Nothing Then scr.optDispClear.Checked = True
    End Sub

    Private Sub btnBlack_Click(sender As Object, e As EventArgs) Handles btnBlack.Click
        Dim scr As frmScreen = RunningScreen()
        If scr IsNot Nothing Then scr.optDispBlack.Checked = True
    End Sub

End Class
