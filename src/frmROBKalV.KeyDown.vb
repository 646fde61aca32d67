' Handles keys for the text boxes T1 to T32 of a document form through one shared handler. Enter
' checks the value of the box it came from, and only a value that passes reaches Skok or, in T32,
' UPISI. Escape goes back through Nazad or closes the form. PageUp, PageDown, Home and End move
' TekuciRed over the rows of myTable1 and redisplay them with PrikaziZapis. Function keys open
' lookups, master forms, the rate dialog and deletion. StojiNaTB, ImePolja, vbooIspravka,
' vbooPostoji and Kurs are class state read by the other methods, and the Tag of T15 and T26 marks
' an amount already multiplied by Kurs.
Partial Public Class frmROBKalV
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' A check that fails leaves through Exit Sub before Skok, so nothing advances and the value
    ''' stays in the box for correction. Keys not listed in the outer Select do nothing.
    ''' </summary>
    Private Sub T1_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles T1.KeyDown, T2.KeyDown, T3.KeyDown, T4.KeyDown, T5.KeyDown, T6.KeyDown, T7.KeyDown, T8.KeyDown, T9.KeyDown, T10.KeyDown, T11.KeyDown, T12.KeyDown, T13.KeyDown, T14.KeyDown, T15.KeyDown, T16.KeyDown, T17.KeyDown, T18.KeyDown, T19.KeyDown, T20.KeyDown, T21.KeyDown, T22.KeyDown, T23.KeyDown, T24.KeyDown, T25.KeyDown, T26.KeyDown, T27.KeyDown, T28.KeyDown, T29.KeyDown, T30.KeyDown, T31.KeyDown, T32.KeyDown
        'OVDE IDE PROVERA ZA ENTER
        StojiNaTB = CType(sender, TextBox)
        ImePolja = StojiNaTB.Name

        Select Case (e.KeyCode)
            Case Keys.Enter
                Select Case ImePolja
                    Case "T1"
                        Select Case Val(StojiNaTB.Text)
                            ' T1 accepts only the value equal to vlngSIFRA_RAC; any other number
                            ' returns before the lookup runs.
                            Case Is <> vlngSIFRA_RAC
                                Exit Sub
                        End Select
                        strSifra_cit = CStr(StojiNaTB.Text)
                        ' MagCit is called after strSifra_cit is set, and its result is read back
                        ' from strNaziv_cit, booPostoji_cit and Konto_mag.
                        MagCit()
                        Konto = Konto_mag
                        lb2.Text = strNaziv_cit
                        If booPostoji_cit Then
                            Magacin = CInt(StojiNaTB.Text)
                            Skok(StojiNaTB)
                        Else
                            StojiNaTB.Focus()
                        End If
                        ' Najveca runs whether or not the code was found; when it was not, Magacin
                        ' keeps the value it already had.
                        Najveca(vTabela, Magacin)
                        ' StojiNaTB is pointed at T2 before T1_Enter is called, so that call
                        ' handles T2 and not T1, wherever focus went.
                        StojiNaTB = T2
                        T1_Enter(StojiNaTB, e)
                    Case "T2"
                        ' The document number is read only when T1 holds a number.
                        Select Case Not IsNumeric(T1.Text)
                            Case True : Exit Sub
                        End Select
                        ' vbooPostoji is cleared first so only CitajPromene can set it; when it
                        ' comes back True, Skok is not called and the loaded document can be paged
                        ' with PageUp, PageDown, Home and End, which all require it.
                        vbooPostoji = False
                        Select Case Val(StojiNaTB.Text)
                            Case Is > 0
                                CitajPromene()
                                cmdNov.Enabled = True
                                If Not vbooPostoji Then Skok(StojiNaTB)
                            Case Else
                                ' Zero, a negative number or text that is not numeric empties the
                                ' box instead of loading anything.
                                StojiNaTB.Text = ""
                        End Select
                    Case "T3"
                        'na brzo ukucani dan, mesec i godinu
                        If Not vbooIspravka Then
                            ' Only in new entry is today's date filled into T4, T5 and T6, with
                            ' the year as year minus 2000, so it is two digits for this century;
                            ' in correction the stored date is kept.
                            T4.Text = CStr(Today.Day)
                            T5.Text = CStr(Today.Month)
                            T6.Text = CStr(Today.Year - 2000)
                        End If
                        Skok(StojiNaTB)
                    Case "T4"
                        Select Case Val(StojiNaTB.Text)
                            ' This only keeps the day between 1 and 31; whether the day exists in
                            ' the month is checked when T6 is confirmed.
                            Case Is < 1, Is > 31
                                Exit Sub
                        End Select
                        Skok(StojiNaTB)
                    Case "T5"
                        Select Case Val(StojiNaTB.Text)
                            Case Is < 1, Is > 12
                                Exit Sub
                        End Select
                        Skok(StojiNaTB)

                    Case "T6"
                        'PROVERE ISPRAVNOSTI UNESENOG DATUMA
                        DatKal1 = CStr(T5.Text & "/" & T4.Text & "/" & T6.Text)
                        Select Case Not IsDate(DatKal1)
                            Case True : Exit Sub
                        End Select
                        Select Case CDate(DateValue(DatKal1)) > Today
                            Case True : Exit Sub
                        End Select

                        'PRENOS U DRUGI OKVIR DATUMA
                        T12.Text = T4.Text
                        ' The document date is copied into T12 to T14 as the starting value for
                        ' the second date.
                        T13.Text = T5.Text
                        T14.Text = T6.Text

                        'OVDE CE SE RACUNATI BROJ NALOGA
                        T9.Text = CStr(Val(T5.Text))

                        Select Case vNalog
                            Case 1
                                Select Case Val(T5.Text)
                                    Case Is < 10
                                        ' The month is padded to two digits in T5 itself, so the
                                        ' number below always ends in two digits: week 10 in month
                                        ' 3 gives "1003".
                                        T5.Text = "0" & Val(T5.Text)
                                End Select
                                ' DatePart "ww" gives the week of the year under the default
                                ' first-day and first-week settings.
                                T9.Text = CStr(DatePart("ww", CDate(DateValue(DatKal1)))) & T5.Text
                            Case 2
                                T9.Text = CStr(vBrojNalogaPrethodnogDokumenta)
                        End Select
                        Skok(StojiNaTB)

                    Case "T7"
                        Select Case Val(StojiNaTB.Text)
                            ' Zero, which includes an empty or non-numeric box, is refused before
                            ' the lookup.
                            Case 0 : Exit Sub
                        End Select
                        strSifra_cit = StojiNaTB.Text
                        VpCit()
                        lb1.Text = strNaziv_cit
                        ' The labels are filled even when the code is not found, so the user sees
                        ' the result; lbKontoA is later passed to TRAZI1 when F1 is pressed in
                        ' T10.
                        lbKontoA.Text = strIndikator_cit
                        Select Case Not booPostoji_cit
                            Case True : Exit Sub
                        End Select
                        Skok(StojiNaTB)

                    Case "T8"
                        Select Case Val(StojiNaTB.Text)
                            ' Same rule as T7: zero is refused, and only a code that VdCit finds
                            ' lets the cursor advance.
                            Case 0 : Exit Sub
                        End Select
                        strSifra_cit = StojiNaTB.Text
                        VdCit()
                        lb4.Text = strNaziv_cit
                        Select Case Not booPostoji_cit
                            Case True : Exit Sub
                        End Select
                        Skok(StojiNaTB)
                    Case "T9"
                        Select Case Val(StojiNaTB.Text)
                            Case 0
                                Exit Sub
                        End Select
                        Skok(StojiNaTB)
                    Case "T10"
                        'carina
                        strSifra_cit = StojiNaTB.Text
                        KomitentCit()
                        lb5.Text = strNaziv_cit
                        lb6.Text = strMesto_cit

                        ' This only warns: when T7 is 13 and the client's PDV is not "OS" a
                        ' message appears, but a found client still advances.
                        Select Case Val(T7.Text) = 13 And vstrPDV_KOMITENTA <> "OS"
                            Case True : MsgBox("AKO JE UVOZ onda PDV kod komitenta mora biti 'OS'", , "UPOZORENJE!")
                        End Select

                        If booPostoji_cit Then Skok(StojiNaTB)

                    Case "T11"
                        ' The box only has to be non-empty; its content is not checked further
                        ' here.
                        Select Case Len(StojiNaTB.Text) < 1
                            Case True : Exit Sub
                        End Select
                        Skok(StojiNaTB)
                    Case "T12"
                        Select Case Val(StojiNaTB.Text)
                            Case Is < 1, Is > 31
                                Exit Sub
                        End Select
                        Skok(StojiNaTB)
                    Case "T13"
                        Select Case Val(StojiNaTB.Text)
                            Case Is < 1, Is > 12
                                Exit Sub
                        End Select
                        Skok(StojiNaTB)
                    Case "T14"
                        ' The second date goes through the same checks as the first: it must parse
                        ' and may not be after today.
                        DatKal2 = CStr(T13.Text & "/" & T12.Text & "/" & T14.Text)
                        Select Case Not IsDate(DatKal2)
                            Case True : Exit Sub
                        End Select
                        Select Case CDate(DateValue(DatKal2)) > Today
                            Case True : Exit Sub
                        End Select
                        Skok(StojiNaTB)
                    Case "T15"
                        ' An empty amount is refused; a zero amount passes.
                        Select Case Len(StojiNaTB.Text) < 1
                            Case True : Exit Sub
                        End Select
                        ' The amount is multiplied by the exchange rate only for new entries, so a
                        ' line reopened in correction is not converted again, and only once: Tag
                        ' marks it converted until its text changes. With Kurs 1 the amount is
                        ' unchanged.
                        If Not vbooIspravka AndAlso T15.Tag Is Nothing Then T15.Text = CStr(Val(T15.Text) * Kurs)
                        Izgled(StojiNaTB.Name, 2)
                        T15.Tag = Kurs
                        Skok(StojiNaTB)
                    Case "T16"
                        Izgled(StojiNaTB.Name, 2)
                        Skok(StojiNaTB)
                        ' Carina is reset on every Enter in T16, so a previous document's values
                        ' do not carry over when the dialog is not shown.
                        Carina.Carina = 0
                        Carina.Firma = 0
                        ' The dialog opens only when T7 is 13 and vVp13 is 2; Skok has already run
                        ' above, so the cursor has moved before the dialog appears.
                        If Val(T7.Text) = 13 And vVp13 = 2 Then
                            Carina.Indikator = 1
                            Carina.Firma = vlngSIFRA_FIRME
                            Carina.NazivTabele = vTabelaP
                            Carina.Magacin = CInt(Val(T1.Text))
                            Carina.BrojDokumenta = CInt(Val(T2.Text))
                            frmRobCarina.ShowDialog()
                            ' Indikator is 1 only while frmRobCarina is open, together with the
                            ' firm, table, store and document number it needs.
                            Carina.Indikator = 0
                            If Not vbooIspravka Then
                                ' BrisiCarinu is set only in new entry; in correction it keeps its
                                ' previous value.
                                BrisiCarinu = True
                            End If
                            Izgled(T16.Name, 2)

                        End If
                    Case "T19"
                        ' The delivery day is optional: zero or an empty box skips the range
                        ' check, and only a positive value must lie between 1 and 31.
                        Select Case Val(StojiNaTB.Text)
                            Case Is > 0
                                Select Case Val(StojiNaTB.Text)
                                    Case Is < 1, Is > 31
                                        Exit Sub
                                End Select
                        End Select
                        Skok(StojiNaTB)
                    Case "T20"
                        ' The delivery month follows the same rule: it is checked against 1 to 12
                        ' only when it is positive.
                        Select Case Val(StojiNaTB.Text)
                            Case Is > 0
                                Select Case Val(StojiNaTB.Text)
                                    Case Is < 1, Is > 12
                                        Exit Sub
                                End Select
                        End Select
                        Skok(StojiNaTB)
                        'datum isporuke
                    Case "T21"
                        ' DatKal3 stays empty when the year is zero, so a delivery date is
                        ' optional; unlike the two dates above, a future delivery date is allowed.
                        DatKal3 = CStr("")
                        Select Case Val(StojiNaTB.Text)
                            Case Is > 0
                                DatKal3 = CStr(T20.Text & "/" & T19.Text & "/" & T21.Text)
                                Select Case Not IsDate(DatKal3)
                                    Case True : Exit Sub
                                End Select
                        End Select
                        Skok(StojiNaTB)
                    Case "T23"
                        ' The account may not be empty, and only an account that KontoCit finds
                        ' lets the cursor advance.
                        Select Case Len(StojiNaTB.Text) < 1
                            Case True : Exit Sub
                        End Select
                        strSifra_cit = CStr(StojiNaTB.Text)
                        KontoCit()
                        lb3.Text = strNaziv_cit
                        If booPostoji_cit Then Skok(StojiNaTB)
                    Case "T24"
                        Select Case Len(StojiNaTB.Text)
                            Case 0 : Exit Sub
                        End Select
                        ' The article code is upper-cased in the box itself before the lookup, so
                        ' the stored code matches the searched one.
                        StojiNaTB.Text = UCase(StojiNaTB.Text)
                        strSifra_cit = CStr(StojiNaTB.Text)
                        ArtCit()
                        lb9.Text = strNaziv_cit
                        lb10.Text = vstrJm
                        lb7.Text = CStr(vintTb)
                        If booPostoji_cit Then
                            Skok(StojiNaTB)
                            ' strSifra_cit is reused for a second lookup with vintTb from the
                            ' article; the Zpp it yields is shown in lb8 and later used by F7.
                            strSifra_cit = CStr(vintTb)
                            TbCit()
                            lb8.Text = CStr(Zpp)
                            ' PaziMag is taken from T1 before CitCenu is called.
                            PaziMag = CLng(Val(T1.Text))
                            CitCenu()
                        End If
                    Case "T25"
                        Select Case Val(StojiNaTB.Text)
                            ' Only zero quantity is refused, so a negative quantity passes; T32
                            ' depends on this.
                            Case 0 : Exit Sub
                        End Select
                        Izgled(StojiNaTB.Name, 3)
                        Skok(StojiNaTB)
                    Case "T26"
                        Select Case Val(StojiNaTB.Text)
                            Case 0 : Exit Sub
                        End Select
                        ' Same conversion rule as T15: the price is multiplied by Kurs once, only
                        ' in new entry, and Tag marks it done until the text changes.
                        If Not vbooIspravka AndAlso T26.Tag Is Nothing Then T26.Text = CStr(Val(T26.Text) * Kurs)
                        Izgled("T26", 5)
                        T26.Tag = Kurs
                        StojiNaTB.BackColor = Color.White
                        Skok(StojiNaTB)
                    Case "T27"
                        Select Case Val(StojiNaTB.Text)
                            ' Values above 100 are refused; there is no lower bound.
                            Case Is > 100
                                Exit Sub

                        End Select
                        Izgled(StojiNaTB.Name, 2)
                        Skok(StojiNaTB)
                    Case "T28"
                        Izgled(StojiNaTB.Name, 2)
                        Skok(StojiNaTB)
                    Case "T29"
                        ' Racun is called before Izgled and Skok.
                        Racun()
                        Izgled(StojiNaTB.Name, 2)
                        Skok(StojiNaTB)
                    Case "T30"
                        Select Case Val(StojiNaTB.Text)
                            ' Zero is refused before Provera runs.
                            Case 0
                                Exit Sub
                        End Select
                        Provera()
                        Izgled(StojiNaTB.Name, 2)
                        Skok(StojiNaTB)

                    Case "T32"
                        ' When T32 is 1, a quantity in T25 above zero is refused, so such a line
                        ' carries zero or a negative quantity.
                        Select Case Val(T32.Text)
                            Case 1
                                Select Case Val(T25.Text)
                                    Case Is > 0
                                        MsgBox("Ako je avansna stavka onda kolicina more biti manja od 0", MsgBoxStyle.Critical, "UPOZORENJE")
                                        Exit Sub
                                End Select
                        End Select
                        ' Any non-zero T32 calls AvansIKurs before the line is written.
                        Select Case Val(T32.Text)
                            Case Is <> 0
                                AvansIKurs()
                        End Select
                        ' UPISI is the one Enter branch that does not call Skok; the fields T17,
                        ' T18, T22 and T31 fall to Case Else and advance with no check.
                        UPISI()
                    Case Else
                        Skok(StojiNaTB)
                End Select
            Case Keys.Escape
                Select Case ImePolja
                    ' Escape in the first box closes the form; in T2 it closes only during
                    ' correction and otherwise goes back.
                    Case "T1"
                        Me.Close()
                    Case "T2"
                        Select Case vbooIspravka
                            Case True
                                Me.Close()
                            Case Else
                                Nazad(StojiNaTB)
                        End Select
                    Case "T23"
                        Select Case vbooIspravka
                            Case False
                                ' In new entry the account field has no way back; only correction
                                ' allows Nazad from T23.
                                MsgBox("Nema nazad", MsgBoxStyle.Information, "Uci u ispravku")
                                Exit Sub
                            Case Else
                                Nazad(StojiNaTB)
                        End Select
                    Case Else
                        ' T3 is the only other box from which Escape does nothing.
                        If ImePolja <> "T3" Then Nazad(StojiNaTB)
                End Select

            Case Keys.PageUp
                ' Browsing works only after CitajPromene has found a document and set vbooPostoji.
                If vbooPostoji = False Then
                    Exit Sub
                End If
                ' TekuciRed stops at 0; KontoStari takes the Konto of the row being shown before
                ' PrikaziZapis displays it.
                If TekuciRed - 1 < 0 Then
                    Exit Sub
                End If
                TekuciRed = TekuciRed - 1
                Red1 = myTable1.Rows(TekuciRed)
                KontoStari = CStr(Red1("Konto"))
                PrikaziZapis(0)
                T1_Enter(StojiNaTB, e)
            Case Keys.PageDown
                If vbooPostoji = False Then
                    Exit Sub
                End If
                ' The last index is BrojRedova - 1, so with 5 rows PageDown stops at row 4.
                If TekuciRed + 1 >= BrojRedova Then
                    Exit Sub
                End If
                TekuciRed = TekuciRed + 1
                Red1 = myTable1.Rows(TekuciRed)
                KontoStari = CStr(Red1("Konto"))
                If vbooIspravka = False Then
                    If TekuciRed >= BrojRedova Then
                        BrisiFormu(24)
                        vintIndexTB.Enabled = False
                        IdiNaTxt.Enabled = True
                        IdiNaTxt.Focus()
                        Exit Sub
                    End If
                End If
                PrikaziZapis(0)
                T1_Enter(StojiNaTB, e)
            Case Keys.Home
                If vbooPostoji = False Then
                    Exit Sub
                End If
                If TekuciRed < 0 Then
                    Exit Sub
                Else
                    ' Home jumps to row 0 unless TekuciRed is negative.
                    TekuciRed = 0
                End If
                Red1 = myTable1.Rows(TekuciRed)
                KontoStari = CStr(Red1("Konto"))
                If TekuciRed >= BrojRedova Then Exit Sub
                PrikaziZapis(0)
                T1_Enter(StojiNaTB, e)
            Case Keys.End
                If vbooPostoji = False Then
                    Exit Sub
                End If
                If TekuciRed < 0 Then
                    Exit Sub
                Else
                    ' End jumps to the last row, index BrojRedova - 1.
                    TekuciRed = BrojRedova - 1
                End If
                Red1 = myTable1.Rows(TekuciRed)
                KontoStari = CStr(Red1("Konto"))
                If TekuciRed >= BrojRedova Then Exit Sub
                PrikaziZapis(0)
                T1_Enter(StojiNaTB, e)

            Case Keys.F1
                Select Case ImePolja

                    Case "T10"
                        ' vintIndexTB is set to the current box before the search; TRAZI1 gets "K"
                        ' with lbKontoA for T10 and "A" with T23 for T24.
                        vintIndexTB = StojiNaTB
                        Call TRAZI1(e, "K", CStr(lbKontoA.Text))
                    Case "T24"
                        vintIndexTB = StojiNaTB
                        Call TRAZI1(e, "A", T23.Text)
                End Select

                ' This check sits outside the inner Select, so a non-empty IzabranaSifra is copied
                ' into whichever box has focus.
                Select Case Len(IzabranaSifra) > 0
                    Case True
                        StojiNaTB.Text = IzabranaSifra
                End Select
                T1_Enter(StojiNaTB, e)
            Case Keys.F2
                vintIndexTB = StojiNaTB
                Trazi(e)
            Case Keys.F4
                vintIndexTB = StojiNaTB
                Select Case ImePolja
                    Case "T11", "T12"
                        ' In T11 or T12, F4 asks VecUnetDokument whether the invoice in T11 for
                        ' the client in T10 is already stored; a non-zero answer is that
                        ' document's number and is only reported, not blocked.
                        vOdgovor = VecUnetDokument(vTabelaP, vlngSIFRA_FIRME, vlngSIFRA_RAC, CInt(Val(T10.Text)), CStr(T11.Text), CInt(Val(T2.Text)))
                        Select Case vOdgovor
                            Case Is <> 0
                                MsgBox("VEC JE UNETA OVA FAKTURA u dokumentu : " & CStr(vOdgovor), MsgBoxStyle.Critical)
                        End Select
                End Select
                T1_Enter(StojiNaTB, e)
            Case Keys.F5
                ' F5 calls Unos and F6 calls Ispravka; after F6 focus goes to vintIndexTB.
                Unos()
                T1_Enter(StojiNaTB, e)
            Case Keys.F6
                Ispravka()
                vintIndexTB.Focus()
            Case Keys.F7
                Select Case Val(T26.Text)
                    Case 0
                    Case Else
                        Select Case vstrPDV_KOMITENTA
                            Case "NE"
                            Case Else
                                ' F7 turns the price into a net price, so 120 with Zpp 20 becomes
                                ' 120 / 1.2 = "100.0000"; nothing changes when T26 is 0 or the
                                ' client's PDV is "NE". Changing the text clears T26.Tag, so the
                                ' next Enter in new entry multiplies by Kurs again.
                                T26.Text = Format(Val(T26.Text) / (1 + (Zpp / 100)), "0.0000")
                        End Select
                End Select
                T1_Enter(StojiNaTB, e)
            Case Keys.F8
                vintIndexTB = StojiNaTB
                ' vintIndexTB is set before the master form for the current field opens; fields
                ' not listed open nothing.
                Select Case ImePolja
                    Case "T1"
                        frmMatRac.ShowDialog()
                    Case "T7"
                        frmMatVp.ShowDialog()
                    Case "T8"
                        frmMatVd.ShowDialog()
                    Case "T10"
                        frmMatKomitent.ShowDialog()
                    Case "T23"
                        frmMatKonto.ShowDialog()
                    Case "T24"
                        frmMatArtikla.ShowDialog()
                End Select
                T1_Enter(StojiNaTB, e)
            Case Keys.F9
                frmRobUvozKurs.ShowDialog()
                ' The rate is read back from vKurs after the dialog; anything below 0.1, zero
                ' included, becomes 1. Amounts that still carry their Tag are not converted again
                ' with the new rate.
                Kurs = vKurs
                Select Case Kurs < 0.1
                    Case True : Kurs = 1
                End Select
                T1_Enter(StojiNaTB, e)
            Case Keys.F10
                MsgBox("Taster F10 za sada nema funkciju !", MsgBoxStyle.Information, "Obavestenje")
            Case Keys.F11
                ' F11 calls BrisiZapis only for a document that has been loaded.
                Select Case vbooPostoji
                    Case True
                        BrisiZapis()
                    Case False
                        MsgBox("DOKUMENAT ne postoji!", MsgBoxStyle.Information, "Brisanje STAVKI")
                        Exit Sub
                End Select
            Case Keys.F12
                Me.Close()
        End Select

    End Sub

    ' A typed, loaded or cleared amount is converted by the rate on Enter again.
    Private Sub T15_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles T15.TextChanged, T26.TextChanged
        ' Setting Text inside the Enter branch fires this handler too, which is why Tag is
        ' assigned there only after the multiplication.
        CType(sender, TextBox).Tag = Nothing
    End Sub
End Class
