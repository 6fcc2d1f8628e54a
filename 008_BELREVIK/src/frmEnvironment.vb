''' <summary>
''' 環境設定: edits the settings that modJS reads from the registry and that outside maintenance
''' mode keeps (server address and port, language, video stream and folder), and saves them with
''' WriteConfig.
''' </summary>
Public Class frmEnvironment

    Public Sub New()
        InitializeComponent()
        ' AddRow puts a label and then its control into tblSettings, which fills its cells in
        ' sequence, so the order of these calls is the order of the rows.
        AddRow("RS IP Address", txtIP)
        AddRow("RS Port", txtPort)
        AddRow("Language", cmbLanguage)
        AddRow("Video Stream Path", txtVideoStreamPath)
        AddRow("Video Folder", txtVideoFolder)
    End Sub

    Private Sub frmEnvironment_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        gLogger.WriteAppLog("Environment screan is loading.", gclsInitRS.IdentificationCode)
        txtIP.Text = gstrIP
        txtPort.Text = gstrPort
        ' Any stored language other than ENGLISH is shown as JAPANESE.
        cmbLanguage.SelectedItem = If(gstrSelectLanguage = ENGLISH, ENGLISH, JAPANESE)
        txtVideoStreamPath.Text = gstrVideoStreamPath
        txtVideoFolder.Text = gstrVs1SharedFolder
    End Sub

    Private Sub AddRow(ByVal strTitle As String, ByVal ctrl As Control)
        ctrl.Dock = DockStyle.Fill
        tblSettings.Controls.Add(New Label With {.Text = strTitle, .Dock = DockStyle.Fill, .TextAlign = ContentAlignment.MiddleLeft})
        tblSettings.Controls.Add(ctrl)
    End Sub

    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        gLogger.WriteOpeLog("Click OK on Environment screan.", gclsInitRS.IdentificationCode)
        Dim intPort As Integer
        ' The port must parse as an integer from 1 to 65535. Otherwise the error is shown, no
        ' global changes and the dialog stays open.
        If Not Integer.TryParse(txtPort.Text.Trim, intPort) OrElse intPort <= 0 OrElse intPort > 65535 Then
            MessageBox.Show("ポート番号が正しくありません。", "環境設定", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        End If
        gstrIP = txtIP.Text.Trim
        ' The port is stored in parsed form, so " 080 " is saved as "80".
        gstrPort = intPort.ToString
        gstrSelectLanguage = CStr(cmbLanguage.SelectedItem)
        gstrVideoStreamPath = txtVideoStreamPath.Text.Trim
        gstrVs1SharedFolder = txtVideoFolder.Text.Trim
        ' WriteConfig runs only after every global has taken its new value, so the values it saves
        ' are the new ones.
        WriteConfig()
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

End Class
