<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmGridPregledIzvestaji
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
        Me.DataGridView1 = New System.Windows.Forms.DataGridView
        Me.DataGridView2 = New System.Windows.Forms.DataGridView
        Me.cmdKartica = New System.Windows.Forms.Button
        Me.cmdStanje = New System.Windows.Forms.Button
        Me.cmdDospece = New System.Windows.Forms.Button
        Me.cmdKraj = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.TextBox1 = New System.Windows.Forms.TextBox
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DataGridView1
        '
        Me.DataGridView1.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.Sunken
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Location = New System.Drawing.Point(-1, 0)
        Me.DataGridView1.MultiSelect = False
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView1.Size = New System.Drawing.Size(319, 478)
        Me.DataGridView1.TabIndex = 0
        '
        'DataGridView2
        '
        Me.DataGridView2.AllowUserToAddRows = False
        Me.DataGridView2.AllowUserToDeleteRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridView2.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridView2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView2.Location = New System.Drawing.Point(324, 0)
        Me.DataGridView2.MultiSelect = False
        Me.DataGridView2.Name = "DataGridView2"
        Me.DataGridView2.ReadOnly = True
        Me.DataGridView2.RowHeadersVisible = False
        Me.DataGridView2.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView2.Size = New System.Drawing.Size(802, 478)
        Me.DataGridView2.TabIndex = 1
        '
        'cmdKartica
        '
        Me.cmdKartica.Enabled = False
        Me.cmdKartica.Location = New System.Drawing.Point(717, 487)
        Me.cmdKartica.Name = "cmdKartica"
        Me.cmdKartica.Size = New System.Drawing.Size(83, 39)
        Me.cmdKartica.TabIndex = 2
        Me.cmdKartica.Text = "Kartica"
        Me.cmdKartica.UseVisualStyleBackColor = True
        '
        'cmdStanje
        '
        Me.cmdStanje.Enabled = False
        Me.cmdStanje.Location = New System.Drawing.Point(812, 487)
        Me.cmdStanje.Name = "cmdStanje"
        Me.cmdStanje.Size = New System.Drawing.Size(83, 39)
        Me.cmdStanje.TabIndex = 3
        Me.cmdStanje.Text = "Stanje"
        Me.cmdStanje.UseVisualStyleBackColor = True
        '
        'cmdDospece
        '
        Me.cmdDospece.Enabled = False
        Me.cmdDospece.Location = New System.Drawing.Point(907, 487)
        Me.cmdDospece.Name = "cmdDospece"
        Me.cmdDospece.Size = New System.Drawing.Size(83, 39)
        Me.cmdDospece.TabIndex = 4
        Me.cmdDospece.Text = "Dospece"
        Me.cmdDospece.UseVisualStyleBackColor = True
        '
        'cmdKraj
        '
        Me.cmdKraj.BackgroundImage = Global.Brarimex.My.Resources.Resources.Bitmap5
        Me.cmdKraj.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.cmdKraj.Location = New System.Drawing.Point(1031, 487)
        Me.cmdKraj.Name = "cmdKraj"
        Me.cmdKraj.Size = New System.Drawing.Size(83, 39)
        Me.cmdKraj.TabIndex = 5
        Me.cmdKraj.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 503)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(99, 13)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "Selekcija po nazivu"
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(131, 503)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(394, 20)
        Me.TextBox1.TabIndex = 7
        '
        'frmGridPregledIzvestaji
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1126, 538)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cmdKraj)
        Me.Controls.Add(Me.cmdDospece)
        Me.Controls.Add(Me.cmdStanje)
        Me.Controls.Add(Me.cmdKartica)
        Me.Controls.Add(Me.DataGridView2)
        Me.Controls.Add(Me.DataGridView1)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(1142, 576)
        Me.MinimumSize = New System.Drawing.Size(1142, 576)
        Me.Name = "frmGridPregledIzvestaji"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Pregled"
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridView2 As System.Windows.Forms.DataGridView
    Friend WithEvents cmdKartica As System.Windows.Forms.Button
    Friend WithEvents cmdStanje As System.Windows.Forms.Button
    Friend WithEvents cmdDospece As System.Windows.Forms.Button
    Friend WithEvents cmdKraj As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
End Class
