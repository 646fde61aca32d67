<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRobFakGen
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
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.lb2 = New System.Windows.Forms.Label
        Me._lbl_5 = New System.Windows.Forms.Label
        Me.lb0 = New System.Windows.Forms.Label
        Me._lbl_0 = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.T2 = New System.Windows.Forms.TextBox
        Me.lb5 = New System.Windows.Forms.Label
        Me._lbl_12 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.T3 = New System.Windows.Forms.TextBox
        Me._lbl_17 = New System.Windows.Forms.Label
        Me.lb14 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.T4 = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.lb9 = New System.Windows.Forms.Label
        Me.T5 = New System.Windows.Forms.TextBox
        Me.T6 = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label31 = New System.Windows.Forms.Label
        Me.T7 = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.DataGridView1 = New System.Windows.Forms.DataGridView
        Me.SifKomitenta = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.NazivKomitenta = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.SifraOtpreme = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.NazivOtpreme = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.SifArtikla = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.Label28 = New System.Windows.Forms.Label
        Me.T9 = New System.Windows.Forms.TextBox
        Me._lbl_6 = New System.Windows.Forms.Label
        Me.T8 = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.cmdKraj = New System.Windows.Forms.Button
        Me.Lb18 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.lb3 = New System.Windows.Forms.Label
        Me.lblHELP = New System.Windows.Forms.Label
        Me.lblFirma = New System.Windows.Forms.Label
        Me.lblMagacin = New System.Windows.Forms.Label
        Me.cmdStampa = New System.Windows.Forms.Button
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lb2
        '
        Me.lb2.BackColor = System.Drawing.Color.Transparent
        Me.lb2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lb2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lb2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lb2.Location = New System.Drawing.Point(155, 43)
        Me.lb2.Name = "lb2"
        Me.lb2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lb2.Size = New System.Drawing.Size(259, 19)
        Me.lb2.TabIndex = 544
        '
        '_lbl_5
        '
        Me._lbl_5.BackColor = System.Drawing.Color.Transparent
        Me._lbl_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._lbl_5.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lbl_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lbl_5.Location = New System.Drawing.Point(2, 43)
        Me._lbl_5.Name = "_lbl_5"
        Me._lbl_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lbl_5.Size = New System.Drawing.Size(57, 17)
        Me._lbl_5.TabIndex = 543
        Me._lbl_5.Text = "OBJEKAT"
        '
        'lb0
        '
        Me.lb0.BackColor = System.Drawing.Color.Transparent
        Me.lb0.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lb0.Cursor = System.Windows.Forms.Cursors.Default
        Me.lb0.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lb0.Location = New System.Drawing.Point(155, 12)
        Me.lb0.Name = "lb0"
        Me.lb0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lb0.Size = New System.Drawing.Size(259, 19)
        Me.lb0.TabIndex = 541
        Me.lb0.Text = " "
        '
        '_lbl_0
        '
        Me._lbl_0.BackColor = System.Drawing.Color.Transparent
        Me._lbl_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._lbl_0.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lbl_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lbl_0.Location = New System.Drawing.Point(2, 12)
        Me._lbl_0.Name = "_lbl_0"
        Me._lbl_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lbl_0.Size = New System.Drawing.Size(49, 19)
        Me._lbl_0.TabIndex = 542
        Me._lbl_0.Text = "FIRMA"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.BackColor = System.Drawing.Color.Transparent
        Me.Label29.Font = New System.Drawing.Font("Arial", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.Fuchsia
        Me.Label29.Location = New System.Drawing.Point(140, 106)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(25, 10)
        Me.Label29.TabIndex = 549
        Me.Label29.Text = "F2 F8"
        '
        'T2
        '
        Me.T2.AcceptsReturn = True
        Me.T2.BackColor = System.Drawing.SystemColors.Window
        Me.T2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T2.Location = New System.Drawing.Point(91, 116)
        Me.T2.MaxLength = 0
        Me.T2.Name = "T2"
        Me.T2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T2.Size = New System.Drawing.Size(73, 20)
        Me.T2.TabIndex = 1
        '
        'lb5
        '
        Me.lb5.BackColor = System.Drawing.Color.Transparent
        Me.lb5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lb5.Cursor = System.Windows.Forms.Cursors.Default
        Me.lb5.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lb5.Location = New System.Drawing.Point(171, 117)
        Me.lb5.Name = "lb5"
        Me.lb5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lb5.Size = New System.Drawing.Size(243, 19)
        Me.lb5.TabIndex = 547
        '
        '_lbl_12
        '
        Me._lbl_12.BackColor = System.Drawing.Color.Transparent
        Me._lbl_12.Cursor = System.Windows.Forms.Cursors.Default
        Me._lbl_12.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lbl_12.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lbl_12.Location = New System.Drawing.Point(2, 116)
        Me._lbl_12.Name = "_lbl_12"
        Me._lbl_12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lbl_12.Size = New System.Drawing.Size(73, 17)
        Me._lbl_12.TabIndex = 548
        Me._lbl_12.Text = "KOMITENT"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.BackColor = System.Drawing.Color.Transparent
        Me.Label27.Font = New System.Drawing.Font("Arial", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.Fuchsia
        Me.Label27.Location = New System.Drawing.Point(140, 136)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(25, 10)
        Me.Label27.TabIndex = 552
        Me.Label27.Text = "F2 F8"
        '
        'T3
        '
        Me.T3.AcceptsReturn = True
        Me.T3.BackColor = System.Drawing.SystemColors.Window
        Me.T3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T3.Enabled = False
        Me.T3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T3.Location = New System.Drawing.Point(91, 146)
        Me.T3.MaxLength = 0
        Me.T3.Name = "T3"
        Me.T3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T3.Size = New System.Drawing.Size(74, 20)
        Me.T3.TabIndex = 2
        '
        '_lbl_17
        '
        Me._lbl_17.BackColor = System.Drawing.Color.Transparent
        Me._lbl_17.Cursor = System.Windows.Forms.Cursors.Default
        Me._lbl_17.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lbl_17.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lbl_17.Location = New System.Drawing.Point(2, 149)
        Me._lbl_17.Name = "_lbl_17"
        Me._lbl_17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lbl_17.Size = New System.Drawing.Size(89, 18)
        Me._lbl_17.TabIndex = 551
        Me._lbl_17.Text = "SIFRA OTPREME "
        '
        'lb14
        '
        Me.lb14.BackColor = System.Drawing.Color.Transparent
        Me.lb14.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lb14.Cursor = System.Windows.Forms.Cursors.Default
        Me.lb14.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lb14.Location = New System.Drawing.Point(171, 149)
        Me.lb14.Name = "lb14"
        Me.lb14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lb14.Size = New System.Drawing.Size(243, 19)
        Me.lb14.TabIndex = 553
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.BackColor = System.Drawing.Color.Transparent
        Me.Label30.Font = New System.Drawing.Font("Arial", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.Fuchsia
        Me.Label30.Location = New System.Drawing.Point(140, 169)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(25, 10)
        Me.Label30.TabIndex = 556
        Me.Label30.Text = "F2 F8"
        '
        'T4
        '
        Me.T4.AcceptsReturn = True
        Me.T4.BackColor = System.Drawing.SystemColors.Window
        Me.T4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T4.Enabled = False
        Me.T4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T4.Location = New System.Drawing.Point(91, 179)
        Me.T4.MaxLength = 20
        Me.T4.Name = "T4"
        Me.T4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T4.Size = New System.Drawing.Size(74, 20)
        Me.T4.TabIndex = 3
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label9.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Location = New System.Drawing.Point(2, 182)
        Me.Label9.Name = "Label9"
        Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label9.Size = New System.Drawing.Size(91, 17)
        Me.Label9.TabIndex = 555
        Me.Label9.Text = "SIFRA ARTIKLA"
        '
        'lb9
        '
        Me.lb9.BackColor = System.Drawing.Color.Transparent
        Me.lb9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lb9.Cursor = System.Windows.Forms.Cursors.Default
        Me.lb9.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lb9.Location = New System.Drawing.Point(171, 181)
        Me.lb9.Name = "lb9"
        Me.lb9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lb9.Size = New System.Drawing.Size(243, 19)
        Me.lb9.TabIndex = 557
        '
        'T5
        '
        Me.T5.AcceptsReturn = True
        Me.T5.BackColor = System.Drawing.SystemColors.Window
        Me.T5.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T5.Enabled = False
        Me.T5.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T5.Location = New System.Drawing.Point(91, 210)
        Me.T5.MaxLength = 0
        Me.T5.Name = "T5"
        Me.T5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T5.Size = New System.Drawing.Size(121, 20)
        Me.T5.TabIndex = 4
        Me.T5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'T6
        '
        Me.T6.AcceptsReturn = True
        Me.T6.BackColor = System.Drawing.SystemColors.Window
        Me.T6.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T6.Enabled = False
        Me.T6.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T6.Location = New System.Drawing.Point(91, 243)
        Me.T6.MaxLength = 0
        Me.T6.Name = "T6"
        Me.T6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T6.Size = New System.Drawing.Size(121, 20)
        Me.T6.TabIndex = 5
        Me.T6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label10.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(2, 213)
        Me.Label10.Name = "Label10"
        Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label10.Size = New System.Drawing.Size(57, 17)
        Me.Label10.TabIndex = 561
        Me.Label10.Text = "KOLICINA"
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label11.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.Location = New System.Drawing.Point(2, 246)
        Me.Label11.Name = "Label11"
        Me.Label11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label11.Size = New System.Drawing.Size(49, 17)
        Me.Label11.TabIndex = 560
        Me.Label11.Text = "CENA"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.BackColor = System.Drawing.Color.Transparent
        Me.Label31.Font = New System.Drawing.Font("Arial", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.Color.Fuchsia
        Me.Label31.Location = New System.Drawing.Point(121, 264)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(14, 10)
        Me.Label31.TabIndex = 564
        Me.Label31.Text = "F2"
        '
        'T7
        '
        Me.T7.AcceptsReturn = True
        Me.T7.BackColor = System.Drawing.SystemColors.Window
        Me.T7.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T7.Enabled = False
        Me.T7.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T7.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T7.Location = New System.Drawing.Point(91, 274)
        Me.T7.MaxLength = 0
        Me.T7.Name = "T7"
        Me.T7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T7.Size = New System.Drawing.Size(44, 20)
        Me.T7.TabIndex = 6
        Me.T7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label12.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label12.Location = New System.Drawing.Point(2, 278)
        Me.Label12.Name = "Label12"
        Me.Label12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label12.Size = New System.Drawing.Size(40, 17)
        Me.Label12.TabIndex = 563
        Me.Label12.Text = "Rab %"
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridView1.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.SifKomitenta, Me.NazivKomitenta, Me.SifraOtpreme, Me.NazivOtpreme, Me.SifArtikla})
        Me.DataGridView1.Location = New System.Drawing.Point(420, 12)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.RowHeadersVisible = False
        Me.DataGridView1.RowTemplate.Height = 20
        Me.DataGridView1.Size = New System.Drawing.Size(664, 488)
        Me.DataGridView1.TabIndex = 565
        '
        'SifKomitenta
        '
        Me.SifKomitenta.DataPropertyName = "SifKomitenta"
        Me.SifKomitenta.HeaderText = "SifKomitenta"
        Me.SifKomitenta.Name = "SifKomitenta"
        Me.SifKomitenta.ReadOnly = True
        '
        'NazivKomitenta
        '
        Me.NazivKomitenta.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.NazivKomitenta.DataPropertyName = "NazivKom"
        Me.NazivKomitenta.HeaderText = "Naziv komitenta"
        Me.NazivKomitenta.Name = "NazivKomitenta"
        Me.NazivKomitenta.ReadOnly = True
        '
        'SifraOtpreme
        '
        Me.SifraOtpreme.DataPropertyName = "SifraOtpreme"
        Me.SifraOtpreme.HeaderText = "Sifra otpreme"
        Me.SifraOtpreme.Name = "SifraOtpreme"
        Me.SifraOtpreme.ReadOnly = True
        '
        'NazivOtpreme
        '
        Me.NazivOtpreme.DataPropertyName = "NazivOtp"
        Me.NazivOtpreme.HeaderText = "Naziv otpreme"
        Me.NazivOtpreme.Name = "NazivOtpreme"
        Me.NazivOtpreme.ReadOnly = True
        '
        'SifArtikla
        '
        Me.SifArtikla.DataPropertyName = "SifArtikla"
        Me.SifArtikla.HeaderText = "Sifra artikla"
        Me.SifArtikla.Name = "SifArtikla"
        Me.SifArtikla.ReadOnly = True
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.BackColor = System.Drawing.Color.Transparent
        Me.Label28.Font = New System.Drawing.Font("Arial", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.Fuchsia
        Me.Label28.Location = New System.Drawing.Point(124, 324)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(25, 10)
        Me.Label28.TabIndex = 568
        Me.Label28.Text = "F2 F8"
        '
        'T9
        '
        Me.T9.AcceptsReturn = True
        Me.T9.BackColor = System.Drawing.SystemColors.Window
        Me.T9.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T9.Enabled = False
        Me.T9.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T9.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T9.Location = New System.Drawing.Point(94, 79)
        Me.T9.MaxLength = 10
        Me.T9.Name = "T9"
        Me.T9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T9.Size = New System.Drawing.Size(56, 20)
        Me.T9.TabIndex = 0
        '
        '_lbl_6
        '
        Me._lbl_6.BackColor = System.Drawing.Color.Transparent
        Me._lbl_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._lbl_6.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lbl_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lbl_6.Location = New System.Drawing.Point(5, 82)
        Me._lbl_6.Name = "_lbl_6"
        Me._lbl_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lbl_6.Size = New System.Drawing.Size(47, 17)
        Me._lbl_6.TabIndex = 567
        Me._lbl_6.Text = "KONTO"
        '
        'T8
        '
        Me.T8.AcceptsReturn = True
        Me.T8.BackColor = System.Drawing.SystemColors.Window
        Me.T8.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T8.Enabled = False
        Me.T8.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T8.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T8.Location = New System.Drawing.Point(91, 301)
        Me.T8.MaxLength = 0
        Me.T8.Name = "T8"
        Me.T8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T8.Size = New System.Drawing.Size(323, 20)
        Me.T8.TabIndex = 7
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(2, 304)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(73, 17)
        Me.Label1.TabIndex = 570
        Me.Label1.Text = "NAPOMENA"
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
        Me.cmdKraj.Location = New System.Drawing.Point(339, 452)
        Me.cmdKraj.Name = "cmdKraj"
        Me.cmdKraj.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdKraj.Size = New System.Drawing.Size(75, 36)
        Me.cmdKraj.TabIndex = 571
        Me.cmdKraj.TabStop = False
        Me.cmdKraj.UseVisualStyleBackColor = False
        '
        'Lb18
        '
        Me.Lb18.BackColor = System.Drawing.Color.Transparent
        Me.Lb18.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Lb18.Cursor = System.Windows.Forms.Cursors.Default
        Me.Lb18.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lb18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Lb18.Location = New System.Drawing.Point(359, 209)
        Me.Lb18.Name = "Lb18"
        Me.Lb18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Lb18.Size = New System.Drawing.Size(56, 19)
        Me.Lb18.TabIndex = 573
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(270, 210)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(83, 17)
        Me.Label3.TabIndex = 574
        Me.Label3.Text = "VALUTA DANA"
        '
        'lb3
        '
        Me.lb3.BackColor = System.Drawing.Color.Transparent
        Me.lb3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lb3.Cursor = System.Windows.Forms.Cursors.Default
        Me.lb3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lb3.Location = New System.Drawing.Point(155, 79)
        Me.lb3.Name = "lb3"
        Me.lb3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lb3.Size = New System.Drawing.Size(262, 19)
        Me.lb3.TabIndex = 575
        '
        'lblHELP
        '
        Me.lblHELP.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblHELP.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblHELP.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHELP.ForeColor = System.Drawing.Color.Navy
        Me.lblHELP.Location = New System.Drawing.Point(5, 374)
        Me.lblHELP.Name = "lblHELP"
        Me.lblHELP.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblHELP.Size = New System.Drawing.Size(410, 28)
        Me.lblHELP.TabIndex = 576
        Me.lblHELP.Text = "ENTER=napred   ESC=nazad   F2=nalazenje  F3=Napomena   F11=brisanje   F12=kraj ra" & _
            "da"
        Me.lblHELP.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblFirma
        '
        Me.lblFirma.BackColor = System.Drawing.Color.Transparent
        Me.lblFirma.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblFirma.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFirma.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblFirma.Location = New System.Drawing.Point(91, 13)
        Me.lblFirma.Name = "lblFirma"
        Me.lblFirma.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblFirma.Size = New System.Drawing.Size(59, 19)
        Me.lblFirma.TabIndex = 577
        '
        'lblMagacin
        '
        Me.lblMagacin.BackColor = System.Drawing.Color.Transparent
        Me.lblMagacin.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMagacin.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMagacin.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMagacin.Location = New System.Drawing.Point(94, 43)
        Me.lblMagacin.Name = "lblMagacin"
        Me.lblMagacin.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMagacin.Size = New System.Drawing.Size(56, 17)
        Me.lblMagacin.TabIndex = 578
        '
        'cmdStampa
        '
        Me.cmdStampa.BackColor = System.Drawing.Color.White
        Me.cmdStampa.Location = New System.Drawing.Point(264, 452)
        Me.cmdStampa.Name = "cmdStampa"
        Me.cmdStampa.Size = New System.Drawing.Size(69, 36)
        Me.cmdStampa.TabIndex = 579
        Me.cmdStampa.Text = "Stampa"
        Me.cmdStampa.UseVisualStyleBackColor = False
        '
        'frmRobFakGen
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1083, 500)
        Me.Controls.Add(Me.cmdStampa)
        Me.Controls.Add(Me.lblMagacin)
        Me.Controls.Add(Me.lblFirma)
        Me.Controls.Add(Me.lblHELP)
        Me.Controls.Add(Me.lb3)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Lb18)
        Me.Controls.Add(Me.cmdKraj)
        Me.Controls.Add(Me.T8)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label28)
        Me.Controls.Add(Me.T9)
        Me.Controls.Add(Me._lbl_6)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.Label31)
        Me.Controls.Add(Me.T7)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.T5)
        Me.Controls.Add(Me.T6)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.lb9)
        Me.Controls.Add(Me.Label30)
        Me.Controls.Add(Me.T4)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.lb14)
        Me.Controls.Add(Me.Label27)
        Me.Controls.Add(Me.T3)
        Me.Controls.Add(Me._lbl_17)
        Me.Controls.Add(Me.Label29)
        Me.Controls.Add(Me.T2)
        Me.Controls.Add(Me.lb5)
        Me.Controls.Add(Me._lbl_12)
        Me.Controls.Add(Me.lb2)
        Me.Controls.Add(Me._lbl_5)
        Me.Controls.Add(Me.lb0)
        Me.Controls.Add(Me._lbl_0)
        Me.MaximizeBox = False
        Me.Name = "frmRobFakGen"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "GENERISANJE FAKTURA"
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents lb2 As System.Windows.Forms.Label
    Public WithEvents _lbl_5 As System.Windows.Forms.Label
    Public WithEvents lb0 As System.Windows.Forms.Label
    Public WithEvents _lbl_0 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Public WithEvents T2 As System.Windows.Forms.TextBox
    Public WithEvents lb5 As System.Windows.Forms.Label
    Public WithEvents _lbl_12 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Public WithEvents T3 As System.Windows.Forms.TextBox
    Public WithEvents _lbl_17 As System.Windows.Forms.Label
    Public WithEvents lb14 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Public WithEvents T4 As System.Windows.Forms.TextBox
    Public WithEvents Label9 As System.Windows.Forms.Label
    Public WithEvents lb9 As System.Windows.Forms.Label
    Public WithEvents T5 As System.Windows.Forms.TextBox
    Public WithEvents T6 As System.Windows.Forms.TextBox
    Public WithEvents Label10 As System.Windows.Forms.Label
    Public WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Public WithEvents T7 As System.Windows.Forms.TextBox
    Public WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Public WithEvents T9 As System.Windows.Forms.TextBox
    Public WithEvents _lbl_6 As System.Windows.Forms.Label
    Public WithEvents T8 As System.Windows.Forms.TextBox
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents cmdKraj As System.Windows.Forms.Button
    Public WithEvents Lb18 As System.Windows.Forms.Label
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents lb3 As System.Windows.Forms.Label
    Public WithEvents lblHELP As System.Windows.Forms.Label
    Friend WithEvents SifKomitenta As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NazivKomitenta As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SifraOtpreme As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents NazivOtpreme As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SifArtikla As System.Windows.Forms.DataGridViewTextBoxColumn
    Public WithEvents lblFirma As System.Windows.Forms.Label
    Public WithEvents lblMagacin As System.Windows.Forms.Label
    Friend WithEvents cmdStampa As System.Windows.Forms.Button
End Class
