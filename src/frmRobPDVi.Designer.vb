<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRobPDVi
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
        Me.txtRB = New System.Windows.Forms.TextBox
        Me.lblRB = New System.Windows.Forms.Label
        Me.lb8 = New System.Windows.Forms.Label
        Me.T1 = New System.Windows.Forms.TextBox
        Me.lblT1 = New System.Windows.Forms.Label
        Me.T2 = New System.Windows.Forms.TextBox
        Me.lblT2 = New System.Windows.Forms.Label
        Me.T3 = New System.Windows.Forms.TextBox
        Me.T4 = New System.Windows.Forms.TextBox
        Me.T5 = New System.Windows.Forms.TextBox
        Me.lblT5 = New System.Windows.Forms.Label
        Me.T6 = New System.Windows.Forms.TextBox
        Me.T7 = New System.Windows.Forms.TextBox
        Me.T8 = New System.Windows.Forms.TextBox
        Me.lblT8 = New System.Windows.Forms.Label
        Me.T9 = New System.Windows.Forms.TextBox
        Me.lblT9 = New System.Windows.Forms.Label
        Me.T10 = New System.Windows.Forms.TextBox
        Me.lblT10 = New System.Windows.Forms.Label
        Me.T11 = New System.Windows.Forms.TextBox
        Me.lblT11 = New System.Windows.Forms.Label
        Me.T12 = New System.Windows.Forms.TextBox
        Me.lblT12 = New System.Windows.Forms.Label
        Me.T13 = New System.Windows.Forms.TextBox
        Me.lblT13 = New System.Windows.Forms.Label
        Me.T14 = New System.Windows.Forms.TextBox
        Me.lblT14 = New System.Windows.Forms.Label
        Me.T15 = New System.Windows.Forms.TextBox
        Me.lblT15 = New System.Windows.Forms.Label
        Me.T16 = New System.Windows.Forms.TextBox
        Me.lblT16 = New System.Windows.Forms.Label
        Me.T17 = New System.Windows.Forms.TextBox
        Me.lblT17 = New System.Windows.Forms.Label
        Me.T18 = New System.Windows.Forms.TextBox
        Me.lblT18 = New System.Windows.Forms.Label
        Me.T19 = New System.Windows.Forms.TextBox
        Me.lblT19 = New System.Windows.Forms.Label
        Me.T20 = New System.Windows.Forms.TextBox
        Me.lblT20 = New System.Windows.Forms.Label
        Me.T21 = New System.Windows.Forms.TextBox
        Me.lblT21 = New System.Windows.Forms.Label
        Me.T22 = New System.Windows.Forms.TextBox
        Me.lblT22 = New System.Windows.Forms.Label
        Me.cmdNov = New System.Windows.Forms.Button
        Me.cmdIspravka = New System.Windows.Forms.Button
        Me.cmdKraj = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'T0
        '
        Me.T0.BackColor = System.Drawing.Color.White
        Me.T0.Enabled = False
        Me.T0.Location = New System.Drawing.Point(200, 10)
        Me.T0.Name = "T0"
        Me.T0.Size = New System.Drawing.Size(50, 20)
        Me.T0.TabIndex = 0
        '
        'lb0
        '
        Me.lb0.Location = New System.Drawing.Point(260, 12)
        Me.lb0.Name = "lb0"
        Me.lb0.Size = New System.Drawing.Size(300, 17)
        Me.lb0.TabIndex = 200
        Me.lb0.Text = ""
        '
        'txtRB
        '
        Me.txtRB.BackColor = System.Drawing.Color.White
        Me.txtRB.Enabled = False
        Me.txtRB.Location = New System.Drawing.Point(200, 34)
        Me.txtRB.Name = "txtRB"
        Me.txtRB.Size = New System.Drawing.Size(60, 20)
        Me.txtRB.TabIndex = 100
        '
        'lblRB
        '
        Me.lblRB.Location = New System.Drawing.Point(20, 36)
        Me.lblRB.Name = "lblRB"
        Me.lblRB.Size = New System.Drawing.Size(170, 17)
        Me.lblRB.TabIndex = 201
        Me.lblRB.Text = "REDNI BROJ"
        '
        'T1
        '
        Me.T1.BackColor = System.Drawing.Color.White
        Me.T1.Location = New System.Drawing.Point(200, 60)
        Me.T1.Name = "T1"
        Me.T1.Size = New System.Drawing.Size(150, 20)
        Me.T1.TabIndex = 1
        '
        'lblT1
        '
        Me.lblT1.Location = New System.Drawing.Point(20, 62)
        Me.lblT1.Name = "lblT1"
        Me.lblT1.Size = New System.Drawing.Size(170, 17)
        Me.lblT1.TabIndex = 202
        Me.lblT1.Text = "BROJ RACUNA"
        '
        'T2
        '
        Me.T2.BackColor = System.Drawing.Color.White
        Me.T2.Enabled = False
        Me.T2.Location = New System.Drawing.Point(200, 86)
        Me.T2.Name = "T2"
        Me.T2.Size = New System.Drawing.Size(30, 20)
        Me.T2.TabIndex = 2
        '
        'lblT2
        '
        Me.lblT2.Location = New System.Drawing.Point(20, 88)
        Me.lblT2.Name = "lblT2"
        Me.lblT2.Size = New System.Drawing.Size(170, 17)
        Me.lblT2.TabIndex = 203
        Me.lblT2.Text = "DATUM RACUNA"
        '
        'T3
        '
        Me.T3.BackColor = System.Drawing.Color.White
        Me.T3.Enabled = False
        Me.T3.Location = New System.Drawing.Point(236, 86)
        Me.T3.Name = "T3"
        Me.T3.Size = New System.Drawing.Size(30, 20)
        Me.T3.TabIndex = 3
        '
        'T4
        '
        Me.T4.BackColor = System.Drawing.Color.White
        Me.T4.Enabled = False
        Me.T4.Location = New System.Drawing.Point(272, 86)
        Me.T4.Name = "T4"
        Me.T4.Size = New System.Drawing.Size(40, 20)
        Me.T4.TabIndex = 4
        '
        'T5
        '
        Me.T5.BackColor = System.Drawing.Color.White
        Me.T5.Enabled = False
        Me.T5.Location = New System.Drawing.Point(200, 112)
        Me.T5.Name = "T5"
        Me.T5.Size = New System.Drawing.Size(30, 20)
        Me.T5.TabIndex = 5
        '
        'lblT5
        '
        Me.lblT5.Location = New System.Drawing.Point(20, 114)
        Me.lblT5.Name = "lblT5"
        Me.lblT5.Size = New System.Drawing.Size(170, 17)
        Me.lblT5.TabIndex = 204
        Me.lblT5.Text = "DATUM KNJIZENJA"
        '
        'T6
        '
        Me.T6.BackColor = System.Drawing.Color.White
        Me.T6.Enabled = False
        Me.T6.Location = New System.Drawing.Point(236, 112)
        Me.T6.Name = "T6"
        Me.T6.Size = New System.Drawing.Size(30, 20)
        Me.T6.TabIndex = 6
        '
        'T7
        '
        Me.T7.BackColor = System.Drawing.Color.White
        Me.T7.Enabled = False
        Me.T7.Location = New System.Drawing.Point(272, 112)
        Me.T7.Name = "T7"
        Me.T7.Size = New System.Drawing.Size(40, 20)
        Me.T7.TabIndex = 7
        '
        'T8
        '
        Me.T8.BackColor = System.Drawing.Color.White
        Me.T8.Enabled = False
        Me.T8.Location = New System.Drawing.Point(200, 138)
        Me.T8.Name = "T8"
        Me.T8.Size = New System.Drawing.Size(80, 20)
        Me.T8.TabIndex = 8
        '
        'lblT8
        '
        Me.lblT8.Location = New System.Drawing.Point(20, 140)
        Me.lblT8.Name = "lblT8"
        Me.lblT8.Size = New System.Drawing.Size(170, 17)
        Me.lblT8.TabIndex = 205
        Me.lblT8.Text = "KOMITENT"
        '
        'T9
        '
        Me.T9.BackColor = System.Drawing.Color.White
        Me.T9.Enabled = False
        Me.T9.Location = New System.Drawing.Point(200, 164)
        Me.T9.Name = "T9"
        Me.T9.Size = New System.Drawing.Size(40, 20)
        Me.T9.TabIndex = 9
        '
        'lblT9
        '
        Me.lblT9.Location = New System.Drawing.Point(20, 166)
        Me.lblT9.Name = "lblT9"
        Me.lblT9.Size = New System.Drawing.Size(170, 17)
        Me.lblT9.TabIndex = 206
        Me.lblT9.Text = "VRSTA KNJIGE"
        '
        'T10
        '
        Me.T10.BackColor = System.Drawing.Color.White
        Me.T10.Enabled = False
        Me.T10.Location = New System.Drawing.Point(200, 190)
        Me.T10.Name = "T10"
        Me.T10.Size = New System.Drawing.Size(120, 20)
        Me.T10.TabIndex = 10
        '
        'lblT10
        '
        Me.lblT10.Location = New System.Drawing.Point(20, 192)
        Me.lblT10.Name = "lblT10"
        Me.lblT10.Size = New System.Drawing.Size(170, 17)
        Me.lblT10.TabIndex = 207
        Me.lblT10.Text = "PROMET OSNOVNA STOPA"
        '
        'T11
        '
        Me.T11.BackColor = System.Drawing.Color.White
        Me.T11.Enabled = False
        Me.T11.Location = New System.Drawing.Point(200, 214)
        Me.T11.Name = "T11"
        Me.T11.Size = New System.Drawing.Size(120, 20)
        Me.T11.TabIndex = 11
        '
        'lblT11
        '
        Me.lblT11.Location = New System.Drawing.Point(20, 216)
        Me.lblT11.Name = "lblT11"
        Me.lblT11.Size = New System.Drawing.Size(170, 17)
        Me.lblT11.TabIndex = 208
        Me.lblT11.Text = "PROMET POSEBNA STOPA"
        '
        'T12
        '
        Me.T12.BackColor = System.Drawing.Color.White
        Me.T12.Enabled = False
        Me.T12.Location = New System.Drawing.Point(200, 238)
        Me.T12.Name = "T12"
        Me.T12.Size = New System.Drawing.Size(120, 20)
        Me.T12.TabIndex = 12
        '
        'lblT12
        '
        Me.lblT12.Location = New System.Drawing.Point(20, 240)
        Me.lblT12.Name = "lblT12"
        Me.lblT12.Size = New System.Drawing.Size(170, 17)
        Me.lblT12.TabIndex = 209
        Me.lblT12.Text = "PDV OSNOVNA STOPA"
        '
        'T13
        '
        Me.T13.BackColor = System.Drawing.Color.White
        Me.T13.Enabled = False
        Me.T13.Location = New System.Drawing.Point(200, 262)
        Me.T13.Name = "T13"
        Me.T13.Size = New System.Drawing.Size(120, 20)
        Me.T13.TabIndex = 13
        '
        'lblT13
        '
        Me.lblT13.Location = New System.Drawing.Point(20, 264)
        Me.lblT13.Name = "lblT13"
        Me.lblT13.Size = New System.Drawing.Size(170, 17)
        Me.lblT13.TabIndex = 210
        Me.lblT13.Text = "PDV POSEBNA STOPA"
        '
        'T14
        '
        Me.T14.BackColor = System.Drawing.Color.White
        Me.T14.Enabled = False
        Me.T14.Location = New System.Drawing.Point(200, 286)
        Me.T14.Name = "T14"
        Me.T14.Size = New System.Drawing.Size(120, 20)
        Me.T14.TabIndex = 14
        '
        'lblT14
        '
        Me.lblT14.Location = New System.Drawing.Point(20, 288)
        Me.lblT14.Name = "lblT14"
        Me.lblT14.Size = New System.Drawing.Size(170, 17)
        Me.lblT14.TabIndex = 211
        Me.lblT14.Text = "AVANSNE UPLATE"
        '
        'T15
        '
        Me.T15.BackColor = System.Drawing.Color.White
        Me.T15.Enabled = False
        Me.T15.Location = New System.Drawing.Point(200, 310)
        Me.T15.Name = "T15"
        Me.T15.Size = New System.Drawing.Size(120, 20)
        Me.T15.TabIndex = 15
        '
        'lblT15
        '
        Me.lblT15.Location = New System.Drawing.Point(20, 312)
        Me.lblT15.Name = "lblT15"
        Me.lblT15.Size = New System.Drawing.Size(170, 17)
        Me.lblT15.TabIndex = 212
        Me.lblT15.Text = "OSLOBODJEN PROMET SA PRAVOM"
        '
        'T16
        '
        Me.T16.BackColor = System.Drawing.Color.White
        Me.T16.Enabled = False
        Me.T16.Location = New System.Drawing.Point(200, 334)
        Me.T16.Name = "T16"
        Me.T16.Size = New System.Drawing.Size(120, 20)
        Me.T16.TabIndex = 16
        '
        'lblT16
        '
        Me.lblT16.Location = New System.Drawing.Point(20, 336)
        Me.lblT16.Name = "lblT16"
        Me.lblT16.Size = New System.Drawing.Size(170, 17)
        Me.lblT16.TabIndex = 213
        Me.lblT16.Text = "OSLOBODJEN PROMET BEZ PRAVA"
        '
        'T17
        '
        Me.T17.BackColor = System.Drawing.Color.White
        Me.T17.Enabled = False
        Me.T17.Location = New System.Drawing.Point(200, 358)
        Me.T17.Name = "T17"
        Me.T17.Size = New System.Drawing.Size(120, 20)
        Me.T17.TabIndex = 17
        '
        'lblT17
        '
        Me.lblT17.Location = New System.Drawing.Point(20, 360)
        Me.lblT17.Name = "lblT17"
        Me.lblT17.Size = New System.Drawing.Size(170, 17)
        Me.lblT17.TabIndex = 214
        Me.lblT17.Text = "PROMET INOSTRANSTVO SA PRAVOM"
        '
        'T18
        '
        Me.T18.BackColor = System.Drawing.Color.White
        Me.T18.Enabled = False
        Me.T18.Location = New System.Drawing.Point(200, 382)
        Me.T18.Name = "T18"
        Me.T18.Size = New System.Drawing.Size(120, 20)
        Me.T18.TabIndex = 18
        '
        'lblT18
        '
        Me.lblT18.Location = New System.Drawing.Point(20, 384)
        Me.lblT18.Name = "lblT18"
        Me.lblT18.Size = New System.Drawing.Size(170, 17)
        Me.lblT18.TabIndex = 215
        Me.lblT18.Text = "PROMET INOSTRANSTVO BEZ PRAVA"
        '
        'T19
        '
        Me.T19.BackColor = System.Drawing.Color.White
        Me.T19.Enabled = False
        Me.T19.Location = New System.Drawing.Point(200, 406)
        Me.T19.Name = "T19"
        Me.T19.Size = New System.Drawing.Size(120, 20)
        Me.T19.TabIndex = 19
        '
        'lblT19
        '
        Me.lblT19.Location = New System.Drawing.Point(20, 408)
        Me.lblT19.Name = "lblT19"
        Me.lblT19.Size = New System.Drawing.Size(170, 17)
        Me.lblT19.TabIndex = 216
        Me.lblT19.Text = "PROMET NAPLACEN CG"
        '
        'T20
        '
        Me.T20.BackColor = System.Drawing.Color.White
        Me.T20.Enabled = False
        Me.T20.Location = New System.Drawing.Point(200, 430)
        Me.T20.Name = "T20"
        Me.T20.Size = New System.Drawing.Size(120, 20)
        Me.T20.TabIndex = 20
        '
        'lblT20
        '
        Me.lblT20.Location = New System.Drawing.Point(20, 432)
        Me.lblT20.Name = "lblT20"
        Me.lblT20.Size = New System.Drawing.Size(170, 17)
        Me.lblT20.TabIndex = 217
        Me.lblT20.Text = "PROMET NAPLACEN KOSOVO"
        '
        'T21
        '
        Me.T21.BackColor = System.Drawing.Color.White
        Me.T21.Enabled = False
        Me.T21.Location = New System.Drawing.Point(200, 454)
        Me.T21.Name = "T21"
        Me.T21.Size = New System.Drawing.Size(120, 20)
        Me.T21.TabIndex = 21
        '
        'lblT21
        '
        Me.lblT21.Location = New System.Drawing.Point(20, 456)
        Me.lblT21.Name = "lblT21"
        Me.lblT21.Size = New System.Drawing.Size(170, 17)
        Me.lblT21.TabIndex = 218
        Me.lblT21.Text = "PROMET CL. 4"
        '
        'T22
        '
        Me.T22.BackColor = System.Drawing.Color.White
        Me.T22.Enabled = False
        Me.T22.Location = New System.Drawing.Point(200, 478)
        Me.T22.Name = "T22"
        Me.T22.Size = New System.Drawing.Size(120, 20)
        Me.T22.TabIndex = 22
        '
        'lblT22
        '
        Me.lblT22.Location = New System.Drawing.Point(20, 480)
        Me.lblT22.Name = "lblT22"
        Me.lblT22.Size = New System.Drawing.Size(170, 17)
        Me.lblT22.TabIndex = 219
        Me.lblT22.Text = "UZORAK"
        '
        'lb8
        '
        Me.lb8.Location = New System.Drawing.Point(290, 140)
        Me.lb8.Name = "lb8"
        Me.lb8.Size = New System.Drawing.Size(300, 17)
        Me.lb8.TabIndex = 220
        Me.lb8.Text = ""
        '
        'cmdNov
        '
        Me.cmdNov.Location = New System.Drawing.Point(450, 517)
        Me.cmdNov.Name = "cmdNov"
        Me.cmdNov.Size = New System.Drawing.Size(100, 25)
        Me.cmdNov.TabIndex = 101
        Me.cmdNov.Text = "NOV"
        '
        'cmdIspravka
        '
        Me.cmdIspravka.Location = New System.Drawing.Point(560, 517)
        Me.cmdIspravka.Name = "cmdIspravka"
        Me.cmdIspravka.Size = New System.Drawing.Size(100, 25)
        Me.cmdIspravka.TabIndex = 102
        Me.cmdIspravka.Text = "ISPRAVKA"
        '
        'cmdKraj
        '
        Me.cmdKraj.Location = New System.Drawing.Point(670, 517)
        Me.cmdKraj.Name = "cmdKraj"
        Me.cmdKraj.Size = New System.Drawing.Size(100, 25)
        Me.cmdKraj.TabIndex = 103
        Me.cmdKraj.Text = "KRAJ"
        '
        'frmRobPDVi
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(790, 562)
        Me.Controls.Add(Me.T0)
        Me.Controls.Add(Me.lb0)
        Me.Controls.Add(Me.txtRB)
        Me.Controls.Add(Me.lblRB)
        Me.Controls.Add(Me.lb8)
        Me.Controls.Add(Me.T1)
        Me.Controls.Add(Me.lblT1)
        Me.Controls.Add(Me.T2)
        Me.Controls.Add(Me.lblT2)
        Me.Controls.Add(Me.T3)
        Me.Controls.Add(Me.T4)
        Me.Controls.Add(Me.T5)
        Me.Controls.Add(Me.lblT5)
        Me.Controls.Add(Me.T6)
        Me.Controls.Add(Me.T7)
        Me.Controls.Add(Me.T8)
        Me.Controls.Add(Me.lblT8)
        Me.Controls.Add(Me.T9)
        Me.Controls.Add(Me.lblT9)
        Me.Controls.Add(Me.T10)
        Me.Controls.Add(Me.lblT10)
        Me.Controls.Add(Me.T11)
        Me.Controls.Add(Me.lblT11)
        Me.Controls.Add(Me.T12)
        Me.Controls.Add(Me.lblT12)
        Me.Controls.Add(Me.T13)
        Me.Controls.Add(Me.lblT13)
        Me.Controls.Add(Me.T14)
        Me.Controls.Add(Me.lblT14)
        Me.Controls.Add(Me.T15)
        Me.Controls.Add(Me.lblT15)
        Me.Controls.Add(Me.T16)
        Me.Controls.Add(Me.lblT16)
        Me.Controls.Add(Me.T17)
        Me.Controls.Add(Me.lblT17)
        Me.Controls.Add(Me.T18)
        Me.Controls.Add(Me.lblT18)
        Me.Controls.Add(Me.T19)
        Me.Controls.Add(Me.lblT19)
        Me.Controls.Add(Me.T20)
        Me.Controls.Add(Me.lblT20)
        Me.Controls.Add(Me.T21)
        Me.Controls.Add(Me.lblT21)
        Me.Controls.Add(Me.T22)
        Me.Controls.Add(Me.lblT22)
        Me.Controls.Add(Me.cmdNov)
        Me.Controls.Add(Me.cmdIspravka)
        Me.Controls.Add(Me.cmdKraj)
        Me.MaximizeBox = False
        Me.Name = "frmRobPDVi"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "KNJIGA IZLAZNIH RACUNA (PDV)"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents T0 As System.Windows.Forms.TextBox
    Public WithEvents lb0 As System.Windows.Forms.Label
    Public WithEvents txtRB As System.Windows.Forms.TextBox
    Public WithEvents lblRB As System.Windows.Forms.Label
    Public WithEvents lb8 As System.Windows.Forms.Label
    Public WithEvents T1 As System.Windows.Forms.TextBox
    Public WithEvents lblT1 As System.Windows.Forms.Label
    Public WithEvents T2 As System.Windows.Forms.TextBox
    Public WithEvents lblT2 As System.Windows.Forms.Label
    Public WithEvents T3 As System.Windows.Forms.TextBox
    Public WithEvents T4 As System.Windows.Forms.TextBox
    Public WithEvents T5 As System.Windows.Forms.TextBox
    Public WithEvents lblT5 As System.Windows.Forms.Label
    Public WithEvents T6 As System.Windows.Forms.TextBox
    Public WithEvents T7 As System.Windows.Forms.TextBox
    Public WithEvents T8 As System.Windows.Forms.TextBox
    Public WithEvents lblT8 As System.Windows.Forms.Label
    Public WithEvents T9 As System.Windows.Forms.TextBox
    Public WithEvents lblT9 As System.Windows.Forms.Label
    Public WithEvents T10 As System.Windows.Forms.TextBox
    Public WithEvents lblT10 As System.Windows.Forms.Label
    Public WithEvents T11 As System.Windows.Forms.TextBox
    Public WithEvents lblT11 As System.Windows.Forms.Label
    Public WithEvents T12 As System.Windows.Forms.TextBox
    Public WithEvents lblT12 As System.Windows.Forms.Label
    Public WithEvents T13 As System.Windows.Forms.TextBox
    Public WithEvents lblT13 As System.Windows.Forms.Label
    Public WithEvents T14 As System.Windows.Forms.TextBox
    Public WithEvents lblT14 As System.Windows.Forms.Label
    Public WithEvents T15 As System.Windows.Forms.TextBox
    Public WithEvents lblT15 As System.Windows.Forms.Label
    Public WithEvents T16 As System.Windows.Forms.TextBox
    Public WithEvents lblT16 As System.Windows.Forms.Label
    Public WithEvents T17 As System.Windows.Forms.TextBox
    Public WithEvents lblT17 As System.Windows.Forms.Label
    Public WithEvents T18 As System.Windows.Forms.TextBox
    Public WithEvents lblT18 As System.Windows.Forms.Label
    Public WithEvents T19 As System.Windows.Forms.TextBox
    Public WithEvents lblT19 As System.Windows.Forms.Label
    Public WithEvents T20 As System.Windows.Forms.TextBox
    Public WithEvents lblT20 As System.Windows.Forms.Label
    Public WithEvents T21 As System.Windows.Forms.TextBox
    Public WithEvents lblT21 As System.Windows.Forms.Label
    Public WithEvents T22 As System.Windows.Forms.TextBox
    Public WithEvents lblT22 As System.Windows.Forms.Label
    Public WithEvents cmdNov As System.Windows.Forms.Button
    Public WithEvents cmdIspravka As System.Windows.Forms.Button
    Public WithEvents cmdKraj As System.Windows.Forms.Button
End Class
