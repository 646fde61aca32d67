Imports System.IO

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>
<Assembly: BazeTesta>

''' <summary>After each test, removes the folders of the fresh databases that it made.</summary>
<AttributeUsage(AttributeTargets.Assembly)>
Public NotInheritable Class BazeTesta
    Inherits Xunit.Sdk.BeforeAfterTestAttribute
    Public Overrides Sub After(ByVal test As Reflection.MethodInfo)
        TestDb.Ukloni()
    End Sub
End Class

''' <summary>
''' A fresh year's database made from the shipped schema, opened on the program's shared connection
''' the way the login opens it.
''' </summary>
Public Module TestDb
    Public Const Godina As Integer = 2026
    ''' <summary>Captions of the message boxes that the closer shut, in order.</summary>
    Public ReadOnly Poruke As New List(Of String)
    Private zatvarac As Timer
    ''' <summary>The folders of the fresh databases that the running test made.</summary>
    Private ReadOnly Folderi As New List(Of String)

    ''' <summary>
    ''' Closes every message box the program shows (a test has no one to click OK), noting its
    ''' caption in Poruke. Runs on the test thread's message loop, so it also works inside modal loops.
    ''' </summary>
    Public Sub ZatvarajPoruke()
        Poruke.Clear()
        If zatvarac IsNot Nothing Then Return
        zatvarac = New Timer With {.Interval = 50}
        AddHandler zatvarac.Tick, Sub(s, e)
                                      For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                                          If f.GetType().Name = "MessageBoxForm" Then
                                              Poruke.Add(f.Text)
                                              f.Close()
                                          End If
                                      Next
                                  End Sub
        zatvarac.Start()
    End Sub

    ''' <summary>The project's root folder (the one holding src/).</summary>
    Public Function Koren() As String
        Dim d As New DirectoryInfo(Path.GetDirectoryName(System.Reflection.Assembly.GetExecutingAssembly().Location))
        While d IsNot Nothing AndAlso Not File.Exists(Path.Combine(d.FullName, "src", "Baza", "EVRILIX.sql"))
            d = d.Parent
        End While
        Return d.FullName
    End Function

    ''' <summary>The schema, then the saved queries (src/Baza/Upiti*.sql), in the order the start command reads them.</summary>
    Public Function SkriptBaze() As String()
        Dim baza = Path.Combine(Koren(), "src", "Baza")
        Return {Path.Combine(baza, "EVRILIX.sql")}.Concat(Directory.GetFiles(baza, "*.sql").Where(Function(f) Path.GetFileName(f).ToLower().StartsWith("upiti")).OrderBy(Function(f) f)).ToArray()
    End Function

    ''' <summary>Makes EVRILIX&lt;year&gt;.mdb from the schema and the saved queries in a new folder; returns its path.</summary>
    Public Function NovaBaza() As String
        Dim folder = Path.Combine(Path.GetTempPath(), "brarimex-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(folder)
        Folderi.Add(folder)
        Dim baza = Path.Combine(folder, "EVRILIX" & Godina & ".mdb")
        Dim psi As New ProcessStartInfo("sqlite3", """" & baza & """") With {.UseShellExecute = False, .RedirectStandardInput = True}
        Using p = Process.Start(psi)
            For Each skript In SkriptBaze()
                p.StandardInput.Write(File.ReadAllText(skript))
            Next
            p.StandardInput.Close()
            p.WaitForExit()
        End Using
        Return baza
    End Function

    ''' <summary>Closes the program's connection and removes the folders of the test's databases.</summary>
    Public Sub Ukloni()
        If cnADONet1.State <> ConnectionState.Closed Then cnADONet1.Close()
        If Folderi.Any(Function(f) Directory.GetCurrentDirectory().StartsWith(f)) Then Directory.SetCurrentDirectory(Path.GetTempPath())
        For Each folder In Folderi
            Directory.Delete(folder, True)
        Next
        Folderi.Clear()
    End Sub

    ''' <summary>Opens a fresh database on cnADONet1 through OtvoriBazu, as the login's year field does.</summary>
    Public Sub Otvori()
        ZatvarajPoruke()
        If cnADONet1.State <> ConnectionState.Closed Then cnADONet1.Close()
        putD = NovaBaza()
        strDIR = Path.GetDirectoryName(putD)
        OtvoriBazu()
        Assert.True(UspesnoOtvorenaBaza)
        vlngGODINA = Godina - 2000
    End Sub

    ''' <summary>
    ''' A fresh database with firm 1 and its first object of kind <paramref name="tip"/> typed into the
    ''' login form's firm and object boxes, so that the firm's parameters stand as the login leaves them.
    ''' </summary>
    Public Sub Prijavi(Optional ByVal tip As Integer = 0)
        Otvori()
        Dim objekat = Redovi("SELECT Sifra FROM MatRac WHERE Firma = 1 AND Tip = ? ORDER BY Sifra", tip).Rows(0)("Sifra")
        If frmForma Is Nothing Then frmForma = New Form
        Using f As New frmEVRILIXPrijava
            NazivForme = f
            Taster(f, "T0_KeyDown", f.T3, "1")
            Taster(f, "T0_KeyDown", f.T4, CStr(objekat))
        End Using
        Assert.Equal(1, Prijava)
    End Sub
    ''' <summary>Runs a statement on the program's connection, values as "?" parameters in order.</summary>
    Public Function Upis(ByVal sql As String, ByVal ParamArray vrednosti() As Object) As Integer
        Dim cmd = cnADONet1.CreateCommand()
        cmd.CommandText = sql
        For Each v In vrednosti
            cmd.Parameters.AddWithValue("?", v)
        Next
        Return cmd.ExecuteNonQuery()
    End Function

    ''' <summary>The rows of a query, values as "?" parameters in order.</summary>
    Public Function Redovi(ByVal sql As String, ByVal ParamArray vrednosti() As Object) As DataTable
        Dim t As New DataTable
        CitajTabeluP(t, sql, vrednosti)
        Return t
    End Function

    ''' <summary>Activates the form, as clicking it would (Xvfb has no window manager to do that).</summary>
    Public Sub Aktiviraj(ByVal f As Form)
        f.GetType().GetMethod("OnActivated", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(f, New Object() {EventArgs.Empty})
    End Sub

    ''' <summary>Shows the form and activates it.</summary>
    Public Function Prikazi(Of T As Form)(ByVal f As T) As T
        f.Show()
        Aktiviraj(f)
        Return f
    End Function

    ''' <summary>Types the text into the box and presses the key there, through the form's own KeyDown handler.</summary>
    Public Sub Taster(ByVal forma As Form, ByVal handler As String, ByVal polje As TextBox, ByVal tekst As String, Optional ByVal taster As Keys = Keys.Enter)
        polje.Enabled = True
        polje.Text = tekst
        StojiNaTB = polje
        Pozovi(forma, handler, polje, New KeyEventArgs(taster))
    End Sub

    ''' <summary>Partner 1, a VAT payer of Novi Sad, under that name.</summary>
    Public Sub Komitent(ByVal naziv As String)
        Upis("INSERT INTO MatKomitent (Sifra, Naziv, Mesto, Adresa, PTT, PDV, PIB, ValutaDana, TipRabata, Indikator1) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?)", _
             1, naziv, "NOVI SAD", "GLAVNA 1", "21000", "DA", "100200300", 15, 0, 0)
    End Sub

    ''' <summary>Articles A1 and A2 (tariff 1, account 1320) in the firm's list.</summary>
    Public Sub Artikli()
        For Each a In {"A1", "A2"}
            Upis("INSERT INTO MatArtikla (Firma, Sifra, Naziv, Rezerva, Jm, Tb, Tip, Indikator, IndikatorVA, Taksa, PlanskaCena, Rezerva1, Grupa, Barkod) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)", _
                 vlngSifarnik, a, "ARTIKAL " & a, "", "kom", 1, 0, 0, 0, 0, 0, "1320", 0, "")
        Next
    End Sub

    ''' <summary>The one stock row (RobCene, or MagCene) of the article on that account in the logged-in object.</summary>
    Public Function Lager(ByVal artikal As String, Optional ByVal konto As String = "1320", Optional ByVal tabela As String = "RobCene") As DataRow
        Dim t = Redovi("SELECT * FROM " & tabela & " WHERE Firma = ? AND Magacin = ? AND Konto = ? AND SifArtikla = ?", vlngSIFRA_FIRME, vlngSIFRA_RAC, konto, artikal)
        Assert.Equal(1, t.Rows.Count)
        Return t.Rows(0)
    End Function

    ''' <summary>A posting template for change kind 1 on account 1320, its columns empty but for those that <paramref name="postavke"/> sets.</summary>
    Public Sub Sablon(ByVal postavke As String)
        Dim kolone = "Vp, Konto, Avans"
        For i = 0 To 15
            Dim s = If(i = 0, "", CStr(i))
            kolone &= ", PlusMinus" & s & ", KontoDug" & s & ", KontoPot" & s & ", Objekat" & s & ", Konstanta" & s
        Next
        Upis("INSERT INTO GkSablon (" & kolone & ") VALUES (1, '1320', 0" & String.Concat(Enumerable.Repeat(", '', '', '', '', ''", 16)) & ")")
        Upis("UPDATE GkSablon SET " & postavke & " WHERE Vp = 1")
    End Sub

    ''' <summary>Posts documents <paramref name="broj"/> (to <paramref name="doBroja"/>, if given) of that kind ("09-Ulazni troskovi", ...) into today's voucher 1/<paramref name="nalog"/> through frmGkKontiranje.</summary>
    Public Sub Kontiraj(ByVal vrsta As String, ByVal nalog As Integer, ByVal broj As Integer, Optional ByVal doBroja As Integer = 0)
        Dim f As frmGkKontiranje = Prikazi(New frmGkKontiranje)
        f.ComboBox1.Text = vrsta
        Pozovi(f, "ComboBox1_LostFocus")
        Unesi(f, "T1=1", "T2=" & nalog)
        Unesi(f, Danas("T3", "T4", "T5"))
        Unesi(f, "T6=" & broj, "T7=" & If(doBroja = 0, broj, doBroja))
        Pozovi(f, "cmdKontiraj_Click")
        f.Close()
    End Sub

    ''' <summary>The form's control of that name (a text box, grid, viewer, ...), however deep it sits.</summary>
    Public Function Polje(ByVal f As Form, ByVal ime As String) As Object
        Return f.Controls.Find(ime, True)(0)
    End Function

    ''' <summary>Types each "Tn=text" into its box and presses Enter there, through the form's T1_KeyDown.</summary>
    Public Sub Unesi(ByVal f As Form, ByVal ParamArray polja() As String)
        For Each p In polja
            Dim i = p.IndexOf("=")
            Taster(f, "T1_KeyDown", Polje(f, p.Substring(0, i)), p.Substring(i + 1))
        Next
    End Sub

    ''' <summary>Today's day, month and two-digit year as "Tn=text" for the three boxes named.</summary>
    Public Function Danas(ByVal d As String, ByVal m As String, ByVal g As String) As String()
        Return {d & "=" & Today.Day, m & "=" & Today.Month, g & "=" & (Today.Year - 2000)}
    End Function

    ''' <summary>Runs the form's event handler of that name with (sender, e); by default (the form, EventArgs.Empty).</summary>
    Public Sub Pozovi(ByVal f As Object, ByVal metod As String, Optional ByVal posiljalac As Object = Nothing, Optional ByVal e As EventArgs = Nothing)
        f.GetType().GetMethod(metod, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public).Invoke(f, New Object() {If(posiljalac, f), If(e, EventArgs.Empty)})
    End Sub

    ''' <summary>Opens the login form in a folder whose EVRILIX2005.TXT points at a fresh year's database.</summary>
    Public Function OtvoriPrijavu() As frmEVRILIXPrijava
        ZatvarajPoruke()
        Dim folder = Path.GetDirectoryName(NovaBaza())
        File.WriteAllText(Path.Combine(folder, "EVRILIX2005.TXT"), folder & vbCrLf)
        Directory.SetCurrentDirectory(folder)
        If cnADONet1.State <> ConnectionState.Closed Then cnADONet1.Close()
        Mobule1.Godina = 0 : XX = 0
        Return Prikazi(New frmEVRILIXPrijava)
    End Function

    ''' <summary>Runs the action; gives back the names of the modal forms it opened, each closed at once.</summary>
    Public Function Otvara(ByVal radnja As Action) As String
        Dim imena As New List(Of String)
        Dim t As New Timer With {.Interval = 50}
        AddHandler t.Tick, Sub(s, e)
                               For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                                   ' a user closes a dialog only after the program has gone idle with it shown
                                   If f.Modal AndAlso f.GetType().Name <> "MessageBoxForm" Then Application.RaiseIdle(EventArgs.Empty) : imena.Add(f.GetType().Name) : f.Close()
                               Next
                           End Sub
        t.Start()
        Try
            radnja()
        Finally
            t.Dispose()
        End Try
        Return String.Join(",", imena)
    End Function

    Private ReadOnly Cekaju As New List(Of KeyValuePair(Of String, Action(Of Form)))
    Private casovnik As Timer
    ''' <summary>The first exception that a queued action threw; its form was closed.</summary>
    Private Greska As Exception

    ''' <summary>
    ''' Under Pokreni: runs the action once on the next form of that type to open (modal ones too), in
    ''' the order queued. When that form closes, the form below it is activated again, as a window manager does.
    ''' </summary>
    Public Sub Kad(ByVal tip As String, ByVal akcija As Action(Of Form))
        Cekaju.Add(New KeyValuePair(Of String, Action(Of Form))(tip, akcija))
        If casovnik IsNot Nothing Then Return
        casovnik = New Timer With {.Interval = 40}
        AddHandler casovnik.Tick, Sub(s, e)
                                      If Cekaju.Count = 0 Then Return
                                      Dim k = Cekaju(0)
                                      Dim forme = Application.OpenForms.Cast(Of Form).Where(Function(x) x.Visible AndAlso x.GetType().Name <> "MessageBoxForm").ToList()
                                      Dim f = forme.FirstOrDefault(Function(x) x.GetType().Name = k.Key AndAlso x.Enabled)
                                      If f Is Nothing Then Return
                                      Cekaju.RemoveAt(0)
                                      Dim ispod = forme.LastOrDefault(Function(x) x IsNot f)
                                      If ispod IsNot Nothing AndAlso f.Modal Then AddHandler f.FormClosed, Sub(s1, e1) If Not ispod.IsDisposed Then Aktiviraj(ispod)
                                      f.BeginInvoke(New MethodInvoker(Sub()
                                                                         Try
                                                                             Aktiviraj(f)
                                                                             k.Value.Invoke(f)
                                                                         Catch ex As Exception
                                                                             If Greska Is Nothing Then Greska = ex
                                                                             f.Close()
                                                                         End Try
                                                                     End Sub))
                                  End Sub
        casovnik.Start()
    End Sub

    ''' <summary>Runs a menu's handler, whose modal forms the queued actions drive; fails on what they threw or left undone.</summary>
    Public Sub Pokreni(ByVal meni As Action)
        Greska = Nothing
        Dim neotvorene As New List(Of String)
        Try
            meni()
        Finally
            neotvorene.AddRange(Cekaju.Select(Function(k) k.Key))
            Cekaju.Clear()
        End Try
        If Greska IsNot Nothing Then Throw New Exception(Greska.ToString(), Greska)
        Assert.Empty(neotvorene)
    End Sub

    ''' <summary>Runs radnja, which opens a T modally; once it shows, runs uradi on it and closes it.</summary>
    Public Sub Modalno(Of T As Form)(ByVal radnja As Action, ByVal uradi As Action(Of T))
        Kad(GetType(T).Name, Sub(f)
                                  uradi(CType(f, T))
                                  f.Close()
                              End Sub)
        Pokreni(radnja)
    End Sub

    ''' <summary>
    ''' Runs the action answering "Yes" (or the given answer, or OK) to its message boxes and, given a path, its file dialogs
    ''' with that path; the closer, which would only close the boxes, is held meanwhile.
    ''' </summary>
    Public Sub UzDa(ByVal radnja As Action, Optional ByVal putanja As String = Nothing, Optional ByVal odgovor As String = "Yes")
        zatvarac.Stop()
        Dim t As New Timer With {.Interval = 50}
        AddHandler t.Tick, Sub(s, e)
                               For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                                   Dim dugmad = f.Controls.OfType(Of Button)()
                                   If f.GetType().Name = "MessageBoxForm" Then
                                       Poruke.Add(f.Text)
                                       dugmad.First(Function(b) b.Text = odgovor OrElse b.Text = "OK").PerformClick()
                                   ElseIf f.GetType().Name = "DialogForm" AndAlso putanja IsNot Nothing Then
                                       f.Controls.OfType(Of ComboBox)().Where(Function(c) c.GetType() Is GetType(ComboBox))(1).Text = putanja
                                       dugmad.First(Function(b) b.Text = "Save" OrElse b.Text = "Open").PerformClick()
                                   End If
                               Next
                           End Sub
        t.Start()
        Try
            radnja()
        Finally
            t.Dispose()
            zatvarac.Start()
        End Try
    End Sub
End Module
