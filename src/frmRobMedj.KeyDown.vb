' Handles the keyboard for the document entry form's text boxes T1 to T15 and keeps shared form
' state (StojiNaTB, ImePolja, Red1, TekuciRed, BrojRedova, vbooPostoji, Proknjizen) in step. Enter
' checks the field it came from, looks up the typed code to fill the name labels, and calls Skok
' only when the check passes. Enter on T15 prices the line and saves it through UPISI. T2 must be
' confirmed first: CitajPromene loads the document's rows into myTable1 and sets vbooPostoji. Only
' then do PageUp, PageDown, Home and End move TekuciRed and redisplay rows through PrikaziZapis.
Option Strict Off
Option Explicit On
Imports System.Data.OleDb
Partial Public Class frmRobMedj
	Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' All fifteen boxes share this handler, and the sender's Name picks the branch. A box with no
    ''' Enter case (T11) goes to Case Else, and a box with no Escape case goes to Nazad.
    ''' </summary>
    Private Sub T1_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles T1.KeyDown, T2.KeyDown, T6.KeyDown, T5.KeyDown, T4.KeyDown, T3.KeyDown, T9.KeyDown, T8.KeyDown, T7.KeyDown, T10.KeyDown, T11.KeyDown, T15.KeyDown, T14.KeyDown, T13.KeyDown, T12.KeyDown
        StojiNaTB = CType(sender, TextBox)
        ImePolja = StojiNaTB.Name
        Select Case e.KeyCode
            Case Keys.Enter
                Select Case ImePolja
                    Case "T1"
                        ' Enter on T1 does nothing unless the text's numeric value equals
                        ' vlngSIFRA_RAC; for example, Val("12x") gives 12.
                        If Val(StojiNaTB.Text) <> vlngSIFRA_RAC Then Exit Sub ' za promenljive videti su MODUL
                        strSifra_cit = StojiNaTB.Text
                        MagCit()
                        Konto = Konto_mag
                        lbl2.Text = strNaziv_cit
                        ' Magacin changes only on a successful lookup, so Najveca below gets the
                        ' earlier Magacin when the code was not found.
                        If booPostoji_cit = True Then
                            Magacin = StojiNaTB.Text
                            Skok(StojiNaTB)
                        Else
                            StojiNaTB.Focus()
                        End If
                        Najveca(vTabela, Magacin)
                        ' After a successful lookup T1_Enter runs with T2 as its sender; otherwise
                        ' it runs with T1 again.
                        If booPostoji_cit Then StojiNaTB = T2
                        T1_Enter(StojiNaTB, e)
                    Case "T2"
                        If IsNumeric(Val(T2.Text)) = False Then Exit Sub
                        ' vbooPostoji is cleared first so that only CitajPromene decides whether
                        ' the document exists.
                        vbooPostoji = False
                        If Val(StojiNaTB.Text) > 0 Then
                            CitajPromene()
                            cmdNov.Enabled = True
                            ' Skok runs only for a new document; for an existing one CitajPromene
                            ' has already moved focus to IdiNaTxt.
                            If Not vbooPostoji Then Skok(StojiNaTB)
                        Else
                            StojiNaTB.Text = ""
                        End If
                    Case "T3"
                        ' Only in new-entry mode is the date prefilled with today; the year is
                        ' stored as four digits minus 2000, so years 2000 to 2099 give two digits.
                        If Not vbooIspravka Then
                            T4.Text = Today.Day
                            T5.Text = Today.Month
                            T6.Text = Today.Year - 2000
                        End If
                        Skok(StojiNaTB)
                    Case "T4"
                        ' Val of empty text is 0, so an empty day is rejected the same way as 0 or
                        ' 32.
                        If Val(StojiNaTB.Text) < 1 Or Val(StojiNaTB.Text) > 31 Then Exit Sub
                        Skok(StojiNaTB)
                    Case "T5"
                        If Val(StojiNaTB.Text) < 1 Or Val(StojiNaTB.Text) > 12 Then Exit Sub
                        Skok(StojiNaTB)
                    Case "T6"
                        ' The date text is built in month/day/two-digit-year order, and IsDate and
                        ' DateValue read it with the current culture's rules; a date later than
                        ' today keeps focus here.
                        DatKal1 = T5.Text & "/" & T4.Text & "/" & T6.Text
                        If Not IsDate(DatKal1) Then Exit Sub
                        If DateValue(DatKal1) > Today Then Exit Sub
                        T9.Text = Val(T5.Text)
                        ' With vNalog 1 the month is padded to two digits in T5 itself and
                        ' appended to the week number; for example, week 7 with month 2 gives T5
                        ' "02" and T9 "702".
                        If vNalog = 1 Then
                            If Val(T5.Text) < 10 Then T5.Text = "0" & Val(T5.Text)
                            T9.Text = DatePart("ww", DateValue(DatKal1)) & T5.Text
                        ElseIf vNalog = 2 Then
                            T9.Text = vBrojNalogaPrethodnogDokumenta
                        End If
                        Skok(StojiNaTB)
                    Case "T7"
                        ' A zero or non-numeric code is rejected; after a lookup the label shows
                        ' the result either way, but Skok runs only when the code exists.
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
                        If Val(StojiNaTB.Text) = 0 Then Exit Sub
                        strSifra_cit = StojiNaTB.Text
                        MagCit()
                        lbl5.Text = strNaziv_cit
                        ' Konto_mag set by this lookup goes to Konto_mag1, while Konto keeps the
                        ' value taken at T1.
                        Konto_mag1 = Konto_mag
                        If booPostoji_cit Then Skok(StojiNaTB)
                    Case "T12"
                        ' Any account code up to 10 characters, empty included, is passed to
                        ' KontoCit.
                        If Len(StojiNaTB.Text) > 10 Then Exit Sub
                        strSifra_cit = StojiNaTB.Text
                        KontoCit()
                        lbl3.Text = strNaziv_cit
                        If booPostoji_cit Then Skok(StojiNaTB)
                    Case "T13"
                        If Len(StojiNaTB.Text) = 0 Then Exit Sub
                        ' The article code is upper-cased in the box before the lookup, so ArtCit
                        ' and any later save see the upper-case form.
                        StojiNaTB.Text = UCase(StojiNaTB.Text)
                        strSifra_cit = StojiNaTB.Text
                        ArtCit()
                        lbl9.Text = strNaziv_cit
                        lbl10.Text = vstrJm
                        If booPostoji_cit Then
                            ' On success strSifra_cit is replaced by vintTb for TbCit, and PaziMag
                            ' takes the T1 value before CitCenu runs.
                            strSifra_cit = vintTb
                            TbCit()
                            Skok(StojiNaTB)
                            PaziMag = Val(T1.Text)
                            CitCenu()
                        End If
                    Case "T14"
                        If Val(StojiNaTB.Text) = 0 Then Exit Sub
                        Izgled(StojiNaTB.Name, 3)
                        Skok(StojiNaTB)
                    Case "T15"
                        If Val(StojiNaTB.Text) = 0 Then Exit Sub
                        Izgled(StojiNaTB.Name, 2)
                        StojiNaTB.BackColor = Color.White
                        ' The line value is quantity times price as two-decimal text; for example,
                        ' 3 and 12.5 give "37.50".
                        VpVrednost = Format(Val(T14.Text) * Val(StojiNaTB.Text), "0.00")
                        T16.Text = VpVrednost
                        If vRacInd1 = "MP" Then
                            If vstrPDV_FIRME <> "NE" Then
                                ' For MP with firm PDV the value is treated as gross: net = value
                                ' / (100 + sum of the four rates) × 100. For example, 120 with
                                ' rates 20, 0, 0, 0 gives 100.00 net and IznosP1 20.00; each share
                                ' is taken from the rounded net.
                                NFV = Format(VpVrednost / (100 + (pp(1) + pp(2) + pp(3) + pp(4))) * 100, "0.00")
                                IznosP1 = Format(NFV * pp(1) / 100, "0.00")
                                IznosP2 = Format(NFV * pp(2) / 100, "0.00")
                                IznosP3 = Format(NFV * pp(3) / 100, "0.00")
                                IznosP4 = Format(NFV * pp(4) / 100, "0.00")
                            End If
                        End If

                        ' UPISI runs whether or not the tax split above applied.
                        UPISI()
                    Case Else
                        Skok(StojiNaTB)
                End Select

            Case Keys.Escape
                Select Case ImePolja
                    ' Escape closes the form from T1, and from T2 only in correction mode; T3
                    ' ignores Escape, and T12 refuses it outside correction mode.
                    Case "T1"
                        Me.Close()
                    Case "T2"
                        If vbooIspravka Then
                            Me.Close()
                            Exit Sub
                        End If
                        Nazad(StojiNaTB)
                    Case "T12" ' konto
                        If vbooIspravka = False Then
                            MsgBox("Nema nazad", MsgBoxStyle.Information, "Uci u ispravku")
                            Exit Sub
                        End If
                        Nazad(StojiNaTB)
                    Case Is <> "T3"
                        Nazad(StojiNaTB)
                End Select

            Case Keys.PageUp
                ' Row moves need a loaded document; KontoStari is refreshed from each newly
                ' current row before PrikaziZapis(0) shows its header and item line.
                If Not vbooPostoji Then Exit Sub
                If TekuciRed - 1 < 0 Then Exit Sub
                TekuciRed = TekuciRed - 1
                Red1 = myTable1.Rows(TekuciRed)
                KontoStari = Red1.Item("Konto")
                PrikaziZapis(0)
                T1_Enter(StojiNaTB, e)
            Case Keys.PageDown
                If Not vbooPostoji Then Exit Sub
                ' The move stops at the last row, so TekuciRed stays within 0 to BrojRedova - 1.
                If (TekuciRed + 1) >= BrojRedova Then Exit Sub
                TekuciRed = TekuciRed + 1
                Red1 = myTable1.Rows(TekuciRed)
                KontoStari = Red1.Item("Konto")
                If vbooIspravka = False Then
                    If TekuciRed >= BrojRedova Then
                        BrisiFormu(13) ' vIndekSB=13 (brise sve od 1 do tb.text=tb13
                        vintIndexTB.Enabled = False
                        IdiNaTxt.Enabled = True
                        IdiNaTxt.Focus()
                        Exit Sub
                    End If
                End If
                PrikaziZapis(0)
                T1_Enter(StojiNaTB, e)
            Case Keys.Home
                If Not vbooPostoji Then Exit Sub
                If TekuciRed < 0 Then Exit Sub
                ' Home always goes to row 0, and End to BrojRedova - 1; BrojRedova is at least 1
                ' whenever vbooPostoji is True, as set in CitajPromene.
                TekuciRed = 0
                Red1 = myTable1.Rows(TekuciRed)
                KontoStari = Red1.Item("Konto")
                If TekuciRed >= BrojRedova Then Exit Sub
                PrikaziZapis(0)
                T1_Enter(StojiNaTB, e)
            Case Keys.End
                If Not vbooPostoji Then Exit Sub
                If TekuciRed < 0 Then Exit Sub
                TekuciRed = BrojRedova - 1
                Red1 = myTable1.Rows(TekuciRed)
                KontoStari = Red1.Item("Konto")
                If TekuciRed >= BrojRedova Then Exit Sub
                PrikaziZapis(0)
                T1_Enter(StojiNaTB, e)
            Case Keys.F1
                ' Only T13 starts a search on F1, an "A" search limited by the T12 account.
                ' Afterwards any non-empty IzabranaSifra is copied into whichever box has focus.
                Select Case ImePolja
                    Case "T13"
                        vintIndexTB = StojiNaTB
                        TRAZI1(e, "A", T12.Text)
                End Select
                If Len(IzabranaSifra) > 0 Then StojiNaTB.Text = IzabranaSifra
                T1_Enter(StojiNaTB, e)
            Case Keys.F2
                ' vintIndexTB records the current box before the search, so the chosen code and
                ' focus can return to it.
                vintIndexTB = StojiNaTB
                TRAZI(e)
            Case Keys.F5
                ' F5 and F6 switch mode through Unos and Ispravka and then focus vintIndexTB, so
                ' that box must already be set.
                Unos()
                vintIndexTB.Focus()
            Case Keys.F6
                Ispravka()
                vintIndexTB.Focus()
            Case Keys.F8
                ' Each F8 dialog is modal, and vintIndexTB is set first so focus returns to the
                ' calling box after ShowDialog.
                vintIndexTB = StojiNaTB
                Select Case ImePolja
                    Case "T1"
                        frmMatRac.ShowDialog()
                    Case "T7"
                        frmMatVp.ShowDialog()
                    Case "T8"
                        frmMatVd.ShowDialog()
                    Case "T10"
                        frmMatRac.ShowDialog()
                    Case "T12"
                        frmMatKonto.ShowDialog()
                    Case "T13"
                        frmMatArtikla.ShowDialog()
                End Select
                vintIndexTB.Focus()
            Case Keys.F10
                MsgBox("Taster F10 za sada nema funkciju !", MsgBoxStyle.Information, "Obavestenje")
            Case Keys.F11
                ' BrisiZapis is reached only when a document is loaded.
                If vbooPostoji Then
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
    ''' <summary>
    ''' Loads the rows of the document named by firm, T1 and T2, ordered by RB, and starts on the
    ''' last row. With no rows it calls Parametri and treats the number as new. With rows, the
    ''' proposed number PredlozenBroj is refused and focus goes back to T1. Otherwise the last row's
    ''' header is shown with PrikaziZapis(1), and T2 is locked.
    ''' </summary>
    Private Sub CitajPromene()
        ' T1 and T2 pass through Val and CInt, so each reaches the query as an integer; a value
        ' outside Integer range raises an overflow.
        gSQL = "SELECT * FROM RobMedj WHERE Firma =" & vlngSIFRA_FIRME & " AND Magacin =" & CInt(Val(T1.Text)) & " AND BrojDokumenta =" & CInt(Val(T2.Text)) & " ORDER BY RB"
        CitajTabelu1(myTable1, gSQL, " ")
        BrojRedova = BrojRedovaW1
        ' TekuciRed becomes -1 when nothing is found, and the Home and End keys check for that
        ' value.
        TekuciRed = BrojRedova - 1
        If BrojRedova < 1 Then
            Parametri()
            vbooPostoji = False
        Else
            vbooPostoji = True
            If Val(T2.Text) = PredlozenBroj Then
                MsgBox("Ovaj broj dokumenta je vec neko zauzeo  !", MsgBoxStyle.Information, "Obavestenje")
                T2.Enabled = False
                T1.Enabled = True
                T1.Focus()
                Exit Sub
            End If
            Red1 = myTable1.Rows(TekuciRed)
            KontoStari = Red1.Item("Konto") ' UNDO za konto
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
    ''' Copies Red1 into the boxes. Outside correction mode the header fields are filled and each
    ''' code is looked up again for its label. q = 0 also shows the item line (account, article,
    ''' quantity, price); any other q clears the item boxes.
    ''' </summary>
    Private Sub PrikaziZapis(ByVal q As Integer)
        If vbooPostoji = False Then Exit Sub
        Try
            With Red1
                ' Proknjizen is read from every displayed row, so UPISI's posted check follows the
                ' row on screen.
                Proknjizen = .Item("Proknjizen")
                If Not vbooIspravka Then
                    danmesgod(.Item("DatDokumenta"), dd, mm, gg)
                    DatKal1 = .Item("DatDokumenta")
                    T4.Text = dd
                    T5.Text = mm
                    T6.Text = gg
                    T3.Text = .Item("BrojDokDrugi").ToString
                    T8.Text = .Item("Vd")
                    strSifra_cit = T8.Text
                    VdCit()
                    lbl4.Text = strNaziv_cit
                    T9.Text = .Item("Nalog")
                    T7.Text = .Item("Vp")
                    strSifra_cit = T7.Text
                    VpCit()
                    lbl1.Text = strNaziv_cit
                    T10.Text = .Item("MagacinU")
                    strSifra_cit = T10.Text
                    MagCit()
                    Konto_mag1 = Konto_mag
                    lbl5.Text = strNaziv_cit
                    T11.Text = .Item("Otpremnica")
                    T12.Text = .Item("Konto")
                End If
                If q = 0 Then
                    T12.Text = .Item("Konto")
                    ' strIndikator_cit is cleared before the account lookup, which may depend on
                    ' it.
                    strIndikator_cit = ""
                    strSifra_cit = T12.Text
                    KontoCit()
                    lbl3.Text = strNaziv_cit
                    T13.Text = .Item("SifArtikla")
                    strSifra_cit = T13.Text
                    ArtCit()
                    lbl9.Text = strNaziv_cit
                    lbl10.Text = vstrJm
                    If booPostoji_cit Then
                        strSifra_cit = vintTb
                        TbCit()
                        PaziMag = Val(T1.Text)
                        CitCenu()
                    End If
                    T14.Text = .Item("Kolicina")
                    Izgled("T14", 3)
                    T15.Text = .Item("VpCena")
                    Izgled("T15", 2)
                Else
                    T13.Text = ""
                    T14.Text = ""
                    T15.Text = ""
                End If
            End With
        Catch exc As Exception
            ' Any read or lookup error resets vIspravkaGrid and closes the form; LabelRK and
            ' NalogGrid below still run after Close.
            vIspravkaGrid = False
            MessageBox.Show(exc.Message, "GRESKA", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button3)
            Close()
        End Try

        LabelRK.Text = BrojRedova
        NalogGrid()
    End Sub
    ''' <summary>
    ''' Saves the current line unless the row is posted, or unless correction mode has no loaded
    ''' document; both cases only show a message. After UpisiZapis focus goes to IdiNaTxt, and in
    ''' new-entry mode the item fields and article labels are cleared for the next line.
    ''' </summary>
    Private Sub UPISI()
        If Proknjizen Then
            MessageBox.Show("Ovaj dokument je proknjizen u glavnoj knjizi, ne mozete ga menjati!", _
            "UPOZORENJE", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button3)
            vintIndexTB.Focus()
            Exit Sub
        End If
        If (vbooIspravka = True) And (vbooPostoji = False) Then
            MsgBox("Promenite MOD F5/F6 !", vbInformation, "Upisivanje stavke")
            Exit Sub
        End If
        UpisiZapis()
        PosTxt.Enabled = False
        IdiNaTxt.Enabled = True
        IdiNaTxt.Focus()
        If vbooIspravka = False Then
            BrisiFormu(13)
            lbl9.Text = ""
            lbl10.Text = ""
        End If
    End Sub
End Class
