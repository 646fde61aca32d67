''' <summary>
''' Runs the sign-in sequence for the yearly database files and hands control to the form chosen for
''' the user. Load forces US date and number settings and fills the year list from the folder named
''' in a path file. Enter keys then move the user through T0 (year, opens the database), T1 and T2
''' (user and password), T3 (company and its parameter row) and T4 (object). Each step writes shared
''' globals such as putD, Godina, XX, RedW and the v-prefixed settings, which later steps and other
''' forms read. T0 must be confirmed before the lookups in T1–T4, because only T0 opens the
''' connection. cmdOK then saves the choices per computer and shows the user's form. NovGodina
''' creates the next year's file from the current one.
''' </summary>
Public Class frmEVRILIXPrijava
    ''' <summary>
    ''' Win32 call used by ChangeSystemShortDateFormat to switch the input layout; the ANSI alias
    ''' takes the layout identifier as an eight-digit hexadecimal string.
    ''' </summary>
    Private Declare Function LoadKeyboardLayout Lib "user32" Alias _
        "LoadKeyboardLayoutA" (ByVal pwszKLID As String, ByVal flags As Integer) _
        As Long
    ''' <summary>
    ''' Holds the MatFirma lookup for T3 and is disposed in FormClosed; Uzmi, Prov, cmdOK_Click and
    ''' NovGodina_Click declare their own local myTable1 that hides this field.
    ''' </summary>
    Dim myTable1 As New DataTable
    ''' <summary>
    ''' Receives the company's MatParametri row and is cleared right after the values are copied
    ''' out, so the next company's read starts empty.
    ''' </summary>
    Dim myTable1c As New DataTable
    Dim BrojRedova As Integer
    ''' <summary>
    ''' Current row shared by several steps: Uzmi leaves the computer's Parametri row here for
    ''' T1_Enter, the T3 lookup leaves the company row for Slika, and Prov leaves the user row.
    ''' </summary>
    Dim Red1 As DataRow
    Dim putDn As String
    ''' <summary>
    ''' Set in Load and cleared the first time T3 gets focus, so the stored company and object
    ''' defaults fill T3 and T4 only once per form.
    ''' </summary>
    Dim PrviPut As Boolean
    Dim LCID As Integer
    Dim sForm As String
    Dim s As String
    ''' <summary>
    ''' Class name of the form opened after sign-in, taken from the user's Napomena column or
    ''' defaulting to frmEVRILIX.
    ''' </summary>
    Dim PrvaForma As String
    Dim FormaZaPrikaz As Form
    ''' <summary>
    ''' Flag passed to LoadKeyboardLayout so the loaded layout becomes active at once.
    ''' </summary>
    Private Const KLF_ACTIVATE = &H1
    Dim korisnik As Boolean
    ''' <summary>
    ''' Records every control in Load and rescales them on each Resize.
    ''' </summary>
    Private rs As New Resizer
    ''' <summary>
    ''' Optional second line of the path file read by PrikazBaza; it is empty when that line is
    ''' missing.
    ''' </summary>
    Private DrugiRedEVRILIX2005 As String
    ''' <summary>
    ''' Order matters here: the culture and date format are changed before the IsDate test, and
    ''' PrikazBaza must run before DrugiRedEVRILIX2005 is parsed, since PrikazBaza is what fills it.
    ''' </summary>
    Private Sub frmEVRILIXPrijava_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        rs.FindAllControls(Me)
        ChangeSystemShortDateFormat()
        ' "12/31/01" only parses when the month comes first, so this confirms that the forced
        ' M/d/yyyy format took effect; BeginInvoke lets Load finish before the close runs.
        If Not IsDate("12/31/01") Then
            MsgBox("PODESITE FORMAT DATUMA NA  M/d/yyyy  a  Decimalni deo broja odvaja se . (tackom)!", MsgBoxStyle.Information, "Podesite Customize regional options")
            Me.BeginInvoke(New MethodInvoker(AddressOf Me.Close)) ' closed from the program's loop, as in frmGridDok
        End If
        ' These stay disabled until later steps enable them: NovGodina and cmdKorisnik after a
        ' correct password in Prov, cmdOK after a valid object in T4.
        cmdOK.Enabled = False : NovGodina.Enabled = False : cmdKorisnik.Enabled = False
        PrikazBaza() : PrviPut = True
        ' A second line such as "Resize 80 90" yields "80" from characters 8–9 for the width and
        ' "90" from characters 11–12 for the height; any other second line is ignored.
        If DrugiRedEVRILIX2005 <> "" Then
            If Mid(DrugiRedEVRILIX2005, 1, 6) = "Resize" Then
                vSirinaForme = Mid(DrugiRedEVRILIX2005, 8, 2)
                vVisinaForme = Mid(DrugiRedEVRILIX2005, 11, 2)
            End If
        End If
        Me.Show()
    End Sub

    ''' <summary>
    ''' XX is a shared stage flag. 9 closes the form, 1 means a year's database is already open, and
    ''' anything else is treated as a fresh start.
    ''' </summary>
    Private Sub frmEVRILIXPrijava_Activated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Activated
        If XX = 9 Then
            ' raised while the closing main menu's dialog still holds the login, where Mono drops the
            ' close and could not end the program: closed from the program's loop, as in Load
            Me.BeginInvoke(New MethodInvoker(AddressOf Me.Close))
            Exit Sub
        End If
        ' Registers this form as the current one for shared code; PosTex names the last field and
        ' is the upper bound of the F1 and F12 name ranges.
        NazivForme = Me : PosTex = "T4"
        If XX = 1 Then
            If vlngGODINA <> 0 Then
                ' Turns the offset stored at T0 back into a full year, e.g. 24 becomes 2024. Users
                ' at level 0 resume at the user name, all others at the company.
                Me.T0.Text = 2000 + vlngGODINA
                If vbytNIVO = 0 Then
                    Me.T1.Enabled = True
                    Me.T1.Focus()
                Else
                    Me.T3.Enabled = True
                    Me.T3.Focus()
                End If

            End If
        Else
            ListBox1.Enabled = True
            ComputerName = My.Computer.Name
            ' Shows today's date, e.g. 5/3/2024 displays as "05/3/2024".
            Me.Datum.Text = Format(Today, "dd/M/yyyy")
            ProveriLockKeys()
            T1.Focus()
        End If
    End Sub
    
    Private Sub T0_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles T0.Click

    End Sub

    ''' <summary>
    ''' Shared by all five boxes. It records the box in StojiNaTB and its name in ImePolja, which
    ''' Skok, Nazad and TRAZI read, then dispatches on the key and the field name.
    ''' </summary>
    Private Sub T0_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles T0.KeyDown, T1.KeyDown, T2.KeyDown, T3.KeyDown, T4.KeyDown
        StojiNaTB = DirectCast(sender, TextBox) : ImePolja = StojiNaTB.Name
        Select Case e.KeyCode
            Case Keys.Enter
                Select Case ImePolja
                    Case "T0"
                        ' A year must be present and at most four characters long; otherwise focus
                        ' stays in T0.
                        If StojiNaTB.Text = "" Or Len(StojiNaTB.Text) > 4 Then
                            StojiNaTB.Focus() : Exit Sub
                        Else
                            ' Once a year is open (Godina not 0), a different year is refused and
                            ' only the same year can continue.
                            If Godina <> 0 Then If Val(Me.T0.Text) <> Godina Then MsgBox("VEC STE PRIJAVILI GODINU !", MsgBoxStyle.Information, "Obavestenje") : Exit Sub
                            ' Builds the database path from the folder and year, e.g. strDIR &
                            ' "\EVRILIX2024.mdb".
                            putD = strDIR & "\EVRILIX" & Val(Me.T0.Text) & ".mdb"
                            If Not System.IO.File.Exists(putD) Then MsgBox("Ne posotoji baza podataka za zadatu godinu !", MsgBoxStyle.Information, "Obavestenje") : Exit Sub
                            ' Only the first confirmation opens the database. XX is 0 during
                            ' OtvoriBazu and set to 1 afterwards, so Activated treats the database
                            ' as open; a failed open tells the user to type the repair keyword
                            ' handled under T1.
                            If Godina = 0 Then
                                Godina = Val(Me.T0.Text) : XX = 0 : OtvoriBazu()
                                If Not UspesnoOtvorenaBaza Then
                                    MsgBox("Ne mogu da otvorim bazu, otkucajete u Korisnicko ime         greska")
                                End If
                                XX = 1
                                ' Years outside 2007–2030 leave vlngGODINA unchanged and stop
                                ' before Skok, so focus stays on T0 and the list remains enabled.
                                If Val(Me.T0.Text) < 2007 Then Exit Sub
                                If Val(Me.T0.Text) > 2030 Then Exit Sub
                                vlngGODINA = Val(Me.T0.Text) - 2000
                            End If
                            Skok(StojiNaTB)
                            Me.ListBox1.Enabled = False
                        End If
                        Dim InfoBaze As New System.IO.FileInfo(putD)
                        ' Assigning the Double result to Long rounds it to whole kilobytes, e.g.
                        ' 2,048,000 bytes gives 2000 KB. Above 1,500,000 KB the form turns red and
                        ' advises repair and compaction.
                        Dim VelicinaBaze As Long = InfoBaze.Length / 1024
                        Me.Label9.Text = "Velicina baze : " & Format(VelicinaBaze, "0") & " KB"
                        If VelicinaBaze > 1500000 Then
                            Me.BackColor = Color.Red
                            MsgBox("Baza se mnogo uvecala idite u " & vbCrLf & "Maticne - Odravanje baze - Popravka i smanjenje")
                        End If
                    Case "T1"
                        ' Typing "greska" as the user name rebuilds the file at putD through a
                        ' ".COPY" companion and then ends the whole program with End, so the user
                        ' must start again.
                        If Me.T1.Text = "greska" Then
                            Me.Cursor = Cursors.WaitCursor
                            Me.lblHELP.Text = " P O P R A V K A      B A Z E"
                            Me.lblHELP.ForeColor = Color.Red
                            Me.Refresh()
                            Dim BazaIN As String = putD
                            Dim BazaOUT As String = putD & ".COPY"
                            Me.Cursor = Cursors.WaitCursor
                            RekonstrukcijaBaze(BazaIN, BazaOUT)
                            Me.Cursor = Cursors.Default
                            MsgBox("Zavrsen proces")
                            Me.Close() : End
                            Exit Sub
                        End If
                        If StojiNaTB.Text = "" Then
                            StojiNaTB.Focus() : Exit Sub
                        Else
                            Skok(StojiNaTB)
                        End If
                    Case "T2"
                        If StojiNaTB.Text = "" Then
                            StojiNaTB.Focus() : Exit Sub
                        Else
                            ' Prov checks the user name in T1 against the password typed here.
                            Prov()
                        End If
                    Case "T3"
                        If StojiNaTB.Text = "" Then Exit Sub
                        ' CInt(Val(...)) keeps the query numeric, e.g. "12abc" becomes 12; an
                        ' unknown code simply leaves the box as it is.
                        strSQL = "SELECT * FROM MatFirma WHERE Sifra= " & CInt(Val(Me.T3.Text)) & ""
                        CitajTabelu(myTable1, strSQL, " ")
                        BrojRedova = BrojRedovaW
                        If BrojRedova = 0 Then Exit Sub
                        Red1 = RedW
                        Me.T3.Text = Red1("Sifra")
                        Me.lblFirma.Text = Red1("Naziv")
                        ' The company's code, catalog, VAT value, name and invoice type go into
                        ' globals that later forms read.
                        vlngSIFRA_FIRME = Red1("Sifra") : vlngSifarnik = Red1("Sifarnik")
                        vstrPDV_FIRME = Red1("PDV")
                        vstrIME_FIRME = Red1("Naziv")
                        TipFakture = Red1("Rez1")
                        ' Clears the previous company's logo so a company without one shows
                        ' nothing.
                        PictureBox1.Image = Nothing
                        If Not IsDBNull(Red1("Logo")) Then
                            Slika()
                        End If
                        ' Choosing a company disables the new-year and user buttons again until
                        ' the next correct password.
                        NovGodina.Enabled = False : cmdKorisnik.Enabled = False
                        Skok(StojiNaTB)
                        strSQLc = "SELECT * FROM MatParametri WHERE Firma= " & CInt(Val(Me.T3.Text)) & ""
                        CitajTabeluC(myTable1c, strSQLc, " ")
                        ' With no parameter row, only these seven settings are reset to 0; vLager,
                        ' vAnalitika and the others keep their earlier values.
                        If BrojRedovaWc = 0 Then
                            vRabat = 0 : vAvans = 0 : vVp13 = 0 : vAvansnaStavka = 0 : vNalog = 0 : vLDPU = 0 : vDugmeFaktura = 0

                        Else
                            vRabat = RedWc("P1") : vAvans = RedWc("P2") : vVp13 = RedWc("P3")
                            vAvansnaStavka = RedWc("P4")
                            vNalog = RedWc("P5") : vLDPU = RedWc("P6")
                            vLager = RedWc("P7")
                            vAnalitika = RedWc("P8") : vValutnaKlauzula = RedWc("P9")
                            vKontoAvans = RedWc("P10")
                            ' A P10 of 0 falls back to the account 4300.
                            If vKontoAvans = 0 Then vKontoAvans = 4300
                            vKasaRacun = RedWc("P11") : vKasaDuzinaNaziv = RedWc("P12")
                            vDugmeFaktura = RedWc("P13")
                        End If
                        myTable1c.Clear()
                    Case "T4"
                        ' ObjekatMag looks up the object for the chosen company; a zero Prijava
                        ' afterwards stops here, otherwise RedW holds the object row. Only this
                        ' step enables cmdOK.
                        If Val(T4.Text) = 0 Then Exit Sub
                        ObjekatMag(vlngSIFRA_FIRME, Val(T4.Text))
                        If Prijava = 0 Then Exit Sub
                        T4.Text = RedW("Sifra")
                        lblObjekat.Text = RedW("Naziv")
                        T4.Enabled = False : cmdOK.Enabled = True : cmdOK.Focus()


                    Case Else
                        Skok(StojiNaTB)
                End Select

            ' Escape on the first field closes the form; on any other field Nazad handles it.
            Case Keys.Escape
                Select Case ImePolja
                    Case "T0"
                        Me.Close()
                    Case Else
                        Nazad(StojiNaTB)
                End Select
            Case Keys.F1
                Select Case ImePolja
                    Case "T0" To PosTex

                End Select

            ' F2 opens the lookup for T3 or T4, then reruns the Enter handler so the box is
            ' highlighted and its new text is selected.
            Case Keys.F2
                vintIndexTB = StojiNaTB
                Select Case ImePolja
                    Case "T3"
                        vintIndexTB = StojiNaTB
                        TRAZI(e)
                    Case "T4"
                        vintIndexTB = StojiNaTB
                        TRAZI(e)
                End Select
                T1_Enter(StojiNaTB, e)

            ' F8 opens company or object maintenance, then returns focus to the box saved in
            ' vintIndexTB.
            Case Keys.F8
                vintIndexTB = StojiNaTB
                Select Case ImePolja
                    Case "T3"
                        frmMatFirma.ShowDialog()
                    Case "T4"
                        frmMatRac.ShowDialog()
                End Select
                vintIndexTB.Focus()


            Case Keys.F10
                MsgBox("Taster F10 za sada nema funkciju !", MsgBoxStyle.Information, "Obavestenje")

            Case Keys.F12
                Select Case ImePolja
                    ' A string range, so every name from "T0" to "T4" in text order matches, which
                    ' covers all five boxes; F12 acts like Cancel.
                    Case "T0" To PosTex
                        cmdOdustani_Click(cmdOdustani, New System.EventArgs)
                End Select

        End Select
    End Sub
    ''' <summary>
    ''' Selects all text and marks the box yellow. The first time T3 gets focus, Uzmi loads this
    ''' computer's stored row and T3 and T4 are filled with the last company and object used.
    ''' </summary>
    Private Sub T1_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles T1.Enter, T0.Enter, T2.Enter, T4.Enter, T3.Enter
        StojiNaTB = DirectCast(sender, System.Windows.Forms.TextBox)
        StojiNaTB.Select(0, Len(StojiNaTB.Text))
        StojiNaTB.BackColor = Drawing.Color.Yellow
        If PrviPut Then
            If StojiNaTB.Name = "T3" Then
                Uzmi()
                Me.T3.Text = Red1("Firma") : Me.T4.Text = Red1("Objekat")
                PrviPut = False
            End If

        End If
    End Sub
    ''' <summary>
    ''' Finds the Parametri row keyed by the computer name, keeping the key in Param for
    ''' cmdOK_Click. If there is none, it inserts defaults (company 1, object 100, year 2007)
    ''' through the shared myAdapter, and Red1 ends up as either the found row or the new one.
    ''' </summary>
    Private Sub Uzmi()
        Param = ComputerName
        Dim myTable1 As New DataTable
        ' Doubling apostrophes keeps the name inside the SQL literal, e.g. PC'1 becomes 'PC''1'.
        strSQL = "SELECT * FROM Parametri WHERE Parametar ='" & Replace(Param, "'", "''") & "'"
        CitajTabelu(myTable1, strSQL, " ")
        BrojRedova = BrojRedovaW
        Red1 = RedW
        NovRed = myTable1.NewRow
        If BrojRedova = 0 Then
            NovRed("Parametar") = Param : NovRed("Firma") = 1 : NovRed("Objekat") = 100
            NovRed("Godina") = 2007
            NovRed("Korisnik") = " " : NovRed("P1") = 1 : NovRed("P2") = ComputerName : NovRed("P3") = " "
            NovRed("P4") = " " : NovRed("P5") = " "
            myTable1.Rows.Add(NovRed)
            myAdapter.Update(myTable1)
            Red1 = NovRed

        End If

    End Sub
    ''' <summary>
    ''' An unknown user name clears T1 and disables T2. A known user's typed password is checked by
    ''' ProveriLozinku against the stored Lozinka. On success the level and name are stored and the
    ''' next form is prepared but not yet shown.
    ''' </summary>
    Private Sub Prov()
        Dim myTable1 As New DataTable
        strSQL = "SELECT * FROM EVRILIXUser WHERE Korisnik = '" & Replace(Me.T1.Text, "'", "''") & "'"
        CitajTabelu(myTable1, strSQL, " ")
        BrojRedova = BrojRedovaW
        If BrojRedova = 0 Then
            MsgBox("Neispravno korisnicko ime", MsgBoxStyle.Information, "EVRILIX")
            Me.T1.Text = "" : Me.T1.Enabled = True : Me.T1.Focus() : Me.T2.Enabled = False
        Else
            Dim RedDodatni As String = RedW("Napomena") : Red1 = RedW
            If Not ProveriLozinku(T2.Text, Red1("Lozinka").ToString) Then
                MsgBox("Neispravna lozinka", MsgBoxStyle.Information, "EVRILIX")
                Me.T2.Text = "" : Me.T2.Focus()
            Else
                vbytNIVO = Red1("Nivo") : vstrKORISNIK = Me.T1.Text
                Skok(StojiNaTB)
                NovGodina.Enabled = True : cmdKorisnik.Enabled = True
                '********************************        FORMA PROMENJIVA           *********************************
                If Mid(RedDodatni, 1, 3) = "frm" Then
                    PrvaForma = RedDodatni
                Else
                    PrvaForma = "frmEVRILIX"
                End If
                Dim Prefix As String = "Brarimex." : Dim FullName As String : FullName = Prefix & PrvaForma
                ' throwOnError True makes an unknown class name raise an exception instead of
                ' returning Nothing; ignoreCase True lets the name differ in letter case. The
                ' instance is shown later by cmdOK_Click.
                Dim MyType As Type = Type.GetType(FullName, True, True)
                frmForma = CType(Activator.CreateInstance(MyType), System.Windows.Forms.Form)


            End If
        End If
    End Sub
    Private Sub T1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles T1.Leave, T2.Leave, T0.Leave, T4.Leave, T3.Leave

        ' Remembers the box just left so F8 can return focus to it.
        StojiNaTB.BackColor = Drawing.Color.White : vintIndexTB = StojiNaTB
    End Sub

    ''' <summary>
    ''' Rereads the computer's row using the Param set by Uzmi, so T3 must have had focus first. It
    ''' overwrites the row with the current company, object and full year (e.g. 24 becomes 2024) and
    ''' saves it, then shows the user's form modally. When that form closes, T3 is re-enabled so
    ''' another company can be chosen.
    ''' </summary>
    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Dim myTable1 As New DataTable
        strSQL = "SELECT * FROM Parametri WHERE Parametar ='" & Replace(Param, "'", "''") & "'"
        CitajTabelu(myTable1, strSQL, " ")
        BrojRedova = BrojRedovaW
        Red1 = RedW
        Red1("Parametar") = Param : Red1("Firma") = vlngSIFRA_FIRME : Red1("Objekat") = vlngSIFRA_RAC
        Red1("Godina") = vlngGODINA + 2000
        Red1("Korisnik") = " " : Red1("P1") = " " : Red1("P2") = ComputerName : Red1("P3") = " "
        Red1("P4") = " " : Red1("P5") = " "
        myAdapter.Update(myTable1)

        frmForma.ShowDialog()
        T3.Enabled = True : T3.Focus()
    End Sub

    Private Sub T7_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles T0.MouseDoubleClick
        vintIndexTB = StojiNaTB
        ' Treats T0 as the current field before calling the lookup.
        StojiNaTB = DirectCast(sender, TextBox) : ImePolja = StojiNaTB.Name
        TRAZI(e)
    End Sub
    ''' <summary>
    ''' Sets the globals that frmGridF2 reads: the query, ordering by Naziv, and a company filter in
    ''' FirmaDod (empty for companies). A non-empty IzabranaSifra after the dialog is copied into
    ''' the current box.
    ''' </summary>
    Private Sub TRAZI(ByVal e As System.EventArgs)
        Select Case ImePolja
            Case "T3"
                IzabranaSifra = "" : strRedosled = "Naziv" : FirmaDod = ""
                strSQL = "SELECT Sifra, Naziv, Mesto FROM MatFirma" : frmGridF2.ShowDialog()
                If Len(IzabranaSifra) > 0 Then
                    StojiNaTB.Text = IzabranaSifra
                End If
            Case "T4"
                IzabranaSifra = "" : strRedosled = "Naziv" : FirmaDod = vlngSIFRA_FIRME
                strSQL = "SELECT Sifra, Naziv, VRac FROM MatRac" : frmGridF2.ShowDialog()
                If Len(IzabranaSifra) > 0 Then
                    StojiNaTB.Text = IzabranaSifra
                End If
        End Select
    End Sub
    Private Sub NovGodina_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NovGodina.Click
        Dim myTable1 As New DataTable
        Dim tFebruar As String = Val(Me.T0.Text) + 1 & "."
        Me.Label13.Text = tFebruar
        ' The entered code must match a value built from the next year, which is also written to
        ' Label13; any mismatch closes the form.
        If InputBox("Unesite aktivacioni kod", "Legalizacija") <> tFebruar Then MsgBox("Nije odovarajuci kod  !", MsgBoxStyle.Information, "MOZE DOCI DO PROBLEMA!.") : Me.Close() : Exit Sub
        If strDIR = "" Then MsgBox("NESTO NE VALJA U PUTU DO BAZE PODATAKA !", MsgBoxStyle.Information, "Obavestenje") : Exit Sub
        Me.Cursor = Cursors.WaitCursor
        ' Moves to the next year, e.g. 2024 to 2025. If that file already exists, T0 goes back and
        ' nothing is copied.
        Me.T0.Text = Val(Me.T0.Text) + 1
        putDn = strDIR & "\EVRILIX" & Val(T0.Text) & ".mdb"
        If System.IO.File.Exists(putDn) Then Me.T0.Text = Val(Me.T0.Text) - 1 : Me.Cursor = Cursors.Default : MsgBox("GODINA koju zelite da otvorite VEC POSTOJI !", MsgBoxStyle.Information, "Obavestenje") : Exit Sub
        ' Copies the current file, then reopens the connection on the copy, so the deletions below
        ' affect only the new year.
        System.IO.File.Copy(putD, putDn)
        cnADONet1.Close() : cnADONet1.Dispose()
        putD = putDn : OtvoriBazu()
        Dim i As Integer
        ' Slots 1–51 are filled; slot 0 is unused and slot 52 is still Nothing.
        Dim tabele(60) As String
        tabele(1) = "GkKartica"
        tabele(2) = "GkAnalitika"
        tabele(3) = "GkNalog"
        tabele(4) = "GkKarticaAnal"
        tabele(5) = "RobFak"
        tabele(6) = "RobKalv"
        tabele(7) = "RobKalM"
        tabele(8) = "RobIRac"
        tabele(9) = "RobKepuP"
        tabele(10) = "RobMedj"
        tabele(11) = "RobNive"
        tabele(12) = "RobNiveM"
        tabele(13) = "RobOstM"
        tabele(14) = "RobOst"
        tabele(15) = "RobPrijemnice"
        tabele(16) = "RobTrebovanja"
        tabele(17) = "GkBlagajna"
        tabele(18) = "MagOst"
        tabele(19) = "MagPri"
        tabele(20) = "MagOtp"
        tabele(21) = "RobAvans"
        tabele(22) = "RobAvansUsluga"
        tabele(23) = "RobFakUsluga"
        tabele(24) = "RobIZP"
        tabele(25) = "RobKalMKom"
        tabele(26) = "RobKnjigaPR"
        tabele(27) = "RobKpoP"
        tabele(28) = "RobLDPU"
        tabele(29) = "RobPazar"
        tabele(30) = "RobPazarProd"
        tabele(31) = "RobPDVi"
        tabele(32) = "RobPDVu"
        tabele(33) = "RobPopis"
        tabele(34) = "RobPopisKon"
        tabele(35) = "RobPredRac"
        tabele(36) = "RobRadniNalog"
        tabele(37) = "RobTros"
        tabele(38) = "RobZRU"
        tabele(39) = "RobKirFak"
        tabele(40) = "RobFakKredit"
        tabele(41) = "RobKredit"
        tabele(42) = "RobFakInos"
        tabele(43) = "RobKalVCarina"
        tabele(44) = "KasaRacun"
        tabele(45) = "Kompenzacija"
        tabele(46) = "RobFakIzvoz1Z"
        tabele(47) = "RobFakIzvoz2S"
        tabele(48) = "RobFakIzvoz3K"
        tabele(49) = "RobFakKO"
        tabele(50) = "RobFakOBRACUN"
        tabele(51) = "FTPRazmena"

        For i = 1 To 60
            Dim sqlDelete As String = "DELETE * FROM " & tabele(i) & ""
            ' In VB, Nothing compares equal to "", so the first unfilled slot ends the loop. A
            ' missing table is reported and the loop continues.
            If tabele(i) = "" Then Exit For
            mySelectComand.CommandText = sqlDelete : mySelectComand.Connection = cnADONet1
            Try
                Razno = mySelectComand.ExecuteNonQuery()
            Catch ex As Exception
                MsgBox("Nedostaje tabela " & tabele(i), , "Nastavite")
            End Try
        Next
        ' Price records are kept, but their quantity and amount totals are zeroed for the new
        ' year.
        Dim sqlUpdate As String = "UPDATE RobCene SET Ulaz = 0, Izlaz=0, Dug = 0, Pot = 0, NabCena = 0"
        mySelectComand.CommandText = sqlUpdate : mySelectComand.Connection = cnADONet1
        Razno = mySelectComand.ExecuteNonQuery()
        '******************************       KOMPRESIJA BAZE                   ******************************
        Dim BazaIN As String = putD
        Dim BazaOUT As String = putD & ".COPY"
        ' Compacts the new file through a ".COPY" companion.
        RekonstrukcijaBaze(BazaIN, BazaOUT)
        Me.Cursor = Cursors.Default

        MsgBox("GODINA JE OTVORENA.PONOVO SE PRIJAVI.", MsgBoxStyle.Information, "Obavestenje")
        ' Resets the stage flags so the next sign-in starts from scratch, then closes the
        ' connection and disposes the form.
        XX = 0 : Godina = 0 : cnADONet1.Close() : cnADONet1.Dispose()
        Me.Dispose()
    End Sub
    Private Sub cmdOdustani_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOdustani.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Caps Lock shows green and raised when on, red and sunken when off; the NUM text appears only
    ''' while Num Lock is on.
    ''' </summary>
    Private Sub ProveriLockKeys()
        If My.Computer.Keyboard.CapsLock Then
            Me.CapsLock.Text = "CAP" : CapsLock.BorderStyle = Border3DStyle.Raised
            CapsLock.BackColor = Color.Green
        Else
            Me.CapsLock.Text = "CAP" : CapsLock.BorderStyle = Border3DStyle.Sunken
            CapsLock.BackColor = Color.Red
        End If
        If My.Computer.Keyboard.NumLock Then
            Me.numLock.Text = "NUM" : numLock.BorderStyle = Border3DStyle.Raised
        Else
            Me.numLock.Text = "" : numLock.BorderStyle = Border3DStyle.Sunken
        End If
    End Sub
    Private Sub Slika()

        ' The logo bytes are also kept in arrayImageLogo for other forms. The stream is left open
        ' because Image.FromStream needs it for as long as the image is used.
        Dim bajtoviLoga() As Byte = CType(Red1("Logo"), Byte())
        arrayImageLogo = bajtoviLoga

        Dim mstream As New System.IO.MemoryStream(bajtoviLoga)
        With PictureBox1
            .Image = System.Drawing.Image.FromStream(mstream)
            .SizeMode = PictureBoxSizeMode.Zoom
        End With
    End Sub

    Private Sub frmEVRILIXPrijava_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown, Me.KeyDown, MyClass.KeyDown, Me.KeyDown, T0.KeyDown, T1.KeyDown, T2.KeyDown, T3.KeyDown, T4.KeyDown, cmdOK.KeyDown

        ' Refreshes the indicators whenever a lock key is pressed in the form, the boxes or OK.
        If e.KeyCode = Keys.CapsLock Or e.KeyCode = Keys.NumLock Then
            ProveriLockKeys()
        End If

    End Sub

    Private Sub ListBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox1.SelectedIndexChanged
        ' A SelectedIndex of -1 means nothing is selected; either way focus returns to T0.
        If ListBox1.SelectedIndex = -1 Then
        Else
            Me.T0.Text = ListBox1.SelectedItem.ToString()
        End If
        T0.Focus()
    End Sub
    ''' <summary>
    ''' Reads EVRILIX2005.TXT from the working directory: its first line is the database folder and
    ''' its optional second line is the resize setting. It checks a UNC server, then lists the years
    ''' of matching database files and puts the first listed year in T0.
    ''' </summary>
    Private Sub PrikazBaza()

        Direk = System.IO.Directory.GetCurrentDirectory
        Dim tt As String
        Dim n1, i As Integer
        Dim Put2000 As String = Direk & "\EVRILIX2005.TXT"
        If Not System.IO.File.Exists(Put2000) Then MsgBox("Ne posotoji PUTOKAZ DO BAZE ! " & Put2000, MsgBoxStyle.Information, "Obavestenje") : Me.BeginInvoke(New MethodInvoker(AddressOf Me.Close)) : Exit Sub
        Dim objReader As New System.IO.StreamReader(Put2000)
        strDIR = objReader.ReadLine
        Try
            DrugiRedEVRILIX2005 = objReader.ReadLine
        Catch ex As Exception
            DrugiRedEVRILIX2005 = ""
        End Try
        objReader.Close()
        TSPut.Text = strDIR
        Dim st1 As String = ".mdb"
        Dim st As String = "evrilix20"
        Dim ServerIs As String = ""
        If Mid$(strDIR, 1, 2) = "\\" Then
            ' Extracts the server from a UNC path, e.g. "\\srv\share\db" becomes "srv"; an
            ' unreachable server closes the form.
            ServerIs = Replace(strDIR, "\\", "", )
            ServerIs = Mid(ServerIs, 1, InStr(ServerIs, "\") - 1) : Dim RezultatPing As Boolean = My.Computer.Network.Ping(ServerIs)
            If Not RezultatPing Then MsgBox("Server nijena na vezi  " & ServerIs) : Me.BeginInvoke(New MethodInvoker(AddressOf Me.Close)) : Exit Sub
        End If
        Dim SadrzajFolera() As String
        Try
            SadrzajFolera = System.IO.Directory.GetFileSystemEntries(strDIR)
        Catch EX As Exception
            MsgBox("Ne posotoji FOLDER U PUTU DO BAZE ! " & strDIR, MsgBoxStyle.Information, "Obavestenje") : Me.BeginInvoke(New MethodInvoker(AddressOf Me.Close)) : Exit Sub
        End Try
        Me.ListBox1.Items.Clear()
        Me.ListBox1.Sorted = True
        Dim f1 As String
        For Each f1 In SadrzajFolera

            ' A name must contain ".mdb" and "evrilix20", each in all-lower or all-upper case.
            If f1.Contains(st1) Or f1.Contains(st1.ToUpper()) Then
                If f1.Contains(st) Or f1.Contains(st.ToUpper()) Then
                    n1 = f1.Length : n1 = n1 - 7
                    ' Takes the four characters just before ".mdb", e.g. "...\EVRILIX2024.mdb"
                    ' gives "2024"; non-numeric results are skipped.
                    f1 = Mid(f1, n1, 4)
                    If IsNumeric(f1) Then ListBox1.Items.Add(f1)

                End If
            End If
        Next
        i = 0 : Dim PoslednjiIndeks As Object = ListBox1.Items.Count - 1
        ' Swaps each item with its mirror from the end until the indexes meet, e.g. with three
        ' items it swaps 0 and 2 and stops at 1.
        For i = 0 To PoslednjiIndeks
            If (PoslednjiIndeks - i) <= i Then Exit For
            tt = ListBox1.Items.Item(PoslednjiIndeks - i)

            ListBox1.Items.Item(PoslednjiIndeks - i) = ListBox1.Items.Item(i)
            ListBox1.Items.Item(i) = tt
        Next
        If ListBox1.Items.Count > 0 Then T0.Text = ListBox1.Items.Item(0)

    End Sub

    Private Sub cmdKorisnik_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdKorisnik.Click
        frmEVRILIXKorisnik.ShowDialog()
    End Sub
    ''' <summary>
    ''' Forces the en-US culture with "." separators and the US keyboard layout on this thread. When
    ''' StariFormatDatuma differs, it writes M/d/yyyy as the short-date format for the system
    ''' default LCID, which the IsDate test in Load relies on.
    ''' </summary>
    Public Sub ChangeSystemShortDateFormat()
        ' Set culture values.
        System.Threading.Thread.CurrentThread.CurrentCulture = New System.Globalization.CultureInfo("en-US", True)
        ' Set decimal separator
        My.Application.Culture.NumberFormat.NumberDecimalSeparator = "."
        System.Threading.Thread.CurrentThread.CurrentCulture.NumberFormat.CurrencyDecimalSeparator = "."
        ' Set US keyboard.
        Dim KL As String = "00000409"
        LoadKeyboardLayout(KL, KLF_ACTIVATE)

        sNewFormat = "M/d/yyyy"

        ' Get your LCID and current format
        LCID = GetSystemDefaultLCID()
        sForm = GetUserLocaleInfo(LCID, LOCALE_SSHORTDATE)

        ' Set up for new format
        If StariFormatDatuma <> sNewFormat Then

            Call SetLocaleInfo(LCID, LOCALE_SSHORTDATE, sNewFormat)

        End If
    End Sub

    ''' <summary>
    ''' Closes the shared connection and disposes the shared data objects, and clears the shared
    ''' rows, so no state from this sign-in remains after the form closes.
    ''' </summary>
    Private Sub frmEVRILIXPrijava_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        cnADONet1.Close() : cnADONet1.Dispose() : NazivForme.Dispose() : myDataSet.Dispose()
        myTable1.Dispose() : Ee = Nothing : Red1 = Nothing : RedW = Nothing : Red = Nothing
        RedWc = Nothing : RedWM = Nothing : Me.Dispose()
    End Sub


    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Pocetna.ShowDialog()

    End Sub

    ''' <summary>
    ''' A name without a dot gets the entry assembly's name prefixed, e.g. "frmX" becomes "App.frmX"
    ''' when the assembly is App; any exception returns Nothing.
    ''' </summary>
    Public Function CreateObjectInstance(ByVal objectName As String) As Object
        Try
            If (objectName.LastIndexOf(".") = -1) Then
                objectName = System.Reflection.Assembly.GetEntryAssembly().GetName().Name & "." & objectName
            End If
            Return System.Reflection.Assembly.GetEntryAssembly().CreateInstance(objectName)
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

    Private Sub frmEVRILIXPrijava_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        ' Rescales every control recorded in Load to the new form size.
        rs.ResizeAllControls(Me)
    End Sub
End Class
