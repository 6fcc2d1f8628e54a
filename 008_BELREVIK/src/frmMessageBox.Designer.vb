<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMessageBox
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナの必要なものです。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナと連携するため必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMessageBox))
        Me.lblMessage = New System.Windows.Forms.Label()
        Me.btnYes = New System.Windows.Forms.Button()
        Me.btnNo = New System.Windows.Forms.Button()
        Me.btnVideoInitial = New System.Windows.Forms.Button()
        Me.btnReset = New System.Windows.Forms.Button()
        Me.btnVideoLoad = New System.Windows.Forms.Button()
        Me.btnLastVideoLoad = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lblMessage
        '
        Me.lblMessage.Font = New System.Drawing.Font("Arial", 27.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMessage.ForeColor = System.Drawing.Color.White
        Me.lblMessage.Location = New System.Drawing.Point(1, 9)
        Me.lblMessage.Name = "lblMessage"
        Me.lblMessage.Size = New System.Drawing.Size(545, 146)
        Me.lblMessage.TabIndex = 0
        Me.lblMessage.Text = "Confirm closing?"
        Me.lblMessage.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnYes
        '
        Me.btnYes.BackColor = System.Drawing.Color.Red
        Me.btnYes.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnYes.Font = New System.Drawing.Font("Arial", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnYes.ForeColor = System.Drawing.Color.White
        Me.btnYes.Location = New System.Drawing.Point(318, 146)
        Me.btnYes.Name = "btnYes"
        Me.btnYes.Size = New System.Drawing.Size(176, 89)
        Me.btnYes.TabIndex = 294
        Me.btnYes.Text = "Close"
        Me.btnYes.UseVisualStyleBackColor = False
        '
        'btnNo
        '
        Me.btnNo.BackColor = System.Drawing.Color.Blue
        Me.btnNo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnNo.Font = New System.Drawing.Font("Arial", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNo.ForeColor = System.Drawing.Color.White
        Me.btnNo.Location = New System.Drawing.Point(56, 146)
        Me.btnNo.Name = "btnNo"
        Me.btnNo.Size = New System.Drawing.Size(176, 89)
        Me.btnNo.TabIndex = 295
        Me.btnNo.Text = "Cancel"
        Me.btnNo.UseVisualStyleBackColor = False
        '
        'btnVideoInitial
        '
        Me.btnVideoInitial.BackColor = System.Drawing.Color.Navy
        Me.btnVideoInitial.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnVideoInitial.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnVideoInitial.ForeColor = System.Drawing.Color.White
        Me.btnVideoInitial.Location = New System.Drawing.Point(12, 260)
        Me.btnVideoInitial.Name = "btnVideoInitial"
        Me.btnVideoInitial.Size = New System.Drawing.Size(170, 22)
        Me.btnVideoInitial.TabIndex = 296
        Me.btnVideoInitial.Text = "Initialize Video Stream"
        Me.btnVideoInitial.UseVisualStyleBackColor = False
        Me.btnVideoInitial.Visible = False
        '
        'btnReset
        '
        Me.btnReset.BackColor = System.Drawing.Color.Navy
        Me.btnReset.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnReset.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnReset.ForeColor = System.Drawing.Color.White
        Me.btnReset.Location = New System.Drawing.Point(8, 9)
        Me.btnReset.Name = "btnReset"
        Me.btnReset.Size = New System.Drawing.Size(50, 27)
        Me.btnReset.TabIndex = 297
        Me.btnReset.Text = "Reset"
        Me.btnReset.UseVisualStyleBackColor = False
        Me.btnReset.Visible = False
        '
        'btnVideoLoad
        '
        Me.btnVideoLoad.BackColor = System.Drawing.Color.Navy
        Me.btnVideoLoad.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnVideoLoad.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnVideoLoad.ForeColor = System.Drawing.Color.White
        Me.btnVideoLoad.Location = New System.Drawing.Point(189, 260)
        Me.btnVideoLoad.Name = "btnVideoLoad"
        Me.btnVideoLoad.Size = New System.Drawing.Size(170, 22)
        Me.btnVideoLoad.TabIndex = 298
        Me.btnVideoLoad.Text = "Reload Video File"
        Me.btnVideoLoad.UseVisualStyleBackColor = False
        Me.btnVideoLoad.Visible = False
        '
        'btnLastVideoLoad
        '
        Me.btnLastVideoLoad.BackColor = System.Drawing.Color.Navy
        Me.btnLastVideoLoad.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnLastVideoLoad.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnLastVideoLoad.ForeColor = System.Drawing.Color.White
        Me.btnLastVideoLoad.Location = New System.Drawing.Point(367, 260)
        Me.btnLastVideoLoad.Name = "btnLastVideoLoad"
        Me.btnLastVideoLoad.Size = New System.Drawing.Size(170, 22)
        Me.btnLastVideoLoad.TabIndex = 299
        Me.btnLastVideoLoad.Text = "Load Last Video"
        Me.btnLastVideoLoad.UseVisualStyleBackColor = False
        Me.btnLastVideoLoad.Visible = False
        '
        'frmMessageBox
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.ClientSize = New System.Drawing.Size(548, 298)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnLastVideoLoad)
        Me.Controls.Add(Me.btnVideoLoad)
        Me.Controls.Add(Me.btnReset)
        Me.Controls.Add(Me.btnVideoInitial)
        Me.Controls.Add(Me.btnNo)
        Me.Controls.Add(Me.btnYes)
        Me.Controls.Add(Me.lblMessage)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(564, 337)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(564, 337)
        Me.Name = "frmMessageBox"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Messsage"
        Me.TopMost = True
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents lblMessage As System.Windows.Forms.Label
    Friend WithEvents btnYes As System.Windows.Forms.Button
    Friend WithEvents btnNo As System.Windows.Forms.Button
    Friend WithEvents btnVideoInitial As Button
    Friend WithEvents btnReset As Button
    Friend WithEvents btnVideoLoad As Button
    Friend WithEvents btnLastVideoLoad As Button
End Class
