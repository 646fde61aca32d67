<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMatParametri
    Inherits System.Windows.Forms.Form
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
    Friend WithEvents txtFirma As System.Windows.Forms.Label
    Friend WithEvents txtSifra As System.Windows.Forms.Label
    Public WithEvents _lbl_0 As System.Windows.Forms.Label
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.txtFirma = New System.Windows.Forms.Label
        Me.txtSifra = New System.Windows.Forms.Label
        Me._lbl_0 = New System.Windows.Forms.Label
        Me.T22 = New System.Windows.Forms.TextBox
        Me.T21 = New System.Windows.Forms.TextBox
        Me.T6 = New System.Windows.Forms.TextBox
        Me.T20 = New System.Windows.Forms.TextBox
        Me.T19 = New System.Windows.Forms.TextBox
        Me._Label1_7 = New System.Windows.Forms.Label
        Me.T18 = New System.Windows.Forms.TextBox
        Me._Label1_6 = New System.Windows.Forms.Label
        Me._Label1_19 = New System.Windows.Forms.Label
        Me.T17 = New System.Windows.Forms.TextBox
        Me._Label1_22 = New System.Windows.Forms.Label
        Me._Label1_5 = New System.Windows.Forms.Label
        Me._Label1_21 = New System.Windows.Forms.Label
        Me._Label1_18 = New System.Windows.Forms.Label
        Me.T16 = New System.Windows.Forms.TextBox
        Me._Label1_17 = New System.Windows.Forms.Label
        Me._Label1_4 = New System.Windows.Forms.Label
        Me.T15 = New System.Windows.Forms.TextBox
        Me._Label1_3 = New System.Windows.Forms.Label
        Me.T14 = New System.Windows.Forms.TextBox
        Me._Label1_2 = New System.Windows.Forms.Label
        Me.T13 = New System.Windows.Forms.TextBox
        Me._Label1_1 = New System.Windows.Forms.Label
        Me.T12 = New System.Windows.Forms.TextBox
        Me._Label1_0 = New System.Windows.Forms.Label
        Me.T11 = New System.Windows.Forms.TextBox
        Me._Label1_9 = New System.Windows.Forms.Label
        Me.T10 = New System.Windows.Forms.TextBox
        Me._Label1_10 = New System.Windows.Forms.Label
        Me.T9 = New System.Windows.Forms.TextBox
        Me._Label1_11 = New System.Windows.Forms.Label
        Me._Label1_12 = New System.Windows.Forms.Label
        Me.T7 = New System.Windows.Forms.TextBox
        Me._Label1_13 = New System.Windows.Forms.Label
        Me.T1 = New System.Windows.Forms.TextBox
        Me._Label1_14 = New System.Windows.Forms.Label
        Me.T2 = New System.Windows.Forms.TextBox
        Me._Label1_15 = New System.Windows.Forms.Label
        Me.T3 = New System.Windows.Forms.TextBox
        Me.T4 = New System.Windows.Forms.TextBox
        Me._Label1_16 = New System.Windows.Forms.Label
        Me.T5 = New System.Windows.Forms.TextBox
        Me._Label1_20 = New System.Windows.Forms.Label
        Me.T8 = New System.Windows.Forms.TextBox
        Me.T23 = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.cmdUnesi = New System.Windows.Forms.Button
        Me.cmdKraj = New System.Windows.Forms.Button
        Me.lblHELP = New System.Windows.Forms.Label
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'txtFirma
        '
        Me.txtFirma.AutoSize = True
        Me.txtFirma.BackColor = System.Drawing.Color.Lavender
        Me.txtFirma.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtFirma.Location = New System.Drawing.Point(140, 13)
        Me.txtFirma.Name = "txtFirma"
        Me.txtFirma.Size = New System.Drawing.Size(255, 15)
        Me.txtFirma.TabIndex = 62
        Me.txtFirma.Text = "                                                                      " & _
            "            "
        '
        'txtSifra
        '
        Me.txtSifra.AutoSize = True
        Me.txtSifra.BackColor = System.Drawing.Color.Lavender
        Me.txtSifra.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtSifra.Location = New System.Drawing.Point(76, 13)
        Me.txtSifra.Name = "txtSifra"
        Me.txtSifra.Size = New System.Drawing.Size(42, 15)
        Me.txtSifra.TabIndex = 61
        Me.txtSifra.Text = "           "
        '
        '_lbl_0
        '
        Me._lbl_0.BackColor = System.Drawing.SystemColors.Control
        Me._lbl_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._lbl_0.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lbl_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lbl_0.Location = New System.Drawing.Point(12, 13)
        Me._lbl_0.Name = "_lbl_0"
        Me._lbl_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lbl_0.Size = New System.Drawing.Size(45, 20)
        Me._lbl_0.TabIndex = 60
        Me._lbl_0.Text = "Sifarnik br:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'T22
        '
        Me.T22.AcceptsReturn = True
        Me.T22.BackColor = System.Drawing.SystemColors.Window
        Me.T22.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T22.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T22.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T22.Location = New System.Drawing.Point(105, 382)
        Me.T22.MaxLength = 255
        Me.T22.Multiline = True
        Me.T22.Name = "T22"
        Me.T22.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T22.Size = New System.Drawing.Size(700, 45)
        Me.T22.TabIndex = 21
        '
        'T21
        '
        Me.T21.AcceptsReturn = True
        Me.T21.BackColor = System.Drawing.SystemColors.Window
        Me.T21.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T21.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T21.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T21.Location = New System.Drawing.Point(105, 322)
        Me.T21.MaxLength = 255
        Me.T21.Multiline = True
        Me.T21.Name = "T21"
        Me.T21.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T21.Size = New System.Drawing.Size(700, 54)
        Me.T21.TabIndex = 20
        '
        'T6
        '
        Me.T6.AcceptsReturn = True
        Me.T6.BackColor = System.Drawing.SystemColors.Window
        Me.T6.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T6.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T6.Location = New System.Drawing.Point(140, 192)
        Me.T6.MaxLength = 8
        Me.T6.Name = "T6"
        Me.T6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T6.Size = New System.Drawing.Size(30, 20)
        Me.T6.TabIndex = 5
        Me.T6.Text = "1"
        '
        'T20
        '
        Me.T20.AcceptsReturn = True
        Me.T20.BackColor = System.Drawing.SystemColors.Window
        Me.T20.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T20.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T20.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T20.Location = New System.Drawing.Point(642, 299)
        Me.T20.MaxLength = 8
        Me.T20.Name = "T20"
        Me.T20.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T20.Size = New System.Drawing.Size(161, 20)
        Me.T20.TabIndex = 19
        '
        'T19
        '
        Me.T19.AcceptsReturn = True
        Me.T19.BackColor = System.Drawing.SystemColors.Window
        Me.T19.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T19.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T19.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T19.Location = New System.Drawing.Point(642, 273)
        Me.T19.MaxLength = 8
        Me.T19.Name = "T19"
        Me.T19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T19.Size = New System.Drawing.Size(161, 20)
        Me.T19.TabIndex = 18
        '
        '_Label1_7
        '
        Me._Label1_7.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_7.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_7.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label1_7.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_7.Location = New System.Drawing.Point(12, 247)
        Me._Label1_7.Name = "_Label1_7"
        Me._Label1_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_7.Size = New System.Drawing.Size(122, 20)
        Me._Label1_7.TabIndex = 570
        Me._Label1_7.Text = "Uklj. ne kon. anal."
        '
        'T18
        '
        Me.T18.AcceptsReturn = True
        Me.T18.BackColor = System.Drawing.SystemColors.Window
        Me.T18.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T18.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T18.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T18.Location = New System.Drawing.Point(642, 247)
        Me.T18.MaxLength = 8
        Me.T18.Name = "T18"
        Me.T18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T18.Size = New System.Drawing.Size(161, 20)
        Me.T18.TabIndex = 17
        '
        '_Label1_6
        '
        Me._Label1_6.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_6.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label1_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_6.Location = New System.Drawing.Point(12, 221)
        Me._Label1_6.Name = "_Label1_6"
        Me._Label1_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_6.Size = New System.Drawing.Size(81, 20)
        Me._Label1_6.TabIndex = 569
        Me._Label1_6.Text = "Lager selekcija"
        '
        '_Label1_19
        '
        Me._Label1_19.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_19.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_19.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label1_19.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_19.Location = New System.Drawing.Point(499, 276)
        Me._Label1_19.Name = "_Label1_19"
        Me._Label1_19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_19.Size = New System.Drawing.Size(145, 20)
        Me._Label1_19.TabIndex = 585
        Me._Label1_19.Text = "PARAMETAR 19"
        '
        'T17
        '
        Me.T17.AcceptsReturn = True
        Me.T17.BackColor = System.Drawing.SystemColors.Window
        Me.T17.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T17.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T17.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T17.Location = New System.Drawing.Point(642, 221)
        Me.T17.MaxLength = 8
        Me.T17.Name = "T17"
        Me.T17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T17.Size = New System.Drawing.Size(161, 20)
        Me.T17.TabIndex = 16
        '
        '_Label1_22
        '
        Me._Label1_22.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_22.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_22.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label1_22.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_22.Location = New System.Drawing.Point(499, 302)
        Me._Label1_22.Name = "_Label1_22"
        Me._Label1_22.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_22.Size = New System.Drawing.Size(97, 18)
        Me._Label1_22.TabIndex = 584
        Me._Label1_22.Text = "PARAMETAR 20"
        '
        '_Label1_5
        '
        Me._Label1_5.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_5.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label1_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_5.Location = New System.Drawing.Point(12, 195)
        Me._Label1_5.Name = "_Label1_5"
        Me._Label1_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_5.Size = New System.Drawing.Size(81, 20)
        Me._Label1_5.TabIndex = 568
        Me._Label1_5.Text = "LDPU u Kepu"
        '
        '_Label1_21
        '
        Me._Label1_21.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_21.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_21.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label1_21.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_21.Location = New System.Drawing.Point(499, 250)
        Me._Label1_21.Name = "_Label1_21"
        Me._Label1_21.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_21.Size = New System.Drawing.Size(97, 20)
        Me._Label1_21.TabIndex = 583
        Me._Label1_21.Text = "PARAMETAR 18"
        '
        '_Label1_18
        '
        Me._Label1_18.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_18.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_18.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label1_18.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_18.Location = New System.Drawing.Point(18, 395)
        Me._Label1_18.Name = "_Label1_18"
        Me._Label1_18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_18.Size = New System.Drawing.Size(81, 20)
        Me._Label1_18.TabIndex = 581
        Me._Label1_18.Text = "TEKST 2"
        '
        'T16
        '
        Me.T16.AcceptsReturn = True
        Me.T16.BackColor = System.Drawing.SystemColors.Window
        Me.T16.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T16.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T16.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T16.Location = New System.Drawing.Point(642, 195)
        Me.T16.MaxLength = 8
        Me.T16.Name = "T16"
        Me.T16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T16.Size = New System.Drawing.Size(161, 20)
        Me.T16.TabIndex = 15
        '
        '_Label1_17
        '
        Me._Label1_17.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_17.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_17.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label1_17.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_17.Location = New System.Drawing.Point(15, 322)
        Me._Label1_17.Name = "_Label1_17"
        Me._Label1_17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_17.Size = New System.Drawing.Size(84, 46)
        Me._Label1_17.TabIndex = 580
        Me._Label1_17.Text = "TEKST  na" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "FAKTURI"
        '
        '_Label1_4
        '
        Me._Label1_4.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label1_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_4.Location = New System.Drawing.Point(12, 169)
        Me._Label1_4.Name = "_Label1_4"
        Me._Label1_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_4.Size = New System.Drawing.Size(81, 20)
        Me._Label1_4.TabIndex = 567
        Me._Label1_4.Text = "Broj Naloga"
        '
        'T15
        '
        Me.T15.AcceptsReturn = True
        Me.T15.BackColor = System.Drawing.SystemColors.Window
        Me.T15.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T15.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T15.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T15.Location = New System.Drawing.Point(642, 169)
        Me.T15.MaxLength = 8
        Me.T15.Name = "T15"
        Me.T15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T15.Size = New System.Drawing.Size(161, 20)
        Me.T15.TabIndex = 14
        '
        '_Label1_3
        '
        Me._Label1_3.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label1_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_3.Location = New System.Drawing.Point(12, 143)
        Me._Label1_3.Name = "_Label1_3"
        Me._Label1_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_3.Size = New System.Drawing.Size(122, 20)
        Me._Label1_3.TabIndex = 566
        Me._Label1_3.Text = "Avansna stavka "
        '
        'T14
        '
        Me.T14.AcceptsReturn = True
        Me.T14.BackColor = System.Drawing.SystemColors.Window
        Me.T14.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T14.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T14.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T14.Location = New System.Drawing.Point(642, 143)
        Me.T14.MaxLength = 8
        Me.T14.Name = "T14"
        Me.T14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T14.Size = New System.Drawing.Size(161, 20)
        Me.T14.TabIndex = 13
        '
        '_Label1_2
        '
        Me._Label1_2.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label1_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_2.Location = New System.Drawing.Point(12, 117)
        Me._Label1_2.Name = "_Label1_2"
        Me._Label1_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_2.Size = New System.Drawing.Size(81, 20)
        Me._Label1_2.TabIndex = 565
        Me._Label1_2.Text = "Uvoz Vp=13"
        '
        'T13
        '
        Me.T13.AcceptsReturn = True
        Me.T13.BackColor = System.Drawing.SystemColors.Window
        Me.T13.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T13.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T13.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T13.Location = New System.Drawing.Point(642, 117)
        Me.T13.MaxLength = 8
        Me.T13.Name = "T13"
        Me.T13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T13.Size = New System.Drawing.Size(161, 20)
        Me.T13.TabIndex = 12
        '
        '_Label1_1
        '
        Me._Label1_1.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label1_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_1.Location = New System.Drawing.Point(12, 91)
        Me._Label1_1.Name = "_Label1_1"
        Me._Label1_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_1.Size = New System.Drawing.Size(81, 20)
        Me._Label1_1.TabIndex = 564
        Me._Label1_1.Text = "Avansni racun"
        '
        'T12
        '
        Me.T12.AcceptsReturn = True
        Me.T12.BackColor = System.Drawing.SystemColors.Window
        Me.T12.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T12.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T12.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T12.Location = New System.Drawing.Point(642, 88)
        Me.T12.MaxLength = 8
        Me.T12.Name = "T12"
        Me.T12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T12.Size = New System.Drawing.Size(161, 20)
        Me.T12.TabIndex = 11
        '
        '_Label1_0
        '
        Me._Label1_0.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_0.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label1_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_0.Location = New System.Drawing.Point(12, 65)
        Me._Label1_0.Name = "_Label1_0"
        Me._Label1_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_0.Size = New System.Drawing.Size(81, 20)
        Me._Label1_0.TabIndex = 563
        Me._Label1_0.Text = "Rabat"
        '
        'T11
        '
        Me.T11.AcceptsReturn = True
        Me.T11.BackColor = System.Drawing.SystemColors.Window
        Me.T11.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T11.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T11.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T11.Location = New System.Drawing.Point(642, 62)
        Me.T11.MaxLength = 8
        Me.T11.Name = "T11"
        Me.T11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T11.Size = New System.Drawing.Size(20, 20)
        Me.T11.TabIndex = 10
        Me.T11.Text = "0"
        '
        '_Label1_9
        '
        Me._Label1_9.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_9.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_9.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label1_9.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_9.Location = New System.Drawing.Point(499, 172)
        Me._Label1_9.Name = "_Label1_9"
        Me._Label1_9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_9.Size = New System.Drawing.Size(97, 20)
        Me._Label1_9.TabIndex = 578
        Me._Label1_9.Text = "PARAMETAR 15"
        '
        'T10
        '
        Me.T10.AcceptsReturn = True
        Me.T10.BackColor = System.Drawing.SystemColors.Window
        Me.T10.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T10.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T10.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T10.Location = New System.Drawing.Point(140, 296)
        Me.T10.MaxLength = 8
        Me.T10.Name = "T10"
        Me.T10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T10.Size = New System.Drawing.Size(84, 20)
        Me.T10.TabIndex = 9
        Me.T10.Text = "4300"
        '
        '_Label1_10
        '
        Me._Label1_10.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_10.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_10.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label1_10.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_10.Location = New System.Drawing.Point(499, 146)
        Me._Label1_10.Name = "_Label1_10"
        Me._Label1_10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_10.Size = New System.Drawing.Size(97, 20)
        Me._Label1_10.TabIndex = 577
        Me._Label1_10.Text = "PARAMETAR 14"
        '
        'T9
        '
        Me.T9.AcceptsReturn = True
        Me.T9.BackColor = System.Drawing.SystemColors.Window
        Me.T9.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T9.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T9.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T9.Location = New System.Drawing.Point(140, 270)
        Me.T9.MaxLength = 8
        Me.T9.Name = "T9"
        Me.T9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T9.Size = New System.Drawing.Size(50, 20)
        Me.T9.TabIndex = 8
        '
        '_Label1_11
        '
        Me._Label1_11.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_11.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_11.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label1_11.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_11.Location = New System.Drawing.Point(499, 120)
        Me._Label1_11.Name = "_Label1_11"
        Me._Label1_11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_11.Size = New System.Drawing.Size(113, 20)
        Me._Label1_11.TabIndex = 576
        Me._Label1_11.Text = "ITM "
        '
        '_Label1_12
        '
        Me._Label1_12.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_12.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_12.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label1_12.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_12.Location = New System.Drawing.Point(499, 91)
        Me._Label1_12.Name = "_Label1_12"
        Me._Label1_12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_12.Size = New System.Drawing.Size(127, 20)
        Me._Label1_12.TabIndex = 575
        Me._Label1_12.Text = "Duzina naziva u kasi"
        '
        'T7
        '
        Me.T7.AcceptsReturn = True
        Me.T7.BackColor = System.Drawing.SystemColors.Window
        Me.T7.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T7.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T7.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T7.Location = New System.Drawing.Point(140, 218)
        Me.T7.MaxLength = 8
        Me.T7.Name = "T7"
        Me.T7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T7.Size = New System.Drawing.Size(30, 20)
        Me.T7.TabIndex = 6
        Me.T7.Text = "0"
        '
        '_Label1_13
        '
        Me._Label1_13.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_13.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_13.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label1_13.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_13.Location = New System.Drawing.Point(499, 65)
        Me._Label1_13.Name = "_Label1_13"
        Me._Label1_13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_13.Size = New System.Drawing.Size(137, 20)
        Me._Label1_13.TabIndex = 573
        Me._Label1_13.Text = "Racun sa Kase u kupce "
        '
        'T1
        '
        Me.T1.AcceptsReturn = True
        Me.T1.BackColor = System.Drawing.SystemColors.Window
        Me.T1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T1.Location = New System.Drawing.Point(140, 62)
        Me.T1.MaxLength = 8
        Me.T1.Name = "T1"
        Me.T1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T1.Size = New System.Drawing.Size(30, 20)
        Me.T1.TabIndex = 0
        Me.T1.Text = "0"
        Me.ToolTip1.SetToolTip(Me.T1, "1-Rabat oduzmi i od ulaza i od izlaza")
        '
        '_Label1_14
        '
        Me._Label1_14.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_14.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_14.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label1_14.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_14.Location = New System.Drawing.Point(12, 299)
        Me._Label1_14.Name = "_Label1_14"
        Me._Label1_14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_14.Size = New System.Drawing.Size(92, 20)
        Me._Label1_14.TabIndex = 572
        Me._Label1_14.Text = "Konto avansa"
        '
        'T2
        '
        Me.T2.AcceptsReturn = True
        Me.T2.BackColor = System.Drawing.SystemColors.Window
        Me.T2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T2.Location = New System.Drawing.Point(140, 88)
        Me.T2.MaxLength = 8
        Me.T2.Name = "T2"
        Me.T2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T2.Size = New System.Drawing.Size(30, 20)
        Me.T2.TabIndex = 1
        Me.T2.Text = "0"
        '
        '_Label1_15
        '
        Me._Label1_15.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_15.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_15.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label1_15.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_15.Location = New System.Drawing.Point(12, 273)
        Me._Label1_15.Name = "_Label1_15"
        Me._Label1_15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_15.Size = New System.Drawing.Size(122, 20)
        Me._Label1_15.TabIndex = 571
        Me._Label1_15.Text = "Valutna klauzula"
        '
        'T3
        '
        Me.T3.AcceptsReturn = True
        Me.T3.BackColor = System.Drawing.SystemColors.Window
        Me.T3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T3.Location = New System.Drawing.Point(140, 114)
        Me.T3.MaxLength = 8
        Me.T3.Name = "T3"
        Me.T3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T3.Size = New System.Drawing.Size(30, 20)
        Me.T3.TabIndex = 2
        Me.T3.Text = "0"
        '
        'T4
        '
        Me.T4.AcceptsReturn = True
        Me.T4.BackColor = System.Drawing.SystemColors.Window
        Me.T4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T4.Location = New System.Drawing.Point(140, 140)
        Me.T4.MaxLength = 8
        Me.T4.Name = "T4"
        Me.T4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T4.Size = New System.Drawing.Size(30, 20)
        Me.T4.TabIndex = 3
        Me.T4.Text = "0"
        '
        '_Label1_16
        '
        Me._Label1_16.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_16.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_16.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label1_16.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_16.Location = New System.Drawing.Point(499, 198)
        Me._Label1_16.Name = "_Label1_16"
        Me._Label1_16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_16.Size = New System.Drawing.Size(113, 20)
        Me._Label1_16.TabIndex = 579
        Me._Label1_16.Text = "PARAMETAR 16"
        '
        'T5
        '
        Me.T5.AcceptsReturn = True
        Me.T5.BackColor = System.Drawing.SystemColors.Window
        Me.T5.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T5.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T5.Location = New System.Drawing.Point(140, 166)
        Me.T5.MaxLength = 8
        Me.T5.Name = "T5"
        Me.T5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T5.Size = New System.Drawing.Size(30, 20)
        Me.T5.TabIndex = 4
        Me.T5.Text = "0"
        '
        '_Label1_20
        '
        Me._Label1_20.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_20.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_20.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label1_20.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_20.Location = New System.Drawing.Point(499, 224)
        Me._Label1_20.Name = "_Label1_20"
        Me._Label1_20.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_20.Size = New System.Drawing.Size(97, 20)
        Me._Label1_20.TabIndex = 582
        Me._Label1_20.Text = "PARAMETAR 17"
        '
        'T8
        '
        Me.T8.AcceptsReturn = True
        Me.T8.BackColor = System.Drawing.SystemColors.Window
        Me.T8.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T8.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T8.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T8.Location = New System.Drawing.Point(140, 244)
        Me.T8.MaxLength = 8
        Me.T8.Name = "T8"
        Me.T8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T8.Size = New System.Drawing.Size(30, 20)
        Me.T8.TabIndex = 7
        Me.T8.Text = "0"
        '
        'T23
        '
        Me.T23.AcceptsReturn = True
        Me.T23.BackColor = System.Drawing.SystemColors.Window
        Me.T23.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T23.Font = New System.Drawing.Font("Times New Roman", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T23.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T23.Location = New System.Drawing.Point(105, 433)
        Me.T23.MaxLength = 255
        Me.T23.Multiline = True
        Me.T23.Name = "T23"
        Me.T23.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T23.Size = New System.Drawing.Size(700, 45)
        Me.T23.TabIndex = 22
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(21, 448)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(78, 20)
        Me.Label2.TabIndex = 589
        Me.Label2.Text = "TEKST 3"
        '
        'cmdUnesi
        '
        Me.cmdUnesi.BackColor = System.Drawing.SystemColors.Control
        Me.cmdUnesi.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmdUnesi.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdUnesi.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdUnesi.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdUnesi.Location = New System.Drawing.Point(653, 487)
        Me.cmdUnesi.Name = "cmdUnesi"
        Me.cmdUnesi.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdUnesi.Size = New System.Drawing.Size(73, 35)
        Me.cmdUnesi.TabIndex = 591
        Me.cmdUnesi.Text = "UNESI"
        Me.cmdUnesi.UseVisualStyleBackColor = False
        '
        'cmdKraj
        '
        Me.cmdKraj.BackColor = System.Drawing.SystemColors.Control
        Me.cmdKraj.BackgroundImage = Global.Brarimex.My.Resources.Resources.Bitmap5
        Me.cmdKraj.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmdKraj.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdKraj.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdKraj.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdKraj.Location = New System.Drawing.Point(734, 487)
        Me.cmdKraj.Name = "cmdKraj"
        Me.cmdKraj.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdKraj.Size = New System.Drawing.Size(73, 35)
        Me.cmdKraj.TabIndex = 590
        Me.cmdKraj.UseVisualStyleBackColor = False
        '
        'lblHELP
        '
        Me.lblHELP.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblHELP.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblHELP.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHELP.ForeColor = System.Drawing.Color.Navy
        Me.lblHELP.Location = New System.Drawing.Point(12, 487)
        Me.lblHELP.Name = "lblHELP"
        Me.lblHELP.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblHELP.Size = New System.Drawing.Size(636, 32)
        Me.lblHELP.TabIndex = 592
        Me.lblHELP.Text = "KRETANJE MISEM "
        Me.lblHELP.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(176, 62)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(219, 20)
        Me.Label1.TabIndex = 593
        Me.Label1.Text = "1 = -Duguje -Potrazuje"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(176, 88)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(219, 20)
        Me.Label3.TabIndex = 594
        Me.Label3.Text = "0 = 430x/472,  1= /-2040 /4300"
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.SystemColors.Control
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(176, 110)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(245, 26)
        Me.Label4.TabIndex = 595
        Me.Label4.Text = "1=Na Zav.tros obracuna PDV u knjigu PDV" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "2=PDV iz JCI"
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.SystemColors.Control
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(174, 143)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(329, 20)
        Me.Label5.TabIndex = 596
        Me.Label5.Text = "0=Ne analiticki   1= /2040,  430xPDV/    2=/2040, 430xBEZ PDV /"
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.SystemColors.Control
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(176, 169)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(245, 20)
        Me.Label6.TabIndex = 597
        Me.Label6.Text = "0=Mesec  1=Nedelja u godini, 2=Zadati broj"
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.SystemColors.Control
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label7.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(174, 195)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label7.Size = New System.Drawing.Size(245, 20)
        Me.Label7.TabIndex = 598
        Me.Label7.Text = "0=Ne  1=Da (Samo hrana)"
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.SystemColors.Control
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label8.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(174, 221)
        Me.Label8.Name = "Label8"
        Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label8.Size = New System.Drawing.Size(245, 20)
        Me.Label8.TabIndex = 599
        Me.Label8.Text = "0=Po nazivu  1=Po grupi"
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.SystemColors.Control
        Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label9.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Location = New System.Drawing.Point(174, 247)
        Me.Label9.Name = "Label9"
        Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label9.Size = New System.Drawing.Size(245, 20)
        Me.Label9.TabIndex = 600
        Me.Label9.Text = "0=Da,  1=Ne"
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.SystemColors.Control
        Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label10.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(196, 270)
        Me.Label10.Name = "Label10"
        Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label10.Size = New System.Drawing.Size(245, 20)
        Me.Label10.TabIndex = 601
        Me.Label10.Text = "Uneti sifru valute 978 = euro"
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.SystemColors.Control
        Me.Label11.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label11.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.Location = New System.Drawing.Point(668, 62)
        Me.Label11.Name = "Label11"
        Me.Label11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label11.Size = New System.Drawing.Size(86, 20)
        Me.Label11.TabIndex = 602
        Me.Label11.Text = "0=Ne  1=Da"
        '
        'frmMatParametri
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(815, 542)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lblHELP)
        Me.Controls.Add(Me.cmdUnesi)
        Me.Controls.Add(Me.cmdKraj)
        Me.Controls.Add(Me.T23)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.T22)
        Me.Controls.Add(Me.T21)
        Me.Controls.Add(Me.T6)
        Me.Controls.Add(Me.T20)
        Me.Controls.Add(Me.T19)
        Me.Controls.Add(Me._Label1_7)
        Me.Controls.Add(Me.T18)
        Me.Controls.Add(Me._Label1_6)
        Me.Controls.Add(Me._Label1_19)
        Me.Controls.Add(Me.T17)
        Me.Controls.Add(Me._Label1_22)
        Me.Controls.Add(Me._Label1_5)
        Me.Controls.Add(Me._Label1_21)
        Me.Controls.Add(Me._Label1_18)
        Me.Controls.Add(Me.T16)
        Me.Controls.Add(Me._Label1_17)
        Me.Controls.Add(Me._Label1_4)
        Me.Controls.Add(Me.T15)
        Me.Controls.Add(Me._Label1_3)
        Me.Controls.Add(Me.T14)
        Me.Controls.Add(Me._Label1_2)
        Me.Controls.Add(Me.T13)
        Me.Controls.Add(Me._Label1_1)
        Me.Controls.Add(Me.T12)
        Me.Controls.Add(Me._Label1_0)
        Me.Controls.Add(Me.T11)
        Me.Controls.Add(Me._Label1_9)
        Me.Controls.Add(Me.T10)
        Me.Controls.Add(Me._Label1_10)
        Me.Controls.Add(Me.T9)
        Me.Controls.Add(Me._Label1_11)
        Me.Controls.Add(Me._Label1_12)
        Me.Controls.Add(Me.T7)
        Me.Controls.Add(Me._Label1_13)
        Me.Controls.Add(Me.T1)
        Me.Controls.Add(Me._Label1_14)
        Me.Controls.Add(Me.T2)
        Me.Controls.Add(Me._Label1_15)
        Me.Controls.Add(Me.T3)
        Me.Controls.Add(Me.T4)
        Me.Controls.Add(Me._Label1_16)
        Me.Controls.Add(Me.T5)
        Me.Controls.Add(Me._Label1_20)
        Me.Controls.Add(Me.T8)
        Me.Controls.Add(Me.txtFirma)
        Me.Controls.Add(Me.txtSifra)
        Me.Controls.Add(Me._lbl_0)
        Me.MaximizeBox = False
        Me.Name = "frmMatParametri"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Parametri"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents T22 As System.Windows.Forms.TextBox
    Public WithEvents T21 As System.Windows.Forms.TextBox
    Public WithEvents T6 As System.Windows.Forms.TextBox
    Public WithEvents T20 As System.Windows.Forms.TextBox
    Public WithEvents T19 As System.Windows.Forms.TextBox
    Public WithEvents _Label1_7 As System.Windows.Forms.Label
    Public WithEvents T18 As System.Windows.Forms.TextBox
    Public WithEvents _Label1_6 As System.Windows.Forms.Label
    Public WithEvents _Label1_19 As System.Windows.Forms.Label
    Public WithEvents T17 As System.Windows.Forms.TextBox
    Public WithEvents _Label1_22 As System.Windows.Forms.Label
    Public WithEvents _Label1_5 As System.Windows.Forms.Label
    Public WithEvents _Label1_21 As System.Windows.Forms.Label
    Public WithEvents _Label1_18 As System.Windows.Forms.Label
    Public WithEvents T16 As System.Windows.Forms.TextBox
    Public WithEvents _Label1_17 As System.Windows.Forms.Label
    Public WithEvents _Label1_4 As System.Windows.Forms.Label
    Public WithEvents T15 As System.Windows.Forms.TextBox
    Public WithEvents _Label1_3 As System.Windows.Forms.Label
    Public WithEvents T14 As System.Windows.Forms.TextBox
    Public WithEvents _Label1_2 As System.Windows.Forms.Label
    Public WithEvents T13 As System.Windows.Forms.TextBox
    Public WithEvents _Label1_1 As System.Windows.Forms.Label
    Public WithEvents T12 As System.Windows.Forms.TextBox
    Public WithEvents _Label1_0 As System.Windows.Forms.Label
    Public WithEvents T11 As System.Windows.Forms.TextBox
    Public WithEvents _Label1_9 As System.Windows.Forms.Label
    Public WithEvents T10 As System.Windows.Forms.TextBox
    Public WithEvents _Label1_10 As System.Windows.Forms.Label
    Public WithEvents T9 As System.Windows.Forms.TextBox
    Public WithEvents _Label1_11 As System.Windows.Forms.Label
    Public WithEvents _Label1_12 As System.Windows.Forms.Label
    Public WithEvents T7 As System.Windows.Forms.TextBox
    Public WithEvents _Label1_13 As System.Windows.Forms.Label
    Public WithEvents T1 As System.Windows.Forms.TextBox
    Public WithEvents _Label1_14 As System.Windows.Forms.Label
    Public WithEvents T2 As System.Windows.Forms.TextBox
    Public WithEvents _Label1_15 As System.Windows.Forms.Label
    Public WithEvents T3 As System.Windows.Forms.TextBox
    Public WithEvents T4 As System.Windows.Forms.TextBox
    Public WithEvents _Label1_16 As System.Windows.Forms.Label
    Public WithEvents T5 As System.Windows.Forms.TextBox
    Public WithEvents _Label1_20 As System.Windows.Forms.Label
    Public WithEvents T8 As System.Windows.Forms.TextBox
    Public WithEvents T23 As System.Windows.Forms.TextBox
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents cmdUnesi As System.Windows.Forms.Button
    Public WithEvents cmdKraj As System.Windows.Forms.Button
    Public WithEvents lblHELP As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents Label5 As System.Windows.Forms.Label
    Public WithEvents Label6 As System.Windows.Forms.Label
    Public WithEvents Label7 As System.Windows.Forms.Label
    Public WithEvents Label8 As System.Windows.Forms.Label
    Public WithEvents Label9 As System.Windows.Forms.Label
    Public WithEvents Label10 As System.Windows.Forms.Label
    Public WithEvents Label11 As System.Windows.Forms.Label
#End Region
End Class
