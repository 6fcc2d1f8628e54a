' Edits the skating element code held in frmMain.txtElement in response to button clicks on this
' dance form. The code is a string of one or two parts joined by "+", and it may end in a marker
' ("<", "<<" or "!") and then a trailing "S". The three marker buttons cycle or toggle the marker.
' The S button toggles the trailing S. The twizzle and step buttons build the L-part+M-part pair.
' Each element button then calls HighLightElement, which recolours the panel rows so that rows
' whose tag matches the element stand out. The tab strip is also drawn by hand.
Option Strict Off
Option Explicit On

Partial Public Class frmMainDance
    Inherits Form

    ''' <summary>
    ''' Cycles the "&lt;" marker. "&lt;&lt;" and "!" both become "&lt;", and an existing "&lt;" is
    ''' removed. "&lt;&lt;" has to be tested before "&lt;" because "&lt;&lt;" also contains "&lt;".
    ''' </summary>
    Private Sub btnPat_Info1_Click(sender As System.Object, e As System.EventArgs) Handles btnPat_Info1.Click
        Dim s As String
        Dim stmp As String
        s = frmMain.txtElement.Text
        stmp = s
        If Trim(s) = "" Then Exit Sub

        If s.IndexOf("<<") >= 0 Then
            stmp = Replace(stmp, "<<", "<")
            frmMain.txtElement.Text = stmp
        ElseIf s.IndexOf("!") >= 0 Then
            stmp = Replace(stmp, "!", "<")
            frmMain.txtElement.Text = stmp
        Else
            ' This branch is reached only when the code has no marker, so "<" is appended.
            ' Whenever ExistS is true for a part, one character is cut from the end of the whole
            ' string and "S" is added back after the marker. So a code "AS" for which ExistS("AS")
            ' is true becomes "A<S", keeping S last.
            If s.IndexOf("<") >= 0 Then
                stmp = Replace(stmp, "<", "")
                frmMain.txtElement.Text = stmp
            Else
                stmp = Replace(stmp, "!", "")
                Dim ar() As String
                ar = Split(stmp, "+")
                Dim bS As String = ""
                Dim ii As Integer
                Dim ms As String = "<"
                For ii = 0 To ar.Length - 1
                    If ExistS(ar(ii)) Then
                        stmp = stmp.Substring(0, stmp.Length - 1)
                        bS = "S"
                    End If
                Next
                frmMain.txtElement.Text = stmp + ms + bS
            End If
        End If
    End Sub
    ''' <summary>
    ''' Cycles the "&lt;&lt;" marker. "!" becomes "&lt;&lt;", a single "&lt;" is doubled, and an
    ''' existing "&lt;&lt;" is removed. With no marker, "&lt;&lt;" is inserted before any trailing
    ''' S.
    ''' </summary>
    Private Sub btnPat_Info2_Click(sender As System.Object, e As System.EventArgs) Handles btnPat_Info2.Click
        Dim s As String
        Dim stmp As String
        s = frmMain.txtElement.Text
        stmp = frmMain.txtElement.Text
        If Trim(s) = "" Then Exit Sub

        If s.IndexOf("!") >= 0 Then
            stmp = Replace(stmp, "!", "<<")
            frmMain.txtElement.Text = stmp
        ElseIf s.IndexOf("<<") < 0 And s.IndexOf("<") >= 0 Then
            stmp = Replace(stmp, "<", "<<")
            frmMain.txtElement.Text = stmp
        Else
            If s.IndexOf("<<") >= 0 Then
                stmp = Replace(stmp, "<<", "")
                frmMain.txtElement.Text = stmp
            Else
                Dim ar() As String
                ar = Split(stmp, "+")
                Dim bS As String = ""
                Dim ii As Integer
                Dim ms As String = "<<"
                For ii = 0 To ar.Length - 1
                    If ExistS(ar(ii)) Then
                        stmp = stmp.Substring(0, stmp.Length - 1)
                        bS = "S"
                    End If
                Next
                frmMain.txtElement.Text = stmp + ms + bS
            End If
        End If
    End Sub
    ''' <summary>
    ''' Cycles the "!" marker. "&lt;&lt;" or "&lt;" becomes "!", and an existing "!" is removed.
    ''' With no marker, "!" is inserted before any trailing S, as in the other two marker buttons.
    ''' </summary>
    Private Sub btnPat_Info3_Click(sender As System.Object, e As System.EventArgs) Handles btnPat_Info3.Click
        Dim s As String
        Dim stmp As String
        s = frmMain.txtElement.Text
        stmp = frmMain.txtElement.Text
        If Trim(s) = "" Then Exit Sub

        If s.IndexOf("<<") >= 0 Then
            stmp = Replace(stmp, "<<", "!")
            frmMain.txtElement.Text = stmp
        ElseIf s.IndexOf("<") >= 0 Then
            stmp = Replace(stmp, "<", "!")
            frmMain.txtElement.Text = stmp
        Else
            If s.IndexOf("!") >= 0 Then
                stmp = Replace(stmp, "!", "")
                frmMain.txtElement.Text = stmp
            Else
                Dim ar() As String
                ar = Split(stmp, "+")
                Dim bS As String = ""
                Dim ii As Integer
                Dim ms As String = "!"
                For ii = 0 To ar.Length - 1
                    If ExistS(ar(ii)) Then
                        stmp = stmp.Substring(0, stmp.Length - 1)
                        bS = "S"
                    End If
                Next
                frmMain.txtElement.Text = stmp + ms + bS
            End If
        End If
    End Sub
    ''' <summary>
    ''' Toggles the trailing S on the code and keeps any marker. It is shared by three buttons.
    ''' </summary>
    Private Sub btnS_Click(sender As System.Object, e As System.EventArgs) Handles btnS_in_St.Click, btnS_in_Tw.Click, btnS_in_Pt.Click
        Dim s As String
        Dim stmp As String
        s = frmMain.txtElement.Text
        stmp = frmMain.txtElement.Text

        Dim ar() As String
        ar = frmMain.txtElement.Text.Trim().Split(New Char() {"+"c})
        If Trim(s) = "" Then Exit Sub

        ' The S is only allowed for certain element families. Segment codes 3 and 4 need PSt, SqTw
        ' or TTF in the text, and other segments need SyTw or OFSt. For anything else the click
        ' does nothing.
        If gintSegmentCode = 3 Or gintSegmentCode = 4 Then
            If s.IndexOf("PSt") = -1 And s.IndexOf("SqTw") = -1 And s.IndexOf("TTF") = -1 Then Exit Sub
        Else
            If s.IndexOf("SyTw") = -1 And s.IndexOf("OFSt") = -1 Then Exit Sub
        End If

        Dim ii As Integer
        Dim bS As String = "S"
        Dim Ms As String = ""
        ' Each part loses its marker, which is kept in Ms. If several parts carry markers, the
        ' last one found wins. A part for which ExistS is true is passed through StripDance and bS
        ' is cleared, so an existing S is removed. Otherwise bS stays "S" and is added.
        For ii = 0 To ar.Length - 1
            If ar(ii).IndexOf("!") >= 0 Then
                Ms = "!"
                ar(ii) = Replace(ar(ii), "!", "")
            ElseIf ar(ii).IndexOf("<<") >= 0 Then
                Ms = "<<"
                ar(ii) = Replace(ar(ii), "<<", "")
            ElseIf ar(ii).IndexOf("<") >= 0 Then
                Ms = "<"
                ar(ii) = Replace(ar(ii), "<", "")
            End If

            If ExistS(ar(ii)) Then
                ar(ii) = StripDance(ar(ii))
                bS = ""
            End If
        Next

        ' The parts are rejoined with the marker in front of the S. For example, "A<" with
        ' ExistS("A") false gives "A" + "<" + "S" = "A<S".
        stmp = String.Join("+", ar)
        frmMain.txtElement.Text = stmp + Ms + bS
    End Sub
    ''' <summary>
    ''' Owner-draws each tab header. The selected tab shows white text on blue, and the others show
    ''' black on white. The text is centred both ways inside the tab bounds.
    ''' </summary>
    Friend Sub TabControl1_DrawItem(sender As System.Object, e As System.Windows.Forms.DrawItemEventArgs) Handles TabControl1.DrawItem
        Dim tabCon As TabControl = CType(sender, TabControl) 'タブコントロールを取得する
        Dim itemText As String = tabCon.TabPages(e.Index).Text 'タブの名前を取得する
        '選択されているか調べる
        Dim foreBrush As Brush
        Dim backBrush As Brush
        If (e.State And DrawItemState.Selected) = DrawItemState.Selected Then
            'タブが選択されている
            foreBrush = Brushes.White
            backBrush = Brushes.Blue
        Else
            foreBrush = Brushes.Black
            backBrush = Brushes.White
        End If
        '文字を描く領域を決定する
        Dim sf As StringFormat = New StringFormat()
        sf.Alignment = StringAlignment.Center
        sf.LineAlignment = StringAlignment.Center
        e.Graphics.FillRectangle(backBrush, e.Bounds)
        e.Graphics.DrawString(itemText, e.Font, foreBrush, e.Bounds, sf)
        sf.Dispose()
    End Sub

    ''' <summary>
    ''' Sets the twizzle L part, which always becomes the first part. If CheckPushedNext returns
    ''' true for the tag, the current text is ignored and the code starts fresh.
    ''' </summary>
    Private Sub btnTwizL_Click(sender As System.Object, e As System.EventArgs) Handles btnTwizL.Click
        Dim tmps As String
        tmps = frmMain.txtElement.Text
        Dim ms(2) As String
        Dim ar() As String

        Dim bS As String = ""
        If CheckPushedNext(sender.Tag.ToString) Then
            tmps = ""
        Else
        End If

        ar = Split(tmps, "+")

        HighLightElement(StripDance(sender.tag.ToString))

        Dim prefix As String
        ' Outside segment codes 3 and 4, the tag's "Sq" is rewritten to "Sy". This keeps the
        ' stored code in the form the S button accepts for those segments.
        If gintSegmentCode = 3 Or gintSegmentCode = 4 Then
            prefix = sender.Tag.ToString
        Else
            prefix = Replace(sender.Tag.ToString, "Sq", "Sy")
        End If

        ' With two parts, the new tag replaces part one and part two is kept. Any S is stripped
        ' from part two and put back once at the very end. For example, "X+BS" with ExistS("BS")
        ' true becomes prefix + "+B" + "S".
        If ar.Length = 2 Then
            If ExistS(ar(0)) Then bS = "S"
            If ExistS(ar(1)) Then
                ar(1) = ar(1).Substring(0, ar(1).Length - 1)
                bS = "S"
            End If
            ms(0) = prefix
            ms(1) = ar(1)
        Else
            If ExistS(ar(0)) Then bS = "S"

            ms(0) = prefix
            ' With one part, it is kept as the second part only if it is a TwM element. Otherwise
            ' ms(1) stays Nothing. In VB, Nothing compares equal to "", so only the prefix is
            ' written.
            If tmps.IndexOf("TwM") >= 0 Then
                ms(1) = ar(0)
                If ExistS(ms(1)) Then
                    ms(1) = ms(1).Substring(0, ms(1).Length - 1)
                    bS = "S"
                End If
            End If
        End If

        ' Joins the two halves with "+" only when both are set, otherwise it writes whichever one
        ' exists. The saved S is then appended last.
        If ms(0) <> "" And ms(1) <> "" Then
            tmps = ms(0) + "+" + ms(1)
        Else
            If ms(0) <> "" Then
                tmps = ms(0)
            Else
                tmps = ms(1)
            End If
        End If
        frmMain.txtElement.Text = tmps + bS
    End Sub

    ''' <summary>
    ''' Mirror of btnTwizL_Click for the M part. The new tag always becomes the second part, and any
    ''' S on the kept first part is moved to the end of the whole code.
    ''' </summary>
    Private Sub btnTwizM_Click(sender As System.Object, e As System.EventArgs) Handles btnTwizM.Click
        Dim tmps As String
        tmps = frmMain.txtElement.Text
        Dim ms(2) As String
        Dim ar() As String
        Dim se As String
        Dim bS As String = ""
        If CheckPushedNext(sender.Tag.ToString) Then
            tmps = ""
        End If
        ar = Split(tmps, "+")

        HighLightElement(StripDance(sender.tag.ToString))

        If gintSegmentCode = 3 Or gintSegmentCode = 4 Then
            se = sender.Tag.ToString
        Else
            se = Replace(sender.Tag.ToString, "Sq", "Sy")
        End If

        ' In the two-part case, ar(1) is discarded, so checking it only decides whether the S
        ' survives.
        If ar.Length = 2 Then
            If ExistS(ar(0)) Then
                bS = "S"
                ar(0) = ar(0).Substring(0, ar(0).Length - 1)
            End If
            If ExistS(ar(1)) Then
                bS = "S"
            End If
            ms(0) = ar(0)
            ms(1) = se
        Else
            ms(1) = se
            If ExistS(ar(0)) Then
                bS = "S"
            End If
            ' A single existing part is kept in front only when it is a TwL element. Any other
            ' code is replaced by the M tag alone.
            If (tmps.IndexOf("TwL") >= 0) Then
                ms(0) = ar(0)
                If ExistS(ms(0)) Then
                    ms(0) = ms(0).Substring(0, ms(0).Length - 1)
                    bS = "S"
                End If
            End If
        End If

        If ms(0) <> "" And ms(1) <> "" Then
            tmps = ms(0) + "+" + ms(1)
        Else
            If ms(0) <> "" Then
                tmps = ms(0)
            Else
                tmps = ms(1)
            End If
        End If
        frmMain.txtElement.Text = tmps + bS
    End Sub

    ''' <summary>
    ''' Sets the L part of a one-foot or pattern step pair. Unlike the other pair buttons, it does
    ''' not carry over a trailing S.
    ''' </summary>
    Private Sub btnOFStL_Click(sender As System.Object, e As System.EventArgs) Handles btnOFStL.Click
        Dim tmps As String
        tmps = frmMain.txtElement.Text
        Dim ms(2) As String
        Dim ar() As String
        If CheckPushedNext(sender.Tag.ToString) Then
            tmps = ""
        End If
        ar = Split(tmps, "+")

        HighLightElement(StripDance(sender.tag.ToString))

        If ar.Length = 2 Then
            ms(0) = sender.Tag.ToString
            ms(1) = ar(1)
        Else
            ms(0) = sender.Tag.ToString
            ' A single existing part is kept as the second part only if it is an OFStM or PStM
            ' element.
            If tmps.IndexOf("OFStM") >= 0 Or tmps.IndexOf("PStM") >= 0 Then
                ms(1) = ar(0)
            End If
        End If
        If ms(0) <> "" And ms(1) <> "" Then
            tmps = ms(0) + "+" + ms(1)
        Else
            If ms(0) <> "" Then
                tmps = ms(0)
            Else
                tmps = ms(1)
            End If
        End If

        frmMain.txtElement.Text = tmps
    End Sub
    ''' <summary>
    ''' Sets the M part of a step pair. The trailing S is detected here with EndsWith("S") rather
    ''' than ExistS.
    ''' </summary>
    Private Sub btnOFStM_Click(sender As System.Object, e As System.EventArgs) Handles btnOFStM.Click
        Dim tmps As String
        tmps = frmMain.txtElement.Text
        Dim ms(2) As String
        Dim ar() As String
        Dim bS As String = ""
        If CheckPushedNext(sender.Tag.ToString) Then
            tmps = ""
        End If
        ar = Split(tmps, "+")

        HighLightElement(StripDance(sender.tag.ToString))

        ' With one part, its S is cut off and re-added at the end. With two parts, the S on ar(1)
        ' only sets bS, because ar(1) is then replaced by the tag.
        If ar.Length = 1 Then
            If ar(0).EndsWith("S") Then
                ar(0) = ar(0).Substring(0, ar(0).Length - 1)
                bS = "S"
            End If
        Else
            If ar(1).EndsWith("S") Then
                bS = "S"
            End If
        End If


        If ar.Length = 2 Then
            ms(0) = ar(0)
            ms(1) = sender.Tag.ToString
        Else
            ms(1) = sender.Tag.ToString
            ' A single existing part stays in front only if it is an OFStL or PStL element.
            If tmps.IndexOf("OFStL") >= 0 Or tmps.IndexOf("PStL") >= 0 Then
                ms(0) = ar(0)
            End If
        End If
        If ms(0) <> "" And ms(1) <> "" Then
            tmps = ms(0) + "+" + ms(1)
        Else
            If ms(0) <> "" Then
                tmps = ms(0)
            Else
                tmps = ms(1)
            End If
        End If

        frmMain.txtElement.Text = tmps + bS
    End Sub

    ''' <summary>
    ''' Each choreographic button replaces the whole code with its tag. The text always ends up
    ''' holding only the tag, although CheckPushedNext is still called first.
    ''' </summary>
    Private Sub btnChLi_Click(sender As System.Object, e As System.EventArgs) Handles btnChLi.Click
        If CheckPushedNext(sender.Tag.ToString) Then
            frmMain.txtElement.Text = ""
        End If
        frmMain.txtElement.Text = sender.Tag.ToString
        HighLightElement(StripDance(sender.tag.ToString))
    End Sub
    Private Sub btnChSp_Click(sender As System.Object, e As System.EventArgs) Handles btnChSp.Click
        If CheckPushedNext(sender.Tag.ToString) Then
            frmMain.txtElement.Text = ""
        End If
        frmMain.txtElement.Text = sender.Tag.ToString
        HighLightElement(StripDance(sender.tag.ToString))
    End Sub
    Private Sub btnChTw_Click(sender As System.Object, e As System.EventArgs) Handles btnChTw.Click
        If CheckPushedNext(sender.Tag.ToString) Then
            frmMain.txtElement.Text = ""
        End If
        frmMain.txtElement.Text = sender.Tag.ToString
        HighLightElement(StripDance(sender.tag.ToString))
    End Sub
    Private Sub btnChSli_Click(sender As System.Object, e As System.EventArgs) Handles btnChSli.Click
        If CheckPushedNext(sender.Tag.ToString) Then
            frmMain.txtElement.Text = ""
        End If
        frmMain.txtElement.Text = sender.Tag.ToString
        HighLightElement(StripDance(sender.tag.ToString))
    End Sub
    Private Sub btnChSt_Click(sender As System.Object, e As System.EventArgs) Handles btnChSt.Click
        If CheckPushedNext(sender.Tag.ToString) Then
            frmMain.txtElement.Text = ""
        End If
        frmMain.txtElement.Text = sender.Tag.ToString
        HighLightElement(StripDance(sender.tag.ToString))
    End Sub

    ''' <summary>
    ''' Recolours every panel group for the element. A panel whose tag matches gets the colour named
    ''' by gstrHighLightColor. All other panels alternate Silver for even indexes and White for odd
    ''' ones, giving striped rows.
    ''' </summary>
    Public Sub HighLightElement(ByVal strElement As String)
        Dim i As Integer
        ' Any exception stops the repaint at that point, and panel groups after it keep their
        ' previous colours.
        Try

            For i = 0 To ppnlSp.Length - 1
                If strElement = ppnlSp(i).Tag Then
                    ppnlSp(i).BackColor = Color.FromName(gstrHighLightColor)
                Else
                    If i Mod 2 = 0 Then
                        ppnlSp(i).BackColor = Color.Silver
                    Else
                        ppnlSp(i).BackColor = Color.White
                    End If
                End If
            Next
            ' This loop repaints only ppnlSp(2), once for every twizzle panel, with the same
            ' result each time. It runs after the Sp loop, so it overrides ppnlSp(2)'s colour:
            ' highlighted for any element containing "Tw", otherwise Silver.
            For i = 0 To ppnlTw.Length - 1
                If strElement.IndexOf("Tw") >= 0 Then
                    ppnlSp(2).BackColor = Color.FromName(gstrHighLightColor)
                Else
                    ppnlSp(2).BackColor = Color.Silver
                End If
            Next
            For i = 0 To ppnlLi.Length - 1
                If strElement = ppnlLi(i).Tag Then
                    ppnlLi(i).BackColor = Color.FromName(gstrHighLightColor)
                Else
                    If i Mod 2 = 0 Then
                        ppnlLi(i).BackColor = Color.Silver
                    Else
                        ppnlLi(i).BackColor = Color.White
                    End If
                End If
            Next
            ' The loop stops one short of the end, so the last step panel is never recoloured
            ' here.
            For i = 0 To ppnlSt.Length - 2
                If strElement = ppnlSt(i).Tag Then
                    ppnlSt(i).BackColor = Color.FromName(gstrHighLightColor)
                ElseIf strElement.IndexOf("PSt") >= 0 And ppnlSt(i).Tag.ToString.IndexOf("PSt") >= 0 Then
                    ppnlSt(i).BackColor = Color.FromName(gstrHighLightColor)
                Else
                    If i Mod 2 = 0 Then
                        ppnlSt(i).BackColor = Color.Silver
                    Else
                        ppnlSt(i).BackColor = Color.White
                    End If
                End If
            Next
            ' Pattern panels are matched against the StripDance form of the element. Any 1FS, 1TTF
            ' or 2TTF element also lights every panel in the same family. Each comparison is
            ' written to the debug output.
            For i = 0 To ppnlPd.Length - 1
                Debug.WriteLine(strElement & "," & ppnlPd(i).Tag)

                If StripDance(strElement) = ppnlPd(i).Tag Then
                    ppnlPd(i).BackColor = Color.FromName(gstrHighLightColor)
                ElseIf strElement.IndexOf("1FS") >= 0 And ppnlPd(i).Tag.ToString.IndexOf("1FS") >= 0 Then
                    ppnlPd(i).BackColor = Color.FromName(gstrHighLightColor)
                ElseIf strElement.IndexOf("1TTF") >= 0 And ppnlPd(i).Tag.ToString.IndexOf("1TTF") >= 0 Then
                    ppnlPd(i).BackColor = Color.FromName(gstrHighLightColor)
                ElseIf strElement.IndexOf("2TTF") >= 0 And ppnlPd(i).Tag.ToString.IndexOf("2TTF") >= 0 Then
                    ppnlPd(i).BackColor = Color.FromName(gstrHighLightColor)
                Else
                    If i Mod 2 = 0 Then
                        ppnlPd(i).BackColor = Color.Silver
                    Else
                        ppnlPd(i).BackColor = Color.White
                    End If
                End If
            Next
            For i = 0 To ppnlCh.Length - 1
                If strElement = ppnlCh(i).Tag Then
                    ppnlCh(i).BackColor = Color.FromName(gstrHighLightColor)
                Else
                    If i Mod 2 = 0 Then
                        ppnlCh(i).BackColor = Color.Silver
                    Else
                        ppnlCh(i).BackColor = Color.White
                    End If
                End If
            Next

        Catch ex As Exception

        End Try
    End Sub

End Class
