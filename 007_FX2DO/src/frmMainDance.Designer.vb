Partial Class frmMainDance
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMainDance))
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.GcResize = New GrapeCity.Win.Components.GcResize(Me.components)
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.btnS_in_Tw = New System.Windows.Forms.Button()
        Me.pnlSp2 = New System.Windows.Forms.Panel()
        Me.pnlTw0 = New System.Windows.Forms.Panel()
        Me.btnTwizLB = New System.Windows.Forms.Button()
        Me.btnTwizL4 = New System.Windows.Forms.Button()
        Me.btnTwizL3 = New System.Windows.Forms.Button()
        Me.btnTwizL2 = New System.Windows.Forms.Button()
        Me.btnTwizL1 = New System.Windows.Forms.Button()
        Me.btnTwizL = New System.Windows.Forms.Button()
        Me.pnlTw1 = New System.Windows.Forms.Panel()
        Me.btnTwizMB = New System.Windows.Forms.Button()
        Me.btnTwizM4 = New System.Windows.Forms.Button()
        Me.btnTwizM3 = New System.Windows.Forms.Button()
        Me.btnTwizM2 = New System.Windows.Forms.Button()
        Me.btnTwizM1 = New System.Windows.Forms.Button()
        Me.btnTwizM = New System.Windows.Forms.Button()
        Me.Panel22 = New System.Windows.Forms.Panel()
        Me.btnSpinExEl = New System.Windows.Forms.Button()
        Me.btnSpin_ExEl = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lblTwizzle = New System.Windows.Forms.Label()
        Me.pnlSp1 = New System.Windows.Forms.Panel()
        Me.btnSpin_ComboB = New System.Windows.Forms.Button()
        Me.btnSpin_Combo4 = New System.Windows.Forms.Button()
        Me.btnSpin_Combo3 = New System.Windows.Forms.Button()
        Me.btnSpin_Combo2 = New System.Windows.Forms.Button()
        Me.btnSpin_Combo1 = New System.Windows.Forms.Button()
        Me.btnSpin_Combo = New System.Windows.Forms.Button()
        Me.pnlSp0 = New System.Windows.Forms.Panel()
        Me.btnSpin_SpinB = New System.Windows.Forms.Button()
        Me.btnSpin_Spin4 = New System.Windows.Forms.Button()
        Me.btnSpin_Spin3 = New System.Windows.Forms.Button()
        Me.btnSpin_Spin2 = New System.Windows.Forms.Button()
        Me.btnSpin_Spin1 = New System.Windows.Forms.Button()
        Me.btnSpin_Spin = New System.Windows.Forms.Button()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.btnLift = New System.Windows.Forms.Button()
        Me.Panel18 = New System.Windows.Forms.Panel()
        Me.btnLiftExEl = New System.Windows.Forms.Button()
        Me.btnLift_ExEl = New System.Windows.Forms.Button()
        Me.btnLift_Plus = New System.Windows.Forms.Button()
        Me.pnlLi3 = New System.Windows.Forms.Panel()
        Me.btnLift_RotaB = New System.Windows.Forms.Button()
        Me.btnLift_Rota4 = New System.Windows.Forms.Button()
        Me.btnLift_Rota3 = New System.Windows.Forms.Button()
        Me.btnLift_Rota2 = New System.Windows.Forms.Button()
        Me.btnLift_Rota1 = New System.Windows.Forms.Button()
        Me.btnLift_Rota = New System.Windows.Forms.Button()
        Me.pnlLi2 = New System.Windows.Forms.Panel()
        Me.btnLift_CurvB = New System.Windows.Forms.Button()
        Me.btnLift_Curv4 = New System.Windows.Forms.Button()
        Me.btnLift_Curv3 = New System.Windows.Forms.Button()
        Me.btnLift_Curv2 = New System.Windows.Forms.Button()
        Me.btnLift_Curv1 = New System.Windows.Forms.Button()
        Me.btnLift_Curv = New System.Windows.Forms.Button()
        Me.pnlLi1 = New System.Windows.Forms.Panel()
        Me.btnLift_StraB = New System.Windows.Forms.Button()
        Me.btnLift_Stra4 = New System.Windows.Forms.Button()
        Me.btnLift_Stra3 = New System.Windows.Forms.Button()
        Me.btnLift_Stra2 = New System.Windows.Forms.Button()
        Me.btnLift_Stra1 = New System.Windows.Forms.Button()
        Me.btnLift_Stra = New System.Windows.Forms.Button()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.btnLift_Lift = New System.Windows.Forms.Button()
        Me.btnLift_Combo = New System.Windows.Forms.Button()
        Me.pnlLi0 = New System.Windows.Forms.Panel()
        Me.btnLift_StatB = New System.Windows.Forms.Button()
        Me.btnLift_Stat4 = New System.Windows.Forms.Button()
        Me.btnLift_Stat3 = New System.Windows.Forms.Button()
        Me.btnLift_Stat2 = New System.Windows.Forms.Button()
        Me.btnLift_Stat1 = New System.Windows.Forms.Button()
        Me.btnLift_Stat = New System.Windows.Forms.Button()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.pnlSt4 = New System.Windows.Forms.Panel()
        Me.pnlOFStL = New System.Windows.Forms.Panel()
        Me.btnOFStLB = New System.Windows.Forms.Button()
        Me.btnOFStL4 = New System.Windows.Forms.Button()
        Me.btnOFStL3 = New System.Windows.Forms.Button()
        Me.btnOFStL2 = New System.Windows.Forms.Button()
        Me.btnOFStL1 = New System.Windows.Forms.Button()
        Me.btnOFStL = New System.Windows.Forms.Button()
        Me.pnlOFStM = New System.Windows.Forms.Panel()
        Me.btnOFStMB = New System.Windows.Forms.Button()
        Me.btnOFStM4 = New System.Windows.Forms.Button()
        Me.btnOFStM3 = New System.Windows.Forms.Button()
        Me.btnOFStM2 = New System.Windows.Forms.Button()
        Me.btnOFStM1 = New System.Windows.Forms.Button()
        Me.btnOFStM = New System.Windows.Forms.Button()
        Me.btnS_in_St = New System.Windows.Forms.Button()
        Me.pnlSt5 = New System.Windows.Forms.Panel()
        Me.btnStep_ParB = New System.Windows.Forms.Button()
        Me.btnStep_Par4 = New System.Windows.Forms.Button()
        Me.btnStep_Par3 = New System.Windows.Forms.Button()
        Me.btnStep_Par2 = New System.Windows.Forms.Button()
        Me.btnStep_Par1 = New System.Windows.Forms.Button()
        Me.btnStep_Par = New System.Windows.Forms.Button()
        Me.pnlSt3 = New System.Windows.Forms.Panel()
        Me.btnStep_SerB = New System.Windows.Forms.Button()
        Me.btnStep_Ser4 = New System.Windows.Forms.Button()
        Me.btnStep_Ser3 = New System.Windows.Forms.Button()
        Me.btnStep_Ser2 = New System.Windows.Forms.Button()
        Me.btnStep_Ser1 = New System.Windows.Forms.Button()
        Me.btnStep_Ser = New System.Windows.Forms.Button()
        Me.pnlSt2 = New System.Windows.Forms.Panel()
        Me.btnStep_CirB = New System.Windows.Forms.Button()
        Me.btnStep_Cir4 = New System.Windows.Forms.Button()
        Me.btnStep_Cir3 = New System.Windows.Forms.Button()
        Me.btnStep_Cir2 = New System.Windows.Forms.Button()
        Me.btnStep_Cir1 = New System.Windows.Forms.Button()
        Me.btnStep_Cir = New System.Windows.Forms.Button()
        Me.pnlSt1 = New System.Windows.Forms.Panel()
        Me.btnStep_DiaB = New System.Windows.Forms.Button()
        Me.btnStep_Dia4 = New System.Windows.Forms.Button()
        Me.btnStep_Dia3 = New System.Windows.Forms.Button()
        Me.btnStep_Dia2 = New System.Windows.Forms.Button()
        Me.btnStep_Dia1 = New System.Windows.Forms.Button()
        Me.btnStep_Dia = New System.Windows.Forms.Button()
        Me.pnlSt0 = New System.Windows.Forms.Panel()
        Me.btnStep_MidB = New System.Windows.Forms.Button()
        Me.btnStep_Mid4 = New System.Windows.Forms.Button()
        Me.btnStep_Mid3 = New System.Windows.Forms.Button()
        Me.btnStep_Mid2 = New System.Windows.Forms.Button()
        Me.btnStep_Mid1 = New System.Windows.Forms.Button()
        Me.btnStep_Mid = New System.Windows.Forms.Button()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.btnS_in_Pt = New System.Windows.Forms.Button()
        Me.Panel19 = New System.Windows.Forms.Panel()
        Me.btnKP4_Y = New System.Windows.Forms.Button()
        Me.btnKP4_T = New System.Windows.Forms.Button()
        Me.btnKP4_N = New System.Windows.Forms.Button()
        Me.btnKP4 = New System.Windows.Forms.Button()
        Me.btnPat_Info1 = New System.Windows.Forms.Button()
        Me.btnPat_Info2 = New System.Windows.Forms.Button()
        Me.lblPDE0 = New System.Windows.Forms.Label()
        Me.btnPat_Info3 = New System.Windows.Forms.Button()
        Me.Panel32 = New System.Windows.Forms.Panel()
        Me.btnKP3_Y = New System.Windows.Forms.Button()
        Me.btnKP3_T = New System.Windows.Forms.Button()
        Me.btnKP3_N = New System.Windows.Forms.Button()
        Me.btnKP3 = New System.Windows.Forms.Button()
        Me.Panel31 = New System.Windows.Forms.Panel()
        Me.btnKP2_Y = New System.Windows.Forms.Button()
        Me.btnKP2_T = New System.Windows.Forms.Button()
        Me.btnKP2_N = New System.Windows.Forms.Button()
        Me.btnKP2 = New System.Windows.Forms.Button()
        Me.Panel30 = New System.Windows.Forms.Panel()
        Me.btnKP1_Y = New System.Windows.Forms.Button()
        Me.btnKP1_T = New System.Windows.Forms.Button()
        Me.btnKP1_N = New System.Windows.Forms.Button()
        Me.btnKP1 = New System.Windows.Forms.Button()
        Me.pnlPDE1 = New System.Windows.Forms.Panel()
        Me.btnPDE1_B = New System.Windows.Forms.Button()
        Me.btnPDE1_4 = New System.Windows.Forms.Button()
        Me.btnPDE1_3 = New System.Windows.Forms.Button()
        Me.btnPDE1_2 = New System.Windows.Forms.Button()
        Me.btnPDE1_1 = New System.Windows.Forms.Button()
        Me.btnPDE1 = New System.Windows.Forms.Button()
        Me.pnlPDE2 = New System.Windows.Forms.Panel()
        Me.btnPDE2_B = New System.Windows.Forms.Button()
        Me.btnPDE2_4 = New System.Windows.Forms.Button()
        Me.btnPDE2_3 = New System.Windows.Forms.Button()
        Me.btnPDE2_2 = New System.Windows.Forms.Button()
        Me.btnPDE2_1 = New System.Windows.Forms.Button()
        Me.btnPDE2 = New System.Windows.Forms.Button()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.pnlCh4 = New System.Windows.Forms.Panel()
        Me.btnChSt1 = New System.Windows.Forms.Button()
        Me.btnChSt = New System.Windows.Forms.Button()
        Me.pnlCh3 = New System.Windows.Forms.Panel()
        Me.btnChSli1 = New System.Windows.Forms.Button()
        Me.btnChSli = New System.Windows.Forms.Button()
        Me.pnlCh2 = New System.Windows.Forms.Panel()
        Me.btnChTw1 = New System.Windows.Forms.Button()
        Me.btnChTw = New System.Windows.Forms.Button()
        Me.pnlCh0 = New System.Windows.Forms.Panel()
        Me.btnChLi1 = New System.Windows.Forms.Button()
        Me.btnChLi = New System.Windows.Forms.Button()
        Me.pnlCh1 = New System.Windows.Forms.Panel()
        Me.btnChSp1 = New System.Windows.Forms.Button()
        Me.btnChSp = New System.Windows.Forms.Button()
        CType(Me.GcResize, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.pnlSp2.SuspendLayout()
        Me.pnlTw0.SuspendLayout()
        Me.pnlTw1.SuspendLayout()
        Me.Panel22.SuspendLayout()
        Me.pnlSp1.SuspendLayout()
        Me.pnlSp0.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.Panel18.SuspendLayout()
        Me.pnlLi3.SuspendLayout()
        Me.pnlLi2.SuspendLayout()
        Me.pnlLi1.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.pnlLi0.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.pnlSt4.SuspendLayout()
        Me.pnlOFStL.SuspendLayout()
        Me.pnlOFStM.SuspendLayout()
        Me.pnlSt5.SuspendLayout()
        Me.pnlSt3.SuspendLayout()
        Me.pnlSt2.SuspendLayout()
        Me.pnlSt1.SuspendLayout()
        Me.pnlSt0.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.Panel19.SuspendLayout()
        Me.Panel32.SuspendLayout()
        Me.Panel31.SuspendLayout()
        Me.Panel30.SuspendLayout()
        Me.pnlPDE1.SuspendLayout()
        Me.pnlPDE2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.pnlCh4.SuspendLayout()
        Me.pnlCh3.SuspendLayout()
        Me.pnlCh2.SuspendLayout()
        Me.pnlCh0.SuspendLayout()
        Me.pnlCh1.SuspendLayout()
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
        'TabControl1
        '
        Me.TabControl1.Appearance = System.Windows.Forms.TabAppearance.Buttons
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Font = New System.Drawing.Font("Arial", 14.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl1.ItemSize = New System.Drawing.Size(350, 50)
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.Padding = New System.Drawing.Point(40, 3)
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(716, 588)
        Me.TabControl1.TabIndex = 41
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.Gray
        Me.TabPage1.Controls.Add(Me.btnS_in_Tw)
        Me.TabPage1.Controls.Add(Me.pnlSp2)
        Me.TabPage1.Controls.Add(Me.Panel22)
        Me.TabPage1.Controls.Add(Me.Label3)
        Me.TabPage1.Controls.Add(Me.lblTwizzle)
        Me.TabPage1.Controls.Add(Me.pnlSp1)
        Me.TabPage1.Controls.Add(Me.pnlSp0)
        Me.TabPage1.Font = New System.Drawing.Font("游ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.TabPage1.Location = New System.Drawing.Point(4, 54)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(708, 530)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "SPIN & TWIZZLEs"
        '
        'btnS_in_Tw
        '
        Me.btnS_in_Tw.BackColor = System.Drawing.Color.Red
        Me.btnS_in_Tw.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnS_in_Tw.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnS_in_Tw.ForeColor = System.Drawing.Color.White
        Me.btnS_in_Tw.Location = New System.Drawing.Point(548, 472)
        Me.btnS_in_Tw.Name = "btnS_in_Tw"
        Me.btnS_in_Tw.Size = New System.Drawing.Size(148, 56)
        Me.btnS_in_Tw.TabIndex = 67
        Me.btnS_in_Tw.Tag = "!"
        Me.btnS_in_Tw.Text = "Separation/Hold violation 'S'"
        Me.btnS_in_Tw.UseVisualStyleBackColor = False
        '
        'pnlSp2
        '
        Me.pnlSp2.BackColor = System.Drawing.Color.Silver
        Me.pnlSp2.Controls.Add(Me.pnlTw0)
        Me.pnlSp2.Controls.Add(Me.pnlTw1)
        Me.pnlSp2.Location = New System.Drawing.Point(8, 324)
        Me.pnlSp2.Name = "pnlSp2"
        Me.pnlSp2.Size = New System.Drawing.Size(684, 136)
        Me.pnlSp2.TabIndex = 66
        Me.pnlSp2.Tag = "SqTw"
        '
        'pnlTw0
        '
        Me.pnlTw0.BackColor = System.Drawing.Color.Red
        Me.pnlTw0.Controls.Add(Me.btnTwizLB)
        Me.pnlTw0.Controls.Add(Me.btnTwizL4)
        Me.pnlTw0.Controls.Add(Me.btnTwizL3)
        Me.pnlTw0.Controls.Add(Me.btnTwizL2)
        Me.pnlTw0.Controls.Add(Me.btnTwizL1)
        Me.pnlTw0.Controls.Add(Me.btnTwizL)
        Me.pnlTw0.Location = New System.Drawing.Point(8, 8)
        Me.pnlTw0.Name = "pnlTw0"
        Me.pnlTw0.Size = New System.Drawing.Size(668, 56)
        Me.pnlTw0.TabIndex = 53
        Me.pnlTw0.Tag = "pnlTw0"
        '
        'btnTwizLB
        '
        Me.btnTwizLB.BackColor = System.Drawing.Color.OliveDrab
        Me.btnTwizLB.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnTwizLB.Font = New System.Drawing.Font("游ゴシック", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnTwizLB.ForeColor = System.Drawing.Color.White
        Me.btnTwizLB.Location = New System.Drawing.Point(312, 4)
        Me.btnTwizLB.Name = "btnTwizLB"
        Me.btnTwizLB.Size = New System.Drawing.Size(64, 48)
        Me.btnTwizLB.TabIndex = 46
        Me.btnTwizLB.Tag = "SqTwLB"
        Me.btnTwizLB.Text = "B"
        Me.btnTwizLB.UseVisualStyleBackColor = False
        '
        'btnTwizL4
        '
        Me.btnTwizL4.BackColor = System.Drawing.Color.DarkGreen
        Me.btnTwizL4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnTwizL4.Font = New System.Drawing.Font("游ゴシック", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnTwizL4.ForeColor = System.Drawing.Color.White
        Me.btnTwizL4.Location = New System.Drawing.Point(600, 4)
        Me.btnTwizL4.Name = "btnTwizL4"
        Me.btnTwizL4.Size = New System.Drawing.Size(64, 48)
        Me.btnTwizL4.TabIndex = 45
        Me.btnTwizL4.Tag = "SqTwL4"
        Me.btnTwizL4.Text = "4"
        Me.btnTwizL4.UseVisualStyleBackColor = False
        '
        'btnTwizL3
        '
        Me.btnTwizL3.BackColor = System.Drawing.Color.Green
        Me.btnTwizL3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnTwizL3.Font = New System.Drawing.Font("游ゴシック", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnTwizL3.ForeColor = System.Drawing.Color.White
        Me.btnTwizL3.Location = New System.Drawing.Point(528, 4)
        Me.btnTwizL3.Name = "btnTwizL3"
        Me.btnTwizL3.Size = New System.Drawing.Size(64, 48)
        Me.btnTwizL3.TabIndex = 44
        Me.btnTwizL3.Tag = "SqTwL3"
        Me.btnTwizL3.Text = "3"
        Me.btnTwizL3.UseVisualStyleBackColor = False
        '
        'btnTwizL2
        '
        Me.btnTwizL2.BackColor = System.Drawing.Color.ForestGreen
        Me.btnTwizL2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnTwizL2.Font = New System.Drawing.Font("游ゴシック", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnTwizL2.ForeColor = System.Drawing.Color.White
        Me.btnTwizL2.Location = New System.Drawing.Point(456, 4)
        Me.btnTwizL2.Name = "btnTwizL2"
        Me.btnTwizL2.Size = New System.Drawing.Size(64, 48)
        Me.btnTwizL2.TabIndex = 43
        Me.btnTwizL2.Tag = "SqTwL2"
        Me.btnTwizL2.Text = "2"
        Me.btnTwizL2.UseVisualStyleBackColor = False
        '
        'btnTwizL1
        '
        Me.btnTwizL1.BackColor = System.Drawing.Color.ForestGreen
        Me.btnTwizL1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnTwizL1.Font = New System.Drawing.Font("游ゴシック", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnTwizL1.ForeColor = System.Drawing.Color.White
        Me.btnTwizL1.Location = New System.Drawing.Point(384, 4)
        Me.btnTwizL1.Name = "btnTwizL1"
        Me.btnTwizL1.Size = New System.Drawing.Size(64, 48)
        Me.btnTwizL1.TabIndex = 42
        Me.btnTwizL1.Tag = "SqTwL1"
        Me.btnTwizL1.Text = "1"
        Me.btnTwizL1.UseVisualStyleBackColor = False
        '
        'btnTwizL
        '
        Me.btnTwizL.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnTwizL.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnTwizL.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTwizL.ForeColor = System.Drawing.Color.Black
        Me.btnTwizL.Location = New System.Drawing.Point(8, 4)
        Me.btnTwizL.Name = "btnTwizL"
        Me.btnTwizL.Size = New System.Drawing.Size(284, 48)
        Me.btnTwizL.TabIndex = 40
        Me.btnTwizL.Tag = "SqTwL"
        Me.btnTwizL.Text = "TWIZZLES LADY"
        Me.btnTwizL.UseVisualStyleBackColor = False
        '
        'pnlTw1
        '
        Me.pnlTw1.BackColor = System.Drawing.Color.Blue
        Me.pnlTw1.Controls.Add(Me.btnTwizMB)
        Me.pnlTw1.Controls.Add(Me.btnTwizM4)
        Me.pnlTw1.Controls.Add(Me.btnTwizM3)
        Me.pnlTw1.Controls.Add(Me.btnTwizM2)
        Me.pnlTw1.Controls.Add(Me.btnTwizM1)
        Me.pnlTw1.Controls.Add(Me.btnTwizM)
        Me.pnlTw1.Location = New System.Drawing.Point(8, 72)
        Me.pnlTw1.Name = "pnlTw1"
        Me.pnlTw1.Size = New System.Drawing.Size(668, 56)
        Me.pnlTw1.TabIndex = 51
        Me.pnlTw1.Tag = "pnlTw1"
        '
        'btnTwizMB
        '
        Me.btnTwizMB.BackColor = System.Drawing.Color.OliveDrab
        Me.btnTwizMB.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnTwizMB.Font = New System.Drawing.Font("游ゴシック", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnTwizMB.ForeColor = System.Drawing.Color.White
        Me.btnTwizMB.Location = New System.Drawing.Point(312, 4)
        Me.btnTwizMB.Name = "btnTwizMB"
        Me.btnTwizMB.Size = New System.Drawing.Size(64, 48)
        Me.btnTwizMB.TabIndex = 51
        Me.btnTwizMB.Tag = "SqTwMB"
        Me.btnTwizMB.Text = "B"
        Me.btnTwizMB.UseVisualStyleBackColor = False
        '
        'btnTwizM4
        '
        Me.btnTwizM4.BackColor = System.Drawing.Color.DarkGreen
        Me.btnTwizM4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnTwizM4.Font = New System.Drawing.Font("游ゴシック", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnTwizM4.ForeColor = System.Drawing.Color.White
        Me.btnTwizM4.Location = New System.Drawing.Point(600, 4)
        Me.btnTwizM4.Name = "btnTwizM4"
        Me.btnTwizM4.Size = New System.Drawing.Size(64, 48)
        Me.btnTwizM4.TabIndex = 50
        Me.btnTwizM4.Tag = "SqTwM4"
        Me.btnTwizM4.Text = "4"
        Me.btnTwizM4.UseVisualStyleBackColor = False
        '
        'btnTwizM3
        '
        Me.btnTwizM3.BackColor = System.Drawing.Color.Green
        Me.btnTwizM3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnTwizM3.Font = New System.Drawing.Font("游ゴシック", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnTwizM3.ForeColor = System.Drawing.Color.White
        Me.btnTwizM3.Location = New System.Drawing.Point(528, 4)
        Me.btnTwizM3.Name = "btnTwizM3"
        Me.btnTwizM3.Size = New System.Drawing.Size(64, 48)
        Me.btnTwizM3.TabIndex = 49
        Me.btnTwizM3.Tag = "SqTwM3"
        Me.btnTwizM3.Text = "3"
        Me.btnTwizM3.UseVisualStyleBackColor = False
        '
        'btnTwizM2
        '
        Me.btnTwizM2.BackColor = System.Drawing.Color.ForestGreen
        Me.btnTwizM2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnTwizM2.Font = New System.Drawing.Font("游ゴシック", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnTwizM2.ForeColor = System.Drawing.Color.White
        Me.btnTwizM2.Location = New System.Drawing.Point(456, 4)
        Me.btnTwizM2.Name = "btnTwizM2"
        Me.btnTwizM2.Size = New System.Drawing.Size(64, 48)
        Me.btnTwizM2.TabIndex = 48
        Me.btnTwizM2.Tag = "SqTwM2"
        Me.btnTwizM2.Text = "2"
        Me.btnTwizM2.UseVisualStyleBackColor = False
        '
        'btnTwizM1
        '
        Me.btnTwizM1.BackColor = System.Drawing.Color.ForestGreen
        Me.btnTwizM1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnTwizM1.Font = New System.Drawing.Font("游ゴシック", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnTwizM1.ForeColor = System.Drawing.Color.White
        Me.btnTwizM1.Location = New System.Drawing.Point(384, 4)
        Me.btnTwizM1.Name = "btnTwizM1"
        Me.btnTwizM1.Size = New System.Drawing.Size(64, 48)
        Me.btnTwizM1.TabIndex = 47
        Me.btnTwizM1.Tag = "SqTwM1"
        Me.btnTwizM1.Text = "1"
        Me.btnTwizM1.UseVisualStyleBackColor = False
        '
        'btnTwizM
        '
        Me.btnTwizM.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnTwizM.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnTwizM.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTwizM.ForeColor = System.Drawing.Color.Black
        Me.btnTwizM.Location = New System.Drawing.Point(8, 4)
        Me.btnTwizM.Name = "btnTwizM"
        Me.btnTwizM.Size = New System.Drawing.Size(284, 48)
        Me.btnTwizM.TabIndex = 40
        Me.btnTwizM.Tag = "SqTwM"
        Me.btnTwizM.Text = "TWIZZLES MAN"
        Me.btnTwizM.UseVisualStyleBackColor = False
        '
        'Panel22
        '
        Me.Panel22.BackColor = System.Drawing.Color.White
        Me.Panel22.Controls.Add(Me.btnSpinExEl)
        Me.Panel22.Controls.Add(Me.btnSpin_ExEl)
        Me.Panel22.Location = New System.Drawing.Point(356, 180)
        Me.Panel22.Name = "Panel22"
        Me.Panel22.Size = New System.Drawing.Size(340, 52)
        Me.Panel22.TabIndex = 65
        '
        'btnSpinExEl
        '
        Me.btnSpinExEl.BackColor = System.Drawing.Color.Black
        Me.btnSpinExEl.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSpinExEl.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSpinExEl.ForeColor = System.Drawing.Color.White
        Me.btnSpinExEl.Location = New System.Drawing.Point(8, 4)
        Me.btnSpinExEl.Name = "btnSpinExEl"
        Me.btnSpinExEl.Size = New System.Drawing.Size(156, 44)
        Me.btnSpinExEl.TabIndex = 40
        Me.btnSpinExEl.Tag = "ExEl"
        Me.btnSpinExEl.Text = "Extra Element"
        Me.btnSpinExEl.UseVisualStyleBackColor = False
        '
        'btnSpin_ExEl
        '
        Me.btnSpin_ExEl.BackColor = System.Drawing.Color.Fuchsia
        Me.btnSpin_ExEl.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSpin_ExEl.Font = New System.Drawing.Font("游ゴシック", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnSpin_ExEl.ForeColor = System.Drawing.Color.White
        Me.btnSpin_ExEl.Location = New System.Drawing.Point(176, 4)
        Me.btnSpin_ExEl.Name = "btnSpin_ExEl"
        Me.btnSpin_ExEl.Size = New System.Drawing.Size(156, 42)
        Me.btnSpin_ExEl.TabIndex = 33
        Me.btnSpin_ExEl.Tag = "+COMBO"
        Me.btnSpin_ExEl.Text = "+ExEl"
        Me.btnSpin_ExEl.UseVisualStyleBackColor = False
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label3.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(12, 16)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(136, 32)
        Me.Label3.TabIndex = 64
        Me.Label3.Text = "SPIN"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblTwizzle
        '
        Me.lblTwizzle.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblTwizzle.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTwizzle.ForeColor = System.Drawing.Color.White
        Me.lblTwizzle.Location = New System.Drawing.Point(12, 280)
        Me.lblTwizzle.Name = "lblTwizzle"
        Me.lblTwizzle.Size = New System.Drawing.Size(320, 32)
        Me.lblTwizzle.TabIndex = 63
        Me.lblTwizzle.Text = "SEQUENTIAL TWIZZLES"
        Me.lblTwizzle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnlSp1
        '
        Me.pnlSp1.BackColor = System.Drawing.Color.White
        Me.pnlSp1.Controls.Add(Me.btnSpin_ComboB)
        Me.pnlSp1.Controls.Add(Me.btnSpin_Combo4)
        Me.pnlSp1.Controls.Add(Me.btnSpin_Combo3)
        Me.pnlSp1.Controls.Add(Me.btnSpin_Combo2)
        Me.pnlSp1.Controls.Add(Me.btnSpin_Combo1)
        Me.pnlSp1.Controls.Add(Me.btnSpin_Combo)
        Me.pnlSp1.Location = New System.Drawing.Point(12, 120)
        Me.pnlSp1.Name = "pnlSp1"
        Me.pnlSp1.Size = New System.Drawing.Size(684, 56)
        Me.pnlSp1.TabIndex = 46
        Me.pnlSp1.Tag = "CoSp"
        '
        'btnSpin_ComboB
        '
        Me.btnSpin_ComboB.BackColor = System.Drawing.Color.OliveDrab
        Me.btnSpin_ComboB.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSpin_ComboB.Font = New System.Drawing.Font("游ゴシック", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnSpin_ComboB.ForeColor = System.Drawing.Color.White
        Me.btnSpin_ComboB.Location = New System.Drawing.Point(320, 4)
        Me.btnSpin_ComboB.Name = "btnSpin_ComboB"
        Me.btnSpin_ComboB.Size = New System.Drawing.Size(64, 48)
        Me.btnSpin_ComboB.TabIndex = 46
        Me.btnSpin_ComboB.Tag = "CoSpB"
        Me.btnSpin_ComboB.Text = "B"
        Me.btnSpin_ComboB.UseVisualStyleBackColor = False
        '
        'btnSpin_Combo4
        '
        Me.btnSpin_Combo4.BackColor = System.Drawing.Color.DarkGreen
        Me.btnSpin_Combo4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSpin_Combo4.Font = New System.Drawing.Font("游ゴシック", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnSpin_Combo4.ForeColor = System.Drawing.Color.White
        Me.btnSpin_Combo4.Location = New System.Drawing.Point(608, 4)
        Me.btnSpin_Combo4.Name = "btnSpin_Combo4"
        Me.btnSpin_Combo4.Size = New System.Drawing.Size(64, 48)
        Me.btnSpin_Combo4.TabIndex = 45
        Me.btnSpin_Combo4.Tag = "CoSp4"
        Me.btnSpin_Combo4.Text = "4"
        Me.btnSpin_Combo4.UseVisualStyleBackColor = False
        '
        'btnSpin_Combo3
        '
        Me.btnSpin_Combo3.BackColor = System.Drawing.Color.Green
        Me.btnSpin_Combo3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSpin_Combo3.Font = New System.Drawing.Font("游ゴシック", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnSpin_Combo3.ForeColor = System.Drawing.Color.White
        Me.btnSpin_Combo3.Location = New System.Drawing.Point(536, 4)
        Me.btnSpin_Combo3.Name = "btnSpin_Combo3"
        Me.btnSpin_Combo3.Size = New System.Drawing.Size(64, 48)
        Me.btnSpin_Combo3.TabIndex = 44
        Me.btnSpin_Combo3.Tag = "CoSp3"
        Me.btnSpin_Combo3.Text = "3"
        Me.btnSpin_Combo3.UseVisualStyleBackColor = False
        '
        'btnSpin_Combo2
        '
        Me.btnSpin_Combo2.BackColor = System.Drawing.Color.ForestGreen
        Me.btnSpin_Combo2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSpin_Combo2.Font = New System.Drawing.Font("游ゴシック", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnSpin_Combo2.ForeColor = System.Drawing.Color.White
        Me.btnSpin_Combo2.Location = New System.Drawing.Point(464, 4)
        Me.btnSpin_Combo2.Name = "btnSpin_Combo2"
        Me.btnSpin_Combo2.Size = New System.Drawing.Size(64, 48)
        Me.btnSpin_Combo2.TabIndex = 43
        Me.btnSpin_Combo2.Tag = "CoSp2"
        Me.btnSpin_Combo2.Text = "2"
        Me.btnSpin_Combo2.UseVisualStyleBackColor = False
        '
        'btnSpin_Combo1
        '
        Me.btnSpin_Combo1.BackColor = System.Drawing.Color.ForestGreen
        Me.btnSpin_Combo1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSpin_Combo1.Font = New System.Drawing.Font("游ゴシック", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnSpin_Combo1.ForeColor = System.Drawing.Color.White
        Me.btnSpin_Combo1.Location = New System.Drawing.Point(392, 4)
        Me.btnSpin_Combo1.Name = "btnSpin_Combo1"
        Me.btnSpin_Combo1.Size = New System.Drawing.Size(64, 48)
        Me.btnSpin_Combo1.TabIndex = 42
        Me.btnSpin_Combo1.Tag = "CoSp1"
        Me.btnSpin_Combo1.Text = "1"
        Me.btnSpin_Combo1.UseVisualStyleBackColor = False
        '
        'btnSpin_Combo
        '
        Me.btnSpin_Combo.BackColor = System.Drawing.Color.Black
        Me.btnSpin_Combo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSpin_Combo.Font = New System.Drawing.Font("Arial", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSpin_Combo.ForeColor = System.Drawing.Color.White
        Me.btnSpin_Combo.Location = New System.Drawing.Point(8, 4)
        Me.btnSpin_Combo.Name = "btnSpin_Combo"
        Me.btnSpin_Combo.Size = New System.Drawing.Size(284, 48)
        Me.btnSpin_Combo.TabIndex = 40
        Me.btnSpin_Combo.Tag = "CoSp"
        Me.btnSpin_Combo.Text = "COMBINATION SPIN"
        Me.btnSpin_Combo.UseVisualStyleBackColor = False
        '
        'pnlSp0
        '
        Me.pnlSp0.BackColor = System.Drawing.Color.Silver
        Me.pnlSp0.Controls.Add(Me.btnSpin_SpinB)
        Me.pnlSp0.Controls.Add(Me.btnSpin_Spin4)
        Me.pnlSp0.Controls.Add(Me.btnSpin_Spin3)
        Me.pnlSp0.Controls.Add(Me.btnSpin_Spin2)
        Me.pnlSp0.Controls.Add(Me.btnSpin_Spin1)
        Me.pnlSp0.Controls.Add(Me.btnSpin_Spin)
        Me.pnlSp0.Location = New System.Drawing.Point(12, 60)
        Me.pnlSp0.Name = "pnlSp0"
        Me.pnlSp0.Size = New System.Drawing.Size(684, 56)
        Me.pnlSp0.TabIndex = 45
        Me.pnlSp0.Tag = "Sp"
        '
        'btnSpin_SpinB
        '
        Me.btnSpin_SpinB.BackColor = System.Drawing.Color.OliveDrab
        Me.btnSpin_SpinB.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSpin_SpinB.Font = New System.Drawing.Font("游ゴシック", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnSpin_SpinB.ForeColor = System.Drawing.Color.White
        Me.btnSpin_SpinB.Location = New System.Drawing.Point(320, 4)
        Me.btnSpin_SpinB.Name = "btnSpin_SpinB"
        Me.btnSpin_SpinB.Size = New System.Drawing.Size(64, 48)
        Me.btnSpin_SpinB.TabIndex = 46
        Me.btnSpin_SpinB.Tag = "SpB"
        Me.btnSpin_SpinB.Text = "B"
        Me.btnSpin_SpinB.UseVisualStyleBackColor = False
        '
        'btnSpin_Spin4
        '
        Me.btnSpin_Spin4.BackColor = System.Drawing.Color.DarkGreen
        Me.btnSpin_Spin4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSpin_Spin4.Font = New System.Drawing.Font("游ゴシック", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnSpin_Spin4.ForeColor = System.Drawing.Color.White
        Me.btnSpin_Spin4.Location = New System.Drawing.Point(608, 4)
        Me.btnSpin_Spin4.Name = "btnSpin_Spin4"
        Me.btnSpin_Spin4.Size = New System.Drawing.Size(64, 48)
        Me.btnSpin_Spin4.TabIndex = 45
        Me.btnSpin_Spin4.Tag = "Sp4"
        Me.btnSpin_Spin4.Text = "4"
        Me.btnSpin_Spin4.UseVisualStyleBackColor = False
        '
        'btnSpin_Spin3
        '
        Me.btnSpin_Spin3.BackColor = System.Drawing.Color.Green
        Me.btnSpin_Spin3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSpin_Spin3.Font = New System.Drawing.Font("游ゴシック", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnSpin_Spin3.ForeColor = System.Drawing.Color.White
        Me.btnSpin_Spin3.Location = New System.Drawing.Point(536, 4)
        Me.btnSpin_Spin3.Name = "btnSpin_Spin3"
        Me.btnSpin_Spin3.Size = New System.Drawing.Size(64, 48)
        Me.btnSpin_Spin3.TabIndex = 44
        Me.btnSpin_Spin3.Tag = "Sp3"
        Me.btnSpin_Spin3.Text = "3"
        Me.btnSpin_Spin3.UseVisualStyleBackColor = False
        '
        'btnSpin_Spin2
        '
        Me.btnSpin_Spin2.BackColor = System.Drawing.Color.ForestGreen
        Me.btnSpin_Spin2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSpin_Spin2.Font = New System.Drawing.Font("游ゴシック", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnSpin_Spin2.ForeColor = System.Drawing.Color.White
        Me.btnSpin_Spin2.Location = New System.Drawing.Point(464, 4)
        Me.btnSpin_Spin2.Name = "btnSpin_Spin2"
        Me.btnSpin_Spin2.Size = New System.Drawing.Size(64, 48)
        Me.btnSpin_Spin2.TabIndex = 43
        Me.btnSpin_Spin2.Tag = "Sp2"
        Me.btnSpin_Spin2.Text = "2"
        Me.btnSpin_Spin2.UseVisualStyleBackColor = False
        '
        'btnSpin_Spin1
        '
        Me.btnSpin_Spin1.BackColor = System.Drawing.Color.ForestGreen
        Me.btnSpin_Spin1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSpin_Spin1.Font = New System.Drawing.Font("游ゴシック", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnSpin_Spin1.ForeColor = System.Drawing.Color.White
        Me.btnSpin_Spin1.Location = New System.Drawing.Point(392, 4)
        Me.btnSpin_Spin1.Name = "btnSpin_Spin1"
        Me.btnSpin_Spin1.Size = New System.Drawing.Size(64, 48)
        Me.btnSpin_Spin1.TabIndex = 42
        Me.btnSpin_Spin1.Tag = "Sp1"
        Me.btnSpin_Spin1.Text = "1"
        Me.btnSpin_Spin1.UseVisualStyleBackColor = False
        '
        'btnSpin_Spin
        '
        Me.btnSpin_Spin.BackColor = System.Drawing.Color.Black
        Me.btnSpin_Spin.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSpin_Spin.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSpin_Spin.ForeColor = System.Drawing.Color.White
        Me.btnSpin_Spin.Location = New System.Drawing.Point(8, 4)
        Me.btnSpin_Spin.Name = "btnSpin_Spin"
        Me.btnSpin_Spin.Size = New System.Drawing.Size(284, 48)
        Me.btnSpin_Spin.TabIndex = 40
        Me.btnSpin_Spin.Tag = "Sp"
        Me.btnSpin_Spin.Text = "SPIN"
        Me.btnSpin_Spin.UseVisualStyleBackColor = False
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.Color.DimGray
        Me.TabPage2.Controls.Add(Me.btnLift)
        Me.TabPage2.Controls.Add(Me.Panel18)
        Me.TabPage2.Controls.Add(Me.btnLift_Plus)
        Me.TabPage2.Controls.Add(Me.pnlLi3)
        Me.TabPage2.Controls.Add(Me.pnlLi2)
        Me.TabPage2.Controls.Add(Me.pnlLi1)
        Me.TabPage2.Controls.Add(Me.Panel9)
        Me.TabPage2.Controls.Add(Me.pnlLi0)
        Me.TabPage2.Location = New System.Drawing.Point(4, 54)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(708, 530)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "LIFTs"
        '
        'btnLift
        '
        Me.btnLift.BackColor = System.Drawing.Color.Black
        Me.btnLift.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnLift.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnLift.ForeColor = System.Drawing.Color.White
        Me.btnLift.Location = New System.Drawing.Point(584, 24)
        Me.btnLift.Name = "btnLift"
        Me.btnLift.Size = New System.Drawing.Size(112, 48)
        Me.btnLift.TabIndex = 52
        Me.btnLift.Tag = "StaLi"
        Me.btnLift.Text = " LIFT"
        Me.btnLift.UseVisualStyleBackColor = False
        Me.btnLift.Visible = False
        '
        'Panel18
        '
        Me.Panel18.BackColor = System.Drawing.Color.White
        Me.Panel18.Controls.Add(Me.btnLiftExEl)
        Me.Panel18.Controls.Add(Me.btnLift_ExEl)
        Me.Panel18.Location = New System.Drawing.Point(356, 348)
        Me.Panel18.Name = "Panel18"
        Me.Panel18.Size = New System.Drawing.Size(340, 52)
        Me.Panel18.TabIndex = 51
        '
        'btnLiftExEl
        '
        Me.btnLiftExEl.BackColor = System.Drawing.Color.Black
        Me.btnLiftExEl.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnLiftExEl.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnLiftExEl.ForeColor = System.Drawing.Color.White
        Me.btnLiftExEl.Location = New System.Drawing.Point(8, 4)
        Me.btnLiftExEl.Name = "btnLiftExEl"
        Me.btnLiftExEl.Size = New System.Drawing.Size(156, 44)
        Me.btnLiftExEl.TabIndex = 40
        Me.btnLiftExEl.Tag = "ExEl"
        Me.btnLiftExEl.Text = "Extra Element"
        Me.btnLiftExEl.UseVisualStyleBackColor = False
        '
        'btnLift_ExEl
        '
        Me.btnLift_ExEl.BackColor = System.Drawing.Color.Fuchsia
        Me.btnLift_ExEl.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnLift_ExEl.Font = New System.Drawing.Font("游ゴシック", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnLift_ExEl.ForeColor = System.Drawing.Color.White
        Me.btnLift_ExEl.Location = New System.Drawing.Point(176, 4)
        Me.btnLift_ExEl.Name = "btnLift_ExEl"
        Me.btnLift_ExEl.Size = New System.Drawing.Size(156, 42)
        Me.btnLift_ExEl.TabIndex = 33
        Me.btnLift_ExEl.Tag = "+ExEl"
        Me.btnLift_ExEl.Text = "+ExEl"
        Me.btnLift_ExEl.UseVisualStyleBackColor = False
        '
        'btnLift_Plus
        '
        Me.btnLift_Plus.BackColor = System.Drawing.Color.Tomato
        Me.btnLift_Plus.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnLift_Plus.Font = New System.Drawing.Font("Arial", 36.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnLift_Plus.ForeColor = System.Drawing.Color.White
        Me.btnLift_Plus.Location = New System.Drawing.Point(640, 84)
        Me.btnLift_Plus.Name = "btnLift_Plus"
        Me.btnLift_Plus.Size = New System.Drawing.Size(56, 244)
        Me.btnLift_Plus.TabIndex = 50
        Me.btnLift_Plus.Tag = "+LIFT"
        Me.btnLift_Plus.Text = "+"
        Me.btnLift_Plus.UseVisualStyleBackColor = False
        '
        'pnlLi3
        '
        Me.pnlLi3.BackColor = System.Drawing.Color.White
        Me.pnlLi3.Controls.Add(Me.btnLift_RotaB)
        Me.pnlLi3.Controls.Add(Me.btnLift_Rota4)
        Me.pnlLi3.Controls.Add(Me.btnLift_Rota3)
        Me.pnlLi3.Controls.Add(Me.btnLift_Rota2)
        Me.pnlLi3.Controls.Add(Me.btnLift_Rota1)
        Me.pnlLi3.Controls.Add(Me.btnLift_Rota)
        Me.pnlLi3.Location = New System.Drawing.Point(12, 276)
        Me.pnlLi3.Name = "pnlLi3"
        Me.pnlLi3.Size = New System.Drawing.Size(624, 56)
        Me.pnlLi3.TabIndex = 45
        Me.pnlLi3.Tag = "RoLi"
        '
        'btnLift_RotaB
        '
        Me.btnLift_RotaB.BackColor = System.Drawing.Color.OliveDrab
        Me.btnLift_RotaB.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnLift_RotaB.Font = New System.Drawing.Font("游ゴシック", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnLift_RotaB.ForeColor = System.Drawing.Color.White
        Me.btnLift_RotaB.Location = New System.Drawing.Point(300, 4)
        Me.btnLift_RotaB.Name = "btnLift_RotaB"
        Me.btnLift_RotaB.Size = New System.Drawing.Size(60, 48)
        Me.btnLift_RotaB.TabIndex = 46
        Me.btnLift_RotaB.Tag = "RoLiB"
        Me.btnLift_RotaB.Text = "B"
        Me.btnLift_RotaB.UseVisualStyleBackColor = False
        '
        'btnLift_Rota4
        '
        Me.btnLift_Rota4.BackColor = System.Drawing.Color.DarkGreen
        Me.btnLift_Rota4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnLift_Rota4.Font = New System.Drawing.Font("游ゴシック", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnLift_Rota4.ForeColor = System.Drawing.Color.White
        Me.btnLift_Rota4.Location = New System.Drawing.Point(556, 4)
        Me.btnLift_Rota4.Name = "btnLift_Rota4"
        Me.btnLift_Rota4.Size = New System.Drawing.Size(60, 48)
        Me.btnLift_Rota4.TabIndex = 45
        Me.btnLift_Rota4.Tag = "RoLi4"
        Me.btnLift_Rota4.Text = "4"
        Me.btnLift_Rota4.UseVisualStyleBackColor = False
        '
        'btnLift_Rota3
        '
        Me.btnLift_Rota3.BackColor = System.Drawing.Color.Green
        Me.btnLift_Rota3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnLift_Rota3.Font = New System.Drawing.Font("游ゴシック", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnLift_Rota3.ForeColor = System.Drawing.Color.White
        Me.btnLift_Rota3.Location = New System.Drawing.Point(492, 4)
        Me.btnLift_Rota3.Name = "btnLift_Rota3"
        Me.btnLift_Rota3.Size = New System.Drawing.Size(60, 48)
        Me.btnLift_Rota3.TabIndex = 44
        Me.btnLift_Rota3.Tag = "RoLi3"
        Me.btnLift_Rota3.Text = "3"
        Me.btnLift_Rota3.UseVisualStyleBackColor = False
        '
        'btnLift_Rota2
        '
        Me.btnLift_Rota2.BackColor = System.Drawing.Color.ForestGreen
        Me.btnLift_Rota2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnLift_Rota2.Font = New System.Drawing.Font("游ゴシック", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnLift_Rota2.ForeColor = System.Drawing.Color.White
        Me.btnLift_Rota2.Location = New System.Drawing.Point(428, 4)
        Me.btnLift_Rota2.Name = "btnLift_Rota2"
        Me.btnLift_Rota2.Size = New System.Drawing.Size(60, 48)
        Me.btnLift_Rota2.TabIndex = 43
        Me.btnLift_Rota2.Tag = "RoLi2"
        Me.btnLift_Rota2.Text = "2"
        Me.btnLift_Rota2.UseVisualStyleBackColor = False
        '
        'btnLift_Rota1
        '
        Me.btnLift_Rota1.BackColor = System.Drawing.Color.ForestGreen
        Me.btnLift_Rota1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnLift_Rota1.Font = New System.Drawing.Font("游ゴシック", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnLift_Rota1.ForeColor = System.Drawing.Color.White
        Me.btnLift_Rota1.Location = New System.Drawing.Point(364, 4)
        Me.btnLift_Rota1.Name = "btnLift_Rota1"
        Me.btnLift_Rota1.Size = New System.Drawing.Size(60, 48)
        Me.btnLift_Rota1.TabIndex = 42
        Me.btnLift_Rota1.Tag = "RoLi1"
        Me.btnLift_Rota1.Text = "1"
        Me.btnLift_Rota1.UseVisualStyleBackColor = False
        '
        'btnLift_Rota
        '
        Me.btnLift_Rota.BackColor = System.Drawing.Color.Black
        Me.btnLift_Rota.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnLift_Rota.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnLift_Rota.ForeColor = System.Drawing.Color.White
        Me.btnLift_Rota.Location = New System.Drawing.Point(8, 4)
        Me.btnLift_Rota.Name = "btnLift_Rota"
        Me.btnLift_Rota.Size = New System.Drawing.Size(284, 48)
        Me.btnLift_Rota.TabIndex = 40
        Me.btnLift_Rota.Tag = "RoLi"
        Me.btnLift_Rota.Text = "ROTATIONAL LIFT"
        Me.btnLift_Rota.UseVisualStyleBackColor = False
        '
        'pnlLi2
        '
        Me.pnlLi2.BackColor = System.Drawing.Color.Silver
        Me.pnlLi2.Controls.Add(Me.btnLift_CurvB)
        Me.pnlLi2.Controls.Add(Me.btnLift_Curv4)
        Me.pnlLi2.Controls.Add(Me.btnLift_Curv3)
        Me.pnlLi2.Controls.Add(Me.btnLift_Curv2)
        Me.pnlLi2.Controls.Add(Me.btnLift_Curv1)
        Me.pnlLi2.Controls.Add(Me.btnLift_Curv)
        Me.pnlLi2.Location = New System.Drawing.Point(12, 212)
        Me.pnlLi2.Name = "pnlLi2"
        Me.pnlLi2.Size = New System.Drawing.Size(624, 56)
        Me.pnlLi2.TabIndex = 44
        Me.pnlLi2.Tag = "CuLi"
        '
        'btnLift_CurvB
        '
        Me.btnLift_CurvB.BackColor = System.Drawing.Color.OliveDrab
        Me.btnLift_CurvB.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnLift_CurvB.Font = New System.Drawing.Font("游ゴシック", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnLift_CurvB.ForeColor = System.Drawing.Color.White
        Me.btnLift_CurvB.Location = New System.Drawing.Point(300, 4)
        Me.btnLift_CurvB.Name = "btnLift_CurvB"
        Me.btnLift_CurvB.Size = New System.Drawing.Size(60, 48)
        Me.btnLift_CurvB.TabIndex = 46
        Me.btnLift_CurvB.Tag = "CuLiB"
        Me.btnLift_CurvB.Text = "B"
        Me.btnLift_CurvB.UseVisualStyleBackColor = False
        '
        'btnLift_Curv4
        '
        Me.btnLift_Curv4.BackColor = System.Drawing.Color.DarkGreen
        Me.btnLift_Curv4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnLift_Curv4.Font = New System.Drawing.Font("游ゴシック", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnLift_Curv4.ForeColor = System.Drawing.Color.White
        Me.btnLift_Curv4.Location = New System.Drawing.Point(556, 4)
        Me.btnLift_Curv4.Name = "btnLift_Curv4"
        Me.btnLift_Curv4.Size = New System.Drawing.Size(60, 48)
        Me.btnLift_Curv4.TabIndex = 45
        Me.btnLift_Curv4.Tag = "CuLi4"
        Me.btnLift_Curv4.Text = "4"
        Me.btnLift_Curv4.UseVisualStyleBackColor = False
        '
        'btnLift_Curv3
        '
        Me.btnLift_Curv3.BackColor = System.Drawing.Color.Green
        Me.btnLift_Curv3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnLift_Curv3.Font = New System.Drawing.Font("游ゴシック", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnLift_Curv3.ForeColor = System.Drawing.Color.White
        Me.btnLift_Curv3.Location = New System.Drawing.Point(492, 4)
        Me.btnLift_Curv3.Name = "btnLift_Curv3"
        Me.btnLift_Curv3.Size = New System.Drawing.Size(60, 48)
        Me.btnLift_Curv3.TabIndex = 44
        Me.btnLift_Curv3.Tag = "CuLi3"
        Me.btnLift_Curv3.Text = "3"
        Me.btnLift_Curv3.UseVisualStyleBackColor = False
        '
        'btnLift_Curv2
        '
        Me.btnLift_Curv2.BackColor = System.Drawing.Color.ForestGreen
        Me.btnLift_Curv2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnLift_Curv2.Font = New System.Drawing.Font("游ゴシック", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnLift_Curv2.ForeColor = System.Drawing.Color.White
        Me.btnLift_Curv2.Location = New System.Drawing.Point(428, 4)
        Me.btnLift_Curv2.Name = "btnLift_Curv2"
        Me.btnLift_Curv2.Size = New System.Drawing.Size(60, 48)
        Me.btnLift_Curv2.TabIndex = 43
        Me.btnLift_Curv2.Tag = "CuLi2"
        Me.btnLift_Curv2.Text = "2"
        Me.btnLift_Curv2.UseVisualStyleBackColor = False
        '
        'btnLift_Curv1
        '
        Me.btnLift_Curv1.BackColor = System.Drawing.Color.ForestGreen
        Me.btnLift_Curv1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnLift_Curv1.Font = New System.Drawing.Font("游ゴシック", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnLift_Curv1.ForeColor = System.Drawing.Color.White
        Me.btnLift_Curv1.Location = New System.Drawing.Point(364, 4)
        Me.btnLift_Curv1.Name = "btnLift_Curv1"
        Me.btnLift_Curv1.Size = New System.Drawing.Size(60, 48)
        Me.btnLift_Curv1.TabIndex = 42
        Me.btnLift_Curv1.Tag = "CuLi1"
        Me.btnLift_Curv1.Text = "1"
        Me.btnLift_Curv1.UseVisualStyleBackColor = False
        '
        'btnLift_Curv
        '
        Me.btnLift_Curv.BackColor = System.Drawing.Color.Black
        Me.btnLift_Curv.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnLift_Curv.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnLift_Curv.ForeColor = System.Drawing.Color.White
        Me.btnLift_Curv.Location = New System.Drawing.Point(8, 4)
        Me.btnLift_Curv.Name = "btnLift_Curv"
        Me.btnLift_Curv.Size = New System.Drawing.Size(284, 48)
        Me.btnLift_Curv.TabIndex = 40
        Me.btnLift_Curv.Tag = "CuLi"
        Me.btnLift_Curv.Text = "CURVE LIFT"
        Me.btnLift_Curv.UseVisualStyleBackColor = False
        '
        'pnlLi1
        '
        Me.pnlLi1.BackColor = System.Drawing.Color.White
        Me.pnlLi1.Controls.Add(Me.btnLift_StraB)
        Me.pnlLi1.Controls.Add(Me.btnLift_Stra4)
        Me.pnlLi1.Controls.Add(Me.btnLift_Stra3)
        Me.pnlLi1.Controls.Add(Me.btnLift_Stra2)
        Me.pnlLi1.Controls.Add(Me.btnLift_Stra1)
        Me.pnlLi1.Controls.Add(Me.btnLift_Stra)
        Me.pnlLi1.Location = New System.Drawing.Point(12, 148)
        Me.pnlLi1.Name = "pnlLi1"
        Me.pnlLi1.Size = New System.Drawing.Size(624, 56)
        Me.pnlLi1.TabIndex = 43
        Me.pnlLi1.Tag = "SlLi"
        '
        'btnLift_StraB
        '
        Me.btnLift_StraB.BackColor = System.Drawing.Color.OliveDrab
        Me.btnLift_StraB.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnLift_StraB.Font = New System.Drawing.Font("游ゴシック", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnLift_StraB.ForeColor = System.Drawing.Color.White
        Me.btnLift_StraB.Location = New System.Drawing.Point(300, 4)
        Me.btnLift_StraB.Name = "btnLift_StraB"
        Me.btnLift_StraB.Size = New System.Drawing.Size(60, 48)
        Me.btnLift_StraB.TabIndex = 46
        Me.btnLift_StraB.Tag = "SlLiB"
        Me.btnLift_StraB.Text = "B"
        Me.btnLift_StraB.UseVisualStyleBackColor = False
        '
        'btnLift_Stra4
        '
        Me.btnLift_Stra4.BackColor = System.Drawing.Color.DarkGreen
        Me.btnLift_Stra4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnLift_Stra4.Font = New System.Drawing.Font("游ゴシック", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnLift_Stra4.ForeColor = System.Drawing.Color.White
        Me.btnLift_Stra4.Location = New System.Drawing.Point(556, 4)
        Me.btnLift_Stra4.Name = "btnLift_Stra4"
        Me.btnLift_Stra4.Size = New System.Drawing.Size(60, 48)
        Me.btnLift_Stra4.TabIndex = 45
        Me.btnLift_Stra4.Tag = "SlLi4"
        Me.btnLift_Stra4.Text = "4"
        Me.btnLift_Stra4.UseVisualStyleBackColor = False
        '
        'btnLift_Stra3
        '
        Me.btnLift_Stra3.BackColor = System.Drawing.Color.Green
        Me.btnLift_Stra3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnLift_Stra3.Font = New System.Drawing.Font("游ゴシック", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnLift_Stra3.ForeColor = System.Drawing.Color.White
        Me.btnLift_Stra3.Location = New System.Drawing.Point(492, 4)
        Me.btnLift_Stra3.Name = "btnLift_Stra3"
        Me.btnLift_Stra3.Size = New System.Drawing.Size(60, 48)
        Me.btnLift_Stra3.TabIndex = 44
        Me.btnLift_Stra3.Tag = "SlLi3"
        Me.btnLift_Stra3.Text = "3"
        Me.btnLift_Stra3.UseVisualStyleBackColor = False
        '
        'btnLift_Stra2
        '
        Me.btnLift_Stra2.BackColor = System.Drawing.Color.ForestGreen
        Me.btnLift_Stra2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnLift_Stra2.Font = New System.Drawing.Font("游ゴシック", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnLift_Stra2.ForeColor = System.Drawing.Color.White
        Me.btnLift_Stra2.Location = New System.Drawing.Point(428, 4)
        Me.btnLift_Stra2.Name = "btnLift_Stra2"
        Me.btnLift_Stra2.Size = New System.Drawing.Size(60, 48)
        Me.btnLift_Stra2.TabIndex = 43
        Me.btnLift_Stra2.Tag = "SlLi2"
        Me.btnLift_Stra2.Text = "2"
        Me.btnLift_Stra2.UseVisualStyleBackColor = False
        '
        'btnLift_Stra1
        '
        Me.btnLift_Stra1.BackColor = System.Drawing.Color.ForestGreen
        Me.btnLift_Stra1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnLift_Stra1.Font = New System.Drawing.Font("游ゴシック", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnLift_Stra1.ForeColor = System.Drawing.Color.White
        Me.btnLift_Stra1.Location = New System.Drawing.Point(364, 4)
        Me.btnLift_Stra1.Name = "btnLift_Stra1"
        Me.btnLift_Stra1.Size = New System.Drawing.Size(60, 48)
        Me.btnLift_Stra1.TabIndex = 42
        Me.btnLift_Stra1.Tag = "SlLi1"
        Me.btnLift_Stra1.Text = "1"
        Me.btnLift_Stra1.UseVisualStyleBackColor = False
        '
        'btnLift_Stra
        '
        Me.btnLift_Stra.BackColor = System.Drawing.Color.Black
        Me.btnLift_Stra.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnLift_Stra.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnLift_Stra.ForeColor = System.Drawing.Color.White
        Me.btnLift_Stra.Location = New System.Drawing.Point(8, 4)
        Me.btnLift_Stra.Name = "btnLift_Stra"
        Me.btnLift_Stra.Size = New System.Drawing.Size(284, 48)
        Me.btnLift_Stra.TabIndex = 40
        Me.btnLift_Stra.Tag = "SlLi"
        Me.btnLift_Stra.Text = "STRAIGHT LINE LIFT"
        Me.btnLift_Stra.UseVisualStyleBackColor = False
        '
        'Panel9
        '
        Me.Panel9.BackColor = System.Drawing.Color.White
        Me.Panel9.Controls.Add(Me.btnLift_Lift)
        Me.Panel9.Controls.Add(Me.btnLift_Combo)
        Me.Panel9.Location = New System.Drawing.Point(12, 348)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(340, 52)
        Me.Panel9.TabIndex = 41
        '
        'btnLift_Lift
        '
        Me.btnLift_Lift.BackColor = System.Drawing.Color.Black
        Me.btnLift_Lift.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnLift_Lift.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnLift_Lift.ForeColor = System.Drawing.Color.White
        Me.btnLift_Lift.Location = New System.Drawing.Point(8, 4)
        Me.btnLift_Lift.Name = "btnLift_Lift"
        Me.btnLift_Lift.Size = New System.Drawing.Size(156, 44)
        Me.btnLift_Lift.TabIndex = 40
        Me.btnLift_Lift.Tag = "Li"
        Me.btnLift_Lift.Text = "LIFT"
        Me.btnLift_Lift.UseVisualStyleBackColor = False
        '
        'btnLift_Combo
        '
        Me.btnLift_Combo.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnLift_Combo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnLift_Combo.Font = New System.Drawing.Font("游ゴシック", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnLift_Combo.ForeColor = System.Drawing.Color.White
        Me.btnLift_Combo.Location = New System.Drawing.Point(176, 4)
        Me.btnLift_Combo.Name = "btnLift_Combo"
        Me.btnLift_Combo.Size = New System.Drawing.Size(156, 42)
        Me.btnLift_Combo.TabIndex = 33
        Me.btnLift_Combo.Tag = "+COMBO"
        Me.btnLift_Combo.Text = "+COMBO"
        Me.btnLift_Combo.UseVisualStyleBackColor = False
        '
        'pnlLi0
        '
        Me.pnlLi0.BackColor = System.Drawing.Color.Silver
        Me.pnlLi0.Controls.Add(Me.btnLift_StatB)
        Me.pnlLi0.Controls.Add(Me.btnLift_Stat4)
        Me.pnlLi0.Controls.Add(Me.btnLift_Stat3)
        Me.pnlLi0.Controls.Add(Me.btnLift_Stat2)
        Me.pnlLi0.Controls.Add(Me.btnLift_Stat1)
        Me.pnlLi0.Controls.Add(Me.btnLift_Stat)
        Me.pnlLi0.Location = New System.Drawing.Point(12, 84)
        Me.pnlLi0.Name = "pnlLi0"
        Me.pnlLi0.Size = New System.Drawing.Size(624, 56)
        Me.pnlLi0.TabIndex = 31
        Me.pnlLi0.Tag = "StaLi"
        '
        'btnLift_StatB
        '
        Me.btnLift_StatB.BackColor = System.Drawing.Color.OliveDrab
        Me.btnLift_StatB.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnLift_StatB.Font = New System.Drawing.Font("游ゴシック", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnLift_StatB.ForeColor = System.Drawing.Color.White
        Me.btnLift_StatB.Location = New System.Drawing.Point(300, 4)
        Me.btnLift_StatB.Name = "btnLift_StatB"
        Me.btnLift_StatB.Size = New System.Drawing.Size(60, 48)
        Me.btnLift_StatB.TabIndex = 49
        Me.btnLift_StatB.Tag = "StaLiB"
        Me.btnLift_StatB.Text = "B"
        Me.btnLift_StatB.UseVisualStyleBackColor = False
        '
        'btnLift_Stat4
        '
        Me.btnLift_Stat4.BackColor = System.Drawing.Color.DarkGreen
        Me.btnLift_Stat4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnLift_Stat4.Font = New System.Drawing.Font("游ゴシック", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnLift_Stat4.ForeColor = System.Drawing.Color.White
        Me.btnLift_Stat4.Location = New System.Drawing.Point(556, 4)
        Me.btnLift_Stat4.Name = "btnLift_Stat4"
        Me.btnLift_Stat4.Size = New System.Drawing.Size(60, 48)
        Me.btnLift_Stat4.TabIndex = 48
        Me.btnLift_Stat4.Tag = "StaLi4"
        Me.btnLift_Stat4.Text = "4"
        Me.btnLift_Stat4.UseVisualStyleBackColor = False
        '
        'btnLift_Stat3
        '
        Me.btnLift_Stat3.BackColor = System.Drawing.Color.Green
        Me.btnLift_Stat3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnLift_Stat3.Font = New System.Drawing.Font("游ゴシック", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnLift_Stat3.ForeColor = System.Drawing.Color.White
        Me.btnLift_Stat3.Location = New System.Drawing.Point(492, 4)
        Me.btnLift_Stat3.Name = "btnLift_Stat3"
        Me.btnLift_Stat3.Size = New System.Drawing.Size(60, 48)
        Me.btnLift_Stat3.TabIndex = 47
        Me.btnLift_Stat3.Tag = "StaLi3"
        Me.btnLift_Stat3.Text = "3"
        Me.btnLift_Stat3.UseVisualStyleBackColor = False
        '
        'btnLift_Stat2
        '
        Me.btnLift_Stat2.BackColor = System.Drawing.Color.ForestGreen
        Me.btnLift_Stat2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnLift_Stat2.Font = New System.Drawing.Font("游ゴシック", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnLift_Stat2.ForeColor = System.Drawing.Color.White
        Me.btnLift_Stat2.Location = New System.Drawing.Point(428, 4)
        Me.btnLift_Stat2.Name = "btnLift_Stat2"
        Me.btnLift_Stat2.Size = New System.Drawing.Size(60, 48)
        Me.btnLift_Stat2.TabIndex = 46
        Me.btnLift_Stat2.Tag = "StaLi2"
        Me.btnLift_Stat2.Text = "2"
        Me.btnLift_Stat2.UseVisualStyleBackColor = False
        '
        'btnLift_Stat1
        '
        Me.btnLift_Stat1.BackColor = System.Drawing.Color.ForestGreen
        Me.btnLift_Stat1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnLift_Stat1.Font = New System.Drawing.Font("游ゴシック", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnLift_Stat1.ForeColor = System.Drawing.Color.White
        Me.btnLift_Stat1.Location = New System.Drawing.Point(364, 4)
        Me.btnLift_Stat1.Name = "btnLift_Stat1"
        Me.btnLift_Stat1.Size = New System.Drawing.Size(60, 48)
        Me.btnLift_Stat1.TabIndex = 43
        Me.btnLift_Stat1.Tag = "StaLi1"
        Me.btnLift_Stat1.Text = "1"
        Me.btnLift_Stat1.UseVisualStyleBackColor = False
        '
        'btnLift_Stat
        '
        Me.btnLift_Stat.BackColor = System.Drawing.Color.Black
        Me.btnLift_Stat.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnLift_Stat.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnLift_Stat.ForeColor = System.Drawing.Color.White
        Me.btnLift_Stat.Location = New System.Drawing.Point(8, 4)
        Me.btnLift_Stat.Name = "btnLift_Stat"
        Me.btnLift_Stat.Size = New System.Drawing.Size(284, 48)
        Me.btnLift_Stat.TabIndex = 40
        Me.btnLift_Stat.Tag = "StaLi"
        Me.btnLift_Stat.Text = "STATIONARY LIFT"
        Me.btnLift_Stat.UseVisualStyleBackColor = False
        '
        'TabPage4
        '
        Me.TabPage4.BackColor = System.Drawing.Color.Gray
        Me.TabPage4.Controls.Add(Me.pnlSt4)
        Me.TabPage4.Controls.Add(Me.btnS_in_St)
        Me.TabPage4.Controls.Add(Me.pnlSt5)
        Me.TabPage4.Controls.Add(Me.pnlSt3)
        Me.TabPage4.Controls.Add(Me.pnlSt2)
        Me.TabPage4.Controls.Add(Me.pnlSt1)
        Me.TabPage4.Controls.Add(Me.pnlSt0)
        Me.TabPage4.Location = New System.Drawing.Point(4, 54)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(708, 530)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "STEPs"
        '
        'pnlSt4
        '
        Me.pnlSt4.BackColor = System.Drawing.Color.Silver
        Me.pnlSt4.Controls.Add(Me.pnlOFStL)
        Me.pnlSt4.Controls.Add(Me.pnlOFStM)
        Me.pnlSt4.Location = New System.Drawing.Point(8, 256)
        Me.pnlSt4.Name = "pnlSt4"
        Me.pnlSt4.Size = New System.Drawing.Size(688, 136)
        Me.pnlSt4.TabIndex = 67
        Me.pnlSt4.Tag = "OFSt"
        '
        'pnlOFStL
        '
        Me.pnlOFStL.BackColor = System.Drawing.Color.Red
        Me.pnlOFStL.Controls.Add(Me.btnOFStLB)
        Me.pnlOFStL.Controls.Add(Me.btnOFStL4)
        Me.pnlOFStL.Controls.Add(Me.btnOFStL3)
        Me.pnlOFStL.Controls.Add(Me.btnOFStL2)
        Me.pnlOFStL.Controls.Add(Me.btnOFStL1)
        Me.pnlOFStL.Controls.Add(Me.btnOFStL)
        Me.pnlOFStL.Location = New System.Drawing.Point(8, 8)
        Me.pnlOFStL.Name = "pnlOFStL"
        Me.pnlOFStL.Size = New System.Drawing.Size(676, 56)
        Me.pnlOFStL.TabIndex = 65
        '
        'btnOFStLB
        '
        Me.btnOFStLB.BackColor = System.Drawing.Color.OliveDrab
        Me.btnOFStLB.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnOFStLB.Font = New System.Drawing.Font("游ゴシック", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnOFStLB.ForeColor = System.Drawing.Color.White
        Me.btnOFStLB.Location = New System.Drawing.Point(340, 4)
        Me.btnOFStLB.Name = "btnOFStLB"
        Me.btnOFStLB.Size = New System.Drawing.Size(60, 48)
        Me.btnOFStLB.TabIndex = 46
        Me.btnOFStLB.Tag = "OFStLB"
        Me.btnOFStLB.Text = "B"
        Me.btnOFStLB.UseVisualStyleBackColor = False
        '
        'btnOFStL4
        '
        Me.btnOFStL4.BackColor = System.Drawing.Color.DarkGreen
        Me.btnOFStL4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnOFStL4.Font = New System.Drawing.Font("游ゴシック", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnOFStL4.ForeColor = System.Drawing.Color.White
        Me.btnOFStL4.Location = New System.Drawing.Point(612, 4)
        Me.btnOFStL4.Name = "btnOFStL4"
        Me.btnOFStL4.Size = New System.Drawing.Size(60, 48)
        Me.btnOFStL4.TabIndex = 45
        Me.btnOFStL4.Tag = "OFStL4"
        Me.btnOFStL4.Text = "4"
        Me.btnOFStL4.UseVisualStyleBackColor = False
        '
        'btnOFStL3
        '
        Me.btnOFStL3.BackColor = System.Drawing.Color.Green
        Me.btnOFStL3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnOFStL3.Font = New System.Drawing.Font("游ゴシック", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnOFStL3.ForeColor = System.Drawing.Color.White
        Me.btnOFStL3.Location = New System.Drawing.Point(544, 4)
        Me.btnOFStL3.Name = "btnOFStL3"
        Me.btnOFStL3.Size = New System.Drawing.Size(60, 48)
        Me.btnOFStL3.TabIndex = 44
        Me.btnOFStL3.Tag = "OFStL3"
        Me.btnOFStL3.Text = "3"
        Me.btnOFStL3.UseVisualStyleBackColor = False
        '
        'btnOFStL2
        '
        Me.btnOFStL2.BackColor = System.Drawing.Color.ForestGreen
        Me.btnOFStL2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnOFStL2.Font = New System.Drawing.Font("游ゴシック", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnOFStL2.ForeColor = System.Drawing.Color.White
        Me.btnOFStL2.Location = New System.Drawing.Point(476, 4)
        Me.btnOFStL2.Name = "btnOFStL2"
        Me.btnOFStL2.Size = New System.Drawing.Size(60, 48)
        Me.btnOFStL2.TabIndex = 43
        Me.btnOFStL2.Tag = "OFStL2"
        Me.btnOFStL2.Text = "2"
        Me.btnOFStL2.UseVisualStyleBackColor = False
        '
        'btnOFStL1
        '
        Me.btnOFStL1.BackColor = System.Drawing.Color.ForestGreen
        Me.btnOFStL1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnOFStL1.Font = New System.Drawing.Font("游ゴシック", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnOFStL1.ForeColor = System.Drawing.Color.White
        Me.btnOFStL1.Location = New System.Drawing.Point(408, 4)
        Me.btnOFStL1.Name = "btnOFStL1"
        Me.btnOFStL1.Size = New System.Drawing.Size(60, 48)
        Me.btnOFStL1.TabIndex = 42
        Me.btnOFStL1.Tag = "OFStL1"
        Me.btnOFStL1.Text = "1"
        Me.btnOFStL1.UseVisualStyleBackColor = False
        '
        'btnOFStL
        '
        Me.btnOFStL.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnOFStL.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnOFStL.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOFStL.ForeColor = System.Drawing.Color.Black
        Me.btnOFStL.Location = New System.Drawing.Point(8, 4)
        Me.btnOFStL.Name = "btnOFStL"
        Me.btnOFStL.Size = New System.Drawing.Size(324, 48)
        Me.btnOFStL.TabIndex = 40
        Me.btnOFStL.Tag = "OFStL"
        Me.btnOFStL.Text = "ONE FOOT STEP SEQ. LADY"
        Me.btnOFStL.UseVisualStyleBackColor = False
        '
        'pnlOFStM
        '
        Me.pnlOFStM.BackColor = System.Drawing.Color.Blue
        Me.pnlOFStM.Controls.Add(Me.btnOFStMB)
        Me.pnlOFStM.Controls.Add(Me.btnOFStM4)
        Me.pnlOFStM.Controls.Add(Me.btnOFStM3)
        Me.pnlOFStM.Controls.Add(Me.btnOFStM2)
        Me.pnlOFStM.Controls.Add(Me.btnOFStM1)
        Me.pnlOFStM.Controls.Add(Me.btnOFStM)
        Me.pnlOFStM.Location = New System.Drawing.Point(8, 72)
        Me.pnlOFStM.Name = "pnlOFStM"
        Me.pnlOFStM.Size = New System.Drawing.Size(676, 56)
        Me.pnlOFStM.TabIndex = 64
        '
        'btnOFStMB
        '
        Me.btnOFStMB.BackColor = System.Drawing.Color.OliveDrab
        Me.btnOFStMB.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnOFStMB.Font = New System.Drawing.Font("游ゴシック", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnOFStMB.ForeColor = System.Drawing.Color.White
        Me.btnOFStMB.Location = New System.Drawing.Point(340, 4)
        Me.btnOFStMB.Name = "btnOFStMB"
        Me.btnOFStMB.Size = New System.Drawing.Size(60, 48)
        Me.btnOFStMB.TabIndex = 51
        Me.btnOFStMB.Tag = "OFStMB"
        Me.btnOFStMB.Text = "B"
        Me.btnOFStMB.UseVisualStyleBackColor = False
        '
        'btnOFStM4
        '
        Me.btnOFStM4.BackColor = System.Drawing.Color.DarkGreen
        Me.btnOFStM4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnOFStM4.Font = New System.Drawing.Font("游ゴシック", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnOFStM4.ForeColor = System.Drawing.Color.White
        Me.btnOFStM4.Location = New System.Drawing.Point(612, 4)
        Me.btnOFStM4.Name = "btnOFStM4"
        Me.btnOFStM4.Size = New System.Drawing.Size(60, 48)
        Me.btnOFStM4.TabIndex = 50
        Me.btnOFStM4.Tag = "OFStM4"
        Me.btnOFStM4.Text = "4"
        Me.btnOFStM4.UseVisualStyleBackColor = False
        '
        'btnOFStM3
        '
        Me.btnOFStM3.BackColor = System.Drawing.Color.Green
        Me.btnOFStM3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnOFStM3.Font = New System.Drawing.Font("游ゴシック", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnOFStM3.ForeColor = System.Drawing.Color.White
        Me.btnOFStM3.Location = New System.Drawing.Point(544, 4)
        Me.btnOFStM3.Name = "btnOFStM3"
        Me.btnOFStM3.Size = New System.Drawing.Size(60, 48)
        Me.btnOFStM3.TabIndex = 49
        Me.btnOFStM3.Tag = "OFStM3"
        Me.btnOFStM3.Text = "3"
        Me.btnOFStM3.UseVisualStyleBackColor = False
        '
        'btnOFStM2
        '
        Me.btnOFStM2.BackColor = System.Drawing.Color.ForestGreen
        Me.btnOFStM2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnOFStM2.Font = New System.Drawing.Font("游ゴシック", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnOFStM2.ForeColor = System.Drawing.Color.White
        Me.btnOFStM2.Location = New System.Drawing.Point(476, 4)
        Me.btnOFStM2.Name = "btnOFStM2"
        Me.btnOFStM2.Size = New System.Drawing.Size(60, 48)
        Me.btnOFStM2.TabIndex = 48
        Me.btnOFStM2.Tag = "OFStM2"
        Me.btnOFStM2.Text = "2"
        Me.btnOFStM2.UseVisualStyleBackColor = False
        '
        'btnOFStM1
        '
        Me.btnOFStM1.BackColor = System.Drawing.Color.ForestGreen
        Me.btnOFStM1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnOFStM1.Font = New System.Drawing.Font("游ゴシック", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnOFStM1.ForeColor = System.Drawing.Color.White
        Me.btnOFStM1.Location = New System.Drawing.Point(408, 4)
        Me.btnOFStM1.Name = "btnOFStM1"
        Me.btnOFStM1.Size = New System.Drawing.Size(60, 48)
        Me.btnOFStM1.TabIndex = 47
        Me.btnOFStM1.Tag = "OFStM1"
        Me.btnOFStM1.Text = "1"
        Me.btnOFStM1.UseVisualStyleBackColor = False
        '
        'btnOFStM
        '
        Me.btnOFStM.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnOFStM.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnOFStM.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOFStM.ForeColor = System.Drawing.Color.Black
        Me.btnOFStM.Location = New System.Drawing.Point(8, 4)
        Me.btnOFStM.Name = "btnOFStM"
        Me.btnOFStM.Size = New System.Drawing.Size(324, 48)
        Me.btnOFStM.TabIndex = 40
        Me.btnOFStM.Tag = "OFStM"
        Me.btnOFStM.Text = "ONE FOOT STEP SEQ. MAN"
        Me.btnOFStM.UseVisualStyleBackColor = False
        '
        'btnS_in_St
        '
        Me.btnS_in_St.BackColor = System.Drawing.Color.Red
        Me.btnS_in_St.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnS_in_St.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnS_in_St.ForeColor = System.Drawing.Color.White
        Me.btnS_in_St.Location = New System.Drawing.Point(548, 472)
        Me.btnS_in_St.Name = "btnS_in_St"
        Me.btnS_in_St.Size = New System.Drawing.Size(148, 56)
        Me.btnS_in_St.TabIndex = 66
        Me.btnS_in_St.Tag = "!"
        Me.btnS_in_St.Text = "Separation/Hold violation 'S'"
        Me.btnS_in_St.UseVisualStyleBackColor = False
        '
        'pnlSt5
        '
        Me.pnlSt5.BackColor = System.Drawing.Color.White
        Me.pnlSt5.Controls.Add(Me.btnStep_ParB)
        Me.pnlSt5.Controls.Add(Me.btnStep_Par4)
        Me.pnlSt5.Controls.Add(Me.btnStep_Par3)
        Me.pnlSt5.Controls.Add(Me.btnStep_Par2)
        Me.pnlSt5.Controls.Add(Me.btnStep_Par1)
        Me.pnlSt5.Controls.Add(Me.btnStep_Par)
        Me.pnlSt5.Location = New System.Drawing.Point(8, 412)
        Me.pnlSt5.Name = "pnlSt5"
        Me.pnlSt5.Size = New System.Drawing.Size(688, 56)
        Me.pnlSt5.TabIndex = 54
        Me.pnlSt5.Tag = "PSt"
        Me.pnlSt5.Visible = False
        '
        'btnStep_ParB
        '
        Me.btnStep_ParB.BackColor = System.Drawing.Color.OliveDrab
        Me.btnStep_ParB.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnStep_ParB.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnStep_ParB.ForeColor = System.Drawing.Color.White
        Me.btnStep_ParB.Location = New System.Drawing.Point(348, 4)
        Me.btnStep_ParB.Name = "btnStep_ParB"
        Me.btnStep_ParB.Size = New System.Drawing.Size(60, 48)
        Me.btnStep_ParB.TabIndex = 46
        Me.btnStep_ParB.Tag = "PStB"
        Me.btnStep_ParB.Text = "B"
        Me.btnStep_ParB.UseVisualStyleBackColor = False
        '
        'btnStep_Par4
        '
        Me.btnStep_Par4.BackColor = System.Drawing.Color.DarkGreen
        Me.btnStep_Par4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnStep_Par4.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnStep_Par4.ForeColor = System.Drawing.Color.White
        Me.btnStep_Par4.Location = New System.Drawing.Point(620, 4)
        Me.btnStep_Par4.Name = "btnStep_Par4"
        Me.btnStep_Par4.Size = New System.Drawing.Size(60, 48)
        Me.btnStep_Par4.TabIndex = 45
        Me.btnStep_Par4.Tag = "PSt4"
        Me.btnStep_Par4.Text = "4"
        Me.btnStep_Par4.UseVisualStyleBackColor = False
        '
        'btnStep_Par3
        '
        Me.btnStep_Par3.BackColor = System.Drawing.Color.Green
        Me.btnStep_Par3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnStep_Par3.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnStep_Par3.ForeColor = System.Drawing.Color.White
        Me.btnStep_Par3.Location = New System.Drawing.Point(552, 4)
        Me.btnStep_Par3.Name = "btnStep_Par3"
        Me.btnStep_Par3.Size = New System.Drawing.Size(60, 48)
        Me.btnStep_Par3.TabIndex = 44
        Me.btnStep_Par3.Tag = "PSt3"
        Me.btnStep_Par3.Text = "3"
        Me.btnStep_Par3.UseVisualStyleBackColor = False
        '
        'btnStep_Par2
        '
        Me.btnStep_Par2.BackColor = System.Drawing.Color.ForestGreen
        Me.btnStep_Par2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnStep_Par2.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnStep_Par2.ForeColor = System.Drawing.Color.White
        Me.btnStep_Par2.Location = New System.Drawing.Point(484, 4)
        Me.btnStep_Par2.Name = "btnStep_Par2"
        Me.btnStep_Par2.Size = New System.Drawing.Size(60, 48)
        Me.btnStep_Par2.TabIndex = 43
        Me.btnStep_Par2.Tag = "PSt2"
        Me.btnStep_Par2.Text = "2"
        Me.btnStep_Par2.UseVisualStyleBackColor = False
        '
        'btnStep_Par1
        '
        Me.btnStep_Par1.BackColor = System.Drawing.Color.ForestGreen
        Me.btnStep_Par1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnStep_Par1.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnStep_Par1.ForeColor = System.Drawing.Color.White
        Me.btnStep_Par1.Location = New System.Drawing.Point(416, 4)
        Me.btnStep_Par1.Name = "btnStep_Par1"
        Me.btnStep_Par1.Size = New System.Drawing.Size(60, 48)
        Me.btnStep_Par1.TabIndex = 42
        Me.btnStep_Par1.Tag = "PSt1"
        Me.btnStep_Par1.Text = "1"
        Me.btnStep_Par1.UseVisualStyleBackColor = False
        '
        'btnStep_Par
        '
        Me.btnStep_Par.BackColor = System.Drawing.Color.Black
        Me.btnStep_Par.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnStep_Par.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnStep_Par.ForeColor = System.Drawing.Color.White
        Me.btnStep_Par.Location = New System.Drawing.Point(8, 4)
        Me.btnStep_Par.Name = "btnStep_Par"
        Me.btnStep_Par.Size = New System.Drawing.Size(328, 48)
        Me.btnStep_Par.TabIndex = 40
        Me.btnStep_Par.Tag = "PSt"
        Me.btnStep_Par.Text = "PD TYPE STEP SEQ."
        Me.btnStep_Par.UseVisualStyleBackColor = False
        '
        'pnlSt3
        '
        Me.pnlSt3.BackColor = System.Drawing.Color.White
        Me.pnlSt3.Controls.Add(Me.btnStep_SerB)
        Me.pnlSt3.Controls.Add(Me.btnStep_Ser4)
        Me.pnlSt3.Controls.Add(Me.btnStep_Ser3)
        Me.pnlSt3.Controls.Add(Me.btnStep_Ser2)
        Me.pnlSt3.Controls.Add(Me.btnStep_Ser1)
        Me.pnlSt3.Controls.Add(Me.btnStep_Ser)
        Me.pnlSt3.Location = New System.Drawing.Point(8, 192)
        Me.pnlSt3.Name = "pnlSt3"
        Me.pnlSt3.Size = New System.Drawing.Size(688, 56)
        Me.pnlSt3.TabIndex = 50
        Me.pnlSt3.Tag = "SeSt"
        '
        'btnStep_SerB
        '
        Me.btnStep_SerB.BackColor = System.Drawing.Color.OliveDrab
        Me.btnStep_SerB.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnStep_SerB.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnStep_SerB.ForeColor = System.Drawing.Color.White
        Me.btnStep_SerB.Location = New System.Drawing.Point(348, 4)
        Me.btnStep_SerB.Name = "btnStep_SerB"
        Me.btnStep_SerB.Size = New System.Drawing.Size(60, 48)
        Me.btnStep_SerB.TabIndex = 46
        Me.btnStep_SerB.Tag = "SeStB"
        Me.btnStep_SerB.Text = "B"
        Me.btnStep_SerB.UseVisualStyleBackColor = False
        '
        'btnStep_Ser4
        '
        Me.btnStep_Ser4.BackColor = System.Drawing.Color.DarkGreen
        Me.btnStep_Ser4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnStep_Ser4.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnStep_Ser4.ForeColor = System.Drawing.Color.White
        Me.btnStep_Ser4.Location = New System.Drawing.Point(620, 4)
        Me.btnStep_Ser4.Name = "btnStep_Ser4"
        Me.btnStep_Ser4.Size = New System.Drawing.Size(60, 48)
        Me.btnStep_Ser4.TabIndex = 45
        Me.btnStep_Ser4.Tag = "SeSt4"
        Me.btnStep_Ser4.Text = "4"
        Me.btnStep_Ser4.UseVisualStyleBackColor = False
        '
        'btnStep_Ser3
        '
        Me.btnStep_Ser3.BackColor = System.Drawing.Color.Green
        Me.btnStep_Ser3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnStep_Ser3.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnStep_Ser3.ForeColor = System.Drawing.Color.White
        Me.btnStep_Ser3.Location = New System.Drawing.Point(552, 4)
        Me.btnStep_Ser3.Name = "btnStep_Ser3"
        Me.btnStep_Ser3.Size = New System.Drawing.Size(60, 48)
        Me.btnStep_Ser3.TabIndex = 44
        Me.btnStep_Ser3.Tag = "SeSt3"
        Me.btnStep_Ser3.Text = "3"
        Me.btnStep_Ser3.UseVisualStyleBackColor = False
        '
        'btnStep_Ser2
        '
        Me.btnStep_Ser2.BackColor = System.Drawing.Color.ForestGreen
        Me.btnStep_Ser2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnStep_Ser2.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnStep_Ser2.ForeColor = System.Drawing.Color.White
        Me.btnStep_Ser2.Location = New System.Drawing.Point(484, 4)
        Me.btnStep_Ser2.Name = "btnStep_Ser2"
        Me.btnStep_Ser2.Size = New System.Drawing.Size(60, 48)
        Me.btnStep_Ser2.TabIndex = 43
        Me.btnStep_Ser2.Tag = "SeSt2"
        Me.btnStep_Ser2.Text = "2"
        Me.btnStep_Ser2.UseVisualStyleBackColor = False
        '
        'btnStep_Ser1
        '
        Me.btnStep_Ser1.BackColor = System.Drawing.Color.ForestGreen
        Me.btnStep_Ser1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnStep_Ser1.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnStep_Ser1.ForeColor = System.Drawing.Color.White
        Me.btnStep_Ser1.Location = New System.Drawing.Point(416, 4)
        Me.btnStep_Ser1.Name = "btnStep_Ser1"
        Me.btnStep_Ser1.Size = New System.Drawing.Size(60, 48)
        Me.btnStep_Ser1.TabIndex = 42
        Me.btnStep_Ser1.Tag = "SeSt1"
        Me.btnStep_Ser1.Text = "1"
        Me.btnStep_Ser1.UseVisualStyleBackColor = False
        '
        'btnStep_Ser
        '
        Me.btnStep_Ser.BackColor = System.Drawing.Color.Black
        Me.btnStep_Ser.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnStep_Ser.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnStep_Ser.ForeColor = System.Drawing.Color.White
        Me.btnStep_Ser.Location = New System.Drawing.Point(8, 4)
        Me.btnStep_Ser.Name = "btnStep_Ser"
        Me.btnStep_Ser.Size = New System.Drawing.Size(332, 48)
        Me.btnStep_Ser.TabIndex = 40
        Me.btnStep_Ser.Tag = "SeSt"
        Me.btnStep_Ser.Text = "SERPENTINE STEPS"
        Me.btnStep_Ser.UseVisualStyleBackColor = False
        '
        'pnlSt2
        '
        Me.pnlSt2.BackColor = System.Drawing.Color.Silver
        Me.pnlSt2.Controls.Add(Me.btnStep_CirB)
        Me.pnlSt2.Controls.Add(Me.btnStep_Cir4)
        Me.pnlSt2.Controls.Add(Me.btnStep_Cir3)
        Me.pnlSt2.Controls.Add(Me.btnStep_Cir2)
        Me.pnlSt2.Controls.Add(Me.btnStep_Cir1)
        Me.pnlSt2.Controls.Add(Me.btnStep_Cir)
        Me.pnlSt2.Location = New System.Drawing.Point(8, 132)
        Me.pnlSt2.Name = "pnlSt2"
        Me.pnlSt2.Size = New System.Drawing.Size(688, 56)
        Me.pnlSt2.TabIndex = 49
        Me.pnlSt2.Tag = "CiSt"
        '
        'btnStep_CirB
        '
        Me.btnStep_CirB.BackColor = System.Drawing.Color.OliveDrab
        Me.btnStep_CirB.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnStep_CirB.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnStep_CirB.ForeColor = System.Drawing.Color.White
        Me.btnStep_CirB.Location = New System.Drawing.Point(348, 4)
        Me.btnStep_CirB.Name = "btnStep_CirB"
        Me.btnStep_CirB.Size = New System.Drawing.Size(60, 48)
        Me.btnStep_CirB.TabIndex = 46
        Me.btnStep_CirB.Tag = "CiStB"
        Me.btnStep_CirB.Text = "B"
        Me.btnStep_CirB.UseVisualStyleBackColor = False
        '
        'btnStep_Cir4
        '
        Me.btnStep_Cir4.BackColor = System.Drawing.Color.DarkGreen
        Me.btnStep_Cir4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnStep_Cir4.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnStep_Cir4.ForeColor = System.Drawing.Color.White
        Me.btnStep_Cir4.Location = New System.Drawing.Point(620, 4)
        Me.btnStep_Cir4.Name = "btnStep_Cir4"
        Me.btnStep_Cir4.Size = New System.Drawing.Size(60, 48)
        Me.btnStep_Cir4.TabIndex = 45
        Me.btnStep_Cir4.Tag = "CiSt4"
        Me.btnStep_Cir4.Text = "4"
        Me.btnStep_Cir4.UseVisualStyleBackColor = False
        '
        'btnStep_Cir3
        '
        Me.btnStep_Cir3.BackColor = System.Drawing.Color.Green
        Me.btnStep_Cir3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnStep_Cir3.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnStep_Cir3.ForeColor = System.Drawing.Color.White
        Me.btnStep_Cir3.Location = New System.Drawing.Point(552, 4)
        Me.btnStep_Cir3.Name = "btnStep_Cir3"
        Me.btnStep_Cir3.Size = New System.Drawing.Size(60, 48)
        Me.btnStep_Cir3.TabIndex = 44
        Me.btnStep_Cir3.Tag = "CiSt3"
        Me.btnStep_Cir3.Text = "3"
        Me.btnStep_Cir3.UseVisualStyleBackColor = False
        '
        'btnStep_Cir2
        '
        Me.btnStep_Cir2.BackColor = System.Drawing.Color.ForestGreen
        Me.btnStep_Cir2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnStep_Cir2.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnStep_Cir2.ForeColor = System.Drawing.Color.White
        Me.btnStep_Cir2.Location = New System.Drawing.Point(484, 4)
        Me.btnStep_Cir2.Name = "btnStep_Cir2"
        Me.btnStep_Cir2.Size = New System.Drawing.Size(60, 48)
        Me.btnStep_Cir2.TabIndex = 43
        Me.btnStep_Cir2.Tag = "CiSt2"
        Me.btnStep_Cir2.Text = "2"
        Me.btnStep_Cir2.UseVisualStyleBackColor = False
        '
        'btnStep_Cir1
        '
        Me.btnStep_Cir1.BackColor = System.Drawing.Color.ForestGreen
        Me.btnStep_Cir1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnStep_Cir1.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnStep_Cir1.ForeColor = System.Drawing.Color.White
        Me.btnStep_Cir1.Location = New System.Drawing.Point(416, 4)
        Me.btnStep_Cir1.Name = "btnStep_Cir1"
        Me.btnStep_Cir1.Size = New System.Drawing.Size(60, 48)
        Me.btnStep_Cir1.TabIndex = 42
        Me.btnStep_Cir1.Tag = "CiSt1"
        Me.btnStep_Cir1.Text = "1"
        Me.btnStep_Cir1.UseVisualStyleBackColor = False
        '
        'btnStep_Cir
        '
        Me.btnStep_Cir.BackColor = System.Drawing.Color.Black
        Me.btnStep_Cir.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnStep_Cir.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnStep_Cir.ForeColor = System.Drawing.Color.White
        Me.btnStep_Cir.Location = New System.Drawing.Point(8, 4)
        Me.btnStep_Cir.Name = "btnStep_Cir"
        Me.btnStep_Cir.Size = New System.Drawing.Size(332, 48)
        Me.btnStep_Cir.TabIndex = 40
        Me.btnStep_Cir.Tag = "CiSt"
        Me.btnStep_Cir.Text = "CIRCULAR STEPS"
        Me.btnStep_Cir.UseVisualStyleBackColor = False
        '
        'pnlSt1
        '
        Me.pnlSt1.BackColor = System.Drawing.Color.White
        Me.pnlSt1.Controls.Add(Me.btnStep_DiaB)
        Me.pnlSt1.Controls.Add(Me.btnStep_Dia4)
        Me.pnlSt1.Controls.Add(Me.btnStep_Dia3)
        Me.pnlSt1.Controls.Add(Me.btnStep_Dia2)
        Me.pnlSt1.Controls.Add(Me.btnStep_Dia1)
        Me.pnlSt1.Controls.Add(Me.btnStep_Dia)
        Me.pnlSt1.Location = New System.Drawing.Point(8, 72)
        Me.pnlSt1.Name = "pnlSt1"
        Me.pnlSt1.Size = New System.Drawing.Size(688, 56)
        Me.pnlSt1.TabIndex = 48
        Me.pnlSt1.Tag = "DiSt"
        '
        'btnStep_DiaB
        '
        Me.btnStep_DiaB.BackColor = System.Drawing.Color.OliveDrab
        Me.btnStep_DiaB.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnStep_DiaB.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnStep_DiaB.ForeColor = System.Drawing.Color.White
        Me.btnStep_DiaB.Location = New System.Drawing.Point(348, 4)
        Me.btnStep_DiaB.Name = "btnStep_DiaB"
        Me.btnStep_DiaB.Size = New System.Drawing.Size(60, 48)
        Me.btnStep_DiaB.TabIndex = 46
        Me.btnStep_DiaB.Tag = "DiStB"
        Me.btnStep_DiaB.Text = "B"
        Me.btnStep_DiaB.UseVisualStyleBackColor = False
        '
        'btnStep_Dia4
        '
        Me.btnStep_Dia4.BackColor = System.Drawing.Color.DarkGreen
        Me.btnStep_Dia4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnStep_Dia4.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnStep_Dia4.ForeColor = System.Drawing.Color.White
        Me.btnStep_Dia4.Location = New System.Drawing.Point(620, 4)
        Me.btnStep_Dia4.Name = "btnStep_Dia4"
        Me.btnStep_Dia4.Size = New System.Drawing.Size(60, 48)
        Me.btnStep_Dia4.TabIndex = 45
        Me.btnStep_Dia4.Tag = "DiSt4"
        Me.btnStep_Dia4.Text = "4"
        Me.btnStep_Dia4.UseVisualStyleBackColor = False
        '
        'btnStep_Dia3
        '
        Me.btnStep_Dia3.BackColor = System.Drawing.Color.Green
        Me.btnStep_Dia3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnStep_Dia3.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnStep_Dia3.ForeColor = System.Drawing.Color.White
        Me.btnStep_Dia3.Location = New System.Drawing.Point(552, 4)
        Me.btnStep_Dia3.Name = "btnStep_Dia3"
        Me.btnStep_Dia3.Size = New System.Drawing.Size(60, 48)
        Me.btnStep_Dia3.TabIndex = 44
        Me.btnStep_Dia3.Tag = "DiSt3"
        Me.btnStep_Dia3.Text = "3"
        Me.btnStep_Dia3.UseVisualStyleBackColor = False
        '
        'btnStep_Dia2
        '
        Me.btnStep_Dia2.BackColor = System.Drawing.Color.ForestGreen
        Me.btnStep_Dia2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnStep_Dia2.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnStep_Dia2.ForeColor = System.Drawing.Color.White
        Me.btnStep_Dia2.Location = New System.Drawing.Point(484, 4)
        Me.btnStep_Dia2.Name = "btnStep_Dia2"
        Me.btnStep_Dia2.Size = New System.Drawing.Size(60, 48)
        Me.btnStep_Dia2.TabIndex = 43
        Me.btnStep_Dia2.Tag = "DiSt2"
        Me.btnStep_Dia2.Text = "2"
        Me.btnStep_Dia2.UseVisualStyleBackColor = False
        '
        'btnStep_Dia1
        '
        Me.btnStep_Dia1.BackColor = System.Drawing.Color.ForestGreen
        Me.btnStep_Dia1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnStep_Dia1.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnStep_Dia1.ForeColor = System.Drawing.Color.White
        Me.btnStep_Dia1.Location = New System.Drawing.Point(416, 4)
        Me.btnStep_Dia1.Name = "btnStep_Dia1"
        Me.btnStep_Dia1.Size = New System.Drawing.Size(60, 48)
        Me.btnStep_Dia1.TabIndex = 42
        Me.btnStep_Dia1.Tag = "DiSt1"
        Me.btnStep_Dia1.Text = "1"
        Me.btnStep_Dia1.UseVisualStyleBackColor = False
        '
        'btnStep_Dia
        '
        Me.btnStep_Dia.BackColor = System.Drawing.Color.Black
        Me.btnStep_Dia.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnStep_Dia.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnStep_Dia.ForeColor = System.Drawing.Color.White
        Me.btnStep_Dia.Location = New System.Drawing.Point(8, 4)
        Me.btnStep_Dia.Name = "btnStep_Dia"
        Me.btnStep_Dia.Size = New System.Drawing.Size(332, 48)
        Me.btnStep_Dia.TabIndex = 40
        Me.btnStep_Dia.Tag = "DiSt"
        Me.btnStep_Dia.Text = "DIAGONAL STEPS"
        Me.btnStep_Dia.UseVisualStyleBackColor = False
        '
        'pnlSt0
        '
        Me.pnlSt0.BackColor = System.Drawing.Color.Silver
        Me.pnlSt0.Controls.Add(Me.btnStep_MidB)
        Me.pnlSt0.Controls.Add(Me.btnStep_Mid4)
        Me.pnlSt0.Controls.Add(Me.btnStep_Mid3)
        Me.pnlSt0.Controls.Add(Me.btnStep_Mid2)
        Me.pnlSt0.Controls.Add(Me.btnStep_Mid1)
        Me.pnlSt0.Controls.Add(Me.btnStep_Mid)
        Me.pnlSt0.Location = New System.Drawing.Point(8, 12)
        Me.pnlSt0.Name = "pnlSt0"
        Me.pnlSt0.Size = New System.Drawing.Size(688, 56)
        Me.pnlSt0.TabIndex = 47
        Me.pnlSt0.Tag = "MiSt"
        '
        'btnStep_MidB
        '
        Me.btnStep_MidB.BackColor = System.Drawing.Color.OliveDrab
        Me.btnStep_MidB.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnStep_MidB.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnStep_MidB.ForeColor = System.Drawing.Color.White
        Me.btnStep_MidB.Location = New System.Drawing.Point(348, 4)
        Me.btnStep_MidB.Name = "btnStep_MidB"
        Me.btnStep_MidB.Size = New System.Drawing.Size(60, 48)
        Me.btnStep_MidB.TabIndex = 46
        Me.btnStep_MidB.Tag = "MiStB"
        Me.btnStep_MidB.Text = "B"
        Me.btnStep_MidB.UseVisualStyleBackColor = False
        '
        'btnStep_Mid4
        '
        Me.btnStep_Mid4.BackColor = System.Drawing.Color.DarkGreen
        Me.btnStep_Mid4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnStep_Mid4.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnStep_Mid4.ForeColor = System.Drawing.Color.White
        Me.btnStep_Mid4.Location = New System.Drawing.Point(620, 4)
        Me.btnStep_Mid4.Name = "btnStep_Mid4"
        Me.btnStep_Mid4.Size = New System.Drawing.Size(60, 48)
        Me.btnStep_Mid4.TabIndex = 45
        Me.btnStep_Mid4.Tag = "MiSt4"
        Me.btnStep_Mid4.Text = "4"
        Me.btnStep_Mid4.UseVisualStyleBackColor = False
        '
        'btnStep_Mid3
        '
        Me.btnStep_Mid3.BackColor = System.Drawing.Color.Green
        Me.btnStep_Mid3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnStep_Mid3.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnStep_Mid3.ForeColor = System.Drawing.Color.White
        Me.btnStep_Mid3.Location = New System.Drawing.Point(552, 4)
        Me.btnStep_Mid3.Name = "btnStep_Mid3"
        Me.btnStep_Mid3.Size = New System.Drawing.Size(60, 48)
        Me.btnStep_Mid3.TabIndex = 44
        Me.btnStep_Mid3.Tag = "MiSt3"
        Me.btnStep_Mid3.Text = "3"
        Me.btnStep_Mid3.UseVisualStyleBackColor = False
        '
        'btnStep_Mid2
        '
        Me.btnStep_Mid2.BackColor = System.Drawing.Color.ForestGreen
        Me.btnStep_Mid2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnStep_Mid2.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnStep_Mid2.ForeColor = System.Drawing.Color.White
        Me.btnStep_Mid2.Location = New System.Drawing.Point(484, 4)
        Me.btnStep_Mid2.Name = "btnStep_Mid2"
        Me.btnStep_Mid2.Size = New System.Drawing.Size(60, 48)
        Me.btnStep_Mid2.TabIndex = 43
        Me.btnStep_Mid2.Tag = "MiSt2"
        Me.btnStep_Mid2.Text = "2"
        Me.btnStep_Mid2.UseVisualStyleBackColor = False
        '
        'btnStep_Mid1
        '
        Me.btnStep_Mid1.BackColor = System.Drawing.Color.ForestGreen
        Me.btnStep_Mid1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnStep_Mid1.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnStep_Mid1.ForeColor = System.Drawing.Color.White
        Me.btnStep_Mid1.Location = New System.Drawing.Point(416, 4)
        Me.btnStep_Mid1.Name = "btnStep_Mid1"
        Me.btnStep_Mid1.Size = New System.Drawing.Size(60, 48)
        Me.btnStep_Mid1.TabIndex = 42
        Me.btnStep_Mid1.Tag = "MiSt1"
        Me.btnStep_Mid1.Text = "1"
        Me.btnStep_Mid1.UseVisualStyleBackColor = False
        '
        'btnStep_Mid
        '
        Me.btnStep_Mid.BackColor = System.Drawing.Color.Black
        Me.btnStep_Mid.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnStep_Mid.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnStep_Mid.ForeColor = System.Drawing.Color.White
        Me.btnStep_Mid.Location = New System.Drawing.Point(8, 4)
        Me.btnStep_Mid.Name = "btnStep_Mid"
        Me.btnStep_Mid.Size = New System.Drawing.Size(332, 48)
        Me.btnStep_Mid.TabIndex = 40
        Me.btnStep_Mid.Tag = "MiSt"
        Me.btnStep_Mid.Text = "MIDLINE STEPS"
        Me.btnStep_Mid.UseVisualStyleBackColor = False
        '
        'TabPage5
        '
        Me.TabPage5.BackColor = System.Drawing.Color.Gray
        Me.TabPage5.Controls.Add(Me.btnS_in_Pt)
        Me.TabPage5.Controls.Add(Me.Panel19)
        Me.TabPage5.Controls.Add(Me.btnPat_Info1)
        Me.TabPage5.Controls.Add(Me.btnPat_Info2)
        Me.TabPage5.Controls.Add(Me.lblPDE0)
        Me.TabPage5.Controls.Add(Me.btnPat_Info3)
        Me.TabPage5.Controls.Add(Me.Panel32)
        Me.TabPage5.Controls.Add(Me.Panel31)
        Me.TabPage5.Controls.Add(Me.Panel30)
        Me.TabPage5.Controls.Add(Me.pnlPDE1)
        Me.TabPage5.Controls.Add(Me.pnlPDE2)
        Me.TabPage5.Location = New System.Drawing.Point(4, 54)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(708, 530)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "PATTERNs"
        '
        'btnS_in_Pt
        '
        Me.btnS_in_Pt.BackColor = System.Drawing.Color.Red
        Me.btnS_in_Pt.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnS_in_Pt.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnS_in_Pt.ForeColor = System.Drawing.Color.White
        Me.btnS_in_Pt.Location = New System.Drawing.Point(544, 472)
        Me.btnS_in_Pt.Name = "btnS_in_Pt"
        Me.btnS_in_Pt.Size = New System.Drawing.Size(148, 56)
        Me.btnS_in_Pt.TabIndex = 67
        Me.btnS_in_Pt.Tag = "!"
        Me.btnS_in_Pt.Text = "Separation/Hold violation 'S'"
        Me.btnS_in_Pt.UseVisualStyleBackColor = False
        '
        'Panel19
        '
        Me.Panel19.BackColor = System.Drawing.Color.DeepSkyBlue
        Me.Panel19.Controls.Add(Me.btnKP4_Y)
        Me.Panel19.Controls.Add(Me.btnKP4_T)
        Me.Panel19.Controls.Add(Me.btnKP4_N)
        Me.Panel19.Controls.Add(Me.btnKP4)
        Me.Panel19.Location = New System.Drawing.Point(8, 400)
        Me.Panel19.Name = "Panel19"
        Me.Panel19.Size = New System.Drawing.Size(684, 52)
        Me.Panel19.TabIndex = 66
        '
        'btnKP4_Y
        '
        Me.btnKP4_Y.BackColor = System.Drawing.Color.Silver
        Me.btnKP4_Y.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnKP4_Y.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnKP4_Y.ForeColor = System.Drawing.Color.Black
        Me.btnKP4_Y.Location = New System.Drawing.Point(348, 4)
        Me.btnKP4_Y.Name = "btnKP4_Y"
        Me.btnKP4_Y.Size = New System.Drawing.Size(100, 44)
        Me.btnKP4_Y.TabIndex = 46
        Me.btnKP4_Y.Tag = "Y"
        Me.btnKP4_Y.Text = "Yes"
        Me.btnKP4_Y.UseVisualStyleBackColor = False
        '
        'btnKP4_T
        '
        Me.btnKP4_T.BackColor = System.Drawing.Color.Silver
        Me.btnKP4_T.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnKP4_T.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnKP4_T.ForeColor = System.Drawing.Color.Black
        Me.btnKP4_T.Location = New System.Drawing.Point(580, 4)
        Me.btnKP4_T.Name = "btnKP4_T"
        Me.btnKP4_T.Size = New System.Drawing.Size(100, 44)
        Me.btnKP4_T.TabIndex = 43
        Me.btnKP4_T.Tag = "T"
        Me.btnKP4_T.Text = "T"
        Me.btnKP4_T.UseVisualStyleBackColor = False
        '
        'btnKP4_N
        '
        Me.btnKP4_N.BackColor = System.Drawing.Color.Silver
        Me.btnKP4_N.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnKP4_N.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnKP4_N.ForeColor = System.Drawing.Color.Black
        Me.btnKP4_N.Location = New System.Drawing.Point(464, 4)
        Me.btnKP4_N.Name = "btnKP4_N"
        Me.btnKP4_N.Size = New System.Drawing.Size(100, 44)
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
        Me.btnKP4.Size = New System.Drawing.Size(332, 44)
        Me.btnKP4.TabIndex = 40
        Me.btnKP4.Tag = ""
        Me.btnKP4.Text = "KEYPOINT 4"
        Me.btnKP4.UseVisualStyleBackColor = False
        '
        'btnPat_Info1
        '
        Me.btnPat_Info1.BackColor = System.Drawing.Color.Maroon
        Me.btnPat_Info1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPat_Info1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPat_Info1.ForeColor = System.Drawing.Color.White
        Me.btnPat_Info1.Location = New System.Drawing.Point(8, 472)
        Me.btnPat_Info1.Name = "btnPat_Info1"
        Me.btnPat_Info1.Size = New System.Drawing.Size(148, 56)
        Me.btnPat_Info1.TabIndex = 64
        Me.btnPat_Info1.Tag = "<<"
        Me.btnPat_Info1.Text = "Interruption 4 beats or less '<'"
        Me.btnPat_Info1.UseVisualStyleBackColor = False
        '
        'btnPat_Info2
        '
        Me.btnPat_Info2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnPat_Info2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPat_Info2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPat_Info2.ForeColor = System.Drawing.Color.White
        Me.btnPat_Info2.Location = New System.Drawing.Point(184, 472)
        Me.btnPat_Info2.Name = "btnPat_Info2"
        Me.btnPat_Info2.Size = New System.Drawing.Size(148, 56)
        Me.btnPat_Info2.TabIndex = 59
        Me.btnPat_Info2.Tag = "<<"
        Me.btnPat_Info2.Text = "Interruption more than 4 beats '<<'"
        Me.btnPat_Info2.UseVisualStyleBackColor = False
        '
        'lblPDE0
        '
        Me.lblPDE0.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblPDE0.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPDE0.ForeColor = System.Drawing.Color.White
        Me.lblPDE0.Location = New System.Drawing.Point(8, 12)
        Me.lblPDE0.Name = "lblPDE0"
        Me.lblPDE0.Size = New System.Drawing.Size(116, 32)
        Me.lblPDE0.TabIndex = 62
        Me.lblPDE0.Text = "SENIOR"
        Me.lblPDE0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnPat_Info3
        '
        Me.btnPat_Info3.BackColor = System.Drawing.Color.Red
        Me.btnPat_Info3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPat_Info3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPat_Info3.ForeColor = System.Drawing.Color.White
        Me.btnPat_Info3.Location = New System.Drawing.Point(364, 472)
        Me.btnPat_Info3.Name = "btnPat_Info3"
        Me.btnPat_Info3.Size = New System.Drawing.Size(148, 56)
        Me.btnPat_Info3.TabIndex = 60
        Me.btnPat_Info3.Tag = "!"
        Me.btnPat_Info3.Text = "Interruption of PDE more than 25% '!'"
        Me.btnPat_Info3.UseVisualStyleBackColor = False
        '
        'Panel32
        '
        Me.Panel32.BackColor = System.Drawing.Color.SteelBlue
        Me.Panel32.Controls.Add(Me.btnKP3_Y)
        Me.Panel32.Controls.Add(Me.btnKP3_T)
        Me.Panel32.Controls.Add(Me.btnKP3_N)
        Me.Panel32.Controls.Add(Me.btnKP3)
        Me.Panel32.Location = New System.Drawing.Point(8, 344)
        Me.Panel32.Name = "Panel32"
        Me.Panel32.Size = New System.Drawing.Size(684, 52)
        Me.Panel32.TabIndex = 58
        '
        'btnKP3_Y
        '
        Me.btnKP3_Y.BackColor = System.Drawing.Color.Silver
        Me.btnKP3_Y.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnKP3_Y.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnKP3_Y.ForeColor = System.Drawing.Color.Black
        Me.btnKP3_Y.Location = New System.Drawing.Point(348, 4)
        Me.btnKP3_Y.Name = "btnKP3_Y"
        Me.btnKP3_Y.Size = New System.Drawing.Size(100, 44)
        Me.btnKP3_Y.TabIndex = 46
        Me.btnKP3_Y.Tag = "Y"
        Me.btnKP3_Y.Text = "Yes"
        Me.btnKP3_Y.UseVisualStyleBackColor = False
        '
        'btnKP3_T
        '
        Me.btnKP3_T.BackColor = System.Drawing.Color.Silver
        Me.btnKP3_T.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnKP3_T.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnKP3_T.ForeColor = System.Drawing.Color.Black
        Me.btnKP3_T.Location = New System.Drawing.Point(580, 4)
        Me.btnKP3_T.Name = "btnKP3_T"
        Me.btnKP3_T.Size = New System.Drawing.Size(100, 44)
        Me.btnKP3_T.TabIndex = 43
        Me.btnKP3_T.Tag = "T"
        Me.btnKP3_T.Text = "T"
        Me.btnKP3_T.UseVisualStyleBackColor = False
        '
        'btnKP3_N
        '
        Me.btnKP3_N.BackColor = System.Drawing.Color.Silver
        Me.btnKP3_N.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnKP3_N.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnKP3_N.ForeColor = System.Drawing.Color.Black
        Me.btnKP3_N.Location = New System.Drawing.Point(464, 4)
        Me.btnKP3_N.Name = "btnKP3_N"
        Me.btnKP3_N.Size = New System.Drawing.Size(100, 44)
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
        Me.btnKP3.Size = New System.Drawing.Size(332, 44)
        Me.btnKP3.TabIndex = 40
        Me.btnKP3.Tag = ""
        Me.btnKP3.Text = "KEYPOINT 3"
        Me.btnKP3.UseVisualStyleBackColor = False
        '
        'Panel31
        '
        Me.Panel31.BackColor = System.Drawing.Color.DeepSkyBlue
        Me.Panel31.Controls.Add(Me.btnKP2_Y)
        Me.Panel31.Controls.Add(Me.btnKP2_T)
        Me.Panel31.Controls.Add(Me.btnKP2_N)
        Me.Panel31.Controls.Add(Me.btnKP2)
        Me.Panel31.Location = New System.Drawing.Point(8, 288)
        Me.Panel31.Name = "Panel31"
        Me.Panel31.Size = New System.Drawing.Size(684, 52)
        Me.Panel31.TabIndex = 57
        '
        'btnKP2_Y
        '
        Me.btnKP2_Y.BackColor = System.Drawing.Color.Silver
        Me.btnKP2_Y.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnKP2_Y.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnKP2_Y.ForeColor = System.Drawing.Color.Black
        Me.btnKP2_Y.Location = New System.Drawing.Point(348, 4)
        Me.btnKP2_Y.Name = "btnKP2_Y"
        Me.btnKP2_Y.Size = New System.Drawing.Size(100, 44)
        Me.btnKP2_Y.TabIndex = 46
        Me.btnKP2_Y.Tag = "Y"
        Me.btnKP2_Y.Text = "Yes"
        Me.btnKP2_Y.UseVisualStyleBackColor = False
        '
        'btnKP2_T
        '
        Me.btnKP2_T.BackColor = System.Drawing.Color.Silver
        Me.btnKP2_T.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnKP2_T.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnKP2_T.ForeColor = System.Drawing.Color.Black
        Me.btnKP2_T.Location = New System.Drawing.Point(580, 4)
        Me.btnKP2_T.Name = "btnKP2_T"
        Me.btnKP2_T.Size = New System.Drawing.Size(100, 44)
        Me.btnKP2_T.TabIndex = 43
        Me.btnKP2_T.Tag = "T"
        Me.btnKP2_T.Text = "T"
        Me.btnKP2_T.UseVisualStyleBackColor = False
        '
        'btnKP2_N
        '
        Me.btnKP2_N.BackColor = System.Drawing.Color.Silver
        Me.btnKP2_N.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnKP2_N.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnKP2_N.ForeColor = System.Drawing.Color.Black
        Me.btnKP2_N.Location = New System.Drawing.Point(464, 4)
        Me.btnKP2_N.Name = "btnKP2_N"
        Me.btnKP2_N.Size = New System.Drawing.Size(100, 44)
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
        Me.btnKP2.Size = New System.Drawing.Size(332, 44)
        Me.btnKP2.TabIndex = 40
        Me.btnKP2.Tag = ""
        Me.btnKP2.Text = "KEYPOINT 2"
        Me.btnKP2.UseVisualStyleBackColor = False
        '
        'Panel30
        '
        Me.Panel30.BackColor = System.Drawing.Color.SteelBlue
        Me.Panel30.Controls.Add(Me.btnKP1_Y)
        Me.Panel30.Controls.Add(Me.btnKP1_T)
        Me.Panel30.Controls.Add(Me.btnKP1_N)
        Me.Panel30.Controls.Add(Me.btnKP1)
        Me.Panel30.Location = New System.Drawing.Point(8, 232)
        Me.Panel30.Name = "Panel30"
        Me.Panel30.Size = New System.Drawing.Size(684, 52)
        Me.Panel30.TabIndex = 56
        '
        'btnKP1_Y
        '
        Me.btnKP1_Y.BackColor = System.Drawing.Color.Silver
        Me.btnKP1_Y.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnKP1_Y.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnKP1_Y.ForeColor = System.Drawing.Color.Black
        Me.btnKP1_Y.Location = New System.Drawing.Point(348, 4)
        Me.btnKP1_Y.Name = "btnKP1_Y"
        Me.btnKP1_Y.Size = New System.Drawing.Size(100, 44)
        Me.btnKP1_Y.TabIndex = 46
        Me.btnKP1_Y.Tag = "Y"
        Me.btnKP1_Y.Text = "Yes"
        Me.btnKP1_Y.UseVisualStyleBackColor = False
        '
        'btnKP1_T
        '
        Me.btnKP1_T.BackColor = System.Drawing.Color.Silver
        Me.btnKP1_T.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnKP1_T.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnKP1_T.ForeColor = System.Drawing.Color.Black
        Me.btnKP1_T.Location = New System.Drawing.Point(580, 4)
        Me.btnKP1_T.Name = "btnKP1_T"
        Me.btnKP1_T.Size = New System.Drawing.Size(100, 44)
        Me.btnKP1_T.TabIndex = 43
        Me.btnKP1_T.Tag = "T"
        Me.btnKP1_T.Text = "T"
        Me.btnKP1_T.UseVisualStyleBackColor = False
        '
        'btnKP1_N
        '
        Me.btnKP1_N.BackColor = System.Drawing.Color.Silver
        Me.btnKP1_N.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnKP1_N.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnKP1_N.ForeColor = System.Drawing.Color.Black
        Me.btnKP1_N.Location = New System.Drawing.Point(464, 4)
        Me.btnKP1_N.Name = "btnKP1_N"
        Me.btnKP1_N.Size = New System.Drawing.Size(100, 44)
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
        Me.btnKP1.Size = New System.Drawing.Size(332, 44)
        Me.btnKP1.TabIndex = 40
        Me.btnKP1.Tag = ""
        Me.btnKP1.Text = "KEYPOINT 1"
        Me.btnKP1.UseVisualStyleBackColor = False
        '
        'pnlPDE1
        '
        Me.pnlPDE1.BackColor = System.Drawing.Color.Silver
        Me.pnlPDE1.Controls.Add(Me.btnPDE1_B)
        Me.pnlPDE1.Controls.Add(Me.btnPDE1_4)
        Me.pnlPDE1.Controls.Add(Me.btnPDE1_3)
        Me.pnlPDE1.Controls.Add(Me.btnPDE1_2)
        Me.pnlPDE1.Controls.Add(Me.btnPDE1_1)
        Me.pnlPDE1.Controls.Add(Me.btnPDE1)
        Me.pnlPDE1.Location = New System.Drawing.Point(8, 56)
        Me.pnlPDE1.Name = "pnlPDE1"
        Me.pnlPDE1.Size = New System.Drawing.Size(684, 52)
        Me.pnlPDE1.TabIndex = 51
        Me.pnlPDE1.Tag = "1TR"
        '
        'btnPDE1_B
        '
        Me.btnPDE1_B.BackColor = System.Drawing.Color.OliveDrab
        Me.btnPDE1_B.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPDE1_B.Font = New System.Drawing.Font("游ゴシック", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnPDE1_B.ForeColor = System.Drawing.Color.White
        Me.btnPDE1_B.Location = New System.Drawing.Point(348, 4)
        Me.btnPDE1_B.Name = "btnPDE1_B"
        Me.btnPDE1_B.Size = New System.Drawing.Size(60, 44)
        Me.btnPDE1_B.TabIndex = 46
        Me.btnPDE1_B.Tag = "1TRB"
        Me.btnPDE1_B.Text = "B"
        Me.btnPDE1_B.UseVisualStyleBackColor = False
        '
        'btnPDE1_4
        '
        Me.btnPDE1_4.BackColor = System.Drawing.Color.DarkGreen
        Me.btnPDE1_4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPDE1_4.Font = New System.Drawing.Font("游ゴシック", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnPDE1_4.ForeColor = System.Drawing.Color.White
        Me.btnPDE1_4.Location = New System.Drawing.Point(620, 4)
        Me.btnPDE1_4.Name = "btnPDE1_4"
        Me.btnPDE1_4.Size = New System.Drawing.Size(60, 44)
        Me.btnPDE1_4.TabIndex = 45
        Me.btnPDE1_4.Tag = "1TR4"
        Me.btnPDE1_4.Text = "4"
        Me.btnPDE1_4.UseVisualStyleBackColor = False
        '
        'btnPDE1_3
        '
        Me.btnPDE1_3.BackColor = System.Drawing.Color.Green
        Me.btnPDE1_3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPDE1_3.Font = New System.Drawing.Font("游ゴシック", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnPDE1_3.ForeColor = System.Drawing.Color.White
        Me.btnPDE1_3.Location = New System.Drawing.Point(552, 4)
        Me.btnPDE1_3.Name = "btnPDE1_3"
        Me.btnPDE1_3.Size = New System.Drawing.Size(60, 44)
        Me.btnPDE1_3.TabIndex = 44
        Me.btnPDE1_3.Tag = "1TR3"
        Me.btnPDE1_3.Text = "3"
        Me.btnPDE1_3.UseVisualStyleBackColor = False
        '
        'btnPDE1_2
        '
        Me.btnPDE1_2.BackColor = System.Drawing.Color.ForestGreen
        Me.btnPDE1_2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPDE1_2.Font = New System.Drawing.Font("游ゴシック", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnPDE1_2.ForeColor = System.Drawing.Color.White
        Me.btnPDE1_2.Location = New System.Drawing.Point(484, 4)
        Me.btnPDE1_2.Name = "btnPDE1_2"
        Me.btnPDE1_2.Size = New System.Drawing.Size(60, 44)
        Me.btnPDE1_2.TabIndex = 43
        Me.btnPDE1_2.Tag = "1TR2"
        Me.btnPDE1_2.Text = "2"
        Me.btnPDE1_2.UseVisualStyleBackColor = False
        '
        'btnPDE1_1
        '
        Me.btnPDE1_1.BackColor = System.Drawing.Color.ForestGreen
        Me.btnPDE1_1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPDE1_1.Font = New System.Drawing.Font("游ゴシック", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnPDE1_1.ForeColor = System.Drawing.Color.White
        Me.btnPDE1_1.Location = New System.Drawing.Point(416, 4)
        Me.btnPDE1_1.Name = "btnPDE1_1"
        Me.btnPDE1_1.Size = New System.Drawing.Size(60, 44)
        Me.btnPDE1_1.TabIndex = 42
        Me.btnPDE1_1.Tag = "1TR1"
        Me.btnPDE1_1.Text = "1"
        Me.btnPDE1_1.UseVisualStyleBackColor = False
        '
        'btnPDE1
        '
        Me.btnPDE1.BackColor = System.Drawing.Color.Black
        Me.btnPDE1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPDE1.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPDE1.ForeColor = System.Drawing.Color.White
        Me.btnPDE1.Location = New System.Drawing.Point(8, 4)
        Me.btnPDE1.Name = "btnPDE1"
        Me.btnPDE1.Size = New System.Drawing.Size(332, 44)
        Me.btnPDE1.TabIndex = 40
        Me.btnPDE1.Tag = "1TR"
        Me.btnPDE1.Text = "TANGO ROMANTICA 1"
        Me.btnPDE1.UseVisualStyleBackColor = False
        '
        'pnlPDE2
        '
        Me.pnlPDE2.BackColor = System.Drawing.Color.White
        Me.pnlPDE2.Controls.Add(Me.btnPDE2_B)
        Me.pnlPDE2.Controls.Add(Me.btnPDE2_4)
        Me.pnlPDE2.Controls.Add(Me.btnPDE2_3)
        Me.pnlPDE2.Controls.Add(Me.btnPDE2_2)
        Me.pnlPDE2.Controls.Add(Me.btnPDE2_1)
        Me.pnlPDE2.Controls.Add(Me.btnPDE2)
        Me.pnlPDE2.Location = New System.Drawing.Point(8, 120)
        Me.pnlPDE2.Name = "pnlPDE2"
        Me.pnlPDE2.Size = New System.Drawing.Size(684, 52)
        Me.pnlPDE2.TabIndex = 46
        Me.pnlPDE2.Tag = "2TR"
        '
        'btnPDE2_B
        '
        Me.btnPDE2_B.BackColor = System.Drawing.Color.OliveDrab
        Me.btnPDE2_B.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPDE2_B.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPDE2_B.ForeColor = System.Drawing.Color.White
        Me.btnPDE2_B.Location = New System.Drawing.Point(348, 4)
        Me.btnPDE2_B.Name = "btnPDE2_B"
        Me.btnPDE2_B.Size = New System.Drawing.Size(60, 44)
        Me.btnPDE2_B.TabIndex = 46
        Me.btnPDE2_B.Tag = "2TRB"
        Me.btnPDE2_B.Text = "B"
        Me.btnPDE2_B.UseVisualStyleBackColor = False
        '
        'btnPDE2_4
        '
        Me.btnPDE2_4.BackColor = System.Drawing.Color.DarkGreen
        Me.btnPDE2_4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPDE2_4.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPDE2_4.ForeColor = System.Drawing.Color.White
        Me.btnPDE2_4.Location = New System.Drawing.Point(620, 4)
        Me.btnPDE2_4.Name = "btnPDE2_4"
        Me.btnPDE2_4.Size = New System.Drawing.Size(60, 44)
        Me.btnPDE2_4.TabIndex = 45
        Me.btnPDE2_4.Tag = "2TR4"
        Me.btnPDE2_4.Text = "4"
        Me.btnPDE2_4.UseVisualStyleBackColor = False
        '
        'btnPDE2_3
        '
        Me.btnPDE2_3.BackColor = System.Drawing.Color.Green
        Me.btnPDE2_3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPDE2_3.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPDE2_3.ForeColor = System.Drawing.Color.White
        Me.btnPDE2_3.Location = New System.Drawing.Point(552, 4)
        Me.btnPDE2_3.Name = "btnPDE2_3"
        Me.btnPDE2_3.Size = New System.Drawing.Size(60, 44)
        Me.btnPDE2_3.TabIndex = 44
        Me.btnPDE2_3.Tag = "2TR3"
        Me.btnPDE2_3.Text = "3"
        Me.btnPDE2_3.UseVisualStyleBackColor = False
        '
        'btnPDE2_2
        '
        Me.btnPDE2_2.BackColor = System.Drawing.Color.ForestGreen
        Me.btnPDE2_2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPDE2_2.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPDE2_2.ForeColor = System.Drawing.Color.White
        Me.btnPDE2_2.Location = New System.Drawing.Point(484, 4)
        Me.btnPDE2_2.Name = "btnPDE2_2"
        Me.btnPDE2_2.Size = New System.Drawing.Size(60, 44)
        Me.btnPDE2_2.TabIndex = 43
        Me.btnPDE2_2.Tag = "2TR2"
        Me.btnPDE2_2.Text = "2"
        Me.btnPDE2_2.UseVisualStyleBackColor = False
        '
        'btnPDE2_1
        '
        Me.btnPDE2_1.BackColor = System.Drawing.Color.ForestGreen
        Me.btnPDE2_1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPDE2_1.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPDE2_1.ForeColor = System.Drawing.Color.White
        Me.btnPDE2_1.Location = New System.Drawing.Point(416, 4)
        Me.btnPDE2_1.Name = "btnPDE2_1"
        Me.btnPDE2_1.Size = New System.Drawing.Size(60, 44)
        Me.btnPDE2_1.TabIndex = 42
        Me.btnPDE2_1.Tag = "2TR1"
        Me.btnPDE2_1.Text = "1"
        Me.btnPDE2_1.UseVisualStyleBackColor = False
        '
        'btnPDE2
        '
        Me.btnPDE2.BackColor = System.Drawing.Color.Black
        Me.btnPDE2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPDE2.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPDE2.ForeColor = System.Drawing.Color.White
        Me.btnPDE2.Location = New System.Drawing.Point(8, 4)
        Me.btnPDE2.Name = "btnPDE2"
        Me.btnPDE2.Size = New System.Drawing.Size(332, 44)
        Me.btnPDE2.TabIndex = 40
        Me.btnPDE2.Tag = "2TR"
        Me.btnPDE2.Text = "TANGO ROMANTICA 2"
        Me.btnPDE2.UseVisualStyleBackColor = False
        '
        'TabPage3
        '
        Me.TabPage3.BackColor = System.Drawing.Color.Gray
        Me.TabPage3.Controls.Add(Me.pnlCh4)
        Me.TabPage3.Controls.Add(Me.pnlCh3)
        Me.TabPage3.Controls.Add(Me.pnlCh2)
        Me.TabPage3.Controls.Add(Me.pnlCh0)
        Me.TabPage3.Controls.Add(Me.pnlCh1)
        Me.TabPage3.Location = New System.Drawing.Point(4, 54)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(708, 530)
        Me.TabPage3.TabIndex = 5
        Me.TabPage3.Text = "CHREOs"
        '
        'pnlCh4
        '
        Me.pnlCh4.BackColor = System.Drawing.Color.Silver
        Me.pnlCh4.Controls.Add(Me.btnChSt1)
        Me.pnlCh4.Controls.Add(Me.btnChSt)
        Me.pnlCh4.Location = New System.Drawing.Point(12, 340)
        Me.pnlCh4.Name = "pnlCh4"
        Me.pnlCh4.Size = New System.Drawing.Size(684, 56)
        Me.pnlCh4.TabIndex = 59
        Me.pnlCh4.Tag = "ChSt"
        '
        'btnChSt1
        '
        Me.btnChSt1.BackColor = System.Drawing.Color.Green
        Me.btnChSt1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnChSt1.Font = New System.Drawing.Font("游ゴシック", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnChSt1.ForeColor = System.Drawing.Color.White
        Me.btnChSt1.Location = New System.Drawing.Point(512, 4)
        Me.btnChSt1.Name = "btnChSt1"
        Me.btnChSt1.Size = New System.Drawing.Size(152, 48)
        Me.btnChSt1.TabIndex = 42
        Me.btnChSt1.Tag = "ChSt1"
        Me.btnChSt1.Text = "1"
        Me.btnChSt1.UseVisualStyleBackColor = False
        '
        'btnChSt
        '
        Me.btnChSt.BackColor = System.Drawing.Color.Black
        Me.btnChSt.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnChSt.Font = New System.Drawing.Font("Arial", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnChSt.ForeColor = System.Drawing.Color.White
        Me.btnChSt.Location = New System.Drawing.Point(8, 4)
        Me.btnChSt.Name = "btnChSt"
        Me.btnChSt.Size = New System.Drawing.Size(468, 48)
        Me.btnChSt.TabIndex = 40
        Me.btnChSt.Tag = "ChSt"
        Me.btnChSt.Text = "CHOREO CHARACTER STEP SQ."
        Me.btnChSt.UseVisualStyleBackColor = False
        '
        'pnlCh3
        '
        Me.pnlCh3.BackColor = System.Drawing.Color.White
        Me.pnlCh3.Controls.Add(Me.btnChSli1)
        Me.pnlCh3.Controls.Add(Me.btnChSli)
        Me.pnlCh3.Location = New System.Drawing.Point(12, 268)
        Me.pnlCh3.Name = "pnlCh3"
        Me.pnlCh3.Size = New System.Drawing.Size(684, 56)
        Me.pnlCh3.TabIndex = 58
        Me.pnlCh3.Tag = "ChSl"
        '
        'btnChSli1
        '
        Me.btnChSli1.BackColor = System.Drawing.Color.Green
        Me.btnChSli1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnChSli1.Font = New System.Drawing.Font("游ゴシック", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnChSli1.ForeColor = System.Drawing.Color.White
        Me.btnChSli1.Location = New System.Drawing.Point(512, 4)
        Me.btnChSli1.Name = "btnChSli1"
        Me.btnChSli1.Size = New System.Drawing.Size(152, 48)
        Me.btnChSli1.TabIndex = 43
        Me.btnChSli1.Tag = "ChSl1"
        Me.btnChSli1.Text = "1"
        Me.btnChSli1.UseVisualStyleBackColor = False
        '
        'btnChSli
        '
        Me.btnChSli.BackColor = System.Drawing.Color.Black
        Me.btnChSli.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnChSli.Font = New System.Drawing.Font("Arial", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnChSli.ForeColor = System.Drawing.Color.White
        Me.btnChSli.Location = New System.Drawing.Point(8, 4)
        Me.btnChSli.Name = "btnChSli"
        Me.btnChSli.Size = New System.Drawing.Size(468, 48)
        Me.btnChSli.TabIndex = 40
        Me.btnChSli.Tag = "ChSl"
        Me.btnChSli.Text = "CHOREO SLIDING MOVEMENTS"
        Me.btnChSli.UseVisualStyleBackColor = False
        '
        'pnlCh2
        '
        Me.pnlCh2.BackColor = System.Drawing.Color.Silver
        Me.pnlCh2.Controls.Add(Me.btnChTw1)
        Me.pnlCh2.Controls.Add(Me.btnChTw)
        Me.pnlCh2.Location = New System.Drawing.Point(12, 196)
        Me.pnlCh2.Name = "pnlCh2"
        Me.pnlCh2.Size = New System.Drawing.Size(684, 56)
        Me.pnlCh2.TabIndex = 57
        Me.pnlCh2.Tag = "ChTw"
        '
        'btnChTw1
        '
        Me.btnChTw1.BackColor = System.Drawing.Color.Green
        Me.btnChTw1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnChTw1.Font = New System.Drawing.Font("游ゴシック", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnChTw1.ForeColor = System.Drawing.Color.White
        Me.btnChTw1.Location = New System.Drawing.Point(512, 4)
        Me.btnChTw1.Name = "btnChTw1"
        Me.btnChTw1.Size = New System.Drawing.Size(152, 48)
        Me.btnChTw1.TabIndex = 42
        Me.btnChTw1.Tag = "ChTw1"
        Me.btnChTw1.Text = "1"
        Me.btnChTw1.UseVisualStyleBackColor = False
        '
        'btnChTw
        '
        Me.btnChTw.BackColor = System.Drawing.Color.Black
        Me.btnChTw.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnChTw.Font = New System.Drawing.Font("Arial", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnChTw.ForeColor = System.Drawing.Color.White
        Me.btnChTw.Location = New System.Drawing.Point(8, 4)
        Me.btnChTw.Name = "btnChTw"
        Me.btnChTw.Size = New System.Drawing.Size(468, 48)
        Me.btnChTw.TabIndex = 40
        Me.btnChTw.Tag = "ChTw"
        Me.btnChTw.Text = "CHOREO TWIZZLING"
        Me.btnChTw.UseVisualStyleBackColor = False
        '
        'pnlCh0
        '
        Me.pnlCh0.BackColor = System.Drawing.Color.Silver
        Me.pnlCh0.Controls.Add(Me.btnChLi1)
        Me.pnlCh0.Controls.Add(Me.btnChLi)
        Me.pnlCh0.Location = New System.Drawing.Point(12, 56)
        Me.pnlCh0.Name = "pnlCh0"
        Me.pnlCh0.Size = New System.Drawing.Size(684, 56)
        Me.pnlCh0.TabIndex = 56
        Me.pnlCh0.Tag = "ChLi"
        '
        'btnChLi1
        '
        Me.btnChLi1.BackColor = System.Drawing.Color.Green
        Me.btnChLi1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnChLi1.Font = New System.Drawing.Font("游ゴシック", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnChLi1.ForeColor = System.Drawing.Color.White
        Me.btnChLi1.Location = New System.Drawing.Point(512, 4)
        Me.btnChLi1.Name = "btnChLi1"
        Me.btnChLi1.Size = New System.Drawing.Size(152, 48)
        Me.btnChLi1.TabIndex = 42
        Me.btnChLi1.Tag = "ChLi1"
        Me.btnChLi1.Text = "1"
        Me.btnChLi1.UseVisualStyleBackColor = False
        '
        'btnChLi
        '
        Me.btnChLi.BackColor = System.Drawing.Color.Black
        Me.btnChLi.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnChLi.Font = New System.Drawing.Font("Arial", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnChLi.ForeColor = System.Drawing.Color.White
        Me.btnChLi.Location = New System.Drawing.Point(8, 4)
        Me.btnChLi.Name = "btnChLi"
        Me.btnChLi.Size = New System.Drawing.Size(468, 48)
        Me.btnChLi.TabIndex = 40
        Me.btnChLi.Tag = "ChLi"
        Me.btnChLi.Text = "CHOREO DANCE LIFT"
        Me.btnChLi.UseVisualStyleBackColor = False
        '
        'pnlCh1
        '
        Me.pnlCh1.BackColor = System.Drawing.Color.White
        Me.pnlCh1.Controls.Add(Me.btnChSp1)
        Me.pnlCh1.Controls.Add(Me.btnChSp)
        Me.pnlCh1.Location = New System.Drawing.Point(12, 124)
        Me.pnlCh1.Name = "pnlCh1"
        Me.pnlCh1.Size = New System.Drawing.Size(684, 56)
        Me.pnlCh1.TabIndex = 55
        Me.pnlCh1.Tag = "ChSp"
        '
        'btnChSp1
        '
        Me.btnChSp1.BackColor = System.Drawing.Color.Green
        Me.btnChSp1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnChSp1.Font = New System.Drawing.Font("游ゴシック", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnChSp1.ForeColor = System.Drawing.Color.White
        Me.btnChSp1.Location = New System.Drawing.Point(512, 4)
        Me.btnChSp1.Name = "btnChSp1"
        Me.btnChSp1.Size = New System.Drawing.Size(152, 48)
        Me.btnChSp1.TabIndex = 43
        Me.btnChSp1.Tag = "ChSp1"
        Me.btnChSp1.Text = "1"
        Me.btnChSp1.UseVisualStyleBackColor = False
        '
        'btnChSp
        '
        Me.btnChSp.BackColor = System.Drawing.Color.Black
        Me.btnChSp.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnChSp.Font = New System.Drawing.Font("Arial", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnChSp.ForeColor = System.Drawing.Color.White
        Me.btnChSp.Location = New System.Drawing.Point(8, 4)
        Me.btnChSp.Name = "btnChSp"
        Me.btnChSp.Size = New System.Drawing.Size(468, 48)
        Me.btnChSp.TabIndex = 40
        Me.btnChSp.Tag = "ChSp"
        Me.btnChSp.Text = "CHOREO SPINNING"
        Me.btnChSp.UseVisualStyleBackColor = False
        '
        'frmMainDance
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
        Me.Name = "frmMainDance"
        Me.Text = "frmMain"
        CType(Me.GcResize, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.pnlSp2.ResumeLayout(False)
        Me.pnlTw0.ResumeLayout(False)
        Me.pnlTw1.ResumeLayout(False)
        Me.Panel22.ResumeLayout(False)
        Me.pnlSp1.ResumeLayout(False)
        Me.pnlSp0.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.Panel18.ResumeLayout(False)
        Me.pnlLi3.ResumeLayout(False)
        Me.pnlLi2.ResumeLayout(False)
        Me.pnlLi1.ResumeLayout(False)
        Me.Panel9.ResumeLayout(False)
        Me.pnlLi0.ResumeLayout(False)
        Me.TabPage4.ResumeLayout(False)
        Me.pnlSt4.ResumeLayout(False)
        Me.pnlOFStL.ResumeLayout(False)
        Me.pnlOFStM.ResumeLayout(False)
        Me.pnlSt5.ResumeLayout(False)
        Me.pnlSt3.ResumeLayout(False)
        Me.pnlSt2.ResumeLayout(False)
        Me.pnlSt1.ResumeLayout(False)
        Me.pnlSt0.ResumeLayout(False)
        Me.TabPage5.ResumeLayout(False)
        Me.Panel19.ResumeLayout(False)
        Me.Panel32.ResumeLayout(False)
        Me.Panel31.ResumeLayout(False)
        Me.Panel30.ResumeLayout(False)
        Me.pnlPDE1.ResumeLayout(False)
        Me.pnlPDE2.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.pnlCh4.ResumeLayout(False)
        Me.pnlCh3.ResumeLayout(False)
        Me.pnlCh2.ResumeLayout(False)
        Me.pnlCh0.ResumeLayout(False)
        Me.pnlCh1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
