''' <summary>
''' The document forms opened from the document list (other warehouse document, retail revaluation,
''' stock-take count, dispatch note, unrecorded invoice, analytic voucher, compensation) and the two
''' VAT books. Each enters two lines by keyboard, as a user does, then checks the table and the
''' stock that the document moves.
''' </summary>
Public Class DocumentFormsTests

    ''' <summary>The codes the lines name: change kind 1, document kind 1, partner 1, accounts, articles A1 and A2.</summary>
    Private Shared Sub Sifarnici(Optional ByVal tip As Integer = 0)
        TestDb.Prijavi(tip)
        ' KompenzacijaSeUnosiIOtvaraIzListe sets vIspravkaGrid True to reopen a document. It is
        ' cleared here before every test, so each form starts a new document whatever ran earlier.
        vIspravkaGrid = False
        ' Each code is inserted only when its row is missing, so every test can call this again on
        ' the same database without making duplicate rows.
        If TestDb.Redovi("SELECT * FROM MatVp WHERE Sifra = ?", 1).Rows.Count = 0 Then TestDb.Upis("INSERT INTO MatVp (Sifra, Naziv, KontoA) VALUES (?, ?, ?)", 1, "PROBNA PROMENA", "2040")
        If TestDb.Redovi("SELECT * FROM MatVd WHERE Sifra = ?", 1).Rows.Count = 0 Then TestDb.Upis("INSERT INTO MatVd (Sifra, Naziv, Indikator) VALUES (?, ?, ?)", 1, "PROBNI DOKUMENT", 0)
        TestDb.Komitent("KUPAC DOO")
        ' Konto is the account StaviNaLager stocks. The voucher test posts its debit to 2040 and
        ' its credit to 4350, and 2040 is also change kind 1's KontoA.
        For Each k In {Konto, "2040", "4350"}
            If TestDb.Redovi("SELECT * FROM MatKonto WHERE Sifra = ?", k).Rows.Count = 0 Then TestDb.Upis("INSERT INTO MatKonto (Sifra, Naziv, IndAnal, DinDev) VALUES (?, ?, ?, ?)", k, "KONTO " & k, 0, 0)
        Next
        TestDb.Artikli()
    End Sub

    Private Shared Sub StaviNaLager(ByVal artikal As String, ByVal kolicina As Double, ByVal cenaArt As Double)
        ' Opening stock goes straight into RobCene, with Ulaz as the quantity and Dug as its
        ' value, dated the first of January of TestDb.Godina. For example, StaviNaLager("A1", 10,
        ' 50) gives Ulaz 10, Dug 500 and prices of 50.
        TestDb.Upis("INSERT INTO RobCene (Firma, Magacin, Konto, SifArtikla, DatVeliko, CenaVeliko, MarzaVeliko, Ztv, Ulaz, Izlaz, Dug, Pot, NabCena, Bpos, Imar, Omar, MarzaIznos, Sifarnik, Korisnik) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)", _
             vlngSIFRA_FIRME, vlngSIFRA_RAC, Konto, artikal, New Date(TestDb.Godina, 1, 1), cenaArt, 0, 0, kolicina, 0, kolicina * cenaArt, 0, cenaArt, 0, 0, 0, 0, vlngSifarnik, "test")
    End Sub

    ''' <summary>Enters an other warehouse document: 10 of A1 at 5 and 4 of A2 at 2.5; returns its number.</summary>
    Private Shared Function UnesiMagOst(ByVal f As frmMagOst) As Integer
        TestDb.Unesi(f, "T1=" & vlngSIFRA_RAC)
        ' The form has filled T2 once T1 was entered. That text is typed back unchanged so the
        ' rows are saved under it, and Val turns it into the number the queries bind.
        Dim broj = f.T2.Text
        TestDb.Unesi(f, "T2=" & broj, "T3=ULAZ")
        TestDb.Unesi(f, TestDb.Danas("T4", "T5", "T6"))
        ' The line values agree with each other: 10 at 5 is 50 and, on the next line, 4 at 2.5 is
        ' 10. These are the amounts the asserts then find in MagCene.
        TestDb.Unesi(f, "T7=1", "T8=1", "T9=1", "T10=0", "T11=0", "T12=1320", "T13=A1", "T14=10", "T15=", "T16=5", "T17=50", "T18=", "T19=1", "T20=", "T21=")
        TestDb.Unesi(f, "T13=A2", "T14=4", "T15=", "T16=2.5", "T17=10", "T18=", "T19=1", "T20=", "T21=")
        Return Val(broj)
    End Function

    <Fact>
    Public Sub OstaliMagacinskiDokumentPuniMagCene()
        Sifarnici()
        Dim f As frmMagOst = TestDb.Prikazi(New frmMagOst)
        Dim broj = UnesiMagOst(f)
        f.Close()
        Assert.Equal(2, TestDb.Redovi("SELECT * FROM MagOst WHERE Firma = ? AND BrojDokumenta = ?", vlngSIFRA_FIRME, broj).Rows.Count)
        ' A1's 10 at 5 must appear in MagCene as Ulaz 10 and Dug 50.
        Assert.Equal(10.0, CDbl(TestDb.Lager("A1", "1320", "MagCene")("Ulaz")))
        Assert.Equal(50.0, CDbl(TestDb.Lager("A1", "1320", "MagCene")("Dug")))
        Assert.Equal(4.0, CDbl(TestDb.Lager("A2", "1320", "MagCene")("Ulaz")))
        ' This document moves MagCene only, so A1 must get no RobCene row.
        Assert.Equal(0, TestDb.Redovi("SELECT * FROM RobCene WHERE SifArtikla = ?", "A1").Rows.Count)
    End Sub

    <Fact>
    Public Sub BrisanjeStavkeVracaMagacinskoStanje()
        Sifarnici()
        Dim f As frmMagOst = TestDb.Prikazi(New frmMagOst)
        Dim broj = UnesiMagOst(f)
        ' F6 in the empty field brings back the last line entered, A2, as the next assert checks.
        TestDb.Taster(f, "T1_KeyDown", f.T13, "", Keys.F6)
        Assert.Equal("A2", f.T13.Text)
        ' F11 on that line removes it. One row stays, A2's Ulaz falls back from 4 to 0, and A1
        ' keeps its 10.
        TestDb.Taster(f, "T1_KeyDown", f.T13, "A2", Keys.F11)
        f.Close()
        Assert.Equal(1, TestDb.Redovi("SELECT * FROM MagOst WHERE Firma = ? AND BrojDokumenta = ?", vlngSIFRA_FIRME, broj).Rows.Count)
        Assert.Equal(0.0, CDbl(TestDb.Lager("A2", "1320", "MagCene")("Ulaz")))
        Assert.Equal(10.0, CDbl(TestDb.Lager("A1", "1320", "MagCene")("Ulaz")))
    End Sub

    <Fact>
    Public Sub NivelacijaUMaloprodajiMenjaCenuIVrednostLagera()
        Sifarnici(1)
        StaviNaLager("A1", 10, 50)
        StaviNaLager("A2", 5, 20)
        Dim f As frmRobNiveM = TestDb.Prikazi(New frmRobNiveM)
        TestDb.Unesi(f, "T1=" & vlngSIFRA_RAC)
        Dim broj = f.T2.Text
        TestDb.Unesi(f, "T2=" & broj, "T3=NIV")
        TestDb.Unesi(f, TestDb.Danas("T4", "T5", "T6"))
        ' A1 holds 10 at 50 (value 500) and is revalued to 60. A2 holds 5 at 20 (value 100) and is
        ' revalued to 18.
        TestDb.Unesi(f, "T7=1", "T8=1", "T9=1", "T10=" & Konto, "T11=A1", "T12=10", "T13=50", "T14=60")
        TestDb.Unesi(f, "T11=A2", "T12=5", "T13=20", "T14=18")
        f.Close()
        Assert.Equal(2, TestDb.Redovi("SELECT * FROM RobNiveM WHERE Firma = ? AND BrojDokumenta = ?", vlngSIFRA_FIRME, Val(broj)).Rows.Count)
        Dim a1 = TestDb.Lager("A1", Konto)
        ' Revaluation changes price and value but not quantity: 10 × 60 = 600 for A1, and Ulaz
        ' minus Izlaz is still 10.
        Assert.Equal(60.0, CDbl(a1("CenaVeliko")))
        Assert.Equal(600.0, CDbl(a1("Dug")) - CDbl(a1("Pot")))
        Assert.Equal(10.0, CDbl(a1("Ulaz")) - CDbl(a1("Izlaz")))
        Dim a2 = TestDb.Lager("A2", Konto)
        ' A2's value falls from 100 to 5 × 18 = 90.
        Assert.Equal(90.0, CDbl(a2("Dug")) - CDbl(a2("Pot")))
    End Sub

    <Fact>
    Public Sub PopisBeleziKolicineBezPromeneLagera()
        Sifarnici()
        StaviNaLager("A1", 10, 50)
        Dim f As frmRobPopis = TestDb.Prikazi(New frmRobPopis)
        TestDb.Unesi(f, "T1=" & vlngSIFRA_RAC)
        Dim broj = f.T2.Text
        TestDb.Unesi(f, "T2=" & broj, "T3=POPIS")
        TestDb.Unesi(f, TestDb.Danas("T4", "T5", "T6"))
        ' 8 of A1 are counted against 10 in stock, and A2 is counted though nothing of it was
        ' stocked.
        TestDb.Unesi(f, "T7=1", "T8=1", "T9=1", "T10=0", "T11=0", "T12=1320", "T13=A1", "T14=8", "T15=", "T16=50", "T17=400", "T18=")
        TestDb.Unesi(f, "T13=A2", "T14=3", "T15=", "T16=20", "T17=60", "T18=")
        f.Close()
        Dim t = TestDb.Redovi("SELECT * FROM RobPopis WHERE Firma = ? AND BrojDokumenta = ? ORDER BY RB", vlngSIFRA_FIRME, Val(broj))
        Assert.Equal(2, t.Rows.Count)
        Assert.Equal(8.0, CDbl(t.Rows(0)("Ulaz")))
        ' The count is stored in RobPopis only. A1's stock stays 10 rather than 8, and A2 gets no
        ' RobCene row.
        Assert.Equal(10.0, CDbl(TestDb.Lager("A1")("Ulaz")))
        Assert.Equal(0, TestDb.Redovi("SELECT * FROM RobCene WHERE SifArtikla = ?", "A2").Rows.Count)
    End Sub

    <Fact>
    Public Sub OtpremnicaRobeSkidaSaLagera()
        Sifarnici()
        StaviNaLager("A1", 10, 50)
        StaviNaLager("A2", 5, 20)
        Dim f As frmRobOtp = TestDb.Prikazi(New frmRobOtp)
        TestDb.Unesi(f, "T1=" & vlngSIFRA_RAC)
        Dim broj = f.T2.Text
        TestDb.Unesi(f, "T2=" & broj, "T3=OTP")
        TestDb.Unesi(f, TestDb.Danas("T4", "T5", "T6"))
        TestDb.Unesi(f, "T7=1", "T8=1", "T9=1", "T10=1", "T11=", "T12=" & Today.Day, "T13=" & Today.Month, "T14=" & (Today.Year - 2000), _
              "T15=1", "T16=", "T17=", "T18=0", "T19=", "T20=1320", "T21=A1", "T22=3", "T23=50", "T24=150", "T25=0")
        TestDb.Unesi(f, "T21=A2", "T22=2", "T23=20", "T24=40", "T25=0")
        f.Close()
        Assert.Equal(2, TestDb.Redovi("SELECT * FROM RobOtp WHERE Firma = ? AND BrojDokumenta = ?", vlngSIFRA_FIRME, Val(broj)).Rows.Count)
        ' The dispatch note takes 3 of A1 and 2 of A2 out of the RobCene stock set up above.
        Assert.Equal(3.0, CDbl(TestDb.Lager("A1")("Izlaz")))
        Assert.Equal(2.0, CDbl(TestDb.Lager("A2")("Izlaz")))
        ' It must leave MagCene untouched.
        Assert.Equal(0, TestDb.Redovi("SELECT * FROM MagCene WHERE SifArtikla = ?", "A1").Rows.Count)
    End Sub

    <Fact>
    Public Sub FakturaNeKupcuSkidaRobuSaLagera()
        Sifarnici()
        StaviNaLager("A1", 10, 50)
        StaviNaLager("A2", 5, 20)
        Dim f As frmRobFakNeKupac = TestDb.Prikazi(New frmRobFakNeKupac)
        TestDb.Unesi(f, "T1=" & vlngSIFRA_RAC)
        Dim broj = f.T2.Text
        TestDb.Unesi(f, "T2=" & broj, "T3=FAK")
        TestDb.Unesi(f, TestDb.Danas("T4", "T5", "T6"))
        TestDb.Unesi(f, "T7=1", "T8=1", "T9=1", "T10=1", "T11=", "T12=" & Today.Day, "T13=" & Today.Month, "T14=" & (Today.Year - 2000), _
              "T15=1", "T16=", "T17=", "T18=", "T19=", "T20=1320", "T21=A1", "T22=3", "T23=50", "T24=", "T25=", "T26=")
        TestDb.Unesi(f, "T21=A2", "T22=2", "T23=20", "T24=", "T25=", "T26=")
        f.Close()
        Assert.Equal(2, TestDb.Redovi("SELECT * FROM RobFakNeKupac WHERE Firma = ? AND BrojDokumenta = ?", vlngSIFRA_FIRME, Val(broj)).Rows.Count)
        ' The unrecorded invoice takes out the same 3 of A1 and 2 of A2, though its amount fields
        ' are left empty.
        Assert.Equal(3.0, CDbl(TestDb.Lager("A1")("Izlaz")))
        Assert.Equal(2.0, CDbl(TestDb.Lager("A2")("Izlaz")))
    End Sub

    <Fact>
    Public Sub NalogAnalitikeSeCuvaPoVrstiINalogu()
        Sifarnici()
        Dim f As frmFANalog = TestDb.Prikazi(New frmFANalog)
        ' Voucher kind 1 with number 7 is the pair the query below selects on.
        TestDb.Unesi(f, "T1=1", "T2=7", "T3=" & Today.Day, "T4=" & Today.Month, "T5=" & (Today.Year - 2000))
        ' The date is built once and entered on both lines.
        Dim datum = TestDb.Danas("T12", "T13", "T14")
        TestDb.Unesi(f, "T6=2040", "T7=", "T8=FAKTURA", "T9=1000", "T10=", "T11=1")
        TestDb.Unesi(f, datum)
        TestDb.Unesi(f, "T15=F-1", "T16=", "T17=", "T18=", "T19=")
        TestDb.Unesi(f, "T6=4350", "T7=", "T8=KOMPENZACIJA", "T9=", "T10=1000", "T11=1")
        TestDb.Unesi(f, datum)
        TestDb.Unesi(f, "T15=K-1", "T16=", "T17=", "T18=", "T19=")
        f.Close()
        Dim t = TestDb.Redovi("SELECT * FROM GkAnalitika WHERE Firma = ? AND Vd = ? AND Nalog = ? ORDER BY RB", vlngSIFRA_FIRME, 1, 7)
        Assert.Equal(2, t.Rows.Count)
        ' Trim makes the compare independent of trailing spaces in the stored text.
        Assert.Equal("2040", CStr(t.Rows(0)("Konto")).Trim)
        Assert.Equal(1000.0, CDbl(t.Rows(0)("Dug")))
        Assert.Equal(1000.0, CDbl(t.Rows(1)("Pot")))
        ' The second line gets RB 2 and keeps partner code 1 and document mark K-1.
        Assert.Equal(2, CInt(t.Rows(1)("RB")))
        Assert.Equal(1, CInt(t.Rows(1)("SifAnal")))
        Assert.Equal("K-1", CStr(t.Rows(1)("BrDok")).Trim)
    End Sub

    <Fact>
    Public Sub KompenzacijaSeUnosiIOtvaraIzListe()
        Sifarnici()
        Dim f As frmKompenzacija = TestDb.Prikazi(New frmKompenzacija)
        ' The form proposes a number in T1 on opening. It is kept and typed back, as with the
        ' other documents' numbers.
        Dim broj = f.T1.Text
        TestDb.Unesi(f, "T1=" & broj, "T2=1", "T3=" & Today.Day, "T4=" & Today.Month, "T5=" & (Today.Year - 2000))
        ' The first invoice puts 1500 in one amount column and the second puts 900 in the other,
        ' leaving a difference of 600.
        TestDb.Unesi(f, "T6=F-11", "T7=NASA FAKTURA", "T8=1500", "T9=")
        TestDb.Unesi(f, "T6=F-12", "T7=NJIHOVA FAKTURA", "T8=", "T9=900")
        f.Close()
        Dim t = TestDb.Redovi("SELECT * FROM Kompenzacija WHERE Firma = ? AND BrojKomitenta = ? ORDER BY RB", vlngSIFRA_FIRME, Val(broj))
        Assert.Equal(2, t.Rows.Count)
        Assert.Equal(1, CInt(t.Rows(1)("SifraKomitenta")))
        Assert.Equal(900.0, CDbl(t.Rows(1)("Pot")))
        ' The list opens it again with its number.
        vBrojDokumenta = Val(broj) : vIspravkaGrid = True
        Dim g As frmKompenzacija = TestDb.Prikazi(New frmKompenzacija)
        Assert.Equal("1", g.T2.Text)
        ' 1500 − 900 = 600. Commas are removed so a group separator in the shown amount does not
        ' change the compare.
        Assert.Equal("600.00", g.lblRazlika.Text.Replace(",", ""))
        g.Close()
    End Sub

    <Fact>
    Public Sub KnjigaIzlaznihRacunaUzimaPodatkeKupca()
        Sifarnici()
        Dim f As frmRobPDVi = TestDb.Prikazi(New frmRobPDVi)
        ' Range(10, 12) gives T10 to T21, each set to its own number, so a stored amount shows
        ' which field it came from. The PDVos of 12 checked below comes from T12.
        Dim iznosi = Enumerable.Range(10, 12).Select(Function(i) "T" & i & "=" & i).ToArray()
        For Each racun In {"R-1", "R-2"}
            TestDb.Unesi(f, "T1=" & racun, "T2=" & Today.Day, "T3=" & Today.Month, "T4=" & (Today.Year - 2000), "T5=" & Today.Day, "T6=" & Today.Month, "T7=" & (Today.Year - 2000), "T8=1", "T9=1")
            TestDb.Unesi(f, iznosi)
            TestDb.Unesi(f, "T22=")
        Next
        f.Close()
        Dim t = TestDb.Redovi("SELECT * FROM RobPDVi WHERE Firma = ? ORDER BY RB", vlngSIFRA_FIRME)
        Assert.Equal(2, t.Rows.Count)
        ' The second invoice gets RB 2.
        Assert.Equal("R-2", t.Rows(1)("BrRacuna"))
        Assert.Equal(2, CInt(t.Rows(1)("RB")))
        ' Naziv and PIB are never typed. They come from partner 1, which Sifarnici sets up through
        ' TestDb.Komitent.
        Assert.Equal("KUPAC DOO", t.Rows(0)("Naziv"))
        Assert.Equal("100200300", t.Rows(0)("PIB"))
        Assert.Equal(12.0, CDbl(t.Rows(0)("PDVos")))
    End Sub

    <Fact>
    Public Sub KnjigaUlaznihRacunaSeIspravljaPoRednomBroju()
        Sifarnici()
        Dim f As frmRobPDVu = TestDb.Prikazi(New frmRobPDVu)
        ' Range(10, 13) reaches T22, whose value 22 the assert below finds in PDVNe.
        Dim iznosi = Enumerable.Range(10, 13).Select(Function(i) "T" & i & "=" & i).ToArray()
        For Each racun In {"U-1", "U-2"}
            TestDb.Unesi(f, "T1=" & racun, "T2=" & Today.Day, "T3=" & Today.Month, "T4=" & (Today.Year - 2000), "T5=" & Today.Day, "T6=" & Today.Month, "T7=" & (Today.Year - 2000), "T8=1", "T9=2")
            TestDb.Unesi(f, iznosi)
        Next
        ' Ispravka followed by RB 1 loads the first invoice back into the form, as the assert on
        ' T1 checks.
        f.cmdIspravka.PerformClick()
        TestDb.Taster(f, "TXTRB_KeyDown", f.txtRB, "1")
        Assert.Equal("U-1", f.T1.Text)
        TestDb.Unesi(f, "T1=U-1A", "T2=" & Today.Day, "T3=" & Today.Month, "T4=" & (Today.Year - 2000), "T5=" & Today.Day, "T6=" & Today.Month, "T7=" & (Today.Year - 2000), "T8=1", "T9=2")
        TestDb.Unesi(f, iznosi)
        f.Close()
        Dim t = TestDb.Redovi("SELECT * FROM RobPDVu WHERE Firma = ? ORDER BY RB", vlngSIFRA_FIRME)
        ' There are still two rows, so the correction replaced row 1 under its RB rather than
        ' adding a third.
        Assert.Equal(2, t.Rows.Count)
        Assert.Equal("U-1A", t.Rows(0)("BrRacuna"))
        Assert.Equal(22.0, CDbl(t.Rows(0)("PDVNe")))
    End Sub
End Class
