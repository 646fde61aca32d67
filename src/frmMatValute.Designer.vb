<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMatValute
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
        Me.Label26 = New System.Windows.Forms.Label
        Me.T2 = New System.Windows.Forms.TextBox
        Me.T1 = New System.Windows.Forms.TextBox
        Me.cmdStampaj = New System.Windows.Forms.Button
        Me.cmdKraj = New System.Windows.Forms.Button
        Me.lbl21 = New System.Windows.Forms.Label
        Me._lbl_20 = New System.Windows.Forms.Label
        Me.lblHELP = New System.Windows.Forms.Label
        Me._lbl_0 = New System.Windows.Forms.Label
        Me._lbl_1 = New System.Windows.Forms.Label
        Me.T3 = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.T4 = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Arial", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.Fuchsia
        Me.Label26.Location = New System.Drawing.Point(160, -1)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(14, 10)
        Me.Label26.TabIndex = 553
        Me.Label26.Text = "F2"
        '
        'T2
        '
        Me.T2.Enabled = False
        Me.T2.Location = New System.Drawing.Point(99, 34)
        Me.T2.MaxLength = 50
        Me.T2.Name = "T2"
        Me.T2.Size = New System.Drawing.Size(237, 20)
        Me.T2.TabIndex = 1
        '
        'T1
        '
        Me.T1.Location = New System.Drawing.Point(99, 9)
        Me.T1.Name = "T1"
        Me.T1.Size = New System.Drawing.Size(74, 20)
        Me.T1.TabIndex = 0
        '
        'cmdStampaj
        '
        Me.cmdStampaj.BackColor = System.Drawing.SystemColors.Control
        Me.cmdStampaj.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdStampaj.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdStampaj.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdStampaj.Location = New System.Drawing.Point(182, 167)
        Me.cmdStampaj.Name = "cmdStampaj"
        Me.cmdStampaj.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdStampaj.Size = New System.Drawing.Size(74, 24)
        Me.cmdStampaj.TabIndex = 546
        Me.cmdStampaj.Text = "Stampaj"
        Me.cmdStampaj.UseVisualStyleBackColor = False
        '
        'cmdKraj
        '
        Me.cmdKraj.BackColor = System.Drawing.SystemColors.Control
        Me.cmdKraj.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdKraj.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdKraj.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdKraj.Location = New System.Drawing.Point(262, 167)
        Me.cmdKraj.Name = "cmdKraj"
        Me.cmdKraj.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdKraj.Size = New System.Drawing.Size(74, 24)
        Me.cmdKraj.TabIndex = 547
        Me.cmdKraj.Text = "&Kraj"
        Me.cmdKraj.UseVisualStyleBackColor = False
        '
        'lbl21
        '
        Me.lbl21.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.lbl21.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl21.Cursor = System.Windows.Forms.Cursors.Default
        Me.lbl21.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl21.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lbl21.Location = New System.Drawing.Point(91, 168)
        Me.lbl21.Name = "lbl21"
        Me.lbl21.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl21.Size = New System.Drawing.Size(73, 20)
        Me.lbl21.TabIndex = 552
        Me.lbl21.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lbl_20
        '
        Me._lbl_20.BackColor = System.Drawing.SystemColors.Control
        Me._lbl_20.Cursor = System.Windows.Forms.Cursors.Default
        Me._lbl_20.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lbl_20.ForeColor = System.Drawing.SystemColors.WindowText
        Me._lbl_20.Location = New System.Drawing.Point(12, 168)
        Me._lbl_20.Name = "_lbl_20"
        Me._lbl_20.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lbl_20.Size = New System.Drawing.Size(73, 23)
        Me._lbl_20.TabIndex = 551
        Me._lbl_20.Text = "Najveca sifra"
        '
        'lblHELP
        '
        Me.lblHELP.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblHELP.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblHELP.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHELP.ForeColor = System.Drawing.Color.Black
        Me.lblHELP.Location = New System.Drawing.Point(4, 128)
        Me.lblHELP.Name = "lblHELP"
        Me.lblHELP.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblHELP.Size = New System.Drawing.Size(332, 29)
        Me.lblHELP.TabIndex = 550
        Me.lblHELP.Text = "ENTER=napred   ESC=nazad   F2=nalazenje   F11=brisanje   F12=kraj rada"
        Me.lblHELP.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        '_lbl_0
        '
        Me._lbl_0.BackColor = System.Drawing.SystemColors.Control
        Me._lbl_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._lbl_0.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lbl_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lbl_0.Location = New System.Drawing.Point(12, 12)
        Me._lbl_0.Name = "_lbl_0"
        Me._lbl_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lbl_0.Size = New System.Drawing.Size(81, 23)
        Me._lbl_0.TabIndex = 549
        Me._lbl_0.Text = "SIFRA"
        '
        '_lbl_1
        '
        Me._lbl_1.BackColor = System.Drawing.SystemColors.Control
        Me._lbl_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._lbl_1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lbl_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lbl_1.Location = New System.Drawing.Point(12, 37)
        Me._lbl_1.Name = "_lbl_1"
        Me._lbl_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lbl_1.Size = New System.Drawing.Size(81, 23)
        Me._lbl_1.TabIndex = 548
        Me._lbl_1.Text = "NAZIV"
        '
        'T3
        '
        Me.T3.Enabled = False
        Me.T3.Location = New System.Drawing.Point(99, 60)
        Me.T3.Name = "T3"
        Me.T3.Size = New System.Drawing.Size(74, 20)
        Me.T3.TabIndex = 2
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(12, 63)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(81, 23)
        Me.Label2.TabIndex = 555
        Me.Label2.Text = "VAZI ZA"
        '
        'T4
        '
        Me.T4.Enabled = False
        Me.T4.Location = New System.Drawing.Point(100, 86)
        Me.T4.Name = "T4"
        Me.T4.Size = New System.Drawing.Size(74, 20)
        Me.T4.TabIndex = 3
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(13, 88)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(81, 23)
        Me.Label1.TabIndex = 557
        Me.Label1.Text = "OZNAKA"
        '
        'frmMatValute
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(343, 205)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.T4)
        Me.Controls.Add(Me.T3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label26)
        Me.Controls.Add(Me.T2)
        Me.Controls.Add(Me.T1)
        Me.Controls.Add(Me.cmdStampaj)
        Me.Controls.Add(Me.cmdKraj)
        Me.Controls.Add(Me.lbl21)
        Me.Controls.Add(Me._lbl_20)
        Me.Controls.Add(Me.lblHELP)
        Me.Controls.Add(Me._lbl_0)
        Me.Controls.Add(Me._lbl_1)
        Me.MaximizeBox = False
        Me.Name = "frmMatValute"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "VALUTA"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Public WithEvents T2 As System.Windows.Forms.TextBox
    Public WithEvents T1 As System.Windows.Forms.TextBox
    Public WithEvents cmdStampaj As System.Windows.Forms.Button
    Public WithEvents cmdKraj As System.Windows.Forms.Button
    Public WithEvents lbl21 As System.Windows.Forms.Label
    Public WithEvents _lbl_20 As System.Windows.Forms.Label
    Public WithEvents lblHELP As System.Windows.Forms.Label
    Public WithEvents _lbl_0 As System.Windows.Forms.Label
    Public WithEvents _lbl_1 As System.Windows.Forms.Label
    Public WithEvents T3 As System.Windows.Forms.TextBox
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents T4 As System.Windows.Forms.TextBox
    Public WithEvents Label1 As System.Windows.Forms.Label
End Class
