Imports System.IO
Imports System.Reflection

''' <summary>
''' The F2 look-up, the account card, the MATICNI PODACI / FINANSIJSKO / RADNJE menus, the SQL
''' commander, users and firms, and forms that close themselves as they load.
''' </summary>
Public Class LookupsAndMenusTests

    ''' <summary>
    ''' Izaberi simulates a click on column 0 of row red by invoking the non-public
    ''' DataGridView2_CellClick that frmGridF1 declares, through reflection; Invoke throws unless f
    ''' is a frmGridF1 or derives from it. It then reads back the shared IzabranaSifra, which the
    ''' handler leaves behind as the picked code.
    ''' </summary>
    Private Shared Function Izaberi(ByVal f As frmGridF2, ByVal red As Integer) As String
        GetType(frmGridF1).GetMethod("DataGridView2_CellClick", BindingFlags.Instance Or BindingFlags.NonPublic) _
            .Invoke(f, New Object() {f.DataGridView2, New DataGridViewCellEventArgs(0, red)})
        Return IzabranaSifra
    End Function

    <Fact>
    Public Sub LookupFiltriraPoFirmiIPocetkuNazivaIVracaSifru()
        TestDb.Prijavi()
        ' Both accounts start with ZETA but belong to firms 1 and 2, so the prefix "ZET" matches
        ' both; only the filter on FirmaDod can bring the grid down to the single row 901.
        TestDb.Upis("INSERT INTO MatRac (Firma, Sifra, Naziv, Tip) VALUES (1, 901, 'ZETA JEDAN', 0)")
        TestDb.Upis("INSERT INTO MatRac (Firma, Sifra, Naziv, Tip) VALUES (2, 902, 'ZETA DVA', 0)")
        ' The look-up takes its input from shared state instead of parameters. The query, sort
        ' column and firm are set before the form is built, and IzabranaSifra is cleared so that a
        ' code left over from another test cannot satisfy the check.
        IzabranaSifra = "" : strRedosled = "Naziv" : FirmaDod = vlngSIFRA_FIRME
        strSQL = "SELECT Sifra, Naziv, VRac FROM MatRac"
        Dim f As New frmGridF2
        f.Show()
        ' The row count is checked on the very next line, so setting the text must refilter the
        ' grid at once.
        f.txtNaziv.Text = "ZET"
        Assert.Equal(1, f.DataGridView2.Rows.Count)
        Assert.Equal("901", Izaberi(f, 0))
        ' After a row is picked, KojiBotton holds a single space.
        Assert.Equal(" ", KojiBotton)
    End Sub

    <Fact>
    Public Sub LookupZajednickeListeIOdustajanje()
        TestDb.Prijavi()
        ' 99999999 marks the lists shared by all firms (MatKonto has no Firma column).
        IzabranaSifra = "" : strRedosled = "Naziv" : FirmaDod = 99999999
        strSQL = "SELECT Sifra, Naziv FROM MatKonto"
        Dim f As New frmGridF2
        f.Show()
        ' "DOB" should leave exactly one shared account. "XYZ" then empties the grid without
        ' raising an error on zero rows.
        f.txtNaziv.Text = "DOB"
        Assert.Equal(1, f.DataGridView2.Rows.Count)
        f.txtNaziv.Text = "XYZ"
        Assert.Equal(0, f.DataGridView2.Rows.Count)
        ' Cancelling leaves IzabranaSifra at the "" set above, which is how a cancel differs from
        ' a pick.
        f.cmdKraj.PerformClick()
        Assert.Equal("", IzabranaSifra)
    End Sub

    <Fact>
    Public Sub KarticaKontaZaJednuAnalitikuSaSaldom()
        TestDb.Prijavi()
        ' Analytics 5 gets a debit of 1000 and then a credit of 250, so its running balance goes
        ' 1000, then 1000 - 250 = 750. The third row is on analytics 6 and has to be filtered out,
        ' leaving two rows.
        TestDb.Upis("INSERT INTO GKKartica (Firma, Vd, Nalog, RB, Konto, DatumNal, Dug, Pot, SifAnal) VALUES (1, 1, 1, 1, '2040', '2026-01-05 00:00:00', 1000, 0, 5)")
        TestDb.Upis("INSERT INTO GKKartica (Firma, Vd, Nalog, RB, Konto, DatumNal, Dug, Pot, SifAnal) VALUES (1, 1, 2, 1, '2040', '2026-01-09 00:00:00', 0, 250, 5)")
        TestDb.Upis("INSERT INTO GKKartica (Firma, Vd, Nalog, RB, Konto, DatumNal, Dug, Pot, SifAnal) VALUES (1, 1, 3, 1, '2040', '2026-01-10 00:00:00', 70, 0, 6)")
        ' The card reads its account, PKKartica and analytics code from these shared values, so
        ' they are set before the form is created.
        KontoKartica = "2040   " : PKKartica = " " : SifraAnalitike = 5
        Dim f As New frmGridKartica
        f.Show()
        ' Pending messages are pumped so that work the form queues while it is shown has run
        ' before the rows are counted.
        Application.DoEvents()
        Assert.Equal(2, f.DataGridView1.Rows.Count)
        Assert.Equal(750.0, CDbl(f.DataGridView1.Rows(1).Cells("Saldo").Value))
        f.Close()
    End Sub

    <Fact>
    Public Sub MaticniPodaciOtvarajuFormeIPopravljajuBazu()
        TestDb.Prijavi()
        Dim f As New frmMat
        f.Show()
        Assert.Equal("frmMatTb", TestDb.Otvara(Sub() f.mnuTb.PerformClick()))
        Assert.Equal("frmMatFirma", TestDb.Otvara(Sub() f.mnuFirme.PerformClick()))
        ' The repair leaves the database open again and exactly two files for the year in the
        ' database folder.
        f.mnuPopravka.PerformClick()
        Assert.True(UspesnoOtvorenaBaza)
        Assert.Equal(2, Directory.GetFiles(Path.GetDirectoryName(putD), "EVRILIX" & TestDb.Godina & "*").Length)
        f.Close()
    End Sub

    <Fact>
    Public Sub FinansijskoOtvaraListuNalogaSaNjenimVrednostima()
        TestDb.Prijavi()
        Dim f As New frmFin
        f.Show()
        ' Besides opening the document list, the GK order item sets the shared target form, table
        ' and TipK that the list works from. The PDV item reuses the same list with TipK 4.
        Assert.Equal("frmGridDok", TestDb.Otvara(Sub() f.mnuGkNalog.PerformClick()))
        Assert.Equal("frmGkNalog", NazivFormeGrid.Name)
        Assert.Equal("GkNalog", vTabelaP)
        Assert.Equal(2, TipK)
        TestDb.Otvara(Sub() f.mnuGkPdv.PerformClick())
        Assert.Equal(4, TipK)
        f.Close()
    End Sub

    <Fact>
    Public Sub RadnjeOtvarajuVraceneProizvode()
        TestDb.Prijavi()
        Dim f As New frmRadnje
        f.Show()
        Assert.Equal("frmRadnjeVraceniP", TestDb.Otvara(Sub() f.mnuVraceniP.PerformClick()))
        f.Close()
    End Sub

    <Fact>
    Public Sub SqlKomanderMenjaICitaRedove()
        TestDb.Prijavi()
        Dim f As New frmSql
        f.Show()
        ' A non-query reports its affected-row count in Lbl2. The lowercase select that follows is
        ' still bound as a DataTable, so letter case does not decide how a statement runs.
        f.txtSql.Text = "INSERT INTO MatOpstina (Sifra, Naziv) VALUES (11, 'NOVI SAD')"
        f.cmdIzvrsi.PerformClick()
        Assert.Equal("Promenjeno redova: 1", f.Lbl2.Text)
        f.txtSql.Text = "select Sifra, Naziv from MatOpstina"
        f.cmdIzvrsi.PerformClick()
        Assert.Equal("NOVI SAD", CType(f.DataGridView1.DataSource, DataTable).Rows(0)("Naziv"))
        f.Close()
    End Sub

    <Fact>
    Public Sub NoviKorisnikSeUpisujeIIspravlja()
        TestDb.Prijavi()
        Dim f As New frmEVRILIXKorisnik
        f.Show()
        ' Entering "pera" in T1 again reloads the saved record, so T2 then shows the stored value.
        ' ProveriLozinku checks "tajna" against that value.
        TestDb.Unesi(f, "T1=pera", "T2=tajna", "T3=2", "T4=frmRob", "T1=pera")
        Assert.True(ProveriLozinku("tajna", f.T2.Text))
        TestDb.Unesi(f, "T2=nova", "T3=2", "T4=frmRob")
        ' saved again with the password box as shown, the kept password stays
        TestDb.Unesi(f, "T1=pera")
        ' The stored value shown in T2 is saved back unchanged; the check below proves it is not
        ' stored as "nova".
        TestDb.Unesi(f, "T2=" & f.T2.Text, "T3=2", "T4=frmRob")
        f.Close()
        Dim t As New DataTable
        CitajTabelu(t, "SELECT * FROM EVRILIXUser WHERE Korisnik = 'pera'", " ")
        Assert.NotEqual("nova", RedW("Lozinka"))
        Assert.Equal("frmRob", RedW("Napomena"))
        ' the login takes the new user with the new password
        frmForma = Nothing
        Using l As New frmEVRILIXPrijava
            NazivForme = l
            TestDb.Taster(l, "T0_KeyDown", l.T1, "pera")
            TestDb.Taster(l, "T0_KeyDown", l.T2, "nova")
        End Using
        ' The Napomena value frmRob saved above decides which form the login opens for this user.
        Assert.True(TypeOf frmForma Is frmRob)
    End Sub

    <Fact>
    Public Sub FirmaSeUpisujeINalaziPonovo()
        TestDb.Prijavi()
        Dim f As New frmMatFirma
        f.Show()
        ' The firm is saved under code 7, lbl21 shows that code afterwards, and entering 7 in T1
        ' again loads the name and T5 back.
        TestDb.Unesi(f, "T1=7", "T2=NOVA FIRMA", "T3=NIS", "T4=7", "T5=NE", "T6=2")
        Assert.Equal("7", f.lbl21.Text)
        TestDb.Unesi(f, "T1=7")
        Assert.Equal("NOVA FIRMA", f.T2.Text)
        Assert.Equal("NE", f.T5.Text)
        f.Close()
    End Sub

    ''' <summary>
    ''' Runs the action; gives back the exceptions that the message loop caught meanwhile (each of which
    ''' would end the program) and the name of any T still open two seconds on, which it closes.
    ''' </summary>
    Private Shared Function Ostaci(Of T As Form)(ByVal radnja As Action) As List(Of String)
        Dim ostalo As New List(Of String)
        ' While this handler is attached, exceptions caught by the message loop are collected
        ' instead of ending the program.
        Dim greska As Threading.ThreadExceptionEventHandler = Sub(s, e) ostalo.Add(e.Exception.ToString())
        ' This WinForms timer ticks only while messages are pumped, that is, inside a modal loop
        ' run by radnja. After 2000 ms it closes every leftover T and records its name, so the
        ' test fails through Assert.Empty instead of hanging.
        Dim sat As New Timer With {.Interval = 2000}
        AddHandler sat.Tick, Sub(s, e)
                                 For Each f In Application.OpenForms.OfType(Of T)().ToList()
                                     ostalo.Add(f.Name) : f.Close()
                                 Next
                             End Sub
        AddHandler Application.ThreadException, greska
        sat.Start()
        Try
            radnja()
        Finally
            sat.Dispose()
            RemoveHandler Application.ThreadException, greska
        End Try
        Return ostalo
    End Function

    <Fact>
    Public Sub FormaKojaSeZatvaraUUcitavanjuJaviIVracaUMeni()
        TestDb.Prijavi()
        Dim meni = TestDb.Prikazi(New frmRob)
        ' frmRobRadniNKnjizi closes itself while loading. The click must show the Upozorenje
        ' message and return to the menu with no exception and no form left open.
        Assert.Empty(Ostaci(Of frmRobRadniNKnjizi)(Sub() meni.mnuPreuzimanjeUMaterijal.PerformClick()))
        Assert.Contains("Upozorenje", TestDb.Poruke)
        meni.Close()
    End Sub

    <Fact>
    Public Sub NapomenaSeNePiseZaNesacuvanogKomitenta()
        TestDb.Prijavi()
        ' The note form reads the partner code from the default instance, as F3 opens it there.
        Dim forme = GetType(frmMat).Assembly.GetType("Brarimex.My.MyProject").GetProperty("Forms", BindingFlags.Static Or BindingFlags.NonPublic).GetValue(Nothing)
        Dim f = TestDb.Prikazi(CType(forme.GetType().GetProperty("frmMatKomitent").GetValue(forme), frmMatKomitent))
        ' F3 on partner 92, which has not been saved, must leave no stray form and no exception,
        ' and it must write no note row, as checked after closing.
        Assert.Empty(Ostaci(Of frmMatKomitentPom)(Sub() TestDb.Taster(f, "T1_KeyDown", f.T1, "92", Keys.F3)))
        f.Close()
        Assert.Equal(0, TestDb.Redovi("SELECT * FROM MatKomitentPom").Rows.Count)
    End Sub
End Class
