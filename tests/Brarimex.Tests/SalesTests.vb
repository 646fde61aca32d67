''' <summary>
''' The sales documents of the ROBNO menu (credit note, turnover calculation, service and advance
''' invoices, pro-forma, export invoice), each run from its menu item through the document list
''' frmGridDok: entered, reopened and corrected, printed through frmRobStampaDok.
''' </summary>
Public Class SalesTests

    ''' <summary>Customer 1, articles A1, A2 (tariff 1: 20%) with 10 of each in stock at 100, in the wholesale object or (kind 9) a new service object 900.</summary>
    Private Shared Sub Sifarnici(Optional ByVal tip As Integer = 0)
        ' Signing in first sets vlngSIFRA_FIRME, vlngSIFRA_RAC and vlngSifarnik, which every
        ' insert below reads. Prijavi is called without a kind, so the logged-in object is always
        ' the first kind-0 object, even when tip is 9.
        TestDb.Prijavi()
        If tip = 9 Then
            ' For kind 9 the service object 900 is only added beside the logged-in one. The stock
            ' rows below still go to vlngSIFRA_RAC.
            TestDb.Upis("INSERT INTO MatRac (Firma, Sifra, Naziv, Mesto, VRac, Ind1, Ind2, Tip, Indikator) VALUES (1, 900, 'USLUGE', ' ', '1320', 'VP', 0, 9, 0)")
            ObjekatMag(1, 900)
        End If
        TestDb.Komitent("KUPAC DOO")
        TestDb.Artikli()
        For Each a In {"A1", "A2"}
            ' Each article gets one stock row: Ulaz 10 at price 100, so Dug is 10 × 100 = 1000.
            ' The Lager assertions later read this row back and expect exactly one.
            TestDb.Upis("INSERT INTO RobCene (Firma, Magacin, Konto, SifArtikla, DatVeliko, CenaVeliko, MarzaVeliko, Ztv, Ulaz, Izlaz, Dug, Pot, NabCena, Bpos, Imar, Omar, MarzaIznos, Sifarnik, Korisnik) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)", _
                 vlngSIFRA_FIRME, vlngSIFRA_RAC, "1320", a, New Date(TestDb.Godina, 1, 1), 100, 0, 0, 10, 0, 1000, 0, 80, 0, 0, 0, 0, vlngSifarnik, "test")
        Next
    End Sub

    ''' <summary>
    ''' From the menu item: a new document through the list (<paramref name="unos"/>), reopened from
    ''' the list (first row) and changed there (<paramref name="ispravka"/>), then printed from the
    ''' list; hands back the list's rows and the report the viewer got.
    ''' </summary>
    Private Shared Sub KrozListu(ByVal meni As Action, ByVal forma As String, ByVal unos As Action(Of Form), ByVal ispravka As Action(Of Form), ByRef lista As DataTable, ByRef rpt As CrystalDecisions.CrystalReports.Engine.ReportDocument)
        ' These locals carry the results out of the queued lambdas, because VB does not let a
        ' lambda use the ByRef parameters lista and rpt.
        Dim l As DataTable = Nothing
        Dim r As CrystalDecisions.CrystalReports.Engine.ReportDocument = Nothing
        ' Kad runs queued actions strictly in order, each on the next visible, enabled form of its
        ' type. The queue therefore follows the screens: list, new document, list, reopened
        ' document, list, print dialog.
        TestDb.Kad("frmGridDok", Sub(g) TestDb.Pozovi(g, "cmdUnos_Click"))
        TestDb.Kad(forma, Sub(f)
                       unos(f)
                       f.Close()
                   End Sub)
        TestDb.Kad("frmGridDok", Sub(g)
                              ' Cell (0,0) is the first row, which cmdIspravka_Click takes as the
                              ' document to reopen.
                              Ee = New DataGridViewCellEventArgs(0, 0)
                              TestDb.Pozovi(g, "cmdIspravka_Click")
                          End Sub)
        TestDb.Kad(forma, Sub(f)
                       ispravka(f)
                       f.Close()
                   End Sub)
        TestDb.Kad("frmGridDok", Sub(g)
                              l = TestDb.Polje(g, "DataGridView1").DataSource
                              ' The print dialog's action is queued before cmdStampa_Click opens
                              ' that dialog. Otherwise the modal call would block with nothing to
                              ' drive it.
                              TestDb.Kad("frmRobStampaDok", Sub(s)
                                                         TestDb.Pozovi(s, "cmdPrikazi_Click")
                                                         r = TestDb.Polje(s, "CrystalReportViewer1").Report
                                                         s.Close()
                                                     End Sub)
                              TestDb.Pozovi(g, "cmdStampa_Click")
                              g.Close()
                          End Sub)
        ' Pokreni fails if any queued action threw or was never matched to a form. Only after it
        ' returns have l and r been filled.
        TestDb.Pokreni(meni)
        lista = l
        rpt = r
    End Sub

    ''' <summary>The invoice-like header (frmRobFak layout): customer 1, account 1320.</summary>
    Private Shared Sub Zaglavlje(ByVal f As Form)
        TestDb.Unesi(f, "T1=" & vlngSIFRA_RAC)
        ' T2 is confirmed with whatever the form already put there, and T3 is left empty.
        TestDb.Unesi(f, "T2=" & TestDb.Polje(f, "T2").Text, "T3=")
        TestDb.Unesi(f, TestDb.Danas("T4", "T5", "T6"))
        TestDb.Unesi(f, "T7=2", "T8=1", "T9=1", "T10=1", "T11=OTP-1")
        TestDb.Unesi(f, TestDb.Danas("T12", "T13", "T14"))
        TestDb.Unesi(f, "T15=1", "T16=Nema", "T17=VIRMAN", "T18=15", "T19=0", "T20=1320")
    End Sub

    Private Shared Sub Stavka(ByVal f As Form, ByVal artikal As String, ByVal kolicina As Integer, ByVal cena As Integer)
        ' Each value is typed and Enter is pressed box by box through T1_KeyDown. Negative
        ' quantities go in as text, e.g. "-2" for the credit note.
        TestDb.Unesi(f, "T21=" & artikal, "T22=" & kolicina, "T23=" & cena, "T24=0", "T25=0", "T26=0")
    End Sub

    ''' <summary>In a reopened document: F6, the last line (A2) to <paramref name="kolicina"/>, then the first line (A1) deleted.</summary>
    Private Shared Sub IspraviIBrisi(ByVal f As Form, ByVal kolicina As Integer)
        Dim t21 = TestDb.Polje(f, "T21")
        ' F6 on an empty T21 must land on the last line; the assertion stops the test if it does
        ' not, before the wrong line is overwritten.
        TestDb.Taster(f, "T1_KeyDown", t21, "", Keys.F6)
        Assert.Equal("A2", t21.Text)
        ' The same article is retyped with the new quantity, so the line is replaced in place
        ' rather than added.
        Stavka(f, "A2", kolicina, 100)
        TestDb.Taster(f, "T1_KeyDown", t21, "", Keys.F6)
        ' PageUp from the last line steps back to the previous one, A1.
        TestDb.Taster(f, "T1_KeyDown", t21, "", Keys.PageUp)
        Assert.Equal("A1", t21.Text)
        ' F11 with A1 in the box deletes that line. This leaves the document with A2 alone, which
        ' the theory's row checks rely on.
        TestDb.Taster(f, "T1_KeyDown", t21, "A1", Keys.F11)
    End Sub

    ''' <summary>
    ''' Each document of the invoice family from its ROBNO menu item through the list, with the
    ''' quantities signed as the form asks and the stock column its NapuniCenu moves (none for advances).
    ''' </summary>
    <Theory>
    <InlineData("mnuKnjiznoOdobenje_Click", "frmRobFakKO", "RobFakKO", "rptRobFakKO", 0, -1, "Izlaz")>
    <InlineData("ObracunPrometaRobeToolStripMenuItem_Click", "frmRobFakOBRACUN", "RobFakOBRACUN", "rptRobFakOBRACUN", 0, -1, "Izlaz")>
    <InlineData("mnuFakturaUsluga_Click", "frmRobFakUsluga", "RobFakUsluga", "rptRobFakUsluga", 9, 1, "Izlaz")>
    <InlineData("mnuAvansniRacun_Click", "frmRobAvans", "RobAvans", "rptRobAvans", 0, 1, "")>
    <InlineData("mnuAvansnaUsluga_Click", "frmRobAvansUsluga", "RobAvansUsluga", "rptRobAvansUsluga", 9, 1, "")>
    <InlineData("munPredRac_Click", "frmRobPredRac", "RobPredRac", "rptRobPredRac", 0, 1, "Ztv")>
    Public Sub DokumentProdajeIzListeDokumenata(ByVal meni As String, ByVal forma As String, ByVal tabela As String, ByVal izvestaj As String, ByVal tip As Integer, ByVal znak As Integer, ByVal kolona As String)
        ' tip 9 selects the two service documents, which get object 900 added.
        Sifarnici(tip)
        Dim lista As DataTable = Nothing, rpt As CrystalDecisions.CrystalReports.Engine.ReportDocument = Nothing
        Dim m As New frmRob
        KrozListu(Sub() TestDb.Pozovi(m, meni), forma, _
                  Sub(f)
                      Zaglavlje(f)
                      ' znak signs the quantities: for the credit note and the turnover
                      ' calculation the lines become -2 and -3, for the rest +2 and +3.
                      Stavka(f, "A1", 2 * znak, 100)
                      Stavka(f, "A2", 3 * znak, 100)
                  End Sub, _
                  Sub(f) IspraviIBrisi(f, 4 * znak), lista, rpt)
        ' Only the corrected A2 line may remain: quantity 4 × znak, so -4 for the credit note.
        Dim t = TestDb.Redovi("SELECT * FROM " & tabela & " WHERE Firma = ? AND Magacin = ? ORDER BY RB", vlngSIFRA_FIRME, vlngSIFRA_RAC)
        Assert.Equal(1, t.Rows.Count)
        Assert.Equal("A2", t.Rows(0)("SifArtikla"))
        Assert.Equal(4.0 * znak, CDbl(t.Rows(0)("Kolicina")))
        ' Both stock columns are checked for both articles. A1 must show no movement at all, since
        ' its line was deleted. A2 moves only in kolona, e.g. Izlaz -4 for the credit note or Ztv
        ' 4 for the pro-forma. For advances kolona is empty, so both columns must stay 0.
        For Each k In {"Izlaz", "Ztv"}
            Assert.Equal(0.0, CDbl(TestDb.Lager("A1")(k)))
            Assert.Equal(If(k = kolona, 4.0 * znak, 0.0), CDbl(TestDb.Lager("A2")(k)))
        Next
        Assert.Equal(1, lista.Rows.Count)
        ' The viewer's report class is compared by name, ignoring case.
        Assert.Equal(izvestaj, rpt.GetType().Name, ignoreCase:=True)
        ' Printing from the list selects firm 1, the logged-in object and the range from document
        ' 1 to document 1.
        Assert.Equal("{" & tabela & ".Firma}=1 and {" & tabela & ".Magacin}=" & vlngSIFRA_RAC & " and {" & tabela & ".BrojDokumenta}>=1 and {" & tabela & ".BrojDokumenta}<=1", rpt.RecordSelectionFormula)
    End Sub

    ''' <summary>
    ''' A pro-forma is entered directly, then reopened and transferred to an invoice with
    ''' Button1_Click.
    ''' </summary>
    <Fact>
    Public Sub PredracunSePrenosiUFakturu()
        Sifarnici()
        Dim f As frmRobPredRac = TestDb.Prikazi(New frmRobPredRac)
        Zaglavlje(f)
        Stavka(f, "A1", 2, 100)
        Stavka(f, "A2", 3, 100)
        f.Close()
        ' Edit mode and document 1 are set through these globals, so the second form reopens the
        ' pro-forma just saved without going through the list.
        vIspravkaGrid = True : vBrojDokumenta = 1
        f = TestDb.Prikazi(New frmRobPredRac)
        TestDb.Pozovi(f, "Button1_Click")
        f.Close()
        Assert.Contains("ZAVRSEN PRENOS U FAKTURE", TestDb.Poruke)
        Dim t = TestDb.Redovi("SELECT * FROM RobFak WHERE Firma = ? AND Magacin = ? AND BrojDokumenta = 1 ORDER BY RB", vlngSIFRA_FIRME, vlngSIFRA_RAC)
        Assert.Equal(2, t.Rows.Count)
        ' Row 1 is A2: 3 × 100 = 300.
        Assert.Equal(300.0, CDbl(t.Rows(1)("VpVrednost")))
        Assert.Equal(3.0, CDbl(TestDb.Lager("A2")("Izlaz")))
        ' After the transfer A2 shows Izlaz 3 from the invoice, while Ztv 3 from the pro-forma
        ' remains.
        Assert.Equal(3.0, CDbl(TestDb.Lager("A2")("Ztv")))
    End Sub

    ''' <summary>Export invoice line: account 1320, the article by its Enter (lookups), quantity and price in currency.</summary>
    Private Shared Sub StavkaInos(ByVal f As frmRobFakInos, ByVal artikal As String, ByVal kolicina As Integer, ByVal cena As Integer)
        f.T23.Text = "1320"
        ' Enter on T24 runs the article lookups. Quantity and price are then set directly and
        ' saved with cmdUpisiS_Click.
        TestDb.Taster(f, "Stavke_KeyDown", f.T24, artikal)
        f.T25.Text = kolicina : f.T26.Text = cena
        TestDb.Pozovi(f, "cmdUpisiS_Click")
    End Sub

    ''' <summary>
    ''' An export invoice is driven from the main window: header, two lines, a line correction, a
    ''' bank clause picked from the list, transfer to an invoice, then printing. It is then reopened
    ''' from the ROBNO list.
    ''' </summary>
    <Fact>
    Public Sub FakturaUDevizamaSaPrenosomUFakturuIzGlavnogMenija()
        Sifarnici()
        Dim rpt As CrystalDecisions.CrystalReports.Engine.ReportDocument = Nothing, instrukcija As String = Nothing
        TestDb.Kad("frmRobFakInos", Sub(x)
                                 Dim f = CType(x, frmRobFakInos)
                                 ' Enter on T0 with its own text accepts the number the form
                                 ' proposes.
                                 TestDb.Taster(f, "T0_KeyDown", f.T0, f.T0.Text)
                                 f.T4.Text = "2" : f.T5.Text = "1" : f.T6.Text = "1" : f.T7.Text = "1" : f.T12.Text = "1"
                                 ' T18 is the multiplier the transfer applies to currency prices:
                                 ' A1 at 10 becomes 1175, checked below.
                                 f.T15.Text = "30" : f.T17.Text = "978" : f.T18.Text = "117.5"
                                 TestDb.Pozovi(f, "cmdUpisiZ_Click")
                                 StavkaInos(f, "A1", 2, 10)
                                 StavkaInos(f, "A2", 3, 20)
                                 ' A1 opened for editing, its quantities summed on the clauses' tab, then saved again
                                 TestDb.Pozovi(f, "cmdIspravka_Click")
                                 ' PageUp in T25 steps from the new-line position back to A1,
                                 ' which cmdIspravka_Click had opened.
                                 TestDb.Taster(f, "Stavke_KeyDown", f.T25, "", Keys.PageUp)
                                 f.TabNaslov.SelectedIndex = 2
                                 TestDb.Pozovi(f, "cmdIzrKolicine_Click")
                                 f.TabNaslov.SelectedIndex = 1
                                 TestDb.Pozovi(f, "cmdUpisiS_Click")
                                 TestDb.Pozovi(f, "cmdUnos_Click")
                                 f.TabNaslov.SelectedIndex = 2
                                 TestDb.Pozovi(f, "TabNaslov_Click")
                                 f.T49.Text = "IBAN RS35"
                                 TestDb.Pozovi(f, "cmdUpisiK_Click")
                                 ' The picker's action is queued before F2 opens it.
                                 ' Double-clicking its first row gives back the clause saved just
                                 ' above, which is why T49 is cleared first and compared
                                 ' afterwards.
                                 TestDb.Kad("frmGridProbaTab", Sub(g) g.GetType().GetMethod("DataGridView2_CellDoubleClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(g, New Object() {g, New DataGridViewCellEventArgs(0, 0)}))
                                 f.T49.Text = ""
                                 TestDb.Taster(f, "KlazulaF2_KeyDown", f.T49, "", Keys.F2)
                                 instrukcija = f.T49.Text
                                 TestDb.Pozovi(f, "cmdPrenosURacun_Click")
                                 ' Queued before cmdStampa_Click, for the same reason as in
                                 ' KrozListu.
                                 TestDb.Kad("frmRobStampaDok", Sub(s)
                                                            TestDb.Pozovi(s, "cmdPrikazi_Click")
                                                            rpt = TestDb.Polje(s, "CrystalReportViewer1").Report
                                                            s.Close()
                                                        End Sub)
                                 TestDb.Pozovi(f, "cmdStampa_Click")
                                 f.Close()
                             End Sub)
        Dim glavni As New frmEVRILIX
        Try
            ' PB1_Click is given PB8 as sender, the way the main window's button would call it.
            ' The main form is disposed even if Pokreni fails.
            TestDb.Pokreni(Sub() TestDb.Pozovi(glavni, "PB1_Click", glavni.PB8))
        Finally
            glavni.Dispose()
        End Try
        Assert.Equal("IBAN RS35", instrukcija)
        Assert.Equal(2, TestDb.Redovi("SELECT * FROM RobFakIzvoz2S WHERE Firma = ? AND BrojDokumenta = 1", vlngSIFRA_FIRME).Rows.Count)
        Dim t = TestDb.Redovi("SELECT * FROM RobFak WHERE Firma = ? AND Magacin = ? AND BrojDokumenta = 1 ORDER BY RB", vlngSIFRA_FIRME, vlngSIFRA_RAC)
        Assert.Equal(2, t.Rows.Count)
        ' Transfer price: 10 × 117.5 = 1175. A2's value is 3 × 20 × 117.5 = 7050.
        Assert.Equal(1175.0, CDbl(t.Rows(0)("Cena")))
        Assert.Equal(7050.0, CDbl(t.Rows(1)("VpVrednost")))
        Assert.Equal(71, CInt(t.Rows(0)("Vp")))
        Assert.Equal(2.0, CDbl(TestDb.Lager("A1")("Izlaz")))
        Assert.Equal(3.0, CDbl(TestDb.Lager("A2")("Izlaz")))
        Assert.Contains("ZAVRSEN PRENOS U FAKTURE", TestDb.Poruke)
        Assert.Contains("{RobFakIzvoz1Z.BrojDokumenta}", rpt.RecordSelectionFormula)
        ' the same document from ROBNO: listed, reopened with its header, printed from the list
        Dim lista As DataTable = Nothing, kupac As String = Nothing
        ' Second pass: the list reopens its first row, the export form records the customer in T7
        ' and closes, then the list prints.
        TestDb.Kad("frmGridDok", Sub(g)
                              Ee = New DataGridViewCellEventArgs(0, 0)
                              TestDb.Pozovi(g, "cmdIspravka_Click")
                          End Sub)
        TestDb.Kad("frmRobFakInos", Sub(f)
                                 kupac = CType(f, frmRobFakInos).T7.Text
                                 f.Close()
                             End Sub)
        TestDb.Kad("frmGridDok", Sub(g)
                              lista = TestDb.Polje(g, "DataGridView1").DataSource
                              TestDb.Kad("frmRobStampaDok", Sub(s)
                                                         TestDb.Pozovi(s, "cmdPrikazi_Click")
                                                         rpt = TestDb.Polje(s, "CrystalReportViewer1").Report
                                                         s.Close()
                                                     End Sub)
                              TestDb.Pozovi(g, "cmdStampa_Click")
                              g.Close()
                          End Sub)
        Dim m As New frmRob
        TestDb.Pokreni(Sub() TestDb.Pozovi(m, "FaktureInostranstvoToolStripMenuItem_Click"))
        Assert.Equal(1, lista.Rows.Count)
        Assert.Equal("1", kupac)
        ' The list's print selects this one document in RobFakIzvoz1Z.
        Assert.Equal("{RobFakIzvoz1Z.Firma}=1 and {RobFakIzvoz1Z.Magacin}=100 and {RobFakIzvoz1Z.BrojDokumenta}>=1 and {RobFakIzvoz1Z.BrojDokumenta}<=1", rpt.RecordSelectionFormula)
    End Sub

    ''' <summary>
    ''' The certificate print of an invoice collects only the lines whose article has a picture in
    ''' the Atest folder beside the database.
    ''' </summary>
    <Fact>
    Public Sub StampaAtestaSlikamaArtikalaFakture()
        Sifarnici()
        strDIR = IO.Path.Combine(IO.Path.GetDirectoryName(putD), "podaci")
        Dim atest = IO.Path.Combine(IO.Path.GetDirectoryName(putD), "Atest")
        IO.Directory.CreateDirectory(atest)
        ' A 2×2 JPEG named after article A1 is enough to give it a picture; A2 gets none.
        Using b As New Bitmap(2, 2)
            b.Save(IO.Path.Combine(atest, "A1.jpg"), Imaging.ImageFormat.Jpeg)
        End Using
        Dim f As frmRobFak = TestDb.Prikazi(New frmRobFak)
        Zaglavlje(f)
        Stavka(f, "A1", 2, 100)
        Stavka(f, "A2", 3, 100)
        Dim slike As DataTable = Nothing
        TestDb.Kad("frmRobAtest", Sub(a)
                               slike = CType(TestDb.Polje(a, "CrystalReportViewer1").ReportSource, rptRobAtest).DataSourceTable
                               a.Close()
                           End Sub)
        ' The frmRobAtest action captures the viewer's source table before closing it.
        TestDb.Pokreni(Sub() TestDb.Pozovi(f, "cmdStampaAtesta_Click"))
        f.Close()
        Assert.Equal("Items", slike.TableName)
        ' One row, because only A1 has a picture.
        Assert.Equal(1, slike.Rows.Count)
        Assert.Equal("A1", slike.Rows(0)("Sifra"))
        Assert.NotEmpty(CType(slike.Rows(0)("Slika"), Byte()))
    End Sub

    ''' <summary>An unknown customer or article code is not taken: the entry stays on that box and nothing is saved.</summary>
    <Fact>
    Public Sub NepoznatKupacIliArtikalOstajeNaPolju()
        Sifarnici()
        Dim f As frmRobFakKO = TestDb.Prikazi(New frmRobFakKO)
        TestDb.Unesi(f, "T1=" & vlngSIFRA_RAC)
        TestDb.Unesi(f, "T2=" & f.T2.Text, "T3=")
        TestDb.Unesi(f, TestDb.Danas("T4", "T5", "T6"))
        ' Only partner 1 exists, so 77 is unknown. Taster sets StojiNaTB to the box before the
        ' handler runs, so the Same check holds only if the handler leaves focus there.
        TestDb.Unesi(f, "T7=2", "T8=1", "T9=1", "T10=77")
        Assert.Same(f.T10, StojiNaTB)
        TestDb.Unesi(f, "T10=1", "T11=OTP-1")
        TestDb.Unesi(f, TestDb.Danas("T12", "T13", "T14"))
        ' XX is not an article, so the line must stay on T21.
        TestDb.Unesi(f, "T15=1", "T16=Nema", "T17=VIRMAN", "T18=15", "T19=0", "T20=1320", "T21=XX")
        Assert.Same(f.T21, StojiNaTB)
        f.Close()
        ' Neither refusal may leave a saved row behind.
        Assert.Equal(0, TestDb.Redovi("SELECT * FROM RobFakKO").Rows.Count)
    End Sub

    ''' <summary>Stock-take from the count entry: A1 counted 9 of 10 on book, A2 6 of 5; processed, then the surplus and shortage documents generated.</summary>
    <Fact>
    Public Sub PopisOdUnosaDoViskaIManjka()
        Sifarnici()
        For Each a In {New Object() {"A1", 10}, New Object() {"A2", 5}}
            ' Book quantities in RobStanje: A1 10, A2 5, with Dug = 100 × quantity.
            TestDb.Upis("INSERT INTO RobStanje (Firma, Magacin, Konto, SifArtikla, Sifarnik, Ulaz, Izlaz, Dug, Pot, Cena) VALUES (?, ?, '1320', ?, ?, ?, 0, ?, 0, 100)", vlngSIFRA_FIRME, vlngSIFRA_RAC, a(0), vlngSifarnik, a(1), 100 * a(1))
        Next
        Dim f As frmRobPopis = TestDb.Prikazi(New frmRobPopis)
        TestDb.Unesi(f, "T1=" & vlngSIFRA_RAC)
        TestDb.Unesi(f, "T2=" & f.T2.Text, "T3=POPIS")
        TestDb.Unesi(f, TestDb.Danas("T4", "T5", "T6"))
        TestDb.Unesi(f, "T7=1", "T8=1", "T9=1", "T10=0", "T11=0", "T12=1320")
        For Each a In {New Object() {"A1", 9}, New Object() {"A2", 6}}
            TestDb.Unesi(f, "T13=" & a(0), "T14=" & a(1), "T15=", "T16=100")
            ' T17 is confirmed with the value the form filled in; T18 is left empty for each
            ' counted line.
            TestDb.Unesi(f, "T17=" & f.T17.Text, "T18=")
        Next
        f.Close()
        Dim m As New frmRob
        ' Modalno queues the click on cmdObradi before the menu opens the form modally. Processing
        ' must finish before generation, which follows.
        TestDb.Modalno(Of frmRobPopisO)(Sub() TestDb.Pozovi(m, "mnuPopisObrada_Click"), Sub(o) o.cmdObradi.PerformClick())
        TestDb.Modalno(Of frmRobPopisGenVisakManjak)(Sub() TestDb.Pozovi(m, "mnuGenerisanjeViskovaManjkova_Click"), Sub(g) g.cmdObradi.PerformClick())
        ' The surplus document is read from RobOst by its kind.
        Dim visak = TestDb.Redovi("SELECT * FROM RobOst WHERE Firma = ? AND Magacin = ? AND Vp = 40", vlngSIFRA_FIRME, vlngSIFRA_RAC)
        Assert.Equal(1, visak.Rows.Count)
        Assert.Equal("A2", visak.Rows(0)("SifArtikla"))
        ' A2 surplus: counted 6 − book 5 = 1.
        Assert.Equal(1.0, CDbl(visak.Rows(0)("Ulaz")))
        ' A1 shortage: stock 10 minus the shortage of 1 leaves a balance of 9.
        Assert.Equal(9.0, CDbl(TestDb.Lager("A1")("Ulaz")) - CDbl(TestDb.Lager("A1")("Izlaz")))
    End Sub
End Class
