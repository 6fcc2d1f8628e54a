' Part of the form class, adding a FormClosed handler with an empty body.
Partial Public Class frmMainDance
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Calling this has no effect, since its body is empty.
    ''' </summary>
    Private Sub frmMain_FormClosed(sender As Object, e As FormClosedEventArgs)


    End Sub
End Class
