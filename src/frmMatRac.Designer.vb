<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMatRac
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
        Me.T7 = New System.Windows.Forms.TextBox()
        Me.T8 = New System.Windows.Forms.TextBox()
        Me._Label1_0 = New System.Windows.Forms.Label()
        Me._Label1_1 = New System.Windows.Forms.Label()
        Me._Label1_2 = New System.Windows.Forms.Label()
        Me._Label1_3 = New System.Windows.Forms.Label()
        Me.lbl4 = New System.Windows.Forms.Label()
        Me._Label1_4 = New System.Windows.Forms.Label()
        Me._Label1_5 = New System.Windows.Forms.Label()
        Me._Label1_6 = New System.Windows.Forms.Label()
        Me._Label1_7 = New System.Windows.Forms.Label()
        Me.lblTip = New System.Windows.Forms.Label()
        Me.lblHELP = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lbl21 = New System.Windows.Forms.Label()
        Me.cmdStampaj = New System.Windows.Forms.Button()
        Me.cmdKraj = New System.Windows.Forms.Button()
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
        Me.T2.MaxLength = 50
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
        Me.T3.Size = New System.Drawing.Size(305, 20)
        Me.T3.TabIndex = 2
        '
        'T4
        '
        Me.T4.AcceptsReturn = True
        Me.T4.Enabled = False
        Me.T4.Location = New System.Drawing.Point(167, 86)
        Me.T4.MaxLength = 10
        Me.T4.Name = "T4"
        Me.T4.Size = New System.Drawing.Size(80, 20)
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
        'T7
        '
        Me.T7.AcceptsReturn = True
        Me.T7.Enabled = False
        Me.T7.Location = New System.Drawing.Point(167, 158)
        Me.T7.MaxLength = 1
        Me.T7.Name = "T7"
        Me.T7.Size = New System.Drawing.Size(33, 20)
        Me.T7.TabIndex = 6
        '
        'T8
        '
        Me.T8.AcceptsReturn = True
        Me.T8.Enabled = False
        Me.T8.Location = New System.Drawing.Point(167, 182)
        Me.T8.MaxLength = 3
        Me.T8.Name = "T8"
        Me.T8.Size = New System.Drawing.Size(33, 20)
        Me.T8.TabIndex = 7
        '
        '_Label1_0
        '
        Me._Label1_0.Location = New System.Drawing.Point(23, 19)
        Me._Label1_0.Name = "_Label1_0"
        Me._Label1_0.Size = New System.Drawing.Size(140, 15)
        Me._Label1_0.TabIndex = 8
        Me._Label1_0.Text = "SIFRA OBJEKTA"
        '
        '_Label1_1
        '
        Me._Label1_1.Location = New System.Drawing.Point(23, 43)
        Me._Label1_1.Name = "_Label1_1"
        Me._Label1_1.Size = New System.Drawing.Size(140, 15)
        Me._Label1_1.TabIndex = 9
        Me._Label1_1.Text = "NAZIV"
        '
        '_Label1_2
        '
        Me._Label1_2.Location = New System.Drawing.Point(23, 67)
        Me._Label1_2.Name = "_Label1_2"
        Me._Label1_2.Size = New System.Drawing.Size(140, 15)
        Me._Label1_2.TabIndex = 10
        Me._Label1_2.Text = "MESTO"
        '
        '_Label1_3
        '
        Me._Label1_3.Location = New System.Drawing.Point(23, 91)
        Me._Label1_3.Name = "_Label1_3"
        Me._Label1_3.Size = New System.Drawing.Size(140, 15)
        Me._Label1_3.TabIndex = 11
        Me._Label1_3.Text = "KONTO"
        '
        'lbl4
        '
        Me.lbl4.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lbl4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl4.Location = New System.Drawing.Point(255, 86)
        Me.lbl4.Name = "lbl4"
        Me.lbl4.Size = New System.Drawing.Size(225, 20)
        Me.lbl4.TabIndex = 12
        '
        '_Label1_4
        '
        Me._Label1_4.Location = New System.Drawing.Point(23, 115)
        Me._Label1_4.Name = "_Label1_4"
        Me._Label1_4.Size = New System.Drawing.Size(140, 15)
        Me._Label1_4.TabIndex = 13
        Me._Label1_4.Text = "CENA (PN/VP/MP)"
        '
        '_Label1_5
        '
        Me._Label1_5.Location = New System.Drawing.Point(23, 139)
        Me._Label1_5.Name = "_Label1_5"
        Me._Label1_5.Size = New System.Drawing.Size(140, 15)
        Me._Label1_5.TabIndex = 14
        Me._Label1_5.Text = "INDIKATOR 2"
        '
        '_Label1_6
        '
        Me._Label1_6.Location = New System.Drawing.Point(23, 163)
        Me._Label1_6.Name = "_Label1_6"
        Me._Label1_6.Size = New System.Drawing.Size(140, 15)
        Me._Label1_6.TabIndex = 15
        Me._Label1_6.Text = "TIP OBJEKTA"
        '
        '_Label1_7
        '
        Me._Label1_7.Location = New System.Drawing.Point(23, 187)
        Me._Label1_7.Name = "_Label1_7"
        Me._Label1_7.Size = New System.Drawing.Size(140, 15)
        Me._Label1_7.TabIndex = 16
        Me._Label1_7.Text = "INDIKATOR"
        '
        'lblTip
        '
        Me.lblTip.Location = New System.Drawing.Point(23, 216)
        Me.lblTip.Name = "lblTip"
        Me.lblTip.Size = New System.Drawing.Size(474, 15)
        Me.lblTip.TabIndex = 17
        Me.lblTip.Text = "TIP: 0=veleprodaja 1=maloprodaja 2=proizvodnja 3=komision 4=materijal 9=usluge"
        '
        'lblHELP
        '
        Me.lblHELP.Location = New System.Drawing.Point(23, 236)
        Me.lblHELP.Name = "lblHELP"
        Me.lblHELP.Size = New System.Drawing.Size(474, 15)
        Me.lblHELP.TabIndex = 18
        Me.lblHELP.Text = "ENTER=napred   ESC=nazad   F2=nalazenje   F11=brisanje   F12=kraj rada"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(23, 266)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(81, 15)
        Me.Label2.TabIndex = 19
        Me.Label2.Text = "Najveca sifra"
        '
        'lbl21
        '
        Me.lbl21.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lbl21.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl21.Location = New System.Drawing.Point(110, 262)
        Me.lbl21.Name = "lbl21"
        Me.lbl21.Size = New System.Drawing.Size(100, 20)
        Me.lbl21.TabIndex = 20
        '
        'cmdStampaj
        '
        Me.cmdStampaj.Location = New System.Drawing.Point(337, 262)
        Me.cmdStampaj.Name = "cmdStampaj"
        Me.cmdStampaj.Size = New System.Drawing.Size(74, 24)
        Me.cmdStampaj.TabIndex = 21
        Me.cmdStampaj.Text = "Stampaj"
        Me.cmdStampaj.UseVisualStyleBackColor = True
        '
        'cmdKraj
        '
        Me.cmdKraj.Location = New System.Drawing.Point(420, 262)
        Me.cmdKraj.Name = "cmdKraj"
        Me.cmdKraj.Size = New System.Drawing.Size(74, 24)
        Me.cmdKraj.TabIndex = 22
        Me.cmdKraj.Text = "&Kraj"
        Me.cmdKraj.UseVisualStyleBackColor = True
        '
        'frmMatRac
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(520, 298)
        Me.Controls.Add(Me.T1)
        Me.Controls.Add(Me.T2)
        Me.Controls.Add(Me.T3)
        Me.Controls.Add(Me.T4)
        Me.Controls.Add(Me.T5)
        Me.Controls.Add(Me.T6)
        Me.Controls.Add(Me.T7)
        Me.Controls.Add(Me.T8)
        Me.Controls.Add(Me._Label1_0)
        Me.Controls.Add(Me._Label1_1)
        Me.Controls.Add(Me._Label1_2)
        Me.Controls.Add(Me._Label1_3)
        Me.Controls.Add(Me.lbl4)
        Me.Controls.Add(Me._Label1_4)
        Me.Controls.Add(Me._Label1_5)
        Me.Controls.Add(Me._Label1_6)
        Me.Controls.Add(Me._Label1_7)
        Me.Controls.Add(Me.lblTip)
        Me.Controls.Add(Me.lblHELP)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.lbl21)
        Me.Controls.Add(Me.cmdStampaj)
        Me.Controls.Add(Me.cmdKraj)
        Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MaximizeBox = False
        Me.Name = "frmMatRac"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "RACUNOPOLAGACI"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents T1 As System.Windows.Forms.TextBox
    Public WithEvents T2 As System.Windows.Forms.TextBox
    Public WithEvents T3 As System.Windows.Forms.TextBox
    Public WithEvents T4 As System.Windows.Forms.TextBox
    Public WithEvents T5 As System.Windows.Forms.TextBox
    Public WithEvents T6 As System.Windows.Forms.TextBox
    Public WithEvents T7 As System.Windows.Forms.TextBox
    Public WithEvents T8 As System.Windows.Forms.TextBox
    Public WithEvents _Label1_0 As System.Windows.Forms.Label
    Public WithEvents _Label1_1 As System.Windows.Forms.Label
    Public WithEvents _Label1_2 As System.Windows.Forms.Label
    Public WithEvents _Label1_3 As System.Windows.Forms.Label
    Public WithEvents lbl4 As System.Windows.Forms.Label
    Public WithEvents _Label1_4 As System.Windows.Forms.Label
    Public WithEvents _Label1_5 As System.Windows.Forms.Label
    Public WithEvents _Label1_6 As System.Windows.Forms.Label
    Public WithEvents _Label1_7 As System.Windows.Forms.Label
    Public WithEvents lblTip As System.Windows.Forms.Label
    Public WithEvents lblHELP As System.Windows.Forms.Label
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents lbl21 As System.Windows.Forms.Label
    Public WithEvents cmdStampaj As System.Windows.Forms.Button
    Public WithEvents cmdKraj As System.Windows.Forms.Button
End Class
