<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmQuitConfirm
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

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmQuitConfirm))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.btnJS_Reboot = New System.Windows.Forms.Button()
        Me.btnJS_Shutdown = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.btnVC_Shutdown = New System.Windows.Forms.Button()
        Me.btnVS_Reboot = New System.Windows.Forms.Button()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.btnCIS_Shutdown = New System.Windows.Forms.Button()
        Me.btnCIS_Reboot = New System.Windows.Forms.Button()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.btnDO_Cancel = New System.Windows.Forms.Button()
        Me.btnDO_Quit = New System.Windows.Forms.Button()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.btnReset = New System.Windows.Forms.Button()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.DarkGray
        Me.GroupBox1.Controls.Add(Me.btnJS_Shutdown)
        Me.GroupBox1.Controls.Add(Me.btnJS_Reboot)
        Me.GroupBox1.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(12, 152)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBox1.Size = New System.Drawing.Size(229, 193)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Judge System"
        '
        'btnJS_Reboot
        '
        Me.btnJS_Reboot.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btnJS_Reboot.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnJS_Reboot.Location = New System.Drawing.Point(27, 45)
        Me.btnJS_Reboot.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.btnJS_Reboot.Name = "btnJS_Reboot"
        Me.btnJS_Reboot.Size = New System.Drawing.Size(181, 51)
        Me.btnJS_Reboot.TabIndex = 0
        Me.btnJS_Reboot.Text = "Reboot"
        Me.btnJS_Reboot.UseVisualStyleBackColor = False
        '
        'btnJS_Shutdown
        '
        Me.btnJS_Shutdown.BackColor = System.Drawing.Color.Red
        Me.btnJS_Shutdown.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnJS_Shutdown.ForeColor = System.Drawing.Color.White
        Me.btnJS_Shutdown.Location = New System.Drawing.Point(27, 113)
        Me.btnJS_Shutdown.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.btnJS_Shutdown.Name = "btnJS_Shutdown"
        Me.btnJS_Shutdown.Size = New System.Drawing.Size(181, 51)
        Me.btnJS_Shutdown.TabIndex = 1
        Me.btnJS_Shutdown.Text = "Shutdown"
        Me.btnJS_Shutdown.UseVisualStyleBackColor = False
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.DarkGray
        Me.GroupBox2.Controls.Add(Me.btnVC_Shutdown)
        Me.GroupBox2.Controls.Add(Me.btnVS_Reboot)
        Me.GroupBox2.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(248, 152)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox2.Size = New System.Drawing.Size(233, 193)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Video Cutter"
        '
        'btnVC_Shutdown
        '
        Me.btnVC_Shutdown.BackColor = System.Drawing.Color.Red
        Me.btnVC_Shutdown.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnVC_Shutdown.ForeColor = System.Drawing.Color.White
        Me.btnVC_Shutdown.Location = New System.Drawing.Point(27, 113)
        Me.btnVC_Shutdown.Margin = New System.Windows.Forms.Padding(4)
        Me.btnVC_Shutdown.Name = "btnVC_Shutdown"
        Me.btnVC_Shutdown.Size = New System.Drawing.Size(181, 51)
        Me.btnVC_Shutdown.TabIndex = 1
        Me.btnVC_Shutdown.Text = "Shutdown"
        Me.btnVC_Shutdown.UseVisualStyleBackColor = False
        '
        'btnVS_Reboot
        '
        Me.btnVS_Reboot.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btnVS_Reboot.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnVS_Reboot.Location = New System.Drawing.Point(27, 45)
        Me.btnVS_Reboot.Margin = New System.Windows.Forms.Padding(4)
        Me.btnVS_Reboot.Name = "btnVS_Reboot"
        Me.btnVS_Reboot.Size = New System.Drawing.Size(181, 51)
        Me.btnVS_Reboot.TabIndex = 0
        Me.btnVS_Reboot.Text = "Reboot"
        Me.btnVS_Reboot.UseVisualStyleBackColor = False
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.Color.DarkGray
        Me.GroupBox3.Controls.Add(Me.btnCIS_Shutdown)
        Me.GroupBox3.Controls.Add(Me.btnCIS_Reboot)
        Me.GroupBox3.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(488, 152)
        Me.GroupBox3.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox3.Size = New System.Drawing.Size(233, 193)
        Me.GroupBox3.TabIndex = 2
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "C.I.S."
        '
        'btnCIS_Shutdown
        '
        Me.btnCIS_Shutdown.BackColor = System.Drawing.Color.Red
        Me.btnCIS_Shutdown.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCIS_Shutdown.ForeColor = System.Drawing.Color.White
        Me.btnCIS_Shutdown.Location = New System.Drawing.Point(27, 113)
        Me.btnCIS_Shutdown.Margin = New System.Windows.Forms.Padding(4)
        Me.btnCIS_Shutdown.Name = "btnCIS_Shutdown"
        Me.btnCIS_Shutdown.Size = New System.Drawing.Size(181, 51)
        Me.btnCIS_Shutdown.TabIndex = 1
        Me.btnCIS_Shutdown.Text = "Shutdown"
        Me.btnCIS_Shutdown.UseVisualStyleBackColor = False
        '
        'btnCIS_Reboot
        '
        Me.btnCIS_Reboot.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btnCIS_Reboot.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCIS_Reboot.Location = New System.Drawing.Point(27, 45)
        Me.btnCIS_Reboot.Margin = New System.Windows.Forms.Padding(4)
        Me.btnCIS_Reboot.Name = "btnCIS_Reboot"
        Me.btnCIS_Reboot.Size = New System.Drawing.Size(181, 51)
        Me.btnCIS_Reboot.TabIndex = 0
        Me.btnCIS_Reboot.Text = "Reboot"
        Me.btnCIS_Reboot.UseVisualStyleBackColor = False
        '
        'GroupBox4
        '
        Me.GroupBox4.BackColor = System.Drawing.Color.DarkGray
        Me.GroupBox4.Controls.Add(Me.btnDO_Cancel)
        Me.GroupBox4.Controls.Add(Me.btnDO_Quit)
        Me.GroupBox4.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox4.Location = New System.Drawing.Point(12, 16)
        Me.GroupBox4.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox4.Size = New System.Drawing.Size(468, 132)
        Me.GroupBox4.TabIndex = 3
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Data Operator Quit?"
        '
        'btnDO_Cancel
        '
        Me.btnDO_Cancel.BackColor = System.Drawing.Color.Blue
        Me.btnDO_Cancel.Font = New System.Drawing.Font("Arial", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDO_Cancel.ForeColor = System.Drawing.Color.White
        Me.btnDO_Cancel.Location = New System.Drawing.Point(240, 52)
        Me.btnDO_Cancel.Margin = New System.Windows.Forms.Padding(4)
        Me.btnDO_Cancel.Name = "btnDO_Cancel"
        Me.btnDO_Cancel.Size = New System.Drawing.Size(192, 60)
        Me.btnDO_Cancel.TabIndex = 1
        Me.btnDO_Cancel.Text = "No"
        Me.btnDO_Cancel.UseVisualStyleBackColor = False
        '
        'btnDO_Quit
        '
        Me.btnDO_Quit.BackColor = System.Drawing.Color.Yellow
        Me.btnDO_Quit.Font = New System.Drawing.Font("Arial", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDO_Quit.Location = New System.Drawing.Point(32, 52)
        Me.btnDO_Quit.Margin = New System.Windows.Forms.Padding(4)
        Me.btnDO_Quit.Name = "btnDO_Quit"
        Me.btnDO_Quit.Size = New System.Drawing.Size(192, 60)
        Me.btnDO_Quit.TabIndex = 0
        Me.btnDO_Quit.Text = "Yes"
        Me.btnDO_Quit.UseVisualStyleBackColor = False
        '
        'GroupBox5
        '
        Me.GroupBox5.BackColor = System.Drawing.Color.DarkGray
        Me.GroupBox5.Controls.Add(Me.btnReset)
        Me.GroupBox5.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox5.Location = New System.Drawing.Point(488, 16)
        Me.GroupBox5.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox5.Size = New System.Drawing.Size(232, 132)
        Me.GroupBox5.TabIndex = 4
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "System Reset?"
        '
        'btnReset
        '
        Me.btnReset.BackColor = System.Drawing.Color.Gold
        Me.btnReset.Font = New System.Drawing.Font("Arial", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnReset.Location = New System.Drawing.Point(20, 52)
        Me.btnReset.Margin = New System.Windows.Forms.Padding(4)
        Me.btnReset.Name = "btnReset"
        Me.btnReset.Size = New System.Drawing.Size(192, 60)
        Me.btnReset.TabIndex = 0
        Me.btnReset.Text = "Reset"
        Me.btnReset.UseVisualStyleBackColor = False
        '
        'frmQuitConfirm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DarkGray
        Me.ClientSize = New System.Drawing.Size(735, 355)
        Me.ControlBox = False
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmQuitConfirm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Data Operator"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btnJS_Shutdown As System.Windows.Forms.Button
    Friend WithEvents btnJS_Reboot As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents btnVC_Shutdown As System.Windows.Forms.Button
    Friend WithEvents btnVS_Reboot As System.Windows.Forms.Button
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents btnCIS_Shutdown As System.Windows.Forms.Button
    Friend WithEvents btnCIS_Reboot As System.Windows.Forms.Button
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents btnDO_Cancel As System.Windows.Forms.Button
    Friend WithEvents btnDO_Quit As System.Windows.Forms.Button
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents btnReset As System.Windows.Forms.Button
End Class
