<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFin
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
        Me.mnuNalozi = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuGkNalog = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuGkNalogDatum = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuFANalog = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuFANalogDatum = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuBlagajna = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuKompenzacija = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuKnjizenje = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuGkKnjizenje = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuGkNalogBrisanje = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuGkKontiranje = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuGkSablon = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuGkRazUCeni = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuGkBlaLista = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuIzvestaji = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuGkPdv = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuFAKarticaDev = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuFAKarticaKonta = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuFASintetika = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuFAStanjeDev = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuFAIzvod = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuFaKontoDana = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuFAPocStanje = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuGkGrupa = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuGkVeze = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuGkVezeO = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuBilansi = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuBilansStanjaPunjenje = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuBilansStanjaSuma = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuBilansUspehaPunjenje = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuBilansUspehaSuma = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuBilansUspehaIspravka = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuBilansXML = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuNalozi, Me.mnuKnjizenje, Me.mnuIzvestaji, Me.mnuBilansi})
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.TabIndex = 0
        '
        'mnuNalozi
        '
        Me.mnuNalozi.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuGkNalog, Me.mnuGkNalogDatum, Me.mnuFANalog, Me.mnuFANalogDatum, Me.mnuBlagajna, Me.mnuKompenzacija})
        Me.mnuNalozi.Name = "mnuNalozi"
        Me.mnuNalozi.Text = "NALOZI"
        '
        'mnuGkNalog
        '
        Me.mnuGkNalog.Name = "mnuGkNalog"
        Me.mnuGkNalog.Text = "Nalozi glavne knjige"
        '
        'mnuGkNalogDatum
        '
        Me.mnuGkNalogDatum.Name = "mnuGkNalogDatum"
        Me.mnuGkNalogDatum.Text = "Nalozi glavne knjige po datumu"
        '
        'mnuFANalog
        '
        Me.mnuFANalog.Name = "mnuFANalog"
        Me.mnuFANalog.Text = "Nalozi analitike"
        '
        'mnuFANalogDatum
        '
        Me.mnuFANalogDatum.Name = "mnuFANalogDatum"
        Me.mnuFANalogDatum.Text = "Nalozi analitike po datumu"
        '
        'mnuBlagajna
        '
        Me.mnuBlagajna.Name = "mnuBlagajna"
        Me.mnuBlagajna.Text = "Blagajna"
        '
        'mnuKompenzacija
        '
        Me.mnuKompenzacija.Name = "mnuKompenzacija"
        Me.mnuKompenzacija.Text = "Kompenzacija"
        '
        'mnuKnjizenje
        '
        Me.mnuKnjizenje.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuGkKnjizenje, Me.mnuGkNalogBrisanje, Me.mnuGkKontiranje, Me.mnuGkSablon, Me.mnuGkRazUCeni, Me.mnuGkBlaLista})
        Me.mnuKnjizenje.Name = "mnuKnjizenje"
        Me.mnuKnjizenje.Text = "KNJIZENJE"
        '
        'mnuGkKnjizenje
        '
        Me.mnuGkKnjizenje.Name = "mnuGkKnjizenje"
        Me.mnuGkKnjizenje.Text = "Knjizenje naloga"
        '
        'mnuGkNalogBrisanje
        '
        Me.mnuGkNalogBrisanje.Name = "mnuGkNalogBrisanje"
        Me.mnuGkNalogBrisanje.Text = "Pregled i brisanje proknjizenih naloga"
        '
        'mnuGkKontiranje
        '
        Me.mnuGkKontiranje.Name = "mnuGkKontiranje"
        Me.mnuGkKontiranje.Text = "Kontiranje dokumenata"
        '
        'mnuGkSablon
        '
        Me.mnuGkSablon.Name = "mnuGkSablon"
        Me.mnuGkSablon.Text = "Sabloni kontiranja"
        '
        'mnuGkRazUCeni
        '
        Me.mnuGkRazUCeni.Name = "mnuGkRazUCeni"
        Me.mnuGkRazUCeni.Text = "Razlika u ceni"
        '
        'mnuGkBlaLista
        '
        Me.mnuGkBlaLista.Name = "mnuGkBlaLista"
        Me.mnuGkBlaLista.Text = "Lista dana blagajne"
        '
        'mnuIzvestaji
        '
        Me.mnuIzvestaji.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuGkPdv, Me.mnuFAKarticaDev, Me.mnuFAKarticaKonta, Me.mnuFASintetika, Me.mnuFAStanjeDev, Me.mnuFAIzvod, Me.mnuFaKontoDana, Me.mnuFAPocStanje, Me.mnuGkGrupa, Me.mnuGkVeze, Me.mnuGkVezeO})
        Me.mnuIzvestaji.Name = "mnuIzvestaji"
        Me.mnuIzvestaji.Text = "IZVESTAJI"
        '
        'mnuGkPdv
        '
        Me.mnuGkPdv.Name = "mnuGkPdv"
        Me.mnuGkPdv.Text = "Pregled PDV-a"
        '
        'mnuFAKarticaDev
        '
        Me.mnuFAKarticaDev.Name = "mnuFAKarticaDev"
        Me.mnuFAKarticaDev.Text = "Devizna kartica komitenta"
        '
        'mnuFAKarticaKonta
        '
        Me.mnuFAKarticaKonta.Name = "mnuFAKarticaKonta"
        Me.mnuFAKarticaKonta.Text = "Stanje komitenta po raznim kontima"
        '
        'mnuFASintetika
        '
        Me.mnuFASintetika.Name = "mnuFASintetika"
        Me.mnuFASintetika.Text = "Analitika prema sintetici"
        '
        'mnuFAStanjeDev
        '
        Me.mnuFAStanjeDev.Name = "mnuFAStanjeDev"
        Me.mnuFAStanjeDev.Text = "Devizno stanje analitike"
        '
        'mnuFAIzvod
        '
        Me.mnuFAIzvod.Name = "mnuFAIzvod"
        Me.mnuFAIzvod.Text = "Izvod otvorenih stavki (IOS)"
        '
        'mnuFaKontoDana
        '
        Me.mnuFaKontoDana.Name = "mnuFaKontoDana"
        Me.mnuFaKontoDana.Text = "Sporna potrazivanja"
        '
        'mnuFAPocStanje
        '
        Me.mnuFAPocStanje.Name = "mnuFAPocStanje"
        Me.mnuFAPocStanje.Text = "Pocetno stanje analitike"
        '
        'mnuGkGrupa
        '
        Me.mnuGkGrupa.Name = "mnuGkGrupa"
        Me.mnuGkGrupa.Text = "Grupe izvestaja"
        '
        'mnuGkVeze
        '
        Me.mnuGkVeze.Name = "mnuGkVeze"
        Me.mnuGkVeze.Text = "Veze grupa i konta"
        '
        'mnuGkVezeO
        '
        Me.mnuGkVezeO.Name = "mnuGkVezeO"
        Me.mnuGkVezeO.Text = "Obrada izvestaja"
        '
        'mnuBilansi
        '
        Me.mnuBilansi.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuBilansStanjaPunjenje, Me.mnuBilansStanjaSuma, Me.mnuBilansUspehaPunjenje, Me.mnuBilansUspehaSuma, Me.mnuBilansUspehaIspravka, Me.mnuBilansXML})
        Me.mnuBilansi.Name = "mnuBilansi"
        Me.mnuBilansi.Text = "BILANSI"
        '
        'mnuBilansStanjaPunjenje
        '
        Me.mnuBilansStanjaPunjenje.Name = "mnuBilansStanjaPunjenje"
        Me.mnuBilansStanjaPunjenje.Text = "Bilans stanja - punjenje"
        '
        'mnuBilansStanjaSuma
        '
        Me.mnuBilansStanjaSuma.Name = "mnuBilansStanjaSuma"
        Me.mnuBilansStanjaSuma.Text = "Bilans stanja - sumiranje"
        '
        'mnuBilansUspehaPunjenje
        '
        Me.mnuBilansUspehaPunjenje.Name = "mnuBilansUspehaPunjenje"
        Me.mnuBilansUspehaPunjenje.Text = "Bilans uspeha - punjenje"
        '
        'mnuBilansUspehaSuma
        '
        Me.mnuBilansUspehaSuma.Name = "mnuBilansUspehaSuma"
        Me.mnuBilansUspehaSuma.Text = "Bilans uspeha - sumiranje"
        '
        'mnuBilansUspehaIspravka
        '
        Me.mnuBilansUspehaIspravka.Name = "mnuBilansUspehaIspravka"
        Me.mnuBilansUspehaIspravka.Text = "Bilans uspeha - ispravka"
        '
        'mnuBilansXML
        '
        Me.mnuBilansXML.Name = "mnuBilansXML"
        Me.mnuBilansXML.Text = "Bilansi u XML za NBS"
        '
        'frmFin
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(640, 300)
        Me.Controls.Add(Me.MenuStrip1)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "frmFin"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "F i n a n s i j s k o"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents mnuNalozi As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuGkNalog As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuGkNalogDatum As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuFANalog As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuFANalogDatum As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuBlagajna As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuKompenzacija As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuKnjizenje As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuGkKnjizenje As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuGkNalogBrisanje As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuGkKontiranje As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuGkSablon As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuGkRazUCeni As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuGkBlaLista As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuIzvestaji As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuGkPdv As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuFAKarticaDev As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuFAKarticaKonta As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuFASintetika As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuFAStanjeDev As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuFAIzvod As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuFaKontoDana As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuFAPocStanje As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuGkGrupa As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuGkVeze As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuGkVezeO As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuBilansi As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuBilansStanjaPunjenje As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuBilansStanjaSuma As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuBilansUspehaPunjenje As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuBilansUspehaSuma As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuBilansUspehaIspravka As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuBilansXML As System.Windows.Forms.ToolStripMenuItem
End Class
