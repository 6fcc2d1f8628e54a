Partial Public Class frmMainPairs
    Inherits System.Windows.Forms.Form

#Region "Form Controls"


#Region "Info Panel"

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        '
        'btn5BLi1
        '
        Me.btn5BLi1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn5BLi1.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn5BLi1.ForeColor = System.Drawing.Color.White
        Me.btn5BLi1.Location = New System.Drawing.Point(448, 4)
        Me.btn5BLi1.Name = "btn5BLi1"
        Me.btn5BLi1.Size = New System.Drawing.Size(52, 40)
        Me.btn5BLi1.TabIndex = 26
        Me.btn5BLi1.Tag = "5BLi1"
        Me.btn5BLi1.Text = "1"
        Me.btn5BLi1.UseVisualStyleBackColor = False
        '
        'btn5BLi
        '
        Me.btn5BLi.BackColor = System.Drawing.Color.Black
        Me.btn5BLi.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn5BLi.Font = New System.Drawing.Font("Arial", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn5BLi.ForeColor = System.Drawing.Color.White
        Me.btn5BLi.Location = New System.Drawing.Point(28, 4)
        Me.btn5BLi.Name = "btn5BLi"
        Me.btn5BLi.Size = New System.Drawing.Size(356, 40)
        Me.btn5BLi.TabIndex = 40
        Me.btn5BLi.Tag = "5BLi"
        Me.btn5BLi.Text = "BACKWARD LASSO"
        Me.btn5BLi.UseVisualStyleBackColor = False

        '
        'Panel34
        '
        Me.Panel34.BackColor = System.Drawing.Color.Silver
        Me.Panel34.Controls.Add(Me.Button124)
        Me.Panel34.Controls.Add(Me.Button125)
        Me.Panel34.Controls.Add(Me.Button126)
        Me.Panel34.Controls.Add(Me.Button127)
        Me.Panel34.Controls.Add(Me.Button128)
        Me.Panel34.Controls.Add(Me.Button129)
        Me.Panel34.Controls.Add(Me.Button130)
        Me.Panel34.Location = New System.Drawing.Point(16, 432)
        Me.Panel34.Name = "Panel34"
        Me.Panel34.Size = New System.Drawing.Size(676, 48)
        Me.Panel34.TabIndex = 40
        '
        'Button124
        '
        Me.Button124.BackColor = System.Drawing.Color.Blue
        Me.Button124.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button124.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button124.ForeColor = System.Drawing.Color.White
        Me.Button124.Location = New System.Drawing.Point(4, 4)
        Me.Button124.Name = "Button124"
        Me.Button124.Size = New System.Drawing.Size(24, 40)
        Me.Button124.TabIndex = 45
        Me.Button124.Tag = "1A"
        Me.Button124.Text = "5"
        Me.Button124.UseVisualStyleBackColor = False
        '
        'Button125
        '
        Me.Button125.BackColor = System.Drawing.Color.Green
        Me.Button125.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button125.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button125.ForeColor = System.Drawing.Color.White
        Me.Button125.Location = New System.Drawing.Point(392, 4)
        Me.Button125.Name = "Button125"
        Me.Button125.Size = New System.Drawing.Size(52, 40)
        Me.Button125.TabIndex = 44
        Me.Button125.Tag = "1A"
        Me.Button125.Text = "B"
        Me.Button125.UseVisualStyleBackColor = False
        '
        'Button126
        '
        Me.Button126.BackColor = System.Drawing.Color.Green
        Me.Button126.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button126.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button126.ForeColor = System.Drawing.Color.White
        Me.Button126.Location = New System.Drawing.Point(616, 4)
        Me.Button126.Name = "Button126"
        Me.Button126.Size = New System.Drawing.Size(52, 40)
        Me.Button126.TabIndex = 43
        Me.Button126.Tag = "4A"
        Me.Button126.Text = "4"
        Me.Button126.UseVisualStyleBackColor = False
        '
        'Button127
        '
        Me.Button127.BackColor = System.Drawing.Color.Green
        Me.Button127.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button127.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button127.ForeColor = System.Drawing.Color.White
        Me.Button127.Location = New System.Drawing.Point(560, 4)
        Me.Button127.Name = "Button127"
        Me.Button127.Size = New System.Drawing.Size(52, 40)
        Me.Button127.TabIndex = 42
        Me.Button127.Tag = "3A"
        Me.Button127.Text = "3"
        Me.Button127.UseVisualStyleBackColor = False
        '
        'Button128
        '
        Me.Button128.BackColor = System.Drawing.Color.Green
        Me.Button128.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button128.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button128.ForeColor = System.Drawing.Color.White
        Me.Button128.Location = New System.Drawing.Point(504, 4)
        Me.Button128.Name = "Button128"
        Me.Button128.Size = New System.Drawing.Size(52, 40)
        Me.Button128.TabIndex = 41
        Me.Button128.Tag = "2A"
        Me.Button128.Text = "2"
        Me.Button128.UseVisualStyleBackColor = False
        '
        'Button129
        '
        Me.Button129.BackColor = System.Drawing.Color.Green
        Me.Button129.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button129.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button129.ForeColor = System.Drawing.Color.White
        Me.Button129.Location = New System.Drawing.Point(448, 4)
        Me.Button129.Name = "Button129"
        Me.Button129.Size = New System.Drawing.Size(52, 40)
        Me.Button129.TabIndex = 26
        Me.Button129.Tag = "1A"
        Me.Button129.Text = "1"
        Me.Button129.UseVisualStyleBackColor = False
        '
        'Button130
        '
        Me.Button130.BackColor = System.Drawing.Color.Black
        Me.Button130.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button130.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button130.ForeColor = System.Drawing.Color.White
        Me.Button130.Location = New System.Drawing.Point(28, 4)
        Me.Button130.Name = "Button130"
        Me.Button130.Size = New System.Drawing.Size(356, 40)
        Me.Button130.TabIndex = 40
        Me.Button130.Tag = "A"
        Me.Button130.Text = "AXEL"
        Me.Button130.UseVisualStyleBackColor = False
        '
        'pnlLi6
        '
        Me.pnlLi6.BackColor = System.Drawing.Color.Silver
        Me.pnlLi6.Controls.Add(Me.Button182)
        Me.pnlLi6.Controls.Add(Me.btn5SLiB)
        Me.pnlLi6.Controls.Add(Me.btn5SLi4)
        Me.pnlLi6.Controls.Add(Me.btn5SLi3)
        Me.pnlLi6.Controls.Add(Me.btn5SLi2)
        Me.pnlLi6.Controls.Add(Me.btn5SLi1)
        Me.pnlLi6.Controls.Add(Me.btn5SLi)
        Me.pnlLi6.Location = New System.Drawing.Point(16, 332)
        Me.pnlLi6.Name = "pnlLi6"
        Me.pnlLi6.Size = New System.Drawing.Size(676, 48)
        Me.pnlLi6.TabIndex = 38
        Me.pnlLi6.Tag = "5SLi"
        '
        'Button182
        '
        Me.Button182.BackColor = System.Drawing.Color.Blue
        Me.Button182.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button182.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button182.ForeColor = System.Drawing.Color.White
        Me.Button182.Location = New System.Drawing.Point(4, 4)
        Me.Button182.Name = "Button182"
        Me.Button182.Padding = New System.Windows.Forms.Padding(2, 0, 0, 0)
        Me.Button182.Size = New System.Drawing.Size(24, 40)
        Me.Button182.TabIndex = 45
        Me.Button182.Tag = "1A"
        Me.Button182.Text = "5"
        Me.Button182.UseVisualStyleBackColor = False
        '
        'btn5SLiB
        '
        Me.btn5SLiB.BackColor = System.Drawing.Color.OliveDrab
        Me.btn5SLiB.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn5SLiB.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn5SLiB.ForeColor = System.Drawing.Color.White
        Me.btn5SLiB.Location = New System.Drawing.Point(392, 4)
        Me.btn5SLiB.Name = "btn5SLiB"
        Me.btn5SLiB.Size = New System.Drawing.Size(52, 40)
        Me.btn5SLiB.TabIndex = 44
        Me.btn5SLiB.Tag = "5SLiB"
        Me.btn5SLiB.Text = "B"
        Me.btn5SLiB.UseVisualStyleBackColor = False
        '
        'btn5SLi4
        '
        Me.btn5SLi4.BackColor = System.Drawing.Color.DarkGreen
        Me.btn5SLi4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn5SLi4.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn5SLi4.ForeColor = System.Drawing.Color.White
        Me.btn5SLi4.Location = New System.Drawing.Point(616, 4)
        Me.btn5SLi4.Name = "btn5SLi4"
        Me.btn5SLi4.Size = New System.Drawing.Size(52, 40)
        Me.btn5SLi4.TabIndex = 43
        Me.btn5SLi4.Tag = "5SLi4"
        Me.btn5SLi4.Text = "4"
        Me.btn5SLi4.UseVisualStyleBackColor = False
        '
        'btn5SLi3
        '
        Me.btn5SLi3.BackColor = System.Drawing.Color.Green
        Me.btn5SLi3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn5SLi3.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn5SLi3.ForeColor = System.Drawing.Color.White
        Me.btn5SLi3.Location = New System.Drawing.Point(560, 4)
        Me.btn5SLi3.Name = "btn5SLi3"
        Me.btn5SLi3.Size = New System.Drawing.Size(52, 40)
        Me.btn5SLi3.TabIndex = 42
        Me.btn5SLi3.Tag = "5SLi3"
        Me.btn5SLi3.Text = "3"
        Me.btn5SLi3.UseVisualStyleBackColor = False
        '
        'btn5SLi2
        '
        Me.btn5SLi2.BackColor = System.Drawing.Color.ForestGreen
        Me.btn5SLi2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn5SLi2.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn5SLi2.ForeColor = System.Drawing.Color.White
        Me.btn5SLi2.Location = New System.Drawing.Point(504, 4)
        Me.btn5SLi2.Name = "btn5SLi2"
        Me.btn5SLi2.Size = New System.Drawing.Size(52, 40)
        Me.btn5SLi2.TabIndex = 41
        Me.btn5SLi2.Tag = "5SLi2"
        Me.btn5SLi2.Text = "2"
        Me.btn5SLi2.UseVisualStyleBackColor = False
        '
        'btn5SLi1
        '
        Me.btn5SLi1.BackColor = System.Drawing.Color.ForestGreen
        Me.btn5SLi1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn5SLi1.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn5SLi1.ForeColor = System.Drawing.Color.White
        Me.btn5SLi1.Location = New System.Drawing.Point(448, 4)
        Me.btn5SLi1.Name = "btn5SLi1"
        Me.btn5SLi1.Size = New System.Drawing.Size(52, 40)
        Me.btn5SLi1.TabIndex = 26
        Me.btn5SLi1.Tag = "5SLi1"
        Me.btn5SLi1.Text = "1"
        Me.btn5SLi1.UseVisualStyleBackColor = False
        '
        'btn5SLi
        '
        Me.btn5SLi.BackColor = System.Drawing.Color.Black
        Me.btn5SLi.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn5SLi.Font = New System.Drawing.Font("Arial", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn5SLi.ForeColor = System.Drawing.Color.White
        Me.btn5SLi.Location = New System.Drawing.Point(28, 4)
        Me.btn5SLi.Name = "btn5SLi"
        Me.btn5SLi.Size = New System.Drawing.Size(356, 40)
        Me.btn5SLi.TabIndex = 40
        Me.btn5SLi.Tag = "5SLi"
        Me.btn5SLi.Text = "STEP IN LASSO"
        Me.btn5SLi.UseVisualStyleBackColor = False
        '
        'Panel35
        '
        Me.Panel35.BackColor = System.Drawing.Color.Silver
        Me.Panel35.Controls.Add(Me.Button131)
        Me.Panel35.Controls.Add(Me.Button132)
        Me.Panel35.Controls.Add(Me.Button133)
        Me.Panel35.Controls.Add(Me.Button134)
        Me.Panel35.Controls.Add(Me.Button135)
        Me.Panel35.Controls.Add(Me.Button136)
        Me.Panel35.Controls.Add(Me.Button137)
        Me.Panel35.Location = New System.Drawing.Point(16, 332)
        Me.Panel35.Name = "Panel35"
        Me.Panel35.Size = New System.Drawing.Size(676, 48)
        Me.Panel35.TabIndex = 38
        '
        'Button131
        '
        Me.Button131.BackColor = System.Drawing.Color.Blue
        Me.Button131.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button131.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button131.ForeColor = System.Drawing.Color.White
        Me.Button131.Location = New System.Drawing.Point(4, 4)
        Me.Button131.Name = "Button131"
        Me.Button131.Size = New System.Drawing.Size(24, 40)
        Me.Button131.TabIndex = 45
        Me.Button131.Tag = "1A"
        Me.Button131.Text = "5"
        Me.Button131.UseVisualStyleBackColor = False
        '
        'Button132
        '
        Me.Button132.BackColor = System.Drawing.Color.Green
        Me.Button132.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button132.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button132.ForeColor = System.Drawing.Color.White
        Me.Button132.Location = New System.Drawing.Point(392, 4)
        Me.Button132.Name = "Button132"
        Me.Button132.Size = New System.Drawing.Size(52, 40)
        Me.Button132.TabIndex = 44
        Me.Button132.Tag = "1A"
        Me.Button132.Text = "B"
        Me.Button132.UseVisualStyleBackColor = False
        '
        'Button133
        '
        Me.Button133.BackColor = System.Drawing.Color.Green
        Me.Button133.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button133.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button133.ForeColor = System.Drawing.Color.White
        Me.Button133.Location = New System.Drawing.Point(616, 4)
        Me.Button133.Name = "Button133"
        Me.Button133.Size = New System.Drawing.Size(52, 40)
        Me.Button133.TabIndex = 43
        Me.Button133.Tag = "4A"
        Me.Button133.Text = "4"
        Me.Button133.UseVisualStyleBackColor = False
        '
        'Button134
        '
        Me.Button134.BackColor = System.Drawing.Color.Green
        Me.Button134.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button134.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button134.ForeColor = System.Drawing.Color.White
        Me.Button134.Location = New System.Drawing.Point(560, 4)
        Me.Button134.Name = "Button134"
        Me.Button134.Size = New System.Drawing.Size(52, 40)
        Me.Button134.TabIndex = 42
        Me.Button134.Tag = "3A"
        Me.Button134.Text = "3"
        Me.Button134.UseVisualStyleBackColor = False
        '
        'Button135
        '
        Me.Button135.BackColor = System.Drawing.Color.Green
        Me.Button135.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button135.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button135.ForeColor = System.Drawing.Color.White
        Me.Button135.Location = New System.Drawing.Point(504, 4)
        Me.Button135.Name = "Button135"
        Me.Button135.Size = New System.Drawing.Size(52, 40)
        Me.Button135.TabIndex = 41
        Me.Button135.Tag = "2A"
        Me.Button135.Text = "2"
        Me.Button135.UseVisualStyleBackColor = False
        '
        'Button136
        '
        Me.Button136.BackColor = System.Drawing.Color.Green
        Me.Button136.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button136.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button136.ForeColor = System.Drawing.Color.White
        Me.Button136.Location = New System.Drawing.Point(448, 4)
        Me.Button136.Name = "Button136"
        Me.Button136.Size = New System.Drawing.Size(52, 40)
        Me.Button136.TabIndex = 26
        Me.Button136.Tag = "1A"
        Me.Button136.Text = "1"
        Me.Button136.UseVisualStyleBackColor = False
        '
        'Button137
        '
        Me.Button137.BackColor = System.Drawing.Color.Black
        Me.Button137.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button137.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button137.ForeColor = System.Drawing.Color.White
        Me.Button137.Location = New System.Drawing.Point(28, 4)
        Me.Button137.Name = "Button137"
        Me.Button137.Size = New System.Drawing.Size(356, 40)
        Me.Button137.TabIndex = 40
        Me.Button137.Tag = "A"
        Me.Button137.Text = "AXEL"
        Me.Button137.UseVisualStyleBackColor = False
        '
        'pnlLi4
        '
        Me.pnlLi4.BackColor = System.Drawing.Color.Silver
        Me.pnlLi4.Controls.Add(Me.Button175)
        Me.pnlLi4.Controls.Add(Me.btn5ALiB)
        Me.pnlLi4.Controls.Add(Me.btn5ALi4)
        Me.pnlLi4.Controls.Add(Me.btn5ALi3)
        Me.pnlLi4.Controls.Add(Me.btn5ALi2)
        Me.pnlLi4.Controls.Add(Me.btn5ALi1)
        Me.pnlLi4.Controls.Add(Me.btn5ALi)
        Me.pnlLi4.Location = New System.Drawing.Point(16, 228)
        Me.pnlLi4.Name = "pnlLi4"
        Me.pnlLi4.Size = New System.Drawing.Size(676, 48)
        Me.pnlLi4.TabIndex = 36
        Me.pnlLi4.Tag = "5ALi"
        '
        'Button175
        '
        Me.Button175.BackColor = System.Drawing.Color.Blue
        Me.Button175.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button175.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button175.ForeColor = System.Drawing.Color.White
        Me.Button175.Location = New System.Drawing.Point(4, 4)
        Me.Button175.Name = "Button175"
        Me.Button175.Padding = New System.Windows.Forms.Padding(2, 0, 0, 0)
        Me.Button175.Size = New System.Drawing.Size(24, 40)
        Me.Button175.TabIndex = 45
        Me.Button175.Tag = "1A"
        Me.Button175.Text = "5"
        Me.Button175.UseVisualStyleBackColor = False
        '
        'btn5ALiB
        '
        Me.btn5ALiB.BackColor = System.Drawing.Color.OliveDrab
        Me.btn5ALiB.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn5ALiB.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn5ALiB.ForeColor = System.Drawing.Color.White
        Me.btn5ALiB.Location = New System.Drawing.Point(392, 4)
        Me.btn5ALiB.Name = "btn5ALiB"
        Me.btn5ALiB.Size = New System.Drawing.Size(52, 40)
        Me.btn5ALiB.TabIndex = 44
        Me.btn5ALiB.Tag = "5ALiB"
        Me.btn5ALiB.Text = "B"
        Me.btn5ALiB.UseVisualStyleBackColor = False
        '
        'btn5ALi4
        '
        Me.btn5ALi4.BackColor = System.Drawing.Color.DarkGreen
        Me.btn5ALi4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn5ALi4.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn5ALi4.ForeColor = System.Drawing.Color.White
        Me.btn5ALi4.Location = New System.Drawing.Point(616, 4)
        Me.btn5ALi4.Name = "btn5ALi4"
        Me.btn5ALi4.Size = New System.Drawing.Size(52, 40)
        Me.btn5ALi4.TabIndex = 43
        Me.btn5ALi4.Tag = "5ALi4"
        Me.btn5ALi4.Text = "4"
        Me.btn5ALi4.UseVisualStyleBackColor = False
        '
        'btn5ALi3
        '
        Me.btn5ALi3.BackColor = System.Drawing.Color.Green
        Me.btn5ALi3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn5ALi3.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn5ALi3.ForeColor = System.Drawing.Color.White
        Me.btn5ALi3.Location = New System.Drawing.Point(560, 4)
        Me.btn5ALi3.Name = "btn5ALi3"
        Me.btn5ALi3.Size = New System.Drawing.Size(52, 40)
        Me.btn5ALi3.TabIndex = 42
        Me.btn5ALi3.Tag = "5ALi3"
        Me.btn5ALi3.Text = "3"
        Me.btn5ALi3.UseVisualStyleBackColor = False
        '
        'btn5ALi2
        '
        Me.btn5ALi2.BackColor = System.Drawing.Color.ForestGreen
        Me.btn5ALi2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn5ALi2.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn5ALi2.ForeColor = System.Drawing.Color.White
        Me.btn5ALi2.Location = New System.Drawing.Point(504, 4)
        Me.btn5ALi2.Name = "btn5ALi2"
        Me.btn5ALi2.Size = New System.Drawing.Size(52, 40)
        Me.btn5ALi2.TabIndex = 41
        Me.btn5ALi2.Tag = "5ALi2"
        Me.btn5ALi2.Text = "2"
        Me.btn5ALi2.UseVisualStyleBackColor = False
        '
        'btn5ALi1
        '
        Me.btn5ALi1.BackColor = System.Drawing.Color.ForestGreen
        Me.btn5ALi1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn5ALi1.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn5ALi1.ForeColor = System.Drawing.Color.White
        Me.btn5ALi1.Location = New System.Drawing.Point(448, 4)
        Me.btn5ALi1.Name = "btn5ALi1"
        Me.btn5ALi1.Size = New System.Drawing.Size(52, 40)
        Me.btn5ALi1.TabIndex = 26
        Me.btn5ALi1.Tag = "5ALi1"
        Me.btn5ALi1.Text = "1"
        Me.btn5ALi1.UseVisualStyleBackColor = False
        '
        'btn5ALi
        '
        Me.btn5ALi.BackColor = System.Drawing.Color.Black
        Me.btn5ALi.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn5ALi.Font = New System.Drawing.Font("Arial", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn5ALi.ForeColor = System.Drawing.Color.White
        Me.btn5ALi.Location = New System.Drawing.Point(28, 4)
        Me.btn5ALi.Name = "btn5ALi"
        Me.btn5ALi.Size = New System.Drawing.Size(356, 40)
        Me.btn5ALi.TabIndex = 40
        Me.btn5ALi.Tag = "5ALi"
        Me.btn5ALi.Text = "AXEL LASSO"
        Me.btn5ALi.UseVisualStyleBackColor = False
        '
        'Panel31
        '
        Me.Panel31.BackColor = System.Drawing.Color.Silver
        Me.Panel31.Controls.Add(Me.Button103)
        Me.Panel31.Controls.Add(Me.Button104)
        Me.Panel31.Controls.Add(Me.Button105)
        Me.Panel31.Controls.Add(Me.Button106)
        Me.Panel31.Controls.Add(Me.Button107)
        Me.Panel31.Controls.Add(Me.Button108)
        Me.Panel31.Controls.Add(Me.Button109)
        Me.Panel31.Location = New System.Drawing.Point(16, 228)
        Me.Panel31.Name = "Panel31"
        Me.Panel31.Size = New System.Drawing.Size(676, 48)
        Me.Panel31.TabIndex = 36
        '
        'Button103
        '
        Me.Button103.BackColor = System.Drawing.Color.Blue
        Me.Button103.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button103.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button103.ForeColor = System.Drawing.Color.White
        Me.Button103.Location = New System.Drawing.Point(4, 4)
        Me.Button103.Name = "Button103"
        Me.Button103.Size = New System.Drawing.Size(24, 40)
        Me.Button103.TabIndex = 45
        Me.Button103.Tag = "1A"
        Me.Button103.Text = "5"
        Me.Button103.UseVisualStyleBackColor = False
        '
        'Button104
        '
        Me.Button104.BackColor = System.Drawing.Color.Green
        Me.Button104.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button104.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button104.ForeColor = System.Drawing.Color.White
        Me.Button104.Location = New System.Drawing.Point(392, 4)
        Me.Button104.Name = "Button104"
        Me.Button104.Size = New System.Drawing.Size(52, 40)
        Me.Button104.TabIndex = 44
        Me.Button104.Tag = "1A"
        Me.Button104.Text = "B"
        Me.Button104.UseVisualStyleBackColor = False
        '
        'Button105
        '
        Me.Button105.BackColor = System.Drawing.Color.Green
        Me.Button105.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button105.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button105.ForeColor = System.Drawing.Color.White
        Me.Button105.Location = New System.Drawing.Point(616, 4)
        Me.Button105.Name = "Button105"
        Me.Button105.Size = New System.Drawing.Size(52, 40)
        Me.Button105.TabIndex = 43
        Me.Button105.Tag = "4A"
        Me.Button105.Text = "4"
        Me.Button105.UseVisualStyleBackColor = False
        '
        'Button106
        '
        Me.Button106.BackColor = System.Drawing.Color.Green
        Me.Button106.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button106.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button106.ForeColor = System.Drawing.Color.White
        Me.Button106.Location = New System.Drawing.Point(560, 4)
        Me.Button106.Name = "Button106"
        Me.Button106.Size = New System.Drawing.Size(52, 40)
        Me.Button106.TabIndex = 42
        Me.Button106.Tag = "3A"
        Me.Button106.Text = "3"
        Me.Button106.UseVisualStyleBackColor = False
        '
        'Button107
        '
        Me.Button107.BackColor = System.Drawing.Color.Green
        Me.Button107.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button107.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button107.ForeColor = System.Drawing.Color.White
        Me.Button107.Location = New System.Drawing.Point(504, 4)
        Me.Button107.Name = "Button107"
        Me.Button107.Size = New System.Drawing.Size(52, 40)
        Me.Button107.TabIndex = 41
        Me.Button107.Tag = "2A"
        Me.Button107.Text = "2"
        Me.Button107.UseVisualStyleBackColor = False
        '
        'Button108
        '
        Me.Button108.BackColor = System.Drawing.Color.Green
        Me.Button108.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button108.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button108.ForeColor = System.Drawing.Color.White
        Me.Button108.Location = New System.Drawing.Point(448, 4)
        Me.Button108.Name = "Button108"
        Me.Button108.Size = New System.Drawing.Size(52, 40)
        Me.Button108.TabIndex = 26
        Me.Button108.Tag = "1A"
        Me.Button108.Text = "1"
        Me.Button108.UseVisualStyleBackColor = False
        '
        'Button109
        '
        Me.Button109.BackColor = System.Drawing.Color.Black
        Me.Button109.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button109.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button109.ForeColor = System.Drawing.Color.White
        Me.Button109.Location = New System.Drawing.Point(28, 4)
        Me.Button109.Name = "Button109"
        Me.Button109.Size = New System.Drawing.Size(356, 40)
        Me.Button109.TabIndex = 40
        Me.Button109.Tag = "A"
        Me.Button109.Text = "AXEL"
        Me.Button109.UseVisualStyleBackColor = False
        '
        'pnlLi5
        '
        Me.pnlLi5.BackColor = System.Drawing.Color.White
        Me.pnlLi5.Controls.Add(Me.Button168)
        Me.pnlLi5.Controls.Add(Me.btn5TLiB)
        Me.pnlLi5.Controls.Add(Me.btn5TLi4)
        Me.pnlLi5.Controls.Add(Me.btn5TLi3)
        Me.pnlLi5.Controls.Add(Me.btn5TLi2)
        Me.pnlLi5.Controls.Add(Me.btn5TLi1)
        Me.pnlLi5.Controls.Add(Me.btn5TLi)
        Me.pnlLi5.Location = New System.Drawing.Point(16, 280)
        Me.pnlLi5.Name = "pnlLi5"
        Me.pnlLi5.Size = New System.Drawing.Size(676, 48)
        Me.pnlLi5.TabIndex = 37
        Me.pnlLi5.Tag = "5TLi"
        '
        'Button168
        '
        Me.Button168.BackColor = System.Drawing.Color.Blue
        Me.Button168.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button168.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button168.ForeColor = System.Drawing.Color.White
        Me.Button168.Location = New System.Drawing.Point(4, 4)
        Me.Button168.Name = "Button168"
        Me.Button168.Padding = New System.Windows.Forms.Padding(2, 0, 0, 0)
        Me.Button168.Size = New System.Drawing.Size(24, 40)
        Me.Button168.TabIndex = 45
        Me.Button168.Tag = "1A"
        Me.Button168.Text = "5"
        Me.Button168.UseVisualStyleBackColor = False
        '
        'btn5TLiB
        '
        Me.btn5TLiB.BackColor = System.Drawing.Color.OliveDrab
        Me.btn5TLiB.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn5TLiB.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn5TLiB.ForeColor = System.Drawing.Color.White
        Me.btn5TLiB.Location = New System.Drawing.Point(392, 4)
        Me.btn5TLiB.Name = "btn5TLiB"
        Me.btn5TLiB.Size = New System.Drawing.Size(52, 40)
        Me.btn5TLiB.TabIndex = 44
        Me.btn5TLiB.Tag = "5TLiB"
        Me.btn5TLiB.Text = "B"
        Me.btn5TLiB.UseVisualStyleBackColor = False
        '
        'btn5TLi4
        '
        Me.btn5TLi4.BackColor = System.Drawing.Color.DarkGreen
        Me.btn5TLi4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn5TLi4.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn5TLi4.ForeColor = System.Drawing.Color.White
        Me.btn5TLi4.Location = New System.Drawing.Point(616, 4)
        Me.btn5TLi4.Name = "btn5TLi4"
        Me.btn5TLi4.Size = New System.Drawing.Size(52, 40)
        Me.btn5TLi4.TabIndex = 43
        Me.btn5TLi4.Tag = "5TLi4"
        Me.btn5TLi4.Text = "4"
        Me.btn5TLi4.UseVisualStyleBackColor = False
        '
        'btn5TLi3
        '
        Me.btn5TLi3.BackColor = System.Drawing.Color.Green
        Me.btn5TLi3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn5TLi3.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn5TLi3.ForeColor = System.Drawing.Color.White
        Me.btn5TLi3.Location = New System.Drawing.Point(560, 4)
        Me.btn5TLi3.Name = "btn5TLi3"
        Me.btn5TLi3.Size = New System.Drawing.Size(52, 40)
        Me.btn5TLi3.TabIndex = 42
        Me.btn5TLi3.Tag = "5TLi3"
        Me.btn5TLi3.Text = "3"
        Me.btn5TLi3.UseVisualStyleBackColor = False
        '
        'btn5TLi2
        '
        Me.btn5TLi2.BackColor = System.Drawing.Color.ForestGreen
        Me.btn5TLi2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn5TLi2.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn5TLi2.ForeColor = System.Drawing.Color.White
        Me.btn5TLi2.Location = New System.Drawing.Point(504, 4)
        Me.btn5TLi2.Name = "btn5TLi2"
        Me.btn5TLi2.Size = New System.Drawing.Size(52, 40)
        Me.btn5TLi2.TabIndex = 41
        Me.btn5TLi2.Tag = "5TLi2"
        Me.btn5TLi2.Text = "2"
        Me.btn5TLi2.UseVisualStyleBackColor = False
        '
        'btn5TLi1
        '
        Me.btn5TLi1.BackColor = System.Drawing.Color.ForestGreen
        Me.btn5TLi1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn5TLi1.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn5TLi1.ForeColor = System.Drawing.Color.White
        Me.btn5TLi1.Location = New System.Drawing.Point(448, 4)
        Me.btn5TLi1.Name = "btn5TLi1"
        Me.btn5TLi1.Size = New System.Drawing.Size(52, 40)
        Me.btn5TLi1.TabIndex = 26
        Me.btn5TLi1.Tag = "5TLi1"
        Me.btn5TLi1.Text = "1"
        Me.btn5TLi1.UseVisualStyleBackColor = False
        '
        'btn5TLi
        '
        Me.btn5TLi.BackColor = System.Drawing.Color.Black
        Me.btn5TLi.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn5TLi.Font = New System.Drawing.Font("Arial", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn5TLi.ForeColor = System.Drawing.Color.White
        Me.btn5TLi.Location = New System.Drawing.Point(28, 4)
        Me.btn5TLi.Name = "btn5TLi"
        Me.btn5TLi.Size = New System.Drawing.Size(356, 40)
        Me.btn5TLi.TabIndex = 40
        Me.btn5TLi.Tag = "5TLi"
        Me.btn5TLi.Text = "TOE LASSO"
        Me.btn5TLi.UseVisualStyleBackColor = False
        '
        'Panel32
        '
        Me.Panel32.BackColor = System.Drawing.Color.Silver
        Me.Panel32.Controls.Add(Me.Button110)
        Me.Panel32.Controls.Add(Me.Button111)
        Me.Panel32.Controls.Add(Me.Button112)
        Me.Panel32.Controls.Add(Me.Button113)
        Me.Panel32.Controls.Add(Me.Button114)
        Me.Panel32.Controls.Add(Me.Button115)
        Me.Panel32.Controls.Add(Me.Button116)
        Me.Panel32.Location = New System.Drawing.Point(16, 280)
        Me.Panel32.Name = "Panel32"
        Me.Panel32.Size = New System.Drawing.Size(676, 48)
        Me.Panel32.TabIndex = 37
        '
        'Button110
        '
        Me.Button110.BackColor = System.Drawing.Color.Blue
        Me.Button110.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button110.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button110.ForeColor = System.Drawing.Color.White
        Me.Button110.Location = New System.Drawing.Point(4, 4)
        Me.Button110.Name = "Button110"
        Me.Button110.Size = New System.Drawing.Size(24, 40)
        Me.Button110.TabIndex = 45
        Me.Button110.Tag = "1A"
        Me.Button110.Text = "5"
        Me.Button110.UseVisualStyleBackColor = False
        '
        'Button111
        '
        Me.Button111.BackColor = System.Drawing.Color.Green
        Me.Button111.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button111.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button111.ForeColor = System.Drawing.Color.White
        Me.Button111.Location = New System.Drawing.Point(392, 4)
        Me.Button111.Name = "Button111"
        Me.Button111.Size = New System.Drawing.Size(52, 40)
        Me.Button111.TabIndex = 44
        Me.Button111.Tag = "1A"
        Me.Button111.Text = "B"
        Me.Button111.UseVisualStyleBackColor = False
        '
        'Button112
        '
        Me.Button112.BackColor = System.Drawing.Color.Green
        Me.Button112.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button112.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button112.ForeColor = System.Drawing.Color.White
        Me.Button112.Location = New System.Drawing.Point(616, 4)
        Me.Button112.Name = "Button112"
        Me.Button112.Size = New System.Drawing.Size(52, 40)
        Me.Button112.TabIndex = 43
        Me.Button112.Tag = "4A"
        Me.Button112.Text = "4"
        Me.Button112.UseVisualStyleBackColor = False
        '
        'Button113
        '
        Me.Button113.BackColor = System.Drawing.Color.Green
        Me.Button113.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button113.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button113.ForeColor = System.Drawing.Color.White
        Me.Button113.Location = New System.Drawing.Point(560, 4)
        Me.Button113.Name = "Button113"
        Me.Button113.Size = New System.Drawing.Size(52, 40)
        Me.Button113.TabIndex = 42
        Me.Button113.Tag = "3A"
        Me.Button113.Text = "3"
        Me.Button113.UseVisualStyleBackColor = False
        '
        'Button114
        '
        Me.Button114.BackColor = System.Drawing.Color.Green
        Me.Button114.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button114.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button114.ForeColor = System.Drawing.Color.White
        Me.Button114.Location = New System.Drawing.Point(504, 4)
        Me.Button114.Name = "Button114"
        Me.Button114.Size = New System.Drawing.Size(52, 40)
        Me.Button114.TabIndex = 41
        Me.Button114.Tag = "2A"
        Me.Button114.Text = "2"
        Me.Button114.UseVisualStyleBackColor = False
        '
        'Button115
        '
        Me.Button115.BackColor = System.Drawing.Color.Green
        Me.Button115.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button115.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button115.ForeColor = System.Drawing.Color.White
        Me.Button115.Location = New System.Drawing.Point(448, 4)
        Me.Button115.Name = "Button115"
        Me.Button115.Size = New System.Drawing.Size(52, 40)
        Me.Button115.TabIndex = 26
        Me.Button115.Tag = "1A"
        Me.Button115.Text = "1"
        Me.Button115.UseVisualStyleBackColor = False
        '
        'Button116
        '
        Me.Button116.BackColor = System.Drawing.Color.Black
        Me.Button116.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button116.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button116.ForeColor = System.Drawing.Color.White
        Me.Button116.Location = New System.Drawing.Point(28, 4)
        Me.Button116.Name = "Button116"
        Me.Button116.Size = New System.Drawing.Size(356, 40)
        Me.Button116.TabIndex = 40
        Me.Button116.Tag = "A"
        Me.Button116.Text = "AXEL"
        Me.Button116.UseVisualStyleBackColor = False
        '
        'pnlLi2
        '
        Me.pnlLi2.BackColor = System.Drawing.Color.Silver
        Me.pnlLi2.Controls.Add(Me.Button161)
        Me.pnlLi2.Controls.Add(Me.btn3LiB)
        Me.pnlLi2.Controls.Add(Me.btn3Li4)
        Me.pnlLi2.Controls.Add(Me.btn3Li3)
        Me.pnlLi2.Controls.Add(Me.btn3Li2)
        Me.pnlLi2.Controls.Add(Me.btn3Li1)
        Me.pnlLi2.Controls.Add(Me.btn3Li)
        Me.pnlLi2.Location = New System.Drawing.Point(16, 124)
        Me.pnlLi2.Name = "pnlLi2"
        Me.pnlLi2.Size = New System.Drawing.Size(676, 48)
        Me.pnlLi2.TabIndex = 34
        Me.pnlLi2.Tag = "3Li"
        '
        'Button161
        '
        Me.Button161.BackColor = System.Drawing.Color.Blue
        Me.Button161.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button161.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button161.ForeColor = System.Drawing.Color.White
        Me.Button161.Location = New System.Drawing.Point(4, 4)
        Me.Button161.Name = "Button161"
        Me.Button161.Padding = New System.Windows.Forms.Padding(2, 0, 0, 0)
        Me.Button161.Size = New System.Drawing.Size(24, 40)
        Me.Button161.TabIndex = 45
        Me.Button161.Tag = "1A"
        Me.Button161.Text = "3"
        Me.Button161.UseVisualStyleBackColor = False
        '
        'btn3LiB
        '
        Me.btn3LiB.BackColor = System.Drawing.Color.OliveDrab
        Me.btn3LiB.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn3LiB.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn3LiB.ForeColor = System.Drawing.Color.White
        Me.btn3LiB.Location = New System.Drawing.Point(392, 4)
        Me.btn3LiB.Name = "btn3LiB"
        Me.btn3LiB.Size = New System.Drawing.Size(52, 40)
        Me.btn3LiB.TabIndex = 44
        Me.btn3LiB.Tag = "3LiB"
        Me.btn3LiB.Text = "B"
        Me.btn3LiB.UseVisualStyleBackColor = False
        '
        'btn3Li4
        '
        Me.btn3Li4.BackColor = System.Drawing.Color.DarkGreen
        Me.btn3Li4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn3Li4.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn3Li4.ForeColor = System.Drawing.Color.White
        Me.btn3Li4.Location = New System.Drawing.Point(616, 4)
        Me.btn3Li4.Name = "btn3Li4"
        Me.btn3Li4.Size = New System.Drawing.Size(52, 40)
        Me.btn3Li4.TabIndex = 43
        Me.btn3Li4.Tag = "3Li4"
        Me.btn3Li4.Text = "4"
        Me.btn3Li4.UseVisualStyleBackColor = False
        '
        'btn3Li3
        '
        Me.btn3Li3.BackColor = System.Drawing.Color.Green
        Me.btn3Li3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn3Li3.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn3Li3.ForeColor = System.Drawing.Color.White
        Me.btn3Li3.Location = New System.Drawing.Point(560, 4)
        Me.btn3Li3.Name = "btn3Li3"
        Me.btn3Li3.Size = New System.Drawing.Size(52, 40)
        Me.btn3Li3.TabIndex = 42
        Me.btn3Li3.Tag = "3Li3"
        Me.btn3Li3.Text = "3"
        Me.btn3Li3.UseVisualStyleBackColor = False
        '
        'btn3Li2
        '
        Me.btn3Li2.BackColor = System.Drawing.Color.ForestGreen
        Me.btn3Li2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn3Li2.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn3Li2.ForeColor = System.Drawing.Color.White
        Me.btn3Li2.Location = New System.Drawing.Point(504, 4)
        Me.btn3Li2.Name = "btn3Li2"
        Me.btn3Li2.Size = New System.Drawing.Size(52, 40)
        Me.btn3Li2.TabIndex = 41
        Me.btn3Li2.Tag = "3Li2"
        Me.btn3Li2.Text = "2"
        Me.btn3Li2.UseVisualStyleBackColor = False
        '
        'btn3Li1
        '
        Me.btn3Li1.BackColor = System.Drawing.Color.ForestGreen
        Me.btn3Li1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn3Li1.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn3Li1.ForeColor = System.Drawing.Color.White
        Me.btn3Li1.Location = New System.Drawing.Point(448, 4)
        Me.btn3Li1.Name = "btn3Li1"
        Me.btn3Li1.Size = New System.Drawing.Size(52, 40)
        Me.btn3Li1.TabIndex = 26
        Me.btn3Li1.Tag = "3Li1"
        Me.btn3Li1.Text = "1"
        Me.btn3Li1.UseVisualStyleBackColor = False
        '
        'btn3Li
        '
        Me.btn3Li.BackColor = System.Drawing.Color.Black
        Me.btn3Li.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn3Li.Font = New System.Drawing.Font("Arial", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn3Li.ForeColor = System.Drawing.Color.White
        Me.btn3Li.Location = New System.Drawing.Point(28, 4)
        Me.btn3Li.Name = "btn3Li"
        Me.btn3Li.Size = New System.Drawing.Size(356, 40)
        Me.btn3Li.TabIndex = 40
        Me.btn3Li.Tag = "3Li"
        Me.btn3Li.Text = "HAND TO HIP PRESS"
        Me.btn3Li.UseVisualStyleBackColor = False
        '
        'Panel29
        '
        Me.Panel29.BackColor = System.Drawing.Color.Silver
        Me.Panel29.Controls.Add(Me.Button89)
        Me.Panel29.Controls.Add(Me.Button90)
        Me.Panel29.Controls.Add(Me.Button91)
        Me.Panel29.Controls.Add(Me.Button92)
        Me.Panel29.Controls.Add(Me.Button93)
        Me.Panel29.Controls.Add(Me.Button94)
        Me.Panel29.Controls.Add(Me.Button95)
        Me.Panel29.Location = New System.Drawing.Point(16, 124)
        Me.Panel29.Name = "Panel29"
        Me.Panel29.Size = New System.Drawing.Size(676, 48)
        Me.Panel29.TabIndex = 34
        '
        'Button89
        '
        Me.Button89.BackColor = System.Drawing.Color.Blue
        Me.Button89.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button89.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button89.ForeColor = System.Drawing.Color.White
        Me.Button89.Location = New System.Drawing.Point(4, 4)
        Me.Button89.Name = "Button89"
        Me.Button89.Size = New System.Drawing.Size(24, 40)
        Me.Button89.TabIndex = 45
        Me.Button89.Tag = "1A"
        Me.Button89.Text = "5"
        Me.Button89.UseVisualStyleBackColor = False
        '
        'Button90
        '
        Me.Button90.BackColor = System.Drawing.Color.Green
        Me.Button90.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button90.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button90.ForeColor = System.Drawing.Color.White
        Me.Button90.Location = New System.Drawing.Point(392, 4)
        Me.Button90.Name = "Button90"
        Me.Button90.Size = New System.Drawing.Size(52, 40)
        Me.Button90.TabIndex = 44
        Me.Button90.Tag = "1A"
        Me.Button90.Text = "B"
        Me.Button90.UseVisualStyleBackColor = False
        '
        'Button91
        '
        Me.Button91.BackColor = System.Drawing.Color.Green
        Me.Button91.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button91.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button91.ForeColor = System.Drawing.Color.White
        Me.Button91.Location = New System.Drawing.Point(616, 4)
        Me.Button91.Name = "Button91"
        Me.Button91.Size = New System.Drawing.Size(52, 40)
        Me.Button91.TabIndex = 43
        Me.Button91.Tag = "4A"
        Me.Button91.Text = "4"
        Me.Button91.UseVisualStyleBackColor = False
        '
        'Button92
        '
        Me.Button92.BackColor = System.Drawing.Color.Green
        Me.Button92.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button92.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button92.ForeColor = System.Drawing.Color.White
        Me.Button92.Location = New System.Drawing.Point(560, 4)
        Me.Button92.Name = "Button92"
        Me.Button92.Size = New System.Drawing.Size(52, 40)
        Me.Button92.TabIndex = 42
        Me.Button92.Tag = "3A"
        Me.Button92.Text = "3"
        Me.Button92.UseVisualStyleBackColor = False
        '
        'Button93
        '
        Me.Button93.BackColor = System.Drawing.Color.Green
        Me.Button93.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button93.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button93.ForeColor = System.Drawing.Color.White
        Me.Button93.Location = New System.Drawing.Point(504, 4)
        Me.Button93.Name = "Button93"
        Me.Button93.Size = New System.Drawing.Size(52, 40)
        Me.Button93.TabIndex = 41
        Me.Button93.Tag = "2A"
        Me.Button93.Text = "2"
        Me.Button93.UseVisualStyleBackColor = False
        '
        'Button94
        '
        Me.Button94.BackColor = System.Drawing.Color.Green
        Me.Button94.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button94.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button94.ForeColor = System.Drawing.Color.White
        Me.Button94.Location = New System.Drawing.Point(448, 4)
        Me.Button94.Name = "Button94"
        Me.Button94.Size = New System.Drawing.Size(52, 40)
        Me.Button94.TabIndex = 26
        Me.Button94.Tag = "1A"
        Me.Button94.Text = "1"
        Me.Button94.UseVisualStyleBackColor = False
        '
        'Button95
        '
        Me.Button95.BackColor = System.Drawing.Color.Black
        Me.Button95.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button95.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button95.ForeColor = System.Drawing.Color.White
        Me.Button95.Location = New System.Drawing.Point(28, 4)
        Me.Button95.Name = "Button95"
        Me.Button95.Size = New System.Drawing.Size(356, 40)
        Me.Button95.TabIndex = 40
        Me.Button95.Tag = "A"
        Me.Button95.Text = "AXEL"
        Me.Button95.UseVisualStyleBackColor = False
        '
        'pnlLi3
        '
        Me.pnlLi3.BackColor = System.Drawing.Color.White
        Me.pnlLi3.Controls.Add(Me.Button152)
        Me.pnlLi3.Controls.Add(Me.btn4LiB)
        Me.pnlLi3.Controls.Add(Me.btn4Li4)
        Me.pnlLi3.Controls.Add(Me.btn4Li3)
        Me.pnlLi3.Controls.Add(Me.btn4Li2)
        Me.pnlLi3.Controls.Add(Me.btn4Li1)
        Me.pnlLi3.Controls.Add(Me.btn4Li)
        Me.pnlLi3.Location = New System.Drawing.Point(16, 176)
        Me.pnlLi3.Name = "pnlLi3"
        Me.pnlLi3.Size = New System.Drawing.Size(676, 48)
        Me.pnlLi3.TabIndex = 35
        Me.pnlLi3.Tag = "4Li"
        '
        'Button152
        '
        Me.Button152.BackColor = System.Drawing.Color.Blue
        Me.Button152.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button152.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button152.ForeColor = System.Drawing.Color.White
        Me.Button152.Location = New System.Drawing.Point(4, 4)
        Me.Button152.Name = "Button152"
        Me.Button152.Padding = New System.Windows.Forms.Padding(2, 0, 0, 0)
        Me.Button152.Size = New System.Drawing.Size(24, 40)
        Me.Button152.TabIndex = 45
        Me.Button152.Tag = "1A"
        Me.Button152.Text = "4"
        Me.Button152.UseVisualStyleBackColor = False
        '
        'btn4LiB
        '
        Me.btn4LiB.BackColor = System.Drawing.Color.OliveDrab
        Me.btn4LiB.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn4LiB.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn4LiB.ForeColor = System.Drawing.Color.White
        Me.btn4LiB.Location = New System.Drawing.Point(392, 4)
        Me.btn4LiB.Name = "btn4LiB"
        Me.btn4LiB.Size = New System.Drawing.Size(52, 40)
        Me.btn4LiB.TabIndex = 44
        Me.btn4LiB.Tag = "4LiB"
        Me.btn4LiB.Text = "B"
        Me.btn4LiB.UseVisualStyleBackColor = False
        '
        'btn4Li4
        '
        Me.btn4Li4.BackColor = System.Drawing.Color.DarkGreen
        Me.btn4Li4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn4Li4.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn4Li4.ForeColor = System.Drawing.Color.White
        Me.btn4Li4.Location = New System.Drawing.Point(616, 4)
        Me.btn4Li4.Name = "btn4Li4"
        Me.btn4Li4.Size = New System.Drawing.Size(52, 40)
        Me.btn4Li4.TabIndex = 43
        Me.btn4Li4.Tag = "4Li4"
        Me.btn4Li4.Text = "4"
        Me.btn4Li4.UseVisualStyleBackColor = False
        '
        'btn4Li3
        '
        Me.btn4Li3.BackColor = System.Drawing.Color.Green
        Me.btn4Li3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn4Li3.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn4Li3.ForeColor = System.Drawing.Color.White
        Me.btn4Li3.Location = New System.Drawing.Point(560, 4)
        Me.btn4Li3.Name = "btn4Li3"
        Me.btn4Li3.Size = New System.Drawing.Size(52, 40)
        Me.btn4Li3.TabIndex = 42
        Me.btn4Li3.Tag = "4Li3"
        Me.btn4Li3.Text = "3"
        Me.btn4Li3.UseVisualStyleBackColor = False
        '
        'btn4Li2
        '
        Me.btn4Li2.BackColor = System.Drawing.Color.ForestGreen
        Me.btn4Li2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn4Li2.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn4Li2.ForeColor = System.Drawing.Color.White
        Me.btn4Li2.Location = New System.Drawing.Point(504, 4)
        Me.btn4Li2.Name = "btn4Li2"
        Me.btn4Li2.Size = New System.Drawing.Size(52, 40)
        Me.btn4Li2.TabIndex = 41
        Me.btn4Li2.Tag = "4Li2"
        Me.btn4Li2.Text = "2"
        Me.btn4Li2.UseVisualStyleBackColor = False
        '
        'btn4Li1
        '
        Me.btn4Li1.BackColor = System.Drawing.Color.ForestGreen
        Me.btn4Li1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn4Li1.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn4Li1.ForeColor = System.Drawing.Color.White
        Me.btn4Li1.Location = New System.Drawing.Point(448, 4)
        Me.btn4Li1.Name = "btn4Li1"
        Me.btn4Li1.Size = New System.Drawing.Size(52, 40)
        Me.btn4Li1.TabIndex = 26
        Me.btn4Li1.Tag = "4Li1"
        Me.btn4Li1.Text = "1"
        Me.btn4Li1.UseVisualStyleBackColor = False
        '
        'btn4Li
        '
        Me.btn4Li.BackColor = System.Drawing.Color.Black
        Me.btn4Li.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn4Li.Font = New System.Drawing.Font("Arial", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn4Li.ForeColor = System.Drawing.Color.White
        Me.btn4Li.Location = New System.Drawing.Point(28, 4)
        Me.btn4Li.Name = "btn4Li"
        Me.btn4Li.Size = New System.Drawing.Size(356, 40)
        Me.btn4Li.TabIndex = 40
        Me.btn4Li.Tag = "4Li"
        Me.btn4Li.Text = "HAND TO HAND"
        Me.btn4Li.UseVisualStyleBackColor = False
        '
        'Panel30
        '
        Me.Panel30.BackColor = System.Drawing.Color.Silver
        Me.Panel30.Controls.Add(Me.Button96)
        Me.Panel30.Controls.Add(Me.Button97)
        Me.Panel30.Controls.Add(Me.Button98)
        Me.Panel30.Controls.Add(Me.Button99)
        Me.Panel30.Controls.Add(Me.Button100)
        Me.Panel30.Controls.Add(Me.Button101)
        Me.Panel30.Controls.Add(Me.Button102)
        Me.Panel30.Location = New System.Drawing.Point(16, 176)
        Me.Panel30.Name = "Panel30"
        Me.Panel30.Size = New System.Drawing.Size(676, 48)
        Me.Panel30.TabIndex = 35
        '
        'Button96
        '
        Me.Button96.BackColor = System.Drawing.Color.Blue
        Me.Button96.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button96.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button96.ForeColor = System.Drawing.Color.White
        Me.Button96.Location = New System.Drawing.Point(4, 4)
        Me.Button96.Name = "Button96"
        Me.Button96.Size = New System.Drawing.Size(24, 40)
        Me.Button96.TabIndex = 45
        Me.Button96.Tag = "1A"
        Me.Button96.Text = "5"
        Me.Button96.UseVisualStyleBackColor = False
        '
        'Button97
        '
        Me.Button97.BackColor = System.Drawing.Color.Green
        Me.Button97.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button97.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button97.ForeColor = System.Drawing.Color.White
        Me.Button97.Location = New System.Drawing.Point(392, 4)
        Me.Button97.Name = "Button97"
        Me.Button97.Size = New System.Drawing.Size(52, 40)
        Me.Button97.TabIndex = 44
        Me.Button97.Tag = "1A"
        Me.Button97.Text = "B"
        Me.Button97.UseVisualStyleBackColor = False
        '
        'Button98
        '
        Me.Button98.BackColor = System.Drawing.Color.Green
        Me.Button98.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button98.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button98.ForeColor = System.Drawing.Color.White
        Me.Button98.Location = New System.Drawing.Point(616, 4)
    End Sub
#End Region


#End Region


End Class
