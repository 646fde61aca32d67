<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRobKirFak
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
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.lbKontoA = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.Zaglavlje = New System.Windows.Forms.Label
        Me.T20 = New System.Windows.Forms.TextBox
        Me.T21 = New System.Windows.Forms.TextBox
        Me.T22 = New System.Windows.Forms.TextBox
        Me.T23 = New System.Windows.Forms.TextBox
        Me.T19 = New System.Windows.Forms.TextBox
        Me.T24 = New System.Windows.Forms.TextBox
        Me.T25 = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.lb12 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.lb3 = New System.Windows.Forms.Label
        Me._lbl_6 = New System.Windows.Forms.Label
        Me.T10 = New System.Windows.Forms.TextBox
        Me.lb5 = New System.Windows.Forms.Label
        Me.T16 = New System.Windows.Forms.TextBox
        Me.T17 = New System.Windows.Forms.TextBox
        Me.T18 = New System.Windows.Forms.TextBox
        Me.T11 = New System.Windows.Forms.TextBox
        Me.T12 = New System.Windows.Forms.TextBox
        Me.T13 = New System.Windows.Forms.TextBox
        Me.T14 = New System.Windows.Forms.TextBox
        Me.T15 = New System.Windows.Forms.TextBox
        Me._lbl_12 = New System.Windows.Forms.Label
        Me.lb14 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.T8 = New System.Windows.Forms.TextBox
        Me._lbl_15 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me._lbl_18 = New System.Windows.Forms.Label
        Me._lbl_16 = New System.Windows.Forms.Label
        Me._lbl_17 = New System.Windows.Forms.Label
        Me.T7 = New System.Windows.Forms.TextBox
        Me._lbl_22 = New System.Windows.Forms.Label
        Me.T9 = New System.Windows.Forms.TextBox
        Me._lbl_11 = New System.Windows.Forms.Label
        Me._lbl_10 = New System.Windows.Forms.Label
        Me.lb1 = New System.Windows.Forms.Label
        Me._lbl_4 = New System.Windows.Forms.Label
        Me.Line1 = New System.Windows.Forms.Label
        Me.T3 = New System.Windows.Forms.TextBox
        Me.T4 = New System.Windows.Forms.TextBox
        Me.T5 = New System.Windows.Forms.TextBox
        Me.T6 = New System.Windows.Forms.TextBox
        Me.T2 = New System.Windows.Forms.TextBox
        Me.T1 = New System.Windows.Forms.TextBox
        Me._lbl_2 = New System.Windows.Forms.Label
        Me._lbl_3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.lb4 = New System.Windows.Forms.Label
        Me.lb2 = New System.Windows.Forms.Label
        Me.T0 = New System.Windows.Forms.TextBox
        Me._lbl_5 = New System.Windows.Forms.Label
        Me.lb0 = New System.Windows.Forms.Label
        Me._lbl_0 = New System.Windows.Forms.Label
        Me.T26 = New System.Windows.Forms.TextBox
        Me.T27 = New System.Windows.Forms.TextBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label31 = New System.Windows.Forms.Label
        Me.cmdKraj = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.lblHELP = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.BackColor = System.Drawing.Color.Transparent
        Me.Label28.Font = New System.Drawing.Font("Arial", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.Fuchsia
        Me.Label28.Location = New System.Drawing.Point(38, 335)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(25, 10)
        Me.Label28.TabIndex = 636
        Me.Label28.Text = "F2 F8"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.BackColor = System.Drawing.Color.Transparent
        Me.Label29.Font = New System.Drawing.Font("Arial", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.Fuchsia
        Me.Label29.Location = New System.Drawing.Point(156, 174)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(25, 10)
        Me.Label29.TabIndex = 634
        Me.Label29.Text = "F2 F8"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.Font = New System.Drawing.Font("Arial", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.Fuchsia
        Me.Label22.Location = New System.Drawing.Point(122, 53)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(14, 10)
        Me.Label22.TabIndex = 632
        Me.Label22.Text = "F2"
        '
        'lbKontoA
        '
        Me.lbKontoA.AutoSize = True
        Me.lbKontoA.BackColor = System.Drawing.Color.Transparent
        Me.lbKontoA.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbKontoA.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbKontoA.Location = New System.Drawing.Point(454, 138)
        Me.lbKontoA.Name = "lbKontoA"
        Me.lbKontoA.Size = New System.Drawing.Size(64, 18)
        Me.lbKontoA.TabIndex = 631
        Me.lbKontoA.Text = "                  "
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.Blue
        Me.Label13.Location = New System.Drawing.Point(1, 288)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(810, 1)
        Me.Label13.TabIndex = 630
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Blue
        Me.Label8.Location = New System.Drawing.Point(1, 167)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(810, 1)
        Me.Label8.TabIndex = 629
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Blue
        Me.Label4.Location = New System.Drawing.Point(1, 122)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(810, 1)
        Me.Label4.TabIndex = 628
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.ForeColor = System.Drawing.Color.Red
        Me.Label25.Location = New System.Drawing.Point(4, 168)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(88, 13)
        Me.Label25.TabIndex = 627
        Me.Label25.Text = "Izvorni dokument"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.ForeColor = System.Drawing.Color.Red
        Me.Label24.Location = New System.Drawing.Point(0, 289)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(41, 13)
        Me.Label24.TabIndex = 626
        Me.Label24.Text = "Stavke"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.ForeColor = System.Drawing.Color.Red
        Me.Label23.Location = New System.Drawing.Point(0, 122)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(74, 13)
        Me.Label23.TabIndex = 625
        Me.Label23.Text = "Knjigovodstvo"
        '
        'Zaglavlje
        '
        Me.Zaglavlje.AutoSize = True
        Me.Zaglavlje.ForeColor = System.Drawing.Color.Red
        Me.Zaglavlje.Location = New System.Drawing.Point(-1, 49)
        Me.Zaglavlje.Name = "Zaglavlje"
        Me.Zaglavlje.Size = New System.Drawing.Size(56, 13)
        Me.Zaglavlje.TabIndex = 624
        Me.Zaglavlje.Text = "Dokument"
        '
        'T20
        '
        Me.T20.AcceptsReturn = True
        Me.T20.BackColor = System.Drawing.SystemColors.Window
        Me.T20.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T20.Enabled = False
        Me.T20.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T20.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T20.Location = New System.Drawing.Point(64, 345)
        Me.T20.MaxLength = 20
        Me.T20.Name = "T20"
        Me.T20.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T20.Size = New System.Drawing.Size(121, 20)
        Me.T20.TabIndex = 20
        Me.T20.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'T21
        '
        Me.T21.AcceptsReturn = True
        Me.T21.BackColor = System.Drawing.SystemColors.Window
        Me.T21.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T21.Enabled = False
        Me.T21.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T21.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T21.Location = New System.Drawing.Point(187, 345)
        Me.T21.MaxLength = 0
        Me.T21.Name = "T21"
        Me.T21.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T21.Size = New System.Drawing.Size(121, 20)
        Me.T21.TabIndex = 21
        Me.T21.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'T22
        '
        Me.T22.AcceptsReturn = True
        Me.T22.BackColor = System.Drawing.SystemColors.Window
        Me.T22.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T22.Enabled = False
        Me.T22.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T22.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T22.Location = New System.Drawing.Point(310, 345)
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
        Me.T23.Location = New System.Drawing.Point(433, 345)
        Me.T23.MaxLength = 0
        Me.T23.Name = "T23"
        Me.T23.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T23.Size = New System.Drawing.Size(121, 20)
        Me.T23.TabIndex = 23
        Me.T23.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'T19
        '
        Me.T19.AcceptsReturn = True
        Me.T19.BackColor = System.Drawing.SystemColors.Window
        Me.T19.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T19.Enabled = False
        Me.T19.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T19.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T19.Location = New System.Drawing.Point(5, 345)
        Me.T19.MaxLength = 10
        Me.T19.Name = "T19"
        Me.T19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T19.Size = New System.Drawing.Size(56, 20)
        Me.T19.TabIndex = 19
        '
        'T24
        '
        Me.T24.AcceptsReturn = True
        Me.T24.BackColor = System.Drawing.SystemColors.Window
        Me.T24.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T24.Enabled = False
        Me.T24.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T24.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T24.Location = New System.Drawing.Point(557, 345)
        Me.T24.MaxLength = 0
        Me.T24.Name = "T24"
        Me.T24.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T24.Size = New System.Drawing.Size(121, 20)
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
        Me.T25.Location = New System.Drawing.Point(681, 345)
        Me.T25.MaxLength = 0
        Me.T25.Name = "T25"
        Me.T25.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T25.Size = New System.Drawing.Size(33, 20)
        Me.T25.TabIndex = 25
        Me.T25.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label9.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Location = New System.Drawing.Point(90, 322)
        Me.Label9.Name = "Label9"
        Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label9.Size = New System.Drawing.Size(68, 17)
        Me.Label9.TabIndex = 620
        Me.Label9.Text = "OSNOVICA"
        '
        'lb12
        '
        Me.lb12.BackColor = System.Drawing.Color.Transparent
        Me.lb12.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lb12.Cursor = System.Windows.Forms.Cursors.Default
        Me.lb12.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lb12.Location = New System.Drawing.Point(575, 367)
        Me.lb12.Name = "lb12"
        Me.lb12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lb12.Size = New System.Drawing.Size(175, 20)
        Me.lb12.TabIndex = 621
        Me.lb12.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label10.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(233, 322)
        Me.Label10.Name = "Label10"
        Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label10.Size = New System.Drawing.Size(57, 17)
        Me.Label10.TabIndex = 619
        Me.Label10.Text = "PDV"
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label11.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.Location = New System.Drawing.Point(345, 322)
        Me.Label11.Name = "Label11"
        Me.Label11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label11.Size = New System.Drawing.Size(73, 17)
        Me.Label11.TabIndex = 618
        Me.Label11.Text = "OSNOVICA"
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label12.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label12.Location = New System.Drawing.Point(478, 322)
        Me.Label12.Name = "Label12"
        Me.Label12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label12.Size = New System.Drawing.Size(33, 17)
        Me.Label12.TabIndex = 617
        Me.Label12.Text = "PDV"
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label16.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label16.Location = New System.Drawing.Point(515, 369)
        Me.Label16.Name = "Label16"
        Me.Label16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label16.Size = New System.Drawing.Size(54, 17)
        Me.Label16.TabIndex = 614
        Me.Label16.Text = "RAZLIKA"
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label18.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label18.Location = New System.Drawing.Point(681, 324)
        Me.Label18.Name = "Label18"
        Me.Label18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label18.Size = New System.Drawing.Size(33, 17)
        Me.Label18.TabIndex = 612
        Me.Label18.Text = "REZ3"
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label17.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label17.Location = New System.Drawing.Point(566, 324)
        Me.Label17.Name = "Label17"
        Me.Label17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label17.Size = New System.Drawing.Size(111, 17)
        Me.Label17.TabIndex = 613
        Me.Label17.Text = "OSLOBODJEN PDV"
        '
        'lb3
        '
        Me.lb3.BackColor = System.Drawing.Color.Transparent
        Me.lb3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lb3.Cursor = System.Windows.Forms.Cursors.Default
        Me.lb3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lb3.Location = New System.Drawing.Point(5, 368)
        Me.lb3.Name = "lb3"
        Me.lb3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lb3.Size = New System.Drawing.Size(369, 19)
        Me.lb3.TabIndex = 606
        '
        '_lbl_6
        '
        Me._lbl_6.BackColor = System.Drawing.Color.Transparent
        Me._lbl_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._lbl_6.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lbl_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lbl_6.Location = New System.Drawing.Point(14, 322)
        Me._lbl_6.Name = "_lbl_6"
        Me._lbl_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lbl_6.Size = New System.Drawing.Size(47, 17)
        Me._lbl_6.TabIndex = 605
        Me._lbl_6.Text = "KONTO"
        '
        'T10
        '
        Me.T10.AcceptsReturn = True
        Me.T10.BackColor = System.Drawing.SystemColors.Window
        Me.T10.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T10.Enabled = False
        Me.T10.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T10.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T10.Location = New System.Drawing.Point(114, 184)
        Me.T10.MaxLength = 0
        Me.T10.Name = "T10"
        Me.T10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T10.Size = New System.Drawing.Size(65, 20)
        Me.T10.TabIndex = 10
        Me.T10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lb5
        '
        Me.lb5.BackColor = System.Drawing.Color.Transparent
        Me.lb5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lb5.Cursor = System.Windows.Forms.Cursors.Default
        Me.lb5.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lb5.Location = New System.Drawing.Point(186, 184)
        Me.lb5.Name = "lb5"
        Me.lb5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lb5.Size = New System.Drawing.Size(353, 19)
        Me.lb5.TabIndex = 600
        '
        'T16
        '
        Me.T16.AcceptsReturn = True
        Me.T16.BackColor = System.Drawing.SystemColors.Window
        Me.T16.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T16.Enabled = False
        Me.T16.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T16.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T16.Location = New System.Drawing.Point(114, 236)
        Me.T16.MaxLength = 100
        Me.T16.Name = "T16"
        Me.T16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T16.Size = New System.Drawing.Size(217, 20)
        Me.T16.TabIndex = 16
        Me.T16.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'T17
        '
        Me.T17.AcceptsReturn = True
        Me.T17.BackColor = System.Drawing.SystemColors.Window
        Me.T17.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T17.Enabled = False
        Me.T17.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T17.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T17.Location = New System.Drawing.Point(450, 236)
        Me.T17.MaxLength = 20
        Me.T17.Name = "T17"
        Me.T17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T17.Size = New System.Drawing.Size(208, 20)
        Me.T17.TabIndex = 17
        Me.T17.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'T18
        '
        Me.T18.AcceptsReturn = True
        Me.T18.BackColor = System.Drawing.SystemColors.Window
        Me.T18.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T18.Enabled = False
        Me.T18.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T18.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T18.Location = New System.Drawing.Point(114, 262)
        Me.T18.MaxLength = 0
        Me.T18.Name = "T18"
        Me.T18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T18.Size = New System.Drawing.Size(25, 20)
        Me.T18.TabIndex = 18
        Me.T18.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'T11
        '
        Me.T11.AcceptsReturn = True
        Me.T11.BackColor = System.Drawing.SystemColors.Window
        Me.T11.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T11.Enabled = False
        Me.T11.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T11.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T11.Location = New System.Drawing.Point(114, 210)
        Me.T11.MaxLength = 50
        Me.T11.Name = "T11"
        Me.T11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T11.Size = New System.Drawing.Size(193, 20)
        Me.T11.TabIndex = 11
        Me.T11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'T12
        '
        Me.T12.AcceptsReturn = True
        Me.T12.BackColor = System.Drawing.SystemColors.Window
        Me.T12.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T12.Enabled = False
        Me.T12.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T12.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T12.Location = New System.Drawing.Point(370, 210)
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
        Me.T13.Location = New System.Drawing.Point(410, 210)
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
        Me.T14.Location = New System.Drawing.Point(450, 210)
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
        Me.T15.Location = New System.Drawing.Point(584, 211)
        Me.T15.MaxLength = 0
        Me.T15.Name = "T15"
        Me.T15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T15.Size = New System.Drawing.Size(179, 20)
        Me.T15.TabIndex = 15
        Me.T15.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '_lbl_12
        '
        Me._lbl_12.BackColor = System.Drawing.Color.Transparent
        Me._lbl_12.Cursor = System.Windows.Forms.Cursors.Default
        Me._lbl_12.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lbl_12.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lbl_12.Location = New System.Drawing.Point(14, 187)
        Me._lbl_12.Name = "_lbl_12"
        Me._lbl_12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lbl_12.Size = New System.Drawing.Size(73, 17)
        Me._lbl_12.TabIndex = 601
        Me._lbl_12.Text = "KUPAC"
        '
        'lb14
        '
        Me.lb14.BackColor = System.Drawing.Color.Transparent
        Me.lb14.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lb14.Cursor = System.Windows.Forms.Cursors.Default
        Me.lb14.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lb14.Location = New System.Drawing.Point(546, 184)
        Me.lb14.Name = "lb14"
        Me.lb14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lb14.Size = New System.Drawing.Size(217, 19)
        Me.lb14.TabIndex = 599
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label7.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(374, 239)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label7.Size = New System.Drawing.Size(74, 17)
        Me.Label7.TabIndex = 603
        Me.Label7.Text = "REZERVA 2"
        '
        'T8
        '
        Me.T8.AcceptsReturn = True
        Me.T8.BackColor = System.Drawing.SystemColors.Window
        Me.T8.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T8.Enabled = False
        Me.T8.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T8.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T8.Location = New System.Drawing.Point(601, 136)
        Me.T8.MaxLength = 0
        Me.T8.Name = "T8"
        Me.T8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T8.Size = New System.Drawing.Size(32, 20)
        Me.T8.TabIndex = 8
        Me.T8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '_lbl_15
        '
        Me._lbl_15.BackColor = System.Drawing.Color.Transparent
        Me._lbl_15.Cursor = System.Windows.Forms.Cursors.Default
        Me._lbl_15.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lbl_15.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lbl_15.Location = New System.Drawing.Point(14, 213)
        Me._lbl_15.Name = "_lbl_15"
        Me._lbl_15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lbl_15.Size = New System.Drawing.Size(107, 17)
        Me._lbl_15.TabIndex = 598
        Me._lbl_15.Text = "IZNOS ZA UPLATU"
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(438, 214)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(9, 20)
        Me.Label5.TabIndex = 597
        Me.Label5.Text = "/"
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(398, 214)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(9, 20)
        Me.Label6.TabIndex = 596
        Me.Label6.Text = "/"
        '
        '_lbl_18
        '
        Me._lbl_18.BackColor = System.Drawing.Color.Transparent
        Me._lbl_18.Cursor = System.Windows.Forms.Cursors.Default
        Me._lbl_18.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lbl_18.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lbl_18.Location = New System.Drawing.Point(14, 239)
        Me._lbl_18.Name = "_lbl_18"
        Me._lbl_18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lbl_18.Size = New System.Drawing.Size(97, 15)
        Me._lbl_18.TabIndex = 593
        Me._lbl_18.Text = "REZERVA 1"
        '
        '_lbl_16
        '
        Me._lbl_16.BackColor = System.Drawing.Color.Transparent
        Me._lbl_16.Cursor = System.Windows.Forms.Cursors.Default
        Me._lbl_16.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lbl_16.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lbl_16.Location = New System.Drawing.Point(318, 213)
        Me._lbl_16.Name = "_lbl_16"
        Me._lbl_16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lbl_16.Size = New System.Drawing.Size(50, 15)
        Me._lbl_16.TabIndex = 595
        Me._lbl_16.Text = "VALUTA"
        '
        '_lbl_17
        '
        Me._lbl_17.BackColor = System.Drawing.Color.Transparent
        Me._lbl_17.Cursor = System.Windows.Forms.Cursors.Default
        Me._lbl_17.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lbl_17.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lbl_17.Location = New System.Drawing.Point(489, 213)
        Me._lbl_17.Name = "_lbl_17"
        Me._lbl_17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lbl_17.Size = New System.Drawing.Size(89, 15)
        Me._lbl_17.TabIndex = 594
        Me._lbl_17.Text = "IZNOS RABATA"
        '
        'T7
        '
        Me.T7.AcceptsReturn = True
        Me.T7.BackColor = System.Drawing.SystemColors.Window
        Me.T7.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T7.Enabled = False
        Me.T7.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T7.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T7.Location = New System.Drawing.Point(79, 138)
        Me.T7.MaxLength = 0
        Me.T7.Name = "T7"
        Me.T7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T7.Size = New System.Drawing.Size(32, 20)
        Me.T7.TabIndex = 7
        Me.T7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '_lbl_22
        '
        Me._lbl_22.BackColor = System.Drawing.Color.Transparent
        Me._lbl_22.Cursor = System.Windows.Forms.Cursors.Default
        Me._lbl_22.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lbl_22.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lbl_22.Location = New System.Drawing.Point(14, 265)
        Me._lbl_22.Name = "_lbl_22"
        Me._lbl_22.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lbl_22.Size = New System.Drawing.Size(41, 15)
        Me._lbl_22.TabIndex = 591
        Me._lbl_22.Text = "IndPor"
        '
        'T9
        '
        Me.T9.AcceptsReturn = True
        Me.T9.BackColor = System.Drawing.SystemColors.Window
        Me.T9.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T9.Enabled = False
        Me.T9.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T9.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T9.Location = New System.Drawing.Point(719, 136)
        Me.T9.MaxLength = 0
        Me.T9.Name = "T9"
        Me.T9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T9.Size = New System.Drawing.Size(56, 20)
        Me.T9.TabIndex = 9
        Me.T9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '_lbl_11
        '
        Me._lbl_11.BackColor = System.Drawing.Color.Transparent
        Me._lbl_11.Cursor = System.Windows.Forms.Cursors.Default
        Me._lbl_11.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lbl_11.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lbl_11.Location = New System.Drawing.Point(672, 139)
        Me._lbl_11.Name = "_lbl_11"
        Me._lbl_11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lbl_11.Size = New System.Drawing.Size(41, 17)
        Me._lbl_11.TabIndex = 587
        Me._lbl_11.Text = "NALOG"
        '
        '_lbl_10
        '
        Me._lbl_10.BackColor = System.Drawing.Color.Transparent
        Me._lbl_10.Cursor = System.Windows.Forms.Cursors.Default
        Me._lbl_10.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lbl_10.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lbl_10.Location = New System.Drawing.Point(570, 139)
        Me._lbl_10.Name = "_lbl_10"
        Me._lbl_10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lbl_10.Size = New System.Drawing.Size(25, 17)
        Me._lbl_10.TabIndex = 588
        Me._lbl_10.Text = "VD"
        '
        'lb1
        '
        Me.lb1.BackColor = System.Drawing.Color.Transparent
        Me.lb1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lb1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lb1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lb1.Location = New System.Drawing.Point(119, 138)
        Me.lb1.Name = "lb1"
        Me.lb1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lb1.Size = New System.Drawing.Size(312, 19)
        Me.lb1.TabIndex = 589
        '
        '_lbl_4
        '
        Me._lbl_4.BackColor = System.Drawing.Color.Transparent
        Me._lbl_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._lbl_4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lbl_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lbl_4.Location = New System.Drawing.Point(17, 140)
        Me._lbl_4.Name = "_lbl_4"
        Me._lbl_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lbl_4.Size = New System.Drawing.Size(25, 17)
        Me._lbl_4.TabIndex = 590
        Me._lbl_4.Text = "VP"
        '
        'Line1
        '
        Me.Line1.BackColor = System.Drawing.Color.Blue
        Me.Line1.Location = New System.Drawing.Point(0, 47)
        Me.Line1.Name = "Line1"
        Me.Line1.Size = New System.Drawing.Size(810, 1)
        Me.Line1.TabIndex = 586
        '
        'T3
        '
        Me.T3.AcceptsReturn = True
        Me.T3.BackColor = System.Drawing.SystemColors.Window
        Me.T3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T3.Enabled = False
        Me.T3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T3.Location = New System.Drawing.Point(490, 93)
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
        Me.T4.Location = New System.Drawing.Point(670, 93)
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
        Me.T5.Location = New System.Drawing.Point(710, 93)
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
        Me.T6.Location = New System.Drawing.Point(749, 93)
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
        Me.T2.Location = New System.Drawing.Point(214, 94)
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
        Me.T1.Location = New System.Drawing.Point(78, 63)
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
        Me._lbl_2.Location = New System.Drawing.Point(132, 98)
        Me._lbl_2.Name = "_lbl_2"
        Me._lbl_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lbl_2.Size = New System.Drawing.Size(76, 15)
        Me._lbl_2.TabIndex = 585
        Me._lbl_2.Text = "REDNI BROJ"
        '
        '_lbl_3
        '
        Me._lbl_3.BackColor = System.Drawing.Color.Transparent
        Me._lbl_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._lbl_3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lbl_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lbl_3.Location = New System.Drawing.Point(615, 96)
        Me._lbl_3.Name = "_lbl_3"
        Me._lbl_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lbl_3.Size = New System.Drawing.Size(49, 15)
        Me._lbl_3.TabIndex = 584
        Me._lbl_3.Text = "DATUM"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(737, 95)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(9, 20)
        Me.Label2.TabIndex = 576
        Me.Label2.Text = "/"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(697, 95)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(9, 20)
        Me.Label3.TabIndex = 63
        Me.Label3.Text = "/"
        '
        'lb4
        '
        Me.lb4.BackColor = System.Drawing.Color.Transparent
        Me.lb4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lb4.Cursor = System.Windows.Forms.Cursors.Default
        Me.lb4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lb4.Location = New System.Drawing.Point(534, 63)
        Me.lb4.Name = "lb4"
        Me.lb4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lb4.Size = New System.Drawing.Size(217, 19)
        Me.lb4.TabIndex = 581
        '
        'lb2
        '
        Me.lb2.BackColor = System.Drawing.Color.Transparent
        Me.lb2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lb2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lb2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lb2.Location = New System.Drawing.Point(142, 63)
        Me.lb2.Name = "lb2"
        Me.lb2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lb2.Size = New System.Drawing.Size(369, 19)
        Me.lb2.TabIndex = 580
        '
        'T0
        '
        Me.T0.AcceptsReturn = True
        Me.T0.BackColor = System.Drawing.Color.White
        Me.T0.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T0.Enabled = False
        Me.T0.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T0.Location = New System.Drawing.Point(214, 12)
        Me.T0.MaxLength = 0
        Me.T0.Name = "T0"
        Me.T0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T0.Size = New System.Drawing.Size(73, 20)
        Me.T0.TabIndex = 0
        Me.T0.TabStop = False
        Me.T0.Text = " "
        Me.T0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '_lbl_5
        '
        Me._lbl_5.BackColor = System.Drawing.Color.Transparent
        Me._lbl_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._lbl_5.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lbl_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lbl_5.Location = New System.Drawing.Point(17, 66)
        Me._lbl_5.Name = "_lbl_5"
        Me._lbl_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lbl_5.Size = New System.Drawing.Size(57, 17)
        Me._lbl_5.TabIndex = 579
        Me._lbl_5.Text = "OBJEKAT"
        '
        'lb0
        '
        Me.lb0.BackColor = System.Drawing.Color.Transparent
        Me.lb0.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lb0.Cursor = System.Windows.Forms.Cursors.Default
        Me.lb0.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lb0.Location = New System.Drawing.Point(294, 12)
        Me.lb0.Name = "lb0"
        Me.lb0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lb0.Size = New System.Drawing.Size(369, 19)
        Me.lb0.TabIndex = 577
        Me.lb0.Text = " "
        '
        '_lbl_0
        '
        Me._lbl_0.BackColor = System.Drawing.Color.Transparent
        Me._lbl_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._lbl_0.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lbl_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lbl_0.Location = New System.Drawing.Point(159, 15)
        Me._lbl_0.Name = "_lbl_0"
        Me._lbl_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lbl_0.Size = New System.Drawing.Size(49, 19)
        Me._lbl_0.TabIndex = 578
        Me._lbl_0.Text = "FIRMA"
        '
        'T26
        '
        Me.T26.AcceptsReturn = True
        Me.T26.BackColor = System.Drawing.SystemColors.Window
        Me.T26.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T26.Enabled = False
        Me.T26.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T26.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T26.Location = New System.Drawing.Point(722, 345)
        Me.T26.MaxLength = 0
        Me.T26.Name = "T26"
        Me.T26.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T26.Size = New System.Drawing.Size(33, 20)
        Me.T26.TabIndex = 26
        Me.T26.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'T27
        '
        Me.T27.AcceptsReturn = True
        Me.T27.BackColor = System.Drawing.SystemColors.Window
        Me.T27.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T27.Enabled = False
        Me.T27.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T27.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T27.Location = New System.Drawing.Point(764, 345)
        Me.T27.MaxLength = 0
        Me.T27.Name = "T27"
        Me.T27.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T27.Size = New System.Drawing.Size(33, 20)
        Me.T27.TabIndex = 27
        Me.T27.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label19.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label19.Location = New System.Drawing.Point(723, 324)
        Me.Label19.Name = "Label19"
        Me.Label19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label19.Size = New System.Drawing.Size(39, 17)
        Me.Label19.TabIndex = 640
        Me.Label19.Text = "REZ4"
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label20.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label20.Location = New System.Drawing.Point(761, 324)
        Me.Label20.Name = "Label20"
        Me.Label20.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label20.Size = New System.Drawing.Size(49, 17)
        Me.Label20.TabIndex = 641
        Me.Label20.Text = "Ava =1"
        '
        'Label26
        '
        Me.Label26.BackColor = System.Drawing.Color.Transparent
        Me.Label26.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label26.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label26.Location = New System.Drawing.Point(139, 305)
        Me.Label26.Name = "Label26"
        Me.Label26.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label26.Size = New System.Drawing.Size(146, 17)
        Me.Label26.TabIndex = 642
        Me.Label26.Text = "OPSTA STOPA"
        '
        'Label31
        '
        Me.Label31.BackColor = System.Drawing.Color.Transparent
        Me.Label31.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label31.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label31.Location = New System.Drawing.Point(385, 305)
        Me.Label31.Name = "Label31"
        Me.Label31.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label31.Size = New System.Drawing.Size(111, 17)
        Me.Label31.TabIndex = 643
        Me.Label31.Text = "POSEBNA STOPA"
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
        Me.cmdKraj.Location = New System.Drawing.Point(722, 390)
        Me.cmdKraj.Name = "cmdKraj"
        Me.cmdKraj.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdKraj.Size = New System.Drawing.Size(75, 36)
        Me.cmdKraj.TabIndex = 645
        Me.cmdKraj.TabStop = False
        Me.cmdKraj.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(388, 96)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(87, 15)
        Me.Label1.TabIndex = 646
        Me.Label1.Text = "BROJ RACUNA"
        '
        'lblHELP
        '
        Me.lblHELP.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblHELP.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblHELP.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHELP.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblHELP.Location = New System.Drawing.Point(4, 395)
        Me.lblHELP.Name = "lblHELP"
        Me.lblHELP.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblHELP.Size = New System.Drawing.Size(712, 25)
        Me.lblHELP.TabIndex = 664
        Me.lblHELP.Text = "ENTER=napred  ESC=nazad  F2=nalazenje  F6=mod 'brisanje i ispravka'  F11=brisanje" & _
            " stavki  F8=Nov  F12=kraj rada  "
        Me.lblHELP.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frmRobKirFak
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(809, 436)
        Me.Controls.Add(Me.lblHELP)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cmdKraj)
        Me.Controls.Add(Me.Label31)
        Me.Controls.Add(Me.Label26)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.T27)
        Me.Controls.Add(Me.T26)
        Me.Controls.Add(Me.Label28)
        Me.Controls.Add(Me.Label29)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.lbKontoA)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.Zaglavlje)
        Me.Controls.Add(Me.T20)
        Me.Controls.Add(Me.T21)
        Me.Controls.Add(Me.T22)
        Me.Controls.Add(Me.T23)
        Me.Controls.Add(Me.T19)
        Me.Controls.Add(Me.T24)
        Me.Controls.Add(Me.T25)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.lb12)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.lb3)
        Me.Controls.Add(Me._lbl_6)
        Me.Controls.Add(Me.T10)
        Me.Controls.Add(Me.lb5)
        Me.Controls.Add(Me.T16)
        Me.Controls.Add(Me.T17)
        Me.Controls.Add(Me.T18)
        Me.Controls.Add(Me.T11)
        Me.Controls.Add(Me.T12)
        Me.Controls.Add(Me.T13)
        Me.Controls.Add(Me.T14)
        Me.Controls.Add(Me.T15)
        Me.Controls.Add(Me._lbl_12)
        Me.Controls.Add(Me.lb14)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.T8)
        Me.Controls.Add(Me._lbl_15)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me._lbl_18)
        Me.Controls.Add(Me._lbl_16)
        Me.Controls.Add(Me._lbl_17)
        Me.Controls.Add(Me.T7)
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
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.lb4)
        Me.Controls.Add(Me.lb2)
        Me.Controls.Add(Me.T0)
        Me.Controls.Add(Me._lbl_5)
        Me.Controls.Add(Me.lb0)
        Me.Controls.Add(Me._lbl_0)
        Me.MaximizeBox = False
        Me.Name = "frmRobKirFak"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "KNJIGA IZLAZNIH RACUNA"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents lbKontoA As System.Windows.Forms.Label
    Public WithEvents Label13 As System.Windows.Forms.Label
    Public WithEvents Label8 As System.Windows.Forms.Label
    Public WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Zaglavlje As System.Windows.Forms.Label
    Public WithEvents T20 As System.Windows.Forms.TextBox
    Public WithEvents T21 As System.Windows.Forms.TextBox
    Public WithEvents T22 As System.Windows.Forms.TextBox
    Public WithEvents T23 As System.Windows.Forms.TextBox
    Public WithEvents T19 As System.Windows.Forms.TextBox
    Public WithEvents T24 As System.Windows.Forms.TextBox
    Public WithEvents T25 As System.Windows.Forms.TextBox
    Public WithEvents Label9 As System.Windows.Forms.Label
    Public WithEvents lb12 As System.Windows.Forms.Label
    Public WithEvents Label10 As System.Windows.Forms.Label
    Public WithEvents Label11 As System.Windows.Forms.Label
    Public WithEvents Label12 As System.Windows.Forms.Label
    Public WithEvents Label16 As System.Windows.Forms.Label
    Public WithEvents Label18 As System.Windows.Forms.Label
    Public WithEvents Label17 As System.Windows.Forms.Label
    Public WithEvents lb3 As System.Windows.Forms.Label
    Public WithEvents _lbl_6 As System.Windows.Forms.Label
    Public WithEvents T10 As System.Windows.Forms.TextBox
    Public WithEvents lb5 As System.Windows.Forms.Label
    Public WithEvents T16 As System.Windows.Forms.TextBox
    Public WithEvents T17 As System.Windows.Forms.TextBox
    Public WithEvents T18 As System.Windows.Forms.TextBox
    Public WithEvents T11 As System.Windows.Forms.TextBox
    Public WithEvents T12 As System.Windows.Forms.TextBox
    Public WithEvents T13 As System.Windows.Forms.TextBox
    Public WithEvents T14 As System.Windows.Forms.TextBox
    Public WithEvents T15 As System.Windows.Forms.TextBox
    Public WithEvents _lbl_12 As System.Windows.Forms.Label
    Public WithEvents lb14 As System.Windows.Forms.Label
    Public WithEvents Label7 As System.Windows.Forms.Label
    Public WithEvents T8 As System.Windows.Forms.TextBox
    Public WithEvents _lbl_15 As System.Windows.Forms.Label
    Public WithEvents Label5 As System.Windows.Forms.Label
    Public WithEvents Label6 As System.Windows.Forms.Label
    Public WithEvents _lbl_18 As System.Windows.Forms.Label
    Public WithEvents _lbl_16 As System.Windows.Forms.Label
    Public WithEvents _lbl_17 As System.Windows.Forms.Label
    Public WithEvents T7 As System.Windows.Forms.TextBox
    Public WithEvents _lbl_22 As System.Windows.Forms.Label
    Public WithEvents T9 As System.Windows.Forms.TextBox
    Public WithEvents _lbl_11 As System.Windows.Forms.Label
    Public WithEvents _lbl_10 As System.Windows.Forms.Label
    Public WithEvents lb1 As System.Windows.Forms.Label
    Public WithEvents _lbl_4 As System.Windows.Forms.Label
    Public WithEvents Line1 As System.Windows.Forms.Label
    Public WithEvents T3 As System.Windows.Forms.TextBox
    Public WithEvents T4 As System.Windows.Forms.TextBox
    Public WithEvents T5 As System.Windows.Forms.TextBox
    Public WithEvents T6 As System.Windows.Forms.TextBox
    Public WithEvents T2 As System.Windows.Forms.TextBox
    Public WithEvents T1 As System.Windows.Forms.TextBox
    Public WithEvents _lbl_2 As System.Windows.Forms.Label
    Public WithEvents _lbl_3 As System.Windows.Forms.Label
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents lb4 As System.Windows.Forms.Label
    Public WithEvents lb2 As System.Windows.Forms.Label
    Public WithEvents T0 As System.Windows.Forms.TextBox
    Public WithEvents _lbl_5 As System.Windows.Forms.Label
    Public WithEvents lb0 As System.Windows.Forms.Label
    Public WithEvents _lbl_0 As System.Windows.Forms.Label
    Public WithEvents T26 As System.Windows.Forms.TextBox
    Public WithEvents T27 As System.Windows.Forms.TextBox
    Public WithEvents Label19 As System.Windows.Forms.Label
    Public WithEvents Label20 As System.Windows.Forms.Label
    Public WithEvents Label26 As System.Windows.Forms.Label
    Public WithEvents Label31 As System.Windows.Forms.Label
    Public WithEvents cmdKraj As System.Windows.Forms.Button
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents lblHELP As System.Windows.Forms.Label
End Class
