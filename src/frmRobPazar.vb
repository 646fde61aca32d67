''' <summary>
''' A data-entry form for the rows of the RobPazar table that belong to one firm, one Magacin code
''' and one document number. The user moves through text boxes T1–T16 with Enter, and the KeyDown
''' handler checks each value before moving on. CitajPromene loads the document's rows into
''' myTable1, PrikaziZapis shows the current row Red1, UpisiZapis adds or overwrites a row and
''' BrisiZapis deletes one. The flags vbooIspravka (set by F6 or cmdIspravka, cleared by F5, cmdUnos
''' or cmdNov) and vbooPostoji (the document has rows) decide what each key does. Every database
''' change is bracketed by NapuniCenu, CitajCenu and then OduzmiCenu for the old row values or
''' DodajCenu for the new ones.
''' </summary>
Public Class frmRobPazar
    ''' <summary>
    ''' Holds the rows of the open document, ordered by RB; it is bound to DataGridView1 and written
    ''' back through myAdapter1.
    ''' </summary>
    Dim myTable1 As New DataTable
    ''' <summary>
    ''' The row that is shown and edited; PrikaziZapis, NapuniCenu and UpisiZapis in Ispravka mode
    ''' all work on it, so it must be set before they run.
    ''' </summary>
    Dim Red1 As DataRow
    ''' <summary>
    ''' Date text built as month/day/year from T5, T4 and T6, later parsed with DateValue.
    ''' </summary>
    Dim DatKal1 As String
    Dim IznosP1 As Double, IznosP2 As Double, IznosP3 As Double, IznosP4 As Double, Porezi As Double
    ''' <summary>
    ''' vbooPostoji is True once the document has at least one row. TekuciRed is the index of Red1
    ''' in myTable1 and BrojRedova is the row count; the navigation keys keep TekuciRed between 0
    ''' and BrojRedova - 1.
    ''' </summary>
    Dim vbooIspravka As Boolean, vbooPostoji As Boolean, BrojRedova As Integer, TekuciRed As Integer, gSQL As String
    ''' <summary>
    ''' BOJA saves the form's starting background so Unos and cmdNov can restore it after Ispravka
    ''' mode colors the form.
    ''' </summary>
    Dim SamoPrviPut As Boolean, Iznos As Double, BOJA As System.Drawing.Color
    ''' <summary>
    ''' Read from each shown row; when True, UPISI, BrisiZapis and the header change refuse to
    ''' change the document.
    ''' </summary>
    Dim Proknjizen As Boolean

    Private Sub frmRobPazar_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Fills the firm and Magacin fields from globals and disables the document buttons until a
        ' document has been loaded.
        vintIndexTB = T1
        T0.Text = vlngSIFRA_FIRME
        lbl0.Text = vstrIME_FIRME
        T1.Text = Magacin

        BOJA = Me.BackColor

        cmdStampa.Enabled = False
        cmdIspravka.Enabled = False
        cmdNov.Enabled = False
        cmdIspravkaZaglavlja.Enabled = False
    End Sub

    Private Sub frmRobPazar_Activated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' These shared globals are reset on each activation, so the lookups and navigation helpers
        ' point at this form and its RobPazar table again.
        NazivForme = Me
        vTabela = "RobPazar"
        vTabelaP = "RobPazar"
        IdiNaTxt = T12
        PosTxt = T15

        ' When vIspravkaGrid is set, a document chosen elsewhere (vlngSIFRA_RAC, vBrojDokumenta)
        ' is loaded straight away. PredlozenBroj is zeroed so CitajPromene does not take the
        ' number as already taken. The flag is then cleared so this runs only once.
        If vIspravkaGrid Then
            T0.Text = vlngSIFRA_FIRME
            lbl0.Text = vstrIME_FIRME
            T1.Text = vlngSIFRA_RAC
            strSifra_cit = T1.Text
            MagCit()
            lbl2.Text = strNaziv_cit
            T2.Text = vBrojDokumenta
            PredlozenBroj = 0
            CitajPromene()
            T12.Text = KontoStari
            lblHELP.Text = TipkeUnos

            vintIndexTB = IdiNaTxt
            vIspravkaGrid = False
        End If
        vintIndexTB.Focus()
    End Sub

    ''' <summary>
    ''' One handler for every text box. Enter validates the focused field and moves on through Skok.
    ''' Escape steps back. PageUp/PageDown/Home/End move through the loaded rows. The function keys
    ''' start lookup, mode change, delete and related forms.
    ''' </summary>
    Private Sub T1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles T3.KeyDown, T4.KeyDown, T5.KeyDown, T6.KeyDown, T7.KeyDown, T8.KeyDown, T9.KeyDown, T10.KeyDown, T11.KeyDown, T13.KeyDown, T14.KeyDown, T15.KeyDown, T16.KeyDown, T1.KeyDown, T2.KeyDown, T12.KeyDown
        StojiNaTB = sender
        ImePolja = StojiNaTB.Name
        Select Case e.KeyCode
            Case Keys.Enter
                Select Case ImePolja
                    Case "T1"
                        ' Only the Magacin code already held in vlngSIFRA_RAC is accepted; any
                        ' other number leaves focus here.
                        If Val(StojiNaTB.Text) <> vlngSIFRA_RAC Then Exit Sub
                        strSifra_cit = StojiNaTB.Text
                        MagCit()
                        lbl2.Text = strNaziv_cit
                        If booPostoji_cit Then
                            Magacin = StojiNaTB.Text
                            Skok(StojiNaTB)
                        Else
                            StojiNaTB.Focus()
                        End If
                        ' Najveca runs whether or not the code was found, and T1_Enter then
                        ' reselects the field text.
                        Najveca(vTabela, Magacin)
                        Call T1_Enter(StojiNaTB, e)
                    Case "T2"
                        If Not IsNumeric(Val(T1.Text)) Then Exit Sub
                        vbooPostoji = False
                        ' A positive number loads the document. If rows exist, CitajPromene moves
                        ' focus itself. A zero or empty number blanks the field.
                        If Val(StojiNaTB.Text) > 0 Then
                            CitajPromene()
                            cmdNov.Enabled = True
                            If Not vbooPostoji Then Skok(StojiNaTB)
                        Else
                            StojiNaTB.Text = ""
                        End If
                        ' In entry mode a new document's date defaults to today.
                        If Not vbooIspravka And Not vbooPostoji Then
                            T4.Text = Today.Day
                            T5.Text = Today.Month
                            ' Two-digit year, e.g. 2024 gives 24.
                            T6.Text = Today.Year - 2000
                        End If
                        Skok(StojiNaTB)
                    Case "T3"
                        Skok(StojiNaTB)
                    Case "T4"
                        If Val(StojiNaTB.Text) < 1 Or Val(StojiNaTB.Text) > 31 Then Exit Sub
                        Skok(StojiNaTB)
                    Case "T5"
                        If Val(StojiNaTB.Text) < 1 Or Val(StojiNaTB.Text) > 12 Then Exit Sub
                        Skok(StojiNaTB)
                    Case "T6"
                        ' For example, T5=3, T4=15, T6=24 gives "3/15/24". It must parse as a date
                        ' and must not be later than today, or the focus stays here.
                        DatKal1 = Me.T5.Text + "/" + Me.T4.Text + "/" + Me.T6.Text
                        If Not IsDate(DatKal1) Then Exit Sub
                        If DateValue(DatKal1) > Today Then Exit Sub
                        ' By default the Nalog field gets the month. With vNalog=1 it gets the
                        ' week number followed by a two-digit month, e.g. week 11 in March gives
                        ' "1103". With vNalog=2 it copies vBrojNalogaPrethodnogDokumenta.
                        T9.Text = Val(T5.Text)
                        If vNalog = 1 Then
                            If Val(T5.Text) < 10 Then T5.Text = "0" & Val(T5.Text)
                            T9.Text = DatePart("ww", DateValue(DatKal1)) & T5.Text
                        ElseIf vNalog = 2 Then
                            T9.Text = vBrojNalogaPrethodnogDokumenta
                        End If
                        Skok(StojiNaTB)
                    ' T7, T8, T10, T12 and T13 share one pattern: the code goes into strSifra_cit,
                    ' a *Cit lookup runs, its strNaziv_cit goes into the label, and focus moves on
                    ' only when booPostoji_cit is set.
                    Case "T7"
                        If Val(StojiNaTB.Text) = 0 Then Exit Sub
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
                        If Val(StojiNaTB.Text) = 0 Then Exit Sub
                        strSifra_cit = StojiNaTB.Text
                        KomitentCit()
                        lbl5.Text = strNaziv_cit
                        If booPostoji_cit Then Skok(StojiNaTB)
                    Case "T11"
                        If Val(StojiNaTB.Text) = 0 Then Exit Sub
                        Skok(StojiNaTB)
                    Case "T12"
                        If Len(StojiNaTB.Text) < 1 Then Exit Sub
                        strSifra_cit = StojiNaTB.Text
                        KontoCit()
                        lbl6.Text = strNaziv_cit
                        If booPostoji_cit Then Skok(StojiNaTB)
                    Case "T13"
                        If Len(StojiNaTB.Text) = 0 Then Exit Sub
                        ' Article codes are upper-cased before the lookup. A found article also
                        ' sets PaziMag and runs CitCenu to show stock and, in Unos mode, the
                        ' price.
                        StojiNaTB.Text = UCase(StojiNaTB.Text)
                        strSifra_cit = StojiNaTB.Text
                        ArtCit()
                        lbl9.Text = strNaziv_cit
                        lbl10.Text = vstrJm
                        If booPostoji_cit Then
                            Skok(StojiNaTB)
                            PaziMag = Val(T1.Text)
                            CitCenu()
                        End If
                    Case "T14"
                        If Val(StojiNaTB.Text) = 0 Then Exit Sub
                        Izgled(StojiNaTB.Name, 3)
                        Skok(StojiNaTB)
                    Case "T15"
                        If Val(StojiNaTB.Text) = 0 Then Exit Sub
                        Izgled(StojiNaTB.Name, 2)
                        StojiNaTB.BackColor = System.Drawing.Color.White
                        ' Amount = quantity × price rounded to two decimals, e.g. T14=2.5 and
                        ' T15=40 give 100 in T16.
                        Iznos = Format(Val(T14.Text) * Val(StojiNaTB.Text), "0.00")
                        T16.Text = Iznos
                        Skok(StojiNaTB)
                    Case "T16"
                        ' Enter on the amount field saves the line through UPISI.
                        UPISI()
                    Case Else
                        Skok(StojiNaTB)
                End Select
            Case Keys.Escape
                Select Case ImePolja
                    ' Escape on T1 closes the form, and on T2 it closes only in Ispravka mode. On
                    ' T12 in Unos mode it is refused with a message. On T3 it does nothing, and
                    ' every other field goes back one field.
                    Case "T1"
                        Me.Close()
                    Case "T2"
                        If vbooIspravka Then
                            Me.Close()
                        Else
                            Nazad(StojiNaTB)
                        End If
                    Case "T12"
                        If Not vbooIspravka Then
                            MsgBox("Nema nazad", MsgBoxStyle.Information, "Uci u ispravku")
                        Else
                            Nazad(StojiNaTB)
                        End If
                    Case Else
                        If ImePolja <> "T3" Then Nazad(StojiNaTB)
                End Select
            Case Keys.PageUp
                ' Row navigation works only when the document has rows. Each move loads Red1 and
                ' KontoStari from the new TekuciRed before PrikaziZapis(0) shows the line fields.
                If Not vbooPostoji Then Exit Sub
                If TekuciRed - 1 < -1 Then Exit Sub
                Red1 = myTable1.Rows(TekuciRed)
                KontoStari = Red1("Konto")
                PrikaziZapis(0)
                If TekuciRed - 1 > -1 Then TekuciRed -= 1
                T1_Enter(StojiNaTB, e)
            Case Keys.PageDown
                If Not vbooPostoji Then Exit Sub
                ' PageDown stops at the last row, so TekuciRed never passes BrojRedova - 1.
                If TekuciRed + 1 >= BrojRedova Then Exit Sub
                TekuciRed += 1
                Red1 = myTable1.Rows(TekuciRed)
                KontoStari = Red1("Konto")
                If Not vbooIspravka Then
                    If TekuciRed >= BrojRedova Then
                        BrisiFormu(13)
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
                KontoStari = Red1("Konto")
                If TekuciRed >= BrojRedova Then Exit Sub
                PrikaziZapis(0)
                T1_Enter(StojiNaTB, e)
            Case Keys.End
                If Not vbooPostoji Then Exit Sub
                If TekuciRed < 0 Then Exit Sub
                ' End jumps to the last row, e.g. with 5 rows TekuciRed becomes 4.
                TekuciRed = BrojRedova - 1
                Red1 = myTable1.Rows(TekuciRed)
                KontoStari = Red1("Konto")
                If TekuciRed >= BrojRedova Then Exit Sub
                PrikaziZapis(0)
                T1_Enter(StojiNaTB, e)
            Case Keys.F1
                Select Case ImePolja
                    Case "T1" To PosTex
                End Select
            Case Keys.F2
                ' F2 remembers the focused box and opens the lookup grid for it.
                vintIndexTB = StojiNaTB
                TRAZI(e)
            Case Keys.F5
                Unos()
                vintIndexTB.Focus()
            Case Keys.F6
                Ispravka()
                vintIndexTB.Focus()
            Case Keys.F8
                ' F8 opens, as a dialog, the form that matches the focused field, then returns
                ' focus to it.
                vintIndexTB = StojiNaTB
                Select Case ImePolja
                    Case "T1"
                        frmMatRac.ShowDialog()
                    Case "T7"
                        frmMatVp.ShowDialog()
                    Case "T8"
                        frmMatVd.ShowDialog()
                    Case "T10"
                        frmMatKomitent.ShowDialog()
                    Case "T12"
                        frmMatKonto.ShowDialog()
                    Case "T13"
                        frmMatArtikla.ShowDialog()
                End Select
                vintIndexTB.Focus()
            Case Keys.F10
                MsgBox("Taster F10 za sada nema funkciju !", MsgBoxStyle.Information, "Obavestenje")
            Case Keys.F11
                ' F11 deletes the shown line; BrisiZapis itself also requires Ispravka mode.
                If vbooPostoji Then
                    BrisiZapis()
                Else
                    MsgBox("Pazar ne postoji!", MsgBoxStyle.Information, "Brisanje pazara")
                End If
            Case Keys.F12
                Select Case ImePolja
                    Case "T1" To PosTex
                End Select
        End Select
    End Sub

    Private Sub CitajPromene()
        ' Loads every row for the firm, Magacin and document number in RB order. The Magacin and
        ' document number are turned into whole numbers with CInt(Val()), so the text boxes cannot
        ' inject text into the SQL.
        gSQL = "SELECT * FROM RobPazar WHERE Firma =" + CStr(vlngSIFRA_FIRME) + " AND Magacin =" + CStr(CInt(Val(T1.Text))) + " AND BrojDokumenta =" + CStr(CInt(Val(T2.Text))) + " ORDER BY RB"
        CitajTabelu1(myTable1, gSQL, " ")
        ' TekuciRed starts at the last row; with no rows it becomes -1.
        BrojRedova = BrojRedovaW1
        TekuciRed = BrojRedova - 1
        ' With no rows the document is new: Parametri fills default header values and vbooPostoji
        ' stays False.
        If BrojRedova < 1 Then
            Parametri()
            vbooPostoji = False
            Exit Sub
        End If
        vbooPostoji = True
        ' The rows exist but the number matches the one proposed for a new document, so the user
        ' is told it is taken and sent back to T1.
        If Val(T2.Text) = PredlozenBroj Then
            MsgBox("Ovaj broj dokumenta je vec neko zauzeo  !", MsgBoxStyle.Information, "Obavestenje")
            T2.Enabled = False
            T1.Enabled = True
            T1.Focus()
            Exit Sub
        End If

        Red1 = myTable1.Rows(TekuciRed)
        KontoStari = Red1("Konto")
        cmdNov.Enabled = True
        cmdIspravka.Enabled = True
        cmdStampa.Enabled = True
        ' PrikaziZapis(1) shows the header of the last row and blanks the line fields T13–T15,
        ' ready for a new line.
        PrikaziZapis(1)
        StojiNaTB.Enabled = False
        IdiNaTxt.Enabled = True
        IdiNaTxt.Focus()
    End Sub

    ''' <summary>
    ''' Shows Red1 on the form. In Unos mode the header fields (date, numbers, Vd, Vp, partner,
    ''' receipt, Konto) are loaded from the row; in Ispravka mode the header on screen is kept. q=0
    ''' also loads the line fields, and any other q clears T13–T15.
    ''' </summary>
    Private Sub PrikaziZapis(ByVal q As Integer)
        If Not vbooPostoji Then Exit Sub
        Try
            With Red1
                ' Proknjizen is refreshed from every row shown, so the lock follows the current
                ' row.
                Proknjizen = .Item("Proknjizen")
                If Not vbooIspravka Then
                    ' danmesgod splits the stored date into dd, mm and gg for the three date
                    ' boxes.
                    danmesgod(.Item("DatDokumenta"), dd, mm, gg)
                    DatKal1 = .Item("DatDokumenta")
                    T4.Text = dd
                    T5.Text = mm
                    T6.Text = gg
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
                    T10.Text = .Item("SifKomitenta")
                    T11.Text = .Item("BrojFiskIsecka")
                    T12.Text = .Item("Konto")
                End If
                If q = 0 Then
                    T12.Text = .Item("Konto")
                    ' strIndikator_cit is cleared before the lookups, so lbl10 shows only what
                    ' ArtCit leaves in it.
                    strIndikator_cit = ""
                    strSifra_cit = T12.Text
                    KontoCit()
                    lbl6.Text = strNaziv_cit
                    T13.Text = .Item("SifArtikla")
                    strSifra_cit = T13.Text
                    ArtCit()
                    lbl9.Text = strNaziv_cit
                    lbl10.Text = strIndikator_cit
                    T14.Text = .Item("Kolicina")
                    Izgled(T14.Name, 3)
                    T15.Text = .Item("Cena")
                    Izgled(T15.Name, 2)
                Else
                    T13.Text = ""
                    T14.Text = ""
                    T15.Text = ""
                End If
            End With
        Catch ex As Exception
            MessageBox.Show(ex.Message, "GRESKA", MessageBoxButtons.OK, _
            MessageBoxIcon.Error, MessageBoxDefaultButton.Button3)
            Me.Close()
        Finally
        End Try

        ' After the row is shown, the row count label is refreshed and the grid selects TekuciRed.
        LabelRK.Text = BrojRedova

        NalogGrid()
    End Sub

    ''' <summary>
    ''' Saves the line after the two checks: a posted document cannot change, and Ispravka mode
    ''' needs an existing document.
    ''' </summary>
    Private Sub UPISI()
        If Proknjizen Then
            MessageBox.Show("Ovaj dokument je proknjizen u glavnoj knjizi, ne mozete ga menjati!", "UPOZORENJE", MessageBoxButtons.OK, _
                MessageBoxIcon.Error, MessageBoxDefaultButton.Button3)
            vintIndexTB.Focus()
            Exit Sub
        End If
        If vbooIspravka And Not vbooPostoji Then
            MsgBox("Promenite MOD F5/F6 !", MsgBoxStyle.Information, "Upisivanje stavke")
            Exit Sub
        End If
        UpisiZapis()
        PosTxt.Enabled = False
        IdiNaTxt.Enabled = True
        IdiNaTxt.Focus()
        ' In Unos mode the line fields are cleared with BrisiFormu(13) for the next line; in
        ' Ispravka mode the saved values stay visible.
        If Not vbooIspravka Then
            BrisiFormu(13)
            Me.lbl9.Text = ""
            Me.lbl10.Text = ""
        End If
    End Sub

    Private Sub UpisiZapis()
        Dim x As DataRow
        PromDok = False
        ' For a new document whose number is still the proposed one, Najveca runs again. If
        ' PredlozenBroj then differs from T2, PromDok is set and PromenaDokumenta is shown after
        ' the save.
        If Not vbooPostoji Then
            If PredlozenBroj = Val(T2.Text) Then
                Najveca(vTabela, Magacin)
                If PredlozenBroj <> Val(T2.Text) Then PromDok = True
            End If
        End If

        ' In Ispravka mode the old row values go through NapuniCenu, CitajCenu and OduzmiCenu
        ' before the row is overwritten. NapuniCenu reads Red1, so doing this after the writes
        ' would take back the new values instead of the old.
        If vbooIspravka Then
            PaziMag = Val(T1.Text)
            KojiMag = 0
            PaziKonto = Konto
            NapuniCenu()
            CitajCenu()

            OduzmiCenu()
        End If
        ' Unos mode builds a new row, and Ispravka mode edits Red1 in place.
        If Not vbooIspravka Then Red1 = myTable1.NewRow
        x = Red1
        If Not vbooIspravka Then
            x("Firma") = vlngSIFRA_FIRME
            x("Magacin") = Val(T1.Text)
            x("BrojDokumenta") = Val(T2.Text)
            ' RB is taken from NajRB after NajveciRB runs for this table, Magacin and document
            ' number.
            NajveciRB(vTabela, Magacin, Val(T2.Text))
            x("RB") = NajRB
            cmdIspravka.Enabled = True
            cmdStampa.Enabled = True
        End If
        ' DatKal1 must hold a valid date here; it is set when T6 is accepted or when a row is
        ' shown in Unos mode.
        x("DatDokumenta") = DateValue(DatKal1)
        x("BrojDokDrugi") = T3.Text & " "
        x("Konto") = T12.Text & ""
        x("Vd") = Val(T8.Text)
        x("Nalog") = Val(T9.Text)
        x("Vp") = Val(T7.Text)
        x("SifKomitenta") = Val(T10.Text)
        x("BrojFiskIsecka") = Val(T11.Text)
        x("Konto") = T12.Text
        x("Sifarnik") = vlngSifarnik
        x("SifArtikla") = T13.Text
        x("Kolicina") = Val(T14.Text)
        x("Cena") = Val(T15.Text)
        x("Iznos") = Val(T16.Text)
        x("Proknjizen") = False  '2.6.2008
        x("DatumS") = Now
        x = Nothing
        ' A new row is appended and made current: BrojRedova and TekuciRed both grow by one, so
        ' NalogGrid selects it.
        If Not vbooIspravka Then
            myTable1.Rows.Add(Red1)
            BrojRedova += 1
            TekuciRed += 1
        End If
        myAdapter1.Update(myTable1)

        ' After the database update the new row values go through NapuniCenu, CitajCenu and
        ' DodajCenu, the mirror of the subtraction above.
        PaziMag = Val(T1.Text)
        KojiMag = 0
        PaziKonto = Konto
        NapuniCenu()
        CitajCenu()

        DodajCenu()

        LabelRK.Text = BrojRedova

        ' After a save the document exists, so navigation and Ispravka mode become available.
        vbooPostoji = True
        NalogGrid()
        If PromDok Then MsgBox(PromenaDokumenta, MsgBoxStyle.Information, "Obavestenje")
    End Sub

    Private Sub BrisiZapis()
        If Proknjizen Then
            MessageBox.Show("Ovaj dokument je proknjizen u glavnoj knjizi, ne mozete ga menjati!", "UPOZORENJE", MessageBoxButtons.OK, _
                MessageBoxIcon.Error, MessageBoxDefaultButton.Button3)
            vintIndexTB.Focus()
            Exit Sub
        End If
        ' Only in Ispravka mode with an existing document. The row values go through OduzmiCenu
        ' before Red1 is deleted, because NapuniCenu still needs the row's fields.
        If vbooIspravka And vbooPostoji Then
            PaziMag = Val(T1.Text)
            KojiMag = 0
            PaziKonto = Konto
            NapuniCenu()
            CitajCenu()

            OduzmiCenu()

            Red1.Delete()
            ' After Update the deleted row leaves myTable1, so the later indexes count only the
            ' remaining rows.
            myAdapter1.Update(myTable1)
            BrojRedova -= 1
            ' With the last row gone, the form is cleared with BrisiFormu(2), returned to Unos
            ' mode with the buttons disabled, and focus goes back to T1.
            If BrojRedova = 0 Then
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
            Else
                TekuciRed = TekuciRed - 1
                ' Steps back one row, never below 0, so the row lookup gets a valid index.
                If TekuciRed < 0 Then TekuciRed = 0
                Red1 = myTable1.Rows(TekuciRed)
                KontoStari = Red1("Konto")
                PrikaziZapis(0)
            End If
        ElseIf Not vbooIspravka Then
            MsgBox("Predjite u MOD ZA ISPRAVKU I BRISANJE. Pritisnite F6 !", MsgBoxStyle.Information, "Brisanje stavke")
            Exit Sub
        ElseIf Not vbooPostoji Then
            MsgBox("Dokument (STAVKA) ne postoji !", MsgBoxStyle.Information, "Brisanje stavke")
        End If
    End Sub

    ''' <summary>
    ''' Looks up stock and price for the Magacin in PaziMag and the Konto and article on screen. The
    ''' stock goes to lblStanje, and the price fills T15 only in Unos mode, so an edited price is
    ''' not overwritten.
    ''' </summary>
    Private Sub CitCenu()
        c.Firma = vlngSIFRA_FIRME
        c.Magacin = PaziMag
        c.Konto = Me.T12.Text
        c.SifArtikla = Me.T13.Text

        CitajCenu()

        lblStanje.Text = vStanje
        If Not vbooIspravka Then
            T15.Text = vCena
            Izgled("T15", 2)
        End If
    End Sub

    ''' <summary>
    ''' Copies Red1 and PaziMag/PaziKonto into c, treating the line as an outgoing quantity (Izlaz)
    ''' with its amount in Pot. Every caller runs CitajCenu right after and then OduzmiCenu or
    ''' DodajCenu.
    ''' </summary>
    Private Sub NapuniCenu()
        With Red1
            c.Firma = .Item("Firma")
            c.Magacin = PaziMag
            c.Konto = PaziKonto
            c.SifArtikla = .Item("SifArtikla")
            c.DatVeliko = .Item("DatDokumenta")
            c.CenaVeliko = .Item("Cena")
            c.MarzaVeliko = 0

            c.Ztv = 0
            c.Ulaz = 0
            c.Postoji = False
            c.Izlaz = .Item("Kolicina")
            c.Dug = 0
            c.Pot = .Item("Iznos")
            c.NabCena = 0
            c.Bpos = 0     ' ne koristi se
            c.Imar = 0
            c.Omar = 0
            c.MarzaIznos = 0
            c.Sifarnik = vlngSifarnik
            c.Korisnik = vstrKORISNIK
        End With
    End Sub

    ''' <summary>
    ''' Rebinds the grid and selects and scrolls to TekuciRed, which must be a valid row index when
    ''' this is called.
    ''' </summary>
    Private Sub NalogGrid()
        DataGridView1.DataSource = myTable1
        DataGridView1.ClearSelection()
        DataGridView1.Rows(TekuciRed).Selected = True
        DataGridView1.FirstDisplayedScrollingRowIndex = TekuciRed
    End Sub
    ''' <summary>
    ''' Filters typed characters by field: backspace always passes and "[" is always dropped. T1–T11
    ''' and T13 take digits only, T15 takes digits and ".", and T14 and T16 also take "-". ImePolja
    ''' is set by KeyDown, which fires before KeyPress for the same key. T12 is not filtered.
    ''' </summary>
    Private Sub T1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles T3.KeyPress, T4.KeyPress, T5.KeyPress, T6.KeyPress, T7.KeyPress, T8.KeyPress, T9.KeyPress, T10.KeyPress, T11.KeyPress, T14.KeyPress, T15.KeyPress, T16.KeyPress, T1.KeyPress, T2.KeyPress, T12.KeyPress, T13.KeyPress
        'od brojeva
        If e.KeyChar = Chr(8) Then Exit Sub
        If e.KeyChar = "[" Then e.KeyChar = Chr(0)
        If ImePolja = "T1" Or ImePolja = "T2" Or _
           ImePolja = "T2" Or ImePolja = "T3" Or _
           ImePolja = "T4" Or ImePolja = "T5" Or _
           ImePolja = "T6" Or ImePolja = "T7" Or _
           ImePolja = "T8" Or ImePolja = "T9" Or _
           ImePolja = "T10" Or ImePolja = "T11" _
           Or ImePolja = "T13" Then

            strCeliBrojevi = "0123456789"
            If InStr(strCeliBrojevi, e.KeyChar) = 0 Then e.KeyChar = Chr(0)
        End If
        If ImePolja = "T15" Then
            strCeliBrojevi = ".0123456789"
            If InStr(strCeliBrojevi, e.KeyChar) = 0 Then e.KeyChar = Chr(0)
        End If
        If ImePolja = "T14" Or ImePolja = "T16" Then
            strCeliBrojevi = "-.0123456789"
            If InStr(strCeliBrojevi, e.KeyChar) = 0 Then e.KeyChar = Chr(0)
        End If
    End Sub

    ''' <summary>
    ''' Called on focus and directly from other handlers: selects all text, marks the box yellow and
    ''' makes it StojiNaTB.
    ''' </summary>
    Private Sub T1_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles T3.Enter, T4.Enter, T5.Enter, T6.Enter, T7.Enter, T8.Enter, T9.Enter, T10.Enter, T11.Enter, T14.Enter, T15.Enter, T16.Enter, T1.Enter, T2.Enter, T12.Enter, T13.Enter

        StojiNaTB = sender
        StojiNaTB.Select(0, Len(StojiNaTB.Text))
        StojiNaTB.BackColor = System.Drawing.Color.Yellow
        StojiNaTB.Focus()
    End Sub

    Private Sub T1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles T3.Leave, T4.Leave, T5.Leave, T6.Leave, T7.Leave, T8.Leave, T9.Leave, T10.Leave, T11.Leave, T14.Leave, T15.Leave, T16.Leave, T1.Leave, T2.Leave, T12.Leave, T13.Leave
        StojiNaTB.BackColor = System.Drawing.Color.White
        ' vintIndexTB keeps the last box left, so later code can return focus to it.
        vintIndexTB = StojiNaTB
    End Sub

    Private Sub cmdIspravka_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdIspravka.Click
        Ispravka()
    End Sub

    ''' <summary>
    ''' Enters Ispravka mode only for an existing document. It jumps to the last row, shows its line
    ''' fields, and moves focus to IdiNaTxt.
    ''' </summary>
    Private Sub Ispravka()
        If Not vbooPostoji Then
            MsgBox("STAVKA ne postoji i zato ne mozete uci u MOD ZA ISPRAVKU I BRISANJE !", MsgBoxStyle.Information, "Unosenje dokumenata")
            vintIndexTB.Focus()
            Exit Sub
        End If
        vbooIspravka = True
        cmdUnos.Enabled = True
        cmdIspravka.Enabled = False
        cmdIspravkaZaglavlja.Enabled = True
        lblHELP.Text = TipkeIspravka
        Me.BackColor = System.Drawing.Color.PaleGoldenrod

        If vbooPostoji Then
            TekuciRed = BrojRedova - 1
            Red1 = myTable1.Rows(TekuciRed)
            KontoStari = Red1("Konto")
            PrikaziZapis(0)
        End If

        StojiNaTB.BackColor = System.Drawing.Color.White
        StojiNaTB.Enabled = False
        IdiNaTxt.Enabled = True
        IdiNaTxt.Focus()
    End Sub

    ''' <summary>
    ''' Writes the header fields on screen (date, T3, Vd, Nalog, Vp, partner, receipt number) into
    ''' every row of the document. Each row goes through OduzmiCenu with its old values and
    ''' DodajCenu with its new ones, and a single Update saves all rows at the end.
    ''' </summary>
    Private Sub cmdIspravkaZaglavlja_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdIspravkaZaglavlja.Click
        If Not vbooPostoji Then Exit Sub
        If Not vbooIspravka Then Exit Sub
        If Proknjizen Then
            MessageBox.Show("Ovaj dokument je proknjizen u glavnoj knjizi, ne mozete ga menjati!", "UPOZORENJE", MessageBoxButtons.OK, _
                MessageBoxIcon.Error, MessageBoxDefaultButton.Button3)
            vintIndexTB.Focus()
            Exit Sub
        End If
        Dim x As DataRow
        Dim i, s As Integer
        s = BrojRedova - 1

        For i = 0 To s
            ' Red1 is moved to each row in turn because NapuniCenu reads Red1; afterwards Red1 is
            ' left on the last row.
            Red1 = myTable1.Rows(i)
            PaziMag = Red1("Magacin")
            KojiMag = 0
            PaziKonto = Konto
            NapuniCenu()
            CitajCenu()

            OduzmiCenu()

            x = Red1
            DatKal1 = Me.T5.Text + "/" + Me.T4.Text + "/" + Me.T6.Text
            x("DatDokumenta") = DateValue(DatKal1)
            x("BrojDokDrugi") = Val(T3.Text)
            x("Vd") = Val(T8.Text)
            x("Nalog") = Val(T9.Text)
            x("Vp") = Val(T7.Text)
            x("SifKomitenta") = Val(T10.Text)
            x("BrojFiskIsecka") = Val(T11.Text)
            x = Nothing

            PaziMag = Red1("Magacin")
            KojiMag = 0
            PaziKonto = Konto
            NapuniCenu()
            CitajCenu()

            DodajCenu()

        Next i

        myAdapter1.Update(myTable1)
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
    ''' Returns to Unos mode: clears the flag, restores the saved background, clears the line
    ''' fields, and moves focus to IdiNaTxt.
    ''' </summary>
    Private Sub Unos()
        vbooIspravka = False
        cmdIspravka.Enabled = True
        cmdUnos.Enabled = False
        lblHELP.Text = TipkeUnos

        Me.BackColor = BOJA

        BrisiFormu(13)

        vintIndexTB.Enabled = False
        IdiNaTxt.Enabled = True
        IdiNaTxt.Focus()
    End Sub

    ''' <summary>
    ''' Starts a new document: clears every mode flag and the lock, disables the document buttons,
    ''' clears the form from field 2, and puts focus on T1. Najveca then runs for the current
    ''' Magacin.
    ''' </summary>
    Private Sub cmdNov_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNov.Click
        Proknjizen = False
        vIspravkaGrid = False  '28.7.2009
        vbooPostoji = False
        vbooIspravka = False
        cmdIspravka.Enabled = False
        cmdIspravkaZaglavlja.Enabled = False
        cmdUnos.Enabled = False
        cmdNov.Enabled = False
        cmdStampa.Enabled = False
        Me.BackColor = BOJA
        lblHELP.Text = TipkeUnos
        BrisiFormu(2)
        Me.lbl9.Text = ""
        Me.lbl10.Text = ""
        T1.Enabled = True
        T1.Focus()
        vintIndexTB.Enabled = False
        Najveca(vTabela, Magacin)
    End Sub

    Private Sub cmdStampa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdStampa.Click
        StampaIzGrida = False
        DugmeUGridu = True
        ' The print form is told which document to print through ZadatBroj; afterwards focus goes
        ' to the article field.
        ZadatBroj = Val(T2.Text)
        frmRobStampaDok.ShowDialog()
        StojiNaTB.Enabled = False
        T13.Enabled = True
        T13.Focus()
    End Sub
    '27.3.2010
    Private Sub Parametri()
        Dim TabParam As New DataTable
        ' Reads the defaults for this form's table, with quotes doubled in the SQL text. When a
        ' row exists, the Magacin, Vp, Vd and Konto defaults fill the header; the Vp and Vd values
        ' come from RedW.
        strSQL = "SELECT * FROM RobParametri WHERE Posao = '" & Replace(vTabela, "'", "''") & "'"
        CitajTabelu(TabParam, strSQL, " ")
        If BrojRedovaW > 0 Then  'znaci, postiji zapis
            T1.Text = Magacin
            T7.Text = RedW("VP")
            T8.Text = RedW("VD")
            T12.Text = Konto
        End If
    End Sub

    Private Sub T7_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles T7.MouseDoubleClick, T8.MouseDoubleClick, T1.MouseDoubleClick, T12.MouseDoubleClick, T13.MouseDoubleClick, T14.MouseDoubleClick, T10.MouseDoubleClick, T11.MouseDoubleClick
        ' vintIndexTB is taken before StojiNaTB changes, so it holds the box that had focus, not
        ' the one double-clicked.
        vintIndexTB = StojiNaTB
        StojiNaTB = sender
        ImePolja = StojiNaTB.Name
        TRAZI(e)
    End Sub

    ''' <summary>
    ''' Opens frmGridF2 for the focused field, passing the query, sort column and FirmaDod through
    ''' globals. When the user picks nothing, IzabranaSifra stays empty and the field keeps its
    ''' text.
    ''' </summary>
    Private Sub TRAZI(ByVal e As System.EventArgs)
        Select Case ImePolja
            Case "T1" ' racun
                IzabranaSifra = ""
                strRedosled = "Naziv"
                FirmaDod = vlngSIFRA_FIRME
                strSQL = "SELECT Sifra, Naziv, VRac FROM MatRac"
                frmGridF2.ShowDialog()
                If Len(IzabranaSifra) > 0 Then StojiNaTB.Text = IzabranaSifra
                T1_Enter(StojiNaTB, e)
            Case "T7" ' prodajno mesto
                IzabranaSifra = ""
                strRedosled = "Naziv"
                FirmaDod = ""
                strSQL = "SELECT Sifra, Naziv FROM MatVp"
                frmGridF2.ShowDialog()
                If Len(IzabranaSifra) > 0 Then StojiNaTB.Text = IzabranaSifra
                T1_Enter(StojiNaTB, e)
            Case "T8" ' vrsta dokumenta
                IzabranaSifra = ""
                strRedosled = "Naziv"
                FirmaDod = ""
                strSQL = "SELECT Sifra, Naziv FROM MatVd"
                frmGridF2.ShowDialog()
                If Len(IzabranaSifra) > 0 Then StojiNaTB.Text = IzabranaSifra
                T1_Enter(StojiNaTB, e)
            Case "T10" ' komitent
                IzabranaSifra = ""
                strRedosled = "Naziv"
                FirmaDod = ""
                strSQL = "SELECT Sifra, Naziv FROM MatKomitent"
                frmGridF2.ShowDialog()
                If Len(IzabranaSifra) > 0 Then StojiNaTB.Text = IzabranaSifra
                T1_Enter(StojiNaTB, e)
            Case "T12" ' konto
                IzabranaSifra = ""
                strRedosled = "Naziv"
                FirmaDod = 99999999
                strSQL = "SELECT Sifra, Naziv FROM MatKonto"
                frmGridF2.ShowDialog()
                If Len(IzabranaSifra) > 0 Then StojiNaTB.Text = IzabranaSifra
                T1_Enter(StojiNaTB, e)
            Case "T13"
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
        Me.Close()
    End Sub

    Private Sub frmRobPazar_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' The form is disposed on close, so a new instance is needed the next time it opens.
        CloseMinForma(Me)
        Me.Dispose()
    End Sub

    Private Sub DataGridView1_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellDoubleClick
        ' In Ispravka mode, a double-click loads that row. The grid index is mapped back through
        ' DataBoundItem because a sorted grid can show rows in a different order from myTable1.
        If vbooIspravka And vbooPostoji Then
            inde = 0
            inde = e.RowIndex
            If inde < 0 Then Exit Sub
            inde = myTable1.Rows.IndexOf(CType(DataGridView1.Rows(inde).DataBoundItem, DataRowView).Row)
            Red1 = myTable1.Rows(inde)
            KontoStari = Red1("Konto")
            TekuciRed = inde
            PrikaziZapis(0)
            StojiNaTB.Focus()
        End If
    End Sub

    Private Sub ResizeMinMax(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        ' Every resize is handed to MinMaxForma.
        MinMaxForma(Me)
    End Sub
End Class
