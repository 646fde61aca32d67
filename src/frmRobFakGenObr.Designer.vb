<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRobFakGenObr
    Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
    <System.Diagnostics.DebuggerNonUserCode()> _
 Public Sub New()
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub
    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
        Try
            If Disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(Disposing)
        End Try
    End Sub
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.T1 = New System.Windows.Forms.TextBox
        Me.T2 = New System.Windows.Forms.TextBox
        Me.T3 = New System.Windows.Forms.TextBox
        Me._lbl_3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.T0 = New System.Windows.Forms.TextBox
        Me._lbl_2 = New System.Windows.Forms.Label
        Me.T4 = New System.Windows.Forms.TextBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.cmdKraj = New System.Windows.Forms.Button
        Me.cmdGenerisi = New System.Windows.Forms.Button
        Me.lb6 = New System.Windows.Forms.Label
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'T1
        '
        Me.T1.AcceptsReturn = True
        Me.T1.BackColor = System.Drawing.Color.White
        Me.T1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T1.Location = New System.Drawing.Point(329, 16)
        Me.T1.MaxLength = 2
        Me.T1.Name = "T1"
        Me.T1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T1.Size = New System.Drawing.Size(25, 20)
        Me.T1.TabIndex = 1
        Me.T1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'T2
        '
        Me.T2.AcceptsReturn = True
        Me.T2.BackColor = System.Drawing.Color.White
        Me.T2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T2.Location = New System.Drawing.Point(369, 16)
        Me.T2.MaxLength = 2
        Me.T2.Name = "T2"
        Me.T2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T2.Size = New System.Drawing.Size(25, 20)
        Me.T2.TabIndex = 2
        Me.T2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'T3
        '
        Me.T3.AcceptsReturn = True
        Me.T3.BackColor = System.Drawing.Color.White
        Me.T3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T3.Location = New System.Drawing.Point(408, 16)
        Me.T3.MaxLength = 2
        Me.T3.Name = "T3"
        Me.T3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T3.Size = New System.Drawing.Size(25, 20)
        Me.T3.TabIndex = 3
        Me.T3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '_lbl_3
        '
        Me._lbl_3.BackColor = System.Drawing.Color.Transparent
        Me._lbl_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._lbl_3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lbl_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lbl_3.Location = New System.Drawing.Point(253, 18)
        Me._lbl_3.Name = "_lbl_3"
        Me._lbl_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lbl_3.Size = New System.Drawing.Size(50, 15)
        Me._lbl_3.TabIndex = 178
        Me._lbl_3.Text = "DATUM "
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(396, 18)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(9, 20)
        Me.Label2.TabIndex = 176
        Me.Label2.Text = "/"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(356, 18)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(9, 20)
        Me.Label3.TabIndex = 177
        Me.Label3.Text = "/"
        '
        'T0
        '
        Me.T0.AcceptsReturn = True
        Me.T0.BackColor = System.Drawing.Color.White
        Me.T0.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T0.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T0.Location = New System.Drawing.Point(123, 15)
        Me.T0.MaxLength = 20
        Me.T0.Name = "T0"
        Me.T0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T0.Size = New System.Drawing.Size(89, 20)
        Me.T0.TabIndex = 0
        Me.T0.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '_lbl_2
        '
        Me._lbl_2.BackColor = System.Drawing.Color.Transparent
        Me._lbl_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._lbl_2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lbl_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lbl_2.Location = New System.Drawing.Point(12, 19)
        Me._lbl_2.Name = "_lbl_2"
        Me._lbl_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lbl_2.Size = New System.Drawing.Size(105, 15)
        Me._lbl_2.TabIndex = 541
        Me._lbl_2.Text = "BROJ DOKUMENTA"
        '
        'T4
        '
        Me.T4.AcceptsReturn = True
        Me.T4.BackColor = System.Drawing.SystemColors.Window
        Me.T4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T4.Location = New System.Drawing.Point(557, 16)
        Me.T4.MaxLength = 0
        Me.T4.Name = "T4"
        Me.T4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T4.Size = New System.Drawing.Size(41, 20)
        Me.T4.TabIndex = 4
        Me.T4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label19.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label19.Location = New System.Drawing.Point(452, 18)
        Me.Label19.Name = "Label19"
        Me.Label19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label19.Size = New System.Drawing.Size(99, 17)
        Me.Label19.TabIndex = 543
        Me.Label19.Text = "VALUTA DANA"
        '
        'cmdKraj
        '
        Me.cmdKraj.BackColor = System.Drawing.SystemColors.Control
        Me.cmdKraj.BackgroundImage = My.Resources.Resources.Bitmap5
        Me.cmdKraj.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmdKraj.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdKraj.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.cmdKraj.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.cmdKraj.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.cmdKraj.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdKraj.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdKraj.Location = New System.Drawing.Point(523, 88)
        Me.cmdKraj.Name = "cmdKraj"
        Me.cmdKraj.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdKraj.Size = New System.Drawing.Size(75, 36)
        Me.cmdKraj.TabIndex = 544
        Me.cmdKraj.TabStop = False
        Me.cmdKraj.UseVisualStyleBackColor = False
        '
        'cmdGenerisi
        '
        Me.cmdGenerisi.BackColor = System.Drawing.Color.White
        Me.cmdGenerisi.Location = New System.Drawing.Point(393, 88)
        Me.cmdGenerisi.Name = "cmdGenerisi"
        Me.cmdGenerisi.Size = New System.Drawing.Size(129, 36)
        Me.cmdGenerisi.TabIndex = 545
        Me.cmdGenerisi.Text = "GENERISI"
        Me.cmdGenerisi.UseVisualStyleBackColor = False
        '
        'lb6
        '
        Me.lb6.BackColor = System.Drawing.SystemColors.InactiveCaption
        Me.lb6.Location = New System.Drawing.Point(498, 51)
        Me.lb6.Name = "lb6"
        Me.lb6.Size = New System.Drawing.Size(100, 20)
        Me.lb6.TabIndex = 547
        '
        'PictureBox1
        '
        Me.PictureBox1.BackgroundImage = My.Resources.Resources.GOTOVO
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox1.Location = New System.Drawing.Point(17, 51)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(100, 82)
        Me.PictureBox1.TabIndex = 548
        Me.PictureBox1.TabStop = False
        Me.PictureBox1.Visible = False
        '
        'frmRobFakGenObr
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(618, 137)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.lb6)
        Me.Controls.Add(Me.cmdGenerisi)
        Me.Controls.Add(Me.cmdKraj)
        Me.Controls.Add(Me.T4)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.T0)
        Me.Controls.Add(Me._lbl_2)
        Me.Controls.Add(Me.T1)
        Me.Controls.Add(Me.T2)
        Me.Controls.Add(Me.T3)
        Me.Controls.Add(Me._lbl_3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label3)
        Me.MaximizeBox = False
        Me.Name = "frmRobFakGenObr"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "GENERISANJE FAKTURA"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents T1 As System.Windows.Forms.TextBox
    Public WithEvents T2 As System.Windows.Forms.TextBox
    Public WithEvents T3 As System.Windows.Forms.TextBox
    Public WithEvents _lbl_3 As System.Windows.Forms.Label
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents T0 As System.Windows.Forms.TextBox
    Public WithEvents _lbl_2 As System.Windows.Forms.Label
    Public WithEvents T4 As System.Windows.Forms.TextBox
    Public WithEvents Label19 As System.Windows.Forms.Label
    Public WithEvents cmdKraj As System.Windows.Forms.Button
    Friend WithEvents cmdGenerisi As System.Windows.Forms.Button
    Friend WithEvents lb6 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
#End Region
End Class
