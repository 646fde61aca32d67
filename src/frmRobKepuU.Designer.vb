<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRobKepuU
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		Try
			If Disposing AndAlso components IsNot Nothing Then
				components.Dispose()
			End If
		Finally
			MyBase.Dispose(Disposing)
		End Try
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Public WithEvents Label2 As System.Windows.Forms.Label
	Public WithEvents lblHELP As System.Windows.Forms.Label
	Public WithEvents cmdNov As System.Windows.Forms.Button
	Public WithEvents cmdKraj As System.Windows.Forms.Button
	Public WithEvents cmdIspravka As System.Windows.Forms.Button
	Friend WithEvents Label1 As System.Windows.Forms.Label
	Friend WithEvents Zaglavlje As System.Windows.Forms.Label
	Public WithEvents Line1 As System.Windows.Forms.Label
	Public WithEvents T1 As System.Windows.Forms.TextBox
	Public WithEvents _lbl_5 As System.Windows.Forms.Label
	Public WithEvents T3 As System.Windows.Forms.TextBox
	Public WithEvents lb2 As System.Windows.Forms.Label
	Public WithEvents T0 As System.Windows.Forms.TextBox
	Public WithEvents T4 As System.Windows.Forms.TextBox
	Public WithEvents lb0 As System.Windows.Forms.Label
	Public WithEvents T5 As System.Windows.Forms.TextBox
	Public WithEvents T6 As System.Windows.Forms.TextBox
	Public WithEvents _lbl_0 As System.Windows.Forms.Label
	Public WithEvents T7 As System.Windows.Forms.TextBox
	Public WithEvents T8 As System.Windows.Forms.TextBox
	Public WithEvents txtRB As System.Windows.Forms.TextBox
	Public WithEvents _Label1_11 As System.Windows.Forms.Label
	Public WithEvents _Label1_0 As System.Windows.Forms.Label
	Public WithEvents lbNaziv As System.Windows.Forms.Label
	Public WithEvents _Label1_1 As System.Windows.Forms.Label
	Public WithEvents _Label1_8 As System.Windows.Forms.Label
	Public WithEvents _Label1_2 As System.Windows.Forms.Label
	Public WithEvents _Label1_4 As System.Windows.Forms.Label
	Public WithEvents _Label1_3 As System.Windows.Forms.Label
	Public WithEvents T9 As System.Windows.Forms.TextBox
	Public WithEvents T10 As System.Windows.Forms.TextBox
	Public WithEvents T11 As System.Windows.Forms.TextBox
	Public WithEvents T12 As System.Windows.Forms.TextBox
	Public WithEvents Label3 As System.Windows.Forms.Label
	Public WithEvents Label4 As System.Windows.Forms.Label
	Public WithEvents T13 As System.Windows.Forms.TextBox
	Public WithEvents Label5 As System.Windows.Forms.Label
	Public WithEvents Label6 As System.Windows.Forms.Label
	Public WithEvents Label7 As System.Windows.Forms.Label
	Friend WithEvents Label29 As System.Windows.Forms.Label
	Friend WithEvents Label21 As System.Windows.Forms.Label
	Public WithEvents T2 As System.Windows.Forms.TextBox
	Public WithEvents Label8 As System.Windows.Forms.Label
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.Label2 = New System.Windows.Forms.Label
		Me.lblHELP = New System.Windows.Forms.Label
		Me.cmdNov = New System.Windows.Forms.Button
		Me.cmdKraj = New System.Windows.Forms.Button
		Me.cmdIspravka = New System.Windows.Forms.Button
		Me.Label1 = New System.Windows.Forms.Label
		Me.Zaglavlje = New System.Windows.Forms.Label
		Me.Line1 = New System.Windows.Forms.Label
		Me.T1 = New System.Windows.Forms.TextBox
		Me._lbl_5 = New System.Windows.Forms.Label
		Me.T3 = New System.Windows.Forms.TextBox
		Me.lb2 = New System.Windows.Forms.Label
		Me.T0 = New System.Windows.Forms.TextBox
		Me.T4 = New System.Windows.Forms.TextBox
		Me.lb0 = New System.Windows.Forms.Label
		Me.T5 = New System.Windows.Forms.TextBox
		Me.T6 = New System.Windows.Forms.TextBox
		Me._lbl_0 = New System.Windows.Forms.Label
		Me.T7 = New System.Windows.Forms.TextBox
		Me.T8 = New System.Windows.Forms.TextBox
		Me.txtRB = New System.Windows.Forms.TextBox
		Me._Label1_11 = New System.Windows.Forms.Label
		Me._Label1_0 = New System.Windows.Forms.Label
		Me.lbNaziv = New System.Windows.Forms.Label
		Me._Label1_1 = New System.Windows.Forms.Label
		Me._Label1_8 = New System.Windows.Forms.Label
		Me._Label1_2 = New System.Windows.Forms.Label
		Me._Label1_4 = New System.Windows.Forms.Label
		Me._Label1_3 = New System.Windows.Forms.Label
		Me.T9 = New System.Windows.Forms.TextBox
		Me.T10 = New System.Windows.Forms.TextBox
		Me.T11 = New System.Windows.Forms.TextBox
		Me.T12 = New System.Windows.Forms.TextBox
		Me.Label3 = New System.Windows.Forms.Label
		Me.Label4 = New System.Windows.Forms.Label
		Me.T13 = New System.Windows.Forms.TextBox
		Me.Label5 = New System.Windows.Forms.Label
		Me.Label6 = New System.Windows.Forms.Label
		Me.Label7 = New System.Windows.Forms.Label
		Me.Label29 = New System.Windows.Forms.Label
		Me.Label21 = New System.Windows.Forms.Label
		Me.T2 = New System.Windows.Forms.TextBox
		Me.Label8 = New System.Windows.Forms.Label
		Me.SuspendLayout()
		'
		'Label2
		'
		Me.Label2.BackColor = System.Drawing.Color.Blue
		Me.Label2.Location = New System.Drawing.Point(-12, 111)
		Me.Label2.Name = "Label2"
		Me.Label2.Size = New System.Drawing.Size(810, 1)
		Me.Label2.TabIndex = 465
		'
		'lblHELP
		'
		Me.lblHELP.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
		Me.lblHELP.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblHELP.Font = New System.Drawing.Font("Arial", 9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblHELP.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
		Me.lblHELP.Location = New System.Drawing.Point(12, 236)
		Me.lblHELP.Name = "lblHELP"
		Me.lblHELP.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblHELP.Size = New System.Drawing.Size(761, 25)
		Me.lblHELP.TabIndex = 464
		Me.lblHELP.Text = "ENTER=napred  ESC=nazad  F2=nalazenje  F6=mod 'brisanje i ispravka'  F8=Nov  F12" & _
		"=kraj rada  "
		Me.lblHELP.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'cmdNov
		'
		Me.cmdNov.BackColor = System.Drawing.SystemColors.Control
		Me.cmdNov.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdNov.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdNov.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdNov.Location = New System.Drawing.Point(542, 273)
		Me.cmdNov.Name = "cmdNov"
		Me.cmdNov.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdNov.Size = New System.Drawing.Size(73, 36)
		Me.cmdNov.TabIndex = 463
		Me.cmdNov.Text = "Novi dokument"
		Me.cmdNov.UseVisualStyleBackColor = False
		'
		'cmdKraj
		'
		Me.cmdKraj.BackColor = System.Drawing.SystemColors.Control
		Me.cmdKraj.BackgroundImage = My.Resources.Resources.Bitmap5
		Me.cmdKraj.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
		Me.cmdKraj.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdKraj.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdKraj.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdKraj.Location = New System.Drawing.Point(700, 273)
		Me.cmdKraj.Name = "cmdKraj"
		Me.cmdKraj.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdKraj.Size = New System.Drawing.Size(73, 36)
		Me.cmdKraj.TabIndex = 462
		Me.cmdKraj.TabStop = False
		Me.cmdKraj.UseVisualStyleBackColor = False
		'
		'cmdIspravka
		'
		Me.cmdIspravka.BackColor = System.Drawing.SystemColors.Control
		Me.cmdIspravka.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdIspravka.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdIspravka.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdIspravka.Location = New System.Drawing.Point(621, 273)
		Me.cmdIspravka.Name = "cmdIspravka"
		Me.cmdIspravka.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdIspravka.Size = New System.Drawing.Size(73, 36)
		Me.cmdIspravka.TabIndex = 461
		Me.cmdIspravka.TabStop = False
		Me.cmdIspravka.Text = "&Ispravi dokument"
		Me.cmdIspravka.UseVisualStyleBackColor = False
		'
		'Label1
		'
		Me.Label1.AutoSize = True
		Me.Label1.ForeColor = System.Drawing.Color.Red
		Me.Label1.Location = New System.Drawing.Point(-1, 113)
		Me.Label1.Name = "Label1"
		Me.Label1.Size = New System.Drawing.Size(49, 13)
		Me.Label1.TabIndex = 460
		Me.Label1.Text = "Knjizenje"
		'
		'Zaglavlje
		'
		Me.Zaglavlje.AutoSize = True
		Me.Zaglavlje.ForeColor = System.Drawing.Color.Red
		Me.Zaglavlje.Location = New System.Drawing.Point(-1, 50)
		Me.Zaglavlje.Name = "Zaglavlje"
		Me.Zaglavlje.Size = New System.Drawing.Size(56, 13)
		Me.Zaglavlje.TabIndex = 459
		Me.Zaglavlje.Text = "Dokument"
		'
		'Line1
		'
		Me.Line1.BackColor = System.Drawing.Color.Blue
		Me.Line1.Location = New System.Drawing.Point(-2, 49)
		Me.Line1.Name = "Line1"
		Me.Line1.Size = New System.Drawing.Size(810, 1)
		Me.Line1.TabIndex = 458
		'
		'T1
		'
		Me.T1.AcceptsReturn = True
		Me.T1.BackColor = System.Drawing.SystemColors.Window
		Me.T1.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.T1.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.T1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.T1.Location = New System.Drawing.Point(126, 71)
		Me.T1.MaxLength = 0
		Me.T1.Name = "T1"
		Me.T1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.T1.Size = New System.Drawing.Size(56, 20)
		Me.T1.TabIndex = 1
		Me.T1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'_lbl_5
		'
		Me._lbl_5.BackColor = System.Drawing.SystemColors.Control
		Me._lbl_5.Cursor = System.Windows.Forms.Cursors.Default
		Me._lbl_5.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lbl_5.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lbl_5.Location = New System.Drawing.Point(22, 74)
		Me._lbl_5.Name = "_lbl_5"
		Me._lbl_5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lbl_5.Size = New System.Drawing.Size(65, 17)
		Me._lbl_5.TabIndex = 450
		Me._lbl_5.Text = "OBJEKAT"
		'
		'T3
		'
		Me.T3.AcceptsReturn = True
		Me.T3.BackColor = System.Drawing.SystemColors.Window
		Me.T3.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.T3.Enabled = False
		Me.T3.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.T3.ForeColor = System.Drawing.SystemColors.WindowText
		Me.T3.Location = New System.Drawing.Point(25, 164)
		Me.T3.MaxLength = 0
		Me.T3.Name = "T3"
		Me.T3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.T3.Size = New System.Drawing.Size(25, 20)
		Me.T3.TabIndex = 3
		'
		'lb2
		'
		Me.lb2.BackColor = System.Drawing.SystemColors.Control
		Me.lb2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.lb2.Cursor = System.Windows.Forms.Cursors.Default
		Me.lb2.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lb2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lb2.Location = New System.Drawing.Point(190, 71)
		Me.lb2.Name = "lb2"
		Me.lb2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lb2.Size = New System.Drawing.Size(369, 19)
		Me.lb2.TabIndex = 449
		'
		'T0
		'
		Me.T0.AcceptsReturn = True
		Me.T0.BackColor = System.Drawing.Color.White
		Me.T0.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.T0.Enabled = False
		Me.T0.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.T0.ForeColor = System.Drawing.SystemColors.WindowText
		Me.T0.Location = New System.Drawing.Point(193, 11)
		Me.T0.MaxLength = 0
		Me.T0.Name = "T0"
		Me.T0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.T0.Size = New System.Drawing.Size(73, 20)
		Me.T0.TabIndex = 0
		Me.T0.TabStop = False
		Me.T0.Text = " "
		Me.T0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'T4
		'
		Me.T4.AcceptsReturn = True
		Me.T4.BackColor = System.Drawing.SystemColors.Window
		Me.T4.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.T4.Enabled = False
		Me.T4.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.T4.ForeColor = System.Drawing.SystemColors.WindowText
		Me.T4.Location = New System.Drawing.Point(62, 164)
		Me.T4.MaxLength = 0
		Me.T4.Name = "T4"
		Me.T4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.T4.Size = New System.Drawing.Size(25, 20)
		Me.T4.TabIndex = 4
		'
		'lb0
		'
		Me.lb0.BackColor = System.Drawing.SystemColors.Control
		Me.lb0.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.lb0.Cursor = System.Windows.Forms.Cursors.Default
		Me.lb0.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lb0.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lb0.Location = New System.Drawing.Point(273, 11)
		Me.lb0.Name = "lb0"
		Me.lb0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lb0.Size = New System.Drawing.Size(369, 19)
		Me.lb0.TabIndex = 448
		Me.lb0.Text = " "
		'
		'T5
		'
		Me.T5.AcceptsReturn = True
		Me.T5.BackColor = System.Drawing.SystemColors.Window
		Me.T5.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.T5.Enabled = False
		Me.T5.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.T5.ForeColor = System.Drawing.SystemColors.WindowText
		Me.T5.Location = New System.Drawing.Point(102, 164)
		Me.T5.MaxLength = 0
		Me.T5.Name = "T5"
		Me.T5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.T5.Size = New System.Drawing.Size(25, 20)
		Me.T5.TabIndex = 5
		'
		'T6
		'
		Me.T6.AcceptsReturn = True
		Me.T6.BackColor = System.Drawing.SystemColors.Window
		Me.T6.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.T6.Enabled = False
		Me.T6.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.T6.ForeColor = System.Drawing.SystemColors.WindowText
		Me.T6.Location = New System.Drawing.Point(134, 164)
		Me.T6.MaxLength = 0
		Me.T6.Name = "T6"
		Me.T6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.T6.Size = New System.Drawing.Size(177, 20)
		Me.T6.TabIndex = 6
		'
		'_lbl_0
		'
		Me._lbl_0.BackColor = System.Drawing.SystemColors.Control
		Me._lbl_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._lbl_0.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lbl_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lbl_0.Location = New System.Drawing.Point(136, 14)
		Me._lbl_0.Name = "_lbl_0"
		Me._lbl_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lbl_0.Size = New System.Drawing.Size(49, 19)
		Me._lbl_0.TabIndex = 447
		Me._lbl_0.Text = "FIRMA"
		'
		'T7
		'
		Me.T7.AcceptsReturn = True
		Me.T7.BackColor = System.Drawing.SystemColors.Window
		Me.T7.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.T7.Enabled = False
		Me.T7.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.T7.ForeColor = System.Drawing.SystemColors.WindowText
		Me.T7.Location = New System.Drawing.Point(318, 164)
		Me.T7.MaxLength = 0
		Me.T7.Name = "T7"
		Me.T7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.T7.Size = New System.Drawing.Size(37, 20)
		Me.T7.TabIndex = 7
		Me.T7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'T8
		'
		Me.T8.AcceptsReturn = True
		Me.T8.BackColor = System.Drawing.SystemColors.Window
		Me.T8.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.T8.Enabled = False
		Me.T8.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.T8.ForeColor = System.Drawing.SystemColors.WindowText
		Me.T8.Location = New System.Drawing.Point(361, 164)
		Me.T8.MaxLength = 0
		Me.T8.Name = "T8"
		Me.T8.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.T8.Size = New System.Drawing.Size(95, 20)
		Me.T8.TabIndex = 8
		Me.T8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'txtRB
		'
		Me.txtRB.AcceptsReturn = True
		Me.txtRB.BackColor = System.Drawing.SystemColors.Window
		Me.txtRB.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtRB.Enabled = False
		Me.txtRB.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtRB.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtRB.Location = New System.Drawing.Point(134, 196)
		Me.txtRB.MaxLength = 0
		Me.txtRB.Name = "txtRB"
		Me.txtRB.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtRB.Size = New System.Drawing.Size(73, 20)
		Me.txtRB.TabIndex = 451
		'
		'_Label1_11
		'
		Me._Label1_11.BackColor = System.Drawing.SystemColors.Control
		Me._Label1_11.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_11.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label1_11.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label1_11.Location = New System.Drawing.Point(22, 199)
		Me._Label1_11.Name = "_Label1_11"
		Me._Label1_11.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_11.Size = New System.Drawing.Size(105, 17)
		Me._Label1_11.TabIndex = 445
		Me._Label1_11.Text = "Redni broj stavke"
		'
		'_Label1_0
		'
		Me._Label1_0.BackColor = System.Drawing.SystemColors.Control
		Me._Label1_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_0.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label1_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label1_0.Location = New System.Drawing.Point(22, 140)
		Me._Label1_0.Name = "_Label1_0"
		Me._Label1_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_0.Size = New System.Drawing.Size(105, 17)
		Me._Label1_0.TabIndex = 446
		Me._Label1_0.Text = "DATUM KNJIZENJA"
		'
		'lbNaziv
		'
		Me.lbNaziv.BackColor = System.Drawing.SystemColors.Control
		Me.lbNaziv.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.lbNaziv.Cursor = System.Windows.Forms.Cursors.Default
		Me.lbNaziv.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lbNaziv.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lbNaziv.Location = New System.Drawing.Point(318, 196)
		Me.lbNaziv.Name = "lbNaziv"
		Me.lbNaziv.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lbNaziv.Size = New System.Drawing.Size(177, 17)
		Me.lbNaziv.TabIndex = 452
		'
		'_Label1_1
		'
		Me._Label1_1.BackColor = System.Drawing.SystemColors.Control
		Me._Label1_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_1.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label1_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label1_1.Location = New System.Drawing.Point(190, 140)
		Me._Label1_1.Name = "_Label1_1"
		Me._Label1_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_1.Size = New System.Drawing.Size(33, 17)
		Me._Label1_1.TabIndex = 456
		Me._Label1_1.Text = "OPIS"
		'
		'_Label1_8
		'
		Me._Label1_8.BackColor = System.Drawing.SystemColors.Control
		Me._Label1_8.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_8.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label1_8.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label1_8.Location = New System.Drawing.Point(377, 140)
		Me._Label1_8.Name = "_Label1_8"
		Me._Label1_8.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_8.Size = New System.Drawing.Size(71, 17)
		Me._Label1_8.TabIndex = 457
		Me._Label1_8.Text = "ZADUZENJE"
		'
		'_Label1_2
		'
		Me._Label1_2.BackColor = System.Drawing.SystemColors.Control
		Me._Label1_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_2.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label1_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label1_2.Location = New System.Drawing.Point(51, 167)
		Me._Label1_2.Name = "_Label1_2"
		Me._Label1_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_2.Size = New System.Drawing.Size(9, 17)
		Me._Label1_2.TabIndex = 453
		Me._Label1_2.Text = "/"
		'
		'_Label1_4
		'
		Me._Label1_4.BackColor = System.Drawing.SystemColors.Control
		Me._Label1_4.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_4.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label1_4.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label1_4.Location = New System.Drawing.Point(318, 140)
		Me._Label1_4.Name = "_Label1_4"
		Me._Label1_4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_4.Size = New System.Drawing.Size(41, 17)
		Me._Label1_4.TabIndex = 455
		Me._Label1_4.Text = "SIFRA"
		'
		'_Label1_3
		'
		Me._Label1_3.BackColor = System.Drawing.SystemColors.Control
		Me._Label1_3.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_3.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label1_3.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label1_3.Location = New System.Drawing.Point(90, 167)
		Me._Label1_3.Name = "_Label1_3"
		Me._Label1_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_3.Size = New System.Drawing.Size(9, 17)
		Me._Label1_3.TabIndex = 454
		Me._Label1_3.Text = "/"
		'
		'T9
		'
		Me.T9.AcceptsReturn = True
		Me.T9.BackColor = System.Drawing.SystemColors.Window
		Me.T9.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.T9.Enabled = False
		Me.T9.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.T9.ForeColor = System.Drawing.SystemColors.WindowText
		Me.T9.Location = New System.Drawing.Point(462, 164)
		Me.T9.MaxLength = 0
		Me.T9.Name = "T9"
		Me.T9.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.T9.Size = New System.Drawing.Size(95, 20)
		Me.T9.TabIndex = 9
		Me.T9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'T10
		'
		Me.T10.AcceptsReturn = True
		Me.T10.BackColor = System.Drawing.SystemColors.Window
		Me.T10.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.T10.Enabled = False
		Me.T10.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.T10.ForeColor = System.Drawing.SystemColors.WindowText
		Me.T10.Location = New System.Drawing.Point(567, 164)
		Me.T10.MaxLength = 0
		Me.T10.Name = "T10"
		Me.T10.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.T10.Size = New System.Drawing.Size(25, 20)
		Me.T10.TabIndex = 10
		'
		'T11
		'
		Me.T11.AcceptsReturn = True
		Me.T11.BackColor = System.Drawing.SystemColors.Window
		Me.T11.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.T11.Enabled = False
		Me.T11.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.T11.ForeColor = System.Drawing.SystemColors.WindowText
		Me.T11.Location = New System.Drawing.Point(604, 164)
		Me.T11.MaxLength = 0
		Me.T11.Name = "T11"
		Me.T11.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.T11.Size = New System.Drawing.Size(25, 20)
		Me.T11.TabIndex = 11
		'
		'T12
		'
		Me.T12.AcceptsReturn = True
		Me.T12.BackColor = System.Drawing.SystemColors.Window
		Me.T12.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.T12.Enabled = False
		Me.T12.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.T12.ForeColor = System.Drawing.SystemColors.WindowText
		Me.T12.Location = New System.Drawing.Point(644, 164)
		Me.T12.MaxLength = 0
		Me.T12.Name = "T12"
		Me.T12.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.T12.Size = New System.Drawing.Size(25, 20)
		Me.T12.TabIndex = 12
		'
		'Label3
		'
		Me.Label3.BackColor = System.Drawing.SystemColors.Control
		Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label3.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label3.Location = New System.Drawing.Point(595, 167)
		Me.Label3.Name = "Label3"
		Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label3.Size = New System.Drawing.Size(9, 17)
		Me.Label3.TabIndex = 470
		Me.Label3.Text = "/"
		'
		'Label4
		'
		Me.Label4.BackColor = System.Drawing.SystemColors.Control
		Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label4.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label4.Location = New System.Drawing.Point(635, 167)
		Me.Label4.Name = "Label4"
		Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label4.Size = New System.Drawing.Size(9, 17)
		Me.Label4.TabIndex = 471
		Me.Label4.Text = "/"
		'
		'T13
		'
		Me.T13.AcceptsReturn = True
		Me.T13.BackColor = System.Drawing.SystemColors.Window
		Me.T13.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.T13.Enabled = False
		Me.T13.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.T13.ForeColor = System.Drawing.SystemColors.WindowText
		Me.T13.Location = New System.Drawing.Point(678, 164)
		Me.T13.MaxLength = 0
		Me.T13.Name = "T13"
		Me.T13.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.T13.Size = New System.Drawing.Size(95, 20)
		Me.T13.TabIndex = 13
		Me.T13.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'Label5
		'
		Me.Label5.BackColor = System.Drawing.SystemColors.Control
		Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label5.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label5.Location = New System.Drawing.Point(471, 140)
		Me.Label5.Name = "Label5"
		Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label5.Size = New System.Drawing.Size(76, 17)
		Me.Label5.TabIndex = 473
		Me.Label5.Text = "RAZDUZENJE"
		'
		'Label6
		'
		Me.Label6.BackColor = System.Drawing.SystemColors.Control
		Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label6.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label6.Location = New System.Drawing.Point(572, 140)
		Me.Label6.Name = "Label6"
		Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label6.Size = New System.Drawing.Size(90, 17)
		Me.Label6.TabIndex = 474
		Me.Label6.Text = "DATUM UPLATE"
		'
		'Label7
		'
		Me.Label7.BackColor = System.Drawing.SystemColors.Control
		Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label7.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label7.Location = New System.Drawing.Point(702, 140)
		Me.Label7.Name = "Label7"
		Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label7.Size = New System.Drawing.Size(52, 17)
		Me.Label7.TabIndex = 475
		Me.Label7.Text = "UPLATA"
		'
		'Label29
		'
		Me.Label29.AutoSize = True
		Me.Label29.BackColor = System.Drawing.SystemColors.Control
		Me.Label29.Font = New System.Drawing.Font("Arial", 6!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label29.ForeColor = System.Drawing.Color.Fuchsia
		Me.Label29.Location = New System.Drawing.Point(160, 61)
		Me.Label29.Name = "Label29"
		Me.Label29.Size = New System.Drawing.Size(25, 10)
		Me.Label29.TabIndex = 542
		Me.Label29.Text = "F2 F8"
		'
		'Label21
		'
		Me.Label21.AutoSize = True
		Me.Label21.Font = New System.Drawing.Font("Arial", 6!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label21.ForeColor = System.Drawing.Color.Fuchsia
		Me.Label21.Location = New System.Drawing.Point(343, 154)
		Me.Label21.Name = "Label21"
		Me.Label21.Size = New System.Drawing.Size(14, 10)
		Me.Label21.TabIndex = 543
		Me.Label21.Text = "F2"
		'
		'T2
		'
		Me.T2.AcceptsReturn = True
		Me.T2.BackColor = System.Drawing.SystemColors.Window
		Me.T2.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.T2.Enabled = False
		Me.T2.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.T2.ForeColor = System.Drawing.SystemColors.WindowText
		Me.T2.Location = New System.Drawing.Point(668, 69)
		Me.T2.MaxLength = 0
		Me.T2.Name = "T2"
		Me.T2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.T2.Size = New System.Drawing.Size(56, 20)
		Me.T2.TabIndex = 2
		'
		'Label8
		'
		Me.Label8.BackColor = System.Drawing.SystemColors.Control
		Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label8.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label8.Location = New System.Drawing.Point(595, 72)
		Me.Label8.Name = "Label8"
		Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label8.Size = New System.Drawing.Size(65, 17)
		Me.Label8.TabIndex = 545
		Me.Label8.Text = "KONTO"
		'
		'frmRobKepuU
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.ClientSize = New System.Drawing.Size(783, 320)
		Me.Controls.Add(Me.Label8)
		Me.Controls.Add(Me.T2)
		Me.Controls.Add(Me.Label21)
		Me.Controls.Add(Me.Label29)
		Me.Controls.Add(Me.Label7)
		Me.Controls.Add(Me.Label6)
		Me.Controls.Add(Me.Label5)
		Me.Controls.Add(Me.T13)
		Me.Controls.Add(Me.T10)
		Me.Controls.Add(Me.T11)
		Me.Controls.Add(Me.T12)
		Me.Controls.Add(Me.Label3)
		Me.Controls.Add(Me.Label4)
		Me.Controls.Add(Me.T9)
		Me.Controls.Add(Me.Label2)
		Me.Controls.Add(Me.lblHELP)
		Me.Controls.Add(Me.cmdNov)
		Me.Controls.Add(Me.cmdKraj)
		Me.Controls.Add(Me.cmdIspravka)
		Me.Controls.Add(Me.Label1)
		Me.Controls.Add(Me.Zaglavlje)
		Me.Controls.Add(Me.Line1)
		Me.Controls.Add(Me.T1)
		Me.Controls.Add(Me._lbl_5)
		Me.Controls.Add(Me.T3)
		Me.Controls.Add(Me.lb2)
		Me.Controls.Add(Me.T0)
		Me.Controls.Add(Me.T4)
		Me.Controls.Add(Me.lb0)
		Me.Controls.Add(Me.T5)
		Me.Controls.Add(Me.T6)
		Me.Controls.Add(Me._lbl_0)
		Me.Controls.Add(Me.T7)
		Me.Controls.Add(Me.T8)
		Me.Controls.Add(Me.txtRB)
		Me.Controls.Add(Me._Label1_11)
		Me.Controls.Add(Me._Label1_0)
		Me.Controls.Add(Me.lbNaziv)
		Me.Controls.Add(Me._Label1_1)
		Me.Controls.Add(Me._Label1_8)
		Me.Controls.Add(Me._Label1_2)
		Me.Controls.Add(Me._Label1_4)
		Me.Controls.Add(Me._Label1_3)
		Me.MaximizeBox = False
		Me.Name = "frmRobKepuU"
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
		Me.Text = "KEPU"
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
#End Region 
End Class
