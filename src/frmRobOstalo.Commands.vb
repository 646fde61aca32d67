' Lets the user enter, edit and delete the line items of a stock document, all held in myTable1,
' with Red1 as the current row. UpisiZapis, BrisiZapis and cmdIspravkaZaglavlja_Click each load a
' row into structure c through NapuniCenu. They call IzmenaLagera with "-" for the row's old
' values and "+" for its new ones, then call FizickiUpis on the table while Greska stays True.
' Once the tenth attempt is reached, c is restored from c_Stari or c_Novi and the IzmenaLagera
' calls are reversed. The flags vbooIspravka (edit mode) and vbooPostoji (document saved) choose
' each path, and Ispravno False after any helper closes the form. StojiNaTB, ImePolja and
' vintIndexTB track which text box the keyboard filter, lookups and refocusing act on.
Partial Public Class frmRobOstalo
    Inherits System.Windows.Forms.Form

    Private Sub UpisiZapis()
        ' For a document not yet saved, while T2 still holds PredlozenBroj, Najveca runs before
        ' the row is built and runs again before every write attempt below.
        If vbooPostoji = False Then
            If PredlozenBroj = Val(T2.Text) Then
                Call Najveca(vTabela, Magacin)
            End If
        End If

        ' In edit mode Red1 still holds the stored values here, so they go to IzmenaLagera with
        ' "-" under the old konto KontoStari before being overwritten. c is copied to c_Stari so a
        ' failed write can re-add it with "+".
        If vbooIspravka = True Then
            PaziMag = Val(T1.Text)
            KojiMag = 0
            PaziKonto = KontoStari
            Call NapuniCenu()
            Call IzmenaLagera("-")
            If Ispravno = False Then
                Me.Close()
                Exit Sub
            End If
            c_Stari = c
        End If


        ' Only insert mode creates a row; in edit mode Red1 is the row chosen earlier by Ispravka
        ' or BrisiZapis.
        If vbooIspravka = False Then
            Red1 = myTable1.NewRow
        End If

        With Red1
            ' Firma, Magacin, BrojDokumenta and RB are set only for new rows, so an edit can never
            ' move a row to another document. RB takes NajRB after NajveciRB runs for this
            ' document number.
            If vbooIspravka = False Then
                .Item("Firma") = vlngSIFRA_FIRME
                .Item("Magacin") = Val(T1.Text)
                .Item("BrojDokumenta") = Val(T2.Text)
                Call NajveciRB(vTabela, Magacin, Val(T2.Text))
                .Item("RB") = NajRB
                cmdIspravka.Enabled = True
                cmdStampa.Enabled = True
            End If
            .Item("DatDokumenta") = DateValue(DatKal1)
            .Item("BrojDokDrugi") = T3.Text & " "
            .Item("Konto") = T12.Text
            ' Both konto variables take the new value: Konto feeds the "+" call below through
            ' PaziKonto, and KontoStari becomes the "old" konto for the next edit or delete of
            ' this row.
            KontoStari = Red1.Item("Konto")
            Konto = Red1.Item("Konto")
            .Item("Vd") = Val(T8.Text)
            .Item("Nalog") = Val(T9.Text)
            .Item("Vp") = Val(T7.Text)
            If Val(T10.Text) = 0 Then
                .Item("SifKomitenta") = 0
            Else
                .Item("SifKomitenta") = Val(T10.Text)
            End If
            .Item("IndPor") = Val(T11.Text)
            .Item("Sifarnik") = vlngSifarnik


            .Item("SifArtikla") = T13.Text
            .Item("Ulaz") = Val(T14.Text)
            .Item("Izlaz") = Val(T15.Text)
            .Item("Cena") = Val(T16.Text)
            .Item("Dug") = Val(T17.Text)
            .Item("Pot") = Val(T18.Text)

            .Item("Tb") = vintTb
            .Item("SifraPoreza1") = Val(po(1))
            .Item("Por1") = Val(pp(1))
            ' The four tax amount columns, Indik and Proknjizen always start at 0 or False,
            ' whatever the row held before an edit.
            .Item("Por1Iznos") = 0
            .Item("SifraPoreza2") = po(2)
            .Item("Por2") = pp(2)
            .Item("Por2Iznos") = 0
            .Item("SifraPoreza3") = po(3)
            .Item("Por3") = pp(3)
            .Item("Por3Iznos") = 0
            .Item("SifraPoreza4") = po(4)
            .Item("Por4") = pp(4)
            .Item("Por4Iznos") = 0
            .Item("Indik") = 0

            ' DatumS and Korisnik are rewritten on every save, so they record the last change, not
            ' the creation.
            .Item("DatumS") = Now
            .Item("Korisnik") = vstrKORISNIK
            .Item("NazivTabele") = vTabela
            .Item("Proknjizen") = False

        End With

        ' NapuniCenu now reads the new values just written into Red1, and c is kept as c_Novi for
        ' a possible rollback.
        PaziMag = Val(T1.Text)
        KojiMag = 0
        PaziKonto = Konto

        Call NapuniCenu()
        Call IzmenaLagera("+")
        If Ispravno = False Then
            Me.Close()
            Exit Sub
        End If

        c_Novi = c
        ' A new row joins myTable1 only after the "+" call succeeds. TekuciRed moves by one to
        ' follow the appended row, and NalogGrid selects it.
        If vbooIspravka = False Then
            myTable1.Rows.Add(Red1)
            BrojRedova = BrojRedova + 1
            TekuciRed = TekuciRed + 1
        End If

        Gre = 0

        ' FizickiUpis is tried up to 10 times while Greska stays True. A write that fails
        ' closes the form and leaves this Sub.
        Do
            ' For a new, unsaved document, BrojDokumenta is reassigned from T2 before each
            ' attempt, after Najveca runs again.
            If vbooIspravka = False Then
                If vbooPostoji = False Then
                    If PredlozenBroj = Val(T2.Text) Then
                        Call Najveca(vTabela, Magacin)
                        Red1.Item("BrojDokumenta") = Val(T2.Text)
                    End If
                End If
            End If
            Call FizickiUpis(myTable1)
            If Ispravno = False Then
                Me.Close()
                Exit Sub
            End If
            Gre = Gre + 1
            If Gre = 10 Then
                Exit Do
            End If
        Loop While Greska = True
        ' Rollback: in edit mode the old values (c_Stari) are re-added with "+", then the new
        ' values (c_Novi) are removed with "-". For a new row only the "-" runs, because there was
        ' no old value to restore.
        If Gre = 10 Then
            If vbooIspravka = True Then
                c = c_Stari
                Call IzmenaLagera("+")
                If Ispravno = False Then
                    Me.Close()
                End If
            End If
            c = c_Novi
            Call IzmenaLagera("-")
            If Ispravno = False Then
                Me.Close()
            End If
            MessageBox.Show("Ne moze upis promena", "GRESKA", MessageBoxButtons.OK, MessageBoxIcon.Error, _
                    MessageBoxDefaultButton.Button3)
            Ispravno = False
            Me.Close()
            Exit Sub
        End If
        ' After a successful write vbooPostoji becomes True, so the Najveca checks above are
        ' skipped from then on, and the grid is refreshed on TekuciRed.
        LabelRK.Text = BrojRedova
        vbooPostoji = True
        Call NalogGrid()
    End Sub
    ''' <summary>
    ''' Deletion is refused for documents posted to the general ledger (Proknjizen). It works only
    ''' in edit mode on a saved document: old values are removed with "-", the row is marked
    ''' deleted, and the same ten-attempt write runs, re-adding c_Stari with "+" on failure.
    ''' </summary>
    Private Sub BrisiZapis()

        If Proknjizen = True Then
            MessageBox.Show("Ovaj dokument je proknjizen u glavnoj knjizi, ne mozete ga menjati!", "UPOZORENJE", MessageBoxButtons.OK, MessageBoxIcon.Error, _
                                                  MessageBoxDefaultButton.Button3)
            vintIndexTB.Focus()
            Exit Sub
        End If

        If vbooIspravka = True And vbooPostoji = True Then

            PaziMag = Val(T1.Text)
            KojiMag = 0
            PaziKonto = KontoStari
            Call NapuniCenu()
            Call IzmenaLagera("-")
            If Ispravno = False Then
                Me.Close()
                Exit Sub
            End If
            c_Stari = c
            Red1.Delete()
            Gre = 0
            Do
                Call FizickiUpis(myTable1)
                If Ispravno = False Then
                    Me.Close()
                    Exit Sub
                End If
                Gre = Gre + 1
                If Gre = 10 Then
                    Exit Do
                End If
            Loop While Greska = True
            If Gre = 10 Then
                c = c_Stari
                Call IzmenaLagera("+")
                If Ispravno = False Then
                    Me.Close()
                End If
                MessageBox.Show("Ne moze upis promena", "GRESKA", MessageBoxButtons.OK, MessageBoxIcon.Error, _
                        MessageBoxDefaultButton.Button3)
                Ispravno = False
                Me.Close()
                Exit Sub
            End If
            ' With no rows left, the form goes back to a blank entry state with only T1 enabled.
            ' Otherwise the selection steps back one row, clamped at 0; for example, deleting row
            ' 0 gives -1, then 0.
            BrojRedova = BrojRedova - 1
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
            TekuciRed = TekuciRed - 1
            If TekuciRed < 0 Then
                TekuciRed = 0
            End If
            Red1 = myTable1.Rows(TekuciRed)
            KontoStari = Red1.Item("Konto")
            Call PrikaziZapis(0)
        Else
            ' Only reached when a flag blocks deletion; each message names the flag that failed
            ' (not in edit mode, or document not saved).
            If vbooIspravka = False Then
                MsgBox("Predjite u MOD ZA ISPRAVKU I BRISANJE. Pritisnite F6 !", MsgBoxStyle.Information, "Brisanje stavke")
                Exit Sub
            Else
                If vbooPostoji = False Then
                    MsgBox("Dokument (STAVKA) ne postoji !", MsgBoxStyle.Information, "Brisanje stavke")
                    Exit Sub
                Else
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Fills c's key fields from PaziMag and the T12/T13 boxes, calls CitajCenu and shows vStanje.
    ''' Only in insert mode is vCena copied into T16 and formatted by Izgled, so a price typed
    ''' during an edit is left as it is.
    ''' </summary>
    Private Sub CitCenu()
        With c
            .Firma = vlngSIFRA_FIRME
            .Magacin = PaziMag
            .Konto = T12.Text
            .SifArtikla = T13.Text
            Call CitajCenu()
            lblStanje.Text = vStanje
            If vbooIspravka = False Then
                T16.Text = vCena
                Call Izgled("T16", 2)
            End If
        End With
    End Sub
    ''' <summary>
    ''' Copies Red1's columns into c. Magacin and Konto come from PaziMag and PaziKonto rather than
    ''' from the row, so every caller sets those two first. Postoji is True exactly when Dug is
    ''' nonzero; the margin and purchase fields are reset on each call.
    ''' </summary>
    Private Sub NapuniCenu()
        With Red1
            c.Firma = .Item("Firma")
            c.Magacin = PaziMag
            c.Konto = PaziKonto
            c.SifArtikla = .Item("SifArtikla")
            c.DatVeliko = .Item("DatDokumenta")
            c.CenaVeliko = .Item("Cena")
            c.MarzaVeliko = -999
            c.Ztv = 0
            c.Ulaz = .Item("Ulaz")
            c.Izlaz = .Item("Izlaz")
            c.Dug = .Item("Dug")
            c.Pot = .Item("Pot")
            If c.Dug <> 0 Then
                c.Postoji = True
            Else
                c.Postoji = False
            End If

            c.NabCena = 0
            c.Bpos = 0
            c.Imar = 0
            c.Omar = 0
            c.MarzaIznos = 0
            c.Sifarnik = vlngSifarnik
            c.Korisnik = vstrKORISNIK

        End With
    End Sub
    ''' <summary>
    ''' Rebinds the grid and selects and scrolls to TekuciRed, so TekuciRed must be a valid row
    ''' index here or the Rows indexer throws.
    ''' </summary>
    Private Sub NalogGrid()
        Me.DataGridView1.DataSource = myTable1
        Me.DataGridView1.ClearSelection()
        Me.DataGridView1.Rows(TekuciRed).Selected = True
        Me.DataGridView1.FirstDisplayedScrollingRowIndex = TekuciRed
        Call KontoCit()
    End Sub
    ''' <summary>
    ''' Backspace always passes. "[" is replaced in every box. The filter follows ImePolja, not
    ''' sender: integer fields accept only digits, T16 also accepts ".", and T14, T15, T17 and T18
    ''' also accept "-", so "-12.5" gets through in T14 while "a" is replaced. T3, T12 and T13 get
    ''' only the "[" check.
    ''' </summary>
    Private Sub T1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles T16.KeyPress, T15.KeyPress, T14.KeyPress, T10.KeyPress, T13.KeyPress, T11.KeyPress, T12.KeyPress, T9.KeyPress, T8.KeyPress, T7.KeyPress, T2.KeyPress, T1.KeyPress, T6.KeyPress, T5.KeyPress, T4.KeyPress, T3.KeyPress, T17.KeyPress, T18.KeyPress
        If e.KeyChar = vbBack Then

        Else
            If e.KeyChar = "[" Then e.KeyChar = ""
            If ImePolja = "T1" Or ImePolja = "T2" Or ImePolja = "T4" _
            Or ImePolja = "T5" Or ImePolja = "T6" Or ImePolja = "T7" _
            Or ImePolja = "T8" Or ImePolja = "T9" Or ImePolja = "T10" _
            Or ImePolja = "T11" Then
                strCeliBrojevi = "0123456789"
                If InStr(strCeliBrojevi, e.KeyChar) = 0 Then
                    e.KeyChar = ""
                End If
            End If

            If ImePolja = "T16" Then
                strCeliBrojevi = ".0123456789"
                If InStr(strCeliBrojevi, e.KeyChar) = 0 Then
                    e.KeyChar = ""
                End If
            End If

            If ImePolja = "T14" Or ImePolja = "T15" _
                Or ImePolja = "T17" Or ImePolja = "T18" Then
                strCeliBrojevi = "-.0123456789"
                If InStr(strCeliBrojevi, e.KeyChar) = 0 Then
                    e.KeyChar = ""
                End If
            End If

        End If

    End Sub
    ''' <summary>
    ''' Records the focused box in StojiNaTB, selects all of its text so typing replaces it, and
    ''' marks it yellow. TRAZI calls this again after a lookup.
    ''' </summary>
    Private Sub T1_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles T16.Enter, T15.Enter, T14.Enter, T10.Enter, T13.Enter, T11.Enter, T12.Enter, T9.Enter, T8.Enter, T7.Enter, T2.Enter, T1.Enter, T6.Enter, T5.Enter, T4.Enter, T3.Enter, T17.Enter, T18.Enter
        StojiNaTB = sender
        StojiNaTB.Select(0, Len(StojiNaTB.Text))
        StojiNaTB.BackColor = Color.Yellow
        StojiNaTB.Focus()
    End Sub
    Private Sub T1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles T16.Leave, T15.Leave, T14.Leave, T10.Leave, T13.Leave, T11.Leave, T12.Leave, T9.Leave, T8.Leave, T7.Leave, T2.Leave, T1.Leave, T6.Leave, T5.Leave, T4.Leave, T3.Leave, T17.Leave, T18.Leave
        ' Saves the box being left in vintIndexTB, which the message paths refocus after a refused
        ' action.
        StojiNaTB.BackColor = Color.White
        vintIndexTB = StojiNaTB
    End Sub
    Private Sub cmdIspravka_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdIspravka.Click
        Call Ispravka()
    End Sub
    ''' <summary>
    ''' Entering edit mode needs a saved document. It loads the last row (BrojRedova - 1) into Red1
    ''' and KontoStari, so the first "-" in UpisiZapis or BrisiZapis uses that row's stored konto.
    ''' </summary>
    Private Sub Ispravka()
        If vbooPostoji = False Then
            MsgBox("STAVKA ne postoji i zato ne mozete uci u MOD ZA ISPRAVKU I BRISANJE !", MsgBoxStyle.Information, "Unosenje dokumenata")
            vintIndexTB.Focus()
            Exit Sub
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
    ''' Rewrites the header fields from T3 to T11 on every row of the document: for each row the old
    ''' values go out with "-", the new ones in with "+", and the table is written. A failure on one
    ''' row closes the form, and rows already written keep the new header.
    ''' </summary>
    Private Sub cmdIspravkaZaglavlja_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdIspravkaZaglavlja.Click
        Dim br As Integer
        If vbooPostoji = False Then Exit Sub
        If vbooIspravka = False Then Exit Sub

        If Proknjizen = True Then
            MessageBox.Show("Ovaj dokument je proknjizen u glavnoj knjizi, ne mozete ga menjati!", "UPOZORENJE", MessageBoxButtons.OK, MessageBoxIcon.Error, _
                                                  MessageBoxDefaultButton.Button3)
            vintIndexTB.Focus()
            Exit Sub
        End If

        ' The progress bar runs from 0 to BrojRedova and hides on the last row; with 3 rows it
        ' shows 0, 1, 2 and disappears at 2.
        For br = 0 To BrojRedova - 1
            If br = 0 Then
                ProgressBar1.Visible = True
                ProgressBar1.Maximum = BrojRedova
            End If
            ProgressBar1.Value = br
            If br = BrojRedova - 1 Then
                ProgressBar1.Visible = False
            End If

            Red1 = myTable1.Rows(br)
            KontoStari = Red1.Item("Konto")
            PaziMag = Red1.Item("Magacin")
            KojiMag = 0
            ' Konto is not a header field, so both calls use KontoStari as the row's konto.
            PaziKonto = KontoStari
            Call NapuniCenu()
            Call IzmenaLagera("-")
            If Ispravno = False Then
                Me.Close()
                Exit Sub
            End If
            c_Stari = c


            With Red1
                DatKal1 = T5.Text & "/" & T4.Text & "/" & T6.Text
                .Item("DatDokumenta") = DateValue(DatKal1)
                .Item("BrojDokDrugi") = T3.Text & ""
                .Item("Vd") = Val(T8.Text)
                .Item("Nalog") = Val(T9.Text)
                .Item("Vp") = Val(T7.Text)
                .Item("SifKomitenta") = Val(T10.Text)
                .Item("IndPor") = Val(T11.Text)
            End With


            PaziMag = Red1.Item("Magacin")
            KojiMag = 0
            PaziKonto = KontoStari
            Call NapuniCenu()
            Call IzmenaLagera("+")
            If Ispravno = False Then
                Me.Close()
                Exit Sub
            End If
            c_Novi = c
            Gre = 0
            Do
                Call FizickiUpis(myTable1)
                If Ispravno = False Then
                    Me.Close()
                    Exit Sub
                End If
                Gre = Gre + 1
                If Gre = 10 Then
                    Exit Do
                End If
            Loop While Greska = True
            If Gre = 10 Then
                c = c_Stari
                Call IzmenaLagera("+")
                If Ispravno = False Then
                    Me.Close()
                End If
                c = c_Novi
                Call IzmenaLagera("-")
                If Ispravno = False Then
                    Me.Close()
                End If
                MessageBox.Show("Ne moze upis promena", "GRESKA", MessageBoxButtons.OK, MessageBoxIcon.Error, _
                        MessageBoxDefaultButton.Button3)
                Ispravno = False
                Me.Close()
                Exit Sub
            End If

        Next br
        Call NalogGrid()

        vintIndexTB.Enabled = False

        IdiNaTxt.Enabled = True
        IdiNaTxt.Focus()

    End Sub
    Private Sub cmdUnos_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdUnos.Click
        cmdIspravkaZaglavlja.Enabled = False
        Call Unos()
    End Sub
    ''' <summary>
    ''' Returns to insert mode for another item of the same document. BrisiFormu(13) clears the item
    ''' fields, and vbooPostoji and the header stay as they are.
    ''' </summary>
    Private Sub Unos()
        vbooIspravka = False
        cmdIspravka.Enabled = True
        cmdUnos.Enabled = False

        lblHELP.Text = TipkeUnos
        Me.BackColor = BOJA

        Call BrisiFormu(13)
        vintIndexTB.Enabled = False
        IdiNaTxt.Enabled = True
        IdiNaTxt.Focus()
    End Sub
    ''' <summary>
    ''' Starts a new document: every mode flag and action button is reset, the form is cleared with
    ''' BrisiFormu(2), and Najveca runs for vTabela and Magacin.
    ''' </summary>
    Private Sub cmdNov_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdNov.Click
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

        lbl9.Text = ""
        lbl10.Text = ""

        T1.Enabled = True
        T1.Focus()
        vintIndexTB.Enabled = False

        Call Najveca(vTabela, Magacin)
    End Sub
    ''' <summary>
    ''' Passes the document number from T2 through ZadatBroj and the two flags to the print form,
    ''' which opens modally, then puts focus back on the item code.
    ''' </summary>
    Private Sub cmdStampa_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdStampa.Click
        StampaIzGrida = False
        DugmeUGridu = True
        ZadatBroj = Val(T2.Text)
        frmRobStampaDok.ShowDialog()
        StojiNaTB.Enabled = False
        T13.Enabled = True
        T13.Focus()
    End Sub
    ''' <summary>
    ''' The query selects the RobParametri rows whose Posao is vTabela, with quotes doubled. Results
    ''' are read through BrojRedovaW and RedW rather than mytabela1, and T1 and T12 take the Magacin
    ''' and Konto variables, not query columns.
    ''' </summary>
    Private Sub Parametri()
        Dim mytabela1 As New DataTable
        strSQL = "SELECT * FROM RobParametri WHERE Posao = '" & Replace(vTabela, "'", "''") & "'"
        Call CitajTabelu(mytabela1, strSQL, " ")
        If BrojRedovaW > 0 Then
            T1.Text = Magacin
            T7.Text = RedW.Item("VP")
            T8.Text = RedW.Item("VD")
            T12.Text = Konto
        End If
    End Sub
    Private Sub T7_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles T10.MouseDoubleClick, T13.MouseDoubleClick, T12.MouseDoubleClick, T8.MouseDoubleClick, T7.MouseDoubleClick, T1.MouseDoubleClick
        'ovo koristite ako imate manje TB u formi
        'primenjuje se i na druge forme..label=! i TB=!
        vintIndexTB = StojiNaTB
        ' Makes the double-clicked box current and sets ImePolja to its name, so TRAZI and the
        ' KeyPress filter act on it.
        StojiNaTB = sender
        ImePolja = StojiNaTB.Name
        Call TRAZI(e)

    End Sub
    ''' <summary>
    ''' For each lookup field this clears IzabranaSifra, sets the sort column, the FirmaDod value
    ''' and the SQL, and shows frmGridF2 modally. A non-empty IzabranaSifra is then copied into the
    ''' box, and T1_Enter runs again to reselect and highlight it.
    ''' </summary>
    Private Sub TRAZI(ByVal e As System.EventArgs)

        Select Case ImePolja
            Case "T1"
                IzabranaSifra = ""
                strRedosled = "Naziv"
                FirmaDod = vlngSIFRA_FIRME

                strSQL = "SELECT Sifra, Naziv, VRac FROM MatRac"
                frmGridF2.ShowDialog()

                If Len(IzabranaSifra) > 0 Then
                    StojiNaTB.Text = IzabranaSifra
                End If
                T1_Enter(StojiNaTB, e)
            Case "T7"
                IzabranaSifra = ""
                strRedosled = "Naziv"
                FirmaDod = ""

                strSQL = "SELECT Sifra, Naziv FROM MatVp"
                frmGridF2.ShowDialog()

                If Len(IzabranaSifra) > 0 Then
                    StojiNaTB.Text = IzabranaSifra
                End If
                T1_Enter(StojiNaTB, e)
            Case "T8"
                IzabranaSifra = ""
                strRedosled = "Naziv"
                FirmaDod = ""

                strSQL = "SELECT Sifra, Naziv FROM MatVd"
                frmGridF2.ShowDialog()

                If Len(IzabranaSifra) > 0 Then
                    StojiNaTB.Text = IzabranaSifra
                End If
                T1_Enter(StojiNaTB, e)
            Case "T10"
                IzabranaSifra = ""
                strRedosled = "Naziv"
                FirmaDod = ""

                strSQL = "SELECT Sifra, Naziv FROM MatKomitent"
                frmGridF2.ShowDialog()

                If Len(IzabranaSifra) > 0 Then
                    StojiNaTB.Text = IzabranaSifra
                End If
                T1_Enter(StojiNaTB, e)
            Case "T12"
                IzabranaSifra = ""
                strRedosled = "Naziv"
                FirmaDod = 99999999
                strSQL = "SELECT Sifra, Naziv FROM MatKonto"
                frmGridF2.ShowDialog()
                If Len(IzabranaSifra) > 0 Then
                    StojiNaTB.Text = IzabranaSifra
                End If
                T1_Enter(StojiNaTB, e)
            Case "T13"
                IzabranaSifra = ""
                strRedosled = "Naziv"
                FirmaDod = vlngSifarnik

                strSQL = "SELECT Sifra, Naziv, Jm FROM MatArtikla"
                frmGridF2.ShowDialog()

                If Len(IzabranaSifra) > 0 Then
                    StojiNaTB.Text = IzabranaSifra
                End If
                T1_Enter(StojiNaTB, e)

        End Select

    End Sub
    Private Sub cmdKraj_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdKraj.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Every failure path ends in Me.Close, so this handler is where CloseMinForma runs and the
    ''' form is disposed.
    ''' </summary>
    Private Sub frmRobOstalo_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Call CloseMinForma(Me)
        Me.Dispose()

    End Sub

    ''' <summary>
    ''' Passes the double-clicked label's name to OTVORI through ImeLabele.
    ''' </summary>
    Private Sub L1_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles L3.MouseDoubleClick, L4.MouseDoubleClick, L2.MouseDoubleClick, L5.MouseDoubleClick, L1.MouseDoubleClick
        Dim LB As Label
        LB = sender
        ImeLabele = LB.Name
        Call OTVORI()
    End Sub
End Class
