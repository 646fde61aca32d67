' Handles keyboard input for every text box T0–T25 of a stock document form through one handler
' that branches on the sender's Name. Enter checks the current field, fills labels from lookups
' and, only when the value passes, calls Skok; Escape calls Nazad or closes the form. PageUp,
' PageDown, Home and End move TekuciRed through the rows of myTable1 and redisplay them with
' PrikaziZapis. Those rows are loaded by CitajPromene when Enter is pressed on T2, so navigation
' does nothing until vbooPostoji is True. Function keys open lookup dialogs, switch to entry or
' correction mode, or delete. The branches share form-level state such as StojiNaTB, TekuciRed,
' BrojRedova, Red1, KontoStari and the strSifra_cit/strNaziv_cit/booPostoji_cit fields that the
' lookup routines use.
Partial Public Class frmMagOtp
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shared Enter/Escape/navigation handler for every text box; the sender's Name picks the
    ''' branch.
    ''' </summary>
    Private Sub T1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles _
    T15.KeyDown, T2.KeyDown, T1.KeyDown, T3.KeyDown, T4.KeyDown, T5.KeyDown, T6.KeyDown, T7.KeyDown, T8.KeyDown, T9.KeyDown, T10.KeyDown, T11.KeyDown, T12.KeyDown, T13.KeyDown, T14.KeyDown,  T16.KeyDown, T17.KeyDown, T18.KeyDown, T19.KeyDown, T20.KeyDown, T21.KeyDown, T22.KeyDown, T23.KeyDown,T24.KeyDown, T25.KeyDown, T0.KeyDown
        ' The sender is kept in the form-level StojiNaTB so it can be passed on to Skok, Nazad and
        ' T1_Enter and reused by F2 and F8.
        StojiNaTB = sender
        ImePolja = StojiNaTB.Name
        Select Case e.KeyCode
            Case Keys.Enter
                Select Case ImePolja
                    Case Is = "T1"
                        ' The warehouse code is accepted only if its numeric value equals
                        ' vlngSIFRA_RAC, so "5abc" counts as 5. Any other value leaves focus where
                        ' it is.
                        If Val(StojiNaTB.Text) <> vlngSIFRA_RAC Then Exit Sub
                        strSifra_cit = StojiNaTB.Text
                        ' The lookup takes its code from strSifra_cit, which is set just before
                        ' the call. It reports back through strNaziv_cit and booPostoji_cit, which
                        ' are read right after.
                        MagCit()
                        Konto = Konto_mag
                        lb2.Text = strNaziv_cit
                        ' Magacin changes only on a successful lookup. Najveca and T1_Enter still
                        ' run on failure, using the previous Magacin.
                        If booPostoji_cit = True Then
                            Magacin = StojiNaTB.Text
                            Skok(StojiNaTB)
                        Else
                            StojiNaTB.Focus()
                        End If
                        Najveca(vTabela, Magacin)
                        T1_Enter(StojiNaTB, e)
                    Case Is = "T2"
                        If Not IsNumeric(Val(T2.Text)) Then Exit Sub
                        ' The flag is reset first so a True left over from an earlier document
                        ' cannot block Skok. CitajPromene sets it to True only when rows are
                        ' found.
                        vbooPostoji = False
                        If Val(StojiNaTB.Text) > 0 Then
                            CitajPromene()
                            cmdNov.Enabled = True
                            NovToolStripMenuItem.Enabled = True
                            ' For an existing document, CitajPromene has already moved focus to
                            ' IdiNaTxt, so Skok runs only for a new number.
                            If vbooPostoji = False Then
                                Skok(StojiNaTB)
                            End If
                        Else
                            StojiNaTB.Text = ""
                        End If
                    Case Is = "T3"
                        ' Outside correction mode, T4–T6 are prefilled with today's date and a
                        ' two-digit year, so 2024 becomes 24.
                        If vbooIspravka = False Then
                            T4.Text = Today.Day
                            T5.Text = Today.Month
                            T6.Text = Today.Year - 2000
                        End If
                        Skok(StojiNaTB)



                    Case Is = "T4"
                        ' Only the range is checked here. Whether the whole date is valid is
                        ' checked at T6.
                        If Val(StojiNaTB.Text) < 1 Or Val(StojiNaTB.Text) > 31 Then Exit Sub
                        'DATUM KALKULACIJE
                        Skok(StojiNaTB)


                    Case Is = "T5"
                        If Val(StojiNaTB.Text) < 1 Or Val(StojiNaTB.Text) > 12 Then Exit Sub
                        'DATUM KALKULACIJE
                        Skok(StojiNaTB)
                    Case Is = "T6"
                        'DATUM KALKULACIJE
                        DatKal1 = T5.Text & "/" & T4.Text & "/" & T6.Text
                        If Not IsDate(DatKal1) Then Exit Sub
                        If DateValue(DatKal1) > Today Then Exit Sub
                        'ovo je datum fakture
                        T12.Text = T4.Text
                        T13.Text = T5.Text
                        T14.Text = T6.Text
                        'Ovo je redni broj faktute
                        T9.Text = Val(T5.Text)
                        ' With vNalog 1, the order number is the week of the year followed by a
                        ' two-digit month, and T5 itself gets the leading zero. Week 10 in March
                        ' gives "1003". With vNalog 2 the previous document's number is copied.
                        If vNalog = 1 Then
                            If Val(T5.Text) < 10 Then T5.Text = "0" & Val(T5.Text)
                            T9.Text = DatePart("ww", DateValue(DatKal1)) & T5.Text
                        ElseIf vNalog = 2 Then
                            T9.Text = vBrojNalogaPrethodnogDokumenta
                        End If
                        Skok(StojiNaTB)


                    Case Is = "T7"
                        If Val(StojiNaTB.Text) = 0 Then Exit Sub
                        strSifra_cit = StojiNaTB.Text
                        ' The labels are filled before the existence check, so a failed lookup
                        ' still shows whatever VpCit left in the shared fields.
                        VpCit()
                        lb1.Text = strNaziv_cit
                        lbKontoA.Text = strIndikator_cit
                        If Not booPostoji_cit Then Exit Sub
                        Skok(StojiNaTB)


                    Case Is = "T8"
                        If Val(StojiNaTB.Text) = 0 Then Exit Sub
                        strSifra_cit = StojiNaTB.Text
                        VdCit()
                        lb4.Text = strNaziv_cit
                        If Not booPostoji_cit Then Exit Sub
                        Skok(StojiNaTB)


                    Case Is = "T9"
                        If Val(StojiNaTB.Text) = 0 Then Exit Sub
                        Skok(StojiNaTB)

                    Case Is = "T10"
                        If Val(StojiNaTB.Text) = 0 Then Exit Sub
                        strSifra_cit = StojiNaTB.Text
                        KomitentCit()
                        lb5.Text = strNaziv_cit
                        lb14.Text = strMesto_cit
                        ' The customer code is copied into T15 so the second customer field
                        ' defaults to the same value.
                        T15.Text = T10.Text
                        If booPostoji_cit Then Skok(StojiNaTB)

                    Case Is = "T12"
                        If Val(StojiNaTB.Text) < 1 Or Val(StojiNaTB.Text) > 31 Then Exit Sub
                        'DATUM FAKTURE
                        Skok(StojiNaTB)


                    Case Is = "T13"
                        If Val(StojiNaTB.Text) < 1 Or Val(StojiNaTB.Text) > 12 Then Exit Sub
                        'DATUM FAKTURE
                        Skok(StojiNaTB)


                    Case Is = "T14"
                        'DATUM FAKTURE
                        DatKal2 = T13.Text & "/" & T12.Text & "/" & T14.Text
                        If Not IsDate(DatKal2) Then Exit Sub
                        If DateValue(DatKal2) > Today Then Exit Sub
                        Skok(StojiNaTB)


                    Case Is = "T15"
                        'Cita kupca
                        If Val(StojiNaTB.Text) = 0 Then Exit Sub
                        strSifra_cit = StojiNaTB.Text
                        KomitentCit()
                        lb5.Text = strNaziv_cit
                        lb14.Text = strMesto_cit

                        If booPostoji_cit Then Skok(StojiNaTB)
                    Case Is = "T18"
                        Dim x As Double
                        Dim y As Date
                        Dim Tekst1 As String
                        x = Val(StojiNaTB.Text)
                        ' The days typed into T18 are added to the invoice date: "3/7/24" plus 15
                        ' gives 22 March 2024. danmesgod splits the result into dd, mm and gg.
                        ' DatKal3 is stored month first, while lb6 shows it day first.
                        y = DateAdd("d", x, DatKal2)
                        Tekst1 = y
                        Call danmesgod(Tekst1, dd, mm, gg)
                        y = Tekst1
                        DatKal3 = mm & "/" & dd & "/" & gg
                        lb6.Text = dd & "/" & mm & "/" & gg
                        Skok(StojiNaTB)

                    Case Is = "T20"
                        ' The account code is checked by length, not by Val, so non-numeric codes
                        ' are allowed.
                        If Len(StojiNaTB.Text) < 1 Then Exit Sub
                        strSifra_cit = StojiNaTB.Text
                        KontoCit()
                        lb3.Text = strNaziv_cit
                        If booPostoji_cit Then Skok(StojiNaTB)
                    Case Is = "T21"
                        'STIGAO IZ KONTO
                        If Len(StojiNaTB.Text) = 0 Then Exit Sub
                        ' The article code is upper-cased before the lookup and stays upper-cased
                        ' in the box.
                        StojiNaTB.Text = UCase(StojiNaTB.Text)
                        strSifra_cit = StojiNaTB.Text
                        ArtCit()
                        lb9.Text = strNaziv_cit
                        lb10.Text = vstrJm

                        lb7.Text = vintTb
                        ' After Skok, strSifra_cit is overwritten with vintTb for the TbCit
                        ' lookup, and PaziMag is taken from T1 before CitCenu. This order matters
                        ' because the same shared fields are reused.
                        If booPostoji_cit Then
                            Skok(StojiNaTB)
                            strSifra_cit = vintTb
                            TbCit()
                            lb8.Text = Zpp
                            PaziMag = Val(T1.Text)
                            CitCenu()
                        End If

                    Case Is = "T22"
                        If Val(StojiNaTB.Text) = 0 Then Exit Sub
                        Izgled(StojiNaTB.Name, 3)
                        Skok(StojiNaTB)
                    Case Is = "T23"
                        ' The colour is reset before Racun runs.
                        StojiNaTB.BackColor = Color.White
                        Racun()
                        Skok(StojiNaTB)
                    Case Is = "T24"
                        Izgled(StojiNaTB.Name, 2)
                        Skok(StojiNaTB)
                    Case Is = "T25"
                        Izgled(StojiNaTB.Name, 2)
                        ' The last field saves with UPISI instead of moving on with Skok.
                        UPISI()
                    Case Else
                        Skok(StojiNaTB)
                End Select
            Case Keys.Escape
                Select Case ImePolja
                    ' Escape closes the form from T1, does nothing on T3, and on T20 goes back
                    ' only in correction mode.
                    Case Is = "T1" : Me.Close()
                    Case Is = "T20"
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
            Case Keys.PageUp  '33  'page up
                ' TekuciRed indexes myTable1 from 0 to BrojRedova-1. If it is already 0, PageUp
                ' stays put.
                If vbooPostoji = False Then Exit Sub
                If TekuciRed - 1 < 0 Then Exit Sub
                TekuciRed = TekuciRed - 1
                Red1 = myTable1.Rows(TekuciRed)
                ' KontoStari is refreshed from the current row before every PrikaziZapis.
                KontoStari = Red1("Konto") 'citam za prikazi zapis
                PrikaziZapis(0)
                T1_Enter(StojiNaTB, e)
            Case Keys.PageDown  '34
                If vbooPostoji = False Then Exit Sub
                ' PageDown stops at the last row.
                If TekuciRed + 1 >= BrojRedova Then Exit Sub
                TekuciRed = TekuciRed + 1
                Red1 = myTable1.Rows(TekuciRed)
                KontoStari = Red1("Konto") 'citam za prikazi zapis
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
            Case Keys.Home  '36  'home
                If vbooPostoji = False Then Exit Sub
                If TekuciRed < 0 Then Exit Sub
                TekuciRed = 0
                Red1 = myTable1.Rows(TekuciRed)
                KontoStari = Red1("Konto") 'citam za prikazi zapis
                If TekuciRed >= BrojRedova Then Exit Sub
                PrikaziZapis(0)
                T1_Enter(StojiNaTB, e)
            Case Keys.End  '35  'end
                If vbooPostoji = False Then Exit Sub
                If TekuciRed < 0 Then Exit Sub
                ' End jumps to the last row, index BrojRedova-1.
                TekuciRed = BrojRedova - 1
                Red1 = myTable1.Rows(TekuciRed)
                KontoStari = Red1("Konto") 'citam za prikazi zapis
                If TekuciRed >= BrojRedova Then Exit Sub
                PrikaziZapis(0)
                T1_Enter(StojiNaTB, e)
            Case Keys.F1
                Select Case ImePolja
                    Case "T1" To PosTex
                End Select
            Case Keys.F2
                ' The current box is recorded as vintIndexTB so focus can be returned to it. F5
                ' and F6 focus whatever box vintIndexTB already holds.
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
                Select Case ImePolja
                    ' Each lookup field opens its own picker dialog. In other fields F8 only
                    ' refocuses the box.
                    Case Is = "T2" : frmMatRac.ShowDialog()
                    Case Is = "T7" : frmMatVp.ShowDialog()
                    Case Is = "T8" : frmMatVd.ShowDialog()
                    Case "T10" : frmMatKomitent.ShowDialog()
                    Case "T15" : frmMatKomitent.ShowDialog()
                    Case "T20" : frmMatKonto.ShowDialog()
                    Case Is = "T21" : frmMatArtikla.ShowDialog()
                End Select
                vintIndexTB.Focus()
            Case Keys.F10
                MsgBox("Taster F10 za sada nema funkciju !", MsgBoxStyle.Information, "Obavestenje")
            Case Keys.F11
                ' Deletion is offered only while a loaded document exists.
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
        ' The warehouse and document number are converted to integers before they are
        ' concatenated. Rows are ordered by RB, so TekuciRed follows RB order.
        gSQL = "SELECT * FROM MagOtp WHERE Firma =" & vlngSIFRA_FIRME & " AND Magacin =" & CInt(Val(T1.Text)) & " AND BrojDokumenta =" & CInt(Val(T2.Text)) & " ORDER BY RB"
        CitajTabelu1(myTable1, gSQL, " ")
        BrojRedova = BrojRedovaW1
        ' BrojRedova comes from BrojRedovaW1, which is set by CitajTabelu1, and the cursor starts
        ' on the last row.
        TekuciRed = BrojRedova - 1
        ' With no rows the document is new: Parametri runs and navigation stays disabled.
        If BrojRedova < 1 Then
            Parametri()
            vbooPostoji = False
            Exit Sub
        End If
        vbooPostoji = True

        ' If rows exist for the suggested new number, that number is already taken. T2 is locked
        ' and focus goes back to T1.
        If Val(T2.Text) = PredlozenBroj Then
            MsgBox("Ovaj broj dokumenta je vec neko zauzeo  !", MsgBoxStyle.Information, "Obavestenje")
            T2.Enabled = False
            T1.Enabled = True
            T1.Focus()
            Exit Sub
        End If
        ' For an existing document, the last row is shown, editing and printing are enabled, and
        ' item deletion is turned off until a row is chosen.
        Red1 = myTable1.Rows(TekuciRed)
        KontoStari = Red1("Konto") 'citam za prikazi zapis
        cmdNov.Enabled = True
        cmdIspravka.Enabled = True
        cmdStampa.Enabled = True
        NovToolStripMenuItem.Enabled = True
        IspraviDokumentToolStripMenuItem.Enabled = True
        StampajDokumentToolStripMenuItem.Enabled = True
        BrisiStavkuToolStripMenuItem.Enabled = False
        PrikaziZapis(1)
        StojiNaTB.Enabled = False
        IdiNaTxt.Enabled = True
        IdiNaTxt.Focus()
    End Sub
End Class
