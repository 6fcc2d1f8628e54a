''' <summary>
''' Asks a modal question and returns Yes or No, with four extra buttons that first run a main-form
''' action. Each button handler writes to both the application and operation logs, marks pbolQuit,
''' sets DialogResult and closes the form. The four action buttons disable themselves, call into
''' frmMain synchronously, then close with No. A close that comes from no button, such as the
''' title-bar close box, goes through FormClosing with pbolQuit still False and ends as Yes.
''' </summary>
Public Class frmMessageBox
    ''' <summary>
    ''' Set True only by the button handlers; it tells FormClosing that the result was chosen on
    ''' purpose and must be kept.
    ''' </summary>
    Private pbolQuit As Boolean = False

    Private Sub frmMessageBox_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        gLogger.WriteAppLog("MessageBox is opened.", gclsInitRS.IdentificationCode)
    End Sub
    Private Sub frmMessageBox_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        ' Without this, Cancel from the close box would reach the caller; it is turned into Yes
        ' here.
        If pbolQuit = False Then
            Me.DialogResult = DialogResult.Yes
        End If
    End Sub

    Private Sub btnYes_Click(sender As Object, e As EventArgs) Handles btnYes.Click
        gLogger.WriteAppLog("Yes is clicked on MessageBox.", gclsInitRS.IdentificationCode)
        gLogger.WriteOpeLog("Click Yes on MessageBox.", gclsInitRS.IdentificationCode)
        ' This must be set before DialogResult and Close: either can raise FormClosing (Mono raises
        ' it as soon as a modal form's DialogResult is set), which would otherwise replace the
        ' result with Yes.
        pbolQuit = True
        Me.DialogResult = DialogResult.Yes
        Me.Close()
    End Sub

    Private Sub btnNo_Click(sender As Object, e As EventArgs) Handles btnNo.Click
        gLogger.WriteAppLog("No is clicked on MessageBox.", gclsInitRS.IdentificationCode)
        gLogger.WriteOpeLog("Click No on MessageBox.", gclsInitRS.IdentificationCode)
        pbolQuit = True
        Me.DialogResult = DialogResult.No
        Me.Close()
    End Sub

    Private Sub btnVideoInitial_Click(sender As Object, e As EventArgs) Handles btnVideoInitial.Click
        gLogger.WriteAppLog("Video initial is clicked on MessageBox.", gclsInitRS.IdentificationCode)
        gLogger.WriteOpeLog("Click Video initial on MessageBox.", gclsInitRS.IdentificationCode)
        ' Locks the action buttons before the frmMain call so a second action can't start while it
        ' runs; they are never re-enabled, because the form closes afterward.
        EnableBtn(False)
        frmMain.VideoResetVideoProc()
        pbolQuit = True
        Me.DialogResult = DialogResult.No
        Me.Close()
    End Sub

    Private Sub btnVideoLoad_Click(sender As Object, e As EventArgs) Handles btnVideoLoad.Click
        gLogger.WriteAppLog("Video load is clicked on MessageBox.", gclsInitRS.IdentificationCode)
        gLogger.WriteOpeLog("Click Video load on MessageBox.", gclsInitRS.IdentificationCode)
        EnableBtn(False)
        frmMain.ViewLoading(AddressOf frmMain.InitializeVideoController)
        pbolQuit = True
        Me.DialogResult = DialogResult.No
        Me.Close()
    End Sub

    Private Sub btnLastVideoLoad_Click(sender As Object, e As EventArgs) Handles btnLastVideoLoad.Click
        gLogger.WriteAppLog("Last video load is clicked on MessageBox.", gclsInitRS.IdentificationCode)
        gLogger.WriteOpeLog("Click Last video load on MessageBox.", gclsInitRS.IdentificationCode)
        EnableBtn(False)
        ' ViewLoading runs only if both Load and ConvertValues return True; on either failure
        ' nothing is shown to the user and the dialog still closes with No.
        If gclsVideoLoad.Load() = True Then
            If gclsVideoLoad.ConvertValues() = True Then
                frmMain.ViewLoading(AddressOf frmMain.InitializeVideoController)
            End If
        End If
        pbolQuit = True
        Me.DialogResult = DialogResult.No
        Me.Close()
    End Sub

    Private Sub btnReset_Click(sender As Object, e As EventArgs) Handles btnReset.Click
        gLogger.WriteAppLog("Reset is clicked on MessageBox.", gclsInitRS.IdentificationCode)
        gLogger.WriteOpeLog("Click Reset on MessageBox.", gclsInitRS.IdentificationCode)
        EnableBtn(False)
        frmMain.ResetProc()
        pbolQuit = True
        Me.DialogResult = DialogResult.No
        Me.Close()
    End Sub

    ''' <summary>
    ''' Yes and No are left out, so they stay usable.
    ''' </summary>
    Private Sub EnableBtn(bolEnabled As Boolean)
        btnVideoInitial.Enabled = bolEnabled
        btnVideoLoad.Enabled = bolEnabled
        btnLastVideoLoad.Enabled = bolEnabled
        btnReset.Enabled = bolEnabled
    End Sub
End Class
