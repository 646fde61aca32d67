<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRobKnjigaP
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmRobKnjigaP))
        Me._lbl_5 = New System.Windows.Forms.Label
        Me._lbl_4 = New System.Windows.Forms.Label
        Me._lbl_3 = New System.Windows.Forms.Label
        Me._Label1_11 = New System.Windows.Forms.Label
        Me._lbl_18 = New System.Windows.Forms.Label
        Me._lbl_17 = New System.Windows.Forms.Label
        Me._lbl_16 = New System.Windows.Forms.Label
        Me._lbl_15 = New System.Windows.Forms.Label
        Me._lbl_14 = New System.Windows.Forms.Label
        Me._lbl_13 = New System.Windows.Forms.Label
        Me._lbl_12 = New System.Windows.Forms.Label
        Me._lbl_11 = New System.Windows.Forms.Label
        Me._lbl_10 = New System.Windows.Forms.Label
        Me._lbl_9 = New System.Windows.Forms.Label
        Me._lbl_6 = New System.Windows.Forms.Label
        Me._lbl_7 = New System.Windows.Forms.Label
        Me._lbl_8 = New System.Windows.Forms.Label
        Me._Label1_0 = New System.Windows.Forms.Label
        Me._Label1_2 = New System.Windows.Forms.Label
        Me._lbl_1 = New System.Windows.Forms.Label
        Me._lbl_2 = New System.Windows.Forms.Label
        Me._lbl_0 = New System.Windows.Forms.Label
        Me.lb0 = New System.Windows.Forms.Label
        Me.lb1 = New System.Windows.Forms.Label
        Me._lbl_19 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Zaglavlje = New System.Windows.Forms.Label
        Me.Line1 = New System.Windows.Forms.Label
        Me.lblHELP = New System.Windows.Forms.Label
        Me.cmdKraj = New System.Windows.Forms.Button
        Me.cmdIspravka = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.T0 = New System.Windows.Forms.TextBox
        Me.T1 = New System.Windows.Forms.TextBox
        Me.T2 = New System.Windows.Forms.TextBox
        Me.T4 = New System.Windows.Forms.TextBox
        Me.T5 = New System.Windows.Forms.TextBox
        Me.T6 = New System.Windows.Forms.TextBox
        Me.T7 = New System.Windows.Forms.TextBox
        Me.T8 = New System.Windows.Forms.TextBox
        Me.T9 = New System.Windows.Forms.TextBox
        Me.T10 = New System.Windows.Forms.TextBox
        Me.T11 = New System.Windows.Forms.TextBox
        Me.T12 = New System.Windows.Forms.TextBox
        Me.T13 = New System.Windows.Forms.TextBox
        Me.T14 = New System.Windows.Forms.TextBox
        Me.T15 = New System.Windows.Forms.TextBox
        Me.T16 = New System.Windows.Forms.TextBox
        Me.T17 = New System.Windows.Forms.TextBox
        Me.T18 = New System.Windows.Forms.TextBox
        Me.T19 = New System.Windows.Forms.TextBox
        Me.T20 = New System.Windows.Forms.TextBox
        Me.T21 = New System.Windows.Forms.TextBox
        Me.txtRB = New System.Windows.Forms.TextBox
        Me.T3 = New System.Windows.Forms.TextBox
        Me.cmdNov = New System.Windows.Forms.Button
        Me.Label21 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        '_lbl_5
        '
        Me._lbl_5.BackColor = System.Drawing.SystemColors.Control
        Me._lbl_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._lbl_5.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lbl_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lbl_5.Location = New System.Drawing.Point(365, 326)
        Me._lbl_5.Name = "_lbl_5"
        Me._lbl_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lbl_5.Size = New System.Drawing.Size(161, 19)
        Me._lbl_5.TabIndex = 54
        Me._lbl_5.Text = "OSTALI RASHODI"
        '
        '_lbl_4
        '
        Me._lbl_4.BackColor = System.Drawing.SystemColors.Control
        Me._lbl_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._lbl_4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lbl_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lbl_4.Location = New System.Drawing.Point(365, 302)
        Me._lbl_4.Name = "_lbl_4"
        Me._lbl_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lbl_4.Size = New System.Drawing.Size(161, 19)
        Me._lbl_4.TabIndex = 53
        Me._lbl_4.Text = "MATERIJALNI TROSKOVI"
        '
        '_lbl_3
        '
        Me._lbl_3.BackColor = System.Drawing.SystemColors.Control
        Me._lbl_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._lbl_3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lbl_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lbl_3.Location = New System.Drawing.Point(365, 278)
        Me._lbl_3.Name = "_lbl_3"
        Me._lbl_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lbl_3.Size = New System.Drawing.Size(161, 19)
        Me._lbl_3.TabIndex = 97
        Me._lbl_3.Text = "ZARADE I DOPRINOSI"
        '
        '_Label1_11
        '
        Me._Label1_11.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_11.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_11.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label1_11.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_11.Location = New System.Drawing.Point(29, 358)
        Me._Label1_11.Name = "_Label1_11"
        Me._Label1_11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_11.Size = New System.Drawing.Size(65, 17)
        Me._Label1_11.TabIndex = 51
        Me._Label1_11.Text = "Redni broj "
        '
        '_lbl_18
        '
        Me._lbl_18.BackColor = System.Drawing.SystemColors.Control
        Me._lbl_18.Cursor = System.Windows.Forms.Cursors.Default
        Me._lbl_18.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lbl_18.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lbl_18.Location = New System.Drawing.Point(365, 206)
        Me._lbl_18.Name = "_lbl_18"
        Me._lbl_18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lbl_18.Size = New System.Drawing.Size(161, 19)
        Me._lbl_18.TabIndex = 50
        Me._lbl_18.Text = "Vrednost sopstvenih proizvoda"
        '
        '_lbl_17
        '
        Me._lbl_17.BackColor = System.Drawing.SystemColors.Control
        Me._lbl_17.Cursor = System.Windows.Forms.Cursors.Default
        Me._lbl_17.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lbl_17.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lbl_17.Location = New System.Drawing.Point(365, 182)
        Me._lbl_17.Name = "_lbl_17"
        Me._lbl_17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lbl_17.Size = New System.Drawing.Size(193, 19)
        Me._lbl_17.TabIndex = 49
        Me._lbl_17.Text = "Nabavna vrednost  robe materijala"
        '
        '_lbl_16
        '
        Me._lbl_16.BackColor = System.Drawing.SystemColors.Control
        Me._lbl_16.Cursor = System.Windows.Forms.Cursors.Default
        Me._lbl_16.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lbl_16.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lbl_16.Location = New System.Drawing.Point(365, 158)
        Me._lbl_16.Name = "_lbl_16"
        Me._lbl_16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lbl_16.Size = New System.Drawing.Size(121, 19)
        Me._lbl_16.TabIndex = 48
        Me._lbl_16.Text = "Uplaceni PDV"
        '
        '_lbl_15
        '
        Me._lbl_15.BackColor = System.Drawing.SystemColors.Control
        Me._lbl_15.Cursor = System.Windows.Forms.Cursors.Default
        Me._lbl_15.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lbl_15.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lbl_15.Location = New System.Drawing.Point(365, 134)
        Me._lbl_15.Name = "_lbl_15"
        Me._lbl_15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lbl_15.Size = New System.Drawing.Size(129, 19)
        Me._lbl_15.TabIndex = 47
        Me._lbl_15.Text = "Predhodni PDV"
        '
        '_lbl_14
        '
        Me._lbl_14.BackColor = System.Drawing.SystemColors.Control
        Me._lbl_14.Cursor = System.Windows.Forms.Cursors.Default
        Me._lbl_14.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lbl_14.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lbl_14.Location = New System.Drawing.Point(29, 326)
        Me._lbl_14.Name = "_lbl_14"
        Me._lbl_14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lbl_14.Size = New System.Drawing.Size(105, 19)
        Me._lbl_14.TabIndex = 46
        Me._lbl_14.Text = "Obracunati PDV"
        '
        '_lbl_13
        '
        Me._lbl_13.BackColor = System.Drawing.SystemColors.Control
        Me._lbl_13.Cursor = System.Windows.Forms.Cursors.Default
        Me._lbl_13.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lbl_13.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lbl_13.Location = New System.Drawing.Point(29, 302)
        Me._lbl_13.Name = "_lbl_13"
        Me._lbl_13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lbl_13.Size = New System.Drawing.Size(97, 19)
        Me._lbl_13.TabIndex = 45
        Me._lbl_13.Text = "Ostali prihodi"
        '
        '_lbl_12
        '
        Me._lbl_12.BackColor = System.Drawing.SystemColors.Control
        Me._lbl_12.Cursor = System.Windows.Forms.Cursors.Default
        Me._lbl_12.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lbl_12.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lbl_12.Location = New System.Drawing.Point(29, 278)
        Me._lbl_12.Name = "_lbl_12"
        Me._lbl_12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lbl_12.Size = New System.Drawing.Size(113, 19)
        Me._lbl_12.TabIndex = 44
        Me._lbl_12.Text = "Usluge bez PDV"
        '
        '_lbl_11
        '
        Me._lbl_11.BackColor = System.Drawing.SystemColors.Control
        Me._lbl_11.Cursor = System.Windows.Forms.Cursors.Default
        Me._lbl_11.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lbl_11.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lbl_11.Location = New System.Drawing.Point(29, 254)
        Me._lbl_11.Name = "_lbl_11"
        Me._lbl_11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lbl_11.Size = New System.Drawing.Size(97, 19)
        Me._lbl_11.TabIndex = 43
        Me._lbl_11.Text = "Usluge sa PDV"
        '
        '_lbl_10
        '
        Me._lbl_10.BackColor = System.Drawing.SystemColors.Control
        Me._lbl_10.Cursor = System.Windows.Forms.Cursors.Default
        Me._lbl_10.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lbl_10.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lbl_10.Location = New System.Drawing.Point(29, 230)
        Me._lbl_10.Name = "_lbl_10"
        Me._lbl_10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lbl_10.Size = New System.Drawing.Size(113, 19)
        Me._lbl_10.TabIndex = 42
        Me._lbl_10.Text = "Prihod bez PDV"
        '
        '_lbl_9
        '
        Me._lbl_9.BackColor = System.Drawing.SystemColors.Control
        Me._lbl_9.Cursor = System.Windows.Forms.Cursors.Default
        Me._lbl_9.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lbl_9.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lbl_9.Location = New System.Drawing.Point(29, 206)
        Me._lbl_9.Name = "_lbl_9"
        Me._lbl_9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lbl_9.Size = New System.Drawing.Size(153, 19)
        Me._lbl_9.TabIndex = 41
        Me._lbl_9.Text = "Prihod sa PDV posebna stopa"
        '
        '_lbl_6
        '
        Me._lbl_6.BackColor = System.Drawing.SystemColors.Control
        Me._lbl_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._lbl_6.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lbl_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lbl_6.Location = New System.Drawing.Point(29, 134)
        Me._lbl_6.Name = "_lbl_6"
        Me._lbl_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lbl_6.Size = New System.Drawing.Size(153, 19)
        Me._lbl_6.TabIndex = 40
        Me._lbl_6.Text = "Opis"
        '
        '_lbl_7
        '
        Me._lbl_7.BackColor = System.Drawing.SystemColors.Control
        Me._lbl_7.Cursor = System.Windows.Forms.Cursors.Default
        Me._lbl_7.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lbl_7.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lbl_7.Location = New System.Drawing.Point(29, 158)
        Me._lbl_7.Name = "_lbl_7"
        Me._lbl_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lbl_7.Size = New System.Drawing.Size(89, 19)
        Me._lbl_7.TabIndex = 39
        Me._lbl_7.Text = "Datum"
        '
        '_lbl_8
        '
        Me._lbl_8.BackColor = System.Drawing.SystemColors.Control
        Me._lbl_8.Cursor = System.Windows.Forms.Cursors.Default
        Me._lbl_8.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lbl_8.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lbl_8.Location = New System.Drawing.Point(29, 182)
        Me._lbl_8.Name = "_lbl_8"
        Me._lbl_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lbl_8.Size = New System.Drawing.Size(153, 19)
        Me._lbl_8.TabIndex = 38
        Me._lbl_8.Text = "Prihod sa PDV opsta stopa"
        '
        '_Label1_0
        '
        Me._Label1_0.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_0.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label1_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_0.Location = New System.Drawing.Point(255, 155)
        Me._Label1_0.Name = "_Label1_0"
        Me._Label1_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_0.Size = New System.Drawing.Size(9, 17)
        Me._Label1_0.TabIndex = 666
        Me._Label1_0.Text = "/"
        '
        '_Label1_2
        '
        Me._Label1_2.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label1_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_2.Location = New System.Drawing.Point(215, 155)
        Me._Label1_2.Name = "_Label1_2"
        Me._Label1_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_2.Size = New System.Drawing.Size(9, 17)
        Me._Label1_2.TabIndex = 555
        Me._Label1_2.Text = "/"
        '
        '_lbl_1
        '
        Me._lbl_1.BackColor = System.Drawing.SystemColors.Control
        Me._lbl_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._lbl_1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lbl_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lbl_1.Location = New System.Drawing.Point(365, 230)
        Me._lbl_1.Name = "_lbl_1"
        Me._lbl_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lbl_1.Size = New System.Drawing.Size(121, 19)
        Me._lbl_1.TabIndex = 99
        Me._lbl_1.Text = "Razlika u ceni"
        '
        '_lbl_2
        '
        Me._lbl_2.BackColor = System.Drawing.SystemColors.Control
        Me._lbl_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._lbl_2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lbl_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lbl_2.Location = New System.Drawing.Point(365, 254)
        Me._lbl_2.Name = "_lbl_2"
        Me._lbl_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lbl_2.Size = New System.Drawing.Size(161, 19)
        Me._lbl_2.TabIndex = 89
        Me._lbl_2.Text = "Obracunati PDV-Ukalkulisan"
        '
        '_lbl_0
        '
        Me._lbl_0.BackColor = System.Drawing.SystemColors.Control
        Me._lbl_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._lbl_0.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lbl_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lbl_0.Location = New System.Drawing.Point(134, 11)
        Me._lbl_0.Name = "_lbl_0"
        Me._lbl_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lbl_0.Size = New System.Drawing.Size(49, 19)
        Me._lbl_0.TabIndex = 59
        Me._lbl_0.Text = "FIRMA"
        '
        'lb0
        '
        Me.lb0.BackColor = System.Drawing.SystemColors.Control
        Me.lb0.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lb0.Cursor = System.Windows.Forms.Cursors.Default
        Me.lb0.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lb0.Location = New System.Drawing.Point(255, 9)
        Me.lb0.Name = "lb0"
        Me.lb0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lb0.Size = New System.Drawing.Size(369, 19)
        Me.lb0.TabIndex = 54
        Me.lb0.Text = " "
        '
        'lb1
        '
        Me.lb1.BackColor = System.Drawing.SystemColors.Control
        Me.lb1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lb1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lb1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lb1.Location = New System.Drawing.Point(197, 66)
        Me.lb1.Name = "lb1"
        Me.lb1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lb1.Size = New System.Drawing.Size(369, 19)
        Me.lb1.TabIndex = 56
        Me.lb1.Text = " "
        '
        '_lbl_19
        '
        Me._lbl_19.BackColor = System.Drawing.SystemColors.Control
        Me._lbl_19.Cursor = System.Windows.Forms.Cursors.Default
        Me._lbl_19.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lbl_19.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lbl_19.Location = New System.Drawing.Point(29, 68)
        Me._lbl_19.Name = "_lbl_19"
        Me._lbl_19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lbl_19.Size = New System.Drawing.Size(81, 19)
        Me._lbl_19.TabIndex = 58
        Me._lbl_19.Text = "OBJEKAT"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.Red
        Me.Label1.Location = New System.Drawing.Point(-1, 113)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(49, 13)
        Me.Label1.TabIndex = 350
        Me.Label1.Text = "Knjizenje"
        '
        'Zaglavlje
        '
        Me.Zaglavlje.AutoSize = True
        Me.Zaglavlje.ForeColor = System.Drawing.Color.Red
        Me.Zaglavlje.Location = New System.Drawing.Point(-1, 45)
        Me.Zaglavlje.Name = "Zaglavlje"
        Me.Zaglavlje.Size = New System.Drawing.Size(56, 13)
        Me.Zaglavlje.TabIndex = 349
        Me.Zaglavlje.Text = "Dokument"
        '
        'Line1
        '
        Me.Line1.BackColor = System.Drawing.Color.Blue
        Me.Line1.Location = New System.Drawing.Point(-2, 42)
        Me.Line1.Name = "Line1"
        Me.Line1.Size = New System.Drawing.Size(810, 1)
        Me.Line1.TabIndex = 347
        '
        'lblHELP
        '
        Me.lblHELP.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblHELP.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblHELP.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHELP.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblHELP.Location = New System.Drawing.Point(12, 392)
        Me.lblHELP.Name = "lblHELP"
        Me.lblHELP.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblHELP.Size = New System.Drawing.Size(759, 25)
        Me.lblHELP.TabIndex = 358
        Me.lblHELP.Text = "ENTER=napred  ESC=nazad  F2=nalazenje  F6=mod 'brisanje i ispravka'  F8=Nov  F12=" & _
            "kraj rada  "
        Me.lblHELP.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmdKraj
        '
        Me.cmdKraj.BackColor = System.Drawing.SystemColors.Control
        Me.cmdKraj.BackgroundImage = My.Resources.Resources.Bitmap5
        Me.cmdKraj.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmdKraj.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdKraj.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdKraj.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdKraj.Location = New System.Drawing.Point(698, 427)
        Me.cmdKraj.Name = "cmdKraj"
        Me.cmdKraj.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdKraj.Size = New System.Drawing.Size(73, 36)
        Me.cmdKraj.TabIndex = 32
        Me.cmdKraj.TabStop = False
        Me.cmdKraj.UseVisualStyleBackColor = False
        '
        'cmdIspravka
        '
        Me.cmdIspravka.BackColor = System.Drawing.SystemColors.Control
        Me.cmdIspravka.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdIspravka.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdIspravka.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdIspravka.Location = New System.Drawing.Point(619, 427)
        Me.cmdIspravka.Name = "cmdIspravka"
        Me.cmdIspravka.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdIspravka.Size = New System.Drawing.Size(73, 36)
        Me.cmdIspravka.TabIndex = 31
        Me.cmdIspravka.TabStop = False
        Me.cmdIspravka.Text = "&Ispravi dokument"
        Me.cmdIspravka.UseVisualStyleBackColor = False
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Blue
        Me.Label2.Location = New System.Drawing.Point(-16, 110)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(810, 1)
        Me.Label2.TabIndex = 359
        '
        'T0
        '
        Me.T0.Enabled = False
        Me.T0.Location = New System.Drawing.Point(193, 8)
        Me.T0.Name = "T0"
        Me.T0.Size = New System.Drawing.Size(56, 20)
        Me.T0.TabIndex = 0
        Me.T0.TabStop = False
        '
        'T1
        '
        Me.T1.Location = New System.Drawing.Point(126, 65)
        Me.T1.Name = "T1"
        Me.T1.Size = New System.Drawing.Size(56, 20)
        Me.T1.TabIndex = 1
        '
        'T2
        '
        Me.T2.BackColor = System.Drawing.Color.White
        Me.T2.Enabled = False
        Me.T2.Location = New System.Drawing.Point(188, 131)
        Me.T2.MaxLength = 50
        Me.T2.Name = "T2"
        Me.T2.Size = New System.Drawing.Size(144, 20)
        Me.T2.TabIndex = 2
        '
        'T4
        '
        Me.T4.BackColor = System.Drawing.Color.White
        Me.T4.Enabled = False
        Me.T4.Location = New System.Drawing.Point(225, 155)
        Me.T4.MaxLength = 2
        Me.T4.Name = "T4"
        Me.T4.Size = New System.Drawing.Size(24, 20)
        Me.T4.TabIndex = 4
        '
        'T5
        '
        Me.T5.BackColor = System.Drawing.Color.White
        Me.T5.Enabled = False
        Me.T5.Location = New System.Drawing.Point(266, 155)
        Me.T5.MaxLength = 2
        Me.T5.Name = "T5"
        Me.T5.Size = New System.Drawing.Size(24, 20)
        Me.T5.TabIndex = 5
        '
        'T6
        '
        Me.T6.BackColor = System.Drawing.Color.White
        Me.T6.Enabled = False
        Me.T6.Location = New System.Drawing.Point(188, 179)
        Me.T6.MaxLength = 20
        Me.T6.Name = "T6"
        Me.T6.Size = New System.Drawing.Size(144, 20)
        Me.T6.TabIndex = 6
        '
        'T7
        '
        Me.T7.BackColor = System.Drawing.Color.White
        Me.T7.Enabled = False
        Me.T7.Location = New System.Drawing.Point(188, 203)
        Me.T7.MaxLength = 20
        Me.T7.Name = "T7"
        Me.T7.Size = New System.Drawing.Size(144, 20)
        Me.T7.TabIndex = 7
        '
        'T8
        '
        Me.T8.AcceptsReturn = True
        Me.T8.BackColor = System.Drawing.Color.White
        Me.T8.Enabled = False
        Me.T8.Location = New System.Drawing.Point(188, 227)
        Me.T8.MaxLength = 20
        Me.T8.Name = "T8"
        Me.T8.Size = New System.Drawing.Size(144, 20)
        Me.T8.TabIndex = 8
        '
        'T9
        '
        Me.T9.BackColor = System.Drawing.Color.White
        Me.T9.Enabled = False
        Me.T9.Location = New System.Drawing.Point(188, 251)
        Me.T9.MaxLength = 20
        Me.T9.Name = "T9"
        Me.T9.Size = New System.Drawing.Size(144, 20)
        Me.T9.TabIndex = 9
        '
        'T10
        '
        Me.T10.BackColor = System.Drawing.Color.White
        Me.T10.Enabled = False
        Me.T10.Location = New System.Drawing.Point(188, 275)
        Me.T10.MaxLength = 20
        Me.T10.Name = "T10"
        Me.T10.Size = New System.Drawing.Size(144, 20)
        Me.T10.TabIndex = 10
        '
        'T11
        '
        Me.T11.BackColor = System.Drawing.Color.White
        Me.T11.Enabled = False
        Me.T11.Location = New System.Drawing.Point(188, 299)
        Me.T11.MaxLength = 20
        Me.T11.Name = "T11"
        Me.T11.Size = New System.Drawing.Size(144, 20)
        Me.T11.TabIndex = 11
        '
        'T12
        '
        Me.T12.BackColor = System.Drawing.Color.White
        Me.T12.Enabled = False
        Me.T12.Location = New System.Drawing.Point(188, 323)
        Me.T12.MaxLength = 20
        Me.T12.Name = "T12"
        Me.T12.Size = New System.Drawing.Size(144, 20)
        Me.T12.TabIndex = 12
        '
        'T13
        '
        Me.T13.BackColor = System.Drawing.Color.White
        Me.T13.Enabled = False
        Me.T13.Location = New System.Drawing.Point(619, 131)
        Me.T13.MaxLength = 20
        Me.T13.Name = "T13"
        Me.T13.Size = New System.Drawing.Size(144, 20)
        Me.T13.TabIndex = 13
        '
        'T14
        '
        Me.T14.BackColor = System.Drawing.Color.White
        Me.T14.Enabled = False
        Me.T14.Location = New System.Drawing.Point(619, 155)
        Me.T14.MaxLength = 20
        Me.T14.Name = "T14"
        Me.T14.Size = New System.Drawing.Size(144, 20)
        Me.T14.TabIndex = 14
        '
        'T15
        '
        Me.T15.BackColor = System.Drawing.Color.White
        Me.T15.Enabled = False
        Me.T15.Location = New System.Drawing.Point(619, 179)
        Me.T15.MaxLength = 20
        Me.T15.Name = "T15"
        Me.T15.Size = New System.Drawing.Size(144, 20)
        Me.T15.TabIndex = 15
        '
        'T16
        '
        Me.T16.BackColor = System.Drawing.Color.White
        Me.T16.Enabled = False
        Me.T16.Location = New System.Drawing.Point(619, 203)
        Me.T16.MaxLength = 20
        Me.T16.Name = "T16"
        Me.T16.Size = New System.Drawing.Size(144, 20)
        Me.T16.TabIndex = 16
        '
        'T17
        '
        Me.T17.BackColor = System.Drawing.Color.White
        Me.T17.Enabled = False
        Me.T17.Location = New System.Drawing.Point(619, 227)
        Me.T17.MaxLength = 20
        Me.T17.Name = "T17"
        Me.T17.Size = New System.Drawing.Size(144, 20)
        Me.T17.TabIndex = 17
        '
        'T18
        '
        Me.T18.BackColor = System.Drawing.Color.White
        Me.T18.Enabled = False
        Me.T18.Location = New System.Drawing.Point(619, 251)
        Me.T18.MaxLength = 20
        Me.T18.Name = "T18"
        Me.T18.Size = New System.Drawing.Size(144, 20)
        Me.T18.TabIndex = 18
        '
        'T19
        '
        Me.T19.BackColor = System.Drawing.Color.White
        Me.T19.Enabled = False
        Me.T19.Location = New System.Drawing.Point(619, 275)
        Me.T19.MaxLength = 20
        Me.T19.Name = "T19"
        Me.T19.Size = New System.Drawing.Size(144, 20)
        Me.T19.TabIndex = 19
        '
        'T20
        '
        Me.T20.BackColor = System.Drawing.Color.White
        Me.T20.Enabled = False
        Me.T20.Location = New System.Drawing.Point(619, 299)
        Me.T20.MaxLength = 20
        Me.T20.Name = "T20"
        Me.T20.Size = New System.Drawing.Size(144, 20)
        Me.T20.TabIndex = 20
        '
        'T21
        '
        Me.T21.BackColor = System.Drawing.Color.White
        Me.T21.Enabled = False
        Me.T21.Location = New System.Drawing.Point(619, 323)
        Me.T21.MaxLength = 20
        Me.T21.Name = "T21"
        Me.T21.Size = New System.Drawing.Size(144, 20)
        Me.T21.TabIndex = 21
        '
        'txtRB
        '
        Me.txtRB.BackColor = System.Drawing.Color.White
        Me.txtRB.Enabled = False
        Me.txtRB.Location = New System.Drawing.Point(100, 355)
        Me.txtRB.Name = "txtRB"
        Me.txtRB.Size = New System.Drawing.Size(56, 20)
        Me.txtRB.TabIndex = 55
        Me.txtRB.TabStop = False
        '
        'T3
        '
        Me.T3.AcceptsReturn = True
        Me.T3.BackColor = System.Drawing.Color.White
        Me.T3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T3.Enabled = False
        Me.T3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T3.Location = New System.Drawing.Point(188, 155)
        Me.T3.MaxLength = 2
        Me.T3.Name = "T3"
        Me.T3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T3.Size = New System.Drawing.Size(24, 20)
        Me.T3.TabIndex = 3
        '
        'cmdNov
        '
        Me.cmdNov.BackColor = System.Drawing.SystemColors.Control
        Me.cmdNov.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdNov.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdNov.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdNov.Location = New System.Drawing.Point(540, 428)
        Me.cmdNov.Name = "cmdNov"
        Me.cmdNov.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdNov.Size = New System.Drawing.Size(73, 36)
        Me.cmdNov.TabIndex = 668
        Me.cmdNov.TabStop = False
        Me.cmdNov.Text = "Novi dokument"
        Me.cmdNov.UseVisualStyleBackColor = False
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Arial", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.Fuchsia
        Me.Label21.Location = New System.Drawing.Point(169, 55)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(14, 10)
        Me.Label21.TabIndex = 669
        Me.Label21.Text = "F2"
        '
        'frmRobKnjigaP
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(783, 475)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.cmdNov)
        Me.Controls.Add(Me.T3)
        Me.Controls.Add(Me.txtRB)
        Me.Controls.Add(Me.T21)
        Me.Controls.Add(Me.T20)
        Me.Controls.Add(Me.T19)
        Me.Controls.Add(Me.T18)
        Me.Controls.Add(Me.T17)
        Me.Controls.Add(Me.T16)
        Me.Controls.Add(Me.T15)
        Me.Controls.Add(Me.T14)
        Me.Controls.Add(Me.T13)
        Me.Controls.Add(Me.T12)
        Me.Controls.Add(Me.T11)
        Me.Controls.Add(Me.T10)
        Me.Controls.Add(Me.T9)
        Me.Controls.Add(Me.T8)
        Me.Controls.Add(Me.T7)
        Me.Controls.Add(Me.T6)
        Me.Controls.Add(Me.T5)
        Me.Controls.Add(Me.T4)
        Me.Controls.Add(Me.T2)
        Me.Controls.Add(Me.T1)
        Me.Controls.Add(Me.T0)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.lblHELP)
        Me.Controls.Add(Me.cmdKraj)
        Me.Controls.Add(Me.cmdIspravka)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Zaglavlje)
        Me.Controls.Add(Me.Line1)
        Me.Controls.Add(Me.lb1)
        Me.Controls.Add(Me._lbl_19)
        Me.Controls.Add(Me._lbl_0)
        Me.Controls.Add(Me.lb0)
        Me.Controls.Add(Me._lbl_2)
        Me.Controls.Add(Me._lbl_1)
        Me.Controls.Add(Me._Label1_2)
        Me.Controls.Add(Me._Label1_0)
        Me.Controls.Add(Me._lbl_8)
        Me.Controls.Add(Me._lbl_7)
        Me.Controls.Add(Me._lbl_6)
        Me.Controls.Add(Me._lbl_9)
        Me.Controls.Add(Me._lbl_10)
        Me.Controls.Add(Me._lbl_11)
        Me.Controls.Add(Me._lbl_12)
        Me.Controls.Add(Me._lbl_13)
        Me.Controls.Add(Me._lbl_14)
        Me.Controls.Add(Me._lbl_5)
        Me.Controls.Add(Me._lbl_15)
        Me.Controls.Add(Me._lbl_4)
        Me.Controls.Add(Me._lbl_16)
        Me.Controls.Add(Me._lbl_3)
        Me.Controls.Add(Me._lbl_17)
        Me.Controls.Add(Me._Label1_11)
        Me.Controls.Add(Me._lbl_18)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmRobKnjigaP"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "KNJIGA PRIHODA"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents _lbl_5 As System.Windows.Forms.Label
    Public WithEvents _lbl_4 As System.Windows.Forms.Label
    Public WithEvents _lbl_3 As System.Windows.Forms.Label
    Public WithEvents _Label1_11 As System.Windows.Forms.Label
    Public WithEvents _lbl_18 As System.Windows.Forms.Label
    Public WithEvents _lbl_17 As System.Windows.Forms.Label
    Public WithEvents _lbl_16 As System.Windows.Forms.Label
    Public WithEvents _lbl_15 As System.Windows.Forms.Label
    Public WithEvents _lbl_14 As System.Windows.Forms.Label
    Public WithEvents _lbl_13 As System.Windows.Forms.Label
    Public WithEvents _lbl_12 As System.Windows.Forms.Label
    Public WithEvents _lbl_11 As System.Windows.Forms.Label
    Public WithEvents _lbl_10 As System.Windows.Forms.Label
    Public WithEvents _lbl_9 As System.Windows.Forms.Label
    Public WithEvents _lbl_6 As System.Windows.Forms.Label
    Public WithEvents _lbl_7 As System.Windows.Forms.Label
    Public WithEvents _lbl_8 As System.Windows.Forms.Label
    Public WithEvents _Label1_0 As System.Windows.Forms.Label
    Public WithEvents _Label1_2 As System.Windows.Forms.Label
    Public WithEvents _lbl_1 As System.Windows.Forms.Label
    Public WithEvents _lbl_2 As System.Windows.Forms.Label
    Public WithEvents _lbl_0 As System.Windows.Forms.Label
    Public WithEvents lb0 As System.Windows.Forms.Label
    Public WithEvents lb1 As System.Windows.Forms.Label
    Public WithEvents _lbl_19 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Zaglavlje As System.Windows.Forms.Label
    Public WithEvents Line1 As System.Windows.Forms.Label
    Public WithEvents lblHELP As System.Windows.Forms.Label
    Public WithEvents cmdKraj As System.Windows.Forms.Button
    Public WithEvents cmdIspravka As System.Windows.Forms.Button
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents T1 As System.Windows.Forms.TextBox
    Public WithEvents T2 As System.Windows.Forms.TextBox
    Public WithEvents T4 As System.Windows.Forms.TextBox
    Public WithEvents T5 As System.Windows.Forms.TextBox
    Public WithEvents T6 As System.Windows.Forms.TextBox
    Public WithEvents T7 As System.Windows.Forms.TextBox
    Public WithEvents T8 As System.Windows.Forms.TextBox
    Public WithEvents T9 As System.Windows.Forms.TextBox
    Public WithEvents T10 As System.Windows.Forms.TextBox
    Public WithEvents T11 As System.Windows.Forms.TextBox
    Public WithEvents T12 As System.Windows.Forms.TextBox
    Public WithEvents T13 As System.Windows.Forms.TextBox
    Public WithEvents T14 As System.Windows.Forms.TextBox
    Public WithEvents T15 As System.Windows.Forms.TextBox
    Public WithEvents T16 As System.Windows.Forms.TextBox
    Public WithEvents T17 As System.Windows.Forms.TextBox
    Public WithEvents T18 As System.Windows.Forms.TextBox
    Public WithEvents T19 As System.Windows.Forms.TextBox
    Public WithEvents T20 As System.Windows.Forms.TextBox
    Public WithEvents T21 As System.Windows.Forms.TextBox
    Public WithEvents T0 As System.Windows.Forms.TextBox
    Public WithEvents txtRB As System.Windows.Forms.TextBox
    Public WithEvents T3 As System.Windows.Forms.TextBox
    Public WithEvents cmdNov As System.Windows.Forms.Button
    Friend WithEvents Label21 As System.Windows.Forms.Label
End Class
