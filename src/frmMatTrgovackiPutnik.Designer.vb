<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMatTrgovackiPutnik
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> _
	Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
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
	Friend WithEvents Label26 As System.Windows.Forms.Label
    Public WithEvents T1 As System.Windows.Forms.TextBox
    Public WithEvents T2 As System.Windows.Forms.TextBox
	Public WithEvents T4 As System.Windows.Forms.TextBox
	Public WithEvents T3 As System.Windows.Forms.TextBox
	Public WithEvents T7 As System.Windows.Forms.TextBox
	Public WithEvents T8 As System.Windows.Forms.TextBox
	Public WithEvents T9 As System.Windows.Forms.TextBox
	Public WithEvents T10 As System.Windows.Forms.TextBox
	Public WithEvents T6 As System.Windows.Forms.TextBox
	Public WithEvents T5 As System.Windows.Forms.TextBox
	Public WithEvents _lbl_0 As System.Windows.Forms.Label
	Public WithEvents _lbl_1 As System.Windows.Forms.Label
	Public WithEvents _lbl_2 As System.Windows.Forms.Label
	Public WithEvents _S_9 As System.Windows.Forms.Label
	Public WithEvents _lbl_8 As System.Windows.Forms.Label
	Public WithEvents _lbl_7 As System.Windows.Forms.Label
	Public WithEvents _lbl_6 As System.Windows.Forms.Label
	Public WithEvents _lbl_5 As System.Windows.Forms.Label
	Public WithEvents _lbl_4 As System.Windows.Forms.Label
	Public WithEvents cmdStampaj As System.Windows.Forms.Button
    Public WithEvents cmdKraj As System.Windows.Forms.Button
    Public WithEvents lbl21 As System.Windows.Forms.Label
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents lblHELP As System.Windows.Forms.Label
	Public WithEvents Label1 As System.Windows.Forms.Label
	Public WithEvents T11 As System.Windows.Forms.TextBox
	Public WithEvents _lbl_10 As System.Windows.Forms.Label
	'IMPORTANT: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponent()
        Me.Label26 = New System.Windows.Forms.Label
        Me.T1 = New System.Windows.Forms.TextBox
        Me.T2 = New System.Windows.Forms.TextBox
        Me.T4 = New System.Windows.Forms.TextBox
        Me.T3 = New System.Windows.Forms.TextBox
        Me.T7 = New System.Windows.Forms.TextBox
        Me.T8 = New System.Windows.Forms.TextBox
        Me.T9 = New System.Windows.Forms.TextBox
        Me.T10 = New System.Windows.Forms.TextBox
        Me.T6 = New System.Windows.Forms.TextBox
        Me.T5 = New System.Windows.Forms.TextBox
        Me._lbl_0 = New System.Windows.Forms.Label
        Me._lbl_1 = New System.Windows.Forms.Label
        Me._lbl_2 = New System.Windows.Forms.Label
        Me._S_9 = New System.Windows.Forms.Label
        Me._lbl_8 = New System.Windows.Forms.Label
        Me._lbl_7 = New System.Windows.Forms.Label
        Me._lbl_6 = New System.Windows.Forms.Label
        Me._lbl_5 = New System.Windows.Forms.Label
        Me._lbl_4 = New System.Windows.Forms.Label
        Me.cmdStampaj = New System.Windows.Forms.Button
        Me.cmdKraj = New System.Windows.Forms.Button
        Me.lbl21 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.lblHELP = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.T11 = New System.Windows.Forms.TextBox
        Me._lbl_10 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Arial", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.Fuchsia
        Me.Label26.Location = New System.Drawing.Point(168, 13)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(14, 10)
        Me.Label26.TabIndex = 562
        Me.Label26.Text = "F2"
        '
        'T1
        '
        Me.T1.AcceptsReturn = True
        Me.T1.BackColor = System.Drawing.SystemColors.Window
        Me.T1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T1.Location = New System.Drawing.Point(132, 23)
        Me.T1.MaxLength = 5
        Me.T1.Name = "T1"
        Me.T1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T1.Size = New System.Drawing.Size(49, 20)
        Me.T1.TabIndex = 0
        '
        'T2
        '
        Me.T2.AcceptsReturn = True
        Me.T2.BackColor = System.Drawing.SystemColors.Window
        Me.T2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T2.Enabled = False
        Me.T2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T2.Location = New System.Drawing.Point(132, 48)
        Me.T2.MaxLength = 50
        Me.T2.Name = "T2"
        Me.T2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T2.Size = New System.Drawing.Size(233, 20)
        Me.T2.TabIndex = 1
        '
        'T4
        '
        Me.T4.AcceptsReturn = True
        Me.T4.BackColor = System.Drawing.SystemColors.Window
        Me.T4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T4.Enabled = False
        Me.T4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T4.Location = New System.Drawing.Point(132, 96)
        Me.T4.MaxLength = 20
        Me.T4.Name = "T4"
        Me.T4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T4.Size = New System.Drawing.Size(151, 20)
        Me.T4.TabIndex = 3
        '
        'T3
        '
        Me.T3.AcceptsReturn = True
        Me.T3.BackColor = System.Drawing.SystemColors.Window
        Me.T3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T3.Enabled = False
        Me.T3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T3.Location = New System.Drawing.Point(132, 72)
        Me.T3.MaxLength = 30
        Me.T3.Name = "T3"
        Me.T3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T3.Size = New System.Drawing.Size(233, 20)
        Me.T3.TabIndex = 2
        '
        'T7
        '
        Me.T7.AcceptsReturn = True
        Me.T7.BackColor = System.Drawing.SystemColors.Window
        Me.T7.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T7.Enabled = False
        Me.T7.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T7.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T7.Location = New System.Drawing.Point(132, 168)
        Me.T7.MaxLength = 30
        Me.T7.Name = "T7"
        Me.T7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T7.Size = New System.Drawing.Size(233, 20)
        Me.T7.TabIndex = 6
        '
        'T8
        '
        Me.T8.AcceptsReturn = True
        Me.T8.BackColor = System.Drawing.SystemColors.Window
        Me.T8.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T8.Enabled = False
        Me.T8.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T8.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T8.Location = New System.Drawing.Point(132, 192)
        Me.T8.MaxLength = 30
        Me.T8.Name = "T8"
        Me.T8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T8.Size = New System.Drawing.Size(171, 20)
        Me.T8.TabIndex = 7
        '
        'T9
        '
        Me.T9.AcceptsReturn = True
        Me.T9.BackColor = System.Drawing.SystemColors.Window
        Me.T9.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T9.Enabled = False
        Me.T9.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T9.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T9.Location = New System.Drawing.Point(132, 216)
        Me.T9.MaxLength = 50
        Me.T9.Name = "T9"
        Me.T9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T9.Size = New System.Drawing.Size(231, 20)
        Me.T9.TabIndex = 8
        '
        'T10
        '
        Me.T10.AcceptsReturn = True
        Me.T10.BackColor = System.Drawing.SystemColors.Window
        Me.T10.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T10.Enabled = False
        Me.T10.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T10.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T10.Location = New System.Drawing.Point(132, 240)
        Me.T10.MaxLength = 50
        Me.T10.Name = "T10"
        Me.T10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T10.Size = New System.Drawing.Size(233, 20)
        Me.T10.TabIndex = 9
        '
        'T6
        '
        Me.T6.AcceptsReturn = True
        Me.T6.BackColor = System.Drawing.SystemColors.Window
        Me.T6.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T6.Enabled = False
        Me.T6.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T6.Location = New System.Drawing.Point(132, 144)
        Me.T6.MaxLength = 30
        Me.T6.Name = "T6"
        Me.T6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T6.Size = New System.Drawing.Size(233, 20)
        Me.T6.TabIndex = 5
        '
        'T5
        '
        Me.T5.AcceptsReturn = True
        Me.T5.BackColor = System.Drawing.SystemColors.Window
        Me.T5.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T5.Enabled = False
        Me.T5.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T5.Location = New System.Drawing.Point(132, 120)
        Me.T5.MaxLength = 30
        Me.T5.Name = "T5"
        Me.T5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T5.Size = New System.Drawing.Size(233, 20)
        Me.T5.TabIndex = 4
        '
        '_lbl_0
        '
        Me._lbl_0.BackColor = System.Drawing.SystemColors.Control
        Me._lbl_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._lbl_0.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lbl_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lbl_0.Location = New System.Drawing.Point(12, 26)
        Me._lbl_0.Name = "_lbl_0"
        Me._lbl_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lbl_0.Size = New System.Drawing.Size(105, 20)
        Me._lbl_0.TabIndex = 561
        Me._lbl_0.Text = "SIFRA"
        '
        '_lbl_1
        '
        Me._lbl_1.BackColor = System.Drawing.SystemColors.Control
        Me._lbl_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._lbl_1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lbl_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lbl_1.Location = New System.Drawing.Point(12, 52)
        Me._lbl_1.Name = "_lbl_1"
        Me._lbl_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lbl_1.Size = New System.Drawing.Size(105, 20)
        Me._lbl_1.TabIndex = 560
        Me._lbl_1.Text = "PREZIME IME"
        '
        '_lbl_2
        '
        Me._lbl_2.BackColor = System.Drawing.SystemColors.Control
        Me._lbl_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._lbl_2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lbl_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lbl_2.Location = New System.Drawing.Point(12, 76)
        Me._lbl_2.Name = "_lbl_2"
        Me._lbl_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lbl_2.Size = New System.Drawing.Size(105, 20)
        Me._lbl_2.TabIndex = 559
        Me._lbl_2.Text = "ADRESA"
        '
        '_S_9
        '
        Me._S_9.BackColor = System.Drawing.SystemColors.Control
        Me._S_9.Cursor = System.Windows.Forms.Cursors.Default
        Me._S_9.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._S_9.ForeColor = System.Drawing.SystemColors.ControlText
        Me._S_9.Location = New System.Drawing.Point(12, 219)
        Me._S_9.Name = "_S_9"
        Me._S_9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._S_9.Size = New System.Drawing.Size(105, 20)
        Me._S_9.TabIndex = 557
        Me._S_9.Text = "TEREN"
        '
        '_lbl_8
        '
        Me._lbl_8.BackColor = System.Drawing.SystemColors.Control
        Me._lbl_8.Cursor = System.Windows.Forms.Cursors.Default
        Me._lbl_8.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lbl_8.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lbl_8.Location = New System.Drawing.Point(12, 195)
        Me._lbl_8.Name = "_lbl_8"
        Me._lbl_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lbl_8.Size = New System.Drawing.Size(105, 20)
        Me._lbl_8.TabIndex = 556
        Me._lbl_8.Text = "TELEFON"
        '
        '_lbl_7
        '
        Me._lbl_7.BackColor = System.Drawing.SystemColors.Control
        Me._lbl_7.Cursor = System.Windows.Forms.Cursors.Default
        Me._lbl_7.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lbl_7.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lbl_7.Location = New System.Drawing.Point(12, 171)
        Me._lbl_7.Name = "_lbl_7"
        Me._lbl_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lbl_7.Size = New System.Drawing.Size(105, 20)
        Me._lbl_7.TabIndex = 555
        Me._lbl_7.Text = "MATICNI BROJ"
        '
        '_lbl_6
        '
        Me._lbl_6.BackColor = System.Drawing.SystemColors.Control
        Me._lbl_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._lbl_6.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lbl_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lbl_6.Location = New System.Drawing.Point(12, 147)
        Me._lbl_6.Name = "_lbl_6"
        Me._lbl_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lbl_6.Size = New System.Drawing.Size(105, 20)
        Me._lbl_6.TabIndex = 554
        Me._lbl_6.Text = "TEKUCI RACUN 1"
        '
        '_lbl_5
        '
        Me._lbl_5.BackColor = System.Drawing.SystemColors.Control
        Me._lbl_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._lbl_5.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lbl_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lbl_5.Location = New System.Drawing.Point(12, 123)
        Me._lbl_5.Name = "_lbl_5"
        Me._lbl_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lbl_5.Size = New System.Drawing.Size(105, 20)
        Me._lbl_5.TabIndex = 553
        Me._lbl_5.Text = "TEKUCI RACUN"
        '
        '_lbl_4
        '
        Me._lbl_4.BackColor = System.Drawing.SystemColors.Control
        Me._lbl_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._lbl_4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lbl_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lbl_4.Location = New System.Drawing.Point(12, 99)
        Me._lbl_4.Name = "_lbl_4"
        Me._lbl_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lbl_4.Size = New System.Drawing.Size(105, 20)
        Me._lbl_4.TabIndex = 552
        Me._lbl_4.Text = "MESTO"
        '
        'cmdStampaj
        '
        Me.cmdStampaj.BackColor = System.Drawing.SystemColors.Control
        Me.cmdStampaj.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdStampaj.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdStampaj.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdStampaj.Location = New System.Drawing.Point(210, 341)
        Me.cmdStampaj.Name = "cmdStampaj"
        Me.cmdStampaj.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdStampaj.Size = New System.Drawing.Size(73, 24)
        Me.cmdStampaj.TabIndex = 567
        Me.cmdStampaj.Text = "Stampaj"
        Me.cmdStampaj.UseVisualStyleBackColor = False
        '
        'cmdKraj
        '
        Me.cmdKraj.BackColor = System.Drawing.SystemColors.Control
        Me.cmdKraj.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdKraj.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdKraj.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdKraj.Location = New System.Drawing.Point(289, 341)
        Me.cmdKraj.Name = "cmdKraj"
        Me.cmdKraj.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdKraj.Size = New System.Drawing.Size(74, 24)
        Me.cmdKraj.TabIndex = 566
        Me.cmdKraj.Text = "&Kraj"
        Me.cmdKraj.UseVisualStyleBackColor = False
        '
        'lbl21
        '
        Me.lbl21.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lbl21.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl21.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl21.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl21.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl21.Location = New System.Drawing.Point(96, 340)
        Me.lbl21.Name = "lbl21"
        Me.lbl21.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl21.Size = New System.Drawing.Size(73, 20)
        Me.lbl21.TabIndex = 565
        Me.lbl21.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(15, 342)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(81, 23)
        Me.Label2.TabIndex = 564
        Me.Label2.Text = "Najveca sifra"
        '
        'lblHELP
        '
        Me.lblHELP.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblHELP.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblHELP.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHELP.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblHELP.Location = New System.Drawing.Point(15, 301)
        Me.lblHELP.Name = "lblHELP"
        Me.lblHELP.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblHELP.Size = New System.Drawing.Size(350, 29)
        Me.lblHELP.TabIndex = 563
        Me.lblHELP.Text = "ENTER=napred   ESC=nazad   F2=nalazenje   F11=brisanje   F12=kraj rada"
        Me.lblHELP.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(12, 243)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(105, 20)
        Me.Label1.TabIndex = 568
        Me.Label1.Text = "REZ1"
        '
        'T11
        '
        Me.T11.AcceptsReturn = True
        Me.T11.BackColor = System.Drawing.SystemColors.Window
        Me.T11.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T11.Enabled = False
        Me.T11.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T11.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T11.Location = New System.Drawing.Point(132, 264)
        Me.T11.MaxLength = 50
        Me.T11.Name = "T11"
        Me.T11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T11.Size = New System.Drawing.Size(233, 20)
        Me.T11.TabIndex = 10
        '
        '_lbl_10
        '
        Me._lbl_10.BackColor = System.Drawing.SystemColors.Control
        Me._lbl_10.Cursor = System.Windows.Forms.Cursors.Default
        Me._lbl_10.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lbl_10.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lbl_10.Location = New System.Drawing.Point(12, 266)
        Me._lbl_10.Name = "_lbl_10"
        Me._lbl_10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lbl_10.Size = New System.Drawing.Size(105, 20)
        Me._lbl_10.TabIndex = 571
        Me._lbl_10.Text = "REZ2"
        '
        'frmMatTrgovackiPutnik
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(387, 379)
        Me.Controls.Add(Me.T11)
        Me.Controls.Add(Me._lbl_10)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cmdStampaj)
        Me.Controls.Add(Me.cmdKraj)
        Me.Controls.Add(Me.lbl21)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.lblHELP)
        Me.Controls.Add(Me.Label26)
        Me.Controls.Add(Me.T1)
        Me.Controls.Add(Me.T2)
        Me.Controls.Add(Me.T4)
        Me.Controls.Add(Me.T3)
        Me.Controls.Add(Me.T7)
        Me.Controls.Add(Me.T8)
        Me.Controls.Add(Me.T9)
        Me.Controls.Add(Me.T10)
        Me.Controls.Add(Me.T6)
        Me.Controls.Add(Me.T5)
        Me.Controls.Add(Me._lbl_0)
        Me.Controls.Add(Me._lbl_1)
        Me.Controls.Add(Me._lbl_2)
        Me.Controls.Add(Me._S_9)
        Me.Controls.Add(Me._lbl_8)
        Me.Controls.Add(Me._lbl_7)
        Me.Controls.Add(Me._lbl_6)
        Me.Controls.Add(Me._lbl_5)
        Me.Controls.Add(Me._lbl_4)
        Me.MaximizeBox = False
        Me.Name = "frmMatTrgovackiPutnik"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Trgovacki putnik"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region 
End Class
