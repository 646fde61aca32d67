<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRobNormativ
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmRobNormativ))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lbl0 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lbl1 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lbl2 = New System.Windows.Forms.Label()
        Me.Line1 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.cmdKraj = New System.Windows.Forms.Button()
        Me.lblHELP = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.T0 = New System.Windows.Forms.TextBox()
        Me.T1 = New System.Windows.Forms.TextBox()
        Me.T2 = New System.Windows.Forms.TextBox()
        Me.T3 = New System.Windows.Forms.TextBox()
        Me.T4 = New System.Windows.Forms.TextBox()
        Me.T5 = New System.Windows.Forms.TextBox()
        Me.T6 = New System.Windows.Forms.TextBox()
        Me.cmdStampa = New System.Windows.Forms.Button()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.Materijal = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.UtrJm = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Rezerva = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Grupa = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Indikator = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(119, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(32, 13)
        Me.Label1.TabIndex = 200
        Me.Label1.Text = "Firma"
        '
        'lbl0
        '
        Me.lbl0.AutoSize = True
        Me.lbl0.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl0.Location = New System.Drawing.Point(262, 9)
        Me.lbl0.Name = "lbl0"
        Me.lbl0.Size = New System.Drawing.Size(2, 15)
        Me.lbl0.TabIndex = 232
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(32, 58)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(119, 13)
        Me.Label2.TabIndex = 300
        Me.Label2.Text = "Sifra gotovog proizvoda"
        '
        'lbl1
        '
        Me.lbl1.AutoSize = True
        Me.lbl1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl1.Location = New System.Drawing.Point(262, 58)
        Me.lbl1.Name = "lbl1"
        Me.lbl1.Size = New System.Drawing.Size(123, 15)
        Me.lbl1.TabIndex = 222
        Me.lbl1.Text = "                                      "
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(76, 106)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(75, 13)
        Me.Label3.TabIndex = 520
        Me.Label3.Text = "Sifra materijala"
        '
        'lbl2
        '
        Me.lbl2.AutoSize = True
        Me.lbl2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl2.Location = New System.Drawing.Point(262, 99)
        Me.lbl2.Name = "lbl2"
        Me.lbl2.Size = New System.Drawing.Size(42, 15)
        Me.lbl2.TabIndex = 323
        Me.lbl2.Text = "           " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Line1
        '
        Me.Line1.BackColor = System.Drawing.Color.Blue
        Me.Line1.Location = New System.Drawing.Point(-4, 133)
        Me.Line1.Name = "Line1"
        Me.Line1.Size = New System.Drawing.Size(600, 1)
        Me.Line1.TabIndex = 117
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(31, 151)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(120, 13)
        Me.Label4.TabIndex = 118
        Me.Label4.Text = "Utrosak po jedinici mere"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(104, 191)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(47, 13)
        Me.Label5.TabIndex = 121
        Me.Label5.Text = "Rezerva"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(115, 228)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(36, 13)
        Me.Label6.TabIndex = 122
        Me.Label6.Text = "Grupa"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(103, 264)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(48, 13)
        Me.Label7.TabIndex = 124
        Me.Label7.Text = "Indikator"
        '
        'cmdKraj
        '
        Me.cmdKraj.BackColor = System.Drawing.SystemColors.Control
        Me.cmdKraj.BackgroundImage = Global.Brarimex.My.Resources.Resources.Bitmap5
        Me.cmdKraj.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmdKraj.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdKraj.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdKraj.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdKraj.Location = New System.Drawing.Point(511, 473)
        Me.cmdKraj.Name = "cmdKraj"
        Me.cmdKraj.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdKraj.Size = New System.Drawing.Size(73, 36)
        Me.cmdKraj.TabIndex = 452
        Me.cmdKraj.TabStop = False
        Me.cmdKraj.UseVisualStyleBackColor = False
        '
        'lblHELP
        '
        Me.lblHELP.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblHELP.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblHELP.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHELP.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblHELP.Location = New System.Drawing.Point(12, 429)
        Me.lblHELP.Name = "lblHELP"
        Me.lblHELP.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblHELP.Size = New System.Drawing.Size(573, 33)
        Me.lblHELP.TabIndex = 454
        Me.lblHELP.Text = "ENTER=napred  ESC=nazad  F2=nalazenje  F8=Nov  F12=kraj rada  "
        Me.lblHELP.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(211, 264)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(131, 13)
        Me.Label8.TabIndex = 455
        Me.Label8.Text = "0-Materijal ili 1-Poluprizvod"
        '
        'T0
        '
        Me.T0.Enabled = False
        Me.T0.Location = New System.Drawing.Point(179, 6)
        Me.T0.Name = "T0"
        Me.T0.Size = New System.Drawing.Size(57, 20)
        Me.T0.TabIndex = 0
        '
        'T1
        '
        Me.T1.AcceptsReturn = True
        Me.T1.BackColor = System.Drawing.Color.White
        Me.T1.Location = New System.Drawing.Point(179, 55)
        Me.T1.MaxLength = 20
        Me.T1.Name = "T1"
        Me.T1.Size = New System.Drawing.Size(57, 20)
        Me.T1.TabIndex = 1
        '
        'T2
        '
        Me.T2.AcceptsReturn = True
        Me.T2.BackColor = System.Drawing.Color.White
        Me.T2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T2.Enabled = False
        Me.T2.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.T2.Location = New System.Drawing.Point(179, 99)
        Me.T2.MaxLength = 20
        Me.T2.Name = "T2"
        Me.T2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T2.Size = New System.Drawing.Size(57, 20)
        Me.T2.TabIndex = 2
        '
        'T3
        '
        Me.T3.AcceptsReturn = True
        Me.T3.BackColor = System.Drawing.Color.White
        Me.T3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T3.Enabled = False
        Me.T3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.T3.Location = New System.Drawing.Point(179, 148)
        Me.T3.MaxLength = 20
        Me.T3.Name = "T3"
        Me.T3.Size = New System.Drawing.Size(100, 20)
        Me.T3.TabIndex = 3
        Me.T3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'T4
        '
        Me.T4.AcceptsReturn = True
        Me.T4.BackColor = System.Drawing.Color.White
        Me.T4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T4.Enabled = False
        Me.T4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.T4.Location = New System.Drawing.Point(179, 184)
        Me.T4.MaxLength = 20
        Me.T4.Name = "T4"
        Me.T4.Size = New System.Drawing.Size(100, 20)
        Me.T4.TabIndex = 4
        '
        'T5
        '
        Me.T5.AcceptsReturn = True
        Me.T5.BackColor = System.Drawing.Color.White
        Me.T5.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T5.Enabled = False
        Me.T5.Location = New System.Drawing.Point(179, 225)
        Me.T5.Name = "T5"
        Me.T5.Size = New System.Drawing.Size(26, 20)
        Me.T5.TabIndex = 5
        '
        'T6
        '
        Me.T6.AcceptsReturn = True
        Me.T6.BackColor = System.Drawing.Color.White
        Me.T6.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T6.Enabled = False
        Me.T6.Location = New System.Drawing.Point(179, 261)
        Me.T6.MaxLength = 1
        Me.T6.Name = "T6"
        Me.T6.Size = New System.Drawing.Size(26, 20)
        Me.T6.TabIndex = 6
        '
        'cmdStampa
        '
        Me.cmdStampa.AccessibleRole = System.Windows.Forms.AccessibleRole.Grip
        Me.cmdStampa.BackColor = System.Drawing.SystemColors.Control
        Me.cmdStampa.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdStampa.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdStampa.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdStampa.Location = New System.Drawing.Point(432, 473)
        Me.cmdStampa.Name = "cmdStampa"
        Me.cmdStampa.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdStampa.Size = New System.Drawing.Size(73, 36)
        Me.cmdStampa.TabIndex = 521
        Me.cmdStampa.TabStop = False
        Me.cmdStampa.Text = "&Stampa"
        Me.cmdStampa.UseVisualStyleBackColor = False
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.BackColor = System.Drawing.SystemColors.Control
        Me.Label29.Font = New System.Drawing.Font("Arial", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.Fuchsia
        Me.Label29.Location = New System.Drawing.Point(213, 45)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(25, 10)
        Me.Label29.TabIndex = 542
        Me.Label29.Text = "F2 F8"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.SystemColors.Control
        Me.Label9.Font = New System.Drawing.Font("Arial", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Fuchsia
        Me.Label9.Location = New System.Drawing.Point(213, 89)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(25, 10)
        Me.Label9.TabIndex = 543
        Me.Label9.Text = "F2 F8"
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Materijal, Me.UtrJm, Me.Rezerva, Me.Grupa, Me.Indikator})
        Me.DataGridView1.Location = New System.Drawing.Point(12, 287)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.RowHeadersVisible = False
        Me.DataGridView1.Size = New System.Drawing.Size(572, 139)
        Me.DataGridView1.TabIndex = 544
        '
        'Materijal
        '
        Me.Materijal.DataPropertyName = "SifMaterijala"
        Me.Materijal.HeaderText = "Materijal"
        Me.Materijal.Name = "Materijal"
        '
        'UtrJm
        '
        Me.UtrJm.DataPropertyName = "UtrJm"
        Me.UtrJm.HeaderText = "UtrJm"
        Me.UtrJm.Name = "UtrJm"
        '
        'Rezerva
        '
        Me.Rezerva.DataPropertyName = "Rezerva"
        Me.Rezerva.HeaderText = "Rezerva"
        Me.Rezerva.Name = "Rezerva"
        '
        'Grupa
        '
        Me.Grupa.DataPropertyName = "Grupa"
        Me.Grupa.HeaderText = "Grupa"
        Me.Grupa.Name = "Grupa"
        '
        'Indikator
        '
        Me.Indikator.DataPropertyName = "Indikator"
        Me.Indikator.HeaderText = "Indikator"
        Me.Indikator.Name = "Indikator"
        '
        'frmRobNormativ
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(596, 525)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label29)
        Me.Controls.Add(Me.cmdStampa)
        Me.Controls.Add(Me.T6)
        Me.Controls.Add(Me.T5)
        Me.Controls.Add(Me.T4)
        Me.Controls.Add(Me.T3)
        Me.Controls.Add(Me.T2)
        Me.Controls.Add(Me.T1)
        Me.Controls.Add(Me.T0)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.lblHELP)
        Me.Controls.Add(Me.cmdKraj)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Line1)
        Me.Controls.Add(Me.lbl2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.lbl1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.lbl0)
        Me.Controls.Add(Me.Label1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmRobNormativ"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "NORMATIV"
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lbl0 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lbl1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lbl2 As System.Windows.Forms.Label
    Public WithEvents Line1 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Public WithEvents cmdKraj As System.Windows.Forms.Button
    Public WithEvents lblHELP As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents T0 As System.Windows.Forms.TextBox
    Friend WithEvents T1 As System.Windows.Forms.TextBox
    Friend WithEvents T4 As System.Windows.Forms.TextBox
    Friend WithEvents T5 As System.Windows.Forms.TextBox
    Friend WithEvents T6 As System.Windows.Forms.TextBox
    Public WithEvents T2 As System.Windows.Forms.TextBox
    Public WithEvents T3 As System.Windows.Forms.TextBox
    Public WithEvents cmdStampa As System.Windows.Forms.Button
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents Materijal As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents UtrJm As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Rezerva As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Grupa As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Indikator As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
