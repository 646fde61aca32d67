<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRadnjeVraceniP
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmRadnjeVraceniP))
        Me.lbl1 = New System.Windows.Forms.Label
        Me.txtKomitent = New System.Windows.Forms.TextBox
        Me.T0 = New System.Windows.Forms.TextBox
        Me.cmdPrikazi = New System.Windows.Forms.Button
        Me.cmdKraj = New System.Windows.Forms.Button
        Me.CrystalReportViewer1 = New CrystalDecisions.Windows.Forms.CrystalReportViewer
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.T6 = New System.Windows.Forms.TextBox
        Me.T5 = New System.Windows.Forms.TextBox
        Me.T4 = New System.Windows.Forms.TextBox
        Me.T3 = New System.Windows.Forms.TextBox
        Me.T2 = New System.Windows.Forms.TextBox
        Me.T1 = New System.Windows.Forms.TextBox
        Me.SuspendLayout()
        '
        'lbl1
        '
        Me.lbl1.BackColor = System.Drawing.Color.Transparent
        Me.lbl1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl1.Location = New System.Drawing.Point(12, 15)
        Me.lbl1.Name = "lbl1"
        Me.lbl1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl1.Size = New System.Drawing.Size(142, 17)
        Me.lbl1.TabIndex = 19
        Me.lbl1.Text = "SIFRA DOBAVLJACA"
        '
        'txtKomitent
        '
        Me.txtKomitent.AcceptsReturn = True
        Me.txtKomitent.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.txtKomitent.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtKomitent.Enabled = False
        Me.txtKomitent.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtKomitent.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtKomitent.Location = New System.Drawing.Point(56, 35)
        Me.txtKomitent.MaxLength = 0
        Me.txtKomitent.Name = "txtKomitent"
        Me.txtKomitent.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtKomitent.Size = New System.Drawing.Size(201, 20)
        Me.txtKomitent.TabIndex = 18
        Me.txtKomitent.TabStop = False
        '
        'T0
        '
        Me.T0.AcceptsReturn = True
        Me.T0.BackColor = System.Drawing.SystemColors.Window
        Me.T0.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T0.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T0.Location = New System.Drawing.Point(15, 35)
        Me.T0.MaxLength = 5
        Me.T0.Name = "T0"
        Me.T0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T0.Size = New System.Drawing.Size(41, 20)
        Me.T0.TabIndex = 15
        Me.T0.Text = "  "
        '
        'cmdPrikazi
        '
        Me.cmdPrikazi.BackColor = System.Drawing.Color.Lavender
        Me.cmdPrikazi.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdPrikazi.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPrikazi.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPrikazi.Location = New System.Drawing.Point(670, 16)
        Me.cmdPrikazi.Name = "cmdPrikazi"
        Me.cmdPrikazi.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdPrikazi.Size = New System.Drawing.Size(73, 36)
        Me.cmdPrikazi.TabIndex = 33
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
        Me.cmdKraj.Location = New System.Drawing.Point(749, 16)
        Me.cmdKraj.Name = "cmdKraj"
        Me.cmdKraj.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdKraj.Size = New System.Drawing.Size(73, 36)
        Me.cmdKraj.TabIndex = 35
        Me.cmdKraj.UseVisualStyleBackColor = False
        '
        'CrystalReportViewer1
        '
        Me.CrystalReportViewer1.ActiveViewIndex = -1
        Me.CrystalReportViewer1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CrystalReportViewer1.Location = New System.Drawing.Point(-1, 67)
        Me.CrystalReportViewer1.Name = "CrystalReportViewer1"
        Me.CrystalReportViewer1.SelectionFormula = ""
        Me.CrystalReportViewer1.Size = New System.Drawing.Size(846, 609)
        Me.CrystalReportViewer1.TabIndex = 36
        Me.CrystalReportViewer1.ViewTimeSelectionFormula = ""
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(420, 37)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(23, 13)
        Me.Label8.TabIndex = 61
        Me.Label8.Text = "DO"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(279, 36)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(23, 13)
        Me.Label7.TabIndex = 60
        Me.Label7.Text = "OD"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(509, 36)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(12, 13)
        Me.Label6.TabIndex = 59
        Me.Label6.Text = "/"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(473, 36)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(12, 13)
        Me.Label5.TabIndex = 58
        Me.Label5.Text = "/"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(368, 35)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(12, 13)
        Me.Label4.TabIndex = 57
        Me.Label4.Text = "/"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(332, 36)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(12, 13)
        Me.Label1.TabIndex = 56
        Me.Label1.Text = "/"
        '
        'T6
        '
        Me.T6.Location = New System.Drawing.Point(521, 32)
        Me.T6.Name = "T6"
        Me.T6.Size = New System.Drawing.Size(24, 20)
        Me.T6.TabIndex = 55
        '
        'T5
        '
        Me.T5.Location = New System.Drawing.Point(485, 32)
        Me.T5.Name = "T5"
        Me.T5.Size = New System.Drawing.Size(24, 20)
        Me.T5.TabIndex = 54
        '
        'T4
        '
        Me.T4.Location = New System.Drawing.Point(449, 32)
        Me.T4.Name = "T4"
        Me.T4.Size = New System.Drawing.Size(24, 20)
        Me.T4.TabIndex = 53
        '
        'T3
        '
        Me.T3.Location = New System.Drawing.Point(380, 33)
        Me.T3.Name = "T3"
        Me.T3.Size = New System.Drawing.Size(24, 20)
        Me.T3.TabIndex = 52
        '
        'T2
        '
        Me.T2.Location = New System.Drawing.Point(344, 33)
        Me.T2.Name = "T2"
        Me.T2.Size = New System.Drawing.Size(24, 20)
        Me.T2.TabIndex = 51
        '
        'T1
        '
        Me.T1.Location = New System.Drawing.Point(308, 33)
        Me.T1.Name = "T1"
        Me.T1.Size = New System.Drawing.Size(24, 20)
        Me.T1.TabIndex = 50
        '
        'frmRadnjeVraceniP
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Lavender
        Me.ClientSize = New System.Drawing.Size(845, 675)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.T6)
        Me.Controls.Add(Me.T5)
        Me.Controls.Add(Me.T4)
        Me.Controls.Add(Me.T3)
        Me.Controls.Add(Me.T2)
        Me.Controls.Add(Me.T1)
        Me.Controls.Add(Me.CrystalReportViewer1)
        Me.Controls.Add(Me.cmdPrikazi)
        Me.Controls.Add(Me.cmdKraj)
        Me.Controls.Add(Me.lbl1)
        Me.Controls.Add(Me.txtKomitent)
        Me.Controls.Add(Me.T0)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmRadnjeVraceniP"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "VRACENI PROIZVODI"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents lbl1 As System.Windows.Forms.Label
    Public WithEvents txtKomitent As System.Windows.Forms.TextBox
    Public WithEvents T0 As System.Windows.Forms.TextBox
    Public WithEvents cmdPrikazi As System.Windows.Forms.Button
    Public WithEvents cmdKraj As System.Windows.Forms.Button
    Friend WithEvents CrystalReportViewer1 As CrystalDecisions.Windows.Forms.CrystalReportViewer
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents T6 As System.Windows.Forms.TextBox
    Friend WithEvents T5 As System.Windows.Forms.TextBox
    Friend WithEvents T4 As System.Windows.Forms.TextBox
    Friend WithEvents T3 As System.Windows.Forms.TextBox
    Friend WithEvents T2 As System.Windows.Forms.TextBox
    Friend WithEvents T1 As System.Windows.Forms.TextBox
End Class
