''' <summary>
''' メイン画面
''' The original main form is not in the first commit, and its setup jobs with it. This one
''' only opens and writes its start and close to the SetupLog.
''' </summary>
Public Class frmMain
    Inherits System.Windows.Forms.Form

    Private Sub frmMain_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.Text = "FxSetup"
        Call modLog.WriteAppLog("起動しました.")
    End Sub

    Private Sub frmMain_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Call modLog.WriteAppLog("終了しました.")
    End Sub

End Class
