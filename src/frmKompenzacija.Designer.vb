<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmKompenzacija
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.T0 = New System.Windows.Forms.TextBox
        Me.lb0 = New System.Windows.Forms.Label
        Me.T1 = New System.Windows.Forms.TextBox
        Me.lblT1 = New System.Windows.Forms.Label
        Me.T2 = New System.Windows.Forms.TextBox
        Me.lblT2 = New System.Windows.Forms.Label
        Me.lb2 = New System.Windows.Forms.Label
        Me.T3 = New System.Windows.Forms.TextBox
        Me.T4 = New System.Windows.Forms.TextBox
        Me.T5 = New System.Windows.Forms.TextBox
        Me.lblT3 = New System.Windows.Forms.Label
        Me.T6 = New System.Windows.Forms.TextBox
        Me.lblT6 = New System.Windows.Forms.Label
        Me.T7 = New System.Windows.Forms.TextBox
        Me.lblT7 = New System.Windows.Forms.Label
        Me.T8 = New System.Windows.Forms.TextBox
        Me.lblT8 = New System.Windows.Forms.Label
        Me.T9 = New System.Windows.Forms.TextBox
        Me.lblT9 = New System.Windows.Forms.Label
        Me.DataGridView1 = New System.Windows.Forms.DataGridView
        Me.LabelRK = New System.Windows.Forms.Label
        Me.lblDug = New System.Windows.Forms.Label
        Me.lblPot = New System.Windows.Forms.Label
        Me.lblRazlika = New System.Windows.Forms.Label
        Me.lblHELP = New System.Windows.Forms.Label
        Me.cmdNov = New System.Windows.Forms.Button
        Me.cmdIspravka = New System.Windows.Forms.Button
        Me.cmdUnos = New System.Windows.Forms.Button
        Me.cmdStampa = New System.Windows.Forms.Button
        Me.cmdKraj = New System.Windows.Forms.Button
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'T0
        '
        Me.T0.BackColor = System.Drawing.Color.White
        Me.T0.Enabled = False
        Me.T0.Location = New System.Drawing.Point(180, 10)
        Me.T0.Name = "T0"
        Me.T0.Size = New System.Drawing.Size(50, 20)
        Me.T0.TabIndex = 0
        '
        'lb0
        '
        Me.lb0.Location = New System.Drawing.Point(240, 12)
        Me.lb0.Name = "lb0"
        Me.lb0.Size = New System.Drawing.Size(300, 17)
        Me.lb0.TabIndex = 200
        Me.lb0.Text = ""
        '
        'T1
        '
        Me.T1.BackColor = System.Drawing.Color.White
        Me.T1.Location = New System.Drawing.Point(180, 36)
        Me.T1.Name = "T1"
        Me.T1.Size = New System.Drawing.Size(60, 20)
        Me.T1.TabIndex = 1
        '
        'lblT1
        '
        Me.lblT1.Location = New System.Drawing.Point(20, 38)
        Me.lblT1.Name = "lblT1"
        Me.lblT1.Size = New System.Drawing.Size(150, 17)
        Me.lblT1.TabIndex = 201
        Me.lblT1.Text = "BROJ KOMPENZACIJE"
        '
        'T2
        '
        Me.T2.BackColor = System.Drawing.Color.White
        Me.T2.Enabled = False
        Me.T2.Location = New System.Drawing.Point(180, 62)
        Me.T2.Name = "T2"
        Me.T2.Size = New System.Drawing.Size(60, 20)
        Me.T2.TabIndex = 2
        '
        'lblT2
        '
        Me.lblT2.Location = New System.Drawing.Point(20, 64)
        Me.lblT2.Name = "lblT2"
        Me.lblT2.Size = New System.Drawing.Size(150, 17)
        Me.lblT2.TabIndex = 202
        Me.lblT2.Text = "KOMITENT"
        '
        'lb2
        '
        Me.lb2.Location = New System.Drawing.Point(250, 64)
        Me.lb2.Name = "lb2"
        Me.lb2.Size = New System.Drawing.Size(300, 17)
        Me.lb2.TabIndex = 203
        Me.lb2.Text = ""
        '
        'T3
        '
        Me.T3.BackColor = System.Drawing.Color.White
        Me.T3.Enabled = False
        Me.T3.Location = New System.Drawing.Point(180, 88)
        Me.T3.Name = "T3"
        Me.T3.Size = New System.Drawing.Size(30, 20)
        Me.T3.TabIndex = 3
        '
        'T4
        '
        Me.T4.BackColor = System.Drawing.Color.White
        Me.T4.Enabled = False
        Me.T4.Location = New System.Drawing.Point(216, 88)
        Me.T4.Name = "T4"
        Me.T4.Size = New System.Drawing.Size(30, 20)
        Me.T4.TabIndex = 4
        '
        'T5
        '
        Me.T5.BackColor = System.Drawing.Color.White
        Me.T5.Enabled = False
        Me.T5.Location = New System.Drawing.Point(252, 88)
        Me.T5.Name = "T5"
        Me.T5.Size = New System.Drawing.Size(40, 20)
        Me.T5.TabIndex = 5
        '
        'lblT3
        '
        Me.lblT3.Location = New System.Drawing.Point(20, 90)
        Me.lblT3.Name = "lblT3"
        Me.lblT3.Size = New System.Drawing.Size(150, 17)
        Me.lblT3.TabIndex = 204
        Me.lblT3.Text = "DATUM"
        '
        'T6
        '
        Me.T6.BackColor = System.Drawing.Color.White
        Me.T6.Enabled = False
        Me.T6.Location = New System.Drawing.Point(20, 140)
        Me.T6.MaxLength = 50
        Me.T6.Name = "T6"
        Me.T6.Size = New System.Drawing.Size(120, 20)
        Me.T6.TabIndex = 6
        '
        'lblT6
        '
        Me.lblT6.Location = New System.Drawing.Point(20, 120)
        Me.lblT6.Name = "lblT6"
        Me.lblT6.Size = New System.Drawing.Size(120, 17)
        Me.lblT6.TabIndex = 205
        Me.lblT6.Text = "BROJ DOKUMENTA"
        '
        'T7
        '
        Me.T7.BackColor = System.Drawing.Color.White
        Me.T7.Enabled = False
        Me.T7.Location = New System.Drawing.Point(146, 140)
        Me.T7.MaxLength = 100
        Me.T7.Name = "T7"
        Me.T7.Size = New System.Drawing.Size(250, 20)
        Me.T7.TabIndex = 7
        '
        'lblT7
        '
        Me.lblT7.Location = New System.Drawing.Point(146, 120)
        Me.lblT7.Name = "lblT7"
        Me.lblT7.Size = New System.Drawing.Size(250, 17)
        Me.lblT7.TabIndex = 206
        Me.lblT7.Text = "OPIS"
        '
        'T8
        '
        Me.T8.BackColor = System.Drawing.Color.White
        Me.T8.Enabled = False
        Me.T8.Location = New System.Drawing.Point(402, 140)
        Me.T8.Name = "T8"
        Me.T8.Size = New System.Drawing.Size(110, 20)
        Me.T8.TabIndex = 8
        '
        'lblT8
        '
        Me.lblT8.Location = New System.Drawing.Point(402, 120)
        Me.lblT8.Name = "lblT8"
        Me.lblT8.Size = New System.Drawing.Size(110, 17)
        Me.lblT8.TabIndex = 207
        Me.lblT8.Text = "DUGUJE"
        '
        'T9
        '
        Me.T9.BackColor = System.Drawing.Color.White
        Me.T9.Enabled = False
        Me.T9.Location = New System.Drawing.Point(518, 140)
        Me.T9.Name = "T9"
        Me.T9.Size = New System.Drawing.Size(110, 20)
        Me.T9.TabIndex = 9
        '
        'lblT9
        '
        Me.lblT9.Location = New System.Drawing.Point(518, 120)
        Me.lblT9.Name = "lblT9"
        Me.lblT9.Size = New System.Drawing.Size(110, 17)
        Me.lblT9.TabIndex = 208
        Me.lblT9.Text = "POTRAZUJE"
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.Location = New System.Drawing.Point(20, 170)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.Size = New System.Drawing.Size(740, 220)
        Me.DataGridView1.TabIndex = 150
        '
        'LabelRK
        '
        Me.LabelRK.Location = New System.Drawing.Point(20, 398)
        Me.LabelRK.Name = "LabelRK"
        Me.LabelRK.Size = New System.Drawing.Size(60, 17)
        Me.LabelRK.TabIndex = 209
        Me.LabelRK.Text = ""
        '
        'lblDug
        '
        Me.lblDug.Location = New System.Drawing.Point(402, 398)
        Me.lblDug.Name = "lblDug"
        Me.lblDug.Size = New System.Drawing.Size(110, 17)
        Me.lblDug.TabIndex = 210
        Me.lblDug.Text = ""
        '
        'lblPot
        '
        Me.lblPot.Location = New System.Drawing.Point(518, 398)
        Me.lblPot.Name = "lblPot"
        Me.lblPot.Size = New System.Drawing.Size(110, 17)
        Me.lblPot.TabIndex = 211
        Me.lblPot.Text = ""
        '
        'lblRazlika
        '
        Me.lblRazlika.Location = New System.Drawing.Point(640, 398)
        Me.lblRazlika.Name = "lblRazlika"
        Me.lblRazlika.Size = New System.Drawing.Size(110, 17)
        Me.lblRazlika.TabIndex = 212
        Me.lblRazlika.Text = ""
        '
        'lblHELP
        '
        Me.lblHELP.Location = New System.Drawing.Point(20, 422)
        Me.lblHELP.Name = "lblHELP"
        Me.lblHELP.Size = New System.Drawing.Size(740, 17)
        Me.lblHELP.TabIndex = 213
        Me.lblHELP.Text = ""
        '
        'cmdNov
        '
        Me.cmdNov.Location = New System.Drawing.Point(20, 450)
        Me.cmdNov.Name = "cmdNov"
        Me.cmdNov.Size = New System.Drawing.Size(110, 25)
        Me.cmdNov.TabIndex = 101
        Me.cmdNov.Text = "NOV"
        '
        'cmdIspravka
        '
        Me.cmdIspravka.Location = New System.Drawing.Point(140, 450)
        Me.cmdIspravka.Name = "cmdIspravka"
        Me.cmdIspravka.Size = New System.Drawing.Size(110, 25)
        Me.cmdIspravka.TabIndex = 102
        Me.cmdIspravka.Text = "ISPRAVKA"
        '
        'cmdUnos
        '
        Me.cmdUnos.Location = New System.Drawing.Point(260, 450)
        Me.cmdUnos.Name = "cmdUnos"
        Me.cmdUnos.Size = New System.Drawing.Size(110, 25)
        Me.cmdUnos.TabIndex = 103
        Me.cmdUnos.Text = "UNOS"
        '
        'cmdStampa
        '
        Me.cmdStampa.Location = New System.Drawing.Point(380, 450)
        Me.cmdStampa.Name = "cmdStampa"
        Me.cmdStampa.Size = New System.Drawing.Size(110, 25)
        Me.cmdStampa.TabIndex = 104
        Me.cmdStampa.Text = "STAMPA"
        '
        'cmdKraj
        '
        Me.cmdKraj.Location = New System.Drawing.Point(650, 450)
        Me.cmdKraj.Name = "cmdKraj"
        Me.cmdKraj.Size = New System.Drawing.Size(110, 25)
        Me.cmdKraj.TabIndex = 105
        Me.cmdKraj.Text = "KRAJ"
        '
        'frmKompenzacija
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(780, 490)
        Me.Controls.Add(Me.T0)
        Me.Controls.Add(Me.lb0)
        Me.Controls.Add(Me.T1)
        Me.Controls.Add(Me.lblT1)
        Me.Controls.Add(Me.T2)
        Me.Controls.Add(Me.lblT2)
        Me.Controls.Add(Me.lb2)
        Me.Controls.Add(Me.T3)
        Me.Controls.Add(Me.T4)
        Me.Controls.Add(Me.T5)
        Me.Controls.Add(Me.lblT3)
        Me.Controls.Add(Me.T6)
        Me.Controls.Add(Me.lblT6)
        Me.Controls.Add(Me.T7)
        Me.Controls.Add(Me.lblT7)
        Me.Controls.Add(Me.T8)
        Me.Controls.Add(Me.lblT8)
        Me.Controls.Add(Me.T9)
        Me.Controls.Add(Me.lblT9)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.LabelRK)
        Me.Controls.Add(Me.lblDug)
        Me.Controls.Add(Me.lblPot)
        Me.Controls.Add(Me.lblRazlika)
        Me.Controls.Add(Me.lblHELP)
        Me.Controls.Add(Me.cmdNov)
        Me.Controls.Add(Me.cmdIspravka)
        Me.Controls.Add(Me.cmdUnos)
        Me.Controls.Add(Me.cmdStampa)
        Me.Controls.Add(Me.cmdKraj)
        Me.MaximizeBox = False
        Me.Name = "frmKompenzacija"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "KOMPENZACIJA"
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents T0 As System.Windows.Forms.TextBox
    Public WithEvents lb0 As System.Windows.Forms.Label
    Public WithEvents T1 As System.Windows.Forms.TextBox
    Public WithEvents lblT1 As System.Windows.Forms.Label
    Public WithEvents T2 As System.Windows.Forms.TextBox
    Public WithEvents lblT2 As System.Windows.Forms.Label
    Public WithEvents lb2 As System.Windows.Forms.Label
    Public WithEvents T3 As System.Windows.Forms.TextBox
    Public WithEvents T4 As System.Windows.Forms.TextBox
    Public WithEvents T5 As System.Windows.Forms.TextBox
    Public WithEvents lblT3 As System.Windows.Forms.Label
    Public WithEvents T6 As System.Windows.Forms.TextBox
    Public WithEvents lblT6 As System.Windows.Forms.Label
    Public WithEvents T7 As System.Windows.Forms.TextBox
    Public WithEvents lblT7 As System.Windows.Forms.Label
    Public WithEvents T8 As System.Windows.Forms.TextBox
    Public WithEvents lblT8 As System.Windows.Forms.Label
    Public WithEvents T9 As System.Windows.Forms.TextBox
    Public WithEvents lblT9 As System.Windows.Forms.Label
    Public WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Public WithEvents LabelRK As System.Windows.Forms.Label
    Public WithEvents lblDug As System.Windows.Forms.Label
    Public WithEvents lblPot As System.Windows.Forms.Label
    Public WithEvents lblRazlika As System.Windows.Forms.Label
    Public WithEvents lblHELP As System.Windows.Forms.Label
    Public WithEvents cmdNov As System.Windows.Forms.Button
    Public WithEvents cmdIspravka As System.Windows.Forms.Button
    Public WithEvents cmdUnos As System.Windows.Forms.Button
    Public WithEvents cmdStampa As System.Windows.Forms.Button
    Public WithEvents cmdKraj As System.Windows.Forms.Button
End Class
