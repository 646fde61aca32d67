Partial Class frmGkNalog
    Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmGkNalog))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.ZbirDug = New System.Windows.Forms.TextBox
        Me.ZbirPot = New System.Windows.Forms.TextBox
        Me._lbl_13 = New System.Windows.Forms.Label
        Me.T11 = New System.Windows.Forms.TextBox
        Me.txtKomitent = New System.Windows.Forms.TextBox
        Me.T15 = New System.Windows.Forms.TextBox
        Me._lbl_9 = New System.Windows.Forms.Label
        Me._lbl_10 = New System.Windows.Forms.Label
        Me._lbl_11 = New System.Windows.Forms.Label
        Me._lbl_12 = New System.Windows.Forms.Label
        Me.T7 = New System.Windows.Forms.TextBox
        Me.T6 = New System.Windows.Forms.TextBox
        Me.txtKonto = New System.Windows.Forms.TextBox
        Me.T8 = New System.Windows.Forms.TextBox
        Me.T9 = New System.Windows.Forms.TextBox
        Me.T10 = New System.Windows.Forms.TextBox
        Me._lbl_8 = New System.Windows.Forms.Label
        Me._lbl_5 = New System.Windows.Forms.Label
        Me._lbl_6 = New System.Windows.Forms.Label
        Me._lbl_7 = New System.Windows.Forms.Label
        Me._lbl_4 = New System.Windows.Forms.Label
        Me.T1 = New System.Windows.Forms.TextBox
        Me.T2 = New System.Windows.Forms.TextBox
        Me.txtVd = New System.Windows.Forms.TextBox
        Me._lbl_1 = New System.Windows.Forms.Label
        Me._lbl_2 = New System.Windows.Forms.Label
        Me._lbl_3 = New System.Windows.Forms.Label
        Me.txtFirma = New System.Windows.Forms.TextBox
        Me.T0 = New System.Windows.Forms.TextBox
        Me._lbl_0 = New System.Windows.Forms.Label
        Me.Line1 = New System.Windows.Forms.Label
        Me.T5 = New System.Windows.Forms.TextBox
        Me.T4 = New System.Windows.Forms.TextBox
        Me.T3 = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Zaglavlje = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.T14 = New System.Windows.Forms.TextBox
        Me.T13 = New System.Windows.Forms.TextBox
        Me.T12 = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.T18 = New System.Windows.Forms.TextBox
        Me.T17 = New System.Windows.Forms.TextBox
        Me.T16 = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.T19 = New System.Windows.Forms.TextBox
        Me.T23 = New System.Windows.Forms.TextBox
        Me.T22 = New System.Windows.Forms.TextBox
        Me.T21 = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.cmdIspravkaZaglavlja = New System.Windows.Forms.Button
        Me.cmdNov = New System.Windows.Forms.Button
        Me.cmdKraj = New System.Windows.Forms.Button
        Me.cmdIspravka = New System.Windows.Forms.Button
        Me.cmdUnos = New System.Windows.Forms.Button
        Me.cmdStampa = New System.Windows.Forms.Button
        Me.lblHELP = New System.Windows.Forms.Label
        Me.LabelRK = New System.Windows.Forms.Label
        Me.T20 = New System.Windows.Forms.TextBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.cmdZbirni = New System.Windows.Forms.Button
        Me.DataGridView1 = New System.Windows.Forms.DataGridView
        Me.Rb = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Konto = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Pkonto = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Button1 = New System.Windows.Forms.Button
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ZbirDug
        '
        Me.ZbirDug.AcceptsReturn = True
        Me.ZbirDug.BackColor = System.Drawing.Color.White
        Me.ZbirDug.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.ZbirDug.Enabled = False
        Me.ZbirDug.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ZbirDug.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ZbirDug.Location = New System.Drawing.Point(466, 379)
        Me.ZbirDug.MaxLength = 0
        Me.ZbirDug.Name = "ZbirDug"
        Me.ZbirDug.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ZbirDug.Size = New System.Drawing.Size(153, 20)
        Me.ZbirDug.TabIndex = 171
        Me.ZbirDug.TabStop = False
        Me.ZbirDug.Text = "0.00"
        Me.ZbirDug.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'ZbirPot
        '
        Me.ZbirPot.AcceptsReturn = True
        Me.ZbirPot.BackColor = System.Drawing.Color.White
        Me.ZbirPot.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.ZbirPot.Enabled = False
        Me.ZbirPot.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ZbirPot.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ZbirPot.Location = New System.Drawing.Point(620, 379)
        Me.ZbirPot.MaxLength = 0
        Me.ZbirPot.Name = "ZbirPot"
        Me.ZbirPot.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ZbirPot.Size = New System.Drawing.Size(153, 20)
        Me.ZbirPot.TabIndex = 181
        Me.ZbirPot.TabStop = False
        Me.ZbirPot.Text = "0.00"
        Me.ZbirPot.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '_lbl_13
        '
        Me._lbl_13.BackColor = System.Drawing.Color.Transparent
        Me._lbl_13.Cursor = System.Windows.Forms.Cursors.Default
        Me._lbl_13.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lbl_13.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lbl_13.Location = New System.Drawing.Point(404, 383)
        Me._lbl_13.Name = "_lbl_13"
        Me._lbl_13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lbl_13.Size = New System.Drawing.Size(57, 17)
        Me._lbl_13.TabIndex = 40
        Me._lbl_13.Text = "UKUPNO"
        Me._lbl_13.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'T11
        '
        Me.T11.AcceptsReturn = True
        Me.T11.BackColor = System.Drawing.SystemColors.Window
        Me.T11.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T11.Enabled = False
        Me.T11.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T11.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T11.Location = New System.Drawing.Point(74, 257)
        Me.T11.MaxLength = 5
        Me.T11.Name = "T11"
        Me.T11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T11.Size = New System.Drawing.Size(65, 20)
        Me.T11.TabIndex = 11
        '
        'txtKomitent
        '
        Me.txtKomitent.AcceptsReturn = True
        Me.txtKomitent.BackColor = System.Drawing.Color.White
        Me.txtKomitent.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtKomitent.Enabled = False
        Me.txtKomitent.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtKomitent.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtKomitent.Location = New System.Drawing.Point(138, 257)
        Me.txtKomitent.MaxLength = 0
        Me.txtKomitent.Name = "txtKomitent"
        Me.txtKomitent.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtKomitent.Size = New System.Drawing.Size(268, 20)
        Me.txtKomitent.TabIndex = 131
        Me.txtKomitent.TabStop = False
        '
        'T15
        '
        Me.T15.AcceptsReturn = True
        Me.T15.BackColor = System.Drawing.SystemColors.Window
        Me.T15.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T15.Enabled = False
        Me.T15.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T15.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T15.Location = New System.Drawing.Point(518, 257)
        Me.T15.MaxLength = 20
        Me.T15.Name = "T15"
        Me.T15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T15.Size = New System.Drawing.Size(156, 20)
        Me.T15.TabIndex = 15
        '
        '_lbl_9
        '
        Me._lbl_9.BackColor = System.Drawing.Color.Transparent
        Me._lbl_9.Cursor = System.Windows.Forms.Cursors.Default
        Me._lbl_9.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lbl_9.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lbl_9.Location = New System.Drawing.Point(10, 248)
        Me._lbl_9.Name = "_lbl_9"
        Me._lbl_9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lbl_9.Size = New System.Drawing.Size(61, 41)
        Me._lbl_9.TabIndex = 37
        Me._lbl_9.Text = "SIFRA ANALITIKE"
        Me._lbl_9.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lbl_10
        '
        Me._lbl_10.BackColor = System.Drawing.Color.Transparent
        Me._lbl_10.Cursor = System.Windows.Forms.Cursors.Default
        Me._lbl_10.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lbl_10.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lbl_10.Location = New System.Drawing.Point(416, 240)
        Me._lbl_10.Name = "_lbl_10"
        Me._lbl_10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lbl_10.Size = New System.Drawing.Size(113, 13)
        Me._lbl_10.TabIndex = 36
        Me._lbl_10.Text = "DATUM DOKUMENTA"
        Me._lbl_10.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lbl_11
        '
        Me._lbl_11.BackColor = System.Drawing.Color.Transparent
        Me._lbl_11.Cursor = System.Windows.Forms.Cursors.Default
        Me._lbl_11.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lbl_11.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lbl_11.Location = New System.Drawing.Point(535, 240)
        Me._lbl_11.Name = "_lbl_11"
        Me._lbl_11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lbl_11.Size = New System.Drawing.Size(105, 13)
        Me._lbl_11.TabIndex = 35
        Me._lbl_11.Text = "BROJ DOKUMENTA"
        Me._lbl_11.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lbl_12
        '
        Me._lbl_12.BackColor = System.Drawing.Color.Transparent
        Me._lbl_12.Cursor = System.Windows.Forms.Cursors.Default
        Me._lbl_12.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lbl_12.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lbl_12.Location = New System.Drawing.Point(690, 241)
        Me._lbl_12.Name = "_lbl_12"
        Me._lbl_12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lbl_12.Size = New System.Drawing.Size(73, 13)
        Me._lbl_12.TabIndex = 34
        Me._lbl_12.Text = "VALUTA"
        Me._lbl_12.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'T7
        '
        Me.T7.AcceptsReturn = True
        Me.T7.BackColor = System.Drawing.SystemColors.Window
        Me.T7.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T7.Enabled = False
        Me.T7.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T7.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T7.Location = New System.Drawing.Point(111, 154)
        Me.T7.MaxLength = 4
        Me.T7.Name = "T7"
        Me.T7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T7.Size = New System.Drawing.Size(47, 20)
        Me.T7.TabIndex = 7
        '
        'T6
        '
        Me.T6.AcceptsReturn = True
        Me.T6.BackColor = System.Drawing.SystemColors.Window
        Me.T6.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T6.Enabled = False
        Me.T6.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T6.Location = New System.Drawing.Point(29, 154)
        Me.T6.MaxLength = 10
        Me.T6.Name = "T6"
        Me.T6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T6.Size = New System.Drawing.Size(80, 20)
        Me.T6.TabIndex = 6
        '
        'txtKonto
        '
        Me.txtKonto.AcceptsReturn = True
        Me.txtKonto.BackColor = System.Drawing.Color.White
        Me.txtKonto.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtKonto.Enabled = False
        Me.txtKonto.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtKonto.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtKonto.Location = New System.Drawing.Point(29, 186)
        Me.txtKonto.MaxLength = 0
        Me.txtKonto.Name = "txtKonto"
        Me.txtKonto.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtKonto.Size = New System.Drawing.Size(744, 20)
        Me.txtKonto.TabIndex = 111
        Me.txtKonto.TabStop = False
        '
        'T8
        '
        Me.T8.AcceptsReturn = True
        Me.T8.BackColor = System.Drawing.SystemColors.Window
        Me.T8.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T8.Enabled = False
        Me.T8.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T8.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T8.Location = New System.Drawing.Point(160, 154)
        Me.T8.MaxLength = 30
        Me.T8.Name = "T8"
        Me.T8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T8.Size = New System.Drawing.Size(301, 20)
        Me.T8.TabIndex = 8
        '
        'T9
        '
        Me.T9.AcceptsReturn = True
        Me.T9.BackColor = System.Drawing.SystemColors.Window
        Me.T9.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T9.Enabled = False
        Me.T9.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T9.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T9.Location = New System.Drawing.Point(464, 154)
        Me.T9.MaxLength = 20
        Me.T9.Name = "T9"
        Me.T9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T9.Size = New System.Drawing.Size(153, 20)
        Me.T9.TabIndex = 9
        Me.T9.Text = "0.00"
        Me.T9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'T10
        '
        Me.T10.AcceptsReturn = True
        Me.T10.BackColor = System.Drawing.SystemColors.Window
        Me.T10.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T10.Enabled = False
        Me.T10.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T10.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T10.Location = New System.Drawing.Point(620, 154)
        Me.T10.MaxLength = 20
        Me.T10.Name = "T10"
        Me.T10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T10.Size = New System.Drawing.Size(153, 20)
        Me.T10.TabIndex = 10
        Me.T10.Text = "0.00"
        Me.T10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '_lbl_8
        '
        Me._lbl_8.BackColor = System.Drawing.Color.Transparent
        Me._lbl_8.Cursor = System.Windows.Forms.Cursors.Default
        Me._lbl_8.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lbl_8.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lbl_8.Location = New System.Drawing.Point(93, 121)
        Me._lbl_8.Name = "_lbl_8"
        Me._lbl_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lbl_8.Size = New System.Drawing.Size(97, 26)
        Me._lbl_8.TabIndex = 41
        Me._lbl_8.Text = "Pomocni" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " Konto"
        Me._lbl_8.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lbl_5
        '
        Me._lbl_5.BackColor = System.Drawing.Color.Transparent
        Me._lbl_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._lbl_5.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lbl_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lbl_5.Location = New System.Drawing.Point(21, 130)
        Me._lbl_5.Name = "_lbl_5"
        Me._lbl_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lbl_5.Size = New System.Drawing.Size(57, 17)
        Me._lbl_5.TabIndex = 32
        Me._lbl_5.Text = "KONTO"
        Me._lbl_5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lbl_6
        '
        Me._lbl_6.BackColor = System.Drawing.Color.Transparent
        Me._lbl_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._lbl_6.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lbl_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lbl_6.Location = New System.Drawing.Point(286, 130)
        Me._lbl_6.Name = "_lbl_6"
        Me._lbl_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lbl_6.Size = New System.Drawing.Size(65, 17)
        Me._lbl_6.TabIndex = 31
        Me._lbl_6.Text = "O    P   I   S"
        '
        '_lbl_7
        '
        Me._lbl_7.BackColor = System.Drawing.Color.Transparent
        Me._lbl_7.Cursor = System.Windows.Forms.Cursors.Default
        Me._lbl_7.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lbl_7.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lbl_7.Location = New System.Drawing.Point(482, 130)
        Me._lbl_7.Name = "_lbl_7"
        Me._lbl_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lbl_7.Size = New System.Drawing.Size(137, 17)
        Me._lbl_7.TabIndex = 30
        Me._lbl_7.Text = "D   U   G   U   J   E"
        Me._lbl_7.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lbl_4
        '
        Me._lbl_4.BackColor = System.Drawing.Color.Transparent
        Me._lbl_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._lbl_4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lbl_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lbl_4.Location = New System.Drawing.Point(622, 130)
        Me._lbl_4.Name = "_lbl_4"
        Me._lbl_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lbl_4.Size = New System.Drawing.Size(144, 17)
        Me._lbl_4.TabIndex = 29
        Me._lbl_4.Text = "P   O   T   R   A   Z   U   J   E"
        Me._lbl_4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'T1
        '
        Me.T1.AcceptsReturn = True
        Me.T1.BackColor = System.Drawing.SystemColors.Window
        Me.T1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T1.Location = New System.Drawing.Point(115, 65)
        Me.T1.MaxLength = 3
        Me.T1.Name = "T1"
        Me.T1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T1.Size = New System.Drawing.Size(43, 20)
        Me.T1.TabIndex = 1
        '
        'T2
        '
        Me.T2.AcceptsReturn = True
        Me.T2.BackColor = System.Drawing.SystemColors.Window
        Me.T2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T2.Enabled = False
        Me.T2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T2.Location = New System.Drawing.Point(472, 65)
        Me.T2.MaxLength = 4
        Me.T2.Name = "T2"
        Me.T2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T2.Size = New System.Drawing.Size(73, 20)
        Me.T2.TabIndex = 2
        '
        'txtVd
        '
        Me.txtVd.AcceptsReturn = True
        Me.txtVd.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtVd.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtVd.Enabled = False
        Me.txtVd.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVd.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtVd.Location = New System.Drawing.Point(156, 65)
        Me.txtVd.MaxLength = 0
        Me.txtVd.Name = "txtVd"
        Me.txtVd.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtVd.Size = New System.Drawing.Size(229, 20)
        Me.txtVd.TabIndex = 31
        Me.txtVd.TabStop = False
        '
        '_lbl_1
        '
        Me._lbl_1.BackColor = System.Drawing.Color.Transparent
        Me._lbl_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._lbl_1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lbl_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lbl_1.Location = New System.Drawing.Point(36, 58)
        Me._lbl_1.Name = "_lbl_1"
        Me._lbl_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lbl_1.Size = New System.Drawing.Size(73, 38)
        Me._lbl_1.TabIndex = 27
        Me._lbl_1.Text = "VRSTA DOKUMENTA"
        Me._lbl_1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lbl_2
        '
        Me._lbl_2.BackColor = System.Drawing.Color.Transparent
        Me._lbl_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._lbl_2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lbl_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lbl_2.Location = New System.Drawing.Point(413, 63)
        Me._lbl_2.Name = "_lbl_2"
        Me._lbl_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lbl_2.Size = New System.Drawing.Size(53, 28)
        Me._lbl_2.TabIndex = 26
        Me._lbl_2.Text = "BROJ NALOGA"
        '
        '_lbl_3
        '
        Me._lbl_3.BackColor = System.Drawing.Color.Transparent
        Me._lbl_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._lbl_3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lbl_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lbl_3.Location = New System.Drawing.Point(594, 61)
        Me._lbl_3.Name = "_lbl_3"
        Me._lbl_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lbl_3.Size = New System.Drawing.Size(66, 30)
        Me._lbl_3.TabIndex = 25
        Me._lbl_3.Text = "DATUM NALOGA"
        '
        'txtFirma
        '
        Me.txtFirma.AcceptsReturn = True
        Me.txtFirma.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtFirma.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtFirma.Enabled = False
        Me.txtFirma.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFirma.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtFirma.Location = New System.Drawing.Point(298, 11)
        Me.txtFirma.MaxLength = 0
        Me.txtFirma.Name = "txtFirma"
        Me.txtFirma.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtFirma.Size = New System.Drawing.Size(292, 20)
        Me.txtFirma.TabIndex = 40
        Me.txtFirma.TabStop = False
        '
        'T0
        '
        Me.T0.AcceptsReturn = True
        Me.T0.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.T0.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T0.Enabled = False
        Me.T0.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T0.Location = New System.Drawing.Point(226, 11)
        Me.T0.MaxLength = 5
        Me.T0.Name = "T0"
        Me.T0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T0.Size = New System.Drawing.Size(73, 20)
        Me.T0.TabIndex = 0
        '
        '_lbl_0
        '
        Me._lbl_0.BackColor = System.Drawing.Color.Transparent
        Me._lbl_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._lbl_0.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lbl_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lbl_0.Location = New System.Drawing.Point(177, 14)
        Me._lbl_0.Name = "_lbl_0"
        Me._lbl_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lbl_0.Size = New System.Drawing.Size(43, 17)
        Me._lbl_0.TabIndex = 41
        Me._lbl_0.Text = "FIRMA"
        '
        'Line1
        '
        Me.Line1.BackColor = System.Drawing.Color.Blue
        Me.Line1.Location = New System.Drawing.Point(0, 45)
        Me.Line1.Name = "Line1"
        Me.Line1.Size = New System.Drawing.Size(810, 1)
        Me.Line1.TabIndex = 118
        '
        'T5
        '
        Me.T5.AcceptsReturn = True
        Me.T5.BackColor = System.Drawing.Color.White
        Me.T5.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T5.Enabled = False
        Me.T5.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T5.Location = New System.Drawing.Point(747, 63)
        Me.T5.MaxLength = 2
        Me.T5.Name = "T5"
        Me.T5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T5.Size = New System.Drawing.Size(25, 20)
        Me.T5.TabIndex = 5
        Me.T5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'T4
        '
        Me.T4.AcceptsReturn = True
        Me.T4.BackColor = System.Drawing.Color.White
        Me.T4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T4.Enabled = False
        Me.T4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T4.Location = New System.Drawing.Point(714, 63)
        Me.T4.MaxLength = 2
        Me.T4.Name = "T4"
        Me.T4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T4.Size = New System.Drawing.Size(25, 20)
        Me.T4.TabIndex = 4
        Me.T4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'T3
        '
        Me.T3.AcceptsReturn = True
        Me.T3.BackColor = System.Drawing.Color.White
        Me.T3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T3.Enabled = False
        Me.T3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T3.Location = New System.Drawing.Point(680, 63)
        Me.T3.MaxLength = 2
        Me.T3.Name = "T3"
        Me.T3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T3.Size = New System.Drawing.Size(25, 20)
        Me.T3.TabIndex = 3
        Me.T3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(703, 66)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(9, 20)
        Me.Label2.TabIndex = 125
        Me.Label2.Text = "/"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(737, 63)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(9, 20)
        Me.Label3.TabIndex = 126
        Me.Label3.Text = "/"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Blue
        Me.Label1.Location = New System.Drawing.Point(0, 108)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(810, 1)
        Me.Label1.TabIndex = 127
        '
        'Zaglavlje
        '
        Me.Zaglavlje.AutoSize = True
        Me.Zaglavlje.ForeColor = System.Drawing.Color.Red
        Me.Zaglavlje.Location = New System.Drawing.Point(2, 46)
        Me.Zaglavlje.Name = "Zaglavlje"
        Me.Zaglavlje.Size = New System.Drawing.Size(50, 13)
        Me.Zaglavlje.TabIndex = 128
        Me.Zaglavlje.Text = "Zaglavlje"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.Color.Red
        Me.Label4.Location = New System.Drawing.Point(3, 109)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(41, 13)
        Me.Label4.TabIndex = 129
        Me.Label4.Text = "Stavke"
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Blue
        Me.Label5.Location = New System.Drawing.Point(0, 226)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(810, 1)
        Me.Label5.TabIndex = 130
        '
        'T14
        '
        Me.T14.AcceptsReturn = True
        Me.T14.BackColor = System.Drawing.Color.White
        Me.T14.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T14.Enabled = False
        Me.T14.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T14.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T14.Location = New System.Drawing.Point(487, 257)
        Me.T14.MaxLength = 2
        Me.T14.Name = "T14"
        Me.T14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T14.Size = New System.Drawing.Size(25, 20)
        Me.T14.TabIndex = 14
        Me.T14.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'T13
        '
        Me.T13.AcceptsReturn = True
        Me.T13.BackColor = System.Drawing.Color.White
        Me.T13.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T13.Enabled = False
        Me.T13.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T13.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T13.Location = New System.Drawing.Point(453, 257)
        Me.T13.MaxLength = 2
        Me.T13.Name = "T13"
        Me.T13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T13.Size = New System.Drawing.Size(25, 20)
        Me.T13.TabIndex = 13
        Me.T13.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'T12
        '
        Me.T12.AcceptsReturn = True
        Me.T12.BackColor = System.Drawing.Color.White
        Me.T12.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T12.Enabled = False
        Me.T12.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T12.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T12.Location = New System.Drawing.Point(419, 257)
        Me.T12.MaxLength = 2
        Me.T12.Name = "T12"
        Me.T12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T12.Size = New System.Drawing.Size(25, 20)
        Me.T12.TabIndex = 12
        Me.T12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(443, 260)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(9, 20)
        Me.Label6.TabIndex = 134
        Me.Label6.Text = "/"
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(476, 260)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label7.Size = New System.Drawing.Size(9, 20)
        Me.Label7.TabIndex = 135
        Me.Label7.Text = "/"
        '
        'T18
        '
        Me.T18.AcceptsReturn = True
        Me.T18.BackColor = System.Drawing.Color.White
        Me.T18.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T18.Enabled = False
        Me.T18.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T18.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T18.Location = New System.Drawing.Point(748, 257)
        Me.T18.MaxLength = 2
        Me.T18.Name = "T18"
        Me.T18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T18.Size = New System.Drawing.Size(25, 20)
        Me.T18.TabIndex = 18
        Me.T18.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'T17
        '
        Me.T17.AcceptsReturn = True
        Me.T17.BackColor = System.Drawing.Color.White
        Me.T17.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T17.Enabled = False
        Me.T17.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T17.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T17.Location = New System.Drawing.Point(714, 257)
        Me.T17.MaxLength = 2
        Me.T17.Name = "T17"
        Me.T17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T17.Size = New System.Drawing.Size(25, 20)
        Me.T17.TabIndex = 17
        Me.T17.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'T16
        '
        Me.T16.AcceptsReturn = True
        Me.T16.BackColor = System.Drawing.Color.White
        Me.T16.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T16.Enabled = False
        Me.T16.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T16.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T16.Location = New System.Drawing.Point(680, 257)
        Me.T16.MaxLength = 2
        Me.T16.Name = "T16"
        Me.T16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T16.Size = New System.Drawing.Size(25, 20)
        Me.T16.TabIndex = 16
        Me.T16.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(703, 260)
        Me.Label8.Name = "Label8"
        Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label8.Size = New System.Drawing.Size(9, 20)
        Me.Label8.TabIndex = 139
        Me.Label8.Text = "/"
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Location = New System.Drawing.Point(737, 260)
        Me.Label9.Name = "Label9"
        Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label9.Size = New System.Drawing.Size(9, 20)
        Me.Label9.TabIndex = 140
        Me.Label9.Text = "/"
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label10.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(625, 296)
        Me.Label10.Name = "Label10"
        Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label10.Size = New System.Drawing.Size(76, 17)
        Me.Label10.TabIndex = 151
        Me.Label10.Text = "PROTUSTAV"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'T19
        '
        Me.T19.AcceptsReturn = True
        Me.T19.BackColor = System.Drawing.SystemColors.Window
        Me.T19.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T19.Enabled = False
        Me.T19.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T19.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T19.Location = New System.Drawing.Point(707, 293)
        Me.T19.MaxLength = 10
        Me.T19.Name = "T19"
        Me.T19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T19.Size = New System.Drawing.Size(65, 20)
        Me.T19.TabIndex = 19
        '
        'T23
        '
        Me.T23.AcceptsReturn = True
        Me.T23.BackColor = System.Drawing.SystemColors.Window
        Me.T23.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T23.Enabled = False
        Me.T23.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T23.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T23.Location = New System.Drawing.Point(433, 330)
        Me.T23.MaxLength = 20
        Me.T23.Name = "T23"
        Me.T23.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T23.Size = New System.Drawing.Size(65, 20)
        Me.T23.TabIndex = 23
        Me.T23.Text = "0.00"
        Me.T23.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'T22
        '
        Me.T22.AcceptsReturn = True
        Me.T22.BackColor = System.Drawing.SystemColors.Window
        Me.T22.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T22.Enabled = False
        Me.T22.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T22.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T22.Location = New System.Drawing.Point(289, 330)
        Me.T22.MaxLength = 20
        Me.T22.Name = "T22"
        Me.T22.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T22.Size = New System.Drawing.Size(137, 20)
        Me.T22.TabIndex = 22
        Me.T22.Text = "0.00"
        Me.T22.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'T21
        '
        Me.T21.AcceptsReturn = True
        Me.T21.BackColor = System.Drawing.SystemColors.Window
        Me.T21.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T21.Enabled = False
        Me.T21.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T21.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T21.Location = New System.Drawing.Point(145, 330)
        Me.T21.MaxLength = 20
        Me.T21.Name = "T21"
        Me.T21.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T21.Size = New System.Drawing.Size(137, 20)
        Me.T21.TabIndex = 21
        Me.T21.Text = "0.00"
        Me.T21.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label11.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.Location = New System.Drawing.Point(432, 314)
        Me.Label11.Name = "Label11"
        Me.Label11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label11.Size = New System.Drawing.Size(68, 17)
        Me.Label11.TabIndex = 150
        Me.Label11.Text = "KURS"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label12.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label12.Location = New System.Drawing.Point(280, 314)
        Me.Label12.Name = "Label12"
        Me.Label12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label12.Size = New System.Drawing.Size(140, 17)
        Me.Label12.TabIndex = 149
        Me.Label12.Text = "VALUTA POTRAZUJE"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label13.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label13.Location = New System.Drawing.Point(142, 314)
        Me.Label13.Name = "Label13"
        Me.Label13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label13.Size = New System.Drawing.Size(132, 17)
        Me.Label13.TabIndex = 148
        Me.Label13.Text = "VALUTA DUGUJE"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label14.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label14.Location = New System.Drawing.Point(12, 325)
        Me.Label14.Name = "Label14"
        Me.Label14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label14.Size = New System.Drawing.Size(59, 28)
        Me.Label14.TabIndex = 147
        Me.Label14.Text = "SIFRA VALUTE"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.Blue
        Me.Label15.Location = New System.Drawing.Point(0, 362)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(810, 1)
        Me.Label15.TabIndex = 152
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.ForeColor = System.Drawing.Color.Red
        Me.Label16.Location = New System.Drawing.Point(2, 227)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(47, 13)
        Me.Label16.TabIndex = 153
        Me.Label16.Text = "Analitika"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.ForeColor = System.Drawing.Color.Red
        Me.Label17.Location = New System.Drawing.Point(3, 363)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(119, 13)
        Me.Label17.TabIndex = 154
        Me.Label17.Text = "Pregled ukupnog stanja"
        '
        'cmdIspravkaZaglavlja
        '
        Me.cmdIspravkaZaglavlja.BackColor = System.Drawing.SystemColors.Control
        Me.cmdIspravkaZaglavlja.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdIspravkaZaglavlja.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdIspravkaZaglavlja.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdIspravkaZaglavlja.Location = New System.Drawing.Point(470, 619)
        Me.cmdIspravkaZaglavlja.Name = "cmdIspravkaZaglavlja"
        Me.cmdIspravkaZaglavlja.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdIspravkaZaglavlja.Size = New System.Drawing.Size(76, 45)
        Me.cmdIspravkaZaglavlja.TabIndex = 161
        Me.cmdIspravkaZaglavlja.Text = "Ispravka zaglavlja"
        Me.cmdIspravkaZaglavlja.UseVisualStyleBackColor = False
        '
        'cmdNov
        '
        Me.cmdNov.BackColor = System.Drawing.SystemColors.Control
        Me.cmdNov.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdNov.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdNov.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdNov.Location = New System.Drawing.Point(230, 619)
        Me.cmdNov.Name = "cmdNov"
        Me.cmdNov.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdNov.Size = New System.Drawing.Size(76, 45)
        Me.cmdNov.TabIndex = 160
        Me.cmdNov.Text = "Novi Nalog"
        Me.cmdNov.UseVisualStyleBackColor = False
        '
        'cmdKraj
        '
        Me.cmdKraj.BackColor = System.Drawing.SystemColors.Control
        Me.cmdKraj.BackgroundImage = My.Resources.Resources.Bitmap5
        Me.cmdKraj.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmdKraj.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdKraj.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdKraj.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdKraj.Location = New System.Drawing.Point(707, 619)
        Me.cmdKraj.Name = "cmdKraj"
        Me.cmdKraj.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdKraj.Size = New System.Drawing.Size(76, 45)
        Me.cmdKraj.TabIndex = 159
        Me.cmdKraj.TabStop = False
        Me.cmdKraj.UseVisualStyleBackColor = False
        '
        'cmdIspravka
        '
        Me.cmdIspravka.BackColor = System.Drawing.SystemColors.Control
        Me.cmdIspravka.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdIspravka.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdIspravka.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdIspravka.Location = New System.Drawing.Point(388, 619)
        Me.cmdIspravka.Name = "cmdIspravka"
        Me.cmdIspravka.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdIspravka.Size = New System.Drawing.Size(76, 45)
        Me.cmdIspravka.TabIndex = 158
        Me.cmdIspravka.TabStop = False
        Me.cmdIspravka.Text = "&Ispravi Nalog"
        Me.cmdIspravka.UseVisualStyleBackColor = False
        '
        'cmdUnos
        '
        Me.cmdUnos.BackColor = System.Drawing.SystemColors.Control
        Me.cmdUnos.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdUnos.Enabled = False
        Me.cmdUnos.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdUnos.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdUnos.Location = New System.Drawing.Point(309, 619)
        Me.cmdUnos.Name = "cmdUnos"
        Me.cmdUnos.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdUnos.Size = New System.Drawing.Size(76, 45)
        Me.cmdUnos.TabIndex = 157
        Me.cmdUnos.TabStop = False
        Me.cmdUnos.Text = "&Dopuni Nalog"
        Me.cmdUnos.UseVisualStyleBackColor = False
        '
        'cmdStampa
        '
        Me.cmdStampa.BackColor = System.Drawing.SystemColors.Control
        Me.cmdStampa.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdStampa.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdStampa.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdStampa.Location = New System.Drawing.Point(549, 619)
        Me.cmdStampa.Name = "cmdStampa"
        Me.cmdStampa.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdStampa.Size = New System.Drawing.Size(76, 45)
        Me.cmdStampa.TabIndex = 156
        Me.cmdStampa.Text = "Stampa Naloga"
        Me.cmdStampa.UseVisualStyleBackColor = False
        '
        'lblHELP
        '
        Me.lblHELP.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblHELP.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblHELP.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHELP.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblHELP.Location = New System.Drawing.Point(15, 589)
        Me.lblHELP.Name = "lblHELP"
        Me.lblHELP.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblHELP.Size = New System.Drawing.Size(768, 25)
        Me.lblHELP.TabIndex = 162
        Me.lblHELP.Text = "ENTER=napred  ESC=nazad  F2=nalazenje  F6=mod 'brisanje i ispravka'  F8=Nov Page" & _
            "Up=Gore  PageDown=Dole  F12=kraj rada  "
        Me.lblHELP.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelRK
        '
        Me.LabelRK.BackColor = System.Drawing.SystemColors.Control
        Me.LabelRK.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelRK.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelRK.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelRK.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelRK.Location = New System.Drawing.Point(701, 330)
        Me.LabelRK.Name = "LabelRK"
        Me.LabelRK.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LabelRK.Size = New System.Drawing.Size(65, 19)
        Me.LabelRK.TabIndex = 163
        Me.LabelRK.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'T20
        '
        Me.T20.AcceptsReturn = True
        Me.T20.BackColor = System.Drawing.SystemColors.Window
        Me.T20.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T20.Enabled = False
        Me.T20.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T20.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T20.Location = New System.Drawing.Point(74, 330)
        Me.T20.MaxLength = 3
        Me.T20.Name = "T20"
        Me.T20.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T20.Size = New System.Drawing.Size(65, 20)
        Me.T20.TabIndex = 20
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label18.Location = New System.Drawing.Point(476, 95)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(93, 13)
        Me.Label18.TabIndex = 182
        Me.Label18.Text = "F7 = Sedeci nalog"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label19.Location = New System.Drawing.Point(71, 293)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(91, 13)
        Me.Label19.TabIndex = 183
        Me.Label19.Text = "F4 = Bez analitike"
        '
        'cmdZbirni
        '
        Me.cmdZbirni.BackColor = System.Drawing.SystemColors.Control
        Me.cmdZbirni.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdZbirni.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdZbirni.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdZbirni.Location = New System.Drawing.Point(629, 619)
        Me.cmdZbirni.Name = "cmdZbirni"
        Me.cmdZbirni.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdZbirni.Size = New System.Drawing.Size(76, 45)
        Me.cmdZbirni.TabIndex = 184
        Me.cmdZbirni.Text = "Stampa Zbirnog"
        Me.cmdZbirni.UseVisualStyleBackColor = False
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.AllowUserToOrderColumns = True
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Rb, Me.Konto, Me.Pkonto, Me.Column1, Me.Column4, Me.Column5})
        Me.DataGridView1.Location = New System.Drawing.Point(15, 414)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.Size = New System.Drawing.Size(768, 164)
        Me.DataGridView1.TabIndex = 185
        '
        'Rb
        '
        Me.Rb.DataPropertyName = "RB"
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Rb.DefaultCellStyle = DataGridViewCellStyle1
        Me.Rb.HeaderText = "RB"
        Me.Rb.Name = "Rb"
        Me.Rb.ReadOnly = True
        Me.Rb.Width = 50
        '
        'Konto
        '
        Me.Konto.DataPropertyName = "Konto"
        Me.Konto.HeaderText = "Konto"
        Me.Konto.Name = "Konto"
        Me.Konto.ReadOnly = True
        '
        'Pkonto
        '
        Me.Pkonto.DataPropertyName = "Pkonto"
        Me.Pkonto.HeaderText = "Pkon"
        Me.Pkonto.Name = "Pkonto"
        Me.Pkonto.ReadOnly = True
        Me.Pkonto.Width = 40
        '
        'Column1
        '
        Me.Column1.DataPropertyName = "Opis"
        Me.Column1.HeaderText = "Opis"
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        Me.Column1.Width = 250
        '
        'Column4
        '
        Me.Column4.DataPropertyName = "Dug"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle2.Format = "N2"
        DataGridViewCellStyle2.NullValue = Nothing
        Me.Column4.DefaultCellStyle = DataGridViewCellStyle2
        Me.Column4.HeaderText = "Duguje"
        Me.Column4.Name = "Column4"
        Me.Column4.ReadOnly = True
        Me.Column4.Width = 140
        '
        'Column5
        '
        Me.Column5.DataPropertyName = "Pot"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle3.Format = "N2"
        DataGridViewCellStyle3.NullValue = Nothing
        Me.Column5.DefaultCellStyle = DataGridViewCellStyle3
        Me.Column5.HeaderText = "Potrazuje"
        Me.Column5.Name = "Column5"
        Me.Column5.ReadOnly = True
        Me.Column5.Width = 140
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(15, 627)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(94, 36)
        Me.Button1.TabIndex = 186
        Me.Button1.Text = "KARTICA"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.BackColor = System.Drawing.Color.Transparent
        Me.Label28.Font = New System.Drawing.Font("Arial", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.Fuchsia
        Me.Label28.Location = New System.Drawing.Point(133, 52)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(25, 10)
        Me.Label28.TabIndex = 545
        Me.Label28.Text = "F2 F8"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Font = New System.Drawing.Font("Arial", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.Fuchsia
        Me.Label20.Location = New System.Drawing.Point(111, 243)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(38, 10)
        Me.Label20.TabIndex = 546
        Me.Label20.Text = "F2 F8  F1"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Font = New System.Drawing.Font("Arial", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.Fuchsia
        Me.Label21.Location = New System.Drawing.Point(72, 141)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(25, 10)
        Me.Label21.TabIndex = 547
        Me.Label21.Text = "F2 F8"
        '
        'frmGkNalog
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(802, 676)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.Label28)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.cmdZbirni)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.T20)
        Me.Controls.Add(Me.LabelRK)
        Me.Controls.Add(Me.cmdIspravkaZaglavlja)
        Me.Controls.Add(Me.cmdNov)
        Me.Controls.Add(Me.cmdKraj)
        Me.Controls.Add(Me.cmdIspravka)
        Me.Controls.Add(Me.cmdUnos)
        Me.Controls.Add(Me.cmdStampa)
        Me.Controls.Add(Me.lblHELP)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.ZbirDug)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.ZbirPot)
        Me.Controls.Add(Me.T19)
        Me.Controls.Add(Me._lbl_13)
        Me.Controls.Add(Me.T23)
        Me.Controls.Add(Me.T22)
        Me.Controls.Add(Me.T21)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.T18)
        Me.Controls.Add(Me.T17)
        Me.Controls.Add(Me.T16)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.T14)
        Me.Controls.Add(Me.T13)
        Me.Controls.Add(Me.T12)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.T11)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.txtKomitent)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.T15)
        Me.Controls.Add(Me.Zaglavlje)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.T7)
        Me.Controls.Add(Me._lbl_9)
        Me.Controls.Add(Me._lbl_10)
        Me.Controls.Add(Me.T5)
        Me.Controls.Add(Me._lbl_11)
        Me.Controls.Add(Me.T6)
        Me.Controls.Add(Me._lbl_12)
        Me.Controls.Add(Me.T4)
        Me.Controls.Add(Me.txtKonto)
        Me.Controls.Add(Me.T3)
        Me.Controls.Add(Me.T8)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.T9)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.T10)
        Me.Controls.Add(Me.T1)
        Me.Controls.Add(Me._lbl_8)
        Me.Controls.Add(Me.Line1)
        Me.Controls.Add(Me._lbl_5)
        Me.Controls.Add(Me._lbl_6)
        Me.Controls.Add(Me.T2)
        Me.Controls.Add(Me._lbl_7)
        Me.Controls.Add(Me._lbl_4)
        Me.Controls.Add(Me.txtVd)
        Me.Controls.Add(Me._lbl_2)
        Me.Controls.Add(Me._lbl_3)
        Me.Controls.Add(Me._lbl_1)
        Me.Controls.Add(Me.txtFirma)
        Me.Controls.Add(Me.T0)
        Me.Controls.Add(Me._lbl_0)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmGkNalog"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "NALOG ZA KNJIZENJE"
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region 
End Class
