<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEVRILIXKorisnik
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
        Me._Label1_0 = New System.Windows.Forms.Label()
        Me._Label1_1 = New System.Windows.Forms.Label()
        Me._Label1_2 = New System.Windows.Forms.Label()
        Me._Label1_3 = New System.Windows.Forms.Label()
        Me.lblHELP = New System.Windows.Forms.Label()
        Me.cmdKraj = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'T1
        '
        Me.T1.AcceptsReturn = True
        Me.T1.Location = New System.Drawing.Point(167, 14)
        Me.T1.MaxLength = 50
        Me.T1.Name = "T1"
        Me.T1.Size = New System.Drawing.Size(200, 20)
        Me.T1.TabIndex = 0
        '
        'T2
        '
        Me.T2.AcceptsReturn = True
        Me.T2.Enabled = False
        Me.T2.Location = New System.Drawing.Point(167, 38)
        Me.T2.MaxLength = 50
        Me.T2.Name = "T2"
        Me.T2.Size = New System.Drawing.Size(200, 20)
        Me.T2.TabIndex = 1
        '
        'T3
        '
        Me.T3.AcceptsReturn = True
        Me.T3.Enabled = False
        Me.T3.Location = New System.Drawing.Point(167, 62)
        Me.T3.MaxLength = 3
        Me.T3.Name = "T3"
        Me.T3.Size = New System.Drawing.Size(33, 20)
        Me.T3.TabIndex = 2
        '
        'T4
        '
        Me.T4.AcceptsReturn = True
        Me.T4.Enabled = False
        Me.T4.Location = New System.Drawing.Point(167, 86)
        Me.T4.MaxLength = 50
        Me.T4.Name = "T4"
        Me.T4.Size = New System.Drawing.Size(305, 20)
        Me.T4.TabIndex = 3
        '
        '_Label1_0
        '
        Me._Label1_0.Location = New System.Drawing.Point(23, 19)
        Me._Label1_0.Name = "_Label1_0"
        Me._Label1_0.Size = New System.Drawing.Size(140, 15)
        Me._Label1_0.TabIndex = 4
        Me._Label1_0.Text = "KORISNIK"
        '
        '_Label1_1
        '
        Me._Label1_1.Location = New System.Drawing.Point(23, 43)
        Me._Label1_1.Name = "_Label1_1"
        Me._Label1_1.Size = New System.Drawing.Size(140, 15)
        Me._Label1_1.TabIndex = 5
        Me._Label1_1.Text = "LOZINKA"
        '
        '_Label1_2
        '
        Me._Label1_2.Location = New System.Drawing.Point(23, 67)
        Me._Label1_2.Name = "_Label1_2"
        Me._Label1_2.Size = New System.Drawing.Size(140, 15)
        Me._Label1_2.TabIndex = 6
        Me._Label1_2.Text = "NIVO"
        '
        '_Label1_3
        '
        Me._Label1_3.Location = New System.Drawing.Point(23, 91)
        Me._Label1_3.Name = "_Label1_3"
        Me._Label1_3.Size = New System.Drawing.Size(140, 15)
        Me._Label1_3.TabIndex = 7
        Me._Label1_3.Text = "NAPOMENA (POCETNA FORMA)"
        '
        'lblHELP
        '
        Me.lblHELP.Location = New System.Drawing.Point(23, 120)
        Me.lblHELP.Name = "lblHELP"
        Me.lblHELP.Size = New System.Drawing.Size(474, 15)
        Me.lblHELP.TabIndex = 8
        Me.lblHELP.Text = "ENTER=napred   ESC=nazad   F11=brisanje   F12=kraj rada"
        '
        'cmdKraj
        '
        Me.cmdKraj.Location = New System.Drawing.Point(420, 150)
        Me.cmdKraj.Name = "cmdKraj"
        Me.cmdKraj.Size = New System.Drawing.Size(74, 24)
        Me.cmdKraj.TabIndex = 9
        Me.cmdKraj.Text = "&Kraj"
        Me.cmdKraj.UseVisualStyleBackColor = True
        '
        'frmEVRILIXKorisnik
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(520, 186)
        Me.Controls.Add(Me.T1)
        Me.Controls.Add(Me.T2)
        Me.Controls.Add(Me.T3)
        Me.Controls.Add(Me.T4)
        Me.Controls.Add(Me._Label1_0)
        Me.Controls.Add(Me._Label1_1)
        Me.Controls.Add(Me._Label1_2)
        Me.Controls.Add(Me._Label1_3)
        Me.Controls.Add(Me.lblHELP)
        Me.Controls.Add(Me.cmdKraj)
        Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MaximizeBox = False
        Me.Name = "frmEVRILIXKorisnik"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "KORISNICI"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents T1 As System.Windows.Forms.TextBox
    Public WithEvents T2 As System.Windows.Forms.TextBox
    Public WithEvents T3 As System.Windows.Forms.TextBox
    Public WithEvents T4 As System.Windows.Forms.TextBox
    Public WithEvents _Label1_0 As System.Windows.Forms.Label
    Public WithEvents _Label1_1 As System.Windows.Forms.Label
    Public WithEvents _Label1_2 As System.Windows.Forms.Label
    Public WithEvents _Label1_3 As System.Windows.Forms.Label
    Public WithEvents lblHELP As System.Windows.Forms.Label
    Public WithEvents cmdKraj As System.Windows.Forms.Button
End Class
