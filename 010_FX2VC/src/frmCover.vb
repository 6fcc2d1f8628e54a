''' <summary>
''' Cover screen that RS lays over a station (FrRsToAllCover:&lt;mode&gt;:&lt;text&gt;...): it fills the
''' screen and shows the text of the command; "off" closes it. Used by 007 and 010.
''' </summary>
Public Class frmCover
    Inherits System.Windows.Forms.Form

    Friend WithEvents lblStatus As System.Windows.Forms.Label

    Public Sub New()
        lblStatus = New Label With {.Dock = DockStyle.Fill, .ForeColor = Color.White, .Font = New Font("Arial", 36, FontStyle.Bold), .TextAlign = ContentAlignment.MiddleCenter}
        Controls.Add(lblStatus)
        BackColor = Color.Black
        FormBorderStyle = FormBorderStyle.None
        StartPosition = FormStartPosition.Manual
        Bounds = Screen.PrimaryScreen.Bounds
        TopMost = True
        ShowInTaskbar = False
        Name = "frmCover"
        Text = "Cover"
    End Sub

    ''' <summary>Shows the command's text: the fields after the mode, one a line (else the mode itself).</summary>
    Public Sub DispStatus(ByVal strCommands() As String)
        If strCommands.Length > 2 Then
            lblStatus.Text = String.Join(vbLf, strCommands, 2, strCommands.Length - 2)
        ElseIf strCommands.Length > 1 Then
            lblStatus.Text = strCommands(1)
        End If
        lblStatus.Refresh()
    End Sub
End Class
