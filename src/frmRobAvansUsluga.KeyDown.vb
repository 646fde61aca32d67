' Handles keyboard input for the data-entry text boxes of an advance/service document form, and
' loads the stored lines of a chosen document. Enter checks the current box, looks up codes and
' moves focus forward with Skok. Escape steps back with Nazad. Page Up, Page Down, Home and End
' move through the loaded rows, and function keys start search, lookup, new, edit and delete. The
' shared fields StojiNaTB and ImePolja tell the helpers which box is active. CitajPromene fills
' myTable1, BrojRedova, TekuciRed and vbooPostoji, which the row-navigation keys then depend on.
Imports System.Data.OleDb
Partial Public Class frmRobAvansUsluga
    Inherits System.Windows.Forms.Form

    Private Sub T1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles T1.KeyDown, T2.KeyDown, T3.KeyDown, T4.KeyDown, T5.KeyDown, T6.KeyDown, T7.KeyDown, T8.KeyDown, T9.KeyDown, T10.KeyDown, T11.KeyDown, T12.KeyDown, T13.KeyDown, T14.KeyDown, T15.KeyDown, T16.KeyDown, T17.KeyDown, T18.KeyDown, T19.KeyDown, T20.KeyDown, T21.KeyDown, T22.KeyDown, T23.KeyDown, T24.KeyDown, T25.KeyDown, T26.KeyDown, T0.KeyDown, T27.KeyDown, T28.KeyDown
        ' The active box and its name are stored in form-level fields so that Skok, Nazad, TRAZI
        ' and the other helpers work on the same box.
        StojiNaTB = CType(sender, System.Windows.Forms.TextBox)
        ImePolja = StojiNaTB.Name
        Dim db As Double, datum As Date
        Select Case e.KeyCode
            Case Keys.Enter
                Select Case ImePolja
                    Case "T1"
                        ' Only a warehouse code equal to vlngSIFRA_RAC is accepted; any other
                        ' value leaves the key press with no effect.
                        If Val(StojiNaTB.Text) <> vlngSIFRA_RAC Then Exit Sub
                        strSifra_cit = StojiNaTB.Text
                        MagCit()
                        Konto = Konto_mag
                        lb2.Text = strNaziv_cit
                        If booPostoji_cit = True Then
                            Magacin = CInt(StojiNaTB.Text)
                            Skok(StojiNaTB)
                        Else
                            StojiNaTB.Focus()
                        End If
                        ' Najveca and the switch of StojiNaTB to T2 run whether or not the
                        ' warehouse lookup succeeded.
                        Najveca(vTabela, Magacin)
                        StojiNaTB = T2
                        T1_Enter(StojiNaTB, e)
                    Case "T2"
                        If Not IsNumeric(Val(T1.Text)) Then Exit Sub
                        vbooPostoji = False
                        ' A positive document number loads any existing lines. Focus moves on only
                        ' when CitajPromene found none, because for an existing document it moves
                        ' focus itself.
                        If Val(StojiNaTB.Text) > 0 Then
                            CitajPromene()

                            cmdNov.Enabled = True
                            NovToolStripMenuItem.Enabled = True
                            If vbooPostoji = False Then
                                Skok(StojiNaTB)
                            End If
                        Else
                            StojiNaTB.Text = ""
                        End If
                    Case "T3"
                        ' Today's date is filled in only when not editing. The year is stored as
                        ' two digits, so 2024 becomes 24.
                        If vbooIspravka = False Then
                            T4.Text = Today.Day
                            T5.Text = Today.Month
                            T6.Text = Today.Year - 2000
                        End If
                        Skok(StojiNaTB)
                    Case "T4"
                        If Val(StojiNaTB.Text) < 1 Or Val(StojiNaTB.Text) > 31 Then Exit Sub
                        Skok(StojiNaTB)
                    Case "T5"
                        If Val(StojiNaTB.Text) < 1 Or Val(StojiNaTB.Text) > 12 Then Exit Sub
                        Skok(StojiNaTB)
                    Case "T6"

                        ' The date string is built month first, so day 5, month 3, year 24 gives
                        ' "3/5/24". A date later than today is rejected and focus stays here.
                        DatKal1 = T5.Text & "/" & T4.Text & "/" & T6.Text
                        If Not IsDate(DatKal1) Then Exit Sub
                        If DateValue(DatKal1) > Today Then Exit Sub
                        ' The document date is copied into the second date group (T12–T14) as its
                        ' default.
                        T12.Text = T4.Text
                        T13.Text = T5.Text
                        T14.Text = T6.Text
                        T9.Text = Val(T5.Text)
                        ' For vNalog 1 the order number is the week number followed by a two-digit
                        ' month. A date in week 10 of March gives "10" & "03" = "1003". For vNalog
                        ' 2 the previous document's order number is reused, and otherwise the
                        ' plain month number stays.
                        If vNalog = 1 Then
                            If Val(T5.Text) < 10 Then T5.Text = "0" & Val(T5.Text)
                            T9.Text = DatePart("ww", DateValue(DatKal1), FirstDayOfWeek.Sunday, _
                                FirstWeekOfYear.Jan1) & T5.Text
                        ElseIf vNalog = 2 Then
                            T9.Text = vBrojNalogaPrethodnogDokumenta
                        End If
                        Skok(StojiNaTB)
                    Case "T7"
                        If Val(StojiNaTB.Text) = 0 Then Exit Sub
                        strSifra_cit = StojiNaTB.Text
                        VpCit()
                        lb1.Text = strNaziv_cit
                        lbKontoA.Text = strIndikator_cit 'Mora zbog uslova da se ne bi ponovilo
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
                        ' KomitentCit fills strNaziv_cit and strMesto_cit from strSifra_cit. The
                        ' partner code is also copied into T15 as the default for the second
                        ' partner field.
                        KomitentCit()
                        lb5.Text = strNaziv_cit
                        lb14.Text = strMesto_cit
                        T15.Text = T10.Text
                        If booPostoji_cit = True Then Skok(StojiNaTB)
                    Case "T11"
                        If Val(StojiNaTB.Text) = 0 Then Exit Sub
                        Skok(StojiNaTB)
                    Case "T12"
                        If Val(StojiNaTB.Text) < 1 Or Val(StojiNaTB.Text) > 31 Then Exit Sub
                        Skok(StojiNaTB)
                    Case "T13"
                        If Val(StojiNaTB.Text) < 1 Or Val(StojiNaTB.Text) > 12 Then Exit Sub
                        Skok(StojiNaTB)
                    Case "T14"

                        ' Same month-first build and no-future-date check as the first date,
                        ' applied to the T12–T14 group.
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
                        If booPostoji_cit = True Then Skok(StojiNaTB)

                    Case "T18"

                        ' T18 is a number of days added to the second date. For example, 30 days
                        ' after 1/15/24 gives 2/14/24. DatKal3 keeps the month-first form for
                        ' later date use, while lb6 shows it day first.
                        db = Val(StojiNaTB.Text)
                        datum = DateAdd("d", db, DatKal2)
                        danmesgod(datum, dd, mm, gg)

                        DatKal3 = mm & "/" & dd & "/" & gg
                        lb6.Text = dd & "/" & mm & "/" & gg
                        Skok(StojiNaTB)

                    Case "T20"
                        If Len(StojiNaTB.Text) < 1 Then Exit Sub
                        strSifra_cit = StojiNaTB.Text
                        KontoCit()
                        lb3.Text = strNaziv_cit
                        If booPostoji_cit = True Then Skok(StojiNaTB)
                    Case "T21"
                        If Len(StojiNaTB.Text) = 0 Then Exit Sub
                        ' Article codes are upper-cased before the lookup so that they match
                        ' regardless of how they were typed.
                        StojiNaTB.Text = UCase(StojiNaTB.Text)

                        strSifra_cit = StojiNaTB.Text
                        ArtCit()
                        lb9.Text = strNaziv_cit
                        lb10.Text = vstrJm
                        lb7.Text = CStr(vintTb)
                        ' When the article exists, its table code vintTb is looked up through
                        ' TbCit. The warehouse from T1 is passed in PaziMag before CitCenu reads
                        ' the price.
                        If booPostoji_cit Then
                            strSifra_cit = CStr(vintTb)
                            TbCit()
                            lb8.Text = Zpp
                            PaziMag = CLng(Val(T1.Text))
                            CitCenu()
                        Else
                            Exit Sub
                        End If
                        If Not Len(StojiNaTB.Text) = 0 Then
                            T27.Text = ""
                            T28.Text = ""
                        End If
                        Skok(StojiNaTB)
                    Case "T22"
                        If Val(StojiNaTB.Text) = 0 Then Exit Sub
                        ' The three number fields call Izgled with different second arguments; T24
                        ' first runs Racun on the entered values.
                        Izgled((StojiNaTB.Name), (3))
                        Skok(StojiNaTB)
                    Case "T23"
                        If Val(StojiNaTB.Text) = 0 Then Exit Sub
                        Izgled(StojiNaTB.Name, 2)
                        StojiNaTB.BackColor = Color.White
                        Skok(StojiNaTB)
                    Case "T24"
                        Racun()
                        Izgled(StojiNaTB.Name, 2)
                        Skok(StojiNaTB)
                    Case "T26"
                        ' After UPISI saves the line, the extra entry boxes T27 and T28 are hidden
                        ' again.
                        UPISI()
                        T27.Visible = False
                        T28.Visible = False
                    Case "T27"
                        If Len(StojiNaTB.Text) = 0 Then Exit Sub
                        T28.Focus()
                        ' Selecting from one past the text length puts the caret at the end of
                        ' T28.
                        T28.Select(Len(T28.Text) + 1, 1)
                    Case "T28"
                        ' Enter on T28 re-enables T22 and returns to it, so entry goes on from the
                        ' first numeric field of the line.
                        T22.Enabled = True
                        T22.Focus()
                    Case Else
                        Skok(StojiNaTB)
                End Select
            Case Keys.Escape
                Select Case ImePolja
                    ' Escape on the first box closes the form. On T20 it steps back only in edit
                    ' mode. On T27 it returns to the article code. T3 has no step back.
                    Case "T1"
                        Me.Close()
                    Case "T20"
                        If vbooIspravka = False Then
                            MsgBox("Nema nazad", MsgBoxStyle.Information, "Uci u ispravku")
                        Else
                            Nazad(StojiNaTB)
                        End If
                    Case "T27"
                        T21.Focus()
                    Case Else
                        If Not ImePolja = "T3" Then
                            Nazad(StojiNaTB)
                        End If

                End Select

            ' Row navigation works only when a document is loaded (vbooPostoji). Each move reads
            ' the row's Konto into KontoStari before PrikaziZapis shows it.
            Case Keys.Prior
                '[Page Up]
                If vbooPostoji = False Then Exit Sub
                ' Page Up stops at the first row, index 0.
                If TekuciRed - 1 < 0 Then Exit Sub
                TekuciRed = TekuciRed - 1
                Red1 = myTable1.Rows(TekuciRed)
                KontoStari = CType(Red1("Konto"), String)
                PrikaziZapis(0)
                T1_Enter(StojiNaTB, e)

            Case Keys.Next
                '[Page Down]
                If vbooPostoji = False Then Exit Sub
                ' Page Down stops at the last row, index BrojRedova - 1.
                If TekuciRed + 1 >= BrojRedova Then Exit Sub
                TekuciRed = TekuciRed + 1
                Red1 = myTable1.Rows(TekuciRed)
                KontoStari = CType(Red1("Konto"), String)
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
                ' Home jumps to row 0, and End jumps to row BrojRedova - 1.
                TekuciRed = 0
                Red1 = myTable1.Rows(TekuciRed)
                KontoStari = CType(Red1("Konto"), String)
                If TekuciRed >= BrojRedova Then Exit Sub
                PrikaziZapis(0)
                T1_Enter(StojiNaTB, e)

            Case Keys.End
                If vbooPostoji = False Then Exit Sub
                If TekuciRed < 0 Then Exit Sub
                TekuciRed = BrojRedova - 1
                Red1 = myTable1.Rows(TekuciRed)
                KontoStari = CType(Red1("Konto"), String)
                If TekuciRed >= BrojRedova Then Exit Sub
                PrikaziZapis(0)
                T1_Enter(StojiNaTB, e)


            Case Keys.F1
                Select Case ImePolja
                    Case "T1" To PosTex

                End Select
            Case Keys.F2
                ' The active box is remembered in vintIndexTB so that search and lookup results
                ' can return to it.
                vintIndexTB = StojiNaTB
                TRAZI(e)
            Case Keys.F4
                'Unos tabele 
                vintTb = 1 'Defaultna vrednost
                If Val(T21.Text) = 1 Then vintTb = 1
                If Val(T21.Text) = 2 Then vintTb = 2
                If Val(T21.Text) = 10 Then vintTb = 10
                T21.Text = ""
                strSifra_cit = CStr(vintTb)
                lb7.Text = vintTb
                TbCit()
                lb8.Text = Zpp
                T27.Visible = True
                T28.Visible = True
                T27.Enabled = True
                T28.Enabled = True
                T27.Focus()
            Case Keys.F5
                ' After starting a new document or edit mode, focus goes back to the box
                ' remembered in vintIndexTB.
                Unos()
                vintIndexTB.Focus()
            Case Keys.F6
                Ispravka()
                vintIndexTB.Focus()

            Case Keys.F8
                vintIndexTB = StojiNaTB

                ' F8 opens the lookup dialog for the field's code type. When the modal dialog
                ' closes, focus returns to the remembered box.
                Select Case ImePolja
                    Case "T2"
                        frmMatRac.ShowDialog()
                    Case "T7"
                        frmMatVp.ShowDialog()
                    Case "T8"
                        frmMatVd.ShowDialog()
                    Case "T10"
                        frmMatKomitent.ShowDialog()
                    Case "T15"
                        frmMatKomitent.ShowDialog()
                    Case "T20"
                        frmMatKonto.ShowDialog()
                    Case "T21"
                        frmMatArtikla.ShowDialog()
                End Select
                vintIndexTB.Focus()

            Case Keys.F10
                MsgBox("Taster F10 za sada nema funkciju !", MsgBoxStyle.Information, "Obavestenje")
            Case Keys.F11
                ' Deletion is offered only when the document was found by CitajPromene; otherwise
                ' a message is shown.
                If vbooPostoji = True Then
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

    ''' <summary>
    ''' Loads all lines of the document given by the firm, the warehouse in T1 and the number in T2,
    ''' ordered by RB, and sets the current row to the last one. With no rows, Parametri runs and
    ''' vbooPostoji stays False so entry continues. With rows, the document is shown read-only and
    ''' focus goes to IdiNaTxt.
    ''' </summary>
    Private Sub CitajPromene()
        ' The numeric parts are passed through CInt(Val(...)) before being joined into the SQL
        ' text. Non-numeric input therefore becomes 0 rather than text.
        gSQL = "SELECT * FROM RobAvansUsluga" & _
            " WHERE Firma =" & vlngSIFRA_FIRME & " AND Magacin =" & CInt(Val(T1.Text)) & _
              " AND BrojDokumenta =" & CInt(Val(T2.Text)) & " ORDER BY RB"
        CitajTabelu1(myTable1, gSQL, " ")

        BrojRedova = BrojRedovaW1
        TekuciRed = BrojRedova - 1
        If BrojRedova < 1 Then
            Parametri()
            vbooPostoji = False
        Else
            vbooPostoji = True
            ' When the number typed matches PredlozenBroj but rows already exist, the number is
            ' taken by another document. T2 is locked and focus returns to T1 so that the user can
            ' choose again.
            If Val(T2.Text) = PredlozenBroj Then
                MsgBox("Ovaj broj dokumenta je vec neko zauzeo  !", MsgBoxStyle.Information, "Obavestenje")
                T2.Enabled = False
                T1.Enabled = True
                T1.Focus()
                Exit Sub
            End If
            Red1 = myTable1.Rows(TekuciRed)
            KontoStari = CType(Red1("Konto"), String)

            cmdNov.Enabled = True
            cmdIspravka.Enabled = True
            cmdStampa.Enabled = True
            NovToolStripMenuItem.Enabled = True
            IspraviDokumentToolStripMenuItem.Enabled = True
            StampajDokumentToolStripMenuItem.Enabled = True

            ' Deleting a single line is switched off while an existing document is only being
            ' viewed.
            BrisiStavkuToolStripMenuItem.Enabled = False
            ' PrikaziZapis(1) shows the current (last) row. The number box is then disabled so
            ' that the loaded document cannot be re-keyed in place.
            PrikaziZapis(1)
            StojiNaTB.Enabled = False
            IdiNaTxt.Enabled = True
            IdiNaTxt.Focus()
        End If
    End Sub

End Class
