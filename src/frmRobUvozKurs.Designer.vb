<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRobUvozKurs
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lblNaziv = New System.Windows.Forms.Label()
        Me.lblHELP = New System.Windows.Forms.Label()
        Me.cmdKraj = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'T1
        '
        Me.T1.AcceptsReturn = True
        Me.T1.Location = New System.Drawing.Point(120, 14)
        Me.T1.MaxLength = 2
        Me.T1.Name = "T1"
        Me.T1.Size = New System.Drawing.Size(25, 20)
        Me.T1.TabIndex = 0
        '
        'T2
        '
        Me.T2.AcceptsReturn = True
        Me.T2.Enabled = False
        Me.T2.Location = New System.Drawing.Point(150, 14)
        Me.T2.MaxLength = 2
        Me.T2.Name = "T2"
        Me.T2.Size = New System.Drawing.Size(25, 20)
        Me.T2.TabIndex = 1
        '
        'T3
        '
        Me.T3.AcceptsReturn = True
        Me.T3.Enabled = False
        Me.T3.Location = New System.Drawing.Point(180, 14)
        Me.T3.MaxLength = 4
        Me.T3.Name = "T3"
        Me.T3.Size = New System.Drawing.Size(40, 20)
        Me.T3.TabIndex = 2
        '
        'T4
        '
        Me.T4.AcceptsReturn = True
        Me.T4.Enabled = False
        Me.T4.Location = New System.Drawing.Point(120, 40)
        Me.T4.MaxLength = 5
        Me.T4.Name = "T4"
        Me.T4.Size = New System.Drawing.Size(50, 20)
        Me.T4.TabIndex = 3
        '
        'T5
        '
        Me.T5.AcceptsReturn = True
        Me.T5.Enabled = False
        Me.T5.Location = New System.Drawing.Point(120, 66)
        Me.T5.MaxLength = 15
        Me.T5.Name = "T5"
        Me.T5.Size = New System.Drawing.Size(100, 20)
        Me.T5.TabIndex = 4
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(20, 18)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(95, 15)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "DATUM"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(20, 44)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(95, 15)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "VALUTA"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(20, 70)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(95, 15)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "KURS"
        '
        'lblNaziv
        '
        Me.lblNaziv.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lblNaziv.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblNaziv.Location = New System.Drawing.Point(178, 40)
        Me.lblNaziv.Name = "lblNaziv"
        Me.lblNaziv.Size = New System.Drawing.Size(180, 20)
        Me.lblNaziv.TabIndex = 8
        '
        'lblHELP
        '
        Me.lblHELP.Location = New System.Drawing.Point(20, 98)
        Me.lblHELP.Name = "lblHELP"
        Me.lblHELP.Size = New System.Drawing.Size(338, 15)
        Me.lblHELP.TabIndex = 9
        Me.lblHELP.Text = "ENTER=napred   ESC=nazad   F2=nalazenje valute"
        '
        'cmdKraj
        '
        Me.cmdKraj.Location = New System.Drawing.Point(284, 120)
        Me.cmdKraj.Name = "cmdKraj"
        Me.cmdKraj.Size = New System.Drawing.Size(74, 24)
        Me.cmdKraj.TabIndex = 10
        Me.cmdKraj.Text = "&Kraj"
        Me.cmdKraj.UseVisualStyleBackColor = True
        '
        'frmRobUvozKurs
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(378, 156)
        Me.Controls.Add(Me.T1)
        Me.Controls.Add(Me.T2)
        Me.Controls.Add(Me.T3)
        Me.Controls.Add(Me.T4)
        Me.Controls.Add(Me.T5)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.lblNaziv)
        Me.Controls.Add(Me.lblHELP)
        Me.Controls.Add(Me.cmdKraj)
        Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MaximizeBox = False
        Me.Name = "frmRobUvozKurs"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "KURS ZA UVOZ"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents T1 As System.Windows.Forms.TextBox
    Public WithEvents T2 As System.Windows.Forms.TextBox
    Public WithEvents T3 As System.Windows.Forms.TextBox
    Public WithEvents T4 As System.Windows.Forms.TextBox
    Public WithEvents T5 As System.Windows.Forms.TextBox
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents lblNaziv As System.Windows.Forms.Label
    Public WithEvents lblHELP As System.Windows.Forms.Label
    Public WithEvents cmdKraj As System.Windows.Forms.Button
End Class
