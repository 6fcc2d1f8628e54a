<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmStart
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmStart))
        Me.btnRun = New System.Windows.Forms.Button()
        Me.btnReboot = New System.Windows.Forms.Button()
        Me.btnShutdown = New System.Windows.Forms.Button()
        Me.btnQuit = New System.Windows.Forms.Button()
        Me.FolderBrowserDialog = New System.Windows.Forms.FolderBrowserDialog()
        Me.MenuStrip = New System.Windows.Forms.MenuStrip()
        Me.システムSToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.環境設定EToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ログLToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ログフォルダを開くOToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ログを消去DToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.終了QToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RunToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.拡張メニューAToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.最新プログラムコンポーネントのダウンロードDToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ビデオ設定VToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.btnVideoPlayOnOff = New System.Windows.Forms.Button()
        Me.GcResize1 = New GrapeCity.Win.Components.GcResize(Me.components)
        Me.lblJSMode = New System.Windows.Forms.Label()
        Me.MenuStrip.SuspendLayout()
        CType(Me.GcResize1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnRun
        '
        Me.btnRun.BackColor = System.Drawing.Color.Blue
        Me.btnRun.FlatAppearance.BorderSize = 0
        Me.btnRun.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRun.Font = New System.Drawing.Font("Verdana", 27.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRun.ForeColor = System.Drawing.Color.White
        Me.btnRun.Location = New System.Drawing.Point(794, 371)
        Me.btnRun.Name = "btnRun"
        Me.btnRun.Size = New System.Drawing.Size(180, 149)
        Me.btnRun.TabIndex = 155
        Me.btnRun.Text = "Run"
        Me.btnRun.UseVisualStyleBackColor = False
        '
        'btnReboot
        '
        Me.btnReboot.BackColor = System.Drawing.Color.Yellow
        Me.btnReboot.FlatAppearance.BorderSize = 0
        Me.btnReboot.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnReboot.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnReboot.ForeColor = System.Drawing.Color.Black
        Me.btnReboot.Location = New System.Drawing.Point(794, 37)
        Me.btnReboot.Name = "btnReboot"
        Me.btnReboot.Size = New System.Drawing.Size(180, 80)
        Me.btnReboot.TabIndex = 156
        Me.btnReboot.Text = "Reboot"
        Me.btnReboot.UseVisualStyleBackColor = False
        '
        'btnShutdown
        '
        Me.btnShutdown.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnShutdown.FlatAppearance.BorderSize = 0
        Me.btnShutdown.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnShutdown.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnShutdown.ForeColor = System.Drawing.Color.Black
        Me.btnShutdown.Location = New System.Drawing.Point(794, 148)
        Me.btnShutdown.Name = "btnShutdown"
        Me.btnShutdown.Size = New System.Drawing.Size(180, 80)
        Me.btnShutdown.TabIndex = 157
        Me.btnShutdown.Text = "Shutdown"
        Me.btnShutdown.UseVisualStyleBackColor = False
        '
        'btnQuit
        '
        Me.btnQuit.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.btnQuit.FlatAppearance.BorderSize = 0
        Me.btnQuit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnQuit.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnQuit.ForeColor = System.Drawing.Color.Black
        Me.btnQuit.Location = New System.Drawing.Point(794, 542)
        Me.btnQuit.Name = "btnQuit"
        Me.btnQuit.Size = New System.Drawing.Size(180, 80)
        Me.btnQuit.TabIndex = 158
        Me.btnQuit.Text = "Quit"
        Me.btnQuit.UseVisualStyleBackColor = False
        '
        'MenuStrip
        '
        Me.MenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.システムSToolStripMenuItem, Me.RunToolStripMenuItem, Me.拡張メニューAToolStripMenuItem})
        Me.MenuStrip.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip.Name = "MenuStrip"
        Me.MenuStrip.Size = New System.Drawing.Size(989, 24)
        Me.MenuStrip.TabIndex = 184
        Me.MenuStrip.Text = "MenuStrip1"
        '
        'システムSToolStripMenuItem
        '
        Me.システムSToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.環境設定EToolStripMenuItem, Me.ログLToolStripMenuItem, Me.終了QToolStripMenuItem})
        Me.システムSToolStripMenuItem.Name = "システムSToolStripMenuItem"
        Me.システムSToolStripMenuItem.Size = New System.Drawing.Size(70, 20)
        Me.システムSToolStripMenuItem.Text = "システム(&S)"
        '
        '環境設定EToolStripMenuItem
        '
        Me.環境設定EToolStripMenuItem.Name = "環境設定EToolStripMenuItem"
        Me.環境設定EToolStripMenuItem.Size = New System.Drawing.Size(136, 22)
        Me.環境設定EToolStripMenuItem.Text = "環境設定(&E)"
        '
        'ログLToolStripMenuItem
        '
        Me.ログLToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ログフォルダを開くOToolStripMenuItem, Me.ログを消去DToolStripMenuItem})
        Me.ログLToolStripMenuItem.Name = "ログLToolStripMenuItem"
        Me.ログLToolStripMenuItem.Size = New System.Drawing.Size(136, 22)
        Me.ログLToolStripMenuItem.Text = "ログ(&L)"
        '
        'ログフォルダを開くOToolStripMenuItem
        '
        Me.ログフォルダを開くOToolStripMenuItem.Name = "ログフォルダを開くOToolStripMenuItem"
        Me.ログフォルダを開くOToolStripMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.ログフォルダを開くOToolStripMenuItem.Text = "ログフォルダを開く(&O)"
        '
        'ログを消去DToolStripMenuItem
        '
        Me.ログを消去DToolStripMenuItem.Name = "ログを消去DToolStripMenuItem"
        Me.ログを消去DToolStripMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.ログを消去DToolStripMenuItem.Text = "ログを消去(&E)"
        '
        '終了QToolStripMenuItem
        '
        Me.終了QToolStripMenuItem.Name = "終了QToolStripMenuItem"
        Me.終了QToolStripMenuItem.Size = New System.Drawing.Size(136, 22)
        Me.終了QToolStripMenuItem.Text = "終了(&Q)"
        '
        'RunToolStripMenuItem
        '
        Me.RunToolStripMenuItem.Name = "RunToolStripMenuItem"
        Me.RunToolStripMenuItem.Size = New System.Drawing.Size(40, 20)
        Me.RunToolStripMenuItem.Text = "Run"
        Me.RunToolStripMenuItem.Visible = False
        '
        '拡張メニューAToolStripMenuItem
        '
        Me.拡張メニューAToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.最新プログラムコンポーネントのダウンロードDToolStripMenuItem, Me.ビデオ設定VToolStripMenuItem})
        Me.拡張メニューAToolStripMenuItem.Name = "拡張メニューAToolStripMenuItem"
        Me.拡張メニューAToolStripMenuItem.Size = New System.Drawing.Size(92, 20)
        Me.拡張メニューAToolStripMenuItem.Text = "拡張メニュー(&A)"
        Me.拡張メニューAToolStripMenuItem.Visible = False
        '
        '最新プログラムコンポーネントのダウンロードDToolStripMenuItem
        '
        Me.最新プログラムコンポーネントのダウンロードDToolStripMenuItem.Name = "最新プログラムコンポーネントのダウンロードDToolStripMenuItem"
        Me.最新プログラムコンポーネントのダウンロードDToolStripMenuItem.Size = New System.Drawing.Size(282, 22)
        Me.最新プログラムコンポーネントのダウンロードDToolStripMenuItem.Text = "最新プログラムコンポーネントのダウンロード(&D)"
        '
        'ビデオ設定VToolStripMenuItem
        '
        Me.ビデオ設定VToolStripMenuItem.Name = "ビデオ設定VToolStripMenuItem"
        Me.ビデオ設定VToolStripMenuItem.Size = New System.Drawing.Size(282, 22)
        Me.ビデオ設定VToolStripMenuItem.Text = "ビデオ設定(&V)"
        '
        'btnVideoPlayOnOff
        '
        Me.btnVideoPlayOnOff.BackColor = System.Drawing.Color.Gainsboro
        Me.btnVideoPlayOnOff.FlatAppearance.BorderSize = 0
        Me.btnVideoPlayOnOff.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnVideoPlayOnOff.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnVideoPlayOnOff.ForeColor = System.Drawing.Color.Black
        Me.btnVideoPlayOnOff.Location = New System.Drawing.Point(794, 270)
        Me.btnVideoPlayOnOff.Name = "btnVideoPlayOnOff"
        Me.btnVideoPlayOnOff.Size = New System.Drawing.Size(180, 80)
        Me.btnVideoPlayOnOff.TabIndex = 185
        Me.btnVideoPlayOnOff.Text = "With Video Replay"
        Me.btnVideoPlayOnOff.UseVisualStyleBackColor = False
        '
        'GcResize1
        '
        Me.GcResize1.Target = Me
        '
        'lblJSMode
        '
        Me.lblJSMode.BackColor = System.Drawing.Color.Transparent
        Me.lblJSMode.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblJSMode.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblJSMode.ForeColor = System.Drawing.Color.White
        Me.lblJSMode.Location = New System.Drawing.Point(276, 37)
        Me.lblJSMode.Name = "lblJSMode"
        Me.lblJSMode.Size = New System.Drawing.Size(232, 40)
        Me.lblJSMode.TabIndex = 186
        Me.lblJSMode.Text = "Primary Mode"
        Me.lblJSMode.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frmStart
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(989, 634)
        Me.Controls.Add(Me.lblJSMode)
        Me.Controls.Add(Me.btnVideoPlayOnOff)
        Me.Controls.Add(Me.btnQuit)
        Me.Controls.Add(Me.btnShutdown)
        Me.Controls.Add(Me.btnReboot)
        Me.Controls.Add(Me.btnRun)
        Me.Controls.Add(Me.MenuStrip)
        Me.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip
        Me.Margin = New System.Windows.Forms.Padding(4, 6, 4, 6)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmStart"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.MenuStrip.ResumeLayout(False)
        Me.MenuStrip.PerformLayout()
        CType(Me.GcResize1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnRun As System.Windows.Forms.Button
    Friend WithEvents btnReboot As System.Windows.Forms.Button
    Friend WithEvents btnShutdown As System.Windows.Forms.Button
    Friend WithEvents btnQuit As System.Windows.Forms.Button
    Friend WithEvents FolderBrowserDialog As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents MenuStrip As System.Windows.Forms.MenuStrip
    Friend WithEvents システムSToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 環境設定EToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 終了QToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnVideoPlayOnOff As System.Windows.Forms.Button
    Friend WithEvents ログLToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ログフォルダを開くOToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ログを消去DToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GcResize1 As GrapeCity.Win.Components.GcResize
    Friend WithEvents RunToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 拡張メニューAToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 最新プログラムコンポーネントのダウンロードDToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ビデオ設定VToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lblJSMode As System.Windows.Forms.Label
End Class
