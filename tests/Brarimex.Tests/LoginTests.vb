Public Class LoginTests

    <Fact>
    Public Sub PrijavaOtvaraGlavniMeniSaFirmomObjektomIGodinom()
        SetLocaleInfo(GetSystemDefaultLCID(), LOCALE_SSHORTDATE, "dd.MM.yyyy")
        Dim f = TestDb.OtvoriPrijavu()
        Assert.Equal("dd.MM.yyyy", StariFormatDatuma)
        Assert.True(IsDate("12/31/01"))
        Assert.Contains(CStr(TestDb.Godina), f.ListBox1.Items.Cast(Of Object).Select(Function(x) CStr(x)))
        TestDb.Taster(f, "T0_KeyDown", f.T0, CStr(TestDb.Godina))
        Assert.True(UspesnoOtvorenaBaza)
        TestDb.Taster(f, "T0_KeyDown", f.T1, "admin")
        TestDb.Taster(f, "T0_KeyDown", f.T2, "admin")
        Assert.True(TypeOf frmForma Is frmEVRILIX, String.Join("|", TestDb.Poruke))
        Assert.NotEqual("admin", TestDb.Redovi("SELECT Lozinka FROM EVRILIXUser WHERE Korisnik = 'admin'").Rows(0)(0))
        TestDb.Taster(f, "T0_KeyDown", f.T3, "1")
        TestDb.Taster(f, "T0_KeyDown", f.T4, "100")
        Assert.True(f.cmdOK.Enabled)
        Dim naslov As String = ""
        AddHandler frmForma.Shown, Sub(s, e)
                                       naslov = frmForma.Text
                                       frmForma.BeginInvoke(New MethodInvoker(AddressOf frmForma.Close))
                                   End Sub
        f.cmdOK.PerformClick()
        Assert.Contains(vstrIME_FIRME, naslov)
        Assert.Contains("Objekat :     100", naslov)
        Assert.Contains("GODINA :    " & TestDb.Godina, naslov)
        ' closing the main menu gave the user's date format back
        GetUserLocaleInfo(GetSystemDefaultLCID(), LOCALE_SSHORTDATE)
        Assert.Equal("dd.MM.yyyy", StariFormatDatuma)
        f.Close()
    End Sub

    <Fact>
    Public Sub PogresnaGodinaImeIliLozinkaSeOdbijaju()
        Dim f = TestDb.OtvoriPrijavu()
        ' an empty or too long year keeps the cursor there, before any database is chosen
        putD = Nothing
        TestDb.Taster(f, "T0_KeyDown", f.T0, "")
        TestDb.Taster(f, "T0_KeyDown", f.T0, "20266")
        Assert.Null(putD)
        TestDb.Taster(f, "T0_KeyDown", f.T0, CStr(TestDb.Godina))
        frmForma = Nothing
        TestDb.Taster(f, "T0_KeyDown", f.T1, "nepostoji")
        TestDb.Taster(f, "T0_KeyDown", f.T2, "admin")
        Assert.Null(frmForma)
        TestDb.Taster(f, "T0_KeyDown", f.T1, "admin")
        TestDb.Taster(f, "T0_KeyDown", f.T2, "pogresna")
        Assert.Null(frmForma)
        f.Close()
    End Sub

    <Fact>
    Public Sub IzlazIzGlavnogMenijaZatvaraPrijavuAPrijavaJeVraca()
        Dim f = TestDb.OtvoriPrijavu()
        TestDb.Taster(f, "T0_KeyDown", f.T0, CStr(TestDb.Godina))
        TestDb.Taster(f, "T0_KeyDown", f.T1, "admin")
        TestDb.Taster(f, "T0_KeyDown", f.T2, "admin")
        TestDb.Taster(f, "T0_KeyDown", f.T3, "1")
        TestDb.Taster(f, "T0_KeyDown", f.T4, "100")
        ' the login is activated again when the menu closes: P R I J A V A keeps it for a new login,
        ' the exit tile closes it, which ends the program
        TestDb.Kad("frmEVRILIX", Sub(m) TestDb.Pozovi(m, "Label1_Click", CType(m, frmEVRILIX).Label1))
        TestDb.Pokreni(AddressOf f.cmdOK.PerformClick)
        Application.DoEvents()
        Assert.False(f.IsDisposed)
        TestDb.Kad("frmEVRILIX", Sub(m) TestDb.Pozovi(m, "PB1_Click", CType(m, frmEVRILIX).PB12))
        TestDb.Pokreni(AddressOf f.cmdOK.PerformClick)
        Application.DoEvents()
        Assert.True(f.IsDisposed)
    End Sub

    <Fact>
    Public Sub ZatvorenDijalogPonovoAktiviraGlavniMeni()
        TestDb.Prijavi()
        AddHandler Application.Idle, AddressOf Brarimex.My.MyApplication.PratiForme
        Dim meni = TestDb.Prikazi(New frmEVRILIX)
        ' a window shown after the menu and left open (KARTICA) is not the form beneath the dialog,
        ' nor does it keep the activation the window manager hands it when the dialog closes
        Dim kartica As New Form
        AddHandler kartica.Activated, Sub(s, e) NazivForme = kartica
        TestDb.Prikazi(kartica)
        Brarimex.My.MyApplication.PratiForme(Nothing, EventArgs.Empty)
        TestDb.Aktiviraj(meni)
        Try
            Assert.Equal("frmGridF1", TestDb.Otvara(Sub() TRAZI1(EventArgs.Empty, "K", "2020")))
            Assert.Same(meni, NazivForme)
            TestDb.Aktiviraj(kartica)
            Assert.Same(meni, NazivForme)
            TestDb.Pozovi(meni, "Label1_MouseMove", meni.Label3, New MouseEventArgs(MouseButtons.None, 0, 0, 0, 0))
            Assert.Equal(Color.Red, meni.Label3.ForeColor)
        Finally
            RemoveHandler Application.Idle, AddressOf Brarimex.My.MyApplication.PratiForme
            ' the hook leaves the forms of other tests, so their Activated is not run when these close
            For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                RemoveHandler f.HandleDestroyed, AddressOf Brarimex.My.MyApplication.AktivirajFormuIspod
                RemoveHandler f.Activated, AddressOf Brarimex.My.MyApplication.ZapamtiAktivnu
            Next
            meni.Dispose()
            kartica.Dispose()
        End Try
    End Sub
End Class
