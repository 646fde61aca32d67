<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmIzmenaBaze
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
        Me.Label1 = New System.Windows.Forms.Label
        Me.DataGridView1 = New System.Windows.Forms.DataGridView
        Me.Prikazi = New System.Windows.Forms.Button
        Me.Button1 = New System.Windows.Forms.Button
        Me.cmdSveTabele = New System.Windows.Forms.Button
        Me.ComboBox1 = New System.Windows.Forms.ComboBox
        Me.cmdZameniNull = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.ListBox1 = New System.Windows.Forms.ListBox
        Me.cmdXML = New System.Windows.Forms.Button
        Me.cmdTXT = New System.Windows.Forms.Button
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(23, 38)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(103, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Naziv tabele u bazi :"
        '
        'DataGridView1
        '
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.DataGridView1.Location = New System.Drawing.Point(12, 81)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.Size = New System.Drawing.Size(835, 492)
        Me.DataGridView1.TabIndex = 2
        '
        'Prikazi
        '
        Me.Prikazi.Enabled = False
        Me.Prikazi.Location = New System.Drawing.Point(318, 0)
        Me.Prikazi.Name = "Prikazi"
        Me.Prikazi.Size = New System.Drawing.Size(81, 29)
        Me.Prikazi.TabIndex = 3
        Me.Prikazi.Text = "Prikazi"
        Me.Prikazi.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Enabled = False
        Me.Button1.Location = New System.Drawing.Point(764, 46)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(83, 29)
        Me.Button1.TabIndex = 4
        Me.Button1.Text = "Upisi"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'cmdSveTabele
        '
        Me.cmdSveTabele.Enabled = False
        Me.cmdSveTabele.Location = New System.Drawing.Point(229, 0)
        Me.cmdSveTabele.Name = "cmdSveTabele"
        Me.cmdSveTabele.Size = New System.Drawing.Size(83, 29)
        Me.cmdSveTabele.TabIndex = 5
        Me.cmdSveTabele.Text = "Sve tabele"
        Me.cmdSveTabele.UseVisualStyleBackColor = True
        '
        'ComboBox1
        '
        Me.ComboBox1.Enabled = False
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(132, 35)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(267, 21)
        Me.ComboBox1.TabIndex = 6
        '
        'cmdZameniNull
        '
        Me.cmdZameniNull.Enabled = False
        Me.cmdZameniNull.Location = New System.Drawing.Point(764, 12)
        Me.cmdZameniNull.Name = "cmdZameniNull"
        Me.cmdZameniNull.Size = New System.Drawing.Size(83, 29)
        Me.cmdZameniNull.TabIndex = 7
        Me.cmdZameniNull.Text = "Zameni Null"
        Me.cmdZameniNull.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Enabled = False
        Me.Button2.Location = New System.Drawing.Point(667, 12)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(83, 63)
        Me.Button2.TabIndex = 8
        Me.Button2.Text = "Prenos podataka iz druge baze"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'ListBox1
        '
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.Location = New System.Drawing.Point(42, 91)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(776, 459)
        Me.ListBox1.TabIndex = 9
        Me.ListBox1.Visible = False
        '
        'cmdXML
        '
        Me.cmdXML.Enabled = False
        Me.cmdXML.Location = New System.Drawing.Point(578, 12)
        Me.cmdXML.Name = "cmdXML"
        Me.cmdXML.Size = New System.Drawing.Size(83, 29)
        Me.cmdXML.TabIndex = 10
        Me.cmdXML.Text = "Export XML"
        Me.cmdXML.UseVisualStyleBackColor = True
        '
        'cmdTXT
        '
        Me.cmdTXT.Enabled = False
        Me.cmdTXT.Location = New System.Drawing.Point(578, 46)
        Me.cmdTXT.Name = "cmdTXT"
        Me.cmdTXT.Size = New System.Drawing.Size(83, 29)
        Me.cmdTXT.TabIndex = 11
        Me.cmdTXT.Text = "Expotr TXT"
        Me.cmdTXT.UseVisualStyleBackColor = True
        '
        'frmIzmenaBaze
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(859, 585)
        Me.Controls.Add(Me.cmdTXT)
        Me.Controls.Add(Me.cmdXML)
        Me.Controls.Add(Me.ListBox1)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.cmdZameniNull)
        Me.Controls.Add(Me.ComboBox1)
        Me.Controls.Add(Me.cmdSveTabele)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Prikazi)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.Label1)
        Me.MaximizeBox = False
        Me.Name = "frmIzmenaBaze"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "frmIzmenaBaze"
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents Prikazi As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents cmdSveTabele As System.Windows.Forms.Button
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents cmdZameniNull As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents cmdXML As System.Windows.Forms.Button
    Friend WithEvents cmdTXT As System.Windows.Forms.Button
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
End Class
