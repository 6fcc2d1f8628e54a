''' <summary>
''' Full-screen form that lays out a judging panel as rows pairing a function label with a name and
''' nation, framed by category and segment titles. Load places the designer labels into two sparse
''' arrays and aligns them to the centred title. DispPanelData copies frmMain's panel data into
''' those labels and hides empty slots. It is re-run from Shown and VisibleChanged, so each time the
''' form is reshown the data is refreshed.
''' </summary>
Public Class frmSaver
    Private lblFuncs() As Label
    Private lblNames() As Label

    Private Sub frmSaver_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Both arrays span 0 to 30, but only slots 1–12, 15 and 21–25 get labels. The rest stay
        ' Nothing, so every loop must skip them.
        ReDim lblFuncs(30)
        ReDim lblNames(30)

        Me.Top = 0
        Me.Left = 0
        Me.Width = gstrScreenWidth
        Me.Height = gstrScreenHeight
        ' Centres the title. The category then aligns to the title's left edge and the segment to
        ' its right edge.
        lblTitle.Left = Me.Width / 2 - lblTitle.Width / 2
        lblCategory.Left = lblTitle.Left
        lblSegment.Left = lblTitle.Left + lblTitle.Width - lblSegment.Width

        lblFuncs(15) = lblFunction15
        lblFuncs(21) = lblFunction21
        lblFuncs(22) = lblFunction22
        lblFuncs(23) = lblFunction23
        lblFuncs(24) = lblFunction24
        lblFuncs(25) = lblFunction25

        lblFuncs(1) = lblFunction01
        lblFuncs(2) = lblFunction02
        lblFuncs(3) = lblFunction03
        lblFuncs(4) = lblFunction04
        lblFuncs(5) = lblFunction05
        lblFuncs(6) = lblFunction06
        lblFuncs(7) = lblFunction07
        lblFuncs(8) = lblFunction08
        lblFuncs(9) = lblFunction09
        lblFuncs(10) = lblFunction10
        lblFuncs(11) = lblFunction11
        lblFuncs(12) = lblFunction12

        lblNames(15) = lblName15
        lblNames(21) = lblName21
        lblNames(22) = lblName22
        lblNames(23) = lblName23
        lblNames(24) = lblName24
        lblNames(25) = lblName25

        lblNames(1) = lblName01
        lblNames(2) = lblName02
        lblNames(3) = lblName03
        lblNames(4) = lblName04
        lblNames(5) = lblName05
        lblNames(6) = lblName06
        lblNames(7) = lblName07
        lblNames(8) = lblName08
        lblNames(9) = lblName09
        lblNames(10) = lblName10
        lblNames(11) = lblName11
        lblNames(12) = lblName12


        ' The counter jumps over unfilled slots: after 12 it becomes 15, after 15 it becomes 21.
        ' The loop therefore visits 1–12, 15 and 21–25.
        For c As Integer = 1 To 25

            If c = 13 Then
                c = 15
            End If

            If c = 16 Then
                c = 21
            End If

            lblFuncs(c).Left = lblTitle.Left
            ' Right-aligns each name to the title's right edge using that label's own width.
            lblNames(c).Left = lblTitle.Left + lblTitle.Width - lblNames(c).Width
            lblNames(c).BackColor = Color.FromArgb(64, 64, 64)
        Next
    End Sub

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Relies on Load having filled lblFuncs and lblNames. A name entry still Nothing (no panel
    ''' data received yet) counts as empty.
    ''' </summary>
    Public Sub DispPanelData()
        lblCategory.Text = frmMain.pstrCategoryTitle
        lblSegment.Text = frmMain.pstrSegmentTitle
        ' Colouring is chosen by matching either English or Japanese text, tested in the order
        ' Men, Ladies, Pairs, Dance, and the first match wins. A category matching none keeps its
        ' previous colours.
        If lblCategory.Text.IndexOf("Men") >= 0 Or lblCategory.Text.IndexOf("男子") >= 0 Then
            lblCategory.BackColor = Color.LightBlue
            lblSegment.BackColor = Color.LightBlue
        ElseIf lblCategory.Text.IndexOf("Ladies") >= 0 Or lblCategory.Text.IndexOf("女子") >= 0 Then
            lblCategory.BackColor = Color.LightPink
            lblSegment.BackColor = Color.LightPink
        ElseIf lblCategory.Text.IndexOf("Pairs") >= 0 Or lblCategory.Text.IndexOf("ペア") >= 0 Then
            lblCategory.BackColor = Color.LightGreen
            lblSegment.BackColor = Color.LightGreen
        ElseIf lblCategory.Text.IndexOf("Dance") >= 0 Or lblCategory.Text.IndexOf("ダンス") >= 0 Then
            lblCategory.BackColor = Color.LightYellow
            lblSegment.BackColor = Color.LightYellow
        End If

        ' Slot 15 is filled without a blank check, so it always shows its label. A name "A" with
        ' nation "X" displays as "A (X)".
        lblNames(15).Text = frmMain.pstrPanelNameData(15) & " (" & frmMain.pstrPanelNationData(15) & ")"

        For c As Integer = 21 To 25
            ' A name that is empty or only spaces hides both the function and the name label for
            ' that slot.
            If Trim(frmMain.pstrPanelNameData(c)) = "" Then
                lblFuncs(c).Visible = False
                lblNames(c).Visible = False
            Else
                lblFuncs(c).Visible = True
                lblNames(c).Visible = True
                lblNames(c).Text = frmMain.pstrPanelNameData(c) & " (" & frmMain.pstrPanelNationData(c) & ")"
            End If
        Next

        For c As Integer = 1 To 12
            ' Slots above pintPanelMaxJudge are hidden even if a name is present. For example, a
            ' maximum of 9 hides slots 10–12.
            If Trim(frmMain.pstrPanelNameData(c)) = "" Or c > frmMain.pintPanelMaxJudge Then
                lblFuncs(c).Visible = False
                lblNames(c).Visible = False
            Else
                lblFuncs(c).Visible = True
                lblNames(c).Visible = True
                lblNames(c).Text = frmMain.pstrPanelNameData(c) & " (" & frmMain.pstrPanelNationData(c) & ")"
            End If
        Next
    End Sub

    Private Sub frmSaver_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        DispPanelData()
    End Sub

    ''' <summary>
    ''' This also fires when the form is hidden. On first display the panel is filled both here and
    ''' from Shown.
    ''' </summary>
    Private Sub frmSaver_VisibleChanged(sender As Object, e As EventArgs) Handles MyBase.VisibleChanged
        DispPanelData()
    End Sub
End Class
