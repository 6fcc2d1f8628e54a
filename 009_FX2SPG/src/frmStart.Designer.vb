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
        Me.btnJustBefore = New System.Windows.Forms.Button()
        Me.lblStatus = New System.Windows.Forms.Label()
        Me.btnQuit = New System.Windows.Forms.Button()
        Me.btnStop = New System.Windows.Forms.Button()
        Me.btnStart = New System.Windows.Forms.Button()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.FilesFToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.プログラムToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.レイアウト制御ファイルの起動ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.OpenLogsFolderOToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DeleteLogsDToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripSeparator()
        Me.menuテストパターンの表示 = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuテストパターンの消去 = New System.Windows.Forms.ToolStripMenuItem()
        Me.menu描画領域確認ツール = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuBorderScreenCapture = New System.Windows.Forms.ToolStripSeparator()
        Me.QuitQToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.timStatus = New System.Windows.Forms.Timer(Me.components)
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.txtCategoryTime = New System.Windows.Forms.TextBox()
        Me.txtCategory = New System.Windows.Forms.TextBox()
        Me.lblVersion = New System.Windows.Forms.Label()
        Me.grpFunction = New System.Windows.Forms.GroupBox()
        Me.cboMyFunction = New System.Windows.Forms.ComboBox()
        Me.lblStatus2 = New System.Windows.Forms.Label()
        Me.lblStatusTitle = New System.Windows.Forms.Label()
        Me.lblStatus2Title = New System.Windows.Forms.Label()
        Me.chkMonitor = New System.Windows.Forms.CheckBox()
        Me.GroupBoxDelay = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cboDelay = New System.Windows.Forms.ComboBox()
        Me.txtDelay = New System.Windows.Forms.TextBox()
        Me.menuScreenCapture = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuBorderTest = New System.Windows.Forms.ToolStripSeparator()
        Me.menuScreenCaptureYes = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuScreenCaptureNo = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuStrip1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.grpFunction.SuspendLayout()
        Me.GroupBoxDelay.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnJustBefore
        '
        Me.btnJustBefore.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnJustBefore.Location = New System.Drawing.Point(12, 456)
        Me.btnJustBefore.Name = "btnJustBefore"
        Me.btnJustBefore.Size = New System.Drawing.Size(144, 36)
        Me.btnJustBefore.TabIndex = 11
        Me.btnJustBefore.Text = "Just Before Command"
        Me.btnJustBefore.UseVisualStyleBackColor = True
        '
        'lblStatus
        '
        Me.lblStatus.BackColor = System.Drawing.Color.Gray
        Me.lblStatus.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblStatus.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatus.ForeColor = System.Drawing.Color.White
        Me.lblStatus.Location = New System.Drawing.Point(72, 32)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(204, 24)
        Me.lblStatus.TabIndex = 9
        Me.lblStatus.Text = "Network Not Start"
        Me.lblStatus.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnQuit
        '
        Me.btnQuit.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnQuit.Location = New System.Drawing.Point(164, 456)
        Me.btnQuit.Name = "btnQuit"
        Me.btnQuit.Size = New System.Drawing.Size(100, 36)
        Me.btnQuit.TabIndex = 8
        Me.btnQuit.Text = "Quit"
        Me.btnQuit.UseVisualStyleBackColor = True
        '
        'btnStop
        '
        Me.btnStop.Enabled = False
        Me.btnStop.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnStop.Location = New System.Drawing.Point(48, 228)
        Me.btnStop.Name = "btnStop"
        Me.btnStop.Size = New System.Drawing.Size(180, 56)
        Me.btnStop.TabIndex = 7
        Me.btnStop.Text = "SPG Stop"
        Me.btnStop.UseVisualStyleBackColor = True
        '
        'btnStart
        '
        Me.btnStart.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnStart.Location = New System.Drawing.Point(48, 160)
        Me.btnStart.Name = "btnStart"
        Me.btnStart.Size = New System.Drawing.Size(180, 56)
        Me.btnStart.TabIndex = 6
        Me.btnStart.Text = "SPG Start"
        Me.btnStart.UseVisualStyleBackColor = True
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FilesFToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(276, 24)
        Me.MenuStrip1.TabIndex = 10
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FilesFToolStripMenuItem
        '
        Me.FilesFToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.プログラムToolStripMenuItem, Me.レイアウト制御ファイルの起動ToolStripMenuItem, Me.ToolStripMenuItem1, Me.OpenLogsFolderOToolStripMenuItem, Me.DeleteLogsDToolStripMenuItem, Me.ToolStripMenuItem3, Me.menuテストパターンの表示, Me.menuテストパターンの消去, Me.menu描画領域確認ツール, Me.menuBorderTest, Me.menuScreenCapture, Me.menuBorderScreenCapture, Me.QuitQToolStripMenuItem})
        Me.FilesFToolStripMenuItem.Name = "FilesFToolStripMenuItem"
        Me.FilesFToolStripMenuItem.Size = New System.Drawing.Size(56, 20)
        Me.FilesFToolStripMenuItem.Text = "Files(&F)"
        '
        'プログラムToolStripMenuItem
        '
        Me.プログラムToolStripMenuItem.Name = "プログラムToolStripMenuItem"
        Me.プログラムToolStripMenuItem.Size = New System.Drawing.Size(224, 22)
        Me.プログラムToolStripMenuItem.Text = "プログラム制御ファイルの編集(&S)"
        '
        'レイアウト制御ファイルの起動ToolStripMenuItem
        '
        Me.レイアウト制御ファイルの起動ToolStripMenuItem.Name = "レイアウト制御ファイルの起動ToolStripMenuItem"
        Me.レイアウト制御ファイルの起動ToolStripMenuItem.Size = New System.Drawing.Size(224, 22)
        Me.レイアウト制御ファイルの起動ToolStripMenuItem.Text = "レイアウト制御ファイルの起動(&L)"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(221, 6)
        '
        'OpenLogsFolderOToolStripMenuItem
        '
        Me.OpenLogsFolderOToolStripMenuItem.Name = "OpenLogsFolderOToolStripMenuItem"
        Me.OpenLogsFolderOToolStripMenuItem.Size = New System.Drawing.Size(224, 22)
        Me.OpenLogsFolderOToolStripMenuItem.Text = "Open Logs Folder(&O)"
        '
        'DeleteLogsDToolStripMenuItem
        '
        Me.DeleteLogsDToolStripMenuItem.Name = "DeleteLogsDToolStripMenuItem"
        Me.DeleteLogsDToolStripMenuItem.Size = New System.Drawing.Size(224, 22)
        Me.DeleteLogsDToolStripMenuItem.Text = "Delete Logs(&D)"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(221, 6)
        '
        'menuテストパターンの表示
        '
        Me.menuテストパターンの表示.Enabled = False
        Me.menuテストパターンの表示.Name = "menuテストパターンの表示"
        Me.menuテストパターンの表示.Size = New System.Drawing.Size(224, 22)
        Me.menuテストパターンの表示.Text = "テストパターンの表示(&T)"
        '
        'menuテストパターンの消去
        '
        Me.menuテストパターンの消去.Enabled = False
        Me.menuテストパターンの消去.Name = "menuテストパターンの消去"
        Me.menuテストパターンの消去.Size = New System.Drawing.Size(224, 22)
        Me.menuテストパターンの消去.Text = "テストパターンの消去(&C)"
        '
        'menu描画領域確認ツール
        '
        Me.menu描画領域確認ツール.Enabled = False
        Me.menu描画領域確認ツール.Name = "menu描画領域確認ツール"
        Me.menu描画領域確認ツール.Size = New System.Drawing.Size(224, 22)
        Me.menu描画領域確認ツール.Text = "描画領域ツール(&T)"
        '
        'menuBorderScreenCapture
        '
        Me.menuBorderScreenCapture.Name = "menuBorderScreenCapture"
        Me.menuBorderScreenCapture.Size = New System.Drawing.Size(221, 6)
        Me.menuBorderScreenCapture.Visible = False
        '
        'QuitQToolStripMenuItem
        '
        Me.QuitQToolStripMenuItem.Name = "QuitQToolStripMenuItem"
        Me.QuitQToolStripMenuItem.Size = New System.Drawing.Size(224, 22)
        Me.QuitQToolStripMenuItem.Text = "Quit(&Q)"
        '
        'timStatus
        '
        Me.timStatus.Enabled = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.txtCategoryTime)
        Me.GroupBox1.Controls.Add(Me.txtCategory)
        Me.GroupBox1.Font = New System.Drawing.Font("Meiryo UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(12, 302)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(252, 64)
        Me.GroupBox1.TabIndex = 12
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Category initial status"
        '
        'txtCategoryTime
        '
        Me.txtCategoryTime.Location = New System.Drawing.Point(68, 28)
        Me.txtCategoryTime.Name = "txtCategoryTime"
        Me.txtCategoryTime.ReadOnly = True
        Me.txtCategoryTime.Size = New System.Drawing.Size(168, 28)
        Me.txtCategoryTime.TabIndex = 1
        Me.txtCategoryTime.Text = "19:14:25"
        Me.txtCategoryTime.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtCategory
        '
        Me.txtCategory.Location = New System.Drawing.Point(16, 28)
        Me.txtCategory.Name = "txtCategory"
        Me.txtCategory.ReadOnly = True
        Me.txtCategory.Size = New System.Drawing.Size(48, 28)
        Me.txtCategory.TabIndex = 0
        Me.txtCategory.Text = "M"
        Me.txtCategory.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblVersion
        '
        Me.lblVersion.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblVersion.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblVersion.Location = New System.Drawing.Point(12, 496)
        Me.lblVersion.Name = "lblVersion"
        Me.lblVersion.Size = New System.Drawing.Size(252, 18)
        Me.lblVersion.TabIndex = 14
        Me.lblVersion.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'grpFunction
        '
        Me.grpFunction.Controls.Add(Me.cboMyFunction)
        Me.grpFunction.Font = New System.Drawing.Font("Meiryo UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.grpFunction.Location = New System.Drawing.Point(8, 96)
        Me.grpFunction.Name = "grpFunction"
        Me.grpFunction.Size = New System.Drawing.Size(260, 60)
        Me.grpFunction.TabIndex = 15
        Me.grpFunction.TabStop = False
        Me.grpFunction.Text = "Function"
        '
        'cboMyFunction
        '
        Me.cboMyFunction.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMyFunction.FormattingEnabled = True
        Me.cboMyFunction.Items.AddRange(New Object() {"SPG", "SPG2"})
        Me.cboMyFunction.Location = New System.Drawing.Point(72, 24)
        Me.cboMyFunction.Name = "cboMyFunction"
        Me.cboMyFunction.Size = New System.Drawing.Size(116, 28)
        Me.cboMyFunction.TabIndex = 0
        '
        'lblStatus2
        '
        Me.lblStatus2.BackColor = System.Drawing.Color.Gray
        Me.lblStatus2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblStatus2.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatus2.ForeColor = System.Drawing.Color.White
        Me.lblStatus2.Location = New System.Drawing.Point(72, 60)
        Me.lblStatus2.Name = "lblStatus2"
        Me.lblStatus2.Size = New System.Drawing.Size(204, 24)
        Me.lblStatus2.TabIndex = 16
        Me.lblStatus2.Text = "Network Not Start"
        Me.lblStatus2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblStatusTitle
        '
        Me.lblStatusTitle.BackColor = System.Drawing.Color.Gray
        Me.lblStatusTitle.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblStatusTitle.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatusTitle.ForeColor = System.Drawing.Color.White
        Me.lblStatusTitle.Location = New System.Drawing.Point(0, 32)
        Me.lblStatusTitle.Name = "lblStatusTitle"
        Me.lblStatusTitle.Size = New System.Drawing.Size(72, 24)
        Me.lblStatusTitle.TabIndex = 17
        Me.lblStatusTitle.Text = "Main"
        Me.lblStatusTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblStatus2Title
        '
        Me.lblStatus2Title.BackColor = System.Drawing.Color.Gray
        Me.lblStatus2Title.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblStatus2Title.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatus2Title.ForeColor = System.Drawing.Color.White
        Me.lblStatus2Title.Location = New System.Drawing.Point(0, 60)
        Me.lblStatus2Title.Name = "lblStatus2Title"
        Me.lblStatus2Title.Size = New System.Drawing.Size(72, 24)
        Me.lblStatus2Title.TabIndex = 18
        Me.lblStatus2Title.Text = "Backup"
        Me.lblStatus2Title.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'chkMonitor
        '
        Me.chkMonitor.AutoSize = True
        Me.chkMonitor.Checked = True
        Me.chkMonitor.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkMonitor.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkMonitor.Location = New System.Drawing.Point(12, 518)
        Me.chkMonitor.Name = "chkMonitor"
        Me.chkMonitor.Size = New System.Drawing.Size(121, 20)
        Me.chkMonitor.TabIndex = 19
        Me.chkMonitor.Text = "Monitor Enabled"
        Me.chkMonitor.UseVisualStyleBackColor = True
        '
        'GroupBoxDelay
        '
        Me.GroupBoxDelay.Controls.Add(Me.Label1)
        Me.GroupBoxDelay.Controls.Add(Me.cboDelay)
        Me.GroupBoxDelay.Controls.Add(Me.txtDelay)
        Me.GroupBoxDelay.Font = New System.Drawing.Font("Meiryo UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.GroupBoxDelay.Location = New System.Drawing.Point(12, 376)
        Me.GroupBoxDelay.Name = "GroupBoxDelay"
        Me.GroupBoxDelay.Size = New System.Drawing.Size(252, 64)
        Me.GroupBoxDelay.TabIndex = 20
        Me.GroupBoxDelay.TabStop = False
        Me.GroupBoxDelay.Text = "Delay Setting"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(120, 32)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(34, 20)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "sec"
        '
        'cboDelay
        '
        Me.cboDelay.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDelay.FormattingEnabled = True
        Me.cboDelay.Items.AddRange(New Object() {"0.00", "20.00"})
        Me.cboDelay.Location = New System.Drawing.Point(24, 28)
        Me.cboDelay.Name = "cboDelay"
        Me.cboDelay.Size = New System.Drawing.Size(92, 28)
        Me.cboDelay.TabIndex = 2
        '
        'txtDelay
        '
        Me.txtDelay.Location = New System.Drawing.Point(172, 28)
        Me.txtDelay.Name = "txtDelay"
        Me.txtDelay.ReadOnly = True
        Me.txtDelay.Size = New System.Drawing.Size(68, 28)
        Me.txtDelay.TabIndex = 1
        Me.txtDelay.Text = "0.00"
        Me.txtDelay.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'menuScreenCapture
        '
        Me.menuScreenCapture.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.menuScreenCaptureYes, Me.menuScreenCaptureNo})
        Me.menuScreenCapture.Name = "menuScreenCapture"
        Me.menuScreenCapture.Size = New System.Drawing.Size(224, 22)
        Me.menuScreenCapture.Text = "Screen Capture"
        Me.menuScreenCapture.Visible = False
        '
        'menuBorderTest
        '
        Me.menuBorderTest.Name = "menuBorderTest"
        Me.menuBorderTest.Size = New System.Drawing.Size(221, 6)
        Me.menuBorderTest.Visible = False
        '
        'menuScreenCaptureYes
        '
        Me.menuScreenCaptureYes.Name = "menuScreenCaptureYes"
        Me.menuScreenCaptureYes.Size = New System.Drawing.Size(180, 22)
        Me.menuScreenCaptureYes.Text = "Yes"
        '
        'menuScreenCaptureNo
        '
        Me.menuScreenCaptureNo.Checked = True
        Me.menuScreenCaptureNo.CheckState = System.Windows.Forms.CheckState.Checked
        Me.menuScreenCaptureNo.Name = "menuScreenCaptureNo"
        Me.menuScreenCaptureNo.Size = New System.Drawing.Size(180, 22)
        Me.menuScreenCaptureNo.Text = "No"
        '
        'frmStart
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.LightGray
        Me.ClientSize = New System.Drawing.Size(276, 546)
        Me.Controls.Add(Me.GroupBoxDelay)
        Me.Controls.Add(Me.chkMonitor)
        Me.Controls.Add(Me.lblStatus2Title)
        Me.Controls.Add(Me.lblStatusTitle)
        Me.Controls.Add(Me.lblStatus2)
        Me.Controls.Add(Me.grpFunction)
        Me.Controls.Add(Me.lblVersion)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.btnJustBefore)
        Me.Controls.Add(Me.lblStatus)
        Me.Controls.Add(Me.btnQuit)
        Me.Controls.Add(Me.btnStop)
        Me.Controls.Add(Me.btnStart)
        Me.Controls.Add(Me.MenuStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmStart"
        Me.Text = "frmStart"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.grpFunction.ResumeLayout(False)
        Me.GroupBoxDelay.ResumeLayout(False)
        Me.GroupBoxDelay.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents btnJustBefore As Button
    Friend WithEvents btnQuit As Button
    Friend WithEvents btnStop As Button
    Friend WithEvents btnStart As Button
    Friend WithEvents MenuStrip1 As MenuStrip
    Friend WithEvents FilesFToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents プログラムToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents レイアウト制御ファイルの起動ToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As ToolStripSeparator
    Friend WithEvents QuitQToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents timStatus As Timer
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents txtCategoryTime As TextBox
    Friend WithEvents txtCategory As TextBox
    Friend WithEvents lblVersion As Label
    Public WithEvents lblStatus As Label
    Friend WithEvents OpenLogsFolderOToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents DeleteLogsDToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents menuBorderScreenCapture As ToolStripSeparator
    Friend WithEvents grpFunction As GroupBox
    Friend WithEvents cboMyFunction As ComboBox
    Public WithEvents lblStatus2 As Label
    Public WithEvents lblStatusTitle As Label
    Public WithEvents lblStatus2Title As Label
    Friend WithEvents menuテストパターンの表示 As ToolStripMenuItem
    Friend WithEvents menuテストパターンの消去 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem3 As ToolStripSeparator
    Friend WithEvents chkMonitor As CheckBox
    Friend WithEvents menu描画領域確認ツール As ToolStripMenuItem
    Friend WithEvents GroupBoxDelay As GroupBox
    Friend WithEvents Label1 As Label
    Friend WithEvents cboDelay As ComboBox
    Friend WithEvents txtDelay As TextBox
    Friend WithEvents menuBorderTest As ToolStripSeparator
    Friend WithEvents menuScreenCapture As ToolStripMenuItem
    Friend WithEvents menuScreenCaptureYes As ToolStripMenuItem
    Friend WithEvents menuScreenCaptureNo As ToolStripMenuItem
End Class
