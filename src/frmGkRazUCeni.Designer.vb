<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmGkRazUCeni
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
        Me.T5 = New System.Windows.Forms.TextBox
        Me.T4 = New System.Windows.Forms.TextBox
        Me.T3 = New System.Windows.Forms.TextBox
        Me.T2 = New System.Windows.Forms.TextBox
        Me.T1 = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.lbNaziv = New System.Windows.Forms.Label
        Me.T7 = New System.Windows.Forms.TextBox
        Me.T6 = New System.Windows.Forms.TextBox
        Me.T9 = New System.Windows.Forms.TextBox
        Me.T8 = New System.Windows.Forms.TextBox
        Me.T11 = New System.Windows.Forms.TextBox
        Me.T10 = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.LDZ = New System.Windows.Forms.Label
        Me.LPZ = New System.Windows.Forms.Label
        Me.LDR = New System.Windows.Forms.Label
        Me.LPR = New System.Windows.Forms.Label
        Me.LDT = New System.Windows.Forms.Label
        Me.LPT = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.LProc = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.LRaz = New System.Windows.Forms.Label
        Me.Button4 = New System.Windows.Forms.Button
        Me.cmdKontiraj = New System.Windows.Forms.Button
        Me.Button1 = New System.Windows.Forms.Button
        Me.T12 = New System.Windows.Forms.TextBox
        Me.T13 = New System.Windows.Forms.TextBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.LPP = New System.Windows.Forms.Label
        Me.LDP = New System.Windows.Forms.Label
        Me.Button5 = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'T5
        '
        Me.T5.Enabled = False
        Me.T5.Location = New System.Drawing.Point(652, 37)
        Me.T5.MaxLength = 2
        Me.T5.Name = "T5"
        Me.T5.Size = New System.Drawing.Size(27, 20)
        Me.T5.TabIndex = 4
        '
        'T4
        '
        Me.T4.Enabled = False
        Me.T4.Location = New System.Drawing.Point(613, 37)
        Me.T4.MaxLength = 2
        Me.T4.Name = "T4"
        Me.T4.Size = New System.Drawing.Size(27, 20)
        Me.T4.TabIndex = 3
        '
        'T3
        '
        Me.T3.Enabled = False
        Me.T3.Location = New System.Drawing.Point(574, 37)
        Me.T3.MaxLength = 2
        Me.T3.Name = "T3"
        Me.T3.Size = New System.Drawing.Size(27, 20)
        Me.T3.TabIndex = 2
        '
        'T2
        '
        Me.T2.Enabled = False
        Me.T2.Location = New System.Drawing.Point(400, 37)
        Me.T2.MaxLength = 4
        Me.T2.Name = "T2"
        Me.T2.Size = New System.Drawing.Size(45, 20)
        Me.T2.TabIndex = 1
        '
        'T1
        '
        Me.T1.Location = New System.Drawing.Point(33, 37)
        Me.T1.MaxLength = 5
        Me.T1.Name = "T1"
        Me.T1.Size = New System.Drawing.Size(27, 20)
        Me.T1.TabIndex = 0
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.ForeColor = System.Drawing.Color.Red
        Me.Label13.Location = New System.Drawing.Point(449, 40)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(60, 13)
        Me.Label13.TabIndex = 673
        Me.Label13.Text = "F7=Sledeci"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(519, 40)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(38, 13)
        Me.Label6.TabIndex = 670
        Me.Label6.Text = "Datum"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(640, 40)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(12, 13)
        Me.Label5.TabIndex = 668
        Me.Label5.Text = "/"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(601, 40)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(12, 13)
        Me.Label4.TabIndex = 671
        Me.Label4.Text = "/"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(356, 40)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(35, 13)
        Me.Label3.TabIndex = 669
        Me.Label3.Text = "Nalog"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(8, 40)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(20, 13)
        Me.Label2.TabIndex = 672
        Me.Label2.Text = "Vd"
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.Blue
        Me.Label12.Location = New System.Drawing.Point(0, 65)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(741, 1)
        Me.Label12.TabIndex = 675
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Blue
        Me.Label11.Location = New System.Drawing.Point(0, 23)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(742, 1)
        Me.Label11.TabIndex = 674
        '
        'lbNaziv
        '
        Me.lbNaziv.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbNaziv.Location = New System.Drawing.Point(66, 38)
        Me.lbNaziv.Name = "lbNaziv"
        Me.lbNaziv.Size = New System.Drawing.Size(265, 20)
        Me.lbNaziv.TabIndex = 676
        Me.lbNaziv.Text = "                    "
        '
        'T7
        '
        Me.T7.Enabled = False
        Me.T7.Location = New System.Drawing.Point(152, 104)
        Me.T7.MaxLength = 20
        Me.T7.Name = "T7"
        Me.T7.Size = New System.Drawing.Size(35, 20)
        Me.T7.TabIndex = 6
        '
        'T6
        '
        Me.T6.Enabled = False
        Me.T6.Location = New System.Drawing.Point(45, 104)
        Me.T6.MaxLength = 20
        Me.T6.Name = "T6"
        Me.T6.Size = New System.Drawing.Size(74, 20)
        Me.T6.TabIndex = 5
        '
        'T9
        '
        Me.T9.Enabled = False
        Me.T9.Location = New System.Drawing.Point(391, 104)
        Me.T9.MaxLength = 20
        Me.T9.Name = "T9"
        Me.T9.Size = New System.Drawing.Size(35, 20)
        Me.T9.TabIndex = 8
        '
        'T8
        '
        Me.T8.Enabled = False
        Me.T8.Location = New System.Drawing.Point(284, 104)
        Me.T8.MaxLength = 20
        Me.T8.Name = "T8"
        Me.T8.Size = New System.Drawing.Size(74, 20)
        Me.T8.TabIndex = 7
        '
        'T11
        '
        Me.T11.Enabled = False
        Me.T11.Location = New System.Drawing.Point(646, 104)
        Me.T11.MaxLength = 20
        Me.T11.Name = "T11"
        Me.T11.Size = New System.Drawing.Size(35, 20)
        Me.T11.TabIndex = 10
        '
        'T10
        '
        Me.T10.Enabled = False
        Me.T10.Location = New System.Drawing.Point(539, 104)
        Me.T10.MaxLength = 20
        Me.T10.Name = "T10"
        Me.T10.Size = New System.Drawing.Size(74, 20)
        Me.T10.TabIndex = 9
        '
        'Label1
        '
        Me.Label1.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label1.Location = New System.Drawing.Point(88, 78)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(72, 13)
        Me.Label1.TabIndex = 677
        Me.Label1.Text = "Zalihe"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label7.Location = New System.Drawing.Point(311, 78)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(90, 13)
        Me.Label7.TabIndex = 678
        Me.Label7.Text = "Razlika u ceni"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label8
        '
        Me.Label8.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label8.Location = New System.Drawing.Point(577, 78)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(72, 13)
        Me.Label8.TabIndex = 679
        Me.Label8.Text = "Trosak"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Blue
        Me.Label9.Location = New System.Drawing.Point(0, 143)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(742, 1)
        Me.Label9.TabIndex = 680
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Blue
        Me.Label10.Location = New System.Drawing.Point(119, 143)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(1, 51)
        Me.Label10.TabIndex = 681
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Blue
        Me.Label14.Location = New System.Drawing.Point(362, 144)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(1, 51)
        Me.Label14.TabIndex = 682
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.Blue
        Me.Label15.Location = New System.Drawing.Point(616, 143)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(1, 51)
        Me.Label15.TabIndex = 683
        '
        'LDZ
        '
        Me.LDZ.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LDZ.Location = New System.Drawing.Point(2, 156)
        Me.LDZ.Name = "LDZ"
        Me.LDZ.Size = New System.Drawing.Size(110, 20)
        Me.LDZ.TabIndex = 684
        Me.LDZ.Text = "                    "
        Me.LDZ.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LPZ
        '
        Me.LPZ.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LPZ.Location = New System.Drawing.Point(124, 156)
        Me.LPZ.Name = "LPZ"
        Me.LPZ.Size = New System.Drawing.Size(111, 20)
        Me.LPZ.TabIndex = 685
        Me.LPZ.Text = "                    "
        Me.LPZ.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LDR
        '
        Me.LDR.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LDR.Location = New System.Drawing.Point(240, 156)
        Me.LDR.Name = "LDR"
        Me.LDR.Size = New System.Drawing.Size(119, 20)
        Me.LDR.TabIndex = 686
        Me.LDR.Text = "                    "
        Me.LDR.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LPR
        '
        Me.LPR.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LPR.Location = New System.Drawing.Point(366, 156)
        Me.LPR.Name = "LPR"
        Me.LPR.Size = New System.Drawing.Size(119, 20)
        Me.LPR.TabIndex = 687
        Me.LPR.Text = "                    "
        Me.LPR.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LDT
        '
        Me.LDT.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LDT.Location = New System.Drawing.Point(494, 156)
        Me.LDT.Name = "LDT"
        Me.LDT.Size = New System.Drawing.Size(119, 20)
        Me.LDT.TabIndex = 688
        Me.LDT.Text = "                    "
        Me.LDT.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LPT
        '
        Me.LPT.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LPT.Location = New System.Drawing.Point(619, 156)
        Me.LPT.Name = "LPT"
        Me.LPT.Size = New System.Drawing.Size(119, 20)
        Me.LPT.TabIndex = 689
        Me.LPT.Text = "                    "
        Me.LPT.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label16
        '
        Me.Label16.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label16.Location = New System.Drawing.Point(21, 211)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(102, 13)
        Me.Label16.TabIndex = 690
        Me.Label16.Text = "% Razlika u ceni"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LProc
        '
        Me.LProc.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LProc.Location = New System.Drawing.Point(149, 210)
        Me.LProc.Name = "LProc"
        Me.LProc.Size = New System.Drawing.Size(119, 20)
        Me.LProc.TabIndex = 691
        Me.LProc.Text = "                    "
        Me.LProc.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label18
        '
        Me.Label18.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label18.Location = New System.Drawing.Point(24, 257)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(107, 13)
        Me.Label18.TabIndex = 692
        Me.Label18.Text = "Iznos Razlika u ceni"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LRaz
        '
        Me.LRaz.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LRaz.Location = New System.Drawing.Point(149, 250)
        Me.LRaz.Name = "LRaz"
        Me.LRaz.Size = New System.Drawing.Size(119, 20)
        Me.LRaz.TabIndex = 693
        Me.LRaz.Text = "                    "
        Me.LRaz.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Button4
        '
        Me.Button4.BackgroundImage = My.Resources.Resources.Bitmap5
        Me.Button4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button4.Location = New System.Drawing.Point(636, 332)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(85, 36)
        Me.Button4.TabIndex = 695
        Me.Button4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button4.UseVisualStyleBackColor = True
        '
        'cmdKontiraj
        '
        Me.cmdKontiraj.Location = New System.Drawing.Point(536, 331)
        Me.cmdKontiraj.Name = "cmdKontiraj"
        Me.cmdKontiraj.Size = New System.Drawing.Size(85, 37)
        Me.cmdKontiraj.TabIndex = 694
        Me.cmdKontiraj.Text = "OBRACUNAJ"
        Me.cmdKontiraj.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(397, 332)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(85, 36)
        Me.Button1.TabIndex = 696
        Me.Button1.Text = "KARTICA"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'T12
        '
        Me.T12.Enabled = False
        Me.T12.Location = New System.Drawing.Point(427, 230)
        Me.T12.MaxLength = 20
        Me.T12.Name = "T12"
        Me.T12.Size = New System.Drawing.Size(74, 20)
        Me.T12.TabIndex = 11
        '
        'T13
        '
        Me.T13.Enabled = False
        Me.T13.Location = New System.Drawing.Point(526, 230)
        Me.T13.MaxLength = 20
        Me.T13.Name = "T13"
        Me.T13.Size = New System.Drawing.Size(35, 20)
        Me.T13.TabIndex = 12
        '
        'Label17
        '
        Me.Label17.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label17.Location = New System.Drawing.Point(457, 207)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(90, 13)
        Me.Label17.TabIndex = 699
        Me.Label17.Text = "Porez"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.Color.Blue
        Me.Label19.Location = New System.Drawing.Point(508, 257)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(1, 51)
        Me.Label19.TabIndex = 700
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.Blue
        Me.Label20.Location = New System.Drawing.Point(385, 256)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(250, 1)
        Me.Label20.TabIndex = 701
        '
        'LPP
        '
        Me.LPP.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LPP.Location = New System.Drawing.Point(513, 273)
        Me.LPP.Name = "LPP"
        Me.LPP.Size = New System.Drawing.Size(119, 20)
        Me.LPP.TabIndex = 703
        Me.LPP.Text = "                    "
        Me.LPP.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LDP
        '
        Me.LDP.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LDP.Location = New System.Drawing.Point(385, 273)
        Me.LDP.Name = "LDP"
        Me.LDP.Size = New System.Drawing.Size(119, 20)
        Me.LDP.TabIndex = 702
        Me.LDP.Text = "                    "
        Me.LDP.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(20, 332)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(111, 43)
        Me.Button5.TabIndex = 704
        Me.Button5.Text = "PROMENA OBJEKTA" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.Button5.UseVisualStyleBackColor = True
        '
        'frmGkRazUCeni
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(740, 406)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.LPP)
        Me.Controls.Add(Me.LDP)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.T13)
        Me.Controls.Add(Me.T12)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.cmdKontiraj)
        Me.Controls.Add(Me.LRaz)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.LProc)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.LPT)
        Me.Controls.Add(Me.LDT)
        Me.Controls.Add(Me.LPR)
        Me.Controls.Add(Me.LDR)
        Me.Controls.Add(Me.LPZ)
        Me.Controls.Add(Me.LDZ)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.T11)
        Me.Controls.Add(Me.T10)
        Me.Controls.Add(Me.T9)
        Me.Controls.Add(Me.T8)
        Me.Controls.Add(Me.T7)
        Me.Controls.Add(Me.T6)
        Me.Controls.Add(Me.lbNaziv)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.T5)
        Me.Controls.Add(Me.T4)
        Me.Controls.Add(Me.T3)
        Me.Controls.Add(Me.T2)
        Me.Controls.Add(Me.T1)
        Me.MaximizeBox = False
        Me.Name = "frmGkRazUCeni"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Obracun razlike u ceni"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents T5 As System.Windows.Forms.TextBox
    Friend WithEvents T4 As System.Windows.Forms.TextBox
    Friend WithEvents T3 As System.Windows.Forms.TextBox
    Friend WithEvents T2 As System.Windows.Forms.TextBox
    Friend WithEvents T1 As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents Label12 As System.Windows.Forms.Label
    Public WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents lbNaziv As System.Windows.Forms.Label
    Friend WithEvents T7 As System.Windows.Forms.TextBox
    Friend WithEvents T6 As System.Windows.Forms.TextBox
    Friend WithEvents T9 As System.Windows.Forms.TextBox
    Friend WithEvents T8 As System.Windows.Forms.TextBox
    Friend WithEvents T11 As System.Windows.Forms.TextBox
    Friend WithEvents T10 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Public WithEvents Label9 As System.Windows.Forms.Label
    Public WithEvents Label10 As System.Windows.Forms.Label
    Public WithEvents Label14 As System.Windows.Forms.Label
    Public WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents LDZ As System.Windows.Forms.Label
    Friend WithEvents LPZ As System.Windows.Forms.Label
    Friend WithEvents LDR As System.Windows.Forms.Label
    Friend WithEvents LPR As System.Windows.Forms.Label
    Friend WithEvents LDT As System.Windows.Forms.Label
    Friend WithEvents LPT As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents LProc As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents LRaz As System.Windows.Forms.Label
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents cmdKontiraj As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents T12 As System.Windows.Forms.TextBox
    Friend WithEvents T13 As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Public WithEvents Label19 As System.Windows.Forms.Label
    Public WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents LPP As System.Windows.Forms.Label
    Friend WithEvents LDP As System.Windows.Forms.Label
    Friend WithEvents Button5 As System.Windows.Forms.Button
End Class
