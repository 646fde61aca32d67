Imports System.IO

''' <summary>
''' The database layer every job rests on: Mobule1's read and write helpers, look-ups, stock rows,
''' document numbers, table checks and the repair, over the Jet stand-in on a fresh database.
''' </summary>
Public Class OleDbTests

    <Fact>
    Public Sub FizickiUpisPiseNoveIzmenjeneIObrisaneRedove()
        TestDb.Prijavi()
        Dim t As New DataTable
        ' No 901 row exists yet, so t only gets its columns. The new row is then added in memory
        ' with state Added.
        CitajTabelu1(t, "SELECT * FROM MatVd WHERE Sifra = 901", " ")
        Dim r As DataRow = t.NewRow
        r("Sifra") = 901 : r("Naziv") = "NOVA VRSTA" : r("Indikator") = 1
        t.Rows.Add(r)
        ' FizickiUpis writes the added row. VdCit, looking up strSifra_cit, then sets
        ' booPostoji_cit.
        FizickiUpis(t)
        strSifra_cit = "901" : VdCit()
        Assert.True(booPostoji_cit)

        CitajTabelu1(t, "SELECT * FROM MatVd WHERE Sifra = 901", " ")
        ' After the re-read, RedW1 is the stored 901 row. Editing it marks it Modified, and
        ' FizickiUpis must write the new Naziv.
        RedW1("Naziv") = "IZMENJENA"
        FizickiUpis(t)
        VdCit()
        Assert.Equal("IZMENJENA", strNaziv_cit)

        ' the same key again: Jet's error goes to FizickiUpis's error branch, nothing is written
        CitajTabelu1(t, "SELECT * FROM MatVd WHERE Sifra = 901", " ")
        Dim dupli As DataRow = t.NewRow
        dupli("Sifra") = 901 : dupli("Naziv") = "DUPLI" : dupli("Indikator") = 1
        t.Rows.Add(dupli)
        ' Gre is reset so the 9 asserted afterwards comes from this write alone. Ispravno stays
        ' True.
        Gre = 0
        FizickiUpis(t)
        Assert.Equal(9, Gre)
        Assert.True(Ispravno)

        CitajTabelu1(t, "SELECT * FROM MatVd WHERE Sifra = 901", " ")
        ' Exactly one 901 row survived the duplicate. Delete marks it, and FizickiUpis removes it
        ' from the table.
        Assert.Equal(1, BrojRedovaW1)
        RedW1.Delete()
        FizickiUpis(t)
        VdCit()
        Assert.False(booPostoji_cit)
    End Sub

    <Fact>
    Public Sub IzmenaLageraDodajeIOduzimaStanjeArtikla()
        TestDb.Prijavi()
        ' The article code holds an apostrophe, so every statement built from it must still work.
        ' The first "+" brings in 10 pieces worth 1200 at a wholesale price of 150.
        c = New Cene With {.Firma = 1, .Magacin = 100, .Konto = 1320, .SifArtikla = "A'1", .Ulaz = 10, .Dug = 1200,
                           .DatVeliko = New Date(TestDb.Godina, 3, 1), .CenaVeliko = 150, .MarzaVeliko = 20, .Postoji = True, .Korisnik = "test"}
        IzmenaLagera("+")
        ' The second move takes out 4 pieces worth 480. The stock is then 10 − 4 = 6, and the
        ' purchase price stays 1200 / 10 = 120.
        c.Ulaz = 0 : c.Dug = 0 : c.Izlaz = 4 : c.Pot = 480 : c.Postoji = False
        IzmenaLagera("+")
        CitajCenu()
        Assert.False(c.Novi)
        Assert.Equal(6.0, vStanje)
        Assert.Equal(120.0, rstC("NabCena"))
        Assert.Equal(New Date(TestDb.Godina, 3, 1), rstC("DatVeliko"))
        ' "-" reverses the same outgoing move, so the stock returns to 10. vCena then depends on
        ' vNabavnaCena: 120 when purchase prices are used, 150 otherwise.
        IzmenaLagera("-")
        CitajCenu()
        Assert.Equal(10.0, vStanje)
        Assert.Equal(If(vNabavnaCena, 120.0, 150.0), vCena)
    End Sub

    <Fact>
    Public Sub NajvecaINajveciRBPredlazuSledeciBroj()
        TestDb.Prijavi()
        NazivForme = New Form
        ' Najveca writes its proposal into the T2 box of NazivForme, so a form with that box must
        ' exist first. An empty RobFak proposes 1.
        NazivForme.Controls.Add(New TextBox With {.Name = "T2"})
        Najveca("RobFak", 100)
        Assert.Equal("1", NazivForme.Controls("T2").Text)
        TestDb.Upis("INSERT INTO RobFak (Firma, Magacin, BrojDokumenta, RB, Nalog) VALUES (1, 100, 41, 1, 7)")
        TestDb.Upis("INSERT INTO RobFak (Firma, Magacin, BrojDokumenta, RB, Nalog) VALUES (1, 100, 41, 2, 7)")
        ' After document 41, with ledger entry 7, the next number is 42, and
        ' vBrojNalogaPrethodnogDokumenta carries that 7.
        Najveca("RobFak", 100)
        Assert.Equal("42", NazivForme.Controls("T2").Text)
        Assert.Equal(7, vBrojNalogaPrethodnogDokumenta)
        NajveciRB("RobFak", 100, 41)
        Assert.Equal(3, NajRB)
    End Sub

    <Fact>
    Public Sub DaLiPostojiTabelaIDuzinaPolja()
        TestDb.Prijavi()
        Assert.True(DaLiPostojiTabela("MatKomitent"))
        Assert.False(DaLiPostojiTabela("NemaTakveTabele"))
        ' Mesto is 50 wide, and a field that does not exist gives 0.
        Assert.Equal(50, DuzinaPoljaTabele("MatKomitent", "Mesto"))
        Assert.Equal(0, DuzinaPoljaTabele("MatKomitent", "NemaPolja"))
    End Sub

    <Fact>
    Public Sub RekonstrukcijaBazeSabijaIPonovoOtvaraBazu()
        TestDb.Prijavi()
        TestDb.Upis("INSERT INTO MatVd (Sifra, Naziv, Indikator) VALUES (902, 'PRE POPRAVKE', 1)")
        Dim baza As String = putD
        ' After the repair the .COPY file is gone, a single EVRILIX year backup sits beside the
        ' database, the connection is open again and row 902 is still there.
        RekonstrukcijaBaze(baza, baza & ".COPY")
        Assert.True(UspesnoOtvorenaBaza)
        Assert.Equal(ConnectionState.Open, cnADONet1.State)
        Assert.False(File.Exists(baza & ".COPY"))
        Assert.Single(Directory.GetFiles(Path.GetDirectoryName(baza), "EVRILIX" & TestDb.Godina & "_*"))
        strSifra_cit = "902" : VdCit()
        Assert.Equal("PRE POPRAVKE", strNaziv_cit)
    End Sub
End Class
