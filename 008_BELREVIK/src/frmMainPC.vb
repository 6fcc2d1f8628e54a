''' <summary>
''' Components page, drawn over frmMain.pnlDispForm: the points of component gintPcIndex are
''' entered with btnPoints(0..10) for the whole points and btnPoints(11..14) for .00/.25/.50/.75.
''' </summary>
Public Class frmMainPC
    ''' <summary>
    ''' Buttons 0 to 10 set the whole points and buttons 11 to 14 set the decimal part. Each
    ''' button's Tag holds its index, which btnPoints_Click reads.
    ''' </summary>
    Public btnPoints() As Button
    Private ReadOnly pstrDecimals() As String = {"00", "25", "50", "75"}
    ''' <summary>
    ''' Makes the first-show setup in frmMainPC_Shown run only once per form instance.
    ''' </summary>
    Private pbolFormInitial As Boolean

    Private Sub frmMainPC_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        gLogger.WriteAppLog("PC screan is loading.", gclsInitRS.IdentificationCode)
        Me.Bounds = New Rectangle(0, 0, frmMain.pnlDispForm.Width, frmMain.pnlDispForm.Height)

        ReDim btnPoints(14)
        For i As Integer = 0 To 14
            btnPoints(i) = New Button With {.Tag = i, .BackColor = Color.Blue, .ForeColor = Color.White, .UseVisualStyleBackColor = False,
                                            .Font = New Font("Arial", 24, FontStyle.Bold), .Size = New Size(100, 80)}
            If i <= 10 Then
                btnPoints(i).Text = i.ToString
                ' Whole-point buttons sit in rows of six: 0 to 5 on the first row and 6 to 10 on
                ' the second. For example, i=7 gives x=40+1*110=150 and y=150+1*90=240.
                btnPoints(i).Location = New Point(40 + (i Mod 6) * 110, 150 + (i \ 6) * 90)
            Else
                btnPoints(i).Text = "." & pstrDecimals(i - 11)
                ' The decimal buttons share a third row at y=340, and index i-11 picks their
                ' suffix from pstrDecimals.
                btnPoints(i).Location = New Point(40 + (i - 11) * 110, 340)
            End If
            AddHandler btnPoints(i).Click, AddressOf btnPoints_Click
        Next
        Me.Controls.AddRange(btnPoints)
        Redisp()
    End Sub

    Private Sub frmMainPC_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        gbolShowComponents = True
        If pbolFormInitial = False Then
            pbolFormInitial = True
            EnabledButtonProc(gbolJugeInput)
            lblLockMessage.Visible = frmMain.lblLockMessage.Visible
            EnableAuthorizedMessage(gbolDecideElements)
            gLogger.WriteAppLog("PC screan is shown.", gclsInitRS.IdentificationCode)
        End If
    End Sub

    Private Sub frmMainPC_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        gbolShowComponents = False
    End Sub

    ''' <summary>Shows the component chosen on the main page, and mirrors its SEND and HELP buttons.</summary>
    Public Sub Redisp()
        lblPcTitle.Text = frmMain.btnPcTitle(gintPcIndex).Text
        lblPcValue.Text = frmMain.lblPcPoints(gintPcIndex).Text
        btnSend.Text = frmMain.btnSend.Text
        btnSend.Enabled = frmMain.btnSend.Enabled
        btnSend.BackColor = frmMain.btnSend.BackColor
        btnHelp.Enabled = frmMain.btnHelp.Enabled
        btnHelp.BackColor = frmMain.btnHelp.BackColor
    End Sub

    Private Sub btnPoints_Click(sender As Object, e As EventArgs)
        Dim intTag As Integer = CInt(sender.Tag)
        ' The "." appended before splitting guarantees a second element. For example, "7" becomes
        ' "7." and splits to {"7",""}, and "7.25" becomes "7.25." and splits to {"7","25",""}.
        Dim strValue() As String = Split(frmMain.lblPcPoints(gintPcIndex).Text & ".", ".")
        Dim strInteger As String = strValue(0)
        Dim strDecimal As String = strValue(1)
        gLogger.WriteOpeLog("Click " & btnPoints(intTag).Text & " on PC screan.", gclsInitRS.IdentificationCode)

        If intTag <= 10 Then
            strInteger = intTag.ToString
        Else
            strDecimal = pstrDecimals(intTag - 11)
        End If
        ' A whole value of 10 always forces .00, so pressing .50 while at 10 still gives "10.00".
        ' A missing decimal part also becomes "00".
        If strDecimal = "" Or strInteger = "10" Then strDecimal = "00"
        ' With an empty label, pressing .75 splits "." into {"",""}, and the result is "0.75".
        If strInteger = "" Then strInteger = "0"

        ' The main form stores the new value, and Redisp then reads it back from
        ' frmMain.lblPcPoints for display.
        frmMain.SetPcPoint(gintPcIndex, strInteger & "." & strDecimal)
        Redisp()
    End Sub

    Private Sub btnMainPage_Click(sender As Object, e As EventArgs) Handles btnMainPage.Click
        gLogger.WriteOpeLog("Click Main on PC screan.", gclsInitRS.IdentificationCode)
        ' Hides the host panel and clears gbolShowComponents before disposing this page.
        frmMain.pnlDispForm.Visible = False
        gbolShowComponents = False
        Me.Dispose()
    End Sub

    Private Sub btnSend_Click(sender As Object, e As EventArgs) Handles btnSend.Click
        gLogger.WriteOpeLog("Click SEND on PC screan.", gclsInitRS.IdentificationCode)
        SendProc(False)
    End Sub

    Private Sub btnHelp_Click(sender As Object, e As EventArgs) Handles btnHelp.Click
        gLogger.WriteOpeLog("Click HELP on PC screan.", gclsInitRS.IdentificationCode)
        HelpProc()
    End Sub
End Class
