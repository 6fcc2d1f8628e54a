' The start window of DO (the application's main form): Run opens the main window, Settings the
' environment settings, Quit ends the program.
Public Class frmStart

    Private Sub frmStart_Load(sender As Object, e As EventArgs) Handles Me.Load
        WriteAppLog("▲▲▲ DO [" & My.Application.Info.Version.ToString & "] を起動しました。")
        ReadSettings()
        ExeUpdater(GetMyExeName(Me), "\\" & gstrIP & "\FigureExtremeEx2SQL")
        Me.Text = "Figure Extreme EX2 - Data Operator (DO)  Version " & My.Application.Info.Version.ToString
    End Sub

    Private Sub btnRun_Click(sender As Object, e As EventArgs) Handles btnRun.Click
        WriteOpeLog("Click Run on Startup screen.")
        Me.Hide()
        frmMain.Show()
    End Sub

    Private Sub btnSettings_Click(sender As Object, e As EventArgs) Handles btnSettings.Click
        WriteOpeLog("Click Settings on Startup screen.")
        frmEnvironmentGuest.ShowDialog()
    End Sub

    Private Sub btnQuit_Click(sender As Object, e As EventArgs) Handles btnQuit.Click
        WriteOpeLog("Click Quit on Startup screen.")
        Me.Close()
    End Sub

End Class
