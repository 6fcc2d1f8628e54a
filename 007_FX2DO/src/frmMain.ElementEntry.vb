Option Strict Off
Option Explicit On

' frmMain: entering the executed elements (the selected row, marks, lines, Next/Stop/Authorized/
' Review and their clocks). A command that came from RS runs with pbolForceSkip set and is not sent
' back.
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    Private pbolAuthorized As Boolean = False

#Region "Selected row"
    ' The selected row is shown in the highlight colour; Next shows its number.
    Private Sub DispSelectedElement()
        For i As Integer = 1 To MAX_ELEMENT
            If i = pintSelElements Then
                lblElmName(i).BackColor = Color.FromName(gstrHighLightColor)
            Else
                lblElmName(i).BackColor = Color.White
            End If
        Next
        btnNext.Text = "Next : " & pintSelElements.ToString("00")
        btnNext1.Text = btnNext.Text
        btnVideo.Text = "Video:" & pintSelElements.ToString("00")
        btnVideo1.Text = btnVideo.Text
        ' The input forms edit txtElement, which follows the selected row without a send.
        pbolTextboxEventSkip = True
        txtElement.Text = lblElmName(pintSelElements).Text
        pbolTextboxEventSkip = False
    End Sub

    Public Sub SetElementPositionProc(ByVal intPosition As Integer)
        If intPosition < 1 Or intPosition > MAX_ELEMENT Then Exit Sub
        pintSelElements = intPosition
        DispSelectedElement()
    End Sub

    ' A row that RS filled: saved, and shown in txtElement when it is the selected one.
    Public Sub DispElementInfo2(ByVal intPosition As Integer)
        DispElementInfo(intPosition)
        WriteElementToIniFile(intPosition, lblElmName(intPosition).Text)
        If intPosition = pintSelElements Then
            pbolTextboxEventSkip = True
            txtElement.Text = lblElmName(intPosition).Text
            pbolTextboxEventSkip = False
        End If
    End Sub

    ' The info column shows the row's flags (gintInfo) as their marks.
    Private Sub DispElementInfo(ByVal intPosition As Integer)
        Dim strInfo As String = ""
        If (gintInfo(intPosition) And INFO_REVIEW) <> 0 Then strInfo &= "R"
        lblElmInfo(intPosition).Text = strInfo
    End Sub
#End Region

#Region "txtElement"
    ' The input forms write txtElement; the text goes to the selected row, the ini and RS.
    Private Sub txtElement_TextChanged(sender As Object, e As EventArgs) Handles txtElement.TextChanged
        If pbolTextboxEventSkip Then Exit Sub
        Dim n As Integer = pintSelElements
        lblElmName(n).Text = txtElement.Text
        WriteElementToIniFile(n, txtElement.Text)
        WriteOpeLog("Element " & n & " : " & txtElement.Text)
        If pbolForceSkip Then Exit Sub
        SockOutBufferWrite(DoCmd("Elements") & ":" & n & ":" & txtElement.Text & ":" & pstrUniqueStr)
    End Sub
#End Region

#Region "Marks and clear"
    ' q < << e ! V * (Tag of the button) on the last element of the line, before its ending
    ' (+REP/+SEQ/+COMBO); the same mark again takes it off. q, < and << replace each other, as do e
    ' and !. e is only for flip and lutz, V only for spins.
    Private Sub btnCtrlMark_Click(sender As Object, e As EventArgs) Handles btnCtrlQuarter.Click, btnCtrlUnder.Click, btnCtrlDown.Click, btnCtrlEdge.Click, btnCtrlAttention.Click, btnCtrlVforSpin.Click, btnCtrlAsterisk.Click
        Dim strMark As String
        Select Case sender.Tag.ToString
            Case "quarter" : strMark = "q"
            Case "under" : strMark = "<"
            Case "down" : strMark = "<<"
            Case "edge" : strMark = "e"
            Case "attention" : strMark = "!"
            Case "v" : strMark = "V"
            Case Else : strMark = "*"
        End Select
        Dim strEnding As String = LineEnding(txtElement.Text)
        Dim strParts() As String = Split(txtElement.Text.Substring(0, txtElement.Text.Length - strEnding.Length), "+")
        Dim strLast As String = strParts(strParts.Length - 1)
        If strLast = "" Then Exit Sub
        Dim strBase As String = strLast.TrimEnd("q"c, "<"c, "e"c, "!"c, "*"c, "V"c)
        Dim strMarks As String = strLast.Substring(strBase.Length)
        If strMark = "e" And Not IsFlipLutz(strBase) Then Exit Sub
        If strMark = "V" And Not IsSpin(strBase) Then Exit Sub
        Dim strGroup() As String
        Select Case strMark
            Case "q", "<", "<<" : strGroup = New String() {"<<", "<", "q"}
            Case "e", "!" : strGroup = New String() {"e", "!"}
            Case Else : strGroup = New String() {strMark}
        End Select
        Dim strOld As String = ""
        For Each m As String In strGroup
            If strMarks.Contains(m) Then
                strOld = m
                strMarks = strMarks.Replace(m, "")
                Exit For
            End If
        Next
        If strOld <> strMark Then strMarks &= strMark
        strParts(strParts.Length - 1) = strBase & strMarks
        txtElement.Text = Join(strParts, "+") & strEnding
        WriteOpeLog("Click " & sender.Tag.ToString)
    End Sub

    ' Clear 1 Element: the last element of a combination goes.
    Private Sub btnCtrlClear_Click(sender As Object, e As EventArgs) Handles btnCtrlClear.Click
        Dim strParts() As String = Split(txtElement.Text, "+")
        If strParts.Length <= 1 Then
            txtElement.Text = ""
        Else
            ReDim Preserve strParts(strParts.Length - 2)
            txtElement.Text = Join(strParts, "+")
        End If
    End Sub

    ' Clear Line: the whole selected row.
    Private Sub btnCtrlAllClear_Click(sender As Object, e As EventArgs) Handles btnCtrlAllClear.Click
        txtElement.Text = ""
    End Sub
#End Region

#Region "Insert / Delete line"
    Private Sub btnLineInsert_Click(sender As Object, e As EventArgs) Handles btnLineInsert.Click
        InsertElement(pintSelElements)
        SockOutBufferWrite(DoCmd("FrDoInsertElement") & ":" & pintSelElements & ":" & pstrUniqueStr)
    End Sub

    Private Sub btnLineDelete_Click(sender As Object, e As EventArgs) Handles btnLineDelete.Click
        DeleteElement(pintSelElements)
        SockOutBufferWrite(DoCmd("FrDoDeleteElement") & ":" & pintSelElements & ":" & pstrUniqueStr)
    End Sub

    ' An empty row at intPosition; the rows below move down one and the last row drops off.
    Public Sub InsertElement(ByVal intPosition As Integer)
        If intPosition < 1 Or intPosition > MAX_ELEMENT Then Exit Sub
        For i As Integer = MAX_ELEMENT - 1 To intPosition Step -1
            CopyElementRow(i, i + 1)
        Next
        ClearElementRow(intPosition)
        For i As Integer = intPosition To MAX_ELEMENT
            WriteElementToIniFile(i, lblElmName(i).Text)
        Next
        DispSelectedElement()
    End Sub

    ' Row intPosition goes; the rows below move up one and the last row is empty.
    Public Sub DeleteElement(ByVal intPosition As Integer)
        If intPosition < 1 Or intPosition > MAX_ELEMENT Then Exit Sub
        For i As Integer = intPosition To MAX_ELEMENT - 1
            CopyElementRow(i + 1, i)
        Next
        ClearElementRow(MAX_ELEMENT)
        For i As Integer = intPosition To MAX_ELEMENT
            WriteElementToIniFile(i, lblElmName(i).Text)
        Next
        DispSelectedElement()
    End Sub

    Private Sub CopyElementRow(intFrom As Integer, intTo As Integer)
        lblElmName(intTo).Text = lblElmName(intFrom).Text
        lblElmInfo(intTo).Text = lblElmInfo(intFrom).Text
        lblElmNv(intTo).Visible = lblElmNv(intFrom).Visible
        lblElm2nd(intTo).Text = lblElm2nd(intFrom).Text
        lblElm2nd(intTo).BackColor = lblElm2nd(intFrom).BackColor
        lblElm2nd(intTo).ForeColor = lblElm2nd(intFrom).ForeColor
        lblElmNo(intTo).BackColor = lblElmNo(intFrom).BackColor
        gintInfo(intTo) = gintInfo(intFrom)
    End Sub

    Private Sub ClearElementRow(intPosition As Integer)
        lblElmName(intPosition).Text = ""
        lblElmInfo(intPosition).Text = ""
        lblElmNv(intPosition).Visible = False
        lblElm2nd(intPosition).Text = ""
        lblElm2nd(intPosition).BackColor = pnlExElem.BackColor
        lblElmNo(intPosition).BackColor = Color.Navy
        gintInfo(intPosition) = INFO_NONE
    End Sub
#End Region

#Region "Next / Stop / Authorized / Review"
    Public Sub btnNext_Click(sender As Object, e As EventArgs) Handles btnNext.Click, btnNext1.Click
        NextProc(True)
    End Sub

    ' The selected element is done: Next:<n> goes to RS (bolSend, unless the command came from
    ' RS) and the next row is selected.
    Public Sub NextProc(ByVal bolSend As Boolean)
        If bolSend And Not pbolForceSkip Then
            SockOutBufferWrite(DoCmd("Next") & ":" & pintSelElements & ":" & pstrUniqueStr)
        End If
        WriteOpeLog("Next " & pintSelElements)
        If pintSelElements < MAX_ELEMENT Then
            pintSelElements += 1
        End If
        DispSelectedElement()
    End Sub

    Private Sub btnStop_Click(sender As Object, e As EventArgs) Handles btnStop.Click
        If Not pbolForceSkip Then
            SockOutBufferWrite(DoCmd("Stop") & ":" & pstrUniqueStr)
        End If
        StopProc()
    End Sub

    ' The skating has ended: the authorizing clock starts.
    Public Sub StopProc()
        pbolSkating = False
        pbolAuthorized = False
        pintKindOfTimer = TIMER_AUTHORIZED
        pdblTimerStartValue = Microsoft.VisualBasic.DateAndTime.Timer
        lblATimer.Text = "00:00"
        lblJTimer.Text = "00:00"
        timTimer.Enabled = True
        WriteOpeLog("Stop")
    End Sub

    ' AUTHORIZED sends Authorized; pressed again, AuthorizedCancel.
    Private Sub btnCtrlAuthorized_Click(sender As Object, e As EventArgs) Handles btnCtrlAuthorized.Click
        Dim bolAuthorize As Boolean = Not pbolAuthorized
        If Not pbolForceSkip Then
            SockOutBufferWrite(DoCmd(If(bolAuthorize, "Authorized", "AuthorizedCancel")) & ":" & pstrUniqueStr)
        End If
        AuthorizedProc(bolAuthorize)
    End Sub

    ' Authorized: the judging clock starts; cancelled: back to the authorizing clock.
    Public Sub AuthorizedProc(ByVal bolAuthorized As Boolean)
        pbolAuthorized = bolAuthorized
        If bolAuthorized Then
            pintKindOfTimer = TIMER_JUDGING
            btnCtrlAuthorized.Text = "AUTHORIZED CANCEL"
        Else
            pintKindOfTimer = TIMER_AUTHORIZED
            btnCtrlAuthorized.Text = "AUTHORIZED"
        End If
        pdblTimerStartValue = Microsoft.VisualBasic.DateAndTime.Timer
        timTimer.Enabled = True
        WriteOpeLog("Authorized " & bolAuthorized)
    End Sub

    Private Sub timTimer_Tick(sender As Object, e As EventArgs) Handles timTimer.Tick
        Dim dblElapsed As Double = Microsoft.VisualBasic.DateAndTime.Timer - pdblTimerStartValue
        If dblElapsed < 0 Then dblElapsed += 86400
        Dim strTime As String = ConvTimeLong2Str(CLng(dblElapsed * 1000), 0)
        Select Case pintKindOfTimer
            Case TIMER_AUTHORIZED
                lblATimer.Text = strTime
            Case TIMER_JUDGING
                lblJTimer.Text = strTime
        End Select
    End Sub

    ' Review request on the selected row: its number turns red (R in the ini).
    Public Sub btnCtrlReview_Click(sender As Object, e As EventArgs) Handles btnCtrlReview.Click
        Dim n As Integer = pintSelElements
        lblElmNo(n).BackColor = Color.Red
        SetInfoStatus(n, INFO_REVIEW, True)
        DispElementInfo(n)
        WriteElementToIniFile(n, lblElmName(n).Text)
        If Not pbolForceSkip Then
            SockOutBufferWrite(DoCmd("Review") & ":" & n & ":" & pstrUniqueStr)
        End If
    End Sub

    Public Sub btnCtrlReviewCancel_Click(sender As Object, e As EventArgs) Handles btnCtrlReviewCancel.Click
        Dim n As Integer = pintSelElements
        lblElmNo(n).BackColor = Color.Navy
        SetInfoStatus(n, INFO_REVIEW, False)
        DispElementInfo(n)
        WriteElementToIniFile(n, lblElmName(n).Text)
        If Not pbolForceSkip Then
            SockOutBufferWrite(DoCmd("ReviewCancel") & ":" & n & ":" & pstrUniqueStr)
        End If
    End Sub

    ' The second half starts at the selected element.
    Private Sub lbl2ndHalf_Click(sender As Object, e As EventArgs) Handles lbl2ndHalf.Click
        pint2ndStartNum = pintSelElements
        lbl2ndHalf.Text = "2nd half" & vbLf & "from No." & pint2ndStartNum
        lbl2ndHalf.BackColor = Color.Pink
        lbl2ndHalf.ForeColor = Color.Red
        SockOutBufferWrite(DoCmd("2ndHalfStartNum") & ":" & pint2ndStartNum & ":" & pstrUniqueStr)
    End Sub
#End Region

End Class
