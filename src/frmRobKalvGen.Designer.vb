<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRobKalvGen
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.Label1 = New System.Windows.Forms.Label
        Me.T1 = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.DataGridView1 = New System.Windows.Forms.DataGridView
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.T2 = New System.Windows.Forms.TextBox
        Me.T3 = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.cmdCarina = New System.Windows.Forms.Button
        Me.cmdGenerisi = New System.Windows.Forms.Button
        Me.cmdKraj = New System.Windows.Forms.Button
        Me.Label7 = New System.Windows.Forms.Label
        Me.Ljci = New System.Windows.Forms.Label
        Me.LO18 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.LO8 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Lc = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Lt = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.L18 = New System.Windows.Forms.Label
        Me.L8 = New System.Windows.Forms.Label
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(23, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(133, 13)
        Me.Label1.TabIndex = 11
        Me.Label1.Text = "Magacina koji izdaje robu :"
        '
        'T1
        '
        Me.T1.Location = New System.Drawing.Point(162, 6)
        Me.T1.Name = "T1"
        Me.T1.Size = New System.Drawing.Size(64, 20)
        Me.T1.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(233, 11)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(39, 13)
        Me.Label2.TabIndex = 14
        Me.Label2.Text = "Label2"
        '
        'DataGridView1
        '
        Me.DataGridView1.AccessibleDescription = ""
        Me.DataGridView1.AccessibleName = ""
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.White
        Me.DataGridView1.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Location = New System.Drawing.Point(78, 48)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView1.Size = New System.Drawing.Size(388, 214)
        Me.DataGridView1.TabIndex = 17
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(23, 280)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(98, 13)
        Me.Label3.TabIndex = 19
        Me.Label3.Text = "Od dokuenta broj : "
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(125, 280)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(66, 13)
        Me.Label4.TabIndex = 21
        Me.Label4.Text = "Ovde br.dok"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(205, 280)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(213, 13)
        Me.Label5.TabIndex = 23
        Me.Label5.Text = "generisace se u kalkulacija na veliko  broj : "
        '
        'T2
        '
        Me.T2.Location = New System.Drawing.Point(434, 278)
        Me.T2.Name = "T2"
        Me.T2.Size = New System.Drawing.Size(79, 20)
        Me.T2.TabIndex = 1
        '
        'T3
        '
        Me.T3.Location = New System.Drawing.Point(152, 311)
        Me.T3.Name = "T3"
        Me.T3.Size = New System.Drawing.Size(79, 20)
        Me.T3.TabIndex = 2
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(23, 313)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(121, 13)
        Me.Label6.TabIndex = 11
        Me.Label6.Text = "Procenat razlike u ceni :"
        '
        'cmdCarina
        '
        Me.cmdCarina.Location = New System.Drawing.Point(26, 344)
        Me.cmdCarina.Name = "cmdCarina"
        Me.cmdCarina.Size = New System.Drawing.Size(75, 37)
        Me.cmdCarina.TabIndex = 3
        Me.cmdCarina.Text = "Carina"
        Me.cmdCarina.UseVisualStyleBackColor = True
        '
        'cmdGenerisi
        '
        Me.cmdGenerisi.Location = New System.Drawing.Point(311, 344)
        Me.cmdGenerisi.Name = "cmdGenerisi"
        Me.cmdGenerisi.Size = New System.Drawing.Size(75, 37)
        Me.cmdGenerisi.TabIndex = 4
        Me.cmdGenerisi.Text = "Generisi"
        Me.cmdGenerisi.UseVisualStyleBackColor = True
        '
        'cmdKraj
        '
        Me.cmdKraj.Location = New System.Drawing.Point(438, 344)
        Me.cmdKraj.Name = "cmdKraj"
        Me.cmdKraj.Size = New System.Drawing.Size(75, 37)
        Me.cmdKraj.TabIndex = 5
        Me.cmdKraj.Text = "Kraj"
        Me.cmdKraj.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(23, 398)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(112, 13)
        Me.Label7.TabIndex = 16
        Me.Label7.Text = "JCI                             :"
        '
        'Ljci
        '
        Me.Ljci.AutoSize = True
        Me.Ljci.Location = New System.Drawing.Point(149, 398)
        Me.Ljci.Name = "Ljci"
        Me.Ljci.Size = New System.Drawing.Size(112, 13)
        Me.Ljci.TabIndex = 17
        Me.Ljci.Text = "JCI                             :"
        '
        'LO18
        '
        Me.LO18.AutoSize = True
        Me.LO18.Location = New System.Drawing.Point(149, 426)
        Me.LO18.Name = "LO18"
        Me.LO18.Size = New System.Drawing.Size(67, 13)
        Me.LO18.TabIndex = 19
        Me.LO18.Text = "Osnovica 18"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(23, 426)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(116, 13)
        Me.Label10.TabIndex = 18
        Me.Label10.Text = "Osnovica opsta stopa :"
        '
        'LO8
        '
        Me.LO8.AutoSize = True
        Me.LO8.Location = New System.Drawing.Point(420, 426)
        Me.LO8.Name = "LO8"
        Me.LO8.Size = New System.Drawing.Size(61, 13)
        Me.LO8.TabIndex = 21
        Me.LO8.Text = "Osnovica 8"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(294, 426)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(131, 13)
        Me.Label12.TabIndex = 20
        Me.Label12.Text = "Osnovica posebna stopa :"
        '
        'Lc
        '
        Me.Lc.AutoSize = True
        Me.Lc.Location = New System.Drawing.Point(149, 466)
        Me.Lc.Name = "Lc"
        Me.Lc.Size = New System.Drawing.Size(37, 13)
        Me.Lc.TabIndex = 23
        Me.Lc.Text = "Carina"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(23, 466)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(37, 13)
        Me.Label14.TabIndex = 22
        Me.Label14.Text = "Carina"
        '
        'Lt
        '
        Me.Lt.AutoSize = True
        Me.Lt.Location = New System.Drawing.Point(420, 466)
        Me.Lt.Name = "Lt"
        Me.Lt.Size = New System.Drawing.Size(48, 13)
        Me.Lt.TabIndex = 25
        Me.Lt.Text = "Troskovi"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(294, 466)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(48, 13)
        Me.Label16.TabIndex = 24
        Me.Label16.Text = "Troskovi"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(75, 32)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(391, 13)
        Me.Label17.TabIndex = 26
        Me.Label17.Text = "Dokumenta iz OSTALO sa VP = 78 (Interna otpremnica)  koja nisu GENERISANA"
        '
        'L18
        '
        Me.L18.AutoSize = True
        Me.L18.Location = New System.Drawing.Point(149, 439)
        Me.L18.Name = "L18"
        Me.L18.Size = New System.Drawing.Size(40, 13)
        Me.L18.TabIndex = 27
        Me.L18.Text = "pdv 18"
        '
        'L8
        '
        Me.L8.AutoSize = True
        Me.L8.Location = New System.Drawing.Point(420, 439)
        Me.L8.Name = "L8"
        Me.L8.Size = New System.Drawing.Size(34, 13)
        Me.L8.TabIndex = 28
        Me.L8.Text = "pdv 8"
        '
        'frmRobKalvGen
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(539, 500)
        Me.Controls.Add(Me.L8)
        Me.Controls.Add(Me.L18)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Lt)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Lc)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.LO8)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.LO18)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Ljci)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.cmdKraj)
        Me.Controls.Add(Me.cmdGenerisi)
        Me.Controls.Add(Me.cmdCarina)
        Me.Controls.Add(Me.T3)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.T2)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.T1)
        Me.Controls.Add(Me.Label1)
        Me.MaximizeBox = False
        Me.Name = "frmRobKalvGen"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Generisanje kalkulacija na veliko iz interne otpremnice"
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents T1 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents T2 As System.Windows.Forms.TextBox
    Friend WithEvents T3 As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents cmdCarina As System.Windows.Forms.Button
    Friend WithEvents cmdGenerisi As System.Windows.Forms.Button
    Friend WithEvents cmdKraj As System.Windows.Forms.Button
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Ljci As System.Windows.Forms.Label
    Friend WithEvents LO18 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents LO8 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Lc As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Lt As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents L18 As System.Windows.Forms.Label
    Friend WithEvents L8 As System.Windows.Forms.Label
End Class
