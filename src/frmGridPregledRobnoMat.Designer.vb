<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmGridPregledRobnoMat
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
        Me.DataGridView1 = New System.Windows.Forms.DataGridView
        Me.cmdLager = New System.Windows.Forms.Button
        Me.cmdStanje = New System.Windows.Forms.Button
        Me.cmdKartica = New System.Windows.Forms.Button
        Me.cmdKraj = New System.Windows.Forms.Button
        Me.CachedrptRobGrafikArtikli1 = New Brarimex.CachedrptRobGrafikArtikli
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.cmdPrikazi = New System.Windows.Forms.Button
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Location = New System.Drawing.Point(0, 0)
        Me.DataGridView1.MultiSelect = False
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView1.Size = New System.Drawing.Size(916, 390)
        Me.DataGridView1.TabIndex = 0
        '
        'cmdLager
        '
        Me.cmdLager.Enabled = False
        Me.cmdLager.Location = New System.Drawing.Point(719, 404)
        Me.cmdLager.Name = "cmdLager"
        Me.cmdLager.Size = New System.Drawing.Size(83, 39)
        Me.cmdLager.TabIndex = 10
        Me.cmdLager.Text = "Lager"
        Me.cmdLager.UseVisualStyleBackColor = True
        '
        'cmdStanje
        '
        Me.cmdStanje.Enabled = False
        Me.cmdStanje.Location = New System.Drawing.Point(630, 404)
        Me.cmdStanje.Name = "cmdStanje"
        Me.cmdStanje.Size = New System.Drawing.Size(83, 39)
        Me.cmdStanje.TabIndex = 9
        Me.cmdStanje.Text = "Stanje"
        Me.cmdStanje.UseVisualStyleBackColor = True
        '
        'cmdKartica
        '
        Me.cmdKartica.Enabled = False
        Me.cmdKartica.Location = New System.Drawing.Point(541, 404)
        Me.cmdKartica.Name = "cmdKartica"
        Me.cmdKartica.Size = New System.Drawing.Size(83, 39)
        Me.cmdKartica.TabIndex = 8
        Me.cmdKartica.Text = "Kartica"
        Me.cmdKartica.UseVisualStyleBackColor = True
        '
        'cmdKraj
        '
        Me.cmdKraj.BackgroundImage = My.Resources.Resources.Bitmap5
        Me.cmdKraj.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.cmdKraj.Location = New System.Drawing.Point(820, 404)
        Me.cmdKraj.Name = "cmdKraj"
        Me.cmdKraj.Size = New System.Drawing.Size(83, 39)
        Me.cmdKraj.TabIndex = 11
        Me.cmdKraj.UseVisualStyleBackColor = True
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(131, 417)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(226, 20)
        Me.TextBox1.TabIndex = 13
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 417)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(99, 13)
        Me.Label1.TabIndex = 12
        Me.Label1.Text = "Selekcija po nazivu"
        '
        'cmdPrikazi
        '
        Me.cmdPrikazi.Enabled = False
        Me.cmdPrikazi.Location = New System.Drawing.Point(363, 417)
        Me.cmdPrikazi.Name = "cmdPrikazi"
        Me.cmdPrikazi.Size = New System.Drawing.Size(83, 20)
        Me.cmdPrikazi.TabIndex = 14
        Me.cmdPrikazi.Text = "Prikazi"
        Me.cmdPrikazi.UseVisualStyleBackColor = True
        '
        'frmGridPregledRobnoMat
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(916, 455)
        Me.Controls.Add(Me.cmdPrikazi)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cmdKraj)
        Me.Controls.Add(Me.cmdLager)
        Me.Controls.Add(Me.cmdStanje)
        Me.Controls.Add(Me.cmdKartica)
        Me.Controls.Add(Me.DataGridView1)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(932, 493)
        Me.MinimumSize = New System.Drawing.Size(932, 493)
        Me.Name = "frmGridPregledRobnoMat"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "ROBNO MATERIJALNO"
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents cmdLager As System.Windows.Forms.Button
    Friend WithEvents cmdStanje As System.Windows.Forms.Button
    Friend WithEvents cmdKartica As System.Windows.Forms.Button
    Friend WithEvents cmdKraj As System.Windows.Forms.Button
    Friend WithEvents CachedrptRobGrafikArtikli1 As Brarimex.CachedrptRobGrafikArtikli
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmdPrikazi As System.Windows.Forms.Button
End Class
