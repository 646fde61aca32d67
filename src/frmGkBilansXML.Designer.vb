<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmGkBilansXML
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
        Me.cmdOdustani = New System.Windows.Forms.Button()
        Me.cmdKnjizenje = New System.Windows.Forms.Button()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmdOdustani
        '
        Me.cmdOdustani.BackColor = System.Drawing.SystemColors.Control
        Me.cmdOdustani.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.cmdOdustani.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdOdustani.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOdustani.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdOdustani.Location = New System.Drawing.Point(148, 121)
        Me.cmdOdustani.Name = "cmdOdustani"
        Me.cmdOdustani.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdOdustani.Size = New System.Drawing.Size(73, 36)
        Me.cmdOdustani.TabIndex = 690
        Me.cmdOdustani.Text = "&Kraj"
        Me.cmdOdustani.UseVisualStyleBackColor = False
        '
        'cmdKnjizenje
        '
        Me.cmdKnjizenje.BackColor = System.Drawing.SystemColors.Control
        Me.cmdKnjizenje.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.cmdKnjizenje.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdKnjizenje.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdKnjizenje.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdKnjizenje.Location = New System.Drawing.Point(49, 121)
        Me.cmdKnjizenje.Name = "cmdKnjizenje"
        Me.cmdKnjizenje.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdKnjizenje.Size = New System.Drawing.Size(73, 36)
        Me.cmdKnjizenje.TabIndex = 0
        Me.cmdKnjizenje.Text = "&Napuni"
        Me.cmdKnjizenje.UseVisualStyleBackColor = False
        '
        'PictureBox2
        '
        Me.PictureBox2.BackgroundImage = My.Resources.Resources.GRESKA
        Me.PictureBox2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox2.Location = New System.Drawing.Point(146, 33)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(75, 57)
        Me.PictureBox2.TabIndex = 691
        Me.PictureBox2.TabStop = False
        Me.PictureBox2.Visible = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BackgroundImage = My.Resources.Resources.GOTOVO
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.PictureBox1.Location = New System.Drawing.Point(146, 33)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(75, 57)
        Me.PictureBox1.TabIndex = 692
        Me.PictureBox1.TabStop = False
        Me.PictureBox1.Visible = False
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Checked = True
        Me.CheckBox1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox1.Location = New System.Drawing.Point(49, 33)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(61, 17)
        Me.CheckBox1.TabIndex = 693
        Me.CheckBox1.Text = "MIKRO"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'frmGkBilansXML
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(272, 196)
        Me.Controls.Add(Me.CheckBox1)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.cmdOdustani)
        Me.Controls.Add(Me.cmdKnjizenje)
        Me.MaximizeBox = False
        Me.Name = "frmGkBilansXML"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Punenjenje XML bilansima za NB"
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents cmdOdustani As System.Windows.Forms.Button
    Public WithEvents cmdKnjizenje As System.Windows.Forms.Button
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
End Class
