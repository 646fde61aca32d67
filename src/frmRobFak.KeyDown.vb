' Handles the keyboard for the document entry form. One KeyDown handler serves all the numbered
' text boxes: it branches first on the key, then on the name of the box that has focus. On Enter
' it checks the current field and looks codes up through routines that take strSifra_cit and
' report back through shared fields such as strNaziv_cit and booPostoji_cit. It then fills the
' related labels and boxes and calls Skok. On the last field it calls UPISI. Paging keys move
' TekuciRed through the rows that CitajPromene loads into myTable1 and show the new row with
' PrikaziZapis, while the function keys open searches or dialogs, switch modes, delete, or close
' the form.
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine

Imports Microsoft.Office.Interop
Partial Public Class frmRobFak
    Inherits System.Windows.Forms.Form


    'AKO SE MENJA TASTER U NEKOM OD   TEKST BOKSOVA TREBA NAPRAVITI IZMENE                'ParBezBr.vb. ParSaBr.vb. Primbez.vb  Primsabr.vb   TekuciDokument.vb    BrisiDokument.vb.

    Private Sub T1_KeyDown(ByVal sender As System.Object, ByVal e As KeyEventArgs) Handles T0.KeyDown, T3.KeyDown, T4.KeyDown, T5.KeyDown, T6.KeyDown, T2.KeyDown, T1.KeyDown, T7.KeyDown, T8.KeyDown, T9.KeyDown, T16.KeyDown, T18.KeyDown, T17.KeyDown, T10.KeyDown, T11.KeyDown, T12.KeyDown, T13.KeyDown, T14.KeyDown, T15.KeyDown, T19.KeyDown, T21.KeyDown, T22.KeyDown, T23.KeyDown, T24.KeyDown, T25.KeyDown, T26.KeyDown, T20.KeyDown

        ' kom, fv and dat are used only by the T18 branch to work out the due date.
        Dim kom As Double
        Dim fv As Date
        Dim dat As String

        ' StojiNaTB and ImePolja are form-level state that every branch below and the helpers it
        ' calls depend on, so they must be set before the Select.
        StojiNaTB = sender : ImePolja = StojiNaTB.Name

        Select Case e.KeyCode

            Case Keys.Enter


                Select Case ImePolja
                    Case "T1" 'firma
                        ' The entered code must equal vlngSIFRA_RAC; any other value ends the
                        ' handler without a lookup.
                        If Val(StojiNaTB.Text) <> vlngSIFRA_RAC Then Exit Sub
                        ' MagCit is given the code through strSifra_cit, and its results are read
                        ' back from strNaziv_cit and booPostoji_cit, the same pattern every lookup
                        ' in this method follows.
                        strSifra_cit = StojiNaTB.Text : MagCit()
                        Konto = Konto_mag
                        lb2.Text = strNaziv_cit
                        ' Magacin changes only when the code was found; otherwise focus goes back
                        ' to T1, but Najveca below still runs with the current Magacin.
                        If booPostoji_cit = True Then Magacin = StojiNaTB.Text : Skok(StojiNaTB) Else StojiNaTB.Focus()
                        Najveca(vTabela, Magacin)
                        ' StojiNaTB is switched to T2 before T1_Enter, so entry handling continues
                        ' on the document number field.
                        StojiNaTB = T2 'Broj dokumenta
                        T1_Enter(StojiNaTB, e) 'preko Enter da dodjemo na broj dokumenta na OVO TREBA VRATITI NAZAD AKO BUDE PROBLEMA SA BROJEVIMA

                    Case "T2" 'NA OVOM POLJU MORA DA SE IZVRSI SNIMANJE ILI PROMENA   Broj dokumenta
                        If IsNumeric(Val(T2.Text)) = False Then Exit Sub


                        ' vbooPostoji is cleared first so that CitajPromene alone decides it,
                        ' setting it true only when rows exist for this number.
                        vbooPostoji = False

                        ' Zero or negative numbers just clear the box. For a positive number, Skok
                        ' runs only when CitajPromene found no rows; an existing document is shown
                        ' instead and focus moves to IdiNaTxt.
                        If Val(StojiNaTB.Text) > 0 Then
                            CitajPromene()
                            cmdNov.Enabled = True : NovToolStripMenuItem.Enabled = True
                            If vbooPostoji = False Then Skok(StojiNaTB)
                        Else
                            StojiNaTB.Text = ""
                        End If


                    Case "T3"  'Datum 
                        ' Outside edit mode the date is prefilled with today, and the year is kept
                        ' as two digits by subtracting 2000.
                        If vbooIspravka = False Then : T4.Text = Today.Day : T5.Text = Today.Month : T6.Text = Today.Year - 2000 : End If
                        Skok(StojiNaTB)

                    Case "T4" 'dan
                        ' Only the range is checked here; a day that does not exist in the month
                        ' fails later, when IsDate tests the whole date in the year field.
                        If Val(StojiNaTB.Text) < 1 Or Val(StojiNaTB.Text) > 31 Then Exit Sub
                        Skok(StojiNaTB)
                    Case "T5" 'mesec
                        If Val(StojiNaTB.Text) < 1 Or Val(StojiNaTB.Text) > 12 Then Exit Sub
                        Skok(StojiNaTB)

                    Case "T6" 'godina
                        ' The date is built as month/day/year, so T5=3, T4=14 and T6=24 give
                        ' "3/14/24", which IsDate then reads under the current culture settings.
                        DatKal1 = T5.Text & "/" & T4.Text & "/" & T6.Text
                        If Not IsDate(DatKal1) Then Exit Sub
                        'Datum valute i datum 2 ravni.
                        T12.Text = T4.Text : T13.Text = T5.Text : T14.Text = T6.Text
                        ' T9 defaults to the month number. With vNalog = 1 it becomes the week of
                        ' the year followed by a two-digit month, so week 11 in month 3 gives
                        ' "1103". With vNalog = 2 it takes vBrojNalogaPrethodnogDokumenta.
                        T9.Text = Val(T5.Text)
                        If vNalog = 1 Then
                            If Val(T5.Text) < 10 Then T5.Text = "0" & Val(T5.Text)
                            T9.Text = DatePart("ww", DateValue(DatKal1)) & T5.Text
                        ElseIf vNalog = 2 Then
                            T9.Text = vBrojNalogaPrethodnogDokumenta
                        End If

                        Skok(StojiNaTB)
                    Case "T7" 'Valuta racuna
                        ' VpCit fills the labels even when the code is unknown; only the Skok call
                        ' depends on booPostoji_cit.
                        If Val(StojiNaTB.Text) = 0 Then Exit Sub
                        strSifra_cit = StojiNaTB.Text : VpCit()
                        lb1.Text = strNaziv_cit
                        lbKontoA.Text = strIndikator_cit
                        If booPostoji_cit = False Then Exit Sub
                        Skok(StojiNaTB)

                    Case "T8" 'konverzija u valutu
                        If Val(StojiNaTB.Text) = 0 Then Exit Sub
                        strSifra_cit = StojiNaTB.Text : VdCit()
                        lb4.Text = strNaziv_cit
                        If booPostoji_cit = False Then Exit Sub
                        Skok(StojiNaTB)
                    Case "T9"
                        If Val(StojiNaTB.Text) = 0 Then Exit Sub
                        Skok(StojiNaTB)
                    Case "T10" 'komitent
                        If Val(StojiNaTB.Text) = 0 Then Exit Sub
                        strSifra_cit = StojiNaTB.Text : KomitentCit()
                        lb5.Text = strNaziv_cit : lb14.Text = strMesto_cit
                        ' After KomitentCit, the partner code is copied into T15 and
                        ' vintValutaDana into T18, so both fields start from the chosen partner.
                        T15.Text = T10.Text
                        T18.Text = vintValutaDana

                        If booPostoji_cit = True Then Skok(StojiNaTB)
                    Case "T12" 'Datum 2 Nabavke
                        If Val(StojiNaTB.Text) < 1 Or Val(StojiNaTB.Text) > 31 Then Exit Sub
                        Skok(StojiNaTB)
                    Case "T13" 'mesec
                        If Val(StojiNaTB.Text) < 1 Or Val(StojiNaTB.Text) > 12 Then Exit Sub
                        Skok(StojiNaTB)
                    Case "T14" 'godina
                        ' The second date uses the same month/day/year order, and DatKal2 is the
                        ' base the T18 branch adds days to.
                        DatKal2 = T13.Text & "/" & T12.Text & "/" & T14.Text
                        If Not IsDate(DatKal2) Then Exit Sub
                        Skok(StojiNaTB)
                    Case "T15" 'komitent za otpremu
                        If Val(StojiNaTB.Text) = 0 Then Exit Sub
                        strSifra_cit = StojiNaTB.Text : KomitentCitOtpreme()
                        lb5.Text = strNaziv_cit : lb14.Text = strMesto_cit
                        If booPostoji_cit = True Then Skok(StojiNaTB)
                        ' T16 is filled with "Nema" whenever it is empty, whether or not the
                        ' shipping partner was found.
                        If Len(T16.Text) = 0 Then T16.Text = "Nema"
                    Case "T18"
                        'ovde valutaDana dodajemo na Datum 2 prijema i tako dobijamo Datum rado valute.  
                        kom = Val(StojiNaTB.Text)
                        ' For example, 30 in T18 with DatKal2 "3/1/24" gives the date thirty days
                        ' later. It is turned into text, split by danmesgod into dd, mm and gg,
                        ' then stored month/day/year in DatKal3 and shown day/month/year in lb6.
                        fv = DateAdd("d", kom, DatKal2)
                        dat = fv
                        danmesgod(dat, dd, mm, gg)
                        fv = dat
                        DatKal3 = mm & "/" & dd & "/" & gg
                        lb6.Text = dd & "/" & mm & "/" & gg
                        Skok(StojiNaTB)
                    Case "T20"
                        If Len(StojiNaTB.Text) < 1 Then Exit Sub
                        strSifra_cit = StojiNaTB.Text : KontoCit()
                        lb3.Text = strNaziv_cit
                        If booPostoji_cit = True Then Skok(StojiNaTB)
                    Case "T21"
                        If Len(StojiNaTB.Text) = 0 Then Exit Sub
                        ' The article code is upper-cased in the box itself before the lookup, so
                        ' the saved code is upper case too.
                        StojiNaTB.Text = UCase(StojiNaTB.Text)
                        strSifra_cit = StojiNaTB.Text : ArtCit()
                        lb9.Text = strNaziv_cit : lb10.Text = vstrJm
                        lb7.Text = vintTb
                        ' An article with a nonzero ArtKonto overrides whatever account was typed
                        ' in T20 and refreshes its label.
                        If ArtKonto <> 0 Then
                            T20.Text = ArtKonto : strSifra_cit = ArtKonto : KontoCit()
                            lb3.Text = strNaziv_cit
                        End If
                        ' A single-line If applies to every colon-separated statement after Then,
                        ' so TbCit, the lb8 update, PaziMag and CitCenu run only when the article
                        ' was found.
                        If booPostoji_cit = True Then Skok(StojiNaTB) : strSifra_cit = vintTb : TbCit() : lb8.Text = Zpp : PaziMag = Val(T1.Text) : CitCenu()

                    Case "T22"  'kolicina
                        ' A zero quantity is rejected, but negative quantities pass this test.
                        If Val(StojiNaTB.Text) = 0 Then Exit Sub

                        ' The stock check applies only when vNabavnaCena is set. A shortfall
                        ' reruns T1_Enter on the same box and stops before Izgled and Skok.
                        If vNabavnaCena = True Then
                            If vbooIspravka = True Then
                                ' In edit mode the line's old quantity is added back, so with
                                ' stock 10, old quantity 4 and new quantity 7 the result is 7 and
                                ' the entry is accepted.
                                If vStanje - Val(StojiNaTB.Text) + StaraKolicina < 0 Then T1_Enter(StojiNaTB, e) : Exit Sub
                            ElseIf vStanje - Val(StojiNaTB.Text) < 0 Then
                                T1_Enter(StojiNaTB, e) : Exit Sub
                            End If
                        End If
                        Izgled(StojiNaTB.Name, 3)
                        Skok(StojiNaTB)
                    Case "T23" 'cena
                        If Val(StojiNaTB.Text) = 0 Then Exit Sub
                        Izgled(StojiNaTB.Name, 2) : StojiNaTB.BackColor = Color.White
                        ' The default discount vdblRabat is filled in only for new lines, so an
                        ' edited line keeps its own discount.
                        If vbooIspravka = False Then T24.Text = vdblRabat

                        Skok(StojiNaTB)
                    Case "T24" 'Rabat

                        ' Racun runs on both T24 and T25, so the amounts are recomputed after
                        ' either field changes.
                        Racun()
                        Izgled(StojiNaTB.Name, 2)
                        Skok(StojiNaTB)
                    Case "T25"
                        Racun()
                        Izgled(StojiNaTB.Name, 2)

                        Skok(StojiNaTB)
                    Case "T26"

                        ' When T26 is 1, a positive quantity in T22 stops the save with a warning;
                        ' otherwise UPISI is called.
                        If Val(T26.Text) = 1 Then
                            If Val(T22.Text) > 0 Then
                                MsgBox("Ako je avansna stavka onda kolicina more biti manja od 0", MsgBoxStyle.Critical, "UPOZORENJE")
                                Exit Sub
                            End If
                            'dodali za avans
                        End If
                        UPISI()

                    Case Else
                        Skok(StojiNaTB)

                End Select



            Case Keys.Escape
                Select Case ImePolja
                    ' Escape closes the form from T1, steps back from T20 only in edit mode, does
                    ' nothing in T3, and calls Nazad everywhere else.
                    Case "T1" : Close()  'Magacin
                    Case "T20" : If vbooIspravka = False Then : MsgBox("Nema nazad", vbInformation, "Uci u ispravku") : Else : Nazad(StojiNaTB) : End If  'konto
                    Case Else
                        If ImePolja <> "T3" Then Nazad(StojiNaTB)
                End Select


            Case Keys.PageUp 'Prelazak na prethodni zapis
                ' Paging works only after a document has been loaded, and TekuciRed is kept within
                ' 0 to BrojRedova - 1, so PageUp on row 0 does nothing.
                If vbooPostoji = False Then Exit Sub
                If TekuciRed - 1 < 0 Then Exit Sub
                ' KontoStari is taken from every row that becomes current, before PrikaziZapis
                ' shows it.
                TekuciRed = TekuciRed - 1 : Red1 = myTable1.Rows.Item(TekuciRed) : KontoStari = Red1.Item("Konto")
                PrikaziZapis(0)
                T1_Enter(StojiNaTB, e) 'preko Enter da dodjemo na prvo polje

            Case Keys.PageDown 'Prelazak na sledeci zapis
                If vbooPostoji = False Then Exit Sub
                If TekuciRed + 1 >= BrojRedova Then Exit Sub
                TekuciRed = TekuciRed + 1 : Red1 = myTable1.Rows.Item(TekuciRed) : KontoStari = Red1.Item("Konto")

                If vbooIspravka = False Then
                    If TekuciRed >= BrojRedova Then BrisiFormu(21) : vintIndexTB.Enabled = False : IdiNaTxt.Enabled = True : IdiNaTxt.Focus() : Exit Sub
                End If
                PrikaziZapis(0)
                T1_Enter(StojiNaTB, e) 'preko Enter da dodjemo na prvo polje

            Case Keys.Home 'Prelazak na prvi zapis

                If vbooPostoji = False Then Exit Sub

                If TekuciRed < 0 Then Exit Sub
                ' Home always jumps to row 0, whatever row is current.
                TekuciRed = 0 : Red1 = myTable1.Rows.Item(TekuciRed) : KontoStari = Red1.Item("Konto")
                If TekuciRed >= BrojRedova Then Exit Sub
                PrikaziZapis(0)
                T1_Enter(StojiNaTB, e) 'preko Enter da dodjemo na prvo polje

            Case Keys.End 'Prelazak na poslednji zapis

                If vbooPostoji = False Then Exit Sub

                If TekuciRed < 0 Then Exit Sub

                ' End jumps to the last index, so with 3 rows TekuciRed becomes 2.
                TekuciRed = BrojRedova - 1 : Red1 = myTable1.Rows.Item(TekuciRed) : KontoStari = Red1.Item("Konto")
                If TekuciRed >= BrojRedova Then Exit Sub
                PrikaziZapis(0)
                T1_Enter(StojiNaTB, e) 'preko Enter da dodjemo na prvo polje
            Case Keys.F1

                Select Case ImePolja
                    ' F1 searches partners from T10, passing lbKontoA.Text, and articles from T21,
                    ' passing T20. A nonempty IzabranaSifra is copied into the box, and T1_Enter
                    ' is rerun on it.
                    Case "T10" : vintIndexTB = StojiNaTB : TRAZI1(e, "K", lbKontoA.Text)
                    Case "T21" : vintIndexTB = StojiNaTB : TRAZI1(e, "A", T20.Text)
                End Select

                If Len(IzabranaSifra) > 0 Then StojiNaTB.Text = IzabranaSifra
                T1_Enter(StojiNaTB, e)

            ' F2 records the current box in vintIndexTB and then calls TRAZI with the key event.
            Case Keys.F2 : vintIndexTB = StojiNaTB : TRAZI(e)

            Case Keys.F5
                ' After Unos or Ispravka, focus goes to vintIndexTB, so it must already point at a
                ' control.
                Unos() : vintIndexTB.Focus()
            Case Keys.F6
                Ispravka() : vintIndexTB.Focus()

            Case Keys.F8
                ' The current box is stored in vintIndexTB before any dialog opens, and that box
                ' gets focus back after the dialog closes.
                vintIndexTB = StojiNaTB
                Select Case ImePolja
                    Case "T2" : frmMatRac.ShowDialog()
                        'Matrica Racuna.vb. 
                    Case "T7" : frmMatVp.ShowDialog() 'Matrica Racuna.vb. Valuta placanja.
                    Case "T8" : frmMatVd.ShowDialog() 'Matrica Racuna.vb.   Konverzija u valutu.
                    Case "T10" : frmMatKomitent.ShowDialog() 'Matrica Komitent.vb. fvKomitent.vb. Komitent.
                    Case "T15" : frmMatKomitent.ShowDialog() 'Matrica Komitent.vb. fvKomitent.vb. Komitent.
                    Case "T20" : frmMatKonto.ShowDialog() 'Matrica Konto.vb.   fvKonto.vb.    Konto.
                    Case "T21" : frmMatArtikla.ShowDialog() 'Matrica Artikla.vb. fvArtikla.vb. Artikal.

                End Select
                vintIndexTB.Focus()

            Case Keys.F10 : MsgBox("Taster F10 za sada nema funkciju !", vbInformation, "Obavestenje")
            ' F11 calls BrisiZapis only while a loaded document exists; otherwise it only shows a
            ' message.
            Case Keys.F11 : If vbooPostoji = True Then BrisiZapis() Else MsgBox("DOKUMENAT ne postoji!", vbInformation, "Brisanje STAVKI")
            Case Keys.F12 : Close()

        End Select


    End Sub

    Private Sub CitajPromene()
        ' T1 and T2 go through Val and CInt, so only whole numbers reach the query. Rows are
        ' ordered by RB, which keeps TekuciRed indexes in line order.
        gSQL = "SELECT * FROM RobFak WHERE Firma =" & vlngSIFRA_FIRME & " AND Magacin =" & CInt(Val(T1.Text)) & " AND BrojDokumenta =" & CInt(Val(T2.Text)) & " ORDER BY RB"
        CitajTabelu1(myTable1, gSQL, " ")
        BrojRedova = BrojRedovaW1

        ' TekuciRed starts on the last row, so a loaded document opens on its final line.
        TekuciRed = BrojRedova - 1

        ' When no rows are found, the number is treated as new: Parametri runs, the currency
        ' values are zeroed and vbooPostoji stays false.
        If BrojRedova < 1 Then
            Parametri()
            vbooPostoji = False
            vKurs = 0 : vSifValute = 0 : vRacunValuta = 0
            Exit Sub
        End If
        vbooPostoji = True

        ' If rows already exist under the number in PredlozenBroj, the number is reported as
        ' taken. T2 is then disabled and entry restarts at T1.
        If Val(T2.Text) = PredlozenBroj Then

            MsgBox("Ovaj broj dokumenta je vec neko zauzeo  !", vbInformation, "Obavestenje")


            T2.Enabled = False : T1.Enabled = True : T1.Focus() : Exit Sub
        End If


        ' Otherwise the last row becomes current, and the buttons and menu items for a loaded
        ' document are turned on, except deleting a line.
        Red1 = myTable1.Rows.Item(TekuciRed) : KontoStari = Red1.Item("Konto")
        cmdNov.Enabled = True : cmdIspravka.Enabled = True : cmdPripremaNarudzbe.Enabled = True : cmdStampa.Enabled = True : cmdStampaAtesta.Enabled = True

        NovToolStripMenuItem.Enabled = True : IspraviDokumentToolStripMenuItem.Enabled = True : StampajDokumentToolStripMenuItem.Enabled = True

        BrisiStavkuToolStripMenuItem.Enabled = False


        ' PrikaziZapis is called with 1 here but with 0 when paging. The number box is then
        ' disabled, so the number cannot change while the document is open.
        PrikaziZapis(1) : StojiNaTB.Enabled = False


        IdiNaTxt.Enabled = True

        IdiNaTxt.Focus()


    End Sub
End Class
