''' <summary>
''' Startup splash form that copies frmMain's size and position and centres its message label. When
''' timTimeout fires, it shows an initialization-failure error, logs a warning and ends the
''' application. Clicking the label closes the form instead.
''' </summary>
Public Class frmInitial

    Private Sub frmInitial_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed

    End Sub

    Private Sub frmInitial_Load(sender As Object, e As EventArgs) Handles Me.Load
        gLogger.WriteAppLog("Initializing screan is loading.", gclsInitRS.IdentificationCode)
        Me.Width = frmMain.Width
        Me.Height = frmMain.Height
        Me.Location = New Point(frmMain.Location.X, frmMain.Location.Y)
        ' The / operator yields a Double, which is rounded when assigned. For example, a width of
        ' 800 and a label width of 301 give 249.5, which rounds to 250.
        lblMessage.Left = (Me.Width - lblMessage.Width) / 2
        lblMessage.Top = (Me.Height - lblMessage.Height) / 2
        ' This only sets a 10-second limit; the timer itself is started elsewhere.
        timTimeout.Interval = 10000

    End Sub

    Private Sub lblMessage_Click(sender As Object, e As EventArgs) Handles lblMessage.Click
        gLogger.WriteOpeLog("Click Message on Initializing screan.", gclsInitRS.IdentificationCode)
        Me.Close()
    End Sub

    Private Sub timTimeout_Tick(sender As Object, e As EventArgs) Handles timTimeout.Tick

        ' The timer is stopped before the modal box so it cannot fire again and stack more dialogs
        ' while the user reads the error.
        timTimeout.Enabled = False

        MessageBox.Show("イニシャル処理に失敗しました。アプリケーションは誤動作する可能性があります。" + vbLf _
                        + "イニシャルを再試行するためにはアプリケーションを再起動してください。", "イニシャル失敗", MessageBoxButtons.OK, MessageBoxIcon.Error)

        gLogger.WriteWarnLog("Over the time limit of Initializing.", gclsInitRS.IdentificationCode)

        Application.Exit()

    End Sub

End Class
