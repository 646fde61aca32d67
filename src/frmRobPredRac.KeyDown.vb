' Drives keyboard entry of a document form: a single KeyDown handler serves the numbered text
' boxes and branches first on the key, then on the focused box's Name. Enter checks or looks up
' the current field and calls Skok to move on, Escape steps back through Nazad,
' PageUp/PageDown/Home/End browse the rows held in myTable1, and function keys start search, new
' entry, correction, lookup dialogs or deletion. CitajPromene loads an existing document into
' myTable1 and sets vbooPostoji, BrojRedova and TekuciRed, which the browsing keys and F11 then
' depend on. Each lookup is called after strSifra_cit is set from the field, and its results are
' read back from strNaziv_cit and booPostoji_cit right after the call, so that order must be kept.
Partial Public Class frmRobPredRac
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' A rejected field just exits, leaving focus in the same box so the user can correct it; Skok
    ''' is called only after a field is accepted. StojiNaTB and ImePolja are form-level and are
    ''' overwritten on every key press.
    ''' </summary>
    Private Sub T1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles T1.KeyDown, T2.KeyDown, T3.KeyDown, T4.KeyDown, T5.KeyDown, T6.KeyDown, T7.KeyDown, T8.KeyDown, T9.KeyDown, T10.KeyDown, T11.KeyDown, T12.KeyDown, T13.KeyDown, T14.KeyDown, T15.KeyDown, T20.KeyDown, T21.KeyDown, T22.KeyDown, T23.KeyDown, T24.KeyDown, T26.KeyDown, T16.KeyDown, T17.KeyDown, T18.KeyDown, T19.KeyDown, T25.KeyDown, T0.KeyDown
        StojiNaTB = CType(sender, TextBox)
        ImePolja = StojiNaTB.Name

        Select Case e.KeyCode
            Case Keys.Enter
                ' Dispatch is by the control's Name string, so a renamed text box silently falls
                ' through to Case Else.
                Select Case ImePolja
                    Case "T1"   ' MAGACIN
                        ' Entry continues only when the typed number equals vlngSIFRA_RAC; any
                        ' other value leaves focus here.
                        If Val(StojiNaTB.Text) <> vlngSIFRA_RAC Then
                            Exit Sub
                        End If
                        strSifra_cit = StojiNaTB.Text
                        MagCit()
                        ' Konto is taken from Konto_mag right after MagCit, and lb2 shows the
                        ' returned name even when the code was not found.
                        Konto = Konto_mag
                        lb2.Text = strNaziv_cit
                        If booPostoji_cit Then
                            Magacin = StojiNaTB.Text
                            Skok(StojiNaTB)
                        Else
                            StojiNaTB.Focus()
                        End If
                        ' Runs whether or not the lookup succeeded, so after a failed lookup
                        ' Magacin still holds whatever value it had before.
                        Najveca(vTabela, Magacin)
                        T1_Enter(StojiNaTB, e)
                    Case "T2"   ' BROJ DOKUMENTA
                        If Not IsNumeric(Val(T1.Text)) Then
                            Exit Sub
                        End If
                        ' vbooPostoji is cleared first so that a missing document, left False by
                        ' CitajPromene, moves focus on to start a new one; for an existing
                        ' document CitajPromene moves focus itself.
                        vbooPostoji = False
                        If Val(StojiNaTB.Text) > 0 Then
                            CitajPromene()
                            cmdNov.Enabled = True
                            NovToolStripMenuItem.Enabled = True
                            If vbooPostoji = False Then Skok(StojiNaTB)
                        Else
                            ' Zero, negative or non-numeric input blanks the field instead of
                            ' advancing.
                            StojiNaTB.Text = ""
                        End If
                    Case "T3"   'DATUM DOKUMENTA
                        ' Today's date is proposed only outside correction mode, so a corrected
                        ' document keeps its stored date; the year is kept as two digits, e.g.
                        ' 2024 becomes 24.
                        If vbooIspravka = False Then
                            T4.Text = Today.Day
                            T5.Text = Today.Month
                            T6.Text = Today.Year - 2000
                        End If

                        Skok(StojiNaTB)
                    Case "T4"   'DAN
                        If Val(StojiNaTB.Text) < 1 Or Val(StojiNaTB.Text) > 31 Then Exit Sub
                        Skok(StojiNaTB)
                    Case "T5"   'MESEC
                        If Val(StojiNaTB.Text) < 1 Or Val(StojiNaTB.Text) > 12 Then Exit Sub
                        Skok(StojiNaTB)
                    Case "T6"   ' GODINA
                        ' Parts are joined month first, e.g. T5 "3", T4 "15", T6 "24" give
                        ' "3/15/24", which IsDate and DateValue parse under the current culture; a
                        ' future date is refused.
                        DatKal1 = T5.Text & "/" & T4.Text & "/" & T6.Text
                        If Not IsDate(DatKal1) Then Exit Sub
                        If DateValue(DatKal1) > Today Then Exit Sub
                        ' The accepted date is copied into the second date group, and T9 defaults
                        ' to the month number.
                        T12.Text = T4.Text
                        T13.Text = T5.Text
                        T14.Text = T6.Text
                        T9.Text = Val(T5.Text)
                        ' NALOG **
                        If vNalog = 1 Then  'NALOG se menja po nedeljama
                            ' The month is padded to two digits and prefixed with the week number,
                            ' e.g. week 11 with month "3" gives T5 "03" and T9 "1103"; weeks start
                            ' on Sunday and week 1 holds 1 January.
                            If Val(T5.Text) < 10 Then T5.Text = "0" & Val(T5.Text)
                            T9.Text = DatePart("ww", DateValue(DatKal1), FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) & T5.Text
                        ElseIf vNalog = 2 Then
                            ' With vNalog 2, T9 reuses vBrojNalogaPrethodnogDokumenta; any other
                            ' value keeps the month number set above.
                            T9.Text = vBrojNalogaPrethodnogDokumenta
                        End If
                        Skok(StojiNaTB)
                    Case "T7"  ' VRSTA PROMETA CITAJ VP
                        If Val(StojiNaTB.Text) = 0 Then Exit Sub
                        strSifra_cit = StojiNaTB.Text
                        VpCit()
                        lb1.Text = strNaziv_cit
                        ' Both labels are filled before the found check, so they are updated even
                        ' when the code is missing and focus stays here.
                        lbKontoA.Text = strIndikator_cit
                        If Not booPostoji_cit Then Exit Sub
                        Skok(StojiNaTB)
                    Case "T8"   ' VRSTA DOKUMENTA
                        If Val(StojiNaTB.Text) = 0 Then Exit Sub
                        strSifra_cit = StojiNaTB.Text
                        VdCit()
                        lb4.Text = strNaziv_cit
                        If Not booPostoji_cit Then Exit Sub
                        Skok(StojiNaTB)
                    Case "T9"   ' BROJ NALOGA
                        If Val(StojiNaTB.Text) = 0 Then Exit Sub
                        Skok(StojiNaTB)
                    Case "T10"  ' SIFRA KOMITENTA
                        If Val(StojiNaTB.Text) = 0 Then Exit Sub
                        strSifra_cit = StojiNaTB.Text
                        KomitentCit()
                        lb5.Text = strNaziv_cit
                        lb14.Text = strMesto_cit
                        ' The code entered here is copied into T15 as its default; T15 repeats the
                        ' same lookup without copying back.
                        T15.Text = T10.Text
                        If booPostoji_cit Then
                            Skok(StojiNaTB)
                        End If
                    Case "T11"
                        Skok(StojiNaTB)
                    Case "T12"  ' DATUM MINIMALNE VALUTE
                        If Val(StojiNaTB.Text) < 1 Or Val(StojiNaTB.Text) > 31 Then Exit Sub
                        Skok(StojiNaTB)
                    Case "T13"  ' MESEC MINIMALNE VALUTE
                        If Val(StojiNaTB.Text) < 1 Or Val(StojiNaTB.Text) > 12 Then Exit Sub
                        Skok(StojiNaTB)
                    Case "T14"  ' GODINA MINIMALNE VALUTE
                        ' Same month-first parse as the first date; DatKal2 is then the base for
                        ' the day count typed into T18.
                        DatKal2 = T13.Text & "/" & T12.Text & "/" & T14.Text
                        If Not IsDate(DatKal2) Then Exit Sub
                        If DateValue(DatKal2) > Today Then Exit Sub
                        Skok(StojiNaTB)
                    Case "T15"
                        If Val(StojiNaTB.Text) = 0 Then Exit Sub
                        strSifra_cit = StojiNaTB.Text
                        KomitentCit()
                        lb5.Text = strNaziv_cit
                        lb14.Text = strMesto_cit
                        If booPostoji_cit Then
                            Skok(StojiNaTB)
                        End If
                    Case "T18"
                        Dim int_Broj As Double
                        int_Broj = Val(StojiNaTB.Text)
                        ' The typed number is a day count added to DatKal2, e.g. "3/15/24" plus 30
                        ' gives 14 April 2024. DatKal3 is built month first like the other dates,
                        ' while lb6 shows the same parts day first; any text, even empty, is
                        ' accepted here.
                        Dim VDatum As Date = DateAdd("d", int_Broj, DatKal2)
                        danmesgod(VDatum, Mobule1.dd, Mobule1.mm, Mobule1.gg)
                        DatKal3 = mm & "/" & dd & "/" & gg
                        lb6.Text = dd & "/" & mm & "/" & gg
                        Skok(StojiNaTB)

                    Case "T20"  'Konto
                        ' Only an empty code is refused; unlike the numeric fields, a non-numeric
                        ' code is passed to KontoCit as typed.
                        If Len(StojiNaTB.Text) < 1 Then Exit Sub
                        strSifra_cit = StojiNaTB.Text
                        KontoCit()
                        lb3.Text = strNaziv_cit
                        If booPostoji_cit Then Skok(StojiNaTB)
                    Case "T21"   'ARTIKAL
                        If Len(StojiNaTB.Text) = 0 Then Exit Sub
                        ' The code is upper-cased in the box before the lookup, so the shown and
                        ' searched text agree.
                        StojiNaTB.Text = UCase(StojiNaTB.Text)
                        strSifra_cit = StojiNaTB.Text
                        ArtCit()
                        lb9.Text = strNaziv_cit
                        lb10.Text = vstrJm
                        lb7.Text = vintTb
                        If booPostoji_cit Then
                            Skok(StojiNaTB)
                            ' Once the item is found, strSifra_cit is reused for a second lookup
                            ' by vintTb whose Zpp fills lb8, and PaziMag is set from T1 before
                            ' CitCenu runs.
                            strSifra_cit = vintTb
                            TbCit()
                            lb8.Text = Zpp
                            PaziMag = Val(T1.Text)
                            CitCenu()
                        End If
                    Case "T22" ' KOLICINA
                        If Val(StojiNaTB.Text) = 0 Then Exit Sub
                        Izgled(StojiNaTB.Name, 3)
                        Skok(StojiNaTB)
                    Case "T23"
                        ' Zero is refused as in T22; once accepted, the box's background is reset
                        ' to white.
                        If Val(StojiNaTB.Text) = 0 Then Exit Sub
                        Izgled(StojiNaTB.Name, 2)
                        StojiNaTB.BackColor = Color.White
                        Skok(StojiNaTB)
                    Case "T24" ' CENA
                        Racun()
                        Skok(StojiNaTB)
                    Case "T26" 'UPISI STAVKU
                        ' Unlike every other field, no Skok follows UPISI.
                        UPISI()
                    Case Else
                        ' Boxes without their own case, such as T16, T17, T19, T25 and T0, just
                        ' advance.
                        Skok(StojiNaTB)
                End Select
            Case Keys.Escape
                Select Case ImePolja
                    ' Escape on T1 closes the form, on T3 does nothing, and on T20 outside
                    ' correction mode shows a message instead of going back.
                    Case "T1"   ' IZLAZAK IZ PROGRAMA
                        Me.Close()
                    Case "T20"
                        If vbooIspravka = False Then
                            MsgBox("Nema nazad", MsgBoxStyle.Information, "Uci u ispravku")
                        Else
                            Nazad(StojiNaTB)
                        End If
                    Case Else
                        If ImePolja <> "T3" Then
                            Nazad(StojiNaTB)
                        End If
                End Select
            Case Keys.PageUp                ' UP
                ' Browsing needs a loaded document; TekuciRed is kept between 0 and BrojRedova - 1
                ' before indexing myTable1, and KontoStari records the Konto of the row about to
                ' be shown.
                If vbooPostoji = False Then Exit Sub
                If (TekuciRed - 1) < 0 Then Exit Sub
                TekuciRed = TekuciRed - 1
                Red1 = myTable1.Rows(TekuciRed)
                KontoStari = Red1("Konto")
                PrikaziZapis(0)
                T1_Enter(StojiNaTB, e)
            Case Keys.PageDown              ' DOWN
                If vbooPostoji = False Then Exit Sub
                If (TekuciRed + 1) >= BrojRedova Then Exit Sub
                TekuciRed = TekuciRed + 1
                Red1 = myTable1.Rows(TekuciRed)
                KontoStari = Red1("Konto")
                If vbooIspravka = False Then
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
                If vbooPostoji = False Then Exit Sub
                If TekuciRed < 0 Then Exit Sub
                TekuciRed = 0
                Red1 = myTable1.Rows(TekuciRed)
                KontoStari = Red1("Konto")
                If TekuciRed >= BrojRedova Then Exit Sub
                PrikaziZapis(0)
                T1_Enter(StojiNaTB, e)
            Case Keys.End
                If vbooPostoji = False Then Exit Sub
                If TekuciRed < 0 Then Exit Sub
                ' End jumps to the last row, the same row CitajPromene shows after loading.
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
                ' The current box is remembered in vintIndexTB before searching; F5, F6 and F8
                ' return focus to whatever vintIndexTB holds after their call.
                vintIndexTB = StojiNaTB
                TRAZI(e)
            Case Keys.F5
                Unos()
                vintIndexTB.Focus()
            Case Keys.F6
                Ispravka()
                vintIndexTB.Focus()
            Case Keys.F8
                vintIndexTB = StojiNaTB
                ' The dialog opened depends on the focused field; T10 and T15 open the same one,
                ' and fields with no case open nothing.
                Select Case ImePolja
                    Case "T2"
                        My.Forms.frmMatRac.ShowDialog()
                    Case "T7"
                        My.Forms.frmMatVp.ShowDialog()
                    Case "T8"
                        My.Forms.frmMatVd.ShowDialog()
                    Case "T10"
                        My.Forms.frmMatKomitent.ShowDialog()
                    Case "T15"
                        My.Forms.frmMatKomitent.ShowDialog()
                    Case "T20"
                        My.Forms.frmMatKonto.ShowDialog()
                    Case "T21"
                        My.Forms.frmMatArtikla.ShowDialog()
                End Select
                vintIndexTB.Focus()
            Case Keys.F10
                MsgBox("Taster F10 za sada nema funkciju !", MsgBoxStyle.Information, "Obavestenje")
            Case Keys.F11
                If vbooPostoji Then
                    ' Deletion is only offered for a document that was loaded from the table.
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
        ' Values pass through Val then CInt, so "12abc" becomes 12 and blank becomes 0; rows come
        ' back ordered by RB, so the last index holds the highest RB.
        gSQL = "SELECT * FROM RobPredRac WHERE Firma =" & vlngSIFRA_FIRME & " AND Magacin =" & CInt(Val(T1.Text)) & " AND BrojDokumenta =" & CInt(Val(T2.Text)) & " ORDER BY RB"
        CitajTabelu1(myTable1, gSQL, " ")
        BrojRedova = BrojRedovaW1
        ' TekuciRed starts at the last row; with no rows it is -1 and vbooPostoji is set False, so
        ' the browsing keys do nothing.
        TekuciRed = BrojRedova - 1
        If BrojRedova < 1 Then
            Parametri()
            vbooPostoji = False
        Else
            vbooPostoji = True
            ' Rows found under a number equal to PredlozenBroj mean the proposed number is taken:
            ' vbooPostoji is already True, T2 is locked and focus returns to T1 without showing
            ' the rows.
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
            Button1.Enabled = True
            cmdStampa.Enabled = True
            NovToolStripMenuItem.Enabled = True
            IspraviDokumentToolStripMenuItem.Enabled = True
            StampajDokumentToolStripMenuItem.Enabled = True
            BrisiStavkuToolStripMenuItem.Enabled = False
            ' Shows the last row, then disables the calling box and hands focus to IdiNaTxt, so
            ' another Enter in T2 cannot reload the document.
            PrikaziZapis(1)
            StojiNaTB.Enabled = False
            IdiNaTxt.Enabled = True
            IdiNaTxt.Focus()
        End If
    End Sub

End Class
