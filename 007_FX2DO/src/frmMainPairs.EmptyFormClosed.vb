Partial Public Class frmMainPairs
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Has an empty body, so calling it has no effect when the form closes.
    ''' </summary>
    Private Sub frmMain_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs)

    End Sub

End Class
