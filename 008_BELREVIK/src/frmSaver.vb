''' <summary>
''' Shows the current judge function, judge name, category and segment from gclsInitRS full screen,
''' tinting the category and segment labels by category letter. ViewInfo runs on Load, on Shown and
''' every time the form becomes visible, so changes made while it was hidden appear when it returns.
''' Closing only hides the form, which keeps the same instance for reuse.
''' </summary>
Public Class frmSaver

    Private Sub frmSaver_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        gLogger.WriteAppLog("Saver screan is loading.", gclsInitRS.IdentificationCode)
        ViewInfo()
    End Sub

    Private Sub frmSaver_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        Me.ResizeRedraw = False
        Me.WindowState = FormWindowState.Maximized
        pb_icon.Image = My.Resources.serverIcon
        Me.BackgroundImage = My.Resources.server1
        Me.ResizeRedraw = True
        ViewInfo()
        gLogger.WriteAppLog("Saver screan is shown.", gclsInitRS.IdentificationCode)
    End Sub

    Private Sub frmSaver_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged
        If Me.Visible = True Then
            ViewInfo()
        End If
    End Sub

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        gLogger.WriteOpeLog("Click Close on Saver screan.", gclsInitRS.IdentificationCode)
        Me.Hide()
    End Sub

    Public Sub ViewInfo()
        lblFunction.Text = gclsInitRS.JudgeFunction
        lblJudgeName.Text = gclsInitRS.JudgeName
        lblCategory.Text = gclsInitRS.CategoryName
        lblSegment.Text = gclsInitRS.SegmentName
        ' Silver stays for any CategoryChar other than M, L, P or D, including an empty one; for
        ' example, "D" gives CategoryIceDanceColor.
        Dim dispColor As System.Drawing.Color = Drawing.Color.Silver
        Select Case gclsInitRS.CategoryChar
            Case "M"
                dispColor = gclsColors.CategoryMenColor
            Case "L"
                dispColor = gclsColors.CategoryLadiesColor
            Case "P"
                dispColor = gclsColors.CategoryPirsColor
            Case "D"
                dispColor = gclsColors.CategoryIceDanceColor
        End Select
        lblCategory.BackColor = dispColor
        lblSegment.BackColor = dispColor
    End Sub
End Class
