<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmGridProbaTab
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
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.DataGridView2 = New System.Windows.Forms.DataGridView
        Me.InstrukcijeZaPlacanje = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.InstrukcijeZaPlacanje1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.InstrukcijeZaPlacanje2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DataGridView2
        '
        Me.DataGridView2.AllowUserToAddRows = False
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridView2.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle2
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView2.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridView2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView2.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.InstrukcijeZaPlacanje, Me.InstrukcijeZaPlacanje1, Me.InstrukcijeZaPlacanje2})
        Me.DataGridView2.Enabled = False
        Me.DataGridView2.Location = New System.Drawing.Point(0, 0)
        Me.DataGridView2.Name = "DataGridView2"
        Me.DataGridView2.ReadOnly = True
        Me.DataGridView2.RowHeadersVisible = False
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView2.RowsDefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridView2.RowTemplate.Height = 158
        Me.DataGridView2.Size = New System.Drawing.Size(757, 344)
        Me.DataGridView2.TabIndex = 2
        '
        'InstrukcijeZaPlacanje
        '
        Me.InstrukcijeZaPlacanje.DataPropertyName = "InstrukcijeZaPlacanje"
        Me.InstrukcijeZaPlacanje.HeaderText = "Instrukcije za placanje 1"
        Me.InstrukcijeZaPlacanje.Name = "InstrukcijeZaPlacanje"
        Me.InstrukcijeZaPlacanje.ReadOnly = True
        Me.InstrukcijeZaPlacanje.Width = 242
        '
        'InstrukcijeZaPlacanje1
        '
        Me.InstrukcijeZaPlacanje1.DataPropertyName = "InstrukcijeZaPlacanje1"
        Me.InstrukcijeZaPlacanje1.HeaderText = "Instrukcije za placanje 2"
        Me.InstrukcijeZaPlacanje1.Name = "InstrukcijeZaPlacanje1"
        Me.InstrukcijeZaPlacanje1.ReadOnly = True
        Me.InstrukcijeZaPlacanje1.Width = 242
        '
        'InstrukcijeZaPlacanje2
        '
        Me.InstrukcijeZaPlacanje2.DataPropertyName = "InstrukcijeZaPlacanje2"
        Me.InstrukcijeZaPlacanje2.HeaderText = "Instrukcije za placanje 3"
        Me.InstrukcijeZaPlacanje2.Name = "InstrukcijeZaPlacanje2"
        Me.InstrukcijeZaPlacanje2.ReadOnly = True
        Me.InstrukcijeZaPlacanje2.Width = 242
        '
        'frmGridProbaTab
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(757, 344)
        Me.Controls.Add(Me.DataGridView2)
        Me.DoubleBuffered = True
        Me.MaximizeBox = False
        Me.Name = "frmGridProbaTab"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents DataGridView2 As System.Windows.Forms.DataGridView
    Friend WithEvents InstrukcijeZaPlacanje As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents InstrukcijeZaPlacanje1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents InstrukcijeZaPlacanje2 As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
