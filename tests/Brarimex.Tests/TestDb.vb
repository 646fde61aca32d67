Imports System.IO

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' A fresh year's database made from the shipped schema, opened on the program's shared connection
''' the way the login opens it.
''' </summary>
Public Module TestDb
    Public Const Godina As Integer = 2026
    ''' <summary>Captions of the message boxes that the closer shut, in order.</summary>
    Public ReadOnly Poruke As New List(Of String)
    Private zatvarac As Timer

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

    ''' <summary>A fresh database with firm 1 and its first object of kind <paramref name="tip"/> chosen, as after the login.</summary>
    Public Sub Prijavi(Optional ByVal tip As Integer = 0)
        Otvori()
        Dim t As New DataTable
        CitajTabelu(t, "SELECT * FROM MatFirma WHERE Sifra = 1", " ")
        vlngSIFRA_FIRME = 1 : vlngSifarnik = RedW("Sifarnik") : vstrIME_FIRME = RedW("Naziv") : vstrPDV_FIRME = RedW("PDV")
        CitajTabelu(t, "SELECT * FROM MatRac WHERE Firma = 1 AND Tip = " & tip & " ORDER BY Sifra", " ")
        If frmForma Is Nothing Then frmForma = New Form
        ObjekatMag(1, RedW("Sifra"))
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

    ''' <summary>Shows the form and activates it, as clicking it would (Xvfb has no window manager to do that).</summary>
    Public Function Prikazi(Of T As Form)(ByVal f As T) As T
        f.Show()
        f.GetType().GetMethod("OnActivated", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(f, New Object() {EventArgs.Empty})
        Return f
    End Function

    ''' <summary>Types the text into the box and presses the key there, through the form's own KeyDown handler.</summary>
    Public Sub Taster(ByVal forma As Form, ByVal handler As String, ByVal polje As TextBox, ByVal tekst As String, Optional ByVal taster As Keys = Keys.Enter)
        polje.Enabled = True
        polje.Text = tekst
        StojiNaTB = polje
        forma.GetType().GetMethod(handler, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public).Invoke(forma, New Object() {polje, New KeyEventArgs(taster)})
    End Sub
End Module
