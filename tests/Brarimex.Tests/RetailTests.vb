''' <summary>
''' The retail, credit, material, work-order, book (KPO, income, bank, KEPU, VAT), stock-take,
''' invoice-generator and materials-warehouse jobs of the ROBNO menu. Each job is opened through
''' its menu item (and the document list where the menu opens one), as a user does, and typed in
''' by keyboard.
''' </summary>
Public Class RetailTests

    ''' <summary>Clicks the ROBNO menu item of that name, wherever it sits in the menu.</summary>
    Private Shared Function Meni(ByVal stavka As String) As Action
        ' A fresh frmRob is made on each call but never shown, because only its menu items are
        ' needed. The search runs only when the returned action is invoked.
        Dim rob As New frmRob
        Return Sub() NadjiStavku(rob.MainMenu1.Items, stavka).PerformClick()
    End Function

    Private Shared Function NadjiStavku(ByVal stavke As ToolStripItemCollection, ByVal ime As String) As ToolStripMenuItem
        For Each s In stavke.OfType(Of ToolStripMenuItem)()
            ' Depth-first search: an item's own name is checked before its drop-down items, so the
            ' first match in menu order wins. No match returns Nothing, and the caller's
            ' PerformClick then throws.
            Dim nadjena = If(s.Name = ime, s, NadjiStavku(s.DropDownItems, ime))
            If nadjena IsNot Nothing Then Return nadjena
        Next
        Return Nothing
    End Function

    ''' <summary>Opens the form through the menu item, runs the job on it and closes it; returns the form.</summary>
    Private Shared Function KrozMeni(Of T As Form)(ByVal stavka As String, ByVal posao As Action(Of T)) As T
        ' The form is kept from inside the callback, so the caller can still read its report after
        ' it has closed.
        Dim forma As T = Nothing
        TestDb.Modalno(Of T)(Meni(stavka), Sub(f)
                                              forma = f
                                              posao(f)
                                          End Sub)
        Return forma
    End Function

    ''' <summary>Opens a new document from the document list that the menu item opens.</summary>
    Private Shared Sub NoviDokument(Of T As Form)(ByVal stavka As String, ByVal posao As Action(Of T))
        ' The handlers are set before Pokreni clicks the menu. The first frmGridDok handler
        ' presses cmdUnos, the document form gets the job and is closed, and the second frmGridDok
        ' handler closes the list.
        TestDb.Kad("frmGridDok", Sub(g) TestDb.Pozovi(g, "cmdUnos_Click"))
        TestDb.Kad(GetType(T).Name, Sub(f)
                                        posao(CType(f, T))
                                        f.Close()
                                    End Sub)
        TestDb.Kad("frmGridDok", Sub(g) g.Close())
        TestDb.Pokreni(Meni(stavka))
    End Sub

    ''' <summary>
    ''' Types each "Tn=text" into its box and presses Enter there. The box is the form's field of that
    ''' name.
    ''' </summary>
    Private Shared Sub Unesi(ByVal f As Form, ByVal ParamArray polja() As String)
        For Each p In polja
            ' The split is at the first "=", so "T3=" types an empty value and a value may itself
            ' contain "=". Boxes are found by reflection, public or not. A misspelled name gives
            ' Nothing from GetProperty, and the call to GetValue throws.
            Dim i = p.IndexOf("=")
            TestDb.Taster(f, "T1_KeyDown", f.GetType().GetProperty(p.Substring(0, i), Reflection.BindingFlags.Instance Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.NonPublic).GetValue(f), p.Substring(i + 1))
        Next
    End Sub

    ''' <summary>Logs into the first object of that kind, with articles A1 and A2.</summary>
    Private Shared Sub Sifarnici(Optional ByVal tip As Integer = 0)
        ' The kind passed to Prijavi picks the object that every later document is written for.
        TestDb.Prijavi(tip)
        TestDb.Artikli()
    End Sub

    <Fact>
    Public Sub KpoKnjigaSeUnosiIzMenija()
        TestDb.Prijavi(1)
        KrozMeni(Of frmRobKpoU)("mnuUnosenjeKPO", Sub(f)
                                                      ' The object code, today's date split over T2 to T4
                                                      ' and the description are entered. T6 = 1200 is
                                                      ' stored as POP.
                                                      Unesi(f, "T1=" & vlngSIFRA_RAC)
                                                      Unesi(f, TestDb.Danas("T2", "T3", "T4"))
                                                      Unesi(f, "T5=PAZAR", "T6=1200", "T7=300")
                                                  End Sub)
        Dim t = TestDb.Redovi("SELECT * FROM RobKpoP WHERE Firma = ?", vlngSIFRA_FIRME)
        Assert.Equal(1, t.Rows.Count)
        Assert.Equal(1200.0, CDbl(t.Rows(0)("POP")))
        Assert.Equal(Today, CDate(t.Rows(0)("DatumKnjizenja")))
    End Sub

    ''' <summary>Correcting entry 1 changes this firm's entry 1, not another firm's entry of that number.</summary>
    <Fact>
    Public Sub KpoIspravkaMenjaStavkuSvojeFirme()
        TestDb.Prijavi(1)
        ' Both firms get an entry numbered 1. Only the current firm's one may change.
        Dim kpo = "INSERT INTO RobKpoP (Firma, RB, Rac, Opis, DatumKnjizenja, POP, POU) VALUES (?, 1, ?, ?, ?, 10, 0)"
        TestDb.Upis(kpo, vlngSIFRA_FIRME + 1, vlngSIFRA_RAC, "TUDJA", Today)
        TestDb.Upis(kpo, vlngSIFRA_FIRME, vlngSIFRA_RAC, "NASA", Today)
        KrozMeni(Of frmRobKpoU)("mnuUnosenjeKPO", Sub(f)
                                                      ' cmdIspravka followed by 1 in txtRB loads entry 1
                                                      ' of this firm. Ordered by Firma, the result must
                                                      ' read "<firm> ISPRAVKA" followed by "<firm+1>
                                                      ' TUDJA".
                                                      TestDb.Pozovi(f, "cmdIspravka_Click")
                                                      TestDb.Taster(f, "TXTRB_KeyDown", f.txtRB, "1")
                                                      Unesi(f, "T1=" & vlngSIFRA_RAC)
                                                      Unesi(f, TestDb.Danas("T2", "T3", "T4"))
                                                      Unesi(f, "T5=ISPRAVKA", "T6=20", "T7=0")
                                                  End Sub)
        Dim t = TestDb.Redovi("SELECT Firma, Opis FROM RobKpoP ORDER BY Firma")
        Assert.Equal({vlngSIFRA_FIRME & " ISPRAVKA", vlngSIFRA_FIRME + 1 & " TUDJA"}, t.Rows.Cast(Of DataRow).Select(Function(r) r(0) & " " & r(1)).ToArray())
    End Sub

    ''' <summary>After a correction, "new" starts a new entry 2 instead of overwriting entry 1.</summary>
    <Fact>
    Public Sub KpoNovaStavkaPosleIspravkeNePrepisujeIspravljenu()
        TestDb.Prijavi(1)
        TestDb.Upis("INSERT INTO RobKpoP (Firma, RB, Rac, Opis, DatumKnjizenja, POP, POU) VALUES (?, 1, ?, 'PRVA', ?, 10, 0)", vlngSIFRA_FIRME, vlngSIFRA_RAC, Today)
        KrozMeni(Of frmRobKpoU)("mnuUnosenjeKPO", Sub(f)
                                                      TestDb.Pozovi(f, "cmdIspravka_Click")
                                                      TestDb.Taster(f, "TXTRB_KeyDown", f.txtRB, "1")
                                                      Unesi(f, "T1=" & vlngSIFRA_RAC, "T2=" & Today.Day, "T3=" & Today.Month, "T4=" & Today.Year, "T5=PRVA", "T6=10", "T7=0")
                                                      ' cmdNov after the correction must start number 2.
                                                      ' Entry 1 keeps "PRVA" and the new one holds
                                                      ' "DRUGA".
                                                      TestDb.Pozovi(f, "cmdNov_Click")
                                                      Unesi(f, "T1=" & vlngSIFRA_RAC, "T2=" & Today.Day, "T3=" & Today.Month, "T4=" & Today.Year, "T5=DRUGA", "T6=20", "T7=0")
                                                  End Sub)
        Dim t = TestDb.Redovi("SELECT RB, Opis FROM RobKpoP WHERE Firma = ? ORDER BY RB", vlngSIFRA_FIRME)
        Assert.Equal({"1 PRVA", "2 DRUGA"}, t.Rows.Cast(Of DataRow).Select(Function(r) r(0) & " " & r(1)).ToArray())
    End Sub

    <Fact>
    Public Sub KnjigaPrihodaSeUnosiListaIStampa()
        TestDb.Prijavi(1)
        KrozMeni(Of frmRobKnjigaP)("mnuUnos", Sub(f)
                                                  Unesi(f, "T1=" & vlngSIFRA_RAC, "T2=PROMET")
                                                  Unesi(f, TestDb.Danas("T3", "T4", "T5"))
                                                  ' Each of T6 to T21 gets its own number, so every
                                                  ' stored column shows which box filled it. PriPDV18
                                                  ' = 6 means T6, and OstRas = 21 means T21.
                                                  For i = 6 To 21
                                                      Unesi(f, "T" & i & "=" & i)
                                                  Next
                                              End Sub)
        Dim t = TestDb.Redovi("SELECT * FROM RobKnjigaPR WHERE Firma = ?", vlngSIFRA_FIRME)
        Assert.Equal(1, t.Rows.Count)
        Assert.Equal(6.0, CDbl(t.Rows(0)("PriPDV18")))
        Assert.Equal(21.0, CDbl(t.Rows(0)("OstRas")))
        Dim l = KrozMeni(Of frmRobKnjigaL)("mnuLista", Sub(f) f.cmdPrikazi.PerformClick())
        ' The listing selects every entry from RB 0 up.
        Assert.Contains("{RobKnjigaPR.RB}>=0", l.CrystalReportViewer1.Report.RecordSelectionFormula)
        Dim k = KrozMeni(Of frmRobKnjigaK)("mnuKnjigaPIR", Sub(f) f.cmdPrikazi.PerformClick())
        Assert.IsType(Of rptRobKnjigaPR)(k.CrystalReportViewer1.Report)
        ' Printing the book also fills RobKnjigaOPR, where OstRas carries the 21.
        Assert.Equal(21.0, CDbl(TestDb.Redovi("SELECT OstRas FROM RobKnjigaOPR WHERE Firma = ?", vlngSIFRA_FIRME).Rows(0)(0)))
    End Sub

    <Fact>
    Public Sub ZiroRacunUnosObradaIKnjiga()
        TestDb.Prijavi(1)
        ' The partner is created first, because the bank entry in T1 refers to partner 1.
        TestDb.Komitent("PARTNER DOO")
        KrozMeni(Of frmRobZRU)("mnuUnosZiroR", Sub(f)
                                                   Unesi(f, "T1=1", "T2=UPLATA KUPCA")
                                                   Unesi(f, TestDb.Danas("T3", "T4", "T5"))
                                                   Unesi(f, "T6=500", "T7=0")
                                               End Sub)
        Assert.Equal(1, TestDb.Redovi("SELECT * FROM RobZRU WHERE Firma = ?", vlngSIFRA_FIRME).Rows.Count)
        KrozMeni(Of frmRobZRO)("mnuObradaZiroR", Sub(f)
                                                     ' Day and month are set to today so processing picks
                                                     ' up today's entry. It produces one RobZRK row with
                                                     ' Uplata 500.
                                                     f.T4.Text = Today.Day : f.T5.Text = Today.Month
                                                     f.cmdObradi.PerformClick()
                                                 End Sub)
        Dim t = TestDb.Redovi("SELECT * FROM RobZRK WHERE Firma = ?", vlngSIFRA_FIRME)
        Assert.Equal(1, t.Rows.Count)
        Assert.Equal(500.0, CDbl(t.Rows(0)("Uplata")))
        Dim k = KrozMeni(Of frmRobZRK)("mnuKnjigaZiroR", Sub(f) f.cmdPrikazi.PerformClick())
        Assert.IsType(Of rptRobZRK)(k.CrystalReportViewer1.Report)
        Dim l = KrozMeni(Of frmRobKnjigaL)("mnuListanjeZiroR", Sub(f) f.cmdPrikazi.PerformClick())
        Assert.IsType(Of rptRobZRL)(l.CrystalReportViewer1.Report)
    End Sub

    <Fact>
    Public Sub LdpuSeUnosiIPrenosiUNoviDatum()
        Sifarnici(1)
        Dim juce = Today.AddDays(-1)
        Dim broj = ""
        NoviDokument(Of frmRobLDPU)("UnosenjeLDPU", Sub(f)
                                                        ' The proposed document number is read from T2 and
                                                        ' typed back unchanged. The year goes in as two
                                                        ' digits, for example 2025 − 2000 = 25.
                                                        Unesi(f, "T1=" & vlngSIFRA_RAC)
                                                        broj = f.T2.Text
                                                        Unesi(f, "T2=" & broj, "T3=LDPU", "T4=" & juce.Day, "T5=" & juce.Month, "T6=" & (juce.Year - 2000))
                                                        ' Typing back the shown T9 and T17 values confirms
                                                        ' the form's own proposals.
                                                        Unesi(f, "T7=1", "T8=1", "T9=" & f.T9.Text, "T10=1320")
                                                        ' A1: T12 = 10, T13 = 5, T14 = 12, T15 = 3, T16 =
                                                        ' 120. The stored totals that follow equal 5 × 120 =
                                                        ' 600 and 3 × 120 = 360.
                                                        Unesi(f, "T11=A1", "T12=10", "T13=5", "T14=12", "T15=3", "T16=120")
                                                        Unesi(f, "T17=" & f.T17.Text)
                                                        Unesi(f, "T11=A2", "T12=4", "T13=0", "T14=4", "T15=0", "T16=50")
                                                        Unesi(f, "T17=" & f.T17.Text)
                                                    End Sub)
        Dim t = TestDb.Redovi("SELECT * FROM RobLDPU WHERE Firma = ? AND BrojDokumenta = ? ORDER BY RB", vlngSIFRA_FIRME, Val(broj))
        Assert.Equal(2, t.Rows.Count)
        Assert.Equal(3.0, CDbl(t.Rows(0)("UtroKolicina")))
        Assert.Equal(600.0, CDbl(t.Rows(0)("ProVrednostNab")))
        Assert.Equal(360.0, CDbl(t.Rows(0)("OstPrometPice")) + CDbl(t.Rows(0)("OstPrometHrana")))
        Assert.Equal(60.0, CDbl(t.Rows(0)("PPor1Iznos")))
        ' Carrying forward makes document number + 1 dated today. Its opening quantity is A1's 12
        ' from T14, and its used quantity starts at 0.
        KrozMeni(Of frmRobLDPo)("mnuPreuzimanje", Sub(f)
                                                      Unesi(f, "T1=" & broj)
                                                      Unesi(f, "T2=" & f.T2.Text, "T3=" & f.T3.Text, "T4=" & f.T4.Text)
                                                      f.cmdObradi.PerformClick()
                                                  End Sub)
        t = TestDb.Redovi("SELECT * FROM RobLDPU WHERE Firma = ? AND BrojDokumenta = ? ORDER BY RB", vlngSIFRA_FIRME, Val(broj) + 1)
        Assert.Equal(2, t.Rows.Count)
        Assert.Equal(12.0, CDbl(t.Rows(0)("PrenKolicina")))
        Assert.Equal(0.0, CDbl(t.Rows(0)("UtroKolicina")))
        Assert.Equal(Today, CDate(t.Rows(0)("DatDokumenta")))
    End Sub

    <Fact>
    Public Sub ObradaKomisionaPraviStanjePoKomitentu()
        TestDb.Prijavi(3)
        ' 10 pieces of A1 come in from partner 7 and 4 are sold, which should leave 10 − 4 = 6 at
        ' the purchase price of 5.
        TestDb.Upis("INSERT INTO RobKalMKom (Firma, Magacin, BrojDokumenta, RB, DatDokumenta, Konto, SifKomitenta, SifArtikla, Kolicina, VpCena, VpVrednost, Sifarnik, AvansnaS) VALUES (?, ?, 1, 1, ?, ?, 7, 'A1', 10, 5, 50, ?, 0)", _
                    vlngSIFRA_FIRME, vlngSIFRA_RAC, Today, Konto, vlngSifarnik)
        TestDb.Upis("INSERT INTO RobPazar (Firma, Magacin, BrojDokumenta, RB, DatDokumenta, Konto, SifKomitenta, SifArtikla, Kolicina, Cena, Iznos, Sifarnik) VALUES (?, ?, 1, 1, ?, ?, 7, 'A1', 4, 5, 20, ?)", _
                    vlngSIFRA_FIRME, vlngSIFRA_RAC, Today, Konto, vlngSifarnik)
        ' Another firm's stock row keeps its own closing date.
        TestDb.Upis("INSERT INTO RobStanjeKom (Firma, Magacin, Konto, SifKomitenta, SifArtikla, Ulaz, Do) VALUES (?, ?, ?, 7, 'A1', 1, ?)", vlngSIFRA_FIRME + 1, vlngSIFRA_RAC, Konto, New Date(TestDb.Godina, 1, 15))
        KrozMeni(Of frmRobObradaKom)("mnuObradaKom", Sub(f) f.cmdObradi.PerformClick())
        ' Processing rebuilds only the current firm's rows, so the other firm keeps its 15 January
        ' date.
        Assert.Equal(New Date(TestDb.Godina, 1, 15), CDate(TestDb.Redovi("SELECT Do FROM RobStanjeKom WHERE Firma = ?", vlngSIFRA_FIRME + 1).Rows(0)(0)))
        Dim t = TestDb.Redovi("SELECT * FROM RobStanjeKom WHERE Firma = ?", vlngSIFRA_FIRME)
        Assert.Equal(1, t.Rows.Count)
        Assert.Equal("A1", t.Rows(0)("SifArtikla"))
        Assert.Equal(7, CInt(t.Rows(0)("SifKomitenta")))
        Assert.Equal(6.0, CDbl(t.Rows(0)("Ulaz")) - CDbl(t.Rows(0)("Izlaz")))
        Assert.Equal(5.0, CDbl(t.Rows(0)("NabCena")))
        Dim s = KrozMeni(Of frmRobStanjeKom)("mnuStanjeKom", Sub(f) f.cmdPrikazi.PerformClick())
        ' The commission stock report is limited to the current object.
        Assert.Contains("{RobStanjeKom.Magacin}= " & vlngSIFRA_RAC, s.CrystalReportViewer1.Report.RecordSelectionFormula)
    End Sub

    <Fact>
    Public Sub DeklaracijaSeUnosiIStampaPoKomadima()
        TestDb.Prijavi(0)
        KrozMeni(Of frmRobDeklaracija)("mnuDeklaracija", Sub(f)
                                                             ' T8 = 3 asks for three pieces. The label gets one
                                                             ' RobDeklaracija row and three print rows in
                                                             ' RobDeklaracijaPom.
                                                             Unesi(f, "TextBox1=1", "T1=PROIZVOD", "T2=SASTAV", "T3=", "T4=", "T5=", "T6=", "T7=", "T8=3")
                                                             ' The print form's handler is set before cmdStampaj
                                                             ' is clicked, so it closes that form when it opens.
                                                             TestDb.Kad("frmStampa", Sub(s)
                                                                                         Assert.IsType(Of rptDeklaracija)(TestDb.Polje(s, "CrystalReportViewer1").Report)
                                                                                         s.Close()
                                                                                     End Sub)
                                                             f.cmdStampaj.PerformClick()
                                                         End Sub)
        Assert.Equal(1, TestDb.Redovi("SELECT * FROM RobDeklaracija WHERE Firma = ? AND BrojDek = 1", vlngSIFRA_FIRME).Rows.Count)
        Dim t = TestDb.Redovi("SELECT * FROM RobDeklaracijaPom")
        Assert.Equal(3, t.Rows.Count)
        Assert.Equal("PROIZVOD", t.Rows(0)("Opis1"))
    End Sub

    ''' <summary>Label 2 shown and printed, then deleted with F11: label 2 goes and label 1 stays.</summary>
    <Fact>
    Public Sub DeklaracijaPosleStampeBriseSeOnaSaEkrana()
        TestDb.Prijavi(0)
        KrozMeni(Of frmRobDeklaracija)("mnuDeklaracija", Sub(f)
                                                             ' Labels 1 and 2 are entered, then 2 is called back
                                                             ' up by retyping TextBox1 = 2.
                                                             Unesi(f, "TextBox1=1", "T1=PRVA", "T8=1", "TextBox1=2", "T1=DRUGA", "T8=1", "TextBox1=2")
                                                             TestDb.Kad("frmStampa", Sub(s) s.Close())
                                                             f.cmdStampaj.PerformClick()
                                                             ' F11 in T2, with the prompt answered, must delete
                                                             ' label 2, the one on the screen.
                                                             TestDb.UzDa(Sub() TestDb.Taster(f, "T1_KeyDown", f.T2, "", Keys.F11))
                                                         End Sub)
        Dim t = TestDb.Redovi("SELECT * FROM RobDeklaracija WHERE Firma = ?", vlngSIFRA_FIRME)
        Assert.Equal(1, t.Rows.Count)
        Assert.Equal("PRVA", t.Rows(0)("Opis1"))
    End Sub

    <Fact>
    Public Sub MagacinskaPrijemnicaIOtpremnicaMenjajuMagCene()
        Sifarnici(4)
        TestDb.Komitent("PARTNER DOO")
        NoviDokument(Of frmMagPri)("ToolStripMenuItem2", Sub(f)
                                                             Unesi(f, "T1=" & vlngSIFRA_RAC)
                                                             Unesi(f, "T2=" & f.T2.Text, "T3=PRIJEM")
                                                             Unesi(f, TestDb.Danas("T4", "T5", "T6"))
                                                             Unesi(f, "T7=1", "T8=1", "T9=1", "T10=1", "T11=R-1")
                                                             Unesi(f, TestDb.Danas("T12", "T13", "T14"))
                                                             Unesi(f, "T15=0", "T16=0", "T22=", "T23=1320")
                                                             ' A1 comes in 10 at 5 and A2 4 at 2.5, so A2's value
                                                             ' is 4 × 2.5 = 10.
                                                             Unesi(f, "T24=A1", "T25=10", "T26=5", "T27=0")
                                                             Unesi(f, "T24=A2", "T25=4", "T26=2.5", "T27=0")
                                                         End Sub)
        Assert.Equal(2, TestDb.Redovi("SELECT * FROM MagPri WHERE Firma = ? AND Magacin = ?", vlngSIFRA_FIRME, vlngSIFRA_RAC).Rows.Count)
        Assert.Equal(10.0, CDbl(TestDb.Lager("A1", "1320", "MagCene")("Ulaz")))
        Assert.Equal(10.0, CDbl(TestDb.Lager("A2", "1320", "MagCene")("Dug")))
        NoviDokument(Of frmMagOtp)("mnuOtpr", Sub(f)
                                                  Unesi(f, "T1=" & vlngSIFRA_RAC)
                                                  Unesi(f, "T2=" & f.T2.Text, "T3=OTPREMA")
                                                  Unesi(f, TestDb.Danas("T4", "T5", "T6"))
                                                  Unesi(f, "T7=1", "T8=1", "T9=1", "T10=1", "T11=")
                                                  Unesi(f, TestDb.Danas("T12", "T13", "T14"))
                                                  Unesi(f, "T15=1", "T16=", "T17=", "T18=0", "T19=", "T20=1320")
                                                  Unesi(f, "T21=A1", "T22=3")
                                                  ' T23 to T25 are confirmed with the values the form
                                                  ' proposes. A1's outgoing value must be 3 × 5 = 15,
                                                  ' at the receipt price.
                                                  Unesi(f, "T23=" & f.T23.Text, "T24=" & f.T24.Text, "T25=" & f.T25.Text)
                                                  Unesi(f, "T21=A2", "T22=1")
                                                  Unesi(f, "T23=" & f.T23.Text, "T24=" & f.T24.Text, "T25=" & f.T25.Text)
                                              End Sub)
        Assert.Equal(2, TestDb.Redovi("SELECT * FROM MagOtp WHERE Firma = ? AND Magacin = ?", vlngSIFRA_FIRME, vlngSIFRA_RAC).Rows.Count)
        Assert.Equal(3.0, CDbl(TestDb.Lager("A1", "1320", "MagCene")("Izlaz")))
        Assert.Equal(15.0, CDbl(TestDb.Lager("A1", "1320", "MagCene")("Pot")))
        Assert.Equal(1.0, CDbl(TestDb.Lager("A2", "1320", "MagCene")("Izlaz")))
    End Sub

    <Fact>
    Public Sub IspravkaZaglavljaOtpremniceOstavljaStavkeNaNjihovimKontima()
        Sifarnici(4)
        TestDb.Komitent("PARTNER DOO")
        NoviDokument(Of frmMagOtp)("mnuOtpr", Sub(f)
                                                  Unesi(f, "T1=" & vlngSIFRA_RAC)
                                                  Unesi(f, "T2=" & f.T2.Text, "T3=OTP-7")
                                                  Unesi(f, TestDb.Danas("T4", "T5", "T6"))
                                                  Unesi(f, "T7=1", "T8=1", "T9=1", "T10=1", "T11=")
                                                  Unesi(f, TestDb.Danas("T12", "T13", "T14"))
                                                  Unesi(f, "T15=1", "T16=", "T17=", "T18=0", "T19=", "T20=1320")
                                                  ' Each line sets its own account in T20 before the
                                                  ' article, so A1 goes on 1320 and A2 on 1330.
                                                  For Each stavka In {"1320|A1|3", "1330|A2|1"}
                                                      Dim p = stavka.Split("|"c)
                                                      Unesi(f, "T20=" & p(0), "T21=" & p(1), "T22=" & p(2))
                                                      Unesi(f, "T23=" & f.T23.Text, "T24=" & f.T24.Text, "T25=" & f.T25.Text)
                                                  Next
                                                  ' Correcting the header must leave each line's stock
                                                  ' on its own account, with no A1 row on 1330. The
                                                  ' header's second number, read with Trim, must be on
                                                  ' the lines.
                                                  TestDb.Pozovi(f, "cmdIspravka_Click")
                                                  TestDb.Pozovi(f, "cmdIspravkaZaglavlja_Click")
                                              End Sub)
        Assert.Equal(3.0, CDbl(TestDb.Lager("A1", "1320", "MagCene")("Izlaz")))
        Assert.Equal(1.0, CDbl(TestDb.Lager("A2", "1330", "MagCene")("Izlaz")))
        Assert.Equal(0, TestDb.Redovi("SELECT * FROM MagCene WHERE SifArtikla = 'A1' AND Konto = '1330'").Rows.Count)
        Assert.Equal("OTP-7", CStr(TestDb.Redovi("SELECT BrojDokDrugi FROM MagOtp WHERE SifArtikla = 'A1'").Rows(0)(0)).Trim())
    End Sub

    <Fact>
    Public Sub MagacinskaKarticaStanjeILagerSeStampaju()
        TestDb.Prijavi(4)
        Dim k = KrozMeni(Of frmMagKartica)("mnuKarticaMag", Sub(f)
                                                                f.T1.Text = "1320"
                                                                f.cmdPrikazi.PerformClick()
                                                            End Sub)
        Assert.IsType(Of rptMagKartica)(k.CrystalReportViewer1.Report)
        ' Both the object and the account typed into T1 appear in the card's selection.
        Assert.Contains("{MagKartica.Magacin}=" & vlngSIFRA_RAC & " and {MagKartica.Konto}='1320'", k.CrystalReportViewer1.Report.RecordSelectionFormula)
        Dim s = KrozMeni(Of frmMagStanjeSif)("mnuStanjeMag", Sub(f)
                                                                 f.T1.Text = vlngSIFRA_RAC : f.T2.Text = "1320"
                                                                 f.cmdPrikazi.PerformClick()
                                                             End Sub)
        Assert.IsType(Of rptMagStanje)(s.CrystalReportViewer1.Report)
        Dim l = KrozMeni(Of frmMagLagerL)("mnuLagerMag", Sub(f)
                                                             f.T1.Text = "1320"
                                                             f.cmdPrikazi.PerformClick()
                                                         End Sub)
        Assert.Contains("{MagCene.Konto}= '1320'", l.CrystalReportViewer1.Report.RecordSelectionFormula)
    End Sub

    <Fact>
    Public Sub MagacinskiIzvestajiZadrzavajuUnetiKontoKadSeProzorVrati()
        TestDb.Prijavi(4)
        Dim k = KrozMeni(Of frmMagKartica)("mnuKarticaMag", Sub(f)
                                                                f.T1.Text = "1330"
                                                                ' Aktiviraj brings the window back after the account
                                                                ' is typed. The account must survive that for each
                                                                ' of the three reports.
                                                                TestDb.Aktiviraj(f)
                                                                f.cmdPrikazi.PerformClick()
                                                            End Sub)
        Assert.Contains("{MagKartica.Konto}='1330'", k.CrystalReportViewer1.Report.RecordSelectionFormula)
        Dim s = KrozMeni(Of frmMagStanjeSif)("mnuStanjeMag", Sub(f)
                                                                 f.T2.Text = "1330"
                                                                 TestDb.Aktiviraj(f)
                                                                 f.cmdPrikazi.PerformClick()
                                                             End Sub)
        Assert.Contains("{MagStanje.Konto}= '1330'", s.CrystalReportViewer1.Report.RecordSelectionFormula)
        Dim l = KrozMeni(Of frmMagLagerL)("mnuLagerMag", Sub(f)
                                                             f.T1.Text = "1330"
                                                             TestDb.Aktiviraj(f)
                                                             f.cmdPrikazi.PerformClick()
                                                         End Sub)
        Assert.Contains("{MagCene.Konto}= '1330'", l.CrystalReportViewer1.Report.RecordSelectionFormula)
    End Sub

    <Fact>
    Public Sub KalkulacijaNaMaloStavljaRobuNaLager()
        Sifarnici(1)
        TestDb.Komitent("PARTNER DOO")
        NoviDokument(Of frmROBKalM)("mnuKalm", Sub(f)
                                                   Unesi(f, "T1=" & vlngSIFRA_RAC)
                                                   Unesi(f, "T2=" & f.T2.Text, "T3=")
                                                   Unesi(f, TestDb.Danas("T4", "T5", "T6"))
                                                   Unesi(f, "T7=1", "T8=1", "T9=" & f.T9.Text, "T10=1", "T11=F-1")
                                                   Unesi(f, TestDb.Danas("T12", "T13", "T14"))
                                                   Unesi(f, "T15=500", "T16=0", "T19=", "T20=", "T21=", "T23=1320")
                                                   ' A1 is 2 pieces at a cost of 100 with a retail
                                                   ' price of 150 in T30. A2 is 3 at 120, so its value
                                                   ' is 3 × 120 = 360.
                                                   Unesi(f, "T24=A1", "T25=2", "T26=100", "T27=0", "T28=0", "T29=0", "T30=150", "T31=0", "T32=0")
                                                   Unesi(f, "T24=A2", "T25=3", "T26=100", "T27=0", "T28=0", "T29=0", "T30=120", "T31=0", "T32=0")
                                               End Sub)
        Dim t = TestDb.Redovi("SELECT * FROM RobKalM WHERE Firma = ? AND Magacin = ? ORDER BY RB", vlngSIFRA_FIRME, vlngSIFRA_RAC)
        Assert.Equal(2, t.Rows.Count)
        ' Lager is called without an account, which reads the default account's stock row.
        Assert.Equal(2.0, CDbl(TestDb.Lager("A1")("Ulaz")))
        Assert.Equal(150.0, CDbl(TestDb.Lager("A1")("CenaVeliko")))
        Assert.Equal(360.0, CDbl(TestDb.Lager("A2")("Dug")))
    End Sub

    <Fact>
    Public Sub PrijemniListKomisionaStavljaRobuNaLager()
        Sifarnici(3)
        TestDb.Komitent("PARTNER DOO")
        NoviDokument(Of frmRobKalMKom)("mnuKomision", Sub(f)
                                                          Unesi(f, "T1=" & vlngSIFRA_RAC)
                                                          Unesi(f, "T2=" & f.T2.Text, "T3=")
                                                          Unesi(f, TestDb.Danas("T4", "T5", "T6"))
                                                          Unesi(f, "T7=1", "T8=1", "T9=" & f.T9.Text, "T10=1", "T11=PL-1")
                                                          Unesi(f, TestDb.Danas("T12", "T13", "T14"))
                                                          Unesi(f, "T15=500", "T16=0", "T19=", "T20=", "T21=", "T23=1320")
                                                          Unesi(f, "T24=A1", "T25=2", "T26=100", "T27=0", "T28=0", "T29=0", "T30=150", "T31=0", "T32=0")
                                                          Unesi(f, "T24=A2", "T25=3", "T26=100", "T27=0", "T28=0", "T29=0", "T30=120", "T31=0", "T32=0")
                                                      End Sub)
        Dim t = TestDb.Redovi("SELECT * FROM RobKalMKom WHERE Firma = ? AND Magacin = ? ORDER BY RB", vlngSIFRA_FIRME, vlngSIFRA_RAC)
        Assert.Equal(2, t.Rows.Count)
        ' The partner typed into T10 is stored with each line of the receipt.
        Assert.Equal(1, CInt(t.Rows(0)("SifKomitenta")))
        Assert.Equal(2.0, CDbl(TestDb.Lager("A1")("Ulaz")))
        Assert.Equal(3.0, CDbl(TestDb.Lager("A2")("Ulaz")))
    End Sub

    <Fact>
    Public Sub PazarKomisionaSkidaRobuSaLagera()
        PazarKomisiona()
        Dim t = TestDb.Redovi("SELECT * FROM RobPazar WHERE Firma = ? AND Magacin = ? ORDER BY RB", vlngSIFRA_FIRME, vlngSIFRA_RAC)
        Assert.Equal(2, t.Rows.Count)
        ' 2 of A1 at 150 make 300, both as the line amount and as the stock's outgoing value.
        Assert.Equal(300.0, CDbl(t.Rows(0)("Iznos")))
        Assert.Equal(2.0, CDbl(TestDb.Lager("A1", Konto)("Izlaz")))
        Assert.Equal(300.0, CDbl(TestDb.Lager("A1", Konto)("Pot")))
        Assert.Equal(1.0, CDbl(TestDb.Lager("A2", Konto)("Izlaz")))
    End Sub

    ''' <summary>F6 then F11 deletes the last line, gives its stock back and shows the line before it.</summary>
    <Fact>
    Public Sub PazarKomisionaBriseZadnjuStavku()
        PazarKomisiona(Sub(f)
                           ' F6 and then F11 in T12 delete the last line, A2. A1, the line before
                           ' it, comes back into T13.
                           TestDb.Taster(f, "T1_KeyDown", f.T12, f.T12.Text, Keys.F6)
                           TestDb.Taster(f, "T1_KeyDown", f.T12, f.T12.Text, Keys.F11)
                           Assert.Equal("A1", f.T13.Text)
                       End Sub)
        Assert.Equal(1, TestDb.Redovi("SELECT * FROM RobPazar WHERE Firma = ? AND Magacin = ?", vlngSIFRA_FIRME, vlngSIFRA_RAC).Rows.Count)
        ' Deleting A2's line puts its 1 piece back, so A2's outgoing quantity returns to 0.
        Assert.Equal(0.0, CDbl(TestDb.Lager("A2", Konto)("Izlaz")))
    End Sub

    ''' <summary>An existing takings opened by its number keeps its date, and so does its header correction.</summary>
    <Fact>
    Public Sub PazarKomisionaOtvorenPoBrojuZadrzavaDatum()
        PazarKomisiona()
        Dim dan = Today.AddDays(-1)
        ' All takings lines are moved back a day. Reopening number 1 must then show yesterday's
        ' day in T4.
        TestDb.Upis("UPDATE RobPazar SET DatDokumenta = ?", dan)
        NoviDokument(Of frmRobPazar)("mnuPazarKomision", Sub(f)
                                                             Unesi(f, "T1=" & vlngSIFRA_RAC, "T2=1")
                                                             Assert.Equal(CStr(dan.Day), f.T4.Text)
                                                             TestDb.Taster(f, "T1_KeyDown", f.T12, f.T12.Text, Keys.F6)
                                                             ' The header correction must keep yesterday's date
                                                             ' on both lines rather than take today's.
                                                             TestDb.Pozovi(f, "cmdIspravkaZaglavlja_Click")
                                                         End Sub)
        Dim t = TestDb.Redovi("SELECT DatDokumenta FROM RobPazar WHERE Firma = ? AND Magacin = ?", vlngSIFRA_FIRME, vlngSIFRA_RAC)
        Assert.Equal(dan, CDate(t.Rows(0)(0)))
        Assert.Equal(dan, CDate(t.Rows(1)(0)))
    End Sub

    ''' <summary>A commission takings of 2 A1 and 1 A2 at 150, each 10 in stock; then posle on the form.</summary>
    Private Shared Sub PazarKomisiona(Optional ByVal posle As Action(Of frmRobPazar) = Nothing)
        Sifarnici(3)
        TestDb.Komitent("PARTNER DOO")
        For Each a In {"A1", "A2"}
            ' Each article starts at 10 pieces at 150, for a value of 1500, dated 1 January. That
            ' date comes before the takings.
            TestDb.Upis("INSERT INTO RobCene (Firma, Magacin, Konto, SifArtikla, DatVeliko, CenaVeliko, Ulaz, Izlaz, Dug, Pot, Sifarnik) VALUES (?, ?, ?, ?, ?, 150, 10, 0, 1500, 0, ?)", _
                        vlngSIFRA_FIRME, vlngSIFRA_RAC, Konto, a, New Date(TestDb.Godina, 1, 1), vlngSifarnik)
        Next
        NoviDokument(Of frmRobPazar)("mnuPazarKomision", Sub(f)
                                                             Unesi(f, "T1=" & vlngSIFRA_RAC)
                                                             Unesi(f, "T2=" & f.T2.Text, "T3=PAZAR")
                                                             Unesi(f, TestDb.Danas("T4", "T5", "T6"))
                                                             ' Konto is the object's own account, as shared by
                                                             ' the login. Stock is read on that account
                                                             ' afterwards.
                                                             Unesi(f, "T7=1", "T8=1", "T9=" & f.T9.Text, "T10=1", "T11=1", "T12=" & Konto)
                                                             Unesi(f, "T13=A1", "T14=2", "T15=150")
                                                             Unesi(f, "T16=" & f.T16.Text)
                                                             Unesi(f, "T13=A2", "T14=1", "T15=150")
                                                             Unesi(f, "T16=" & f.T16.Text)
                                                             If posle IsNot Nothing Then posle(f)
                                                         End Sub)
    End Sub

    <Fact>
    Public Sub DnevniPazarSeUpisuje()
        Sifarnici(1)
        NoviDokument(Of frmRobPazarProd)("mnuPazarProd", Sub(f)
                                                             Unesi(f, "T1=" & vlngSIFRA_RAC)
                                                             Unesi(f, "T2=" & f.T2.Text, "T3=PAZAR")
                                                             Unesi(f, TestDb.Danas("T4", "T5", "T6"))
                                                             Unesi(f, "T7=15", "T8=" & Konto, "T9=1", "T10=1", "T11=" & f.T11.Text)
                                                             ' Cash in T12 is stored as Gotovina, and the 300 in
                                                             ' T15 as Racun.
                                                             Unesi(f, "T12=1000", "T13=200", "T14=0", "T15=300", "T16=1250", "T17=0", "T18=0", "T19=0", "T20=0", "T21=", "T22=", "T23=", "T24=0", "T25=DNEVNI PAZAR")
                                                         End Sub)
        Dim t = TestDb.Redovi("SELECT * FROM RobPazarProd WHERE Firma = ? AND Magacin = ?", vlngSIFRA_FIRME, vlngSIFRA_RAC)
        Assert.Equal(1, t.Rows.Count)
        Assert.Equal(1000.0, CDbl(t.Rows(0)("Gotovina")))
        Assert.Equal(300.0, CDbl(t.Rows(0)("Racun")))
        Assert.Equal("DNEVNI PAZAR", t.Rows(0)("Opis"))
    End Sub

    ''' <summary>10 of A1 and of A2 at 5 on the object's account.</summary>
    Private Shared Sub NaLager()
        For Each a In {"A1", "A2"}
            ' 10 pieces at 5, for a value of 50, with a purchase price of 5.
            TestDb.Upis("INSERT INTO RobCene (Firma, Magacin, Konto, SifArtikla, DatVeliko, CenaVeliko, Ulaz, Izlaz, Dug, Pot, NabCena, Sifarnik) VALUES (?, ?, ?, ?, ?, 5, 10, 0, 50, 0, 5, ?)", _
                        vlngSIFRA_FIRME, vlngSIFRA_RAC, Konto, a, New Date(TestDb.Godina, 1, 1), vlngSifarnik)
        Next
    End Sub

    <Fact>
    Public Sub TrebovanjeSkidaMaterijalSaLagera()
        Sifarnici(4)
        NaLager()
        NoviDokument(Of frmRobTrebovanja)("mnuTrebovanje", Sub(f)
                                                               Unesi(f, "T1=" & vlngSIFRA_RAC)
                                                               Unesi(f, "T2=" & f.T2.Text, "T3=")
                                                               Unesi(f, TestDb.Danas("T4", "T5", "T6"))
                                                               Unesi(f, "T7=1", "T8=1", "T9=" & f.T9.Text, "T10=", "T11=", "T12=", "T13=" & Konto)
                                                               ' A1 goes out 3 at 5 and A2 2 at 5, so A2's outgoing
                                                               ' value is 2 × 5 = 10.
                                                               Unesi(f, "T14=A1", "T15=3", "T16=5")
                                                               Unesi(f, "T17=" & f.T17.Text)
                                                               Unesi(f, "T14=A2", "T15=2", "T16=5")
                                                               Unesi(f, "T17=" & f.T17.Text)
                                                           End Sub)
        Assert.Equal(2, TestDb.Redovi("SELECT * FROM RobTrebovanja WHERE Firma = ? AND Magacin = ?", vlngSIFRA_FIRME, vlngSIFRA_RAC).Rows.Count)
        Assert.Equal(3.0, CDbl(TestDb.Lager("A1", Konto)("Izlaz")))
        Assert.Equal(10.0, CDbl(TestDb.Lager("A2", Konto)("Pot")))
    End Sub

    <Fact>
    Public Sub OstaliMaterijalniDokumentPrimaNaLager()
        Sifarnici(4)
        NoviDokument(Of frmRobOstaloM)("mnuOstaloMaterijal", Sub(f)
                                                                 Unesi(f, "T1=" & vlngSIFRA_RAC)
                                                                 Unesi(f, "T2=" & f.T2.Text, "T3=ULAZ")
                                                                 Unesi(f, TestDb.Danas("T4", "T5", "T6"))
                                                                 Unesi(f, "T7=1", "T8=1", "T9=1", "T10=0", "T11=0", "T12=" & Konto)
                                                                 Unesi(f, "T13=A1", "T14=10", "T15=", "T16=5", "T17=50", "T18=", "T19=1", "T20=", "T21=")
                                                                 ' A2 comes in 4 at 2.5, so its value is 4 × 2.5 =
                                                                 ' 10.
                                                                 Unesi(f, "T13=A2", "T14=4", "T15=", "T16=2.5", "T17=10", "T18=", "T19=1", "T20=", "T21=")
                                                             End Sub)
        Assert.Equal(2, TestDb.Redovi("SELECT * FROM RobOstM WHERE Firma = ? AND Magacin = ?", vlngSIFRA_FIRME, vlngSIFRA_RAC).Rows.Count)
        Assert.Equal(10.0, CDbl(TestDb.Lager("A1", Konto)("Ulaz")))
        Assert.Equal(10.0, CDbl(TestDb.Lager("A2", Konto)("Dug")))
    End Sub

    ''' <summary>Product P1 made of 2 of A1 and 0.5 of A2, entered through the normative form.</summary>
    Private Shared Sub Normativ()
        ' P1 is added to the current catalogue so the norm form accepts it as a product.
        TestDb.Upis("INSERT INTO MatArtikla (Firma, Sifra, Naziv, Rezerva, Jm, Tb, Tip, Indikator, IndikatorVA, Taksa, PlanskaCena, Rezerva1, Grupa, Barkod) VALUES (?, 'P1', 'PROIZVOD', '', 'kom', 1, 0, 0, 0, 0, 0, '1200', 0, '')", vlngSifarnik)
        KrozMeni(Of frmRobNormativ)("mnuNORMATIV", Sub(f)
                                                      ' P1 takes 2 of A1 and 0.5 of A2. T4 to T6 are left
                                                      ' empty to confirm each line.
                                                      Unesi(f, "T1=P1", "T2=A1", "T3=2", "T4=", "T5=", "T6=")
                                                      Unesi(f, "T2=A2", "T3=0.5", "T4=", "T5=", "T6=")
                                                  End Sub)
    End Sub

    <Fact>
    Public Sub NormativSeUnosiIStampa()
        Sifarnici(2)
        Normativ()
        Dim t = TestDb.Redovi("SELECT * FROM RobNormativ WHERE Firma = ? AND SifArtikla = 'P1' ORDER BY SifMaterijala", vlngSIFRA_FIRME)
        Assert.Equal(2, t.Rows.Count)
        Assert.Equal("0.5", t.Rows(1)("UtrJm").ToString())
        Dim izvestaj As Object = Nothing
        KrozMeni(Of frmRobNormativ)("mnuNORMATIV", Sub(f)
                                                      ' cmdStampa opens frmRobNormativSif. Its handler
                                                      ' prints there and keeps the report object for the
                                                      ' check.
                                                      TestDb.Kad("frmRobNormativSif", Sub(n)
                                                                                          TestDb.Pozovi(n, "cmdPrikazi_Click")
                                                                                          izvestaj = TestDb.Polje(n, "CrystalReportViewer1").Report
                                                                                          n.Close()
                                                                                      End Sub)
                                                      f.cmdStampa.PerformClick()
                                                  End Sub)
        Assert.IsType(Of rptRobNormativ)(izvestaj)
    End Sub

    <Fact>
    Public Sub LansiranjeRadnogNalogaTraziNormativ()
        Sifarnici(2)
        Normativ()
        KrozMeni(Of frmRobLanRadnogN)("mnuLansiranje", Sub(f)
                                                           f.T3.Text = "500" : f.T4.Text = "A1" : f.T5.Text = "10"
                                                           ' A1 has no norm, so cmdUpisi must only warn with
                                                           ' "Obavestenje". P1 is then written once, with the
                                                           ' materials warehouse 500 taken from T3.
                                                           f.cmdUpisi.PerformClick()
                                                           f.T4.Text = "P1" : f.T5.Text = "10"
                                                           f.cmdUpisi.PerformClick()
                                                       End Sub)
        Assert.Contains("Obavestenje", TestDb.Poruke)
        Dim t = TestDb.Redovi("SELECT * FROM RobRadniNalog WHERE Firma = ? AND Magacin = ?", vlngSIFRA_FIRME, vlngSIFRA_RAC)
        Assert.Equal(1, t.Rows.Count)
        Assert.Equal("P1", t.Rows(0)("SifArtikla"))
        Assert.Equal(500, CInt(t.Rows(0)("MagacinMaterijala")))
    End Sub

    <Fact>
    Public Sub IzvestajOZavrsenojProizvodnjiPrimaProizvode()
        Sifarnici(2)
        NoviDokument(Of frmRobIZP)("mnuIzpMaterijal", Sub(f)
                                                          Unesi(f, "T1=" & vlngSIFRA_RAC)
                                                          Unesi(f, "T2=" & f.T2.Text, "T3=")
                                                          Unesi(f, TestDb.Danas("T4", "T5", "T6"))
                                                          Unesi(f, "T7=1", "T8=1", "T9=" & f.T9.Text, "T11=", "T12=", "T13=" & Konto)
                                                          Unesi(f, "T14=A1", "T15=5", "T16=20")
                                                          Unesi(f, "T17=" & f.T17.Text)
                                                          ' A2 comes in 2 with a value of 10 each, so its
                                                          ' value is 2 × 10 = 20.
                                                          Unesi(f, "T14=A2", "T15=2", "T16=10")
                                                          Unesi(f, "T17=" & f.T17.Text)
                                                      End Sub)
        Assert.Equal(2, TestDb.Redovi("SELECT * FROM RobIZP WHERE Firma = ? AND Magacin = ?", vlngSIFRA_FIRME, vlngSIFRA_RAC).Rows.Count)
        Assert.Equal(5.0, CDbl(TestDb.Lager("A1", Konto)("Ulaz")))
        Assert.Equal(20.0, CDbl(TestDb.Lager("A2", Konto)("Dug")))
    End Sub

    <Fact>
    Public Sub PrijemnicaMaterijalaPrimaNaLager()
        Sifarnici(4)
        TestDb.Komitent("PARTNER DOO")
        NoviDokument(Of frmRobPrijemnice)("mnuPrijemnice", Sub(f)
                                                               Unesi(f, "T1=" & vlngSIFRA_RAC)
                                                               Unesi(f, "T2=" & f.T2.Text, "T3=")
                                                               Unesi(f, TestDb.Danas("T4", "T5", "T6"))
                                                               Unesi(f, "T7=1", "T8=1", "T9=" & f.T9.Text, "T10=1", "T11=F-9")
                                                               Unesi(f, TestDb.Danas("T12", "T13", "T14"))
                                                               Unesi(f, "T15=70", "T16=0", "T19=", "T20=", "T21=", "T23=" & Konto)
                                                               ' A1 is 10 at 5 with a value of 50, and A2 is 4 at 5
                                                               ' with a value of 20. The stock must show 10 and 4
                                                               ' coming in.
                                                               Unesi(f, "T24=A1", "T25=10", "T26=5", "T27=0", "T28=0", "T29=50", "T30=0", "T31=0")
                                                               Unesi(f, "T24=A2", "T25=4", "T26=5", "T27=0", "T28=0", "T29=20", "T30=0", "T31=0")
                                                           End Sub)
        Assert.Equal(2, TestDb.Redovi("SELECT * FROM RobPrijemnice WHERE Firma = ? AND Magacin = ?", vlngSIFRA_FIRME, vlngSIFRA_RAC).Rows.Count)
        Assert.Equal(10.0, CDbl(TestDb.Lager("A1", Konto)("Ulaz")))
        Assert.Equal(4.0, CDbl(TestDb.Lager("A2", Konto)("Ulaz")))
    End Sub

    <Fact>
    Public Sub FakturaKreditaSkidaRobuSaLagera()
        Sifarnici(1)
        TestDb.Komitent("PARTNER DOO")
        For Each a In {"A1", "A2"}
            ' Both articles are stocked on 1320 with 10 at 100, so the invoice can take 2 and 3
            ' out.
            TestDb.Upis("INSERT INTO RobCene (Firma, Magacin, Konto, SifArtikla, DatVeliko, CenaVeliko, Ulaz, Izlaz, Dug, Pot, NabCena, Sifarnik) VALUES (?, ?, '1320', ?, ?, 100, 10, 0, 1000, 0, 80, ?)", _
                        vlngSIFRA_FIRME, vlngSIFRA_RAC, a, New Date(TestDb.Godina, 1, 1), vlngSifarnik)
        Next
        NoviDokument(Of frmRobFakKredit)("mnuFakturaKredita", Sub(f)
                                                                  Unesi(f, "T1=" & vlngSIFRA_RAC)
                                                                  Unesi(f, "T2=" & f.T2.Text, "T3=")
                                                                  Unesi(f, TestDb.Danas("T4", "T5", "T6"))
                                                                  Unesi(f, "T7=1", "T8=1", "T9=1", "T10=1", "T11=")
                                                                  Unesi(f, TestDb.Danas("T12", "T13", "T14"))
                                                                  Unesi(f, "T15=", "T16=", "T17=", "T18=", "T19=", "T20=1320")
                                                                  Unesi(f, "T21=A1", "T22=2", "T23=100", "T24=0", "T25=0", "T26=0")
                                                                  Unesi(f, "T21=A2", "T22=3", "T23=100", "T24=0", "T25=0", "T26=0")
                                                              End Sub)
        Assert.Equal(2, TestDb.Redovi("SELECT * FROM RobFakKredit WHERE Firma = ? AND Magacin = ?", vlngSIFRA_FIRME, vlngSIFRA_RAC).Rows.Count)
        Assert.Equal(2.0, CDbl(TestDb.Lager("A1")("Izlaz")))
        Assert.Equal(3.0, CDbl(TestDb.Lager("A2")("Izlaz")))
    End Sub

    <Fact>
    Public Sub KepuSeUnosiIListaZaKontrolu()
        TestDb.Prijavi(1)
        KrozMeni(Of frmRobKepuU)("mnuUnosenje", Sub(f)
                                                    Unesi(f, "T1=" & vlngSIFRA_RAC)
                                                    Unesi(f, "T2=" & f.T2.Text)
                                                    Unesi(f, TestDb.Danas("T3", "T4", "T5"))
                                                    ' The 1500 in T8 is stored as Zaduzenje. The
                                                    ' object's account ends up in NazivTabele.
                                                    Unesi(f, "T6=KALKULACIJA 1", "T7=0", "T8=1500", "T9=0", "T10=", "T11=", "T12=", "T13=0")
                                                End Sub)
        Dim t = TestDb.Redovi("SELECT * FROM RobKepuP WHERE Firma = ? AND Magacin = ?", vlngSIFRA_FIRME, vlngSIFRA_RAC)
        Assert.Equal(1, t.Rows.Count)
        Assert.Equal(1500.0, CDbl(t.Rows(0)("Zaduzenje")))
        Assert.Equal(Konto, t.Rows(0)("NazivTabele"))
        Dim l = KrozMeni(Of frmRobKepuL)("mnuListanje", Sub(f)
                                                             ' The listing range 1 to 99 must appear as the RB
                                                             ' bounds of the selection.
                                                             f.T1.Text = "1" : f.T2.Text = "99"
                                                             f.cmdPrikazi.PerformClick()
                                                         End Sub)
        Assert.Contains("{RobKepuP.RB}>= 1 and {RobKepuP.RB}<= 99", l.CrystalReportViewer1.Report.RecordSelectionFormula)
    End Sub

    ''' <summary>A payment date left without its year is stored as none, not as the previous entry's payment date.</summary>
    <Fact>
    Public Sub KepuUplataBezGodineNemaDatumaUplate()
        TestDb.Prijavi(1)
        KrozMeni(Of frmRobKepuU)("mnuUnosenje", Sub(f)
                                                    Unesi(f, "T1=" & vlngSIFRA_RAC)
                                                    Unesi(f, "T2=" & f.T2.Text)
                                                    ' The first entry pays today. The second types 5 and
                                                    ' 3 but leaves the year empty, and must store no
                                                    ' date, which DBNull turns into "".
                                                    For Each dan As String() In {TestDb.Danas("T10", "T11", "T12"), New String() {"T10=5", "T11=3", "T12="}}
                                                        Unesi(f, TestDb.Danas("T3", "T4", "T5"))
                                                        Unesi(f, "T6=UPLATA", "T7=0", "T8=0", "T9=0")
                                                        Unesi(f, dan)
                                                        Unesi(f, "T13=100")
                                                    Next
                                                End Sub)
        Dim t = TestDb.Redovi("SELECT DatumUplate FROM RobKepuP WHERE Firma = ? ORDER BY RB", vlngSIFRA_FIRME)
        Assert.Equal({Today.ToString(), ""}, t.Rows.Cast(Of DataRow).Select(Function(r) r(0).ToString()).ToArray())
    End Sub

    <Fact>
    Public Sub KnjigaPdvListaIStampaBiranuTabelu()
        TestDb.Prijavi(0)
        Dim l = KrozMeni(Of frmRobKnjigaL)("mnuLUR", Sub(f) f.cmdPrikazi.PerformClick())
        Assert.IsType(Of rptRobPDVu)(l.CrystalReportViewer1.Report)
        Dim k = KrozMeni(Of frmMatSif)("mnuKnjigaIR", Sub(f) f.cmdPrikazi.PerformClick())
        Assert.IsType(Of rptRobPDVKir)(k.CrystalReportViewer1.Report)
    End Sub

    <Fact>
    Public Sub ObradaPopisaPraviManjakIVisak()
        Sifarnici(0)
        TestDb.Upis("INSERT INTO RobStanje (Firma, Magacin, Konto, SifArtikla, Sifarnik, Ulaz, Izlaz, Dug, Pot, Cena) VALUES (?, ?, ?, 'A1', ?, 10, 0, 50, 0, 5)", vlngSIFRA_FIRME, vlngSIFRA_RAC, Konto, vlngSifarnik)
        ' A1 has 10 on stock and 8 are counted. A2 is counted 3 but has no stock.
        For Each s In {New Object() {1, "A1", 8}, New Object() {2, "A2", 3}}
            TestDb.Upis("INSERT INTO RobPopis (Firma, Magacin, BrojDokumenta, RB, DatDokumenta, Konto, Sifarnik, SifArtikla, Ulaz, Cena, Dug) VALUES (?, ?, 1, ?, ?, ?, ?, ?, ?, 5, ?)", _
                        vlngSIFRA_FIRME, vlngSIFRA_RAC, s(0), Today, Konto, vlngSifarnik, s(1), s(2), 5 * s(2))
        Next
        KrozMeni(Of frmRobPopisO)("mnuPopisObrada", Sub(f) f.cmdObradi.PerformClick())
        Dim t = TestDb.Redovi("SELECT * FROM RobPopisKon WHERE Firma = ? AND Magacin = ? AND BrojDokumenta = 1 ORDER BY SifArtikla", vlngSIFRA_FIRME, vlngSIFRA_RAC)
        Assert.Equal(2, t.Rows.Count)
        ' A1's row books out the 10 on stock, with Pot at 2, the 10 − 8 difference. For A2 the net
        ' quantity equals the 3 counted.
        Assert.Equal(10.0, CDbl(t.Rows(0)("Izlaz")))
        Assert.Equal(2.0, CDbl(t.Rows(0)("Pot")))
        Assert.Equal(3.0, CDbl(t.Rows(1)("Ulaz")) - CDbl(t.Rows(1)("Izlaz")))
    End Sub

    ''' <summary>A1 counted 8 of 10 after two other counted lines, A2 on stock but not counted: the row added after a counted one takes a new RB, and a shortage row carries no surplus.</summary>
    <Fact>
    Public Sub ObradaPopisaDajeNoviRBIManjakBezViska()
        Sifarnici(0)
        For Each a In {New Object() {"A1", 10}, New Object() {"A2", 5}}
            TestDb.Upis("INSERT INTO RobStanje (Firma, Magacin, Konto, SifArtikla, Sifarnik, Ulaz, Izlaz, Dug, Pot, Cena) VALUES (?, ?, ?, ?, ?, ?, 0, 0, 0, 5)", vlngSIFRA_FIRME, vlngSIFRA_RAC, Konto, a(0), vlngSifarnik, a(1))
        Next
        ' A1 is counted 8 of 10, then A3 and A4 are counted. A2, with 5 on stock, is never
        ' counted.
        For Each s In {New Object() {1, "A1", 8}, New Object() {2, "A3", 1}, New Object() {3, "A4", 1}}
            TestDb.Upis("INSERT INTO RobPopis (Firma, Magacin, BrojDokumenta, RB, DatDokumenta, Konto, Sifarnik, SifArtikla, Ulaz, Cena, Dug) VALUES (?, ?, 1, ?, ?, ?, ?, ?, ?, 5, ?)", _
                        vlngSIFRA_FIRME, vlngSIFRA_RAC, s(0), Today, Konto, vlngSifarnik, s(1), s(2), 5 * s(2))
        Next
        KrozMeni(Of frmRobPopisO)("mnuPopisObrada", Sub(f) f.cmdObradi.PerformClick())
        Dim t = TestDb.Redovi("SELECT * FROM RobPopisKon WHERE Firma = ? AND Magacin = ? AND BrojDokumenta = 1 ORDER BY SifArtikla", vlngSIFRA_FIRME, vlngSIFRA_RAC)
        ' Sorted by article, the rows are A1 to A4. A1 has a shortage of 2 and no surplus, and
        ' uncounted A2 has a shortage of all 5.
        Assert.Equal(4, t.Rows.Count)
        Assert.Equal({2.0, 0.0}, {CDbl(t.Rows(0)("Pot")), CDbl(t.Rows(0)("Dug"))})
        Assert.Equal(5.0, CDbl(t.Rows(1)("Pot")))
    End Sub

    ''' <summary>A count with shortage lines only still makes the shortage document.</summary>
    <Fact>
    Public Sub ManjakBezViskaPostajeOstaliDokument()
        Sifarnici(0)
        ' A single shortage line, 2 of A2, is enough to produce one other document of type 90.
        TestDb.Upis("INSERT INTO RobPopisKon (Firma, Magacin, BrojDokumenta, RB, DatDokumenta, Konto, Sifarnik, SifArtikla, Cena, Dug, Pot, Tb) VALUES (?, ?, 1, 1, ?, ?, ?, 'A2', 5, 0, 2, 1)", _
                    vlngSIFRA_FIRME, vlngSIFRA_RAC, Today, Konto, vlngSifarnik)
        KrozMeni(Of frmRobPopisGenVisakManjak)("mnuGenerisanjeViskovaManjkova", Sub(f) f.cmdObradi.PerformClick())
        Dim t = TestDb.Redovi("SELECT * FROM RobOst WHERE Firma = ? AND Magacin = ?", vlngSIFRA_FIRME, vlngSIFRA_RAC)
        Assert.Equal(1, t.Rows.Count)
        Assert.Equal(90, CInt(t.Rows(0)("Vp")))
    End Sub

    <Fact>
    Public Sub ViskoviIManjkoviPostajuOstaliDokumenti()
        Sifarnici(0)
        ' A1 has a surplus of 3 and A2 a shortage of 2. They become two documents, type 40 first
        ' and then 90.
        For Each s In {New Object() {1, "A1", 3, 0}, New Object() {2, "A2", 0, 2}}
            TestDb.Upis("INSERT INTO RobPopisKon (Firma, Magacin, BrojDokumenta, RB, DatDokumenta, Konto, Sifarnik, SifArtikla, Cena, Dug, Pot, Tb) VALUES (?, ?, 1, ?, ?, ?, ?, ?, 5, ?, ?, 1)", _
                        vlngSIFRA_FIRME, vlngSIFRA_RAC, s(0), Today, Konto, vlngSifarnik, s(1), s(2), s(3))
        Next
        KrozMeni(Of frmRobPopisGenVisakManjak)("mnuGenerisanjeViskovaManjkova", Sub(f) f.cmdObradi.PerformClick())
        Dim t = TestDb.Redovi("SELECT * FROM RobOst WHERE Firma = ? AND Magacin = ? ORDER BY BrojDokumenta", vlngSIFRA_FIRME, vlngSIFRA_RAC)
        Assert.Equal(2, t.Rows.Count)
        Assert.Equal(40, CInt(t.Rows(0)("Vp")))
        Assert.Equal(90, CInt(t.Rows(1)("Vp")))
        Assert.Equal(3.0, CDbl(TestDb.Lager("A1", Konto)("Ulaz")))
        ' The shortage enters stock as a negative value: −(2 × 5) = −10.
        Assert.Equal(-10.0, CDbl(TestDb.Lager("A2", Konto)("Dug")))
    End Sub

    <Fact>
    Public Sub GeneratorPraviFaktureIzZahteva()
        Sifarnici(0)
        TestDb.Komitent("PARTNER DOO")
        For Each a In {"A1", "A2"}
            TestDb.Upis("INSERT INTO RobCene (Firma, Magacin, Konto, SifArtikla, DatVeliko, CenaVeliko, Ulaz, Izlaz, Dug, Pot, NabCena, Sifarnik) VALUES (?, ?, '1320', ?, ?, 100, 10, 0, 1000, 0, 80, ?)", _
                        vlngSIFRA_FIRME, vlngSIFRA_RAC, a, New Date(TestDb.Godina, 1, 1), vlngSifarnik)
        Next
        KrozMeni(Of frmRobFakGen)("UnosenjeOsnovaToolStripMenuItem", Sub(f)
                                                                         ' The account is given first in T9, then each line:
                                                                         ' partner, shipping, article, quantity, price,
                                                                         ' discount and "MESECNO".
                                                                         Unesi(f, "T9=1320")
                                                                         Unesi(f, "T2=1", "T3=1", "T4=A1", "T5=2", "T6=100", "T7=0", "T8=MESECNO")
                                                                         Unesi(f, "T2=1", "T3=1", "T4=A2", "T5=3", "T6=50", "T7=0", "T8=MESECNO")
                                                                     End Sub)
        Assert.Equal(2, TestDb.Redovi("SELECT * FROM RobFakGen WHERE Firma = ? AND Magacin = ?", vlngSIFRA_FIRME, vlngSIFRA_RAC).Rows.Count)
        Array.Clear(pp, 0, pp.Length) ' generated in a later session, with no tax rates read before
        KrozMeni(Of frmRobFakGenObr)("GenerisiToolStripMenuItem", Sub(f)
                                                                      Unesi(f, "T0=" & f.T0.Text)
                                                                      ' The generation date is this month's 15th, with the
                                                                      ' year in two digits.
                                                                      Unesi(f, "T1=" & f.T1.Text, "T2=" & Today.Month, "T3=" & (Today.Year - 2000), "T4=15")
                                                                      f.cmdGenerisi.PerformClick()
                                                                  End Sub)
        Dim t = TestDb.Redovi("SELECT * FROM RobFak WHERE Firma = ? AND Magacin = ? ORDER BY RB", vlngSIFRA_FIRME, vlngSIFRA_RAC)
        Assert.Equal(2, t.Rows.Count)
        Assert.Equal(1, CInt(t.Rows(0)("SifKomitenta")))
        ' A1: 2 × 100 = 200 net plus 40 tax makes 240 gross, using tariff 1.
        Assert.Equal({1.0, 40.0, 240.0}, {CDbl(t.Rows(0)("Tb")), CDbl(t.Rows(0)("Por1Iznos")), CDbl(t.Rows(0)("BrutoVrednost"))})
        Assert.Equal(2.0, CDbl(TestDb.Lager("A1")("Izlaz")))
        Assert.Equal(3.0, CDbl(TestDb.Lager("A2")("Izlaz")))
    End Sub

    ''' <summary>In the retail object a request of 1 × 120 (tax included, 20%) at 10% discount gives gross 108, net 90, tax 18.</summary>
    <Fact>
    Public Sub GeneratorUMaloprodajiOduzimaRabat()
        Sifarnici(1)
        TestDb.Komitent("PARTNER DOO")
        ' The request goes straight into the table, with price 120 and a discount of 10.
        TestDb.Upis("INSERT INTO RobFakGen (Firma, Magacin, Konto, SifKomitenta, SifraOtpreme, SifArtikla, Kolicina, Cena, Rabat, Sifarnik) VALUES (?, ?, ?, 1, 1, 'A1', 1, 120, 10, ?)", _
                    vlngSIFRA_FIRME, vlngSIFRA_RAC, Konto, vlngSifarnik)
        KrozMeni(Of frmRobFakGenObr)("GenerisiToolStripMenuItem", Sub(f)
                                                                      Unesi(f, "T0=" & f.T0.Text)
                                                                      Unesi(f, "T1=" & f.T1.Text, "T2=" & Today.Month, "T3=" & (Today.Year - 2000), "T4=15")
                                                                      f.cmdGenerisi.PerformClick()
                                                                  End Sub)
        Dim r = TestDb.Redovi("SELECT * FROM RobFak WHERE Firma = ? AND Magacin = ?", vlngSIFRA_FIRME, vlngSIFRA_RAC).Rows(0)
        Assert.Equal({108.0, 90.0, 18.0}, {CDbl(r("BrutoVrednost")), CDbl(r("NetoVrednost")), CDbl(r("Por1Iznos"))})
    End Sub

    ''' <summary>The only invoice basis, shown again and deleted with F11: it is gone and the form stays open.</summary>
    <Fact>
    Public Sub GeneratorBriseJedinuOsnovu()
        Sifarnici(0)
        TestDb.Komitent("PARTNER DOO")
        KrozMeni(Of frmRobFakGen)("UnosenjeOsnovaToolStripMenuItem", Sub(f)
                                                                         Unesi(f, "T9=1320")
                                                                         Unesi(f, "T2=1", "T3=1", "T4=A1", "T5=2", "T6=100", "T7=0", "T8=MESECNO")
                                                                         ' Retyping partner, shipping and article brings the
                                                                         ' only basis back. F11 in T4, with the prompt
                                                                         ' answered, deletes it.
                                                                         Unesi(f, "T2=1", "T3=1", "T4=A1")
                                                                         TestDb.UzDa(Sub() TestDb.Taster(f, "T1_KeyDown", f.T4, "A1", Keys.F11))
                                                                         Assert.False(f.IsDisposed)
                                                                     End Sub)
        Assert.Equal(0, TestDb.Redovi("SELECT * FROM RobFakGen WHERE Firma = ?", vlngSIFRA_FIRME).Rows.Count)
    End Sub

    <Fact>
    Public Sub AutomatskaNivelacijaPraviOstaliDokument()
        Sifarnici(0)
        ' 10 pieces at a price of 5 are stored with a value of 40, dated today.
        TestDb.Upis("INSERT INTO RobStanje (Firma, Magacin, Konto, SifArtikla, Sifarnik, Ulaz, Izlaz, Dug, Pot, Cena, Do) VALUES (?, ?, ?, 'A1', ?, 10, 0, 40, 0, 5, ?)", vlngSIFRA_FIRME, vlngSIFRA_RAC, Konto, vlngSifarnik, Today)
        KrozMeni(Of frmRobNiveAut)("AutomatskaNivelacijaToolStripMenuItem1", Sub(f)
                                                                                 f.RadioButton1.Checked = True
                                                                                 ' cmdRadi works out the levelling and cmdUpisi
                                                                                 ' copies it into RobOst. The result is one type 44
                                                                                 ' document with Dug 10.
                                                                                 f.cmdRadi.PerformClick()
                                                                                 f.cmdUpisi.PerformClick()
                                                                             End Sub)
        Assert.Contains("Prepis u Ostalo", TestDb.Poruke)
        Dim t = TestDb.Redovi("SELECT * FROM RobOst WHERE Firma = ? AND Magacin = ?", vlngSIFRA_FIRME, vlngSIFRA_RAC)
        Assert.Equal(1, t.Rows.Count)
        Assert.Equal(44, CInt(t.Rows(0)("Vp")))
        Assert.Equal(10.0, CDbl(t.Rows(0)("Dug")))
    End Sub

    <Fact>
    Public Sub IzlazniRacunSeUpisujeKadSeIznosiSlazu()
        Sifarnici(0)
        TestDb.Komitent("PARTNER DOO")
        NoviDokument(Of frmRobKirFak)("UnosIzlaznihRacunaToolStripMenuItem", Sub(f)
                                                                                  Unesi(f, "T1=" & vlngSIFRA_RAC)
                                                                                  Unesi(f, "T2=" & f.T2.Text, "T3=R-7")
                                                                                  Unesi(f, TestDb.Danas("T4", "T5", "T6"))
                                                                                  Unesi(f, "T7=1", "T8=1", "T9=" & f.T9.Text, "T10=1", "T11=1200")
                                                                                  Unesi(f, "T12=" & f.T12.Text, "T13=" & f.T13.Text, "T14=" & f.T14.Text)
                                                                                  ' T11 asks for 1200 to be paid, and T20 = 1000 and
                                                                                  ' T21 = 100 go to the account. With T24 = 50, lb12
                                                                                  ' shows 50.
                                                                                  Unesi(f, "T15=", "T16=", "T17=", "T18=", "T19=1320", "T20=1000", "T21=100", "T22=0", "T23=0", "T24=50")
                                                                                  Assert.Equal("50", f.lb12.Text)
                                                                                  ' With T24 = 100 the three amounts add up to the
                                                                                  ' 1200 in T11, and the invoice is written. T21's 100
                                                                                  ' is stored as OslobodjenPDV.
                                                                                  Unesi(f, "T24=100", "T25=", "T26=", "T27=0")
                                                                              End Sub)
        Dim t = TestDb.Redovi("SELECT * FROM RobKirFak WHERE Firma = ? AND Magacin = ?", vlngSIFRA_FIRME, vlngSIFRA_RAC)
        Assert.Equal(1, t.Rows.Count)
        Assert.Equal(1200.0, CDbl(t.Rows(0)("IznosZaUplatu")))
        Assert.Equal(100.0, CDbl(t.Rows(0)("OslobodjenPDV")))
    End Sub

    <Fact>
    Public Sub PrazneListeZaPopisIzStanja()
        TestDb.Prijavi(0)
        Dim s = KrozMeni(Of frmRobStanjeSif)("PrazneListeIzStanjaToolStripMenuItem", Sub(f)
                                                                                        f.T1.Text = vlngSIFRA_RAC : f.T2.Text = Konto
                                                                                        ' "Samo popis" prints empty count sheets. The
                                                                                        ' selection keeps only articles whose incoming and
                                                                                        ' outgoing quantities differ, and parameter P2 is
                                                                                        ' "P".
                                                                                        f.RadioButton2.Checked = True
                                                                                        f.cmdPrikazi.PerformClick()
                                                                                    End Sub)
        Assert.Equal("Samo popis", s.RadioButton2.Text)
        Dim r = s.CrystalReportViewer1.Report
        Assert.IsType(Of rptRobStanjePopis)(r)
        Assert.Contains("{RobStanje.Ulaz} <> {RobStanje.Izlaz}", r.RecordSelectionFormula)
        Assert.Equal("P", CType(r.DataDefinition.ParameterFields("P2").CurrentValues(0), CrystalDecisions.Shared.ParameterDiscreteValue).Value)
    End Sub

    <Fact>
    Public Sub RadniNalogSeStampaPoBrojevima()
        TestDb.Prijavi(2)
        For Each broj In {1, 2}
            TestDb.Upis("INSERT INTO RobRadniNalog (Firma, Magacin, BrojDokumenta, RB, DatDokumenta, MagacinMaterijala, SifArtikla, Kolicina, Sifarnik, Proknjizen) VALUES (?, ?, ?, 1, ?, 500, 'P1', 10, ?, 0)", _
                        vlngSIFRA_FIRME, vlngSIFRA_RAC, broj, Today, vlngSifarnik)
        Next
        Dim s = KrozMeni(Of frmRobStampaDok)("mnuRadniNStampanje", Sub(f)
                                                                       ' With orders 1 and 2 on file, the range boxes open
                                                                       ' at 1 and 2, and the selection uses exactly those
                                                                       ' bounds.
                                                                       Assert.Equal("1", f.T1.Text)
                                                                       Assert.Equal("2", f.T2.Text)
                                                                       f.cmdPrikazi.PerformClick()
                                                                   End Sub)
        Assert.IsType(Of rptRobRadniNalog)(s.CrystalReportViewer1.Report)
        Assert.Contains("{RobRadniNalog.BrojDokumenta}>=1 and {RobRadniNalog.BrojDokumenta}<=2", s.CrystalReportViewer1.Report.RecordSelectionFormula)
    End Sub
End Class
