<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Pocetna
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Pocetna))
        Me.T1 = New System.Windows.Forms.TextBox
        Me.T2 = New System.Windows.Forms.TextBox
        Me.T3 = New System.Windows.Forms.TextBox
        Me.T11 = New System.Windows.Forms.TextBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.UcitajGrid = New System.Windows.Forms.Button
        Me.UpisiGrid = New System.Windows.Forms.Button
        Me.Stampaj = New System.Windows.Forms.Button
        Me.DataGridView1 = New System.Windows.Forms.DataGridView
        Me.CrystalReportViewer1 = New CrystalDecisions.Windows.Forms.CrystalReportViewer
        Me.CrystalReportViewer2 = New CrystalDecisions.Windows.Forms.CrystalReportViewer
        Me.StampajDrugi = New System.Windows.Forms.Button
        Me.DataGridView2 = New System.Windows.Forms.DataGridView
        Me.Button6 = New System.Windows.Forms.Button
        Me.T12 = New System.Windows.Forms.TextBox
        Me.T15 = New System.Windows.Forms.TextBox
        Me.cmdSledeci = New System.Windows.Forms.Button
        Me.cmdWord = New System.Windows.Forms.Button
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'T1
        '
        Me.T1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.T1.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.T1.Location = New System.Drawing.Point(148, 91)
        Me.T1.Name = "T1"
        Me.T1.Size = New System.Drawing.Size(85, 20)
        Me.T1.TabIndex = 0
        '
        'T2
        '
        Me.T2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.T2.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.T2.Location = New System.Drawing.Point(278, 91)
        Me.T2.Name = "T2"
        Me.T2.Size = New System.Drawing.Size(102, 20)
        Me.T2.TabIndex = 1
        '
        'T3
        '
        Me.T3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.T3.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.T3.Location = New System.Drawing.Point(148, 123)
        Me.T3.Name = "T3"
        Me.T3.Size = New System.Drawing.Size(85, 20)
        Me.T3.TabIndex = 2
        '
        'T11
        '
        Me.T11.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.T11.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.T11.Location = New System.Drawing.Point(278, 123)
        Me.T11.Name = "T11"
        Me.T11.Size = New System.Drawing.Size(102, 20)
        Me.T11.TabIndex = 3
        '
        'Button1
        '
        Me.Button1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Button1.Location = New System.Drawing.Point(567, 91)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 6
        Me.Button1.Text = "Kraj"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'UcitajGrid
        '
        Me.UcitajGrid.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.UcitajGrid.Location = New System.Drawing.Point(567, 120)
        Me.UcitajGrid.Name = "UcitajGrid"
        Me.UcitajGrid.Size = New System.Drawing.Size(75, 23)
        Me.UcitajGrid.TabIndex = 7
        Me.UcitajGrid.Text = "Ucitaj grid"
        Me.UcitajGrid.UseVisualStyleBackColor = True
        '
        'UpisiGrid
        '
        Me.UpisiGrid.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.UpisiGrid.Location = New System.Drawing.Point(567, 149)
        Me.UpisiGrid.Name = "UpisiGrid"
        Me.UpisiGrid.Size = New System.Drawing.Size(75, 23)
        Me.UpisiGrid.TabIndex = 8
        Me.UpisiGrid.Text = "Upisi grid"
        Me.UpisiGrid.UseVisualStyleBackColor = True
        '
        'Stampaj
        '
        Me.Stampaj.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Stampaj.Location = New System.Drawing.Point(567, 178)
        Me.Stampaj.Name = "Stampaj"
        Me.Stampaj.Size = New System.Drawing.Size(75, 23)
        Me.Stampaj.TabIndex = 9
        Me.Stampaj.Text = "Stampaj"
        Me.Stampaj.UseVisualStyleBackColor = True
        '
        'DataGridView1
        '
        Me.DataGridView1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Location = New System.Drawing.Point(12, 149)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.Size = New System.Drawing.Size(389, 87)
        Me.DataGridView1.TabIndex = 12
        '
        'CrystalReportViewer1
        '
        Me.CrystalReportViewer1.ActiveViewIndex = -1
        Me.CrystalReportViewer1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.CrystalReportViewer1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CrystalReportViewer1.Location = New System.Drawing.Point(12, 336)
        Me.CrystalReportViewer1.Name = "CrystalReportViewer1"
        Me.CrystalReportViewer1.SelectionFormula = ""
        Me.CrystalReportViewer1.Size = New System.Drawing.Size(569, 97)
        Me.CrystalReportViewer1.TabIndex = 14
        Me.CrystalReportViewer1.ViewTimeSelectionFormula = ""
        '
        'CrystalReportViewer2
        '
        Me.CrystalReportViewer2.ActiveViewIndex = -1
        Me.CrystalReportViewer2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.CrystalReportViewer2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.CrystalReportViewer2.Location = New System.Drawing.Point(12, 439)
        Me.CrystalReportViewer2.Name = "CrystalReportViewer2"
        Me.CrystalReportViewer2.SelectionFormula = ""
        Me.CrystalReportViewer2.Size = New System.Drawing.Size(569, 134)
        Me.CrystalReportViewer2.TabIndex = 15
        Me.CrystalReportViewer2.ViewTimeSelectionFormula = ""
        '
        'StampajDrugi
        '
        Me.StampajDrugi.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.StampajDrugi.Location = New System.Drawing.Point(567, 207)
        Me.StampajDrugi.Name = "StampajDrugi"
        Me.StampajDrugi.Size = New System.Drawing.Size(75, 42)
        Me.StampajDrugi.TabIndex = 10
        Me.StampajDrugi.Text = "Stampaj drugi"
        Me.StampajDrugi.UseVisualStyleBackColor = True
        '
        'DataGridView2
        '
        Me.DataGridView2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.DataGridView2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView2.Location = New System.Drawing.Point(12, 242)
        Me.DataGridView2.Name = "DataGridView2"
        Me.DataGridView2.Size = New System.Drawing.Size(534, 88)
        Me.DataGridView2.TabIndex = 13
        '
        'Button6
        '
        Me.Button6.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Button6.Location = New System.Drawing.Point(567, 255)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(75, 37)
        Me.Button6.TabIndex = 11
        Me.Button6.Text = "Zovi drugu formu" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.Button6.UseVisualStyleBackColor = True
        '
        'T12
        '
        Me.T12.Location = New System.Drawing.Point(448, 28)
        Me.T12.Name = "T12"
        Me.T12.Size = New System.Drawing.Size(87, 20)
        Me.T12.TabIndex = 4
        '
        'T15
        '
        Me.T15.Location = New System.Drawing.Point(448, 58)
        Me.T15.Name = "T15"
        Me.T15.Size = New System.Drawing.Size(87, 20)
        Me.T15.TabIndex = 5
        '
        'cmdSledeci
        '
        Me.cmdSledeci.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.cmdSledeci.Location = New System.Drawing.Point(567, 307)
        Me.cmdSledeci.Name = "cmdSledeci"
        Me.cmdSledeci.Size = New System.Drawing.Size(75, 23)
        Me.cmdSledeci.TabIndex = 16
        Me.cmdSledeci.Text = "Sledeci red"
        Me.cmdSledeci.UseVisualStyleBackColor = True
        '
        'cmdWord
        '
        Me.cmdWord.Location = New System.Drawing.Point(52, 28)
        Me.cmdWord.Name = "cmdWord"
        Me.cmdWord.Size = New System.Drawing.Size(75, 43)
        Me.cmdWord.TabIndex = 17
        Me.cmdWord.Text = "word dodaj polje"
        Me.cmdWord.UseVisualStyleBackColor = True
        '
        'Pocetna
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(645, 746)
        Me.Controls.Add(Me.cmdWord)
        Me.Controls.Add(Me.cmdSledeci)
        Me.Controls.Add(Me.T15)
        Me.Controls.Add(Me.T12)
        Me.Controls.Add(Me.Button6)
        Me.Controls.Add(Me.DataGridView2)
        Me.Controls.Add(Me.StampajDrugi)
        Me.Controls.Add(Me.CrystalReportViewer2)
        Me.Controls.Add(Me.CrystalReportViewer1)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.Stampaj)
        Me.Controls.Add(Me.UpisiGrid)
        Me.Controls.Add(Me.UcitajGrid)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.T11)
        Me.Controls.Add(Me.T3)
        Me.Controls.Add(Me.T2)
        Me.Controls.Add(Me.T1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Pocetna"
        Me.Text = "Pocetna"
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents T1 As System.Windows.Forms.TextBox
    Friend WithEvents T2 As System.Windows.Forms.TextBox
    Friend WithEvents T3 As System.Windows.Forms.TextBox
    Friend WithEvents T11 As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents UcitajGrid As System.Windows.Forms.Button
    Friend WithEvents UpisiGrid As System.Windows.Forms.Button
    Friend WithEvents Stampaj As System.Windows.Forms.Button
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents CrystalReportViewer1 As CrystalDecisions.Windows.Forms.CrystalReportViewer
    Friend WithEvents CrystalReportViewer2 As CrystalDecisions.Windows.Forms.CrystalReportViewer
    Friend WithEvents StampajDrugi As System.Windows.Forms.Button
    Friend WithEvents DataGridView2 As System.Windows.Forms.DataGridView
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents T12 As System.Windows.Forms.TextBox
    Friend WithEvents T15 As System.Windows.Forms.TextBox
    Friend WithEvents cmdSledeci As System.Windows.Forms.Button
    Friend WithEvents cmdWord As System.Windows.Forms.Button
End Class
