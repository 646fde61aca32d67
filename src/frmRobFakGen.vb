''' <summary>
''' Maintains the RobFakGen records for the current firm and warehouse. Each record is keyed by
''' customer (T2), shipping recipient (T3) and article (T4) and holds quantity, price, discount,
''' note and account. Entering an article looks the record up through PrikaziZapis, which fills the
''' fields from myTable1 and sets vbooPostoji. Enter on T8 saves through UpisiZapis, which inserts
''' when vbooPostoji is False and otherwise updates the loaded row. PuniGrid refills myTableM with
''' the grid list after each save, delete and activation, and NalogGrid shows it. PageUp, PageDown,
''' Home, End and double-clicking a row step through that list by TekuciRed.
''' </summary>
Public Class frmRobFakGen

#Region "Global varijable"
    ''' <summary>
    ''' Holds at most the one RobFakGen row matching the key PrikaziZapis last queried. UpisiZapis
    ''' and BrisiZapis write changes back through it.
    ''' </summary>
    Dim myTable1 As New DataTable
    ''' <summary>
    ''' The grid list from PuniGrid. TekuciRed indexes its rows for keyboard navigation.
    ''' </summary>
    Dim myTableM As New DataTable
    ''' <summary>
    ''' Red1 is the row being edited (the loaded row or a new one). RedM is the grid row being
    ''' navigated.
    ''' </summary>
    Dim Red1, RedM As DataRow
    Dim BrojRedova, BrojRedovaM As Integer
    Dim gSQL As String

    ''' <summary>
    ''' True when PuniGrid found at least one row. Every navigation key and the grid double-click
    ''' check it first.
    ''' </summary>
    Dim vbooZapisPostoji As Boolean

    ''' <summary>
    ''' BFV is quantity times RadnaCena rounded to two decimals, Rabat is that percentage of BFV,
    ''' and NFV is what remains after the discount.
    ''' </summary>
    Dim RadnaCena, BFV, Rabat, NFV As Double
    ''' <summary>
    ''' Zero-based position in myTableM. PuniGrid resets it to the last row.
    ''' </summary>
    Dim TekuciRed As Integer
    Dim intSelSifra As Integer
    Dim Page As Boolean
    ''' <summary>
    ''' True when the key in T2/T3/T4 matches a stored record. It decides between insert and update
    ''' in UpisiZapis and gates deletion.
    ''' </summary>
    Dim vbooPostoji As Boolean
#End Region


    ''' <summary>
    ''' Fills the header labels from the global firm and warehouse codes. MagCit is called with
    ''' strSifra_cit set to the warehouse code, and strNaziv_cit is read afterwards. The account
    ''' field is prefilled from Konto_mag.
    ''' </summary>
    Private Sub frmRobFakGen_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        NazivForme = Me
        lblFirma.Text = vlngSIFRA_FIRME
        lb0.Text = vstrIME_FIRME

        lblMagacin.Text = vlngSIFRA_RAC
        strSifra_cit = lblMagacin.Text
        MagCit()
        lb2.Text = strNaziv_cit

        T9.Text = Konto_mag

    End Sub

    Private Sub frmRobFakGen_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        NazivForme = Me
        ' vTabela is written into the NazivTabele column on save. vTabelaP builds the report
        ' filter in cmdStampa_Click.
        vTabela = "RobFakGen"
        vTabelaP = "RobFakGen"
        ' Activated also fires when a modal dialog such as the F8 master forms or frmGridF2
        ' closes, so the grid is reloaded after each of them.
        PuniGrid()
    End Sub


    ''' <summary>
    ''' Central key handler for all eight input fields. Enter validates the current field and moves
    ''' on with Skok, Escape moves back, and the other keys handle navigation, lookup, delete and
    ''' close.
    ''' </summary>
    Private Sub T1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) _
    Handles T2.KeyDown, T3.KeyDown, T4.KeyDown, T5.KeyDown, T6.KeyDown, T7.KeyDown, T8.KeyDown, T9.KeyDown
        StojiNaTB = sender
        ImePolja = StojiNaTB.Name
        Dim i As Int64

        Select Case e.KeyCode
            '---------------------------------------------------------------
            Case Keys.Enter
                '***************************************************************
                ' ovaj deo je zajednicki za sve forme - prenosi se u svaku formu
                '***************************************************************
                'Valjanost podataka sto se tice tipa se proverava pre prelaska sa polja u polje
                Select Case ImePolja
                    Case "T9"
                        ' An empty account code keeps the cursor in T9.
                        If Len(StojiNaTB.Text) < 1 Then Exit Sub
                        strSifra_cit = StojiNaTB.Text
                        KontoCit()
                        lb3.Text = strNaziv_cit

                    Case "T2"'---------------------------------------------------------------
                        ' Val of non-numeric or empty text is 0, so such input does not advance.
                        If Val(StojiNaTB.Text) = 0 Then Exit Sub
                        strSifra_cit = StojiNaTB.Text
                        KomitentCit()
                        lb5.Text = strNaziv_cit
                        ' Lb18 shows vintValutaDana as it stands after KomitentCit.
                        Lb18.Text = vintValutaDana
                        If booPostoji_cit = True Then

                            ' A known customer is copied into the shipping field as its default,
                            ' which the user can then overwrite in T3.
                            T3.Text = T2.Text
                            Skok(StojiNaTB)
                        End If
                    Case "T3"'---------------------------------------------------------------
                        If Val(StojiNaTB.Text) = 0 Then Exit Sub
                        strSifra_cit = StojiNaTB.Text
                        KomitentCitOtpreme()
                        lb14.Text = strNaziv_cit
                        If booPostoji_cit = True Then
                            Skok(StojiNaTB)
                        End If

                    Case "T4"'---------------------------------------------------------------
                        If Len(StojiNaTB.Text) = 0 Then Exit Sub
                        ' Article codes are upper-cased before the lookup, so the code is stored
                        ' the same way.
                        StojiNaTB.Text = UCase(StojiNaTB.Text)
                        strSifra_cit = StojiNaTB.Text
                        ArtCit()
                        lb9.Text = strNaziv_cit
                        If booPostoji_cit = True Then
                            '===============================
                            'Brojevi u vrednost (na osnovu ImePolja)
                            i = Val(T2.Text)
                            ' Together with i these form the full key. If no stored record
                            ' matches, PrikaziZapis clears the form with BrisiFormu(4) and leaves
                            ' vbooPostoji False, so the save becomes an insert.
                            Dim g As Int64 = Val(T3.Text)
                            '***************************************************************
                            PrikaziZapis(i, g, StojiNaTB.Text)
                            Skok(StojiNaTB)
                        End If

                    Case "T5" '---------------------------------------------------------------
                        ' Quantity accepts zero and, through the key filter, negative values.
                        ' Izgled is called with 3 here and with 2 for price and discount, as
                        ' PrikaziZapis does when loading.
                        Izgled(StojiNaTB.Name, 3)
                        Skok(StojiNaTB)

                    Case "T6" '---------------------------------------------------------------
                        ' A zero or empty price does not advance.
                        If Val(StojiNaTB.Text) = 0 Then Exit Sub
                        Izgled(StojiNaTB.Name, 2)
                        Skok(StojiNaTB)

                    Case "T7" ' -------------------------------------------------
                        ' Example: quantity 3 and RadnaCena 12.5 give BFV 37.50. A discount of 10
                        ' gives Rabat 3.75, so NFV is 33.75.
                        BFV = Format(Val(T5.Text) * RadnaCena, "0.00")
                        Rabat = Format(BFV * Val(T7.Text) / 100, "0.00")
                        NFV = BFV - Rabat

                        Izgled(StojiNaTB.Name, 2)
                        Skok(StojiNaTB)


                    Case "T8"
                        ' Focus returns to T2 before the save, so the next entry starts from the
                        ' customer. UpisiZapis then refreshes the grid.
                        T8.Enabled = False
                        T2.Enabled = True
                        T2.Focus()
                        UpisiZapis()


                    Case Else
                        Skok(StojiNaTB)
                End Select
                '---------------------------------------------------------------
            Case Keys.Escape
                Select Case ImePolja
                    Case "T2"
                        ' Escape on the first field closes the form. Escape on any other field
                        ' steps back one field.
                        Close()

                    Case Else
                        Nazad(StojiNaTB)
                End Select

            Case Keys.PageUp

                'Ovo omogucava kretanje kroz slog u grid-u u ovoj formi
                If vbooZapisPostoji = False Then Exit Sub
                ' Stops at the first grid row without wrapping.
                If TekuciRed - 1 < 0 Then Exit Sub
                TekuciRed -= 1
                RedM = myTableM.Rows(TekuciRed)
                With RedM
                    PrikaziZapis(.Item("SifKomitenta") _
                        , .Item("SifraOtpreme") _
                        , .Item("SifArtikla"))
                End With
                ' Re-applies selection and highlight to the current field after the fields were
                ' refilled.
                T1_Enter(StojiNaTB, e)

            Case Keys.PageDown
                'Ovo omogucava kretanje kroz slog u grid-u u ovoj formi
                If vbooZapisPostoji = False Then Exit Sub
                ' Stops at the last row. BrojRedovaWM is the row count read after CitajTabeluM.
                If TekuciRed + 1 >= BrojRedovaWM Then Exit Sub
                TekuciRed += 1
                RedM = myTableM.Rows(TekuciRed)
                With RedM
                    PrikaziZapis(.Item("SifKomitenta") _
                        , .Item("SifraOtpreme") _
                        , .Item("SifArtikla"))
                End With
                T1_Enter(StojiNaTB, e)

            Case Keys.Home
                'Ovo omogucava kretanje kroz slog u grid-u u ovoj formi
                If vbooZapisPostoji = False Then Exit Sub
                If TekuciRed < 0 Then Exit Sub
                TekuciRed = 0
                RedM = myTableM.Rows(TekuciRed)
                If TekuciRed >= BrojRedovaWM Then Exit Sub
                With RedM
                    PrikaziZapis(.Item("SifKomitenta") _
                        , .Item("SifraOtpreme") _
                        , .Item("SifArtikla"))
                End With
                T1_Enter(StojiNaTB, e)

            Case Keys.End
                'Ovo omogucava kretanje kroz slog u grid-u u ovoj formi
                If vbooZapisPostoji = False Then Exit Sub
                If TekuciRed < 0 Then Exit Sub
                ' Jumps to the last row, the same position PuniGrid sets.
                TekuciRed = BrojRedovaWM - 1
                RedM = myTableM.Rows(TekuciRed)
                If TekuciRed >= BrojRedovaWM Then Exit Sub
                With RedM
                    PrikaziZapis(.Item("SifKomitenta") _
                        , .Item("SifraOtpreme") _
                        , .Item("SifArtikla"))
                End With
                T1_Enter(StojiNaTB, e)

            Case Keys.F2
                vintIndexTB = StojiNaTB
                TRAZI(e)

            Case Keys.F8

                ' The current field is remembered so focus can return to it after the master form
                ' closes.
                vintIndexTB = StojiNaTB
                Select Case ImePolja
                    Case "T2"
                        frmMatKomitent.ShowDialog()

                    Case "T3"
                        frmMatKomitent.ShowDialog()

                    Case "T4"
                        frmMatArtikla.ShowDialog()
                    Case "T9"
                        frmMatKonto.ShowDialog()
                End Select
                vintIndexTB.Focus()

            Case Keys.F10
                MsgBox("Taster F10 za sada nema funkciju !", MsgBoxStyle.Information, "Obavestenje")

            Case Keys.F11
                'Proveravamo da li ugovor postoji tj. da li imamo uopste slog za brisanje 
                If ImePolja = "T2" Or ImePolja = "T3" Or ImePolja = "T4" Then
                    If vbooPostoji = True Then
                        BrisiZapis()
                        ' vbooPostoji stays True if the user answered No, so the form is left
                        ' untouched.
                        If vbooPostoji = False Then
                            BrisiFormu(0)
                            StojiNaTB.Enabled = False
                            T2.Enabled = True
                            T2.Focus()
                        End If
                    Else
                        MsgBox("Generisana faktur ne postoji!", MsgBoxStyle.Information, "Brisanje fakture")
                    End If
                End If

                'mora ovakav nacin zato sto brise samo slog a ne i liniju na ekranu (ostaje linja sa nepopunjenim poljima)
            Case Keys.F12
                Select Case ImePolja
                    ' A string range test: ImePolja is compared lexically between "T1" and PosTex,
                    ' not numerically.
                    Case "T1" To PosTex
                        cmdKraj_Click(cmdKraj, New System.EventArgs())
                End Select
        End Select
    End Sub

    ''' <summary>
    ''' Loads one record by firm, warehouse, customer, shipping code and article. Single quotes in
    ''' the article code are doubled so the string literal stays intact.
    ''' </summary>
    Private Sub PrikaziZapis(ByRef SifKom As Int64 _
                , ByRef SifOtp As Int64 _
                , ByRef SifArt As String)

        gSQL = "SELECT * FROM RobFakGen WHERE Firma =" & vlngSIFRA_FIRME _
        & " AND Magacin =" & vlngSIFRA_RAC _
        & " AND SifKomitenta= " & SifKom _
        & " AND SifraOtpreme= " & SifOtp _
        & " AND SifArtikla='" & Replace(SifArt, "'", "''") & "' "

        CitajTabelu1(myTable1, gSQL, " ")

        ' BrojRedovaW1 and RedW1 are read as the result count and first row after CitajTabelu1.
        BrojRedova = BrojRedovaW1
        If BrojRedova = 0 Then
            BrisiFormu(4)
            vbooPostoji = False
            Exit Sub
        End If

        Red1 = RedW1
        With Red1
            Try

                T2.Text = .Item("SifKomitenta")
                T3.Text = .Item("SifraOtpreme")
                T4.Text = .Item("SifArtikla")
                T5.Text = .Item("Kolicina")
                Izgled(T5.Name, 3)
                T6.Text = .Item("Cena")
                Izgled(T6.Name, 2)
                T7.Text = .Item("Rabat")
                T8.Text = .Item("Napomena")
                T9.Text = .Item("Konto")
                ' Set only after every field has been filled, so a failing field leaves the
                ' previous value.
                vbooPostoji = True

            Catch myerror As Exception
                MessageBox.Show(myerror.Message, "GRESKA", _
                        MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button3)
                Me.Close()
            Finally

                ' Runs even after an error or an empty result, re-selecting TekuciRed in the grid.
                NalogGrid()
            End Try
        End With

    End Sub

    ''' <summary>
    ''' Saves the form into Red1. For a new key, a fresh row gets the key columns first. Otherwise
    ''' it edits the row PrikaziZapis loaded, so the T4 lookup must have run for the same key before
    ''' T8.
    ''' </summary>
    Private Sub UpisiZapis()

        If vbooPostoji = False Then
            Red1 = myTable1.NewRow
            Red1.Item("Firma") = CInt(Val(lblFirma.Text))
            Red1.Item("Magacin") = CInt(Val(lblMagacin.Text))
            Red1.Item("SifKomitenta") = CInt(Val(T2.Text))
            Red1.Item("SifraOtpreme") = CInt(Val(T3.Text))
            Red1.Item("SifArtikla") = T4.Text
        End If

        With Red1
            Try

                ' CDec fails on empty or non-numeric text, which lands in the Catch and closes the
                ' form. Discount goes through Val, so an empty value becomes 0.
                .Item("Kolicina") = CDec(T5.Text)
                .Item("Cena") = CDec(T6.Text)
                .Item("Rabat") = CDec(Val(T7.Text))
                .Item("Napomena") = T8.Text & ""
                .Item("Konto") = T9.Text

                ' Audit columns are overwritten on every save with the code list, current time,
                ' user and table name.
                .Item("Sifarnik") = vlngSifarnik
                .Item("DatumS") = Now
                .Item("Korisnik") = vstrKORISNIK
                .Item("NazivTabele") = vTabela

                ' Only new rows are added. Edited rows are already in myTable1 and are sent as
                ' updates.
                If vbooPostoji = False Then
                    myTable1.Rows.Add(Red1)
                End If
                myAdapter1.Update(myTable1)

            Catch myerror As Exception
                MessageBox.Show(myerror.Message, "GRESKA", _
                         MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button3)
                Me.Close()
            Finally

                ' Refreshes the grid after both success and failure.
                PuniGrid()
            End Try
        End With

    End Sub

    Private Sub BrisiZapis()
        If vbooPostoji = True Then
            Dim Dgovor As Short
            ' The message box defaults to No, so pressing Enter cancels.
            Dgovor = MsgBox("Da li ste sigurni ?", MsgBoxStyle.Critical + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2 + _
                            MsgBoxStyle.YesNo, "Brisanje fakture za generisanje")
            If Dgovor = MsgBoxResult.No Then Exit Sub

            ' Row 0 is the single row PrikaziZapis loaded for the current key.
            myTable1.Rows(0).Delete()
            myAdapter1.Update(myTable1)
            vbooPostoji = False
            PuniGrid()
            'ovo je dodato da bi se osvezio grid

            If vbooZapisPostoji = True Then NalogGrid()
        End If
    End Sub



    ''' <summary>
    ''' Filters typed characters per field. Backspace always passes. Customer and shipping codes
    ''' take digits only, price and discount take digits and a dot, and quantity also takes a minus.
    ''' Any other key is replaced with an empty character.
    ''' </summary>
    Private Sub T1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles _
T2.KeyPress, T3.KeyPress, T4.KeyPress, T5.KeyPress, T6.KeyPress, T7.KeyPress, T8.KeyPress, T9.KeyPress
        If e.KeyChar = ControlChars.Back Then 'Omogucuje da radi BackSpace
            Exit Sub
        ElseIf e.KeyChar = Chr(91) Then 'Iskljucuje [
            e.KeyChar = ""
        End If

        'Iskljucuje mogucnsot unosa bilo kog karaktera osim za tekst na TB od ImePolja = "T4"
        If ImePolja = "T2" Or ImePolja = "T3" Then
            '(sifra komitenta, sifra rac, konto)
            strCeliBrojevi = "0123456789"
            If InStr(strCeliBrojevi, e.KeyChar) = 0 Then e.KeyChar = ""
        End If
        If ImePolja = "T6" Or ImePolja = "T7" Then
            '(ova samo realni)
            strCeliBrojevi = ".0123456789"
            If InStr(strCeliBrojevi, e.KeyChar) = 0 Then e.KeyChar = ""
        End If
        If ImePolja = "T5" Then
            strCeliBrojevi = ".-0123456789"
            If InStr(strCeliBrojevi, e.KeyChar) = 0 Then e.KeyChar = ""
        End If
    End Sub

    Private Sub T7_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles _
 T2.MouseDoubleClick, T3.MouseDoubleClick, T4.MouseDoubleClick, T7.MouseDoubleClick, T9.MouseDoubleClick
        ' The previous field is saved before StojiNaTB switches to the clicked one.
        vintIndexTB = StojiNaTB
        StojiNaTB = sender
        ImePolja = StojiNaTB.Name

        TRAZI(e)

    End Sub

    Private Sub T1_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles T2.Enter, T3.Enter, T4.Enter, T5.Enter, T6.Enter, T7.Enter, T8.Enter, T9.Enter

        StojiNaTB = sender
        ' Selects the whole text so typing replaces it. The yellow background marks the active
        ' field until Leave resets it.
        StojiNaTB.Select(0, Len(StojiNaTB.Text))
        StojiNaTB.BackColor = System.Drawing.Color.Yellow
        StojiNaTB.Focus()


    End Sub


    Private Sub T1_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T2.Leave, T3.Leave, T4.Leave, T5.Leave, T6.Leave, T7.Leave, T8.Leave, T9.Leave
        ' ***** ovaj deo se ponavlja u svim formama
        StojiNaTB.BackColor = System.Drawing.Color.White
        vintIndexTB = StojiNaTB
    End Sub

    ''' <summary>
    ''' Prepares the shared lookup globals (cleared result, sort column, filter value and query)
    ''' before opening frmGridF2 modally. A code chosen there comes back in IzabranaSifra and is
    ''' copied into the field only when it is non-empty.
    ''' </summary>
    Private Sub TRAZI(ByVal e As System.EventArgs)
        Select Case ImePolja
            Case "T2"
                IzabranaSifra = ""
                strRedosled = "Naziv"
                FirmaDod = ""
                strSQL = "SELECT Sifra, Naziv FROM MatKomitent"
                frmGridF2.ShowDialog()
                If Len(IzabranaSifra) > 0 Then StojiNaTB.Text = IzabranaSifra
                T1_Enter(StojiNaTB, e)   'stavio u slucaju da od MsgBox-a ide direktno na formulu bez da ude u Enter
            Case "T3"
                IzabranaSifra = ""
                strRedosled = "Naziv"
                FirmaDod = ""
                strSQL = "SELECT Sifra, Naziv FROM MatKomitent"
                frmGridF2.ShowDialog()
                If Len(IzabranaSifra) > 0 Then StojiNaTB.Text = IzabranaSifra
                T1_Enter(StojiNaTB, e)   'stavio u slucaju da od MsgBox-a ide direktno na formulu bez da ude u Enter
            Case "T4"
                IzabranaSifra = ""
                strRedosled = "Naziv"
                FirmaDod = vlngSifarnik
                ' The article name shown is Naziv joined with Rezerva, plus the unit column.
                strSQL = "SELECT Sifra, (Naziv & Rezerva) as Naziv, Jm FROM MatArtikla"
                frmGridF2.ShowDialog()
                If Len(IzabranaSifra) > 0 Then StojiNaTB.Text = IzabranaSifra
                T1_Enter(StojiNaTB, e)   'stavio u slucaju da od MsgBox-a ide direktno na formulu bez da ude u Enter

            Case "T9"
                IzabranaSifra = ""
                strRedosled = "Naziv"
                FirmaDod = 99999999
                strSQL = "SELECT Sifra, Naziv FROM MatKonto"
                frmGridF2.ShowDialog()
                If Len(IzabranaSifra) > 0 Then StojiNaTB.Text = IzabranaSifra
                T1_Enter(StojiNaTB, e)

        End Select
    End Sub

    Private Sub DataGridView1_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellDoubleClick
        If vbooZapisPostoji = True Then

            inde = 0
            inde = e.RowIndex
            ' Clicks on the header row give a negative index and are ignored.
            If inde < 0 Then Exit Sub
            ' The underlying DataRow is taken through DataBoundItem rather than by index into
            ' myTableM.
            RedM = DirectCast(DataGridView1.Rows(inde).DataBoundItem, DataRowView).Row

            TekuciRed = inde

            With RedM
                PrikaziZapis(.Item("SifKomitenta") _
                          , .Item("SifraOtpreme") _
                          , .Item("SifArtikla"))
            End With
            StojiNaTB.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Lists this firm and warehouse's records with the customer and shipping names. MatKomitent is
    ''' joined twice under two names, once per code. Because both joins are inner joins, a record
    ''' whose code has no MatKomitent entry is not listed.
    ''' </summary>
    Private Sub PuniGrid()
        gSQL = "SELECT RobFakGen.SifKomitenta, MatKomitent.Naziv as NazivKom, RobFakGen.SifraOtpreme, MatKomitent_1.Naziv as NazivOtp, RobFakGen.SifArtikla FROM (RobFakGen INNER JOIN MatKomitent ON RobFakGen.SifKomitenta = MatKomitent.Sifra) INNER JOIN MatKomitent AS MatKomitent_1 ON RobFakGen.SifraOtpreme = MatKomitent_1.Sifra" _
& " WHERE RobFakGen.Firma = " & vlngSIFRA_FIRME _
& " AND RobFakGen.Magacin =" & vlngSIFRA_RAC _
& " "

        CitajTabeluM(myTableM, gSQL, " ")
        TekuciRed = BrojRedovaWM - 1

        ' NalogGrid is skipped on an empty result because it selects the row at TekuciRed, which
        ' would be -1.
        If BrojRedovaWM = 0 Then
            vbooZapisPostoji = False
        Else
            vbooZapisPostoji = True
            RedM = RedWM
            NalogGrid()
        End If
    End Sub

    Private Sub NalogGrid()
        DataGridView1.DataSource = myTableM
        DataGridView1.ClearSelection()
        ' TekuciRed must be a valid row index here. Callers only reach this with at least one row
        ' in myTableM.
        DataGridView1.Rows(TekuciRed).Selected = True
        DataGridView1.FirstDisplayedScrollingRowIndex = TekuciRed
        'obavezno na osnovu toga se poziva u artikl formu proverava

        KontoCit()

    End Sub


    Private Sub frmRobFakGen_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        'Daje mogucnost da forma bude uvek u donjem desnom uglu
        MinMaxForma(Me)
    End Sub


    Private Sub cmdKraj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdKraj.Click
        Me.Close()
    End Sub

    Private Sub frmRobFakGen_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' ovaj deo se ponavlja u svim formama
        CloseMinForma(Me)

        Me.Dispose()

    End Sub


    ''' <summary>
    ''' Opens the RobFakGen report filtered to this firm and warehouse through a Crystal Reports
    ''' record selection formula built on vTabelaP.
    ''' </summary>
    Private Sub cmdStampa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdStampa.Click
        strUslov = "{" & vTabelaP & ".Firma}=" & vlngSIFRA_FIRME & " and {" & vTabelaP & ".Magacin}= " & vlngSIFRA_RAC & ""

        Dim A_JMBG As New rptRobFakGen
        ' Both connection arguments receive the same value putD.
        A_JMBG.DataSourceConnections.Item(0).SetConnection(putD, putD, False)
        A_JMBG.RecordSelectionFormula = strUslov

        frmStampa.CrystalReportViewer1.DisplayGroupTree = False
        frmStampa.CrystalReportViewer1.ReportSource = A_JMBG
        frmStampa.ShowDialog()
        ' The report object is disposed only after the modal preview closes.
        A_JMBG.Dispose()
    End Sub
End Class
