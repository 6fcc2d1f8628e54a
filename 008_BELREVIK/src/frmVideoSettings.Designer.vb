<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmVideoSettings
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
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

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmVideoSettings))
        Me.chkRefereePreviewMode = New System.Windows.Forms.CheckBox()
        Me.tabVideoConf = New System.Windows.Forms.TabControl()
        Me.tabPageR = New System.Windows.Forms.TabPage()
        Me.TreeViewR = New System.Windows.Forms.TreeView()
        Me.tabPageJ = New System.Windows.Forms.TabPage()
        Me.TreeViewJ = New System.Windows.Forms.TreeView()
        Me.btnApply = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.btnReset = New System.Windows.Forms.Button()
        Me.chkLoadingDisp = New System.Windows.Forms.CheckBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.numTimeShift = New System.Windows.Forms.NumericUpDown()
        Me.tabVideoConf.SuspendLayout()
        Me.tabPageR.SuspendLayout()
        Me.tabPageJ.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.numTimeShift, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'chkRefereePreviewMode
        '
        Me.chkRefereePreviewMode.AutoSize = True
        Me.chkRefereePreviewMode.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkRefereePreviewMode.Location = New System.Drawing.Point(25, 24)
        Me.chkRefereePreviewMode.Name = "chkRefereePreviewMode"
        Me.chkRefereePreviewMode.Size = New System.Drawing.Size(209, 37)
        Me.chkRefereePreviewMode.TabIndex = 39
        Me.chkRefereePreviewMode.Text = "プレビューモード"
        Me.chkRefereePreviewMode.UseVisualStyleBackColor = True
        '
        'tabVideoConf
        '
        Me.tabVideoConf.Controls.Add(Me.tabPageR)
        Me.tabVideoConf.Controls.Add(Me.tabPageJ)
        Me.tabVideoConf.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabVideoConf.Location = New System.Drawing.Point(13, 88)
        Me.tabVideoConf.Name = "tabVideoConf"
        Me.tabVideoConf.SelectedIndex = 0
        Me.tabVideoConf.Size = New System.Drawing.Size(454, 323)
        Me.tabVideoConf.TabIndex = 40
        '
        'tabPageR
        '
        Me.tabPageR.Controls.Add(Me.TreeViewR)
        Me.tabPageR.Location = New System.Drawing.Point(4, 42)
        Me.tabPageR.Name = "tabPageR"
        Me.tabPageR.Padding = New System.Windows.Forms.Padding(3)
        Me.tabPageR.Size = New System.Drawing.Size(446, 277)
        Me.tabPageR.TabIndex = 0
        Me.tabPageR.Text = "Referee"
        Me.tabPageR.UseVisualStyleBackColor = True
        '
        'TreeViewR
        '
        Me.TreeViewR.CheckBoxes = True
        Me.TreeViewR.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TreeViewR.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TreeViewR.Location = New System.Drawing.Point(3, 3)
        Me.TreeViewR.Name = "TreeViewR"
        Me.TreeViewR.Size = New System.Drawing.Size(440, 271)
        Me.TreeViewR.TabIndex = 0
        '
        'tabPageJ
        '
        Me.tabPageJ.Controls.Add(Me.TreeViewJ)
        Me.tabPageJ.Location = New System.Drawing.Point(4, 42)
        Me.tabPageJ.Name = "tabPageJ"
        Me.tabPageJ.Padding = New System.Windows.Forms.Padding(3)
        Me.tabPageJ.Size = New System.Drawing.Size(446, 277)
        Me.tabPageJ.TabIndex = 1
        Me.tabPageJ.Text = "Judge"
        Me.tabPageJ.UseVisualStyleBackColor = True
        '
        'TreeViewJ
        '
        Me.TreeViewJ.CheckBoxes = True
        Me.TreeViewJ.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TreeViewJ.Location = New System.Drawing.Point(3, 3)
        Me.TreeViewJ.Name = "TreeViewJ"
        Me.TreeViewJ.Size = New System.Drawing.Size(440, 271)
        Me.TreeViewJ.TabIndex = 0
        '
        'btnApply
        '
        Me.btnApply.BackColor = System.Drawing.Color.Blue
        Me.btnApply.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnApply.ForeColor = System.Drawing.Color.White
        Me.btnApply.Location = New System.Drawing.Point(323, 604)
        Me.btnApply.Name = "btnApply"
        Me.btnApply.Size = New System.Drawing.Size(164, 63)
        Me.btnApply.TabIndex = 42
        Me.btnApply.Text = "適 用(&A)"
        Me.btnApply.UseVisualStyleBackColor = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.numTimeShift)
        Me.GroupBox1.Controls.Add(Me.btnReset)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.tabVideoConf)
        Me.GroupBox1.Font = New System.Drawing.Font("Arial", 26.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(12, 131)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(478, 467)
        Me.GroupBox1.TabIndex = 43
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "ビデオコントローラ設定"
        '
        'btnReset
        '
        Me.btnReset.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnReset.Location = New System.Drawing.Point(20, 417)
        Me.btnReset.Name = "btnReset"
        Me.btnReset.Size = New System.Drawing.Size(440, 39)
        Me.btnReset.TabIndex = 45
        Me.btnReset.Text = "ビデオコントローラ設定ファイルのリセット(&R)"
        Me.btnReset.UseVisualStyleBackColor = True
        '
        'chkLoadingDisp
        '
        Me.chkLoadingDisp.AutoSize = True
        Me.chkLoadingDisp.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkLoadingDisp.Location = New System.Drawing.Point(25, 68)
        Me.chkLoadingDisp.Name = "chkLoadingDisp"
        Me.chkLoadingDisp.Size = New System.Drawing.Size(303, 37)
        Me.chkLoadingDisp.TabIndex = 44
        Me.chkLoadingDisp.Text = "ローディング画面の表示"
        Me.chkLoadingDisp.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(6, 46)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(264, 32)
        Me.Label1.TabIndex = 47
        Me.Label1.Text = "タイムシフトの間隔(秒)"
        '
        'numTimeShift
        '
        Me.numTimeShift.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.numTimeShift.Location = New System.Drawing.Point(381, 43)
        Me.numTimeShift.Maximum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.numTimeShift.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numTimeShift.Name = "numTimeShift"
        Me.numTimeShift.Size = New System.Drawing.Size(79, 41)
        Me.numTimeShift.TabIndex = 46
        Me.numTimeShift.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'frmVideoSettings
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(499, 675)
        Me.Controls.Add(Me.chkLoadingDisp)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.btnApply)
        Me.Controls.Add(Me.chkRefereePreviewMode)
        Me.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "frmVideoSettings"
        Me.Text = "FX JS - ビデオ設定"
        Me.tabVideoConf.ResumeLayout(False)
        Me.tabPageR.ResumeLayout(False)
        Me.tabPageJ.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.numTimeShift, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents chkRefereePreviewMode As System.Windows.Forms.CheckBox
    Friend WithEvents tabVideoConf As System.Windows.Forms.TabControl
    Friend WithEvents tabPageR As System.Windows.Forms.TabPage
    Friend WithEvents tabPageJ As System.Windows.Forms.TabPage
    Friend WithEvents TreeViewJ As System.Windows.Forms.TreeView
    Friend WithEvents btnApply As System.Windows.Forms.Button
    Friend WithEvents TreeViewR As System.Windows.Forms.TreeView
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents chkLoadingDisp As System.Windows.Forms.CheckBox
    Friend WithEvents btnReset As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents numTimeShift As System.Windows.Forms.NumericUpDown
End Class
