<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMatPorez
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMatPorez))
        Me.cmdStampaj = New System.Windows.Forms.Button
        Me.cmdKraj = New System.Windows.Forms.Button
        Me.T7 = New System.Windows.Forms.TextBox
        Me.T6 = New System.Windows.Forms.TextBox
        Me.T5 = New System.Windows.Forms.TextBox
        Me.T4 = New System.Windows.Forms.TextBox
        Me.T3 = New System.Windows.Forms.TextBox
        Me.T2 = New System.Windows.Forms.TextBox
        Me.T1 = New System.Windows.Forms.TextBox
        Me._Label1_0 = New System.Windows.Forms.Label
        Me.lblHELP = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me._Label1_7 = New System.Windows.Forms.Label
        Me._Label1_5 = New System.Windows.Forms.Label
        Me._Label1_4 = New System.Windows.Forms.Label
        Me._Label1_3 = New System.Windows.Forms.Label
        Me._Label1_2 = New System.Windows.Forms.Label
        Me._Label1_1 = New System.Windows.Forms.Label
        Me.lbl21 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'cmdStampaj
        '
        Me.cmdStampaj.BackColor = System.Drawing.SystemColors.Control
        Me.cmdStampaj.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdStampaj.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdStampaj.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdStampaj.Location = New System.Drawing.Point(308, 236)
        Me.cmdStampaj.Name = "cmdStampaj"
        Me.cmdStampaj.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdStampaj.Size = New System.Drawing.Size(73, 24)
        Me.cmdStampaj.TabIndex = 9
        Me.cmdStampaj.Text = "Stampaj"
        Me.cmdStampaj.UseVisualStyleBackColor = False
        '
        'cmdKraj
        '
        Me.cmdKraj.BackColor = System.Drawing.SystemColors.Control
        Me.cmdKraj.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdKraj.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdKraj.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdKraj.Location = New System.Drawing.Point(387, 236)
        Me.cmdKraj.Name = "cmdKraj"
        Me.cmdKraj.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdKraj.Size = New System.Drawing.Size(73, 24)
        Me.cmdKraj.TabIndex = 8
        Me.cmdKraj.Text = "&Kraj"
        Me.cmdKraj.UseVisualStyleBackColor = False
        '
        'T7
        '
        Me.T7.AcceptsReturn = True
        Me.T7.BackColor = System.Drawing.SystemColors.Window
        Me.T7.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T7.Enabled = False
        Me.T7.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T7.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T7.Location = New System.Drawing.Point(156, 158)
        Me.T7.MaxLength = 10
        Me.T7.Name = "T7"
        Me.T7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T7.Size = New System.Drawing.Size(97, 20)
        Me.T7.TabIndex = 6
        '
        'T6
        '
        Me.T6.AcceptsReturn = True
        Me.T6.BackColor = System.Drawing.SystemColors.Window
        Me.T6.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T6.Enabled = False
        Me.T6.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T6.Location = New System.Drawing.Point(156, 134)
        Me.T6.MaxLength = 0
        Me.T6.Name = "T6"
        Me.T6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T6.Size = New System.Drawing.Size(49, 20)
        Me.T6.TabIndex = 5
        '
        'T5
        '
        Me.T5.AcceptsReturn = True
        Me.T5.BackColor = System.Drawing.SystemColors.Window
        Me.T5.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T5.Enabled = False
        Me.T5.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T5.Location = New System.Drawing.Point(156, 110)
        Me.T5.MaxLength = 0
        Me.T5.Name = "T5"
        Me.T5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T5.Size = New System.Drawing.Size(49, 20)
        Me.T5.TabIndex = 4
        '
        'T4
        '
        Me.T4.AcceptsReturn = True
        Me.T4.BackColor = System.Drawing.SystemColors.Window
        Me.T4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T4.Enabled = False
        Me.T4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T4.Location = New System.Drawing.Point(156, 86)
        Me.T4.MaxLength = 30
        Me.T4.Name = "T4"
        Me.T4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T4.Size = New System.Drawing.Size(305, 20)
        Me.T4.TabIndex = 3
        '
        'T3
        '
        Me.T3.AcceptsReturn = True
        Me.T3.BackColor = System.Drawing.SystemColors.Window
        Me.T3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T3.Enabled = False
        Me.T3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T3.Location = New System.Drawing.Point(156, 62)
        Me.T3.MaxLength = 0
        Me.T3.Name = "T3"
        Me.T3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T3.Size = New System.Drawing.Size(81, 20)
        Me.T3.TabIndex = 2
        '
        'T2
        '
        Me.T2.AcceptsReturn = True
        Me.T2.BackColor = System.Drawing.SystemColors.Window
        Me.T2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T2.Enabled = False
        Me.T2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T2.Location = New System.Drawing.Point(156, 38)
        Me.T2.MaxLength = 30
        Me.T2.Name = "T2"
        Me.T2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T2.Size = New System.Drawing.Size(305, 20)
        Me.T2.TabIndex = 1
        '
        'T1
        '
        Me.T1.AcceptsReturn = True
        Me.T1.BackColor = System.Drawing.SystemColors.Window
        Me.T1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T1.Location = New System.Drawing.Point(156, 14)
        Me.T1.MaxLength = 0
        Me.T1.Name = "T1"
        Me.T1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T1.Size = New System.Drawing.Size(49, 20)
        Me.T1.TabIndex = 0
        '
        '_Label1_0
        '
        Me._Label1_0.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_0.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label1_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_0.Location = New System.Drawing.Point(12, 22)
        Me._Label1_0.Name = "_Label1_0"
        Me._Label1_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_0.Size = New System.Drawing.Size(129, 15)
        Me._Label1_0.TabIndex = 36
        Me._Label1_0.Text = "SIFRA POREZA"
        '
        'lblHELP
        '
        Me.lblHELP.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblHELP.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblHELP.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHELP.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblHELP.Location = New System.Drawing.Point(15, 193)
        Me.lblHELP.Name = "lblHELP"
        Me.lblHELP.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblHELP.Size = New System.Drawing.Size(446, 29)
        Me.lblHELP.TabIndex = 35
        Me.lblHELP.Text = "ENTER=napred   ESC=nazad   F2=nalazenje   F11=brisanje   F12=kraj rada"
        Me.lblHELP.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(12, 241)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(81, 23)
        Me.Label2.TabIndex = 34
        Me.Label2.Text = "Najveca sifra"
        '
        '_Label1_7
        '
        Me._Label1_7.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_7.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_7.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label1_7.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_7.Location = New System.Drawing.Point(12, 166)
        Me._Label1_7.Name = "_Label1_7"
        Me._Label1_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_7.Size = New System.Drawing.Size(129, 15)
        Me._Label1_7.TabIndex = 31
        Me._Label1_7.Text = "KONTO POREZA"
        '
        '_Label1_5
        '
        Me._Label1_5.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_5.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label1_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_5.Location = New System.Drawing.Point(12, 142)
        Me._Label1_5.Name = "_Label1_5"
        Me._Label1_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_5.Size = New System.Drawing.Size(129, 15)
        Me._Label1_5.TabIndex = 30
        Me._Label1_5.Text = "RbObr2POREZA"
        '
        '_Label1_4
        '
        Me._Label1_4.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label1_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_4.Location = New System.Drawing.Point(12, 118)
        Me._Label1_4.Name = "_Label1_4"
        Me._Label1_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_4.Size = New System.Drawing.Size(129, 15)
        Me._Label1_4.TabIndex = 29
        Me._Label1_4.Text = "RbObr1POREZA"
        '
        '_Label1_3
        '
        Me._Label1_3.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label1_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_3.Location = New System.Drawing.Point(12, 94)
        Me._Label1_3.Name = "_Label1_3"
        Me._Label1_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_3.Size = New System.Drawing.Size(129, 15)
        Me._Label1_3.TabIndex = 28
        Me._Label1_3.Text = "ZIRO RACUN POREZA"
        '
        '_Label1_2
        '
        Me._Label1_2.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label1_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_2.Location = New System.Drawing.Point(12, 70)
        Me._Label1_2.Name = "_Label1_2"
        Me._Label1_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_2.Size = New System.Drawing.Size(129, 15)
        Me._Label1_2.TabIndex = 27
        Me._Label1_2.Text = "STOPA POREZA"
        '
        '_Label1_1
        '
        Me._Label1_1.BackColor = System.Drawing.SystemColors.Control
        Me._Label1_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._Label1_1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._Label1_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Label1_1.Location = New System.Drawing.Point(12, 46)
        Me._Label1_1.Name = "_Label1_1"
        Me._Label1_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._Label1_1.Size = New System.Drawing.Size(129, 15)
        Me._Label1_1.TabIndex = 26
        Me._Label1_1.Text = "NAZIV POREZA"
        '
        'lbl21
        '
        Me.lbl21.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lbl21.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl21.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl21.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl21.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl21.Location = New System.Drawing.Point(99, 240)
        Me.lbl21.Name = "lbl21"
        Me.lbl21.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl21.Size = New System.Drawing.Size(73, 20)
        Me.lbl21.TabIndex = 120
        Me.lbl21.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Arial", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.Fuchsia
        Me.Label26.Location = New System.Drawing.Point(192, 4)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(14, 10)
        Me.Label26.TabIndex = 541
        Me.Label26.Text = "F2"
        '
        'frmMatPorez
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(476, 272)
        Me.Controls.Add(Me.Label26)
        Me.Controls.Add(Me.lbl21)
        Me.Controls.Add(Me.cmdStampaj)
        Me.Controls.Add(Me.cmdKraj)
        Me.Controls.Add(Me.T7)
        Me.Controls.Add(Me.T6)
        Me.Controls.Add(Me.T5)
        Me.Controls.Add(Me.T4)
        Me.Controls.Add(Me.T3)
        Me.Controls.Add(Me.T2)
        Me.Controls.Add(Me.T1)
        Me.Controls.Add(Me._Label1_0)
        Me.Controls.Add(Me.lblHELP)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me._Label1_7)
        Me.Controls.Add(Me._Label1_5)
        Me.Controls.Add(Me._Label1_4)
        Me.Controls.Add(Me._Label1_3)
        Me.Controls.Add(Me._Label1_2)
        Me.Controls.Add(Me._Label1_1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmMatPorez"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "POREZ"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents cmdStampaj As System.Windows.Forms.Button
    Public WithEvents cmdKraj As System.Windows.Forms.Button
    Public WithEvents T7 As System.Windows.Forms.TextBox
    Public WithEvents T6 As System.Windows.Forms.TextBox
    Public WithEvents T5 As System.Windows.Forms.TextBox
    Public WithEvents T4 As System.Windows.Forms.TextBox
    Public WithEvents T3 As System.Windows.Forms.TextBox
    Public WithEvents T2 As System.Windows.Forms.TextBox
    Public WithEvents T1 As System.Windows.Forms.TextBox
    Public WithEvents _Label1_0 As System.Windows.Forms.Label
    Public WithEvents lblHELP As System.Windows.Forms.Label
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents _Label1_7 As System.Windows.Forms.Label
    Public WithEvents _Label1_5 As System.Windows.Forms.Label
    Public WithEvents _Label1_4 As System.Windows.Forms.Label
    Public WithEvents _Label1_3 As System.Windows.Forms.Label
    Public WithEvents _Label1_2 As System.Windows.Forms.Label
    Public WithEvents _Label1_1 As System.Windows.Forms.Label
    Public WithEvents lbl21 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
End Class
