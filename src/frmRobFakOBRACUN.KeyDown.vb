' Drives keyboard entry for a form that edits the lines of one document, read from the
' RobFakOBRACUN table. A single KeyDown handler serves the boxes T0 to T26 and branches first on
' the key, then on the name of the box. Enter checks the current box, fills labels from code
' lookups and moves on with Skok. Escape steps back with Nazad, and PageUp, PageDown, Home and End
' browse the rows that CitajPromene loaded into myTable1. CitajPromene decides whether the
' document already exists, and the handler shares that state through vbooPostoji, TekuciRed,
' BrojRedova, Red1 and StojiNaTB.
Imports System.Data.OleDb
Partial Public Class frmRobFakOBRACUN
    Inherits System.Windows.Forms.Form

    Private Sub T1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles T0.KeyDown, T3.KeyDown, T4.KeyDown, T5.KeyDown, T6.KeyDown, T2.KeyDown, T1.KeyDown, T7.KeyDown, T8.KeyDown, T9.KeyDown, T16.KeyDown, T18.KeyDown, T17.KeyDown, T10.KeyDown, T11.KeyDown, T12.KeyDown, T13.KeyDown, T14.KeyDown, T15.KeyDown, T19.KeyDown, T21.KeyDown, T22.KeyDown, T23.KeyDown, T24.KeyDown, T25.KeyDown, T26.KeyDown, T20.KeyDown

        ' StojiNaTB and ImePolja are form-level fields, so the box that raised the key stays known
        ' to helpers such as Skok, Nazad, TRAZI and the lookups called below.
        StojiNaTB = sender
        ImePolja = StojiNaTB.Name
        Select Case e.KeyCode
            Case Keys.Enter
                Select Case ImePolja
                    Case "T1"        'Magacin
                        ' Enter on the warehouse box goes no further unless the typed code equals
                        ' vlngSIFRA_RAC, so no other warehouse can be entered here.
                        If Val(StojiNaTB.Text) <> vlngSIFRA_RAC Then Exit Sub
                        strSifra_cit = StojiNaTB.Text
                        MagCit()
                        ' Konto is taken from Konto_mag right after MagCit, before anything checks
                        ' whether the warehouse was found.
                        Konto = Konto_mag
                        lb2.Text = strNaziv_cit
                        If booPostoji_cit = True Then
                            Magacin = StojiNaTB.Text
                            Skok(StojiNaTB)
                        Else
                            StojiNaTB.Focus()
                        End If
                        ' Najveca runs after both branches, whether or not the warehouse code was
                        ' found.
                        Najveca(vTabela, Magacin)
                        ' This points StojiNaTB at the T2 box, so the enter handling below
                        ' works on the document-number field.
                        StojiNaTB = T2
                        T1_Enter(StojiNaTB, e)

                    Case "T2"        'BRDOK
                        If IsNumeric(Val(T2.Text)) = False Then Exit Sub
                        ' vbooPostoji is cleared first because CitajPromene sets it to True only
                        ' when the document has rows, and the Skok below then moves on only for a
                        ' new document.
                        vbooPostoji = False
                        If Val(StojiNaTB.Text) > 0 Then
                            CitajPromene()
                            cmdNov.Enabled = True
                            NovToolStripMenuItem.Enabled = True
                            If vbooPostoji = False Then Skok(StojiNaTB)
                        Else
                            ' A zero, negative or non-numeric document number empties the box and
                            ' leaves the cursor there.
                            StojiNaTB.Text = ""
                        End If


                    Case "T3"       'DANO
                        ' Outside edit mode the document date is proposed as today. The year goes
                        ' in as two digits, because subtracting 2000 from a four-digit year in
                        ' this century leaves its last two digits.
                        If vbooIspravka = False Then
                            T4.Text = Today.Day
                            T5.Text = Today.Month
                            T6.Text = Today.Year - 2000
                        End If
                        Skok(StojiNaTB)

                    Case "T4"   'DANO
                        ' A day outside 1 to 31 ignores the Enter key, so the cursor stays in the
                        ' box until the value is valid.
                        If Val(StojiNaTB.Text) < 1 Or Val(StojiNaTB.Text) > 31 Then Exit Sub
                        Skok(StojiNaTB)
                    Case "T5"
                        If Val(StojiNaTB.Text) < 1 Or Val(StojiNaTB.Text) > 12 Then Exit Sub
                        Skok(StojiNaTB)

                    Case "T6"
                        ' The date is built as month/day/year, and Enter is ignored unless IsDate
                        ' accepts that text.
                        DatKal1 = T5.Text & "/" & T4.Text & "/" & T6.Text
                        If Not IsDate(DatKal1) Then Exit Sub
                        ' The document date is copied into the creation-date boxes T12 to T14,
                        ' which the T14 and T18 branches then work from.
                        T12.Text = T4.Text
                        T13.Text = T5.Text
                        T14.Text = T6.Text
                        '----------- BRNALOG -----------
                        T9.Text = Val(T5.Text)
                        If vNalog = 1 Then
                            ' The month box itself is zero-padded, so the number built next always
                            ' ends in two month digits.
                            If Val(T5.Text) < 10 Then T5.Text = "0" & Val(T5.Text)
                            ' DatePart counts weeks from Sunday, with week 1 being the week that
                            ' holds January 1, and the week number is joined in front of the month
                            ' text. For example, week 7 with month 2 gives "7" & "02" = "702".
                            T9.Text = DatePart("ww", DateValue(DatKal1), FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) & T5.Text
                        ElseIf vNalog = 2 Then
                            T9.Text = vBrojNalogaPrethodnogDokumenta
                        End If
                        Skok(StojiNaTB)
                    Case "T7"        'VP  
                        If Val(StojiNaTB.Text) = 0 Then Exit Sub
                        strSifra_cit = StojiNaTB.Text
                        VpCit()
                        lb1.Text = strNaziv_cit
                        ' lbKontoA receives strIndikator_cit from this lookup, and F1 on T10 later
                        ' passes that label to TRAZI1.
                        lbKontoA.Text = strIndikator_cit
                        If booPostoji_cit = False Then Exit Sub
                        Skok(StojiNaTB)
                    Case "T8"         'uplatilac
                        If Val(StojiNaTB.Text) = 0 Then Exit Sub
                        strSifra_cit = StojiNaTB.Text
                        VdCit()
                        lb4.Text = strNaziv_cit
                        If Not booPostoji_cit Then Exit Sub
                        Skok(StojiNaTB)

                    Case "T9"         'vartost
                        If Val(StojiNaTB.Text) = 0 Then Exit Sub
                        Skok(StojiNaTB)

                    Case "T10"         'klijent
                        If Val(StojiNaTB.Text) = 0 Then Exit Sub
                        strSifra_cit = StojiNaTB.Text
                        KomitentCit()
                        lb5.Text = strNaziv_cit
                        lb14.Text = strMesto_cit
                        ' The client code is copied into T15 and the payment-days default into
                        ' T18, whether or not the client was found.
                        T15.Text = T10.Text
                        T18.Text = vintValutaDana
                        If booPostoji_cit = True Then
                            Skok(StojiNaTB)
                        End If
                    Case "T12"         'datum izrade-DAN
                        If Val(StojiNaTB.Text) < 1 Or Val(StojiNaTB.Text) > 31 Then Exit Sub
                        Skok(StojiNaTB)
                    Case "T13"        'Datum izrade-Mesec
                        If Val(StojiNaTB.Text) < 1 Or Val(StojiNaTB.Text) > 12 Then Exit Sub
                        Skok(StojiNaTB)
                    Case "T14"        'Datum izrade-GODINA
                        DatKal2 = T13.Text & "/" & T12.Text & "/" & T14.Text
                        If Not IsDate(DatKal2) Then Exit Sub
                        ' Besides being a valid date, the creation date must not lie after today.
                        If DateValue(DatKal2) > Today Then Exit Sub
                        Skok(StojiNaTB)
                    Case "T15"      'sifra komitenta
                        If Val(StojiNaTB.Text) = 0 Then Exit Sub
                        strSifra_cit = StojiNaTB.Text
                        KomitentCitOtpreme()
                        lb5.Text = strNaziv_cit
                        lb14.Text = strMesto_cit
                        If booPostoji_cit = True Then
                            Skok(StojiNaTB)
                        End If
                        ' An empty T16 is given the text "Nema" after the T15 lookup, whether or
                        ' not the code was found.
                        If Len(T16.Text) = 0 Then T16.Text = "Nema"
                    Case "T18"
                        Dim intBroj As Double = Val(StojiNaTB.Text)
                        ' The number of days in T18 is added to DatKal2, the creation date built
                        ' in the T14 branch. For example, 15 days after the 20th of a 30-day month
                        ' lands on the 5th of the next month.
                        Dim datu As Date = DateAdd("d", intBroj, DatKal2)
                        Dim skrati As String = datu
                        danmesgod(skrati, dd, mm, gg)
                        datu = skrati
                        ' DatKal3 keeps the due date as month/day/year, built from dd, mm and gg
                        ' as left by danmesgod, while lb6 shows the same date as day/month/year.
                        DatKal3 = mm & "/" & dd & "/" & gg
                        lb6.Text = dd & "/" & mm & "/" & gg
                        Skok(StojiNaTB)
                    Case "T20"     'Izabrani konto
                        If Len(StojiNaTB.Text) < 1 Then Exit Sub
                        strSifra_cit = StojiNaTB.Text
                        KontoCit()
                        lb3.Text = strNaziv_cit
                        If booPostoji_cit = True Then Skok(StojiNaTB)

                    Case "T21"        'artikal
                        If Len(StojiNaTB.Text) = 0 Then Exit Sub
                        ' The article code is upper-cased in the box itself before the lookup, so
                        ' the stored code is always in upper case.
                        StojiNaTB.Text = UCase(StojiNaTB.Text)
                        strSifra_cit = StojiNaTB.Text
                        ArtCit()
                        lb9.Text = strNaziv_cit
                        lb10.Text = vstrJm
                        lb7.Text = vintTb
                        ' An article with a nonzero ArtKonto overwrites the account in T20.
                        ' Because strSifra_cit is shared, the account code replaces the article
                        ' code in it before KontoCit runs.
                        If ArtKonto <> 0 Then
                            T20.Text = ArtKonto
                            strSifra_cit = ArtKonto
                            KontoCit()
                            lb3.Text = strNaziv_cit
                        End If
                        If booPostoji_cit = True Then
                            Skok(StojiNaTB)
                            ' strSifra_cit is set again, this time to the article's vintTb, before
                            ' TbCit, whose result Zpp goes into lb8.
                            strSifra_cit = vintTb
                            TbCit()
                            lb8.Text = Zpp
                            PaziMag = Val(T1.Text)     'OVO MORAM JER robfakultd ima samo 1 magacin
                            CitCenu()
                        End If

                    Case "T22"      'Kolicina
                        If Val(StojiNaTB.Text) = 0 Then Exit Sub
                        ' A positive quantity only shows a warning and is still accepted; only
                        ' zero is refused.
                        If Val(StojiNaTB.Text) > 0 Then MsgBox("KOLICINA TREBA DA BUDE U MINUSU ", MsgBoxStyle.Information, "PROVERITE !")
                        Izgled(StojiNaTB.Name, 3)
                        Skok(StojiNaTB)

                    Case "T23"        'CENA
                        If Val(StojiNaTB.Text) = 0 Then Exit Sub
                        Izgled(StojiNaTB.Name, 2)
                        StojiNaTB.BackColor = Color.White
                        ' The rabat box is prefilled from vdblRabat each time a price is
                        ' confirmed.
                        T24.Text = vdblRabat
                        Skok(StojiNaTB)

                    Case "T24"          'Rabat
                        ' Racun recomputes the line before the cursor leaves either the rabat box
                        ' or T25.
                        Racun()
                        Izgled(StojiNaTB.Name, 2)
                        Skok(StojiNaTB)
                    Case "T25"
                        Racun()
                        Izgled(StojiNaTB.Name, 2)
                        Skok(StojiNaTB)
                    Case "T26"
                        ' When T26 is 1, a positive quantity in T22 blocks saving; otherwise UPISI
                        ' writes the line.
                        If Val(T26.Text) = 1 Then
                            If Val(T22.Text) > 0 Then
                                MsgBox("Ako je avansna stavka onda kolicina more biti manja od 0", MsgBoxStyle.Critical, "UPOZORENJE")
                                Exit Sub
                            End If
                        End If
                        UPISI()
                        Exit Select
                    Case Else
                        Skok(StojiNaTB)
                End Select
            Case Keys.Escape
                Select Case ImePolja
                    Case "T1"
                        Close()
                    Case "T20"
                        ' Stepping back from the account box is allowed only in edit mode.
                        If Not vbooIspravka Then
                            MsgBox("Nema nazad", MsgBoxStyle.Information, "Uci u ispravku")
                        Else
                            Nazad(StojiNaTB)
                        End If
                    Case Else
                        ' In every other box Escape steps back, except in T3.
                        If ImePolja <> "T3" Then Nazad(StojiNaTB)
                    End Select
            Case Keys.PageUp
                ' Browsing works only for a document that CitajPromene found with at least one
                ' row, so Rows(TekuciRed) always has a row to read.
                If vbooPostoji = False Then Exit Sub
                If TekuciRed - 1 >= 0 Then
                    TekuciRed = TekuciRed - 1
                    Red1 = myTable1.Rows(TekuciRed)
                    ' KontoStari takes the account of the newly shown row before PrikaziZapis
                    ' fills the boxes. The same step is repeated in every browse key.
                    KontoStari = Red1.Item("Konto")
                    PrikaziZapis(0)
                    ' The enter handling for the current box is run again so that it fits the row
                    ' now shown.
                    T1_Enter(StojiNaTB, e)
                End If
            Case Keys.PageDown
                If vbooPostoji = False Then Exit Sub
                ' The index moves only while it stays below BrojRedova, so PageDown stops at the
                ' last row and PageUp stops at row 0.
                If TekuciRed + 1 < BrojRedova Then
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
                End If
            Case Keys.Home
                If vbooPostoji = False Then Exit Sub
                If TekuciRed >= 0 Then
                    TekuciRed = 0
                    Red1 = myTable1.Rows(TekuciRed)
                    KontoStari = Red1.Item("Konto")
                    If TekuciRed >= BrojRedova Then Exit Sub
                    PrikaziZapis(0)
                    T1_Enter(StojiNaTB, e)
                End If

            Case Keys.End
                If vbooPostoji = False Then Exit Sub
                If TekuciRed >= 0 Then
                    ' End jumps to BrojRedova - 1, the last row of the ordered result.
                    TekuciRed = BrojRedova - 1
                    Red1 = myTable1.Rows(TekuciRed)
                    KontoStari = Red1.Item("Konto")
                    If TekuciRed >= BrojRedova Then Exit Sub
                    PrikaziZapis(0)
                    T1_Enter(StojiNaTB, e)
                End If
            Case Keys.F1
                Select Case ImePolja
                    Case "T10"
                        vintIndexTB = StojiNaTB
                        ' F1 on the client box searches with "K" and the lbKontoA text, and on the
                        ' article box with "A" and the account in T20.
                        TRAZI1(e, "K", lbKontoA.Text)
                    Case "T21"
                        vintIndexTB = StojiNaTB
                        TRAZI1(e, "A", T20.Text)
                End Select
                ' Any non-empty IzabranaSifra is copied into the box, and the enter handling then
                ' runs on it as if typed.
                If Len(IzabranaSifra) > 0 Then StojiNaTB.Text = IzabranaSifra
                T1_Enter(StojiNaTB, e)
            Case Keys.F2
                ' vintIndexTB remembers the box so that focus can return to it after the search or
                ' dialog.
                vintIndexTB = StojiNaTB
                TRAZI(e)
            Case Keys.F5        'NOV
                Unos()
                vintIndexTB.Focus()
            Case Keys.F6        'ISPRAVKA
                Ispravka()
                vintIndexTB.Focus()
                Exit Select
            Case Keys.F8
                ' F8 opens the code-list dialog that belongs to the current box and then puts
                ' focus back on the remembered box.
                vintIndexTB = StojiNaTB
                Select Case ImePolja
                    Case "T2"
                        frmMatRac.ShowDialog()
                    Case "T7"
                        frmMatVp.ShowDialog()
                    Case "T8"                'OKIDA ZA UPLATIOCA ZA MAGACIN
                        frmMatVd.ShowDialog()
                    Case "T10"
                        frmMatKomitent.ShowDialog()
                    Case "T15"      'kup za drugog
                        frmMatKomitent.ShowDialog()
                    Case "T20"
                        frmMatKonto.ShowDialog()
                    Case "T21"
                        frmMatArtikla.ShowDialog()
                End Select
                vintIndexTB.Focus()
            Case Keys.F10
                MsgBox("Taster F10 za sada nema funkciju !", MsgBoxStyle.Information, "Obavestenje")
            Case Keys.F11               ' brisi
                ' Deleting is offered only when the loaded document exists.
                If vbooPostoji = True Then
                    BrisiZapis()
                Else
                    MsgBox("DOKUMENAT ne postoji!", MsgBoxStyle.Information, "Brisanje STAVKI")
                End If
            Case Keys.F12         ' kraj
                Close()
        End Select
    End Sub
    Private Sub CitajPromene()
        ' The query reads every line of one document for the firm, warehouse and number, ordered
        ' by RB. The warehouse and number pass through CInt(Val(...)), so only integers go into
        ' the SQL text.
        gSQL = "SELECT * FROM RobFakOBRACUN WHERE Firma =" & vlngSIFRA_FIRME & " AND Magacin =" & CInt(Val(T1.Text)) & " AND BrojDokumenta =" & CInt(Val(T2.Text)) & " ORDER BY RB"
        CitajTabelu1(myTable1, gSQL, " ")
        BrojRedova = BrojRedovaW1
        ' TekuciRed starts at the last row, and with no rows it becomes -1.
        TekuciRed = BrojRedova - 1
        If BrojRedova < 1 Then              'ne postoji trazeni slog
            ' With no rows the document counts as new: Parametri runs and the currency fields
            ' vKurs, vSifValute and vRacunValuta are set back to 0.
            Parametri()
            vbooPostoji = False
            vKurs = 0
            vSifValute = 0
            vRacunValuta = 0
        Else                                'postoji stavka trazenog sloga
            vbooPostoji = True
            ' Rows found under the number in PredlozenBroj mean that number is already taken, so
            ' the document box is disabled and the cursor returns to the warehouse box.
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
            BrisiStavkuToolStripMenuItem.Enabled = False

            ' For an existing document the last row is shown with PrikaziZapis(1), the number box
            ' is locked and focus moves to IdiNaTxt. The line-delete menu item is disabled here.
            PrikaziZapis(1)
            StojiNaTB.Enabled = False
            IdiNaTxt.Enabled = True
            IdiNaTxt.Focus()
        End If
    End Sub


End Class
