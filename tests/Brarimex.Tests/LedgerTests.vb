''' <summary>
''' The general ledger (FINANSIJSKO: vouchers, posting, cards, balances, statements) and the finance
''' analytics reached from FINANSIJSKO and IZVESTAJI, on a fresh database.
''' </summary>
Public Class LedgerTests
    ''' <summary>One voucher line of GkNalog (or a table of the same columns), dated in the login year.</summary>
    Private Shared Sub Stavka(ByVal tabela As String, ByVal vd As Integer, ByVal nalog As Integer, ByVal rb As Integer, ByVal konto As String, ByVal dug As Double, ByVal pot As Double, Optional ByVal sifAnal As Integer = 0, Optional ByVal mesec As Integer = 1)
        ' The voucher date and the document date fall on the 5th of the given month, and the due
        ' date on the 20th. BrDok is "D-" plus the voucher number, which Analitika relies on to
        ' match a payment to an invoice.
        TestDb.Upis("INSERT INTO " & tabela & " (Firma, Vd, Nalog, RB, Konto, Pkonto, Opis, DatumNal, Dug, Pot, SifAnal, DatumDok, BrDok, DatumVal, Korisnik) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)", _
                    vlngSIFRA_FIRME, vd, nalog, rb, konto, "", "STAVKA " & rb, New Date(TestDb.Godina, mesec, 5), dug, pot, sifAnal, New Date(TestDb.Godina, mesec, 5), "D-" & nalog, New Date(TestDb.Godina, mesec, 20), "test")
    End Sub

    ''' <summary>Voucher 1/7: 150 on 5130 against 4350 (partner 5).</summary>
    Private Shared Sub UravnotezenNalog(Optional ByVal tabela As String = "GkNalog")
        Stavka(tabela, 1, 7, 1, "5130", 150, 0)
        Stavka(tabela, 1, 7, 2, "4350", 0, 150, 5)
    End Sub

    Private Shared Function Broj(ByVal sql As String, ByVal ParamArray vrednosti() As Object) As Double
        Dim t = TestDb.Redovi(sql, vrednosti)
        ' A SUM over no rows comes back as DBNull, so it is read as 0. COUNT(*) always returns a
        ' number.
        Return If(IsDBNull(t.Rows(0)(0)), 0, CDbl(t.Rows(0)(0)))
    End Function

    Private Shared Function Izvestaj(ByVal v As CrystalDecisions.Windows.Forms.CrystalReportViewer) As CrystalDecisions.CrystalReports.Engine.ReportDocument
        Return v.ReportSource
    End Function

    ' ---- posting, un-posting ----

    <Fact>
    Public Sub KnjizenjeOdbijaNeuravnotezenNalog()
        TestDb.Prijavi()
        UravnotezenNalog()
        ' Voucher 8 is off by 10 (100 debit against 90 credit). The form lists voucher 7 and
        ' voucher 8 in separate grids, one row each, and keeps posting disabled while any voucher
        ' is unbalanced.
        Stavka("GkNalog", 1, 8, 1, "9000", 100, 0)
        Stavka("GkNalog", 1, 8, 2, "2040", 0, 90)
        Dim f = TestDb.Prikazi(New frmGkKnjizenje)
        Assert.Equal(1, CType(f.DataGridView1.DataSource, DataTable).Rows.Count)
        Assert.Equal(1, CType(f.DataGridView2.DataSource, DataTable).Rows.Count)
        Assert.False(f.cmdKnjizenje.Enabled)
        f.Close()
    End Sub

    <Fact>
    Public Sub KnjizenjePrenosiNalogeUKarticuAVracanjeNazad()
        TestDb.Prijavi()
        UravnotezenNalog()
        Dim f = TestDb.Prikazi(New frmGkKnjizenje)
        Assert.True(f.cmdKnjizenje.Enabled)
        f.cmdKnjizenje.PerformClick()
        f.Close()
        ' Posting moves the rows: GkNalog is empty afterwards and GKKartica holds voucher 1/7 with
        ' its 150 credit.
        Assert.Equal(0.0, Broj("SELECT COUNT(*) FROM GkNalog"))
        Assert.Equal(150.0, Broj("SELECT SUM(Pot) FROM GKKartica WHERE Firma = 1 AND Vd = 1 AND Nalog = 7"))
        ' Un-posting: the posted voucher goes back to GkNalog, numbered again from 1.
        Dim b = TestDb.Prikazi(New frmGkNalogBrisanje)
        b.T1.Text = "1" : b.T2.Text = "7"
        b.cmdPrikazi.PerformClick()
        Assert.Contains("{GkKartica.Nalog}=7", reportG.RecordSelectionFormula)
        ' cmdVrati returns the posted voucher. DoEvents runs the pending messages of the form
        ' before it is closed and the tables are checked.
        b.cmdVrati.PerformClick()
        Application.DoEvents()
        b.Close()
        Assert.Equal(0.0, Broj("SELECT COUNT(*) FROM GKKartica"))
        Dim t = TestDb.Redovi("SELECT RB, Konto FROM GkNalog WHERE Nalog = 7 ORDER BY RB")
        Assert.Equal({"5130", "4350"}, t.Rows.Cast(Of DataRow).Select(Function(r) CStr(r("Konto"))).ToArray())
        ' The lines come back in their original order, 5130 then 4350, renumbered from 1.
        Assert.Equal(1, CInt(t.Rows(0)("RB")))
    End Sub

    <Fact>
    Public Sub BrisanjeProknjizenogNaloga()
        TestDb.Prijavi()
        UravnotezenNalog("GKKartica")
        Stavka("GKKartica", 1, 9, 1, "5130", 10, 0)
        Dim b = TestDb.Prikazi(New frmGkNalogBrisanje)
        b.T1.Text = "1" : b.T2.Text = "7"
        ' cmdBrisi removes both rows of voucher 1/7 from GKKartica. The one row of voucher 1/9
        ' remains, hence a count of 1.
        b.cmdBrisi.PerformClick()
        b.Close()
        Assert.Equal(1.0, Broj("SELECT COUNT(*) FROM GKKartica"))
    End Sub

    ' ---- cards, balances, journal ----

    Private Shared Function Kartica(ByVal tip As Integer) As frmGkKarticaSif
        ' TipK is a shared setting that the card form reads when it opens, so it must be set
        ' before Prikazi. Type 1 is the card; the Stanje test runs types 2 to 4.
        TipK = tip
        Dim f = TestDb.Prikazi(New frmGkKarticaSif)
        ' Confirming T8 with the text already in it is what enables cmdPrikazi; the assert on the
        ' next line depends on it.
        TestDb.Taster(f, "T1_KeyDown", f.T8, f.T8.Text)
        Assert.True(f.cmdPrikazi.Enabled)
        f.cmdPrikazi.PerformClick()
        Return f
    End Function

    <Fact>
    Public Sub KarticaGlavneKnjigeZaOpsegKontaIGodinu()
        TestDb.Prijavi()
        UravnotezenNalog("GKKartica")
        Dim f = Kartica(1)
        Assert.IsType(Of rptGkKartica)(reportG)
        ' The default range starts from account '0', and the upper date bound is the end of the
        ' login year.
        Assert.Contains("{GKKartica.Konto}>='0'", reportG.RecordSelectionFormula)
        Assert.Contains("{GKKartica.DatumNal}<= #12/31/26#", reportG.RecordSelectionFormula)
        f.Close()
    End Sub

    <Fact>
    Public Sub StanjeZakljucniListIPdvIzProknjizenihStavki()
        TestDb.Prijavi()
        UravnotezenNalog("GKKartica")
        Stavka("GKKartica", 1, 9, 1, "2700", 30, 0)
        Stavka("GKKartica", 1, 9, 2, "4350", 0, 30)
        For Each tip In {2, 3, 4}
            Kartica(tip).Close()
        Next
        Dim t = TestDb.Redovi("SELECT Konto3, SUM(Dug) AS D, SUM(Pot) AS P FROM GkStanje GROUP BY Konto3 ORDER BY Konto3")
        ' GkStanje groups by the first three characters of the account: 2700 → 270, 4350 → 435,
        ' 5130 → 513. The credit on 435 is 150 + 30 = 180.
        Assert.Equal({"270", "435", "513"}, t.Rows.Cast(Of DataRow).Select(Function(r) CStr(r("Konto3"))).ToArray())
        Assert.Equal(180.0, CDbl(t.Rows(1)("P")))
        ' reportG holds the report of the last run, type 4, which is the VAT report filtered to
        ' accounts starting with 27.
        Assert.IsType(Of rptGkPdv)(reportG)
        Assert.Contains("MID({GKStanje.Konto},1,2)='27'", reportG.RecordSelectionFormula)
    End Sub

    <Fact>
    Public Sub StanjeBezProknjizenihStavkiJavljaDaNemaPodataka()
        TestDb.Prijavi()
        ' With no rows in GKKartica, the balance run only shows an Obavestenje message.
        Kartica(2).Close()
        Assert.Contains("Obavestenje", TestDb.Poruke)
    End Sub

    <Fact>
    Public Sub DnevnikGlavneKnjigeZaFirmu()
        TestDb.Prijavi()
        Dim f = TestDb.Prikazi(New frmGkStampaDnevnika)
        f.cmdPrikazi.PerformClick()
        Assert.IsType(Of rptGkNalogDnev)(reportG)
        ' The journal is selected by firm alone, with no account or date bounds.
        Assert.Equal("{GkKartica.Firma}=1", reportG.RecordSelectionFormula)
        f.Close()
    End Sub

    ' ---- voucher print ----

    <Fact>
    Public Sub StampaNalogaIZbirnogNaloga()
        TestDb.Prijavi()
        UravnotezenNalog()
        ' TipK 2 and vTabelaP tell the voucher form which table to print from. Both are shared, so
        ' they are set before the form opens.
        TipK = 2 : vTabelaP = "GkNalog"
        Dim f = TestDb.Prikazi(New frmGkNalog)
        TestDb.Unesi(f, "T1=1", "T2=7")
        For Each dugme In {"cmdStampa_Click", "cmdZbirni_Click"}
            ' Both buttons open frmRobStampaDok modally with T1 prefilled from the voucher number.
            ' Modalno runs the given checks on that dialog and presses Prikazi.
            TestDb.Modalno(Of frmRobStampaDok)(Sub() TestDb.Pozovi(f, dugme), Sub(s)
                                                                                  Assert.Equal("7", s.T1.Text)
                                                                                  s.cmdPrikazi.PerformClick()
                                                                              End Sub)
            Assert.Contains("{Nalog.Vd}=1 and {Nalog.Nalog}>=7", reportG.RecordSelectionFormula)
        Next
        ' After the loop reportG holds the summary layout from cmdZbirni_Click.
        Assert.IsType(Of rptGkNalog33)(reportG)
        f.Close()
    End Sub
    ' ---- cash desk ----

    ''' <summary>Cash desk 1 (account 2430 against 2040, Vd 5); enters a voucher of kind 1 or 2 dated 2 January.</summary>
    Private Shared Function Blagajna(ByVal vrsta As Integer, ByVal iznos As Double, Optional ByVal f As frmGkNalogBlagajna = Nothing) As frmGkNalogBlagajna
        If f Is Nothing Then
            ' The first call registers cash desk 1, with account 2430 against 2040 and Vd 5, and
            ' opens the form. Later calls reuse the form and start a new document with cmdNov.
            TestDb.Upis("INSERT INTO MatBlagajna (Firma, Sifra, Naziv, Konto, PKonto, Vd, Nalog) VALUES (1, 1, 'GLAVNA', '2430', '2040', 5, 0)")
            vSifBlag = 1 : vIspravkaGrid = False
            f = TestDb.Prikazi(New frmGkNalogBlagajna)
        Else
            f.cmdNov.PerformClick()
        End If
        ' T4 takes the two-digit year, Godina − 2000, and T5 takes the kind (1 in, 2 out).
        TestDb.Unesi(f, "T1=1", "T2=2", "T3=1", "T4=" & (TestDb.Godina - 2000), "T5=" & vrsta)
        TestDb.Taster(f, "T1_KeyDown", f.T6, f.T6.Text)
        For Each p In {"T7=UPLATA", "T8=" & iznos, "T9=2040", "T10=5"}
            Dim polje As TextBox = TestDb.Polje(f, p.Split("="c)(0))
            ' T7 is always keyed in. The loop stops at the first later field the form has
            ' disabled, so a rejected amount leaves the rest of the line untouched.
            If p <> "T7=UPLATA" AndAlso Not polje.Enabled Then Exit For
            TestDb.Taster(f, "T1_KeyDown", polje, p.Split("="c)(1))
        Next
        Return f
    End Function

    <Fact>
    Public Sub BlagajnaNaplataIsplataBezMinusa()
        TestDb.Prijavi()
        Dim f = Blagajna(1, 500)
        Blagajna(2, 700, f)
        ' The payout of 700 exceeds the 500 in the cash desk. It is refused with an Obavestenje
        ' and nothing is written, while the 200 payout that follows is saved.
        Assert.Contains("Obavestenje", TestDb.Poruke)
        Blagajna(2, 200, f)
        f.Close()
        Dim t = TestDb.Redovi("SELECT NaplataIsplata, BrojDokumenta, Konto, Vd, Nalog, Dug, Pot FROM GkBlagajna ORDER BY NaplataIsplata")
        Assert.Equal(2, t.Rows.Count)
        Assert.Equal(500.0, CDbl(t.Rows(0)("Dug")))
        Assert.Equal(200.0, CDbl(t.Rows(1)("Pot")))
        ' Konto is trimmed because the stored account may carry padding.
        Assert.Equal("2430", Trim(t.Rows(0)("Konto")))
        Assert.Equal(5, CInt(t.Rows(1)("Vd")))
    End Sub

    <Fact>
    Public Sub BlagajnaNeUpisujeNultiIznos()
        TestDb.Prijavi()
        Dim f = Blagajna(1, 500)
        ' A zero amount is not saved, so only the 500 deposit remains.
        Blagajna(1, 0, f)
        f.Close()
        Assert.Equal(1.0, Broj("SELECT COUNT(*) FROM GkBlagajna"))
    End Sub

    <Fact>
    Public Sub NalogIDnevnikBlagajneIBrisanjeDana()
        TestDb.Prijavi()
        Dim f = Blagajna(1, 500)
        TestDb.Modalno(Of frmGkBlaNalog)(Sub() f.cmdStampa.PerformClick(), Sub(s) s.cmdPrikazi.PerformClick())
        Assert.Contains("{GkBlagajna.NaplataIsplata}= 1 and {GkBlagajna.BrojDokumenta}= 1", reportG.RecordSelectionFormula)
        f.Close()
        Dim d = TestDb.Prikazi(New frmGkBlaDnevnik)
        ' The day field of the diary is preset from the only document, dated on day 2.
        Assert.Equal("2", d.T2.Text)
        TestDb.Taster(d, "T1_KeyDown", d.T4, d.T4.Text)
        d.cmdPrikazi.PerformClick()
        Assert.Contains("{GkBlagajna.DatDokumenta}= #1/2/26#", Izvestaj(d.CrystalReportViewer1).RecordSelectionFormula)
        d.Close()
        Dim l = TestDb.Prikazi(New frmGkBlaLista)
        Assert.Equal(1, l.DataGridView1.Rows.Count)
        l.DataGridView1.CurrentCell = l.DataGridView1.Rows(0).Cells(0)
        l.cmdBrisi.PerformClick()
        ' Deleting runs through the grid's current cell. DoEvents lets the grid refresh before its
        ' row count is checked.
        Application.DoEvents()
        Assert.Equal(0, l.DataGridView1.Rows.Count)
        l.Close()
        Assert.Equal(0.0, Broj("SELECT COUNT(*) FROM GkBlagajna"))
    End Sub

    ' ---- posting templates, price difference ----

    <Fact>
    Public Sub SablonSeUpisujeCitaIBrise()
        TestDb.Prijavi()
        Dim f = TestDb.Prikazi(New frmGkSablon)
        TestDb.Unesi(f, "T0=0", "T1=1", "T2=1320")
        ' Fields T3 to T97 are cleared so that only the supplier account (T6) and tax account
        ' (T11) end up in the template row.
        For i = 3 To 97
            TestDb.Polje(f, "T" & i).Text = ""
        Next
        f.T3.Text = "DOBAVLJAC" : f.T6.Text = "4350" : f.T11.Text = "2700"
        ' Confirming T98 saves the template.
        TestDb.Taster(f, "T1_KeyDown", TestDb.Polje(f, "T98"), "")
        f.Close()
        Assert.Equal("4350", TestDb.Redovi("SELECT KontoPot FROM GkSablon WHERE Vp = 1 AND Konto = '1320' AND Avans = 0").Rows(0)(0))
        Dim g = TestDb.Prikazi(New frmGkSablon)
        TestDb.Unesi(g, "T0=0", "T1=1", "T2=1320")
        Assert.Equal("2700", g.T11.Text)
        ' After reopening, the saved 2700 is read back into T11. F11 on T2 then deletes the
        ' template.
        TestDb.Taster(g, "T1_KeyDown", g.T2, "1320", Keys.F11)
        g.Close()
        Assert.Equal(0.0, Broj("SELECT COUNT(*) FROM GkSablon"))
    End Sub

    <Fact>
    Public Sub RazlikaUCeniIzStanjaKontaUNalog()
        TestDb.Prijavi()
        Dim konta = {"1320", "1329", "5011"}
        Dim iznosi = {1000.0, -200.0, 600.0}
        For i = 0 To 2
            ' Debit 1000 on 1320, credit 200 on 1329, debit 600 on 5011. A negative amount in
            ' iznosi becomes the credit through the two Math.Max calls.
            TestDb.Upis("INSERT INTO GKKartica (Firma, Vd, Nalog, RB, Konto, Pkonto, DatumNal, Dug, Pot) VALUES (1, 1, 1, ?, ?, '100', ?, ?, ?)", _
                        i + 1, konta(i), New Date(TestDb.Godina, 1, 5), Math.Max(iznosi(i), 0), Math.Max(-iznosi(i), 0))
        Next
        Dim f = TestDb.Prikazi(New frmGkRazUCeni)
        ' The form opens with 1329 already in T8.
        Assert.Equal("1329", f.T8.Text)
        TestDb.Unesi(f, "T1=1", "T2=40", "T3=31", "T4=1", "T5=" & (TestDb.Godina - 2000), "T6=1320", "T7=100", "T8=1329", "T9=100", "T10=5011", "T11=100")
        Assert.True(f.cmdKontiraj.Enabled)
        f.cmdKontiraj.PerformClick()
        ' Worked numbers: 200 / 1000 = 20%. It is applied to the 600 on 5011, so 1329 is debited
        ' 120 and 5011 gets the counter line.
        Assert.Equal("20", f.LProc.Text)
        Assert.Equal({" DOBRO JE"}, TestDb.Poruke.ToArray())
        f.Close()
        Dim t = TestDb.Redovi("SELECT Konto, Dug FROM GkNalog WHERE Vd = 1 AND Nalog = 40 ORDER BY RB")
        Assert.Equal({"1329", "5011"}, t.Rows.Cast(Of DataRow).Select(Function(r) CStr(r("Konto"))).ToArray())
        Assert.Equal(120.0, CDbl(t.Rows(0)("Dug")))
    End Sub

    <Fact>
    Public Sub RazlikaUCeniVelikogStanjaZadrzavaPareUNalogu()
        TestDb.Prijavi()
        Dim konta = {"1320", "1329", "5011"}
        Dim iznosi = {1000.0, -200.0, 12345678.9}
        For i = 0 To 2
            TestDb.Upis("INSERT INTO GKKartica (Firma, Vd, Nalog, RB, Konto, Pkonto, DatumNal, Dug, Pot) VALUES (1, 1, 1, ?, ?, '100', ?, ?, ?)", _
                        i + 1, konta(i), New Date(TestDb.Godina, 1, 5), Math.Max(iznosi(i), 0), Math.Max(-iznosi(i), 0))
        Next
        Dim f = TestDb.Prikazi(New frmGkRazUCeni)
        TestDb.Unesi(f, "T1=1", "T2=40", "T3=31", "T4=1", "T5=" & (TestDb.Godina - 2000), "T6=1320", "T7=100", "T8=1329", "T9=100", "T10=5011", "T11=100")
        f.cmdKontiraj.PerformClick()
        f.Close()
        ' 20% of 12345678.9 is 2469135.78, and the voucher line keeps the cents instead of
        ' rounding to whole units.
        Assert.Equal(2469135.78, CDbl(TestDb.Redovi("SELECT Dug FROM GkNalog WHERE Vd = 1 AND Nalog = 40 AND Konto = '1329'").Rows(0)(0)))
    End Sub

    ' ---- custom report: groups, links, processing ----

    <Fact>
    Public Sub GrupaIzvestajaSeUpisujeIspravljaIBrise()
        TestDb.Prijavi()
        Dim f = TestDb.Prikazi(New frmGkGrupa)
        TestDb.Unesi(f, "T1=3", "T2=TROSKOVI", "T3=1", "T4=KLASA 5")
        ' Re-entering code 3 loads the saved name. The next entry overwrites the row instead of
        ' adding a second one.
        TestDb.Unesi(f, "T1=3")
        Assert.Equal("TROSKOVI", f.T2.Text)
        TestDb.Unesi(f, "T2=TROSKOVI RADA", "T3=1", "T4=")
        Assert.Equal("TROSKOVI RADA", TestDb.Redovi("SELECT Naziv FROM GkGrupa WHERE Firma = 1 AND Sifra = 3").Rows(0)(0))
        TestDb.Unesi(f, "T1=3")
        TestDb.Taster(f, "T1_KeyDown", f.T2, f.T2.Text, Keys.F11)
        f.Close()
        Assert.Equal(0.0, Broj("SELECT COUNT(*) FROM GkGrupa"))
    End Sub

    <Fact>
    Public Sub VezaGrupeIKontaSeUpisujeIBrise()
        TestDb.Prijavi()
        Dim f = TestDb.Prikazi(New frmGkVeze)
        TestDb.Unesi(f, "T1=3", "T2=5130", "T3=100", "T4=MATERIJAL")
        ' The key is group, account and sub-account together. Entering the same three loads the
        ' saved description.
        TestDb.Unesi(f, "T1=3", "T2=5130", "T3=100")
        Assert.Equal("MATERIJAL", f.T4.Text)
        TestDb.Taster(f, "T1_KeyDown", f.T4, f.T4.Text, Keys.F11)
        ' After F11 removes the link with sub-account 100, a new link with an empty sub-account is
        ' saved, so exactly one row with an empty Pkon remains.
        TestDb.Unesi(f, "T1=3", "T2=5130", "T3=", "T4=")
        f.Close()
        Assert.Equal({""}, TestDb.Redovi("SELECT Pkon FROM GkVeze WHERE Firma = 1 AND Sifra = 3").Rows.Cast(Of DataRow).Select(Function(r) CStr(r(0))).ToArray())
    End Sub

    <Fact>
    Public Sub ObradaIzvestajaSabiraKontaGrupeZaPeriod()
        TestDb.Prijavi()
        TestDb.Upis("INSERT INTO GkVeze (Firma, Sifra, Konto, Pkon, Opis) VALUES (1, 3, '5130', '', '')")
        TestDb.Upis("INSERT INTO GkVeze (Firma, Sifra, Konto, Pkon, Opis) VALUES (1, 3, '4350', '', '')")
        UravnotezenNalog("GKKartica")
        Stavka("GKKartica", 1, 9, 1, "5130", 40, 0, 0, 3)
        Dim f = TestDb.Prikazi(New frmGkVezeO)
        ' The period runs from day 1 of month 2 to day 31 of month 12. T3 and T6 keep their preset
        ' values.
        TestDb.Unesi(f, "T1=1", "T2=2", "T3=" & f.T3.Text, "T4=31", "T5=12", "T6=" & f.T6.Text)
        f.cmdObradi.PerformClick()
        Dim r = TestDb.Redovi("SELECT DugS, PotS, DugSD, PotSD FROM GkIzve WHERE Firma = 1 AND Sifra = 3").Rows(0)
        ' Worked numbers: the debits on the linked accounts total 150 + 40 = 190 and the credits
        ' 150. Only the 40 booked in month 3 falls inside the period, giving DugSD 40 and PotSD 0.
        Assert.Equal({190.0, 150.0, 40.0, 0.0}, r.ItemArray.Select(Function(x) CDbl(x)).ToArray())
        TestDb.Modalno(Of frmStampa)(Sub() f.cmdStampa.PerformClick(), Sub(s) Assert.Equal("{GkIzve.Firma}=1", Izvestaj(s.CrystalReportViewer1).RecordSelectionFormula))
        f.Close()
    End Sub

    ' ---- balance sheet and income statement ----

    ''' <summary>A GkAop line: statement (1 balance sheet, 2 income statement), Suma (1 from accounts, more: from AOP lines), AOP, its K1..K2.</summary>
    Private Shared Sub Aop(ByVal bilans As Integer, ByVal suma As Integer, ByVal aopBroj As Integer, ByVal k1 As String, Optional ByVal k2 As String = "")
        ' The RB column is always written as 0, so every line added here is left out of the MIKRO
        ' export in BilansiSeIzvozeUXml.
        TestDb.Upis("INSERT INTO GkAop (RB, Bilans, Suma, AOP, K1, K2) VALUES (0, ?, ?, ?, ?, ?)", bilans, suma, aopBroj, k1, k2)
    End Sub

    Private Shared Function Tg(ByVal tabela As String, ByVal aopBroj As Integer) As Double
        Return Broj("SELECT TG FROM " & tabela & " WHERE Firma = 1 AND AOPU = ?", aopBroj)
    End Function

    <Fact>
    Public Sub BilansStanjaPuniSeIzKarticeISabiraPoAop()
        TestDb.Prijavi()
        Stavka("GKKartica", 1, 7, 1, "0220", 1000, 0)
        Stavka("GKKartica", 1, 7, 2, "4350", 0, 300)
        Aop(1, 1, 2, "022")
        Aop(1, 1, 3, "435")
        Aop(1, 2, 1, "+2", "-3")
        Dim f = TestDb.Prikazi(New frmGkBilansStanjaPunjenje)
        f.cmdObradi.PerformClick()
        f.Close()
        ' AOP 2 takes the 1000 debit on 0220, and AOP 3 takes the 300 credit on 4350 as a positive
        ' 300.
        Assert.Equal(1000.0, Tg("GkBilansStanja", 2))
        Assert.Equal(300.0, Tg("GkBilansStanja", 3))
        ' The fill writes 137 rows into GkBilansStanja even though only three GkAop lines are
        ' defined here.
        Assert.Equal(137.0, Broj("SELECT COUNT(*) FROM GkBilansStanja"))
        Dim s = TestDb.Prikazi(New frmGkBilansStanjaSuma)
        s.cmdObradi.PerformClick()
        s.Close()
        ' The Suma run computes AOP 1 as +2 −3: 1000 − 300 = 700.
        Assert.Equal(700.0, Tg("GkBilansStanja", 1))
    End Sub

    <Fact>
    Public Sub BilansStanjaOduzimaKontoSaVodecomNulom()
        TestDb.Prijavi()
        Stavka("GKKartica", 1, 7, 1, "0220", 1000, 0)
        Stavka("GKKartica", 1, 7, 2, "0230", 100, 0)
        Stavka("GKKartica", 1, 7, 3, "2300", 50, 0)
        Aop(1, 1, 2, "022", "-023")
        Dim f = TestDb.Prikazi(New frmGkBilansStanjaPunjenje)
        f.cmdObradi.PerformClick()
        f.Close()
        ' "-023" subtracts the 100 on 0230, giving 1000 − 100 = 900. 2300 is not subtracted, so
        ' the code is matched from the start of the account, leading zero included.
        Assert.Equal(900.0, Tg("GkBilansStanja", 2))
    End Sub

    <Fact>
    Public Sub BilansStanjaKapitalPotrazniGubitakDugovniPoGrupi()
        TestDb.Prijavi()
        Stavka("GKKartica", 1, 7, 1, "3000", 0, 500)
        Stavka("GKKartica", 1, 7, 2, "3500", 200, 0)
        Aop(1, 1, 2, "30")
        Aop(1, 1, 3, "35")
        Aop(1, 1, 4, "3")
        Dim f = TestDb.Prikazi(New frmGkBilansStanjaPunjenje)
        f.cmdObradi.PerformClick()
        f.Close()
        ' Group 30 gives the credit 500, group 35 the debit 200, and group 3 the net 500 − 200 =
        ' 300.
        Assert.Equal({500.0, 200.0, 300.0}, {Tg("GkBilansStanja", 2), Tg("GkBilansStanja", 3), Tg("GkBilansStanja", 4)})
    End Sub

    <Fact>
    Public Sub BilansUspehaPuniSabiraIIspravljaRucno()
        TestDb.Prijavi()
        Stavka("GKKartica", 1, 7, 1, "6010", 0, 900)
        Stavka("GKKartica", 1, 7, 2, "5010", 400, 0)
        Aop(2, 1, 1001, "601")
        Aop(2, 1, 1002, "501")
        Aop(2, 2, 1100, "+1001", "-1002")
        Dim f = TestDb.Prikazi(New frmGkBilansUspehaPunjenje)
        f.cmdObradi.PerformClick()
        f.Close()
        Assert.Equal(900.0, Tg("GkBilansUspeha", 1001))
        Dim s = TestDb.Prikazi(New frmGkBilansUspehaSuma)
        s.cmdObradi.PerformClick()
        s.Close()
        ' Suma gives AOP 1100 = 900 − 400 = 500.
        Assert.Equal(500.0, Tg("GkBilansUspeha", 1100))
        Dim i = TestDb.Prikazi(New frmGkBilansUspehaIspravka)
        TestDb.Unesi(i, "T1=1002")
        ' Entering AOP 1002 shows its account K1, 501, in lb1. T2 and T3 then set the
        ' previous-year and current-year values.
        Assert.Equal("501", i.lb1.Text)
        TestDb.Unesi(i, "T2=10", "T3=450")
        i.Close()
        Assert.Equal(450.0, Tg("GkBilansUspeha", 1002))
        Assert.Equal(10.0, Broj("SELECT PG FROM GkBilansUspeha WHERE Firma = 1 AND AOPU = 1002"))
    End Sub

    <Fact>
    Public Sub IspravkaBilansaUspehaBezAopRedaMenjaPostojeciRed()
        TestDb.Prijavi()
        TestDb.Upis("INSERT INTO GkBilansUspeha (Firma, AOPU, PG, TG) VALUES (1, 1050, 0, 100)")
        Dim i = TestDb.Prikazi(New frmGkBilansUspehaIspravka)
        TestDb.Unesi(i, "T1=1050", "T2=10", "T3=450")
        i.Close()
        ' The correction updates an existing GkBilansUspeha row even when no GkAop line defines
        ' that AOP.
        Assert.Equal(450.0, Tg("GkBilansUspeha", 1050))
    End Sub

    <Fact>
    Public Sub BilansiSeIzvozeUXml()
        TestDb.Prijavi()
        TestDb.Upis("INSERT INTO GkBilansStanja (Firma, AOPU, PG, TG, PGp) VALUES (1, 2, 5, 1000, 0)")
        TestDb.Upis("INSERT INTO GkBilansUspeha (Firma, AOPU, PG, TG) VALUES (1, 1001, 0, 900)")
        ' MIKRO (checked) writes only the lines whose GkAop row has RB = 1.
        TestDb.Upis("INSERT INTO GkAop (RB, Bilans, Suma, AOP) VALUES (1, 1, 1, 2)")
        TestDb.Upis("INSERT INTO GkAop (RB, Bilans, Suma, AOP) VALUES (0, 2, 1, 1001)")
        ' The XML files go to a ZR folder at the root of the drive that holds strDIR. It is
        ' created here so the export has somewhere to write.
        Dim zr = IO.Path.Combine(IO.Path.GetPathRoot(strDIR), "ZR")
        IO.Directory.CreateDirectory(zr)
        Dim f = TestDb.Prikazi(New frmGkBilansXML)
        f.cmdKnjizenje.PerformClick()
        f.Close()
        Dim stanje = IO.File.ReadAllText(IO.Path.Combine(zr, "00001_Bilans_stanja.XML"))
        ' Line endings are normalized to CRLF before comparing, so the check does not depend on
        ' how the file was written.
        Assert.Contains("<a:Naziv>aop-0002-5</a:Naziv>" & vbCrLf & "    <a:Vrednosti>1000</a:Vrednosti>", stanje.Replace(vbLf, vbCrLf).Replace(vbCr & vbCrLf, vbCrLf))
        Assert.DoesNotContain("aop-1001", IO.File.ReadAllText(IO.Path.Combine(zr, "00001_Bilans_uspeha.XML")))
    End Sub

    ' ---- GL overview ----

    <Fact>
    Public Sub PregledGlavneKnjigeOtvaraKarticuIzabranogKonta()
        TestDb.Prijavi()
        Stavka("GKKartica", 1, 7, 1, "2040", 150, 0, 5)
        Stavka("GKKartica", 1, 7, 2, "4350", 0, 150, 5)
        Dim f = TestDb.Prikazi(New frmGridPregledGk)
        Assert.Equal(2, f.DataGridView1.Rows.Count)
        ' The Activated handler is called by hand because a test form does not get that event on
        ' its own. The click on row 1 selects 4350.
        TestDb.Pozovi(f, "frmGridPregledGk_Activated")
        TestDb.Pozovi(f, "DataGridView1_CellClick", f, New DataGridViewCellEventArgs(0, 1))
        TestDb.Modalno(Of frmGkKarticaSif)(Sub() f.cmdKartica.PerformClick(), Sub(k)
                                                                                  TestDb.Taster(k, "T1_KeyDown", k.T8, k.T8.Text)
                                                                                  k.cmdPrikazi.PerformClick()
                                                                              End Sub)
        f.Close()
        Assert.Contains("{GKKartica.Konto}>='4350' and {GKKartica.Konto}<='4350'", reportG.RecordSelectionFormula)
    End Sub

    ' ---- finance analytics and their overview ----

    ''' <summary>Partner 5: invoice F-1 of 1000 due 20 January as an analytic voucher, 400 of it paid through the GL.</summary>
    Private Shared Sub Analitika()
        TestDb.Prijavi()
        TestDb.Upis("INSERT INTO MatKomitent (Sifra, Naziv, Mesto, Adresa, PTT, PDV, PIB, ValutaDana, TipRabata, Indikator1) VALUES (5, 'KUPAC DOO', 'NOVI SAD', '', '', 'DA', '', 15, 0, 0)")
        Stavka("GkAnalitika", 1, 3, 1, "2040", 1000, 0, 5)
        Stavka("GKKartica", 1, 7, 1, "2040", 0, 400, 5)
        ' The payment row gets BrDok D-3, the same as analytic invoice voucher 3, so the 400 is
        ' matched to that invoice.
        TestDb.Upis("UPDATE GKKartica SET BrDok = 'D-3'")
    End Sub

    <Fact>
    Public Sub PregledAnalitikeDajeSaldoKomitentaIKarticu()
        Analitika()
        Dim f = TestDb.Prikazi(New frmGridPregledIzvestaji)
        Assert.Equal("2040", f.DataGridView1.Rows(0).Cells(0).Value)
        TestDb.Pozovi(f, "DataGridView1_CellClick", f, New DataGridViewCellEventArgs(0, 0))
        Dim red = CType(f.DataGridView2.DataSource, DataTable).Rows(0)
        Assert.Equal(5, CInt(red("Komitent")))
        ' The balance of partner 5 on 2040 is 1000 − 400 = 600.
        Assert.Equal(600.0, CDbl(red("Saldo")))
        TestDb.Pozovi(f, "DataGridView2_CellClick", f, New DataGridViewCellEventArgs(0, 0))
        TestDb.Modalno(Of frmStampa)(Sub() f.cmdKartica.PerformClick(), Sub(s) Assert.IsType(Of rptFaKarticaAnal)(s.CrystalReportViewer1.ReportSource))
        f.Close()
        Assert.Contains("{GkKarticaAnal.SifAnal}=5", reportG.RecordSelectionFormula)
    End Sub

    <Fact>
    Public Sub PregledAnalitikeNovogKontaNeNosiKomitentaPrethodnog()
        Analitika()
        TestDb.Upis("INSERT INTO MatKomitent (Sifra, Naziv, Mesto, Adresa, PTT, PDV, PIB, ValutaDana, TipRabata, Indikator1) VALUES (6, 'DOBAVLJAC DOO', 'NOVI SAD', '', '', 'DA', '', 15, 0, 0)")
        Stavka("GkAnalitika", 1, 4, 1, "4350", 0, 300, 6)
        Dim f = TestDb.Prikazi(New frmGridPregledIzvestaji)
        Dim g = f.DataGridView1, enter = New KeyEventArgs(Keys.Enter)
        ' Enter on 2040 moves the grid to the last row, 4350; Enter there leaves it in place.
        g.CurrentCell = g.Rows(0).Cells(0)
        TestDb.Pozovi(f, "DataGridView1_KeyDown", g, enter)
        g.CurrentCell = g.Rows(1).Cells(0)
        TestDb.Pozovi(f, "DataGridView1_KeyUp", g, enter)
        TestDb.Pozovi(f, "DataGridView2_CellClick", f, New DataGridViewCellEventArgs(0, 0))
        TestDb.Pozovi(f, "DataGridView1_KeyDown", g, enter)
        TestDb.Pozovi(f, "DataGridView1_KeyUp", g, enter)
        TestDb.Modalno(Of frmStampa)(Sub() f.cmdKartica.PerformClick(), Sub(s) Return)
        f.Close()
        ' The final filter names 4350 and partner 6, so the partner chosen on 2040 does not carry
        ' over.
        Assert.Contains("{GkKarticaAnal.Konto}=  '4350'  and {GkKarticaAnal.SifAnal}=6", reportG.RecordSelectionFormula)
    End Sub

    <Fact>
    Public Sub KarticaDospeceDeviznaIStanjePoKontima()
        Analitika()
        ' Each expected formula matches the card type at the same index in tipovi.
        Dim ocekivano = {"{GkKarticaAnal.Konto}=  '2040'  and {GkKarticaAnal.SifAnal}=5", "{GkKarticaAnalDospelo.Dospelo} <> {GkKarticaAnalDospelo.DospeloANePlaceno}", "{GkKarticaAnal.SifAnal}=5", "{FaStanje.Firma}=1"}
        Dim tipovi = {1, 2, 3, 5}
        For i = 0 To 3
            TipK = tipovi(i)
            Dim f = TestDb.Prikazi(New frmFAKartica)
            TestDb.Unesi(f, "T2=5")
            Assert.Equal("KUPAC DOO", f.lb3.Text)
            f.cmdPrikazi.PerformClick()
            Assert.Contains(ocekivano(i), Izvestaj(f.CrystalReportViewer1).RecordSelectionFormula)
            f.Close()
        Next
        Dim d = TestDb.Redovi("SELECT Dospelo, DospeloANePlaceno FROM GkKarticaAnalDospelo WHERE SifAnal = 5 AND BrDok = 'D-3'").Rows(0)
        ' For the document matched through D-3, Dospelo holds the 1000 invoice and
        ' DospeloANePlaceno holds 400.
        Assert.Equal({1000.0, 400.0}, {CDbl(d(0)), CDbl(d(1))})
    End Sub

    <Fact>
    Public Sub RekapitulacijaSlaganjeSaSintetikomIDeviznoStanje()
        Analitika()
        For Each k In {1, 2, 4}
            StanjeK = k
            Dim f = TestDb.Prikazi(New frmFASintetika)
            ' StanjeK 1 presets account 2040. Types 2 and 4 need it typed in.
            If k = 1 Then Assert.Equal("2040", f.TKonto.Text) Else f.TKonto.Text = "2040"
            f.cmdPrikazi.PerformClick()
            Assert.Contains("Konto}= '2040'", reportG.RecordSelectionFormula)
            f.Close()
        Next
        Assert.IsType(Of rptFAStanjeDev)(reportG)
        ' FaStanje holds 1000 − 400 = 600 for partner 5 on 2040.
        Assert.Equal(600.0, Broj("SELECT Dug - Pot FROM FaStanje WHERE Firma = 1 AND Konto = '2040' AND SifAnal = 5"))
    End Sub

    <Fact>
    Public Sub IzvodOtvorenihStavkiISpornaPotrazivanja()
        Analitika()
        Dim f = TestDb.Prikazi(New frmFAIzvod)
        TestDb.Unesi(f, "T5=5")
        f.T2.Text = "1" : f.T3.Text = "1"
        f.cmdPrikazi.PerformClick()
        Assert.Contains("{GkKarticaAnal.SifAnal}=5", Izvestaj(f.CrystalReportViewer1).RecordSelectionFormula)
        ' With T4 moved one year past the login year, the statement finds nothing and shows
        ' Obavestenje.
        f.T4.Text = CStr(TestDb.Godina - 1999)
        f.cmdPrikazi.PerformClick()
        Assert.Contains("Obavestenje", TestDb.Poruke)
        f.Close()
        Dim g = TestDb.Prikazi(New frmFaKontoDana)
        g.T1.Text = "2040" : g.T2.Text = "30"
        TestDb.Modalno(Of frmStampa)(Sub() g.cmdPrikazi.PerformClick(), Sub(s) Assert.Contains("{GkKarticaAnalDospelo.Dana} > 30", Izvestaj(s.CrystalReportViewer1).RecordSelectionFormula))
        ' Dana counts the days from the due date on the 20th to today.
        Assert.Equal((Today - New Date(TestDb.Godina, 1, 20)).Days, CInt(TestDb.Redovi("SELECT Dana FROM GkKarticaAnalDospelo WHERE BrDok = 'D-3'").Rows(0)(0)))
        g.Close()
    End Sub

    <Fact>
    Public Sub PocetnoStanjeAnalitikeIzPrethodneGodine()
        Analitika()
        Dim prosla = IO.Path.Combine(strDIR, "EVRILIX" & (TestDb.Godina - 1) & ".mdb")
        ' A copy of the current database, saved under the previous year's name, serves as the
        ' source for the carry-over.
        IO.File.Copy(putD, prosla)
        TestDb.Upis("DELETE FROM GKKartica")
        TestDb.Upis("DELETE FROM GkAnalitika")
        ' Godina in Mobule1 is set to the login year, so that the previous year's file name
        ' resolves to the copy.
        Brarimex.Mobule1.Godina = TestDb.Godina
        Dim f = TestDb.Prikazi(New frmFAPocStanje)
        f.cmdPreuzmi.PerformClick()
        f.Close()
        Assert.True(UspesnoOtvorenaBaza)
        Dim t = TestDb.Redovi("SELECT Konto, SifAnal, Dug, Pot, BrDok FROM GkAnalitika WHERE Firma = 1 AND Vd = 150 AND Nalog = 1")
        Assert.Equal(1, t.Rows.Count)
        ' Only the open balance of 600 for partner 5 is carried over, as one row of Vd 150,
        ' voucher 1, with BrDok "Pocetno Stanje".
        Assert.Equal(600.0, CDbl(t.Rows(0)("Dug")))
        Assert.Equal("Pocetno Stanje", t.Rows(0)("BrDok"))
    End Sub

    <Fact>
    Public Sub PocetnoStanjeBezBazePrethodneGodineCuvaPreuzetoStanje()
        Analitika()
        Stavka("GkAnalitika", 150, 1, 1, "2040", 600, 0, 5)
        Brarimex.Mobule1.Godina = TestDb.Godina
        Dim f = TestDb.Prikazi(New frmFAPocStanje)
        f.cmdPreuzmi.PerformClick()
        f.Close()
        Assert.Contains("Obavestenje", TestDb.Poruke)
        ' When the previous year's database is missing, the 600 opening row entered earlier is
        ' kept, not wiped.
        Assert.Equal(600.0, Broj("SELECT SUM(Dug) FROM GkAnalitika WHERE Firma = 1 AND Vd = 150 AND Nalog = 1"))
    End Sub

    ' ---- voucher correction, analytic voucher print, compensation print ----

    <Fact>
    Public Sub IspravkaStavkeNalogaMenjaSamoNju()
        TestDb.Prijavi()
        TestDb.Upis("INSERT INTO MatKonto (Sifra, Naziv, IndAnal, DinDev) VALUES ('5130', 'TROSKOVI', 0, 0)")
        Stavka("GkNalog", 1, 7, 1, "5130", 150, 0)
        Stavka("GkNalog", 1, 7, 2, "1320", 0, 150)
        Dim f = TestDb.Prikazi(New frmGkNalog)
        TestDb.Unesi(f, "T1=1", "T2=7")
        f.cmdIspravka.PerformClick()
        ' Correction mode opens on the last line, RB 2 with account 1320. Re-entering it rewrites
        ' only that line.
        Assert.Equal("1320", f.T6.Text.Trim)
        TestDb.Unesi(f, "T6=1320", "T7=", "T8=ISPRAVKA", "T9=0", "T10=150")
        f.Close()
        Dim t = TestDb.Redovi("SELECT Opis FROM GkNalog WHERE Vd = 1 AND Nalog = 7 ORDER BY RB")
        Assert.Equal({"STAVKA 1", "ISPRAVKA"}, t.Rows.Cast(Of DataRow).Select(Function(r) CStr(r(0)).Trim).ToArray())
    End Sub

    <Fact>
    Public Sub IspravkaStavkeBezDatumaDokumentaNeUzimaDatumPrethodne()
        TestDb.Prijavi()
        TestDb.Komitent("KUPAC")
        Stavka("GkNalog", 1, 7, 1, "2040", 150, 0, 1)
        Stavka("GkNalog", 1, 7, 2, "4350", 0, 150, 1)
        TestDb.Upis("UPDATE GkNalog SET ProtuStav = ''")
        TestDb.Upis("UPDATE GkNalog SET DatumDok = NULL, DatumVal = NULL WHERE RB = 2")
        Dim f = TestDb.Prikazi(New frmGkNalog)
        TestDb.Unesi(f, "T1=1", "T2=7")
        f.cmdIspravka.PerformClick()
        TestDb.Taster(f, "T1_KeyDown", f.T6, f.T6.Text, Keys.PageUp)
        TestDb.Taster(f, "T1_KeyDown", f.T6, f.T6.Text, Keys.PageDown)
        Assert.Equal("", f.T12.Text & f.T16.Text)
        f.T8.Text = "ISPRAVKA"
        TestDb.Taster(f, "T1_KeyDown", f.T19, f.T19.Text)
        f.Close()
        Dim r = TestDb.Redovi("SELECT Opis, DatumDok, DatumVal FROM GkNalog WHERE Vd = 1 AND Nalog = 7 AND RB = 2").Rows(0)
        Assert.Equal("ISPRAVKA", CStr(r(0)).Trim)
        ' Both dates stay NULL after saving.
        Assert.True(IsDBNull(r(1)) And IsDBNull(r(2)))
    End Sub

    <Fact>
    Public Sub NovaStavkaNalogaCuvaPodkontoKakoJeUneto()
        TestDb.Prijavi()
        TestDb.Upis("INSERT INTO MatKonto (Sifra, Naziv, IndAnal, DinDev) VALUES ('5130', 'TROSKOVI', 0, 0)")
        Dim f = TestDb.Prikazi(New frmGkNalog)
        TestDb.Unesi(f, "T1=1", "T2=8")
        TestDb.Unesi(f, TestDb.Danas("T3", "T4", "T5"))
        TestDb.Unesi(f, "T6=5130", "T7=100", "T8=TROSAK", "T9=150", "T10=0")
        f.Close()
        Assert.Equal("100", TestDb.Redovi("SELECT Pkonto FROM GkNalog WHERE Vd = 1 AND Nalog = 8").Rows(0)(0))
    End Sub

    <Fact>
    Public Sub KarticaSaNalogaSamoZaPodkontoStavke()
        TestDb.Prijavi()
        For Each pk In {"100", "200"}
            ' Two rows on 5011 that differ only in Pkonto, 100 and 200. The card for sub-account
            ' 100 must list just one.
            TestDb.Upis("INSERT INTO GKKartica (Firma, Vd, Nalog, RB, Konto, Pkonto, DatumNal, Dug, Pot) VALUES (1, 1, 1, ?, '5011', ?, ?, 50, 0)", CInt(pk), pk, New Date(TestDb.Godina, 1, 5))
        Next
        Dim f = TestDb.Prikazi(New frmGkNalog)
        f.T6.Text = "5011" : f.T7.Text = "100"
        TestDb.Modalno(Of frmGridKartica)(Sub() TestDb.Pozovi(f, "Button1_Click"), Sub(k) Assert.Equal(1, k.DataGridView1.Rows.Count))
        f.Close()
    End Sub

    <Fact>
    Public Sub StampaNalogaAnalitike()
        TestDb.Prijavi()
        UravnotezenNalog("GkAnalitika")
        TipK = 2 : vTabelaP = "GkAnalitika"
        Dim f = TestDb.Prikazi(New frmFANalog)
        TestDb.Unesi(f, "T1=1", "T2=7")
        TestDb.Modalno(Of frmRobStampaDok)(Sub() f.cmdStampa.PerformClick(), Sub(s) s.cmdPrikazi.PerformClick())
        f.Close()
        Assert.IsType(Of rptFaAnalitika)(reportG)
        Assert.Contains("{GkAnalitika.Vd}=1 and {GkAnalitika.Nalog}>=7", reportG.RecordSelectionFormula)
    End Sub

    <Fact>
    Public Sub StampaKompenzacije()
        TestDb.Prijavi()
        Dim f = TestDb.Prikazi(New frmKompenzacija)
        f.T1.Text = "4"
        TestDb.Modalno(Of frmKompenzacijaStampa)(Sub() TestDb.Pozovi(f, "cmdStampa_Click"), Sub(s)
                                                                                                Assert.Equal("4", s.T1.Text)
                                                                                                s.cmdPrikazi.PerformClick()
                                                                                            End Sub)
        f.Close()
        ' The formula is compared exactly, including the missing space before "and".
        Assert.Equal("{Kompenzacija.Firma}=1and {Kompenzacija.BrojKomitenta}=4", reportG.RecordSelectionFormula)
    End Sub
End Class
