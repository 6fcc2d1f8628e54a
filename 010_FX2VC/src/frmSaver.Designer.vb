<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSaver
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblTitle = New System.Windows.Forms.Label()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.lblFunction15 = New System.Windows.Forms.Label()
        Me.lblName15 = New System.Windows.Forms.Label()
        Me.lblFunction21 = New System.Windows.Forms.Label()
        Me.lblName21 = New System.Windows.Forms.Label()
        Me.lblFunction23 = New System.Windows.Forms.Label()
        Me.lblFunction22 = New System.Windows.Forms.Label()
        Me.lblFunction25 = New System.Windows.Forms.Label()
        Me.lblFunction24 = New System.Windows.Forms.Label()
        Me.lblFunction06 = New System.Windows.Forms.Label()
        Me.lblFunction05 = New System.Windows.Forms.Label()
        Me.lblFunction04 = New System.Windows.Forms.Label()
        Me.lblFunction03 = New System.Windows.Forms.Label()
        Me.lblFunction02 = New System.Windows.Forms.Label()
        Me.lblFunction01 = New System.Windows.Forms.Label()
        Me.lblFunction12 = New System.Windows.Forms.Label()
        Me.lblFunction11 = New System.Windows.Forms.Label()
        Me.lblFunction10 = New System.Windows.Forms.Label()
        Me.lblFunction09 = New System.Windows.Forms.Label()
        Me.lblFunction08 = New System.Windows.Forms.Label()
        Me.lblFunction07 = New System.Windows.Forms.Label()
        Me.lblName22 = New System.Windows.Forms.Label()
        Me.lblName24 = New System.Windows.Forms.Label()
        Me.lblName23 = New System.Windows.Forms.Label()
        Me.lblName25 = New System.Windows.Forms.Label()
        Me.lblName05 = New System.Windows.Forms.Label()
        Me.lblName04 = New System.Windows.Forms.Label()
        Me.lblName03 = New System.Windows.Forms.Label()
        Me.lblName02 = New System.Windows.Forms.Label()
        Me.lblName01 = New System.Windows.Forms.Label()
        Me.lblName10 = New System.Windows.Forms.Label()
        Me.lblName09 = New System.Windows.Forms.Label()
        Me.lblName08 = New System.Windows.Forms.Label()
        Me.lblName07 = New System.Windows.Forms.Label()
        Me.lblName06 = New System.Windows.Forms.Label()
        Me.lblName12 = New System.Windows.Forms.Label()
        Me.lblName11 = New System.Windows.Forms.Label()
        Me.lblCategory = New System.Windows.Forms.Label()
        Me.lblSegment = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'lblTitle
        '
        Me.lblTitle.BackColor = System.Drawing.Color.White
        Me.lblTitle.Font = New System.Drawing.Font("Arial", 30.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitle.Location = New System.Drawing.Point(28, 136)
        Me.lblTitle.Margin = New System.Windows.Forms.Padding(6, 0, 6, 0)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(1060, 48)
        Me.lblTitle.TabIndex = 1
        Me.lblTitle.Text = "Panel Judge and Technical Official"
        Me.lblTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnClose
        '
        Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClose.FlatAppearance.BorderSize = 0
        Me.btnClose.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnClose.Location = New System.Drawing.Point(1516, 4)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(120, 52)
        Me.btnClose.TabIndex = 4
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'lblFunction15
        '
        Me.lblFunction15.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFunction15.ForeColor = System.Drawing.Color.White
        Me.lblFunction15.Location = New System.Drawing.Point(36, 204)
        Me.lblFunction15.Name = "lblFunction15"
        Me.lblFunction15.Size = New System.Drawing.Size(492, 40)
        Me.lblFunction15.TabIndex = 5
        Me.lblFunction15.Text = "REFEREE :"
        Me.lblFunction15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblName15
        '
        Me.lblName15.BackColor = System.Drawing.Color.Black
        Me.lblName15.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblName15.ForeColor = System.Drawing.Color.White
        Me.lblName15.Location = New System.Drawing.Point(556, 204)
        Me.lblName15.Name = "lblName15"
        Me.lblName15.Size = New System.Drawing.Size(532, 40)
        Me.lblName15.TabIndex = 6
        Me.lblName15.Text = "Label1"
        Me.lblName15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblFunction21
        '
        Me.lblFunction21.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFunction21.ForeColor = System.Drawing.Color.White
        Me.lblFunction21.Location = New System.Drawing.Point(36, 256)
        Me.lblFunction21.Name = "lblFunction21"
        Me.lblFunction21.Size = New System.Drawing.Size(492, 40)
        Me.lblFunction21.TabIndex = 7
        Me.lblFunction21.Text = "TECHNICAL CONTROLLER :"
        Me.lblFunction21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblName21
        '
        Me.lblName21.BackColor = System.Drawing.Color.Black
        Me.lblName21.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblName21.ForeColor = System.Drawing.Color.White
        Me.lblName21.Location = New System.Drawing.Point(556, 256)
        Me.lblName21.Name = "lblName21"
        Me.lblName21.Size = New System.Drawing.Size(532, 40)
        Me.lblName21.TabIndex = 8
        Me.lblName21.Text = "Label1"
        Me.lblName21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblFunction23
        '
        Me.lblFunction23.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFunction23.ForeColor = System.Drawing.Color.White
        Me.lblFunction23.Location = New System.Drawing.Point(36, 344)
        Me.lblFunction23.Name = "lblFunction23"
        Me.lblFunction23.Size = New System.Drawing.Size(492, 40)
        Me.lblFunction23.TabIndex = 10
        Me.lblFunction23.Text = "ASSISTANT TECHNICAL SPECIALIST :"
        Me.lblFunction23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblFunction22
        '
        Me.lblFunction22.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFunction22.ForeColor = System.Drawing.Color.White
        Me.lblFunction22.Location = New System.Drawing.Point(36, 300)
        Me.lblFunction22.Name = "lblFunction22"
        Me.lblFunction22.Size = New System.Drawing.Size(492, 40)
        Me.lblFunction22.TabIndex = 9
        Me.lblFunction22.Text = "TECHNICAL SPECIALIST :"
        Me.lblFunction22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblFunction25
        '
        Me.lblFunction25.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFunction25.ForeColor = System.Drawing.Color.White
        Me.lblFunction25.Location = New System.Drawing.Point(36, 432)
        Me.lblFunction25.Name = "lblFunction25"
        Me.lblFunction25.Size = New System.Drawing.Size(492, 40)
        Me.lblFunction25.TabIndex = 12
        Me.lblFunction25.Text = "REPLAY OPERATOR :"
        Me.lblFunction25.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblFunction24
        '
        Me.lblFunction24.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFunction24.ForeColor = System.Drawing.Color.White
        Me.lblFunction24.Location = New System.Drawing.Point(36, 388)
        Me.lblFunction24.Name = "lblFunction24"
        Me.lblFunction24.Size = New System.Drawing.Size(492, 40)
        Me.lblFunction24.TabIndex = 11
        Me.lblFunction24.Text = "DATA OPERATOR :"
        Me.lblFunction24.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblFunction06
        '
        Me.lblFunction06.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFunction06.ForeColor = System.Drawing.Color.White
        Me.lblFunction06.Location = New System.Drawing.Point(36, 704)
        Me.lblFunction06.Name = "lblFunction06"
        Me.lblFunction06.Size = New System.Drawing.Size(492, 40)
        Me.lblFunction06.TabIndex = 18
        Me.lblFunction06.Text = "JUDGE No.6 :"
        Me.lblFunction06.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblFunction05
        '
        Me.lblFunction05.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFunction05.ForeColor = System.Drawing.Color.White
        Me.lblFunction05.Location = New System.Drawing.Point(36, 660)
        Me.lblFunction05.Name = "lblFunction05"
        Me.lblFunction05.Size = New System.Drawing.Size(492, 40)
        Me.lblFunction05.TabIndex = 17
        Me.lblFunction05.Text = "JUDGE No.5 :"
        Me.lblFunction05.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblFunction04
        '
        Me.lblFunction04.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFunction04.ForeColor = System.Drawing.Color.White
        Me.lblFunction04.Location = New System.Drawing.Point(36, 616)
        Me.lblFunction04.Name = "lblFunction04"
        Me.lblFunction04.Size = New System.Drawing.Size(492, 40)
        Me.lblFunction04.TabIndex = 16
        Me.lblFunction04.Text = "JUDGE No.4 :"
        Me.lblFunction04.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblFunction03
        '
        Me.lblFunction03.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFunction03.ForeColor = System.Drawing.Color.White
        Me.lblFunction03.Location = New System.Drawing.Point(36, 572)
        Me.lblFunction03.Name = "lblFunction03"
        Me.lblFunction03.Size = New System.Drawing.Size(492, 40)
        Me.lblFunction03.TabIndex = 15
        Me.lblFunction03.Text = "JUDGE No.3 :"
        Me.lblFunction03.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblFunction02
        '
        Me.lblFunction02.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFunction02.ForeColor = System.Drawing.Color.White
        Me.lblFunction02.Location = New System.Drawing.Point(36, 528)
        Me.lblFunction02.Name = "lblFunction02"
        Me.lblFunction02.Size = New System.Drawing.Size(492, 40)
        Me.lblFunction02.TabIndex = 14
        Me.lblFunction02.Text = "JUDGE No.2 :"
        Me.lblFunction02.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblFunction01
        '
        Me.lblFunction01.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFunction01.ForeColor = System.Drawing.Color.White
        Me.lblFunction01.Location = New System.Drawing.Point(36, 484)
        Me.lblFunction01.Name = "lblFunction01"
        Me.lblFunction01.Size = New System.Drawing.Size(492, 40)
        Me.lblFunction01.TabIndex = 13
        Me.lblFunction01.Text = "JUDGE No.1 :"
        Me.lblFunction01.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblFunction12
        '
        Me.lblFunction12.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFunction12.ForeColor = System.Drawing.Color.White
        Me.lblFunction12.Location = New System.Drawing.Point(36, 968)
        Me.lblFunction12.Name = "lblFunction12"
        Me.lblFunction12.Size = New System.Drawing.Size(492, 40)
        Me.lblFunction12.TabIndex = 24
        Me.lblFunction12.Text = "JUDGE No.12 :"
        Me.lblFunction12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblFunction11
        '
        Me.lblFunction11.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFunction11.ForeColor = System.Drawing.Color.White
        Me.lblFunction11.Location = New System.Drawing.Point(36, 924)
        Me.lblFunction11.Name = "lblFunction11"
        Me.lblFunction11.Size = New System.Drawing.Size(492, 40)
        Me.lblFunction11.TabIndex = 23
        Me.lblFunction11.Text = "JUDGE No.11 :"
        Me.lblFunction11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblFunction10
        '
        Me.lblFunction10.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFunction10.ForeColor = System.Drawing.Color.White
        Me.lblFunction10.Location = New System.Drawing.Point(36, 880)
        Me.lblFunction10.Name = "lblFunction10"
        Me.lblFunction10.Size = New System.Drawing.Size(492, 40)
        Me.lblFunction10.TabIndex = 22
        Me.lblFunction10.Text = "JUDGE No.10 :"
        Me.lblFunction10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblFunction09
        '
        Me.lblFunction09.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFunction09.ForeColor = System.Drawing.Color.White
        Me.lblFunction09.Location = New System.Drawing.Point(36, 836)
        Me.lblFunction09.Name = "lblFunction09"
        Me.lblFunction09.Size = New System.Drawing.Size(492, 40)
        Me.lblFunction09.TabIndex = 21
        Me.lblFunction09.Text = "JUDGE No.9 :"
        Me.lblFunction09.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblFunction08
        '
        Me.lblFunction08.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFunction08.ForeColor = System.Drawing.Color.White
        Me.lblFunction08.Location = New System.Drawing.Point(36, 792)
        Me.lblFunction08.Name = "lblFunction08"
        Me.lblFunction08.Size = New System.Drawing.Size(492, 40)
        Me.lblFunction08.TabIndex = 20
        Me.lblFunction08.Text = "JUDGE No.8 :"
        Me.lblFunction08.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblFunction07
        '
        Me.lblFunction07.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFunction07.ForeColor = System.Drawing.Color.White
        Me.lblFunction07.Location = New System.Drawing.Point(36, 748)
        Me.lblFunction07.Name = "lblFunction07"
        Me.lblFunction07.Size = New System.Drawing.Size(492, 40)
        Me.lblFunction07.TabIndex = 19
        Me.lblFunction07.Text = "JUDGE No.7 :"
        Me.lblFunction07.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblName22
        '
        Me.lblName22.BackColor = System.Drawing.Color.Black
        Me.lblName22.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblName22.ForeColor = System.Drawing.Color.White
        Me.lblName22.Location = New System.Drawing.Point(556, 300)
        Me.lblName22.Name = "lblName22"
        Me.lblName22.Size = New System.Drawing.Size(532, 40)
        Me.lblName22.TabIndex = 25
        Me.lblName22.Text = "Label1"
        Me.lblName22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblName24
        '
        Me.lblName24.BackColor = System.Drawing.Color.Black
        Me.lblName24.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblName24.ForeColor = System.Drawing.Color.White
        Me.lblName24.Location = New System.Drawing.Point(556, 388)
        Me.lblName24.Name = "lblName24"
        Me.lblName24.Size = New System.Drawing.Size(532, 40)
        Me.lblName24.TabIndex = 27
        Me.lblName24.Text = "Label1"
        Me.lblName24.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblName23
        '
        Me.lblName23.BackColor = System.Drawing.Color.Black
        Me.lblName23.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblName23.ForeColor = System.Drawing.Color.White
        Me.lblName23.Location = New System.Drawing.Point(556, 344)
        Me.lblName23.Name = "lblName23"
        Me.lblName23.Size = New System.Drawing.Size(532, 40)
        Me.lblName23.TabIndex = 26
        Me.lblName23.Text = "Label1"
        Me.lblName23.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblName25
        '
        Me.lblName25.BackColor = System.Drawing.Color.Black
        Me.lblName25.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblName25.ForeColor = System.Drawing.Color.White
        Me.lblName25.Location = New System.Drawing.Point(556, 432)
        Me.lblName25.Name = "lblName25"
        Me.lblName25.Size = New System.Drawing.Size(532, 40)
        Me.lblName25.TabIndex = 28
        Me.lblName25.Text = "Label3"
        Me.lblName25.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblName05
        '
        Me.lblName05.BackColor = System.Drawing.Color.Black
        Me.lblName05.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblName05.ForeColor = System.Drawing.Color.White
        Me.lblName05.Location = New System.Drawing.Point(556, 656)
        Me.lblName05.Name = "lblName05"
        Me.lblName05.Size = New System.Drawing.Size(532, 40)
        Me.lblName05.TabIndex = 33
        Me.lblName05.Text = "Label3"
        Me.lblName05.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblName04
        '
        Me.lblName04.BackColor = System.Drawing.Color.Black
        Me.lblName04.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblName04.ForeColor = System.Drawing.Color.White
        Me.lblName04.Location = New System.Drawing.Point(556, 612)
        Me.lblName04.Name = "lblName04"
        Me.lblName04.Size = New System.Drawing.Size(532, 40)
        Me.lblName04.TabIndex = 32
        Me.lblName04.Text = "Label1"
        Me.lblName04.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblName03
        '
        Me.lblName03.BackColor = System.Drawing.Color.Black
        Me.lblName03.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblName03.ForeColor = System.Drawing.Color.White
        Me.lblName03.Location = New System.Drawing.Point(556, 568)
        Me.lblName03.Name = "lblName03"
        Me.lblName03.Size = New System.Drawing.Size(532, 40)
        Me.lblName03.TabIndex = 31
        Me.lblName03.Text = "Label1"
        Me.lblName03.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblName02
        '
        Me.lblName02.BackColor = System.Drawing.Color.Black
        Me.lblName02.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblName02.ForeColor = System.Drawing.Color.White
        Me.lblName02.Location = New System.Drawing.Point(556, 524)
        Me.lblName02.Name = "lblName02"
        Me.lblName02.Size = New System.Drawing.Size(532, 40)
        Me.lblName02.TabIndex = 30
        Me.lblName02.Text = "Label1"
        Me.lblName02.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblName01
        '
        Me.lblName01.BackColor = System.Drawing.Color.Black
        Me.lblName01.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblName01.ForeColor = System.Drawing.Color.White
        Me.lblName01.Location = New System.Drawing.Point(556, 480)
        Me.lblName01.Name = "lblName01"
        Me.lblName01.Size = New System.Drawing.Size(532, 40)
        Me.lblName01.TabIndex = 29
        Me.lblName01.Text = "Label1"
        Me.lblName01.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblName10
        '
        Me.lblName10.BackColor = System.Drawing.Color.Black
        Me.lblName10.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblName10.ForeColor = System.Drawing.Color.White
        Me.lblName10.Location = New System.Drawing.Point(556, 876)
        Me.lblName10.Name = "lblName10"
        Me.lblName10.Size = New System.Drawing.Size(532, 40)
        Me.lblName10.TabIndex = 38
        Me.lblName10.Text = "Label3"
        Me.lblName10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblName09
        '
        Me.lblName09.BackColor = System.Drawing.Color.Black
        Me.lblName09.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblName09.ForeColor = System.Drawing.Color.White
        Me.lblName09.Location = New System.Drawing.Point(556, 832)
        Me.lblName09.Name = "lblName09"
        Me.lblName09.Size = New System.Drawing.Size(532, 40)
        Me.lblName09.TabIndex = 37
        Me.lblName09.Text = "Label1"
        Me.lblName09.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblName08
        '
        Me.lblName08.BackColor = System.Drawing.Color.Black
        Me.lblName08.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblName08.ForeColor = System.Drawing.Color.White
        Me.lblName08.Location = New System.Drawing.Point(556, 788)
        Me.lblName08.Name = "lblName08"
        Me.lblName08.Size = New System.Drawing.Size(532, 40)
        Me.lblName08.TabIndex = 36
        Me.lblName08.Text = "Label1"
        Me.lblName08.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblName07
        '
        Me.lblName07.BackColor = System.Drawing.Color.Black
        Me.lblName07.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblName07.ForeColor = System.Drawing.Color.White
        Me.lblName07.Location = New System.Drawing.Point(556, 744)
        Me.lblName07.Name = "lblName07"
        Me.lblName07.Size = New System.Drawing.Size(532, 40)
        Me.lblName07.TabIndex = 35
        Me.lblName07.Text = "Label1"
        Me.lblName07.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblName06
        '
        Me.lblName06.BackColor = System.Drawing.Color.Black
        Me.lblName06.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblName06.ForeColor = System.Drawing.Color.White
        Me.lblName06.Location = New System.Drawing.Point(556, 700)
        Me.lblName06.Name = "lblName06"
        Me.lblName06.Size = New System.Drawing.Size(532, 40)
        Me.lblName06.TabIndex = 34
        Me.lblName06.Text = "Label1"
        Me.lblName06.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblName12
        '
        Me.lblName12.BackColor = System.Drawing.Color.Black
        Me.lblName12.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblName12.ForeColor = System.Drawing.Color.White
        Me.lblName12.Location = New System.Drawing.Point(556, 964)
        Me.lblName12.Name = "lblName12"
        Me.lblName12.Size = New System.Drawing.Size(532, 40)
        Me.lblName12.TabIndex = 40
        Me.lblName12.Text = "Label3"
        Me.lblName12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblName11
        '
        Me.lblName11.BackColor = System.Drawing.Color.Black
        Me.lblName11.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblName11.ForeColor = System.Drawing.Color.White
        Me.lblName11.Location = New System.Drawing.Point(556, 920)
        Me.lblName11.Name = "lblName11"
        Me.lblName11.Size = New System.Drawing.Size(532, 40)
        Me.lblName11.TabIndex = 39
        Me.lblName11.Text = "Label1"
        Me.lblName11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCategory
        '
        Me.lblCategory.BackColor = System.Drawing.Color.GreenYellow
        Me.lblCategory.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCategory.ForeColor = System.Drawing.Color.Black
        Me.lblCategory.Location = New System.Drawing.Point(28, 48)
        Me.lblCategory.Name = "lblCategory"
        Me.lblCategory.Size = New System.Drawing.Size(492, 40)
        Me.lblCategory.TabIndex = 41
        Me.lblCategory.Text = "Men"
        Me.lblCategory.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblSegment
        '
        Me.lblSegment.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblSegment.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSegment.ForeColor = System.Drawing.Color.Black
        Me.lblSegment.Location = New System.Drawing.Point(592, 48)
        Me.lblSegment.Name = "lblSegment"
        Me.lblSegment.Size = New System.Drawing.Size(492, 40)
        Me.lblSegment.TabIndex = 42
        Me.lblSegment.Text = "Free Skating"
        Me.lblSegment.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frmSaver
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(12.0!, 24.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1642, 998)
        Me.Controls.Add(Me.lblSegment)
        Me.Controls.Add(Me.lblCategory)
        Me.Controls.Add(Me.lblName12)
        Me.Controls.Add(Me.lblName11)
        Me.Controls.Add(Me.lblName10)
        Me.Controls.Add(Me.lblName09)
        Me.Controls.Add(Me.lblName08)
        Me.Controls.Add(Me.lblName07)
        Me.Controls.Add(Me.lblName06)
        Me.Controls.Add(Me.lblName05)
        Me.Controls.Add(Me.lblName04)
        Me.Controls.Add(Me.lblName03)
        Me.Controls.Add(Me.lblName02)
        Me.Controls.Add(Me.lblName01)
        Me.Controls.Add(Me.lblName25)
        Me.Controls.Add(Me.lblName24)
        Me.Controls.Add(Me.lblName23)
        Me.Controls.Add(Me.lblName22)
        Me.Controls.Add(Me.lblFunction12)
        Me.Controls.Add(Me.lblFunction11)
        Me.Controls.Add(Me.lblFunction10)
        Me.Controls.Add(Me.lblFunction09)
        Me.Controls.Add(Me.lblFunction08)
        Me.Controls.Add(Me.lblFunction07)
        Me.Controls.Add(Me.lblFunction06)
        Me.Controls.Add(Me.lblFunction05)
        Me.Controls.Add(Me.lblFunction04)
        Me.Controls.Add(Me.lblFunction03)
        Me.Controls.Add(Me.lblFunction02)
        Me.Controls.Add(Me.lblFunction01)
        Me.Controls.Add(Me.lblFunction25)
        Me.Controls.Add(Me.lblFunction24)
        Me.Controls.Add(Me.lblFunction23)
        Me.Controls.Add(Me.lblFunction22)
        Me.Controls.Add(Me.lblName21)
        Me.Controls.Add(Me.lblFunction21)
        Me.Controls.Add(Me.lblName15)
        Me.Controls.Add(Me.lblFunction15)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.lblTitle)
        Me.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Margin = New System.Windows.Forms.Padding(6)
        Me.Name = "frmSaver"
        Me.Opacity = 0.9R
        Me.Text = "frmConfirm"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents lblTitle As Label
    Friend WithEvents btnClose As Button
    Friend WithEvents lblFunction15 As Label
    Friend WithEvents lblName15 As Label
    Friend WithEvents lblFunction21 As Label
    Friend WithEvents lblName21 As Label
    Friend WithEvents lblFunction23 As Label
    Friend WithEvents lblFunction22 As Label
    Friend WithEvents lblFunction25 As Label
    Friend WithEvents lblFunction24 As Label
    Friend WithEvents lblFunction06 As Label
    Friend WithEvents lblFunction05 As Label
    Friend WithEvents lblFunction04 As Label
    Friend WithEvents lblFunction03 As Label
    Friend WithEvents lblFunction02 As Label
    Friend WithEvents lblFunction01 As Label
    Friend WithEvents lblFunction12 As Label
    Friend WithEvents lblFunction11 As Label
    Friend WithEvents lblFunction10 As Label
    Friend WithEvents lblFunction09 As Label
    Friend WithEvents lblFunction08 As Label
    Friend WithEvents lblFunction07 As Label
    Friend WithEvents lblName22 As Label
    Friend WithEvents lblName24 As Label
    Friend WithEvents lblName23 As Label
    Friend WithEvents lblName25 As Label
    Friend WithEvents lblName05 As Label
    Friend WithEvents lblName04 As Label
    Friend WithEvents lblName03 As Label
    Friend WithEvents lblName02 As Label
    Friend WithEvents lblName01 As Label
    Friend WithEvents lblName10 As Label
    Friend WithEvents lblName09 As Label
    Friend WithEvents lblName08 As Label
    Friend WithEvents lblName07 As Label
    Friend WithEvents lblName06 As Label
    Friend WithEvents lblName12 As Label
    Friend WithEvents lblName11 As Label
    Friend WithEvents lblCategory As Label
    Friend WithEvents lblSegment As Label
End Class
