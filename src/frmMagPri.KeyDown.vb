' Handles keys pressed in the form's text boxes and the loading of an existing document into
' myTable1. Enter checks the current box, runs the matching code lookup, shows the returned name
' in a label and moves focus on with Skok only when the value passes. Escape steps back with Nazad
' or closes the form, and PageUp, PageDown, Home and End move TekuciRed through the rows that
' CitajPromene loaded. Navigation and F11 do nothing until vbooPostoji is True, so a document must
' first be read through T2's Enter.
Option Strict Off
Option Explicit On
Partial Public Class frmMagPri
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' One handler serves every text box and dispatches on the control's Name.
    ''' </summary>
    Private Sub T1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles T1.KeyDown, T2.KeyDown, T3.KeyDown, T4.KeyDown, T5.KeyDown, T6.KeyDown, T7.KeyDown, T8.KeyDown, T9.KeyDown, T10.KeyDown, T11.KeyDown, T12.KeyDown, T13.KeyDown, T14.KeyDown, T15.KeyDown, T16.KeyDown, T23.KeyDown, T22.KeyDown, T24.KeyDown, T25.KeyDown, T26.KeyDown, T27.KeyDown

        ' StojiNaTB and ImePolja are form-level, so the routines called below, including
        ' CitajPromene, work on the box that raised the key.
        StojiNaTB = CType(sender, TextBox)
        ImePolja = StojiNaTB.Name

        Select Case e.KeyCode
            Case Keys.Enter
                Select Case ImePolja
                    Case "T1"

                        ' The key is ignored unless the numeric value equals vlngSIFRA_RAC, e.g.
                        ' "5" passes only when vlngSIFRA_RAC is 5, and focus stays in T1.
                        If Val(StojiNaTB.Text) <> vlngSIFRA_RAC Then
                            Exit Sub
                        End If
                        strSifra_cit = StojiNaTB.Text
                        MagCit()
                        Konto = Konto_mag
                        lb2.Text = strNaziv_cit 'naziv magacina

                        ' Magacin changes only on a successful lookup, yet Najveca and T1_Enter
                        ' still run, using whatever Magacin held before.
                        If booPostoji_cit = True Then
                            Magacin = StojiNaTB.Text
                            Skok(StojiNaTB)
                        Else : StojiNaTB.Focus()
                        End If
                        Najveca(vTabela, Magacin)
                        T1_Enter(StojiNaTB, e)
                        Exit Sub
                    Case "T2"
                        'Da vidim postoji li u MagPri
                        If IsNumeric(Val(T1.Text)) = False Then
                            Exit Sub
                        End If
                        ' The flag is cleared first so it stays False when the number is zero or
                        ' negative and CitajPromene is not called.
                        vbooPostoji = False
                        If Val(StojiNaTB.Text) > 0 Then
                            CitajPromene()
                            cmdNov.Enabled = True
                            ' For an existing document CitajPromene has already moved focus to
                            ' IdiNaTxt, so Skok runs only for a new number.
                            If vbooPostoji = False Then Skok(StojiNaTB)
                        Else
                            ' A zero, negative or non-numeric number is wiped instead of being
                            ' looked up.
                            StojiNaTB.Text = ""
                        End If
                    Case "T3"
                        'Uzmi datum kalkulacije po defaultu
                        If vbooIspravka = False Then
                            ' Outside edit mode the date defaults to today, with the year kept as
                            ' two digits, so 2024 becomes 24.
                            T4.Text = Today.Day
                            T5.Text = Today.Month
                            T6.Text = Today.Year - 2000
                        End If
                        Skok(StojiNaTB)
                    Case "T4"
                        ' Only a rough 1 to 31 range is checked here, and the full date is checked
                        ' when T6 is confirmed.
                        If Val(StojiNaTB.Text) < 1 Or Val(StojiNaTB.Text) > 31 Then Exit Sub
                        Skok(StojiNaTB)
                    Case "T5"
                        If Val(StojiNaTB.Text) < 1 Or Val(StojiNaTB.Text) > 12 Then Exit Sub
                        Skok(StojiNaTB)
                    Case "T6"
                        ' The string is built month/day/year, e.g. T4=5, T5=3, T6=24 gives
                        ' "3/5/24", and how IsDate and DateValue read it follows the system's date
                        ' settings.
                        DatKal1 = T5.Text & "/" & T4.Text & "/" & T6.Text 'spoji tri tekst box-a u jedan
                        If IsDate(DatKal1) = False Then Exit Sub 'unet je los datum!
                        ' Dates after today are refused and focus stays in T6.
                        If DateValue(DatKal1) > Today Then Exit Sub
                        ' The accepted date is copied into T12 to T14 as the default for the
                        ' second date.
                        T12.Text = T4.Text
                        T13.Text = T5.Text
                        T14.Text = T6.Text

                        '@@@@@@@@@@@@@@@@@@@@@@@@@@
                        'U zavisnosti od Parametara u T9 stavlja
                        'mesec, nedelju i mesec ili Broj prethodnog dokumenta
                        T9.Text = Val(T5.Text)
                        ' With vNalog 1, T5 is padded to two digits and T9 becomes week of year
                        ' followed by month, e.g. 5 March 2024 is week 10 with Sunday as first
                        ' day, giving "1003".
                        If vNalog = 1 Then
                            If Val(T5.Text) < 10 Then T5.Text = "0" & Val(T5.Text)
                            T9.Text = DatePart("ww", DateValue(DatKal1)) & T5.Text
                        ElseIf vNalog = 2 Then
                            ' With vNalog 2 the number of the previous document is used, and any
                            ' other value leaves the plain month.
                            T9.Text = vBrojNalogaPrethodnogDokumenta
                        End If
                        '@@@@@@@@@@@@@@@@@@@@@@@@@@

                        Skok(StojiNaTB)
                    Case "T7"
                        ' A zero or empty code is ignored without a lookup.
                        If Val(StojiNaTB.Text) = 0 Then Exit Sub
                        strSifra_cit = StojiNaTB.Text
                        VpCit()        '------vraca informaciju da li je nasao vp-a-------
                        ' The labels are filled even when nothing is found, but focus moves on
                        ' only on success.
                        lb1.Text = strNaziv_cit 'naziv nalogodavca
                        lbKontoA.Text = strIndikator_cit
                        If booPostoji_cit = False Then Exit Sub
                        Skok(StojiNaTB)
                    Case "T8"
                        ' Same pattern as T7, using the VdCit lookup and lb4.
                        If Val(StojiNaTB.Text) = 0 Then Exit Sub
                        strSifra_cit = StojiNaTB.Text
                        VdCit()
                        lb4.Text = strNaziv_cit
                        If booPostoji_cit = False Then Exit Sub
                        Skok(StojiNaTB)
                    Case "T9"
                        ' Any non-zero number is accepted without a lookup.
                        If Val(StojiNaTB.Text) = 0 Then Exit Sub
                        Skok(StojiNaTB)
                    Case "T10"
                        If Val(StojiNaTB.Text) = 0 Then Exit Sub
                        strSifra_cit = StojiNaTB.Text
                        ' A found code fills the name and place labels and moves on, and a missing
                        ' one keeps focus here.
                        KomitentCit()
                        lb5.Text = strNaziv_cit 'naziv komitenta
                        lb6.Text = strMesto_cit 'naziv mesta
                        If booPostoji_cit = True Then Skok(StojiNaTB)
                    Case "T11"
                        Skok(StojiNaTB)
                    Case "T12"
                        ' Same day and month checks as T4 and T5, applied to the second date.
                        If Val(StojiNaTB.Text) < 1 Or Val(StojiNaTB.Text) > 31 Then Exit Sub
                        Skok(StojiNaTB)
                    Case "T13"
                        If Val(StojiNaTB.Text) < 1 Or Val(StojiNaTB.Text) > 12 Then Exit Sub
                        Skok(StojiNaTB)
                    Case "T14"
                        ' Same month/day/year build and checks as T6, but nothing is copied
                        ' onward.
                        DatKal2 = T13.Text & "/" & T12.Text & "/" & T14.Text 'spoji tri tekst box-a u jedan
                        If IsDate(DatKal2) = False Then Exit Sub 'unet je los datum!
                        If DateValue(DatKal2) > Today Then Exit Sub
                        Skok(StojiNaTB)
                    Case "T15" 'Odobrenje
                        Izgled(StojiNaTB.Name, 2)
                        Skok(StojiNaTB)
                    Case "T16"
                        Skok(StojiNaTB)
                    Case "T19"
                        ' An empty or zero value is accepted and only a positive one is
                        ' range-checked.
                        If Val(StojiNaTB.Text) > 0 Then
                            If Val(StojiNaTB.Text) < 1 Or Val(StojiNaTB.Text) > 31 Then Exit Sub
                        End If
                        Skok(StojiNaTB)
                    Case "T20"
                        If Val(StojiNaTB.Text) > 0 Then
                            If Val(StojiNaTB.Text) < 1 Or Val(StojiNaTB.Text) > 12 Then Exit Sub
                        End If
                        Skok(StojiNaTB)
                    Case "T21"
                        DatKal3 = ""
                        Skok(StojiNaTB)

                    Case "T23"
                        ' Unlike the numeric codes this one is text, so only emptiness is refused.
                        If Len(StojiNaTB.Text) < 1 Then Exit Sub
                        strSifra_cit = StojiNaTB.Text
                        KontoCit()
                        lb3.Text = strNaziv_cit 'naziv konta
                        If booPostoji_cit = True Then Skok(StojiNaTB)

                    Case "T24"  'Sifra artikla
                        If Len(StojiNaTB.Text) = 0 Then Exit Sub
                        ' The code is upper-cased before the lookup and kept that way in the box.
                        StojiNaTB.Text = UCase(StojiNaTB.Text)
                        strSifra_cit = StojiNaTB.Text
                        ArtCit()
                        lb9.Text = strNaziv_cit
                        lb10.Text = vstrJm
                        lb7.Text = vintTb
                        If booPostoji_cit = True Then
                            Skok(StojiNaTB)
                            ' After a found item, vintTb is used as the code for TbCit, whose Zpp
                            ' is shown in lb8 and later drives the F7 division, and CitCenu runs
                            ' with PaziMag set from T1.
                            strSifra_cit = vintTb : TbCit()
                            lb8.Text = Zpp
                            PaziMag = Val(T1.Text)
                            CitCenu() 'uzmi cenu!
                        End If
                    Case "T25"
                        ' A zero value is refused before Izgled and Skok.
                        If Val(StojiNaTB.Text) = 0 Then Exit Sub
                        Izgled(StojiNaTB.Name, 3)
                        Skok(StojiNaTB)
                    Case "T26"
                        Izgled("T26", 2)
                        StojiNaTB.BackColor = Color.White
                        ' Racun runs before Skok, after the box colour is reset to white.
                        Racun()
                        Skok(StojiNaTB)
                    Case "T27"
                        Izgled(StojiNaTB.Name, 2)
                        ' No Skok follows, so where focus goes after UPISI is up to that routine.
                        UPISI()

                    Case Else
                        Skok(StojiNaTB)
                End Select

            Case Keys.Escape
                Select Case ImePolja
                    Case "T1"
                        ' Escape in the first field leaves the form.
                        Me.Close()
                    Case "T2"
                        ' In edit mode T2 is the first field, so Escape closes instead of stepping
                        ' back.
                        If vbooIspravka = True Then
                            Me.Close()
                        Else
                            Nazad(StojiNaTB)
                        End If
                    Case "T23"
                        If vbooIspravka = False Then
                            ' In new-entry mode there is no step back from T23 and only a message
                            ' is shown.
                            MsgBox("Nema nazad", MsgBoxStyle.Information, "Uci u ispravku")
                        Else
                            Nazad(StojiNaTB)
                        End If
                    Case "T3"
                        'Vraca se u matricu kola - ne radi nazad
                    Case Else
                        Nazad(StojiNaTB)
                End Select
            Case Keys.PageUp
                If vbooPostoji = False Then Exit Sub
                ' Movement stops at the first row.
                If TekuciRed - 1 < 0 Then Exit Sub

                TekuciRed = TekuciRed - 1
                Red1 = myTable1.Rows(TekuciRed)
                ' KontoStari records the row's Konto before PrikaziZapis shows it.
                KontoStari = CStr(Red1("Konto"))
                PrikaziZapis(0)
                T1_Enter(StojiNaTB, e)
            Case Keys.PageDown

                If vbooPostoji = False Then Exit Sub
                ' Movement stops at the last row, index BrojRedova - 1.
                If TekuciRed + 1 >= BrojRedova Then Exit Sub
                TekuciRed = TekuciRed + 1
                Red1 = myTable1.Rows(TekuciRed)
                KontoStari = CStr(Red1("Konto"))
                If vbooIspravka = False Then
                    If TekuciRed >= BrojRedova Then
                        BrisiFormu(19)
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
                ' Home always goes to row 0, and End to row BrojRedova - 1.
                TekuciRed = 0
                Red1 = myTable1.Rows(TekuciRed)
                KontoStari = CStr(Red1("Konto"))
                If TekuciRed >= BrojRedova Then Exit Sub
                PrikaziZapis(0)
                T1_Enter(StojiNaTB, e)
            Case Keys.End
                If vbooPostoji = False Then Exit Sub
                If TekuciRed < 0 Then Exit Sub
                TekuciRed = BrojRedova - 1
                Red1 = myTable1.Rows(TekuciRed)
                KontoStari = CStr(Red1("Konto"))
                If TekuciRed >= BrojRedova Then Exit Sub
                PrikaziZapis(0)
                T1_Enter(StojiNaTB, e)
            Case Keys.F1
                Select Case ImePolja
                    Case "T1" To PosTex

                End Select
            Case Keys.F2
                ' The current box is remembered in vintIndexTB before TRAZI runs.
                vintIndexTB = StojiNaTB
                TRAZI(e)
            Case Keys.F5
                Unos()
                T1_Enter(StojiNaTB, e)
            Case Keys.F6
                Ispravka()
                ' After Ispravka focus returns to the box stored in vintIndexTB.
                vintIndexTB.Focus()
            Case Keys.F7
                ' Removes a percentage of Zpp from T26, e.g. 120 with Zpp 20 gives 120 / 1.2 =
                ' 100.0000, and a zero or empty T26 is left alone.
                If Val(T26.Text) <> 0 Then T26.Text = Format((Val(T26.Text) / (1 + (Zpp / 100))), "0.0000")
                T1_Enter(StojiNaTB, e)
            Case Keys.F8
                ' The current box is stored before the dialog opens, and keys in other fields open
                ' nothing.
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
                    Case "T24"
                        frmMatArtikla.ShowDialog()
                End Select
                T1_Enter(StojiNaTB, e)
            Case Keys.F10
                MsgBox("Taster F10 za sada nema funkciju !", MsgBoxStyle.Information, "Obavestenje")
            Case Keys.F11
                If vbooPostoji = True Then
                    ' Deletion runs only for a document that CitajPromene found.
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
        ' Rows are chosen by firm, T1 and T2, with Val and CInt turning "12abc" into 12, and
        ' ordered by RB so row indexes follow RB.
        gSQL = "SELECT * FROM MagPri WHERE Firma =" & vlngSIFRA_FIRME & " AND Magacin =" & CInt(Val(T1.Text)) & " AND BrojDokumenta =" & CInt(Val(T2.Text)) & " ORDER BY RB"
        CitajTabelu1(myTable1, gSQL, " ")
        BrojRedova = BrojRedovaW1
        ' The last row becomes current, and with no rows TekuciRed is -1, which the navigation
        ' keys refuse to pass.
        TekuciRed = BrojRedova - 1
        Select Case BrojRedova
            Case Is < 1 'Smisljaj broj dokumenta
                ' With no rows the number is treated as a new document and Parametri runs.
                Parametri()
                vbooPostoji = False
            Case Else
                vbooPostoji = True
                ' Rows found for the number in PredlozenBroj mean it is already taken, so T2 is
                ' locked and input goes back to T1.
                If Val(T2.Text) = PredlozenBroj Then
                    MsgBox("Ovaj broj dokumenta je vec neko zauzeo  !", MsgBoxStyle.Information, "Obavestenje")
                    T2.Enabled = False : T1.Enabled = True
                    T1.Focus()
                    Exit Sub
                End If
                'Uzmi podatke iz Tabele za upisivanje u formu kao labele
                Red1 = myTable1.Rows(TekuciRed)
                ' The last row is shown as a whole document and its Konto is kept in KontoStari.
                KontoStari = CStr(Red1("Konto"))
                cmdNov.Enabled = True
                cmdIspravka.Enabled = True
                cmdStampa.Enabled = True
                PrikaziZapis(1)
                ' T2 is disabled and focus moves to IdiNaTxt so the loaded number cannot be
                ' changed there.
                StojiNaTB.Enabled = False
                IdiNaTxt.Enabled = True
                IdiNaTxt.Focus()
        End Select
    End Sub
End Class
