''' <summary>
''' The invoice, input-cost and general ledger voucher forms, the automatic posting of input costs,
''' and the two stock processings. Each enters its lines by keyboard, as a user does, then checks
''' the tables the job writes.
''' </summary>
Public Class DocumentsTests

    ''' <summary>Partner 1, accounts, articles A1 and A2 (tariff 1: 20%), each with 10 in stock at 80.</summary>
    Private Shared Sub Sifarnici()
        ' Every test begins with TestDb.Prijavi, before any row is written, so the inserts below
        ' go into the database of the fresh login and use its firm, warehouse and catalogue codes.
        TestDb.Prijavi()
        vIspravkaGrid = False
        TestDb.Komitent("KUPAC DOO")
        ' Accounts 2700 and 5130 are the debit accounts that the posting template in
        ' KontiranjeUlaznihTroskovaPraviUravnotezenNalog uses for input tax and cost.
        For Each k In {"2700", "5130"}
            TestDb.Upis("INSERT INTO MatKonto (Sifra, Naziv, IndAnal, DinDev) VALUES (?, ?, ?, ?)", k, "KONTO " & k, 0, 0)
        Next
        TestDb.Artikli()
        ' Each RobCene row is a stock card on account 1320 with Ulaz 10 and Dug 800 (10 × 80). The
        ' invoice and the input-cost forms book against this 1320 through T20 and T23.
        For Each a In {"A1", "A2"}
            TestDb.Upis("INSERT INTO RobCene (Firma, Magacin, Konto, SifArtikla, DatVeliko, CenaVeliko, MarzaVeliko, Ztv, Ulaz, Izlaz, Dug, Pot, NabCena, Bpos, Imar, Omar, MarzaIznos, Sifarnik, Korisnik) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)", _
                 vlngSIFRA_FIRME, vlngSIFRA_RAC, "1320", a, New Date(TestDb.Godina, 1, 1), 100, 0, 0, 10, 0, 800, 0, 80, 0, 0, 0, 0, vlngSifarnik, "test")
        Next
    End Sub

    ''' <summary>Invoice: 2 of A1 at 100 and 3 of A2 at 50 to partner 1; returns the open form.</summary>
    Private Shared Function UnesiFakturu() As frmRobFak
        Dim f As frmRobFak = TestDb.Prikazi(New frmRobFak)
        ' The warehouse code comes first. T2 is then entered with whatever number the form
        ' proposes, and the later query expects that number to be 1 on an empty RobFak.
        TestDb.Unesi(f, "T1=" & vlngSIFRA_RAC)
        TestDb.Unesi(f, "T2=" & f.T2.Text, "T3=")
        TestDb.Unesi(f, TestDb.Danas("T4", "T5", "T6"))
        TestDb.Unesi(f, "T7=2", "T8=1", "T9=1", "T10=1", "T11=OTP-1")
        TestDb.Unesi(f, TestDb.Danas("T12", "T13", "T14"))
        TestDb.Unesi(f, "T15=1", "T16=Nema", "T17=VIRMAN", "T18=15", "T19=0", "T20=1320")
        ' Worked line: 2 × 100 gives a VpVrednost of 200, and tariff 1 at 20% makes BrutoVrednost
        ' 240. That is what FakturaSaDveStavkeSkidaRobuSaLagera asserts for row 0.
        TestDb.Unesi(f, "T21=A1", "T22=2", "T23=100", "T24=0", "T25=0", "T26=0")
        TestDb.Unesi(f, "T21=A2", "T22=3", "T23=50", "T24=0", "T25=0", "T26=0")
        Return f
    End Function

    <Fact>
    Public Sub FakturaSaDveStavkeSkidaRobuSaLagera()
        Sifarnici()
        UnesiFakturu().Close()
        Dim t = TestDb.Redovi("SELECT * FROM RobFak WHERE Firma = ? AND Magacin = ? AND BrojDokumenta = ? ORDER BY RB", vlngSIFRA_FIRME, vlngSIFRA_RAC, 1)
        Assert.Equal(2, t.Rows.Count)
        Assert.Equal(200.0, CDbl(t.Rows(0)("VpVrednost")))
        Assert.Equal(240.0, CDbl(t.Rows(0)("BrutoVrednost")))
        Assert.Equal(1, CInt(t.Rows(1)("SifKomitenta")))
        ' Saving the invoice updates RobCene at once. Izlaz grows by the quantity, and Pot grows
        ' by the sale value 2 × 100 = 200, not by 2 × the purchase price of 80.
        Assert.Equal(2.0, CDbl(TestDb.Lager("A1")("Izlaz")))
        Assert.Equal(200.0, CDbl(TestDb.Lager("A1")("Pot")))
        Assert.Equal(3.0, CDbl(TestDb.Lager("A2")("Izlaz")))
    End Sub

    ''' <summary>A retail invoice line of 1 × 120 (tax included, 20%) at 10% discount: gross 108, net 90, tax 18.</summary>
    <Fact>
    Public Sub MaloprodajnaFakturaOduzimaRabat()
        ' Login 1 is the retail variant. Prices are entered with tax included, and T20 takes the
        ' Konto of this login rather than 1320.
        TestDb.Prijavi(1)
        TestDb.Komitent("KUPAC DOO")
        TestDb.Artikli()
        Dim f As frmRobFak = TestDb.Prikazi(New frmRobFak)
        TestDb.Unesi(f, "T1=" & vlngSIFRA_RAC)
        TestDb.Unesi(f, "T2=" & f.T2.Text, "T3=")
        TestDb.Unesi(f, TestDb.Danas("T4", "T5", "T6"))
        TestDb.Unesi(f, "T7=2", "T8=1", "T9=1", "T10=1", "T11=OTP-1")
        TestDb.Unesi(f, TestDb.Danas("T12", "T13", "T14"))
        TestDb.Unesi(f, "T15=1", "T16=Nema", "T17=VIRMAN", "T18=15", "T19=0", "T20=" & Konto)
        TestDb.Unesi(f, "T21=A1", "T22=1", "T23=120", "T24=10", "T25=0", "T26=0")
        f.Close()
        Dim r = TestDb.Redovi("SELECT * FROM RobFak WHERE Firma = ? AND Magacin = ?", vlngSIFRA_FIRME, vlngSIFRA_RAC).Rows(0)
        ' Worked retail line: 120 less 10% gives a gross of 108. Net is 108 / 1.2 = 90, and tax is
        ' 108 − 90 = 18.
        Assert.Equal({108.0, 90.0, 18.0}, {CDbl(r("BrutoVrednost")), CDbl(r("NetoVrednost")), CDbl(r("Por1Iznos"))})
    End Sub

    <Fact>
    Public Sub BrisanjeStavkeFaktureVracaRobuNaLager()
        Sifarnici()
        Dim f = UnesiFakturu()
        ' F6 on the empty article field recalls the last entered line, which is A2, so the
        ' following F11 deletes that line and not A1.
        TestDb.Taster(f, "T1_KeyDown", f.T21, "", Keys.F6)
        Assert.Equal("A2", f.T21.Text)
        TestDb.Taster(f, "T1_KeyDown", f.T21, "A2", Keys.F11)
        f.Close()
        Assert.Equal(1, TestDb.Redovi("SELECT * FROM RobFak WHERE Firma = ? AND BrojDokumenta = ?", vlngSIFRA_FIRME, 1).Rows.Count)
        ' Deleting the line reverses its stock movement: the Izlaz of A2 goes from 3 back to 0,
        ' while the Izlaz of A1 stays at 2.
        Assert.Equal(0.0, CDbl(TestDb.Lager("A2")("Izlaz")))
        Assert.Equal(2.0, CDbl(TestDb.Lager("A1")("Izlaz")))
    End Sub

    <Fact>
    Public Sub NalogZaKnjizenjeSaDveUravnotezeneStavke()
        Sifarnici()
        Dim f As frmGkNalog = TestDb.Prikazi(New frmGkNalog)
        TestDb.Unesi(f, "T1=1", "T2=7")
        TestDb.Unesi(f, TestDb.Danas("T3", "T4", "T5"))
        TestDb.Unesi(f, "T6=5130", "T7=", "T8=TROSAK", "T9=150", "T10=0")
        TestDb.Unesi(f, "T6=2700", "T7=", "T8=POREZ", "T9=0", "T10=150")
        ' The running totals are shown with two decimals. The voucher balances here, 150 debit
        ' against 150 credit.
        Assert.Equal("150.00", f.ZbirDug.Text)
        Assert.Equal(f.ZbirDug.Text, f.ZbirPot.Text)
        f.Close()
        Dim t = TestDb.Redovi("SELECT * FROM GkNalog WHERE Firma = ? AND Vd = ? AND Nalog = ? ORDER BY RB", vlngSIFRA_FIRME, 1, 7)
        Assert.Equal(2, t.Rows.Count)
        Assert.Equal("5130", CStr(t.Rows(0)("Konto")))
        Assert.Equal(150.0, CDbl(t.Rows(1)("Pot")))
        ' The second line keyed in gets RB 2, so lines are numbered in the order they are entered.
        Assert.Equal(2, CInt(t.Rows(1)("RB")))
    End Sub

    ''' <summary>Input cost: 2 of A1 at 50 from partner 1; returns the document number.</summary>
    Private Shared Function UnesiTrosak() As Integer
        Dim f As frmRobTros = TestDb.Prikazi(New frmRobTros)
        TestDb.Unesi(f, "T1=" & vlngSIFRA_RAC)
        ' The proposed document number is kept before the form closes, because the tests look up
        ' the saved RobTros rows by this number.
        Dim broj = f.T2.Text
        TestDb.Unesi(f, "T2=" & broj, "T3=")
        TestDb.Unesi(f, TestDb.Danas("T4", "T5", "T6"))
        TestDb.Unesi(f, "T7=1", "T8=1", "T9=1", "T10=1", "T11=F-22")
        TestDb.Unesi(f, TestDb.Danas("T12", "T13", "T14"))
        ' T15 = 120 is the invoice total. It matches the line below: 2 × 50 = 100 net, plus 20%
        ' tax = 120.
        TestDb.Unesi(f, "T15=120", "T16=0", "T17=0", "T18=0", "T19=", "T20=", "T21=", "T22=0", "T23=1320")
        TestDb.Unesi(f, "T24=A1", "T25=2", "T26=50", "T27=0", "T28=0", "T29=100", "T30=0", "T31=MT1", "T32=", "T33=0")
        f.Close()
        Return Val(broj)
    End Function

    <Fact>
    Public Sub UlazniTrosakSeUpisujeBezPromeneLagera()
        Sifarnici()
        Dim broj = UnesiTrosak()
        Dim t = TestDb.Redovi("SELECT * FROM RobTros WHERE Firma = ? AND BrojDokumenta = ?", vlngSIFRA_FIRME, broj)
        Assert.Equal(1, t.Rows.Count)
        ' Worked numbers: the purchase value is 2 × 50 = 100, and the input tax is 20% of it, 20.
        ' The place code typed into T31 is stored in BrPos.
        Assert.Equal(100.0, CDbl(t.Rows(0)("NabVrednost")))
        Assert.Equal(20.0, CDbl(t.Rows(0)("PPor1Iznos")))
        Assert.Equal("MT1", CStr(t.Rows(0)("BrPos")))
        ' Ulaz stays at the 10 set up by Sifarnici, so an input-cost document does not touch the
        ' stock cards.
        Assert.Equal(10.0, CDbl(TestDb.Lager("A1")("Ulaz")))
    End Sub

    <Fact>
    Public Sub KontiranjeUlaznihTroskovaPraviUravnotezenNalog()
        Sifarnici()
        Dim broj = UnesiTrosak()
        ' The template credits the supplier account 4350, debits 2700 with the tax (column 1) and
        ' 5130 with the cost (column 5). Posting is done as voucher 9 of kind 1.
        TestDb.Sablon("KontoPot = '4350', KontoDug1 = '2700', KontoDug5 = '5130'")
        TestDb.Kontiraj("09-Ulazni troskovi", 9, broj)
        Dim t = TestDb.Redovi("SELECT Konto, SUM(Dug) AS D, SUM(Pot) AS P FROM GkNalog WHERE Firma = ? AND Vd = ? AND Nalog = ? GROUP BY Konto ORDER BY Konto", vlngSIFRA_FIRME, 1, 9)
        ' Grouped and ordered by account: 2700 debit 20, 4350 credit 120, 5130 debit 100. The
        ' voucher balances at 120, and the document is then flagged Proknjizen.
        Assert.Equal({"2700", "4350", "5130"}, t.Rows.Cast(Of DataRow).Select(Function(r) CStr(r("Konto"))).ToArray())
        Assert.Equal(20.0, CDbl(t.Rows(0)("D")))
        Assert.Equal(120.0, CDbl(t.Rows(1)("P")))
        Assert.Equal(100.0, CDbl(t.Rows(2)("D")))
        Assert.True(CBool(TestDb.Redovi("SELECT * FROM RobTros WHERE Firma = ? AND BrojDokumenta = ?", vlngSIFRA_FIRME, broj).Rows(0)("Proknjizen")))
    End Sub

    <Fact>
    Public Sub KontiranjeBezSablonaNePraviNalog()
        Sifarnici()
        Dim broj = UnesiTrosak()
        TestDb.Kontiraj("09-Ulazni troskovi", 9, broj)
        ' Without a GkSablon row, posting stops with the GRESKA U ZADAVANJU message and writes no
        ' GkNalog line at all.
        Assert.Contains("GRESKA U ZADAVANJU", TestDb.Poruke)
        Assert.Equal(0, TestDb.Redovi("SELECT * FROM GkNalog WHERE Firma = ?", vlngSIFRA_FIRME).Rows.Count)
    End Sub

    <Fact>
    Public Sub ObradaRobePraviKarticuIStanjeKaoLager()
        Sifarnici()
        ' Opening stock of A1 in RobOst: 10 units at 80, so debit 800. The later invoice then
        ' takes 2 units worth 200.
        TestDb.Upis("INSERT INTO RobOst (Firma, Magacin, BrojDokumenta, RB, DatDokumenta, Konto, Vd, Nalog, Vp, SifKomitenta, Sifarnik, SifArtikla, Ulaz, Izlaz, Cena, Dug, Pot, DatumS) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)", _
             vlngSIFRA_FIRME, vlngSIFRA_RAC, 1, 1, New Date(TestDb.Godina, 1, 1), "1320", 1, 1, 1, 0, vlngSifarnik, "A1", 10, 0, 80, 800, 0, Now)
        UnesiFakturu().Close()
        Dim f As frmRobObrada = TestDb.Prikazi(New frmRobObrada)
        TestDb.Unesi(f, TestDb.Danas("T1", "T2", "T3"))
        TestDb.Pozovi(f, "cmdObradi_Click")
        f.Close()
        ' The card holds two rows for A1: the opening row and the invoice line.
        Assert.Equal(2, TestDb.Redovi("SELECT * FROM RobKartica WHERE Firma = ? AND SifArtikla = ?", vlngSIFRA_FIRME, "A1").Rows.Count)
        Dim s = TestDb.Redovi("SELECT * FROM RobStanje WHERE Firma = ? AND SifArtikla = ?", vlngSIFRA_FIRME, "A1").Rows(0)
        ' Worked numbers: 10 − 2 = 8 units left, 800 − 200 = 600 left in value. NabCena is the
        ' average 600 / 8 = 75, and Cena keeps the catalogue price of 80.
        Assert.Equal(8.0, CDbl(s("Ulaz")) - CDbl(s("Izlaz")))
        Assert.Equal(600.0, CDbl(s("Dug")) - CDbl(s("Pot")))
        Assert.Equal(75.0, CDbl(s("NabCena")))
        Assert.Equal(80.0, CDbl(s("Cena")))
    End Sub

    <Fact>
    Public Sub ObradaMagacinaPraviKarticuIStanjeIzPrijemaIOtpreme()
        Sifarnici()
        ' Receipt: 10 units at 5, value 50. The issue below takes 4 units, value 20, one day
        ' later.
        TestDb.Upis("INSERT INTO MagPri (Firma, Magacin, BrojDokumenta, RB, DatDokumenta, Konto, Vd, Nalog, Vp, SifKomitenta, Sifarnik, SifArtikla, Kolicina, VpCena, VPVrednost, DatumS) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)", _
             vlngSIFRA_FIRME, vlngSIFRA_RAC, 1, 1, New Date(TestDb.Godina, 1, 1), "1010", 1, 1, 1, 1, vlngSifarnik, "A1", 10, 5, 50, Now)
        TestDb.Upis("INSERT INTO MagOtp (Firma, Magacin, BrojDokumenta, RB, DatDokumenta, Konto, Vd, Nalog, Vp, SifKomitenta, Sifarnik, SifArtikla, Kolicina, Cena, VPVrednost, DatumS) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)", _
             vlngSIFRA_FIRME, vlngSIFRA_RAC, 1, 1, New Date(TestDb.Godina, 1, 2), "1010", 1, 1, 2, 1, vlngSifarnik, "A1", 4, 5, 20, Now)
        Dim f As frmMagObrada = TestDb.Prikazi(New frmMagObrada)
        TestDb.Unesi(f, TestDb.Danas("T1", "T2", "T3"))
        TestDb.Pozovi(f, "cmdObradi_Click")
        f.Close()
        Assert.Equal(2, TestDb.Redovi("SELECT * FROM MagKartica WHERE Firma = ?", vlngSIFRA_FIRME).Rows.Count)
        Dim s = TestDb.Redovi("SELECT * FROM MagStanje WHERE Firma = ? AND SifArtikla = ?", vlngSIFRA_FIRME, "A1").Rows(0)
        ' Worked numbers: 10 − 4 = 6 units and 50 − 20 = 30 in value, so the average cost is 30 /
        ' 6 = 5.
        Assert.Equal(6.0, CDbl(s("Ulaz")) - CDbl(s("Izlaz")))
        Assert.Equal(30.0, CDbl(s("Dug")) - CDbl(s("Pot")))
        Assert.Equal(5.0, CDbl(s("NabCena")))
    End Sub
End Class
