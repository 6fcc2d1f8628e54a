''' <summary>
''' Shows a deduction screen over the main form's display panel, with up to ten editable judge rows
''' and up to ten read-only display rows, both filled from shared global deduction tables of 30
''' entries and sorted by code range. Load gathers the designer controls into 1-based arrays, places
''' a hosted WPF text block on each row button, and then calls FormInitial, which makes each judge
''' row either a numeric step button or a vote toggle. Button and clear clicks change the global
''' values, rebuild the full deduction message in SendAllDedProc and, when the send button reads
''' SENT, resend marks through the main form. While the form is visible a timer refreshes the
''' displayed points through DispDeducions, and Redisp rewrites texts and colours without changing
''' the layout.
''' </summary>
Public Class frmMainDed
    ''' <summary>
    ''' Set on the first Shown event so the one-time setup there runs only once, even if the form is
    ''' shown again.
    ''' </summary>
    Private pbolFormInitial As Boolean
    ' Index in the global deduction tables for each of the judge's rows 1 to 10.
    Private pintDedIndex(11) As Integer

    ''' <summary>
    ''' Designer controls of the ten editable rows, gathered into arrays during Load; element 0
    ''' stays empty so row numbers 1 to 10 index them directly.
    ''' </summary>
    Public pnlDed() As Panel
    Public lblCriterias() As Label
    Public lblDeductionPoints() As Label
    Public btnDecimal() As Button
    Public btnClear() As Button

    ''' <summary>
    ''' Read-only rows for entries with codes from 71 to 79; the ElementHost and text block arrays
    ''' hold the WPF captions drawn over each judge row button.
    ''' </summary>
    Public pnlDispDed() As Panel
    Public lblDispCriterias() As Label
    Public lblDispDeductionPoints() As Label
    Public elmHost() As System.Windows.Forms.Integration.ElementHost
    Public txtBlkDedDecimal() As Global.BELREVIK.BELREVIK.TextBlockNarrowFontFlat

    Private Sub frmMainDed_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        gbolShowDeductions = True
        ' gbolShowDeductions is set on every show, but button enabling, the lock message and the
        ' authorised message are set only the first time.
        If pbolFormInitial = False Then
            pbolFormInitial = True
            Call EnabledButtonProc(gbolJugeInput)
            ' Copies the main form's lock message visibility at this moment; later changes on the
            ' main form are not followed here.
            lblLockMessage.Visible = frmMain.lblLockMessage.Visible

            If gbolDecideElements = True Then
                Call EnableAuthorizedMessage(True)
            Else
                Call EnableAuthorizedMessage(False)
            End If

            gLogger.WriteAppLog("Ded screan is shown.", gclsInitRS.IdentificationCode)
        End If

    End Sub

    Private Sub frmMain_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

        gbolShowDeductions = False
        Dim i As Integer
        ' Detaches the handlers that Load added by hand, since Handles clauses do not cover them;
        ' rows 1 to 10 match the loop that added them.
        For i = 1 To 10
            RemoveHandler txtBlkDedDecimal(i).PreviewMouseDown, AddressOf btnDecimal_Click
            RemoveHandler btnDecimal(i).EnabledChanged, AddressOf btnDecimal_EnabledChanged
        Next

        gLogger.WriteAppLog("Ded screen is closed.", gclsInitRS.IdentificationCode)

    End Sub

    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim i As Integer

        gLogger.WriteAppLog("Ded screan is loading.", gclsInitRS.IdentificationCode)

        ' Layout is suspended while the form is sized onto the main form's display panel and ten
        ' captions are inserted; ResumeLayout at the end applies it all at once.
        Me.SuspendLayout()
        Me.Left = frmMain.pnlDispForm.Left
        Me.Top = frmMain.pnlDispForm.Top
        Me.Width = frmMain.pnlDispForm.Width
        Me.Height = frmMain.pnlDispForm.Height

        ' Each control array is sized 0 to 11 and filled only at 1 to 10, so the row number, the
        ' text block Tag and the sender Tag read in the click handlers all share one index.
        ReDim pnlDed(11)
        pnlDed(1) = pnlDed1
        pnlDed(2) = pnlDed2
        pnlDed(3) = pnlDed3
        pnlDed(4) = pnlDed4
        pnlDed(5) = pnlDed5
        pnlDed(6) = pnlDed6
        pnlDed(7) = pnlDed7
        pnlDed(8) = pnlDed8
        pnlDed(9) = pnlDed9
        pnlDed(10) = pnlDed10

        ReDim lblCriterias(11)
        lblCriterias(1) = lblCriteria1
        lblCriterias(2) = lblCriteria2
        lblCriterias(3) = lblCriteria3
        lblCriterias(4) = lblCriteria4
        lblCriterias(5) = lblCriteria5
        lblCriterias(6) = lblCriteria6
        lblCriterias(7) = lblCriteria7
        lblCriterias(8) = lblCriteria8
        lblCriterias(9) = lblCriteria9
        lblCriterias(10) = lblCriteria10

        ReDim lblDeductionPoints(11)
        lblDeductionPoints(1) = lblDeductionPoints1
        lblDeductionPoints(2) = lblDeductionPoints2
        lblDeductionPoints(3) = lblDeductionPoints3
        lblDeductionPoints(4) = lblDeductionPoints4
        lblDeductionPoints(5) = lblDeductionPoints5
        lblDeductionPoints(6) = lblDeductionPoints6
        lblDeductionPoints(7) = lblDeductionPoints7
        lblDeductionPoints(8) = lblDeductionPoints8
        lblDeductionPoints(9) = lblDeductionPoints9
        lblDeductionPoints(10) = lblDeductionPoints10

        ReDim btnDecimal(11)
        btnDecimal(1) = btnDecimal1
        btnDecimal(2) = btnDecimal2
        btnDecimal(3) = btnDecimal3
        btnDecimal(4) = btnDecimal4
        btnDecimal(5) = btnDecimal5
        btnDecimal(6) = btnDecimal6
        btnDecimal(7) = btnDecimal7
        btnDecimal(8) = btnDecimal8
        btnDecimal(9) = btnDecimal9
        btnDecimal(10) = btnDecimal10

        ReDim btnClear(11)
        btnClear(1) = btnClear1
        btnClear(2) = btnClear2
        btnClear(3) = btnClear3
        btnClear(4) = btnClear4
        btnClear(5) = btnClear5
        btnClear(6) = btnClear6
        btnClear(7) = btnClear7
        btnClear(8) = btnClear8
        btnClear(9) = btnClear9
        btnClear(10) = btnClear10

        ReDim pnlDispDed(11)
        pnlDispDed(1) = pnlDispDed1
        pnlDispDed(2) = pnlDispDed2
        pnlDispDed(3) = pnlDispDed3
        pnlDispDed(4) = pnlDispDed4
        pnlDispDed(5) = pnlDispDed5
        pnlDispDed(6) = pnlDispDed6
        pnlDispDed(7) = pnlDispDed7
        pnlDispDed(8) = pnlDispDed8
        pnlDispDed(9) = pnlDispDed9
        pnlDispDed(10) = pnlDispDed10

        ReDim lblDispCriterias(11)
        lblDispCriterias(1) = lblDispCriteria1
        lblDispCriterias(2) = lblDispCriteria2
        lblDispCriterias(3) = lblDispCriteria3
        lblDispCriterias(4) = lblDispCriteria4
        lblDispCriterias(5) = lblDispCriteria5
        lblDispCriterias(6) = lblDispCriteria6
        lblDispCriterias(7) = lblDispCriteria7
        lblDispCriterias(8) = lblDispCriteria8
        lblDispCriterias(9) = lblDispCriteria9
        lblDispCriterias(10) = lblDispCriteria10

        ReDim lblDispDeductionPoints(11)
        lblDispDeductionPoints(1) = lblDispDeductionPoints1
        lblDispDeductionPoints(2) = lblDispDeductionPoints2
        lblDispDeductionPoints(3) = lblDispDeductionPoints3
        lblDispDeductionPoints(4) = lblDispDeductionPoints4
        lblDispDeductionPoints(5) = lblDispDeductionPoints5
        lblDispDeductionPoints(6) = lblDispDeductionPoints6
        lblDispDeductionPoints(7) = lblDispDeductionPoints7
        lblDispDeductionPoints(8) = lblDispDeductionPoints8
        lblDispDeductionPoints(9) = lblDispDeductionPoints9
        lblDispDeductionPoints(10) = lblDispDeductionPoints10

        ReDim elmHost(20)
        ReDim txtBlkDedDecimal(20)

        ' For each row, a WPF text block inside an ElementHost docked to fill the button becomes
        ' the visible caption; its colours are copied from the designer button so the first paint
        ' matches it.
        For i = 1 To 10
            elmHost(i) = New System.Windows.Forms.Integration.ElementHost

            elmHost(i).Location = New Point(0, 0)
            elmHost(i).Size = New Size(btnDecimal(i).Size.Width, btnDecimal(i).Size.Height)
            elmHost(i).Text = ""
            elmHost(i).Font = New System.Drawing.Font("Arial", 60.0!, System.Drawing.FontStyle.Regular)

            txtBlkDedDecimal(i) = New Global.BELREVIK.BELREVIK.TextBlockNarrowFontFlat
            txtBlkDedDecimal(i).InitializeComponent()
            ' The Tag holds the row number, which the click handler reads from sender, so a click
            ' on the caption acts on the same row as a click on the button.
            txtBlkDedDecimal(i).Tag = i
            ' The hosted element covers the whole button face, so its mouse-down is sent to the
            ' button's click handler.
            AddHandler txtBlkDedDecimal(i).PreviewMouseDown, AddressOf btnDecimal_Click
            txtBlkDedDecimal(i).CustomProperty.BackColor = btnDecimal(i).BackColor
            txtBlkDedDecimal(i).CustomProperty.FontColor = btnDecimal(i).ForeColor
            txtBlkDedDecimal(i).CustomProperty.Padding = New System.Windows.Forms.Padding(10 * 1, 10 * 1, 10 * 1, 10 * 1)

            elmHost(i).Dock = DockStyle.Fill
            elmHost(i).Child = txtBlkDedDecimal(i)

            Me.btnDecimal(i).Controls.Add(elmHost(i))
            elmHost(i).BringToFront()
            ' Keeps the caption's font colour following the button's Enabled state.
            AddHandler btnDecimal(i).EnabledChanged, AddressOf btnDecimal_EnabledChanged
        Next

        ' Runs only after all arrays and hosts exist, because FormInitial indexes every one of
        ' them.
        Call FormInitial()

        gbolLookedDeduction = True
        Me.ResumeLayout()

    End Sub

    Private Sub frmMainDed_VisibleChanged(sender As Object, e As System.EventArgs) Handles Me.VisibleChanged

        gLogger.WriteAppLog("Ded screen is changed visible.", gclsInitRS.IdentificationCode)

        ' Polling runs only while the form is visible; each tick redraws point values through
        ' DispDeducions.
        If Me.Visible = True Then
            timUpdateDeduction.Enabled = True
        Else
            timUpdateDeduction.Enabled = False
        End If

    End Sub

    Private Sub btnMainPage_Click(sender As Object, e As EventArgs) Handles btnMainPage.Click
        gLogger.WriteOpeLog("Click Main on Ded screan.", gclsInitRS.IdentificationCode)

        ' Hides the host panel, clears the shared showing flag and disposes this form instead of
        ' closing it.
        frmMain.pnlDispForm.Visible = False
        gbolShowDeductions = False
        Me.Dispose()
    End Sub

    Private Sub btnDecimal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
    btnDecimal1.Click, btnDecimal2.Click, btnDecimal3.Click, btnDecimal4.Click, btnDecimal5.Click, _
    btnDecimal6.Click, btnDecimal7.Click, btnDecimal8.Click, btnDecimal9.Click, btnDecimal10.Click

        ' The row number comes from sender's Tag through late binding, and pintDedIndex turns it
        ' into the global table entry.
        Dim intDed As Integer
        Dim strMessage As String
        strMessage = ""

        gLogger.WriteOpeLog("Click ""-"" on Ded screan.", gclsInitRS.IdentificationCode)

        ' For a non-vote entry the click lowers the value by one step in hundredths, refused past
        ' the maximum. Example: label "-0.50" gives -50; a step of 10 gives -60; with a maximum of
        ' 50, 50 < 60, so it returns to -50, the label stays "-0.50" and gintDedValue keeps 50.
        If gintDedVote(pintDedIndex(sender.tag)) = 0 Then
            ' The label text is converted implicitly to a number, so it must hold a value
            ' formatted like "-0.50"; multiplying by 100 works in whole hundredths.
            intDed = lblDeductionPoints(sender.tag).Text * 100
            intDed = intDed - gintDedStep(pintDedIndex(sender.tag))
            If gintDedMax(pintDedIndex(sender.tag)) < intDed * -1 Then
                intDed = intDed + gintDedStep(pintDedIndex(sender.tag))
            End If
            ' The three format sections cover positive, negative and zero, so -60 shows as "-0.60"
            ' and 0 as "0.00"; the global value is stored as the positive, negated count.
            lblDeductionPoints(sender.tag).Text = Format(intDed / 100, "+0.00;-0.00;0.00")
            gintDedValue(pintDedIndex(sender.tag)) = intDed * -1
            strMessage = lblDeductionPoints(sender.tag).Text
        Else
            ' A vote entry only changes from 0 to 1 and turns red; clicking a row already voted
            ' leaves value and caption as they are and logs an empty value.
            If gintDedValue(pintDedIndex(sender.tag)) = 0 Then
                gintDedValue(pintDedIndex(sender.tag)) = 1
                txtBlkDedDecimal(sender.tag).CustomProperty.BackColor() = Color.Red
                If gstrLang = "E" Then
                    txtBlkDedDecimal(sender.tag).CustomProperty.Text = "Voted"
                Else
                    txtBlkDedDecimal(sender.tag).CustomProperty.Text = "減点に賛成しました"
                End If
                strMessage = "Voted"
            End If
        End If

        gLogger.WriteOpeLog("Target is """ & lblDispCriterias(sender.tag).Text & """. Value is """ & strMessage & """ .", gclsInitRS.IdentificationCode)

        ' Each click resends every row, not only the one clicked.
        SendAllDedProc()

        ' When the send button already reads SENT, both send buttons go through ChangeSendStatus
        ' and the main form resends its marks, so the two forms' send state stays in step after a
        ' change.
        If btnSend.Text = "SENT" Then
            Call ChangeSendStatus(btnSend)
            Call ChangeSendStatus(frmMain.btnSend)
            Call frmMain.SendAllMarkProc()
        End If

    End Sub

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
    btnClear1.Click, btnClear2.Click, btnClear3.Click, btnClear4.Click, btnClear5.Click, _
    btnClear6.Click, btnClear7.Click, btnClear8.Click, btnClear9.Click, btnClear10.Click


        gLogger.WriteOpeLog("Click Clear on Ded screan.", gclsInitRS.IdentificationCode)

        ' Clear sets the entry back to 0 in both modes: a numeric row shows "0.00", and a vote row
        ' returns to the blue vote caption.
        If gintDedVote(pintDedIndex(sender.tag)) = 0 Then
            lblDeductionPoints(sender.tag).Text = "0.00"
            gintDedValue(pintDedIndex(sender.tag)) = 0
        Else
            gintDedValue(pintDedIndex(sender.tag)) = 0
            txtBlkDedDecimal(sender.tag).CustomProperty.BackColor() = Color.Blue
            If gstrLang = "E" Then
                txtBlkDedDecimal(sender.tag).CustomProperty.Text = "Vote"
            Else
                txtBlkDedDecimal(sender.tag).CustomProperty.Text = "減点に賛成？"
            End If
        End If

        gLogger.WriteOpeLog("Target is """ & lblDispCriterias(sender.tag).Text & """.", gclsInitRS.IdentificationCode)

        ' Sends every row and updates the send state in the same way as the step button.
        SendAllDedProc()

        If btnSend.Text = "SENT" Then
            Call ChangeSendStatus(btnSend)
            Call ChangeSendStatus(frmMain.btnSend)
            Call frmMain.SendAllMarkProc()
        End If

    End Sub

    Private Sub btnSend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSend.Click

        gLogger.WriteOpeLog("Click SEND on Ded screan.", gclsInitRS.IdentificationCode)

        Call SendProc(False)

    End Sub
    Private Sub timUpdateDeduction_Tick(sender As Object, e As EventArgs) Handles timUpdateDeduction.Tick

        Call DispDeducions()

    End Sub

    Private Sub btnHelp_Click(sender As Object, e As EventArgs) Handles btnHelp.Click
        gLogger.WriteOpeLog("Click HELP on Ded screan.", gclsInitRS.IdentificationCode)

        HelpProc()

    End Sub

    Private Sub btnDecimal_EnabledChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Dim btn As Button
        Dim tag As Integer
        btn = CType(sender, Button)

        ' TryParse skips any button whose Tag is not a row number, so the text block array is
        ' never indexed with a non-numeric value; enabled shows white text, disabled black.
        If Integer.TryParse(btn.Tag.ToString(), tag) Then
            If btn.Enabled = True Then
                txtBlkDedDecimal(tag).CustomProperty.FontColor = Color.White
            Else
                txtBlkDedDecimal(tag).CustomProperty.FontColor = Color.Black
            End If
        End If

    End Sub

    ''' <summary>
    ''' Lays out both columns from the 30-entry global tables. Every row is hidden first; then, in
    ''' table order, each entry with a code from 71 to 79 fills the next display row and each entry
    ''' from 51 to 69 fills the next judge row. Codes outside these two ranges get no row.
    ''' </summary>
    Private Sub FormInitial()

        Dim i As Integer
        Dim intDedCounter As Integer
        Dim intDedPad As Integer
        Dim intDedDispCounter As Integer

        intDedCounter = 0
        intDedDispCounter = 0

        For i = 1 To 10
            pnlDed(i).Visible = False
            pnlDispDed(i).Visible = False
        Next

        For i = 1 To 30
            If gintDedCode(i) > 0 Then
                If gintDedCode(i) > 70 And gintDedCode(i) < 80 Then
                    intDedDispCounter = intDedDispCounter + 1
                    ' Either column reaching an 11th entry ends the layout loop here. The SEND
                    ' and HELP state is still copied at the end.
                    If intDedDispCounter > 10 Then
                        Exit For
                    End If

                    pnlDispDed(intDedDispCounter).Visible = True
                    lblDispCriterias(intDedDispCounter).Text = gstrDedTitle(i)

                    ' Only the entry whose code equals gintTcFallCode is shown as a whole count,
                    ' so 2 shows as "2"; the others are hundredths negated, so 30 shows as
                    ' "-0.30".
                    If gintTcFallCode = gintDedCode(i) Then
                        lblDispDeductionPoints(intDedDispCounter).Text = gintDedValue(i).ToString("0")
                    Else
                        lblDispDeductionPoints(intDedDispCounter).Text = (gintDedValue(i) / 100 * -1).ToString("0.00")
                    End If
                ElseIf gintDedCode(i) > 50 And gintDedCode(i) < 70 Then
                    intDedCounter = intDedCounter + 1
                    If intDedCounter > 10 Then
                        Exit For
                    End If

                    pnlDed(intDedCounter).Visible = True
                    ' Records which table entry this row edits; the click, clear and send code
                    ' read it back.
                    pintDedIndex(intDedCounter) = i
                    ' The panel Tag holds the code sent for this row; a Tag of 0 leaves the row
                    ' out of SendAllDedProc.
                    pnlDed(intDedCounter).Tag = gintDedCode(i)
                    lblCriterias(intDedCounter).Text = gstrDedTitle(i)
                    lblDeductionPoints(intDedCounter).Text = (gintDedValue(i) / 100 * -1).ToString("0.00")
                    ' A vote flag of 0 makes a numeric row with a red "+" caption and a visible
                    ' points label.
                    If gintDedVote(i) = 0 Then
                        lblDeductionPoints(intDedCounter).Visible = True
                        txtBlkDedDecimal(intDedCounter).CustomProperty.BackColor() = Color.Red

                        txtBlkDedDecimal(intDedCounter).CustomProperty.FontColor = Color.White
                        txtBlkDedDecimal(intDedCounter).CustomProperty.Text = "+"

                        ' Only a judge ID containing "ER" can edit numeric rows; for other IDs the
                        ' row is greyed, its buttons are hidden and its Tag is set to 0, so it is
                        ' not sent.
                        If InStr(frmMain.pstrJudgeID, "ER") <> 0 Then
                            pnlDed(intDedCounter).Tag = gintDedCode(i)
                        Else
                            pnlDed(intDedCounter).Tag = 0
                            lblCriterias(intDedCounter).BackColor = Color.DimGray
                            lblDeductionPoints(intDedCounter).BackColor = Color.DimGray
                            btnDecimal(intDedCounter).Visible = False
                            btnClear(intDedCounter).Visible = False
                        End If
                    Else
                        pnlDed(intDedCounter).Tag = gintDedCode(i)
                        ' A vote row's button is widened leftwards over the hidden points label
                        ' while its right edge stays put. Example: Left 400 and Width 100 give a
                        ' right edge of 500; with the label at X 250 the button becomes Left 250,
                        ' Width 250.
                        intDedPad = btnDecimal(intDedCounter).Left + btnDecimal(intDedCounter).Width

                        btnDecimal(intDedCounter).Left = lblDeductionPoints(intDedCounter).Location.X
                        btnDecimal(intDedCounter).Width = intDedPad - btnDecimal(intDedCounter).Left

                        elmHost(intDedCounter).Left = lblDeductionPoints(intDedCounter).Location.X
                        elmHost(intDedCounter).Width = intDedPad - btnDecimal(intDedCounter).Left

                        lblDeductionPoints(intDedCounter).Visible = False

                        txtBlkDedDecimal(intDedCounter).CustomProperty.FontColor = Color.White
                        ' Caption size depends on language and is scaled by fontFactor; the
                        ' caption is red "Voted" when the value is non-zero and blue "Vote" when
                        ' it is zero.
                        If gstrLang = "E" Then
                            txtBlkDedDecimal(intDedCounter).FontSize = 20 * fontFactor

                            If gintDedValue(i) = 0 Then
                                txtBlkDedDecimal(intDedCounter).CustomProperty.BackColor() = Color.Blue
                                txtBlkDedDecimal(intDedCounter).CustomProperty.Text = "Vote"
                            Else
                                txtBlkDedDecimal(intDedCounter).CustomProperty.BackColor() = Color.Red
                                txtBlkDedDecimal(intDedCounter).CustomProperty.Text = "Voted"
                            End If
                        Else
                            ' The Japanese captions follow the same colour rule at the smaller
                            ' size.
                            txtBlkDedDecimal(intDedCounter).FontSize = 14 * fontFactor

                            If gintDedValue(i) = 0 Then
                                txtBlkDedDecimal(intDedCounter).CustomProperty.BackColor() = Color.Blue
                                txtBlkDedDecimal(intDedCounter).CustomProperty.Text = "減点に賛成？"
                            Else
                                txtBlkDedDecimal(intDedCounter).CustomProperty.BackColor() = Color.Red
                                txtBlkDedDecimal(intDedCounter).CustomProperty.Text = "減点に賛成しました"
                            End If
                        End If
                    End If

                End If
            End If
        Next

        ' SEND and HELP copy the main form's text, enabled state and colours, so both screens
        ' match on open.
        btnSend.Text = frmMain.btnSend.Text
        btnSend.Enabled = frmMain.btnSend.Enabled
        btnSend.BackColor = frmMain.btnSend.BackColor
        btnSend.ForeColor = frmMain.btnSend.ForeColor

        btnHelp.Text = frmMain.btnHelp.Text
        btnHelp.Enabled = frmMain.btnHelp.Enabled
        btnHelp.BackColor = frmMain.btnHelp.BackColor
        btnHelp.ForeColor = frmMain.btnHelp.ForeColor

    End Sub


    ''' <summary>
    ''' Rewrites titles, values, tags, mapping and captions with the same scan as FormInitial, but
    ''' leaves visibility, button positions, sizes and font sizes untouched, so it relies on the row
    ''' layout FormInitial already built.
    ''' </summary>
    Public Sub Redisp()

        Dim i As Integer
        Dim intDedCounter As Integer
        Dim intDispDedCounter As Integer

        intDedCounter = 0
        intDispDedCounter = 0

        For i = 1 To 30

            If gintDedCode(i) > 0 Then
                If gintDedCode(i) > 70 And gintDedCode(i) < 80 Then
                    intDispDedCounter = intDispDedCounter + 1
                    If intDispDedCounter > 10 Then
                        Exit For
                    End If

                    lblDispCriterias(intDispDedCounter).Text = gstrDedTitle(i)
                    If gintTcFallCode = gintDedCode(i) Then
                        lblDispDeductionPoints(intDispDedCounter).Text = gintDedValue(i).ToString("0")
                    Else
                        lblDispDeductionPoints(intDispDedCounter).Text = (gintDedValue(i) / 100 * -1).ToString("0.00")
                    End If
                ElseIf gintDedCode(i) > 50 And gintDedCode(i) < 70 Then
                    intDedCounter = intDedCounter + 1
                    If intDedCounter > 10 Then
                        Exit For
                    End If

                    ' The row-to-entry mapping is refreshed too, so later clicks and sends use the
                    ' current table entries.
                    pintDedIndex(intDedCounter) = i
                    pnlDed(intDedCounter).Tag = gintDedCode(i)
                    lblCriterias(intDedCounter).Text = gstrDedTitle(i)
                    lblDeductionPoints(intDedCounter).Text = (gintDedValue(i) / 100 * -1).ToString("0.00")
                    If gintDedVote(i) = 0 Then
                        txtBlkDedDecimal(intDedCounter).CustomProperty.BackColor() = Color.Red
                        txtBlkDedDecimal(intDedCounter).CustomProperty.FontColor = Color.White
                        txtBlkDedDecimal(intDedCounter).CustomProperty.Text = "+"
                        If InStr(frmMain.pstrJudgeID, "ER") <> 0 Then
                            pnlDed(intDedCounter).Tag = gintDedCode(i)
                        Else
                            pnlDed(intDedCounter).Tag = 0
                            lblCriterias(intDedCounter).BackColor = Color.DimGray
                            lblDeductionPoints(intDedCounter).BackColor = Color.DimGray
                        End If
                    Else
                        pnlDed(intDedCounter).Tag = gintDedCode(i)

                        txtBlkDedDecimal(intDedCounter).CustomProperty.FontColor = Color.White
                        If gstrLang = "E" Then
                            If gintDedValue(i) = 0 Then
                                txtBlkDedDecimal(intDedCounter).CustomProperty.BackColor() = Color.Blue
                                txtBlkDedDecimal(intDedCounter).CustomProperty.Text = "Vote"
                            Else
                                txtBlkDedDecimal(intDedCounter).CustomProperty.BackColor() = Color.Red
                                txtBlkDedDecimal(intDedCounter).CustomProperty.Text = "Voted"
                            End If
                        Else
                            If gintDedValue(i) = 0 Then
                                txtBlkDedDecimal(intDedCounter).CustomProperty.BackColor() = Color.Blue
                                txtBlkDedDecimal(intDedCounter).CustomProperty.Text = "減点に賛成？"
                            Else
                                txtBlkDedDecimal(intDedCounter).CustomProperty.BackColor() = Color.Red
                                txtBlkDedDecimal(intDedCounter).CustomProperty.Text = "減点に賛成しました"
                            End If
                        End If
                    End If

                End If
            End If
        Next

    End Sub

    ''' <summary>
    ''' Called on each timer tick. It rewrites only point labels, not titles, captions or tags, and
    ''' uses the same scan and counters as FormInitial so rows line up.
    ''' </summary>
    Private Sub DispDeducions()
        Dim i As Integer
        Dim intAdvCounter As Integer
        Dim intDedCounter As Integer

        intDedCounter = 0
        intAdvCounter = 0

        For i = 1 To 30
            If gintDedCode(i) > 0 Then
                If gintDedCode(i) > 70 And gintDedCode(i) < 80 Then
                    intAdvCounter = intAdvCounter + 1
                    If intAdvCounter > 10 Then
                        Exit For
                    End If

                    If gintTcFallCode = gintDedCode(i) Then
                        lblDispDeductionPoints(intAdvCounter).Text = gintDedValue(i).ToString("0")
                    Else
                        lblDispDeductionPoints(intAdvCounter).Text = (gintDedValue(i) / 100 * -1).ToString("0.00")
                    End If
                ElseIf gintDedCode(i) > 50 And gintDedCode(i) < 70 Then
                    intDedCounter = intDedCounter + 1
                    If intDedCounter > 10 Then
                        Exit For
                    End If

                    ' Judge rows are refreshed from the tables only when the judge ID lacks "ER";
                    ' with "ER" the labels keep what the step and clear buttons wrote.
                    If InStr(frmMain.pstrJudgeID, "ER") = 0 Then
                        lblDeductionPoints(intDedCounter).Text = (gintDedValue(i) / 100 * -1).ToString("0.00")
                    End If
                End If
            End If
        Next

    End Sub

    ''' <summary>
    ''' Builds one line holding the judge ID and a code and value pair for each judge row with a
    ''' non-zero Tag. Example: judge ID J1 with codes 51 at 50 and 52 at 0 gives
    ''' "FrJsAllDeductions:J1:51:50:52:0" before AddCmdIdentificationCode adds to it.
    ''' </summary>
    Private Sub SendAllDedProc()
        Dim i As Integer
        Dim AddCrLf As String
        AddCrLf = "FrJsAllDeductions:" & frmMain.pstrJudgeID
        For i = 1 To 10
            If pnlDed(i).Tag <> 0 Then
                AddCrLf = AddCrLf & ":" & pnlDed(i).Tag
                AddCrLf = AddCrLf & ":" & gintDedValue(pintDedIndex(i))
            End If
        Next

        AddCrLf = gclsInitRS.AddCmdIdentificationCode(AddCrLf)
        ' The line ends with CR LF, and the same text is written to both output buffers.
        AddCrLf = AddCrLf & vbCrLf
        SockOutBufferWrite(AddCrLf)
        SockOutBufferWrite2(AddCrLf)

    End Sub

End Class
