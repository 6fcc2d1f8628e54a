' The deductions of the segment (ToDoSetups3, kept in the deductions ini): one row each with its
' count, + and -. A change goes to RS as FrDoAllDeductions.
Public Class frmDeductions
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Value labels indexed by deduction slot. Only slots with a non-zero code get a label, and
    ''' slot 0 is never used because every loop starts at 1.
    ''' </summary>
    Private plblValue(MAX_ELEMENT + 5) As Label
    Friend WithEvents btnClose As Button

    Public Sub New()
        btnClose = New Button With {.Text = "Close", .Size = New Size(100, 32)}
        Text = "Deductions"
        Name = "frmDeductions"
    End Sub

    Private Sub frmDeductions_Load(sender As Object, e As EventArgs) Handles Me.Load
        Dim strSection As String = "Deductions_" & gstrCategory & gintSegmentCode
        ' After a new setup the rows are read again from the deductions ini.
        If frmMain.pbolDeductionInitial Then
            ' The bound comes from gintDedCode, so the title, step and maximum arrays must be at
            ' least as long.
            For i As Integer = 1 To gintDedCode.Length - 1
                gintDedCode(i) = Val(FXIniFileReadStrDeductions(strSection, "DeductionCode" & i.ToString("00"), "0"))
                gstrDedTitle(i) = FXIniFileReadStrDeductions(strSection, "DeductionTitle" & i.ToString("00"), "")
                ' A missing step is read as 100, which is one displayed unit per press.
                gintDedStep(i) = Val(FXIniFileReadStrDeductions(strSection, "DeductionStep" & i.ToString("00"), "100"))
                gintDedMaximum(i) = Val(FXIniFileReadStrDeductions(strSection, "DeductionMaximum" & i.ToString("00"), "0"))
            Next
            ' The flag is cleared, so later openings reuse the arrays without reading the ini
            ' again.
            frmMain.pbolDeductionInitial = False
        End If
        Dim y As Integer = 8
        For i As Integer = 1 To gintDedCode.Length - 1
            ' Code 0 marks an unused slot. It gets no row, and its plblValue stays Nothing.
            If gintDedCode(i) = 0 Then Continue For
            Dim lblTitle As New Label With {.Text = gstrDedTitle(i), .Location = New Point(8, y), .Size = New Size(260, 28)}
            plblValue(i) = New Label With {.Location = New Point(272, y), .Size = New Size(48, 28), .TextAlign = ContentAlignment.MiddleCenter}
            ' The Tag carries the slot index with a sign, positive for + and negative for -, which
            ' btnUpDown_Click reads back.
            Dim btnUp As New Button With {.Text = "+", .Tag = i, .Location = New Point(324, y), .Size = New Size(40, 28)}
            Dim btnDown As New Button With {.Text = "-", .Tag = -i, .Location = New Point(368, y), .Size = New Size(40, 28)}
            AddHandler btnUp.Click, AddressOf btnUpDown_Click
            AddHandler btnDown.Click, AddressOf btnUpDown_Click
            Controls.AddRange(New Control() {lblTitle, plblValue(i), btnUp, btnDown})
            DispValue(i)
            y += 32
        Next
        btnClose.Location = New Point(308, y + 8)
        Controls.Add(btnClose)
        ' The form height follows the row count: each row is 32 pixels, plus room for Close.
        ClientSize = New Size(416, y + 48)
    End Sub

    Private Sub DispValue(i As Integer)
        Dim intStep As Integer = If(gintDedStep(i) > 0, gintDedStep(i), 100)
        ' Marks are stored in step units. With step 100, 300 marks shows 3; with step 50, 75 marks
        ' shows 1.5.
        plblValue(i).Text = (gintDedMarks(i) / intStep).ToString
    End Sub

    ' + (Tag i) / - (Tag -i): one step, within 0 and the maximum when one is set.
    Private Sub btnUpDown_Click(sender As Object, e As EventArgs)
        Dim i As Integer = Math.Abs(CInt(sender.Tag))
        ' This uses the same default step as DispValue, so the shown count and the change agree.
        Dim intStep As Integer = If(gintDedStep(i) > 0, gintDedStep(i), 100)
        Dim intMarks As Integer = gintDedMarks(i) + If(CInt(sender.Tag) > 0, intStep, -intStep)
        If intMarks < 0 Then intMarks = 0
        ' With maximum 2 and step 100, a press that would reach 300 marks is ignored and nothing
        ' is sent. A maximum of 0 means no limit.
        If gintDedMaximum(i) > 0 And intMarks > gintDedMaximum(i) * intStep Then Exit Sub
        gintDedMarks(i) = intMarks
        DispValue(i)
        ' The fall slot also drives the counter on frmMain, which always divides by 100.
        If i = gintTcFallIndex Then frmMain.lblFallCount.Text = (gintDedMarks(i) / 100).ToString
        ' Every change sends the whole set of deductions, not only this row.
        frmMain.SendAllDeductions()
    End Sub

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Close()
    End Sub
End Class
