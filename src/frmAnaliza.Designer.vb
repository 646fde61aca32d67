<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAnaliza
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAnaliza))
        Me.Frame1 = New System.Windows.Forms.Panel()
        Me.lb2 = New System.Windows.Forms.Label()
        Me.lb1 = New System.Windows.Forms.Label()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.GrafikaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NabavkaProdajaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuPrilivIOdliv = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuPriliv = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuOdliv = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuPotrazivanjaIObaveze = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.NazadToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Frame1.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.SystemColors.Window
        Me.Frame1.BackgroundImage = CType(resources.GetObject("Frame1.BackgroundImage"), System.Drawing.Image)
        Me.Frame1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Frame1.Controls.Add(Me.lb2)
        Me.Frame1.Controls.Add(Me.lb1)
        Me.Frame1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Frame1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Frame1.Location = New System.Drawing.Point(113, 116)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1.Size = New System.Drawing.Size(417, 281)
        Me.Frame1.TabIndex = 3
        '
        'lb2
        '
        Me.lb2.BackColor = System.Drawing.Color.Transparent
        Me.lb2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lb2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb2.ForeColor = System.Drawing.Color.CornflowerBlue
        Me.lb2.Location = New System.Drawing.Point(3, 149)
        Me.lb2.Name = "lb2"
        Me.lb2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lb2.Size = New System.Drawing.Size(402, 41)
        Me.lb2.TabIndex = 2
        Me.lb2.Text = "        O B J E K A T    "
        Me.lb2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lb1
        '
        Me.lb1.BackColor = System.Drawing.Color.Transparent
        Me.lb1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lb1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb1.ForeColor = System.Drawing.Color.Black
        Me.lb1.Location = New System.Drawing.Point(3, 60)
        Me.lb1.Name = "lb1"
        Me.lb1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lb1.Size = New System.Drawing.Size(402, 41)
        Me.lb1.TabIndex = 1
        Me.lb1.Text = "        F I R M A       "
        Me.lb1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GrafikaToolStripMenuItem, Me.ToolStripMenuItem2, Me.ToolStripMenuItem3, Me.ToolStripMenuItem4, Me.ToolStripMenuItem5, Me.NazadToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(637, 56)
        Me.MenuStrip1.TabIndex = 4
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'GrafikaToolStripMenuItem
        '
        Me.GrafikaToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NabavkaProdajaToolStripMenuItem, Me.mnuPrilivIOdliv, Me.mnuPriliv, Me.mnuOdliv, Me.mnuPotrazivanjaIObaveze})
        Me.GrafikaToolStripMenuItem.Name = "GrafikaToolStripMenuItem"
        Me.GrafikaToolStripMenuItem.Size = New System.Drawing.Size(56, 52)
        Me.GrafikaToolStripMenuItem.Text = "Grafika"
        '
        'NabavkaProdajaToolStripMenuItem
        '
        Me.NabavkaProdajaToolStripMenuItem.Name = "NabavkaProdajaToolStripMenuItem"
        Me.NabavkaProdajaToolStripMenuItem.Size = New System.Drawing.Size(232, 22)
        Me.NabavkaProdajaToolStripMenuItem.Text = "Nabavka Prodaja"
        '
        'mnuPrilivIOdliv
        '
        Me.mnuPrilivIOdliv.Name = "mnuPrilivIOdliv"
        Me.mnuPrilivIOdliv.Size = New System.Drawing.Size(232, 22)
        Me.mnuPrilivIOdliv.Text = "Priliv i odliv novcanih srestava"
        '
        'mnuPriliv
        '
        Me.mnuPriliv.Name = "mnuPriliv"
        Me.mnuPriliv.Size = New System.Drawing.Size(232, 22)
        Me.mnuPriliv.Text = "Priliv"
        '
        'mnuOdliv
        '
        Me.mnuOdliv.Name = "mnuOdliv"
        Me.mnuOdliv.Size = New System.Drawing.Size(232, 22)
        Me.mnuOdliv.Text = "Odliv"
        '
        'mnuPotrazivanjaIObaveze
        '
        Me.mnuPotrazivanjaIObaveze.Name = "mnuPotrazivanjaIObaveze"
        Me.mnuPotrazivanjaIObaveze.Size = New System.Drawing.Size(232, 22)
        Me.mnuPotrazivanjaIObaveze.Text = "Potrazivanja i obaveze"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(42, 52)
        Me.ToolStripMenuItem2.Text = "Plan"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(57, 52)
        Me.ToolStripMenuItem3.Text = "Analiza"
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(71, 52)
        Me.ToolStripMenuItem4.Text = "Investicije"
        '
        'ToolStripMenuItem5
        '
        Me.ToolStripMenuItem5.Name = "ToolStripMenuItem5"
        Me.ToolStripMenuItem5.Size = New System.Drawing.Size(47, 52)
        Me.ToolStripMenuItem5.Text = "Berza"
        '
        'NazadToolStripMenuItem
        '
        Me.NazadToolStripMenuItem.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.NazadToolStripMenuItem.Image = CType(resources.GetObject("NazadToolStripMenuItem.Image"), System.Drawing.Image)
        Me.NazadToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.NazadToolStripMenuItem.Name = "NazadToolStripMenuItem"
        Me.NazadToolStripMenuItem.Size = New System.Drawing.Size(60, 52)
        '
        'frmAnaliza
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.ClientSize = New System.Drawing.Size(637, 465)
        Me.Controls.Add(Me.Frame1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.Name = "frmAnaliza"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "ANALIZA"
        Me.Frame1.ResumeLayout(False)
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents Frame1 As System.Windows.Forms.Panel
    Public WithEvents lb2 As System.Windows.Forms.Label
    Public WithEvents lb1 As System.Windows.Forms.Label
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents NazadToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GrafikaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NabavkaProdajaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuPrilivIOdliv As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuPriliv As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuPotrazivanjaIObaveze As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuOdliv As System.Windows.Forms.ToolStripMenuItem
End Class
