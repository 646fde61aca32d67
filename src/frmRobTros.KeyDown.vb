' Handles every key pressed in the form's T1–T33 text boxes from one shared handler, remembering
' the sending box in StojiNaTB and its name in ImePolja so each branch and the helpers it calls
' work on that box. Enter checks the current box, runs the lookup that belongs to it (MagCit,
' VpCit, KomitentCit, ArtCit and others), shows the results in labels and hands on to Skok only
' when the value passes. Escape goes through Nazad or closes the form. PageUp, PageDown, Home and
' End move TekuciRed through myTable1 and redisplay the row. Function keys start searches,
' dialogs, entry and correction modes.
Option Strict Off
Option Explicit On
Partial Public Class frmRobTros
    Inherits System.Windows.Forms.Form

    Private Sub T1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles T23.KeyDown, T22.KeyDown, T33.KeyDown, T9.KeyDown, T30.KeyDown, T21.KeyDown, T29.KeyDown, T1.KeyDown, T20.KeyDown, T28.KeyDown, T8.KeyDown, T27.KeyDown, T19.KeyDown, T26.KeyDown, T25.KeyDown, T18.KeyDown, T24.KeyDown, T7.KeyDown, T17.KeyDown, T2.KeyDown, T16.KeyDown, T15.KeyDown, T3.KeyDown, T4.KeyDown, T5.KeyDown, T6.KeyDown, T10.KeyDown, T11.KeyDown, T12.KeyDown, T13.KeyDown, T14.KeyDown, T31.KeyDown, T32.KeyDown

        ' With Option Strict Off the sender is assigned late-bound; the shared field lets helpers
        ' such as Skok, Nazad and T1_Enter act on whichever box raised the event.
        StojiNaTB = sender
        ImePolja = StojiNaTB.Name

        Select Case e.KeyCode

            Case Keys.Enter
                Select Case ImePolja
                    Case "T1"
                        ' Val reads only the leading number, so "12abc" counts as 12; any value
                        ' other than vlngSIFRA_RAC leaves the key ignored.
                        If Val(StojiNaTB.Text) <> vlngSIFRA_RAC Then Exit Sub
                        strSifra_cit = StojiNaTB.Text
                        Call MagCit()
                        Konto = Konto_mag
                        lb2.Text = strNaziv_cit
                        ' Magacin is set only on a hit, yet Najveca below runs either way, using
                        ' whatever Magacin held last.
                        If booPostoji_cit Then
                            Magacin = CInt(StojiNaTB.Text)
                            Call Skok(StojiNaTB)
                        Else
                            StojiNaTB.Focus()
                        End If
                        Call Najveca(vTabela, Magacin)
                        T1_Enter(StojiNaTB, e)
                    Case "T2"
                        If Not IsNumeric((Val(T2.Text))) Then Exit Sub
                        ' Cleared first, so a True afterwards can come only from CitajPromene;
                        ' while it stays False the box passes to Skok, and a value of zero or less
                        ' just empties the box.
                        vbooPostoji = False
                        If Val(StojiNaTB.Text) > 0 Then
                            Call CitajPromene()
                            cmdNov.Enabled = True
                            If Not vbooPostoji Then Call Skok(StojiNaTB)
                        Else
                            StojiNaTB.Text = ""
                        End If
                    Case "T3"
                        ' Outside correction mode the T4–T6 boxes are prefilled from today, the
                        ' year cut to two digits by subtracting 2000.
                        If vbooIspravka = False Then
                            T4.Text = Today.Day
                            T5.Text = Today.Month
                            T6.Text = Today.Year - 2000
                        End If
                        Call Skok(StojiNaTB)
                    Case "T4"
                        ' Only the 1–31 range is checked here; whether the day fits the month is
                        ' left to the IsDate test on T6.
                        If Val(StojiNaTB.Text) < 1 Or Val(StojiNaTB.Text) > 31 Then Exit Sub
                        Call Skok(StojiNaTB)
                    Case "T5"
                        If Val(StojiNaTB.Text) < 1 Or Val(StojiNaTB.Text) > 12 Then Exit Sub
                        Call Skok(StojiNaTB)
                    Case "T6"
                        ' The parts are joined month/day/year and IsDate parses them by the
                        ' current culture; an invalid or future date keeps the box where it is.
                        DatKal1 = T5.Text & "/" & T4.Text & "/" & T6.Text
                        If Not IsDate(DatKal1) Then Exit Sub
                        If DateValue(DatKal1) > Today Then Exit Sub
                        ' Copied before the padding below, so T13 gets the month as typed.
                        T12.Text = T4.Text : T13.Text = T5.Text : T14.Text = T6.Text
                        T9.Text = Val(T5.Text)
                        ' vNalog picks how T9 is built: 1 puts the week of the year before a
                        ' two-digit month, so week 7 in month 2 gives "702"; 2 copies
                        ' vBrojNalogaPrethodnogDokumenta; any other value keeps the plain month
                        ' from the line above.
                        If vNalog = 1 Then
                            ' This pads T5 itself, so the month box also shows "02".
                            If Val(T5.Text) < 10 Then T5.Text = "0" & Val(T5.Text)
                            T9.Text = DatePart("ww", DateValue(DatKal1)) & T5.Text
                        ElseIf vNalog = 2 Then
                            T9.Text = vBrojNalogaPrethodnogDokumenta
                        End If
                        Call Skok(StojiNaTB)
                    Case "T7"   'vp
                        ' A zero or non-numeric code is ignored; the labels below are filled even
                        ' when the lookup misses, but Skok runs only on a hit.
                        If (Val(StojiNaTB.Text)) = 0 Then Exit Sub
                        strSifra_cit = StojiNaTB.Text
                        Call VpCit()
                        lb1.Text = strNaziv_cit
                        ' lbKontoA is later passed to TRAZI1 by F1 on T10.
                        lbKontoA.Text = strIndikator_cit
                        If Not booPostoji_cit Then Exit Sub
                        Call Skok(StojiNaTB)
                    Case "T8"
                        If (Val(StojiNaTB.Text)) = 0 Then Exit Sub
                        strSifra_cit = StojiNaTB.Text
                        Call VdCit()
                        lb4.Text = strNaziv_cit
                        If Not booPostoji_cit Then Exit Sub
                        Call Skok(StojiNaTB)
                    Case "T9"   'broj dokumenta 
                        If (Val(StojiNaTB.Text)) = 0 Then Exit Sub
                        Call Skok(StojiNaTB)
                    Case "T10"  'komitent
                        If (Val(StojiNaTB.Text)) = 0 Then Exit Sub
                        strSifra_cit = StojiNaTB.Text
                        Call KomitentCit()
                        lb5.Text = strNaziv_cit
                        lb6.Text = strMesto_cit
                        If booPostoji_cit Then Call Skok(StojiNaTB)
                    Case "T11"  'faktura 
                        If Len(StojiNaTB.Text) < 1 Then Exit Sub
                        Call Skok(StojiNaTB)
                    Case "T12" 'datum prometa
                        If Val(StojiNaTB.Text) < 1 Or Val(StojiNaTB.Text) > 31 Then Exit Sub
                        Call Skok(StojiNaTB)
                    Case "T13"
                        If Val(StojiNaTB.Text) < 1 Or Val(StojiNaTB.Text) > 12 Then Exit Sub
                        Call Skok(StojiNaTB)
                    Case "T14"
                        ' Same checks as T6, but nothing is copied into other boxes.
                        DatKal2 = T13.Text & "/" & T12.Text & "/" & T14.Text
                        If Not IsDate(DatKal2) Then Exit Sub
                        If DateValue(DatKal2) > Today Then Exit Sub
                        Call Skok(StojiNaTB)
                    Case "T15" 'valuta placanja
                        If Len(StojiNaTB.Text) < 1 Then Exit Sub
                        Call Izgled(StojiNaTB.Name, 2)
                        Call Skok(StojiNaTB)
                    Case "T16"
                        Call Izgled(StojiNaTB.Name, 2)
                        Call Skok(StojiNaTB)
                    Case "T19"
                        ' This date is optional: zero or blank skips the range check and moves on.
                        If Val(StojiNaTB.Text) > 0 Then
                            If Val(StojiNaTB.Text) < 1 Or Val(StojiNaTB.Text) > 31 Then Exit Sub
                        End If
                        Call Skok(StojiNaTB)
                    Case "T20"
                        If Val(StojiNaTB.Text) > 0 Then
                            If Val(StojiNaTB.Text) < 1 Or Val(StojiNaTB.Text) > 12 Then Exit Sub
                        End If
                        Call Skok(StojiNaTB)
                    Case "T21"
                        ' Reset so that a skipped third date leaves DatKal3 empty rather than
                        ' holding an earlier value.
                        DatKal3 = ""
                        If Val(StojiNaTB.Text) > 0 Then
                            DatKal3 = T20.Text & "/" & T19.Text & "/" & T21.Text
                            If Not IsDate(DatKal3) Then Exit Sub
                        End If
                        Call Skok(StojiNaTB)
                    Case "T23"
                        If Len(StojiNaTB.Text) < 1 Then Exit Sub
                        strSifra_cit = StojiNaTB.Text
                        Call KontoCit()
                        lb3.Text = strNaziv_cit
                        If booPostoji_cit Then Call Skok(StojiNaTB)
                    Case "T24"
                        ' Uppercased before the lookup, so the code is stored and searched in
                        ' capitals.
                        StojiNaTB.Text = UCase(StojiNaTB.Text)
                        strSifra_cit = StojiNaTB.Text
                        Call ArtCit()
                        lb9.Text = strNaziv_cit
                        lb10.Text = vstrJm
                        lb7.Text = vintTb
                        ' TbCit runs only for a found article, reading vintTb and showing Zpp, the
                        ' value F7 later divides by.
                        If booPostoji_cit Then
                            Call Skok(StojiNaTB)
                            strSifra_cit = vintTb
                            Call TbCit()
                            lb8.Text = Zpp
                        End If
                        ' T23 is filled whether or not the article was found: a nonzero ArtKonto
                        ' is looked up with KontoCit, otherwise Konto_mag from the T1 step is
                        ' used.
                        If ArtKonto <> 0 Then
                            T23.Text = ArtKonto
                            strSifra_cit = ArtKonto
                            Call KontoCit()
                            lb3.Text = strNaziv_cit
                        Else
                            T23.Text = Konto_mag
                        End If
                    Case "T25"
                        If Val(StojiNaTB.Text) = 0 Then Exit Sub
                        Call Izgled(StojiNaTB.Name, 3)
                        Call Skok(StojiNaTB)
                    Case "T26"
                        ' Racun runs only when T25 is nonzero and T26 positive; the box advances
                        ' in every case.
                        If Val(T25.Text) <> 0 Then
                            If Val(StojiNaTB.Text) > 0 Then Call Racun()
                        End If
                        Call Skok(StojiNaTB)
                    Case "T27", "T28"
                        If Val(T25.Text) <> 0 Then
                            If Val(T26.Text) > 0 Then Call Racun()
                        End If
                        Call Skok(StojiNaTB)
                    Case "T29"
                        If Val(StojiNaTB.Text) = 0 Then Exit Sub
                        ' When T26 is still zero it is derived from T29 / T25 to four places, e.g.
                        ' 150 / 4 gives "37.5000"; a zero T25 leaves it untouched.
                        If Val(T26.Text) = 0 Then
                            If Val(T25.Text) <> 0 Then T26.Text = Format((Val(T29.Text)) / Val(T25.Text), "0.0000")
                        End If
                        Call Provera()
                        Call Izgled(StojiNaTB.Name, 2)
                        Call Skok(StojiNaTB)
                    Case "T32"
                        StojiNaTB.Text = UCase(StojiNaTB.Text)
                        strSifra_cit = StojiNaTB.Text
                        Call ArtCit()
                        LbObj.Text = strNaziv_cit
                        Call Skok(StojiNaTB)
                    ' The last box saves through UPISI and does not call Skok.
                    Case "T33"
                        Call UPISI()
                    Case Else
                        Call Skok(StojiNaTB)
                End Select

            Case Keys.Escape
                Select Case ImePolja
                    ' On T1 Escape closes the form; on T2 only in correction mode, otherwise it
                    ' steps back.
                    Case "T1"
                        Me.Close()
                    Case "T2"
                        If vbooIspravka Then
                            Me.Close()
                        Else
                            Call Nazad(StojiNaTB)
                        End If
                    Case "T23"
                        ' Outside correction mode T23 refuses to step back and shows a message
                        ' instead.
                        If vbooIspravka = False Then
                            MsgBox("Nema nazad", MsgBoxStyle.Information, "Uci u ispravku")
                        Else
                            Call Nazad(StojiNaTB)
                        End If
                    Case Else
                        ' T3 ignores Escape; every other box steps back through Nazad.
                        If ImePolja <> "T3" Then Call Nazad(StojiNaTB)
                End Select

            Case Keys.Prior
                ' Record moves need vbooPostoji set; KontoStari is read from the new row before
                ' PrikaziZapis(0) redisplays it.
                If vbooPostoji = False Then Exit Sub
                ' Stops at the first row rather than going to index -1.
                If TekuciRed - 1 < 0 Then Exit Sub
                TekuciRed = TekuciRed - 1
                Red1 = myTable1.Rows(TekuciRed)
                KontoStari = Red1.Item("Konto")
                Call PrikaziZapis(0)
                T1_Enter(StojiNaTB, e)
            Case Keys.Next
                If vbooPostoji = False Then Exit Sub
                ' Stops at the last row, so TekuciRed stays below BrojRedova.
                If TekuciRed + 1 >= BrojRedova Then Exit Sub
                TekuciRed = TekuciRed + 1
                Red1 = myTable1.Rows(TekuciRed)
                KontoStari = Red1.Item("Konto")
                If vbooIspravka = False And TekuciRed >= BrojRedova Then Call BrisiFormu(24) : vintIndexTB.Enabled = False : IdiNaTxt.Enabled = True : IdiNaTxt.Focus() : Exit Sub
                Call PrikaziZapis(0)
                T1_Enter(StojiNaTB, e)
            Case Keys.Home  'prva
                If vbooPostoji = False Then Exit Sub
                If TekuciRed < 0 Then Exit Sub
                ' Jumps to row 0; the earlier check only rejects a negative TekuciRed.
                TekuciRed = 0
                Red1 = myTable1.Rows(TekuciRed)
                KontoStari = Red1.Item("Konto")
                If TekuciRed >= BrojRedova Then Exit Sub
                Call PrikaziZapis(0)
                T1_Enter(StojiNaTB, e)
            Case Keys.End 'posl
                If vbooPostoji = False Then Exit Sub
                If TekuciRed < 0 Then Exit Sub
                ' Jumps to the last row, index BrojRedova - 1.
                TekuciRed = BrojRedova - 1
                Red1 = myTable1.Rows(TekuciRed)
                KontoStari = Red1.Item("Konto")
                If TekuciRed >= BrojRedova Then Exit Sub
                Call PrikaziZapis(0)
                T1_Enter(StojiNaTB, e)

            Case Keys.F1
                Select Case ImePolja
                    ' Only T10 and T24 search here: T10 passes "K" with the lbKontoA text, T24
                    ' passes "A" with the T23 text.
                    Case "T10"
                        vintIndexTB = StojiNaTB
                        Call TRAZI1(e, "K", lbKontoA.Text)
                    Case "T24"
                        vintIndexTB = StojiNaTB
                        Call TRAZI1(e, "A", T23.Text)
                End Select
                ' Checked for any box, so a non-empty IzabranaSifra is copied in even when no
                ' search ran in this press.
                If Len(IzabranaSifra) > 0 Then StojiNaTB.Text = IzabranaSifra
                T1_Enter(StojiNaTB, e)
            Case Keys.F2
                ' vintIndexTB tells TRAZI and the F8 dialogs which box started them.
                vintIndexTB = StojiNaTB
                Call TRAZI(e)
            Case Keys.F5
                Call Unos()
                T1_Enter(StojiNaTB, e)
            Case Keys.F6
                Call Ispravka()
                T1_Enter(StojiNaTB, e)
            Case Keys.F7
                ' Divides T26 by 1 + Zpp/100, e.g. 120 with Zpp 20 gives "100.0000"; Zpp is the
                ' value from the last TbCit.
                If Val(T26.Text) <> 0 Then T26.Text = Format((Val(T26.Text)) / (1 + (Zpp / 100)), "0.0000")
                T1_Enter(StojiNaTB, e)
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
                        frmMatKomitent.ShowDialog()
                    Case "T23"
                        frmMatKonto.ShowDialog()
                    Case "T24" 'artikli
                        frmMatArtikla.ShowDialog()
                    ' T24 and T32 open the same dialog.
                    Case "T32" 'artikli
                        frmMatArtikla.ShowDialog()
                End Select
                T1_Enter(StojiNaTB, e)
            Case Keys.F10
                MsgBox("Taster F10 za sada nema funkciju !", MsgBoxStyle.Information, "Obavestenje")
                Exit Sub
            Case Keys.F11
                ' BrisiZapis runs only while vbooPostoji is True; otherwise a message is shown.
                If vbooPostoji Then Call BrisiZapis() Else MsgBox("KOMITENT ne postoji!", MsgBoxStyle.Information, "Brisanje komitenta")
            Case Keys.F12
                Select Case ImePolja
                    ' ImePolja was taken from StojiNaTB.Name, so this case always matches and F12
                    ' from any box runs cmdKraj_Click.
                    Case StojiNaTB.Name
                        cmdKraj_Click(cmdKraj, New System.EventArgs())
                End Select
            Case Else
        End Select

    End Sub

End Class
