Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.lblInfo01 = New System.Windows.Forms.Label()
        Me.lblTrim01 = New System.Windows.Forms.Label()
        Me.lblHalf01 = New System.Windows.Forms.Label()
        Me.btnElement01 = New System.Windows.Forms.Button()
        Me.lblTitle = New System.Windows.Forms.Label()
        Me.btnElement02 = New System.Windows.Forms.Button()
        Me.btnElement04 = New System.Windows.Forms.Button()
        Me.btnElement03 = New System.Windows.Forms.Button()
        Me.btnElement08 = New System.Windows.Forms.Button()
        Me.btnElement07 = New System.Windows.Forms.Button()
        Me.btnElement06 = New System.Windows.Forms.Button()
        Me.btnElement05 = New System.Windows.Forms.Button()
        Me.btnElement16 = New System.Windows.Forms.Button()
        Me.btnElement15 = New System.Windows.Forms.Button()
        Me.btnElement14 = New System.Windows.Forms.Button()
        Me.BtnElement13 = New System.Windows.Forms.Button()
        Me.btnElement12 = New System.Windows.Forms.Button()
        Me.btnElement11 = New System.Windows.Forms.Button()
        Me.btnElement10 = New System.Windows.Forms.Button()
        Me.btnElement09 = New System.Windows.Forms.Button()
        Me.btnNo01 = New System.Windows.Forms.Button()
        Me.btnNo02 = New System.Windows.Forms.Button()
        Me.btnNo04 = New System.Windows.Forms.Button()
        Me.btnNo03 = New System.Windows.Forms.Button()
        Me.btnNo08 = New System.Windows.Forms.Button()
        Me.btnNo07 = New System.Windows.Forms.Button()
        Me.btnNo06 = New System.Windows.Forms.Button()
        Me.btnNo05 = New System.Windows.Forms.Button()
        Me.btnNo16 = New System.Windows.Forms.Button()
        Me.btnNo15 = New System.Windows.Forms.Button()
        Me.btnNo14 = New System.Windows.Forms.Button()
        Me.btnNo13 = New System.Windows.Forms.Button()
        Me.btnNo12 = New System.Windows.Forms.Button()
        Me.btnNo11 = New System.Windows.Forms.Button()
        Me.btnNo10 = New System.Windows.Forms.Button()
        Me.btnNo09 = New System.Windows.Forms.Button()
        Me.btnLive = New System.Windows.Forms.Button()
        Me.btnStartStop = New System.Windows.Forms.Button()
        Me.btnStartSkating = New System.Windows.Forms.Button()
        Me.lblStatus = New System.Windows.Forms.Label()
        Me.lblHalf00 = New System.Windows.Forms.Label()
        Me.lblInfo02 = New System.Windows.Forms.Label()
        Me.lblInfo03 = New System.Windows.Forms.Label()
        Me.lblHalf02 = New System.Windows.Forms.Label()
        Me.lblTrim02 = New System.Windows.Forms.Label()
        Me.lblHalf03 = New System.Windows.Forms.Label()
        Me.lblTrim03 = New System.Windows.Forms.Label()
        Me.lblHalf06 = New System.Windows.Forms.Label()
        Me.lblTrim06 = New System.Windows.Forms.Label()
        Me.lblHalf05 = New System.Windows.Forms.Label()
        Me.lblTrim05 = New System.Windows.Forms.Label()
        Me.lblInfo06 = New System.Windows.Forms.Label()
        Me.lblInfo05 = New System.Windows.Forms.Label()
        Me.lblHalf04 = New System.Windows.Forms.Label()
        Me.lblTrim04 = New System.Windows.Forms.Label()
        Me.lblInfo04 = New System.Windows.Forms.Label()
        Me.lblHalf12 = New System.Windows.Forms.Label()
        Me.lblTrim12 = New System.Windows.Forms.Label()
        Me.lblHalf11 = New System.Windows.Forms.Label()
        Me.lblTrim11 = New System.Windows.Forms.Label()
        Me.lblInfo12 = New System.Windows.Forms.Label()
        Me.lblInfo11 = New System.Windows.Forms.Label()
        Me.lblHalf10 = New System.Windows.Forms.Label()
        Me.lblTrim10 = New System.Windows.Forms.Label()
        Me.lblInfo10 = New System.Windows.Forms.Label()
        Me.lblHalf09 = New System.Windows.Forms.Label()
        Me.lblTrim09 = New System.Windows.Forms.Label()
        Me.lblHalf08 = New System.Windows.Forms.Label()
        Me.lblTrim08 = New System.Windows.Forms.Label()
        Me.lblInfo09 = New System.Windows.Forms.Label()
        Me.lblInfo08 = New System.Windows.Forms.Label()
        Me.lblHalf07 = New System.Windows.Forms.Label()
        Me.lblTrim07 = New System.Windows.Forms.Label()
        Me.lblInfo07 = New System.Windows.Forms.Label()
        Me.lblHalf16 = New System.Windows.Forms.Label()
        Me.lblTrim16 = New System.Windows.Forms.Label()
        Me.lblHalf15 = New System.Windows.Forms.Label()
        Me.lblTrim15 = New System.Windows.Forms.Label()
        Me.lblInfo16 = New System.Windows.Forms.Label()
        Me.lblInfo15 = New System.Windows.Forms.Label()
        Me.lblHalf14 = New System.Windows.Forms.Label()
        Me.lblTrim14 = New System.Windows.Forms.Label()
        Me.lblInfo14 = New System.Windows.Forms.Label()
        Me.lblHalf13 = New System.Windows.Forms.Label()
        Me.lblTrim13 = New System.Windows.Forms.Label()
        Me.lblInfo13 = New System.Windows.Forms.Label()
        Me.pnlRecord = New System.Windows.Forms.Panel()
        Me.btnDuplicate = New System.Windows.Forms.Button()
        Me.btnReStart = New System.Windows.Forms.Button()
        Me.btnUndo = New System.Windows.Forms.Button()
        Me.btnRecord = New System.Windows.Forms.Button()
        Me.btnInsert = New System.Windows.Forms.Button()
        Me.btnSplit = New System.Windows.Forms.Button()
        Me.btnDelete = New System.Windows.Forms.Button()
        Me.btnTrimIn = New System.Windows.Forms.Button()
        Me.btnTrimOut = New System.Windows.Forms.Button()
        Me.btnRewind = New System.Windows.Forms.Button()
        Me.btnRewindSlow = New System.Windows.Forms.Button()
        Me.btnResume = New System.Windows.Forms.Button()
        Me.btnPlaySlow = New System.Windows.Forms.Button()
        Me.btnPlay = New System.Windows.Forms.Button()
        Me.btnPlaySuperSlow = New System.Windows.Forms.Button()
        Me.lblInfo00 = New System.Windows.Forms.Label()
        Me.btnElement17 = New System.Windows.Forms.Button()
        Me.btnElement18 = New System.Windows.Forms.Button()
        Me.btnNo18 = New System.Windows.Forms.Button()
        Me.btnNo17 = New System.Windows.Forms.Button()
        Me.lblInfo17 = New System.Windows.Forms.Label()
        Me.lblInfo18 = New System.Windows.Forms.Label()
        Me.lblTrim17 = New System.Windows.Forms.Label()
        Me.lblTrim18 = New System.Windows.Forms.Label()
        Me.lblHalf17 = New System.Windows.Forms.Label()
        Me.lblHalf18 = New System.Windows.Forms.Label()
        Me.pnlTime = New System.Windows.Forms.Panel()
        Me.lblTrimOut = New System.Windows.Forms.Label()
        Me.lblTrimIn = New System.Windows.Forms.Label()
        Me.picCurrentLine = New System.Windows.Forms.PictureBox()
        Me.picDevide = New System.Windows.Forms.PictureBox()
        Me.picTime = New System.Windows.Forms.PictureBox()
        Me.lblSkatingTimeTitle = New System.Windows.Forms.Label()
        Me.lblCurrentTimeTitle = New System.Windows.Forms.Label()
        Me.lblSkatingTime = New System.Windows.Forms.Label()
        Me.lblCurrentTime = New System.Windows.Forms.Label()
        Me.timReverse = New System.Windows.Forms.Timer(Me.components)
        Me.GcResize = New GrapeCity.Win.Components.GcResize(Me.components)
        Me.timTcpConnect = New System.Windows.Forms.Timer(Me.components)
        Me.ComnetSocket = New ComnetSocket.ComnetSocket()
        Me.timCheckAlive = New System.Windows.Forms.Timer(Me.components)
        Me.btnQuit = New System.Windows.Forms.Button()
        Me.lblRecStartTime = New System.Windows.Forms.Label()
        Me.timSockOut = New System.Windows.Forms.Timer(Me.components)
        Me.btnDeviceInitial = New System.Windows.Forms.Button()
        Me.ComnetSocket2 = New ComnetSocket.ComnetSocket()
        Me.timTcpConnect2 = New System.Windows.Forms.Timer(Me.components)
        Me.timCheckAlive2 = New System.Windows.Forms.Timer(Me.components)
        Me.lblMainStatus = New System.Windows.Forms.Label()
        Me.lblSubStatus = New System.Windows.Forms.Label()
        Me.lblHeader = New System.Windows.Forms.Label()
        Me.optForceStop = New System.Windows.Forms.RadioButton()
        Me.timMemory = New System.Windows.Forms.Timer(Me.components)
        Me.VideoPlayer = New VidGrab.VideoGrabber()
        Me.VideoGrabber = New VidGrab.VideoGrabber()
        Me.timRecStart = New System.Windows.Forms.Timer(Me.components)
        Me.lblVideoRecError = New System.Windows.Forms.Label()
        Me.lblDuration = New System.Windows.Forms.Label()
        Me.lblDurationTitle = New System.Windows.Forms.Label()
        Me.btnInitialVideo = New System.Windows.Forms.Button()
        Me.pnlRecord.SuspendLayout()
        Me.pnlTime.SuspendLayout()
        CType(Me.picCurrentLine, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picDevide, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picTime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GcResize, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblInfo01
        '
        Me.lblInfo01.BackColor = System.Drawing.Color.DimGray
        Me.lblInfo01.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblInfo01.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInfo01.ForeColor = System.Drawing.Color.White
        Me.lblInfo01.Location = New System.Drawing.Point(352, 120)
        Me.lblInfo01.Name = "lblInfo01"
        Me.lblInfo01.Size = New System.Drawing.Size(68, 43)
        Me.lblInfo01.TabIndex = 2
        Me.lblInfo01.Tag = "1"
        Me.lblInfo01.Text = "<<"
        Me.lblInfo01.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblTrim01
        '
        Me.lblTrim01.BackColor = System.Drawing.Color.Blue
        Me.lblTrim01.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTrim01.Font = New System.Drawing.Font("Meiryo UI", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblTrim01.ForeColor = System.Drawing.Color.White
        Me.lblTrim01.Location = New System.Drawing.Point(420, 120)
        Me.lblTrim01.Name = "lblTrim01"
        Me.lblTrim01.Size = New System.Drawing.Size(74, 43)
        Me.lblTrim01.TabIndex = 13
        Me.lblTrim01.Tag = "1"
        Me.lblTrim01.Text = "11:34.0 12:34:7"
        Me.lblTrim01.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblHalf01
        '
        Me.lblHalf01.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblHalf01.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblHalf01.Font = New System.Drawing.Font("メイリオ", 13.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblHalf01.ForeColor = System.Drawing.Color.White
        Me.lblHalf01.Location = New System.Drawing.Point(496, 120)
        Me.lblHalf01.Margin = New System.Windows.Forms.Padding(7, 0, 3, 0)
        Me.lblHalf01.Name = "lblHalf01"
        Me.lblHalf01.Size = New System.Drawing.Size(24, 43)
        Me.lblHalf01.TabIndex = 15
        Me.lblHalf01.Tag = "1"
        Me.lblHalf01.Text = "↓"
        Me.lblHalf01.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnElement01
        '
        Me.btnElement01.BackColor = System.Drawing.Color.Blue
        Me.btnElement01.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.btnElement01.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnElement01.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnElement01.ForeColor = System.Drawing.Color.White
        Me.btnElement01.Location = New System.Drawing.Point(56, 120)
        Me.btnElement01.Name = "btnElement01"
        Me.btnElement01.Size = New System.Drawing.Size(294, 43)
        Me.btnElement01.TabIndex = 156
        Me.btnElement01.Tag = "1"
        Me.btnElement01.Text = "2A+2A*"
        Me.btnElement01.UseVisualStyleBackColor = False
        '
        'lblTitle
        '
        Me.lblTitle.BackColor = System.Drawing.Color.Black
        Me.lblTitle.Font = New System.Drawing.Font("Verdana", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitle.ForeColor = System.Drawing.Color.Cyan
        Me.lblTitle.Location = New System.Drawing.Point(92, 40)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(256, 72)
        Me.lblTitle.TabIndex = 157
        Me.lblTitle.Text = "FX2 VC" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Primary"
        Me.lblTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnElement02
        '
        Me.btnElement02.BackColor = System.Drawing.Color.Blue
        Me.btnElement02.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.btnElement02.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnElement02.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnElement02.ForeColor = System.Drawing.Color.White
        Me.btnElement02.Location = New System.Drawing.Point(56, 164)
        Me.btnElement02.Name = "btnElement02"
        Me.btnElement02.Size = New System.Drawing.Size(294, 43)
        Me.btnElement02.TabIndex = 158
        Me.btnElement02.Tag = "2"
        Me.btnElement02.UseVisualStyleBackColor = False
        '
        'btnElement04
        '
        Me.btnElement04.BackColor = System.Drawing.Color.Blue
        Me.btnElement04.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.btnElement04.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnElement04.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnElement04.ForeColor = System.Drawing.Color.White
        Me.btnElement04.Location = New System.Drawing.Point(56, 252)
        Me.btnElement04.Name = "btnElement04"
        Me.btnElement04.Size = New System.Drawing.Size(294, 43)
        Me.btnElement04.TabIndex = 160
        Me.btnElement04.Tag = "4"
        Me.btnElement04.UseVisualStyleBackColor = False
        '
        'btnElement03
        '
        Me.btnElement03.BackColor = System.Drawing.Color.Blue
        Me.btnElement03.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.btnElement03.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnElement03.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnElement03.ForeColor = System.Drawing.Color.White
        Me.btnElement03.Location = New System.Drawing.Point(56, 208)
        Me.btnElement03.Name = "btnElement03"
        Me.btnElement03.Size = New System.Drawing.Size(294, 43)
        Me.btnElement03.TabIndex = 159
        Me.btnElement03.Tag = "3"
        Me.btnElement03.UseVisualStyleBackColor = False
        '
        'btnElement08
        '
        Me.btnElement08.BackColor = System.Drawing.Color.Blue
        Me.btnElement08.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.btnElement08.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnElement08.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnElement08.ForeColor = System.Drawing.Color.White
        Me.btnElement08.Location = New System.Drawing.Point(56, 428)
        Me.btnElement08.Name = "btnElement08"
        Me.btnElement08.Size = New System.Drawing.Size(294, 43)
        Me.btnElement08.TabIndex = 164
        Me.btnElement08.Tag = "8"
        Me.btnElement08.UseVisualStyleBackColor = False
        '
        'btnElement07
        '
        Me.btnElement07.BackColor = System.Drawing.Color.Blue
        Me.btnElement07.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.btnElement07.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnElement07.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnElement07.ForeColor = System.Drawing.Color.White
        Me.btnElement07.Location = New System.Drawing.Point(56, 384)
        Me.btnElement07.Name = "btnElement07"
        Me.btnElement07.Size = New System.Drawing.Size(294, 43)
        Me.btnElement07.TabIndex = 163
        Me.btnElement07.Tag = "7"
        Me.btnElement07.UseVisualStyleBackColor = False
        '
        'btnElement06
        '
        Me.btnElement06.BackColor = System.Drawing.Color.Blue
        Me.btnElement06.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.btnElement06.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnElement06.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnElement06.ForeColor = System.Drawing.Color.White
        Me.btnElement06.Location = New System.Drawing.Point(56, 340)
        Me.btnElement06.Name = "btnElement06"
        Me.btnElement06.Size = New System.Drawing.Size(294, 43)
        Me.btnElement06.TabIndex = 162
        Me.btnElement06.Tag = "6"
        Me.btnElement06.UseVisualStyleBackColor = False
        '
        'btnElement05
        '
        Me.btnElement05.BackColor = System.Drawing.Color.Blue
        Me.btnElement05.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.btnElement05.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnElement05.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnElement05.ForeColor = System.Drawing.Color.White
        Me.btnElement05.Location = New System.Drawing.Point(56, 296)
        Me.btnElement05.Name = "btnElement05"
        Me.btnElement05.Size = New System.Drawing.Size(294, 43)
        Me.btnElement05.TabIndex = 161
        Me.btnElement05.Tag = "5"
        Me.btnElement05.UseVisualStyleBackColor = False
        '
        'btnElement16
        '
        Me.btnElement16.BackColor = System.Drawing.Color.Blue
        Me.btnElement16.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.btnElement16.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnElement16.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnElement16.ForeColor = System.Drawing.Color.White
        Me.btnElement16.Location = New System.Drawing.Point(56, 780)
        Me.btnElement16.Name = "btnElement16"
        Me.btnElement16.Size = New System.Drawing.Size(294, 43)
        Me.btnElement16.TabIndex = 172
        Me.btnElement16.Tag = "16"
        Me.btnElement16.UseVisualStyleBackColor = False
        '
        'btnElement15
        '
        Me.btnElement15.BackColor = System.Drawing.Color.Blue
        Me.btnElement15.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.btnElement15.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnElement15.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnElement15.ForeColor = System.Drawing.Color.White
        Me.btnElement15.Location = New System.Drawing.Point(56, 736)
        Me.btnElement15.Name = "btnElement15"
        Me.btnElement15.Size = New System.Drawing.Size(294, 43)
        Me.btnElement15.TabIndex = 171
        Me.btnElement15.Tag = "15"
        Me.btnElement15.UseVisualStyleBackColor = False
        '
        'btnElement14
        '
        Me.btnElement14.BackColor = System.Drawing.Color.Blue
        Me.btnElement14.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.btnElement14.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnElement14.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnElement14.ForeColor = System.Drawing.Color.White
        Me.btnElement14.Location = New System.Drawing.Point(56, 692)
        Me.btnElement14.Name = "btnElement14"
        Me.btnElement14.Size = New System.Drawing.Size(294, 43)
        Me.btnElement14.TabIndex = 170
        Me.btnElement14.Tag = "14"
        Me.btnElement14.UseVisualStyleBackColor = False
        '
        'BtnElement13
        '
        Me.BtnElement13.BackColor = System.Drawing.Color.Blue
        Me.BtnElement13.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.BtnElement13.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.BtnElement13.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnElement13.ForeColor = System.Drawing.Color.White
        Me.BtnElement13.Location = New System.Drawing.Point(56, 648)
        Me.BtnElement13.Name = "BtnElement13"
        Me.BtnElement13.Size = New System.Drawing.Size(294, 43)
        Me.BtnElement13.TabIndex = 169
        Me.BtnElement13.Tag = "13"
        Me.BtnElement13.UseVisualStyleBackColor = False
        '
        'btnElement12
        '
        Me.btnElement12.BackColor = System.Drawing.Color.Blue
        Me.btnElement12.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.btnElement12.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnElement12.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnElement12.ForeColor = System.Drawing.Color.White
        Me.btnElement12.Location = New System.Drawing.Point(56, 604)
        Me.btnElement12.Name = "btnElement12"
        Me.btnElement12.Size = New System.Drawing.Size(294, 43)
        Me.btnElement12.TabIndex = 168
        Me.btnElement12.Tag = "12"
        Me.btnElement12.UseVisualStyleBackColor = False
        '
        'btnElement11
        '
        Me.btnElement11.BackColor = System.Drawing.Color.Blue
        Me.btnElement11.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.btnElement11.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnElement11.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnElement11.ForeColor = System.Drawing.Color.White
        Me.btnElement11.Location = New System.Drawing.Point(56, 560)
        Me.btnElement11.Name = "btnElement11"
        Me.btnElement11.Size = New System.Drawing.Size(294, 43)
        Me.btnElement11.TabIndex = 167
        Me.btnElement11.Tag = "11"
        Me.btnElement11.UseVisualStyleBackColor = False
        '
        'btnElement10
        '
        Me.btnElement10.BackColor = System.Drawing.Color.Blue
        Me.btnElement10.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.btnElement10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnElement10.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnElement10.ForeColor = System.Drawing.Color.White
        Me.btnElement10.Location = New System.Drawing.Point(56, 516)
        Me.btnElement10.Name = "btnElement10"
        Me.btnElement10.Size = New System.Drawing.Size(294, 43)
        Me.btnElement10.TabIndex = 166
        Me.btnElement10.Tag = "10"
        Me.btnElement10.UseVisualStyleBackColor = False
        '
        'btnElement09
        '
        Me.btnElement09.BackColor = System.Drawing.Color.Blue
        Me.btnElement09.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.btnElement09.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnElement09.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnElement09.ForeColor = System.Drawing.Color.White
        Me.btnElement09.Location = New System.Drawing.Point(56, 472)
        Me.btnElement09.Name = "btnElement09"
        Me.btnElement09.Size = New System.Drawing.Size(294, 43)
        Me.btnElement09.TabIndex = 165
        Me.btnElement09.Tag = "9"
        Me.btnElement09.UseVisualStyleBackColor = False
        '
        'btnNo01
        '
        Me.btnNo01.BackColor = System.Drawing.Color.Blue
        Me.btnNo01.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.btnNo01.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnNo01.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNo01.ForeColor = System.Drawing.Color.White
        Me.btnNo01.Location = New System.Drawing.Point(4, 120)
        Me.btnNo01.Name = "btnNo01"
        Me.btnNo01.Size = New System.Drawing.Size(51, 43)
        Me.btnNo01.TabIndex = 173
        Me.btnNo01.Tag = "1"
        Me.btnNo01.Text = "01"
        Me.btnNo01.UseVisualStyleBackColor = False
        '
        'btnNo02
        '
        Me.btnNo02.BackColor = System.Drawing.Color.Blue
        Me.btnNo02.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.btnNo02.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnNo02.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNo02.ForeColor = System.Drawing.Color.White
        Me.btnNo02.Location = New System.Drawing.Point(4, 164)
        Me.btnNo02.Name = "btnNo02"
        Me.btnNo02.Size = New System.Drawing.Size(51, 43)
        Me.btnNo02.TabIndex = 174
        Me.btnNo02.Tag = "2"
        Me.btnNo02.Text = "02"
        Me.btnNo02.UseVisualStyleBackColor = False
        '
        'btnNo04
        '
        Me.btnNo04.BackColor = System.Drawing.Color.Blue
        Me.btnNo04.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.btnNo04.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnNo04.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNo04.ForeColor = System.Drawing.Color.White
        Me.btnNo04.Location = New System.Drawing.Point(4, 252)
        Me.btnNo04.Name = "btnNo04"
        Me.btnNo04.Size = New System.Drawing.Size(51, 43)
        Me.btnNo04.TabIndex = 176
        Me.btnNo04.Tag = "4"
        Me.btnNo04.Text = "04"
        Me.btnNo04.UseVisualStyleBackColor = False
        '
        'btnNo03
        '
        Me.btnNo03.BackColor = System.Drawing.Color.Blue
        Me.btnNo03.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.btnNo03.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnNo03.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNo03.ForeColor = System.Drawing.Color.White
        Me.btnNo03.Location = New System.Drawing.Point(4, 208)
        Me.btnNo03.Name = "btnNo03"
        Me.btnNo03.Size = New System.Drawing.Size(51, 43)
        Me.btnNo03.TabIndex = 175
        Me.btnNo03.Tag = "3"
        Me.btnNo03.Text = "03"
        Me.btnNo03.UseVisualStyleBackColor = False
        '
        'btnNo08
        '
        Me.btnNo08.BackColor = System.Drawing.Color.Blue
        Me.btnNo08.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.btnNo08.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnNo08.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNo08.ForeColor = System.Drawing.Color.White
        Me.btnNo08.Location = New System.Drawing.Point(4, 428)
        Me.btnNo08.Name = "btnNo08"
        Me.btnNo08.Size = New System.Drawing.Size(51, 43)
        Me.btnNo08.TabIndex = 180
        Me.btnNo08.Tag = "8"
        Me.btnNo08.Text = "08"
        Me.btnNo08.UseVisualStyleBackColor = False
        '
        'btnNo07
        '
        Me.btnNo07.BackColor = System.Drawing.Color.Blue
        Me.btnNo07.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.btnNo07.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnNo07.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNo07.ForeColor = System.Drawing.Color.White
        Me.btnNo07.Location = New System.Drawing.Point(4, 384)
        Me.btnNo07.Name = "btnNo07"
        Me.btnNo07.Size = New System.Drawing.Size(51, 43)
        Me.btnNo07.TabIndex = 179
        Me.btnNo07.Tag = "7"
        Me.btnNo07.Text = "07"
        Me.btnNo07.UseVisualStyleBackColor = False
        '
        'btnNo06
        '
        Me.btnNo06.BackColor = System.Drawing.Color.Blue
        Me.btnNo06.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.btnNo06.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnNo06.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNo06.ForeColor = System.Drawing.Color.White
        Me.btnNo06.Location = New System.Drawing.Point(4, 340)
        Me.btnNo06.Name = "btnNo06"
        Me.btnNo06.Size = New System.Drawing.Size(51, 43)
        Me.btnNo06.TabIndex = 178
        Me.btnNo06.Tag = "6"
        Me.btnNo06.Text = "06"
        Me.btnNo06.UseVisualStyleBackColor = False
        '
        'btnNo05
        '
        Me.btnNo05.BackColor = System.Drawing.Color.Blue
        Me.btnNo05.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.btnNo05.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnNo05.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNo05.ForeColor = System.Drawing.Color.White
        Me.btnNo05.Location = New System.Drawing.Point(4, 296)
        Me.btnNo05.Name = "btnNo05"
        Me.btnNo05.Size = New System.Drawing.Size(51, 43)
        Me.btnNo05.TabIndex = 177
        Me.btnNo05.Tag = "5"
        Me.btnNo05.Text = "05"
        Me.btnNo05.UseVisualStyleBackColor = False
        '
        'btnNo16
        '
        Me.btnNo16.BackColor = System.Drawing.Color.Blue
        Me.btnNo16.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.btnNo16.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnNo16.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNo16.ForeColor = System.Drawing.Color.White
        Me.btnNo16.Location = New System.Drawing.Point(4, 780)
        Me.btnNo16.Name = "btnNo16"
        Me.btnNo16.Size = New System.Drawing.Size(51, 43)
        Me.btnNo16.TabIndex = 188
        Me.btnNo16.Tag = "16"
        Me.btnNo16.Text = "16"
        Me.btnNo16.UseVisualStyleBackColor = False
        '
        'btnNo15
        '
        Me.btnNo15.BackColor = System.Drawing.Color.Blue
        Me.btnNo15.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.btnNo15.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnNo15.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNo15.ForeColor = System.Drawing.Color.White
        Me.btnNo15.Location = New System.Drawing.Point(4, 736)
        Me.btnNo15.Name = "btnNo15"
        Me.btnNo15.Size = New System.Drawing.Size(51, 43)
        Me.btnNo15.TabIndex = 187
        Me.btnNo15.Tag = "15"
        Me.btnNo15.Text = "15"
        Me.btnNo15.UseVisualStyleBackColor = False
        '
        'btnNo14
        '
        Me.btnNo14.BackColor = System.Drawing.Color.Blue
        Me.btnNo14.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.btnNo14.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnNo14.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNo14.ForeColor = System.Drawing.Color.White
        Me.btnNo14.Location = New System.Drawing.Point(4, 692)
        Me.btnNo14.Name = "btnNo14"
        Me.btnNo14.Size = New System.Drawing.Size(51, 43)
        Me.btnNo14.TabIndex = 186
        Me.btnNo14.Tag = "14"
        Me.btnNo14.Text = "14"
        Me.btnNo14.UseVisualStyleBackColor = False
        '
        'btnNo13
        '
        Me.btnNo13.BackColor = System.Drawing.Color.Blue
        Me.btnNo13.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.btnNo13.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnNo13.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNo13.ForeColor = System.Drawing.Color.White
        Me.btnNo13.Location = New System.Drawing.Point(4, 648)
        Me.btnNo13.Name = "btnNo13"
        Me.btnNo13.Size = New System.Drawing.Size(51, 43)
        Me.btnNo13.TabIndex = 185
        Me.btnNo13.Tag = "13"
        Me.btnNo13.Text = "13"
        Me.btnNo13.UseVisualStyleBackColor = False
        '
        'btnNo12
        '
        Me.btnNo12.BackColor = System.Drawing.Color.Blue
        Me.btnNo12.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.btnNo12.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnNo12.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNo12.ForeColor = System.Drawing.Color.White
        Me.btnNo12.Location = New System.Drawing.Point(4, 604)
        Me.btnNo12.Name = "btnNo12"
        Me.btnNo12.Size = New System.Drawing.Size(51, 43)
        Me.btnNo12.TabIndex = 184
        Me.btnNo12.Tag = "12"
        Me.btnNo12.Text = "12"
        Me.btnNo12.UseVisualStyleBackColor = False
        '
        'btnNo11
        '
        Me.btnNo11.BackColor = System.Drawing.Color.Blue
        Me.btnNo11.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.btnNo11.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnNo11.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNo11.ForeColor = System.Drawing.Color.White
        Me.btnNo11.Location = New System.Drawing.Point(4, 560)
        Me.btnNo11.Name = "btnNo11"
        Me.btnNo11.Size = New System.Drawing.Size(51, 43)
        Me.btnNo11.TabIndex = 183
        Me.btnNo11.Tag = "11"
        Me.btnNo11.Text = "11"
        Me.btnNo11.UseVisualStyleBackColor = False
        '
        'btnNo10
        '
        Me.btnNo10.BackColor = System.Drawing.Color.Blue
        Me.btnNo10.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.btnNo10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnNo10.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNo10.ForeColor = System.Drawing.Color.White
        Me.btnNo10.Location = New System.Drawing.Point(4, 516)
        Me.btnNo10.Name = "btnNo10"
        Me.btnNo10.Size = New System.Drawing.Size(51, 43)
        Me.btnNo10.TabIndex = 182
        Me.btnNo10.Tag = "10"
        Me.btnNo10.Text = "10"
        Me.btnNo10.UseVisualStyleBackColor = False
        '
        'btnNo09
        '
        Me.btnNo09.BackColor = System.Drawing.Color.Blue
        Me.btnNo09.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.btnNo09.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnNo09.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNo09.ForeColor = System.Drawing.Color.White
        Me.btnNo09.Location = New System.Drawing.Point(4, 472)
        Me.btnNo09.Name = "btnNo09"
        Me.btnNo09.Size = New System.Drawing.Size(51, 43)
        Me.btnNo09.TabIndex = 181
        Me.btnNo09.Tag = "9"
        Me.btnNo09.Text = "09"
        Me.btnNo09.UseVisualStyleBackColor = False
        '
        'btnLive
        '
        Me.btnLive.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnLive.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.btnLive.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnLive.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnLive.ForeColor = System.Drawing.Color.White
        Me.btnLive.Location = New System.Drawing.Point(528, 40)
        Me.btnLive.Name = "btnLive"
        Me.btnLive.Size = New System.Drawing.Size(124, 72)
        Me.btnLive.TabIndex = 193
        Me.btnLive.Text = "LIVE"
        Me.btnLive.UseVisualStyleBackColor = False
        '
        'btnStartStop
        '
        Me.btnStartStop.BackColor = System.Drawing.Color.Red
        Me.btnStartStop.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.btnStartStop.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnStartStop.Font = New System.Drawing.Font("Verdana", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnStartStop.ForeColor = System.Drawing.Color.White
        Me.btnStartStop.Location = New System.Drawing.Point(1600, 40)
        Me.btnStartStop.Name = "btnStartStop"
        Me.btnStartStop.Size = New System.Drawing.Size(300, 72)
        Me.btnStartStop.TabIndex = 0
        Me.btnStartStop.Text = "START RECORDING"
        Me.btnStartStop.UseVisualStyleBackColor = False
        '
        'btnStartSkating
        '
        Me.btnStartSkating.BackColor = System.Drawing.Color.Goldenrod
        Me.btnStartSkating.Enabled = False
        Me.btnStartSkating.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.btnStartSkating.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnStartSkating.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnStartSkating.ForeColor = System.Drawing.Color.Black
        Me.btnStartSkating.Location = New System.Drawing.Point(1400, 40)
        Me.btnStartSkating.Name = "btnStartSkating"
        Me.btnStartSkating.Size = New System.Drawing.Size(160, 72)
        Me.btnStartSkating.TabIndex = 195
        Me.btnStartSkating.Text = "START SKATING"
        Me.btnStartSkating.UseVisualStyleBackColor = False
        '
        'lblStatus
        '
        Me.lblStatus.BackColor = System.Drawing.Color.Black
        Me.lblStatus.Font = New System.Drawing.Font("Verdana", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatus.ForeColor = System.Drawing.Color.Red
        Me.lblStatus.Location = New System.Drawing.Point(808, 80)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(472, 32)
        Me.lblStatus.TabIndex = 197
        Me.lblStatus.Text = "RECORDING..."
        Me.lblStatus.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblHalf00
        '
        Me.lblHalf00.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblHalf00.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblHalf00.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHalf00.ForeColor = System.Drawing.Color.White
        Me.lblHalf00.Location = New System.Drawing.Point(420, 40)
        Me.lblHalf00.Name = "lblHalf00"
        Me.lblHalf00.Size = New System.Drawing.Size(100, 72)
        Me.lblHalf00.TabIndex = 192
        Me.lblHalf00.Text = "2nd Half from No.2"
        Me.lblHalf00.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblInfo02
        '
        Me.lblInfo02.BackColor = System.Drawing.Color.Green
        Me.lblInfo02.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblInfo02.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInfo02.ForeColor = System.Drawing.Color.White
        Me.lblInfo02.Location = New System.Drawing.Point(352, 164)
        Me.lblInfo02.Name = "lblInfo02"
        Me.lblInfo02.Size = New System.Drawing.Size(68, 43)
        Me.lblInfo02.TabIndex = 203
        Me.lblInfo02.Tag = "2"
        Me.lblInfo02.Text = "<<"
        Me.lblInfo02.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblInfo03
        '
        Me.lblInfo03.BackColor = System.Drawing.Color.Green
        Me.lblInfo03.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblInfo03.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInfo03.ForeColor = System.Drawing.Color.White
        Me.lblInfo03.Location = New System.Drawing.Point(352, 208)
        Me.lblInfo03.Name = "lblInfo03"
        Me.lblInfo03.Size = New System.Drawing.Size(68, 43)
        Me.lblInfo03.TabIndex = 204
        Me.lblInfo03.Tag = "3"
        Me.lblInfo03.Text = "<<"
        Me.lblInfo03.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblHalf02
        '
        Me.lblHalf02.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblHalf02.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblHalf02.Font = New System.Drawing.Font("メイリオ", 13.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblHalf02.ForeColor = System.Drawing.Color.White
        Me.lblHalf02.Location = New System.Drawing.Point(496, 164)
        Me.lblHalf02.Margin = New System.Windows.Forms.Padding(7, 0, 3, 0)
        Me.lblHalf02.Name = "lblHalf02"
        Me.lblHalf02.Size = New System.Drawing.Size(24, 43)
        Me.lblHalf02.TabIndex = 206
        Me.lblHalf02.Tag = "2"
        Me.lblHalf02.Text = "↓"
        Me.lblHalf02.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblTrim02
        '
        Me.lblTrim02.BackColor = System.Drawing.Color.Blue
        Me.lblTrim02.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTrim02.Font = New System.Drawing.Font("Meiryo UI", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblTrim02.ForeColor = System.Drawing.Color.White
        Me.lblTrim02.Location = New System.Drawing.Point(420, 164)
        Me.lblTrim02.Name = "lblTrim02"
        Me.lblTrim02.Size = New System.Drawing.Size(74, 43)
        Me.lblTrim02.TabIndex = 205
        Me.lblTrim02.Tag = "2"
        Me.lblTrim02.Text = "11:34.0 12:34:7"
        Me.lblTrim02.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblHalf03
        '
        Me.lblHalf03.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblHalf03.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblHalf03.Font = New System.Drawing.Font("メイリオ", 13.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblHalf03.ForeColor = System.Drawing.Color.White
        Me.lblHalf03.Location = New System.Drawing.Point(496, 208)
        Me.lblHalf03.Margin = New System.Windows.Forms.Padding(7, 0, 3, 0)
        Me.lblHalf03.Name = "lblHalf03"
        Me.lblHalf03.Size = New System.Drawing.Size(24, 43)
        Me.lblHalf03.TabIndex = 208
        Me.lblHalf03.Tag = "3"
        Me.lblHalf03.Text = "↓"
        Me.lblHalf03.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblTrim03
        '
        Me.lblTrim03.BackColor = System.Drawing.Color.Blue
        Me.lblTrim03.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTrim03.Font = New System.Drawing.Font("Meiryo UI", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblTrim03.ForeColor = System.Drawing.Color.White
        Me.lblTrim03.Location = New System.Drawing.Point(420, 208)
        Me.lblTrim03.Name = "lblTrim03"
        Me.lblTrim03.Size = New System.Drawing.Size(74, 43)
        Me.lblTrim03.TabIndex = 207
        Me.lblTrim03.Tag = "3"
        Me.lblTrim03.Text = "11:34.0 12:34:7"
        Me.lblTrim03.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblHalf06
        '
        Me.lblHalf06.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblHalf06.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblHalf06.Font = New System.Drawing.Font("メイリオ", 13.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblHalf06.ForeColor = System.Drawing.Color.White
        Me.lblHalf06.Location = New System.Drawing.Point(496, 340)
        Me.lblHalf06.Margin = New System.Windows.Forms.Padding(7, 0, 3, 0)
        Me.lblHalf06.Name = "lblHalf06"
        Me.lblHalf06.Size = New System.Drawing.Size(24, 43)
        Me.lblHalf06.TabIndex = 217
        Me.lblHalf06.Tag = "6"
        Me.lblHalf06.Text = "↓"
        Me.lblHalf06.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblTrim06
        '
        Me.lblTrim06.BackColor = System.Drawing.Color.Blue
        Me.lblTrim06.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTrim06.Font = New System.Drawing.Font("Meiryo UI", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblTrim06.ForeColor = System.Drawing.Color.White
        Me.lblTrim06.Location = New System.Drawing.Point(420, 340)
        Me.lblTrim06.Name = "lblTrim06"
        Me.lblTrim06.Size = New System.Drawing.Size(74, 43)
        Me.lblTrim06.TabIndex = 216
        Me.lblTrim06.Tag = "6"
        Me.lblTrim06.Text = "11:34.0 12:34:7"
        Me.lblTrim06.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblHalf05
        '
        Me.lblHalf05.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblHalf05.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblHalf05.Font = New System.Drawing.Font("メイリオ", 13.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblHalf05.ForeColor = System.Drawing.Color.White
        Me.lblHalf05.Location = New System.Drawing.Point(496, 296)
        Me.lblHalf05.Margin = New System.Windows.Forms.Padding(7, 0, 3, 0)
        Me.lblHalf05.Name = "lblHalf05"
        Me.lblHalf05.Size = New System.Drawing.Size(24, 43)
        Me.lblHalf05.TabIndex = 215
        Me.lblHalf05.Tag = "5"
        Me.lblHalf05.Text = "↓"
        Me.lblHalf05.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblTrim05
        '
        Me.lblTrim05.BackColor = System.Drawing.Color.Blue
        Me.lblTrim05.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTrim05.Font = New System.Drawing.Font("Meiryo UI", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblTrim05.ForeColor = System.Drawing.Color.White
        Me.lblTrim05.Location = New System.Drawing.Point(420, 296)
        Me.lblTrim05.Name = "lblTrim05"
        Me.lblTrim05.Size = New System.Drawing.Size(74, 43)
        Me.lblTrim05.TabIndex = 214
        Me.lblTrim05.Tag = "5"
        Me.lblTrim05.Text = "11:34.0 12:34:7"
        Me.lblTrim05.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblInfo06
        '
        Me.lblInfo06.BackColor = System.Drawing.Color.Green
        Me.lblInfo06.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblInfo06.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInfo06.ForeColor = System.Drawing.Color.White
        Me.lblInfo06.Location = New System.Drawing.Point(352, 340)
        Me.lblInfo06.Name = "lblInfo06"
        Me.lblInfo06.Size = New System.Drawing.Size(68, 43)
        Me.lblInfo06.TabIndex = 213
        Me.lblInfo06.Tag = "6"
        Me.lblInfo06.Text = "<<"
        Me.lblInfo06.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblInfo05
        '
        Me.lblInfo05.BackColor = System.Drawing.Color.Green
        Me.lblInfo05.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblInfo05.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInfo05.ForeColor = System.Drawing.Color.White
        Me.lblInfo05.Location = New System.Drawing.Point(352, 296)
        Me.lblInfo05.Name = "lblInfo05"
        Me.lblInfo05.Size = New System.Drawing.Size(68, 43)
        Me.lblInfo05.TabIndex = 212
        Me.lblInfo05.Tag = "5"
        Me.lblInfo05.Text = "<<"
        Me.lblInfo05.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblHalf04
        '
        Me.lblHalf04.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblHalf04.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblHalf04.Font = New System.Drawing.Font("メイリオ", 13.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblHalf04.ForeColor = System.Drawing.Color.White
        Me.lblHalf04.Location = New System.Drawing.Point(496, 252)
        Me.lblHalf04.Margin = New System.Windows.Forms.Padding(7, 0, 3, 0)
        Me.lblHalf04.Name = "lblHalf04"
        Me.lblHalf04.Size = New System.Drawing.Size(24, 43)
        Me.lblHalf04.TabIndex = 211
        Me.lblHalf04.Tag = "4"
        Me.lblHalf04.Text = "↓"
        Me.lblHalf04.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblTrim04
        '
        Me.lblTrim04.BackColor = System.Drawing.Color.Blue
        Me.lblTrim04.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTrim04.Font = New System.Drawing.Font("Meiryo UI", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblTrim04.ForeColor = System.Drawing.Color.White
        Me.lblTrim04.Location = New System.Drawing.Point(420, 252)
        Me.lblTrim04.Name = "lblTrim04"
        Me.lblTrim04.Size = New System.Drawing.Size(74, 43)
        Me.lblTrim04.TabIndex = 210
        Me.lblTrim04.Tag = "4"
        Me.lblTrim04.Text = "11:34.0 12:34:7"
        Me.lblTrim04.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblInfo04
        '
        Me.lblInfo04.BackColor = System.Drawing.Color.Green
        Me.lblInfo04.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblInfo04.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInfo04.ForeColor = System.Drawing.Color.White
        Me.lblInfo04.Location = New System.Drawing.Point(352, 252)
        Me.lblInfo04.Name = "lblInfo04"
        Me.lblInfo04.Size = New System.Drawing.Size(68, 43)
        Me.lblInfo04.TabIndex = 209
        Me.lblInfo04.Tag = "4"
        Me.lblInfo04.Text = "<<"
        Me.lblInfo04.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblHalf12
        '
        Me.lblHalf12.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblHalf12.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblHalf12.Font = New System.Drawing.Font("メイリオ", 13.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblHalf12.ForeColor = System.Drawing.Color.White
        Me.lblHalf12.Location = New System.Drawing.Point(496, 604)
        Me.lblHalf12.Margin = New System.Windows.Forms.Padding(7, 0, 3, 0)
        Me.lblHalf12.Name = "lblHalf12"
        Me.lblHalf12.Size = New System.Drawing.Size(24, 43)
        Me.lblHalf12.TabIndex = 235
        Me.lblHalf12.Tag = "12"
        Me.lblHalf12.Text = "↓"
        Me.lblHalf12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblTrim12
        '
        Me.lblTrim12.BackColor = System.Drawing.Color.Blue
        Me.lblTrim12.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTrim12.Font = New System.Drawing.Font("Meiryo UI", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblTrim12.ForeColor = System.Drawing.Color.White
        Me.lblTrim12.Location = New System.Drawing.Point(420, 604)
        Me.lblTrim12.Name = "lblTrim12"
        Me.lblTrim12.Size = New System.Drawing.Size(74, 43)
        Me.lblTrim12.TabIndex = 234
        Me.lblTrim12.Tag = "12"
        Me.lblTrim12.Text = "11:34.0 12:34:7"
        Me.lblTrim12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblHalf11
        '
        Me.lblHalf11.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblHalf11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblHalf11.Font = New System.Drawing.Font("メイリオ", 13.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblHalf11.ForeColor = System.Drawing.Color.White
        Me.lblHalf11.Location = New System.Drawing.Point(496, 560)
        Me.lblHalf11.Margin = New System.Windows.Forms.Padding(7, 0, 3, 0)
        Me.lblHalf11.Name = "lblHalf11"
        Me.lblHalf11.Size = New System.Drawing.Size(24, 43)
        Me.lblHalf11.TabIndex = 233
        Me.lblHalf11.Tag = "11"
        Me.lblHalf11.Text = "↓"
        Me.lblHalf11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblTrim11
        '
        Me.lblTrim11.BackColor = System.Drawing.Color.Blue
        Me.lblTrim11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTrim11.Font = New System.Drawing.Font("Meiryo UI", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblTrim11.ForeColor = System.Drawing.Color.White
        Me.lblTrim11.Location = New System.Drawing.Point(420, 560)
        Me.lblTrim11.Name = "lblTrim11"
        Me.lblTrim11.Size = New System.Drawing.Size(74, 43)
        Me.lblTrim11.TabIndex = 232
        Me.lblTrim11.Tag = "11"
        Me.lblTrim11.Text = "11:34.0 12:34:7"
        Me.lblTrim11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblInfo12
        '
        Me.lblInfo12.BackColor = System.Drawing.Color.Green
        Me.lblInfo12.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblInfo12.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInfo12.ForeColor = System.Drawing.Color.White
        Me.lblInfo12.Location = New System.Drawing.Point(352, 604)
        Me.lblInfo12.Name = "lblInfo12"
        Me.lblInfo12.Size = New System.Drawing.Size(68, 43)
        Me.lblInfo12.TabIndex = 231
        Me.lblInfo12.Tag = "12"
        Me.lblInfo12.Text = "<<"
        Me.lblInfo12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblInfo11
        '
        Me.lblInfo11.BackColor = System.Drawing.Color.Green
        Me.lblInfo11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblInfo11.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInfo11.ForeColor = System.Drawing.Color.White
        Me.lblInfo11.Location = New System.Drawing.Point(352, 560)
        Me.lblInfo11.Name = "lblInfo11"
        Me.lblInfo11.Size = New System.Drawing.Size(68, 43)
        Me.lblInfo11.TabIndex = 230
        Me.lblInfo11.Tag = "11"
        Me.lblInfo11.Text = "<<"
        Me.lblInfo11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblHalf10
        '
        Me.lblHalf10.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblHalf10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblHalf10.Font = New System.Drawing.Font("メイリオ", 13.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblHalf10.ForeColor = System.Drawing.Color.White
        Me.lblHalf10.Location = New System.Drawing.Point(496, 516)
        Me.lblHalf10.Margin = New System.Windows.Forms.Padding(7, 0, 3, 0)
        Me.lblHalf10.Name = "lblHalf10"
        Me.lblHalf10.Size = New System.Drawing.Size(24, 43)
        Me.lblHalf10.TabIndex = 229
        Me.lblHalf10.Tag = "10"
        Me.lblHalf10.Text = "↓"
        Me.lblHalf10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblTrim10
        '
        Me.lblTrim10.BackColor = System.Drawing.Color.Blue
        Me.lblTrim10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTrim10.Font = New System.Drawing.Font("Meiryo UI", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblTrim10.ForeColor = System.Drawing.Color.White
        Me.lblTrim10.Location = New System.Drawing.Point(420, 516)
        Me.lblTrim10.Name = "lblTrim10"
        Me.lblTrim10.Size = New System.Drawing.Size(74, 43)
        Me.lblTrim10.TabIndex = 228
        Me.lblTrim10.Tag = "10"
        Me.lblTrim10.Text = "11:34.0 12:34:7"
        Me.lblTrim10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblInfo10
        '
        Me.lblInfo10.BackColor = System.Drawing.Color.Green
        Me.lblInfo10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblInfo10.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInfo10.ForeColor = System.Drawing.Color.White
        Me.lblInfo10.Location = New System.Drawing.Point(352, 516)
        Me.lblInfo10.Name = "lblInfo10"
        Me.lblInfo10.Size = New System.Drawing.Size(68, 43)
        Me.lblInfo10.TabIndex = 227
        Me.lblInfo10.Tag = "10"
        Me.lblInfo10.Text = "<<"
        Me.lblInfo10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblHalf09
        '
        Me.lblHalf09.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblHalf09.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblHalf09.Font = New System.Drawing.Font("メイリオ", 13.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblHalf09.ForeColor = System.Drawing.Color.White
        Me.lblHalf09.Location = New System.Drawing.Point(496, 472)
        Me.lblHalf09.Margin = New System.Windows.Forms.Padding(7, 0, 3, 0)
        Me.lblHalf09.Name = "lblHalf09"
        Me.lblHalf09.Size = New System.Drawing.Size(24, 43)
        Me.lblHalf09.TabIndex = 226
        Me.lblHalf09.Tag = "9"
        Me.lblHalf09.Text = "↓"
        Me.lblHalf09.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblTrim09
        '
        Me.lblTrim09.BackColor = System.Drawing.Color.Blue
        Me.lblTrim09.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTrim09.Font = New System.Drawing.Font("Meiryo UI", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblTrim09.ForeColor = System.Drawing.Color.White
        Me.lblTrim09.Location = New System.Drawing.Point(420, 472)
        Me.lblTrim09.Name = "lblTrim09"
        Me.lblTrim09.Size = New System.Drawing.Size(74, 43)
        Me.lblTrim09.TabIndex = 225
        Me.lblTrim09.Tag = "9"
        Me.lblTrim09.Text = "11:34.0 12:34:7"
        Me.lblTrim09.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblHalf08
        '
        Me.lblHalf08.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblHalf08.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblHalf08.Font = New System.Drawing.Font("メイリオ", 13.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblHalf08.ForeColor = System.Drawing.Color.White
        Me.lblHalf08.Location = New System.Drawing.Point(496, 428)
        Me.lblHalf08.Margin = New System.Windows.Forms.Padding(7, 0, 3, 0)
        Me.lblHalf08.Name = "lblHalf08"
        Me.lblHalf08.Size = New System.Drawing.Size(24, 43)
        Me.lblHalf08.TabIndex = 224
        Me.lblHalf08.Tag = "8"
        Me.lblHalf08.Text = "↓"
        Me.lblHalf08.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblTrim08
        '
        Me.lblTrim08.BackColor = System.Drawing.Color.Blue
        Me.lblTrim08.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTrim08.Font = New System.Drawing.Font("Meiryo UI", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblTrim08.ForeColor = System.Drawing.Color.White
        Me.lblTrim08.Location = New System.Drawing.Point(420, 428)
        Me.lblTrim08.Name = "lblTrim08"
        Me.lblTrim08.Size = New System.Drawing.Size(74, 43)
        Me.lblTrim08.TabIndex = 223
        Me.lblTrim08.Tag = "8"
        Me.lblTrim08.Text = "11:34.0 12:34:7"
        Me.lblTrim08.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblInfo09
        '
        Me.lblInfo09.BackColor = System.Drawing.Color.Green
        Me.lblInfo09.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblInfo09.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInfo09.ForeColor = System.Drawing.Color.White
        Me.lblInfo09.Location = New System.Drawing.Point(352, 472)
        Me.lblInfo09.Name = "lblInfo09"
        Me.lblInfo09.Size = New System.Drawing.Size(68, 43)
        Me.lblInfo09.TabIndex = 222
        Me.lblInfo09.Tag = "9"
        Me.lblInfo09.Text = "<<"
        Me.lblInfo09.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblInfo08
        '
        Me.lblInfo08.BackColor = System.Drawing.Color.Green
        Me.lblInfo08.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblInfo08.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInfo08.ForeColor = System.Drawing.Color.White
        Me.lblInfo08.Location = New System.Drawing.Point(352, 428)
        Me.lblInfo08.Name = "lblInfo08"
        Me.lblInfo08.Size = New System.Drawing.Size(68, 43)
        Me.lblInfo08.TabIndex = 221
        Me.lblInfo08.Tag = "8"
        Me.lblInfo08.Text = "<<"
        Me.lblInfo08.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblHalf07
        '
        Me.lblHalf07.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblHalf07.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblHalf07.Font = New System.Drawing.Font("メイリオ", 13.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblHalf07.ForeColor = System.Drawing.Color.White
        Me.lblHalf07.Location = New System.Drawing.Point(496, 384)
        Me.lblHalf07.Margin = New System.Windows.Forms.Padding(7, 0, 3, 0)
        Me.lblHalf07.Name = "lblHalf07"
        Me.lblHalf07.Size = New System.Drawing.Size(24, 43)
        Me.lblHalf07.TabIndex = 220
        Me.lblHalf07.Tag = "7"
        Me.lblHalf07.Text = "↓"
        Me.lblHalf07.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblTrim07
        '
        Me.lblTrim07.BackColor = System.Drawing.Color.Blue
        Me.lblTrim07.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTrim07.Font = New System.Drawing.Font("Meiryo UI", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblTrim07.ForeColor = System.Drawing.Color.White
        Me.lblTrim07.Location = New System.Drawing.Point(420, 384)
        Me.lblTrim07.Name = "lblTrim07"
        Me.lblTrim07.Size = New System.Drawing.Size(74, 43)
        Me.lblTrim07.TabIndex = 219
        Me.lblTrim07.Tag = "7"
        Me.lblTrim07.Text = "11:34.0 12:34:7"
        Me.lblTrim07.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblInfo07
        '
        Me.lblInfo07.BackColor = System.Drawing.Color.Green
        Me.lblInfo07.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblInfo07.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInfo07.ForeColor = System.Drawing.Color.White
        Me.lblInfo07.Location = New System.Drawing.Point(352, 384)
        Me.lblInfo07.Name = "lblInfo07"
        Me.lblInfo07.Size = New System.Drawing.Size(68, 43)
        Me.lblInfo07.TabIndex = 218
        Me.lblInfo07.Tag = "7"
        Me.lblInfo07.Text = "<<"
        Me.lblInfo07.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblHalf16
        '
        Me.lblHalf16.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblHalf16.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblHalf16.Font = New System.Drawing.Font("メイリオ", 13.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblHalf16.ForeColor = System.Drawing.Color.White
        Me.lblHalf16.Location = New System.Drawing.Point(496, 780)
        Me.lblHalf16.Margin = New System.Windows.Forms.Padding(7, 0, 3, 0)
        Me.lblHalf16.Name = "lblHalf16"
        Me.lblHalf16.Size = New System.Drawing.Size(24, 43)
        Me.lblHalf16.TabIndex = 247
        Me.lblHalf16.Tag = "16"
        Me.lblHalf16.Text = "↓"
        Me.lblHalf16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblTrim16
        '
        Me.lblTrim16.BackColor = System.Drawing.Color.Blue
        Me.lblTrim16.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTrim16.Font = New System.Drawing.Font("Meiryo UI", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblTrim16.ForeColor = System.Drawing.Color.White
        Me.lblTrim16.Location = New System.Drawing.Point(420, 780)
        Me.lblTrim16.Name = "lblTrim16"
        Me.lblTrim16.Size = New System.Drawing.Size(74, 43)
        Me.lblTrim16.TabIndex = 246
        Me.lblTrim16.Tag = "16"
        Me.lblTrim16.Text = "11:34.0 12:34:7"
        Me.lblTrim16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblHalf15
        '
        Me.lblHalf15.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblHalf15.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblHalf15.Font = New System.Drawing.Font("メイリオ", 13.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblHalf15.ForeColor = System.Drawing.Color.White
        Me.lblHalf15.Location = New System.Drawing.Point(496, 736)
        Me.lblHalf15.Margin = New System.Windows.Forms.Padding(7, 0, 3, 0)
        Me.lblHalf15.Name = "lblHalf15"
        Me.lblHalf15.Size = New System.Drawing.Size(24, 43)
        Me.lblHalf15.TabIndex = 245
        Me.lblHalf15.Tag = "15"
        Me.lblHalf15.Text = "↓"
        Me.lblHalf15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblTrim15
        '
        Me.lblTrim15.BackColor = System.Drawing.Color.Blue
        Me.lblTrim15.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTrim15.Font = New System.Drawing.Font("Meiryo UI", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblTrim15.ForeColor = System.Drawing.Color.White
        Me.lblTrim15.Location = New System.Drawing.Point(420, 736)
        Me.lblTrim15.Name = "lblTrim15"
        Me.lblTrim15.Size = New System.Drawing.Size(74, 43)
        Me.lblTrim15.TabIndex = 244
        Me.lblTrim15.Tag = "15"
        Me.lblTrim15.Text = "11:34.0 12:34:7"
        Me.lblTrim15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblInfo16
        '
        Me.lblInfo16.BackColor = System.Drawing.Color.Green
        Me.lblInfo16.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblInfo16.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInfo16.ForeColor = System.Drawing.Color.White
        Me.lblInfo16.Location = New System.Drawing.Point(352, 780)
        Me.lblInfo16.Name = "lblInfo16"
        Me.lblInfo16.Size = New System.Drawing.Size(68, 43)
        Me.lblInfo16.TabIndex = 243
        Me.lblInfo16.Tag = "16"
        Me.lblInfo16.Text = "<<"
        Me.lblInfo16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblInfo15
        '
        Me.lblInfo15.BackColor = System.Drawing.Color.Green
        Me.lblInfo15.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblInfo15.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInfo15.ForeColor = System.Drawing.Color.White
        Me.lblInfo15.Location = New System.Drawing.Point(352, 736)
        Me.lblInfo15.Name = "lblInfo15"
        Me.lblInfo15.Size = New System.Drawing.Size(68, 43)
        Me.lblInfo15.TabIndex = 242
        Me.lblInfo15.Tag = "15"
        Me.lblInfo15.Text = "<<"
        Me.lblInfo15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblHalf14
        '
        Me.lblHalf14.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblHalf14.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblHalf14.Font = New System.Drawing.Font("メイリオ", 13.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblHalf14.ForeColor = System.Drawing.Color.White
        Me.lblHalf14.Location = New System.Drawing.Point(496, 692)
        Me.lblHalf14.Margin = New System.Windows.Forms.Padding(7, 0, 3, 0)
        Me.lblHalf14.Name = "lblHalf14"
        Me.lblHalf14.Size = New System.Drawing.Size(24, 43)
        Me.lblHalf14.TabIndex = 241
        Me.lblHalf14.Tag = "14"
        Me.lblHalf14.Text = "↓"
        Me.lblHalf14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblTrim14
        '
        Me.lblTrim14.BackColor = System.Drawing.Color.Blue
        Me.lblTrim14.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTrim14.Font = New System.Drawing.Font("Meiryo UI", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblTrim14.ForeColor = System.Drawing.Color.White
        Me.lblTrim14.Location = New System.Drawing.Point(420, 692)
        Me.lblTrim14.Name = "lblTrim14"
        Me.lblTrim14.Size = New System.Drawing.Size(74, 43)
        Me.lblTrim14.TabIndex = 240
        Me.lblTrim14.Tag = "14"
        Me.lblTrim14.Text = "11:34.0 12:34:7"
        Me.lblTrim14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblInfo14
        '
        Me.lblInfo14.BackColor = System.Drawing.Color.Green
        Me.lblInfo14.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblInfo14.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInfo14.ForeColor = System.Drawing.Color.White
        Me.lblInfo14.Location = New System.Drawing.Point(352, 692)
        Me.lblInfo14.Name = "lblInfo14"
        Me.lblInfo14.Size = New System.Drawing.Size(68, 43)
        Me.lblInfo14.TabIndex = 239
        Me.lblInfo14.Tag = "14"
        Me.lblInfo14.Text = "<<"
        Me.lblInfo14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblHalf13
        '
        Me.lblHalf13.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblHalf13.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblHalf13.Font = New System.Drawing.Font("メイリオ", 13.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblHalf13.ForeColor = System.Drawing.Color.White
        Me.lblHalf13.Location = New System.Drawing.Point(496, 648)
        Me.lblHalf13.Margin = New System.Windows.Forms.Padding(7, 0, 3, 0)
        Me.lblHalf13.Name = "lblHalf13"
        Me.lblHalf13.Size = New System.Drawing.Size(24, 43)
        Me.lblHalf13.TabIndex = 238
        Me.lblHalf13.Tag = "13"
        Me.lblHalf13.Text = "↓"
        Me.lblHalf13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblTrim13
        '
        Me.lblTrim13.BackColor = System.Drawing.Color.Blue
        Me.lblTrim13.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTrim13.Font = New System.Drawing.Font("Meiryo UI", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblTrim13.ForeColor = System.Drawing.Color.White
        Me.lblTrim13.Location = New System.Drawing.Point(420, 648)
        Me.lblTrim13.Name = "lblTrim13"
        Me.lblTrim13.Size = New System.Drawing.Size(74, 43)
        Me.lblTrim13.TabIndex = 237
        Me.lblTrim13.Tag = "13"
        Me.lblTrim13.Text = "11:34.0 12:34:7"
        Me.lblTrim13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblInfo13
        '
        Me.lblInfo13.BackColor = System.Drawing.Color.Green
        Me.lblInfo13.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblInfo13.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInfo13.ForeColor = System.Drawing.Color.White
        Me.lblInfo13.Location = New System.Drawing.Point(352, 648)
        Me.lblInfo13.Name = "lblInfo13"
        Me.lblInfo13.Size = New System.Drawing.Size(68, 43)
        Me.lblInfo13.TabIndex = 236
        Me.lblInfo13.Tag = "13"
        Me.lblInfo13.Text = "<<"
        Me.lblInfo13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnlRecord
        '
        Me.pnlRecord.Controls.Add(Me.btnDuplicate)
        Me.pnlRecord.Controls.Add(Me.btnReStart)
        Me.pnlRecord.Controls.Add(Me.btnUndo)
        Me.pnlRecord.Controls.Add(Me.btnRecord)
        Me.pnlRecord.Location = New System.Drawing.Point(528, 868)
        Me.pnlRecord.Name = "pnlRecord"
        Me.pnlRecord.Size = New System.Drawing.Size(1368, 108)
        Me.pnlRecord.TabIndex = 248
        Me.pnlRecord.Visible = False
        '
        'btnDuplicate
        '
        Me.btnDuplicate.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnDuplicate.Enabled = False
        Me.btnDuplicate.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.btnDuplicate.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDuplicate.Font = New System.Drawing.Font("Verdana", 13.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDuplicate.ForeColor = System.Drawing.Color.White
        Me.btnDuplicate.Location = New System.Drawing.Point(1096, 8)
        Me.btnDuplicate.Name = "btnDuplicate"
        Me.btnDuplicate.Size = New System.Drawing.Size(272, 96)
        Me.btnDuplicate.TabIndex = 197
        Me.btnDuplicate.Text = "Copy to NEXT BOX (F4)"
        Me.btnDuplicate.UseVisualStyleBackColor = False
        Me.btnDuplicate.Visible = False
        '
        'btnReStart
        '
        Me.btnReStart.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnReStart.Enabled = False
        Me.btnReStart.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.btnReStart.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnReStart.Font = New System.Drawing.Font("Verdana", 13.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnReStart.ForeColor = System.Drawing.Color.White
        Me.btnReStart.Location = New System.Drawing.Point(732, 56)
        Me.btnReStart.Name = "btnReStart"
        Me.btnReStart.Size = New System.Drawing.Size(288, 44)
        Me.btnReStart.TabIndex = 196
        Me.btnReStart.Text = "RE-START (F2)"
        Me.btnReStart.UseVisualStyleBackColor = False
        '
        'btnUndo
        '
        Me.btnUndo.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnUndo.Enabled = False
        Me.btnUndo.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.btnUndo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnUndo.Font = New System.Drawing.Font("Verdana", 13.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUndo.ForeColor = System.Drawing.Color.White
        Me.btnUndo.Location = New System.Drawing.Point(732, 8)
        Me.btnUndo.Name = "btnUndo"
        Me.btnUndo.Size = New System.Drawing.Size(288, 44)
        Me.btnUndo.TabIndex = 195
        Me.btnUndo.Text = "UNDO (Esc)"
        Me.btnUndo.UseVisualStyleBackColor = False
        '
        'btnRecord
        '
        Me.btnRecord.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnRecord.Enabled = False
        Me.btnRecord.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.btnRecord.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRecord.Font = New System.Drawing.Font("Verdana", 13.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRecord.ForeColor = System.Drawing.Color.White
        Me.btnRecord.Location = New System.Drawing.Point(180, 8)
        Me.btnRecord.Name = "btnRecord"
        Me.btnRecord.Size = New System.Drawing.Size(368, 96)
        Me.btnRecord.TabIndex = 194
        Me.btnRecord.Text = "RECORD (Space)"
        Me.btnRecord.UseVisualStyleBackColor = False
        '
        'btnInsert
        '
        Me.btnInsert.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnInsert.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.btnInsert.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnInsert.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnInsert.ForeColor = System.Drawing.Color.White
        Me.btnInsert.Location = New System.Drawing.Point(608, 884)
        Me.btnInsert.Name = "btnInsert"
        Me.btnInsert.Size = New System.Drawing.Size(92, 88)
        Me.btnInsert.TabIndex = 249
        Me.btnInsert.Text = "INS ELEM"
        Me.btnInsert.UseVisualStyleBackColor = False
        '
        'btnSplit
        '
        Me.btnSplit.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnSplit.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.btnSplit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSplit.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSplit.ForeColor = System.Drawing.Color.White
        Me.btnSplit.Location = New System.Drawing.Point(708, 884)
        Me.btnSplit.Name = "btnSplit"
        Me.btnSplit.Size = New System.Drawing.Size(92, 88)
        Me.btnSplit.TabIndex = 250
        Me.btnSplit.Text = "SPLIT ELEM"
        Me.btnSplit.UseVisualStyleBackColor = False
        '
        'btnDelete
        '
        Me.btnDelete.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnDelete.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.btnDelete.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDelete.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDelete.ForeColor = System.Drawing.Color.White
        Me.btnDelete.Location = New System.Drawing.Point(808, 884)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(92, 88)
        Me.btnDelete.TabIndex = 251
        Me.btnDelete.Text = "DEL ELEM"
        Me.btnDelete.UseVisualStyleBackColor = False
        '
        'btnTrimIn
        '
        Me.btnTrimIn.BackColor = System.Drawing.Color.Yellow
        Me.btnTrimIn.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.btnTrimIn.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnTrimIn.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTrimIn.ForeColor = System.Drawing.Color.Black
        Me.btnTrimIn.Location = New System.Drawing.Point(960, 884)
        Me.btnTrimIn.Name = "btnTrimIn"
        Me.btnTrimIn.Size = New System.Drawing.Size(92, 88)
        Me.btnTrimIn.TabIndex = 252
        Me.btnTrimIn.Text = "TRIM IN"
        Me.btnTrimIn.UseVisualStyleBackColor = False
        '
        'btnTrimOut
        '
        Me.btnTrimOut.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnTrimOut.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.btnTrimOut.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnTrimOut.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTrimOut.ForeColor = System.Drawing.Color.Black
        Me.btnTrimOut.Location = New System.Drawing.Point(1060, 884)
        Me.btnTrimOut.Name = "btnTrimOut"
        Me.btnTrimOut.Size = New System.Drawing.Size(92, 88)
        Me.btnTrimOut.TabIndex = 253
        Me.btnTrimOut.Text = "TRIM OUT"
        Me.btnTrimOut.UseVisualStyleBackColor = False
        '
        'btnRewind
        '
        Me.btnRewind.BackColor = System.Drawing.Color.RoyalBlue
        Me.btnRewind.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.btnRewind.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRewind.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRewind.ForeColor = System.Drawing.Color.White
        Me.btnRewind.Location = New System.Drawing.Point(1180, 884)
        Me.btnRewind.Name = "btnRewind"
        Me.btnRewind.Size = New System.Drawing.Size(92, 88)
        Me.btnRewind.TabIndex = 254
        Me.btnRewind.Text = "REV"
        Me.btnRewind.UseVisualStyleBackColor = False
        '
        'btnRewindSlow
        '
        Me.btnRewindSlow.BackColor = System.Drawing.Color.RoyalBlue
        Me.btnRewindSlow.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.btnRewindSlow.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRewindSlow.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRewindSlow.ForeColor = System.Drawing.Color.White
        Me.btnRewindSlow.Location = New System.Drawing.Point(1280, 884)
        Me.btnRewindSlow.Name = "btnRewindSlow"
        Me.btnRewindSlow.Size = New System.Drawing.Size(92, 88)
        Me.btnRewindSlow.TabIndex = 255
        Me.btnRewindSlow.Text = "SLOW REV"
        Me.btnRewindSlow.UseVisualStyleBackColor = False
        '
        'btnResume
        '
        Me.btnResume.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btnResume.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.btnResume.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnResume.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnResume.ForeColor = System.Drawing.Color.Black
        Me.btnResume.Location = New System.Drawing.Point(1380, 884)
        Me.btnResume.Name = "btnResume"
        Me.btnResume.Size = New System.Drawing.Size(116, 88)
        Me.btnResume.TabIndex = 256
        Me.btnResume.Text = "PAUSE"
        Me.btnResume.UseVisualStyleBackColor = False
        '
        'btnPlaySlow
        '
        Me.btnPlaySlow.BackColor = System.Drawing.Color.RoyalBlue
        Me.btnPlaySlow.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.btnPlaySlow.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPlaySlow.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPlaySlow.ForeColor = System.Drawing.Color.White
        Me.btnPlaySlow.Location = New System.Drawing.Point(1608, 884)
        Me.btnPlaySlow.Name = "btnPlaySlow"
        Me.btnPlaySlow.Size = New System.Drawing.Size(92, 88)
        Me.btnPlaySlow.TabIndex = 257
        Me.btnPlaySlow.Text = "SLOW PLAY"
        Me.btnPlaySlow.UseVisualStyleBackColor = False
        '
        'btnPlay
        '
        Me.btnPlay.BackColor = System.Drawing.Color.Blue
        Me.btnPlay.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.btnPlay.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPlay.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPlay.ForeColor = System.Drawing.Color.White
        Me.btnPlay.Location = New System.Drawing.Point(1708, 884)
        Me.btnPlay.Name = "btnPlay"
        Me.btnPlay.Size = New System.Drawing.Size(128, 88)
        Me.btnPlay.TabIndex = 258
        Me.btnPlay.Text = "PLAY"
        Me.btnPlay.UseVisualStyleBackColor = False
        '
        'btnPlaySuperSlow
        '
        Me.btnPlaySuperSlow.BackColor = System.Drawing.Color.RoyalBlue
        Me.btnPlaySuperSlow.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.btnPlaySuperSlow.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPlaySuperSlow.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPlaySuperSlow.ForeColor = System.Drawing.Color.White
        Me.btnPlaySuperSlow.Location = New System.Drawing.Point(1504, 884)
        Me.btnPlaySuperSlow.Name = "btnPlaySuperSlow"
        Me.btnPlaySuperSlow.Size = New System.Drawing.Size(96, 88)
        Me.btnPlaySuperSlow.TabIndex = 259
        Me.btnPlaySuperSlow.Text = "SUPER SLOW"
        Me.btnPlaySuperSlow.UseVisualStyleBackColor = False
        '
        'lblInfo00
        '
        Me.lblInfo00.BackColor = System.Drawing.Color.DimGray
        Me.lblInfo00.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblInfo00.Font = New System.Drawing.Font("Meiryo UI", 10.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblInfo00.ForeColor = System.Drawing.Color.White
        Me.lblInfo00.Location = New System.Drawing.Point(352, 40)
        Me.lblInfo00.Name = "lblInfo00"
        Me.lblInfo00.Size = New System.Drawing.Size(68, 72)
        Me.lblInfo00.TabIndex = 260
        Me.lblInfo00.Tag = "1"
        Me.lblInfo00.Text = "Info"
        Me.lblInfo00.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnElement17
        '
        Me.btnElement17.BackColor = System.Drawing.Color.Blue
        Me.btnElement17.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.btnElement17.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnElement17.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnElement17.ForeColor = System.Drawing.Color.White
        Me.btnElement17.Location = New System.Drawing.Point(56, 824)
        Me.btnElement17.Name = "btnElement17"
        Me.btnElement17.Size = New System.Drawing.Size(294, 43)
        Me.btnElement17.TabIndex = 261
        Me.btnElement17.Tag = "17"
        Me.btnElement17.UseVisualStyleBackColor = False
        '
        'btnElement18
        '
        Me.btnElement18.BackColor = System.Drawing.Color.Blue
        Me.btnElement18.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.btnElement18.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnElement18.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnElement18.ForeColor = System.Drawing.Color.White
        Me.btnElement18.Location = New System.Drawing.Point(56, 868)
        Me.btnElement18.Name = "btnElement18"
        Me.btnElement18.Size = New System.Drawing.Size(294, 43)
        Me.btnElement18.TabIndex = 262
        Me.btnElement18.Tag = "18"
        Me.btnElement18.UseVisualStyleBackColor = False
        '
        'btnNo18
        '
        Me.btnNo18.BackColor = System.Drawing.Color.Blue
        Me.btnNo18.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.btnNo18.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnNo18.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNo18.ForeColor = System.Drawing.Color.White
        Me.btnNo18.Location = New System.Drawing.Point(4, 868)
        Me.btnNo18.Name = "btnNo18"
        Me.btnNo18.Size = New System.Drawing.Size(51, 43)
        Me.btnNo18.TabIndex = 264
        Me.btnNo18.Tag = "18"
        Me.btnNo18.Text = "18"
        Me.btnNo18.UseVisualStyleBackColor = False
        '
        'btnNo17
        '
        Me.btnNo17.BackColor = System.Drawing.Color.Blue
        Me.btnNo17.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.btnNo17.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnNo17.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNo17.ForeColor = System.Drawing.Color.White
        Me.btnNo17.Location = New System.Drawing.Point(4, 824)
        Me.btnNo17.Name = "btnNo17"
        Me.btnNo17.Size = New System.Drawing.Size(51, 43)
        Me.btnNo17.TabIndex = 263
        Me.btnNo17.Tag = "17"
        Me.btnNo17.Text = "17"
        Me.btnNo17.UseVisualStyleBackColor = False
        '
        'lblInfo17
        '
        Me.lblInfo17.BackColor = System.Drawing.Color.Green
        Me.lblInfo17.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblInfo17.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInfo17.ForeColor = System.Drawing.Color.White
        Me.lblInfo17.Location = New System.Drawing.Point(352, 824)
        Me.lblInfo17.Name = "lblInfo17"
        Me.lblInfo17.Size = New System.Drawing.Size(68, 43)
        Me.lblInfo17.TabIndex = 265
        Me.lblInfo17.Tag = "17"
        Me.lblInfo17.Text = "<<"
        Me.lblInfo17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblInfo18
        '
        Me.lblInfo18.BackColor = System.Drawing.Color.Green
        Me.lblInfo18.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblInfo18.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInfo18.ForeColor = System.Drawing.Color.White
        Me.lblInfo18.Location = New System.Drawing.Point(352, 868)
        Me.lblInfo18.Name = "lblInfo18"
        Me.lblInfo18.Size = New System.Drawing.Size(68, 43)
        Me.lblInfo18.TabIndex = 266
        Me.lblInfo18.Tag = "18"
        Me.lblInfo18.Text = "<<"
        Me.lblInfo18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblTrim17
        '
        Me.lblTrim17.BackColor = System.Drawing.Color.Blue
        Me.lblTrim17.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTrim17.Font = New System.Drawing.Font("Meiryo UI", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblTrim17.ForeColor = System.Drawing.Color.White
        Me.lblTrim17.Location = New System.Drawing.Point(420, 824)
        Me.lblTrim17.Name = "lblTrim17"
        Me.lblTrim17.Size = New System.Drawing.Size(74, 43)
        Me.lblTrim17.TabIndex = 267
        Me.lblTrim17.Tag = "17"
        Me.lblTrim17.Text = "11:34.0 12:34:7"
        Me.lblTrim17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblTrim18
        '
        Me.lblTrim18.BackColor = System.Drawing.Color.Blue
        Me.lblTrim18.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTrim18.Font = New System.Drawing.Font("Meiryo UI", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblTrim18.ForeColor = System.Drawing.Color.White
        Me.lblTrim18.Location = New System.Drawing.Point(420, 868)
        Me.lblTrim18.Name = "lblTrim18"
        Me.lblTrim18.Size = New System.Drawing.Size(74, 43)
        Me.lblTrim18.TabIndex = 268
        Me.lblTrim18.Tag = "18"
        Me.lblTrim18.Text = "11:34.0 12:34:7"
        Me.lblTrim18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblHalf17
        '
        Me.lblHalf17.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblHalf17.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblHalf17.Font = New System.Drawing.Font("メイリオ", 13.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblHalf17.ForeColor = System.Drawing.Color.White
        Me.lblHalf17.Location = New System.Drawing.Point(496, 824)
        Me.lblHalf17.Margin = New System.Windows.Forms.Padding(7, 0, 3, 0)
        Me.lblHalf17.Name = "lblHalf17"
        Me.lblHalf17.Size = New System.Drawing.Size(24, 43)
        Me.lblHalf17.TabIndex = 269
        Me.lblHalf17.Tag = "17"
        Me.lblHalf17.Text = "↓"
        Me.lblHalf17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblHalf18
        '
        Me.lblHalf18.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblHalf18.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblHalf18.Font = New System.Drawing.Font("メイリオ", 13.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblHalf18.ForeColor = System.Drawing.Color.White
        Me.lblHalf18.Location = New System.Drawing.Point(496, 868)
        Me.lblHalf18.Margin = New System.Windows.Forms.Padding(7, 0, 3, 0)
        Me.lblHalf18.Name = "lblHalf18"
        Me.lblHalf18.Size = New System.Drawing.Size(24, 43)
        Me.lblHalf18.TabIndex = 270
        Me.lblHalf18.Tag = "18"
        Me.lblHalf18.Text = "↓"
        Me.lblHalf18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnlTime
        '
        Me.pnlTime.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.pnlTime.Controls.Add(Me.lblTrimOut)
        Me.pnlTime.Controls.Add(Me.lblTrimIn)
        Me.pnlTime.Controls.Add(Me.picCurrentLine)
        Me.pnlTime.Controls.Add(Me.picDevide)
        Me.pnlTime.Controls.Add(Me.picTime)
        Me.pnlTime.Location = New System.Drawing.Point(4, 980)
        Me.pnlTime.Name = "pnlTime"
        Me.pnlTime.Size = New System.Drawing.Size(1908, 40)
        Me.pnlTime.TabIndex = 271
        Me.pnlTime.Visible = False
        '
        'lblTrimOut
        '
        Me.lblTrimOut.Cursor = System.Windows.Forms.Cursors.SizeWE
        Me.lblTrimOut.Image = CType(resources.GetObject("lblTrimOut.Image"), System.Drawing.Image)
        Me.lblTrimOut.Location = New System.Drawing.Point(176, 4)
        Me.lblTrimOut.Name = "lblTrimOut"
        Me.lblTrimOut.Size = New System.Drawing.Size(16, 16)
        Me.lblTrimOut.TabIndex = 206
        Me.lblTrimOut.Tag = "OUT"
        '
        'lblTrimIn
        '
        Me.lblTrimIn.Cursor = System.Windows.Forms.Cursors.SizeWE
        Me.lblTrimIn.Image = CType(resources.GetObject("lblTrimIn.Image"), System.Drawing.Image)
        Me.lblTrimIn.Location = New System.Drawing.Point(100, 4)
        Me.lblTrimIn.Name = "lblTrimIn"
        Me.lblTrimIn.Size = New System.Drawing.Size(16, 16)
        Me.lblTrimIn.TabIndex = 205
        Me.lblTrimIn.Tag = "IN"
        '
        'picCurrentLine
        '
        Me.picCurrentLine.BackColor = System.Drawing.Color.Transparent
        Me.picCurrentLine.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.picCurrentLine.Image = My.Resources.Resources.bou
        Me.picCurrentLine.Location = New System.Drawing.Point(372, 0)
        Me.picCurrentLine.Name = "picCurrentLine"
        Me.picCurrentLine.Size = New System.Drawing.Size(5, 40)
        Me.picCurrentLine.TabIndex = 204
        Me.picCurrentLine.TabStop = False
        '
        'picDevide
        '
        Me.picDevide.BackColor = System.Drawing.Color.Black
        Me.picDevide.Location = New System.Drawing.Point(4, VC_REVERSE)
        Me.picDevide.Name = "picDevide"
        Me.picDevide.Size = New System.Drawing.Size(1900, 1)
        Me.picDevide.TabIndex = 203
        Me.picDevide.TabStop = False
        '
        'picTime
        '
        Me.picTime.BackColor = System.Drawing.Color.DimGray
        Me.picTime.Location = New System.Drawing.Point(4, 4)
        Me.picTime.Name = "picTime"
        Me.picTime.Size = New System.Drawing.Size(1900, 32)
        Me.picTime.TabIndex = 200
        Me.picTime.TabStop = False
        '
        'lblSkatingTimeTitle
        '
        Me.lblSkatingTimeTitle.BackColor = System.Drawing.Color.Black
        Me.lblSkatingTimeTitle.Font = New System.Drawing.Font("Verdana", 13.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSkatingTimeTitle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblSkatingTimeTitle.Location = New System.Drawing.Point(260, 912)
        Me.lblSkatingTimeTitle.Name = "lblSkatingTimeTitle"
        Me.lblSkatingTimeTitle.Size = New System.Drawing.Size(160, 32)
        Me.lblSkatingTimeTitle.TabIndex = 272
        Me.lblSkatingTimeTitle.Text = "Skating Time:"
        Me.lblSkatingTimeTitle.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblCurrentTimeTitle
        '
        Me.lblCurrentTimeTitle.BackColor = System.Drawing.Color.Black
        Me.lblCurrentTimeTitle.Font = New System.Drawing.Font("Verdana", 13.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCurrentTimeTitle.ForeColor = System.Drawing.Color.Red
        Me.lblCurrentTimeTitle.Location = New System.Drawing.Point(-4, 912)
        Me.lblCurrentTimeTitle.Name = "lblCurrentTimeTitle"
        Me.lblCurrentTimeTitle.Size = New System.Drawing.Size(160, 32)
        Me.lblCurrentTimeTitle.TabIndex = 273
        Me.lblCurrentTimeTitle.Text = "Current Time:"
        Me.lblCurrentTimeTitle.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblSkatingTime
        '
        Me.lblSkatingTime.BackColor = System.Drawing.Color.Black
        Me.lblSkatingTime.Font = New System.Drawing.Font("Verdana", 13.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSkatingTime.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblSkatingTime.Location = New System.Drawing.Point(424, 912)
        Me.lblSkatingTime.Name = "lblSkatingTime"
        Me.lblSkatingTime.Size = New System.Drawing.Size(92, 32)
        Me.lblSkatingTime.TabIndex = 274
        Me.lblSkatingTime.Text = "00:00.0"
        Me.lblSkatingTime.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCurrentTime
        '
        Me.lblCurrentTime.BackColor = System.Drawing.Color.Black
        Me.lblCurrentTime.Font = New System.Drawing.Font("Verdana", 13.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCurrentTime.ForeColor = System.Drawing.Color.Red
        Me.lblCurrentTime.Location = New System.Drawing.Point(160, 912)
        Me.lblCurrentTime.Name = "lblCurrentTime"
        Me.lblCurrentTime.Size = New System.Drawing.Size(92, 32)
        Me.lblCurrentTime.TabIndex = 275
        Me.lblCurrentTime.Text = "00:00.0"
        Me.lblCurrentTime.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'timReverse
        '
        Me.timReverse.Interval = 50
        '
        'GcResize
        '
        Me.GcResize.MinimumFactor = 0.3R
        Me.GcResize.Target = Me
        '
        'timTcpConnect
        '
        Me.timTcpConnect.Interval = 1000
        '
        'ComnetSocket
        '
        Me.ComnetSocket.BindIP = Nothing
        Me.ComnetSocket.LocalPort = 0
        Me.ComnetSocket.Location = New System.Drawing.Point(526, 2)
        Me.ComnetSocket.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.ComnetSocket.Name = "ComnetSocket"
        Me.ComnetSocket.RecvBuffSize = 8192
        Me.ComnetSocket.RemoteIP = Nothing
        Me.ComnetSocket.RemotePort = 0
        Me.ComnetSocket.SendBuffSize = 8192
        Me.ComnetSocket.Size = New System.Drawing.Size(41, 2)
        Me.ComnetSocket.TabIndex = 277
        Me.ComnetSocket.Visible = False
        '
        'timCheckAlive
        '
        '
        'btnQuit
        '
        Me.btnQuit.BackColor = System.Drawing.Color.DarkRed
        Me.btnQuit.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.btnQuit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnQuit.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnQuit.ForeColor = System.Drawing.Color.White
        Me.btnQuit.Location = New System.Drawing.Point(4, 40)
        Me.btnQuit.Name = "btnQuit"
        Me.btnQuit.Size = New System.Drawing.Size(84, 72)
        Me.btnQuit.TabIndex = 278
        Me.btnQuit.Text = "QUIT"
        Me.btnQuit.UseVisualStyleBackColor = False
        '
        'lblRecStartTime
        '
        Me.lblRecStartTime.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRecStartTime.ForeColor = System.Drawing.Color.White
        Me.lblRecStartTime.Location = New System.Drawing.Point(688, 192)
        Me.lblRecStartTime.Name = "lblRecStartTime"
        Me.lblRecStartTime.Size = New System.Drawing.Size(220, 36)
        Me.lblRecStartTime.TabIndex = 279
        Me.lblRecStartTime.Text = "for TEST"
        Me.lblRecStartTime.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblRecStartTime.Visible = False
        '
        'timSockOut
        '
        '
        'btnDeviceInitial
        '
        Me.btnDeviceInitial.BackColor = System.Drawing.Color.Yellow
        Me.btnDeviceInitial.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.btnDeviceInitial.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDeviceInitial.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDeviceInitial.ForeColor = System.Drawing.Color.Black
        Me.btnDeviceInitial.Location = New System.Drawing.Point(264, 40)
        Me.btnDeviceInitial.Name = "btnDeviceInitial"
        Me.btnDeviceInitial.Size = New System.Drawing.Size(84, 72)
        Me.btnDeviceInitial.TabIndex = 280
        Me.btnDeviceInitial.Text = "Device" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "initial"
        Me.btnDeviceInitial.UseVisualStyleBackColor = False
        Me.btnDeviceInitial.Visible = False
        '
        'ComnetSocket2
        '
        Me.ComnetSocket2.BindIP = Nothing
        Me.ComnetSocket2.LocalPort = 0
        Me.ComnetSocket2.Location = New System.Drawing.Point(573, 2)
        Me.ComnetSocket2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.ComnetSocket2.Name = "ComnetSocket2"
        Me.ComnetSocket2.RecvBuffSize = 8192
        Me.ComnetSocket2.RemoteIP = Nothing
        Me.ComnetSocket2.RemotePort = 0
        Me.ComnetSocket2.SendBuffSize = 8192
        Me.ComnetSocket2.Size = New System.Drawing.Size(41, 2)
        Me.ComnetSocket2.TabIndex = 282
        Me.ComnetSocket2.Visible = False
        '
        'timTcpConnect2
        '
        Me.timTcpConnect2.Interval = 1000
        '
        'timCheckAlive2
        '
        '
        'lblMainStatus
        '
        Me.lblMainStatus.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblMainStatus.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMainStatus.ForeColor = System.Drawing.Color.White
        Me.lblMainStatus.Location = New System.Drawing.Point(800, 40)
        Me.lblMainStatus.Name = "lblMainStatus"
        Me.lblMainStatus.Size = New System.Drawing.Size(244, 36)
        Me.lblMainStatus.TabIndex = 283
        Me.lblMainStatus.Text = "P-Network: Connecting..."
        Me.lblMainStatus.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblSubStatus
        '
        Me.lblSubStatus.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSubStatus.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSubStatus.ForeColor = System.Drawing.Color.White
        Me.lblSubStatus.Location = New System.Drawing.Point(1060, 40)
        Me.lblSubStatus.Name = "lblSubStatus"
        Me.lblSubStatus.Size = New System.Drawing.Size(244, 36)
        Me.lblSubStatus.TabIndex = 284
        Me.lblSubStatus.Text = "B-Network: Connecting..."
        Me.lblSubStatus.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblHeader
        '
        Me.lblHeader.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblHeader.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHeader.ForeColor = System.Drawing.Color.White
        Me.lblHeader.Location = New System.Drawing.Point(0, 0)
        Me.lblHeader.Name = "lblHeader"
        Me.lblHeader.Size = New System.Drawing.Size(1912, 32)
        Me.lblHeader.TabIndex = 285
        Me.lblHeader.Text = "Men   Free Skating      5. lakshdfkashdbfiuadsf"
        Me.lblHeader.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'optForceStop
        '
        Me.optForceStop.AutoSize = True
        Me.optForceStop.Location = New System.Drawing.Point(310, 957)
        Me.optForceStop.Name = "optForceStop"
        Me.optForceStop.Size = New System.Drawing.Size(99, 15)
        Me.optForceStop.TabIndex = 287
        Me.optForceStop.TabStop = True
        Me.optForceStop.Text = "RadioButton1"
        Me.optForceStop.UseVisualStyleBackColor = True
        Me.optForceStop.Visible = False
        '
        'timMemory
        '
        Me.timMemory.Interval = 2000
        '
        'VideoPlayer
        '
        Me.VideoPlayer.AdjustOverlayAspectRatio = True
        Me.VideoPlayer.AdjustPixelAspectRatio = True
        Me.VideoPlayer.Aero = CType(0, VidGrab.TAero)
        Me.VideoPlayer.AnalogVideoStandard = CType(-1, Long)
        Me.VideoPlayer.ApplicationPriority = CType(0, VidGrab.TApplicationPriority)
        Me.VideoPlayer.ASFAudioBitRate = CType(-1, Long)
        Me.VideoPlayer.ASFAudioChannels = -1
        Me.VideoPlayer.ASFBufferWindow = CType(-1, Long)
        Me.VideoPlayer.ASFDeinterlaceMode = CType(0, VidGrab.TASFDeinterlaceMode)
        Me.VideoPlayer.ASFDirectStreamingKeepClientsConnected = False
        Me.VideoPlayer.ASFFixedFrameRate = True
        Me.VideoPlayer.ASFMediaServerPublishingPoint = ""
        Me.VideoPlayer.ASFMediaServerRemovePublishingPointAfterDisconnect = False
        Me.VideoPlayer.ASFMediaServerTemplatePublishingPoint = ""
        Me.VideoPlayer.ASFNetworkMaxUsers = 5
        Me.VideoPlayer.ASFNetworkPort = 0
        Me.VideoPlayer.ASFProfile = CType(-1, Long)
        Me.VideoPlayer.ASFProfileFromCustomFile = ""
        Me.VideoPlayer.ASFProfileVersion = CType(1, VidGrab.TASFProfileVersion)
        Me.VideoPlayer.ASFVideoBitRate = CType(-1, Long)
        Me.VideoPlayer.ASFVideoFrameRate = 0.0R
        Me.VideoPlayer.ASFVideoHeight = -1
        Me.VideoPlayer.ASFVideoMaxKeyFrameSpacing = CType(-1, Long)
        Me.VideoPlayer.ASFVideoQuality = -1
        Me.VideoPlayer.ASFVideoWidth = -1
        Me.VideoPlayer.AspectRatioToUse = -1.0R
        Me.VideoPlayer.AssociateAudioAndVideoDevices = False
        Me.VideoPlayer.AudioBalance = 0
        Me.VideoPlayer.AudioChannelRenderMode = CType(7, VidGrab.TAudioChannelRenderMode)
        Me.VideoPlayer.AudioCompressor = 0
        Me.VideoPlayer.AudioDevice = CType(-1, Long)
        Me.VideoPlayer.AudioDeviceRendering = False
        Me.VideoPlayer.AudioFormat = CType(0, VidGrab.TAudioFormat)
        Me.VideoPlayer.AudioInput = CType(-1, Long)
        Me.VideoPlayer.AudioInputBalance = 0
        Me.VideoPlayer.AudioInputLevel = 65535
        Me.VideoPlayer.AudioInputMono = False
        Me.VideoPlayer.AudioPeakEvent = True
        Me.VideoPlayer.AudioRecording = False
        Me.VideoPlayer.AudioRenderer = CType(-1, Long)
        Me.VideoPlayer.AudioSource = CType(0, VidGrab.TAudioSource)
        Me.VideoPlayer.AudioStreamNumber = -1
        Me.VideoPlayer.AudioSyncAdjustment = 0
        Me.VideoPlayer.AudioSyncAdjustmentEnabled = False
        Me.VideoPlayer.AudioVolume = 32767
        Me.VideoPlayer.AutoConnectRelatedPins = True
        Me.VideoPlayer.AutoFileName = CType(0, VidGrab.TAutoFileName)
        Me.VideoPlayer.AutoFileNameDateTimeFormat = "yymmdd_hhmmss_zzz"
        Me.VideoPlayer.AutoFileNameMinDigits = 6
        Me.VideoPlayer.AutoFilePrefix = "vg"
        Me.VideoPlayer.AutoFileSuffix = ""
        Me.VideoPlayer.AutoRefreshPreview = False
        Me.VideoPlayer.AutoStartPlayer = True
        Me.VideoPlayer.AVIDurationUpdated = True
        Me.VideoPlayer.AVIFormatOpenDML = True
        Me.VideoPlayer.AVIFormatOpenDMLCompatibilityIndex = True
        Me.VideoPlayer.BackColor = System.Drawing.Color.DarkGray
        Me.VideoPlayer.BackgroundColor = 0
        Me.VideoPlayer.BufferCount = CType(-1, Long)
        Me.VideoPlayer.BurstCount = 3
        Me.VideoPlayer.BurstInterval = CType(0, Long)
        Me.VideoPlayer.BurstMode = False
        Me.VideoPlayer.BurstType = CType(0, VidGrab.TFrameCaptureDest)
        Me.VideoPlayer.BusyCursor = CType(VC_SLOW, VidGrab.TCursors)
        Me.VideoPlayer.CameraControlSettings = True
        Me.VideoPlayer.CaptureFileExt = ""
        Me.VideoPlayer.ColorKey = 1048592
        Me.VideoPlayer.ColorKeyEnabled = False
        Me.VideoPlayer.CompressionMode = CType(0, VidGrab.TCompressionMode)
        Me.VideoPlayer.CompressionType = CType(0, VidGrab.TCompressionType)
        Me.VideoPlayer.Cropping_Enabled = False
        Me.VideoPlayer.Cropping_Height = 120
        Me.VideoPlayer.Cropping_Outbounds = True
        Me.VideoPlayer.Cropping_Width = 160
        Me.VideoPlayer.Cropping_X = 0
        Me.VideoPlayer.Cropping_Y = 0
        Me.VideoPlayer.Cropping_Zoom = 1.0R
        Me.VideoPlayer.Display_Active = True
        Me.VideoPlayer.Display_AlphaBlendEnabled = False
        Me.VideoPlayer.Display_AlphaBlendValue = 180
        Me.VideoPlayer.Display_AspectRatio = CType(0, VidGrab.TAspectRatio)
        Me.VideoPlayer.Display_AutoSize = False
        Me.VideoPlayer.Display_Embedded = True
        Me.VideoPlayer.Display_Embedded_FitParent = False
        Me.VideoPlayer.Display_FullScreen = False
        Me.VideoPlayer.Display_Height = 240
        Me.VideoPlayer.Display_Left = 10
        Me.VideoPlayer.Display_Monitor = 0
        Me.VideoPlayer.Display_MouseMovesWindow = True
        Me.VideoPlayer.Display_PanScanRatio = 50
        Me.VideoPlayer.Display_StayOnTop = False
        Me.VideoPlayer.Display_Top = 10
        Me.VideoPlayer.Display_TransparentColorEnabled = False
        Me.VideoPlayer.Display_TransparentColorValue = 255
        Me.VideoPlayer.Display_VideoPortEnabled = True
        Me.VideoPlayer.Display_Visible = True
        Me.VideoPlayer.Display_Width = 320
        Me.VideoPlayer.DoubleBuffered = False
        Me.VideoPlayer.DroppedFramesPollingInterval = CType(-1, Long)
        Me.VideoPlayer.DualDisplay_Active = False
        Me.VideoPlayer.DualDisplay_AlphaBlendEnabled = False
        Me.VideoPlayer.DualDisplay_AlphaBlendValue = 180
        Me.VideoPlayer.DualDisplay_AspectRatio = CType(0, VidGrab.TAspectRatio)
        Me.VideoPlayer.DualDisplay_AutoSize = False
        Me.VideoPlayer.DualDisplay_Embedded = False
        Me.VideoPlayer.DualDisplay_Embedded_FitParent = False
        Me.VideoPlayer.DualDisplay_FullScreen = False
        Me.VideoPlayer.DualDisplay_Height = 240
        Me.VideoPlayer.DualDisplay_Left = VC_REVERSE
        Me.VideoPlayer.DualDisplay_Monitor = 0
        Me.VideoPlayer.DualDisplay_MouseMovesWindow = True
        Me.VideoPlayer.DualDisplay_PanScanRatio = 50
        Me.VideoPlayer.DualDisplay_StayOnTop = False
        Me.VideoPlayer.DualDisplay_Top = 400
        Me.VideoPlayer.DualDisplay_TransparentColorEnabled = False
        Me.VideoPlayer.DualDisplay_TransparentColorValue = 255
        Me.VideoPlayer.DualDisplay_VideoPortEnabled = False
        Me.VideoPlayer.DualDisplay_Visible = True
        Me.VideoPlayer.DualDisplay_Width = 320
        Me.VideoPlayer.DVDateTimeEnabled = True
        Me.VideoPlayer.DVDiscontinuityMinimumInterval = 3
        Me.VideoPlayer.DVDTitle = 0
        Me.VideoPlayer.DVEncoder_VideoFormat = CType(1, VidGrab.TDVVideoFormat)
        Me.VideoPlayer.DVEncoder_VideoResolution = CType(0, VidGrab.TDVSize)
        Me.VideoPlayer.DVEncoder_VideoStandard = CType(0, VidGrab.TDVVideoStandard)
        Me.VideoPlayer.DVRecordingInNativeFormatSeparatesStreams = False
        Me.VideoPlayer.DVReduceFrameRate = False
        Me.VideoPlayer.DVRgb219 = False
        Me.VideoPlayer.DVTimeCodeEnabled = False
        Me.VideoPlayer.EventNotificationSynchrone = True
        Me.VideoPlayer.ExtraDLLPath = ""
        Me.VideoPlayer.FixFlickerOrBlackCapture = False
        Me.VideoPlayer.FrameCaptureHeight = -1
        Me.VideoPlayer.FrameCaptureWidth = -1
        Me.VideoPlayer.FrameCaptureWithoutOverlay = False
        Me.VideoPlayer.FrameCaptureZoomSize = 100
        Me.VideoPlayer.FrameGrabber = CType(0, VidGrab.TFrameGrabber)
        Me.VideoPlayer.FrameGrabberRGBFormat = CType(0, VidGrab.TFrameGrabberRGBFormat)
        Me.VideoPlayer.FrameNumberStartsFromZero = False
        Me.VideoPlayer.FrameRate = 0.0R
        Me.VideoPlayer.FrameRateDivider = 0
        Me.VideoPlayer.HoldRecording = False
        Me.VideoPlayer.ImageOverlay_AlphaBlend = False
        Me.VideoPlayer.ImageOverlay_AlphaBlendValue = 180
        Me.VideoPlayer.ImageOverlay_ChromaKey = False
        Me.VideoPlayer.ImageOverlay_ChromaKeyLeewayPercent = 25
        Me.VideoPlayer.ImageOverlay_ChromaKeyRGBColor = 0
        Me.VideoPlayer.ImageOverlay_Height = -1
        Me.VideoPlayer.ImageOverlay_LeftLocation = 10
        Me.VideoPlayer.ImageOverlay_RotationAngle = 0.0R
        Me.VideoPlayer.ImageOverlay_StretchToVideoSize = False
        Me.VideoPlayer.ImageOverlay_TargetDisplay = -1
        Me.VideoPlayer.ImageOverlay_TopLocation = 10
        Me.VideoPlayer.ImageOverlay_Transparent = False
        Me.VideoPlayer.ImageOverlay_TransparentColorValue = 0
        Me.VideoPlayer.ImageOverlay_UseTransparentColor = False
        Me.VideoPlayer.ImageOverlay_VideoAlignment = CType(0, VidGrab.TVideoAlignment)
        Me.VideoPlayer.ImageOverlay_Width = -1
        Me.VideoPlayer.ImageOverlayEnabled = False
        Me.VideoPlayer.ImageOverlaySelector = 0
        Me.VideoPlayer.IPCameraURL = ""
        Me.VideoPlayer.JPEGPerformance = CType(0, VidGrab.TJPEGPerformance)
        Me.VideoPlayer.JPEGProgressiveDisplay = False
        Me.VideoPlayer.JPEGQuality = 100
        Me.VideoPlayer.LicenseString = "N/A"
        Me.VideoPlayer.Location = New System.Drawing.Point(664, 227)
        Me.VideoPlayer.LogoDisplayed = False
        Me.VideoPlayer.LogoLayout = CType(1, VidGrab.TLogoLayout)
        Me.VideoPlayer.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.VideoPlayer.MixAudioSamples_CurrentSourceLevel = 100
        Me.VideoPlayer.MixAudioSamples_ExternalSourceLevel = 100
        Me.VideoPlayer.Mixer_MosaicColumns = 1
        Me.VideoPlayer.Mixer_MosaicLines = 1
        Me.VideoPlayer.MotionDetector_CompareBlue = True
        Me.VideoPlayer.MotionDetector_CompareGreen = True
        Me.VideoPlayer.MotionDetector_CompareRed = True
        Me.VideoPlayer.MotionDetector_Enabled = False
        Me.VideoPlayer.MotionDetector_GreyScale = False
        Me.VideoPlayer.MotionDetector_Grid = "5555555555 5555555555 5555555555 5555555555 5555555555 5555555555 5555555555 5555555555" &
    " 5555555555 5555555555"
        Me.VideoPlayer.MotionDetector_MaxDetectionsPerSecond = 0.0R
        Me.VideoPlayer.MotionDetector_ReduceCPULoad = CType(1, Long)
        Me.VideoPlayer.MotionDetector_ReduceVideoNoise = False
        Me.VideoPlayer.MotionDetector_Triggered = False
        Me.VideoPlayer.MouseWheelEventEnabled = True
        Me.VideoPlayer.MpegStreamType = CType(0, VidGrab.TMpegStreamType)
        Me.VideoPlayer.MultiplexedInputEmulation = True
        Me.VideoPlayer.MultiplexedRole = CType(0, VidGrab.TMultiplexedRole)
        Me.VideoPlayer.MultiplexedStabilizationDelay = 100
        Me.VideoPlayer.MultiplexedSwitchDelay = 0
        Me.VideoPlayer.Multiplexer = CType(-1, Long)
        Me.VideoPlayer.MuteAudioRendering = False
        Me.VideoPlayer.Name = "VideoPlayer"
        Me.VideoPlayer.NDIBandwidthType = CType(3, VidGrab.TNDIBandwidthType)
        Me.VideoPlayer.NDIGroups = ""
        Me.VideoPlayer.NDIName = "DATASTEAD_UNNAMED_SOURCE"
        Me.VideoPlayer.NDIReceiveTimeoutMs = 5000
        Me.VideoPlayer.NetworkStreaming = CType(0, VidGrab.TNetworkStreaming)
        Me.VideoPlayer.NetworkStreamingType = CType(0, VidGrab.TNetworkStreamingType)
        Me.VideoPlayer.NormalCursor = CType(0, VidGrab.TCursors)
        Me.VideoPlayer.NotificationMethod = CType(1, VidGrab.TNotificationMethod)
        Me.VideoPlayer.NotificationPriority = CType(3, VidGrab.TThreadPriority)
        Me.VideoPlayer.NotificationSleepTime = -1
        Me.VideoPlayer.OnFrameBitmapEventSynchrone = False
        Me.VideoPlayer.OpenURLAsync = True
        Me.VideoPlayer.OverlayAfterTransform = False
        Me.VideoPlayer.OwnerObject = Nothing
        Me.VideoPlayer.PlayerAudioRendering = True
        Me.VideoPlayer.PlayerDuration = 1
        Me.VideoPlayer.PlayerDVSize = CType(0, VidGrab.TDVSize)
        Me.VideoPlayer.PlayerFastSeekSpeedRatio = 4
        Me.VideoPlayer.PlayerFileName = ""
        Me.VideoPlayer.PlayerForcedCodec = ""
        Me.VideoPlayer.PlayerFramePosition = 1
        Me.VideoPlayer.PlayerHwAccel = CType(0, VidGrab.THwAccel)
        Me.VideoPlayer.PlayerRefreshPausedDisplay = False
        Me.VideoPlayer.PlayerRefreshPausedDisplayFrameRate = 0.0R
        Me.VideoPlayer.PlayerSpeedRatio = 1.0R
        Me.VideoPlayer.PlayerTimePosition = 0
        Me.VideoPlayer.PlayerTrackBarSynchrone = False
        Me.VideoPlayer.PlaylistIndex = 0
        Me.VideoPlayer.PreallocCapFileCopiedAfterRecording = True
        Me.VideoPlayer.PreallocCapFileEnabled = False
        Me.VideoPlayer.PreallocCapFileName = ""
        Me.VideoPlayer.PreallocCapFileSizeInMB = CType(100, Long)
        Me.VideoPlayer.PreviewZoomSize = 100
        Me.VideoPlayer.QuickDeviceInitialization = False
        Me.VideoPlayer.RawAudioSampleCapture = False
        Me.VideoPlayer.RawCaptureAsyncEvent = True
        Me.VideoPlayer.RawSampleCaptureLocation = CType(0, VidGrab.TRawSampleCaptureLocation)
        Me.VideoPlayer.RawVideoSampleCapture = False
        Me.VideoPlayer.RecordingAudioBitRate = CType(-1, Long)
        Me.VideoPlayer.RecordingBacktimedFramesCount = 0
        Me.VideoPlayer.RecordingCanPause = False
        Me.VideoPlayer.RecordingFileName = ""
        Me.VideoPlayer.RecordingInNativeFormat = True
        Me.VideoPlayer.RecordingMethod = CType(0, VidGrab.TRecordingMethod)
        Me.VideoPlayer.RecordingOnMotion_Enabled = False
        Me.VideoPlayer.RecordingOnMotion_MotionThreshold = 0.0R
        Me.VideoPlayer.RecordingOnMotion_NoMotionPauseDelayMs = 5000
        Me.VideoPlayer.RecordingPauseCreatesNewFile = False
        Me.VideoPlayer.RecordingSize = CType(0, VidGrab.TRecordingSize)
        Me.VideoPlayer.RecordingTimer = CType(0, VidGrab.TRecordingTimer)
        Me.VideoPlayer.RecordingTimerInterval = CType(0, Long)
        Me.VideoPlayer.RecordingVideoBitRate = CType(-1, Long)
        Me.VideoPlayer.Reencoding_IncludeAudioStream = True
        Me.VideoPlayer.Reencoding_IncludeVideoStream = True
        Me.VideoPlayer.Reencoding_Method = CType(1, VidGrab.TRecordingMethod)
        Me.VideoPlayer.Reencoding_NewVideoClip = ""
        Me.VideoPlayer.Reencoding_SourceVideoClip = ""
        Me.VideoPlayer.Reencoding_StartFrame = -1
        Me.VideoPlayer.Reencoding_StartTime = -1
        Me.VideoPlayer.Reencoding_StopFrame = -1
        Me.VideoPlayer.Reencoding_StopTime = -1
        Me.VideoPlayer.Reencoding_UseAudioCompressor = False
        Me.VideoPlayer.Reencoding_UseFrameGrabber = True
        Me.VideoPlayer.Reencoding_UseVideoCompressor = False
        Me.VideoPlayer.Reencoding_WMVOutput = False
        Me.VideoPlayer.ScreenRecordingLayeredWindows = False
        Me.VideoPlayer.ScreenRecordingMonitor = 0
        Me.VideoPlayer.ScreenRecordingNonVisibleWindows = False
        Me.VideoPlayer.ScreenRecordingSizePercent = 100
        Me.VideoPlayer.ScreenRecordingThroughClipboard = False
        Me.VideoPlayer.ScreenRecordingWithCursor = True
        Me.VideoPlayer.SendToDV_DeviceIndex = CType(-1, Long)
        Me.VideoPlayer.Size = New System.Drawing.Size(172, 15)
        Me.VideoPlayer.SpeakerBalance = 0
        Me.VideoPlayer.SpeakerControl = False
        Me.VideoPlayer.SpeakerVolume = 65535
        Me.VideoPlayer.StoragePath = ""
        Me.VideoPlayer.StoreDeviceSettingsInRegistry = True
        Me.VideoPlayer.StreamInterface_Format = "mpegts"
        Me.VideoPlayer.StreamInterface_FrameRate = 0.0R
        Me.VideoPlayer.StreamInterface_IsRealTime = True
        Me.VideoPlayer.SyncCommands = True
        Me.VideoPlayer.SynchronizationRole = CType(0, VidGrab.TSynchronizationRole)
        Me.VideoPlayer.Synchronized = False
        Me.VideoPlayer.SyncPreview = CType(0, VidGrab.TSyncPreview)
        Me.VideoPlayer.TabIndex = 289
        Me.VideoPlayer.TextOverlay_Align = CType(0, VidGrab.TTextOverlayAlign)
        Me.VideoPlayer.TextOverlay_AlphaBlend = False
        Me.VideoPlayer.TextOverlay_AlphaBlendValue = 180
        Me.VideoPlayer.TextOverlay_BkColor = 16777215
        Me.VideoPlayer.TextOverlay_Enabled = False
        Me.VideoPlayer.TextOverlay_FontColor = 16776960
        Me.VideoPlayer.TextOverlay_FontSize = VC_SSLOW
        Me.VideoPlayer.TextOverlay_GradientColor = 8388608
        Me.VideoPlayer.TextOverlay_GradientMode = CType(0, VidGrab.TTextOverlayGradientMode)
        Me.VideoPlayer.TextOverlay_HighResFont = True
        Me.VideoPlayer.TextOverlay_Left = 0
        Me.VideoPlayer.TextOverlay_Orientation = CType(0, VidGrab.TTextOrientation)
        Me.VideoPlayer.TextOverlay_Right = -1
        Me.VideoPlayer.TextOverlay_Scrolling = False
        Me.VideoPlayer.TextOverlay_ScrollingSpeed = 1
        Me.VideoPlayer.TextOverlay_Selector = 0
        Me.VideoPlayer.TextOverlay_Shadow = True
        Me.VideoPlayer.TextOverlay_ShadowColor = 0
        Me.VideoPlayer.TextOverlay_ShadowDirection = CType(3, VidGrab.TCardinalDirection)
        Me.VideoPlayer.TextOverlay_String = resources.GetString("VideoPlayer.TextOverlay_String")
        Me.VideoPlayer.TextOverlay_TargetDisplay = -1
        Me.VideoPlayer.TextOverlay_Top = 0
        Me.VideoPlayer.TextOverlay_Transparent = True
        Me.VideoPlayer.TextOverlay_VideoAlignment = CType(0, VidGrab.TVideoAlignment)
        Me.VideoPlayer.ThirdPartyDeinterlacer = ""
        Me.VideoPlayer.TranslateMouseCoordinates = True
        Me.VideoPlayer.TunerFrequency = -1
        Me.VideoPlayer.TunerMode = CType(0, VidGrab.TTunerMode)
        Me.VideoPlayer.TVChannel = 0
        Me.VideoPlayer.TVCountryCode = 0
        Me.VideoPlayer.TVTunerInputType = CType(0, VidGrab.TTunerInputType)
        Me.VideoPlayer.TVUseFrequencyOverrides = False
        Me.VideoPlayer.UseClock = True
        Me.VideoPlayer.VCRHorizontalLocking = False
        Me.VideoPlayer.Version = "v11.2.1.10 (build 3882.200530) - Copyright (c)2020 Datastead"
        Me.VideoPlayer.VideoCompression_DataRate = CType(-1, Long)
        Me.VideoPlayer.VideoCompression_KeyFrameRate = 15
        Me.VideoPlayer.VideoCompression_PFramesPerKeyFrame = CType(0, Long)
        Me.VideoPlayer.VideoCompression_Quality = 1.0R
        Me.VideoPlayer.VideoCompression_WindowSize = CType(-1, Long)
        Me.VideoPlayer.VideoCompressor = 0
        Me.VideoPlayer.VideoControlSettings = True
        Me.VideoPlayer.VideoCursor = CType(0, VidGrab.TCursors)
        Me.VideoPlayer.VideoDelay = 0
        Me.VideoPlayer.VideoDevice = CType(-1, Long)
        Me.VideoPlayer.VideoFormat = CType(-1, Long)
        Me.VideoPlayer.VideoFromImages_BitmapsSortedBy = CType(0, VidGrab.TFileSort)
        Me.VideoPlayer.VideoFromImages_RepeatIndefinitely = False
        Me.VideoPlayer.VideoFromImages_SourceDirectory = ""
        Me.VideoPlayer.VideoFromImages_TemporaryFile = "SetOfBitmaps01.dat"
        Me.VideoPlayer.VideoInput = CType(-1, Long)
        Me.VideoPlayer.VideoProcessing_Brightness = 0
        Me.VideoPlayer.VideoProcessing_Contrast = 0
        Me.VideoPlayer.VideoProcessing_Deinterlacing = CType(0, VidGrab.TVideoDeinterlacing)
        Me.VideoPlayer.VideoProcessing_FlipHorizontal = False
        Me.VideoPlayer.VideoProcessing_FlipVertical = False
        Me.VideoPlayer.VideoProcessing_GrayScale = False
        Me.VideoPlayer.VideoProcessing_Hue = 0
        Me.VideoPlayer.VideoProcessing_InvertColors = False
        Me.VideoPlayer.VideoProcessing_Pixellization = 1
        Me.VideoPlayer.VideoProcessing_Rotation = CType(0, VidGrab.TVideoRotation)
        Me.VideoPlayer.VideoProcessing_RotationCustomAngle = 45.5R
        Me.VideoPlayer.VideoProcessing_Saturation = 0
        Me.VideoPlayer.VideoQualitySettings = True
        Me.VideoPlayer.VideoRenderer = CType(0, VidGrab.TVideoRenderer)
        Me.VideoPlayer.VideoRendererExternal = CType(0, VidGrab.TVideoRendererExternal)
        Me.VideoPlayer.VideoRendererExternalIndex = -1
        Me.VideoPlayer.VideoRendererPriority = CType(2, VidGrab.TVideoRendererPriority)
        Me.VideoPlayer.VideoSize = CType(-1, Long)
        Me.VideoPlayer.VideoSource = CType(0, VidGrab.TVideoSource)
        Me.VideoPlayer.VideoSource_FileOrURL = ""
        Me.VideoPlayer.VideoSource_FileOrURL_StartTime = -1
        Me.VideoPlayer.VideoSource_FileOrURL_StopTime = -1
        Me.VideoPlayer.VideoStreamNumber = -1
        Me.VideoPlayer.VideoSubtype = CType(-1, Long)
        Me.VideoPlayer.VideoVisibleWhenStopped = False
        Me.VideoPlayer.VirtualAudioStreamControl = -1
        Me.VideoPlayer.VirtualVideoStreamControl = -1
        Me.VideoPlayer.VuMeter = CType(0, VidGrab.TVuMeter)
        Me.VideoPlayer.WebcamStillCaptureButton = CType(0, VidGrab.TWebcamStillCaptureButton)
        Me.VideoPlayer.ZoomCoeff = 1000
        Me.VideoPlayer.ZoomXCenter = 0
        Me.VideoPlayer.ZoomYCenter = 0
        '
        'VideoGrabber
        '
        Me.VideoGrabber.AdjustOverlayAspectRatio = True
        Me.VideoGrabber.AdjustPixelAspectRatio = True
        Me.VideoGrabber.Aero = CType(0, VidGrab.TAero)
        Me.VideoGrabber.AnalogVideoStandard = CType(-1, Long)
        Me.VideoGrabber.ApplicationPriority = CType(0, VidGrab.TApplicationPriority)
        Me.VideoGrabber.ASFAudioBitRate = CType(-1, Long)
        Me.VideoGrabber.ASFAudioChannels = -1
        Me.VideoGrabber.ASFBufferWindow = CType(-1, Long)
        Me.VideoGrabber.ASFDeinterlaceMode = CType(0, VidGrab.TASFDeinterlaceMode)
        Me.VideoGrabber.ASFDirectStreamingKeepClientsConnected = False
        Me.VideoGrabber.ASFFixedFrameRate = True
        Me.VideoGrabber.ASFMediaServerPublishingPoint = ""
        Me.VideoGrabber.ASFMediaServerRemovePublishingPointAfterDisconnect = False
        Me.VideoGrabber.ASFMediaServerTemplatePublishingPoint = ""
        Me.VideoGrabber.ASFNetworkMaxUsers = 5
        Me.VideoGrabber.ASFNetworkPort = 0
        Me.VideoGrabber.ASFProfile = CType(-1, Long)
        Me.VideoGrabber.ASFProfileFromCustomFile = ""
        Me.VideoGrabber.ASFProfileVersion = CType(0, VidGrab.TASFProfileVersion)
        Me.VideoGrabber.ASFVideoBitRate = CType(-1, Long)
        Me.VideoGrabber.ASFVideoFrameRate = 0.0R
        Me.VideoGrabber.ASFVideoHeight = -1
        Me.VideoGrabber.ASFVideoMaxKeyFrameSpacing = CType(-1, Long)
        Me.VideoGrabber.ASFVideoQuality = -1
        Me.VideoGrabber.ASFVideoWidth = -1
        Me.VideoGrabber.AspectRatioToUse = -1.0R
        Me.VideoGrabber.AssociateAudioAndVideoDevices = False
        Me.VideoGrabber.AudioBalance = 0
        Me.VideoGrabber.AudioChannelRenderMode = CType(7, VidGrab.TAudioChannelRenderMode)
        Me.VideoGrabber.AudioCompressor = 0
        Me.VideoGrabber.AudioDevice = CType(-1, Long)
        Me.VideoGrabber.AudioDeviceRendering = False
        Me.VideoGrabber.AudioFormat = CType(0, VidGrab.TAudioFormat)
        Me.VideoGrabber.AudioInput = CType(-1, Long)
        Me.VideoGrabber.AudioInputBalance = 0
        Me.VideoGrabber.AudioInputLevel = 65535
        Me.VideoGrabber.AudioInputMono = False
        Me.VideoGrabber.AudioPeakEvent = True
        Me.VideoGrabber.AudioRecording = False
        Me.VideoGrabber.AudioRenderer = CType(-1, Long)
        Me.VideoGrabber.AudioSource = CType(0, VidGrab.TAudioSource)
        Me.VideoGrabber.AudioStreamNumber = -1
        Me.VideoGrabber.AudioSyncAdjustment = 0
        Me.VideoGrabber.AudioSyncAdjustmentEnabled = False
        Me.VideoGrabber.AudioVolume = 32767
        Me.VideoGrabber.AutoConnectRelatedPins = True
        Me.VideoGrabber.AutoFileName = CType(0, VidGrab.TAutoFileName)
        Me.VideoGrabber.AutoFileNameDateTimeFormat = "yymmdd_hhmmss_zzz"
        Me.VideoGrabber.AutoFileNameMinDigits = 6
        Me.VideoGrabber.AutoFilePrefix = "vg"
        Me.VideoGrabber.AutoFileSuffix = ""
        Me.VideoGrabber.AutoRefreshPreview = False
        Me.VideoGrabber.AutoStartPlayer = True
        Me.VideoGrabber.AVIDurationUpdated = True
        Me.VideoGrabber.AVIFormatOpenDML = True
        Me.VideoGrabber.AVIFormatOpenDMLCompatibilityIndex = True
        Me.VideoGrabber.BackColor = System.Drawing.Color.DarkGray
        Me.VideoGrabber.BackgroundColor = 0
        Me.VideoGrabber.BufferCount = CType(-1, Long)
        Me.VideoGrabber.BurstCount = 3
        Me.VideoGrabber.BurstInterval = CType(0, Long)
        Me.VideoGrabber.BurstMode = False
        Me.VideoGrabber.BurstType = CType(0, VidGrab.TFrameCaptureDest)
        Me.VideoGrabber.BusyCursor = CType(VC_SLOW, VidGrab.TCursors)
        Me.VideoGrabber.CameraControlSettings = True
        Me.VideoGrabber.CaptureFileExt = ""
        Me.VideoGrabber.ColorKey = 1048592
        Me.VideoGrabber.ColorKeyEnabled = False
        Me.VideoGrabber.CompressionMode = CType(0, VidGrab.TCompressionMode)
        Me.VideoGrabber.CompressionType = CType(0, VidGrab.TCompressionType)
        Me.VideoGrabber.Cropping_Enabled = False
        Me.VideoGrabber.Cropping_Height = 120
        Me.VideoGrabber.Cropping_Outbounds = True
        Me.VideoGrabber.Cropping_Width = 160
        Me.VideoGrabber.Cropping_X = 0
        Me.VideoGrabber.Cropping_Y = 0
        Me.VideoGrabber.Cropping_Zoom = 1.0R
        Me.VideoGrabber.Display_Active = True
        Me.VideoGrabber.Display_AlphaBlendEnabled = False
        Me.VideoGrabber.Display_AlphaBlendValue = 180
        Me.VideoGrabber.Display_AspectRatio = CType(0, VidGrab.TAspectRatio)
        Me.VideoGrabber.Display_AutoSize = False
        Me.VideoGrabber.Display_Embedded = True
        Me.VideoGrabber.Display_Embedded_FitParent = False
        Me.VideoGrabber.Display_FullScreen = False
        Me.VideoGrabber.Display_Height = 240
        Me.VideoGrabber.Display_Left = 10
        Me.VideoGrabber.Display_Monitor = 0
        Me.VideoGrabber.Display_MouseMovesWindow = True
        Me.VideoGrabber.Display_PanScanRatio = 50
        Me.VideoGrabber.Display_StayOnTop = False
        Me.VideoGrabber.Display_Top = 10
        Me.VideoGrabber.Display_TransparentColorEnabled = False
        Me.VideoGrabber.Display_TransparentColorValue = 255
        Me.VideoGrabber.Display_VideoPortEnabled = True
        Me.VideoGrabber.Display_Visible = True
        Me.VideoGrabber.Display_Width = 320
        Me.VideoGrabber.DoubleBuffered = False
        Me.VideoGrabber.DroppedFramesPollingInterval = CType(-1, Long)
        Me.VideoGrabber.DualDisplay_Active = False
        Me.VideoGrabber.DualDisplay_AlphaBlendEnabled = False
        Me.VideoGrabber.DualDisplay_AlphaBlendValue = 180
        Me.VideoGrabber.DualDisplay_AspectRatio = CType(0, VidGrab.TAspectRatio)
        Me.VideoGrabber.DualDisplay_AutoSize = False
        Me.VideoGrabber.DualDisplay_Embedded = False
        Me.VideoGrabber.DualDisplay_Embedded_FitParent = False
        Me.VideoGrabber.DualDisplay_FullScreen = False
        Me.VideoGrabber.DualDisplay_Height = 240
        Me.VideoGrabber.DualDisplay_Left = VC_REVERSE
        Me.VideoGrabber.DualDisplay_Monitor = 0
        Me.VideoGrabber.DualDisplay_MouseMovesWindow = True
        Me.VideoGrabber.DualDisplay_PanScanRatio = 50
        Me.VideoGrabber.DualDisplay_StayOnTop = False
        Me.VideoGrabber.DualDisplay_Top = 400
        Me.VideoGrabber.DualDisplay_TransparentColorEnabled = False
        Me.VideoGrabber.DualDisplay_TransparentColorValue = 255
        Me.VideoGrabber.DualDisplay_VideoPortEnabled = False
        Me.VideoGrabber.DualDisplay_Visible = True
        Me.VideoGrabber.DualDisplay_Width = 320
        Me.VideoGrabber.DVDateTimeEnabled = True
        Me.VideoGrabber.DVDiscontinuityMinimumInterval = 3
        Me.VideoGrabber.DVDTitle = 0
        Me.VideoGrabber.DVEncoder_VideoFormat = CType(1, VidGrab.TDVVideoFormat)
        Me.VideoGrabber.DVEncoder_VideoResolution = CType(0, VidGrab.TDVSize)
        Me.VideoGrabber.DVEncoder_VideoStandard = CType(0, VidGrab.TDVVideoStandard)
        Me.VideoGrabber.DVRecordingInNativeFormatSeparatesStreams = False
        Me.VideoGrabber.DVReduceFrameRate = False
        Me.VideoGrabber.DVRgb219 = False
        Me.VideoGrabber.DVTimeCodeEnabled = False
        Me.VideoGrabber.EventNotificationSynchrone = True
        Me.VideoGrabber.ExtraDLLPath = ""
        Me.VideoGrabber.FixFlickerOrBlackCapture = False
        Me.VideoGrabber.FrameCaptureHeight = -1
        Me.VideoGrabber.FrameCaptureWidth = -1
        Me.VideoGrabber.FrameCaptureWithoutOverlay = False
        Me.VideoGrabber.FrameCaptureZoomSize = 100
        Me.VideoGrabber.FrameGrabber = CType(0, VidGrab.TFrameGrabber)
        Me.VideoGrabber.FrameGrabberRGBFormat = CType(0, VidGrab.TFrameGrabberRGBFormat)
        Me.VideoGrabber.FrameNumberStartsFromZero = False
        Me.VideoGrabber.FrameRate = 0.0R
        Me.VideoGrabber.FrameRateDivider = 0
        Me.VideoGrabber.HoldRecording = False
        Me.VideoGrabber.ImageOverlay_AlphaBlend = False
        Me.VideoGrabber.ImageOverlay_AlphaBlendValue = 180
        Me.VideoGrabber.ImageOverlay_ChromaKey = False
        Me.VideoGrabber.ImageOverlay_ChromaKeyLeewayPercent = 25
        Me.VideoGrabber.ImageOverlay_ChromaKeyRGBColor = 0
        Me.VideoGrabber.ImageOverlay_Height = -1
        Me.VideoGrabber.ImageOverlay_LeftLocation = 10
        Me.VideoGrabber.ImageOverlay_RotationAngle = 0.0R
        Me.VideoGrabber.ImageOverlay_StretchToVideoSize = False
        Me.VideoGrabber.ImageOverlay_TargetDisplay = -1
        Me.VideoGrabber.ImageOverlay_TopLocation = 10
        Me.VideoGrabber.ImageOverlay_Transparent = False
        Me.VideoGrabber.ImageOverlay_TransparentColorValue = 0
        Me.VideoGrabber.ImageOverlay_UseTransparentColor = False
        Me.VideoGrabber.ImageOverlay_VideoAlignment = CType(0, VidGrab.TVideoAlignment)
        Me.VideoGrabber.ImageOverlay_Width = -1
        Me.VideoGrabber.ImageOverlayEnabled = False
        Me.VideoGrabber.ImageOverlaySelector = 0
        Me.VideoGrabber.IPCameraURL = ""
        Me.VideoGrabber.JPEGPerformance = CType(0, VidGrab.TJPEGPerformance)
        Me.VideoGrabber.JPEGProgressiveDisplay = False
        Me.VideoGrabber.JPEGQuality = 100
        Me.VideoGrabber.LicenseString = "N/A"
        Me.VideoGrabber.Location = New System.Drawing.Point(92, 18)
        Me.VideoGrabber.LogoDisplayed = False
        Me.VideoGrabber.LogoLayout = CType(1, VidGrab.TLogoLayout)
        Me.VideoGrabber.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.VideoGrabber.MixAudioSamples_CurrentSourceLevel = 100
        Me.VideoGrabber.MixAudioSamples_ExternalSourceLevel = 100
        Me.VideoGrabber.Mixer_MosaicColumns = 1
        Me.VideoGrabber.Mixer_MosaicLines = 1
        Me.VideoGrabber.MotionDetector_CompareBlue = True
        Me.VideoGrabber.MotionDetector_CompareGreen = True
        Me.VideoGrabber.MotionDetector_CompareRed = True
        Me.VideoGrabber.MotionDetector_Enabled = False
        Me.VideoGrabber.MotionDetector_GreyScale = False
        Me.VideoGrabber.MotionDetector_Grid = "5555555555 5555555555 5555555555 5555555555 5555555555 5555555555 5555555555 5555555555" &
    " 5555555555 5555555555"
        Me.VideoGrabber.MotionDetector_MaxDetectionsPerSecond = 0.0R
        Me.VideoGrabber.MotionDetector_ReduceCPULoad = CType(1, Long)
        Me.VideoGrabber.MotionDetector_ReduceVideoNoise = False
        Me.VideoGrabber.MotionDetector_Triggered = False
        Me.VideoGrabber.MouseWheelEventEnabled = True
        Me.VideoGrabber.MpegStreamType = CType(0, VidGrab.TMpegStreamType)
        Me.VideoGrabber.MultiplexedInputEmulation = True
        Me.VideoGrabber.MultiplexedRole = CType(0, VidGrab.TMultiplexedRole)
        Me.VideoGrabber.MultiplexedStabilizationDelay = 100
        Me.VideoGrabber.MultiplexedSwitchDelay = 0
        Me.VideoGrabber.Multiplexer = CType(-1, Long)
        Me.VideoGrabber.MuteAudioRendering = False
        Me.VideoGrabber.Name = "VideoGrabber"
        Me.VideoGrabber.NDIBandwidthType = CType(3, VidGrab.TNDIBandwidthType)
        Me.VideoGrabber.NDIGroups = ""
        Me.VideoGrabber.NDIName = "DATASTEAD_UNNAMED_SOURCE"
        Me.VideoGrabber.NDIReceiveTimeoutMs = 5000
        Me.VideoGrabber.NetworkStreaming = CType(0, VidGrab.TNetworkStreaming)
        Me.VideoGrabber.NetworkStreamingType = CType(0, VidGrab.TNetworkStreamingType)
        Me.VideoGrabber.NormalCursor = CType(0, VidGrab.TCursors)
        Me.VideoGrabber.NotificationMethod = CType(1, VidGrab.TNotificationMethod)
        Me.VideoGrabber.NotificationPriority = CType(3, VidGrab.TThreadPriority)
        Me.VideoGrabber.NotificationSleepTime = -1
        Me.VideoGrabber.OnFrameBitmapEventSynchrone = False
        Me.VideoGrabber.OpenURLAsync = True
        Me.VideoGrabber.OverlayAfterTransform = False
        Me.VideoGrabber.OwnerObject = Nothing
        Me.VideoGrabber.PlayerAudioRendering = True
        Me.VideoGrabber.PlayerDuration = 1
        Me.VideoGrabber.PlayerDVSize = CType(0, VidGrab.TDVSize)
        Me.VideoGrabber.PlayerFastSeekSpeedRatio = 4
        Me.VideoGrabber.PlayerFileName = ""
        Me.VideoGrabber.PlayerForcedCodec = ""
        Me.VideoGrabber.PlayerFramePosition = 1
        Me.VideoGrabber.PlayerHwAccel = CType(0, VidGrab.THwAccel)
        Me.VideoGrabber.PlayerRefreshPausedDisplay = False
        Me.VideoGrabber.PlayerRefreshPausedDisplayFrameRate = 0.0R
        Me.VideoGrabber.PlayerSpeedRatio = 1.0R
        Me.VideoGrabber.PlayerTimePosition = 0
        Me.VideoGrabber.PlayerTrackBarSynchrone = False
        Me.VideoGrabber.PlaylistIndex = 0
        Me.VideoGrabber.PreallocCapFileCopiedAfterRecording = True
        Me.VideoGrabber.PreallocCapFileEnabled = False
        Me.VideoGrabber.PreallocCapFileName = ""
        Me.VideoGrabber.PreallocCapFileSizeInMB = CType(100, Long)
        Me.VideoGrabber.PreviewZoomSize = 100
        Me.VideoGrabber.QuickDeviceInitialization = False
        Me.VideoGrabber.RawAudioSampleCapture = False
        Me.VideoGrabber.RawCaptureAsyncEvent = True
        Me.VideoGrabber.RawSampleCaptureLocation = CType(0, VidGrab.TRawSampleCaptureLocation)
        Me.VideoGrabber.RawVideoSampleCapture = False
        Me.VideoGrabber.RecordingAudioBitRate = CType(-1, Long)
        Me.VideoGrabber.RecordingBacktimedFramesCount = 0
        Me.VideoGrabber.RecordingCanPause = False
        Me.VideoGrabber.RecordingFileName = ""
        Me.VideoGrabber.RecordingInNativeFormat = True
        Me.VideoGrabber.RecordingMethod = CType(0, VidGrab.TRecordingMethod)
        Me.VideoGrabber.RecordingOnMotion_Enabled = False
        Me.VideoGrabber.RecordingOnMotion_MotionThreshold = 0.0R
        Me.VideoGrabber.RecordingOnMotion_NoMotionPauseDelayMs = 5000
        Me.VideoGrabber.RecordingPauseCreatesNewFile = False
        Me.VideoGrabber.RecordingSize = CType(0, VidGrab.TRecordingSize)
        Me.VideoGrabber.RecordingTimer = CType(0, VidGrab.TRecordingTimer)
        Me.VideoGrabber.RecordingTimerInterval = CType(0, Long)
        Me.VideoGrabber.RecordingVideoBitRate = CType(-1, Long)
        Me.VideoGrabber.Reencoding_IncludeAudioStream = True
        Me.VideoGrabber.Reencoding_IncludeVideoStream = True
        Me.VideoGrabber.Reencoding_Method = CType(1, VidGrab.TRecordingMethod)
        Me.VideoGrabber.Reencoding_NewVideoClip = ""
        Me.VideoGrabber.Reencoding_SourceVideoClip = ""
        Me.VideoGrabber.Reencoding_StartFrame = -1
        Me.VideoGrabber.Reencoding_StartTime = -1
        Me.VideoGrabber.Reencoding_StopFrame = -1
        Me.VideoGrabber.Reencoding_StopTime = -1
        Me.VideoGrabber.Reencoding_UseAudioCompressor = False
        Me.VideoGrabber.Reencoding_UseFrameGrabber = True
        Me.VideoGrabber.Reencoding_UseVideoCompressor = False
        Me.VideoGrabber.Reencoding_WMVOutput = False
        Me.VideoGrabber.ScreenRecordingLayeredWindows = False
        Me.VideoGrabber.ScreenRecordingMonitor = 0
        Me.VideoGrabber.ScreenRecordingNonVisibleWindows = False
        Me.VideoGrabber.ScreenRecordingSizePercent = 100
        Me.VideoGrabber.ScreenRecordingThroughClipboard = False
        Me.VideoGrabber.ScreenRecordingWithCursor = True
        Me.VideoGrabber.SendToDV_DeviceIndex = CType(-1, Long)
        Me.VideoGrabber.Size = New System.Drawing.Size(168, 48)
        Me.VideoGrabber.SpeakerBalance = 0
        Me.VideoGrabber.SpeakerControl = False
        Me.VideoGrabber.SpeakerVolume = 65535
        Me.VideoGrabber.StoragePath = ""
        Me.VideoGrabber.StoreDeviceSettingsInRegistry = True
        Me.VideoGrabber.StreamInterface_Format = "mpegts"
        Me.VideoGrabber.StreamInterface_FrameRate = 0.0R
        Me.VideoGrabber.StreamInterface_IsRealTime = True
        Me.VideoGrabber.SyncCommands = True
        Me.VideoGrabber.SynchronizationRole = CType(0, VidGrab.TSynchronizationRole)
        Me.VideoGrabber.Synchronized = False
        Me.VideoGrabber.SyncPreview = CType(0, VidGrab.TSyncPreview)
        Me.VideoGrabber.TabIndex = 290
        Me.VideoGrabber.TextOverlay_Align = CType(0, VidGrab.TTextOverlayAlign)
        Me.VideoGrabber.TextOverlay_AlphaBlend = False
        Me.VideoGrabber.TextOverlay_AlphaBlendValue = 180
        Me.VideoGrabber.TextOverlay_BkColor = 16777215
        Me.VideoGrabber.TextOverlay_Enabled = False
        Me.VideoGrabber.TextOverlay_FontColor = 16776960
        Me.VideoGrabber.TextOverlay_FontSize = VC_SSLOW
        Me.VideoGrabber.TextOverlay_GradientColor = 8388608
        Me.VideoGrabber.TextOverlay_GradientMode = CType(0, VidGrab.TTextOverlayGradientMode)
        Me.VideoGrabber.TextOverlay_HighResFont = True
        Me.VideoGrabber.TextOverlay_Left = 0
        Me.VideoGrabber.TextOverlay_Orientation = CType(0, VidGrab.TTextOrientation)
        Me.VideoGrabber.TextOverlay_Right = -1
        Me.VideoGrabber.TextOverlay_Scrolling = False
        Me.VideoGrabber.TextOverlay_ScrollingSpeed = 1
        Me.VideoGrabber.TextOverlay_Selector = 0
        Me.VideoGrabber.TextOverlay_Shadow = True
        Me.VideoGrabber.TextOverlay_ShadowColor = 0
        Me.VideoGrabber.TextOverlay_ShadowDirection = CType(3, VidGrab.TCardinalDirection)
        Me.VideoGrabber.TextOverlay_String = resources.GetString("VideoGrabber.TextOverlay_String")
        Me.VideoGrabber.TextOverlay_TargetDisplay = -1
        Me.VideoGrabber.TextOverlay_Top = 0
        Me.VideoGrabber.TextOverlay_Transparent = True
        Me.VideoGrabber.TextOverlay_VideoAlignment = CType(0, VidGrab.TVideoAlignment)
        Me.VideoGrabber.ThirdPartyDeinterlacer = ""
        Me.VideoGrabber.TranslateMouseCoordinates = True
        Me.VideoGrabber.TunerFrequency = -1
        Me.VideoGrabber.TunerMode = CType(0, VidGrab.TTunerMode)
        Me.VideoGrabber.TVChannel = 0
        Me.VideoGrabber.TVCountryCode = 0
        Me.VideoGrabber.TVTunerInputType = CType(0, VidGrab.TTunerInputType)
        Me.VideoGrabber.TVUseFrequencyOverrides = False
        Me.VideoGrabber.UseClock = True
        Me.VideoGrabber.VCRHorizontalLocking = False
        Me.VideoGrabber.Version = "v11.2.1.10 (build 3882.200530) - Copyright (c)2020 Datastead"
        Me.VideoGrabber.VideoCompression_DataRate = CType(-1, Long)
        Me.VideoGrabber.VideoCompression_KeyFrameRate = 15
        Me.VideoGrabber.VideoCompression_PFramesPerKeyFrame = CType(0, Long)
        Me.VideoGrabber.VideoCompression_Quality = 1.0R
        Me.VideoGrabber.VideoCompression_WindowSize = CType(-1, Long)
        Me.VideoGrabber.VideoCompressor = 0
        Me.VideoGrabber.VideoControlSettings = True
        Me.VideoGrabber.VideoCursor = CType(0, VidGrab.TCursors)
        Me.VideoGrabber.VideoDelay = 0
        Me.VideoGrabber.VideoDevice = CType(-1, Long)
        Me.VideoGrabber.VideoFormat = CType(-1, Long)
        Me.VideoGrabber.VideoFromImages_BitmapsSortedBy = CType(0, VidGrab.TFileSort)
        Me.VideoGrabber.VideoFromImages_RepeatIndefinitely = False
        Me.VideoGrabber.VideoFromImages_SourceDirectory = ""
        Me.VideoGrabber.VideoFromImages_TemporaryFile = "SetOfBitmaps01.dat"
        Me.VideoGrabber.VideoInput = CType(-1, Long)
        Me.VideoGrabber.VideoProcessing_Brightness = 0
        Me.VideoGrabber.VideoProcessing_Contrast = 0
        Me.VideoGrabber.VideoProcessing_Deinterlacing = CType(0, VidGrab.TVideoDeinterlacing)
        Me.VideoGrabber.VideoProcessing_FlipHorizontal = False
        Me.VideoGrabber.VideoProcessing_FlipVertical = False
        Me.VideoGrabber.VideoProcessing_GrayScale = False
        Me.VideoGrabber.VideoProcessing_Hue = 0
        Me.VideoGrabber.VideoProcessing_InvertColors = False
        Me.VideoGrabber.VideoProcessing_Pixellization = 1
        Me.VideoGrabber.VideoProcessing_Rotation = CType(0, VidGrab.TVideoRotation)
        Me.VideoGrabber.VideoProcessing_RotationCustomAngle = 45.5R
        Me.VideoGrabber.VideoProcessing_Saturation = 0
        Me.VideoGrabber.VideoQualitySettings = True
        Me.VideoGrabber.VideoRenderer = CType(0, VidGrab.TVideoRenderer)
        Me.VideoGrabber.VideoRendererExternal = CType(0, VidGrab.TVideoRendererExternal)
        Me.VideoGrabber.VideoRendererExternalIndex = -1
        Me.VideoGrabber.VideoRendererPriority = CType(2, VidGrab.TVideoRendererPriority)
        Me.VideoGrabber.VideoSize = CType(-1, Long)
        Me.VideoGrabber.VideoSource = CType(4, VidGrab.TVideoSource)
        Me.VideoGrabber.VideoSource_FileOrURL = ""
        Me.VideoGrabber.VideoSource_FileOrURL_StartTime = -1
        Me.VideoGrabber.VideoSource_FileOrURL_StopTime = -1
        Me.VideoGrabber.VideoStreamNumber = -1
        Me.VideoGrabber.VideoSubtype = CType(-1, Long)
        Me.VideoGrabber.VideoVisibleWhenStopped = False
        Me.VideoGrabber.VirtualAudioStreamControl = -1
        Me.VideoGrabber.VirtualVideoStreamControl = -1
        Me.VideoGrabber.VuMeter = CType(0, VidGrab.TVuMeter)
        Me.VideoGrabber.WebcamStillCaptureButton = CType(0, VidGrab.TWebcamStillCaptureButton)
        Me.VideoGrabber.ZoomCoeff = 1000
        Me.VideoGrabber.ZoomXCenter = 0
        Me.VideoGrabber.ZoomYCenter = 0
        '
        'timRecStart
        '
        Me.timRecStart.Interval = 2000
        '
        'lblVideoRecError
        '
        Me.lblVideoRecError.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblVideoRecError.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVideoRecError.ForeColor = System.Drawing.Color.Red
        Me.lblVideoRecError.Location = New System.Drawing.Point(1600, 4)
        Me.lblVideoRecError.Name = "lblVideoRecError"
        Me.lblVideoRecError.Size = New System.Drawing.Size(300, 24)
        Me.lblVideoRecError.TabIndex = 291
        Me.lblVideoRecError.Text = "Warning: Video Recording Error"
        Me.lblVideoRecError.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblDuration
        '
        Me.lblDuration.BackColor = System.Drawing.Color.Black
        Me.lblDuration.Font = New System.Drawing.Font("Verdana", 13.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDuration.ForeColor = System.Drawing.Color.Red
        Me.lblDuration.Location = New System.Drawing.Point(1820, 1016)
        Me.lblDuration.Name = "lblDuration"
        Me.lblDuration.Size = New System.Drawing.Size(92, 32)
        Me.lblDuration.TabIndex = 293
        Me.lblDuration.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblDuration.Visible = False
        '
        'lblDurationTitle
        '
        Me.lblDurationTitle.BackColor = System.Drawing.Color.Black
        Me.lblDurationTitle.Font = New System.Drawing.Font("Verdana", 13.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDurationTitle.ForeColor = System.Drawing.Color.Red
        Me.lblDurationTitle.Location = New System.Drawing.Point(1656, 1016)
        Me.lblDurationTitle.Name = "lblDurationTitle"
        Me.lblDurationTitle.Size = New System.Drawing.Size(160, 32)
        Me.lblDurationTitle.TabIndex = 292
        Me.lblDurationTitle.Text = "Duration:"
        Me.lblDurationTitle.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblDurationTitle.Visible = False
        '
        'btnInitialVideo
        '
        Me.btnInitialVideo.BackColor = System.Drawing.Color.White
        Me.btnInitialVideo.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.btnInitialVideo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnInitialVideo.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnInitialVideo.ForeColor = System.Drawing.Color.Red
        Me.btnInitialVideo.Location = New System.Drawing.Point(664, 40)
        Me.btnInitialVideo.Name = "btnInitialVideo"
        Me.btnInitialVideo.Size = New System.Drawing.Size(124, 72)
        Me.btnInitialVideo.TabIndex = 294
        Me.btnInitialVideo.Text = "INITIAL VIDEO"
        Me.btnInitialVideo.UseVisualStyleBackColor = False
        '
        'frmMain
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(1912, 1047)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnInitialVideo)
        Me.Controls.Add(Me.lblVideoRecError)
        Me.Controls.Add(Me.VideoGrabber)
        Me.Controls.Add(Me.VideoPlayer)
        Me.Controls.Add(Me.optForceStop)
        Me.Controls.Add(Me.lblHeader)
        Me.Controls.Add(Me.lblSubStatus)
        Me.Controls.Add(Me.lblMainStatus)
        Me.Controls.Add(Me.ComnetSocket2)
        Me.Controls.Add(Me.btnDeviceInitial)
        Me.Controls.Add(Me.lblRecStartTime)
        Me.Controls.Add(Me.btnQuit)
        Me.Controls.Add(Me.lblStatus)
        Me.Controls.Add(Me.ComnetSocket)
        Me.Controls.Add(Me.lblCurrentTime)
        Me.Controls.Add(Me.lblSkatingTime)
        Me.Controls.Add(Me.lblCurrentTimeTitle)
        Me.Controls.Add(Me.lblSkatingTimeTitle)
        Me.Controls.Add(Me.pnlTime)
        Me.Controls.Add(Me.lblHalf18)
        Me.Controls.Add(Me.lblHalf17)
        Me.Controls.Add(Me.lblTrim18)
        Me.Controls.Add(Me.lblTrim17)
        Me.Controls.Add(Me.lblInfo18)
        Me.Controls.Add(Me.lblInfo17)
        Me.Controls.Add(Me.btnNo18)
        Me.Controls.Add(Me.btnNo17)
        Me.Controls.Add(Me.btnElement18)
        Me.Controls.Add(Me.btnElement17)
        Me.Controls.Add(Me.lblInfo00)
        Me.Controls.Add(Me.pnlRecord)
        Me.Controls.Add(Me.btnPlaySuperSlow)
        Me.Controls.Add(Me.btnPlay)
        Me.Controls.Add(Me.btnPlaySlow)
        Me.Controls.Add(Me.btnResume)
        Me.Controls.Add(Me.btnRewindSlow)
        Me.Controls.Add(Me.btnRewind)
        Me.Controls.Add(Me.btnTrimOut)
        Me.Controls.Add(Me.btnTrimIn)
        Me.Controls.Add(Me.btnDelete)
        Me.Controls.Add(Me.btnSplit)
        Me.Controls.Add(Me.btnInsert)
        Me.Controls.Add(Me.lblHalf16)
        Me.Controls.Add(Me.lblTrim16)
        Me.Controls.Add(Me.lblHalf15)
        Me.Controls.Add(Me.lblTrim15)
        Me.Controls.Add(Me.lblInfo16)
        Me.Controls.Add(Me.lblInfo15)
        Me.Controls.Add(Me.lblHalf14)
        Me.Controls.Add(Me.lblTrim14)
        Me.Controls.Add(Me.lblInfo14)
        Me.Controls.Add(Me.lblHalf13)
        Me.Controls.Add(Me.lblTrim13)
        Me.Controls.Add(Me.lblInfo13)
        Me.Controls.Add(Me.lblHalf12)
        Me.Controls.Add(Me.lblTrim12)
        Me.Controls.Add(Me.lblHalf11)
        Me.Controls.Add(Me.lblTrim11)
        Me.Controls.Add(Me.lblInfo12)
        Me.Controls.Add(Me.lblInfo11)
        Me.Controls.Add(Me.lblHalf10)
        Me.Controls.Add(Me.lblTrim10)
        Me.Controls.Add(Me.lblInfo10)
        Me.Controls.Add(Me.lblHalf09)
        Me.Controls.Add(Me.lblTrim09)
        Me.Controls.Add(Me.lblHalf08)
        Me.Controls.Add(Me.lblTrim08)
        Me.Controls.Add(Me.lblInfo09)
        Me.Controls.Add(Me.lblInfo08)
        Me.Controls.Add(Me.lblHalf07)
        Me.Controls.Add(Me.lblTrim07)
        Me.Controls.Add(Me.lblInfo07)
        Me.Controls.Add(Me.lblHalf06)
        Me.Controls.Add(Me.lblTrim06)
        Me.Controls.Add(Me.lblHalf05)
        Me.Controls.Add(Me.lblTrim05)
        Me.Controls.Add(Me.lblInfo06)
        Me.Controls.Add(Me.lblInfo05)
        Me.Controls.Add(Me.lblHalf04)
        Me.Controls.Add(Me.lblTrim04)
        Me.Controls.Add(Me.lblInfo04)
        Me.Controls.Add(Me.lblHalf03)
        Me.Controls.Add(Me.lblTrim03)
        Me.Controls.Add(Me.lblHalf02)
        Me.Controls.Add(Me.lblTrim02)
        Me.Controls.Add(Me.lblInfo03)
        Me.Controls.Add(Me.lblInfo02)
        Me.Controls.Add(Me.btnStartSkating)
        Me.Controls.Add(Me.btnStartStop)
        Me.Controls.Add(Me.btnLive)
        Me.Controls.Add(Me.lblHalf00)
        Me.Controls.Add(Me.btnNo16)
        Me.Controls.Add(Me.btnNo15)
        Me.Controls.Add(Me.btnNo14)
        Me.Controls.Add(Me.btnNo13)
        Me.Controls.Add(Me.btnNo12)
        Me.Controls.Add(Me.btnNo11)
        Me.Controls.Add(Me.btnNo10)
        Me.Controls.Add(Me.btnNo09)
        Me.Controls.Add(Me.btnNo08)
        Me.Controls.Add(Me.btnNo07)
        Me.Controls.Add(Me.btnNo06)
        Me.Controls.Add(Me.btnNo05)
        Me.Controls.Add(Me.btnNo04)
        Me.Controls.Add(Me.btnNo03)
        Me.Controls.Add(Me.btnNo02)
        Me.Controls.Add(Me.btnNo01)
        Me.Controls.Add(Me.btnElement16)
        Me.Controls.Add(Me.btnElement15)
        Me.Controls.Add(Me.btnElement14)
        Me.Controls.Add(Me.BtnElement13)
        Me.Controls.Add(Me.btnElement12)
        Me.Controls.Add(Me.btnElement11)
        Me.Controls.Add(Me.btnElement10)
        Me.Controls.Add(Me.btnElement09)
        Me.Controls.Add(Me.btnElement08)
        Me.Controls.Add(Me.btnElement07)
        Me.Controls.Add(Me.btnElement06)
        Me.Controls.Add(Me.btnElement05)
        Me.Controls.Add(Me.btnElement04)
        Me.Controls.Add(Me.btnElement03)
        Me.Controls.Add(Me.btnElement02)
        Me.Controls.Add(Me.lblTitle)
        Me.Controls.Add(Me.btnElement01)
        Me.Controls.Add(Me.lblHalf01)
        Me.Controls.Add(Me.lblTrim01)
        Me.Controls.Add(Me.lblInfo01)
        Me.Controls.Add(Me.lblDuration)
        Me.Controls.Add(Me.lblDurationTitle)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("MS UI Gothic", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmMain"
        Me.Text = "FX Video Cutter HD"
        Me.pnlRecord.ResumeLayout(False)
        Me.pnlTime.ResumeLayout(False)
        CType(Me.picCurrentLine, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picDevide, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picTime, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GcResize, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
