<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLoad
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
        Me.pnlLoad = New System.Windows.Forms.Panel()
        Me.lblLoading = New System.Windows.Forms.Label()
        Me.lblLoadMsg = New System.Windows.Forms.Label()
        Me.timClosed = New System.Windows.Forms.Timer(Me.components)
        Me.pnlLoad.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlLoad
        '
        Me.pnlLoad.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.pnlLoad.BackColor = System.Drawing.Color.Transparent
        Me.pnlLoad.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.pnlLoad.Controls.Add(Me.lblLoading)
        Me.pnlLoad.Controls.Add(Me.lblLoadMsg)
        Me.pnlLoad.Location = New System.Drawing.Point(326, 174)
        Me.pnlLoad.Name = "pnlLoad"
        Me.pnlLoad.Size = New System.Drawing.Size(398, 141)
        Me.pnlLoad.TabIndex = 0
        '
        'lblLoading
        '
        Me.lblLoading.Image = Global.BELREVIK.My.Resources.Resources.Loading
        Me.lblLoading.Location = New System.Drawing.Point(5, 5)
        Me.lblLoading.Name = "lblLoading"
        Me.lblLoading.Size = New System.Drawing.Size(130, 130)
        Me.lblLoading.TabIndex = 2
        '
        'lblLoadMsg
        '
        Me.lblLoadMsg.AutoEllipsis = True
        Me.lblLoadMsg.BackColor = System.Drawing.Color.Transparent
        Me.lblLoadMsg.Font = New System.Drawing.Font("Arial", 36.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLoadMsg.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblLoadMsg.Location = New System.Drawing.Point(142, 43)
        Me.lblLoadMsg.Name = "lblLoadMsg"
        Me.lblLoadMsg.Size = New System.Drawing.Size(248, 55)
        Me.lblLoadMsg.TabIndex = 1
        Me.lblLoadMsg.Text = "Loading ..."
        Me.lblLoadMsg.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'timClosed
        '
        Me.timClosed.Interval = 30000
        '
        'frmLoad
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 18.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(854, 515)
        Me.Controls.Add(Me.pnlLoad)
        Me.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "frmLoad"
        Me.Opacity = 0.2R
        Me.Text = "frmLoad"
        Me.TopMost = True
        Me.pnlLoad.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnlLoad As Panel
    Friend WithEvents lblLoading As Label
    Friend WithEvents lblLoadMsg As Label
    Friend WithEvents timClosed As Timer
End Class
