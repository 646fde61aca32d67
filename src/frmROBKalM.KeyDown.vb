' Handles every key press in the text boxes T1 to T32 through one shared handler, which drives
' entry of a document header and its item lines. Enter checks the current field, looks codes up
' through reader routines that leave their results in shared variables such as strNaziv_cit and
' booPostoji_cit, and then moves focus on with Skok, while Escape steps back with Nazad. PageUp,
' PageDown, Home and End walk the rows of myTable1 through TekuciRed and redisplay them with
' PrikaziZapis. Function keys open searches and master-data forms, and start insert, edit and
' delete. StojiNaTB and ImePolja hold the current box and its name for every branch.
Partial Public Class frmROBKalM
    Inherits System.Windows.Forms.Form

#Region "Dogadjaji nad tastaturom"
    Private Sub T1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles T1.KeyDown, T2.KeyDown, T3.KeyDown, T4.KeyDown, T5.KeyDown, T6.KeyDown, T7.KeyDown, T8.KeyDown, T9.KeyDown, T10.KeyDown, T11.KeyDown, T12.KeyDown, T13.KeyDown, T14.KeyDown, T15.KeyDown, T16.KeyDown, T17.KeyDown, T18.KeyDown, T19.KeyDown, T20.KeyDown, T21.KeyDown, T22.KeyDown, T23.KeyDown, T24.KeyDown, T25.KeyDown, T26.KeyDown, T27.KeyDown, T28.KeyDown, T29.KeyDown, T30.KeyDown, T31.KeyDown, T32.KeyDown
        ' The sender becomes the current box, so Skok, Nazad and T1_Enter act on it, and its name
        ' picks the field branch below.
        StojiNaTB = sender
        ImePolja = StojiNaTB.Name

        Select Case e.KeyCode
            Case Keys.Enter
                Select Case ImePolja
                    Case "T1"
                        ' T1 is accepted only when its numeric value equals vlngSIFRA_RAC; any
                        ' other value makes Enter do nothing.
                        If Val(StojiNaTB.Text) <> vlngSIFRA_RAC Then Exit Sub
                        ' MagCit reads strSifra_cit and reports the name and found flag through
                        ' shared variables; Konto is taken from Konto_mag even when nothing was
                        ' found.
                        strSifra_cit = StojiNaTB.Text : MagCit() : Konto = Konto_mag
                        lb2.Text = strNaziv_cit : If booPostoji_cit Then Magacin = StojiNaTB.Text : Skok(StojiNaTB) Else StojiNaTB.Focus()

                        ' Najveca runs whether or not the lookup succeeded.
                        Najveca(vTabela, Magacin)

                        ' The current box is reassigned to T2 before T1_Enter, so the entry
                        ' handling refers to T2 even when focus stayed on T1.
                        StojiNaTB = T2
                        T1_Enter(StojiNaTB, e)

                    Case "T2"
                        If Not IsNumeric(Val(T1.Text)) Then Exit Sub
                        ' vbooPostoji is cleared first; if CitajPromene leaves it False, the
                        ' document is new and focus moves on, otherwise focus stays to show the
                        ' loaded document. Zero or negative input clears the box.
                        vbooPostoji = False
                        If Val(StojiNaTB.Text) > 0 Then
                            CitajPromene() : cmdNov.Enabled = True
                            If vbooPostoji = False Then Skok(StojiNaTB)
                        Else
                            StojiNaTB.Text = ""
                        End If

                    ' Outside edit mode T4 to T6 are prefilled with today, the year as year minus
                    ' 2000, so a four-digit year becomes two digits.
                    Case "T3" : If vbooIspravka = False Then T4.Text = Today.Day : T5.Text = Today.Month : T6.Text = Today.Year - 2000
                        Skok(StojiNaTB)
                    Case "T4" : If Val(StojiNaTB.Text) < 1 Or Val(StojiNaTB.Text) > 31 Then Exit Sub
                        Skok(StojiNaTB)

                    Case "T5" : If Val(StojiNaTB.Text) < 1 Or Val(StojiNaTB.Text) > 12 Then Exit Sub
                        Skok(StojiNaTB)

                    ' The date is assembled in month/day/year order and rejected if it does not
                    ' parse or lies after today; it then seeds the second date T12 to T14, and T9
                    ' defaults to the month number.
                    Case "T6" : DatKal1 = T5.Text + "/" + T4.Text + "/" + T6.Text
                        If Not IsDate(DatKal1) Then Exit Sub
                        If DateValue(DatKal1) > Today Then Exit Sub
                        T12.Text = T4.Text : T13.Text = T5.Text : T14.Text = T6.Text
                        T9.Text = Val(T5.Text)
                        'ST. OBR NALOG.
                        If vNalog = 1 Then
                            ' With vNalog 1 the month is padded to two digits and T9 becomes the
                            ' week of the year (weeks start Sunday, week 1 holds January 1)
                            ' followed by the month, e.g. week 5 and month 2 give "502".
                            If Val(T5.Text) < 10 Then T5.Text = "0" & Val(T5.Text)
                            T9.Text = DatePart("ww", DateValue(DatKal1), FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) & T5.Text
                        ElseIf vNalog = 2 Then
                            T9.Text = vBrojNalogaPrethodnogDokumenta
                        End If
                        Skok(StojiNaTB)

                    Case "T7"
                        If Val(StojiNaTB.Text) = 0 Then Exit Sub
                        ' lbKontoA keeps the indicator returned for this code; F1 on T10 later
                        ' passes it to the search.
                        strSifra_cit = StojiNaTB.Text : VpCit() : lb1.Text = strNaziv_cit : lbKontoA.Text = strIndikator_cit
                        If Not booPostoji_cit Then Exit Sub
                        Skok(StojiNaTB)
                    Case "T8"
                        If Val(StojiNaTB.Text) = 0 Then Exit Sub
                        strSifra_cit = StojiNaTB.Text : VdCit() : lb4.Text = strNaziv_cit
                        If Not booPostoji_cit Then Exit Sub
                        Skok(StojiNaTB)
                    Case "T9"
                        If Val(StojiNaTB.Text) = 0 Then Exit Sub
                        Skok(StojiNaTB)
                    Case "T10"
                        If Val(StojiNaTB.Text) = 0 Then Exit Sub
                        ' KomitentCit fills the name and place labels; focus moves only when the
                        ' code exists.
                        strSifra_cit = StojiNaTB.Text : KomitentCit() : lb5.Text = strNaziv_cit : lb6.Text = strMesto_cit
                        If booPostoji_cit Then Skok(StojiNaTB)
                    Case "T11" : If Len(StojiNaTB.Text) < 1 Then Exit Sub
                        Skok(StojiNaTB)
                    Case "T12" : If Val(StojiNaTB.Text) < 1 Or Val(StojiNaTB.Text) > 31 Then Exit Sub
                        Skok(StojiNaTB)
                    Case "T13" : If Val(StojiNaTB.Text) < 1 Or Val(StojiNaTB.Text) > 12 Then Exit Sub
                        Skok(StojiNaTB)
                    Case "T14" : DatKal2 = T13.Text + "/" + T12.Text + "/" + T14.Text
                        If Not IsDate(DatKal2) Then Exit Sub
                        If DateValue(DatKal2) > Today Then Exit Sub
                        Skok(StojiNaTB)
                    Case "T15" : If Len(StojiNaTB.Text) < 1 Then Exit Sub
                        Izgled(StojiNaTB.Name, 2) : Skok(StojiNaTB)
                    Case "T16" : Izgled(StojiNaTB.Name, 2) : Skok(StojiNaTB)
                    ' T19 and T20 are optional: zero or empty passes, and a positive value must
                    ' lie in the day or month range.
                    Case "T19" : If Val(StojiNaTB.Text) > 0 And (Val(StojiNaTB.Text) < 1 Or Val(StojiNaTB.Text) > 31) Then Exit Sub
                        Skok(StojiNaTB)
                    Case "T20" : If Val(StojiNaTB.Text) > 0 And (Val(StojiNaTB.Text) < 1 Or Val(StojiNaTB.Text) > 12) Then Exit Sub
                        Skok(StojiNaTB)
                    Case "T21"
                        ' DatKal3 stays empty when T21 is zero or blank, meaning no third date;
                        ' otherwise the assembled date must parse.
                        DatKal3 = ""
                        If Val(StojiNaTB.Text) > 0 Then
                            DatKal3 = T20.Text + "/" + T19.Text + "/" + T21.Text
                            If Not IsDate(DatKal3) Then Exit Sub
                        End If
                        Skok(StojiNaTB)
                    Case "T23" : If Len(StojiNaTB.Text) < 1 Then Exit Sub
                        strSifra_cit = StojiNaTB.Text : KontoCit() : lb3.Text = strNaziv_cit
                        If booPostoji_cit Then Skok(StojiNaTB)
                    Case "T24" : If Len(StojiNaTB.Text) = 0 Then Exit Sub
                        ' Second tax values are reset for each new article so an F3 choice from
                        ' the previous item does not carry over.
                        PorezStopaDruga = 0 : PorezTbDruga = 0
                        StojiNaTB.Text = UCase(StojiNaTB.Text)
                        ' ArtCit returns the name, unit vstrJm and tax group vintTb for the
                        ' upper-cased code.
                        strSifra_cit = StojiNaTB.Text : ArtCit() : lb9.Text = strNaziv_cit : lb10.Text = vstrJm : lbl7.Text = CStr(vintTb)
                        If booPostoji_cit Then
                            Skok(StojiNaTB)
                            strSifra_cit = CStr(vintTb)
                            ' For a known article the tax rate of its group is read into Zpp, the
                            ' warehouse from T1 is passed through PaziMag, and CitCenu reads the
                            ' price.
                            TbCit() : lbl8.Text = CStr(Zpp) : PaziMag = Val(T1.Text) : CitCenu()
                        End If
                    Case "T25" : If Val(StojiNaTB.Text) = 0 Then Exit Sub
                        Izgled(StojiNaTB.Name, 3) : Skok(StojiNaTB)
                    Case "T26" : If Val(StojiNaTB.Text) = 0 Then Exit Sub
                        ' After Izgled the background of T26 is set back to white.
                        Izgled(StojiNaTB.Name, 5) : StojiNaTB.BackColor = Color.White : Skok(StojiNaTB)
                    ' Values above 100 are rejected; zero and negatives pass.
                    Case "T27" : If Val(StojiNaTB.Text) > 100 Then Exit Sub
                        Izgled(StojiNaTB.Name, 2) : Skok(StojiNaTB)
                    Case "T28"
                        Izgled(StojiNaTB.Name, 2) : Skok(StojiNaTB)
                    ' Racun runs before the box is formatted and left.
                    Case "T29" : Racun() : Izgled(StojiNaTB.Name, 2) : Skok(StojiNaTB)
                    Case "T30" : If Val(StojiNaTB.Text) = 0 Then Exit Sub
                        ' Provera runs first; a warning follows when MPCENAstara is nonzero and
                        ' the entered value differs from it.
                        Provera()
                        Izgled(StojiNaTB.Name, 3) : Skok(StojiNaTB)
                        If MPCENAstara <> 0 Then
                            If Val(T30.Text) <> MPCENAstara Then MsgBox("Nova MP Cena", MsgBoxStyle.Information, "PROVERITE !")
                        End If
                    ' T32 saves the entry through UPISI instead of moving focus.
                    Case "T32" : UPISI()
                    ' T17, T18, T22 and T31 have no check and just move on.
                    Case Else : Skok(StojiNaTB)
                End Select


            Case Keys.Escape
                Select Case ImePolja
                    Case "T1" : Me.Close()
                    Case "T2" : If vbooIspravka Then Me.Close() Else Nazad(StojiNaTB)
                    Case "T23" : If vbooIspravka = False Then MsgBox("Nema nazad", MsgBoxStyle.Information, "Uci u ispravku") Else Nazad(StojiNaTB)
                    ' T1 closes the form, T2 closes only in edit mode, T23 cannot step back
                    ' outside edit mode, and T3 is excluded, so Escape there does nothing.
                    Case Is <> "T3" : Nazad(StojiNaTB)
                End Select

            Case Keys.PageUp
                ' Row navigation works only when a document is loaded; PageUp stops at row 0.
                If Not vbooPostoji Then Exit Sub
                If TekuciRed - 1 >= 0 Then
                    TekuciRed = TekuciRed - 1 : Red1 = myTable1.Rows(TekuciRed)
                Else
                    Exit Sub
                End If
                ' KontoStari keeps the konto of the displayed row before PrikaziZapis shows it and
                ' T1_Enter re-enters the current box.
                KontoStari = Red1.Item("Konto") : PrikaziZapis(0) : T1_Enter(StojiNaTB, e)
            Case Keys.PageDown
                If Not vbooPostoji Then Exit Sub
                ' PageDown advances only while the next index is below BrojRedova, so it stops on
                ' the last row.
                If TekuciRed + 1 < BrojRedova Then
                    TekuciRed = TekuciRed + 1 : Red1 = myTable1.Rows(TekuciRed) : KontoStari = Red1.Item("Konto")
                    If vbooIspravka = False Then
                        If TekuciRed >= BrojRedova Then
                            BrisiFormu(24) : vintIndexTB.Enabled = False : IdiNaTxt.Enabled = True : IdiNaTxt.Focus() : Exit Sub
                        End If
                    End If
                    PrikaziZapis(0) : T1_Enter(StojiNaTB, e)
                Else
                    Exit Sub
                End If
            Case Keys.Home
                If Not vbooPostoji Then Exit Sub
                If TekuciRed >= 0 Then
                    ' Home jumps to row 0 and End to row BrojRedova - 1.
                    TekuciRed = 0 : Red1 = myTable1.Rows(TekuciRed) : KontoStari = Red1.Item("Konto")
                    If TekuciRed >= BrojRedova Then Exit Sub
                    PrikaziZapis(0) : T1_Enter(StojiNaTB, e)
                Else
                    Exit Sub
                End If
            Case Keys.End
                If Not vbooPostoji Then Exit Sub
                If TekuciRed >= 0 Then
                    TekuciRed = BrojRedova - 1 : Red1 = myTable1.Rows(TekuciRed) : KontoStari = Red1.Item("Konto")
                    If TekuciRed >= BrojRedova Then Exit Sub
                    PrikaziZapis(0) : T1_Enter(StojiNaTB, e)
                Else
                    Exit Sub
                End If

            Case Keys.F1
                Select Case ImePolja
                    ' T10 searches with "K" and the indicator from T7, T24 searches with "A" and
                    ' the konto in T23; a non-empty IzabranaSifra is then copied into the box.
                    Case "T10" : vintIndexTB = StojiNaTB : TRAZI1(e, "K", lbKontoA.Text)
                    Case "T24" : vintIndexTB = StojiNaTB : TRAZI1(e, "A", T23.Text)
                End Select

                If Len(IzabranaSifra) > 0 Then StojiNaTB.Text = IzabranaSifra
                T1_Enter(StojiNaTB, e)

            Case Keys.F2
                ' vintIndexTB records the box so TRAZI knows where to return.
                vintIndexTB = StojiNaTB : TRAZI(e)

            Case Keys.F3
                Select Case ImePolja
                    ' F3 swaps the tax group: group 1 becomes 2 and any other becomes 1;
                    ' TbCitDrugi reads that group's rate, which is shown and stored in
                    ' PorezTbDruga and PorezStopaDruga.
                    Case "T27", "T28", "T29" : If vintTb = 1 Then strSifra_cit = 2 Else strSifra_cit = 1
                        TbCitDrugi() : lbl7.Text = strSifra_cit : lbl8.Text = ZppDruga : PorezTbDruga = strSifra_cit : PorezStopaDruga = ZppDruga
                End Select
            Case Keys.F4 : vintIndexTB = StojiNaTB
                Select Case ImePolja
                    ' VecUnetDokument checks whether invoice T11 for partner T10 is already
                    ' entered; a nonzero answer is the document number shown in the message.
                    Case "T11", "T12" : vOdgovor = VecUnetDokument(vTabelaP, vlngSIFRA_FIRME, vlngSIFRA_RAC, Val(T10.Text), T11.Text, Val(T2.Text))
                        If vOdgovor <> 0 Then MsgBox("VEC JE UNETA OVA FAKTURA " + "u dokumentu : " + CStr(vOdgovor), MsgBoxStyle.Critical)
                End Select
                T1_Enter(StojiNaTB, e)
            ' F5 starts entry and F6 editing, then focus returns to the recorded box.
            Case Keys.F5 : Unos() : vintIndexTB.Focus()
            Case Keys.F6 : Ispravka() : vintIndexTB.Focus()
            ' When T26 is nonzero and vstrPDV_KOMITENTA is not "NE", T26 is divided by 1 + Zpp/100
            ' to four decimals, e.g. 120 with Zpp 20 gives 100.0000.
            Case Keys.F7 : If Val(T26.Text) <> 0 Then If vstrPDV_KOMITENTA = "NE" Then Else T26.Text = Format((Val(T26.Text) / (1 + (Zpp / 100))), "0.0000")
                T1_Enter(StojiNaTB, e)
            Case Keys.F8 : vintIndexTB = StojiNaTB
                Select Case ImePolja
                    ' F8 opens the master-data form matching the field, then focus returns to the
                    ' recorded box.
                    Case "T1" : frmMatRac.ShowDialog()
                    Case "T7" : frmMatVp.ShowDialog()
                    Case "T8" : frmMatVd.ShowDialog()
                    Case "T10" : frmMatKomitent.ShowDialog()
                    Case "T23" : frmMatKonto.ShowDialog()
                    Case "T24" : frmMatArtikla.ShowDialog()
                End Select
                vintIndexTB.Focus()
            Case Keys.F10 : MsgBox("Taster F10 za sada nema funkciju !", vbInformation, "Obavestenje")
            ' F11 deletes the current record through BrisiZapis only when one is loaded.
            Case Keys.F11 : If vbooPostoji Then BrisiZapis() Else MsgBox("KOMITENT ne postoji!", vbInformation, "Brisanje komitenta")
            Case Keys.F12
                Select Case ImePolja
                    Case "T1" To PosTex
                End Select
        End Select
    End Sub

#End Region


End Class
