<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmBackupSaver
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmBackupSaver))
        Me.pb_icon = New System.Windows.Forms.PictureBox()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.lblTitle = New System.Windows.Forms.Label()
        Me.GcResize = New GrapeCity.Win.Components.GcResize(Me.components)
        Me.lblJudge = New System.Windows.Forms.Label()
        Me.lblInitInfo = New System.Windows.Forms.Label()
        CType(Me.pb_icon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GcResize, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pb_icon
        '
        Me.pb_icon.BackColor = System.Drawing.Color.Transparent
        Me.pb_icon.Location = New System.Drawing.Point(10, 6)
        Me.pb_icon.Name = "pb_icon"
        Me.pb_icon.Size = New System.Drawing.Size(729, 122)
        Me.pb_icon.TabIndex = 17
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
        Me.btnClose.TabIndex = 16
        Me.btnClose.Text = "Close"
        Me.btnClose.UseVisualStyleBackColor = False
        '
        'lblTitle
        '
        Me.lblTitle.BackColor = System.Drawing.Color.Transparent
        Me.lblTitle.Font = New System.Drawing.Font("Arial", 72.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitle.ForeColor = System.Drawing.Color.White
        Me.lblTitle.Location = New System.Drawing.Point(120, 257)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(1040, 132)
        Me.lblTitle.TabIndex = 18
        Me.lblTitle.Text = "Backup"
        Me.lblTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GcResize
        '
        Me.GcResize.MinimumFactor = 0.3R
        Me.GcResize.Target = Me
        '
        'lblJudge
        '
        Me.lblJudge.AutoEllipsis = True
        Me.lblJudge.BackColor = System.Drawing.Color.Transparent
        Me.lblJudge.Font = New System.Drawing.Font("Arial", 36.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblJudge.ForeColor = System.Drawing.Color.White
        Me.lblJudge.Location = New System.Drawing.Point(120, 400)
        Me.lblJudge.Name = "lblJudge"
        Me.lblJudge.Size = New System.Drawing.Size(1040, 62)
        Me.lblJudge.TabIndex = 19
        Me.lblJudge.Text = "Judge No.1    XXXX XXXX"
        Me.lblJudge.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblInitInfo
        '
        Me.lblInitInfo.AutoEllipsis = True
        Me.lblInitInfo.BackColor = System.Drawing.Color.White
        Me.lblInitInfo.Font = New System.Drawing.Font("Arial", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInitInfo.ForeColor = System.Drawing.Color.Black
        Me.lblInitInfo.Location = New System.Drawing.Point(12, 671)
        Me.lblInitInfo.Name = "lblInitInfo"
        Me.lblInitInfo.Size = New System.Drawing.Size(1256, 40)
        Me.lblInitInfo.TabIndex = 20
        Me.lblInitInfo.Text = "Men  Short Program  1. XXXX XXXX"
        Me.lblInitInfo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frmBackupSaver
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.MediumBlue
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(1280, 720)
        Me.Controls.Add(Me.lblInitInfo)
        Me.Controls.Add(Me.lblJudge)
        Me.Controls.Add(Me.lblTitle)
        Me.Controls.Add(Me.pb_icon)
        Me.Controls.Add(Me.btnClose)
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmBackupSaver"
        Me.Opacity = 0.85R
        Me.Text = "frmBackupSaver"
        CType(Me.pb_icon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GcResize, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pb_icon As PictureBox
    Friend WithEvents btnClose As Button
    Friend WithEvents lblTitle As Label
    Friend WithEvents GcResize As GrapeCity.Win.Components.GcResize
    Friend WithEvents lblJudge As Label
    Friend WithEvents lblInitInfo As Label
End Class
