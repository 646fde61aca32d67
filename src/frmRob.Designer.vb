Partial Class frmRob
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmRob))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.MainMenu1 = New System.Windows.Forms.MenuStrip
        Me.mnuVeleprodaja = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuKalv = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuFakturaVeleprodaja = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuInterniRacun = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuNIVALACIJE = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuRobMedj = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuOstalo = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuFakturaUsluga = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuAvansniRacun = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuAvansnaUsluga = New System.Windows.Forms.ToolStripMenuItem
        Me.munPredRac = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuUlazniTroskovi = New System.Windows.Forms.ToolStripMenuItem
        Me.FaktureInostranstvoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuKalkulacijaNaVelikocarinskaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuKnjiznoOdobenje = New System.Windows.Forms.ToolStripMenuItem
        Me.ObracunPrometaRobeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuMaloprodaja = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuKalm = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuNIVELACIJENAMALO = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuFaktura = New System.Windows.Forms.ToolStripMenuItem
        Me.OstaloToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuPazarProd = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuPazarKomision = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuKomision = New System.Windows.Forms.ToolStripMenuItem
        Me.KreditiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuFakturaKredita = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuPravljenjeSpiska = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuStampaSpiska = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuBrisanjeSpiska = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuFakturaNeEvid = New System.Windows.Forms.ToolStripMenuItem
        Me.OtpremnicaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuMaterijal = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuPrijemnice = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuTrebovanje = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuOstaloMaterijal = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuIzpMaterijal = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuNORMATIV = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuLansiranje = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuRadniNStampanje = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuPreuzimanjeUMaterijal = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuIzvestaji = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuObrada1 = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuKartica = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuStanje = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuStanjeKonto = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuLagerLista2 = New System.Windows.Forms.ToolStripMenuItem
        Me.RealizacijaPoKupciIArtikluToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.NabavkaPoDobavljacuIArtikluToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSlaganjeSaSintetikom = New System.Windows.Forms.ToolStripMenuItem
        Me.RekonstrukcijaLagerListeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AutomatskaNivelacijaToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.KaloToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PrenosGodineToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuPrometPoGrupamaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuPrenetaRobaIzMagacina = New System.Windows.Forms.ToolStripMenuItem
        Me.RazlikaLagraIStanjaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuUtrosciPoMTToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.UtrosciPoMestuTroskaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuOdjavaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.RealizacijaPoPutnikuToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuRealizacijaPoPutnikuZbirno = New System.Windows.Forms.ToolStripMenuItem
        Me._mnuKepu_1 = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuUnosenjeKPO = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuKnjigaPrihoda = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuUnos = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuLista = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuKnjigaPIR = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuZiroRacun = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuUnosZiroR = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuListanjeZiroR = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuObradaZiroR = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuKnjigaZiroR = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuLDPUMeni = New System.Windows.Forms.ToolStripMenuItem
        Me.UnosenjeLDPU = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuPreuzimanje = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuObradaKom = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuStanjeKom = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuDeklaracija = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuUnosenje = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuListanje = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuObradaKEPU = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuKnjiga = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuPDV = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuKIR = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuUIR = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuLIR = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuOIR = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuKnjigaIR = New System.Windows.Forms.ToolStripMenuItem
        Me.KnjigaUlaznihRacunaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuUUR = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuLUR = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuOUR = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuKnjigaUR = New System.Windows.Forms.ToolStripMenuItem
        Me.PregledPDVaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.UnosIzlaznihRacunaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.UnosUlaznihRacunaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuPopisUnosenje = New System.Windows.Forms.ToolStripMenuItem
        Me.UnosenjeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuPopisObrada = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuPopisStampaKonacnog = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuPopisStampaPraznih = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuGenerisanjeViskovaManjkova = New System.Windows.Forms.ToolStripMenuItem
        Me.PrazneListeIzStanjaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuMag = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuOtpr = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuMagOstalo = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuObradaMag = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuKarticaMag = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuStanjeMag = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuLagerMag = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuRekonstrukcijaLagera = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuGeneratorFaktura = New System.Windows.Forms.ToolStripMenuItem
        Me.UnosenjeOsnovaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuPromObj = New System.Windows.Forms.ToolStripMenuItem
        Me.INTERNETToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.OtvoriToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.KALENDARToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton5 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton3 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton6 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton7 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton8 = New System.Windows.Forms.ToolStripButton
        Me.Frame1 = New System.Windows.Forms.Panel
        Me.lb1 = New System.Windows.Forms.Label
        Me.lb2 = New System.Windows.Forms.Label
        Me.DataGridView1 = New System.Windows.Forms.DataGridView
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.GenerisiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MainMenu1.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.Frame1.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MainMenu1
        '
        Me.MainMenu1.BackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.MainMenu1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuVeleprodaja, Me.mnuMaloprodaja, Me.mnuMaterijal, Me.mnuIzvestaji, Me._mnuKepu_1, Me.mnuPDV, Me.mnuPopisUnosenje, Me.mnuMag, Me.mnuGeneratorFaktura, Me.mnuPromObj, Me.INTERNETToolStripMenuItem})
        Me.MainMenu1.Location = New System.Drawing.Point(0, 0)
        Me.MainMenu1.Name = "MainMenu1"
        Me.MainMenu1.Padding = New System.Windows.Forms.Padding(7, 2, 0, 2)
        Me.MainMenu1.Size = New System.Drawing.Size(802, 56)
        Me.MainMenu1.TabIndex = 3
        '
        'mnuVeleprodaja
        '
        Me.mnuVeleprodaja.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuKalv, Me.mnuFakturaVeleprodaja, Me.mnuInterniRacun, Me.mnuNIVALACIJE, Me.mnuRobMedj, Me.mnuOstalo, Me.mnuFakturaUsluga, Me.mnuAvansniRacun, Me.mnuAvansnaUsluga, Me.munPredRac, Me.mnuUlazniTroskovi, Me.FaktureInostranstvoToolStripMenuItem, Me.mnuKalkulacijaNaVelikocarinskaToolStripMenuItem, Me.mnuKnjiznoOdobenje, Me.ObracunPrometaRobeToolStripMenuItem})
        Me.mnuVeleprodaja.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mnuVeleprodaja.Name = "mnuVeleprodaja"
        Me.mnuVeleprodaja.Size = New System.Drawing.Size(81, 52)
        Me.mnuVeleprodaja.Text = "Veleprodaja"
        '
        'mnuKalv
        '
        Me.mnuKalv.Image = CType(resources.GetObject("mnuKalv.Image"), System.Drawing.Image)
        Me.mnuKalv.Name = "mnuKalv"
        Me.mnuKalv.Size = New System.Drawing.Size(258, 22)
        Me.mnuKalv.Text = "Kalkulacija na veliko"
        '
        'mnuFakturaVeleprodaja
        '
        Me.mnuFakturaVeleprodaja.Image = My.Resources.Resources.icoFAKTURA
        Me.mnuFakturaVeleprodaja.Name = "mnuFakturaVeleprodaja"
        Me.mnuFakturaVeleprodaja.Size = New System.Drawing.Size(258, 22)
        Me.mnuFakturaVeleprodaja.Text = "Faktura"
        '
        'mnuInterniRacun
        '
        Me.mnuInterniRacun.Image = My.Resources.Resources.icoIR
        Me.mnuInterniRacun.Name = "mnuInterniRacun"
        Me.mnuInterniRacun.Size = New System.Drawing.Size(258, 22)
        Me.mnuInterniRacun.Text = "Interni racun"
        '
        'mnuNIVALACIJE
        '
        Me.mnuNIVALACIJE.Image = My.Resources.Resources.icoN
        Me.mnuNIVALACIJE.Name = "mnuNIVALACIJE"
        Me.mnuNIVALACIJE.Size = New System.Drawing.Size(258, 22)
        Me.mnuNIVALACIJE.Text = "Nivalacija"
        '
        'mnuRobMedj
        '
        Me.mnuRobMedj.Name = "mnuRobMedj"
        Me.mnuRobMedj.Size = New System.Drawing.Size(258, 22)
        Me.mnuRobMedj.Text = "Medjulager"
        '
        'mnuOstalo
        '
        Me.mnuOstalo.Name = "mnuOstalo"
        Me.mnuOstalo.Size = New System.Drawing.Size(258, 22)
        Me.mnuOstalo.Text = "Ostalo"
        '
        'mnuFakturaUsluga
        '
        Me.mnuFakturaUsluga.Name = "mnuFakturaUsluga"
        Me.mnuFakturaUsluga.Size = New System.Drawing.Size(258, 22)
        Me.mnuFakturaUsluga.Text = "Faktura usluga"
        '
        'mnuAvansniRacun
        '
        Me.mnuAvansniRacun.Name = "mnuAvansniRacun"
        Me.mnuAvansniRacun.Size = New System.Drawing.Size(258, 22)
        Me.mnuAvansniRacun.Text = "Avansni racun"
        '
        'mnuAvansnaUsluga
        '
        Me.mnuAvansnaUsluga.Name = "mnuAvansnaUsluga"
        Me.mnuAvansnaUsluga.Size = New System.Drawing.Size(258, 22)
        Me.mnuAvansnaUsluga.Text = "Avansna usluga"
        '
        'munPredRac
        '
        Me.munPredRac.Name = "munPredRac"
        Me.munPredRac.Size = New System.Drawing.Size(258, 22)
        Me.munPredRac.Text = "Predracun"
        '
        'mnuUlazniTroskovi
        '
        Me.mnuUlazniTroskovi.Name = "mnuUlazniTroskovi"
        Me.mnuUlazniTroskovi.Size = New System.Drawing.Size(258, 22)
        Me.mnuUlazniTroskovi.Text = "Ulazni troskovi"
        '
        'FaktureInostranstvoToolStripMenuItem
        '
        Me.FaktureInostranstvoToolStripMenuItem.Name = "FaktureInostranstvoToolStripMenuItem"
        Me.FaktureInostranstvoToolStripMenuItem.Size = New System.Drawing.Size(258, 22)
        Me.FaktureInostranstvoToolStripMenuItem.Text = "Fakture inostranstvo"
        '
        'mnuKalkulacijaNaVelikocarinskaToolStripMenuItem
        '
        Me.mnuKalkulacijaNaVelikocarinskaToolStripMenuItem.Name = "mnuKalkulacijaNaVelikocarinskaToolStripMenuItem"
        Me.mnuKalkulacijaNaVelikocarinskaToolStripMenuItem.Size = New System.Drawing.Size(258, 22)
        Me.mnuKalkulacijaNaVelikocarinskaToolStripMenuItem.Text = "Kalkulacija na veliko-carinska"
        '
        'mnuKnjiznoOdobenje
        '
        Me.mnuKnjiznoOdobenje.Name = "mnuKnjiznoOdobenje"
        Me.mnuKnjiznoOdobenje.Size = New System.Drawing.Size(258, 22)
        Me.mnuKnjiznoOdobenje.Text = "Knjizno odobrenje-POVRACAJ"
        '
        'ObracunPrometaRobeToolStripMenuItem
        '
        Me.ObracunPrometaRobeToolStripMenuItem.Name = "ObracunPrometaRobeToolStripMenuItem"
        Me.ObracunPrometaRobeToolStripMenuItem.Size = New System.Drawing.Size(258, 22)
        Me.ObracunPrometaRobeToolStripMenuItem.Text = "Obracun prometa robe-POVRACAJ"
        '
        'mnuMaloprodaja
        '
        Me.mnuMaloprodaja.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuKalm, Me.mnuNIVELACIJENAMALO, Me.mnuFaktura, Me.OstaloToolStripMenuItem, Me.mnuPazarProd, Me.mnuPazarKomision, Me.mnuKomision, Me.KreditiToolStripMenuItem, Me.mnuFakturaNeEvid, Me.OtpremnicaToolStripMenuItem, Me.mnuLDPUMeni})
        Me.mnuMaloprodaja.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mnuMaloprodaja.Name = "mnuMaloprodaja"
        Me.mnuMaloprodaja.Size = New System.Drawing.Size(86, 52)
        Me.mnuMaloprodaja.Text = "Maloprodaja"
        '
        'mnuKalm
        '
        Me.mnuKalm.Image = My.Resources.Resources.calculatort
        Me.mnuKalm.Name = "mnuKalm"
        Me.mnuKalm.Size = New System.Drawing.Size(200, 22)
        Me.mnuKalm.Text = "Kalkulacija na malo"
        '
        'mnuNIVELACIJENAMALO
        '
        Me.mnuNIVELACIJENAMALO.Name = "mnuNIVELACIJENAMALO"
        Me.mnuNIVELACIJENAMALO.Size = New System.Drawing.Size(200, 22)
        Me.mnuNIVELACIJENAMALO.Text = "Nivalacioje na malo"
        '
        'mnuFaktura
        '
        Me.mnuFaktura.Name = "mnuFaktura"
        Me.mnuFaktura.Size = New System.Drawing.Size(200, 22)
        Me.mnuFaktura.Text = "Faktura"
        '
        'OstaloToolStripMenuItem
        '
        Me.OstaloToolStripMenuItem.Name = "OstaloToolStripMenuItem"
        Me.OstaloToolStripMenuItem.Size = New System.Drawing.Size(200, 22)
        Me.OstaloToolStripMenuItem.Text = "Ostalo"
        '
        'mnuPazarProd
        '
        Me.mnuPazarProd.Name = "mnuPazarProd"
        Me.mnuPazarProd.Size = New System.Drawing.Size(200, 22)
        Me.mnuPazarProd.Text = "Pazar prod."
        '
        'mnuPazarKomision
        '
        Me.mnuPazarKomision.Name = "mnuPazarKomision"
        Me.mnuPazarKomision.Size = New System.Drawing.Size(200, 22)
        Me.mnuPazarKomision.Text = "Pazar komision"
        '
        'mnuKomision
        '
        Me.mnuKomision.Name = "mnuKomision"
        Me.mnuKomision.Size = New System.Drawing.Size(200, 22)
        Me.mnuKomision.Text = "Prijemni evidencioni list"
        '
        'KreditiToolStripMenuItem
        '
        Me.KreditiToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuFakturaKredita, Me.mnuPravljenjeSpiska, Me.mnuStampaSpiska, Me.mnuBrisanjeSpiska})
        Me.KreditiToolStripMenuItem.Name = "KreditiToolStripMenuItem"
        Me.KreditiToolStripMenuItem.Size = New System.Drawing.Size(200, 22)
        Me.KreditiToolStripMenuItem.Text = "Krediti"
        '
        'mnuFakturaKredita
        '
        Me.mnuFakturaKredita.Name = "mnuFakturaKredita"
        Me.mnuFakturaKredita.Size = New System.Drawing.Size(160, 22)
        Me.mnuFakturaKredita.Text = "Faktura kredita"
        '
        'mnuPravljenjeSpiska
        '
        Me.mnuPravljenjeSpiska.Name = "mnuPravljenjeSpiska"
        Me.mnuPravljenjeSpiska.Size = New System.Drawing.Size(160, 22)
        Me.mnuPravljenjeSpiska.Text = "Pravljenje spiska"
        '
        'mnuStampaSpiska
        '
        Me.mnuStampaSpiska.Name = "mnuStampaSpiska"
        Me.mnuStampaSpiska.Size = New System.Drawing.Size(160, 22)
        Me.mnuStampaSpiska.Text = "Stampa spiska"
        '
        'mnuBrisanjeSpiska
        '
        Me.mnuBrisanjeSpiska.Name = "mnuBrisanjeSpiska"
        Me.mnuBrisanjeSpiska.Size = New System.Drawing.Size(160, 22)
        Me.mnuBrisanjeSpiska.Text = "Brisanje spiska"
        '
        'mnuFakturaNeEvid
        '
        Me.mnuFakturaNeEvid.Name = "mnuFakturaNeEvid"
        Me.mnuFakturaNeEvid.Size = New System.Drawing.Size(200, 22)
        Me.mnuFakturaNeEvid.Text = "Faktura ne evidencija"
        '
        'OtpremnicaToolStripMenuItem
        '
        Me.OtpremnicaToolStripMenuItem.Name = "OtpremnicaToolStripMenuItem"
        Me.OtpremnicaToolStripMenuItem.Size = New System.Drawing.Size(200, 22)
        Me.OtpremnicaToolStripMenuItem.Text = "Otpremnica"
        '
        'mnuMaterijal
        '
        Me.mnuMaterijal.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuPrijemnice, Me.mnuTrebovanje, Me.mnuOstaloMaterijal, Me.mnuIzpMaterijal, Me.ToolStripMenuItem1})
        Me.mnuMaterijal.Name = "mnuMaterijal"
        Me.mnuMaterijal.Size = New System.Drawing.Size(65, 52)
        Me.mnuMaterijal.Text = "Materijal"
        '
        'mnuPrijemnice
        '
        Me.mnuPrijemnice.Name = "mnuPrijemnice"
        Me.mnuPrijemnice.Size = New System.Drawing.Size(208, 22)
        Me.mnuPrijemnice.Text = "Prijemnice"
        '
        'mnuTrebovanje
        '
        Me.mnuTrebovanje.Name = "mnuTrebovanje"
        Me.mnuTrebovanje.Size = New System.Drawing.Size(208, 22)
        Me.mnuTrebovanje.Text = "Trebovanje"
        '
        'mnuOstaloMaterijal
        '
        Me.mnuOstaloMaterijal.Name = "mnuOstaloMaterijal"
        Me.mnuOstaloMaterijal.Size = New System.Drawing.Size(208, 22)
        Me.mnuOstaloMaterijal.Text = "Ostalo"
        '
        'mnuIzpMaterijal
        '
        Me.mnuIzpMaterijal.Name = "mnuIzpMaterijal"
        Me.mnuIzpMaterijal.Size = New System.Drawing.Size(208, 22)
        Me.mnuIzpMaterijal.Text = "Izvestaj o zavr.proizvodnji"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuNORMATIV, Me.mnuLansiranje, Me.mnuRadniNStampanje, Me.mnuPreuzimanjeUMaterijal})
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(208, 22)
        Me.ToolStripMenuItem1.Text = "Radni nalog"
        '
        'mnuNORMATIV
        '
        Me.mnuNORMATIV.Name = "mnuNORMATIV"
        Me.mnuNORMATIV.Size = New System.Drawing.Size(223, 22)
        Me.mnuNORMATIV.Text = "Normativ gotovih proizvoda"
        '
        'mnuLansiranje
        '
        Me.mnuLansiranje.Name = "mnuLansiranje"
        Me.mnuLansiranje.Size = New System.Drawing.Size(223, 22)
        Me.mnuLansiranje.Text = "Lansiranje radnog naloga"
        '
        'mnuRadniNStampanje
        '
        Me.mnuRadniNStampanje.Name = "mnuRadniNStampanje"
        Me.mnuRadniNStampanje.Size = New System.Drawing.Size(223, 22)
        Me.mnuRadniNStampanje.Text = "Stampanje radnog naloga"
        '
        'mnuPreuzimanjeUMaterijal
        '
        Me.mnuPreuzimanjeUMaterijal.Name = "mnuPreuzimanjeUMaterijal"
        Me.mnuPreuzimanjeUMaterijal.Size = New System.Drawing.Size(223, 22)
        Me.mnuPreuzimanjeUMaterijal.Text = "Preuzimanje u materijal"
        '
        'mnuIzvestaji
        '
        Me.mnuIzvestaji.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuObrada1, Me.mnuObradaKom, Me.mnuKartica, Me.mnuStanje, Me.mnuStanjeKom, Me.mnuStanjeKonto, Me.mnuLagerLista2, Me.RealizacijaPoKupciIArtikluToolStripMenuItem, Me.NabavkaPoDobavljacuIArtikluToolStripMenuItem, Me.mnuSlaganjeSaSintetikom, Me.RekonstrukcijaLagerListeToolStripMenuItem, Me.AutomatskaNivelacijaToolStripMenuItem1, Me.KaloToolStripMenuItem, Me.PrenosGodineToolStripMenuItem, Me.mnuPrometPoGrupamaToolStripMenuItem, Me.mnuPrenetaRobaIzMagacina, Me.RazlikaLagraIStanjaToolStripMenuItem, Me.mnuUtrosciPoMTToolStripMenuItem, Me.UtrosciPoMestuTroskaToolStripMenuItem, Me.mnuOdjavaToolStripMenuItem, Me.RealizacijaPoPutnikuToolStripMenuItem, Me.mnuRealizacijaPoPutnikuZbirno, Me.mnuDeklaracija})
        Me.mnuIzvestaji.Name = "mnuIzvestaji"
        Me.mnuIzvestaji.Size = New System.Drawing.Size(60, 52)
        Me.mnuIzvestaji.Text = "Izvestaji"
        '
        'mnuObrada1
        '
        Me.mnuObrada1.Name = "mnuObrada1"
        Me.mnuObrada1.Size = New System.Drawing.Size(240, 22)
        Me.mnuObrada1.Text = "OBRADA robno materijalno"
        '
        'mnuKartica
        '
        Me.mnuKartica.Image = My.Resources.Resources.icoK
        Me.mnuKartica.Name = "mnuKartica"
        Me.mnuKartica.Size = New System.Drawing.Size(240, 22)
        Me.mnuKartica.Text = "Kartica"
        '
        'mnuStanje
        '
        Me.mnuStanje.Image = My.Resources.Resources.icoS
        Me.mnuStanje.Name = "mnuStanje"
        Me.mnuStanje.Size = New System.Drawing.Size(240, 22)
        Me.mnuStanje.Text = "Stanje-Rekapitulacija"
        '
        'mnuStanjeKonto
        '
        Me.mnuStanjeKonto.Name = "mnuStanjeKonto"
        Me.mnuStanjeKonto.Size = New System.Drawing.Size(240, 22)
        Me.mnuStanjeKonto.Text = "Stanje-Konto"
        '
        'mnuLagerLista2
        '
        Me.mnuLagerLista2.Image = My.Resources.Resources.icoL
        Me.mnuLagerLista2.Name = "mnuLagerLista2"
        Me.mnuLagerLista2.Size = New System.Drawing.Size(240, 22)
        Me.mnuLagerLista2.Text = "Lager lista"
        '
        'RealizacijaPoKupciIArtikluToolStripMenuItem
        '
        Me.RealizacijaPoKupciIArtikluToolStripMenuItem.Name = "RealizacijaPoKupciIArtikluToolStripMenuItem"
        Me.RealizacijaPoKupciIArtikluToolStripMenuItem.Size = New System.Drawing.Size(240, 22)
        Me.RealizacijaPoKupciIArtikluToolStripMenuItem.Text = "Realizacija po kupcu i artiklu"
        '
        'NabavkaPoDobavljacuIArtikluToolStripMenuItem
        '
        Me.NabavkaPoDobavljacuIArtikluToolStripMenuItem.Name = "NabavkaPoDobavljacuIArtikluToolStripMenuItem"
        Me.NabavkaPoDobavljacuIArtikluToolStripMenuItem.Size = New System.Drawing.Size(240, 22)
        Me.NabavkaPoDobavljacuIArtikluToolStripMenuItem.Text = "Nabavka po dobavljacu i artiklu"
        '
        'mnuSlaganjeSaSintetikom
        '
        Me.mnuSlaganjeSaSintetikom.Name = "mnuSlaganjeSaSintetikom"
        Me.mnuSlaganjeSaSintetikom.Size = New System.Drawing.Size(240, 22)
        Me.mnuSlaganjeSaSintetikom.Text = "Slaganje sa sintetikom"
        '
        'RekonstrukcijaLagerListeToolStripMenuItem
        '
        Me.RekonstrukcijaLagerListeToolStripMenuItem.Name = "RekonstrukcijaLagerListeToolStripMenuItem"
        Me.RekonstrukcijaLagerListeToolStripMenuItem.Size = New System.Drawing.Size(240, 22)
        Me.RekonstrukcijaLagerListeToolStripMenuItem.Text = "Rekonstrukcija lager liste"
        '
        'AutomatskaNivelacijaToolStripMenuItem1
        '
        Me.AutomatskaNivelacijaToolStripMenuItem1.Name = "AutomatskaNivelacijaToolStripMenuItem1"
        Me.AutomatskaNivelacijaToolStripMenuItem1.Size = New System.Drawing.Size(240, 22)
        Me.AutomatskaNivelacijaToolStripMenuItem1.Text = "Automatska nivelacija"
        '
        'KaloToolStripMenuItem
        '
        Me.KaloToolStripMenuItem.Name = "KaloToolStripMenuItem"
        Me.KaloToolStripMenuItem.Size = New System.Drawing.Size(240, 22)
        Me.KaloToolStripMenuItem.Text = "Kalo"
        '
        'PrenosGodineToolStripMenuItem
        '
        Me.PrenosGodineToolStripMenuItem.ForeColor = System.Drawing.Color.Red
        Me.PrenosGodineToolStripMenuItem.Name = "PrenosGodineToolStripMenuItem"
        Me.PrenosGodineToolStripMenuItem.Size = New System.Drawing.Size(240, 22)
        Me.PrenosGodineToolStripMenuItem.Text = "Pocetno stanje robe i materijala"
        '
        'mnuPrometPoGrupamaToolStripMenuItem
        '
        Me.mnuPrometPoGrupamaToolStripMenuItem.Name = "mnuPrometPoGrupamaToolStripMenuItem"
        Me.mnuPrometPoGrupamaToolStripMenuItem.Size = New System.Drawing.Size(240, 22)
        Me.mnuPrometPoGrupamaToolStripMenuItem.Text = "Promet po grupama"
        '
        'mnuPrenetaRobaIzMagacina
        '
        Me.mnuPrenetaRobaIzMagacina.Name = "mnuPrenetaRobaIzMagacina"
        Me.mnuPrenetaRobaIzMagacina.Size = New System.Drawing.Size(240, 22)
        Me.mnuPrenetaRobaIzMagacina.Text = "Preneta roba iz magacina"
        '
        'RazlikaLagraIStanjaToolStripMenuItem
        '
        Me.RazlikaLagraIStanjaToolStripMenuItem.Name = "RazlikaLagraIStanjaToolStripMenuItem"
        Me.RazlikaLagraIStanjaToolStripMenuItem.Size = New System.Drawing.Size(240, 22)
        Me.RazlikaLagraIStanjaToolStripMenuItem.Text = "Razlika lagra i stanja"
        '
        'mnuUtrosciPoMTToolStripMenuItem
        '
        Me.mnuUtrosciPoMTToolStripMenuItem.Name = "mnuUtrosciPoMTToolStripMenuItem"
        Me.mnuUtrosciPoMTToolStripMenuItem.Size = New System.Drawing.Size(240, 22)
        Me.mnuUtrosciPoMTToolStripMenuItem.Text = "Utrosci po Objektu"
        '
        'UtrosciPoMestuTroskaToolStripMenuItem
        '
        Me.UtrosciPoMestuTroskaToolStripMenuItem.Name = "UtrosciPoMestuTroskaToolStripMenuItem"
        Me.UtrosciPoMestuTroskaToolStripMenuItem.Size = New System.Drawing.Size(240, 22)
        Me.UtrosciPoMestuTroskaToolStripMenuItem.Text = "Utrosci po Mestu troska"
        '
        'mnuOdjavaToolStripMenuItem
        '
        Me.mnuOdjavaToolStripMenuItem.Name = "mnuOdjavaToolStripMenuItem"
        Me.mnuOdjavaToolStripMenuItem.Size = New System.Drawing.Size(240, 22)
        Me.mnuOdjavaToolStripMenuItem.Text = "Odjava"
        '
        'RealizacijaPoPutnikuToolStripMenuItem
        '
        Me.RealizacijaPoPutnikuToolStripMenuItem.Name = "RealizacijaPoPutnikuToolStripMenuItem"
        Me.RealizacijaPoPutnikuToolStripMenuItem.Size = New System.Drawing.Size(240, 22)
        Me.RealizacijaPoPutnikuToolStripMenuItem.Text = "Realizacija po putniku"
        '
        'mnuRealizacijaPoPutnikuZbirno
        '
        Me.mnuRealizacijaPoPutnikuZbirno.Name = "mnuRealizacijaPoPutnikuZbirno"
        Me.mnuRealizacijaPoPutnikuZbirno.Size = New System.Drawing.Size(240, 22)
        Me.mnuRealizacijaPoPutnikuZbirno.Text = "Realizacija po putniku zbirno"
        '
        '_mnuKepu_1
        '
        Me._mnuKepu_1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuUnosenje, Me.mnuListanje, Me.mnuObradaKEPU, Me.mnuKnjiga, Me.mnuUnosenjeKPO, Me.mnuKnjigaPrihoda, Me.mnuZiroRacun})
        Me._mnuKepu_1.Name = "_mnuKepu_1"
        Me._mnuKepu_1.Size = New System.Drawing.Size(46, 52)
        Me._mnuKepu_1.Text = "Kepu"
        '
        'mnuUnosenje
        '
        Me.mnuUnosenje.Name = "mnuUnosenje"
        Me.mnuUnosenje.Size = New System.Drawing.Size(176, 22)
        Me.mnuUnosenje.Text = "Unosenje"
        '
        'mnuListanje
        '
        Me.mnuListanje.Name = "mnuListanje"
        Me.mnuListanje.Size = New System.Drawing.Size(176, 22)
        Me.mnuListanje.Text = "Listanje za kontrolu"
        '
        'mnuObradaKEPU
        '
        Me.mnuObradaKEPU.Name = "mnuObradaKEPU"
        Me.mnuObradaKEPU.Size = New System.Drawing.Size(176, 22)
        Me.mnuObradaKEPU.Text = "Obrada"
        '
        'mnuKnjiga
        '
        Me.mnuKnjiga.Name = "mnuKnjiga"
        Me.mnuKnjiga.Size = New System.Drawing.Size(176, 22)
        Me.mnuKnjiga.Text = "Knjiga"
        '
        'mnuUnosenjeKPO
        '
        Me.mnuUnosenjeKPO.Name = "mnuUnosenjeKPO"
        Me.mnuUnosenjeKPO.Text = "Unosenje KPO"
        '
        'mnuKnjigaPrihoda
        '
        Me.mnuKnjigaPrihoda.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuUnos, Me.mnuLista, Me.mnuKnjigaPIR})
        Me.mnuKnjigaPrihoda.Name = "mnuKnjigaPrihoda"
        Me.mnuKnjigaPrihoda.Text = "Knjiga prihoda"
        '
        'mnuUnos
        '
        Me.mnuUnos.Name = "mnuUnos"
        Me.mnuUnos.Text = "Unosenje"
        '
        'mnuLista
        '
        Me.mnuLista.Name = "mnuLista"
        Me.mnuLista.Text = "Listanje za kontrolu"
        '
        'mnuKnjigaPIR
        '
        Me.mnuKnjigaPIR.Name = "mnuKnjigaPIR"
        Me.mnuKnjigaPIR.Text = "Knjiga"
        '
        'mnuZiroRacun
        '
        Me.mnuZiroRacun.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuUnosZiroR, Me.mnuListanjeZiroR, Me.mnuObradaZiroR, Me.mnuKnjigaZiroR})
        Me.mnuZiroRacun.Name = "mnuZiroRacun"
        Me.mnuZiroRacun.Text = "Ziro racun"
        '
        'mnuUnosZiroR
        '
        Me.mnuUnosZiroR.Name = "mnuUnosZiroR"
        Me.mnuUnosZiroR.Text = "Unosenje"
        '
        'mnuListanjeZiroR
        '
        Me.mnuListanjeZiroR.Name = "mnuListanjeZiroR"
        Me.mnuListanjeZiroR.Text = "Listanje za kontrolu"
        '
        'mnuObradaZiroR
        '
        Me.mnuObradaZiroR.Name = "mnuObradaZiroR"
        Me.mnuObradaZiroR.Text = "Obrada"
        '
        'mnuKnjigaZiroR
        '
        Me.mnuKnjigaZiroR.Name = "mnuKnjigaZiroR"
        Me.mnuKnjigaZiroR.Text = "Knjiga"
        '
        'mnuLDPUMeni
        '
        Me.mnuLDPUMeni.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.UnosenjeLDPU, Me.mnuPreuzimanje})
        Me.mnuLDPUMeni.Name = "mnuLDPUMeni"
        Me.mnuLDPUMeni.Text = "LDPU"
        '
        'UnosenjeLDPU
        '
        Me.UnosenjeLDPU.Name = "UnosenjeLDPU"
        Me.UnosenjeLDPU.Text = "Unosenje"
        '
        'mnuPreuzimanje
        '
        Me.mnuPreuzimanje.Name = "mnuPreuzimanje"
        Me.mnuPreuzimanje.Text = "Preuzimanje u novi datum"
        '
        'mnuObradaKom
        '
        Me.mnuObradaKom.Name = "mnuObradaKom"
        Me.mnuObradaKom.Text = "OBRADA komision"
        '
        'mnuStanjeKom
        '
        Me.mnuStanjeKom.Name = "mnuStanjeKom"
        Me.mnuStanjeKom.Text = "Stanje komision"
        '
        'mnuDeklaracija
        '
        Me.mnuDeklaracija.Name = "mnuDeklaracija"
        Me.mnuDeklaracija.Text = "Deklaracije"
        '
        'mnuPDV
        '
        Me.mnuPDV.AutoToolTip = True
        Me.mnuPDV.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuKIR, Me.KnjigaUlaznihRacunaToolStripMenuItem, Me.PregledPDVaToolStripMenuItem, Me.UnosIzlaznihRacunaToolStripMenuItem, Me.UnosUlaznihRacunaToolStripMenuItem})
        Me.mnuPDV.Name = "mnuPDV"
        Me.mnuPDV.Size = New System.Drawing.Size(41, 52)
        Me.mnuPDV.Text = "PDV"
        '
        'mnuKIR
        '
        Me.mnuKIR.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuUIR, Me.mnuLIR, Me.mnuOIR, Me.mnuKnjigaIR})
        Me.mnuKIR.Image = My.Resources.Resources.Bitmap15
        Me.mnuKIR.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.mnuKIR.Name = "mnuKIR"
        Me.mnuKIR.Size = New System.Drawing.Size(188, 22)
        Me.mnuKIR.Text = "Knjiga izlaznih racuna"
        '
        'mnuUIR
        '
        Me.mnuUIR.Name = "mnuUIR"
        Me.mnuUIR.Size = New System.Drawing.Size(257, 22)
        Me.mnuUIR.Text = "Unosenje u knjigu izlaznih racuna"
        '
        'mnuLIR
        '
        Me.mnuLIR.Name = "mnuLIR"
        Me.mnuLIR.Size = New System.Drawing.Size(257, 22)
        Me.mnuLIR.Text = "Listanje za kontrolu izlaznih racuna"
        '
        'mnuOIR
        '
        Me.mnuOIR.Name = "mnuOIR"
        Me.mnuOIR.Size = New System.Drawing.Size(257, 22)
        Me.mnuOIR.Text = "OBRADA izlaznih racuna"
        '
        'mnuKnjigaIR
        '
        Me.mnuKnjigaIR.Name = "mnuKnjigaIR"
        Me.mnuKnjigaIR.Size = New System.Drawing.Size(257, 22)
        Me.mnuKnjigaIR.Text = "Knjiga"
        '
        'KnjigaUlaznihRacunaToolStripMenuItem
        '
        Me.KnjigaUlaznihRacunaToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuUUR, Me.mnuLUR, Me.mnuOUR, Me.mnuKnjigaUR})
        Me.KnjigaUlaznihRacunaToolStripMenuItem.Image = My.Resources.Resources.Bitmap15
        Me.KnjigaUlaznihRacunaToolStripMenuItem.Name = "KnjigaUlaznihRacunaToolStripMenuItem"
        Me.KnjigaUlaznihRacunaToolStripMenuItem.Size = New System.Drawing.Size(188, 22)
        Me.KnjigaUlaznihRacunaToolStripMenuItem.Text = "Knjiga ulaznih racuna"
        '
        'mnuUUR
        '
        Me.mnuUUR.Name = "mnuUUR"
        Me.mnuUUR.Size = New System.Drawing.Size(252, 22)
        Me.mnuUUR.Text = "Unosenje u knjigu  ulaznih racuna"
        '
        'mnuLUR
        '
        Me.mnuLUR.Name = "mnuLUR"
        Me.mnuLUR.Size = New System.Drawing.Size(252, 22)
        Me.mnuLUR.Text = "Listanje ulaznih racuna"
        '
        'mnuOUR
        '
        Me.mnuOUR.Name = "mnuOUR"
        Me.mnuOUR.Size = New System.Drawing.Size(252, 22)
        Me.mnuOUR.Text = "OBRADA ulaznih racuna"
        '
        'mnuKnjigaUR
        '
        Me.mnuKnjigaUR.Name = "mnuKnjigaUR"
        Me.mnuKnjigaUR.Size = New System.Drawing.Size(252, 22)
        Me.mnuKnjigaUR.Text = "Knjiga"
        '
        'PregledPDVaToolStripMenuItem
        '
        Me.PregledPDVaToolStripMenuItem.Name = "PregledPDVaToolStripMenuItem"
        Me.PregledPDVaToolStripMenuItem.Size = New System.Drawing.Size(188, 22)
        Me.PregledPDVaToolStripMenuItem.Text = "Pregled PDV-a"
        '
        'UnosIzlaznihRacunaToolStripMenuItem
        '
        Me.UnosIzlaznihRacunaToolStripMenuItem.Name = "UnosIzlaznihRacunaToolStripMenuItem"
        Me.UnosIzlaznihRacunaToolStripMenuItem.Size = New System.Drawing.Size(188, 22)
        Me.UnosIzlaznihRacunaToolStripMenuItem.Text = "Unos izlaznih racuna"
        '
        'UnosUlaznihRacunaToolStripMenuItem
        '
        Me.UnosUlaznihRacunaToolStripMenuItem.Name = "UnosUlaznihRacunaToolStripMenuItem"
        Me.UnosUlaznihRacunaToolStripMenuItem.Size = New System.Drawing.Size(188, 22)
        Me.UnosUlaznihRacunaToolStripMenuItem.Text = "Unos ulaznih racuna"
        '
        'mnuPopisUnosenje
        '
        Me.mnuPopisUnosenje.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.UnosenjeToolStripMenuItem, Me.mnuPopisObrada, Me.mnuPopisStampaKonacnog, Me.mnuPopisStampaPraznih, Me.mnuGenerisanjeViskovaManjkova, Me.PrazneListeIzStanjaToolStripMenuItem})
        Me.mnuPopisUnosenje.Name = "mnuPopisUnosenje"
        Me.mnuPopisUnosenje.Size = New System.Drawing.Size(48, 52)
        Me.mnuPopisUnosenje.Text = "Popis"
        '
        'UnosenjeToolStripMenuItem
        '
        Me.UnosenjeToolStripMenuItem.Name = "UnosenjeToolStripMenuItem"
        Me.UnosenjeToolStripMenuItem.Size = New System.Drawing.Size(241, 22)
        Me.UnosenjeToolStripMenuItem.Text = "Unosenje"
        '
        'mnuPopisObrada
        '
        Me.mnuPopisObrada.Name = "mnuPopisObrada"
        Me.mnuPopisObrada.Size = New System.Drawing.Size(241, 22)
        Me.mnuPopisObrada.Text = "Obrada na valiko"
        '
        'mnuPopisStampaKonacnog
        '
        Me.mnuPopisStampaKonacnog.Name = "mnuPopisStampaKonacnog"
        Me.mnuPopisStampaKonacnog.Size = New System.Drawing.Size(241, 22)
        Me.mnuPopisStampaKonacnog.Text = "Stampa konacnog popisa"
        '
        'mnuPopisStampaPraznih
        '
        Me.mnuPopisStampaPraznih.Name = "mnuPopisStampaPraznih"
        Me.mnuPopisStampaPraznih.Size = New System.Drawing.Size(241, 22)
        Me.mnuPopisStampaPraznih.Text = "Stampa praznih lista"
        '
        'mnuGenerisanjeViskovaManjkova
        '
        Me.mnuGenerisanjeViskovaManjkova.Name = "mnuGenerisanjeViskovaManjkova"
        Me.mnuGenerisanjeViskovaManjkova.Size = New System.Drawing.Size(241, 22)
        Me.mnuGenerisanjeViskovaManjkova.Text = "Generisanje viskova i manjkova "
        '
        'PrazneListeIzStanjaToolStripMenuItem
        '
        Me.PrazneListeIzStanjaToolStripMenuItem.Name = "PrazneListeIzStanjaToolStripMenuItem"
        Me.PrazneListeIzStanjaToolStripMenuItem.Size = New System.Drawing.Size(241, 22)
        Me.PrazneListeIzStanjaToolStripMenuItem.Text = "Prazne liste iz stanja"
        '
        'mnuMag
        '
        Me.mnuMag.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem2, Me.mnuOtpr, Me.mnuMagOstalo, Me.mnuObradaMag, Me.mnuKarticaMag, Me.mnuStanjeMag, Me.mnuLagerMag, Me.mnuRekonstrukcijaLagera})
        Me.mnuMag.Name = "mnuMag"
        Me.mnuMag.Size = New System.Drawing.Size(83, 52)
        Me.mnuMag.Text = "Magacinsko"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(186, 22)
        Me.ToolStripMenuItem2.Text = "Prijemnica"
        '
        'mnuOtpr
        '
        Me.mnuOtpr.Name = "mnuOtpr"
        Me.mnuOtpr.Size = New System.Drawing.Size(186, 22)
        Me.mnuOtpr.Text = "Otpremnica"
        '
        'mnuMagOstalo
        '
        Me.mnuMagOstalo.Name = "mnuMagOstalo"
        Me.mnuMagOstalo.Size = New System.Drawing.Size(186, 22)
        Me.mnuMagOstalo.Text = "Ostalo"
        '
        'mnuObradaMag
        '
        Me.mnuObradaMag.Name = "mnuObradaMag"
        Me.mnuObradaMag.Size = New System.Drawing.Size(186, 22)
        Me.mnuObradaMag.Text = "Obrada"
        '
        'mnuKarticaMag
        '
        Me.mnuKarticaMag.Name = "mnuKarticaMag"
        Me.mnuKarticaMag.Size = New System.Drawing.Size(186, 22)
        Me.mnuKarticaMag.Text = "Kartica"
        '
        'mnuStanjeMag
        '
        Me.mnuStanjeMag.Name = "mnuStanjeMag"
        Me.mnuStanjeMag.Size = New System.Drawing.Size(186, 22)
        Me.mnuStanjeMag.Text = "Stanje"
        '
        'mnuLagerMag
        '
        Me.mnuLagerMag.Name = "mnuLagerMag"
        Me.mnuLagerMag.Size = New System.Drawing.Size(186, 22)
        Me.mnuLagerMag.Text = "Lager"
        '
        'mnuRekonstrukcijaLagera
        '
        Me.mnuRekonstrukcijaLagera.Name = "mnuRekonstrukcijaLagera"
        Me.mnuRekonstrukcijaLagera.Size = New System.Drawing.Size(186, 22)
        Me.mnuRekonstrukcijaLagera.Text = "Rekonstrukcija lagera"
        '
        'mnuGeneratorFaktura
        '
        Me.mnuGeneratorFaktura.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.UnosenjeOsnovaToolStripMenuItem, Me.GenerisiToolStripMenuItem})
        Me.mnuGeneratorFaktura.Name = "mnuGeneratorFaktura"
        Me.mnuGeneratorFaktura.Size = New System.Drawing.Size(111, 52)
        Me.mnuGeneratorFaktura.Text = "Generator faktura"
        '
        'UnosenjeOsnovaToolStripMenuItem
        '
        Me.UnosenjeOsnovaToolStripMenuItem.Name = "UnosenjeOsnovaToolStripMenuItem"
        Me.UnosenjeOsnovaToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.UnosenjeOsnovaToolStripMenuItem.Text = "Zahtevi "
        '
        'mnuPromObj
        '
        Me.mnuPromObj.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.mnuPromObj.Name = "mnuPromObj"
        Me.mnuPromObj.Size = New System.Drawing.Size(109, 52)
        Me.mnuPromObj.Text = "Promena objekta"
        '
        'INTERNETToolStripMenuItem
        '
        Me.INTERNETToolStripMenuItem.Image = CType(resources.GetObject("INTERNETToolStripMenuItem.Image"), System.Drawing.Image)
        Me.INTERNETToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.INTERNETToolStripMenuItem.Name = "INTERNETToolStripMenuItem"
        Me.INTERNETToolStripMenuItem.Size = New System.Drawing.Size(60, 52)
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OtvoriToolStripMenuItem, Me.KALENDARToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(134, 48)
        Me.ContextMenuStrip1.Text = "MNJFD"
        '
        'OtvoriToolStripMenuItem
        '
        Me.OtvoriToolStripMenuItem.Name = "OtvoriToolStripMenuItem"
        Me.OtvoriToolStripMenuItem.Size = New System.Drawing.Size(133, 22)
        Me.OtvoriToolStripMenuItem.Text = "ZATVORI"
        '
        'KALENDARToolStripMenuItem
        '
        Me.KALENDARToolStripMenuItem.Name = "KALENDARToolStripMenuItem"
        Me.KALENDARToolStripMenuItem.Size = New System.Drawing.Size(133, 22)
        Me.KALENDARToolStripMenuItem.Text = "KALENDAR"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton1, Me.ToolStripButton5, Me.ToolStripButton2, Me.ToolStripButton3, Me.ToolStripButton6, Me.ToolStripButton7, Me.ToolStripButton8})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 489)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.ToolStrip1.Size = New System.Drawing.Size(802, 40)
        Me.ToolStrip1.Stretch = True
        Me.ToolStrip1.TabIndex = 4
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton1.Image = My.Resources.Resources.Calculator
        Me.ToolStripButton1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(36, 37)
        Me.ToolStripButton1.Text = "ToolStripButton1"
        Me.ToolStripButton1.ToolTipText = "Kalkulacije na veliko" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'ToolStripButton5
        '
        Me.ToolStripButton5.Image = My.Resources.Resources.calculatort
        Me.ToolStripButton5.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton5.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton5.Name = "ToolStripButton5"
        Me.ToolStripButton5.Size = New System.Drawing.Size(36, 37)
        Me.ToolStripButton5.ToolTipText = "Kalkulacija na malo"
        '
        'ToolStripButton2
        '
        Me.ToolStripButton2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton2.Font = New System.Drawing.Font("Microsoft Sans Serif", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripButton2.ForeColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.ToolStripButton2.Image = My.Resources.Resources.icoFAKTURA
        Me.ToolStripButton2.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton2.Name = "ToolStripButton2"
        Me.ToolStripButton2.Size = New System.Drawing.Size(38, 37)
        Me.ToolStripButton2.Text = "F"
        Me.ToolStripButton2.ToolTipText = "Fakture za robu"
        '
        'ToolStripButton3
        '
        Me.ToolStripButton3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton3.Font = New System.Drawing.Font("Microsoft Sans Serif", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripButton3.ForeColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.ToolStripButton3.Image = My.Resources.Resources.icoIntRac1
        Me.ToolStripButton3.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton3.Name = "ToolStripButton3"
        Me.ToolStripButton3.Size = New System.Drawing.Size(50, 37)
        Me.ToolStripButton3.Text = "IR"
        Me.ToolStripButton3.ToolTipText = "Interni racun"
        '
        'ToolStripButton6
        '
        Me.ToolStripButton6.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton6.Font = New System.Drawing.Font("Microsoft Sans Serif", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripButton6.ForeColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.ToolStripButton6.Image = CType(resources.GetObject("ToolStripButton6.Image"), System.Drawing.Image)
        Me.ToolStripButton6.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton6.Name = "ToolStripButton6"
        Me.ToolStripButton6.Size = New System.Drawing.Size(36, 37)
        Me.ToolStripButton6.Text = "L"
        Me.ToolStripButton6.ToolTipText = "Lager"
        '
        'ToolStripButton7
        '
        Me.ToolStripButton7.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton7.Font = New System.Drawing.Font("Microsoft Sans Serif", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripButton7.ForeColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.ToolStripButton7.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton7.Name = "ToolStripButton7"
        Me.ToolStripButton7.Size = New System.Drawing.Size(39, 37)
        Me.ToolStripButton7.Text = "K"
        Me.ToolStripButton7.ToolTipText = "Kartica"
        '
        'ToolStripButton8
        '
        Me.ToolStripButton8.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ToolStripButton8.Font = New System.Drawing.Font("Microsoft Sans Serif", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripButton8.ForeColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.ToolStripButton8.Image = CType(resources.GetObject("ToolStripButton8.Image"), System.Drawing.Image)
        Me.ToolStripButton8.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton8.Name = "ToolStripButton8"
        Me.ToolStripButton8.Size = New System.Drawing.Size(39, 37)
        Me.ToolStripButton8.Text = "S"
        Me.ToolStripButton8.ToolTipText = "Satanje"
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.Color.Transparent
        Me.Frame1.BackgroundImage = CType(resources.GetObject("Frame1.BackgroundImage"), System.Drawing.Image)
        Me.Frame1.Controls.Add(Me.lb1)
        Me.Frame1.Controls.Add(Me.lb2)
        Me.Frame1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Frame1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Frame1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Frame1.Location = New System.Drawing.Point(52, 59)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1.Size = New System.Drawing.Size(416, 385)
        Me.Frame1.TabIndex = 2
        '
        'lb1
        '
        Me.lb1.BackColor = System.Drawing.Color.Transparent
        Me.lb1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lb1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lb1.Location = New System.Drawing.Point(7, 129)
        Me.lb1.Name = "lb1"
        Me.lb1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lb1.Size = New System.Drawing.Size(406, 49)
        Me.lb1.TabIndex = 1
        Me.lb1.Text = "         F I R M A       "
        Me.lb1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lb2
        '
        Me.lb2.BackColor = System.Drawing.Color.Transparent
        Me.lb2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lb2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lb2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lb2.Location = New System.Drawing.Point(7, 202)
        Me.lb2.Name = "lb2"
        Me.lb2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lb2.Size = New System.Drawing.Size(406, 41)
        Me.lb2.TabIndex = 4
        Me.lb2.Text = "        O B J E K A T    "
        Me.lb2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'DataGridView1
        '
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.DataGridView1.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.ColumnHeadersVisible = False
        Me.DataGridView1.Location = New System.Drawing.Point(513, 59)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.RowHeadersVisible = False
        Me.DataGridView1.Size = New System.Drawing.Size(289, 286)
        Me.DataGridView1.TabIndex = 5
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label1.Image = My.Resources.Resources.Calendar1
        Me.Label1.Location = New System.Drawing.Point(708, 446)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(40, 32)
        Me.Label1.TabIndex = 5
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label2.Image = CType(resources.GetObject("Label2.Image"), System.Drawing.Image)
        Me.Label2.Location = New System.Drawing.Point(708, 405)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(40, 32)
        Me.Label2.TabIndex = 6
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label3.Image = My.Resources.Resources.calculator2
        Me.Label3.Location = New System.Drawing.Point(708, 361)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(40, 32)
        Me.Label3.TabIndex = 7
        Me.ToolTip1.SetToolTip(Me.Label3, "Kalkulator")
        '
        'GenerisiToolStripMenuItem
        '
        Me.GenerisiToolStripMenuItem.Name = "GenerisiToolStripMenuItem"
        Me.GenerisiToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.GenerisiToolStripMenuItem.Text = "Generisi"
        '
        'frmRob
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(802, 529)
        Me.ContextMenuStrip = Me.ContextMenuStrip1
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.MainMenu1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Frame1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmRob"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "ROBNO"
        Me.MainMenu1.ResumeLayout(False)
        Me.MainMenu1.PerformLayout()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.Frame1.ResumeLayout(False)
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
