Partial Class frmRobMedj
    Inherits System.Windows.Forms.Form

#Region "Windows Form Designer generated code "

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer. 
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmRobMedj))
        Me.T0 = New System.Windows.Forms.TextBox
        Me.lbl0 = New System.Windows.Forms.Label
        Me._lbl_0 = New System.Windows.Forms.Label
        Me.T1 = New System.Windows.Forms.TextBox
        Me.T2 = New System.Windows.Forms.TextBox
        Me.T6 = New System.Windows.Forms.TextBox
        Me.T5 = New System.Windows.Forms.TextBox
        Me.T4 = New System.Windows.Forms.TextBox
        Me.T3 = New System.Windows.Forms.TextBox
        Me._lbl_5 = New System.Windows.Forms.Label
        Me.lbl2 = New System.Windows.Forms.Label
        Me.lbl4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me._lbl_3 = New System.Windows.Forms.Label
        Me._lbl_2 = New System.Windows.Forms.Label
        Me.T9 = New System.Windows.Forms.TextBox
        Me.T8 = New System.Windows.Forms.TextBox
        Me.T7 = New System.Windows.Forms.TextBox
        Me._lbl_11 = New System.Windows.Forms.Label
        Me.L2 = New System.Windows.Forms.Label
        Me.lbl1 = New System.Windows.Forms.Label
        Me.L1 = New System.Windows.Forms.Label
        Me.T10 = New System.Windows.Forms.TextBox
        Me.T11 = New System.Windows.Forms.TextBox
        Me.L3 = New System.Windows.Forms.Label
        Me._lbl_12 = New System.Windows.Forms.Label
        Me.lbl5 = New System.Windows.Forms.Label
        Me.T16 = New System.Windows.Forms.TextBox
        Me.T15 = New System.Windows.Forms.TextBox
        Me.T14 = New System.Windows.Forms.TextBox
        Me.T13 = New System.Windows.Forms.TextBox
        Me.T12 = New System.Windows.Forms.TextBox
        Me.L4 = New System.Windows.Forms.Label
        Me.lbl3 = New System.Windows.Forms.Label
        Me.LabelRK = New System.Windows.Forms.Label
        Me.lbl10 = New System.Windows.Forms.Label
        Me.lbl9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.L5 = New System.Windows.Forms.Label
        Me.cmdIspravkaZaglavlja = New System.Windows.Forms.Button
        Me.cmdNov = New System.Windows.Forms.Button
        Me.cmdKraj = New System.Windows.Forms.Button
        Me.cmdIspravka = New System.Windows.Forms.Button
        Me.cmdUnos = New System.Windows.Forms.Button
        Me.cmdStampa = New System.Windows.Forms.Button
        Me.lblHELP = New System.Windows.Forms.Label
        Me.DataGridView1 = New System.Windows.Forms.DataGridView
        Me.Sifra = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Kolicina = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Cena = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Line1 = New System.Windows.Forms.Label
        Me.Zaglavlje = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.lblStanje = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.KarticaKupcaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.NOVIToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.STAMPAToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.KRAJToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.KARTICAToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'T0
        '
        Me.T0.AcceptsReturn = True
        Me.T0.BackColor = System.Drawing.Color.White
        Me.T0.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T0.Enabled = False
        Me.T0.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T0.Location = New System.Drawing.Point(206, 9)
        Me.T0.MaxLength = 0
        Me.T0.Name = "T0"
        Me.T0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T0.Size = New System.Drawing.Size(73, 20)
        Me.T0.TabIndex = 0
        Me.T0.TabStop = False
        Me.T0.Text = " "
        Me.T0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl0
        '
        Me.lbl0.BackColor = System.Drawing.SystemColors.Control
        Me.lbl0.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl0.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl0.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.lbl0.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl0.Location = New System.Drawing.Point(286, 9)
        Me.lbl0.Name = "lbl0"
        Me.lbl0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl0.Size = New System.Drawing.Size(369, 19)
        Me.lbl0.TabIndex = 33
        Me.lbl0.Text = " "
        '
        '_lbl_0
        '
        Me._lbl_0.BackColor = System.Drawing.Color.Transparent
        Me._lbl_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._lbl_0.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lbl_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lbl_0.Location = New System.Drawing.Point(151, 12)
        Me._lbl_0.Name = "_lbl_0"
        Me._lbl_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lbl_0.Size = New System.Drawing.Size(49, 19)
        Me._lbl_0.TabIndex = 30
        Me._lbl_0.Text = "FIRMA"
        '
        'T1
        '
        Me.T1.AcceptsReturn = True
        Me.T1.BackColor = System.Drawing.SystemColors.Window
        Me.T1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T1.Location = New System.Drawing.Point(95, 74)
        Me.T1.MaxLength = 0
        Me.T1.Name = "T1"
        Me.T1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T1.Size = New System.Drawing.Size(56, 20)
        Me.T1.TabIndex = 1
        Me.T1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'T2
        '
        Me.T2.AcceptsReturn = True
        Me.T2.BackColor = System.Drawing.Color.White
        Me.T2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T2.Enabled = False
        Me.T2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T2.Location = New System.Drawing.Point(240, 101)
        Me.T2.MaxLength = 0
        Me.T2.Name = "T2"
        Me.T2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T2.Size = New System.Drawing.Size(89, 20)
        Me.T2.TabIndex = 2
        Me.T2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'T6
        '
        Me.T6.AcceptsReturn = True
        Me.T6.BackColor = System.Drawing.Color.White
        Me.T6.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T6.Enabled = False
        Me.T6.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T6.Location = New System.Drawing.Point(687, 101)
        Me.T6.MaxLength = 2
        Me.T6.Name = "T6"
        Me.T6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T6.Size = New System.Drawing.Size(25, 20)
        Me.T6.TabIndex = 6
        Me.T6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'T5
        '
        Me.T5.AcceptsReturn = True
        Me.T5.BackColor = System.Drawing.Color.White
        Me.T5.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T5.Enabled = False
        Me.T5.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T5.Location = New System.Drawing.Point(647, 101)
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
        Me.T4.Location = New System.Drawing.Point(607, 101)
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
        Me.T3.Location = New System.Drawing.Point(351, 101)
        Me.T3.MaxLength = 0
        Me.T3.Name = "T3"
        Me.T3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T3.Size = New System.Drawing.Size(81, 20)
        Me.T3.TabIndex = 3
        '
        '_lbl_5
        '
        Me._lbl_5.BackColor = System.Drawing.Color.Transparent
        Me._lbl_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._lbl_5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lbl_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lbl_5.Location = New System.Drawing.Point(32, 77)
        Me._lbl_5.Name = "_lbl_5"
        Me._lbl_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lbl_5.Size = New System.Drawing.Size(57, 17)
        Me._lbl_5.TabIndex = 37
        Me._lbl_5.Text = "OBJEKAT"
        '
        'lbl2
        '
        Me.lbl2.BackColor = System.Drawing.SystemColors.Control
        Me.lbl2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl2.Location = New System.Drawing.Point(159, 74)
        Me.lbl2.Name = "lbl2"
        Me.lbl2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl2.Size = New System.Drawing.Size(369, 19)
        Me.lbl2.TabIndex = 18
        '
        'lbl4
        '
        Me.lbl4.BackColor = System.Drawing.SystemColors.Control
        Me.lbl4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl4.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl4.Location = New System.Drawing.Point(551, 74)
        Me.lbl4.Name = "lbl4"
        Me.lbl4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl4.Size = New System.Drawing.Size(217, 19)
        Me.lbl4.TabIndex = 17
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(673, 105)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(9, 20)
        Me.Label3.TabIndex = 44
        Me.Label3.Text = "/"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(633, 105)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(9, 20)
        Me.Label2.TabIndex = 43
        Me.Label2.Text = "/"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(335, 105)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(9, 20)
        Me.Label1.TabIndex = 41
        Me.Label1.Text = "/"
        '
        '_lbl_3
        '
        Me._lbl_3.BackColor = System.Drawing.Color.Transparent
        Me._lbl_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._lbl_3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lbl_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lbl_3.Location = New System.Drawing.Point(552, 104)
        Me._lbl_3.Name = "_lbl_3"
        Me._lbl_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lbl_3.Size = New System.Drawing.Size(49, 19)
        Me._lbl_3.TabIndex = 42
        Me._lbl_3.Text = "DATUM"
        '
        '_lbl_2
        '
        Me._lbl_2.BackColor = System.Drawing.Color.Transparent
        Me._lbl_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._lbl_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lbl_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lbl_2.Location = New System.Drawing.Point(119, 104)
        Me._lbl_2.Name = "_lbl_2"
        Me._lbl_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lbl_2.Size = New System.Drawing.Size(115, 20)
        Me._lbl_2.TabIndex = 39
        Me._lbl_2.Text = "BROJ DOKUMENTA"
        '
        'T9
        '
        Me.T9.AcceptsReturn = True
        Me.T9.BackColor = System.Drawing.SystemColors.Window
        Me.T9.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T9.Enabled = False
        Me.T9.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T9.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T9.Location = New System.Drawing.Point(711, 153)
        Me.T9.MaxLength = 0
        Me.T9.Name = "T9"
        Me.T9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T9.Size = New System.Drawing.Size(56, 20)
        Me.T9.TabIndex = 9
        Me.T9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'T8
        '
        Me.T8.AcceptsReturn = True
        Me.T8.BackColor = System.Drawing.SystemColors.Window
        Me.T8.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T8.Enabled = False
        Me.T8.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T8.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T8.Location = New System.Drawing.Point(599, 153)
        Me.T8.MaxLength = 0
        Me.T8.Name = "T8"
        Me.T8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T8.Size = New System.Drawing.Size(32, 20)
        Me.T8.TabIndex = 8
        Me.T8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'T7
        '
        Me.T7.AcceptsReturn = True
        Me.T7.BackColor = System.Drawing.SystemColors.Window
        Me.T7.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T7.Enabled = False
        Me.T7.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T7.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T7.Location = New System.Drawing.Point(95, 153)
        Me.T7.MaxLength = 0
        Me.T7.Name = "T7"
        Me.T7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T7.Size = New System.Drawing.Size(32, 20)
        Me.T7.TabIndex = 7
        Me.T7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '_lbl_11
        '
        Me._lbl_11.BackColor = System.Drawing.Color.Transparent
        Me._lbl_11.Cursor = System.Windows.Forms.Cursors.Default
        Me._lbl_11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lbl_11.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lbl_11.Location = New System.Drawing.Point(655, 156)
        Me._lbl_11.Name = "_lbl_11"
        Me._lbl_11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lbl_11.Size = New System.Drawing.Size(50, 21)
        Me._lbl_11.TabIndex = 45
        Me._lbl_11.Text = "NALOG"
        '
        'L2
        '
        Me.L2.BackColor = System.Drawing.Color.Transparent
        Me.L2.Cursor = System.Windows.Forms.Cursors.Default
        Me.L2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.L2.Location = New System.Drawing.Point(552, 156)
        Me.L2.Name = "L2"
        Me.L2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.L2.Size = New System.Drawing.Size(25, 17)
        Me.L2.TabIndex = 33
        Me.L2.Text = "VD"
        '
        'lbl1
        '
        Me.lbl1.BackColor = System.Drawing.SystemColors.Control
        Me.lbl1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl1.Location = New System.Drawing.Point(159, 153)
        Me.lbl1.Name = "lbl1"
        Me.lbl1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl1.Size = New System.Drawing.Size(369, 19)
        Me.lbl1.TabIndex = 32
        '
        'L1
        '
        Me.L1.BackColor = System.Drawing.Color.Transparent
        Me.L1.Cursor = System.Windows.Forms.Cursors.Default
        Me.L1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.L1.Location = New System.Drawing.Point(32, 156)
        Me.L1.Name = "L1"
        Me.L1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.L1.Size = New System.Drawing.Size(25, 17)
        Me.L1.TabIndex = 31
        Me.L1.Text = "VP"
        '
        'T10
        '
        Me.T10.AcceptsReturn = True
        Me.T10.BackColor = System.Drawing.SystemColors.Window
        Me.T10.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T10.Enabled = False
        Me.T10.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T10.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T10.Location = New System.Drawing.Point(143, 206)
        Me.T10.MaxLength = 0
        Me.T10.Name = "T10"
        Me.T10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T10.Size = New System.Drawing.Size(81, 20)
        Me.T10.TabIndex = 10
        Me.T10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'T11
        '
        Me.T11.AcceptsReturn = True
        Me.T11.BackColor = System.Drawing.SystemColors.Window
        Me.T11.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T11.Enabled = False
        Me.T11.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T11.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T11.Location = New System.Drawing.Point(143, 232)
        Me.T11.MaxLength = 0
        Me.T11.Name = "T11"
        Me.T11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T11.Size = New System.Drawing.Size(80, 20)
        Me.T11.TabIndex = 11
        '
        'L3
        '
        Me.L3.BackColor = System.Drawing.Color.Transparent
        Me.L3.Cursor = System.Windows.Forms.Cursors.Default
        Me.L3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.L3.Location = New System.Drawing.Point(32, 209)
        Me.L3.Name = "L3"
        Me.L3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.L3.Size = New System.Drawing.Size(105, 19)
        Me.L3.TabIndex = 53
        Me.L3.Text = "MAGACIN PRIMA" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        '_lbl_12
        '
        Me._lbl_12.AutoSize = True
        Me._lbl_12.BackColor = System.Drawing.Color.Transparent
        Me._lbl_12.Cursor = System.Windows.Forms.Cursors.Default
        Me._lbl_12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lbl_12.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lbl_12.Location = New System.Drawing.Point(31, 235)
        Me._lbl_12.Name = "_lbl_12"
        Me._lbl_12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lbl_12.Size = New System.Drawing.Size(109, 13)
        Me._lbl_12.TabIndex = 52
        Me._lbl_12.Text = "BROJ OTPREMNICE"
        '
        'lbl5
        '
        Me.lbl5.BackColor = System.Drawing.SystemColors.Control
        Me.lbl5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl5.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl5.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl5.Location = New System.Drawing.Point(231, 206)
        Me.lbl5.Name = "lbl5"
        Me.lbl5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl5.Size = New System.Drawing.Size(353, 19)
        Me.lbl5.TabIndex = 51
        '
        'T16
        '
        Me.T16.AcceptsReturn = True
        Me.T16.BackColor = System.Drawing.SystemColors.Window
        Me.T16.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T16.Enabled = False
        Me.T16.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T16.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T16.Location = New System.Drawing.Point(560, 323)
        Me.T16.MaxLength = 0
        Me.T16.Name = "T16"
        Me.T16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T16.Size = New System.Drawing.Size(113, 20)
        Me.T16.TabIndex = 16
        Me.T16.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'T15
        '
        Me.T15.AcceptsReturn = True
        Me.T15.BackColor = System.Drawing.SystemColors.Window
        Me.T15.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T15.Enabled = False
        Me.T15.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T15.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T15.Location = New System.Drawing.Point(303, 323)
        Me.T15.MaxLength = 0
        Me.T15.Name = "T15"
        Me.T15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T15.Size = New System.Drawing.Size(113, 20)
        Me.T15.TabIndex = 15
        Me.T15.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'T14
        '
        Me.T14.AcceptsReturn = True
        Me.T14.BackColor = System.Drawing.SystemColors.Window
        Me.T14.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T14.Enabled = False
        Me.T14.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T14.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T14.Location = New System.Drawing.Point(159, 323)
        Me.T14.MaxLength = 0
        Me.T14.Name = "T14"
        Me.T14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T14.Size = New System.Drawing.Size(113, 20)
        Me.T14.TabIndex = 14
        Me.T14.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'T13
        '
        Me.T13.AcceptsReturn = True
        Me.T13.BackColor = System.Drawing.SystemColors.Window
        Me.T13.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T13.Enabled = False
        Me.T13.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T13.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T13.Location = New System.Drawing.Point(31, 323)
        Me.T13.MaxLength = 0
        Me.T13.Name = "T13"
        Me.T13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T13.Size = New System.Drawing.Size(97, 20)
        Me.T13.TabIndex = 13
        '
        'T12
        '
        Me.T12.AcceptsReturn = True
        Me.T12.BackColor = System.Drawing.SystemColors.Window
        Me.T12.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T12.Enabled = False
        Me.T12.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T12.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T12.Location = New System.Drawing.Point(215, 283)
        Me.T12.MaxLength = 0
        Me.T12.Name = "T12"
        Me.T12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T12.Size = New System.Drawing.Size(73, 20)
        Me.T12.TabIndex = 12
        '
        'L4
        '
        Me.L4.BackColor = System.Drawing.Color.Transparent
        Me.L4.Cursor = System.Windows.Forms.Cursors.Default
        Me.L4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.L4.Location = New System.Drawing.Point(156, 286)
        Me.L4.Name = "L4"
        Me.L4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.L4.Size = New System.Drawing.Size(54, 17)
        Me.L4.TabIndex = 39
        Me.L4.Text = "KONTO"
        '
        'lbl3
        '
        Me.lbl3.BackColor = System.Drawing.SystemColors.Control
        Me.lbl3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl3.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl3.Location = New System.Drawing.Point(319, 283)
        Me.lbl3.Name = "lbl3"
        Me.lbl3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl3.Size = New System.Drawing.Size(369, 19)
        Me.lbl3.TabIndex = 38
        '
        'LabelRK
        '
        Me.LabelRK.BackColor = System.Drawing.SystemColors.Control
        Me.LabelRK.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelRK.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelRK.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelRK.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelRK.Location = New System.Drawing.Point(702, 352)
        Me.LabelRK.Name = "LabelRK"
        Me.LabelRK.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LabelRK.Size = New System.Drawing.Size(65, 19)
        Me.LabelRK.TabIndex = 37
        Me.LabelRK.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbl10
        '
        Me.lbl10.BackColor = System.Drawing.SystemColors.Control
        Me.lbl10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl10.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl10.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl10.Location = New System.Drawing.Point(390, 352)
        Me.lbl10.Name = "lbl10"
        Me.lbl10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl10.Size = New System.Drawing.Size(33, 19)
        Me.lbl10.TabIndex = 36
        '
        'lbl9
        '
        Me.lbl9.BackColor = System.Drawing.SystemColors.Control
        Me.lbl9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl9.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl9.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl9.Location = New System.Drawing.Point(31, 352)
        Me.lbl9.Name = "lbl9"
        Me.lbl9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl9.Size = New System.Drawing.Size(353, 19)
        Me.lbl9.TabIndex = 35
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(335, 307)
        Me.Label10.Name = "Label10"
        Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label10.Size = New System.Drawing.Size(73, 17)
        Me.Label10.TabIndex = 34
        Me.Label10.Text = "CENA"
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Location = New System.Drawing.Point(183, 307)
        Me.Label9.Name = "Label9"
        Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label9.Size = New System.Drawing.Size(57, 17)
        Me.Label9.TabIndex = 33
        Me.Label9.Text = "KOLICINA"
        '
        'L5
        '
        Me.L5.BackColor = System.Drawing.Color.Transparent
        Me.L5.Cursor = System.Windows.Forms.Cursors.Default
        Me.L5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.L5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.L5.Location = New System.Drawing.Point(55, 307)
        Me.L5.Name = "L5"
        Me.L5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.L5.Size = New System.Drawing.Size(41, 17)
        Me.L5.TabIndex = 32
        Me.L5.Text = "SIFRA"
        '
        'cmdIspravkaZaglavlja
        '
        Me.cmdIspravkaZaglavlja.BackColor = System.Drawing.SystemColors.Control
        Me.cmdIspravkaZaglavlja.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdIspravkaZaglavlja.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdIspravkaZaglavlja.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdIspravkaZaglavlja.Location = New System.Drawing.Point(464, 624)
        Me.cmdIspravkaZaglavlja.Name = "cmdIspravkaZaglavlja"
        Me.cmdIspravkaZaglavlja.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdIspravkaZaglavlja.Size = New System.Drawing.Size(73, 36)
        Me.cmdIspravkaZaglavlja.TabIndex = 61
        Me.cmdIspravkaZaglavlja.Text = "Ispravka zaglavlja"
        Me.cmdIspravkaZaglavlja.UseVisualStyleBackColor = False
        '
        'cmdNov
        '
        Me.cmdNov.BackColor = System.Drawing.SystemColors.Control
        Me.cmdNov.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdNov.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdNov.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdNov.Location = New System.Drawing.Point(224, 624)
        Me.cmdNov.Name = "cmdNov"
        Me.cmdNov.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdNov.Size = New System.Drawing.Size(73, 36)
        Me.cmdNov.TabIndex = 60
        Me.cmdNov.Text = "Novi dokument"
        Me.cmdNov.UseVisualStyleBackColor = False
        '
        'cmdKraj
        '
        Me.cmdKraj.BackColor = System.Drawing.SystemColors.Control
        Me.cmdKraj.BackgroundImage = My.Resources.Resources.Bitmap5
        Me.cmdKraj.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.cmdKraj.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdKraj.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdKraj.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdKraj.Location = New System.Drawing.Point(695, 624)
        Me.cmdKraj.Name = "cmdKraj"
        Me.cmdKraj.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdKraj.Size = New System.Drawing.Size(73, 36)
        Me.cmdKraj.TabIndex = 59
        Me.cmdKraj.TabStop = False
        Me.cmdKraj.UseVisualStyleBackColor = False
        '
        'cmdIspravka
        '
        Me.cmdIspravka.BackColor = System.Drawing.SystemColors.Control
        Me.cmdIspravka.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdIspravka.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdIspravka.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdIspravka.Location = New System.Drawing.Point(382, 624)
        Me.cmdIspravka.Name = "cmdIspravka"
        Me.cmdIspravka.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdIspravka.Size = New System.Drawing.Size(73, 36)
        Me.cmdIspravka.TabIndex = 58
        Me.cmdIspravka.TabStop = False
        Me.cmdIspravka.Text = "&Ispravi dokument"
        Me.cmdIspravka.UseVisualStyleBackColor = False
        '
        'cmdUnos
        '
        Me.cmdUnos.BackColor = System.Drawing.SystemColors.Control
        Me.cmdUnos.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdUnos.Enabled = False
        Me.cmdUnos.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdUnos.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdUnos.Location = New System.Drawing.Point(303, 624)
        Me.cmdUnos.Name = "cmdUnos"
        Me.cmdUnos.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdUnos.Size = New System.Drawing.Size(73, 36)
        Me.cmdUnos.TabIndex = 57
        Me.cmdUnos.TabStop = False
        Me.cmdUnos.Text = "&Dopuni dokument"
        Me.cmdUnos.UseVisualStyleBackColor = False
        '
        'cmdStampa
        '
        Me.cmdStampa.BackColor = System.Drawing.SystemColors.Control
        Me.cmdStampa.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdStampa.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdStampa.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdStampa.Location = New System.Drawing.Point(543, 624)
        Me.cmdStampa.Name = "cmdStampa"
        Me.cmdStampa.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdStampa.Size = New System.Drawing.Size(73, 36)
        Me.cmdStampa.TabIndex = 56
        Me.cmdStampa.Text = "Stampa dokumenta"
        Me.cmdStampa.UseVisualStyleBackColor = False
        '
        'lblHELP
        '
        Me.lblHELP.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblHELP.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblHELP.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHELP.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblHELP.Location = New System.Drawing.Point(31, 591)
        Me.lblHELP.Name = "lblHELP"
        Me.lblHELP.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblHELP.Size = New System.Drawing.Size(736, 25)
        Me.lblHELP.TabIndex = 62
        Me.lblHELP.Text = "ENTER=napred  ESC=nazad  F2=nalazenje  F6=mod 'brisanje i ispravka'  F11=brisanje " & _
            "stavki  F8=Nov  F12=kraj rada  "
        Me.lblHELP.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.DataGridView1.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView1.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Sifra, Me.Kolicina, Me.Cena})
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView1.DefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridView1.Location = New System.Drawing.Point(31, 381)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView1.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridView1.Size = New System.Drawing.Size(736, 207)
        Me.DataGridView1.TabIndex = 63
        '
        'Sifra
        '
        Me.Sifra.DataPropertyName = "SifArtikla"
        Me.Sifra.HeaderText = "Sifra"
        Me.Sifra.Name = "Sifra"
        Me.Sifra.ReadOnly = True
        Me.Sifra.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Sifra.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Sifra.Width = 34
        '
        'Kolicina
        '
        Me.Kolicina.DataPropertyName = "Kolicina"
        Me.Kolicina.HeaderText = "Kolicina"
        Me.Kolicina.Name = "Kolicina"
        Me.Kolicina.ReadOnly = True
        Me.Kolicina.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Kolicina.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Kolicina.Width = 50
        '
        'Cena
        '
        Me.Cena.DataPropertyName = "VpCena"
        Me.Cena.HeaderText = "Cena"
        Me.Cena.Name = "Cena"
        Me.Cena.ReadOnly = True
        Me.Cena.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Cena.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Cena.Width = 38
        '
        'Line1
        '
        Me.Line1.BackColor = System.Drawing.Color.Blue
        Me.Line1.Location = New System.Drawing.Point(-4, 48)
        Me.Line1.Name = "Line1"
        Me.Line1.Size = New System.Drawing.Size(810, 1)
        Me.Line1.TabIndex = 116
        '
        'Zaglavlje
        '
        Me.Zaglavlje.AutoSize = True
        Me.Zaglavlje.ForeColor = System.Drawing.Color.Red
        Me.Zaglavlje.Location = New System.Drawing.Point(1, 49)
        Me.Zaglavlje.Name = "Zaglavlje"
        Me.Zaglavlje.Size = New System.Drawing.Size(50, 13)
        Me.Zaglavlje.TabIndex = 122
        Me.Zaglavlje.Text = "Zaglavlje"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.ForeColor = System.Drawing.Color.Red
        Me.Label12.Location = New System.Drawing.Point(1, 137)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(74, 13)
        Me.Label12.TabIndex = 123
        Me.Label12.Text = "Knjigovodstvo"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.ForeColor = System.Drawing.Color.Red
        Me.Label13.Location = New System.Drawing.Point(1, 193)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(88, 13)
        Me.Label13.TabIndex = 124
        Me.Label13.Text = "Izvorni dokument"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.ForeColor = System.Drawing.Color.Red
        Me.Label14.Location = New System.Drawing.Point(1, 266)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(41, 13)
        Me.Label14.TabIndex = 125
        Me.Label14.Text = "Stavke"
        '
        'lblStanje
        '
        Me.lblStanje.AutoSize = True
        Me.lblStanje.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblStanje.Location = New System.Drawing.Point(559, 352)
        Me.lblStanje.Name = "lblStanje"
        Me.lblStanje.Size = New System.Drawing.Size(114, 15)
        Me.lblStanje.TabIndex = 126
        Me.lblStanje.Text = "                                   "
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Blue
        Me.Label4.Location = New System.Drawing.Point(-4, 137)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(810, 1)
        Me.Label4.TabIndex = 127
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.Blue
        Me.Label15.Location = New System.Drawing.Point(-4, 192)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(810, 1)
        Me.Label15.TabIndex = 128
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.Blue
        Me.Label16.Location = New System.Drawing.Point(-4, 266)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(810, 1)
        Me.Label16.TabIndex = 129
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Blue
        Me.Label6.Location = New System.Drawing.Point(-4, 381)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(810, 1)
        Me.Label6.TabIndex = 130
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(496, 350)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(43, 13)
        Me.Label5.TabIndex = 132
        Me.Label5.Text = "Stanje :"
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.KarticaKupcaToolStripMenuItem, Me.NOVIToolStripMenuItem, Me.STAMPAToolStripMenuItem, Me.KRAJToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(146, 92)
        '
        'KarticaKupcaToolStripMenuItem
        '
        Me.KarticaKupcaToolStripMenuItem.Name = "KarticaKupcaToolStripMenuItem"
        Me.KarticaKupcaToolStripMenuItem.Size = New System.Drawing.Size(145, 22)
        Me.KarticaKupcaToolStripMenuItem.Text = "Kartica kupca"
        '
        'NOVIToolStripMenuItem
        '
        Me.NOVIToolStripMenuItem.Name = "NOVIToolStripMenuItem"
        Me.NOVIToolStripMenuItem.Size = New System.Drawing.Size(145, 22)
        Me.NOVIToolStripMenuItem.Text = "NOVI"
        '
        'STAMPAToolStripMenuItem
        '
        Me.STAMPAToolStripMenuItem.Name = "STAMPAToolStripMenuItem"
        Me.STAMPAToolStripMenuItem.Size = New System.Drawing.Size(145, 22)
        Me.STAMPAToolStripMenuItem.Text = "STAMPA"
        '
        'KRAJToolStripMenuItem
        '
        Me.KRAJToolStripMenuItem.Name = "KRAJToolStripMenuItem"
        Me.KRAJToolStripMenuItem.Size = New System.Drawing.Size(145, 22)
        Me.KRAJToolStripMenuItem.Text = "KRAJ"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.KARTICAToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 666)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(802, 24)
        Me.MenuStrip1.TabIndex = 135
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'KARTICAToolStripMenuItem
        '
        Me.KARTICAToolStripMenuItem.Name = "KARTICAToolStripMenuItem"
        Me.KARTICAToolStripMenuItem.Size = New System.Drawing.Size(67, 20)
        Me.KARTICAToolStripMenuItem.Text = "KARTICA"
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(178, 466)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(438, 18)
        Me.ProgressBar1.TabIndex = 546
        Me.ProgressBar1.Visible = False
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Font = New System.Drawing.Font("Arial", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.Fuchsia
        Me.Label20.Location = New System.Drawing.Point(263, 270)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(25, 10)
        Me.Label20.TabIndex = 547
        Me.Label20.Text = "F2 F8"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Arial", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Fuchsia
        Me.Label7.Location = New System.Drawing.Point(102, 310)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(38, 10)
        Me.Label7.TabIndex = 548
        Me.Label7.Text = "F2 F8  F1"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Arial", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Fuchsia
        Me.Label8.Location = New System.Drawing.Point(103, 140)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(25, 10)
        Me.Label8.TabIndex = 549
        Me.Label8.Text = "F2 F8"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Arial", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Fuchsia
        Me.Label11.Location = New System.Drawing.Point(605, 140)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(25, 10)
        Me.Label11.TabIndex = 550
        Me.Label11.Text = "F2 F8"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Font = New System.Drawing.Font("Arial", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Fuchsia
        Me.Label17.Location = New System.Drawing.Point(199, 195)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(25, 10)
        Me.Label17.TabIndex = 551
        Me.Label17.Text = "F2 F8"
        '
        'frmRobMedj
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(802, 690)
        Me.ContextMenuStrip = Me.ContextMenuStrip1
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.lblStanje)
        Me.Controls.Add(Me.Zaglavlje)
        Me.Controls.Add(Me.Line1)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.T15)
        Me.Controls.Add(Me.cmdKraj)
        Me.Controls.Add(Me.cmdIspravkaZaglavlja)
        Me.Controls.Add(Me.cmdNov)
        Me.Controls.Add(Me.cmdIspravka)
        Me.Controls.Add(Me.T14)
        Me.Controls.Add(Me.cmdUnos)
        Me.Controls.Add(Me.cmdStampa)
        Me.Controls.Add(Me.lblHELP)
        Me.Controls.Add(Me.T10)
        Me.Controls.Add(Me.T16)
        Me.Controls.Add(Me.T13)
        Me.Controls.Add(Me.T11)
        Me.Controls.Add(Me.T12)
        Me.Controls.Add(Me.T9)
        Me.Controls.Add(Me.L3)
        Me.Controls.Add(Me.L4)
        Me.Controls.Add(Me.lbl3)
        Me.Controls.Add(Me.T8)
        Me.Controls.Add(Me._lbl_12)
        Me.Controls.Add(Me.lbl10)
        Me.Controls.Add(Me.LabelRK)
        Me.Controls.Add(Me.lbl5)
        Me.Controls.Add(Me.T7)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.lbl9)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me._lbl_11)
        Me.Controls.Add(Me.L5)
        Me.Controls.Add(Me.L2)
        Me.Controls.Add(Me.lbl1)
        Me.Controls.Add(Me.T2)
        Me.Controls.Add(Me.L1)
        Me.Controls.Add(Me.T1)
        Me.Controls.Add(Me.T6)
        Me.Controls.Add(Me.T0)
        Me.Controls.Add(Me.T5)
        Me.Controls.Add(Me.lbl0)
        Me.Controls.Add(Me.T4)
        Me.Controls.Add(Me._lbl_0)
        Me.Controls.Add(Me.T3)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me._lbl_3)
        Me.Controls.Add(Me._lbl_2)
        Me.Controls.Add(Me._lbl_5)
        Me.Controls.Add(Me.lbl2)
        Me.Controls.Add(Me.lbl4)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label3)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.Name = "frmRobMedj"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "MEDJU LAGER"
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

#End Region
End Class
