' What an element button of the singles and pairs input forms writes into frmMain.txtElement
' (the button's Tag), and the owner-drawn tabs of those forms.
Module modElementInput

    ' Tags: "+REP"/"+SEQ"/"+COMBO" end a jump line; "O_x"/"C_x"/"F_x" are spin types (x replaces
    ' the type of the spin on the line, its level kept); "2p"/"3p" the positions of a combination
    ' spin; a spin level ("CSp3") keeps the line's spin type; a jump after a jump makes a
    ' combination ("3Lz+3T"); any other element (throw, twist, lift, death spiral, pair spin, pivot,
    ' step, choreo) stands alone. CheckPushedNext moves to the next row when the element is of
    ' another kind than the row's.
    Public Sub PushElement(ByVal strTag As String)
        Dim strNow As String = frmMain.txtElement.Text
        If strTag.StartsWith("+") Then
            If strNow = "" Then Exit Sub
            Dim strOld As String = ""
            For Each s As String In New String() {"+REP", "+SEQ", "+COMBO"}
                If strNow.EndsWith(s) Then strOld = s
            Next
            strNow = strNow.Substring(0, strNow.Length - strOld.Length)
            frmMain.txtElement.Text = If(strOld = strTag, strNow, strNow & strTag)
        ElseIf strTag.Length > 2 AndAlso strTag.Substring(1, 1) = "_" Then
            Dim strType As String = strTag.Substring(2)
            If IsSpin(strNow) And Not IsPairSpin(strNow) Then
                frmMain.txtElement.Text = strType & SpinRest(strNow)
            Else
                CheckPushedNext(strType)
                frmMain.txtElement.Text = strType
            End If
        ElseIf strTag = "2p" Or strTag = "3p" Then
            Dim i As Integer = strNow.IndexOf("CoSp")
            If i < 0 Then Exit Sub
            Dim strRest As String = strNow.Substring(i + 4)
            Dim strPos As String = If(strRest.StartsWith(strTag), "", strTag)
            strRest = strRest.Replace("2p", "").Replace("3p", "")
            frmMain.txtElement.Text = strNow.Substring(0, i + 4) & strPos & strRest
        ElseIf IsSpin(strTag) And Not IsPairSpin(strTag) And IsSpin(strNow) And Not IsPairSpin(strNow) _
            AndAlso StripSpin(strNow) = StripSpin(strTag) Then
            frmMain.txtElement.Text = strNow.TrimEnd("B"c, "1"c, "2"c, "3"c, "4"c) & strTag.Substring(strTag.Length - 1)
        ElseIf IsJump(strTag) Then
            CheckPushedNext(strTag)
            If IsJump(frmMain.txtElement.Text) Then
                frmMain.txtElement.Text &= "+" & strTag
            Else
                frmMain.txtElement.Text = strTag
            End If
        Else
            CheckPushedNext(strTag)
            frmMain.txtElement.Text = strTag
        End If
    End Sub

    ' What follows the spin type: the positions of a combination spin and the level ("3p4").
    Private Function SpinRest(strSpin As String) As String
        Dim strLevel As String = StripSpinWithLevel(strSpin).Substring(StripSpin(strSpin).Length)
        Dim i As Integer = strSpin.IndexOf("CoSp")
        If i >= 0 AndAlso strSpin.Substring(i + 4).Contains("p") Then
            Return strSpin.Substring(i + 4, 2) & strLevel
        End If
        Return strLevel
    End Function

    ' Owner-drawn tab headers: the selected tab white on blue, the others black on white.
    Public Sub DrawTabItem(sender As Object, e As DrawItemEventArgs)
        Dim tabCon As TabControl = CType(sender, TabControl)
        Dim selected As Boolean = (e.State And DrawItemState.Selected) = DrawItemState.Selected
        Dim sf As New StringFormat With {.Alignment = StringAlignment.Center, .LineAlignment = StringAlignment.Center}
        e.Graphics.FillRectangle(If(selected, Brushes.Blue, Brushes.White), e.Bounds)
        e.Graphics.DrawString(tabCon.TabPages(e.Index).Text, e.Font, If(selected, Brushes.White, Brushes.Black), e.Bounds, sf)
    End Sub

    ' The element buttons (named btn..., with a Tag) of an input form, for its shared handler.
    Public Sub WireElementButtons(parent As Control, handler As EventHandler)
        For Each c As Control In parent.Controls
            If TypeOf c Is Button AndAlso c.Name.StartsWith("btn") AndAlso c.Tag IsNot Nothing AndAlso c.Tag.ToString <> "" Then
                AddHandler c.Click, handler
            End If
            WireElementButtons(c, handler)
        Next
    End Sub

End Module
