<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmGkGrupa
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> _
	Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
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
	Public WithEvents lbl21 As System.Windows.Forms.Label
	Public WithEvents cmdStampaj As System.Windows.Forms.Button
	Public WithEvents cmdKraj As System.Windows.Forms.Button
	Public WithEvents Label2 As System.Windows.Forms.Label
	Public WithEvents lblHELP As System.Windows.Forms.Label
	Friend WithEvents Label26 As System.Windows.Forms.Label
	Public WithEvents T1 As System.Windows.Forms.TextBox
	Public WithEvents T2 As System.Windows.Forms.TextBox
	Public WithEvents T3 As System.Windows.Forms.TextBox
	Public WithEvents T4 As System.Windows.Forms.TextBox
	Public WithEvents _Label1_0 As System.Windows.Forms.Label
	Public WithEvents _Label1_1 As System.Windows.Forms.Label
	Public WithEvents _Label1_2 As System.Windows.Forms.Label
	Public WithEvents _Label1_3 As System.Windows.Forms.Label
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponent()
		Me.lbl21 = New System.Windows.Forms.Label
		Me.cmdStampaj = New System.Windows.Forms.Button
		Me.cmdKraj = New System.Windows.Forms.Button
		Me.Label2 = New System.Windows.Forms.Label
		Me.lblHELP = New System.Windows.Forms.Label
		Me.Label26 = New System.Windows.Forms.Label
		Me.T1 = New System.Windows.Forms.TextBox
		Me.T2 = New System.Windows.Forms.TextBox
		Me.T3 = New System.Windows.Forms.TextBox
		Me.T4 = New System.Windows.Forms.TextBox
		Me._Label1_0 = New System.Windows.Forms.Label
		Me._Label1_1 = New System.Windows.Forms.Label
		Me._Label1_2 = New System.Windows.Forms.Label
		Me._Label1_3 = New System.Windows.Forms.Label
		Me.SuspendLayout()
		'
		'lbl21
		'
		Me.lbl21.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
		Me.lbl21.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.lbl21.Cursor = System.Windows.Forms.Cursors.Default
		Me.lbl21.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lbl21.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lbl21.Location = New System.Drawing.Point(111, 178)
		Me.lbl21.Name = "lbl21"
		Me.lbl21.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lbl21.Size = New System.Drawing.Size(73, 20)
		Me.lbl21.TabIndex = 573
		Me.lbl21.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'cmdStampaj
		'
		Me.cmdStampaj.BackColor = System.Drawing.SystemColors.Control
		Me.cmdStampaj.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
		Me.cmdStampaj.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdStampaj.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdStampaj.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdStampaj.Location = New System.Drawing.Point(296, 169)
		Me.cmdStampaj.Name = "cmdStampaj"
		Me.cmdStampaj.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdStampaj.Size = New System.Drawing.Size(73, 35)
		Me.cmdStampaj.TabIndex = 572
		Me.cmdStampaj.Text = "Stampaj"
		Me.cmdStampaj.UseVisualStyleBackColor = False
		'
		'cmdKraj
		'
		Me.cmdKraj.BackColor = System.Drawing.SystemColors.Control
		Me.cmdKraj.BackgroundImage = My.Resources.Resources.Bitmap5
		Me.cmdKraj.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
		Me.cmdKraj.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdKraj.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmdKraj.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdKraj.Location = New System.Drawing.Point(375, 169)
		Me.cmdKraj.Name = "cmdKraj"
		Me.cmdKraj.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdKraj.Size = New System.Drawing.Size(73, 35)
		Me.cmdKraj.TabIndex = 569
		Me.cmdKraj.UseVisualStyleBackColor = False
		'
		'Label2
		'
		Me.Label2.BackColor = System.Drawing.SystemColors.Control
		Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2.Location = New System.Drawing.Point(18, 179)
		Me.Label2.Name = "Label2"
		Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label2.Size = New System.Drawing.Size(81, 23)
		Me.Label2.TabIndex = 571
		Me.Label2.Text = "Najveca sifra"
		'
		'lblHELP
		'
		Me.lblHELP.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
		Me.lblHELP.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblHELP.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblHELP.ForeColor = System.Drawing.Color.Black
		Me.lblHELP.Location = New System.Drawing.Point(11, 130)
		Me.lblHELP.Name = "lblHELP"
		Me.lblHELP.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblHELP.Size = New System.Drawing.Size(434, 29)
		Me.lblHELP.TabIndex = 570
		Me.lblHELP.Text = "ENTER=napred   ESC=nazad   F2=nalazenje   F11=brisanje   F12=kraj rada"
		Me.lblHELP.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'Label26
		'
		Me.Label26.AutoSize = True
		Me.Label26.Font = New System.Drawing.Font("Arial", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label26.ForeColor = System.Drawing.Color.Fuchsia
		Me.Label26.Location = New System.Drawing.Point(194, 13)
		Me.Label26.Name = "Label26"
		Me.Label26.Size = New System.Drawing.Size(14, 10)
		Me.Label26.TabIndex = 568
		Me.Label26.Text = "F2"
		'
		'T1
		'
		Me.T1.BackColor = System.Drawing.SystemColors.Window
		Me.T1.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.T1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.T1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.T1.Location = New System.Drawing.Point(135, 23)
		Me.T1.MaxLength = 5
		Me.T1.Name = "T1"
		Me.T1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.T1.Size = New System.Drawing.Size(73, 20)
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
		Me.T2.Location = New System.Drawing.Point(135, 49)
		Me.T2.MaxLength = 30
		Me.T2.Name = "T2"
		Me.T2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.T2.Size = New System.Drawing.Size(313, 20)
		Me.T2.TabIndex = 1
		'
		'T3
		'
		Me.T3.AcceptsReturn = True
		Me.T3.BackColor = System.Drawing.SystemColors.Window
		Me.T3.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.T3.Enabled = False
		Me.T3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.T3.ForeColor = System.Drawing.SystemColors.WindowText
		Me.T3.Location = New System.Drawing.Point(135, 75)
		Me.T3.MaxLength = 10
		Me.T3.Name = "T3"
		Me.T3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.T3.Size = New System.Drawing.Size(73, 20)
		Me.T3.TabIndex = 2
		'
		'T4
		'
		Me.T4.AcceptsReturn = True
		Me.T4.BackColor = System.Drawing.SystemColors.Window
		Me.T4.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.T4.Enabled = False
		Me.T4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.T4.ForeColor = System.Drawing.SystemColors.WindowText
		Me.T4.Location = New System.Drawing.Point(135, 101)
		Me.T4.MaxLength = 20
		Me.T4.Name = "T4"
		Me.T4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.T4.Size = New System.Drawing.Size(309, 20)
		Me.T4.TabIndex = 3
		'
		'_Label1_0
		'
		Me._Label1_0.BackColor = System.Drawing.SystemColors.Control
		Me._Label1_0.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_0.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label1_0.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label1_0.Location = New System.Drawing.Point(15, 26)
		Me._Label1_0.Name = "_Label1_0"
		Me._Label1_0.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_0.Size = New System.Drawing.Size(84, 20)
		Me._Label1_0.TabIndex = 567
		Me._Label1_0.Text = "SIFRA"
		'
		'_Label1_1
		'
		Me._Label1_1.BackColor = System.Drawing.SystemColors.Control
		Me._Label1_1.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label1_1.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label1_1.Location = New System.Drawing.Point(15, 52)
		Me._Label1_1.Name = "_Label1_1"
		Me._Label1_1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_1.Size = New System.Drawing.Size(99, 20)
		Me._Label1_1.TabIndex = 566
		Me._Label1_1.Text = "NAZIV"
		'
		'_Label1_2
		'
		Me._Label1_2.BackColor = System.Drawing.SystemColors.Control
		Me._Label1_2.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label1_2.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label1_2.Location = New System.Drawing.Point(15, 78)
		Me._Label1_2.Name = "_Label1_2"
		Me._Label1_2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_2.Size = New System.Drawing.Size(114, 20)
		Me._Label1_2.TabIndex = 565
		Me._Label1_2.Text = "NIVO SABIRANJA"
		'
		'_Label1_3
		'
		Me._Label1_3.BackColor = System.Drawing.SystemColors.Control
		Me._Label1_3.Cursor = System.Windows.Forms.Cursors.Default
		Me._Label1_3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me._Label1_3.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Label1_3.Location = New System.Drawing.Point(15, 104)
		Me._Label1_3.Name = "_Label1_3"
		Me._Label1_3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me._Label1_3.Size = New System.Drawing.Size(84, 20)
		Me._Label1_3.TabIndex = 564
		Me._Label1_3.Text = "OPIS"
		'
		'frmGkGrupa
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.ClientSize = New System.Drawing.Size(459, 237)
		Me.Controls.Add(Me.lbl21)
		Me.Controls.Add(Me.cmdStampaj)
		Me.Controls.Add(Me.cmdKraj)
		Me.Controls.Add(Me.Label2)
		Me.Controls.Add(Me.lblHELP)
		Me.Controls.Add(Me.Label26)
		Me.Controls.Add(Me.T1)
		Me.Controls.Add(Me.T2)
		Me.Controls.Add(Me.T3)
		Me.Controls.Add(Me.T4)
		Me.Controls.Add(Me._Label1_0)
		Me.Controls.Add(Me._Label1_1)
		Me.Controls.Add(Me._Label1_2)
		Me.Controls.Add(Me._Label1_3)
		Me.Name = "frmGkGrupa"
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
		Me.Text = "Grupa"
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
#End Region 
End Class
