<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmStart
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
        Me.btnRun = New System.Windows.Forms.Button()
        Me.btnSettings = New System.Windows.Forms.Button()
        Me.btnQuit = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'btnRun
        '
        Me.btnRun.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold)
        Me.btnRun.Location = New System.Drawing.Point(24, 24)
        Me.btnRun.Name = "btnRun"
        Me.btnRun.Size = New System.Drawing.Size(232, 56)
        Me.btnRun.TabIndex = 0
        Me.btnRun.Text = "Run"
        '
        'btnSettings
        '
        Me.btnSettings.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.btnSettings.Location = New System.Drawing.Point(24, 92)
        Me.btnSettings.Name = "btnSettings"
        Me.btnSettings.Size = New System.Drawing.Size(232, 40)
        Me.btnSettings.TabIndex = 1
        Me.btnSettings.Text = "Settings"
        '
        'btnQuit
        '
        Me.btnQuit.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.btnQuit.Location = New System.Drawing.Point(24, 144)
        Me.btnQuit.Name = "btnQuit"
        Me.btnQuit.Size = New System.Drawing.Size(232, 40)
        Me.btnQuit.TabIndex = 2
        Me.btnQuit.Text = "Quit"
        '
        'frmStart
        '
        Me.ClientSize = New System.Drawing.Size(280, 208)
        Me.Controls.Add(Me.btnRun)
        Me.Controls.Add(Me.btnSettings)
        Me.Controls.Add(Me.btnQuit)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "frmStart"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Figure Extreme EX2 - Data Operator"
        Me.ResumeLayout(False)
    End Sub

    Friend WithEvents btnRun As System.Windows.Forms.Button
    Friend WithEvents btnSettings As System.Windows.Forms.Button
    Friend WithEvents btnQuit As System.Windows.Forms.Button
End Class
