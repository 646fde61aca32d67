''' <summary>
''' The jobs that run the saved queries of src/Baza/upiti-queries-kepu.sql: KEPU processing
''' (RobKepu*), shrinkage (RobKalo*) and the credit lists (RobKretitSipisak, RobKreditSpisakProknjizen).
''' </summary>
Public Class UpitiKepuTests

    Private Shared Sub Pozovi(ByVal f As Form, ByVal metod As String)
        f.GetType().GetMethod(metod, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(f, New Object() {f, EventArgs.Empty})
    End Sub

    ''' <summary>Runs KEPU processing from its form; "da" in <paramref name="pdv"/> turns VAT on.</summary>
    Private Shared Sub ObradiKepu(Optional ByVal pdv As String = "")
        Dim f As frmRobKepuO = TestDb.Prikazi(New frmRobKepuO)
        If pdv <> "" Then f.T4.Text = pdv
        Pozovi(f, "cmdObradi_Click")
        f.Close()
    End Sub

    ''' <summary>
    ''' A shop's daily report (cash 100, card 50, 100 deposited) and two register invoices of the
    ''' wholesale object (domestic 200 + VAT 40, export 300) go into the KEPU book with VAT on.
    ''' </summary>
    <Fact>
    Public Sub ObradaKepuKnjiziPazarUplateIFaktureIzKnjigeIzlaznih()
        TestDb.Prijavi(1)
        TestDb.Upis("INSERT INTO RobPazarProd (Firma, Magacin, BrojDokumenta, RB, DatDokumenta, Konto, Vp, BrojFiskIsecka, Gotovina, Kartica, DatumUplat, IznosUplate, NazivTabele) VALUES (?, ?, 4, 1, ?, '1340', 60, '17', 100, 50, ?, 100, 'RobPazarProd')", vlngSIFRA_FIRME, vlngSIFRA_RAC, Today, Today)
        Dim kir = "INSERT INTO RobKirFak (Firma, Magacin, BrojDokumenta, RB, DatDokumenta, BrojDokDrugi, Konto, Vp, SifKomitenta, PrometOpstaStopa, PdvOpstaStopa, IznosZaUplatu, NazivTabele) VALUES (?, 100, ?, 1, ?, ?, '2040', ?, 3, ?, ?, ?, 'RobKirFak')"
        TestDb.Upis(kir, vlngSIFRA_FIRME, 1, Today, "81", 70, 200, 40, 240)
        TestDb.Upis(kir, vlngSIFRA_FIRME, 2, Today, "82", 71, 300, 0, 300)

        ObradiKepu("da")

        Dim t = TestDb.Redovi("SELECT Magacin, BrojDokumenta, Opis, BrojDokumentaI, Razduzenje, Uplata, Konto FROM RobKepuK WHERE Firma = ? ORDER BY Magacin, BrojDokumenta, Opis", vlngSIFRA_FIRME)
        Assert.Equal({"100 1  81 240 0 2040", "100 2 Izvoz 82 300 0 2040", "200 4 Gotovina 17 100 0 1340", "200 4 Kartica 17 50 0 1340", "200 4 Uplata na TR 17 0 100 1340"},
                     t.Rows.Cast(Of DataRow).Select(Function(r) String.Join(" ", r.ItemArray.Select(Function(v) v.ToString()))).ToArray())
    End Sub

    ''' <summary>The cash register's day goes into the KEPU book under that day's date, which the book filters by.</summary>
    <Fact>
    Public Sub ObradaKepuKnjiziKasuPodDatumomDana()
        TestDb.Prijavi(1)
        TestDb.Upis("INSERT INTO KasaRacun (Firma, Objekat, DatumRacuna, BrojRacuna, BrojStavke, BrojFiskalnogIsecka, Konto, Cena) VALUES (?, ?, ?, 5, 2003, 9, '1340', 100)", vlngSIFRA_FIRME, vlngSIFRA_RAC, Now)
        ObradiKepu()
        Assert.Equal(1, TestDb.Redovi("SELECT * FROM RobKepuK WHERE Firma = ? AND DatumKnjizenja = ? AND Razduzenje = 100", vlngSIFRA_FIRME, Today).Rows.Count)
    End Sub

    ''' <summary>Another firm's book rows from retail invoices and transfers keep their sign when this firm is processed.</summary>
    <Fact>
    Public Sub ObradaKepuNeMenjaKnjiguDrugeFirme()
        TestDb.Prijavi(1)
        For Each tabela In {"RobIRac", "RobMedj"}
            TestDb.Upis("INSERT INTO RobKepuK (Firma, Magacin, BrojDokumenta, Zaduzenje, NazivTabele) VALUES (?, 1, 1, 100, ?)", vlngSIFRA_FIRME + 1, tabela)
        Next
        ObradiKepu()
        Dim t = TestDb.Redovi("SELECT Zaduzenje FROM RobKepuK WHERE Firma = ?", vlngSIFRA_FIRME + 1)
        Assert.Equal({100.0, 100.0}, t.Rows.Cast(Of DataRow).Select(Function(r) CDbl(r(0))).ToArray())
    End Sub

    ''' <summary>
    ''' Shrinkage from wholesale costings: article A1 (rate 2 %) taken in twice within the dates
    ''' (10 for 500, 5 for 250) and once before them; the list holds 15 for 750 and shrinkage 15.
    ''' </summary>
    <Fact>
    Public Sub KaloIzKalkulacijaRacunaStopuArtiklaNaNabavnuVrednostUPeriodu()
        TestDb.Prijavi()
        TestDb.Upis("INSERT INTO MatArtikla (Firma, Sifra, Naziv, StopaKala) VALUES (?, 'A1', 'SECER', 2)", vlngSifarnik)
        Dim kal = "INSERT INTO RobKalV (Firma, Magacin, BrojDokumenta, RB, DatDokumenta, Sifarnik, SifArtikla, Kolicina, NabVrednost) VALUES (?, ?, ?, 1, ?, ?, 'A1', ?, ?)"
        TestDb.Upis(kal, vlngSIFRA_FIRME, vlngSIFRA_RAC, 1, New Date(TestDb.Godina, 2, 1), vlngSifarnik, 10, 500)
        TestDb.Upis(kal, vlngSIFRA_FIRME, vlngSIFRA_RAC, 2, New Date(TestDb.Godina, 3, 1), vlngSifarnik, 5, 250)
        TestDb.Upis(kal, vlngSIFRA_FIRME, vlngSIFRA_RAC, 3, New Date(TestDb.Godina, 1, 1), vlngSifarnik, 7, 350)

        Dim f As frmRobKalo = TestDb.Prikazi(New frmRobKalo)
        f.RadioButton1.Checked = True
        f.T1.Text = "15" : f.T2.Text = "1" : f.T3.Text = "2026" : f.T4.Text = "31" : f.T5.Text = "3" : f.T6.Text = "2026"
        Pozovi(f, "cmdRadi_Click")
        Dim ukupno = f.Label8.Text
        f.Close()

        Dim t = TestDb.Redovi("SELECT SifArtikla, Kolicina, Vrednost, StopaKala, VrednostKala, DatDokumentaOd FROM RobKaloPom WHERE Firma = ? AND Magacin = ?", vlngSIFRA_FIRME, vlngSIFRA_RAC)
        Assert.Equal(1, t.Rows.Count)
        Assert.Equal({15.0, 750.0, 2.0, 15.0}, {t.Rows(0)("Kolicina"), t.Rows(0)("Vrednost"), t.Rows(0)("StopaKala"), t.Rows(0)("VrednostKala")}.Select(Function(v) CDbl(v)).ToArray())
        Assert.Equal(New Date(TestDb.Godina, 1, 15), CDate(t.Rows(0)("DatDokumentaOd")))
        Assert.Equal(Format(15.0, "##,##0.00"), ukupno)
    End Sub

    ''' <summary>
    ''' Credit invoices 1 and 2 of employer 5 and 3 of employer 6 (two lines each) become lists 1
    ''' and 2, each invoice once with its total and the list date as due date; the invoices are then
    ''' marked listed, so the next run finds none of them.
    ''' </summary>
    <Fact>
    Public Sub SpisakKreditaPraviSpisakPoPoslodavcuIObelezavaFakture()
        Spiskovi()

        Dim t = TestDb.Redovi("SELECT BrSpisak, SifKomitenta, BrojDokumenta, ImePrez, Iznos, DatumValute FROM RobKredit WHERE Firma = ? ORDER BY RB", vlngSIFRA_FIRME)
        Assert.Equal({"1 5 1 PERA 110", "1 5 2 MIKA 210", "2 6 3 ZIKA 310"},
                     t.Rows.Cast(Of DataRow).Select(Function(r) String.Join(" ", r.ItemArray.Take(5).Select(Function(v) CStr(v)))).ToArray())
        Assert.Equal(Today, CDate(t.Rows(0)("DatumValute")))
        Assert.Equal(0, TestDb.Redovi("SELECT * FROM RobFakKredit WHERE Firma = ? AND Proknjizen = False", vlngSIFRA_FIRME).Rows.Count)
    End Sub

    ''' <summary>Lists 1 (employer 5, invoices 1 and 2) and 2 (employer 6, invoice 3) built through frmRobKrediti.</summary>
    Private Shared Sub Spiskovi()
        TestDb.Prijavi(1)
        Dim fak = "INSERT INTO RobFakKredit (Firma, Magacin, BrojDokumenta, RB, DatDokumenta, SifKomitenta, ImePrez, JMBG, SifArtikla, BrutoVrednost, NazivTabele) VALUES (?, ?, ?, ?, ?, ?, ?, '0101', 'A1', ?, 'RobFakKredit')"
        For Each d In {New Object() {1, 5, "PERA"}, New Object() {2, 5, "MIKA"}, New Object() {3, 6, "ZIKA"}}
            TestDb.Upis(fak, vlngSIFRA_FIRME, vlngSIFRA_RAC, d(0), 1, Today, d(1), d(2), 100 * d(0))
            TestDb.Upis(fak, vlngSIFRA_FIRME, vlngSIFRA_RAC, d(0), 2, Today, d(1), d(2), 10)
        Next

        Dim f As frmRobKrediti = TestDb.Prikazi(New frmRobKrediti)
        Assert.Equal({"1", "3"}, {f.T2.Text, f.T3.Text})
        For Each p In {"T3=3", "T4=1", "T5=" & Today.Day, "T6=" & Today.Month, "T7=" & Today.Year}
            TestDb.Taster(f, "T1_KeyDown", f.Controls.Find(p.Split("="c)(0), True)(0), p.Split("="c)(1))
        Next
        Pozovi(f, "cmdObradi_Click")
        f.Close()
    End Sub

    ''' <summary>
    ''' Printing list 2 selects the firm's list 2 alone; with the second choice, list 1 and all after it.
    ''' </summary>
    <Fact>
    Public Sub StampaSpiskaKreditaBiraSpisakIliSveOdNjega()
        Spiskovi()
        Dim f As frmRobKreditiStampa = TestDb.Prikazi(New frmRobKreditiStampa)
        f.RadioButton1.Checked = True : f.T1.Text = "2"
        f.cmdPrikazi.PerformClick()
        Dim r As CrystalDecisions.CrystalReports.Engine.ReportDocument = f.CrystalReportViewer1.ReportSource
        Assert.IsType(Of rptRobKreditiSpisak)(r)
        Assert.StartsWith("{RobKredit.Firma}=" & vlngSIFRA_FIRME, r.RecordSelectionFormula)
        Assert.EndsWith("{RobKredit.BrSpisak}=  2", r.RecordSelectionFormula)
        f.RadioButton2.Checked = True : f.T1.Text = "1"
        f.cmdPrikazi.PerformClick()
        r = f.CrystalReportViewer1.ReportSource
        Assert.EndsWith("{RobKredit.BrSpisak} >=1", r.RecordSelectionFormula)
        f.Close()
    End Sub

    ''' <summary>Deleting from list 2 on, once confirmed, removes list 2 and keeps list 1.</summary>
    <Fact>
    Public Sub BrisanjeSpiskovaKreditaBriseOdBrojaNaDalje()
        Spiskovi()
        Dim f As frmRobKreditBrisanje = TestDb.Prikazi(New frmRobKreditBrisanje)
        f.T1.Text = "2"
        TestDb.UzDa(Sub() f.cmdBrisi.PerformClick())
        f.Close()
        Dim t = TestDb.Redovi("SELECT DISTINCT BrSpisak FROM RobKredit WHERE Firma = ?", vlngSIFRA_FIRME)
        Assert.Equal({1.0}, t.Rows.Cast(Of DataRow).Select(Function(x) CDbl(x(0))).ToArray())
    End Sub

    ''' <summary>
    ''' The book of the object whose code is entered shows that firm's and object's rows of RobKepuK,
    ''' which processing filled from a shop's daily report.
    ''' </summary>
    <Fact>
    Public Sub StampaKnjigeKepuBiraObjekatFirme()
        TestDb.Prijavi(1)
        TestDb.Upis("INSERT INTO RobPazarProd (Firma, Magacin, BrojDokumenta, RB, DatDokumenta, Konto, Vp, BrojFiskIsecka, Gotovina, NazivTabele) VALUES (?, ?, 4, 1, ?, '1340', 60, '17', 100, 'RobPazarProd')", vlngSIFRA_FIRME, vlngSIFRA_RAC, Today)
        ObradiKepu()
        Assert.Equal(1, TestDb.Redovi("SELECT * FROM RobKepuK WHERE Firma = ? AND Magacin = ?", vlngSIFRA_FIRME, vlngSIFRA_RAC).Rows.Count)

        Dim f As frmRobKepuK = TestDb.Prikazi(New frmRobKepuK)
        TestDb.Taster(f, "T0_KeyDown", f.T0, CStr(vlngSIFRA_RAC))
        Assert.NotEqual("", f.txtIme.Text)
        f.cmdPrikazi.PerformClick()
        Dim r As CrystalDecisions.CrystalReports.Engine.ReportDocument = f.CrystalReportViewer1.ReportSource
        Assert.IsType(Of rptRobKepuK)(r)
        Assert.Equal("{RobKepuK.Firma}=" & vlngSIFRA_FIRME & " and {RobKepuK.Magacin}=" & vlngSIFRA_RAC & " ", r.RecordSelectionFormula)
        f.Close()
    End Sub
End Class
