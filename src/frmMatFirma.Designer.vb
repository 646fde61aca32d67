<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMatFirma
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.T1 = New System.Windows.Forms.TextBox()
        Me.T2 = New System.Windows.Forms.TextBox()
        Me.T3 = New System.Windows.Forms.TextBox()
        Me.T4 = New System.Windows.Forms.TextBox()
        Me.T5 = New System.Windows.Forms.TextBox()
        Me.T6 = New System.Windows.Forms.TextBox()
        Me._Label1_0 = New System.Windows.Forms.Label()
        Me._Label1_1 = New System.Windows.Forms.Label()
        Me._Label1_2 = New System.Windows.Forms.Label()
        Me._Label1_3 = New System.Windows.Forms.Label()
        Me._Label1_4 = New System.Windows.Forms.Label()
        Me._Label1_5 = New System.Windows.Forms.Label()
        Me.lblHELP = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lbl21 = New System.Windows.Forms.Label()
        Me.cmdLogo = New System.Windows.Forms.Button()
        Me.cmdKraj = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.SuspendLayout()
        '
        'T1
        '
        Me.T1.AcceptsReturn = True
        Me.T1.Location = New System.Drawing.Point(167, 14)
        Me.T1.MaxLength = 5
        Me.T1.Name = "T1"
        Me.T1.Size = New System.Drawing.Size(50, 20)
        Me.T1.TabIndex = 0
        '
        'T2
        '
        Me.T2.AcceptsReturn = True
        Me.T2.Enabled = False
        Me.T2.Location = New System.Drawing.Point(167, 38)
        Me.T2.MaxLength = 100
        Me.T2.Name = "T2"
        Me.T2.Size = New System.Drawing.Size(305, 20)
        Me.T2.TabIndex = 1
        '
        'T3
        '
        Me.T3.AcceptsReturn = True
        Me.T3.Enabled = False
        Me.T3.Location = New System.Drawing.Point(167, 62)
        Me.T3.MaxLength = 50
        Me.T3.Name = "T3"
        Me.T3.Size = New System.Drawing.Size(200, 20)
        Me.T3.TabIndex = 2
        '
        'T4
        '
        Me.T4.AcceptsReturn = True
        Me.T4.Enabled = False
        Me.T4.Location = New System.Drawing.Point(167, 86)
        Me.T4.MaxLength = 5
        Me.T4.Name = "T4"
        Me.T4.Size = New System.Drawing.Size(50, 20)
        Me.T4.TabIndex = 3
        '
        'T5
        '
        Me.T5.AcceptsReturn = True
        Me.T5.Enabled = False
        Me.T5.Location = New System.Drawing.Point(167, 110)
        Me.T5.MaxLength = 2
        Me.T5.Name = "T5"
        Me.T5.Size = New System.Drawing.Size(33, 20)
        Me.T5.TabIndex = 4
        '
        'T6
        '
        Me.T6.AcceptsReturn = True
        Me.T6.Enabled = False
        Me.T6.Location = New System.Drawing.Point(167, 134)
        Me.T6.MaxLength = 3
        Me.T6.Name = "T6"
        Me.T6.Size = New System.Drawing.Size(33, 20)
        Me.T6.TabIndex = 5
        '
        '_Label1_0
        '
        Me._Label1_0.Location = New System.Drawing.Point(23, 19)
        Me._Label1_0.Name = "_Label1_0"
        Me._Label1_0.Size = New System.Drawing.Size(140, 15)
        Me._Label1_0.TabIndex = 6
        Me._Label1_0.Text = "SIFRA FIRME"
        '
        '_Label1_1
        '
        Me._Label1_1.Location = New System.Drawing.Point(23, 43)
        Me._Label1_1.Name = "_Label1_1"
        Me._Label1_1.Size = New System.Drawing.Size(140, 15)
        Me._Label1_1.TabIndex = 7
        Me._Label1_1.Text = "NAZIV"
        '
        '_Label1_2
        '
        Me._Label1_2.Location = New System.Drawing.Point(23, 67)
        Me._Label1_2.Name = "_Label1_2"
        Me._Label1_2.Size = New System.Drawing.Size(140, 15)
        Me._Label1_2.TabIndex = 8
        Me._Label1_2.Text = "MESTO"
        '
        '_Label1_3
        '
        Me._Label1_3.Location = New System.Drawing.Point(23, 91)
        Me._Label1_3.Name = "_Label1_3"
        Me._Label1_3.Size = New System.Drawing.Size(140, 15)
        Me._Label1_3.TabIndex = 9
        Me._Label1_3.Text = "SIFARNIK"
        '
        '_Label1_4
        '
        Me._Label1_4.Location = New System.Drawing.Point(23, 115)
        Me._Label1_4.Name = "_Label1_4"
        Me._Label1_4.Size = New System.Drawing.Size(140, 15)
        Me._Label1_4.TabIndex = 10
        Me._Label1_4.Text = "PDV (DA/NE)"
        '
        '_Label1_5
        '
        Me._Label1_5.Location = New System.Drawing.Point(23, 139)
        Me._Label1_5.Name = "_Label1_5"
        Me._Label1_5.Size = New System.Drawing.Size(140, 15)
        Me._Label1_5.TabIndex = 11
        Me._Label1_5.Text = "TIP FAKTURE"
        '
        'lblHELP
        '
        Me.lblHELP.Location = New System.Drawing.Point(23, 168)
        Me.lblHELP.Name = "lblHELP"
        Me.lblHELP.Size = New System.Drawing.Size(474, 15)
        Me.lblHELP.TabIndex = 12
        Me.lblHELP.Text = "ENTER=napred   ESC=nazad   F2=nalazenje   F11=brisanje   F12=kraj rada"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(23, 202)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(81, 15)
        Me.Label2.TabIndex = 13
        Me.Label2.Text = "Najveca sifra"
        '
        'lbl21
        '
        Me.lbl21.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lbl21.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl21.Location = New System.Drawing.Point(110, 198)
        Me.lbl21.Name = "lbl21"
        Me.lbl21.Size = New System.Drawing.Size(100, 20)
        Me.lbl21.TabIndex = 14
        '
        'cmdLogo
        '
        Me.cmdLogo.Location = New System.Drawing.Point(437, 198)
        Me.cmdLogo.Name = "cmdLogo"
        Me.cmdLogo.Size = New System.Drawing.Size(74, 24)
        Me.cmdLogo.TabIndex = 15
        Me.cmdLogo.Text = "&Logo"
        Me.cmdLogo.UseVisualStyleBackColor = True
        '
        'cmdKraj
        '
        Me.cmdKraj.Location = New System.Drawing.Point(520, 198)
        Me.cmdKraj.Name = "cmdKraj"
        Me.cmdKraj.Size = New System.Drawing.Size(74, 24)
        Me.cmdKraj.TabIndex = 16
        Me.cmdKraj.Text = "&Kraj"
        Me.cmdKraj.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox1.Location = New System.Drawing.Point(490, 14)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(110, 110)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1.TabStop = False
        '
        'frmMatFirma
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(620, 234)
        Me.Controls.Add(Me.T1)
        Me.Controls.Add(Me.T2)
        Me.Controls.Add(Me.T3)
        Me.Controls.Add(Me.T4)
        Me.Controls.Add(Me.T5)
        Me.Controls.Add(Me.T6)
        Me.Controls.Add(Me._Label1_0)
        Me.Controls.Add(Me._Label1_1)
        Me.Controls.Add(Me._Label1_2)
        Me.Controls.Add(Me._Label1_3)
        Me.Controls.Add(Me._Label1_4)
        Me.Controls.Add(Me._Label1_5)
        Me.Controls.Add(Me.lblHELP)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.lbl21)
        Me.Controls.Add(Me.cmdLogo)
        Me.Controls.Add(Me.cmdKraj)
        Me.Controls.Add(Me.PictureBox1)
        Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MaximizeBox = False
        Me.Name = "frmMatFirma"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "FIRME"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents T1 As System.Windows.Forms.TextBox
    Public WithEvents T2 As System.Windows.Forms.TextBox
    Public WithEvents T3 As System.Windows.Forms.TextBox
    Public WithEvents T4 As System.Windows.Forms.TextBox
    Public WithEvents T5 As System.Windows.Forms.TextBox
    Public WithEvents T6 As System.Windows.Forms.TextBox
    Public WithEvents _Label1_0 As System.Windows.Forms.Label
    Public WithEvents _Label1_1 As System.Windows.Forms.Label
    Public WithEvents _Label1_2 As System.Windows.Forms.Label
    Public WithEvents _Label1_3 As System.Windows.Forms.Label
    Public WithEvents _Label1_4 As System.Windows.Forms.Label
    Public WithEvents _Label1_5 As System.Windows.Forms.Label
    Public WithEvents lblHELP As System.Windows.Forms.Label
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents lbl21 As System.Windows.Forms.Label
    Public WithEvents cmdLogo As System.Windows.Forms.Button
    Public WithEvents cmdKraj As System.Windows.Forms.Button
    Public WithEvents PictureBox1 As System.Windows.Forms.PictureBox
End Class
