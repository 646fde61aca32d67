<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMatOpstina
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMatOpstina))
        Me._lbl_4 = New System.Windows.Forms.Label
        Me._lbl_5 = New System.Windows.Forms.Label
        Me._lbl_6 = New System.Windows.Forms.Label
        Me._lbl_3 = New System.Windows.Forms.Label
        Me._lbl_1 = New System.Windows.Forms.Label
        Me._lbl_0 = New System.Windows.Forms.Label
        Me._lbl_2 = New System.Windows.Forms.Label
        Me.lblHELP = New System.Windows.Forms.Label
        Me.T1 = New System.Windows.Forms.TextBox
        Me.T2 = New System.Windows.Forms.TextBox
        Me.T4 = New System.Windows.Forms.TextBox
        Me.T3 = New System.Windows.Forms.TextBox
        Me.T7 = New System.Windows.Forms.TextBox
        Me.T6 = New System.Windows.Forms.TextBox
        Me.T5 = New System.Windows.Forms.TextBox
        Me.cmdKraj = New System.Windows.Forms.Button
        Me.cmdStampaj = New System.Windows.Forms.Button
        Me.lbl21 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        '_lbl_4
        '
        Me._lbl_4.BackColor = System.Drawing.SystemColors.Control
        Me._lbl_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._lbl_4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lbl_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lbl_4.Location = New System.Drawing.Point(15, 90)
        Me._lbl_4.Name = "_lbl_4"
        Me._lbl_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lbl_4.Size = New System.Drawing.Size(76, 20)
        Me._lbl_4.TabIndex = 33
        Me._lbl_4.Text = "DRUGA SIFRA"
        '
        '_lbl_5
        '
        Me._lbl_5.BackColor = System.Drawing.SystemColors.Control
        Me._lbl_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._lbl_5.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lbl_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lbl_5.Location = New System.Drawing.Point(15, 114)
        Me._lbl_5.Name = "_lbl_5"
        Me._lbl_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lbl_5.Size = New System.Drawing.Size(76, 20)
        Me._lbl_5.TabIndex = 32
        Me._lbl_5.Text = "TRECA SIFRA"
        '
        '_lbl_6
        '
        Me._lbl_6.BackColor = System.Drawing.SystemColors.Control
        Me._lbl_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._lbl_6.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lbl_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lbl_6.Location = New System.Drawing.Point(15, 138)
        Me._lbl_6.Name = "_lbl_6"
        Me._lbl_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lbl_6.Size = New System.Drawing.Size(76, 20)
        Me._lbl_6.TabIndex = 31
        Me._lbl_6.Text = "INDIKATOR"
        '
        '_lbl_3
        '
        Me._lbl_3.BackColor = System.Drawing.SystemColors.Control
        Me._lbl_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._lbl_3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lbl_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lbl_3.Location = New System.Drawing.Point(15, 66)
        Me._lbl_3.Name = "_lbl_3"
        Me._lbl_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lbl_3.Size = New System.Drawing.Size(76, 20)
        Me._lbl_3.TabIndex = 30
        Me._lbl_3.Text = "PTT BROJ"
        '
        '_lbl_1
        '
        Me._lbl_1.BackColor = System.Drawing.SystemColors.Control
        Me._lbl_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._lbl_1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lbl_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lbl_1.Location = New System.Drawing.Point(15, 42)
        Me._lbl_1.Name = "_lbl_1"
        Me._lbl_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lbl_1.Size = New System.Drawing.Size(76, 20)
        Me._lbl_1.TabIndex = 29
        Me._lbl_1.Text = "NAZIV"
        '
        '_lbl_0
        '
        Me._lbl_0.BackColor = System.Drawing.SystemColors.Control
        Me._lbl_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._lbl_0.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lbl_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lbl_0.Location = New System.Drawing.Point(15, 18)
        Me._lbl_0.Name = "_lbl_0"
        Me._lbl_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lbl_0.Size = New System.Drawing.Size(76, 20)
        Me._lbl_0.TabIndex = 28
        Me._lbl_0.Text = "SIFRA"
        '
        '_lbl_2
        '
        Me._lbl_2.BackColor = System.Drawing.SystemColors.Control
        Me._lbl_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._lbl_2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lbl_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lbl_2.Location = New System.Drawing.Point(15, 162)
        Me._lbl_2.Name = "_lbl_2"
        Me._lbl_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lbl_2.Size = New System.Drawing.Size(76, 20)
        Me._lbl_2.TabIndex = 27
        Me._lbl_2.Text = "OPIS"
        '
        'lblHELP
        '
        Me.lblHELP.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblHELP.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblHELP.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHELP.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblHELP.Location = New System.Drawing.Point(12, 188)
        Me.lblHELP.Name = "lblHELP"
        Me.lblHELP.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblHELP.Size = New System.Drawing.Size(375, 29)
        Me.lblHELP.TabIndex = 14
        Me.lblHELP.Text = "ENTER=napred   ESC=nazad   F2=nalazenje   F11=brisanje   F12=kraj rada"
        Me.lblHELP.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'T1
        '
        Me.T1.AcceptsReturn = True
        Me.T1.BackColor = System.Drawing.SystemColors.Window
        Me.T1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T1.Location = New System.Drawing.Point(97, 15)
        Me.T1.MaxLength = 5
        Me.T1.Name = "T1"
        Me.T1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T1.Size = New System.Drawing.Size(39, 20)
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
        Me.T2.Location = New System.Drawing.Point(97, 39)
        Me.T2.MaxLength = 30
        Me.T2.Name = "T2"
        Me.T2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T2.Size = New System.Drawing.Size(293, 20)
        Me.T2.TabIndex = 1
        '
        'T4
        '
        Me.T4.AcceptsReturn = True
        Me.T4.BackColor = System.Drawing.SystemColors.Window
        Me.T4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T4.Enabled = False
        Me.T4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T4.Location = New System.Drawing.Point(97, 87)
        Me.T4.MaxLength = 5
        Me.T4.Name = "T4"
        Me.T4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T4.Size = New System.Drawing.Size(55, 20)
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
        Me.T3.Location = New System.Drawing.Point(97, 63)
        Me.T3.MaxLength = 30
        Me.T3.Name = "T3"
        Me.T3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T3.Size = New System.Drawing.Size(55, 20)
        Me.T3.TabIndex = 2
        '
        'T7
        '
        Me.T7.AcceptsReturn = True
        Me.T7.BackColor = System.Drawing.SystemColors.Window
        Me.T7.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.T7.Enabled = False
        Me.T7.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.T7.ForeColor = System.Drawing.SystemColors.WindowText
        Me.T7.Location = New System.Drawing.Point(97, 159)
        Me.T7.MaxLength = 30
        Me.T7.Name = "T7"
        Me.T7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T7.Size = New System.Drawing.Size(293, 20)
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
        Me.T6.Location = New System.Drawing.Point(97, 135)
        Me.T6.MaxLength = 30
        Me.T6.Name = "T6"
        Me.T6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T6.Size = New System.Drawing.Size(55, 20)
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
        Me.T5.Location = New System.Drawing.Point(97, 111)
        Me.T5.MaxLength = 30
        Me.T5.Name = "T5"
        Me.T5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.T5.Size = New System.Drawing.Size(55, 20)
        Me.T5.TabIndex = 4
        '
        'cmdKraj
        '
        Me.cmdKraj.Location = New System.Drawing.Point(313, 225)
        Me.cmdKraj.Name = "cmdKraj"
        Me.cmdKraj.Size = New System.Drawing.Size(74, 23)
        Me.cmdKraj.TabIndex = 7
        Me.cmdKraj.Text = "Kraj"
        Me.cmdKraj.UseVisualStyleBackColor = True
        '
        'cmdStampaj
        '
        Me.cmdStampaj.Location = New System.Drawing.Point(233, 225)
        Me.cmdStampaj.Name = "cmdStampaj"
        Me.cmdStampaj.Size = New System.Drawing.Size(74, 23)
        Me.cmdStampaj.TabIndex = 42
        Me.cmdStampaj.Text = "Stampaj"
        Me.cmdStampaj.UseVisualStyleBackColor = True
        '
        'lbl21
        '
        Me.lbl21.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl21.Location = New System.Drawing.Point(97, 224)
        Me.lbl21.Name = "lbl21"
        Me.lbl21.Size = New System.Drawing.Size(45, 21)
        Me.lbl21.TabIndex = 43
        Me.lbl21.Text = "            "
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 225)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(69, 13)
        Me.Label1.TabIndex = 44
        Me.Label1.Text = "Najveca sifra"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Arial", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.Fuchsia
        Me.Label26.Location = New System.Drawing.Point(123, 5)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(14, 10)
        Me.Label26.TabIndex = 541
        Me.Label26.Text = "F2"
        '
        'frmMatOpstina
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(405, 254)
        Me.Controls.Add(Me.Label26)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lbl21)
        Me.Controls.Add(Me.cmdStampaj)
        Me.Controls.Add(Me.cmdKraj)
        Me.Controls.Add(Me.T1)
        Me.Controls.Add(Me.T2)
        Me.Controls.Add(Me.T4)
        Me.Controls.Add(Me.T3)
        Me.Controls.Add(Me.T7)
        Me.Controls.Add(Me.T6)
        Me.Controls.Add(Me.T5)
        Me.Controls.Add(Me.lblHELP)
        Me.Controls.Add(Me._lbl_0)
        Me.Controls.Add(Me._lbl_4)
        Me.Controls.Add(Me._lbl_2)
        Me.Controls.Add(Me._lbl_5)
        Me.Controls.Add(Me._lbl_1)
        Me.Controls.Add(Me._lbl_6)
        Me.Controls.Add(Me._lbl_3)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmMatOpstina"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "OPSTINA"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents _lbl_4 As System.Windows.Forms.Label
    Public WithEvents _lbl_5 As System.Windows.Forms.Label
    Public WithEvents _lbl_6 As System.Windows.Forms.Label
    Public WithEvents _lbl_3 As System.Windows.Forms.Label
    Public WithEvents _lbl_1 As System.Windows.Forms.Label
    Public WithEvents _lbl_0 As System.Windows.Forms.Label
    Public WithEvents _lbl_2 As System.Windows.Forms.Label
    Public WithEvents lblHELP As System.Windows.Forms.Label
    Public WithEvents T1 As System.Windows.Forms.TextBox
    Public WithEvents T2 As System.Windows.Forms.TextBox
    Public WithEvents T4 As System.Windows.Forms.TextBox
    Public WithEvents T3 As System.Windows.Forms.TextBox
    Public WithEvents T7 As System.Windows.Forms.TextBox
    Public WithEvents T6 As System.Windows.Forms.TextBox
    Public WithEvents T5 As System.Windows.Forms.TextBox
    Friend WithEvents cmdKraj As System.Windows.Forms.Button
    Friend WithEvents cmdStampaj As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents lbl21 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
End Class
