<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmGkKarticaSif
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.CrystalReportViewer1 = New CrystalDecisions.Windows.Forms.CrystalReportViewer
        Me.T3 = New System.Windows.Forms.TextBox
        Me.T4 = New System.Windows.Forms.TextBox
        Me.T5 = New System.Windows.Forms.TextBox
        Me.T6 = New System.Windows.Forms.TextBox
        Me.T7 = New System.Windows.Forms.TextBox
        Me.T8 = New System.Windows.Forms.TextBox
        Me.T2 = New System.Windows.Forms.TextBox
        Me.T1 = New System.Windows.Forms.TextBox
        Me.cmdPrikazi = New System.Windows.Forms.Button
        Me.cmdKraj = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.T9 = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'CrystalReportViewer1
        '
        Me.CrystalReportViewer1.ActiveViewIndex = -1
        Me.CrystalReportViewer1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CrystalReportViewer1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.CrystalReportViewer1.Location = New System.Drawing.Point(0, 81)
        Me.CrystalReportViewer1.Name = "CrystalReportViewer1"
        Me.CrystalReportViewer1.SelectionFormula = ""
        Me.CrystalReportViewer1.Size = New System.Drawing.Size(929, 599)
        Me.CrystalReportViewer1.TabIndex = 222
        Me.CrystalReportViewer1.ViewTimeSelectionFormula = ""
        '
        'T3
        '
        Me.T3.Location = New System.Drawing.Point(313, 42)
        Me.T3.MaxLength = 2
        Me.T3.Name = "T3"
        Me.T3.Size = New System.Drawing.Size(25, 20)
        Me.T3.TabIndex = 2
        '
        'T4
        '
        Me.T4.Location = New System.Drawing.Point(348, 42)
        Me.T4.MaxLength = 2
        Me.T4.Name = "T4"
        Me.T4.Size = New System.Drawing.Size(25, 20)
        Me.T4.TabIndex = 3
        '
        'T5
        '
        Me.T5.Location = New System.Drawing.Point(384, 42)
        Me.T5.MaxLength = 2
        Me.T5.Name = "T5"
        Me.T5.Size = New System.Drawing.Size(25, 20)
        Me.T5.TabIndex = 4
        '
        'T6
        '
        Me.T6.Location = New System.Drawing.Point(451, 42)
        Me.T6.MaxLength = 2
        Me.T6.Name = "T6"
        Me.T6.Size = New System.Drawing.Size(25, 20)
        Me.T6.TabIndex = 5
        '
        'T7
        '
        Me.T7.Location = New System.Drawing.Point(487, 42)
        Me.T7.MaxLength = 2
        Me.T7.Name = "T7"
        Me.T7.Size = New System.Drawing.Size(25, 20)
        Me.T7.TabIndex = 6
        '
        'T8
        '
        Me.T8.Location = New System.Drawing.Point(523, 42)
        Me.T8.MaxLength = 2
        Me.T8.Name = "T8"
        Me.T8.Size = New System.Drawing.Size(25, 20)
        Me.T8.TabIndex = 7
        '
        'T2
        '
        Me.T2.Location = New System.Drawing.Point(452, 12)
        Me.T2.MaxLength = 6
        Me.T2.Name = "T2"
        Me.T2.Size = New System.Drawing.Size(73, 20)
        Me.T2.TabIndex = 1
        '
        'T1
        '
        Me.T1.Location = New System.Drawing.Point(313, 13)
        Me.T1.MaxLength = 6
        Me.T1.Name = "T1"
        Me.T1.Size = New System.Drawing.Size(73, 20)
        Me.T1.TabIndex = 0
        '
        'cmdPrikazi
        '
        Me.cmdPrikazi.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.cmdPrikazi.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdPrikazi.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPrikazi.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPrikazi.Location = New System.Drawing.Point(10, 22)
        Me.cmdPrikazi.Name = "cmdPrikazi"
        Me.cmdPrikazi.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdPrikazi.Size = New System.Drawing.Size(76, 36)
        Me.cmdPrikazi.TabIndex = 8
        Me.cmdPrikazi.Text = "&Prikazi"
        Me.cmdPrikazi.UseVisualStyleBackColor = False
        '
        'cmdKraj
        '
        Me.cmdKraj.BackColor = System.Drawing.SystemColors.Control
        Me.cmdKraj.BackgroundImage = My.Resources.Resources.Bitmap5
        Me.cmdKraj.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmdKraj.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdKraj.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdKraj.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdKraj.Location = New System.Drawing.Point(89, 22)
        Me.cmdKraj.Name = "cmdKraj"
        Me.cmdKraj.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdKraj.Size = New System.Drawing.Size(76, 36)
        Me.cmdKraj.TabIndex = 9
        Me.cmdKraj.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(243, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(64, 13)
        Me.Label1.TabIndex = 223
        Me.Label1.Text = "KONTO OD"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(423, 15)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(23, 13)
        Me.Label2.TabIndex = 224
        Me.Label2.Text = "DO"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(243, 45)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(65, 13)
        Me.Label3.TabIndex = 225
        Me.Label3.Text = "DATUM OD"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(423, 45)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(23, 13)
        Me.Label4.TabIndex = 226
        Me.Label4.Text = "DO"
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(512, 46)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(10, 16)
        Me.Label5.TabIndex = 227
        Me.Label5.Text = "/"
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(477, 46)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(10, 16)
        Me.Label6.TabIndex = 228
        Me.Label6.Text = "/"
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(373, 44)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label7.Size = New System.Drawing.Size(10, 16)
        Me.Label7.TabIndex = 229
        Me.Label7.Text = "/"
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(338, 45)
        Me.Label8.Name = "Label8"
        Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label8.Size = New System.Drawing.Size(10, 16)
        Me.Label8.TabIndex = 230
        Me.Label8.Text = "/"
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(780, 58)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(125, 17)
        Me.CheckBox1.TabIndex = 231
        Me.CheckBox1.Text = "Skok na novu stranu"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'T9
        '
        Me.T9.Location = New System.Drawing.Point(777, 22)
        Me.T9.Name = "T9"
        Me.T9.Size = New System.Drawing.Size(17, 20)
        Me.T9.TabIndex = 232
        Me.T9.Text = "3"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(800, 25)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(111, 13)
        Me.Label9.TabIndex = 233
        Me.Label9.Text = "Na koliko cifara konto"
        '
        'frmGkKarticaSif
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Lavender
        Me.ClientSize = New System.Drawing.Size(929, 680)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.T9)
        Me.Controls.Add(Me.CheckBox1)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.T1)
        Me.Controls.Add(Me.T2)
        Me.Controls.Add(Me.T8)
        Me.Controls.Add(Me.T7)
        Me.Controls.Add(Me.T6)
        Me.Controls.Add(Me.T5)
        Me.Controls.Add(Me.T4)
        Me.Controls.Add(Me.T3)
        Me.Controls.Add(Me.CrystalReportViewer1)
        Me.Controls.Add(Me.cmdKraj)
        Me.Controls.Add(Me.cmdPrikazi)
        Me.MaximizeBox = False
        Me.Name = "frmGkKarticaSif"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "KARTICA GLAVNE KNJIGE"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents CrystalReportViewer1 As CrystalDecisions.Windows.Forms.CrystalReportViewer
	Friend WithEvents T3 As System.Windows.Forms.TextBox
	Friend WithEvents T4 As System.Windows.Forms.TextBox
	Friend WithEvents T5 As System.Windows.Forms.TextBox
	Friend WithEvents T6 As System.Windows.Forms.TextBox
	Friend WithEvents T7 As System.Windows.Forms.TextBox
	Friend WithEvents T8 As System.Windows.Forms.TextBox
	Friend WithEvents T2 As System.Windows.Forms.TextBox
	Friend WithEvents T1 As System.Windows.Forms.TextBox
    Public WithEvents cmdPrikazi As System.Windows.Forms.Button
    Public WithEvents cmdKraj As System.Windows.Forms.Button
	Friend WithEvents Label1 As System.Windows.Forms.Label
	Friend WithEvents Label2 As System.Windows.Forms.Label
	Friend WithEvents Label3 As System.Windows.Forms.Label
	Friend WithEvents Label4 As System.Windows.Forms.Label
	Public WithEvents Label5 As System.Windows.Forms.Label
	Public WithEvents Label6 As System.Windows.Forms.Label
	Public WithEvents Label7 As System.Windows.Forms.Label
	Public WithEvents Label8 As System.Windows.Forms.Label
	Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents T9 As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
#End Region
End Class
