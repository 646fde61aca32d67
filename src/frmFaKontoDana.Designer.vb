<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFaKontoDana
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

    'REQUIRED BY THE WINDOWS FORM DESIGNER
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.T1 = New System.Windows.Forms.TextBox
        Me.T2 = New System.Windows.Forms.TextBox
        Me.cmdPrikazi = New System.Windows.Forms.Button
        Me.cmdKraj = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(43, 39)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(44, 13)
        Me.Label1.TabIndex = 10
        Me.Label1.Text = "Konto : "
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(43, 70)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(119, 13)
        Me.Label2.TabIndex = 20
        Me.Label2.Text = "Kasnjenje preko dana : "
        '
        'T1
        '
        Me.T1.Location = New System.Drawing.Point(189, 36)
        Me.T1.Name = "T1"
        Me.T1.Size = New System.Drawing.Size(80, 20)
        Me.T1.TabIndex = 1
        Me.T1.Text = "2040"
        '
        'T2
        '
        Me.T2.Location = New System.Drawing.Point(189, 67)
        Me.T2.Name = "T2"
        Me.T2.Size = New System.Drawing.Size(80, 20)
        Me.T2.TabIndex = 2
        Me.T2.Text = "365"
        '
        'cmdPrikazi
        '
        Me.cmdPrikazi.Location = New System.Drawing.Point(87, 134)
        Me.cmdPrikazi.Name = "cmdPrikazi"
        Me.cmdPrikazi.Size = New System.Drawing.Size(75, 36)
        Me.cmdPrikazi.TabIndex = 0
        Me.cmdPrikazi.Text = "Prikazi"
        Me.cmdPrikazi.UseVisualStyleBackColor = True
        '
        'cmdKraj
        '
        Me.cmdKraj.Location = New System.Drawing.Point(194, 134)
        Me.cmdKraj.Name = "cmdKraj"
        Me.cmdKraj.Size = New System.Drawing.Size(75, 36)
        Me.cmdKraj.TabIndex = 5
        Me.cmdKraj.Text = "Kraj"
        Me.cmdKraj.UseVisualStyleBackColor = True
        '
        'frmFaKontoDana
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(322, 196)
        Me.Controls.Add(Me.cmdKraj)
        Me.Controls.Add(Me.cmdPrikazi)
        Me.Controls.Add(Me.T2)
        Me.Controls.Add(Me.T1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Name = "frmFaKontoDana"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "SPORNA POTRAZIVANJA"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents T1 As System.Windows.Forms.TextBox
    Friend WithEvents T2 As System.Windows.Forms.TextBox
    Friend WithEvents cmdPrikazi As System.Windows.Forms.Button
    Friend WithEvents cmdKraj As System.Windows.Forms.Button
End Class
