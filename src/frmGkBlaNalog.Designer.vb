<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmGkBlaNalog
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
        Me.cmdPrikazi = New System.Windows.Forms.Button
        Me.cmdKraj = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.T1 = New System.Windows.Forms.TextBox
        Me.T2 = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.CrystalReportViewer1 = New CrystalDecisions.Windows.Forms.CrystalReportViewer
        Me.T3 = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'cmdPrikazi
        '
        Me.cmdPrikazi.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.cmdPrikazi.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdPrikazi.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPrikazi.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPrikazi.Location = New System.Drawing.Point(4, 6)
        Me.cmdPrikazi.Name = "cmdPrikazi"
        Me.cmdPrikazi.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdPrikazi.Size = New System.Drawing.Size(73, 36)
        Me.cmdPrikazi.TabIndex = 9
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
        Me.cmdKraj.Location = New System.Drawing.Point(83, 6)
        Me.cmdKraj.Name = "cmdKraj"
        Me.cmdKraj.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdKraj.Size = New System.Drawing.Size(73, 36)
        Me.cmdKraj.TabIndex = 11
        Me.cmdKraj.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(406, 17)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(98, 13)
        Me.Label1.TabIndex = 12
        Me.Label1.Text = "VRSTA NAOLOGA"
        '
        'T1
        '
        Me.T1.Location = New System.Drawing.Point(320, 13)
        Me.T1.Name = "T1"
        Me.T1.Size = New System.Drawing.Size(58, 20)
        Me.T1.TabIndex = 0
        '
        'T2
        '
        Me.T2.Location = New System.Drawing.Point(510, 14)
        Me.T2.Name = "T2"
        Me.T2.Size = New System.Drawing.Size(58, 20)
        Me.T2.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(252, 17)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(62, 13)
        Me.Label2.TabIndex = 15
        Me.Label2.Text = "BLAGAJNA"
        '
        'CrystalReportViewer1
        '
        Me.CrystalReportViewer1.ActiveViewIndex = -1
        Me.CrystalReportViewer1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CrystalReportViewer1.Location = New System.Drawing.Point(-1, 49)
        Me.CrystalReportViewer1.Name = "CrystalReportViewer1"
        Me.CrystalReportViewer1.SelectionFormula = ""
        Me.CrystalReportViewer1.Size = New System.Drawing.Size(912, 593)
        Me.CrystalReportViewer1.TabIndex = 16
        Me.CrystalReportViewer1.ViewTimeSelectionFormula = ""
        '
        'T3
        '
        Me.T3.Location = New System.Drawing.Point(638, 14)
        Me.T3.Name = "T3"
        Me.T3.Size = New System.Drawing.Size(58, 20)
        Me.T3.TabIndex = 17
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(597, 16)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(35, 13)
        Me.Label3.TabIndex = 18
        Me.Label3.Text = "BROJ"
        '
        'frmGkBlaNalog
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Lavender
        Me.ClientSize = New System.Drawing.Size(909, 641)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.T3)
        Me.Controls.Add(Me.CrystalReportViewer1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.T2)
        Me.Controls.Add(Me.T1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cmdPrikazi)
        Me.Controls.Add(Me.cmdKraj)
        Me.MaximizeBox = False
        Me.Name = "frmGkBlaNalog"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "NALOG BLAGAJNI"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents cmdPrikazi As System.Windows.Forms.Button
    Public WithEvents cmdKraj As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents T1 As System.Windows.Forms.TextBox
    Friend WithEvents T2 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents CrystalReportViewer1 As CrystalDecisions.Windows.Forms.CrystalReportViewer
    Friend WithEvents T3 As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
End Class
