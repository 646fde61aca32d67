' Saves, deletes and re-edits the line items of one document held in myTable1, keeping the figures
' that IzmenaLagera works on in step for two warehouses per row: the source (Magacin/Konto) and
' the receiving one (MagacinU/KontoU). Each change follows the same order: NapuniCenu loads c from
' Red1, and IzmenaLagera("-") is applied to the row's old values. The row is then changed,
' IzmenaLagera("+") is applied to its new values, and FizickiUpis is retried. If the write keeps
' failing, the saved c snapshots are replayed with the opposite sign. The flags vbooPostoji,
' vbooIspravka and Proknjizen, and the pointers Red1, TekuciRed, BrojRedova and StojiNaTB, are
' shared by all of these handlers.
Partial Public Class frmRobMedj
    Inherits System.Windows.Forms.Form

    Private Sub UpisiZapis()
        ' Only on the first save of a new document, and only while T2 still holds the number that
        ' was proposed for it, is Najveca called again before the row is built.
        If vbooPostoji = False Then
            If PredlozenBroj = Val(T2.Text) Then
                Najveca(vTabela, Magacin)
            End If
        End If
        ' In edit mode the row's old values are taken back out first, while Red1 still holds them,
        ' because NapuniCenu reads from Red1. The source side uses KontoStari, and the receiving
        ' side uses the row's stored KontoU. Each c is copied to c_Stari and c_Stari1 so a failed
        ' write can undo the step.
        If vbooIspravka = True Then
            PaziMag = Val(T1.Text)
            KojiMag = 0
            PaziKonto = KontoStari
            NapuniCenu()
            IzmenaLagera("-")
            c_Stari = c
            ' Any IzmenaLagera call that leaves Ispravno False closes the form and abandons the
            ' save, here and at every identical line below.
            If Ispravno = False Then Close() : Exit Sub
            PaziMag = Val(T10.Text)
            KojiMag = 1
            PaziKonto = Red1.Item("KontoU")
            NapuniCenu()
            IzmenaLagera("-")
            If Ispravno = False Then Close() : Exit Sub
            c_Stari1 = c
        End If
        ' Only a new entry gets a fresh row. In edit mode Red1 is the existing row and is
        ' overwritten in place.
        If vbooIspravka = False Then Red1 = myTable1.NewRow
        With Red1
            If vbooIspravka = False Then
                .Item("Firma") = vlngSIFRA_FIRME
                .Item("Magacin") = Val(T1.Text)
                .Item("BrojDokumenta") = Val(T2.Text)
                ' RB is taken from NajRB after NajveciRB runs for this table, warehouse and
                ' document number.
                NajveciRB(vTabela, Magacin, Val(T2.Text))
                .Item("RB") = NajRB
                cmdIspravka.Enabled = True
                cmdStampa.Enabled = True
            End If
            .Item("DatDokumenta") = DateValue(DatKal1)
            ' The trailing space means the stored value always has at least one character, even
            ' when T3 is blank.
            .Item("BrojDokDrugi") = T3.Text & " "
            .Item("Konto") = (T12.Text)
            ' KontoStari is set to the new account, so a later edit of this same row reverses it
            ' under the account it was saved with.
            KontoStari = Red1.Item("Konto")
            Konto = Red1.Item("Konto")
            .Item("Vd") = Val(T8.Text)
            .Item("Nalog") = Val(T9.Text)
            .Item("Vp") = Val(T7.Text)

            .Item("MagacinU") = Val(T10.Text)
            .Item("KontoU") = Konto_mag1
            .Item("Otpremnica") = Val(T11.Text)


            .Item("Sifarnik") = vlngSifarnik
            .Item("SifArtikla") = (T13.Text)
            .Item("Kolicina") = Val(T14.Text)
            .Item("VpCena") = Val(T15.Text)
            .Item("VpVrednost") = Val(T16.Text)
            .Item("Tb") = vintTb

            ' Only the first tax slot gets an amount (IznosP1). Slots two to four keep their codes
            ' and rates but always store 0 as the amount.
            .Item("SifraPoreza1") = Val(po(1))
            .Item("Por1") = Val(pp(1))
            .Item("Por1Iznos") = IznosP1

            .Item("SifraPoreza2") = po(2)
            .Item("Por2") = pp(2)
            .Item("Por2Iznos") = 0

            .Item("SifraPoreza3") = po(3)
            .Item("Por3") = pp(3)
            .Item("Por3Iznos") = 0


            .Item("SifraPoreza4") = po(4)
            .Item("Por4") = pp(4)
            .Item("Por4Iznos") = 0

            .Item("DatumS") = Now
            .Item("Korisnik") = vstrKORISNIK
            .Item("NazivTabele") = vTabela
            .Item("Proknjizen") = False
        End With
        ' The new values are now applied with "+" in the same order: source side with KojiMag 0,
        ' then receiving side with KojiMag 1. The c of each step is kept in c_Novi and c_Novi1 for
        ' undo.
        PaziMag = Val(T1.Text)
        KojiMag = 0
        PaziKonto = Konto
        NapuniCenu()
        IzmenaLagera("+")
        If Ispravno = False Then Close() : Exit Sub
        c_Novi = c
        PaziMag = Val(T10.Text)
        KojiMag = 1
        PaziKonto = Konto_mag1
        NapuniCenu()
        IzmenaLagera("+")
        If Ispravno = False Then Close() : Exit Sub
        c_Novi1 = c
        ' A new row joins myTable1 only after both "+" steps succeed. TekuciRed then points at it,
        ' e.g. with 3 rows before, BrojRedova becomes 4 and TekuciRed 3.
        If vbooIspravka = False Then
            myTable1.Rows.Add(Red1)
            BrojRedova = BrojRedova + 1
            TekuciRed = BrojRedova - 1
        End If
        ' FizickiUpis is repeated while Greska stays True. Gre counts the attempts and stops the
        ' loop when it reaches 10.
        Gre = 0
        Do
            If vbooIspravka = False Then
                If vbooPostoji = False Then
                    If PredlozenBroj = Val(T2.Text) Then
                        Najveca(vTabela, Magacin)
                        Red1.Item("BrojDokumenta") = Val(T2.Text)
                    End If
                End If
            End If
            FizickiUpis(myTable1)
            If Ispravno = False Then Close() : Exit Sub
            Gre = Gre + 1
            If Gre = 10 Then Exit Do
        Loop Until Greska = False
        ' When the write gave up, every step is undone with the opposite sign: old values with
        ' "+", new values with "-". A failing undo closes the form but does not stop the remaining
        ' undo steps.
        If Gre = 10 Then
            If vbooIspravka = True Then
                c = c_Stari
                IzmenaLagera("+")
                If Ispravno = False Then Close()
                c = c_Stari1
                IzmenaLagera("+")
                If Ispravno = False Then Close()
            End If
            c = c_Novi
            IzmenaLagera("-")
            If Ispravno = False Then Close()
            c = c_Novi1
            IzmenaLagera("-")
            If Ispravno = False Then Close()
            MessageBox.Show("Ne moze upis promena", "GRESKA", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button3)
            Ispravno = False
            Close()
            Exit Sub
        End If
        LabelRK.Text = BrojRedova
        ' After the first successful save the document counts as existing, so the number check at
        ' the top is skipped for later lines.
        vbooPostoji = True
        NalogGrid()
        If PromDok = True Then
            MsgBox(PromenaDokumenta, MsgBoxStyle.Information, "Obavestenje")
        End If
    End Sub

    ''' <summary>
    ''' Removes the current line in edit mode and undoes its effect on both warehouses before the
    ''' delete is written.
    ''' </summary>
    Private Sub BrisiZapis()
        ' A document already booked in the general ledger cannot lose lines.
        If Proknjizen = True Then
            MessageBox.Show("Ovaj dokument je proknjizen u glavnoj knjizi, ne mozete ga menjati!", "UPOZORENJE", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button3)
            vintIndexTB.Focus()
            Exit Sub
        End If
        ' Deleting needs both edit mode and an existing line. Otherwise only an explanatory
        ' message is shown.
        If vbooIspravka And vbooPostoji Then
            PaziMag = Val(T1.Text)
            KojiMag = 0
            PaziKonto = KontoStari
            NapuniCenu()
            IzmenaLagera("-")
            If Ispravno = False Then Close() : Exit Sub
            c_Stari = c
            PaziMag = Val(T10.Text)
            KojiMag = 1
            PaziKonto = Konto_mag1
            NapuniCenu()
            IzmenaLagera("-")
            If Ispravno = False Then Close() : Exit Sub
            c_Stari1 = c
            ' Delete only marks the row. If the write fails, RejectChanges below brings it back
            ' after both undo steps.
            Red1.Delete()
            Gre = 0
            Do
                FizickiUpis(myTable1)
                If Ispravno = False Then Close() : Exit Sub
                Gre = Gre + 1
                If Gre = 10 Then Exit Do
            Loop Until Greska = False
            If Gre = 10 Then
                c = c_Stari
                IzmenaLagera("+")
                If Ispravno = False Then Close()
                c = c_Stari1
                IzmenaLagera("+")
                If Ispravno = False Then Close()
                Red1.RejectChanges()
                MessageBox.Show("Ne moze upis promena", "GRESKA", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button3)
                Ispravno = False
                Close()
                Exit Sub
            End If
            BrojRedova = BrojRedova - 1
            ' When the last line is gone, the form drops back to an empty new-document state with
            ' most buttons disabled.
            If BrojRedova = 0 Then
                vbooPostoji = False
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
                ' The cursor moves to the previous row, clamped at 0: deleting row 0 with rows
                ' left gives -1, which becomes 0. KontoStari is refreshed from that row so a
                ' following edit reverses the right account.
                TekuciRed = TekuciRed - 1
                If TekuciRed < 0 Then TekuciRed = 0
                Red1 = myTable1.Rows(TekuciRed)
                KontoStari = Red1.Item("Konto")
                PrikaziZapis(0)
            End If
        Else
            If vbooIspravka = False Then
                MsgBox("Predjite u MOD ZA ISPRAVKU I BRISANJE. Pritisnite F6 !", MsgBoxStyle.Information, "Brisanje stavke")
            Else
                If vbooPostoji = False Then
                    MsgBox("Dokument (STAVKA) ne postoji !", MsgBoxStyle.Information, "Brisanje stavke")
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Looks up price and stock for the article in T13 at warehouse PaziMag and account T12. CInt
    ''' raises an exception if T12 does not hold a number.
    ''' </summary>
    Private Sub CitCenu()
        c.Firma = vlngSIFRA_FIRME
        c.Magacin = PaziMag
        c.Konto = CInt(T12.Text)
        c.SifArtikla = CStr(T13.Text)
        CitajCenu()
        lblStanje.Text = vStanje
        ' In edit mode only the stock label is refreshed, so a price the user already has in T15
        ' is not replaced.
        If vbooIspravka = True Then Exit Sub
        T15.Text = vCena
        Izgled("T15", 2)
    End Sub

    ''' <summary>
    ''' Fills c from Red1 plus PaziMag and PaziKonto, so callers must set those two and have Red1
    ''' hold the wanted values first. KojiMag chooses the sign: with Kolicina 5 and VpVrednost 100,
    ''' KojiMag 0 gives Ulaz -5 and Dug -100 with Postoji False. KojiMag 1 gives Ulaz 5 and Dug 100
    ''' with Postoji True.
    ''' </summary>
    Private Sub NapuniCenu()
        With Red1
            c.Firma = CInt(.Item("Firma"))
            c.Magacin = PaziMag
            c.Konto = CInt(PaziKonto)
            c.SifArtikla = CStr(.Item("SifArtikla"))
            c.DatVeliko = CDate(.Item("DatDokumenta"))
            c.CenaVeliko = .Item("VpCena")
            c.MarzaVeliko = 0
            c.Ztv = 0
            If KojiMag = 0 Then
                c.Ulaz = -.Item("Kolicina")
                c.Postoji = False
            Else
                c.Ulaz = .Item("Kolicina")
                c.Postoji = True
            End If
            c.Izlaz = 0
            If KojiMag = 0 Then
                c.Dug = -.Item("VpVrednost")
            Else
                c.Dug = .Item("VpVrednost")
            End If
            c.Pot = 0
            c.NabCena = 0
            c.Bpos = 0
            c.Imar = 0
            c.Omar = 0
            c.MarzaIznos = 0
            c.Sifarnik = vlngSifarnik
            c.Korisnik = vstrKORISNIK
        End With
    End Sub
    Private Sub NalogGrid()

        ' TekuciRed must be a valid row index here. Selecting and scrolling to a row outside the
        ' grid raises an exception.
        DataGridView1.DataSource = myTable1
        DataGridView1.ClearSelection()
        DataGridView1.Rows(TekuciRed).Selected = True
        DataGridView1.FirstDisplayedScrollingRowIndex = TekuciRed
        KontoCit()
    End Sub
    ''' <summary>
    ''' Filters typed characters by ImePolja, not by sender, so ImePolja must already name the
    ''' focused box. Backspace always passes and '[' is always blocked. T1 to T11 accept digits, T15
    ''' digits and '.', and T14/T16 digits, '.' and '-'. Blocked keys are replaced by the null
    ''' character. Only the single typed character is checked, not the resulting text.
    ''' </summary>
    Private Sub T1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles T1.KeyPress, T2.KeyPress, T3.KeyPress, T4.KeyPress, T5.KeyPress, T6.KeyPress, T7.KeyPress, T8.KeyPress, T9.KeyPress, T10.KeyPress, T11.KeyPress, T12.KeyPress, T13.KeyPress, T14.KeyPress, T15.KeyPress

        If CStr(e.KeyChar) = vbBack Then
            ' dozvoljen pritisak Backspace
        Else
            If CStr(e.KeyChar) = "[" Then
                e.KeyChar = ChrW(0)
            End If
            If ImePolja = "T1" Or ImePolja = "T2" Or ImePolja = "T3" Or ImePolja = "T4" Or ImePolja = "T5" Or ImePolja = "T6" Or ImePolja = "T7" Or ImePolja = "T8" Or ImePolja = "T9" Or ImePolja = "T10" Or ImePolja = "T11" Then
                strCeliBrojevi = "0123456789"
                If InStr(strCeliBrojevi, CStr(e.KeyChar)) = 0 Then
                    e.KeyChar = ChrW(0)
                End If
            End If
            If ImePolja = "T15" Then
                strCeliBrojevi = ".0123456789"
                If InStr(strCeliBrojevi, CStr(e.KeyChar)) = 0 Then
                    e.KeyChar = ChrW(0)
                End If
            End If
            If ImePolja = "T14" Or ImePolja = "T16" Then
                strCeliBrojevi = "-.0123456789"
                If InStr(strCeliBrojevi, CStr(e.KeyChar)) = 0 Then
                    e.KeyChar = ChrW(0)
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Remembers the focused box in StojiNaTB, selects its whole text so typing replaces it, and
    ''' highlights it.
    ''' </summary>
    Private Sub T1_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles T1.Enter, T2.Enter, T3.Enter, T4.Enter, T5.Enter, T6.Enter, T7.Enter, T8.Enter, T9.Enter, T10.Enter, T11.Enter, T12.Enter, T13.Enter, T14.Enter, T15.Enter
        StojiNaTB = sender
        StojiNaTB.Select(0, Len(StojiNaTB.Text))
        StojiNaTB.BackColor = Color.Yellow
        StojiNaTB.Focus()
    End Sub

    ''' <summary>
    ''' Restores the colour and records the box in vintIndexTB, which other handlers focus after a
    ''' warning. T15 is not in this list.
    ''' </summary>
    Private Sub T1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles T1.Leave, T2.Leave, T3.Leave, T4.Leave, T5.Leave, T6.Leave, T7.Leave, T8.Leave, T9.Leave, T10.Leave, T11.Leave, T12.Leave, T13.Leave, T14.Leave
        StojiNaTB.BackColor = Color.White
        vintIndexTB = StojiNaTB
    End Sub
    Private Sub cmdIspravka_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdIspravka.Click
        Ispravka()
    End Sub

    ''' <summary>
    ''' Entering edit mode always starts on the last line (TekuciRed = BrojRedova - 1). KontoStari
    ''' is taken from that row so the next UpisiZapis reverses it correctly.
    ''' </summary>
    Private Sub Ispravka()
        If vbooPostoji = False Then
            MsgBox("STAVKA ne postoji i zato ne mozete uci u MOD ZA ISPRAVKU I BRISANJE !", MsgBoxStyle.Information, "Unosenje dokumenata")
            vintIndexTB.Focus()
        Else
            vbooIspravka = True
            cmdUnos.Enabled = True
            cmdIspravka.Enabled = False
            cmdIspravkaZaglavlja.Enabled = True
            lblHELP.Text = TipkeIspravka
            Me.BackColor = Color.PaleGoldenrod
            If vbooPostoji = True Then
                TekuciRed = BrojRedova - 1
                Red1 = myTable1.Rows(TekuciRed)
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
    ''' Applies the header fields on the form to every line of the document. For each row, both
    ''' warehouse sides are reversed, the header columns are rewritten, both sides are reapplied and
    ''' the row is written with retries.
    ''' </summary>
    Private Sub cmdIspravkaZaglavlja_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdIspravkaZaglavlja.Click
        If vbooPostoji = False Then Exit Sub
        If vbooIspravka = False Then Exit Sub
        If Proknjizen = True Then
            MessageBox.Show("Ovaj dokument je proknjizen u glavnoj knjizi, ne mozete ga menjati!", "UPOZORENJE", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button3)
            vintIndexTB.Focus()
            Exit Sub
        End If
        ' With BrojRedova 3, the bar's Maximum is 3, it shows 0, 1, 2 and is hidden at i = 2. With
        ' no rows the loop is skipped and only the grid is refreshed.
        For i As Integer = 0 To BrojRedova - 1
            If i = 0 Then
                ProgressBar1.Visible = True
                ProgressBar1.Maximum = BrojRedova
            End If
            ProgressBar1.Value = i
            If i = BrojRedova - 1 Then ProgressBar1.Visible = False
            Red1 = myTable1.Rows(i)
            ' KontoU is read before the row changes, so the "+" step for the receiving side uses
            ' the same account the "-" step removed.
            Konto_mag1 = Red1.Item("KontoU")
            PaziMag = CLng(Red1.Item("Magacin"))
            KojiMag = 0
            PaziKonto = Red1.Item("Konto")
            NapuniCenu()
            IzmenaLagera("-")
            If Ispravno = False Then Close() : Exit Sub
            c_Stari = c
            PaziMag = CLng(Red1.Item("MagacinU"))
            KojiMag = 1
            PaziKonto = Red1.Item("KontoU")
            NapuniCenu()
            IzmenaLagera("-")
            If Ispravno = False Then Close() : Exit Sub
            c_Stari1 = c
            With Red1
                ' The date string is built as T5/T4/T6 and parsed by DateValue under the current
                ' culture's date rules.
                DatKal1 = T5.Text & "/" & T4.Text & "/" & T6.Text
                .Item("DatDokumenta") = DateValue(DatKal1)
                .Item("BrojDokDrugi") = Val(T3.Text)
                .Item("Vd") = Val(T8.Text)
                .Item("Nalog") = Val(T9.Text)
                .Item("Vp") = Val(T7.Text)
                .Item("MagacinU") = Val(T10.Text)
                .Item("Otpremnica") = Val(T11.Text)

            End With

            PaziMag = CLng(Red1.Item("Magacin"))
            KojiMag = 0
            PaziKonto = Red1.Item("Konto")
            NapuniCenu()
            IzmenaLagera("+")
            If Ispravno = False Then Close() : Exit Sub
            c_Novi = c
            PaziMag = CLng(Red1.Item("MagacinU"))
            KojiMag = 1
            PaziKonto = Konto_mag1
            NapuniCenu()
            IzmenaLagera("+")
            If Ispravno = False Then Close() : Exit Sub
            c_Novi1 = c
            Gre = 0
            Do
                FizickiUpis(myTable1)
                If Ispravno = False Then Close() : Exit Sub
                Gre = Gre + 1
                If Gre = 10 Then Exit Do
            Loop Until Greska = False
            ' Undo covers only the row in this iteration. Rows handled in earlier iterations keep
            ' their changes when the form closes.
            If Gre = 10 Then
                c = c_Stari
                IzmenaLagera("+")
                If Ispravno = False Then Close()
                c = c_Stari1
                IzmenaLagera("+")
                If Ispravno = False Then Close()
                c = c_Novi
                IzmenaLagera("-")
                If Ispravno = False Then Close()
                c = c_Novi1
                IzmenaLagera("-")
                If Ispravno = False Then Close()
                MessageBox.Show("Ne moze upis promena", "GRESKA", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button3)
                Ispravno = False
                Close()
                Exit Sub
            End If
        Next
        NalogGrid()
        vintIndexTB.Enabled = False
        IdiNaTxt.Enabled = True
        IdiNaTxt.Focus()
    End Sub

    Private Sub cmdUnos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdUnos.Click
        cmdIspravkaZaglavlja.Enabled = False
        Unos()
    End Sub

    ''' <summary>
    ''' Returns to entry mode for a new line of the same document and clears the form through
    ''' BrisiFormu(13).
    ''' </summary>
    Private Sub Unos()
        vbooIspravka = False
        cmdIspravka.Enabled = True
        cmdUnos.Enabled = False
        lblHELP.Text = TipkeUnos
        Me.BackColor = BOJA
        BrisiFormu(13)
        vintIndexTB.Enabled = False
        IdiNaTxt.Enabled = True
        IdiNaTxt.Focus()
    End Sub


    ''' <summary>
    ''' Resets every mode flag and button for a fresh document and then calls Najveca before the
    ''' user starts typing in T1.
    ''' </summary>
    Private Sub cmdNov_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNov.Click
        Proknjizen = False
        vIspravkaGrid = False
        vbooPostoji = False
        vbooIspravka = False
        cmdIspravka.Enabled = False
        cmdIspravkaZaglavlja.Enabled = False
        cmdUnos.Enabled = False
        cmdNov.Enabled = False
        cmdStampa.Enabled = False
        Me.BackColor = BOJA
        lblHELP.Text = TipkeUnos
        BrisiFormu(2)
        lbl9.Text = ""
        lbl10.Text = ""
        T1.Enabled = True
        T1.Focus()
        vintIndexTB.Enabled = False
        Najveca(vTabela, Magacin)
    End Sub

    Private Sub cmdStampa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdStampa.Click
        StampaIzGrida = False
        DugmeUGridu = True
        ' The print form is opened modally with the document number from T2 in ZadatBroj. Focus
        ' returns to T13 once it closes.
        ZadatBroj = Val(T2.Text)
        frmRobStampaDok.ShowDialog()
        StojiNaTB.Enabled = False
        T13.Enabled = True
        T13.Focus()
    End Sub

    Private Sub Parametri()
        Dim rsW As New DataTable
        ' Quotes in vTabela are doubled so the value stays inside the SQL string literal.
        strSQL = "SELECT * FROM RobParametri WHERE Posao = '" & Replace(vTabela, "'", "''") & "'"
        CitajTabelu(rsW, strSQL, " ")
        ' Defaults are filled in only when BrojRedovaW shows at least one row: warehouse and
        ' account from Magacin and Konto, VP and VD from RedW.
        If BrojRedovaW > 0 Then
            T1.Text = Magacin
            T7.Text = RedW.Item("VP")
            T8.Text = RedW.Item("VD")
            T12.Text = Konto
        End If
    End Sub

    Private Sub T7_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles T1.MouseDoubleClick, T8.MouseDoubleClick, T7.MouseDoubleClick, T10.MouseDoubleClick, T13.MouseDoubleClick, T12.MouseDoubleClick
        ' The previous box goes into vintIndexTB before StojiNaTB switches to the clicked one.
        ' ImePolja is then set so TRAZI knows which field started the lookup.
        vintIndexTB = StojiNaTB
        StojiNaTB = sender
        ImePolja = StojiNaTB.Name
        TRAZI(e)
    End Sub
End Class
