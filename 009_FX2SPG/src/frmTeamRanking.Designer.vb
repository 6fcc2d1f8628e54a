<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTeamRanking
    Inherits System.Windows.Forms.Form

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

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.dgv = New System.Windows.Forms.DataGridView()
        Me.colTeamCode = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colTeam = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colPoint = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.grpMode = New System.Windows.Forms.GroupBox()
        Me.optAuto = New System.Windows.Forms.RadioButton()
        Me.optManual = New System.Windows.Forms.RadioButton()
        Me.btnDisplay = New System.Windows.Forms.Button()
        Me.btnClear = New System.Windows.Forms.Button()
        Me.btnBlack = New System.Windows.Forms.Button()
        Me.lblDataStatus = New System.Windows.Forms.Label()
        Me.timBlink = New System.Windows.Forms.Timer(Me.components)
        CType(Me.dgv, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpMode.SuspendLayout()
        Me.SuspendLayout()
        '
        'dgv
        '
        Me.dgv.AllowUserToAddRows = False
        Me.dgv.AllowUserToDeleteRows = False
        Me.dgv.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colTeamCode, Me.colTeam, Me.colPoint})
        Me.dgv.Location = New System.Drawing.Point(12, 12)
        Me.dgv.Name = "dgv"
        Me.dgv.ReadOnly = True
        Me.dgv.RowHeadersVisible = False
        Me.dgv.Size = New System.Drawing.Size(420, 180)
        Me.dgv.TabIndex = 0
        '
        'colTeamCode
        '
        Me.colTeamCode.HeaderText = "Code"
        Me.colTeamCode.Name = "colTeamCode"
        Me.colTeamCode.Width = 80
        '
        'colTeam
        '
        Me.colTeam.HeaderText = "Team"
        Me.colTeam.Name = "colTeam"
        Me.colTeam.Width = 220
        '
        'colPoint
        '
        Me.colPoint.HeaderText = "Point"
        Me.colPoint.Name = "colPoint"
        Me.colPoint.Width = 100
        '
        'grpMode
        '
        Me.grpMode.Controls.Add(Me.optAuto)
        Me.grpMode.Controls.Add(Me.optManual)
        Me.grpMode.Location = New System.Drawing.Point(12, 200)
        Me.grpMode.Name = "grpMode"
        Me.grpMode.Size = New System.Drawing.Size(180, 50)
        Me.grpMode.TabIndex = 1
        Me.grpMode.TabStop = False
        Me.grpMode.Text = "Display"
        '
        'optAuto
        '
        Me.optAuto.AutoSize = True
        Me.optAuto.Checked = True
        Me.optAuto.Location = New System.Drawing.Point(10, 20)
        Me.optAuto.Name = "optAuto"
        Me.optAuto.TabIndex = 0
        Me.optAuto.TabStop = True
        Me.optAuto.Text = "Auto"
        '
        'optManual
        '
        Me.optManual.AutoSize = True
        Me.optManual.Location = New System.Drawing.Point(90, 20)
        Me.optManual.Name = "optManual"
        Me.optManual.TabIndex = 1
        Me.optManual.Text = "Manual"
        '
        'btnDisplay
        '
        Me.btnDisplay.Enabled = False
        Me.btnDisplay.Location = New System.Drawing.Point(200, 206)
        Me.btnDisplay.Name = "btnDisplay"
        Me.btnDisplay.Size = New System.Drawing.Size(76, 44)
        Me.btnDisplay.TabIndex = 2
        Me.btnDisplay.Text = "Display"
        '
        'btnClear
        '
        Me.btnClear.Enabled = False
        Me.btnClear.Location = New System.Drawing.Point(280, 206)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Size = New System.Drawing.Size(74, 44)
        Me.btnClear.TabIndex = 3
        Me.btnClear.Text = "Clear"
        '
        'btnBlack
        '
        Me.btnBlack.Enabled = False
        Me.btnBlack.Location = New System.Drawing.Point(358, 206)
        Me.btnBlack.Name = "btnBlack"
        Me.btnBlack.Size = New System.Drawing.Size(74, 44)
        Me.btnBlack.TabIndex = 4
        Me.btnBlack.Text = "Black"
        '
        'lblDataStatus
        '
        Me.lblDataStatus.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblDataStatus.Location = New System.Drawing.Point(12, 258)
        Me.lblDataStatus.Name = "lblDataStatus"
        Me.lblDataStatus.Size = New System.Drawing.Size(420, 28)
        Me.lblDataStatus.TabIndex = 5
        Me.lblDataStatus.Text = "NO DATA"
        Me.lblDataStatus.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'timBlink
        '
        Me.timBlink.Interval = 500
        '
        'frmTeamRanking
        '
        Me.ClientSize = New System.Drawing.Size(444, 296)
        Me.Controls.Add(Me.dgv)
        Me.Controls.Add(Me.grpMode)
        Me.Controls.Add(Me.btnDisplay)
        Me.Controls.Add(Me.btnClear)
        Me.Controls.Add(Me.btnBlack)
        Me.Controls.Add(Me.lblDataStatus)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "frmTeamRanking"
        Me.Text = "WTT Team Ranking"
        CType(Me.dgv, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpMode.ResumeLayout(False)
        Me.grpMode.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents dgv As System.Windows.Forms.DataGridView
    Friend WithEvents colTeamCode As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colTeam As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colPoint As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents grpMode As System.Windows.Forms.GroupBox
    Friend WithEvents optAuto As System.Windows.Forms.RadioButton
    Friend WithEvents optManual As System.Windows.Forms.RadioButton
    Friend WithEvents btnDisplay As System.Windows.Forms.Button
    Friend WithEvents btnClear As System.Windows.Forms.Button
    Friend WithEvents btnBlack As System.Windows.Forms.Button
    Friend WithEvents lblDataStatus As System.Windows.Forms.Label
    Friend WithEvents timBlink As System.Windows.Forms.Timer
End Class
