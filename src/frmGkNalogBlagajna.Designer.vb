<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmGkNalogBlagajna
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
        Me.lb0 = New System.Windows.Forms.Label()
        Me._lbl_0 = New System.Windows.Forms.Label()
        Me.T1 = New System.Windows.Forms.TextBox()
        Me.T2 = New System.Windows.Forms.TextBox()
        Me._lbl_2 = New System.Windows.Forms.Label()
        Me._lbl_1 = New System.Windows.Forms.Label()
        Me.Zaglavlje = New System.Windows.Forms.Label()
        Me.Line1 = New System.Windows.Forms.Label()
        Me.T5 = New System.Windows.Forms.TextBox()
        Me.T4 = New System.Windows.Forms.TextBox()
        Me.T3 = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me._lbl_3 = New System.Windows.Forms.Label()
        Me._lbl_5 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.T6 = New System.Windows.Forms.TextBox()
        Me.T7 = New System.Windows.Forms.TextBox()
        Me.lbl4 = New System.Windows.Forms.Label()
        Me.lbl5 = New System.Windows.Forms.Label()
        Me.lbl6 = New System.Windows.Forms.Label()
        Me.lbl7 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lbl8 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.T8 = New System.Windows.Forms.TextBox()
        Me.T9 = New System.Windows.Forms.TextBox()
        Me.T10 = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.Opis = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Dug = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Pot = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.KontoS = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PkontoS = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cmdNov = New System.Windows.Forms.Button()
        Me.cmdIspravka = New System.Windows.Forms.Button()
        Me.cmdUnos = New System.Windows.Forms.Button()
        Me.cmdKraj = New System.Windows.Forms.Button()
        Me.cmdStampa = New System.Windows.Forms.Button()
        Me.lblHELP = New System.Windows.Forms.Label()
        Me.lblNaziv = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.lbl9 = New System.Windows.Forms.Label()
        Me.LabelRK = New System.Windows.Forms.Label()
        Me.T0 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lb0
        '
        Me.lb0.BackColor = System.Drawing.Color.Transparent
        Me.lb0.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lb0.Cursor = System.Windows.Forms.Cursors.Default
        Me.lb0.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lb0.Location = New System.Drawing.Point(241, 9)
        Me.lb0.Name = "lb0"
        Me.lb0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lb0.Size = New System.Drawing.Size(369, 20)
        Me.lb0.TabIndex = 162
        Me.lb0.Text = " "
        '
        '_lbl_0
        '
        Me._lbl_0.BackColor = System.Drawing.Color.Transparent
        Me._lbl_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._lbl_0.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lbl_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lbl_0.Location = New System.Drawing.Point(107, 10)
        Me._lbl_0.Name = "_lbl_0"
        Me._lbl_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lbl_0.Size = New System.Drawing.Size(49, 19)
        Me._lbl_0.TabIndex = 163
        Me._lbl_0.Text = "FIRMA"
        '
        'T1
        '
        Me.T1.AcceptsReturn = True
        Me.T1.BackColor = System.Drawing.SystemColors.Window
        Me.T1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T1.Location = New System.Drawing.Point(130, 55)
        Me.T1.MaxLength = 4
        Me.T1.Name = "T1"
        Me.T1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T1.Size = New System.Drawing.Size(62, 20)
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
        Me.T2.Location = New System.Drawing.Point(598, 55)
        Me.T2.MaxLength = 2
        Me.T2.Name = "T2"
        Me.T2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T2.Size = New System.Drawing.Size(25, 20)
        Me.T2.TabIndex = 1
        '
        '_lbl_2
        '
        Me._lbl_2.BackColor = System.Drawing.Color.Transparent
        Me._lbl_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._lbl_2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lbl_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lbl_2.Location = New System.Drawing.Point(71, 82)
        Me._lbl_2.Name = "_lbl_2"
        Me._lbl_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lbl_2.Size = New System.Drawing.Size(53, 16)
        Me._lbl_2.TabIndex = 166
        Me._lbl_2.Text = "KONTO"
        '
        '_lbl_1
        '
        Me._lbl_1.BackColor = System.Drawing.Color.Transparent
        Me._lbl_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._lbl_1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lbl_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lbl_1.Location = New System.Drawing.Point(51, 58)
        Me._lbl_1.Name = "_lbl_1"
        Me._lbl_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lbl_1.Size = New System.Drawing.Size(73, 17)
        Me._lbl_1.TabIndex = 167
        Me._lbl_1.Text = "BLAGAJNA"
        Me._lbl_1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Zaglavlje
        '
        Me.Zaglavlje.AutoSize = True
        Me.Zaglavlje.ForeColor = System.Drawing.Color.Red
        Me.Zaglavlje.Location = New System.Drawing.Point(0, 43)
        Me.Zaglavlje.Name = "Zaglavlje"
        Me.Zaglavlje.Size = New System.Drawing.Size(50, 13)
        Me.Zaglavlje.TabIndex = 169
        Me.Zaglavlje.Text = "Zaglavlje"
        '
        'Line1
        '
        Me.Line1.BackColor = System.Drawing.Color.Blue
        Me.Line1.Location = New System.Drawing.Point(-2, 42)
        Me.Line1.Name = "Line1"
        Me.Line1.Size = New System.Drawing.Size(737, 1)
        Me.Line1.TabIndex = 168
        '
        'T5
        '
        Me.T5.AcceptsReturn = True
        Me.T5.BackColor = System.Drawing.Color.White
        Me.T5.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T5.Enabled = False
        Me.T5.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T5.Location = New System.Drawing.Point(130, 121)
        Me.T5.MaxLength = 1
        Me.T5.Name = "T5"
        Me.T5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T5.Size = New System.Drawing.Size(26, 20)
        Me.T5.TabIndex = 4
        '
        'T4
        '
        Me.T4.AcceptsReturn = True
        Me.T4.BackColor = System.Drawing.Color.White
        Me.T4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T4.Enabled = False
        Me.T4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T4.Location = New System.Drawing.Point(672, 55)
        Me.T4.MaxLength = 2
        Me.T4.Name = "T4"
        Me.T4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T4.Size = New System.Drawing.Size(25, 20)
        Me.T4.TabIndex = 3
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
        Me.T3.Location = New System.Drawing.Point(635, 55)
        Me.T3.MaxLength = 2
        Me.T3.Name = "T3"
        Me.T3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T3.Size = New System.Drawing.Size(25, 20)
        Me.T3.TabIndex = 2
        Me.T3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(623, 58)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(9, 20)
        Me.Label2.TabIndex = 22
        Me.Label2.Text = "/"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(659, 59)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(9, 20)
        Me.Label3.TabIndex = 32
        Me.Label3.Text = "/"
        '
        '_lbl_3
        '
        Me._lbl_3.BackColor = System.Drawing.Color.Transparent
        Me._lbl_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._lbl_3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lbl_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lbl_3.Location = New System.Drawing.Point(540, 58)
        Me._lbl_3.Name = "_lbl_3"
        Me._lbl_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lbl_3.Size = New System.Drawing.Size(49, 20)
        Me._lbl_3.TabIndex = 173
        Me._lbl_3.Text = "DATUM "
        '
        '_lbl_5
        '
        Me._lbl_5.BackColor = System.Drawing.Color.Transparent
        Me._lbl_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._lbl_5.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lbl_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lbl_5.Location = New System.Drawing.Point(497, 82)
        Me._lbl_5.Name = "_lbl_5"
        Me._lbl_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lbl_5.Size = New System.Drawing.Size(35, 17)
        Me._lbl_5.TabIndex = 176
        Me._lbl_5.Text = "VD"
        Me._lbl_5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(583, 82)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(49, 17)
        Me.Label1.TabIndex = 177
        Me.Label1.Text = "NALOG"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'T6
        '
        Me.T6.AcceptsReturn = True
        Me.T6.BackColor = System.Drawing.SystemColors.Window
        Me.T6.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T6.Enabled = False
        Me.T6.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T6.Location = New System.Drawing.Point(635, 118)
        Me.T6.MaxLength = 6
        Me.T6.Name = "T6"
        Me.T6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T6.Size = New System.Drawing.Size(62, 20)
        Me.T6.TabIndex = 5
        '
        'T7
        '
        Me.T7.AcceptsReturn = True
        Me.T7.BackColor = System.Drawing.SystemColors.Window
        Me.T7.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T7.Enabled = False
        Me.T7.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T7.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T7.Location = New System.Drawing.Point(31, 186)
        Me.T7.MaxLength = 50
        Me.T7.Name = "T7"
        Me.T7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T7.Size = New System.Drawing.Size(316, 20)
        Me.T7.TabIndex = 6
        '
        'lbl4
        '
        Me.lbl4.BackColor = System.Drawing.Color.Gainsboro
        Me.lbl4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl4.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl4.Location = New System.Drawing.Point(130, 81)
        Me.lbl4.Name = "lbl4"
        Me.lbl4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl4.Size = New System.Drawing.Size(62, 20)
        Me.lbl4.TabIndex = 182
        '
        'lbl5
        '
        Me.lbl5.BackColor = System.Drawing.Color.Gainsboro
        Me.lbl5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl5.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl5.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl5.Location = New System.Drawing.Point(198, 81)
        Me.lbl5.Name = "lbl5"
        Me.lbl5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl5.Size = New System.Drawing.Size(62, 20)
        Me.lbl5.TabIndex = 183
        '
        'lbl6
        '
        Me.lbl6.BackColor = System.Drawing.Color.Gainsboro
        Me.lbl6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl6.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl6.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl6.Location = New System.Drawing.Point(538, 81)
        Me.lbl6.Name = "lbl6"
        Me.lbl6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl6.Size = New System.Drawing.Size(37, 20)
        Me.lbl6.TabIndex = 184
        '
        'lbl7
        '
        Me.lbl7.BackColor = System.Drawing.Color.Gainsboro
        Me.lbl7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl7.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl7.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl7.Location = New System.Drawing.Point(636, 82)
        Me.lbl7.Name = "lbl7"
        Me.lbl7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl7.Size = New System.Drawing.Size(62, 20)
        Me.lbl7.TabIndex = 185
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(31, 124)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(93, 16)
        Me.Label4.TabIndex = 186
        Me.Label4.Text = "VRSTA NALOGA"
        '
        'lbl8
        '
        Me.lbl8.BackColor = System.Drawing.Color.Gainsboro
        Me.lbl8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl8.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl8.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl8.Location = New System.Drawing.Point(162, 121)
        Me.lbl8.Name = "lbl8"
        Me.lbl8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl8.Size = New System.Drawing.Size(73, 20)
        Me.lbl8.TabIndex = 187
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(592, 121)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(40, 16)
        Me.Label6.TabIndex = 188
        Me.Label6.Text = "BROJ"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.ForeColor = System.Drawing.Color.Red
        Me.Label7.Location = New System.Drawing.Point(3, 151)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(41, 13)
        Me.Label7.TabIndex = 190
        Me.Label7.Text = "Stavke"
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Blue
        Me.Label8.Location = New System.Drawing.Point(0, 150)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(737, 1)
        Me.Label8.TabIndex = 189
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label9.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Location = New System.Drawing.Point(31, 167)
        Me.Label9.Name = "Label9"
        Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label9.Size = New System.Drawing.Size(316, 16)
        Me.Label9.TabIndex = 191
        Me.Label9.Text = "S A D R Z A J"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'T8
        '
        Me.T8.AcceptsReturn = True
        Me.T8.BackColor = System.Drawing.SystemColors.Window
        Me.T8.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T8.Enabled = False
        Me.T8.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T8.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T8.Location = New System.Drawing.Point(356, 186)
        Me.T8.MaxLength = 20
        Me.T8.Name = "T8"
        Me.T8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T8.Size = New System.Drawing.Size(173, 20)
        Me.T8.TabIndex = 7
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
        Me.T9.Location = New System.Drawing.Point(538, 186)
        Me.T9.MaxLength = 10
        Me.T9.Name = "T9"
        Me.T9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T9.Size = New System.Drawing.Size(82, 20)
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
        Me.T10.Location = New System.Drawing.Point(632, 186)
        Me.T10.MaxLength = 4
        Me.T10.Name = "T10"
        Me.T10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T10.Size = New System.Drawing.Size(63, 20)
        Me.T10.TabIndex = 9
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label10.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(356, 168)
        Me.Label10.Name = "Label10"
        Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label10.Size = New System.Drawing.Size(173, 16)
        Me.Label10.TabIndex = 195
        Me.Label10.Text = "D I N A R A"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label11.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.Location = New System.Drawing.Point(534, 167)
        Me.Label11.Name = "Label11"
        Me.Label11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label11.Size = New System.Drawing.Size(83, 16)
        Me.Label11.TabIndex = 196
        Me.Label11.Text = "K O N T O"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label12.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label12.Location = New System.Drawing.Point(633, 167)
        Me.Label12.Name = "Label12"
        Me.Label12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label12.Size = New System.Drawing.Size(65, 16)
        Me.Label12.TabIndex = 197
        Me.Label12.Text = "P  K O N T O"
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.Blue
        Me.Label13.Location = New System.Drawing.Point(-4, 233)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(737, 1)
        Me.Label13.TabIndex = 198
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Opis, Me.Dug, Me.Pot, Me.KontoS, Me.PkontoS})
        Me.DataGridView1.Location = New System.Drawing.Point(31, 233)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.Size = New System.Drawing.Size(664, 202)
        Me.DataGridView1.TabIndex = 199
        '
        'Opis
        '
        Me.Opis.DataPropertyName = "Opis"
        Me.Opis.HeaderText = "Sadrzaj"
        Me.Opis.Name = "Opis"
        '
        'Dug
        '
        Me.Dug.DataPropertyName = "Dug"
        Me.Dug.HeaderText = "Duguje"
        Me.Dug.Name = "Dug"
        '
        'Pot
        '
        Me.Pot.DataPropertyName = "Pot"
        Me.Pot.HeaderText = "Potrazuje"
        Me.Pot.Name = "Pot"
        '
        'KontoS
        '
        Me.KontoS.DataPropertyName = "KontoS"
        Me.KontoS.HeaderText = "Konto"
        Me.KontoS.Name = "KontoS"
        '
        'PkontoS
        '
        Me.PkontoS.DataPropertyName = "PkontoS"
        Me.PkontoS.HeaderText = "PKonto"
        Me.PkontoS.Name = "PkontoS"
        '
        'cmdNov
        '
        Me.cmdNov.BackColor = System.Drawing.SystemColors.Control
        Me.cmdNov.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdNov.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdNov.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdNov.Location = New System.Drawing.Point(248, 480)
        Me.cmdNov.Name = "cmdNov"
        Me.cmdNov.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdNov.Size = New System.Drawing.Size(73, 36)
        Me.cmdNov.TabIndex = 260
        Me.cmdNov.Text = "Novi dokument"
        Me.cmdNov.UseVisualStyleBackColor = False
        '
        'cmdIspravka
        '
        Me.cmdIspravka.BackColor = System.Drawing.SystemColors.Control
        Me.cmdIspravka.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdIspravka.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdIspravka.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdIspravka.Location = New System.Drawing.Point(410, 480)
        Me.cmdIspravka.Name = "cmdIspravka"
        Me.cmdIspravka.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdIspravka.Size = New System.Drawing.Size(73, 36)
        Me.cmdIspravka.TabIndex = 258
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
        Me.cmdUnos.Location = New System.Drawing.Point(331, 480)
        Me.cmdUnos.Name = "cmdUnos"
        Me.cmdUnos.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdUnos.Size = New System.Drawing.Size(73, 36)
        Me.cmdUnos.TabIndex = 257
        Me.cmdUnos.TabStop = False
        Me.cmdUnos.Text = "&Dopuni dokument"
        Me.cmdUnos.UseVisualStyleBackColor = False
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
        Me.cmdKraj.Location = New System.Drawing.Point(622, 480)
        Me.cmdKraj.Name = "cmdKraj"
        Me.cmdKraj.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdKraj.Size = New System.Drawing.Size(75, 36)
        Me.cmdKraj.TabIndex = 259
        Me.cmdKraj.TabStop = False
        Me.cmdKraj.UseVisualStyleBackColor = False
        '
        'cmdStampa
        '
        Me.cmdStampa.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.cmdStampa.BackColor = System.Drawing.SystemColors.Control
        Me.cmdStampa.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdStampa.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdStampa.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdStampa.Location = New System.Drawing.Point(489, 480)
        Me.cmdStampa.Name = "cmdStampa"
        Me.cmdStampa.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdStampa.Size = New System.Drawing.Size(73, 36)
        Me.cmdStampa.TabIndex = 256
        Me.cmdStampa.Text = "Stampa dokumenta"
        Me.cmdStampa.UseVisualStyleBackColor = False
        '
        'lblHELP
        '
        Me.lblHELP.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblHELP.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblHELP.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHELP.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblHELP.Location = New System.Drawing.Point(31, 443)
        Me.lblHELP.Name = "lblHELP"
        Me.lblHELP.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblHELP.Size = New System.Drawing.Size(664, 25)
        Me.lblHELP.TabIndex = 547
        Me.lblHELP.Text = "ENTER=napred  ESC=nazad  F2=nalazenje  F6=mod 'brisanje i ispravka'  F8=Nov  F12" & _
            "=kraj rada  "
        Me.lblHELP.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblNaziv
        '
        Me.lblNaziv.BackColor = System.Drawing.Color.Gainsboro
        Me.lblNaziv.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblNaziv.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblNaziv.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNaziv.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblNaziv.Location = New System.Drawing.Point(198, 55)
        Me.lblNaziv.Name = "lblNaziv"
        Me.lblNaziv.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblNaziv.Size = New System.Drawing.Size(249, 20)
        Me.lblNaziv.TabIndex = 33
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.BackColor = System.Drawing.SystemColors.Control
        Me.Label20.Font = New System.Drawing.Font("Arial", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.Fuchsia
        Me.Label20.Location = New System.Drawing.Point(598, 176)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(25, 10)
        Me.Label20.TabIndex = 608
        Me.Label20.Text = "F2 F8"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.SystemColors.Control
        Me.Label5.Font = New System.Drawing.Font("Arial", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Fuchsia
        Me.Label5.Location = New System.Drawing.Point(169, 45)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(25, 10)
        Me.Label5.TabIndex = 609
        Me.Label5.Text = "F2 F8"
        '
        'lbl9
        '
        Me.lbl9.BackColor = System.Drawing.Color.Gainsboro
        Me.lbl9.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl9.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl9.Location = New System.Drawing.Point(31, 209)
        Me.lbl9.Name = "lbl9"
        Me.lbl9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl9.Size = New System.Drawing.Size(598, 20)
        Me.lbl9.TabIndex = 610
        '
        'LabelRK
        '
        Me.LabelRK.BackColor = System.Drawing.SystemColors.Control
        Me.LabelRK.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LabelRK.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelRK.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelRK.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LabelRK.Location = New System.Drawing.Point(632, 209)
        Me.LabelRK.Name = "LabelRK"
        Me.LabelRK.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LabelRK.Size = New System.Drawing.Size(63, 20)
        Me.LabelRK.TabIndex = 611
        Me.LabelRK.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'T0
        '
        Me.T0.BackColor = System.Drawing.Color.Transparent
        Me.T0.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.T0.Cursor = System.Windows.Forms.Cursors.Default
        Me.T0.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.T0.Location = New System.Drawing.Point(162, 9)
        Me.T0.Name = "T0"
        Me.T0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T0.Size = New System.Drawing.Size(49, 19)
        Me.T0.TabIndex = 612
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label14.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Fuchsia
        Me.Label14.Location = New System.Drawing.Point(88, 107)
        Me.Label14.Name = "Label14"
        Me.Label14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label14.Size = New System.Drawing.Size(146, 14)
        Me.Label14.TabIndex = 613
        Me.Label14.Text = "1-NAPLATI 2 = ISPLATI"
        '
        'frmGkNalogBlagajna
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(729, 531)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.T0)
        Me.Controls.Add(Me.LabelRK)
        Me.Controls.Add(Me.lbl9)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.lblNaziv)
        Me.Controls.Add(Me.lblHELP)
        Me.Controls.Add(Me.cmdNov)
        Me.Controls.Add(Me.cmdIspravka)
        Me.Controls.Add(Me.cmdUnos)
        Me.Controls.Add(Me.cmdKraj)
        Me.Controls.Add(Me.cmdStampa)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.T10)
        Me.Controls.Add(Me.T9)
        Me.Controls.Add(Me.T8)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.lbl8)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.lbl7)
        Me.Controls.Add(Me.lbl6)
        Me.Controls.Add(Me.lbl5)
        Me.Controls.Add(Me.lbl4)
        Me.Controls.Add(Me.T7)
        Me.Controls.Add(Me.T6)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me._lbl_5)
        Me.Controls.Add(Me.T5)
        Me.Controls.Add(Me.T4)
        Me.Controls.Add(Me.T3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me._lbl_3)
        Me.Controls.Add(Me.Zaglavlje)
        Me.Controls.Add(Me.Line1)
        Me.Controls.Add(Me.T1)
        Me.Controls.Add(Me.T2)
        Me.Controls.Add(Me._lbl_2)
        Me.Controls.Add(Me._lbl_1)
        Me.Controls.Add(Me.lb0)
        Me.Controls.Add(Me._lbl_0)
        Me.MaximizeBox = False
        Me.Name = "frmGkNalogBlagajna"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "NALOG BALGAJNA"
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents lb0 As System.Windows.Forms.Label
    Public WithEvents _lbl_0 As System.Windows.Forms.Label
    Public WithEvents T1 As System.Windows.Forms.TextBox
    Public WithEvents T2 As System.Windows.Forms.TextBox
    Public WithEvents _lbl_2 As System.Windows.Forms.Label
    Public WithEvents _lbl_1 As System.Windows.Forms.Label
    Friend WithEvents Zaglavlje As System.Windows.Forms.Label
    Public WithEvents Line1 As System.Windows.Forms.Label
    Public WithEvents T5 As System.Windows.Forms.TextBox
    Public WithEvents T4 As System.Windows.Forms.TextBox
    Public WithEvents T3 As System.Windows.Forms.TextBox
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents _lbl_3 As System.Windows.Forms.Label
    Public WithEvents _lbl_5 As System.Windows.Forms.Label
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents T6 As System.Windows.Forms.TextBox
    Public WithEvents T7 As System.Windows.Forms.TextBox
    Public WithEvents lbl4 As System.Windows.Forms.Label
    Public WithEvents lbl5 As System.Windows.Forms.Label
    Public WithEvents lbl6 As System.Windows.Forms.Label
    Public WithEvents lbl7 As System.Windows.Forms.Label
    Public WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents lbl8 As System.Windows.Forms.Label
    Public WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Public WithEvents Label8 As System.Windows.Forms.Label
    Public WithEvents Label9 As System.Windows.Forms.Label
    Public WithEvents T8 As System.Windows.Forms.TextBox
    Public WithEvents T9 As System.Windows.Forms.TextBox
    Public WithEvents T10 As System.Windows.Forms.TextBox
    Public WithEvents Label10 As System.Windows.Forms.Label
    Public WithEvents Label11 As System.Windows.Forms.Label
    Public WithEvents Label12 As System.Windows.Forms.Label
    Public WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Public WithEvents cmdNov As System.Windows.Forms.Button
    Public WithEvents cmdIspravka As System.Windows.Forms.Button
    Public WithEvents cmdUnos As System.Windows.Forms.Button
    Public WithEvents cmdKraj As System.Windows.Forms.Button
    Public WithEvents cmdStampa As System.Windows.Forms.Button
    Public WithEvents lblHELP As System.Windows.Forms.Label
    Public WithEvents lblNaziv As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Public WithEvents lbl9 As System.Windows.Forms.Label
    Public WithEvents LabelRK As System.Windows.Forms.Label
    Friend WithEvents Opis As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Dug As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Pot As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents KontoS As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PkontoS As System.Windows.Forms.DataGridViewTextBoxColumn
    Public WithEvents T0 As System.Windows.Forms.Label
    Public WithEvents Label14 As System.Windows.Forms.Label
End Class
