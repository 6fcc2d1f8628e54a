Partial Public Class frmMainPairs
    Inherits System.Windows.Forms.Form

    ' Every element button (jumps, throws, twists, lifts, death spirals, spins, pair spins, pivot,
    ' steps, choreo) shares one handler keyed by its Tag. The Twists page is created by the
    ' designer but was never put into the tab control.
    Private Sub frmMainPairs_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        TabControl1.DrawMode = TabDrawMode.OwnerDrawFixed
        If Not TabControl1.TabPages.Contains(TabPage6) Then TabControl1.TabPages.Add(TabPage6)
        WireElementButtons(Me, AddressOf btnElement_Click)
    End Sub

    Private Sub btnElement_Click(sender As Object, e As EventArgs)
        PushElement(sender.Tag.ToString)
        frmMain.btnNext1.Focus()
    End Sub

    Private Sub TabControl1_DrawItem(sender As Object, e As DrawItemEventArgs) Handles TabControl1.DrawItem
        DrawTabItem(sender, e)
    End Sub
End Class
