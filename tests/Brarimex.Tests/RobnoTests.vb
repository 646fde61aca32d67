''' <summary>
''' The ROBNO menu's documents reached through the document list frmGridDok, their printing through
''' frmRobStampaDok, and the merchandise reports and stock rebuilds. Modal forms are driven by TestDb.Kad.
''' </summary>
Public Class RobnoTests

    ''' <summary>Supplier/customer 1 and articles A1, A2 (tariff 1) after logging into object <paramref name="tip"/>.</summary>
    Private Shared Sub Sifarnici(Optional ByVal tip As Integer = 0)
        ' The asserted record selection formulas, such as {RobKalV.Magacin}=100, show the
        ' warehouse code that vlngSIFRA_RAC holds after this login with the default tip of 0.
        ' ListaDokumenataPoVrsti passes 2 instead for the production layout.
        TestDb.Prijavi(tip)
        ' This is partner code 1. PrometPoKomitentuIArtiklu reads the name back as Komitent, the
        ' "DOB" name search in TrazenjePoNazivuSaSaldomIStanjem finds it, and the rows written
        ' directly refer to it through SifKomitenta = 1.
        TestDb.Komitent("DOBAVLJAC DOO")
        TestDb.Artikli()
    End Sub

    ''' <summary>Wholesale costing header: supplier 1, invoice F-1 of 500, account 1320.</summary>
    Private Shared Sub ZaglavljeKalV(ByVal f As Form)
        ' T1 receives the code kept in vlngSIFRA_RAC, the same value the RobKalV queries later
        ' filter Magacin by. The form fills T2 by itself, so the next line accepts that value by
        ' typing back its current text, and leaves T3 empty.
        TestDb.Unesi(f, "T1=" & vlngSIFRA_RAC)
        TestDb.Unesi(f, "T2=" & TestDb.Polje(f, "T2").Text, "T3=")
        ' TestDb.Danas fills three fields with today's date, here T4 to T6 for the document and
        ' later T12 to T14 for the invoice.
        TestDb.Unesi(f, TestDb.Danas("T4", "T5", "T6"))
        ' T9 is accepted as offered, the same way as T2. T10 = 1 is the supplier, as the F1 search
        ' in TrazenjePoNazivuSaSaldomIStanjem confirms by leaving "1" in T10. T11 carries the
        ' invoice number F-1.
        TestDb.Unesi(f, "T7=1", "T8=1", "T9=" & TestDb.Polje(f, "T9").Text, "T10=1", "T11=F-1")
        TestDb.Unesi(f, TestDb.Danas("T12", "T13", "T14"))
        ' T15 is the invoice amount of 500 and T23 the stock account 1320, the same account
        ' NaStanju stocks. TroskoviBezIznosaFaktureNeKvareCenu puts 50 into T16 as costs; here
        ' every field from T16 to T22 is zeroed or emptied.
        TestDb.Unesi(f, "T15=500", "T16=0", "T17=0", "T18=0", "T19=", "T20=", "T21=", "T22=0", "T23=1320")
    End Sub

    ''' <summary>
    ''' Enters one costing line: T24 is the article, T25 the quantity, T26 the purchase price and
    ''' T30 the wholesale price, with the fields in between set to 0. Entering T24 again starts a
    ''' new line, as the two calls in a row in the first test leave two RobKalV rows.
    ''' </summary>
    Private Shared Sub StavkaKalV(ByVal f As Form, ByVal artikal As String, ByVal kolicina As Integer, ByVal cena As Integer, ByVal vpCena As Integer)
        TestDb.Unesi(f, "T24=" & artikal, "T25=" & kolicina, "T26=" & cena, "T27=0", "T28=0", "T29=0", "T30=" & vpCena, "T31=0", "T32=0")
    End Sub

    ''' <summary>In the open document list: selects the first row and opens it, as a double click does.</summary>
    Private Shared Sub OtvoriPrvi(ByVal g As Form)
        ' The row is chosen by setting the shared Ee to cell (0, 0) before the click handler runs.
        ' This only works while the list actually has a first row.
        Ee = New DataGridViewCellEventArgs(0, 0)
        ' The document opens in its entry form, so every caller has already registered a Kad
        ' handler for that form before starting the menu.
        TestDb.Pozovi(g, "cmdIspravka_Click")
    End Sub

    ''' <summary>Prints from the list (main layout or specification) and hands on the report that the viewer got.</summary>
    Private Shared Sub Stampaj(ByVal g As Form, ByVal dugme As String, ByVal izvestaj As Action(Of CrystalDecisions.CrystalReports.Engine.ReportDocument))
        ' The handler has to be registered before the list button is pressed, because
        ' frmRobStampaDok opens modally inside that button's call. It shows the report, passes the
        ' viewer's ReportDocument on to izvestaj, and closes the print form so the button call can
        ' return.
        TestDb.Kad("frmRobStampaDok", Sub(s)
                                          TestDb.Pozovi(s, "cmdPrikazi_Click")
                                          izvestaj(TestDb.Polje(s, "CrystalReportViewer1").Report)
                                          s.Close()
                                      End Sub)
        TestDb.Pozovi(g, dugme)
    End Sub

    ''' <summary>
    ''' A wholesale costing makes a full round trip. The list opens an empty frmROBKalV with two
    ''' lines, the list then reopens the saved document, F6 corrects the A2 line from 3 to 4 pieces,
    ''' and a third list round prints it. The three frmGridDok handlers are used in the order they
    ''' are registered here.
    ''' </summary>
    <Fact>
    Public Sub KalkulacijaNaVelikoIzListeDokumenata()
        Sifarnici()
        Dim lista As DataTable = Nothing
        Dim rpt As CrystalDecisions.CrystalReports.Engine.ReportDocument = Nothing
        ' Every handler is only registered at this point; none of them runs until the menu item is
        ' started below.
        TestDb.Kad("frmGridDok", Sub(g) TestDb.Pozovi(g, "cmdUnos_Click"))
        TestDb.Kad("frmROBKalV", Sub(f)
                                     ZaglavljeKalV(f)
                                     StavkaKalV(f, "A1", 2, 100, 150)
                                     StavkaKalV(f, "A2", 3, 100, 120)
                                     f.Close()
                                 End Sub)
        TestDb.Kad("frmGridDok", Sub(g) OtvoriPrvi(g))
        TestDb.Kad("frmROBKalV", Sub(f)
                                     ' F6 goes through T1_KeyDown with T24 as the sender. The A2
                                     ' line entered next then replaces the earlier A2 line instead
                                     ' of adding a third row, as the row count of 2 checks.
                                     TestDb.Taster(f, "T1_KeyDown", TestDb.Polje(f, "T24"), "", Keys.F6)
                                     StavkaKalV(f, "A2", 4, 100, 120)
                                     f.Close()
                                 End Sub)
        TestDb.Kad("frmGridDok", Sub(g)
                                     ' The list's DataSource is captured while the form is still
                                     ' open, so its row count can be checked after all forms are
                                     ' closed.
                                     lista = TestDb.Polje(g, "DataGridView1").DataSource
                                     Stampaj(g, "cmdStampa_Click", Sub(r) rpt = r)
                                     g.Close()
                                 End Sub)
        Dim meni As New frmRob
        ' Starting the menu item runs the queued handlers in sequence: list, new entry, list,
        ' correction, list, then print.
        TestDb.Pokreni(Sub() meni.mnuKalv_Click(meni, EventArgs.Empty))
        Dim t = TestDb.Redovi("SELECT * FROM RobKalV WHERE Firma = ? AND Magacin = ? ORDER BY RB", vlngSIFRA_FIRME, vlngSIFRA_RAC)
        Assert.Equal(2, t.Rows.Count)
        ' 300 is the wholesale value of the first line: 2 pieces of A1 at the wholesale price 150.
        Assert.Equal(300.0, CDbl(t.Rows(0)("VpVrednost")))
        ' The second row is the corrected A2 line, with 4 pieces rather than the 3 first entered.
        Assert.Equal(4.0, CDbl(t.Rows(1)("Kolicina")))
        ' A1 shows the 2 pieces received. For A2 the stock rows show 4 rather than 3 + 4 = 7, so
        ' the correction replaced the old quantity in stock as well.
        Assert.Equal(2.0, CDbl(TestDb.Lager("A1")("Ulaz")))
        Assert.Equal(4.0, CDbl(TestDb.Lager("A2")("Ulaz")))
        ' Both entry rounds belong to one document, so the list has a single row.
        Assert.Equal(1, lista.Rows.Count)
        Assert.IsType(Of rptRobKalV2)(rpt)
        ' The print covers only document 1: the number range runs from 1 to 1 within firm 1 and
        ' warehouse 100.
        Assert.Equal("{RobKalV.Firma}=1 and {RobKalV.Magacin}=100 and {RobKalV.BrojDokumenta}>=1 and {RobKalV.BrojDokumenta}<=1", rpt.RecordSelectionFormula)
    End Sub

    ''' <summary>Puts 10 of each article in stock in the logged-in warehouse at 100.</summary>
    Private Shared Sub NaStanju(ByVal ParamArray artikli() As String)
        ' Each row is on account 1320 and dated 1 January of TestDb.Godina, with price 100, 10 in
        ' and 0 out, debit 1000 = 10 × 100 and purchase price 80. The tests that take stock out of
        ' these rows check their results against the 10 written here.
        For Each a In artikli
            TestDb.Upis("INSERT INTO RobCene (Firma, Magacin, Konto, SifArtikla, DatVeliko, CenaVeliko, MarzaVeliko, Ztv, Ulaz, Izlaz, Dug, Pot, NabCena, Bpos, Imar, Omar, MarzaIznos, Sifarnik, Korisnik) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)", _
                 vlngSIFRA_FIRME, vlngSIFRA_RAC, "1320", a, New Date(TestDb.Godina, 1, 1), 100, 0, 0, 10, 0, 1000, 0, 80, 0, 0, 0, 0, vlngSifarnik, "test")
        Next
    End Sub

    ''' <summary>
    ''' From the ROBNO menu item: a new document through the list, entered by <paramref name="unos"/>,
    ''' then the list's rows and the report that printing from the list gave.
    ''' </summary>
    Private Shared Sub KrozListu(ByVal meni As Action, ByVal forma As String, ByVal unos As Action(Of Form), ByRef lista As DataTable, ByRef rpt As CrystalDecisions.CrystalReports.Engine.ReportDocument, Optional ByVal dugme As String = "cmdStampa_Click")
        ' Visual Basic lambdas cannot use the ByRef parameters lista and rpt. The handlers
        ' therefore fill these locals, which are copied into the parameters once the menu run has
        ' returned.
        Dim l As DataTable = Nothing
        Dim r As CrystalDecisions.CrystalReports.Engine.ReportDocument = Nothing
        ' The handlers are queued in this order: the list starts entry, the entry form runs unos
        ' and closes, the list appears again, prints through dugme and closes, which lets the menu
        ' call return.
        TestDb.Kad("frmGridDok", Sub(g) TestDb.Pozovi(g, "cmdUnos_Click"))
        TestDb.Kad(forma, Sub(f)
                              unos(f)
                              f.Close()
                          End Sub)
        TestDb.Kad("frmGridDok", Sub(g)
                                     l = TestDb.Polje(g, "DataGridView1").DataSource
                                     Stampaj(g, dugme, Sub(x) r = x)
                                     g.Close()
                                 End Sub)
        ' Only here do the registered handlers run, as the menu item opens each form in turn.
        TestDb.Pokreni(meni)
        ' At this point l and r hold whatever the handlers stored; they stay Nothing if the
        ' matching form never appeared.
        lista = l
        rpt = r
    End Sub

    ''' <summary>
    ''' Enters the header shared by the internal invoice, transfer, other document and levelling
    ''' forms: the warehouse in T1, T2 and T9 accepted as offered, today's date in T4 to T6, and 1
    ''' in T7 and T8. Each caller goes on from T10, whose meaning differs from form to form.
    ''' </summary>
    Private Shared Sub Zaglavlje(ByVal f As Form)
        TestDb.Unesi(f, "T1=" & vlngSIFRA_RAC)
        TestDb.Unesi(f, "T2=" & TestDb.Polje(f, "T2").Text, "T3=")
        TestDb.Unesi(f, TestDb.Danas("T4", "T5", "T6"))
        TestDb.Unesi(f, "T7=1", "T8=1", "T9=" & TestDb.Polje(f, "T9").Text)
    End Sub

    ''' <summary>
    ''' An internal invoice to shop 200 takes stock out of this warehouse and puts it into the
    ''' shop's price rows under account 1340.
    ''' </summary>
    <Fact>
    Public Sub InterniRacunProdavniciIzListeDokumenata()
        Sifarnici()
        NaStanju("A1", "A2")
        Dim lista As DataTable = Nothing, rpt As CrystalDecisions.CrystalReports.Engine.ReportDocument = Nothing
        Dim meni As New frmRob
        KrozListu(Sub() meni.mnuInterniRacun_Click(meni, EventArgs.Empty), "frmRobIntRac", _
                  Sub(f)
                      Zaglavlje(f)
                      ' T10 names the shop and T11 the issuing account. In each line T12 is the
                      ' article, T13 the quantity and T16 the shop price, which is checked against
                      ' the 130 entered for A2.
                      TestDb.Unesi(f, "T10=200", "T11=1320")
                      TestDb.Unesi(f, "T12=A1", "T13=2", "T14=100", "T15=0", "T16=150")
                      TestDb.Unesi(f, "T12=A2", "T13=3", "T14=100", "T15=0", "T16=130")
                  End Sub, lista, rpt)
        Dim t = TestDb.Redovi("SELECT * FROM RobIRac WHERE Firma = ? AND Magacin = ? ORDER BY RB", vlngSIFRA_FIRME, vlngSIFRA_RAC)
        Assert.Equal(2, t.Rows.Count)
        Assert.Equal(200, CInt(t.Rows(0)("Prodavnica")))
        ' 8 = the 10 stocked by NaStanju − the 2 issued. The issue lowers Ulaz rather than raising
        ' Izlaz.
        Assert.Equal(8.0, CDbl(TestDb.Lager("A1")("Ulaz")))
        ' Shop stock is kept in RobCene with the shop code 200 as the warehouse and account 1340.
        Dim prodavnica = TestDb.Redovi("SELECT * FROM RobCene WHERE Firma = ? AND Magacin = ? AND Konto = ? AND SifArtikla = ?", vlngSIFRA_FIRME, 200, "1340", "A2").Rows(0)
        Assert.Equal(3.0, CDbl(prodavnica("Ulaz")))
        ' The shop's price is the 130 entered for A2, not the warehouse price of 100.
        Assert.Equal(130.0, CDbl(prodavnica("CenaVeliko")))
        Assert.Equal(1, lista.Rows.Count)
        Assert.IsType(Of rptRobIRac)(rpt)
    End Sub

    ''' <summary>
    ''' A transfer to warehouse 400 lowers Ulaz at the source and creates the received stock in
    ''' warehouse 400 under account 1330.
    ''' </summary>
    <Fact>
    Public Sub MedjumagacinskiPrenosIzListeDokumenata()
        Sifarnici()
        NaStanju("A1", "A2")
        Dim lista As DataTable = Nothing, rpt As CrystalDecisions.CrystalReports.Engine.ReportDocument = Nothing
        Dim meni As New frmRob
        KrozListu(Sub() TestDb.Pozovi(meni, "mnuRobMedj_Click"), "frmRobMedj", _
                  Sub(f)
                      Zaglavlje(f)
                      ' T10 is the receiving warehouse, T11 is left empty, and T12 is the source
                      ' account.
                      TestDb.Unesi(f, "T10=400", "T11=", "T12=1320")
                      TestDb.Unesi(f, "T13=A1", "T14=2", "T15=100")
                      TestDb.Unesi(f, "T13=A2", "T14=3", "T15=100")
                  End Sub, lista, rpt)
        Dim t = TestDb.Redovi("SELECT * FROM RobMedj WHERE Firma = ? AND Magacin = ? ORDER BY RB", vlngSIFRA_FIRME, vlngSIFRA_RAC)
        Assert.Equal(2, t.Rows.Count)
        Assert.Equal(400, CInt(t.Rows(0)("MagacinU")))
        ' 10 − 2 = 8, the same arithmetic as in the internal invoice.
        Assert.Equal(8.0, CDbl(TestDb.Lager("A1")("Ulaz")))
        ' On the receiving side, 3 pieces of A2 sit in warehouse 400 under account 1330, not under
        ' the source account 1320.
        Assert.Equal(3.0, CDbl(TestDb.Redovi("SELECT Ulaz FROM RobCene WHERE Firma = ? AND Magacin = ? AND Konto = ? AND SifArtikla = ?", vlngSIFRA_FIRME, 400, "1330", "A2").Rows(0)(0)))
        Assert.Equal(1, lista.Rows.Count)
        Assert.IsType(Of rptRobMedj)(rpt)
    End Sub

    ''' <summary>Correcting the header of a transfer (1320 to warehouse 400 under 1330) keeps the received stock under 1330.</summary>
    <Fact>
    Public Sub MedjumagacinskiPrenosIspravkaZaglavljaCuvaKontoPrijema()
        Sifarnici()
        NaStanju("A1")
        Dim lista As DataTable = Nothing, rpt As CrystalDecisions.CrystalReports.Engine.ReportDocument = Nothing
        Dim meni As New frmRob
        KrozListu(Sub() TestDb.Pozovi(meni, "mnuRobMedj_Click"), "frmRobMedj", _
                  Sub(f)
                      Zaglavlje(f)
                      TestDb.Unesi(f, "T10=400", "T11=", "T12=1320")
                      TestDb.Unesi(f, "T13=A1", "T14=2", "T15=100")
                      ' Correction mode followed by a header correction with no changes entered.
                      ' The stock received in warehouse 400 has to come out as it was before.
                      TestDb.Pozovi(f, "cmdIspravka_Click")
                      TestDb.Pozovi(f, "cmdIspravkaZaglavlja_Click")
                  End Sub, lista, rpt)
        ' Every nonzero A1 row in warehouse 400 is read whatever its account, so a copy under 1320
        ' would show up as a second entry in the array.
        Dim t = TestDb.Redovi("SELECT Konto, Ulaz FROM RobCene WHERE Firma = ? AND Magacin = ? AND SifArtikla = 'A1' AND Ulaz <> 0", vlngSIFRA_FIRME, 400)
        ' Exactly one row is expected: account 1330 with the 2 pieces.
        Assert.Equal({"1330 2"}, t.Rows.Cast(Of DataRow).Select(Function(r) r(0) & " " & CDbl(r(1))).ToArray())
    End Sub

    ''' <summary>
    ''' The "other" goods document is printed from the list as a specification through cmdSpec_Click
    ''' rather than cmdStampa_Click.
    ''' </summary>
    <Fact>
    Public Sub OstaliRobniDokumentIzListeDokumenata()
        Sifarnici()
        NaStanju("A1", "A2")
        Dim lista As DataTable = Nothing, rpt As CrystalDecisions.CrystalReports.Engine.ReportDocument = Nothing
        Dim meni As New frmRob
        KrozListu(Sub() TestDb.Pozovi(meni, "mnuOstalo_Click"), "frmRobOstalo", _
                  Sub(f)
                      Zaglavlje(f)
                      TestDb.Unesi(f, "T10=1", "T11=", "T12=1320")
                      ' A line is either an entry in T14 or an exit in T15, with the matching
                      ' value in T17 or T18. Here A1 enters 2 pieces with value 200 = 2 × 100, and
                      ' A2 leaves 3 pieces with value 300 = 3 × 100 and T14 at 0.
                      TestDb.Unesi(f, "T13=A1", "T14=2", "T15=", "T16=100", "T17=200", "T18=")
                      TestDb.Unesi(f, "T13=A2", "T14=0", "T15=3", "T16=100", "T17=0", "T18=300")
                  End Sub, lista, rpt, "cmdSpec_Click")
        Dim t = TestDb.Redovi("SELECT * FROM RobOst WHERE Firma = ? AND Magacin = ? ORDER BY RB", vlngSIFRA_FIRME, vlngSIFRA_RAC)
        Assert.Equal(2, t.Rows.Count)
        ' 12 = the 10 stocked + the 2 entered.
        Assert.Equal(12.0, CDbl(TestDb.Lager("A1")("Ulaz")))
        ' The A2 exit is recorded in Izlaz, unlike the internal invoice and the transfer, which
        ' lower Ulaz.
        Assert.Equal(3.0, CDbl(TestDb.Lager("A2")("Izlaz")))
        Assert.Equal(1, lista.Rows.Count)
        Assert.IsType(Of rptRobOstSpec)(rpt)
        ' The specification is selected with the same document range formula as the costing print.
        Assert.Equal("{RobOst.Firma}=1 and {RobOst.Magacin}=100 and {RobOst.BrojDokumenta}>=1 and {RobOst.BrojDokumenta}<=1", rpt.RecordSelectionFormula)
    End Sub

    ''' <summary>Correcting the header of a document whose lines are on two accounts leaves each account's stock as it was.</summary>
    <Fact>
    Public Sub IspravkaZaglavljaOstalogDokumentaCuvaStanjePoKontima()
        Sifarnici()
        NaStanju("A1")
        Dim lista As DataTable = Nothing, rpt As CrystalDecisions.CrystalReports.Engine.ReportDocument = Nothing
        Dim meni As New frmRob
        KrozListu(Sub() TestDb.Pozovi(meni, "mnuOstalo_Click"), "frmRobOstalo", _
                  Sub(f)
                      Zaglavlje(f)
                      TestDb.Unesi(f, "T10=1", "T11=", "T12=1320")
                      TestDb.Unesi(f, "T13=A1", "T14=2", "T15=", "T16=100", "T17=200", "T18=")
                      ' Typing T12 again before the second line moves that line to account 1330,
                      ' so the document holds lines on two accounts.
                      TestDb.Unesi(f, "T12=1330", "T13=A2", "T14=3", "T15=", "T16=100", "T17=300", "T18=")
                      TestDb.Pozovi(f, "cmdIspravka_Click")
                      TestDb.Pozovi(f, "cmdIspravkaZaglavlja_Click")
                  End Sub, lista, rpt)
        ' After the header correction A1 still shows 12 = 10 + 2 on 1320, and A2 still shows 3 on
        ' 1330.
        Assert.Equal(12.0, CDbl(TestDb.Lager("A1")("Ulaz")))
        Assert.Equal(3.0, CDbl(TestDb.Lager("A2", "1330")("Ulaz")))
    End Sub

    ''' <summary>
    ''' A levelling changes the wholesale price of stock on hand and posts the price difference to
    ''' the stock value.
    ''' </summary>
    <Fact>
    Public Sub NivelacijaNaVelikoIzListeDokumenata()
        Sifarnici()
        NaStanju("A1", "A2")
        Dim lista As DataTable = Nothing, rpt As CrystalDecisions.CrystalReports.Engine.ReportDocument = Nothing
        Dim meni As New frmRob
        KrozListu(Sub() TestDb.Pozovi(meni, "mnuNIVALACIJE_Click"), "frmRobNivelacija", _
                  Sub(f)
                      Zaglavlje(f)
                      TestDb.Unesi(f, "T10=1320")
                      ' T11 is the article, T12 the quantity of 10, T13 the old price and T14 the
                      ' new one. A1 goes up from 100 to 110, and A2 comes down to 90.
                      TestDb.Unesi(f, "T11=A1", "T12=10", "T13=100", "T14=110")
                      TestDb.Unesi(f, "T11=A2", "T12=10", "T13=100", "T14=90")
                  End Sub, lista, rpt)
        Dim t = TestDb.Redovi("SELECT * FROM RobNive WHERE Firma = ? AND Magacin = ? ORDER BY RB", vlngSIFRA_FIRME, vlngSIFRA_RAC)
        Assert.Equal(2, t.Rows.Count)
        Assert.Equal(110.0, CDbl(TestDb.Lager("A1")("CenaVeliko")))
        ' Dug − Pot for A2 is the 1000 from NaStanju minus 10 × (100 − 90) = 100, which gives 900.
        Assert.Equal(900.0, CDbl(TestDb.Lager("A2")("Dug")) - CDbl(TestDb.Lager("A2")("Pot")))
        Assert.Equal(1, lista.Rows.Count)
        Assert.IsType(Of rptRobNive)(rpt)
    End Sub

    ''' <summary>Once the only line of a levelling is deleted, correction mode (F6) says the line does not exist.</summary>
    <Fact>
    Public Sub NivelacijaPosleBrisanjaJedineStavkeNemaIspravke()
        Sifarnici()
        NaStanju("A1")
        Dim meni As New frmRob
        TestDb.Kad("frmGridDok", Sub(g) TestDb.Pozovi(g, "cmdUnos_Click"))
        TestDb.Kad("frmRobNivelacija", Sub(f)
                                           Zaglavlje(f)
                                           TestDb.Unesi(f, "T10=1320")
                                           TestDb.Unesi(f, "T11=A1", "T12=10", "T13=100", "T14=110")
                                           ' F6 puts the line field into correction, F11 deletes
                                           ' the line being corrected, and the second F6 finds no
                                           ' line left and raises the message checked below.
                                           For Each k In {Keys.F6, Keys.F11, Keys.F6}
                                               TestDb.Taster(f, "T1_KeyDown", TestDb.Polje(f, "T11"), "", k)
                                           Next
                                           f.Close()
                                       End Sub)
        ' The list only needs to be closed so the menu call returns; nothing is read from it.
        TestDb.Kad("frmGridDok", Sub(g) g.Close())
        TestDb.Pokreni(Sub() TestDb.Pozovi(meni, "mnuNIVALACIJE_Click"))
        ' Deleting the only line leaves no RobNive row at all for the firm.
        Assert.Equal(0, TestDb.Redovi("SELECT * FROM RobNive WHERE Firma = ?", vlngSIFRA_FIRME).Rows.Count)
        Assert.Contains("Unosenje dokumenata", TestDb.Poruke)
    End Sub

    ''' <summary>
    ''' A table named in RobTekst row 1, column T1, is refused: the menu shows a message and the
    ''' document list never opens.
    ''' </summary>
    <Fact>
    Public Sub ListaDokumenataOdbijaTabeluIzPravaKoriscenja()
        Sifarnici()
        ' RobMedj is one of the space-separated names written here, so the transfer menu started
        ' below is refused.
        TestDb.Upis("UPDATE RobTekst SET T1 = ? WHERE RB = 1", "RobMedj RobPopis")
        ' The main form is shown and then hidden for this test, and it is disposed in Finally
        ' whether or not the assertions pass.
        Dim glavni = TestDb.Prikazi(New frmEVRILIX)
        glavni.Hide()
        Try
            Dim meni As New frmRob
            TestDb.Pokreni(Sub() TestDb.Pozovi(meni, "mnuRobMedj_Click"))
            Assert.Contains("PRAVA KORISCENJA", TestDb.Poruke)
            ' No frmGridDok may be left among the open forms after the refusal.
            Assert.False(Application.OpenForms.Cast(Of Form).Any(Function(f) TypeOf f Is frmGridDok))
        Finally
            glavni.Dispose()
            ' Pravo is shared module state that outlives the test, so it is put back to a single
            ' space even when an assertion fails.
            Pravo = " "
        End Try
    End Sub

    ''' <summary>
    ''' An import costing: the invoice amount and line prices are converted at the exchange rate,
    ''' and the customs data is saved in RobKalVCarina.
    ''' </summary>
    <Fact>
    Public Sub UvoznaKalkulacijaSaKursomICarinom()
        Sifarnici()
        ' Transaction type 13 with account 4350 is set up, plus currency 978 and a rate row for
        ' today with 117.5 in Kurs and 117 and 118 in the other two columns. The costing uses
        ' 117.5.
        TestDb.Upis("INSERT INTO MatVp (Sifra, Naziv, KontoA) VALUES (?, ?, ?)", 13, "UVOZ", "4350")
        TestDb.Upis("INSERT INTO MatValute (Sifra, Naziv, VaziZa, Oznaka) VALUES (?, ?, ?, ?)", 978, "EVRO", 1, "EUR")
        TestDb.Upis("INSERT INTO Kurs (Sifra, Datum, Kb, Kurs, KursN, KursP) VALUES (?, ?, ?, ?, ?, ?)", 978, Today, 1, 117.5, 117, 118)
        vVp13 = 2
        Dim f = TestDb.Prikazi(New frmROBKalV)
        ' The rate form gets today's date and currency 978, and T5 is accepted as offered. The
        ' amounts asserted below show that it offered 117.5.
        TestDb.Kad("frmRobUvozKurs", Sub(k)
                                         TestDb.Unesi(k, "T1=" & Today.Day, "T2=" & Today.Month, "T3=" & Today.Year, "T4=978")
                                         TestDb.Unesi(k, "T5=" & TestDb.Polje(k, "T5").Text)
                                     End Sub)
        ' The customs form receives JCI-7, "1000,5" typed with a comma as the decimal separator
        ' and saved as 1000.5, and 50 of customs in T6.
        TestDb.Kad("frmRobCarina", Sub(c) TestDb.Unesi(c, "T1=JCI-7", "T2=1000,5", "T3=200", "T4=0", "T5=0", "T6=50", "T7=0", "T8=0"))
        ' These entries run inside Pokreni because among them are the ones that open the modal
        ' rate and customs forms handled above.
        TestDb.Pokreni(Sub()
                           TestDb.Unesi(f, "T1=" & vlngSIFRA_RAC)
                           TestDb.Taster(f, "T1_KeyDown", f.T2, f.T2.Text, Keys.F9)
                           TestDb.Unesi(f, "T2=" & f.T2.Text, "T3=")
                           TestDb.Unesi(f, TestDb.Danas("T4", "T5", "T6"))
                           ' T7 = 13 picks the import transaction type set up above, T10 = 1 is
                           ' the supplier and T11 the invoice INV-1. T15 = 10 below is the invoice
                           ' amount before conversion.
                           TestDb.Unesi(f, "T7=13", "T8=1", "T9=" & f.T9.Text, "T10=1", "T11=INV-1")
                           TestDb.Unesi(f, TestDb.Danas("T12", "T13", "T14"))
                           TestDb.Unesi(f, "T15=10", "T16=0")
                       End Sub)
        TestDb.Unesi(f, "T17=0", "T18=0", "T19=", "T20=", "T21=", "T22=0", "T23=1320")
        StavkaKalV(f, "A1", 2, 4, 600)
        f.Close()
        Dim t = TestDb.Redovi("SELECT * FROM RobKalV WHERE Firma = ? AND Magacin = ?", vlngSIFRA_FIRME, vlngSIFRA_RAC)
        ' 1175 = 10 × 117.5, the invoice amount converted at the rate.
        Assert.Equal(1175.0, CDbl(t.Rows(0)("IznosFakture")))
        ' 470 = 4 × 117.5, so the line's purchase price of 4 is converted too.
        Assert.Equal(470.0, CDbl(t.Rows(0)("Cena")))
        ' PPor4 keeps the rate that was applied.
        Assert.Equal(117.5, CDbl(t.Rows(0)("PPor4")))
        ' Customs rows are keyed by firm, warehouse, document number and the owning table's name,
        ' here RobKalV.
        Dim carina = TestDb.Redovi("SELECT * FROM RobKalVCarina WHERE Firma = ? AND Magacin = ? AND BrojDokumenta = ? AND NazivTabele = ?", vlngSIFRA_FIRME, vlngSIFRA_RAC, 1, "RobKalV")
        Assert.Equal("JCI-7", carina.Rows(0)("JCI"))
        Assert.Equal(50.0, CDbl(carina.Rows(0)("Carina")))
        Assert.Equal(1000.5, CDbl(carina.Rows(0)("OsnovicaPdvVisa")))
    End Sub

    ''' <summary>
    ''' Confirming the amount a second time must not apply the rate again.
    ''' </summary>
    <Fact>
    Public Sub IznosSePreracunavaKursomSamoJednom()
        TestDb.Prijavi()
        Dim f = TestDb.Prikazi(New frmROBKalV)
        ' The rate form only gets T5 = 2; F9 on T15 opens it inside Pokreni.
        TestDb.Kad("frmRobUvozKurs", Sub(k) TestDb.Unesi(k, "T5=2"))
        TestDb.Pokreni(Sub() TestDb.Taster(f, "T1_KeyDown", f.T15, "", Keys.F9))
        ' Enter, back to the amount and Enter again: it is converted once
        TestDb.Unesi(f, "T15=10")
        ' The field is re-entered with its already converted text, as a user would do going back
        ' to it and pressing Enter.
        TestDb.Unesi(f, "T15=" & f.T15.Text)
        ' 10 × 2 = 20.00. A second conversion would have shown 40.00.
        Assert.Equal("20.00", f.T15.Text)
        f.Close()
    End Sub

    ''' <summary>
    ''' With an invoice amount of 0 and costs of 50, the purchase value and the wholesale price stay
    ''' as entered.
    ''' </summary>
    <Fact>
    Public Sub TroskoviBezIznosaFaktureNeKvareCenu()
        Sifarnici()
        TestDb.Kad("frmGridDok", Sub(g) TestDb.Pozovi(g, "cmdUnos_Click"))
        TestDb.Kad("frmROBKalV", Sub(f)
                                     ZaglavljeKalV(f)
                                     ' ZaglavljeKalV has already put 500 into T15, so T15 is set
                                     ' back to 0 here before the costs of 50 go into T16.
                                     TestDb.Unesi(f, "T15=0", "T16=50")
                                     StavkaKalV(f, "A1", 2, 100, 150)
                                     f.Close()
                                 End Sub)
        TestDb.Kad("frmGridDok", Sub(g) g.Close())
        Dim meni As New frmRob
        TestDb.Pokreni(Sub() meni.mnuKalv_Click(meni, EventArgs.Empty))
        Dim t = TestDb.Redovi("SELECT * FROM RobKalV WHERE Firma = ? AND Magacin = ?", vlngSIFRA_FIRME, vlngSIFRA_RAC)
        ' 200 = 2 × 100, with no share of the 50 in costs added.
        Assert.Equal(200.0, CDbl(t.Rows(0)("NabVrednost")))
        ' The wholesale price stays at the 150 entered.
        Assert.Equal(150.0, CDbl(t.Rows(0)("VpCena")))
    End Sub

    ''' <summary>
    ''' A costing is generated from the internal dispatch note lines in warehouse 300, with customs
    ''' spread over the lines by value.
    ''' </summary>
    <Fact>
    Public Sub KalkulacijaGenerisanaIzInterneOtpremnice()
        Sifarnici()
        For Each r In {New Object() {1, "A1", 4, 50}, New Object() {2, "A2", 6, 100}}
            ' Two note lines with negative Ulaz (−4 and −6) and Dug = −quantity × price, that is
            ' −200 and −600, for a total of 800. Indik is 0 here and 1 once the costing is
            ' generated, as the last assertion checks.
            TestDb.Upis("INSERT INTO RobOst (Firma, Magacin, BrojDokumenta, RB, DatDokumenta, Konto, Vd, Nalog, Vp, SifKomitenta, Indik, Ulaz, Cena, Sifarnik, SifArtikla, Dug, Tb, SifraPoreza1, Por1) VALUES (1, 300, 5, ?, ?, '1200', 1, 1, 78, 1, 0, ?, ?, ?, ?, ?, 1, 1, 20)", _
                        r(0), Today, -r(2), r(3), vlngSifarnik, r(1), -r(2) * r(3))
        Next
        TestDb.Kad("frmRobKalvGen", Sub(f)
                                        ' T1 = 300 loads that warehouse's notes and the click on
                                        ' row 0 picks the note. T2 is accepted as offered, and the
                                        ' costing ends up as number 1. T3 = 10 is the 10% applied
                                        ' in the price calculation below.
                                        TestDb.Unesi(f, "T1=300")
                                        TestDb.Pozovi(f, "DataGridView1_CellClick", TestDb.Polje(f, "DataGridView1"), New DataGridViewCellEventArgs(0, 0))
                                        TestDb.Unesi(f, "T2=" & TestDb.Polje(f, "T2").Text, "T3=10")
                                        ' The customs handler is registered just before
                                        ' cmdCarina_Click, since that button opens the form. T6
                                        ' holds the 80 of customs.
                                        TestDb.Kad("frmRobCarina", Sub(c) TestDb.Unesi(c, "T1=JCI-9", "T2=0", "T3=0", "T4=0", "T5=0", "T6=80", "T7=0", "T8=0"))
                                        TestDb.Pozovi(f, "cmdCarina_Click")
                                        ' Generating writes the costing lines, its customs row and
                                        ' the new Indik on the notes, all of which are checked
                                        ' below.
                                        TestDb.Pozovi(f, "cmdGenerisi_Click")
                                        f.Close()
                                    End Sub)
        Dim meni As New frmRob
        TestDb.Pokreni(Sub() TestDb.Pozovi(meni, "mnuKalkulacijaNaVelikocarinskaToolStripMenuItem_Click"))
        Assert.Contains("USPESNO", TestDb.Poruke)
        Dim t = TestDb.Redovi("SELECT * FROM RobKalV WHERE Firma = ? AND Magacin = ? AND BrojDokumenta = 1 ORDER BY RB", vlngSIFRA_FIRME, vlngSIFRA_RAC)
        ' One costing line is written for each of the two note lines.
        Assert.Equal(2, t.Rows.Count)
        ' customs 80 over a note of 800: A1 (200) carries 20, so 220 + 10% = 242 for 4 pieces
        Assert.Equal(20.0, CDbl(t.Rows(0)("ZavisniTrosakIznos")))
        Assert.Equal(60.5, CDbl(t.Rows(0)("VpCena")))
        Assert.Equal(4.0, CDbl(TestDb.Lager("A1")("Ulaz")))
        Assert.Equal("JCI-9", TestDb.Redovi("SELECT JCI FROM RobKalVCarina WHERE Firma = ? AND Magacin = ? AND BrojDokumenta = 1", vlngSIFRA_FIRME, vlngSIFRA_RAC).Rows(0)(0))
        ' Both note lines now carry Indik 1.
        Assert.Equal(2, TestDb.Redovi("SELECT * FROM RobOst WHERE Magacin = 300 AND Indik = 1").Rows.Count)
    End Sub

    ''' <summary>
    ''' The same generation, but with the costing number typed into T2 instead of the one offered.
    ''' </summary>
    <Fact>
    Public Sub KalkulacijaGenerisanaPodUnetimBrojem()
        Sifarnici()
        TestDb.Upis("INSERT INTO RobOst (Firma, Magacin, BrojDokumenta, RB, DatDokumenta, Konto, Vd, Nalog, Vp, SifKomitenta, Indik, Ulaz, Cena, Sifarnik, SifArtikla, Dug, Tb, SifraPoreza1, Por1) VALUES (1, 300, 5, 1, ?, '1200', 1, 1, 78, 1, 0, -4, 50, ?, 'A1', -200, 1, 1, 20)", Today, vlngSifarnik)
        TestDb.Kad("frmRobKalvGen", Sub(f)
                                        TestDb.Unesi(f, "T1=300")
                                        TestDb.Pozovi(f, "DataGridView1_CellClick", TestDb.Polje(f, "DataGridView1"), New DataGridViewCellEventArgs(0, 0))
                                        ' T2 = 7 becomes the costing's BrojDokumenta. The comma
                                        ' decimals typed into the customs form end up as 100.5 and
                                        ' 20.5.
                                        TestDb.Unesi(f, "T2=7", "T3=10")
                                        TestDb.Kad("frmRobCarina", Sub(c) TestDb.Unesi(c, "T1=JCI-7", "T2=100,5", "T3=0", "T4=0", "T5=0", "T6=20,5", "T7=0", "T8=0"))
                                        TestDb.Pozovi(f, "cmdCarina_Click")
                                        TestDb.Pozovi(f, "cmdGenerisi_Click")
                                        f.Close()
                                    End Sub)
        Dim meni As New frmRob
        TestDb.Pokreni(Sub() TestDb.Pozovi(meni, "mnuKalkulacijaNaVelikocarinskaToolStripMenuItem_Click"))
        ' The costing is found under number 7, and the customs row under the same number.
        Assert.Equal(1, TestDb.Redovi("SELECT * FROM RobKalV WHERE Firma = ? AND Magacin = ? AND BrojDokumenta = 7", vlngSIFRA_FIRME, vlngSIFRA_RAC).Rows.Count)
        Dim carina = TestDb.Redovi("SELECT * FROM RobKalVCarina WHERE Firma = ? AND Magacin = ? AND BrojDokumenta = 7", vlngSIFRA_FIRME, vlngSIFRA_RAC)
        Assert.Equal(100.5, CDbl(carina.Rows(0)("OsnovicaPdvVisa")))
        Assert.Equal(20.5, CDbl(carina.Rows(0)("Carina")))
    End Sub

    ''' <summary>Opens a report form from the ROBNO menu, runs its show button and hands back the report in its viewer.</summary>
    Private Shared Function Izvestaj(ByVal meni As String, ByVal forma As String, Optional ByVal priprema As Action(Of Form) = Nothing) As CrystalDecisions.CrystalReports.Engine.ReportDocument
        Dim rpt As CrystalDecisions.CrystalReports.Engine.ReportDocument = Nothing
        ' The form handler is registered before the menu item starts. priprema runs first, so
        ' fields can be set before cmdPrikazi_Click builds the report.
        TestDb.Kad(forma, Sub(f)
                              If priprema IsNot Nothing Then priprema(f)
                              TestDb.Pozovi(f, "cmdPrikazi_Click")
                              ' The viewer's report is taken before the form closes and is
                              ' returned to the test for its assertions.
                              rpt = TestDb.Polje(f, "CrystalReportViewer1").Report
                              f.Close()
                          End Sub)
        Dim m As New frmRob
        TestDb.Pokreni(Sub() TestDb.Pozovi(m, meni))
        Return rpt
    End Function

    ''' <summary>
    ''' Each row gives the menu handler, the form it opens, the expected report class and the exact
    ''' record selection formula, spacing included. Stock by account leaves out Magacin, and the
    ''' lager list keeps only rows whose Ulaz differs from Izlaz.
    ''' </summary>
    <Theory>
    <InlineData("mnuStanje_Click", "frmRobStanjeSif", "rptRobStanje", "{RobStanje.Firma}=1 and {RobStanje.Magacin}= 100  and {RobStanje.Konto}= '1320'")>
    <InlineData("mnuStanjeKonto_Click", "frmRobStanjeSif", "rptRobStanjeKonto", "{RobStanje.Firma}=1 and {RobStanje.Konto}= '1320'")>
    <InlineData("RazlikaLagraIStanjaToolStripMenuItem_Click", "frmRobStanjeSif", "rptRobLagerStanje", "{RobStanje.Firma}=1 and {RobStanje.Magacin}= 100  and {RobStanje.Konto}= '1320'")>
    <InlineData("mnuLagerLista2_Click", "frmRobLagerL", "rptRobLagerL", "{RobCene.Firma}=1 and {RobCene.Magacin}=100 and {RobCene.Konto}= '1320' and {RobCene.Ulaz} <> {RobCene.Izlaz}")>
    <InlineData("mnuSlaganjeSaSintetikom_Click", "frmFASintetika", "rptRobSintetika", "{RobKartica.Firma}=1 and {RobKartica.Magacin}=100")>
    Public Sub IzvestajIzMenija(ByVal meni As String, ByVal forma As String, ByVal klasa As String, ByVal uslov As String)
        Sifarnici()
        Dim rpt = Izvestaj(meni, forma)
        Assert.Equal(klasa, rpt.GetType().Name)
        Assert.Equal(uslov, rpt.RecordSelectionFormula)
    End Sub

    ''' <summary>
    ''' An article card for the working year: only the end of the formula is fixed, giving the
    ''' account, the article range and the dates from the first to the last day of the year.
    ''' </summary>
    <Fact>
    Public Sub KarticaRobeZaGodinu()
        Sifarnici()
        Dim rpt = Izvestaj("mnuKartica_Click", "frmRobKarticaSif")
        Assert.IsType(Of rptRobKartica)(rpt)
        Assert.EndsWith("{RobKartica.Konto}='1320' and {RobKartica.SifArtikla}>='' and {RobKartica.SifArtikla}<='ZZZZZ'  and {RobKartica.DatDokumenta} >=#1/1/26# And {RobKartica.DatDokumenta} <=#12/31/26#", rpt.RecordSelectionFormula)
    End Sub

    <Fact>
    Public Sub RobaPrenetaProdavnicama()
        Sifarnici()
        ' T7 = 200 is set before cmdPrikazi_Click, so the selection ends with {RobIRac.Prodavnica}
        ' = 200.
        Dim rpt = Izvestaj("mnuPrenetaRobaIzMagacina_Click", "frmRobPrenosRobe", Sub(f) TestDb.Polje(f, "T7").Text = "200")
        Assert.IsType(Of rptRobPrenosRobe)(rpt)
        Assert.Equal("{RobIRac.Firma}=1 and {RobIRac.DatDokumenta} >=#1/1/26# and {RobIRac.DatDokumenta} <=#12/31/26# and {RobIRac.Prodavnica} = 200", rpt.RecordSelectionFormula)
    End Sub

    ''' <summary>By object and by cost centre: the working table RobMtPom gathers requisitions and input costs under that code.</summary>
    <Theory>
    <InlineData("mnuUtrosciPoMTToolStripMenuItem_Click", "OBJ1", "OBJ2")>
    <InlineData("UtrosciPoMestuTroskaToolStripMenuItem_Click", "MT1", "MT2")>
    Public Sub UtrosciPoObjektuIMestuTroska(ByVal meni As String, ByVal izTrebovanja As String, ByVal izTroskova As String)
        Sifarnici()
        ' A requisition row worth 160, with cost centre MT1 and object OBJ1.
        TestDb.Upis("INSERT INTO RobTrebovanja (Firma, Magacin, BrojDokumenta, RB, DatDokumenta, Konto, Sifarnik, SifArtikla, Kolicina, NabVrednost, MT, Objekat) VALUES (1, 100, 1, 1, ?, '1320', 1, 'A1', 2, 160, 'MT1', 'OBJ1')", New Date(TestDb.Godina, 3, 1))
        ' In RobTros the cost centre MT2 and the object OBJ2 are written into BrPos and IskMarza.
        TestDb.Upis("INSERT INTO RobTros (Firma, Magacin, BrojDokumenta, RB, DatDokumenta, Konto, Sifarnik, SifArtikla, Kolicina, NabVrednost, BrPos, IskMarza) VALUES (1, 100, 1, 1, ?, '5130', 1, 'A2', 1, 50, 'MT2', 'OBJ2')", New Date(TestDb.Godina, 3, 2))
        Dim rpt = Izvestaj(meni, "frmRobPrenosRobe")
        Assert.IsType(Of rptRobMt)(rpt)
        ' The rows are sorted by code, and in both variants the requisition's code sorts first.
        Dim t = TestDb.Redovi("SELECT MT, NabVrednost, Od FROM RobMtPom WHERE Firma = 1 ORDER BY MT")
        Assert.Equal({izTrebovanja, izTroskova}, t.Rows.Cast(Of DataRow).Select(Function(r) CStr(r("MT"))).ToArray())
        Assert.Equal(160.0, CDbl(t.Rows(0)("NabVrednost")))
        ' The cost row's Od is 1 January of the working year.
        Assert.Equal(New Date(TestDb.Godina, 1, 1), CDate(t.Rows(1)("Od")))
    End Sub

    ''' <summary>Sales from the invoices, purchases from the costings, summed by partner and article for the year.</summary>
    <Theory>
    <InlineData("RealizacijaPoKupciIArtikluToolStripMenuItem_Click", "RobFak", "VpVrednost")>
    <InlineData("NabavkaPoDobavljacuIArtikluToolStripMenuItem_Click", "RobKalV", "NabVrednost")>
    Public Sub PrometPoKomitentuIArtiklu(ByVal meni As String, ByVal tabela As String, ByVal vrednost As String)
        Sifarnici()
        ' Three lines: A1 with 1 and 2 pieces worth 100 and 200, and A2 with 3 pieces worth 300,
        ' all with partner 1.
        For rb = 1 To 3
            TestDb.Upis("INSERT INTO " & tabela & " (Firma, Magacin, BrojDokumenta, RB, DatDokumenta, SifKomitenta, Sifarnik, SifArtikla, Kolicina, " & vrednost & ") VALUES (1, 100, 1, ?, ?, 1, 1, ?, ?, ?)", _
                        rb, New Date(TestDb.Godina, 2, rb), If(rb = 3, "A2", "A1"), rb, rb * 100)
        Next
        Dim t As DataTable = Nothing
        TestDb.Kad("frmRobRealNab", Sub(f)
                                        TestDb.Pozovi(f, "cmdPrikazi_Click")
                                        t = TestDb.Polje(f, "DataGridView1").DataSource
                                        f.Close()
                                    End Sub)
        Dim m As New frmRob
        TestDb.Pokreni(Sub() TestDb.Pozovi(m, meni))
        ' Grouping by partner and article gives 2 rows. A1 sums to 1 + 2 = 3 and 100 + 200 = 300,
        ' the same as the single A2 line, so the first-row checks hold whichever article comes
        ' first.
        Assert.Equal(2, t.Rows.Count)
        Assert.Equal("DOBAVLJAC DOO", t.Rows(0)("Komitent"))
        Assert.Equal(3.0, CDbl(t.Rows(0)("SumKolicina")))
        Assert.Equal(300.0, CDbl(t.Rows(0)("SumVrednost")))
    End Sub

    <Fact>
    Public Sub PrometPoGrupamaArtikala()
        Sifarnici()
        TestDb.Upis("INSERT INTO MatGrupa (Firma, Sifra, Naziv) VALUES (1, 7, 'PICA')")
        ' Every article is put into group 7, PICA.
        TestDb.Upis("UPDATE MatArtikla SET Grupa = 7")
        For Each a In {"A1", "A2"}
            ' Each article gets 5 in, 1 out, debit 500 and credit 100.
            TestDb.Upis("INSERT INTO RobKartica (Firma, Magacin, BrojDokumenta, DatDokumenta, Konto, SifArtikla, Ulaz, Izlaz, Duguje, Potrazuje, Sifarnik) VALUES (1, 100, 1, ?, '1320', ?, 5, 1, 500, 100, 1)", New Date(TestDb.Godina, 4, 1), a)
        Next
        Dim t As DataTable = Nothing
        TestDb.Kad("frmPregledArtikala", Sub(f)
                                             TestDb.Pozovi(f, "cmdPrikazi_Click")
                                             t = TestDb.Polje(f, "DataGridView1").DataSource
                                             f.Close()
                                         End Sub)
        Dim m As New frmRob
        TestDb.Pokreni(Sub() TestDb.Pozovi(m, "mnuPrometPoGrupamaToolStripMenuItem_Click"))
        ' A single group row: 10 = 5 + 5 in and 200 = 100 + 100 credit.
        Assert.Equal(1, t.Rows.Count)
        Assert.Equal("PICA", t.Rows(0)("Naziv"))
        Assert.Equal(10.0, CDbl(t.Rows(0)("SumUlaz")))
        Assert.Equal(200.0, CDbl(t.Rows(0)("SumPotrazuje")))
    End Sub

    ''' <summary>Runs the form's show button and hands back the report that frmStampa was opened with.</summary>
    Private Shared Function IzvestajUStampi(ByVal meni As String, ByVal forma As String) As CrystalDecisions.CrystalReports.Engine.ReportDocument
        Dim rpt As CrystalDecisions.CrystalReports.Engine.ReportDocument = Nothing
        TestDb.Kad(forma, Sub(f)
                              ' The frmStampa handler is registered inside the form's handler and
                              ' before the show button, because that button opens frmStampa
                              ' modally.
                              TestDb.Kad("frmStampa", Sub(s)
                                                          rpt = TestDb.Polje(s, "CrystalReportViewer1").Report
                                                          s.Close()
                                                      End Sub)
                              TestDb.Pozovi(f, "cmdPrikazi_Click")
                              f.Close()
                          End Sub)
        Dim m As New frmRob
        TestDb.Pokreni(Sub() TestDb.Pozovi(m, meni))
        Return rpt
    End Function

    <Fact>
    Public Sub OdjavaRobeZaPeriod()
        Sifarnici()
        ' An internal invoice worth 200 dated 1 February and an invoice worth 300 dated 2
        ' February, both for A1.
        TestDb.Upis("INSERT INTO RobIRac (Firma, Magacin, BrojDokumenta, RB, DatDokumenta, Konto, Prodavnica, Sifarnik, SifArtikla, Kolicina, VpCena, VpVrednost) VALUES (1, 100, 1, 1, ?, '1320', 200, 1, 'A1', 2, 100, 200)", New Date(TestDb.Godina, 2, 1))
        TestDb.Upis("INSERT INTO RobFak (Firma, Magacin, BrojDokumenta, RB, DatDokumenta, Konto, SifKomitenta, Cena, Sifarnik, SifArtikla, Kolicina, VpVrednost) VALUES (1, 100, 1, 1, ?, '1320', 1, 100, 1, 'A1', 3, 300)", New Date(TestDb.Godina, 2, 2))
        Dim rpt = IzvestajUStampi("mnuOdjavaToolStripMenuItem_Click", "frmStampaOdDo")
        Assert.IsType(Of rptRobOdjava)(rpt)
        Dim t = rpt.DataSourceTable
        Assert.Equal(2, t.Rows.Count)
        ' Column 7 of the report's data table holds the values: 200 + 300 = 500.
        Assert.Equal(500.0, t.Rows.Cast(Of DataRow).Sum(Function(r) CDbl(r(7))))
        ' Column 11 holds the end of the period, 31 December of the working year.
        Assert.Equal(New Date(TestDb.Godina, 12, 31), CDate(t.Rows(0)(11)))
    End Sub

    ''' <summary>Sales by sales rep, in detail and summed: RobRealizacija gathers the invoices and the consignment invoices of the period.</summary>
    <Theory>
    <InlineData("RealizacijaPoPutnikuToolStripMenuItem_Click", "rptRobRealProdaje")>
    <InlineData("mnuRealizacijaPoPutnikuZbirno_Click", "rptRobRealProdajeZbirno")>
    Public Sub RealizacijaPoPutniku(ByVal meni As String, ByVal klasa As String)
        Sifarnici()
        ' RobFak gets an A1 line and RobFakKO an A2 line, each with 2 pieces worth 200.
        For Each tabela In {"RobFak", "RobFakKO"}
            TestDb.Upis("INSERT INTO " & tabela & " (Firma, Magacin, BrojDokumenta, RB, DatDokumenta, Konto, SifKomitenta, Sifarnik, SifArtikla, Kolicina, VpVrednost, BrutoVrednost) VALUES (1, 100, 1, 1, ?, '1320', 1, 1, ?, 2, 200, 240)", Today, If(tabela = "RobFak", "A1", "A2"))
        Next
        ' A second consignment document in RobFakKO, with 5 pieces of A1 worth 500.
        TestDb.Upis("INSERT INTO RobFakKO (Firma, Magacin, BrojDokumenta, RB, DatDokumenta, Konto, SifKomitenta, Sifarnik, SifArtikla, Kolicina, VpVrednost, BrutoVrednost) VALUES (1, 100, 2, 1, ?, '1320', 1, 1, 'A1', 5, 500, 600)", Today)
        Dim rpt = IzvestajUStampi(meni, "frmRobPrePutnici")
        Assert.Equal(klasa, rpt.GetType().Name)
        Assert.Equal("{RobRealizacija.Firma}=1", rpt.RecordSelectionFormula)
        Dim t = TestDb.Redovi("SELECT SifArtikla, Kolicina, VPVrednost FROM RobRealizacija WHERE Firma = 1 ORDER BY SifArtikla")
        Assert.Equal(2, t.Rows.Count)
        ' A1 is summed across both tables: 2 + 5 = 7. A2 keeps its 200.
        Assert.Equal(7.0, CDbl(t.Rows(0)("Kolicina")))
        Assert.Equal(200.0, CDbl(t.Rows(1)("VPVrednost")))
    End Sub

    <Fact>
    Public Sub PocetnoStanjeIzPrethodneGodine()
        Sifarnici()
        ' Mobule1.Godina is set to the test year so the previous year's file name below is built
        ' from Godina − 1.
        Mobule1.Godina = TestDb.Godina
        Dim prosla = IO.Path.Combine(strDIR, "EVRILIX" & (TestDb.Godina - 1) & ".mdb")
        ' A fresh database is copied under the previous year's name in strDIR and then filled by
        ' piping SQL to the sqlite3 command-line tool.
        IO.File.Copy(TestDb.NovaBaza(), prosla)
        Dim psi As New ProcessStartInfo("sqlite3", """" & prosla & """") With {.UseShellExecute = False, .RedirectStandardInput = True}
        Using p = Process.Start(psi)
            ' A1 closes at 120 − 20 = 100 pieces with value 5000 − 1000 = 4000. A2 closes at 5 − 5
            ' = 0 with 300 − 300 = 0.
            p.StandardInput.Write("INSERT INTO RobStanje (Firma, Magacin, Konto, SifArtikla, Sifarnik, Ulaz, Izlaz, Dug, Pot) VALUES (1, 100, '1320', 'A1', 1, 120, 20, 5000, 1000), (1, 100, '1320', 'A2', 1, 5, 5, 300, 300);")
            p.StandardInput.Close()
            p.WaitForExit()
        End Using
        Dim m As New frmRob
        ' The year transfer runs through TestDb.UzDa, and its "Obavestenje" message is checked
        ' next.
        TestDb.UzDa(Sub() TestDb.Pozovi(m, "PrenosGodineToolStripMenuItem_Click"))
        Assert.Contains("Obavestenje", TestDb.Poruke)
        ' After the transfer, putD points at the current year's file again.
        Assert.EndsWith("EVRILIX" & TestDb.Godina & ".mdb", putD)
        Dim t = TestDb.Redovi("SELECT * FROM RobOst WHERE Firma = 1 AND Magacin = 100")
        ' A2 has zero quantity and value, so only A1 is carried into the opening document.
        Assert.Equal(1, t.Rows.Count)
        Assert.Equal("A1", t.Rows(0)("SifArtikla"))
        Assert.Equal(100.0, CDbl(t.Rows(0)("Ulaz")))
        Assert.Equal(4000.0, CDbl(t.Rows(0)("Dug")))
        ' 40 = 4000 / 100, the carried value divided by the carried quantity.
        Assert.Equal(40.0, CDbl(t.Rows(0)("Cena")))
        ' The opening document is dated 1 January of the current year.
        Assert.Equal(New Date(TestDb.Godina, 1, 1), CDate(t.Rows(0)("DatDokumenta")))
    End Sub

    <Fact>
    Public Sub RekonstrukcijaLageraRobeIzStanja()
        Sifarnici()
        NaStanju("A1")
        ' A1 in RobStanje shows 7 in and 1 out at price 120. A2 shows 4 in at 120 and has no
        ' RobCene row yet.
        TestDb.Upis("INSERT INTO RobStanje (Firma, Magacin, Konto, SifArtikla, Sifarnik, Ulaz, Izlaz, Dug, Pot, Cena, DatVeliko) VALUES (1, 100, '1320', ?, 1, ?, 1, ?, 100, 120, ?)", "A1", 7, 700, New Date(TestDb.Godina, 2, 1))
        TestDb.Upis("INSERT INTO RobStanje (Firma, Magacin, Konto, SifArtikla, Sifarnik, Ulaz, Izlaz, Dug, Pot, Cena, DatVeliko) VALUES (1, 100, '1320', ?, 1, ?, 1, ?, 100, 120, ?)", "A2", 4, 480, New Date(TestDb.Godina, 2, 1))
        ' A pro forma line for 2 pieces of A1.
        TestDb.Upis("INSERT INTO RobPredRac (Firma, Magacin, BrojDokumenta, RB, Konto, SifArtikla, Kolicina) VALUES (1, 100, 1, 1, '1320', 'A1', 2)")
        TestDb.Kad("frmRobLagerRekonstrukcija", Sub(f)
                                                    TestDb.Pozovi(f, "cmdObradi_Click")
                                                    f.Close()
                                                End Sub)
        Dim m As New frmRob
        TestDb.Pokreni(Sub() TestDb.Pozovi(m, "RekonstrukcijaLagerListeToolStripMenuItem_Click"))
        ' Ulaz is taken from RobStanje: 7 replaces the 10 written by NaStanju.
        Assert.Equal(7.0, CDbl(TestDb.Lager("A1")("Ulaz")))
        ' The existing price of 100 is kept, not RobStanje's 120.
        Assert.Equal(100.0, CDbl(TestDb.Lager("A1")("CenaVeliko")))
        ' Ztv 2 is the quantity on the RobPredRac line.
        Assert.Equal(2.0, CDbl(TestDb.Lager("A1")("Ztv")))
        ' A2 had no price row, so a new one is created with Korisnik "Nema" and RobStanje's price
        ' of 120.
        Assert.Equal("Nema", TestDb.Lager("A2")("Korisnik"))
        Assert.Equal(120.0, CDbl(TestDb.Lager("A2")("CenaVeliko")))
    End Sub

    <Fact>
    Public Sub RekonstrukcijaMagacinskogLagera()
        ' Login with tip 4. MagCene has only A1 in warehouse 500, with 99 in at price 50, while
        ' MagStanje lists both articles with 6 in at price 60.
        Sifarnici(4)
        TestDb.Upis("INSERT INTO MagCene (Firma, Magacin, Konto, SifArtikla, DatVeliko, CenaVeliko, Ulaz, Izlaz, Dug, Pot, Sifarnik, Korisnik) VALUES (1, 500, '1010', 'A1', ?, 50, 99, 0, 99, 0, 1, 'test')", New Date(TestDb.Godina, 1, 1))
        For Each a In {"A1", "A2"}
            TestDb.Upis("INSERT INTO MagStanje (Firma, Magacin, Konto, SifArtikla, Sifarnik, Ulaz, Izlaz, Dug, Pot, Cena, NabCena, DatVeliko) VALUES (1, 500, '1010', ?, 1, 6, 2, 300, 100, 60, 50, ?)", a, New Date(TestDb.Godina, 3, 1))
        Next
        Dim m As New frmRob
        ' The rebuild runs through TestDb.UzDa.
        TestDb.UzDa(Sub() TestDb.Pozovi(m, "mnuRekonstrukcijaLagera_Click"))
        Dim t = TestDb.Redovi("SELECT * FROM MagCene WHERE Firma = 1 AND Magacin = 500 ORDER BY SifArtikla")
        Assert.Equal(2, t.Rows.Count)
        ' A1's Ulaz of 6 from MagStanje replaces the 99, and its price of 50 is kept. A2 is
        ' created with Korisnik "Nema" and price 60.
        Assert.Equal(6.0, CDbl(t.Rows(0)("Ulaz")))
        Assert.Equal(50.0, CDbl(t.Rows(0)("CenaVeliko")))
        Assert.Equal("Nema", t.Rows(1)("Korisnik"))
        Assert.Equal(60.0, CDbl(t.Rows(1)("CenaVeliko")))
    End Sub

    <Fact>
    Public Sub PregledRobnoMaterijalnogIKarticaArtikla()
        Sifarnici()
        ' A1 has 5 in worth 500 and 2 out worth 260. A2 has 1 in worth 90.
        For Each r In {New Object() {"A1", 5, 0, 500, 0}, New Object() {"A1", 0, 2, 0, 260}, New Object() {"A2", 1, 0, 90, 0}}
            TestDb.Upis("INSERT INTO RobKartica (Firma, Magacin, BrojDokumenta, DatDokumenta, Konto, SifArtikla, Ulaz, Izlaz, Duguje, Potrazuje, Sifarnik) VALUES (1, 100, 1, ?, '1320', ?, ?, ?, ?, ?, 1)", New Date(TestDb.Godina, 4, 1), r(0), r(1), r(2), r(3), r(4))
        Next
        Dim t As DataTable = Nothing, artikal As String = Nothing
        TestDb.Kad("frmGridPregledRobnoMat", Sub(f)
                                                 Dim grid As DataGridView = TestDb.Polje(f, "DataGridView1")
                                                 t = grid.DataSource
                                                 ' The card form is opened by the double-click below,
                                                 ' so its handler has to be registered first. It
                                                 ' reads the article the card was opened for from T8.
                                                 TestDb.Kad("frmRobKarticaSif", Sub(k)
                                                                                    artikal = TestDb.Polje(k, "T8").Text
                                                                                    k.Close()
                                                                                End Sub)
                                                 TestDb.Pozovi(f, "DataGridView1_CellDoubleClick", grid, New DataGridViewCellEventArgs(0, 0))
                                                 f.Close()
                                             End Sub)
        Dim izvestaji As New frmIzvestaji
        TestDb.Pokreni(Sub() TestDb.Pozovi(izvestaji, "cmdPregledRobnoMat_Click"))
        Dim a1 = t.Select("SifArtikla = 'A1'")(0)
        ' Stanje 3 = 5 − 2, and Saldo 240 = 500 − 260.
        Assert.Equal(3.0, CDbl(a1("Stanje")))
        Assert.Equal(240.0, CDbl(a1("Saldo")))
        ' Row 0 of the grid is A1, so that is the article handed to the card form.
        Assert.Equal("A1", artikal)
    End Sub

    ''' <summary>ANALIZA: purchases and sales by month, cash in/out, receivables and payables from the GL card.</summary>
    <Theory>
    <InlineData("NabavkaProdajaToolStripMenuItem_Click", "rptRobGrafikArtikli", 300.0, 150.0)>
    <InlineData("mnuPrilivIOdliv_Click", "rptRobGrafikArtikli", 1000.0, 400.0)>
    <InlineData("mnuPriliv_Click", "rptRobGrafikaJednaStub", 1000.0, 0.0)>
    <InlineData("mnuOdliv_Click", "rptRobGrafikaJednaStub", 400.0, 0.0)>
    <InlineData("mnuPotrazivanjaIObaveze_Click", "rptRobGrafikIzDve", 700.0, 0.0)>
    Public Sub GrafikonAnalize(ByVal meni As String, ByVal klasa As String, ByVal vrednost As Double, ByVal vrednost1 As Double)
        Sifarnici()
        ' Purchases of 300 on 5 March and sales of 150 on 9 March.
        TestDb.Upis("INSERT INTO RobKalV (Firma, Magacin, BrojDokumenta, RB, DatDokumenta, VpVrednost) VALUES (1, 100, 1, 1, ?, 300)", New Date(TestDb.Godina, 3, 5))
        TestDb.Upis("INSERT INTO RobFak (Firma, Magacin, BrojDokumenta, RB, DatDokumenta, VpVrednost) VALUES (1, 100, 1, 1, ?, 150)", New Date(TestDb.Godina, 3, 9))
        ' GL rows: 2410 with 1000 debit and 400 credit on 10 March, 2040 with 700 on 10 March, and
        ' 2410 with 99/99 on 1 January.
        For Each r In {New Object() {1, "2410", 1000, 400}, New Object() {2, "2040", 700, 0}, New Object() {3, "2410", 99, 99}}
            TestDb.Upis("INSERT INTO GKKartica (Firma, Vd, Nalog, RB, Konto, DatumNal, Dug, Pot) VALUES (1, 1, 1, ?, ?, ?, ?, ?)", r(0), r(1), If(CInt(r(0)) = 3, New Date(TestDb.Godina, 1, 1), New Date(TestDb.Godina, 3, 10)), r(2), r(3))
        Next
        Dim rpt As CrystalDecisions.CrystalReports.Engine.ReportDocument = Nothing
        TestDb.Kad("frmRobGrfikArtikla", Sub(f)
                                             TestDb.Pozovi(f, "cmdPrikazi_Click")
                                             rpt = TestDb.Polje(f, "CrystalReportViewer1").Report
                                             f.Close()
                                         End Sub)
        Dim analiza As New frmAnaliza
        TestDb.Pokreni(Sub() TestDb.Pozovi(analiza, meni))
        Assert.Equal(klasa, rpt.GetType().Name)
        ' The report's Proba parameter has to be filled with a non-empty value.
        Assert.NotEmpty(CStr(CType(rpt.DataDefinition.ParameterFields("Proba").CurrentValues(0), CrystalDecisions.Shared.ParameterDiscreteValue).Value))
        Dim t = TestDb.Redovi("SELECT Mesec, Vrednost, Vrednost1 FROM RobGrafikArtikli WHERE Firma = 1")
        ' Only the March row exists; the January entry on 2410 does not produce a month-1 row.
        Assert.Equal(1, t.Rows.Count)
        Assert.Equal(3, CInt(t.Rows(0)("Mesec")))
        Assert.Equal(vrednost, CDbl(t.Rows(0)("Vrednost")))
        Assert.Equal(vrednost1, CDbl(t.Rows(0)("Vrednost1")))
    End Sub

    <Fact>
    Public Sub TrazenjePoNazivuSaSaldomIStanjem()
        Sifarnici()
        NaStanju("A1", "A2")
        ' A GL row on 4350 for analytic code 1, with a credit of 250.
        TestDb.Upis("INSERT INTO GKKartica (Firma, Vd, Nalog, RB, Konto, DatumNal, Dug, Pot, SifAnal) VALUES (1, 1, 1, 1, '4350', ?, 0, 250, 1)", New Date(TestDb.Godina, 2, 1))
        Dim f = TestDb.Prikazi(New frmROBKalV)
        Dim saldo As Object = Nothing, stanje As Object = Nothing
        ' lbKontoA = 4350 is the account whose balance the supplier search shows; T23 = 1320 is
        ' the account the article search reads stock from.
        f.lbKontoA.Text = "4350"
        f.T23.Text = "1320"
        ' The first frmGridF1 handler serves the F1 on T10 and the second the F1 on T24, matching
        ' the order of the key presses below.
        TestDb.Kad("frmGridF1", Sub(g)
                                    TestDb.Polje(g, "txtNaziv").Text = "DOB"
                                    Dim grid As DataGridView = TestDb.Polje(g, "DataGridView2")
                                    ' Saldo −250 = 0 debit − 250 credit.
                                    saldo = CType(grid.DataSource, DataTable).Rows(0)("Saldo")
                                    TestDb.Pozovi(g, "DataGridView2_CellClick", grid, New DataGridViewCellEventArgs(0, 0))
                                End Sub)
        TestDb.Kad("frmGridF1", Sub(g)
                                    TestDb.Polje(g, "txtNaziv").Text = "ARTIKAL A2"
                                    Dim grid As DataGridView = TestDb.Polje(g, "DataGridView2")
                                    ' Stanje 10 comes from NaStanju.
                                    stanje = CType(grid.DataSource, DataTable).Rows(0)("Stanje")
                                    TestDb.Pozovi(g, "DataGridView2_CellClick", grid, New DataGridViewCellEventArgs(0, 0))
                                End Sub)
        TestDb.Pokreni(Sub()
                           TestDb.Taster(f, "T1_KeyDown", f.T10, "", Keys.F1)
                           TestDb.Taster(f, "T1_KeyDown", f.T24, "", Keys.F1)
                       End Sub)
        Assert.Equal("1", f.T10.Text)
        Assert.Equal(-250.0, CDbl(saldo))
        Assert.Equal("A2", f.T24.Text)
        Assert.Equal(10.0, CDbl(stanje))
        f.Close()
    End Sub

    <Fact>
    Public Sub PromenaObjektaIzMrezeMenija()
        Sifarnici()
        Dim m = TestDb.Prikazi(New frmRob)
        Dim grid As DataGridView = TestDb.Polje(m, "DataGridView1")
        ' The grid row whose first cell is 200, the shop object.
        Dim red = grid.Rows.Cast(Of DataGridViewRow).First(Function(r) CInt(r.Cells(0).Value) = 200).Index
        TestDb.Pozovi(m, "DataGridView1_CellDoubleClick", grid, New DataGridViewCellEventArgs(0, red))
        Assert.Contains("PROMENA OBJEKTA", TestDb.Poruke)
        ' Switching to object 200 changes the shared vlngSIFRA_RAC, TipObjekta and Konto. 1340 is
        ' the same account the shop stock uses in the internal invoice test.
        Assert.Equal(200, vlngSIFRA_RAC)
        Assert.Equal(1, TipObjekta)
        Assert.Equal("1340", Konto)
        ' The label only shows the new object once the form is activated again.
        TestDb.Aktiviraj(m)
        Assert.Equal("' MALOPRODAJA '", CType(TestDb.Polje(m, "lb2"), Label).Text)
        m.Close()
    End Sub

    ''' <summary>The list's other ROBNO layouts (TipK 5 production, 9 output invoices, 10 credit notes) show a saved document and print it.</summary>
    <Theory>
    <InlineData("mnuIzpMaterijal_Click", "RobIZP", 2, "MT", "rptRobIZP")>
    <InlineData("UnosIzlaznihRacunaToolStripMenuItem_Click", "RobKirFak", 0, "SifKomitenta", "rptRobKirFak")>
    <InlineData("mnuKnjiznoOdobenje_Click", "RobFakKO", 0, "SifKomitenta", "rptRobFakKO")>
    Public Sub ListaDokumenataPoVrsti(ByVal meni As String, ByVal tabela As String, ByVal tip As Integer, ByVal kolona As String, ByVal klasa As String)
        Sifarnici(tip)
        ' One saved row: number 4, dated 1 February, with the partner or cost-centre column set to
        ' 1.
        TestDb.Upis("INSERT INTO " & tabela & " (Firma, Magacin, BrojDokumenta, RB, DatDokumenta, " & kolona & ") VALUES (1, ?, 4, 1, ?, 1)", vlngSIFRA_RAC, New Date(TestDb.Godina, 2, 1))
        Dim lista As DataTable = Nothing, rpt As CrystalDecisions.CrystalReports.Engine.ReportDocument = Nothing
        TestDb.Kad("frmGridDok", Sub(g)
                                     lista = TestDb.Polje(g, "DataGridView1").DataSource
                                     Stampaj(g, "cmdStampa_Click", Sub(r) rpt = r)
                                     g.Close()
                                 End Sub)
        Dim m As New frmRob
        TestDb.Pokreni(Sub() TestDb.Pozovi(m, meni))
        Assert.Equal(1, lista.Rows.Count)
        ' The list's first column is the document number 4.
        Assert.Equal(4, CInt(lista.Rows(0)(0)))
        Assert.Equal(klasa, rpt.GetType().Name)
    End Sub

    ''' <summary>
    ''' The rate typed with F4 in the print form reaches the invoice layout once the form is active
    ''' again; a cancelled prompt keeps it.
    ''' </summary>
    <Fact>
    Public Sub KursSeUnosiUStampiFakture()
        Sifarnici()
        TestDb.Upis("INSERT INTO RobFak (Firma, Magacin, BrojDokumenta, RB, DatDokumenta, SifKomitenta) VALUES (1, ?, 4, 1, ?, 1)", vlngSIFRA_RAC, New Date(TestDb.Godina, 2, 1))
        Dim kursevi As New List(Of Double)
        TestDb.Kad("frmGridDok", Sub(g)
                                     TestDb.Kad("frmRobStampaDok", Sub(s)
                                                                       ' F4 is sent with "4" as the text of T1. It opens
                                                                       ' the prompt whose handler, registered just before,
                                                                       ' types 117 and presses OK.
                                                                       Dim f4 = Sub() TestDb.Taster(s, "T1_KeyDown", TestDb.Polje(s, "T1"), "4", Keys.F4)
                                                                       Dim prikazi = Sub()
                                                                                         TestDb.Pozovi(s, "cmdPrikazi_Click")
                                                                                         kursevi.Add(CType(TestDb.Polje(s, "CrystalReportViewer1").Report.DataDefinition.ParameterFields("Proba1").CurrentValues(0), CrystalDecisions.Shared.ParameterDiscreteValue).Value)
                                                                                     End Sub
                                                                       ' The prompt is a form named "Form"; the handler
                                                                       ' uses its first text box and the button labelled
                                                                       ' OK.
                                                                       TestDb.Kad("Form", Sub(b)
                                                                                              b.Controls.OfType(Of TextBox)().First().Text = "117"
                                                                                              b.Controls.OfType(Of Button)().First(Function(d) d.Text = "OK").PerformClick()
                                                                                          End Sub)
                                                                       f4()
                                                                       ' The rate only reaches the layout after the print
                                                                       ' form is activated again.
                                                                       TestDb.Aktiviraj(s)
                                                                       prikazi()
                                                                       ' The second prompt is closed without OK, and the
                                                                       ' rate stays at 117.
                                                                       TestDb.Kad("Form", Sub(b) b.Close())
                                                                       f4()
                                                                       prikazi()
                                                                       s.Close()
                                                                   End Sub)
                                     TestDb.Pozovi(g, "cmdStampa_Click")
                                     g.Close()
                                 End Sub)
        TestDb.Pokreni(Sub() TestDb.Pozovi(New frmRob, "mnuFaktura_Click"))
        ' Both prints carry 117 in Proba1.
        Assert.Equal({117.0, 117.0}, kursevi)
    End Sub

    ''' <summary>The list's ledger layouts from FINANSIJSKO: TipK 2 (difference, unbalanced voucher red), 3 (by date), 7 (cash desk), 8 (set-offs).</summary>
    <Theory>
    <InlineData("mnuGkNalog_Click", "INSERT INTO GkNalog (Firma, Vd, Nalog, RB, Konto, DatumNal, Dug, Pot) VALUES (1, 1, 7, 1, '2040', ?, 150, 0)", True)>
    <InlineData("mnuFANalogDatum_Click", "INSERT INTO GkAnalitika (Firma, Vd, Nalog, RB, Konto, DatumNal, Dug, Pot) VALUES (1, 1, 7, 1, '2040', ?, 150, 150)", False)>
    <InlineData("mnuBlagajna_Click", "INSERT INTO GkBlagajna (Firma, BrojDokumenta, RB, DatDokumenta, Sifra, NaplataIsplata, Dug) VALUES (1, 7, 1, ?, 1, 1, 150)", False)>
    <InlineData("mnuKompenzacija_Click", "INSERT INTO Kompenzacija (Firma, BrojKomitenta, SifraKomitenta, RB, DatDokumenta, Dug) VALUES (1, 7, 1, 1, ?, 150)", False)>
    Public Sub ListaNalogaIzFinansijskog(ByVal meni As String, ByVal upis As String, ByVal crven As Boolean)
        Sifarnici()
        ' Each row dates its single entry 1 February of the working year. Only the GkNalog row,
        ' with debit 150 and credit 0, is unbalanced.
        TestDb.Upis(upis, New Date(TestDb.Godina, 2, 1))
        Dim grid As DataGridView = Nothing, boja As Color
        TestDb.Kad("frmGridDok", Sub(g)
                                     grid = TestDb.Polje(g, "DataGridView1")
                                     ' The colour is read from row 0's default cell style before
                                     ' the list closes.
                                     boja = grid.Rows(0).DefaultCellStyle.BackColor
                                     g.Close()
                                 End Sub)
        Dim m As New frmFin
        TestDb.Pokreni(Sub() TestDb.Pozovi(m, meni))
        Assert.Equal(1, CType(grid.DataSource, DataTable).Rows.Count)
        ' Red is expected only for the unbalanced voucher, and any other colour for the rest.
        Assert.Equal(crven, boja = Color.Red)
    End Sub
End Class
