''' <summary>
''' Enters, edits, deletes and browses documents in table RobNive, where each row holds an article's
''' quantity with an old and a new price, the two resulting values and their difference, keyed by
''' firm, warehouse and document number. Header fields T1 to T10 and item fields T11 to T14 are
''' filled through an Enter-key chain, and Enter on T14 computes the values and writes the row. The
''' loaded rows sit in myTable1, with Red1 as the current row, TekuciRed its index and BrojRedova
''' the count, while vbooIspravka and vbooPostoji select between entry and edit behaviour. Every
''' write first calls IzmenaLagera with "-" for the row's old state, then with "+" for its new
''' state, and then calls FizickiUpis, retrying up to ten times and reversing both calls if it keeps
''' failing. A document must first be loaded by CitajPromene before navigation, editing or deleting
''' can work.
''' </summary>
Public Class frmRobNivelacija

    ''' <summary>
    ''' Rows of the currently loaded document, ordered by RB; the grid binds to this table and every
    ''' navigation key indexes into it.
    ''' </summary>
    Dim myTable1 As New DataTable
    ''' <summary>
    ''' Red1 is the row shown in the item fields and the one every write or delete acts on; DatKal1
    ''' holds the header date as text in month/day/year order.
    ''' </summary>
    Dim Red1 As DataRow, DatKal1$, DatKal2$, DatKal3$
    ''' <summary>
    ''' VS and VN are set only by Racun, as quantity times old price and quantity times new price
    ''' rounded to two decimals, and UpisiZapis stores them unchanged.
    ''' </summary>
    Dim RadnaCenaS#, RadnaCenaN#, VS#, VN#, NV#, VBP#
    ''' <summary>
    ''' vbooIspravka is true in edit mode (F6) and false in entry mode (F5); vbooPostoji is true
    ''' once the loaded document has at least one row.
    ''' </summary>
    Dim vbooIspravka, vbooPostoji As Boolean
    ''' <summary>
    ''' TekuciRed must stay between 0 and BrojRedova - 1, because NalogGrid and the navigation keys
    ''' use it directly as a row index.
    ''' </summary>
    Dim BrojRedova As Integer, TekuciRed As Integer
    Dim gSQL$
    ''' <summary>
    ''' Keeps the form's starting background so Unos and cmdNov_Click can restore it after edit mode
    ''' paints the form PaleGoldenrod.
    ''' </summary>
    Dim BOJA As Color
    ''' <summary>
    ''' Copied from the current row by PrikaziZapis; while it is True, UPISI, BrisiZapis and header
    ''' correction refuse to change anything.
    ''' </summary>
    Dim Proknjizen As Boolean

    ''' <summary>
    ''' Sets the starting focus and the firm and warehouse. Print, edit, new-document and
    ''' header-correction buttons stay disabled until a document has been loaded.
    ''' </summary>
    Private Sub frmRobNivelacija_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        vintIndexTB = T1                            'pocetno stanje
        T0.Text = vlngSIFRA_FIRME                   'firma
        lbl0.Text = vstrIME_FIRME
        T1.Text = Magacin                           'Magacin RACUN
        BOJA = BackColor
        cmdStampa.Enabled = False
        cmdIspravka.Enabled = False
        cmdNov.Enabled = False
        cmdIspravkaZaglavlja.Enabled = False
    End Sub
    ''' <summary>
    ''' Activated runs every time the form regains focus, so the shared table name and the first and
    ''' last item fields are set again here, restoring this form's values in the module-level
    ''' variables.
    ''' </summary>
    Private Sub frmRobNivelacija_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        NazivForme = Me
        vTabela = "RobNive"
        vTabelaP = "RobNive"
        IdiNaTxt = T11
        PosTxt = T14

        ' Runs when the form is opened from a grid to edit an existing document: it loads that
        ' document without going through the Enter-key chain.
        If vIspravkaGrid = True Then                    '  pozvana ispravka preko grid-a
            T0.Text = vlngSIFRA_FIRME
            lbl0.Text = vstrIME_FIRME
            T1.Text = vlngSIFRA_RAC
            strSifra_cit = T1.Text
            MagCit()
            lbl2.Text = strNaziv_cit
            T2.Text = vBrojDokumenta
            ' PredlozenBroj is reset so that the "number already taken" check in CitajPromene does
            ' not fire for a document chosen on purpose.
            PredlozenBroj = 0
            CitajPromene()
            T10.Text = KontoStari
            lblHELP.Text = TipkeUnos
            vIspravkaGrid = False
            vintIndexTB = IdiNaTxt
        End If
        vintIndexTB.Focus()
    End Sub

    ''' <summary>
    ''' Drives the whole form from the keyboard. Enter validates the current field and moves on with
    ''' Skok, Escape steps back with Nazad, the page keys browse rows, and function keys switch
    ''' mode, open lookups or delete. Because one handler serves all fourteen boxes, the field is
    ''' told apart by its Name.
    ''' </summary>
    Private Sub T1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles T1.KeyDown, T2.KeyDown, T3.KeyDown, T4.KeyDown, T5.KeyDown, T6.KeyDown, T7.KeyDown, _
        T8.KeyDown, T9.KeyDown, T10.KeyDown, T11.KeyDown, T12.KeyDown, T13.KeyDown, T14.KeyDown

        StojiNaTB = sender
        ImePolja = StojiNaTB.Name
        Select Case e.KeyCode

            Case Keys.Enter
                Select Case ImePolja
                    Case "T1"
                        ' Only the warehouse already held in vlngSIFRA_RAC is accepted; any other
                        ' code leaves focus in T1.
                        If Val(StojiNaTB.Text) <> vlngSIFRA_RAC Then Exit Sub        'SAMO Jedan Racun
                        strSifra_cit = StojiNaTB.Text
                        MagCit()
                        Konto = Konto_mag
                        lbl2.Text = strNaziv_cit
                        If booPostoji_cit Then
                            Magacin = StojiNaTB.Text
                            Skok(StojiNaTB)
                        Else
                            StojiNaTB.Focus()
                        End If
                        ' Najveca runs whether or not the warehouse was found, and only afterwards
                        ' does focus move to T2.
                        Najveca(vTabela, Magacin)
                        If booPostoji_cit Then T1_Enter(T2, e)
                    Case "T2"
                        If Not IsNumeric(Val(T1.Text)) Then Exit Sub
                        vbooPostoji = False
                        ' A positive number loads that document. For a new number CitajPromene
                        ' leaves vbooPostoji False, so the chain moves on into the header. For an
                        ' existing number, CitajPromene has already moved focus to the item field.
                        If Val(StojiNaTB.Text) > 0 Then
                            CitajPromene()
                            cmdNov.Enabled = True
                            If Not vbooPostoji Then Skok(StojiNaTB)
                        Else
                            StojiNaTB.Text = ""
                        End If
                    Case "T3"
                        ' Only in entry mode is today's date filled in. The year is kept as two
                        ' digits, so for example 2024 is entered as 24.
                        If vbooIspravka = False Then
                            T4.Text = Today.Day
                            T5.Text = Today.Month
                            T6.Text = Today.Year - 2000
                        End If
                        Skok(StojiNaTB)
                    Case "T4"
                        If Val(StojiNaTB.Text) < 1 Or Val(StojiNaTB.Text) > 31 Then Exit Sub
                        Skok(StojiNaTB)
                    Case "T5"
                        If Val(StojiNaTB.Text) < 1 Or Val(StojiNaTB.Text) > 12 Then Exit Sub
                        Skok(StojiNaTB)
                    Case "T6"
                        ' Example: day 5, month 3, year 24 give "3/5/24". IsDate and DateValue
                        ' parse it under the current culture, and a date after today is rejected.
                        DatKal1$ = T5.Text & "/" & T4.Text & "/" & T6.Text   'Datum dokumenta
                        If Not IsDate(DatKal1) Then Exit Sub
                        If DateValue(DatKal1) > Today Then Exit Sub
                        T9.Text = Val(T5.Text)                               'Nalog
                        ' With vNalog = 1 the number is the week of the year followed by a
                        ' two-digit month, so week 10 in March gives "10" & "03" = "1003". With
                        ' vNalog = 2 it copies the previous document's number. Otherwise it is the
                        ' month number alone.
                        If vNalog = 1 Then
                            If Val(T5.Text) < 10 Then T5.Text = "0" & Val(T5.Text)
                            T9.Text = DatePart("ww", DateValue(DatKal1)) & T5.Text
                        ElseIf vNalog = 2 Then
                            T9.Text = vBrojNalogaPrethodnogDokumenta
                        End If
                        Skok(StojiNaTB)
                    Case "T7"
                        If Val(StojiNaTB.Text) = 0 Then Exit Sub            'sifra vp
                        strSifra_cit = StojiNaTB.Text
                        VpCit()
                        lbl1.Text = strNaziv_cit
                        If Not booPostoji_cit Then Exit Sub
                        Skok(StojiNaTB)
                    Case "T8"
                        If Val(StojiNaTB.Text) = 0 Then Exit Sub
                        strSifra_cit = StojiNaTB.Text
                        VdCit()
                        lbl4.Text = strNaziv_cit
                        If Not booPostoji_cit Then Exit Sub
                        Skok(StojiNaTB)
                    Case "T9"
                        If Val(StojiNaTB.Text) = 0 Then Exit Sub
                        Skok(StojiNaTB)
                    Case "T10"
                        If Len(StojiNaTB.Text) < 1 Then Exit Sub
                        strSifra_cit = StojiNaTB.Text
                        KontoCit()
                        lbl5.Text = strNaziv_cit
                        If booPostoji_cit Then
                            Skok(StojiNaTB)
                        End If
                    Case "T11"                                  'Artikal
                        If Len(StojiNaTB.Text) = 0 Then Exit Sub
                        ' The article code is upper-cased before lookup so that typed lower-case
                        ' codes match. The lookups must run in this order, because TbCit reads
                        ' vintTb, which ArtCit has just set.
                        StojiNaTB.Text = UCase(StojiNaTB.Text)
                        strSifra_cit = StojiNaTB.Text
                        ArtCit()
                        lbl9.Text = strNaziv_cit
                        lbl10.Text = vstrJM
                        lbl7.Text = vintTb
                        If Not booPostoji_cit Then Exit Sub
                        Skok(StojiNaTB)
                        strSifra_cit = vintTb
                        TbCit()
                        lbl8.Text = Zpp
                        ' CitCenu reads PaziMag, so it has to be set from T1 first. In entry mode
                        ' CitCenu also pre-fills the old price in T13.
                        PaziMag = Val(T1.Text)
                        CitCenu()
                    Case "T12"
                        If Val(StojiNaTB.Text) = 0 Then Exit Sub
                        Izgled(StojiNaTB.Name, 3)
                        Skok(StojiNaTB)
                    Case "T13"
                        If Val(StojiNaTB.Text) = 0 Then Exit Sub
                        Izgled(StojiNaTB.Name, 2)
                        Skok(StojiNaTB)
                    Case "T14"
                        If Val(StojiNaTB.Text) = 0 Then Exit Sub
                        ' Racun must run before UPISI, because UpisiZapis writes VS and VN, which
                        ' only Racun computes from T12, T13 and T14.
                        Racun()
                        Izgled(StojiNaTB.Name, 2)
                        UPISI()
                    Case Else
                        Skok(StojiNaTB)
                End Select

            Case Keys.Escape
                Select Case ImePolja
                    Case "T1"
                        Close()
                    Case "T2"
                        ' In edit mode Escape on the document number closes the form. In entry
                        ' mode it steps back to the warehouse.
                        If vbooIspravka Then
                            Close()
                        Else
                            Nazad(StojiNaTB)
                        End If
                    Case "T10"
                        If vbooIspravka = False Then
                            MsgBox("Nema nazad", MsgBoxStyle.Information, "Uci u ispravku")
                        Else
                            Nazad(StojiNaTB)
                        End If
                    Case Else
                        ' Escape on T3 does nothing, so the date prefill step cannot be undone
                        ' this way.
                        If ImePolja <> "T3" Then Nazad(StojiNaTB)
                End Select

            ' The four navigation keys need a loaded document. Each one moves TekuciRed, makes
            ' Red1 and KontoStari follow it, and shows the row's item fields with PrikaziZapis(0).
            Case Keys.PageUp
                If Not vbooPostoji Then Exit Sub
                If TekuciRed - 1 < 0 Then Exit Sub
                TekuciRed = TekuciRed - 1
                Red1 = myTable1.Rows(TekuciRed)
                KontoStari = Red1.Item("Konto")
                PrikaziZapis(0)
                T1_Enter(StojiNaTB, e)

            Case Keys.PageDown
                If Not vbooPostoji Then Exit Sub
                If TekuciRed + 1 >= BrojRedova Then Exit Sub
                TekuciRed = TekuciRed + 1
                Red1 = myTable1.Rows(TekuciRed)
                KontoStari = Red1.Item("Konto")
                If vbooIspravka = False Then
                    If TekuciRed >= BrojRedova Then
                        BrisiFormu(11)
                        vintIndexTB.Enabled = False
                        IdiNaTxt.Enabled = True
                        IdiNaTxt.Focus()
                        Exit Sub
                    End If
                End If
                PrikaziZapis(0)
                T1_Enter(StojiNaTB, e)

            Case Keys.Home
                If Not vbooPostoji Then Exit Sub
                If TekuciRed < 0 Then Exit Sub
                TekuciRed = 0
                Red1 = myTable1.Rows(TekuciRed)
                KontoStari = Red1.Item("Konto")
                If TekuciRed >= BrojRedova Then Exit Sub
                PrikaziZapis(0)
                T1_Enter(StojiNaTB, e)

            Case Keys.End
                If Not vbooPostoji Then Exit Sub
                If TekuciRed < 0 Then Exit Sub
                TekuciRed = BrojRedova - 1
                Red1 = myTable1.Rows(TekuciRed)
                KontoStari = Red1.Item("Konto")
                If TekuciRed >= BrojRedova Then Exit Sub
                PrikaziZapis(0)
                T1_Enter(StojiNaTB, e)

            Case Keys.F1                                   'HELP
                Select Case ImePolja
                    Case "T11"
                        vintIndexTB = StojiNaTB
                        ' F1 is handled only on the article field, where the search also receives
                        ' the account in T10.
                        TRAZI1(e, "A", T10.Text)
                End Select

            Case Keys.F2
                vintIndexTB = StojiNaTB
                TRAZI(e)                                    'TRAZI po imenu ili sifri

            ' F5 and F6 switch between entry and edit mode and then return focus to the last field
            ' left.
            Case Keys.F5
                Unos()
                vintIndexTB.Focus()

            Case Keys.F6
                Ispravka()
                vintIndexTB.Focus()

            Case Keys.F8
                vintIndexTB = StojiNaTB
                Select Case ImePolja
                    Case "T1"
                        frmMatRac.ShowDialog()
                    Case "T7"
                        frmMatVp.ShowDialog()
                    Case "T8"
                        frmMatVd.ShowDialog()
                    Case "T10"
                        frmMatKonto.ShowDialog()
                    Case "T11"
                        frmMatArtikla.ShowDialog()
                End Select
                vintIndexTB.Focus()

            Case Keys.F10
                MsgBox("Taster F10 za sada nema funkciju !", MsgBoxStyle.Information, "Obavestenje")

            Case Keys.F11
                ' Deleting needs an existing document. BrisiZapis itself also requires edit mode.
                If vbooPostoji Then
                    BrisiZapis()
                Else
                    MsgBox("Nivelacija ne postoji!", MsgBoxStyle.Information, "Brisanje nivelacije")
                End If
            Case Keys.F12
                Select Case ImePolja
                    Case StojiNaTB.Name
                        ' ImePolja is always StojiNaTB.Name here, so F12 closes the form from any
                        ' field.
                        cmdKraj_Click(cmdKraj, New System.EventArgs)
                End Select
        End Select
    End Sub

    ''' <summary>
    ''' Loads all rows of the document given by firm, warehouse T1 and number T2. When there are no
    ''' rows, defaults are taken from Parametri and the document counts as new. Otherwise the last
    ''' row becomes current, the header is shown and focus goes to the item field IdiNaTxt.
    ''' </summary>
    Private Sub CitajPromene()
        gSQL$ = "SELECT * FROM RobNive WHERE Firma =" & vlngSIFRA_FIRME & " AND Magacin =" & CInt(Val(T1.Text)) & " AND BrojDokumenta =" & CInt(Val(T2.Text)) & " ORDER BY RB"
        CitajTabelu1(myTable1, gSQL$, " ")
        BrojRedova = BrojRedovaW1
        TekuciRed = BrojRedova - 1
        If BrojRedova < 1 Then          ' NEMA REDOVA
            Parametri()
            vbooPostoji = False
            Exit Sub
        Else
            vbooPostoji = True
            ' Reaching a proposed number that already has rows means the number is in use. Input
            ' is sent back to the warehouse field without showing the rows.
            If Val(T2.Text) = PredlozenBroj Then    'dokument vec u upotrebi? 
                MsgBox("Ovaj broj dokumenta je vec neko zauzeo  !", MsgBoxStyle.Information, "Obavestenje")
                T2.Enabled = False
                T1.Enabled = True
                T1.Focus()
                Exit Sub
            End If
            Red1 = myTable1.Rows(TekuciRed)
            KontoStari = Red1.Item("Konto")
            cmdNov.Enabled = True
            cmdIspravka.Enabled = True
            cmdStampa.Enabled = True
        End If
        ' PrikaziZapis(1) fills the header but clears the item fields, so an existing document
        ' opens ready for a new item.
        PrikaziZapis(1)
        StojiNaTB.Enabled = False
        IdiNaTxt.Enabled = True
        IdiNaTxt.Focus()
    End Sub

    ''' <summary>
    ''' Copies Red1 to the screen. The header part is refreshed only outside edit mode, so header
    ''' edits typed in edit mode are not overwritten while browsing. With q = 0 the item fields and
    ''' their lookups are filled too; any other q clears them. Any exception reports the error and
    ''' closes the form.
    ''' </summary>
    Private Sub PrikaziZapis(ByVal q As Integer)
        If Not vbooPostoji Then Exit Sub
        Try
            With Red1
                Proknjizen = .Item("Proknjizen")
                If Not vbooIspravka Then
                    danmesgod(.Item("DatDokumenta"), dd, mm, gg)
                    DatKal1 = .Item("DatDokumenta")
                    T4.Text = dd 'Dan
                    T5.Text = mm 'Mesec
                    T6.Text = gg 'Godina
                    T3.Text = .Item("BrojDokDrugi").ToString
                    T8.Text = .Item("Vd")
                    strSifra_cit = T8.Text
                    VdCit()
                    lbl4.Text = strNaziv_cit
                    T9.Text = .Item("Nalog")
                    T7.Text = .Item("Vp")
                    strSifra_cit = T7.Text
                    VpCit()
                    lbl1.Text = strNaziv_cit
                    T10.Text = .Item("Konto")
                End If
                If q = 0 Then                               'PrikaziSTAVKE
                    T10.Text = .Item("Konto")
                    strIndikator_cit = ""
                    strSifra_cit = T10.Text
                    KontoCit()
                    lbl5.Text = strNaziv_cit
                    T11.Text = .Item("SifArtikla")
                    strSifra_cit = T11.Text
                    ArtCit()
                    lbl9.Text = strNaziv_cit
                    lbl10.Text = vstrJM
                    lbl7.Text = vintTb
                    ' Price and stock lookups run only when the article was found, so an unknown
                    ' code leaves lbl8, lbl11 and the cost fields unchanged.
                    If booPostoji_cit Then
                        strSifra_cit = vintTb
                        TbCit()
                        lbl8.Text = Zpp
                        PaziMag = Val(T1.Text)
                        CitCenu()
                    End If
                    T12.Text = .Item("Kolicina")
                    Izgled(T12.Name, 3)
                    T13.Text = .Item("VpCenaS")
                    Izgled(T13.Name, 2)
                    T14.Text = .Item("VpCenaN")
                    Izgled(T14.Name, 2)
                Else
                    T11.Text = ""
                    T12.Text = ""
                    T13.Text = ""
                    T14.Text = ""
                    lbl12.Text = ""
                End If
            End With
        Catch ex As Exception
            vIspravkaGrid = False
            MsgBox(ex.Message, , "upozorenje!!!")
            Close()
        End Try
        ' The row count label and the grid selection are refreshed even when no item fields were
        ' shown.
        LabelRK.Text = BrojRedova
        NalogGrid()
    End Sub

    ''' <summary>
    ''' Writes the item typed in T11 to T14. A booked document is refused, and in edit mode there
    ''' must be a current row. After a write in entry mode the item part of the form is cleared for
    ''' the next item, while the header stays.
    ''' </summary>
    Private Sub UPISI()
        If Proknjizen = True Then
            MessageBox.Show("Ovaj dokument je proknjizen u glavnoj knjizi, ne mozete ga menjati!", "UPOZORENJE", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button3)
            vintIndexTB.Focus()
        Else
            If vbooIspravka And Not vbooPostoji Then MsgBox("Promenite MOD F5/F6 !", MsgBoxStyle.Information, "Upisivanje stavke") : Exit Sub
            UpisiZapis()
            PosTxt.Enabled = False
            IdiNaTxt.Enabled = True
            IdiNaTxt.Focus()
            If Not vbooIspravka Then
                BrisiFormu(12)                  'Brisanje sve osim zaglavlja
                lbl9.Text = "" '  Naziv artikla
                lbl10.Text = ""
                lbl11.Text = ""
                lbl12.Text = ""
            End If
        End If
    End Sub

    ''' <summary>
    ''' Builds or updates Red1 from the form and adjusts stock around the change. In edit mode the
    ''' old row's effect is taken off first. Then the new row's effect is added and FizickiUpis is
    ''' called, retrying until Greska clears or ten attempts have been made.
    ''' </summary>
    Private Sub UpisiZapis()
        Dim red2 As DataRow

        If Not vbooPostoji Then
            ' For a new document still on the proposed number, Najveca is called again just before
            ' writing.
            If PredlozenBroj = Val(T2.Text) Then Najveca(vTabela, Magacin)
        End If

        If vbooIspravka Then
            PaziMag = Val(T1.Text)
            KojiMag = 0
            PaziKonto = KontoStari
            ' NapuniCenu reads Red1 before its fields are overwritten below, so c_Stari captures
            ' the row as it was stored. Reversing the order would subtract the new values instead
            ' of the old ones.
            NapuniCenu()
            IzmenaLagera("-")                                       'CFajl.c <> celovit record
            If Ispravno = False Then Close() : Exit Sub                'Greska u izmeni lagera
            c_Stari = c
        End If

        If Not vbooIspravka Then Red1 = myTable1.NewRow
        ' red2 refers to the same DataRow object as Red1, so assignments through red2 change Red1.
        red2 = Red1
        With red2
            If Not vbooIspravka Then                        'PRAVIM NOVI ZAPIS 
                .Item("Firma") = vlngSIFRA_FIRME
                .Item("Magacin") = Val(T1.Text)
                .Item("BrojDokumenta") = Val(T2.Text)
                ' NajveciRB sets NajRB, which becomes this row's sequence number within the
                ' document.
                NajveciRB(vTabela, Magacin, Val(T2.Text))
                .Item("RB") = NajRB
                cmdIspravka.Enabled = True
                cmdStampa.Enabled = True
            End If
            .Item("DatDokumenta") = DateValue(DatKal1)
            .Item("BrojDokDrugi") = T3.Text & " "           'BROJ DRUGOG DOKUMENTA
            .Item("Konto") = T10.Text
            ' KontoStari now follows the new account, so a later edit of this row reverses it
            ' under the account it was last written with.
            KontoStari = Red1.Item("Konto")                 'DA PREKNJIZIMO STARI KONTO
            Konto = Red1.Item("Konto")
            .Item("Vd") = Val(T8.Text)
            .Item("Nalog") = Val(T9.Text)
            .Item("Vp") = Val(T7.Text)
            .Item("Sifarnik") = vlngSifarnik

            .Item("SifArtikla") = T11.Text
            .Item("Kolicina") = CDec(T12.Text)
            .Item("VpCenaS") = CDec(T13.Text)
            .Item("VredStara") = VS
            .Item("NabVrednost") = 0
            .Item("MarzaIznos") = 0

            .Item("VpCenaN") = CDec(T14.Text)
            .Item("VredNova") = VN
            ' Worked example: quantity 4, old price 12.50 and new price 15.00 give VredStara
            ' 50.00, VredNova 60.00 and Razlika 10.00.
            .Item("Razlika") = VN - VS

            .Item("Tb") = vintTb
            .Item("SifraPoreza1") = Val(po(1))
            .Item("Por1") = Val(pp(1))
            .Item("Por1Iznos") = 0
            .Item("SifraPoreza2") = po(2)
            .Item("Por2") = pp(2)
            .Item("Por2Iznos") = 0
            .Item("SifraPoreza3") = po(3)
            .Item("Por3") = pp(3)
            .Item("Por3Iznos") = 0
            .Item("SifraPoreza4") = po(4)
            .Item("Por4") = pp(4)
            .Item("Por4Iznos") = 0
            .Item("DatumS") = Now
            .Item("Korisnik") = vstrKORISNIK
            .Item("NazivTabele") = vTabela
            .Item("Proknjizen") = False
        End With

        ' The new state is applied under the new account in Konto; c_Novi keeps it so it can be
        ' reversed if writing fails.
        PaziMag = Val(T1.Text)
        KojiMag = 0
        PaziKonto = Konto
        NapuniCenu()
        IzmenaLagera("+")                                       'CFajl.c <> celovit record
        If Ispravno = False Then Close() : Exit Sub                'Greska u izmeni lagera
        c_Novi = c
        red2 = Nothing
        ' Only a newly created row is added to the table. It becomes the last row and the current
        ' one.
        If vbooIspravka = False Then
            myTable1.Rows.Add(Red1)
            BrojRedova = BrojRedova + 1
            TekuciRed = BrojRedova - 1
        End If
        Gre = 0
greska11111:
        ' Each attempt rechecks the proposed number and copies T2 into the row again, in case
        ' Najveca changed it.
        If vbooIspravka = False Then
            If Not vbooPostoji Then
                If PredlozenBroj = Val(T2.Text) Then Najveca(vTabela, Magacin) : Red1.Item("BrojDokumenta") = Val(T2.Text)
            End If
        End If
        FizickiUpis(myTable1)
        If Ispravno = False Then Close() : Exit Sub 'Greska u fizickom upisu
        Gre = Gre + 1
        ' After ten attempts, or as soon as Greska is False, control leaves the loop.
        If Gre = 10 Then GoTo greska11119
        If Greska = True Then GoTo greska11111
greska11119:
        ' After ten failed attempts both stock changes are undone, each with the opposite sign of
        ' its earlier call, and the form is closed.
        If Gre = 10 Then
            If vbooIspravka Then
                c = c_Stari
                IzmenaLagera("+")
                If Ispravno = False Then Close()  'Greska u izmeni lagera
            End If
            c = c_Novi
            IzmenaLagera("-")
            If Ispravno = False Then Close()  'Greska u izmeni lagera
            MessageBox.Show("Ne moze upis promena", "GRESKA", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button3)
            Ispravno = False
            Close()
            Exit Sub
        End If
        LabelRK.Text = BrojRedova
        vbooPostoji = True
        NalogGrid()
        If PromDok Then MsgBox(PromenaDokumenta, MsgBoxStyle.Information, "Obavestenje")
    End Sub

    ''' <summary>
    ''' Deletes the current row in edit mode. Its stock effect is reversed, the row is deleted and
    ''' written with up to ten attempts, and on failure the reversal is re-applied.
    ''' </summary>
    Private Sub BrisiZapis()
        If Proknjizen = True Then
            MessageBox.Show("Ovaj dokument je proknjizen u glavnoj knjizi, ne mozete ga menjati!", "UPOZORENJE", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button3)
            vintIndexTB.Focus()
        Else

            If vbooIspravka And vbooPostoji Then
                PaziMag = Val(T1.Text)
                KojiMag = 0
                PaziKonto = KontoStari
                NapuniCenu()
                IzmenaLagera("-")                                       'CFajl.c <> celovit record
                If Ispravno = False Then Close() : Exit Sub                           'Greska u izmeni lagera
                c_Stari = c
                Red1.Delete()
                Gre = 0
BrisanjeStarog2:
                FizickiUpis(myTable1)
                If Ispravno = False Then Close() : Exit Sub           'Greska u fizickom upisu
                Gre = Gre + 1
                If Gre = 10 Then GoTo BrisanjeStarog29
                If Greska = True Then GoTo BrisanjeStarog2
BrisanjeStarog29:
                If Gre = 10 Then
                    c = c_Stari
                    IzmenaLagera("+")
                    If Ispravno = False Then Close()  'Greska u izmeni lagera
                    MessageBox.Show("Ne moze upis promena", "GRESKA", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button3)
                    Ispravno = False
                    Close()
                    Exit Sub
                End If
                BrojRedova = BrojRedova - 1
                ' With no rows left, the form resets to enter a new document from the warehouse
                ' field.
                If BrojRedova = 0 Then  'obrisan je poslednji zapis pa formu treba pripremiti za unos novog
                    vbooPostoji = False
                    BrisiFormu(2)
                    Unos()
                    cmdStampa.Enabled = False
                    cmdIspravka.Enabled = False
                    cmdNov.Enabled = False
                    cmdIspravkaZaglavlja.Enabled = False
                    StojiNaTB.Enabled = False
                    T1.Enabled = True
                    T1.Focus()
                    Exit Sub
                End If
                ' Otherwise the previous row becomes current. Example: with three rows and the
                ' last one (index 2) deleted, BrojRedova becomes 2 and TekuciRed 1. Deleting index
                ' 0 is clamped to 0.
                TekuciRed = TekuciRed - 1
                If TekuciRed < 0 Then TekuciRed = 0
                Red1 = myTable1.Rows(TekuciRed)
                KontoStari = Red1.Item("Konto")
                PrikaziZapis(0)

            ElseIf Not vbooIspravka Then
                MsgBox("Predjite u MOD ZA ISPRAVKU I BRISANJE. Pritisnite F6 !", MsgBoxStyle.Information, "Brisanje stavke")
                Exit Sub
            ElseIf Not vbooPostoji Then
                MsgBox("Dokument (STAVKA) ne postoji !", MsgBoxStyle.Information, "Brisanje stavke")
            End If
        End If
    End Sub

    ''' <summary>
    ''' VS and VN pass through Format with "0.00", so the stored values are rounded to two decimals.
    ''' </summary>
    Private Sub Racun()                     'IZRACUNAVANJE CENA
        RadnaCenaS = Val(T13.Text)          'Stara cena
        VS = Format(Val(T12.Text) * RadnaCenaS, "0.00")  'Stara vrednost
        RadnaCenaN = Val(T14.Text)          'Nova cena
        VN = Format(Val(T12.Text) * RadnaCenaN, "0.00")  'Nova vrednost
    End Sub

    ''' <summary>
    ''' Reads stock and price for the warehouse in PaziMag, the account in T10 and the article in
    ''' T11. The stock goes to lbl11, and only in entry mode the price becomes the suggested old
    ''' price in T13.
    ''' </summary>
    Private Sub CitCenu()
        c.Firma = vlngSIFRA_FIRME
        c.Magacin = PaziMag
        c.Konto = T10.Text
        c.SifArtikla = T11.Text

        CitajCenu()
        lbl11.Text = vStanje                        'Stanje

        If vbooIspravka = False Then
            T13.Text = vCena
            Izgled("T13", 2)
        End If
    End Sub

    ''' <summary>
    ''' Fills c from Red1 for IzmenaLagera. The warehouse and account come from PaziMag and
    ''' PaziKonto, so callers must set these first. The price is the row's new price and Dug is its
    ''' Razlika, while the other amounts are zero.
    ''' </summary>
    Private Sub NapuniCenu()
        With Red1
            c.Firma = .Item("Firma")
            c.Magacin = PaziMag
            c.Konto = PaziKonto
            c.SifArtikla = .Item("SifArtikla")
            c.DatVeliko = .Item("DatDokumenta")
            c.CenaVeliko = .Item("VpCenaN")

            c.Ztv = 0
            c.Ulaz = 0
            c.Postoji = True
            c.Izlaz = 0
            c.Dug = .Item("Razlika")                 'Nema uticaja na promenu lagera
            c.Pot = 0
            c.NabCena = 0
            c.Bpos = 0
            c.Imar = 0
            c.Omar = 0
            c.MarzaIznos = 0
            c.Sifarnik = vlngSifarnik
            c.Korisnik = vstrKORISNIK
        End With
    End Sub


    ''' <summary>
    ''' Rebinds the grid to myTable1, then selects the row at TekuciRed and scrolls to it; TekuciRed
    ''' must be a valid grid row index.
    ''' </summary>
    Private Sub NalogGrid()
        DataGridView1.DataSource = myTable1
        With DataGridView1
            .ClearSelection()
            .Rows(TekuciRed).Selected = True
            .FirstDisplayedScrollingRowIndex = TekuciRed
        End With
        KontoCit()
    End Sub

    Private Sub T1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles _
        T1.KeyPress, T2.KeyPress, T3.KeyPress, T4.KeyPress, T5.KeyPress, T6.KeyPress, T7.KeyPress, T8.KeyPress, T9.KeyPress, _
        T10.KeyPress, T11.KeyPress, T12.KeyPress, T13.KeyPress, T14.KeyPress
        ' Backspace always passes, and "[" is always blocked. ImePolja is set by KeyDown, which
        ' fires before KeyPress for the same key.
        If e.KeyChar = vbBack Then GoTo kraj
        If e.KeyChar = "[" Then e.KeyChar = Chr(0)
        If ImePolja = "T1" Or ImePolja = "T2" Or ImePolja = "T2" Or ImePolja = "T3" Or _
           ImePolja = "T4" Or ImePolja = "T5" Or ImePolja = "T6" Or ImePolja = "T7" Or _
           ImePolja = "T8" Or ImePolja = "T9" Then
            ' Header fields accept only digits. A rejected key is replaced by Chr(0), so nothing
            ' is inserted.
            strCeliBrojevi = "0123456789"
            If InStr(strCeliBrojevi, e.KeyChar) = 0 Then e.KeyChar = Chr(0)
        End If
        If ImePolja = "T12" Then
            ' Quantity also allows a minus sign and a decimal point, whereas prices allow a
            ' decimal point but no sign. T10 and T11 are not filtered here.
            strCeliBrojevi = "-.0123456789"
            If InStr(strCeliBrojevi, e.KeyChar) = 0 Then e.KeyChar = Chr(0)
        End If
        If ImePolja = "T13" Or ImePolja = "T14" Then
            strCeliBrojevi = ".0123456789"
            If InStr(strCeliBrojevi, e.KeyChar) = 0 Then e.KeyChar = Chr(0)
        End If
kraj:
    End Sub

    ''' <summary>
    ''' Also called directly from code to move focus: it records the box as StojiNaTB, selects its
    ''' whole text and highlights it yellow.
    ''' </summary>
    Private Sub T1_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
        T1.Enter, T2.Enter, T3.Enter, T4.Enter, T5.Enter, T6.Enter, T7.Enter, T8.Enter, _
        T9.Enter, T10.Enter, T11.Enter, T12.Enter, T13.Enter, T14.Enter
        StojiNaTB = sender
        StojiNaTB.Select(0, Len(StojiNaTB.Text))
        StojiNaTB.BackColor = Color.Yellow
        StojiNaTB.Focus()
    End Sub

    Private Sub T1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
        T1.Leave, T2.Leave, T3.Leave, T4.Leave, T5.Leave, T6.Leave, T7.Leave, T8.Leave, _
        T9.Leave, T10.Leave, T11.Leave, T12.Leave, T13.Leave, T14.Leave
        StojiNaTB.BackColor = Color.White
        ' Remembers the last field left, so that after F5, F6, F8 or a lookup, focus can return to
        ' it.
        vintIndexTB = StojiNaTB
    End Sub

    Private Sub cmdIspravka_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdIspravka.Click
        Ispravka()
    End Sub

    ''' <summary>
    ''' Enters edit mode when a document is loaded, jumping to its last row and showing it;
    ''' otherwise it only warns.
    ''' </summary>
    Private Sub Ispravka()
        If Not vbooPostoji Then
            MsgBox("STAVKA ne postoji i zato ne mozete uci u MOD ZA ISPRAVKU I BRISANJE !", _
             MsgBoxStyle.Information, "Unosenje dokumenata")
            vintIndexTB.Focus()
        Else
            vbooIspravka = True             'ON
            cmdUnos.Enabled = True
            cmdIspravka.Enabled = False
            cmdIspravkaZaglavlja.Enabled = True
            lblHELP.Text = TipkeIspravka
            BackColor = Color.PaleGoldenrod
            If vbooPostoji Then
                TekuciRed = BrojRedova - 1
                Red1 = myTable1.Rows(TekuciRed) 'vraca na poslednju stavku
                KontoStari = Red1.Item("Konto")
                PrikaziZapis(0)
            End If
            StojiNaTB.BackColor = Color.White
            StojiNaTB.Enabled = False
            IdiNaTxt.Enabled = True
            IdiNaTxt.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Applies the header fields to every row of the document. For each row the old stock effect is
    ''' reversed, the date, second-document number, Vd, Nalog and Vp are overwritten, the new effect
    ''' is applied, and the row is written with up to ten attempts. A failure on any row undoes only
    ''' that row's stock changes and closes the form.
    ''' </summary>
    Private Sub cmdIspravkaZaglavlja_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdIspravkaZaglavlja.Click
        Dim vblIndex1 As Integer, Red2 As DataRow
        If Not vbooPostoji Then Exit Sub
        If Not vbooIspravka Then Exit Sub
        If Proknjizen = True Then
            MessageBox.Show("Ovaj dokument je proknjizen u glavnoj knjizi, ne mozete ga menjati!", "UPOZORENJE", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button3)
            vintIndexTB.Focus()
            Exit Sub
        End If
        For vblIndex1 = 0 To BrojRedova - 1
            Red1 = myTable1.Rows(vblIndex1)
            KontoStari = Red1.Item("Konto")
            PaziMag = Val(T1.Text)
            PaziKonto = KontoStari
            ' The first NapuniCenu reads the row before the header change; the second, after it.
            NapuniCenu()                                    'c.uslova
            IzmenaLagera("-")
            If Ispravno = False Then Close() : Exit Sub  'Greska u izmeni lagera
            c_Stari = c
            Red2 = Red1
            With Red2
                DatKal1 = T5.Text & "/" & T4.Text & "/" & T6.Text
                .Item("DatDokumenta") = DateValue(DatKal1)
                .Item("BrojDokDrugi") = Val(T3.Text)
                .Item("Vd") = Val(T8.Text)
                .Item("Nalog") = Val(T9.Text)
                .Item("Vp") = Val(T7.Text)
            End With
            NapuniCenu()
            IzmenaLagera("+")
            If Ispravno = False Then Close() : Exit Sub  'Greska u izmeni lagera    
            c_Novi = c

            Gre = 0
greska2:
            FizickiUpis(myTable1)
            If Ispravno = False Then Close() : Exit Sub   'Greska u fizickom upisu

            Gre = Gre + 1
            If Gre = 10 Then GoTo greska2gg
            If Greska = True Then GoTo greska2
greska2gg:
            If Gre = 10 Then
                c = c_Stari
                IzmenaLagera("+")
                If Ispravno = False Then Close()  'Greska u izmeni lagera
                c = c_Novi
                IzmenaLagera("-")
                If Ispravno = False Then Close()  'Greska u izmeni lagera
                MessageBox.Show("Ne moze upis promena", "GRESKA", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button3)
                Ispravno = False
                Close()
                Exit Sub
            End If
        Next vblIndex1
        NalogGrid()
        vintIndexTB.Enabled = False
        IdiNaTxt.Enabled = True
        IdiNaTxt.Focus()
    End Sub

    Private Sub cmdUnos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdUnos.Click
        cmdIspravkaZaglavlja.Enabled = False
        Unos()
    End Sub

    ''' <summary>
    ''' Returns to entry mode. The header is kept, the item part is cleared with BrisiFormu(11), and
    ''' focus goes to the article field.
    ''' </summary>
    Private Sub Unos()
        vbooIspravka = False            'OFF
        cmdIspravka.Enabled = True
        cmdUnos.Enabled = False
        lblHELP.Text = TipkeUnos
        BackColor = BOJA
        BrisiFormu(11)
        vintIndexTB.Enabled = False
        IdiNaTxt.Enabled = True
        IdiNaTxt.Focus()
    End Sub

    ''' <summary>
    ''' Drops the loaded document and all mode flags, clears the form with BrisiFormu(2), and starts
    ''' again from the warehouse, with Najveca called for it.
    ''' </summary>
    Private Sub cmdNov_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNov.Click
        Proknjizen = False
        vIspravkaGrid = False
        vbooPostoji = False
        vbooIspravka = False
        cmdIspravka.Enabled = False
        cmdIspravkaZaglavlja.Enabled = False
        cmdUnos.Enabled = False
        cmdNov.Enabled = False
        cmdStampa.Enabled = False
        BackColor = BOJA
        lblHELP.Text = TipkeUnos
        BrisiFormu(2)
        lbl9.Text = "" '  Naziv artikla
        lbl10.Text = ""
        T1.Enabled = True
        T1.Focus()
        vintIndexTB.Enabled = False
        Najveca(vTabela, Magacin)
    End Sub

    Private Sub cmdStampa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdStampa.Click
        StampaIzGrida = False
        DugmeUGridu = True
        ' The print form receives the document number through ZadatBroj and the two flags set just
        ' before it.
        ZadatBroj = Val(T2.Text)
        frmRobStampaDok.ShowDialog()
        StojiNaTB.Enabled = False
        T11.Enabled = True
        T11.Focus()
    End Sub

    ''' <summary>
    ''' Used when a document number has no rows. It reads the RobParametri rows whose Posao equals
    ''' the table name, doubling any quotes in the name. If BrojRedovaW reports rows, VP and VD are
    ''' taken from RedW, and the warehouse and account come from Magacin and Konto.
    ''' </summary>
    Private Sub Parametri()             ' KAD TEKUCI NEMA NIJEDAN RED TRAZIMO PARAMETRE
        Dim RobParam As New DataTable

        strSQL = "SELECT * FROM RobParametri WHERE Posao = '" & Replace(vTabela, "'", "''") & "'"
        CitajTabelu(RobParam, strSQL, " ")

        If BrojRedovaW > 0 Then
            T1.Text = Magacin
            T7.Text = RedW.Item("VP")
            T8.Text = RedW.Item("VD")
            T10.Text = Konto
        End If
    End Sub

    Private Sub T7_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) _
    Handles T1.MouseDoubleClick, T8.MouseDoubleClick, T7.MouseDoubleClick, T10.MouseDoubleClick, T11.MouseDoubleClick

        ' vintIndexTB gets the previously current box before StojiNaTB switches to the one
        ' clicked.
        vintIndexTB = StojiNaTB
        StojiNaTB = sender
        ImePolja = StojiNaTB.Name
        TRAZI(e)

    End Sub

    ''' <summary>
    ''' Opens frmGridF2 for the current field's lookup. It passes the query, sort column and
    ''' FirmaDod, which differs per field, through shared variables. A non-empty IzabranaSifra is
    ''' copied back into the box, which is then reselected.
    ''' </summary>
    Private Sub TRAZI(ByVal e As System.EventArgs)
        Select Case ImePolja
            Case "T1"
                IzabranaSifra = ""
                strRedosled = "Naziv"
                FirmaDod = vlngSIFRA_FIRME
                strSQL = "SELECT Sifra, Naziv, VRac FROM MatRac"
                frmGridF2.ShowDialog()
                If Len(IzabranaSifra) > 0 Then StojiNaTB.Text = IzabranaSifra
                T1_Enter(StojiNaTB, e)

            Case "T7"
                IzabranaSifra = ""
                strRedosled = "Naziv"
                FirmaDod = ""
                strSQL = "SELECT Sifra, Naziv FROM MatVp"
                frmGridF2.ShowDialog()
                If Len(IzabranaSifra) > 0 Then StojiNaTB.Text = IzabranaSifra
                T1_Enter(StojiNaTB, e)

            Case "T8"
                IzabranaSifra = ""
                strRedosled = "Naziv"
                FirmaDod = ""
                strSQL = "SELECT Sifra, Naziv FROM MatVd"
                frmGridF2.ShowDialog()
                If Len(IzabranaSifra) > 0 Then StojiNaTB.Text = IzabranaSifra
                T1_Enter(StojiNaTB, e)

            Case "T10"
                IzabranaSifra = ""
                strRedosled = "Naziv"
                FirmaDod = 99999999
                strSQL = "SELECT Sifra, Naziv FROM MatKonto"
                frmGridF2.ShowDialog()
                If Len(IzabranaSifra) > 0 Then StojiNaTB.Text = IzabranaSifra
                T1_Enter(StojiNaTB, e)

            Case "T11"
                IzabranaSifra = ""
                strRedosled = "Naziv"
                FirmaDod = vlngSifarnik
                strSQL = "SELECT Sifra, Naziv, Jm FROM MatArtikla"
                frmGridF2.ShowDialog()
                If Len(IzabranaSifra) > 0 Then StojiNaTB.Text = IzabranaSifra
                T1_Enter(StojiNaTB, e)

        End Select
    End Sub

    Private Sub cmdKraj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdKraj.Click
        Close()
    End Sub

    ''' <summary>
    ''' Dispose releases the form, so the next opening builds a fresh instance with empty fields.
    ''' </summary>
    Private Sub frmRobNivelacija_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        CloseMinForma(Me)
        Dispose()
    End Sub

    Private Sub DataGridView1_CellDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) _
        Handles DataGridView1.CellDoubleClick

        ' Rows can be picked from the grid only in edit mode with a loaded document. A header
        ' click gives RowIndex -1 and is ignored.
        If vbooIspravka And vbooPostoji Then
            inde = 0
            inde = e.RowIndex
            If inde < 0 Then Exit Sub
            ' The grid row is mapped back through its DataRowView, because after sorting in the
            ' grid the grid index may differ from the row's index in myTable1.
            inde = myTable1.Rows.IndexOf(CType(DataGridView1.Rows(inde).DataBoundItem, DataRowView).Row)
            Red1 = myTable1.Rows(inde)
            KontoStari = Red1.Item("Konto")
            TekuciRed = inde
            PrikaziZapis(0)
            StojiNaTB.Focus()
        End If
    End Sub

    ''' <summary>
    ''' On every resize the form is passed to MinMaxForma.
    ''' </summary>
    Private Sub ResizeMinMax(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        MinMaxForma(Me)
    End Sub

End Class
