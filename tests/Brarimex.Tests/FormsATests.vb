Imports System.IO
Imports System.Reflection

''' <summary>
''' The F2 look-up, the account card, the MATICNI PODACI / FINANSIJSKO / RADNJE menus, the SQL
''' commander, users and firms.
''' </summary>
Public Class FormsATests

    Private Shared Sub Taster(ByVal forma As Form, ByVal polje As TextBox, ByVal tekst As String)
        LoginTests.Taster(forma, "T1_KeyDown", polje, tekst)
    End Sub

    Private Shared Sub Upis(ByVal sql As String)
        Dim cmd = cnADONet1.CreateCommand()
        cmd.CommandText = sql
        cmd.ExecuteNonQuery()
    End Sub

    ''' <summary>Clicks a menu item that opens a modal form; gives back that form's name, the form closed.</summary>
    Private Shared Function Otvara(ByVal stavka As ToolStripMenuItem) As String
        Dim ime As String = ""
        Dim t As New Timer With {.Interval = 50}
        AddHandler t.Tick, Sub(s, e)
                               For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                                   If f.Modal AndAlso f.GetType().Name <> "MessageBoxForm" Then ime = f.Name : f.Close()
                               Next
                           End Sub
        t.Start()
        stavka.PerformClick()
        t.Stop() : t.Dispose()
        Return ime
    End Function

    Private Shared Function Izaberi(ByVal f As frmGridF2, ByVal red As Integer) As String
        GetType(frmGridF1).GetMethod("DataGridView2_CellClick", BindingFlags.Instance Or BindingFlags.NonPublic) _
            .Invoke(f, New Object() {f.DataGridView2, New DataGridViewCellEventArgs(0, red)})
        Return IzabranaSifra
    End Function

    <Fact>
    Public Sub LookupFiltriraPoFirmiIPocetkuNazivaIVracaSifru()
        TestDb.Prijavi()
        Upis("INSERT INTO MatRac (Firma, Sifra, Naziv, Tip) VALUES (1, 901, 'ZETA JEDAN', 0)")
        Upis("INSERT INTO MatRac (Firma, Sifra, Naziv, Tip) VALUES (2, 902, 'ZETA DVA', 0)")
        IzabranaSifra = "" : strRedosled = "Naziv" : FirmaDod = vlngSIFRA_FIRME
        strSQL = "SELECT Sifra, Naziv, VRac FROM MatRac"
        Dim f As New frmGridF2
        f.Show()
        f.txtNaziv.Text = "ZET"
        Assert.Equal(1, f.DataGridView2.Rows.Count)
        Assert.Equal("901", Izaberi(f, 0))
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
        f.txtNaziv.Text = "DOB"
        Assert.Equal(1, f.DataGridView2.Rows.Count)
        f.txtNaziv.Text = "XYZ"
        Assert.Equal(0, f.DataGridView2.Rows.Count)
        f.cmdKraj.PerformClick()
        Assert.Equal("", IzabranaSifra)
    End Sub

    <Fact>
    Public Sub KarticaKontaZaJednuAnalitikuSaSaldom()
        TestDb.Prijavi()
        Upis("INSERT INTO GKKartica (Firma, Vd, Nalog, RB, Konto, DatumNal, Dug, Pot, SifAnal) VALUES (1, 1, 1, 1, '2040', '2026-01-05 00:00:00', 1000, 0, 5)")
        Upis("INSERT INTO GKKartica (Firma, Vd, Nalog, RB, Konto, DatumNal, Dug, Pot, SifAnal) VALUES (1, 1, 2, 1, '2040', '2026-01-09 00:00:00', 0, 250, 5)")
        Upis("INSERT INTO GKKartica (Firma, Vd, Nalog, RB, Konto, DatumNal, Dug, Pot, SifAnal) VALUES (1, 1, 3, 1, '2040', '2026-01-10 00:00:00', 70, 0, 6)")
        KontoKartica = "2040   " : PKKartica = " " : SifraAnalitike = 5
        Dim f As New frmGridKartica
        f.Show()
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
        Assert.Equal("frmMatTb", Otvara(f.mnuTb))
        Assert.Equal("frmMatFirma", Otvara(f.mnuFirme))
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
        Assert.Equal("frmGridDok", Otvara(f.mnuGkNalog))
        Assert.Equal("frmGkNalog", NazivFormeGrid.Name)
        Assert.Equal("GkNalog", vTabelaP)
        Assert.Equal(2, TipK)
        Otvara(f.mnuGkPdv)
        Assert.Equal(4, TipK)
        f.Close()
    End Sub

    <Fact>
    Public Sub RadnjeOtvarajuVraceneProizvode()
        TestDb.Prijavi()
        Dim f As New frmRadnje
        f.Show()
        Assert.Equal("frmRadnjeVraceniP", Otvara(f.mnuVraceniP))
        f.Close()
    End Sub

    <Fact>
    Public Sub SqlKomanderMenjaICitaRedove()
        TestDb.Prijavi()
        Dim f As New frmSql
        f.Show()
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
        Taster(f, f.T1, "pera")
        Taster(f, f.T2, "tajna")
        Taster(f, f.T3, "2")
        Taster(f, f.T4, "frmRob")
        Taster(f, f.T1, "pera")
        Assert.Equal("tajna", f.T2.Text)
        Taster(f, f.T2, "nova")
        Taster(f, f.T3, "2")
        Taster(f, f.T4, "frmRob")
        f.Close()
        Dim t As New DataTable
        CitajTabelu(t, "SELECT * FROM EVRILIXUser WHERE Korisnik = 'pera'", " ")
        Assert.Equal("nova", RedW("Lozinka"))
        Assert.Equal("frmRob", RedW("Napomena"))
    End Sub

    <Fact>
    Public Sub FirmaSeUpisujeINalaziPonovo()
        TestDb.Prijavi()
        Dim f As New frmMatFirma
        f.Show()
        Taster(f, f.T1, "7")
        Taster(f, f.T2, "NOVA FIRMA")
        Taster(f, f.T3, "NIS")
        Taster(f, f.T4, "7")
        Taster(f, f.T5, "NE")
        Taster(f, f.T6, "2")
        Assert.Equal("7", f.lbl21.Text)
        Taster(f, f.T1, "7")
        Assert.Equal("NOVA FIRMA", f.T2.Text)
        Assert.Equal("NE", f.T5.Text)
        f.Close()
    End Sub
End Class
