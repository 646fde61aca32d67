' Handles keyboard-driven entry and browsing of requisition documents stored in the RobTrebovanja
' table, through one KeyDown handler shared by text boxes T1 to T17. Enter checks the focused box
' and moves forward with Skok, Escape moves back with Nazad, and PageUp, PageDown, Home and End
' step through the rows that CitajPromene loads into myTable1 for the warehouse in T1 and the
' document number in T2. PrikaziZapis copies the selected row, Red1, into the boxes, and UPISI
' saves the item when Enter is pressed in T17. The methods share form-level state: StojiNaTB and
' ImePolja for the current box, TekuciRed and BrojRedova for browsing, vbooPostoji for whether the
' document exists, and vbooIspravka for edit mode versus new entry.
Partial Public Class frmRobTrebovanja
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each key press first records the sender as StojiNaTB and its name as ImePolja, and every
    ''' branch below chooses what to do from those two values.
    ''' </summary>
    Private Sub T1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles T1.KeyDown, T2.KeyDown, T3.KeyDown, T4.KeyDown, T5.KeyDown, T6.KeyDown, T7.KeyDown, T8.KeyDown, T9.KeyDown, T10.KeyDown, T11.KeyDown, T12.KeyDown, T13.KeyDown, T14.KeyDown, T15.KeyDown, T16.KeyDown, T17.KeyDown
        StojiNaTB = sender
        ImePolja = StojiNaTB.Name

        StojiNaTB = sender
        ImePolja = StojiNaTB.Name
        Select Case e.KeyCode
            'ENTER 
            Case Keys.Return
                Select Case ImePolja
                    Case "T1"
                        ' The warehouse box is accepted only when its numeric value equals
                        ' vlngSIFRA_RAC; otherwise Enter does nothing. For example, if
                        ' vlngSIFRA_RAC is 5, both "5" and "05" pass, because Val reads each as 5.
                        If Val(StojiNaTB.Text) <> vlngSIFRA_RAC Then Exit Sub
                        strSifra_cit = StojiNaTB.Text
                        MagCit()
                        ' MagCit looks up the code in strSifra_cit, and after it returns the code
                        ' reads Konto_mag, strNaziv_cit and booPostoji_cit.
                        Konto = Konto_mag
                        lbl2.Text = strNaziv_cit
                        ' Magacin is set and focus moves on only when the lookup found the
                        ' warehouse; otherwise the cursor stays in T1.
                        If booPostoji_cit = True Then
                            Magacin = StojiNaTB.Text
                            Skok(StojiNaTB)
                        Else
                            StojiNaTB.Focus()
                        End If
                        ' Najveca receives vTabela and the current Magacin whether or not the
                        ' lookup succeeded, and T1_Enter is then called again on the same box.
                        Najveca(vTabela, Magacin)
                        T1_Enter(StojiNaTB, e)

                    Case "T2"

                        If IsNumeric(Val(T1.Text)) = False Then Exit Sub
                        ' vbooPostoji is reset so that, after CitajPromene, it reflects only this
                        ' document number; a zero or negative number just clears the box.
                        vbooPostoji = False
                        If Val(StojiNaTB.Text) > 0 Then
                            CitajPromene()
                            Me.cmdNov.Enabled = True
                            ' A new number moves on to the next box for entry. An existing
                            ' document has already sent focus to IdiNaTxt inside CitajPromene.
                            If vbooPostoji = False Then Skok(StojiNaTB)
                        Else
                            StojiNaTB.Text = ""
                        End If
                    Case "T3"
                        ' In new-entry mode, Enter on T3 fills the date with today's date and a
                        ' two-digit year, so 2024 becomes 24. In edit mode the loaded date is
                        ' kept.
                        If vbooIspravka = False Then
                            T4.Text = Today.Day
                            T5.Text = Today.Month
                            T6.Text = Today.Year - 2000
                        End If
                        Skok(StojiNaTB)
                    Case "T4"
                        ' T4 accepts only a day from 1 to 31 and T5 only a month from 1 to 12;
                        ' whether the whole date is real is checked later, on T6.
                        If Val(StojiNaTB.Text) < 1 Or Val(StojiNaTB.Text) > 31 Then Exit Sub
                        Skok(StojiNaTB)
                    Case "T5"
                        If Val(StojiNaTB.Text) < 1 Or Val(StojiNaTB.Text) > 12 Then Exit Sub
                        Skok(StojiNaTB)
                    Case "T6"
                        ' Builds a month/day/year string from the three boxes; the value is
                        ' rejected if IsDate cannot parse it or if it falls after today.
                        Me.DatKal1 = T5.Text & "/" & T4.Text & "/" & T6.Text
                        If IsDate(DatKal1) = False Then Exit Sub
                        If DateValue(DatKal1) > Today Then Exit Sub

                        ' With vNalog 1 the order number is the DatePart "ww" week followed by a
                        ' two-digit month. For 15 March 2024, with the default Sunday week start,
                        ' that is week 11 and month "03", giving "1103". The padding also rewrites
                        ' T5. With vNalog 2 the previous document's number is copied. In any other
                        ' case T9 keeps the plain month number.
                        T9.Text = Val(T5.Text)
                        If vNalog = 1 Then
                            If Val(T5.Text) < 10 Then T5.Text = "0" & Val(T5.Text)
                            T9.Text = DatePart("ww", DateValue(DatKal1)) & T5.Text
                        Else
                            If vNalog = 2 Then T9.Text = vBrojNalogaPrethodnogDokumenta
                        End If
                        Skok(StojiNaTB)
                    Case "T7"
                        ' T7 and T8 each need a non-zero code. The name label is updated even when
                        ' the lookup fails, but focus moves on only when booPostoji_cit is True.
                        If Val(StojiNaTB.Text) = 0 Then Exit Sub
                        strSifra_cit = StojiNaTB.Text
                        VpCit()
                        lbl1.Text = strNaziv_cit
                        If booPostoji_cit = False Then Exit Sub
                        Skok(StojiNaTB)
                    Case "T8"
                        If Val(StojiNaTB.Text) = 0 Then Exit Sub
                        strSifra_cit = StojiNaTB.Text
                        VdCit()
                        lbl4.Text = strNaziv_cit
                        If booPostoji_cit = False Then Exit Sub
                        Skok(StojiNaTB)
                    Case "T9"
                        If Val(StojiNaTB.Text) = 0 Then Exit Sub
                        Skok(StojiNaTB)
                    Case "T10"
                        Skok(StojiNaTB)
                    Case "T11"
                        ' The T11 code is upper-cased before the lookup, and focus moves on
                        ' whether or not the code was found.
                        StojiNaTB.Text = UCase(StojiNaTB.Text)
                        strSifra_cit = StojiNaTB.Text
                        ArtCit()
                        lbl5.Text = strNaziv_cit
                        Skok(StojiNaTB)
                    Case "T12"
                        Skok(StojiNaTB)
                    Case "T13"
                        ' An empty account code is ignored, and an unknown code keeps focus in
                        ' T13.
                        If Len(StojiNaTB.Text) = 0 Then Exit Sub
                        strSifra_cit = StojiNaTB.Text
                        KontoCit()
                        lbl6.Text = strNaziv_cit
                        If booPostoji_cit = True Then Skok(StojiNaTB)
                    Case "T14"
                        If Len(StojiNaTB.Text) = 0 Then Exit Sub
                        strSifra_cit = StojiNaTB.Text
                        ArtCit()
                        lbl9.Text = strNaziv_cit
                        lbl10.Text = vstrJm
                        ' When the article exists, PaziMag is set to the T1 warehouse immediately
                        ' before CitCenu is called.
                        If booPostoji_cit = True Then
                            Skok(StojiNaTB)
                            PaziMag = Val(T1.Text)
                            CitCenu()
                        End If
                    Case "T15"
                        If Val(StojiNaTB.Text) = 0 Then Exit Sub
                        ' Stanje ovog magacina
                        If vbooIspravka = True Then
                            ' In edit mode the quantity already on the document is added back
                            ' before the stock check. With vStanje 10, an old quantity of 4 and a
                            ' new quantity of 12, the result is 10-12+4=2 and the entry is
                            ' accepted. In new-entry mode the same input gives 10-12=-2, so
                            ' T1_Enter is called and focus stays.
                            If vStanje - Val(StojiNaTB.Text) + StaraKolicina < 0 Then
                                T1_Enter(StojiNaTB, e)
                                Exit Sub
                            End If
                        Else
                            If vStanje - Val(StojiNaTB.Text) < 0 Then
                                T1_Enter(StojiNaTB, e)
                                Exit Sub
                            End If
                        End If
                        Izgled(StojiNaTB.Name, 3)
                        Skok(StojiNaTB)
                    Case "T16"
                        If Val(StojiNaTB.Text) = 0 Then Exit Sub
                        Izgled(StojiNaTB.Name, 4)
                        StojiNaTB.BackColor = Color.White
                        ' The line value is quantity times price, formatted to two decimals; 2.5 ×
                        ' 3.2 gives "8.00". It is kept in VpVrednost so T17 can tell whether the
                        ' user changed it.
                        VpVrednost = Format(Val(T15.Text) * Val(StojiNaTB.Text), "0.00")
                        T17.Text = VpVrednost
                        Skok(StojiNaTB)
                    Case "T17"
                        ' If the user typed a different total, the unit price is worked back to
                        ' four decimals, so 10 / 3 gives "3.3333". The item is then saved through
                        ' UPISI.
                        If Val(T17.Text) <> VpVrednost Then
                            T16.Text = Format(Val(T17.Text) / Val(T15.Text), "0.0000")
                            VpVrednost = Val(T17.Text)
                        End If
                        UPISI()
                    Case Else
                        Skok(StojiNaTB)
                End Select

                'ESC 
            Case Keys.Escape
                Select Case ImePolja

                    ' Escape closes the form from T1, and from T2 as well when in edit mode. In
                    ' new-entry mode T13 refuses to step back, and T3 never steps back.
                    Case "T1"
                        Me.Close()
                    Case "T2"
                        If vbooIspravka = True Then
                            Me.Close()
                        Else
                            Nazad(StojiNaTB)
                        End If
                    Case "T13"
                        If vbooIspravka = False Then
                            MsgBox("Nema nazad", MsgBoxStyle.Information, "Uci u ispravku")
                        Else
                            Nazad(StojiNaTB)
                        End If
                    Case Else
                        If ImePolja <> "T3" Then Nazad(StojiNaTB)
                End Select
                'PG UP za prethodni slog
            Case Keys.PageUp
                ' Browsing works only on a loaded document. PageUp stops at row 0 and PageDown
                ' stops at row BrojRedova-1. Each move refreshes Red1 and KontoStari before the
                ' item fields are shown again with PrikaziZapis(0).
                If vbooPostoji = False Then Exit Sub
                If TekuciRed - 1 < 0 Then Exit Sub
                TekuciRed = TekuciRed - 1
                Red1 = myTable1.Rows(TekuciRed)
                KontoStari = Red1("Konto")
                PrikaziZapis(0)
                T1_Enter(StojiNaTB, e)
                'PG DN za sledeci slog na kartici-------------------------***********
            Case Keys.Next
                If vbooPostoji = False Then Exit Sub
                If (TekuciRed + 1) >= BrojRedova Then Exit Sub
                TekuciRed = TekuciRed + 1
                Red1 = myTable1.Rows(TekuciRed)
                KontoStari = Red1("Konto")
                If vbooIspravka = False Then
                    If TekuciRed >= BrojRedova Then
                        Call BrisiFormu(13)
                        vintIndexTB.Enabled = False
                        IdiNaTxt.Enabled = True
                        IdiNaTxt.Focus()
                        Exit Sub
                    End If
                End If
                PrikaziZapis(0)
                T1_Enter(StojiNaTB, e)
                'HOME
            Case Keys.Home
                ' Home jumps to the first row and End to the last. Both reload Red1 and show the
                ' full item with PrikaziZapis(0).
                If vbooPostoji = False Then Exit Sub
                If TekuciRed < 0 Then Exit Sub
                TekuciRed = 0
                Red1 = myTable1.Rows(TekuciRed)
                KontoStari = Red1("Konto")
                If TekuciRed >= BrojRedova Then Exit Sub
                PrikaziZapis(0)
                T1_Enter(StojiNaTB, e)
                'END 
            Case Keys.End
                If vbooPostoji = False Then Exit Sub
                If TekuciRed < 0 Then Exit Sub
                TekuciRed = BrojRedova - 1
                Red1 = myTable1.Rows(TekuciRed)
                KontoStari = Red1("Konto")
                If TekuciRed >= BrojRedova Then Exit Sub
                PrikaziZapis(0)
                T1_Enter(StojiNaTB, e)
                'SIFARNIK
            Case 112 'F1
                ' F1 searches only from T14, passing "A" and the account in T13. Afterwards any
                ' non-empty IzabranaSifra is copied into the current box.
                Select Case ImePolja
                    Case "T14"
                        vintIndexTB = StojiNaTB
                        TRAZI1(e, "A", T13.Text)
                End Select
                If Len(IzabranaSifra) > 0 Then StojiNaTB.Text = IzabranaSifra
                T1_Enter(StojiNaTB, e)
            Case 113  'F2 
                ' vintIndexTB records the current box so that a search or dialog can return focus
                ' to it.
                vintIndexTB = StojiNaTB
                TRAZI(e)
            Case 116 'F5 unos
                ' F5 and F6 switch between new-entry and edit modes, then return focus to the box
                ' held in vintIndexTB.
                Unos()
                vintIndexTB.Focus()
                'F6 ispravka 
            Case 117
                Ispravka()
                vintIndexTB.Focus()
            Case 119 ' F8
                ' F8 opens the master-data dialog that matches the current box. T12 and T13 both
                ' open frmMatKonto, and T11 and T14 both open frmMatArtikla.
                vintIndexTB = StojiNaTB
                Select Case ImePolja
                    Case "T1"
                        frmMatRac.ShowDialog()
                    Case "T7"
                        frmMatVp.ShowDialog()
                    Case "T8"
                        frmMatVd.ShowDialog()
                    Case "T11"
                        frmMatArtikla.ShowDialog()
                    Case "T12"
                        frmMatKonto.ShowDialog()
                    Case "T13"
                        frmMatKonto.ShowDialog()
                    Case "T14"
                        frmMatArtikla.ShowDialog()
                    Case Else
                End Select
                vintIndexTB.Focus()
            Case 121 'F10
                MsgBox("Taster F10 za sada nema funkciju !", MsgBoxStyle.Information, "Obavestenje")
            Case 122 'F11
                ' F11 deletes only a document that exists; otherwise it only shows a message.
                If vbooPostoji = True Then
                    Call BrisiZapis()
                Else
                    MsgBox("TREBOVANJE ne postoji!", MsgBoxStyle.Information, "Brisanje trebovanja")
                End If
            Case 123 ' F12
                Select Case ImePolja
                    Case "T1" To PosTex
                End Select
        End Select
    End Sub

    ''' <summary>
    ''' Loads every item of the document for the firm, the T1 warehouse and the T2 number, ordered
    ''' by RB. The row count comes from BrojRedovaW1, and the last row becomes the current row.
    ''' </summary>
    Private Sub CitajPromene()
        Me.gSQL = "SELECT * FROM RobTrebovanja WHERE Firma =" & vlngSIFRA_FIRME & " AND Magacin =" & CInt(Val(Me.T1.Text)) & " AND BrojDokumenta =" & CInt(Val(Me.T2.Text)) & " ORDER BY RB"
        CitajTabelu1(Me.myTable1, Me.gSQL, " ")
        BrojRedova = BrojRedovaW1
        TekuciRed = BrojRedova - 1
        ' With no rows, Parametri is called and the document is treated as new.
        If BrojRedova < 1 Then
            Parametri()
            vbooPostoji = False
        Else
            vbooPostoji = True   'dokument postoji
            ' An existing document whose number equals PredlozenBroj means the suggested number is
            ' already in use, so T2 is locked and entry restarts at T1.
            If Val(Me.T2.Text) = PredlozenBroj Then
                MsgBox("Ovaj broj dokumenta je vec neko zauzeo  !", MsgBoxStyle.Information, "Obavestenje")
                T2.Enabled = False
                T1.Enabled = True
                T1.Focus()
                Exit Sub
            End If

            ' Otherwise the last row's header is shown (q=1), the edit and print buttons are
            ' enabled, and focus moves from the current box to IdiNaTxt.
            Red1 = myTable1.Rows(TekuciRed)
            KontoStari = Red1("Konto")
            cmdNov.Enabled = True
            cmdIspravka.Enabled = True
            cmdStampa.Enabled = True
            PrikaziZapis(1)
            StojiNaTB.Enabled = False
            IdiNaTxt.Enabled = True
            IdiNaTxt.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Red1 must already point at the wanted row; if the document does not exist, nothing is shown.
    ''' Each lookup reads the shared strSifra_cit, so that value is set just before every call.
    ''' </summary>
    Private Sub PrikaziZapis(ByVal q As Integer)   ' q=0 kao Enter, q=1 samo magacin,vp,vd
        Dim A As DataRow
        If vbooPostoji = False Then Exit Sub
        Try
            A = Red1
            Proknjizen = A("Proknjizen")
            ' Header boxes are refilled only outside edit mode, so in edit mode the header values
            ' the user typed are not overwritten when browsing.
            If vbooIspravka = False Then
                danmesgod(A("DatDokumenta"), dd, mm, gg)
                DatKal1 = A("DatDokumenta")
                T4.Text = dd
                T5.Text = mm
                T6.Text = gg
                T3.Text = A("BrojDokDrugi").ToString
                T8.Text = A("Vd")
                strSifra_cit = Me.T8.Text
                Call VdCit()
                lbl4.Text = strNaziv_cit
                T9.Text = A("Nalog")
                T7.Text = A("Vp")
                strSifra_cit = Me.T7.Text
                Call VpCit()
                lbl1.Text = strNaziv_cit
                T10.Text = A("MT")
                T11.Text = A("Objekat")
                strSifra_cit = Me.T11.Text
                Call ArtCit()
                lbl5.Text = strNaziv_cit
                T12.Text = A("KontoT")

                ' strIndikator_cit is cleared before each KontoCit call.
                strIndikator_cit = ""
                strSifra_cit = Me.T12.Text
                KontoCit()
                lbl3.Text = strNaziv_cit
                T13.Text = A("Konto")
            End If
            If q = 0 Then
                T13.Text = A("Konto")

                strIndikator_cit = ""
                strSifra_cit = Me.T13.Text
                KontoCit()
                lbl6.Text = strNaziv_cit
                Me.T14.Text = A("SifArtikla")

                strSifra_cit = Me.T14.Text
                ArtCit()
                lbl9.Text = strNaziv_cit
                lbl10.Text = vstrJm
                If booPostoji_cit = True Then
                    strSifra_cit = vintTb
                    TbCit()
                    PaziMag = Val(Me.T1.Text)
                    CitCenu()
                End If

                Me.T15.Text = A("Kolicina")
                Izgled(Me.T15.Name, 3)
                ' StaraKolicina records the loaded quantity for the edit-mode stock check on T15.
                StaraKolicina = Val(Me.T15.Text)
                Me.T16.Text = A("Cena")
                Izgled(Me.T16.Name, 4)
                Me.T17.Text = A("NabVrednost")
                Izgled(Me.T17.Name, 2)

            Else
                ' With q=1 the item boxes are emptied and StaraKolicina is set to 0.
                T14.Text = ""
                T15.Text = ""
                T16.Text = ""
                T17.Text = ""
                StaraKolicina = 0
            End If
            A = Nothing
        Catch ex As Exception
            ' On any error the message is shown and the form is closed.
            MessageBox.Show(ex.Message, "GRESKA", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button3)
            Me.Close()
        Finally
        End Try
        ' The row-count label and NalogGrid run after the Try block, including after the error
        ' path has called Close.
        Me.LabelRK.Text = BrojRedova
        NalogGrid()
    End Sub

    Private Sub UPISI()
        ' A document posted to the general ledger cannot be saved; focus returns to the box held
        ' in vintIndexTB.
        If Proknjizen = True Then
            MessageBox.Show("Ovaj dokument je proknjizen u glavnoj knjizi, ne mozete ga menjati!", "UPOZORENJE", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button3)
            vintIndexTB.Focus()
            Exit Sub
        End If
        ' Edit mode needs a document that exists; otherwise the user is told to switch mode with
        ' F5/F6.
        If vbooIspravka = True And vbooPostoji = False Then
            MsgBox("Promenite MOD F5/F6 !", MsgBoxStyle.Information, "Upisivanje stavke")
        Else
            UpisiZapis()
            PosTxt.Enabled = False
            IdiNaTxt.Enabled = True
            IdiNaTxt.Focus()
            ' After saving in new-entry mode, BrisiFormu(14) is called and the article name and
            ' unit labels are emptied. In edit mode the boxes keep the saved values.
            If vbooIspravka = False Then
                BrisiFormu(14)
                Me.lbl9.Text = ""
                Me.lbl10.Text = ""
            End If
        End If
    End Sub

End Class
