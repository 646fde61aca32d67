''' <summary>
''' The automatic posting kinds that run the saved queries GKKontiranje*1/2 and
''' GkKontiranjeSpajanjeUp/In (src/Baza/upiti-queries-gk.sql).
''' </summary>
Public Class UpitiGkTests

    ''' <summary>
    ''' A wholesale calculation with a line of tariff 1 and a line of tariff 2 (special rate): the
    ''' second rate's VAT goes to its own account through the merge, and the voucher balances.
    ''' </summary>
    <Fact>
    Public Sub KontiranjeKalkulacijeRazdvajaStopeIPraviUravnotezenNalog()
        TestDb.Prijavi()
        Dim linija = "INSERT INTO RobKalV (Firma, Magacin, BrojDokumenta, RB, DatDokumenta, Konto, Vd, Nalog, Vp, SifKomitenta, BrojFakture, IznosFakture, DatumValute, SifArtikla, Kolicina, Tb, PPor1Iznos, NabVrednost, MarzaIznos, VpVrednost, AvansnaS) " & _
            "VALUES (?, ?, 7, ?, ?, '1320', 1, 1, 1, 1, 'F-7', 175, ?, ?, 1, ?, ?, ?, ?, ?, 0)"
        TestDb.Upis(linija, vlngSIFRA_FIRME, vlngSIFRA_RAC, 1, Today, Today, "A1", 1, 20, 100, 20, 120)
        TestDb.Upis(linija, vlngSIFRA_FIRME, vlngSIFRA_RAC, 2, Today, Today, "A2", 2, 5, 50, 10, 60)
        TestDb.Sablon("KontoPot = '4350', KontoDug1 = '2700', KontoDug2 = '2710', KontoPot4 = '1329', KontoDug5 = '1320'")

        TestDb.Kontiraj("01-Kalkulacija na veliko", 3, 7)

        Dim t = TestDb.Redovi("SELECT Konto, SUM(Dug) AS D, SUM(Pot) AS P, MAX(SifAnal) AS A FROM GkNalog WHERE Firma = ? AND Vd = 1 AND Nalog = 3 GROUP BY Konto ORDER BY Konto", vlngSIFRA_FIRME)
        Assert.Equal({"1320", "1329", "2700", "2710", "4350"}, t.Rows.Cast(Of DataRow).Select(Function(r) CStr(r("Konto"))).ToArray())
        Assert.Equal({180.0, 0.0, 20.0, 5.0, 0.0}, t.Rows.Cast(Of DataRow).Select(Function(r) CDbl(r("D"))).ToArray())
        Assert.Equal({0.0, 30.0, 0.0, 0.0, 175.0}, t.Rows.Cast(Of DataRow).Select(Function(r) CDbl(r("P"))).ToArray())
        Assert.Equal(1, CInt(t.Rows(4)("A")))
        Assert.True(CBool(TestDb.Redovi("SELECT Proknjizen FROM RobKalV WHERE Firma = ? AND BrojDokumenta = 7", vlngSIFRA_FIRME).Rows(0)(0)))
    End Sub

    ''' <summary>
    ''' Wholesale calculation 7 on two accounts (1320: 100 + margin 20 + VAT 20, 1321: 50 + 10 + 10,
    ''' invoice 180): the gap booked for the first row is evened out by the second, and the voucher balances.
    ''' </summary>
    <Fact>
    Public Sub KontiranjeKalkulacijeNaDvaKontaPraviUravnotezenNalog()
        TestDb.Prijavi()
        Kalkulacija(7, 1, "1320", 20, 100, 20, 120)
        Kalkulacija(7, 2, "1321", 10, 50, 10, 60)
        TestDb.Sablon(SablonKalkulacije)
        TestDb.Upis("UPDATE GkSablon SET Konto = '1321'")
        TestDb.Sablon(SablonKalkulacije)
        TestDb.Kontiraj("01-Kalkulacija na veliko", 3, 7)
        Dim t = TestDb.Redovi("SELECT SUM(Dug), SUM(Pot) FROM GkNalog WHERE Firma = ? AND Vd = 1 AND Nalog = 3", vlngSIFRA_FIRME)
        Assert.Equal({210.0, 210.0}, {CDbl(t.Rows(0)(0)), CDbl(t.Rows(0)(1))})
        Assert.True(CBool(TestDb.Redovi("SELECT Proknjizen FROM RobKalV WHERE Firma = ? AND BrojDokumenta = 7", vlngSIFRA_FIRME).Rows(0)(0)))
    End Sub

    ''' <summary>
    ''' Calculation 7 ends with a row on account 1321, which has no template: calculation 8 after it
    ''' is still posted with its own lines, its supplier's among them.
    ''' </summary>
    <Fact>
    Public Sub KontiranjeBezSablonaZaPoslednjiRedNeKvariSledecuKalkulaciju()
        TestDb.Prijavi()
        Kalkulacija(7, 1, "1320", 20, 100, 20, 120)
        Kalkulacija(7, 2, "1321", 10, 50, 10, 60)
        Kalkulacija(8, 1, "1320", 20, 100, 20, 120)
        TestDb.Sablon(SablonKalkulacije)
        TestDb.Kontiraj("01-Kalkulacija na veliko", 3, 7, 8)
        Dim t = TestDb.Redovi("SELECT Konto, SUM(Dug), SUM(Pot) FROM GkNalog WHERE Firma = ? AND Vd = 1 AND Nalog = 3 AND BrDok = 'F-8' GROUP BY Konto ORDER BY Konto", vlngSIFRA_FIRME)
        Assert.Equal({"1320 120 0", "1329 0 20", "2700 20 0", "4350 0 120"}, t.Rows.Cast(Of DataRow).Select(Function(r) r(0) & " " & CDbl(r(1)) & " " & CDbl(r(2))).ToArray())
        Assert.True(CBool(TestDb.Redovi("SELECT Proknjizen FROM RobKalV WHERE Firma = ? AND BrojDokumenta = 8", vlngSIFRA_FIRME).Rows(0)(0)))
    End Sub

    Private Const SablonKalkulacije As String = "KontoPot = '4350', KontoDug1 = '2700', KontoPot4 = '1329', KontoDug5 = '1320'"

    ''' <summary>Line <paramref name="rb"/>, of tariff 1, of wholesale calculation F-<paramref name="broj"/>, whose invoice is 180 (7) or 120 (8).</summary>
    Private Shared Sub Kalkulacija(ByVal broj As Integer, ByVal rb As Integer, ByVal konto As String, ByVal porez As Double, ByVal nabavna As Double, ByVal marza As Double, ByVal vp As Double)
        TestDb.Upis("INSERT INTO RobKalV (Firma, Magacin, BrojDokumenta, RB, DatDokumenta, Konto, Vd, Nalog, Vp, SifKomitenta, BrojFakture, IznosFakture, DatumValute, SifArtikla, Kolicina, Tb, PPor1Iznos, NabVrednost, MarzaIznos, VpVrednost, AvansnaS) " & _
            "VALUES (?, ?, ?, ?, ?, ?, 1, 1, 1, 1, ?, ?, ?, 'A1', 1, 1, ?, ?, ?, ?, 0)", vlngSIFRA_FIRME, vlngSIFRA_RAC, broj, rb, Today, konto, "F-" & broj, If(broj = 7, 180, 120), Today, porez, nabavna, marza, vp)
    End Sub

    ''' <summary>
    ''' Posting work order 1 (4 of product P1, whose normative takes 2.5 of material M1) makes
    ''' requisition 1 in the materials warehouse: 10 of M1 at its purchase price 8, taken off its stock.
    ''' </summary>
    <Fact>
    Public Sub KnjizenjeRadnogNalogaPraviTrebovanjePoNormativu()
        TestDb.Prijavi()
        TestDb.Upis("INSERT INTO RobNormativ (Firma, SifArtikla, SifMaterijala, Sifarnik, UtrJm, Rezerva, Grupa, Indikator) VALUES (?, 'P1', 'M1', ?, '2.5', '0', 0, '')", vlngSIFRA_FIRME, vlngSifarnik)
        TestDb.Upis("INSERT INTO RobRadniNalog (Firma, Magacin, BrojDokumenta, RB, DatDokumenta, MagacinMaterijala, Proknjizen, Sifarnik, SifArtikla, Kolicina) VALUES (?, ?, 1, 1, ?, 500, False, ?, 'P1', 4)", vlngSIFRA_FIRME, vlngSIFRA_RAC, Today, vlngSifarnik)
        TestDb.Upis("INSERT INTO RobCene (Firma, Magacin, Konto, SifArtikla, Sifarnik, Ulaz, Izlaz, Dug, Pot, NabCena, CenaVeliko, DatVeliko) VALUES (?, 500, '1010', 'M1', ?, 100, 0, 800, 0, 8, 8, ?)", vlngSIFRA_FIRME, vlngSifarnik, Today)
        Dim f As frmRobRadniNKnjizi = TestDb.Prikazi(New frmRobRadniNKnjizi)
        TestDb.Pozovi(f, "Knjizi_Click")
        f.Close()
        Dim t = TestDb.Redovi("SELECT * FROM RobTrebovanja WHERE Firma = ? AND Magacin = 500 AND BrojDokumenta = 1", vlngSIFRA_FIRME)
        Assert.Equal(1, t.Rows.Count)
        Assert.Equal({"M1", "1010"}, {CStr(t.Rows(0)("SifArtikla")), CStr(t.Rows(0)("Konto"))})
        Assert.Equal({1.0, 10.0, 8.0, 80.0}, {CDbl(t.Rows(0)("RB")), CDbl(t.Rows(0)("Kolicina")), CDbl(t.Rows(0)("Cena")), CDbl(t.Rows(0)("NabVrednost"))})
        Assert.True(CBool(TestDb.Redovi("SELECT Proknjizen FROM RobRadniNalog WHERE Firma = ? AND BrojDokumenta = 1", vlngSIFRA_FIRME).Rows(0)(0)))
        Assert.Equal(10.0, CDbl(TestDb.Redovi("SELECT Izlaz FROM RobCene WHERE Firma = ? AND Magacin = 500 AND SifArtikla = 'M1'", vlngSIFRA_FIRME).Rows(0)(0)))
    End Sub

    ''' <summary>
    ''' With two unposted work orders, the highest (2, materials from warehouse 400) is posted and
    ''' its material comes off warehouse 400's stock, not off that of the highest warehouse of all
    ''' unposted orders (500, of order 1).
    ''' </summary>
    <Fact>
    Public Sub KnjizenjeRadnogNalogaUzimaMagacinNajvecegNaloga()
        TestDb.Prijavi()
        TestDb.Upis("INSERT INTO RobNormativ (Firma, SifArtikla, SifMaterijala, Sifarnik, UtrJm, Rezerva, Grupa, Indikator) VALUES (?, 'P1', 'M1', ?, '2.5', '0', 0, '')", vlngSIFRA_FIRME, vlngSifarnik)
        For Each n In {New Object() {1, 500}, New Object() {2, 400}}
            TestDb.Upis("INSERT INTO RobRadniNalog (Firma, Magacin, BrojDokumenta, RB, DatDokumenta, MagacinMaterijala, Proknjizen, Sifarnik, SifArtikla, Kolicina) VALUES (?, ?, ?, 1, ?, ?, False, ?, 'P1', 4)", vlngSIFRA_FIRME, vlngSIFRA_RAC, n(0), Today, n(1), vlngSifarnik)
        Next
        TestDb.Upis("INSERT INTO RobCene (Firma, Magacin, Konto, SifArtikla, Sifarnik, Ulaz, Izlaz, Dug, Pot, NabCena, CenaVeliko, DatVeliko) VALUES (?, 400, '1010', 'M1', ?, 100, 0, 800, 0, 8, 8, ?)", vlngSIFRA_FIRME, vlngSifarnik, Today)
        Dim f As frmRobRadniNKnjizi = TestDb.Prikazi(New frmRobRadniNKnjizi)
        TestDb.Pozovi(f, "Knjizi_Click")
        f.Close()
        Assert.Equal(1, TestDb.Redovi("SELECT * FROM RobTrebovanja WHERE Firma = ? AND Magacin = 400 AND BrojDokumenta = 1", vlngSIFRA_FIRME).Rows.Count)
        Assert.Equal(10.0, CDbl(TestDb.Redovi("SELECT Izlaz FROM RobCene WHERE Firma = ? AND Magacin = 400 AND SifArtikla = 'M1'", vlngSIFRA_FIRME).Rows(0)(0)))
    End Sub

    ''' <summary>
    ''' A shop's day of takings (cash 120 = sales 100 + VAT 20) posted as kind 12: cash on the
    ''' debit side, sales and VAT on the credit side, a balanced voucher, and the day marked posted.
    ''' </summary>
    <Fact>
    Public Sub KontiranjePazaraPraviUravnotezenNalog()
        TestDb.Prijavi(1)
        TestDb.Upis("INSERT INTO RobPazarProd (Firma, Magacin, BrojDokumenta, RB, DatDokumenta, Konto, Vp, BrojFiskIsecka, Gotovina, PrometOpstaStopa, PdvOpstaStopa, NazivTabele) VALUES (?, ?, 4, 1, ?, '1320', 1, '17', 120, 100, 20, 'RobPazarProd')", vlngSIFRA_FIRME, vlngSIFRA_RAC, Today)
        TestDb.Sablon("KontoDug = '2430', KontoPot5 = '4700', KontoPot10 = '6040'")

        TestDb.Kontiraj("12-Pazar", 3, 4)

        Dim t = TestDb.Redovi("SELECT Konto, SUM(Dug), SUM(Pot) FROM GkNalog WHERE Firma = ? AND Vd = 1 AND Nalog = 3 GROUP BY Konto ORDER BY Konto", vlngSIFRA_FIRME)
        Assert.Equal({"2430 120 0", "4700 0 20", "6040 0 100"}, t.Rows.Cast(Of DataRow).Select(Function(r) r(0) & " " & CDbl(r(1)) & " " & CDbl(r(2))).ToArray())
        Assert.True(CBool(TestDb.Redovi("SELECT Proknjizen FROM RobPazarProd WHERE Firma = ? AND BrojDokumenta = 4", vlngSIFRA_FIRME).Rows(0)(0)))
    End Sub
End Class
