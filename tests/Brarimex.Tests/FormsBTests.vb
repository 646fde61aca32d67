''' <summary>
''' The master-data forms for articles, accounts, document and change kinds and objects, the import
''' rate (F9), the merchandise card, sales/purchases by partner and article, and turnover by group.
''' </summary>
Public Class FormsBTests

    Private Shared Sub Taster(ByVal forma As Form, ByVal polje As TextBox, ByVal tekst As String)
        LoginTests.Taster(forma, "T1_KeyDown", polje, tekst)
    End Sub

    Private Shared Sub Upis(ByVal sql As String, ByVal ParamArray vrednosti() As Object)
        Dim cmd = cnADONet1.CreateCommand()
        cmd.CommandText = sql
        For Each v In vrednosti
            cmd.Parameters.AddWithValue("?", v)
        Next
        cmd.ExecuteNonQuery()
    End Sub

    Private Shared Function Mreza(ByVal forma As Form) As DataTable
        Return CType(CType(forma.Controls("DataGridView1"), DataGridView).DataSource, DataTable)
    End Function

    <Fact>
    Public Sub VrstaDokumentaSeUnosiNalaziIIspravlja()
        TestDb.Prijavi()
        Dim f As New frmMatVd
        f.Show()
        Taster(f, f.T1, "777")
        Taster(f, f.T2, "PROBNI VD")
        Taster(f, f.T3, "1")
        Taster(f, f.T1, "777")
        Assert.Equal("PROBNI VD", f.T2.Text)
        Taster(f, f.T2, "ISPRAVLJEN VD")
        Taster(f, f.T3, "2")
        f.Close()
        strSifra_cit = "777" : VdCit()
        Assert.Equal("ISPRAVLJEN VD", strNaziv_cit)
        Assert.Equal("2", CStr(strIndikator_cit))
    End Sub

    <Fact>
    Public Sub VrstaPromeneCuvaKontoKojiDokumentiCitaju()
        TestDb.Prijavi()
        Dim f As New frmMatVp
        f.Show()
        Taster(f, f.T1, "778")
        Taster(f, f.T2, "PROBNI VP")
        Taster(f, f.T3, "2040")
        Taster(f, f.T1, "778")
        Assert.Equal("2040", f.T3.Text)
        Taster(f, f.T2, "PROBNI VP")
        Taster(f, f.T3, "4350")
        f.Close()
        strSifra_cit = "778" : VpCit()
        Assert.True(booPostoji_cit)
        Assert.Equal("4350", strIndikator_cit)
    End Sub

    <Fact>
    Public Sub KontoSeCuvaPoTekstualnojSifri()
        TestDb.Prijavi()
        Dim f As New frmMatKonto
        f.Show()
        Taster(f, f.T1, "09999")
        Taster(f, f.T2, "PROBNI KONTO")
        Taster(f, f.T3, "1")
        Taster(f, f.T4, "0")
        Taster(f, f.T1, "09999")
        Assert.Equal("PROBNI KONTO", f.T2.Text)
        Taster(f, f.T2, "PROBNI KONTO")
        Taster(f, f.T3, "1")
        Taster(f, f.T4, "1")
        f.Close()
        strSifra_cit = "09999" : KontoCit()
        Assert.Equal("PROBNI KONTO", strNaziv_cit)
        Assert.Equal(1, CInt(vIndAnal))
        Assert.Equal(1, CInt(vIndAnalv))
        strSifra_cit = "9999" : KontoCit()
        Assert.False(booPostoji_cit)
    End Sub

    <Fact>
    Public Sub NoviObjekatSeMozeIzabratiZaRad()
        TestDb.Prijavi()
        Dim f As New frmMatRac
        f.Show()
        Taster(f, f.T1, "555")
        Taster(f, f.T2, "PROBNA PRODAVNICA")
        Taster(f, f.T3, "NOVI SAD")
        Taster(f, f.T4, "1340")
        Taster(f, f.T5, "mp")
        Taster(f, f.T6, "0")
        Taster(f, f.T7, "1")
        Taster(f, f.T8, "0")
        f.Close()
        ObjekatMag(vlngSIFRA_FIRME, 555)
        Assert.Equal(1, Prijava)
        Assert.Equal("PROBNA PRODAVNICA", vstrIME_RAC)
        Assert.Equal("1340", Konto)
        Assert.Equal(1, TipObjekta)
        Assert.Equal("MP", vRacInd1)
    End Sub

    <Fact>
    Public Sub ArtikalIzSifarnikaCitajuDokumenti()
        TestDb.Prijavi()
        Dim f As New frmMatArtikla
        f.Show()
        Dim polja() As String = {"art-1", "SOK OD ", "JABUKE", "kom", "1", "3", "0", "0", "1", "0", "85.5", "1320", "8600001", ""}
        Dim boxes() As TextBox = {f.T1, f.T2, f.T3, f.T4, f.T5, f.T6, f.T7, f.T8, f.T9, f.T10, f.T11, f.T12, f.T13, f.T14}
        For i As Integer = 0 To boxes.Length - 1
            Taster(f, boxes(i), polja(i))
        Next
        f.Close()
        strSifra_cit = "ART-1" : ArtCit()
        Assert.True(booPostoji_cit)
        Assert.Equal("SOK OD JABUKE", strNaziv_cit)
        Assert.Equal("kom", vstrJm)
        Assert.Equal(1, vintTb)
        Assert.Equal(3, SifraGrupe)
        Assert.Equal(1320, ArtKonto)
        Assert.Equal(85.5, CDbl(PlanskaCena))
        Assert.Equal("8600001", vstrBarkod)
    End Sub

    <Fact>
    Public Sub F9DajeKursValuteZaDan()
        TestDb.Prijavi()
        Upis("INSERT INTO Kurs (Sifra, Datum, Kb, Kurs, KursN, KursP) VALUES (?, ?, ?, ?, ?, ?)", 978, New Date(2026, 3, 2), 41, 117.25, 116.9, 117.6)
        vKurs = 0
        Dim f As New frmRobUvozKurs
        f.Show()
        Taster(f, f.T1, "2")
        Taster(f, f.T2, "3")
        Taster(f, f.T3, "2026")
        Taster(f, f.T4, "978")
        Assert.Equal(117.25, Val(f.T5.Text))
        Taster(f, f.T5, f.T5.Text)
        Assert.Equal(117.25, vKurs)
        Assert.True(f.IsDisposed)
    End Sub

    <Fact>
    Public Sub KarticaRobeZadrzavaKontoIArtikalPozivaoca()
        TestDb.Prijavi()
        Dim f As New frmRobKarticaSif
        f.T1.Text = "1320"
        f.T8.Text = "A1"
        f.Show()
        Assert.Equal("1320", f.T1.Text)
        Assert.Equal("A1", f.T9.Text)
        f.cmdPrikazi.PerformClick()
        Dim r = reportG
        Assert.Equal("rptRobKartica", r.GetType().Name)
        Assert.Contains("{RobKartica.Konto}='1320'", r.RecordSelectionFormula)
        Assert.Contains("{RobKartica.SifArtikla}>='A1'", r.RecordSelectionFormula)
        Assert.Contains("{RobKartica.SifArtikla}<='A1'", r.RecordSelectionFormula)
        Assert.Contains("{RobKartica.Magacin}=" & vlngSIFRA_RAC, r.RecordSelectionFormula)
        f.Close()
    End Sub

    <Fact>
    Public Sub RealizacijaSeSabiraPoKupcuIArtiklu()
        TestDb.Prijavi()
        Dim red As Integer = 0
        For Each d In {New Object() {5, 2, 200, New Date(2026, 2, 1)}, New Object() {5, 3, 300, New Date(2026, 2, 9)}, _
                       New Object() {6, 1, 100, New Date(2026, 2, 9)}, New Object() {5, 7, 700, New Date(2025, 12, 31)}}
            red += 1
            Upis("INSERT INTO RobFak (Firma, Magacin, BrojDokumenta, RB, SifKomitenta, Sifarnik, SifArtikla, Kolicina, VpVrednost, DatDokumenta) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?)", _
                 vlngSIFRA_FIRME, vlngSIFRA_RAC, red, 1, d(0), vlngSifarnik, "A1", d(1), d(2), d(3))
        Next
        TipK = 0
        Dim f As New frmRobRealNab
        f.Show()
        f.cmdPrikazi.PerformClick()
        Dim t = Mreza(f)
        Assert.Equal(2, t.Rows.Count)
        Dim kupac5 = t.Select("SifKomitenta = 5")(0)
        Assert.Equal(5.0, CDbl(kupac5("SumKolicina")))
        Assert.Equal(500.0, CDbl(kupac5("SumVrednost")))
        f.T7.Text = "6"
        f.cmdPrikazi.PerformClick()
        Assert.Equal(1, Mreza(f).Rows.Count)
        f.Close()
    End Sub

    <Fact>
    Public Sub NabavkaSeSabiraIzKalkulacija()
        TestDb.Prijavi()
        Upis("INSERT INTO RobKalV (Firma, Magacin, BrojDokumenta, RB, SifKomitenta, Sifarnik, SifArtikla, Kolicina, NabVrednost, VpVrednost, DatDokumenta) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)", _
             vlngSIFRA_FIRME, vlngSIFRA_RAC, 1, 1, 9, vlngSifarnik, "A1", 4, 80, 120, New Date(2026, 1, 15))
        TipK = 1
        Dim f As New frmRobRealNab
        f.Show()
        f.cmdPrikazi.PerformClick()
        Dim t = Mreza(f)
        Assert.Equal(1, t.Rows.Count)
        Assert.Equal(80.0, CDbl(t.Rows(0)("SumVrednost")))
        f.Close()
    End Sub

    <Fact>
    Public Sub PrometSeSabiraPoGrupiArtikla()
        TestDb.Prijavi()
        Upis("INSERT INTO MatGrupa (Firma, Sifra, Naziv) VALUES (?, ?, ?)", vlngSIFRA_FIRME, 7, "PICA")
        Upis("INSERT INTO MatArtikla (Firma, Sifra, Naziv, Grupa) VALUES (?, ?, ?, ?)", vlngSifarnik, "A1", "SOK", 7)
        Upis("INSERT INTO MatArtikla (Firma, Sifra, Naziv, Grupa) VALUES (?, ?, ?, ?)", vlngSifarnik, "A2", "VODA", 7)
        For Each d In {New Object() {"A1", 10, 4}, New Object() {"A2", 5, 1}}
            Upis("INSERT INTO RobKartica (Firma, Magacin, Konto, Sifarnik, SifArtikla, DatDokumenta, Ulaz, Izlaz, Duguje, Potrazuje) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?)", _
                 vlngSIFRA_FIRME, vlngSIFRA_RAC, Konto, vlngSifarnik, d(0), New Date(2026, 1, 10), d(1), d(2), d(1) * 10, d(2) * 10)
        Next
        Dim f As New frmPregledArtikala
        f.Show()
        f.cmdPrikazi.PerformClick()
        Dim grupa = Mreza(f).Select("Grupa = 7")(0)
        Assert.Equal("PICA", grupa("Naziv"))
        Assert.Equal(15.0, CDbl(grupa("SumUlaz")))
        Assert.Equal(5.0, CDbl(grupa("SumIzlaz")))
        Assert.Equal(150.0, CDbl(grupa("SumDuguje")))
        f.Close()
    End Sub
End Class
