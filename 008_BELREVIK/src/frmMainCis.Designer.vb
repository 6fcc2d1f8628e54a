Partial Class frmMainCis
    Inherits System.Windows.Forms.Form

    'NOTE: フォーム デザイン エディタで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディタを使って変更しないで下さい。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMainCis))
        Me.lblStatus1 = New System.Windows.Forms.Label()
        Me.lblStatus3 = New System.Windows.Forms.Label()
        Me.lblStatus2 = New System.Windows.Forms.Label()
        Me.lblStatus4 = New System.Windows.Forms.Label()
        Me.lblStatus6 = New System.Windows.Forms.Label()
        Me.lblStatus5 = New System.Windows.Forms.Label()
        Me.lblStatus7 = New System.Windows.Forms.Label()
        Me.lblStatus9 = New System.Windows.Forms.Label()
        Me.lblStatus8 = New System.Windows.Forms.Label()
        Me.lblStatus10 = New System.Windows.Forms.Label()
        Me.lblStatus12 = New System.Windows.Forms.Label()
        Me.lblStatus11 = New System.Windows.Forms.Label()
        Me.lblStatus13 = New System.Windows.Forms.Label()
        Me.lblStatus0 = New System.Windows.Forms.Label()
        Me.lblDedPoint = New System.Windows.Forms.Label()
        Me.lblDedTitle = New System.Windows.Forms.Label()
        Me.lblCombinedSB = New System.Windows.Forms.Label()
        Me.lblCombinedRank = New System.Windows.Forms.Label()
        Me.lblCombinedPoint = New System.Windows.Forms.Label()
        Me.lblCombinedRankTitle = New System.Windows.Forms.Label()
        Me.lblSegmentSB = New System.Windows.Forms.Label()
        Me.lblSegmentRank = New System.Windows.Forms.Label()
        Me.lblSegmentPoint = New System.Windows.Forms.Label()
        Me.lblSegmentRankTitle = New System.Windows.Forms.Label()
        Me.lblPc5Point = New System.Windows.Forms.Label()
        Me.lblPc4Point = New System.Windows.Forms.Label()
        Me.lblPc3Point = New System.Windows.Forms.Label()
        Me.lblPc2Point = New System.Windows.Forms.Label()
        Me.lblPc1Point = New System.Windows.Forms.Label()
        Me.lblPcsPoint = New System.Windows.Forms.Label()
        Me.lblTesPoint = New System.Windows.Forms.Label()
        Me.lblPc5Title = New System.Windows.Forms.Label()
        Me.lblPc4Title = New System.Windows.Forms.Label()
        Me.lblPc3Title = New System.Windows.Forms.Label()
        Me.lblPc2Title = New System.Windows.Forms.Label()
        Me.lblPc1Title = New System.Windows.Forms.Label()
        Me.lblPcsDetailsTitle = New System.Windows.Forms.Label()
        Me.lblPcsTitle = New System.Windows.Forms.Label()
        Me.lblTesTitle = New System.Windows.Forms.Label()
        Me.lblClub2 = New System.Windows.Forms.Label()
        Me.lblName2 = New System.Windows.Forms.Label()
        Me.lblClub2Title = New System.Windows.Forms.Label()
        Me.lblName2Title = New System.Windows.Forms.Label()
        Me.lblClub1 = New System.Windows.Forms.Label()
        Me.lblName1 = New System.Windows.Forms.Label()
        Me.lblOrder = New System.Windows.Forms.Label()
        Me.lblSegment = New System.Windows.Forms.Label()
        Me.lblCategory = New System.Windows.Forms.Label()
        Me.lblClub1Title = New System.Windows.Forms.Label()
        Me.lblName1Title = New System.Windows.Forms.Label()
        Me.lblOrderTitle = New System.Windows.Forms.Label()
        Me.lblSegmentTitle = New System.Windows.Forms.Label()
        Me.lblCategoryTitle = New System.Windows.Forms.Label()
        Me.lblCisID = New System.Windows.Forms.Label()
        Me.lblRefereeDeductionTitle = New System.Windows.Forms.Label()
        Me.lblTcDeduction = New System.Windows.Forms.Label()
        Me.lblRefereeDeduction = New System.Windows.Forms.Label()
        Me.lblTcDeductionTitle = New System.Windows.Forms.Label()
        Me.lblbonusPoint = New System.Windows.Forms.Label()
        Me.lblbonusTitle = New System.Windows.Forms.Label()
        Me.lblExcutedElementsTitle = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.lblPElementsTitle = New System.Windows.Forms.Label()
        Me.btnDown = New System.Windows.Forms.Button()
        Me.btnUp = New System.Windows.Forms.Button()
        Me.lblVersion = New System.Windows.Forms.Label()
        Me.lblTime = New System.Windows.Forms.Label()
        Me.lblTimer = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.lblSpecial = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.lblRkPoint = New System.Windows.Forms.Label()
        Me.lblRkName = New System.Windows.Forms.Label()
        Me.lblRkPl = New System.Windows.Forms.Label()
        Me.ComnetSocket = New ComnetSocket.ComnetSocket()
        Me.btnQuit = New System.Windows.Forms.Button()
        Me.picBRIBEZA = New System.Windows.Forms.PictureBox()
        Me.timTcpConnect = New System.Windows.Forms.Timer(Me.components)
        Me.GcResize = New GrapeCity.Win.Components.GcResize(Me.components)
        Me.timSockIn = New System.Windows.Forms.Timer(Me.components)
        Me.lblMessage = New System.Windows.Forms.Label()
        Me.timCheckAlive = New System.Windows.Forms.Timer(Me.components)
        Me.timTimer = New System.Windows.Forms.Timer(Me.components)
        Me.lblAdditionalInfoTitle = New System.Windows.Forms.Label()
        Me.timSockOut = New System.Windows.Forms.Timer(Me.components)
        Me.lblpoint = New System.Windows.Forms.Label()
        Me.ComnetSocket2 = New ComnetSocket.ComnetSocket()
        Me.timTcpConnect2 = New System.Windows.Forms.Timer(Me.components)
        Me.timCheckAlive2 = New System.Windows.Forms.Timer(Me.components)
        Me.lblPrimaryStatus = New System.Windows.Forms.Label()
        Me.lblBackupStatus = New System.Windows.Forms.Label()
        CType(Me.picBRIBEZA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GcResize, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblStatus1
        '
        Me.lblStatus1.AutoEllipsis = True
        Me.lblStatus1.BackColor = System.Drawing.Color.White
        Me.lblStatus1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblStatus1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatus1.ForeColor = System.Drawing.Color.Navy
        Me.lblStatus1.Location = New System.Drawing.Point(533, 647)
        Me.lblStatus1.Name = "lblStatus1"
        Me.lblStatus1.Size = New System.Drawing.Size(48, 28)
        Me.lblStatus1.TabIndex = 451
        Me.lblStatus1.Text = "ER"
        Me.lblStatus1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblStatus3
        '
        Me.lblStatus3.AutoEllipsis = True
        Me.lblStatus3.BackColor = System.Drawing.Color.White
        Me.lblStatus3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblStatus3.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatus3.ForeColor = System.Drawing.Color.Navy
        Me.lblStatus3.Location = New System.Drawing.Point(649, 647)
        Me.lblStatus3.Name = "lblStatus3"
        Me.lblStatus3.Size = New System.Drawing.Size(48, 28)
        Me.lblStatus3.TabIndex = 450
        Me.lblStatus3.Text = "J02"
        Me.lblStatus3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblStatus2
        '
        Me.lblStatus2.AutoEllipsis = True
        Me.lblStatus2.BackColor = System.Drawing.Color.White
        Me.lblStatus2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblStatus2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatus2.ForeColor = System.Drawing.Color.Navy
        Me.lblStatus2.Location = New System.Drawing.Point(593, 647)
        Me.lblStatus2.Name = "lblStatus2"
        Me.lblStatus2.Size = New System.Drawing.Size(48, 28)
        Me.lblStatus2.TabIndex = 449
        Me.lblStatus2.Text = "J01"
        Me.lblStatus2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblStatus4
        '
        Me.lblStatus4.AutoEllipsis = True
        Me.lblStatus4.BackColor = System.Drawing.Color.White
        Me.lblStatus4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblStatus4.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatus4.ForeColor = System.Drawing.Color.Navy
        Me.lblStatus4.Location = New System.Drawing.Point(705, 647)
        Me.lblStatus4.Name = "lblStatus4"
        Me.lblStatus4.Size = New System.Drawing.Size(48, 28)
        Me.lblStatus4.TabIndex = 448
        Me.lblStatus4.Text = "J03"
        Me.lblStatus4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblStatus6
        '
        Me.lblStatus6.AutoEllipsis = True
        Me.lblStatus6.BackColor = System.Drawing.Color.White
        Me.lblStatus6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblStatus6.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatus6.ForeColor = System.Drawing.Color.Navy
        Me.lblStatus6.Location = New System.Drawing.Point(817, 647)
        Me.lblStatus6.Name = "lblStatus6"
        Me.lblStatus6.Size = New System.Drawing.Size(48, 28)
        Me.lblStatus6.TabIndex = 447
        Me.lblStatus6.Text = "J05"
        Me.lblStatus6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblStatus5
        '
        Me.lblStatus5.AutoEllipsis = True
        Me.lblStatus5.BackColor = System.Drawing.Color.White
        Me.lblStatus5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblStatus5.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatus5.ForeColor = System.Drawing.Color.Navy
        Me.lblStatus5.Location = New System.Drawing.Point(761, 647)
        Me.lblStatus5.Name = "lblStatus5"
        Me.lblStatus5.Size = New System.Drawing.Size(48, 28)
        Me.lblStatus5.TabIndex = 446
        Me.lblStatus5.Text = "J04"
        Me.lblStatus5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblStatus7
        '
        Me.lblStatus7.AutoEllipsis = True
        Me.lblStatus7.BackColor = System.Drawing.Color.White
        Me.lblStatus7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblStatus7.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatus7.ForeColor = System.Drawing.Color.Navy
        Me.lblStatus7.Location = New System.Drawing.Point(873, 647)
        Me.lblStatus7.Name = "lblStatus7"
        Me.lblStatus7.Size = New System.Drawing.Size(48, 28)
        Me.lblStatus7.TabIndex = 445
        Me.lblStatus7.Text = "J06"
        Me.lblStatus7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblStatus9
        '
        Me.lblStatus9.AutoEllipsis = True
        Me.lblStatus9.BackColor = System.Drawing.Color.White
        Me.lblStatus9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblStatus9.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatus9.ForeColor = System.Drawing.Color.Navy
        Me.lblStatus9.Location = New System.Drawing.Point(985, 647)
        Me.lblStatus9.Name = "lblStatus9"
        Me.lblStatus9.Size = New System.Drawing.Size(48, 28)
        Me.lblStatus9.TabIndex = 444
        Me.lblStatus9.Text = "J08"
        Me.lblStatus9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblStatus8
        '
        Me.lblStatus8.AutoEllipsis = True
        Me.lblStatus8.BackColor = System.Drawing.Color.White
        Me.lblStatus8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblStatus8.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatus8.ForeColor = System.Drawing.Color.Navy
        Me.lblStatus8.Location = New System.Drawing.Point(929, 647)
        Me.lblStatus8.Name = "lblStatus8"
        Me.lblStatus8.Size = New System.Drawing.Size(48, 28)
        Me.lblStatus8.TabIndex = 443
        Me.lblStatus8.Text = "J07"
        Me.lblStatus8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblStatus10
        '
        Me.lblStatus10.AutoEllipsis = True
        Me.lblStatus10.BackColor = System.Drawing.Color.White
        Me.lblStatus10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblStatus10.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatus10.ForeColor = System.Drawing.Color.Navy
        Me.lblStatus10.Location = New System.Drawing.Point(1041, 647)
        Me.lblStatus10.Name = "lblStatus10"
        Me.lblStatus10.Size = New System.Drawing.Size(48, 28)
        Me.lblStatus10.TabIndex = 442
        Me.lblStatus10.Text = "J09"
        Me.lblStatus10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblStatus12
        '
        Me.lblStatus12.AutoEllipsis = True
        Me.lblStatus12.BackColor = System.Drawing.Color.White
        Me.lblStatus12.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblStatus12.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatus12.ForeColor = System.Drawing.Color.Navy
        Me.lblStatus12.Location = New System.Drawing.Point(1153, 647)
        Me.lblStatus12.Name = "lblStatus12"
        Me.lblStatus12.Size = New System.Drawing.Size(48, 28)
        Me.lblStatus12.TabIndex = 441
        Me.lblStatus12.Text = "J11"
        Me.lblStatus12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblStatus11
        '
        Me.lblStatus11.AutoEllipsis = True
        Me.lblStatus11.BackColor = System.Drawing.Color.White
        Me.lblStatus11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblStatus11.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatus11.ForeColor = System.Drawing.Color.Navy
        Me.lblStatus11.Location = New System.Drawing.Point(1097, 647)
        Me.lblStatus11.Name = "lblStatus11"
        Me.lblStatus11.Size = New System.Drawing.Size(48, 28)
        Me.lblStatus11.TabIndex = 440
        Me.lblStatus11.Text = "J10"
        Me.lblStatus11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblStatus13
        '
        Me.lblStatus13.AutoEllipsis = True
        Me.lblStatus13.BackColor = System.Drawing.Color.White
        Me.lblStatus13.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblStatus13.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatus13.ForeColor = System.Drawing.Color.Navy
        Me.lblStatus13.Location = New System.Drawing.Point(1209, 647)
        Me.lblStatus13.Name = "lblStatus13"
        Me.lblStatus13.Size = New System.Drawing.Size(48, 28)
        Me.lblStatus13.TabIndex = 439
        Me.lblStatus13.Text = "J12"
        Me.lblStatus13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblStatus0
        '
        Me.lblStatus0.AutoEllipsis = True
        Me.lblStatus0.BackColor = System.Drawing.Color.White
        Me.lblStatus0.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblStatus0.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatus0.ForeColor = System.Drawing.Color.Navy
        Me.lblStatus0.Location = New System.Drawing.Point(473, 647)
        Me.lblStatus0.Name = "lblStatus0"
        Me.lblStatus0.Size = New System.Drawing.Size(48, 28)
        Me.lblStatus0.TabIndex = 438
        Me.lblStatus0.Text = "TC"
        Me.lblStatus0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblDedPoint
        '
        Me.lblDedPoint.AutoEllipsis = True
        Me.lblDedPoint.BackColor = System.Drawing.Color.Gainsboro
        Me.lblDedPoint.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDedPoint.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDedPoint.ForeColor = System.Drawing.Color.Navy
        Me.lblDedPoint.Location = New System.Drawing.Point(1056, 532)
        Me.lblDedPoint.Name = "lblDedPoint"
        Me.lblDedPoint.Size = New System.Drawing.Size(201, 28)
        Me.lblDedPoint.TabIndex = 437
        Me.lblDedPoint.Text = "999.99"
        Me.lblDedPoint.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblDedTitle
        '
        Me.lblDedTitle.AutoEllipsis = True
        Me.lblDedTitle.BackColor = System.Drawing.Color.Navy
        Me.lblDedTitle.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDedTitle.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDedTitle.ForeColor = System.Drawing.Color.White
        Me.lblDedTitle.Location = New System.Drawing.Point(801, 532)
        Me.lblDedTitle.Name = "lblDedTitle"
        Me.lblDedTitle.Size = New System.Drawing.Size(249, 28)
        Me.lblDedTitle.TabIndex = 436
        Me.lblDedTitle.Text = "減点合計 (DS)"
        Me.lblDedTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblCombinedSB
        '
        Me.lblCombinedSB.AutoEllipsis = True
        Me.lblCombinedSB.BackColor = System.Drawing.Color.White
        Me.lblCombinedSB.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblCombinedSB.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCombinedSB.ForeColor = System.Drawing.Color.Navy
        Me.lblCombinedSB.Location = New System.Drawing.Point(1194, 600)
        Me.lblCombinedSB.Name = "lblCombinedSB"
        Me.lblCombinedSB.Size = New System.Drawing.Size(63, 32)
        Me.lblCombinedSB.TabIndex = 435
        Me.lblCombinedSB.Text = "SB"
        Me.lblCombinedSB.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblCombinedRank
        '
        Me.lblCombinedRank.AutoEllipsis = True
        Me.lblCombinedRank.BackColor = System.Drawing.Color.Gainsboro
        Me.lblCombinedRank.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblCombinedRank.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCombinedRank.ForeColor = System.Drawing.Color.Navy
        Me.lblCombinedRank.Location = New System.Drawing.Point(1121, 600)
        Me.lblCombinedRank.Name = "lblCombinedRank"
        Me.lblCombinedRank.Size = New System.Drawing.Size(73, 32)
        Me.lblCombinedRank.TabIndex = 434
        Me.lblCombinedRank.Text = "99"
        Me.lblCombinedRank.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblCombinedPoint
        '
        Me.lblCombinedPoint.AutoEllipsis = True
        Me.lblCombinedPoint.BackColor = System.Drawing.Color.White
        Me.lblCombinedPoint.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblCombinedPoint.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCombinedPoint.ForeColor = System.Drawing.Color.Navy
        Me.lblCombinedPoint.Location = New System.Drawing.Point(936, 600)
        Me.lblCombinedPoint.Name = "lblCombinedPoint"
        Me.lblCombinedPoint.Size = New System.Drawing.Size(185, 32)
        Me.lblCombinedPoint.TabIndex = 433
        Me.lblCombinedPoint.Text = "999.99"
        Me.lblCombinedPoint.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblCombinedRankTitle
        '
        Me.lblCombinedRankTitle.AutoEllipsis = True
        Me.lblCombinedRankTitle.BackColor = System.Drawing.Color.Navy
        Me.lblCombinedRankTitle.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblCombinedRankTitle.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCombinedRankTitle.ForeColor = System.Drawing.Color.White
        Me.lblCombinedRankTitle.Location = New System.Drawing.Point(649, 600)
        Me.lblCombinedRankTitle.Name = "lblCombinedRankTitle"
        Me.lblCombinedRankTitle.Size = New System.Drawing.Size(287, 32)
        Me.lblCombinedRankTitle.TabIndex = 432
        Me.lblCombinedRankTitle.Text = "総合得点･現在順位"
        Me.lblCombinedRankTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblSegmentSB
        '
        Me.lblSegmentSB.AutoEllipsis = True
        Me.lblSegmentSB.BackColor = System.Drawing.Color.White
        Me.lblSegmentSB.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSegmentSB.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSegmentSB.ForeColor = System.Drawing.Color.Navy
        Me.lblSegmentSB.Location = New System.Drawing.Point(1194, 564)
        Me.lblSegmentSB.Name = "lblSegmentSB"
        Me.lblSegmentSB.Size = New System.Drawing.Size(63, 32)
        Me.lblSegmentSB.TabIndex = 431
        Me.lblSegmentSB.Text = "SB"
        Me.lblSegmentSB.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblSegmentRank
        '
        Me.lblSegmentRank.AutoEllipsis = True
        Me.lblSegmentRank.BackColor = System.Drawing.Color.Gainsboro
        Me.lblSegmentRank.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSegmentRank.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSegmentRank.ForeColor = System.Drawing.Color.Navy
        Me.lblSegmentRank.Location = New System.Drawing.Point(1121, 564)
        Me.lblSegmentRank.Name = "lblSegmentRank"
        Me.lblSegmentRank.Size = New System.Drawing.Size(73, 32)
        Me.lblSegmentRank.TabIndex = 430
        Me.lblSegmentRank.Text = "99"
        Me.lblSegmentRank.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblSegmentPoint
        '
        Me.lblSegmentPoint.AutoEllipsis = True
        Me.lblSegmentPoint.BackColor = System.Drawing.Color.White
        Me.lblSegmentPoint.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSegmentPoint.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSegmentPoint.ForeColor = System.Drawing.Color.Navy
        Me.lblSegmentPoint.Location = New System.Drawing.Point(936, 564)
        Me.lblSegmentPoint.Name = "lblSegmentPoint"
        Me.lblSegmentPoint.Size = New System.Drawing.Size(185, 32)
        Me.lblSegmentPoint.TabIndex = 429
        Me.lblSegmentPoint.Text = "999.99"
        Me.lblSegmentPoint.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblSegmentRankTitle
        '
        Me.lblSegmentRankTitle.AutoEllipsis = True
        Me.lblSegmentRankTitle.BackColor = System.Drawing.Color.Navy
        Me.lblSegmentRankTitle.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSegmentRankTitle.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSegmentRankTitle.ForeColor = System.Drawing.Color.White
        Me.lblSegmentRankTitle.Location = New System.Drawing.Point(649, 564)
        Me.lblSegmentRankTitle.Name = "lblSegmentRankTitle"
        Me.lblSegmentRankTitle.Size = New System.Drawing.Size(287, 32)
        Me.lblSegmentRankTitle.TabIndex = 428
        Me.lblSegmentRankTitle.Text = "この競技部分の得点･順位"
        Me.lblSegmentRankTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPc5Point
        '
        Me.lblPc5Point.AutoEllipsis = True
        Me.lblPc5Point.BackColor = System.Drawing.Color.Gainsboro
        Me.lblPc5Point.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPc5Point.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPc5Point.ForeColor = System.Drawing.Color.Navy
        Me.lblPc5Point.Location = New System.Drawing.Point(1056, 500)
        Me.lblPc5Point.Name = "lblPc5Point"
        Me.lblPc5Point.Size = New System.Drawing.Size(201, 28)
        Me.lblPc5Point.TabIndex = 427
        Me.lblPc5Point.Text = "999.99"
        Me.lblPc5Point.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPc4Point
        '
        Me.lblPc4Point.AutoEllipsis = True
        Me.lblPc4Point.BackColor = System.Drawing.Color.Gainsboro
        Me.lblPc4Point.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPc4Point.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPc4Point.ForeColor = System.Drawing.Color.Navy
        Me.lblPc4Point.Location = New System.Drawing.Point(1056, 472)
        Me.lblPc4Point.Name = "lblPc4Point"
        Me.lblPc4Point.Size = New System.Drawing.Size(201, 28)
        Me.lblPc4Point.TabIndex = 426
        Me.lblPc4Point.Text = "999.99"
        Me.lblPc4Point.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPc3Point
        '
        Me.lblPc3Point.AutoEllipsis = True
        Me.lblPc3Point.BackColor = System.Drawing.Color.Gainsboro
        Me.lblPc3Point.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPc3Point.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPc3Point.ForeColor = System.Drawing.Color.Navy
        Me.lblPc3Point.Location = New System.Drawing.Point(1056, 444)
        Me.lblPc3Point.Name = "lblPc3Point"
        Me.lblPc3Point.Size = New System.Drawing.Size(201, 28)
        Me.lblPc3Point.TabIndex = 425
        Me.lblPc3Point.Text = "999.99"
        Me.lblPc3Point.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPc2Point
        '
        Me.lblPc2Point.AutoEllipsis = True
        Me.lblPc2Point.BackColor = System.Drawing.Color.Gainsboro
        Me.lblPc2Point.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPc2Point.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPc2Point.ForeColor = System.Drawing.Color.Navy
        Me.lblPc2Point.Location = New System.Drawing.Point(1056, 416)
        Me.lblPc2Point.Name = "lblPc2Point"
        Me.lblPc2Point.Size = New System.Drawing.Size(201, 28)
        Me.lblPc2Point.TabIndex = 424
        Me.lblPc2Point.Text = "999.99"
        Me.lblPc2Point.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPc1Point
        '
        Me.lblPc1Point.AutoEllipsis = True
        Me.lblPc1Point.BackColor = System.Drawing.Color.Gainsboro
        Me.lblPc1Point.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPc1Point.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPc1Point.ForeColor = System.Drawing.Color.Navy
        Me.lblPc1Point.Location = New System.Drawing.Point(1056, 388)
        Me.lblPc1Point.Name = "lblPc1Point"
        Me.lblPc1Point.Size = New System.Drawing.Size(201, 28)
        Me.lblPc1Point.TabIndex = 423
        Me.lblPc1Point.Text = "999.99"
        Me.lblPc1Point.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPcsPoint
        '
        Me.lblPcsPoint.AutoEllipsis = True
        Me.lblPcsPoint.BackColor = System.Drawing.Color.White
        Me.lblPcsPoint.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPcsPoint.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPcsPoint.ForeColor = System.Drawing.Color.Navy
        Me.lblPcsPoint.Location = New System.Drawing.Point(1056, 352)
        Me.lblPcsPoint.Name = "lblPcsPoint"
        Me.lblPcsPoint.Size = New System.Drawing.Size(201, 32)
        Me.lblPcsPoint.TabIndex = 422
        Me.lblPcsPoint.Text = "999.99"
        Me.lblPcsPoint.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblTesPoint
        '
        Me.lblTesPoint.AutoEllipsis = True
        Me.lblTesPoint.BackColor = System.Drawing.Color.White
        Me.lblTesPoint.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTesPoint.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTesPoint.ForeColor = System.Drawing.Color.Navy
        Me.lblTesPoint.Location = New System.Drawing.Point(1056, 316)
        Me.lblTesPoint.Name = "lblTesPoint"
        Me.lblTesPoint.Size = New System.Drawing.Size(201, 32)
        Me.lblTesPoint.TabIndex = 421
        Me.lblTesPoint.Text = "999.99"
        Me.lblTesPoint.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPc5Title
        '
        Me.lblPc5Title.AutoEllipsis = True
        Me.lblPc5Title.BackColor = System.Drawing.Color.Navy
        Me.lblPc5Title.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPc5Title.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPc5Title.ForeColor = System.Drawing.Color.White
        Me.lblPc5Title.Location = New System.Drawing.Point(928, 500)
        Me.lblPc5Title.Name = "lblPc5Title"
        Me.lblPc5Title.Size = New System.Drawing.Size(121, 28)
        Me.lblPc5Title.TabIndex = 420
        Me.lblPc5Title.Text = "PC5"
        Me.lblPc5Title.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPc4Title
        '
        Me.lblPc4Title.AutoEllipsis = True
        Me.lblPc4Title.BackColor = System.Drawing.Color.Navy
        Me.lblPc4Title.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPc4Title.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPc4Title.ForeColor = System.Drawing.Color.White
        Me.lblPc4Title.Location = New System.Drawing.Point(928, 472)
        Me.lblPc4Title.Name = "lblPc4Title"
        Me.lblPc4Title.Size = New System.Drawing.Size(121, 28)
        Me.lblPc4Title.TabIndex = 419
        Me.lblPc4Title.Text = "PC4"
        Me.lblPc4Title.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPc3Title
        '
        Me.lblPc3Title.AutoEllipsis = True
        Me.lblPc3Title.BackColor = System.Drawing.Color.Navy
        Me.lblPc3Title.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPc3Title.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPc3Title.ForeColor = System.Drawing.Color.White
        Me.lblPc3Title.Location = New System.Drawing.Point(928, 444)
        Me.lblPc3Title.Name = "lblPc3Title"
        Me.lblPc3Title.Size = New System.Drawing.Size(121, 28)
        Me.lblPc3Title.TabIndex = 418
        Me.lblPc3Title.Text = "PC3"
        Me.lblPc3Title.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPc2Title
        '
        Me.lblPc2Title.AutoEllipsis = True
        Me.lblPc2Title.BackColor = System.Drawing.Color.Navy
        Me.lblPc2Title.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPc2Title.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPc2Title.ForeColor = System.Drawing.Color.White
        Me.lblPc2Title.Location = New System.Drawing.Point(928, 416)
        Me.lblPc2Title.Name = "lblPc2Title"
        Me.lblPc2Title.Size = New System.Drawing.Size(121, 28)
        Me.lblPc2Title.TabIndex = 417
        Me.lblPc2Title.Text = "PC2"
        Me.lblPc2Title.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPc1Title
        '
        Me.lblPc1Title.AutoEllipsis = True
        Me.lblPc1Title.BackColor = System.Drawing.Color.Navy
        Me.lblPc1Title.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPc1Title.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPc1Title.ForeColor = System.Drawing.Color.White
        Me.lblPc1Title.Location = New System.Drawing.Point(928, 388)
        Me.lblPc1Title.Name = "lblPc1Title"
        Me.lblPc1Title.Size = New System.Drawing.Size(121, 28)
        Me.lblPc1Title.TabIndex = 416
        Me.lblPc1Title.Text = "PC1"
        Me.lblPc1Title.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPcsDetailsTitle
        '
        Me.lblPcsDetailsTitle.AutoEllipsis = True
        Me.lblPcsDetailsTitle.BackColor = System.Drawing.Color.Navy
        Me.lblPcsDetailsTitle.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPcsDetailsTitle.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPcsDetailsTitle.ForeColor = System.Drawing.Color.White
        Me.lblPcsDetailsTitle.Location = New System.Drawing.Point(800, 388)
        Me.lblPcsDetailsTitle.Name = "lblPcsDetailsTitle"
        Me.lblPcsDetailsTitle.Size = New System.Drawing.Size(124, 140)
        Me.lblPcsDetailsTitle.TabIndex = 415
        Me.lblPcsDetailsTitle.Text = "構成点内訳"
        Me.lblPcsDetailsTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPcsTitle
        '
        Me.lblPcsTitle.AutoEllipsis = True
        Me.lblPcsTitle.BackColor = System.Drawing.Color.Navy
        Me.lblPcsTitle.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPcsTitle.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPcsTitle.ForeColor = System.Drawing.Color.White
        Me.lblPcsTitle.Location = New System.Drawing.Point(800, 352)
        Me.lblPcsTitle.Name = "lblPcsTitle"
        Me.lblPcsTitle.Size = New System.Drawing.Size(249, 32)
        Me.lblPcsTitle.TabIndex = 414
        Me.lblPcsTitle.Text = "総構成点 (PCS)"
        Me.lblPcsTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblTesTitle
        '
        Me.lblTesTitle.AutoEllipsis = True
        Me.lblTesTitle.BackColor = System.Drawing.Color.Navy
        Me.lblTesTitle.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTesTitle.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTesTitle.ForeColor = System.Drawing.Color.White
        Me.lblTesTitle.Location = New System.Drawing.Point(800, 316)
        Me.lblTesTitle.Name = "lblTesTitle"
        Me.lblTesTitle.Size = New System.Drawing.Size(249, 32)
        Me.lblTesTitle.TabIndex = 413
        Me.lblTesTitle.Text = "総要素点 (TES)"
        Me.lblTesTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblClub2
        '
        Me.lblClub2.AutoEllipsis = True
        Me.lblClub2.BackColor = System.Drawing.Color.Navy
        Me.lblClub2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblClub2.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblClub2.ForeColor = System.Drawing.Color.White
        Me.lblClub2.Location = New System.Drawing.Point(873, 280)
        Me.lblClub2.Name = "lblClub2"
        Me.lblClub2.Size = New System.Drawing.Size(384, 28)
        Me.lblClub2.TabIndex = 409
        Me.lblClub2.Text = "Club2"
        Me.lblClub2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblName2
        '
        Me.lblName2.AutoEllipsis = True
        Me.lblName2.BackColor = System.Drawing.Color.Navy
        Me.lblName2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblName2.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblName2.ForeColor = System.Drawing.Color.White
        Me.lblName2.Location = New System.Drawing.Point(873, 248)
        Me.lblName2.Name = "lblName2"
        Me.lblName2.Size = New System.Drawing.Size(384, 28)
        Me.lblName2.TabIndex = 408
        Me.lblName2.Text = "Name2"
        Me.lblName2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblClub2Title
        '
        Me.lblClub2Title.AutoEllipsis = True
        Me.lblClub2Title.BackColor = System.Drawing.Color.Navy
        Me.lblClub2Title.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblClub2Title.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblClub2Title.ForeColor = System.Drawing.Color.White
        Me.lblClub2Title.Location = New System.Drawing.Point(801, 280)
        Me.lblClub2Title.Name = "lblClub2Title"
        Me.lblClub2Title.Size = New System.Drawing.Size(68, 28)
        Me.lblClub2Title.TabIndex = 407
        Me.lblClub2Title.Text = "所属"
        Me.lblClub2Title.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblName2Title
        '
        Me.lblName2Title.AutoEllipsis = True
        Me.lblName2Title.BackColor = System.Drawing.Color.Navy
        Me.lblName2Title.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblName2Title.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblName2Title.ForeColor = System.Drawing.Color.White
        Me.lblName2Title.Location = New System.Drawing.Point(801, 248)
        Me.lblName2Title.Name = "lblName2Title"
        Me.lblName2Title.Size = New System.Drawing.Size(68, 28)
        Me.lblName2Title.TabIndex = 406
        Me.lblName2Title.Text = "選手名"
        Me.lblName2Title.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblClub1
        '
        Me.lblClub1.AutoEllipsis = True
        Me.lblClub1.BackColor = System.Drawing.Color.Navy
        Me.lblClub1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblClub1.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblClub1.ForeColor = System.Drawing.Color.White
        Me.lblClub1.Location = New System.Drawing.Point(873, 216)
        Me.lblClub1.Name = "lblClub1"
        Me.lblClub1.Size = New System.Drawing.Size(384, 28)
        Me.lblClub1.TabIndex = 405
        Me.lblClub1.Text = "Club1"
        Me.lblClub1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblName1
        '
        Me.lblName1.AutoEllipsis = True
        Me.lblName1.BackColor = System.Drawing.Color.Navy
        Me.lblName1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblName1.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblName1.ForeColor = System.Drawing.Color.White
        Me.lblName1.Location = New System.Drawing.Point(873, 184)
        Me.lblName1.Name = "lblName1"
        Me.lblName1.Size = New System.Drawing.Size(384, 28)
        Me.lblName1.TabIndex = 404
        Me.lblName1.Text = "Name1"
        Me.lblName1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblOrder
        '
        Me.lblOrder.AutoEllipsis = True
        Me.lblOrder.BackColor = System.Drawing.Color.Navy
        Me.lblOrder.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblOrder.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOrder.ForeColor = System.Drawing.Color.White
        Me.lblOrder.Location = New System.Drawing.Point(873, 152)
        Me.lblOrder.Name = "lblOrder"
        Me.lblOrder.Size = New System.Drawing.Size(384, 28)
        Me.lblOrder.TabIndex = 403
        Me.lblOrder.Text = "Order"
        Me.lblOrder.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblSegment
        '
        Me.lblSegment.AutoEllipsis = True
        Me.lblSegment.BackColor = System.Drawing.Color.Navy
        Me.lblSegment.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSegment.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSegment.ForeColor = System.Drawing.Color.White
        Me.lblSegment.Location = New System.Drawing.Point(913, 116)
        Me.lblSegment.Name = "lblSegment"
        Me.lblSegment.Size = New System.Drawing.Size(344, 28)
        Me.lblSegment.TabIndex = 402
        Me.lblSegment.Text = "Segment"
        Me.lblSegment.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblCategory
        '
        Me.lblCategory.AutoEllipsis = True
        Me.lblCategory.BackColor = System.Drawing.Color.Navy
        Me.lblCategory.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblCategory.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCategory.ForeColor = System.Drawing.Color.White
        Me.lblCategory.Location = New System.Drawing.Point(913, 84)
        Me.lblCategory.Name = "lblCategory"
        Me.lblCategory.Size = New System.Drawing.Size(344, 28)
        Me.lblCategory.TabIndex = 401
        Me.lblCategory.Text = "Category"
        Me.lblCategory.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblClub1Title
        '
        Me.lblClub1Title.AutoEllipsis = True
        Me.lblClub1Title.BackColor = System.Drawing.Color.Navy
        Me.lblClub1Title.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblClub1Title.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblClub1Title.ForeColor = System.Drawing.Color.White
        Me.lblClub1Title.Location = New System.Drawing.Point(801, 216)
        Me.lblClub1Title.Name = "lblClub1Title"
        Me.lblClub1Title.Size = New System.Drawing.Size(68, 28)
        Me.lblClub1Title.TabIndex = 400
        Me.lblClub1Title.Text = "所属"
        Me.lblClub1Title.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblName1Title
        '
        Me.lblName1Title.AutoEllipsis = True
        Me.lblName1Title.BackColor = System.Drawing.Color.Navy
        Me.lblName1Title.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblName1Title.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblName1Title.ForeColor = System.Drawing.Color.White
        Me.lblName1Title.Location = New System.Drawing.Point(801, 184)
        Me.lblName1Title.Name = "lblName1Title"
        Me.lblName1Title.Size = New System.Drawing.Size(68, 28)
        Me.lblName1Title.TabIndex = 399
        Me.lblName1Title.Text = "選手名"
        Me.lblName1Title.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblOrderTitle
        '
        Me.lblOrderTitle.AutoEllipsis = True
        Me.lblOrderTitle.BackColor = System.Drawing.Color.Navy
        Me.lblOrderTitle.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblOrderTitle.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOrderTitle.ForeColor = System.Drawing.Color.White
        Me.lblOrderTitle.Location = New System.Drawing.Point(801, 152)
        Me.lblOrderTitle.Name = "lblOrderTitle"
        Me.lblOrderTitle.Size = New System.Drawing.Size(68, 28)
        Me.lblOrderTitle.TabIndex = 398
        Me.lblOrderTitle.Text = "演技順"
        Me.lblOrderTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblSegmentTitle
        '
        Me.lblSegmentTitle.AutoEllipsis = True
        Me.lblSegmentTitle.BackColor = System.Drawing.Color.Navy
        Me.lblSegmentTitle.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSegmentTitle.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSegmentTitle.ForeColor = System.Drawing.Color.White
        Me.lblSegmentTitle.Location = New System.Drawing.Point(801, 116)
        Me.lblSegmentTitle.Name = "lblSegmentTitle"
        Me.lblSegmentTitle.Size = New System.Drawing.Size(108, 28)
        Me.lblSegmentTitle.TabIndex = 394
        Me.lblSegmentTitle.Text = "Segment"
        Me.lblSegmentTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblCategoryTitle
        '
        Me.lblCategoryTitle.AutoEllipsis = True
        Me.lblCategoryTitle.BackColor = System.Drawing.Color.Navy
        Me.lblCategoryTitle.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblCategoryTitle.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCategoryTitle.ForeColor = System.Drawing.Color.White
        Me.lblCategoryTitle.Location = New System.Drawing.Point(801, 84)
        Me.lblCategoryTitle.Name = "lblCategoryTitle"
        Me.lblCategoryTitle.Size = New System.Drawing.Size(108, 28)
        Me.lblCategoryTitle.TabIndex = 393
        Me.lblCategoryTitle.Text = "Category"
        Me.lblCategoryTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblCisID
        '
        Me.lblCisID.AutoEllipsis = True
        Me.lblCisID.BackColor = System.Drawing.Color.Navy
        Me.lblCisID.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblCisID.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCisID.ForeColor = System.Drawing.Color.White
        Me.lblCisID.Location = New System.Drawing.Point(800, 48)
        Me.lblCisID.Name = "lblCisID"
        Me.lblCisID.Size = New System.Drawing.Size(152, 28)
        Me.lblCisID.TabIndex = 391
        Me.lblCisID.Text = "C.I.S.  No.30"
        Me.lblCisID.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblRefereeDeductionTitle
        '
        Me.lblRefereeDeductionTitle.AutoEllipsis = True
        Me.lblRefereeDeductionTitle.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblRefereeDeductionTitle.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblRefereeDeductionTitle.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblRefereeDeductionTitle.ForeColor = System.Drawing.Color.White
        Me.lblRefereeDeductionTitle.Location = New System.Drawing.Point(575, 499)
        Me.lblRefereeDeductionTitle.Name = "lblRefereeDeductionTitle"
        Me.lblRefereeDeductionTitle.Size = New System.Drawing.Size(145, 28)
        Me.lblRefereeDeductionTitle.TabIndex = 390
        Me.lblRefereeDeductionTitle.Text = "ERによる減点"
        Me.lblRefereeDeductionTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblTcDeduction
        '
        Me.lblTcDeduction.AutoEllipsis = True
        Me.lblTcDeduction.BackColor = System.Drawing.Color.Navy
        Me.lblTcDeduction.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTcDeduction.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblTcDeduction.ForeColor = System.Drawing.Color.White
        Me.lblTcDeduction.Location = New System.Drawing.Point(488, 499)
        Me.lblTcDeduction.Name = "lblTcDeduction"
        Me.lblTcDeduction.Size = New System.Drawing.Size(75, 28)
        Me.lblTcDeduction.TabIndex = 389
        Me.lblTcDeduction.Text = "#"
        Me.lblTcDeduction.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblRefereeDeduction
        '
        Me.lblRefereeDeduction.AutoEllipsis = True
        Me.lblRefereeDeduction.BackColor = System.Drawing.Color.Navy
        Me.lblRefereeDeduction.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblRefereeDeduction.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblRefereeDeduction.ForeColor = System.Drawing.Color.White
        Me.lblRefereeDeduction.Location = New System.Drawing.Point(720, 499)
        Me.lblRefereeDeduction.Name = "lblRefereeDeduction"
        Me.lblRefereeDeduction.Size = New System.Drawing.Size(75, 28)
        Me.lblRefereeDeduction.TabIndex = 388
        Me.lblRefereeDeduction.Text = "#"
        Me.lblRefereeDeduction.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblTcDeductionTitle
        '
        Me.lblTcDeductionTitle.AutoEllipsis = True
        Me.lblTcDeductionTitle.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblTcDeductionTitle.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTcDeductionTitle.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblTcDeductionTitle.ForeColor = System.Drawing.Color.White
        Me.lblTcDeductionTitle.Location = New System.Drawing.Point(343, 499)
        Me.lblTcDeductionTitle.Name = "lblTcDeductionTitle"
        Me.lblTcDeductionTitle.Size = New System.Drawing.Size(145, 28)
        Me.lblTcDeductionTitle.TabIndex = 387
        Me.lblTcDeductionTitle.Text = "TCによる減点"
        Me.lblTcDeductionTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblbonusPoint
        '
        Me.lblbonusPoint.AutoEllipsis = True
        Me.lblbonusPoint.BackColor = System.Drawing.Color.Navy
        Me.lblbonusPoint.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblbonusPoint.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblbonusPoint.ForeColor = System.Drawing.Color.White
        Me.lblbonusPoint.Location = New System.Drawing.Point(488, 531)
        Me.lblbonusPoint.Name = "lblbonusPoint"
        Me.lblbonusPoint.Size = New System.Drawing.Size(75, 28)
        Me.lblbonusPoint.TabIndex = 386
        Me.lblbonusPoint.Text = "#"
        Me.lblbonusPoint.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblbonusTitle
        '
        Me.lblbonusTitle.AutoEllipsis = True
        Me.lblbonusTitle.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblbonusTitle.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblbonusTitle.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblbonusTitle.ForeColor = System.Drawing.Color.White
        Me.lblbonusTitle.Location = New System.Drawing.Point(343, 531)
        Me.lblbonusTitle.Name = "lblbonusTitle"
        Me.lblbonusTitle.Size = New System.Drawing.Size(145, 28)
        Me.lblbonusTitle.TabIndex = 385
        Me.lblbonusTitle.Text = "ボーナス"
        Me.lblbonusTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblExcutedElementsTitle
        '
        Me.lblExcutedElementsTitle.AutoEllipsis = True
        Me.lblExcutedElementsTitle.BackColor = System.Drawing.Color.Navy
        Me.lblExcutedElementsTitle.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblExcutedElementsTitle.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblExcutedElementsTitle.ForeColor = System.Drawing.Color.White
        Me.lblExcutedElementsTitle.Location = New System.Drawing.Point(527, 12)
        Me.lblExcutedElementsTitle.Name = "lblExcutedElementsTitle"
        Me.lblExcutedElementsTitle.Size = New System.Drawing.Size(236, 28)
        Me.lblExcutedElementsTitle.TabIndex = 384
        Me.lblExcutedElementsTitle.Text = "実施要素"
        Me.lblExcutedElementsTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label48
        '
        Me.Label48.AutoEllipsis = True
        Me.Label48.BackColor = System.Drawing.Color.Navy
        Me.Label48.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label48.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label48.ForeColor = System.Drawing.Color.White
        Me.Label48.Location = New System.Drawing.Point(487, 12)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(36, 28)
        Me.Label48.TabIndex = 383
        Me.Label48.Text = "#"
        Me.Label48.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPElementsTitle
        '
        Me.lblPElementsTitle.AutoEllipsis = True
        Me.lblPElementsTitle.BackColor = System.Drawing.Color.Navy
        Me.lblPElementsTitle.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPElementsTitle.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblPElementsTitle.ForeColor = System.Drawing.Color.White
        Me.lblPElementsTitle.Location = New System.Drawing.Point(343, 12)
        Me.lblPElementsTitle.Name = "lblPElementsTitle"
        Me.lblPElementsTitle.Size = New System.Drawing.Size(140, 28)
        Me.lblPElementsTitle.TabIndex = 382
        Me.lblPElementsTitle.Text = "予定要素"
        Me.lblPElementsTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnDown
        '
        Me.btnDown.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDown.Location = New System.Drawing.Point(242, 15)
        Me.btnDown.Name = "btnDown"
        Me.btnDown.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnDown.Size = New System.Drawing.Size(23, 23)
        Me.btnDown.TabIndex = 381
        Me.btnDown.TabStop = False
        Me.btnDown.Tag = "1"
        Me.btnDown.Text = "▼"
        Me.btnDown.UseVisualStyleBackColor = True
        Me.btnDown.Visible = False
        '
        'btnUp
        '
        Me.btnUp.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUp.Location = New System.Drawing.Point(49, 15)
        Me.btnUp.Name = "btnUp"
        Me.btnUp.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnUp.Size = New System.Drawing.Size(23, 23)
        Me.btnUp.TabIndex = 380
        Me.btnUp.TabStop = False
        Me.btnUp.Tag = "0"
        Me.btnUp.Text = "▲"
        Me.btnUp.UseVisualStyleBackColor = True
        Me.btnUp.Visible = False
        '
        'lblVersion
        '
        Me.lblVersion.BackColor = System.Drawing.Color.DimGray
        Me.lblVersion.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblVersion.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVersion.ForeColor = System.Drawing.Color.Silver
        Me.lblVersion.Location = New System.Drawing.Point(7, 658)
        Me.lblVersion.Name = "lblVersion"
        Me.lblVersion.Size = New System.Drawing.Size(330, 17)
        Me.lblVersion.TabIndex = 379
        Me.lblVersion.Text = "Version 2016.02.05.0000"
        Me.lblVersion.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblTime
        '
        Me.lblTime.BackColor = System.Drawing.Color.Navy
        Me.lblTime.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTime.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTime.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblTime.Location = New System.Drawing.Point(453, 600)
        Me.lblTime.Name = "lblTime"
        Me.lblTime.Size = New System.Drawing.Size(188, 32)
        Me.lblTime.TabIndex = 378
        Me.lblTime.Text = "23:59"
        Me.lblTime.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblTimer
        '
        Me.lblTimer.BackColor = System.Drawing.Color.Navy
        Me.lblTimer.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTimer.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTimer.ForeColor = System.Drawing.Color.White
        Me.lblTimer.Location = New System.Drawing.Point(453, 564)
        Me.lblTimer.Name = "lblTimer"
        Me.lblTimer.Size = New System.Drawing.Size(188, 32)
        Me.lblTimer.TabIndex = 377
        Me.lblTimer.Text = "2:50"
        Me.lblTimer.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label43
        '
        Me.Label43.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label43.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label43.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.ForeColor = System.Drawing.Color.White
        Me.Label43.Location = New System.Drawing.Point(343, 600)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(106, 32)
        Me.Label43.TabIndex = 376
        Me.Label43.Text = "Time"
        Me.Label43.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label42
        '
        Me.Label42.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label42.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label42.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.ForeColor = System.Drawing.Color.White
        Me.Label42.Location = New System.Drawing.Point(343, 564)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(106, 32)
        Me.Label42.TabIndex = 375
        Me.Label42.Text = "Timer"
        Me.Label42.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblSpecial
        '
        Me.lblSpecial.BackColor = System.Drawing.Color.DarkBlue
        Me.lblSpecial.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSpecial.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSpecial.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblSpecial.Location = New System.Drawing.Point(7, 499)
        Me.lblSpecial.Name = "lblSpecial"
        Me.lblSpecial.Size = New System.Drawing.Size(330, 151)
        Me.lblSpecial.TabIndex = 374
        Me.lblSpecial.Text = "Information" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Information" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Information" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Information" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Information" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Informati" & _
            "on"
        '
        'Label40
        '
        Me.Label40.BackColor = System.Drawing.Color.Transparent
        Me.Label40.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.ForeColor = System.Drawing.Color.Yellow
        Me.Label40.Location = New System.Drawing.Point(7, 467)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(226, 32)
        Me.Label40.TabIndex = 373
        Me.Label40.Text = "Special Information"
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblRkPoint
        '
        Me.lblRkPoint.BackColor = System.Drawing.Color.Navy
        Me.lblRkPoint.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblRkPoint.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblRkPoint.ForeColor = System.Drawing.Color.White
        Me.lblRkPoint.Location = New System.Drawing.Point(273, 12)
        Me.lblRkPoint.Name = "lblRkPoint"
        Me.lblRkPoint.Size = New System.Drawing.Size(64, 28)
        Me.lblRkPoint.TabIndex = 372
        Me.lblRkPoint.Text = "得点"
        Me.lblRkPoint.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblRkName
        '
        Me.lblRkName.BackColor = System.Drawing.Color.Navy
        Me.lblRkName.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblRkName.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblRkName.ForeColor = System.Drawing.Color.White
        Me.lblRkName.Location = New System.Drawing.Point(45, 12)
        Me.lblRkName.Name = "lblRkName"
        Me.lblRkName.Size = New System.Drawing.Size(226, 28)
        Me.lblRkName.TabIndex = 371
        Me.lblRkName.Text = "選手名"
        Me.lblRkName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblRkPl
        '
        Me.lblRkPl.BackColor = System.Drawing.Color.Navy
        Me.lblRkPl.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblRkPl.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRkPl.ForeColor = System.Drawing.Color.White
        Me.lblRkPl.Location = New System.Drawing.Point(7, 12)
        Me.lblRkPl.Name = "lblRkPl"
        Me.lblRkPl.Size = New System.Drawing.Size(36, 28)
        Me.lblRkPl.TabIndex = 370
        Me.lblRkPl.Text = "Rnk"
        Me.lblRkPl.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ComnetSocket
        '
        Me.ComnetSocket.BindIP = Nothing
        Me.ComnetSocket.LocalPort = 0
        Me.ComnetSocket.Location = New System.Drawing.Point(45, 116)
        Me.ComnetSocket.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.ComnetSocket.Name = "ComnetSocket"
        Me.ComnetSocket.RecvBuffSize = 8192
        Me.ComnetSocket.RemoteIP = Nothing
        Me.ComnetSocket.RemotePort = 0
        Me.ComnetSocket.SendBuffSize = 8192
        Me.ComnetSocket.Size = New System.Drawing.Size(56, 28)
        Me.ComnetSocket.TabIndex = 369
        Me.ComnetSocket.Visible = False
        '
        'btnQuit
        '
        Me.btnQuit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnQuit.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnQuit.ForeColor = System.Drawing.Color.White
        Me.btnQuit.Location = New System.Drawing.Point(1193, 12)
        Me.btnQuit.Name = "btnQuit"
        Me.btnQuit.Size = New System.Drawing.Size(64, 28)
        Me.btnQuit.TabIndex = 368
        Me.btnQuit.Text = "Quit"
        Me.btnQuit.UseVisualStyleBackColor = True
        '
        'picBRIBEZA
        '
        Me.picBRIBEZA.Image = My.Resources.Resources.logo_W150
        Me.picBRIBEZA.InitialImage = My.Resources.Resources.logo_W150
        Me.picBRIBEZA.Location = New System.Drawing.Point(343, 634)
        Me.picBRIBEZA.Name = "picBRIBEZA"
        Me.picBRIBEZA.Size = New System.Drawing.Size(46, 41)
        Me.picBRIBEZA.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picBRIBEZA.TabIndex = 452
        Me.picBRIBEZA.TabStop = False
        '
        'timTcpConnect
        '
        Me.timTcpConnect.Enabled = True
        Me.timTcpConnect.Interval = 200
        '
        'GcResize
        '
        Me.GcResize.Target = Me
        '
        'timSockIn
        '
        Me.timSockIn.Interval = 30
        '
        'lblMessage
        '
        Me.lblMessage.AutoEllipsis = True
        Me.lblMessage.BackColor = System.Drawing.Color.White
        Me.lblMessage.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblMessage.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMessage.ForeColor = System.Drawing.Color.Navy
        Me.lblMessage.Location = New System.Drawing.Point(956, 48)
        Me.lblMessage.Name = "lblMessage"
        Me.lblMessage.Size = New System.Drawing.Size(304, 28)
        Me.lblMessage.TabIndex = 453
        Me.lblMessage.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'timCheckAlive
        '
        '
        'timTimer
        '
        '
        'lblAdditionalInfoTitle
        '
        Me.lblAdditionalInfoTitle.BackColor = System.Drawing.Color.Navy
        Me.lblAdditionalInfoTitle.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblAdditionalInfoTitle.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAdditionalInfoTitle.ForeColor = System.Drawing.Color.White
        Me.lblAdditionalInfoTitle.Location = New System.Drawing.Point(765, 12)
        Me.lblAdditionalInfoTitle.Name = "lblAdditionalInfoTitle"
        Me.lblAdditionalInfoTitle.Size = New System.Drawing.Size(30, 28)
        Me.lblAdditionalInfoTitle.TabIndex = 454
        Me.lblAdditionalInfoTitle.Text = "x"
        Me.lblAdditionalInfoTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'timSockOut
        '
        '
        'lblpoint
        '
        Me.lblpoint.BackColor = System.Drawing.Color.DarkBlue
        Me.lblpoint.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblpoint.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblpoint.Location = New System.Drawing.Point(269, 500)
        Me.lblpoint.Name = "lblpoint"
        Me.lblpoint.Size = New System.Drawing.Size(57, 143)
        Me.lblpoint.TabIndex = 455
        Me.lblpoint.Text = "000" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "000" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "000" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "000" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "000" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "000"
        Me.lblpoint.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblpoint.Visible = False
        '
        'ComnetSocket2
        '
        Me.ComnetSocket2.BindIP = Nothing
        Me.ComnetSocket2.LocalPort = 0
        Me.ComnetSocket2.Location = New System.Drawing.Point(112, 116)
        Me.ComnetSocket2.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.ComnetSocket2.Name = "ComnetSocket2"
        Me.ComnetSocket2.RecvBuffSize = 8192
        Me.ComnetSocket2.RemoteIP = Nothing
        Me.ComnetSocket2.RemotePort = 0
        Me.ComnetSocket2.SendBuffSize = 8192
        Me.ComnetSocket2.Size = New System.Drawing.Size(56, 28)
        Me.ComnetSocket2.TabIndex = 456
        Me.ComnetSocket2.Visible = False
        '
        'timTcpConnect2
        '
        Me.timTcpConnect2.Interval = 200
        '
        'timCheckAlive2
        '
        '
        'lblPrimaryStatus
        '
        Me.lblPrimaryStatus.AutoEllipsis = True
        Me.lblPrimaryStatus.BackColor = System.Drawing.Color.Green
        Me.lblPrimaryStatus.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPrimaryStatus.Font = New System.Drawing.Font("Arial", 11.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPrimaryStatus.ForeColor = System.Drawing.Color.White
        Me.lblPrimaryStatus.Location = New System.Drawing.Point(800, 12)
        Me.lblPrimaryStatus.Name = "lblPrimaryStatus"
        Me.lblPrimaryStatus.Size = New System.Drawing.Size(192, 28)
        Me.lblPrimaryStatus.TabIndex = 457
        Me.lblPrimaryStatus.Text = "P-Network: Connecting..."
        Me.lblPrimaryStatus.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblBackupStatus
        '
        Me.lblBackupStatus.AutoEllipsis = True
        Me.lblBackupStatus.BackColor = System.Drawing.Color.Green
        Me.lblBackupStatus.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblBackupStatus.Font = New System.Drawing.Font("Arial", 11.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBackupStatus.ForeColor = System.Drawing.Color.Gray
        Me.lblBackupStatus.Location = New System.Drawing.Point(996, 12)
        Me.lblBackupStatus.Name = "lblBackupStatus"
        Me.lblBackupStatus.Size = New System.Drawing.Size(192, 28)
        Me.lblBackupStatus.TabIndex = 458
        Me.lblBackupStatus.Text = "B-Network: Connecting..."
        Me.lblBackupStatus.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frmMainCis
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(1264, 681)
        Me.Controls.Add(Me.lblBackupStatus)
        Me.Controls.Add(Me.lblPrimaryStatus)
        Me.Controls.Add(Me.ComnetSocket2)
        Me.Controls.Add(Me.lblpoint)
        Me.Controls.Add(Me.lblAdditionalInfoTitle)
        Me.Controls.Add(Me.lblMessage)
        Me.Controls.Add(Me.picBRIBEZA)
        Me.Controls.Add(Me.lblStatus1)
        Me.Controls.Add(Me.lblStatus3)
        Me.Controls.Add(Me.lblStatus2)
        Me.Controls.Add(Me.lblStatus4)
        Me.Controls.Add(Me.lblStatus6)
        Me.Controls.Add(Me.lblStatus5)
        Me.Controls.Add(Me.lblStatus7)
        Me.Controls.Add(Me.lblStatus9)
        Me.Controls.Add(Me.lblStatus8)
        Me.Controls.Add(Me.lblStatus10)
        Me.Controls.Add(Me.lblStatus12)
        Me.Controls.Add(Me.lblStatus11)
        Me.Controls.Add(Me.lblStatus13)
        Me.Controls.Add(Me.lblStatus0)
        Me.Controls.Add(Me.lblDedPoint)
        Me.Controls.Add(Me.lblDedTitle)
        Me.Controls.Add(Me.lblCombinedSB)
        Me.Controls.Add(Me.lblCombinedRank)
        Me.Controls.Add(Me.lblCombinedPoint)
        Me.Controls.Add(Me.lblCombinedRankTitle)
        Me.Controls.Add(Me.lblSegmentSB)
        Me.Controls.Add(Me.lblSegmentRank)
        Me.Controls.Add(Me.lblSegmentPoint)
        Me.Controls.Add(Me.lblSegmentRankTitle)
        Me.Controls.Add(Me.lblPc5Point)
        Me.Controls.Add(Me.lblPc4Point)
        Me.Controls.Add(Me.lblPc3Point)
        Me.Controls.Add(Me.lblPc2Point)
        Me.Controls.Add(Me.lblPc1Point)
        Me.Controls.Add(Me.lblPcsPoint)
        Me.Controls.Add(Me.lblTesPoint)
        Me.Controls.Add(Me.lblPc5Title)
        Me.Controls.Add(Me.lblPc4Title)
        Me.Controls.Add(Me.lblPc3Title)
        Me.Controls.Add(Me.lblPc2Title)
        Me.Controls.Add(Me.lblPc1Title)
        Me.Controls.Add(Me.lblPcsDetailsTitle)
        Me.Controls.Add(Me.lblPcsTitle)
        Me.Controls.Add(Me.lblTesTitle)
        Me.Controls.Add(Me.lblClub2)
        Me.Controls.Add(Me.lblName2)
        Me.Controls.Add(Me.lblClub2Title)
        Me.Controls.Add(Me.lblName2Title)
        Me.Controls.Add(Me.lblClub1)
        Me.Controls.Add(Me.lblName1)
        Me.Controls.Add(Me.lblOrder)
        Me.Controls.Add(Me.lblSegment)
        Me.Controls.Add(Me.lblCategory)
        Me.Controls.Add(Me.lblClub1Title)
        Me.Controls.Add(Me.lblName1Title)
        Me.Controls.Add(Me.lblOrderTitle)
        Me.Controls.Add(Me.lblSegmentTitle)
        Me.Controls.Add(Me.lblCategoryTitle)
        Me.Controls.Add(Me.lblCisID)
        Me.Controls.Add(Me.lblRefereeDeductionTitle)
        Me.Controls.Add(Me.lblTcDeduction)
        Me.Controls.Add(Me.lblRefereeDeduction)
        Me.Controls.Add(Me.lblTcDeductionTitle)
        Me.Controls.Add(Me.lblbonusPoint)
        Me.Controls.Add(Me.lblbonusTitle)
        Me.Controls.Add(Me.lblExcutedElementsTitle)
        Me.Controls.Add(Me.Label48)
        Me.Controls.Add(Me.lblPElementsTitle)
        Me.Controls.Add(Me.btnDown)
        Me.Controls.Add(Me.btnUp)
        Me.Controls.Add(Me.lblVersion)
        Me.Controls.Add(Me.lblTime)
        Me.Controls.Add(Me.lblTimer)
        Me.Controls.Add(Me.Label43)
        Me.Controls.Add(Me.Label42)
        Me.Controls.Add(Me.lblSpecial)
        Me.Controls.Add(Me.Label40)
        Me.Controls.Add(Me.lblRkPoint)
        Me.Controls.Add(Me.lblRkName)
        Me.Controls.Add(Me.lblRkPl)
        Me.Controls.Add(Me.ComnetSocket)
        Me.Controls.Add(Me.btnQuit)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimizeBox = False
        Me.Name = "frmMainCis"
        Me.Text = "Commentary Information System"
        CType(Me.picBRIBEZA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GcResize, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
