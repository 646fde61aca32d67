Partial Public Class frmGkSablon
    Inherits System.Windows.Forms.Form
#Region " Windows Form Designer generated code "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmGkSablon))
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Line1 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.T1 = New System.Windows.Forms.TextBox
        Me.T2 = New System.Windows.Forms.TextBox
        Me.T3 = New System.Windows.Forms.TextBox
        Me.T4 = New System.Windows.Forms.TextBox
        Me.T5 = New System.Windows.Forms.TextBox
        Me.T6 = New System.Windows.Forms.TextBox
        Me.T7 = New System.Windows.Forms.TextBox
        Me.T8 = New System.Windows.Forms.TextBox
        Me.lblHELP = New System.Windows.Forms.Label
        Me.cmdKraj = New System.Windows.Forms.Button
        Me.T9 = New System.Windows.Forms.TextBox
        Me.T10 = New System.Windows.Forms.TextBox
        Me.T11 = New System.Windows.Forms.TextBox
        Me.T12 = New System.Windows.Forms.TextBox
        Me.T13 = New System.Windows.Forms.TextBox
        Me.T14 = New System.Windows.Forms.TextBox
        Me.T15 = New System.Windows.Forms.TextBox
        Me.T16 = New System.Windows.Forms.TextBox
        Me.T17 = New System.Windows.Forms.TextBox
        Me.T18 = New System.Windows.Forms.TextBox
        Me.T19 = New System.Windows.Forms.TextBox
        Me.T20 = New System.Windows.Forms.TextBox
        Me.T21 = New System.Windows.Forms.TextBox
        Me.T22 = New System.Windows.Forms.TextBox
        Me.T23 = New System.Windows.Forms.TextBox
        Me.T24 = New System.Windows.Forms.TextBox
        Me.T25 = New System.Windows.Forms.TextBox
        Me.T26 = New System.Windows.Forms.TextBox
        Me.T27 = New System.Windows.Forms.TextBox
        Me.T28 = New System.Windows.Forms.TextBox
        Me.T29 = New System.Windows.Forms.TextBox
        Me.T30 = New System.Windows.Forms.TextBox
        Me.T31 = New System.Windows.Forms.TextBox
        Me.T32 = New System.Windows.Forms.TextBox
        Me.T33 = New System.Windows.Forms.TextBox
        Me.T34 = New System.Windows.Forms.TextBox
        Me.T35 = New System.Windows.Forms.TextBox
        Me.T36 = New System.Windows.Forms.TextBox
        Me.T37 = New System.Windows.Forms.TextBox
        Me.T38 = New System.Windows.Forms.TextBox
        Me.T39 = New System.Windows.Forms.TextBox
        Me.T40 = New System.Windows.Forms.TextBox
        Me.T41 = New System.Windows.Forms.TextBox
        Me.T42 = New System.Windows.Forms.TextBox
        Me.T43 = New System.Windows.Forms.TextBox
        Me.T44 = New System.Windows.Forms.TextBox
        Me.T45 = New System.Windows.Forms.TextBox
        Me.T46 = New System.Windows.Forms.TextBox
        Me.T47 = New System.Windows.Forms.TextBox
        Me.T48 = New System.Windows.Forms.TextBox
        Me.T49 = New System.Windows.Forms.TextBox
        Me.T50 = New System.Windows.Forms.TextBox
        Me.T51 = New System.Windows.Forms.TextBox
        Me.T52 = New System.Windows.Forms.TextBox
        Me.T53 = New System.Windows.Forms.TextBox
        Me.T54 = New System.Windows.Forms.TextBox
        Me.T55 = New System.Windows.Forms.TextBox
        Me.T56 = New System.Windows.Forms.TextBox
        Me.T57 = New System.Windows.Forms.TextBox
        Me.T58 = New System.Windows.Forms.TextBox
        Me.T59 = New System.Windows.Forms.TextBox
        Me.T60 = New System.Windows.Forms.TextBox
        Me.T61 = New System.Windows.Forms.TextBox
        Me.T62 = New System.Windows.Forms.TextBox
        Me.cmdStampa = New System.Windows.Forms.Button
        Me.Label11 = New System.Windows.Forms.Label
        Me.T0 = New System.Windows.Forms.TextBox
        Me.T98 = New System.Windows.Forms.TextBox
        Me.T97 = New System.Windows.Forms.TextBox
        Me.T96 = New System.Windows.Forms.TextBox
        Me.T95 = New System.Windows.Forms.TextBox
        Me.T94 = New System.Windows.Forms.TextBox
        Me.T93 = New System.Windows.Forms.TextBox
        Me.T92 = New System.Windows.Forms.TextBox
        Me.T91 = New System.Windows.Forms.TextBox
        Me.T90 = New System.Windows.Forms.TextBox
        Me.T89 = New System.Windows.Forms.TextBox
        Me.T88 = New System.Windows.Forms.TextBox
        Me.T87 = New System.Windows.Forms.TextBox
        Me.T86 = New System.Windows.Forms.TextBox
        Me.T85 = New System.Windows.Forms.TextBox
        Me.T84 = New System.Windows.Forms.TextBox
        Me.T83 = New System.Windows.Forms.TextBox
        Me.T82 = New System.Windows.Forms.TextBox
        Me.T81 = New System.Windows.Forms.TextBox
        Me.T80 = New System.Windows.Forms.TextBox
        Me.T79 = New System.Windows.Forms.TextBox
        Me.T78 = New System.Windows.Forms.TextBox
        Me.T77 = New System.Windows.Forms.TextBox
        Me.T76 = New System.Windows.Forms.TextBox
        Me.T75 = New System.Windows.Forms.TextBox
        Me.T74 = New System.Windows.Forms.TextBox
        Me.T73 = New System.Windows.Forms.TextBox
        Me.T72 = New System.Windows.Forms.TextBox
        Me.T71 = New System.Windows.Forms.TextBox
        Me.T70 = New System.Windows.Forms.TextBox
        Me.T69 = New System.Windows.Forms.TextBox
        Me.T68 = New System.Windows.Forms.TextBox
        Me.T67 = New System.Windows.Forms.TextBox
        Me.T66 = New System.Windows.Forms.TextBox
        Me.T65 = New System.Windows.Forms.TextBox
        Me.T64 = New System.Windows.Forms.TextBox
        Me.T63 = New System.Windows.Forms.TextBox
        Me.cmdUpisi = New System.Windows.Forms.Button
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(300, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(20, 13)
        Me.Label1.TabIndex = 150
        Me.Label1.Text = "Vp"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(502, 15)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(76, 13)
        Me.Label2.TabIndex = 160
        Me.Label2.Text = "Osnovni konto"
        '
        'Line1
        '
        Me.Line1.BackColor = System.Drawing.Color.Blue
        Me.Line1.Location = New System.Drawing.Point(-5, 45)
        Me.Line1.Name = "Line1"
        Me.Line1.Size = New System.Drawing.Size(810, 1)
        Me.Line1.TabIndex = 117
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(27, 96)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(34, 13)
        Me.Label3.TabIndex = 118
        Me.Label3.Text = "Naziv"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(360, 94)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(19, 16)
        Me.Label4.TabIndex = 119
        Me.Label4.Text = "+-"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(494, 73)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(45, 13)
        Me.Label5.TabIndex = 120
        Me.Label5.Text = "KONTO"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(434, 99)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(41, 13)
        Me.Label6.TabIndex = 121
        Me.Label6.Text = "Duguje"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(557, 99)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(51, 13)
        Me.Label7.TabIndex = 122
        Me.Label7.Text = "Potrazuje"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(640, 51)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(111, 26)
        Me.Label8.TabIndex = 123
        Me.Label8.Text = "PKonto  = DA" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Pridruzen Konto  = SA"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(666, 99)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(44, 13)
        Me.Label9.TabIndex = 124
        Me.Label9.Text = "Objekat"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(739, 99)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(47, 13)
        Me.Label10.TabIndex = 125
        Me.Label10.Text = "Analitika"
        '
        'T1
        '
        Me.T1.BackColor = System.Drawing.Color.White
        Me.T1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T1.Location = New System.Drawing.Point(345, 12)
        Me.T1.Name = "T1"
        Me.T1.Size = New System.Drawing.Size(34, 20)
        Me.T1.TabIndex = 1
        '
        'T2
        '
        Me.T2.BackColor = System.Drawing.Color.White
        Me.T2.Enabled = False
        Me.T2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T2.Location = New System.Drawing.Point(605, 12)
        Me.T2.MaxLength = 6
        Me.T2.Name = "T2"
        Me.T2.Size = New System.Drawing.Size(53, 20)
        Me.T2.TabIndex = 2
        '
        'T3
        '
        Me.T3.BackColor = System.Drawing.Color.White
        Me.T3.Enabled = False
        Me.T3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T3.Location = New System.Drawing.Point(25, 122)
        Me.T3.MaxLength = 50
        Me.T3.Name = "T3"
        Me.T3.Size = New System.Drawing.Size(308, 20)
        Me.T3.TabIndex = 3
        '
        'T4
        '
        Me.T4.BackColor = System.Drawing.Color.White
        Me.T4.Enabled = False
        Me.T4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T4.Location = New System.Drawing.Point(356, 122)
        Me.T4.MaxLength = 1
        Me.T4.Name = "T4"
        Me.T4.Size = New System.Drawing.Size(23, 20)
        Me.T4.TabIndex = 4
        '
        'T5
        '
        Me.T5.BackColor = System.Drawing.Color.White
        Me.T5.Enabled = False
        Me.T5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T5.Location = New System.Drawing.Point(403, 122)
        Me.T5.MaxLength = 10
        Me.T5.Name = "T5"
        Me.T5.Size = New System.Drawing.Size(102, 20)
        Me.T5.TabIndex = 5
        '
        'T6
        '
        Me.T6.BackColor = System.Drawing.Color.White
        Me.T6.Enabled = False
        Me.T6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T6.Location = New System.Drawing.Point(533, 122)
        Me.T6.MaxLength = 10
        Me.T6.Name = "T6"
        Me.T6.Size = New System.Drawing.Size(102, 20)
        Me.T6.TabIndex = 6
        '
        'T7
        '
        Me.T7.BackColor = System.Drawing.Color.White
        Me.T7.Enabled = False
        Me.T7.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T7.Location = New System.Drawing.Point(665, 122)
        Me.T7.MaxLength = 4
        Me.T7.Name = "T7"
        Me.T7.Size = New System.Drawing.Size(45, 20)
        Me.T7.TabIndex = 7
        '
        'T8
        '
        Me.T8.BackColor = System.Drawing.Color.White
        Me.T8.Enabled = False
        Me.T8.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T8.Location = New System.Drawing.Point(741, 122)
        Me.T8.MaxLength = 4
        Me.T8.Name = "T8"
        Me.T8.Size = New System.Drawing.Size(45, 20)
        Me.T8.TabIndex = 8
        '
        'lblHELP
        '
        Me.lblHELP.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblHELP.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblHELP.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHELP.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblHELP.Location = New System.Drawing.Point(27, 640)
        Me.lblHELP.Name = "lblHELP"
        Me.lblHELP.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblHELP.Size = New System.Drawing.Size(761, 25)
        Me.lblHELP.TabIndex = 449
        Me.lblHELP.Text = "ENTER=napred  ESC=nazad  F2=nalazenje   F8=Nov  F12=kraj rada  "
        Me.lblHELP.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmdKraj
        '
        Me.cmdKraj.BackColor = System.Drawing.SystemColors.Control
        Me.cmdKraj.BackgroundImage = My.Resources.Resources.Bitmap5
        Me.cmdKraj.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmdKraj.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdKraj.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdKraj.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdKraj.Location = New System.Drawing.Point(710, 670)
        Me.cmdKraj.Name = "cmdKraj"
        Me.cmdKraj.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdKraj.Size = New System.Drawing.Size(73, 36)
        Me.cmdKraj.TabIndex = 448
        Me.cmdKraj.TabStop = False
        Me.cmdKraj.UseVisualStyleBackColor = False
        '
        'T9
        '
        Me.T9.BackColor = System.Drawing.Color.White
        Me.T9.Enabled = False
        Me.T9.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T9.Location = New System.Drawing.Point(25, 148)
        Me.T9.MaxLength = 50
        Me.T9.Name = "T9"
        Me.T9.Size = New System.Drawing.Size(308, 20)
        Me.T9.TabIndex = 9
        '
        'T10
        '
        Me.T10.BackColor = System.Drawing.Color.White
        Me.T10.Enabled = False
        Me.T10.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T10.Location = New System.Drawing.Point(356, 148)
        Me.T10.MaxLength = 1
        Me.T10.Name = "T10"
        Me.T10.Size = New System.Drawing.Size(23, 20)
        Me.T10.TabIndex = 10
        '
        'T11
        '
        Me.T11.BackColor = System.Drawing.Color.White
        Me.T11.Enabled = False
        Me.T11.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T11.Location = New System.Drawing.Point(403, 148)
        Me.T11.MaxLength = 10
        Me.T11.Name = "T11"
        Me.T11.Size = New System.Drawing.Size(102, 20)
        Me.T11.TabIndex = 11
        '
        'T12
        '
        Me.T12.BackColor = System.Drawing.Color.White
        Me.T12.Enabled = False
        Me.T12.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T12.Location = New System.Drawing.Point(533, 148)
        Me.T12.MaxLength = 10
        Me.T12.Name = "T12"
        Me.T12.Size = New System.Drawing.Size(102, 20)
        Me.T12.TabIndex = 12
        '
        'T13
        '
        Me.T13.BackColor = System.Drawing.Color.White
        Me.T13.Enabled = False
        Me.T13.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T13.Location = New System.Drawing.Point(664, 148)
        Me.T13.MaxLength = 4
        Me.T13.Name = "T13"
        Me.T13.Size = New System.Drawing.Size(46, 20)
        Me.T13.TabIndex = 13
        '
        'T14
        '
        Me.T14.BackColor = System.Drawing.Color.White
        Me.T14.Enabled = False
        Me.T14.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T14.Location = New System.Drawing.Point(741, 148)
        Me.T14.MaxLength = 4
        Me.T14.Name = "T14"
        Me.T14.Size = New System.Drawing.Size(45, 20)
        Me.T14.TabIndex = 14
        '
        'T15
        '
        Me.T15.BackColor = System.Drawing.Color.White
        Me.T15.Enabled = False
        Me.T15.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T15.Location = New System.Drawing.Point(25, 174)
        Me.T15.MaxLength = 50
        Me.T15.Name = "T15"
        Me.T15.Size = New System.Drawing.Size(308, 20)
        Me.T15.TabIndex = 15
        '
        'T16
        '
        Me.T16.BackColor = System.Drawing.Color.White
        Me.T16.Enabled = False
        Me.T16.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T16.Location = New System.Drawing.Point(356, 174)
        Me.T16.MaxLength = 1
        Me.T16.Name = "T16"
        Me.T16.Size = New System.Drawing.Size(23, 20)
        Me.T16.TabIndex = 16
        '
        'T17
        '
        Me.T17.BackColor = System.Drawing.Color.White
        Me.T17.Enabled = False
        Me.T17.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T17.Location = New System.Drawing.Point(403, 174)
        Me.T17.MaxLength = 10
        Me.T17.Name = "T17"
        Me.T17.Size = New System.Drawing.Size(102, 20)
        Me.T17.TabIndex = 17
        '
        'T18
        '
        Me.T18.BackColor = System.Drawing.Color.White
        Me.T18.Enabled = False
        Me.T18.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T18.Location = New System.Drawing.Point(533, 174)
        Me.T18.MaxLength = 10
        Me.T18.Name = "T18"
        Me.T18.Size = New System.Drawing.Size(102, 20)
        Me.T18.TabIndex = 18
        '
        'T19
        '
        Me.T19.BackColor = System.Drawing.Color.White
        Me.T19.Enabled = False
        Me.T19.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T19.Location = New System.Drawing.Point(664, 174)
        Me.T19.MaxLength = 4
        Me.T19.Name = "T19"
        Me.T19.Size = New System.Drawing.Size(46, 20)
        Me.T19.TabIndex = 19
        '
        'T20
        '
        Me.T20.BackColor = System.Drawing.Color.White
        Me.T20.Enabled = False
        Me.T20.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T20.Location = New System.Drawing.Point(741, 174)
        Me.T20.MaxLength = 4
        Me.T20.Name = "T20"
        Me.T20.Size = New System.Drawing.Size(45, 20)
        Me.T20.TabIndex = 20
        '
        'T21
        '
        Me.T21.BackColor = System.Drawing.Color.White
        Me.T21.Enabled = False
        Me.T21.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T21.Location = New System.Drawing.Point(25, 200)
        Me.T21.MaxLength = 50
        Me.T21.Name = "T21"
        Me.T21.Size = New System.Drawing.Size(308, 20)
        Me.T21.TabIndex = 21
        '
        'T22
        '
        Me.T22.BackColor = System.Drawing.Color.White
        Me.T22.Enabled = False
        Me.T22.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T22.Location = New System.Drawing.Point(356, 200)
        Me.T22.MaxLength = 1
        Me.T22.Name = "T22"
        Me.T22.Size = New System.Drawing.Size(23, 20)
        Me.T22.TabIndex = 22
        '
        'T23
        '
        Me.T23.BackColor = System.Drawing.Color.White
        Me.T23.Enabled = False
        Me.T23.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T23.Location = New System.Drawing.Point(403, 200)
        Me.T23.MaxLength = 10
        Me.T23.Name = "T23"
        Me.T23.Size = New System.Drawing.Size(102, 20)
        Me.T23.TabIndex = 23
        '
        'T24
        '
        Me.T24.BackColor = System.Drawing.Color.White
        Me.T24.Enabled = False
        Me.T24.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T24.Location = New System.Drawing.Point(533, 200)
        Me.T24.MaxLength = 10
        Me.T24.Name = "T24"
        Me.T24.Size = New System.Drawing.Size(102, 20)
        Me.T24.TabIndex = 24
        '
        'T25
        '
        Me.T25.BackColor = System.Drawing.Color.White
        Me.T25.Enabled = False
        Me.T25.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T25.Location = New System.Drawing.Point(664, 200)
        Me.T25.MaxLength = 4
        Me.T25.Name = "T25"
        Me.T25.Size = New System.Drawing.Size(46, 20)
        Me.T25.TabIndex = 25
        '
        'T26
        '
        Me.T26.BackColor = System.Drawing.Color.White
        Me.T26.Enabled = False
        Me.T26.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T26.Location = New System.Drawing.Point(741, 200)
        Me.T26.MaxLength = 4
        Me.T26.Name = "T26"
        Me.T26.Size = New System.Drawing.Size(45, 20)
        Me.T26.TabIndex = 26
        '
        'T27
        '
        Me.T27.BackColor = System.Drawing.Color.White
        Me.T27.Enabled = False
        Me.T27.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T27.Location = New System.Drawing.Point(25, 226)
        Me.T27.MaxLength = 50
        Me.T27.Name = "T27"
        Me.T27.Size = New System.Drawing.Size(308, 20)
        Me.T27.TabIndex = 27
        '
        'T28
        '
        Me.T28.BackColor = System.Drawing.Color.White
        Me.T28.Enabled = False
        Me.T28.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T28.Location = New System.Drawing.Point(356, 226)
        Me.T28.MaxLength = 1
        Me.T28.Name = "T28"
        Me.T28.Size = New System.Drawing.Size(23, 20)
        Me.T28.TabIndex = 28
        '
        'T29
        '
        Me.T29.BackColor = System.Drawing.Color.White
        Me.T29.Enabled = False
        Me.T29.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T29.Location = New System.Drawing.Point(403, 226)
        Me.T29.MaxLength = 10
        Me.T29.Name = "T29"
        Me.T29.Size = New System.Drawing.Size(102, 20)
        Me.T29.TabIndex = 29
        '
        'T30
        '
        Me.T30.BackColor = System.Drawing.Color.White
        Me.T30.Enabled = False
        Me.T30.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T30.Location = New System.Drawing.Point(533, 226)
        Me.T30.MaxLength = 10
        Me.T30.Name = "T30"
        Me.T30.Size = New System.Drawing.Size(102, 20)
        Me.T30.TabIndex = 30
        '
        'T31
        '
        Me.T31.BackColor = System.Drawing.Color.White
        Me.T31.Enabled = False
        Me.T31.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T31.Location = New System.Drawing.Point(664, 226)
        Me.T31.MaxLength = 4
        Me.T31.Name = "T31"
        Me.T31.Size = New System.Drawing.Size(46, 20)
        Me.T31.TabIndex = 31
        '
        'T32
        '
        Me.T32.BackColor = System.Drawing.Color.White
        Me.T32.Enabled = False
        Me.T32.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T32.Location = New System.Drawing.Point(741, 226)
        Me.T32.MaxLength = 4
        Me.T32.Name = "T32"
        Me.T32.Size = New System.Drawing.Size(45, 20)
        Me.T32.TabIndex = 32
        '
        'T33
        '
        Me.T33.BackColor = System.Drawing.Color.White
        Me.T33.Enabled = False
        Me.T33.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T33.Location = New System.Drawing.Point(25, 252)
        Me.T33.MaxLength = 50
        Me.T33.Name = "T33"
        Me.T33.Size = New System.Drawing.Size(308, 20)
        Me.T33.TabIndex = 33
        '
        'T34
        '
        Me.T34.BackColor = System.Drawing.Color.White
        Me.T34.Enabled = False
        Me.T34.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T34.Location = New System.Drawing.Point(356, 252)
        Me.T34.MaxLength = 1
        Me.T34.Name = "T34"
        Me.T34.Size = New System.Drawing.Size(23, 20)
        Me.T34.TabIndex = 34
        '
        'T35
        '
        Me.T35.BackColor = System.Drawing.Color.White
        Me.T35.Enabled = False
        Me.T35.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T35.Location = New System.Drawing.Point(403, 252)
        Me.T35.MaxLength = 10
        Me.T35.Name = "T35"
        Me.T35.Size = New System.Drawing.Size(102, 20)
        Me.T35.TabIndex = 35
        '
        'T36
        '
        Me.T36.BackColor = System.Drawing.Color.White
        Me.T36.Enabled = False
        Me.T36.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T36.Location = New System.Drawing.Point(533, 252)
        Me.T36.MaxLength = 10
        Me.T36.Name = "T36"
        Me.T36.Size = New System.Drawing.Size(102, 20)
        Me.T36.TabIndex = 36
        '
        'T37
        '
        Me.T37.BackColor = System.Drawing.Color.White
        Me.T37.Enabled = False
        Me.T37.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T37.Location = New System.Drawing.Point(664, 252)
        Me.T37.MaxLength = 4
        Me.T37.Name = "T37"
        Me.T37.Size = New System.Drawing.Size(46, 20)
        Me.T37.TabIndex = 37
        '
        'T38
        '
        Me.T38.BackColor = System.Drawing.Color.White
        Me.T38.Enabled = False
        Me.T38.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T38.Location = New System.Drawing.Point(741, 252)
        Me.T38.MaxLength = 4
        Me.T38.Name = "T38"
        Me.T38.Size = New System.Drawing.Size(45, 20)
        Me.T38.TabIndex = 38
        '
        'T39
        '
        Me.T39.BackColor = System.Drawing.Color.White
        Me.T39.Enabled = False
        Me.T39.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T39.Location = New System.Drawing.Point(25, 278)
        Me.T39.MaxLength = 50
        Me.T39.Name = "T39"
        Me.T39.Size = New System.Drawing.Size(308, 20)
        Me.T39.TabIndex = 39
        '
        'T40
        '
        Me.T40.BackColor = System.Drawing.Color.White
        Me.T40.Enabled = False
        Me.T40.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T40.Location = New System.Drawing.Point(356, 278)
        Me.T40.MaxLength = 1
        Me.T40.Name = "T40"
        Me.T40.Size = New System.Drawing.Size(23, 20)
        Me.T40.TabIndex = 40
        '
        'T41
        '
        Me.T41.BackColor = System.Drawing.Color.White
        Me.T41.Enabled = False
        Me.T41.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T41.Location = New System.Drawing.Point(403, 278)
        Me.T41.MaxLength = 10
        Me.T41.Name = "T41"
        Me.T41.Size = New System.Drawing.Size(102, 20)
        Me.T41.TabIndex = 41
        '
        'T42
        '
        Me.T42.BackColor = System.Drawing.Color.White
        Me.T42.Enabled = False
        Me.T42.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T42.Location = New System.Drawing.Point(533, 278)
        Me.T42.MaxLength = 10
        Me.T42.Name = "T42"
        Me.T42.Size = New System.Drawing.Size(102, 20)
        Me.T42.TabIndex = 42
        '
        'T43
        '
        Me.T43.BackColor = System.Drawing.Color.White
        Me.T43.Enabled = False
        Me.T43.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T43.Location = New System.Drawing.Point(664, 278)
        Me.T43.MaxLength = 4
        Me.T43.Name = "T43"
        Me.T43.Size = New System.Drawing.Size(46, 20)
        Me.T43.TabIndex = 43
        '
        'T44
        '
        Me.T44.BackColor = System.Drawing.Color.White
        Me.T44.Enabled = False
        Me.T44.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T44.Location = New System.Drawing.Point(741, 278)
        Me.T44.MaxLength = 4
        Me.T44.Name = "T44"
        Me.T44.Size = New System.Drawing.Size(45, 20)
        Me.T44.TabIndex = 44
        '
        'T45
        '
        Me.T45.BackColor = System.Drawing.Color.White
        Me.T45.Enabled = False
        Me.T45.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T45.Location = New System.Drawing.Point(25, 304)
        Me.T45.MaxLength = 50
        Me.T45.Name = "T45"
        Me.T45.Size = New System.Drawing.Size(308, 20)
        Me.T45.TabIndex = 45
        '
        'T46
        '
        Me.T46.BackColor = System.Drawing.Color.White
        Me.T46.Enabled = False
        Me.T46.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T46.Location = New System.Drawing.Point(356, 304)
        Me.T46.MaxLength = 1
        Me.T46.Name = "T46"
        Me.T46.Size = New System.Drawing.Size(23, 20)
        Me.T46.TabIndex = 46
        '
        'T47
        '
        Me.T47.BackColor = System.Drawing.Color.White
        Me.T47.Enabled = False
        Me.T47.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T47.Location = New System.Drawing.Point(403, 304)
        Me.T47.MaxLength = 10
        Me.T47.Name = "T47"
        Me.T47.Size = New System.Drawing.Size(102, 20)
        Me.T47.TabIndex = 47
        '
        'T48
        '
        Me.T48.BackColor = System.Drawing.Color.White
        Me.T48.Enabled = False
        Me.T48.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T48.Location = New System.Drawing.Point(533, 304)
        Me.T48.MaxLength = 10
        Me.T48.Name = "T48"
        Me.T48.Size = New System.Drawing.Size(102, 20)
        Me.T48.TabIndex = 48
        '
        'T49
        '
        Me.T49.BackColor = System.Drawing.Color.White
        Me.T49.Enabled = False
        Me.T49.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T49.Location = New System.Drawing.Point(664, 304)
        Me.T49.MaxLength = 4
        Me.T49.Name = "T49"
        Me.T49.Size = New System.Drawing.Size(46, 20)
        Me.T49.TabIndex = 49
        '
        'T50
        '
        Me.T50.BackColor = System.Drawing.Color.White
        Me.T50.Enabled = False
        Me.T50.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T50.Location = New System.Drawing.Point(741, 304)
        Me.T50.MaxLength = 4
        Me.T50.Name = "T50"
        Me.T50.Size = New System.Drawing.Size(45, 20)
        Me.T50.TabIndex = 50
        '
        'T51
        '
        Me.T51.BackColor = System.Drawing.Color.White
        Me.T51.Enabled = False
        Me.T51.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T51.Location = New System.Drawing.Point(25, 330)
        Me.T51.MaxLength = 50
        Me.T51.Name = "T51"
        Me.T51.Size = New System.Drawing.Size(308, 20)
        Me.T51.TabIndex = 51
        '
        'T52
        '
        Me.T52.BackColor = System.Drawing.Color.White
        Me.T52.Enabled = False
        Me.T52.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T52.Location = New System.Drawing.Point(356, 330)
        Me.T52.MaxLength = 1
        Me.T52.Name = "T52"
        Me.T52.Size = New System.Drawing.Size(23, 20)
        Me.T52.TabIndex = 52
        '
        'T53
        '
        Me.T53.BackColor = System.Drawing.Color.White
        Me.T53.Enabled = False
        Me.T53.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T53.Location = New System.Drawing.Point(405, 330)
        Me.T53.MaxLength = 10
        Me.T53.Name = "T53"
        Me.T53.Size = New System.Drawing.Size(100, 20)
        Me.T53.TabIndex = 53
        '
        'T54
        '
        Me.T54.BackColor = System.Drawing.Color.White
        Me.T54.Enabled = False
        Me.T54.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T54.Location = New System.Drawing.Point(533, 330)
        Me.T54.MaxLength = 10
        Me.T54.Name = "T54"
        Me.T54.Size = New System.Drawing.Size(102, 20)
        Me.T54.TabIndex = 54
        '
        'T55
        '
        Me.T55.BackColor = System.Drawing.Color.White
        Me.T55.Enabled = False
        Me.T55.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T55.Location = New System.Drawing.Point(665, 330)
        Me.T55.MaxLength = 4
        Me.T55.Name = "T55"
        Me.T55.Size = New System.Drawing.Size(45, 20)
        Me.T55.TabIndex = 55
        '
        'T56
        '
        Me.T56.BackColor = System.Drawing.Color.White
        Me.T56.Enabled = False
        Me.T56.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T56.Location = New System.Drawing.Point(741, 330)
        Me.T56.MaxLength = 4
        Me.T56.Name = "T56"
        Me.T56.Size = New System.Drawing.Size(45, 20)
        Me.T56.TabIndex = 56
        '
        'T57
        '
        Me.T57.BackColor = System.Drawing.Color.White
        Me.T57.Enabled = False
        Me.T57.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T57.Location = New System.Drawing.Point(25, 356)
        Me.T57.MaxLength = 50
        Me.T57.Name = "T57"
        Me.T57.Size = New System.Drawing.Size(308, 20)
        Me.T57.TabIndex = 57
        '
        'T58
        '
        Me.T58.BackColor = System.Drawing.Color.White
        Me.T58.Enabled = False
        Me.T58.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T58.Location = New System.Drawing.Point(356, 356)
        Me.T58.MaxLength = 1
        Me.T58.Name = "T58"
        Me.T58.Size = New System.Drawing.Size(23, 20)
        Me.T58.TabIndex = 58
        '
        'T59
        '
        Me.T59.BackColor = System.Drawing.Color.White
        Me.T59.Enabled = False
        Me.T59.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T59.Location = New System.Drawing.Point(405, 356)
        Me.T59.MaxLength = 10
        Me.T59.Name = "T59"
        Me.T59.Size = New System.Drawing.Size(100, 20)
        Me.T59.TabIndex = 59
        '
        'T60
        '
        Me.T60.BackColor = System.Drawing.Color.White
        Me.T60.Enabled = False
        Me.T60.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T60.Location = New System.Drawing.Point(533, 356)
        Me.T60.MaxLength = 10
        Me.T60.Name = "T60"
        Me.T60.Size = New System.Drawing.Size(102, 20)
        Me.T60.TabIndex = 60
        '
        'T61
        '
        Me.T61.BackColor = System.Drawing.Color.White
        Me.T61.Enabled = False
        Me.T61.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T61.Location = New System.Drawing.Point(664, 356)
        Me.T61.MaxLength = 4
        Me.T61.Name = "T61"
        Me.T61.Size = New System.Drawing.Size(46, 20)
        Me.T61.TabIndex = 61
        '
        'T62
        '
        Me.T62.BackColor = System.Drawing.Color.White
        Me.T62.Enabled = False
        Me.T62.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T62.Location = New System.Drawing.Point(741, 356)
        Me.T62.MaxLength = 4
        Me.T62.Name = "T62"
        Me.T62.Size = New System.Drawing.Size(45, 20)
        Me.T62.TabIndex = 62
        '
        'cmdStampa
        '
        Me.cmdStampa.BackColor = System.Drawing.SystemColors.Control
        Me.cmdStampa.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdStampa.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdStampa.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdStampa.Location = New System.Drawing.Point(628, 670)
        Me.cmdStampa.Name = "cmdStampa"
        Me.cmdStampa.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdStampa.Size = New System.Drawing.Size(76, 36)
        Me.cmdStampa.TabIndex = 450
        Me.cmdStampa.Text = "Stampa"
        Me.cmdStampa.UseVisualStyleBackColor = False
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(27, 15)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(128, 13)
        Me.Label11.TabIndex = 451
        Me.Label11.Text = "Avansna stavka :  1 = Da"
        '
        'T0
        '
        Me.T0.BackColor = System.Drawing.Color.White
        Me.T0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T0.Location = New System.Drawing.Point(164, 13)
        Me.T0.Name = "T0"
        Me.T0.Size = New System.Drawing.Size(34, 20)
        Me.T0.TabIndex = 0
        '
        'T98
        '
        Me.T98.BackColor = System.Drawing.Color.White
        Me.T98.Enabled = False
        Me.T98.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T98.Location = New System.Drawing.Point(741, 515)
        Me.T98.MaxLength = 4
        Me.T98.Name = "T98"
        Me.T98.Size = New System.Drawing.Size(45, 20)
        Me.T98.TabIndex = 98
        '
        'T97
        '
        Me.T97.BackColor = System.Drawing.Color.White
        Me.T97.Enabled = False
        Me.T97.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T97.Location = New System.Drawing.Point(664, 515)
        Me.T97.MaxLength = 4
        Me.T97.Name = "T97"
        Me.T97.Size = New System.Drawing.Size(46, 20)
        Me.T97.TabIndex = 97
        '
        'T96
        '
        Me.T96.BackColor = System.Drawing.Color.White
        Me.T96.Enabled = False
        Me.T96.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T96.Location = New System.Drawing.Point(533, 515)
        Me.T96.MaxLength = 10
        Me.T96.Name = "T96"
        Me.T96.Size = New System.Drawing.Size(102, 20)
        Me.T96.TabIndex = 96
        '
        'T95
        '
        Me.T95.BackColor = System.Drawing.Color.White
        Me.T95.Enabled = False
        Me.T95.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T95.Location = New System.Drawing.Point(403, 515)
        Me.T95.MaxLength = 10
        Me.T95.Name = "T95"
        Me.T95.Size = New System.Drawing.Size(102, 20)
        Me.T95.TabIndex = 95
        '
        'T94
        '
        Me.T94.BackColor = System.Drawing.Color.White
        Me.T94.Enabled = False
        Me.T94.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T94.Location = New System.Drawing.Point(356, 515)
        Me.T94.MaxLength = 1
        Me.T94.Name = "T94"
        Me.T94.Size = New System.Drawing.Size(23, 20)
        Me.T94.TabIndex = 94
        '
        'T93
        '
        Me.T93.BackColor = System.Drawing.Color.White
        Me.T93.Enabled = False
        Me.T93.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T93.Location = New System.Drawing.Point(25, 515)
        Me.T93.MaxLength = 50
        Me.T93.Name = "T93"
        Me.T93.Size = New System.Drawing.Size(308, 20)
        Me.T93.TabIndex = 93
        '
        'T92
        '
        Me.T92.BackColor = System.Drawing.Color.White
        Me.T92.Enabled = False
        Me.T92.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T92.Location = New System.Drawing.Point(741, 489)
        Me.T92.MaxLength = 4
        Me.T92.Name = "T92"
        Me.T92.Size = New System.Drawing.Size(45, 20)
        Me.T92.TabIndex = 92
        '
        'T91
        '
        Me.T91.BackColor = System.Drawing.Color.White
        Me.T91.Enabled = False
        Me.T91.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T91.Location = New System.Drawing.Point(664, 489)
        Me.T91.MaxLength = 4
        Me.T91.Name = "T91"
        Me.T91.Size = New System.Drawing.Size(46, 20)
        Me.T91.TabIndex = 91
        '
        'T90
        '
        Me.T90.BackColor = System.Drawing.Color.White
        Me.T90.Enabled = False
        Me.T90.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T90.Location = New System.Drawing.Point(533, 489)
        Me.T90.MaxLength = 10
        Me.T90.Name = "T90"
        Me.T90.Size = New System.Drawing.Size(102, 20)
        Me.T90.TabIndex = 90
        '
        'T89
        '
        Me.T89.BackColor = System.Drawing.Color.White
        Me.T89.Enabled = False
        Me.T89.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T89.Location = New System.Drawing.Point(403, 489)
        Me.T89.MaxLength = 10
        Me.T89.Name = "T89"
        Me.T89.Size = New System.Drawing.Size(102, 20)
        Me.T89.TabIndex = 89
        '
        'T88
        '
        Me.T88.BackColor = System.Drawing.Color.White
        Me.T88.Enabled = False
        Me.T88.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T88.Location = New System.Drawing.Point(356, 489)
        Me.T88.MaxLength = 1
        Me.T88.Name = "T88"
        Me.T88.Size = New System.Drawing.Size(23, 20)
        Me.T88.TabIndex = 88
        '
        'T87
        '
        Me.T87.BackColor = System.Drawing.Color.White
        Me.T87.Enabled = False
        Me.T87.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T87.Location = New System.Drawing.Point(25, 489)
        Me.T87.MaxLength = 50
        Me.T87.Name = "T87"
        Me.T87.Size = New System.Drawing.Size(308, 20)
        Me.T87.TabIndex = 87
        '
        'T86
        '
        Me.T86.BackColor = System.Drawing.Color.White
        Me.T86.Enabled = False
        Me.T86.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T86.Location = New System.Drawing.Point(741, 463)
        Me.T86.MaxLength = 4
        Me.T86.Name = "T86"
        Me.T86.Size = New System.Drawing.Size(45, 20)
        Me.T86.TabIndex = 86
        '
        'T85
        '
        Me.T85.BackColor = System.Drawing.Color.White
        Me.T85.Enabled = False
        Me.T85.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T85.Location = New System.Drawing.Point(664, 463)
        Me.T85.MaxLength = 4
        Me.T85.Name = "T85"
        Me.T85.Size = New System.Drawing.Size(46, 20)
        Me.T85.TabIndex = 85
        '
        'T84
        '
        Me.T84.BackColor = System.Drawing.Color.White
        Me.T84.Enabled = False
        Me.T84.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T84.Location = New System.Drawing.Point(533, 463)
        Me.T84.MaxLength = 10
        Me.T84.Name = "T84"
        Me.T84.Size = New System.Drawing.Size(102, 20)
        Me.T84.TabIndex = 84
        '
        'T83
        '
        Me.T83.BackColor = System.Drawing.Color.White
        Me.T83.Enabled = False
        Me.T83.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T83.Location = New System.Drawing.Point(403, 463)
        Me.T83.MaxLength = 10
        Me.T83.Name = "T83"
        Me.T83.Size = New System.Drawing.Size(102, 20)
        Me.T83.TabIndex = 83
        '
        'T82
        '
        Me.T82.BackColor = System.Drawing.Color.White
        Me.T82.Enabled = False
        Me.T82.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T82.Location = New System.Drawing.Point(356, 463)
        Me.T82.MaxLength = 1
        Me.T82.Name = "T82"
        Me.T82.Size = New System.Drawing.Size(23, 20)
        Me.T82.TabIndex = 82
        '
        'T81
        '
        Me.T81.BackColor = System.Drawing.Color.White
        Me.T81.Enabled = False
        Me.T81.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T81.Location = New System.Drawing.Point(25, 463)
        Me.T81.MaxLength = 50
        Me.T81.Name = "T81"
        Me.T81.Size = New System.Drawing.Size(308, 20)
        Me.T81.TabIndex = 81
        '
        'T80
        '
        Me.T80.BackColor = System.Drawing.Color.White
        Me.T80.Enabled = False
        Me.T80.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T80.Location = New System.Drawing.Point(741, 437)
        Me.T80.MaxLength = 4
        Me.T80.Name = "T80"
        Me.T80.Size = New System.Drawing.Size(45, 20)
        Me.T80.TabIndex = 80
        '
        'T79
        '
        Me.T79.BackColor = System.Drawing.Color.White
        Me.T79.Enabled = False
        Me.T79.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T79.Location = New System.Drawing.Point(664, 437)
        Me.T79.MaxLength = 4
        Me.T79.Name = "T79"
        Me.T79.Size = New System.Drawing.Size(46, 20)
        Me.T79.TabIndex = 79
        '
        'T78
        '
        Me.T78.BackColor = System.Drawing.Color.White
        Me.T78.Enabled = False
        Me.T78.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T78.Location = New System.Drawing.Point(533, 437)
        Me.T78.MaxLength = 10
        Me.T78.Name = "T78"
        Me.T78.Size = New System.Drawing.Size(102, 20)
        Me.T78.TabIndex = 78
        '
        'T77
        '
        Me.T77.BackColor = System.Drawing.Color.White
        Me.T77.Enabled = False
        Me.T77.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T77.Location = New System.Drawing.Point(403, 437)
        Me.T77.MaxLength = 10
        Me.T77.Name = "T77"
        Me.T77.Size = New System.Drawing.Size(102, 20)
        Me.T77.TabIndex = 77
        '
        'T76
        '
        Me.T76.BackColor = System.Drawing.Color.White
        Me.T76.Enabled = False
        Me.T76.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T76.Location = New System.Drawing.Point(356, 437)
        Me.T76.MaxLength = 1
        Me.T76.Name = "T76"
        Me.T76.Size = New System.Drawing.Size(23, 20)
        Me.T76.TabIndex = 76
        '
        'T75
        '
        Me.T75.BackColor = System.Drawing.Color.White
        Me.T75.Enabled = False
        Me.T75.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T75.Location = New System.Drawing.Point(25, 437)
        Me.T75.MaxLength = 50
        Me.T75.Name = "T75"
        Me.T75.Size = New System.Drawing.Size(308, 20)
        Me.T75.TabIndex = 75
        '
        'T74
        '
        Me.T74.BackColor = System.Drawing.Color.White
        Me.T74.Enabled = False
        Me.T74.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T74.Location = New System.Drawing.Point(741, 411)
        Me.T74.MaxLength = 4
        Me.T74.Name = "T74"
        Me.T74.Size = New System.Drawing.Size(45, 20)
        Me.T74.TabIndex = 74
        '
        'T73
        '
        Me.T73.BackColor = System.Drawing.Color.White
        Me.T73.Enabled = False
        Me.T73.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T73.Location = New System.Drawing.Point(664, 411)
        Me.T73.MaxLength = 4
        Me.T73.Name = "T73"
        Me.T73.Size = New System.Drawing.Size(46, 20)
        Me.T73.TabIndex = 73
        '
        'T72
        '
        Me.T72.BackColor = System.Drawing.Color.White
        Me.T72.Enabled = False
        Me.T72.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T72.Location = New System.Drawing.Point(533, 411)
        Me.T72.MaxLength = 10
        Me.T72.Name = "T72"
        Me.T72.Size = New System.Drawing.Size(102, 20)
        Me.T72.TabIndex = 72
        '
        'T71
        '
        Me.T71.BackColor = System.Drawing.Color.White
        Me.T71.Enabled = False
        Me.T71.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T71.Location = New System.Drawing.Point(403, 411)
        Me.T71.MaxLength = 10
        Me.T71.Name = "T71"
        Me.T71.Size = New System.Drawing.Size(102, 20)
        Me.T71.TabIndex = 71
        '
        'T70
        '
        Me.T70.BackColor = System.Drawing.Color.White
        Me.T70.Enabled = False
        Me.T70.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T70.Location = New System.Drawing.Point(356, 411)
        Me.T70.MaxLength = 1
        Me.T70.Name = "T70"
        Me.T70.Size = New System.Drawing.Size(23, 20)
        Me.T70.TabIndex = 70
        '
        'T69
        '
        Me.T69.BackColor = System.Drawing.Color.White
        Me.T69.Enabled = False
        Me.T69.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T69.Location = New System.Drawing.Point(25, 411)
        Me.T69.MaxLength = 50
        Me.T69.Name = "T69"
        Me.T69.Size = New System.Drawing.Size(308, 20)
        Me.T69.TabIndex = 69
        '
        'T68
        '
        Me.T68.BackColor = System.Drawing.Color.White
        Me.T68.Enabled = False
        Me.T68.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T68.Location = New System.Drawing.Point(741, 385)
        Me.T68.MaxLength = 4
        Me.T68.Name = "T68"
        Me.T68.Size = New System.Drawing.Size(45, 20)
        Me.T68.TabIndex = 68
        '
        'T67
        '
        Me.T67.BackColor = System.Drawing.Color.White
        Me.T67.Enabled = False
        Me.T67.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T67.Location = New System.Drawing.Point(665, 385)
        Me.T67.MaxLength = 4
        Me.T67.Name = "T67"
        Me.T67.Size = New System.Drawing.Size(45, 20)
        Me.T67.TabIndex = 67
        '
        'T66
        '
        Me.T66.BackColor = System.Drawing.Color.White
        Me.T66.Enabled = False
        Me.T66.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T66.Location = New System.Drawing.Point(533, 385)
        Me.T66.MaxLength = 10
        Me.T66.Name = "T66"
        Me.T66.Size = New System.Drawing.Size(102, 20)
        Me.T66.TabIndex = 66
        '
        'T65
        '
        Me.T65.BackColor = System.Drawing.Color.White
        Me.T65.Enabled = False
        Me.T65.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T65.Location = New System.Drawing.Point(403, 385)
        Me.T65.MaxLength = 10
        Me.T65.Name = "T65"
        Me.T65.Size = New System.Drawing.Size(102, 20)
        Me.T65.TabIndex = 65
        '
        'T64
        '
        Me.T64.BackColor = System.Drawing.Color.White
        Me.T64.Enabled = False
        Me.T64.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T64.Location = New System.Drawing.Point(356, 385)
        Me.T64.MaxLength = 1
        Me.T64.Name = "T64"
        Me.T64.Size = New System.Drawing.Size(23, 20)
        Me.T64.TabIndex = 64
        '
        'T63
        '
        Me.T63.BackColor = System.Drawing.Color.White
        Me.T63.Enabled = False
        Me.T63.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T63.Location = New System.Drawing.Point(25, 385)
        Me.T63.MaxLength = 50
        Me.T63.Name = "T63"
        Me.T63.Size = New System.Drawing.Size(308, 20)
        Me.T63.TabIndex = 63
        '
        'cmdUpisi
        '
        Me.cmdUpisi.BackColor = System.Drawing.SystemColors.Control
        Me.cmdUpisi.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdUpisi.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdUpisi.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdUpisi.Location = New System.Drawing.Point(30, 670)
        Me.cmdUpisi.Name = "cmdUpisi"
        Me.cmdUpisi.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdUpisi.Size = New System.Drawing.Size(76, 36)
        Me.cmdUpisi.TabIndex = 512
        Me.cmdUpisi.Text = "Upisi"
        Me.cmdUpisi.UseVisualStyleBackColor = False
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label12.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label12.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Label12.Location = New System.Drawing.Point(27, 538)
        Me.Label12.Name = "Label12"
        Me.Label12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label12.Size = New System.Drawing.Size(761, 96)
        Me.Label12.TabIndex = 513
        Me.Label12.Text = resources.GetString("Label12.Text")
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(1, 152)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(22, 16)
        Me.Label13.TabIndex = 514
        Me.Label13.Text = "01"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(1, 176)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(22, 16)
        Me.Label14.TabIndex = 515
        Me.Label14.Text = "02"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(1, 202)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(22, 16)
        Me.Label15.TabIndex = 516
        Me.Label15.Text = "03"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(1, 228)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(22, 16)
        Me.Label16.TabIndex = 517
        Me.Label16.Text = "04"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(1, 254)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(22, 16)
        Me.Label17.TabIndex = 518
        Me.Label17.Text = "05"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(1, 280)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(22, 16)
        Me.Label18.TabIndex = 519
        Me.Label18.Text = "06"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(1, 306)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(22, 16)
        Me.Label19.TabIndex = 520
        Me.Label19.Text = "07"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(1, 332)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(22, 16)
        Me.Label20.TabIndex = 521
        Me.Label20.Text = "08"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(1, 358)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(22, 16)
        Me.Label21.TabIndex = 522
        Me.Label21.Text = "09"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(1, 384)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(22, 16)
        Me.Label22.TabIndex = 523
        Me.Label22.Text = "10"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(1, 413)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(22, 16)
        Me.Label23.TabIndex = 524
        Me.Label23.Text = "11"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(1, 439)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(22, 16)
        Me.Label24.TabIndex = 525
        Me.Label24.Text = "12"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(1, 465)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(22, 16)
        Me.Label25.TabIndex = 526
        Me.Label25.Text = "13"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(1, 491)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(22, 16)
        Me.Label26.TabIndex = 527
        Me.Label26.Text = "14"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(1, 517)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(22, 16)
        Me.Label27.TabIndex = 528
        Me.Label27.Text = "15"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(1, 123)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(22, 16)
        Me.Label28.TabIndex = 529
        Me.Label28.Text = "00"
        '
        'frmGkSablon
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(800, 716)
        Me.Controls.Add(Me.Label28)
        Me.Controls.Add(Me.Label27)
        Me.Controls.Add(Me.Label26)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.cmdUpisi)
        Me.Controls.Add(Me.T98)
        Me.Controls.Add(Me.T97)
        Me.Controls.Add(Me.T96)
        Me.Controls.Add(Me.T95)
        Me.Controls.Add(Me.T94)
        Me.Controls.Add(Me.T93)
        Me.Controls.Add(Me.T92)
        Me.Controls.Add(Me.T91)
        Me.Controls.Add(Me.T90)
        Me.Controls.Add(Me.T89)
        Me.Controls.Add(Me.T88)
        Me.Controls.Add(Me.T87)
        Me.Controls.Add(Me.T86)
        Me.Controls.Add(Me.T85)
        Me.Controls.Add(Me.T84)
        Me.Controls.Add(Me.T83)
        Me.Controls.Add(Me.T82)
        Me.Controls.Add(Me.T81)
        Me.Controls.Add(Me.T80)
        Me.Controls.Add(Me.T79)
        Me.Controls.Add(Me.T78)
        Me.Controls.Add(Me.T77)
        Me.Controls.Add(Me.T76)
        Me.Controls.Add(Me.T75)
        Me.Controls.Add(Me.T74)
        Me.Controls.Add(Me.T73)
        Me.Controls.Add(Me.T72)
        Me.Controls.Add(Me.T71)
        Me.Controls.Add(Me.T70)
        Me.Controls.Add(Me.T69)
        Me.Controls.Add(Me.T68)
        Me.Controls.Add(Me.T67)
        Me.Controls.Add(Me.T66)
        Me.Controls.Add(Me.T65)
        Me.Controls.Add(Me.T64)
        Me.Controls.Add(Me.T63)
        Me.Controls.Add(Me.T0)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.cmdStampa)
        Me.Controls.Add(Me.T62)
        Me.Controls.Add(Me.T61)
        Me.Controls.Add(Me.T60)
        Me.Controls.Add(Me.T59)
        Me.Controls.Add(Me.T58)
        Me.Controls.Add(Me.T57)
        Me.Controls.Add(Me.T56)
        Me.Controls.Add(Me.T55)
        Me.Controls.Add(Me.T54)
        Me.Controls.Add(Me.T53)
        Me.Controls.Add(Me.T52)
        Me.Controls.Add(Me.T51)
        Me.Controls.Add(Me.T50)
        Me.Controls.Add(Me.T49)
        Me.Controls.Add(Me.T48)
        Me.Controls.Add(Me.T47)
        Me.Controls.Add(Me.T46)
        Me.Controls.Add(Me.T45)
        Me.Controls.Add(Me.T44)
        Me.Controls.Add(Me.T43)
        Me.Controls.Add(Me.T42)
        Me.Controls.Add(Me.T41)
        Me.Controls.Add(Me.T40)
        Me.Controls.Add(Me.T39)
        Me.Controls.Add(Me.T38)
        Me.Controls.Add(Me.T37)
        Me.Controls.Add(Me.T36)
        Me.Controls.Add(Me.T35)
        Me.Controls.Add(Me.T34)
        Me.Controls.Add(Me.T33)
        Me.Controls.Add(Me.T32)
        Me.Controls.Add(Me.T31)
        Me.Controls.Add(Me.T30)
        Me.Controls.Add(Me.T29)
        Me.Controls.Add(Me.T28)
        Me.Controls.Add(Me.T27)
        Me.Controls.Add(Me.T26)
        Me.Controls.Add(Me.T25)
        Me.Controls.Add(Me.T24)
        Me.Controls.Add(Me.T23)
        Me.Controls.Add(Me.T22)
        Me.Controls.Add(Me.T21)
        Me.Controls.Add(Me.T20)
        Me.Controls.Add(Me.T19)
        Me.Controls.Add(Me.T18)
        Me.Controls.Add(Me.T17)
        Me.Controls.Add(Me.T16)
        Me.Controls.Add(Me.T15)
        Me.Controls.Add(Me.T14)
        Me.Controls.Add(Me.T13)
        Me.Controls.Add(Me.T12)
        Me.Controls.Add(Me.T11)
        Me.Controls.Add(Me.T10)
        Me.Controls.Add(Me.T9)
        Me.Controls.Add(Me.lblHELP)
        Me.Controls.Add(Me.cmdKraj)
        Me.Controls.Add(Me.T8)
        Me.Controls.Add(Me.T7)
        Me.Controls.Add(Me.T6)
        Me.Controls.Add(Me.T5)
        Me.Controls.Add(Me.T4)
        Me.Controls.Add(Me.T3)
        Me.Controls.Add(Me.T2)
        Me.Controls.Add(Me.T1)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Line1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmGkSablon"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "KONTIRANJE-SABLONI"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

#End Region
End Class
