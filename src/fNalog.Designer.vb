<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class fNalog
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
        Me.ComboBox1 = New System.Windows.Forms.ComboBox
        Me.T1 = New System.Windows.Forms.TextBox
        Me.T2 = New System.Windows.Forms.TextBox
        Me.T3 = New System.Windows.Forms.TextBox
        Me.T4 = New System.Windows.Forms.TextBox
        Me.T5 = New System.Windows.Forms.TextBox
        Me.T6 = New System.Windows.Forms.TextBox
        Me.T7 = New System.Windows.Forms.TextBox
        Me.T8 = New System.Windows.Forms.TextBox
        Me.T9 = New System.Windows.Forms.TextBox
        Me.T11 = New System.Windows.Forms.TextBox
        Me.T10 = New System.Windows.Forms.TextBox
        Me.T12 = New System.Windows.Forms.TextBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.CrystalReportViewer1 = New CrystalDecisions.Windows.Forms.CrystalReportViewer
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ComboBox1
        '
        Me.ComboBox1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Items.AddRange(New Object() {"Telekom", "Vip", "Telenor", "Struja", "Voda", "Smece", "SBB", "Porez", "Doprinos za pio", "Doprinos za zdravstveno", "Doprinos nezaposlenosti"})
        Me.ComboBox1.Location = New System.Drawing.Point(12, 12)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(121, 21)
        Me.ComboBox1.TabIndex = 0
        '
        'T1
        '
        Me.T1.Location = New System.Drawing.Point(12, 52)
        Me.T1.Multiline = True
        Me.T1.Name = "T1"
        Me.T1.Size = New System.Drawing.Size(237, 53)
        Me.T1.TabIndex = 1
        '
        'T2
        '
        Me.T2.Location = New System.Drawing.Point(12, 121)
        Me.T2.Multiline = True
        Me.T2.Name = "T2"
        Me.T2.Size = New System.Drawing.Size(237, 53)
        Me.T2.TabIndex = 2
        '
        'T3
        '
        Me.T3.Location = New System.Drawing.Point(12, 193)
        Me.T3.Multiline = True
        Me.T3.Name = "T3"
        Me.T3.Size = New System.Drawing.Size(237, 53)
        Me.T3.TabIndex = 3
        '
        'T4
        '
        Me.T4.Location = New System.Drawing.Point(323, 63)
        Me.T4.Name = "T4"
        Me.T4.Size = New System.Drawing.Size(38, 20)
        Me.T4.TabIndex = 4
        '
        'T5
        '
        Me.T5.Location = New System.Drawing.Point(378, 63)
        Me.T5.Name = "T5"
        Me.T5.Size = New System.Drawing.Size(38, 20)
        Me.T5.TabIndex = 5
        '
        'T6
        '
        Me.T6.Location = New System.Drawing.Point(431, 63)
        Me.T6.Name = "T6"
        Me.T6.Size = New System.Drawing.Size(202, 20)
        Me.T6.TabIndex = 6
        '
        'T7
        '
        Me.T7.Location = New System.Drawing.Point(378, 104)
        Me.T7.Name = "T7"
        Me.T7.Size = New System.Drawing.Size(255, 20)
        Me.T7.TabIndex = 7
        '
        'T8
        '
        Me.T8.Location = New System.Drawing.Point(323, 151)
        Me.T8.Name = "T8"
        Me.T8.Size = New System.Drawing.Size(38, 20)
        Me.T8.TabIndex = 8
        '
        'T9
        '
        Me.T9.Location = New System.Drawing.Point(378, 151)
        Me.T9.Name = "T9"
        Me.T9.Size = New System.Drawing.Size(255, 20)
        Me.T9.TabIndex = 9
        '
        'T11
        '
        Me.T11.Location = New System.Drawing.Point(323, 237)
        Me.T11.Name = "T11"
        Me.T11.Size = New System.Drawing.Size(38, 20)
        Me.T11.TabIndex = 10
        '
        'T10
        '
        Me.T10.Location = New System.Drawing.Point(378, 193)
        Me.T10.Name = "T10"
        Me.T10.Size = New System.Drawing.Size(255, 20)
        Me.T10.TabIndex = 11
        '
        'T12
        '
        Me.T12.Location = New System.Drawing.Point(378, 237)
        Me.T12.Name = "T12"
        Me.T12.Size = New System.Drawing.Size(255, 20)
        Me.T12.TabIndex = 12
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(700, 225)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(105, 32)
        Me.Button1.TabIndex = 13
        Me.Button1.Text = "Stampa"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'CrystalReportViewer1
        '
        Me.CrystalReportViewer1.ActiveViewIndex = -1
        Me.CrystalReportViewer1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CrystalReportViewer1.Location = New System.Drawing.Point(-1, 263)
        Me.CrystalReportViewer1.Name = "CrystalReportViewer1"
        Me.CrystalReportViewer1.SelectionFormula = ""
        Me.CrystalReportViewer1.Size = New System.Drawing.Size(819, 411)
        Me.CrystalReportViewer1.TabIndex = 14
        Me.CrystalReportViewer1.ViewTimeSelectionFormula = ""
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 36)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(103, 13)
        Me.Label1.TabIndex = 15
        Me.Label1.Text = "duznik-nalogodavac"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 107)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(76, 13)
        Me.Label2.TabIndex = 16
        Me.Label2.Text = "svrha placanja"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 177)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(92, 13)
        Me.Label3.TabIndex = 17
        Me.Label3.Text = "poverilac-primalac"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(320, 34)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(48, 26)
        Me.Label4.TabIndex = 18
        Me.Label4.Text = "sifra placanja"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(380, 47)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(36, 13)
        Me.Label5.TabIndex = 19
        Me.Label5.Text = "valuta"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(428, 47)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(31, 13)
        Me.Label6.TabIndex = 20
        Me.Label6.Text = "iznos"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(380, 88)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(139, 13)
        Me.Label7.TabIndex = 21
        Me.Label7.Text = "racun duznika-nalogodavca"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(380, 135)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(124, 13)
        Me.Label8.TabIndex = 22
        Me.Label8.Text = "poziv na broj (zaduzenje)"
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(320, 122)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(48, 26)
        Me.Label9.TabIndex = 23
        Me.Label9.Text = "broj modela"
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(324, 208)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(48, 26)
        Me.Label10.TabIndex = 24
        Me.Label10.Text = "broj modela"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(380, 221)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(123, 13)
        Me.Label11.TabIndex = 25
        Me.Label11.Text = "poziv na broj (odobrenje)"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(380, 177)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(130, 13)
        Me.Label12.TabIndex = 26
        Me.Label12.Text = "racun poverioca-primaoca"
        '
        'PictureBox1
        '
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox1.Location = New System.Drawing.Point(662, 36)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(94, 135)
        Me.PictureBox1.TabIndex = 27
        Me.PictureBox1.TabStop = False
        '
        'fNalog
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(817, 673)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.CrystalReportViewer1)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.T12)
        Me.Controls.Add(Me.T10)
        Me.Controls.Add(Me.T11)
        Me.Controls.Add(Me.T9)
        Me.Controls.Add(Me.T8)
        Me.Controls.Add(Me.T7)
        Me.Controls.Add(Me.T6)
        Me.Controls.Add(Me.T5)
        Me.Controls.Add(Me.T4)
        Me.Controls.Add(Me.T3)
        Me.Controls.Add(Me.T2)
        Me.Controls.Add(Me.T1)
        Me.Controls.Add(Me.ComboBox1)
        Me.MaximizeBox = False
        Me.Name = "fNalog"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "NALOG ZA PRENOS"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents T1 As System.Windows.Forms.TextBox
    Friend WithEvents T2 As System.Windows.Forms.TextBox
    Friend WithEvents T3 As System.Windows.Forms.TextBox
    Friend WithEvents T4 As System.Windows.Forms.TextBox
    Friend WithEvents T5 As System.Windows.Forms.TextBox
    Friend WithEvents T6 As System.Windows.Forms.TextBox
    Friend WithEvents T7 As System.Windows.Forms.TextBox
    Friend WithEvents T8 As System.Windows.Forms.TextBox
    Friend WithEvents T9 As System.Windows.Forms.TextBox
    Friend WithEvents T11 As System.Windows.Forms.TextBox
    Friend WithEvents T10 As System.Windows.Forms.TextBox
    Friend WithEvents T12 As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents CrystalReportViewer1 As CrystalDecisions.Windows.Forms.CrystalReportViewer
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
End Class
