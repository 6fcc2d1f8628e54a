' Holds the dance element entry form: its Load handler groups the designer panels into indexed
' arrays, routes every element button to a shared handler per element family, then calls
' InitialDanceMain to fit labels, tab pages and button tags to the current gintSegmentCode. Each
' click handler reads the code to enter from the clicked button's Tag, calls CheckPushedNext with
' it, highlights the StripDance form of it, and writes or merges it into frmMain.txtElement. The
' lift handlers build two-part codes joined by "+" and keep a trailing ">" boundary mark. Because
' the handlers copy Tag values straight into the text box, the tags that InitialDanceMain assigns
' decide what each button enters.
Partial Public Class frmMainDance
    Inherits System.Windows.Forms.Form

#Region "Form"

    Private Sub frmMain_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        '-tag dance notes to button, > for boundary
        TabControl1.SizeMode = TabSizeMode.Fixed
        TabControl1.ItemSize = New System.Drawing.Size(230, 60)
        ' With OwnerDrawFixed the control does not paint the tab headers itself, so a DrawItem
        ' handler must draw them.
        TabControl1.DrawMode = TabDrawMode.OwnerDrawFixed

        ' Built before InitialDanceMain runs, because InitialDanceMain shows and hides tab pages
        ' through this manager.
        _tabPageManager = New TabPageManager(TabControl1)

        ''--group button for adding "FS" & "TTF"
        ReDim ppnlSp(2) : ppnlSp(0) = pnlSp0 : ppnlSp(1) = pnlSp1 : ppnlSp(2) = pnlSp2
        ' ReDim x(n) gives n + 1 slots, indexes 0 to n, so ppnlTw holds two panels and ppnlSt six;
        ' each slot maps an index to a designer panel so code can reach a panel by number.
        ReDim ppnlTw(1) : ppnlTw(0) = pnlTw0 : ppnlTw(1) = pnlTw1
        ReDim ppnlLi(3) : ppnlLi(0) = pnlLi0 : ppnlLi(1) = pnlLi1 : ppnlLi(2) = pnlLi2 : ppnlLi(3) = pnlLi3
        ' Must be filled before InitialDanceMain, which sets the Tag of ppnlSt(4), that is pnlSt4.
        ReDim ppnlSt(5) : ppnlSt(0) = pnlSt0 : ppnlSt(1) = pnlSt1 : ppnlSt(2) = pnlSt2 : ppnlSt(3) = pnlSt3 : ppnlSt(4) = pnlSt4 : ppnlSt(5) = pnlSt5
        ReDim ppnlPd(1) : ppnlPd(0) = pnlPDE1 : ppnlPd(1) = pnlPDE2
        ReDim ppnlCh(4) : ppnlCh(0) = pnlCh0 : ppnlCh(1) = pnlCh1 : ppnlCh(2) = pnlCh2 : ppnlCh(3) = pnlCh3 : ppnlCh(4) = pnlCh4

        '--click spin             
        AddHandler btnSpin_SpinB.Click, AddressOf btnSpin_Spin_Click
        ' The base button and buttons 1 to 4 share one handler; the handler reads sender.Tag, so
        ' each button's tag alone decides the code that is entered.
        AddHandler btnSpin_Spin1.Click, AddressOf btnSpin_Spin_Click
        AddHandler btnSpin_Spin2.Click, AddressOf btnSpin_Spin_Click
        AddHandler btnSpin_Spin3.Click, AddressOf btnSpin_Spin_Click
        AddHandler btnSpin_Spin4.Click, AddressOf btnSpin_Spin_Click

        '--click combo spin       
        AddHandler btnSpin_ComboB.Click, AddressOf btnSpin_Combo_Click
        AddHandler btnSpin_Combo1.Click, AddressOf btnSpin_Combo_Click
        AddHandler btnSpin_Combo2.Click, AddressOf btnSpin_Combo_Click
        AddHandler btnSpin_Combo3.Click, AddressOf btnSpin_Combo_Click
        AddHandler btnSpin_Combo4.Click, AddressOf btnSpin_Combo_Click

        '--click chorsp
        AddHandler btnChSp1.Click, AddressOf btnSpin_Chor_Click

        '--events click twizzle L
        AddHandler btnTwizLB.Click, AddressOf btnTwizL_Click
        ' The twizzle buttons use the same pattern, so their codes also come only from their tags.
        AddHandler btnTwizL1.Click, AddressOf btnTwizL_Click
        AddHandler btnTwizL2.Click, AddressOf btnTwizL_Click
        AddHandler btnTwizL3.Click, AddressOf btnTwizL_Click
        AddHandler btnTwizL4.Click, AddressOf btnTwizL_Click

        '--events click twizzle M
        AddHandler btnTwizMB.Click, AddressOf btnTwizM_Click
        AddHandler btnTwizM1.Click, AddressOf btnTwizM_Click
        AddHandler btnTwizM2.Click, AddressOf btnTwizM_Click
        AddHandler btnTwizM3.Click, AddressOf btnTwizM_Click
        AddHandler btnTwizM4.Click, AddressOf btnTwizM_Click

        ''--click lift Stationary
        AddHandler btnLift_StatB.Click, AddressOf btnLift_Stat_Click
        AddHandler btnLift_Stat1.Click, AddressOf btnLift_Stat_Click
        AddHandler btnLift_Stat2.Click, AddressOf btnLift_Stat_Click
        AddHandler btnLift_Stat3.Click, AddressOf btnLift_Stat_Click
        AddHandler btnLift_Stat4.Click, AddressOf btnLift_Stat_Click

        ''--click lift Straight
        AddHandler btnLift_StraB.Click, AddressOf btnLift_Stra_Click
        AddHandler btnLift_Stra1.Click, AddressOf btnLift_Stra_Click
        AddHandler btnLift_Stra2.Click, AddressOf btnLift_Stra_Click
        AddHandler btnLift_Stra3.Click, AddressOf btnLift_Stra_Click
        AddHandler btnLift_Stra4.Click, AddressOf btnLift_Stra_Click

        ''--click lift Curved
        AddHandler btnLift_CurvB.Click, AddressOf btnLift_Curv_Click
        AddHandler btnLift_Curv1.Click, AddressOf btnLift_Curv_Click
        AddHandler btnLift_Curv2.Click, AddressOf btnLift_Curv_Click
        AddHandler btnLift_Curv3.Click, AddressOf btnLift_Curv_Click
        AddHandler btnLift_Curv4.Click, AddressOf btnLift_Curv_Click

        ''--click lift Rota+Curve
        AddHandler btnLift_RotaB.Click, AddressOf btnLift_Rota_Click
        AddHandler btnLift_Rota1.Click, AddressOf btnLift_Rota_Click
        AddHandler btnLift_Rota2.Click, AddressOf btnLift_Rota_Click
        AddHandler btnLift_Rota3.Click, AddressOf btnLift_Rota_Click
        AddHandler btnLift_Rota4.Click, AddressOf btnLift_Rota_Click

        ''--click step midline
        AddHandler btnStep_MidB.Click, AddressOf btnStep_Mid_Click
        AddHandler btnStep_Mid1.Click, AddressOf btnStep_Mid_Click
        AddHandler btnStep_Mid2.Click, AddressOf btnStep_Mid_Click
        AddHandler btnStep_Mid3.Click, AddressOf btnStep_Mid_Click
        AddHandler btnStep_Mid4.Click, AddressOf btnStep_Mid_Click

        ''--click step diagonalline
        AddHandler btnStep_DiaB.Click, AddressOf btnStep_Dia_Click
        AddHandler btnStep_Dia1.Click, AddressOf btnStep_Dia_Click
        AddHandler btnStep_Dia2.Click, AddressOf btnStep_Dia_Click
        AddHandler btnStep_Dia3.Click, AddressOf btnStep_Dia_Click
        AddHandler btnStep_Dia4.Click, AddressOf btnStep_Dia_Click

        ''--click step circle line
        AddHandler btnStep_CirB.Click, AddressOf btnStep_Cir_Click
        AddHandler btnStep_Cir1.Click, AddressOf btnStep_Cir_Click
        AddHandler btnStep_Cir2.Click, AddressOf btnStep_Cir_Click
        AddHandler btnStep_Cir3.Click, AddressOf btnStep_Cir_Click
        AddHandler btnStep_Cir4.Click, AddressOf btnStep_Cir_Click

        ''--click step serpentine
        AddHandler btnStep_SerB.Click, AddressOf btnStep_Ser_Click
        AddHandler btnStep_Ser1.Click, AddressOf btnStep_Ser_Click
        AddHandler btnStep_Ser2.Click, AddressOf btnStep_Ser_Click
        AddHandler btnStep_Ser3.Click, AddressOf btnStep_Ser_Click
        AddHandler btnStep_Ser4.Click, AddressOf btnStep_Ser_Click

        '--events click one foot step L
        AddHandler btnOFStLB.Click, AddressOf btnOFStL_Click
        ' In segment codes 3 and 4 these buttons carry tags beginning with "PSt" instead of
        ' "OFSt", which InitialDanceMain sets.
        AddHandler btnOFStL1.Click, AddressOf btnOFStL_Click
        AddHandler btnOFStL2.Click, AddressOf btnOFStL_Click
        AddHandler btnOFStL3.Click, AddressOf btnOFStL_Click
        AddHandler btnOFStL4.Click, AddressOf btnOFStL_Click


        '--events click one foot step M
        AddHandler btnOFStMB.Click, AddressOf btnOFStM_Click
        AddHandler btnOFStM1.Click, AddressOf btnOFStM_Click
        AddHandler btnOFStM2.Click, AddressOf btnOFStM_Click
        AddHandler btnOFStM3.Click, AddressOf btnOFStM_Click
        AddHandler btnOFStM4.Click, AddressOf btnOFStM_Click


        ''--click step parallel
        AddHandler btnStep_ParB.Click, AddressOf btnStep_Par_Click
        AddHandler btnStep_Par1.Click, AddressOf btnStep_Par_Click
        AddHandler btnStep_Par2.Click, AddressOf btnStep_Par_Click
        AddHandler btnStep_Par3.Click, AddressOf btnStep_Par_Click
        AddHandler btnStep_Par4.Click, AddressOf btnStep_Par_Click

        '-- events PDE1
        ''-- click PDE1

        AddHandler btnPDE1_B.Click, AddressOf btnPDE1_Click
        AddHandler btnPDE1_1.Click, AddressOf btnPDE1_Click
        AddHandler btnPDE1_2.Click, AddressOf btnPDE1_Click
        AddHandler btnPDE1_3.Click, AddressOf btnPDE1_Click
        AddHandler btnPDE1_4.Click, AddressOf btnPDE1_Click

        ''-- click PDE2
        AddHandler btnPDE2_B.Click, AddressOf btnPDE2_Click
        AddHandler btnPDE2_1.Click, AddressOf btnPDE2_Click
        AddHandler btnPDE2_2.Click, AddressOf btnPDE2_Click
        AddHandler btnPDE2_3.Click, AddressOf btnPDE2_Click
        AddHandler btnPDE2_4.Click, AddressOf btnPDE2_Click


        ''--click key point
        AddHandler btnKP1_Y.Click, AddressOf btnKP1_Click
        ' The Y, N and T buttons of each key point go to the handler for that key point's number,
        ' so the handler has to tell the three apart from the sender.
        AddHandler btnKP1_N.Click, AddressOf btnKP1_Click
        AddHandler btnKP1_T.Click, AddressOf btnKP1_Click
        AddHandler btnKP2_Y.Click, AddressOf btnKP2_Click
        AddHandler btnKP2_N.Click, AddressOf btnKP2_Click
        AddHandler btnKP2_T.Click, AddressOf btnKP2_Click
        AddHandler btnKP3_Y.Click, AddressOf btnKP3_Click
        AddHandler btnKP3_N.Click, AddressOf btnKP3_Click
        AddHandler btnKP3_T.Click, AddressOf btnKP3_Click
        AddHandler btnKP4_Y.Click, AddressOf btnKP4_Click
        AddHandler btnKP4_N.Click, AddressOf btnKP4_Click
        AddHandler btnKP4_T.Click, AddressOf btnKP4_Click

        ' These single buttons each get their own handler.
        AddHandler btnChLi1.Click, AddressOf btnChLi_Click
        AddHandler btnChSp1.Click, AddressOf btnChSp_Click
        AddHandler btnChTw1.Click, AddressOf btnChTw_Click
        AddHandler btnChSli1.Click, AddressOf btnChSli_Click
        AddHandler btnChSt1.Click, AddressOf btnChSt_Click

        ' Runs last because it relies on _tabPageManager and on the panel arrays filled above.
        InitialDanceMain()

    End Sub

    Public Sub InitialDanceMain()
        ' Segment codes 3 and 4 take the first branch and any other value, including 0, takes the
        ' second; the two branches swap which of tab pages 3 and 4 is visible.
        If gintSegmentCode = 3 Or gintSegmentCode = 4 Then '--SD SP 

            lblTwizzle.Text = "SEQUENTIAL TWIZZLES"
            _tabPageManager.ChangeTabPageVisible(3, True)
            _tabPageManager.ChangeTabPageVisible(4, False)

            btnOFStL.Text = "PD TYPE STEP SEQ. LADY"
            btnOFStM.Text = "PD TYPE STEP SEQ. MAN"

            ' These tags are rewritten because the click handlers copy Tag into txtElement, so in
            ' these segments btnOFStL1 enters "PStL1" instead of "OFStL1".
            btnOFStL.Tag = "PStL"
            btnOFStM.Tag = "PStM"
            btnOFStLB.Tag = "PStLB"
            btnOFStL1.Tag = "PStL1"
            btnOFStL2.Tag = "PStL2"
            btnOFStL3.Tag = "PStL3"
            btnOFStL4.Tag = "PStL4"
            btnOFStMB.Tag = "PStMB"
            btnOFStM1.Tag = "PStM1"
            btnOFStM2.Tag = "PStM2"
            btnOFStM3.Tag = "PStM3"
            btnOFStM4.Tag = "PStM4"
            ppnlSt(4).Tag = "PSt"

            ' Code 3 sets only pnlPDE1.Tag to "1FS" and leaves pnlPDE2.Tag as it was; code 4 sets
            ' both panels to their "TTF" tags.
            If gintSegmentCode = 3 Then ' SD
                btnS_in_Pt.Visible = False
                pnlPDE1.Tag = "1FS"
            Else ' SPIN
                btnS_in_Pt.Visible = True
                pnlPDE1.Tag = "1TTF"
                pnlPDE2.Tag = "2TTF"
            End If
            btnS_in_St.Visible = True
        Else
            ' InitialDanceMain is public, so calling it again after gintSegmentCode changes
            ' restores the one-foot tags here; this branch does not touch pnlPDE1, pnlPDE2 or
            ' btnS_in_Pt, so values set by an earlier call stay.
            lblTwizzle.Text = "SYNCHRONIZED TWIZZLES"
            _tabPageManager.ChangeTabPageVisible(3, False)
            _tabPageManager.ChangeTabPageVisible(4, True)

            btnOFStL.Text = "ONE FOOT STEP SEQ. LADY"
            btnOFStM.Text = "ONE FOOT STEP SEQ. MAN"

            btnOFStL.Tag = "OFStL"
            btnOFStM.Tag = "OFStM"

            btnOFStLB.Tag = "OFStLB"
            btnOFStL1.Tag = "OFStL1"
            btnOFStL2.Tag = "OFStL2"
            btnOFStL3.Tag = "OFStL3"
            btnOFStL4.Tag = "OFStL4"

            btnOFStMB.Tag = "OFStMB"
            btnOFStM1.Tag = "OFStM1"
            btnOFStM2.Tag = "OFStM2"
            btnOFStM3.Tag = "OFStM3"
            btnOFStM4.Tag = "OFStM4"

            ' Only this branch sets these panels visible; the first branch leaves their visibility
            ' as it was.
            pnlOFStL.Visible = True
            pnlOFStM.Visible = True
            pnlSt4.Visible = True

            btnS_in_St.Visible = True

        End If

    End Sub

    Private Sub btnQuit_Click(sender As Object, e As EventArgs)
        ' Close raises the form's closing events before it shuts down, unlike the Dispose call in
        ' btnMainPage_Click.
        Me.Close()
    End Sub

    Private Sub btnMainPage_Click(sender As Object, e As EventArgs)
        Me.Dispose()
    End Sub

#End Region

#Region "Event Form"
    '-- Event 
    Private Sub btnSpin_Spin_Click(sender As Object, e As EventArgs) Handles btnSpin_Spin.Click
        ' The full tag replaces whatever txtElement held, while the highlight gets the tag after
        ' StripDance.
        CheckPushedNext(sender.Tag.ToString())
        frmMain.txtElement.Text = sender.Tag.ToString
        HighLightElement(StripDance(sender.tag.ToString))
    End Sub

    Private Sub btnSpin_Combo_Click(sender As Object, e As EventArgs) Handles btnSpin_Combo.Click
        CheckPushedNext(sender.Tag.ToString())
        frmMain.txtElement.Text = sender.Tag.ToString
        HighLightElement(StripDance(sender.tag.ToString))
    End Sub

    Private Sub btnSpin_Chor_Click(sender As Object, e As EventArgs)
        CheckPushedNext(sender.Tag.ToString())
        frmMain.txtElement.Text = sender.Tag.ToString
        HighLightElement(StripDance(sender.tag.ToString))
    End Sub

    Private Sub btnSpinExEl_Click(sender As Object, e As EventArgs) Handles btnSpinExEl.Click, btnSpin_ExEl.Click

        ' ExEl is appended only when the text is not blank, contains "Sp" and has no "+" yet; for
        ' example "ABSp2" becomes "ABSp2+ExEl", and a second click changes nothing because a "+"
        ' is now present.
        If frmMain.txtElement.Text.Trim = "" Then
            Exit Sub
        Else
            If InStr(frmMain.txtElement.Text, "Sp") <= 0 Then Exit Sub

            If InStr(frmMain.txtElement.Text, "+") = 0 Then
                frmMain.txtElement.Text &= "+ExEl"
            End If

        End If

    End Sub

    Private Sub btnLift_Stat_Click(sender As Object, e As EventArgs) Handles btnLift_Stat.Click
        Dim strBoundary As String = ""
        Dim strArr() As String
        CheckPushedNext(sender.Tag.ToString())
        HighLightElement(StripDance(sender.tag.ToString))

        ' A ">" boundary found anywhere in the current text is carried over to the end of the new
        ' text.
        If frmMain.txtElement.Text.IndexOf(">") >= 0 Then
            strBoundary = ">"
        End If

        ' Three outcomes, with tag "X": text "A+" ends with "+", so it becomes "A+X"; text "A+B>"
        ' splits into two parts and the second is replaced, giving "A+X>"; text "A>" or "A+B+C"
        ' does not split into exactly two parts and is replaced whole, giving "X>" or "X".
        If strRight(frmMain.txtElement.Text, 1) = "+" Then
            frmMain.txtElement.Text &= sender.Tag.ToString & strBoundary
        Else
            strArr = Split(frmMain.txtElement.Text, "+")
            If strArr.Length = 2 Then

                If strArr(1) <> "" Then
                    strArr(1) = sender.Tag.ToString
                    frmMain.txtElement.Text = Join(strArr, "+") & strBoundary
                Else
                    'add boundary
                    frmMain.txtElement.Text = sender.Tag.ToString & strBoundary
                End If
            Else
                'add boundary
                frmMain.txtElement.Text = sender.Tag.ToString & strBoundary
            End If


        End If

    End Sub

    Private Sub btnLift_Stra_Click(sender As Object, e As EventArgs) Handles btnLift_Stra.Click
        Dim strBoundary As String = ""
        Dim strArr() As String
        ' Follows the same editing rules as btnLift_Stat_Click; only the tag of the clicked button
        ' differs.
        CheckPushedNext(sender.Tag.ToString())
        HighLightElement(StripDance(sender.tag.ToString))

        If frmMain.txtElement.Text.IndexOf(">") >= 0 Then
            strBoundary = ">"
        End If

        If strRight(frmMain.txtElement.Text, 1) = "+" Then
            frmMain.txtElement.Text &= sender.Tag.ToString & strBoundary
        Else
            strArr = Split(frmMain.txtElement.Text, "+")
            If strArr.Length = 2 Then

                If strArr(1) <> "" Then
                    strArr(1) = sender.Tag.ToString
                    frmMain.txtElement.Text = Join(strArr, "+") & strBoundary
                Else
                    'add boundary
                    frmMain.txtElement.Text = sender.Tag.ToString & strBoundary
                End If
            Else
                'add boundary
                frmMain.txtElement.Text = sender.Tag.ToString & strBoundary
            End If


        End If
    End Sub

    Private Sub btnLift_Curv_Click(sender As Object, e As EventArgs) Handles btnLift_Curv.Click
        Dim strBoundary As String = ""
        Dim strArr() As String
        CheckPushedNext(sender.Tag.ToString())
        HighLightElement(StripDance(sender.tag.ToString))
        ' Follows the same boundary and "+" rules as the other lift handlers.
        If frmMain.txtElement.Text.IndexOf(">") >= 0 Then
            strBoundary = ">"
        End If

        If strRight(frmMain.txtElement.Text, 1) = "+" Then
            frmMain.txtElement.Text &= sender.Tag.ToString & strBoundary
        Else
            strArr = Split(frmMain.txtElement.Text, "+")
            If strArr.Length = 2 Then

                If strArr(1) <> "" Then
                    strArr(1) = sender.Tag.ToString
                    frmMain.txtElement.Text = Join(strArr, "+") & strBoundary
                Else
                    'add boundary
                    frmMain.txtElement.Text = sender.Tag.ToString & strBoundary
                End If
            Else
                'add boundary
                frmMain.txtElement.Text = sender.Tag.ToString & strBoundary
            End If


        End If

    End Sub

    Private Sub btnLift_Rota_Click(sender As Object, e As EventArgs) Handles btnLift_Rota.Click
        Dim strBoundary As String = ""
        Dim strArr() As String
        CheckPushedNext(sender.Tag.ToString())
        HighLightElement(StripDance(sender.tag.ToString))
        ' Follows the same boundary and "+" rules as the other lift handlers, so a change to one
        ' handler's rules means changing all four.
        If frmMain.txtElement.Text.IndexOf(">") >= 0 Then
            strBoundary = ">"
        End If

        If strRight(frmMain.txtElement.Text, 1) = "+" Then
            frmMain.txtElement.Text &= sender.Tag.ToString & strBoundary
        Else
            strArr = Split(frmMain.txtElement.Text, "+")
            If strArr.Length = 2 Then

                If strArr(1) <> "" Then
                    strArr(1) = sender.Tag.ToString
                    frmMain.txtElement.Text = Join(strArr, "+") & strBoundary
                Else
                    'add boundary
                    frmMain.txtElement.Text = sender.Tag.ToString & strBoundary
                End If
            Else
                'add boundary
                frmMain.txtElement.Text = sender.Tag.ToString & strBoundary

            End If


        End If

    End Sub

    Private Sub btnLift_Chor_Click(sender As Object, e As EventArgs)
        CheckPushedNext(sender.Tag.ToString())
        HighLightElement(StripDance(sender.tag.ToString))
        '--FOR INPUT TEXT
        If strRight(frmMain.txtElement.Text, 1) = "+" Then
            frmMain.txtElement.Text &= sender.Tag.ToString

        Else
            frmMain.txtElement.Text = sender.Tag.ToString
        End If
    End Sub

    Private Sub btnLift_Lift_Click(sender As Object, e As EventArgs) Handles btnLift_Lift.Click
        CheckPushedNext(sender.Tag.ToString())
        HighLightElement(StripDance(sender.tag.ToString))

        '--FOR INPUT TEXT
        If strRight(frmMain.txtElement.Text, 1) = "+" Then
            frmMain.txtElement.Text &= sender.Tag.ToString

        Else
            frmMain.txtElement.Text = sender.Tag.ToString '--first string type click
        End If
    End Sub

    Private Sub btnLift_Plus_Click(sender As Object, e As EventArgs) Handles btnLift_Plus.Click

        If frmMain.txtElement.Text.Trim = "" Then
            Exit Sub
        Else
            ' The "+" is added only to text that contains "Li" and has no "+" yet, so a following
            ' lift click appends its tag after it.
            If InStr(frmMain.txtElement.Text, "Li") <= 0 Then Exit Sub

            If InStr(frmMain.txtElement.Text, "+") = 0 Then
                frmMain.txtElement.Text &= "+"
            End If

        End If

    End Sub

    Private Sub btnLift_Combo_Click(sender As Object, e As EventArgs) Handles btnLift_Combo.Click

        If frmMain.txtElement.Text.Trim = "" Then
            Exit Sub
        Else
            If InStr(frmMain.txtElement.Text, "Li") <= 0 Then Exit Sub

            ' The two checks run in order: "ALi" becomes "ALi+COMBO" and the second check then
            ' fails; "ALi+" skips the first and becomes "ALi+COMBO"; "ALi+B" is left unchanged.
            If frmMain.txtElement.Text.IndexOf("+") < 0 Then
                frmMain.txtElement.Text &= "+COMBO"
            End If

            If frmMain.txtElement.Text.EndsWith("+") Then
                frmMain.txtElement.Text &= "COMBO"
            End If

        End If

    End Sub

    Private Sub btnLiftExEl_Click(sender As Object, e As EventArgs) Handles btnLiftExEl.Click, btnLift_ExEl.Click

        If frmMain.txtElement.Text.Trim = "" Then
            Exit Sub
        Else
            If InStr(frmMain.txtElement.Text, "Li") <= 0 Then Exit Sub

            ' ExEl uses the same two-step rule as COMBO: it is added after a new "+" or after a
            ' trailing "+", and never replaces an existing second part.
            If frmMain.txtElement.Text.IndexOf("+") < 0 Then
                frmMain.txtElement.Text &= "+ExEl"
            End If

            If frmMain.txtElement.Text.EndsWith("+") Then
                frmMain.txtElement.Text &= "ExEl"
            End If

        End If

    End Sub

#End Region

End Class
