<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmKaolin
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmKaolin))
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.mnuMaticni = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuKomitenti = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuFirme = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuKonta = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuArtikli = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuVd = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuPorez = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuRacunopolagac = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuVp = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuTb = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuOpstina = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuRacun = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuFaktura = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuAvansniRac = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuPredRac = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuRealizacijaPoKupcuIArtiklu = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuPDV = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuUIR = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuLIR = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuOIR = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuKnjigaIR = New System.Windows.Forms.ToolStripMenuItem
        Me.KOMITENTIToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.FIRMEToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.KONTAToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ARTIKLIToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.VRSTADOKUMENTAToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.POREZToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.RACUNOPOLAGACToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.VRSTAPROMENEToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TBToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.OPSTINAToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.Button1 = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuMaticni, Me.mnuRacun, Me.mnuPDV})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(711, 24)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'mnuMaticni
        '
        Me.mnuMaticni.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuKomitenti, Me.mnuFirme, Me.mnuKonta, Me.mnuArtikli, Me.mnuVd, Me.mnuPorez, Me.mnuRacunopolagac, Me.mnuVp, Me.mnuTb, Me.mnuOpstina})
        Me.mnuMaticni.Enabled = False
        Me.mnuMaticni.Name = "mnuMaticni"
        Me.mnuMaticni.Size = New System.Drawing.Size(68, 20)
        Me.mnuMaticni.Text = "MATICNI"
        '
        'mnuKomitenti
        '
        Me.mnuKomitenti.Name = "mnuKomitenti"
        Me.mnuKomitenti.Size = New System.Drawing.Size(185, 22)
        Me.mnuKomitenti.Text = "KOMITENTI"
        '
        'mnuFirme
        '
        Me.mnuFirme.Name = "mnuFirme"
        Me.mnuFirme.Size = New System.Drawing.Size(185, 22)
        Me.mnuFirme.Text = "FIRME"
        '
        'mnuKonta
        '
        Me.mnuKonta.Name = "mnuKonta"
        Me.mnuKonta.Size = New System.Drawing.Size(185, 22)
        Me.mnuKonta.Text = "KONTA"
        '
        'mnuArtikli
        '
        Me.mnuArtikli.Name = "mnuArtikli"
        Me.mnuArtikli.Size = New System.Drawing.Size(185, 22)
        Me.mnuArtikli.Text = "ARTIKLI"
        '
        'mnuVd
        '
        Me.mnuVd.Name = "mnuVd"
        Me.mnuVd.Size = New System.Drawing.Size(185, 22)
        Me.mnuVd.Text = "VRSTA DOKUMENTA"
        '
        'mnuPorez
        '
        Me.mnuPorez.Name = "mnuPorez"
        Me.mnuPorez.Size = New System.Drawing.Size(185, 22)
        Me.mnuPorez.Text = "POREZ"
        '
        'mnuRacunopolagac
        '
        Me.mnuRacunopolagac.Name = "mnuRacunopolagac"
        Me.mnuRacunopolagac.Size = New System.Drawing.Size(185, 22)
        Me.mnuRacunopolagac.Text = "RACUNOPOLAGAC"
        '
        'mnuVp
        '
        Me.mnuVp.Name = "mnuVp"
        Me.mnuVp.Size = New System.Drawing.Size(185, 22)
        Me.mnuVp.Text = "VRSTA PROMENE"
        '
        'mnuTb
        '
        Me.mnuTb.Name = "mnuTb"
        Me.mnuTb.Size = New System.Drawing.Size(185, 22)
        Me.mnuTb.Text = "TB"
        '
        'mnuOpstina
        '
        Me.mnuOpstina.Name = "mnuOpstina"
        Me.mnuOpstina.Size = New System.Drawing.Size(185, 22)
        Me.mnuOpstina.Text = "OPSTINA"
        '
        'mnuRacun
        '
        Me.mnuRacun.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuFaktura, Me.mnuAvansniRac, Me.mnuPredRac, Me.mnuRealizacijaPoKupcuIArtiklu})
        Me.mnuRacun.Enabled = False
        Me.mnuRacun.Name = "mnuRacun"
        Me.mnuRacun.Size = New System.Drawing.Size(62, 20)
        Me.mnuRacun.Text = "RACUNI"
        '
        'mnuFaktura
        '
        Me.mnuFaktura.Name = "mnuFaktura"
        Me.mnuFaktura.Size = New System.Drawing.Size(223, 22)
        Me.mnuFaktura.Text = "Faktura"
        '
        'mnuAvansniRac
        '
        Me.mnuAvansniRac.Name = "mnuAvansniRac"
        Me.mnuAvansniRac.Size = New System.Drawing.Size(223, 22)
        Me.mnuAvansniRac.Text = "Avansni racun"
        '
        'mnuPredRac
        '
        Me.mnuPredRac.Name = "mnuPredRac"
        Me.mnuPredRac.Size = New System.Drawing.Size(223, 22)
        Me.mnuPredRac.Text = "Pred racun"
        '
        'mnuRealizacijaPoKupcuIArtiklu
        '
        Me.mnuRealizacijaPoKupcuIArtiklu.Name = "mnuRealizacijaPoKupcuIArtiklu"
        Me.mnuRealizacijaPoKupcuIArtiklu.Size = New System.Drawing.Size(223, 22)
        Me.mnuRealizacijaPoKupcuIArtiklu.Text = "Realizacija po kupcu i artiklu"
        '
        'mnuPDV
        '
        Me.mnuPDV.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1})
        Me.mnuPDV.Enabled = False
        Me.mnuPDV.Name = "mnuPDV"
        Me.mnuPDV.Size = New System.Drawing.Size(41, 20)
        Me.mnuPDV.Text = "PDV"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuUIR, Me.mnuLIR, Me.mnuOIR, Me.mnuKnjigaIR})
        Me.ToolStripMenuItem1.Image = My.Resources.Resources.Bitmap15
        Me.ToolStripMenuItem1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(188, 22)
        Me.ToolStripMenuItem1.Text = "Knjiga izlaznih racuna"
        '
        'mnuUIR
        '
        Me.mnuUIR.Name = "mnuUIR"
        Me.mnuUIR.Size = New System.Drawing.Size(204, 22)
        Me.mnuUIR.Text = "Unosenje izlaznih racuna"
        '
        'mnuLIR
        '
        Me.mnuLIR.Name = "mnuLIR"
        Me.mnuLIR.Size = New System.Drawing.Size(204, 22)
        Me.mnuLIR.Text = "Listanje izlaznih racuna"
        '
        'mnuOIR
        '
        Me.mnuOIR.Name = "mnuOIR"
        Me.mnuOIR.Size = New System.Drawing.Size(204, 22)
        Me.mnuOIR.Text = "Obrada izlaznih racuna"
        '
        'mnuKnjigaIR
        '
        Me.mnuKnjigaIR.Name = "mnuKnjigaIR"
        Me.mnuKnjigaIR.Size = New System.Drawing.Size(204, 22)
        Me.mnuKnjigaIR.Text = "Knjiga"
        '
        'KOMITENTIToolStripMenuItem
        '
        Me.KOMITENTIToolStripMenuItem.Name = "KOMITENTIToolStripMenuItem"
        Me.KOMITENTIToolStripMenuItem.Size = New System.Drawing.Size(182, 22)
        Me.KOMITENTIToolStripMenuItem.Text = "KOMITENTI"
        '
        'FIRMEToolStripMenuItem
        '
        Me.FIRMEToolStripMenuItem.Name = "FIRMEToolStripMenuItem"
        Me.FIRMEToolStripMenuItem.Size = New System.Drawing.Size(182, 22)
        Me.FIRMEToolStripMenuItem.Text = "FIRME"
        '
        'KONTAToolStripMenuItem
        '
        Me.KONTAToolStripMenuItem.Name = "KONTAToolStripMenuItem"
        Me.KONTAToolStripMenuItem.Size = New System.Drawing.Size(182, 22)
        Me.KONTAToolStripMenuItem.Text = "KONTA"
        '
        'ARTIKLIToolStripMenuItem
        '
        Me.ARTIKLIToolStripMenuItem.Name = "ARTIKLIToolStripMenuItem"
        Me.ARTIKLIToolStripMenuItem.Size = New System.Drawing.Size(182, 22)
        Me.ARTIKLIToolStripMenuItem.Text = "ARTIKLI"
        '
        'VRSTADOKUMENTAToolStripMenuItem
        '
        Me.VRSTADOKUMENTAToolStripMenuItem.Name = "VRSTADOKUMENTAToolStripMenuItem"
        Me.VRSTADOKUMENTAToolStripMenuItem.Size = New System.Drawing.Size(182, 22)
        Me.VRSTADOKUMENTAToolStripMenuItem.Text = "VRSTA DOKUMENTA"
        '
        'POREZToolStripMenuItem
        '
        Me.POREZToolStripMenuItem.Name = "POREZToolStripMenuItem"
        Me.POREZToolStripMenuItem.Size = New System.Drawing.Size(182, 22)
        Me.POREZToolStripMenuItem.Text = "POREZ"
        '
        'RACUNOPOLAGACToolStripMenuItem
        '
        Me.RACUNOPOLAGACToolStripMenuItem.Name = "RACUNOPOLAGACToolStripMenuItem"
        Me.RACUNOPOLAGACToolStripMenuItem.Size = New System.Drawing.Size(182, 22)
        Me.RACUNOPOLAGACToolStripMenuItem.Text = "RACUNOPOLAGAC"
        '
        'VRSTAPROMENEToolStripMenuItem
        '
        Me.VRSTAPROMENEToolStripMenuItem.Name = "VRSTAPROMENEToolStripMenuItem"
        Me.VRSTAPROMENEToolStripMenuItem.Size = New System.Drawing.Size(182, 22)
        Me.VRSTAPROMENEToolStripMenuItem.Text = "VRSTA PROMENE"
        '
        'TBToolStripMenuItem
        '
        Me.TBToolStripMenuItem.Name = "TBToolStripMenuItem"
        Me.TBToolStripMenuItem.Size = New System.Drawing.Size(182, 22)
        Me.TBToolStripMenuItem.Text = "TB"
        '
        'OPSTINAToolStripMenuItem
        '
        Me.OPSTINAToolStripMenuItem.Name = "OPSTINAToolStripMenuItem"
        Me.OPSTINAToolStripMenuItem.Size = New System.Drawing.Size(182, 22)
        Me.OPSTINAToolStripMenuItem.Text = "OPSTINA"
        '
        'Button1
        '
        Me.Button1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
        Me.Button1.Location = New System.Drawing.Point(309, 160)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(101, 87)
        Me.Button1.TabIndex = 1
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.InactiveCaption
        Me.Label1.Location = New System.Drawing.Point(284, 126)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(161, 31)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "PRIJAVI SE"
        '
        'frmKaolin
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(711, 411)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.Name = "frmKaolin"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "KAOLIN"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents mnuMaticni As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuKomitenti As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuFirme As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuKonta As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuArtikli As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuVd As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuPorez As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuRacunopolagac As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuVp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuTb As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuOpstina As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents KOMITENTIToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FIRMEToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents KONTAToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ARTIKLIToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VRSTADOKUMENTAToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents POREZToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RACUNOPOLAGACToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VRSTAPROMENEToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TBToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OPSTINAToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuRacun As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuPDV As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuUIR As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuLIR As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuOIR As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuKnjigaIR As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuFaktura As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuAvansniRac As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuPredRac As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuRealizacijaPoKupcuIArtiklu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label

End Class
