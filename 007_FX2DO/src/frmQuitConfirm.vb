' Confirmation dialog over the main form, offering quit, cancel, reset, and reboot or shutdown
' commands. Quit and Reset both hide the dialog and run frmMain.ResetProc; Quit then closes
' frmMain's socket, clears frmMain, records a normal quit in the settings file and returns to
' frmStart. Reset instead queues a "Reset" command, keeps the main form shown and logs the click.
' The six reboot and shutdown buttons only queue command strings and leave the dialog open.
Partial Public Class frmQuitConfirm
    Private Sub btnDO_Quit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDO_Quit.Click
        Hide()
        frmMain.pbolQuit = True
        frmMain.ResetProc()
        ' Any error from closing the socket is swallowed, so quitting still finishes.
        Try
            frmMain.ComnetSocket.Close()
        Catch ex As Exception
        End Try

        ' Cleared only after ResetProc and the socket close, which both go through frmMain.
        frmMain = Nothing
        FXIniFileWrite("Settings", "NormalQuitFlag", "Yes")
        Close()
        frmStart.Show()
    End Sub

    Private Sub btnDO_Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDO_Cancel.Click
        frmMain.Show()
        Close()
    End Sub

    Private Sub btnReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReset.Click
        ' Queued before ResetProc runs, so the command is written while the main form's state
        ' still stands.
        SockOutBufferWrite("Reset")
        frmMain.Show()
        frmMain.pstrPrevNormalQuit = "yes"
        Hide()
        frmMain.ResetProc()
        Close()
        WriteOpeLog("Click Reset")
    End Sub

    Private Sub btnJS_Reboot_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnJS_Reboot.Click
        SockOutBufferWrite("JSReboot")
    End Sub

    Private Sub btnJS_Shutdown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnJS_Shutdown.Click
        SockOutBufferWrite("JSShutdown")
    End Sub

    Private Sub btnVS_Reboot_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVS_Reboot.Click
        SockOutBufferWrite("VCReboot")
    End Sub

    Private Sub btnVC_Shutdown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVC_Shutdown.Click
        SockOutBufferWrite("VCShutdown")
    End Sub

    Private Sub btnCIS_Reboot_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCIS_Reboot.Click
        SockOutBufferWrite("CISReboot")
    End Sub

    Private Sub btnCIS_Shutdown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCIS_Shutdown.Click
        SockOutBufferWrite("CISShutdown")
    End Sub

    Private Sub frmQuitConfirm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Keeps the dialog above the main form.
        TopMost = True
    End Sub
End Class
