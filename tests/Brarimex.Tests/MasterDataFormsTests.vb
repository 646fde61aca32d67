''' <summary>
''' The master-data forms for articles, accounts, document and change kinds and objects, the
''' merchandise card opened by its caller, and sales by partner and article with the year and partner filters.
''' </summary>
Public Class MasterDataFormsTests

    ''' <summary>
    ''' The control is looked up by name. A grid bound to anything other than a DataTable makes the
    ''' cast throw.
    ''' </summary>
    Private Shared Function Mreza(ByVal forma As Form) As DataTable
        Return CType(CType(forma.Controls("DataGridView1"), DataGridView).DataSource, DataTable)
    End Function

    <Fact>
    Public Sub VrstaDokumentaSeUnosiNalaziIIspravlja()
        TestDb.Prijavi()
        Dim f As New frmMatVd
        f.Show()
        ' The final T1=777 reloads the saved kind, so T2 shows what was stored.
        TestDb.Unesi(f, "T1=777", "T2=PROBNI VD", "T3=1", "T1=777")
        Assert.Equal("PROBNI VD", f.T2.Text)
        TestDb.Unesi(f, "T2=ISPRAVLJEN VD", "T3=2")
        f.Close()
        ' VdCit looks up the code placed in strSifra_cit and returns its fields through shared
        ' values such as strNaziv_cit and strIndikator_cit.
        strSifra_cit = "777" : VdCit()
        Assert.Equal("ISPRAVLJEN VD", strNaziv_cit)
        Assert.Equal("2", strIndikator_cit)
    End Sub

    <Fact>
    Public Sub VrstaPromeneCuvaKontoKojiDokumentiCitaju()
        TestDb.Prijavi()
        Dim f As New frmMatVp
        f.Show()
        TestDb.Unesi(f, "T1=778", "T2=PROBNI VP", "T3=2040", "T1=778")
        Assert.Equal("2040", f.T3.Text)
        TestDb.Unesi(f, "T2=PROBNI VP", "T3=4350")
        f.Close()
        ' VpCit returns the account of the change kind in strIndikator_cit, here 4350 after the
        ' second save.
        strSifra_cit = "778" : VpCit()
        Assert.True(booPostoji_cit)
        Assert.Equal("4350", strIndikator_cit)
    End Sub

    <Fact>
    Public Sub KontoSeCuvaPoTekstualnojSifri()
        TestDb.Prijavi()
        Dim f As New frmMatKonto
        f.Show()
        TestDb.Unesi(f, "T1=09999", "T2=PROBNI KONTO", "T3=1", "T4=0", "T1=09999")
        Assert.Equal("PROBNI KONTO", f.T2.Text)
        TestDb.Unesi(f, "T2=PROBNI KONTO", "T3=1", "T4=1")
        f.Close()
        strSifra_cit = "09999" : KontoCit()
        Assert.Equal("PROBNI KONTO", strNaziv_cit)
        Assert.Equal(1, CInt(vIndAnal))
        Assert.Equal(1, CInt(vIndAnalv))
        ' The code is kept as text: "09999" is found, but "9999" is not, so a leading zero is
        ' significant.
        strSifra_cit = "9999" : KontoCit()
        Assert.False(booPostoji_cit)
    End Sub

    <Fact>
    Public Sub NoviObjekatSeMozeIzabratiZaRad()
        TestDb.Prijavi()
        Dim f As New frmMatRac
        f.Show()
        ' The object is stored with indicator "mp", which ObjekatMag hands back as "MP" together
        ' with the name, account and type.
        TestDb.Unesi(f, "T1=555", "T2=PROBNA PRODAVNICA", "T3=NOVI SAD", "T4=1340", "T5=mp", "T6=0", "T7=1", "T8=0")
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
        ' T2 "SOK OD " and T3 "JABUKE" are read back as the single name "SOK OD JABUKE". The code
        ' is typed as "art-1" and then found as "ART-1".
        TestDb.Unesi(f, "T1=art-1", "T2=SOK OD ", "T3=JABUKE", "T4=kom", "T5=1", "T6=3", "T7=0", "T8=0", "T9=1", "T10=0", "T11=85.5", "T12=1320", "T13=8600001", "T14=")
        f.Close()
        strSifra_cit = "ART-1" : ArtCit()
        Assert.True(booPostoji_cit)
        Assert.Equal("SOK OD JABUKE", strNaziv_cit)
        Assert.Equal("kom", vstrJm)
        Assert.Equal(1, vintTb)
        Assert.Equal(3, SifraGrupe)
        Assert.Equal(1320, ArtKonto)
        Assert.Equal(85.5, PlanskaCena)
        Assert.Equal("8600001", vstrBarkod)
    End Sub

    <Fact>
    Public Sub KarticaRobeZadrzavaKontoIArtikalPozivaoca()
        TestDb.Prijavi()
        Dim f As New frmRobKarticaSif
        ' T1 and T8 are set before Show, and loading must keep them. T9 receives A1 from T8, so
        ' the report range runs from A1 to A1.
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
        ' Partner 5 has quantities 2 and 3 with values 200 and 300, and partner 6 has 1 and 100.
        ' The fourth row is dated outside TestDb.Godina. It must be excluded, otherwise partner 5
        ' would sum to 12 and 1200.
        For Each d In {New Object() {5, 2, 200, New Date(TestDb.Godina, 2, 1)}, New Object() {5, 3, 300, New Date(TestDb.Godina, 2, 9)}, _
                       New Object() {6, 1, 100, New Date(TestDb.Godina, 2, 9)}, New Object() {5, 7, 700, New Date(2025, 12, 31)}}
            red += 1
            TestDb.Upis("INSERT INTO RobFak (Firma, Magacin, BrojDokumenta, RB, SifKomitenta, Sifarnik, SifArtikla, Kolicina, VpVrednost, DatDokumenta) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?)", _
                 vlngSIFRA_FIRME, vlngSIFRA_RAC, red, 1, d(0), vlngSifarnik, "A1", d(1), d(2), d(3))
        Next
        ' TipK is set before the form is built, because it is shared state that the form can read.
        TipK = 0
        Dim f As New frmRobRealNab
        f.Show()
        f.cmdPrikazi.PerformClick()
        Dim t = Mreza(f)
        Assert.Equal(2, t.Rows.Count)
        Dim kupac5 = t.Select("SifKomitenta = 5")(0)
        Assert.Equal(5.0, CDbl(kupac5("SumKolicina")))
        Assert.Equal(500.0, CDbl(kupac5("SumVrednost")))
        ' With partner 6 in T7, only that partner's row remains.
        f.T7.Text = "6"
        f.cmdPrikazi.PerformClick()
        Assert.Equal(1, Mreza(f).Rows.Count)
        f.Close()
    End Sub
End Class
