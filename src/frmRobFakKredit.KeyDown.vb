' Drives keyboard entry and browsing on a document form. One KeyDown handler is shared by text
' boxes T0 through T26. On Enter it validates the current field, runs a lookup routine and reads
' its results from shared fields such as strNaziv_cit and booPostoji_cit, then moves focus forward
' with Skok; Escape moves back with Nazad. PageUp, PageDown, Home and End move TekuciRed through
' the rows of myTable1 and redisplay each row with PrikaziZapis. CitajPromene loads myTable1 for
' the chosen warehouse and document number and sets vbooPostoji, which gates browsing and
' deletion. Function keys open searches, entry, correction, master-data dialogs and deletion.
Partial Public Class frmRobFakKredit
    Inherits System.Windows.Forms.Form

    Private Sub T1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles _
    T0.KeyDown, T3.KeyDown, T4.KeyDown, T5.KeyDown, T6.KeyDown, T2.KeyDown, T1.KeyDown, _
    T7.KeyDown, T8.KeyDown, T9.KeyDown, T16.KeyDown, T18.KeyDown, T17.KeyDown, T10.KeyDown, _
    T11.KeyDown, T12.KeyDown, T13.KeyDown, T14.KeyDown, T15.KeyDown, T19.KeyDown, _
    T21.KeyDown, T22.KeyDown, T23.KeyDown, T24.KeyDown, T25.KeyDown, T26.KeyDown, T20.KeyDown
        ' StojiNaTB and ImePolja are shared fields, so Skok, Nazad and the other helpers act on
        ' the box that raised the key.
        StojiNaTB = CType(sender, TextBox)
        ImePolja = StojiNaTB.Name
        Select Case e.KeyCode
            Case Keys.Enter
                Select Case ImePolja
                    Case "T1"
                        ' Enter in T1 is accepted only when its numeric value equals
                        ' vlngSIFRA_RAC. Because Val is used, "05" passes when vlngSIFRA_RAC is 5;
                        ' any other value is ignored and focus stays put.
                        If Val(StojiNaTB.Text) <> vlngSIFRA_RAC Then
                            Exit Sub
                        Else
                            strSifra_cit = StojiNaTB.Text
                            ' Each lookup routine takes its code from strSifra_cit and reports
                            ' through strNaziv_cit and booPostoji_cit, so strSifra_cit must be set
                            ' before the call.
                            MagCit()
                            Konto = Konto_mag
                            lb2.Text = strNaziv_cit
                            If booPostoji_cit Then
                                Magacin = StojiNaTB.Text
                                Skok(StojiNaTB)
                            Else
                                StojiNaTB.Focus()
                            End If
                            ' Magacin changes only when the warehouse was found, so for an unknown
                            ' code Najveca still receives the earlier warehouse.
                            Najveca(vTabela, Magacin)
                            StojiNaTB = T2
                            ' The Enter handler is reused with T2 as sender to prepare the
                            ' document-number box.
                            T1_Enter(StojiNaTB, e)
                        End If
                    Case "T2"
                        If Not IsNumeric(Val(T2.Text)) Then Exit Sub
                        vbooPostoji = False
                        ' A zero or non-numeric number clears T2. A positive number loads the
                        ' document; when no rows exist, focus moves on to start a new one, and
                        ' when rows exist, CitajPromene moves focus itself.
                        If Val(StojiNaTB.Text) > 0 Then
                            CitajPromene()
                            cmdNov.Enabled = True
                            NovToolStripMenuItem.Enabled = True
                            If Not vbooPostoji Then Skok(StojiNaTB)
                        Else
                            StojiNaTB.Text = ""
                        End If
                    Case "T3"
                        ' Outside correction mode, today's date is filled in with a two-digit
                        ' year, since 2000 is subtracted.
                        If Not vbooIspravka Then
                            T4.Text = Today.Day
                            T5.Text = Today.Month
                            T6.Text = Today.Year - 2000
                        End If
                        Skok(StojiNaTB)
                    Case "T4"
                        ' Only the 1 to 31 range is checked here; whether the day fits the month
                        ' is checked when T6 is confirmed.
                        If Val(StojiNaTB.Text) < 1 Or Val(StojiNaTB.Text) > 31 Then Exit Sub
                        Skok(StojiNaTB)
                    Case "T5"
                        If Val(StojiNaTB.Text) < 1 Or Val(StojiNaTB.Text) > 12 Then Exit Sub
                        Skok(StojiNaTB)
                    Case "T6"
                        ' The date is built as month/day/year, so day 7, month 3 and year 24 give
                        ' "3/7/24". It must parse with IsDate and must not lie in the future.
                        DatKal1 = T5.Text & "/" & T4.Text & "/" & T6.Text
                        If Not IsDate(DatKal1) Then Exit Sub
                        If DateValue(DatKal1) > Today Then Exit Sub
                        ' The document date becomes the default for the second date group T12 to
                        ' T14.
                        T12.Text = T4.Text : T13.Text = T5.Text : T14.Text = T6.Text
                        T9.Text = Val(T5.Text)
                        ' vNalog chooses how T9 is built. By default it is the month number. With
                        ' 1, it is the week of the year (weeks start Sunday, week 1 contains 1
                        ' January) followed by the zero-padded month, so week 10 in March gives
                        ' "1003"; T5 itself is padded too. With 2, it is
                        ' vBrojNalogaPrethodnogDokumenta.
                        If vNalog = 1 Then
                            If Val(T5.Text) < 10 Then T5.Text = "0" & Val(T5.Text)
                            T9.Text = DatePart("ww", DateValue(DatKal1), vbSunday, vbFirstJan1) & T5.Text
                        ElseIf vNalog = 2 Then
                            T9.Text = vBrojNalogaPrethodnogDokumenta
                        End If
                        Skok(StojiNaTB)
                    Case "T7"
                        If Val(StojiNaTB.Text) = 0 Then Exit Sub
                        strSifra_cit = StojiNaTB.Text
                        VpCit()
                        ' The labels show the lookup result even when the code is unknown, and
                        ' focus then stays in the box; lbKontoA is later passed to the F1 search
                        ' from T10.
                        lb1.Text = strNaziv_cit
                        lbKontoA.Text = strIndikator_cit
                        If Not booPostoji_cit Then Exit Sub
                        Skok(StojiNaTB)
                    Case "T8"
                        If Val(StojiNaTB.Text) = 0 Then Exit Sub
                        strSifra_cit = StojiNaTB.Text
                        VdCit()
                        lb4.Text = strNaziv_cit
                        If Not booPostoji_cit Then Exit Sub
                        Skok(StojiNaTB)
                    Case "T9"
                        If Val(StojiNaTB.Text) = 0 Then Exit Sub
                        Skok(StojiNaTB)
                    Case "T10"
                        If Val(StojiNaTB.Text) = 0 Then Exit Sub
                        strSifra_cit = StojiNaTB.Text
                        KomitentCit()
                        lb5.Text = strNaziv_cit
                        lb14.Text = strMesto_cit
                        ' Unlike the earlier codes, an unknown partner does not exit early, but
                        ' focus still stays in T10.
                        If booPostoji_cit Then Skok(StojiNaTB)
                    Case "T12"
                        If Val(StojiNaTB.Text) < 1 Or Val(StojiNaTB.Text) > 31 Then Exit Sub
                        Skok(StojiNaTB)
                    Case "T13"
                        If Val(StojiNaTB.Text) < 1 Or Val(StojiNaTB.Text) > 12 Then Exit Sub
                        Skok(StojiNaTB)
                    Case "T14"
                        ' The second date follows the same month/day/year parsing and no-future
                        ' rule as the first.
                        DatKal2 = T13.Text & "/" & T12.Text & "/" & T14.Text
                        If Not IsDate(DatKal2) Then Exit Sub
                        If DateValue(DatKal2) > Today Then Exit Sub
                        Skok(StojiNaTB)
                    Case "T20"
                        ' The account code is checked by length, not by Val, so a code such as "0"
                        ' is accepted.
                        If Len(StojiNaTB.Text) < 1 Then Exit Sub
                        strSifra_cit = StojiNaTB.Text
                        KontoCit()
                        lb3.Text = strNaziv_cit
                        If booPostoji_cit Then Skok(StojiNaTB)
                    Case "T21"
                        If Len(StojiNaTB.Text) = 0 Then Exit Sub
                        ' The article code is upper-cased before lookup, and the box keeps the
                        ' upper-cased text.
                        StojiNaTB.Text = UCase(StojiNaTB.Text)
                        strSifra_cit = StojiNaTB.Text
                        ArtCit()
                        lb9.Text = strNaziv_cit
                        lb10.Text = vstrJm
                        lb7.Text = vintTb
                        ' When the article carries its own account, T20 is filled with it and
                        ' KontoCit runs. That overwrites strNaziv_cit and booPostoji_cit, so the
                        ' check below then reflects the account lookup; otherwise T20 gets the
                        ' warehouse account Konto_mag.
                        If Not ArtKonto = 0 Then
                            T20.Text = ArtKonto
                            strSifra_cit = ArtKonto
                            KontoCit()
                            lb3.Text = strNaziv_cit
                        Else
                            T20.Text = Konto_mag
                        End If
                        If booPostoji_cit Then
                            Skok(StojiNaTB)
                            ' After moving on, the code in vintTb is looked up with TbCit for lb8,
                            ' and PaziMag is set from T1 before CitCenu runs.
                            strSifra_cit = vintTb
                            TbCit()
                            lb8.Text = Zpp
                            PaziMag = Val(T1.Text) 'zbog pracenja stanja magacina
                            CitCenu()
                        End If
                    Case "T22"
                        ' A quantity or value of zero is refused before Izgled restyles the field.
                        If Val(StojiNaTB.Text) = 0 Then Exit Sub
                        Izgled(StojiNaTB.Name, 3)
                        Skok(StojiNaTB)
                    Case "T23"
                        If Val(StojiNaTB.Text) = 0 Then Exit Sub
                        Izgled(StojiNaTB.Name, 2)
                        StojiNaTB.BackColor = Color.White
                        Skok(StojiNaTB)
                    Case "T24"
                        ' T24 accepts any input: Racun runs first, then the field is restyled and
                        ' focus moves on.
                        Racun()
                        Izgled(StojiNaTB.Name, 2)
                        Skok(StojiNaTB)
                    Case "T26"
                        ' Enter in the last field calls UPISI and does not move focus.
                        UPISI()
                    Case Else
                        Skok(StojiNaTB)
                End Select
            Case Keys.Escape
                ' Escape closes the form from T1. From T20 it goes back only in correction mode.
                ' From T3 it never goes back; every other field steps back with Nazad.
                Select Case ImePolja
                    Case "T1"
                        Me.Close()
                    Case "T20"
                        If Not vbooIspravka Then
                            MsgBox("Nema nazad", MsgBoxStyle.Information, "Uci u ispravku")
                        Else
                            Nazad(StojiNaTB)
                        End If
                    Case Else
                        If ImePolja <> "T3" Then Nazad(StojiNaTB)
                End Select
            Case Keys.PageUp
                ' Browsing needs a loaded document and stops at index 0.
                If Not vbooPostoji Then Exit Sub
                If TekuciRed - 1 < 0 Then Exit Sub
                TekuciRed = TekuciRed - 1
                Red1 = myTable1.Rows(TekuciRed)
                ' KontoStari keeps the Konto of the row about to be shown.
                KontoStari = Red1.Item("Konto")
                PrikaziZapis(0)
                T1_Enter(StojiNaTB, e)
            Case Keys.PageDown
                If Not vbooPostoji Then Exit Sub
                ' PageDown stops at the last row, index BrojRedova − 1.
                If TekuciRed + 1 >= BrojRedova Then Exit Sub
                TekuciRed = TekuciRed + 1
                Red1 = myTable1.Rows(TekuciRed)
                KontoStari = Red1.Item("Konto")
                If Not vbooIspravka Then
                    If TekuciRed >= BrojRedova Then
                        BrisiFormu(21)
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
                ' Home jumps to index 0 and End to BrojRedova − 1, so with 5 rows End shows index
                ' 4.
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
            Case Keys.F1
                ' Only T10 and T21 open a filtered search: partners by the account in lbKontoA,
                ' articles by the account in T20. For any field, a non-empty IzabranaSifra is then
                ' copied into the current box.
                Select Case ImePolja
                    Case "T10"
                        vintIndexTB = StojiNaTB
                        TRAZI1(e, "K", lbKontoA.Text)
                    Case "T21"
                        vintIndexTB = StojiNaTB
                        TRAZI1(e, "A", Me.T20.Text)
                End Select
                If Len(IzabranaSifra) > 0 Then StojiNaTB.Text = IzabranaSifra
                T1_Enter(StojiNaTB, e)
            Case Keys.F2
                ' vintIndexTB keeps the box the search was started from.
                vintIndexTB = StojiNaTB
                TRAZI(e)
            Case Keys.F5
                ' After Unos or Ispravka, focus returns to whichever box vintIndexTB holds.
                Unos()
                vintIndexTB.Focus()
            Case Keys.F6
                Ispravka()
                vintIndexTB.Focus()
            Case Keys.F8
                ' The master-data dialog for the field opens modally, and focus returns to the
                ' same box afterwards.
                vintIndexTB = StojiNaTB
                Select Case ImePolja
                    Case "T2"
                        frmMatRac.ShowDialog()
                    Case "T7"
                        frmMatVp.ShowDialog()
                    Case "T8"
                        frmMatVd.ShowDialog()
                    Case "T10"
                        frmMatKomitent.ShowDialog()
                    Case "T20"
                        frmMatKonto.ShowDialog()
                    Case "T21"
                        frmMatArtikla.ShowDialog()
                End Select
                vintIndexTB.Focus()
            Case Keys.F10
                MsgBox("Taster F10 za sada nema funkciju !", MsgBoxStyle.Information, "Obavestenje")
            Case Keys.F11
                ' Deletion is offered only when a document is loaded.
                If vbooPostoji Then
                    BrisiZapis()
                Else
                    MsgBox("DOKUMENAT ne postoji!", MsgBoxStyle.Information, "Brisanje STAVKI")
                End If
            Case Keys.F12
                Select Case ImePolja
                    Case "T1" To PosTex

                End Select
        End Select
    End Sub
    Private Sub CitajPromene()
        ' The document is identified by firm, warehouse and number, each concatenated as an
        ' integer, and its items are sorted by RB. For example, T1 "3" and T2 "17" give "Magacin
        ' =3 AND BrojDokumenta =17 ORDER BY RB".
        gSQL = _
                      "SELECT * " & _
                        "FROM RobFakKredit " & _
                        "WHERE Firma =" & vlngSIFRA_FIRME & _
                        " AND Magacin =" & CInt(Val(T1.Text)) & _
                        " AND BrojDokumenta =" & CInt(Val(T2.Text)) & _
                        " ORDER BY RB"
        CitajTabelu1(myTable1, gSQL, " ")
        ' The row count comes from BrojRedovaW1, which CitajTabelu1 leaves behind; TekuciRed
        ' starts on the last row.
        BrojRedova = BrojRedovaW1
        TekuciRed = BrojRedova - 1
        ' With no rows, Parametri runs and the form stays in new-document mode.
        If BrojRedova < 1 Then
            Parametri()
            vbooPostoji = False
        Else
            vbooPostoji = True
            ' When the number typed equals PredlozenBroj but already has rows, T2 is locked and
            ' focus returns to T1; vbooPostoji is already True and no row is displayed.
            If Val(T2.Text) = PredlozenBroj Then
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
            NovToolStripMenuItem.Enabled = True
            IspraviDokumentToolStripMenuItem.Enabled = True
            StampajDokumentToolStripMenuItem.Enabled = True
            ' An existing document enables new, correction and print, while item deletion stays
            ' disabled.
            BrisiStavkuToolStripMenuItem.Enabled = False
            PrikaziZapis(1)
            ' The number box is disabled and focus goes to IdiNaTxt for browsing.
            StojiNaTB.Enabled = False
            IdiNaTxt.Enabled = True
            IdiNaTxt.Focus()
        End If
    End Sub
End Class
