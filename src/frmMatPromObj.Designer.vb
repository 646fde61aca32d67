<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMatPromObj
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
    Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
    Me.cmdOdustani = New System.Windows.Forms.Button
    Me.DataGridView1 = New System.Windows.Forms.DataGridView
    CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.SuspendLayout()
    '
    'cmdOdustani
    '
    Me.cmdOdustani.Location = New System.Drawing.Point(237, 310)
    Me.cmdOdustani.Name = "cmdOdustani"
    Me.cmdOdustani.Size = New System.Drawing.Size(74, 40)
    Me.cmdOdustani.TabIndex = 2
    Me.cmdOdustani.Text = "&Kraj"
    Me.cmdOdustani.UseVisualStyleBackColor = True
    '
    'DataGridView1
    '
    DataGridViewCellStyle5.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
    Me.DataGridView1.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle5
    Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
    Me.DataGridView1.ColumnHeadersVisible = False
    Me.DataGridView1.Location = New System.Drawing.Point(-1, 0)
    Me.DataGridView1.Name = "DataGridView1"
    Me.DataGridView1.ReadOnly = True
    Me.DataGridView1.RowHeadersVisible = False
    Me.DataGridView1.Size = New System.Drawing.Size(328, 295)
    Me.DataGridView1.TabIndex = 28
    '
    'frmMatPromObj
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.BackColor = System.Drawing.Color.SkyBlue
    Me.ClientSize = New System.Drawing.Size(325, 356)
    Me.Controls.Add(Me.DataGridView1)
    Me.Controls.Add(Me.cmdOdustani)
    Me.MaximizeBox = False
    Me.MinimizeBox = False
    Me.Name = "frmMatPromObj"
    Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
    Me.Text = "Promena objekta"
    CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
    Me.ResumeLayout(False)

  End Sub
  Friend WithEvents cmdOdustani As System.Windows.Forms.Button
  Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
End Class
