<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmMainPC
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.lblPcTitle = New System.Windows.Forms.Label()
        Me.lblPcValue = New System.Windows.Forms.Label()
        Me.pnlMessage = New System.Windows.Forms.Panel()
        Me.lblMessage = New System.Windows.Forms.Label()
        Me.lblLockMessage = New System.Windows.Forms.Label()
        Me.btnMainPage = New System.Windows.Forms.Button()
        Me.pnlSendBase = New System.Windows.Forms.Panel()
        Me.btnSend = New System.Windows.Forms.Button()
        Me.btnHelp = New System.Windows.Forms.Button()
        Me.pnlMessage.SuspendLayout()
        Me.pnlSendBase.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblPcTitle
        '
        Me.lblPcTitle.BackColor = System.Drawing.Color.Navy
        Me.lblPcTitle.Font = New System.Drawing.Font("Arial", 26.25!, System.Drawing.FontStyle.Bold)
        Me.lblPcTitle.ForeColor = System.Drawing.Color.White
        Me.lblPcTitle.Location = New System.Drawing.Point(40, 60)
        Me.lblPcTitle.Name = "lblPcTitle"
        Me.lblPcTitle.Size = New System.Drawing.Size(600, 60)
        Me.lblPcTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPcValue
        '
        Me.lblPcValue.BackColor = System.Drawing.Color.White
        Me.lblPcValue.Font = New System.Drawing.Font("Verdana", 36.0!, System.Drawing.FontStyle.Bold)
        Me.lblPcValue.ForeColor = System.Drawing.Color.Black
        Me.lblPcValue.Location = New System.Drawing.Point(660, 60)
        Me.lblPcValue.Name = "lblPcValue"
        Me.lblPcValue.Size = New System.Drawing.Size(200, 60)
        Me.lblPcValue.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnlMessage
        '
        Me.pnlMessage.BackColor = System.Drawing.Color.White
        Me.pnlMessage.Controls.Add(Me.lblMessage)
        Me.pnlMessage.Location = New System.Drawing.Point(442, 8)
        Me.pnlMessage.Name = "pnlMessage"
        Me.pnlMessage.Size = New System.Drawing.Size(400, 29)
        Me.pnlMessage.Visible = False
        '
        'lblMessage
        '
        Me.lblMessage.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblMessage.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold)
        Me.lblMessage.Name = "lblMessage"
        Me.lblMessage.Text = "Elements are authorized."
        Me.lblMessage.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblLockMessage
        '
        Me.lblLockMessage.BackColor = System.Drawing.Color.Red
        Me.lblLockMessage.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold)
        Me.lblLockMessage.ForeColor = System.Drawing.Color.White
        Me.lblLockMessage.Location = New System.Drawing.Point(442, 8)
        Me.lblLockMessage.Name = "lblLockMessage"
        Me.lblLockMessage.Size = New System.Drawing.Size(400, 29)
        Me.lblLockMessage.Text = "Calculation is done. Your screen is locked."
        Me.lblLockMessage.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblLockMessage.Visible = False
        '
        'btnMainPage
        '
        Me.btnMainPage.BackColor = System.Drawing.Color.DimGray
        Me.btnMainPage.Font = New System.Drawing.Font("Arial", 18.0!)
        Me.btnMainPage.ForeColor = System.Drawing.Color.White
        Me.btnMainPage.Location = New System.Drawing.Point(287, 552)
        Me.btnMainPage.Name = "btnMainPage"
        Me.btnMainPage.Size = New System.Drawing.Size(112, 92)
        Me.btnMainPage.Text = "Main"
        Me.btnMainPage.UseVisualStyleBackColor = False
        '
        'pnlSendBase
        '
        Me.pnlSendBase.BackColor = System.Drawing.Color.Black
        Me.pnlSendBase.Controls.Add(Me.btnSend)
        Me.pnlSendBase.Location = New System.Drawing.Point(1082, 552)
        Me.pnlSendBase.Name = "pnlSendBase"
        Me.pnlSendBase.Size = New System.Drawing.Size(129, 92)
        '
        'btnSend
        '
        Me.btnSend.BackColor = System.Drawing.Color.Gray
        Me.btnSend.Enabled = False
        Me.btnSend.Font = New System.Drawing.Font("Arial", 20.25!, System.Drawing.FontStyle.Bold)
        Me.btnSend.ForeColor = System.Drawing.Color.White
        Me.btnSend.Location = New System.Drawing.Point(5, 5)
        Me.btnSend.Name = "btnSend"
        Me.btnSend.Size = New System.Drawing.Size(115, 79)
        Me.btnSend.Text = "SEND"
        Me.btnSend.UseVisualStyleBackColor = False
        '
        'btnHelp
        '
        Me.btnHelp.BackColor = System.Drawing.Color.Black
        Me.btnHelp.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.btnHelp.ForeColor = System.Drawing.Color.White
        Me.btnHelp.Location = New System.Drawing.Point(1220, 552)
        Me.btnHelp.Name = "btnHelp"
        Me.btnHelp.Size = New System.Drawing.Size(38, 92)
        Me.btnHelp.Text = "H" & vbCrLf & "E" & vbCrLf & "L" & vbCrLf & "P"
        Me.btnHelp.UseVisualStyleBackColor = False
        '
        'frmMainPC
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.MediumBlue
        Me.ClientSize = New System.Drawing.Size(1280, 720)
        Me.Controls.Add(Me.lblPcTitle)
        Me.Controls.Add(Me.lblPcValue)
        Me.Controls.Add(Me.lblLockMessage)
        Me.Controls.Add(Me.pnlMessage)
        Me.Controls.Add(Me.btnMainPage)
        Me.Controls.Add(Me.pnlSendBase)
        Me.Controls.Add(Me.btnHelp)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmMainPC"
        Me.Text = "frmMainPC"
        Me.pnlMessage.ResumeLayout(False)
        Me.pnlSendBase.ResumeLayout(False)
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents lblPcTitle As System.Windows.Forms.Label
    Friend WithEvents lblPcValue As System.Windows.Forms.Label
    Friend WithEvents pnlMessage As System.Windows.Forms.Panel
    Friend WithEvents lblMessage As System.Windows.Forms.Label
    Friend WithEvents lblLockMessage As System.Windows.Forms.Label
    Friend WithEvents btnMainPage As System.Windows.Forms.Button
    Friend WithEvents pnlSendBase As System.Windows.Forms.Panel
    Friend WithEvents btnSend As System.Windows.Forms.Button
    Friend WithEvents btnHelp As System.Windows.Forms.Button
End Class
