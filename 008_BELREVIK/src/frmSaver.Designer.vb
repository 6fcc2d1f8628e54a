<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSaver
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

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSaver))
        Me.lblFunction = New System.Windows.Forms.Label()
        Me.lblJudgeName = New System.Windows.Forms.Label()
        Me.GcResize = New GrapeCity.Win.Components.GcResize(Me.components)
        Me.pb_icon = New System.Windows.Forms.PictureBox()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.lblCategory = New System.Windows.Forms.Label()
        Me.lblSegment = New System.Windows.Forms.Label()
        CType(Me.GcResize, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb_icon, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblFunction
        '
        Me.lblFunction.BackColor = System.Drawing.Color.Transparent
        Me.lblFunction.Font = New System.Drawing.Font("Arial", 36.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFunction.ForeColor = System.Drawing.Color.White
        Me.lblFunction.Location = New System.Drawing.Point(120, 226)
        Me.lblFunction.Name = "lblFunction"
        Me.lblFunction.Size = New System.Drawing.Size(1040, 62)
        Me.lblFunction.TabIndex = 0
        Me.lblFunction.Text = "Function"
        Me.lblFunction.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblJudgeName
        '
        Me.lblJudgeName.BackColor = System.Drawing.Color.Transparent
        Me.lblJudgeName.Font = New System.Drawing.Font("Arial", 36.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblJudgeName.ForeColor = System.Drawing.Color.White
        Me.lblJudgeName.Location = New System.Drawing.Point(126, 327)
        Me.lblJudgeName.Name = "lblJudgeName"
        Me.lblJudgeName.Size = New System.Drawing.Size(1034, 137)
        Me.lblJudgeName.TabIndex = 1
        Me.lblJudgeName.Text = "○ ○  ○ ○"
        Me.lblJudgeName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GcResize
        '
        Me.GcResize.MinimumFactor = 0.3R
        Me.GcResize.Target = Me
        '
        'pb_icon
        '
        Me.GcResize.SetAllowResize(Me.pb_icon, False)
        Me.pb_icon.BackColor = System.Drawing.Color.Transparent
        Me.pb_icon.Location = New System.Drawing.Point(10, 6)
        Me.pb_icon.Name = "pb_icon"
        Me.pb_icon.Size = New System.Drawing.Size(729, 122)
        Me.pb_icon.TabIndex = 15
        Me.pb_icon.TabStop = False
        '
        'btnClose
        '
        Me.btnClose.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(30, Byte), Integer), CType(CType(47, Byte), Integer))
        Me.btnClose.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnClose.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClose.ForeColor = System.Drawing.Color.White
        Me.btnClose.Location = New System.Drawing.Point(1168, 12)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(100, 24)
        Me.btnClose.TabIndex = 14
        Me.btnClose.Text = "Close"
        Me.btnClose.UseVisualStyleBackColor = False
        '
        'lblCategory
        '
        Me.lblCategory.BackColor = System.Drawing.Color.White
        Me.lblCategory.Font = New System.Drawing.Font("Arial", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCategory.ForeColor = System.Drawing.Color.Black
        Me.lblCategory.Location = New System.Drawing.Point(114, 135)
        Me.lblCategory.Name = "lblCategory"
        Me.lblCategory.Size = New System.Drawing.Size(468, 46)
        Me.lblCategory.TabIndex = 16
        Me.lblCategory.Text = "Category"
        Me.lblCategory.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblSegment
        '
        Me.lblSegment.BackColor = System.Drawing.Color.White
        Me.lblSegment.Font = New System.Drawing.Font("Arial", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSegment.ForeColor = System.Drawing.Color.Black
        Me.lblSegment.Location = New System.Drawing.Point(700, 135)
        Me.lblSegment.Name = "lblSegment"
        Me.lblSegment.Size = New System.Drawing.Size(468, 46)
        Me.lblSegment.TabIndex = 17
        Me.lblSegment.Text = "Segment"
        Me.lblSegment.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frmSaver
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.Black
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(1280, 720)
        Me.Controls.Add(Me.lblSegment)
        Me.Controls.Add(Me.lblCategory)
        Me.Controls.Add(Me.pb_icon)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.lblJudgeName)
        Me.Controls.Add(Me.lblFunction)
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmSaver"
        Me.Opacity = 0.95R
        Me.Text = "frmSaver"
        CType(Me.GcResize, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb_icon, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblFunction As System.Windows.Forms.Label
    Friend WithEvents lblJudgeName As System.Windows.Forms.Label
    Friend WithEvents GcResize As GrapeCity.Win.Components.GcResize
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents pb_icon As System.Windows.Forms.PictureBox
    Friend WithEvents lblSegment As System.Windows.Forms.Label
    Friend WithEvents lblCategory As System.Windows.Forms.Label
End Class
