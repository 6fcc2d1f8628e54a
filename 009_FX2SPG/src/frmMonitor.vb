' A monitor window that restores its position on load and saves it on closing; DispMonitor shows a
' PNG from a fixed path.
Option Explicit On

Public Class frmMonitor
    Private Sub frmMonitor_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        'ウィンドウ位置を復元
        Call RestoreFormPosition(Me)
    End Sub

    Private Sub frmMonitor_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        'ウィンドウ位置の保存
        Call SaveFormPosition(Me)
    End Sub

    Public Sub DispMonitor()
        picMonitor.ImageLocation = "c:/FX2Spg/monitor.png"

        ' Pending window messages are processed here, so the picture box can repaint with the new
        ' image before the caller continues.
        Application.DoEvents()
    End Sub
End Class
