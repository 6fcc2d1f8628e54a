Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "Windows Form Designer generated code "
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.lblRecStart = New System.Windows.Forms.Label()
        Me.lblTime = New System.Windows.Forms.Label()
        Me.pnlPcBase1 = New System.Windows.Forms.Panel()
        Me.pnlFallInElement = New System.Windows.Forms.Panel()
        Me.btnCtrlQuarter = New System.Windows.Forms.Button()
        Me.btnFallInDance0 = New System.Windows.Forms.Button()
        Me.lblFallInElements = New System.Windows.Forms.Label()
        Me.btnFallInDance1 = New System.Windows.Forms.Button()
        Me.btnCtrlAsterisk = New System.Windows.Forms.Button()
        Me.btnCtrlVforSpin = New System.Windows.Forms.Button()
        Me.btnCtrlAttention = New System.Windows.Forms.Button()
        Me.btnCtrlEdge = New System.Windows.Forms.Button()
        Me.btnCtrlUnder = New System.Windows.Forms.Button()
        Me.btnCtrlDown = New System.Windows.Forms.Button()
        Me.btnCtrlReviewCancel = New System.Windows.Forms.Button()
        Me.btnCtrlReview = New System.Windows.Forms.Button()
        Me.btnCtrlClear = New System.Windows.Forms.Button()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.btnCtrlAllClear = New System.Windows.Forms.Button()
        Me.btnCtrlAuthorized = New System.Windows.Forms.Button()
        Me.btnLineInsert = New System.Windows.Forms.Button()
        Me.GcResize = New GrapeCity.Win.Components.GcResize(Me.components)
        Me.pnlElements = New System.Windows.Forms.Panel()
        Me.btnQuit = New System.Windows.Forms.Button()
        Me.pnlSendBase = New System.Windows.Forms.Panel()
        Me.btnFallClear = New System.Windows.Forms.Button()
        Me.btnDedDeductions = New System.Windows.Forms.Button()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.btnFall = New System.Windows.Forms.Button()
        Me.btnFallDec = New System.Windows.Forms.Button()
        Me.lblFallCount = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.btnStop = New System.Windows.Forms.Button()
        Me.pnlAll = New System.Windows.Forms.Panel()
        Me.lblElementNum = New System.Windows.Forms.Label()
        Me.btnLineDelete = New System.Windows.Forms.Button()
        Me.btnVideoInitial = New System.Windows.Forms.Button()
        Me.VideoGrabber = New VidGrab.VideoGrabber()
        Me.lblRecording = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.lblLegend = New System.Windows.Forms.Label()
        Me.lbl2ndHalf = New System.Windows.Forms.Label()
        Me.pnlBottom = New System.Windows.Forms.Panel()
        Me.lblTimer = New System.Windows.Forms.Label()
        Me.lblATimer = New System.Windows.Forms.Label()
        Me.lblJTimer = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.btnNext1 = New System.Windows.Forms.Button()
        Me.btnNext = New System.Windows.Forms.Button()
        Me.btnVideo = New System.Windows.Forms.Button()
        Me.btnVideo1 = New System.Windows.Forms.Button()
        Me.pnlExElem = New System.Windows.Forms.Panel()
        Me.ComnetSocket2 = New ComnetSocket.ComnetSocket()
        Me.rdoNext = New System.Windows.Forms.RadioButton()
        Me.ComnetSocket = New ComnetSocket.ComnetSocket()
        Me.pnlSocketStatus = New System.Windows.Forms.Panel()
        Me.lblNetworkStatus2 = New System.Windows.Forms.Label()
        Me.lblNetworkStatus = New System.Windows.Forms.Label()
        Me.lblBackup = New System.Windows.Forms.Label()
        Me.txtElement = New System.Windows.Forms.TextBox()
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
        Me.timTcpConnect = New System.Windows.Forms.Timer(Me.components)
        Me.timCheckAlive = New System.Windows.Forms.Timer(Me.components)
        Me.timSockIn = New System.Windows.Forms.Timer(Me.components)
        Me.BackgroundWorker = New System.ComponentModel.BackgroundWorker()
        Me.timSockOut = New System.Windows.Forms.Timer(Me.components)
        Me.timTimer = New System.Windows.Forms.Timer(Me.components)
        Me.timCheckAlive2 = New System.Windows.Forms.Timer(Me.components)
        Me.timTcpConnect2 = New System.Windows.Forms.Timer(Me.components)
        Me.OpenFileDialog = New System.Windows.Forms.OpenFileDialog()
        Me.timMem = New System.Windows.Forms.Timer(Me.components)
        Me.pnlPcBase1.SuspendLayout()
        Me.pnlFallInElement.SuspendLayout()
        CType(Me.GcResize, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlSendBase.SuspendLayout()
        Me.pnlAll.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.pnlBottom.SuspendLayout()
        Me.pnlExElem.SuspendLayout()
        Me.pnlSocketStatus.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblRecStart
        '
        Me.lblRecStart.BackColor = System.Drawing.Color.PeachPuff
        Me.lblRecStart.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblRecStart.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRecStart.ForeColor = System.Drawing.Color.Black
        Me.lblRecStart.Location = New System.Drawing.Point(4, 0)
        Me.lblRecStart.Name = "lblRecStart"
        Me.lblRecStart.Size = New System.Drawing.Size(372, 14)
        Me.lblRecStart.TabIndex = 3
        Me.lblRecStart.Text = "Executed Elements"
        Me.lblRecStart.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblTime
        '
        Me.lblTime.BackColor = System.Drawing.Color.Navy
        Me.lblTime.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTime.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTime.ForeColor = System.Drawing.Color.White
        Me.lblTime.Location = New System.Drawing.Point(1184, 1)
        Me.lblTime.Name = "lblTime"
        Me.lblTime.Size = New System.Drawing.Size(68, 24)
        Me.lblTime.TabIndex = 15
        Me.lblTime.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblTime.Visible = False
        '
        'pnlPcBase1
        '
        Me.pnlPcBase1.BackColor = System.Drawing.Color.Navy
        Me.pnlPcBase1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnlPcBase1.Controls.Add(Me.pnlFallInElement)
        Me.pnlPcBase1.Controls.Add(Me.btnCtrlQuarter)
        Me.pnlPcBase1.Controls.Add(Me.btnCtrlAsterisk)
        Me.pnlPcBase1.Controls.Add(Me.btnCtrlVforSpin)
        Me.pnlPcBase1.Controls.Add(Me.btnCtrlAttention)
        Me.pnlPcBase1.Controls.Add(Me.btnCtrlEdge)
        Me.pnlPcBase1.Controls.Add(Me.btnCtrlUnder)
        Me.pnlPcBase1.Controls.Add(Me.btnCtrlDown)
        Me.pnlPcBase1.Controls.Add(Me.btnCtrlReviewCancel)
        Me.pnlPcBase1.Controls.Add(Me.btnCtrlReview)
        Me.pnlPcBase1.Controls.Add(Me.btnCtrlClear)
        Me.pnlPcBase1.Controls.Add(Me.Label30)
        Me.pnlPcBase1.Controls.Add(Me.btnCtrlAllClear)
        Me.pnlPcBase1.Enabled = False
        Me.pnlPcBase1.Location = New System.Drawing.Point(392, 76)
        Me.pnlPcBase1.Name = "pnlPcBase1"
        Me.pnlPcBase1.Size = New System.Drawing.Size(232, 360)
        Me.pnlPcBase1.TabIndex = 18
        '
        'pnlFallInElement
        '
        Me.pnlFallInElement.BackColor = System.Drawing.Color.Blue
        Me.pnlFallInElement.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnlFallInElement.Controls.Add(Me.btnFallInDance0)
        Me.pnlFallInElement.Controls.Add(Me.lblFallInElements)
        Me.pnlFallInElement.Controls.Add(Me.btnFallInDance1)
        Me.pnlFallInElement.Location = New System.Drawing.Point(4, 84)
        Me.pnlFallInElement.Name = "pnlFallInElement"
        Me.pnlFallInElement.Size = New System.Drawing.Size(216, 108)
        Me.pnlFallInElement.TabIndex = 15
        Me.pnlFallInElement.Visible = False
        '
        'btnCtrlQuarter
        '
        Me.btnCtrlQuarter.BackColor = System.Drawing.Color.Silver
        Me.btnCtrlQuarter.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCtrlQuarter.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCtrlQuarter.Location = New System.Drawing.Point(4, 84)
        Me.btnCtrlQuarter.Name = "btnCtrlQuarter"
        Me.btnCtrlQuarter.Size = New System.Drawing.Size(68, 48)
        Me.btnCtrlQuarter.TabIndex = 16
        Me.btnCtrlQuarter.Tag = "quarter"
        Me.btnCtrlQuarter.Text = "'q' Quart"
        Me.btnCtrlQuarter.UseVisualStyleBackColor = False
        '
        'btnFallInDance0
        '
        Me.btnFallInDance0.BackColor = System.Drawing.Color.Yellow
        Me.btnFallInDance0.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnFallInDance0.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnFallInDance0.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFallInDance0.ForeColor = System.Drawing.Color.Black
        Me.btnFallInDance0.Location = New System.Drawing.Point(60, 68)
        Me.btnFallInDance0.Name = "btnFallInDance0"
        Me.btnFallInDance0.Size = New System.Drawing.Size(96, 28)
        Me.btnFallInDance0.TabIndex = 17
        Me.btnFallInDance0.Tag = "c"
        Me.btnFallInDance0.Text = "Clear Fall"
        Me.btnFallInDance0.UseVisualStyleBackColor = False
        '
        'lblFallInElements
        '
        Me.lblFallInElements.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFallInElements.ForeColor = System.Drawing.Color.Yellow
        Me.lblFallInElements.Location = New System.Drawing.Point(8, 4)
        Me.lblFallInElements.Name = "lblFallInElements"
        Me.lblFallInElements.Size = New System.Drawing.Size(196, 24)
        Me.lblFallInElements.TabIndex = 15
        Me.lblFallInElements.Text = "Fall in Element"
        Me.lblFallInElements.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnFallInDance1
        '
        Me.btnFallInDance1.BackColor = System.Drawing.Color.Red
        Me.btnFallInDance1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnFallInDance1.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFallInDance1.ForeColor = System.Drawing.Color.White
        Me.btnFallInDance1.Location = New System.Drawing.Point(40, 31)
        Me.btnFallInDance1.Name = "btnFallInDance1"
        Me.btnFallInDance1.Size = New System.Drawing.Size(137, 31)
        Me.btnFallInDance1.TabIndex = 14
        Me.btnFallInDance1.Tag = "1"
        Me.btnFallInDance1.Text = "Fall"
        Me.btnFallInDance1.UseVisualStyleBackColor = False
        '
        'btnCtrlAsterisk
        '
        Me.btnCtrlAsterisk.BackColor = System.Drawing.Color.Black
        Me.btnCtrlAsterisk.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCtrlAsterisk.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCtrlAsterisk.ForeColor = System.Drawing.Color.White
        Me.btnCtrlAsterisk.Location = New System.Drawing.Point(116, 196)
        Me.btnCtrlAsterisk.Name = "btnCtrlAsterisk"
        Me.btnCtrlAsterisk.Size = New System.Drawing.Size(104, 48)
        Me.btnCtrlAsterisk.TabIndex = 13
        Me.btnCtrlAsterisk.Tag = "asterisk"
        Me.btnCtrlAsterisk.Text = "'*'" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Asterisk"
        Me.btnCtrlAsterisk.UseVisualStyleBackColor = False
        '
        'btnCtrlVforSpin
        '
        Me.btnCtrlVforSpin.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnCtrlVforSpin.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCtrlVforSpin.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCtrlVforSpin.ForeColor = System.Drawing.Color.White
        Me.btnCtrlVforSpin.Location = New System.Drawing.Point(4, 196)
        Me.btnCtrlVforSpin.Name = "btnCtrlVforSpin"
        Me.btnCtrlVforSpin.Size = New System.Drawing.Size(104, 48)
        Me.btnCtrlVforSpin.TabIndex = 12
        Me.btnCtrlVforSpin.Tag = "v"
        Me.btnCtrlVforSpin.Text = "'V'" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "for Spin"
        Me.btnCtrlVforSpin.UseVisualStyleBackColor = False
        '
        'btnCtrlAttention
        '
        Me.btnCtrlAttention.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnCtrlAttention.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCtrlAttention.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCtrlAttention.ForeColor = System.Drawing.Color.White
        Me.btnCtrlAttention.Location = New System.Drawing.Point(116, 140)
        Me.btnCtrlAttention.Name = "btnCtrlAttention"
        Me.btnCtrlAttention.Size = New System.Drawing.Size(104, 48)
        Me.btnCtrlAttention.TabIndex = 11
        Me.btnCtrlAttention.Tag = "attention"
        Me.btnCtrlAttention.Text = "'!'" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Attention"
        Me.btnCtrlAttention.UseVisualStyleBackColor = False
        '
        'btnCtrlEdge
        '
        Me.btnCtrlEdge.BackColor = System.Drawing.Color.Maroon
        Me.btnCtrlEdge.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCtrlEdge.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCtrlEdge.ForeColor = System.Drawing.Color.White
        Me.btnCtrlEdge.Location = New System.Drawing.Point(4, 140)
        Me.btnCtrlEdge.Name = "btnCtrlEdge"
        Me.btnCtrlEdge.Size = New System.Drawing.Size(104, 48)
        Me.btnCtrlEdge.TabIndex = 10
        Me.btnCtrlEdge.Tag = "edge"
        Me.btnCtrlEdge.Text = "'e' Wrong" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Edge" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.btnCtrlEdge.UseVisualStyleBackColor = False
        '
        'btnCtrlUnder
        '
        Me.btnCtrlUnder.BackColor = System.Drawing.Color.Silver
        Me.btnCtrlUnder.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCtrlUnder.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCtrlUnder.Location = New System.Drawing.Point(78, 84)
        Me.btnCtrlUnder.Name = "btnCtrlUnder"
        Me.btnCtrlUnder.Size = New System.Drawing.Size(68, 48)
        Me.btnCtrlUnder.TabIndex = 9
        Me.btnCtrlUnder.Tag = "under"
        Me.btnCtrlUnder.Text = "'<' Under"
        Me.btnCtrlUnder.UseVisualStyleBackColor = False
        '
        'btnCtrlDown
        '
        Me.btnCtrlDown.BackColor = System.Drawing.Color.Silver
        Me.btnCtrlDown.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCtrlDown.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCtrlDown.Location = New System.Drawing.Point(152, 84)
        Me.btnCtrlDown.Name = "btnCtrlDown"
        Me.btnCtrlDown.Size = New System.Drawing.Size(68, 48)
        Me.btnCtrlDown.TabIndex = 8
        Me.btnCtrlDown.Tag = "down"
        Me.btnCtrlDown.Text = "'<<' Down"
        Me.btnCtrlDown.UseVisualStyleBackColor = False
        '
        'btnCtrlReviewCancel
        '
        Me.btnCtrlReviewCancel.BackColor = System.Drawing.Color.Lime
        Me.btnCtrlReviewCancel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCtrlReviewCancel.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCtrlReviewCancel.Location = New System.Drawing.Point(4, 304)
        Me.btnCtrlReviewCancel.Name = "btnCtrlReviewCancel"
        Me.btnCtrlReviewCancel.Size = New System.Drawing.Size(216, 48)
        Me.btnCtrlReviewCancel.TabIndex = 7
        Me.btnCtrlReviewCancel.Tag = "reviewcancel"
        Me.btnCtrlReviewCancel.Text = "Review" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Cancel" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.btnCtrlReviewCancel.UseVisualStyleBackColor = False
        '
        'btnCtrlReview
        '
        Me.btnCtrlReview.BackColor = System.Drawing.Color.Green
        Me.btnCtrlReview.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCtrlReview.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCtrlReview.ForeColor = System.Drawing.Color.White
        Me.btnCtrlReview.Location = New System.Drawing.Point(4, 252)
        Me.btnCtrlReview.Name = "btnCtrlReview"
        Me.btnCtrlReview.Size = New System.Drawing.Size(216, 48)
        Me.btnCtrlReview.TabIndex = 6
        Me.btnCtrlReview.Tag = "review"
        Me.btnCtrlReview.Text = "Review" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Request" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.btnCtrlReview.UseVisualStyleBackColor = False
        '
        'btnCtrlClear
        '
        Me.btnCtrlClear.BackColor = System.Drawing.Color.Yellow
        Me.btnCtrlClear.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCtrlClear.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCtrlClear.Location = New System.Drawing.Point(116, 28)
        Me.btnCtrlClear.Name = "btnCtrlClear"
        Me.btnCtrlClear.Size = New System.Drawing.Size(104, 52)
        Me.btnCtrlClear.TabIndex = 5
        Me.btnCtrlClear.Tag = "clear"
        Me.btnCtrlClear.Text = "Clear 1 Element"
        Me.btnCtrlClear.UseVisualStyleBackColor = False
        '
        'Label30
        '
        Me.Label30.BackColor = System.Drawing.Color.Transparent
        Me.Label30.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label30.Font = New System.Drawing.Font("Verdana", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.White
        Me.Label30.Location = New System.Drawing.Point(4, 4)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(220, 20)
        Me.Label30.TabIndex = 4
        Me.Label30.Text = "Elements Control"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnCtrlAllClear
        '
        Me.btnCtrlAllClear.BackColor = System.Drawing.Color.Red
        Me.btnCtrlAllClear.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCtrlAllClear.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCtrlAllClear.ForeColor = System.Drawing.Color.White
        Me.btnCtrlAllClear.Location = New System.Drawing.Point(4, 28)
        Me.btnCtrlAllClear.Name = "btnCtrlAllClear"
        Me.btnCtrlAllClear.Size = New System.Drawing.Size(104, 52)
        Me.btnCtrlAllClear.TabIndex = 0
        Me.btnCtrlAllClear.Tag = "allclear"
        Me.btnCtrlAllClear.Text = "Clear Line"
        Me.btnCtrlAllClear.UseVisualStyleBackColor = False
        '
        'btnCtrlAuthorized
        '
        Me.btnCtrlAuthorized.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnCtrlAuthorized.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCtrlAuthorized.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCtrlAuthorized.Location = New System.Drawing.Point(392, 440)
        Me.btnCtrlAuthorized.Name = "btnCtrlAuthorized"
        Me.btnCtrlAuthorized.Size = New System.Drawing.Size(232, 52)
        Me.btnCtrlAuthorized.TabIndex = 14
        Me.btnCtrlAuthorized.Tag = "verify"
        Me.btnCtrlAuthorized.Text = "AUTHORIZED"
        Me.btnCtrlAuthorized.UseVisualStyleBackColor = False
        '
        'btnLineInsert
        '
        Me.btnLineInsert.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnLineInsert.Location = New System.Drawing.Point(208, 30)
        Me.btnLineInsert.Name = "btnLineInsert"
        Me.btnLineInsert.Size = New System.Drawing.Size(100, 22)
        Me.btnLineInsert.TabIndex = 0
        Me.btnLineInsert.Tag = "1"
        Me.btnLineInsert.Text = "Insert Line"
        Me.btnLineInsert.UseVisualStyleBackColor = True
        '
        'GcResize
        '
        Me.GcResize.MinimumFactor = 0.3!
        Me.GcResize.Target = Me
        '
        'pnlElements
        '
        Me.pnlElements.BackColor = System.Drawing.Color.Transparent
        Me.pnlElements.Location = New System.Drawing.Point(632, 32)
        Me.pnlElements.Name = "pnlElements"
        Me.pnlElements.Size = New System.Drawing.Size(624, 588)
        Me.pnlElements.TabIndex = 20
        '
        'btnQuit
        '
        Me.btnQuit.BackColor = System.Drawing.Color.Gray
        Me.btnQuit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnQuit.Font = New System.Drawing.Font("メイリオ", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnQuit.Location = New System.Drawing.Point(664, 0)
        Me.btnQuit.Name = "btnQuit"
        Me.btnQuit.Size = New System.Drawing.Size(100, 48)
        Me.btnQuit.TabIndex = 0
        Me.btnQuit.Tag = "5"
        Me.btnQuit.Text = "Quit"
        Me.btnQuit.UseVisualStyleBackColor = False
        '
        'pnlSendBase
        '
        Me.pnlSendBase.BackColor = System.Drawing.Color.Black
        Me.pnlSendBase.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnlSendBase.Controls.Add(Me.btnFallClear)
        Me.pnlSendBase.Controls.Add(Me.btnDedDeductions)
        Me.pnlSendBase.Controls.Add(Me.Label33)
        Me.pnlSendBase.Controls.Add(Me.btnFall)
        Me.pnlSendBase.Controls.Add(Me.btnFallDec)
        Me.pnlSendBase.Controls.Add(Me.lblFallCount)
        Me.pnlSendBase.Controls.Add(Me.Label31)
        Me.pnlSendBase.Location = New System.Drawing.Point(392, 498)
        Me.pnlSendBase.Name = "pnlSendBase"
        Me.pnlSendBase.Size = New System.Drawing.Size(230, 122)
        Me.pnlSendBase.TabIndex = 23
        '
        'btnFallClear
        '
        Me.btnFallClear.BackColor = System.Drawing.Color.Yellow
        Me.btnFallClear.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnFallClear.Font = New System.Drawing.Font("Verdana", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFallClear.Location = New System.Drawing.Point(168, 72)
        Me.btnFallClear.Name = "btnFallClear"
        Me.btnFallClear.Size = New System.Drawing.Size(52, 40)
        Me.btnFallClear.TabIndex = 16
        Me.btnFallClear.Tag = "3"
        Me.btnFallClear.Text = "C"
        Me.btnFallClear.UseVisualStyleBackColor = False
        '
        'btnDedDeductions
        '
        Me.btnDedDeductions.BackColor = System.Drawing.Color.Gray
        Me.btnDedDeductions.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDedDeductions.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDedDeductions.ForeColor = System.Drawing.Color.White
        Me.btnDedDeductions.Location = New System.Drawing.Point(4, 72)
        Me.btnDedDeductions.Name = "btnDedDeductions"
        Me.btnDedDeductions.Size = New System.Drawing.Size(104, 40)
        Me.btnDedDeductions.TabIndex = 11
        Me.btnDedDeductions.Tag = "3"
        Me.btnDedDeductions.Text = "Deductions" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.btnDedDeductions.UseVisualStyleBackColor = False
        '
        'Label33
        '
        Me.Label33.BackColor = System.Drawing.Color.Transparent
        Me.Label33.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label33.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label33.ForeColor = System.Drawing.Color.Yellow
        Me.Label33.Location = New System.Drawing.Point(5, 57)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(103, 16)
        Me.Label33.TabIndex = 15
        Me.Label33.Text = "the number of falls"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnFall
        '
        Me.btnFall.BackColor = System.Drawing.Color.Red
        Me.btnFall.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnFall.Font = New System.Drawing.Font("Verdana", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFall.ForeColor = System.Drawing.Color.White
        Me.btnFall.Location = New System.Drawing.Point(116, 24)
        Me.btnFall.Name = "btnFall"
        Me.btnFall.Size = New System.Drawing.Size(104, 44)
        Me.btnFall.TabIndex = 14
        Me.btnFall.Tag = "3"
        Me.btnFall.Text = "Fall"
        Me.btnFall.UseVisualStyleBackColor = False
        '
        'btnFallDec
        '
        Me.btnFallDec.BackColor = System.Drawing.Color.Goldenrod
        Me.btnFallDec.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnFallDec.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFallDec.Location = New System.Drawing.Point(116, 72)
        Me.btnFallDec.Name = "btnFallDec"
        Me.btnFallDec.Size = New System.Drawing.Size(48, 40)
        Me.btnFallDec.TabIndex = 13
        Me.btnFallDec.Tag = "3"
        Me.btnFallDec.Text = "Dec"
        Me.btnFallDec.UseVisualStyleBackColor = False
        '
        'lblFallCount
        '
        Me.lblFallCount.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblFallCount.Font = New System.Drawing.Font("Verdana", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFallCount.ForeColor = System.Drawing.Color.Yellow
        Me.lblFallCount.Location = New System.Drawing.Point(8, 24)
        Me.lblFallCount.Name = "lblFallCount"
        Me.lblFallCount.Size = New System.Drawing.Size(98, 36)
        Me.lblFallCount.TabIndex = 12
        Me.lblFallCount.Text = "0"
        Me.lblFallCount.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label31
        '
        Me.Label31.BackColor = System.Drawing.Color.Transparent
        Me.Label31.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label31.Font = New System.Drawing.Font("Verdana", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.Color.White
        Me.Label31.Location = New System.Drawing.Point(4, 0)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(220, 20)
        Me.Label31.TabIndex = 5
        Me.Label31.Text = "Deductions" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnStop
        '
        Me.btnStop.BackColor = System.Drawing.Color.Red
        Me.btnStop.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnStop.Font = New System.Drawing.Font("Verdana", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnStop.ForeColor = System.Drawing.Color.White
        Me.btnStop.Location = New System.Drawing.Point(4, 32)
        Me.btnStop.Name = "btnStop"
        Me.btnStop.Size = New System.Drawing.Size(84, 40)
        Me.btnStop.TabIndex = 0
        Me.btnStop.Text = "Stop"
        Me.btnStop.UseVisualStyleBackColor = False
        '
        'pnlAll
        '
        Me.pnlAll.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnlAll.Controls.Add(Me.lblElementNum)
        Me.pnlAll.Controls.Add(Me.btnLineDelete)
        Me.pnlAll.Controls.Add(Me.btnLineInsert)
        Me.pnlAll.Controls.Add(Me.btnCtrlAuthorized)
        Me.pnlAll.Controls.Add(Me.btnVideoInitial)
        Me.pnlAll.Controls.Add(Me.VideoGrabber)
        Me.pnlAll.Controls.Add(Me.lblRecording)
        Me.pnlAll.Controls.Add(Me.Panel3)
        Me.pnlAll.Controls.Add(Me.lbl2ndHalf)
        Me.pnlAll.Controls.Add(Me.pnlBottom)
        Me.pnlAll.Controls.Add(Me.pnlElements)
        Me.pnlAll.Controls.Add(Me.pnlSendBase)
        Me.pnlAll.Controls.Add(Me.pnlExElem)
        Me.pnlAll.Controls.Add(Me.btnStop)
        Me.pnlAll.Controls.Add(Me.pnlPcBase1)
        Me.pnlAll.Controls.Add(Me.pnlSocketStatus)
        Me.pnlAll.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlAll.Location = New System.Drawing.Point(0, 0)
        Me.pnlAll.Name = "pnlAll"
        Me.pnlAll.Size = New System.Drawing.Size(1264, 681)
        Me.pnlAll.TabIndex = 28
        '
        'lblElementNum
        '
        Me.lblElementNum.BackColor = System.Drawing.Color.Blue
        Me.lblElementNum.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblElementNum.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblElementNum.ForeColor = System.Drawing.Color.White
        Me.lblElementNum.Location = New System.Drawing.Point(2, 30)
        Me.lblElementNum.Name = "lblElementNum"
        Me.lblElementNum.Size = New System.Drawing.Size(182, 42)
        Me.lblElementNum.TabIndex = 197
        Me.lblElementNum.Text = "15 Elements" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "2 Reviews"
        Me.lblElementNum.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblElementNum.Visible = False
        '
        'btnLineDelete
        '
        Me.btnLineDelete.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnLineDelete.Location = New System.Drawing.Point(208, 52)
        Me.btnLineDelete.Name = "btnLineDelete"
        Me.btnLineDelete.Size = New System.Drawing.Size(100, 22)
        Me.btnLineDelete.TabIndex = 31
        Me.btnLineDelete.Tag = "1"
        Me.btnLineDelete.Text = "Delete Line"
        Me.btnLineDelete.UseVisualStyleBackColor = True
        '
        'btnVideoInitial
        '
        Me.btnVideoInitial.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.btnVideoInitial.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Red
        Me.btnVideoInitial.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnVideoInitial.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnVideoInitial.ForeColor = System.Drawing.Color.White
        Me.btnVideoInitial.Location = New System.Drawing.Point(188, 31)
        Me.btnVideoInitial.Name = "btnVideoInitial"
        Me.btnVideoInitial.Size = New System.Drawing.Size(28, 43)
        Me.btnVideoInitial.TabIndex = 196
        Me.btnVideoInitial.Text = "VI"
        Me.btnVideoInitial.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnVideoInitial.UseVisualStyleBackColor = True
        Me.btnVideoInitial.Visible = False
        '
        'VideoGrabber
        '
        Me.VideoGrabber.AdjustOverlayAspectRatio = True
        Me.VideoGrabber.AdjustPixelAspectRatio = True
        Me.VideoGrabber.Aero = VidGrab.TAero.ae_Default
        Me.VideoGrabber.AnalogVideoStandard = -1
        Me.VideoGrabber.ApplicationPriority = VidGrab.TApplicationPriority.ap_default
        Me.VideoGrabber.ASFAudioBitRate = -1
        Me.VideoGrabber.ASFAudioChannels = -1
        Me.VideoGrabber.ASFBufferWindow = -1
        Me.VideoGrabber.ASFDeinterlaceMode = VidGrab.TASFDeinterlaceMode.adm_NotInterlaced
        Me.VideoGrabber.ASFDirectStreamingKeepClientsConnected = False
        Me.VideoGrabber.ASFFixedFrameRate = True
        Me.VideoGrabber.ASFMediaServerPublishingPoint = ""
        Me.VideoGrabber.ASFMediaServerRemovePublishingPointAfterDisconnect = False
        Me.VideoGrabber.ASFMediaServerTemplatePublishingPoint = ""
        Me.VideoGrabber.ASFNetworkMaxUsers = 5
        Me.VideoGrabber.ASFNetworkPort = 0
        Me.VideoGrabber.ASFProfile = -1
        Me.VideoGrabber.ASFProfileFromCustomFile = ""
        Me.VideoGrabber.ASFProfileVersion = VidGrab.TASFProfileVersion.apv_ProfileVersion_8
        Me.VideoGrabber.ASFVideoBitRate = -1
        Me.VideoGrabber.ASFVideoFrameRate = 0R
        Me.VideoGrabber.ASFVideoHeight = -1
        Me.VideoGrabber.ASFVideoMaxKeyFrameSpacing = -1
        Me.VideoGrabber.ASFVideoQuality = 80
        Me.VideoGrabber.ASFVideoWidth = -1
        Me.VideoGrabber.AspectRatioToUse = -1.0R
        Me.VideoGrabber.AssociateAudioAndVideoDevices = False
        Me.VideoGrabber.AudioBalance = 0
        Me.VideoGrabber.AudioChannelRenderMode = VidGrab.TAudioChannelRenderMode.acrm_Normal
        Me.VideoGrabber.AudioCompressor = 0
        Me.VideoGrabber.AudioDevice = -1
        Me.VideoGrabber.AudioDeviceRendering = False
        Me.VideoGrabber.AudioFormat = VidGrab.TAudioFormat.af_default
        Me.VideoGrabber.AudioInput = -1
        Me.VideoGrabber.AudioInputBalance = 0
        Me.VideoGrabber.AudioInputLevel = 65535
        Me.VideoGrabber.AudioInputMono = False
        Me.VideoGrabber.AudioPeakEvent = False
        Me.VideoGrabber.AudioRecording = False
        Me.VideoGrabber.AudioRenderer = -1
        Me.VideoGrabber.AudioSource = VidGrab.TAudioSource.as_Default
        Me.VideoGrabber.AudioStreamNumber = -1
        Me.VideoGrabber.AudioSyncAdjustment = 0
        Me.VideoGrabber.AudioSyncAdjustmentEnabled = False
        Me.VideoGrabber.AudioVolume = 32767
        Me.VideoGrabber.AutoConnectRelatedPins = True
        Me.VideoGrabber.AutoFileName = VidGrab.TAutoFileName.fn_Sequential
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
        Me.VideoGrabber.BackgroundColor = CType(0, Long)
        Me.VideoGrabber.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.VideoGrabber.BufferCount = -1
        Me.VideoGrabber.BurstCount = 3
        Me.VideoGrabber.BurstInterval = 0
        Me.VideoGrabber.BurstMode = False
        Me.VideoGrabber.BurstType = VidGrab.TFrameCaptureDest.fc_TBitmap
        Me.VideoGrabber.BusyCursor = VidGrab.TCursors.cr_HourGlass
        Me.VideoGrabber.CameraControlSettings = True
        Me.VideoGrabber.CaptureFileExt = ""
        Me.VideoGrabber.ColorKey = CType(1048592, Long)
        Me.VideoGrabber.ColorKeyEnabled = False
        Me.VideoGrabber.CompressionMode = VidGrab.TCompressionMode.cm_NoCompression
        Me.VideoGrabber.CompressionType = VidGrab.TCompressionType.ct_Video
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
        Me.VideoGrabber.Display_AspectRatio = VidGrab.TAspectRatio.ar_PanScan
        Me.VideoGrabber.Display_AutoSize = False
        Me.VideoGrabber.Display_Embedded = True
        Me.VideoGrabber.Display_Embedded_FitParent = False
        Me.VideoGrabber.Display_FullScreen = False
        Me.VideoGrabber.Display_Height = 90
        Me.VideoGrabber.Display_Left = 10
        Me.VideoGrabber.Display_Monitor = 0
        Me.VideoGrabber.Display_MouseMovesWindow = True
        Me.VideoGrabber.Display_PanScanRatio = 0
        Me.VideoGrabber.Display_StayOnTop = False
        Me.VideoGrabber.Display_Top = 10
        Me.VideoGrabber.Display_TransparentColorEnabled = False
        Me.VideoGrabber.Display_TransparentColorValue = 255
        Me.VideoGrabber.Display_VideoPortEnabled = True
        Me.VideoGrabber.Display_Visible = True
        Me.VideoGrabber.Display_Width = 160
        Me.VideoGrabber.DoubleBuffered = False
        Me.VideoGrabber.DroppedFramesPollingInterval = -1
        Me.VideoGrabber.DualDisplay_Active = False
        Me.VideoGrabber.DualDisplay_AlphaBlendEnabled = False
        Me.VideoGrabber.DualDisplay_AlphaBlendValue = 180
        Me.VideoGrabber.DualDisplay_AspectRatio = VidGrab.TAspectRatio.ar_Stretch
        Me.VideoGrabber.DualDisplay_AutoSize = False
        Me.VideoGrabber.DualDisplay_Embedded = False
        Me.VideoGrabber.DualDisplay_Embedded_FitParent = False
        Me.VideoGrabber.DualDisplay_FullScreen = False
        Me.VideoGrabber.DualDisplay_Height = 240
        Me.VideoGrabber.DualDisplay_Left = 20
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
        Me.VideoGrabber.DVEncoder_VideoFormat = VidGrab.TDVVideoFormat.dvf_DVSD
        Me.VideoGrabber.DVEncoder_VideoResolution = VidGrab.TDVSize.dv_Full
        Me.VideoGrabber.DVEncoder_VideoStandard = VidGrab.TDVVideoStandard.dvs_Default
        Me.VideoGrabber.DVRecordingInNativeFormatSeparatesStreams = False
        Me.VideoGrabber.DVReduceFrameRate = False
        Me.VideoGrabber.DVRgb219 = False
        Me.VideoGrabber.DVTimeCodeEnabled = True
        Me.VideoGrabber.EventNotificationSynchrone = True
        Me.VideoGrabber.ExtraDLLPath = ""
        Me.VideoGrabber.FixFlickerOrBlackCapture = False
        Me.VideoGrabber.FrameCaptureHeight = -1
        Me.VideoGrabber.FrameCaptureWidth = -1
        Me.VideoGrabber.FrameCaptureWithoutOverlay = False
        Me.VideoGrabber.FrameCaptureZoomSize = 100
        Me.VideoGrabber.FrameGrabber = VidGrab.TFrameGrabber.fg_BothStreams
        Me.VideoGrabber.FrameGrabberRGBFormat = VidGrab.TFrameGrabberRGBFormat.fgf_Default
        Me.VideoGrabber.FrameNumberStartsFromZero = False
        Me.VideoGrabber.FrameRate = 0R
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
        Me.VideoGrabber.ImageOverlay_VideoAlignment = VidGrab.TVideoAlignment.oa_LeftTop
        Me.VideoGrabber.ImageOverlay_Width = -1
        Me.VideoGrabber.ImageOverlayEnabled = False
        Me.VideoGrabber.ImageOverlaySelector = 0
        Me.VideoGrabber.IPCameraURL = ""
        Me.VideoGrabber.JPEGPerformance = VidGrab.TJPEGPerformance.jpBestQuality
        Me.VideoGrabber.JPEGProgressiveDisplay = False
        Me.VideoGrabber.JPEGQuality = 100
        Me.VideoGrabber.LicenseString = "N/A"
        Me.VideoGrabber.Location = New System.Drawing.Point(108, 32)
        Me.VideoGrabber.LogoDisplayed = False
        Me.VideoGrabber.LogoLayout = VidGrab.TLogoLayout.lg_Stretched
        Me.VideoGrabber.Margin = New System.Windows.Forms.Padding(10, 4, 10, 4)
        Me.VideoGrabber.MixAudioSamples_CurrentSourceLevel = 100
        Me.VideoGrabber.MixAudioSamples_ExternalSourceLevel = 100
        Me.VideoGrabber.Mixer_MosaicColumns = 1
        Me.VideoGrabber.Mixer_MosaicLines = 1
        Me.VideoGrabber.MotionDetector_CompareBlue = True
        Me.VideoGrabber.MotionDetector_CompareGreen = True
        Me.VideoGrabber.MotionDetector_CompareRed = True
        Me.VideoGrabber.MotionDetector_Enabled = False
        Me.VideoGrabber.MotionDetector_GreyScale = False
        Me.VideoGrabber.MotionDetector_Grid = "5555555555 5555555555 5555555555 5555555555 5555555555 5555555555 5555555555 5555555" &
    "555 5555555555 5555555555"
        Me.VideoGrabber.MotionDetector_MaxDetectionsPerSecond = 0.0R
        Me.VideoGrabber.MotionDetector_ReduceCPULoad = 1
        Me.VideoGrabber.MotionDetector_ReduceVideoNoise = False
        Me.VideoGrabber.MotionDetector_Triggered = False
        Me.VideoGrabber.MouseWheelEventEnabled = True
        Me.VideoGrabber.MpegStreamType = VidGrab.TMpegStreamType.mpst_Default
        Me.VideoGrabber.MultiplexedInputEmulation = True
        Me.VideoGrabber.MultiplexedRole = VidGrab.TMultiplexedRole.mr_NotMultiplexed
        Me.VideoGrabber.MultiplexedStabilizationDelay = 100
        Me.VideoGrabber.MultiplexedSwitchDelay = 0
        Me.VideoGrabber.Multiplexer = -1
        Me.VideoGrabber.MuteAudioRendering = False
        Me.VideoGrabber.Name = "VideoGrabber"
        Me.VideoGrabber.NDIBandwidthType = VidGrab.TNDIBandwidthType.nbt_Highest
        Me.VideoGrabber.NDIGroups = ""
        Me.VideoGrabber.NDIName = "DATASTEAD_UNNAMED_SOURCE"
        Me.VideoGrabber.NDIReceiveTimeoutMs = 5000
        Me.VideoGrabber.NetworkStreaming = VidGrab.TNetworkStreaming.ns_Disabled
        Me.VideoGrabber.NetworkStreamingType = VidGrab.TNetworkStreamingType.nst_AudioVideoStreaming
        Me.VideoGrabber.NormalCursor = VidGrab.TCursors.cr_Default
        Me.VideoGrabber.NotificationMethod = VidGrab.TNotificationMethod.nm_Thread
        Me.VideoGrabber.NotificationPriority = VidGrab.TThreadPriority.tpNormal
        Me.VideoGrabber.NotificationSleepTime = -1
        Me.VideoGrabber.OnFrameBitmapEventSynchrone = False
        Me.VideoGrabber.OpenURLAsync = True
        Me.VideoGrabber.OverlayAfterTransform = False
        Me.VideoGrabber.OwnerObject = Nothing
        Me.VideoGrabber.PlayerAudioRendering = True
        Me.VideoGrabber.PlayerDuration = CType(1, Long)
        Me.VideoGrabber.PlayerDVSize = VidGrab.TDVSize.dv_Full
        Me.VideoGrabber.PlayerFastSeekSpeedRatio = 4
        Me.VideoGrabber.PlayerFileName = ""
        Me.VideoGrabber.PlayerForcedCodec = ""
        Me.VideoGrabber.PlayerFramePosition = CType(1, Long)
        Me.VideoGrabber.PlayerHwAccel = VidGrab.THwAccel.hw_None
        Me.VideoGrabber.PlayerRefreshPausedDisplay = False
        Me.VideoGrabber.PlayerRefreshPausedDisplayFrameRate = 0R
        Me.VideoGrabber.PlayerSpeedRatio = 1.0R
        Me.VideoGrabber.PlayerTimePosition = CType(0, Long)
        Me.VideoGrabber.PlayerTrackBarSynchrone = False
        Me.VideoGrabber.PlaylistIndex = 0
        Me.VideoGrabber.PreallocCapFileCopiedAfterRecording = True
        Me.VideoGrabber.PreallocCapFileEnabled = False
        Me.VideoGrabber.PreallocCapFileName = ""
        Me.VideoGrabber.PreallocCapFileSizeInMB = 100
        Me.VideoGrabber.PreviewZoomSize = 100
        Me.VideoGrabber.QuickDeviceInitialization = False
        Me.VideoGrabber.RawAudioSampleCapture = False
        Me.VideoGrabber.RawCaptureAsyncEvent = True
        Me.VideoGrabber.RawSampleCaptureLocation = VidGrab.TRawSampleCaptureLocation.rl_SourceFormat
        Me.VideoGrabber.RawVideoSampleCapture = False
        Me.VideoGrabber.RecordingAudioBitRate = -1
        Me.VideoGrabber.RecordingBacktimedFramesCount = 0
        Me.VideoGrabber.RecordingCanPause = False
        Me.VideoGrabber.RecordingFileName = ""
        Me.VideoGrabber.RecordingInNativeFormat = True
        Me.VideoGrabber.RecordingMethod = VidGrab.TRecordingMethod.rm_AVI
        Me.VideoGrabber.RecordingOnMotion_Enabled = False
        Me.VideoGrabber.RecordingOnMotion_MotionThreshold = 0R
        Me.VideoGrabber.RecordingOnMotion_NoMotionPauseDelayMs = 5000
        Me.VideoGrabber.RecordingPauseCreatesNewFile = False
        Me.VideoGrabber.RecordingSize = VidGrab.TRecordingSize.rs_Default
        Me.VideoGrabber.RecordingTimer = VidGrab.TRecordingTimer.rt_Disabled
        Me.VideoGrabber.RecordingTimerInterval = 0
        Me.VideoGrabber.RecordingVideoBitRate = -1
        Me.VideoGrabber.Reencoding_IncludeAudioStream = True
        Me.VideoGrabber.Reencoding_IncludeVideoStream = True
        Me.VideoGrabber.Reencoding_Method = VidGrab.TRecordingMethod.rm_ASF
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
        Me.VideoGrabber.SendToDV_DeviceIndex = -1
        Me.VideoGrabber.Size = New System.Drawing.Size(68, 41)
        Me.VideoGrabber.SpeakerBalance = 0
        Me.VideoGrabber.SpeakerControl = False
        Me.VideoGrabber.SpeakerVolume = 65535
        Me.VideoGrabber.StoragePath = "C:\WINDOWS\System32"
        Me.VideoGrabber.StoreDeviceSettingsInRegistry = True
        Me.VideoGrabber.StreamInterface_Format = "mpegts"
        Me.VideoGrabber.StreamInterface_FrameRate = 0.0R
        Me.VideoGrabber.StreamInterface_IsRealTime = True
        Me.VideoGrabber.SyncCommands = True
        Me.VideoGrabber.SynchronizationRole = VidGrab.TSynchronizationRole.sr_Master
        Me.VideoGrabber.Synchronized = False
        Me.VideoGrabber.SyncPreview = VidGrab.TSyncPreview.sp_Auto
        Me.VideoGrabber.TabIndex = 194
        Me.VideoGrabber.TextOverlay_Align = VidGrab.TTextOverlayAlign.tf_Left
        Me.VideoGrabber.TextOverlay_AlphaBlend = False
        Me.VideoGrabber.TextOverlay_AlphaBlendValue = 180
        Me.VideoGrabber.TextOverlay_BkColor = 16777215
        Me.VideoGrabber.TextOverlay_Enabled = False
        Me.VideoGrabber.TextOverlay_FontColor = CType(16776960, Long)
        Me.VideoGrabber.TextOverlay_FontSize = 12
        Me.VideoGrabber.TextOverlay_GradientColor = CType(8388608, Long)
        Me.VideoGrabber.TextOverlay_GradientMode = VidGrab.TTextOverlayGradientMode.gm_Disabled
        Me.VideoGrabber.TextOverlay_HighResFont = True
        Me.VideoGrabber.TextOverlay_Left = 0
        Me.VideoGrabber.TextOverlay_Orientation = VidGrab.TTextOrientation.to_Horizontal
        Me.VideoGrabber.TextOverlay_Right = -1
        Me.VideoGrabber.TextOverlay_Scrolling = False
        Me.VideoGrabber.TextOverlay_ScrollingSpeed = 1
        Me.VideoGrabber.TextOverlay_Selector = 0
        Me.VideoGrabber.TextOverlay_Shadow = True
        Me.VideoGrabber.TextOverlay_ShadowColor = CType(0, Long)
        Me.VideoGrabber.TextOverlay_ShadowDirection = VidGrab.TCardinalDirection.cd_NorthWest
        Me.VideoGrabber.TextOverlay_String = resources.GetString("VideoGrabber.TextOverlay_String")
        Me.VideoGrabber.TextOverlay_TargetDisplay = -1
        Me.VideoGrabber.TextOverlay_Top = 0
        Me.VideoGrabber.TextOverlay_Transparent = True
        Me.VideoGrabber.TextOverlay_VideoAlignment = VidGrab.TVideoAlignment.oa_LeftTop
        Me.VideoGrabber.ThirdPartyDeinterlacer = ""
        Me.VideoGrabber.TranslateMouseCoordinates = True
        Me.VideoGrabber.TunerFrequency = -1
        Me.VideoGrabber.TunerMode = VidGrab.TTunerMode.tm_TVTuner
        Me.VideoGrabber.TVChannel = 0
        Me.VideoGrabber.TVCountryCode = 0
        Me.VideoGrabber.TVTunerInputType = VidGrab.TTunerInputType.TunerInputCable
        Me.VideoGrabber.TVUseFrequencyOverrides = False
        Me.VideoGrabber.UseClock = True
        Me.VideoGrabber.VCRHorizontalLocking = False
        Me.VideoGrabber.Version = "v11.2.1.10 (build 3882.200530) - Copyright (c)2020 Datastead"
        Me.VideoGrabber.VideoCompression_DataRate = -1
        Me.VideoGrabber.VideoCompression_KeyFrameRate = 15
        Me.VideoGrabber.VideoCompression_PFramesPerKeyFrame = 0
        Me.VideoGrabber.VideoCompression_Quality = 1.0R
        Me.VideoGrabber.VideoCompression_WindowSize = -1
        Me.VideoGrabber.VideoCompressor = 0
        Me.VideoGrabber.VideoControlSettings = True
        Me.VideoGrabber.VideoCursor = VidGrab.TCursors.cr_Default
        Me.VideoGrabber.VideoDelay = CType(0, Long)
        Me.VideoGrabber.VideoDevice = -1
        Me.VideoGrabber.VideoFormat = -1
        Me.VideoGrabber.VideoFromImages_BitmapsSortedBy = VidGrab.TFileSort.fs_TimeStamp
        Me.VideoGrabber.VideoFromImages_RepeatIndefinitely = False
        Me.VideoGrabber.VideoFromImages_SourceDirectory = "C:\WINDOWS\System32"
        Me.VideoGrabber.VideoFromImages_TemporaryFile = "SetOfBitmaps01.dat"
        Me.VideoGrabber.VideoInput = -1
        Me.VideoGrabber.VideoProcessing_Brightness = 0
        Me.VideoGrabber.VideoProcessing_Contrast = 0
        Me.VideoGrabber.VideoProcessing_Deinterlacing = VidGrab.TVideoDeinterlacing.di_Disabled
        Me.VideoGrabber.VideoProcessing_FlipHorizontal = False
        Me.VideoGrabber.VideoProcessing_FlipVertical = False
        Me.VideoGrabber.VideoProcessing_GrayScale = False
        Me.VideoGrabber.VideoProcessing_Hue = 0
        Me.VideoGrabber.VideoProcessing_InvertColors = False
        Me.VideoGrabber.VideoProcessing_Pixellization = 1
        Me.VideoGrabber.VideoProcessing_Rotation = VidGrab.TVideoRotation.rt_0_deg
        Me.VideoGrabber.VideoProcessing_RotationCustomAngle = 45.5R
        Me.VideoGrabber.VideoProcessing_Saturation = 0
        Me.VideoGrabber.VideoQualitySettings = True
        Me.VideoGrabber.VideoRenderer = VidGrab.TVideoRenderer.vr_AutoSelect
        Me.VideoGrabber.VideoRendererExternal = VidGrab.TVideoRendererExternal.vre_None
        Me.VideoGrabber.VideoRendererExternalIndex = -1
        Me.VideoGrabber.VideoRendererPriority = VidGrab.TVideoRendererPriority.vrp_Quality
        Me.VideoGrabber.VideoSize = -1
        Me.VideoGrabber.VideoSource = VidGrab.TVideoSource.vs_VideoCaptureDevice
        Me.VideoGrabber.VideoSource_FileOrURL = ""
        Me.VideoGrabber.VideoSource_FileOrURL_StartTime = -1
        Me.VideoGrabber.VideoSource_FileOrURL_StopTime = -1
        Me.VideoGrabber.VideoStreamNumber = -1
        Me.VideoGrabber.VideoSubtype = -1
        Me.VideoGrabber.VideoVisibleWhenStopped = False
        Me.VideoGrabber.VirtualAudioStreamControl = -1
        Me.VideoGrabber.VirtualVideoStreamControl = -1
        Me.VideoGrabber.VuMeter = VidGrab.TVuMeter.vu_Disabled
        Me.VideoGrabber.WebcamStillCaptureButton = VidGrab.TWebcamStillCaptureButton.wb_Disabled
        Me.VideoGrabber.ZoomCoeff = 1000
        Me.VideoGrabber.ZoomXCenter = 0
        Me.VideoGrabber.ZoomYCenter = 0
        '
        'lblRecording
        '
        Me.lblRecording.BackColor = System.Drawing.Color.Red
        Me.lblRecording.Location = New System.Drawing.Point(100, 32)
        Me.lblRecording.Name = "lblRecording"
        Me.lblRecording.Size = New System.Drawing.Size(83, 40)
        Me.lblRecording.TabIndex = 195
        Me.lblRecording.Visible = False
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel3.Controls.Add(Me.Label36)
        Me.Panel3.Controls.Add(Me.Label37)
        Me.Panel3.Controls.Add(Me.Label35)
        Me.Panel3.Controls.Add(Me.Label28)
        Me.Panel3.Controls.Add(Me.lblLegend)
        Me.Panel3.Location = New System.Drawing.Point(312, 32)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(224, 40)
        Me.Panel3.TabIndex = 33
        '
        'Label36
        '
        Me.Label36.BackColor = System.Drawing.Color.Yellow
        Me.Label36.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label36.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label36.Font = New System.Drawing.Font("游ゴシック", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label36.ForeColor = System.Drawing.Color.Black
        Me.Label36.Location = New System.Drawing.Point(76, 19)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(68, 16)
        Me.Label36.TabIndex = 26
        Me.Label36.Text = "Hurry Up"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label37
        '
        Me.Label37.BackColor = System.Drawing.Color.Lime
        Me.Label37.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label37.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label37.Font = New System.Drawing.Font("游ゴシック", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label37.ForeColor = System.Drawing.Color.Black
        Me.Label37.Location = New System.Drawing.Point(76, 1)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(68, 16)
        Me.Label37.TabIndex = 25
        Me.Label37.Text = "Connected"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label35
        '
        Me.Label35.BackColor = System.Drawing.Color.Red
        Me.Label35.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label35.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label35.Font = New System.Drawing.Font("游ゴシック", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label35.ForeColor = System.Drawing.Color.White
        Me.Label35.Location = New System.Drawing.Point(148, 19)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(68, 16)
        Me.Label35.TabIndex = 24
        Me.Label35.Text = "Help"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label28
        '
        Me.Label28.BackColor = System.Drawing.Color.Blue
        Me.Label28.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label28.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label28.Font = New System.Drawing.Font("游ゴシック", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.White
        Me.Label28.Location = New System.Drawing.Point(148, 1)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(68, 16)
        Me.Label28.TabIndex = 23
        Me.Label28.Text = "Sent"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblLegend
        '
        Me.lblLegend.BackColor = System.Drawing.Color.Transparent
        Me.lblLegend.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblLegend.Font = New System.Drawing.Font("游ゴシック", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblLegend.ForeColor = System.Drawing.Color.Yellow
        Me.lblLegend.Location = New System.Drawing.Point(4, 4)
        Me.lblLegend.Name = "lblLegend"
        Me.lblLegend.Size = New System.Drawing.Size(64, 16)
        Me.lblLegend.TabIndex = 22
        Me.lblLegend.Text = "Legends"
        Me.lblLegend.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl2ndHalf
        '
        Me.lbl2ndHalf.BackColor = System.Drawing.Color.Gray
        Me.lbl2ndHalf.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl2ndHalf.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl2ndHalf.ForeColor = System.Drawing.Color.White
        Me.lbl2ndHalf.Location = New System.Drawing.Point(544, 32)
        Me.lbl2ndHalf.Name = "lbl2ndHalf"
        Me.lbl2ndHalf.Size = New System.Drawing.Size(78, 40)
        Me.lbl2ndHalf.TabIndex = 32
        Me.lbl2ndHalf.Text = "2nd Half" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "from No.5"
        Me.lbl2ndHalf.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnlBottom
        '
        Me.pnlBottom.BackColor = System.Drawing.Color.SteelBlue
        Me.pnlBottom.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlBottom.Controls.Add(Me.lblTimer)
        Me.pnlBottom.Controls.Add(Me.lblATimer)
        Me.pnlBottom.Controls.Add(Me.lblJTimer)
        Me.pnlBottom.Controls.Add(Me.Label5)
        Me.pnlBottom.Controls.Add(Me.Label4)
        Me.pnlBottom.Controls.Add(Me.Label2)
        Me.pnlBottom.Controls.Add(Me.btnNext1)
        Me.pnlBottom.Controls.Add(Me.btnQuit)
        Me.pnlBottom.Controls.Add(Me.btnNext)
        Me.pnlBottom.Controls.Add(Me.btnVideo)
        Me.pnlBottom.Controls.Add(Me.btnVideo1)
        Me.pnlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlBottom.Location = New System.Drawing.Point(0, 624)
        Me.pnlBottom.Name = "pnlBottom"
        Me.pnlBottom.Size = New System.Drawing.Size(1260, 53)
        Me.pnlBottom.TabIndex = 30
        '
        'lblTimer
        '
        Me.lblTimer.BackColor = System.Drawing.Color.SpringGreen
        Me.lblTimer.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTimer.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblTimer.Font = New System.Drawing.Font("游ゴシック", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblTimer.ForeColor = System.Drawing.Color.Black
        Me.lblTimer.Location = New System.Drawing.Point(604, 0)
        Me.lblTimer.Name = "lblTimer"
        Me.lblTimer.Size = New System.Drawing.Size(56, 16)
        Me.lblTimer.TabIndex = 21
        Me.lblTimer.Text = "00:00"
        Me.lblTimer.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblATimer
        '
        Me.lblATimer.BackColor = System.Drawing.Color.Yellow
        Me.lblATimer.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblATimer.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblATimer.Font = New System.Drawing.Font("游ゴシック", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblATimer.ForeColor = System.Drawing.Color.Black
        Me.lblATimer.Location = New System.Drawing.Point(604, 16)
        Me.lblATimer.Name = "lblATimer"
        Me.lblATimer.Size = New System.Drawing.Size(56, 16)
        Me.lblATimer.TabIndex = 20
        Me.lblATimer.Text = "00:00"
        Me.lblATimer.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblJTimer
        '
        Me.lblJTimer.BackColor = System.Drawing.Color.Cyan
        Me.lblJTimer.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblJTimer.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblJTimer.Font = New System.Drawing.Font("游ゴシック", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblJTimer.ForeColor = System.Drawing.Color.Black
        Me.lblJTimer.Location = New System.Drawing.Point(604, 32)
        Me.lblJTimer.Name = "lblJTimer"
        Me.lblJTimer.Size = New System.Drawing.Size(56, 16)
        Me.lblJTimer.TabIndex = 19
        Me.lblJTimer.Text = "00:00"
        Me.lblJTimer.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.SpringGreen
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label5.Font = New System.Drawing.Font("游ゴシック", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(500, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(104, 16)
        Me.Label5.TabIndex = 18
        Me.Label5.Text = "Skating Time"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Yellow
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label4.Font = New System.Drawing.Font("游ゴシック", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(500, 16)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(104, 16)
        Me.Label4.TabIndex = 17
        Me.Label4.Text = "Authorizing Time"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Cyan
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label2.Font = New System.Drawing.Font("游ゴシック", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(500, 32)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(104, 16)
        Me.Label2.TabIndex = 16
        Me.Label2.Text = "Judging Time"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnNext1
        '
        Me.btnNext1.BackColor = System.Drawing.Color.Blue
        Me.btnNext1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnNext1.Font = New System.Drawing.Font("Verdana", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNext1.ForeColor = System.Drawing.Color.White
        Me.btnNext1.Location = New System.Drawing.Point(768, 0)
        Me.btnNext1.Name = "btnNext1"
        Me.btnNext1.Size = New System.Drawing.Size(388, 48)
        Me.btnNext1.TabIndex = 2
        Me.btnNext1.Tag = "1"
        Me.btnNext1.Text = "Next : 01"
        Me.btnNext1.UseVisualStyleBackColor = False
        '
        'btnNext
        '
        Me.btnNext.BackColor = System.Drawing.Color.Blue
        Me.btnNext.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnNext.Font = New System.Drawing.Font("Verdana", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNext.ForeColor = System.Drawing.Color.White
        Me.btnNext.Location = New System.Drawing.Point(100, 0)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Size = New System.Drawing.Size(396, 48)
        Me.btnNext.TabIndex = 1
        Me.btnNext.Tag = "1"
        Me.btnNext.Text = "Next : 01"
        Me.btnNext.UseVisualStyleBackColor = False
        '
        'btnVideo
        '
        Me.btnVideo.BackColor = System.Drawing.Color.Lime
        Me.btnVideo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnVideo.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnVideo.Location = New System.Drawing.Point(0, 0)
        Me.btnVideo.Name = "btnVideo"
        Me.btnVideo.Size = New System.Drawing.Size(96, 48)
        Me.btnVideo.TabIndex = 22
        Me.btnVideo.Tag = "3"
        Me.btnVideo.Text = "Video:01"
        Me.btnVideo.UseVisualStyleBackColor = False
        '
        'btnVideo1
        '
        Me.btnVideo1.BackColor = System.Drawing.Color.Lime
        Me.btnVideo1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnVideo1.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnVideo1.Location = New System.Drawing.Point(1160, 0)
        Me.btnVideo1.Name = "btnVideo1"
        Me.btnVideo1.Size = New System.Drawing.Size(96, 48)
        Me.btnVideo1.TabIndex = 23
        Me.btnVideo1.Tag = "3"
        Me.btnVideo1.Text = "Video:01"
        Me.btnVideo1.UseVisualStyleBackColor = False
        '
        'pnlExElem
        '
        Me.pnlExElem.BackColor = System.Drawing.Color.SandyBrown
        Me.pnlExElem.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnlExElem.Controls.Add(Me.ComnetSocket2)
        Me.pnlExElem.Controls.Add(Me.rdoNext)
        Me.pnlExElem.Controls.Add(Me.ComnetSocket)
        Me.pnlExElem.Controls.Add(Me.lblRecStart)
        Me.pnlExElem.Location = New System.Drawing.Point(4, 76)
        Me.pnlExElem.Name = "pnlExElem"
        Me.pnlExElem.Size = New System.Drawing.Size(384, 544)
        Me.pnlExElem.TabIndex = 29
        '
        'ComnetSocket2
        '
        Me.ComnetSocket2.BindIP = Nothing
        Me.ComnetSocket2.LocalPort = 0
        Me.ComnetSocket2.Location = New System.Drawing.Point(280, 48)
        Me.ComnetSocket2.Name = "ComnetSocket2"
        Me.ComnetSocket2.RecvBuffSize = 8192
        Me.ComnetSocket2.RemoteIP = Nothing
        Me.ComnetSocket2.RemotePort = 0
        Me.ComnetSocket2.SendBuffSize = 8192
        Me.ComnetSocket2.Size = New System.Drawing.Size(66, 86)
        Me.ComnetSocket2.TabIndex = 36
        Me.ComnetSocket2.Visible = False
        '
        'rdoNext
        '
        Me.rdoNext.AutoSize = True
        Me.rdoNext.Location = New System.Drawing.Point(88, 432)
        Me.rdoNext.Name = "rdoNext"
        Me.rdoNext.Size = New System.Drawing.Size(92, 16)
        Me.rdoNext.TabIndex = 35
        Me.rdoNext.TabStop = True
        Me.rdoNext.Text = "RadioButton1"
        Me.rdoNext.UseVisualStyleBackColor = True
        Me.rdoNext.Visible = False
        '
        'ComnetSocket
        '
        Me.ComnetSocket.BindIP = Nothing
        Me.ComnetSocket.LocalPort = 0
        Me.ComnetSocket.Location = New System.Drawing.Point(206, 50)
        Me.ComnetSocket.Name = "ComnetSocket"
        Me.ComnetSocket.RecvBuffSize = 8192
        Me.ComnetSocket.RemoteIP = Nothing
        Me.ComnetSocket.RemotePort = 0
        Me.ComnetSocket.SendBuffSize = 8192
        Me.ComnetSocket.Size = New System.Drawing.Size(66, 86)
        Me.ComnetSocket.TabIndex = 34
        Me.ComnetSocket.Visible = False
        '
        'pnlSocketStatus
        '
        Me.pnlSocketStatus.BackColor = System.Drawing.Color.SteelBlue
        Me.pnlSocketStatus.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlSocketStatus.Controls.Add(Me.lblNetworkStatus2)
        Me.pnlSocketStatus.Controls.Add(Me.lblNetworkStatus)
        Me.pnlSocketStatus.Controls.Add(Me.lblBackup)
        Me.pnlSocketStatus.Controls.Add(Me.txtElement)
        Me.pnlSocketStatus.Controls.Add(Me.lblStatus12)
        Me.pnlSocketStatus.Controls.Add(Me.lblStatus11)
        Me.pnlSocketStatus.Controls.Add(Me.lblStatus10)
        Me.pnlSocketStatus.Controls.Add(Me.lblStatus9)
        Me.pnlSocketStatus.Controls.Add(Me.lblStatus8)
        Me.pnlSocketStatus.Controls.Add(Me.lblStatus7)
        Me.pnlSocketStatus.Controls.Add(Me.lblStatus6)
        Me.pnlSocketStatus.Controls.Add(Me.lblStatus5)
        Me.pnlSocketStatus.Controls.Add(Me.lblStatus4)
        Me.pnlSocketStatus.Controls.Add(Me.lblStatus3)
        Me.pnlSocketStatus.Controls.Add(Me.lblStatus2)
        Me.pnlSocketStatus.Controls.Add(Me.lblStatus1)
        Me.pnlSocketStatus.Controls.Add(Me.lblTime)
        Me.pnlSocketStatus.Controls.Add(Me.lblStatus0)
        Me.pnlSocketStatus.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlSocketStatus.Location = New System.Drawing.Point(0, 0)
        Me.pnlSocketStatus.Name = "pnlSocketStatus"
        Me.pnlSocketStatus.Size = New System.Drawing.Size(1260, 28)
        Me.pnlSocketStatus.TabIndex = 28
        '
        'lblNetworkStatus2
        '
        Me.lblNetworkStatus2.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblNetworkStatus2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblNetworkStatus2.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNetworkStatus2.ForeColor = System.Drawing.Color.White
        Me.lblNetworkStatus2.Location = New System.Drawing.Point(816, 4)
        Me.lblNetworkStatus2.Name = "lblNetworkStatus2"
        Me.lblNetworkStatus2.Size = New System.Drawing.Size(196, 18)
        Me.lblNetworkStatus2.TabIndex = 288
        Me.lblNetworkStatus2.Text = "B-Network: Connecting... "
        Me.lblNetworkStatus2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblNetworkStatus
        '
        Me.lblNetworkStatus.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblNetworkStatus.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblNetworkStatus.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNetworkStatus.ForeColor = System.Drawing.Color.White
        Me.lblNetworkStatus.Location = New System.Drawing.Point(600, 4)
        Me.lblNetworkStatus.Name = "lblNetworkStatus"
        Me.lblNetworkStatus.Size = New System.Drawing.Size(196, 18)
        Me.lblNetworkStatus.TabIndex = 285
        Me.lblNetworkStatus.Text = "P-Network: Connecting... "
        Me.lblNetworkStatus.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblBackup
        '
        Me.lblBackup.BackColor = System.Drawing.Color.Blue
        Me.lblBackup.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblBackup.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBackup.ForeColor = System.Drawing.Color.White
        Me.lblBackup.Location = New System.Drawing.Point(1036, 3)
        Me.lblBackup.Name = "lblBackup"
        Me.lblBackup.Size = New System.Drawing.Size(144, 24)
        Me.lblBackup.TabIndex = 53
        Me.lblBackup.Text = "BACKUP"
        Me.lblBackup.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtElement
        '
        Me.txtElement.Location = New System.Drawing.Point(384, 12)
        Me.txtElement.Name = "txtElement"
        Me.txtElement.Size = New System.Drawing.Size(136, 19)
        Me.txtElement.TabIndex = 46
        Me.txtElement.Visible = False
        '
        'lblStatus12
        '
        Me.lblStatus12.BackColor = System.Drawing.Color.DarkGray
        Me.lblStatus12.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblStatus12.Font = New System.Drawing.Font("游ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblStatus12.ForeColor = System.Drawing.Color.Black
        Me.lblStatus12.Location = New System.Drawing.Point(536, 4)
        Me.lblStatus12.Name = "lblStatus12"
        Me.lblStatus12.Size = New System.Drawing.Size(40, 18)
        Me.lblStatus12.TabIndex = 40
        Me.lblStatus12.Text = "J12"
        Me.lblStatus12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblStatus11
        '
        Me.lblStatus11.BackColor = System.Drawing.Color.DarkGray
        Me.lblStatus11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblStatus11.Font = New System.Drawing.Font("游ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblStatus11.ForeColor = System.Drawing.Color.Black
        Me.lblStatus11.Location = New System.Drawing.Point(492, 4)
        Me.lblStatus11.Name = "lblStatus11"
        Me.lblStatus11.Size = New System.Drawing.Size(40, 18)
        Me.lblStatus11.TabIndex = 39
        Me.lblStatus11.Text = "J11"
        Me.lblStatus11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblStatus10
        '
        Me.lblStatus10.BackColor = System.Drawing.Color.DarkGray
        Me.lblStatus10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblStatus10.Font = New System.Drawing.Font("游ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblStatus10.ForeColor = System.Drawing.Color.Black
        Me.lblStatus10.Location = New System.Drawing.Point(448, 4)
        Me.lblStatus10.Name = "lblStatus10"
        Me.lblStatus10.Size = New System.Drawing.Size(40, 18)
        Me.lblStatus10.TabIndex = 38
        Me.lblStatus10.Text = "J10"
        Me.lblStatus10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblStatus9
        '
        Me.lblStatus9.BackColor = System.Drawing.Color.DarkGray
        Me.lblStatus9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblStatus9.Font = New System.Drawing.Font("游ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblStatus9.ForeColor = System.Drawing.Color.Black
        Me.lblStatus9.Location = New System.Drawing.Point(404, 4)
        Me.lblStatus9.Name = "lblStatus9"
        Me.lblStatus9.Size = New System.Drawing.Size(40, 18)
        Me.lblStatus9.TabIndex = 37
        Me.lblStatus9.Text = "J09"
        Me.lblStatus9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblStatus8
        '
        Me.lblStatus8.BackColor = System.Drawing.Color.DarkGray
        Me.lblStatus8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblStatus8.Font = New System.Drawing.Font("游ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblStatus8.ForeColor = System.Drawing.Color.Black
        Me.lblStatus8.Location = New System.Drawing.Point(360, 4)
        Me.lblStatus8.Name = "lblStatus8"
        Me.lblStatus8.Size = New System.Drawing.Size(40, 18)
        Me.lblStatus8.TabIndex = 36
        Me.lblStatus8.Text = "J08"
        Me.lblStatus8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblStatus7
        '
        Me.lblStatus7.BackColor = System.Drawing.Color.DarkGray
        Me.lblStatus7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblStatus7.Font = New System.Drawing.Font("游ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblStatus7.ForeColor = System.Drawing.Color.Black
        Me.lblStatus7.Location = New System.Drawing.Point(316, 4)
        Me.lblStatus7.Name = "lblStatus7"
        Me.lblStatus7.Size = New System.Drawing.Size(40, 18)
        Me.lblStatus7.TabIndex = 35
        Me.lblStatus7.Text = "J07"
        Me.lblStatus7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblStatus6
        '
        Me.lblStatus6.BackColor = System.Drawing.Color.DarkGray
        Me.lblStatus6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblStatus6.Font = New System.Drawing.Font("游ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblStatus6.ForeColor = System.Drawing.Color.Black
        Me.lblStatus6.Location = New System.Drawing.Point(272, 4)
        Me.lblStatus6.Name = "lblStatus6"
        Me.lblStatus6.Size = New System.Drawing.Size(40, 18)
        Me.lblStatus6.TabIndex = 34
        Me.lblStatus6.Text = "J06"
        Me.lblStatus6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblStatus5
        '
        Me.lblStatus5.BackColor = System.Drawing.Color.DarkGray
        Me.lblStatus5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblStatus5.Font = New System.Drawing.Font("游ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblStatus5.ForeColor = System.Drawing.Color.Black
        Me.lblStatus5.Location = New System.Drawing.Point(228, 4)
        Me.lblStatus5.Name = "lblStatus5"
        Me.lblStatus5.Size = New System.Drawing.Size(40, 18)
        Me.lblStatus5.TabIndex = 33
        Me.lblStatus5.Text = "J05"
        Me.lblStatus5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblStatus4
        '
        Me.lblStatus4.BackColor = System.Drawing.Color.DarkGray
        Me.lblStatus4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblStatus4.Font = New System.Drawing.Font("游ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblStatus4.ForeColor = System.Drawing.Color.Black
        Me.lblStatus4.Location = New System.Drawing.Point(184, 4)
        Me.lblStatus4.Name = "lblStatus4"
        Me.lblStatus4.Size = New System.Drawing.Size(40, 18)
        Me.lblStatus4.TabIndex = 32
        Me.lblStatus4.Text = "J04"
        Me.lblStatus4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblStatus3
        '
        Me.lblStatus3.BackColor = System.Drawing.Color.DarkGray
        Me.lblStatus3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblStatus3.Font = New System.Drawing.Font("游ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblStatus3.ForeColor = System.Drawing.Color.Black
        Me.lblStatus3.Location = New System.Drawing.Point(140, 4)
        Me.lblStatus3.Name = "lblStatus3"
        Me.lblStatus3.Size = New System.Drawing.Size(40, 18)
        Me.lblStatus3.TabIndex = 31
        Me.lblStatus3.Text = "J03"
        Me.lblStatus3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblStatus2
        '
        Me.lblStatus2.BackColor = System.Drawing.Color.DarkGray
        Me.lblStatus2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblStatus2.Font = New System.Drawing.Font("游ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblStatus2.ForeColor = System.Drawing.Color.Black
        Me.lblStatus2.Location = New System.Drawing.Point(96, 4)
        Me.lblStatus2.Name = "lblStatus2"
        Me.lblStatus2.Size = New System.Drawing.Size(40, 18)
        Me.lblStatus2.TabIndex = 30
        Me.lblStatus2.Text = "J02"
        Me.lblStatus2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblStatus1
        '
        Me.lblStatus1.BackColor = System.Drawing.Color.DarkGray
        Me.lblStatus1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblStatus1.Font = New System.Drawing.Font("游ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblStatus1.ForeColor = System.Drawing.Color.Black
        Me.lblStatus1.Location = New System.Drawing.Point(52, 4)
        Me.lblStatus1.Name = "lblStatus1"
        Me.lblStatus1.Size = New System.Drawing.Size(40, 18)
        Me.lblStatus1.TabIndex = 29
        Me.lblStatus1.Text = "J01"
        Me.lblStatus1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblStatus0
        '
        Me.lblStatus0.BackColor = System.Drawing.Color.DarkGray
        Me.lblStatus0.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblStatus0.Font = New System.Drawing.Font("游ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblStatus0.ForeColor = System.Drawing.Color.Black
        Me.lblStatus0.Location = New System.Drawing.Point(8, 4)
        Me.lblStatus0.Name = "lblStatus0"
        Me.lblStatus0.Size = New System.Drawing.Size(40, 18)
        Me.lblStatus0.TabIndex = 28
        Me.lblStatus0.Text = "ER"
        Me.lblStatus0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'timSockIn
        '
        Me.timSockIn.Interval = 30
        '
        'timCheckAlive2
        '
        Me.timCheckAlive2.Interval = 1000
        '
        'OpenFileDialog
        '
        Me.OpenFileDialog.FileName = "OpenFileDialog1"
        '
        'timMem
        '
        Me.timMem.Enabled = True
        Me.timMem.Interval = 30000
        '
        'frmMain
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(1264, 681)
        Me.Controls.Add(Me.pnlAll)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmMain"
        Me.Text = "FX2 HD Data Operator"
        Me.pnlPcBase1.ResumeLayout(False)
        Me.pnlFallInElement.ResumeLayout(False)
        CType(Me.GcResize, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlSendBase.ResumeLayout(False)
        Me.pnlAll.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.pnlBottom.ResumeLayout(False)
        Me.pnlExElem.ResumeLayout(False)
        Me.pnlExElem.PerformLayout()
        Me.pnlSocketStatus.ResumeLayout(False)
        Me.pnlSocketStatus.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
#End Region

End Class
