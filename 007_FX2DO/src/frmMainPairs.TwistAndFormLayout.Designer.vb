Partial Class frmMainPairs
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart6()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMainPairs))
        Me.btn3Tw3.Tag = "3Tw3"
        Me.btn3Tw3.Text = "3"
        Me.btn3Tw3.UseVisualStyleBackColor = False
        '
        'btn3Tw2
        '
        Me.btn3Tw2.BackColor = System.Drawing.Color.ForestGreen
        Me.btn3Tw2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn3Tw2.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn3Tw2.ForeColor = System.Drawing.Color.White
        Me.btn3Tw2.Location = New System.Drawing.Point(504, 4)
        Me.btn3Tw2.Name = "btn3Tw2"
        Me.btn3Tw2.Size = New System.Drawing.Size(52, 40)
        Me.btn3Tw2.TabIndex = 41
        Me.btn3Tw2.Tag = "3Tw2"
        Me.btn3Tw2.Text = "2"
        Me.btn3Tw2.UseVisualStyleBackColor = False
        '
        'btn3Tw1
        '
        Me.btn3Tw1.BackColor = System.Drawing.Color.ForestGreen
        Me.btn3Tw1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn3Tw1.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn3Tw1.ForeColor = System.Drawing.Color.White
        Me.btn3Tw1.Location = New System.Drawing.Point(448, 4)
        Me.btn3Tw1.Name = "btn3Tw1"
        Me.btn3Tw1.Size = New System.Drawing.Size(52, 40)
        Me.btn3Tw1.TabIndex = 26
        Me.btn3Tw1.Tag = "3Tw1"
        Me.btn3Tw1.Text = "1"
        Me.btn3Tw1.UseVisualStyleBackColor = False
        '
        'btn3Tw
        '
        Me.btn3Tw.BackColor = System.Drawing.Color.Black
        Me.btn3Tw.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn3Tw.Font = New System.Drawing.Font("Arial", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn3Tw.ForeColor = System.Drawing.Color.White
        Me.btn3Tw.Location = New System.Drawing.Point(8, 4)
        Me.btn3Tw.Name = "btn3Tw"
        Me.btn3Tw.Size = New System.Drawing.Size(376, 40)
        Me.btn3Tw.TabIndex = 40
        Me.btn3Tw.Tag = "3Tw"
        Me.btn3Tw.Text = "TRIPLE TWIST LIFT"
        Me.btn3Tw.UseVisualStyleBackColor = False
        '
        'pnlTw1
        '
        Me.pnlTw1.BackColor = System.Drawing.Color.White
        Me.pnlTw1.Controls.Add(Me.btn2TwB)
        Me.pnlTw1.Controls.Add(Me.btn2Tw4)
        Me.pnlTw1.Controls.Add(Me.btn2Tw3)
        Me.pnlTw1.Controls.Add(Me.btn2Tw2)
        Me.pnlTw1.Controls.Add(Me.btn2Tw1)
        Me.pnlTw1.Controls.Add(Me.btn2Tw)
        Me.pnlTw1.Location = New System.Drawing.Point(16, 108)
        Me.pnlTw1.Name = "pnlTw1"
        Me.pnlTw1.Size = New System.Drawing.Size(676, 48)
        Me.pnlTw1.TabIndex = 34
        Me.pnlTw1.Tag = "2Tw"
        '
        'btn2TwB
        '
        Me.btn2TwB.BackColor = System.Drawing.Color.OliveDrab
        Me.btn2TwB.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn2TwB.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn2TwB.ForeColor = System.Drawing.Color.White
        Me.btn2TwB.Location = New System.Drawing.Point(392, 4)
        Me.btn2TwB.Name = "btn2TwB"
        Me.btn2TwB.Size = New System.Drawing.Size(52, 40)
        Me.btn2TwB.TabIndex = 44
        Me.btn2TwB.Tag = "2TwB"
        Me.btn2TwB.Text = "B"
        Me.btn2TwB.UseVisualStyleBackColor = False
        '
        'btn2Tw4
        '
        Me.btn2Tw4.BackColor = System.Drawing.Color.DarkGreen
        Me.btn2Tw4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn2Tw4.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn2Tw4.ForeColor = System.Drawing.Color.White
        Me.btn2Tw4.Location = New System.Drawing.Point(616, 4)
        Me.btn2Tw4.Name = "btn2Tw4"
        Me.btn2Tw4.Size = New System.Drawing.Size(52, 40)
        Me.btn2Tw4.TabIndex = 43
        Me.btn2Tw4.Tag = "2Tw4"
        Me.btn2Tw4.Text = "4"
        Me.btn2Tw4.UseVisualStyleBackColor = False
        '
        'btn2Tw3
        '
        Me.btn2Tw3.BackColor = System.Drawing.Color.Green
        Me.btn2Tw3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn2Tw3.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn2Tw3.ForeColor = System.Drawing.Color.White
        Me.btn2Tw3.Location = New System.Drawing.Point(560, 4)
        Me.btn2Tw3.Name = "btn2Tw3"
        Me.btn2Tw3.Size = New System.Drawing.Size(52, 40)
        Me.btn2Tw3.TabIndex = 42
        Me.btn2Tw3.Tag = "2Tw3"
        Me.btn2Tw3.Text = "3"
        Me.btn2Tw3.UseVisualStyleBackColor = False
        '
        'btn2Tw2
        '
        Me.btn2Tw2.BackColor = System.Drawing.Color.ForestGreen
        Me.btn2Tw2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn2Tw2.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn2Tw2.ForeColor = System.Drawing.Color.White
        Me.btn2Tw2.Location = New System.Drawing.Point(504, 4)
        Me.btn2Tw2.Name = "btn2Tw2"
        Me.btn2Tw2.Size = New System.Drawing.Size(52, 40)
        Me.btn2Tw2.TabIndex = 41
        Me.btn2Tw2.Tag = "2Tw2"
        Me.btn2Tw2.Text = "2"
        Me.btn2Tw2.UseVisualStyleBackColor = False
        '
        'btn2Tw1
        '
        Me.btn2Tw1.BackColor = System.Drawing.Color.ForestGreen
        Me.btn2Tw1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn2Tw1.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn2Tw1.ForeColor = System.Drawing.Color.White
        Me.btn2Tw1.Location = New System.Drawing.Point(448, 4)
        Me.btn2Tw1.Name = "btn2Tw1"
        Me.btn2Tw1.Size = New System.Drawing.Size(52, 40)
        Me.btn2Tw1.TabIndex = 26
        Me.btn2Tw1.Tag = "2Tw1"
        Me.btn2Tw1.Text = "1"
        Me.btn2Tw1.UseVisualStyleBackColor = False
        '
        'btn2Tw
        '
        Me.btn2Tw.BackColor = System.Drawing.Color.Black
        Me.btn2Tw.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn2Tw.Font = New System.Drawing.Font("Arial", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn2Tw.ForeColor = System.Drawing.Color.White
        Me.btn2Tw.Location = New System.Drawing.Point(8, 4)
        Me.btn2Tw.Name = "btn2Tw"
        Me.btn2Tw.Size = New System.Drawing.Size(376, 40)
        Me.btn2Tw.TabIndex = 40
        Me.btn2Tw.Tag = "2Tw"
        Me.btn2Tw.Text = "DOUBLE TWIST LIFT"
        Me.btn2Tw.UseVisualStyleBackColor = False
        '
        'pnlTw0
        '
        Me.pnlTw0.BackColor = System.Drawing.Color.Silver
        Me.pnlTw0.Controls.Add(Me.btn1TwB)
        Me.pnlTw0.Controls.Add(Me.btn1Tw4)
        Me.pnlTw0.Controls.Add(Me.btn1Tw3)
        Me.pnlTw0.Controls.Add(Me.btn1Tw2)
        Me.pnlTw0.Controls.Add(Me.btn1Tw1)
        Me.pnlTw0.Controls.Add(Me.btn1Tw)
        Me.pnlTw0.Location = New System.Drawing.Point(16, 52)
        Me.pnlTw0.Name = "pnlTw0"
        Me.pnlTw0.Size = New System.Drawing.Size(676, 48)
        Me.pnlTw0.TabIndex = 33
        Me.pnlTw0.Tag = "1Tw"
        '
        'btn1TwB
        '
        Me.btn1TwB.BackColor = System.Drawing.Color.OliveDrab
        Me.btn1TwB.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn1TwB.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn1TwB.ForeColor = System.Drawing.Color.White
        Me.btn1TwB.Location = New System.Drawing.Point(392, 4)
        Me.btn1TwB.Name = "btn1TwB"
        Me.btn1TwB.Size = New System.Drawing.Size(52, 40)
        Me.btn1TwB.TabIndex = 44
        Me.btn1TwB.Tag = "1TwB"
        Me.btn1TwB.Text = "B"
        Me.btn1TwB.UseVisualStyleBackColor = False
        '
        'btn1Tw4
        '
        Me.btn1Tw4.BackColor = System.Drawing.Color.DarkGreen
        Me.btn1Tw4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn1Tw4.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn1Tw4.ForeColor = System.Drawing.Color.White
        Me.btn1Tw4.Location = New System.Drawing.Point(616, 4)
        Me.btn1Tw4.Name = "btn1Tw4"
        Me.btn1Tw4.Size = New System.Drawing.Size(52, 40)
        Me.btn1Tw4.TabIndex = 43
        Me.btn1Tw4.Tag = "1Tw4"
        Me.btn1Tw4.Text = "4"
        Me.btn1Tw4.UseVisualStyleBackColor = False
        '
        'btn1Tw3
        '
        Me.btn1Tw3.BackColor = System.Drawing.Color.Green
        Me.btn1Tw3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn1Tw3.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn1Tw3.ForeColor = System.Drawing.Color.White
        Me.btn1Tw3.Location = New System.Drawing.Point(560, 4)
        Me.btn1Tw3.Name = "btn1Tw3"
        Me.btn1Tw3.Size = New System.Drawing.Size(52, 40)
        Me.btn1Tw3.TabIndex = 42
        Me.btn1Tw3.Tag = "1Tw3"
        Me.btn1Tw3.Text = "3"
        Me.btn1Tw3.UseVisualStyleBackColor = False
        '
        'btn1Tw2
        '
        Me.btn1Tw2.BackColor = System.Drawing.Color.ForestGreen
        Me.btn1Tw2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn1Tw2.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn1Tw2.ForeColor = System.Drawing.Color.White
        Me.btn1Tw2.Location = New System.Drawing.Point(504, 4)
        Me.btn1Tw2.Name = "btn1Tw2"
        Me.btn1Tw2.Size = New System.Drawing.Size(52, 40)
        Me.btn1Tw2.TabIndex = 41
        Me.btn1Tw2.Tag = "1Tw2"
        Me.btn1Tw2.Text = "2"
        Me.btn1Tw2.UseVisualStyleBackColor = False
        '
        'btn1Tw1
        '
        Me.btn1Tw1.BackColor = System.Drawing.Color.ForestGreen
        Me.btn1Tw1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn1Tw1.Font = New System.Drawing.Font("Arial", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn1Tw1.ForeColor = System.Drawing.Color.White
        Me.btn1Tw1.Location = New System.Drawing.Point(448, 4)
        Me.btn1Tw1.Name = "btn1Tw1"
        Me.btn1Tw1.Size = New System.Drawing.Size(52, 40)
        Me.btn1Tw1.TabIndex = 26
        Me.btn1Tw1.Tag = "1Tw1"
        Me.btn1Tw1.Text = "1"
        Me.btn1Tw1.UseVisualStyleBackColor = False
        '
        'btn1Tw
        '
        Me.btn1Tw.BackColor = System.Drawing.Color.Black
        Me.btn1Tw.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn1Tw.Font = New System.Drawing.Font("Arial", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn1Tw.ForeColor = System.Drawing.Color.White
        Me.btn1Tw.Location = New System.Drawing.Point(8, 4)
        Me.btn1Tw.Name = "btn1Tw"
        Me.btn1Tw.Size = New System.Drawing.Size(376, 40)
        Me.btn1Tw.TabIndex = 40
        Me.btn1Tw.Tag = "1Tw"
        Me.btn1Tw.Text = "SINGLE TWIST LIFT"
        Me.btn1Tw.UseVisualStyleBackColor = False
        '
        'frmMainPairs
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(717, 606)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label14)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmMainPairs"
        Me.Text = "frmMain"
        CType(Me.GcResize, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.pnlJpEu.ResumeLayout(False)
        Me.pnlThLz.ResumeLayout(False)
        Me.pnlThF.ResumeLayout(False)
        Me.pnlThLo.ResumeLayout(False)
        Me.pnlThT.ResumeLayout(False)
        Me.pnlThA.ResumeLayout(False)
        Me.pnlThS.ResumeLayout(False)
        Me.pnlJpS.ResumeLayout(False)
        Me.pnlJpLz.ResumeLayout(False)
        Me.pnlJpF.ResumeLayout(False)
        Me.pnlJpLo.ResumeLayout(False)
        Me.pnlJpT.ResumeLayout(False)
        Me.pnlJpA.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.pnlPif.ResumeLayout(False)
        Me.pnlDsBo.ResumeLayout(False)
        Me.pnlDsBi.ResumeLayout(False)
        Me.pnlDsFo.ResumeLayout(False)
        Me.pnlDsFi.ResumeLayout(False)
        Me.pnlStSq.ResumeLayout(False)
        Me.pnlChSq.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.pnlPSpCo.ResumeLayout(False)
        Me.pnlPSp.ResumeLayout(False)
        Me.pnlSpC.ResumeLayout(False)
        Me.pnlSpU.ResumeLayout(False)
        Me.pnlSpL.ResumeLayout(False)
        Me.pnlSpCo.ResumeLayout(False)
        Me.pnlSpS.ResumeLayout(False)
        Me.TabPage5.ResumeLayout(False)
        Me.pnlLi7.ResumeLayout(False)
        Me.Panel33.ResumeLayout(False)
        Me.pnlLi8.ResumeLayout(False)
        Me.Panel34.ResumeLayout(False)
        Me.pnlLi6.ResumeLayout(False)
        Me.Panel35.ResumeLayout(False)
        Me.pnlLi4.ResumeLayout(False)
        Me.Panel31.ResumeLayout(False)
        Me.pnlLi5.ResumeLayout(False)
        Me.Panel32.ResumeLayout(False)
        Me.pnlLi2.ResumeLayout(False)
        Me.Panel29.ResumeLayout(False)
        Me.pnlLi3.ResumeLayout(False)
        Me.Panel30.ResumeLayout(False)
        Me.pnlLi1.ResumeLayout(False)
        Me.Panel27.ResumeLayout(False)
        Me.pnlLi0.ResumeLayout(False)
        Me.Panel28.ResumeLayout(False)
        Me.TabPage6.ResumeLayout(False)
        Me.pnlTw7.ResumeLayout(False)
        Me.pnlTw6.ResumeLayout(False)
        Me.pnlTw5.ResumeLayout(False)
        Me.pnlTw4.ResumeLayout(False)
        Me.pnlTw3.ResumeLayout(False)
        Me.pnlTw2.ResumeLayout(False)
        Me.pnlTw1.ResumeLayout(False)
        Me.pnlTw0.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
