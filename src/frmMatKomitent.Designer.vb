<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMatKomitent
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
Public WithEvents T24 As System.Windows.Forms.TextBox
Public WithEvents T23 As System.Windows.Forms.TextBox
Public WithEvents T22 As System.Windows.Forms.TextBox
Public WithEvents T21 As System.Windows.Forms.TextBox
Public WithEvents T20 As System.Windows.Forms.TextBox
Public WithEvents T19 As System.Windows.Forms.TextBox
Public WithEvents T1 As System.Windows.Forms.TextBox
Public WithEvents T2 As System.Windows.Forms.TextBox
Public WithEvents T4 As System.Windows.Forms.TextBox
Public WithEvents T3 As System.Windows.Forms.TextBox
Public WithEvents T18 As System.Windows.Forms.TextBox
Public WithEvents T17 As System.Windows.Forms.TextBox
Public WithEvents T14 As System.Windows.Forms.TextBox
Public WithEvents T15 As System.Windows.Forms.TextBox
Public WithEvents T16 As System.Windows.Forms.TextBox
Public WithEvents T13 As System.Windows.Forms.TextBox
Public WithEvents T7 As System.Windows.Forms.TextBox
Public WithEvents T8 As System.Windows.Forms.TextBox
Public WithEvents T9 As System.Windows.Forms.TextBox
Public WithEvents T10 As System.Windows.Forms.TextBox
Public WithEvents T11 As System.Windows.Forms.TextBox
Public WithEvents T12 As System.Windows.Forms.TextBox
Public WithEvents T6 As System.Windows.Forms.TextBox
Public WithEvents T5 As System.Windows.Forms.TextBox
Public WithEvents _lbl_26 As System.Windows.Forms.Label
Public WithEvents _lbl_25 As System.Windows.Forms.Label
Public WithEvents _lbl_24 As System.Windows.Forms.Label
Public WithEvents _lbl_23 As System.Windows.Forms.Label
Public WithEvents _lbl_22 As System.Windows.Forms.Label
Public WithEvents _lbl_9 As System.Windows.Forms.Label
Public WithEvents lblHELP As System.Windows.Forms.Label
Public WithEvents _lbl_0 As System.Windows.Forms.Label
Public WithEvents _lbl_1 As System.Windows.Forms.Label
Public WithEvents _lbl_2 As System.Windows.Forms.Label
Public WithEvents _lbl_3 As System.Windows.Forms.Label
Public WithEvents _lbl_17 As System.Windows.Forms.Label
Public WithEvents _lbl_16 As System.Windows.Forms.Label
Public WithEvents _lbl_15 As System.Windows.Forms.Label
Public WithEvents _lbl_14 As System.Windows.Forms.Label
Public WithEvents _lbl_13 As System.Windows.Forms.Label
Public WithEvents _lbl_12 As System.Windows.Forms.Label
Public WithEvents _lbl_11 As System.Windows.Forms.Label
Public WithEvents _lbl_10 As System.Windows.Forms.Label
Public WithEvents _S_9 As System.Windows.Forms.Label
Public WithEvents _lbl_8 As System.Windows.Forms.Label
Public WithEvents _lbl_7 As System.Windows.Forms.Label
Public WithEvents _lbl_6 As System.Windows.Forms.Label
Public WithEvents _lbl_5 As System.Windows.Forms.Label
Public WithEvents _lbl_4 As System.Windows.Forms.Label
Public WithEvents _lbl_18 As System.Windows.Forms.Label
Public WithEvents Label1 As System.Windows.Forms.Label
Public WithEvents cmdStampaj As System.Windows.Forms.Button
Public WithEvents cmdKraj As System.Windows.Forms.Button
Public WithEvents lbl21 As System.Windows.Forms.Label
Public WithEvents _lbl_20 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lbl4 As System.Windows.Forms.Label
    Public WithEvents _lbl_19 As System.Windows.Forms.Label
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMatKomitent))
        Me.T24 = New System.Windows.Forms.TextBox
        Me.T23 = New System.Windows.Forms.TextBox
        Me.T22 = New System.Windows.Forms.TextBox
        Me.T21 = New System.Windows.Forms.TextBox
        Me.T20 = New System.Windows.Forms.TextBox
        Me.T19 = New System.Windows.Forms.TextBox
        Me.T1 = New System.Windows.Forms.TextBox
        Me.T2 = New System.Windows.Forms.TextBox
        Me.T4 = New System.Windows.Forms.TextBox
        Me.T3 = New System.Windows.Forms.TextBox
        Me.T18 = New System.Windows.Forms.TextBox
        Me.T17 = New System.Windows.Forms.TextBox
        Me.T14 = New System.Windows.Forms.TextBox
        Me.T15 = New System.Windows.Forms.TextBox
        Me.T16 = New System.Windows.Forms.TextBox
        Me.T13 = New System.Windows.Forms.TextBox
        Me.T7 = New System.Windows.Forms.TextBox
        Me.T8 = New System.Windows.Forms.TextBox
        Me.T9 = New System.Windows.Forms.TextBox
        Me.T10 = New System.Windows.Forms.TextBox
        Me.T11 = New System.Windows.Forms.TextBox
        Me.T12 = New System.Windows.Forms.TextBox
        Me.T6 = New System.Windows.Forms.TextBox
        Me.T5 = New System.Windows.Forms.TextBox
        Me._lbl_26 = New System.Windows.Forms.Label
        Me._lbl_25 = New System.Windows.Forms.Label
        Me._lbl_24 = New System.Windows.Forms.Label
        Me._lbl_23 = New System.Windows.Forms.Label
        Me._lbl_22 = New System.Windows.Forms.Label
        Me._lbl_9 = New System.Windows.Forms.Label
        Me.lblHELP = New System.Windows.Forms.Label
        Me._lbl_0 = New System.Windows.Forms.Label
        Me._lbl_1 = New System.Windows.Forms.Label
        Me._lbl_2 = New System.Windows.Forms.Label
        Me._lbl_3 = New System.Windows.Forms.Label
        Me._lbl_17 = New System.Windows.Forms.Label
        Me._lbl_16 = New System.Windows.Forms.Label
        Me._lbl_15 = New System.Windows.Forms.Label
        Me._lbl_14 = New System.Windows.Forms.Label
        Me._lbl_13 = New System.Windows.Forms.Label
        Me._lbl_12 = New System.Windows.Forms.Label
        Me._lbl_11 = New System.Windows.Forms.Label
        Me._lbl_10 = New System.Windows.Forms.Label
        Me._S_9 = New System.Windows.Forms.Label
        Me._lbl_8 = New System.Windows.Forms.Label
        Me._lbl_7 = New System.Windows.Forms.Label
        Me._lbl_6 = New System.Windows.Forms.Label
        Me._lbl_5 = New System.Windows.Forms.Label
        Me._lbl_4 = New System.Windows.Forms.Label
        Me._lbl_18 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.cmdStampaj = New System.Windows.Forms.Button
        Me.cmdKraj = New System.Windows.Forms.Button
        Me.lbl21 = New System.Windows.Forms.Label
        Me._lbl_20 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.lbl4 = New System.Windows.Forms.Label
        Me._lbl_19 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'T24
        '
        Me.T24.AcceptsReturn = True
        Me.T24.BackColor = System.Drawing.SystemColors.Window
        Me.T24.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T24.Enabled = False
        Me.T24.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T24.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T24.Location = New System.Drawing.Point(638, 287)
        Me.T24.MaxLength = 10
        Me.T24.Name = "T24"
        Me.T24.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T24.Size = New System.Drawing.Size(153, 20)
        Me.T24.TabIndex = 23
        '
        'T23
        '
        Me.T23.AcceptsReturn = True
        Me.T23.BackColor = System.Drawing.SystemColors.Window
        Me.T23.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T23.Enabled = False
        Me.T23.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T23.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T23.Location = New System.Drawing.Point(638, 263)
        Me.T23.MaxLength = 10
        Me.T23.Name = "T23"
        Me.T23.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T23.Size = New System.Drawing.Size(153, 20)
        Me.T23.TabIndex = 22
        '
        'T22
        '
        Me.T22.AcceptsReturn = True
        Me.T22.BackColor = System.Drawing.SystemColors.Window
        Me.T22.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T22.Enabled = False
        Me.T22.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T22.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T22.Location = New System.Drawing.Point(638, 239)
        Me.T22.MaxLength = 30
        Me.T22.Name = "T22"
        Me.T22.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T22.Size = New System.Drawing.Size(353, 20)
        Me.T22.TabIndex = 21
        '
        'T21
        '
        Me.T21.AcceptsReturn = True
        Me.T21.BackColor = System.Drawing.SystemColors.Window
        Me.T21.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T21.Enabled = False
        Me.T21.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T21.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T21.Location = New System.Drawing.Point(638, 215)
        Me.T21.MaxLength = 20
        Me.T21.Name = "T21"
        Me.T21.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T21.Size = New System.Drawing.Size(49, 20)
        Me.T21.TabIndex = 20
        '
        'T20
        '
        Me.T20.AcceptsReturn = True
        Me.T20.BackColor = System.Drawing.SystemColors.Window
        Me.T20.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T20.Enabled = False
        Me.T20.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T20.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T20.Location = New System.Drawing.Point(638, 191)
        Me.T20.MaxLength = 20
        Me.T20.Name = "T20"
        Me.T20.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T20.Size = New System.Drawing.Size(49, 20)
        Me.T20.TabIndex = 19
        '
        'T19
        '
        Me.T19.AcceptsReturn = True
        Me.T19.BackColor = System.Drawing.SystemColors.Window
        Me.T19.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T19.Enabled = False
        Me.T19.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T19.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T19.Location = New System.Drawing.Point(638, 166)
        Me.T19.MaxLength = 30
        Me.T19.Name = "T19"
        Me.T19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T19.Size = New System.Drawing.Size(233, 20)
        Me.T19.TabIndex = 18
        '
        'T1
        '
        Me.T1.AcceptsReturn = True
        Me.T1.BackColor = System.Drawing.SystemColors.Window
        Me.T1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T1.Location = New System.Drawing.Point(135, 19)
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
        Me.T2.Location = New System.Drawing.Point(69, 44)
        Me.T2.MaxLength = 255
        Me.T2.Name = "T2"
        Me.T2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T2.Size = New System.Drawing.Size(554, 20)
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
        Me.T4.Location = New System.Drawing.Point(135, 92)
        Me.T4.MaxLength = 5
        Me.T4.Name = "T4"
        Me.T4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T4.Size = New System.Drawing.Size(49, 20)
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
        Me.T3.Location = New System.Drawing.Point(69, 68)
        Me.T3.MaxLength = 100
        Me.T3.Name = "T3"
        Me.T3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T3.Size = New System.Drawing.Size(554, 20)
        Me.T3.TabIndex = 2
        '
        'T18
        '
        Me.T18.AcceptsReturn = True
        Me.T18.BackColor = System.Drawing.SystemColors.Window
        Me.T18.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T18.Enabled = False
        Me.T18.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T18.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T18.Location = New System.Drawing.Point(638, 141)
        Me.T18.MaxLength = 20
        Me.T18.Name = "T18"
        Me.T18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T18.Size = New System.Drawing.Size(49, 20)
        Me.T18.TabIndex = 17
        '
        'T17
        '
        Me.T17.AcceptsReturn = True
        Me.T17.BackColor = System.Drawing.SystemColors.Window
        Me.T17.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T17.Enabled = False
        Me.T17.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T17.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T17.Location = New System.Drawing.Point(756, 117)
        Me.T17.MaxLength = 20
        Me.T17.Name = "T17"
        Me.T17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T17.Size = New System.Drawing.Size(49, 20)
        Me.T17.TabIndex = 16
        '
        'T14
        '
        Me.T14.AcceptsReturn = True
        Me.T14.BackColor = System.Drawing.SystemColors.Window
        Me.T14.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T14.Enabled = False
        Me.T14.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T14.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T14.Location = New System.Drawing.Point(756, 45)
        Me.T14.MaxLength = 15
        Me.T14.Name = "T14"
        Me.T14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T14.Size = New System.Drawing.Size(233, 20)
        Me.T14.TabIndex = 13
        '
        'T15
        '
        Me.T15.AcceptsReturn = True
        Me.T15.BackColor = System.Drawing.SystemColors.Window
        Me.T15.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T15.Enabled = False
        Me.T15.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T15.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T15.Location = New System.Drawing.Point(756, 69)
        Me.T15.MaxLength = 50
        Me.T15.Name = "T15"
        Me.T15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T15.Size = New System.Drawing.Size(233, 20)
        Me.T15.TabIndex = 14
        '
        'T16
        '
        Me.T16.AcceptsReturn = True
        Me.T16.BackColor = System.Drawing.SystemColors.Window
        Me.T16.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T16.Enabled = False
        Me.T16.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T16.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T16.Location = New System.Drawing.Point(756, 93)
        Me.T16.MaxLength = 20
        Me.T16.Name = "T16"
        Me.T16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T16.Size = New System.Drawing.Size(49, 20)
        Me.T16.TabIndex = 15
        '
        'T13
        '
        Me.T13.AcceptsReturn = True
        Me.T13.BackColor = System.Drawing.SystemColors.Window
        Me.T13.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T13.Enabled = False
        Me.T13.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T13.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T13.Location = New System.Drawing.Point(756, 20)
        Me.T13.MaxLength = 15
        Me.T13.Name = "T13"
        Me.T13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T13.Size = New System.Drawing.Size(233, 20)
        Me.T13.TabIndex = 12
        '
        'T7
        '
        Me.T7.AcceptsReturn = True
        Me.T7.BackColor = System.Drawing.SystemColors.Window
        Me.T7.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T7.Enabled = False
        Me.T7.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T7.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T7.Location = New System.Drawing.Point(135, 164)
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
        Me.T8.Location = New System.Drawing.Point(135, 188)
        Me.T8.MaxLength = 13
        Me.T8.Name = "T8"
        Me.T8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T8.Size = New System.Drawing.Size(105, 20)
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
        Me.T9.Location = New System.Drawing.Point(135, 212)
        Me.T9.MaxLength = 30
        Me.T9.Name = "T9"
        Me.T9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T9.Size = New System.Drawing.Size(58, 20)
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
        Me.T10.Location = New System.Drawing.Point(135, 236)
        Me.T10.MaxLength = 15
        Me.T10.Name = "T10"
        Me.T10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T10.Size = New System.Drawing.Size(129, 20)
        Me.T10.TabIndex = 9
        '
        'T11
        '
        Me.T11.AcceptsReturn = True
        Me.T11.BackColor = System.Drawing.SystemColors.Window
        Me.T11.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T11.Enabled = False
        Me.T11.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T11.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T11.Location = New System.Drawing.Point(135, 261)
        Me.T11.MaxLength = 15
        Me.T11.Name = "T11"
        Me.T11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T11.Size = New System.Drawing.Size(34, 20)
        Me.T11.TabIndex = 10
        '
        'T12
        '
        Me.T12.AcceptsReturn = True
        Me.T12.BackColor = System.Drawing.SystemColors.Window
        Me.T12.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T12.Enabled = False
        Me.T12.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T12.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T12.Location = New System.Drawing.Point(135, 286)
        Me.T12.MaxLength = 15
        Me.T12.Name = "T12"
        Me.T12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T12.Size = New System.Drawing.Size(233, 20)
        Me.T12.TabIndex = 11
        '
        'T6
        '
        Me.T6.AcceptsReturn = True
        Me.T6.BackColor = System.Drawing.SystemColors.Window
        Me.T6.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T6.Enabled = False
        Me.T6.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T6.Location = New System.Drawing.Point(135, 140)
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
        Me.T5.Location = New System.Drawing.Point(135, 116)
        Me.T5.MaxLength = 30
        Me.T5.Name = "T5"
        Me.T5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T5.Size = New System.Drawing.Size(233, 20)
        Me.T5.TabIndex = 4
        '
        '_lbl_26
        '
        Me._lbl_26.BackColor = System.Drawing.SystemColors.Control
        Me._lbl_26.Cursor = System.Windows.Forms.Cursors.Default
        Me._lbl_26.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lbl_26.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lbl_26.Location = New System.Drawing.Point(518, 218)
        Me._lbl_26.Name = "_lbl_26"
        Me._lbl_26.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lbl_26.Size = New System.Drawing.Size(105, 20)
        Me._lbl_26.TabIndex = 112
        Me._lbl_26.Text = "VALUTA DANA"
        '
        '_lbl_25
        '
        Me._lbl_25.BackColor = System.Drawing.SystemColors.Control
        Me._lbl_25.Cursor = System.Windows.Forms.Cursors.Default
        Me._lbl_25.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lbl_25.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lbl_25.Location = New System.Drawing.Point(518, 194)
        Me._lbl_25.Name = "_lbl_25"
        Me._lbl_25.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lbl_25.Size = New System.Drawing.Size(105, 20)
        Me._lbl_25.TabIndex = 111
        Me._lbl_25.Text = "RABAT %"
        '
        '_lbl_24
        '
        Me._lbl_24.BackColor = System.Drawing.SystemColors.Control
        Me._lbl_24.Cursor = System.Windows.Forms.Cursors.Default
        Me._lbl_24.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lbl_24.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lbl_24.Location = New System.Drawing.Point(518, 169)
        Me._lbl_24.Name = "_lbl_24"
        Me._lbl_24.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lbl_24.Size = New System.Drawing.Size(105, 20)
        Me._lbl_24.TabIndex = 110
        Me._lbl_24.Text = "DRZAVA"
        '
        '_lbl_23
        '
        Me._lbl_23.BackColor = System.Drawing.SystemColors.Control
        Me._lbl_23.Cursor = System.Windows.Forms.Cursors.Default
        Me._lbl_23.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lbl_23.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lbl_23.Location = New System.Drawing.Point(518, 144)
        Me._lbl_23.Name = "_lbl_23"
        Me._lbl_23.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lbl_23.Size = New System.Drawing.Size(105, 20)
        Me._lbl_23.TabIndex = 109
        Me._lbl_23.Text = "TRGOVACKI PUTNIK"
        '
        '_lbl_22
        '
        Me._lbl_22.BackColor = System.Drawing.SystemColors.Control
        Me._lbl_22.Cursor = System.Windows.Forms.Cursors.Default
        Me._lbl_22.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lbl_22.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lbl_22.Location = New System.Drawing.Point(636, 120)
        Me._lbl_22.Name = "_lbl_22"
        Me._lbl_22.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lbl_22.Size = New System.Drawing.Size(105, 20)
        Me._lbl_22.TabIndex = 108
        Me._lbl_22.Text = "REGION"
        '
        '_lbl_9
        '
        Me._lbl_9.BackColor = System.Drawing.SystemColors.Control
        Me._lbl_9.Cursor = System.Windows.Forms.Cursors.Default
        Me._lbl_9.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lbl_9.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lbl_9.Location = New System.Drawing.Point(636, 96)
        Me._lbl_9.Name = "_lbl_9"
        Me._lbl_9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lbl_9.Size = New System.Drawing.Size(105, 20)
        Me._lbl_9.TabIndex = 107
        Me._lbl_9.Text = "TIP"
        '
        'lblHELP
        '
        Me.lblHELP.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblHELP.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblHELP.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHELP.ForeColor = System.Drawing.Color.Navy
        Me.lblHELP.Location = New System.Drawing.Point(182, 323)
        Me.lblHELP.Name = "lblHELP"
        Me.lblHELP.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblHELP.Size = New System.Drawing.Size(634, 28)
        Me.lblHELP.TabIndex = 106
        Me.lblHELP.Text = "ENTER=napred   ESC=nazad   F2=nalazenje  F3=Napomena   F11=brisanje   F12=kraj r" & _
            "ada"
        Me.lblHELP.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '_lbl_0
        '
        Me._lbl_0.BackColor = System.Drawing.SystemColors.Control
        Me._lbl_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._lbl_0.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lbl_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lbl_0.Location = New System.Drawing.Point(15, 22)
        Me._lbl_0.Name = "_lbl_0"
        Me._lbl_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lbl_0.Size = New System.Drawing.Size(105, 20)
        Me._lbl_0.TabIndex = 105
        Me._lbl_0.Text = "SIFRA"
        '
        '_lbl_1
        '
        Me._lbl_1.BackColor = System.Drawing.SystemColors.Control
        Me._lbl_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._lbl_1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lbl_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lbl_1.Location = New System.Drawing.Point(15, 48)
        Me._lbl_1.Name = "_lbl_1"
        Me._lbl_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lbl_1.Size = New System.Drawing.Size(105, 20)
        Me._lbl_1.TabIndex = 104
        Me._lbl_1.Text = "NAZIV"
        '
        '_lbl_2
        '
        Me._lbl_2.BackColor = System.Drawing.SystemColors.Control
        Me._lbl_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._lbl_2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lbl_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lbl_2.Location = New System.Drawing.Point(15, 72)
        Me._lbl_2.Name = "_lbl_2"
        Me._lbl_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lbl_2.Size = New System.Drawing.Size(105, 20)
        Me._lbl_2.TabIndex = 103
        Me._lbl_2.Text = "ADRESA"
        '
        '_lbl_3
        '
        Me._lbl_3.BackColor = System.Drawing.SystemColors.Control
        Me._lbl_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._lbl_3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lbl_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lbl_3.Location = New System.Drawing.Point(15, 95)
        Me._lbl_3.Name = "_lbl_3"
        Me._lbl_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lbl_3.Size = New System.Drawing.Size(105, 20)
        Me._lbl_3.TabIndex = 102
        Me._lbl_3.Text = "PTT BROJ"
        '
        '_lbl_17
        '
        Me._lbl_17.BackColor = System.Drawing.SystemColors.Control
        Me._lbl_17.Cursor = System.Windows.Forms.Cursors.Default
        Me._lbl_17.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lbl_17.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lbl_17.Location = New System.Drawing.Point(518, 290)
        Me._lbl_17.Name = "_lbl_17"
        Me._lbl_17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lbl_17.Size = New System.Drawing.Size(105, 20)
        Me._lbl_17.TabIndex = 101
        Me._lbl_17.Text = "CENOVNIK"
        '
        '_lbl_16
        '
        Me._lbl_16.BackColor = System.Drawing.SystemColors.Control
        Me._lbl_16.Cursor = System.Windows.Forms.Cursors.Default
        Me._lbl_16.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lbl_16.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lbl_16.Location = New System.Drawing.Point(518, 266)
        Me._lbl_16.Name = "_lbl_16"
        Me._lbl_16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lbl_16.Size = New System.Drawing.Size(105, 20)
        Me._lbl_16.TabIndex = 100
        Me._lbl_16.Text = "INDIKATOR GRUPE"
        '
        '_lbl_15
        '
        Me._lbl_15.BackColor = System.Drawing.SystemColors.Control
        Me._lbl_15.Cursor = System.Windows.Forms.Cursors.Default
        Me._lbl_15.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lbl_15.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lbl_15.Location = New System.Drawing.Point(518, 242)
        Me._lbl_15.Name = "_lbl_15"
        Me._lbl_15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lbl_15.Size = New System.Drawing.Size(105, 20)
        Me._lbl_15.TabIndex = 99
        Me._lbl_15.Text = "OPIS"
        '
        '_lbl_14
        '
        Me._lbl_14.BackColor = System.Drawing.SystemColors.Control
        Me._lbl_14.Cursor = System.Windows.Forms.Cursors.Default
        Me._lbl_14.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lbl_14.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lbl_14.Location = New System.Drawing.Point(636, 71)
        Me._lbl_14.Name = "_lbl_14"
        Me._lbl_14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lbl_14.Size = New System.Drawing.Size(105, 20)
        Me._lbl_14.TabIndex = 98
        Me._lbl_14.Text = "E - MAIL"
        '
        '_lbl_13
        '
        Me._lbl_13.BackColor = System.Drawing.SystemColors.Control
        Me._lbl_13.Cursor = System.Windows.Forms.Cursors.Default
        Me._lbl_13.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lbl_13.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lbl_13.Location = New System.Drawing.Point(636, 48)
        Me._lbl_13.Name = "_lbl_13"
        Me._lbl_13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lbl_13.Size = New System.Drawing.Size(105, 20)
        Me._lbl_13.TabIndex = 97
        Me._lbl_13.Text = "FAX"
        '
        '_lbl_12
        '
        Me._lbl_12.BackColor = System.Drawing.SystemColors.Control
        Me._lbl_12.Cursor = System.Windows.Forms.Cursors.Default
        Me._lbl_12.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lbl_12.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lbl_12.Location = New System.Drawing.Point(636, 23)
        Me._lbl_12.Name = "_lbl_12"
        Me._lbl_12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lbl_12.Size = New System.Drawing.Size(105, 20)
        Me._lbl_12.TabIndex = 96
        Me._lbl_12.Text = "TELEFON 1"
        '
        '_lbl_11
        '
        Me._lbl_11.BackColor = System.Drawing.SystemColors.Control
        Me._lbl_11.Cursor = System.Windows.Forms.Cursors.Default
        Me._lbl_11.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lbl_11.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lbl_11.Location = New System.Drawing.Point(15, 289)
        Me._lbl_11.Name = "_lbl_11"
        Me._lbl_11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lbl_11.Size = New System.Drawing.Size(105, 20)
        Me._lbl_11.TabIndex = 95
        Me._lbl_11.Text = "TELEFON "
        '
        '_lbl_10
        '
        Me._lbl_10.BackColor = System.Drawing.SystemColors.Control
        Me._lbl_10.Cursor = System.Windows.Forms.Cursors.Default
        Me._lbl_10.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lbl_10.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lbl_10.Location = New System.Drawing.Point(15, 263)
        Me._lbl_10.Name = "_lbl_10"
        Me._lbl_10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lbl_10.Size = New System.Drawing.Size(105, 20)
        Me._lbl_10.TabIndex = 94
        Me._lbl_10.Text = "PDV"
        '
        '_S_9
        '
        Me._S_9.BackColor = System.Drawing.SystemColors.Control
        Me._S_9.Cursor = System.Windows.Forms.Cursors.Default
        Me._S_9.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._S_9.ForeColor = System.Drawing.SystemColors.ControlText
        Me._S_9.Location = New System.Drawing.Point(15, 239)
        Me._S_9.Name = "_S_9"
        Me._S_9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._S_9.Size = New System.Drawing.Size(105, 20)
        Me._S_9.TabIndex = 93
        Me._S_9.Text = "PIB"
        '
        '_lbl_8
        '
        Me._lbl_8.BackColor = System.Drawing.SystemColors.Control
        Me._lbl_8.Cursor = System.Windows.Forms.Cursors.Default
        Me._lbl_8.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lbl_8.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lbl_8.Location = New System.Drawing.Point(15, 215)
        Me._lbl_8.Name = "_lbl_8"
        Me._lbl_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lbl_8.Size = New System.Drawing.Size(105, 20)
        Me._lbl_8.TabIndex = 92
        Me._lbl_8.Text = "SIFRA DELATNOSTI"
        '
        '_lbl_7
        '
        Me._lbl_7.BackColor = System.Drawing.SystemColors.Control
        Me._lbl_7.Cursor = System.Windows.Forms.Cursors.Default
        Me._lbl_7.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lbl_7.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lbl_7.Location = New System.Drawing.Point(15, 191)
        Me._lbl_7.Name = "_lbl_7"
        Me._lbl_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lbl_7.Size = New System.Drawing.Size(105, 20)
        Me._lbl_7.TabIndex = 91
        Me._lbl_7.Text = "MATICNI BROJ"
        '
        '_lbl_6
        '
        Me._lbl_6.BackColor = System.Drawing.SystemColors.Control
        Me._lbl_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._lbl_6.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lbl_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lbl_6.Location = New System.Drawing.Point(15, 167)
        Me._lbl_6.Name = "_lbl_6"
        Me._lbl_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lbl_6.Size = New System.Drawing.Size(105, 20)
        Me._lbl_6.TabIndex = 90
        Me._lbl_6.Text = "TEKUCI RACUN 1"
        '
        '_lbl_5
        '
        Me._lbl_5.BackColor = System.Drawing.SystemColors.Control
        Me._lbl_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._lbl_5.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lbl_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lbl_5.Location = New System.Drawing.Point(15, 143)
        Me._lbl_5.Name = "_lbl_5"
        Me._lbl_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lbl_5.Size = New System.Drawing.Size(105, 20)
        Me._lbl_5.TabIndex = 89
        Me._lbl_5.Text = "TEKUCI RACUN"
        '
        '_lbl_4
        '
        Me._lbl_4.BackColor = System.Drawing.SystemColors.Control
        Me._lbl_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._lbl_4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lbl_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lbl_4.Location = New System.Drawing.Point(15, 119)
        Me._lbl_4.Name = "_lbl_4"
        Me._lbl_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lbl_4.Size = New System.Drawing.Size(105, 20)
        Me._lbl_4.TabIndex = 88
        Me._lbl_4.Text = "MESTO"
        '
        '_lbl_18
        '
        Me._lbl_18.BackColor = System.Drawing.SystemColors.Control
        Me._lbl_18.Cursor = System.Windows.Forms.Cursors.Default
        Me._lbl_18.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lbl_18.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lbl_18.Location = New System.Drawing.Point(798, 263)
        Me._lbl_18.Name = "_lbl_18"
        Me._lbl_18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lbl_18.Size = New System.Drawing.Size(193, 23)
        Me._lbl_18.TabIndex = 87
        Me._lbl_18.Text = "[ R E Z E R V A                                    ]"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(175, 264)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(313, 17)
        Me.Label1.TabIndex = 85
        Me.Label1.Text = "DA = Na PDV-u  NE = Nije OS = Oslobodjen FL = Poljoprivrednik"
        '
        'cmdStampaj
        '
        Me.cmdStampaj.BackColor = System.Drawing.SystemColors.Control
        Me.cmdStampaj.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdStampaj.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdStampaj.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdStampaj.Location = New System.Drawing.Point(835, 327)
        Me.cmdStampaj.Name = "cmdStampaj"
        Me.cmdStampaj.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdStampaj.Size = New System.Drawing.Size(73, 24)
        Me.cmdStampaj.TabIndex = 120
        Me.cmdStampaj.Text = "Stampaj"
        Me.cmdStampaj.UseVisualStyleBackColor = False
        '
        'cmdKraj
        '
        Me.cmdKraj.BackColor = System.Drawing.SystemColors.Control
        Me.cmdKraj.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdKraj.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdKraj.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdKraj.Location = New System.Drawing.Point(914, 327)
        Me.cmdKraj.Name = "cmdKraj"
        Me.cmdKraj.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdKraj.Size = New System.Drawing.Size(74, 24)
        Me.cmdKraj.TabIndex = 117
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
        Me.lbl21.Location = New System.Drawing.Point(96, 329)
        Me.lbl21.Name = "lbl21"
        Me.lbl21.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl21.Size = New System.Drawing.Size(73, 20)
        Me.lbl21.TabIndex = 119
        Me.lbl21.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lbl_20
        '
        Me._lbl_20.BackColor = System.Drawing.SystemColors.Control
        Me._lbl_20.Cursor = System.Windows.Forms.Cursors.Default
        Me._lbl_20.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lbl_20.ForeColor = System.Drawing.SystemColors.WindowText
        Me._lbl_20.Location = New System.Drawing.Point(15, 329)
        Me._lbl_20.Name = "_lbl_20"
        Me._lbl_20.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lbl_20.Size = New System.Drawing.Size(73, 20)
        Me._lbl_20.TabIndex = 118
        Me._lbl_20.Text = "Najveca sifra"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Arial", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.Fuchsia
        Me.Label26.Location = New System.Drawing.Point(162, 9)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(14, 10)
        Me.Label26.TabIndex = 541
        Me.Label26.Text = "F2"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Arial", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Fuchsia
        Me.Label2.Location = New System.Drawing.Point(295, 33)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(75, 10)
        Me.Label2.TabIndex = 542
        Me.Label2.Text = "F3 = Dodaj komentar"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Arial", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Fuchsia
        Me.Label3.Location = New System.Drawing.Point(688, 142)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(27, 10)
        Me.Label3.TabIndex = 543
        Me.Label3.Text = "F2  F8"
        '
        'lbl4
        '
        Me.lbl4.AutoSize = True
        Me.lbl4.Location = New System.Drawing.Point(721, 144)
        Me.lbl4.Name = "lbl4"
        Me.lbl4.Size = New System.Drawing.Size(10, 13)
        Me.lbl4.TabIndex = 544
        Me.lbl4.Text = "."
        '
        '_lbl_19
        '
        Me._lbl_19.BackColor = System.Drawing.SystemColors.Control
        Me._lbl_19.Cursor = System.Windows.Forms.Cursors.Default
        Me._lbl_19.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lbl_19.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lbl_19.Location = New System.Drawing.Point(798, 287)
        Me._lbl_19.Name = "_lbl_19"
        Me._lbl_19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lbl_19.Size = New System.Drawing.Size(193, 23)
        Me._lbl_19.TabIndex = 86
        Me._lbl_19.Text = "[ R E Z E R V A                                    ]"
        '
        'frmMatKomitent
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(999, 365)
        Me.Controls.Add(Me.lbl4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label26)
        Me.Controls.Add(Me.cmdStampaj)
        Me.Controls.Add(Me.cmdKraj)
        Me.Controls.Add(Me.lbl21)
        Me.Controls.Add(Me._lbl_20)
        Me.Controls.Add(Me.T24)
        Me.Controls.Add(Me.T23)
        Me.Controls.Add(Me.T22)
        Me.Controls.Add(Me.T21)
        Me.Controls.Add(Me.T20)
        Me.Controls.Add(Me.T19)
        Me.Controls.Add(Me.T1)
        Me.Controls.Add(Me.T2)
        Me.Controls.Add(Me.T4)
        Me.Controls.Add(Me.T3)
        Me.Controls.Add(Me.T18)
        Me.Controls.Add(Me.T17)
        Me.Controls.Add(Me.T14)
        Me.Controls.Add(Me.T15)
        Me.Controls.Add(Me.T16)
        Me.Controls.Add(Me.T13)
        Me.Controls.Add(Me.T7)
        Me.Controls.Add(Me.T8)
        Me.Controls.Add(Me.T9)
        Me.Controls.Add(Me.T10)
        Me.Controls.Add(Me.T11)
        Me.Controls.Add(Me.T12)
        Me.Controls.Add(Me.T6)
        Me.Controls.Add(Me.T5)
        Me.Controls.Add(Me._lbl_26)
        Me.Controls.Add(Me._lbl_25)
        Me.Controls.Add(Me._lbl_24)
        Me.Controls.Add(Me._lbl_23)
        Me.Controls.Add(Me._lbl_22)
        Me.Controls.Add(Me._lbl_9)
        Me.Controls.Add(Me.lblHELP)
        Me.Controls.Add(Me._lbl_0)
        Me.Controls.Add(Me._lbl_1)
        Me.Controls.Add(Me._lbl_2)
        Me.Controls.Add(Me._lbl_3)
        Me.Controls.Add(Me._lbl_17)
        Me.Controls.Add(Me._lbl_16)
        Me.Controls.Add(Me._lbl_15)
        Me.Controls.Add(Me._lbl_14)
        Me.Controls.Add(Me._lbl_13)
        Me.Controls.Add(Me._lbl_12)
        Me.Controls.Add(Me._lbl_11)
        Me.Controls.Add(Me._lbl_10)
        Me.Controls.Add(Me._S_9)
        Me.Controls.Add(Me._lbl_8)
        Me.Controls.Add(Me._lbl_7)
        Me.Controls.Add(Me._lbl_6)
        Me.Controls.Add(Me._lbl_5)
        Me.Controls.Add(Me._lbl_4)
        Me.Controls.Add(Me._lbl_18)
        Me.Controls.Add(Me._lbl_19)
        Me.Controls.Add(Me.Label1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmMatKomitent"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "KOMITENTI"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region 
End Class
