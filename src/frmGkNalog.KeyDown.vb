' Drives keyboard entry and browsing of rows of the GkNalog table, keyed by firm, Vd and Nalog,
' through text boxes T1 to T23 that all share one KeyDown handler. Enter checks the current box
' and then calls Skok, saves the line through UPISI, or loads the existing rows of the order
' through CitajPromene. PageUp, PageDown, Home and End move TekuciRed over myTable1 and redisplay
' the row through PrikaziZapis, while function keys start lookups, mode changes and deletion. The
' members share StojiNaTB, vbooPostoji, vbooIspravka, TekuciRed, BrojRedova and Red1. Navigation
' works only after Enter in T2 has run CitajPromene, because that call sets vbooPostoji,
' BrojRedova and Red1.
Partial Public Class frmGkNalog
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each box from T1 to T23 is routed here. StojiNaTB and ImePolja record the box that raised
    ''' the key, and a nested Select on ImePolja gives each key its meaning for that field. Boxes
    ''' that have no Enter case of their own fall to Case Else.
    ''' </summary>
    Private Sub T1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles T1.KeyDown, T2.KeyDown, T3.KeyDown, T4.KeyDown, T5.KeyDown, T6.KeyDown, T7.KeyDown, T8.KeyDown, T9.KeyDown, T10.KeyDown, T11.KeyDown, T12.KeyDown, T13.KeyDown, T14.KeyDown, T15.KeyDown, T16.KeyDown, T17.KeyDown, T18.KeyDown, T19.KeyDown, T20.KeyDown, T21.KeyDown, T22.KeyDown, T23.KeyDown
        StojiNaTB = CType(sender, TextBox)
        ImePolja = StojiNaTB.Name
        Select Case e.KeyCode
            Case Keys.Enter
                Select Case ImePolja
                    Case "T1"
                        ' VdCit takes the code from strSifra_cit and reports the name in
                        ' strNaziv_cit and whether it was found in booPostoji_cit. An unknown code
                        ' keeps focus on T1, and T1_Enter runs in either case.
                        strSifra_cit = StojiNaTB.Text
                        VdCit()
                        txtVd.Text = strNaziv_cit
                        If booPostoji_cit = True Then
                            Skok(StojiNaTB)
                        Else
                            StojiNaTB.Focus()
                        End If
                        T1_Enter(StojiNaTB, e)
                    Case "T2"
                        If Not IsNumeric(Val(T1.Text)) Then Exit Sub
                        ' Reset here so that a flag left from an earlier order cannot steer the
                        ' branch below or the navigation keys.
                        vbooPostoji = False
                        ' A zero, empty or non-numeric order number empties the box. When rows
                        ' exist, CitajPromene has already moved focus to IdiNaTxt, so Skok is
                        ' called only for a new order.
                        If Val(StojiNaTB.Text) > 0 Then
                            CitajPromene()
                            cmdNov.Enabled = True
                            If vbooPostoji = True Then
                            Else
                                Skok(StojiNaTB)
                            End If
                        Else
                            StojiNaTB.Text = ""

                        End If
                    Case "T3"
                        ' The day must be 1 to 31, otherwise the key is ignored and the cursor
                        ' stays. The real calendar check waits until T5.
                        If Val(StojiNaTB.Text) < 1 Or Val(StojiNaTB.Text) > 31 Then Exit Sub
                        Skok(StojiNaTB)
                    Case "T4"
                        If Val(StojiNaTB.Text) < 1 Or Val(StojiNaTB.Text) > 12 Then Exit Sub
                        ' Leaving the month box prefills the year with vlngGODINA.
                        T5.Text = vlngGODINA
                        Skok(StojiNaTB)
                    Case "T5"
                        ' The date is built month first, for example T3=5 and T4=3 give "3/5/"
                        ' followed by the year. IsDate and DateValue read such a string by the
                        ' current culture.
                        DatKal1 = T4.Text & "/" & T3.Text & "/" & T5.Text
                        If Not IsDate(DatKal1) Then Exit Sub
                        ' A future date blocks the step. A year other than vlngGODINA only shows a
                        ' warning, and Skok still runs.
                        If CDate(DateValue(DatKal1)) > CDate(Today) Then Exit Sub
                        If Not Val(T5.Text) = vlngGODINA Then
                            MsgBox("Nije dobra godina", MsgBoxStyle.Information, "PROVERITE !")

                        End If
                        Skok(StojiNaTB)
                    Case "T6"
                        ' An empty konto is ignored. An unknown konto, where booPostoji_cit is
                        ' False, leaves the cursor in T6 with whatever name KontoCit reported.
                        If Len(StojiNaTB.Text) < 1 Then Exit Sub
                        strSifra_cit = StojiNaTB.Text
                        KontoCit()
                        txtKonto.Text = strNaziv_cit
                        If booPostoji_cit = True Then
                            Skok(StojiNaTB)
                        End If
                    Case "T9"
                        ' Izgled(..., 2) is applied before moving on. The same call formats T10
                        ' and T23 here, and T9 and T10 in PrikaziZapis.
                        Izgled("T9", 2)
                        Skok(StojiNaTB)
                    Case "T10"
                        DatKal2 = ""
                        DatKal3 = ""

                        ' A line needs a nonzero amount in T9 or T10; when both are zero the
                        ' cursor stays.
                        If Val(StojiNaTB.Text) = 0 And Val(T9.Text) = 0 Then Exit Sub
                        ' When vIndAnal is 1, entry goes on to the partner fields from T11; any
                        ' other value saves the line now, disables T10 and returns to T6 for the
                        ' next line. On the first path a nonzero T9 empties T10, so T9=100 and
                        ' T10=50 keeps 100 and clears T10.
                        If vIndAnal = 1 Then
                            Izgled("T10", 2)
                            Skok(StojiNaTB)
                            If Val(T9.Text) <> 0 Then
                                T10.Text = ""
                            End If
                        Else
                            Izgled("T10", 2)
                            UPISI()
                            StojiNaTB.Enabled = False
                            T6.Enabled = True
                            T6.Focus()
                        End If
                    Case "T11"
                        If Val(StojiNaTB.Text) = 0 Then Exit Sub
                        strSifra_cit = StojiNaTB.Text
                        KomitentCit()
                        If booPostoji_cit = True Then
                            ' Once the partner is found and the document day is empty, the
                            ' document date T12 to T14 takes the order date from T3 to T5.
                            If Val(T12.Text) = 0 Then
                                T12.Text = T3.Text
                                T13.Text = T4.Text
                                T14.Text = T5.Text
                            End If
                            Skok(StojiNaTB)
                            txtKomitent.Text = strNaziv_cit
                        Else
                            StojiNaTB.Focus()
                        End If
                    Case "T12"
                        If Val(StojiNaTB.Text) < 1 Or Val(StojiNaTB.Text) > 31 Then Exit Sub
                        Skok(StojiNaTB)

                    Case "T13"
                        If Val(StojiNaTB.Text) < 1 Or Val(StojiNaTB.Text) > 12 Then Exit Sub
                        Skok(StojiNaTB)
                    Case "T14"
                        ' Same month-first assembly as in T5. The document date may not lie in the
                        ' future, but there is no year warning here.
                        DatKal2 = T13.Text & "/" & T12.Text & "/" & T14.Text

                        If Not IsDate(DatKal2) Then Exit Sub
                        If CDate(DateValue(DatKal2)) > CDate(Today) Then Exit Sub
                        Skok(StojiNaTB)
                    Case "T16"
                        ' The due date is optional: an empty or zero day or month passes straight
                        ' on, and any other value must be in range.
                        If Val(StojiNaTB.Text) > 0 Then
                            If Val(StojiNaTB.Text) < 1 Or Val(StojiNaTB.Text) > 31 Then Exit Sub
                        End If
                        Skok(StojiNaTB)
                    Case "T17"
                        If Val(StojiNaTB.Text) > 0 Then
                            If Val(StojiNaTB.Text) < 1 Or Val(StojiNaTB.Text) > 12 Then Exit Sub
                        End If
                        Skok(StojiNaTB)
                    Case "T18"
                        DatKal3 = ""
                        ' DatKal3 is built only for a positive year and must then be a valid date.
                        ' Unlike the other dates, it has no future limit.
                        If Val(StojiNaTB.Text) > 0 Then
                            DatKal3 = T17.Text & "/" & T16.Text & "/" & T18.Text

                            If Not IsDate(DatKal3) Then Exit Sub
                        End If
                        Skok(StojiNaTB)
                    Case "T19"
                        ' When vIndAnalv is 1, entry goes on to the currency fields T20 to T23.
                        ' Otherwise the line is saved here and the cursor returns to T9 for the
                        ' next amount.
                        If vIndAnalv = 1 Then
                            Skok(StojiNaTB)
                        Else
                            UPISI()
                            T9.Enabled = True
                            T9.Focus()
                        End If

                    Case "T20"
                        If Val(StojiNaTB.Text) = 0 Then Exit Sub
                        Skok(StojiNaTB)
                    Case "T22"
                        ' A nonzero T21 empties T22, the same one-sided rule as for T9 and T10.
                        If Val(T21.Text) <> 0 Then
                            T22.Text = ""
                        End If
                        Skok(StojiNaTB)
                    Case "T23"
                        ' Last field: it is formatted, its colour is reset, the line is saved, and
                        ' the cursor goes back to T9.
                        Izgled(StojiNaTB.Name, 2)
                        StojiNaTB.BackColor = Color.White
                        UPISI()
                        StojiNaTB.Enabled = False
                        T9.Enabled = True
                        T9.Focus()
                    Case Else
                        ' ******************* mora zbog svih ENTER promena 
                        Skok(StojiNaTB)
                End Select

                ' ******************* dotle *****************
            Case Keys.Escape
                ' In T1 Escape closes the form, and in T3 it does nothing. In T2 it closes only in
                ' correction mode. In T6 it is refused with a message in entry mode. Every other
                ' box calls Nazad.
                Select Case ImePolja
                    Case "T1"
                        Me.Close()
                    Case "T2"
                        If vbooIspravka = True Then
                            Me.Close()
                        Else
                            Nazad(StojiNaTB)
                        End If
                    Case "T6"
                        If vbooIspravka = False Then
                            MsgBox("Nema nazad", MsgBoxStyle.Information, "Uci u ispravku")
                        Else
                            Nazad(StojiNaTB)
                        End If
                    Case Else
                        If Not ImePolja = "T3" Then
                            Nazad(StojiNaTB)
                        End If

                End Select
            Case Keys.PageUp
                ' Navigation acts only after CitajPromene has found rows. It keeps TekuciRed
                ' within 0 to BrojRedova-1, sets Red1 and shows the whole line with
                ' PrikaziZapis(0).
                If vbooPostoji Then
                    If TekuciRed - 1 < 0 Then
                        Exit Sub
                    Else
                        TekuciRed = TekuciRed - 1
                        Red1 = myTable1.Rows.Item(TekuciRed)
                        PrikaziZapis(0)
                        T1_Enter(StojiNaTB, e)
                    End If
                End If
            Case Keys.PageDown
                If vbooPostoji Then
                    ' With BrojRedova=3 and TekuciRed=2, PageDown leaves the cursor on the last
                    ' row.
                    If TekuciRed + 1 >= BrojRedova Then
                        Exit Sub
                    Else
                        TekuciRed = TekuciRed + 1
                        Red1 = myTable1.Rows.Item(TekuciRed)
                        If Not vbooIspravka Then
                            If TekuciRed >= BrojRedova Then
                                BrisiFormu(13)
                                vintIndexTB.Enabled = False
                                IdiNaTxt.Enabled = True
                                IdiNaTxt.Focus()
                                Exit Sub
                            End If
                        End If
                        PrikaziZapis(0)
                        T1_Enter(StojiNaTB, e)
                    End If
                End If

            Case Keys.Home
                If vbooPostoji Then
                    If TekuciRed < 0 Then
                        Exit Sub
                    Else
                        ' Home always jumps to row 0, and End always jumps to row BrojRedova-1.
                        TekuciRed = 0
                        Red1 = myTable1.Rows.Item(TekuciRed)
                        If TekuciRed >= BrojRedova Then Exit Sub
                        PrikaziZapis(0)
                        T1_Enter(StojiNaTB, e)
                    End If
                End If
            Case Keys.End
                If vbooPostoji Then
                    If TekuciRed < 0 Then
                        Exit Sub
                    Else
                        TekuciRed = BrojRedova - 1
                        Red1 = myTable1.Rows.Item(TekuciRed)
                        If TekuciRed >= BrojRedova Then Exit Sub
                        PrikaziZapis(0)
                        T1_Enter(StojiNaTB, e)
                    End If
                End If

            Case Keys.F1
                Select Case ImePolja
                    Case "T11"

                        ' The current box is recorded in vintIndexTB. The partner lookup gets "K"
                        ' and the konto from T6.
                        vintIndexTB = StojiNaTB

                        TRAZI1(e, "K", T6.Text)

                End Select
                ' After the Select, any non-empty IzabranaSifra is copied into the current box,
                ' whichever field has focus.
                If Len(IzabranaSifra) > 0 Then StojiNaTB.Text = IzabranaSifra
                T1_Enter(StojiNaTB, e)
            Case Keys.F2
                vintIndexTB = StojiNaTB

                TRAZI(e)
            Case Keys.F4
                vintIndexTB = StojiNaTB
                Select Case ImePolja
                    Case "T11"
                        ' F4 in the partner field drops the partner part: it sets zeros and
                        ' empties, saves the line without it, disables T11 and focuses T6.
                        T11.Text = 0
                        T12.Text = ""
                        T13.Text = ""
                        T14.Text = ""
                        T15.Text = ""
                        T16.Text = ""
                        T17.Text = ""
                        T18.Text = ""
                        T19.Text = ""
                        T20.Text = 0
                        T21.Text = 0
                        T22.Text = 0
                        T23.Text = 0
                        UPISI()
                        StojiNaTB.Enabled = False
                        T6.Enabled = True
                        T6.Focus()
                End Select

            Case Keys.F5
                ' F5 and F6 change the mode through Unos and Ispravka, then focus vintIndexTB. F1,
                ' F2, F4, F7 and F8 set that box here, so it must already refer to a box.
                Unos()
                vintIndexTB.Focus()
            Case Keys.F6
                Ispravka()
                vintIndexTB.Focus()
            Case Keys.F7
                vintIndexTB = StojiNaTB
                Select Case ImePolja
                    Case "T2"
                        ' F7 in T2 asks NajveciNalog about GkKartica for this Vd and proposes the
                        ' number it leaves in PredlozenBroj.
                        NajveciNalog("GkKartica", CLng(Val(T1.Text)))
                        T2.Text = PredlozenBroj
                        T1_Enter(StojiNaTB, e)
                End Select
            Case Keys.F8
                vintIndexTB = StojiNaTB
                Select Case ImePolja
                    Case "T1"
                        ' Opens frmMatVd, frmMatKonto or frmMatKomitent modally for the field;
                        ' focus returns to vintIndexTB after the dialog closes.
                        frmMatVd.ShowDialog()
                    Case "T6"
                        frmMatKonto.ShowDialog()
                    Case "T11"
                        frmMatKomitent.ShowDialog()
                End Select
                vintIndexTB.Focus()
            Case Keys.F10
                MsgBox("Taster F10 za sada nema funkciju !", MsgBoxStyle.Information, "Obavestenje")
            Case Keys.F11
                ' F11 deletes only when rows are loaded; otherwise it shows a message.
                If vbooPostoji = True Then
                    BrisiZapis()
                Else
                    MsgBox("KOMITENT ne postoji!", MsgBoxStyle.Information, "Brisanje komitenta")
                End If
            Case Keys.F12
                Select Case ImePolja
                    Case "T1" To PosTex
                End Select

        End Select

    End Sub

    Private Sub CitajPromene()

        ' The firm comes from vlngSIFRA_FIRME, and Vd and Nalog are forced to integers through
        ' CInt(Val(...)), so "12a" becomes 12. Rows are sorted by RB, so the last one has the
        ' highest RB.
        gSQL = "SELECT * FROM GkNalog WHERE Firma =" & vlngSIFRA_FIRME & " AND Vd =" & CInt(Val(T1.Text)) & " AND Nalog =" & CInt(Val(T2.Text)) & " ORDER BY RB"

        CitajTabelu1(myTable1, gSQL, " ")

        ' BrojRedovaW1 holds the count left by CitajTabelu1. NoviRed equals the count, the index a
        ' new row would take, and TekuciRed points at the last row.
        BrojRedova = BrojRedovaW1
        NoviRed = BrojRedova
        TekuciRed = BrojRedova - 1
        ' With no rows vbooPostoji is False, and Enter in T2 then calls Skok.
        If BrojRedova < 1 Then
            vbooPostoji = False
        Else
            vbooPostoji = True
            Red1 = myTable1.Rows.Item(TekuciRed)
            cmdNov.Enabled = True
            cmdIspravka.Enabled = True
            cmdStampa.Enabled = True
            cmdZbirni.Enabled = True
            ' PrikaziZapis(1) shows only the order date, and only outside correction mode. It
            ' empties the grid text and T21 to T23 but leaves the line fields alone. T2 is then
            ' disabled and the cursor moves to IdiNaTxt.
            PrikaziZapis(1)
            StojiNaTB.Enabled = False
            IdiNaTxt.Enabled = True
            IdiNaTxt.Focus()
        End If
    End Sub

    ''' <summary>
    ''' q=0 shows the whole line from Red1, as navigation does, and any other q gives the
    ''' header-only view. Both paths refresh LabelRK, the grid and the totals.
    ''' </summary>
    Private Sub PrikaziZapis(ByVal q As Integer)
        Dim dr As DataRow
        If Not vbooPostoji Then Exit Sub
        Try
            dr = Red1
            ' In correction mode the order date boxes keep what was typed.
            If Not vbooIspravka Then

                danmesgod(dr("DatumNal"), dd, mm, gg)
                DatKal1 = dr("DatumNal")
                T3.Text = dd
                T4.Text = mm
                T5.Text = gg
            End If
            If q = 0 Then

                ' The konto name is looked up again through KontoCit after strIndikator_cit has
                ' been cleared.
                T6.Text = dr("Konto")
                strIndikator_cit = ""
                strSifra_cit = T6.Text
                KontoCit()
                txtKonto.Text = strNaziv_cit

                T7.Text = dr("Pkonto")
                T8.Text = dr("Opis")
                T9.Text = dr("Dug")

                Izgled(T9.Name, 2)
                T10.Text = dr("Pot")
                Izgled(T10.Name, 2)
                T11.Text = Val(dr("SifAnal"))
                txtKomitent.Text = ""
                ' The partner part is filled only when SifAnal gives a positive number. Otherwise
                ' its fields are reset, with the currency amounts set to "0.00".
                If Val(T11.Text) > 0 Then
                    strSifra_cit = T11.Text
                    KomitentCit()
                    txtKomitent.Text = strNaziv_cit
                    ' DatumDok and DatumVal may be null. Each is read only when present; a null
                    ' one empties its fields, so no date of the line shown before stays.
                    If Not IsDBNull(dr("DatumDok")) Then
                        danmesgod(dr("DatumDok"), dd, mm, gg)
                        DatKal2 = dr("DatumDok")
                        T12.Text = dd
                        T13.Text = mm
                        T14.Text = gg
                    Else
                        DatKal2 = ""
                        T12.Text = ""
                        T13.Text = ""
                        T14.Text = ""
                    End If
                    T15.Text = dr("BrDok")

                    If Not IsDBNull(dr("DatumVal")) Then
                        danmesgod(dr("DatumVal"), dd, mm, gg)
                        DatKal3 = dr("DatumVal")
                        T16.Text = dd
                        T17.Text = mm
                        T18.Text = gg
                    Else
                        DatKal3 = ""
                        T16.Text = ""
                        T17.Text = ""
                        T18.Text = ""
                    End If
                    T19.Text = dr("ProtuStav")
                    T20.Text = dr("SifVal")
                    T21.Text = dr("ValDug")
                    T22.Text = dr("ValPot")
                    T23.Text = dr("Kurs")
                Else
                    T12.Text = ""
                    T13.Text = ""
                    T14.Text = ""
                    T15.Text = ""
                    T16.Text = ""
                    T17.Text = ""
                    T18.Text = ""
                    T19.Text = ""
                    T20.Text = ""
                    T21.Text = "0.00"
                    T22.Text = "0.00"
                    T23.Text = "0.00"
                End If
            Else
                DataGridView1.Text = ""
                T21.Text = ""
                T22.Text = ""
                T23.Text = ""

            End If
            dr = Nothing
        Catch ex As Exception
            ' On an error vIspravkaGrid becomes False, a message is shown and the form closes.
            ' Close does not end the method, so the three calls after Try still run.
            vIspravkaGrid = False

            MessageBox.Show(ex.Message, "GRESKA", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button3)
            Me.Close()
        Finally
        End Try
        LabelRK.Text = BrojRedova
        NalogGrid()
        ZbirUKUPNO()
    End Sub

    ''' <summary>
    ''' Saves the current line through UpisiZapis. It refuses with a message when correction mode is
    ''' on but no rows are loaded.
    ''' </summary>
    Private Sub UPISI()
        Dim NazivKon As String
        Dim NazivFirme As String
        If vbooIspravka = True And vbooPostoji = False Then
            MsgBox("Promenite MOD F5/F6 !", MsgBoxStyle.Information, "Upisivanje stavke")
        Else
            ' The captions are read before saving and written back afterwards, so the same names
            ' show after UpisiZapis and BrisiFormu(9) have run.
            NazivKon = txtKonto.Text
            NazivFirme = txtVd.Text

            UpisiZapis()

            ' Only in entry mode are the fields cleared with BrisiFormu(9) and T7 for the next
            ' line; correction mode keeps the values.
            If Not vbooIspravka Then
                BrisiFormu(9)
                T7.Text = ""

            End If

            txtFirma.Text = vstrIME_FIRME
            txtKonto.Text = NazivKon
            txtVd.Text = NazivFirme
            ' Totals are recomputed after each save.
            ZbirUKUPNO()
        End If
    End Sub
End Class
