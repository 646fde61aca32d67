' Handles commands and input for a document entry form whose line items are held in myTable1. The
' form switches between an entry mode and an edit mode, tracked by vbooIspravka, and vbooPostoji
' tells whether the document has rows. Deleting a line and rewriting the header follow one
' pattern: fill c from a row through NapuniCenu, reverse its stock effect with IzmenaLagera("-"),
' change the row, reapply with IzmenaLagera("+") where needed, then save through FizickiUpis with
' up to ten attempts, undoing the stock changes if saving keeps failing. Red1, TekuciRed and
' BrojRedova are shared state that handlers keep in step before calling PrikaziZapis, while
' StojiNaTB, vintIndexTB and ImePolja track the current box, the last box left and the field rules
' to apply. Every IzmenaLagera or FizickiUpis call is followed by a check of Ispravno that closes
' the form when it is cleared.
Imports System.Data
Partial Public Class frmROBKalM
    Inherits System.Windows.Forms.Form

    Private Sub BrisiZapis()
        ' A posted document (Proknjizen) cannot be changed, so nothing is deleted and focus
        ' returns to the last field the user left.
        If Proknjizen Then
            MessageBox.Show("Ovaj dokument je proknjizen u glavnoj knjizi, ne mozete ga menjati!", _
            "UPOZORENJE", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button3)
            vintIndexTB.Focus()
        Else
            ' Deletion runs only in edit mode on an existing document. The two ElseIf branches
            ' below tell the user which of the two conditions is missing.
            If vbooIspravka And vbooPostoji Then 'AKO JE ISPRAVKA ZAPISA

                ' c is filled from the current row using KontoStari, the account stored in that
                ' row. This way the stock reversal undoes what the row had booked.
                PaziMag = Val(T1.Text)
                KojiMag = 0
                PaziKonto = KontoStari
                NapuniCenu()
                'PRO PRIPREMITI BRISANJE MORA SE SKINUTI LAGER
                IzmenaLagera("-")
                If Not Ispravno Then Me.Close() : Exit Sub
                c_Stari = c ' CUVAMO CENU ZA ODREDJENI DOKUMENT
                Red1.Delete()
                Gre = 0
                ' Retries the save while Greska stays set, at most ten times, with Gre counting
                ' attempts. For example, three failed attempts followed by a success leave Gre at
                ' 4, and the row stays deleted.
                Do
                    FizickiUpis(myTable1)
                    If Not Ispravno Then Me.Close() : Exit Sub
                    Gre = Gre + 1
                    If Gre = 10 Then Exit Do
                Loop Until Not Greska

                ' After ten attempts the stock is booked back from the saved c_Stari values. The
                ' user is then told, and the form closes with Ispravno cleared.
                If Gre = 10 Then
                    'VRACAM CENU
                    c = c_Stari
                    IzmenaLagera("+")
                    If Not Ispravno Then Me.Close()
                    MessageBox.Show("Ne moze upis promena", "GRESKA", _
                    MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button3)
                    Ispravno = False
                    Me.Close()
                    Exit Sub
                End If
                ' BrojRedova is kept by hand. When it reaches zero, the form is cleared and put
                ' back into entry mode with the document commands disabled, and focus goes to T1.
                BrojRedova = BrojRedova - 1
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
                    Exit Sub
                Else
                    ' Otherwise the previous row is shown. Deleting row 0 gives -1, which is
                    ' clamped to 0 so the first remaining row is displayed.
                    TekuciRed = TekuciRed - 1
                    If TekuciRed < 0 Then TekuciRed = 0
                    Red1 = myTable1.Rows(TekuciRed)
                    ' KontoStari is refreshed so a later delete or header change reverses stock
                    ' against this row's own account.
                    KontoStari = Red1.Item("Konto")
                    PrikaziZapis(0)
                End If
            ElseIf Not vbooIspravka Then
                MsgBox("Predjite u MOD ZA ISPRAVKU I BRISANJE. Pritisnite F6 !", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Brisanje stavke")
            ElseIf Not vbooPostoji Then
                MsgBox("Dokument (STAVKA) ne postoji !", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Brisanje stavke")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Prepares c from the text boxes rather than from a row and calls CitajCenu, then shows
    ''' vStanje in lb11. In entry mode the returned vCena is also written to T30 and formatted,
    ''' while in edit mode the price already in T30 is kept.
    ''' </summary>
    Private Sub CitCenu()
        c.Firma = vlngSIFRA_FIRME
        c.Magacin = CType(PaziMag, Integer)
        c.Konto = CType(T23.Text, Integer)
        c.SifArtikla = T24.Text
        Lager = True ' JEDAN OVO, DRUG PRAZNO 
        ' Lager is cleared whenever T32 holds a nonzero number, such as "5". An empty box gives
        ' Val 0 and leaves it True.
        If Val(T32.Text) <> 0 Then Lager = False
        CitajCenu()
        lb11.Text = vStanje
        MPCENAstara = 0

        If Not vbooIspravka Then
            T30.Text = vCena
            Izgled("T30", 2)
        End If
        ' MPCENAstara ends up holding vCena in both modes; the zero set above is overwritten.
        MPCENAstara = vCena
    End Sub

    ''' <summary>
    ''' Fills c from Red1 for a stock change: the quantity goes in as Ulaz and VpVrednost as Dug,
    ''' and the other amounts are zeroed. Magacin and Konto come from PaziMag and PaziKonto, so
    ''' callers set those first.
    ''' </summary>
    Private Sub NapuniCenu()
        With Red1
            Lager = True
            ' A nonzero AvansnaS on the row turns Lager off, the same rule CitCenu applies to T32.
            If Val(.Item("AvansnaS")) <> 0 Then Lager = False
            c.Firma = .Item("Firma")
            c.Magacin = PaziMag
            c.Konto = CType(PaziKonto, Integer)
            c.SifArtikla = (.Item("SifArtikla"))
            c.DatVeliko = .Item("DatDokumenta")
            c.CenaVeliko = .Item("VpCena")
            c.MarzaVeliko = 0
            c.Ztv = 0
            c.Ulaz = .Item("Kolicina")
            c.Postoji = True
            c.Izlaz = 0
            c.Dug = .Item("VpVrednost")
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

    ''' <summary>
    ''' Rebinds the grid, then selects and scrolls to TekuciRed, which must be a valid row index,
    ''' before calling KontoCit.
    ''' </summary>
    Private Sub NalogGrid()
        Me.DataGridView1.DataSource = Me.myTable1
        Me.DataGridView1.ClearSelection()
        Me.DataGridView1.Rows(TekuciRed).Selected = True
        Me.DataGridView1.FirstDisplayedScrollingRowIndex = TekuciRed
        KontoCit()

    End Sub

    ''' <summary>
    ''' Filters typed characters by the field named in ImePolja, not by sender, so the rules follow
    ''' whatever ImePolja currently holds. Backspace always passes and "[" is always dropped. Boxes
    ''' in none of the lists below (T3, T10, T11, T21, T23, T24) accept any key.
    ''' </summary>
    Private Sub T1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles T1.KeyPress, T10.KeyPress, _
        T11.KeyPress, T12.KeyPress, T13.KeyPress, T14.KeyPress, T15.KeyPress, T16.KeyPress, T17.KeyPress, T18.KeyPress, T19.KeyPress, T2.KeyPress, _
        T20.KeyPress, T21.KeyPress, T22.KeyPress, T23.KeyPress, T24.KeyPress, T25.KeyPress, T26.KeyPress, T27.KeyPress, T28.KeyPress, T29.KeyPress, _
        T3.KeyPress, T30.KeyPress, T31.KeyPress, T32.KeyPress, T4.KeyPress, T5.KeyPress, T6.KeyPress, T7.KeyPress, T8.KeyPress, T9.KeyPress
        If (e.KeyChar = vbBack) Then 'chr(8) sluzi da prihvatimo backspace
            Exit Sub
        End If
        If e.KeyChar = "[" Then e.KeyChar = vbNullChar
        If ImePolja = "T1" Or ImePolja = "T2" Or ImePolja = "T4" Or ImePolja = "T5" Or ImePolja = "T6" _
        Or ImePolja = "T7" Or ImePolja = "T8" Or ImePolja = "T9" Or ImePolja = "T12" Or ImePolja = "T13" Or ImePolja = "T14" _
        Or ImePolja = "T17" Or ImePolja = "T18" Or ImePolja = "T19" Or ImePolja = "T20" Or ImePolja = "T22" _
        Or ImePolja = "T28" Or ImePolja = "T31" Or ImePolja = "T32" Then

            ' Whole-number fields: any key that is not a digit is swallowed by replacing KeyChar
            ' with vbNullChar.
            strCeliBrojevi = "0123456789"
            If InStr(strCeliBrojevi, e.KeyChar) = 0 Then
                e.KeyChar = vbNullChar

            End If
        End If
        If ImePolja = "T16" Or ImePolja = "T26" Or ImePolja = "T27" Or ImePolja = "T30" Then

            ' These fields also accept a decimal point.
            strCeliBrojevi = ".0123456789"
            If InStr(strCeliBrojevi, e.KeyChar) = 0 Then
                e.KeyChar = vbNullChar

            End If
        End If
        If ImePolja = "T15" Or ImePolja = "T25" Or ImePolja = "T29" Then

            ' These fields accept a decimal point and a minus sign as well as digits.
            strCeliBrojevi = ".-0123456789"
            If InStr(strCeliBrojevi, e.KeyChar) = 0 Then
                e.KeyChar = vbNullChar

            End If
        End If
    End Sub

    Private Sub T1_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles T1.Enter, T10.Enter, T11.Enter, T12.Enter, T13.Enter _
        , T14.Enter, T15.Enter, T16.Enter, T17.Enter, T18.Enter, T19.Enter, T2.Enter, T20.Enter, T21.Enter, T22.Enter, T23.Enter, T24.Enter, _
        T25.Enter, T26.Enter, T27.Enter, T28.Enter, T29.Enter, T3.Enter, T30.Enter, T31.Enter, T32.Enter, T4.Enter, T5.Enter, T6.Enter _
        , T7.Enter, T8.Enter, T9.Enter
        ' Records the box as StojiNaTB, selects all its text so typing replaces it, and highlights
        ' it. TRAZI calls this again after a lookup so the filled box is reselected.
        StojiNaTB = sender
        StojiNaTB.Select(0, Len(StojiNaTB.Text))
        StojiNaTB.BackColor = Color.Yellow
        StojiNaTB.Focus()
    End Sub

    Private Sub T1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles T1.Leave, T10.Leave, T11.Leave, T12.Leave, T13.Leave _
        , T14.Leave, T15.Leave, T16.Leave, T17.Leave, T18.Leave, T19.Leave, T2.Leave, T20.Leave, T21.Leave, T22.Leave, T23.Leave, T24.Leave, _
        T25.Leave, T26.Leave, T27.Leave, T28.Leave, T29.Leave, T3.Leave, T30.Leave, T31.Leave, T32.Leave, T4.Leave, T5.Leave, T6.Leave, T7.Leave, _
        T8.Leave, T9.Leave
        ' Restores the colour and stores the box in vintIndexTB. Other handlers focus vintIndexTB
        ' to return the user to the last field left.
        StojiNaTB.BackColor = Color.White
        vintIndexTB = StojiNaTB
    End Sub

    Private Sub cmdIspravka_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdIspravka.Click
        Ispravka()
    End Sub

    Private Sub Ispravka()
        ' Edit mode requires an existing document. On entry, the commands and colours are switched
        ' and the last row, index BrojRedova - 1 (row 4 when there are five), is loaded into the
        ' form.
        If Not vbooPostoji Then
            MsgBox("STAVKA ne postoji i zato ne mozete uci u MOD ZA ISPRAVKU I BRISANJE !", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Unosenje dokumenata")
            vintIndexTB.Focus()
            Exit Sub
        Else
            vbooIspravka = True
            cmdUnos.Enabled = True
            cmdIspravka.Enabled = False
            cmdIspravkaZaglavlja.Enabled = True 'IZMENJENA OVA STAVKA ODOZGO DO DOLE JER STO "ZABORAVLJA" DA POMERI GRID
            lblHELP.Text = TipkeIspravka
            Me.BackColor = Color.PaleGoldenrod

            If vbooPostoji Then
                TekuciRed = BrojRedova - 1
                Red1 = myTable1.Rows(TekuciRed)
                KontoStari = Red1.Item("Konto")
                PrikaziZapis(0)
            End If
        End If
        ' Reached only after entering edit mode: the current box is disabled and focus moves to
        ' IdiNaTxt.
        StojiNaTB.BackColor = Color.White
        StojiNaTB.Enabled = False
        IdiNaTxt.Enabled = True
        IdiNaTxt.Focus()
    End Sub

    Private Sub cmdIspravkaZaglavlja_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdIspravkaZaglavlja.Click
        ' Writes the header boxes into every row of the document, only in edit mode and only when
        ' the document is not posted.
        If Not vbooPostoji Then Exit Sub
        If Not vbooIspravka Then Exit Sub
        If Proknjizen Then
            MessageBox.Show("Ovaj dokument je proknjizen u glavnoj knjizi, ne mozete ga menjati!", _
            "UPOZORENJE", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button3)
            vintIndexTB.Focus()
            Exit Sub
        End If
        Dim k As Integer
        ' Each row goes through reverse, change, reapply and save. ProgressBar1 is shown at k = 0
        ' with Maximum BrojRedova and hidden on the last row, so with a single row it is shown and
        ' hidden in the same pass.
        For k = 0 To BrojRedova - 1
            If k = 0 Then
                ProgressBar1.Visible = True
                Me.ProgressBar1.Maximum = BrojRedova
            End If
            ProgressBar1.Value = k
            If k = BrojRedova - 1 Then
                ProgressBar1.Visible = False
            End If
            Red1 = myTable1.Rows(k)
            KontoStari = Red1.Item("Konto")
            PaziMag = Red1.Item("Magacin")
            KojiMag = 0
            PaziKonto = KontoStari
            NapuniCenu() ' MORA DA POSTOJI I ZATO NEMA PROVERE
            IzmenaLagera("-")
            If Not Ispravno Then Me.Close() : Exit Sub
            c_Stari = c

            ' VRACEVANJE PODATAKA
            With Red1
                ' The date is joined as T5/T4/T6 and parsed by DateValue, which reads it in the
                ' current culture's date order.
                DatKal1 = T5.Text & "/" & T4.Text & "/" & T6.Text
                .Item("DatDokumenta") = DateValue(DatKal1)
                .Item("BrojDokDrugi") = T3.Text & " "

                .Item("Vd") = Val(T8.Text)
                .Item("Nalog") = Val(T9.Text)
                .Item("Vp") = Val(T7.Text)

                ' VpCit is handed the code through strSifra_cit, and its result in strNaziv_cit is
                ' shown in lb1.
                strSifra_cit = T7.Text
                VpCit()
                lb1.Text = strNaziv_cit

                .Item("SifKomitenta") = Val(T10.Text)
                .Item("BrojFakture") = T11.Text
                .Item("DatumFakture") = DateValue(DatKal2)
                .Item("IznosFakture") = Val(T15.Text)
                .Item("IznosZavTros") = Val(T16.Text)
                .Item("IndikatorZavTros") = Val(T17.Text)

                .Item("IndPoreza") = Val(T18.Text)
                ' A zero or empty T20 stores DBNull in DatumValute instead of parsing a date.
                If Val(T20.Text) = 0 Then
                    DatKal3 = ""
                Else
                    DatKal3 = T20.Text & "/" & T19.Text & "/" & T21.Text
                End If

                If DatKal3 = "" Then
                    .Item("DatumValute") = System.DBNull.Value
                Else
                    .Item("DatumValute") = DateValue(DatKal3)
                End If

                .Item("IndikatorCeneDob") = Val(T22.Text)

            End With

            ' *** NAKON IZMENE RAD SA LAGEROM ************************************************
            PaziMag = Red1.Item("Magacin")
            KojiMag = 0
            PaziKonto = KontoStari
            ' c is refilled from the changed row so stock is booked with the new header values.
            ' c_Novi keeps those values for the rollback below.
            NapuniCenu()
            IzmenaLagera("+")
            If Not Ispravno Then Me.Close() : Exit Sub
            c_Novi = c

            ' The same ten-attempt save loop as in BrisiZapis.
            Gre = 0
            Do
                FizickiUpis(myTable1)
                If Not Ispravno Then Me.Close() : Exit Sub
                Gre = Gre + 1
                If Gre = 10 Then Exit Do
            Loop Until Not Greska

            ' If the save keeps failing, both stock changes are undone: c_Stari is booked back in
            ' and c_Novi is taken out, then the form closes.
            If Gre = 10 Then
                'VRACAM CENU
                c = c_Stari
                IzmenaLagera("+")
                If Not Ispravno Then Me.Close()
                c = c_Novi
                IzmenaLagera("-")
                If Not Ispravno Then Me.Close()
                MessageBox.Show("Ne moze upis promena", "GRESKA", _
                MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button3)
                Ispravno = False
                Me.Close()
                Exit Sub
            End If

        Next k
        ' After all rows are saved, the grid is rebound and reselects TekuciRed, which the loop
        ' leaves unchanged.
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
    ''' Returns the form to entry mode. It is used both by cmdUnos and by BrisiZapis once the last
    ''' row is gone.
    ''' </summary>
    Private Sub Unos()
        vbooIspravka = False
        cmdIspravka.Enabled = True
        cmdUnos.Enabled = False
        lblHELP.Text = TipkeUnos
        Me.BackColor = BOJA

        BrisiFormu(24)
        vintIndexTB.Enabled = False
        IdiNaTxt.Enabled = True
        IdiNaTxt.Focus()
    End Sub

    Private Sub cmdNov_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNov.Click
        ' Resets every mode flag and disables all document commands, so the next header typed from
        ' T1 starts a new document.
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
        lb9.Text = ""
        lb10.Text = ""
        T1.Enabled = True
        T1.Focus()
        vintIndexTB.Enabled = False

        Najveca(vTabela, Magacin)
    End Sub

    Private Sub cmdStampa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdStampa.Click
        'POZIV PRIPREME ZA PRINTANJE
        StampaIzGrida = False
        DugmeUGridu = True
        ZadatBroj = Val(T2.Text)
        frmRobStampaDok.ShowDialog()
        StojiNaTB.Enabled = False
        T24.Enabled = True
        T24.Focus()
    End Sub

    Private Sub Parametri()
        Dim tabelaP As DataTable = New DataTable
        ' Single quotes in vTabela are doubled so the value stays one SQL string literal.
        strSQL = "SELECT * FROM RobParametri WHERE Posao = " & "'" & Replace(vTabela, "'", "''") & "'"
        CitajTabelu(tabelaP, strSQL, " ")
        ' Results are read from BrojRedovaW and RedW rather than from tabelaP. With no matching
        ' row the boxes keep their text.
        If BrojRedovaW > 0 Then
            ' Magacin and Konto are taken from form fields, not from RedW.
            Me.T1.Text = Magacin
            Me.T7.Text = RedW.Item("VP")
            Me.T8.Text = RedW.Item("VD")
            Me.T23.Text = Konto
        End If
    End Sub

    Private Sub T7_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles T7.MouseDoubleClick, T10.MouseDoubleClick, _
       T23.MouseDoubleClick, T24.MouseDoubleClick, T1.MouseDoubleClick, T8.MouseDoubleClick
        ' The previous box is saved in vintIndexTB before StojiNaTB moves to the clicked box.
        ' ImePolja is set so TRAZI opens the matching lookup, and each of the six handled boxes
        ' has a case there.
        vintIndexTB = StojiNaTB
        StojiNaTB = sender
        ImePolja = StojiNaTB.Name
        TRAZI(e)
    End Sub

    Private Sub TRAZI(ByVal e As EventArgs)
        ' Each case clears IzabranaSifra, sets the sort order, FirmaDod and query for frmGridF2,
        ' and shows it modally. Only a non-empty chosen code overwrites the box, so closing
        ' without a choice keeps the old text.
        Select Case ImePolja
            Case "T1"
                IzabranaSifra = ""
                strRedosled = "Naziv"
                FirmaDod = vlngSIFRA_FIRME
                strSQL = "SELECT Sifra, Naziv, VRac FROM MatRac"
                frmGridF2.ShowDialog()
                If Len(IzabranaSifra) > 0 Then StojiNaTB.Text = IzabranaSifra
                T1_Enter(StojiNaTB, e)

            Case "T7" 'VP
                IzabranaSifra = ""
                strRedosled = "Naziv"
                FirmaDod = ""
                strSQL = "SELECT Sifra, Naziv FROM MatVp"
                frmGridF2.ShowDialog()
                If Len(IzabranaSifra) > 0 Then StojiNaTB.Text = IzabranaSifra
                T1_Enter(StojiNaTB, e)

            Case "T8" 'VD
                IzabranaSifra = ""
                strRedosled = "Naziv"
                FirmaDod = ""
                strSQL = "SELECT Sifra, Naziv FROM MatVd"
                frmGridF2.ShowDialog()
                If Len(IzabranaSifra) > 0 Then StojiNaTB.Text = IzabranaSifra
                T1_Enter(StojiNaTB, e)

            Case "T10" 'KOMITENT 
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
                FirmaDod = 99999999 ' ZNAMO DA SIFRA ZA DEFINISANJE OVIH KONTA JE ZAJEDNICKI PROSTOR
                strSQL = "SELECT Sifra, Naziv FROM MatKonto"
                frmGridF2.ShowDialog()
                If Len(IzabranaSifra) > 0 Then StojiNaTB.Text = IzabranaSifra
                T1_Enter(StojiNaTB, e)

            Case "T24" 'Artikli
                IzabranaSifra = ""
                strRedosled = "Naziv"
                FirmaDod = vlngSifarnik
                strSQL = "SELECT Sifra, Naziv, Jm FROM MatArtikla"
                frmGridF2.ShowDialog()
                If Len(IzabranaSifra) > 0 Then StojiNaTB.Text = IzabranaSifra
                T1_Enter(StojiNaTB, e)

        End Select
    End Sub

    Private Sub cmdKraj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdKraj.Click
        Me.Close()
    End Sub

    Private Sub frmROBKalM_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' CloseMinForma receives the form before Dispose is called on it.
        CloseMinForma(Me)
        Me.Dispose()
    End Sub

    Private Sub DataGridView1_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellDoubleClick
        ' Works only in edit mode on an existing document. A click on the header row gives
        ' RowIndex -1 and is ignored.
        If vbooIspravka And vbooPostoji Then 'AKO JE ISPRAVKA ZAPISA

            inde = 0
            inde = e.RowIndex
            If inde < 0 Then
                Exit Sub
            End If
            ' The grid row is mapped to its table row through the bound DataRowView, because
            ' sorting the grid changes display order. For example, if display row 0 shows table
            ' row 2, inde becomes 2 and TekuciRed follows it.
            inde = myTable1.Rows.IndexOf(CType(DataGridView1.Rows(inde).DataBoundItem, DataRowView).Row)
            Red1 = myTable1.Rows(inde)
            KontoStari = Red1.Item("Konto")

            TekuciRed = inde
            PrikaziZapis(0)
            StojiNaTB.Focus()


        End If
    End Sub

    ''' <summary>
    ''' Handles Me.Resize, so it also runs when the form is minimized or maximized.
    ''' </summary>
    Private Sub ResizeMinMax(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        rs.ResizeAllControls(Me)
        MinMaxForma(Me)
    End Sub
End Class
