<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmGkBilansUspehaIspravka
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
			If Disposing Then
				If Not components Is Nothing Then
					components.Dispose()
				End If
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
		Me.txtFirma = New System.Windows.Forms.Label
		Me.txtSifra = New System.Windows.Forms.Label
		Me._lbl_0 = New System.Windows.Forms.Label
		Me.cmdKraj = New System.Windows.Forms.Button
		Me.lblHELP = New System.Windows.Forms.Label
		Me.T1 = New System.Windows.Forms.TextBox
		Me.T2 = New System.Windows.Forms.TextBox
		Me.T3 = New System.Windows.Forms.TextBox
		Me._Label1_0 = New System.Windows.Forms.Label
		Me._Label1_1 = New System.Windows.Forms.Label
		Me._Label1_2 = New System.Windows.Forms.Label
		Me.lb1 = New System.Windows.Forms.Label
		Me.lb2 = New System.Windows.Forms.Label
		Me.lb3 = New System.Windows.Forms.Label
		Me.lb4 = New System.Windows.Forms.Label
		Me.lb5 = New System.Windows.Forms.Label
		Me.lb6 = New System.Windows.Forms.Label
		Me.lb7 = New System.Windows.Forms.Label
		Me.lb8 = New System.Windows.Forms.Label
		Me.lb9 = New System.Windows.Forms.Label
		Me.lb10 = New System.Windows.Forms.Label
		Me.lb11 = New System.Windows.Forms.Label
		Me.lb12 = New System.Windows.Forms.Label
		Me.lb13 = New System.Windows.Forms.Label
		Me.lb14 = New System.Windows.Forms.Label
		Me.lb15 = New System.Windows.Forms.Label
		Me.lb16 = New System.Windows.Forms.Label
		Me.lb17 = New System.Windows.Forms.Label
		Me.lb18 = New System.Windows.Forms.Label
		Me.lb19 = New System.Windows.Forms.Label
		Me.SuspendLayout()
		Me.txtFirma.AutoSize = True
		Me.txtFirma.BackColor = System.Drawing.Color.Lavender
		Me.txtFirma.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.txtFirma.Location = New System.Drawing.Point(111, 9)
		Me.txtFirma.Name = "txtFirma"
		Me.txtFirma.Size = New System.Drawing.Size(255, 15)
		Me.txtFirma.TabIndex = 65
		Me.txtFirma.Text = "                                                                        " & _
		"          "
		Me.txtSifra.AutoSize = True
		Me.txtSifra.BackColor = System.Drawing.Color.Lavender
		Me.txtSifra.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.txtSifra.Location = New System.Drawing.Point(63, 9)
		Me.txtSifra.Name = "txtSifra"
		Me.txtSifra.Size = New System.Drawing.Size(42, 15)
		Me.txtSifra.TabIndex = 64
		Me.txtSifra.Text = "           "
		Me._lbl_0.BackColor = System.Drawing.SystemColors.Control
		Me._lbl_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._lbl_0.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._lbl_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me._lbl_0.Location = New System.Drawing.Point(12, 9)
		Me._lbl_0.Name = "_lbl_0"
		Me._lbl_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._lbl_0.Size = New System.Drawing.Size(45, 20)
		Me._lbl_0.TabIndex = 63
		Me._lbl_0.Text = "FIRMA"
		Me.cmdKraj.BackColor = System.Drawing.SystemColors.Control
		Me.cmdKraj.BackgroundImage = My.Resources.Resources.Bitmap5
		Me.cmdKraj.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
		Me.cmdKraj.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdKraj.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdKraj.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdKraj.Location = New System.Drawing.Point(418, 296)
		Me.cmdKraj.Name = "cmdKraj"
		Me.cmdKraj.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdKraj.Size = New System.Drawing.Size(73, 35)
		Me.cmdKraj.TabIndex = 122
		Me.cmdKraj.UseVisualStyleBackColor = False
		Me.lblHELP.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
		Me.lblHELP.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblHELP.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblHELP.ForeColor = System.Drawing.SystemColors.ActiveCaption
		Me.lblHELP.Location = New System.Drawing.Point(12, 262)
		Me.lblHELP.Name = "lblHELP"
		Me.lblHELP.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblHELP.Size = New System.Drawing.Size(479, 29)
		Me.lblHELP.TabIndex = 123
		Me.lblHELP.Text = "ENTER=napred   ESC=nazad   F2=nalazenje   F11=brisanje   F12=kraj rada"
		Me.lblHELP.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.T1.BackColor = System.Drawing.SystemColors.Window
		Me.T1.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.T1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.T1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.T1.Location = New System.Drawing.Point(111, 39)
		Me.T1.MaxLength = 5
		Me.T1.Name = "T1"
		Me.T1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.T1.Size = New System.Drawing.Size(73, 20)
		Me.T1.TabIndex = 0
		Me.T2.AcceptsReturn = True
		Me.T2.BackColor = System.Drawing.SystemColors.Window
		Me.T2.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.T2.Enabled = False
		Me.T2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.T2.ForeColor = System.Drawing.SystemColors.WindowText
		Me.T2.Location = New System.Drawing.Point(12, 92)
		Me.T2.MaxLength = 30
		Me.T2.Name = "T2"
		Me.T2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.T2.Size = New System.Drawing.Size(211, 20)
		Me.T2.TabIndex = 1
		Me.T2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.T3.AcceptsReturn = True
		Me.T3.BackColor = System.Drawing.SystemColors.Window
		Me.T3.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.T3.Enabled = False
		Me.T3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.T3.ForeColor = System.Drawing.SystemColors.WindowText
		Me.T3.Location = New System.Drawing.Point(280, 92)
		Me.T3.MaxLength = 10
		Me.T3.Name = "T3"
		Me.T3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.T3.Size = New System.Drawing.Size(211, 20)
		Me.T3.TabIndex = 2
		Me.T3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me._Label1_0.BackColor = System.Drawing.SystemColors.Control
		Me._Label1_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_0.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label1_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label1_0.Location = New System.Drawing.Point(12, 42)
		Me._Label1_0.Name = "_Label1_0"
		Me._Label1_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_0.Size = New System.Drawing.Size(61, 20)
		Me._Label1_0.TabIndex = 132
		Me._Label1_0.Text = "AOP"
		Me._Label1_1.BackColor = System.Drawing.SystemColors.Control
		Me._Label1_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label1_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label1_1.Location = New System.Drawing.Point(32, 70)
		Me._Label1_1.Name = "_Label1_1"
		Me._Label1_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_1.Size = New System.Drawing.Size(131, 20)
		Me._Label1_1.TabIndex = 131
		Me._Label1_1.Text = "PRETHODNA GODINA"
		Me._Label1_1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me._Label1_2.BackColor = System.Drawing.SystemColors.Control
		Me._Label1_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label1_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label1_2.Location = New System.Drawing.Point(320, 70)
		Me._Label1_2.Name = "_Label1_2"
		Me._Label1_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_2.Size = New System.Drawing.Size(132, 20)
		Me._Label1_2.TabIndex = 130
		Me._Label1_2.Text = "TEKUCA GODINA"
		Me._Label1_2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.lb1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.lb1.Location = New System.Drawing.Point(12, 119)
		Me.lb1.Name = "lb1"
		Me.lb1.Size = New System.Drawing.Size(33, 23)
		Me.lb1.TabIndex = 133
		Me.lb1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.lb2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.lb2.Location = New System.Drawing.Point(44, 119)
		Me.lb2.Name = "lb2"
		Me.lb2.Size = New System.Drawing.Size(33, 23)
		Me.lb2.TabIndex = 134
		Me.lb2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.lb3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.lb3.Location = New System.Drawing.Point(76, 119)
		Me.lb3.Name = "lb3"
		Me.lb3.Size = New System.Drawing.Size(31, 23)
		Me.lb3.TabIndex = 135
		Me.lb3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.lb4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.lb4.Location = New System.Drawing.Point(106, 119)
		Me.lb4.Name = "lb4"
		Me.lb4.Size = New System.Drawing.Size(33, 23)
		Me.lb4.TabIndex = 136
		Me.lb4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.lb5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.lb5.Location = New System.Drawing.Point(138, 119)
		Me.lb5.Name = "lb5"
		Me.lb5.Size = New System.Drawing.Size(33, 23)
		Me.lb5.TabIndex = 137
		Me.lb5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.lb6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.lb6.Location = New System.Drawing.Point(170, 119)
		Me.lb6.Name = "lb6"
		Me.lb6.Size = New System.Drawing.Size(33, 23)
		Me.lb6.TabIndex = 138
		Me.lb6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.lb7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.lb7.Location = New System.Drawing.Point(202, 119)
		Me.lb7.Name = "lb7"
		Me.lb7.Size = New System.Drawing.Size(33, 23)
		Me.lb7.TabIndex = 139
		Me.lb7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.lb8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.lb8.Location = New System.Drawing.Point(234, 119)
		Me.lb8.Name = "lb8"
		Me.lb8.Size = New System.Drawing.Size(33, 23)
		Me.lb8.TabIndex = 140
		Me.lb8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.lb9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.lb9.Location = New System.Drawing.Point(266, 119)
		Me.lb9.Name = "lb9"
		Me.lb9.Size = New System.Drawing.Size(33, 23)
		Me.lb9.TabIndex = 141
		Me.lb9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.lb10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.lb10.Location = New System.Drawing.Point(298, 119)
		Me.lb10.Name = "lb10"
		Me.lb10.Size = New System.Drawing.Size(33, 23)
		Me.lb10.TabIndex = 142
		Me.lb10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.lb11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.lb11.Location = New System.Drawing.Point(330, 119)
		Me.lb11.Name = "lb11"
		Me.lb11.Size = New System.Drawing.Size(33, 23)
		Me.lb11.TabIndex = 143
		Me.lb11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.lb12.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.lb12.Location = New System.Drawing.Point(362, 119)
		Me.lb12.Name = "lb12"
		Me.lb12.Size = New System.Drawing.Size(33, 23)
		Me.lb12.TabIndex = 144
		Me.lb12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.lb13.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.lb13.Location = New System.Drawing.Point(394, 119)
		Me.lb13.Name = "lb13"
		Me.lb13.Size = New System.Drawing.Size(33, 23)
		Me.lb13.TabIndex = 145
		Me.lb13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.lb14.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.lb14.Location = New System.Drawing.Point(426, 119)
		Me.lb14.Name = "lb14"
		Me.lb14.Size = New System.Drawing.Size(33, 23)
		Me.lb14.TabIndex = 146
		Me.lb14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.lb15.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.lb15.Location = New System.Drawing.Point(458, 119)
		Me.lb15.Name = "lb15"
		Me.lb15.Size = New System.Drawing.Size(33, 23)
		Me.lb15.TabIndex = 147
		Me.lb15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.lb16.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.lb16.Location = New System.Drawing.Point(12, 150)
		Me.lb16.Name = "lb16"
		Me.lb16.Size = New System.Drawing.Size(383, 23)
		Me.lb16.TabIndex = 148
		Me.lb16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.lb17.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.lb17.Location = New System.Drawing.Point(12, 177)
		Me.lb17.Name = "lb17"
		Me.lb17.Size = New System.Drawing.Size(383, 23)
		Me.lb17.TabIndex = 149
		Me.lb17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.lb18.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.lb18.Location = New System.Drawing.Point(12, 204)
		Me.lb18.Name = "lb18"
		Me.lb18.Size = New System.Drawing.Size(383, 23)
		Me.lb18.TabIndex = 150
		Me.lb18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.lb19.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.lb19.Location = New System.Drawing.Point(12, 230)
		Me.lb19.Name = "lb19"
		Me.lb19.Size = New System.Drawing.Size(383, 23)
		Me.lb19.TabIndex = 151
		Me.lb19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.ClientSize = New System.Drawing.Size(505, 343)
		Me.Controls.Add(Me.lb19)
		Me.Controls.Add(Me.lb18)
		Me.Controls.Add(Me.lb17)
		Me.Controls.Add(Me.lb16)
		Me.Controls.Add(Me.lb15)
		Me.Controls.Add(Me.lb14)
		Me.Controls.Add(Me.lb13)
		Me.Controls.Add(Me.lb12)
		Me.Controls.Add(Me.lb11)
		Me.Controls.Add(Me.lb10)
		Me.Controls.Add(Me.lb9)
		Me.Controls.Add(Me.lb8)
		Me.Controls.Add(Me.lb7)
		Me.Controls.Add(Me.lb6)
		Me.Controls.Add(Me.lb5)
		Me.Controls.Add(Me.lb4)
		Me.Controls.Add(Me.lb3)
		Me.Controls.Add(Me.lb2)
		Me.Controls.Add(Me.lb1)
		Me.Controls.Add(Me.T1)
		Me.Controls.Add(Me.T2)
		Me.Controls.Add(Me.T3)
		Me.Controls.Add(Me._Label1_0)
		Me.Controls.Add(Me._Label1_1)
		Me.Controls.Add(Me._Label1_2)
		Me.Controls.Add(Me.cmdKraj)
		Me.Controls.Add(Me.lblHELP)
		Me.Controls.Add(Me.txtFirma)
		Me.Controls.Add(Me.txtSifra)
		Me.Controls.Add(Me._lbl_0)
		Me.MaximizeBox = False
		Me.Name = "frmGkBilansUspehaIspravka"
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
		Me.Text = "BILANS USPEHA"
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
#End Region 
    Public WithEvents cmdKraj As System.Windows.Forms.Button
    Public WithEvents lblHELP As System.Windows.Forms.Label
    Public WithEvents T1 As System.Windows.Forms.TextBox
    Public WithEvents T2 As System.Windows.Forms.TextBox
    Public WithEvents T3 As System.Windows.Forms.TextBox
    Public WithEvents _Label1_0 As System.Windows.Forms.Label
    Public WithEvents _Label1_1 As System.Windows.Forms.Label
    Public WithEvents _Label1_2 As System.Windows.Forms.Label
    Friend WithEvents lb1 As System.Windows.Forms.Label
    Friend WithEvents lb2 As System.Windows.Forms.Label
    Friend WithEvents lb3 As System.Windows.Forms.Label
    Friend WithEvents lb4 As System.Windows.Forms.Label
    Friend WithEvents lb5 As System.Windows.Forms.Label
    Friend WithEvents lb6 As System.Windows.Forms.Label
    Friend WithEvents lb7 As System.Windows.Forms.Label
    Friend WithEvents lb8 As System.Windows.Forms.Label
    Friend WithEvents lb9 As System.Windows.Forms.Label
    Friend WithEvents lb10 As System.Windows.Forms.Label
    Friend WithEvents lb11 As System.Windows.Forms.Label
    Friend WithEvents lb12 As System.Windows.Forms.Label
    Friend WithEvents lb13 As System.Windows.Forms.Label
    Friend WithEvents lb14 As System.Windows.Forms.Label
    Friend WithEvents lb15 As System.Windows.Forms.Label
    Friend WithEvents lb16 As System.Windows.Forms.Label
    Friend WithEvents lb17 As System.Windows.Forms.Label
    Friend WithEvents lb18 As System.Windows.Forms.Label
    Friend WithEvents lb19 As System.Windows.Forms.Label
End Class
