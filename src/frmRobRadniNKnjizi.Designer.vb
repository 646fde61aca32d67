<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRobRadniNKnjizi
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
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Knjizi = New System.Windows.Forms.Button
        Me.T1 = New System.Windows.Forms.TextBox
        Me.Kraj = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(39, 44)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(126, 13)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Knjizi se radni nalog broj :"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(39, 76)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(94, 13)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "U trebovanje broj :"
        '
        'Label4
        '
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label4.Location = New System.Drawing.Point(186, 76)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(71, 13)
        Me.Label4.TabIndex = 4
        '
        'Knjizi
        '
        Me.Knjizi.Location = New System.Drawing.Point(42, 120)
        Me.Knjizi.Name = "Knjizi"
        Me.Knjizi.Size = New System.Drawing.Size(98, 32)
        Me.Knjizi.TabIndex = 1
        Me.Knjizi.Text = "Knjizi"
        Me.Knjizi.UseVisualStyleBackColor = True
        '
        'T1
        '
        Me.T1.Location = New System.Drawing.Point(185, 38)
        Me.T1.Name = "T1"
        Me.T1.Size = New System.Drawing.Size(70, 20)
        Me.T1.TabIndex = 0
        '
        'Kraj
        '
        Me.Kraj.Location = New System.Drawing.Point(159, 120)
        Me.Kraj.Name = "Kraj"
        Me.Kraj.Size = New System.Drawing.Size(98, 32)
        Me.Kraj.TabIndex = 5
        Me.Kraj.Text = "Kraj"
        Me.Kraj.UseVisualStyleBackColor = True
        '
        'frmRobRadniNKnjizi
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(322, 185)
        Me.Controls.Add(Me.Kraj)
        Me.Controls.Add(Me.T1)
        Me.Controls.Add(Me.Knjizi)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label1)
        Me.MaximizeBox = False
        Me.Name = "frmRobRadniNKnjizi"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Knjizenje radnih naloga u trebovanja"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Knjizi As System.Windows.Forms.Button
    Friend WithEvents T1 As System.Windows.Forms.TextBox
    Friend WithEvents Kraj As System.Windows.Forms.Button
End Class
