' What an element button of the singles and pairs input forms writes into frmMain.txtElement
' (the button's Tag).
Module modElementInput

    ' Tags: "+REP"/"+SEQ"/"+COMBO" end a jump line (a jump pressed after one takes its place, as
    ' a lift takes the place of "+COMBO" on the dance form); "O_x"/"C_x"/"F_x" are spin types (x
    ' replaces the type of the spin on the line, its level kept); "2p"/"3p" the positions of a
    ' combination spin; a spin level ("CSp3") keeps the line's spin type; a jump after a jump makes
    ' a combination ("3Lz+3T"); any other element (throw, twist, lift, death spiral, pair spin,
    ' pivot, step, choreo) stands alone. CheckPushedNext moves to the next row when the element is
    ' of another kind than the row's.
    Public Sub PushElement(ByVal strTag As String)
        Dim strNow As String = frmMain.txtElement.Text
        If strTag.StartsWith("+") Then
            If strNow = "" Then Exit Sub
            Dim strEnding As String = LineEnding(strNow)
            strNow = strNow.Substring(0, strNow.Length - strEnding.Length)
            frmMain.txtElement.Text = If(strEnding = strTag, strNow, strNow & strTag)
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
            Dim strJumps As String = frmMain.txtElement.Text
            strJumps = strJumps.Substring(0, strJumps.Length - LineEnding(strJumps).Length)
            If IsJump(strJumps) Then
                frmMain.txtElement.Text = strJumps & "+" & strTag
            Else
                frmMain.txtElement.Text = strTag
            End If
        Else
            CheckPushedNext(strTag)
            frmMain.txtElement.Text = strTag
        End If
    End Sub

    ' What follows the spin type: the positions of a combination spin, the level and marks ("3p4").
    Private Function SpinRest(strSpin As String) As String
        Dim strType As String = StripSpin(strSpin)
        Return strSpin.Substring(strSpin.IndexOf(strType) + strType.Length)
    End Function

    ' The ending ("+REP", "+SEQ" or "+COMBO") that closes a jump line, or "".
    Public Function LineEnding(strLine As String) As String
        For Each s As String In New String() {"+REP", "+SEQ", "+COMBO"}
            If strLine.EndsWith(s) Then Return s
        Next
        Return ""
    End Function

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
