''' <summary>
''' Overlays the main form with a centred message; a double-click closes it, and a timer tick
''' reports that initialisation failed and quits the application.
''' </summary>
Public Class frmInitial
    Private Sub frmInitial_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Top = frmMain.Top
        Left = frmMain.Left
        Width = frmMain.Width
        Height = frmMain.Height

        lblMessage.Left = CInt((Width - lblMessage.Width) / 2)
        lblMessage.Top = CInt((Height - lblMessage.Height) / 2)

        ' Ten seconds, in milliseconds, before the tick fires.
        timTimeout.Interval = 10000
    End Sub

    Private Sub lblMessage_DoubleClick(sender As Object, e As EventArgs) Handles lblMessage.DoubleClick
        Me.Close()
    End Sub

    Private Sub timTimeout_Tick(sender As Object, e As EventArgs) Handles timTimeout.Tick
        MessageBox.Show("イニシャル処理に失敗しました。アプリケーションは誤動作する可能性があります。" + vbLf + "イニシャルを再試行するためにはアプリケーションを再起動してください。", "イニシャル失敗", MessageBoxButtons.OK, MessageBoxIcon.Error)
        ' This ends the whole application, so the user must restart it to retry initialisation.
        Application.Exit()
    End Sub
End Class
