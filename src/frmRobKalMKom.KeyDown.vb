' Keyboard-driven entry for this form runs through one KeyDown handler shared by text boxes T1
' through T32, which branches first on the key and then on the name of the box that raised it.
' Enter checks the current box's value and, where a code is typed, runs a lookup routine (MagCit,
' VpCit, VdCit, KomitentCit, KontoCit, ArtCit) that reports back through the shared fields
' strNaziv_cit and booPostoji_cit; only a passing value reaches Skok. PageUp, PageDown, Home and
' End move TekuciRed through the rows of myTable1 once vbooPostoji is set, then redisplay the row
' with PrikaziZapis and rerun T1_Enter. The function keys start search, new entry, correction,
' lookup dialogs, a price division by Zpp, and deletion.
Partial Public Class frmRobKalMKom
    Inherits System.Windows.Forms.Form

    Private Sub T1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles T23.KeyDown, T22.KeyDown, T32.KeyDown, T9.KeyDown, T31.KeyDown, T21.KeyDown, T30.KeyDown, T1.KeyDown, T29.KeyDown, T20.KeyDown, T28.KeyDown, T8.KeyDown, T27.KeyDown, T19.KeyDown, T26.KeyDown, T25.KeyDown, T18.KeyDown, T24.KeyDown, T7.KeyDown, T17.KeyDown, T2.KeyDown, T16.KeyDown, T15.KeyDown, T14.KeyDown, T13.KeyDown, T6.KeyDown, T12.KeyDown, T11.KeyDown, T10.KeyDown, T5.KeyDown, T4.KeyDown, T3.KeyDown

        ' StojiNaTB and ImePolja are set on every keystroke before any branch, so the cases below
        ' and the routines they call all work on the box that raised the key.
        StojiNaTB = sender
        ImePolja = StojiNaTB.Name

        Select Case e.KeyCode

            Case Keys.Enter

                Select Case ImePolja
                    Case "T1"
                        ' Only a value equal to vlngSIFRA_RAC is accepted; anything else leaves
                        ' silently and the cursor stays in T1.
                        If Val(StojiNaTB.Text) <> vlngSIFRA_RAC Then Exit Sub
                        ' Each lookup follows the same order: strSifra_cit is filled first, the
                        ' lookup runs, and its results are then read from strNaziv_cit and
                        ' booPostoji_cit.
                        strSifra_cit = StojiNaTB.Text : MagCit()

                        Konto = Konto_mag
                        lb2.Text = strNaziv_cit

                        ' In this single-line If both Magacin and Skok happen only on a hit.
                        ' Najveca below runs either way, so on a miss it receives whatever Magacin
                        ' held before.
                        If booPostoji_cit = True Then Magacin = StojiNaTB.Text : Skok(StojiNaTB) Else StojiNaTB.Focus()
                        Najveca(vTabela, Magacin)
                        ' StojiNaTB is switched to T2 before T1_Enter is called, so that handler
                        ' runs for T2 rather than T1.
                        StojiNaTB = T2 : T1_Enter(StojiNaTB, e)


                    Case "T2" ' Broj kalkulacije  - Broj dokumenta (ulaz-izlaz)
                        If Not IsNumeric(Val(T1.Text)) Then Exit Sub
                        ' vbooPostoji is cleared before CitajPromene, so the Skok test reflects
                        ' only this read. Skok runs only when no existing record was found, and a
                        ' zero or empty number clears the box.
                        vbooPostoji = False
                        If Val(StojiNaTB.Text) > 0 Then
                            CitajPromene() : cmdNov.Enabled = True : If vbooPostoji = False Then Skok(StojiNaTB)
                        Else
                            StojiNaTB.Text = ""
                        End If

                    Case "T3"   'Datum kalkulacije DD/MM/YY
                        ' For new entry (vbooIspravka False), the date boxes are preset to today,
                        ' with the year cut to two digits by subtracting 2000. In correction the
                        ' loaded values are kept.
                        If vbooIspravka = False Then T4.Text = Today.Day : T5.Text = Today.Month : T6.Text = Today.Year - 2000
                        Skok(StojiNaTB)

                    Case "T4"
                        ' Only a 1 to 31 range is checked here; whether the day fits the month is
                        ' checked when T6 builds the whole date.
                        If Val(StojiNaTB.Text) < 1 Or Val(StojiNaTB.Text) > 31 Then Exit Sub
                        Skok(StojiNaTB)

                    Case "T5"
                        If Val(StojiNaTB.Text) < 1 Or Val(StojiNaTB.Text) > 12 Then Exit Sub
                        Skok(StojiNaTB)

                    Case "T6" 'b1 DATUM KALKULACIJE
                        ' The string is built month/day/year, e.g. T4 "15", T5 "3", T6 "24" gives
                        ' "3/15/24". IsDate and DateValue read it by the current culture's date
                        ' rules, and future dates are refused.
                        DatKal1 = T5.Text & "/" & T4.Text & "/" & T6.Text
                        If Not IsDate(DatKal1) Then Exit Sub
                        If DateValue(DatKal1) > Today Then Exit Sub
                        ' T12 to T14 take the same date as defaults, and T9 defaults to the plain
                        ' month number.
                        T12.Text = T4.Text : T13.Text = T5.Text : T14.Text = T6.Text : T9.Text = Val(T5.Text)
                        If vNalog = 1 Then
                            ' With vNalog 1 the month is zero-padded, and that padding is written
                            ' back into T5, then appended to the week number. If DatePart returns
                            ' 11 for month "03", T9 becomes "1103". With vNalog 2 the previous
                            ' document's number is used.
                            If Val(T5.Text) < 10 Then T5.Text = "0" & Val(T5.Text)
                            T9.Text = DatePart("ww", DateValue(DatKal1)) & T5.Text
                        ElseIf vNalog = 2 Then
                            T9.Text = vBrojNalogaPrethodnogDokumenta
                        End If
                        'REDNI BROJ NALOGA
                        Skok(StojiNaTB)

                    Case "T7" 'VRSTA PROMENE
                        If Val(StojiNaTB.Text) = 0 Then Exit Sub
                        strSifra_cit = StojiNaTB.Text : VpCit()
                        ' The labels are filled even on a miss, so the name shown comes from
                        ' whatever the lookup left; the box only advances when booPostoji_cit is
                        ' True.
                        lb1.Text = strNaziv_cit
                        lbKontoA.Text = strIndikator_cit
                        If booPostoji_cit = False Then Exit Sub
                        Skok(StojiNaTB)

                    Case "T8" 'VRSTA Dokumenta
                        If Val(StojiNaTB.Text) = 0 Then Exit Sub
                        strSifra_cit = StojiNaTB.Text : VdCit()
                        lb4.Text = strNaziv_cit
                        If booPostoji_cit = False Then Exit Sub
                        Skok(StojiNaTB)

                    Case "T9"
                        If Val(StojiNaTB.Text) = 0 Then Exit Sub
                        Skok(StojiNaTB)

                    Case "T10" 'sifra komitenta
                        If Val(StojiNaTB.Text) = 0 Then Exit Sub
                        strSifra_cit = StojiNaTB.Text : KomitentCit()
                        lb5.Text = strNaziv_cit
                        lb6.Text = strMesto_cit
                        ' Skok runs only for an existing code; otherwise the cursor stays in T10.
                        If booPostoji_cit = True Then Skok(StojiNaTB)

                    Case "T11" 'naziv komitenta
                        If Len(StojiNaTB.Text) < 1 Then Exit Sub
                        Skok(StojiNaTB)

                    Case "T12" 'datum fakture
                        If Val(StojiNaTB.Text) < 1 Or Val(StojiNaTB.Text) > 31 Then Exit Sub

                        Skok(StojiNaTB)


                    Case "T13"
                        If Val(StojiNaTB.Text) < 1 Or Val(StojiNaTB.Text) > 12 Then Exit Sub
                        Skok(StojiNaTB)

                    Case "T14" 'DATUM FAKTURE
                        DatKal2 = T13.Text & "/" & T12.Text & "/" & T14.Text
                        If Not IsDate(DatKal2) Then Exit Sub
                        If DateValue(DatKal2) > Today Then Exit Sub
                        Skok(StojiNaTB)

                    Case "T15"
                        If Len(StojiNaTB.Text) < 1 Then Exit Sub
                        Izgled(StojiNaTB.Name, 2)
                        Skok(StojiNaTB)

                    Case "T16"
                        Izgled(StojiNaTB.Name, 2)
                        Skok(StojiNaTB)

                    Case "T19" 'DATUM ISPORUKE
                        ' Delivery-date parts are optional: an empty or zero value skips the range
                        ' check, so the date can be left blank.
                        If Val(StojiNaTB.Text) > 0 Then If Val(StojiNaTB.Text) < 1 Or Val(StojiNaTB.Text) > 31 Then Exit Sub
                        Skok(StojiNaTB)

                    Case "T20"
                        If Val(StojiNaTB.Text) > 0 Then If Val(StojiNaTB.Text) < 1 Or Val(StojiNaTB.Text) > 12 Then Exit Sub
                        Skok(StojiNaTB)

                    Case "T21" 'b2 DATUM ISPORUKE
                        ' DatKal3 is reset first so that a blank delivery date leaves it empty.
                        ' The colon-joined IsDate check runs only when T21 holds a nonzero year.
                        DatKal3 = ""
                        If Val(StojiNaTB.Text) > 0 Then DatKal3 = T20.Text & "/" & T19.Text & "/" & T21.Text : If Not IsDate(DatKal3) Then Exit Sub
                        Skok(StojiNaTB)

                    Case "T23" 'sifra konto-a
                        If Len(StojiNaTB.Text) < 1 Then Exit Sub
                        strSifra_cit = StojiNaTB.Text : KontoCit()
                        lb3.Text = strNaziv_cit
                        If booPostoji_cit = True Then Skok(StojiNaTB)

                    Case "T24"
                        If Len(StojiNaTB.Text) = 0 Then Exit Sub
                        ' The code is uppercased in the box before lookup. On a hit, TbCit is fed
                        ' vintTb from ArtCit to fill Zpp, and PaziMag is taken from T1 before
                        ' CitCenu runs.
                        StojiNaTB.Text = UCase(StojiNaTB.Text)
                        strSifra_cit = StojiNaTB.Text : ArtCit()
                        lb9.Text = strNaziv_cit
                        lb10.Text = vstrJm
                        lbl7.Text = vintTb
                        If booPostoji_cit = True Then
                            Skok(StojiNaTB)
                            strSifra_cit = vintTb : TbCit()
                            lbl8.Text = Zpp
                            PaziMag = Val(T1.Text) : CitCenu()
                        End If

                    Case "T25"
                        If Val(StojiNaTB.Text) = 0 Then Exit Sub
                        Izgled(StojiNaTB.Name, 3)
                        Skok(StojiNaTB)

                    Case "T26"
                        ' T26 is forced back to white after Izgled, whatever colour Izgled gave
                        ' it.
                        Izgled(StojiNaTB.Name, 3) : StojiNaTB.BackColor = Color.White
                        Skok(StojiNaTB)

                    Case "T27"
                        ' Values above 100 are refused; zero and negative values pass.
                        If Val(StojiNaTB.Text) > 100 Then Exit Sub
                        Izgled(StojiNaTB.Name, 2)
                        Skok(StojiNaTB)

                    Case "T28"
                        Izgled(StojiNaTB.Name, 2)
                        Skok(StojiNaTB)

                    Case "T29"
                        ' Racun runs only when T26 holds a positive amount.
                        If Val(T26.Text) > 0 Then Racun()
                        Izgled(StojiNaTB.Name, 2)
                        Skok(StojiNaTB)

                    Case "T30"
                        If Val(StojiNaTB.Text) = 0 Then Exit Sub
                        Provera()
                        Izgled(StojiNaTB.Name, 3)
                        Skok(StojiNaTB)

                    Case "T32"
                        ' Enter on T32 calls UPISI and does not call Skok.
                        UPISI()
                    Case Else
                        ' T17, T18, T22 and T31 have no case of their own, so Enter passes them to
                        ' Skok without any check.
                        Skok(StojiNaTB)
                End Select

            Case Keys.Escape
                ' On Escape, T1 closes the form and T2 closes it only in correction mode. T23
                ' refuses to go back during new entry, T3 does nothing, and every other box calls
                ' Nazad.
                Select Case ImePolja
                    Case "T1"
                        Me.Close()
                    Case "T2"
                        If vbooIspravka = True Then Me.Close() Else Nazad(StojiNaTB)
                    Case "T23"
                        If vbooIspravka = False Then MsgBox("Nema nazad", MsgBoxStyle.Information, "Uci u ispravku") Else Nazad(StojiNaTB)
                    Case Else
                        If ImePolja <> "T3" Then Nazad(StojiNaTB)
                End Select

            Case Keys.Prior
                ' Paging works only after a record set was found. TekuciRed stays between 0 and
                ' BrojRedova - 1, and KontoStari is taken from the row's Konto column before
                ' PrikaziZapis shows it.
                If vbooPostoji = False Then Exit Sub
                If TekuciRed - 1 < 0 Then Exit Sub
                TekuciRed = TekuciRed - 1
                Red1 = myTable1.Rows(TekuciRed)
                KontoStari = Red1("Konto")

                PrikaziZapis(0)
                T1_Enter(StojiNaTB, e)

            Case Keys.Next
                If vbooPostoji = False Then Exit Sub
                If TekuciRed + 1 >= BrojRedova Then Exit Sub
                TekuciRed = TekuciRed + 1
                Red1 = myTable1.Rows(TekuciRed)
                KontoStari = Red1("Konto")
                If vbooIspravka = False Then If TekuciRed >= BrojRedova Then BrisiFormu(24) : vintIndexTB.Enabled = False : IdiNaTxt.Enabled = True : IdiNaTxt.Focus() : Exit Sub
                PrikaziZapis(0) : T1_Enter(StojiNaTB, e)


            Case Keys.Home
                If vbooPostoji = False Then Exit Sub
                If TekuciRed < 0 Then Exit Sub
                TekuciRed = 0
                Red1 = myTable1.Rows(TekuciRed)
                KontoStari = Red1("Konto")
                If TekuciRed >= BrojRedova Then Exit Sub
                PrikaziZapis(0) : T1_Enter(StojiNaTB, e)

            Case Keys.End
                If vbooPostoji = False Then Exit Sub
                If TekuciRed < 0 Then Exit Sub
                ' End jumps to the last row, so with 5 rows TekuciRed becomes 4.
                TekuciRed = BrojRedova - 1
                Red1 = myTable1.Rows(TekuciRed)
                KontoStari = Red1("Konto")
                If TekuciRed >= BrojRedova Then Exit Sub
                PrikaziZapis(0) : T1_Enter(StojiNaTB, e)

            Case Keys.F1
                Select Case ImePolja
                    Case "T1" To PosTex
                End Select

            Case Keys.F2
                ' vintIndexTB is set to the current box before TRAZI, so the search knows where it
                ' was started.
                vintIndexTB = StojiNaTB : TRAZI(e)

            Case Keys.F5
                Unos() : vintIndexTB.Focus()

            Case Keys.F6
                Ispravka() : vintIndexTB.Focus()

            Case Keys.F7
                ' The amount is divided by 1 + Zpp/100 and shown to four decimals, e.g. 118 with
                ' Zpp 18 gives 118 / 1.18 = 100.0000; a zero amount is left alone.
                If Val(T26.Text) <> 0 Then T26.Text = Format((Val(T26.Text)) / (1 + (Zpp / 100)), "0.0000")
                T1_Enter(StojiNaTB, e)

            Case Keys.F8
                ' Only T1, T7, T8, T10, T23 and T24 open a lookup dialog. vintIndexTB is set
                ' beforehand and focused afterwards, so other boxes just regain focus.
                vintIndexTB = StojiNaTB
                Select Case ImePolja
                    Case "T1" : frmMatRac.ShowDialog()
                    Case "T7" : frmMatVp.ShowDialog()
                    Case "T8" : frmMatVd.ShowDialog()
                    Case "T10" : frmMatKomitent.ShowDialog()
                    Case "T23" : frmMatKonto.ShowDialog()
                    Case "T24" : frmMatArtikla.ShowDialog()
                End Select
                vintIndexTB.Focus()


            Case Keys.F10
                MsgBox("Taster F10 za sada nema funkciju !", MsgBoxStyle.Information, "Obavestenje")

            Case Keys.F11 ' B R I S A N J E
                ' Deletion is offered only when vbooPostoji is True; otherwise a message box is
                ' shown.
                If vbooPostoji = True Then BrisiZapis() Else MsgBox("KOMITENT ne postoji!", MsgBoxStyle.Information, "Brisanje komitenta")

            Case Keys.F12
                Select Case ImePolja
                    Case "T1" To PosTex
                End Select
        End Select

    End Sub


End Class
