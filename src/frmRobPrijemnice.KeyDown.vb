' One keyboard handler shared by the form's text fields drives the entry of a document, first its
' header fields and then its line fields. Enter validates the current field, fills labels from
' code lookups, and calls Skok to move on; a failed check exits and leaves the user where they
' are. Escape calls Nazad, the paging keys move TekuciRed through the rows of myTable1 and show
' them with PrikaziZapis, and the function keys open searches, master-data forms, the
' exchange-rate dialog and delete or close actions. Every step reads and writes form-level state
' such as StojiNaTB, ImePolja, vbooIspravka, vbooPostoji, TekuciRed, Red1 and Kurs.
Imports Microsoft.Office.Interop

Partial Public Class frmRobPrijemnice
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Holds the T15 text produced by the last multiplication by Kurs, so pressing Enter again on
    ''' an unchanged value does not multiply it a second time.
    ''' </summary>
    Private vT15Pretvoreno As String = ""
    ''' <summary>
    ''' Plays the same role for T26 that vT15Pretvoreno plays for T15.
    ''' </summary>
    Private vT26Pretvoreno As String = ""

    ''' <summary>
    ''' Handles all 31 fields from T1 to T31. On Enter, the field name picks the check, and only a
    ''' passing check reaches Skok.
    ''' </summary>
    Private Sub T1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles T1.KeyDown, T2.KeyDown, T9.KeyDown, T3.KeyDown, T4.KeyDown, T5.KeyDown, T6.KeyDown, T10.KeyDown, T7.KeyDown, T11.KeyDown, T12.KeyDown, T13.KeyDown, T14.KeyDown, T15.KeyDown, T16.KeyDown, T17.KeyDown, T18.KeyDown, T19.KeyDown, T20.KeyDown, T21.KeyDown, T22.KeyDown, T23.KeyDown, T24.KeyDown, T8.KeyDown, T25.KeyDown, T26.KeyDown, T27.KeyDown, T28.KeyDown, T29.KeyDown, T30.KeyDown, T31.KeyDown
        ' StojiNaTB and ImePolja are form-level, so T1_Enter, Skok, Nazad and the search routines
        ' see which field raised the key.
        StojiNaTB = sender
        ImePolja = StojiNaTB.Name
        Select Case e.KeyCode
            Case Is = Keys.Enter

                Select Case ImePolja
                    Case Is = "T1"
                        ' Continues only when the typed number equals vlngSIFRA_RAC.
                        If Val(StojiNaTB.Text) <> vlngSIFRA_RAC Then Exit Sub
                        strSifra_cit = StojiNaTB.Text
                        ' MagCit reads strSifra_cit and reports back through strNaziv_cit and
                        ' booPostoji_cit, which the next lines use.
                        MagCit()
                        Konto = Konto_mag
                        lb2.Text = strNaziv_cit
                        If booPostoji_cit = True Then
                            Magacin = StojiNaTB.Text
                            Skok(StojiNaTB)
                        Else
                            StojiNaTB.Focus()
                            Exit Sub
                        End If
                        Najveca(vTabela, Magacin) 'trazim najveci broj dokumenta
                        ' Control is passed to T2 by hand after Najveca, through T1_Enter rather
                        ' than a key event.
                        StojiNaTB = T2
                        T1_Enter(StojiNaTB, e)
                    Case Is = "T2"


                        If Not IsNumeric(Val(T2.Text)) Then Exit Sub
                        vbooPostoji = False
                        ' A positive number makes CitajPromene look the document up. Only when
                        ' vbooPostoji stays False does entry move on as a new document. Zero or
                        ' text clears the field.
                        If Val(StojiNaTB.Text) > 0 Then
                            CitajPromene()
                            cmdNov.Enabled = True
                            If vbooPostoji = False Then
                                Skok(StojiNaTB)
                            End If
                        Else
                            StojiNaTB.Text = ""
                            Exit Sub
                        End If
                    Case Is = "T3"
                        ' In new-entry mode, today's date is put into T4 to T6 with a two-digit
                        ' year, for example year 2024 is stored as 24. In edit mode the stored
                        ' date is kept.
                        If vbooIspravka = False Then
                            T4.Text = Today.Day
                            T5.Text = Today.Month
                            T6.Text = Today.Year - 2000
                        End If
                        Skok(StojiNaTB)

                    Case Is = "T4"
                        If Val(StojiNaTB.Text) < 1 Or Val(StojiNaTB.Text) > 31 Then Exit Sub
                        Skok(StojiNaTB)
                    Case Is = "T5"
                        If Val(StojiNaTB.Text) < 1 Or Val(StojiNaTB.Text) > 12 Then Exit Sub
                        Skok(StojiNaTB)
                    Case Is = "T6"
                        ' The date is built in month/day/year order from the day, month and year
                        ' fields. It is rejected if IsDate fails or if it lies after today.
                        DatKal1 = T5.Text & "/" & T4.Text & "/" & T6.Text

                        If Not IsDate(DatKal1) Then Exit Sub

                        If CDate(DateValue(DatKal1)) > Today Then Exit Sub
                        ' The accepted date is copied into the second date group T12 to T14, and
                        ' T9 gets the month number by default.
                        T12.Text = T4.Text
                        T13.Text = T5.Text
                        T14.Text = T6.Text
                        T9.Text = Val(T5.Text)

                        ' With vNalog = 1, T9 becomes the week of the year (weeks start on Sunday,
                        ' week 1 holds 1 January) followed by the two-digit month. A date in week
                        ' 11 of month 3 gives "11" & "03" = "1103". With vNalog = 2, T9 gets the
                        ' number from the previous document.
                        If vNalog = 1 Then
                            If Val(T5.Text) < 10 Then T5.Text = "0" & Val(T5.Text)
                            T9.Text = DatePart("ww", CDate(DateValue(DatKal1)), FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) & T5.Text
                        ElseIf vNalog = 2 Then
                            T9.Text = vBrojNalogaPrethodnogDokumenta
                        End If

                        Skok(StojiNaTB)
                    Case Is = "T7"
                        If Val(StojiNaTB.Text) = 0 Then Exit Sub
                        strSifra_cit = StojiNaTB.Text
                        ' VpCit also fills strIndikator_cit into lbKontoA. F1 on T10 later passes
                        ' that label to TRAZI1.
                        VpCit()
                        lb1.Text = strNaziv_cit
                        lbKontoA.Text = strIndikator_cit
                        If booPostoji_cit = False Then Exit Sub
                        Skok(StojiNaTB)
                    Case Is = "T8"
                        If Val(StojiNaTB.Text) = 0 Then Exit Sub
                        strSifra_cit = StojiNaTB.Text
                        VdCit()
                        lb4.Text = strNaziv_cit
                        If booPostoji_cit = False Then Exit Sub
                        Skok(StojiNaTB)
                    Case Is = "T9"
                        If Val(StojiNaTB.Text) = 0 Then Exit Sub
                        Skok(StojiNaTB)
                    Case Is = "T10"
                        If Val(StojiNaTB.Text) = 0 Then Exit Sub
                        strSifra_cit = StojiNaTB.Text
                        KomitentCit()
                        lb5.Text = strNaziv_cit
                        lb6.Text = strMesto_cit
                        ' When T7 is 18, a message appears if the partner's vstrPDV_KOMITENTA is
                        ' not "OS". It only warns: entry still continues if the partner exists.
                        If Val(T7.Text) = 18 And vstrPDV_KOMITENTA <> "OS" Then MsgBox("AKO JE UVOZ onda PDV kod komitenta mora biti 'OS'", MsgBoxStyle.OkOnly, "UPOZORENJE!")
                        If booPostoji_cit = True Then Skok(StojiNaTB)
                    Case Is = "T11"
                        If Len(StojiNaTB.Text) < 1 Then Exit Sub
                        Skok(StojiNaTB)
                    Case Is = "T12"
                        If Val(StojiNaTB.Text) < 1 Or Val(StojiNaTB.Text) > 31 Then Exit Sub
                        Skok(StojiNaTB)
                    Case Is = "T13"
                        If Val(StojiNaTB.Text) < 1 Or Val(StojiNaTB.Text) > 12 Then Exit Sub
                        Skok(StojiNaTB)
                    Case Is = "T14"
                        ' The second date group gets the same rules as the first (a valid date,
                        ' not after today), but nothing is copied from it.
                        DatKal2 = T13.Text & "/" & T12.Text & "/" & T14.Text
                        If Not IsDate(DatKal2) Then Exit Sub
                        If CDate(DateValue(DatKal2)) > Today Then Exit Sub
                        Skok(StojiNaTB)
                    Case Is = "T15"
                        If Len(StojiNaTB.Text) < 1 Then Exit Sub
                        ' In new-entry mode the amount is multiplied by Kurs only when the text
                        ' differs from the last converted result. For example, with Kurs 117.5,
                        ' "10" becomes "1175" and stays 1175 on a repeated Enter.
                        If vbooIspravka = False And T15.Text <> vT15Pretvoreno Then
                            T15.Text = Val(T15.Text) * Kurs 'UVOZ
                            vT15Pretvoreno = T15.Text
                        End If
                        Izgled(StojiNaTB.Name, 2)
                        Skok(StojiNaTB)
                    Case Is = "T16"
                        Izgled(StojiNaTB.Name, 2)
                        Skok(StojiNaTB)
                        ' Carina.Carina and Carina.Firma are cleared on every Enter in T16, before
                        ' checking whether the customs dialog is needed.
                        Carina.Carina = 0
                        Carina.Firma = 0
                        ' Only when T7 is 18 and vVp13 is 2 are the Carina fields filled and
                        ' frmRobCarina shown modally. Indikator is set back to 0 once the dialog
                        ' closes.
                        If Val(T7.Text) = 18 And vVp13 = 2 Then
                            Carina.Indikator = 1
                            Carina.Firma = vlngSIFRA_FIRME
                            Carina.NazivTabele = vTabelaP
                            Carina.Magacin = Val(T1.Text)
                            Carina.BrojDokumenta = Val(T2.Text)
                            frmRobCarina.ShowDialog()
                            Carina.Indikator = 0
                            ' In new-entry mode BrisiCarinu is flagged after the dialog. In edit
                            ' mode it is left as it was.
                            If vbooIspravka = False Then BrisiCarinu = True
                            Izgled(T16.Name, 2)
                        End If

                    Case Is = "T19"
                        ' The third date group may stay empty or zero. Only a positive value has
                        ' to fall in 1..31 (or 1..12 for the month).
                        If Val(StojiNaTB.Text) > 0 Then If (Val(StojiNaTB.Text) < 1 Or Val(StojiNaTB.Text) > 31) Then Exit Sub
                        Skok(StojiNaTB)
                    Case Is = "T20"
                        If Val(StojiNaTB.Text) > 0 Then If (Val(StojiNaTB.Text) < 1 Or Val(StojiNaTB.Text) > 12) Then Exit Sub
                        Skok(StojiNaTB)
                    Case Is = "T21"
                        ' DatKal3 stays an empty string when no year is given. Otherwise it must
                        ' form a valid date, but unlike the other date groups it has no upper
                        ' limit.
                        DatKal3 = ""
                        If Val(StojiNaTB.Text) > 0 Then
                            DatKal3 = T20.Text & "/" & T19.Text & "/" & T21.Text
                            If Not IsDate(DatKal3) Then Exit Sub
                        End If
                        Skok(StojiNaTB)
                    Case Is = "T23"
                        If Len(StojiNaTB.Text) < 1 Then Exit Sub
                        strSifra_cit = StojiNaTB.Text
                        KontoCit()
                        lb3.Text = strNaziv_cit
                        If booPostoji_cit = True Then Skok(StojiNaTB)
                    Case Is = "T24"
                        ' The code is upper-cased before lookup, so the field always holds the
                        ' form ArtCit searched for.
                        StojiNaTB.Text = UCase(StojiNaTB.Text)
                        strSifra_cit = StojiNaTB.Text
                        ArtCit()
                        lb9.Text = strNaziv_cit
                        lb10.Text = vstrJm
                        lb7.Text = vintTb
                        If booPostoji_cit = True Then
                            Skok(StojiNaTB)
                            ' After the article is found, its vintTb value is looked up with
                            ' TbCit. That fills Zpp, which lb8 shows and F7 later uses. PaziMag is
                            ' set from T1 before CitCenu runs.
                            strSifra_cit = vintTb
                            TbCit()
                            lb8.Text = Zpp
                            PaziMag = Val(T1.Text)
                            CitCenu()
                        End If
                    Case Is = "T25"
                        If Val(StojiNaTB.Text) = 0 Then Exit Sub
                        ' The stock check adds the typed quantity to vStanje and rejects a
                        ' negative result. In edit mode on the same article, the old quantity is
                        ' taken off first. For example, vStanje 5, StaraKolicina 8 and new
                        ' quantity 2 give 5 + 2 − 8 = −1, which is rejected.
                        If vbooIspravka = True Then
                            If T24.Text <> Red1.Item("SifArtikla") Then
                                If vStanje + Val(StojiNaTB.Text) < 0 Then
                                    T1_Enter(StojiNaTB, e)
                                    Exit Sub
                                End If
                            Else
                                If vStanje + Val(StojiNaTB.Text) - StaraKolicina < 0 Then
                                    T1_Enter(StojiNaTB, e)
                                    Exit Sub
                                End If
                            End If
                        Else
                            If vStanje + Val(StojiNaTB.Text) < 0 Then
                                T1_Enter(StojiNaTB, e)
                                Exit Sub
                            End If
                        End If


                        Izgled(StojiNaTB.Name, 3)
                        Skok(StojiNaTB)
                    Case Is = "T26"
                        If Val(StojiNaTB.Text) = 0 Then Exit Sub
                        ' This is the same one-time multiplication by Kurs as in T15, tracked by
                        ' vT26Pretvoreno.
                        If vbooIspravka = False And T26.Text <> vT26Pretvoreno Then
                            T26.Text = Val(T26.Text) * Kurs 'UVOZ
                            vT26Pretvoreno = T26.Text
                        End If
                        Izgled("T26", 5)
                        StojiNaTB.BackColor = Color.White
                        ' Racun runs only when T25 is nonzero and T26 is positive. T27 and T28
                        ' repeat this recalculation on Enter.
                        If Not Val(T25.Text) = 0 Then
                            If Val(StojiNaTB.Text) > 0 Then Racun()
                        End If
                        Skok(StojiNaTB)
                    Case Is = "T27"
                        If Not Val(T25.Text) = 0 Then
                            If Val(T26.Text) > 0 Then Racun()
                        End If
                        Skok(StojiNaTB)
                    Case Is = "T28"
                        If Not Val(T25.Text) = 0 Then
                            If Val(T26.Text) > 0 Then Racun()
                        End If
                        Skok(StojiNaTB)
                    Case Is = "T29"
                        If Val(StojiNaTB.Text) = 0 Then Exit Sub
                        ' If T26 is still zero, it is derived from T29 divided by T25 to four
                        ' decimals. For example, 250 / 4 gives "62.5000". A zero T25 leaves T26
                        ' untouched.
                        If Val(T26.Text) = 0 Then
                            If Not Val(T25.Text) = 0 Then
                                T26.Text = Format((Val(T29.Text)) / (Val(T25.Text)), "0.0000")
                            End If
                        End If
                        Provera()
                        Izgled(StojiNaTB.Name, 2)
                        Skok(StojiNaTB)

                    Case Is = "T31"
                        ' T31 = 1 requires a quantity of zero or less in T25. Any nonzero T31 runs
                        ' AvansIKurs before UPISI writes the line.
                        If Val(T31.Text) = 1 Then
                            If Val(T25.Text) > 0 Then
                                MsgBox("Ako je avansna stavka onda kolicina more biti manja od 0", MsgBoxStyle.Critical, "UPOZORENJE")
                                Exit Sub
                            End If
                        End If
                        If Val(T31.Text) <> 0 Then AvansIKurs()

                        UPISI()

                    Case Else
                        Skok(StojiNaTB)
                End Select
            Case Is = Keys.Escape
                Select Case ImePolja
                    ' Escape closes the form from T1, and from T2 in edit mode. T23 refuses to go
                    ' back unless in edit mode, and T3 does nothing.
                    Case Is = "T1"
                        Me.Close()
                    Case Is = "T2"
                        If vbooIspravka = True Then Me.Close() : Exit Sub
                        Nazad(StojiNaTB)
                    Case Is = "T23"
                        If vbooIspravka = False Then
                            MsgBox("Nema nazad", MsgBoxStyle.Information, "Uci u ispravku")
                            Exit Sub
                        End If
                        Nazad(StojiNaTB)
                    Case Else
                        If ImePolja <> "T3" Then Nazad(StojiNaTB)
                End Select
            Case Is = Keys.PageUp
                ' Browsing needs an existing document (vbooPostoji) and a row before the current
                ' one. Red1 and KontoStari are refreshed before PrikaziZapis shows the row.
                If vbooPostoji = False Then Exit Sub
                If TekuciRed - 1 < 0 Then Exit Sub

                TekuciRed -= 1
                Red1 = myTable1.Rows.Item(TekuciRed)
                KontoStari = Red1.Item("Konto")
                PrikaziZapis(0)

                T1_Enter(StojiNaTB, e)
            Case Is = Keys.PageDown
                If vbooPostoji = False Then Exit Sub
                ' In edit mode the row cannot move past the last one. In new-entry mode it may
                ' step one past the end, into the branch below. For example, with BrojRedova 3 and
                ' TekuciRed 2, the test 3 >= 3 And (False Or 3 > 3) is false, so the row moves on.
                If TekuciRed + 1 >= BrojRedova And (vbooIspravka = True Or TekuciRed + 1 > BrojRedova) Then Exit Sub
                TekuciRed += 1
                If vbooIspravka = False Then
                    If TekuciRed >= BrojRedova Then
                        ' The new line is saved after the last row, which TekuciRed must keep pointing at.
                        TekuciRed = BrojRedova - 1
                        BrisiFormu(24)
                        vintIndexTB.Enabled = False
                        IdiNaTxt.Enabled = True
                        IdiNaTxt.Focus()

                        Exit Sub
                    End If
                End If
                Red1 = myTable1.Rows.Item(TekuciRed)
                KontoStari = Red1.Item("Konto")
                PrikaziZapis(0)
                T1_Enter(StojiNaTB, e)

            Case Is = Keys.Home
                ' Home and End jump to row 0 or to row BrojRedova − 1, but only for an existing
                ' document with a nonnegative TekuciRed.
                If vbooPostoji = False Then Exit Sub
                If TekuciRed < 0 Then Exit Sub
                TekuciRed = 0
                Red1 = myTable1.Rows.Item(TekuciRed)
                KontoStari = Red1.Item("Konto")
                If TekuciRed >= BrojRedova Then Exit Sub
                PrikaziZapis(0)
                T1_Enter(StojiNaTB, e)

            Case Is = Keys.End
                If vbooPostoji = False Then Exit Sub
                If TekuciRed < 0 Then Exit Sub
                TekuciRed = BrojRedova - 1
                Red1 = myTable1.Rows.Item(TekuciRed)
                KontoStari = Red1.Item("Konto")
                If TekuciRed >= BrojRedova Then Exit Sub
                PrikaziZapis(0)
                T1_Enter(StojiNaTB, e)

            Case Is = Keys.F1
                Select Case ImePolja
                    Case Is = "T10"
                        ' F1 searches only from T10 (with the "K" kind and lbKontoA) and from T24
                        ' (with the "A" kind and T23). A non-empty IzabranaSifra is copied into
                        ' whichever field is current.
                        vintIndexTB = StojiNaTB
                        TRAZI1(e, "K", lbKontoA.Text)
                    Case Is = "T24"
                        vintIndexTB = StojiNaTB
                        TRAZI1(e, "A", T23.Text)
                End Select
                If Len(IzabranaSifra) > 0 Then StojiNaTB.Text = IzabranaSifra
                T1_Enter(StojiNaTB, e)
            Case Is = Keys.F2
                vintIndexTB = StojiNaTB
                TRAZI(e)
            Case Is = Keys.F4
                vintIndexTB = StojiNaTB
                Select Case ImePolja
                    Case Is = "T11", "T12"
                        ' F4 on T11 or T12 asks VecUnetDokument whether this partner's invoice
                        ' number is already recorded. A nonzero answer is that document's number
                        ' and is shown in the message.
                        vOdgovor = VecUnetDokument(vTabelaP, vlngSIFRA_FIRME, vlngSIFRA_RAC, Val(T10.Text), T11.Text, Val(T2.Text))
                        If vOdgovor <> 0 Then
                            MsgBox("VEC JE UNETA OVA FAKTURA u dokumentu : " & vOdgovor, MsgBoxStyle.Critical)
                        End If
                End Select
                T1_Enter(StojiNaTB, e)
            Case Is = Keys.F5 'Unos
                Unos()
                T1_Enter(StojiNaTB, e)

            Case Is = Keys.F6 'Ispravka
                Ispravka()
                T1_Enter(StojiNaTB, e)
            Case Is = Keys.F7 'dODATO po zelji za F7
                ' F7 takes the rate Zpp out of T26. For example, with Zpp 20, 120 / 1.2 gives
                ' "100.0000".
                If Not Val(T26.Text) = 0 Then T26.Text = Format(Val(T26.Text) / (1 + Zpp / 100), "0.0000")
                T1_Enter(StojiNaTB, e)
            Case Is = Keys.F8
                vintIndexTB = StojiNaTB

                Select Case ImePolja
                    Case Is = "T1"
                        ' F8 opens the master-data form that matches the current field. Fields not
                        ' listed only return through T1_Enter.
                        frmMatRac.ShowDialog()
                    Case Is = "T7"
                        frmMatVp.ShowDialog()
                    Case Is = "T8"
                        frmMatVd.ShowDialog()
                    Case Is = "T10"
                        frmMatKomitent.ShowDialog()
                    Case Is = "T23"
                        frmMatKonto.ShowDialog()
                    Case Is = "T24"
                        frmMatArtikla.ShowDialog()
                End Select
                T1_Enter(StojiNaTB, e)
            Case Is = Keys.F9
                frmRobUvozKurs.ShowDialog()
                ' The rate comes back in vKurs after the modal dialog. Any value below 0.1, such
                ' as 0, is replaced by 1, so the T15 and T26 conversions leave amounts as they
                ' are.
                Kurs = vKurs
                If Kurs < 0.1 Then
                    Kurs = 1
                End If
                T1_Enter(StojiNaTB, e)
            Case Is = Keys.F10
                MsgBox("Taster F10 za sada nema funkciju !", MsgBoxStyle.Information, "Obavestenje")
            Case Is = Keys.F11 'Brisanje rezona
                ' BrisiZapis is called only for a document that exists.
                If vbooPostoji = True Then
                    BrisiZapis()
                Else
                    MsgBox("KOMITENT ne postoji!", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Brisanje komitenta")
                End If
            Case Is = Keys.F12
                Select Case ImePolja
                    ' ImePolja was taken from StojiNaTB.Name, so this case matches on every field
                    ' and F12 always runs cmdKraj_Click.
                    Case Is = StojiNaTB.Name
                        cmdKraj_Click(cmdKraj, New System.EventArgs)
                End Select

        End Select

    End Sub


End Class
