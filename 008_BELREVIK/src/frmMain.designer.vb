Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.btnDed = New System.Windows.Forms.Button()
        Me.lblNumber = New System.Windows.Forms.Label()
        Me.lblElementsTitle = New System.Windows.Forms.Label()
        Me.lblinfoTitle = New System.Windows.Forms.Label()
        Me.lblElementsGoeTitle = New System.Windows.Forms.Label()
        Me.lblPcPoint1 = New System.Windows.Forms.Label()
        Me.lblTimerTitle = New System.Windows.Forms.Label()
        Me.lblTimer = New System.Windows.Forms.Label()
        Me.lblTimeTitle = New System.Windows.Forms.Label()
        Me.lblTime = New System.Windows.Forms.Label()
        Me.pnlPcBase1 = New System.Windows.Forms.Panel()
        Me.btnPc1 = New System.Windows.Forms.Button()
        Me.GcResize = New GrapeCity.Win.Components.GcResize(Me.components)
        Me.pnlPcBase2 = New System.Windows.Forms.Panel()
        Me.lblPcPoint2 = New System.Windows.Forms.Label()
        Me.btnPc2 = New System.Windows.Forms.Button()
        Me.pnlPcBase3 = New System.Windows.Forms.Panel()
        Me.lblPcPoint3 = New System.Windows.Forms.Label()
        Me.btnPc3 = New System.Windows.Forms.Button()
        Me.pnlPcBase4 = New System.Windows.Forms.Panel()
        Me.lblPcPoint4 = New System.Windows.Forms.Label()
        Me.btnPc4 = New System.Windows.Forms.Button()
        Me.pnlPcBase5 = New System.Windows.Forms.Panel()
        Me.lblPcPoint5 = New System.Windows.Forms.Label()
        Me.btnPc5 = New System.Windows.Forms.Button()
        Me.pnlSendBase = New System.Windows.Forms.Panel()
        Me.btnSend = New System.Windows.Forms.Button()
        Me.pnlGoeBase = New System.Windows.Forms.Panel()
        Me.btnGOE10 = New System.Windows.Forms.Button()
        Me.btnGOE9 = New System.Windows.Forms.Button()
        Me.btnGOE8 = New System.Windows.Forms.Button()
        Me.btnGOE7 = New System.Windows.Forms.Button()
        Me.btnGOE6 = New System.Windows.Forms.Button()
        Me.btnGOE5 = New System.Windows.Forms.Button()
        Me.btnGOE4 = New System.Windows.Forms.Button()
        Me.btnGOE3 = New System.Windows.Forms.Button()
        Me.btnGOE2 = New System.Windows.Forms.Button()
        Me.btnGOE1 = New System.Windows.Forms.Button()
        Me.btnGOE0 = New System.Windows.Forms.Button()
        Me.pnlStatusBase = New System.Windows.Forms.Panel()
        Me.lblStatusTitle = New System.Windows.Forms.Label()
        Me.lblStatus12 = New System.Windows.Forms.Label()
        Me.lblStatus11 = New System.Windows.Forms.Label()
        Me.lblStatus10 = New System.Windows.Forms.Label()
        Me.lblStatus9 = New System.Windows.Forms.Label()
        Me.lblStatus8 = New System.Windows.Forms.Label()
        Me.lblStatus7 = New System.Windows.Forms.Label()
        Me.lblStatus6 = New System.Windows.Forms.Label()
        Me.lblStatus5 = New System.Windows.Forms.Label()
        Me.lblStatus4 = New System.Windows.Forms.Label()
        Me.lblStatus3 = New System.Windows.Forms.Label()
        Me.lblStatus2 = New System.Windows.Forms.Label()
        Me.lblStatus1 = New System.Windows.Forms.Label()
        Me.lblStatus0 = New System.Windows.Forms.Label()
        Me.lblAdditionalInfoTitle = New System.Windows.Forms.Label()
        Me.ComnetSocket = New ComnetSocket.ComnetSocket()
        Me.timTcpConnect = New System.Windows.Forms.Timer(Me.components)
        Me.pnlMessage = New System.Windows.Forms.Panel()
        Me.lblMessage = New System.Windows.Forms.Label()
        Me.pnlVideoMessage = New System.Windows.Forms.Panel()
        Me.lblVideoMessage = New System.Windows.Forms.Label()
        Me.lblCurrentTime = New System.Windows.Forms.Label()
        Me.pnlDispForm = New System.Windows.Forms.Panel()
        Me.timSockIn = New System.Windows.Forms.Timer(Me.components)
        Me.lblLockMessage = New System.Windows.Forms.Label()
        Me.timLockFlash = New System.Windows.Forms.Timer(Me.components)
        Me.timSockOut = New System.Windows.Forms.Timer(Me.components)
        Me.timLock = New System.Windows.Forms.Timer(Me.components)
        Me.timAliveCheck = New System.Windows.Forms.Timer(Me.components)
        Me.ComnetSocket2 = New ComnetSocket.ComnetSocket()
        Me.lblPrimaryNetworkStatus = New System.Windows.Forms.Label()
        Me.lblBackupNetworkStatus = New System.Windows.Forms.Label()
        Me.timTcpConnect2 = New System.Windows.Forms.Timer(Me.components)
        Me.timAliveCheck2 = New System.Windows.Forms.Timer(Me.components)
        Me.btnHelp = New System.Windows.Forms.Button()
        Me.lblJudge = New System.Windows.Forms.Label()
        Me.pnlVideo = New System.Windows.Forms.Panel()
        Me.lblHurryUpTop = New System.Windows.Forms.Label()
        Me.lblHurryUpRight = New System.Windows.Forms.Label()
        Me.lblHurryUpLeft = New System.Windows.Forms.Label()
        Me.lblHurryUpMessage = New System.Windows.Forms.Label()
        Me.pnlHeader = New System.Windows.Forms.Panel()
        Me.btnQuit = New System.Windows.Forms.Button()
        Me.lblInitialInfo = New System.Windows.Forms.Label()
        Me.pnlPcBase1.SuspendLayout()
        CType(Me.GcResize, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlPcBase2.SuspendLayout()
        Me.pnlPcBase3.SuspendLayout()
        Me.pnlPcBase4.SuspendLayout()
        Me.pnlPcBase5.SuspendLayout()
        Me.pnlSendBase.SuspendLayout()
        Me.pnlGoeBase.SuspendLayout()
        Me.pnlStatusBase.SuspendLayout()
        Me.pnlMessage.SuspendLayout()
        Me.pnlVideoMessage.SuspendLayout()
        Me.pnlVideo.SuspendLayout()
        Me.pnlHeader.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnDed
        '
        Me.btnDed.BackColor = System.Drawing.Color.DimGray
        Me.btnDed.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDed.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDed.ForeColor = System.Drawing.Color.White
        Me.btnDed.Location = New System.Drawing.Point(406, 552)
        Me.btnDed.Name = "btnDed"
        Me.btnDed.Size = New System.Drawing.Size(68, 92)
        Me.btnDed.TabIndex = 24
        Me.btnDed.Text = "Ded"
        Me.btnDed.UseVisualStyleBackColor = False
        '
        'lblNumber
        '
        Me.lblNumber.BackColor = System.Drawing.Color.Navy
        Me.lblNumber.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblNumber.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNumber.ForeColor = System.Drawing.Color.White
        Me.lblNumber.Location = New System.Drawing.Point(4, 35)
        Me.lblNumber.Name = "lblNumber"
        Me.lblNumber.Size = New System.Drawing.Size(22, 22)
        Me.lblNumber.TabIndex = 1
        Me.lblNumber.Text = "#"
        Me.lblNumber.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblElementsTitle
        '
        Me.lblElementsTitle.BackColor = System.Drawing.Color.Navy
        Me.lblElementsTitle.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblElementsTitle.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblElementsTitle.ForeColor = System.Drawing.Color.White
        Me.lblElementsTitle.Location = New System.Drawing.Point(28, 35)
        Me.lblElementsTitle.Name = "lblElementsTitle"
        Me.lblElementsTitle.Size = New System.Drawing.Size(256, 22)
        Me.lblElementsTitle.TabIndex = 2
        Me.lblElementsTitle.Text = "Elements"
        Me.lblElementsTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblinfoTitle
        '
        Me.lblinfoTitle.BackColor = System.Drawing.Color.Navy
        Me.lblinfoTitle.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblinfoTitle.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblinfoTitle.ForeColor = System.Drawing.Color.White
        Me.lblinfoTitle.Location = New System.Drawing.Point(286, 35)
        Me.lblinfoTitle.Name = "lblinfoTitle"
        Me.lblinfoTitle.Size = New System.Drawing.Size(44, 22)
        Me.lblinfoTitle.TabIndex = 3
        Me.lblinfoTitle.Text = "Info"
        Me.lblinfoTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblElementsGoeTitle
        '
        Me.lblElementsGoeTitle.BackColor = System.Drawing.Color.Navy
        Me.lblElementsGoeTitle.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblElementsGoeTitle.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblElementsGoeTitle.ForeColor = System.Drawing.Color.White
        Me.lblElementsGoeTitle.Location = New System.Drawing.Point(332, 35)
        Me.lblElementsGoeTitle.Name = "lblElementsGoeTitle"
        Me.lblElementsGoeTitle.Size = New System.Drawing.Size(50, 22)
        Me.lblElementsGoeTitle.TabIndex = 4
        Me.lblElementsGoeTitle.Text = "GOE"
        Me.lblElementsGoeTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPcPoint1
        '
        Me.lblPcPoint1.BackColor = System.Drawing.Color.White
        Me.lblPcPoint1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPcPoint1.Font = New System.Drawing.Font("Verdana", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPcPoint1.ForeColor = System.Drawing.Color.Black
        Me.lblPcPoint1.Location = New System.Drawing.Point(6, 56)
        Me.lblPcPoint1.Name = "lblPcPoint1"
        Me.lblPcPoint1.Size = New System.Drawing.Size(98, 28)
        Me.lblPcPoint1.TabIndex = 5
        Me.lblPcPoint1.Tag = "1"
        Me.lblPcPoint1.Text = "0.00"
        Me.lblPcPoint1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblTimerTitle
        '
        Me.lblTimerTitle.BackColor = System.Drawing.Color.Navy
        Me.lblTimerTitle.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTimerTitle.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTimerTitle.ForeColor = System.Drawing.Color.White
        Me.lblTimerTitle.Location = New System.Drawing.Point(1028, 35)
        Me.lblTimerTitle.Name = "lblTimerTitle"
        Me.lblTimerTitle.Size = New System.Drawing.Size(52, 22)
        Me.lblTimerTitle.TabIndex = 14
        Me.lblTimerTitle.Text = "Timer"
        Me.lblTimerTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblTimer
        '
        Me.lblTimer.BackColor = System.Drawing.Color.Navy
        Me.lblTimer.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTimer.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTimer.ForeColor = System.Drawing.Color.White
        Me.lblTimer.Location = New System.Drawing.Point(1080, 35)
        Me.lblTimer.Name = "lblTimer"
        Me.lblTimer.Size = New System.Drawing.Size(72, 22)
        Me.lblTimer.TabIndex = 15
        Me.lblTimer.Text = "P 10:00"
        Me.lblTimer.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblTimeTitle
        '
        Me.lblTimeTitle.BackColor = System.Drawing.Color.Navy
        Me.lblTimeTitle.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTimeTitle.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTimeTitle.ForeColor = System.Drawing.Color.Silver
        Me.lblTimeTitle.Location = New System.Drawing.Point(1156, 35)
        Me.lblTimeTitle.Name = "lblTimeTitle"
        Me.lblTimeTitle.Size = New System.Drawing.Size(48, 22)
        Me.lblTimeTitle.TabIndex = 16
        Me.lblTimeTitle.Text = "Time"
        Me.lblTimeTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblTime
        '
        Me.lblTime.BackColor = System.Drawing.Color.Navy
        Me.lblTime.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTime.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTime.ForeColor = System.Drawing.Color.Silver
        Me.lblTime.Location = New System.Drawing.Point(1204, 35)
        Me.lblTime.Name = "lblTime"
        Me.lblTime.Size = New System.Drawing.Size(56, 22)
        Me.lblTime.TabIndex = 17
        Me.lblTime.Text = "23:59"
        Me.lblTime.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnlPcBase1
        '
        Me.pnlPcBase1.BackColor = System.Drawing.Color.Yellow
        Me.pnlPcBase1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnlPcBase1.Controls.Add(Me.lblPcPoint1)
        Me.pnlPcBase1.Controls.Add(Me.btnPc1)
        Me.pnlPcBase1.Location = New System.Drawing.Point(481, 552)
        Me.pnlPcBase1.Name = "pnlPcBase1"
        Me.pnlPcBase1.Size = New System.Drawing.Size(112, 92)
        Me.pnlPcBase1.TabIndex = 18
        Me.pnlPcBase1.Tag = "1"
        '
        'btnPc1
        '
        Me.btnPc1.Font = New System.Drawing.Font("Arial", 26.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnPc1.Location = New System.Drawing.Point(4, 4)
        Me.btnPc1.Name = "btnPc1"
        Me.btnPc1.Size = New System.Drawing.Size(100, 48)
        Me.btnPc1.TabIndex = 0
        Me.btnPc1.Tag = "1"
        Me.btnPc1.Text = "N/A"
        Me.btnPc1.UseVisualStyleBackColor = True
        '
        'GcResize
        '
        Me.GcResize.MinimumFactor = 0.3R
        Me.GcResize.Target = Me
        '
        'pnlPcBase2
        '
        Me.pnlPcBase2.BackColor = System.Drawing.Color.Blue
        Me.pnlPcBase2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnlPcBase2.Controls.Add(Me.lblPcPoint2)
        Me.pnlPcBase2.Controls.Add(Me.btnPc2)
        Me.pnlPcBase2.Location = New System.Drawing.Point(601, 552)
        Me.pnlPcBase2.Name = "pnlPcBase2"
        Me.pnlPcBase2.Size = New System.Drawing.Size(112, 92)
        Me.pnlPcBase2.TabIndex = 19
        Me.pnlPcBase2.Tag = "2"
        '
        'lblPcPoint2
        '
        Me.lblPcPoint2.BackColor = System.Drawing.Color.White
        Me.lblPcPoint2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPcPoint2.Font = New System.Drawing.Font("Verdana", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPcPoint2.ForeColor = System.Drawing.Color.Black
        Me.lblPcPoint2.Location = New System.Drawing.Point(6, 56)
        Me.lblPcPoint2.Name = "lblPcPoint2"
        Me.lblPcPoint2.Size = New System.Drawing.Size(98, 28)
        Me.lblPcPoint2.TabIndex = 5
        Me.lblPcPoint2.Tag = "2"
        Me.lblPcPoint2.Text = "0.00"
        Me.lblPcPoint2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnPc2
        '
        Me.btnPc2.Font = New System.Drawing.Font("Arial", 26.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnPc2.Location = New System.Drawing.Point(4, 4)
        Me.btnPc2.Name = "btnPc2"
        Me.btnPc2.Size = New System.Drawing.Size(100, 48)
        Me.btnPc2.TabIndex = 0
        Me.btnPc2.Tag = "2"
        Me.btnPc2.Text = "N/A"
        Me.btnPc2.UseVisualStyleBackColor = True
        '
        'pnlPcBase3
        '
        Me.pnlPcBase3.BackColor = System.Drawing.Color.Red
        Me.pnlPcBase3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnlPcBase3.Controls.Add(Me.lblPcPoint3)
        Me.pnlPcBase3.Controls.Add(Me.btnPc3)
        Me.pnlPcBase3.Location = New System.Drawing.Point(721, 552)
        Me.pnlPcBase3.Name = "pnlPcBase3"
        Me.pnlPcBase3.Size = New System.Drawing.Size(112, 92)
        Me.pnlPcBase3.TabIndex = 20
        Me.pnlPcBase3.Tag = "3"
        '
        'lblPcPoint3
        '
        Me.lblPcPoint3.BackColor = System.Drawing.Color.White
        Me.lblPcPoint3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPcPoint3.Font = New System.Drawing.Font("Verdana", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPcPoint3.ForeColor = System.Drawing.Color.Black
        Me.lblPcPoint3.Location = New System.Drawing.Point(6, 56)
        Me.lblPcPoint3.Name = "lblPcPoint3"
        Me.lblPcPoint3.Size = New System.Drawing.Size(98, 28)
        Me.lblPcPoint3.TabIndex = 5
        Me.lblPcPoint3.Tag = "3"
        Me.lblPcPoint3.Text = "0.00"
        Me.lblPcPoint3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnPc3
        '
        Me.btnPc3.Font = New System.Drawing.Font("Arial", 26.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnPc3.Location = New System.Drawing.Point(4, 4)
        Me.btnPc3.Name = "btnPc3"
        Me.btnPc3.Size = New System.Drawing.Size(100, 48)
        Me.btnPc3.TabIndex = 0
        Me.btnPc3.Tag = "3"
        Me.btnPc3.Text = "N/A"
        Me.btnPc3.UseVisualStyleBackColor = True
        '
        'pnlPcBase4
        '
        Me.pnlPcBase4.BackColor = System.Drawing.Color.Goldenrod
        Me.pnlPcBase4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnlPcBase4.Controls.Add(Me.lblPcPoint4)
        Me.pnlPcBase4.Controls.Add(Me.btnPc4)
        Me.pnlPcBase4.Location = New System.Drawing.Point(841, 552)
        Me.pnlPcBase4.Name = "pnlPcBase4"
        Me.pnlPcBase4.Size = New System.Drawing.Size(112, 92)
        Me.pnlPcBase4.TabIndex = 21
        Me.pnlPcBase4.Tag = "4"
        '
        'lblPcPoint4
        '
        Me.lblPcPoint4.BackColor = System.Drawing.Color.White
        Me.lblPcPoint4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPcPoint4.Font = New System.Drawing.Font("Verdana", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPcPoint4.ForeColor = System.Drawing.Color.Black
        Me.lblPcPoint4.Location = New System.Drawing.Point(6, 56)
        Me.lblPcPoint4.Name = "lblPcPoint4"
        Me.lblPcPoint4.Size = New System.Drawing.Size(98, 28)
        Me.lblPcPoint4.TabIndex = 5
        Me.lblPcPoint4.Tag = "4"
        Me.lblPcPoint4.Text = "0.00"
        Me.lblPcPoint4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnPc4
        '
        Me.btnPc4.Font = New System.Drawing.Font("Arial", 26.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnPc4.Location = New System.Drawing.Point(4, 4)
        Me.btnPc4.Name = "btnPc4"
        Me.btnPc4.Size = New System.Drawing.Size(100, 48)
        Me.btnPc4.TabIndex = 0
        Me.btnPc4.Tag = "4"
        Me.btnPc4.Text = "N/A"
        Me.btnPc4.UseVisualStyleBackColor = True
        '
        'pnlPcBase5
        '
        Me.pnlPcBase5.BackColor = System.Drawing.Color.Pink
        Me.pnlPcBase5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnlPcBase5.Controls.Add(Me.lblPcPoint5)
        Me.pnlPcBase5.Controls.Add(Me.btnPc5)
        Me.pnlPcBase5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.pnlPcBase5.Location = New System.Drawing.Point(961, 552)
        Me.pnlPcBase5.Name = "pnlPcBase5"
        Me.pnlPcBase5.Size = New System.Drawing.Size(112, 92)
        Me.pnlPcBase5.TabIndex = 22
        Me.pnlPcBase5.Tag = "5"
        '
        'lblPcPoint5
        '
        Me.lblPcPoint5.BackColor = System.Drawing.Color.White
        Me.lblPcPoint5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPcPoint5.Font = New System.Drawing.Font("Verdana", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPcPoint5.ForeColor = System.Drawing.Color.Black
        Me.lblPcPoint5.Location = New System.Drawing.Point(6, 56)
        Me.lblPcPoint5.Name = "lblPcPoint5"
        Me.lblPcPoint5.Size = New System.Drawing.Size(98, 28)
        Me.lblPcPoint5.TabIndex = 5
        Me.lblPcPoint5.Tag = "5"
        Me.lblPcPoint5.Text = "0.00"
        Me.lblPcPoint5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnPc5
        '
        Me.btnPc5.Font = New System.Drawing.Font("Arial", 26.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnPc5.Location = New System.Drawing.Point(4, 4)
        Me.btnPc5.Name = "btnPc5"
        Me.btnPc5.Size = New System.Drawing.Size(100, 48)
        Me.btnPc5.TabIndex = 0
        Me.btnPc5.Tag = "5"
        Me.btnPc5.Text = "N/A"
        Me.btnPc5.UseVisualStyleBackColor = True
        '
        'pnlSendBase
        '
        Me.pnlSendBase.BackColor = System.Drawing.Color.Black
        Me.pnlSendBase.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnlSendBase.Controls.Add(Me.btnSend)
        Me.pnlSendBase.Location = New System.Drawing.Point(1082, 552)
        Me.pnlSendBase.Name = "pnlSendBase"
        Me.pnlSendBase.Size = New System.Drawing.Size(129, 92)
        Me.pnlSendBase.TabIndex = 23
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
        'pnlGoeBase
        '
        Me.pnlGoeBase.BackColor = System.Drawing.Color.Blue
        Me.pnlGoeBase.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnlGoeBase.Controls.Add(Me.btnGOE10)
        Me.pnlGoeBase.Controls.Add(Me.btnGOE9)
        Me.pnlGoeBase.Controls.Add(Me.btnGOE8)
        Me.pnlGoeBase.Controls.Add(Me.btnGOE7)
        Me.pnlGoeBase.Controls.Add(Me.btnGOE6)
        Me.pnlGoeBase.Controls.Add(Me.btnGOE5)
        Me.pnlGoeBase.Controls.Add(Me.btnGOE4)
        Me.pnlGoeBase.Controls.Add(Me.btnGOE3)
        Me.pnlGoeBase.Controls.Add(Me.btnGOE2)
        Me.pnlGoeBase.Controls.Add(Me.btnGOE1)
        Me.pnlGoeBase.Controls.Add(Me.btnGOE0)
        Me.pnlGoeBase.Location = New System.Drawing.Point(406, 468)
        Me.pnlGoeBase.Name = "pnlGoeBase"
        Me.pnlGoeBase.Size = New System.Drawing.Size(854, 76)
        Me.pnlGoeBase.TabIndex = 25
        '
        'btnGOE10
        '
        Me.btnGOE10.BackColor = System.Drawing.Color.LimeGreen
        Me.btnGOE10.FlatAppearance.BorderSize = 0
        Me.btnGOE10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnGOE10.Font = New System.Drawing.Font("Arial", 30.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGOE10.ForeColor = System.Drawing.Color.White
        Me.btnGOE10.Location = New System.Drawing.Point(773, 4)
        Me.btnGOE10.Name = "btnGOE10"
        Me.btnGOE10.Size = New System.Drawing.Size(74, 64)
        Me.btnGOE10.TabIndex = 35
        Me.btnGOE10.Tag = "5"
        Me.btnGOE10.Text = "+5"
        Me.btnGOE10.UseVisualStyleBackColor = False
        '
        'btnGOE9
        '
        Me.btnGOE9.BackColor = System.Drawing.Color.LimeGreen
        Me.btnGOE9.FlatAppearance.BorderSize = 0
        Me.btnGOE9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnGOE9.Font = New System.Drawing.Font("Arial", 30.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGOE9.ForeColor = System.Drawing.Color.White
        Me.btnGOE9.Location = New System.Drawing.Point(696, 4)
        Me.btnGOE9.Name = "btnGOE9"
        Me.btnGOE9.Size = New System.Drawing.Size(74, 64)
        Me.btnGOE9.TabIndex = 34
        Me.btnGOE9.Tag = "4"
        Me.btnGOE9.Text = "+4"
        Me.btnGOE9.UseVisualStyleBackColor = False
        '
        'btnGOE8
        '
        Me.btnGOE8.BackColor = System.Drawing.Color.LimeGreen
        Me.btnGOE8.FlatAppearance.BorderSize = 0
        Me.btnGOE8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnGOE8.Font = New System.Drawing.Font("Arial", 30.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGOE8.ForeColor = System.Drawing.Color.White
        Me.btnGOE8.Location = New System.Drawing.Point(619, 4)
        Me.btnGOE8.Name = "btnGOE8"
        Me.btnGOE8.Size = New System.Drawing.Size(74, 64)
        Me.btnGOE8.TabIndex = 33
        Me.btnGOE8.Tag = "3"
        Me.btnGOE8.Text = "+3"
        Me.btnGOE8.UseVisualStyleBackColor = False
        '
        'btnGOE7
        '
        Me.btnGOE7.BackColor = System.Drawing.Color.LimeGreen
        Me.btnGOE7.FlatAppearance.BorderSize = 0
        Me.btnGOE7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnGOE7.Font = New System.Drawing.Font("Arial", 30.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGOE7.ForeColor = System.Drawing.Color.White
        Me.btnGOE7.Location = New System.Drawing.Point(542, 4)
        Me.btnGOE7.Name = "btnGOE7"
        Me.btnGOE7.Size = New System.Drawing.Size(74, 64)
        Me.btnGOE7.TabIndex = 32
        Me.btnGOE7.Tag = "2"
        Me.btnGOE7.Text = "+2"
        Me.btnGOE7.UseVisualStyleBackColor = False
        '
        'btnGOE6
        '
        Me.btnGOE6.BackColor = System.Drawing.Color.LimeGreen
        Me.btnGOE6.FlatAppearance.BorderSize = 0
        Me.btnGOE6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnGOE6.Font = New System.Drawing.Font("Arial", 30.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGOE6.ForeColor = System.Drawing.Color.White
        Me.btnGOE6.Location = New System.Drawing.Point(465, 4)
        Me.btnGOE6.Name = "btnGOE6"
        Me.btnGOE6.Size = New System.Drawing.Size(74, 64)
        Me.btnGOE6.TabIndex = 31
        Me.btnGOE6.Tag = "1"
        Me.btnGOE6.Text = "+1"
        Me.btnGOE6.UseVisualStyleBackColor = False
        '
        'btnGOE5
        '
        Me.btnGOE5.BackColor = System.Drawing.Color.Yellow
        Me.btnGOE5.FlatAppearance.BorderSize = 0
        Me.btnGOE5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnGOE5.Font = New System.Drawing.Font("Arial", 30.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGOE5.ForeColor = System.Drawing.Color.Black
        Me.btnGOE5.Location = New System.Drawing.Point(388, 4)
        Me.btnGOE5.Name = "btnGOE5"
        Me.btnGOE5.Size = New System.Drawing.Size(74, 64)
        Me.btnGOE5.TabIndex = 30
        Me.btnGOE5.Tag = "0"
        Me.btnGOE5.Text = "0"
        Me.btnGOE5.UseVisualStyleBackColor = False
        '
        'btnGOE4
        '
        Me.btnGOE4.BackColor = System.Drawing.Color.Red
        Me.btnGOE4.FlatAppearance.BorderSize = 0
        Me.btnGOE4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnGOE4.Font = New System.Drawing.Font("Arial", 30.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGOE4.ForeColor = System.Drawing.Color.White
        Me.btnGOE4.Location = New System.Drawing.Point(311, 4)
        Me.btnGOE4.Name = "btnGOE4"
        Me.btnGOE4.Size = New System.Drawing.Size(74, 64)
        Me.btnGOE4.TabIndex = 29
        Me.btnGOE4.Tag = "-1"
        Me.btnGOE4.Text = "-1"
        Me.btnGOE4.UseVisualStyleBackColor = False
        '
        'btnGOE3
        '
        Me.btnGOE3.BackColor = System.Drawing.Color.Red
        Me.btnGOE3.FlatAppearance.BorderSize = 0
        Me.btnGOE3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnGOE3.Font = New System.Drawing.Font("Arial", 30.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGOE3.ForeColor = System.Drawing.Color.White
        Me.btnGOE3.Location = New System.Drawing.Point(234, 4)
        Me.btnGOE3.Name = "btnGOE3"
        Me.btnGOE3.Size = New System.Drawing.Size(74, 64)
        Me.btnGOE3.TabIndex = 28
        Me.btnGOE3.Tag = "-2"
        Me.btnGOE3.Text = "-2"
        Me.btnGOE3.UseVisualStyleBackColor = False
        '
        'btnGOE2
        '
        Me.btnGOE2.BackColor = System.Drawing.Color.Red
        Me.btnGOE2.FlatAppearance.BorderSize = 0
        Me.btnGOE2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnGOE2.Font = New System.Drawing.Font("Arial", 30.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGOE2.ForeColor = System.Drawing.Color.White
        Me.btnGOE2.Location = New System.Drawing.Point(157, 4)
        Me.btnGOE2.Name = "btnGOE2"
        Me.btnGOE2.Size = New System.Drawing.Size(74, 64)
        Me.btnGOE2.TabIndex = 27
        Me.btnGOE2.Tag = "-3"
        Me.btnGOE2.Text = "-3"
        Me.btnGOE2.UseVisualStyleBackColor = False
        '
        'btnGOE1
        '
        Me.btnGOE1.BackColor = System.Drawing.Color.Red
        Me.btnGOE1.FlatAppearance.BorderSize = 0
        Me.btnGOE1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnGOE1.Font = New System.Drawing.Font("Arial", 30.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGOE1.ForeColor = System.Drawing.Color.White
        Me.btnGOE1.Location = New System.Drawing.Point(80, 4)
        Me.btnGOE1.Name = "btnGOE1"
        Me.btnGOE1.Size = New System.Drawing.Size(74, 64)
        Me.btnGOE1.TabIndex = 26
        Me.btnGOE1.Tag = "-4"
        Me.btnGOE1.Text = "-4"
        Me.btnGOE1.UseVisualStyleBackColor = False
        '
        'btnGOE0
        '
        Me.btnGOE0.BackColor = System.Drawing.Color.Red
        Me.btnGOE0.FlatAppearance.BorderSize = 0
        Me.btnGOE0.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnGOE0.Font = New System.Drawing.Font("Arial", 30.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnGOE0.ForeColor = System.Drawing.Color.White
        Me.btnGOE0.Location = New System.Drawing.Point(3, 4)
        Me.btnGOE0.Name = "btnGOE0"
        Me.btnGOE0.Size = New System.Drawing.Size(74, 64)
        Me.btnGOE0.TabIndex = 25
        Me.btnGOE0.Tag = "-5"
        Me.btnGOE0.Text = "-5"
        Me.btnGOE0.UseVisualStyleBackColor = False
        '
        'pnlStatusBase
        '
        Me.pnlStatusBase.BackColor = System.Drawing.Color.SlateBlue
        Me.pnlStatusBase.Controls.Add(Me.lblStatusTitle)
        Me.pnlStatusBase.Controls.Add(Me.lblStatus12)
        Me.pnlStatusBase.Controls.Add(Me.lblStatus11)
        Me.pnlStatusBase.Controls.Add(Me.lblStatus10)
        Me.pnlStatusBase.Controls.Add(Me.lblStatus9)
        Me.pnlStatusBase.Controls.Add(Me.lblStatus8)
        Me.pnlStatusBase.Controls.Add(Me.lblStatus7)
        Me.pnlStatusBase.Controls.Add(Me.lblStatus6)
        Me.pnlStatusBase.Controls.Add(Me.lblStatus5)
        Me.pnlStatusBase.Controls.Add(Me.lblStatus4)
        Me.pnlStatusBase.Controls.Add(Me.lblStatus3)
        Me.pnlStatusBase.Controls.Add(Me.lblStatus2)
        Me.pnlStatusBase.Controls.Add(Me.lblStatus1)
        Me.pnlStatusBase.Controls.Add(Me.lblStatus0)
        Me.pnlStatusBase.Location = New System.Drawing.Point(406, 649)
        Me.pnlStatusBase.Name = "pnlStatusBase"
        Me.pnlStatusBase.Size = New System.Drawing.Size(854, 28)
        Me.pnlStatusBase.TabIndex = 26
        '
        'lblStatusTitle
        '
        Me.lblStatusTitle.BackColor = System.Drawing.Color.Transparent
        Me.lblStatusTitle.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatusTitle.ForeColor = System.Drawing.Color.White
        Me.lblStatusTitle.Location = New System.Drawing.Point(4, 4)
        Me.lblStatusTitle.Name = "lblStatusTitle"
        Me.lblStatusTitle.Size = New System.Drawing.Size(100, 18)
        Me.lblStatusTitle.TabIndex = 28
        Me.lblStatusTitle.Text = "Status"
        Me.lblStatusTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblStatus12
        '
        Me.lblStatus12.BackColor = System.Drawing.Color.DarkGray
        Me.lblStatus12.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblStatus12.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatus12.ForeColor = System.Drawing.Color.Black
        Me.lblStatus12.Location = New System.Drawing.Point(740, 4)
        Me.lblStatus12.Name = "lblStatus12"
        Me.lblStatus12.Size = New System.Drawing.Size(40, 18)
        Me.lblStatus12.TabIndex = 27
        Me.lblStatus12.Text = "J12"
        Me.lblStatus12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblStatus11
        '
        Me.lblStatus11.BackColor = System.Drawing.Color.DarkGray
        Me.lblStatus11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblStatus11.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatus11.ForeColor = System.Drawing.Color.Black
        Me.lblStatus11.Location = New System.Drawing.Point(688, 4)
        Me.lblStatus11.Name = "lblStatus11"
        Me.lblStatus11.Size = New System.Drawing.Size(40, 18)
        Me.lblStatus11.TabIndex = 26
        Me.lblStatus11.Text = "J11"
        Me.lblStatus11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblStatus10
        '
        Me.lblStatus10.BackColor = System.Drawing.Color.DarkGray
        Me.lblStatus10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblStatus10.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatus10.ForeColor = System.Drawing.Color.Black
        Me.lblStatus10.Location = New System.Drawing.Point(636, 4)
        Me.lblStatus10.Name = "lblStatus10"
        Me.lblStatus10.Size = New System.Drawing.Size(40, 18)
        Me.lblStatus10.TabIndex = 25
        Me.lblStatus10.Text = "J10"
        Me.lblStatus10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblStatus9
        '
        Me.lblStatus9.BackColor = System.Drawing.Color.DarkGray
        Me.lblStatus9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblStatus9.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatus9.ForeColor = System.Drawing.Color.Black
        Me.lblStatus9.Location = New System.Drawing.Point(584, 4)
        Me.lblStatus9.Name = "lblStatus9"
        Me.lblStatus9.Size = New System.Drawing.Size(40, 18)
        Me.lblStatus9.TabIndex = 24
        Me.lblStatus9.Text = "J09"
        Me.lblStatus9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblStatus8
        '
        Me.lblStatus8.BackColor = System.Drawing.Color.DarkGray
        Me.lblStatus8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblStatus8.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatus8.ForeColor = System.Drawing.Color.Black
        Me.lblStatus8.Location = New System.Drawing.Point(532, 4)
        Me.lblStatus8.Name = "lblStatus8"
        Me.lblStatus8.Size = New System.Drawing.Size(40, 18)
        Me.lblStatus8.TabIndex = 23
        Me.lblStatus8.Text = "J08"
        Me.lblStatus8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblStatus7
        '
        Me.lblStatus7.BackColor = System.Drawing.Color.DarkGray
        Me.lblStatus7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblStatus7.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatus7.ForeColor = System.Drawing.Color.Black
        Me.lblStatus7.Location = New System.Drawing.Point(480, 4)
        Me.lblStatus7.Name = "lblStatus7"
        Me.lblStatus7.Size = New System.Drawing.Size(40, 18)
        Me.lblStatus7.TabIndex = 22
        Me.lblStatus7.Text = "J07"
        Me.lblStatus7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblStatus6
        '
        Me.lblStatus6.BackColor = System.Drawing.Color.DarkGray
        Me.lblStatus6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblStatus6.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatus6.ForeColor = System.Drawing.Color.Black
        Me.lblStatus6.Location = New System.Drawing.Point(428, 4)
        Me.lblStatus6.Name = "lblStatus6"
        Me.lblStatus6.Size = New System.Drawing.Size(40, 18)
        Me.lblStatus6.TabIndex = 21
        Me.lblStatus6.Text = "J06"
        Me.lblStatus6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblStatus5
        '
        Me.lblStatus5.BackColor = System.Drawing.Color.DarkGray
        Me.lblStatus5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblStatus5.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatus5.ForeColor = System.Drawing.Color.Black
        Me.lblStatus5.Location = New System.Drawing.Point(376, 4)
        Me.lblStatus5.Name = "lblStatus5"
        Me.lblStatus5.Size = New System.Drawing.Size(40, 18)
        Me.lblStatus5.TabIndex = 20
        Me.lblStatus5.Text = "J05"
        Me.lblStatus5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblStatus4
        '
        Me.lblStatus4.BackColor = System.Drawing.Color.DarkGray
        Me.lblStatus4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblStatus4.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatus4.ForeColor = System.Drawing.Color.Black
        Me.lblStatus4.Location = New System.Drawing.Point(324, 4)
        Me.lblStatus4.Name = "lblStatus4"
        Me.lblStatus4.Size = New System.Drawing.Size(40, 18)
        Me.lblStatus4.TabIndex = 19
        Me.lblStatus4.Text = "J04"
        Me.lblStatus4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblStatus3
        '
        Me.lblStatus3.BackColor = System.Drawing.Color.DarkGray
        Me.lblStatus3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblStatus3.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatus3.ForeColor = System.Drawing.Color.Black
        Me.lblStatus3.Location = New System.Drawing.Point(272, 4)
        Me.lblStatus3.Name = "lblStatus3"
        Me.lblStatus3.Size = New System.Drawing.Size(40, 18)
        Me.lblStatus3.TabIndex = 18
        Me.lblStatus3.Text = "J03"
        Me.lblStatus3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblStatus2
        '
        Me.lblStatus2.BackColor = System.Drawing.Color.DarkGray
        Me.lblStatus2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblStatus2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatus2.ForeColor = System.Drawing.Color.Black
        Me.lblStatus2.Location = New System.Drawing.Point(220, 4)
        Me.lblStatus2.Name = "lblStatus2"
        Me.lblStatus2.Size = New System.Drawing.Size(40, 18)
        Me.lblStatus2.TabIndex = 17
        Me.lblStatus2.Text = "J02"
        Me.lblStatus2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblStatus1
        '
        Me.lblStatus1.BackColor = System.Drawing.Color.DarkGray
        Me.lblStatus1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblStatus1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatus1.ForeColor = System.Drawing.Color.Black
        Me.lblStatus1.Location = New System.Drawing.Point(168, 4)
        Me.lblStatus1.Name = "lblStatus1"
        Me.lblStatus1.Size = New System.Drawing.Size(40, 18)
        Me.lblStatus1.TabIndex = 16
        Me.lblStatus1.Text = "J01"
        Me.lblStatus1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblStatus0
        '
        Me.lblStatus0.BackColor = System.Drawing.Color.DarkGray
        Me.lblStatus0.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblStatus0.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatus0.ForeColor = System.Drawing.Color.Black
        Me.lblStatus0.Location = New System.Drawing.Point(116, 4)
        Me.lblStatus0.Name = "lblStatus0"
        Me.lblStatus0.Size = New System.Drawing.Size(40, 18)
        Me.lblStatus0.TabIndex = 15
        Me.lblStatus0.Text = "ER"
        Me.lblStatus0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblAdditionalInfoTitle
        '
        Me.lblAdditionalInfoTitle.BackColor = System.Drawing.Color.Navy
        Me.lblAdditionalInfoTitle.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblAdditionalInfoTitle.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAdditionalInfoTitle.ForeColor = System.Drawing.Color.White
        Me.lblAdditionalInfoTitle.Location = New System.Drawing.Point(384, 35)
        Me.lblAdditionalInfoTitle.Name = "lblAdditionalInfoTitle"
        Me.lblAdditionalInfoTitle.Size = New System.Drawing.Size(16, 22)
        Me.lblAdditionalInfoTitle.TabIndex = 27
        Me.lblAdditionalInfoTitle.Text = "x"
        Me.lblAdditionalInfoTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ComnetSocket
        '
        Me.ComnetSocket.BindIP = Nothing
        Me.ComnetSocket.LocalPort = 0
        Me.ComnetSocket.Location = New System.Drawing.Point(372, 108)
        Me.ComnetSocket.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.ComnetSocket.Name = "ComnetSocket"
        Me.ComnetSocket.RecvBuffSize = 8192
        Me.ComnetSocket.RemoteIP = Nothing
        Me.ComnetSocket.RemotePort = 0
        Me.ComnetSocket.SendBuffSize = 8192
        Me.ComnetSocket.Size = New System.Drawing.Size(56, 22)
        Me.ComnetSocket.TabIndex = 278
        Me.ComnetSocket.Visible = False
        '
        'pnlMessage
        '
        Me.pnlMessage.BackColor = System.Drawing.Color.White
        Me.pnlMessage.Controls.Add(Me.lblMessage)
        Me.pnlMessage.Location = New System.Drawing.Point(406, 60)
        Me.pnlMessage.Margin = New System.Windows.Forms.Padding(6, 2, 6, 2)
        Me.pnlMessage.Name = "pnlMessage"
        Me.pnlMessage.Size = New System.Drawing.Size(857, 40)
        Me.pnlMessage.TabIndex = 281
        Me.pnlMessage.Visible = False
        '
        'lblMessage
        '
        Me.lblMessage.BackColor = System.Drawing.Color.SpringGreen
        Me.lblMessage.Font = New System.Drawing.Font("Arial", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMessage.Location = New System.Drawing.Point(0, 0)
        Me.lblMessage.Margin = New System.Windows.Forms.Padding(0)
        Me.lblMessage.Name = "lblMessage"
        Me.lblMessage.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMessage.Size = New System.Drawing.Size(857, 40)
        Me.lblMessage.TabIndex = 26
        Me.lblMessage.Text = "Elements are authorized."
        Me.lblMessage.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnlVideoMessage
        '
        Me.pnlVideoMessage.BackColor = System.Drawing.Color.Gold
        Me.pnlVideoMessage.Controls.Add(Me.lblVideoMessage)
        Me.pnlVideoMessage.Location = New System.Drawing.Point(657, 208)
        Me.pnlVideoMessage.Name = "pnlVideoMessage"
        Me.pnlVideoMessage.Size = New System.Drawing.Size(350, 44)
        Me.pnlVideoMessage.TabIndex = 282
        Me.pnlVideoMessage.Visible = False
        '
        'lblVideoMessage
        '
        Me.lblVideoMessage.BackColor = System.Drawing.Color.White
        Me.lblVideoMessage.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVideoMessage.Location = New System.Drawing.Point(3, 4)
        Me.lblVideoMessage.Name = "lblVideoMessage"
        Me.lblVideoMessage.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblVideoMessage.Size = New System.Drawing.Size(343, 35)
        Me.lblVideoMessage.TabIndex = 26
        Me.lblVideoMessage.Text = "No Video Available"
        Me.lblVideoMessage.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblCurrentTime
        '
        Me.lblCurrentTime.BackColor = System.Drawing.Color.Navy
        Me.lblCurrentTime.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblCurrentTime.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCurrentTime.ForeColor = System.Drawing.Color.White
        Me.lblCurrentTime.Location = New System.Drawing.Point(1177, 338)
        Me.lblCurrentTime.Name = "lblCurrentTime"
        Me.lblCurrentTime.Size = New System.Drawing.Size(76, 24)
        Me.lblCurrentTime.TabIndex = 287
        Me.lblCurrentTime.Text = "--:--.--"
        Me.lblCurrentTime.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblCurrentTime.Visible = False
        '
        'pnlDispForm
        '
        Me.pnlDispForm.BackColor = System.Drawing.Color.Navy
        Me.pnlDispForm.Location = New System.Drawing.Point(239, 148)
        Me.pnlDispForm.Name = "pnlDispForm"
        Me.pnlDispForm.Size = New System.Drawing.Size(181, 141)
        Me.pnlDispForm.TabIndex = 0
        Me.pnlDispForm.Visible = False
        '
        'timSockIn
        '
        Me.timSockIn.Interval = 30
        '
        'lblLockMessage
        '
        Me.lblLockMessage.BackColor = System.Drawing.Color.Red
        Me.lblLockMessage.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblLockMessage.Font = New System.Drawing.Font("Arial", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLockMessage.ForeColor = System.Drawing.Color.White
        Me.lblLockMessage.Location = New System.Drawing.Point(406, 60)
        Me.lblLockMessage.Name = "lblLockMessage"
        Me.lblLockMessage.Size = New System.Drawing.Size(857, 40)
        Me.lblLockMessage.TabIndex = 296
        Me.lblLockMessage.Text = "Calculation is done. Your screen is locked."
        Me.lblLockMessage.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblLockMessage.Visible = False
        '
        'timLockFlash
        '
        Me.timLockFlash.Interval = 500
        '
        'ComnetSocket2
        '
        Me.ComnetSocket2.BindIP = Nothing
        Me.ComnetSocket2.LocalPort = 0
        Me.ComnetSocket2.Location = New System.Drawing.Point(304, 108)
        Me.ComnetSocket2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.ComnetSocket2.Name = "ComnetSocket2"
        Me.ComnetSocket2.RecvBuffSize = 8192
        Me.ComnetSocket2.RemoteIP = Nothing
        Me.ComnetSocket2.RemotePort = 0
        Me.ComnetSocket2.SendBuffSize = 8192
        Me.ComnetSocket2.Size = New System.Drawing.Size(56, 22)
        Me.ComnetSocket2.TabIndex = 301
        Me.ComnetSocket2.Visible = False
        '
        'lblPrimaryNetworkStatus
        '
        Me.lblPrimaryNetworkStatus.BackColor = System.Drawing.Color.Navy
        Me.lblPrimaryNetworkStatus.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPrimaryNetworkStatus.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPrimaryNetworkStatus.ForeColor = System.Drawing.Color.White
        Me.lblPrimaryNetworkStatus.Location = New System.Drawing.Point(618, 35)
        Me.lblPrimaryNetworkStatus.Name = "lblPrimaryNetworkStatus"
        Me.lblPrimaryNetworkStatus.Size = New System.Drawing.Size(200, 22)
        Me.lblPrimaryNetworkStatus.TabIndex = 302
        Me.lblPrimaryNetworkStatus.Text = "P-Network: Connecting..."
        Me.lblPrimaryNetworkStatus.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblBackupNetworkStatus
        '
        Me.lblBackupNetworkStatus.BackColor = System.Drawing.Color.Navy
        Me.lblBackupNetworkStatus.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblBackupNetworkStatus.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBackupNetworkStatus.ForeColor = System.Drawing.Color.Gray
        Me.lblBackupNetworkStatus.Location = New System.Drawing.Point(822, 35)
        Me.lblBackupNetworkStatus.Name = "lblBackupNetworkStatus"
        Me.lblBackupNetworkStatus.Size = New System.Drawing.Size(200, 22)
        Me.lblBackupNetworkStatus.TabIndex = 303
        Me.lblBackupNetworkStatus.Text = "B-Network: Connecting..."
        Me.lblBackupNetworkStatus.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'timTcpConnect2
        '
        Me.timTcpConnect2.Interval = 1000
        '
        'timAliveCheck2
        '
        Me.timAliveCheck2.Interval = 1000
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
        Me.btnHelp.TabIndex = 306
        Me.btnHelp.Text = "H" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "E" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "L" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "P"
        Me.btnHelp.UseVisualStyleBackColor = False
        '
        'lblJudge
        '
        Me.lblJudge.AutoEllipsis = True
        Me.lblJudge.BackColor = System.Drawing.Color.Blue
        Me.lblJudge.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblJudge.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblJudge.ForeColor = System.Drawing.Color.White
        Me.lblJudge.Location = New System.Drawing.Point(406, 35)
        Me.lblJudge.Name = "lblJudge"
        Me.lblJudge.Size = New System.Drawing.Size(206, 22)
        Me.lblJudge.TabIndex = 307
        Me.lblJudge.Text = "ER(S)"
        Me.lblJudge.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnlVideo
        '
        Me.pnlVideo.BackColor = System.Drawing.Color.Black
        Me.pnlVideo.Controls.Add(Me.lblHurryUpTop)
        Me.pnlVideo.Controls.Add(Me.lblHurryUpRight)
        Me.pnlVideo.Controls.Add(Me.lblHurryUpLeft)
        Me.pnlVideo.Controls.Add(Me.lblHurryUpMessage)
        Me.pnlVideo.Location = New System.Drawing.Point(406, 60)
        Me.pnlVideo.Margin = New System.Windows.Forms.Padding(0)
        Me.pnlVideo.Name = "pnlVideo"
        Me.pnlVideo.Size = New System.Drawing.Size(857, 406)
        Me.pnlVideo.TabIndex = 308
        '
        'lblHurryUpTop
        '
        Me.lblHurryUpTop.BackColor = System.Drawing.Color.Yellow
        Me.lblHurryUpTop.Font = New System.Drawing.Font("Arial", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHurryUpTop.Location = New System.Drawing.Point(0, 0)
        Me.lblHurryUpTop.Margin = New System.Windows.Forms.Padding(0)
        Me.lblHurryUpTop.Name = "lblHurryUpTop"
        Me.lblHurryUpTop.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblHurryUpTop.Size = New System.Drawing.Size(857, 14)
        Me.lblHurryUpTop.TabIndex = 30
        Me.lblHurryUpTop.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblHurryUpTop.Visible = False
        '
        'lblHurryUpRight
        '
        Me.lblHurryUpRight.BackColor = System.Drawing.Color.Yellow
        Me.lblHurryUpRight.Font = New System.Drawing.Font("Arial", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHurryUpRight.Location = New System.Drawing.Point(843, 0)
        Me.lblHurryUpRight.Margin = New System.Windows.Forms.Padding(0)
        Me.lblHurryUpRight.Name = "lblHurryUpRight"
        Me.lblHurryUpRight.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblHurryUpRight.Size = New System.Drawing.Size(14, 405)
        Me.lblHurryUpRight.TabIndex = 29
        Me.lblHurryUpRight.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblHurryUpRight.Visible = False
        '
        'lblHurryUpLeft
        '
        Me.lblHurryUpLeft.BackColor = System.Drawing.Color.Yellow
        Me.lblHurryUpLeft.Font = New System.Drawing.Font("Arial", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHurryUpLeft.Location = New System.Drawing.Point(0, 0)
        Me.lblHurryUpLeft.Margin = New System.Windows.Forms.Padding(0)
        Me.lblHurryUpLeft.Name = "lblHurryUpLeft"
        Me.lblHurryUpLeft.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblHurryUpLeft.Size = New System.Drawing.Size(14, 405)
        Me.lblHurryUpLeft.TabIndex = 28
        Me.lblHurryUpLeft.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblHurryUpLeft.Visible = False
        '
        'lblHurryUpMessage
        '
        Me.lblHurryUpMessage.BackColor = System.Drawing.Color.Yellow
        Me.lblHurryUpMessage.Font = New System.Drawing.Font("Arial", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHurryUpMessage.Location = New System.Drawing.Point(0, 365)
        Me.lblHurryUpMessage.Margin = New System.Windows.Forms.Padding(0)
        Me.lblHurryUpMessage.Name = "lblHurryUpMessage"
        Me.lblHurryUpMessage.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblHurryUpMessage.Size = New System.Drawing.Size(857, 40)
        Me.lblHurryUpMessage.TabIndex = 27
        Me.lblHurryUpMessage.Text = "Hurry up."
        Me.lblHurryUpMessage.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblHurryUpMessage.Visible = False
        '
        'pnlHeader
        '
        Me.pnlHeader.Controls.Add(Me.btnQuit)
        Me.pnlHeader.Controls.Add(Me.lblInitialInfo)
        Me.pnlHeader.Location = New System.Drawing.Point(4, 4)
        Me.pnlHeader.Margin = New System.Windows.Forms.Padding(0)
        Me.pnlHeader.Name = "pnlHeader"
        Me.pnlHeader.Size = New System.Drawing.Size(1256, 28)
        Me.pnlHeader.TabIndex = 309
        '
        'btnQuit
        '
        Me.btnQuit.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.btnQuit.FlatAppearance.BorderSize = 2
        Me.btnQuit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnQuit.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnQuit.ForeColor = System.Drawing.Color.Silver
        Me.btnQuit.Location = New System.Drawing.Point(1152, 0)
        Me.btnQuit.Margin = New System.Windows.Forms.Padding(0)
        Me.btnQuit.Name = "btnQuit"
        Me.btnQuit.Size = New System.Drawing.Size(104, 28)
        Me.btnQuit.TabIndex = 2
        Me.btnQuit.Text = "Quit"
        Me.btnQuit.UseVisualStyleBackColor = True
        '
        'lblInitialInfo
        '
        Me.lblInitialInfo.AutoEllipsis = True
        Me.lblInitialInfo.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInitialInfo.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lblInitialInfo.Location = New System.Drawing.Point(0, 0)
        Me.lblInitialInfo.Margin = New System.Windows.Forms.Padding(0)
        Me.lblInitialInfo.Name = "lblInitialInfo"
        Me.lblInitialInfo.Size = New System.Drawing.Size(1148, 28)
        Me.lblInitialInfo.TabIndex = 1
        Me.lblInitialInfo.Text = "MEN  SHORT PROGRAME    1.  XXXXX YYYYY    ZZZ"
        Me.lblInitialInfo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmMain
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.MediumBlue
        Me.ClientSize = New System.Drawing.Size(1264, 681)
        Me.Controls.Add(Me.pnlHeader)
        Me.Controls.Add(Me.pnlMessage)
        Me.Controls.Add(Me.lblLockMessage)
        Me.Controls.Add(Me.pnlVideoMessage)
        Me.Controls.Add(Me.pnlVideo)
        Me.Controls.Add(Me.lblJudge)
        Me.Controls.Add(Me.lblBackupNetworkStatus)
        Me.Controls.Add(Me.lblPrimaryNetworkStatus)
        Me.Controls.Add(Me.ComnetSocket2)
        Me.Controls.Add(Me.lblCurrentTime)
        Me.Controls.Add(Me.ComnetSocket)
        Me.Controls.Add(Me.lblAdditionalInfoTitle)
        Me.Controls.Add(Me.btnDed)
        Me.Controls.Add(Me.btnHelp)
        Me.Controls.Add(Me.pnlStatusBase)
        Me.Controls.Add(Me.pnlGoeBase)
        Me.Controls.Add(Me.pnlSendBase)
        Me.Controls.Add(Me.pnlPcBase5)
        Me.Controls.Add(Me.pnlPcBase4)
        Me.Controls.Add(Me.pnlPcBase3)
        Me.Controls.Add(Me.pnlPcBase2)
        Me.Controls.Add(Me.pnlPcBase1)
        Me.Controls.Add(Me.lblTime)
        Me.Controls.Add(Me.lblTimeTitle)
        Me.Controls.Add(Me.lblTimer)
        Me.Controls.Add(Me.lblTimerTitle)
        Me.Controls.Add(Me.lblElementsGoeTitle)
        Me.Controls.Add(Me.lblinfoTitle)
        Me.Controls.Add(Me.lblElementsTitle)
        Me.Controls.Add(Me.lblNumber)
        Me.Controls.Add(Me.pnlDispForm)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimizeBox = False
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "frmMain"
        Me.pnlPcBase1.ResumeLayout(False)
        CType(Me.GcResize, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlPcBase2.ResumeLayout(False)
        Me.pnlPcBase3.ResumeLayout(False)
        Me.pnlPcBase4.ResumeLayout(False)
        Me.pnlPcBase5.ResumeLayout(False)
        Me.pnlSendBase.ResumeLayout(False)
        Me.pnlGoeBase.ResumeLayout(False)
        Me.pnlStatusBase.ResumeLayout(False)
        Me.pnlMessage.ResumeLayout(False)
        Me.pnlVideoMessage.ResumeLayout(False)
        Me.pnlVideo.ResumeLayout(False)
        Me.pnlHeader.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
