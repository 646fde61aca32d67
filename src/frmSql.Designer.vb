<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSql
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
        Me.txtSql = New System.Windows.Forms.TextBox()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.Lbl2 = New System.Windows.Forms.Label()
        Me.cmdIzvrsi = New System.Windows.Forms.Button()
        Me.cmdKraj = New System.Windows.Forms.Button()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtSql
        '
        Me.txtSql.Location = New System.Drawing.Point(12, 12)
        Me.txtSql.Multiline = True
        Me.txtSql.Name = "txtSql"
        Me.txtSql.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtSql.Size = New System.Drawing.Size(835, 90)
        Me.txtSql.TabIndex = 0
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Location = New System.Drawing.Point(12, 150)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.Size = New System.Drawing.Size(835, 380)
        Me.DataGridView1.TabIndex = 3
        '
        'Lbl2
        '
        Me.Lbl2.Location = New System.Drawing.Point(12, 116)
        Me.Lbl2.Name = "Lbl2"
        Me.Lbl2.Size = New System.Drawing.Size(500, 16)
        Me.Lbl2.TabIndex = 4
        '
        'cmdIzvrsi
        '
        Me.cmdIzvrsi.Location = New System.Drawing.Point(693, 108)
        Me.cmdIzvrsi.Name = "cmdIzvrsi"
        Me.cmdIzvrsi.Size = New System.Drawing.Size(74, 28)
        Me.cmdIzvrsi.TabIndex = 1
        Me.cmdIzvrsi.Text = "&Izvrsi"
        Me.cmdIzvrsi.UseVisualStyleBackColor = True
        '
        'cmdKraj
        '
        Me.cmdKraj.Location = New System.Drawing.Point(773, 108)
        Me.cmdKraj.Name = "cmdKraj"
        Me.cmdKraj.Size = New System.Drawing.Size(74, 28)
        Me.cmdKraj.TabIndex = 2
        Me.cmdKraj.Text = "&Kraj"
        Me.cmdKraj.UseVisualStyleBackColor = True
        '
        'frmSql
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(859, 542)
        Me.Controls.Add(Me.cmdKraj)
        Me.Controls.Add(Me.cmdIzvrsi)
        Me.Controls.Add(Me.Lbl2)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.txtSql)
        Me.Name = "frmSql"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "S Q L   k o m a n d e r"
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtSql As System.Windows.Forms.TextBox
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Public WithEvents Lbl2 As System.Windows.Forms.Label
    Public WithEvents cmdIzvrsi As System.Windows.Forms.Button
    Public WithEvents cmdKraj As System.Windows.Forms.Button
End Class
