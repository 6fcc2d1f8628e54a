' A tool window that passes its buttons on to frmScreen: Apply resizes it to the spin box width
' and height, and the test buttons draw or clear a pattern. It restores its own window position on
' load and saves it on close.
Option Explicit On

Public Class frmDispAreaTool

    Private Sub btnApply_Click(sender As Object, e As EventArgs) Handles btnApply.Click
        ' The spin box values are Decimal, so CInt rounds them to whole numbers before AdjustSize
        ' gets them.
        Call frmScreen.AdjustSize(CInt(UDWidth.Value), CInt(UDHeight.Value))
    End Sub

    Private Sub frmDispAreaTool_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        'ウィンドウ位置を復元
        Call RestoreFormPosition(Me)
    End Sub

    ''' <summary>
    ''' Closing through btnQuit also raises FormClosed, so the position is saved either way.
    ''' </summary>
    Private Sub frmDispAreaTool_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        'ウィンドウ位置の保存
        Call SaveFormPosition(Me)
    End Sub

    Private Sub btnQuit_Click(sender As Object, e As EventArgs) Handles btnQuit.Click
        Me.Close()
    End Sub

    Private Sub btnTestOn_Click(sender As Object, e As EventArgs) Handles btnTestOn.Click
        Call frmScreen.DrawTestPattern()
    End Sub

    Private Sub btnTestOff_Click(sender As Object, e As EventArgs) Handles btnTestOff.Click
        Call frmScreen.SpgClear()
    End Sub
End Class
