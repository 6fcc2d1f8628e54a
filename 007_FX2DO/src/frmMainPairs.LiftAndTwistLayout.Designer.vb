Partial Class frmMainPairs
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Me.Button98.Name = "Button98"
        Me.Button98.Size = New System.Drawing.Size(52, 40)
        Me.Button98.TabIndex = 43
        Me.Button98.Tag = "4A"
        Me.Button98.Text = "4"
        Me.Button98.UseVisualStyleBackColor = False
        '
        'Button99
        '
        Me.Button99.BackColor = System.Drawing.Color.Green
        Me.Button99.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button99.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button99.ForeColor = System.Drawing.Color.White
        Me.Button99.Location = New System.Drawing.Point(560, 4)
        Me.Button99.Name = "Button99"
        Me.Button99.Size = New System.Drawing.Size(52, 40)
        Me.Button99.TabIndex = 42
        Me.Button99.Tag = "3A"
        Me.Button99.Text = "3"
        Me.Button99.UseVisualStyleBackColor = False
        '
        'Button100
        '
        Me.Button100.BackColor = System.Drawing.Color.Green
        Me.Button100.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button100.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button100.ForeColor = System.Drawing.Color.White
        Me.Button100.Location = New System.Drawing.Point(504, 4)
        Me.Button100.Name = "Button100"
        Me.Button100.Size = New System.Drawing.Size(52, 40)
        Me.Button100.TabIndex = 41
        Me.Button100.Tag = "2A"
        Me.Button100.Text = "2"
        Me.Button100.UseVisualStyleBackColor = False
        '
        'Button101
        '
        Me.Button101.BackColor = System.Drawing.Color.Green
        Me.Button101.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button101.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button101.ForeColor = System.Drawing.Color.White
        Me.Button101.Location = New System.Drawing.Point(448, 4)
        Me.Button101.Name = "Button101"
        Me.Button101.Size = New System.Drawing.Size(52, 40)
        Me.Button101.TabIndex = 26
        Me.Button101.Tag = "1A"
        Me.Button101.Text = "1"
        Me.Button101.UseVisualStyleBackColor = False
        '
        'Button102
        '
        Me.Button102.BackColor = System.Drawing.Color.Black
        Me.Button102.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button102.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button102.ForeColor = System.Drawing.Color.White
        Me.Button102.Location = New System.Drawing.Point(28, 4)
        Me.Button102.Name = "Button102"
        Me.Button102.Size = New System.Drawing.Size(356, 40)
        Me.Button102.TabIndex = 40
        Me.Button102.Tag = "A"
        Me.Button102.Text = "AXEL"
        Me.Button102.UseVisualStyleBackColor = False
        '
        'pnlLi1
        '
        Me.pnlLi1.BackColor = System.Drawing.Color.White
        Me.pnlLi1.Controls.Add(Me.Button145)
        Me.pnlLi1.Controls.Add(Me.btn2LiB)
        Me.pnlLi1.Controls.Add(Me.btn2Li4)
        Me.pnlLi1.Controls.Add(Me.btn2Li3)
        Me.pnlLi1.Controls.Add(Me.btn2Li2)
        Me.pnlLi1.Controls.Add(Me.btn2Li1)
        Me.pnlLi1.Controls.Add(Me.btn2Li)
        Me.pnlLi1.Location = New System.Drawing.Point(16, 72)
        Me.pnlLi1.Name = "pnlLi1"
        Me.pnlLi1.Size = New System.Drawing.Size(676, 48)
        Me.pnlLi1.TabIndex = 33
        Me.pnlLi1.Tag = "2Li"
        '
        'Button145
        '
        Me.Button145.BackColor = System.Drawing.Color.Blue
        Me.Button145.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button145.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button145.ForeColor = System.Drawing.Color.White
        Me.Button145.Location = New System.Drawing.Point(4, 4)
        Me.Button145.Name = "Button145"
        Me.Button145.Padding = New System.Windows.Forms.Padding(2, 0, 0, 0)
        Me.Button145.Size = New System.Drawing.Size(24, 40)
        Me.Button145.TabIndex = 45
        Me.Button145.Tag = "1A"
        Me.Button145.Text = "2"
        Me.Button145.UseVisualStyleBackColor = False
        '
        'btn2LiB
        '
        Me.btn2LiB.BackColor = System.Drawing.Color.OliveDrab
        Me.btn2LiB.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn2LiB.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn2LiB.ForeColor = System.Drawing.Color.White
        Me.btn2LiB.Location = New System.Drawing.Point(392, 4)
        Me.btn2LiB.Name = "btn2LiB"
        Me.btn2LiB.Size = New System.Drawing.Size(52, 40)
        Me.btn2LiB.TabIndex = 44
        Me.btn2LiB.Tag = "2LiB"
        Me.btn2LiB.Text = "B"
        Me.btn2LiB.UseVisualStyleBackColor = False
        '
        'btn2Li4
        '
        Me.btn2Li4.BackColor = System.Drawing.Color.DarkGreen
        Me.btn2Li4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn2Li4.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn2Li4.ForeColor = System.Drawing.Color.White
        Me.btn2Li4.Location = New System.Drawing.Point(616, 4)
        Me.btn2Li4.Name = "btn2Li4"
        Me.btn2Li4.Size = New System.Drawing.Size(52, 40)
        Me.btn2Li4.TabIndex = 43
        Me.btn2Li4.Tag = "2Li4"
        Me.btn2Li4.Text = "4"
        Me.btn2Li4.UseVisualStyleBackColor = False
        '
        'btn2Li3
        '
        Me.btn2Li3.BackColor = System.Drawing.Color.Green
        Me.btn2Li3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn2Li3.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn2Li3.ForeColor = System.Drawing.Color.White
        Me.btn2Li3.Location = New System.Drawing.Point(560, 4)
        Me.btn2Li3.Name = "btn2Li3"
        Me.btn2Li3.Size = New System.Drawing.Size(52, 40)
        Me.btn2Li3.TabIndex = 42
        Me.btn2Li3.Tag = "2Li3"
        Me.btn2Li3.Text = "3"
        Me.btn2Li3.UseVisualStyleBackColor = False
        '
        'btn2Li2
        '
        Me.btn2Li2.BackColor = System.Drawing.Color.ForestGreen
        Me.btn2Li2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn2Li2.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn2Li2.ForeColor = System.Drawing.Color.White
        Me.btn2Li2.Location = New System.Drawing.Point(504, 4)
        Me.btn2Li2.Name = "btn2Li2"
        Me.btn2Li2.Size = New System.Drawing.Size(52, 40)
        Me.btn2Li2.TabIndex = 41
        Me.btn2Li2.Tag = "2Li2"
        Me.btn2Li2.Text = "2"
        Me.btn2Li2.UseVisualStyleBackColor = False
        '
        'btn2Li1
        '
        Me.btn2Li1.BackColor = System.Drawing.Color.ForestGreen
        Me.btn2Li1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn2Li1.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn2Li1.ForeColor = System.Drawing.Color.White
        Me.btn2Li1.Location = New System.Drawing.Point(448, 4)
        Me.btn2Li1.Name = "btn2Li1"
        Me.btn2Li1.Size = New System.Drawing.Size(52, 40)
        Me.btn2Li1.TabIndex = 26
        Me.btn2Li1.Tag = "2Li1"
        Me.btn2Li1.Text = "1"
        Me.btn2Li1.UseVisualStyleBackColor = False
        '
        'btn2Li
        '
        Me.btn2Li.BackColor = System.Drawing.Color.Black
        Me.btn2Li.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn2Li.Font = New System.Drawing.Font("Arial", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn2Li.ForeColor = System.Drawing.Color.White
        Me.btn2Li.Location = New System.Drawing.Point(28, 4)
        Me.btn2Li.Name = "btn2Li"
        Me.btn2Li.Size = New System.Drawing.Size(356, 40)
        Me.btn2Li.TabIndex = 40
        Me.btn2Li.Tag = "2Li"
        Me.btn2Li.Text = "WAIST"
        Me.btn2Li.UseVisualStyleBackColor = False
        '
        'Panel27
        '
        Me.Panel27.BackColor = System.Drawing.Color.Silver
        Me.Panel27.Controls.Add(Me.Button69)
        Me.Panel27.Controls.Add(Me.Button70)
        Me.Panel27.Controls.Add(Me.Button78)
        Me.Panel27.Controls.Add(Me.Button79)
        Me.Panel27.Controls.Add(Me.Button81)
        Me.Panel27.Controls.Add(Me.Button87)
        Me.Panel27.Controls.Add(Me.Button88)
        Me.Panel27.Location = New System.Drawing.Point(16, 72)
        Me.Panel27.Name = "Panel27"
        Me.Panel27.Size = New System.Drawing.Size(676, 48)
        Me.Panel27.TabIndex = 33
        '
        'Button69
        '
        Me.Button69.BackColor = System.Drawing.Color.Blue
        Me.Button69.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button69.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button69.ForeColor = System.Drawing.Color.White
        Me.Button69.Location = New System.Drawing.Point(4, 4)
        Me.Button69.Name = "Button69"
        Me.Button69.Size = New System.Drawing.Size(24, 40)
        Me.Button69.TabIndex = 45
        Me.Button69.Tag = "1A"
        Me.Button69.Text = "5"
        Me.Button69.UseVisualStyleBackColor = False
        '
        'Button70
        '
        Me.Button70.BackColor = System.Drawing.Color.Green
        Me.Button70.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button70.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button70.ForeColor = System.Drawing.Color.White
        Me.Button70.Location = New System.Drawing.Point(392, 4)
        Me.Button70.Name = "Button70"
        Me.Button70.Size = New System.Drawing.Size(52, 40)
        Me.Button70.TabIndex = 44
        Me.Button70.Tag = "1A"
        Me.Button70.Text = "B"
        Me.Button70.UseVisualStyleBackColor = False
        '
        'Button78
        '
        Me.Button78.BackColor = System.Drawing.Color.Green
        Me.Button78.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button78.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button78.ForeColor = System.Drawing.Color.White
        Me.Button78.Location = New System.Drawing.Point(616, 4)
        Me.Button78.Name = "Button78"
        Me.Button78.Size = New System.Drawing.Size(52, 40)
        Me.Button78.TabIndex = 43
        Me.Button78.Tag = "4A"
        Me.Button78.Text = "4"
        Me.Button78.UseVisualStyleBackColor = False
        '
        'Button79
        '
        Me.Button79.BackColor = System.Drawing.Color.Green
        Me.Button79.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button79.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button79.ForeColor = System.Drawing.Color.White
        Me.Button79.Location = New System.Drawing.Point(560, 4)
        Me.Button79.Name = "Button79"
        Me.Button79.Size = New System.Drawing.Size(52, 40)
        Me.Button79.TabIndex = 42
        Me.Button79.Tag = "3A"
        Me.Button79.Text = "3"
        Me.Button79.UseVisualStyleBackColor = False
        '
        'Button81
        '
        Me.Button81.BackColor = System.Drawing.Color.Green
        Me.Button81.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button81.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button81.ForeColor = System.Drawing.Color.White
        Me.Button81.Location = New System.Drawing.Point(504, 4)
        Me.Button81.Name = "Button81"
        Me.Button81.Size = New System.Drawing.Size(52, 40)
        Me.Button81.TabIndex = 41
        Me.Button81.Tag = "2A"
        Me.Button81.Text = "2"
        Me.Button81.UseVisualStyleBackColor = False
        '
        'Button87
        '
        Me.Button87.BackColor = System.Drawing.Color.Green
        Me.Button87.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button87.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button87.ForeColor = System.Drawing.Color.White
        Me.Button87.Location = New System.Drawing.Point(448, 4)
        Me.Button87.Name = "Button87"
        Me.Button87.Size = New System.Drawing.Size(52, 40)
        Me.Button87.TabIndex = 26
        Me.Button87.Tag = "1A"
        Me.Button87.Text = "1"
        Me.Button87.UseVisualStyleBackColor = False
        '
        'Button88
        '
        Me.Button88.BackColor = System.Drawing.Color.Black
        Me.Button88.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button88.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button88.ForeColor = System.Drawing.Color.White
        Me.Button88.Location = New System.Drawing.Point(28, 4)
        Me.Button88.Name = "Button88"
        Me.Button88.Size = New System.Drawing.Size(356, 40)
        Me.Button88.TabIndex = 40
        Me.Button88.Tag = "A"
        Me.Button88.Text = "AXEL"
        Me.Button88.UseVisualStyleBackColor = False
        '
        'pnlLi0
        '
        Me.pnlLi0.BackColor = System.Drawing.Color.Silver
        Me.pnlLi0.Controls.Add(Me.Button138)
        Me.pnlLi0.Controls.Add(Me.btn1LiB)
        Me.pnlLi0.Controls.Add(Me.btn1Li4)
        Me.pnlLi0.Controls.Add(Me.btn1Li3)
        Me.pnlLi0.Controls.Add(Me.btn1Li2)
        Me.pnlLi0.Controls.Add(Me.btn1Li1)
        Me.pnlLi0.Controls.Add(Me.btn1Li)
        Me.pnlLi0.Location = New System.Drawing.Point(16, 20)
        Me.pnlLi0.Name = "pnlLi0"
        Me.pnlLi0.Size = New System.Drawing.Size(676, 48)
        Me.pnlLi0.TabIndex = 32
        Me.pnlLi0.Tag = "1Li"
        '
        'Button138
        '
        Me.Button138.BackColor = System.Drawing.Color.Blue
        Me.Button138.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button138.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button138.ForeColor = System.Drawing.Color.White
        Me.Button138.Location = New System.Drawing.Point(4, 4)
        Me.Button138.Name = "Button138"
        Me.Button138.Padding = New System.Windows.Forms.Padding(2, 0, 0, 0)
        Me.Button138.Size = New System.Drawing.Size(24, 40)
        Me.Button138.TabIndex = 45
        Me.Button138.Tag = "1A"
        Me.Button138.Text = "1"
        Me.Button138.UseVisualStyleBackColor = False
        '
        'btn1LiB
        '
        Me.btn1LiB.BackColor = System.Drawing.Color.OliveDrab
        Me.btn1LiB.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn1LiB.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn1LiB.ForeColor = System.Drawing.Color.White
        Me.btn1LiB.Location = New System.Drawing.Point(392, 4)
        Me.btn1LiB.Name = "btn1LiB"
        Me.btn1LiB.Size = New System.Drawing.Size(52, 40)
        Me.btn1LiB.TabIndex = 44
        Me.btn1LiB.Tag = "1LiB"
        Me.btn1LiB.Text = "B"
        Me.btn1LiB.UseVisualStyleBackColor = False
        '
        'btn1Li4
        '
        Me.btn1Li4.BackColor = System.Drawing.Color.DarkGreen
        Me.btn1Li4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn1Li4.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn1Li4.ForeColor = System.Drawing.Color.White
        Me.btn1Li4.Location = New System.Drawing.Point(616, 4)
        Me.btn1Li4.Name = "btn1Li4"
        Me.btn1Li4.Size = New System.Drawing.Size(52, 40)
        Me.btn1Li4.TabIndex = 43
        Me.btn1Li4.Tag = "1Li4"
        Me.btn1Li4.Text = "4"
        Me.btn1Li4.UseVisualStyleBackColor = False
        '
        'btn1Li3
        '
        Me.btn1Li3.BackColor = System.Drawing.Color.Green
        Me.btn1Li3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn1Li3.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn1Li3.ForeColor = System.Drawing.Color.White
        Me.btn1Li3.Location = New System.Drawing.Point(560, 4)
        Me.btn1Li3.Name = "btn1Li3"
        Me.btn1Li3.Size = New System.Drawing.Size(52, 40)
        Me.btn1Li3.TabIndex = 42
        Me.btn1Li3.Tag = "1Li3"
        Me.btn1Li3.Text = "3"
        Me.btn1Li3.UseVisualStyleBackColor = False
        '
        'btn1Li2
        '
        Me.btn1Li2.BackColor = System.Drawing.Color.ForestGreen
        Me.btn1Li2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn1Li2.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn1Li2.ForeColor = System.Drawing.Color.White
        Me.btn1Li2.Location = New System.Drawing.Point(504, 4)
        Me.btn1Li2.Name = "btn1Li2"
        Me.btn1Li2.Size = New System.Drawing.Size(52, 40)
        Me.btn1Li2.TabIndex = 41
        Me.btn1Li2.Tag = "1Li2"
        Me.btn1Li2.Text = "2"
        Me.btn1Li2.UseVisualStyleBackColor = False
        '
        'btn1Li1
        '
        Me.btn1Li1.BackColor = System.Drawing.Color.ForestGreen
        Me.btn1Li1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn1Li1.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn1Li1.ForeColor = System.Drawing.Color.White
        Me.btn1Li1.Location = New System.Drawing.Point(448, 4)
        Me.btn1Li1.Name = "btn1Li1"
        Me.btn1Li1.Size = New System.Drawing.Size(52, 40)
        Me.btn1Li1.TabIndex = 26
        Me.btn1Li1.Tag = "1Li1"
        Me.btn1Li1.Text = "1"
        Me.btn1Li1.UseVisualStyleBackColor = False
        '
        'btn1Li
        '
        Me.btn1Li.BackColor = System.Drawing.Color.Black
        Me.btn1Li.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn1Li.Font = New System.Drawing.Font("Arial", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn1Li.ForeColor = System.Drawing.Color.White
        Me.btn1Li.Location = New System.Drawing.Point(28, 4)
        Me.btn1Li.Name = "btn1Li"
        Me.btn1Li.Size = New System.Drawing.Size(356, 40)
        Me.btn1Li.TabIndex = 40
        Me.btn1Li.Tag = "1Li"
        Me.btn1Li.Text = "ARMPIT"
        Me.btn1Li.UseVisualStyleBackColor = False
        '
        'Panel28
        '
        Me.Panel28.BackColor = System.Drawing.Color.Silver
        Me.Panel28.Controls.Add(Me.Button158)
        Me.Panel28.Controls.Add(Me.Button157)
        Me.Panel28.Controls.Add(Me.Button82)
        Me.Panel28.Controls.Add(Me.Button83)
        Me.Panel28.Controls.Add(Me.Button84)
        Me.Panel28.Controls.Add(Me.Button85)
        Me.Panel28.Controls.Add(Me.Button86)
        Me.Panel28.Location = New System.Drawing.Point(16, 20)
        Me.Panel28.Name = "Panel28"
        Me.Panel28.Size = New System.Drawing.Size(676, 48)
        Me.Panel28.TabIndex = 32
        '
        'Button158
        '
        Me.Button158.BackColor = System.Drawing.Color.Blue
        Me.Button158.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button158.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button158.ForeColor = System.Drawing.Color.White
        Me.Button158.Location = New System.Drawing.Point(4, 4)
        Me.Button158.Name = "Button158"
        Me.Button158.Size = New System.Drawing.Size(24, 40)
        Me.Button158.TabIndex = 45
        Me.Button158.Tag = "1A"
        Me.Button158.Text = "5"
        Me.Button158.UseVisualStyleBackColor = False
        '
        'Button157
        '
        Me.Button157.BackColor = System.Drawing.Color.Green
        Me.Button157.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button157.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button157.ForeColor = System.Drawing.Color.White
        Me.Button157.Location = New System.Drawing.Point(392, 4)
        Me.Button157.Name = "Button157"
        Me.Button157.Size = New System.Drawing.Size(52, 40)
        Me.Button157.TabIndex = 44
        Me.Button157.Tag = "1A"
        Me.Button157.Text = "B"
        Me.Button157.UseVisualStyleBackColor = False
        '
        'Button82
        '
        Me.Button82.BackColor = System.Drawing.Color.Green
        Me.Button82.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button82.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button82.ForeColor = System.Drawing.Color.White
        Me.Button82.Location = New System.Drawing.Point(616, 4)
        Me.Button82.Name = "Button82"
        Me.Button82.Size = New System.Drawing.Size(52, 40)
        Me.Button82.TabIndex = 43
        Me.Button82.Tag = "4A"
        Me.Button82.Text = "4"
        Me.Button82.UseVisualStyleBackColor = False
        '
        'Button83
        '
        Me.Button83.BackColor = System.Drawing.Color.Green
        Me.Button83.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button83.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button83.ForeColor = System.Drawing.Color.White
        Me.Button83.Location = New System.Drawing.Point(560, 4)
        Me.Button83.Name = "Button83"
        Me.Button83.Size = New System.Drawing.Size(52, 40)
        Me.Button83.TabIndex = 42
        Me.Button83.Tag = "3A"
        Me.Button83.Text = "3"
        Me.Button83.UseVisualStyleBackColor = False
        '
        'Button84
        '
        Me.Button84.BackColor = System.Drawing.Color.Green
        Me.Button84.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button84.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button84.ForeColor = System.Drawing.Color.White
        Me.Button84.Location = New System.Drawing.Point(504, 4)
        Me.Button84.Name = "Button84"
        Me.Button84.Size = New System.Drawing.Size(52, 40)
        Me.Button84.TabIndex = 41
        Me.Button84.Tag = "2A"
        Me.Button84.Text = "2"
        Me.Button84.UseVisualStyleBackColor = False
        '
        'Button85
        '
        Me.Button85.BackColor = System.Drawing.Color.Green
        Me.Button85.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button85.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button85.ForeColor = System.Drawing.Color.White
        Me.Button85.Location = New System.Drawing.Point(448, 4)
        Me.Button85.Name = "Button85"
        Me.Button85.Size = New System.Drawing.Size(52, 40)
        Me.Button85.TabIndex = 26
        Me.Button85.Tag = "1A"
        Me.Button85.Text = "1"
        Me.Button85.UseVisualStyleBackColor = False
        '
        'Button86
        '
        Me.Button86.BackColor = System.Drawing.Color.Black
        Me.Button86.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button86.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button86.ForeColor = System.Drawing.Color.White
        Me.Button86.Location = New System.Drawing.Point(28, 4)
        Me.Button86.Name = "Button86"
        Me.Button86.Size = New System.Drawing.Size(356, 40)
        Me.Button86.TabIndex = 40
        Me.Button86.Tag = "A"
        Me.Button86.Text = "AXEL"
        Me.Button86.UseVisualStyleBackColor = False
        '
        'TabPage6
        '
        Me.TabPage6.BackColor = System.Drawing.Color.Gray
        Me.TabPage6.Controls.Add(Me.btnATw)
        Me.TabPage6.Controls.Add(Me.btnTw)
        Me.TabPage6.Controls.Add(Me.pnlTw7)
        Me.TabPage6.Controls.Add(Me.pnlTw6)
        Me.TabPage6.Controls.Add(Me.pnlTw5)
        Me.TabPage6.Controls.Add(Me.pnlTw4)
        Me.TabPage6.Controls.Add(Me.pnlTw3)
        Me.TabPage6.Controls.Add(Me.pnlTw2)
        Me.TabPage6.Controls.Add(Me.pnlTw1)
        Me.TabPage6.Controls.Add(Me.pnlTw0)
        Me.TabPage6.Font = New System.Drawing.Font("Arial", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPage6.Location = New System.Drawing.Point(4, 54)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Size = New System.Drawing.Size(709, 548)
        Me.TabPage6.TabIndex = 5
        Me.TabPage6.Text = "Twists"
        '
        'btnATw
        '
        Me.btnATw.BackColor = System.Drawing.Color.Purple
        Me.btnATw.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnATw.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnATw.ForeColor = System.Drawing.Color.White
        Me.btnATw.Location = New System.Drawing.Point(16, 272)
        Me.btnATw.Name = "btnATw"
        Me.btnATw.Size = New System.Drawing.Size(376, 36)
        Me.btnATw.TabIndex = 42
        Me.btnATw.Tag = "ATw"
        Me.btnATw.Text = "AXEL TWIST LIFT"
        Me.btnATw.UseVisualStyleBackColor = False
        Me.btnATw.Visible = False
        '
        'btnTw
        '
        Me.btnTw.BackColor = System.Drawing.Color.DimGray
        Me.btnTw.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnTw.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTw.ForeColor = System.Drawing.Color.White
        Me.btnTw.Location = New System.Drawing.Point(16, 12)
        Me.btnTw.Name = "btnTw"
        Me.btnTw.Size = New System.Drawing.Size(376, 36)
        Me.btnTw.TabIndex = 41
        Me.btnTw.Tag = "Tw"
        Me.btnTw.Text = "TWIST LIFT"
        Me.btnTw.UseVisualStyleBackColor = False
        '
        'pnlTw7
        '
        Me.pnlTw7.BackColor = System.Drawing.Color.White
        Me.pnlTw7.Controls.Add(Me.btn4ATwB)
        Me.pnlTw7.Controls.Add(Me.btn4ATw4)
        Me.pnlTw7.Controls.Add(Me.btn4ATw3)
        Me.pnlTw7.Controls.Add(Me.btn4ATw2)
        Me.pnlTw7.Controls.Add(Me.btn4ATw1)
        Me.pnlTw7.Controls.Add(Me.btn4ATw)
        Me.pnlTw7.Location = New System.Drawing.Point(16, 464)
        Me.pnlTw7.Name = "pnlTw7"
        Me.pnlTw7.Size = New System.Drawing.Size(676, 48)
        Me.pnlTw7.TabIndex = 40
        Me.pnlTw7.Tag = "4ATw"
        Me.pnlTw7.Visible = False
        '
        'btn4ATwB
        '
        Me.btn4ATwB.BackColor = System.Drawing.Color.OliveDrab
        Me.btn4ATwB.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn4ATwB.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn4ATwB.ForeColor = System.Drawing.Color.White
        Me.btn4ATwB.Location = New System.Drawing.Point(392, 4)
        Me.btn4ATwB.Name = "btn4ATwB"
        Me.btn4ATwB.Size = New System.Drawing.Size(52, 40)
        Me.btn4ATwB.TabIndex = 44
        Me.btn4ATwB.Tag = "4ATwB"
        Me.btn4ATwB.Text = "B"
        Me.btn4ATwB.UseVisualStyleBackColor = False
        '
        'btn4ATw4
        '
        Me.btn4ATw4.BackColor = System.Drawing.Color.DarkGreen
        Me.btn4ATw4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn4ATw4.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn4ATw4.ForeColor = System.Drawing.Color.White
        Me.btn4ATw4.Location = New System.Drawing.Point(616, 4)
        Me.btn4ATw4.Name = "btn4ATw4"
        Me.btn4ATw4.Size = New System.Drawing.Size(52, 40)
        Me.btn4ATw4.TabIndex = 43
        Me.btn4ATw4.Tag = "4ATw4"
        Me.btn4ATw4.Text = "4"
        Me.btn4ATw4.UseVisualStyleBackColor = False
        '
        'btn4ATw3
        '
        Me.btn4ATw3.BackColor = System.Drawing.Color.Green
        Me.btn4ATw3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn4ATw3.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn4ATw3.ForeColor = System.Drawing.Color.White
        Me.btn4ATw3.Location = New System.Drawing.Point(560, 4)
        Me.btn4ATw3.Name = "btn4ATw3"
        Me.btn4ATw3.Size = New System.Drawing.Size(52, 40)
        Me.btn4ATw3.TabIndex = 42
        Me.btn4ATw3.Tag = "4ATw3"
        Me.btn4ATw3.Text = "3"
        Me.btn4ATw3.UseVisualStyleBackColor = False
        '
        'btn4ATw2
        '
        Me.btn4ATw2.BackColor = System.Drawing.Color.ForestGreen
        Me.btn4ATw2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn4ATw2.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn4ATw2.ForeColor = System.Drawing.Color.White
        Me.btn4ATw2.Location = New System.Drawing.Point(504, 4)
        Me.btn4ATw2.Name = "btn4ATw2"
        Me.btn4ATw2.Size = New System.Drawing.Size(52, 40)
        Me.btn4ATw2.TabIndex = 41
        Me.btn4ATw2.Tag = "4ATw2"
        Me.btn4ATw2.Text = "2"
        Me.btn4ATw2.UseVisualStyleBackColor = False
        '
        'btn4ATw1
        '
        Me.btn4ATw1.BackColor = System.Drawing.Color.ForestGreen
        Me.btn4ATw1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn4ATw1.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn4ATw1.ForeColor = System.Drawing.Color.White
        Me.btn4ATw1.Location = New System.Drawing.Point(448, 4)
        Me.btn4ATw1.Name = "btn4ATw1"
        Me.btn4ATw1.Size = New System.Drawing.Size(52, 40)
        Me.btn4ATw1.TabIndex = 26
        Me.btn4ATw1.Tag = "4ATw1"
        Me.btn4ATw1.Text = "1"
        Me.btn4ATw1.UseVisualStyleBackColor = False
        '
        'btn4ATw
        '
        Me.btn4ATw.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn4ATw.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn4ATw.Font = New System.Drawing.Font("Arial", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn4ATw.ForeColor = System.Drawing.Color.White
        Me.btn4ATw.Location = New System.Drawing.Point(8, 4)
        Me.btn4ATw.Name = "btn4ATw"
        Me.btn4ATw.Size = New System.Drawing.Size(376, 40)
        Me.btn4ATw.TabIndex = 40
        Me.btn4ATw.Tag = "4ATw"
        Me.btn4ATw.Text = "QUAD AXEL TWIST LIFT"
        Me.btn4ATw.UseVisualStyleBackColor = False
        '
        'pnlTw6
        '
        Me.pnlTw6.BackColor = System.Drawing.Color.Silver
        Me.pnlTw6.Controls.Add(Me.btn3ATwB)
        Me.pnlTw6.Controls.Add(Me.btn3ATw4)
        Me.pnlTw6.Controls.Add(Me.btn3ATw3)
        Me.pnlTw6.Controls.Add(Me.btn3ATw2)
        Me.pnlTw6.Controls.Add(Me.btn3ATw1)
        Me.pnlTw6.Controls.Add(Me.btn3ATw)
        Me.pnlTw6.Location = New System.Drawing.Point(16, 416)
        Me.pnlTw6.Name = "pnlTw6"
        Me.pnlTw6.Size = New System.Drawing.Size(676, 48)
        Me.pnlTw6.TabIndex = 39
        Me.pnlTw6.Tag = "3ATw"
        Me.pnlTw6.Visible = False
        '
        'btn3ATwB
        '
        Me.btn3ATwB.BackColor = System.Drawing.Color.OliveDrab
        Me.btn3ATwB.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn3ATwB.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn3ATwB.ForeColor = System.Drawing.Color.White
        Me.btn3ATwB.Location = New System.Drawing.Point(392, 4)
        Me.btn3ATwB.Name = "btn3ATwB"
        Me.btn3ATwB.Size = New System.Drawing.Size(52, 40)
        Me.btn3ATwB.TabIndex = 44
        Me.btn3ATwB.Tag = "3ATwB"
        Me.btn3ATwB.Text = "B"
        Me.btn3ATwB.UseVisualStyleBackColor = False
        '
        'btn3ATw4
        '
        Me.btn3ATw4.BackColor = System.Drawing.Color.DarkGreen
        Me.btn3ATw4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn3ATw4.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn3ATw4.ForeColor = System.Drawing.Color.White
        Me.btn3ATw4.Location = New System.Drawing.Point(616, 4)
        Me.btn3ATw4.Name = "btn3ATw4"
        Me.btn3ATw4.Size = New System.Drawing.Size(52, 40)
        Me.btn3ATw4.TabIndex = 43
        Me.btn3ATw4.Tag = "3ATw4"
        Me.btn3ATw4.Text = "4"
        Me.btn3ATw4.UseVisualStyleBackColor = False
        '
        'btn3ATw3
        '
        Me.btn3ATw3.BackColor = System.Drawing.Color.Green
        Me.btn3ATw3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn3ATw3.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn3ATw3.ForeColor = System.Drawing.Color.White
        Me.btn3ATw3.Location = New System.Drawing.Point(560, 4)
        Me.btn3ATw3.Name = "btn3ATw3"
        Me.btn3ATw3.Size = New System.Drawing.Size(52, 40)
        Me.btn3ATw3.TabIndex = 42
        Me.btn3ATw3.Tag = "3ATw3"
        Me.btn3ATw3.Text = "3"
        Me.btn3ATw3.UseVisualStyleBackColor = False
        '
        'btn3ATw2
        '
        Me.btn3ATw2.BackColor = System.Drawing.Color.ForestGreen
        Me.btn3ATw2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn3ATw2.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn3ATw2.ForeColor = System.Drawing.Color.White
        Me.btn3ATw2.Location = New System.Drawing.Point(504, 4)
        Me.btn3ATw2.Name = "btn3ATw2"
        Me.btn3ATw2.Size = New System.Drawing.Size(52, 40)
        Me.btn3ATw2.TabIndex = 41
        Me.btn3ATw2.Tag = "3ATw2"
        Me.btn3ATw2.Text = "2"
        Me.btn3ATw2.UseVisualStyleBackColor = False
        '
        'btn3ATw1
        '
        Me.btn3ATw1.BackColor = System.Drawing.Color.ForestGreen
        Me.btn3ATw1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn3ATw1.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn3ATw1.ForeColor = System.Drawing.Color.White
        Me.btn3ATw1.Location = New System.Drawing.Point(448, 4)
        Me.btn3ATw1.Name = "btn3ATw1"
        Me.btn3ATw1.Size = New System.Drawing.Size(52, 40)
        Me.btn3ATw1.TabIndex = 26
        Me.btn3ATw1.Tag = "3ATw1"
        Me.btn3ATw1.Text = "1"
        Me.btn3ATw1.UseVisualStyleBackColor = False
        '
        'btn3ATw
        '
        Me.btn3ATw.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn3ATw.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn3ATw.Font = New System.Drawing.Font("Arial", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn3ATw.ForeColor = System.Drawing.Color.White
        Me.btn3ATw.Location = New System.Drawing.Point(8, 4)
        Me.btn3ATw.Name = "btn3ATw"
        Me.btn3ATw.Size = New System.Drawing.Size(376, 40)
        Me.btn3ATw.TabIndex = 40
        Me.btn3ATw.Tag = "3ATw"
        Me.btn3ATw.Text = "TRIPLE AXEL TWIST LIFT"
        Me.btn3ATw.UseVisualStyleBackColor = False
        '
        'pnlTw5
        '
        Me.pnlTw5.BackColor = System.Drawing.Color.White
        Me.pnlTw5.Controls.Add(Me.btn2ATwB)
        Me.pnlTw5.Controls.Add(Me.btn2ATw4)
        Me.pnlTw5.Controls.Add(Me.btn2ATw3)
        Me.pnlTw5.Controls.Add(Me.btn2ATw2)
        Me.pnlTw5.Controls.Add(Me.btn2ATw1)
        Me.pnlTw5.Controls.Add(Me.btn2ATw)
        Me.pnlTw5.Location = New System.Drawing.Point(16, 364)
        Me.pnlTw5.Name = "pnlTw5"
        Me.pnlTw5.Size = New System.Drawing.Size(676, 48)
        Me.pnlTw5.TabIndex = 38
        Me.pnlTw5.Tag = "2ATw"
        Me.pnlTw5.Visible = False
        '
        'btn2ATwB
        '
        Me.btn2ATwB.BackColor = System.Drawing.Color.OliveDrab
        Me.btn2ATwB.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn2ATwB.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn2ATwB.ForeColor = System.Drawing.Color.White
        Me.btn2ATwB.Location = New System.Drawing.Point(392, 4)
        Me.btn2ATwB.Name = "btn2ATwB"
        Me.btn2ATwB.Size = New System.Drawing.Size(52, 40)
        Me.btn2ATwB.TabIndex = 44
        Me.btn2ATwB.Tag = "2ATwB"
        Me.btn2ATwB.Text = "B"
        Me.btn2ATwB.UseVisualStyleBackColor = False
        '
        'btn2ATw4
        '
        Me.btn2ATw4.BackColor = System.Drawing.Color.DarkGreen
        Me.btn2ATw4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn2ATw4.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn2ATw4.ForeColor = System.Drawing.Color.White
        Me.btn2ATw4.Location = New System.Drawing.Point(616, 4)
        Me.btn2ATw4.Name = "btn2ATw4"
        Me.btn2ATw4.Size = New System.Drawing.Size(52, 40)
        Me.btn2ATw4.TabIndex = 43
        Me.btn2ATw4.Tag = "2ATw4"
        Me.btn2ATw4.Text = "4"
        Me.btn2ATw4.UseVisualStyleBackColor = False
        '
        'btn2ATw3
        '
        Me.btn2ATw3.BackColor = System.Drawing.Color.Green
        Me.btn2ATw3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn2ATw3.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn2ATw3.ForeColor = System.Drawing.Color.White
        Me.btn2ATw3.Location = New System.Drawing.Point(560, 4)
        Me.btn2ATw3.Name = "btn2ATw3"
        Me.btn2ATw3.Size = New System.Drawing.Size(52, 40)
        Me.btn2ATw3.TabIndex = 42
        Me.btn2ATw3.Tag = "2ATw3"
        Me.btn2ATw3.Text = "3"
        Me.btn2ATw3.UseVisualStyleBackColor = False
        '
        'btn2ATw2
        '
        Me.btn2ATw2.BackColor = System.Drawing.Color.ForestGreen
        Me.btn2ATw2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn2ATw2.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn2ATw2.ForeColor = System.Drawing.Color.White
        Me.btn2ATw2.Location = New System.Drawing.Point(504, 4)
        Me.btn2ATw2.Name = "btn2ATw2"
        Me.btn2ATw2.Size = New System.Drawing.Size(52, 40)
        Me.btn2ATw2.TabIndex = 41
        Me.btn2ATw2.Tag = "2ATw2"
        Me.btn2ATw2.Text = "2"
        Me.btn2ATw2.UseVisualStyleBackColor = False
        '
        'btn2ATw1
        '
        Me.btn2ATw1.BackColor = System.Drawing.Color.ForestGreen
        Me.btn2ATw1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn2ATw1.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn2ATw1.ForeColor = System.Drawing.Color.White
        Me.btn2ATw1.Location = New System.Drawing.Point(448, 4)
        Me.btn2ATw1.Name = "btn2ATw1"
        Me.btn2ATw1.Size = New System.Drawing.Size(52, 40)
        Me.btn2ATw1.TabIndex = 26
        Me.btn2ATw1.Tag = "2ATw1"
        Me.btn2ATw1.Text = "1"
        Me.btn2ATw1.UseVisualStyleBackColor = False
        '
        'btn2ATw
        '
        Me.btn2ATw.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn2ATw.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn2ATw.Font = New System.Drawing.Font("Arial", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn2ATw.ForeColor = System.Drawing.Color.White
        Me.btn2ATw.Location = New System.Drawing.Point(8, 4)
        Me.btn2ATw.Name = "btn2ATw"
        Me.btn2ATw.Size = New System.Drawing.Size(376, 40)
        Me.btn2ATw.TabIndex = 40
        Me.btn2ATw.Tag = "2ATw"
        Me.btn2ATw.Text = "DOUBLE AXEL TWIST LIFT"
        Me.btn2ATw.UseVisualStyleBackColor = False
        '
        'pnlTw4
        '
        Me.pnlTw4.BackColor = System.Drawing.Color.Silver
        Me.pnlTw4.Controls.Add(Me.btn1ATwB)
        Me.pnlTw4.Controls.Add(Me.btn1ATw4)
        Me.pnlTw4.Controls.Add(Me.btn1ATw3)
        Me.pnlTw4.Controls.Add(Me.btn1ATw2)
        Me.pnlTw4.Controls.Add(Me.btn1ATw1)
        Me.pnlTw4.Controls.Add(Me.btn1ATw)
        Me.pnlTw4.Location = New System.Drawing.Point(16, 312)
        Me.pnlTw4.Name = "pnlTw4"
        Me.pnlTw4.Size = New System.Drawing.Size(676, 48)
        Me.pnlTw4.TabIndex = 37
        Me.pnlTw4.Tag = "1ATw"
        Me.pnlTw4.Visible = False
        '
        'btn1ATwB
        '
        Me.btn1ATwB.BackColor = System.Drawing.Color.OliveDrab
        Me.btn1ATwB.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn1ATwB.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn1ATwB.ForeColor = System.Drawing.Color.White
        Me.btn1ATwB.Location = New System.Drawing.Point(392, 4)
        Me.btn1ATwB.Name = "btn1ATwB"
        Me.btn1ATwB.Size = New System.Drawing.Size(52, 40)
        Me.btn1ATwB.TabIndex = 44
        Me.btn1ATwB.Tag = "1ATwB"
        Me.btn1ATwB.Text = "B"
        Me.btn1ATwB.UseVisualStyleBackColor = False
        '
        'btn1ATw4
        '
        Me.btn1ATw4.BackColor = System.Drawing.Color.DarkGreen
        Me.btn1ATw4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn1ATw4.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn1ATw4.ForeColor = System.Drawing.Color.White
        Me.btn1ATw4.Location = New System.Drawing.Point(616, 4)
        Me.btn1ATw4.Name = "btn1ATw4"
        Me.btn1ATw4.Size = New System.Drawing.Size(52, 40)
        Me.btn1ATw4.TabIndex = 43
        Me.btn1ATw4.Tag = "1ATw4"
        Me.btn1ATw4.Text = "4"
        Me.btn1ATw4.UseVisualStyleBackColor = False
        '
        'btn1ATw3
        '
        Me.btn1ATw3.BackColor = System.Drawing.Color.Green
        Me.btn1ATw3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn1ATw3.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn1ATw3.ForeColor = System.Drawing.Color.White
        Me.btn1ATw3.Location = New System.Drawing.Point(560, 4)
        Me.btn1ATw3.Name = "btn1ATw3"
        Me.btn1ATw3.Size = New System.Drawing.Size(52, 40)
        Me.btn1ATw3.TabIndex = 42
        Me.btn1ATw3.Tag = "1ATw3"
        Me.btn1ATw3.Text = "3"
        Me.btn1ATw3.UseVisualStyleBackColor = False
        '
        'btn1ATw2
        '
        Me.btn1ATw2.BackColor = System.Drawing.Color.ForestGreen
        Me.btn1ATw2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn1ATw2.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn1ATw2.ForeColor = System.Drawing.Color.White
        Me.btn1ATw2.Location = New System.Drawing.Point(504, 4)
        Me.btn1ATw2.Name = "btn1ATw2"
        Me.btn1ATw2.Size = New System.Drawing.Size(52, 40)
        Me.btn1ATw2.TabIndex = 41
        Me.btn1ATw2.Tag = "1ATw2"
        Me.btn1ATw2.Text = "2"
        Me.btn1ATw2.UseVisualStyleBackColor = False
        '
        'btn1ATw1
        '
        Me.btn1ATw1.BackColor = System.Drawing.Color.ForestGreen
        Me.btn1ATw1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn1ATw1.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn1ATw1.ForeColor = System.Drawing.Color.White
        Me.btn1ATw1.Location = New System.Drawing.Point(448, 4)
        Me.btn1ATw1.Name = "btn1ATw1"
        Me.btn1ATw1.Size = New System.Drawing.Size(52, 40)
        Me.btn1ATw1.TabIndex = 26
        Me.btn1ATw1.Tag = "1ATw1"
        Me.btn1ATw1.Text = "1"
        Me.btn1ATw1.UseVisualStyleBackColor = False
        '
        'btn1ATw
        '
        Me.btn1ATw.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn1ATw.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn1ATw.Font = New System.Drawing.Font("Arial", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn1ATw.ForeColor = System.Drawing.Color.White
        Me.btn1ATw.Location = New System.Drawing.Point(8, 4)
        Me.btn1ATw.Name = "btn1ATw"
        Me.btn1ATw.Size = New System.Drawing.Size(376, 40)
        Me.btn1ATw.TabIndex = 40
        Me.btn1ATw.Tag = "1ATw"
        Me.btn1ATw.Text = "SINGLE AXEL TWIST LIFT"
        Me.btn1ATw.UseVisualStyleBackColor = False
        '
        'pnlTw3
        '
        Me.pnlTw3.BackColor = System.Drawing.Color.White
        Me.pnlTw3.Controls.Add(Me.btn4TwB)
        Me.pnlTw3.Controls.Add(Me.btn4Tw4)
        Me.pnlTw3.Controls.Add(Me.btn4Tw3)
        Me.pnlTw3.Controls.Add(Me.btn4Tw2)
        Me.pnlTw3.Controls.Add(Me.btn4Tw1)
        Me.pnlTw3.Controls.Add(Me.btn4Tw)
        Me.pnlTw3.Location = New System.Drawing.Point(16, 212)
        Me.pnlTw3.Name = "pnlTw3"
        Me.pnlTw3.Size = New System.Drawing.Size(676, 48)
        Me.pnlTw3.TabIndex = 36
        Me.pnlTw3.Tag = "4Tw"
        '
        'btn4TwB
        '
        Me.btn4TwB.BackColor = System.Drawing.Color.OliveDrab
        Me.btn4TwB.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn4TwB.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn4TwB.ForeColor = System.Drawing.Color.White
        Me.btn4TwB.Location = New System.Drawing.Point(392, 4)
        Me.btn4TwB.Name = "btn4TwB"
        Me.btn4TwB.Size = New System.Drawing.Size(52, 40)
        Me.btn4TwB.TabIndex = 44
        Me.btn4TwB.Tag = "4TwB"
        Me.btn4TwB.Text = "B"
        Me.btn4TwB.UseVisualStyleBackColor = False
        '
        'btn4Tw4
        '
        Me.btn4Tw4.BackColor = System.Drawing.Color.DarkGreen
        Me.btn4Tw4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn4Tw4.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn4Tw4.ForeColor = System.Drawing.Color.White
        Me.btn4Tw4.Location = New System.Drawing.Point(616, 4)
        Me.btn4Tw4.Name = "btn4Tw4"
        Me.btn4Tw4.Size = New System.Drawing.Size(52, 40)
        Me.btn4Tw4.TabIndex = 43
        Me.btn4Tw4.Tag = "4Tw4"
        Me.btn4Tw4.Text = "4"
        Me.btn4Tw4.UseVisualStyleBackColor = False
        '
        'btn4Tw3
        '
        Me.btn4Tw3.BackColor = System.Drawing.Color.Green
        Me.btn4Tw3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn4Tw3.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn4Tw3.ForeColor = System.Drawing.Color.White
        Me.btn4Tw3.Location = New System.Drawing.Point(560, 4)
        Me.btn4Tw3.Name = "btn4Tw3"
        Me.btn4Tw3.Size = New System.Drawing.Size(52, 40)
        Me.btn4Tw3.TabIndex = 42
        Me.btn4Tw3.Tag = "4Tw3"
        Me.btn4Tw3.Text = "3"
        Me.btn4Tw3.UseVisualStyleBackColor = False
        '
        'btn4Tw2
        '
        Me.btn4Tw2.BackColor = System.Drawing.Color.ForestGreen
        Me.btn4Tw2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn4Tw2.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn4Tw2.ForeColor = System.Drawing.Color.White
        Me.btn4Tw2.Location = New System.Drawing.Point(504, 4)
        Me.btn4Tw2.Name = "btn4Tw2"
        Me.btn4Tw2.Size = New System.Drawing.Size(52, 40)
        Me.btn4Tw2.TabIndex = 41
        Me.btn4Tw2.Tag = "4Tw2"
        Me.btn4Tw2.Text = "2"
        Me.btn4Tw2.UseVisualStyleBackColor = False
        '
        'btn4Tw1
        '
        Me.btn4Tw1.BackColor = System.Drawing.Color.ForestGreen
        Me.btn4Tw1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn4Tw1.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn4Tw1.ForeColor = System.Drawing.Color.White
        Me.btn4Tw1.Location = New System.Drawing.Point(448, 4)
        Me.btn4Tw1.Name = "btn4Tw1"
        Me.btn4Tw1.Size = New System.Drawing.Size(52, 40)
        Me.btn4Tw1.TabIndex = 26
        Me.btn4Tw1.Tag = "4Tw1"
        Me.btn4Tw1.Text = "1"
        Me.btn4Tw1.UseVisualStyleBackColor = False
        '
        'btn4Tw
        '
        Me.btn4Tw.BackColor = System.Drawing.Color.Black
        Me.btn4Tw.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn4Tw.Font = New System.Drawing.Font("Arial", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn4Tw.ForeColor = System.Drawing.Color.White
        Me.btn4Tw.Location = New System.Drawing.Point(8, 4)
        Me.btn4Tw.Name = "btn4Tw"
        Me.btn4Tw.Size = New System.Drawing.Size(376, 40)
        Me.btn4Tw.TabIndex = 40
        Me.btn4Tw.Tag = "4Tw"
        Me.btn4Tw.Text = "QUAD TWIST LIFT"
        Me.btn4Tw.UseVisualStyleBackColor = False
        '
        'pnlTw2
        '
        Me.pnlTw2.BackColor = System.Drawing.Color.Silver
        Me.pnlTw2.Controls.Add(Me.btn3TwB)
        Me.pnlTw2.Controls.Add(Me.btn3Tw4)
        Me.pnlTw2.Controls.Add(Me.btn3Tw3)
        Me.pnlTw2.Controls.Add(Me.btn3Tw2)
        Me.pnlTw2.Controls.Add(Me.btn3Tw1)
        Me.pnlTw2.Controls.Add(Me.btn3Tw)
        Me.pnlTw2.Location = New System.Drawing.Point(16, 160)
        Me.pnlTw2.Name = "pnlTw2"
        Me.pnlTw2.Size = New System.Drawing.Size(676, 48)
        Me.pnlTw2.TabIndex = 35
        Me.pnlTw2.Tag = "3Tw"
        '
        'btn3TwB
        '
        Me.btn3TwB.BackColor = System.Drawing.Color.OliveDrab
        Me.btn3TwB.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn3TwB.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn3TwB.ForeColor = System.Drawing.Color.White
        Me.btn3TwB.Location = New System.Drawing.Point(392, 4)
        Me.btn3TwB.Name = "btn3TwB"
        Me.btn3TwB.Size = New System.Drawing.Size(52, 40)
        Me.btn3TwB.TabIndex = 44
        Me.btn3TwB.Tag = "3TwB"
        Me.btn3TwB.Text = "B"
        Me.btn3TwB.UseVisualStyleBackColor = False
        '
        'btn3Tw4
        '
        Me.btn3Tw4.BackColor = System.Drawing.Color.DarkGreen
        Me.btn3Tw4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn3Tw4.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn3Tw4.ForeColor = System.Drawing.Color.White
        Me.btn3Tw4.Location = New System.Drawing.Point(616, 4)
        Me.btn3Tw4.Name = "btn3Tw4"
        Me.btn3Tw4.Size = New System.Drawing.Size(52, 40)
        Me.btn3Tw4.TabIndex = 43
        Me.btn3Tw4.Tag = "3Tw4"
        Me.btn3Tw4.Text = "4"
        Me.btn3Tw4.UseVisualStyleBackColor = False
        '
        'btn3Tw3
        '
        Me.btn3Tw3.BackColor = System.Drawing.Color.Green
        Me.btn3Tw3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn3Tw3.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn3Tw3.ForeColor = System.Drawing.Color.White
        Me.btn3Tw3.Location = New System.Drawing.Point(560, 4)
        Me.btn3Tw3.Name = "btn3Tw3"
        Me.btn3Tw3.Size = New System.Drawing.Size(52, 40)
        Me.btn3Tw3.TabIndex = 42
    End Sub

End Class
