' Shared state and helpers for a Windows Forms program on a Jet database: one OleDb connection,
' several data adapters and many public fields that forms and routines read and write. Lookup
' routines take a code from strSifra_cit, query one table through CitajTabelu and leave the result
' in the *_cit fields, booPostoji_cit and related globals. A stock change runs in a fixed order:
' the caller fills c, then IzmenaLagera or IzmenaLageraM reads the price row, adds or subtracts c
' and writes it back through the same adapter, retrying while Greska is set. Other helpers open
' and compact the database, move focus between text boxes, hash passwords, use COM1 and rescale
' forms.
Option Explicit On

Imports System
Imports CrystalDecisions.CrystalReports.Engine
Imports System.IO.Ports
Imports System.IO
Module Mobule1
    ''' <summary>
    ''' The single connection that every read, write and schema call in this module uses. OtvoriBazu
    ''' opens it and leaves it open; RekonstrukcijaBaze closes and disposes it before the file is
    ''' copied.
    ''' </summary>
    Public cnADONet1 As New OleDb.OleDbConnection 'konekcija na bazu
    ''' <summary>
    ''' Reused by Preknjizavanje for its DELETE and INSERT statements, which run directly rather
    ''' than through an adapter.
    ''' </summary>
    Public mySelectComand As New OleDb.OleDbCommand
    ''' <summary>
    ''' Each CitajTabela variant puts a new adapter for its own query into one of these fields.
    ''' Update later writes through whatever adapter the latest read left there. So no read with the
    ''' same variant may run between reading a row and saving it: DodajCenu saves through
    ''' myAdapterC, DodajCenuM through myAdapterCm and FizickiUpis through myAdapter1.
    ''' </summary>
    Public myAdapter As OleDb.OleDbDataAdapter
    Public myAdapter1 As OleDb.OleDbDataAdapter
    Public myAdapterC As OleDb.OleDbDataAdapter
    Public myAdapterCm As OleDb.OleDbDataAdapter
    Public myAdapterM As OleDb.OleDbDataAdapter

    ''' <summary>
    ''' Rebuilt by every CitajTabela variant for its new adapter. It supplies the INSERT, UPDATE and
    ''' DELETE commands that the adapter's Update uses.
    ''' </summary>
    Public oleCB As OleDb.OleDbCommandBuilder
    Public Dr As OleDb.OleDbDataReader 'za citanje podataka
    Public ComputerName As String 'ime racunara
    Public vstrCONNECTION_STRING As String 'connection string za bazu

    ''' <summary>
    ''' The form that Skok, Nazad, SkokS, NazadS, BrisiFormu, Najveca, NajvecaBezNaloga and Izgled
    ''' work on. It has to point at the active form before any of them is called.
    ''' </summary>
    Public NazivForme As New Form 'da bi izbrisao Formu radi ponovnog ucitavanja
    Public NazivFormeGrid As Form 'za forme sa podacima u gridu
    ''' <summary>
    ''' ObjekatMag writes the firm, object and year into this form's title.
    ''' </summary>
    Public frmForma As Form 'glavna forma za titlbar

    'Prihvata podatke za selecione querije
    Public StojiNaTB As New TextBox
    ''' <summary>
    ''' Skok and Nazad store here the control they move to.
    ''' </summary>
    Public SkociNaTB As New TextBox
    Public StojiNaKB As New ComboBox
    Public SkociNaKB As New ComboBox

    'PATH za Bazu
    Public Direk As String
    Public putD As String
    Public strDIR As String 'Path
    Public strSQL As String 'SQL izraz
    Public strSQLc As String
    Public Red As DataRow
    Public NovRed As DataRow


    ''' <summary>
    ''' Private holders for the price row of CitajCenu and CitajCenuM, and rstC and rstCm point into
    ''' these tables. Any other call that refills a table, such as Preknjizavanje or
    ''' VecUnetDokument, leaves rstC or rstCm pointing at a row that is no longer in the table.
    ''' </summary>
    Dim myTableC As New DataTable
    Public rstC As DataRow

    Dim myTableCm As New DataTable
    Public rstCm As DataRow

    Public Ee As DataGridViewCellEventArgs
    Public myDataSet As New DataSet

    'za dataTabele, da se smestaju u dataset.Slog.RecordCount
    Private BrojRedova As Integer
    ''' <summary>
    ''' Row count and first row of the latest CitajTabelu call. RedW is assigned only when a row
    ''' came back, so after an empty result it still holds a row from an earlier query; callers test
    ''' BrojRedovaW first.
    ''' </summary>
    Public BrojRedovaW As Integer 'W = globalno, sa prefixom W ima i u write.vb
    Public NajRB As Integer
    Public RedW As DataRow

    ''' <summary>
    ''' Count and first row of CitajTabelu1. They are kept apart from the W pair so that a read of
    ''' other data does not overwrite them; an empty result again leaves the old row in place.
    ''' </summary>
    Public BrojRedovaW1 As Integer 'W = globalno, sa prefixom W ima i u write.vb
    Public RedW1 As DataRow

    ''' <summary>
    ''' Pair filled by CitajTabeluC; CitajCenu and Preknjizavanje read it.
    ''' </summary>
    Public BrojRedovaWc As Integer 'W = globalno, sa prefixom W ima i u write.vb
    Public RedWc As DataRow

    ''' <summary>
    ''' Pair filled by CitajTabeluCm; CitajCenuM, Preknjizavanje and VecUnetDokument read it.
    ''' </summary>
    Public BrojRedovaWcm As Integer 'W = globalno, sa prefixom W ima i u write.vb
    Public RedWcm As DataRow

    ''' <summary>
    ''' Pair filled by CitajTabeluM.
    ''' </summary>
    Public RedWM As DataRow
    Public BrojRedovaWM As Integer

    ' za lager
    Public vStanje As Double
    Public vCena As Double
    Public vCenaNabavna As Double
    Public vMarza As Double
    Public vIos As Integer
    ''' <summary>
    ''' Set by ObjekatMag and MagCit, True when the object's Ind1 is "PN". It makes CitajCenu and
    ''' CitajCenuM return NabCena as vCena instead of CenaVeliko.
    ''' </summary>
    Public vNabavnaCena As Boolean
    ' za lager
    Public Carina As CarinaStru

    Public Godina As Integer
    Public vstrKORISNIK As String
    Public vbytNIVO As Byte 'ista namena kao i "Pravo" ali drugi izgled

    Public Razno As Integer
    Public PosTex As String
    Public ImePolja As String
    Public IdiNaTxt As TextBox
    Public vintIndexTB As TextBox
    Public PosTxt As TextBox 'objekat koji napusta 'IndexPoljaP' zbog provere da ne pocinje tekst sa razmakom
    'pa je globalan
    Public ImeLabele As String
    Public cTb1 As Control 'da napusti tabelu-grid pre nego sto smo u grid-u

    Public NasForm As String
    Public SadrzajCelije As String
    Public NazRep As String
    Public IzabranaSifra As String
    Public FirmaDod As String
    Public strRedosled As String
    Public strCeliBrojevi As String
    Public strUslov As String
    ''' <summary>
    ''' Filled by TbCitDrugi. PoDruga receives the tax code from Por1 of the tariff group, not a
    ''' rate. ZppDruga receives the StopaPoreza of that code, or 0 when MatPoreza has no such code.
    ''' </summary>
    Public PoDruga As Double 'To je stopa u slucaju od se u Racunu sa Poreza na iznos prebaci na Poreza na osnovicu
    Public ZppDruga As Double 'To je deo stope koji se odnosi na Poreza na iznos pri Poreza na osnovicu
    Public vlngSIFRA_RAC As Integer
    Public vlngSIFRA_FIRME As Integer
    Public vstrPDV_FIRME As String
    Public vstrIME_FIRME As String
    Public arrayImageLogo() As Byte

    Public vstrIME_RAC As String
    Public TipFakture As Integer
    Public Magacin As Integer
    Public TipObjekta As Integer
    Public Vd As Long
    ''' <summary>
    ''' LCType values for GetLocaleInfo and SetLocaleInfo: the language, the short date format and
    ''' the long date format.
    ''' </summary>
    Public Const LOCALE_SLANGUAGE As Integer = 2       '"Language setting"
    Public Const LOCALE_SSHORTDATE As Integer = 31     '"Short date format"
    Public Const LOCALE_SLONGDATE As Integer = 32      '"Long date format"
    Public Const DATE_LONGDATE As Integer = 2
    Public Const DATE_SHORTDATE As Integer = 1
    ' Declare for locale information
    Public Declare Function EnumDateFormats Lib "kernel32" _
    Alias "EnumDateFormatsA" ( _
    ByVal lpDateFmtEnumProc As Integer, _
    ByVal Locale As Integer, _
    ByVal dwFlags As Integer) As Integer
    ' Returns the system default locale
    Public Declare Function GetSystemDefaultLCID Lib "kernel32" _
    Alias "GetSystemDefaultLCID" () As Integer
    ' Returns the locale information of a specified locale ID
    Public Declare Function GetLocaleInfo Lib "kernel32" _
    Alias "GetLocaleInfoA" ( _
    ByVal Locale As Integer, _
    ByVal LCType As Integer, _
    ByVal lpLCData As String, _
    ByVal cchData As Integer) As Integer
    ' Sets the language setting
    Public Declare Function SetLocaleInfo Lib _
    "kernel32" Alias "SetLocaleInfoA" ( _
    ByVal Locale As Integer, _
    ByVal LCType As Integer, _
    ByVal lpLCData As String) As Integer

    Public Const HWND_BROADCAST As Integer = 65535
    Public Const WM_SETTINGCHANGE As Integer = &H1A
    Public ZadatBroj As Long
    Public PaziMag As Long
    Public PaziKonto As String
    Public KojiMag As Byte
    Public Konto As String
    Public KontoStari As String
    Public Konto_mag As String
    Public Konto_bla As String
    Public PKonto_bla As String
    Public VdBlagajna As String

    Public ArtKonto As Integer
    Public SifraGrupe As Integer
    Public vRacInd1 As String
    Public vIndikator As Integer

    Public Konto_mag1 As String
    Public vstrCENA_RAC As String
    Public vlngSifarnik As Long
    Public vlngGODINA As Integer
    Public vTabela As String
    Public vTabelaP As String
    Public TipK As Integer
    Public PredlozenBroj As Integer
    Public vBrojDokumenta As Integer
    Public vBrojNaloga As Integer
    Public OkidacZaLogo As Integer
    Public vSifBlag As Integer
    Public UspesnoOtvorenaBaza As Boolean
    Public vIspravkaGrid As Boolean
    Public vRabat As Integer
    Public vAvans As Integer
    Public vVp13 As Integer
    Public vAvansnaStavka As Integer
    Public vNalog As Integer
    Public vLDPU As Integer
    Public vLager As Integer
    Public vAnalitika As Integer
    Public vValutnaKlauzula As Integer
    Public vKontoAvans As Integer
    Public vKasaRacun As Integer
    Public vKasaDuzinaNaziv As Integer
    Public vDugmeFaktura As Integer
    Public vBrojNalogaPrethodnogDokumenta As Integer
    Public TraziPoBarKodu As Boolean
    Public inde As Integer
    Public Param As String
    Public KojiBotton As String = " "
    Public XX As Integer
    Public Greska As Boolean
    'Funkcija za grid
    Public Gre As Integer

    Public Pravo As String

    'za cita
    Public strSifra_cit As String
    Public strNaziv_cit As String
    Public strAdresa_cit As String
    Public strPTT_cit As String
    Public booPostoji_cit As Boolean
    Public strIndikator_cit As String
    Public vIndAnal As Byte
    Public vIndAnalv As Byte
    Public strMesto_cit As String
    Public vstrPDV_KOMITENTA As String
    Public strPIB_cit As String
    Public vintValutaDana As Integer
    Public vdblRabat As Double
    Public vCenovnik As Integer
    Public vstrJm As String
    Public vintTb As Integer
    Public vintTip As Integer
    Public vintIndikator As Integer
    Public vdouTaksa As Double
    Public PiceHrana As Integer
    Public PlanskaCena As Double
    Public vstrBarkod As String
    ''' <summary>
    ''' Indexes 1 to 4 are used and index 0 stays 0. TbCit puts the tariff group's four tax codes in
    ''' po, their rates in pp and the sum of the rates found in Zpp. pp(i) is written only when its
    ''' code is found in MatPoreza; otherwise it keeps the rate from an earlier call.
    ''' </summary>
    Public po(4) As Double
    Public pp(4) As Double
    Public Zpp As Double

    Public PromDok As Boolean
    Public StampaIzGrida As Boolean
    Public Stanje As Boolean
    Public Prijava As Integer
    Public KontoKartica As String
    Public PKKartica As String
    Public SifraAnalitike As Integer
    Public StanjeK As Integer
    Public Ispravno As Boolean
    Public PozivaneSife As String
    Public AtestBrDok As Integer
    Public vSifValute As Integer
    Public vKurs As Double
    Public vRacunValuta As Double
    Public vKolicina As Double
    Public vVrednost As Double
    Public ProsecnaCena As Double
    Public CenaCenovnik As Double
    Public RabatCenovnik As Double
    Public sNewFormat As String
    ''' <summary>
    ''' GetUserLocaleInfo stores each value it returns here.
    ''' </summary>
    Public StariFormatDatuma As String
    Public swFajlKomande As StreamWriter
    Public vSirinaForme As Integer
    Public vVisinaForme As Integer
    Public CommonDialog1Print As New PrintDialog
    ''' <summary>
    ''' Key hints for entry mode; TipkeIspravka lists the keys of edit mode.
    ''' </summary>
    Public TipkeUnos As String = "ENTER=Napred ESC=Nazad F2=Nalazenje F6=mod 'Ispravka i Brisanje' F8=Nov "
    Public TipkeIspravka As String = "ENTER=Napred ESC=Nazad F2=Nalazenje F5=mod 'Unos i pregled' F8=Nov PageUP=Gore PageDown=Dole F11=Brisanje "
    Public DugmeUGridu As Boolean = False
    Public reportG As New ReportDocument

    ''' <summary>
    ''' Builds a Jet 4.0 read-write connection string from putD and opens cnADONet1. Any failure is
    ''' caught and shows only as UspesnoOtvorenaBaza = False, so callers must test that flag. Lager
    ''' is set True in both cases, which switches on every stock routine.
    ''' </summary>
    Public Sub OtvoriBazu()
        vstrCONNECTION_STRING = "Provider=Microsoft.Jet.OLEDB.4.0;Persist Security Info=False;Data Source=" + putD + ";Mode=Read|Write"
        Try
            cnADONet1.ConnectionString = vstrCONNECTION_STRING
            cnADONet1.Open()
            UspesnoOtvorenaBaza = True
        Catch ex As Exception
            UspesnoOtvorenaBaza = False
        End Try
        Lager = True

    End Sub
    ''' <summary>
    ''' Frees the file, keeps a copy, compacts it through PrviPokusajPopravke and its fallbacks,
    ''' then reopens it. putStara must end in a four-character extension, because the copy drops the
    ''' last four characters and appends "_" and a 14-digit time stamp whose hour is in 12-hour form
    ''' (hh). For example "baza.mdb" gives "baza_" followed by the digits, with no extension.
    ''' File.Copy throws if that name already exists, and nothing here catches it.
    ''' </summary>
    Sub RekonstrukcijaBaze(ByVal putStara As String, ByVal putNova As String)
        ' Closed before the copy and the compaction, so that no open handle from this program
        ' holds the file.
        cnADONet1.Close()
        cnADONet1.Dispose()
        File.Copy(putStara, Mid(putStara, 1, Len(putStara) - 4) & "_" & Format(Now(), "yyyyMMddhhmmss"))
        PrviPokusajPopravke(putStara, putNova)
        OtvoriBazu()


    End Sub
    ''' <summary>
    ''' First of three compaction attempts. Each attempt writes a compacted copy to Nova, deletes
    ''' Stara and renames Nova to Stara, so the repaired file keeps the old path. This one
    ''' late-binds the DAO 3.6 engine. Any exception, including one from Kill or Rename, shows a
    ''' message and hands over to DrugiPokusajPopravke with the same two paths.
    ''' </summary>
    Public Sub PrviPokusajPopravke(ByVal Stara As String, ByVal Nova As String)
        Dim Obj As Object
        Try
            Obj = CreateObject("DAO.DBEngine.36")
            Obj.CompactDatabase(Stara, Nova, Nothing, Nothing, Nothing)
            Obj = Nothing
            Kill(Stara)
            Rename(Nova, Stara)
        Catch ex As Exception
            MsgBox("Probacu u drugom koraku da rekontstuisem " & ex.Message, MsgBoxStyle.OkOnly, "Jet OLEDB.4.O")
            DrugiPokusajPopravke(Stara, Nova)
        End Try

    End Sub
    ''' <summary>
    ''' Second attempt: the JRO engine with the ACE 12.0 provider and engine type 5 for both source
    ''' and target. A failure passes to TreciPokusajPopravke.
    ''' </summary>
    Public Sub DrugiPokusajPopravke(ByVal Stara As String, ByVal Nova As String)
        Dim Obj As Object
        Try
            Obj = CreateObject("JRO.JetEngine")
            Obj.CompactDatabase("Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" + Stara + ";Jet OLEDB:Engine Type=5", "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" + Nova + ";Jet OLEDB:Engine Type=5")
            Kill(Stara)
            Rename(Nova, Stara)
        Catch ex As Exception
            MsgBox("Probacu u trecem koraku da rekontstuisem " & ex.Message, MsgBoxStyle.OkOnly, "GRESKA !")
            TreciPokusajPopravke(Stara, Nova)

        End Try

    End Sub
    ''' <summary>
    ''' Last attempt: JRO again, this time with the Jet 4.0 provider. A failure here is only
    ''' reported, and RekonstrukcijaBaze still calls OtvoriBazu afterwards on whatever file is then
    ''' at the old path.
    ''' </summary>
    Public Sub TreciPokusajPopravke(ByVal Stara As String, ByVal Nova As String)
        Dim Obj As Object
        Dim DbEngine As String
        Try
            Obj = CreateObject("JRO.JetEngine")
            DbEngine = Obj.ToString
            Obj.CompactDatabase("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" + Stara + ";Jet OLEDB:Engine Type=5", "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" + Nova + ";Jet OLEDB:Engine Type=5")
            Kill(Stara)
            Rename(Nova, Stara)
        Catch ex As Exception
            MsgBox("NIJE USPELA POPRAVKA " & ex.Message, MsgBoxStyle.OkOnly, "Jet OLEDB.4.O")

        End Try

    End Sub
    ''' <summary>
    ''' Moves forward from a finished text box: the current box is disabled, then the next control
    ''' in tab order is enabled and focused. The next control must exist and must be a TextBox,
    ''' since it is stored in SkociNaTB. Because wrap is False, the last control has no next one.
    ''' The enable comes before SelectNextControl because a disabled control cannot receive focus.
    ''' </summary>
    Public Sub Skok(ByVal StojiNaTB As TextBox)
        StojiNaTB.Enabled = False
        ' GetNextControl ignores TabStop while SelectNextControl here honours it, so the enabled
        ' control and the focused one are the same only when the next control by TabIndex is a tab
        ' stop.
        SkociNaTB = NazivForme.GetNextControl(StojiNaTB, True)
        SkociNaTB.Enabled = True
        Dim b As Boolean = NazivForme.SelectNextControl(StojiNaTB, True, True, True, False)
    End Sub
    ''' <summary>
    ''' Moves back one field under the same rules as Skok. The previous control is enabled before
    ''' the current one is disabled, and then focus moves to it.
    ''' </summary>
    Public Sub Nazad(ByVal StojiNaTB As TextBox)
        SkociNaTB = NazivForme.GetNextControl(StojiNaTB, False)
        SkociNaTB.Enabled = True
        StojiNaTB.Enabled = False
        Dim b As Boolean = NazivForme.SelectNextControl(StojiNaTB, False, True, True, False)
    End Sub
    ''' <summary>
    ''' Moves focus forward without changing Enabled. With wrap False, nothing happens past the last
    ''' tab stop.
    ''' </summary>
    Public Sub SkokS(ByVal StojiNaTB As TextBox)
        Dim b As Boolean = NazivForme.SelectNextControl(StojiNaTB, True, True, True, False)
    End Sub
    ''' <summary>
    ''' Backward counterpart of SkokS.
    ''' </summary>
    Public Sub NazadS(ByVal StojiNaTB As TextBox)
        Dim b As Boolean = NazivForme.SelectNextControl(StojiNaTB, False, True, True, False)
    End Sub
    ''' <summary>
    ''' Empties the text of each TextBox placed directly on NazivForme whose TabIndex is at least
    ''' OdPolja; for example, OdPolja 3 keeps boxes with TabIndex 0 to 2. Only the form's own
    ''' Controls collection is walked, so boxes inside panels or group boxes stay as they are. The
    ''' exact-type test also skips classes derived from TextBox.
    ''' </summary>
    Public Sub BrisiFormu(ByVal OdPolja As Integer)
        Dim Pom As Integer = 0
        For x As Integer = (NazivForme.Controls.Count - 1) To 0 Step -1

            Dim c As Control = NazivForme.Controls(x)
            If c.GetType Is GetType(TextBox) Then
                Pom = Pom + 1
                If c.TabIndex >= OdPolja Then
                    c.Text = ""
                End If
            End If
        Next x
    End Sub
    ''' <summary>
    ''' Selects the working object with code Sifra of firm Firma from MatRac. Its code, name, Ind1,
    ''' Vrac and Tip go into the object globals, and Magacin and vlngSIFRA_RAC both get Sifra.
    ''' Prijava becomes 1 on a hit and 0 on a miss, and on a miss the other globals keep their
    ''' earlier values. The title adds 2000 to vlngGODINA, so a two-digit year value is shown with
    ''' four digits.
    ''' </summary>
    Sub ObjekatMag(ByVal Firma As Integer, ByVal Sifra As Integer)

        Dim myTable As New DataTable
        Dim Pom As String
        strSQL = "SELECT * FROM MatRac WHERE Firma = " _
            & Firma & " AND Sifra = " & Sifra & ""
        CitajTabelu(myTable, strSQL, " ")
        BrojRedova = BrojRedovaW
        If Not BrojRedova = 0 Then
            vlngSIFRA_RAC = RedW.Item("Sifra")
            vstrIME_RAC = RedW.Item("Naziv")
            vstrCENA_RAC = RedW.Item("Ind1")
            Magacin = RedW.Item("Sifra")
            Konto = RedW.Item("Vrac")
            TipObjekta = RedW.Item("Tip")
            vRacInd1 = RedW.Item("Ind1")
            If RedW.Item("Ind1") = "PN" Then
                vNabavnaCena = True
            Else
                vNabavnaCena = False
            End If
            Prijava = 1
            Pom = "     Firma :   " & vstrIME_FIRME _
                 & "     Objekat :     " & vlngSIFRA_RAC _
                 & "       GODINA :    " & 2000 + vlngGODINA
            frmForma.Text = "  " & Pom
        Else
            Prijava = 0
        End If
    End Sub

    ''' <summary>
    ''' Shared read path for most lookups. It builds a new adapter and command builder on cnADONet1
    ''' for strSql, clears and fills the caller's table, and sets BrojRedovaW and RedW from the
    ''' result. The Clear is needed because Fill adds to whatever rows the table already holds, so a
    ''' reused table would otherwise mix old and new rows. The table is changed in place, and the
    ''' adapter stays in myAdapter for a later Update.
    ''' </summary>
    Public Sub CitajTabelu(ByVal MyTable As DataTable, ByVal strSql As String, ByVal Par As String)

        myAdapter = New OleDb.OleDbDataAdapter(strSql, cnADONet1)
        oleCB = New OleDb.OleDbCommandBuilder(myAdapter)
        oleCB.RefreshSchema()
        MyTable.Clear()
        myAdapter.Fill(MyTable)
        BrojRedovaW = MyTable.Rows.Count
        If BrojRedovaW > 0 Then
            RedW = MyTable.Rows(0)
        End If
    End Sub
    ''' <summary>
    ''' Same as CitajTabelu, but with its own adapter and globals. FizickiUpis writes through
    ''' myAdapter1, so the table it saves must come from this routine.
    ''' </summary>
    Public Sub CitajTabelu1(ByVal MyTable1 As DataTable, ByVal sSql As String, ByVal Par As String)

        myAdapter1 = New OleDb.OleDbDataAdapter(sSql, cnADONet1)
        oleCB = New OleDb.OleDbCommandBuilder(myAdapter1)
        oleCB.RefreshSchema()
        MyTable1.Clear()
        myAdapter1.Fill(MyTable1)
        BrojRedovaW1 = MyTable1.Rows.Count
        If BrojRedovaW1 > 0 Then
            RedW1 = MyTable1.Rows(0)
        End If

    End Sub
    ''' <summary>
    ''' Same read, kept in myAdapterM, BrojRedovaWM and RedWM.
    ''' </summary>
    Public Sub CitajTabeluM(ByVal MyTableM As DataTable, ByVal sSql As String, ByVal Par As String)

        myAdapterM = New OleDb.OleDbDataAdapter(sSql, cnADONet1)
        oleCB = New OleDb.OleDbCommandBuilder(myAdapterM)
        oleCB.RefreshSchema()
        MyTableM.Clear()
        myAdapterM.Fill(MyTableM)
        BrojRedovaWM = MyTableM.Rows.Count
        If BrojRedovaWM > 0 Then
            RedWM = MyTableM.Rows(0)
        End If
    End Sub

    ''' <summary>
    ''' Same read for price rows. myAdapterC must still be the adapter from CitajCenu when DodajCenu
    ''' or OduzmiCenu call Update, so no other CitajTabeluC call may run in between.
    ''' </summary>
    Public Sub CitajTabeluC(ByVal MyTableC As DataTable, ByVal sSqlC As String, ByVal Par As String)

        myAdapterC = New OleDb.OleDbDataAdapter(sSqlC, cnADONet1)
        oleCB = New OleDb.OleDbCommandBuilder(myAdapterC)
        oleCB.RefreshSchema()
        MyTableC.Clear()
        myAdapterC.Fill(MyTableC)
        BrojRedovaWc = MyTableC.Rows.Count
        If BrojRedovaWc > 0 Then
            RedWc = MyTableC.Rows(0)
        End If
    End Sub
    ''' <summary>
    ''' Counterpart used by CitajCenuM and its writers; Preknjizavanje and VecUnetDokument also use
    ''' it.
    ''' </summary>
    Public Sub CitajTabeluCm(ByVal MyTableCm As DataTable, ByVal sSqlC As String, ByVal Par As String)

        myAdapterCm = New OleDb.OleDbDataAdapter(sSqlC, cnADONet1)
        oleCB = New OleDb.OleDbCommandBuilder(myAdapterCm)
        oleCB.RefreshSchema()
        MyTableCm.Clear()
        myAdapterCm.Fill(MyTableCm)
        BrojRedovaWcm = MyTableCm.Rows.Count
        If BrojRedovaWcm > 0 Then
            RedWcm = MyTableCm.Rows(0)
        End If
    End Sub
    ''' <summary>
    ''' Looks up a code in MatVd. Like the other Val-based lookups, it passes strSifra_cit through
    ''' Val and CLng: "12ab" becomes 12, text with no leading digits becomes 0, and "12.5" rounds to
    ''' even, giving 12. On a miss, strNaziv_cit gets the not-found text and booPostoji_cit is
    ''' False. On a hit, a NULL in any copied column throws, because DBNull does not convert to
    ''' String.
    ''' </summary>
    Sub VdCit()
        Dim myTable As New DataTable
        strSQL = "SELECT * FROM MatVd WHERE Sifra= " _
            & CLng(Val(strSifra_cit)) & ""
        CitajTabelu(myTable, strSQL, " ")
        BrojRedova = BrojRedovaW
        If BrojRedova < 1 Then
            strNaziv_cit = "Ne postoji !!!"
            booPostoji_cit = False
            Exit Sub
        Else
            With RedW
                strNaziv_cit = .Item("Naziv")
                booPostoji_cit = True
                strIndikator_cit = .Item("Indikator")
            End With
        End If
    End Sub
    ''' <summary>
    ''' Looks up MatVp, and strIndikator_cit receives the KontoA column. On a miss, strIndikator_cit
    ''' keeps its earlier value.
    ''' </summary>
    Sub VpCit()
        Dim myTable As New DataTable
        strSQL = "SELECT * FROM MatVp WHERE Sifra= " _
            & CLng(Val(strSifra_cit)) & ""
        CitajTabelu(myTable, strSQL, " ")
        BrojRedova = BrojRedovaW
        If BrojRedova < 1 Then
            strNaziv_cit = "Ne postoji !!!"
            booPostoji_cit = False
        Else
            With RedW
                strNaziv_cit = .Item("Naziv")
                strIndikator_cit = .Item("KontoA")
                booPostoji_cit = True
            End With
        End If
    End Sub
    ''' <summary>
    ''' Looks up an object of the current firm in MatRac. Its account goes to Konto_mag, Ind1 to
    ''' vRacInd1 and Indikator to vIndikator, and vNabavnaCena is set as in ObjekatMag. Unlike the
    ''' Val-based lookups, CType here throws on a code that is not a number, such as an empty
    ''' strSifra_cit.
    ''' </summary>
    Sub MagCit()
        'cita magacin
        Dim myTable As New DataTable
        Dim myRed As DataRow

        strSQL = "SELECT * FROM MatRac WHERE Firma  = " _
           & CLng(Val(vlngSIFRA_FIRME)) & " And Sifra =" & CType(strSifra_cit, Long) & ""
        CitajTabelu(myTable, strSQL, " ")
        BrojRedova = BrojRedovaW

        If BrojRedova < 1 Then
            strNaziv_cit = "Ne postoji !!!"
            booPostoji_cit = False
            Exit Sub
        Else
            myRed = RedW
            strNaziv_cit = myRed.Item("Naziv")
            Konto_mag = myRed.Item("Vrac")
            vRacInd1 = myRed.Item("Ind1")
            vIndikator = myRed.Item("Indikator")
            booPostoji_cit = True

            If myRed.Item("Ind1") = "PN" Then
                vNabavnaCena = True
            Else
                vNabavnaCena = False
            End If
        End If
    End Sub
    ''' <summary>
    ''' Looks up an account by its text code, with quotes doubled so that a code containing ' stays
    ''' inside the SQL literal. On a miss, vIndAnal and vIndAnalv become 0, the value Nothing has
    ''' for Byte. On a hit they take IndAnal and DinDev, which must fit in a Byte.
    ''' </summary>
    Sub KontoCit()
        Dim myTable As New DataTable
        strSQL = "SELECT * FROM MatKonto WHERE Sifra = '" & Replace(strSifra_cit, "'", "''") & "'"
        CitajTabelu(myTable, strSQL, " ")

        BrojRedova = BrojRedovaW
        If BrojRedova < 1 Then
            strNaziv_cit = "Ne postoji !!!"
            booPostoji_cit = False
            vIndAnal = Nothing
            vIndAnalv = Nothing
            Exit Sub
        Else
            With RedW
                strNaziv_cit = .Item("Naziv")
                booPostoji_cit = True
                vIndAnal = .Item("IndAnal")
                vIndAnalv = .Item("DinDev")
            End With
        End If
    End Sub

    ''' <summary>
    ''' Loads a customer: place, address, postal code, VAT flag, tax number, days to pay, discount
    ''' and price list. TipRabata is a percent, so 15 becomes vdblRabat 0.15, and vCenovnik later
    ''' selects the price list in CitCenovnik. On a miss, only the name, the flag and
    ''' vstrPDV_KOMITENTA (set to "DA") change, and the other customer fields keep the previous
    ''' customer's values.
    ''' </summary>
    Sub KomitentCit()
        Dim myTable As New DataTable
        strSQL = "SELECT * FROM MatKomitent WHERE Sifra = " _
            & CLng(Val(strSifra_cit)) & ""
        CitajTabelu(myTable, strSQL, " ")
        BrojRedova = BrojRedovaW
        If BrojRedova < 1 Then
            strNaziv_cit = "Ne postoji !!!"
            booPostoji_cit = False
            vstrPDV_KOMITENTA = "DA"
            Exit Sub
        Else
            With RedW
                strNaziv_cit = .Item("Naziv")
                booPostoji_cit = True
                strMesto_cit = .Item("Mesto")
                strAdresa_cit = .Item("Adresa")
                strPTT_cit = .Item("PTT")
                vstrPDV_KOMITENTA = .Item("PDV")
                strPIB_cit = .Item("PIB")
                vintValutaDana = .Item("ValutaDana")
                vdblRabat = (.Item("TipRabata") / 100)
                vCenovnik = .Item("Indikator1")
            End With
        End If

    End Sub
    ''' <summary>
    ''' Shorter customer lookup that fills only the name and the place.
    ''' </summary>
    Sub KomitentCitOtpreme()
        Dim myTable As New DataTable
        strSQL = "SELECT * FROM MatKomitent WHERE Sifra = " _
            & CLng(Val(strSifra_cit)) & ""
        CitajTabelu(myTable, strSQL, " ")
        BrojRedova = BrojRedovaW
        If BrojRedova < 1 Then
            strNaziv_cit = "Ne postoji !!!"
            booPostoji_cit = False
            Exit Sub
        Else
            With RedW
                strNaziv_cit = .Item("Naziv")
                booPostoji_cit = True
                strMesto_cit = .Item("Mesto")
            End With
        End If

    End Sub
    ''' <summary>
    ''' Loads an article by its text code from the catalog of firm vlngSifarnik. The name joins
    ''' Naziv and Rezerva with no space between them. ArtKonto is 0 on a miss and takes Rezerva1 on
    ''' a hit. Barkod goes through ToString, so a NULL bar code becomes an empty string, while a
    ''' NULL in any other copied column throws.
    ''' </summary>
    Sub ArtCit()
        Dim myTable As New DataTable
        Dim myrow As DataRow
        strSQL = "SELECT * FROM MatArtikla WHERE Firma  = " _
            & CLng(Val(vlngSifarnik)) & " And Sifra ='" & Replace(strSifra_cit, "'", "''") & "'"
        CitajTabelu(myTable, strSQL, " ")
        BrojRedova = BrojRedovaW
        'ovde ispitujemo da li je uopste artikal primljen u sifarnik ili u +/- dokalkulaciju
        If BrojRedova < 1 Then
            ArtKonto = 0
            strNaziv_cit = "Ne postoji !!!"
            booPostoji_cit = False
            Exit Sub
        Else
            myrow = RedW
            strNaziv_cit = myrow.Item("Naziv") & myrow.Item("Rezerva")
            booPostoji_cit = True
            vstrJm = myrow.Item("Jm")
            vintTb = myrow.Item("Tb")
            vintTip = myrow.Item("Tip")
            vintIndikator = myrow.Item("Indikator")
            PiceHrana = myrow.Item("IndikatorVA")
            vdouTaksa = myrow.Item("Taksa")
            PlanskaCena = myrow.Item("PlanskaCena")
            ArtKonto = myrow.Item("Rezerva1")
            SifraGrupe = myrow.Item("Grupa")
            vstrBarkod = (myrow.Item("Barkod").ToString())

        End If
    End Sub

    ''' <summary>
    ''' Loads a tariff group and its tax rates. The group's four tax codes go into po(1) to po(4),
    ''' and each code is looked up in MatPoreza. Zpp sums the rates that were found: codes with
    ''' rates 20 and 5, plus two codes missing from MatPoreza, give Zpp = 25. myTable and rstCT are
    ''' reused for each query, which works because the group row is no longer needed once po holds
    ''' the codes.
    ''' </summary>
    Sub TbCit()
        Dim i As Integer
        Dim myTable As New DataTable

        strSQL = "SELECT * FROM MatTb WHERE Sifra = " _
             & CLng(Val(strSifra_cit)) & ""
        CitajTabelu(myTable, strSQL, " ")
        BrojRedova = BrojRedovaW
        Dim rstCT As DataRow
        If BrojRedova < 1 Then
            strNaziv_cit = "Ne postoji !!!"
            booPostoji_cit = False
            Exit Sub
        Else
            rstCT = RedW
            strNaziv_cit = rstCT.Item("Naziv")
            booPostoji_cit = True
            'Mora da ucita sva cetri poreza
            po(1) = rstCT.Item("Por1")
            po(2) = rstCT.Item("Por2")
            po(3) = rstCT.Item("Por3")
            po(4) = rstCT.Item("Por4")
            'Zpp sadrzi ZBIR svih Stopa Poreza.sve veci pod uslovom da je po() nenula
            'if  pomocu kojeg se uzimaju stope iz Tabele Poreza 
            Zpp = 0

            For i = 1 To 4
                strSQL = "SELECT * FROM MatPoreza WHERE Sifra = " _
                & po(i) & ""
                CitajTabelu(myTable, strSQL, " ")
                BrojRedova = BrojRedovaW

                If BrojRedova > 0 Then
                    rstCT = RedW
                    pp(i) = rstCT.Item("StopaPoreza")
                    Zpp = Zpp + pp(i)
                End If


            Next i

        End If

    End Sub
    ''' <summary>
    ''' Reads only Por1 of the tariff group. PoDruga gets that tax code and ZppDruga gets its rate
    ''' from MatPoreza, or 0 if there is none. If the group itself is missing, neither global
    ''' changes.
    ''' </summary>
    Sub TbCitDrugi()
        ' Cita iz Tarifne Grupe Samo Broj poreza Kako bi se Po2 nazvao sa Poreza na iznos

        Dim rstCT As DataRow
        Dim myTable As New DataTable
        strSQL = "SELECT * FROM MatTb WHERE Sifra = " _
         & CLng(Val(strSifra_cit)) & ""
        CitajTabelu(myTable, strSQL, " ")
        BrojRedova = BrojRedovaW
        If BrojRedova < 1 Then
            strNaziv_cit = "Ne postoji !!!"
            booPostoji_cit = False
            Exit Sub
        Else
            rstCT = RedW
            strNaziv_cit = rstCT.Item("Naziv")
            booPostoji_cit = True
            PoDruga = rstCT.Item("Por1")

            ZppDruga = 0
            strSQL = "SELECT * FROM MatPoreza WHERE Sifra = " _
            & PoDruga & ""
            CitajTabelu(myTable, strSQL, " ")
            BrojRedova = BrojRedovaW

            If BrojRedova > 0 Then
                rstCT = RedW
                ZppDruga = rstCT.Item("StopaPoreza")
            End If
        End If


    End Sub
    ''' <summary>
    ''' Loads a cash desk of the current firm; its account, second account and document type go to
    ''' Konto_bla, PKonto_bla and VdBlagajna. As in MagCit, CType throws on a code that is not a
    ''' number.
    ''' </summary>
    Sub BlagajnaCit()
        Dim myTable As New DataTable
        Dim myRow As DataRow
        strSQL = "SELECT * FROM MatBlagajna WHERE Firma  = " _
            & CLng(Val(vlngSIFRA_FIRME)) & " And Sifra =" & CType(strSifra_cit, Long) & ""
        CitajTabelu(myTable, strSQL, " ")
        BrojRedova = BrojRedovaW
        If BrojRedova < 1 Then
            strNaziv_cit = "Ne postoji !!!"
            booPostoji_cit = False
            Exit Sub
        Else
            myRow = RedW
            strNaziv_cit = myRow.Item("Naziv")
            Konto_bla = myRow.Item("Konto")
            PKonto_bla = myRow.Item("PKonto")
            VdBlagajna = myRow.Item("Vd")
            booPostoji_cit = True
        End If
    End Sub
    ''' <summary>
    ''' Looks up a currency; strIndikator_cit gets its VaziZa column.
    ''' </summary>
    Sub ValutaCit()
        Dim myTable As New DataTable
        strSQL = "SELECT * FROM MatValute WHERE Sifra= " _
            & CLng(Val(strSifra_cit)) & ""
        CitajTabelu(myTable, strSQL, " ")
        BrojRedova = BrojRedovaW
        If BrojRedova < 1 Then
            strNaziv_cit = "Ne postoji !!!"
            booPostoji_cit = False
            Exit Sub
        Else
            With RedW
                strNaziv_cit = .Item("Naziv")
                strIndikator_cit = .Item("VaziZa")
                booPostoji_cit = True
            End With
        End If
    End Sub
    ''' <summary>
    ''' Looks up a sales representative by code and returns only the name.
    ''' </summary>
    Sub TrgovackiCit()
        Dim myTable As New DataTable
        strSQL = "SELECT * FROM MatTrgovackiPutnik WHERE Sifra = " _
            & CLng(Val(strSifra_cit)) & ""
        CitajTabelu(myTable, strSQL, " ")
        BrojRedova = BrojRedovaW
        If BrojRedova < 1 Then
            strNaziv_cit = "Ne postoji !!!"
            booPostoji_cit = False
            Exit Sub
        Else
            With RedW
                strNaziv_cit = .Item("Naziv")
                booPostoji_cit = True
            End With
        End If

    End Sub
    ''' <summary>
    ''' First step of a stock change; c must already hold Firma, Magacin, Konto and SifArtikla. The
    ''' row found in RobCene becomes rstC. When there is none, rstC is a new row not yet added to
    ''' myTableC, with its counters at 0 and c.Novi True, so DodajCenu knows to fill the key and add
    ''' the row. vStanje is Ulaz minus Izlaz rounded to three decimals through Format, so 10.5 and
    ''' 3.25 give 7.25. The string is turned back into a Double under the same culture.
    ''' </summary>
    Sub CitajCenu()
        'Cita ceone sa magacina Sifarnik

        If Lager Then
            ' c.Konto is an Integer, but it goes into the SQL in quotes and is compared as text
            ' with RobCene.Konto.
            strSQLc = "SELECT * FROM RobCene WHERE Firma  = " _
                & CLng(Val(c.Firma)) & " And Magacin =" & c.Magacin & " And Konto ='" & c.Konto & "' And SifArtikla ='" & Replace(c.SifArtikla, "'", "''") & "'"
            CitajTabeluC(myTableC, strSQLc, " ")
            BrojRedova = BrojRedovaWc
            c.Novi = False
            If BrojRedova < 1 Then
                rstC = myTableC.NewRow
                rstC.Item("Ztv") = 0
                rstC.Item("Ulaz") = 0
                rstC.Item("Izlaz") = 0
                rstC.Item("Dug") = 0
                rstC.Item("Pot") = 0
                rstC.Item("NabCena") = 0
                rstC.Item("Bpos") = 0
                rstC.Item("Imar") = 0
                rstC.Item("Omar") = 0
                rstC.Item("MarzaIznos") = 0
                c.Novi = True
                vStanje = 0
                vCena = 0
                vCenaNabavna = 0
                vMarza = 0
            Else
                rstC = RedWc
                vStanje = Format(rstC.Item("Ulaz") - rstC.Item("Izlaz"), "0.000")
                If vNabavnaCena Then
                    vCena = rstC.Item("NabCena")
                    vCenaNabavna = vCena
                Else
                    vCena = rstC.Item("CenaVeliko")
                    vCenaNabavna = 0
                End If
                vMarza = rstC.Item("MarzaVeliko")
            End If
        Else
            vStanje = 0
            vCena = 0
            vCenaNabavna = 0
        End If

    End Sub
    ''' <summary>
    ''' Adds movement c to rstC and saves the row. A new row takes its key columns from c and starts
    ''' with zero wholesale fields and a fixed DatVeliko from DateValue("01/01/01"), so a later date
    ''' in c takes over. When c.Postoji is set, the wholesale date and price are replaced only if
    ''' the stored date is not later than c.DatVeliko. The margin is replaced too, unless
    ''' c.MarzaVeliko is -999, which keeps the stored margin.
    ''' </summary>
    Sub DodajCenu()
        If Lager Then
            Greska = False
            Try
                Dim myRow As DataRow = rstC
                If c.Novi Then
                    myRow.Item("Firma") = c.Firma
                    myRow.Item("Magacin") = c.Magacin
                    myRow.Item("Konto") = c.Konto
                    myRow.Item("SifArtikla") = c.SifArtikla

                    myRow.Item("DatVeliko") = DateValue("01/01/01")
                    myRow.Item("CenaVeliko") = 0
                    myRow.Item("MarzaVeliko") = 0
                End If
                If c.Postoji Then
                    If myRow.Item("DatVeliko") <= c.DatVeliko Then
                        myRow.Item("DatVeliko") = c.DatVeliko
                        myRow.Item("CenaVeliko") = c.CenaVeliko
                        If Not c.MarzaVeliko = -999 Then myRow.Item("MarzaVeliko") = c.MarzaVeliko


                    End If
                End If
                ' Each amount from c is rounded to four decimals through Format before it is
                ' added; then the average purchase price is recomputed as value over quantity.
                ' With Ulaz 10, Izlaz 4, Dug 120 and Pot 48, NabCena is (120 - 48) / (10 - 4) =
                ' 12. With no stock left (Ulaz not above Izlaz), NabCena is 0, which also avoids
                ' dividing by zero.
                myRow.Item("Ztv") = myRow.Item("Ztv") + c.Ztv
                myRow.Item("Ulaz") = myRow.Item("Ulaz") + Format(c.Ulaz * 1, "0.0000")
                myRow.Item("Izlaz") = myRow.Item("Izlaz") + (Format(c.Izlaz * 1, "0.0000"))
                myRow.Item("Dug") = myRow.Item("Dug") + Format(c.Dug * 1, "0.0000")
                myRow.Item("Pot") = myRow.Item("Pot") + Format(c.Pot * 1, "0.0000")


                If myRow.Item("Ulaz") > myRow.Item("Izlaz") Then
                    vKolicina = Format(rstC.Item("Ulaz") - rstC.Item("Izlaz"), "0.0000")
                    vVrednost = Format(rstC.Item("Dug") - rstC.Item("Pot"), "0.0000")
                    ProsecnaCena = Format(vVrednost / vKolicina, "0.0000")
                    myRow.Item("NabCena") = ProsecnaCena
                Else
                    myRow.Item("NabCena") = 0
                End If
                vStanje = Format(rstC.Item("Ulaz") - rstC.Item("Izlaz"), "0.000")
                ' Bpos, Imar and Omar are overwritten with the values from c, while MarzaIznos
                ' accumulates.
                myRow.Item("Bpos") = c.Bpos
                myRow.Item("Imar") = c.Imar
                myRow.Item("Omar") = c.Omar
                myRow.Item("MarzaIznos") = myRow.Item("MarzaIznos") + c.MarzaIznos
                myRow.Item("Sifarnik") = c.Sifarnik
                myRow.Item("Korisnik") = c.Korisnik

                ' A new row is added to myTableC only now, after all its columns are set. Update
                ' then inserts it, or updates a found row, through the command builder from
                ' CitajCenu. If Update fails, the next CitajCenu in the retry loop clears
                ' myTableC, so the failed row is not carried over.
                If c.Novi Then myTableC.Rows.Add(rstC)
                myAdapterC.Update(myTableC)
            Catch ex As Exception
                ' Only error number 5 sets Greska, which makes IzmenaLagera read the row again and
                ' retry. Any other error is shown, sets Ispravno False and leaves Greska False, so
                ' the loop ends after this pass without a write.
                If Err.Number = 5 Then
                    Greska = True
                    MessageBox.Show("Neko u istom momentu azurira ovaj artikal kliknite na OK", "Obavestenje", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button3)
                Else
                    MessageBox.Show(ex.Message, "GRESKA", MessageBoxButtons.OK, MessageBoxIcon.Error,
                    MessageBoxDefaultButton.Button3)
                    Ispravno = False
                    Exit Sub
                End If
            Finally
            End Try
        Else
        End If
    End Sub
    ''' <summary>
    ''' Reverses movement c on the row read by CitajCenu. The counters, the value and MarzaIznos are
    ''' reduced, and NabCena is recomputed as in DodajCenu but without rounding the amounts first;
    ''' price, date and key columns stay unchanged. The row is expected to exist: when CitajCenu
    ''' found none, rstC is not in myTableC and Update has nothing of it to save. Errors are handled
    ''' as in DodajCenu.
    ''' </summary>
    Sub OduzmiCenu()
        If Lager Then
            Greska = False
            Try
                With rstC
                    .Item("Ztv") = .Item("Ztv") - c.Ztv
                    .Item("Ulaz") = (.Item("Ulaz") - c.Ulaz)
                    .Item("Izlaz") = (.Item("Izlaz") - c.Izlaz)
                    .Item("Dug") = (.Item("Dug") - c.Dug)
                    .Item("Pot") = (.Item("Pot") - c.Pot)

                    If .Item("Ulaz") > .Item("Izlaz") Then
                        vKolicina = Format(.Item("Ulaz") - .Item("Izlaz"), "0.0000")
                        vVrednost = Format(.Item("Dug") - .Item("Pot"), "0.0000")
                        ProsecnaCena = Format(vVrednost / vKolicina, "0.0000")
                        .Item("NabCena") = ProsecnaCena
                    Else
                        .Item("NabCena") = 0
                    End If
                    .Item("MarzaIznos") = .Item("MarzaIznos") - c.MarzaIznos
                    .Item("Korisnik") = c.Korisnik
                End With
                myAdapterC.Update(myTableC)
            Catch ex As Exception
                If Err.Number = 5 Then
                    Greska = True
                    MessageBox.Show("Neko u istom momentu azurira ovaj artikal kliknite na OK", "Obavestenje", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button3)
                Else
                    MessageBox.Show(ex.Message, "GRESKA", MessageBoxButtons.OK, MessageBoxIcon.Error,
                    MessageBoxDefaultButton.Button3)
                    Ispravno = False
                    Exit Sub
                End If
            Finally
            End Try
        Else
        End If
    End Sub

    ''' <summary>
    ''' Same as CitajCenu, but on MagCene, through CitajTabeluCm, myTableCm and rstCm.
    ''' </summary>
    Sub CitajCenuM()
        'Cita ceone sa magacina Ceone

        If Lager Then
            strSQLc = "SELECT * FROM MagCene WHERE Firma  = " _
                & CLng(Val(c.Firma)) & " And Magacin =" & c.Magacin & " And Konto ='" & c.Konto & "' And SifArtikla ='" & Replace(c.SifArtikla, "'", "''") & "'"
            CitajTabeluCm(myTableCm, strSQLc, " ")
            BrojRedova = BrojRedovaWcm
            c.Novi = False
            If BrojRedova < 1 Then
                rstCm = myTableCm.NewRow
                rstCm.Item("Ztv") = 0
                rstCm.Item("Ulaz") = 0
                rstCm.Item("Izlaz") = 0
                rstCm.Item("Dug") = 0
                rstCm.Item("Pot") = 0
                rstCm.Item("NabCena") = 0
                rstCm.Item("Bpos") = 0
                rstCm.Item("Imar") = 0
                rstCm.Item("Omar") = 0
                rstCm.Item("MarzaIznos") = 0
                c.Novi = True
                vStanje = 0
                vCena = 0
                vCenaNabavna = 0
                vMarza = 0
            Else
                rstCm = RedWcm
                vStanje = Format(rstCm.Item("Ulaz") - rstCm.Item("Izlaz"), "0.000")
                If vNabavnaCena Then
                    vCena = rstCm.Item("NabCena")
                    vCenaNabavna = vCena
                Else
                    vCena = rstCm.Item("CenaVeliko")
                    vCenaNabavna = 0
                End If
                vMarza = rstCm.Item("MarzaVeliko")
            End If
        Else
            vStanje = 0
            vCena = 0
            vCenaNabavna = 0
        End If

    End Sub
    ''' <summary>
    ''' MagCene counterpart of DodajCenu. Here the amounts are added without rounding, and NabCena
    ''' is rounded to three decimals instead of four: Dug - Pot = 100 over Ulaz - Izlaz = 3 gives
    ''' 33.333.
    ''' </summary>
    Sub DodajCenuM()


        If Lager Then
            Greska = False
            Try
                With rstCm
                    If c.Novi Then
                        .Item("Firma") = c.Firma
                        .Item("Magacin") = c.Magacin
                        .Item("Konto") = c.Konto
                        .Item("SifArtikla") = c.SifArtikla
                        .Item("DatVeliko") = DateValue("01/01/01")
                        .Item("CenaVeliko") = 0
                        .Item("MarzaVeliko") = 0
                    End If

                    If c.Postoji Then
                        If .Item("DatVeliko") <= c.DatVeliko Then
                            .Item("DatVeliko") = c.DatVeliko
                            .Item("CenaVeliko") = c.CenaVeliko
                            If Not c.MarzaVeliko = -999 Then .Item("MarzaVeliko") = c.MarzaVeliko

                        End If
                    End If

                    .Item("Ztv") = .Item("Ztv") + c.Ztv
                    .Item("Ulaz") = (.Item("Ulaz") + c.Ulaz)
                    .Item("Izlaz") = (.Item("Izlaz") + c.Izlaz)
                    .Item("Dug") = (.Item("Dug") + c.Dug)
                    .Item("Pot") = (.Item("Pot") + c.Pot)

                    If .Item("Ulaz") > .Item("Izlaz") Then
                        .Item("NabCena") = Format((.Item("Dug") - .Item("Pot")) / (.Item("Ulaz") - .Item("Izlaz")), "0.000")
                    Else
                        .Item("NabCena") = 0
                    End If

                    vStanje = Format(rstCm.Item("Ulaz") - rstCm.Item("Izlaz"), "0.000")
                    .Item("Bpos") = c.Bpos
                    .Item("Imar") = c.Imar
                    .Item("Omar") = c.Omar
                    .Item("MarzaIznos") = .Item("MarzaIznos") + c.MarzaIznos
                    .Item("Sifarnik") = c.Sifarnik
                    .Item("Korisnik") = c.Korisnik
                End With
                If c.Novi Then myTableCm.Rows.Add(rstCm)
                myAdapterCm.Update(myTableCm)
            Catch ex As Exception
                If Err.Number = 5 Then
                    Greska = True
                    MessageBox.Show("Neko u istom momentu azurira ovaj artikal kliknite na OK", "Obavestenje", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button3)
                Else
                    MessageBox.Show(ex.Message, "GRESKA", MessageBoxButtons.OK, MessageBoxIcon.Error,
                    MessageBoxDefaultButton.Button3)
                    Ispravno = False
                    Exit Sub
                End If
            Finally
            End Try
        Else
        End If
    End Sub
    ''' <summary>
    ''' MagCene counterpart of OduzmiCenu, with NabCena rounded to three decimals.
    ''' </summary>
    Sub OduzmiCenuM()
        If Lager Then
            Greska = False
            Try
                With rstCm
                    .Item("Ztv") = .Item("Ztv") - c.Ztv
                    .Item("Ulaz") = (.Item("Ulaz") - c.Ulaz)
                    .Item("Izlaz") = (.Item("Izlaz") - c.Izlaz)
                    .Item("Dug") = (.Item("Dug") - c.Dug)
                    .Item("Pot") = (.Item("Pot") - c.Pot)

                    If .Item("Ulaz") > .Item("Izlaz") Then
                        .Item("NabCena") = Format((.Item("Dug") - .Item("Pot")) / (.Item("Ulaz") - .Item("Izlaz")), "0.000")
                    Else
                        .Item("NabCena") = 0
                    End If
                    .Item("MarzaIznos") = .Item("MarzaIznos") - c.MarzaIznos
                    .Item("Korisnik") = c.Korisnik

                End With
                myAdapterCm.Update(myTableCm)
            Catch ex As Exception
                If Err.Number = 5 Then
                    Greska = True
                    MessageBox.Show("Neko u istom momentu azurira ovaj artikal kliknite na OK", "Obavestenje", MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button3)
                Else
                    MessageBox.Show(ex.Message, "GRESKA", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button3)
                    Ispravno = False
                    Exit Sub
                End If
            Finally
            End Try
        Else
        End If
    End Sub
    ''' <summary>
    ''' Reads the price and discount of article strSifra_cit from price list vCenovnik (set by
    ''' KomitentCit) for the current firm. Both are 0 when the article is not on the list. Unlike
    ''' the other lookups, it leaves strNaziv_cit unchanged.
    ''' </summary>
    Sub CitCenovnik()
        Dim myTable As New DataTable
        Dim myRed As DataRow

        strSQL = "SELECT * FROM MatCenovnik WHERE Firma  = " & vlngSIFRA_FIRME & " And SifCenovnika =" & vCenovnik & " and SifArtikla='" & Replace(strSifra_cit, "'", "''") & "'"
        CitajTabelu(myTable, strSQL, " ")
        BrojRedova = BrojRedovaW
        If BrojRedova < 1 Then
            booPostoji_cit = False
            CenaCenovnik = 0
            RabatCenovnik = 0
        Else
            myRed = RedW
            booPostoji_cit = True
            CenaCenovnik = myRed.Item("Cena")
            RabatCenovnik = myRed.Item("Rabat")
        End If
    End Sub
    ''' <summary>
    ''' Proposes the next document number for an object. An aggregate query with no GROUP BY always
    ''' returns one row, so RedW is set even when Tabela has no matching rows; the column is then
    ''' NULL and the proposal is 1, otherwise it is MAX + 1, so 41 gives 42. For forms other than
    ''' frmRob, the proposal is also written into control T2, which such a form must have.
    ''' vBrojNalogaPrethodnogDokumenta takes the largest Nalog, but stays unchanged when frmRob
    ''' finds no documents. Tabela goes into the SQL as it stands.
    ''' </summary>
    Sub Najveca(ByVal Tabela As String, ByVal Magacin As Long)

        Dim myTable As New DataTable
        Dim myRed As DataRow

        strSQL = "SELECT MAX(BrojDokumenta) AS [NajvecaSifra], MAX(Nalog) AS [Nalog] FROM " _
            & Tabela & " WHERE Firma= " & vlngSIFRA_FIRME & " AND Magacin= " & Magacin & ""

        CitajTabelu(myTable, strSQL, " ")
        BrojRedova = BrojRedovaW

        myRed = RedW
        If IsDBNull(myRed.Item("NajvecaSifra")) Then
            If NazivForme.Name = "frmRob" Then
                PredlozenBroj = 1
            Else
                NazivForme.Controls("T2").Text = 1
                PredlozenBroj = 1
                vBrojNalogaPrethodnogDokumenta = 1
            End If
        Else
            If NazivForme.Name = "frmRob" Then
                PredlozenBroj = myRed.Item("NajvecaSifra") + 1
                vBrojNalogaPrethodnogDokumenta = myRed.Item("Nalog")
            Else
                NazivForme.Controls("T2").Text = myRed.Item("NajvecaSifra") + 1
                PredlozenBroj = myRed.Item("NajvecaSifra") + 1
                vBrojNalogaPrethodnogDokumenta = myRed.Item("Nalog")
            End If


        End If


    End Sub
    ''' <summary>
    ''' Same proposal as Najveca, without reading Nalog. vBrojNalogaPrethodnogDokumenta changes
    ''' only, to 1, when a form other than frmRob finds no documents.
    ''' </summary>
    Sub NajvecaBezNaloga(ByVal Tabela As String, ByVal Magacin As Long)

        Dim myTable As New DataTable
        Dim myRed As DataRow

        strSQL = "SELECT MAX(BrojDokumenta) AS [NajvecaSifra] FROM " _
            & Tabela & " WHERE Firma= " & vlngSIFRA_FIRME & " AND Magacin= " & Magacin & ""

        CitajTabelu(myTable, strSQL, " ")
        BrojRedova = BrojRedovaW

        myRed = RedW
        If IsDBNull(myRed.Item("NajvecaSifra")) Then
            If NazivForme.Name = "frmRob" Then
                PredlozenBroj = 1
            Else
                NazivForme.Controls("T2").Text = 1
                PredlozenBroj = 1
                vBrojNalogaPrethodnogDokumenta = 1
            End If
        Else
            If NazivForme.Name = "frmRob" Then
                PredlozenBroj = myRed.Item("NajvecaSifra") + 1
            Else
                NazivForme.Controls("T2").Text = myRed.Item("NajvecaSifra") + 1
                PredlozenBroj = myRed.Item("NajvecaSifra") + 1
            End If


        End If


    End Sub
    ''' <summary>
    ''' Puts the next line number of one document in NajRB: MAX(RB) + 1, or 1 for a document with no
    ''' lines yet. It relies on the aggregate query returning one row.
    ''' </summary>
    Sub NajveciRB(ByVal Tabela As String, ByVal Magacin As Long, ByVal BrDok As Long)


        Dim myTable As New DataTable
        Dim myRed As DataRow

        strSQL = "SELECT MAX(RB) AS [NajRB] FROM " _
            & Tabela & " WHERE Firma= " & vlngSIFRA_FIRME & " AND Magacin= " & Magacin & " AND BrojDokumenta= " & BrDok & ""

        CitajTabelu(myTable, strSQL, " ")
        myRed = RedW

        If IsDBNull(myRed.Item("NajRB")) Then
            NajRB = 1
        Else
            NajRB = myRed.Item("NajRB") + 1
        End If
    End Sub
    ''' <summary>
    ''' Rewrites the text of control Index on NazivForme with z decimals, for z from 2 to 5; any
    ''' other z leaves the text alone. Val reads only a period as the decimal point and stops at the
    ''' first other character. So "3.14159" with z = 2 becomes 3.14, and "3,5" is read as 3.
    ''' </summary>
    Sub Izgled(ByVal Index As String, ByVal z As Integer)
        Dim Broj As Double
        Broj = Val(NazivForme.Controls(Index).Text)
        If z = 2 Then
            NazivForme.Controls(Index).Text = Format(Val(NazivForme.Controls(Index).Text), "0.00")
        End If
        If z = 3 Then
            NazivForme.Controls(Index).Text = Format(Val(NazivForme.Controls(Index).Text), "0.000")
        End If
        If z = 4 Then
            NazivForme.Controls(Index).Text = Format(Val(NazivForme.Controls(Index).Text), "0.0000")
        End If
        If z = 5 Then
            NazivForme.Controls(Index).Text = Format(Val(NazivForme.Controls(Index).Text), "0.00000")
        End If

    End Sub
    ''' <summary>
    ''' Splits a date string into month, day and two-digit year strings through the ByRef arguments.
    ''' CDate parses with the current culture. The parts are not padded, so month 3 comes back as
    ''' "3", and the year keeps only its last two digits.
    ''' </summary>
    Sub danmesgod(ByRef datum As String, ByRef dd As String, ByRef mm As String, ByRef gg As String)
        mm = CStr(Month(CDate(datum)))
        dd = CStr(DateAndTime.Day(CDate(datum)))
        gg = Mid(CStr(Year(CDate(datum))), 3, 2)
    End Sub

    'ovo je verzija sa delimicnim izmenama i dodavanje BOSP-a
    Public c As Cene

    Public c_Stari As Cene
    Public c_Novi As Cene
    Public c_Stari1 As Cene
    Public c_Novi1 As Cene

    Public dd As String
    Public mm As String
    Public gg As String
    Public vOdgovor As Integer
    Public PromenaDokumenta As String = "Ovaj broj dokumenta je vec neko zauzeo VAS sam promenio u drugi  !"
    ''' <summary>
    ''' Switch for all stock routines. When it is False, CitajCenu and CitajCenuM only zero the
    ''' result globals, and the add and subtract routines do nothing. OtvoriBazu sets it True.
    ''' </summary>
    Public Lager As Boolean
    Public Tabela As String
    Public Mag As Boolean

    Public Structure CarinaStru
        Dim Firma As Integer
        Dim NazivTabele As String
        Dim Magacin As Integer
        Dim BrojDokumenta As Integer
        Dim JCI As String
        Dim OsnovicaPdvVisa As Double
        Dim PdvVisa As Double
        Dim OsnovicaPdvNiza As Double
        Dim PdvNiza As Double
        Dim Carina As Double
        Dim Ostalo As Double
        Dim Rezarva As Double

        Dim Indikator As Integer


    End Structure

    ''' <summary>
    ''' One stock movement for one article in one object and account, in the form that IzmenaLagera
    ''' and IzmenaLageraM expect in c. Ulaz, Izlaz, Dug, Pot, Ztv and MarzaIznos are added or
    ''' subtracted, while Bpos, Imar, Omar, Sifarnik and Korisnik overwrite the stored row. Postoji
    ''' asks for the wholesale price and date to be applied, and MarzaVeliko -999 keeps the stored
    ''' margin. CitajCenu sets Novi; the caller does not.
    ''' </summary>
    Public Structure Cene
        Dim Firma As Integer
        Dim Magacin As Integer
        Dim Konto As Integer
        Dim SifArtikla As String
        Dim DatVeliko As Date
        Dim CenaVeliko As Double

        Dim MarzaVeliko As Double
        Dim Ztv As Double
        Dim Ulaz As Double
        Dim Izlaz As Double
        Dim Dug As Double
        Dim Pot As Double
        Dim NabCena As Double
        Dim Bpos As Int16
        Dim Imar As Double
        Dim Omar As Double
        Dim MarzaIznos As Double
        Dim Sifarnik As Int16
        Dim Korisnik As String
        Dim Postoji As Boolean
        Dim Novi As Boolean 'ako treba definsati jer inicijalizirao je vCena u nulu
    End Structure
    ''' <summary>
    ''' Applies c to RobCene: Dodaj "+" adds and any other value subtracts. Each pass reads the row
    ''' afresh and then writes it, and the loop repeats while Greska is True. Gre counts the passes;
    ''' once the tenth pass has run, the loop ends, the error is shown and Ispravno is False.
    ''' Ispravno starts True and is also cleared by any other write error inside a pass.
    ''' </summary>
    Public Sub IzmenaLagera(ByVal Dodaj As String)
        Gre = 0
        Ispravno = True
        Do
            CitajCenu()
            If Dodaj = "+" Then
                DodajCenu()
            Else
                OduzmiCenu()
            End If
            Gre = Gre + 1
            If Gre = 10 Then Exit Do
        Loop While Greska
        If Gre = 10 Then
            MessageBox.Show("AZURIANJE CENA NE VALJA", "GRESKA", MessageBoxButtons.OK, MessageBoxIcon.Error,
                     MessageBoxDefaultButton.Button3)
            Ispravno = False
        End If
    End Sub

    ''' <summary>
    ''' Same loop for MagCene, through CitajCenuM, DodajCenuM and OduzmiCenuM. It shares Gre, Greska
    ''' and Ispravno with IzmenaLagera.
    ''' </summary>
    Public Sub IzmenaLageraM(ByVal Dodaj As String)
        Gre = 0
        Ispravno = True
        Do
            CitajCenuM()
            If Dodaj = "+" Then
                DodajCenuM()
            Else
                OduzmiCenuM()
            End If
            Gre = Gre + 1

            If Gre = 10 Then Exit Do
        Loop While Greska
        If Gre = 10 Then
            MessageBox.Show("AZURIANJE CENA NE VALJA", "GRESKA", MessageBoxButtons.OK, MessageBoxIcon.Error,
                     MessageBoxDefaultButton.Button3)
            Ispravno = False
        End If
    End Sub
    ''' <summary>
    ''' Saves MyTable1 through myAdapter1, so the table must have been read with CitajTabelu1, with
    ''' no other CitajTabelu1 call in between. OleDb errors are sorted by the native code of the
    ''' first error and reported only through Greska and Gre; Ispravno stays True for them. Any
    ''' other exception clears Ispravno.
    ''' </summary>
    Public Sub FizickiUpis(ByVal MyTable1 As DataTable)

        Greska = False
        Ispravno = True
        Try
            myAdapter1.Update(MyTable1)
        Catch ex As OleDb.OleDbException
            ' For the first code, the connection is reopened only on the first attempt (Gre = 0),
            ' and Greska is set as in the stock loops to ask for another try. The other cases stop
            ' retrying by clearing Greska and setting Gre to 9.
            Select Case CStr((ex.Errors(0).NativeError))
                Case "-105121349"
                    If Gre = 0 Then
                        cnADONet1.Close()
                        cnADONet1.Open()
                    End If
                    MessageBox.Show(Gre.ToString & " Guzva kod upisa u bazu,    POKUSAVAM DA PRODJEM, DAJTE ENTER" & Chr(13) & ex.Message, "UPOZORENJE", MessageBoxButtons.OK, MessageBoxIcon.Error,
                  MessageBoxDefaultButton.Button3)
                    Greska = True
                Case "-68551703"
                    MessageBox.Show(Gre.ToString & " U nekom polju ima previse znakova   PREKIDAM" & Chr(13) & ex.Message, "UPOZORENJE", MessageBoxButtons.OK, MessageBoxIcon.Error,
                      MessageBoxDefaultButton.Button3)
                    Greska = False
                    Gre = 9
                Case "-72156238"
                    If Gre = 0 Then
                        cnADONet1.Close()
                        cnADONet1.Open()
                    End If
                    MsgBox("RED TRENUTNO ZAKLJUCAN, VEROVATNO BAZA SPORA, DAJTE ENTER" & Chr(13) & ex.Message, , "OBAVESTENJE")
                    Greska = False
                    Gre = 9
                Case Else
                    MessageBox.Show(Gre.ToString & ex.Errors(0).NativeError.ToString & Chr(13) & "NEOBICNA POJAVA , IZADJITE IZ PROGRAMA PA PONOVO UDJITE, AKO NE POMOGNE, ONDA NEKA SVI U MEZI ZATVORE PROGRAM PA VI POKUSAJTE" & Chr(13) & ex.Message, "UPOZORENJE", MessageBoxButtons.OK, MessageBoxIcon.Hand,
                     MessageBoxDefaultButton.Button3)
                    Greska = False
                    Gre = 9
            End Select

            Exit Sub
        Catch ex As Exception
            MessageBox.Show(ex.Message, "GRESKA, zaustavljam program, zabelezite gde je i koja greska", MessageBoxButtons.OK, MessageBoxIcon.Error,
                     MessageBoxDefaultButton.Button3)
            Ispravno = False
            Exit Sub
        Finally
        End Try

    End Sub
    ''' <summary>
    ''' For every row of NazivTabeleP in the current firm, the first three characters of column
    ''' IndexPoljaP are looked up in GkPrekont (with Pkonto '0') and replaced by KontoN. Example:
    ''' "2041" with a mapping from "204" to "301" becomes "3011". If any row changed, all rows of
    ''' the firm are deleted from NazivTabeleP, and every row, changed or not, is inserted back into
    ''' NazivTabeleP. The delete and the inserts are separate commands with no
    ''' transaction, so between them the rows exist only in myTableC. This uses myTableC and
    ''' myTableCm, so rstC and rstCm from CitajCenu or CitajCenuM no longer apply afterwards.
    ''' </summary>
    Public Sub Preknjizavanje(ByVal IndexPoljaP As Integer, ByVal NazivTabeleP As String, ByRef BrojPromenjenihP As Integer)
        Dim strSQLC As String
        Dim a1 As String
        Dim b1, a, XX, YY As Integer
        strSQLC = "SELECT * FROM " & NazivTabeleP & " WHERE Firma = " _
            & vlngSIFRA_FIRME
        a1 = ""
        b1 = 0
        CitajTabeluC(myTableC, strSQLC, " ")
        If BrojRedovaWc > 0 Then
            ' Rows are changed only in myTableC inside this loop; nothing reaches the database
            ' until the delete and the inserts below.
            For XX = 0 To BrojRedovaWc - 1
                RedWc = myTableC.Rows(XX)
                ' The lookup key is the first three characters of the column, so "2041" gives
                ' "204".
                a1 = "SELECT * FROM GkPrekont WHERE Konto = '" _
                        & Mid(RedWc.Item(IndexPoljaP), 1, 3) & "' AND Pkonto = '0'"
                CitajTabeluCm(myTableCm, a1, " ")
                If BrojRedovaWcm > 0 Then
                    ' The Mid statement overwrites at most three characters and never more than
                    ' KontoN has. So a KontoN of "30" turns "2041" into "3041", and the length of
                    ' the value stays the same.
                    Mid(RedWc.Item(IndexPoljaP), 1, 3) = RedWcm.Item("KontoN")
                    b1 = b1 + 1
                End If
            Next
            ' Nothing is written when no row matched a mapping.
            If b1 > 0 Then
                a1 = "DELETE * FROM " & NazivTabeleP & " WHERE Firma = " _
                & vlngSIFRA_FIRME
                mySelectComand.CommandText = a1
                mySelectComand.CommandType = CommandType.Text
                mySelectComand.Connection = cnADONet1
                'ikad-a - ManipRowsAffected=The number of rows affected, or 0 if the query does not affect any records
                Razno = mySelectComand.ExecuteNonQuery()
                For YY = 0 To BrojRedovaWc - 1
                RedWc = myTableC.Rows(YY)
                a1 = "INSERT INTO " & NazivTabeleP & " VALUES ("
                ' The INSERT fills all 22 columns by position, in the column order of NazivTabeleP.
                ' Columns 4, 5, 6, 12, 13 and 21 go in as text with
                ' quotes doubled, and NULL becomes ''. Columns 7, 11, 14 and 20 go in as dates,
                ' and NULL becomes a fixed default. All other columns go in as numbers, and NULL
                ' becomes 0.
                For a = 0 To 21
                    ' Column 0 opens the value list without a comma and has no NULL handling, so
                    ' it must never be NULL.
                    If a = 0 Then
                        a1 = a1 & RedWc.Item(a)
                    ElseIf a = 4 Or a = 5 Or a = 6 Or a = 12 Or a = 13 Or a = 21 Then
                        If IsDBNull(RedWc.Item(a)) Then
                            a1 = a1 & "," & "''"
                        ElseIf RedWc.Item(a) = "" Then
                            a1 = a1 & "," & "''"
                        Else
                            a1 = a1 & "," & "'" & Replace(CStr(RedWc.Item(a)), "'", "''") & "'"
                        End If
                    ElseIf a = 7 Or a = 11 Or a = 14 Or a = 20 Then
                        If IsDBNull(RedWc.Item(a)) Then
                            a1 = a1 & "," & "#01/01/2001#"
                        Else
                            a1 = a1 & "," & "#" & RedWc.Item(a) & "#"
                        End If
                    Else
                        If IsDBNull(RedWc.Item(a)) Then
                            a1 = a1 & "," & 0
                        Else
                            a1 = a1 & "," & RedWc.Item(a)
                        End If
                    End If
                Next
                    a1 = a1 & ")"
                    mySelectComand.CommandType = CommandType.Text
                    mySelectComand.CommandText = a1
                    mySelectComand.Connection = cnADONet1
                    'ikad-a - ManipRowsAffected=The number of rows affected, or 0 if the query does not affect any records
                    Razno = mySelectComand.ExecuteNonQuery()

                Next
            End If
        End If
        ' Returned through ByRef: the number of rows whose first three characters were replaced, 0
        ' when the firm has no rows.
        BrojPromenjenihP = b1
    End Sub
    ''' <summary>
    ''' Asks the provider's schema for tables named NazivTabela. Index 2 of the restrictions is the
    ''' table name and the others stay empty, so any table type counts. Any row found means True.
    ''' </summary>
    Public Function DaLiPostojiTabela(ByVal NazivTabela As String) As Boolean
        Dim restrictions(3) As String
        Dim schemaTable As DataTable
        Dim PostojiTPL As Boolean = False
        restrictions(2) = NazivTabela
        schemaTable = cnADONet1.GetSchema("Tables", restrictions)

        If schemaTable.Rows.Count = 0 Then
            PostojiTPL = False
        Else
            PostojiTPL = True
        End If
        Return PostojiTPL

    End Function
    ''' <summary>
    ''' Returns the size of column NazivPolja in Tabela, or 0 if there is no such column. It scans
    ''' the schema table of a SELECT * reader, whose column 0 is the column name and column 2 the
    ''' size. The reader is closed before returning.
    ''' </summary>
    Public Function DuzinaPoljaTabele(ByVal Tabela As String, ByVal NazivPolja As String) As Integer
        Dim schemaRow As DataRow
        Dim command As New OleDb.OleDbCommand
        Dim reader As OleDb.OleDbDataReader
        Dim schemaTable As DataTable
        Dim Broj As Integer
        command.Connection = cnADONet1
        command.CommandText = "SELECT * FROM " & Tabela
        reader = command.ExecuteReader(CommandBehavior.KeyInfo)
        Broj = 0
        schemaTable = reader.GetSchemaTable()
        For Each schemaRow In schemaTable.Rows
            If schemaRow.Item(0).ToString = NazivPolja Then
                Broj = Val(schemaRow.Item(2))
            End If
        Next
        reader.Close()
        schemaTable.Reset()
        command.Dispose()
        Return Broj
    End Function
    ''' <summary>
    ''' Opens COM1 for this call only; Using closes it again. A line that does not come within ten
    ''' seconds ends the reading, as the end of the lines does.
    ''' </summary>
    Public Function ReceiveSerialData() As String
        Dim Mesg As String = ""
        Dim Indata As String
        Using Port As System.IO.Ports.SerialPort = My.Computer.Ports.OpenSerialPort("COM1")
            Port.ReadTimeout = 10000
            Do
                Try
                    ' ReadLine strips the line ending, so one is added back for each line. Lines
                    ' "A" and "B" followed by ten seconds of silence give "A" & vbCrLf & "B" &
                    ' vbCrLf, and silence from the start gives an empty string.
                    Indata = Port.ReadLine()
                Catch ex As TimeoutException
                    Indata = Nothing
                End Try
                If Indata Is Nothing Then Exit Do
                Mesg &= Indata & vbCrLf
            Loop
        End Using
        Return Mesg
    End Function
    ''' <summary>
    ''' Opens COM1 for this one write and closes it again. WriteLine appends the port's NewLine,
    ''' which is a line feed unless it is changed.
    ''' </summary>
    Public Sub SendSerialData(ByVal data As String)
        Using Port As System.IO.Ports.SerialPort = My.Computer.Ports.OpenSerialPort("COM1")
            Port.WriteLine(data)
        End Using
    End Sub
    ''' <summary>
    ''' A password as EVRILIXUser.Lozinka keeps it: Base64 of a 16-byte salt followed by the 20-byte
    ''' PBKDF2 (HMAC-SHA1, 10000 rounds) of the password with that salt, 48 characters. Without So a
    ''' new random salt is drawn.
    ''' </summary>
    Public Function HashLozinke(ByVal Lozinka As String, Optional ByVal So() As Byte = Nothing) As String
        If So Is Nothing Then
            ' ReDim So(15) gives the 16 bytes of salt.
            ReDim So(15)
            Using Rng As New System.Security.Cryptography.RNGCryptoServiceProvider
                Rng.GetBytes(So)
            End Using
        End If
        Using Pbkdf2 As New System.Security.Cryptography.Rfc2898DeriveBytes(Lozinka, So, 10000)
            ' 16 bytes of salt plus 20 bytes of hash make 36 bytes, the length ProveriLozinku uses
            ' to tell a hash from a plain stored password.
            Return Convert.ToBase64String(So.Concat(Pbkdf2.GetBytes(20)).ToArray())
        End Using
    End Function
    ''' <summary>
    ''' True when Lozinka is the password kept in Sacuvana: a HashLozinke value is checked with its own
    ''' salt, any other value (one written before passwords were hashed) is compared as it stands.
    ''' </summary>
    Public Function ProveriLozinku(ByVal Lozinka As String, ByVal Sacuvana As String) As Boolean
        Dim Bajtovi() As Byte = Nothing
        Try
            ' A stored value that is not valid Base64 throws FormatException, which leaves Bajtovi
            ' as Nothing.
            Bajtovi = Convert.FromBase64String(Sacuvana)
        Catch ex As FormatException
        End Try
        ' Anything that does not decode to exactly 36 bytes is treated as plain text and compared
        ' directly. A plain password that happens to be Base64 of 36 bytes goes down the hash path
        ' instead.
        If Bajtovi Is Nothing OrElse Bajtovi.Length <> 36 Then Return Lozinka = Sacuvana
        ' The first 16 bytes are the salt, so hashing Lozinka with them reproduces the stored
        ' string exactly when the password is right.
        Return HashLozinke(Lozinka, Bajtovi.Take(16).ToArray()) = Sacuvana
    End Function

    ''' <summary>
    ''' Shows one message box for each entry in the OleDb error collection, with its message, native
    ''' code, source and SQL state.
    ''' </summary>
    Public Sub OleDbError(ByVal exception As OleDb.OleDbException)
        Dim i As Integer
        For i = 0 To exception.Errors.Count - 1
            MessageBox.Show("Index #" & i.ToString & ControlChars.Cr & _
            "Message: " & exception.Errors(i).Message & ControlChars.Cr & _
            "Native: " & exception.Errors(i).NativeError.ToString() & _
            ControlChars.Cr & "Source: " & exception.Errors(i).Source & _
            ControlChars.Cr & "SQL: " & exception.Errors(i).SQLState & _
            ControlChars.Cr)
        Next
    End Sub
    ''' <summary>
    ''' Reads one locale setting as a string through the ANSI GetLocaleInfoA, in two calls. The
    ''' first call, with an empty buffer, gives the length; the second fills a buffer of that
    ''' length. The count includes the terminating null, so 11 means 10 characters are kept. If
    ''' either call returns 0, the function name is never assigned and the result is Nothing. Each
    ''' success is also stored in StariFormatDatuma.
    ''' </summary>
    Public Function GetUserLocaleInfo(ByVal dwLocaleID As Integer, ByVal dwLCType As Integer) As String
        Dim wStr As String
        Dim nStrLen As Integer
        wStr = ""
        '
        '  Call the Function with a NULL buffer argument
        '  This will return the required buffer length for the return value
        ' The return value is the size of the buffer in characters
        nStrLen = GetLocaleInfo(dwLocaleID, dwLCType, wStr, Len(wStr))
        If nStrLen Then
            '
            ' Preallocate space in the buffer to hold the string
            wStr = Space$(nStrLen)
            '  Call the function again with an allocated buffer
            nStrLen = GetLocaleInfo(dwLocaleID, dwLCType, wStr, Len(wStr))

            ' If the function call succeeded, return the string
            If nStrLen Then
                ' Use Left here to remove the terminating null character
                ' from the end of the return value
                GetUserLocaleInfo = Left(wStr, nStrLen - 1)
                StariFormatDatuma = GetUserLocaleInfo
            End If
        End If
        Return GetUserLocaleInfo
    End Function
    ''' <summary>
    ''' Hides or shows the other open forms according to the state of KojaForma. When it is
    ''' minimized, every open form with a different Name is hidden; when it is back to Normal, all
    ''' open forms are shown; Maximized changes nothing. Forms are told apart by Name, so another
    ''' form with the same Name stays visible.
    ''' </summary>
    Public Sub MinMaxForma(ByVal KojaForma As Form)
        If KojaForma.WindowState = FormWindowState.Minimized Then
            For Each Forma As Form In Application.OpenForms
                If Forma.Name <> KojaForma.Name Then
                    Forma.Visible = False
                End If
            Next
        ElseIf KojaForma.WindowState = FormWindowState.Normal Then
            For Each Forma As Form In Application.OpenForms
                Forma.Visible = True
            Next
        End If
    End Sub
    ''' <summary>
    ''' Restores a minimized form. Setting Normal first makes MinMaxForma take its show-all branch,
    ''' so the forms it hid come back.
    ''' </summary>
    Public Sub CloseMinForma(ByVal KojaForma As Form)
        If KojaForma.WindowState = FormWindowState.Minimized Then
            KojaForma.WindowState = FormWindowState.Normal
            MinMaxForma(KojaForma)
        End If
    End Sub

    ''' <summary>
    ''' Prepares the search grid and opens frmGridF1 modally. "K" lists customers with their balance
    ''' (Dug - Pot) on account Konto for the current firm. "A" lists the articles of the current
    ''' object on that account, with stock and wholesale price. Any other TekstBox does nothing.
    ''' strSQL, strRedosled, FirmaDod and IzabranaSifra are set before the dialog opens, and Konto
    ''' has its quotes doubled.
    ''' </summary>
    Sub TRAZI1(ByVal e As System.EventArgs, ByVal TekstBox As String, ByVal Konto As String)
        Select Case TekstBox
            Case "K"
                IzabranaSifra = ""
                strRedosled = "Naziv"
                FirmaDod = ""
                strSQL = "SELECT MatKomitent.Sifra, MatKomitent.Naziv, MatKomitent.Mesto, [Dug]-[Pot] AS Saldo " _
         & " FROM FaStanje INNER JOIN MatKomitent ON FaStanje.SifAnal = MatKomitent.Sifra " _
         & " WHERE (((FaStanje.Firma)=" & vlngSIFRA_FIRME & ") AND ((FaStanje.Konto)='" & Replace(Konto, "'", "''") & "')) "
                frmGridF1.ShowDialog()
            Case "A"
                IzabranaSifra = ""
                strRedosled = "Naziv"
                FirmaDod = vlngSifarnik
                strSQL = " SELECT MatArtikla.Sifra, MatArtikla.Naziv, MatArtikla.Jm, [Ulaz]-[Izlaz] AS Stanje, CenaVeliko AS Cena" _
         & " FROM RobCene INNER JOIN MatArtikla ON (RobCene.Sifarnik = MatArtikla.Firma) AND (RobCene.SifArtikla = MatArtikla.Sifra) " _
         & " WHERE (((RobCene.Firma)= " & vlngSIFRA_FIRME & ") AND ((RobCene.Magacin)= " & vlngSIFRA_RAC & ") AND ((RobCene.Konto)='" & Replace(Konto, "'", "''") & "')) "

                frmGridF1.ShowDialog()
        End Select
    End Sub
    ''' <summary>
    ''' Replaces the Serbian Latin letters with diacritics, upper and lower case, by plain ASCII
    ''' letters, so "Šećer" becomes "Secer". Đ and đ become a single D and d.
    ''' </summary>
    Public Function ZameniSlova(ByVal Tekst As String) As String

        Tekst = Tekst.Replace("Š", "S")
        Tekst = Tekst.Replace("Đ", "D")
        Tekst = Tekst.Replace("Č", "C")
        Tekst = Tekst.Replace("Ć", "C")
        Tekst = Tekst.Replace("Ž", "Z")
        Tekst = Tekst.Replace("š", "s")
        Tekst = Tekst.Replace("đ", "d")
        Tekst = Tekst.Replace("č", "c")
        Tekst = Tekst.Replace("ć", "c")
        Tekst = Tekst.Replace("ž", "z")
        Return Tekst
    End Function
    ''' <summary>
    ''' Looks in Tabela for another document of the same firm, object and customer with the same
    ''' invoice number BrojTrazenogDokumenta, leaving out document BrojDokumenta itself. Returns the
    ''' number of the first such document, also kept in vOdgovor, or 0. It reads through
    ''' CitajTabeluCm, so rstCm from CitajCenuM does not survive this call.
    ''' </summary>
    Public Function VecUnetDokument(ByVal Tabela As String, ByVal Firma As Integer, ByVal Magacin As Integer, ByVal Komitent As Integer, ByVal BrojTrazenogDokumenta As String, ByVal BrojDokumenta As Integer) As Integer

        Dim upitSQL As String
        upitSQL = "SELECT * FROM " & Tabela & " WHERE Firma = " & Firma & " AND Magacin = " & Magacin & " AND SifKomitenta = " & Komitent & " AND BrojFakture = '" & Replace(BrojTrazenogDokumenta, "'", "''") & "' AND BrojDokumenta <> " & BrojDokumenta
        CitajTabeluCm(myTableCm, upitSQL, " ")
        vOdgovor = 0
        If BrojRedovaWcm > 0 Then
            vOdgovor = RedWcm.Item("BrojDokumenta")
            Return vOdgovor
        Else
            Return 0
        End If
    End Function
    ''' <summary>
    ''' Like TRAZI1, but opens frmGridF2 with a plain code list chosen by KogaTrazim: MatRac, MatVp,
    ''' MatVd, MatKomitent, MatKonto or MatArtikla. FirmaDod is set differently for each list: the
    ''' current firm for "Rac", the article catalog for "A". Any other key does nothing.
    ''' </summary>
    Sub TRAZI2(ByVal KogaTrazim As String)
        Select Case KogaTrazim
            Case "Rac"
                IzabranaSifra = ""
                strRedosled = "Naziv"
                FirmaDod = vlngSIFRA_FIRME
                strSQL = "SELECT Sifra, Naziv, VRac FROM MatRac"
                frmGridF2.ShowDialog()
            Case "Vp"
                IzabranaSifra = ""
                strRedosled = "Naziv"
                FirmaDod = ""
                strSQL = "SELECT Sifra, Naziv FROM MatVp"
                frmGridF2.ShowDialog()
            Case "Vd"
                IzabranaSifra = ""
                strRedosled = "Naziv"
                FirmaDod = ""
                strSQL = "SELECT Sifra, Naziv FROM MatVd"
                frmGridF2.ShowDialog()
            Case "K"
                IzabranaSifra = ""
                strRedosled = "Naziv"
                FirmaDod = ""
                strSQL = "SELECT Sifra, Naziv FROM MatKomitent"
                frmGridF2.ShowDialog()

            Case "Kon"
                IzabranaSifra = ""
                strRedosled = "Naziv"
                FirmaDod = 99999999
                strSQL = "SELECT Sifra, Naziv FROM MatKonto"
                frmGridF2.ShowDialog()
            Case "A"
                IzabranaSifra = ""
                strRedosled = "Naziv"
                FirmaDod = vlngSifarnik
                strSQL = "SELECT Sifra, Naziv, Jm FROM MatArtikla"
                frmGridF2.ShowDialog()
        End Select

    End Sub
    ''' <summary>
    ''' Grows formaVel by the given percentages. Width 400 with 50 gives 600. Height 300 with 20
    ''' gives 360, and Top 100 moves up by half the added height to 70, never above 0. The
    ''' percentage products are Doubles, rounded when stored in Integers.
    ''' </summary>
    Public Sub UvecajFormu(ByVal ProcenatSirina As Integer, ByVal ProcenatVisina As Integer, ByRef formaVel As Form)
        Dim Top, Left, Width, Height As Integer
        Top = formaVel.Top
        Left = formaVel.Left
        Width = formaVel.Width
        Height = formaVel.Height

        Dim NwW, NHe As Integer
        Dim NTop, NLeft As Integer
        NwW = Width + Width * ProcenatSirina / 100 'ako je Width = 10 i ProcenatSirina = 100 ce biti duplo siri
        NHe = Height + Height * ProcenatVisina / 100 'slicno

        If NHe <> Height Then
            NTop = Top - (NHe - Height) / 2
            If NTop < 0 Then NTop = 0
            formaVel.Top = NTop
        End If


        If NLeft <> Left Then
            NLeft = Left - (NwW - Width) / 2
            If NLeft < 0 Then NLeft = 0
            formaVel.Left = NLeft
        End If
        Dim neSizeF As New Size(NwW, NHe)

        formaVel.Size = neSizeF
    End Sub
    ''' <summary>
    ''' Scales a form's controls with the form. FindAllControls records each control's position and
    ''' size as fractions of its parent, plus its font size, keyed by Name. ResizeAllControls later
    ''' applies those fractions to the parents' current sizes and scales the fonts. Both walk
    ''' containers recursively and handle a parent before its children, so each child is laid out
    ''' against its already resized parent. FindAllControls belongs on the layout as designed,
    ''' before any resize.
    ''' </summary>
    Public Class Resizer

        ''' <summary>
        ''' The fractions are relative to the direct parent, so a control at Top 50 in a parent 500
        ''' high stores 0.1.
        ''' </summary>
        Private Structure ControlInfo
            Public name As String
            Public parentName As String
            Public leftOffsetPercent As Double
            Public topOffsetPercent As Double
            Public heightPercent As Double
            Public originalHeight As Integer
            Public originalWidth As Integer
            Public widthPercent As Double
            Public originalFontSize As Single
        End Structure

        'Keep a dictionary of controls
        Dim ctrlDict As New Dictionary(Of String, ControlInfo)

        ''' <summary>
        ''' Records every control below thisCtrl. Dictionary.Add throws on a Name that is already
        ''' present, including an empty Name met twice. The exception is printed to Debug and that
        ''' control is left out. The walk into its children still goes on, because the recursion is
        ''' outside the Try. A second call therefore adds no entries.
        ''' </summary>
        Public Sub FindAllControls(ByVal thisCtrl As Control)
            Dim parentHeight As Object
            Dim parentWidth As Object
            Dim ctlInfo As ControlInfo

            For Each ctrl As Control In thisCtrl.Controls

                'Check whether the current control has a parent, not all do
                Try
                    If Not IsNothing(ctrl.Parent) Then
                        parentHeight = ctrl.Parent.Height
                        parentWidth = ctrl.Parent.Width

                        ctlInfo = New ControlInfo
                        ctlInfo.name = ctrl.Name
                        ctlInfo.parentName = ctrl.Parent.Name
                        ctlInfo.topOffsetPercent = Convert.ToDouble(ctrl.Top) / Convert.ToDouble(parentHeight)
                        ctlInfo.leftOffsetPercent = Convert.ToDouble(ctrl.Left) / Convert.ToDouble(parentWidth)
                        ctlInfo.heightPercent = Convert.ToDouble(ctrl.Height) / Convert.ToDouble(parentHeight)
                        ctlInfo.widthPercent = Convert.ToDouble(ctrl.Width) / Convert.ToDouble(parentWidth)

                        ctlInfo.originalFontSize = ctrl.Font.Size
                        ctlInfo.originalHeight = ctrl.Height
                        ctlInfo.originalWidth = ctrl.Width

                        ctrlDict.Add(ctlInfo.name, ctlInfo)
                    End If
                Catch ex As Exception
                    Debug.Print(ex.Message)
                End Try

                'If control is a container (such as a Panel or GroupBox) then process all controls
                If ctrl.Controls.Count > 0 Then
                    FindAllControls(ctrl)
                End If
            Next
        End Sub
        ''' <summary>
        ''' Applies the stored fractions: a Top fraction of 0.1 in a parent now 800 high puts the
        ''' control at 80, with values truncated by Int. The font scales by the mean of the width
        ''' and height ratios to the recorded size. Width 200 to 300 with the height unchanged gives
        ''' 1.25, so 8 points become 10. Controls missing from the dictionary keep their layout, but
        ''' their children are still visited.
        ''' </summary>
        Public Sub ResizeAllControls(ByVal thisCtrl As Control)
            Dim parentHeight As Object
            Dim parentWidth As Object
            Dim ctlInfo As ControlInfo
            Dim fontSz As Single
            Dim user_font As System.Drawing.Font
            Dim widthRatio As Single
            Dim heightRatio As Single

            For Each ctrl As Control In thisCtrl.Controls

                'Check whether the current control has a parent, not all do
                Try
                    If Not IsNothing(ctrl.Parent) Then
                        parentHeight = ctrl.Parent.Height
                        parentWidth = ctrl.Parent.Width

                        'Try to find this controll in our dictionary
                        'This avoids throwing an exception if a control is found which is not in our Dictionary
                        ctlInfo = New ControlInfo
                        Dim found As Boolean = False
                        Try

                            ' The lookup is by Name only, so two controls with the same Name in
                            ' different containers share the one entry that was recorded.
                            found = ctrlDict.TryGetValue(ctrl.Name, ctlInfo)

                            If found Then
                                ctrl.Width = Int(parentWidth * ctlInfo.widthPercent)
                                ctrl.Height = Int(parentHeight * ctlInfo.heightPercent)

                                ctrl.Top = Int(parentHeight * ctlInfo.topOffsetPercent)
                                ctrl.Left = Int(parentWidth * ctlInfo.leftOffsetPercent)

                                'Resize font first
                                user_font = ctrl.Font

                                widthRatio = ctrl.Width / ctlInfo.originalWidth
                                heightRatio = ctrl.Height / ctlInfo.originalHeight

                                fontSz = (widthRatio + heightRatio) / 2

                                ctrl.Font = New System.Drawing.Font( _
                                        user_font.FontFamily, _
                                        ctlInfo.originalFontSize * fontSz, _
                                        user_font.Style _
                                    )
                            End If

                        Catch ex As Exception
                            'If control is not in our dictionary then ignore it unless it is a container control, if it is a container then ReSizeAllControls
                        End Try
                    End If
                Catch ex As Exception
                End Try

                'If control is a container (such as a Panel or GroupBox) then process all controls
                If ctrl.Controls.Count > 0 Then
                    ResizeAllControls(ctrl)
                End If
            Next
        End Sub

    End Class


End Module
