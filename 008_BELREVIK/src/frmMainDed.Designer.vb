<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMainDed
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMainDed))
        Me.lblCriteria = New System.Windows.Forms.Label()
        Me.lblCriteria1 = New System.Windows.Forms.Label()
        Me.btnDecimal1 = New System.Windows.Forms.Button()
        Me.btnClear1 = New System.Windows.Forms.Button()
        Me.pnlDed1 = New System.Windows.Forms.Panel()
        Me.lblDeductionPoints1 = New System.Windows.Forms.Label()
        Me.pnlDed2 = New System.Windows.Forms.Panel()
        Me.lblDeductionPoints2 = New System.Windows.Forms.Label()
        Me.lblCriteria2 = New System.Windows.Forms.Label()
        Me.btnClear2 = New System.Windows.Forms.Button()
        Me.btnDecimal2 = New System.Windows.Forms.Button()
        Me.pnlDed4 = New System.Windows.Forms.Panel()
        Me.lblDeductionPoints4 = New System.Windows.Forms.Label()
        Me.lblCriteria4 = New System.Windows.Forms.Label()
        Me.btnClear4 = New System.Windows.Forms.Button()
        Me.btnDecimal4 = New System.Windows.Forms.Button()
        Me.pnlDed3 = New System.Windows.Forms.Panel()
        Me.lblDeductionPoints3 = New System.Windows.Forms.Label()
        Me.lblCriteria3 = New System.Windows.Forms.Label()
        Me.btnClear3 = New System.Windows.Forms.Button()
        Me.btnDecimal3 = New System.Windows.Forms.Button()
        Me.pnlDed6 = New System.Windows.Forms.Panel()
        Me.lblDeductionPoints6 = New System.Windows.Forms.Label()
        Me.lblCriteria6 = New System.Windows.Forms.Label()
        Me.btnClear6 = New System.Windows.Forms.Button()
        Me.btnDecimal6 = New System.Windows.Forms.Button()
        Me.pnlDed5 = New System.Windows.Forms.Panel()
        Me.lblDeductionPoints5 = New System.Windows.Forms.Label()
        Me.lblCriteria5 = New System.Windows.Forms.Label()
        Me.btnClear5 = New System.Windows.Forms.Button()
        Me.btnDecimal5 = New System.Windows.Forms.Button()
        Me.pnlDed7 = New System.Windows.Forms.Panel()
        Me.lblDeductionPoints7 = New System.Windows.Forms.Label()
        Me.lblCriteria7 = New System.Windows.Forms.Label()
        Me.btnClear7 = New System.Windows.Forms.Button()
        Me.btnDecimal7 = New System.Windows.Forms.Button()
        Me.pnlDed8 = New System.Windows.Forms.Panel()
        Me.lblDeductionPoints8 = New System.Windows.Forms.Label()
        Me.lblCriteria8 = New System.Windows.Forms.Label()
        Me.btnClear8 = New System.Windows.Forms.Button()
        Me.btnDecimal8 = New System.Windows.Forms.Button()
        Me.pnlDed10 = New System.Windows.Forms.Panel()
        Me.lblDeductionPoints10 = New System.Windows.Forms.Label()
        Me.lblCriteria10 = New System.Windows.Forms.Label()
        Me.btnClear10 = New System.Windows.Forms.Button()
        Me.btnDecimal10 = New System.Windows.Forms.Button()
        Me.pnlDed9 = New System.Windows.Forms.Panel()
        Me.lblDeductionPoints9 = New System.Windows.Forms.Label()
        Me.lblCriteria9 = New System.Windows.Forms.Label()
        Me.btnClear9 = New System.Windows.Forms.Button()
        Me.btnDecimal9 = New System.Windows.Forms.Button()
        Me.pnlMessage = New System.Windows.Forms.Panel()
        Me.lblMessage = New System.Windows.Forms.Label()
        Me.btnMainPage = New System.Windows.Forms.Button()
        Me.pnlDispDed3 = New System.Windows.Forms.Panel()
        Me.lblDispDeductionPoints3 = New System.Windows.Forms.Label()
        Me.lblDispCriteria3 = New System.Windows.Forms.Label()
        Me.pnlDispDed2 = New System.Windows.Forms.Panel()
        Me.lblDispDeductionPoints2 = New System.Windows.Forms.Label()
        Me.lblDispCriteria2 = New System.Windows.Forms.Label()
        Me.pnlDispDed1 = New System.Windows.Forms.Panel()
        Me.lblDispDeductionPoints1 = New System.Windows.Forms.Label()
        Me.lblDispCriteria1 = New System.Windows.Forms.Label()
        Me.pnlDispDed5 = New System.Windows.Forms.Panel()
        Me.lblDispDeductionPoints5 = New System.Windows.Forms.Label()
        Me.lblDispCriteria5 = New System.Windows.Forms.Label()
        Me.pnlDispDed4 = New System.Windows.Forms.Panel()
        Me.lblDispDeductionPoints4 = New System.Windows.Forms.Label()
        Me.lblDispCriteria4 = New System.Windows.Forms.Label()
        Me.pnlDispDed7 = New System.Windows.Forms.Panel()
        Me.lblDispDeductionPoints7 = New System.Windows.Forms.Label()
        Me.lblDispCriteria7 = New System.Windows.Forms.Label()
        Me.pnlDispDed6 = New System.Windows.Forms.Panel()
        Me.lblDispDeductionPoints6 = New System.Windows.Forms.Label()
        Me.lblDispCriteria6 = New System.Windows.Forms.Label()
        Me.pnlDispDed9 = New System.Windows.Forms.Panel()
        Me.lblDispDeductionPoints9 = New System.Windows.Forms.Label()
        Me.lblDispCriteria9 = New System.Windows.Forms.Label()
        Me.pnlDispDed8 = New System.Windows.Forms.Panel()
        Me.lblDispDeductionPoints8 = New System.Windows.Forms.Label()
        Me.lblDispCriteria8 = New System.Windows.Forms.Label()
        Me.pnlDispDed10 = New System.Windows.Forms.Panel()
        Me.lblDispDeductionPoints10 = New System.Windows.Forms.Label()
        Me.lblDispCriteria10 = New System.Windows.Forms.Label()
        Me.pnlSendBase = New System.Windows.Forms.Panel()
        Me.btnSend = New System.Windows.Forms.Button()
        Me.timUpdateDeduction = New System.Windows.Forms.Timer(Me.components)
        Me.lblLockMessage = New System.Windows.Forms.Label()
        Me.btnHelp = New System.Windows.Forms.Button()
        Me.pnlDed1.SuspendLayout()
        Me.pnlDed2.SuspendLayout()
        Me.pnlDed4.SuspendLayout()
        Me.pnlDed3.SuspendLayout()
        Me.pnlDed6.SuspendLayout()
        Me.pnlDed5.SuspendLayout()
        Me.pnlDed7.SuspendLayout()
        Me.pnlDed8.SuspendLayout()
        Me.pnlDed10.SuspendLayout()
        Me.pnlDed9.SuspendLayout()
        Me.pnlMessage.SuspendLayout()
        Me.pnlDispDed3.SuspendLayout()
        Me.pnlDispDed2.SuspendLayout()
        Me.pnlDispDed1.SuspendLayout()
        Me.pnlDispDed5.SuspendLayout()
        Me.pnlDispDed4.SuspendLayout()
        Me.pnlDispDed7.SuspendLayout()
        Me.pnlDispDed6.SuspendLayout()
        Me.pnlDispDed9.SuspendLayout()
        Me.pnlDispDed8.SuspendLayout()
        Me.pnlDispDed10.SuspendLayout()
        Me.pnlSendBase.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblCriteria
        '
        Me.lblCriteria.BackColor = System.Drawing.Color.Transparent
        Me.lblCriteria.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCriteria.ForeColor = System.Drawing.Color.White
        Me.lblCriteria.Location = New System.Drawing.Point(16, 2)
        Me.lblCriteria.Name = "lblCriteria"
        Me.lblCriteria.Size = New System.Drawing.Size(284, 40)
        Me.lblCriteria.TabIndex = 1
        Me.lblCriteria.Text = "DEDUCTIONS"
        Me.lblCriteria.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCriteria1
        '
        Me.lblCriteria1.BackColor = System.Drawing.Color.Navy
        Me.lblCriteria1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCriteria1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCriteria1.ForeColor = System.Drawing.Color.White
        Me.lblCriteria1.Location = New System.Drawing.Point(4, 4)
        Me.lblCriteria1.Name = "lblCriteria1"
        Me.lblCriteria1.Size = New System.Drawing.Size(500, 40)
        Me.lblCriteria1.TabIndex = 2
        Me.lblCriteria1.Tag = "1"
        Me.lblCriteria1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnDecimal1
        '
        Me.btnDecimal1.BackColor = System.Drawing.Color.Red
        Me.btnDecimal1.FlatAppearance.BorderSize = 0
        Me.btnDecimal1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDecimal1.Font = New System.Drawing.Font("Arial", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnDecimal1.ForeColor = System.Drawing.Color.White
        Me.btnDecimal1.Location = New System.Drawing.Point(588, 4)
        Me.btnDecimal1.Name = "btnDecimal1"
        Me.btnDecimal1.Size = New System.Drawing.Size(56, 40)
        Me.btnDecimal1.TabIndex = 37
        Me.btnDecimal1.Tag = "1"
        Me.btnDecimal1.Text = "+"
        Me.btnDecimal1.UseVisualStyleBackColor = False
        '
        'btnClear1
        '
        Me.btnClear1.BackColor = System.Drawing.Color.Yellow
        Me.btnClear1.FlatAppearance.BorderSize = 0
        Me.btnClear1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnClear1.Font = New System.Drawing.Font("Arial", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClear1.ForeColor = System.Drawing.Color.Black
        Me.btnClear1.Location = New System.Drawing.Point(652, 4)
        Me.btnClear1.Name = "btnClear1"
        Me.btnClear1.Size = New System.Drawing.Size(68, 40)
        Me.btnClear1.TabIndex = 40
        Me.btnClear1.Tag = "1"
        Me.btnClear1.Text = "C"
        Me.btnClear1.UseVisualStyleBackColor = False
        '
        'pnlDed1
        '
        Me.pnlDed1.BackColor = System.Drawing.Color.Silver
        Me.pnlDed1.Controls.Add(Me.lblDeductionPoints1)
        Me.pnlDed1.Controls.Add(Me.lblCriteria1)
        Me.pnlDed1.Controls.Add(Me.btnClear1)
        Me.pnlDed1.Controls.Add(Me.btnDecimal1)
        Me.pnlDed1.Location = New System.Drawing.Point(524, 43)
        Me.pnlDed1.Name = "pnlDed1"
        Me.pnlDed1.Size = New System.Drawing.Size(724, 48)
        Me.pnlDed1.TabIndex = 51
        '
        'lblDeductionPoints1
        '
        Me.lblDeductionPoints1.BackColor = System.Drawing.Color.Navy
        Me.lblDeductionPoints1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblDeductionPoints1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDeductionPoints1.ForeColor = System.Drawing.Color.White
        Me.lblDeductionPoints1.Location = New System.Drawing.Point(508, 4)
        Me.lblDeductionPoints1.Name = "lblDeductionPoints1"
        Me.lblDeductionPoints1.Size = New System.Drawing.Size(72, 40)
        Me.lblDeductionPoints1.TabIndex = 52
        Me.lblDeductionPoints1.Tag = "1"
        Me.lblDeductionPoints1.Text = "99.9"
        Me.lblDeductionPoints1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnlDed2
        '
        Me.pnlDed2.BackColor = System.Drawing.Color.Silver
        Me.pnlDed2.Controls.Add(Me.lblDeductionPoints2)
        Me.pnlDed2.Controls.Add(Me.lblCriteria2)
        Me.pnlDed2.Controls.Add(Me.btnClear2)
        Me.pnlDed2.Controls.Add(Me.btnDecimal2)
        Me.pnlDed2.Location = New System.Drawing.Point(524, 94)
        Me.pnlDed2.Name = "pnlDed2"
        Me.pnlDed2.Size = New System.Drawing.Size(724, 48)
        Me.pnlDed2.TabIndex = 52
        '
        'lblDeductionPoints2
        '
        Me.lblDeductionPoints2.BackColor = System.Drawing.Color.Navy
        Me.lblDeductionPoints2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblDeductionPoints2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDeductionPoints2.ForeColor = System.Drawing.Color.White
        Me.lblDeductionPoints2.Location = New System.Drawing.Point(508, 4)
        Me.lblDeductionPoints2.Name = "lblDeductionPoints2"
        Me.lblDeductionPoints2.Size = New System.Drawing.Size(72, 40)
        Me.lblDeductionPoints2.TabIndex = 52
        Me.lblDeductionPoints2.Tag = "2"
        Me.lblDeductionPoints2.Text = "99.9"
        Me.lblDeductionPoints2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblCriteria2
        '
        Me.lblCriteria2.BackColor = System.Drawing.Color.Navy
        Me.lblCriteria2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCriteria2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCriteria2.ForeColor = System.Drawing.Color.White
        Me.lblCriteria2.Location = New System.Drawing.Point(4, 4)
        Me.lblCriteria2.Name = "lblCriteria2"
        Me.lblCriteria2.Size = New System.Drawing.Size(500, 40)
        Me.lblCriteria2.TabIndex = 2
        Me.lblCriteria2.Tag = "2"
        Me.lblCriteria2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnClear2
        '
        Me.btnClear2.BackColor = System.Drawing.Color.Yellow
        Me.btnClear2.FlatAppearance.BorderSize = 0
        Me.btnClear2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnClear2.Font = New System.Drawing.Font("Arial", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClear2.ForeColor = System.Drawing.Color.Black
        Me.btnClear2.Location = New System.Drawing.Point(652, 4)
        Me.btnClear2.Name = "btnClear2"
        Me.btnClear2.Size = New System.Drawing.Size(68, 40)
        Me.btnClear2.TabIndex = 40
        Me.btnClear2.Tag = "2"
        Me.btnClear2.Text = "C"
        Me.btnClear2.UseVisualStyleBackColor = False
        '
        'btnDecimal2
        '
        Me.btnDecimal2.BackColor = System.Drawing.Color.Red
        Me.btnDecimal2.FlatAppearance.BorderSize = 0
        Me.btnDecimal2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDecimal2.Font = New System.Drawing.Font("Arial", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnDecimal2.ForeColor = System.Drawing.Color.White
        Me.btnDecimal2.Location = New System.Drawing.Point(588, 4)
        Me.btnDecimal2.Name = "btnDecimal2"
        Me.btnDecimal2.Size = New System.Drawing.Size(56, 40)
        Me.btnDecimal2.TabIndex = 37
        Me.btnDecimal2.Tag = "2"
        Me.btnDecimal2.Text = "+"
        Me.btnDecimal2.UseVisualStyleBackColor = False
        '
        'pnlDed4
        '
        Me.pnlDed4.BackColor = System.Drawing.Color.Silver
        Me.pnlDed4.Controls.Add(Me.lblDeductionPoints4)
        Me.pnlDed4.Controls.Add(Me.lblCriteria4)
        Me.pnlDed4.Controls.Add(Me.btnClear4)
        Me.pnlDed4.Controls.Add(Me.btnDecimal4)
        Me.pnlDed4.Location = New System.Drawing.Point(524, 196)
        Me.pnlDed4.Name = "pnlDed4"
        Me.pnlDed4.Size = New System.Drawing.Size(724, 48)
        Me.pnlDed4.TabIndex = 54
        '
        'lblDeductionPoints4
        '
        Me.lblDeductionPoints4.BackColor = System.Drawing.Color.Navy
        Me.lblDeductionPoints4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblDeductionPoints4.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDeductionPoints4.ForeColor = System.Drawing.Color.White
        Me.lblDeductionPoints4.Location = New System.Drawing.Point(508, 4)
        Me.lblDeductionPoints4.Name = "lblDeductionPoints4"
        Me.lblDeductionPoints4.Size = New System.Drawing.Size(72, 40)
        Me.lblDeductionPoints4.TabIndex = 52
        Me.lblDeductionPoints4.Tag = "4"
        Me.lblDeductionPoints4.Text = "99.9"
        Me.lblDeductionPoints4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblCriteria4
        '
        Me.lblCriteria4.BackColor = System.Drawing.Color.Navy
        Me.lblCriteria4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCriteria4.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCriteria4.ForeColor = System.Drawing.Color.White
        Me.lblCriteria4.Location = New System.Drawing.Point(4, 4)
        Me.lblCriteria4.Name = "lblCriteria4"
        Me.lblCriteria4.Size = New System.Drawing.Size(500, 40)
        Me.lblCriteria4.TabIndex = 2
        Me.lblCriteria4.Tag = "4"
        Me.lblCriteria4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnClear4
        '
        Me.btnClear4.BackColor = System.Drawing.Color.Yellow
        Me.btnClear4.FlatAppearance.BorderSize = 0
        Me.btnClear4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnClear4.Font = New System.Drawing.Font("Arial", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClear4.ForeColor = System.Drawing.Color.Black
        Me.btnClear4.Location = New System.Drawing.Point(652, 4)
        Me.btnClear4.Name = "btnClear4"
        Me.btnClear4.Size = New System.Drawing.Size(68, 40)
        Me.btnClear4.TabIndex = 40
        Me.btnClear4.Tag = "4"
        Me.btnClear4.Text = "C"
        Me.btnClear4.UseVisualStyleBackColor = False
        '
        'btnDecimal4
        '
        Me.btnDecimal4.BackColor = System.Drawing.Color.Red
        Me.btnDecimal4.FlatAppearance.BorderSize = 0
        Me.btnDecimal4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDecimal4.Font = New System.Drawing.Font("Arial", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnDecimal4.ForeColor = System.Drawing.Color.White
        Me.btnDecimal4.Location = New System.Drawing.Point(588, 4)
        Me.btnDecimal4.Name = "btnDecimal4"
        Me.btnDecimal4.Size = New System.Drawing.Size(56, 40)
        Me.btnDecimal4.TabIndex = 37
        Me.btnDecimal4.Tag = "4"
        Me.btnDecimal4.Text = "+"
        Me.btnDecimal4.UseVisualStyleBackColor = False
        '
        'pnlDed3
        '
        Me.pnlDed3.BackColor = System.Drawing.Color.Silver
        Me.pnlDed3.Controls.Add(Me.lblDeductionPoints3)
        Me.pnlDed3.Controls.Add(Me.lblCriteria3)
        Me.pnlDed3.Controls.Add(Me.btnClear3)
        Me.pnlDed3.Controls.Add(Me.btnDecimal3)
        Me.pnlDed3.Location = New System.Drawing.Point(524, 145)
        Me.pnlDed3.Name = "pnlDed3"
        Me.pnlDed3.Size = New System.Drawing.Size(724, 48)
        Me.pnlDed3.TabIndex = 53
        '
        'lblDeductionPoints3
        '
        Me.lblDeductionPoints3.BackColor = System.Drawing.Color.Navy
        Me.lblDeductionPoints3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblDeductionPoints3.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDeductionPoints3.ForeColor = System.Drawing.Color.White
        Me.lblDeductionPoints3.Location = New System.Drawing.Point(508, 4)
        Me.lblDeductionPoints3.Name = "lblDeductionPoints3"
        Me.lblDeductionPoints3.Size = New System.Drawing.Size(72, 40)
        Me.lblDeductionPoints3.TabIndex = 52
        Me.lblDeductionPoints3.Tag = "3"
        Me.lblDeductionPoints3.Text = "99.9"
        Me.lblDeductionPoints3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblCriteria3
        '
        Me.lblCriteria3.BackColor = System.Drawing.Color.Navy
        Me.lblCriteria3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCriteria3.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCriteria3.ForeColor = System.Drawing.Color.White
        Me.lblCriteria3.Location = New System.Drawing.Point(4, 4)
        Me.lblCriteria3.Name = "lblCriteria3"
        Me.lblCriteria3.Size = New System.Drawing.Size(500, 40)
        Me.lblCriteria3.TabIndex = 2
        Me.lblCriteria3.Tag = "3"
        Me.lblCriteria3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnClear3
        '
        Me.btnClear3.BackColor = System.Drawing.Color.Yellow
        Me.btnClear3.FlatAppearance.BorderSize = 0
        Me.btnClear3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnClear3.Font = New System.Drawing.Font("Arial", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClear3.ForeColor = System.Drawing.Color.Black
        Me.btnClear3.Location = New System.Drawing.Point(652, 4)
        Me.btnClear3.Name = "btnClear3"
        Me.btnClear3.Size = New System.Drawing.Size(68, 40)
        Me.btnClear3.TabIndex = 40
        Me.btnClear3.Tag = "3"
        Me.btnClear3.Text = "C"
        Me.btnClear3.UseVisualStyleBackColor = False
        '
        'btnDecimal3
        '
        Me.btnDecimal3.BackColor = System.Drawing.Color.Red
        Me.btnDecimal3.FlatAppearance.BorderSize = 0
        Me.btnDecimal3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDecimal3.Font = New System.Drawing.Font("Arial", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnDecimal3.ForeColor = System.Drawing.Color.White
        Me.btnDecimal3.Location = New System.Drawing.Point(588, 4)
        Me.btnDecimal3.Name = "btnDecimal3"
        Me.btnDecimal3.Size = New System.Drawing.Size(56, 40)
        Me.btnDecimal3.TabIndex = 37
        Me.btnDecimal3.Tag = "3"
        Me.btnDecimal3.Text = "+"
        Me.btnDecimal3.UseVisualStyleBackColor = False
        '
        'pnlDed6
        '
        Me.pnlDed6.BackColor = System.Drawing.Color.Silver
        Me.pnlDed6.Controls.Add(Me.lblDeductionPoints6)
        Me.pnlDed6.Controls.Add(Me.lblCriteria6)
        Me.pnlDed6.Controls.Add(Me.btnClear6)
        Me.pnlDed6.Controls.Add(Me.btnDecimal6)
        Me.pnlDed6.Location = New System.Drawing.Point(524, 298)
        Me.pnlDed6.Name = "pnlDed6"
        Me.pnlDed6.Size = New System.Drawing.Size(724, 48)
        Me.pnlDed6.TabIndex = 56
        '
        'lblDeductionPoints6
        '
        Me.lblDeductionPoints6.BackColor = System.Drawing.Color.Navy
        Me.lblDeductionPoints6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblDeductionPoints6.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDeductionPoints6.ForeColor = System.Drawing.Color.White
        Me.lblDeductionPoints6.Location = New System.Drawing.Point(508, 4)
        Me.lblDeductionPoints6.Name = "lblDeductionPoints6"
        Me.lblDeductionPoints6.Size = New System.Drawing.Size(72, 40)
        Me.lblDeductionPoints6.TabIndex = 52
        Me.lblDeductionPoints6.Tag = "6"
        Me.lblDeductionPoints6.Text = "99.9"
        Me.lblDeductionPoints6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblCriteria6
        '
        Me.lblCriteria6.BackColor = System.Drawing.Color.Navy
        Me.lblCriteria6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCriteria6.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCriteria6.ForeColor = System.Drawing.Color.White
        Me.lblCriteria6.Location = New System.Drawing.Point(4, 4)
        Me.lblCriteria6.Name = "lblCriteria6"
        Me.lblCriteria6.Size = New System.Drawing.Size(500, 40)
        Me.lblCriteria6.TabIndex = 2
        Me.lblCriteria6.Tag = "6"
        Me.lblCriteria6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnClear6
        '
        Me.btnClear6.BackColor = System.Drawing.Color.Yellow
        Me.btnClear6.FlatAppearance.BorderSize = 0
        Me.btnClear6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnClear6.Font = New System.Drawing.Font("Arial", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClear6.ForeColor = System.Drawing.Color.Black
        Me.btnClear6.Location = New System.Drawing.Point(652, 4)
        Me.btnClear6.Name = "btnClear6"
        Me.btnClear6.Size = New System.Drawing.Size(68, 40)
        Me.btnClear6.TabIndex = 40
        Me.btnClear6.Tag = "6"
        Me.btnClear6.Text = "C"
        Me.btnClear6.UseVisualStyleBackColor = False
        '
        'btnDecimal6
        '
        Me.btnDecimal6.BackColor = System.Drawing.Color.Red
        Me.btnDecimal6.FlatAppearance.BorderSize = 0
        Me.btnDecimal6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDecimal6.Font = New System.Drawing.Font("Arial", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnDecimal6.ForeColor = System.Drawing.Color.White
        Me.btnDecimal6.Location = New System.Drawing.Point(588, 4)
        Me.btnDecimal6.Name = "btnDecimal6"
        Me.btnDecimal6.Size = New System.Drawing.Size(56, 40)
        Me.btnDecimal6.TabIndex = 37
        Me.btnDecimal6.Tag = "6"
        Me.btnDecimal6.Text = "+"
        Me.btnDecimal6.UseVisualStyleBackColor = False
        '
        'pnlDed5
        '
        Me.pnlDed5.BackColor = System.Drawing.Color.Silver
        Me.pnlDed5.Controls.Add(Me.lblDeductionPoints5)
        Me.pnlDed5.Controls.Add(Me.lblCriteria5)
        Me.pnlDed5.Controls.Add(Me.btnClear5)
        Me.pnlDed5.Controls.Add(Me.btnDecimal5)
        Me.pnlDed5.Location = New System.Drawing.Point(524, 247)
        Me.pnlDed5.Name = "pnlDed5"
        Me.pnlDed5.Size = New System.Drawing.Size(724, 48)
        Me.pnlDed5.TabIndex = 55
        '
        'lblDeductionPoints5
        '
        Me.lblDeductionPoints5.BackColor = System.Drawing.Color.Navy
        Me.lblDeductionPoints5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblDeductionPoints5.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDeductionPoints5.ForeColor = System.Drawing.Color.White
        Me.lblDeductionPoints5.Location = New System.Drawing.Point(508, 4)
        Me.lblDeductionPoints5.Name = "lblDeductionPoints5"
        Me.lblDeductionPoints5.Size = New System.Drawing.Size(72, 40)
        Me.lblDeductionPoints5.TabIndex = 52
        Me.lblDeductionPoints5.Tag = "5"
        Me.lblDeductionPoints5.Text = "99.9"
        Me.lblDeductionPoints5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblCriteria5
        '
        Me.lblCriteria5.BackColor = System.Drawing.Color.Navy
        Me.lblCriteria5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCriteria5.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCriteria5.ForeColor = System.Drawing.Color.White
        Me.lblCriteria5.Location = New System.Drawing.Point(4, 4)
        Me.lblCriteria5.Name = "lblCriteria5"
        Me.lblCriteria5.Size = New System.Drawing.Size(500, 40)
        Me.lblCriteria5.TabIndex = 2
        Me.lblCriteria5.Tag = "5"
        Me.lblCriteria5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnClear5
        '
        Me.btnClear5.BackColor = System.Drawing.Color.Yellow
        Me.btnClear5.FlatAppearance.BorderSize = 0
        Me.btnClear5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnClear5.Font = New System.Drawing.Font("Arial", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClear5.ForeColor = System.Drawing.Color.Black
        Me.btnClear5.Location = New System.Drawing.Point(652, 4)
        Me.btnClear5.Name = "btnClear5"
        Me.btnClear5.Size = New System.Drawing.Size(68, 40)
        Me.btnClear5.TabIndex = 40
        Me.btnClear5.Tag = "5"
        Me.btnClear5.Text = "C"
        Me.btnClear5.UseVisualStyleBackColor = False
        '
        'btnDecimal5
        '
        Me.btnDecimal5.BackColor = System.Drawing.Color.Red
        Me.btnDecimal5.FlatAppearance.BorderSize = 0
        Me.btnDecimal5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDecimal5.Font = New System.Drawing.Font("Arial", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnDecimal5.ForeColor = System.Drawing.Color.White
        Me.btnDecimal5.Location = New System.Drawing.Point(588, 4)
        Me.btnDecimal5.Name = "btnDecimal5"
        Me.btnDecimal5.Size = New System.Drawing.Size(56, 40)
        Me.btnDecimal5.TabIndex = 37
        Me.btnDecimal5.Tag = "5"
        Me.btnDecimal5.Text = "+"
        Me.btnDecimal5.UseVisualStyleBackColor = False
        '
        'pnlDed7
        '
        Me.pnlDed7.BackColor = System.Drawing.Color.Silver
        Me.pnlDed7.Controls.Add(Me.lblDeductionPoints7)
        Me.pnlDed7.Controls.Add(Me.lblCriteria7)
        Me.pnlDed7.Controls.Add(Me.btnClear7)
        Me.pnlDed7.Controls.Add(Me.btnDecimal7)
        Me.pnlDed7.Location = New System.Drawing.Point(524, 349)
        Me.pnlDed7.Name = "pnlDed7"
        Me.pnlDed7.Size = New System.Drawing.Size(724, 48)
        Me.pnlDed7.TabIndex = 57
        '
        'lblDeductionPoints7
        '
        Me.lblDeductionPoints7.BackColor = System.Drawing.Color.Navy
        Me.lblDeductionPoints7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblDeductionPoints7.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDeductionPoints7.ForeColor = System.Drawing.Color.White
        Me.lblDeductionPoints7.Location = New System.Drawing.Point(508, 4)
        Me.lblDeductionPoints7.Name = "lblDeductionPoints7"
        Me.lblDeductionPoints7.Size = New System.Drawing.Size(72, 40)
        Me.lblDeductionPoints7.TabIndex = 52
        Me.lblDeductionPoints7.Tag = "7"
        Me.lblDeductionPoints7.Text = "99.9"
        Me.lblDeductionPoints7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblCriteria7
        '
        Me.lblCriteria7.BackColor = System.Drawing.Color.Navy
        Me.lblCriteria7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCriteria7.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCriteria7.ForeColor = System.Drawing.Color.White
        Me.lblCriteria7.Location = New System.Drawing.Point(4, 4)
        Me.lblCriteria7.Name = "lblCriteria7"
        Me.lblCriteria7.Size = New System.Drawing.Size(500, 40)
        Me.lblCriteria7.TabIndex = 2
        Me.lblCriteria7.Tag = "7"
        Me.lblCriteria7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnClear7
        '
        Me.btnClear7.BackColor = System.Drawing.Color.Yellow
        Me.btnClear7.FlatAppearance.BorderSize = 0
        Me.btnClear7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnClear7.Font = New System.Drawing.Font("Arial", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClear7.ForeColor = System.Drawing.Color.Black
        Me.btnClear7.Location = New System.Drawing.Point(652, 4)
        Me.btnClear7.Name = "btnClear7"
        Me.btnClear7.Size = New System.Drawing.Size(68, 40)
        Me.btnClear7.TabIndex = 40
        Me.btnClear7.Tag = "7"
        Me.btnClear7.Text = "C"
        Me.btnClear7.UseVisualStyleBackColor = False
        '
        'btnDecimal7
        '
        Me.btnDecimal7.BackColor = System.Drawing.Color.Red
        Me.btnDecimal7.FlatAppearance.BorderSize = 0
        Me.btnDecimal7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDecimal7.Font = New System.Drawing.Font("Arial", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnDecimal7.ForeColor = System.Drawing.Color.White
        Me.btnDecimal7.Location = New System.Drawing.Point(588, 4)
        Me.btnDecimal7.Name = "btnDecimal7"
        Me.btnDecimal7.Size = New System.Drawing.Size(56, 40)
        Me.btnDecimal7.TabIndex = 37
        Me.btnDecimal7.Tag = "7"
        Me.btnDecimal7.Text = "+"
        Me.btnDecimal7.UseVisualStyleBackColor = False
        '
        'pnlDed8
        '
        Me.pnlDed8.BackColor = System.Drawing.Color.Silver
        Me.pnlDed8.Controls.Add(Me.lblDeductionPoints8)
        Me.pnlDed8.Controls.Add(Me.lblCriteria8)
        Me.pnlDed8.Controls.Add(Me.btnClear8)
        Me.pnlDed8.Controls.Add(Me.btnDecimal8)
        Me.pnlDed8.Location = New System.Drawing.Point(524, 400)
        Me.pnlDed8.Name = "pnlDed8"
        Me.pnlDed8.Size = New System.Drawing.Size(724, 48)
        Me.pnlDed8.TabIndex = 58
        '
        'lblDeductionPoints8
        '
        Me.lblDeductionPoints8.BackColor = System.Drawing.Color.Navy
        Me.lblDeductionPoints8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblDeductionPoints8.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDeductionPoints8.ForeColor = System.Drawing.Color.White
        Me.lblDeductionPoints8.Location = New System.Drawing.Point(508, 4)
        Me.lblDeductionPoints8.Name = "lblDeductionPoints8"
        Me.lblDeductionPoints8.Size = New System.Drawing.Size(72, 40)
        Me.lblDeductionPoints8.TabIndex = 52
        Me.lblDeductionPoints8.Tag = "8"
        Me.lblDeductionPoints8.Text = "99.9"
        Me.lblDeductionPoints8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblCriteria8
        '
        Me.lblCriteria8.BackColor = System.Drawing.Color.Navy
        Me.lblCriteria8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCriteria8.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCriteria8.ForeColor = System.Drawing.Color.White
        Me.lblCriteria8.Location = New System.Drawing.Point(4, 4)
        Me.lblCriteria8.Name = "lblCriteria8"
        Me.lblCriteria8.Size = New System.Drawing.Size(500, 40)
        Me.lblCriteria8.TabIndex = 2
        Me.lblCriteria8.Tag = "8"
        Me.lblCriteria8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnClear8
        '
        Me.btnClear8.BackColor = System.Drawing.Color.Yellow
        Me.btnClear8.FlatAppearance.BorderSize = 0
        Me.btnClear8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnClear8.Font = New System.Drawing.Font("Arial", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClear8.ForeColor = System.Drawing.Color.Black
        Me.btnClear8.Location = New System.Drawing.Point(652, 4)
        Me.btnClear8.Name = "btnClear8"
        Me.btnClear8.Size = New System.Drawing.Size(68, 40)
        Me.btnClear8.TabIndex = 40
        Me.btnClear8.Tag = "8"
        Me.btnClear8.Text = "C"
        Me.btnClear8.UseVisualStyleBackColor = False
        '
        'btnDecimal8
        '
        Me.btnDecimal8.BackColor = System.Drawing.Color.Red
        Me.btnDecimal8.FlatAppearance.BorderSize = 0
        Me.btnDecimal8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDecimal8.Font = New System.Drawing.Font("Arial", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnDecimal8.ForeColor = System.Drawing.Color.White
        Me.btnDecimal8.Location = New System.Drawing.Point(588, 4)
        Me.btnDecimal8.Name = "btnDecimal8"
        Me.btnDecimal8.Size = New System.Drawing.Size(56, 40)
        Me.btnDecimal8.TabIndex = 37
        Me.btnDecimal8.Tag = "8"
        Me.btnDecimal8.Text = "+"
        Me.btnDecimal8.UseVisualStyleBackColor = False
        '
        'pnlDed10
        '
        Me.pnlDed10.BackColor = System.Drawing.Color.Silver
        Me.pnlDed10.Controls.Add(Me.lblDeductionPoints10)
        Me.pnlDed10.Controls.Add(Me.lblCriteria10)
        Me.pnlDed10.Controls.Add(Me.btnClear10)
        Me.pnlDed10.Controls.Add(Me.btnDecimal10)
        Me.pnlDed10.Location = New System.Drawing.Point(524, 501)
        Me.pnlDed10.Name = "pnlDed10"
        Me.pnlDed10.Size = New System.Drawing.Size(724, 48)
        Me.pnlDed10.TabIndex = 60
        '
        'lblDeductionPoints10
        '
        Me.lblDeductionPoints10.BackColor = System.Drawing.Color.Navy
        Me.lblDeductionPoints10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblDeductionPoints10.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDeductionPoints10.ForeColor = System.Drawing.Color.White
        Me.lblDeductionPoints10.Location = New System.Drawing.Point(508, 4)
        Me.lblDeductionPoints10.Name = "lblDeductionPoints10"
        Me.lblDeductionPoints10.Size = New System.Drawing.Size(72, 40)
        Me.lblDeductionPoints10.TabIndex = 52
        Me.lblDeductionPoints10.Tag = "8"
        Me.lblDeductionPoints10.Text = "99.9"
        Me.lblDeductionPoints10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblCriteria10
        '
        Me.lblCriteria10.BackColor = System.Drawing.Color.Navy
        Me.lblCriteria10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCriteria10.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCriteria10.ForeColor = System.Drawing.Color.White
        Me.lblCriteria10.Location = New System.Drawing.Point(4, 4)
        Me.lblCriteria10.Name = "lblCriteria10"
        Me.lblCriteria10.Size = New System.Drawing.Size(500, 40)
        Me.lblCriteria10.TabIndex = 2
        Me.lblCriteria10.Tag = "8"
        Me.lblCriteria10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnClear10
        '
        Me.btnClear10.BackColor = System.Drawing.Color.Yellow
        Me.btnClear10.FlatAppearance.BorderSize = 0
        Me.btnClear10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnClear10.Font = New System.Drawing.Font("Arial", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClear10.ForeColor = System.Drawing.Color.Black
        Me.btnClear10.Location = New System.Drawing.Point(652, 4)
        Me.btnClear10.Name = "btnClear10"
        Me.btnClear10.Size = New System.Drawing.Size(68, 40)
        Me.btnClear10.TabIndex = 40
        Me.btnClear10.Tag = "10"
        Me.btnClear10.Text = "C"
        Me.btnClear10.UseVisualStyleBackColor = False
        '
        'btnDecimal10
        '
        Me.btnDecimal10.BackColor = System.Drawing.Color.Red
        Me.btnDecimal10.FlatAppearance.BorderSize = 0
        Me.btnDecimal10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDecimal10.Font = New System.Drawing.Font("Arial", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnDecimal10.ForeColor = System.Drawing.Color.White
        Me.btnDecimal10.Location = New System.Drawing.Point(588, 4)
        Me.btnDecimal10.Name = "btnDecimal10"
        Me.btnDecimal10.Size = New System.Drawing.Size(56, 40)
        Me.btnDecimal10.TabIndex = 37
        Me.btnDecimal10.Tag = "10"
        Me.btnDecimal10.Text = "+"
        Me.btnDecimal10.UseVisualStyleBackColor = False
        '
        'pnlDed9
        '
        Me.pnlDed9.BackColor = System.Drawing.Color.Silver
        Me.pnlDed9.Controls.Add(Me.lblDeductionPoints9)
        Me.pnlDed9.Controls.Add(Me.lblCriteria9)
        Me.pnlDed9.Controls.Add(Me.btnClear9)
        Me.pnlDed9.Controls.Add(Me.btnDecimal9)
        Me.pnlDed9.Location = New System.Drawing.Point(524, 450)
        Me.pnlDed9.Name = "pnlDed9"
        Me.pnlDed9.Size = New System.Drawing.Size(724, 48)
        Me.pnlDed9.TabIndex = 59
        '
        'lblDeductionPoints9
        '
        Me.lblDeductionPoints9.BackColor = System.Drawing.Color.Navy
        Me.lblDeductionPoints9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblDeductionPoints9.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDeductionPoints9.ForeColor = System.Drawing.Color.White
        Me.lblDeductionPoints9.Location = New System.Drawing.Point(508, 4)
        Me.lblDeductionPoints9.Name = "lblDeductionPoints9"
        Me.lblDeductionPoints9.Size = New System.Drawing.Size(72, 40)
        Me.lblDeductionPoints9.TabIndex = 52
        Me.lblDeductionPoints9.Tag = "7"
        Me.lblDeductionPoints9.Text = "99.9"
        Me.lblDeductionPoints9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblCriteria9
        '
        Me.lblCriteria9.BackColor = System.Drawing.Color.Navy
        Me.lblCriteria9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblCriteria9.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCriteria9.ForeColor = System.Drawing.Color.White
        Me.lblCriteria9.Location = New System.Drawing.Point(4, 4)
        Me.lblCriteria9.Name = "lblCriteria9"
        Me.lblCriteria9.Size = New System.Drawing.Size(500, 40)
        Me.lblCriteria9.TabIndex = 2
        Me.lblCriteria9.Tag = "7"
        Me.lblCriteria9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnClear9
        '
        Me.btnClear9.BackColor = System.Drawing.Color.Yellow
        Me.btnClear9.FlatAppearance.BorderSize = 0
        Me.btnClear9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnClear9.Font = New System.Drawing.Font("Arial", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClear9.ForeColor = System.Drawing.Color.Black
        Me.btnClear9.Location = New System.Drawing.Point(652, 4)
        Me.btnClear9.Name = "btnClear9"
        Me.btnClear9.Size = New System.Drawing.Size(68, 40)
        Me.btnClear9.TabIndex = 40
        Me.btnClear9.Tag = "9"
        Me.btnClear9.Text = "C"
        Me.btnClear9.UseVisualStyleBackColor = False
        '
        'btnDecimal9
        '
        Me.btnDecimal9.BackColor = System.Drawing.Color.Red
        Me.btnDecimal9.FlatAppearance.BorderSize = 0
        Me.btnDecimal9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDecimal9.Font = New System.Drawing.Font("Arial", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnDecimal9.ForeColor = System.Drawing.Color.White
        Me.btnDecimal9.Location = New System.Drawing.Point(588, 4)
        Me.btnDecimal9.Name = "btnDecimal9"
        Me.btnDecimal9.Size = New System.Drawing.Size(56, 40)
        Me.btnDecimal9.TabIndex = 37
        Me.btnDecimal9.Tag = "9"
        Me.btnDecimal9.Text = "+"
        Me.btnDecimal9.UseVisualStyleBackColor = False
        '
        'pnlMessage
        '
        Me.pnlMessage.BackColor = System.Drawing.Color.White
        Me.pnlMessage.Controls.Add(Me.lblMessage)
        Me.pnlMessage.Location = New System.Drawing.Point(442, 8)
        Me.pnlMessage.Name = "pnlMessage"
        Me.pnlMessage.Size = New System.Drawing.Size(400, 29)
        Me.pnlMessage.TabIndex = 53
        Me.pnlMessage.Visible = False
        '
        'lblMessage
        '
        Me.lblMessage.BackColor = System.Drawing.Color.SpringGreen
        Me.lblMessage.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMessage.ForeColor = System.Drawing.Color.Black
        Me.lblMessage.Location = New System.Drawing.Point(0, 0)
        Me.lblMessage.Margin = New System.Windows.Forms.Padding(0)
        Me.lblMessage.Name = "lblMessage"
        Me.lblMessage.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMessage.Size = New System.Drawing.Size(400, 29)
        Me.lblMessage.TabIndex = 26
        Me.lblMessage.Text = "Elements are authorized."
        Me.lblMessage.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnMainPage
        '
        Me.btnMainPage.BackColor = System.Drawing.Color.Blue
        Me.btnMainPage.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnMainPage.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMainPage.ForeColor = System.Drawing.Color.White
        Me.btnMainPage.Location = New System.Drawing.Point(287, 552)
        Me.btnMainPage.Name = "btnMainPage"
        Me.btnMainPage.Size = New System.Drawing.Size(112, 92)
        Me.btnMainPage.TabIndex = 61
        Me.btnMainPage.Text = "Main" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Page"
        Me.btnMainPage.UseVisualStyleBackColor = False
        '
        'pnlDispDed3
        '
        Me.pnlDispDed3.BackColor = System.Drawing.Color.Silver
        Me.pnlDispDed3.Controls.Add(Me.lblDispDeductionPoints3)
        Me.pnlDispDed3.Controls.Add(Me.lblDispCriteria3)
        Me.pnlDispDed3.Location = New System.Drawing.Point(17, 145)
        Me.pnlDispDed3.Name = "pnlDispDed3"
        Me.pnlDispDed3.Size = New System.Drawing.Size(485, 48)
        Me.pnlDispDed3.TabIndex = 64
        '
        'lblDispDeductionPoints3
        '
        Me.lblDispDeductionPoints3.BackColor = System.Drawing.Color.DimGray
        Me.lblDispDeductionPoints3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblDispDeductionPoints3.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDispDeductionPoints3.ForeColor = System.Drawing.Color.White
        Me.lblDispDeductionPoints3.Location = New System.Drawing.Point(408, 4)
        Me.lblDispDeductionPoints3.Name = "lblDispDeductionPoints3"
        Me.lblDispDeductionPoints3.Size = New System.Drawing.Size(72, 40)
        Me.lblDispDeductionPoints3.TabIndex = 52
        Me.lblDispDeductionPoints3.Tag = "3"
        Me.lblDispDeductionPoints3.Text = "99.9"
        Me.lblDispDeductionPoints3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblDispCriteria3
        '
        Me.lblDispCriteria3.BackColor = System.Drawing.Color.DimGray
        Me.lblDispCriteria3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblDispCriteria3.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDispCriteria3.ForeColor = System.Drawing.Color.White
        Me.lblDispCriteria3.Location = New System.Drawing.Point(4, 4)
        Me.lblDispCriteria3.Name = "lblDispCriteria3"
        Me.lblDispCriteria3.Size = New System.Drawing.Size(400, 40)
        Me.lblDispCriteria3.TabIndex = 2
        Me.lblDispCriteria3.Tag = "3"
        Me.lblDispCriteria3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlDispDed2
        '
        Me.pnlDispDed2.BackColor = System.Drawing.Color.Silver
        Me.pnlDispDed2.Controls.Add(Me.lblDispDeductionPoints2)
        Me.pnlDispDed2.Controls.Add(Me.lblDispCriteria2)
        Me.pnlDispDed2.Location = New System.Drawing.Point(17, 94)
        Me.pnlDispDed2.Name = "pnlDispDed2"
        Me.pnlDispDed2.Size = New System.Drawing.Size(485, 48)
        Me.pnlDispDed2.TabIndex = 63
        '
        'lblDispDeductionPoints2
        '
        Me.lblDispDeductionPoints2.BackColor = System.Drawing.Color.DimGray
        Me.lblDispDeductionPoints2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblDispDeductionPoints2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDispDeductionPoints2.ForeColor = System.Drawing.Color.White
        Me.lblDispDeductionPoints2.Location = New System.Drawing.Point(408, 4)
        Me.lblDispDeductionPoints2.Name = "lblDispDeductionPoints2"
        Me.lblDispDeductionPoints2.Size = New System.Drawing.Size(72, 40)
        Me.lblDispDeductionPoints2.TabIndex = 52
        Me.lblDispDeductionPoints2.Tag = "2"
        Me.lblDispDeductionPoints2.Text = "99.9"
        Me.lblDispDeductionPoints2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblDispCriteria2
        '
        Me.lblDispCriteria2.BackColor = System.Drawing.Color.DimGray
        Me.lblDispCriteria2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblDispCriteria2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDispCriteria2.ForeColor = System.Drawing.Color.White
        Me.lblDispCriteria2.Location = New System.Drawing.Point(4, 4)
        Me.lblDispCriteria2.Name = "lblDispCriteria2"
        Me.lblDispCriteria2.Size = New System.Drawing.Size(400, 40)
        Me.lblDispCriteria2.TabIndex = 2
        Me.lblDispCriteria2.Tag = "2"
        Me.lblDispCriteria2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlDispDed1
        '
        Me.pnlDispDed1.BackColor = System.Drawing.Color.Silver
        Me.pnlDispDed1.Controls.Add(Me.lblDispDeductionPoints1)
        Me.pnlDispDed1.Controls.Add(Me.lblDispCriteria1)
        Me.pnlDispDed1.Location = New System.Drawing.Point(17, 43)
        Me.pnlDispDed1.Name = "pnlDispDed1"
        Me.pnlDispDed1.Size = New System.Drawing.Size(485, 48)
        Me.pnlDispDed1.TabIndex = 62
        '
        'lblDispDeductionPoints1
        '
        Me.lblDispDeductionPoints1.BackColor = System.Drawing.Color.DimGray
        Me.lblDispDeductionPoints1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblDispDeductionPoints1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDispDeductionPoints1.ForeColor = System.Drawing.Color.White
        Me.lblDispDeductionPoints1.Location = New System.Drawing.Point(408, 4)
        Me.lblDispDeductionPoints1.Name = "lblDispDeductionPoints1"
        Me.lblDispDeductionPoints1.Size = New System.Drawing.Size(72, 40)
        Me.lblDispDeductionPoints1.TabIndex = 52
        Me.lblDispDeductionPoints1.Tag = "1"
        Me.lblDispDeductionPoints1.Text = "99.9"
        Me.lblDispDeductionPoints1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblDispCriteria1
        '
        Me.lblDispCriteria1.BackColor = System.Drawing.Color.DimGray
        Me.lblDispCriteria1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblDispCriteria1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDispCriteria1.ForeColor = System.Drawing.Color.White
        Me.lblDispCriteria1.Location = New System.Drawing.Point(4, 4)
        Me.lblDispCriteria1.Name = "lblDispCriteria1"
        Me.lblDispCriteria1.Size = New System.Drawing.Size(400, 40)
        Me.lblDispCriteria1.TabIndex = 2
        Me.lblDispCriteria1.Tag = "1"
        Me.lblDispCriteria1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlDispDed5
        '
        Me.pnlDispDed5.BackColor = System.Drawing.Color.Silver
        Me.pnlDispDed5.Controls.Add(Me.lblDispDeductionPoints5)
        Me.pnlDispDed5.Controls.Add(Me.lblDispCriteria5)
        Me.pnlDispDed5.Location = New System.Drawing.Point(17, 247)
        Me.pnlDispDed5.Name = "pnlDispDed5"
        Me.pnlDispDed5.Size = New System.Drawing.Size(485, 48)
        Me.pnlDispDed5.TabIndex = 66
        '
        'lblDispDeductionPoints5
        '
        Me.lblDispDeductionPoints5.BackColor = System.Drawing.Color.DimGray
        Me.lblDispDeductionPoints5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblDispDeductionPoints5.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDispDeductionPoints5.ForeColor = System.Drawing.Color.White
        Me.lblDispDeductionPoints5.Location = New System.Drawing.Point(408, 4)
        Me.lblDispDeductionPoints5.Name = "lblDispDeductionPoints5"
        Me.lblDispDeductionPoints5.Size = New System.Drawing.Size(72, 40)
        Me.lblDispDeductionPoints5.TabIndex = 52
        Me.lblDispDeductionPoints5.Tag = "3"
        Me.lblDispDeductionPoints5.Text = "99.9"
        Me.lblDispDeductionPoints5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblDispCriteria5
        '
        Me.lblDispCriteria5.BackColor = System.Drawing.Color.DimGray
        Me.lblDispCriteria5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblDispCriteria5.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDispCriteria5.ForeColor = System.Drawing.Color.White
        Me.lblDispCriteria5.Location = New System.Drawing.Point(4, 4)
        Me.lblDispCriteria5.Name = "lblDispCriteria5"
        Me.lblDispCriteria5.Size = New System.Drawing.Size(400, 40)
        Me.lblDispCriteria5.TabIndex = 2
        Me.lblDispCriteria5.Tag = "3"
        Me.lblDispCriteria5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlDispDed4
        '
        Me.pnlDispDed4.BackColor = System.Drawing.Color.Silver
        Me.pnlDispDed4.Controls.Add(Me.lblDispDeductionPoints4)
        Me.pnlDispDed4.Controls.Add(Me.lblDispCriteria4)
        Me.pnlDispDed4.Location = New System.Drawing.Point(17, 196)
        Me.pnlDispDed4.Name = "pnlDispDed4"
        Me.pnlDispDed4.Size = New System.Drawing.Size(485, 48)
        Me.pnlDispDed4.TabIndex = 65
        '
        'lblDispDeductionPoints4
        '
        Me.lblDispDeductionPoints4.BackColor = System.Drawing.Color.DimGray
        Me.lblDispDeductionPoints4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblDispDeductionPoints4.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDispDeductionPoints4.ForeColor = System.Drawing.Color.White
        Me.lblDispDeductionPoints4.Location = New System.Drawing.Point(408, 4)
        Me.lblDispDeductionPoints4.Name = "lblDispDeductionPoints4"
        Me.lblDispDeductionPoints4.Size = New System.Drawing.Size(72, 40)
        Me.lblDispDeductionPoints4.TabIndex = 52
        Me.lblDispDeductionPoints4.Tag = "2"
        Me.lblDispDeductionPoints4.Text = "99.9"
        Me.lblDispDeductionPoints4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblDispCriteria4
        '
        Me.lblDispCriteria4.BackColor = System.Drawing.Color.DimGray
        Me.lblDispCriteria4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblDispCriteria4.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDispCriteria4.ForeColor = System.Drawing.Color.White
        Me.lblDispCriteria4.Location = New System.Drawing.Point(4, 4)
        Me.lblDispCriteria4.Name = "lblDispCriteria4"
        Me.lblDispCriteria4.Size = New System.Drawing.Size(400, 40)
        Me.lblDispCriteria4.TabIndex = 2
        Me.lblDispCriteria4.Tag = "2"
        Me.lblDispCriteria4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlDispDed7
        '
        Me.pnlDispDed7.BackColor = System.Drawing.Color.Silver
        Me.pnlDispDed7.Controls.Add(Me.lblDispDeductionPoints7)
        Me.pnlDispDed7.Controls.Add(Me.lblDispCriteria7)
        Me.pnlDispDed7.Location = New System.Drawing.Point(17, 349)
        Me.pnlDispDed7.Name = "pnlDispDed7"
        Me.pnlDispDed7.Size = New System.Drawing.Size(485, 48)
        Me.pnlDispDed7.TabIndex = 68
        '
        'lblDispDeductionPoints7
        '
        Me.lblDispDeductionPoints7.BackColor = System.Drawing.Color.DimGray
        Me.lblDispDeductionPoints7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblDispDeductionPoints7.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDispDeductionPoints7.ForeColor = System.Drawing.Color.White
        Me.lblDispDeductionPoints7.Location = New System.Drawing.Point(408, 4)
        Me.lblDispDeductionPoints7.Name = "lblDispDeductionPoints7"
        Me.lblDispDeductionPoints7.Size = New System.Drawing.Size(72, 40)
        Me.lblDispDeductionPoints7.TabIndex = 52
        Me.lblDispDeductionPoints7.Tag = "3"
        Me.lblDispDeductionPoints7.Text = "99.9"
        Me.lblDispDeductionPoints7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblDispCriteria7
        '
        Me.lblDispCriteria7.BackColor = System.Drawing.Color.DimGray
        Me.lblDispCriteria7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblDispCriteria7.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDispCriteria7.ForeColor = System.Drawing.Color.White
        Me.lblDispCriteria7.Location = New System.Drawing.Point(4, 4)
        Me.lblDispCriteria7.Name = "lblDispCriteria7"
        Me.lblDispCriteria7.Size = New System.Drawing.Size(400, 40)
        Me.lblDispCriteria7.TabIndex = 2
        Me.lblDispCriteria7.Tag = "3"
        Me.lblDispCriteria7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlDispDed6
        '
        Me.pnlDispDed6.BackColor = System.Drawing.Color.Silver
        Me.pnlDispDed6.Controls.Add(Me.lblDispDeductionPoints6)
        Me.pnlDispDed6.Controls.Add(Me.lblDispCriteria6)
        Me.pnlDispDed6.Location = New System.Drawing.Point(17, 298)
        Me.pnlDispDed6.Name = "pnlDispDed6"
        Me.pnlDispDed6.Size = New System.Drawing.Size(485, 48)
        Me.pnlDispDed6.TabIndex = 67
        '
        'lblDispDeductionPoints6
        '
        Me.lblDispDeductionPoints6.BackColor = System.Drawing.Color.DimGray
        Me.lblDispDeductionPoints6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblDispDeductionPoints6.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDispDeductionPoints6.ForeColor = System.Drawing.Color.White
        Me.lblDispDeductionPoints6.Location = New System.Drawing.Point(408, 4)
        Me.lblDispDeductionPoints6.Name = "lblDispDeductionPoints6"
        Me.lblDispDeductionPoints6.Size = New System.Drawing.Size(72, 40)
        Me.lblDispDeductionPoints6.TabIndex = 52
        Me.lblDispDeductionPoints6.Tag = "2"
        Me.lblDispDeductionPoints6.Text = "99.9"
        Me.lblDispDeductionPoints6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblDispCriteria6
        '
        Me.lblDispCriteria6.BackColor = System.Drawing.Color.DimGray
        Me.lblDispCriteria6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblDispCriteria6.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDispCriteria6.ForeColor = System.Drawing.Color.White
        Me.lblDispCriteria6.Location = New System.Drawing.Point(4, 4)
        Me.lblDispCriteria6.Name = "lblDispCriteria6"
        Me.lblDispCriteria6.Size = New System.Drawing.Size(400, 40)
        Me.lblDispCriteria6.TabIndex = 2
        Me.lblDispCriteria6.Tag = "2"
        Me.lblDispCriteria6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlDispDed9
        '
        Me.pnlDispDed9.BackColor = System.Drawing.Color.Silver
        Me.pnlDispDed9.Controls.Add(Me.lblDispDeductionPoints9)
        Me.pnlDispDed9.Controls.Add(Me.lblDispCriteria9)
        Me.pnlDispDed9.Location = New System.Drawing.Point(17, 451)
        Me.pnlDispDed9.Name = "pnlDispDed9"
        Me.pnlDispDed9.Size = New System.Drawing.Size(485, 48)
        Me.pnlDispDed9.TabIndex = 70
        '
        'lblDispDeductionPoints9
        '
        Me.lblDispDeductionPoints9.BackColor = System.Drawing.Color.DimGray
        Me.lblDispDeductionPoints9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblDispDeductionPoints9.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDispDeductionPoints9.ForeColor = System.Drawing.Color.White
        Me.lblDispDeductionPoints9.Location = New System.Drawing.Point(408, 4)
        Me.lblDispDeductionPoints9.Name = "lblDispDeductionPoints9"
        Me.lblDispDeductionPoints9.Size = New System.Drawing.Size(72, 40)
        Me.lblDispDeductionPoints9.TabIndex = 52
        Me.lblDispDeductionPoints9.Tag = "3"
        Me.lblDispDeductionPoints9.Text = "99.9"
        Me.lblDispDeductionPoints9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblDispCriteria9
        '
        Me.lblDispCriteria9.BackColor = System.Drawing.Color.DimGray
        Me.lblDispCriteria9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblDispCriteria9.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDispCriteria9.ForeColor = System.Drawing.Color.White
        Me.lblDispCriteria9.Location = New System.Drawing.Point(4, 4)
        Me.lblDispCriteria9.Name = "lblDispCriteria9"
        Me.lblDispCriteria9.Size = New System.Drawing.Size(400, 40)
        Me.lblDispCriteria9.TabIndex = 2
        Me.lblDispCriteria9.Tag = "3"
        Me.lblDispCriteria9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlDispDed8
        '
        Me.pnlDispDed8.BackColor = System.Drawing.Color.Silver
        Me.pnlDispDed8.Controls.Add(Me.lblDispDeductionPoints8)
        Me.pnlDispDed8.Controls.Add(Me.lblDispCriteria8)
        Me.pnlDispDed8.Location = New System.Drawing.Point(17, 400)
        Me.pnlDispDed8.Name = "pnlDispDed8"
        Me.pnlDispDed8.Size = New System.Drawing.Size(485, 48)
        Me.pnlDispDed8.TabIndex = 69
        '
        'lblDispDeductionPoints8
        '
        Me.lblDispDeductionPoints8.BackColor = System.Drawing.Color.DimGray
        Me.lblDispDeductionPoints8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblDispDeductionPoints8.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDispDeductionPoints8.ForeColor = System.Drawing.Color.White
        Me.lblDispDeductionPoints8.Location = New System.Drawing.Point(408, 4)
        Me.lblDispDeductionPoints8.Name = "lblDispDeductionPoints8"
        Me.lblDispDeductionPoints8.Size = New System.Drawing.Size(72, 40)
        Me.lblDispDeductionPoints8.TabIndex = 52
        Me.lblDispDeductionPoints8.Tag = "2"
        Me.lblDispDeductionPoints8.Text = "99.9"
        Me.lblDispDeductionPoints8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblDispCriteria8
        '
        Me.lblDispCriteria8.BackColor = System.Drawing.Color.DimGray
        Me.lblDispCriteria8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblDispCriteria8.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDispCriteria8.ForeColor = System.Drawing.Color.White
        Me.lblDispCriteria8.Location = New System.Drawing.Point(4, 4)
        Me.lblDispCriteria8.Name = "lblDispCriteria8"
        Me.lblDispCriteria8.Size = New System.Drawing.Size(400, 40)
        Me.lblDispCriteria8.TabIndex = 2
        Me.lblDispCriteria8.Tag = "2"
        Me.lblDispCriteria8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlDispDed10
        '
        Me.pnlDispDed10.BackColor = System.Drawing.Color.Silver
        Me.pnlDispDed10.Controls.Add(Me.lblDispDeductionPoints10)
        Me.pnlDispDed10.Controls.Add(Me.lblDispCriteria10)
        Me.pnlDispDed10.Location = New System.Drawing.Point(17, 501)
        Me.pnlDispDed10.Name = "pnlDispDed10"
        Me.pnlDispDed10.Size = New System.Drawing.Size(485, 48)
        Me.pnlDispDed10.TabIndex = 71
        '
        'lblDispDeductionPoints10
        '
        Me.lblDispDeductionPoints10.BackColor = System.Drawing.Color.DimGray
        Me.lblDispDeductionPoints10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblDispDeductionPoints10.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDispDeductionPoints10.ForeColor = System.Drawing.Color.White
        Me.lblDispDeductionPoints10.Location = New System.Drawing.Point(408, 4)
        Me.lblDispDeductionPoints10.Name = "lblDispDeductionPoints10"
        Me.lblDispDeductionPoints10.Size = New System.Drawing.Size(72, 40)
        Me.lblDispDeductionPoints10.TabIndex = 52
        Me.lblDispDeductionPoints10.Tag = "2"
        Me.lblDispDeductionPoints10.Text = "99.9"
        Me.lblDispDeductionPoints10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblDispCriteria10
        '
        Me.lblDispCriteria10.BackColor = System.Drawing.Color.DimGray
        Me.lblDispCriteria10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblDispCriteria10.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDispCriteria10.ForeColor = System.Drawing.Color.White
        Me.lblDispCriteria10.Location = New System.Drawing.Point(4, 4)
        Me.lblDispCriteria10.Name = "lblDispCriteria10"
        Me.lblDispCriteria10.Size = New System.Drawing.Size(400, 40)
        Me.lblDispCriteria10.TabIndex = 2
        Me.lblDispCriteria10.Tag = "2"
        Me.lblDispCriteria10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlSendBase
        '
        Me.pnlSendBase.BackColor = System.Drawing.Color.Black
        Me.pnlSendBase.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnlSendBase.Controls.Add(Me.btnSend)
        Me.pnlSendBase.Location = New System.Drawing.Point(1082, 552)
        Me.pnlSendBase.Name = "pnlSendBase"
        Me.pnlSendBase.Size = New System.Drawing.Size(129, 92)
        Me.pnlSendBase.TabIndex = 72
        '
        'btnSend
        '
        Me.btnSend.BackColor = System.Drawing.Color.Blue
        Me.btnSend.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSend.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSend.ForeColor = System.Drawing.Color.White
        Me.btnSend.Location = New System.Drawing.Point(5, 5)
        Me.btnSend.Name = "btnSend"
        Me.btnSend.Size = New System.Drawing.Size(115, 79)
        Me.btnSend.TabIndex = 0
        Me.btnSend.Text = "SEND"
        Me.btnSend.UseVisualStyleBackColor = False
        '
        'timUpdateDeduction
        '
        Me.timUpdateDeduction.Interval = 300
        '
        'lblLockMessage
        '
        Me.lblLockMessage.BackColor = System.Drawing.Color.Red
        Me.lblLockMessage.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblLockMessage.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLockMessage.ForeColor = System.Drawing.Color.White
        Me.lblLockMessage.Location = New System.Drawing.Point(442, 8)
        Me.lblLockMessage.Name = "lblLockMessage"
        Me.lblLockMessage.Size = New System.Drawing.Size(400, 29)
        Me.lblLockMessage.TabIndex = 297
        Me.lblLockMessage.Text = "Calculation is done. Your screen is locked."
        Me.lblLockMessage.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblLockMessage.Visible = False
        '
        'btnHelp
        '
        Me.btnHelp.BackColor = System.Drawing.Color.Black
        Me.btnHelp.Enabled = False
        Me.btnHelp.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnHelp.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnHelp.ForeColor = System.Drawing.Color.White
        Me.btnHelp.Location = New System.Drawing.Point(1220, 552)
        Me.btnHelp.Name = "btnHelp"
        Me.btnHelp.Size = New System.Drawing.Size(38, 92)
        Me.btnHelp.TabIndex = 307
        Me.btnHelp.Text = "H" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "E" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "L" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "P"
        Me.btnHelp.UseVisualStyleBackColor = False
        '
        'frmMainDed
        '
        Me.AllowDrop = True
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1280, 720)
        Me.Controls.Add(Me.btnHelp)
        Me.Controls.Add(Me.lblLockMessage)
        Me.Controls.Add(Me.pnlSendBase)
        Me.Controls.Add(Me.pnlDispDed10)
        Me.Controls.Add(Me.pnlDispDed9)
        Me.Controls.Add(Me.pnlDispDed8)
        Me.Controls.Add(Me.pnlDispDed7)
        Me.Controls.Add(Me.pnlDispDed6)
        Me.Controls.Add(Me.pnlDispDed5)
        Me.Controls.Add(Me.pnlDispDed4)
        Me.Controls.Add(Me.pnlDispDed3)
        Me.Controls.Add(Me.pnlDispDed2)
        Me.Controls.Add(Me.pnlDispDed1)
        Me.Controls.Add(Me.btnMainPage)
        Me.Controls.Add(Me.pnlMessage)
        Me.Controls.Add(Me.pnlDed10)
        Me.Controls.Add(Me.pnlDed9)
        Me.Controls.Add(Me.pnlDed8)
        Me.Controls.Add(Me.pnlDed7)
        Me.Controls.Add(Me.pnlDed6)
        Me.Controls.Add(Me.pnlDed5)
        Me.Controls.Add(Me.pnlDed4)
        Me.Controls.Add(Me.pnlDed3)
        Me.Controls.Add(Me.pnlDed2)
        Me.Controls.Add(Me.pnlDed1)
        Me.Controls.Add(Me.lblCriteria)
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmMainDed"
        Me.Text = "frmMain"
        Me.pnlDed1.ResumeLayout(False)
        Me.pnlDed2.ResumeLayout(False)
        Me.pnlDed4.ResumeLayout(False)
        Me.pnlDed3.ResumeLayout(False)
        Me.pnlDed6.ResumeLayout(False)
        Me.pnlDed5.ResumeLayout(False)
        Me.pnlDed7.ResumeLayout(False)
        Me.pnlDed8.ResumeLayout(False)
        Me.pnlDed10.ResumeLayout(False)
        Me.pnlDed9.ResumeLayout(False)
        Me.pnlMessage.ResumeLayout(False)
        Me.pnlDispDed3.ResumeLayout(False)
        Me.pnlDispDed2.ResumeLayout(False)
        Me.pnlDispDed1.ResumeLayout(False)
        Me.pnlDispDed5.ResumeLayout(False)
        Me.pnlDispDed4.ResumeLayout(False)
        Me.pnlDispDed7.ResumeLayout(False)
        Me.pnlDispDed6.ResumeLayout(False)
        Me.pnlDispDed9.ResumeLayout(False)
        Me.pnlDispDed8.ResumeLayout(False)
        Me.pnlDispDed10.ResumeLayout(False)
        Me.pnlSendBase.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblCriteria As System.Windows.Forms.Label
    Friend WithEvents lblCriteria1 As System.Windows.Forms.Label
    Friend WithEvents btnClear1 As System.Windows.Forms.Button
    Friend WithEvents btnDecimal1 As System.Windows.Forms.Button
    Friend WithEvents pnlDed7 As System.Windows.Forms.Panel
    Friend WithEvents lblDeductionPoints7 As System.Windows.Forms.Label
    Friend WithEvents lblCriteria7 As System.Windows.Forms.Label
    Friend WithEvents btnClear7 As System.Windows.Forms.Button
    Friend WithEvents btnDecimal7 As System.Windows.Forms.Button
    Friend WithEvents pnlDed6 As System.Windows.Forms.Panel
    Friend WithEvents lblDeductionPoints6 As System.Windows.Forms.Label
    Friend WithEvents lblCriteria6 As System.Windows.Forms.Label
    Friend WithEvents btnClear6 As System.Windows.Forms.Button
    Friend WithEvents btnDecimal6 As System.Windows.Forms.Button
    Friend WithEvents pnlDed5 As System.Windows.Forms.Panel
    Friend WithEvents lblDeductionPoints5 As System.Windows.Forms.Label
    Friend WithEvents lblCriteria5 As System.Windows.Forms.Label
    Friend WithEvents btnClear5 As System.Windows.Forms.Button
    Friend WithEvents btnDecimal5 As System.Windows.Forms.Button
    Friend WithEvents pnlDed4 As System.Windows.Forms.Panel
    Friend WithEvents lblDeductionPoints4 As System.Windows.Forms.Label
    Friend WithEvents lblCriteria4 As System.Windows.Forms.Label
    Friend WithEvents btnClear4 As System.Windows.Forms.Button
    Friend WithEvents btnDecimal4 As System.Windows.Forms.Button
    Friend WithEvents pnlDed3 As System.Windows.Forms.Panel
    Friend WithEvents lblDeductionPoints3 As System.Windows.Forms.Label
    Friend WithEvents lblCriteria3 As System.Windows.Forms.Label
    Friend WithEvents btnClear3 As System.Windows.Forms.Button
    Friend WithEvents btnDecimal3 As System.Windows.Forms.Button
    Friend WithEvents pnlDed2 As System.Windows.Forms.Panel
    Friend WithEvents lblDeductionPoints2 As System.Windows.Forms.Label
    Friend WithEvents lblCriteria2 As System.Windows.Forms.Label
    Friend WithEvents btnClear2 As System.Windows.Forms.Button
    Friend WithEvents btnDecimal2 As System.Windows.Forms.Button
    Friend WithEvents pnlDed1 As System.Windows.Forms.Panel
    Friend WithEvents lblDeductionPoints1 As System.Windows.Forms.Label
    Friend WithEvents pnlDed8 As System.Windows.Forms.Panel
    Friend WithEvents lblDeductionPoints8 As System.Windows.Forms.Label
    Friend WithEvents lblCriteria8 As System.Windows.Forms.Label
    Friend WithEvents btnClear8 As System.Windows.Forms.Button
    Friend WithEvents btnDecimal8 As System.Windows.Forms.Button
    Friend WithEvents pnlDed10 As System.Windows.Forms.Panel
    Friend WithEvents lblDeductionPoints10 As System.Windows.Forms.Label
    Friend WithEvents lblCriteria10 As System.Windows.Forms.Label
    Friend WithEvents btnClear10 As System.Windows.Forms.Button
    Friend WithEvents btnDecimal10 As System.Windows.Forms.Button
    Friend WithEvents pnlDed9 As System.Windows.Forms.Panel
    Friend WithEvents lblDeductionPoints9 As System.Windows.Forms.Label
    Friend WithEvents lblCriteria9 As System.Windows.Forms.Label
    Friend WithEvents btnClear9 As System.Windows.Forms.Button
    Friend WithEvents btnDecimal9 As System.Windows.Forms.Button
    Friend WithEvents pnlMessage As System.Windows.Forms.Panel
    Friend WithEvents lblMessage As System.Windows.Forms.Label
    Friend WithEvents btnMainPage As System.Windows.Forms.Button
    Friend WithEvents pnlDispDed3 As System.Windows.Forms.Panel
    Friend WithEvents lblDispDeductionPoints3 As System.Windows.Forms.Label
    Friend WithEvents lblDispCriteria3 As System.Windows.Forms.Label
    Friend WithEvents pnlDispDed2 As System.Windows.Forms.Panel
    Friend WithEvents lblDispDeductionPoints2 As System.Windows.Forms.Label
    Friend WithEvents lblDispCriteria2 As System.Windows.Forms.Label
    Friend WithEvents pnlDispDed1 As System.Windows.Forms.Panel
    Friend WithEvents lblDispDeductionPoints1 As System.Windows.Forms.Label
    Friend WithEvents lblDispCriteria1 As System.Windows.Forms.Label
    Friend WithEvents pnlDispDed10 As System.Windows.Forms.Panel
    Friend WithEvents lblDispDeductionPoints10 As System.Windows.Forms.Label
    Friend WithEvents lblDispCriteria10 As System.Windows.Forms.Label
    Friend WithEvents pnlDispDed9 As System.Windows.Forms.Panel
    Friend WithEvents lblDispDeductionPoints9 As System.Windows.Forms.Label
    Friend WithEvents lblDispCriteria9 As System.Windows.Forms.Label
    Friend WithEvents pnlDispDed8 As System.Windows.Forms.Panel
    Friend WithEvents lblDispDeductionPoints8 As System.Windows.Forms.Label
    Friend WithEvents lblDispCriteria8 As System.Windows.Forms.Label
    Friend WithEvents pnlDispDed7 As System.Windows.Forms.Panel
    Friend WithEvents lblDispDeductionPoints7 As System.Windows.Forms.Label
    Friend WithEvents lblDispCriteria7 As System.Windows.Forms.Label
    Friend WithEvents pnlDispDed6 As System.Windows.Forms.Panel
    Friend WithEvents lblDispDeductionPoints6 As System.Windows.Forms.Label
    Friend WithEvents lblDispCriteria6 As System.Windows.Forms.Label
    Friend WithEvents pnlDispDed5 As System.Windows.Forms.Panel
    Friend WithEvents lblDispDeductionPoints5 As System.Windows.Forms.Label
    Friend WithEvents lblDispCriteria5 As System.Windows.Forms.Label
    Friend WithEvents pnlDispDed4 As System.Windows.Forms.Panel
    Friend WithEvents lblDispDeductionPoints4 As System.Windows.Forms.Label
    Friend WithEvents lblDispCriteria4 As System.Windows.Forms.Label
    Friend WithEvents pnlSendBase As System.Windows.Forms.Panel
    Friend WithEvents btnSend As System.Windows.Forms.Button
    Friend WithEvents timUpdateDeduction As System.Windows.Forms.Timer
    Friend WithEvents lblLockMessage As System.Windows.Forms.Label
    Friend WithEvents btnHelp As System.Windows.Forms.Button
End Class
