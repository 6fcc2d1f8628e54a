<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMainPatternDance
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMainPatternDance))
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.GcResize = New GrapeCity.Win.Components.GcResize(Me.components)
        Me.lblPatternDanceTitle = New System.Windows.Forms.Label()
        Me.pnlKP4 = New System.Windows.Forms.Panel()
        Me.btnKP4_Y = New System.Windows.Forms.Button()
        Me.btnKP4_T = New System.Windows.Forms.Button()
        Me.btnKP4_N = New System.Windows.Forms.Button()
        Me.btnKP4 = New System.Windows.Forms.Button()
        Me.pnlKP3 = New System.Windows.Forms.Panel()
        Me.btnKP3_Y = New System.Windows.Forms.Button()
        Me.btnKP3_T = New System.Windows.Forms.Button()
        Me.btnKP3_N = New System.Windows.Forms.Button()
        Me.btnKP3 = New System.Windows.Forms.Button()
        Me.pnlKP2 = New System.Windows.Forms.Panel()
        Me.btnKP2_Y = New System.Windows.Forms.Button()
        Me.btnKP2_T = New System.Windows.Forms.Button()
        Me.btnKP2_N = New System.Windows.Forms.Button()
        Me.btnKP2 = New System.Windows.Forms.Button()
        Me.pnlKP1 = New System.Windows.Forms.Panel()
        Me.btnKP1_Y = New System.Windows.Forms.Button()
        Me.btnKP1_T = New System.Windows.Forms.Button()
        Me.btnKP1_N = New System.Windows.Forms.Button()
        Me.btnKP1 = New System.Windows.Forms.Button()
        Me.pnlSq1 = New System.Windows.Forms.Panel()
        Me.btnSq1_B = New System.Windows.Forms.Button()
        Me.btnSq1_4 = New System.Windows.Forms.Button()
        Me.btnSq1_3 = New System.Windows.Forms.Button()
        Me.btnSq1_2 = New System.Windows.Forms.Button()
        Me.btnSq1_1 = New System.Windows.Forms.Button()
        Me.btnSq1 = New System.Windows.Forms.Button()
        Me.pnlSq2 = New System.Windows.Forms.Panel()
        Me.btnSq2_B = New System.Windows.Forms.Button()
        Me.btnSq2_4 = New System.Windows.Forms.Button()
        Me.btnSq2_3 = New System.Windows.Forms.Button()
        Me.btnSq2_2 = New System.Windows.Forms.Button()
        Me.btnSq2_1 = New System.Windows.Forms.Button()
        Me.btnSq2 = New System.Windows.Forms.Button()
        Me.pnlSq3 = New System.Windows.Forms.Panel()
        Me.btnSq3_B = New System.Windows.Forms.Button()
        Me.btnSq3_4 = New System.Windows.Forms.Button()
        Me.btnSq3_3 = New System.Windows.Forms.Button()
        Me.btnSq3_2 = New System.Windows.Forms.Button()
        Me.btnSq3_1 = New System.Windows.Forms.Button()
        Me.btnSq3 = New System.Windows.Forms.Button()
        Me.pnlSq4 = New System.Windows.Forms.Panel()
        Me.btnSq4_B = New System.Windows.Forms.Button()
        Me.btnSq4_4 = New System.Windows.Forms.Button()
        Me.btnSq4_3 = New System.Windows.Forms.Button()
        Me.btnSq4_2 = New System.Windows.Forms.Button()
        Me.btnSq4_1 = New System.Windows.Forms.Button()
        Me.btnSq4 = New System.Windows.Forms.Button()
        Me.pnlSq5 = New System.Windows.Forms.Panel()
        Me.btnSq5_B = New System.Windows.Forms.Button()
        Me.btnSq5_4 = New System.Windows.Forms.Button()
        Me.btnSq5_3 = New System.Windows.Forms.Button()
        Me.btnSq5_2 = New System.Windows.Forms.Button()
        Me.btnSq5_1 = New System.Windows.Forms.Button()
        Me.btnSq5 = New System.Windows.Forms.Button()
        Me.pnlSq6 = New System.Windows.Forms.Panel()
        Me.btnSq6_B = New System.Windows.Forms.Button()
        Me.btnSq6_4 = New System.Windows.Forms.Button()
        Me.btnSq6_3 = New System.Windows.Forms.Button()
        Me.btnSq6_2 = New System.Windows.Forms.Button()
        Me.btnSq6_1 = New System.Windows.Forms.Button()
        Me.btnSq6 = New System.Windows.Forms.Button()
        CType(Me.GcResize, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlKP4.SuspendLayout()
        Me.pnlKP3.SuspendLayout()
        Me.pnlKP2.SuspendLayout()
        Me.pnlKP1.SuspendLayout()
        Me.pnlSq1.SuspendLayout()
        Me.pnlSq2.SuspendLayout()
        Me.pnlSq3.SuspendLayout()
        Me.pnlSq4.SuspendLayout()
        Me.pnlSq5.SuspendLayout()
        Me.pnlSq6.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Navy
        Me.Label14.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label14.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.White
        Me.Label14.Location = New System.Drawing.Point(888, 12)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(84, 40)
        Me.Label14.TabIndex = 15
        Me.Label14.Text = "P 10:00"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.Navy
        Me.Label15.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label15.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Silver
        Me.Label15.Location = New System.Drawing.Point(980, 12)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(72, 40)
        Me.Label15.TabIndex = 16
        Me.Label15.Text = "Time"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.Navy
        Me.Label16.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label16.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Silver
        Me.Label16.Location = New System.Drawing.Point(1052, 12)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(84, 40)
        Me.Label16.TabIndex = 17
        Me.Label16.Text = "23:59"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GcResize
        '
        Me.GcResize.MinimumFactor = 0.3R
        Me.GcResize.Target = Me
        '
        'lblPatternDanceTitle
        '
        Me.lblPatternDanceTitle.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblPatternDanceTitle.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPatternDanceTitle.ForeColor = System.Drawing.Color.White
        Me.lblPatternDanceTitle.Location = New System.Drawing.Point(16, 8)
        Me.lblPatternDanceTitle.Name = "lblPatternDanceTitle"
        Me.lblPatternDanceTitle.Size = New System.Drawing.Size(684, 36)
        Me.lblPatternDanceTitle.TabIndex = 65
        Me.lblPatternDanceTitle.Text = "PATTERN DANCE TITLE"
        Me.lblPatternDanceTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnlKP4
        '
        Me.pnlKP4.BackColor = System.Drawing.Color.DeepSkyBlue
        Me.pnlKP4.Controls.Add(Me.btnKP4_Y)
        Me.pnlKP4.Controls.Add(Me.btnKP4_T)
        Me.pnlKP4.Controls.Add(Me.btnKP4_N)
        Me.pnlKP4.Controls.Add(Me.btnKP4)
        Me.pnlKP4.Location = New System.Drawing.Point(16, 516)
        Me.pnlKP4.Name = "pnlKP4"
        Me.pnlKP4.Size = New System.Drawing.Size(684, 44)
        Me.pnlKP4.TabIndex = 75
        '
        'btnKP4_Y
        '
        Me.btnKP4_Y.BackColor = System.Drawing.Color.Silver
        Me.btnKP4_Y.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnKP4_Y.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnKP4_Y.ForeColor = System.Drawing.Color.Black
        Me.btnKP4_Y.Location = New System.Drawing.Point(384, 4)
        Me.btnKP4_Y.Name = "btnKP4_Y"
        Me.btnKP4_Y.Size = New System.Drawing.Size(80, 36)
        Me.btnKP4_Y.TabIndex = 46
        Me.btnKP4_Y.Tag = "Y"
        Me.btnKP4_Y.Text = "Yes"
        Me.btnKP4_Y.UseVisualStyleBackColor = False
        '
        'btnKP4_T
        '
        Me.btnKP4_T.BackColor = System.Drawing.Color.Silver
        Me.btnKP4_T.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnKP4_T.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnKP4_T.ForeColor = System.Drawing.Color.Black
        Me.btnKP4_T.Location = New System.Drawing.Point(588, 4)
        Me.btnKP4_T.Name = "btnKP4_T"
        Me.btnKP4_T.Size = New System.Drawing.Size(80, 36)
        Me.btnKP4_T.TabIndex = 43
        Me.btnKP4_T.Tag = "T"
        Me.btnKP4_T.Text = "T"
        Me.btnKP4_T.UseVisualStyleBackColor = False
        '
        'btnKP4_N
        '
        Me.btnKP4_N.BackColor = System.Drawing.Color.Silver
        Me.btnKP4_N.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnKP4_N.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnKP4_N.ForeColor = System.Drawing.Color.Black
        Me.btnKP4_N.Location = New System.Drawing.Point(484, 4)
        Me.btnKP4_N.Name = "btnKP4_N"
        Me.btnKP4_N.Size = New System.Drawing.Size(80, 36)
        Me.btnKP4_N.TabIndex = 42
        Me.btnKP4_N.Tag = "N"
        Me.btnKP4_N.Text = "No"
        Me.btnKP4_N.UseVisualStyleBackColor = False
        '
        'btnKP4
        '
        Me.btnKP4.BackColor = System.Drawing.Color.Black
        Me.btnKP4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnKP4.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnKP4.ForeColor = System.Drawing.Color.White
        Me.btnKP4.Location = New System.Drawing.Point(8, 4)
        Me.btnKP4.Name = "btnKP4"
        Me.btnKP4.Size = New System.Drawing.Size(332, 36)
        Me.btnKP4.TabIndex = 40
        Me.btnKP4.Tag = ""
        Me.btnKP4.Text = "KEYPOINT 4"
        Me.btnKP4.UseVisualStyleBackColor = False
        '
        'pnlKP3
        '
        Me.pnlKP3.BackColor = System.Drawing.Color.SteelBlue
        Me.pnlKP3.Controls.Add(Me.btnKP3_Y)
        Me.pnlKP3.Controls.Add(Me.btnKP3_T)
        Me.pnlKP3.Controls.Add(Me.btnKP3_N)
        Me.pnlKP3.Controls.Add(Me.btnKP3)
        Me.pnlKP3.Location = New System.Drawing.Point(16, 468)
        Me.pnlKP3.Name = "pnlKP3"
        Me.pnlKP3.Size = New System.Drawing.Size(684, 44)
        Me.pnlKP3.TabIndex = 74
        '
        'btnKP3_Y
        '
        Me.btnKP3_Y.BackColor = System.Drawing.Color.Silver
        Me.btnKP3_Y.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnKP3_Y.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnKP3_Y.ForeColor = System.Drawing.Color.Black
        Me.btnKP3_Y.Location = New System.Drawing.Point(384, 4)
        Me.btnKP3_Y.Name = "btnKP3_Y"
        Me.btnKP3_Y.Size = New System.Drawing.Size(80, 36)
        Me.btnKP3_Y.TabIndex = 46
        Me.btnKP3_Y.Tag = "Y"
        Me.btnKP3_Y.Text = "Yes"
        Me.btnKP3_Y.UseVisualStyleBackColor = False
        '
        'btnKP3_T
        '
        Me.btnKP3_T.BackColor = System.Drawing.Color.Silver
        Me.btnKP3_T.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnKP3_T.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnKP3_T.ForeColor = System.Drawing.Color.Black
        Me.btnKP3_T.Location = New System.Drawing.Point(588, 4)
        Me.btnKP3_T.Name = "btnKP3_T"
        Me.btnKP3_T.Size = New System.Drawing.Size(80, 36)
        Me.btnKP3_T.TabIndex = 43
        Me.btnKP3_T.Tag = "T"
        Me.btnKP3_T.Text = "T"
        Me.btnKP3_T.UseVisualStyleBackColor = False
        '
        'btnKP3_N
        '
        Me.btnKP3_N.BackColor = System.Drawing.Color.Silver
        Me.btnKP3_N.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnKP3_N.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnKP3_N.ForeColor = System.Drawing.Color.Black
        Me.btnKP3_N.Location = New System.Drawing.Point(484, 4)
        Me.btnKP3_N.Name = "btnKP3_N"
        Me.btnKP3_N.Size = New System.Drawing.Size(80, 36)
        Me.btnKP3_N.TabIndex = 42
        Me.btnKP3_N.Tag = "N"
        Me.btnKP3_N.Text = "No"
        Me.btnKP3_N.UseVisualStyleBackColor = False
        '
        'btnKP3
        '
        Me.btnKP3.BackColor = System.Drawing.Color.Black
        Me.btnKP3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnKP3.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnKP3.ForeColor = System.Drawing.Color.White
        Me.btnKP3.Location = New System.Drawing.Point(8, 4)
        Me.btnKP3.Name = "btnKP3"
        Me.btnKP3.Size = New System.Drawing.Size(332, 36)
        Me.btnKP3.TabIndex = 40
        Me.btnKP3.Tag = ""
        Me.btnKP3.Text = "KEYPOINT 3"
        Me.btnKP3.UseVisualStyleBackColor = False
        '
        'pnlKP2
        '
        Me.pnlKP2.BackColor = System.Drawing.Color.DeepSkyBlue
        Me.pnlKP2.Controls.Add(Me.btnKP2_Y)
        Me.pnlKP2.Controls.Add(Me.btnKP2_T)
        Me.pnlKP2.Controls.Add(Me.btnKP2_N)
        Me.pnlKP2.Controls.Add(Me.btnKP2)
        Me.pnlKP2.Location = New System.Drawing.Point(16, 420)
        Me.pnlKP2.Name = "pnlKP2"
        Me.pnlKP2.Size = New System.Drawing.Size(684, 44)
        Me.pnlKP2.TabIndex = 73
        '
        'btnKP2_Y
        '
        Me.btnKP2_Y.BackColor = System.Drawing.Color.Silver
        Me.btnKP2_Y.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnKP2_Y.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnKP2_Y.ForeColor = System.Drawing.Color.Black
        Me.btnKP2_Y.Location = New System.Drawing.Point(384, 4)
        Me.btnKP2_Y.Name = "btnKP2_Y"
        Me.btnKP2_Y.Size = New System.Drawing.Size(80, 36)
        Me.btnKP2_Y.TabIndex = 46
        Me.btnKP2_Y.Tag = "Y"
        Me.btnKP2_Y.Text = "Yes"
        Me.btnKP2_Y.UseVisualStyleBackColor = False
        '
        'btnKP2_T
        '
        Me.btnKP2_T.BackColor = System.Drawing.Color.Silver
        Me.btnKP2_T.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnKP2_T.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnKP2_T.ForeColor = System.Drawing.Color.Black
        Me.btnKP2_T.Location = New System.Drawing.Point(588, 4)
        Me.btnKP2_T.Name = "btnKP2_T"
        Me.btnKP2_T.Size = New System.Drawing.Size(80, 36)
        Me.btnKP2_T.TabIndex = 43
        Me.btnKP2_T.Tag = "T"
        Me.btnKP2_T.Text = "T"
        Me.btnKP2_T.UseVisualStyleBackColor = False
        '
        'btnKP2_N
        '
        Me.btnKP2_N.BackColor = System.Drawing.Color.Silver
        Me.btnKP2_N.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnKP2_N.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnKP2_N.ForeColor = System.Drawing.Color.Black
        Me.btnKP2_N.Location = New System.Drawing.Point(484, 4)
        Me.btnKP2_N.Name = "btnKP2_N"
        Me.btnKP2_N.Size = New System.Drawing.Size(80, 36)
        Me.btnKP2_N.TabIndex = 42
        Me.btnKP2_N.Tag = "N"
        Me.btnKP2_N.Text = "No"
        Me.btnKP2_N.UseVisualStyleBackColor = False
        '
        'btnKP2
        '
        Me.btnKP2.BackColor = System.Drawing.Color.Black
        Me.btnKP2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnKP2.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnKP2.ForeColor = System.Drawing.Color.White
        Me.btnKP2.Location = New System.Drawing.Point(8, 4)
        Me.btnKP2.Name = "btnKP2"
        Me.btnKP2.Size = New System.Drawing.Size(332, 36)
        Me.btnKP2.TabIndex = 40
        Me.btnKP2.Tag = ""
        Me.btnKP2.Text = "KEYPOINT 2"
        Me.btnKP2.UseVisualStyleBackColor = False
        '
        'pnlKP1
        '
        Me.pnlKP1.BackColor = System.Drawing.Color.SteelBlue
        Me.pnlKP1.Controls.Add(Me.btnKP1_Y)
        Me.pnlKP1.Controls.Add(Me.btnKP1_T)
        Me.pnlKP1.Controls.Add(Me.btnKP1_N)
        Me.pnlKP1.Controls.Add(Me.btnKP1)
        Me.pnlKP1.Location = New System.Drawing.Point(16, 372)
        Me.pnlKP1.Name = "pnlKP1"
        Me.pnlKP1.Size = New System.Drawing.Size(684, 44)
        Me.pnlKP1.TabIndex = 72
        '
        'btnKP1_Y
        '
        Me.btnKP1_Y.BackColor = System.Drawing.Color.Silver
        Me.btnKP1_Y.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnKP1_Y.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnKP1_Y.ForeColor = System.Drawing.Color.Black
        Me.btnKP1_Y.Location = New System.Drawing.Point(384, 4)
        Me.btnKP1_Y.Name = "btnKP1_Y"
        Me.btnKP1_Y.Size = New System.Drawing.Size(80, 36)
        Me.btnKP1_Y.TabIndex = 46
        Me.btnKP1_Y.Tag = "Y"
        Me.btnKP1_Y.Text = "Yes"
        Me.btnKP1_Y.UseVisualStyleBackColor = False
        '
        'btnKP1_T
        '
        Me.btnKP1_T.BackColor = System.Drawing.Color.Silver
        Me.btnKP1_T.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnKP1_T.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnKP1_T.ForeColor = System.Drawing.Color.Black
        Me.btnKP1_T.Location = New System.Drawing.Point(588, 4)
        Me.btnKP1_T.Name = "btnKP1_T"
        Me.btnKP1_T.Size = New System.Drawing.Size(80, 36)
        Me.btnKP1_T.TabIndex = 43
        Me.btnKP1_T.Tag = "T"
        Me.btnKP1_T.Text = "T"
        Me.btnKP1_T.UseVisualStyleBackColor = False
        '
        'btnKP1_N
        '
        Me.btnKP1_N.BackColor = System.Drawing.Color.Silver
        Me.btnKP1_N.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnKP1_N.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnKP1_N.ForeColor = System.Drawing.Color.Black
        Me.btnKP1_N.Location = New System.Drawing.Point(484, 4)
        Me.btnKP1_N.Name = "btnKP1_N"
        Me.btnKP1_N.Size = New System.Drawing.Size(80, 36)
        Me.btnKP1_N.TabIndex = 42
        Me.btnKP1_N.Tag = "N"
        Me.btnKP1_N.Text = "No"
        Me.btnKP1_N.UseVisualStyleBackColor = False
        '
        'btnKP1
        '
        Me.btnKP1.BackColor = System.Drawing.Color.Black
        Me.btnKP1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnKP1.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnKP1.ForeColor = System.Drawing.Color.White
        Me.btnKP1.Location = New System.Drawing.Point(8, 4)
        Me.btnKP1.Name = "btnKP1"
        Me.btnKP1.Size = New System.Drawing.Size(332, 36)
        Me.btnKP1.TabIndex = 40
        Me.btnKP1.Tag = ""
        Me.btnKP1.Text = "KEYPOINT 1"
        Me.btnKP1.UseVisualStyleBackColor = False
        '
        'pnlSq1
        '
        Me.pnlSq1.BackColor = System.Drawing.Color.White
        Me.pnlSq1.Controls.Add(Me.btnSq1_B)
        Me.pnlSq1.Controls.Add(Me.btnSq1_4)
        Me.pnlSq1.Controls.Add(Me.btnSq1_3)
        Me.pnlSq1.Controls.Add(Me.btnSq1_2)
        Me.pnlSq1.Controls.Add(Me.btnSq1_1)
        Me.pnlSq1.Controls.Add(Me.btnSq1)
        Me.pnlSq1.Location = New System.Drawing.Point(16, 52)
        Me.pnlSq1.Name = "pnlSq1"
        Me.pnlSq1.Size = New System.Drawing.Size(684, 48)
        Me.pnlSq1.TabIndex = 76
        '
        'btnSq1_B
        '
        Me.btnSq1_B.BackColor = System.Drawing.Color.OliveDrab
        Me.btnSq1_B.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSq1_B.Font = New System.Drawing.Font("游ゴシック", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnSq1_B.ForeColor = System.Drawing.Color.White
        Me.btnSq1_B.Location = New System.Drawing.Point(348, 4)
        Me.btnSq1_B.Name = "btnSq1_B"
        Me.btnSq1_B.Size = New System.Drawing.Size(60, 40)
        Me.btnSq1_B.TabIndex = 46
        Me.btnSq1_B.Tag = "B"
        Me.btnSq1_B.Text = "B"
        Me.btnSq1_B.UseVisualStyleBackColor = False
        '
        'btnSq1_4
        '
        Me.btnSq1_4.BackColor = System.Drawing.Color.DarkGreen
        Me.btnSq1_4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSq1_4.Font = New System.Drawing.Font("游ゴシック", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnSq1_4.ForeColor = System.Drawing.Color.White
        Me.btnSq1_4.Location = New System.Drawing.Point(620, 4)
        Me.btnSq1_4.Name = "btnSq1_4"
        Me.btnSq1_4.Size = New System.Drawing.Size(60, 40)
        Me.btnSq1_4.TabIndex = 45
        Me.btnSq1_4.Tag = "4"
        Me.btnSq1_4.Text = "4"
        Me.btnSq1_4.UseVisualStyleBackColor = False
        '
        'btnSq1_3
        '
        Me.btnSq1_3.BackColor = System.Drawing.Color.Green
        Me.btnSq1_3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSq1_3.Font = New System.Drawing.Font("游ゴシック", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnSq1_3.ForeColor = System.Drawing.Color.White
        Me.btnSq1_3.Location = New System.Drawing.Point(552, 4)
        Me.btnSq1_3.Name = "btnSq1_3"
        Me.btnSq1_3.Size = New System.Drawing.Size(60, 40)
        Me.btnSq1_3.TabIndex = 44
        Me.btnSq1_3.Tag = "3"
        Me.btnSq1_3.Text = "3"
        Me.btnSq1_3.UseVisualStyleBackColor = False
        '
        'btnSq1_2
        '
        Me.btnSq1_2.BackColor = System.Drawing.Color.ForestGreen
        Me.btnSq1_2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSq1_2.Font = New System.Drawing.Font("游ゴシック", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnSq1_2.ForeColor = System.Drawing.Color.White
        Me.btnSq1_2.Location = New System.Drawing.Point(484, 4)
        Me.btnSq1_2.Name = "btnSq1_2"
        Me.btnSq1_2.Size = New System.Drawing.Size(60, 40)
        Me.btnSq1_2.TabIndex = 43
        Me.btnSq1_2.Tag = "2"
        Me.btnSq1_2.Text = "2"
        Me.btnSq1_2.UseVisualStyleBackColor = False
        '
        'btnSq1_1
        '
        Me.btnSq1_1.BackColor = System.Drawing.Color.ForestGreen
        Me.btnSq1_1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSq1_1.Font = New System.Drawing.Font("游ゴシック", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnSq1_1.ForeColor = System.Drawing.Color.White
        Me.btnSq1_1.Location = New System.Drawing.Point(416, 4)
        Me.btnSq1_1.Name = "btnSq1_1"
        Me.btnSq1_1.Size = New System.Drawing.Size(60, 40)
        Me.btnSq1_1.TabIndex = 42
        Me.btnSq1_1.Tag = "1"
        Me.btnSq1_1.Text = "1"
        Me.btnSq1_1.UseVisualStyleBackColor = False
        '
        'btnSq1
        '
        Me.btnSq1.BackColor = System.Drawing.Color.Black
        Me.btnSq1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSq1.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSq1.ForeColor = System.Drawing.Color.White
        Me.btnSq1.Location = New System.Drawing.Point(8, 4)
        Me.btnSq1.Name = "btnSq1"
        Me.btnSq1.Size = New System.Drawing.Size(332, 40)
        Me.btnSq1.TabIndex = 40
        Me.btnSq1.Tag = ""
        Me.btnSq1.Text = "TANGO ROMANTICA 1"
        Me.btnSq1.UseVisualStyleBackColor = False
        '
        'pnlSq2
        '
        Me.pnlSq2.BackColor = System.Drawing.Color.Silver
        Me.pnlSq2.Controls.Add(Me.btnSq2_B)
        Me.pnlSq2.Controls.Add(Me.btnSq2_4)
        Me.pnlSq2.Controls.Add(Me.btnSq2_3)
        Me.pnlSq2.Controls.Add(Me.btnSq2_2)
        Me.pnlSq2.Controls.Add(Me.btnSq2_1)
        Me.pnlSq2.Controls.Add(Me.btnSq2)
        Me.pnlSq2.Location = New System.Drawing.Point(16, 104)
        Me.pnlSq2.Name = "pnlSq2"
        Me.pnlSq2.Size = New System.Drawing.Size(684, 48)
        Me.pnlSq2.TabIndex = 77
        '
        'btnSq2_B
        '
        Me.btnSq2_B.BackColor = System.Drawing.Color.OliveDrab
        Me.btnSq2_B.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSq2_B.Font = New System.Drawing.Font("游ゴシック", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnSq2_B.ForeColor = System.Drawing.Color.White
        Me.btnSq2_B.Location = New System.Drawing.Point(348, 4)
        Me.btnSq2_B.Name = "btnSq2_B"
        Me.btnSq2_B.Size = New System.Drawing.Size(60, 40)
        Me.btnSq2_B.TabIndex = 46
        Me.btnSq2_B.Tag = "B"
        Me.btnSq2_B.Text = "B"
        Me.btnSq2_B.UseVisualStyleBackColor = False
        '
        'btnSq2_4
        '
        Me.btnSq2_4.BackColor = System.Drawing.Color.DarkGreen
        Me.btnSq2_4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSq2_4.Font = New System.Drawing.Font("游ゴシック", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnSq2_4.ForeColor = System.Drawing.Color.White
        Me.btnSq2_4.Location = New System.Drawing.Point(620, 4)
        Me.btnSq2_4.Name = "btnSq2_4"
        Me.btnSq2_4.Size = New System.Drawing.Size(60, 40)
        Me.btnSq2_4.TabIndex = 45
        Me.btnSq2_4.Tag = "4"
        Me.btnSq2_4.Text = "4"
        Me.btnSq2_4.UseVisualStyleBackColor = False
        '
        'btnSq2_3
        '
        Me.btnSq2_3.BackColor = System.Drawing.Color.Green
        Me.btnSq2_3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSq2_3.Font = New System.Drawing.Font("游ゴシック", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnSq2_3.ForeColor = System.Drawing.Color.White
        Me.btnSq2_3.Location = New System.Drawing.Point(552, 4)
        Me.btnSq2_3.Name = "btnSq2_3"
        Me.btnSq2_3.Size = New System.Drawing.Size(60, 40)
        Me.btnSq2_3.TabIndex = 44
        Me.btnSq2_3.Tag = "3"
        Me.btnSq2_3.Text = "3"
        Me.btnSq2_3.UseVisualStyleBackColor = False
        '
        'btnSq2_2
        '
        Me.btnSq2_2.BackColor = System.Drawing.Color.ForestGreen
        Me.btnSq2_2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSq2_2.Font = New System.Drawing.Font("游ゴシック", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnSq2_2.ForeColor = System.Drawing.Color.White
        Me.btnSq2_2.Location = New System.Drawing.Point(484, 4)
        Me.btnSq2_2.Name = "btnSq2_2"
        Me.btnSq2_2.Size = New System.Drawing.Size(60, 40)
        Me.btnSq2_2.TabIndex = 43
        Me.btnSq2_2.Tag = "2"
        Me.btnSq2_2.Text = "2"
        Me.btnSq2_2.UseVisualStyleBackColor = False
        '
        'btnSq2_1
        '
        Me.btnSq2_1.BackColor = System.Drawing.Color.ForestGreen
        Me.btnSq2_1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSq2_1.Font = New System.Drawing.Font("游ゴシック", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnSq2_1.ForeColor = System.Drawing.Color.White
        Me.btnSq2_1.Location = New System.Drawing.Point(416, 4)
        Me.btnSq2_1.Name = "btnSq2_1"
        Me.btnSq2_1.Size = New System.Drawing.Size(60, 40)
        Me.btnSq2_1.TabIndex = 42
        Me.btnSq2_1.Tag = "1"
        Me.btnSq2_1.Text = "1"
        Me.btnSq2_1.UseVisualStyleBackColor = False
        '
        'btnSq2
        '
        Me.btnSq2.BackColor = System.Drawing.Color.Black
        Me.btnSq2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSq2.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSq2.ForeColor = System.Drawing.Color.White
        Me.btnSq2.Location = New System.Drawing.Point(8, 4)
        Me.btnSq2.Name = "btnSq2"
        Me.btnSq2.Size = New System.Drawing.Size(332, 40)
        Me.btnSq2.TabIndex = 40
        Me.btnSq2.Tag = ""
        Me.btnSq2.Text = "TANGO ROMANTICA 1"
        Me.btnSq2.UseVisualStyleBackColor = False
        '
        'pnlSq3
        '
        Me.pnlSq3.BackColor = System.Drawing.Color.White
        Me.pnlSq3.Controls.Add(Me.btnSq3_B)
        Me.pnlSq3.Controls.Add(Me.btnSq3_4)
        Me.pnlSq3.Controls.Add(Me.btnSq3_3)
        Me.pnlSq3.Controls.Add(Me.btnSq3_2)
        Me.pnlSq3.Controls.Add(Me.btnSq3_1)
        Me.pnlSq3.Controls.Add(Me.btnSq3)
        Me.pnlSq3.Location = New System.Drawing.Point(16, 156)
        Me.pnlSq3.Name = "pnlSq3"
        Me.pnlSq3.Size = New System.Drawing.Size(684, 48)
        Me.pnlSq3.TabIndex = 78
        '
        'btnSq3_B
        '
        Me.btnSq3_B.BackColor = System.Drawing.Color.OliveDrab
        Me.btnSq3_B.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSq3_B.Font = New System.Drawing.Font("游ゴシック", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnSq3_B.ForeColor = System.Drawing.Color.White
        Me.btnSq3_B.Location = New System.Drawing.Point(348, 4)
        Me.btnSq3_B.Name = "btnSq3_B"
        Me.btnSq3_B.Size = New System.Drawing.Size(60, 40)
        Me.btnSq3_B.TabIndex = 46
        Me.btnSq3_B.Tag = "B"
        Me.btnSq3_B.Text = "B"
        Me.btnSq3_B.UseVisualStyleBackColor = False
        '
        'btnSq3_4
        '
        Me.btnSq3_4.BackColor = System.Drawing.Color.DarkGreen
        Me.btnSq3_4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSq3_4.Font = New System.Drawing.Font("游ゴシック", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnSq3_4.ForeColor = System.Drawing.Color.White
        Me.btnSq3_4.Location = New System.Drawing.Point(620, 4)
        Me.btnSq3_4.Name = "btnSq3_4"
        Me.btnSq3_4.Size = New System.Drawing.Size(60, 40)
        Me.btnSq3_4.TabIndex = 45
        Me.btnSq3_4.Tag = "4"
        Me.btnSq3_4.Text = "4"
        Me.btnSq3_4.UseVisualStyleBackColor = False
        '
        'btnSq3_3
        '
        Me.btnSq3_3.BackColor = System.Drawing.Color.Green
        Me.btnSq3_3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSq3_3.Font = New System.Drawing.Font("游ゴシック", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnSq3_3.ForeColor = System.Drawing.Color.White
        Me.btnSq3_3.Location = New System.Drawing.Point(552, 4)
        Me.btnSq3_3.Name = "btnSq3_3"
        Me.btnSq3_3.Size = New System.Drawing.Size(60, 40)
        Me.btnSq3_3.TabIndex = 44
        Me.btnSq3_3.Tag = "3"
        Me.btnSq3_3.Text = "3"
        Me.btnSq3_3.UseVisualStyleBackColor = False
        '
        'btnSq3_2
        '
        Me.btnSq3_2.BackColor = System.Drawing.Color.ForestGreen
        Me.btnSq3_2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSq3_2.Font = New System.Drawing.Font("游ゴシック", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnSq3_2.ForeColor = System.Drawing.Color.White
        Me.btnSq3_2.Location = New System.Drawing.Point(484, 4)
        Me.btnSq3_2.Name = "btnSq3_2"
        Me.btnSq3_2.Size = New System.Drawing.Size(60, 40)
        Me.btnSq3_2.TabIndex = 43
        Me.btnSq3_2.Tag = "2"
        Me.btnSq3_2.Text = "2"
        Me.btnSq3_2.UseVisualStyleBackColor = False
        '
        'btnSq3_1
        '
        Me.btnSq3_1.BackColor = System.Drawing.Color.ForestGreen
        Me.btnSq3_1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSq3_1.Font = New System.Drawing.Font("游ゴシック", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnSq3_1.ForeColor = System.Drawing.Color.White
        Me.btnSq3_1.Location = New System.Drawing.Point(416, 4)
        Me.btnSq3_1.Name = "btnSq3_1"
        Me.btnSq3_1.Size = New System.Drawing.Size(60, 40)
        Me.btnSq3_1.TabIndex = 42
        Me.btnSq3_1.Tag = "1"
        Me.btnSq3_1.Text = "1"
        Me.btnSq3_1.UseVisualStyleBackColor = False
        '
        'btnSq3
        '
        Me.btnSq3.BackColor = System.Drawing.Color.Black
        Me.btnSq3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSq3.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSq3.ForeColor = System.Drawing.Color.White
        Me.btnSq3.Location = New System.Drawing.Point(8, 4)
        Me.btnSq3.Name = "btnSq3"
        Me.btnSq3.Size = New System.Drawing.Size(332, 40)
        Me.btnSq3.TabIndex = 40
        Me.btnSq3.Tag = ""
        Me.btnSq3.Text = "TANGO ROMANTICA 1"
        Me.btnSq3.UseVisualStyleBackColor = False
        '
        'pnlSq4
        '
        Me.pnlSq4.BackColor = System.Drawing.Color.Silver
        Me.pnlSq4.Controls.Add(Me.btnSq4_B)
        Me.pnlSq4.Controls.Add(Me.btnSq4_4)
        Me.pnlSq4.Controls.Add(Me.btnSq4_3)
        Me.pnlSq4.Controls.Add(Me.btnSq4_2)
        Me.pnlSq4.Controls.Add(Me.btnSq4_1)
        Me.pnlSq4.Controls.Add(Me.btnSq4)
        Me.pnlSq4.Location = New System.Drawing.Point(16, 208)
        Me.pnlSq4.Name = "pnlSq4"
        Me.pnlSq4.Size = New System.Drawing.Size(684, 48)
        Me.pnlSq4.TabIndex = 79
        '
        'btnSq4_B
        '
        Me.btnSq4_B.BackColor = System.Drawing.Color.OliveDrab
        Me.btnSq4_B.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSq4_B.Font = New System.Drawing.Font("游ゴシック", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnSq4_B.ForeColor = System.Drawing.Color.White
        Me.btnSq4_B.Location = New System.Drawing.Point(348, 4)
        Me.btnSq4_B.Name = "btnSq4_B"
        Me.btnSq4_B.Size = New System.Drawing.Size(60, 40)
        Me.btnSq4_B.TabIndex = 46
        Me.btnSq4_B.Tag = "B"
        Me.btnSq4_B.Text = "B"
        Me.btnSq4_B.UseVisualStyleBackColor = False
        '
        'btnSq4_4
        '
        Me.btnSq4_4.BackColor = System.Drawing.Color.DarkGreen
        Me.btnSq4_4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSq4_4.Font = New System.Drawing.Font("游ゴシック", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnSq4_4.ForeColor = System.Drawing.Color.White
        Me.btnSq4_4.Location = New System.Drawing.Point(620, 4)
        Me.btnSq4_4.Name = "btnSq4_4"
        Me.btnSq4_4.Size = New System.Drawing.Size(60, 40)
        Me.btnSq4_4.TabIndex = 45
        Me.btnSq4_4.Tag = "4"
        Me.btnSq4_4.Text = "4"
        Me.btnSq4_4.UseVisualStyleBackColor = False
        '
        'btnSq4_3
        '
        Me.btnSq4_3.BackColor = System.Drawing.Color.Green
        Me.btnSq4_3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSq4_3.Font = New System.Drawing.Font("游ゴシック", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnSq4_3.ForeColor = System.Drawing.Color.White
        Me.btnSq4_3.Location = New System.Drawing.Point(552, 4)
        Me.btnSq4_3.Name = "btnSq4_3"
        Me.btnSq4_3.Size = New System.Drawing.Size(60, 40)
        Me.btnSq4_3.TabIndex = 44
        Me.btnSq4_3.Tag = "3"
        Me.btnSq4_3.Text = "3"
        Me.btnSq4_3.UseVisualStyleBackColor = False
        '
        'btnSq4_2
        '
        Me.btnSq4_2.BackColor = System.Drawing.Color.ForestGreen
        Me.btnSq4_2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSq4_2.Font = New System.Drawing.Font("游ゴシック", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnSq4_2.ForeColor = System.Drawing.Color.White
        Me.btnSq4_2.Location = New System.Drawing.Point(484, 4)
        Me.btnSq4_2.Name = "btnSq4_2"
        Me.btnSq4_2.Size = New System.Drawing.Size(60, 40)
        Me.btnSq4_2.TabIndex = 43
        Me.btnSq4_2.Tag = "2"
        Me.btnSq4_2.Text = "2"
        Me.btnSq4_2.UseVisualStyleBackColor = False
        '
        'btnSq4_1
        '
        Me.btnSq4_1.BackColor = System.Drawing.Color.ForestGreen
        Me.btnSq4_1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSq4_1.Font = New System.Drawing.Font("游ゴシック", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnSq4_1.ForeColor = System.Drawing.Color.White
        Me.btnSq4_1.Location = New System.Drawing.Point(416, 4)
        Me.btnSq4_1.Name = "btnSq4_1"
        Me.btnSq4_1.Size = New System.Drawing.Size(60, 40)
        Me.btnSq4_1.TabIndex = 42
        Me.btnSq4_1.Tag = "1"
        Me.btnSq4_1.Text = "1"
        Me.btnSq4_1.UseVisualStyleBackColor = False
        '
        'btnSq4
        '
        Me.btnSq4.BackColor = System.Drawing.Color.Black
        Me.btnSq4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSq4.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSq4.ForeColor = System.Drawing.Color.White
        Me.btnSq4.Location = New System.Drawing.Point(8, 4)
        Me.btnSq4.Name = "btnSq4"
        Me.btnSq4.Size = New System.Drawing.Size(332, 40)
        Me.btnSq4.TabIndex = 40
        Me.btnSq4.Tag = ""
        Me.btnSq4.Text = "TANGO ROMANTICA 1"
        Me.btnSq4.UseVisualStyleBackColor = False
        '
        'pnlSq5
        '
        Me.pnlSq5.BackColor = System.Drawing.Color.White
        Me.pnlSq5.Controls.Add(Me.btnSq5_B)
        Me.pnlSq5.Controls.Add(Me.btnSq5_4)
        Me.pnlSq5.Controls.Add(Me.btnSq5_3)
        Me.pnlSq5.Controls.Add(Me.btnSq5_2)
        Me.pnlSq5.Controls.Add(Me.btnSq5_1)
        Me.pnlSq5.Controls.Add(Me.btnSq5)
        Me.pnlSq5.Location = New System.Drawing.Point(16, 260)
        Me.pnlSq5.Name = "pnlSq5"
        Me.pnlSq5.Size = New System.Drawing.Size(684, 48)
        Me.pnlSq5.TabIndex = 80
        '
        'btnSq5_B
        '
        Me.btnSq5_B.BackColor = System.Drawing.Color.OliveDrab
        Me.btnSq5_B.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSq5_B.Font = New System.Drawing.Font("游ゴシック", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnSq5_B.ForeColor = System.Drawing.Color.White
        Me.btnSq5_B.Location = New System.Drawing.Point(348, 4)
        Me.btnSq5_B.Name = "btnSq5_B"
        Me.btnSq5_B.Size = New System.Drawing.Size(60, 40)
        Me.btnSq5_B.TabIndex = 46
        Me.btnSq5_B.Tag = "B"
        Me.btnSq5_B.Text = "B"
        Me.btnSq5_B.UseVisualStyleBackColor = False
        '
        'btnSq5_4
        '
        Me.btnSq5_4.BackColor = System.Drawing.Color.DarkGreen
        Me.btnSq5_4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSq5_4.Font = New System.Drawing.Font("游ゴシック", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnSq5_4.ForeColor = System.Drawing.Color.White
        Me.btnSq5_4.Location = New System.Drawing.Point(620, 4)
        Me.btnSq5_4.Name = "btnSq5_4"
        Me.btnSq5_4.Size = New System.Drawing.Size(60, 40)
        Me.btnSq5_4.TabIndex = 45
        Me.btnSq5_4.Tag = "4"
        Me.btnSq5_4.Text = "4"
        Me.btnSq5_4.UseVisualStyleBackColor = False
        '
        'btnSq5_3
        '
        Me.btnSq5_3.BackColor = System.Drawing.Color.Green
        Me.btnSq5_3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSq5_3.Font = New System.Drawing.Font("游ゴシック", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnSq5_3.ForeColor = System.Drawing.Color.White
        Me.btnSq5_3.Location = New System.Drawing.Point(552, 4)
        Me.btnSq5_3.Name = "btnSq5_3"
        Me.btnSq5_3.Size = New System.Drawing.Size(60, 40)
        Me.btnSq5_3.TabIndex = 44
        Me.btnSq5_3.Tag = "3"
        Me.btnSq5_3.Text = "3"
        Me.btnSq5_3.UseVisualStyleBackColor = False
        '
        'btnSq5_2
        '
        Me.btnSq5_2.BackColor = System.Drawing.Color.ForestGreen
        Me.btnSq5_2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSq5_2.Font = New System.Drawing.Font("游ゴシック", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnSq5_2.ForeColor = System.Drawing.Color.White
        Me.btnSq5_2.Location = New System.Drawing.Point(484, 4)
        Me.btnSq5_2.Name = "btnSq5_2"
        Me.btnSq5_2.Size = New System.Drawing.Size(60, 40)
        Me.btnSq5_2.TabIndex = 43
        Me.btnSq5_2.Tag = "2"
        Me.btnSq5_2.Text = "2"
        Me.btnSq5_2.UseVisualStyleBackColor = False
        '
        'btnSq5_1
        '
        Me.btnSq5_1.BackColor = System.Drawing.Color.ForestGreen
        Me.btnSq5_1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSq5_1.Font = New System.Drawing.Font("游ゴシック", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnSq5_1.ForeColor = System.Drawing.Color.White
        Me.btnSq5_1.Location = New System.Drawing.Point(416, 4)
        Me.btnSq5_1.Name = "btnSq5_1"
        Me.btnSq5_1.Size = New System.Drawing.Size(60, 40)
        Me.btnSq5_1.TabIndex = 42
        Me.btnSq5_1.Tag = "1"
        Me.btnSq5_1.Text = "1"
        Me.btnSq5_1.UseVisualStyleBackColor = False
        '
        'btnSq5
        '
        Me.btnSq5.BackColor = System.Drawing.Color.Black
        Me.btnSq5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSq5.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSq5.ForeColor = System.Drawing.Color.White
        Me.btnSq5.Location = New System.Drawing.Point(8, 4)
        Me.btnSq5.Name = "btnSq5"
        Me.btnSq5.Size = New System.Drawing.Size(332, 40)
        Me.btnSq5.TabIndex = 40
        Me.btnSq5.Tag = ""
        Me.btnSq5.Text = "TANGO ROMANTICA 1"
        Me.btnSq5.UseVisualStyleBackColor = False
        '
        'pnlSq6
        '
        Me.pnlSq6.BackColor = System.Drawing.Color.Silver
        Me.pnlSq6.Controls.Add(Me.btnSq6_B)
        Me.pnlSq6.Controls.Add(Me.btnSq6_4)
        Me.pnlSq6.Controls.Add(Me.btnSq6_3)
        Me.pnlSq6.Controls.Add(Me.btnSq6_2)
        Me.pnlSq6.Controls.Add(Me.btnSq6_1)
        Me.pnlSq6.Controls.Add(Me.btnSq6)
        Me.pnlSq6.Location = New System.Drawing.Point(16, 312)
        Me.pnlSq6.Name = "pnlSq6"
        Me.pnlSq6.Size = New System.Drawing.Size(684, 48)
        Me.pnlSq6.TabIndex = 81
        '
        'btnSq6_B
        '
        Me.btnSq6_B.BackColor = System.Drawing.Color.OliveDrab
        Me.btnSq6_B.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSq6_B.Font = New System.Drawing.Font("游ゴシック", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnSq6_B.ForeColor = System.Drawing.Color.White
        Me.btnSq6_B.Location = New System.Drawing.Point(348, 4)
        Me.btnSq6_B.Name = "btnSq6_B"
        Me.btnSq6_B.Size = New System.Drawing.Size(60, 40)
        Me.btnSq6_B.TabIndex = 46
        Me.btnSq6_B.Tag = "B"
        Me.btnSq6_B.Text = "B"
        Me.btnSq6_B.UseVisualStyleBackColor = False
        '
        'btnSq6_4
        '
        Me.btnSq6_4.BackColor = System.Drawing.Color.DarkGreen
        Me.btnSq6_4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSq6_4.Font = New System.Drawing.Font("游ゴシック", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnSq6_4.ForeColor = System.Drawing.Color.White
        Me.btnSq6_4.Location = New System.Drawing.Point(620, 4)
        Me.btnSq6_4.Name = "btnSq6_4"
        Me.btnSq6_4.Size = New System.Drawing.Size(60, 40)
        Me.btnSq6_4.TabIndex = 45
        Me.btnSq6_4.Tag = "4"
        Me.btnSq6_4.Text = "4"
        Me.btnSq6_4.UseVisualStyleBackColor = False
        '
        'btnSq6_3
        '
        Me.btnSq6_3.BackColor = System.Drawing.Color.Green
        Me.btnSq6_3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSq6_3.Font = New System.Drawing.Font("游ゴシック", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnSq6_3.ForeColor = System.Drawing.Color.White
        Me.btnSq6_3.Location = New System.Drawing.Point(552, 4)
        Me.btnSq6_3.Name = "btnSq6_3"
        Me.btnSq6_3.Size = New System.Drawing.Size(60, 40)
        Me.btnSq6_3.TabIndex = 44
        Me.btnSq6_3.Tag = "3"
        Me.btnSq6_3.Text = "3"
        Me.btnSq6_3.UseVisualStyleBackColor = False
        '
        'btnSq6_2
        '
        Me.btnSq6_2.BackColor = System.Drawing.Color.ForestGreen
        Me.btnSq6_2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSq6_2.Font = New System.Drawing.Font("游ゴシック", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnSq6_2.ForeColor = System.Drawing.Color.White
        Me.btnSq6_2.Location = New System.Drawing.Point(484, 4)
        Me.btnSq6_2.Name = "btnSq6_2"
        Me.btnSq6_2.Size = New System.Drawing.Size(60, 40)
        Me.btnSq6_2.TabIndex = 43
        Me.btnSq6_2.Tag = "2"
        Me.btnSq6_2.Text = "2"
        Me.btnSq6_2.UseVisualStyleBackColor = False
        '
        'btnSq6_1
        '
        Me.btnSq6_1.BackColor = System.Drawing.Color.ForestGreen
        Me.btnSq6_1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSq6_1.Font = New System.Drawing.Font("游ゴシック", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnSq6_1.ForeColor = System.Drawing.Color.White
        Me.btnSq6_1.Location = New System.Drawing.Point(416, 4)
        Me.btnSq6_1.Name = "btnSq6_1"
        Me.btnSq6_1.Size = New System.Drawing.Size(60, 40)
        Me.btnSq6_1.TabIndex = 42
        Me.btnSq6_1.Tag = "1"
        Me.btnSq6_1.Text = "1"
        Me.btnSq6_1.UseVisualStyleBackColor = False
        '
        'btnSq6
        '
        Me.btnSq6.BackColor = System.Drawing.Color.Black
        Me.btnSq6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSq6.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSq6.ForeColor = System.Drawing.Color.White
        Me.btnSq6.Location = New System.Drawing.Point(8, 4)
        Me.btnSq6.Name = "btnSq6"
        Me.btnSq6.Size = New System.Drawing.Size(332, 40)
        Me.btnSq6.TabIndex = 40
        Me.btnSq6.Tag = ""
        Me.btnSq6.Text = "TANGO ROMANTICA 1"
        Me.btnSq6.UseVisualStyleBackColor = False
        '
        'frmMainPatternDance
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(716, 588)
        Me.Controls.Add(Me.pnlSq6)
        Me.Controls.Add(Me.pnlSq5)
        Me.Controls.Add(Me.pnlSq4)
        Me.Controls.Add(Me.pnlSq3)
        Me.Controls.Add(Me.pnlSq2)
        Me.Controls.Add(Me.pnlSq1)
        Me.Controls.Add(Me.pnlKP4)
        Me.Controls.Add(Me.pnlKP3)
        Me.Controls.Add(Me.pnlKP2)
        Me.Controls.Add(Me.pnlKP1)
        Me.Controls.Add(Me.lblPatternDanceTitle)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label14)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmMainPatternDance"
        Me.Text = "frmMain"
        CType(Me.GcResize, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlKP4.ResumeLayout(False)
        Me.pnlKP3.ResumeLayout(False)
        Me.pnlKP2.ResumeLayout(False)
        Me.pnlKP1.ResumeLayout(False)
        Me.pnlSq1.ResumeLayout(False)
        Me.pnlSq2.ResumeLayout(False)
        Me.pnlSq3.ResumeLayout(False)
        Me.pnlSq4.ResumeLayout(False)
        Me.pnlSq5.ResumeLayout(False)
        Me.pnlSq6.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label14 As Label
    Friend WithEvents Label15 As Label
    Friend WithEvents Label16 As Label
    Friend WithEvents GcResize As GrapeCity.Win.Components.GcResize
    Friend WithEvents lblPatternDanceTitle As Label
    Friend WithEvents pnlKP4 As Panel
    Friend WithEvents btnKP4_Y As Button
    Friend WithEvents btnKP4_T As Button
    Friend WithEvents btnKP4_N As Button
    Friend WithEvents btnKP4 As Button
    Friend WithEvents pnlKP3 As Panel
    Friend WithEvents btnKP3_Y As Button
    Friend WithEvents btnKP3_T As Button
    Friend WithEvents btnKP3_N As Button
    Friend WithEvents btnKP3 As Button
    Friend WithEvents pnlKP2 As Panel
    Friend WithEvents btnKP2_Y As Button
    Friend WithEvents btnKP2_T As Button
    Friend WithEvents btnKP2_N As Button
    Friend WithEvents btnKP2 As Button
    Friend WithEvents pnlKP1 As Panel
    Friend WithEvents btnKP1_Y As Button
    Friend WithEvents btnKP1_T As Button
    Friend WithEvents btnKP1_N As Button
    Friend WithEvents btnKP1 As Button
    Friend WithEvents pnlSq1 As Panel
    Friend WithEvents btnSq1_B As Button
    Friend WithEvents btnSq1_4 As Button
    Friend WithEvents btnSq1_3 As Button
    Friend WithEvents btnSq1_2 As Button
    Friend WithEvents btnSq1_1 As Button
    Friend WithEvents btnSq1 As Button
    Friend WithEvents pnlSq6 As Panel
    Friend WithEvents btnSq6_B As Button
    Friend WithEvents btnSq6_4 As Button
    Friend WithEvents btnSq6_3 As Button
    Friend WithEvents btnSq6_2 As Button
    Friend WithEvents btnSq6_1 As Button
    Friend WithEvents btnSq6 As Button
    Friend WithEvents pnlSq5 As Panel
    Friend WithEvents btnSq5_B As Button
    Friend WithEvents btnSq5_4 As Button
    Friend WithEvents btnSq5_3 As Button
    Friend WithEvents btnSq5_2 As Button
    Friend WithEvents btnSq5_1 As Button
    Friend WithEvents btnSq5 As Button
    Friend WithEvents pnlSq4 As Panel
    Friend WithEvents btnSq4_B As Button
    Friend WithEvents btnSq4_4 As Button
    Friend WithEvents btnSq4_3 As Button
    Friend WithEvents btnSq4_2 As Button
    Friend WithEvents btnSq4_1 As Button
    Friend WithEvents btnSq4 As Button
    Friend WithEvents pnlSq3 As Panel
    Friend WithEvents btnSq3_B As Button
    Friend WithEvents btnSq3_4 As Button
    Friend WithEvents btnSq3_3 As Button
    Friend WithEvents btnSq3_2 As Button
    Friend WithEvents btnSq3_1 As Button
    Friend WithEvents btnSq3 As Button
    Friend WithEvents pnlSq2 As Panel
    Friend WithEvents btnSq2_B As Button
    Friend WithEvents btnSq2_4 As Button
    Friend WithEvents btnSq2_3 As Button
    Friend WithEvents btnSq2_2 As Button
    Friend WithEvents btnSq2_1 As Button
    Friend WithEvents btnSq2 As Button
End Class
