''' <summary>
''' 環境設定: edits the settings that modJS reads from the registry (server address and port,
''' language, video stream and folder, logging, NTP and the second-half banner) and saves them
''' with WriteConfig.
''' </summary>
Public Class frmEnvironment

    Private Sub frmEnvironment_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        gLogger.WriteAppLog("Environment screan is loading.", gclsInitRS.IdentificationCode)
        AddRow("RS IP Address", txtIP)
        AddRow("RS Port", txtPort)
        AddRow("Language", cmbLanguage)
        AddRow("Video Stream Path", txtVideoStreamPath)
        AddRow("Video Folder", txtVideoFolder)
        AddRow("Logging Days", txtLoggingDay)
        AddRow("Debug Log", chkDebugLog)
        AddRow("Sync NTP", chkSyncNTP)
        AddRow("2nd Half", chkSecondHalf)
        AddRow("2nd Half Text", txtSecondHalfText)
        AddRow("2nd Half Font Size", txtSecondHalfFontSize)
        AddRow("2nd Half View Time (s)", txtSecondHalfViewTime)
        AddRow("2nd Half Interval (ms)", txtSecondHalfInterval)
        AddRow("2nd Half Fore Color", txtSecondHalfForeColor)
        AddRow("2nd Half Back Color", txtSecondHalfBackColor)

        txtIP.Text = gstrIP
        txtPort.Text = gstrPort
        cmbLanguage.SelectedItem = If(gstrSelectLanguage = ENGLISH, ENGLISH, JAPANESE)
        txtVideoStreamPath.Text = gstrVideoStreamPath
        txtVideoFolder.Text = gstrVs1SharedFolder
        txtLoggingDay.Text = gstrLoggingDay
        chkDebugLog.Checked = (gstrDebugLog = "true")
        chkSyncNTP.Checked = (gstrSyncNTP = "true")
        chkSecondHalf.Checked = (gstrSecondHalf = "true")
        txtSecondHalfText.Text = gstrSecondHalfText
        txtSecondHalfFontSize.Text = gstrSecondHalfFontSize
        txtSecondHalfViewTime.Text = gstrSecondHalfViewTime
        txtSecondHalfInterval.Text = gstrSecondHalfInterval
        txtSecondHalfForeColor.Text = gstrSecondHalfForeColorHtml
        txtSecondHalfBackColor.Text = gstrSecondHalfBackColorHtml
    End Sub

    Private Sub AddRow(ByVal strTitle As String, ByVal ctrl As Control)
        ctrl.Dock = DockStyle.Fill
        tblSettings.Controls.Add(New Label With {.Text = strTitle, .Dock = DockStyle.Fill, .TextAlign = ContentAlignment.MiddleLeft})
        tblSettings.Controls.Add(ctrl)
    End Sub

    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        gLogger.WriteOpeLog("Click OK on Environment screan.", gclsInitRS.IdentificationCode)
        Dim intPort As Integer
        If Not Integer.TryParse(txtPort.Text.Trim, intPort) OrElse intPort <= 0 OrElse intPort > 65535 Then
            MessageBox.Show("ポート番号が正しくありません。", "環境設定", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        End If
        gstrIP = txtIP.Text.Trim
        gstrPort = intPort.ToString
        gstrSelectLanguage = CStr(cmbLanguage.SelectedItem)
        gstrVideoStreamPath = txtVideoStreamPath.Text.Trim
        gstrVs1SharedFolder = txtVideoFolder.Text.Trim
        gstrLoggingDay = txtLoggingDay.Text.Trim
        gstrDebugLog = If(chkDebugLog.Checked, "true", "false")
        gstrSyncNTP = If(chkSyncNTP.Checked, "true", "false")
        gstrSecondHalf = If(chkSecondHalf.Checked, "true", "false")
        gstrSecondHalfText = txtSecondHalfText.Text
        gstrSecondHalfFontSize = txtSecondHalfFontSize.Text.Trim
        gstrSecondHalfViewTime = txtSecondHalfViewTime.Text.Trim
        gstrSecondHalfInterval = txtSecondHalfInterval.Text.Trim
        gstrSecondHalfForeColorHtml = txtSecondHalfForeColor.Text.Trim
        gstrSecondHalfBackColorHtml = txtSecondHalfBackColor.Text.Trim
        WriteConfig()
        gclsColors.SecondHalfForeColorHtml = gstrSecondHalfForeColorHtml
        gclsColors.SecondHalfBackColorHtml = gstrSecondHalfBackColorHtml
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

End Class
