Partial Class frmRobFakInos
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.TabNaslov = New System.Windows.Forms.TabControl
        Me.TabZaglavlje = New System.Windows.Forms.TabPage
        Me.cmdPrenosURacun = New System.Windows.Forms.Button
        Me.lbNazivKurs = New System.Windows.Forms.Label
        Me.Label67 = New System.Windows.Forms.Label
        Me.cmdBrisiDokumenat = New System.Windows.Forms.Button
        Me.lbSifraOtpreme1 = New System.Windows.Forms.Label
        Me.lbSifraOtpreme2 = New System.Windows.Forms.Label
        Me.lb4 = New System.Windows.Forms.Label
        Me.T20 = New System.Windows.Forms.TextBox
        Me.Label24 = New System.Windows.Forms.Label
        Me.T19 = New System.Windows.Forms.TextBox
        Me.Label23 = New System.Windows.Forms.Label
        Me.T18 = New System.Windows.Forms.TextBox
        Me.Label22 = New System.Windows.Forms.Label
        Me.T17 = New System.Windows.Forms.TextBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.lbKontoA = New System.Windows.Forms.Label
        Me.T7 = New System.Windows.Forms.TextBox
        Me.lb5 = New System.Windows.Forms.Label
        Me.T15 = New System.Windows.Forms.TextBox
        Me.T13 = New System.Windows.Forms.TextBox
        Me.T14 = New System.Windows.Forms.TextBox
        Me.T16 = New System.Windows.Forms.TextBox
        Me.T8 = New System.Windows.Forms.TextBox
        Me.T9 = New System.Windows.Forms.TextBox
        Me.lb6 = New System.Windows.Forms.Label
        Me.T10 = New System.Windows.Forms.TextBox
        Me.T11 = New System.Windows.Forms.TextBox
        Me.T12 = New System.Windows.Forms.TextBox
        Me.Label19 = New System.Windows.Forms.Label
        Me._lbl_12 = New System.Windows.Forms.Label
        Me.lb14 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.T5 = New System.Windows.Forms.TextBox
        Me._lbl_15 = New System.Windows.Forms.Label
        Me._lbl_21 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me._lbl_18 = New System.Windows.Forms.Label
        Me._lbl_16 = New System.Windows.Forms.Label
        Me._lbl_17 = New System.Windows.Forms.Label
        Me.T4 = New System.Windows.Forms.TextBox
        Me._lbl_22 = New System.Windows.Forms.Label
        Me.T6 = New System.Windows.Forms.TextBox
        Me._lbl_11 = New System.Windows.Forms.Label
        Me._lbl_10 = New System.Windows.Forms.Label
        Me.lb1 = New System.Windows.Forms.Label
        Me._lbl_4 = New System.Windows.Forms.Label
        Me.T1 = New System.Windows.Forms.TextBox
        Me.T2 = New System.Windows.Forms.TextBox
        Me.T3 = New System.Windows.Forms.TextBox
        Me._lbl_3 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.cmdUpisiZ = New System.Windows.Forms.Button
        Me.TabStavke = New System.Windows.Forms.TabPage
        Me.lblHELP = New System.Windows.Forms.Label
        Me.cmdUnos = New System.Windows.Forms.Button
        Me.Label56 = New System.Windows.Forms.Label
        Me.T32 = New System.Windows.Forms.TextBox
        Me.Label55 = New System.Windows.Forms.Label
        Me.T31 = New System.Windows.Forms.TextBox
        Me.Label54 = New System.Windows.Forms.Label
        Me.T30 = New System.Windows.Forms.TextBox
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.T35 = New System.Windows.Forms.TextBox
        Me.T34 = New System.Windows.Forms.TextBox
        Me.T33 = New System.Windows.Forms.TextBox
        Me.Label30 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.T24 = New System.Windows.Forms.TextBox
        Me.T25 = New System.Windows.Forms.TextBox
        Me.T26 = New System.Windows.Forms.TextBox
        Me.T27 = New System.Windows.Forms.TextBox
        Me.T23 = New System.Windows.Forms.TextBox
        Me.T28 = New System.Windows.Forms.TextBox
        Me.T29 = New System.Windows.Forms.TextBox
        Me.lb11 = New System.Windows.Forms.Label
        Me.LabelRK = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.lb9 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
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
        Me.Rab = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Avans = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Neto = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Bruto = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Koleta = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.CarinTarifa = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cmdIspravka = New System.Windows.Forms.Button
        Me.cmdUpisiS = New System.Windows.Forms.Button
        Me.TabKlauzule = New System.Windows.Forms.TabPage
        Me.Label66 = New System.Windows.Forms.Label
        Me.T51 = New System.Windows.Forms.TextBox
        Me.T50 = New System.Windows.Forms.TextBox
        Me.cmdIzrKolicine = New System.Windows.Forms.Button
        Me.cmdBrisiK = New System.Windows.Forms.Button
        Me.cmdUpisiK = New System.Windows.Forms.Button
        Me.Label65 = New System.Windows.Forms.Label
        Me.Label64 = New System.Windows.Forms.Label
        Me.T49 = New System.Windows.Forms.TextBox
        Me.T48 = New System.Windows.Forms.TextBox
        Me.T47 = New System.Windows.Forms.TextBox
        Me.Label63 = New System.Windows.Forms.Label
        Me.Label62 = New System.Windows.Forms.Label
        Me.T46 = New System.Windows.Forms.TextBox
        Me.T45 = New System.Windows.Forms.TextBox
        Me.Label61 = New System.Windows.Forms.Label
        Me.Label60 = New System.Windows.Forms.Label
        Me.Label53 = New System.Windows.Forms.Label
        Me.T43 = New System.Windows.Forms.TextBox
        Me.Label57 = New System.Windows.Forms.Label
        Me.T42 = New System.Windows.Forms.TextBox
        Me.Label58 = New System.Windows.Forms.Label
        Me.T41 = New System.Windows.Forms.TextBox
        Me.T40 = New System.Windows.Forms.TextBox
        Me.Label59 = New System.Windows.Forms.Label
        Me.T44 = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.T0 = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.cmdKraj = New System.Windows.Forms.Button
        Me.TextBox7 = New System.Windows.Forms.TextBox
        Me.Label31 = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.Label34 = New System.Windows.Forms.Label
        Me.TextBox8 = New System.Windows.Forms.TextBox
        Me.TextBox9 = New System.Windows.Forms.TextBox
        Me.TextBox10 = New System.Windows.Forms.TextBox
        Me.Label35 = New System.Windows.Forms.Label
        Me.Label36 = New System.Windows.Forms.Label
        Me.TextBox11 = New System.Windows.Forms.TextBox
        Me.TextBox12 = New System.Windows.Forms.TextBox
        Me.TextBox13 = New System.Windows.Forms.TextBox
        Me.TextBox14 = New System.Windows.Forms.TextBox
        Me.TextBox15 = New System.Windows.Forms.TextBox
        Me.TextBox16 = New System.Windows.Forms.TextBox
        Me.Label37 = New System.Windows.Forms.Label
        Me.Label38 = New System.Windows.Forms.Label
        Me.Label39 = New System.Windows.Forms.Label
        Me.Label40 = New System.Windows.Forms.Label
        Me.Label41 = New System.Windows.Forms.Label
        Me.Label42 = New System.Windows.Forms.Label
        Me.Label43 = New System.Windows.Forms.Label
        Me.Label44 = New System.Windows.Forms.Label
        Me.Label45 = New System.Windows.Forms.Label
        Me.Label46 = New System.Windows.Forms.Label
        Me.Label47 = New System.Windows.Forms.Label
        Me.Label48 = New System.Windows.Forms.Label
        Me.Label49 = New System.Windows.Forms.Label
        Me.Label50 = New System.Windows.Forms.Label
        Me.Label51 = New System.Windows.Forms.Label
        Me.Label52 = New System.Windows.Forms.Label
        Me.ProgressBar2 = New System.Windows.Forms.ProgressBar
        Me.DataGridView2 = New System.Windows.Forms.DataGridView
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Button2 = New System.Windows.Forms.Button
        Me.Button3 = New System.Windows.Forms.Button
        Me.cmdStampa = New System.Windows.Forms.Button
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.TabNaslov.SuspendLayout()
        Me.TabZaglavlje.SuspendLayout()
        Me.TabStavke.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabKlauzule.SuspendLayout()
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TabNaslov
        '
        Me.TabNaslov.Controls.Add(Me.TabZaglavlje)
        Me.TabNaslov.Controls.Add(Me.TabStavke)
        Me.TabNaslov.Controls.Add(Me.TabKlauzule)
        Me.TabNaslov.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabNaslov.ItemSize = New System.Drawing.Size(100, 21)
        Me.TabNaslov.Location = New System.Drawing.Point(1, 45)
        Me.TabNaslov.Multiline = True
        Me.TabNaslov.Name = "TabNaslov"
        Me.TabNaslov.SelectedIndex = 0
        Me.TabNaslov.Size = New System.Drawing.Size(881, 511)
        Me.TabNaslov.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.TabNaslov.TabIndex = 1
        '
        'TabZaglavlje
        '
        Me.TabZaglavlje.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me.TabZaglavlje.Controls.Add(Me.cmdPrenosURacun)
        Me.TabZaglavlje.Controls.Add(Me.lbNazivKurs)
        Me.TabZaglavlje.Controls.Add(Me.Label67)
        Me.TabZaglavlje.Controls.Add(Me.cmdBrisiDokumenat)
        Me.TabZaglavlje.Controls.Add(Me.lbSifraOtpreme1)
        Me.TabZaglavlje.Controls.Add(Me.lbSifraOtpreme2)
        Me.TabZaglavlje.Controls.Add(Me.lb4)
        Me.TabZaglavlje.Controls.Add(Me.T20)
        Me.TabZaglavlje.Controls.Add(Me.Label24)
        Me.TabZaglavlje.Controls.Add(Me.T19)
        Me.TabZaglavlje.Controls.Add(Me.Label23)
        Me.TabZaglavlje.Controls.Add(Me.T18)
        Me.TabZaglavlje.Controls.Add(Me.Label22)
        Me.TabZaglavlje.Controls.Add(Me.T17)
        Me.TabZaglavlje.Controls.Add(Me.Label21)
        Me.TabZaglavlje.Controls.Add(Me.Label27)
        Me.TabZaglavlje.Controls.Add(Me.Label29)
        Me.TabZaglavlje.Controls.Add(Me.lbKontoA)
        Me.TabZaglavlje.Controls.Add(Me.T7)
        Me.TabZaglavlje.Controls.Add(Me.lb5)
        Me.TabZaglavlje.Controls.Add(Me.T15)
        Me.TabZaglavlje.Controls.Add(Me.T13)
        Me.TabZaglavlje.Controls.Add(Me.T14)
        Me.TabZaglavlje.Controls.Add(Me.T16)
        Me.TabZaglavlje.Controls.Add(Me.T8)
        Me.TabZaglavlje.Controls.Add(Me.T9)
        Me.TabZaglavlje.Controls.Add(Me.lb6)
        Me.TabZaglavlje.Controls.Add(Me.T10)
        Me.TabZaglavlje.Controls.Add(Me.T11)
        Me.TabZaglavlje.Controls.Add(Me.T12)
        Me.TabZaglavlje.Controls.Add(Me.Label19)
        Me.TabZaglavlje.Controls.Add(Me._lbl_12)
        Me.TabZaglavlje.Controls.Add(Me.lb14)
        Me.TabZaglavlje.Controls.Add(Me.Label7)
        Me.TabZaglavlje.Controls.Add(Me.T5)
        Me.TabZaglavlje.Controls.Add(Me._lbl_15)
        Me.TabZaglavlje.Controls.Add(Me._lbl_21)
        Me.TabZaglavlje.Controls.Add(Me.Label6)
        Me.TabZaglavlje.Controls.Add(Me.Label8)
        Me.TabZaglavlje.Controls.Add(Me._lbl_18)
        Me.TabZaglavlje.Controls.Add(Me._lbl_16)
        Me.TabZaglavlje.Controls.Add(Me._lbl_17)
        Me.TabZaglavlje.Controls.Add(Me.T4)
        Me.TabZaglavlje.Controls.Add(Me._lbl_22)
        Me.TabZaglavlje.Controls.Add(Me.T6)
        Me.TabZaglavlje.Controls.Add(Me._lbl_11)
        Me.TabZaglavlje.Controls.Add(Me._lbl_10)
        Me.TabZaglavlje.Controls.Add(Me.lb1)
        Me.TabZaglavlje.Controls.Add(Me._lbl_4)
        Me.TabZaglavlje.Controls.Add(Me.T1)
        Me.TabZaglavlje.Controls.Add(Me.T2)
        Me.TabZaglavlje.Controls.Add(Me.T3)
        Me.TabZaglavlje.Controls.Add(Me._lbl_3)
        Me.TabZaglavlje.Controls.Add(Me.Label9)
        Me.TabZaglavlje.Controls.Add(Me.Label10)
        Me.TabZaglavlje.Controls.Add(Me.cmdUpisiZ)
        Me.TabZaglavlje.Location = New System.Drawing.Point(4, 25)
        Me.TabZaglavlje.Name = "TabZaglavlje"
        Me.TabZaglavlje.Padding = New System.Windows.Forms.Padding(3)
        Me.TabZaglavlje.Size = New System.Drawing.Size(873, 482)
        Me.TabZaglavlje.TabIndex = 0
        Me.TabZaglavlje.Text = "Zaglavlje"
        '
        'cmdPrenosURacun
        '
        Me.cmdPrenosURacun.Location = New System.Drawing.Point(129, 420)
        Me.cmdPrenosURacun.Name = "cmdPrenosURacun"
        Me.cmdPrenosURacun.Size = New System.Drawing.Size(86, 43)
        Me.cmdPrenosURacun.TabIndex = 603
        Me.cmdPrenosURacun.Text = "Prenesi u racun"
        Me.cmdPrenosURacun.UseVisualStyleBackColor = True
        '
        'lbNazivKurs
        '
        Me.lbNazivKurs.BackColor = System.Drawing.Color.Transparent
        Me.lbNazivKurs.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbNazivKurs.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbNazivKurs.Location = New System.Drawing.Point(141, 297)
        Me.lbNazivKurs.Name = "lbNazivKurs"
        Me.lbNazivKurs.Size = New System.Drawing.Size(93, 22)
        Me.lbNazivKurs.TabIndex = 602
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.BackColor = System.Drawing.Color.Transparent
        Me.Label67.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label67.ForeColor = System.Drawing.Color.Fuchsia
        Me.Label67.Location = New System.Drawing.Point(172, 261)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(16, 12)
        Me.Label67.TabIndex = 600
        Me.Label67.Text = "F2"
        '
        'cmdBrisiDokumenat
        '
        Me.cmdBrisiDokumenat.Location = New System.Drawing.Point(19, 420)
        Me.cmdBrisiDokumenat.Name = "cmdBrisiDokumenat"
        Me.cmdBrisiDokumenat.Size = New System.Drawing.Size(86, 43)
        Me.cmdBrisiDokumenat.TabIndex = 599
        Me.cmdBrisiDokumenat.Text = "Brisi dokumenat"
        Me.cmdBrisiDokumenat.UseVisualStyleBackColor = True
        '
        'lbSifraOtpreme1
        '
        Me.lbSifraOtpreme1.BackColor = System.Drawing.Color.Transparent
        Me.lbSifraOtpreme1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbSifraOtpreme1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbSifraOtpreme1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbSifraOtpreme1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbSifraOtpreme1.Location = New System.Drawing.Point(190, 168)
        Me.lbSifraOtpreme1.Name = "lbSifraOtpreme1"
        Me.lbSifraOtpreme1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbSifraOtpreme1.Size = New System.Drawing.Size(414, 22)
        Me.lbSifraOtpreme1.TabIndex = 598
        '
        'lbSifraOtpreme2
        '
        Me.lbSifraOtpreme2.BackColor = System.Drawing.Color.Transparent
        Me.lbSifraOtpreme2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbSifraOtpreme2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbSifraOtpreme2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbSifraOtpreme2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbSifraOtpreme2.Location = New System.Drawing.Point(636, 168)
        Me.lbSifraOtpreme2.Name = "lbSifraOtpreme2"
        Me.lbSifraOtpreme2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbSifraOtpreme2.Size = New System.Drawing.Size(217, 22)
        Me.lbSifraOtpreme2.TabIndex = 597
        '
        'lb4
        '
        Me.lb4.BackColor = System.Drawing.Color.Transparent
        Me.lb4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lb4.Cursor = System.Windows.Forms.Cursors.Default
        Me.lb4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lb4.Location = New System.Drawing.Point(634, 25)
        Me.lb4.Name = "lb4"
        Me.lb4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lb4.Size = New System.Drawing.Size(217, 19)
        Me.lb4.TabIndex = 596
        '
        'T20
        '
        Me.T20.AcceptsReturn = True
        Me.T20.BackColor = System.Drawing.SystemColors.Window
        Me.T20.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T20.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T20.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T20.Location = New System.Drawing.Point(460, 317)
        Me.T20.MaxLength = 50
        Me.T20.Name = "T20"
        Me.T20.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T20.Size = New System.Drawing.Size(391, 22)
        Me.T20.TabIndex = 594
        '
        'Label24
        '
        Me.Label24.BackColor = System.Drawing.Color.Transparent
        Me.Label24.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label24.Location = New System.Drawing.Point(416, 320)
        Me.Label24.Name = "Label24"
        Me.Label24.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label24.Size = New System.Drawing.Size(41, 15)
        Me.Label24.TabIndex = 595
        Me.Label24.Text = "Rez2"
        '
        'T19
        '
        Me.T19.AcceptsReturn = True
        Me.T19.BackColor = System.Drawing.SystemColors.Window
        Me.T19.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T19.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T19.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T19.Location = New System.Drawing.Point(460, 272)
        Me.T19.MaxLength = 50
        Me.T19.Name = "T19"
        Me.T19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T19.Size = New System.Drawing.Size(391, 22)
        Me.T19.TabIndex = 592
        '
        'Label23
        '
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label23.Location = New System.Drawing.Point(416, 275)
        Me.Label23.Name = "Label23"
        Me.Label23.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label23.Size = New System.Drawing.Size(41, 15)
        Me.Label23.TabIndex = 593
        Me.Label23.Text = "Rez1"
        '
        'T18
        '
        Me.T18.AcceptsReturn = True
        Me.T18.BackColor = System.Drawing.SystemColors.Window
        Me.T18.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T18.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T18.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T18.Location = New System.Drawing.Point(280, 272)
        Me.T18.MaxLength = 0
        Me.T18.Name = "T18"
        Me.T18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T18.Size = New System.Drawing.Size(110, 22)
        Me.T18.TabIndex = 590
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label22.Location = New System.Drawing.Point(240, 275)
        Me.Label22.Name = "Label22"
        Me.Label22.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label22.Size = New System.Drawing.Size(43, 15)
        Me.Label22.TabIndex = 591
        Me.Label22.Text = "Kurs "
        '
        'T17
        '
        Me.T17.AcceptsReturn = True
        Me.T17.BackColor = System.Drawing.SystemColors.Window
        Me.T17.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T17.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T17.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T17.Location = New System.Drawing.Point(141, 272)
        Me.T17.MaxLength = 0
        Me.T17.Name = "T17"
        Me.T17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T17.Size = New System.Drawing.Size(46, 22)
        Me.T17.TabIndex = 588
        Me.T17.Text = "978"
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label21.Location = New System.Drawing.Point(16, 275)
        Me.Label21.Name = "Label21"
        Me.Label21.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label21.Size = New System.Drawing.Size(89, 15)
        Me.Label21.TabIndex = 589
        Me.Label21.Text = "Sifra valute "
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.BackColor = System.Drawing.Color.Transparent
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.Fuchsia
        Me.Label27.Location = New System.Drawing.Point(826, 125)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(29, 12)
        Me.Label27.TabIndex = 587
        Me.Label27.Text = "F2 F8"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.BackColor = System.Drawing.Color.Transparent
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.Fuchsia
        Me.Label29.Location = New System.Drawing.Point(149, 88)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(31, 12)
        Me.Label29.TabIndex = 586
        Me.Label29.Text = "F2 F8 "
        '
        'lbKontoA
        '
        Me.lbKontoA.BackColor = System.Drawing.Color.Transparent
        Me.lbKontoA.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbKontoA.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbKontoA.Location = New System.Drawing.Point(472, 53)
        Me.lbKontoA.Name = "lbKontoA"
        Me.lbKontoA.Size = New System.Drawing.Size(64, 22)
        Me.lbKontoA.TabIndex = 585
        Me.lbKontoA.Text = "                  "
        '
        'T7
        '
        Me.T7.AcceptsReturn = True
        Me.T7.BackColor = System.Drawing.SystemColors.Window
        Me.T7.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T7.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T7.Location = New System.Drawing.Point(111, 100)
        Me.T7.MaxLength = 0
        Me.T7.Name = "T7"
        Me.T7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T7.Size = New System.Drawing.Size(65, 22)
        Me.T7.TabIndex = 554
        '
        'lb5
        '
        Me.lb5.BackColor = System.Drawing.Color.Transparent
        Me.lb5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lb5.Cursor = System.Windows.Forms.Cursors.Default
        Me.lb5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lb5.Location = New System.Drawing.Point(190, 100)
        Me.lb5.Name = "lb5"
        Me.lb5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lb5.Size = New System.Drawing.Size(414, 22)
        Me.lb5.TabIndex = 580
        '
        'T15
        '
        Me.T15.AcceptsReturn = True
        Me.T15.BackColor = System.Drawing.SystemColors.Window
        Me.T15.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T15.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T15.Location = New System.Drawing.Point(462, 235)
        Me.T15.MaxLength = 0
        Me.T15.Name = "T15"
        Me.T15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T15.Size = New System.Drawing.Size(41, 22)
        Me.T15.TabIndex = 562
        '
        'T13
        '
        Me.T13.AcceptsReturn = True
        Me.T13.BackColor = System.Drawing.SystemColors.Window
        Me.T13.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T13.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T13.Location = New System.Drawing.Point(141, 197)
        Me.T13.MaxLength = 100
        Me.T13.Name = "T13"
        Me.T13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T13.Size = New System.Drawing.Size(715, 22)
        Me.T13.TabIndex = 560
        '
        'T14
        '
        Me.T14.AcceptsReturn = True
        Me.T14.BackColor = System.Drawing.SystemColors.Window
        Me.T14.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T14.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T14.Location = New System.Drawing.Point(141, 235)
        Me.T14.MaxLength = 20
        Me.T14.Name = "T14"
        Me.T14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T14.Size = New System.Drawing.Size(249, 22)
        Me.T14.TabIndex = 561
        '
        'T16
        '
        Me.T16.AcceptsReturn = True
        Me.T16.BackColor = System.Drawing.SystemColors.Window
        Me.T16.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T16.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T16.Location = New System.Drawing.Point(828, 237)
        Me.T16.MaxLength = 0
        Me.T16.Name = "T16"
        Me.T16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T16.Size = New System.Drawing.Size(25, 22)
        Me.T16.TabIndex = 563
        '
        'T8
        '
        Me.T8.AcceptsReturn = True
        Me.T8.BackColor = System.Drawing.SystemColors.Window
        Me.T8.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T8.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T8.Location = New System.Drawing.Point(141, 137)
        Me.T8.MaxLength = 30
        Me.T8.Name = "T8"
        Me.T8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T8.Size = New System.Drawing.Size(193, 22)
        Me.T8.TabIndex = 555
        '
        'T9
        '
        Me.T9.AcceptsReturn = True
        Me.T9.BackColor = System.Drawing.SystemColors.Window
        Me.T9.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T9.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T9.Location = New System.Drawing.Point(456, 137)
        Me.T9.MaxLength = 0
        Me.T9.Name = "T9"
        Me.T9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T9.Size = New System.Drawing.Size(25, 22)
        Me.T9.TabIndex = 556
        '
        'lb6
        '
        Me.lb6.BackColor = System.Drawing.Color.Transparent
        Me.lb6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lb6.Cursor = System.Windows.Forms.Cursors.Default
        Me.lb6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lb6.Location = New System.Drawing.Point(636, 238)
        Me.lb6.Name = "lb6"
        Me.lb6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lb6.Size = New System.Drawing.Size(105, 17)
        Me.lb6.TabIndex = 582
        '
        'T10
        '
        Me.T10.AcceptsReturn = True
        Me.T10.BackColor = System.Drawing.SystemColors.Window
        Me.T10.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T10.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T10.Location = New System.Drawing.Point(496, 137)
        Me.T10.MaxLength = 0
        Me.T10.Name = "T10"
        Me.T10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T10.Size = New System.Drawing.Size(25, 22)
        Me.T10.TabIndex = 557
        '
        'T11
        '
        Me.T11.AcceptsReturn = True
        Me.T11.BackColor = System.Drawing.SystemColors.Window
        Me.T11.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T11.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T11.Location = New System.Drawing.Point(536, 137)
        Me.T11.MaxLength = 0
        Me.T11.Name = "T11"
        Me.T11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T11.Size = New System.Drawing.Size(25, 22)
        Me.T11.TabIndex = 558
        '
        'T12
        '
        Me.T12.AcceptsReturn = True
        Me.T12.BackColor = System.Drawing.SystemColors.Window
        Me.T12.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T12.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T12.Location = New System.Drawing.Point(779, 137)
        Me.T12.MaxLength = 0
        Me.T12.Name = "T12"
        Me.T12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T12.Size = New System.Drawing.Size(74, 22)
        Me.T12.TabIndex = 559
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label19.Location = New System.Drawing.Point(409, 238)
        Me.Label19.Name = "Label19"
        Me.Label19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label19.Size = New System.Drawing.Size(48, 17)
        Me.Label19.TabIndex = 584
        Me.Label19.Text = "DANA"
        '
        '_lbl_12
        '
        Me._lbl_12.BackColor = System.Drawing.Color.Transparent
        Me._lbl_12.Cursor = System.Windows.Forms.Cursors.Default
        Me._lbl_12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lbl_12.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lbl_12.Location = New System.Drawing.Point(16, 103)
        Me._lbl_12.Name = "_lbl_12"
        Me._lbl_12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lbl_12.Size = New System.Drawing.Size(73, 17)
        Me._lbl_12.TabIndex = 581
        Me._lbl_12.Text = "KUPAC"
        '
        'lb14
        '
        Me.lb14.BackColor = System.Drawing.Color.Transparent
        Me.lb14.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lb14.Cursor = System.Windows.Forms.Cursors.Default
        Me.lb14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lb14.Location = New System.Drawing.Point(636, 98)
        Me.lb14.Name = "lb14"
        Me.lb14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lb14.Size = New System.Drawing.Size(217, 22)
        Me.lb14.TabIndex = 579
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(16, 238)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label7.Size = New System.Drawing.Size(131, 17)
        Me.Label7.TabIndex = 583
        Me.Label7.Text = "NACIN PLACANJA"
        '
        'T5
        '
        Me.T5.AcceptsReturn = True
        Me.T5.AccessibleDescription = ""
        Me.T5.BackColor = System.Drawing.SystemColors.Window
        Me.T5.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T5.Location = New System.Drawing.Point(679, 53)
        Me.T5.MaxLength = 0
        Me.T5.Name = "T5"
        Me.T5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T5.Size = New System.Drawing.Size(32, 22)
        Me.T5.TabIndex = 552
        '
        '_lbl_15
        '
        Me._lbl_15.BackColor = System.Drawing.Color.Transparent
        Me._lbl_15.Cursor = System.Windows.Forms.Cursors.Default
        Me._lbl_15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lbl_15.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lbl_15.Location = New System.Drawing.Point(16, 141)
        Me._lbl_15.Name = "_lbl_15"
        Me._lbl_15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lbl_15.Size = New System.Drawing.Size(119, 17)
        Me._lbl_15.TabIndex = 578
        Me._lbl_15.Text = "OTPREMNICA br."
        '
        '_lbl_21
        '
        Me._lbl_21.BackColor = System.Drawing.Color.Transparent
        Me._lbl_21.Cursor = System.Windows.Forms.Cursors.Default
        Me._lbl_21.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lbl_21.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lbl_21.Location = New System.Drawing.Point(509, 238)
        Me._lbl_21.Name = "_lbl_21"
        Me._lbl_21.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lbl_21.Size = New System.Drawing.Size(121, 15)
        Me._lbl_21.TabIndex = 572
        Me._lbl_21.Text = "Valuta placanja"
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(524, 141)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(9, 20)
        Me.Label6.TabIndex = 577
        Me.Label6.Text = "/"
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(484, 141)
        Me.Label8.Name = "Label8"
        Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label8.Size = New System.Drawing.Size(9, 20)
        Me.Label8.TabIndex = 576
        Me.Label8.Text = "/"
        '
        '_lbl_18
        '
        Me._lbl_18.BackColor = System.Drawing.Color.Transparent
        Me._lbl_18.Cursor = System.Windows.Forms.Cursors.Default
        Me._lbl_18.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lbl_18.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lbl_18.Location = New System.Drawing.Point(16, 200)
        Me._lbl_18.Name = "_lbl_18"
        Me._lbl_18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lbl_18.Size = New System.Drawing.Size(97, 15)
        Me._lbl_18.TabIndex = 573
        Me._lbl_18.Text = "NAPOMENA"
        '
        '_lbl_16
        '
        Me._lbl_16.BackColor = System.Drawing.Color.Transparent
        Me._lbl_16.Cursor = System.Windows.Forms.Cursors.Default
        Me._lbl_16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lbl_16.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lbl_16.Location = New System.Drawing.Point(373, 141)
        Me._lbl_16.Name = "_lbl_16"
        Me._lbl_16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lbl_16.Size = New System.Drawing.Size(64, 15)
        Me._lbl_16.TabIndex = 575
        Me._lbl_16.Text = "DATUM"
        '
        '_lbl_17
        '
        Me._lbl_17.BackColor = System.Drawing.Color.Transparent
        Me._lbl_17.Cursor = System.Windows.Forms.Cursors.Default
        Me._lbl_17.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lbl_17.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lbl_17.Location = New System.Drawing.Point(652, 140)
        Me._lbl_17.Name = "_lbl_17"
        Me._lbl_17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lbl_17.Size = New System.Drawing.Size(121, 15)
        Me._lbl_17.TabIndex = 574
        Me._lbl_17.Text = "SIFRA OTPREME "
        '
        'T4
        '
        Me.T4.AcceptsReturn = True
        Me.T4.BackColor = System.Drawing.SystemColors.Window
        Me.T4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T4.Location = New System.Drawing.Point(111, 53)
        Me.T4.MaxLength = 0
        Me.T4.Name = "T4"
        Me.T4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T4.Size = New System.Drawing.Size(37, 22)
        Me.T4.TabIndex = 551
        '
        '_lbl_22
        '
        Me._lbl_22.BackColor = System.Drawing.Color.Transparent
        Me._lbl_22.Cursor = System.Windows.Forms.Cursors.Default
        Me._lbl_22.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lbl_22.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lbl_22.Location = New System.Drawing.Point(781, 240)
        Me._lbl_22.Name = "_lbl_22"
        Me._lbl_22.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lbl_22.Size = New System.Drawing.Size(41, 15)
        Me._lbl_22.TabIndex = 571
        Me._lbl_22.Text = "IndPor"
        '
        'T6
        '
        Me.T6.AcceptsReturn = True
        Me.T6.BackColor = System.Drawing.SystemColors.Window
        Me.T6.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T6.Location = New System.Drawing.Point(797, 53)
        Me.T6.MaxLength = 0
        Me.T6.Name = "T6"
        Me.T6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T6.Size = New System.Drawing.Size(56, 22)
        Me.T6.TabIndex = 553
        '
        '_lbl_11
        '
        Me._lbl_11.BackColor = System.Drawing.Color.Transparent
        Me._lbl_11.Cursor = System.Windows.Forms.Cursors.Default
        Me._lbl_11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lbl_11.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lbl_11.Location = New System.Drawing.Point(735, 56)
        Me._lbl_11.Name = "_lbl_11"
        Me._lbl_11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lbl_11.Size = New System.Drawing.Size(56, 17)
        Me._lbl_11.TabIndex = 567
        Me._lbl_11.Text = "NALOG"
        '
        '_lbl_10
        '
        Me._lbl_10.BackColor = System.Drawing.Color.Transparent
        Me._lbl_10.Cursor = System.Windows.Forms.Cursors.Default
        Me._lbl_10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lbl_10.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lbl_10.Location = New System.Drawing.Point(641, 56)
        Me._lbl_10.Name = "_lbl_10"
        Me._lbl_10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lbl_10.Size = New System.Drawing.Size(32, 17)
        Me._lbl_10.TabIndex = 568
        Me._lbl_10.Text = "VD"
        '
        'lb1
        '
        Me.lb1.BackColor = System.Drawing.Color.Transparent
        Me.lb1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lb1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lb1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lb1.Location = New System.Drawing.Point(154, 53)
        Me.lb1.Name = "lb1"
        Me.lb1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lb1.Size = New System.Drawing.Size(312, 22)
        Me.lb1.TabIndex = 569
        '
        '_lbl_4
        '
        Me._lbl_4.BackColor = System.Drawing.Color.Transparent
        Me._lbl_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._lbl_4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lbl_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lbl_4.Location = New System.Drawing.Point(16, 58)
        Me._lbl_4.Name = "_lbl_4"
        Me._lbl_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lbl_4.Size = New System.Drawing.Size(34, 17)
        Me._lbl_4.TabIndex = 570
        Me._lbl_4.Text = "VP"
        '
        'T1
        '
        Me.T1.AcceptsReturn = True
        Me.T1.BackColor = System.Drawing.Color.White
        Me.T1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T1.Location = New System.Drawing.Point(111, 21)
        Me.T1.MaxLength = 2
        Me.T1.Name = "T1"
        Me.T1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T1.Size = New System.Drawing.Size(25, 22)
        Me.T1.TabIndex = 548
        '
        'T2
        '
        Me.T2.AcceptsReturn = True
        Me.T2.BackColor = System.Drawing.Color.White
        Me.T2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T2.Location = New System.Drawing.Point(151, 21)
        Me.T2.MaxLength = 2
        Me.T2.Name = "T2"
        Me.T2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T2.Size = New System.Drawing.Size(25, 22)
        Me.T2.TabIndex = 549
        '
        'T3
        '
        Me.T3.AcceptsReturn = True
        Me.T3.BackColor = System.Drawing.Color.White
        Me.T3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T3.Location = New System.Drawing.Point(190, 21)
        Me.T3.MaxLength = 2
        Me.T3.Name = "T3"
        Me.T3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T3.Size = New System.Drawing.Size(25, 22)
        Me.T3.TabIndex = 550
        '
        '_lbl_3
        '
        Me._lbl_3.BackColor = System.Drawing.Color.Transparent
        Me._lbl_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._lbl_3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lbl_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lbl_3.Location = New System.Drawing.Point(15, 24)
        Me._lbl_3.Name = "_lbl_3"
        Me._lbl_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lbl_3.Size = New System.Drawing.Size(90, 15)
        Me._lbl_3.TabIndex = 566
        Me._lbl_3.Text = "DATUM"
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Location = New System.Drawing.Point(178, 23)
        Me.Label9.Name = "Label9"
        Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label9.Size = New System.Drawing.Size(9, 20)
        Me.Label9.TabIndex = 564
        Me.Label9.Text = "/"
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(138, 23)
        Me.Label10.Name = "Label10"
        Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label10.Size = New System.Drawing.Size(9, 24)
        Me.Label10.TabIndex = 565
        Me.Label10.Text = "/"
        '
        'cmdUpisiZ
        '
        Me.cmdUpisiZ.Location = New System.Drawing.Point(778, 420)
        Me.cmdUpisiZ.Name = "cmdUpisiZ"
        Me.cmdUpisiZ.Size = New System.Drawing.Size(75, 43)
        Me.cmdUpisiZ.TabIndex = 18
        Me.cmdUpisiZ.Text = "Upisi"
        Me.cmdUpisiZ.UseVisualStyleBackColor = True
        '
        'TabStavke
        '
        Me.TabStavke.BackColor = System.Drawing.Color.SeaShell
        Me.TabStavke.Controls.Add(Me.lblHELP)
        Me.TabStavke.Controls.Add(Me.cmdUnos)
        Me.TabStavke.Controls.Add(Me.Label56)
        Me.TabStavke.Controls.Add(Me.T32)
        Me.TabStavke.Controls.Add(Me.Label55)
        Me.TabStavke.Controls.Add(Me.T31)
        Me.TabStavke.Controls.Add(Me.Label54)
        Me.TabStavke.Controls.Add(Me.T30)
        Me.TabStavke.Controls.Add(Me.Label26)
        Me.TabStavke.Controls.Add(Me.Label17)
        Me.TabStavke.Controls.Add(Me.Label25)
        Me.TabStavke.Controls.Add(Me.T35)
        Me.TabStavke.Controls.Add(Me.T34)
        Me.TabStavke.Controls.Add(Me.T33)
        Me.TabStavke.Controls.Add(Me.Label30)
        Me.TabStavke.Controls.Add(Me.Label28)
        Me.TabStavke.Controls.Add(Me.T24)
        Me.TabStavke.Controls.Add(Me.T25)
        Me.TabStavke.Controls.Add(Me.T26)
        Me.TabStavke.Controls.Add(Me.T27)
        Me.TabStavke.Controls.Add(Me.T23)
        Me.TabStavke.Controls.Add(Me.T28)
        Me.TabStavke.Controls.Add(Me.T29)
        Me.TabStavke.Controls.Add(Me.lb11)
        Me.TabStavke.Controls.Add(Me.LabelRK)
        Me.TabStavke.Controls.Add(Me.Label11)
        Me.TabStavke.Controls.Add(Me.Label12)
        Me.TabStavke.Controls.Add(Me.Label13)
        Me.TabStavke.Controls.Add(Me.Label14)
        Me.TabStavke.Controls.Add(Me.Label15)
        Me.TabStavke.Controls.Add(Me.Label16)
        Me.TabStavke.Controls.Add(Me.Label18)
        Me.TabStavke.Controls.Add(Me.lb9)
        Me.TabStavke.Controls.Add(Me.Label20)
        Me.TabStavke.Controls.Add(Me.lb10)
        Me.TabStavke.Controls.Add(Me.lb7)
        Me.TabStavke.Controls.Add(Me.lb8)
        Me.TabStavke.Controls.Add(Me.lb15)
        Me.TabStavke.Controls.Add(Me.lb3)
        Me.TabStavke.Controls.Add(Me._lbl_6)
        Me.TabStavke.Controls.Add(Me.DataGridView1)
        Me.TabStavke.Controls.Add(Me.cmdIspravka)
        Me.TabStavke.Controls.Add(Me.cmdUpisiS)
        Me.TabStavke.Location = New System.Drawing.Point(4, 25)
        Me.TabStavke.Name = "TabStavke"
        Me.TabStavke.Padding = New System.Windows.Forms.Padding(3)
        Me.TabStavke.Size = New System.Drawing.Size(873, 482)
        Me.TabStavke.TabIndex = 1
        Me.TabStavke.Text = "Stavke"
        '
        'lblHELP
        '
        Me.lblHELP.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblHELP.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblHELP.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHELP.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblHELP.Location = New System.Drawing.Point(9, 450)
        Me.lblHELP.Name = "lblHELP"
        Me.lblHELP.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblHELP.Size = New System.Drawing.Size(590, 25)
        Me.lblHELP.TabIndex = 813
        Me.lblHELP.Text = "ENTER=napred  ESC=nazad  F2=nalazenje  F6=mod 'brisanje i ispravka'   F11=brisanje" & _
            " F12=kraj rada  "
        Me.lblHELP.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmdUnos
        '
        Me.cmdUnos.Location = New System.Drawing.Point(694, 444)
        Me.cmdUnos.Name = "cmdUnos"
        Me.cmdUnos.Size = New System.Drawing.Size(75, 36)
        Me.cmdUnos.TabIndex = 812
        Me.cmdUnos.Text = "Dopuni"
        Me.cmdUnos.UseVisualStyleBackColor = True
        '
        'Label56
        '
        Me.Label56.BackColor = System.Drawing.Color.Transparent
        Me.Label56.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label56.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label56.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label56.Location = New System.Drawing.Point(124, 101)
        Me.Label56.Name = "Label56"
        Me.Label56.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label56.Size = New System.Drawing.Size(120, 17)
        Me.Label56.TabIndex = 596
        Me.Label56.Text = "Carinska tarifa"
        '
        'T32
        '
        Me.T32.AcceptsReturn = True
        Me.T32.BackColor = System.Drawing.SystemColors.Window
        Me.T32.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T32.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T32.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T32.Location = New System.Drawing.Point(91, 121)
        Me.T32.MaxLength = 0
        Me.T32.Name = "T32"
        Me.T32.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T32.Size = New System.Drawing.Size(181, 22)
        Me.T32.TabIndex = 560
        '
        'Label55
        '
        Me.Label55.BackColor = System.Drawing.Color.Transparent
        Me.Label55.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label55.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label55.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label55.Location = New System.Drawing.Point(22, 101)
        Me.Label55.Name = "Label55"
        Me.Label55.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label55.Size = New System.Drawing.Size(53, 17)
        Me.Label55.TabIndex = 594
        Me.Label55.Text = "Koleta"
        '
        'T31
        '
        Me.T31.AcceptsReturn = True
        Me.T31.BackColor = System.Drawing.SystemColors.Window
        Me.T31.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T31.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T31.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T31.Location = New System.Drawing.Point(14, 121)
        Me.T31.MaxLength = 0
        Me.T31.Name = "T31"
        Me.T31.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T31.Size = New System.Drawing.Size(69, 22)
        Me.T31.TabIndex = 559
        Me.T31.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label54
        '
        Me.Label54.BackColor = System.Drawing.Color.Transparent
        Me.Label54.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label54.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label54.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label54.Location = New System.Drawing.Point(766, 56)
        Me.Label54.Name = "Label54"
        Me.Label54.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label54.Size = New System.Drawing.Size(53, 17)
        Me.Label54.TabIndex = 592
        Me.Label54.Text = "Bruto"
        '
        'T30
        '
        Me.T30.AcceptsReturn = True
        Me.T30.BackColor = System.Drawing.SystemColors.Window
        Me.T30.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T30.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T30.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T30.Location = New System.Drawing.Point(709, 76)
        Me.T30.MaxLength = 0
        Me.T30.Name = "T30"
        Me.T30.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T30.Size = New System.Drawing.Size(156, 22)
        Me.T30.TabIndex = 558
        Me.T30.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label26
        '
        Me.Label26.BackColor = System.Drawing.Color.Transparent
        Me.Label26.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label26.Location = New System.Drawing.Point(439, 172)
        Me.Label26.Name = "Label26"
        Me.Label26.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label26.Size = New System.Drawing.Size(46, 17)
        Me.Label26.TabIndex = 588
        Me.Label26.Text = "Opis"
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label17.Location = New System.Drawing.Point(56, 172)
        Me.Label17.Name = "Label17"
        Me.Label17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label17.Size = New System.Drawing.Size(42, 17)
        Me.Label17.TabIndex = 587
        Me.Label17.Text = "Naziv"
        '
        'Label25
        '
        Me.Label25.BackColor = System.Drawing.Color.Transparent
        Me.Label25.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label25.Location = New System.Drawing.Point(9, 169)
        Me.Label25.Name = "Label25"
        Me.Label25.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label25.Size = New System.Drawing.Size(33, 17)
        Me.Label25.TabIndex = 586
        Me.Label25.Text = "Jm"
        '
        'T35
        '
        Me.T35.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T35.Location = New System.Drawing.Point(440, 190)
        Me.T35.MaxLength = 255
        Me.T35.Multiline = True
        Me.T35.Name = "T35"
        Me.T35.Size = New System.Drawing.Size(426, 78)
        Me.T35.TabIndex = 561
        '
        'T34
        '
        Me.T34.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T34.Location = New System.Drawing.Point(56, 190)
        Me.T34.MaxLength = 255
        Me.T34.Multiline = True
        Me.T34.Name = "T34"
        Me.T34.Size = New System.Drawing.Size(378, 77)
        Me.T34.TabIndex = 571
        '
        'T33
        '
        Me.T33.AcceptsReturn = True
        Me.T33.BackColor = System.Drawing.SystemColors.Window
        Me.T33.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T33.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T33.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T33.Location = New System.Drawing.Point(11, 190)
        Me.T33.MaxLength = 5
        Me.T33.Name = "T33"
        Me.T33.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T33.Size = New System.Drawing.Size(39, 22)
        Me.T33.TabIndex = 570
        Me.T33.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.BackColor = System.Drawing.Color.Transparent
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.Fuchsia
        Me.Label30.Location = New System.Drawing.Point(82, 61)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(44, 12)
        Me.Label30.TabIndex = 579
        Me.Label30.Text = "F2 F4 F8 "
        Me.ToolTip1.SetToolTip(Me.Label30, "F2 - pretraga artikala" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "F4 - unos artikla koga nema u maticnoj artikala" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "F8 - unos novog artikla")
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.BackColor = System.Drawing.Color.Transparent
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.Fuchsia
        Me.Label28.Location = New System.Drawing.Point(131, 5)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(29, 12)
        Me.Label28.TabIndex = 578
        Me.Label28.Text = "F2 F8"
        Me.ToolTip1.SetToolTip(Me.Label28, "F2 - pretraga artikala" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "F8 - unos novog artikla")
        '
        'T24
        '
        Me.T24.AcceptsReturn = True
        Me.T24.BackColor = System.Drawing.SystemColors.Window
        Me.T24.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T24.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T24.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T24.Location = New System.Drawing.Point(14, 76)
        Me.T24.MaxLength = 20
        Me.T24.Name = "T24"
        Me.T24.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T24.Size = New System.Drawing.Size(103, 22)
        Me.T24.TabIndex = 552
        '
        'T25
        '
        Me.T25.AcceptsReturn = True
        Me.T25.BackColor = System.Drawing.SystemColors.Window
        Me.T25.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T25.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T25.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T25.Location = New System.Drawing.Point(123, 76)
        Me.T25.MaxLength = 0
        Me.T25.Name = "T25"
        Me.T25.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T25.Size = New System.Drawing.Size(121, 22)
        Me.T25.TabIndex = 553
        Me.T25.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'T26
        '
        Me.T26.AcceptsReturn = True
        Me.T26.BackColor = System.Drawing.SystemColors.Window
        Me.T26.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T26.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T26.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T26.Location = New System.Drawing.Point(250, 76)
        Me.T26.MaxLength = 0
        Me.T26.Name = "T26"
        Me.T26.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T26.Size = New System.Drawing.Size(124, 22)
        Me.T26.TabIndex = 554
        Me.T26.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'T27
        '
        Me.T27.AcceptsReturn = True
        Me.T27.BackColor = System.Drawing.SystemColors.Window
        Me.T27.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T27.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T27.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T27.Location = New System.Drawing.Point(380, 76)
        Me.T27.MaxLength = 0
        Me.T27.Name = "T27"
        Me.T27.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T27.Size = New System.Drawing.Size(46, 22)
        Me.T27.TabIndex = 555
        Me.T27.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'T23
        '
        Me.T23.AcceptsReturn = True
        Me.T23.BackColor = System.Drawing.SystemColors.Window
        Me.T23.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T23.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T23.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T23.Location = New System.Drawing.Point(101, 17)
        Me.T23.MaxLength = 10
        Me.T23.Name = "T23"
        Me.T23.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T23.Size = New System.Drawing.Size(56, 22)
        Me.T23.TabIndex = 551
        '
        'T28
        '
        Me.T28.AcceptsReturn = True
        Me.T28.BackColor = System.Drawing.SystemColors.Window
        Me.T28.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T28.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T28.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T28.Location = New System.Drawing.Point(525, 76)
        Me.T28.MaxLength = 0
        Me.T28.Name = "T28"
        Me.T28.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T28.Size = New System.Drawing.Size(47, 22)
        Me.T28.TabIndex = 556
        Me.T28.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'T29
        '
        Me.T29.AcceptsReturn = True
        Me.T29.BackColor = System.Drawing.SystemColors.Window
        Me.T29.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T29.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T29.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T29.Location = New System.Drawing.Point(582, 76)
        Me.T29.MaxLength = 0
        Me.T29.Name = "T29"
        Me.T29.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T29.Size = New System.Drawing.Size(121, 22)
        Me.T29.TabIndex = 557
        Me.T29.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lb11
        '
        Me.lb11.BackColor = System.Drawing.Color.Transparent
        Me.lb11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lb11.Cursor = System.Windows.Forms.Cursors.Default
        Me.lb11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lb11.Location = New System.Drawing.Point(490, 150)
        Me.lb11.Name = "lb11"
        Me.lb11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lb11.Size = New System.Drawing.Size(137, 19)
        Me.lb11.TabIndex = 804
        Me.lb11.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelRK
        '
        Me.LabelRK.BackColor = System.Drawing.Color.Transparent
        Me.LabelRK.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelRK.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelRK.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelRK.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelRK.Location = New System.Drawing.Point(779, 150)
        Me.LabelRK.Name = "LabelRK"
        Me.LabelRK.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LabelRK.Size = New System.Drawing.Size(65, 19)
        Me.LabelRK.TabIndex = 805
        Me.LabelRK.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.Location = New System.Drawing.Point(38, 56)
        Me.Label11.Name = "Label11"
        Me.Label11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label11.Size = New System.Drawing.Size(62, 17)
        Me.Label11.TabIndex = 811
        Me.Label11.Text = "SIFRA"
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label12.Location = New System.Drawing.Point(151, 56)
        Me.Label12.Name = "Label12"
        Me.Label12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label12.Size = New System.Drawing.Size(71, 17)
        Me.Label12.TabIndex = 800
        Me.Label12.Text = "KOLICINA"
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label13.Location = New System.Drawing.Point(293, 56)
        Me.Label13.Name = "Label13"
        Me.Label13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label13.Size = New System.Drawing.Size(49, 17)
        Me.Label13.TabIndex = 801
        Me.Label13.Text = "CENA"
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label14.Location = New System.Drawing.Point(382, 56)
        Me.Label14.Name = "Label14"
        Me.Label14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label14.Size = New System.Drawing.Size(53, 17)
        Me.Label14.TabIndex = 570
        Me.Label14.Text = "Rab %"
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label15.Location = New System.Drawing.Point(434, 56)
        Me.Label15.Name = "Label15"
        Me.Label15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label15.Size = New System.Drawing.Size(33, 17)
        Me.Label15.TabIndex = 569
        Me.Label15.Text = "TB"
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label16.Location = New System.Drawing.Point(477, 56)
        Me.Label16.Name = "Label16"
        Me.Label16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label16.Size = New System.Drawing.Size(49, 17)
        Me.Label16.TabIndex = 568
        Me.Label16.Text = "Porez"
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label18.Location = New System.Drawing.Point(525, 56)
        Me.Label18.Name = "Label18"
        Me.Label18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label18.Size = New System.Drawing.Size(77, 17)
        Me.Label18.TabIndex = 565
        Me.Label18.Text = "Ava = 1"
        '
        'lb9
        '
        Me.lb9.BackColor = System.Drawing.Color.Transparent
        Me.lb9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lb9.Cursor = System.Windows.Forms.Cursors.Default
        Me.lb9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lb9.Location = New System.Drawing.Point(9, 150)
        Me.lb9.Name = "lb9"
        Me.lb9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lb9.Size = New System.Drawing.Size(421, 19)
        Me.lb9.TabIndex = 807
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label20.Location = New System.Drawing.Point(621, 56)
        Me.Label20.Name = "Label20"
        Me.Label20.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label20.Size = New System.Drawing.Size(53, 17)
        Me.Label20.TabIndex = 566
        Me.Label20.Text = "Neto"
        '
        'lb10
        '
        Me.lb10.BackColor = System.Drawing.Color.Transparent
        Me.lb10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lb10.Cursor = System.Windows.Forms.Cursors.Default
        Me.lb10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lb10.Location = New System.Drawing.Point(436, 150)
        Me.lb10.Name = "lb10"
        Me.lb10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lb10.Size = New System.Drawing.Size(49, 19)
        Me.lb10.TabIndex = 806
        '
        'lb7
        '
        Me.lb7.BackColor = System.Drawing.Color.Transparent
        Me.lb7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lb7.Cursor = System.Windows.Forms.Cursors.Default
        Me.lb7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lb7.Location = New System.Drawing.Point(432, 76)
        Me.lb7.Name = "lb7"
        Me.lb7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lb7.Size = New System.Drawing.Size(35, 20)
        Me.lb7.TabIndex = 562
        Me.lb7.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lb8
        '
        Me.lb8.BackColor = System.Drawing.Color.Transparent
        Me.lb8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lb8.Cursor = System.Windows.Forms.Cursors.Default
        Me.lb8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lb8.Location = New System.Drawing.Point(473, 76)
        Me.lb8.Name = "lb8"
        Me.lb8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lb8.Size = New System.Drawing.Size(46, 20)
        Me.lb8.TabIndex = 561
        Me.lb8.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lb15
        '
        Me.lb15.BackColor = System.Drawing.Color.Transparent
        Me.lb15.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lb15.Cursor = System.Windows.Forms.Cursors.Default
        Me.lb15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lb15.Location = New System.Drawing.Point(636, 150)
        Me.lb15.Name = "lb15"
        Me.lb15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lb15.Size = New System.Drawing.Size(137, 19)
        Me.lb15.TabIndex = 803
        Me.lb15.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lb3
        '
        Me.lb3.BackColor = System.Drawing.Color.Transparent
        Me.lb3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lb3.Cursor = System.Windows.Forms.Cursors.Default
        Me.lb3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lb3.Location = New System.Drawing.Point(164, 17)
        Me.lb3.Name = "lb3"
        Me.lb3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lb3.Size = New System.Drawing.Size(707, 22)
        Me.lb3.TabIndex = 559
        '
        '_lbl_6
        '
        Me._lbl_6.BackColor = System.Drawing.Color.Transparent
        Me._lbl_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._lbl_6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lbl_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lbl_6.Location = New System.Drawing.Point(41, 17)
        Me._lbl_6.Name = "_lbl_6"
        Me._lbl_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lbl_6.Size = New System.Drawing.Size(59, 17)
        Me._lbl_6.TabIndex = 810
        Me._lbl_6.Text = "KONTO"
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridView1.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Sifra, Me.Kolicina, Me.Cena, Me.Rab, Me.Avans, Me.Neto, Me.Bruto, Me.Koleta, Me.CarinTarifa})
        Me.DataGridView1.Location = New System.Drawing.Point(25, 274)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.RowHeadersVisible = False
        Me.DataGridView1.Size = New System.Drawing.Size(855, 167)
        Me.DataGridView1.TabIndex = 245
        '
        'Sifra
        '
        Me.Sifra.DataPropertyName = "SifArtikla"
        Me.Sifra.HeaderText = "Sifra"
        Me.Sifra.Name = "Sifra"
        Me.Sifra.ReadOnly = True
        Me.Sifra.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Sifra.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.Sifra.Width = 70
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
        'Rab
        '
        Me.Rab.DataPropertyName = "Rabat"
        Me.Rab.HeaderText = "Rab%"
        Me.Rab.Name = "Rab"
        Me.Rab.ReadOnly = True
        Me.Rab.Width = 50
        '
        'Avans
        '
        Me.Avans.DataPropertyName = "AvansnaS"
        Me.Avans.HeaderText = "Ava"
        Me.Avans.Name = "Avans"
        Me.Avans.ReadOnly = True
        Me.Avans.Width = 50
        '
        'Neto
        '
        Me.Neto.DataPropertyName = "NetoS"
        Me.Neto.HeaderText = "Neto"
        Me.Neto.Name = "Neto"
        Me.Neto.ReadOnly = True
        '
        'Bruto
        '
        Me.Bruto.DataPropertyName = "BrutoS"
        Me.Bruto.HeaderText = "Bruto"
        Me.Bruto.Name = "Bruto"
        Me.Bruto.ReadOnly = True
        '
        'Koleta
        '
        Me.Koleta.DataPropertyName = "KoletaS"
        Me.Koleta.HeaderText = "Koleta"
        Me.Koleta.Name = "Koleta"
        Me.Koleta.ReadOnly = True
        '
        'CarinTarifa
        '
        Me.CarinTarifa.DataPropertyName = "OstaloS"
        Me.CarinTarifa.FillWeight = 150.0!
        Me.CarinTarifa.HeaderText = "Carinska tarifa"
        Me.CarinTarifa.Name = "CarinTarifa"
        Me.CarinTarifa.ReadOnly = True
        Me.CarinTarifa.Width = 200
        '
        'cmdIspravka
        '
        Me.cmdIspravka.Location = New System.Drawing.Point(784, 444)
        Me.cmdIspravka.Name = "cmdIspravka"
        Me.cmdIspravka.Size = New System.Drawing.Size(75, 36)
        Me.cmdIspravka.TabIndex = 20
        Me.cmdIspravka.Text = "Ispravi"
        Me.cmdIspravka.UseVisualStyleBackColor = True
        '
        'cmdUpisiS
        '
        Me.cmdUpisiS.Location = New System.Drawing.Point(605, 444)
        Me.cmdUpisiS.Name = "cmdUpisiS"
        Me.cmdUpisiS.Size = New System.Drawing.Size(75, 36)
        Me.cmdUpisiS.TabIndex = 19
        Me.cmdUpisiS.Text = "Upisi"
        Me.cmdUpisiS.UseVisualStyleBackColor = True
        '
        'TabKlauzule
        '
        Me.TabKlauzule.BackColor = System.Drawing.Color.MistyRose
        Me.TabKlauzule.Controls.Add(Me.Label66)
        Me.TabKlauzule.Controls.Add(Me.T51)
        Me.TabKlauzule.Controls.Add(Me.T50)
        Me.TabKlauzule.Controls.Add(Me.cmdIzrKolicine)
        Me.TabKlauzule.Controls.Add(Me.cmdBrisiK)
        Me.TabKlauzule.Controls.Add(Me.cmdUpisiK)
        Me.TabKlauzule.Controls.Add(Me.Label65)
        Me.TabKlauzule.Controls.Add(Me.Label64)
        Me.TabKlauzule.Controls.Add(Me.T49)
        Me.TabKlauzule.Controls.Add(Me.T48)
        Me.TabKlauzule.Controls.Add(Me.T47)
        Me.TabKlauzule.Controls.Add(Me.Label63)
        Me.TabKlauzule.Controls.Add(Me.Label62)
        Me.TabKlauzule.Controls.Add(Me.T46)
        Me.TabKlauzule.Controls.Add(Me.T45)
        Me.TabKlauzule.Controls.Add(Me.Label61)
        Me.TabKlauzule.Controls.Add(Me.Label60)
        Me.TabKlauzule.Controls.Add(Me.Label53)
        Me.TabKlauzule.Controls.Add(Me.T43)
        Me.TabKlauzule.Controls.Add(Me.Label57)
        Me.TabKlauzule.Controls.Add(Me.T42)
        Me.TabKlauzule.Controls.Add(Me.Label58)
        Me.TabKlauzule.Controls.Add(Me.T41)
        Me.TabKlauzule.Controls.Add(Me.T40)
        Me.TabKlauzule.Controls.Add(Me.Label59)
        Me.TabKlauzule.Controls.Add(Me.T44)
        Me.TabKlauzule.Location = New System.Drawing.Point(4, 25)
        Me.TabKlauzule.Name = "TabKlauzule"
        Me.TabKlauzule.Padding = New System.Windows.Forms.Padding(3)
        Me.TabKlauzule.Size = New System.Drawing.Size(873, 482)
        Me.TabKlauzule.TabIndex = 2
        Me.TabKlauzule.Text = "Klauzule"
        '
        'Label66
        '
        Me.Label66.BackColor = System.Drawing.Color.MistyRose
        Me.Label66.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label66.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label66.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label66.Location = New System.Drawing.Point(602, 114)
        Me.Label66.Name = "Label66"
        Me.Label66.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label66.Size = New System.Drawing.Size(248, 17)
        Me.Label66.TabIndex = 621
        Me.Label66.Text = "Unosi se ako nije uneta za svaku stavku"
        '
        'T51
        '
        Me.T51.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T51.Location = New System.Drawing.Point(518, 284)
        Me.T51.MaxLength = 255
        Me.T51.Multiline = True
        Me.T51.Name = "T51"
        Me.T51.Size = New System.Drawing.Size(242, 158)
        Me.T51.TabIndex = 620
        '
        'T50
        '
        Me.T50.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T50.Location = New System.Drawing.Point(270, 284)
        Me.T50.MaxLength = 255
        Me.T50.Multiline = True
        Me.T50.Name = "T50"
        Me.T50.Size = New System.Drawing.Size(242, 158)
        Me.T50.TabIndex = 619
        '
        'cmdIzrKolicine
        '
        Me.cmdIzrKolicine.Location = New System.Drawing.Point(78, 133)
        Me.cmdIzrKolicine.Name = "cmdIzrKolicine"
        Me.cmdIzrKolicine.Size = New System.Drawing.Size(135, 23)
        Me.cmdIzrKolicine.TabIndex = 627
        Me.cmdIzrKolicine.Text = "Izracunaj kolicine"
        Me.cmdIzrKolicine.UseVisualStyleBackColor = True
        '
        'cmdBrisiK
        '
        Me.cmdBrisiK.Location = New System.Drawing.Point(766, 393)
        Me.cmdBrisiK.Name = "cmdBrisiK"
        Me.cmdBrisiK.Size = New System.Drawing.Size(90, 49)
        Me.cmdBrisiK.TabIndex = 626
        Me.cmdBrisiK.Text = "Brisi klauzule"
        Me.cmdBrisiK.UseVisualStyleBackColor = True
        '
        'cmdUpisiK
        '
        Me.cmdUpisiK.Location = New System.Drawing.Point(766, 343)
        Me.cmdUpisiK.Name = "cmdUpisiK"
        Me.cmdUpisiK.Size = New System.Drawing.Size(90, 36)
        Me.cmdUpisiK.TabIndex = 625
        Me.cmdUpisiK.Text = "Upisi"
        Me.cmdUpisiK.UseVisualStyleBackColor = True
        '
        'Label65
        '
        Me.Label65.BackColor = System.Drawing.Color.MistyRose
        Me.Label65.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label65.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label65.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label65.Location = New System.Drawing.Point(332, 264)
        Me.Label65.Name = "Label65"
        Me.Label65.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label65.Size = New System.Drawing.Size(147, 17)
        Me.Label65.TabIndex = 615
        Me.Label65.Text = "Instrukcije placanja"
        '
        'Label64
        '
        Me.Label64.BackColor = System.Drawing.Color.MistyRose
        Me.Label64.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label64.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label64.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label64.Location = New System.Drawing.Point(368, 142)
        Me.Label64.Name = "Label64"
        Me.Label64.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label64.Size = New System.Drawing.Size(58, 17)
        Me.Label64.TabIndex = 614
        Me.Label64.Text = "Opis"
        '
        'T49
        '
        Me.T49.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T49.Location = New System.Drawing.Point(22, 284)
        Me.T49.MaxLength = 255
        Me.T49.Multiline = True
        Me.T49.Name = "T49"
        Me.T49.Size = New System.Drawing.Size(242, 158)
        Me.T49.TabIndex = 613
        '
        'T48
        '
        Me.T48.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T48.Location = New System.Drawing.Point(22, 162)
        Me.T48.MaxLength = 255
        Me.T48.Multiline = True
        Me.T48.Name = "T48"
        Me.T48.Size = New System.Drawing.Size(738, 99)
        Me.T48.TabIndex = 612
        '
        'T47
        '
        Me.T47.AcceptsReturn = True
        Me.T47.BackColor = System.Drawing.SystemColors.Window
        Me.T47.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T47.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T47.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T47.Location = New System.Drawing.Point(360, 105)
        Me.T47.MaxLength = 20
        Me.T47.Name = "T47"
        Me.T47.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T47.Size = New System.Drawing.Size(242, 22)
        Me.T47.TabIndex = 611
        '
        'Label63
        '
        Me.Label63.BackColor = System.Drawing.Color.MistyRose
        Me.Label63.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label63.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label63.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label63.Location = New System.Drawing.Point(250, 108)
        Me.Label63.Name = "Label63"
        Me.Label63.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label63.Size = New System.Drawing.Size(104, 17)
        Me.Label63.TabIndex = 610
        Me.Label63.Text = "Carinska tarifa"
        '
        'Label62
        '
        Me.Label62.BackColor = System.Drawing.Color.MistyRose
        Me.Label62.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label62.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label62.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label62.Location = New System.Drawing.Point(250, 80)
        Me.Label62.Name = "Label62"
        Me.Label62.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label62.Size = New System.Drawing.Size(53, 17)
        Me.Label62.TabIndex = 609
        Me.Label62.Text = "Vozilo"
        '
        'T46
        '
        Me.T46.AcceptsReturn = True
        Me.T46.BackColor = System.Drawing.SystemColors.Window
        Me.T46.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T46.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T46.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T46.Location = New System.Drawing.Point(360, 77)
        Me.T46.MaxLength = 100
        Me.T46.Name = "T46"
        Me.T46.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T46.Size = New System.Drawing.Size(242, 22)
        Me.T46.TabIndex = 608
        '
        'T45
        '
        Me.T45.AcceptsReturn = True
        Me.T45.BackColor = System.Drawing.SystemColors.Window
        Me.T45.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T45.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T45.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T45.Location = New System.Drawing.Point(360, 48)
        Me.T45.MaxLength = 50
        Me.T45.Name = "T45"
        Me.T45.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T45.Size = New System.Drawing.Size(242, 22)
        Me.T45.TabIndex = 607
        '
        'Label61
        '
        Me.Label61.BackColor = System.Drawing.Color.MistyRose
        Me.Label61.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label61.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label61.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label61.Location = New System.Drawing.Point(250, 52)
        Me.Label61.Name = "Label61"
        Me.Label61.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label61.Size = New System.Drawing.Size(65, 17)
        Me.Label61.TabIndex = 606
        Me.Label61.Text = "Poreklo"
        '
        'Label60
        '
        Me.Label60.BackColor = System.Drawing.Color.MistyRose
        Me.Label60.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label60.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label60.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label60.Location = New System.Drawing.Point(250, 24)
        Me.Label60.Name = "Label60"
        Me.Label60.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label60.Size = New System.Drawing.Size(53, 17)
        Me.Label60.TabIndex = 605
        Me.Label60.Text = "Paritet"
        '
        'Label53
        '
        Me.Label53.BackColor = System.Drawing.Color.MistyRose
        Me.Label53.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label53.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label53.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label53.Location = New System.Drawing.Point(19, 108)
        Me.Label53.Name = "Label53"
        Me.Label53.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label53.Size = New System.Drawing.Size(53, 17)
        Me.Label53.TabIndex = 604
        Me.Label53.Text = "Ostalo"
        '
        'T43
        '
        Me.T43.AcceptsReturn = True
        Me.T43.BackColor = System.Drawing.SystemColors.Window
        Me.T43.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T43.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T43.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T43.Location = New System.Drawing.Point(78, 105)
        Me.T43.MaxLength = 0
        Me.T43.Name = "T43"
        Me.T43.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T43.Size = New System.Drawing.Size(135, 22)
        Me.T43.TabIndex = 602
        Me.T43.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label57
        '
        Me.Label57.BackColor = System.Drawing.Color.MistyRose
        Me.Label57.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label57.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label57.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label57.Location = New System.Drawing.Point(19, 82)
        Me.Label57.Name = "Label57"
        Me.Label57.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label57.Size = New System.Drawing.Size(53, 17)
        Me.Label57.TabIndex = 603
        Me.Label57.Text = "Koleta"
        '
        'T42
        '
        Me.T42.AcceptsReturn = True
        Me.T42.BackColor = System.Drawing.SystemColors.Window
        Me.T42.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T42.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T42.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T42.Location = New System.Drawing.Point(78, 77)
        Me.T42.MaxLength = 0
        Me.T42.Name = "T42"
        Me.T42.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T42.Size = New System.Drawing.Size(135, 22)
        Me.T42.TabIndex = 600
        Me.T42.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label58
        '
        Me.Label58.BackColor = System.Drawing.Color.MistyRose
        Me.Label58.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label58.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label58.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label58.Location = New System.Drawing.Point(19, 53)
        Me.Label58.Name = "Label58"
        Me.Label58.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label58.Size = New System.Drawing.Size(53, 17)
        Me.Label58.TabIndex = 601
        Me.Label58.Text = "Bruto"
        '
        'T41
        '
        Me.T41.AcceptsReturn = True
        Me.T41.BackColor = System.Drawing.SystemColors.Window
        Me.T41.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T41.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T41.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T41.Location = New System.Drawing.Point(78, 49)
        Me.T41.MaxLength = 0
        Me.T41.Name = "T41"
        Me.T41.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T41.Size = New System.Drawing.Size(135, 22)
        Me.T41.TabIndex = 599
        Me.T41.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'T40
        '
        Me.T40.AcceptsReturn = True
        Me.T40.BackColor = System.Drawing.SystemColors.Window
        Me.T40.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T40.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T40.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T40.Location = New System.Drawing.Point(78, 21)
        Me.T40.MaxLength = 0
        Me.T40.Name = "T40"
        Me.T40.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T40.Size = New System.Drawing.Size(135, 22)
        Me.T40.TabIndex = 597
        Me.T40.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label59
        '
        Me.Label59.BackColor = System.Drawing.Color.MistyRose
        Me.Label59.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label59.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label59.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label59.Location = New System.Drawing.Point(19, 24)
        Me.Label59.Name = "Label59"
        Me.Label59.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label59.Size = New System.Drawing.Size(53, 17)
        Me.Label59.TabIndex = 598
        Me.Label59.Text = "Neto"
        '
        'T44
        '
        Me.T44.AcceptsReturn = True
        Me.T44.BackColor = System.Drawing.SystemColors.Window
        Me.T44.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T44.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T44.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T44.Location = New System.Drawing.Point(360, 21)
        Me.T44.MaxLength = 50
        Me.T44.Name = "T44"
        Me.T44.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T44.Size = New System.Drawing.Size(242, 22)
        Me.T44.TabIndex = 603
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(11, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(32, 13)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Firma"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label2.Location = New System.Drawing.Point(90, 7)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(61, 15)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "Naziv firme"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(11, 27)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(44, 13)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Objekat"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label4.Location = New System.Drawing.Point(90, 27)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(71, 15)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Naziv objeka"
        '
        'T0
        '
        Me.T0.Location = New System.Drawing.Point(482, 23)
        Me.T0.Name = "T0"
        Me.T0.Size = New System.Drawing.Size(100, 20)
        Me.T0.TabIndex = 0
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(374, 25)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(102, 16)
        Me.Label5.TabIndex = 6
        Me.Label5.Text = "Broj dokumenta"
        '
        'cmdKraj
        '
        Me.cmdKraj.BackColor = System.Drawing.SystemColors.Control
        Me.cmdKraj.BackgroundImage = My.Resources.Resources.Bitmap5
        Me.cmdKraj.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmdKraj.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdKraj.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.cmdKraj.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.cmdKraj.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.cmdKraj.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdKraj.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdKraj.Location = New System.Drawing.Point(786, 15)
        Me.cmdKraj.Name = "cmdKraj"
        Me.cmdKraj.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdKraj.Size = New System.Drawing.Size(75, 36)
        Me.cmdKraj.TabIndex = 255
        Me.cmdKraj.TabStop = False
        Me.cmdKraj.UseVisualStyleBackColor = False
        '
        'TextBox7
        '
        Me.TextBox7.AcceptsReturn = True
        Me.TextBox7.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox7.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextBox7.Enabled = False
        Me.TextBox7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox7.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextBox7.Location = New System.Drawing.Point(572, 105)
        Me.TextBox7.MaxLength = 0
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextBox7.Size = New System.Drawing.Size(69, 22)
        Me.TextBox7.TabIndex = 557
        Me.TextBox7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label31
        '
        Me.Label31.BackColor = System.Drawing.Color.Transparent
        Me.Label31.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label31.Location = New System.Drawing.Point(581, 87)
        Me.Label31.Name = "Label31"
        Me.Label31.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label31.Size = New System.Drawing.Size(53, 17)
        Me.Label31.TabIndex = 566
        Me.Label31.Text = "Neto"
        '
        'Label32
        '
        Me.Label32.BackColor = System.Drawing.Color.Transparent
        Me.Label32.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label32.Location = New System.Drawing.Point(436, 175)
        Me.Label32.Name = "Label32"
        Me.Label32.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label32.Size = New System.Drawing.Size(46, 17)
        Me.Label32.TabIndex = 588
        Me.Label32.Text = "Opis"
        '
        'Label33
        '
        Me.Label33.BackColor = System.Drawing.Color.Transparent
        Me.Label33.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label33.Location = New System.Drawing.Point(8, 221)
        Me.Label33.Name = "Label33"
        Me.Label33.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label33.Size = New System.Drawing.Size(42, 17)
        Me.Label33.TabIndex = 587
        Me.Label33.Text = "Naziv"
        '
        'Label34
        '
        Me.Label34.BackColor = System.Drawing.Color.Transparent
        Me.Label34.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label34.Location = New System.Drawing.Point(8, 164)
        Me.Label34.Name = "Label34"
        Me.Label34.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label34.Size = New System.Drawing.Size(33, 17)
        Me.Label34.TabIndex = 586
        Me.Label34.Text = "Jm"
        '
        'TextBox8
        '
        Me.TextBox8.Enabled = False
        Me.TextBox8.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox8.Location = New System.Drawing.Point(488, 163)
        Me.TextBox8.MaxLength = 255
        Me.TextBox8.Multiline = True
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Size = New System.Drawing.Size(365, 99)
        Me.TextBox8.TabIndex = 585
        Me.TextBox8.Visible = False
        '
        'TextBox9
        '
        Me.TextBox9.Enabled = False
        Me.TextBox9.Font = New System.Drawing.Font("Times New Roman", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox9.Location = New System.Drawing.Point(56, 162)
        Me.TextBox9.MaxLength = 255
        Me.TextBox9.Multiline = True
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.Size = New System.Drawing.Size(365, 99)
        Me.TextBox9.TabIndex = 584
        Me.TextBox9.Visible = False
        '
        'TextBox10
        '
        Me.TextBox10.AcceptsReturn = True
        Me.TextBox10.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox10.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextBox10.Enabled = False
        Me.TextBox10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox10.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextBox10.Location = New System.Drawing.Point(11, 184)
        Me.TextBox10.MaxLength = 0
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextBox10.Size = New System.Drawing.Size(39, 22)
        Me.TextBox10.TabIndex = 583
        Me.TextBox10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.BackColor = System.Drawing.Color.Transparent
        Me.Label35.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.ForeColor = System.Drawing.Color.Fuchsia
        Me.Label35.Location = New System.Drawing.Point(83, 90)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(44, 12)
        Me.Label35.TabIndex = 579
        Me.Label35.Text = "F2 F8  F1"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.BackColor = System.Drawing.Color.Transparent
        Me.Label36.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.ForeColor = System.Drawing.Color.Fuchsia
        Me.Label36.Location = New System.Drawing.Point(126, 13)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(29, 12)
        Me.Label36.TabIndex = 578
        Me.Label36.Text = "F2 F8"
        '
        'TextBox11
        '
        Me.TextBox11.AcceptsReturn = True
        Me.TextBox11.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox11.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextBox11.Enabled = False
        Me.TextBox11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox11.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextBox11.Location = New System.Drawing.Point(9, 105)
        Me.TextBox11.MaxLength = 20
        Me.TextBox11.Name = "TextBox11"
        Me.TextBox11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextBox11.Size = New System.Drawing.Size(103, 22)
        Me.TextBox11.TabIndex = 552
        '
        'TextBox12
        '
        Me.TextBox12.AcceptsReturn = True
        Me.TextBox12.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox12.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextBox12.Enabled = False
        Me.TextBox12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox12.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextBox12.Location = New System.Drawing.Point(118, 105)
        Me.TextBox12.MaxLength = 0
        Me.TextBox12.Name = "TextBox12"
        Me.TextBox12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextBox12.Size = New System.Drawing.Size(121, 22)
        Me.TextBox12.TabIndex = 553
        Me.TextBox12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox13
        '
        Me.TextBox13.AcceptsReturn = True
        Me.TextBox13.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox13.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextBox13.Enabled = False
        Me.TextBox13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox13.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextBox13.Location = New System.Drawing.Point(245, 105)
        Me.TextBox13.MaxLength = 0
        Me.TextBox13.Name = "TextBox13"
        Me.TextBox13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextBox13.Size = New System.Drawing.Size(124, 22)
        Me.TextBox13.TabIndex = 554
        Me.TextBox13.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox14
        '
        Me.TextBox14.AcceptsReturn = True
        Me.TextBox14.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox14.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextBox14.Enabled = False
        Me.TextBox14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox14.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextBox14.Location = New System.Drawing.Point(375, 105)
        Me.TextBox14.MaxLength = 0
        Me.TextBox14.Name = "TextBox14"
        Me.TextBox14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextBox14.Size = New System.Drawing.Size(46, 22)
        Me.TextBox14.TabIndex = 555
        Me.TextBox14.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox15
        '
        Me.TextBox15.AcceptsReturn = True
        Me.TextBox15.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox15.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextBox15.Enabled = False
        Me.TextBox15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox15.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextBox15.Location = New System.Drawing.Point(96, 25)
        Me.TextBox15.MaxLength = 10
        Me.TextBox15.Name = "TextBox15"
        Me.TextBox15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextBox15.Size = New System.Drawing.Size(56, 22)
        Me.TextBox15.TabIndex = 551
        '
        'TextBox16
        '
        Me.TextBox16.AcceptsReturn = True
        Me.TextBox16.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox16.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextBox16.Enabled = False
        Me.TextBox16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox16.ForeColor = System.Drawing.SystemColors.WindowText
        Me.TextBox16.Location = New System.Drawing.Point(520, 105)
        Me.TextBox16.MaxLength = 0
        Me.TextBox16.Name = "TextBox16"
        Me.TextBox16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.TextBox16.Size = New System.Drawing.Size(47, 22)
        Me.TextBox16.TabIndex = 556
        Me.TextBox16.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label37
        '
        Me.Label37.BackColor = System.Drawing.Color.Transparent
        Me.Label37.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label37.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label37.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label37.Location = New System.Drawing.Point(475, 139)
        Me.Label37.Name = "Label37"
        Me.Label37.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label37.Size = New System.Drawing.Size(137, 19)
        Me.Label37.TabIndex = 576
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label38
        '
        Me.Label38.BackColor = System.Drawing.Color.Transparent
        Me.Label38.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label38.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label38.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label38.Location = New System.Drawing.Point(764, 139)
        Me.Label38.Name = "Label38"
        Me.Label38.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label38.Size = New System.Drawing.Size(65, 19)
        Me.Label38.TabIndex = 575
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label39
        '
        Me.Label39.BackColor = System.Drawing.Color.Transparent
        Me.Label39.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label39.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label39.Location = New System.Drawing.Point(33, 85)
        Me.Label39.Name = "Label39"
        Me.Label39.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label39.Size = New System.Drawing.Size(62, 17)
        Me.Label39.TabIndex = 573
        Me.Label39.Text = "SIFRA"
        '
        'Label40
        '
        Me.Label40.BackColor = System.Drawing.Color.Transparent
        Me.Label40.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label40.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label40.Location = New System.Drawing.Point(146, 85)
        Me.Label40.Name = "Label40"
        Me.Label40.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label40.Size = New System.Drawing.Size(71, 17)
        Me.Label40.TabIndex = 572
        Me.Label40.Text = "KOLICINA"
        '
        'Label41
        '
        Me.Label41.BackColor = System.Drawing.Color.Transparent
        Me.Label41.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label41.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label41.Location = New System.Drawing.Point(288, 85)
        Me.Label41.Name = "Label41"
        Me.Label41.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label41.Size = New System.Drawing.Size(49, 17)
        Me.Label41.TabIndex = 571
        Me.Label41.Text = "CENA"
        '
        'Label42
        '
        Me.Label42.BackColor = System.Drawing.Color.Transparent
        Me.Label42.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label42.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label42.Location = New System.Drawing.Point(377, 85)
        Me.Label42.Name = "Label42"
        Me.Label42.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label42.Size = New System.Drawing.Size(53, 17)
        Me.Label42.TabIndex = 570
        Me.Label42.Text = "Rab %"
        '
        'Label43
        '
        Me.Label43.BackColor = System.Drawing.Color.Transparent
        Me.Label43.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label43.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label43.Location = New System.Drawing.Point(429, 85)
        Me.Label43.Name = "Label43"
        Me.Label43.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label43.Size = New System.Drawing.Size(33, 17)
        Me.Label43.TabIndex = 569
        Me.Label43.Text = "TB"
        '
        'Label44
        '
        Me.Label44.BackColor = System.Drawing.Color.Transparent
        Me.Label44.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label44.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label44.Location = New System.Drawing.Point(472, 85)
        Me.Label44.Name = "Label44"
        Me.Label44.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label44.Size = New System.Drawing.Size(49, 17)
        Me.Label44.TabIndex = 568
        Me.Label44.Text = "Porez"
        '
        'Label45
        '
        Me.Label45.BackColor = System.Drawing.Color.Transparent
        Me.Label45.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label45.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label45.Location = New System.Drawing.Point(517, 85)
        Me.Label45.Name = "Label45"
        Me.Label45.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label45.Size = New System.Drawing.Size(65, 17)
        Me.Label45.TabIndex = 565
        Me.Label45.Text = "Ava = 1"
        '
        'Label46
        '
        Me.Label46.BackColor = System.Drawing.Color.Transparent
        Me.Label46.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label46.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label46.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label46.Location = New System.Drawing.Point(9, 139)
        Me.Label46.Name = "Label46"
        Me.Label46.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label46.Size = New System.Drawing.Size(421, 19)
        Me.Label46.TabIndex = 564
        '
        'Label47
        '
        Me.Label47.BackColor = System.Drawing.Color.Transparent
        Me.Label47.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label47.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label47.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label47.Location = New System.Drawing.Point(436, 139)
        Me.Label47.Name = "Label47"
        Me.Label47.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label47.Size = New System.Drawing.Size(33, 19)
        Me.Label47.TabIndex = 563
        '
        'Label48
        '
        Me.Label48.BackColor = System.Drawing.Color.Transparent
        Me.Label48.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label48.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label48.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label48.Location = New System.Drawing.Point(427, 105)
        Me.Label48.Name = "Label48"
        Me.Label48.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label48.Size = New System.Drawing.Size(35, 20)
        Me.Label48.TabIndex = 562
        Me.Label48.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label49
        '
        Me.Label49.BackColor = System.Drawing.Color.Transparent
        Me.Label49.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label49.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label49.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label49.Location = New System.Drawing.Point(468, 105)
        Me.Label49.Name = "Label49"
        Me.Label49.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label49.Size = New System.Drawing.Size(46, 20)
        Me.Label49.TabIndex = 561
        Me.Label49.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label50
        '
        Me.Label50.BackColor = System.Drawing.Color.Transparent
        Me.Label50.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label50.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label50.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label50.Location = New System.Drawing.Point(621, 139)
        Me.Label50.Name = "Label50"
        Me.Label50.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label50.Size = New System.Drawing.Size(137, 19)
        Me.Label50.TabIndex = 560
        Me.Label50.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label51
        '
        Me.Label51.BackColor = System.Drawing.Color.Transparent
        Me.Label51.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label51.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label51.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label51.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label51.Location = New System.Drawing.Point(159, 25)
        Me.Label51.Name = "Label51"
        Me.Label51.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label51.Size = New System.Drawing.Size(369, 22)
        Me.Label51.TabIndex = 559
        '
        'Label52
        '
        Me.Label52.BackColor = System.Drawing.Color.Transparent
        Me.Label52.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label52.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label52.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label52.Location = New System.Drawing.Point(36, 25)
        Me.Label52.Name = "Label52"
        Me.Label52.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label52.Size = New System.Drawing.Size(59, 17)
        Me.Label52.TabIndex = 558
        Me.Label52.Text = "KONTO"
        '
        'ProgressBar2
        '
        Me.ProgressBar2.Location = New System.Drawing.Point(242, 354)
        Me.ProgressBar2.Name = "ProgressBar2"
        Me.ProgressBar2.Size = New System.Drawing.Size(438, 18)
        Me.ProgressBar2.TabIndex = 550
        Me.ProgressBar2.Visible = False
        '
        'DataGridView2
        '
        Me.DataGridView2.AllowUserToAddRows = False
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridView2.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridView2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView2.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn3})
        Me.DataGridView2.Location = New System.Drawing.Point(33, 267)
        Me.DataGridView2.Name = "DataGridView2"
        Me.DataGridView2.ReadOnly = True
        Me.DataGridView2.Size = New System.Drawing.Size(820, 167)
        Me.DataGridView2.TabIndex = 245
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "SifArtikla"
        Me.DataGridViewTextBoxColumn1.HeaderText = "Sifra"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "Kolicina"
        Me.DataGridViewTextBoxColumn2.HeaderText = "Kolicina"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "Cena"
        Me.DataGridViewTextBoxColumn3.HeaderText = "Cena"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(784, 440)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(75, 36)
        Me.Button2.TabIndex = 20
        Me.Button2.Text = "Izmeni"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(703, 440)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(75, 36)
        Me.Button3.TabIndex = 19
        Me.Button3.Text = "Upisi"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'cmdStampa
        '
        Me.cmdStampa.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.cmdStampa.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmdStampa.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdStampa.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.cmdStampa.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.cmdStampa.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.cmdStampa.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdStampa.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdStampa.Location = New System.Drawing.Point(705, 15)
        Me.cmdStampa.Name = "cmdStampa"
        Me.cmdStampa.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdStampa.Size = New System.Drawing.Size(75, 36)
        Me.cmdStampa.TabIndex = 256
        Me.cmdStampa.TabStop = False
        Me.cmdStampa.Text = "Stampa"
        Me.cmdStampa.UseVisualStyleBackColor = False
        '
        'ToolTip1
        '
        Me.ToolTip1.IsBalloon = True
        Me.ToolTip1.ToolTipTitle = "Upotreba tipki"
        '
        'frmRobFakInos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(882, 568)
        Me.Controls.Add(Me.cmdStampa)
        Me.Controls.Add(Me.cmdKraj)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.T0)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TabNaslov)
        Me.DoubleBuffered = True
        Me.MaximizeBox = False
        Me.Name = "frmRobFakInos"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Faktura instrana"
        Me.TabNaslov.ResumeLayout(False)
        Me.TabZaglavlje.ResumeLayout(False)
        Me.TabZaglavlje.PerformLayout()
        Me.TabStavke.ResumeLayout(False)
        Me.TabStavke.PerformLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabKlauzule.ResumeLayout(False)
        Me.TabKlauzule.PerformLayout()
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
