' Handles keyboard input for a document-entry form whose eighteen text boxes, T1 to T18, hold a
' warehouse, a document number, a date, codes, an article and its quantities and amounts. Enter
' validates the current box and then calls Skok to move forward, and Escape calls Nazad to move
' back. PageUp, PageDown, Home and End step through the rows that CitajPromene loaded into
' myTable1, and each step redraws the form through PrikaziZapis. Function keys start search, entry
' and edit modes, master-data dialogs and deletion. In the last box, Enter computes the amounts
' and saves the line through UPISI. Form-level state ties these together: StojiNaTB, TekuciRed,
' BrojRedova, Red1, vbooPostoji, vbooIspravka and Proknjizen.
Option Strict Off
Option Explicit On
Partial Public Class frmRobOstalo
	Inherits System.Windows.Forms.Form

    Private Sub T1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles T16.KeyDown, T15.KeyDown, T14.KeyDown, T10.KeyDown, T13.KeyDown, T11.KeyDown, T12.KeyDown, T9.KeyDown, T8.KeyDown, T7.KeyDown, T2.KeyDown, T1.KeyDown, T6.KeyDown, T5.KeyDown, T4.KeyDown, T3.KeyDown, T17.KeyDown, T18.KeyDown
        ' The sender is stored in form-level fields so that Skok, Nazad, T1_Enter and the
        ' function-key branches all act on the box that raised the key.
        StojiNaTB = sender
        ImePolja = StojiNaTB.Name

        Dim KeyCode As System.Windows.Forms.Keys = e.KeyCode
        If KeyCode = System.Windows.Forms.Keys.Return Then 'RETURN 13
            Select Case ImePolja
                Case "T1"
                    ' Only a warehouse value equal to vlngSIFRA_RAC is accepted. The lookup then
                    ' returns its name in strNaziv_cit and its existence in booPostoji_cit, which
                    ' the next lines read.
                    If Val(StojiNaTB.Text) <> vlngSIFRA_RAC Then Exit Sub
                    strSifra_cit = StojiNaTB.Text
                    MagCit()
                    Konto = Konto_mag
                    lbl2.Text = strNaziv_cit
                    If booPostoji_cit = True Then
                        Magacin = StojiNaTB.Text
                        Skok(StojiNaTB)
                    Else
                        StojiNaTB.Focus()
                    End If
                    ' Najveca runs whether or not the warehouse was found. If it was found,
                    ' StojiNaTB is moved to T2 first, so T1_Enter acts on the document-number box.
                    Najveca(vTabela, Magacin)
                    If booPostoji_cit = True Then StojiNaTB = T2
                    T1_Enter(StojiNaTB, e)
                Case "T2"
                    If IsNumeric(Val(T1.Text)) = False Then Exit Sub
                    vbooPostoji = False
                    ' A positive number loads any existing lines. If none are found, vbooPostoji
                    ' stays False and focus moves forward, so a new document can be entered. Zero
                    ' or negative input clears the box.
                    If Val(StojiNaTB.Text) > 0 Then
                        CitajPromene()
                        cmdNov.Enabled = True
                        If vbooPostoji = False Then Skok(StojiNaTB)
                    Else
                        StojiNaTB.Text = ""
                    End If

                Case "T3"
                    ' In entry mode, the date boxes are prefilled with today's date. The year is
                    ' reduced to two digits, so 2024 becomes 24.
                    If vbooIspravka = False Then
                        T4.Text = System.DateTime.Today.Day
                        T5.Text = System.DateTime.Today.Month
                        T6.Text = System.DateTime.Today.Year - 2000
                    End If
                    Skok(StojiNaTB)
                Case "T4"
                    If Val(StojiNaTB.Text) < 1 Or Val(StojiNaTB.Text) > 31 Then Exit Sub
                    Skok(StojiNaTB)
                Case "T5"
                    If Val(StojiNaTB.Text) < 1 Or Val(StojiNaTB.Text) > 12 Then Exit Sub
                    Skok(StojiNaTB)
                Case "T6"
                    ' The date is built in month/day/year order. For example, T5=3, T4=7 and T6=24
                    ' give "3/7/24", and the whole chain stops if IsDate rejects it.
                    DatKal1 = T5.Text & "/" & T4.Text & "/" & T6.Text
                    If Not IsDate(DatKal1) Then Exit Sub
                    T9.Text = Val(T5.Text)
                    ' When vNalog is 1, the order number is the week of the year followed by a
                    ' two-digit month. Week 10 of March gives "10" & "03" = "1003". When vNalog is
                    ' 2, the previous document's order number is copied.
                    If vNalog = 1 Then
                        If Val(T5.Text) < 10 Then T5.Text = "0" & Val(T5.Text)
                        T9.Text = DatePart("ww", DateValue(DatKal1)) & T5.Text
                    ElseIf vNalog = 2 Then
                        T9.Text = vBrojNalogaPrethodnogDokumenta
                    End If
                    Skok(StojiNaTB)
                Case "T7"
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
                    If Val(StojiNaTB.Text) <> 0 Then
                        strSifra_cit = StojiNaTB.Text
                        KomitentCit()
                        lbl5.Text = strNaziv_cit
                        If booPostoji_cit = True Then Skok(StojiNaTB)
                    Else
                        Skok(StojiNaTB)
                    End If


                Case "T12"
                    If Len(StojiNaTB.Text) < 1 Then Exit Sub
                    strSifra_cit = StojiNaTB.Text
                    KontoCit()
                    lbl3.Text = strNaziv_cit
                    If booPostoji_cit = True Then Skok(StojiNaTB)
                Case "T13"
                    If Len(StojiNaTB.Text) = 0 Then Exit Sub
                    ' Article codes are upper-cased before lookup. When the article exists, its
                    ' tax group vintTb is read, PaziMag is set to the warehouse in T1, and CitCenu
                    ' fetches the price.
                    StojiNaTB.Text = UCase(StojiNaTB.Text)
                    strSifra_cit = StojiNaTB.Text
                    ArtCit()
                    lbl9.Text = strNaziv_cit
                    lbl10.Text = vstrJm
                    If booPostoji_cit = True Then
                        strSifra_cit = vintTb
                        TbCit()
                        Skok(StojiNaTB)
                        PaziMag = Val(T1.Text)
                        CitCenu()
                    End If

                Case "T14"
                    Izgled(StojiNaTB.Name, 3)
                    Skok(StojiNaTB)
                Case "T15"
                    ' A line holds either an input quantity in T14 or an output quantity in T15,
                    ' so T15 is cleared whenever T14 is nonzero.
                    If Val(T14.Text) <> 0 Then T15.Text = ""
                    Izgled(StojiNaTB.Name, 3)
                    Skok(StojiNaTB)
                Case "T16"
                    Izgled(StojiNaTB.Name, 2)
                    ' Amounts are quantity times price, formatted to two decimals. For example,
                    ' T14=4 and T16=2.5 give T17="10.00" and T18="0.00" when T15 is empty.
                    T18.Text = Format(Val(T15.Text) * Val(T16.Text), "0.00")
                    T17.Text = Format(Val(T14.Text) * Val(T16.Text), "0.00")
                    Skok(StojiNaTB)
                Case "T17"
                    Izgled(StojiNaTB.Name, 2)
                    Skok(StojiNaTB)
                    ' Entering a debit amount back-computes the price. For example, T17=10 and
                    ' T14=4 give T16="2.50". The check on T14 avoids division by zero.
                    If Val(T14.Text) <> 0 Then T16.Text = Format(Val(T17.Text) / Val(T14.Text), "0.00")
                Case "T18"
                    ' As with the quantities, only one of debit and credit is kept, so T18 is
                    ' blanked when T17 is nonzero. The price is then recomputed from T18 and T15,
                    ' and the line is saved.
                    If Val(T17.Text) <> 0 Then T18.Text = ""
                    If Val(T15.Text) <> 0 Then T16.Text = Format(Val(T18.Text) / Val(T15.Text), "0.00")
                    Izgled(StojiNaTB.Name, 2)
                    StojiNaTB.BackColor = Color.White
                    UPISI()
                Case Else
                    Skok(StojiNaTB)
            End Select
        ElseIf KeyCode = System.Windows.Forms.Keys.Escape Then ' ESC 27
            ' Escape on T1 closes the form. On T2 it closes only in edit mode. On T12 in entry
            ' mode it shows a message instead of stepping back. T3 does nothing, and every other
            ' box steps back.
            Select Case ImePolja
                Case "T1"
                    Close()
                Case "T2"
                    If vbooIspravka = True Then
                        Close()
                    Else
                        Nazad(StojiNaTB)
                    End If
                Case "T12"
                    If vbooIspravka = False Then
                        MsgBox("Nema nazad", MsgBoxStyle.Information, "Uci u ispravku")
                    Else
                        Nazad(StojiNaTB)
                    End If
                Case Is <> "T3"
                    Nazad(StojiNaTB)
            End Select

        ElseIf KeyCode = System.Windows.Forms.Keys.PageUp Then  'PGUP 33 '17.5.2010
            ' Record navigation needs loaded rows, signalled by vbooPostoji. KontoStari keeps the
            ' row's account as read before the form is redrawn with item fields (q=0).
            If vbooPostoji = False Then Exit Sub
            If TekuciRed - 1 < 0 Then Exit Sub
            TekuciRed = TekuciRed - 1
            Red1 = myTable1.Rows(TekuciRed)
            KontoStari = Red1.Item("Konto")
            PrikaziZapis(0)
            T1_Enter(StojiNaTB, e)

        ElseIf KeyCode = System.Windows.Forms.Keys.PageDown Then 'PGDN 34 '17.5.2010
            If vbooPostoji = False Then Exit Sub
            ' PageDown stops at the last row, index BrojRedova - 1. With 5 rows, TekuciRed 4
            ' cannot advance.
            If TekuciRed + 1 >= BrojRedova Then Exit Sub
            TekuciRed = TekuciRed + 1
            Red1 = myTable1.Rows(TekuciRed)
            KontoStari = Red1.Item("Konto")
            If vbooIspravka = False Then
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

        ElseIf KeyCode = System.Windows.Forms.Keys.Home Then  'Home 36  '17.5.2010
            If vbooPostoji = False Then Exit Sub
            If TekuciRed < 0 Then Exit Sub
            TekuciRed = 0
            Red1 = myTable1.Rows(TekuciRed)
            KontoStari = Red1.Item("Konto")
            If TekuciRed >= BrojRedova Then Exit Sub
            PrikaziZapis(0)
            T1_Enter(StojiNaTB, e)
        ElseIf KeyCode = System.Windows.Forms.Keys.End Then  'End 35 '17.5.2010
            If vbooPostoji = False Then Exit Sub
            If TekuciRed < 0 Then Exit Sub
            ' End jumps to the last row. With BrojRedova=5, TekuciRed becomes 4.
            TekuciRed = BrojRedova - 1
            Red1 = myTable1.Rows(TekuciRed)
            KontoStari = Red1.Item("Konto")
            If TekuciRed >= BrojRedova Then Exit Sub
            PrikaziZapis(0)
            T1_Enter(StojiNaTB, e)

        ElseIf KeyCode = System.Windows.Forms.Keys.F1 Then  'F1 112
            Select Case ImePolja
                ' F1 searches only from the article box, passing "A" and the current account in
                ' T12.
                Case "T13"
                    vintIndexTB = StojiNaTB
                    TRAZI1(e, "A", T12.Text)
            End Select
        ElseIf KeyCode = System.Windows.Forms.Keys.F2 Then 'F2 113
            ' vintIndexTB records the box to return focus to after the search, the F5/F6 mode
            ' switches and the F8 dialogs.
            vintIndexTB = StojiNaTB
            TRAZI(e)

        ElseIf KeyCode = System.Windows.Forms.Keys.F5 Then 'F5 116
            Unos()
            vintIndexTB.Focus()
        ElseIf KeyCode = System.Windows.Forms.Keys.F6 Then 'F6 117
            Ispravka()
            vintIndexTB.Focus()
        ElseIf KeyCode = System.Windows.Forms.Keys.F8 Then 'F8 119
            vintIndexTB = StojiNaTB
            Select Case ImePolja
                ' F8 opens the master-data dialog that matches the current code box. Boxes not
                ' listed here only get focus back.
                Case "T1"
                    frmMatRac.ShowDialog()
                Case "T7"
                    frmMatVp.ShowDialog()
                Case "T8"
                    frmMatVd.ShowDialog()
                Case "T10"
                    frmMatKomitent.ShowDialog()
                Case "T12"
                    frmMatKonto.ShowDialog()
                Case "T13"
                    frmMatArtikla.ShowDialog()
            End Select
            vintIndexTB.Focus()
        ElseIf KeyCode = System.Windows.Forms.Keys.F10 Then 'F10 121
            MsgBox("Taster F10 za sada nema funkciju !", MsgBoxStyle.Information, "Obavestenje")
        ElseIf KeyCode = System.Windows.Forms.Keys.F11 Then 'F11 122
            ' Deletion is offered only when the document's rows were loaded.
            If vbooPostoji = True Then
                BrisiZapis()
            Else
                MsgBox("KOMITENT ne postoji!", MsgBoxStyle.Information, "Brisanje komitenta")
            End If
        ElseIf KeyCode = System.Windows.Forms.Keys.F12 Then 'F12 123
            Select Case ImePolja
                ' The case expression equals ImePolja, so F12 closes through cmdKraj from any box.
                Case StojiNaTB.Name
                    cmdKraj_Click(cmdKraj, New System.EventArgs())
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Loads all lines of one document, identified by firm, warehouse and document number and
    ''' ordered by RB. Warehouse and number are converted to integers before being put into the SQL
    ''' text. TekuciRed starts on the last line.
    ''' </summary>
    Private Sub CitajPromene()
        gSQL = "SELECT * FROM RobOst WHERE Firma =" & vlngSIFRA_FIRME & " AND Magacin =" & CInt(Val(T1.Text)) & " AND BrojDokumenta =" & CInt(Val(T2.Text)) & " ORDER BY RB"
        CitajTabelu1(myTable1, gSQL, " ") ' daje myTable1 i broj redova BrojRedovaW1
        BrojRedova = BrojRedovaW1
        TekuciRed = BrojRedova - 1
        ' When no lines exist, Parametri runs and vbooPostoji=False tells the caller to continue
        ' with a new document.
        If BrojRedova < 1 Then
            Parametri()
            vbooPostoji = False
            Exit Sub
        Else
            vbooPostoji = True
        End If

        ' Finding lines under the number in PredlozenBroj means the suggested number is already in
        ' use. Focus then returns to the warehouse box without displaying anything.
        If Val(T2.Text) = PredlozenBroj Then
            MsgBox("Ovaj broj dokumenta je vec neko zauzeo  !", MsgBoxStyle.Information, "Obavestenje")
            T2.Enabled = False
            T1.Enabled = True
            T1.Focus()
            Exit Sub
        End If
        Red1 = myTable1.Rows(TekuciRed)
        KontoStari = Red1.Item("Konto")
        cmdNov.Enabled = True '17.5.2010
        cmdIspravka.Enabled = True
        cmdStampa.Enabled = True
        ' With q=1 the header of the last line is shown and the item fields are left blank. T2 is
        ' disabled, and control passes to IdiNaTxt.
        PrikaziZapis(1)
        StojiNaTB.Enabled = False
        IdiNaTxt.Enabled = True
        IdiNaTxt.Focus()
    End Sub
    ''' <summary>
    ''' Fills the form from Red1. Header fields are loaded only outside edit mode. With q=0 the
    ''' account, article, quantities and amounts are filled and their names looked up; any other q
    ''' clears T13 to T18. Any error shows a message and closes the form. The row count and
    ''' NalogGrid are updated in every case.
    ''' </summary>
    Private Sub PrikaziZapis(ByVal q As Integer)
        If vbooPostoji = False Then Exit Sub
        Try
            With Red1
                ' Proknjizen is kept in form state because UPISI refuses changes to a document
                ' that has been posted to the general ledger.
                Proknjizen = .Item("Proknjizen")
                If vbooIspravka = False Then
                    Call danmesgod(.Item("DatDokumenta"), dd, mm, gg)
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

                    T10.Text = .Item("SifKomitenta")
                    strSifra_cit = T10.Text
                    KomitentCit()
                    lbl5.Text = strNaziv_cit

                    T11.Text = .Item("IndPor")
                    T12.Text = .Item("Konto")
                End If

                If q = 0 Then
                    T12.Text = .Item("Konto")
                    strIndikator_cit = ""
                    strSifra_cit = T12.Text
                    KontoCit()
                    lbl3.Text = strNaziv_cit

                    T13.Text = .Item("SifArtikla")
                    strSifra_cit = T13.Text
                    ArtCit()
                    lbl9.Text = strNaziv_cit
                    lbl10.Text = vstrJm
                    ' The tax group and price are read only when the article exists, as in the T13
                    ' branch of the key handler.
                    If booPostoji_cit = True Then
                        strSifra_cit = vintTb
                        TbCit()
                        PaziMag = Val(T1.Text)
                        CitCenu()
                    End If
                    T14.Text = .Item("Ulaz")
                    Izgled("T14", 3)
                    T15.Text = .Item("Izlaz")
                    Izgled("T15", 3)
                    T16.Text = .Item("Cena")
                    Izgled("T16", 2)
                    T17.Text = .Item("Dug")
                    Izgled("T17", 2)
                    T18.Text = .Item("Pot")
                    Izgled("T18", 2)
                Else
                    T13.Text = ""
                    T14.Text = ""
                    T15.Text = ""
                    T16.Text = ""
                    T17.Text = ""
                    T18.Text = ""

                End If

            End With
        Catch myExc As Exception
            vIspravkaGrid = False
            MessageBox.Show(myExc.Message, "GRESKA", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button3)
            Me.Close()
        Finally
        End Try
        LabelRK.Text = BrojRedova
        NalogGrid()
    End Sub
    ''' <summary>
    ''' Saves the current line after two guards. A posted document is rejected, and so is edit mode
    ''' when no loaded record exists. After UpisiZapis, focus moves to IdiNaTxt. In entry mode the
    ''' line fields and article labels are cleared for the next line.
    ''' </summary>
    Private Sub UPISI()
        If Proknjizen = True Then
            MessageBox.Show("Ovaj dokument je proknjizen u glavnoj knjizi, ne mozete ga menjati!", "UPOZORENJE", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button3)
            vintIndexTB.Focus()
            Exit Sub
        End If
        If vbooIspravka = True And vbooPostoji = False Then
            MsgBox("Promenite MOD F5/F6 !", MsgBoxStyle.Information, "Upisivanje stavke")
            Exit Sub
        End If
        UpisiZapis()
        PosTxt.Enabled = False
        IdiNaTxt.Enabled = True
        IdiNaTxt.Focus()
        If vbooIspravka = False Then BrisiFormu(13) : lbl9.Text = "" : lbl10.Text = ""

    End Sub

End Class
