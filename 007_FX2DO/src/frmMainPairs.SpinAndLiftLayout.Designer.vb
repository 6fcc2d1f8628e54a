Partial Class frmMainPairs
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Me.btnSpn.Location = New System.Drawing.Point(560, 12)
        Me.btnSpn.Name = "btnSpn"
        Me.btnSpn.Size = New System.Drawing.Size(136, 40)
        Me.btnSpn.TabIndex = 68
        Me.btnSpn.Tag = "O_Sp"
        Me.btnSpn.Text = "SPIN"
        Me.btnSpn.UseVisualStyleBackColor = False
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label2.Font = New System.Drawing.Font("Arial", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(12, 348)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(180, 40)
        Me.Label2.TabIndex = 52
        Me.Label2.Text = "PAIR SPIN"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbSpin
        '
        Me.lbSpin.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbSpin.Font = New System.Drawing.Font("Arial", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbSpin.ForeColor = System.Drawing.Color.White
        Me.lbSpin.Location = New System.Drawing.Point(12, 12)
        Me.lbSpin.Name = "lbSpin"
        Me.lbSpin.Size = New System.Drawing.Size(108, 40)
        Me.lbSpin.TabIndex = 51
        Me.lbSpin.Text = "SPIN"
        Me.lbSpin.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnlPSpCo
        '
        Me.pnlPSpCo.BackColor = System.Drawing.Color.White
        Me.pnlPSpCo.Controls.Add(Me.btnPCoSpB)
        Me.pnlPSpCo.Controls.Add(Me.btnPCoSp4)
        Me.pnlPSpCo.Controls.Add(Me.btnPCoSp3)
        Me.pnlPSpCo.Controls.Add(Me.btnPCoSp2)
        Me.pnlPSpCo.Controls.Add(Me.btnPCoSp1)
        Me.pnlPSpCo.Controls.Add(Me.btnPCoSp)
        Me.pnlPSpCo.Location = New System.Drawing.Point(12, 452)
        Me.pnlPSpCo.Name = "pnlPSpCo"
        Me.pnlPSpCo.Size = New System.Drawing.Size(684, 56)
        Me.pnlPSpCo.TabIndex = 50
        Me.pnlPSpCo.Tag = "PCoSp"
        '
        'btnPCoSpB
        '
        Me.btnPCoSpB.BackColor = System.Drawing.Color.OliveDrab
        Me.btnPCoSpB.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPCoSpB.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPCoSpB.ForeColor = System.Drawing.Color.White
        Me.btnPCoSpB.Location = New System.Drawing.Point(348, 4)
        Me.btnPCoSpB.Name = "btnPCoSpB"
        Me.btnPCoSpB.Size = New System.Drawing.Size(60, 48)
        Me.btnPCoSpB.TabIndex = 46
        Me.btnPCoSpB.Tag = "PCoSpB"
        Me.btnPCoSpB.Text = "B"
        Me.btnPCoSpB.UseVisualStyleBackColor = False
        '
        'btnPCoSp4
        '
        Me.btnPCoSp4.BackColor = System.Drawing.Color.DarkGreen
        Me.btnPCoSp4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPCoSp4.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPCoSp4.ForeColor = System.Drawing.Color.White
        Me.btnPCoSp4.Location = New System.Drawing.Point(620, 4)
        Me.btnPCoSp4.Name = "btnPCoSp4"
        Me.btnPCoSp4.Size = New System.Drawing.Size(60, 48)
        Me.btnPCoSp4.TabIndex = 45
        Me.btnPCoSp4.Tag = "PCoSp4"
        Me.btnPCoSp4.Text = "4"
        Me.btnPCoSp4.UseVisualStyleBackColor = False
        '
        'btnPCoSp3
        '
        Me.btnPCoSp3.BackColor = System.Drawing.Color.Green
        Me.btnPCoSp3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPCoSp3.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPCoSp3.ForeColor = System.Drawing.Color.White
        Me.btnPCoSp3.Location = New System.Drawing.Point(552, 4)
        Me.btnPCoSp3.Name = "btnPCoSp3"
        Me.btnPCoSp3.Size = New System.Drawing.Size(60, 48)
        Me.btnPCoSp3.TabIndex = 44
        Me.btnPCoSp3.Tag = "PCoSp3"
        Me.btnPCoSp3.Text = "3"
        Me.btnPCoSp3.UseVisualStyleBackColor = False
        '
        'btnPCoSp2
        '
        Me.btnPCoSp2.BackColor = System.Drawing.Color.ForestGreen
        Me.btnPCoSp2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPCoSp2.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPCoSp2.ForeColor = System.Drawing.Color.White
        Me.btnPCoSp2.Location = New System.Drawing.Point(484, 4)
        Me.btnPCoSp2.Name = "btnPCoSp2"
        Me.btnPCoSp2.Size = New System.Drawing.Size(60, 48)
        Me.btnPCoSp2.TabIndex = 43
        Me.btnPCoSp2.Tag = "PCoSp2"
        Me.btnPCoSp2.Text = "2"
        Me.btnPCoSp2.UseVisualStyleBackColor = False
        '
        'btnPCoSp1
        '
        Me.btnPCoSp1.BackColor = System.Drawing.Color.ForestGreen
        Me.btnPCoSp1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPCoSp1.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPCoSp1.ForeColor = System.Drawing.Color.White
        Me.btnPCoSp1.Location = New System.Drawing.Point(416, 4)
        Me.btnPCoSp1.Name = "btnPCoSp1"
        Me.btnPCoSp1.Size = New System.Drawing.Size(60, 48)
        Me.btnPCoSp1.TabIndex = 42
        Me.btnPCoSp1.Tag = "PCoSp1"
        Me.btnPCoSp1.Text = "1"
        Me.btnPCoSp1.UseVisualStyleBackColor = False
        '
        'btnPCoSp
        '
        Me.btnPCoSp.BackColor = System.Drawing.Color.Black
        Me.btnPCoSp.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPCoSp.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPCoSp.ForeColor = System.Drawing.Color.White
        Me.btnPCoSp.Location = New System.Drawing.Point(8, 4)
        Me.btnPCoSp.Name = "btnPCoSp"
        Me.btnPCoSp.Size = New System.Drawing.Size(332, 48)
        Me.btnPCoSp.TabIndex = 40
        Me.btnPCoSp.Tag = "PCoSp"
        Me.btnPCoSp.Text = "PAIR SPIN COMBO"
        Me.btnPCoSp.UseVisualStyleBackColor = False
        '
        'pnlPSp
        '
        Me.pnlPSp.BackColor = System.Drawing.Color.Silver
        Me.pnlPSp.Controls.Add(Me.btnPSpB)
        Me.pnlPSp.Controls.Add(Me.btnPSp4)
        Me.pnlPSp.Controls.Add(Me.btnPSp3)
        Me.pnlPSp.Controls.Add(Me.btnPSp2)
        Me.pnlPSp.Controls.Add(Me.btnPSp1)
        Me.pnlPSp.Controls.Add(Me.btnPSp)
        Me.pnlPSp.Location = New System.Drawing.Point(12, 392)
        Me.pnlPSp.Name = "pnlPSp"
        Me.pnlPSp.Size = New System.Drawing.Size(684, 56)
        Me.pnlPSp.TabIndex = 48
        Me.pnlPSp.Tag = "PSp"
        '
        'btnPSpB
        '
        Me.btnPSpB.BackColor = System.Drawing.Color.OliveDrab
        Me.btnPSpB.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPSpB.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPSpB.ForeColor = System.Drawing.Color.White
        Me.btnPSpB.Location = New System.Drawing.Point(348, 4)
        Me.btnPSpB.Name = "btnPSpB"
        Me.btnPSpB.Size = New System.Drawing.Size(60, 48)
        Me.btnPSpB.TabIndex = 46
        Me.btnPSpB.Tag = "PSpB"
        Me.btnPSpB.Text = "B"
        Me.btnPSpB.UseVisualStyleBackColor = False
        '
        'btnPSp4
        '
        Me.btnPSp4.BackColor = System.Drawing.Color.DarkGreen
        Me.btnPSp4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPSp4.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPSp4.ForeColor = System.Drawing.Color.White
        Me.btnPSp4.Location = New System.Drawing.Point(620, 4)
        Me.btnPSp4.Name = "btnPSp4"
        Me.btnPSp4.Size = New System.Drawing.Size(60, 48)
        Me.btnPSp4.TabIndex = 45
        Me.btnPSp4.Tag = "PSp4"
        Me.btnPSp4.Text = "4"
        Me.btnPSp4.UseVisualStyleBackColor = False
        '
        'btnPSp3
        '
        Me.btnPSp3.BackColor = System.Drawing.Color.Green
        Me.btnPSp3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPSp3.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPSp3.ForeColor = System.Drawing.Color.White
        Me.btnPSp3.Location = New System.Drawing.Point(552, 4)
        Me.btnPSp3.Name = "btnPSp3"
        Me.btnPSp3.Size = New System.Drawing.Size(60, 48)
        Me.btnPSp3.TabIndex = 44
        Me.btnPSp3.Tag = "PSp3"
        Me.btnPSp3.Text = "3"
        Me.btnPSp3.UseVisualStyleBackColor = False
        '
        'btnPSp2
        '
        Me.btnPSp2.BackColor = System.Drawing.Color.ForestGreen
        Me.btnPSp2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPSp2.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPSp2.ForeColor = System.Drawing.Color.White
        Me.btnPSp2.Location = New System.Drawing.Point(484, 4)
        Me.btnPSp2.Name = "btnPSp2"
        Me.btnPSp2.Size = New System.Drawing.Size(60, 48)
        Me.btnPSp2.TabIndex = 43
        Me.btnPSp2.Tag = "PSp2"
        Me.btnPSp2.Text = "2"
        Me.btnPSp2.UseVisualStyleBackColor = False
        '
        'btnPSp1
        '
        Me.btnPSp1.BackColor = System.Drawing.Color.ForestGreen
        Me.btnPSp1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPSp1.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPSp1.ForeColor = System.Drawing.Color.White
        Me.btnPSp1.Location = New System.Drawing.Point(416, 4)
        Me.btnPSp1.Name = "btnPSp1"
        Me.btnPSp1.Size = New System.Drawing.Size(60, 48)
        Me.btnPSp1.TabIndex = 42
        Me.btnPSp1.Tag = "PSp1"
        Me.btnPSp1.Text = "1"
        Me.btnPSp1.UseVisualStyleBackColor = False
        '
        'btnPSp
        '
        Me.btnPSp.BackColor = System.Drawing.Color.Black
        Me.btnPSp.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPSp.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPSp.ForeColor = System.Drawing.Color.White
        Me.btnPSp.Location = New System.Drawing.Point(8, 4)
        Me.btnPSp.Name = "btnPSp"
        Me.btnPSp.Size = New System.Drawing.Size(332, 48)
        Me.btnPSp.TabIndex = 40
        Me.btnPSp.Tag = "PSp"
        Me.btnPSp.Text = "PAIR SPIN"
        Me.btnPSp.UseVisualStyleBackColor = False
        '
        'pnlSpC
        '
        Me.pnlSpC.BackColor = System.Drawing.Color.White
        Me.pnlSpC.Controls.Add(Me.btnCSpB)
        Me.pnlSpC.Controls.Add(Me.btnCSp4)
        Me.pnlSpC.Controls.Add(Me.btnCSp3)
        Me.pnlSpC.Controls.Add(Me.btnCSp2)
        Me.pnlSpC.Controls.Add(Me.btnCSp1)
        Me.pnlSpC.Controls.Add(Me.btnCCSp)
        Me.pnlSpC.Controls.Add(Me.btnFCSp)
        Me.pnlSpC.Controls.Add(Me.btnCSp)
        Me.pnlSpC.Location = New System.Drawing.Point(12, 224)
        Me.pnlSpC.Name = "pnlSpC"
        Me.pnlSpC.Size = New System.Drawing.Size(684, 52)
        Me.pnlSpC.TabIndex = 46
        Me.pnlSpC.Tag = "CSp"
        '
        'btnCSpB
        '
        Me.btnCSpB.BackColor = System.Drawing.Color.OliveDrab
        Me.btnCSpB.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCSpB.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCSpB.ForeColor = System.Drawing.Color.White
        Me.btnCSpB.Location = New System.Drawing.Point(348, 4)
        Me.btnCSpB.Name = "btnCSpB"
        Me.btnCSpB.Size = New System.Drawing.Size(60, 44)
        Me.btnCSpB.TabIndex = 46
        Me.btnCSpB.Tag = "CSpB"
        Me.btnCSpB.Text = "B"
        Me.btnCSpB.UseVisualStyleBackColor = False
        '
        'btnCSp4
        '
        Me.btnCSp4.BackColor = System.Drawing.Color.DarkGreen
        Me.btnCSp4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCSp4.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCSp4.ForeColor = System.Drawing.Color.White
        Me.btnCSp4.Location = New System.Drawing.Point(620, 4)
        Me.btnCSp4.Name = "btnCSp4"
        Me.btnCSp4.Size = New System.Drawing.Size(60, 44)
        Me.btnCSp4.TabIndex = 45
        Me.btnCSp4.Tag = "CSp4"
        Me.btnCSp4.Text = "4"
        Me.btnCSp4.UseVisualStyleBackColor = False
        '
        'btnCSp3
        '
        Me.btnCSp3.BackColor = System.Drawing.Color.Green
        Me.btnCSp3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCSp3.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCSp3.ForeColor = System.Drawing.Color.White
        Me.btnCSp3.Location = New System.Drawing.Point(552, 4)
        Me.btnCSp3.Name = "btnCSp3"
        Me.btnCSp3.Size = New System.Drawing.Size(60, 44)
        Me.btnCSp3.TabIndex = 44
        Me.btnCSp3.Tag = "CSp3"
        Me.btnCSp3.Text = "3"
        Me.btnCSp3.UseVisualStyleBackColor = False
        '
        'btnCSp2
        '
        Me.btnCSp2.BackColor = System.Drawing.Color.ForestGreen
        Me.btnCSp2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCSp2.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCSp2.ForeColor = System.Drawing.Color.White
        Me.btnCSp2.Location = New System.Drawing.Point(484, 4)
        Me.btnCSp2.Name = "btnCSp2"
        Me.btnCSp2.Size = New System.Drawing.Size(60, 44)
        Me.btnCSp2.TabIndex = 43
        Me.btnCSp2.Tag = "CSp2"
        Me.btnCSp2.Text = "2"
        Me.btnCSp2.UseVisualStyleBackColor = False
        '
        'btnCSp1
        '
        Me.btnCSp1.BackColor = System.Drawing.Color.ForestGreen
        Me.btnCSp1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCSp1.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCSp1.ForeColor = System.Drawing.Color.White
        Me.btnCSp1.Location = New System.Drawing.Point(416, 4)
        Me.btnCSp1.Name = "btnCSp1"
        Me.btnCSp1.Size = New System.Drawing.Size(60, 44)
        Me.btnCSp1.TabIndex = 42
        Me.btnCSp1.Tag = "CSp1"
        Me.btnCSp1.Text = "1"
        Me.btnCSp1.UseVisualStyleBackColor = False
        '
        'btnCCSp
        '
        Me.btnCCSp.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnCCSp.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCCSp.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCCSp.ForeColor = System.Drawing.Color.White
        Me.btnCCSp.Location = New System.Drawing.Point(280, 4)
        Me.btnCCSp.Name = "btnCCSp"
        Me.btnCCSp.Size = New System.Drawing.Size(60, 44)
        Me.btnCCSp.TabIndex = 41
        Me.btnCCSp.Tag = "C_CCSp"
        Me.btnCCSp.Text = "C"
        Me.btnCCSp.UseVisualStyleBackColor = False
        '
        'btnFCSp
        '
        Me.btnFCSp.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnFCSp.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnFCSp.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFCSp.ForeColor = System.Drawing.Color.White
        Me.btnFCSp.Location = New System.Drawing.Point(212, 4)
        Me.btnFCSp.Name = "btnFCSp"
        Me.btnFCSp.Size = New System.Drawing.Size(60, 44)
        Me.btnFCSp.TabIndex = 26
        Me.btnFCSp.Tag = "F_FCSp"
        Me.btnFCSp.Text = "F"
        Me.btnFCSp.UseVisualStyleBackColor = False
        '
        'btnCSp
        '
        Me.btnCSp.BackColor = System.Drawing.Color.Black
        Me.btnCSp.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCSp.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCSp.ForeColor = System.Drawing.Color.White
        Me.btnCSp.Location = New System.Drawing.Point(8, 4)
        Me.btnCSp.Name = "btnCSp"
        Me.btnCSp.Size = New System.Drawing.Size(196, 44)
        Me.btnCSp.TabIndex = 40
        Me.btnCSp.Tag = "O_CSp"
        Me.btnCSp.Text = "CAMEL"
        Me.btnCSp.UseVisualStyleBackColor = False
        '
        'pnlSpU
        '
        Me.pnlSpU.BackColor = System.Drawing.Color.Silver
        Me.pnlSpU.Controls.Add(Me.btnUSpB)
        Me.pnlSpU.Controls.Add(Me.btnUSp4)
        Me.pnlSpU.Controls.Add(Me.btnUSp3)
        Me.pnlSpU.Controls.Add(Me.btnUSp2)
        Me.pnlSpU.Controls.Add(Me.btnUSp1)
        Me.pnlSpU.Controls.Add(Me.btnCUSp)
        Me.pnlSpU.Controls.Add(Me.btnFUSp)
        Me.pnlSpU.Controls.Add(Me.btnUSp)
        Me.pnlSpU.Location = New System.Drawing.Point(12, 168)
        Me.pnlSpU.Name = "pnlSpU"
        Me.pnlSpU.Size = New System.Drawing.Size(684, 52)
        Me.pnlSpU.TabIndex = 45
        Me.pnlSpU.Tag = "USp"
        '
        'btnUSpB
        '
        Me.btnUSpB.BackColor = System.Drawing.Color.OliveDrab
        Me.btnUSpB.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnUSpB.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUSpB.ForeColor = System.Drawing.Color.White
        Me.btnUSpB.Location = New System.Drawing.Point(348, 4)
        Me.btnUSpB.Name = "btnUSpB"
        Me.btnUSpB.Size = New System.Drawing.Size(60, 44)
        Me.btnUSpB.TabIndex = 46
        Me.btnUSpB.Tag = "USpB"
        Me.btnUSpB.Text = "B"
        Me.btnUSpB.UseVisualStyleBackColor = False
        '
        'btnUSp4
        '
        Me.btnUSp4.BackColor = System.Drawing.Color.DarkGreen
        Me.btnUSp4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnUSp4.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUSp4.ForeColor = System.Drawing.Color.White
        Me.btnUSp4.Location = New System.Drawing.Point(620, 4)
        Me.btnUSp4.Name = "btnUSp4"
        Me.btnUSp4.Size = New System.Drawing.Size(60, 44)
        Me.btnUSp4.TabIndex = 45
        Me.btnUSp4.Tag = "USp4"
        Me.btnUSp4.Text = "4"
        Me.btnUSp4.UseVisualStyleBackColor = False
        '
        'btnUSp3
        '
        Me.btnUSp3.BackColor = System.Drawing.Color.Green
        Me.btnUSp3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnUSp3.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUSp3.ForeColor = System.Drawing.Color.White
        Me.btnUSp3.Location = New System.Drawing.Point(552, 4)
        Me.btnUSp3.Name = "btnUSp3"
        Me.btnUSp3.Size = New System.Drawing.Size(60, 44)
        Me.btnUSp3.TabIndex = 44
        Me.btnUSp3.Tag = "USp3"
        Me.btnUSp3.Text = "3"
        Me.btnUSp3.UseVisualStyleBackColor = False
        '
        'btnUSp2
        '
        Me.btnUSp2.BackColor = System.Drawing.Color.ForestGreen
        Me.btnUSp2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnUSp2.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUSp2.ForeColor = System.Drawing.Color.White
        Me.btnUSp2.Location = New System.Drawing.Point(484, 4)
        Me.btnUSp2.Name = "btnUSp2"
        Me.btnUSp2.Size = New System.Drawing.Size(60, 44)
        Me.btnUSp2.TabIndex = 43
        Me.btnUSp2.Tag = "USp2"
        Me.btnUSp2.Text = "2"
        Me.btnUSp2.UseVisualStyleBackColor = False
        '
        'btnUSp1
        '
        Me.btnUSp1.BackColor = System.Drawing.Color.ForestGreen
        Me.btnUSp1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnUSp1.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUSp1.ForeColor = System.Drawing.Color.White
        Me.btnUSp1.Location = New System.Drawing.Point(416, 4)
        Me.btnUSp1.Name = "btnUSp1"
        Me.btnUSp1.Size = New System.Drawing.Size(60, 44)
        Me.btnUSp1.TabIndex = 42
        Me.btnUSp1.Tag = "USp1"
        Me.btnUSp1.Text = "1"
        Me.btnUSp1.UseVisualStyleBackColor = False
        '
        'btnCUSp
        '
        Me.btnCUSp.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnCUSp.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCUSp.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCUSp.ForeColor = System.Drawing.Color.White
        Me.btnCUSp.Location = New System.Drawing.Point(280, 4)
        Me.btnCUSp.Name = "btnCUSp"
        Me.btnCUSp.Size = New System.Drawing.Size(60, 44)
        Me.btnCUSp.TabIndex = 41
        Me.btnCUSp.Tag = "C_CUSp"
        Me.btnCUSp.Text = "C"
        Me.btnCUSp.UseVisualStyleBackColor = False
        '
        'btnFUSp
        '
        Me.btnFUSp.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnFUSp.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnFUSp.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFUSp.ForeColor = System.Drawing.Color.White
        Me.btnFUSp.Location = New System.Drawing.Point(212, 4)
        Me.btnFUSp.Name = "btnFUSp"
        Me.btnFUSp.Size = New System.Drawing.Size(60, 44)
        Me.btnFUSp.TabIndex = 26
        Me.btnFUSp.Tag = "F_FUSp"
        Me.btnFUSp.Text = "F"
        Me.btnFUSp.UseVisualStyleBackColor = False
        '
        'btnUSp
        '
        Me.btnUSp.BackColor = System.Drawing.Color.Black
        Me.btnUSp.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnUSp.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUSp.ForeColor = System.Drawing.Color.White
        Me.btnUSp.Location = New System.Drawing.Point(8, 4)
        Me.btnUSp.Name = "btnUSp"
        Me.btnUSp.Size = New System.Drawing.Size(196, 44)
        Me.btnUSp.TabIndex = 40
        Me.btnUSp.Tag = "O_USp"
        Me.btnUSp.Text = "UPRIGHT"
        Me.btnUSp.UseVisualStyleBackColor = False
        '
        'pnlSpL
        '
        Me.pnlSpL.BackColor = System.Drawing.Color.White
        Me.pnlSpL.Controls.Add(Me.btnLSpB)
        Me.pnlSpL.Controls.Add(Me.btnLSp4)
        Me.pnlSpL.Controls.Add(Me.btnLSp3)
        Me.pnlSpL.Controls.Add(Me.btnLSp2)
        Me.pnlSpL.Controls.Add(Me.btnLSp1)
        Me.pnlSpL.Controls.Add(Me.btnCLSp)
        Me.pnlSpL.Controls.Add(Me.btnFLSp)
        Me.pnlSpL.Controls.Add(Me.btnLSp)
        Me.pnlSpL.Location = New System.Drawing.Point(12, 112)
        Me.pnlSpL.Name = "pnlSpL"
        Me.pnlSpL.Size = New System.Drawing.Size(684, 52)
        Me.pnlSpL.TabIndex = 44
        Me.pnlSpL.Tag = "LSp"
        '
        'btnLSpB
        '
        Me.btnLSpB.BackColor = System.Drawing.Color.OliveDrab
        Me.btnLSpB.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnLSpB.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnLSpB.ForeColor = System.Drawing.Color.White
        Me.btnLSpB.Location = New System.Drawing.Point(348, 4)
        Me.btnLSpB.Name = "btnLSpB"
        Me.btnLSpB.Size = New System.Drawing.Size(60, 44)
        Me.btnLSpB.TabIndex = 46
        Me.btnLSpB.Tag = "LSpB"
        Me.btnLSpB.Text = "B"
        Me.btnLSpB.UseVisualStyleBackColor = False
        '
        'btnLSp4
        '
        Me.btnLSp4.BackColor = System.Drawing.Color.DarkGreen
        Me.btnLSp4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnLSp4.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnLSp4.ForeColor = System.Drawing.Color.White
        Me.btnLSp4.Location = New System.Drawing.Point(620, 4)
        Me.btnLSp4.Name = "btnLSp4"
        Me.btnLSp4.Size = New System.Drawing.Size(60, 44)
        Me.btnLSp4.TabIndex = 45
        Me.btnLSp4.Tag = "LSp4"
        Me.btnLSp4.Text = "4"
        Me.btnLSp4.UseVisualStyleBackColor = False
        '
        'btnLSp3
        '
        Me.btnLSp3.BackColor = System.Drawing.Color.Green
        Me.btnLSp3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnLSp3.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnLSp3.ForeColor = System.Drawing.Color.White
        Me.btnLSp3.Location = New System.Drawing.Point(552, 4)
        Me.btnLSp3.Name = "btnLSp3"
        Me.btnLSp3.Size = New System.Drawing.Size(60, 44)
        Me.btnLSp3.TabIndex = 44
        Me.btnLSp3.Tag = "LSp3"
        Me.btnLSp3.Text = "3"
        Me.btnLSp3.UseVisualStyleBackColor = False
        '
        'btnLSp2
        '
        Me.btnLSp2.BackColor = System.Drawing.Color.ForestGreen
        Me.btnLSp2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnLSp2.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnLSp2.ForeColor = System.Drawing.Color.White
        Me.btnLSp2.Location = New System.Drawing.Point(484, 4)
        Me.btnLSp2.Name = "btnLSp2"
        Me.btnLSp2.Size = New System.Drawing.Size(60, 44)
        Me.btnLSp2.TabIndex = 43
        Me.btnLSp2.Tag = "LSp2"
        Me.btnLSp2.Text = "2"
        Me.btnLSp2.UseVisualStyleBackColor = False
        '
        'btnLSp1
        '
        Me.btnLSp1.BackColor = System.Drawing.Color.ForestGreen
        Me.btnLSp1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnLSp1.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnLSp1.ForeColor = System.Drawing.Color.White
        Me.btnLSp1.Location = New System.Drawing.Point(416, 4)
        Me.btnLSp1.Name = "btnLSp1"
        Me.btnLSp1.Size = New System.Drawing.Size(60, 44)
        Me.btnLSp1.TabIndex = 42
        Me.btnLSp1.Tag = "LSp1"
        Me.btnLSp1.Text = "1"
        Me.btnLSp1.UseVisualStyleBackColor = False
        '
        'btnCLSp
        '
        Me.btnCLSp.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnCLSp.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCLSp.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCLSp.ForeColor = System.Drawing.Color.White
        Me.btnCLSp.Location = New System.Drawing.Point(280, 4)
        Me.btnCLSp.Name = "btnCLSp"
        Me.btnCLSp.Size = New System.Drawing.Size(60, 44)
        Me.btnCLSp.TabIndex = 41
        Me.btnCLSp.Tag = "C_CLSp"
        Me.btnCLSp.Text = "C"
        Me.btnCLSp.UseVisualStyleBackColor = False
        '
        'btnFLSp
        '
        Me.btnFLSp.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnFLSp.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnFLSp.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFLSp.ForeColor = System.Drawing.Color.White
        Me.btnFLSp.Location = New System.Drawing.Point(212, 4)
        Me.btnFLSp.Name = "btnFLSp"
        Me.btnFLSp.Size = New System.Drawing.Size(60, 44)
        Me.btnFLSp.TabIndex = 26
        Me.btnFLSp.Tag = "F_FLSp"
        Me.btnFLSp.Text = "F"
        Me.btnFLSp.UseVisualStyleBackColor = False
        '
        'btnLSp
        '
        Me.btnLSp.BackColor = System.Drawing.Color.Black
        Me.btnLSp.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnLSp.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnLSp.ForeColor = System.Drawing.Color.White
        Me.btnLSp.Location = New System.Drawing.Point(8, 4)
        Me.btnLSp.Name = "btnLSp"
        Me.btnLSp.Size = New System.Drawing.Size(196, 44)
        Me.btnLSp.TabIndex = 40
        Me.btnLSp.Tag = "O_LSp"
        Me.btnLSp.Text = "LAYBACK"
        Me.btnLSp.UseVisualStyleBackColor = False
        '
        'pnlSpCo
        '
        Me.pnlSpCo.BackColor = System.Drawing.Color.Silver
        Me.pnlSpCo.Controls.Add(Me.btnCoSpB)
        Me.pnlSpCo.Controls.Add(Me.btnCoSp4)
        Me.pnlSpCo.Controls.Add(Me.btnCoSp3)
        Me.pnlSpCo.Controls.Add(Me.btnCoSp2)
        Me.pnlSpCo.Controls.Add(Me.btnCoSp1)
        Me.pnlSpCo.Controls.Add(Me.btnCCoSp)
        Me.pnlSpCo.Controls.Add(Me.btnFCoSp)
        Me.pnlSpCo.Controls.Add(Me.btnCoSp)
        Me.pnlSpCo.Location = New System.Drawing.Point(12, 280)
        Me.pnlSpCo.Name = "pnlSpCo"
        Me.pnlSpCo.Size = New System.Drawing.Size(684, 52)
        Me.pnlSpCo.TabIndex = 43
        Me.pnlSpCo.Tag = "CoSp"
        '
        'btnCoSpB
        '
        Me.btnCoSpB.BackColor = System.Drawing.Color.OliveDrab
        Me.btnCoSpB.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCoSpB.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCoSpB.ForeColor = System.Drawing.Color.White
        Me.btnCoSpB.Location = New System.Drawing.Point(348, 4)
        Me.btnCoSpB.Name = "btnCoSpB"
        Me.btnCoSpB.Size = New System.Drawing.Size(60, 44)
        Me.btnCoSpB.TabIndex = 51
        Me.btnCoSpB.Tag = "CoSpB"
        Me.btnCoSpB.Text = "B"
        Me.btnCoSpB.UseVisualStyleBackColor = False
        '
        'btnCoSp4
        '
        Me.btnCoSp4.BackColor = System.Drawing.Color.DarkGreen
        Me.btnCoSp4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCoSp4.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCoSp4.ForeColor = System.Drawing.Color.White
        Me.btnCoSp4.Location = New System.Drawing.Point(620, 4)
        Me.btnCoSp4.Name = "btnCoSp4"
        Me.btnCoSp4.Size = New System.Drawing.Size(60, 44)
        Me.btnCoSp4.TabIndex = 50
        Me.btnCoSp4.Tag = "CoSp4"
        Me.btnCoSp4.Text = "4"
        Me.btnCoSp4.UseVisualStyleBackColor = False
        '
        'btnCoSp3
        '
        Me.btnCoSp3.BackColor = System.Drawing.Color.Green
        Me.btnCoSp3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCoSp3.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCoSp3.ForeColor = System.Drawing.Color.White
        Me.btnCoSp3.Location = New System.Drawing.Point(552, 4)
        Me.btnCoSp3.Name = "btnCoSp3"
        Me.btnCoSp3.Size = New System.Drawing.Size(60, 44)
        Me.btnCoSp3.TabIndex = 49
        Me.btnCoSp3.Tag = "CoSp3"
        Me.btnCoSp3.Text = "3"
        Me.btnCoSp3.UseVisualStyleBackColor = False
        '
        'btnCoSp2
        '
        Me.btnCoSp2.BackColor = System.Drawing.Color.ForestGreen
        Me.btnCoSp2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCoSp2.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCoSp2.ForeColor = System.Drawing.Color.White
        Me.btnCoSp2.Location = New System.Drawing.Point(484, 4)
        Me.btnCoSp2.Name = "btnCoSp2"
        Me.btnCoSp2.Size = New System.Drawing.Size(60, 44)
        Me.btnCoSp2.TabIndex = 48
        Me.btnCoSp2.Tag = "CoSp2"
        Me.btnCoSp2.Text = "2"
        Me.btnCoSp2.UseVisualStyleBackColor = False
        '
        'btnCoSp1
        '
        Me.btnCoSp1.BackColor = System.Drawing.Color.ForestGreen
        Me.btnCoSp1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCoSp1.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCoSp1.ForeColor = System.Drawing.Color.White
        Me.btnCoSp1.Location = New System.Drawing.Point(416, 4)
        Me.btnCoSp1.Name = "btnCoSp1"
        Me.btnCoSp1.Size = New System.Drawing.Size(60, 44)
        Me.btnCoSp1.TabIndex = 47
        Me.btnCoSp1.Tag = "CoSp1"
        Me.btnCoSp1.Text = "1"
        Me.btnCoSp1.UseVisualStyleBackColor = False
        '
        'btnCCoSp
        '
        Me.btnCCoSp.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnCCoSp.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCCoSp.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCCoSp.ForeColor = System.Drawing.Color.White
        Me.btnCCoSp.Location = New System.Drawing.Point(280, 4)
        Me.btnCCoSp.Name = "btnCCoSp"
        Me.btnCCoSp.Size = New System.Drawing.Size(60, 44)
        Me.btnCCoSp.TabIndex = 46
        Me.btnCCoSp.Tag = "C_CCoSp"
        Me.btnCCoSp.Text = "C"
        Me.btnCCoSp.UseVisualStyleBackColor = False
        '
        'btnFCoSp
        '
        Me.btnFCoSp.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnFCoSp.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnFCoSp.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFCoSp.ForeColor = System.Drawing.Color.White
        Me.btnFCoSp.Location = New System.Drawing.Point(212, 4)
        Me.btnFCoSp.Name = "btnFCoSp"
        Me.btnFCoSp.Size = New System.Drawing.Size(60, 44)
        Me.btnFCoSp.TabIndex = 45
        Me.btnFCoSp.Tag = "F_FCoSp"
        Me.btnFCoSp.Text = "F"
        Me.btnFCoSp.UseVisualStyleBackColor = False
        '
        'btnCoSp
        '
        Me.btnCoSp.BackColor = System.Drawing.Color.Black
        Me.btnCoSp.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCoSp.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCoSp.ForeColor = System.Drawing.Color.White
        Me.btnCoSp.Location = New System.Drawing.Point(8, 4)
        Me.btnCoSp.Name = "btnCoSp"
        Me.btnCoSp.Size = New System.Drawing.Size(196, 44)
        Me.btnCoSp.TabIndex = 40
        Me.btnCoSp.Tag = "O_CoSp"
        Me.btnCoSp.Text = "COMBO SPIN"
        Me.btnCoSp.UseVisualStyleBackColor = False
        '
        'pnlSpS
        '
        Me.pnlSpS.BackColor = System.Drawing.Color.Silver
        Me.pnlSpS.Controls.Add(Me.btnSSpB)
        Me.pnlSpS.Controls.Add(Me.btnSSp4)
        Me.pnlSpS.Controls.Add(Me.btnSSp3)
        Me.pnlSpS.Controls.Add(Me.btnSSp2)
        Me.pnlSpS.Controls.Add(Me.btnSSp1)
        Me.pnlSpS.Controls.Add(Me.btnCSSp)
        Me.pnlSpS.Controls.Add(Me.btnFSSp)
        Me.pnlSpS.Controls.Add(Me.btnSSp)
        Me.pnlSpS.Location = New System.Drawing.Point(12, 56)
        Me.pnlSpS.Name = "pnlSpS"
        Me.pnlSpS.Size = New System.Drawing.Size(684, 52)
        Me.pnlSpS.TabIndex = 41
        Me.pnlSpS.Tag = "SSp"
        '
        'btnSSpB
        '
        Me.btnSSpB.BackColor = System.Drawing.Color.OliveDrab
        Me.btnSSpB.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSSpB.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSSpB.ForeColor = System.Drawing.Color.White
        Me.btnSSpB.Location = New System.Drawing.Point(348, 4)
        Me.btnSSpB.Name = "btnSSpB"
        Me.btnSSpB.Size = New System.Drawing.Size(60, 44)
        Me.btnSSpB.TabIndex = 46
        Me.btnSSpB.Tag = "SSpB"
        Me.btnSSpB.Text = "B"
        Me.btnSSpB.UseVisualStyleBackColor = False
        '
        'btnSSp4
        '
        Me.btnSSp4.BackColor = System.Drawing.Color.DarkGreen
        Me.btnSSp4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSSp4.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSSp4.ForeColor = System.Drawing.Color.White
        Me.btnSSp4.Location = New System.Drawing.Point(620, 4)
        Me.btnSSp4.Name = "btnSSp4"
        Me.btnSSp4.Size = New System.Drawing.Size(60, 44)
        Me.btnSSp4.TabIndex = 45
        Me.btnSSp4.Tag = "SSp4"
        Me.btnSSp4.Text = "4"
        Me.btnSSp4.UseVisualStyleBackColor = False
        '
        'btnSSp3
        '
        Me.btnSSp3.BackColor = System.Drawing.Color.Green
        Me.btnSSp3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSSp3.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSSp3.ForeColor = System.Drawing.Color.White
        Me.btnSSp3.Location = New System.Drawing.Point(552, 4)
        Me.btnSSp3.Name = "btnSSp3"
        Me.btnSSp3.Size = New System.Drawing.Size(60, 44)
        Me.btnSSp3.TabIndex = 44
        Me.btnSSp3.Tag = "SSp3"
        Me.btnSSp3.Text = "3"
        Me.btnSSp3.UseVisualStyleBackColor = False
        '
        'btnSSp2
        '
        Me.btnSSp2.BackColor = System.Drawing.Color.ForestGreen
        Me.btnSSp2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSSp2.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSSp2.ForeColor = System.Drawing.Color.White
        Me.btnSSp2.Location = New System.Drawing.Point(484, 4)
        Me.btnSSp2.Name = "btnSSp2"
        Me.btnSSp2.Size = New System.Drawing.Size(60, 44)
        Me.btnSSp2.TabIndex = 43
        Me.btnSSp2.Tag = "SSp2"
        Me.btnSSp2.Text = "2"
        Me.btnSSp2.UseVisualStyleBackColor = False
        '
        'btnSSp1
        '
        Me.btnSSp1.BackColor = System.Drawing.Color.ForestGreen
        Me.btnSSp1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSSp1.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSSp1.ForeColor = System.Drawing.Color.White
        Me.btnSSp1.Location = New System.Drawing.Point(416, 4)
        Me.btnSSp1.Name = "btnSSp1"
        Me.btnSSp1.Size = New System.Drawing.Size(60, 44)
        Me.btnSSp1.TabIndex = 42
        Me.btnSSp1.Tag = "SSp1"
        Me.btnSSp1.Text = "1"
        Me.btnSSp1.UseVisualStyleBackColor = False
        '
        'btnCSSp
        '
        Me.btnCSSp.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnCSSp.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCSSp.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCSSp.ForeColor = System.Drawing.Color.White
        Me.btnCSSp.Location = New System.Drawing.Point(280, 4)
        Me.btnCSSp.Name = "btnCSSp"
        Me.btnCSSp.Size = New System.Drawing.Size(60, 44)
        Me.btnCSSp.TabIndex = 41
        Me.btnCSSp.Tag = "C_CSSp"
        Me.btnCSSp.Text = "C"
        Me.btnCSSp.UseVisualStyleBackColor = False
        '
        'btnFSSp
        '
        Me.btnFSSp.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnFSSp.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnFSSp.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFSSp.ForeColor = System.Drawing.Color.White
        Me.btnFSSp.Location = New System.Drawing.Point(212, 4)
        Me.btnFSSp.Name = "btnFSSp"
        Me.btnFSSp.Size = New System.Drawing.Size(60, 44)
        Me.btnFSSp.TabIndex = 26
        Me.btnFSSp.Tag = "F_FSSp"
        Me.btnFSSp.Text = "F"
        Me.btnFSSp.UseVisualStyleBackColor = False
        '
        'btnSSp
        '
        Me.btnSSp.BackColor = System.Drawing.Color.Black
        Me.btnSSp.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSSp.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSSp.ForeColor = System.Drawing.Color.White
        Me.btnSSp.Location = New System.Drawing.Point(8, 4)
        Me.btnSSp.Name = "btnSSp"
        Me.btnSSp.Size = New System.Drawing.Size(196, 44)
        Me.btnSSp.TabIndex = 40
        Me.btnSSp.Tag = "O_SSp"
        Me.btnSSp.Text = "SIT"
        Me.btnSSp.UseVisualStyleBackColor = False
        '
        'TabPage5
        '
        Me.TabPage5.BackColor = System.Drawing.Color.Gray
        Me.TabPage5.Controls.Add(Me.pnlLi7)
        Me.TabPage5.Controls.Add(Me.Panel33)
        Me.TabPage5.Controls.Add(Me.pnlLi8)
        Me.TabPage5.Controls.Add(Me.Panel34)
        Me.TabPage5.Controls.Add(Me.pnlLi6)
        Me.TabPage5.Controls.Add(Me.Panel35)
        Me.TabPage5.Controls.Add(Me.pnlLi4)
        Me.TabPage5.Controls.Add(Me.Panel31)
        Me.TabPage5.Controls.Add(Me.pnlLi5)
        Me.TabPage5.Controls.Add(Me.Panel32)
        Me.TabPage5.Controls.Add(Me.pnlLi2)
        Me.TabPage5.Controls.Add(Me.Panel29)
        Me.TabPage5.Controls.Add(Me.pnlLi3)
        Me.TabPage5.Controls.Add(Me.Panel30)
        Me.TabPage5.Controls.Add(Me.pnlLi1)
        Me.TabPage5.Controls.Add(Me.Panel27)
        Me.TabPage5.Controls.Add(Me.pnlLi0)
        Me.TabPage5.Controls.Add(Me.Panel28)
        Me.TabPage5.Location = New System.Drawing.Point(4, 54)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(709, 548)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "Lifts"
        '
        'pnlLi7
        '
        Me.pnlLi7.BackColor = System.Drawing.Color.White
        Me.pnlLi7.Controls.Add(Me.Button196)
        Me.pnlLi7.Controls.Add(Me.btn5RLiB)
        Me.pnlLi7.Controls.Add(Me.btn5RLi4)
        Me.pnlLi7.Controls.Add(Me.btn5RLi3)
        Me.pnlLi7.Controls.Add(Me.btn5RLi2)
        Me.pnlLi7.Controls.Add(Me.btn5RLi1)
        Me.pnlLi7.Controls.Add(Me.btn5RLi)
        Me.pnlLi7.Location = New System.Drawing.Point(16, 384)
        Me.pnlLi7.Name = "pnlLi7"
        Me.pnlLi7.Size = New System.Drawing.Size(676, 48)
        Me.pnlLi7.TabIndex = 39
        Me.pnlLi7.Tag = "5RLi"
        '
        'Button196
        '
        Me.Button196.BackColor = System.Drawing.Color.Blue
        Me.Button196.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button196.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button196.ForeColor = System.Drawing.Color.White
        Me.Button196.Location = New System.Drawing.Point(4, 4)
        Me.Button196.Name = "Button196"
        Me.Button196.Padding = New System.Windows.Forms.Padding(2, 0, 0, 0)
        Me.Button196.Size = New System.Drawing.Size(24, 40)
        Me.Button196.TabIndex = 45
        Me.Button196.Tag = "1A"
        Me.Button196.Text = "5"
        Me.Button196.UseVisualStyleBackColor = False
        '
        'btn5RLiB
        '
        Me.btn5RLiB.BackColor = System.Drawing.Color.OliveDrab
        Me.btn5RLiB.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn5RLiB.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn5RLiB.ForeColor = System.Drawing.Color.White
        Me.btn5RLiB.Location = New System.Drawing.Point(392, 4)
        Me.btn5RLiB.Name = "btn5RLiB"
        Me.btn5RLiB.Size = New System.Drawing.Size(52, 40)
        Me.btn5RLiB.TabIndex = 44
        Me.btn5RLiB.Tag = "5RLiB"
        Me.btn5RLiB.Text = "B"
        Me.btn5RLiB.UseVisualStyleBackColor = False
        '
        'btn5RLi4
        '
        Me.btn5RLi4.BackColor = System.Drawing.Color.DarkGreen
        Me.btn5RLi4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn5RLi4.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn5RLi4.ForeColor = System.Drawing.Color.White
        Me.btn5RLi4.Location = New System.Drawing.Point(616, 4)
        Me.btn5RLi4.Name = "btn5RLi4"
        Me.btn5RLi4.Size = New System.Drawing.Size(52, 40)
        Me.btn5RLi4.TabIndex = 43
        Me.btn5RLi4.Tag = "5RLi4"
        Me.btn5RLi4.Text = "4"
        Me.btn5RLi4.UseVisualStyleBackColor = False
        '
        'btn5RLi3
        '
        Me.btn5RLi3.BackColor = System.Drawing.Color.Green
        Me.btn5RLi3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn5RLi3.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn5RLi3.ForeColor = System.Drawing.Color.White
        Me.btn5RLi3.Location = New System.Drawing.Point(560, 4)
        Me.btn5RLi3.Name = "btn5RLi3"
        Me.btn5RLi3.Size = New System.Drawing.Size(52, 40)
        Me.btn5RLi3.TabIndex = 42
        Me.btn5RLi3.Tag = "5RLi3"
        Me.btn5RLi3.Text = "3"
        Me.btn5RLi3.UseVisualStyleBackColor = False
        '
        'btn5RLi2
        '
        Me.btn5RLi2.BackColor = System.Drawing.Color.ForestGreen
        Me.btn5RLi2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn5RLi2.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn5RLi2.ForeColor = System.Drawing.Color.White
        Me.btn5RLi2.Location = New System.Drawing.Point(504, 4)
        Me.btn5RLi2.Name = "btn5RLi2"
        Me.btn5RLi2.Size = New System.Drawing.Size(52, 40)
        Me.btn5RLi2.TabIndex = 41
        Me.btn5RLi2.Tag = "5RLi2"
        Me.btn5RLi2.Text = "2"
        Me.btn5RLi2.UseVisualStyleBackColor = False
        '
        'btn5RLi1
        '
        Me.btn5RLi1.BackColor = System.Drawing.Color.ForestGreen
        Me.btn5RLi1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn5RLi1.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn5RLi1.ForeColor = System.Drawing.Color.White
        Me.btn5RLi1.Location = New System.Drawing.Point(448, 4)
        Me.btn5RLi1.Name = "btn5RLi1"
        Me.btn5RLi1.Size = New System.Drawing.Size(52, 40)
        Me.btn5RLi1.TabIndex = 26
        Me.btn5RLi1.Tag = "5RLi1"
        Me.btn5RLi1.Text = "1"
        Me.btn5RLi1.UseVisualStyleBackColor = False
        '
        'btn5RLi
        '
        Me.btn5RLi.BackColor = System.Drawing.Color.Black
        Me.btn5RLi.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn5RLi.Font = New System.Drawing.Font("Arial", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn5RLi.ForeColor = System.Drawing.Color.White
        Me.btn5RLi.Location = New System.Drawing.Point(28, 4)
        Me.btn5RLi.Name = "btn5RLi"
        Me.btn5RLi.Size = New System.Drawing.Size(356, 40)
        Me.btn5RLi.TabIndex = 40
        Me.btn5RLi.Tag = "5RLi"
        Me.btn5RLi.Text = "REVERSE LASSO"
        Me.btn5RLi.UseVisualStyleBackColor = False
        '
        'Panel33
        '
        Me.Panel33.BackColor = System.Drawing.Color.Silver
        Me.Panel33.Controls.Add(Me.Button117)
        Me.Panel33.Controls.Add(Me.Button118)
        Me.Panel33.Controls.Add(Me.Button119)
        Me.Panel33.Controls.Add(Me.Button120)
        Me.Panel33.Controls.Add(Me.Button121)
        Me.Panel33.Controls.Add(Me.Button122)
        Me.Panel33.Controls.Add(Me.Button123)
        Me.Panel33.Location = New System.Drawing.Point(16, 384)
        Me.Panel33.Name = "Panel33"
        Me.Panel33.Size = New System.Drawing.Size(676, 48)
        Me.Panel33.TabIndex = 39
        '
        'Button117
        '
        Me.Button117.BackColor = System.Drawing.Color.Blue
        Me.Button117.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button117.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button117.ForeColor = System.Drawing.Color.White
        Me.Button117.Location = New System.Drawing.Point(4, 4)
        Me.Button117.Name = "Button117"
        Me.Button117.Size = New System.Drawing.Size(24, 40)
        Me.Button117.TabIndex = 45
        Me.Button117.Tag = "1A"
        Me.Button117.Text = "5"
        Me.Button117.UseVisualStyleBackColor = False
        '
        'Button118
        '
        Me.Button118.BackColor = System.Drawing.Color.Green
        Me.Button118.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button118.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button118.ForeColor = System.Drawing.Color.White
        Me.Button118.Location = New System.Drawing.Point(392, 4)
        Me.Button118.Name = "Button118"
        Me.Button118.Size = New System.Drawing.Size(52, 40)
        Me.Button118.TabIndex = 44
        Me.Button118.Tag = "1A"
        Me.Button118.Text = "B"
        Me.Button118.UseVisualStyleBackColor = False
        '
        'Button119
        '
        Me.Button119.BackColor = System.Drawing.Color.Green
        Me.Button119.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button119.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button119.ForeColor = System.Drawing.Color.White
        Me.Button119.Location = New System.Drawing.Point(616, 4)
        Me.Button119.Name = "Button119"
        Me.Button119.Size = New System.Drawing.Size(52, 40)
        Me.Button119.TabIndex = 43
        Me.Button119.Tag = "4A"
        Me.Button119.Text = "4"
        Me.Button119.UseVisualStyleBackColor = False
        '
        'Button120
        '
        Me.Button120.BackColor = System.Drawing.Color.Green
        Me.Button120.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button120.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button120.ForeColor = System.Drawing.Color.White
        Me.Button120.Location = New System.Drawing.Point(560, 4)
        Me.Button120.Name = "Button120"
        Me.Button120.Size = New System.Drawing.Size(52, 40)
        Me.Button120.TabIndex = 42
        Me.Button120.Tag = "3A"
        Me.Button120.Text = "3"
        Me.Button120.UseVisualStyleBackColor = False
        '
        'Button121
        '
        Me.Button121.BackColor = System.Drawing.Color.Green
        Me.Button121.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button121.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button121.ForeColor = System.Drawing.Color.White
        Me.Button121.Location = New System.Drawing.Point(504, 4)
        Me.Button121.Name = "Button121"
        Me.Button121.Size = New System.Drawing.Size(52, 40)
        Me.Button121.TabIndex = 41
        Me.Button121.Tag = "2A"
        Me.Button121.Text = "2"
        Me.Button121.UseVisualStyleBackColor = False
        '
        'Button122
        '
        Me.Button122.BackColor = System.Drawing.Color.Green
        Me.Button122.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button122.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button122.ForeColor = System.Drawing.Color.White
        Me.Button122.Location = New System.Drawing.Point(448, 4)
        Me.Button122.Name = "Button122"
        Me.Button122.Size = New System.Drawing.Size(52, 40)
        Me.Button122.TabIndex = 26
        Me.Button122.Tag = "1A"
        Me.Button122.Text = "1"
        Me.Button122.UseVisualStyleBackColor = False
        '
        'Button123
        '
        Me.Button123.BackColor = System.Drawing.Color.Black
        Me.Button123.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button123.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button123.ForeColor = System.Drawing.Color.White
        Me.Button123.Location = New System.Drawing.Point(28, 4)
        Me.Button123.Name = "Button123"
        Me.Button123.Size = New System.Drawing.Size(356, 40)
        Me.Button123.TabIndex = 40
        Me.Button123.Tag = "A"
        Me.Button123.Text = "AXEL"
        Me.Button123.UseVisualStyleBackColor = False
        '
        'pnlLi8
        '
        Me.pnlLi8.BackColor = System.Drawing.Color.Silver
        Me.pnlLi8.Controls.Add(Me.Button189)
        Me.pnlLi8.Controls.Add(Me.btn5BLiB)
        Me.pnlLi8.Controls.Add(Me.btn5BLi4)
        Me.pnlLi8.Controls.Add(Me.btn5BLi3)
        Me.pnlLi8.Controls.Add(Me.btn5BLi2)
        Me.pnlLi8.Controls.Add(Me.btn5BLi1)
        Me.pnlLi8.Controls.Add(Me.btn5BLi)
        Me.pnlLi8.Location = New System.Drawing.Point(16, 436)
        Me.pnlLi8.Name = "pnlLi8"
        Me.pnlLi8.Size = New System.Drawing.Size(676, 48)
        Me.pnlLi8.TabIndex = 40
        Me.pnlLi8.Tag = "5BLi"
        '
        'Button189
        '
        Me.Button189.BackColor = System.Drawing.Color.Blue
        Me.Button189.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button189.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button189.ForeColor = System.Drawing.Color.White
        Me.Button189.Location = New System.Drawing.Point(4, 4)
        Me.Button189.Name = "Button189"
        Me.Button189.Padding = New System.Windows.Forms.Padding(2, 0, 0, 0)
        Me.Button189.Size = New System.Drawing.Size(24, 40)
        Me.Button189.TabIndex = 45
        Me.Button189.Tag = "1A"
        Me.Button189.Text = "5"
        Me.Button189.UseVisualStyleBackColor = False
        '
        'btn5BLiB
        '
        Me.btn5BLiB.BackColor = System.Drawing.Color.OliveDrab
        Me.btn5BLiB.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn5BLiB.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn5BLiB.ForeColor = System.Drawing.Color.White
        Me.btn5BLiB.Location = New System.Drawing.Point(392, 4)
        Me.btn5BLiB.Name = "btn5BLiB"
        Me.btn5BLiB.Size = New System.Drawing.Size(52, 40)
        Me.btn5BLiB.TabIndex = 44
        Me.btn5BLiB.Tag = "5BLiB"
        Me.btn5BLiB.Text = "B"
        Me.btn5BLiB.UseVisualStyleBackColor = False
        '
        'btn5BLi4
        '
        Me.btn5BLi4.BackColor = System.Drawing.Color.DarkGreen
        Me.btn5BLi4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn5BLi4.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn5BLi4.ForeColor = System.Drawing.Color.White
        Me.btn5BLi4.Location = New System.Drawing.Point(616, 4)
        Me.btn5BLi4.Name = "btn5BLi4"
        Me.btn5BLi4.Size = New System.Drawing.Size(52, 40)
        Me.btn5BLi4.TabIndex = 43
        Me.btn5BLi4.Tag = "5BLi4"
        Me.btn5BLi4.Text = "4"
        Me.btn5BLi4.UseVisualStyleBackColor = False
        '
        'btn5BLi3
        '
        Me.btn5BLi3.BackColor = System.Drawing.Color.Green
        Me.btn5BLi3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn5BLi3.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn5BLi3.ForeColor = System.Drawing.Color.White
        Me.btn5BLi3.Location = New System.Drawing.Point(560, 4)
        Me.btn5BLi3.Name = "btn5BLi3"
        Me.btn5BLi3.Size = New System.Drawing.Size(52, 40)
        Me.btn5BLi3.TabIndex = 42
        Me.btn5BLi3.Tag = "5BLi3"
        Me.btn5BLi3.Text = "3"
        Me.btn5BLi3.UseVisualStyleBackColor = False
        '
        'btn5BLi2
        '
        Me.btn5BLi2.BackColor = System.Drawing.Color.ForestGreen
        Me.btn5BLi2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn5BLi2.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn5BLi2.ForeColor = System.Drawing.Color.White
        Me.btn5BLi2.Location = New System.Drawing.Point(504, 4)
        Me.btn5BLi2.Name = "btn5BLi2"
        Me.btn5BLi2.Size = New System.Drawing.Size(52, 40)
        Me.btn5BLi2.TabIndex = 41
        Me.btn5BLi2.Tag = "5BLi2"
        Me.btn5BLi2.Text = "2"
        Me.btn5BLi2.UseVisualStyleBackColor = False
        '
        'btn5BLi1
        '
        Me.btn5BLi1.BackColor = System.Drawing.Color.ForestGreen
    End Sub

End Class
