' Keeps one export invoice in step between its DataRows and the text boxes on three tab pages: one
' header row (Red1 in myTable1), item rows (RedS in myTableS) and one clause row (RedK in
' myTableK). The Prikazi routines copy a row into the boxes. The Upisi routines copy the boxes
' back into the row, add a new row when the matching flag (vbooPostoji, vbooIspravkaS,
' vbooPostojiK) is False, and push the table through its adapter. The header has to be saved
' first, because cmdUpisiZ enables the items tab and runs TabNaslov_Click, which sets vTabela to
' the table used by later lookups and numbering. All state lives in form-level fields: the flags,
' the item count BrojRedovaS and the current item index TekuciRedS.
Option Strict Off
Option Explicit On
Imports System.Data.OleDb
Partial Public Class frmRobFakInos
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Splits each stored date into day, month and year boxes through danmesgod and keeps the whole
    ''' value in DatKal1 to DatKal3. Code lookups use shared fields: set strSifra_cit, call the
    ''' lookup, then read strNaziv_cit or strMesto_cit before the next lookup overwrites them.
    ''' </summary>
    Private Sub PrikaziZaglavlje()
        If vbooPostoji = False Then
            Exit Sub
        End If
        With Red1
            Proknjizen = .Item("Proknjizen")

            Call danmesgod(.Item("DatDokumenta"), dd, mm, gg)
            DatKal1 = .Item("DatDokumenta")
            T1.Text = dd
            T2.Text = mm
            T3.Text = gg
            T4.Text = .Item("Vp") : strSifra_cit = T4.Text : Call VpCit() : lb1.Text = strNaziv_cit
            T5.Text = .Item("Vd") : strSifra_cit = T5.Text : Call VdCit() : lb4.Text = strNaziv_cit
            T6.Text = .Item("Nalog")
            lbKontoA.Text = .Item("KontoA")
            T7.Text = .Item("SifKomitenta") : strSifra_cit = T7.Text : Call KomitentCit() : lb5.Text = strNaziv_cit : lb14.Text = strMesto_cit
            T8.Text = .Item("BrojOtpremnice")
            Call danmesgod(.Item("DatumOtpremnice"), dd, mm, gg)
            DatKal2 = .Item("DatumOtpremnice")
            T9.Text = dd
            T10.Text = mm
            T11.Text = gg
            ' The shipping code is resolved with the same partner lookup as the customer in T7.
            T12.Text = .Item("SifraOtpreme") : strSifra_cit = T12.Text : Call KomitentCit() : lbSifraOtpreme1.Text = strNaziv_cit : lbSifraOtpreme2.Text = strMesto_cit
            T13.Text = .Item("Napomena")
            T14.Text = .Item("NacinPlacanja")
            T15.Text = .Item("Dana")
            Call danmesgod(.Item("DatumValute"), dd, mm, gg)
            DatKal3 = .Item("DatumValute")
            ' The due date appears only as a label, because cmdUpisiZ recomputes it with
            ' RacunajDatumValute on every save.
            lb6.Text = dd & "/" & mm & "/" & gg

            T16.Text = .Item("IndPor")
            T17.Text = .Item("SifraValute")
            T18.Text = .Item("KursValute")
            T19.Text = .Item("Rez1Z")
            T20.Text = .Item("Rez2Z")

        End With
    End Sub

    ''' <summary>
    ''' In correction mode this loads RedS into the item boxes. Otherwise it only puts the default
    ''' account Konto back. Either way it refreshes the row count label and the grid highlight,
    ''' which NalogGrid takes from TekuciRedS.
    ''' </summary>
    Private Sub PrikaziStavke()
        If vbooPostojiS = False Then
            Exit Sub
        End If

        With Me.RedS
            If vbooIspravkaS = True Then
                T23.Text = .Item("Konto")
                strIndikator_cit = ""
                strSifra_cit = T23.Text
                Call KontoCit()


                lb3.Text = strNaziv_cit
                T24.Text = .Item("SifArtikla") : strSifra_cit = T24.Text : Call ArtCit()
                lb9.Text = strNaziv_cit
                lb10.Text = vstrJm
                lb7.Text = vintTb
                ' booPostoji_cit is read as left by the article lookup just before, so the tariff
                ' name is fetched only in that case and lb8 otherwise keeps its old text.
                If booPostoji_cit = True Then
                    strSifra_cit = vintTb
                    Call TbCit()
                    lb8.Text = Zpp
                End If
                T25.Text = .Item("Kolicina")
                T26.Text = .Item("Cena")
                T27.Text = .Item("Rabat")
                T28.Text = .Item("AvansnaS")
                T29.Text = .Item("NetoS")
                T30.Text = .Item("BrutoS")
                T31.Text = .Item("KoletaS")
                T32.Text = .Item("OstaloS")
                T33.Text = .Item("Artikal1")
                T34.Text = .Item("Artikal2")
                T35.Text = .Item("OpisS")
            Else
                T23.Text = Konto
            End If
        End With
        LabelRK.Text = BrojRedovaS
        Call NalogGrid()
    End Sub

    ''' <summary>
    ''' Copies the clause row straight into T40 to T51 once one exists. The net, gross and package
    ''' totals can also come from cmdIzrKolicine.
    ''' </summary>
    Private Sub PrikaziKlazule()
        If vbooPostojiK = False Then
            Exit Sub
        End If
        With RedK
            T40.Text = .Item("NetoK")
            T41.Text = .Item("BrutoK")
            T42.Text = .Item("KoletaK")
            T43.Text = .Item("OstaloK")
            T44.Text = .Item("Paritet")
            T45.Text = .Item("Poreklo")
            T46.Text = .Item("Vozilo")
            T47.Text = .Item("CarinskaTarifa")
            T48.Text = .Item("OpisK")
            T49.Text = .Item("InstrukcijeZaPlacanje")
            T50.Text = .Item("InstrukcijeZaPlacanje1")
            T51.Text = .Item("InstrukcijeZaPlacanje2")
        End With

    End Sub

    ''' <summary>
    ''' Checks run in a fixed order, and the first failure focuses the offending box and stops the
    ''' save.
    ''' </summary>
    Private Sub cmdUpisiZ_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdUpisiZ.Click
        If ProveriDan(Val(T1.Text)) = False Then
            T1.Focus()
            Exit Sub
        End If

        If ProveriMesec(Val(T2.Text)) = False Then
            T2.Focus()
            Exit Sub
        End If
        ' Dates are built as month/day/year strings for DateValue in UpisiZapisZ. For example,
        ' T1=5 and T2=3 give "3/5/" followed by the year box.
        DatKal1 = T2.Text & "/" & T1.Text & "/" & T3.Text
        If ProveriDatum(DatKal1) = False Then
            T3.Focus()
            Exit Sub
        End If

        If ProveriKomitenta(Val(T7.Text)) = False Then
            T7.Focus()
            Exit Sub
        End If
        ' A zero or blank delivery-note day copies all three document-date boxes, so the
        ' delivery-note date defaults to the document date.
        If Val(T9.Text) = 0 Then
            T9.Text = T1.Text
            T10.Text = T2.Text
            T11.Text = T3.Text
        End If
        If ProveriDan(Val(T9.Text)) = False Then
            T9.Focus()
            Exit Sub
        End If
        If ProveriMesec(Val(T10.Text)) = False Then
            T10.Focus()
            Exit Sub
        End If
        DatKal2 = T10.Text & "/" & T9.Text & "/" & T11.Text
        If ProveriDatum(DatKal2) = False Then
            T11.Focus()
            Exit Sub
        End If

        If ProveriKomitenta(Val(T12.Text)) = False Then
            T12.Focus()
            Exit Sub
        End If

        ' Must run before UpisiZapisZ, which stores DateValue(DatKal3). The due date is derived
        ' from the delivery-note date.
        Call RacunajDatumValute(DatKal2)

        Call UpisiZapisZ()
        ' From here on, saving edits Red1 in place instead of adding a second header row.
        Me.vbooPostoji = True
        TabStavke.Enabled = True

        ' Setting SelectedIndex in code does not raise the TabControl Click event. The handler is
        ' therefore called directly to switch vTabela to the items table and load its rows.
        TabNaslov.SelectedIndex = 1
        Call TabNaslov_Click(Nothing, Nothing)

        T23.Focus()
    End Sub

    Private Sub cmdUpisiS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdUpisiS.Click

        '*****************************************StavkeFaktureIzvoz***************************************************************
        If ProveriKonto(Val(T23.Text)) = False Then
            T23.Focus()
            Exit Sub
        End If
        ' The catalog check is skipped when T34 holds text, so an item with a free-text second
        ' article line can be saved without a valid article code.
        If Len(T34.Text) = 0 Then
            If ProveriArtikal(T24.Text) = False Then
                T24.Focus()
                Exit Sub
            End If
        End If
        ' Quantity and price must be nonzero. A negative quantity passes, because T25 also accepts
        ' a minus sign.
        If Val(T25.Text) = 0 Then
            T25.Focus()
            Exit Sub
        End If

        If Val(T26.Text) = 0 Then
            T26.Focus()
            Exit Sub
        End If


        ' Must come before UpisiZapisS, which writes BFV, Rabat and NFV into the row.
        Call Racun()


        Call UpisiZapisS()
        ' After a new item the boxes are cleared for the next one, while the account in T23 stays.
        ' In correction mode the saved values stay on screen.
        If vbooIspravkaS = False Then
            Call BrisiFormuStavke()
        End If
        T24.Focus()
    End Sub

    Private Sub cmdUpisiK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdUpisiK.Click
        Call UpisiZapisK()

        vbooPostojiK = True

        T40.Focus()

    End Sub


    ''' <summary>
    ''' Najveca runs only for a new document whose number in T0 still equals PredlozenBroj; a number
    ''' the user typed skips it. The key columns Firma, Magacin, BrojDokumenta and RB are set only
    ''' on a new row, and RB is 0 for a header.
    ''' </summary>
    Private Sub UpisiZapisZ()
        If vbooPostoji = False Then
            If PredlozenBroj = Val(T0.Text) Then
                Call Najveca(vTabela)
            End If
        End If

        If vbooPostoji = False Then
            Red1 = myTable1.NewRow()
        End If

        With Red1

            If vbooPostoji = False Then
                .Item("Firma") = vlngSIFRA_FIRME
                .Item("Magacin") = vlngSIFRA_RAC
                .Item("BrojDokumenta") = Val(T0.Text)
                .Item("RB") = 0
            End If


            ' DatKal1 and DatKal2 come from cmdUpisiZ and DatKal3 from RacunajDatumValute. An
            ' unparsable string makes DateValue throw before the adapter is reached.
            .Item("DatDokumenta") = DateValue(DatKal1)
            .Item("Vp") = Val(T4.Text)
            .Item("Vd") = Val(T5.Text)
            .Item("Nalog") = Val(T6.Text)
            .Item("SifKomitenta") = Val(T7.Text)
            ' Appending "" turns a Nothing text into an empty string.
            .Item("BrojOtpremnice") = T8.Text & ""
            .Item("DatumOtpremnice") = DateValue(DatKal2)

            .Item("SifraOtpreme") = T12.Text
            .Item("Napomena") = T13.Text & ""
            .Item("NacinPlacanja") = T14.Text & ""
            .Item("Dana") = Val(T15.Text)
            .Item("DatumValute") = DateValue(DatKal3)

            .Item("IndPor") = Val(T16.Text)
            .Item("SifraValute") = Val(T17.Text)
            ' Val reads only the leading number and uses '.' as the decimal point, so "7.5" gives
            ' 7.5 and "7,5" gives 7.
            .Item("KursValute") = CDec(Val(T18.Text))
            .Item("Rez1Z") = T19.Text
            .Item("Rez2Z") = T20.Text

            .Item("DatumS") = Now
            .Item("Korisnik") = vstrKORISNIK
            .Item("NazivTabele") = vTabela
            .Item("KontoA") = lbKontoA.Text
            ' Every save of the header marks it as not posted again, and item and clause saves do
            ' the same.
            .Item("Proknjizen") = False

        End With
        If vbooPostoji = False Then
            myTable1.Rows.Add(Red1)
        End If
        ' Sends either the new row as an insert or the edited Red1 as an update.
        myAdapter1.Update(myTable1)
    End Sub

    ''' <summary>
    ''' The item number RB comes from NajveciRB for this document number and is set only for a new
    ''' row. A corrected item keeps its RB.
    ''' </summary>
    Private Sub UpisiZapisS()

        If vbooIspravkaS = False Then
            RedS = myTableS.NewRow()
        End If
        With RedS
            If vbooIspravkaS = False Then
                .Item("Firma") = vlngSIFRA_FIRME
                .Item("Magacin") = vlngSIFRA_RAC
                .Item("BrojDokumenta") = Val(T0.Text)
                Call NajveciRB(vTabela, Val(T0.Text))
                .Item("RB") = NajRB
            End If
            .Item("Konto") = T23.Text
            .Item("Sifarnik") = vlngSifarnik
            .Item("SifArtikla") = T24.Text
            .Item("Kolicina") = Val(T25.Text)
            .Item("Cena") = Val(T26.Text)
            ' Amounts come from Racun. BrutoVrednost is first set to 0 and then to BFV further
            ' down, so BFV is what gets stored.
            .Item("VPVrednost") = BFV
            .Item("Rabat") = Val(Val(T27.Text))
            .Item("Danap") = 0
            .Item("RabatIznos") = Rabat
            .Item("NetoVrednost") = Val(NFV)
            .Item("Tb") = Val(lb7.Text)
            .Item("BrutoVrednost") = 0
            .Item("DanaP") = 0
            .Item("AvansnaS") = Val(T28.Text)
            .Item("NetoS") = Val(T29.Text)
            .Item("BrutoS") = Val(T30.Text)
            .Item("KoletaS") = Val(T31.Text)
            .Item("OstaloS") = Val(T32.Text)
            .Item("Artikal1") = T33.Text & ""
            .Item("Artikal2") = T34.Text & ""
            .Item("OpisS") = T35.Text & ""
            ' Tax slots 1 to 3 copy the po and pp arrays, with their amounts left at 0.
            .Item("SifraPoreza1") = Val(po(1))
            .Item("Por1") = Val(pp(1))
            .Item("Por1Iznos") = 0
            .Item("SifraPoreza2") = po(2)
            .Item("Por2") = pp(2)
            .Item("Por2Iznos") = 0
            .Item("SifraPoreza3") = po(3)
            .Item("Por3") = pp(3)
            .Item("Por3Iznos") = 0
            ' Slot 4 holds the header currency code and rate from T17 and T18, with BFV as its
            ' amount.
            .Item("SifraPoreza4") = Val(T17.Text)
            .Item("Por4") = Val(T18.Text)
            .Item("Por4Iznos") = BFV
            .Item("BrutoVrednost") = BFV
            .Item("DatumS") = Now
            .Item("Korisnik") = vstrKORISNIK
            .Item("NazivTabele") = vTabela
            .Item("Proknjizen") = False
        End With
        If vbooIspravkaS = False Then
            myTableS.Rows.Add(RedS)
            ' Both counters grow by one, so NalogGrid highlights one row further on.
            BrojRedovaS = BrojRedovaS + 1
            TekuciRedS = TekuciRedS + 1
        End If
        myAdapterC.Update(myTableS)
        vbooPostojiS = True
        Call NalogGrid()

    End Sub

    ''' <summary>
    ''' Deletes only in correction mode with items present. The adapter's Update accepts the
    ''' deletion and removes the row, so row indexes shift down. For example, 3 items viewed at
    ''' index 2 become 2 items shown at index 1.
    ''' </summary>
    Private Sub BrisiZapisS()
        If vbooIspravkaS = True And vbooPostojiS = True Then
            RedS.Delete()
            myAdapterC.Update(myTableS)
            BrojRedovaS = BrojRedovaS - 1
            ' When the last item goes, the boxes are cleared and NalogGrid is not called.
            If BrojRedovaS = 0 Then
                BrisiFormuStavke()
                T24.Focus()
                Exit Sub
            End If
            TekuciRedS = TekuciRedS - 1
            If TekuciRedS < 0 Then TekuciRedS = 0
            RedS = myTableS.Rows.Item(TekuciRedS)
            PrikaziStavke()
        Else
            ' The messages separate being outside correction mode from having no saved document.
            If vbooIspravka = False Then
                MsgBox("Predjite u MOD ZA ISPRAVKU I BRISANJE. Pritisnite F6 !", MsgBoxStyle.Information, "Brisanje stavke")
                Exit Sub
            End If
            If vbooPostoji = False Then
                MsgBox("Dokument (STAVKA) ne postoji !", MsgBoxStyle.Information, "Brisanje stavke")
                Exit Sub
            End If
        End If
    End Sub

    ''' <summary>
    ''' Follows the same new-or-edit pattern as the items. vTabela is at this point the clause table
    ''' set by TabNaslov_Click, and NajveciRB numbers the row against it.
    ''' </summary>
    Private Sub UpisiZapisK()
        If vbooPostojiK = False Then
            RedK = myTableK.NewRow()
        End If
        With RedK
            If vbooPostojiK = False Then
                .Item("Firma") = vlngSIFRA_FIRME
                .Item("Magacin") = vlngSIFRA_RAC
                .Item("BrojDokumenta") = Val(T0.Text)
                Call NajveciRB(vTabela, Val(T0.Text))
                .Item("RB") = NajRB
            End If
            .Item("NetoK") = Val(T40.Text)
            .Item("BrutoK") = Val(T41.Text)
            .Item("KoletaK") = Val(T42.Text)
            .Item("OstaloK") = Val(T43.Text)
            .Item("Paritet") = T44.Text & ""
            .Item("Poreklo") = T45.Text & ""
            .Item("Vozilo") = T46.Text & ""
            .Item("CarinskaTarifa") = T47.Text & ""
            .Item("OpisK") = T48.Text & ""
            .Item("InstrukcijeZaPlacanje") = T49.Text & ""
            .Item("InstrukcijeZaPlacanje1") = T50.Text & ""
            .Item("InstrukcijeZaPlacanje2") = T51.Text & ""

            .Item("DatumS") = Now
            .Item("Korisnik") = vstrKORISNIK
            .Item("NazivTabele") = vTabela
            .Item("Proknjizen") = False
        End With
        If vbooPostojiK = False Then
            myTableK.Rows.Add(RedK)
        End If
        myAdapterM.Update(myTableK)
    End Sub

    ''' <summary>
    ''' Entering correction mode requires at least one saved item. It then shows the last one: with
    ''' 4 items, TekuciRedS becomes 3.
    ''' </summary>
    Private Sub Ispravka()
        If vbooPostojiS = False Then
            MsgBox("STAVKA ne postoji i zato ne mozete uci u MOD ZA ISPRAVKU I BRISANJE !", MsgBoxStyle.Information, "Unosenje dokumenata")
            vintIndexTB.Focus()
            Exit Sub
        End If

        vbooIspravkaS = True
        cmdUnos.Enabled = True
        cmdIspravka.Enabled = False
        lblHELP.Text = TipkeIspravka
        TabStavke.BackColor = Color.DeepPink
        If vbooPostojiS = True Then
            TekuciRedS = BrojRedovaS - 1
            RedS = myTableS.Rows.Item(TekuciRedS)
            Call PrikaziStavke()
        End If
        T23.Focus()

    End Sub

    ''' <summary>
    ''' Leaves T23 untouched, so the account carries over to the next item.
    ''' </summary>
    Private Sub BrisiFormuStavke()
        T24.Text = ""
        T25.Text = ""
        T26.Text = ""
        T27.Text = ""
        T28.Text = ""
        T29.Text = ""
        T30.Text = ""
        T31.Text = ""
        T32.Text = ""
        T33.Text = ""
        T34.Text = ""
        T35.Text = ""
    End Sub

    ''' <summary>
    ''' Clears every control on the page whose type is exactly TextBox, walking backward through the
    ''' page's own Controls. Boxes inside nested containers or of derived types are not reached.
    ''' </summary>
    Private Sub brisiPolja(ByVal Pocetak As Integer, ByVal Kraj As Integer, ByVal Tab As TabPage)
        Dim ImePolja As String, K As Integer
        Dim cntr As Control
        ImePolja = "T"
        For K = Tab.Controls.Count - 1 To 0 Step -1
            cntr = Tab.Controls.Item(K)
            If cntr.GetType Is GetType(TextBox) Then
                cntr.Text = ""
            End If

        Next
    End Sub

    ''' <summary>
    ''' BFV is quantity times price, rounded to two decimals through a "0.00" format string and
    ''' converted back. Rabat is that percent of BFV, rounded the same way, and NFV is the
    ''' difference. For example, quantity 4, price 2.5 and discount 15 give 10.00, 1.50 and 8.50.
    ''' </summary>
    Private Sub Racun()
        BFV = 0
        Rabat = 0
        RadnaCena = 0
        Rabat = 0

        RadnaCena = Val(T26.Text)

        BFV = Format(Val(T25.Text) * RadnaCena, "0.00")
        Rabat = Format(BFV * Val(T27.Text) / 100, "0.00")

        NFV = BFV - Rabat


    End Sub


    ''' <summary>
    ''' Backspace always passes and '[' is always dropped. Other keys are filtered only when the
    ''' form-level ImePolja names T18 or T26 (digits and '.') or T25 (digits, '.' and '-'). The
    ''' filter depends on what ImePolja holds when the key arrives, not on the sender.
    ''' </summary>
    Private Sub T1_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles T0.KeyPress, T24.KeyPress, T25.KeyPress, T26.KeyPress, T23.KeyPress, T20.KeyPress, T19.KeyPress, T18.KeyPress, T17.KeyPress, T7.KeyPress, T15.KeyPress, T13.KeyPress, T14.KeyPress, T16.KeyPress, T8.KeyPress, T9.KeyPress, T10.KeyPress, T11.KeyPress, T12.KeyPress, T5.KeyPress, T4.KeyPress, T6.KeyPress, T1.KeyPress, T2.KeyPress, T3.KeyPress
        Select Case e.KeyChar
            Case Chr(8)
            Case "["
                e.KeyChar = Chr(0)
            Case Else
                If ImePolja = "T18" Or ImePolja = "T26" Then
                    strCeliBrojevi = ".0123456789"
                    If InStr(strCeliBrojevi, CStr(e.KeyChar)) = 0 Then
                        e.KeyChar = Chr(0)
                    End If
                ElseIf ImePolja = "T25" Then
                    strCeliBrojevi = ".-0123456789"
                    If InStr(strCeliBrojevi, CStr(e.KeyChar)) = 0 Then
                        e.KeyChar = Chr(0)
                    End If
                End If
        End Select

    End Sub

    ''' <summary>
    ''' Loads default posting and document types for the current vTabela, with single quotes doubled
    ''' inside the SQL literal. CitajTabelu is expected to fill BrojRedovaW and RedW.
    ''' </summary>
    Private Sub Parametri()
        Dim myTableW As DataTable
        myTableW = New DataTable
        strSQL = "SELECT * FROM RobParametri WHERE Posao = '" & Replace(vTabela, "'", "''") & "'"
        Call CitajTabelu(myTableW, strSQL, " ")
        If BrojRedovaW > 0 Then
            T4.Text = RedW.Item("VP")
            T5.Text = RedW.Item("VD")
            T23.Text = Konto
        End If
    End Sub

    ''' <summary>
    ''' TekuciRedS must be a valid row index, from 0 to the grid's row count minus one, or selecting
    ''' and scrolling throws.
    ''' </summary>
    Private Sub NalogGrid()
        DataGridView1.DataSource = myTableS
        DataGridView1.ClearSelection()
        DataGridView1.Rows(TekuciRedS).Selected = True
        DataGridView1.FirstDisplayedScrollingRowIndex = TekuciRedS
        Call KontoCit()
    End Sub

    ''' <summary>
    ''' Each tab switch points vTabela at that tab's table. Later numbering and parameter lookups
    ''' read vTabela, so the tab has to be selected before its save.
    ''' </summary>
    Private Sub TabNaslov_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabNaslov.Click
        Dim tabName As String

        tabName = TabNaslov.SelectedTab.Name

        If tabName = "TabZaglavlje" Then
            vTabela = "RobFakIzvoz1Z"
            vTabelaP = "RobFakIzvoz1Z"
            T1.Focus()
        End If
        If tabName = "TabStavke" Then
            If vbooPostoji Then
                TabStavke.Enabled = True
            End If
            vTabela = "RobFakIzvoz2S"
            vTabelaP = "RobFakIzvoz2S"
            Call CitajPromeneStavke()
            T23.Focus()
        End If
        If tabName = "TabKlauzule" Then
            If vbooPostoji Then
                TabKlauzule.Enabled = True
            End If
            vTabela = "RobFakIzvoz3K"
            vTabelaP = "RobFakIzvoz3Z"
            Call CitajPromeneKlazule()
            T40.Focus()
        End If

    End Sub

    ''' <summary>
    ''' Adds NetoS, BrutoS and KoletaS over every item row and writes the totals into the clause
    ''' boxes. The user still has to save the clause with cmdUpisiK.
    ''' </summary>
    Private Sub cmdIzrKolicine_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdIzrKolicine.Click
        Dim dblBruto As Double
        Dim dblNeto As Double
        Dim dblKoleta As Double
        For Each Red As DataRow In myTableS.Rows
            dblNeto = dblNeto + Red.Item("NetoS")
            dblBruto = dblBruto + Red.Item("BrutoS")
            dblKoleta = dblKoleta + Red.Item("KoletaS")
        Next
        T40.Text = dblNeto
        T41.Text = dblBruto
        T42.Text = dblKoleta
        T43.Focus()

    End Sub

End Class
