''' <summary>
''' Lets the user edit connection and playback settings that live in shared global strings, loading
''' them into the controls on Load and writing them back, then persisting them through
''' WriteSettings, on Apply or on a confirmed Quit. KeepData records each tracked control's current
''' value in its Tag, and CheckUpdateData compares the controls against those records to detect
''' unsaved edits. KeepData must therefore run after every load and every save. The IP address is
''' split across four digit-only boxes, and the shared-folder label is rebuilt from them as they
''' change.
''' </summary>
Public Class frmEnvironmentGuest
    Private Sub frmEnvironment_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        SaveFormPosition(Me)
    End Sub

    Private Sub frmEnvironment_Load(sender As Object, e As EventArgs) Handles Me.Load
        Dim strIP() As String

        RestoreFormPosition(Me)

        lblSharedFolder.Text = gstrSharedFolder
        ' gstrIP is expected to hold four dot-separated parts, since indexes 0 to 3 are read
        ' directly.
        strIP = Split(gstrIP, ".")
        txtIP1.Text = strIP(0)
        txtIP2.Text = strIP(1)
        txtIP3.Text = strIP(2)
        txtIP4.Text = strIP(3)
        txtPort.Text = gstrPort
        txtIpURL.Text = gstrIpURL
        txtSlow.Text = gstrSlowPlayRate
        txtSuperSlow.Text = gstrSuperSlowPlayRate
        txtRev.Text = gstrPlayReverseFrame
        txtSlowRev.Text = gstrPlaySlowReverseFrame
        txtX3Rev.Text = gstrPlayX3ReverseFrame

        ' Any value other than "no", including an empty string, selects the compressed option.
        If gstrVideoCompression = "no" Then
            rdoUncompressed.Checked = True
        Else
            rdoCompress.Checked = True
        End If

        If gstrWaltzJumpEnabled = "yes" Then
            chkUseWaltzJump.Checked = True
        Else
            chkUseWaltzJump.Checked = False
        End If

        If gstrUsingQuit = "yes" Then
            chkUseQuitButton.Checked = True
        Else
            chkUseQuitButton.Checked = False
        End If

        ' The snapshot is taken only after every control is filled, so the loaded values do not
        ' count as edits.
        KeepData()
    End Sub

    Private Sub btnQuit_Click(sender As Object, e As EventArgs) Handles btnQuit.Click
        If CheckUpdateData() = True Then
            ' Yes saves and then closes, No falls through and closes without saving, and Cancel
            ' returns and leaves the form open.
            Select Case MessageBox.Show("データ変更が変更されていますが登録されていません。データを登録しますか？", "データ登録確認", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button1)
                Case DialogResult.Yes
                    WriteData()
                Case DialogResult.Cancel
                    Return
            End Select
        End If
        Me.Close()
    End Sub

    Private Sub txtIP1_Enter(sender As Object, e As EventArgs) Handles txtIP1.Enter, txtIP2.Enter, txtIP3.Enter, txtIP4.Enter, txtPort.Enter
        sender.SelectAll()
    End Sub

    Private Sub txtIP1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtIP1.KeyPress, txtIP2.KeyPress, txtIP3.KeyPress, txtIP4.KeyPress, txtPort.KeyPress
        ' Only the digits 0 to 9 and Backspace (ChrW(8)) get through; every other typed key is
        ' swallowed.
        If (e.KeyChar < "0"c OrElse "9"c < e.KeyChar) AndAlso e.KeyChar <> ChrW(8) Then
            e.Handled = True
        End If
    End Sub

    Private Sub txtIP1_LostFocus(sender As Object, e As EventArgs) Handles txtIP1.LostFocus, txtIP2.LostFocus, txtIP3.LostFocus, txtIP4.LostFocus, txtPort.LostFocus
        ' Strips leading zeros, so "007" becomes "7"; empty or non-numeric text is left unchanged.
        If IsNumeric(sender.Text) Then
            sender.Text = CInt(sender.Text).ToString         'Convert to Integer remove zero's
        End If
    End Sub

    Private Sub btnApply_Click(sender As Object, e As EventArgs) Handles btnApply.Click
        WriteData()
        Me.Close()
    End Sub

    Private Sub WriteData()
        gstrIP = txtIP1.Text & "." & txtIP2.Text & "." & txtIP3.Text & "." & txtIP4.Text
        gstrPort = txtPort.Text
        gstrSharedFolder = "\\" & gstrIP & "\" & "FigureExtremeEx2SQL"

        If chkUseWaltzJump.Checked Then
            gstrWaltzJumpEnabled = "yes"
        Else
            gstrWaltzJumpEnabled = "no"
        End If

        If chkUseQuitButton.Checked Then
            gstrUsingQuit = "yes"
        Else
            gstrUsingQuit = "no"
        End If

        gstrIpURL = txtIpURL.Text
        gstrSlowPlayRate = txtSlow.Text
        gstrSuperSlowPlayRate = txtSuperSlow.Text
        gstrPlayReverseFrame = txtRev.Text
        gstrPlaySlowReverseFrame = txtSlowRev.Text
        gstrPlayX3ReverseFrame = txtX3Rev.Text

        If rdoCompress.Checked = True Then
            gstrVideoCompression = "yes"
        Else
            gstrVideoCompression = "no"
        End If

        ' KeepData runs after this, so CheckUpdateData reports False until the next edit.
        WriteSettings()

        KeepData()
    End Sub

    Private Sub KeepData()

        ' Only the form's direct children are scanned; controls nested inside containers are not
        ' recorded.
        For Each ctl As Control In Me.Controls
            ' Exact TextBox and CheckBox types in Me.Controls are tracked here; the compression
            ' radio choice is tracked separately below.
            If ctl.GetType.Equals(GetType(TextBox)) Then ctl.Tag = ctl.Text
            If ctl.GetType.Equals(GetType(CheckBox)) Then ctl.Tag = DirectCast(ctl, CheckBox).Checked
        Next
        ' CheckUpdateData compares this Tag with the current state to notice a change of
        ' compression choice.
        rdoCompress.Tag = rdoCompress.Checked

    End Sub

    Private Function CheckUpdateData() As Boolean

        CheckUpdateData = False
        For Each ctl As Control In Me.Controls
            If ctl.GetType.Equals(GetType(TextBox)) Then
                ' Any single difference sets the result to True, and the rest of the loop cannot
                ' turn it back to False.
                If ctl.Tag <> ctl.Text Then CheckUpdateData = True
            End If
            If ctl.GetType.Equals(GetType(CheckBox)) Then
                If ctl.Tag <> DirectCast(ctl, CheckBox).Checked Then CheckUpdateData = True
            End If
        Next
        If rdoCompress.Tag <> rdoCompress.Checked Then CheckUpdateData = True

    End Function

    ''' <summary>
    ''' Fills Dest with one item per CRLF-separated line and then selects Indx only when it is in
    ''' range; for example, Indx 5 with three items clears the selection to -1.
    ''' </summary>
    Private Sub AssignListToComboBox(ByRef Dest As ComboBox, ByRef CRLFString As String, ByRef Indx As Integer, Optional ByRef MaxIndxLimit As Integer = 0)

        Dest.Items.Clear()

        Dim oList As IList(Of String) = CRLFDelimitedStringToIList(CRLFString)
        For Each item As String In oList
            Dest.Items.Add(item)
        Next

        If Indx >= 0 And Indx < Dest.Items.Count Then
            Dest.SelectedIndex = Indx
        Else
            Dest.SelectedIndex = -1
        End If
    End Sub

    Private Function CRLFDelimitedStringToIList(ByVal CRLFString As String) As IList(Of String)
        Dim oList As IList(Of String) = New List(Of String)
        ' Null or empty input gives an empty list, while other input keeps empty pieces, so "a"
        ' CRLF CRLF "b" yields "a", "", "b".
        If Not String.IsNullOrEmpty(CRLFString) Then
            Dim items As String() = Split(CRLFString, vbCrLf)
            For Each item As String In items
                oList.Add(item)
            Next
        End If
        Return oList
    End Function

    Private Sub txtIP1_TextChanged(sender As Object, e As EventArgs) Handles txtIP1.TextChanged, txtIP2.TextChanged, txtIP3.TextChanged, txtIP4.TextChanged
        ' This is only a preview; the globals stay unchanged until WriteData runs.
        Dim varIP As String = txtIP1.Text & "." & txtIP2.Text & "." & txtIP3.Text & "." & txtIP4.Text
        Dim strSharedFolder As String = "\\" & varIP & "\" & "FigureExtremeEx2SQL"
        lblSharedFolder.Text = strSharedFolder
    End Sub
End Class
