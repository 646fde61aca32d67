Partial Class frmRobFakKredit
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmRobFakKredit))
        Me.T0 = New System.Windows.Forms.TextBox
        Me._lbl_0 = New System.Windows.Forms.Label
        Me.lb0 = New System.Windows.Forms.Label
        Me.T3 = New System.Windows.Forms.TextBox
        Me.T4 = New System.Windows.Forms.TextBox
        Me.T5 = New System.Windows.Forms.TextBox
        Me.T6 = New System.Windows.Forms.TextBox
        Me.T2 = New System.Windows.Forms.TextBox
        Me.T1 = New System.Windows.Forms.TextBox
        Me._lbl_2 = New System.Windows.Forms.Label
        Me._lbl_3 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.lb4 = New System.Windows.Forms.Label
        Me.lb2 = New System.Windows.Forms.Label
        Me._lbl_5 = New System.Windows.Forms.Label
        Me.Line1 = New System.Windows.Forms.Label
        Me.T7 = New System.Windows.Forms.TextBox
        Me.T8 = New System.Windows.Forms.TextBox
        Me.T9 = New System.Windows.Forms.TextBox
        Me._lbl_4 = New System.Windows.Forms.Label
        Me.lb1 = New System.Windows.Forms.Label
        Me._lbl_10 = New System.Windows.Forms.Label
        Me._lbl_11 = New System.Windows.Forms.Label
        Me.T16 = New System.Windows.Forms.TextBox
        Me.T18 = New System.Windows.Forms.TextBox
        Me.T17 = New System.Windows.Forms.TextBox
        Me.T10 = New System.Windows.Forms.TextBox
        Me.T11 = New System.Windows.Forms.TextBox
        Me.T12 = New System.Windows.Forms.TextBox
        Me.T13 = New System.Windows.Forms.TextBox
        Me.T14 = New System.Windows.Forms.TextBox
        Me.T15 = New System.Windows.Forms.TextBox
        Me.T19 = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.lb6 = New System.Windows.Forms.Label
        Me._lbl_12 = New System.Windows.Forms.Label
        Me.lb5 = New System.Windows.Forms.Label
        Me.lb14 = New System.Windows.Forms.Label
        Me._lbl_15 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me._lbl_16 = New System.Windows.Forms.Label
        Me._lbl_17 = New System.Windows.Forms.Label
        Me._lbl_18 = New System.Windows.Forms.Label
        Me._lbl_22 = New System.Windows.Forms.Label
        Me.T21 = New System.Windows.Forms.TextBox
        Me.T22 = New System.Windows.Forms.TextBox
        Me.T23 = New System.Windows.Forms.TextBox
        Me.T24 = New System.Windows.Forms.TextBox
        Me.T25 = New System.Windows.Forms.TextBox
        Me.T26 = New System.Windows.Forms.TextBox
        Me.T20 = New System.Windows.Forms.TextBox
        Me.lb11 = New System.Windows.Forms.Label
        Me.LabelRK = New System.Windows.Forms.Label
        Me.lb12 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.lb9 = New System.Windows.Forms.Label
        Me.lb10 = New System.Windows.Forms.Label
        Me.lb7 = New System.Windows.Forms.Label
        Me.lb8 = New System.Windows.Forms.Label
        Me.lb15 = New System.Windows.Forms.Label
        Me.lb3 = New System.Windows.Forms.Label
        Me._lbl_6 = New System.Windows.Forms.Label
        Me.DataGridView1 = New System.Windows.Forms.DataGridView
        Me.Sifra = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Kolicina = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Cena = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Zaglavlje = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.cmdIspravkaZaglavlja = New System.Windows.Forms.Button
        Me.cmdNov = New System.Windows.Forms.Button
        Me.cmdIspravka = New System.Windows.Forms.Button
        Me.cmdUnos = New System.Windows.Forms.Button
        Me.cmdStampa = New System.Windows.Forms.Button
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.KarticaKupcaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.KarticaRobeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.LagerListaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.NovToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DopuniDokumentToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.IspraviDokumentToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.IspraviZaglavljeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.StampajDokumentToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.BrisiStavkuToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.cmdKraj = New System.Windows.Forms.Button
        Me.lbKontoA = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.lblHELP = New System.Windows.Forms.Label
        Me.Label31 = New System.Windows.Forms.Label
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip1.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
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
        Me.T0.Location = New System.Drawing.Point(212, 17)
        Me.T0.MaxLength = 0
        Me.T0.Name = "T0"
        Me.T0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T0.Size = New System.Drawing.Size(73, 20)
        Me.T0.TabIndex = 0
        Me.T0.TabStop = False
        Me.T0.Text = " "
        Me.T0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '_lbl_0
        '
        Me._lbl_0.BackColor = System.Drawing.Color.Transparent
        Me._lbl_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._lbl_0.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lbl_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lbl_0.Location = New System.Drawing.Point(157, 20)
        Me._lbl_0.Name = "_lbl_0"
        Me._lbl_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lbl_0.Size = New System.Drawing.Size(49, 19)
        Me._lbl_0.TabIndex = 160
        Me._lbl_0.Text = "FIRMA"
        '
        'lb0
        '
        Me.lb0.BackColor = System.Drawing.Color.Transparent
        Me.lb0.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lb0.Cursor = System.Windows.Forms.Cursors.Default
        Me.lb0.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lb0.Location = New System.Drawing.Point(292, 17)
        Me.lb0.Name = "lb0"
        Me.lb0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lb0.Size = New System.Drawing.Size(369, 19)
        Me.lb0.TabIndex = 159
        Me.lb0.Text = " "
        '
        'T3
        '
        Me.T3.AcceptsReturn = True
        Me.T3.BackColor = System.Drawing.SystemColors.Window
        Me.T3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T3.Enabled = False
        Me.T3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T3.Location = New System.Drawing.Point(332, 99)
        Me.T3.MaxLength = 20
        Me.T3.Name = "T3"
        Me.T3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T3.Size = New System.Drawing.Size(105, 20)
        Me.T3.TabIndex = 3
        '
        'T4
        '
        Me.T4.AcceptsReturn = True
        Me.T4.BackColor = System.Drawing.Color.White
        Me.T4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T4.Enabled = False
        Me.T4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T4.Location = New System.Drawing.Point(588, 99)
        Me.T4.MaxLength = 2
        Me.T4.Name = "T4"
        Me.T4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T4.Size = New System.Drawing.Size(25, 20)
        Me.T4.TabIndex = 4
        Me.T4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'T5
        '
        Me.T5.AcceptsReturn = True
        Me.T5.BackColor = System.Drawing.Color.White
        Me.T5.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T5.Enabled = False
        Me.T5.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T5.Location = New System.Drawing.Point(628, 99)
        Me.T5.MaxLength = 2
        Me.T5.Name = "T5"
        Me.T5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T5.Size = New System.Drawing.Size(25, 20)
        Me.T5.TabIndex = 5
        Me.T5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'T6
        '
        Me.T6.AcceptsReturn = True
        Me.T6.BackColor = System.Drawing.Color.White
        Me.T6.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T6.Enabled = False
        Me.T6.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T6.Location = New System.Drawing.Point(667, 99)
        Me.T6.MaxLength = 2
        Me.T6.Name = "T6"
        Me.T6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T6.Size = New System.Drawing.Size(25, 20)
        Me.T6.TabIndex = 6
        Me.T6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'T2
        '
        Me.T2.AcceptsReturn = True
        Me.T2.BackColor = System.Drawing.Color.White
        Me.T2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T2.Enabled = False
        Me.T2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T2.Location = New System.Drawing.Point(212, 99)
        Me.T2.MaxLength = 20
        Me.T2.Name = "T2"
        Me.T2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T2.Size = New System.Drawing.Size(89, 20)
        Me.T2.TabIndex = 2
        Me.T2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'T1
        '
        Me.T1.AcceptsReturn = True
        Me.T1.BackColor = System.Drawing.SystemColors.Window
        Me.T1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T1.Location = New System.Drawing.Point(76, 68)
        Me.T1.MaxLength = 0
        Me.T1.Name = "T1"
        Me.T1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T1.Size = New System.Drawing.Size(56, 20)
        Me.T1.TabIndex = 1
        Me.T1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '_lbl_2
        '
        Me._lbl_2.BackColor = System.Drawing.Color.Transparent
        Me._lbl_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._lbl_2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lbl_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lbl_2.Location = New System.Drawing.Point(101, 103)
        Me._lbl_2.Name = "_lbl_2"
        Me._lbl_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lbl_2.Size = New System.Drawing.Size(105, 15)
        Me._lbl_2.TabIndex = 173
        Me._lbl_2.Text = "BROJ DOKUMENTA"
        '
        '_lbl_3
        '
        Me._lbl_3.BackColor = System.Drawing.Color.Transparent
        Me._lbl_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._lbl_3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lbl_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lbl_3.Location = New System.Drawing.Point(533, 102)
        Me._lbl_3.Name = "_lbl_3"
        Me._lbl_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lbl_3.Size = New System.Drawing.Size(49, 15)
        Me._lbl_3.TabIndex = 172
        Me._lbl_3.Text = "DATUM"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(316, 103)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(9, 20)
        Me.Label1.TabIndex = 171
        Me.Label1.Text = "/"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(655, 101)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(9, 20)
        Me.Label2.TabIndex = 56
        Me.Label2.Text = "/"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(615, 101)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(9, 20)
        Me.Label3.TabIndex = 169
        Me.Label3.Text = "/"
        '
        'lb4
        '
        Me.lb4.BackColor = System.Drawing.Color.Transparent
        Me.lb4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lb4.Cursor = System.Windows.Forms.Cursors.Default
        Me.lb4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lb4.Location = New System.Drawing.Point(532, 68)
        Me.lb4.Name = "lb4"
        Me.lb4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lb4.Size = New System.Drawing.Size(217, 19)
        Me.lb4.TabIndex = 168
        '
        'lb2
        '
        Me.lb2.BackColor = System.Drawing.Color.Transparent
        Me.lb2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lb2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lb2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lb2.Location = New System.Drawing.Point(140, 68)
        Me.lb2.Name = "lb2"
        Me.lb2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lb2.Size = New System.Drawing.Size(369, 19)
        Me.lb2.TabIndex = 167
        '
        '_lbl_5
        '
        Me._lbl_5.BackColor = System.Drawing.Color.Transparent
        Me._lbl_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._lbl_5.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lbl_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lbl_5.Location = New System.Drawing.Point(15, 71)
        Me._lbl_5.Name = "_lbl_5"
        Me._lbl_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lbl_5.Size = New System.Drawing.Size(57, 17)
        Me._lbl_5.TabIndex = 166
        Me._lbl_5.Text = "OBJEKAT"
        '
        'Line1
        '
        Me.Line1.BackColor = System.Drawing.Color.Blue
        Me.Line1.Location = New System.Drawing.Point(-2, 52)
        Me.Line1.Name = "Line1"
        Me.Line1.Size = New System.Drawing.Size(810, 1)
        Me.Line1.TabIndex = 175
        '
        'T7
        '
        Me.T7.AcceptsReturn = True
        Me.T7.BackColor = System.Drawing.SystemColors.Window
        Me.T7.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T7.Enabled = False
        Me.T7.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T7.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T7.Location = New System.Drawing.Point(77, 143)
        Me.T7.MaxLength = 0
        Me.T7.Name = "T7"
        Me.T7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T7.Size = New System.Drawing.Size(32, 20)
        Me.T7.TabIndex = 7
        Me.T7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'T8
        '
        Me.T8.AcceptsReturn = True
        Me.T8.BackColor = System.Drawing.SystemColors.Window
        Me.T8.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T8.Enabled = False
        Me.T8.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T8.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T8.Location = New System.Drawing.Point(599, 141)
        Me.T8.MaxLength = 0
        Me.T8.Name = "T8"
        Me.T8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T8.Size = New System.Drawing.Size(32, 20)
        Me.T8.TabIndex = 8
        Me.T8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'T9
        '
        Me.T9.AcceptsReturn = True
        Me.T9.BackColor = System.Drawing.SystemColors.Window
        Me.T9.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T9.Enabled = False
        Me.T9.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T9.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T9.Location = New System.Drawing.Point(717, 141)
        Me.T9.MaxLength = 0
        Me.T9.Name = "T9"
        Me.T9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T9.Size = New System.Drawing.Size(56, 20)
        Me.T9.TabIndex = 9
        Me.T9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '_lbl_4
        '
        Me._lbl_4.BackColor = System.Drawing.Color.Transparent
        Me._lbl_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._lbl_4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lbl_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lbl_4.Location = New System.Drawing.Point(15, 145)
        Me._lbl_4.Name = "_lbl_4"
        Me._lbl_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lbl_4.Size = New System.Drawing.Size(25, 17)
        Me._lbl_4.TabIndex = 182
        Me._lbl_4.Text = "VP"
        '
        'lb1
        '
        Me.lb1.BackColor = System.Drawing.Color.Transparent
        Me.lb1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lb1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lb1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lb1.Location = New System.Drawing.Point(117, 143)
        Me.lb1.Name = "lb1"
        Me.lb1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lb1.Size = New System.Drawing.Size(312, 19)
        Me.lb1.TabIndex = 181
        '
        '_lbl_10
        '
        Me._lbl_10.BackColor = System.Drawing.Color.Transparent
        Me._lbl_10.Cursor = System.Windows.Forms.Cursors.Default
        Me._lbl_10.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lbl_10.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lbl_10.Location = New System.Drawing.Point(568, 144)
        Me._lbl_10.Name = "_lbl_10"
        Me._lbl_10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lbl_10.Size = New System.Drawing.Size(25, 17)
        Me._lbl_10.TabIndex = 180
        Me._lbl_10.Text = "VD"
        '
        '_lbl_11
        '
        Me._lbl_11.BackColor = System.Drawing.Color.Transparent
        Me._lbl_11.Cursor = System.Windows.Forms.Cursors.Default
        Me._lbl_11.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lbl_11.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lbl_11.Location = New System.Drawing.Point(670, 144)
        Me._lbl_11.Name = "_lbl_11"
        Me._lbl_11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lbl_11.Size = New System.Drawing.Size(41, 17)
        Me._lbl_11.TabIndex = 179
        Me._lbl_11.Text = "NALOG"
        '
        'T16
        '
        Me.T16.AcceptsReturn = True
        Me.T16.BackColor = System.Drawing.SystemColors.Window
        Me.T16.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T16.Enabled = False
        Me.T16.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T16.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T16.Location = New System.Drawing.Point(543, 221)
        Me.T16.MaxLength = 40
        Me.T16.Name = "T16"
        Me.T16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T16.Size = New System.Drawing.Size(253, 20)
        Me.T16.TabIndex = 16
        '
        'T18
        '
        Me.T18.AcceptsReturn = True
        Me.T18.BackColor = System.Drawing.SystemColors.Window
        Me.T18.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T18.Enabled = False
        Me.T18.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T18.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T18.Location = New System.Drawing.Point(236, 251)
        Me.T18.MaxLength = 50
        Me.T18.Name = "T18"
        Me.T18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T18.Size = New System.Drawing.Size(330, 20)
        Me.T18.TabIndex = 18
        '
        'T17
        '
        Me.T17.AcceptsReturn = True
        Me.T17.BackColor = System.Drawing.SystemColors.Window
        Me.T17.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T17.Enabled = False
        Me.T17.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T17.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T17.Location = New System.Drawing.Point(70, 250)
        Me.T17.MaxLength = 10
        Me.T17.Name = "T17"
        Me.T17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T17.Size = New System.Drawing.Size(105, 20)
        Me.T17.TabIndex = 17
        '
        'T10
        '
        Me.T10.AcceptsReturn = True
        Me.T10.BackColor = System.Drawing.SystemColors.Window
        Me.T10.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T10.Enabled = False
        Me.T10.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T10.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T10.Location = New System.Drawing.Point(109, 189)
        Me.T10.MaxLength = 0
        Me.T10.Name = "T10"
        Me.T10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T10.Size = New System.Drawing.Size(65, 20)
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
        Me.T11.Location = New System.Drawing.Point(73, 221)
        Me.T11.MaxLength = 50
        Me.T11.Name = "T11"
        Me.T11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T11.Size = New System.Drawing.Size(105, 20)
        Me.T11.TabIndex = 11
        '
        'T12
        '
        Me.T12.AcceptsReturn = True
        Me.T12.BackColor = System.Drawing.SystemColors.Window
        Me.T12.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T12.Enabled = False
        Me.T12.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T12.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T12.Location = New System.Drawing.Point(229, 221)
        Me.T12.MaxLength = 0
        Me.T12.Name = "T12"
        Me.T12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T12.Size = New System.Drawing.Size(25, 20)
        Me.T12.TabIndex = 12
        Me.T12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'T13
        '
        Me.T13.AcceptsReturn = True
        Me.T13.BackColor = System.Drawing.SystemColors.Window
        Me.T13.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T13.Enabled = False
        Me.T13.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T13.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T13.Location = New System.Drawing.Point(264, 221)
        Me.T13.MaxLength = 0
        Me.T13.Name = "T13"
        Me.T13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T13.Size = New System.Drawing.Size(25, 20)
        Me.T13.TabIndex = 13
        Me.T13.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'T14
        '
        Me.T14.AcceptsReturn = True
        Me.T14.BackColor = System.Drawing.SystemColors.Window
        Me.T14.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T14.Enabled = False
        Me.T14.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T14.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T14.Location = New System.Drawing.Point(300, 221)
        Me.T14.MaxLength = 0
        Me.T14.Name = "T14"
        Me.T14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T14.Size = New System.Drawing.Size(25, 20)
        Me.T14.TabIndex = 14
        Me.T14.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'T15
        '
        Me.T15.AcceptsReturn = True
        Me.T15.BackColor = System.Drawing.SystemColors.Window
        Me.T15.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T15.Enabled = False
        Me.T15.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T15.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T15.Location = New System.Drawing.Point(367, 222)
        Me.T15.MaxLength = 20
        Me.T15.Name = "T15"
        Me.T15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T15.Size = New System.Drawing.Size(95, 20)
        Me.T15.TabIndex = 15
        '
        'T19
        '
        Me.T19.AcceptsReturn = True
        Me.T19.BackColor = System.Drawing.SystemColors.Window
        Me.T19.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T19.Enabled = False
        Me.T19.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T19.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T19.Location = New System.Drawing.Point(639, 250)
        Me.T19.MaxLength = 20
        Me.T19.Name = "T19"
        Me.T19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T19.Size = New System.Drawing.Size(157, 20)
        Me.T19.TabIndex = 19
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label7.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(181, 253)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label7.Size = New System.Drawing.Size(55, 17)
        Me.Label7.TabIndex = 204
        Me.Label7.Text = "ADRESA"
        '
        'lb6
        '
        Me.lb6.BackColor = System.Drawing.Color.Transparent
        Me.lb6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lb6.Cursor = System.Windows.Forms.Cursors.Default
        Me.lb6.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lb6.Location = New System.Drawing.Point(38, 309)
        Me.lb6.Name = "lb6"
        Me.lb6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lb6.Size = New System.Drawing.Size(105, 17)
        Me.lb6.TabIndex = 202
        Me.lb6.Visible = False
        '
        '_lbl_12
        '
        Me._lbl_12.BackColor = System.Drawing.Color.Transparent
        Me._lbl_12.Cursor = System.Windows.Forms.Cursors.Default
        Me._lbl_12.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lbl_12.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lbl_12.Location = New System.Drawing.Point(2, 191)
        Me._lbl_12.Name = "_lbl_12"
        Me._lbl_12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lbl_12.Size = New System.Drawing.Size(73, 17)
        Me._lbl_12.TabIndex = 201
        Me._lbl_12.Text = "KUPAC"
        '
        'lb5
        '
        Me.lb5.BackColor = System.Drawing.Color.Transparent
        Me.lb5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lb5.Cursor = System.Windows.Forms.Cursors.Default
        Me.lb5.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lb5.Location = New System.Drawing.Point(180, 189)
        Me.lb5.Name = "lb5"
        Me.lb5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lb5.Size = New System.Drawing.Size(353, 19)
        Me.lb5.TabIndex = 200
        '
        'lb14
        '
        Me.lb14.BackColor = System.Drawing.Color.Transparent
        Me.lb14.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lb14.Cursor = System.Windows.Forms.Cursors.Default
        Me.lb14.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lb14.Location = New System.Drawing.Point(540, 189)
        Me.lb14.Name = "lb14"
        Me.lb14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lb14.Size = New System.Drawing.Size(217, 19)
        Me.lb14.TabIndex = 199
        '
        '_lbl_15
        '
        Me._lbl_15.BackColor = System.Drawing.Color.Transparent
        Me._lbl_15.Cursor = System.Windows.Forms.Cursors.Default
        Me._lbl_15.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lbl_15.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lbl_15.Location = New System.Drawing.Point(331, 224)
        Me._lbl_15.Name = "_lbl_15"
        Me._lbl_15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lbl_15.Size = New System.Drawing.Size(37, 17)
        Me._lbl_15.TabIndex = 198
        Me._lbl_15.Text = "JMBG"
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(290, 225)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(9, 20)
        Me.Label5.TabIndex = 197
        Me.Label5.Text = "/"
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(254, 225)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(9, 20)
        Me.Label6.TabIndex = 196
        Me.Label6.Text = "/"
        '
        '_lbl_16
        '
        Me._lbl_16.BackColor = System.Drawing.Color.Transparent
        Me._lbl_16.Cursor = System.Windows.Forms.Cursors.Default
        Me._lbl_16.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lbl_16.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lbl_16.Location = New System.Drawing.Point(182, 224)
        Me._lbl_16.Name = "_lbl_16"
        Me._lbl_16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lbl_16.Size = New System.Drawing.Size(49, 15)
        Me._lbl_16.TabIndex = 195
        Me._lbl_16.Text = "DATUM"
        '
        '_lbl_17
        '
        Me._lbl_17.BackColor = System.Drawing.Color.Transparent
        Me._lbl_17.Cursor = System.Windows.Forms.Cursors.Default
        Me._lbl_17.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lbl_17.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lbl_17.Location = New System.Drawing.Point(2, 224)
        Me._lbl_17.Name = "_lbl_17"
        Me._lbl_17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lbl_17.Size = New System.Drawing.Size(70, 15)
        Me._lbl_17.TabIndex = 194
        Me._lbl_17.Text = "BR FISKALA"
        '
        '_lbl_18
        '
        Me._lbl_18.BackColor = System.Drawing.Color.Transparent
        Me._lbl_18.Cursor = System.Windows.Forms.Cursors.Default
        Me._lbl_18.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lbl_18.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lbl_18.Location = New System.Drawing.Point(475, 225)
        Me._lbl_18.Name = "_lbl_18"
        Me._lbl_18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lbl_18.Size = New System.Drawing.Size(74, 15)
        Me._lbl_18.TabIndex = 193
        Me._lbl_18.Text = "IME PREZIME"
        '
        '_lbl_22
        '
        Me._lbl_22.BackColor = System.Drawing.Color.Transparent
        Me._lbl_22.Cursor = System.Windows.Forms.Cursors.Default
        Me._lbl_22.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lbl_22.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lbl_22.Location = New System.Drawing.Point(571, 253)
        Me._lbl_22.Name = "_lbl_22"
        Me._lbl_22.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lbl_22.Size = New System.Drawing.Size(59, 15)
        Me._lbl_22.TabIndex = 191
        Me._lbl_22.Text = "DODATAK"
        '
        'T21
        '
        Me.T21.AcceptsReturn = True
        Me.T21.BackColor = System.Drawing.SystemColors.Window
        Me.T21.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T21.Enabled = False
        Me.T21.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T21.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T21.Location = New System.Drawing.Point(35, 350)
        Me.T21.MaxLength = 20
        Me.T21.Name = "T21"
        Me.T21.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T21.Size = New System.Drawing.Size(97, 20)
        Me.T21.TabIndex = 21
        '
        'T22
        '
        Me.T22.AcceptsReturn = True
        Me.T22.BackColor = System.Drawing.SystemColors.Window
        Me.T22.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T22.Enabled = False
        Me.T22.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T22.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T22.Location = New System.Drawing.Point(138, 350)
        Me.T22.MaxLength = 0
        Me.T22.Name = "T22"
        Me.T22.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T22.Size = New System.Drawing.Size(121, 20)
        Me.T22.TabIndex = 22
        Me.T22.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'T23
        '
        Me.T23.AcceptsReturn = True
        Me.T23.BackColor = System.Drawing.SystemColors.Window
        Me.T23.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T23.Enabled = False
        Me.T23.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T23.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T23.Location = New System.Drawing.Point(264, 350)
        Me.T23.MaxLength = 0
        Me.T23.Name = "T23"
        Me.T23.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T23.Size = New System.Drawing.Size(121, 20)
        Me.T23.TabIndex = 23
        Me.T23.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'T24
        '
        Me.T24.AcceptsReturn = True
        Me.T24.BackColor = System.Drawing.SystemColors.Window
        Me.T24.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T24.Enabled = False
        Me.T24.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T24.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T24.Location = New System.Drawing.Point(391, 350)
        Me.T24.MaxLength = 0
        Me.T24.Name = "T24"
        Me.T24.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T24.Size = New System.Drawing.Size(33, 20)
        Me.T24.TabIndex = 24
        Me.T24.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'T25
        '
        Me.T25.AcceptsReturn = True
        Me.T25.BackColor = System.Drawing.SystemColors.Window
        Me.T25.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T25.Enabled = False
        Me.T25.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T25.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T25.Location = New System.Drawing.Point(693, 350)
        Me.T25.MaxLength = 0
        Me.T25.Name = "T25"
        Me.T25.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T25.Size = New System.Drawing.Size(41, 20)
        Me.T25.TabIndex = 25
        Me.T25.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'T26
        '
        Me.T26.AcceptsReturn = True
        Me.T26.BackColor = System.Drawing.SystemColors.Window
        Me.T26.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T26.Enabled = False
        Me.T26.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T26.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T26.Location = New System.Drawing.Point(740, 350)
        Me.T26.MaxLength = 0
        Me.T26.Name = "T26"
        Me.T26.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T26.Size = New System.Drawing.Size(33, 20)
        Me.T26.TabIndex = 26
        Me.T26.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'T20
        '
        Me.T20.AcceptsReturn = True
        Me.T20.BackColor = System.Drawing.SystemColors.Window
        Me.T20.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T20.Enabled = False
        Me.T20.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T20.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T20.Location = New System.Drawing.Point(229, 310)
        Me.T20.MaxLength = 10
        Me.T20.Name = "T20"
        Me.T20.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T20.Size = New System.Drawing.Size(56, 20)
        Me.T20.TabIndex = 20
        '
        'lb11
        '
        Me.lb11.BackColor = System.Drawing.Color.Transparent
        Me.lb11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lb11.Cursor = System.Windows.Forms.Cursors.Default
        Me.lb11.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lb11.Location = New System.Drawing.Point(435, 382)
        Me.lb11.Name = "lb11"
        Me.lb11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lb11.Size = New System.Drawing.Size(137, 19)
        Me.lb11.TabIndex = 234
        Me.lb11.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelRK
        '
        Me.LabelRK.BackColor = System.Drawing.Color.Transparent
        Me.LabelRK.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelRK.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelRK.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelRK.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelRK.Location = New System.Drawing.Point(723, 382)
        Me.LabelRK.Name = "LabelRK"
        Me.LabelRK.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LabelRK.Size = New System.Drawing.Size(65, 19)
        Me.LabelRK.TabIndex = 233
        Me.LabelRK.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lb12
        '
        Me.lb12.BackColor = System.Drawing.Color.Transparent
        Me.lb12.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lb12.Cursor = System.Windows.Forms.Cursors.Default
        Me.lb12.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lb12.Location = New System.Drawing.Point(503, 350)
        Me.lb12.Name = "lb12"
        Me.lb12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lb12.Size = New System.Drawing.Size(175, 20)
        Me.lb12.TabIndex = 232
        Me.lb12.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label9.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Location = New System.Drawing.Point(59, 334)
        Me.Label9.Name = "Label9"
        Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label9.Size = New System.Drawing.Size(41, 17)
        Me.Label9.TabIndex = 231
        Me.Label9.Text = "SIFRA"
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label10.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(171, 334)
        Me.Label10.Name = "Label10"
        Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label10.Size = New System.Drawing.Size(57, 17)
        Me.Label10.TabIndex = 230
        Me.Label10.Text = "KOLICINA"
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label11.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.Location = New System.Drawing.Point(308, 334)
        Me.Label11.Name = "Label11"
        Me.Label11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label11.Size = New System.Drawing.Size(49, 17)
        Me.Label11.TabIndex = 229
        Me.Label11.Text = "CENA"
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label12.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label12.Location = New System.Drawing.Point(392, 334)
        Me.Label12.Name = "Label12"
        Me.Label12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label12.Size = New System.Drawing.Size(33, 17)
        Me.Label12.TabIndex = 228
        Me.Label12.Text = "Rab %"
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label14.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label14.Location = New System.Drawing.Point(432, 333)
        Me.Label14.Name = "Label14"
        Me.Label14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label14.Size = New System.Drawing.Size(25, 17)
        Me.Label14.TabIndex = 227
        Me.Label14.Text = "TB"
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label15.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label15.Location = New System.Drawing.Point(463, 333)
        Me.Label15.Name = "Label15"
        Me.Label15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label15.Size = New System.Drawing.Size(33, 17)
        Me.Label15.TabIndex = 226
        Me.Label15.Text = "Porez"
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label16.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label16.Location = New System.Drawing.Point(564, 334)
        Me.Label16.Name = "Label16"
        Me.Label16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label16.Size = New System.Drawing.Size(49, 17)
        Me.Label16.TabIndex = 225
        Me.Label16.Text = "BRUTO"
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label17.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label17.Location = New System.Drawing.Point(701, 334)
        Me.Label17.Name = "Label17"
        Me.Label17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label17.Size = New System.Drawing.Size(33, 17)
        Me.Label17.TabIndex = 224
        Me.Label17.Text = "DANA"
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label18.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label18.Location = New System.Drawing.Point(736, 334)
        Me.Label18.Name = "Label18"
        Me.Label18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label18.Size = New System.Drawing.Size(48, 17)
        Me.Label18.TabIndex = 223
        Me.Label18.Text = "Ava = 1"
        '
        'lb9
        '
        Me.lb9.BackColor = System.Drawing.Color.Transparent
        Me.lb9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lb9.Cursor = System.Windows.Forms.Cursors.Default
        Me.lb9.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lb9.Location = New System.Drawing.Point(35, 382)
        Me.lb9.Name = "lb9"
        Me.lb9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lb9.Size = New System.Drawing.Size(353, 19)
        Me.lb9.TabIndex = 222
        '
        'lb10
        '
        Me.lb10.BackColor = System.Drawing.Color.Transparent
        Me.lb10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lb10.Cursor = System.Windows.Forms.Cursors.Default
        Me.lb10.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lb10.Location = New System.Drawing.Point(395, 382)
        Me.lb10.Name = "lb10"
        Me.lb10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lb10.Size = New System.Drawing.Size(33, 19)
        Me.lb10.TabIndex = 221
        '
        'lb7
        '
        Me.lb7.BackColor = System.Drawing.Color.Transparent
        Me.lb7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lb7.Cursor = System.Windows.Forms.Cursors.Default
        Me.lb7.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lb7.Location = New System.Drawing.Point(430, 350)
        Me.lb7.Name = "lb7"
        Me.lb7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lb7.Size = New System.Drawing.Size(25, 20)
        Me.lb7.TabIndex = 220
        Me.lb7.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lb8
        '
        Me.lb8.BackColor = System.Drawing.Color.Transparent
        Me.lb8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lb8.Cursor = System.Windows.Forms.Cursors.Default
        Me.lb8.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lb8.Location = New System.Drawing.Point(461, 350)
        Me.lb8.Name = "lb8"
        Me.lb8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lb8.Size = New System.Drawing.Size(33, 20)
        Me.lb8.TabIndex = 219
        Me.lb8.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lb15
        '
        Me.lb15.BackColor = System.Drawing.Color.Transparent
        Me.lb15.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lb15.Cursor = System.Windows.Forms.Cursors.Default
        Me.lb15.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lb15.Location = New System.Drawing.Point(580, 382)
        Me.lb15.Name = "lb15"
        Me.lb15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lb15.Size = New System.Drawing.Size(137, 19)
        Me.lb15.TabIndex = 218
        Me.lb15.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lb3
        '
        Me.lb3.BackColor = System.Drawing.Color.Transparent
        Me.lb3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lb3.Cursor = System.Windows.Forms.Cursors.Default
        Me.lb3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lb3.Location = New System.Drawing.Point(292, 312)
        Me.lb3.Name = "lb3"
        Me.lb3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lb3.Size = New System.Drawing.Size(369, 19)
        Me.lb3.TabIndex = 217
        '
        '_lbl_6
        '
        Me._lbl_6.BackColor = System.Drawing.Color.Transparent
        Me._lbl_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._lbl_6.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lbl_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lbl_6.Location = New System.Drawing.Point(181, 310)
        Me._lbl_6.Name = "_lbl_6"
        Me._lbl_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lbl_6.Size = New System.Drawing.Size(47, 17)
        Me._lbl_6.TabIndex = 216
        Me._lbl_6.Text = "KONTO"
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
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
        Me.DataGridView1.Location = New System.Drawing.Point(35, 415)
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
        Me.DataGridView1.Size = New System.Drawing.Size(730, 167)
        Me.DataGridView1.TabIndex = 244
        '
        'Sifra
        '
        Me.Sifra.DataPropertyName = "SifArtikla"
        Me.Sifra.HeaderText = "Sifra"
        Me.Sifra.Name = "Sifra"
        Me.Sifra.ReadOnly = True
        Me.Sifra.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Sifra.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Kolicina
        '
        Me.Kolicina.DataPropertyName = "Kolicina"
        Me.Kolicina.HeaderText = "Kolicina"
        Me.Kolicina.Name = "Kolicina"
        Me.Kolicina.ReadOnly = True
        Me.Kolicina.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Kolicina.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Cena
        '
        Me.Cena.DataPropertyName = "Cena"
        Me.Cena.HeaderText = "Cena"
        Me.Cena.Name = "Cena"
        Me.Cena.ReadOnly = True
        Me.Cena.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Cena.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Zaglavlje
        '
        Me.Zaglavlje.AutoSize = True
        Me.Zaglavlje.ForeColor = System.Drawing.Color.Red
        Me.Zaglavlje.Location = New System.Drawing.Point(-3, 54)
        Me.Zaglavlje.Name = "Zaglavlje"
        Me.Zaglavlje.Size = New System.Drawing.Size(56, 13)
        Me.Zaglavlje.TabIndex = 246
        Me.Zaglavlje.Text = "Dokument"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.ForeColor = System.Drawing.Color.Red
        Me.Label23.Location = New System.Drawing.Point(-2, 127)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(74, 13)
        Me.Label23.TabIndex = 247
        Me.Label23.Text = "Knjigovodstvo"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.ForeColor = System.Drawing.Color.Red
        Me.Label24.Location = New System.Drawing.Point(-2, 294)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(41, 13)
        Me.Label24.TabIndex = 248
        Me.Label24.Text = "Stavke"
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label19.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label19.Location = New System.Drawing.Point(2, 254)
        Me.Label19.Name = "Label19"
        Me.Label19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label19.Size = New System.Drawing.Size(102, 19)
        Me.Label19.TabIndex = 206
        Me.Label19.Text = "BROJ LK"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.ForeColor = System.Drawing.Color.Red
        Me.Label25.Location = New System.Drawing.Point(2, 173)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(88, 13)
        Me.Label25.TabIndex = 249
        Me.Label25.Text = "Izvorni dokument"
        '
        'cmdIspravkaZaglavlja
        '
        Me.cmdIspravkaZaglavlja.BackColor = System.Drawing.SystemColors.Control
        Me.cmdIspravkaZaglavlja.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdIspravkaZaglavlja.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdIspravkaZaglavlja.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdIspravkaZaglavlja.Location = New System.Drawing.Point(477, 622)
        Me.cmdIspravkaZaglavlja.Name = "cmdIspravkaZaglavlja"
        Me.cmdIspravkaZaglavlja.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdIspravkaZaglavlja.Size = New System.Drawing.Size(73, 36)
        Me.cmdIspravkaZaglavlja.TabIndex = 256
        Me.cmdIspravkaZaglavlja.Text = "Ispravka zaglavlja"
        Me.cmdIspravkaZaglavlja.UseVisualStyleBackColor = False
        '
        'cmdNov
        '
        Me.cmdNov.BackColor = System.Drawing.SystemColors.Control
        Me.cmdNov.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdNov.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdNov.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdNov.Location = New System.Drawing.Point(236, 622)
        Me.cmdNov.Name = "cmdNov"
        Me.cmdNov.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdNov.Size = New System.Drawing.Size(73, 36)
        Me.cmdNov.TabIndex = 255
        Me.cmdNov.Text = "Novi dokument"
        Me.cmdNov.UseVisualStyleBackColor = False
        '
        'cmdIspravka
        '
        Me.cmdIspravka.BackColor = System.Drawing.SystemColors.Control
        Me.cmdIspravka.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdIspravka.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdIspravka.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdIspravka.Location = New System.Drawing.Point(398, 622)
        Me.cmdIspravka.Name = "cmdIspravka"
        Me.cmdIspravka.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdIspravka.Size = New System.Drawing.Size(73, 36)
        Me.cmdIspravka.TabIndex = 253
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
        Me.cmdUnos.Location = New System.Drawing.Point(319, 622)
        Me.cmdUnos.Name = "cmdUnos"
        Me.cmdUnos.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdUnos.Size = New System.Drawing.Size(73, 36)
        Me.cmdUnos.TabIndex = 252
        Me.cmdUnos.TabStop = False
        Me.cmdUnos.Text = "&Dopuni dokument"
        Me.cmdUnos.UseVisualStyleBackColor = False
        '
        'cmdStampa
        '
        Me.cmdStampa.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.cmdStampa.BackColor = System.Drawing.SystemColors.Control
        Me.cmdStampa.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdStampa.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdStampa.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdStampa.Location = New System.Drawing.Point(557, 622)
        Me.cmdStampa.Name = "cmdStampa"
        Me.cmdStampa.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdStampa.Size = New System.Drawing.Size(73, 36)
        Me.cmdStampa.TabIndex = 251
        Me.cmdStampa.Text = "Stampa dokumenta"
        Me.cmdStampa.UseVisualStyleBackColor = False
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Blue
        Me.Label4.Location = New System.Drawing.Point(-1, 127)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(810, 1)
        Me.Label4.TabIndex = 436
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Blue
        Me.Label8.Location = New System.Drawing.Point(-1, 172)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(810, 1)
        Me.Label8.TabIndex = 437
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.Blue
        Me.Label13.Location = New System.Drawing.Point(-1, 293)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(810, 1)
        Me.Label13.TabIndex = 438
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.Blue
        Me.Label20.Location = New System.Drawing.Point(-1, 415)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(810, 1)
        Me.Label20.TabIndex = 439
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.KarticaKupcaToolStripMenuItem, Me.KarticaRobeToolStripMenuItem, Me.LagerListaToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 673)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(808, 24)
        Me.MenuStrip1.TabIndex = 440
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'KarticaKupcaToolStripMenuItem
        '
        Me.KarticaKupcaToolStripMenuItem.Name = "KarticaKupcaToolStripMenuItem"
        Me.KarticaKupcaToolStripMenuItem.Size = New System.Drawing.Size(90, 20)
        Me.KarticaKupcaToolStripMenuItem.Text = "Kartica kupca"
        '
        'KarticaRobeToolStripMenuItem
        '
        Me.KarticaRobeToolStripMenuItem.Name = "KarticaRobeToolStripMenuItem"
        Me.KarticaRobeToolStripMenuItem.Size = New System.Drawing.Size(82, 20)
        Me.KarticaRobeToolStripMenuItem.Text = "Kartica robe"
        '
        'LagerListaToolStripMenuItem
        '
        Me.LagerListaToolStripMenuItem.Name = "LagerListaToolStripMenuItem"
        Me.LagerListaToolStripMenuItem.Size = New System.Drawing.Size(72, 20)
        Me.LagerListaToolStripMenuItem.Text = "Lager lista"
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NovToolStripMenuItem, Me.DopuniDokumentToolStripMenuItem, Me.IspraviDokumentToolStripMenuItem, Me.IspraviZaglavljeToolStripMenuItem, Me.StampajDokumentToolStripMenuItem, Me.BrisiStavkuToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(176, 136)
        Me.ContextMenuStrip1.Text = "meni1"
        '
        'NovToolStripMenuItem
        '
        Me.NovToolStripMenuItem.Name = "NovToolStripMenuItem"
        Me.NovToolStripMenuItem.Size = New System.Drawing.Size(175, 22)
        Me.NovToolStripMenuItem.Text = "Novi dokument"
        '
        'DopuniDokumentToolStripMenuItem
        '
        Me.DopuniDokumentToolStripMenuItem.Name = "DopuniDokumentToolStripMenuItem"
        Me.DopuniDokumentToolStripMenuItem.Size = New System.Drawing.Size(175, 22)
        Me.DopuniDokumentToolStripMenuItem.Text = "Dopuni dokument"
        '
        'IspraviDokumentToolStripMenuItem
        '
        Me.IspraviDokumentToolStripMenuItem.Name = "IspraviDokumentToolStripMenuItem"
        Me.IspraviDokumentToolStripMenuItem.Size = New System.Drawing.Size(175, 22)
        Me.IspraviDokumentToolStripMenuItem.Text = "Ispravi dokument"
        '
        'IspraviZaglavljeToolStripMenuItem
        '
        Me.IspraviZaglavljeToolStripMenuItem.Name = "IspraviZaglavljeToolStripMenuItem"
        Me.IspraviZaglavljeToolStripMenuItem.Size = New System.Drawing.Size(175, 22)
        Me.IspraviZaglavljeToolStripMenuItem.Text = "Ispravi zaglavlje"
        '
        'StampajDokumentToolStripMenuItem
        '
        Me.StampajDokumentToolStripMenuItem.Name = "StampajDokumentToolStripMenuItem"
        Me.StampajDokumentToolStripMenuItem.Size = New System.Drawing.Size(175, 22)
        Me.StampajDokumentToolStripMenuItem.Text = "Stampaj dokument"
        '
        'BrisiStavkuToolStripMenuItem
        '
        Me.BrisiStavkuToolStripMenuItem.Name = "BrisiStavkuToolStripMenuItem"
        Me.BrisiStavkuToolStripMenuItem.Size = New System.Drawing.Size(175, 22)
        Me.BrisiStavkuToolStripMenuItem.Text = "Brisi stavku"
        '
        'cmdKraj
        '
        Me.cmdKraj.BackColor = System.Drawing.SystemColors.Control
        Me.cmdKraj.BackgroundImage = Global.Brarimex.My.Resources.Resources.Bitmap5
        Me.cmdKraj.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmdKraj.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdKraj.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.cmdKraj.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.cmdKraj.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.cmdKraj.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdKraj.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdKraj.Location = New System.Drawing.Point(690, 622)
        Me.cmdKraj.Name = "cmdKraj"
        Me.cmdKraj.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdKraj.Size = New System.Drawing.Size(75, 36)
        Me.cmdKraj.TabIndex = 254
        Me.cmdKraj.TabStop = False
        Me.cmdKraj.UseVisualStyleBackColor = False
        '
        'lbKontoA
        '
        Me.lbKontoA.AutoSize = True
        Me.lbKontoA.BackColor = System.Drawing.Color.Transparent
        Me.lbKontoA.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbKontoA.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbKontoA.Location = New System.Drawing.Point(452, 143)
        Me.lbKontoA.Name = "lbKontoA"
        Me.lbKontoA.Size = New System.Drawing.Size(64, 18)
        Me.lbKontoA.TabIndex = 441
        Me.lbKontoA.Text = "                  "
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.Font = New System.Drawing.Font("Arial", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.Fuchsia
        Me.Label22.Location = New System.Drawing.Point(120, 58)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(14, 10)
        Me.Label22.TabIndex = 538
        Me.Label22.Text = "F2"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Font = New System.Drawing.Font("Arial", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.Fuchsia
        Me.Label21.Location = New System.Drawing.Point(289, 89)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(14, 10)
        Me.Label21.TabIndex = 539
        Me.Label21.Text = "F8"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.BackColor = System.Drawing.Color.Transparent
        Me.Label29.Font = New System.Drawing.Font("Arial", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.Fuchsia
        Me.Label29.Location = New System.Drawing.Point(150, 179)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(38, 10)
        Me.Label29.TabIndex = 542
        Me.Label29.Text = "F2 F8  F1"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.BackColor = System.Drawing.Color.Transparent
        Me.Label28.Font = New System.Drawing.Font("Arial", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.Fuchsia
        Me.Label28.Location = New System.Drawing.Point(262, 300)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(25, 10)
        Me.Label28.TabIndex = 544
        Me.Label28.Text = "F2 F8"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.BackColor = System.Drawing.Color.Transparent
        Me.Label30.Font = New System.Drawing.Font("Arial", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.Fuchsia
        Me.Label30.Location = New System.Drawing.Point(110, 340)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(38, 10)
        Me.Label30.TabIndex = 545
        Me.Label30.Text = "F2 F8  F1"
        '
        'lblHELP
        '
        Me.lblHELP.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblHELP.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblHELP.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHELP.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblHELP.Location = New System.Drawing.Point(35, 585)
        Me.lblHELP.Name = "lblHELP"
        Me.lblHELP.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblHELP.Size = New System.Drawing.Size(730, 25)
        Me.lblHELP.TabIndex = 546
        Me.lblHELP.Text = "ENTER=napred  ESC=nazad  F2=nalazenje  F6=mod 'brisanje i ispravka'  F8=Nov  F12=" & _
            "kraj rada  "
        Me.lblHELP.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.BackColor = System.Drawing.Color.Transparent
        Me.Label31.Font = New System.Drawing.Font("Arial", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.Color.Fuchsia
        Me.Label31.Location = New System.Drawing.Point(413, 337)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(14, 10)
        Me.Label31.TabIndex = 548
        Me.Label31.Text = "F2"
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(122, 442)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(438, 18)
        Me.ProgressBar1.TabIndex = 549
        Me.ProgressBar1.Visible = False
        '
        'frmRobFakKredit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(808, 697)
        Me.ContextMenuStrip = Me.ContextMenuStrip1
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.Label31)
        Me.Controls.Add(Me.lblHELP)
        Me.Controls.Add(Me.Label30)
        Me.Controls.Add(Me.Label28)
        Me.Controls.Add(Me.Label29)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.lbKontoA)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.cmdIspravkaZaglavlja)
        Me.Controls.Add(Me.cmdNov)
        Me.Controls.Add(Me.cmdIspravka)
        Me.Controls.Add(Me.cmdUnos)
        Me.Controls.Add(Me.cmdKraj)
        Me.Controls.Add(Me.cmdStampa)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.Zaglavlje)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.T21)
        Me.Controls.Add(Me.T22)
        Me.Controls.Add(Me.T23)
        Me.Controls.Add(Me.T24)
        Me.Controls.Add(Me.T20)
        Me.Controls.Add(Me.T25)
        Me.Controls.Add(Me.T26)
        Me.Controls.Add(Me.lb11)
        Me.Controls.Add(Me.LabelRK)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.lb12)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.lb9)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.lb10)
        Me.Controls.Add(Me.lb7)
        Me.Controls.Add(Me.lb8)
        Me.Controls.Add(Me.lb15)
        Me.Controls.Add(Me.lb3)
        Me.Controls.Add(Me._lbl_6)
        Me.Controls.Add(Me.lb5)
        Me.Controls.Add(Me.T10)
        Me.Controls.Add(Me.T19)
        Me.Controls.Add(Me.T16)
        Me.Controls.Add(Me.lb6)
        Me.Controls.Add(Me.T11)
        Me.Controls.Add(Me.T18)
        Me.Controls.Add(Me._lbl_12)
        Me.Controls.Add(Me.T17)
        Me.Controls.Add(Me.T12)
        Me.Controls.Add(Me.lb14)
        Me.Controls.Add(Me.T13)
        Me.Controls.Add(Me.T15)
        Me.Controls.Add(Me.T14)
        Me.Controls.Add(Me.T8)
        Me.Controls.Add(Me.T7)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me._lbl_15)
        Me.Controls.Add(Me._lbl_18)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me._lbl_17)
        Me.Controls.Add(Me._lbl_16)
        Me.Controls.Add(Me._lbl_22)
        Me.Controls.Add(Me.T9)
        Me.Controls.Add(Me._lbl_11)
        Me.Controls.Add(Me._lbl_10)
        Me.Controls.Add(Me.lb1)
        Me.Controls.Add(Me._lbl_4)
        Me.Controls.Add(Me.Line1)
        Me.Controls.Add(Me.T3)
        Me.Controls.Add(Me.T4)
        Me.Controls.Add(Me.T5)
        Me.Controls.Add(Me.T6)
        Me.Controls.Add(Me.T2)
        Me.Controls.Add(Me.T1)
        Me.Controls.Add(Me._lbl_2)
        Me.Controls.Add(Me._lbl_3)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.lb4)
        Me.Controls.Add(Me.lb2)
        Me.Controls.Add(Me.T0)
        Me.Controls.Add(Me._lbl_5)
        Me.Controls.Add(Me.lb0)
        Me.Controls.Add(Me._lbl_0)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.Name = "frmRobFakKredit"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "FAKTURA KREDITA"
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
