''' <summary>
''' Settings dialog that copies the modCutter and modVideo globals for screen size, server IP and
''' port, URL, video frame rate, compression, playback rates and offline mode into its controls, and
''' writes them back when Apply is pressed. Load fills the controls and then calls KeepData, which
''' stores each control's value in its Tag as a baseline. Quit calls CheckUpdateData to compare the
''' controls against those Tags, and offers to apply before closing. KeyPress handlers limit what
''' can be typed, and the IP boxes rebuild the shared-folder label as the user types.
''' </summary>
Public Class frmEnvironmentGuest

    Private Sub frmEnvironmentGuest_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        SaveFormPosition(Me)
    End Sub

    Private Sub frmEnvironmentGuest_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        RestoreFormPosition(Me)

        ' Every setting is loaded from the module globals as strings, and every control gets a
        ' value before KeepData runs at the end.
        txtScreenX.Text = FX2VC.modCutter.gstrScreenWidth
        txtScreenY.Text = FX2VC.modCutter.gstrScreenHeight
        lblSharedFolder.Text = FX2VC.modCutter.gstrSharedFolder

        'IPアドレス
        Dim strWork() As String = Split(modCutter.gstrIP, ".")
        ' Each assignment to an IP box raises txtIP1_TextChanged, so the label set just above is
        ' replaced by a path built from the IP boxes.
        txtIP1.Text = strWork(0)
        txtIP2.Text = strWork(1)
        txtIP3.Text = strWork(2)
        txtIP4.Text = strWork(3)
        txtPort.Text = FX2VC.modCutter.gstrPort

        txtIpURL.Text = FX2VC.modCutter.gstrIpURL

        txtVideoFramerate.Text = FX2VC.modCutter.gstrVideoFramerate

        txtRevInterval.Text = FX2VC.modCutter.gstrPlayReverseInterval
        txtSlow.Text = FX2VC.modCutter.gstrSlowPlayRate
        txtSuperSlow.Text = FX2VC.modCutter.gstrSuperSlowPlayRate
        txtRev.Text = FX2VC.modCutter.gstrPlayReverseFrame
        txtSlowRev.Text = FX2VC.modCutter.gstrPlaySlowReverseFrame

        '2019/07/14 Starts
        If modCutter.gstrVideoCompression = "no" Then
            rdoUncompressed.Checked = True
        Else
            rdoCompress.Checked = True
        End If

        chkOffline.Checked = modVideo.gbolForceOffline
        '2019/07/14 Ends

        KeepData()

    End Sub

    Private Sub btnQuit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnQuit.Click
        ' When any tracked control differs from its baseline, a Yes/No prompt asks whether to save
        ' first. Yes runs the full Apply path, and the form then closes whichever answer is given.
        If CheckUpdateData() Then
            Dim ans As DialogResult
            ans = MessageBox.Show("データ変更を変更しているようです。登録してから終了しますか？", _
                                  "登録確認", _
                                    MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation)
            If ans = Windows.Forms.DialogResult.Yes Then
                btnApply_Click(sender, e)
            End If
        End If
        Me.Close()
    End Sub

    Private Sub txtIP1_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtIP1.Enter, txtIP2.Enter, txtIP3.Enter, txtIP4.Enter, txtPort.Enter
        ' Selecting all the text on entry lets the typed digits replace the whole field.
        sender.SelectAll()
    End Sub

    Private Sub txtIP1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtIP1.KeyPress, txtIP2.KeyPress, txtIP3.KeyPress, txtIP4.KeyPress, txtPort.KeyPress
        ' Only the digits 0–9 and Backspace get through; every other key press is swallowed.
        If e.KeyChar < "0"c OrElse "9"c < e.KeyChar Then
            If e.KeyChar <> ControlChars.Back Then
                e.Handled = True
            End If
        End If
    End Sub

    Private Sub txtIP1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtIP1.LostFocus, txtIP2.LostFocus, txtIP3.LostFocus, txtIP4.LostFocus, txtPort.LostFocus
        ' Normalises the number on leaving the box, so "007" becomes "7". An empty or non-numeric
        ' box is left as it is.
        If IsNumeric(sender.Text) Then
            sender.Text = CInt(sender.Text).ToString
        End If
    End Sub

    Private Sub btnApply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnApply.Click

        'IPアドレス
        FX2VC.modCutter.gstrIP = txtIP1.Text & "." & txtIP2.Text & "." & txtIP3.Text & "." & txtIP4.Text
        FX2VC.modCutter.gstrPort = txtPort.Text

        ' The shared folder is always derived from the IP just joined, followed by a fixed share
        ' name, so it cannot be set on its own.
        FX2VC.modCutter.gstrSharedFolder = "\\" & FX2VC.modCutter.gstrIP & "\FigureExtremeEx2SQL"

        FX2VC.modCutter.gstrScreenWidth = txtScreenX.Text
        FX2VC.modCutter.gstrScreenHeight = txtScreenY.Text

        FX2VC.modCutter.gstrIpURL = txtIpURL.Text

        FX2VC.modCutter.gstrVideoFramerate = txtVideoFramerate.Text

        '2019/07/14 Starts
        If rdoCompress.Checked Then
            ' Writes only "yes" or "no", which is the pair Load tests for.
            FX2VC.modCutter.gstrVideoCompression = "yes"
        Else
            FX2VC.modCutter.gstrVideoCompression = "no"
        End If

        FX2VC.modCutter.gstrSlowPlayRate = txtSlow.Text
        FX2VC.modCutter.gstrSuperSlowPlayRate = txtSuperSlow.Text
        FX2VC.modCutter.gstrPlayReverseInterval = txtRevInterval.Text
        FX2VC.modCutter.gstrPlayReverseFrame = txtRev.Text
        FX2VC.modCutter.gstrPlaySlowReverseFrame = txtSlowRev.Text

        'オフラインモード　20151127
        FX2VC.modVideo.gbolForceOffline = chkOffline.Checked

        ' Called only after every value has been copied into the globals, so it sees the complete
        ' new settings.
        FX2VC.modCutter.PutSettings()

        ' Resets the baseline so that a later Quit check compares against the values just applied.
        KeepData()

        ' The warning appears on every Apply while uncompressed is selected, not only when the
        ' choice changes.
        If modCutter.gstrVideoCompression = "no" Then
            MessageBox.Show("ビデオの記録モードが非圧縮にセットされました。非圧縮モードはお使いのハードウェアのスペックに強く依存します。非圧縮モードのご使用はすべて自己責任となりますことをご理解ください。", _
                            "非圧縮モード注意事項", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If

        Me.Close()

    End Sub

    ''' <summary>
    ''' Only direct children of the form whose type is exactly TextBox, CheckBox or ComboBox are
    ''' tracked. Controls inside containers and derived types are skipped.
    ''' </summary>
    Private Sub KeepData()
        For Each ctrl As Control In Me.Controls
            If ctrl.GetType.Equals(GetType(TextBox)) Then
                ctrl.Tag = ctrl.Text
            End If
            If ctrl.GetType.Equals(GetType(CheckBox)) Then
                Dim chk As CheckBox = ctrl
                chk.Tag = chk.Checked
            End If
            If ctrl.GetType.Equals(GetType(ComboBox)) Then
                Dim cbo As ComboBox = ctrl
                cbo.Tag = cbo.SelectedItem
            End If
        Next
    End Sub

    Private Function CheckUpdateData() As Boolean
        Dim blnChange As Boolean = False
        For Each ctrl As Control In Me.Controls
            If ctrl.GetType.Equals(GetType(TextBox)) Then
                ' Tag holds the text saved by KeepData, so any edit made since Load or Apply, even
                ' one that is later reverted and then altered, sets the flag.
                If ctrl.Tag <> ctrl.Text Then
                    blnChange = True
                End If
            End If
            If ctrl.GetType.Equals(GetType(CheckBox)) Then
                Dim chk As CheckBox = ctrl
                ' Tag holds the boxed Checked value, which is compared late-bound against the
                ' current state.
                If chk.Tag <> chk.Checked Then
                    blnChange = True
                End If
            End If
            If ctrl.GetType.Equals(GetType(ComboBox)) Then
                Dim cbo As ComboBox = ctrl
                If cbo.Tag <> cbo.SelectedItem Then
                    blnChange = True
                End If
            End If
        Next
        Return blnChange
    End Function


    Private Sub AssignListToComboBox(ByRef Dest As ComboBox, ByRef CRLFString As String, ByRef Indx As Integer, Optional ByRef MaxIndxLimit As Integer = 0)

        ' Replaces the list with one item per CRLF-separated line.
        Dest.Items.Clear()
        Dim L As IList(Of String) = CRLFDelimitedStringToIList(CRLFString)

        For Each T$ In L
            Dest.Items.Add(T$)
        Next

        ' Indx selects only when it lies within 0 to Count-1. For example, with three items, 2
        ' selects the last one and 3 clears the selection to -1.
        If (Indx >= 0) And (Indx < Dest.Items.Count) Then
            Dest.SelectedIndex = Indx
        Else
            Dest.SelectedIndex = -1
        End If

    End Sub

    Private Function CRLFDelimitedStringToIList(ByVal CRLFString As String) As IList(Of String)
        Dim l = New List(Of String)()
        ' A null or empty input gives an empty list. Otherwise "a" CRLF "b" gives two items, and a
        ' trailing CRLF adds an empty last item.
        If Not String.IsNullOrEmpty(CRLFString) Then

            Dim sa = Split(CRLFString, vbCrLf)
            For Each key In sa
                l.Add(key)
            Next
        End If
        Return l
    End Function

    Private Sub cboTitle_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub txtScreenX_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtScreenX.Enter, txtScreenY.Enter
        sender.SelectAll()
    End Sub

    Private Sub txtScreenX_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtScreenX.KeyPress, txtScreenY.KeyPress
        If e.KeyChar < "0"c OrElse "9"c < e.KeyChar Then
            If e.KeyChar <> ControlChars.Back Then
                e.Handled = True
            End If
        End If
    End Sub

    Private Sub txtScreenX_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtScreenX.LostFocus
        ' Writes the global as soon as focus leaves the box, ahead of Apply, so the value is kept
        ' even if the dialog is quit without applying.
        gstrScreenWidth = txtScreenX.Text
    End Sub

    Private Sub txtScreenY_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtScreenY.LostFocus
        gstrScreenHeight = txtScreenY.Text
    End Sub

    Private Sub btnDetectScreenSize_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Fills both boxes from the primary screen's full bounds; KeyPress filtering does not
        ' apply to text set in code.
        txtScreenX.Text = Screen.PrimaryScreen.Bounds.Width.ToString
        txtScreenY.Text = Screen.PrimaryScreen.Bounds.Height.ToString
    End Sub

    Private Sub txtIP1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtIP1.TextChanged, txtIP2.TextChanged, txtIP3.TextChanged, txtIP4.TextChanged
        Dim ret As String = txtIP1.Text & "." & txtIP2.Text & "." & txtIP3.Text & "." & txtIP4.Text
        ' Shows the same path that Apply will store, built from the four boxes as they stand,
        ' including any empty ones.
        lblSharedFolder.Text = "\\" & ret & "\FigureExtremeEx2SQL"
    End Sub

    Private Sub txtSlow_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtSlow.KeyPress
        If e.KeyChar < "0"c Or e.KeyChar > "9"c Then
            ' Also accepts ".", so rates such as 0.5 can be typed; the number of dots is not
            ' checked here.
            If e.KeyChar <> ControlChars.Back And e.KeyChar <> "." Then
                e.Handled = True
            End If
        End If
    End Sub

    Private Sub txtSuperSlow_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtSuperSlow.KeyPress
        If e.KeyChar < "0"c Or e.KeyChar > "9"c Then
            ' Same rule as the slow rate: digits, Backspace and the decimal point.
            If e.KeyChar <> ControlChars.Back And e.KeyChar <> "." Then
                e.Handled = True
            End If
        End If
    End Sub

    Private Sub txtRev_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtRev.KeyPress
        ' Frame counts are whole numbers, so only digits and Backspace are accepted.
        If e.KeyChar < "0"c Or e.KeyChar > "9"c Then
            If e.KeyChar <> ControlChars.Back Then
                e.Handled = True
            End If
        End If
    End Sub

    Private Sub txtSlowRev_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtSlowRev.KeyPress
        ' Whole-number field like txtRev, with no decimal point allowed.
        If e.KeyChar < "0"c Or e.KeyChar > "9"c Then
            If e.KeyChar <> ControlChars.Back Then
                e.Handled = True
            End If
        End If
    End Sub

    Private Sub txtRevInterval_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtRevInterval.KeyPress
        ' The reverse interval also takes digits and Backspace only.
        If e.KeyChar < "0"c Or e.KeyChar > "9"c Then
            If e.KeyChar <> ControlChars.Back Then
                e.Handled = True
            End If
        End If
    End Sub

End Class
