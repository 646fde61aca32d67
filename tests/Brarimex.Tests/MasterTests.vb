Imports System.IO
Imports System.Reflection

''' <summary>
''' The main menu's tiles, database maintenance, the MATICNI PODACI forms not covered elsewhere,
''' and the remaining forms (payment order, calendar, alternative start menus).
''' </summary>
Public Class MasterTests

    ''' <summary>Types the values into T1, T2, ... in entry order, each closed with Enter.</summary>
    Private Shared Sub UnesiRedom(ByVal f As Form, ByVal handler As String, ByVal vrednosti As String)
        ' The counter starts at 1 so the first piece goes to T1. Split keeps empty pieces, so
        ' "a||b" types an empty value into T2. Find searches nested containers, and the (0) index
        ' throws if no box of that number exists, so a value list must never be longer than the
        ' form's numbered boxes.
        Dim i As Integer = 1
        For Each v In vrednosti.Split("|"c)
            ' Every box is sent to the one handler named by the caller, not a handler of its own,
            ' and the box itself is passed in so the form can tell which field got the key.
            TestDb.Taster(f, handler, f.Controls.Find("T" & i, True)(0), v)
            i += 1
        Next
    End Sub

    ''' <summary>
    ''' Each InlineData row is one catalogue form: the class name, the table it writes, and the
    ''' values for T1, T2, and so on. The test relies on every row starting with code 91 and having
    ''' the name, containing PROBA, as its second value.
    ''' </summary>
    <Theory>
    <InlineData("frmMatTb", "MatTb", "91|TARIFA PROBA|20|0|0|0|1")>
    <InlineData("frmMatPorez", "MatPoreza", "91|POREZ PROBA|10|840-1|1|2|4700")>
    <InlineData("frmMatOpstina", "MatOpstina", "91|OPSTINA PROBA|21000|a|b|1|opis")>
    <InlineData("frmMatValute", "MatValute", "91|VALUTA PROBA|1|PRB")>
    <InlineData("frmMatGrupa", "MatGrupa", "91|GRUPA PROBA|1|opis")>
    <InlineData("frmMatTrgovackiPutnik", "MatTrgovackiPutnik", "91|PUTNIK PROBA|Ulica 1|Nis|160-1|160-2|123|018|JUG|a|b")>
    <InlineData("frmMatBlagajni", "MatBlagajna", "91|BLAGAJNA PROBA|Pera|2430|2431|70|1|a|b")>
    Public Sub SifraSeUnosiNalaziIIspravlja(ByVal forma As String, ByVal tabela As String, ByVal vrednosti As String)
        TestDb.Prijavi()
        ' The class is looked up by name under the Brarimex namespace in the assembly that holds
        ' frmMat. Passing True makes GetType throw on a misspelled row, so a bad name fails at
        ' once instead of giving Nothing.
        Dim f = TestDb.Prikazi(CType(Activator.CreateInstance(GetType(frmMat).Assembly.GetType("Brarimex." & forma, True)), Form))
        ' First pass: the whole record is typed in, which creates code 91.
        UnesiRedom(f, "T1_KeyDown", vrednosti)
        Dim t2 = f.Controls.Find("T2", True)(0)
        ' Typing only 91 into T1 brings the stored record back onto the form. T2 must then show
        ' the second value from the first pass, for example "TARIFA PROBA".
        UnesiRedom(f, "T1_KeyDown", "91")
        Assert.Equal(vrednosti.Split("|"c)(1), t2.Text)
        ' Third pass: every field is retyped with PROBA replaced by ISPRAVKA. Code 91 already
        ' exists, so this must correct the record: afterwards the table still holds exactly one
        ' row of code 91, and its Naziv is for example "TARIFA ISPRAVKA".
        UnesiRedom(f, "T1_KeyDown", vrednosti.Replace("PROBA", "ISPRAVKA"))
        f.Close()
        ' The table is read only after Close, so anything the form writes while closing is counted
        ' too.
        Dim red = TestDb.Redovi("SELECT * FROM " & tabela & " WHERE Sifra = 91")
        Assert.Equal(1, red.Rows.Count)
        Assert.Equal(vrednosti.Split("|"c)(1).Replace("PROBA", "ISPRAVKA"), red.Rows(0)("Naziv"))
    End Sub

    <Fact>
    Public Sub StopaSaDecimalnimZarezomSeCuvaCela()
        TestDb.Prijavi()
        Dim f = TestDb.Prikazi(New frmMatPorez)
        ' "12,5" uses a decimal comma. The assertion of 12.5 checks that the whole rate is stored,
        ' neither cut at the comma to 12 nor read as 125.
        UnesiRedom(f, "T1_KeyDown", "91|POREZ PROBA|12,5|840-1|1|2|4700")
        f.Close()
        Assert.Equal(12.5, CDbl(TestDb.Redovi("SELECT StopaPoreza FROM MatPoreza WHERE Sifra = 91").Rows(0)(0)))
        Dim t = TestDb.Prikazi(New frmMatTb)
        ' The tariff form gets the same check on its third box, which lands in column Por1 as
        ' 10.5.
        UnesiRedom(t, "T1_KeyDown", "91|TARIFA PROBA|10,5|0|0|0|1")
        t.Close()
        Assert.Equal(10.5, CDbl(TestDb.Redovi("SELECT Por1 FROM MatTb WHERE Sifra = 91").Rows(0)(0)))
    End Sub

    <Fact>
    Public Sub OpstinaSaPraznimPoljemSePrikazuje()
        TestDb.Prijavi()
        ' Ptt is stored as NULL. The form must bring up a record with an empty field without
        ' closing itself, so IsDisposed stays False and T2 shows the name.
        TestDb.Upis("INSERT INTO MatOpstina (Sifra, Naziv, Ptt) VALUES (11, 'NOVI SAD', NULL)")
        Dim f = TestDb.Prikazi(New frmMatOpstina)
        UnesiRedom(f, "T1_KeyDown", "11")
        Assert.False(f.IsDisposed)
        Assert.Equal("NOVI SAD", f.T2.Text)
        f.Close()
    End Sub

    <Fact>
    Public Sub KomitentSeUnosiUpozoravaNaIstiPibIBrise()
        TestDb.Prijavi()
        Dim f = TestDb.Prikazi(New frmMatKomitent)
        ' T1 and T2 get code 91 and the name; T10 takes the tax number and T11 "DA". Enter in T24
        ' with an empty value completes the record, and after that the row can be found by its
        ' Pib.
        UnesiRedom(f, "T1_KeyDown", "91|KUPAC JEDAN")
        TestDb.Taster(f, "T1_KeyDown", f.T10, "100200300")
        TestDb.Taster(f, "T1_KeyDown", f.T11, "DA")
        TestDb.Taster(f, "T1_KeyDown", f.T24, "")
        Assert.Equal("KUPAC JEDAN", TestDb.Redovi("SELECT Naziv FROM MatKomitent WHERE Pib = ?", "100200300").Rows(0)(0))
        UnesiRedom(f, "T1_KeyDown", "92|KUPAC DVA")
        ' Messages are cleared just before the second partner's tax number is typed, so
        ' Assert.Single proves that reusing the tax number of 91 raises exactly one message.
        TestDb.Poruke.Clear()
        TestDb.Taster(f, "T1_KeyDown", f.T10, "100200300")
        Assert.Single(TestDb.Poruke)
        ' Partner 91 is brought back by its code, and F11 on T2 deletes it. After Close no row of
        ' code 91 remains.
        UnesiRedom(f, "T1_KeyDown", "91")
        TestDb.Taster(f, "T1_KeyDown", f.T2, f.T2.Text, Keys.F11)
        f.Close()
        Assert.Equal(0, TestDb.Redovi("SELECT * FROM MatKomitent WHERE Sifra = 91").Rows.Count)
    End Sub

    <Fact>
    Public Sub NapomenaKomitentaSeCuvaIzF3()
        TestDb.Prijavi()
        TestDb.Upis("INSERT INTO MatKomitent (Sifra, Naziv) VALUES (91, 'KUPAC')")
        ' The note form reads the partner code from the default instance, as F3 opens it there.
        Dim forme = GetType(frmMat).Assembly.GetType("Brarimex.My.MyProject").GetProperty("Forms", BindingFlags.Static Or BindingFlags.NonPublic).GetValue(Nothing)
        ' The form is taken from the My.Forms default instance, reached by reflection because the
        ' Forms property of My.MyProject is static and non-public. New is not used, because the
        ' note form reads from this same instance.
        Dim f = TestDb.Prikazi(CType(forme.GetType().GetProperty("frmMatKomitent").GetValue(forme), frmMatKomitent))
        ' The first delegate presses F3 in T1 after typing 91, and that opens frmMatKomitentPom.
        ' The second delegate gets that dialog and types the note into RTB1, which must end up in
        ' MatKomitentPom under code 91.
        TestDb.Modalno(Of frmMatKomitentPom)(Sub() TestDb.Taster(f, "T1_KeyDown", f.T1, "91", Keys.F3), Sub(p) p.RTB1.Text = "placa na vreme")
        f.Close()
        Assert.Equal("placa na vreme", TestDb.Redovi("SELECT Napomena FROM MatKomitentPom WHERE Sifra = 91").Rows(0)(0))
    End Sub

    <Fact>
    Public Sub SifarniciSeStampajuZaOpsegSifara()
        TestDb.Prijavi()
        TestDb.Upis("INSERT INTO MatKomitent (Sifra, Naziv) VALUES (5, 'A')")
        TestDb.Upis("INSERT INTO MatKomitent (Sifra, Naziv) VALUES (12, 'B')")
        Dim k = TestDb.Prikazi(New frmMatKomitentSif)
        ' No range is typed. The formula asserted next runs from 5 to 12, which are the lowest and
        ' highest codes in MatKomitent.
        k.cmdPrikazi.PerformClick()
        ' The viewer's Tekst box holds the report name, sort, parameters and selection as text
        ' lines, and the assertions search them as substrings.
        Assert.Contains("Report: rptKomit2", k.CrystalReportViewer1.Tekst.Text)
        Assert.Contains("{MatKomitent.Sifra}>=5and {MatKomitent.Sifra}<=12", k.CrystalReportViewer1.Tekst.Text)
        k.Close()
        TestDb.Upis("INSERT INTO MatArtikla (Firma, Sifra, Naziv) VALUES (1, 'A1', 'X')")
        Dim a = TestDb.Prikazi(New frmMatArtiklaSif)
        ' With RadioButton2 checked, the article list must be sorted by MatArtikla.Sifra.
        a.RadioButton2.Checked = True
        a.cmdPrikazi.PerformClick()
        Assert.Contains("Report: rptArtikli", a.CrystalReportViewer1.Tekst.Text)
        Assert.Contains("Sort: MatArtikla.Sifra", a.CrystalReportViewer1.Tekst.Text)
        a.Close()
    End Sub

    <Fact>
    Public Sub KursValuteSeUnosiZaDan()
        TestDb.Prijavi()
        ' Currency 978 is stored first, because the rate form takes its currency from MatValute.
        TestDb.Upis("INSERT INTO MatValute (Sifra, Naziv, VaziZa, Oznaka) VALUES (978, 'EVRO', 1, 'EUR')")
        Dim f = TestDb.Prikazi(New frmKurs)
        ' T1 to T3 hold the day, month and year 10.2.2026, T4 the currency and T5 the unit 1. T6
        ' to T8 get the three rates 117.2, 116.9 and 117.5.
        UnesiRedom(f, "T1_KeyDown", "10|2|2026|978|1|117.2|116.9|117.5")
        UnesiRedom(f, "T1_KeyDown", "10|2|2026|978")
        ' Retyping the date and the currency reads the day's rates back. Val is used because it
        ' parses "117.2" with a dot under any culture.
        Assert.Equal(117.2, Val(f.T6.Text))
        f.Close()
        ' The third rate, typed into T8, is the one stored as KursP.
        Assert.Equal(117.5, CDbl(TestDb.Redovi("SELECT KursP FROM Kurs WHERE Sifra = 978").Rows(0)(0)))
    End Sub

    <Fact>
    Public Sub KursKojiNijeBrojSeNeUpisuje()
        TestDb.Prijavi()
        TestDb.Upis("INSERT INTO MatValute (Sifra, Naziv, VaziZa, Oznaka) VALUES (978, 'EVRO', 1, 'EUR')")
        Dim f = TestDb.Prikazi(New frmKurs)
        ' "abc" as the first rate must stop the entry: T8 stays enabled for typing and no row
        ' reaches Kurs.
        UnesiRedom(f, "T1_KeyDown", "10|2|2026|978|1|abc|116.9|117.5")
        Assert.True(f.T8.Enabled)
        f.Close()
        Assert.Equal(0, TestDb.Redovi("SELECT * FROM Kurs").Rows.Count)
    End Sub

    <Fact>
    Public Sub CenovnikCuvaCenuArtikla()
        TestDb.Prijavi()
        ' The article row is keyed by vlngSifarnik in Firma, so the price list finds A1 under the
        ' current catalogue.
        TestDb.Upis("INSERT INTO MatArtikla (Firma, Sifra, Naziv, Rezerva, Jm) VALUES (?, 'A1', 'ARTIKAL', '', 'KOM')", vlngSifarnik)
        Dim f = TestDb.Prikazi(New frmMatCenovnik)
        ' Price list 3, article A1, price 250, then 5 in T4. Retyping only "3|A1" must show the
        ' stored 250 in T3.
        UnesiRedom(f, "T1_KeyDown", "3|A1|250|5")
        UnesiRedom(f, "T1_KeyDown", "3|A1")
        Assert.Equal("250", f.T3.Text)
        f.Close()
        Assert.Equal(250.0, CDbl(TestDb.Redovi("SELECT Cena FROM MatCenovnik WHERE SifCenovnika = 3 AND SifArtikla = 'A1'").Rows(0)(0)))
    End Sub

    <Fact>
    Public Sub ParametriFirmeSeCuvajuIZaPrijavu()
        TestDb.Prijavi()
        Dim f = TestDb.Prikazi(New frmMatParametri)
        ' The boxes are filled directly and saved with cmdUnesi, which needs no Enter handling. P3
        ' and P14 then read back as 1 and 2.5 for firm 1.
        f.T3.Text = "1"
        f.T14.Text = "2.5"
        f.cmdUnesi.PerformClick()
        f.Close()
        Dim p = TestDb.Redovi("SELECT P3, P14 FROM MatParametri WHERE Firma = 1").Rows(0)
        Assert.Equal({1.0, 2.5}, {CDbl(p(0)), CDbl(p(1))})
    End Sub

    <Fact>
    Public Sub LogoFirmeSeBiraIzFajlaIPrikazujeUSvomMestu()
        TestDb.Prijavi()
        ' A 2×2 PNG beside the test database is enough for the picture box to load.
        Dim slika = putD & ".png"
        Using bmp As New Bitmap(2, 2)
            bmp.Save(slika, Imaging.ImageFormat.Png)
        End Using
        Dim f = TestDb.Prikazi(New frmMatFirmaLogo)
        ' The click on PictureBox2 picks slika, and the result is checked in column Logo3 of firm
        ' 1's row.
        TestDb.UzDa(Sub() TestDb.Pozovi(f, "PictureBox_Click", f.PictureBox2), slika)
        f.Close()
        Assert.False(IsDBNull(TestDb.Redovi("SELECT Logo3 FROM MatFirmaLogo WHERE Firma = 1").Rows(0)(0)))
        ' On reopening, each box shows only its own column: PictureBox1 stays empty while
        ' PictureBox2 shows the stored image.
        f = TestDb.Prikazi(New frmMatFirmaLogo)
        Assert.Null(f.PictureBox1.Image)
        Assert.NotNull(f.PictureBox2.Image)
        ' Answering No to the save prompt keeps the stored logo.
        TestDb.UzDa(Sub() TestDb.Pozovi(f, "PictureBox_Click", f.PictureBox2), slika, "No")
        f.Close()
        Assert.False(IsDBNull(TestDb.Redovi("SELECT Logo3 FROM MatFirmaLogo WHERE Firma = 1").Rows(0)(0)))
    End Sub

    <Fact>
    Public Sub ParametriKnjizenjaSeUnoseIStampaju()
        TestDb.Prijavi()
        ' Enter in the last box before any job was confirmed reports the error.
        Dim prazna = TestDb.Prikazi(New frmRobParametri)
        ' A fresh form gets Enter in T5 before any job was typed, and it must report "GRESKA".
        TestDb.Taster(prazna, "T1_KeyDown", prazna.T5, "6020")
        Assert.Contains("GRESKA", TestDb.Poruke)
        Dim f = TestDb.Prikazi(New frmRobParametri)
        ' Job FAK with T2 to T5 filled. Retyping FAK alone reads it back, so T4 shows the 2040
        ' stored on the first pass.
        UnesiRedom(f, "T1_KeyDown", "FAK|2|1|2040|6020")
        UnesiRedom(f, "T1_KeyDown", "FAK")
        Assert.Equal("2040", f.T4.Text)
        f.Close()
        Dim s = TestDb.Prikazi(New frmRobParametriSif)
        s.cmdPrikazi.PerformClick()
        Assert.Contains("Report: rptRobParametri", s.CrystalReportViewer1.Tekst.Text)
        s.Close()
    End Sub

    <Fact>
    Public Sub SifarnikSeStampaPoTabeliPozivaoca()
        TestDb.Prijavi()
        For Each par In {"MatRac rptRac", "MatTb rptTb", "MatVd rptVd", "MatKonto rptKonto", "MatOpstina rptOpstina", "MatPorez rptPorez",
                         "MatVp rptVp", "RobPDVKir rptRobPDVKir", "RobPDVKur rptRobPDVKur", "RobPopis rptRobPopisPraz", "GkSablon rptGkSablon",
                         "MatBlagajna rptMatBlagajna", "MatGrupa rptMatGrupa", "MatCenovnik rptMatCenovnik"}
            ' vTabelaP is the shared name that frmMatSif goes by, so it is set before each form is
            ' made and printed. Every pair then checks that table's own report.
            vTabelaP = par.Split(" "c)(0)
            Dim f = TestDb.Prikazi(New frmMatSif)
            f.cmdPrikazi.PerformClick()
            Assert.Contains("Report: " & par.Split(" "c)(1), f.CrystalReportViewer1.Tekst.Text)
            f.Close()
        Next
    End Sub

    ''' <summary>
    ''' Common setup for the database maintenance tests: it logs in, adds MatOpstina row 11 with a
    ''' NULL Ptt, and opens the form with the all-tables list already loaded.
    ''' </summary>
    Private Shared Function IzmenaBaze() As frmIzmenaBaze
        TestDb.Prijavi()
        TestDb.Upis("INSERT INTO MatOpstina (Sifra, Naziv, Ptt) VALUES (11, 'NOVI SAD', NULL)")
        Dim f = TestDb.Prikazi(New frmIzmenaBaze)
        Assert.False(f.cmdSveTabele.Enabled)
        ' cmdSveTabele starts disabled. A left double-click on the form itself is what lets the
        ' following PerformClick load the list.
        TestDb.Pozovi(f, "frmIzmenaBaze_MouseDoubleClick", f, New MouseEventArgs(MouseButtons.Left, 2, 5, 5, 0))
        f.cmdSveTabele.PerformClick()
        ' The text copies the list's "name Redova=count" format. The count of 1 is the row just
        ' inserted.
        f.ComboBox1.Text = "MatOpstina Redova=1"
        Return f
    End Function

    <Fact>
    Public Sub IzmenaBazeListaTabeleIUpisujeIspravkuIzMreze()
        Dim f = IzmenaBaze()
        ' A fresh database holds 5 MatRac rows, as the list shows.
        Assert.Contains("MatRac Redova=5", f.ComboBox1.Items.Cast(Of String))
        f.Prikazi.PerformClick()
        ' The change is made in the DataTable bound to the grid, and Button1 writes it back. The
        ' stored name is checked after the form closes.
        CType(f.DataGridView1.DataSource, DataTable).Rows(0)("Naziv") = "SUBOTICA"
        f.Button1.PerformClick()
        ' a table name typed without the row count is read whole
        f.Prikazi.Enabled = True
        f.ComboBox1.Text = "MatRac"
        f.Prikazi.PerformClick()
        Assert.Equal(5, CType(f.DataGridView1.DataSource, DataTable).Rows.Count)
        f.Close()
        Assert.Equal("SUBOTICA", TestDb.Redovi("SELECT Naziv FROM MatOpstina WHERE Sifra = 11").Rows(0)(0))
    End Sub

    <Fact>
    Public Sub IzmenaBazeZamenjujePraznaPolja()
        Dim f = IzmenaBaze()
        ' cmdZameniNull turns the NULL Ptt of row 11 into a single space.
        f.cmdZameniNull.PerformClick()
        f.Close()
        Assert.Equal(" ", TestDb.Redovi("SELECT Ptt FROM MatOpstina WHERE Sifra = 11").Rows(0)(0))
    End Sub

    <Fact>
    Public Sub IzmenaBazePrenosiSveTabeleIzDrugeGodine()
        Dim f = IzmenaBaze()
        Dim druga = putD & ".2025"
        ' The current database is copied to play the other year's file. Both tables are then
        ' emptied, so their rows can only come back from the copy picked through Button2.
        File.Copy(putD, druga)
        TestDb.Upis("DELETE FROM MatOpstina")
        TestDb.Upis("DELETE FROM MatRac")
        TestDb.UzDa(Sub() f.Button2.PerformClick(), druga)
        f.Close()
        Assert.Equal("NOVI SAD", TestDb.Redovi("SELECT Naziv FROM MatOpstina WHERE Sifra = 11").Rows(0)(0))
        Assert.Equal(5, TestDb.Redovi("SELECT * FROM MatRac").Rows.Count)
    End Sub

    <Fact>
    Public Sub IzmenaBazeIzvoziTabeluUTekstIXml()
        Dim f = IzmenaBaze()
        Dim txt = putD & ".txt", xml = putD & ".xml"
        TestDb.UzDa(Sub() f.cmdTXT.PerformClick(), txt)
        ' Fields are separated by "#". Row 11 starts "11#NOVI SAD##" because its empty Ptt gives
        ' two separators in a row.
        Assert.StartsWith("11#NOVI SAD##", File.ReadAllLines(txt)(0))
        TestDb.UzDa(Sub() f.cmdXML.PerformClick(), xml)
        f.Close()
        Assert.Contains("<Naziv>NOVI SAD</Naziv>", File.ReadAllText(xml))
    End Sub
    <Fact>
    Public Sub GlavniMeniOtvaraSvakiModulINaslovImaGodinu()
        TestDb.Prijavi()
        ' Direk is pointed at the database folder before the main menu is built.
        Direk = Path.GetDirectoryName(putD)
        Dim g = TestDb.Prikazi(New frmEVRILIX)
        ' The title carries "GODINA :" and four spaces before the year.
        Assert.Contains("GODINA :    " & TestDb.Godina, g.Text)
        Dim otvorene As New List(Of String)
        ' Every tile label goes through the one Label1_Click handler, and Otvara gives back the
        ' name of the form it opened. The names are collected in the order of this list, and the
        ' string checked next follows that same order.
        For Each n In {"Label2", "Label3", "Label4", "Label6", "Label7", "Label9", "Label10", "Label11"}
            otvorene.Add(TestDb.Otvara(Sub() TestDb.Pozovi(g, "Label1_Click", TestDb.Polje(g, n))))
        Next
        Assert.Equal("frmMat frmFin frmRob frmAnaliza frmIzvestaji frmRadnje frmIzmenaBaze frmSql", String.Join(" ", otvorene))
        ' Picture PB8 is routed through PB1_Click and opens the export invoice form.
        Assert.Equal("frmRobFakInos", TestDb.Otvara(Sub() TestDb.Pozovi(g, "PB1_Click", g.PB8)))
        ' ZASTITA: the protection tool is not installed next to the program.
        TestDb.Poruke.Clear()
        TestDb.Pozovi(g, "Label1_Click", g.Label5)
        ' Messages were cleared just before, so the whole list must be exactly one "Obavestenje".
        Assert.Equal({"Obavestenje"}, TestDb.Poruke)
        g.Close()
    End Sub

    <Fact>
    Public Sub NovaGodinaBezAktivacionogKodaSeNeOtvara()
        Dim f = TestDb.OtvoriPrijavu()
        ' Year, then user and password, each confirmed in its box. After a good login NovGodina is
        ' enabled.
        TestDb.Taster(f, "T0_KeyDown", f.T0, CStr(TestDb.Godina))
        TestDb.Taster(f, "T0_KeyDown", f.T1, "admin")
        TestDb.Taster(f, "T0_KeyDown", f.T2, "admin")
        Assert.True(f.NovGodina.Enabled)
        ' Without an activation code the new-year button only warns, and EVRILIX of the next
        ' year's number must not appear in strDIR.
        TestDb.Otvara(Sub() f.NovGodina.PerformClick())
        Assert.Contains("MOZE DOCI DO PROBLEMA!.", TestDb.Poruke)
        Assert.False(File.Exists(Path.Combine(strDIR, "EVRILIX" & (TestDb.Godina + 1) & ".mdb")))
    End Sub

    <Fact>
    Public Sub NalogZaPrenosSePopunjavaIStampaIzRobnog()
        TestDb.Prijavi()
        ' frmRob is never shown. Its handlers are called directly to see which form each opens,
        ' and the form is then disposed by hand.
        Dim r As New frmRob
        Assert.Equal("frmKalendar", TestDb.Otvara(Sub() TestDb.Pozovi(r, "Label1_Click")))
        Assert.Equal("fNalog", TestDb.Otvara(Sub() TestDb.Pozovi(r, "Label2_Click")))
        r.Dispose()
        Dim f = TestDb.Prikazi(New fNalog)
        ' "Telekom" with Button1 yields only the OBAVESTENJE message and no printout.
        f.ComboBox1.Text = "Telekom"
        f.Button1.PerformClick()
        Assert.Equal({"OBAVESTENJE"}, TestDb.Poruke)
        ' For "Porez" with 5 in T6, the report gets the payee in Proba3 and the typed value
        ' prefixed with "=" in Proba6.
        f.ComboBox1.Text = "Porez"
        f.T6.Text = "5"
        f.Button1.PerformClick()
        Dim tekst = f.CrystalReportViewer1.Tekst.Text
        Assert.Contains("Report: aStampaNaloga", tekst)
        Assert.Contains("Parameter Proba3 = Poreska uprava, Valjevo", tekst)
        Assert.Contains("Parameter Proba6 = =5", tekst)
        f.Close()
    End Sub

    ''' <summary>Logs in as a user whose record names the start form; gives back that form.</summary>
    Private Shared Function PrvaFormaKorisnika(ByVal forma As String) As Form
        ' The year is typed first, so the year's database is open for the two writes that follow.
        ' The user and password come only after those writes.
        Dim f = TestDb.OtvoriPrijavu()
        TestDb.Taster(f, "T0_KeyDown", f.T0, CStr(TestDb.Godina))
        ' The admin's Napomena names the form that login must open as the start form.
        TestDb.Upis("UPDATE EVRILIXUser SET Napomena = ? WHERE Korisnik = 'admin'", forma)
        For Each n In {"Druga", "frmRobPreuzVele", "frmRobKepoU", "frmKalendar"}
            ' Four Univerzalna rows, each a form name with its upper-case menu caption. The
            ' universal menu test expects exactly these, in this order.
            TestDb.Upis("INSERT INTO Univerzalna (NazivForme1, NazivUMeniju) VALUES (?, ?)", n, n.ToUpper())
        Next
        TestDb.Taster(f, "T0_KeyDown", f.T1, "admin")
        TestDb.Taster(f, "T0_KeyDown", f.T2, "admin")
        ' Firm 1 and object 100 finish the login. frmForma then holds the start form, checked by
        ' its type name.
        TestDb.Taster(f, "T0_KeyDown", f.T3, "1")
        TestDb.Taster(f, "T0_KeyDown", f.T4, "100")
        Assert.Equal(forma, frmForma.GetType().Name)
        Return TestDb.Prikazi(frmForma)
    End Function

    <Fact>
    Public Sub KaolinKaoPrvaFormaOtvaraDokumenteIKnjiguIzlaznihRacuna()
        Dim k = CType(PrvaFormaKorisnika("frmKaolin"), frmKaolin)
        Assert.True(k.mnuRacun.Enabled)
        ' The advance invoice item opens the document list, and NazivFormeGrid must name
        ' frmRobAvans as the form that list works with.
        Assert.Equal("frmGridDok", TestDb.Otvara(Sub() k.mnuAvansniRac.PerformClick()))
        Assert.Equal("frmRobAvans", NazivFormeGrid.Name)
        Dim izvestaj As String = ""
        ' The sales book item opens frmMatSif modally. The delegate prints inside it and keeps the
        ' viewer text for the check after the dialog closes.
        TestDb.Modalno(Of frmMatSif)(Sub() k.mnuKnjigaIR.PerformClick(), Sub(f)
                                                                             f.cmdPrikazi.PerformClick()
                                                                             izvestaj = f.CrystalReportViewer1.Tekst.Text
                                                                         End Sub)
        Assert.Contains("Report: rptRobPDVKir", izvestaj)
        k.Close()
    End Sub

    <Fact>
    Public Sub UniverzalniMeniOtvaraFormeIzTabele()
        Dim m = PrvaFormaKorisnika("frmUniverzalnaMeni")
        ' Buttons are taken in control order, and each click reports the form it opened. The
        ' result must match the four Univerzalna rows, including "Druga".
        Dim otvorene = m.Controls.OfType(Of Button)().Select(Function(b) TestDb.Otvara(Sub() b.PerformClick())).ToArray()
        Assert.Equal({"Druga", "frmRobPreuzVele", "frmRobKepoU", "frmKalendar"}, otvorene)
        m.Close()
    End Sub

    <Fact>
    Public Sub PocetnaBrojiRedoveCuvaStopuIPrikazujeIzvestaje()
        ' Otvori opens the database without a login, which this start form needs.
        TestDb.Otvori()
        TestDb.Upis("INSERT INTO GKKartica (Firma, Vd, Nalog, RB, Konto, Dug, Pot) VALUES (1, 1, 1, 1, '2040', 10, 0)")
        Dim p = TestDb.Prikazi(New Pocetna)
        ' With one GKKartica row, both T3 and T11 show "1".
        Assert.Equal("1", p.T3.Text)
        Assert.Equal("1", p.T11.Text)
        p.T2.Text = "12.5"
        p.UpisiGrid.PerformClick()
        ' The rate typed in T2 is stored in Stope as 12.5.
        Assert.Equal(12.5, CDbl(TestDb.Redovi("SELECT Stopa FROM Stope").Rows(0)(0)))
        p.Stampaj.PerformClick()
        p.StampajDrugi.PerformClick()
        Assert.Contains("Report: rptFirma1", p.CrystalReportViewer1.Tekst.Text)
        ' The selection text must contain ">=12". This also matches a formula ending in ">=12.5",
        ' because the check is a substring check.
        Assert.Contains("Viewer selection: {Stope.Stopa}>=12", p.CrystalReportViewer1.Tekst.Text)
        Assert.Contains("Report: rptTb", p.CrystalReportViewer2.Tekst.Text)
        ' a double-click on the column headers (row -1) picks no row
        TestDb.Pozovi(p, "DataGridView1_CellDoubleClick", p.DataGridView1, New DataGridViewCellEventArgs(0, -1))
        ' T3 keeps "1" after the header double-click.
        Assert.Equal("1", p.T3.Text)
        p.Close()
    End Sub

    <Fact>
    Public Sub PromenaObjektaIzRobnogMenjaRadniObjekat()
        TestDb.Prijavi()
        Dim r = TestDb.Prikazi(New frmRob)
        TestDb.Modalno(Of frmMatPromObj)(Sub() r.mnuPromObj.PerformClick(), Sub(f)
                                                                                ' The grid row whose first cell is 200 is found by
                                                                                ' value, so the check does not depend on row order.
                                                                                ' Its index is then given to the double-click
                                                                                ' handler.
                                                                                Dim red = f.DataGridView1.Rows.Cast(Of DataGridViewRow).First(Function(x) CInt(x.Cells(0).Value) = 200).Index
                                                                                TestDb.Pozovi(f, "DataGridView1_CellDoubleClick", f.DataGridView1, New DataGridViewCellEventArgs(0, red))
                                                                            End Sub)
        r.Close()
        ' After the choice, the shared object code is 200 and TipObjekta is 1, and a "PROMENA
        ' OBJEKTA" message was shown.
        Assert.Equal(200, vlngSIFRA_RAC)
        Assert.Equal(1, TipObjekta)
        Assert.Contains("PROMENA OBJEKTA", TestDb.Poruke)
    End Sub

    <Fact>
    Public Sub PrijavaOdbijaGodinuBezBaze()
        Dim f = TestDb.OtvoriPrijavu()
        ' 2019 has no database. Login must show one "Obavestenje" and leave ListBox1 enabled, so
        ' another year can be chosen.
        TestDb.Taster(f, "T0_KeyDown", f.T0, "2019")
        Assert.Equal({"Obavestenje"}, TestDb.Poruke)
        Assert.True(f.ListBox1.Enabled)
        f.Close()
    End Sub

    <Fact>
    Public Sub PrijavaOtvaraFirmeObjekteILookupSaPolja()
        Dim f = TestDb.OtvoriPrijavu()
        TestDb.Taster(f, "T0_KeyDown", f.T0, CStr(TestDb.Godina))
        ' F8 in T3 opens the firm catalogue, F2 in T3 the lookup grid, and F8 in T4 the object
        ' catalogue.
        Assert.Equal("frmMatFirma", TestDb.Otvara(Sub() TestDb.Taster(f, "T0_KeyDown", f.T3, "", Keys.F8)))
        Assert.Equal("frmGridF2", TestDb.Otvara(Sub() TestDb.Taster(f, "T0_KeyDown", f.T3, "", Keys.F2)))
        Assert.Equal("frmMatRac", TestDb.Otvara(Sub() TestDb.Taster(f, "T0_KeyDown", f.T4, "", Keys.F8)))
        f.Close()
    End Sub
End Class
