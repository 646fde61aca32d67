<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMat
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
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.mnuMaticni = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuFirme = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuFirmaLogo = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuRacunopolagac = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuKomitenti = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuKomitentiSif = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuTrgovackiPutnik = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuArtikli = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuArtikliSif = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuGrupa = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuCenovnik = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuKonta = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuVd = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuVp = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuTb = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuPorez = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuOpstina = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuValute = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuKurs = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuBlagajne = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuParametri = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuRobParametri = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuOdrzavanje = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuPopravka = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuMaticni, Me.mnuOdrzavanje})
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.TabIndex = 0
        '
        'mnuMaticni
        '
        Me.mnuMaticni.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuFirme, Me.mnuFirmaLogo, Me.mnuRacunopolagac, Me.mnuKomitenti, Me.mnuKomitentiSif, Me.mnuTrgovackiPutnik, Me.mnuArtikli, Me.mnuArtikliSif, Me.mnuGrupa, Me.mnuCenovnik, Me.mnuKonta, Me.mnuVd, Me.mnuVp, Me.mnuTb, Me.mnuPorez, Me.mnuOpstina, Me.mnuValute, Me.mnuKurs, Me.mnuBlagajne, Me.mnuParametri, Me.mnuRobParametri})
        Me.mnuMaticni.Name = "mnuMaticni"
        Me.mnuMaticni.Text = "MATICNI PODACI"
        '
        'mnuFirme
        '
        Me.mnuFirme.Name = "mnuFirme"
        Me.mnuFirme.Text = "Firme"
        '
        'mnuFirmaLogo
        '
        Me.mnuFirmaLogo.Name = "mnuFirmaLogo"
        Me.mnuFirmaLogo.Text = "Logo firme"
        '
        'mnuRacunopolagac
        '
        Me.mnuRacunopolagac.Name = "mnuRacunopolagac"
        Me.mnuRacunopolagac.Text = "Racunopolagaci (objekti)"
        '
        'mnuKomitenti
        '
        Me.mnuKomitenti.Name = "mnuKomitenti"
        Me.mnuKomitenti.Text = "Komitenti"
        '
        'mnuKomitentiSif
        '
        Me.mnuKomitentiSif.Name = "mnuKomitentiSif"
        Me.mnuKomitentiSif.Text = "Lista komitenata"
        '
        'mnuTrgovackiPutnik
        '
        Me.mnuTrgovackiPutnik.Name = "mnuTrgovackiPutnik"
        Me.mnuTrgovackiPutnik.Text = "Trgovacki putnici"
        '
        'mnuArtikli
        '
        Me.mnuArtikli.Name = "mnuArtikli"
        Me.mnuArtikli.Text = "Artikli"
        '
        'mnuArtikliSif
        '
        Me.mnuArtikliSif.Name = "mnuArtikliSif"
        Me.mnuArtikliSif.Text = "Lista artikala"
        '
        'mnuGrupa
        '
        Me.mnuGrupa.Name = "mnuGrupa"
        Me.mnuGrupa.Text = "Grupe artikala"
        '
        'mnuCenovnik
        '
        Me.mnuCenovnik.Name = "mnuCenovnik"
        Me.mnuCenovnik.Text = "Cenovnik"
        '
        'mnuKonta
        '
        Me.mnuKonta.Name = "mnuKonta"
        Me.mnuKonta.Text = "Kontni plan"
        '
        'mnuVd
        '
        Me.mnuVd.Name = "mnuVd"
        Me.mnuVd.Text = "Vrsta dokumenta"
        '
        'mnuVp
        '
        Me.mnuVp.Name = "mnuVp"
        Me.mnuVp.Text = "Vrsta promene"
        '
        'mnuTb
        '
        Me.mnuTb.Name = "mnuTb"
        Me.mnuTb.Text = "Tarifne grupe"
        '
        'mnuPorez
        '
        Me.mnuPorez.Name = "mnuPorez"
        Me.mnuPorez.Text = "Porezi"
        '
        'mnuOpstina
        '
        Me.mnuOpstina.Name = "mnuOpstina"
        Me.mnuOpstina.Text = "Opstine"
        '
        'mnuValute
        '
        Me.mnuValute.Name = "mnuValute"
        Me.mnuValute.Text = "Valute"
        '
        'mnuKurs
        '
        Me.mnuKurs.Name = "mnuKurs"
        Me.mnuKurs.Text = "Kursna lista"
        '
        'mnuBlagajne
        '
        Me.mnuBlagajne.Name = "mnuBlagajne"
        Me.mnuBlagajne.Text = "Blagajne"
        '
        'mnuParametri
        '
        Me.mnuParametri.Name = "mnuParametri"
        Me.mnuParametri.Text = "Parametri firme"
        '
        'mnuRobParametri
        '
        Me.mnuRobParametri.Name = "mnuRobParametri"
        Me.mnuRobParametri.Text = "Parametri knjizenja dokumenata"
        '
        'mnuOdrzavanje
        '
        Me.mnuOdrzavanje.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuPopravka})
        Me.mnuOdrzavanje.Name = "mnuOdrzavanje"
        Me.mnuOdrzavanje.Text = "ODRZAVANJE BAZE"
        '
        'mnuPopravka
        '
        Me.mnuPopravka.Name = "mnuPopravka"
        Me.mnuPopravka.Text = "Popravka i smanjenje"
        '
        'frmMat
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(640, 300)
        Me.Controls.Add(Me.MenuStrip1)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "frmMat"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "M a t i c n i   p o d a c i"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents mnuMaticni As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuFirme As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuFirmaLogo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuRacunopolagac As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuKomitenti As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuKomitentiSif As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuTrgovackiPutnik As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuArtikli As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuArtikliSif As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuGrupa As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCenovnik As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuKonta As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuVd As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuVp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuTb As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuPorez As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuOpstina As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuValute As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuKurs As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuBlagajne As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuParametri As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuRobParametri As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuOdrzavanje As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuPopravka As System.Windows.Forms.ToolStripMenuItem
End Class
