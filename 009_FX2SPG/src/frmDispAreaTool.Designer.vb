<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDispAreaTool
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
        Me.btnQuit = New System.Windows.Forms.Button()
        Me.UDWidth = New System.Windows.Forms.NumericUpDown()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.UDHeight = New System.Windows.Forms.NumericUpDown()
        Me.btnApply = New System.Windows.Forms.Button()
        Me.btnTestOn = New System.Windows.Forms.Button()
        Me.btnTestOff = New System.Windows.Forms.Button()
        CType(Me.UDWidth, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UDHeight, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnQuit
        '
        Me.btnQuit.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnQuit.Location = New System.Drawing.Point(196, 180)
        Me.btnQuit.Name = "btnQuit"
        Me.btnQuit.Size = New System.Drawing.Size(100, 36)
        Me.btnQuit.TabIndex = 9
        Me.btnQuit.Text = "Quit"
        Me.btnQuit.UseVisualStyleBackColor = True
        '
        'UDWidth
        '
        Me.UDWidth.Font = New System.Drawing.Font("Meiryo UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.UDWidth.Location = New System.Drawing.Point(144, 12)
        Me.UDWidth.Maximum = New Decimal(New Integer() {1920, 0, 0, 0})
        Me.UDWidth.Minimum = New Decimal(New Integer() {100, 0, 0, 0})
        Me.UDWidth.Name = "UDWidth"
        Me.UDWidth.Size = New System.Drawing.Size(76, 28)
        Me.UDWidth.TabIndex = 10
        Me.UDWidth.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Meiryo UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(128, 28)
        Me.Label1.TabIndex = 11
        Me.Label1.Text = "描画領域幅(W)"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Meiryo UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.Location = New System.Drawing.Point(12, 52)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(124, 28)
        Me.Label2.TabIndex = 12
        Me.Label2.Text = "描画領域高(H)"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'UDHeight
        '
        Me.UDHeight.Font = New System.Drawing.Font("Meiryo UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.UDHeight.Location = New System.Drawing.Point(144, 52)
        Me.UDHeight.Maximum = New Decimal(New Integer() {1080, 0, 0, 0})
        Me.UDHeight.Minimum = New Decimal(New Integer() {100, 0, 0, 0})
        Me.UDHeight.Name = "UDHeight"
        Me.UDHeight.Size = New System.Drawing.Size(76, 28)
        Me.UDHeight.TabIndex = 13
        Me.UDHeight.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'btnApply
        '
        Me.btnApply.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnApply.Location = New System.Drawing.Point(228, 12)
        Me.btnApply.Name = "btnApply"
        Me.btnApply.Size = New System.Drawing.Size(68, 68)
        Me.btnApply.TabIndex = 14
        Me.btnApply.Text = "Apply"
        Me.btnApply.UseVisualStyleBackColor = True
        '
        'btnTestOn
        '
        Me.btnTestOn.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTestOn.Location = New System.Drawing.Point(32, 100)
        Me.btnTestOn.Name = "btnTestOn"
        Me.btnTestOn.Size = New System.Drawing.Size(240, 28)
        Me.btnTestOn.TabIndex = 15
        Me.btnTestOn.Text = "テストパターン表示"
        Me.btnTestOn.UseVisualStyleBackColor = True
        '
        'btnTestOff
        '
        Me.btnTestOff.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTestOff.Location = New System.Drawing.Point(32, 140)
        Me.btnTestOff.Name = "btnTestOff"
        Me.btnTestOff.Size = New System.Drawing.Size(240, 28)
        Me.btnTestOff.TabIndex = 16
        Me.btnTestOff.Text = "テストパターン消去"
        Me.btnTestOff.UseVisualStyleBackColor = True
        '
        'frmDispAreaTool
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(308, 223)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnTestOff)
        Me.Controls.Add(Me.btnTestOn)
        Me.Controls.Add(Me.btnApply)
        Me.Controls.Add(Me.UDHeight)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.UDWidth)
        Me.Controls.Add(Me.btnQuit)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Name = "frmDispAreaTool"
        Me.Text = "描画領域ツール"
        CType(Me.UDWidth, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UDHeight, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents btnQuit As Button
    Friend WithEvents UDWidth As NumericUpDown
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents UDHeight As NumericUpDown
    Friend WithEvents btnApply As Button
    Friend WithEvents btnTestOn As Button
    Friend WithEvents btnTestOff As Button
End Class
