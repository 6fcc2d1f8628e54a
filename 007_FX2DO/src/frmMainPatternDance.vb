''' <summary>
''' Lets the user build a pattern-dance element code in frmMain.txtElement by clicking buttons. On
''' load it maps the six square panels into ppnlDance, routes each square row's five buttons and
''' each key-point column's three buttons to shared handlers, and calls SetPatternDance with the
''' second and third characters of gstrMenuPattern to caption and show the rows for that dance. When
''' gintSegmentCode is 2, SetPatternDance also hides the key-point panels and compacts the rows. A
''' square click replaces the element with the row caption plus the clicked button's Tag, which
''' clears any key-point marks, so key-point clicks come afterwards: btnKP1_Click adds or edits a
''' "+kp" group, the other key-point handlers edit later positions of that group, and each keeps the
''' "&lt;", "&lt;&lt;", "!" and trailing "S" suffixes at the end. Every handler returns focus to
''' frmMain.btnNext1.
''' </summary>
Public Class frmMainPatternDance

#Region "Class Level Declarations"
    Private pstrLiftPlus As String = ""
    ''' <summary>
    ''' Indexed 1 to 6 to match the pnlSqN names; slot 0 and slots 7 to 10 stay Nothing, so any loop
    ''' over this array must keep to 1..6.
    ''' </summary>
    Private ppnlDance(10) As Panel
#End Region

#Region "Control Events"

    Private Sub frmMain_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
    End Sub

    Private Sub frmMain_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Must be filled before SetPatternDance runs below, because that method hides panels
        ' through this array and a Nothing slot would throw.
        ppnlDance(1) = pnlSq1
        ppnlDance(2) = pnlSq2
        ppnlDance(3) = pnlSq3
        ppnlDance(4) = pnlSq4
        ppnlDance(5) = pnlSq5
        ppnlDance(6) = pnlSq6

        ' A row's B and 1 to 4 buttons share that row's handler, which tells them apart only by
        ' their Tag; the row's caption button btnSqN reaches the same handler through its Handles
        ' clause instead.
        AddHandler btnSq1_B.Click, AddressOf btnSq1_Click
        AddHandler btnSq1_1.Click, AddressOf btnSq1_Click
        AddHandler btnSq1_2.Click, AddressOf btnSq1_Click
        AddHandler btnSq1_3.Click, AddressOf btnSq1_Click
        AddHandler btnSq1_4.Click, AddressOf btnSq1_Click

        AddHandler btnSq2_B.Click, AddressOf btnSq2_Click
        AddHandler btnSq2_1.Click, AddressOf btnSq2_Click
        AddHandler btnSq2_2.Click, AddressOf btnSq2_Click
        AddHandler btnSq2_3.Click, AddressOf btnSq2_Click
        AddHandler btnSq2_4.Click, AddressOf btnSq2_Click

        AddHandler btnSq3_B.Click, AddressOf btnSq3_Click
        AddHandler btnSq3_1.Click, AddressOf btnSq3_Click
        AddHandler btnSq3_2.Click, AddressOf btnSq3_Click
        AddHandler btnSq3_3.Click, AddressOf btnSq3_Click
        AddHandler btnSq3_4.Click, AddressOf btnSq3_Click

        AddHandler btnSq4_B.Click, AddressOf btnSq4_Click
        AddHandler btnSq4_1.Click, AddressOf btnSq4_Click
        AddHandler btnSq4_2.Click, AddressOf btnSq4_Click
        AddHandler btnSq4_3.Click, AddressOf btnSq4_Click
        AddHandler btnSq4_4.Click, AddressOf btnSq4_Click

        AddHandler btnSq5_B.Click, AddressOf btnSq5_Click
        AddHandler btnSq5_1.Click, AddressOf btnSq5_Click
        AddHandler btnSq5_2.Click, AddressOf btnSq5_Click
        AddHandler btnSq5_3.Click, AddressOf btnSq5_Click
        AddHandler btnSq5_4.Click, AddressOf btnSq5_Click

        AddHandler btnSq6_B.Click, AddressOf btnSq6_Click
        AddHandler btnSq6_1.Click, AddressOf btnSq6_Click
        AddHandler btnSq6_2.Click, AddressOf btnSq6_Click
        AddHandler btnSq6_3.Click, AddressOf btnSq6_Click
        AddHandler btnSq6_4.Click, AddressOf btnSq6_Click

        ' The Y, N and T buttons of a column share one handler, which uses the clicked button's
        ' Tag as the mark; the column number decides which position in the "+kp" group is written,
        ' KP1 the first and KP4 the fourth.
        AddHandler btnKP1_Y.Click, AddressOf btnKP1_Click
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

        ' Substring(1, 2) takes the second and third characters, so a value such as "xDW" selects
        ' the "DW" case; gstrMenuPattern needs at least three characters or Substring throws
        ' ArgumentOutOfRangeException.
        SetPatternDance(gstrMenuPattern.Substring(1, 2))

    End Sub

#End Region

#Region "Methods"

    ''' <summary>
    ''' Captions the square buttons and shows only the rows the chosen dance uses, then changes the
    ''' layout for segment code 2. Rows are filled from 1 upward, so a dance with n squares shows
    ''' panels 1..n. An abbreviation with no matching case leaves every row hidden and the title
    ''' unchanged.
    ''' </summary>
    Public Sub SetPatternDance(ByVal strAbbr As String)

        Dim ii As Integer

        'Hide all section panels
        For ii = 1 To 6
            ' Reset first so rows left visible by an earlier call with more squares do not stay on
            ' screen.
            ppnlDance(ii).Visible = False
        Next

        Select Case strAbbr

            ' Each case sets the title, captions btnSq1..btnSqN and shows panels 1..N; captions of
            ' rows it does not use keep their earlier text, but those rows sit on hidden panels.
            Case "DW"
                lblPatternDanceTitle.Text = "Dutch Waltz"
                btnSq1.Text = "DW1Sq"
                ppnlDance(1).Visible = True
                btnSq2.Text = "DW2Sq"
                ppnlDance(2).Visible = True

            Case "TC"
                lblPatternDanceTitle.Text = "Tango Canasta"
                btnSq1.Text = "TC1Sq"
                ppnlDance(1).Visible = True
                btnSq2.Text = "TC2Sq"
                ppnlDance(2).Visible = True
                btnSq3.Text = "TC3Sq"
                ppnlDance(3).Visible = True

            Case "SD"
                lblPatternDanceTitle.Text = "Swing Dance"
                ' Segment code 1 gives four squares here; any other value, not just 2, gives two.
                If gintSegmentCode = 1 Then
                    btnSq1.Text = "SD1Sq"
                    ppnlDance(1).Visible = True
                    btnSq2.Text = "SD2Sq"
                    ppnlDance(2).Visible = True
                    btnSq3.Text = "SD3Sq"
                    ppnlDance(3).Visible = True
                    btnSq4.Text = "SD4Sq"
                    ppnlDance(4).Visible = True
                Else
                    btnSq1.Text = "SD1Sq"
                    ppnlDance(1).Visible = True
                    btnSq2.Text = "SD2Sq"
                    ppnlDance(2).Visible = True
                End If

            Case "TF"
                lblPatternDanceTitle.Text = "Tango Fiesta"
                btnSq1.Text = "TF1Sq"
                ppnlDance(1).Visible = True
                btnSq2.Text = "TF2Sq"
                ppnlDance(2).Visible = True
                btnSq3.Text = "TF3Sq"
                ppnlDance(3).Visible = True

            Case "WI"
                lblPatternDanceTitle.Text = "Willow Waltz"
                btnSq1.Text = "WiW1Sq"
                ppnlDance(1).Visible = True
                btnSq2.Text = "WiW2Sq"
                ppnlDance(2).Visible = True

            Case "TX"
                lblPatternDanceTitle.Text = "Ten Fox"
                btnSq1.Text = "TnF1Sq"
                ppnlDance(1).Visible = True
                btnSq2.Text = "TnF2Sq"
                ppnlDance(2).Visible = True
                btnSq3.Text = "TnF3Sq"
                ppnlDance(3).Visible = True
                btnSq4.Text = "TnF4Sq"
                ppnlDance(4).Visible = True

            Case "FO"
                lblPatternDanceTitle.Text = "Fourteenstep"
                btnSq1.Text = "FO1Sq"
                ppnlDance(1).Visible = True
                btnSq2.Text = "FO2Sq"
                ppnlDance(2).Visible = True
                btnSq3.Text = "FO3Sq"
                ppnlDance(3).Visible = True
                btnSq4.Text = "FO4Sq"
                ppnlDance(4).Visible = True

            Case "FT"
                lblPatternDanceTitle.Text = "Foxtrot"
                btnSq1.Text = "FT1Sq"
                ppnlDance(1).Visible = True
                btnSq2.Text = "FT2Sq"
                ppnlDance(2).Visible = True
                btnSq3.Text = "FT3Sq"
                ppnlDance(3).Visible = True
                btnSq4.Text = "FT4Sq"
                ppnlDance(4).Visible = True

            Case "RF"
                lblPatternDanceTitle.Text = "Rocker Foxtrot"
                btnSq1.Text = "RF1Sq"
                ppnlDance(1).Visible = True
                btnSq2.Text = "RF2Sq"
                ppnlDance(2).Visible = True
                btnSq3.Text = "RF3Sq"
                ppnlDance(3).Visible = True
                btnSq4.Text = "RF4Sq"
                ppnlDance(4).Visible = True

            Case "TT"
                lblPatternDanceTitle.Text = "Tea-Time Foxtrot"
                ' In the dances that test the segment code below, code 1 gives plain square
                ' captions, while any other value gives four captions ending in 1Se or 2Se, two
                ' for each square number.
                If gintSegmentCode = 1 Then
                    btnSq1.Text = "TTF1Sq"
                    ppnlDance(1).Visible = True
                    btnSq2.Text = "TTF2Sq"
                    ppnlDance(2).Visible = True
                Else
                    btnSq1.Text = "TTF1Sq1Se"
                    ppnlDance(1).Visible = True
                    btnSq2.Text = "TTF1Sq2Se"
                    ppnlDance(2).Visible = True
                    btnSq3.Text = "TTF2Sq1Se"
                    ppnlDance(3).Visible = True
                    btnSq4.Text = "TTF2Sq2Se"
                    ppnlDance(4).Visible = True
                End If

            Case "EW"
                lblPatternDanceTitle.Text = "European Waltz"
                btnSq1.Text = "EW1Sq"
                ppnlDance(1).Visible = True
                btnSq2.Text = "EW2Sq"
                ppnlDance(2).Visible = True

            Case "AW"
                lblPatternDanceTitle.Text = "American Waltz"
                btnSq1.Text = "AW1Sq"
                ppnlDance(1).Visible = True
                btnSq2.Text = "AW2Sq"
                ppnlDance(2).Visible = True

            Case "WW"
                lblPatternDanceTitle.Text = "Westminster Waltz"
                btnSq1.Text = "WW1Sq1Se"
                ppnlDance(1).Visible = True
                btnSq2.Text = "WW1Sq2Se"
                ppnlDance(2).Visible = True
                btnSq3.Text = "WW2Sq1Se"
                ppnlDance(3).Visible = True
                btnSq4.Text = "WW2Sq2Se"
                ppnlDance(4).Visible = True

            Case "VW"
                lblPatternDanceTitle.Text = "Viennese Waltz"
                btnSq1.Text = "VW1Sq"
                ppnlDance(1).Visible = True
                btnSq2.Text = "VW2Sq"
                ppnlDance(2).Visible = True
                btnSq3.Text = "VW3Sq"
                ppnlDance(3).Visible = True

            Case "OW"
                lblPatternDanceTitle.Text = "Austrian Waltz"
                btnSq1.Text = "OW1Sq1Se"
                ppnlDance(1).Visible = True
                btnSq2.Text = "OW1Sq2Se"
                ppnlDance(2).Visible = True
                btnSq3.Text = "OW2Sq1Se"
                ppnlDance(3).Visible = True
                btnSq4.Text = "OW2Sq2Se"
                ppnlDance(4).Visible = True

            Case "SW"
                lblPatternDanceTitle.Text = "Starlight Waltz"
                btnSq1.Text = "SW1Sq1Se"
                ppnlDance(1).Visible = True
                btnSq2.Text = "SW1Sq2Se"
                ppnlDance(2).Visible = True
                btnSq3.Text = "SW2Sq1Se"
                ppnlDance(3).Visible = True
                btnSq4.Text = "SW2Sq2Se"
                ppnlDance(4).Visible = True

            Case "RW"
                lblPatternDanceTitle.Text = "Ravensburger Waltz"
                btnSq1.Text = "RW1Sq1Se"
                ppnlDance(1).Visible = True
                btnSq2.Text = "RW1Sq2Se"
                ppnlDance(2).Visible = True
                btnSq3.Text = "RW2Sq1Se"
                ppnlDance(3).Visible = True
                btnSq4.Text = "RW2Sq2Se"
                ppnlDance(4).Visible = True

            Case "GW"
                lblPatternDanceTitle.Text = "Golden Waltz"
                btnSq1.Text = "GW1Sq1Se"
                ppnlDance(1).Visible = True
                btnSq2.Text = "GW1Sq2Se"
                ppnlDance(2).Visible = True
                btnSq3.Text = "GW2Sq1Se"
                ppnlDance(3).Visible = True
                btnSq4.Text = "GW2Sq2Se"
                ppnlDance(4).Visible = True

            ' The only case that uses rows 5 and 6, so those two captions are set nowhere else.
            Case "KI"
                lblPatternDanceTitle.Text = "Kilian"
                btnSq1.Text = "KI1Sq"
                ppnlDance(1).Visible = True
                btnSq2.Text = "KI2Sq"
                ppnlDance(2).Visible = True
                btnSq3.Text = "KI3Sq"
                ppnlDance(3).Visible = True
                btnSq4.Text = "KI4Sq"
                ppnlDance(4).Visible = True
                btnSq5.Text = "KI5Sq"
                ppnlDance(5).Visible = True
                btnSq6.Text = "KI6Sq"
                ppnlDance(6).Visible = True

            Case "YP"
                lblPatternDanceTitle.Text = "Yankee Polka"
                btnSq1.Text = "YP1Sq1Se"
                ppnlDance(1).Visible = True
                btnSq2.Text = "YP1Sq2Se"
                ppnlDance(2).Visible = True
                btnSq3.Text = "YP2Sq1Se"
                ppnlDance(3).Visible = True
                btnSq4.Text = "YP2Sq2Se"
                ppnlDance(4).Visible = True

            Case "QS"
                lblPatternDanceTitle.Text = "Quickstep"
                btnSq1.Text = "QS1Sq"
                ppnlDance(1).Visible = True
                btnSq2.Text = "QS2Sq"
                ppnlDance(2).Visible = True
                btnSq3.Text = "QS3Sq"
                ppnlDance(3).Visible = True
                btnSq4.Text = "QS4Sq"
                ppnlDance(4).Visible = True

            Case "FS"
                lblPatternDanceTitle.Text = "Finnstep"
                If gintSegmentCode = 1 Then
                    btnSq1.Text = "FS1Sq"
                    ppnlDance(1).Visible = True
                    btnSq2.Text = "FS2Sq"
                    ppnlDance(2).Visible = True
                Else
                    btnSq1.Text = "FS1Sq1Se"
                    ppnlDance(1).Visible = True
                    btnSq2.Text = "FS1Sq2Se"
                    ppnlDance(2).Visible = True
                    btnSq3.Text = "FS2Sq1Se"
                    ppnlDance(3).Visible = True
                    btnSq4.Text = "FS2Sq2Se"
                    ppnlDance(4).Visible = True
                End If

            Case "PD"
                lblPatternDanceTitle.Text = "Paso Doble"
                btnSq1.Text = "PD1Sq"
                ppnlDance(1).Visible = True
                btnSq2.Text = "PD2Sq"
                ppnlDance(2).Visible = True
                btnSq3.Text = "PD3Sq"
                ppnlDance(3).Visible = True

            Case "RH"
                lblPatternDanceTitle.Text = "Rhumba"
                btnSq1.Text = "RH1Sq"
                ppnlDance(1).Visible = True
                btnSq2.Text = "RH2Sq"
                ppnlDance(2).Visible = True
                btnSq3.Text = "RH3Sq"
                ppnlDance(3).Visible = True
                btnSq4.Text = "RH4Sq"
                ppnlDance(4).Visible = True

            Case "CC"
                lblPatternDanceTitle.Text = "Cha Cha Congelado"
                btnSq1.Text = "CC1Sq"
                ppnlDance(1).Visible = True
                btnSq2.Text = "CC2Sq"
                ppnlDance(2).Visible = True

            Case "SS"
                lblPatternDanceTitle.Text = "Silver Samba"
                btnSq1.Text = "SS1Sq1Se"
                ppnlDance(1).Visible = True
                btnSq2.Text = "SS1Sq2Se"
                ppnlDance(2).Visible = True
                btnSq3.Text = "SS2Sq1Se"
                ppnlDance(3).Visible = True
                btnSq4.Text = "SS2Sq2Se"
                ppnlDance(4).Visible = True

            Case "TA"
                lblPatternDanceTitle.Text = "Tango"
                btnSq1.Text = "TA1Sq"
                ppnlDance(1).Visible = True
                btnSq2.Text = "TA2Sq"
                ppnlDance(2).Visible = True

            Case "AT"
                lblPatternDanceTitle.Text = "Argentine Tango"
                If gintSegmentCode = 1 Then
                    btnSq1.Text = "AT1Sq"
                    ppnlDance(1).Visible = True
                    btnSq2.Text = "AT2Sq"
                    ppnlDance(2).Visible = True
                Else
                    btnSq1.Text = "AT1Sq1Se"
                    ppnlDance(1).Visible = True
                    btnSq2.Text = "AT1Sq2Se"
                    ppnlDance(2).Visible = True
                    btnSq3.Text = "AT2Sq1Se"
                    ppnlDance(3).Visible = True
                    btnSq4.Text = "AT2Sq2Se"
                    ppnlDance(4).Visible = True
                End If

            Case "TR"
                lblPatternDanceTitle.Text = "Tango Romantica"
                btnSq1.Text = "TR1Sq1Se"
                ppnlDance(1).Visible = True
                btnSq2.Text = "TR1Sq2Se"
                ppnlDance(2).Visible = True
                btnSq3.Text = "TR2Sq1Se"
                ppnlDance(3).Visible = True
                btnSq4.Text = "TR2Sq2Se"
                ppnlDance(4).Visible = True

            Case "RB"
                lblPatternDanceTitle.Text = "Rhythm Blues"
                btnSq1.Text = "RB1Sq"
                ppnlDance(1).Visible = True
                btnSq2.Text = "RB2Sq"
                ppnlDance(2).Visible = True
                btnSq3.Text = "RB3Sq"
                ppnlDance(3).Visible = True

            Case "BL"
                lblPatternDanceTitle.Text = "Blues"
                btnSq1.Text = "BL1Sq"
                ppnlDance(1).Visible = True
                btnSq2.Text = "BL2Sq"
                ppnlDance(2).Visible = True
                btnSq3.Text = "BL3Sq"
                ppnlDance(3).Visible = True

            Case "MB"
                lblPatternDanceTitle.Text = "Midnight Blues"
                btnSq1.Text = "MB1Sq1Se"
                ppnlDance(1).Visible = True
                btnSq2.Text = "MB1Sq2Se"
                ppnlDance(2).Visible = True
                btnSq3.Text = "MB2Sq1Se"
                ppnlDance(3).Visible = True
                btnSq4.Text = "MB2Sq2Se"
                ppnlDance(4).Visible = True

        End Select

        'one segment: shift pattern dance layout
        If gintSegmentCode = 2 Then
            'hide KPs
            pnlKP1.Visible = False
            pnlKP2.Visible = False
            pnlKP3.Visible = False
            pnlKP4.Visible = False
            'change squares and lifts
            'make button B and squares1 wider than all others
            btnSq1_2.Visible = False
            btnSq1_3.Visible = False
            btnSq1_4.Visible = False
            btnSq2_2.Visible = False
            btnSq2_3.Visible = False
            btnSq2_4.Visible = False
            btnSq3_2.Visible = False
            btnSq3_3.Visible = False
            btnSq3_4.Visible = False
            btnSq4_2.Visible = False
            btnSq4_3.Visible = False
            btnSq4_4.Visible = False
            btnSq5_2.Visible = False
            btnSq5_3.Visible = False
            btnSq5_4.Visible = False
            btnSq6_2.Visible = False
            btnSq6_3.Visible = False
            btnSq6_4.Visible = False
            ' Widths and Left values are computed from the current ones, so they compound if this
            ' method runs again on the same form; Load runs it once. CInt rounds halves to even,
            ' so a width of 25 gives 62.5 and then 62, while 40 gives exactly 100.
            btnSq1_B.Width = CInt(btnSq1_B.Width * 2.5)
            btnSq1_1.Width = CInt(btnSq1_1.Width * 2.5)
            ' Left is taken from btnSqN_2, which is hidden but still keeps its position, so the
            ' first button starts 50 pixels to the right of where the second one sat.
            btnSq1_1.Left = btnSq1_2.Left + 50
            btnSq2_B.Width = CInt(btnSq2_B.Width * 2.5)
            btnSq2_1.Width = CInt(btnSq2_1.Width * 2.5)
            btnSq2_1.Left = btnSq2_2.Left + 50
            btnSq3_B.Width = CInt(btnSq3_B.Width * 2.5)
            btnSq3_1.Width = CInt(btnSq3_1.Width * 2.5)
            btnSq3_1.Left = btnSq3_2.Left + 50
            btnSq4_B.Width = CInt(btnSq4_B.Width * 2.5)
            btnSq4_1.Width = CInt(btnSq4_1.Width * 2.5)
            btnSq4_1.Left = btnSq4_2.Left + 50
            btnSq5_B.Width = CInt(btnSq5_B.Width * 2.5)
            btnSq5_1.Width = CInt(btnSq5_1.Width * 2.5)
            btnSq5_1.Left = btnSq5_2.Left + 50
            btnSq6_B.Width = CInt(btnSq6_B.Width * 2.5)
            btnSq6_1.Width = CInt(btnSq6_1.Width * 2.5)
            btnSq6_1.Left = btnSq6_2.Left + 50
            'shift down
            pnlSq1.Top = pnlSq1.Top + 20
            ' Offsets grow by 20 per row, so each row moves 20 pixels further from the one above
            ' it; two rows that were 60 apart end 80 apart.
            pnlSq2.Top = pnlSq2.Top + 40
            pnlSq3.Top = pnlSq3.Top + 60
            pnlSq4.Top = pnlSq4.Top + 80
            pnlSq5.Top = pnlSq5.Top + 100
            pnlSq6.Top = pnlSq6.Top + 120
        End If


    End Sub

    ''' <summary>
    ''' Set the element text to the button contents.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnDance_Click(sender As Object, e As EventArgs)

        ' sender is typed Object, so .text is resolved by late binding at run time; the element
        ' becomes the clicked control's caption, replacing whatever text was there.
        frmMain.txtElement.Text = sender.text.ToString
        frmMain.btnNext1.Focus()

    End Sub

    ''' <summary>
    ''' Writes the first key-point mark from the clicked button's Tag. It strips the suffixes, then
    ''' either overwrites the first character after the first "+kp" or, with no "+kp" yet, appends
    ''' "+kp" and the mark, and finally re-appends the suffixes. For example "X+kpYN&lt;S" with Tag
    ''' "T" becomes "X+kpTN&lt;S", and "X!" becomes "X+kpT!". Of the handlers here, only this one
    ''' can create the group.
    ''' </summary>
    Friend Sub btnKP1_Click(sender As Object, e As EventArgs)

        ' Nothing is done without an element or a mark; an element containing "PSt" gets no group
        ' from this handler, and btnKP2..4 only edit an existing group, so such elements get no
        ' key-point marks through these buttons.
        If frmMain.txtElement.Text = "" _
        Or sender.Tag.ToString.Trim = "" _
        Or frmMain.txtElement.Text.IndexOf("PSt") >= 0 Then Exit Sub

        'parse out trailing suffixes
        Dim strElement As String = frmMain.txtElement.Text
        Dim strArray() As String
        Dim strStance As String = ""
        Dim strDance As String = ""
        Dim strStandard As String = ""

        ' The "<<" test must come before "<", or a "<<" element would record only "<" and lose one
        ' character when rebuilt. Replace removes every occurrence anywhere in the text, not just
        ' a trailing one.
        If InStr(strElement, "<<") <> 0 Then
            strStance = "<<"
            strElement = Replace(strElement, "<<", "")
        ElseIf InStr(strElement, "<") <> 0 Then
            strStance = "<"
            strElement = Replace(strElement, "<", "")
        End If

        If InStr(strElement, "!") <> 0 Then
            strDance = "!"
            strElement = Replace(strElement, "!", "")
        End If

        ' Any final "S" left after removing the other marks counts as a suffix, so in the append
        ' branch the new group lands before it: "XS" becomes "X+kpTS".
        If strElement.EndsWith("S") Then
            strStandard = "S"
            strElement = strElement.Substring(0, strElement.Length - 1)
        End If

        If InStr(strElement, "+kp") <> 0 Then   'without suffix
            strArray = Split(strElement, "+kp")
            ' The Mid statement overwrites in place with length 1, so only the first character of
            ' the Tag is used and the group keeps its length; only the part after the first "+kp"
            ' changes, and Join puts any later "+kp" separators back.
            Mid(strArray(1), 1, 1) = sender.Tag.ToString
            frmMain.txtElement.Text = Join(strArray, "+kp")
        Else
            frmMain.txtElement.Text = strElement & "+kp" & sender.Tag.ToString
        End If
        ' Suffixes return in the fixed order stance, "!", "S", whatever their order before: "X!<"
        ' with Tag "T" ends as "X+kpT<!".
        frmMain.txtElement.Text &= strStance & strDance & strStandard

        frmMain.btnNext1.Focus()

    End Sub

    ''' <summary>
    ''' Same parsing as btnKP1_Click, but it writes the second mark and has no "PSt" check. Without
    ''' a "+kp" group the text stays as it is. A group of two or more marks has its second one
    ''' overwritten; a shorter group gets the mark appended, so "X+kpY" with Tag "N" becomes
    ''' "X+kpYN" and an empty group takes the mark as its first.
    ''' </summary>
    Friend Sub btnKP2_Click(sender As Object, e As EventArgs)

        If frmMain.txtElement.Text = "" _
       Or sender.Tag.ToString.Trim = "" Then Exit Sub

        'parse out trailing suffixes
        Dim strElement As String = frmMain.txtElement.Text
        Dim strArray() As String
        Dim strStance As String = ""
        Dim strDance As String = ""
        Dim strStandard As String = ""

        If InStr(strElement, "<<") <> 0 Then
            strStance = "<<"
            strElement = Replace(strElement, "<<", "")
        ElseIf InStr(strElement, "<") <> 0 Then
            strStance = "<"
            strElement = Replace(strElement, "<", "")
        End If

        If InStr(strElement, "!") <> 0 Then
            strDance = "!"
            strElement = Replace(strElement, "!", "")
        End If

        If strElement.EndsWith("S") Then
            strStandard = "S"
            strElement = strElement.Substring(0, strElement.Length - 1)
        End If

        If InStr(strElement, "+kp") <> 0 Then   'without suffix
            strArray = Split(strElement, "+kp")
            If strArray(1).Length >= 2 Then
                Mid(strArray(1), 2, 1) = sender.Tag.ToString
            Else
                strArray(1) &= sender.Tag.ToString
            End If
            frmMain.txtElement.Text = Join(strArray, "+kp")
            frmMain.txtElement.Text &= strStance & strDance & strStandard
        End If

        frmMain.btnNext1.Focus()
    End Sub

    ''' <summary>
    ''' Writes the third mark. The text is rebuilt only when a "+kp" group exists, and then the
    ''' suffixes are re-appended in the fixed order even when the group had fewer than two marks and
    ''' so kept its marks unchanged.
    ''' </summary>
    Friend Sub btnKP3_Click(sender As Object, e As EventArgs)

        If frmMain.txtElement.Text = "" Then Exit Sub

        If frmMain.txtElement.Text = "" _
       Or sender.Tag.ToString.Trim = "" Then Exit Sub

        'parse out trailing suffixes
        Dim strElement As String = frmMain.txtElement.Text
        Dim strArray() As String
        Dim strStance As String = ""
        Dim strDance As String = ""
        Dim strStandard As String = ""

        If InStr(strElement, "<<") <> 0 Then
            strStance = "<<"
            strElement = Replace(strElement, "<<", "")
        ElseIf InStr(strElement, "<") <> 0 Then
            strStance = "<"
            strElement = Replace(strElement, "<", "")
        End If

        If InStr(strElement, "!") <> 0 Then
            strDance = "!"
            strElement = Replace(strElement, "!", "")
        End If

        If strElement.EndsWith("S") Then
            strStandard = "S"
            strElement = strElement.Substring(0, strElement.Length - 1)
        End If

        If InStr(strElement, "+kp") <> 0 Then   'without suffix
            strArray = Split(strElement, "+kp")
            ' Overwrites the third mark when the group has at least three; otherwise the mark is
            ' appended only when the group has exactly two marks, so it lands in the third slot.
            If strArray(1).Length >= 3 Then
                Mid(strArray(1), 3, 1) = sender.Tag.ToString
            ElseIf strArray(1).Length = 2 Then
                strArray(1) &= sender.Tag.ToString
            End If
            frmMain.txtElement.Text = Join(strArray, "+kp")
            frmMain.txtElement.Text &= strStance & strDance & strStandard
        End If

        frmMain.btnNext1.Focus()

    End Sub

    ''' <summary>
    ''' Writes the fourth mark, under the same rules as btnKP3_Click moved one place along:
    ''' "X+kpYNT" with Tag "Y" becomes "X+kpYNTY", while "X+kpYN" keeps its marks unchanged.
    ''' </summary>
    Friend Sub btnKP4_Click(sender As Object, e As EventArgs)

        If frmMain.txtElement.Text = "" Then Exit Sub

        If frmMain.txtElement.Text = "" _
       Or sender.Tag.ToString.Trim = "" Then Exit Sub

        'parse out trailing suffixes
        Dim strElement As String = frmMain.txtElement.Text
        Dim strArray() As String
        Dim strStance As String = ""
        Dim strDance As String = ""
        Dim strStandard As String = ""

        If InStr(strElement, "<<") <> 0 Then
            strStance = "<<"
            strElement = Replace(strElement, "<<", "")
        ElseIf InStr(strElement, "<") <> 0 Then
            strStance = "<"
            strElement = Replace(strElement, "<", "")
        End If

        If InStr(strElement, "!") <> 0 Then
            strDance = "!"
            strElement = Replace(strElement, "!", "")
        End If

        If strElement.EndsWith("S") Then
            strStandard = "S"
            strElement = strElement.Substring(0, strElement.Length - 1)
        End If

        If InStr(strElement, "+kp") <> 0 Then   'without suffix
            strArray = Split(strElement, "+kp")
            ' Overwrites the fourth mark when the group has at least four; otherwise the mark is
            ' appended only when the group has exactly three marks, so it lands in the fourth slot.
            If strArray(1).Length >= 4 Then
                Mid(strArray(1), 4, 1) = sender.Tag.ToString
            ElseIf strArray(1).Length = 3 Then
                strArray(1) &= sender.Tag.ToString
            End If
            frmMain.txtElement.Text = Join(strArray, "+kp")
            frmMain.txtElement.Text &= strStance & strDance & strStandard
        End If

        frmMain.btnNext1.Focus()

    End Sub


    ''' <summary>
    ''' Wired by Handles to the caption button btnSq1 and by AddHandler in Load to the row's B and 1
    ''' to 4 buttons; the result is this row's caption followed by the clicked button's Tag, so with
    ''' caption "DW1Sq" the Tag is appended straight after "DW1Sq". Assigning the whole text drops
    ''' any key-point group and suffixes. Tag is read by late binding, so a button whose Tag is
    ''' Nothing makes ToString throw.
    ''' </summary>
    Private Sub btnSq1_Click(sender As Object, e As EventArgs) Handles btnSq1.Click

        frmMain.txtElement.Text = btnSq1.Text & sender.Tag.ToString
        frmMain.btnNext1.Focus()

    End Sub

    ''' <summary>
    ''' Same as btnSq1_Click for row 2, reading btnSq2's caption, which SetPatternDance sets for
    ''' each dance.
    ''' </summary>
    Private Sub btnSq2_Click(sender As Object, e As EventArgs) Handles btnSq2.Click

        frmMain.txtElement.Text = btnSq2.Text & sender.Tag.ToString
        frmMain.btnNext1.Focus()

    End Sub

    ''' <summary>
    ''' Same as btnSq1_Click for row 3; only dances with three or more squares caption and show this
    ''' row.
    ''' </summary>
    Private Sub btnSq3_Click(sender As Object, e As EventArgs) Handles btnSq3.Click

        frmMain.txtElement.Text = btnSq3.Text & sender.Tag.ToString
        frmMain.btnNext1.Focus()

    End Sub

    ''' <summary>
    ''' Same as btnSq1_Click for row 4; only dances with four or more squares, or a split-caption
    ''' variant, caption and show this row.
    ''' </summary>
    Private Sub btnSq4_Click(sender As Object, e As EventArgs) Handles btnSq4.Click

        frmMain.txtElement.Text = btnSq4.Text & sender.Tag.ToString
        frmMain.btnNext1.Focus()

    End Sub

    ''' <summary>
    ''' Same as btnSq1_Click for row 5, whose caption only the "KI" case sets; for other dances the
    ''' panel stays hidden and the caption keeps its earlier text.
    ''' </summary>
    Private Sub btnSq5_Click(sender As Object, e As EventArgs) Handles btnSq5.Click

        frmMain.txtElement.Text = btnSq5.Text & sender.Tag.ToString
        frmMain.btnNext1.Focus()

    End Sub

    ''' <summary>
    ''' Same as btnSq1_Click for row 6, which, like row 5, only the "KI" case captions and shows.
    ''' </summary>
    Private Sub btnSq6_Click(sender As Object, e As EventArgs) Handles btnSq6.Click

        frmMain.txtElement.Text = btnSq6.Text & sender.Tag.ToString
        frmMain.btnNext1.Focus()

    End Sub

#End Region

End Class
