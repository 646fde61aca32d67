<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmIzvestaji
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmIzvestaji))
        Me.cmdLagerLista = New System.Windows.Forms.Button()
        Me.cmdRealizacija = New System.Windows.Forms.Button()
        Me.cmdNabavka = New System.Windows.Forms.Button()
        Me.cmdKartica = New System.Windows.Forms.Button()
        Me.cmdRekapitulacija = New System.Windows.Forms.Button()
        Me.cmdDospelo = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.cmdPregledAnalitike = New System.Windows.Forms.Button()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.cmdPregledGlavnaK = New System.Windows.Forms.Button()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.cmdPregledRobnoMat = New System.Windows.Forms.Button()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'cmdLagerLista
        '
        Me.cmdLagerLista.BackgroundImage = CType(resources.GetObject("cmdLagerLista.BackgroundImage"), System.Drawing.Image)
        Me.cmdLagerLista.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.cmdLagerLista.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdLagerLista.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdLagerLista.Location = New System.Drawing.Point(40, 38)
        Me.cmdLagerLista.Name = "cmdLagerLista"
        Me.cmdLagerLista.Size = New System.Drawing.Size(90, 76)
        Me.cmdLagerLista.TabIndex = 0
        Me.cmdLagerLista.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdLagerLista.UseVisualStyleBackColor = True
        '
        'cmdRealizacija
        '
        Me.cmdRealizacija.BackgroundImage = CType(resources.GetObject("cmdRealizacija.BackgroundImage"), System.Drawing.Image)
        Me.cmdRealizacija.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.cmdRealizacija.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdRealizacija.Location = New System.Drawing.Point(753, 193)
        Me.cmdRealizacija.Name = "cmdRealizacija"
        Me.cmdRealizacija.Size = New System.Drawing.Size(90, 76)
        Me.cmdRealizacija.TabIndex = 1
        Me.cmdRealizacija.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdRealizacija.UseVisualStyleBackColor = True
        '
        'cmdNabavka
        '
        Me.cmdNabavka.BackgroundImage = CType(resources.GetObject("cmdNabavka.BackgroundImage"), System.Drawing.Image)
        Me.cmdNabavka.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.cmdNabavka.Location = New System.Drawing.Point(753, 372)
        Me.cmdNabavka.Name = "cmdNabavka"
        Me.cmdNabavka.Size = New System.Drawing.Size(90, 76)
        Me.cmdNabavka.TabIndex = 2
        Me.cmdNabavka.UseVisualStyleBackColor = True
        '
        'cmdKartica
        '
        Me.cmdKartica.BackgroundImage = CType(resources.GetObject("cmdKartica.BackgroundImage"), System.Drawing.Image)
        Me.cmdKartica.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.cmdKartica.Location = New System.Drawing.Point(44, 193)
        Me.cmdKartica.Name = "cmdKartica"
        Me.cmdKartica.Size = New System.Drawing.Size(90, 76)
        Me.cmdKartica.TabIndex = 3
        Me.cmdKartica.UseVisualStyleBackColor = True
        '
        'cmdRekapitulacija
        '
        Me.cmdRekapitulacija.BackgroundImage = CType(resources.GetObject("cmdRekapitulacija.BackgroundImage"), System.Drawing.Image)
        Me.cmdRekapitulacija.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.cmdRekapitulacija.Location = New System.Drawing.Point(50, 372)
        Me.cmdRekapitulacija.Name = "cmdRekapitulacija"
        Me.cmdRekapitulacija.Size = New System.Drawing.Size(90, 76)
        Me.cmdRekapitulacija.TabIndex = 4
        Me.cmdRekapitulacija.UseVisualStyleBackColor = True
        '
        'cmdDospelo
        '
        Me.cmdDospelo.BackgroundImage = CType(resources.GetObject("cmdDospelo.BackgroundImage"), System.Drawing.Image)
        Me.cmdDospelo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.cmdDospelo.Location = New System.Drawing.Point(753, 38)
        Me.cmdDospelo.Name = "cmdDospelo"
        Me.cmdDospelo.Size = New System.Drawing.Size(90, 76)
        Me.cmdDospelo.TabIndex = 5
        Me.cmdDospelo.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(749, 272)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(94, 47)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "Realizacija po kupcu "
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(39, 117)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(101, 47)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "Lager lista"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(755, 451)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(88, 47)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "Nabavka po dobavljacu"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(39, 272)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(101, 47)
        Me.Label4.TabIndex = 9
        Me.Label4.Text = "Kartica kupaca i dobavljaca"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(46, 451)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(94, 47)
        Me.Label5.TabIndex = 10
        Me.Label5.Text = "Stanje kupaca i dobavljaca"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(752, 117)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(104, 47)
        Me.Label6.TabIndex = 11
        Me.Label6.Text = "Kartica dospeca"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'cmdPregledAnalitike
        '
        Me.cmdPregledAnalitike.BackgroundImage = CType(resources.GetObject("cmdPregledAnalitike.BackgroundImage"), System.Drawing.Image)
        Me.cmdPregledAnalitike.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.cmdPregledAnalitike.Location = New System.Drawing.Point(219, 372)
        Me.cmdPregledAnalitike.Name = "cmdPregledAnalitike"
        Me.cmdPregledAnalitike.Size = New System.Drawing.Size(90, 76)
        Me.cmdPregledAnalitike.TabIndex = 12
        Me.cmdPregledAnalitike.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(215, 451)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(104, 47)
        Me.Label7.TabIndex = 13
        Me.Label7.Text = "Pregled finansij. analitika"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'cmdPregledGlavnaK
        '
        Me.cmdPregledGlavnaK.BackgroundImage = CType(resources.GetObject("cmdPregledGlavnaK.BackgroundImage"), System.Drawing.Image)
        Me.cmdPregledGlavnaK.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.cmdPregledGlavnaK.Location = New System.Drawing.Point(399, 372)
        Me.cmdPregledGlavnaK.Name = "cmdPregledGlavnaK"
        Me.cmdPregledGlavnaK.Size = New System.Drawing.Size(90, 76)
        Me.cmdPregledGlavnaK.TabIndex = 14
        Me.cmdPregledGlavnaK.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(394, 451)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(95, 47)
        Me.Label8.TabIndex = 15
        Me.Label8.Text = "Pregled glavne knjige"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'cmdPregledRobnoMat
        '
        Me.cmdPregledRobnoMat.BackgroundImage = CType(resources.GetObject("cmdPregledRobnoMat.BackgroundImage"), System.Drawing.Image)
        Me.cmdPregledRobnoMat.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.cmdPregledRobnoMat.Location = New System.Drawing.Point(579, 372)
        Me.cmdPregledRobnoMat.Name = "cmdPregledRobnoMat"
        Me.cmdPregledRobnoMat.Size = New System.Drawing.Size(90, 76)
        Me.cmdPregledRobnoMat.TabIndex = 16
        Me.cmdPregledRobnoMat.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(574, 451)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(101, 47)
        Me.Label9.TabIndex = 17
        Me.Label9.Text = "Pregled robe i  materijala"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'frmIzvestaji
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.LightSteelBlue
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ClientSize = New System.Drawing.Size(912, 497)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.cmdPregledRobnoMat)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.cmdPregledGlavnaK)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.cmdPregledAnalitike)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cmdDospelo)
        Me.Controls.Add(Me.cmdRekapitulacija)
        Me.Controls.Add(Me.cmdKartica)
        Me.Controls.Add(Me.cmdNabavka)
        Me.Controls.Add(Me.cmdRealizacija)
        Me.Controls.Add(Me.cmdLagerLista)
        Me.DoubleBuffered = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmIzvestaji"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "IZVESTAJI"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cmdLagerLista As System.Windows.Forms.Button
    Friend WithEvents cmdRealizacija As System.Windows.Forms.Button
    Friend WithEvents cmdNabavka As System.Windows.Forms.Button
    Friend WithEvents cmdKartica As System.Windows.Forms.Button
    Friend WithEvents cmdRekapitulacija As System.Windows.Forms.Button
    Friend WithEvents cmdDospelo As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents cmdPregledAnalitike As System.Windows.Forms.Button
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents cmdPregledGlavnaK As System.Windows.Forms.Button
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents cmdPregledRobnoMat As System.Windows.Forms.Button
    Friend WithEvents Label9 As System.Windows.Forms.Label
End Class
