Imports System.IO
Imports System.Reflection

Public Class LoginTests

    Friend Shared Sub Taster(ByVal forma As Form, ByVal handler As String, ByVal polje As TextBox, ByVal tekst As String, Optional ByVal taster As Keys = Keys.Enter)
        polje.Enabled = True
        polje.Text = tekst
        StojiNaTB = polje
        forma.GetType().GetMethod(handler, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).Invoke(forma, New Object() {polje, New KeyEventArgs(taster)})
    End Sub

    ''' <summary>Opens the login form in a folder whose EVRILIX2005.TXT points at a fresh year's database.</summary>
    Friend Shared Function OtvoriPrijavu() As frmEVRILIXPrijava
        TestDb.ZatvarajPoruke()
        Dim baza = TestDb.NovaBaza()
        Dim folder = Path.GetDirectoryName(baza)
        File.WriteAllText(Path.Combine(folder, "EVRILIX2005.TXT"), folder & vbCrLf)
        Directory.SetCurrentDirectory(folder)
        If cnADONet1.State <> ConnectionState.Closed Then cnADONet1.Close()
        Mobule1.Godina = 0 : XX = 0
        Dim f As New frmEVRILIXPrijava
        f.Show()
        f.GetType().GetMethod("OnActivated", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(f, New Object() {EventArgs.Empty})
        Return f
    End Function

    <Fact>
    Public Sub PrijavaOtvaraGlavniMeniSaFirmomObjektomIGodinom()
        Dim f = OtvoriPrijavu()
        Assert.Contains(CStr(TestDb.Godina), f.ListBox1.Items.Cast(Of Object).Select(Function(x) CStr(x)))
        Taster(f, "T0_KeyDown", f.T0, CStr(TestDb.Godina))
        Assert.True(UspesnoOtvorenaBaza)
        Taster(f, "T0_KeyDown", f.T1, "admin")
        Taster(f, "T0_KeyDown", f.T2, "admin")
        Assert.True(TypeOf frmForma Is frmEVRILIX, String.Join("|", TestDb.Poruke))
        Taster(f, "T0_KeyDown", f.T3, "1")
        Taster(f, "T0_KeyDown", f.T4, "100")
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
        f.Close()
    End Sub

    <Fact>
    Public Sub PogresnoImeIliLozinkaSeOdbijaju()
        Dim f = OtvoriPrijavu()
        Taster(f, "T0_KeyDown", f.T0, CStr(TestDb.Godina))
        frmForma = Nothing
        Taster(f, "T0_KeyDown", f.T1, "nepostoji")
        Taster(f, "T0_KeyDown", f.T2, "admin")
        Assert.Null(frmForma)
        Taster(f, "T0_KeyDown", f.T1, "admin")
        Taster(f, "T0_KeyDown", f.T2, "pogresna")
        Assert.Null(frmForma)
        f.Close()
    End Sub
End Class
