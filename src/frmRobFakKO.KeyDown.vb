' Keyboard handling and stored-document loading for a document-entry form whose text boxes T0 to
' T26 all share one KeyDown handler. Enter checks the value of the box that raised the event, runs
' lookup routines through shared fields (strSifra_cit is set before each call, and strNaziv_cit
' and booPostoji_cit are read afterwards), fills labels and calls Skok to move on; a failed check
' exits and leaves focus where it is. CitajPromene loads a stored document's rows into myTable1,
' and the paging keys move TekuciRed over those rows and redisplay them through PrikaziZapis.
' Function keys open searches, master-data forms, entry and correction modes, and deletion.
Imports System.Data.OleDb
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared


Partial Public Class frmRobFakKO
    Inherits System.Windows.Forms.Form

#Region "OBICNI DOGADJAJI"

    Private Sub T1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles T0.KeyDown, T3.KeyDown, T4.KeyDown, T5.KeyDown, T6.KeyDown, T2.KeyDown, T1.KeyDown, T7.KeyDown, T8.KeyDown, T9.KeyDown, T16.KeyDown, T18.KeyDown, T17.KeyDown, T10.KeyDown, T11.KeyDown, T12.KeyDown, T13.KeyDown, T14.KeyDown, T15.KeyDown, T19.KeyDown, T21.KeyDown, T22.KeyDown, T23.KeyDown, T24.KeyDown, T25.KeyDown, T26.KeyDown, T20.KeyDown
        ' StojiNaTB and ImePolja record the box that raised the event, so Skok, Nazad, Izgled and
        ' the function-key branches act on that box.
        StojiNaTB = sender
        ImePolja = StojiNaTB.Name
        Select Case e.KeyCode
            Case Keys.Enter
                Select Case ImePolja
                    Case "T1"
                        ' The first box is accepted only when its numeric value equals
                        ' vlngSIFRA_RAC; any other value, including an empty box (Val gives 0),
                        ' leaves the key press without effect.
                        If Not Val(StojiNaTB.Text) = vlngSIFRA_RAC Then Exit Sub
                        strSifra_cit = StojiNaTB.Text
                        MagCit()
                        Konto = Konto_mag
                        lb2.Text = strNaziv_cit
                        ' Magacin changes only when the lookup found the warehouse; if not, focus
                        ' stays here but the code below still runs with the earlier Magacin value.
                        If booPostoji_cit = True Then
                            Magacin = StojiNaTB.Text
                            Skok(StojiNaTB)
                        Else
                            StojiNaTB.Focus()
                        End If
                        Najveca(vTabela, Magacin) ' OVAJ SE POZIVA DA BI SE ODREDIO BROJ DOKUMENTA ALI ODNOSI SE SAMO NA IZABRANI MAGACIN
                        ' T2 becomes the current box and T1_Enter is called directly with it,
                        ' instead of waiting for a real focus change.
                        StojiNaTB = T2
                        T1_Enter(StojiNaTB, e)
                    Case "T2"
                        If Not IsNumeric(Val(T2.Text)) Then Exit Sub
                        vbooPostoji = False
                        ' A positive number loads the stored document; zero or text with no
                        ' leading digits clears the box.
                        If Val(StojiNaTB.Text) > 0 Then
                            CitajPromene()
                            cmdNov.Enabled = True
                            NovToolStripMenuItem.Enabled = True
                            ' Skok runs only when no stored document exists; when one exists,
                            ' CitajPromene has already moved focus to IdiNaTxt.
                            If vbooPostoji = False Then Skok(StojiNaTB)
                        Else
                            StojiNaTB.Text = ""
                        End If
                    Case "T3"
                        'T3 je datum dokumenta
                        If vbooIspravka = False Then
                            T4.Text = Today.Day
                            T5.Text = Today.Month
                            T6.Text = Today.Year - 2000
                        End If
                        Skok(StojiNaTB)
                    Case "T4"
                        ' Val reads the leading number, so an empty box gives 0 and fails the day
                        ' range 1 to 31.
                        If Val(StojiNaTB.Text) < 1 Or Val(StojiNaTB.Text) > 31 Then Exit Sub ' provera dana
                        Skok(StojiNaTB)
                    Case "T5"

                        If Val(StojiNaTB.Text) < 1 Or Val(StojiNaTB.Text) > 12 Then Exit Sub ' provera meseca
                        Skok(StojiNaTB)
                    Case "T6"
                        ' The date is assembled in month/day/year order, for example T5=3, T4=7,
                        ' T6=24 gives "3/7/24", and IsDate parses it under the current culture.
                        DatKal1 = T5.Text & "/" & T4.Text & "/" & T6.Text
                        If Not IsDate(DatKal1) Then Exit Sub ' provera godine
                        ' Copying the document date makes it the default for the second date in
                        ' T12 to T14, which the T14 branch checks against today and the T18 branch
                        ' adds days to.
                        T12.Text = T4.Text ' ovo ne korisnik nego se na dole vidi zasto
                        T13.Text = T5.Text ' ovo ne korisnik nego se na dole vidi zasto
                        T14.Text = T6.Text ' ovo ne korisnik nego se na dole vidi zasto
                        ' T9 defaults to the month number, which stays as the value for any vNalog
                        ' other than 1 or 2.
                        T9.Text = Val(T5.Text)  'broj meseca
                        If vNalog = 1 Then ' ovo se odnosi ako je nalog na nivou dana
                            If Val(T5.Text) < 10 Then T5.Text = "0" & Val(T5.Text) 'za  meeces
                            ' The week number (weeks start on Sunday, week 1 holds 1 January) is
                            ' joined as text with the two-digit month, so a date in the first week
                            ' of January gives "1" & "01" = "101".
                            T9.Text = DatePart("ww", DateValue(DatKal1), Microsoft.VisualBasic.FirstDayOfWeek.Sunday, Microsoft.VisualBasic.FirstWeekOfYear.Jan1) & T5.Text    'broj nedelje u godini
                        ElseIf vNalog = 2 Then
                            T9.Text = vBrojNalogaPrethodnogDokumenta
                        End If
                        Skok(StojiNaTB)
                    Case "T7"
                        If Val(StojiNaTB.Text) = 0 Then Exit Sub
                        strSifra_cit = StojiNaTB.Text
                        VpCit()
                        lb1.Text = strNaziv_cit
                        ' The account indicator from VpCit is kept in lbKontoA and passed later to
                        ' the F1 partner search.
                        lbKontoA.Text = strIndikator_cit 'ako postoji razliciti konto tada je indikator u njemu trougao, a ako ima vise duzine tada konto mora biti lepo zatvoren (MAXIMUM 6 cirfi)
                        ' The labels are filled even when the lookup fails; only the move to the
                        ' next box depends on booPostoji_cit.
                        If booPostoji_cit = False Then Exit Sub
                        Skok(StojiNaTB)
                    Case "T8"
                        If Val(StojiNaTB.Text) = 0 Then Exit Sub
                        strSifra_cit = StojiNaTB.Text
                        VdCit()
                        lb4.Text = strNaziv_cit
                        If booPostoji_cit = False Then Exit Sub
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
                        ' Entering the partner also fills the shipping partner T15 and the
                        ' payment-days box T18 with vintValutaDana, so both can be accepted with
                        ' Enter.
                        T15.Text = T10.Text
                        T18.Text = vintValutaDana
                        If booPostoji_cit = True Then
                            Skok(StojiNaTB)
                        End If
                    Case "T12"
                        If Val(StojiNaTB.Text) < 1 Or Val(StojiNaTB.Text) > 31 Then Exit Sub ' provera dana
                        Skok(StojiNaTB)
                    Case "T13"

                        If Val(StojiNaTB.Text) < 1 Or Val(StojiNaTB.Text) > 12 Then Exit Sub ' provera meseca
                        Skok(StojiNaTB)
                    Case "T14"
                        DatKal2 = T13.Text & "/" & T12.Text & "/" & T14.Text
                        If Not IsDate(DatKal2) Then Exit Sub ' provera godine
                        ' The second date may not be later than today.
                        If DateValue(DatKal2) > Today Then Exit Sub
                        Skok(StojiNaTB)
                    Case "T15"
                        If Val(StojiNaTB.Text) = 0 Then Exit Sub
                        strSifra_cit = StojiNaTB.Text
                        KomitentCitOtpreme()
                        ' The shipping partner lookup writes into the same labels lb5 and lb14,
                        ' replacing what the T10 branch showed.
                        lb5.Text = strNaziv_cit
                        lb14.Text = strMesto_cit
                        If booPostoji_cit = True Then
                            Skok(StojiNaTB)
                        End If
                        ' T16 gets "Nema" when empty, whether or not the shipping partner was
                        ' found.
                        If Len(T16.Text) = 0 Then T16.Text = "Nema"
                    Case "T18"
                        Dim BrDana As Double
                        Dim vDatum As Date
                        Dim MojDatum As String
                        BrDana = Val(StojiNaTB.Text)
                        ' The number of days is added to the second date DatKal2; for example 10
                        ' January plus 30 days gives 9 February.
                        vDatum = DateAdd("d", BrDana, DatKal2)
                        MojDatum = vDatum
                        ' danmesgod fills dd, mm and gg from MojDatum; DatKal3 is built from them
                        ' in month/day/year order, while lb6 shows day/month/year.
                        danmesgod(MojDatum, dd, mm, gg)
                        vDatum = MojDatum
                        DatKal3 = mm & "/" & dd & "/" & gg
                        lb6.Text = dd & "/" & mm & "/" & gg
                        Skok(StojiNaTB)
                    Case "T20"
                        ' Only emptiness is checked here, not Val, so account codes are not
                        ' required to be numeric.
                        If Len(StojiNaTB.Text) < 1 Then Exit Sub
                        strSifra_cit = StojiNaTB.Text
                        KontoCit()
                        lb3.Text = strNaziv_cit
                        If booPostoji_cit = True Then
                            Skok(StojiNaTB)
                        End If
                    Case "T21"
                        If Len(StojiNaTB.Text) = 0 Then Exit Sub
                        ' The article code is upper-cased before the lookup and stays that way in
                        ' the box.
                        StojiNaTB.Text = UCase(StojiNaTB.Text)
                        strSifra_cit = StojiNaTB.Text
                        ArtCit()
                        lb9.Text = strNaziv_cit
                        lb10.Text = vstrJm
                        lb7.Text = vintTb
                        ' A nonzero ArtKonto from the article lookup overwrites the account box
                        ' T20 and reads its name again; KontoCit runs last in that case, so the
                        ' booPostoji_cit test below reflects the account lookup.
                        If Not ArtKonto = 0 Then
                            T20.Text = ArtKonto
                            strSifra_cit = ArtKonto
                            KontoCit()
                            lb3.Text = strNaziv_cit
                        End If
                        If booPostoji_cit = True Then
                            Skok(StojiNaTB)
                            ' The tax-group code from the article drives TbCit, whose Zpp goes to
                            ' lb8; PaziMag receives the warehouse from T1 before CitCenu runs.
                            strSifra_cit = vintTb
                            TbCit()
                            lb8.Text = Zpp
                            PaziMag = Val(T1.Text)
                            CitCenu()
                        End If
                    Case "T22"
                        If Val(StojiNaTB.Text) = 0 Then Exit Sub
                        ' Zero is refused, but a positive quantity only brings a warning and entry
                        ' goes on.
                        If Val(StojiNaTB.Text) > 0 Then MsgBox("KOLICINA TREBA DA BUDE U MINUSU ", MsgBoxStyle.Information, "PROVERITE !")
                        Izgled(StojiNaTB.Name, 3)
                        Skok(StojiNaTB)
                    Case "T23"
                        If Val(StojiNaTB.Text) = 0 Then Exit Sub
                        Izgled(StojiNaTB.Name, 2)
                        StojiNaTB.BackColor = Color.White
                        ' After a nonzero price, the discount box gets the default vdblRabat.
                        T24.Text = vdblRabat
                        Skok(StojiNaTB)
                    Case "T24"
                        ' Discount and the next field both trigger Racun before the display
                        ' changes through Izgled.
                        Racun()
                        Izgled(StojiNaTB.Name, 2)
                        Skok(StojiNaTB)
                    Case "T25"
                        Racun()
                        Izgled(StojiNaTB.Name, 2)
                        Skok(StojiNaTB)
                    Case "T26"
                        If Val(T26.Text) = 1 Then  'ako je ovo avansna stavka tada nemoze kolicina biti pozitivna
                            If Val(T22.Text) > 0 Then
                                MsgBox("Ako je avansna stavka onda kolicina more biti manja od 0", MsgBoxStyle.Critical, "UPOZORENJE")
                                Exit Sub
                            End If
                        End If
                        ' Only Enter on T26 reaches UPISI, and only after the advance-item check.
                        UPISI()
                    Case Else
                        Skok(StojiNaTB)
                End Select
            Case Keys.Escape
                Select Case ImePolja
                    Case "T1"
                        ' Escape on the first box closes the form.
                        Close()
                    Case "T20"
                        ' Stepping back from the account box is allowed only in correction mode.
                        If Not vbooIspravka Then MsgBox("Nema nazad", MsgBoxStyle.Information, "Uci u ispravku") : Exit Sub
                        Nazad(StojiNaTB)
                    ' Escape does nothing on T3; on every other box Nazad moves back from the
                    ' current box.
                    Case Is <> "T3"
                        Nazad(StojiNaTB)
                End Select
            Case Keys.PageUp
                ' Paging needs a loaded document; the guard keeps TekuciRed at 0 or above, and
                ' KontoStari keeps the Konto of the row being shown.
                If Not vbooPostoji Then Exit Sub
                If (TekuciRed - 1) < 0 Then Exit Sub
                TekuciRed = TekuciRed - 1
                Red1 = myTable1.Rows.Item(TekuciRed)
                KontoStari = Red1("Konto")
                PrikaziZapis(0)
                T1_Enter(StojiNaTB, e)     '---ovaj dogadjaj obavezno 1) uvek poziva vidi provera ima sta

            Case Keys.PageDown
                If Not vbooPostoji Then Exit Sub
                ' PageDown stops at the last row: with 5 rows, index 4 is the highest reached.
                If (TekuciRed + 1) >= BrojRedova Then Exit Sub
                TekuciRed = TekuciRed + 1
                Red1 = myTable1.Rows.Item(TekuciRed)
                KontoStari = Red1("Konto")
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
                T1_Enter(StojiNaTB, e)     '---ovaj dogadjaj obavezno 1) uvek poziva vidi provera ima sta
            Case Keys.Home
                If Not vbooPostoji Then Exit Sub
                ' Home goes to row 0, but only when TekuciRed is not negative, which is the value
                ' CitajPromene leaves for an empty table (0 - 1).
                If TekuciRed < 0 Then Exit Sub
                TekuciRed = 0
                Red1 = myTable1.Rows.Item(TekuciRed)
                KontoStari = Red1("Konto")
                If TekuciRed >= BrojRedova Then Exit Sub
                PrikaziZapis(0)
                T1_Enter(StojiNaTB, e)     '---ovaj dogadjaj obavezno 1) uvek poziva vidi provera ima sta
            Case Keys.End
                If Not vbooPostoji Then Exit Sub
                If TekuciRed < 0 Then Exit Sub
                ' End shows the last row: with 5 rows, TekuciRed becomes 4.
                TekuciRed = BrojRedova - 1
                Red1 = myTable1.Rows.Item(TekuciRed)
                KontoStari = Red1("Konto")
                If TekuciRed >= BrojRedova Then Exit Sub
                PrikaziZapis(0)
                T1_Enter(StojiNaTB, e)     '---ovaj dogadjaj obavezno 1) uvek poziva vidi provera ima sta
            Case Keys.F1
                Select Case ImePolja
                    ' Only the partner and article boxes open the filtered search; the partner
                    ' search gets the account indicator from lbKontoA and the article search gets
                    ' the account from T20.
                    Case "T10"
                        vintIndexTB = StojiNaTB
                        TRAZI1(e, "K", lbKontoA.Text)
                    Case "T21"
                        vintIndexTB = StojiNaTB
                        TRAZI1(e, "A", T20.Text)
                End Select

                ' This runs for every box after F1, so a non-empty IzabranaSifra is copied even
                ' when no search was opened.
                If Len(IzabranaSifra) > 0 Then StojiNaTB.Text = IzabranaSifra
                T1_Enter(StojiNaTB, e)     '---ovaj dogadjaj obavezno 1) uvek poziva vidi provera ima sta
            Case Keys.F2
                vintIndexTB = StojiNaTB
                ' vintIndexTB is set first so TRAZI knows which box the search serves.
                TRAZI(e)  ' gore poziva   '---ovaj dogadjaj obavezno 1) uvek poziva vidi provera ima sta

            Case Keys.F5
                ' Focus goes to whatever vintIndexTB refers to once Unos or Ispravka has returned.
                Unos()
                vintIndexTB.Focus()
            Case Keys.F6
                Ispravka()
                vintIndexTB.Focus()
            Case Keys.F8
                vintIndexTB = StojiNaTB
                ' Each box with a master list opens its maintenance form as a modal dialog, and
                ' focus then returns to the box saved in vintIndexTB.
                Select Case ImePolja
                    Case "T2" : frmMatRac.ShowDialog()
                    Case "T7" : frmMatVp.ShowDialog()
                    Case "T8" : frmMatVd.ShowDialog()
                    Case "T10" : frmMatKomitent.ShowDialog()
                    Case "T15" : frmMatKomitent.ShowDialog()
                    Case "T20" : frmMatKonto.ShowDialog()
                    Case "T21" : frmMatArtikla.ShowDialog()
                End Select
                vintIndexTB.Focus()
            Case Keys.F10
                MsgBox("Taster F10 za sada nema funkciju !", MsgBoxStyle.Information, "Obavestenje")
            Case Keys.F11
                ' Deletion is offered only while a stored document is loaded.
                If vbooPostoji Then
                    BrisiZapis()
                Else
                    MsgBox("DOKUMENAT ne postoji!", MsgBoxStyle.Information, "Brisanje STAVKI")
                End If
            Case Keys.F12
                Close()
        End Select
    End Sub

#End Region

#Region "PROCEDURE ZA UNOS "
    ''' <summary>
    ''' Loads every row of the document chosen by firm, warehouse T1 and number T2, ordered by RB,
    ''' into myTable1, and positions on the last row: 3 rows give TekuciRed 2, none gives -1.
    ''' </summary>
    Private Sub CitajPromene()
        gSQL = "SELECT * FROM RobFakKO WHERE Firma =" & vlngSIFRA_FIRME & " AND Magacin =" & CInt(Val(T1.Text)) & " AND BrojDokumenta =" & CInt(Val(T2.Text)) & " ORDER BY RB"
        CitajTabelu1(myTable1, gSQL, " ")
        BrojRedova = BrojRedovaW1
        TekuciRed = BrojRedova - 1
        ' With no rows the document is new: Parametri runs and the exchange rate, currency code
        ' and currency account are reset to 0.
        If BrojRedova < 1 Then
            Parametri()
            vbooPostoji = False
            vKurs = 0
            vSifValute = 0
            vRacunValuta = 0
        Else
            vbooPostoji = True
            ' A match with PredlozenBroj means the proposed new number already has stored rows, so
            ' entry goes back to the warehouse box instead of opening the document.
            If Val(T2.Text) = PredlozenBroj Then
                MsgBox("Ovaj broj dokumenta je vec neko zauzeo  !", MsgBoxStyle.Information, "Obavestenje")
                T2.Enabled = False
                T1.Enabled = True
                T1.Focus()
                Exit Sub
            End If
            ' For an existing document the last row is shown with PrikaziZapis(1), the edit and
            ' print commands are enabled, item deletion is disabled, and focus moves from the
            ' number box to IdiNaTxt.
            Red1 = myTable1.Rows.Item(TekuciRed)
            KontoStari = Red1("Konto")
            cmdNov.Enabled = True                    'ako postoji onda nema potrebe da se unosi novi dokument
            cmdIspravka.Enabled = True               'vec samo da se vrse izmene
            cmdStampa.Enabled = True
            NovToolStripMenuItem.Enabled = True
            IspraviDokumentToolStripMenuItem.Enabled = True
            StampajDokumentToolStripMenuItem.Enabled = True
            BrisiStavkuToolStripMenuItem.Enabled = False
            PrikaziZapis(1)                        'ova dva posetavljamo jer tako nastavljamo  rad direktno u ispravci
            StojiNaTB.Enabled = False
            IdiNaTxt.Enabled = True                'ovo Idi na poljeideckao promenljiva da ne bi morali globalno sifru stalno da menjamo 
            IdiNaTxt.Focus()                       'kad god budete mogli koristite ovakav nacin rada ce se povecati u odnosu na vasu rutinu
        End If

    End Sub
#End Region
End Class
