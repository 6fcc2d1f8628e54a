Partial Public Class frmMainPairs
    Inherits System.Windows.Forms.Form

    ' Every element button (jumps, throws, twists, lifts, death spirals, spins, pair spins, pivot,
    ' steps, choreo) shares one handler keyed by its Tag.
    Private Sub frmMainPairs_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        TabControl1.DrawMode = TabDrawMode.OwnerDrawFixed
        WireElementButtons(Me, AddressOf btnElement_Click)
    End Sub

    Private Sub btnElement_Click(sender As Object, e As EventArgs)
        PushElement(sender.Tag.ToString)
        frmMain.btnNext1.Focus()
    End Sub

    ' The tabs are drawn as on the dance form.
    Private Sub TabControl1_DrawItem(sender As Object, e As DrawItemEventArgs) Handles TabControl1.DrawItem
        frmMainDance.TabControl1_DrawItem(sender, e)
    End Sub
End Class
