<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmGridPregledGk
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
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.cmdZakljucniList = New System.Windows.Forms.Button()
        Me.cmdStanje = New System.Windows.Forms.Button()
        Me.cmdKartica = New System.Windows.Forms.Button()
        Me.cmdKraj = New System.Windows.Forms.Button()
        Me.cmdDnevnik = New System.Windows.Forms.Button()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Location = New System.Drawing.Point(1, -1)
        Me.DataGridView1.MaximumSize = New System.Drawing.Size(814, 446)
        Me.DataGridView1.MinimumSize = New System.Drawing.Size(814, 446)
        Me.DataGridView1.MultiSelect = False
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView1.Size = New System.Drawing.Size(814, 446)
        Me.DataGridView1.TabIndex = 0
        '
        'cmdZakljucniList
        '
        Me.cmdZakljucniList.Enabled = False
        Me.cmdZakljucniList.Location = New System.Drawing.Point(536, 451)
        Me.cmdZakljucniList.Name = "cmdZakljucniList"
        Me.cmdZakljucniList.Size = New System.Drawing.Size(74, 35)
        Me.cmdZakljucniList.TabIndex = 7
        Me.cmdZakljucniList.Text = "Zakljucni list"
        Me.cmdZakljucniList.UseVisualStyleBackColor = True
        '
        'cmdStanje
        '
        Me.cmdStanje.Enabled = False
        Me.cmdStanje.Location = New System.Drawing.Point(456, 451)
        Me.cmdStanje.Name = "cmdStanje"
        Me.cmdStanje.Size = New System.Drawing.Size(74, 35)
        Me.cmdStanje.TabIndex = 6
        Me.cmdStanje.Text = "Stanje"
        Me.cmdStanje.UseVisualStyleBackColor = True
        '
        'cmdKartica
        '
        Me.cmdKartica.Enabled = False
        Me.cmdKartica.Location = New System.Drawing.Point(376, 451)
        Me.cmdKartica.Name = "cmdKartica"
        Me.cmdKartica.Size = New System.Drawing.Size(74, 35)
        Me.cmdKartica.TabIndex = 5
        Me.cmdKartica.Text = "Kartica"
        Me.cmdKartica.UseVisualStyleBackColor = True
        '
        'cmdKraj
        '
        Me.cmdKraj.BackgroundImage = My.Resources.Resources.Bitmap5
        Me.cmdKraj.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.cmdKraj.Location = New System.Drawing.Point(730, 451)
        Me.cmdKraj.Name = "cmdKraj"
        Me.cmdKraj.Size = New System.Drawing.Size(74, 35)
        Me.cmdKraj.TabIndex = 8
        Me.cmdKraj.UseVisualStyleBackColor = True
        '
        'cmdDnevnik
        '
        Me.cmdDnevnik.Enabled = False
        Me.cmdDnevnik.Location = New System.Drawing.Point(616, 451)
        Me.cmdDnevnik.Name = "cmdDnevnik"
        Me.cmdDnevnik.Size = New System.Drawing.Size(74, 35)
        Me.cmdDnevnik.TabIndex = 9
        Me.cmdDnevnik.Text = "Dnevnik"
        Me.cmdDnevnik.UseVisualStyleBackColor = True
        '
        'frmGridPregledGk
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(816, 490)
        Me.Controls.Add(Me.cmdDnevnik)
        Me.Controls.Add(Me.cmdKraj)
        Me.Controls.Add(Me.cmdZakljucniList)
        Me.Controls.Add(Me.cmdStanje)
        Me.Controls.Add(Me.cmdKartica)
        Me.Controls.Add(Me.DataGridView1)
        Me.MaximizeBox = False
        Me.Name = "frmGridPregledGk"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Pregled glavna knjiga"
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents cmdZakljucniList As System.Windows.Forms.Button
    Friend WithEvents cmdStanje As System.Windows.Forms.Button
    Friend WithEvents cmdKartica As System.Windows.Forms.Button
    Friend WithEvents cmdKraj As System.Windows.Forms.Button
    Friend WithEvents cmdDnevnik As System.Windows.Forms.Button
End Class
