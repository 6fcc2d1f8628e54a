Partial Class frmMainSingle
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMainSingle))
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.GcResize = New GrapeCity.Win.Components.GcResize(Me.components)
        Me.btnJmpAxel1 = New System.Windows.Forms.Button()
        Me.btnJmpAxel = New System.Windows.Forms.Button()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.pnlJpEu = New System.Windows.Forms.Panel()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.btnJmpEu1 = New System.Windows.Forms.Button()
        Me.btnJmpEu = New System.Windows.Forms.Button()
        Me.pnlJpS = New System.Windows.Forms.Panel()
        Me.btnJmpSal4 = New System.Windows.Forms.Button()
        Me.btnJmpSal3 = New System.Windows.Forms.Button()
        Me.btnJmpSal2 = New System.Windows.Forms.Button()
        Me.btnJmpSal1 = New System.Windows.Forms.Button()
        Me.btnJmpSal = New System.Windows.Forms.Button()
        Me.pnlJpLz = New System.Windows.Forms.Panel()
        Me.btnJmpLutz4 = New System.Windows.Forms.Button()
        Me.btnJmpLutz3 = New System.Windows.Forms.Button()
        Me.btnJmpLutz2 = New System.Windows.Forms.Button()
        Me.btnJmpLutz1 = New System.Windows.Forms.Button()
        Me.btnJmpLutz = New System.Windows.Forms.Button()
        Me.pnlJpF = New System.Windows.Forms.Panel()
        Me.btnJmpFlip4 = New System.Windows.Forms.Button()
        Me.btnJmpFlip3 = New System.Windows.Forms.Button()
        Me.btnJmpFlip2 = New System.Windows.Forms.Button()
        Me.btnJmpFlip1 = New System.Windows.Forms.Button()
        Me.btnJmpFlip = New System.Windows.Forms.Button()
        Me.pnlJpLo = New System.Windows.Forms.Panel()
        Me.btnJmpLoop4 = New System.Windows.Forms.Button()
        Me.btnJmpLoop3 = New System.Windows.Forms.Button()
        Me.btnJmpLoop2 = New System.Windows.Forms.Button()
        Me.btnJmpLoop1 = New System.Windows.Forms.Button()
        Me.btnJmpLoop = New System.Windows.Forms.Button()
        Me.pnlJpT = New System.Windows.Forms.Panel()
        Me.btnJmpToe4 = New System.Windows.Forms.Button()
        Me.btnJmpToe3 = New System.Windows.Forms.Button()
        Me.btnJmpToe2 = New System.Windows.Forms.Button()
        Me.btnJmpToe1 = New System.Windows.Forms.Button()
        Me.btnJmpToe = New System.Windows.Forms.Button()
        Me.btnJmpWaltz = New System.Windows.Forms.Button()
        Me.btnJmpRep = New System.Windows.Forms.Button()
        Me.btnJmpSeq = New System.Windows.Forms.Button()
        Me.btnJmpCombo = New System.Windows.Forms.Button()
        Me.pnlJpA = New System.Windows.Forms.Panel()
        Me.btnJmpAxel4 = New System.Windows.Forms.Button()
        Me.btnJmpAxel3 = New System.Windows.Forms.Button()
        Me.btnJmpAxel2 = New System.Windows.Forms.Button()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.btnFlyingSpin = New System.Windows.Forms.Button()
        Me.btnSpn = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblSpin = New System.Windows.Forms.Label()
        Me.btnSpnCombo3P = New System.Windows.Forms.Button()
        Me.pnlStSq = New System.Windows.Forms.Panel()
        Me.btnStpSeqB = New System.Windows.Forms.Button()
        Me.btnStpSeq4 = New System.Windows.Forms.Button()
        Me.btnStpSeq3 = New System.Windows.Forms.Button()
        Me.btnStpSeq2 = New System.Windows.Forms.Button()
        Me.btnStpSeq1 = New System.Windows.Forms.Button()
        Me.btnStpSeq = New System.Windows.Forms.Button()
        Me.btnSpnCombo2P = New System.Windows.Forms.Button()
        Me.pnlSpC = New System.Windows.Forms.Panel()
        Me.btnSpnCamelB = New System.Windows.Forms.Button()
        Me.btnSpnCamel4 = New System.Windows.Forms.Button()
        Me.btnSpnCamel3 = New System.Windows.Forms.Button()
        Me.btnSpnCamel2 = New System.Windows.Forms.Button()
        Me.btnSpnCamel1 = New System.Windows.Forms.Button()
        Me.btnSpnCamelC = New System.Windows.Forms.Button()
        Me.btnSpnCamelF = New System.Windows.Forms.Button()
        Me.btnSpnCamel = New System.Windows.Forms.Button()
        Me.pnlSpU = New System.Windows.Forms.Panel()
        Me.btnSpnUprightB = New System.Windows.Forms.Button()
        Me.btnSpnUpright4 = New System.Windows.Forms.Button()
        Me.btnSpnUpright3 = New System.Windows.Forms.Button()
        Me.btnSpnUpright2 = New System.Windows.Forms.Button()
        Me.btnSpnUpright1 = New System.Windows.Forms.Button()
        Me.btnSpnUprightC = New System.Windows.Forms.Button()
        Me.btnSpnUprightF = New System.Windows.Forms.Button()
        Me.btnSpnUpright = New System.Windows.Forms.Button()
        Me.pnlSpL = New System.Windows.Forms.Panel()
        Me.btnSpnLaybackB = New System.Windows.Forms.Button()
        Me.btnSpnLayback4 = New System.Windows.Forms.Button()
        Me.btnSpnLayback3 = New System.Windows.Forms.Button()
        Me.btnSpnLayback2 = New System.Windows.Forms.Button()
        Me.btnSpnLayback1 = New System.Windows.Forms.Button()
        Me.btnSpnLaybackC = New System.Windows.Forms.Button()
        Me.btnSpnLaybackF = New System.Windows.Forms.Button()
        Me.btnSpnLayback = New System.Windows.Forms.Button()
        Me.pnlSpCo = New System.Windows.Forms.Panel()
        Me.btnSpnComboB = New System.Windows.Forms.Button()
        Me.btnSpnCombo4 = New System.Windows.Forms.Button()
        Me.btnSpnCombo3 = New System.Windows.Forms.Button()
        Me.btnSpnCombo2 = New System.Windows.Forms.Button()
        Me.btnSpnCombo1 = New System.Windows.Forms.Button()
        Me.btnSpnComboC = New System.Windows.Forms.Button()
        Me.btnSpnComboF = New System.Windows.Forms.Button()
        Me.btnSpnCombo = New System.Windows.Forms.Button()
        Me.pnlStCh = New System.Windows.Forms.Panel()
        Me.btnChrSeq1 = New System.Windows.Forms.Button()
        Me.btnChrSeq = New System.Windows.Forms.Button()
        Me.pnlSpS = New System.Windows.Forms.Panel()
        Me.btnSpnSitB = New System.Windows.Forms.Button()
        Me.btnSpnSit4 = New System.Windows.Forms.Button()
        Me.btnSpnSit3 = New System.Windows.Forms.Button()
        Me.btnSpnSit2 = New System.Windows.Forms.Button()
        Me.btnSpnSit1 = New System.Windows.Forms.Button()
        Me.btnSpnSitC = New System.Windows.Forms.Button()
        Me.btnSpnSitF = New System.Windows.Forms.Button()
        Me.btnSpnSit = New System.Windows.Forms.Button()
        CType(Me.GcResize, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.pnlJpEu.SuspendLayout()
        Me.pnlJpS.SuspendLayout()
        Me.pnlJpLz.SuspendLayout()
        Me.pnlJpF.SuspendLayout()
        Me.pnlJpLo.SuspendLayout()
        Me.pnlJpT.SuspendLayout()
        Me.pnlJpA.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.pnlStSq.SuspendLayout()
        Me.pnlSpC.SuspendLayout()
        Me.pnlSpU.SuspendLayout()
        Me.pnlSpL.SuspendLayout()
        Me.pnlSpCo.SuspendLayout()
        Me.pnlStCh.SuspendLayout()
        Me.pnlSpS.SuspendLayout()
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
        'btnJmpAxel1
        '
        Me.btnJmpAxel1.BackColor = System.Drawing.Color.RoyalBlue
        Me.btnJmpAxel1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnJmpAxel1.Font = New System.Drawing.Font("Arial", 26.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnJmpAxel1.ForeColor = System.Drawing.Color.White
        Me.btnJmpAxel1.Location = New System.Drawing.Point(256, 4)
        Me.btnJmpAxel1.Name = "btnJmpAxel1"
        Me.btnJmpAxel1.Size = New System.Drawing.Size(88, 52)
        Me.btnJmpAxel1.TabIndex = 26
        Me.btnJmpAxel1.Tag = "1A"
        Me.btnJmpAxel1.Text = "1"
        Me.btnJmpAxel1.UseVisualStyleBackColor = False
        '
        'btnJmpAxel
        '
        Me.btnJmpAxel.BackColor = System.Drawing.Color.Black
        Me.btnJmpAxel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnJmpAxel.Font = New System.Drawing.Font("Arial", 26.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnJmpAxel.ForeColor = System.Drawing.Color.White
        Me.btnJmpAxel.Location = New System.Drawing.Point(8, 4)
        Me.btnJmpAxel.Name = "btnJmpAxel"
        Me.btnJmpAxel.Size = New System.Drawing.Size(232, 52)
        Me.btnJmpAxel.TabIndex = 40
        Me.btnJmpAxel.Tag = "A"
        Me.btnJmpAxel.Text = "AXEL"
        Me.btnJmpAxel.UseVisualStyleBackColor = False
        '
        'TabControl1
        '
        Me.TabControl1.Appearance = System.Windows.Forms.TabAppearance.Buttons
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Font = New System.Drawing.Font("游ゴシック", 24.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TabControl1.ItemSize = New System.Drawing.Size(350, 50)
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(716, 588)
        Me.TabControl1.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.TabControl1.TabIndex = 41
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.Gray
        Me.TabPage1.Controls.Add(Me.pnlJpEu)
        Me.TabPage1.Controls.Add(Me.pnlJpS)
        Me.TabPage1.Controls.Add(Me.pnlJpLz)
        Me.TabPage1.Controls.Add(Me.pnlJpF)
        Me.TabPage1.Controls.Add(Me.pnlJpLo)
        Me.TabPage1.Controls.Add(Me.pnlJpT)
        Me.TabPage1.Controls.Add(Me.btnJmpWaltz)
        Me.TabPage1.Controls.Add(Me.btnJmpRep)
        Me.TabPage1.Controls.Add(Me.btnJmpSeq)
        Me.TabPage1.Controls.Add(Me.btnJmpCombo)
        Me.TabPage1.Controls.Add(Me.pnlJpA)
        Me.TabPage1.Font = New System.Drawing.Font("游ゴシック", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TabPage1.Location = New System.Drawing.Point(4, 54)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(708, 530)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "JUMPs"
        '
        'pnlJpEu
        '
        Me.pnlJpEu.BackColor = System.Drawing.Color.Silver
        Me.pnlJpEu.Controls.Add(Me.Button1)
        Me.pnlJpEu.Controls.Add(Me.Button2)
        Me.pnlJpEu.Controls.Add(Me.Button3)
        Me.pnlJpEu.Controls.Add(Me.btnJmpEu1)
        Me.pnlJpEu.Controls.Add(Me.btnJmpEu)
        Me.pnlJpEu.Location = New System.Drawing.Point(12, 452)
        Me.pnlJpEu.Name = "pnlJpEu"
        Me.pnlJpEu.Size = New System.Drawing.Size(684, 60)
        Me.pnlJpEu.TabIndex = 36
        Me.pnlJpEu.Tag = "Eu"
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.DarkBlue
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("Arial", 26.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.White
        Me.Button1.Location = New System.Drawing.Point(576, 4)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(88, 52)
        Me.Button1.TabIndex = 43
        Me.Button1.Tag = "4S"
        Me.Button1.Text = "4"
        Me.Button1.UseVisualStyleBackColor = False
        Me.Button1.Visible = False
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.MediumBlue
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.Font = New System.Drawing.Font("Arial", 26.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.ForeColor = System.Drawing.Color.White
        Me.Button2.Location = New System.Drawing.Point(472, 4)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(88, 52)
        Me.Button2.TabIndex = 42
        Me.Button2.Tag = "3S"
        Me.Button2.Text = "3"
        Me.Button2.UseVisualStyleBackColor = False
        Me.Button2.Visible = False
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.Color.Blue
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button3.Font = New System.Drawing.Font("Arial", 26.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.ForeColor = System.Drawing.Color.White
        Me.Button3.Location = New System.Drawing.Point(364, 4)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(88, 52)
        Me.Button3.TabIndex = 41
        Me.Button3.Tag = "2S"
        Me.Button3.Text = "2"
        Me.Button3.UseVisualStyleBackColor = False
        Me.Button3.Visible = False
        '
        'btnJmpEu1
        '
        Me.btnJmpEu1.BackColor = System.Drawing.Color.RoyalBlue
        Me.btnJmpEu1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnJmpEu1.Font = New System.Drawing.Font("Arial", 26.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnJmpEu1.ForeColor = System.Drawing.Color.White
        Me.btnJmpEu1.Location = New System.Drawing.Point(256, 4)
        Me.btnJmpEu1.Name = "btnJmpEu1"
        Me.btnJmpEu1.Size = New System.Drawing.Size(88, 52)
        Me.btnJmpEu1.TabIndex = 26
        Me.btnJmpEu1.Tag = "1Eu"
        Me.btnJmpEu1.Text = "1"
        Me.btnJmpEu1.UseVisualStyleBackColor = False
        '
        'btnJmpEu
        '
        Me.btnJmpEu.BackColor = System.Drawing.Color.Black
        Me.btnJmpEu.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnJmpEu.Font = New System.Drawing.Font("Arial", 26.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnJmpEu.ForeColor = System.Drawing.Color.White
        Me.btnJmpEu.Location = New System.Drawing.Point(8, 4)
        Me.btnJmpEu.Name = "btnJmpEu"
        Me.btnJmpEu.Size = New System.Drawing.Size(232, 52)
        Me.btnJmpEu.TabIndex = 40
        Me.btnJmpEu.Tag = "Eu"
        Me.btnJmpEu.Text = "EULER"
        Me.btnJmpEu.UseVisualStyleBackColor = False
        '
        'pnlJpS
        '
        Me.pnlJpS.BackColor = System.Drawing.Color.White
        Me.pnlJpS.Controls.Add(Me.btnJmpSal4)
        Me.pnlJpS.Controls.Add(Me.btnJmpSal3)
        Me.pnlJpS.Controls.Add(Me.btnJmpSal2)
        Me.pnlJpS.Controls.Add(Me.btnJmpSal1)
        Me.pnlJpS.Controls.Add(Me.btnJmpSal)
        Me.pnlJpS.Location = New System.Drawing.Point(12, 388)
        Me.pnlJpS.Name = "pnlJpS"
        Me.pnlJpS.Size = New System.Drawing.Size(684, 60)
        Me.pnlJpS.TabIndex = 35
        Me.pnlJpS.Tag = "S"
        '
        'btnJmpSal4
        '
        Me.btnJmpSal4.BackColor = System.Drawing.Color.DarkBlue
        Me.btnJmpSal4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnJmpSal4.Font = New System.Drawing.Font("Arial", 26.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnJmpSal4.ForeColor = System.Drawing.Color.White
        Me.btnJmpSal4.Location = New System.Drawing.Point(576, 4)
        Me.btnJmpSal4.Name = "btnJmpSal4"
        Me.btnJmpSal4.Size = New System.Drawing.Size(88, 52)
        Me.btnJmpSal4.TabIndex = 43
        Me.btnJmpSal4.Tag = "4S"
        Me.btnJmpSal4.Text = "4"
        Me.btnJmpSal4.UseVisualStyleBackColor = False
        '
        'btnJmpSal3
        '
        Me.btnJmpSal3.BackColor = System.Drawing.Color.MediumBlue
        Me.btnJmpSal3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnJmpSal3.Font = New System.Drawing.Font("Arial", 26.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnJmpSal3.ForeColor = System.Drawing.Color.White
        Me.btnJmpSal3.Location = New System.Drawing.Point(472, 4)
        Me.btnJmpSal3.Name = "btnJmpSal3"
        Me.btnJmpSal3.Size = New System.Drawing.Size(88, 52)
        Me.btnJmpSal3.TabIndex = 42
        Me.btnJmpSal3.Tag = "3S"
        Me.btnJmpSal3.Text = "3"
        Me.btnJmpSal3.UseVisualStyleBackColor = False
        '
        'btnJmpSal2
        '
        Me.btnJmpSal2.BackColor = System.Drawing.Color.Blue
        Me.btnJmpSal2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnJmpSal2.Font = New System.Drawing.Font("Arial", 26.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnJmpSal2.ForeColor = System.Drawing.Color.White
        Me.btnJmpSal2.Location = New System.Drawing.Point(364, 4)
        Me.btnJmpSal2.Name = "btnJmpSal2"
        Me.btnJmpSal2.Size = New System.Drawing.Size(88, 52)
        Me.btnJmpSal2.TabIndex = 41
        Me.btnJmpSal2.Tag = "2S"
        Me.btnJmpSal2.Text = "2"
        Me.btnJmpSal2.UseVisualStyleBackColor = False
        '
        'btnJmpSal1
        '
        Me.btnJmpSal1.BackColor = System.Drawing.Color.RoyalBlue
        Me.btnJmpSal1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnJmpSal1.Font = New System.Drawing.Font("Arial", 26.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnJmpSal1.ForeColor = System.Drawing.Color.White
        Me.btnJmpSal1.Location = New System.Drawing.Point(256, 4)
        Me.btnJmpSal1.Name = "btnJmpSal1"
        Me.btnJmpSal1.Size = New System.Drawing.Size(88, 52)
        Me.btnJmpSal1.TabIndex = 26
        Me.btnJmpSal1.Tag = "1S"
        Me.btnJmpSal1.Text = "1"
        Me.btnJmpSal1.UseVisualStyleBackColor = False
        '
        'btnJmpSal
        '
        Me.btnJmpSal.BackColor = System.Drawing.Color.Black
        Me.btnJmpSal.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnJmpSal.Font = New System.Drawing.Font("Arial", 26.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnJmpSal.ForeColor = System.Drawing.Color.White
        Me.btnJmpSal.Location = New System.Drawing.Point(8, 4)
        Me.btnJmpSal.Name = "btnJmpSal"
        Me.btnJmpSal.Size = New System.Drawing.Size(232, 52)
        Me.btnJmpSal.TabIndex = 40
        Me.btnJmpSal.Tag = "S"
        Me.btnJmpSal.Text = "SALCHOW"
        Me.btnJmpSal.UseVisualStyleBackColor = False
        '
        'pnlJpLz
        '
        Me.pnlJpLz.BackColor = System.Drawing.Color.Silver
        Me.pnlJpLz.Controls.Add(Me.btnJmpLutz4)
        Me.pnlJpLz.Controls.Add(Me.btnJmpLutz3)
        Me.pnlJpLz.Controls.Add(Me.btnJmpLutz2)
        Me.pnlJpLz.Controls.Add(Me.btnJmpLutz1)
        Me.pnlJpLz.Controls.Add(Me.btnJmpLutz)
        Me.pnlJpLz.Location = New System.Drawing.Point(12, 324)
        Me.pnlJpLz.Name = "pnlJpLz"
        Me.pnlJpLz.Size = New System.Drawing.Size(684, 60)
        Me.pnlJpLz.TabIndex = 34
        Me.pnlJpLz.Tag = "Lz"
        '
        'btnJmpLutz4
        '
        Me.btnJmpLutz4.BackColor = System.Drawing.Color.DarkBlue
        Me.btnJmpLutz4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnJmpLutz4.Font = New System.Drawing.Font("Arial", 26.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnJmpLutz4.ForeColor = System.Drawing.Color.White
        Me.btnJmpLutz4.Location = New System.Drawing.Point(576, 4)
        Me.btnJmpLutz4.Name = "btnJmpLutz4"
        Me.btnJmpLutz4.Size = New System.Drawing.Size(88, 52)
        Me.btnJmpLutz4.TabIndex = 43
        Me.btnJmpLutz4.Tag = "4Lz"
        Me.btnJmpLutz4.Text = "4"
        Me.btnJmpLutz4.UseVisualStyleBackColor = False
        '
        'btnJmpLutz3
        '
        Me.btnJmpLutz3.BackColor = System.Drawing.Color.MediumBlue
        Me.btnJmpLutz3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnJmpLutz3.Font = New System.Drawing.Font("Arial", 26.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnJmpLutz3.ForeColor = System.Drawing.Color.White
        Me.btnJmpLutz3.Location = New System.Drawing.Point(472, 4)
        Me.btnJmpLutz3.Name = "btnJmpLutz3"
        Me.btnJmpLutz3.Size = New System.Drawing.Size(88, 52)
        Me.btnJmpLutz3.TabIndex = 42
        Me.btnJmpLutz3.Tag = "3Lz"
        Me.btnJmpLutz3.Text = "3"
        Me.btnJmpLutz3.UseVisualStyleBackColor = False
        '
        'btnJmpLutz2
        '
        Me.btnJmpLutz2.BackColor = System.Drawing.Color.Blue
        Me.btnJmpLutz2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnJmpLutz2.Font = New System.Drawing.Font("Arial", 26.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnJmpLutz2.ForeColor = System.Drawing.Color.White
        Me.btnJmpLutz2.Location = New System.Drawing.Point(364, 4)
        Me.btnJmpLutz2.Name = "btnJmpLutz2"
        Me.btnJmpLutz2.Size = New System.Drawing.Size(88, 52)
        Me.btnJmpLutz2.TabIndex = 41
        Me.btnJmpLutz2.Tag = "2Lz"
        Me.btnJmpLutz2.Text = "2"
        Me.btnJmpLutz2.UseVisualStyleBackColor = False
        '
        'btnJmpLutz1
        '
        Me.btnJmpLutz1.BackColor = System.Drawing.Color.RoyalBlue
        Me.btnJmpLutz1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnJmpLutz1.Font = New System.Drawing.Font("Arial", 26.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnJmpLutz1.ForeColor = System.Drawing.Color.White
        Me.btnJmpLutz1.Location = New System.Drawing.Point(256, 4)
        Me.btnJmpLutz1.Name = "btnJmpLutz1"
        Me.btnJmpLutz1.Size = New System.Drawing.Size(88, 52)
        Me.btnJmpLutz1.TabIndex = 26
        Me.btnJmpLutz1.Tag = "1Lz"
        Me.btnJmpLutz1.Text = "1"
        Me.btnJmpLutz1.UseVisualStyleBackColor = False
        '
        'btnJmpLutz
        '
        Me.btnJmpLutz.BackColor = System.Drawing.Color.Black
        Me.btnJmpLutz.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnJmpLutz.Font = New System.Drawing.Font("Arial", 26.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnJmpLutz.ForeColor = System.Drawing.Color.White
        Me.btnJmpLutz.Location = New System.Drawing.Point(8, 4)
        Me.btnJmpLutz.Name = "btnJmpLutz"
        Me.btnJmpLutz.Size = New System.Drawing.Size(232, 52)
        Me.btnJmpLutz.TabIndex = 40
        Me.btnJmpLutz.Tag = "Lz"
        Me.btnJmpLutz.Text = "LUTZ"
        Me.btnJmpLutz.UseVisualStyleBackColor = False
        '
        'pnlJpF
        '
        Me.pnlJpF.BackColor = System.Drawing.Color.White
        Me.pnlJpF.Controls.Add(Me.btnJmpFlip4)
        Me.pnlJpF.Controls.Add(Me.btnJmpFlip3)
        Me.pnlJpF.Controls.Add(Me.btnJmpFlip2)
        Me.pnlJpF.Controls.Add(Me.btnJmpFlip1)
        Me.pnlJpF.Controls.Add(Me.btnJmpFlip)
        Me.pnlJpF.Location = New System.Drawing.Point(12, 260)
        Me.pnlJpF.Name = "pnlJpF"
        Me.pnlJpF.Size = New System.Drawing.Size(684, 60)
        Me.pnlJpF.TabIndex = 33
        Me.pnlJpF.Tag = "F"
        '
        'btnJmpFlip4
        '
        Me.btnJmpFlip4.BackColor = System.Drawing.Color.DarkBlue
        Me.btnJmpFlip4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnJmpFlip4.Font = New System.Drawing.Font("Arial", 26.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnJmpFlip4.ForeColor = System.Drawing.Color.White
        Me.btnJmpFlip4.Location = New System.Drawing.Point(576, 4)
        Me.btnJmpFlip4.Name = "btnJmpFlip4"
        Me.btnJmpFlip4.Size = New System.Drawing.Size(88, 52)
        Me.btnJmpFlip4.TabIndex = 43
        Me.btnJmpFlip4.Tag = "4F"
        Me.btnJmpFlip4.Text = "4"
        Me.btnJmpFlip4.UseVisualStyleBackColor = False
        '
        'btnJmpFlip3
        '
        Me.btnJmpFlip3.BackColor = System.Drawing.Color.MediumBlue
        Me.btnJmpFlip3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnJmpFlip3.Font = New System.Drawing.Font("Arial", 26.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnJmpFlip3.ForeColor = System.Drawing.Color.White
        Me.btnJmpFlip3.Location = New System.Drawing.Point(472, 4)
        Me.btnJmpFlip3.Name = "btnJmpFlip3"
        Me.btnJmpFlip3.Size = New System.Drawing.Size(88, 52)
        Me.btnJmpFlip3.TabIndex = 42
        Me.btnJmpFlip3.Tag = "3F"
        Me.btnJmpFlip3.Text = "3"
        Me.btnJmpFlip3.UseVisualStyleBackColor = False
        '
        'btnJmpFlip2
        '
        Me.btnJmpFlip2.BackColor = System.Drawing.Color.Blue
        Me.btnJmpFlip2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnJmpFlip2.Font = New System.Drawing.Font("Arial", 26.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnJmpFlip2.ForeColor = System.Drawing.Color.White
        Me.btnJmpFlip2.Location = New System.Drawing.Point(364, 4)
        Me.btnJmpFlip2.Name = "btnJmpFlip2"
        Me.btnJmpFlip2.Size = New System.Drawing.Size(88, 52)
        Me.btnJmpFlip2.TabIndex = 41
        Me.btnJmpFlip2.Tag = "2F"
        Me.btnJmpFlip2.Text = "2"
        Me.btnJmpFlip2.UseVisualStyleBackColor = False
        '
        'btnJmpFlip1
        '
        Me.btnJmpFlip1.BackColor = System.Drawing.Color.RoyalBlue
        Me.btnJmpFlip1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnJmpFlip1.Font = New System.Drawing.Font("Arial", 26.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnJmpFlip1.ForeColor = System.Drawing.Color.White
        Me.btnJmpFlip1.Location = New System.Drawing.Point(256, 4)
        Me.btnJmpFlip1.Name = "btnJmpFlip1"
        Me.btnJmpFlip1.Size = New System.Drawing.Size(88, 52)
        Me.btnJmpFlip1.TabIndex = 26
        Me.btnJmpFlip1.Tag = "1F"
        Me.btnJmpFlip1.Text = "1"
        Me.btnJmpFlip1.UseVisualStyleBackColor = False
        '
        'btnJmpFlip
        '
        Me.btnJmpFlip.BackColor = System.Drawing.Color.Black
        Me.btnJmpFlip.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnJmpFlip.Font = New System.Drawing.Font("Arial", 26.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnJmpFlip.ForeColor = System.Drawing.Color.White
        Me.btnJmpFlip.Location = New System.Drawing.Point(8, 4)
        Me.btnJmpFlip.Name = "btnJmpFlip"
        Me.btnJmpFlip.Size = New System.Drawing.Size(232, 52)
        Me.btnJmpFlip.TabIndex = 40
        Me.btnJmpFlip.Tag = "F"
        Me.btnJmpFlip.Text = "FLIP"
        Me.btnJmpFlip.UseVisualStyleBackColor = False
        '
        'pnlJpLo
        '
        Me.pnlJpLo.BackColor = System.Drawing.Color.Silver
        Me.pnlJpLo.Controls.Add(Me.btnJmpLoop4)
        Me.pnlJpLo.Controls.Add(Me.btnJmpLoop3)
        Me.pnlJpLo.Controls.Add(Me.btnJmpLoop2)
        Me.pnlJpLo.Controls.Add(Me.btnJmpLoop1)
        Me.pnlJpLo.Controls.Add(Me.btnJmpLoop)
        Me.pnlJpLo.Location = New System.Drawing.Point(12, 196)
        Me.pnlJpLo.Name = "pnlJpLo"
        Me.pnlJpLo.Size = New System.Drawing.Size(684, 60)
        Me.pnlJpLo.TabIndex = 32
        Me.pnlJpLo.Tag = "Lo"
        '
        'btnJmpLoop4
        '
        Me.btnJmpLoop4.BackColor = System.Drawing.Color.DarkBlue
        Me.btnJmpLoop4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnJmpLoop4.Font = New System.Drawing.Font("Arial", 26.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnJmpLoop4.ForeColor = System.Drawing.Color.White
        Me.btnJmpLoop4.Location = New System.Drawing.Point(576, 4)
        Me.btnJmpLoop4.Name = "btnJmpLoop4"
        Me.btnJmpLoop4.Size = New System.Drawing.Size(88, 52)
        Me.btnJmpLoop4.TabIndex = 43
        Me.btnJmpLoop4.Tag = "4Lo"
        Me.btnJmpLoop4.Text = "4"
        Me.btnJmpLoop4.UseVisualStyleBackColor = False
        '
        'btnJmpLoop3
        '
        Me.btnJmpLoop3.BackColor = System.Drawing.Color.MediumBlue
        Me.btnJmpLoop3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnJmpLoop3.Font = New System.Drawing.Font("Arial", 26.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnJmpLoop3.ForeColor = System.Drawing.Color.White
        Me.btnJmpLoop3.Location = New System.Drawing.Point(472, 4)
        Me.btnJmpLoop3.Name = "btnJmpLoop3"
        Me.btnJmpLoop3.Size = New System.Drawing.Size(88, 52)
        Me.btnJmpLoop3.TabIndex = 42
        Me.btnJmpLoop3.Tag = "3Lo"
        Me.btnJmpLoop3.Text = "3"
        Me.btnJmpLoop3.UseVisualStyleBackColor = False
        '
        'btnJmpLoop2
        '
        Me.btnJmpLoop2.BackColor = System.Drawing.Color.Blue
        Me.btnJmpLoop2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnJmpLoop2.Font = New System.Drawing.Font("Arial", 26.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnJmpLoop2.ForeColor = System.Drawing.Color.White
        Me.btnJmpLoop2.Location = New System.Drawing.Point(364, 4)
        Me.btnJmpLoop2.Name = "btnJmpLoop2"
        Me.btnJmpLoop2.Size = New System.Drawing.Size(88, 52)
        Me.btnJmpLoop2.TabIndex = 41
        Me.btnJmpLoop2.Tag = "2Lo"
        Me.btnJmpLoop2.Text = "2"
        Me.btnJmpLoop2.UseVisualStyleBackColor = False
        '
        'btnJmpLoop1
        '
        Me.btnJmpLoop1.BackColor = System.Drawing.Color.RoyalBlue
        Me.btnJmpLoop1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnJmpLoop1.Font = New System.Drawing.Font("Arial", 26.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnJmpLoop1.ForeColor = System.Drawing.Color.White
        Me.btnJmpLoop1.Location = New System.Drawing.Point(256, 4)
        Me.btnJmpLoop1.Name = "btnJmpLoop1"
        Me.btnJmpLoop1.Size = New System.Drawing.Size(88, 52)
        Me.btnJmpLoop1.TabIndex = 26
        Me.btnJmpLoop1.Tag = "1Lo"
        Me.btnJmpLoop1.Text = "1"
        Me.btnJmpLoop1.UseVisualStyleBackColor = False
        '
        'btnJmpLoop
        '
        Me.btnJmpLoop.BackColor = System.Drawing.Color.Black
        Me.btnJmpLoop.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnJmpLoop.Font = New System.Drawing.Font("Arial", 26.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnJmpLoop.ForeColor = System.Drawing.Color.White
        Me.btnJmpLoop.Location = New System.Drawing.Point(8, 4)
        Me.btnJmpLoop.Name = "btnJmpLoop"
        Me.btnJmpLoop.Size = New System.Drawing.Size(232, 52)
        Me.btnJmpLoop.TabIndex = 40
        Me.btnJmpLoop.Tag = "Lo"
        Me.btnJmpLoop.Text = "LOOP"
        Me.btnJmpLoop.UseVisualStyleBackColor = False
        '
        'pnlJpT
        '
        Me.pnlJpT.BackColor = System.Drawing.Color.White
        Me.pnlJpT.Controls.Add(Me.btnJmpToe4)
        Me.pnlJpT.Controls.Add(Me.btnJmpToe3)
        Me.pnlJpT.Controls.Add(Me.btnJmpToe2)
        Me.pnlJpT.Controls.Add(Me.btnJmpToe1)
        Me.pnlJpT.Controls.Add(Me.btnJmpToe)
        Me.pnlJpT.Location = New System.Drawing.Point(12, 132)
        Me.pnlJpT.Name = "pnlJpT"
        Me.pnlJpT.Size = New System.Drawing.Size(684, 60)
        Me.pnlJpT.TabIndex = 31
        Me.pnlJpT.Tag = "T"
        '
        'btnJmpToe4
        '
        Me.btnJmpToe4.BackColor = System.Drawing.Color.DarkBlue
        Me.btnJmpToe4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnJmpToe4.Font = New System.Drawing.Font("Arial", 26.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnJmpToe4.ForeColor = System.Drawing.Color.White
        Me.btnJmpToe4.Location = New System.Drawing.Point(576, 4)
        Me.btnJmpToe4.Name = "btnJmpToe4"
        Me.btnJmpToe4.Size = New System.Drawing.Size(88, 52)
        Me.btnJmpToe4.TabIndex = 43
        Me.btnJmpToe4.Tag = "4T"
        Me.btnJmpToe4.Text = "4"
        Me.btnJmpToe4.UseVisualStyleBackColor = False
        '
        'btnJmpToe3
        '
        Me.btnJmpToe3.BackColor = System.Drawing.Color.MediumBlue
        Me.btnJmpToe3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnJmpToe3.Font = New System.Drawing.Font("Arial", 26.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnJmpToe3.ForeColor = System.Drawing.Color.White
        Me.btnJmpToe3.Location = New System.Drawing.Point(472, 4)
        Me.btnJmpToe3.Name = "btnJmpToe3"
        Me.btnJmpToe3.Size = New System.Drawing.Size(88, 52)
        Me.btnJmpToe3.TabIndex = 42
        Me.btnJmpToe3.Tag = "3T"
        Me.btnJmpToe3.Text = "3"
        Me.btnJmpToe3.UseVisualStyleBackColor = False
        '
        'btnJmpToe2
        '
        Me.btnJmpToe2.BackColor = System.Drawing.Color.Blue
        Me.btnJmpToe2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnJmpToe2.Font = New System.Drawing.Font("Arial", 26.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnJmpToe2.ForeColor = System.Drawing.Color.White
        Me.btnJmpToe2.Location = New System.Drawing.Point(364, 4)
        Me.btnJmpToe2.Name = "btnJmpToe2"
        Me.btnJmpToe2.Size = New System.Drawing.Size(88, 52)
        Me.btnJmpToe2.TabIndex = 41
        Me.btnJmpToe2.Tag = "2T"
        Me.btnJmpToe2.Text = "2"
        Me.btnJmpToe2.UseVisualStyleBackColor = False
        '
        'btnJmpToe1
        '
        Me.btnJmpToe1.BackColor = System.Drawing.Color.RoyalBlue
        Me.btnJmpToe1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnJmpToe1.Font = New System.Drawing.Font("Arial", 26.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnJmpToe1.ForeColor = System.Drawing.Color.White
        Me.btnJmpToe1.Location = New System.Drawing.Point(256, 4)
        Me.btnJmpToe1.Name = "btnJmpToe1"
        Me.btnJmpToe1.Size = New System.Drawing.Size(88, 52)
        Me.btnJmpToe1.TabIndex = 26
        Me.btnJmpToe1.Tag = "1T"
        Me.btnJmpToe1.Text = "1"
        Me.btnJmpToe1.UseVisualStyleBackColor = False
        '
        'btnJmpToe
        '
        Me.btnJmpToe.BackColor = System.Drawing.Color.Black
        Me.btnJmpToe.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnJmpToe.Font = New System.Drawing.Font("Arial", 26.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnJmpToe.ForeColor = System.Drawing.Color.White
        Me.btnJmpToe.Location = New System.Drawing.Point(8, 4)
        Me.btnJmpToe.Name = "btnJmpToe"
        Me.btnJmpToe.Size = New System.Drawing.Size(232, 52)
        Me.btnJmpToe.TabIndex = 40
        Me.btnJmpToe.Tag = "T"
        Me.btnJmpToe.Text = "TOE LOOP"
        Me.btnJmpToe.UseVisualStyleBackColor = False
        '
        'btnJmpWaltz
        '
        Me.btnJmpWaltz.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnJmpWaltz.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnJmpWaltz.Font = New System.Drawing.Font("Arial", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnJmpWaltz.ForeColor = System.Drawing.Color.Black
        Me.btnJmpWaltz.Location = New System.Drawing.Point(540, 16)
        Me.btnJmpWaltz.Name = "btnJmpWaltz"
        Me.btnJmpWaltz.Size = New System.Drawing.Size(156, 44)
        Me.btnJmpWaltz.TabIndex = 30
        Me.btnJmpWaltz.Tag = "1W"
        Me.btnJmpWaltz.Text = "WALTZ"
        Me.btnJmpWaltz.UseVisualStyleBackColor = False
        '
        'btnJmpRep
        '
        Me.btnJmpRep.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnJmpRep.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnJmpRep.Font = New System.Drawing.Font("Arial", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnJmpRep.ForeColor = System.Drawing.Color.White
        Me.btnJmpRep.Location = New System.Drawing.Point(372, 16)
        Me.btnJmpRep.Name = "btnJmpRep"
        Me.btnJmpRep.Size = New System.Drawing.Size(156, 44)
        Me.btnJmpRep.TabIndex = 29
        Me.btnJmpRep.Tag = "+REP"
        Me.btnJmpRep.Text = "+REP"
        Me.btnJmpRep.UseVisualStyleBackColor = False
        '
        'btnJmpSeq
        '
        Me.btnJmpSeq.BackColor = System.Drawing.Color.Green
        Me.btnJmpSeq.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnJmpSeq.Font = New System.Drawing.Font("Arial", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnJmpSeq.ForeColor = System.Drawing.Color.White
        Me.btnJmpSeq.Location = New System.Drawing.Point(184, 16)
        Me.btnJmpSeq.Name = "btnJmpSeq"
        Me.btnJmpSeq.Size = New System.Drawing.Size(156, 44)
        Me.btnJmpSeq.TabIndex = 28
        Me.btnJmpSeq.Tag = "+SEQ"
        Me.btnJmpSeq.Text = "+SEQ"
        Me.btnJmpSeq.UseVisualStyleBackColor = False
        '
        'btnJmpCombo
        '
        Me.btnJmpCombo.BackColor = System.Drawing.Color.Green
        Me.btnJmpCombo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnJmpCombo.Font = New System.Drawing.Font("Arial", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnJmpCombo.ForeColor = System.Drawing.Color.White
        Me.btnJmpCombo.Location = New System.Drawing.Point(16, 16)
        Me.btnJmpCombo.Name = "btnJmpCombo"
        Me.btnJmpCombo.Size = New System.Drawing.Size(156, 44)
        Me.btnJmpCombo.TabIndex = 27
        Me.btnJmpCombo.Tag = "+COMBO"
        Me.btnJmpCombo.Text = "+COMBO"
        Me.btnJmpCombo.UseVisualStyleBackColor = False
        '
        'pnlJpA
        '
        Me.pnlJpA.BackColor = System.Drawing.Color.Silver
        Me.pnlJpA.Controls.Add(Me.btnJmpAxel4)
        Me.pnlJpA.Controls.Add(Me.btnJmpAxel3)
        Me.pnlJpA.Controls.Add(Me.btnJmpAxel2)
        Me.pnlJpA.Controls.Add(Me.btnJmpAxel1)
        Me.pnlJpA.Controls.Add(Me.btnJmpAxel)
        Me.pnlJpA.Location = New System.Drawing.Point(12, 68)
        Me.pnlJpA.Name = "pnlJpA"
        Me.pnlJpA.Size = New System.Drawing.Size(684, 60)
        Me.pnlJpA.TabIndex = 0
        Me.pnlJpA.Tag = "A"
        '
        'btnJmpAxel4
        '
        Me.btnJmpAxel4.BackColor = System.Drawing.Color.DarkBlue
        Me.btnJmpAxel4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnJmpAxel4.Font = New System.Drawing.Font("Arial", 26.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnJmpAxel4.ForeColor = System.Drawing.Color.White
        Me.btnJmpAxel4.Location = New System.Drawing.Point(576, 4)
        Me.btnJmpAxel4.Name = "btnJmpAxel4"
        Me.btnJmpAxel4.Size = New System.Drawing.Size(88, 52)
        Me.btnJmpAxel4.TabIndex = 43
        Me.btnJmpAxel4.Tag = "4A"
        Me.btnJmpAxel4.Text = "4"
        Me.btnJmpAxel4.UseVisualStyleBackColor = False
        '
        'btnJmpAxel3
        '
        Me.btnJmpAxel3.BackColor = System.Drawing.Color.MediumBlue
        Me.btnJmpAxel3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnJmpAxel3.Font = New System.Drawing.Font("Arial", 26.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnJmpAxel3.ForeColor = System.Drawing.Color.White
        Me.btnJmpAxel3.Location = New System.Drawing.Point(472, 4)
        Me.btnJmpAxel3.Name = "btnJmpAxel3"
        Me.btnJmpAxel3.Size = New System.Drawing.Size(88, 52)
        Me.btnJmpAxel3.TabIndex = 42
        Me.btnJmpAxel3.Tag = "3A"
        Me.btnJmpAxel3.Text = "3"
        Me.btnJmpAxel3.UseVisualStyleBackColor = False
        '
        'btnJmpAxel2
        '
        Me.btnJmpAxel2.BackColor = System.Drawing.Color.Blue
        Me.btnJmpAxel2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnJmpAxel2.Font = New System.Drawing.Font("Arial", 26.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnJmpAxel2.ForeColor = System.Drawing.Color.White
        Me.btnJmpAxel2.Location = New System.Drawing.Point(364, 4)
        Me.btnJmpAxel2.Name = "btnJmpAxel2"
        Me.btnJmpAxel2.Size = New System.Drawing.Size(88, 52)
        Me.btnJmpAxel2.TabIndex = 41
        Me.btnJmpAxel2.Tag = "2A"
        Me.btnJmpAxel2.Text = "2"
        Me.btnJmpAxel2.UseVisualStyleBackColor = False
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.Color.DimGray
        Me.TabPage2.Controls.Add(Me.btnFlyingSpin)
        Me.TabPage2.Controls.Add(Me.btnSpn)
        Me.TabPage2.Controls.Add(Me.Label1)
        Me.TabPage2.Controls.Add(Me.lblSpin)
        Me.TabPage2.Controls.Add(Me.btnSpnCombo3P)
        Me.TabPage2.Controls.Add(Me.pnlStSq)
        Me.TabPage2.Controls.Add(Me.btnSpnCombo2P)
        Me.TabPage2.Controls.Add(Me.pnlSpC)
        Me.TabPage2.Controls.Add(Me.pnlSpU)
        Me.TabPage2.Controls.Add(Me.pnlSpL)
        Me.TabPage2.Controls.Add(Me.pnlSpCo)
        Me.TabPage2.Controls.Add(Me.pnlStCh)
        Me.TabPage2.Controls.Add(Me.pnlSpS)
        Me.TabPage2.Location = New System.Drawing.Point(4, 54)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(708, 530)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "SPINs & STEPs"
        '
        'btnFlyingSpin
        '
        Me.btnFlyingSpin.BackColor = System.Drawing.Color.Black
        Me.btnFlyingSpin.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnFlyingSpin.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFlyingSpin.ForeColor = System.Drawing.Color.White
        Me.btnFlyingSpin.Location = New System.Drawing.Point(332, 8)
        Me.btnFlyingSpin.Name = "btnFlyingSpin"
        Me.btnFlyingSpin.Size = New System.Drawing.Size(216, 40)
        Me.btnFlyingSpin.TabIndex = 68
        Me.btnFlyingSpin.Tag = "O_FSp"
        Me.btnFlyingSpin.Text = "FLYING SPIN"
        Me.btnFlyingSpin.UseVisualStyleBackColor = False
        '
        'btnSpn
        '
        Me.btnSpn.BackColor = System.Drawing.Color.Black
        Me.btnSpn.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSpn.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSpn.ForeColor = System.Drawing.Color.White
        Me.btnSpn.Location = New System.Drawing.Point(556, 8)
        Me.btnSpn.Name = "btnSpn"
        Me.btnSpn.Size = New System.Drawing.Size(136, 40)
        Me.btnSpn.TabIndex = 67
        Me.btnSpn.Tag = "O_Sp"
        Me.btnSpn.Text = "SPIN"
        Me.btnSpn.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label1.Font = New System.Drawing.Font("Arial", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(12, 364)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(120, 40)
        Me.Label1.TabIndex = 66
        Me.Label1.Text = "STEP"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblSpin
        '
        Me.lblSpin.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblSpin.Font = New System.Drawing.Font("Arial", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSpin.ForeColor = System.Drawing.Color.White
        Me.lblSpin.Location = New System.Drawing.Point(12, 8)
        Me.lblSpin.Name = "lblSpin"
        Me.lblSpin.Size = New System.Drawing.Size(120, 40)
        Me.lblSpin.TabIndex = 65
        Me.lblSpin.Text = "SPIN"
        Me.lblSpin.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnSpnCombo3P
        '
        Me.btnSpnCombo3P.BackColor = System.Drawing.Color.Gray
        Me.btnSpnCombo3P.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSpnCombo3P.Font = New System.Drawing.Font("游ゴシック", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnSpnCombo3P.ForeColor = System.Drawing.Color.White
        Me.btnSpnCombo3P.Location = New System.Drawing.Point(416, 368)
        Me.btnSpnCombo3P.Name = "btnSpnCombo3P"
        Me.btnSpnCombo3P.Size = New System.Drawing.Size(60, 30)
        Me.btnSpnCombo3P.TabIndex = 53
        Me.btnSpnCombo3P.Tag = "3p"
        Me.btnSpnCombo3P.Text = "3P"
        Me.btnSpnCombo3P.UseVisualStyleBackColor = False
        Me.btnSpnCombo3P.Visible = False
        '
        'pnlStSq
        '
        Me.pnlStSq.BackColor = System.Drawing.Color.Silver
        Me.pnlStSq.Controls.Add(Me.btnStpSeqB)
        Me.pnlStSq.Controls.Add(Me.btnStpSeq4)
        Me.pnlStSq.Controls.Add(Me.btnStpSeq3)
        Me.pnlStSq.Controls.Add(Me.btnStpSeq2)
        Me.pnlStSq.Controls.Add(Me.btnStpSeq1)
        Me.pnlStSq.Controls.Add(Me.btnStpSeq)
        Me.pnlStSq.Location = New System.Drawing.Point(12, 408)
        Me.pnlStSq.Name = "pnlStSq"
        Me.pnlStSq.Size = New System.Drawing.Size(684, 56)
        Me.pnlStSq.TabIndex = 41
        Me.pnlStSq.Tag = "StSq"
        '
        'btnStpSeqB
        '
        Me.btnStpSeqB.BackColor = System.Drawing.Color.OliveDrab
        Me.btnStpSeqB.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnStpSeqB.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnStpSeqB.ForeColor = System.Drawing.Color.White
        Me.btnStpSeqB.Location = New System.Drawing.Point(348, 4)
        Me.btnStpSeqB.Name = "btnStpSeqB"
        Me.btnStpSeqB.Size = New System.Drawing.Size(60, 48)
        Me.btnStpSeqB.TabIndex = 46
        Me.btnStpSeqB.Tag = "StSqB"
        Me.btnStpSeqB.Text = "B"
        Me.btnStpSeqB.UseVisualStyleBackColor = False
        '
        'btnStpSeq4
        '
        Me.btnStpSeq4.BackColor = System.Drawing.Color.DarkGreen
        Me.btnStpSeq4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnStpSeq4.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnStpSeq4.ForeColor = System.Drawing.Color.White
        Me.btnStpSeq4.Location = New System.Drawing.Point(620, 4)
        Me.btnStpSeq4.Name = "btnStpSeq4"
        Me.btnStpSeq4.Size = New System.Drawing.Size(60, 48)
        Me.btnStpSeq4.TabIndex = 45
        Me.btnStpSeq4.Tag = "StSq4"
        Me.btnStpSeq4.Text = "4"
        Me.btnStpSeq4.UseVisualStyleBackColor = False
        '
        'btnStpSeq3
        '
        Me.btnStpSeq3.BackColor = System.Drawing.Color.Green
        Me.btnStpSeq3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnStpSeq3.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnStpSeq3.ForeColor = System.Drawing.Color.White
        Me.btnStpSeq3.Location = New System.Drawing.Point(552, 4)
        Me.btnStpSeq3.Name = "btnStpSeq3"
        Me.btnStpSeq3.Size = New System.Drawing.Size(60, 48)
        Me.btnStpSeq3.TabIndex = 44
        Me.btnStpSeq3.Tag = "StSq3"
        Me.btnStpSeq3.Text = "3"
        Me.btnStpSeq3.UseVisualStyleBackColor = False
        '
        'btnStpSeq2
        '
        Me.btnStpSeq2.BackColor = System.Drawing.Color.Green
        Me.btnStpSeq2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnStpSeq2.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnStpSeq2.ForeColor = System.Drawing.Color.White
        Me.btnStpSeq2.Location = New System.Drawing.Point(484, 4)
        Me.btnStpSeq2.Name = "btnStpSeq2"
        Me.btnStpSeq2.Size = New System.Drawing.Size(60, 48)
        Me.btnStpSeq2.TabIndex = 43
        Me.btnStpSeq2.Tag = "StSq2"
        Me.btnStpSeq2.Text = "2"
        Me.btnStpSeq2.UseVisualStyleBackColor = False
        '
        'btnStpSeq1
        '
        Me.btnStpSeq1.BackColor = System.Drawing.Color.ForestGreen
        Me.btnStpSeq1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnStpSeq1.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnStpSeq1.ForeColor = System.Drawing.Color.White
        Me.btnStpSeq1.Location = New System.Drawing.Point(416, 4)
        Me.btnStpSeq1.Name = "btnStpSeq1"
        Me.btnStpSeq1.Size = New System.Drawing.Size(60, 48)
        Me.btnStpSeq1.TabIndex = 42
        Me.btnStpSeq1.Tag = "StSq1"
        Me.btnStpSeq1.Text = "1"
        Me.btnStpSeq1.UseVisualStyleBackColor = False
        '
        'btnStpSeq
        '
        Me.btnStpSeq.BackColor = System.Drawing.Color.Black
        Me.btnStpSeq.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnStpSeq.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnStpSeq.ForeColor = System.Drawing.Color.White
        Me.btnStpSeq.Location = New System.Drawing.Point(8, 4)
        Me.btnStpSeq.Name = "btnStpSeq"
        Me.btnStpSeq.Size = New System.Drawing.Size(284, 48)
        Me.btnStpSeq.TabIndex = 40
        Me.btnStpSeq.Tag = "StSq"
        Me.btnStpSeq.Text = "STEP SEQ."
        Me.btnStpSeq.UseVisualStyleBackColor = False
        '
        'btnSpnCombo2P
        '
        Me.btnSpnCombo2P.BackColor = System.Drawing.Color.Gray
        Me.btnSpnCombo2P.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSpnCombo2P.Font = New System.Drawing.Font("游ゴシック", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnSpnCombo2P.ForeColor = System.Drawing.Color.White
        Me.btnSpnCombo2P.Location = New System.Drawing.Point(344, 368)
        Me.btnSpnCombo2P.Name = "btnSpnCombo2P"
        Me.btnSpnCombo2P.Size = New System.Drawing.Size(60, 30)
        Me.btnSpnCombo2P.TabIndex = 52
        Me.btnSpnCombo2P.Tag = "2p"
        Me.btnSpnCombo2P.Text = "2P"
        Me.btnSpnCombo2P.UseVisualStyleBackColor = False
        Me.btnSpnCombo2P.Visible = False
        '
        'pnlSpC
        '
        Me.pnlSpC.BackColor = System.Drawing.Color.White
        Me.pnlSpC.Controls.Add(Me.btnSpnCamelB)
        Me.pnlSpC.Controls.Add(Me.btnSpnCamel4)
        Me.pnlSpC.Controls.Add(Me.btnSpnCamel3)
        Me.pnlSpC.Controls.Add(Me.btnSpnCamel2)
        Me.pnlSpC.Controls.Add(Me.btnSpnCamel1)
        Me.pnlSpC.Controls.Add(Me.btnSpnCamelC)
        Me.pnlSpC.Controls.Add(Me.btnSpnCamelF)
        Me.pnlSpC.Controls.Add(Me.btnSpnCamel)
        Me.pnlSpC.Location = New System.Drawing.Point(12, 232)
        Me.pnlSpC.Name = "pnlSpC"
        Me.pnlSpC.Size = New System.Drawing.Size(684, 56)
        Me.pnlSpC.TabIndex = 40
        Me.pnlSpC.Tag = "CSp"
        '
        'btnSpnCamelB
        '
        Me.btnSpnCamelB.BackColor = System.Drawing.Color.OliveDrab
        Me.btnSpnCamelB.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSpnCamelB.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSpnCamelB.ForeColor = System.Drawing.Color.White
        Me.btnSpnCamelB.Location = New System.Drawing.Point(348, 4)
        Me.btnSpnCamelB.Name = "btnSpnCamelB"
        Me.btnSpnCamelB.Size = New System.Drawing.Size(60, 48)
        Me.btnSpnCamelB.TabIndex = 46
        Me.btnSpnCamelB.Tag = "CSpB"
        Me.btnSpnCamelB.Text = "B"
        Me.btnSpnCamelB.UseVisualStyleBackColor = False
        '
        'btnSpnCamel4
        '
        Me.btnSpnCamel4.BackColor = System.Drawing.Color.DarkGreen
        Me.btnSpnCamel4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSpnCamel4.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSpnCamel4.ForeColor = System.Drawing.Color.White
        Me.btnSpnCamel4.Location = New System.Drawing.Point(620, 4)
        Me.btnSpnCamel4.Name = "btnSpnCamel4"
        Me.btnSpnCamel4.Size = New System.Drawing.Size(60, 48)
        Me.btnSpnCamel4.TabIndex = 45
        Me.btnSpnCamel4.Tag = "CSp4"
        Me.btnSpnCamel4.Text = "4"
        Me.btnSpnCamel4.UseVisualStyleBackColor = False
        '
        'btnSpnCamel3
        '
        Me.btnSpnCamel3.BackColor = System.Drawing.Color.Green
        Me.btnSpnCamel3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSpnCamel3.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSpnCamel3.ForeColor = System.Drawing.Color.White
        Me.btnSpnCamel3.Location = New System.Drawing.Point(552, 4)
        Me.btnSpnCamel3.Name = "btnSpnCamel3"
        Me.btnSpnCamel3.Size = New System.Drawing.Size(60, 48)
        Me.btnSpnCamel3.TabIndex = 44
        Me.btnSpnCamel3.Tag = "CSp3"
        Me.btnSpnCamel3.Text = "3"
        Me.btnSpnCamel3.UseVisualStyleBackColor = False
        '
        'btnSpnCamel2
        '
        Me.btnSpnCamel2.BackColor = System.Drawing.Color.Green
        Me.btnSpnCamel2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSpnCamel2.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSpnCamel2.ForeColor = System.Drawing.Color.White
        Me.btnSpnCamel2.Location = New System.Drawing.Point(484, 4)
        Me.btnSpnCamel2.Name = "btnSpnCamel2"
        Me.btnSpnCamel2.Size = New System.Drawing.Size(60, 48)
        Me.btnSpnCamel2.TabIndex = 43
        Me.btnSpnCamel2.Tag = "CSp2"
        Me.btnSpnCamel2.Text = "2"
        Me.btnSpnCamel2.UseVisualStyleBackColor = False
        '
        'btnSpnCamel1
        '
        Me.btnSpnCamel1.BackColor = System.Drawing.Color.ForestGreen
        Me.btnSpnCamel1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSpnCamel1.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSpnCamel1.ForeColor = System.Drawing.Color.White
        Me.btnSpnCamel1.Location = New System.Drawing.Point(416, 4)
        Me.btnSpnCamel1.Name = "btnSpnCamel1"
        Me.btnSpnCamel1.Size = New System.Drawing.Size(60, 48)
        Me.btnSpnCamel1.TabIndex = 42
        Me.btnSpnCamel1.Tag = "CSp1"
        Me.btnSpnCamel1.Text = "1"
        Me.btnSpnCamel1.UseVisualStyleBackColor = False
        '
        'btnSpnCamelC
        '
        Me.btnSpnCamelC.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnSpnCamelC.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSpnCamelC.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSpnCamelC.ForeColor = System.Drawing.Color.White
        Me.btnSpnCamelC.Location = New System.Drawing.Point(280, 4)
        Me.btnSpnCamelC.Name = "btnSpnCamelC"
        Me.btnSpnCamelC.Size = New System.Drawing.Size(60, 48)
        Me.btnSpnCamelC.TabIndex = 41
        Me.btnSpnCamelC.Tag = "C_CCSp"
        Me.btnSpnCamelC.Text = "C"
        Me.btnSpnCamelC.UseVisualStyleBackColor = False
        '
        'btnSpnCamelF
        '
        Me.btnSpnCamelF.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnSpnCamelF.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSpnCamelF.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSpnCamelF.ForeColor = System.Drawing.Color.White
        Me.btnSpnCamelF.Location = New System.Drawing.Point(212, 4)
        Me.btnSpnCamelF.Name = "btnSpnCamelF"
        Me.btnSpnCamelF.Size = New System.Drawing.Size(60, 48)
        Me.btnSpnCamelF.TabIndex = 26
        Me.btnSpnCamelF.Tag = "F_FCSp"
        Me.btnSpnCamelF.Text = "F"
        Me.btnSpnCamelF.UseVisualStyleBackColor = False
        '
        'btnSpnCamel
        '
        Me.btnSpnCamel.BackColor = System.Drawing.Color.Black
        Me.btnSpnCamel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSpnCamel.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSpnCamel.ForeColor = System.Drawing.Color.White
        Me.btnSpnCamel.Location = New System.Drawing.Point(8, 4)
        Me.btnSpnCamel.Name = "btnSpnCamel"
        Me.btnSpnCamel.Size = New System.Drawing.Size(196, 48)
        Me.btnSpnCamel.TabIndex = 40
        Me.btnSpnCamel.Tag = "O_CSp"
        Me.btnSpnCamel.Text = "CAMEL"
        Me.btnSpnCamel.UseVisualStyleBackColor = False
        '
        'pnlSpU
        '
        Me.pnlSpU.BackColor = System.Drawing.Color.Silver
        Me.pnlSpU.Controls.Add(Me.btnSpnUprightB)
        Me.pnlSpU.Controls.Add(Me.btnSpnUpright4)
        Me.pnlSpU.Controls.Add(Me.btnSpnUpright3)
        Me.pnlSpU.Controls.Add(Me.btnSpnUpright2)
        Me.pnlSpU.Controls.Add(Me.btnSpnUpright1)
        Me.pnlSpU.Controls.Add(Me.btnSpnUprightC)
        Me.pnlSpU.Controls.Add(Me.btnSpnUprightF)
        Me.pnlSpU.Controls.Add(Me.btnSpnUpright)
        Me.pnlSpU.Location = New System.Drawing.Point(12, 172)
        Me.pnlSpU.Name = "pnlSpU"
        Me.pnlSpU.Size = New System.Drawing.Size(684, 56)
        Me.pnlSpU.TabIndex = 39
        Me.pnlSpU.Tag = "USp"
        '
        'btnSpnUprightB
        '
        Me.btnSpnUprightB.BackColor = System.Drawing.Color.OliveDrab
        Me.btnSpnUprightB.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSpnUprightB.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSpnUprightB.ForeColor = System.Drawing.Color.White
        Me.btnSpnUprightB.Location = New System.Drawing.Point(348, 4)
        Me.btnSpnUprightB.Name = "btnSpnUprightB"
        Me.btnSpnUprightB.Size = New System.Drawing.Size(60, 48)
        Me.btnSpnUprightB.TabIndex = 46
        Me.btnSpnUprightB.Tag = "USpB"
        Me.btnSpnUprightB.Text = "B"
        Me.btnSpnUprightB.UseVisualStyleBackColor = False
        '
        'btnSpnUpright4
        '
        Me.btnSpnUpright4.BackColor = System.Drawing.Color.DarkGreen
        Me.btnSpnUpright4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSpnUpright4.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSpnUpright4.ForeColor = System.Drawing.Color.White
        Me.btnSpnUpright4.Location = New System.Drawing.Point(620, 4)
        Me.btnSpnUpright4.Name = "btnSpnUpright4"
        Me.btnSpnUpright4.Size = New System.Drawing.Size(60, 48)
        Me.btnSpnUpright4.TabIndex = 45
        Me.btnSpnUpright4.Tag = "USp4"
        Me.btnSpnUpright4.Text = "4"
        Me.btnSpnUpright4.UseVisualStyleBackColor = False
        '
        'btnSpnUpright3
        '
        Me.btnSpnUpright3.BackColor = System.Drawing.Color.Green
        Me.btnSpnUpright3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSpnUpright3.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSpnUpright3.ForeColor = System.Drawing.Color.White
        Me.btnSpnUpright3.Location = New System.Drawing.Point(552, 4)
        Me.btnSpnUpright3.Name = "btnSpnUpright3"
        Me.btnSpnUpright3.Size = New System.Drawing.Size(60, 48)
        Me.btnSpnUpright3.TabIndex = 44
        Me.btnSpnUpright3.Tag = "USp3"
        Me.btnSpnUpright3.Text = "3"
        Me.btnSpnUpright3.UseVisualStyleBackColor = False
        '
        'btnSpnUpright2
        '
        Me.btnSpnUpright2.BackColor = System.Drawing.Color.Green
        Me.btnSpnUpright2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSpnUpright2.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSpnUpright2.ForeColor = System.Drawing.Color.White
        Me.btnSpnUpright2.Location = New System.Drawing.Point(484, 4)
        Me.btnSpnUpright2.Name = "btnSpnUpright2"
        Me.btnSpnUpright2.Size = New System.Drawing.Size(60, 48)
        Me.btnSpnUpright2.TabIndex = 43
        Me.btnSpnUpright2.Tag = "USp2"
        Me.btnSpnUpright2.Text = "2"
        Me.btnSpnUpright2.UseVisualStyleBackColor = False
        '
        'btnSpnUpright1
        '
        Me.btnSpnUpright1.BackColor = System.Drawing.Color.ForestGreen
        Me.btnSpnUpright1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSpnUpright1.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSpnUpright1.ForeColor = System.Drawing.Color.White
        Me.btnSpnUpright1.Location = New System.Drawing.Point(416, 4)
        Me.btnSpnUpright1.Name = "btnSpnUpright1"
        Me.btnSpnUpright1.Size = New System.Drawing.Size(60, 48)
        Me.btnSpnUpright1.TabIndex = 42
        Me.btnSpnUpright1.Tag = "USp1"
        Me.btnSpnUpright1.Text = "1"
        Me.btnSpnUpright1.UseVisualStyleBackColor = False
        '
        'btnSpnUprightC
        '
        Me.btnSpnUprightC.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnSpnUprightC.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSpnUprightC.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSpnUprightC.ForeColor = System.Drawing.Color.White
        Me.btnSpnUprightC.Location = New System.Drawing.Point(280, 4)
        Me.btnSpnUprightC.Name = "btnSpnUprightC"
        Me.btnSpnUprightC.Size = New System.Drawing.Size(60, 48)
        Me.btnSpnUprightC.TabIndex = 41
        Me.btnSpnUprightC.Tag = "C_CUSp"
        Me.btnSpnUprightC.Text = "C"
        Me.btnSpnUprightC.UseVisualStyleBackColor = False
        '
        'btnSpnUprightF
        '
        Me.btnSpnUprightF.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnSpnUprightF.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSpnUprightF.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSpnUprightF.ForeColor = System.Drawing.Color.White
        Me.btnSpnUprightF.Location = New System.Drawing.Point(212, 4)
        Me.btnSpnUprightF.Name = "btnSpnUprightF"
        Me.btnSpnUprightF.Size = New System.Drawing.Size(60, 48)
        Me.btnSpnUprightF.TabIndex = 26
        Me.btnSpnUprightF.Tag = "F_FUSp"
        Me.btnSpnUprightF.Text = "F"
        Me.btnSpnUprightF.UseVisualStyleBackColor = False
        '
        'btnSpnUpright
        '
        Me.btnSpnUpright.BackColor = System.Drawing.Color.Black
        Me.btnSpnUpright.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSpnUpright.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSpnUpright.ForeColor = System.Drawing.Color.White
        Me.btnSpnUpright.Location = New System.Drawing.Point(8, 4)
        Me.btnSpnUpright.Name = "btnSpnUpright"
        Me.btnSpnUpright.Size = New System.Drawing.Size(196, 48)
        Me.btnSpnUpright.TabIndex = 40
        Me.btnSpnUpright.Tag = "O_USp"
        Me.btnSpnUpright.Text = "UPRIGHT"
        Me.btnSpnUpright.UseVisualStyleBackColor = False
        '
        'pnlSpL
        '
        Me.pnlSpL.BackColor = System.Drawing.Color.White
        Me.pnlSpL.Controls.Add(Me.btnSpnLaybackB)
        Me.pnlSpL.Controls.Add(Me.btnSpnLayback4)
        Me.pnlSpL.Controls.Add(Me.btnSpnLayback3)
        Me.pnlSpL.Controls.Add(Me.btnSpnLayback2)
        Me.pnlSpL.Controls.Add(Me.btnSpnLayback1)
        Me.pnlSpL.Controls.Add(Me.btnSpnLaybackC)
        Me.pnlSpL.Controls.Add(Me.btnSpnLaybackF)
        Me.pnlSpL.Controls.Add(Me.btnSpnLayback)
        Me.pnlSpL.Location = New System.Drawing.Point(12, 112)
        Me.pnlSpL.Name = "pnlSpL"
        Me.pnlSpL.Size = New System.Drawing.Size(684, 56)
        Me.pnlSpL.TabIndex = 38
        Me.pnlSpL.Tag = "LSp"
        '
        'btnSpnLaybackB
        '
        Me.btnSpnLaybackB.BackColor = System.Drawing.Color.OliveDrab
        Me.btnSpnLaybackB.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSpnLaybackB.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSpnLaybackB.ForeColor = System.Drawing.Color.White
        Me.btnSpnLaybackB.Location = New System.Drawing.Point(348, 4)
        Me.btnSpnLaybackB.Name = "btnSpnLaybackB"
        Me.btnSpnLaybackB.Size = New System.Drawing.Size(60, 48)
        Me.btnSpnLaybackB.TabIndex = 46
        Me.btnSpnLaybackB.Tag = "LSpB"
        Me.btnSpnLaybackB.Text = "B"
        Me.btnSpnLaybackB.UseVisualStyleBackColor = False
        '
        'btnSpnLayback4
        '
        Me.btnSpnLayback4.BackColor = System.Drawing.Color.DarkGreen
        Me.btnSpnLayback4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSpnLayback4.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSpnLayback4.ForeColor = System.Drawing.Color.White
        Me.btnSpnLayback4.Location = New System.Drawing.Point(620, 4)
        Me.btnSpnLayback4.Name = "btnSpnLayback4"
        Me.btnSpnLayback4.Size = New System.Drawing.Size(60, 48)
        Me.btnSpnLayback4.TabIndex = 45
        Me.btnSpnLayback4.Tag = "LSp4"
        Me.btnSpnLayback4.Text = "4"
        Me.btnSpnLayback4.UseVisualStyleBackColor = False
        '
        'btnSpnLayback3
        '
        Me.btnSpnLayback3.BackColor = System.Drawing.Color.Green
        Me.btnSpnLayback3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSpnLayback3.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSpnLayback3.ForeColor = System.Drawing.Color.White
        Me.btnSpnLayback3.Location = New System.Drawing.Point(552, 4)
        Me.btnSpnLayback3.Name = "btnSpnLayback3"
        Me.btnSpnLayback3.Size = New System.Drawing.Size(60, 48)
        Me.btnSpnLayback3.TabIndex = 44
        Me.btnSpnLayback3.Tag = "LSp3"
        Me.btnSpnLayback3.Text = "3"
        Me.btnSpnLayback3.UseVisualStyleBackColor = False
        '
        'btnSpnLayback2
        '
        Me.btnSpnLayback2.BackColor = System.Drawing.Color.Green
        Me.btnSpnLayback2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSpnLayback2.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSpnLayback2.ForeColor = System.Drawing.Color.White
        Me.btnSpnLayback2.Location = New System.Drawing.Point(484, 4)
        Me.btnSpnLayback2.Name = "btnSpnLayback2"
        Me.btnSpnLayback2.Size = New System.Drawing.Size(60, 48)
        Me.btnSpnLayback2.TabIndex = 43
        Me.btnSpnLayback2.Tag = "LSp2"
        Me.btnSpnLayback2.Text = "2"
        Me.btnSpnLayback2.UseVisualStyleBackColor = False
        '
        'btnSpnLayback1
        '
        Me.btnSpnLayback1.BackColor = System.Drawing.Color.ForestGreen
        Me.btnSpnLayback1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSpnLayback1.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSpnLayback1.ForeColor = System.Drawing.Color.White
        Me.btnSpnLayback1.Location = New System.Drawing.Point(416, 4)
        Me.btnSpnLayback1.Name = "btnSpnLayback1"
        Me.btnSpnLayback1.Size = New System.Drawing.Size(60, 48)
        Me.btnSpnLayback1.TabIndex = 42
        Me.btnSpnLayback1.Tag = "LSp1"
        Me.btnSpnLayback1.Text = "1"
        Me.btnSpnLayback1.UseVisualStyleBackColor = False
        '
        'btnSpnLaybackC
        '
        Me.btnSpnLaybackC.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnSpnLaybackC.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSpnLaybackC.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSpnLaybackC.ForeColor = System.Drawing.Color.White
        Me.btnSpnLaybackC.Location = New System.Drawing.Point(280, 4)
        Me.btnSpnLaybackC.Name = "btnSpnLaybackC"
        Me.btnSpnLaybackC.Size = New System.Drawing.Size(60, 48)
        Me.btnSpnLaybackC.TabIndex = 41
        Me.btnSpnLaybackC.Tag = "C_CLSp"
        Me.btnSpnLaybackC.Text = "C"
        Me.btnSpnLaybackC.UseVisualStyleBackColor = False
        '
        'btnSpnLaybackF
        '
        Me.btnSpnLaybackF.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnSpnLaybackF.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSpnLaybackF.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSpnLaybackF.ForeColor = System.Drawing.Color.White
        Me.btnSpnLaybackF.Location = New System.Drawing.Point(212, 4)
        Me.btnSpnLaybackF.Name = "btnSpnLaybackF"
        Me.btnSpnLaybackF.Size = New System.Drawing.Size(60, 48)
        Me.btnSpnLaybackF.TabIndex = 26
        Me.btnSpnLaybackF.Tag = "F_FLSp"
        Me.btnSpnLaybackF.Text = "F"
        Me.btnSpnLaybackF.UseVisualStyleBackColor = False
        '
        'btnSpnLayback
        '
        Me.btnSpnLayback.BackColor = System.Drawing.Color.Black
        Me.btnSpnLayback.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSpnLayback.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSpnLayback.ForeColor = System.Drawing.Color.White
        Me.btnSpnLayback.Location = New System.Drawing.Point(8, 4)
        Me.btnSpnLayback.Name = "btnSpnLayback"
        Me.btnSpnLayback.Size = New System.Drawing.Size(196, 48)
        Me.btnSpnLayback.TabIndex = 40
        Me.btnSpnLayback.Tag = "O_LSp"
        Me.btnSpnLayback.Text = "LAYBACK"
        Me.btnSpnLayback.UseVisualStyleBackColor = False
        '
        'pnlSpCo
        '
        Me.pnlSpCo.BackColor = System.Drawing.Color.Silver
        Me.pnlSpCo.Controls.Add(Me.btnSpnComboB)
        Me.pnlSpCo.Controls.Add(Me.btnSpnCombo4)
        Me.pnlSpCo.Controls.Add(Me.btnSpnCombo3)
        Me.pnlSpCo.Controls.Add(Me.btnSpnCombo2)
        Me.pnlSpCo.Controls.Add(Me.btnSpnCombo1)
        Me.pnlSpCo.Controls.Add(Me.btnSpnComboC)
        Me.pnlSpCo.Controls.Add(Me.btnSpnComboF)
        Me.pnlSpCo.Controls.Add(Me.btnSpnCombo)
        Me.pnlSpCo.Location = New System.Drawing.Point(12, 292)
        Me.pnlSpCo.Name = "pnlSpCo"
        Me.pnlSpCo.Size = New System.Drawing.Size(684, 68)
        Me.pnlSpCo.TabIndex = 37
        Me.pnlSpCo.Tag = "CoSp"
        '
        'btnSpnComboB
        '
        Me.btnSpnComboB.BackColor = System.Drawing.Color.OliveDrab
        Me.btnSpnComboB.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSpnComboB.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSpnComboB.ForeColor = System.Drawing.Color.White
        Me.btnSpnComboB.Location = New System.Drawing.Point(348, 4)
        Me.btnSpnComboB.Name = "btnSpnComboB"
        Me.btnSpnComboB.Size = New System.Drawing.Size(60, 60)
        Me.btnSpnComboB.TabIndex = 51
        Me.btnSpnComboB.Tag = "CoSpB"
        Me.btnSpnComboB.Text = "B"
        Me.btnSpnComboB.UseVisualStyleBackColor = False
        '
        'btnSpnCombo4
        '
        Me.btnSpnCombo4.BackColor = System.Drawing.Color.DarkGreen
        Me.btnSpnCombo4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSpnCombo4.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSpnCombo4.ForeColor = System.Drawing.Color.White
        Me.btnSpnCombo4.Location = New System.Drawing.Point(620, 4)
        Me.btnSpnCombo4.Name = "btnSpnCombo4"
        Me.btnSpnCombo4.Size = New System.Drawing.Size(60, 60)
        Me.btnSpnCombo4.TabIndex = 50
        Me.btnSpnCombo4.Tag = "CoSp4"
        Me.btnSpnCombo4.Text = "4"
        Me.btnSpnCombo4.UseVisualStyleBackColor = False
        '
        'btnSpnCombo3
        '
        Me.btnSpnCombo3.BackColor = System.Drawing.Color.Green
        Me.btnSpnCombo3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSpnCombo3.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSpnCombo3.ForeColor = System.Drawing.Color.White
        Me.btnSpnCombo3.Location = New System.Drawing.Point(552, 4)
        Me.btnSpnCombo3.Name = "btnSpnCombo3"
        Me.btnSpnCombo3.Size = New System.Drawing.Size(60, 60)
        Me.btnSpnCombo3.TabIndex = 49
        Me.btnSpnCombo3.Tag = "CoSp3"
        Me.btnSpnCombo3.Text = "3"
        Me.btnSpnCombo3.UseVisualStyleBackColor = False
        '
        'btnSpnCombo2
        '
        Me.btnSpnCombo2.BackColor = System.Drawing.Color.Green
        Me.btnSpnCombo2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSpnCombo2.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSpnCombo2.ForeColor = System.Drawing.Color.White
        Me.btnSpnCombo2.Location = New System.Drawing.Point(484, 4)
        Me.btnSpnCombo2.Name = "btnSpnCombo2"
        Me.btnSpnCombo2.Size = New System.Drawing.Size(60, 60)
        Me.btnSpnCombo2.TabIndex = 48
        Me.btnSpnCombo2.Tag = "CoSp2"
        Me.btnSpnCombo2.Text = "2"
        Me.btnSpnCombo2.UseVisualStyleBackColor = False
        '
        'btnSpnCombo1
        '
        Me.btnSpnCombo1.BackColor = System.Drawing.Color.ForestGreen
        Me.btnSpnCombo1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSpnCombo1.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSpnCombo1.ForeColor = System.Drawing.Color.White
        Me.btnSpnCombo1.Location = New System.Drawing.Point(416, 4)
        Me.btnSpnCombo1.Name = "btnSpnCombo1"
        Me.btnSpnCombo1.Size = New System.Drawing.Size(60, 60)
        Me.btnSpnCombo1.TabIndex = 47
        Me.btnSpnCombo1.Tag = "CoSp1"
        Me.btnSpnCombo1.Text = "1"
        Me.btnSpnCombo1.UseVisualStyleBackColor = False
        '
        'btnSpnComboC
        '
        Me.btnSpnComboC.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnSpnComboC.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSpnComboC.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSpnComboC.ForeColor = System.Drawing.Color.White
        Me.btnSpnComboC.Location = New System.Drawing.Point(280, 4)
        Me.btnSpnComboC.Name = "btnSpnComboC"
        Me.btnSpnComboC.Size = New System.Drawing.Size(60, 60)
        Me.btnSpnComboC.TabIndex = 46
        Me.btnSpnComboC.Tag = "C_CCoSp"
        Me.btnSpnComboC.Text = "C"
        Me.btnSpnComboC.UseVisualStyleBackColor = False
        '
        'btnSpnComboF
        '
        Me.btnSpnComboF.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnSpnComboF.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSpnComboF.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSpnComboF.ForeColor = System.Drawing.Color.White
        Me.btnSpnComboF.Location = New System.Drawing.Point(212, 4)
        Me.btnSpnComboF.Name = "btnSpnComboF"
        Me.btnSpnComboF.Size = New System.Drawing.Size(60, 60)
        Me.btnSpnComboF.TabIndex = 45
        Me.btnSpnComboF.Tag = "F_FCoSp"
        Me.btnSpnComboF.Text = "F"
        Me.btnSpnComboF.UseVisualStyleBackColor = False
        '
        'btnSpnCombo
        '
        Me.btnSpnCombo.BackColor = System.Drawing.Color.Black
        Me.btnSpnCombo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSpnCombo.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSpnCombo.ForeColor = System.Drawing.Color.White
        Me.btnSpnCombo.Location = New System.Drawing.Point(8, 4)
        Me.btnSpnCombo.Name = "btnSpnCombo"
        Me.btnSpnCombo.Size = New System.Drawing.Size(196, 60)
        Me.btnSpnCombo.TabIndex = 40
        Me.btnSpnCombo.Tag = "O_CoSp"
        Me.btnSpnCombo.Text = "COMBO" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "SPIN" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.btnSpnCombo.UseVisualStyleBackColor = False
        '
        'pnlStCh
        '
        Me.pnlStCh.BackColor = System.Drawing.Color.White
        Me.pnlStCh.Controls.Add(Me.btnChrSeq1)
        Me.pnlStCh.Controls.Add(Me.btnChrSeq)
        Me.pnlStCh.Location = New System.Drawing.Point(12, 468)
        Me.pnlStCh.Name = "pnlStCh"
        Me.pnlStCh.Size = New System.Drawing.Size(684, 56)
        Me.pnlStCh.TabIndex = 31
        Me.pnlStCh.Tag = "ChSq"
        '
        'btnChrSeq1
        '
        Me.btnChrSeq1.BackColor = System.Drawing.Color.ForestGreen
        Me.btnChrSeq1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnChrSeq1.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnChrSeq1.ForeColor = System.Drawing.Color.White
        Me.btnChrSeq1.Location = New System.Drawing.Point(348, 4)
        Me.btnChrSeq1.Name = "btnChrSeq1"
        Me.btnChrSeq1.Size = New System.Drawing.Size(128, 48)
        Me.btnChrSeq1.TabIndex = 43
        Me.btnChrSeq1.Tag = "ChSq1"
        Me.btnChrSeq1.Text = "1"
        Me.btnChrSeq1.UseVisualStyleBackColor = False
        '
        'btnChrSeq
        '
        Me.btnChrSeq.BackColor = System.Drawing.Color.Black
        Me.btnChrSeq.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnChrSeq.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnChrSeq.ForeColor = System.Drawing.Color.White
        Me.btnChrSeq.Location = New System.Drawing.Point(8, 4)
        Me.btnChrSeq.Name = "btnChrSeq"
        Me.btnChrSeq.Size = New System.Drawing.Size(284, 48)
        Me.btnChrSeq.TabIndex = 40
        Me.btnChrSeq.Tag = "ChSq"
        Me.btnChrSeq.Text = "CHOREO SEQ."
        Me.btnChrSeq.UseVisualStyleBackColor = False
        '
        'pnlSpS
        '
        Me.pnlSpS.BackColor = System.Drawing.Color.Silver
        Me.pnlSpS.Controls.Add(Me.btnSpnSitB)
        Me.pnlSpS.Controls.Add(Me.btnSpnSit4)
        Me.pnlSpS.Controls.Add(Me.btnSpnSit3)
        Me.pnlSpS.Controls.Add(Me.btnSpnSit2)
        Me.pnlSpS.Controls.Add(Me.btnSpnSit1)
        Me.pnlSpS.Controls.Add(Me.btnSpnSitC)
        Me.pnlSpS.Controls.Add(Me.btnSpnSitF)
        Me.pnlSpS.Controls.Add(Me.btnSpnSit)
        Me.pnlSpS.Location = New System.Drawing.Point(12, 52)
        Me.pnlSpS.Name = "pnlSpS"
        Me.pnlSpS.Size = New System.Drawing.Size(684, 56)
        Me.pnlSpS.TabIndex = 1
        Me.pnlSpS.Tag = "SSp"
        '
        'btnSpnSitB
        '
        Me.btnSpnSitB.BackColor = System.Drawing.Color.OliveDrab
        Me.btnSpnSitB.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSpnSitB.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSpnSitB.ForeColor = System.Drawing.Color.White
        Me.btnSpnSitB.Location = New System.Drawing.Point(348, 4)
        Me.btnSpnSitB.Name = "btnSpnSitB"
        Me.btnSpnSitB.Size = New System.Drawing.Size(60, 48)
        Me.btnSpnSitB.TabIndex = 46
        Me.btnSpnSitB.Tag = "SSpB"
        Me.btnSpnSitB.Text = "B"
        Me.btnSpnSitB.UseVisualStyleBackColor = False
        '
        'btnSpnSit4
        '
        Me.btnSpnSit4.BackColor = System.Drawing.Color.DarkGreen
        Me.btnSpnSit4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSpnSit4.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSpnSit4.ForeColor = System.Drawing.Color.White
        Me.btnSpnSit4.Location = New System.Drawing.Point(620, 4)
        Me.btnSpnSit4.Name = "btnSpnSit4"
        Me.btnSpnSit4.Size = New System.Drawing.Size(60, 48)
        Me.btnSpnSit4.TabIndex = 45
        Me.btnSpnSit4.Tag = "SSp4"
        Me.btnSpnSit4.Text = "4"
        Me.btnSpnSit4.UseVisualStyleBackColor = False
        '
        'btnSpnSit3
        '
        Me.btnSpnSit3.BackColor = System.Drawing.Color.Green
        Me.btnSpnSit3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSpnSit3.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSpnSit3.ForeColor = System.Drawing.Color.White
        Me.btnSpnSit3.Location = New System.Drawing.Point(552, 4)
        Me.btnSpnSit3.Name = "btnSpnSit3"
        Me.btnSpnSit3.Size = New System.Drawing.Size(60, 48)
        Me.btnSpnSit3.TabIndex = 44
        Me.btnSpnSit3.Tag = "SSp3"
        Me.btnSpnSit3.Text = "3"
        Me.btnSpnSit3.UseVisualStyleBackColor = False
        '
        'btnSpnSit2
        '
        Me.btnSpnSit2.BackColor = System.Drawing.Color.Green
        Me.btnSpnSit2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSpnSit2.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSpnSit2.ForeColor = System.Drawing.Color.White
        Me.btnSpnSit2.Location = New System.Drawing.Point(484, 4)
        Me.btnSpnSit2.Name = "btnSpnSit2"
        Me.btnSpnSit2.Size = New System.Drawing.Size(60, 48)
        Me.btnSpnSit2.TabIndex = 43
        Me.btnSpnSit2.Tag = "SSp2"
        Me.btnSpnSit2.Text = "2"
        Me.btnSpnSit2.UseVisualStyleBackColor = False
        '
        'btnSpnSit1
        '
        Me.btnSpnSit1.BackColor = System.Drawing.Color.ForestGreen
        Me.btnSpnSit1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSpnSit1.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSpnSit1.ForeColor = System.Drawing.Color.White
        Me.btnSpnSit1.Location = New System.Drawing.Point(416, 4)
        Me.btnSpnSit1.Name = "btnSpnSit1"
        Me.btnSpnSit1.Size = New System.Drawing.Size(60, 48)
        Me.btnSpnSit1.TabIndex = 42
        Me.btnSpnSit1.Tag = "SSp1"
        Me.btnSpnSit1.Text = "1"
        Me.btnSpnSit1.UseVisualStyleBackColor = False
        '
        'btnSpnSitC
        '
        Me.btnSpnSitC.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnSpnSitC.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSpnSitC.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSpnSitC.ForeColor = System.Drawing.Color.White
        Me.btnSpnSitC.Location = New System.Drawing.Point(280, 4)
        Me.btnSpnSitC.Name = "btnSpnSitC"
        Me.btnSpnSitC.Size = New System.Drawing.Size(60, 48)
        Me.btnSpnSitC.TabIndex = 41
        Me.btnSpnSitC.Tag = "C_CSSp"
        Me.btnSpnSitC.Text = "C"
        Me.btnSpnSitC.UseVisualStyleBackColor = False
        '
        'btnSpnSitF
        '
        Me.btnSpnSitF.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnSpnSitF.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSpnSitF.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSpnSitF.ForeColor = System.Drawing.Color.White
        Me.btnSpnSitF.Location = New System.Drawing.Point(212, 4)
        Me.btnSpnSitF.Name = "btnSpnSitF"
        Me.btnSpnSitF.Size = New System.Drawing.Size(60, 48)
        Me.btnSpnSitF.TabIndex = 26
        Me.btnSpnSitF.Tag = "F_FSSp"
        Me.btnSpnSitF.Text = "F"
        Me.btnSpnSitF.UseVisualStyleBackColor = False
        '
        'btnSpnSit
        '
        Me.btnSpnSit.BackColor = System.Drawing.Color.Black
        Me.btnSpnSit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSpnSit.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSpnSit.ForeColor = System.Drawing.Color.White
        Me.btnSpnSit.Location = New System.Drawing.Point(8, 4)
        Me.btnSpnSit.Name = "btnSpnSit"
        Me.btnSpnSit.Size = New System.Drawing.Size(196, 48)
        Me.btnSpnSit.TabIndex = 40
        Me.btnSpnSit.Tag = "O_SSp"
        Me.btnSpnSit.Text = "SIT"
        Me.btnSpnSit.UseVisualStyleBackColor = False
        '
        'frmMainSingle
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(716, 588)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label14)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmMainSingle"
        Me.Text = "frmMain"
        CType(Me.GcResize, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.pnlJpEu.ResumeLayout(False)
        Me.pnlJpS.ResumeLayout(False)
        Me.pnlJpLz.ResumeLayout(False)
        Me.pnlJpF.ResumeLayout(False)
        Me.pnlJpLo.ResumeLayout(False)
        Me.pnlJpT.ResumeLayout(False)
        Me.pnlJpA.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.pnlStSq.ResumeLayout(False)
        Me.pnlSpC.ResumeLayout(False)
        Me.pnlSpU.ResumeLayout(False)
        Me.pnlSpL.ResumeLayout(False)
        Me.pnlSpCo.ResumeLayout(False)
        Me.pnlStCh.ResumeLayout(False)
        Me.pnlSpS.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
