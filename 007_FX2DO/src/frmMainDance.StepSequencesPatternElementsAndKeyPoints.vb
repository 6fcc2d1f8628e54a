Partial Public Class frmMainDance
    Inherits System.Windows.Forms.Form

    ' Step sequences: the button's Tag is the element, as for the spins.
    Private Sub btnStep_Click(sender As Object, e As EventArgs) Handles btnStep_Mid.Click, btnStep_Dia.Click, btnStep_Cir.Click, btnStep_Ser.Click, btnStep_Par.Click
        CheckPushedNext(sender.Tag.ToString())
        frmMain.txtElement.Text = sender.Tag.ToString
        HighLightElement(StripDance(sender.Tag.ToString))
    End Sub

    Private Sub btnStep_Mid_Click(sender As Object, e As EventArgs)
        btnStep_Click(sender, e)
    End Sub
    Private Sub btnStep_Dia_Click(sender As Object, e As EventArgs)
        btnStep_Click(sender, e)
    End Sub
    Private Sub btnStep_Cir_Click(sender As Object, e As EventArgs)
        btnStep_Click(sender, e)
    End Sub
    Private Sub btnStep_Ser_Click(sender As Object, e As EventArgs)
        btnStep_Click(sender, e)
    End Sub
    Private Sub btnStep_Par_Click(sender As Object, e As EventArgs)
        btnStep_Click(sender, e)
    End Sub

    ' Pattern dance elements: the panel's Tag (1TR/2TR, or 1FS/1TTF/2TTF as InitialDanceMain sets
    ' it) and the level that ends a level button's Tag (B, 1 to 4).
    Private Sub btnPDE1_Click(sender As Object, e As EventArgs) Handles btnPDE1.Click
        PatternDanceElement(pnlPDE1, btnPDE1, sender)
    End Sub

    Private Sub btnPDE2_Click(sender As Object, e As EventArgs) Handles btnPDE2.Click
        PatternDanceElement(pnlPDE2, btnPDE2, sender)
    End Sub

    Private Sub PatternDanceElement(pnl As Panel, btnBase As Button, sender As Object)
        Dim strElement As String = pnl.Tag.ToString
        If sender IsNot btnBase Then strElement &= strRight(sender.Tag.ToString, 1)
        CheckPushedNext(strElement)
        frmMain.txtElement.Text = strElement
        HighLightElement(StripDance(strElement))
    End Sub

    ' Key points: the same edit of the "+kp" group as on the pattern dance form.
    Private Sub btnKP1_Click(sender As Object, e As EventArgs) Handles btnKP1.Click
        frmMainPatternDance.btnKP1_Click(sender, e)
    End Sub
    Private Sub btnKP2_Click(sender As Object, e As EventArgs) Handles btnKP2.Click
        frmMainPatternDance.btnKP2_Click(sender, e)
    End Sub
    Private Sub btnKP3_Click(sender As Object, e As EventArgs) Handles btnKP3.Click
        frmMainPatternDance.btnKP3_Click(sender, e)
    End Sub
    Private Sub btnKP4_Click(sender As Object, e As EventArgs) Handles btnKP4.Click
        frmMainPatternDance.btnKP4_Click(sender, e)
    End Sub
End Class
