' Handles entry, correction and deletion of item rows for one document held in myTable1, together
' with the form's input handlers and lookup dialogs. Each row change follows the same sequence.
' NapuniCenu copies Red1, PaziMag and PaziKonto into c, and IzmenaLagera is called with "-" for
' the old values and "+" for the new ones. FizickiUpis on myTable1 is then retried up to ten times
' while Greska stays True, and after ten tries the saved c_Stari and c_Novi are passed back to
' IzmenaLagera with the opposite sign before the form closes. The mode lives in shared fields:
' vbooIspravka selects correction or new entry, vbooPostoji marks a stored row, and Red1 and
' TekuciRed mark the current row.
Partial Public Class frmRobTrebovanja
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Saves the fields as a new row or into the current Red1, depending on vbooIspravka. In
    ''' correction mode the old values go to IzmenaLagera with "-" before Red1 is overwritten,
    ''' because NapuniCenu reads from Red1; after the overwrite the new values go through with "+".
    ''' </summary>
    Private Sub UpisiZapis()
        ' Najveca is called only for a document not yet stored whose number field still equals
        ' PredlozenBroj; a number typed by hand skips it.
        If vbooPostoji = False Then
            If PredlozenBroj = Val(T2.Text) Then
                Call Najveca(vTabela, Magacin)
            End If
        End If

        If vbooIspravka = True Then  ''Stornira staru promenu u lageru
            ' PaziMag and PaziKonto must be set before NapuniCenu, which copies them into c;
            ' KontoStari is used so the "-" step runs under the account the row had when it was
            ' last saved.
            PaziMag = Val(T1.Text)
            KojiMag = 0
            PaziKonto = KontoStari
            Call NapuniCenu()
            Call IzmenaLagera("-")
            ' When Ispravno is False the form closes and nothing more is written; the same check
            ' follows every IzmenaLagera and FizickiUpis call in this class.
            If Ispravno = False Then Me.Close() : Exit Sub
            c_Stari = c '' sacuvala starog
        End If

        ' Only a new entry gets a fresh row; in correction mode Red1 already points to the row
        ' picked in Ispravka or on the grid.
        If vbooIspravka = False Then Red1 = myTable1.NewRow

        With Red1
            If vbooIspravka = False Then
                .Item("Firma") = vlngSIFRA_FIRME
                .Item("Magacin") = Val(T1.Text)
                .Item("BrojDokumenta") = Val(T2.Text)
                ' Key columns and RB are filled only for a new row, so a correction keeps its
                ' firm, warehouse, document number and RB; NajveciRB leaves its result in NajRB.
                Call NajveciRB(vTabela, Magacin, Val(T2.Text))
                .Item("RB") = NajRB
                cmdIspravka.Enabled = True
                cmdStampa.Enabled = True
            End If
            ' DatKal1 must already hold a string DateValue can parse, otherwise this line throws.
            .Item("DatDokumenta") = DateValue(DatKal1)
            .Item("BrojDokDrugi") = T3.Text & ""
            .Item("KontoT") = T12.Text & ""
            .Item("Vd") = Val(T8.Text)
            .Item("Nalog") = Val(T9.Text)
            .Item("Vp") = Val(T7.Text)
            .Item("MT") = T10.Text
            .Item("Objekat") = T11.Text
            .Item("Konto") = T13.Text
            ' Konto feeds the "+" step below, and KontoStari is what the next correction or
            ' deletion of this row uses for its "-" step.
            KontoStari = Red1.Item("Konto")
            Konto = Red1.Item("Konto")
            .Item("Sifarnik") = vlngSifarnik
            .Item("SifArtikla") = T14.Text
            .Item("Kolicina") = Val(T15.Text)
            ' StaraKolicina is what BrisiZapis adds to vStanje when it checks whether a deletion
            ' is allowed.
            StaraKolicina = Val(T15.Text)
            .Item("Cena") = Val(T16.Text)
            .Item("NabVrednost") = VpVrednost
            .Item("DatumS") = Now
            .Item("Korisnik") = vstrKORISNIK
            .Item("NazivTabele") = vTabela
            .Item("Proknjizen") = False
        End With
        '' prekopirao
        PaziMag = Val(T1.Text)
        KojiMag = 0
        PaziKonto = Konto
        Call NapuniCenu()
        Call IzmenaLagera("+")
        If Ispravno = False Then Me.Close() : Exit Sub
        c_Novi = c

        ' The row joins myTable1 only after the "+" call succeeded; BrojRedova and TekuciRed both
        ' advance by one.
        If vbooIspravka = False Then
            myTable1.Rows.Add(Red1)
            BrojRedova = BrojRedova + 1
            TekuciRed = TekuciRed + 1
        End If

        Gre = 0

        ' FizickiUpis runs at most ten times and stops early once Greska is False. Before each try
        ' on a new, unsaved document with the proposed number, Najveca is called again and
        ' BrojDokumenta is rewritten from the number field.
        Do
            If vbooIspravka = False Then
                If vbooPostoji = False Then
                    If PredlozenBroj = Val(T2.Text) Then
                        Call Najveca(vTabela, Magacin)
                        Red1.Item("BrojDokumenta") = Val(T2.Text)
                    End If
                End If
            End If
            Call FizickiUpis(myTable1)
            If Ispravno = False Then Me.Close() : Exit Sub
            Gre = Gre + 1
            If Gre = 10 Then Exit Do
        Loop While Greska = True

        ' Gre = 10 is treated as a failed write. The old values are applied again with "+"
        ' (correction only) and the new ones withdrawn with "-", then the form closes with
        ' Ispravno False.
        If Gre = 10 Then
            If vbooIspravka = True Then
                c = c_Stari
                Call IzmenaLagera("+")
                If Ispravno = False Then Me.Close()
            End If
            c = c_Novi
            Call IzmenaLagera("-")
            If Ispravno = False Then Me.Close()
            MessageBox.Show("Ne moze upis promena", "GRESKA", MessageBoxButtons.OK, MessageBoxIcon.Stop, MessageBoxDefaultButton.Button3)
            Ispravno = False
            Me.Close()
            Exit Sub
        End If
        LabelRK.Text = BrojRedova
        ' From here on the document counts as stored, which turns off the Najveca calls above and
        ' lets Ispravka enter correction mode.
        vbooPostoji = True
        NalogGrid()
    End Sub
    ''' <summary>
    ''' Deletes the current Red1, and only in correction mode with a stored row. The stock check
    ''' adds StaraKolicina to vStanje: vStanje -2 with StaraKolicina 5 gives 3 and deletion goes
    ''' ahead, while -6 with 5 gives -1 and is refused.
    ''' </summary>
    Private Sub BrisiZapis()  ''Samo iz myTable1
        '' Posle ulaska u Prepravku vbooIspravka = True
        '' vbooPostoji = False
        If Proknjizen = True Then
            MessageBox.Show("Ovaj dokument je proknjizen u glavnoj knjizi, ne mozete ga menjati!", "UPOZORENJE", MessageBoxButtons.OK, MessageBoxIcon.Stop, MessageBoxDefaultButton.Button3)
            vintIndexTB.Focus() : Exit Sub
        End If
        If vbooIspravka = True And vbooPostoji = True Then
            If vStanje + StaraKolicina < 0 Then MsgBox("NE moze brisanje, nema na zalihama !", , "UPOZORENJE") : Exit Sub
            '' briši promenu
            PaziMag = Val(T1.Text)
            KojiMag = 0
            PaziKonto = KontoStari
            Call NapuniCenu()
            Call IzmenaLagera("-")
            If Ispravno = False Then Me.Close() : Exit Sub
            c_Stari = c '' sacuvala starog
            ' Delete marks the row as deleted in myTable1, or removes it at once if it was never
            ' accepted. The write is then retried as in UpisiZapis, and after ten failures only
            ' the old values are applied again with "+".
            Red1.Delete()

            Gre = 0

            Do
                Call FizickiUpis(myTable1)
                If Ispravno = False Then Me.Close() : Exit Sub
                Gre = Gre + 1
                If Gre = 10 Then Exit Do
            Loop While Greska = True

            If Gre = 10 Then
                c = c_Stari
                Call IzmenaLagera("+")
                If Ispravno = False Then Me.Close()
                MessageBox.Show("Ne moze upis promena", "GRESKA", MessageBoxButtons.OK, MessageBoxIcon.Stop, MessageBoxDefaultButton.Button3)
                Ispravno = False
                Me.Close()
                Exit Sub
            End If
            BrojRedova = BrojRedova - 1
            ' When the last row is gone the form goes back to entering a new document: print,
            ' correction, new and header-correction buttons are disabled and focus moves to T1.
            If BrojRedova = 0 Then
                Call BrisiFormu(2)
                Call Unos()
                cmdStampa.Enabled = False
                cmdIspravka.Enabled = False
                cmdNov.Enabled = False
                cmdIspravkaZaglavlja.Enabled = False
                StojiNaTB.Enabled = False
                T1.Enabled = True
                T1.Focus()
                Exit Sub
            End If
            ' The previous row becomes current, clamped at 0; deleting with TekuciRed 0 leaves 0,
            ' so the first remaining row is shown.
            TekuciRed = TekuciRed - 1 : If TekuciRed < 0 Then TekuciRed = 0
            Red1 = myTable1.Rows(TekuciRed)
            KontoStari = Red1.Item("Konto")

            Call PrikaziZapis(0)
        Else
            ' Reached when either flag is False; correction mode is checked first, then whether
            ' the row exists.
            If vbooIspravka = False Then MsgBox("Predjite u MOD ZA ISPRAVKU I BRISANJE. Pritisnite F6 !", MsgBoxStyle.Information, "Brisanje stavke") : Exit Sub
            If vbooPostoji = False Then MsgBox("Dokument (STAVKA) ne postoji !", MsgBoxStyle.Information, "Brisanje stavke") : Exit Sub
        End If
    End Sub
    ''' <summary>
    ''' Fills the key fields of c from the firm, PaziMag and the account and article fields, calls
    ''' CitajCenu and shows vStanje. The price field takes vCena only while entering a new row, so a
    ''' corrected row keeps its typed price.
    ''' </summary>
    Private Sub CitCenu()
        c.Firma = vlngSIFRA_FIRME
        c.Magacin = PaziMag
        c.Konto = T13.Text
        c.SifArtikla = T14.Text
        Call CitajCenu()
        lblStanje.Text = vStanje
        If vbooIspravka = False Then T16.Text = vCena : Izgled("T16", 4)
    End Sub
    ''' <summary>
    ''' Copies the current Red1 into c for IzmenaLagera: Kolicina goes to Izlaz and NabVrednost to
    ''' Pot, while Ulaz, Dug and the margin fields are zeroed. Warehouse and account come from
    ''' PaziMag and PaziKonto rather than from the row, so callers set those first.
    ''' </summary>
    Private Sub NapuniCenu()
        With Red1
            '' Pripremio za cenu
            c.Firma = .Item("Firma")
            c.Magacin = PaziMag
            c.Konto = PaziKonto
            c.SifArtikla = .Item("SifArtikla")
            c.DatVeliko = .Item("DatDokumenta")
            c.CenaVeliko = .Item("Cena")
            c.MarzaVeliko = 0
            c.Ztv = 0
            c.Ulaz = 0
            c.Postoji = False ''a ne u cenovniku
            c.Izlaz = .Item("Kolicina")
            c.Dug = 0
            c.Pot = .Item("NabVrednost")
            c.NabCena = 0
            c.Bpos = 0
            c.Imar = 0
            c.Omar = 0
            c.MarzaIznos = 0
            c.Sifarnik = vlngSifarnik
            c.Korisnik = vstrKORISNIK  '' Ovo treba upisati
        End With
    End Sub
    ''' <summary>
    ''' Rebinds the grid to myTable1, then selects and scrolls to TekuciRed; TekuciRed must be a
    ''' valid grid row index or Rows(TekuciRed) throws.
    ''' </summary>
    Private Sub NalogGrid()
        DataGridView1.DataSource = myTable1
        DataGridView1.ClearSelection()
        DataGridView1.Rows(TekuciRed).Selected = True
        DataGridView1.FirstDisplayedScrollingRowIndex = TekuciRed
        KontoCit()
    End Sub
    ''' <summary>
    ''' Backspace always passes and "[" is swallowed by setting KeyChar to Chr(0). For the listed
    ''' field names, any other character outside 0-9 is swallowed too. The test uses ImePolja, not
    ''' sender, and in this class ImePolja is assigned in the double-click handler.
    ''' </summary>
    Private Sub T1_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles T3.KeyPress, T2.KeyPress, T17.KeyPress, T16.KeyPress, T15.KeyPress, T14.KeyPress, T13.KeyPress, T12.KeyPress, T11.KeyPress, T10.KeyPress, T1.KeyPress, T9.KeyPress, T8.KeyPress, T7.KeyPress, T6.KeyPress, T5.KeyPress, T4.KeyPress
        If e.KeyChar = Chr(8) Then GoTo Izlaz
        If e.KeyChar = "[" Then e.KeyChar = Chr(0) ''Ovde se nadovezuje da ne radi nista kada kucnem [

        If ImePolja = "T1" Or ImePolja = "T2" Or ImePolja = "T4" Or ImePolja = "T5" Or ImePolja = "T6" Or ImePolja = "T7" Or ImePolja = "T8" Or ImePolja = "T9" Then
            strCeliBrojevi = "0123456789"
            If InStr(strCeliBrojevi, e.KeyChar) = 0 Then e.KeyChar = Chr(0)
        End If
Izlaz:
    End Sub
    ''' <summary>
    ''' Makes the entered box StojiNaTB, selects all its text and turns it yellow; TRAZI calls this
    ''' again after a lookup so the new value is selected.
    ''' </summary>
    Private Sub T1_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles T3.Enter, T2.Enter, T17.Enter, T16.Enter, T15.Enter, T14.Enter, T13.Enter, T12.Enter, T11.Enter, T10.Enter, T1.Enter, T9.Enter, T8.Enter, T7.Enter, T6.Enter, T5.Enter, T4.Enter
        StojiNaTB = sender
        StojiNaTB.Select(0, Len(StojiNaTB.Text))
        StojiNaTB.BackColor = Color.Yellow
        StojiNaTB.Focus()
    End Sub

    ''' <summary>
    ''' Restores white and stores the box in vintIndexTB, which other handlers focus after a refused
    ''' action.
    ''' </summary>
    Private Sub T1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles T3.Leave, T2.Leave, T17.Leave, T16.Leave, T15.Leave, T14.Leave, T13.Leave, T12.Leave, T11.Leave, T10.Leave, T1.Leave, T9.Leave, T8.Leave, T7.Leave, T6.Leave, T5.Leave, T4.Leave
        StojiNaTB.BackColor = Color.White
        vintIndexTB = StojiNaTB  '' Uzela polje
    End Sub
    Private Sub cmdIspravka_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdIspravka.Click
        Call Ispravka()
    End Sub
    ''' <summary>
    ''' Enters correction mode only if a row is stored, and loads the last row (BrojRedova - 1) into
    ''' Red1: with three rows, row 2. KontoStari is taken from that row so a later save withdraws
    ''' under the original account.
    ''' </summary>
    Private Sub Ispravka()
        If vbooPostoji = False Then
            MsgBox("STAVKA ne postoji i zato ne mozete uci u MOD ZA ISPRAVKU I BRISANJE !", MsgBoxStyle.Information, "Unosenje dokumenata")
            vintIndexTB.Focus() : Exit Sub
        End If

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
            Call PrikaziZapis(0)
        End If

        StojiNaTB.BackColor = Color.White
        StojiNaTB.Enabled = False
        IdiNaTxt.Enabled = True
        IdiNaTxt.Focus()
    End Sub
    ''' <summary>
    ''' Copies the header fields into every row of the document. For each row the old values are
    ''' withdrawn with "-", the header columns are overwritten, the new values are applied with "+",
    ''' and the table is written with the same ten-try loop. On failure only the current row's two
    ''' calls are undone before the form closes.
    ''' </summary>
    Private Sub cmdIspravkaZaglavlja_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdIspravkaZaglavlja.Click
        If vbooPostoji = False Then Exit Sub
        If vbooIspravka = False Then Exit Sub
        If Proknjizen = True Then
            MessageBox.Show("Ovaj dokument je proknjizen u glavnoj knjizi, ne mozete ga menjati!", "UPOZORENJE", MessageBoxButtons.OK, MessageBoxIcon.Stop, MessageBoxDefaultButton.Button3)
            vintIndexTB.Focus() : Exit Sub
        Else
            For I As Integer = 0 To BrojRedova - 1
                ' Maximum is BrojRedova but Value reaches only BrojRedova - 1, and the bar is
                ' hidden on the last pass; with one row it is shown and hidden in the same pass.
                If I = 0 Then ProgressBar1.Visible = True : ProgressBar1.Maximum = BrojRedova
                ProgressBar1.Value = I
                If I = BrojRedova - 1 Then ProgressBar1.Visible = False

                Red1 = myTable1.Rows(I)
                PaziMag = Red1.Item("Magacin")
                KojiMag = 0
                PaziKonto = Red1.Item("Konto")
                Call NapuniCenu()
                Call IzmenaLagera("-")
                If Ispravno = False Then Me.Close() : Exit Sub
                c_Stari = c
                With Red1
                    ' Three field texts are joined with slashes and parsed by DateValue, so which
                    ' part is read as day or month follows the current culture.
                    DatKal1 = T5.Text & "/" & T4.Text & "/" & T6.Text
                    .Item("DatDokumenta") = DateValue(DatKal1)
                    .Item("BrojDokDrugi") = T3.Text & " "
                    .Item("Vd") = Val(T8.Text)
                    .Item("Nalog") = Val(T9.Text)
                    .Item("Vp") = Val(T7.Text)
                    .Item("MT") = T10.Text
                    .Item("Objekat") = T11.Text
                    .Item("KontoT") = T12.Text

                End With

                PaziMag = Red1.Item("Magacin")
                KojiMag = 0
                PaziKonto = Red1.Item("Konto")
                Call NapuniCenu()
                Call IzmenaLagera("+")
                If Ispravno = False Then Me.Close() : Exit Sub
                c_Novi = c

                Gre = 0
                Do
                    Call FizickiUpis(myTable1)
                    If Ispravno = False Then Me.Close() : Exit Sub
                    Gre = Gre + 1
                    If Gre = 10 Then Exit Do
                Loop While Greska = True
                If Gre = 10 Then  ''Nije upisao !!!
                    c = c_Stari
                    Call IzmenaLagera("+")
                    If Ispravno = False Then Me.Close()
                    c = c_Novi
                    Call IzmenaLagera("-")
                    If Ispravno = False Then Me.Close()

                    MessageBox.Show("Ne moze upis promena", "GRESKA", MessageBoxButtons.OK, MessageBoxIcon.Stop, MessageBoxDefaultButton.Button3)
                    Ispravno = False
                    Me.Close()
                    Exit Sub
                End If
            Next I
            NalogGrid()
            vintIndexTB.Enabled = False
            IdiNaTxt.Enabled = True
            IdiNaTxt.Focus()
        End If
    End Sub
    Private Sub cmdUnos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdUnos.Click
        cmdIspravkaZaglavlja.Enabled = False
        Call Unos()
    End Sub
    ''' <summary>
    ''' Returns to new-entry mode, swaps the button states, restores BOJA and calls BrisiFormu(14).
    ''' vbooPostoji is not touched, so the document still counts as stored.
    ''' </summary>
    Private Sub Unos()
        vbooIspravka = False
        cmdIspravka.Enabled = True
        cmdUnos.Enabled = False
        lblHELP.Text = TipkeUnos
        Me.BackColor = BOJA
        Call BrisiFormu(14)
        vintIndexTB.Enabled = False
        IdiNaTxt.Enabled = True
        IdiNaTxt.Focus()
    End Sub
    ''' <summary>
    ''' Clears every mode flag for a brand-new document and disables all action buttons until a row
    ''' is saved, then calls Najveca for the current table and warehouse.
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
        Call BrisiFormu(2)
        lbl9.Text = "" : lbl10.Text = ""
        T1.Enabled = True
        T1.Focus()
        vintIndexTB.Enabled = False
        Call Najveca(vTabela, Magacin)
    End Sub
    ''' <summary>
    ''' Sets the shared print flags and ZadatBroj from the document number, opens the print dialog
    ''' modally, then moves focus to T14.
    ''' </summary>
    Private Sub cmdStampa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdStampa.Click
        StampaIzGrida = False
        DugmeUGridu = True

        ZadatBroj = Val(T2.Text)
        frmRobStampaDok.ShowDialog()
        StojiNaTB.Enabled = False

        'Staje za T14
        T14.Enabled = True : T14.Focus()
    End Sub
    ''' <summary>
    ''' Reads RobParametri for vTabela, doubling single quotes so the value stays inside the SQL
    ''' literal. The result is read from BrojRedovaW and RedW after CitajTabelu, not from myTable;
    ''' T1 and T13 get the shared Magacin and Konto.
    ''' </summary>
    Private Sub Parametri()  ''Read Parametri Robne Trebovanje
        Dim myTable As New DataTable
        strSQL = "SELECT * FROM RobParametri WHERE Posao = '" & Replace(vTabela, "'", "''") & "'"
        Call CitajTabelu(myTable, strSQL, " ")

        If BrojRedovaW > 0 Then
            T1.Text = Magacin
            T7.Text = RedW.Item("VP")
            T8.Text = RedW.Item("VD")
            T13.Text = Konto
        End If
    End Sub
    ''' <summary>
    ''' Stores the previous box in vintIndexTB, makes the clicked box current and hands its name to
    ''' TRAZI.
    ''' </summary>
    Private Sub T7_MouseDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles T11.MouseDoubleClick, T12.MouseDoubleClick, T13.MouseDoubleClick, T14.MouseDoubleClick, T1.MouseDoubleClick, T7.MouseDoubleClick, T10.MouseDoubleClick, T8.MouseDoubleClick
        vintIndexTB = StojiNaTB
        StojiNaTB = sender
        ImePolja = StojiNaTB.Name
        Call TRAZI(e)
    End Sub
    ''' <summary>
    ''' Each case clears IzabranaSifra, then sets the sort column, the FirmaDod filter and the
    ''' query, and opens frmGridF2 modally; a non-empty IzabranaSifra afterwards is copied into the
    ''' current box. T11 and T14 share the article query, T12 and T13 the account query; T10 has no
    ''' case, so double-clicking it does nothing.
    ''' </summary>
    Private Sub TRAZI(ByVal e As System.EventArgs)
        Select Case ImePolja
            Case "T1"  ''Magacin
                IzabranaSifra = "" : strRedosled = "Naziv" : FirmaDod = vlngSIFRA_FIRME
                strSQL = "SELECT Sifra, Naziv, VRac FROM MatRac"
                frmGridF2.ShowDialog()
                If Len(IzabranaSifra) > 0 Then StojiNaTB.Text = IzabranaSifra
                Call T1_Enter(StojiNaTB, e)
            Case "T7"  ''Vrsta promene
                IzabranaSifra = "" : strRedosled = "Naziv" : FirmaDod = ""
                strSQL = "SELECT Sifra, Naziv FROM MatVp"
                frmGridF2.ShowDialog()
                If Len(IzabranaSifra) > 0 Then StojiNaTB.Text = IzabranaSifra
                Call T1_Enter(StojiNaTB, e)
            Case "T8"  ''Vrsta dokumenta
                IzabranaSifra = "" : strRedosled = "Naziv" : FirmaDod = ""
                strSQL = "SELECT Sifra, Naziv FROM MatVd"
                frmGridF2.ShowDialog()
                If Len(IzabranaSifra) > 0 Then StojiNaTB.Text = IzabranaSifra
                Call T1_Enter(StojiNaTB, e)
            Case "T11"  ''Sifarnik Artikla
                IzabranaSifra = "" : strRedosled = "Naziv" : FirmaDod = vlngSifarnik
                strSQL = "SELECT Sifra, Naziv, Jm FROM MatArtikla"
                frmGridF2.ShowDialog()
                If Len(IzabranaSifra) > 0 Then StojiNaTB.Text = IzabranaSifra
                Call T1_Enter(StojiNaTB, e)
            Case "T12"
                IzabranaSifra = "" : strRedosled = "Naziv" : FirmaDod = 99999999
                strSQL = "SELECT Sifra, Naziv FROM MatKonto"
                frmGridF2.ShowDialog()
                If Len(IzabranaSifra) > 0 Then StojiNaTB.Text = IzabranaSifra
                Call T1_Enter(StojiNaTB, e)
            Case "T13"  ''Konto
                IzabranaSifra = "" : strRedosled = "Naziv" : FirmaDod = 99999999
                strSQL = "SELECT Sifra, Naziv FROM MatKonto"
                frmGridF2.ShowDialog()
                If Len(IzabranaSifra) > 0 Then StojiNaTB.Text = IzabranaSifra
                Call T1_Enter(StojiNaTB, e)
            Case "T14"  ''Sifra artikla
                IzabranaSifra = "" : strRedosled = "Naziv" : FirmaDod = vlngSifarnik
                strSQL = "SELECT Sifra, Naziv, Jm FROM MatArtikla"
                frmGridF2.ShowDialog()
                If Len(IzabranaSifra) > 0 Then StojiNaTB.Text = IzabranaSifra
                Call T1_Enter(StojiNaTB, e)
        End Select
    End Sub
    Private Sub cmdKraj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdKraj.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Hands the form to CloseMinForma before disposing it.
    ''' </summary>
    Private Sub frmRobTrebovanja_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        CloseMinForma(Me)
        Me.Dispose()
    End Sub
    ''' <summary>
    ''' In correction mode a double-clicked grid row becomes Red1. The grid index is mapped back
    ''' through DataBoundItem to its myTable1 index, since a sorted grid can order rows differently;
    ''' a header click gives RowIndex -1 and is ignored.
    ''' </summary>
    Private Sub DataGridView1_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellDoubleClick
        If vbooIspravka = True And vbooPostoji = True Then
            inde = 0 : inde = e.RowIndex
            If inde < 0 Then Exit Sub
            inde = myTable1.Rows.IndexOf(CType(DataGridView1.Rows(inde).DataBoundItem, DataRowView).Row)
            Red1 = myTable1.Rows(inde)
            KontoStari = Red1.Item("Konto")
            TekuciRed = inde : Call PrikaziZapis(0)
            StojiNaTB.Focus()
        End If
    End Sub
    Private Sub ResizeMinMax(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        Call MinMaxForma(Me)
    End Sub

End Class
