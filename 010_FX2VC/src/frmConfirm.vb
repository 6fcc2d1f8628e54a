Public Class frmConfirm
    'Displays a confirmation message
    'Displays a cancel button


    Public pstrAnswer As String


    Private Sub frmConfirm_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Me.Location = frmMain.Location
        ' Set size before centring, which reads Me.Width and Me.Height.
        Me.Size = frmMain.Size

        lblMessage.left = Me.Width / 2 - lblMessage.width / 2
        lblMessage.top = Me.Height / 2 - lblMessage.height - 100

        btnYes.left = lblMessage.left
        btnYes.top = lblMessage.top + lblMessage.height + btnYes.Height / 2


        btnCancel.left = lblMessage.left + lblMessage.width - btnCancel.width
        btnCancel.top = lblMessage.top + lblMessage.height + btnCancel.height / 2

        ' Centres Reset on the gap between Yes and Cancel; with equal button widths that is the
        ' label's centre.
        btnReset.left = btnYes.left + btnYes.width + (btnCancel.left - (btnYes.left + btnYes.width)) / 2 - btnReset.width / 2
        btnReset.top = btnCancel.top + btnCancel.height + 100

        Me.TopMost = True


    End Sub

    Private Sub btnYes_Click(sender As Object, e As EventArgs) Handles btnYes.Click
        ' Ending the dialog through DialogResult, not Close, keeps the form so the caller can read
        ' pstrAnswer afterwards; Load never clears it. (A bare Hide leaves the calling form
        ' disabled under Mono.)
        pstrAnswer = "yes"
        Me.DialogResult = DialogResult.OK
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.Click
        pstrAnswer = "cancel"
        Me.DialogResult = DialogResult.OK
    End Sub

    Private Sub btnReset_Click(sender As Object, e As EventArgs) Handles btnReset.Click
        pstrAnswer = "reset"
        Me.DialogResult = DialogResult.OK
    End Sub
End Class
