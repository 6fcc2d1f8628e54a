''' <summary>
''' A screen that shows the judge info and the initial-info text from gclsInitRS, with the info
''' label colored by category character. ViewInfo runs on load, after the form is shown, and on
''' every visibility change. Close only hides the form, so the same instance refreshes its labels
''' each time it is shown again.
''' </summary>
Public Class frmBackupSaver
    Private Sub frmSaver_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        gLogger.WriteAppLog("Backup saver screan is loading.", gclsInitRS.IdentificationCode)
        Call ViewInfo()
    End Sub

    Private Sub frmSaver_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' Redraw on resize is turned off while the form maximizes and the icon is set. It is
        ' turned back on before ViewInfo refreshes the labels.
        Me.ResizeRedraw = False

        Me.WindowState = FormWindowState.Maximized

        Me.pb_icon.Image = My.Resources.serverIcon

        Me.ResizeRedraw = True
        Call ViewInfo()
        gLogger.WriteAppLog("Backup saver screan is shown.", gclsInitRS.IdentificationCode)
    End Sub

    Private Sub frmSaver_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged
        Call ViewInfo()
    End Sub

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        gLogger.WriteOpeLog("Click Close on Backup saver screan.", gclsInitRS.IdentificationCode)
        Me.Hide()
    End Sub

    Public Sub ViewInfo()
        lblJudge.Text = gclsInitRS.JudgeInfo

        ' Silver stays as the color when CategoryChar is none of M, L, P or D.
        Dim color As Color = Color.Silver
        Select Case gclsInitRS.CategoryChar
            Case "M"
                color = gclsColors.CategoryMenColor
            Case "L"
                color = gclsColors.CategoryLadiesColor
            Case "P"
                color = gclsColors.CategoryPirsColor
            Case "D"
                color = gclsColors.CategoryIceDanceColor
        End Select

        Me.lblInitInfo.BackColor = color
        Me.lblInitInfo.Text = gclsInitRS.GetInitialInfoText()
    End Sub

End Class
