''' <summary>
''' Settings dialog that loads application-wide g-prefixed globals into its controls, lets the user
''' edit them, and writes them back on Apply before calling PutSettings. Load ends with KeepData,
''' which stores each direct child control's value in its Tag. CheckUpdateData later compares
''' against those Tags so Quit can offer to apply unsaved edits. Several fields depend on gstrUser
''' matching one hard-coded user value: for other users the title, backup IP and language controls
''' are disabled or hidden, and the backup IP is left blank. The language and screen-size handlers
''' write their globals immediately, outside Apply.
''' </summary>
Public Class frmEnvironment
	Private Sub frmEnvironment_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
		' Saves the window position on every close path (Quit, Apply or the title-bar button),
		' matching the restore done in Load.
		Call modRegistry.SaveFormPosition(Me)
	End Sub
	Private Sub frmEnvironment_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
		'位置を復元
		Call modRegistry.RestoreFormPosition(Me)

		cboTitle.SelectedItem = gstrVCName
		' Only the hard-coded user value may change the title, the backup IP and the language;
		' everyone else sees them locked or hidden.
		If Not (gstrUser = "service@0000") Then
			cboTitle.Enabled = False
			lblBackupIP.Visible = False
			txtIP11.Enabled = False
			txtIP12.Enabled = False
			txtIP13.Enabled = False
			txtIP14.Enabled = False
			lblLanguage.Visible = False
			cboLanguage.Visible = False
		End If
		txtScreenX.Text = gstrScreenWidth
		txtScreenY.Text = gstrScreenHeight

		lblSharedFolder.Text = gstrSharedFolder

		Dim ipAdr() As String
		' gstrIP must hold at least four dot-separated parts, or the indexing below throws; any
		' parts after the fourth are ignored.
		ipAdr = Split(gstrIP, ".")
		txtIP1.Text = ipAdr(0)
		txtIP2.Text = ipAdr(1)
		txtIP3.Text = ipAdr(2)
		txtIP4.Text = ipAdr(3)
		' For other users the backup IP boxes stay empty, so the snapshot in KeepData records them
		' as blank.
		If Not (gstrUser = "service@0000") Then
			txtIP11.Text = ""
			txtIP12.Text = ""
			txtIP13.Text = ""
			txtIP14.Text = ""
		Else
			ipAdr = Split(gstrIP2, ".")
			txtIP11.Text = ipAdr(0)
			txtIP12.Text = ipAdr(1)
			txtIP13.Text = ipAdr(2)
			txtIP14.Text = ipAdr(3)
		End If


		txtPort.Text = gstrPort
		txtIpURL.Text = gstrIpURL
		txtVideoFramerate.Text = gstrVideoFramerate

		cboLanguage.SelectedItem = gstrLang
		Dim i As Integer
		cboTimeShiftForDoIn.Items.Clear()
		' Builds 101 entries from "+5.0" down to "-5.0" in 0.1 steps; the third format section
		' prints zero as "0.0". For example, i = -3 gives -0.3, shown as "-0.3".
		For i = 50 To -50 Step -1
			cboTimeShiftForDoIn.Items.Add(Format(i / 10, "+0.0;-0.0;0.0"))
			cboTimeShiftForDoOut.Items.Add(Format(i / 10, "+0.0;-0.0;0.0"))
			cboTimeShiftForJsIn.Items.Add(Format(i / 10, "+0.0;-0.0;0.0"))
			cboTimeShiftForJsOut.Items.Add(Format(i / 10, "+0.0;-0.0;0.0"))
		Next
		' The stored strings must match an entry's text exactly, such as "+1.5", to be selected.
		cboTimeShiftForDoIn.SelectedItem = gstrTimeShiftForDoTrimIn
		cboTimeShiftForDoOut.SelectedItem = gstrTimeShiftForDoTrimOut
		cboTimeShiftForJsIn.SelectedItem = gstrTimeShiftForJsTrimIn
		cboTimeShiftForJsOut.SelectedItem = gstrTimeShiftForJsTrimOut

		txtRevInterval.Text = gstrPlayReverseInterval
		txtSlow.Text = gstrSlowPlayRate
		txtSuperSlow.Text = gstrSuperSlowPlayRate
		txtRev.Text = gstrPlayReverseFrame
		txtSlowRev.Text = gstrPlaySlowReverseFrame
		txtDoFolder.Text = gstrDoVideoFolder
		chkPlayTestVideo.Checked = gbolTestPlayVideo

		' Must run last, after every control is filled, so that the Tags hold the loaded values
		' and not the designer defaults.
		Call KeepData()
	End Sub

	Private Sub btnQuit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnQuit.Click
		' If anything differs from the snapshot, Yes applies the edits, and Apply closes the form
		' itself; No discards them.
		If CheckUpdateData() = True Then
			Dim ret As DialogResult = MessageBox.Show("データ変更を変更しているようです。登録してから終了しますか？", "登録確認", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation)
			If ret = Windows.Forms.DialogResult.Yes Then
				btnApply_Click(sender, e)
			Else
				'do nothing
			End If
		End If
		Me.Close()
	End Sub

	Private Sub txtIP1_Enter(ByVal sender As Object, ByVal e As EventArgs) Handles txtIP4.Enter, txtIP3.Enter, txtIP2.Enter, txtIP1.Enter, txtPort.Enter
		sender.SelectAll()
	End Sub

	Private Sub txtIP1_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles txtPort.KeyPress, txtIP4.KeyPress, txtIP3.KeyPress, txtIP2.KeyPress, txtIP1.KeyPress
		' Lets through only the digits 0 to 9 and Backspace; every other keystroke is swallowed.
		If (e.KeyChar < "0"c OrElse "9"c < e.KeyChar) AndAlso e.KeyChar <> ControlChars.Back Then
			e.Handled = True
		End If
	End Sub

	Private Sub txtIP1_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles txtPort.LostFocus, txtIP4.LostFocus, txtIP3.LostFocus, txtIP2.LostFocus, txtIP1.LostFocus
		' Normalises the text by prefixing "0" and converting it: "007" becomes "7", and an empty
		' box becomes "0". Digit runs beyond the Integer range raise an overflow.
		sender.Text = CInt("0" & sender.Text).ToString
	End Sub

	Private Sub btnApply_Click(sender As System.Object, e As System.EventArgs) Handles btnApply.Click
		gstrVCName = cboTitle.Text
		gstrIP = txtIP1.Text & "." & txtIP2.Text & "." & txtIP3.Text & "." & txtIP4.Text
		' The backup IP is taken from the boxes only for the privileged user; for everyone else
		' gstrIP2 keeps its current value.
		If gstrUser = "service@0000" Then gstrIP2 = txtIP11.Text & "." & txtIP12.Text & "." & txtIP13.Text & "." & txtIP14.Text
		gstrPort = txtPort.Text

		' Rebuilds the share path from the new IP, so a.b.c.d gives "\\a.b.c.d\" followed by the
		' fixed share name.
		gstrSharedFolder = "\\" & gstrIP & "\" & "FigureExtremeEx2SQL"

		gstrScreenWidth = txtScreenX.Text
		gstrScreenHeight = txtScreenY.Text

		gstrIpURL = txtIpURL.Text
		gstrVideoFramerate = txtVideoFramerate.Text

		gstrLang = cboLanguage.SelectedItem

		gstrTimeShiftForDoTrimIn = cboTimeShiftForDoIn.SelectedItem
		gstrTimeShiftForDoTrimOut = cboTimeShiftForDoOut.SelectedItem
		gstrTimeShiftForJsTrimIn = cboTimeShiftForJsIn.SelectedItem
		gstrTimeShiftForJsTrimOut = cboTimeShiftForJsOut.SelectedItem

		gstrSlowPlayRate = txtSlow.Text
		gstrSuperSlowPlayRate = txtSuperSlow.Text
		gstrPlayReverseInterval = txtRevInterval.Text
		gstrPlayReverseFrame = txtRev.Text
		gstrPlaySlowReverseFrame = txtSlowRev.Text

		gstrDoVideoFolder = txtDoFolder.Text.Trim
		gbolTestPlayVideo = chkPlayTestVideo.Checked

		' Runs after every global above has been assigned, so PutSettings sees the new values.
		Call PutSettings()

		' Refreshes the snapshot so that the form counts as unchanged after applying.
		Call KeepData()
		Me.Close()
	End Sub

	Private Sub KeepData()
		Dim ctl As Control
		' Only direct children of the form are visited; controls nested in containers are not
		' recorded.
		For Each ctl In Me.Controls
			If ctl.GetType.Equals(GetType(TextBox)) Then
				ctl.Tag = ctl.Text
			End If
			If ctl.GetType.Equals(GetType(CheckBox)) Then
				ctl.Tag = CType(ctl, CheckBox).Checked
			End If
			If ctl.GetType.Equals(GetType(ComboBox)) Then
				ctl.Tag = CType(ctl, ComboBox).SelectedItem
			End If
			If ctl.GetType.Equals(GetType(RadioButton)) Then
				ctl.Tag = CType(ctl, RadioButton).Checked
			End If
		Next
	End Sub

	''' <summary>
	''' Returns True if any TextBox, CheckBox or ComboBox among the direct children differs from the
	''' value KeepData stored in its Tag. RadioButton Tags are not compared here.
	''' </summary>
	Private Function CheckUpdateData() As Boolean
		Dim ctl As Control
		Dim ret As Boolean = False
		For Each ctl In Me.Controls
			If ctl.GetType.Equals(GetType(TextBox)) Then
				If ctl.Tag <> ctl.Text Then
					ret = True
				End If
			End If
			If ctl.GetType.Equals(GetType(CheckBox)) Then
				If ctl.Tag <> CType(ctl, CheckBox).Checked Then
					ret = True
				End If
			End If
			If ctl.GetType.Equals(GetType(ComboBox)) Then
				If ctl.Tag <> CType(ctl, ComboBox).SelectedItem Then
					ret = True
				End If
			End If
		Next
		Return ret
	End Function

	''' <summary>
	''' Fills Dest with one item per CRLF-separated line and selects Indx only if it is in range.
	''' For example, "a" CRLF "b" with Indx 2 gives two items and no selection.
	''' </summary>
	Private Sub AssignListToComboBox(ByRef Dest As ComboBox, ByRef CRLFString As String, ByRef Indx As Integer, Optional ByRef MaxIndxLimit As Integer = 0)
		Dest.Items.Clear()
		Dim ilst As IList(Of String) = CRLFDelimitedStringToIList(CRLFString)
		Dim strItem As String
		For Each strItem In ilst
			Dest.Items.Add(strItem)
		Next
		If Indx >= 0 And Indx < Dest.Items.Count Then
			Dest.SelectedIndex = Indx
		Else
			Dest.SelectedIndex = -1
		End If
	End Sub

	''' <summary>
	''' Returns an empty list for Nothing or an empty string; a trailing CRLF yields a final empty
	''' item.
	''' </summary>
	Private Function CRLFDelimitedStringToIList(ByVal CRLFString As String) As IList(Of String)
		Dim lst As IList(Of String) = New List(Of String)
		If String.IsNullOrEmpty(CRLFString) = False Then
			Dim strArray As String() = Split(CRLFString, vbCrLf)
			Dim str As String
			For Each str In strArray
				lst.Add(str)
			Next
		End If
		Return lst
	End Function

	Private Sub cboTitle_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboTitle.SelectedIndexChanged

	End Sub

	Private Sub cboLanguage_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboLanguage.SelectedIndexChanged
		' Writes the language global as soon as the selection changes, including when Load sets
		' it, without waiting for Apply.
		gstrLang = cboLanguage.SelectedItem
	End Sub

	Private Sub txtScreenX_Enter(ByVal sender As Object, ByVal e As EventArgs) Handles txtScreenY.Enter, txtScreenX.Enter
		sender.SelectAll()
	End Sub

	Private Sub txtScreenX_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles txtScreenY.KeyPress, txtScreenX.KeyPress
		If (e.KeyChar < "0"c OrElse "9"c < e.KeyChar) AndAlso e.KeyChar <> ControlChars.Back Then
			e.Handled = True
		End If
	End Sub

	Private Sub txtScreenX_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles txtScreenX.LostFocus
		' Updates the width global as soon as the box loses focus, without waiting for Apply; the
		' height handler below does the same.
		gstrScreenWidth = txtScreenX.Text
	End Sub

	Private Sub txtScreenY_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles txtScreenY.LostFocus
		gstrScreenHeight = txtScreenY.Text
	End Sub

	Private Sub btnDetectScreenSize_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDetectScreenSize.Click
		' Only fills the boxes from the primary screen's bounds; the globals change on LostFocus
		' or Apply.
		txtScreenX.Text = Screen.PrimaryScreen.Bounds.Width.ToString
		txtScreenY.Text = Screen.PrimaryScreen.Bounds.Height.ToString
	End Sub

	Private Sub txtIP1_TextChanged(sender As Object, e As EventArgs) Handles txtIP1.TextChanged, txtIP2.TextChanged, txtIP3.TextChanged, txtIP4.TextChanged
		' Previews the share path that Apply will build from the same four boxes; it also fires
		' while Load fills them.
		Dim sharedfolderip As String = txtIP1.Text & "." & txtIP2.Text & "." & txtIP3.Text & "." & txtIP4.Text
		lblSharedFolder.Text = "\\" & sharedfolderip & "\" & "FigureExtremeEx2SQL"
	End Sub

	Private Sub txtSlow_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles txtSlow.KeyPress
		' Allows digits, Backspace and the decimal point, so fractional rates can be typed.
		If (e.KeyChar < "0"c Or e.KeyChar > "9"c) And Not (e.KeyChar = vbBack) And Not (e.KeyChar = ".") Then
			e.Handled = True
		End If
	End Sub

	Private Sub txtSuperSlow_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles txtSuperSlow.KeyPress
		If (e.KeyChar < "0"c Or e.KeyChar > "9"c) And Not (e.KeyChar = vbBack) And Not (e.KeyChar = ".") Then
			e.Handled = True
		End If
	End Sub

	Private Sub txtRev_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles txtRev.KeyPress
		' Integer-only field: digits and Backspace, with no decimal point.
		If (e.KeyChar < "0"c Or e.KeyChar > "9"c) And Not (e.KeyChar = vbBack) Then
			e.Handled = True
		End If
	End Sub

	Private Sub txtSlowRev_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles txtSlowRev.KeyPress
		If (e.KeyChar < "0"c Or e.KeyChar > "9"c) And Not (e.KeyChar = vbBack) Then
			e.Handled = True
		End If
	End Sub

	Private Sub txtRevInterval_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtRevInterval.KeyPress
		If (e.KeyChar < "0"c Or e.KeyChar > "9"c) And Not (e.KeyChar = vbBack) Then
			e.Handled = True
		End If
	End Sub

	Private Sub btnCheck_Click(sender As Object, e As EventArgs) Handles btnCheck.Click
		' Opens Explorer on the untrimmed box text, whereas Apply stores the trimmed text.
		Process.Start("EXPLORER.EXE", txtDoFolder.Text)
	End Sub
End Class
