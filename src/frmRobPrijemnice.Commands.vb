' Handles the commands on the receipt-entry form: deleting an item, entering edit mode, rewriting
' header data across every item row, starting a new document, printing and code lookups. Each
' change to a saved row follows the same pattern. NapuniCenu loads c from Red1, and
' IzmenaLagera("-") reverses that row's stock effect. The row is then changed and, for header
' edits, re-posted with IzmenaLagera("+"). FizickiUpis(myTable1) saves the table and is retried up
' to 10 times, and on failure the stock posting is undone and the form closes. The methods share
' form-level state: Red1, TekuciRed, BrojRedova, vbooIspravka, vbooPostoji, PaziMag, PaziKonto and
' StojiNaTB.
Option Strict Off
Option Explicit On
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Partial Public Class frmRobPrijemnice
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Deletes the current item (Red1), but only when the document is not Proknjizen and the form
    ''' is in edit mode on an existing item. The item's stock effect is reversed before the row is
    ''' deleted and saved, so that stock follows the table.
    ''' </summary>
    Private Sub BrisiZapis()
        If Proknjizen = True Then
            MessageBox.Show("Ovaj dokument je proknjizen u glavnoj knjizi, ne mozete ga menjati!", "UPOZORENJE", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button3)
            vintIndexTB.Focus()
        Else
            If vbooIspravka = True And vbooPostoji = True Then
                ' Deletion is refused if it would drive stock negative. For example, with vStanje
                ' 5 and StaraKolicina 8, the result is -3 and nothing changes.
                If vStanje - StaraKolicina < 0 Then
                    MsgBox("NE moze brisanje, nema na zalihama !", , "UPOZORENJE")
                Else
                    ' NapuniCenu takes the store and account from PaziMag and PaziKonto, so both
                    ' must be set before it is called.
                    PaziMag = Val(T1.Text)
                    KojiMag = False
                    PaziKonto = KontoStari
                    NapuniCenu()
                    IzmenaLagera("-")
                    ' If the stock update fails, the form closes at once and the row is left
                    ' undeleted.
                    If Ispravno = False Then Me.Close() : Exit Sub
                    ' Keeps c as it was before the save so that the stock reversal can be
                    ' re-applied if the save never succeeds.
                    c_Stari = c
                    Red1.Delete()
                    Gre = 0
                    ' FizickiUpis is retried while Greska stays True. It is called at most 10
                    ' times, and Gre = 10 marks that every try failed.
                    Do
                        FizickiUpis(myTable1)
                        Gre = Gre + 1
                        If Gre = 10 Then Exit Do
                    Loop While Greska = True
                    If Gre = 10 Or Ispravno = False Then
                        ' Rolls back by restoring c and posting "+", which undoes the "-" done
                        ' above. The form then closes either way.
                        c = c_Stari
                        IzmenaLagera("+")
                        If Ispravno = False Then Me.Close()
                        MessageBox.Show("Ne moze upis promena", "GRESKA", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button3)
                        Ispravno = False
                        Me.Close()
                        Exit Sub
                    End If
                    BrojRedova = BrojRedova - 1
                    ' If the last item is gone, the form returns to entry mode with the buttons
                    ' for an existing document switched off.
                    If BrojRedova = 0 Then
                        BrisiFormu(2)
                        Unos()
                        cmdStampa.Enabled = False
                        cmdIspravka.Enabled = False
                        cmdNov.Enabled = False
                        cmdIspravkaZaglavlja.Enabled = False
                        StojiNaTB.Enabled = False
                        T1.Enabled = True
                        T1.Focus()
                    Else
                        ' Moves to the previous row, clamped at 0. For example, deleting while
                        ' TekuciRed is 0 gives -1, which becomes 0.
                        TekuciRed = TekuciRed - 1
                        If TekuciRed < 0 Then TekuciRed = 0
                        Red1 = myTable1.Rows.Item(TekuciRed)
                        KontoStari = Red1.Item("Konto")
                        PrikaziZapis(0)
                    End If
                End If
            Else
                If vbooIspravka = False Then
                    MsgBox("Predjite u MOD ZA ISPRAVKU I BRISANJE. Pritisnite F6 !", MsgBoxStyle.Information, "Brisanje stavke")
                ElseIf vbooPostoji = False Then
                    MsgBox("Dokument (STAVKA) ne postoji !", MsgBoxStyle.Information, "Brisanje stavke")
                Else
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Fills the key fields of c from the form and calls CitajCenu, then shows vStanje in lb11.
    ''' </summary>
    Private Sub CitCenu()
        c.Firma = vlngSIFRA_FIRME
        c.Magacin = PaziMag
        c.Konto = T23.Text
        c.SifArtikla = T24.Text
        Lager = True
        ' A non-zero T31 switches Lager off before the read.
        If Val(T31.Text) <> 0 Then Lager = False
        CitajCenu()
        lb11.Text = vStanje
        ' The read price goes into T26 only in entry mode, so a price being edited is not
        ' overwritten.
        If vbooIspravka = False Then
            T26.Text = vCena
        End If
    End Sub

    ''' <summary>
    ''' Builds c from Red1 as one posting. Kolicina goes to Ulaz and VpVrednost goes to Dug, while
    ''' every other amount is set to zero. Lager is False when the row's AvansnaS is non-zero.
    ''' </summary>
    Private Sub NapuniCenu()
        Dim r As Data.DataRow
        r = Red1
        Lager = True
        If Val(r.Item("AvansnaS")) <> 0 Then
            Lager = False
        End If
        c.Firma = r.Item("Firma")
        c.Magacin = PaziMag
        c.Konto = PaziKonto
        c.SifArtikla = r.Item("SifArtikla")
        c.DatVeliko = r.Item("DatDokumenta")
        c.CenaVeliko = r.Item("VpCena")
        c.MarzaVeliko = 0
        c.Ztv = 0
        c.Ulaz = r.Item("Kolicina")
        c.Postoji = True
        c.Izlaz = 0
        c.Dug = r.Item("VpVrednost")
        c.Pot = 0
        c.NabCena = 0
        c.Bpos = 0
        c.Imar = 0
        c.Omar = 0
        c.MarzaIznos = 0
        c.Sifarnik = vlngSifarnik
        c.Korisnik = vstrKORISNIK
        r = Nothing
    End Sub

    ''' <summary>
    ''' Rebinds the grid to myTable1, then selects and scrolls to TekuciRed. TekuciRed must be a
    ''' valid row index, or the Rows indexer throws.
    ''' </summary>
    Private Sub NalogGrid()
        DataGridView1.DataSource = myTable1
        DataGridView1.ClearSelection()
        DataGridView1.Rows(TekuciRed).Selected = True
        DataGridView1.FirstDisplayedScrollingRowIndex = TekuciRed
        KontoCit()
    End Sub

    ''' <summary>
    ''' Filters typed characters for the shared text boxes. Backspace always passes. Every other key
    ''' is checked against the set of characters allowed for the field named in ImePolja; the sender
    ''' is not used. A rejected key is replaced with ChrW(0).
    ''' </summary>
    Private Sub T1_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles T1.KeyPress, T10.KeyPress, T11.KeyPress, T12.KeyPress, T13.KeyPress, T14.KeyPress, T15.KeyPress, T16.KeyPress, T17.KeyPress, T18.KeyPress, T19.KeyPress, T2.KeyPress, T20.KeyPress, T21.KeyPress, T22.KeyPress, T23.KeyPress, T24.KeyPress, T25.KeyPress, T26.KeyPress, T27.KeyPress, T28.KeyPress, T29.KeyPress, T3.KeyPress, T30.KeyPress, T31.KeyPress, T4.KeyPress, T5.KeyPress, T6.KeyPress, T7.KeyPress, T8.KeyPress, T9.KeyPress
        If e.KeyChar = ChrW(8) Then
        Else
            ' ChrW(91) is blanked for every field before the per-field checks.
            If e.KeyChar = ChrW(91) Then e.KeyChar = ChrW(0)
            If ImePolja = "T1" Or ImePolja = "T2" Or ImePolja = "T4" Or ImePolja = "T5" Or ImePolja = "T6" Or ImePolja = "T7" Or ImePolja = "T8" Or ImePolja = "T9" Or ImePolja = "T12" Or ImePolja = "T13" Or ImePolja = "T14" Or ImePolja = "T17" Or ImePolja = "T18" Or ImePolja = "T19" Or ImePolja = "T20" Or ImePolja = "T22" Or ImePolja = "T30" Or ImePolja = "T31" Then
                strCeliBrojevi = "0123456789"
                If InStr(strCeliBrojevi, e.KeyChar) = 0 Then e.KeyChar = ChrW(0)
            End If
            If ImePolja = "T16" Or ImePolja = "T26" Or ImePolja = "T27" Or ImePolja = "T28" Then
                strCeliBrojevi = ".0123456789"
                If InStr(strCeliBrojevi, e.KeyChar) = 0 Then e.KeyChar = ChrW(0)
            End If
            ' These fields also accept a minus sign. For example, with ImePolja "T15", "-" passes
            ' and "a" becomes ChrW(0).
            If ImePolja = "T15" Or ImePolja = "T25" Or ImePolja = "T29" Then
                strCeliBrojevi = ".-0123456789"
                If InStr(strCeliBrojevi, e.KeyChar) = 0 Then e.KeyChar = ChrW(0)
            End If
        End If
    End Sub

    Private Sub T1_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T1.Enter, T18.Enter, T17.Enter, T16.Enter, T15.Enter, T14.Enter, T13.Enter, T12.Enter, T11.Enter, T10.Enter, T9.Enter, T8.Enter, T7.Enter, T6.Enter, T5.Enter, T4.Enter, T3.Enter, T2.Enter, T31.Enter, T30.Enter, T29.Enter, T28.Enter, T27.Enter, T26.Enter, T25.Enter, T24.Enter, T23.Enter, T22.Enter, T21.Enter, T20.Enter, T19.Enter
        ' Records the entered box in StojiNaTB, which the other handlers and BrisiZapis rely on,
        ' and selects all its text so typing replaces it.
        StojiNaTB = sender
        StojiNaTB.Select(0, Len(StojiNaTB.Text))
        StojiNaTB.BackColor = Color.Yellow
        StojiNaTB.Focus()
    End Sub

    Private Sub T1_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T1.Leave, T18.Leave, T17.Leave, T16.Leave, T15.Leave, T14.Leave, T13.Leave, T12.Leave, T11.Leave, T10.Leave, T9.Leave, T8.Leave, T7.Leave, T6.Leave, T5.Leave, T4.Leave, T3.Leave, T31.Leave, T30.Leave, T2.Leave, T29.Leave, T28.Leave, T27.Leave, T26.Leave, T25.Leave, T24.Leave, T23.Leave, T22.Leave, T21.Leave, T20.Leave, T19.Leave
        StojiNaTB.BackColor = Color.White
        StojiNaTB.BackColor = Color.White
        ' Stores the box being left in vintIndexTB, which the warning paths use to return focus.
        vintIndexTB = StojiNaTB
    End Sub

    Private Sub cmdIspravka_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdIspravka.Click
        Ispravka()
    End Sub

    ''' <summary>
    ''' Enters edit mode only when an item exists. It loads the last row (BrojRedova - 1) into Red1
    ''' and remembers its Konto in KontoStari for later stock reversal.
    ''' </summary>
    Private Sub Ispravka()
        If vbooPostoji = False Then
            MsgBox("STAVKA ne postoji i zato ne mozete uci u MOD ZA ISPRAVKU I BRISANJE !", MsgBoxStyle.Information, "Unosenje dokumenata")
            vintIndexTB.Focus()
        Else
            vbooIspravka = True
            Me.cmdUnos.Enabled = True
            Me.cmdIspravka.Enabled = False
            cmdIspravkaZaglavlja.Enabled = True
            lblHELP.Text = TipkeIspravka
            Me.BackColor = Color.PaleGoldenrod
            If vbooPostoji = True Then
                TekuciRed = BrojRedova - 1
                Red1 = myTable1.Rows.Item(TekuciRed)
                KontoStari = Red1.Item("Konto")
                PrikaziZapis(0)
            End If
            StojiNaTB.BackColor = Color.White
            StojiNaTB.Enabled = False
            IdiNaTxt.Enabled = True
            IdiNaTxt.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Applies the header fields on the form to every item row of the document. For each row, the
    ''' old stock effect is reversed, the row is rewritten, the new effect is posted and the table
    ''' is saved. The method runs only in edit mode on an existing, unposted document.
    ''' </summary>
    Private Sub cmdIspravkaZaglavlja_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdIspravkaZaglavlja.Click
        Dim Red As Data.DataRow
        Dim Brojac As Integer
        Dim Max As Integer
        If vbooPostoji = False Then Exit Sub
        If vbooIspravka = False Then Exit Sub
        If Proknjizen = True Then
            MessageBox.Show("Ovaj dokument je proknjizen u glavnoj knjizi, ne mozete ga menjati!", "UPOZORENJE", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button3)
            vintIndexTB.Focus()
        Else
            Brojac = 0
            Max = BrojRedova - 1

            ' With 3 rows, the bar takes the values 0, 1 and 2 and is hidden at 2, so it never
            ' reaches Maximum.
            While Brojac <= Max
                If Brojac = 0 Then
                    ProgressBar1.Visible = True
                    ProgressBar1.Maximum = BrojRedova
                End If
                ProgressBar1.Value = Brojac
                If Brojac = BrojRedova - 1 Then
                    ProgressBar1.Visible = False
                End If
                Red1 = myTable1.Rows.Item(Brojac)
                KontoStari = Red1.Item("Konto")
                PaziMag = Red1.Item("Magacin")
                KojiMag = False
                PaziKonto = KontoStari
                NapuniCenu()
                ' Removes the row's current stock effect, using its old values, before any field
                ' changes.
                IzmenaLagera("-")
                If Ispravno = False Then Me.Close() : Exit Sub

                c_Stari = c
                ' Red and Red1 refer to the same DataRow, so writes through Red also change Red1.
                Red = Red1
                ' The date text is built from T5, T4 and T6 joined with "/" and parsed by
                ' DateValue, which follows the current culture's date order.
                DatKal1 = T5.Text & "/" & T4.Text & "/" & T6.Text
                Red.Item("DatDokumenta") = DateValue(DatKal1)
                Red.Item("BrojDokDrugi") = T3.Text & " "
                Red.Item("Vd") = Val(T8.Text)
                Red.Item("Nalog") = Val(T9.Text)
                Red.Item("Vp") = Val(T7.Text)
                Red.Item("SifKomitenta") = Val(T10.Text)
                Red.Item("BrojFakture") = T11.Text & " "
                DatKal2 = T13.Text & "/" & T12.Text & "/" & T14.Text
                Red.Item("DatumFakture") = DateValue(DatKal2)

                ' This comparison runs before the new amounts are stored further down, so it
                ' compares the saved values with the form. The item is recalculated only when the
                ' invoice amount or cost changed, or when vVp13 = 2.
                If Red1.Item("IznosFakture") <> Val(T15.Text) Or Red1.Item("IznosZavTros") <> Val(T16.Text) Or vVp13 = 2 Then
                    PrikaziStavku()
                    T28.Text = 0
                    Me.Refresh()
                    Red.Item("ZavisniTrosakIznos") = 0
                    Racun()
                    Provera()
                    ' When T31 is non-zero, AvansIKurs zeroes Zavisni. The row then gets
                    ' ZavisniTrosakIznos 0.
                    If Val(T31.Text) <> 0 Then AvansIKurs()
                    T28.Text = Zavisni
                    Red.Item("ZavisniTrosakIznos") = Zavisni
                    Red.Item("NabVrednost") = NV
                    Red.Item("Marza") = 0
                    Red.Item("MarzaIznos") = 0
                End If

                Red.Item("IznosFakture") = Val(T15.Text)
                Red.Item("IznosZavTros") = Val(T16.Text)
                Red.Item("IndikatorZavTros") = Val(T17.Text)
                Red.Item("IndPoreza") = Val(T18.Text)

                ' A zero in T20 leaves this date empty, and the column is then set to DBNull.
                If Val(T20.Text) = 0 Then
                    DatKal3 = ""
                Else
                    DatKal3 = T20.Text & "/" & T19.Text & "/" & T21.Text
                End If
                If DatKal3 = "" Then
                    Red.Item("DatumValute") = System.DBNull.Value
                Else
                    Red.Item("DatumValute") = DateValue(DatKal3)
                End If
                Red.Item("IndikatorCeneDob") = Val(T22.Text)
                Red = Nothing

                ' The second NapuniCenu reads the rewritten row, so "+" posts the new values.
                PaziMag = Red1.Item("Magacin")
                KojiMag = False
                PaziKonto = KontoStari
                NapuniCenu()
                IzmenaLagera("+")

                If Ispravno = False Then Me.Close() : Exit Sub

                ' Keeps the new state of c so that a failed save can reverse it after the old
                ' state has been restored.
                c_Novi = c
                Gre = 0
                Do
                    FizickiUpis(myTable1)
                    If Ispravno = False Then Me.Close() : Exit Sub
                    Gre = Gre + 1
                    If Gre = 10 Then Exit Do
                Loop While Greska = True

                ' All 10 saves failed. The old effect is restored with "+" from c_Stari and the
                ' new one is removed with "-" from c_Novi, and then the form closes.
                If Gre = 10 Then
                    c = c_Stari
                    IzmenaLagera("+")
                    If Ispravno = False Then Me.Close()

                    c = c_Novi
                    IzmenaLagera("-")
                    If Ispravno = False Then Me.Close()
                    MessageBox.Show("Ne moze upis promena", "GRESKA", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button3)
                    Ispravno = False
                    Me.Close()
                    Exit Sub
                End If
                Brojac = Brojac + 1
            End While

            ' Rebinds the grid once every row has been processed. TekuciRed is left unchanged.
            NalogGrid()
            vintIndexTB.Enabled = False
            IdiNaTxt.Enabled = True
            IdiNaTxt.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Zeroes the dependent-cost, margin and T30 values, both on screen and in the matching
    ''' variables.
    ''' </summary>
    Private Sub AvansIKurs()
        Me.T28.Text = 0   'ZAVISNI
        Zavisni = 0
        Me.T29.Text = 0   'MARZA
        dblMarza = 0

        Me.T30.Text = 0
        VpVrednost = 0
    End Sub

    Private Sub cmdUnos_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdUnos.Click
        cmdIspravkaZaglavlja.Enabled = False
        Unos()
    End Sub

    ''' <summary>
    ''' Leaves edit mode and clears the form with BrisiFormu(24), then moves focus to IdiNaTxt.
    ''' </summary>
    Private Sub Unos()
        vbooIspravka = False
        Me.cmdIspravka.Enabled = True

        Me.cmdUnos.Enabled = False

        lblHELP.Text = TipkeUnos
        Me.BackColor = BOJA

        BrisiFormu(24)

        vintIndexTB.Enabled = False

        IdiNaTxt.Enabled = True
        IdiNaTxt.Focus()
    End Sub

    ''' <summary>
    ''' Resets every document flag so that a new document can be keyed, starting from T1. Najveca is
    ''' called last with vTabela and Magacin.
    ''' </summary>
    Private Sub cmdNov_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdNov.Click
        Proknjizen = False
        vIspravkaGrid = False
        vbooPostoji = False
        vbooIspravka = False
        cmdIspravka.Enabled = False
        cmdIspravkaZaglavlja.Enabled = False
        Me.cmdUnos.Enabled = False
        Me.cmdNov.Enabled = False
        Me.cmdStampa.Enabled = False

        Me.BackColor = BOJA

        lblHELP.Text = TipkeUnos
        BrisiFormu(2)

        lb9.Text = ""
        lb10.Text = ""

        T1.Enabled = True
        T1.Focus()

        vintIndexTB.Enabled = False
        Najveca(vTabela, Magacin)
    End Sub

    ''' <summary>
    ''' Opens the print dialog modally for the document number taken from T2. When it closes, focus
    ''' moves to T24.
    ''' </summary>
    Private Sub cmdStampa_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdStampa.Click
        StampaIzGrida = False
        DugmeUGridu = True
        ZadatBroj = Val(T2.Text)
        frmRobStampaDok.ShowDialog()

        StojiNaTB.Enabled = False
        T24.Enabled = True
        T24.Focus()
    End Sub

    ''' <summary>
    ''' Reads the RobParametri rows whose Posao equals vTabela, with single quotes doubled inside
    ''' the literal. BrojRedovaW and RedW are then used to prefill T1, T7, T8 and T23.
    ''' </summary>
    Private Sub Parametri()
        Dim myTableRP As New DataTable
        strSQL = "SELECT * FROM RobParametri WHERE Posao = '" & Replace(vTabela, "'", "''") & "'"
        CitajTabelu(myTableRP, strSQL, " ")
        If BrojRedovaW > 0 Then
            T1.Text = Magacin
            T7.Text = RedW.Item("VP")
            T8.Text = RedW.Item("VD")
            T23.Text = Konto
        End If
    End Sub

    ''' <summary>
    ''' Saves the previous box in vintIndexTB and makes the double-clicked box current. ImePolja is
    ''' set to that box's name so TRAZI knows which lookup to open.
    ''' </summary>
    Private Sub T7_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles T1.MouseDoubleClick, T23.MouseDoubleClick, T24.MouseDoubleClick, T7.MouseDoubleClick, T10.MouseDoubleClick, T8.MouseDoubleClick
        vintIndexTB = StojiNaTB
        StojiNaTB = sender
        ImePolja = StojiNaTB.Name
        TRAZI(e)
    End Sub

    ''' <summary>
    ''' Each case sets IzabranaSifra, strRedosled, FirmaDod and strSQL, then opens frmGridF2
    ''' modally. The box text changes only when a non-empty code comes back. T1_Enter is called
    ''' again afterwards to restore the highlight and focus.
    ''' </summary>
    Private Sub TRAZI(ByVal e As System.EventArgs)
        Select Case ImePolja
            Case "T1"
                IzabranaSifra = ""
                strRedosled = "Naziv"
                FirmaDod = vlngSIFRA_FIRME
                strSQL = "SELECT Sifra, Naziv, VRac FROM MatRac"
                frmGridF2.ShowDialog()
                If Len(IzabranaSifra) > 0 Then StojiNaTB.Text = IzabranaSifra
                T1_Enter(StojiNaTB, e)
            Case "T7"
                IzabranaSifra = ""
                strRedosled = "Naziv"
                FirmaDod = ""
                strSQL = "SELECT Sifra, Naziv FROM MatVp"
                frmGridF2.ShowDialog()
                If Len(IzabranaSifra) > 0 Then StojiNaTB.Text = IzabranaSifra
                T1_Enter(StojiNaTB, e)
            Case "T8"
                IzabranaSifra = ""
                strRedosled = "Naziv"
                FirmaDod = ""
                strSQL = "SELECT Sifra, Naziv FROM MatVd"
                frmGridF2.ShowDialog()
                If Len(IzabranaSifra) > 0 Then StojiNaTB.Text = IzabranaSifra
                T1_Enter(StojiNaTB, e)
            Case "T10"
                IzabranaSifra = ""
                strRedosled = "Naziv"
                FirmaDod = ""
                strSQL = "SELECT Sifra, Naziv FROM MatKomitent"
                frmGridF2.ShowDialog()
                If Len(IzabranaSifra) > 0 Then StojiNaTB.Text = IzabranaSifra
                T1_Enter(StojiNaTB, e)
            Case "T23"
                IzabranaSifra = ""
                strRedosled = "Naziv"
                FirmaDod = 99999999 'MatKonto
                strSQL = "SELECT Sifra, Naziv FROM MatKonto"
                frmGridF2.ShowDialog()
                If Len(IzabranaSifra) > 0 Then StojiNaTB.Text = IzabranaSifra
                T1_Enter(StojiNaTB, e)
            Case "T24"
                IzabranaSifra = ""
                strRedosled = "Naziv"
                FirmaDod = vlngSifarnik
                strSQL = "SELECT Sifra, Naziv, Jm FROM MatArtikla"
                frmGridF2.ShowDialog()
                If Len(IzabranaSifra) > 0 Then StojiNaTB.Text = IzabranaSifra
                T1_Enter(StojiNaTB, e)
        End Select
    End Sub

    Private Sub BrisiCarinuNemaKalkulacije()
        ' Runs only when T7 is 18, vVp13 is 2 and Carina.Firma is positive. It reads the
        ' RobKalVCarina rows that match Carina's firm, store and document number for
        ' RobPrijemnice.
        If Val(T7.Text) = 18 And vVp13 = 2 Then
            'Kad se menja, prvo se brise carina novog dokuemnta, ako postoji, tj ako je u kalkulaciji
            ' s koje se ovde prenosi.
            If Carina.Firma > 0 Then
                sSql = "SELECT * FROM RobKalVCarina WHERE Firma =" & Carina.Firma & " AND NazivTabele = 'RobPrijemnice' AND Magacin =" & Carina.Magacin & " AND BrojDokumenta =" & Carina.BrojDokumenta
                CitajTabeluM(MyTableM, sSql, " ")
                If BrojRedovaWM > 0 Then
                    ' Deletes RedWM and saves the deletion through myAdapterM.
                    RedWM.Delete()
                    myAdapterM.Update(MyTableM)
                End If
            End If
        End If
    End Sub

End Class
