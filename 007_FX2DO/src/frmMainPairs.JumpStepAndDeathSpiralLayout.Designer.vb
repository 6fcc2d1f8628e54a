Partial Class frmMainPairs
    Inherits System.Windows.Forms.Form

    'Ab hier geht es weiter
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()


        '
        'btn2STh
        '
        Me.btn2STh.ForeColor = System.Drawing.Color.White
        Me.btn2STh.Location = New System.Drawing.Point(164, 4)
        Me.btn2STh.Name = "btn2STh"
        Me.btn2STh.Size = New System.Drawing.Size(52, 52)
        Me.btn2STh.TabIndex = 41
        Me.btn2STh.Tag = "2STh"
        Me.btn2STh.Text = "2"
        Me.btn2STh.UseVisualStyleBackColor = False
        '
        'btn1STh
        '
        Me.btn1STh.BackColor = System.Drawing.Color.RoyalBlue
        Me.btn1STh.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn1STh.Font = New System.Drawing.Font("Arial", 27.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn1STh.ForeColor = System.Drawing.Color.White
        Me.btn1STh.Location = New System.Drawing.Point(108, 4)
        Me.btn1STh.Name = "btn1STh"
        Me.btn1STh.Size = New System.Drawing.Size(52, 52)
        Me.btn1STh.TabIndex = 26
        Me.btn1STh.Tag = "1STh"
        Me.btn1STh.Text = "1"
        Me.btn1STh.UseVisualStyleBackColor = False
        '
        'btnSTh
        '
        Me.btnSTh.BackColor = System.Drawing.Color.Black
        Me.btnSTh.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSTh.Font = New System.Drawing.Font("Arial", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSTh.ForeColor = System.Drawing.Color.White
        Me.btnSTh.Location = New System.Drawing.Point(8, 4)
        Me.btnSTh.Name = "btnSTh"
        Me.btnSTh.Size = New System.Drawing.Size(96, 52)
        Me.btnSTh.TabIndex = 40
        Me.btnSTh.Tag = "STh"
        Me.btnSTh.Text = "SAL-      " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "  CHOW"
        Me.btnSTh.UseVisualStyleBackColor = False
        '
        'pnlJpS
        '
        Me.pnlJpS.BackColor = System.Drawing.Color.White
        Me.pnlJpS.Controls.Add(Me.btnJmp4S)
        Me.pnlJpS.Controls.Add(Me.btnJmp3S)
        Me.pnlJpS.Controls.Add(Me.btnJmp2S)
        Me.pnlJpS.Controls.Add(Me.btnJmp1S)
        Me.pnlJpS.Controls.Add(Me.btnJmpS)
        Me.pnlJpS.Location = New System.Drawing.Point(12, 412)
        Me.pnlJpS.Name = "pnlJpS"
        Me.pnlJpS.Size = New System.Drawing.Size(332, 60)
        Me.pnlJpS.TabIndex = 35
        Me.pnlJpS.Tag = "S"
        '
        'btnJmp4S
        '
        Me.btnJmp4S.BackColor = System.Drawing.Color.DarkBlue
        Me.btnJmp4S.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnJmp4S.Font = New System.Drawing.Font("Arial", 27.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnJmp4S.ForeColor = System.Drawing.Color.White
        Me.btnJmp4S.Location = New System.Drawing.Point(276, 4)
        Me.btnJmp4S.Name = "btnJmp4S"
        Me.btnJmp4S.Size = New System.Drawing.Size(52, 52)
        Me.btnJmp4S.TabIndex = 43
        Me.btnJmp4S.Tag = "4S"
        Me.btnJmp4S.Text = "4"
        Me.btnJmp4S.UseVisualStyleBackColor = False
        '
        'btnJmp3S
        '
        Me.btnJmp3S.BackColor = System.Drawing.Color.MediumBlue
        Me.btnJmp3S.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnJmp3S.Font = New System.Drawing.Font("Arial", 27.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnJmp3S.ForeColor = System.Drawing.Color.White
        Me.btnJmp3S.Location = New System.Drawing.Point(220, 4)
        Me.btnJmp3S.Name = "btnJmp3S"
        Me.btnJmp3S.Size = New System.Drawing.Size(52, 52)
        Me.btnJmp3S.TabIndex = 42
        Me.btnJmp3S.Tag = "3S"
        Me.btnJmp3S.Text = "3"
        Me.btnJmp3S.UseVisualStyleBackColor = False
        '
        'btnJmp2S
        '
        Me.btnJmp2S.BackColor = System.Drawing.Color.Blue
        Me.btnJmp2S.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnJmp2S.Font = New System.Drawing.Font("Arial", 27.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnJmp2S.ForeColor = System.Drawing.Color.White
        Me.btnJmp2S.Location = New System.Drawing.Point(164, 4)
        Me.btnJmp2S.Name = "btnJmp2S"
        Me.btnJmp2S.Size = New System.Drawing.Size(52, 52)
        Me.btnJmp2S.TabIndex = 41
        Me.btnJmp2S.Tag = "2S"
        Me.btnJmp2S.Text = "2"
        Me.btnJmp2S.UseVisualStyleBackColor = False
        '
        'btnJmp1S
        '
        Me.btnJmp1S.BackColor = System.Drawing.Color.RoyalBlue
        Me.btnJmp1S.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnJmp1S.Font = New System.Drawing.Font("Arial", 27.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnJmp1S.ForeColor = System.Drawing.Color.White
        Me.btnJmp1S.Location = New System.Drawing.Point(108, 4)
        Me.btnJmp1S.Name = "btnJmp1S"
        Me.btnJmp1S.Size = New System.Drawing.Size(52, 52)
        Me.btnJmp1S.TabIndex = 26
        Me.btnJmp1S.Tag = "1S"
        Me.btnJmp1S.Text = "1"
        Me.btnJmp1S.UseVisualStyleBackColor = False
        '
        'btnJmpS
        '
        Me.btnJmpS.BackColor = System.Drawing.Color.Black
        Me.btnJmpS.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnJmpS.Font = New System.Drawing.Font("Arial", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnJmpS.ForeColor = System.Drawing.Color.White
        Me.btnJmpS.Location = New System.Drawing.Point(8, 4)
        Me.btnJmpS.Name = "btnJmpS"
        Me.btnJmpS.Size = New System.Drawing.Size(96, 52)
        Me.btnJmpS.TabIndex = 40
        Me.btnJmpS.Tag = "S"
        Me.btnJmpS.Text = "SAL-     " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "  CHOW"
        Me.btnJmpS.UseVisualStyleBackColor = False
        '
        'pnlJpLz
        '
        Me.pnlJpLz.BackColor = System.Drawing.Color.Silver
        Me.pnlJpLz.Controls.Add(Me.btnJmp4Lz)
        Me.pnlJpLz.Controls.Add(Me.btnJmp3Lz)
        Me.pnlJpLz.Controls.Add(Me.btnJmp2Lz)
        Me.pnlJpLz.Controls.Add(Me.btnJmp1Lz)
        Me.pnlJpLz.Controls.Add(Me.btnJmpLz)
        Me.pnlJpLz.Location = New System.Drawing.Point(12, 348)
        Me.pnlJpLz.Name = "pnlJpLz"
        Me.pnlJpLz.Size = New System.Drawing.Size(332, 60)
        Me.pnlJpLz.TabIndex = 34
        Me.pnlJpLz.Tag = "Lz"
        '
        'btnJmp4Lz
        '
        Me.btnJmp4Lz.BackColor = System.Drawing.Color.DarkBlue
        Me.btnJmp4Lz.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnJmp4Lz.Font = New System.Drawing.Font("Arial", 27.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnJmp4Lz.ForeColor = System.Drawing.Color.White
        Me.btnJmp4Lz.Location = New System.Drawing.Point(276, 4)
        Me.btnJmp4Lz.Name = "btnJmp4Lz"
        Me.btnJmp4Lz.Size = New System.Drawing.Size(52, 52)
        Me.btnJmp4Lz.TabIndex = 43
        Me.btnJmp4Lz.Tag = "4Lz"
        Me.btnJmp4Lz.Text = "4"
        Me.btnJmp4Lz.UseVisualStyleBackColor = False
        '
        'btnJmp3Lz
        '
        Me.btnJmp3Lz.BackColor = System.Drawing.Color.MediumBlue
        Me.btnJmp3Lz.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnJmp3Lz.Font = New System.Drawing.Font("Arial", 27.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnJmp3Lz.ForeColor = System.Drawing.Color.White
        Me.btnJmp3Lz.Location = New System.Drawing.Point(220, 4)
        Me.btnJmp3Lz.Name = "btnJmp3Lz"
        Me.btnJmp3Lz.Size = New System.Drawing.Size(52, 52)
        Me.btnJmp3Lz.TabIndex = 42
        Me.btnJmp3Lz.Tag = "3Lz"
        Me.btnJmp3Lz.Text = "3"
        Me.btnJmp3Lz.UseVisualStyleBackColor = False
        '
        'btnJmp2Lz
        '
        Me.btnJmp2Lz.BackColor = System.Drawing.Color.Blue
        Me.btnJmp2Lz.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnJmp2Lz.Font = New System.Drawing.Font("Arial", 27.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnJmp2Lz.ForeColor = System.Drawing.Color.White
        Me.btnJmp2Lz.Location = New System.Drawing.Point(164, 4)
        Me.btnJmp2Lz.Name = "btnJmp2Lz"
        Me.btnJmp2Lz.Size = New System.Drawing.Size(52, 52)
        Me.btnJmp2Lz.TabIndex = 41
        Me.btnJmp2Lz.Tag = "2Lz"
        Me.btnJmp2Lz.Text = "2"
        Me.btnJmp2Lz.UseVisualStyleBackColor = False
        '
        'btnJmp1Lz
        '
        Me.btnJmp1Lz.BackColor = System.Drawing.Color.RoyalBlue
        Me.btnJmp1Lz.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnJmp1Lz.Font = New System.Drawing.Font("Arial", 27.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnJmp1Lz.ForeColor = System.Drawing.Color.White
        Me.btnJmp1Lz.Location = New System.Drawing.Point(108, 4)
        Me.btnJmp1Lz.Name = "btnJmp1Lz"
        Me.btnJmp1Lz.Size = New System.Drawing.Size(52, 52)
        Me.btnJmp1Lz.TabIndex = 26
        Me.btnJmp1Lz.Tag = "1Lz"
        Me.btnJmp1Lz.Text = "1"
        Me.btnJmp1Lz.UseVisualStyleBackColor = False
        '
        'btnJmpLz
        '
        Me.btnJmpLz.BackColor = System.Drawing.Color.Black
        Me.btnJmpLz.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnJmpLz.Font = New System.Drawing.Font("Arial", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnJmpLz.ForeColor = System.Drawing.Color.White
        Me.btnJmpLz.Location = New System.Drawing.Point(8, 4)
        Me.btnJmpLz.Name = "btnJmpLz"
        Me.btnJmpLz.Size = New System.Drawing.Size(96, 52)
        Me.btnJmpLz.TabIndex = 40
        Me.btnJmpLz.Tag = "Lz"
        Me.btnJmpLz.Text = "LUTZ"
        Me.btnJmpLz.UseVisualStyleBackColor = False
        '
        'pnlJpF
        '
        Me.pnlJpF.BackColor = System.Drawing.Color.White
        Me.pnlJpF.Controls.Add(Me.btnJmp4F)
        Me.pnlJpF.Controls.Add(Me.btnJmp3F)
        Me.pnlJpF.Controls.Add(Me.btnJmp2F)
        Me.pnlJpF.Controls.Add(Me.btnJmp1F)
        Me.pnlJpF.Controls.Add(Me.btnJmpF)
        Me.pnlJpF.Location = New System.Drawing.Point(12, 284)
        Me.pnlJpF.Name = "pnlJpF"
        Me.pnlJpF.Size = New System.Drawing.Size(332, 60)
        Me.pnlJpF.TabIndex = 33
        Me.pnlJpF.Tag = "F"
        '
        'btnJmp4F
        '
        Me.btnJmp4F.BackColor = System.Drawing.Color.DarkBlue
        Me.btnJmp4F.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnJmp4F.Font = New System.Drawing.Font("Arial", 27.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnJmp4F.ForeColor = System.Drawing.Color.White
        Me.btnJmp4F.Location = New System.Drawing.Point(276, 4)
        Me.btnJmp4F.Name = "btnJmp4F"
        Me.btnJmp4F.Size = New System.Drawing.Size(52, 52)
        Me.btnJmp4F.TabIndex = 43
        Me.btnJmp4F.Tag = "4F"
        Me.btnJmp4F.Text = "4"
        Me.btnJmp4F.UseVisualStyleBackColor = False
        '
        'btnJmp3F
        '
        Me.btnJmp3F.BackColor = System.Drawing.Color.MediumBlue
        Me.btnJmp3F.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnJmp3F.Font = New System.Drawing.Font("Arial", 27.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnJmp3F.ForeColor = System.Drawing.Color.White
        Me.btnJmp3F.Location = New System.Drawing.Point(220, 4)
        Me.btnJmp3F.Name = "btnJmp3F"
        Me.btnJmp3F.Size = New System.Drawing.Size(52, 52)
        Me.btnJmp3F.TabIndex = 42
        Me.btnJmp3F.Tag = "3F"
        Me.btnJmp3F.Text = "3"
        Me.btnJmp3F.UseVisualStyleBackColor = False
        '
        'btnJmp2F
        '
        Me.btnJmp2F.BackColor = System.Drawing.Color.Blue
        Me.btnJmp2F.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnJmp2F.Font = New System.Drawing.Font("Arial", 27.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnJmp2F.ForeColor = System.Drawing.Color.White
        Me.btnJmp2F.Location = New System.Drawing.Point(164, 4)
        Me.btnJmp2F.Name = "btnJmp2F"
        Me.btnJmp2F.Size = New System.Drawing.Size(52, 52)
        Me.btnJmp2F.TabIndex = 41
        Me.btnJmp2F.Tag = "2F"
        Me.btnJmp2F.Text = "2"
        Me.btnJmp2F.UseVisualStyleBackColor = False
        '
        'btnJmp1F
        '
        Me.btnJmp1F.BackColor = System.Drawing.Color.RoyalBlue
        Me.btnJmp1F.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnJmp1F.Font = New System.Drawing.Font("Arial", 27.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnJmp1F.ForeColor = System.Drawing.Color.White
        Me.btnJmp1F.Location = New System.Drawing.Point(108, 4)
        Me.btnJmp1F.Name = "btnJmp1F"
        Me.btnJmp1F.Size = New System.Drawing.Size(52, 52)
        Me.btnJmp1F.TabIndex = 26
        Me.btnJmp1F.Tag = "1F"
        Me.btnJmp1F.Text = "1"
        Me.btnJmp1F.UseVisualStyleBackColor = False
        '
        'btnJmpF
        '
        Me.btnJmpF.BackColor = System.Drawing.Color.Black
        Me.btnJmpF.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnJmpF.Font = New System.Drawing.Font("Arial", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnJmpF.ForeColor = System.Drawing.Color.White
        Me.btnJmpF.Location = New System.Drawing.Point(8, 4)
        Me.btnJmpF.Name = "btnJmpF"
        Me.btnJmpF.Size = New System.Drawing.Size(96, 52)
        Me.btnJmpF.TabIndex = 40
        Me.btnJmpF.Tag = "F"
        Me.btnJmpF.Text = "FLIP"
        Me.btnJmpF.UseVisualStyleBackColor = False
        '
        'pnlJpLo
        '
        Me.pnlJpLo.BackColor = System.Drawing.Color.Silver
        Me.pnlJpLo.Controls.Add(Me.btnJmp4Lo)
        Me.pnlJpLo.Controls.Add(Me.btnJmp3Lo)
        Me.pnlJpLo.Controls.Add(Me.btnJmp2Lo)
        Me.pnlJpLo.Controls.Add(Me.btnJmp1Lo)
        Me.pnlJpLo.Controls.Add(Me.btnJmpLo)
        Me.pnlJpLo.Location = New System.Drawing.Point(12, 220)
        Me.pnlJpLo.Name = "pnlJpLo"
        Me.pnlJpLo.Size = New System.Drawing.Size(332, 60)
        Me.pnlJpLo.TabIndex = 32
        Me.pnlJpLo.Tag = "Lo"
        '
        'btnJmp4Lo
        '
        Me.btnJmp4Lo.BackColor = System.Drawing.Color.DarkBlue
        Me.btnJmp4Lo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnJmp4Lo.Font = New System.Drawing.Font("Arial", 27.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnJmp4Lo.ForeColor = System.Drawing.Color.White
        Me.btnJmp4Lo.Location = New System.Drawing.Point(276, 4)
        Me.btnJmp4Lo.Name = "btnJmp4Lo"
        Me.btnJmp4Lo.Size = New System.Drawing.Size(52, 52)
        Me.btnJmp4Lo.TabIndex = 43
        Me.btnJmp4Lo.Tag = "4Lo"
        Me.btnJmp4Lo.Text = "4"
        Me.btnJmp4Lo.UseVisualStyleBackColor = False
        '
        'btnJmp3Lo
        '
        Me.btnJmp3Lo.BackColor = System.Drawing.Color.MediumBlue
        Me.btnJmp3Lo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnJmp3Lo.Font = New System.Drawing.Font("Arial", 27.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnJmp3Lo.ForeColor = System.Drawing.Color.White
        Me.btnJmp3Lo.Location = New System.Drawing.Point(220, 4)
        Me.btnJmp3Lo.Name = "btnJmp3Lo"
        Me.btnJmp3Lo.Size = New System.Drawing.Size(52, 52)
        Me.btnJmp3Lo.TabIndex = 42
        Me.btnJmp3Lo.Tag = "3Lo"
        Me.btnJmp3Lo.Text = "3"
        Me.btnJmp3Lo.UseVisualStyleBackColor = False
        '
        'btnJmp2Lo
        '
        Me.btnJmp2Lo.BackColor = System.Drawing.Color.Blue
        Me.btnJmp2Lo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnJmp2Lo.Font = New System.Drawing.Font("Arial", 27.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnJmp2Lo.ForeColor = System.Drawing.Color.White
        Me.btnJmp2Lo.Location = New System.Drawing.Point(164, 4)
        Me.btnJmp2Lo.Name = "btnJmp2Lo"
        Me.btnJmp2Lo.Size = New System.Drawing.Size(52, 52)
        Me.btnJmp2Lo.TabIndex = 41
        Me.btnJmp2Lo.Tag = "2Lo"
        Me.btnJmp2Lo.Text = "2"
        Me.btnJmp2Lo.UseVisualStyleBackColor = False
        '
        'btnJmp1Lo
        '
        Me.btnJmp1Lo.BackColor = System.Drawing.Color.RoyalBlue
        Me.btnJmp1Lo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnJmp1Lo.Font = New System.Drawing.Font("Arial", 27.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnJmp1Lo.ForeColor = System.Drawing.Color.White
        Me.btnJmp1Lo.Location = New System.Drawing.Point(108, 4)
        Me.btnJmp1Lo.Name = "btnJmp1Lo"
        Me.btnJmp1Lo.Size = New System.Drawing.Size(52, 52)
        Me.btnJmp1Lo.TabIndex = 26
        Me.btnJmp1Lo.Tag = "1Lo"
        Me.btnJmp1Lo.Text = "1"
        Me.btnJmp1Lo.UseVisualStyleBackColor = False
        '
        'btnJmpLo
        '
        Me.btnJmpLo.BackColor = System.Drawing.Color.Black
        Me.btnJmpLo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnJmpLo.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnJmpLo.ForeColor = System.Drawing.Color.White
        Me.btnJmpLo.Location = New System.Drawing.Point(8, 4)
        Me.btnJmpLo.Name = "btnJmpLo"
        Me.btnJmpLo.Size = New System.Drawing.Size(96, 52)
        Me.btnJmpLo.TabIndex = 40
        Me.btnJmpLo.Tag = "Lo"
        Me.btnJmpLo.Text = "LOOP"
        Me.btnJmpLo.UseVisualStyleBackColor = False
        '
        'pnlJpT
        '
        Me.pnlJpT.BackColor = System.Drawing.Color.White
        Me.pnlJpT.Controls.Add(Me.btnJmp4T)
        Me.pnlJpT.Controls.Add(Me.btnJmp3T)
        Me.pnlJpT.Controls.Add(Me.btnJmp2T)
        Me.pnlJpT.Controls.Add(Me.btnJmp1T)
        Me.pnlJpT.Controls.Add(Me.btnJmpT)
        Me.pnlJpT.Location = New System.Drawing.Point(12, 156)
        Me.pnlJpT.Name = "pnlJpT"
        Me.pnlJpT.Size = New System.Drawing.Size(332, 60)
        Me.pnlJpT.TabIndex = 31
        Me.pnlJpT.Tag = "T"
        '
        'btnJmp4T
        '
        Me.btnJmp4T.BackColor = System.Drawing.Color.DarkBlue
        Me.btnJmp4T.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnJmp4T.Font = New System.Drawing.Font("Arial", 27.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnJmp4T.ForeColor = System.Drawing.Color.White
        Me.btnJmp4T.Location = New System.Drawing.Point(276, 4)
        Me.btnJmp4T.Name = "btnJmp4T"
        Me.btnJmp4T.Size = New System.Drawing.Size(52, 52)
        Me.btnJmp4T.TabIndex = 43
        Me.btnJmp4T.Tag = "4T"
        Me.btnJmp4T.Text = "4"
        Me.btnJmp4T.UseVisualStyleBackColor = False
        '
        'btnJmp3T
        '
        Me.btnJmp3T.BackColor = System.Drawing.Color.MediumBlue
        Me.btnJmp3T.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnJmp3T.Font = New System.Drawing.Font("Arial", 27.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnJmp3T.ForeColor = System.Drawing.Color.White
        Me.btnJmp3T.Location = New System.Drawing.Point(220, 4)
        Me.btnJmp3T.Name = "btnJmp3T"
        Me.btnJmp3T.Size = New System.Drawing.Size(52, 52)
        Me.btnJmp3T.TabIndex = 42
        Me.btnJmp3T.Tag = "3T"
        Me.btnJmp3T.Text = "3"
        Me.btnJmp3T.UseVisualStyleBackColor = False
        '
        'btnJmp2T
        '
        Me.btnJmp2T.BackColor = System.Drawing.Color.Blue
        Me.btnJmp2T.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnJmp2T.Font = New System.Drawing.Font("Arial", 27.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnJmp2T.ForeColor = System.Drawing.Color.White
        Me.btnJmp2T.Location = New System.Drawing.Point(164, 4)
        Me.btnJmp2T.Name = "btnJmp2T"
        Me.btnJmp2T.Size = New System.Drawing.Size(52, 52)
        Me.btnJmp2T.TabIndex = 41
        Me.btnJmp2T.Tag = "2T"
        Me.btnJmp2T.Text = "2"
        Me.btnJmp2T.UseVisualStyleBackColor = False
        '
        'btnJmp1T
        '
        Me.btnJmp1T.BackColor = System.Drawing.Color.RoyalBlue
        Me.btnJmp1T.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnJmp1T.Font = New System.Drawing.Font("Arial", 27.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnJmp1T.ForeColor = System.Drawing.Color.White
        Me.btnJmp1T.Location = New System.Drawing.Point(108, 4)
        Me.btnJmp1T.Name = "btnJmp1T"
        Me.btnJmp1T.Size = New System.Drawing.Size(52, 52)
        Me.btnJmp1T.TabIndex = 26
        Me.btnJmp1T.Tag = "1T"
        Me.btnJmp1T.Text = "1"
        Me.btnJmp1T.UseVisualStyleBackColor = False
        '
        'btnJmpT
        '
        Me.btnJmpT.BackColor = System.Drawing.Color.Black
        Me.btnJmpT.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnJmpT.Font = New System.Drawing.Font("Arial", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnJmpT.ForeColor = System.Drawing.Color.White
        Me.btnJmpT.Location = New System.Drawing.Point(8, 4)
        Me.btnJmpT.Name = "btnJmpT"
        Me.btnJmpT.Size = New System.Drawing.Size(96, 52)
        Me.btnJmpT.TabIndex = 40
        Me.btnJmpT.Tag = "T"
        Me.btnJmpT.Text = "TOE LOOP" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.btnJmpT.UseVisualStyleBackColor = False
        '
        'btnJmp1W
        '
        Me.btnJmp1W.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.btnJmp1W.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnJmp1W.Font = New System.Drawing.Font("Arial", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnJmp1W.ForeColor = System.Drawing.Color.Black
        Me.btnJmp1W.Location = New System.Drawing.Point(540, 8)
        Me.btnJmp1W.Name = "btnJmp1W"
        Me.btnJmp1W.Size = New System.Drawing.Size(156, 42)
        Me.btnJmp1W.TabIndex = 30
        Me.btnJmp1W.Tag = "1W"
        Me.btnJmp1W.Text = "WALTZ"
        Me.btnJmp1W.UseVisualStyleBackColor = False
        '
        'btnJmpRep
        '
        Me.btnJmpRep.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnJmpRep.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnJmpRep.Font = New System.Drawing.Font("Arial", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnJmpRep.ForeColor = System.Drawing.Color.White
        Me.btnJmpRep.Location = New System.Drawing.Point(372, 8)
        Me.btnJmpRep.Name = "btnJmpRep"
        Me.btnJmpRep.Size = New System.Drawing.Size(156, 42)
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
        Me.btnJmpSeq.Location = New System.Drawing.Point(184, 8)
        Me.btnJmpSeq.Name = "btnJmpSeq"
        Me.btnJmpSeq.Size = New System.Drawing.Size(156, 40)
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
        Me.btnJmpCombo.Location = New System.Drawing.Point(16, 8)
        Me.btnJmpCombo.Name = "btnJmpCombo"
        Me.btnJmpCombo.Size = New System.Drawing.Size(156, 40)
        Me.btnJmpCombo.TabIndex = 27
        Me.btnJmpCombo.Tag = "+COMBO"
        Me.btnJmpCombo.Text = "+COMBO"
        Me.btnJmpCombo.UseVisualStyleBackColor = False
        '
        'pnlJpA
        '
        Me.pnlJpA.BackColor = System.Drawing.Color.Silver
        Me.pnlJpA.Controls.Add(Me.btnJmp4A)
        Me.pnlJpA.Controls.Add(Me.btnJmp3A)
        Me.pnlJpA.Controls.Add(Me.btnJmp2A)
        Me.pnlJpA.Controls.Add(Me.btnJmp1A)
        Me.pnlJpA.Controls.Add(Me.btnJmpA)
        Me.pnlJpA.Location = New System.Drawing.Point(12, 92)
        Me.pnlJpA.Name = "pnlJpA"
        Me.pnlJpA.Size = New System.Drawing.Size(332, 60)
        Me.pnlJpA.TabIndex = 0
        Me.pnlJpA.Tag = "A"
        '
        'btnJmp4A
        '
        Me.btnJmp4A.BackColor = System.Drawing.Color.DarkBlue
        Me.btnJmp4A.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnJmp4A.Font = New System.Drawing.Font("Arial", 27.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnJmp4A.ForeColor = System.Drawing.Color.White
        Me.btnJmp4A.Location = New System.Drawing.Point(276, 4)
        Me.btnJmp4A.Name = "btnJmp4A"
        Me.btnJmp4A.Size = New System.Drawing.Size(52, 52)
        Me.btnJmp4A.TabIndex = 43
        Me.btnJmp4A.Tag = "4A"
        Me.btnJmp4A.Text = "4"
        Me.btnJmp4A.UseVisualStyleBackColor = False
        '
        'btnJmp3A
        '
        Me.btnJmp3A.BackColor = System.Drawing.Color.MediumBlue
        Me.btnJmp3A.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnJmp3A.Font = New System.Drawing.Font("Arial", 27.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnJmp3A.ForeColor = System.Drawing.Color.White
        Me.btnJmp3A.Location = New System.Drawing.Point(220, 4)
        Me.btnJmp3A.Name = "btnJmp3A"
        Me.btnJmp3A.Size = New System.Drawing.Size(52, 52)
        Me.btnJmp3A.TabIndex = 42
        Me.btnJmp3A.Tag = "3A"
        Me.btnJmp3A.Text = "3"
        Me.btnJmp3A.UseVisualStyleBackColor = False
        '
        'btnJmp2A
        '
        Me.btnJmp2A.BackColor = System.Drawing.Color.Blue
        Me.btnJmp2A.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnJmp2A.Font = New System.Drawing.Font("Arial", 27.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnJmp2A.ForeColor = System.Drawing.Color.White
        Me.btnJmp2A.Location = New System.Drawing.Point(164, 4)
        Me.btnJmp2A.Name = "btnJmp2A"
        Me.btnJmp2A.Size = New System.Drawing.Size(52, 52)
        Me.btnJmp2A.TabIndex = 41
        Me.btnJmp2A.Tag = "2A"
        Me.btnJmp2A.Text = "2"
        Me.btnJmp2A.UseVisualStyleBackColor = False
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.Color.DimGray
        Me.TabPage2.Controls.Add(Me.Label4)
        Me.TabPage2.Controls.Add(Me.Label3)
        Me.TabPage2.Controls.Add(Me.pnlPif)
        Me.TabPage2.Controls.Add(Me.pnlDsBo)
        Me.TabPage2.Controls.Add(Me.pnlDsBi)
        Me.TabPage2.Controls.Add(Me.pnlDsFo)
        Me.TabPage2.Controls.Add(Me.pnlDsFi)
        Me.TabPage2.Controls.Add(Me.pnlStSq)
        Me.TabPage2.Controls.Add(Me.pnlChSq)
        Me.TabPage2.Location = New System.Drawing.Point(4, 54)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(709, 548)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Steps/Choreo/Death"
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label4.Font = New System.Drawing.Font("Arial", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(12, 180)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(264, 40)
        Me.Label4.TabIndex = 53
        Me.Label4.Text = "DEATH SPIRALS"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label3.Font = New System.Drawing.Font("Arial", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(12, 12)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(108, 40)
        Me.Label3.TabIndex = 52
        Me.Label3.Text = "STEP"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnlPif
        '
        Me.pnlPif.BackColor = System.Drawing.Color.Silver
        Me.pnlPif.Controls.Add(Me.btnPiF1)
        Me.pnlPif.Controls.Add(Me.btnPiF)
        Me.pnlPif.Location = New System.Drawing.Point(12, 464)
        Me.pnlPif.Name = "pnlPif"
        Me.pnlPif.Size = New System.Drawing.Size(684, 52)
        Me.pnlPif.TabIndex = 47
        Me.pnlPif.Tag = "PiF"
        '
        'btnPiF1
        '
        Me.btnPiF1.BackColor = System.Drawing.Color.Green
        Me.btnPiF1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPiF1.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPiF1.ForeColor = System.Drawing.Color.White
        Me.btnPiF1.Location = New System.Drawing.Point(348, 4)
        Me.btnPiF1.Name = "btnPiF1"
        Me.btnPiF1.Size = New System.Drawing.Size(124, 44)
        Me.btnPiF1.TabIndex = 42
        Me.btnPiF1.Tag = "PiF1"
        Me.btnPiF1.Text = "1"
        Me.btnPiF1.UseVisualStyleBackColor = False
        '
        'btnPiF
        '
        Me.btnPiF.BackColor = System.Drawing.Color.Black
        Me.btnPiF.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPiF.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPiF.ForeColor = System.Drawing.Color.White
        Me.btnPiF.Location = New System.Drawing.Point(8, 4)
        Me.btnPiF.Name = "btnPiF"
        Me.btnPiF.Size = New System.Drawing.Size(284, 44)
        Me.btnPiF.TabIndex = 40
        Me.btnPiF.TabStop = False
        Me.btnPiF.Tag = "PiF"
        Me.btnPiF.Text = "PIVOT FIGURE"
        Me.btnPiF.UseVisualStyleBackColor = False
        '
        'pnlDsBo
        '
        Me.pnlDsBo.BackColor = System.Drawing.Color.White
        Me.pnlDsBo.Controls.Add(Me.btnBoDsB)
        Me.pnlDsBo.Controls.Add(Me.btnBoDs4)
        Me.pnlDsBo.Controls.Add(Me.btnBoDs3)
        Me.pnlDsBo.Controls.Add(Me.btnBoDs2)
        Me.pnlDsBo.Controls.Add(Me.btnBoDs1)
        Me.pnlDsBo.Controls.Add(Me.btnBoDs)
        Me.pnlDsBo.Location = New System.Drawing.Point(12, 392)
        Me.pnlDsBo.Name = "pnlDsBo"
        Me.pnlDsBo.Size = New System.Drawing.Size(684, 53)
        Me.pnlDsBo.TabIndex = 46
        Me.pnlDsBo.Tag = "BoDs"
        '
        'btnBoDsB
        '
        Me.btnBoDsB.BackColor = System.Drawing.Color.OliveDrab
        Me.btnBoDsB.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnBoDsB.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBoDsB.ForeColor = System.Drawing.Color.White
        Me.btnBoDsB.Location = New System.Drawing.Point(348, 4)
        Me.btnBoDsB.Name = "btnBoDsB"
        Me.btnBoDsB.Size = New System.Drawing.Size(60, 44)
        Me.btnBoDsB.TabIndex = 46
        Me.btnBoDsB.Tag = "BoDsB"
        Me.btnBoDsB.Text = "B"
        Me.btnBoDsB.UseVisualStyleBackColor = False
        '
        'btnBoDs4
        '
        Me.btnBoDs4.BackColor = System.Drawing.Color.DarkGreen
        Me.btnBoDs4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnBoDs4.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBoDs4.ForeColor = System.Drawing.Color.White
        Me.btnBoDs4.Location = New System.Drawing.Point(620, 4)
        Me.btnBoDs4.Name = "btnBoDs4"
        Me.btnBoDs4.Size = New System.Drawing.Size(60, 44)
        Me.btnBoDs4.TabIndex = 45
        Me.btnBoDs4.Tag = "BoDs4"
        Me.btnBoDs4.Text = "4"
        Me.btnBoDs4.UseVisualStyleBackColor = False
        '
        'btnBoDs3
        '
        Me.btnBoDs3.BackColor = System.Drawing.Color.Green
        Me.btnBoDs3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnBoDs3.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBoDs3.ForeColor = System.Drawing.Color.White
        Me.btnBoDs3.Location = New System.Drawing.Point(552, 4)
        Me.btnBoDs3.Name = "btnBoDs3"
        Me.btnBoDs3.Size = New System.Drawing.Size(60, 44)
        Me.btnBoDs3.TabIndex = 44
        Me.btnBoDs3.Tag = "BoDs3"
        Me.btnBoDs3.Text = "3"
        Me.btnBoDs3.UseVisualStyleBackColor = False
        '
        'btnBoDs2
        '
        Me.btnBoDs2.BackColor = System.Drawing.Color.ForestGreen
        Me.btnBoDs2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnBoDs2.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBoDs2.ForeColor = System.Drawing.Color.White
        Me.btnBoDs2.Location = New System.Drawing.Point(484, 4)
        Me.btnBoDs2.Name = "btnBoDs2"
        Me.btnBoDs2.Size = New System.Drawing.Size(60, 44)
        Me.btnBoDs2.TabIndex = 43
        Me.btnBoDs2.Tag = "BoDs2"
        Me.btnBoDs2.Text = "2"
        Me.btnBoDs2.UseVisualStyleBackColor = False
        '
        'btnBoDs1
        '
        Me.btnBoDs1.BackColor = System.Drawing.Color.ForestGreen
        Me.btnBoDs1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnBoDs1.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBoDs1.ForeColor = System.Drawing.Color.White
        Me.btnBoDs1.Location = New System.Drawing.Point(416, 4)
        Me.btnBoDs1.Name = "btnBoDs1"
        Me.btnBoDs1.Size = New System.Drawing.Size(60, 44)
        Me.btnBoDs1.TabIndex = 42
        Me.btnBoDs1.Tag = "BoDs1"
        Me.btnBoDs1.Text = "1"
        Me.btnBoDs1.UseVisualStyleBackColor = False
        '
        'btnBoDs
        '
        Me.btnBoDs.BackColor = System.Drawing.Color.Black
        Me.btnBoDs.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnBoDs.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBoDs.ForeColor = System.Drawing.Color.White
        Me.btnBoDs.Location = New System.Drawing.Point(8, 4)
        Me.btnBoDs.Name = "btnBoDs"
        Me.btnBoDs.Size = New System.Drawing.Size(284, 44)
        Me.btnBoDs.TabIndex = 40
        Me.btnBoDs.Tag = "BoDs"
        Me.btnBoDs.Text = "BO"
        Me.btnBoDs.UseVisualStyleBackColor = False
        '
        'pnlDsBi
        '
        Me.pnlDsBi.BackColor = System.Drawing.Color.Silver
        Me.pnlDsBi.Controls.Add(Me.btnBiDsB)
        Me.pnlDsBi.Controls.Add(Me.btnBiDs4)
        Me.pnlDsBi.Controls.Add(Me.btnBiDs3)
        Me.pnlDsBi.Controls.Add(Me.btnBiDs2)
        Me.pnlDsBi.Controls.Add(Me.btnBiDs1)
        Me.pnlDsBi.Controls.Add(Me.btnBiDs)
        Me.pnlDsBi.Location = New System.Drawing.Point(12, 336)
        Me.pnlDsBi.Name = "pnlDsBi"
        Me.pnlDsBi.Size = New System.Drawing.Size(684, 53)
        Me.pnlDsBi.TabIndex = 45
        Me.pnlDsBi.Tag = "BiDs"
        '
        'btnBiDsB
        '
        Me.btnBiDsB.BackColor = System.Drawing.Color.OliveDrab
        Me.btnBiDsB.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnBiDsB.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBiDsB.ForeColor = System.Drawing.Color.White
        Me.btnBiDsB.Location = New System.Drawing.Point(348, 4)
        Me.btnBiDsB.Name = "btnBiDsB"
        Me.btnBiDsB.Size = New System.Drawing.Size(60, 44)
        Me.btnBiDsB.TabIndex = 46
        Me.btnBiDsB.Tag = "BiDsB"
        Me.btnBiDsB.Text = "B"
        Me.btnBiDsB.UseVisualStyleBackColor = False
        '
        'btnBiDs4
        '
        Me.btnBiDs4.BackColor = System.Drawing.Color.DarkGreen
        Me.btnBiDs4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnBiDs4.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBiDs4.ForeColor = System.Drawing.Color.White
        Me.btnBiDs4.Location = New System.Drawing.Point(620, 4)
        Me.btnBiDs4.Name = "btnBiDs4"
        Me.btnBiDs4.Size = New System.Drawing.Size(60, 44)
        Me.btnBiDs4.TabIndex = 45
        Me.btnBiDs4.Tag = "BiDs4"
        Me.btnBiDs4.Text = "4"
        Me.btnBiDs4.UseVisualStyleBackColor = False
        '
        'btnBiDs3
        '
        Me.btnBiDs3.BackColor = System.Drawing.Color.Green
        Me.btnBiDs3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnBiDs3.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBiDs3.ForeColor = System.Drawing.Color.White
        Me.btnBiDs3.Location = New System.Drawing.Point(552, 4)
        Me.btnBiDs3.Name = "btnBiDs3"
        Me.btnBiDs3.Size = New System.Drawing.Size(60, 44)
        Me.btnBiDs3.TabIndex = 44
        Me.btnBiDs3.Tag = "BiDs3"
        Me.btnBiDs3.Text = "3"
        Me.btnBiDs3.UseVisualStyleBackColor = False
        '
        'btnBiDs2
        '
        Me.btnBiDs2.BackColor = System.Drawing.Color.ForestGreen
        Me.btnBiDs2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnBiDs2.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBiDs2.ForeColor = System.Drawing.Color.White
        Me.btnBiDs2.Location = New System.Drawing.Point(484, 4)
        Me.btnBiDs2.Name = "btnBiDs2"
        Me.btnBiDs2.Size = New System.Drawing.Size(60, 44)
        Me.btnBiDs2.TabIndex = 43
        Me.btnBiDs2.Tag = "BiDs2"
        Me.btnBiDs2.Text = "2"
        Me.btnBiDs2.UseVisualStyleBackColor = False
        '
        'btnBiDs1
        '
        Me.btnBiDs1.BackColor = System.Drawing.Color.ForestGreen
        Me.btnBiDs1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnBiDs1.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBiDs1.ForeColor = System.Drawing.Color.White
        Me.btnBiDs1.Location = New System.Drawing.Point(416, 4)
        Me.btnBiDs1.Name = "btnBiDs1"
        Me.btnBiDs1.Size = New System.Drawing.Size(60, 44)
        Me.btnBiDs1.TabIndex = 42
        Me.btnBiDs1.Tag = "BiDs1"
        Me.btnBiDs1.Text = "1"
        Me.btnBiDs1.UseVisualStyleBackColor = False
        '
        'btnBiDs
        '
        Me.btnBiDs.BackColor = System.Drawing.Color.Black
        Me.btnBiDs.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnBiDs.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBiDs.ForeColor = System.Drawing.Color.White
        Me.btnBiDs.Location = New System.Drawing.Point(8, 4)
        Me.btnBiDs.Name = "btnBiDs"
        Me.btnBiDs.Size = New System.Drawing.Size(284, 44)
        Me.btnBiDs.TabIndex = 40
        Me.btnBiDs.Tag = "BiDs"
        Me.btnBiDs.Text = "BI"
        Me.btnBiDs.UseVisualStyleBackColor = False
        '
        'pnlDsFo
        '
        Me.pnlDsFo.BackColor = System.Drawing.Color.White
        Me.pnlDsFo.Controls.Add(Me.btnFoDsB)
        Me.pnlDsFo.Controls.Add(Me.btnFoDs4)
        Me.pnlDsFo.Controls.Add(Me.btnFoDs3)
        Me.pnlDsFo.Controls.Add(Me.btnFoDs2)
        Me.pnlDsFo.Controls.Add(Me.btnFoDs1)
        Me.pnlDsFo.Controls.Add(Me.btnFoDs)
        Me.pnlDsFo.Location = New System.Drawing.Point(12, 280)
        Me.pnlDsFo.Name = "pnlDsFo"
        Me.pnlDsFo.Size = New System.Drawing.Size(684, 52)
        Me.pnlDsFo.TabIndex = 44
        Me.pnlDsFo.Tag = "FoDs"
        '
        'btnFoDsB
        '
        Me.btnFoDsB.BackColor = System.Drawing.Color.OliveDrab
        Me.btnFoDsB.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnFoDsB.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFoDsB.ForeColor = System.Drawing.Color.White
        Me.btnFoDsB.Location = New System.Drawing.Point(348, 4)
        Me.btnFoDsB.Name = "btnFoDsB"
        Me.btnFoDsB.Size = New System.Drawing.Size(60, 44)
        Me.btnFoDsB.TabIndex = 46
        Me.btnFoDsB.Tag = "FoDsB"
        Me.btnFoDsB.Text = "B"
        Me.btnFoDsB.UseVisualStyleBackColor = False
        '
        'btnFoDs4
        '
        Me.btnFoDs4.BackColor = System.Drawing.Color.DarkGreen
        Me.btnFoDs4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnFoDs4.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFoDs4.ForeColor = System.Drawing.Color.White
        Me.btnFoDs4.Location = New System.Drawing.Point(620, 4)
        Me.btnFoDs4.Name = "btnFoDs4"
        Me.btnFoDs4.Size = New System.Drawing.Size(60, 44)
        Me.btnFoDs4.TabIndex = 45
        Me.btnFoDs4.Tag = "FoDs4"
        Me.btnFoDs4.Text = "4"
        Me.btnFoDs4.UseVisualStyleBackColor = False
        '
        'btnFoDs3
        '
        Me.btnFoDs3.BackColor = System.Drawing.Color.Green
        Me.btnFoDs3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnFoDs3.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFoDs3.ForeColor = System.Drawing.Color.White
        Me.btnFoDs3.Location = New System.Drawing.Point(552, 4)
        Me.btnFoDs3.Name = "btnFoDs3"
        Me.btnFoDs3.Size = New System.Drawing.Size(60, 44)
        Me.btnFoDs3.TabIndex = 44
        Me.btnFoDs3.Tag = "FoDs3"
        Me.btnFoDs3.Text = "3"
        Me.btnFoDs3.UseVisualStyleBackColor = False
        '
        'btnFoDs2
        '
        Me.btnFoDs2.BackColor = System.Drawing.Color.ForestGreen
        Me.btnFoDs2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnFoDs2.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFoDs2.ForeColor = System.Drawing.Color.White
        Me.btnFoDs2.Location = New System.Drawing.Point(484, 4)
        Me.btnFoDs2.Name = "btnFoDs2"
        Me.btnFoDs2.Size = New System.Drawing.Size(60, 44)
        Me.btnFoDs2.TabIndex = 43
        Me.btnFoDs2.Tag = "FoDs2"
        Me.btnFoDs2.Text = "2"
        Me.btnFoDs2.UseVisualStyleBackColor = False
        '
        'btnFoDs1
        '
        Me.btnFoDs1.BackColor = System.Drawing.Color.ForestGreen
        Me.btnFoDs1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnFoDs1.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFoDs1.ForeColor = System.Drawing.Color.White
        Me.btnFoDs1.Location = New System.Drawing.Point(416, 4)
        Me.btnFoDs1.Name = "btnFoDs1"
        Me.btnFoDs1.Size = New System.Drawing.Size(60, 44)
        Me.btnFoDs1.TabIndex = 42
        Me.btnFoDs1.Tag = "FoDs1"
        Me.btnFoDs1.Text = "1"
        Me.btnFoDs1.UseVisualStyleBackColor = False
        '
        'btnFoDs
        '
        Me.btnFoDs.BackColor = System.Drawing.Color.Black
        Me.btnFoDs.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnFoDs.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFoDs.ForeColor = System.Drawing.Color.White
        Me.btnFoDs.Location = New System.Drawing.Point(8, 4)
        Me.btnFoDs.Name = "btnFoDs"
        Me.btnFoDs.Size = New System.Drawing.Size(284, 44)
        Me.btnFoDs.TabIndex = 40
        Me.btnFoDs.Tag = "FoDs"
        Me.btnFoDs.Text = "FO"
        Me.btnFoDs.UseVisualStyleBackColor = False
        '
        'pnlDsFi
        '
        Me.pnlDsFi.BackColor = System.Drawing.Color.Silver
        Me.pnlDsFi.Controls.Add(Me.btnFiDsB)
        Me.pnlDsFi.Controls.Add(Me.btnFiDs4)
        Me.pnlDsFi.Controls.Add(Me.btnFiDs3)
        Me.pnlDsFi.Controls.Add(Me.btnFiDs2)
        Me.pnlDsFi.Controls.Add(Me.btnFiDs1)
        Me.pnlDsFi.Controls.Add(Me.btnFiDs)
        Me.pnlDsFi.Location = New System.Drawing.Point(12, 224)
        Me.pnlDsFi.Name = "pnlDsFi"
        Me.pnlDsFi.Size = New System.Drawing.Size(684, 52)
        Me.pnlDsFi.TabIndex = 43
        Me.pnlDsFi.Tag = "FiDs"
        '
        'btnFiDsB
        '
        Me.btnFiDsB.BackColor = System.Drawing.Color.OliveDrab
        Me.btnFiDsB.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnFiDsB.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFiDsB.ForeColor = System.Drawing.Color.White
        Me.btnFiDsB.Location = New System.Drawing.Point(348, 4)
        Me.btnFiDsB.Name = "btnFiDsB"
        Me.btnFiDsB.Size = New System.Drawing.Size(60, 44)
        Me.btnFiDsB.TabIndex = 46
        Me.btnFiDsB.Tag = "FiDsB"
        Me.btnFiDsB.Text = "B"
        Me.btnFiDsB.UseVisualStyleBackColor = False
        '
        'btnFiDs4
        '
        Me.btnFiDs4.BackColor = System.Drawing.Color.DarkGreen
        Me.btnFiDs4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnFiDs4.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFiDs4.ForeColor = System.Drawing.Color.White
        Me.btnFiDs4.Location = New System.Drawing.Point(620, 4)
        Me.btnFiDs4.Name = "btnFiDs4"
        Me.btnFiDs4.Size = New System.Drawing.Size(60, 44)
        Me.btnFiDs4.TabIndex = 45
        Me.btnFiDs4.Tag = "FiDs4"
        Me.btnFiDs4.Text = "4"
        Me.btnFiDs4.UseVisualStyleBackColor = False
        '
        'btnFiDs3
        '
        Me.btnFiDs3.BackColor = System.Drawing.Color.Green
        Me.btnFiDs3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnFiDs3.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFiDs3.ForeColor = System.Drawing.Color.White
        Me.btnFiDs3.Location = New System.Drawing.Point(552, 4)
        Me.btnFiDs3.Name = "btnFiDs3"
        Me.btnFiDs3.Size = New System.Drawing.Size(60, 44)
        Me.btnFiDs3.TabIndex = 44
        Me.btnFiDs3.Tag = "FiDs3"
        Me.btnFiDs3.Text = "3"
        Me.btnFiDs3.UseVisualStyleBackColor = False
        '
        'btnFiDs2
        '
        Me.btnFiDs2.BackColor = System.Drawing.Color.ForestGreen
        Me.btnFiDs2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnFiDs2.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFiDs2.ForeColor = System.Drawing.Color.White
        Me.btnFiDs2.Location = New System.Drawing.Point(484, 4)
        Me.btnFiDs2.Name = "btnFiDs2"
        Me.btnFiDs2.Size = New System.Drawing.Size(60, 44)
        Me.btnFiDs2.TabIndex = 43
        Me.btnFiDs2.Tag = "FiDs2"
        Me.btnFiDs2.Text = "2"
        Me.btnFiDs2.UseVisualStyleBackColor = False
        '
        'btnFiDs1
        '
        Me.btnFiDs1.BackColor = System.Drawing.Color.ForestGreen
        Me.btnFiDs1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnFiDs1.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFiDs1.ForeColor = System.Drawing.Color.White
        Me.btnFiDs1.Location = New System.Drawing.Point(416, 4)
        Me.btnFiDs1.Name = "btnFiDs1"
        Me.btnFiDs1.Size = New System.Drawing.Size(60, 44)
        Me.btnFiDs1.TabIndex = 42
        Me.btnFiDs1.Tag = "FiDs1"
        Me.btnFiDs1.Text = "1"
        Me.btnFiDs1.UseVisualStyleBackColor = False
        '
        'btnFiDs
        '
        Me.btnFiDs.BackColor = System.Drawing.Color.Black
        Me.btnFiDs.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnFiDs.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFiDs.ForeColor = System.Drawing.Color.White
        Me.btnFiDs.Location = New System.Drawing.Point(8, 4)
        Me.btnFiDs.Name = "btnFiDs"
        Me.btnFiDs.Size = New System.Drawing.Size(284, 44)
        Me.btnFiDs.TabIndex = 40
        Me.btnFiDs.Tag = "FiDs"
        Me.btnFiDs.Text = "FI"
        Me.btnFiDs.UseVisualStyleBackColor = False
        '
        'pnlStSq
        '
        Me.pnlStSq.BackColor = System.Drawing.Color.Silver
        Me.pnlStSq.Controls.Add(Me.btnStSqB)
        Me.pnlStSq.Controls.Add(Me.btnStSq4)
        Me.pnlStSq.Controls.Add(Me.btnStSq3)
        Me.pnlStSq.Controls.Add(Me.btnStSq2)
        Me.pnlStSq.Controls.Add(Me.btnStSq1)
        Me.pnlStSq.Controls.Add(Me.btnStSq)
        Me.pnlStSq.Location = New System.Drawing.Point(12, 56)
        Me.pnlStSq.Name = "pnlStSq"
        Me.pnlStSq.Size = New System.Drawing.Size(684, 52)
        Me.pnlStSq.TabIndex = 41
        Me.pnlStSq.Tag = "StSq"
        '
        'btnStSqB
        '
        Me.btnStSqB.BackColor = System.Drawing.Color.OliveDrab
        Me.btnStSqB.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnStSqB.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnStSqB.ForeColor = System.Drawing.Color.White
        Me.btnStSqB.Location = New System.Drawing.Point(348, 4)
        Me.btnStSqB.Name = "btnStSqB"
        Me.btnStSqB.Size = New System.Drawing.Size(60, 44)
        Me.btnStSqB.TabIndex = 46
        Me.btnStSqB.Tag = "StSqB"
        Me.btnStSqB.Text = "B"
        Me.btnStSqB.UseVisualStyleBackColor = False
        '
        'btnStSq4
        '
        Me.btnStSq4.BackColor = System.Drawing.Color.DarkGreen
        Me.btnStSq4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnStSq4.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnStSq4.ForeColor = System.Drawing.Color.White
        Me.btnStSq4.Location = New System.Drawing.Point(620, 4)
        Me.btnStSq4.Name = "btnStSq4"
        Me.btnStSq4.Size = New System.Drawing.Size(60, 44)
        Me.btnStSq4.TabIndex = 45
        Me.btnStSq4.Tag = "StSq4"
        Me.btnStSq4.Text = "4"
        Me.btnStSq4.UseVisualStyleBackColor = False
        '
        'btnStSq3
        '
        Me.btnStSq3.BackColor = System.Drawing.Color.Green
        Me.btnStSq3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnStSq3.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnStSq3.ForeColor = System.Drawing.Color.White
        Me.btnStSq3.Location = New System.Drawing.Point(552, 4)
        Me.btnStSq3.Name = "btnStSq3"
        Me.btnStSq3.Size = New System.Drawing.Size(60, 44)
        Me.btnStSq3.TabIndex = 44
        Me.btnStSq3.Tag = "StSq3"
        Me.btnStSq3.Text = "3"
        Me.btnStSq3.UseVisualStyleBackColor = False
        '
        'btnStSq2
        '
        Me.btnStSq2.BackColor = System.Drawing.Color.ForestGreen
        Me.btnStSq2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnStSq2.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnStSq2.ForeColor = System.Drawing.Color.White
        Me.btnStSq2.Location = New System.Drawing.Point(484, 4)
        Me.btnStSq2.Name = "btnStSq2"
        Me.btnStSq2.Size = New System.Drawing.Size(60, 44)
        Me.btnStSq2.TabIndex = 43
        Me.btnStSq2.Tag = "StSq2"
        Me.btnStSq2.Text = "2"
        Me.btnStSq2.UseVisualStyleBackColor = False
        '
        'btnStSq1
        '
        Me.btnStSq1.BackColor = System.Drawing.Color.ForestGreen
        Me.btnStSq1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnStSq1.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnStSq1.ForeColor = System.Drawing.Color.White
        Me.btnStSq1.Location = New System.Drawing.Point(416, 4)
        Me.btnStSq1.Name = "btnStSq1"
        Me.btnStSq1.Size = New System.Drawing.Size(60, 44)
        Me.btnStSq1.TabIndex = 42
        Me.btnStSq1.Tag = "StSq1"
        Me.btnStSq1.Text = "1"
        Me.btnStSq1.UseVisualStyleBackColor = False
        '
        'btnStSq
        '
        Me.btnStSq.BackColor = System.Drawing.Color.Black
        Me.btnStSq.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnStSq.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnStSq.ForeColor = System.Drawing.Color.White
        Me.btnStSq.Location = New System.Drawing.Point(8, 4)
        Me.btnStSq.Name = "btnStSq"
        Me.btnStSq.Size = New System.Drawing.Size(284, 44)
        Me.btnStSq.TabIndex = 40
        Me.btnStSq.Tag = "StSq"
        Me.btnStSq.Text = "STEP SEQ."
        Me.btnStSq.UseVisualStyleBackColor = False
        '
        'pnlChSq
        '
        Me.pnlChSq.BackColor = System.Drawing.Color.White
        Me.pnlChSq.Controls.Add(Me.btnChSq1)
        Me.pnlChSq.Controls.Add(Me.btnChSq)
        Me.pnlChSq.Location = New System.Drawing.Point(12, 112)
        Me.pnlChSq.Name = "pnlChSq"
        Me.pnlChSq.Size = New System.Drawing.Size(684, 52)
        Me.pnlChSq.TabIndex = 31
        Me.pnlChSq.Tag = "ChSq"
        '
        'btnChSq1
        '
        Me.btnChSq1.BackColor = System.Drawing.Color.Green
        Me.btnChSq1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnChSq1.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnChSq1.ForeColor = System.Drawing.Color.White
        Me.btnChSq1.Location = New System.Drawing.Point(348, 4)
        Me.btnChSq1.Name = "btnChSq1"
        Me.btnChSq1.Size = New System.Drawing.Size(128, 44)
        Me.btnChSq1.TabIndex = 43
        Me.btnChSq1.Tag = "ChSq1"
        Me.btnChSq1.Text = "1"
        Me.btnChSq1.UseVisualStyleBackColor = False
        '
        'btnChSq
        '
        Me.btnChSq.BackColor = System.Drawing.Color.Black
        Me.btnChSq.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnChSq.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnChSq.ForeColor = System.Drawing.Color.White
        Me.btnChSq.Location = New System.Drawing.Point(8, 4)
        Me.btnChSq.Name = "btnChSq"
        Me.btnChSq.Size = New System.Drawing.Size(284, 44)
        Me.btnChSq.TabIndex = 40
        Me.btnChSq.Tag = "ChSq"
        Me.btnChSq.Text = "CHOREO SEQ."
        Me.btnChSq.UseVisualStyleBackColor = False
        '
        'TabPage3
        '
        Me.TabPage3.BackColor = System.Drawing.Color.Gray
        Me.TabPage3.Controls.Add(Me.btnFlyingSpin)
        Me.TabPage3.Controls.Add(Me.btnSpn)
        Me.TabPage3.Controls.Add(Me.Label2)
        Me.TabPage3.Controls.Add(Me.lbSpin)
        Me.TabPage3.Controls.Add(Me.pnlPSpCo)
        Me.TabPage3.Controls.Add(Me.pnlPSp)
        Me.TabPage3.Controls.Add(Me.pnlSpC)
        Me.TabPage3.Controls.Add(Me.pnlSpU)
        Me.TabPage3.Controls.Add(Me.pnlSpL)
        Me.TabPage3.Controls.Add(Me.pnlSpCo)
        Me.TabPage3.Controls.Add(Me.pnlSpS)
        Me.TabPage3.Location = New System.Drawing.Point(4, 54)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(709, 548)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Spins / Pair Spin"
        '
        'btnFlyingSpin
        '
        Me.btnFlyingSpin.BackColor = System.Drawing.Color.Black
        Me.btnFlyingSpin.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnFlyingSpin.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFlyingSpin.ForeColor = System.Drawing.Color.White
        Me.btnFlyingSpin.Location = New System.Drawing.Point(344, 12)
        Me.btnFlyingSpin.Name = "btnFlyingSpin"
        Me.btnFlyingSpin.Size = New System.Drawing.Size(208, 40)
        Me.btnFlyingSpin.TabIndex = 69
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

    End Sub

End Class
