' Handles line-level entry, correction, deletion, header correction, lookup and printing for a
' document form whose lines live in myTable1. The methods share form-level state: Red1 and
' TekuciRed mark the current row, BrojRedova counts rows, and vbooIspravka and vbooPostoji gate
' which actions run. StojiNaTB and vintIndexTB track the focused and last-left field. Before
' IzmenaLagera is called, NapuniCenu must fill c from Red1, with PaziMag and PaziKonto already
' set. Changes are written by repeated FizickiUpis calls, and the stock calls are reversed if
' writing keeps failing.
Imports System.Data.OleDb
Partial Public Class frmRobKalMKom
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Deletes the current row in correction mode. The order is: the "-" IzmenaLagera call using
    ''' the row's values, then the row deletion, then the table write.
    ''' </summary>
    Private Sub BrisiZapis()
        ' Nothing may change once Proknjizen is set; focus returns to the last field left.
        If Proknjizen = True Then
            MessageBox.Show("Ovaj dokument je proknjizen u glavnoj knjizi, ne mozete ga menjati!", "UPOZORENJE", MessageBoxButtons.OK, MessageBoxIcon.Stop, MessageBoxDefaultButton.Button3)
            vintIndexTB.Focus()
            Exit Sub
        End If
        If vbooIspravka = True And vbooPostoji = True Then 'ako je ispravka i ako negde klikne ELIMINISE SE STARI I NAPRAVI NOV UNOS
            ' NapuniCenu reads PaziMag and PaziKonto, so both must be set before it is called; Val
            ' turns a blank T1 into 0.
            PaziMag = CLng(Val(T1.Text))
            KojiMag = 0
            PaziKonto = KontoStari
            NapuniCenu()
            IzmenaLagera("-")
            If Ispravno = False Then
                Me.Close()
                Exit Sub
            End If
            ' The filled c is kept in c_Stari so it can be restored if the write below never
            ' succeeds.
            c_Stari = c
            Red1.Delete()
            Gre = 0
            ' FizickiUpis is retried while Greska stays True, up to ten passes; Gre counts them.
            ' If Greska is still True on every pass, Gre reaches 10 and the rollback below runs.
            Do
                FizickiUpis(myTable1)
                If Ispravno = False Then
                    Me.Close()
                    Exit Sub
                End If
                Gre = Gre + 1
                If Gre = 10 Then
                    Exit Do
                End If
            Loop Until Greska = False
            ' Rollback: the "+" call with the saved c_Stari mirrors the earlier "-" call. The form
            ' then closes with Ispravno False.
            If Gre = 10 Then
                c = c_Stari
                IzmenaLagera("+")
                If Ispravno = False Then
                    Me.Close()
                End If
                MessageBox.Show("Ne moze upis promena", "GRESKA", MessageBoxButtons.OK, MessageBoxIcon.Stop, MessageBoxDefaultButton.Button3)
                Ispravno = False
                Me.Close()
                Exit Sub
            End If
            ' With no rows left, the form is cleared and returned to entry mode, and only T1 stays
            ' enabled for a new document.
            BrojRedova = BrojRedova - 1
            If BrojRedova = 0 Then
                BrisiFormu(2)
                Call Unos()
                cmdStampa.Enabled = False
                cmdIspravka.Enabled = False
                cmdNov.Enabled = False
                cmdIspravkaZaglavlja.Enabled = False
                StojiNaTB.Enabled = False
                T1.Enabled = True
                T1.Focus()
            Else
                ' Moves to the previous row. For example, deleting row 0 of 3 gives -1, which is
                ' clamped to 0, so the row that followed is shown.
                TekuciRed = TekuciRed - 1
                If TekuciRed < 0 Then
                    TekuciRed = 0
                End If
                ' KontoStari must follow Red1, because later corrections use it as PaziKonto.
                Red1 = myTable1.Rows(TekuciRed)
                KontoStari = Red1("Konto")
                Call PrikaziZapis(0)
            End If
        Else
            If vbooIspravka = False Then
                MsgBox("Predjite u MOD ZA ISPRAVKU I BRISANJE. Pritisnite F6 !", MsgBoxStyle.Information, "Brisanje stavke")
            ElseIf vbooPostoji = False Then
                MsgBox("Dokument (STAVKA) ne postoji !", MsgBoxStyle.Information, "Brisanje stavke")
            Else
                ' nisu potrebne nikakve akcije
            End If
        End If

    End Sub

    ''' <summary>
    ''' Fills c from the form fields rather than from a table row, then shows the result of
    ''' CitajCenu.
    ''' </summary>
    Private Sub CitCenu()
        c.Firma = vlngSIFRA_FIRME
        c.Magacin = PaziMag
        c.Konto = T23.Text
        c.SifArtikla = T24.Text
        ' Lager is cleared when T32 holds a nonzero number; a blank or "0" keeps it True.
        Lager = True
        If Val(T32.Text) <> 0 Then
            Lager = False 'TEKUCA ili ULAZNA cena se dobija na osnovu konta artikla
        End If

        Call CitajCenu()
        lb11.Text = vStanje
        ' In correction mode the price in T30 is left as it is; only new entries take vCena.
        If vbooIspravka = False Then
            T30.Text = vCena
            Call Izgled("T30", 2)
        End If
    End Sub

    ''' <summary>
    ''' Fills c from Red1 for a stock call, mirroring CitCenu. Here AvansnaS plays the role that T32
    ''' plays there.
    ''' </summary>
    Private Sub NapuniCenu()
        With Red1
            Lager = True
            If Val(.Item("AvansnaS")) <> 0 Then Lager = False 'TEKUCA ili ULAZNA cena se dobija na osnovu konta artikla
            c.Firma = .Item("Firma")
            c.Magacin = PaziMag
            c.Konto = PaziKonto
            c.SifArtikla = .Item("SifArtikla")
            c.DatVeliko = .Item("DatDokumenta")
            c.CenaVeliko = .Item("VpCena")
            c.MarzaVeliko = 0
            c.Ztv = 0
            ' The row's Kolicina and VpVrednost go into the Ulaz and Dug side, while Izlaz and Pot
            ' are zeroed.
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
    ''' Rebinds the grid and scrolls it to TekuciRed, so TekuciRed must be a valid row index.
    ''' </summary>
    Private Sub NalogGrid()
        DataGridView1.DataSource = myTable1
        DataGridView1.ClearSelection()
        DataGridView1.Rows(TekuciRed).Selected = True
        DataGridView1.FirstDisplayedScrollingRowIndex = TekuciRed
        KontoCit()
    End Sub

    ''' <summary>
    ''' Filters typed characters by ImePolja, not by sender. Backspace always passes, "[" is always
    ''' dropped, and a character is dropped when InStr finds it outside the allowed set (InStr
    ''' returns 0).
    ''' </summary>
    Private Sub T1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles T10.KeyPress, T1.KeyPress, T2.KeyPress, T3.KeyPress, T4.KeyPress, T5.KeyPress, T6.KeyPress, T7.KeyPress, T8.KeyPress, T9.KeyPress, T11.KeyPress, T12.KeyPress, T13.KeyPress, T14.KeyPress, T15.KeyPress, T16.KeyPress, T17.KeyPress, T18.KeyPress, T19.KeyPress, T20.KeyPress, T21.KeyPress, T22.KeyPress, T23.KeyPress, T24.KeyPress, T25.KeyPress, T26.KeyPress, T27.KeyPress, T28.KeyPress, T29.KeyPress, T30.KeyPress, T31.KeyPress, T32.KeyPress
        If e.KeyChar = vbBack Then
            'nista
        ElseIf e.KeyChar = "[" Then
            e.KeyChar = vbNullChar
        ElseIf ImePolja = "T1" Or ImePolja = "T2" Or ImePolja = "T4" Or ImePolja = "T5" Or ImePolja = "T6" Or ImePolja = "T7" Or ImePolja = "T8" Or _
            ImePolja = "T9" Or ImePolja = "T12" Or ImePolja = "T13" Or ImePolja = "T14" Or ImePolja = "T17" Or _
            ImePolja = "T18" Or ImePolja = "T19" Or ImePolja = "T20" Or ImePolja = "T22" Or ImePolja = "T28" Or _
            ImePolja = "T31" Or ImePolja = "T32" Then
            strCeliBrojevi = "0123456789"
            If InStr(strCeliBrojevi, e.KeyChar) = 0 Then e.KeyChar = vbNullChar
        ElseIf ImePolja = "T16" Or ImePolja = "T26" Or ImePolja = "T27" Or ImePolja = "T30" Then
            ' These fields also accept a decimal point; the next group also accepts a minus sign.
            strCeliBrojevi = ".0123456789"
            If InStr(strCeliBrojevi, e.KeyChar) = 0 Then e.KeyChar = vbNullChar
        ElseIf ImePolja = "T15" Or ImePolja = "T25" Or ImePolja = "T29" Then
            strCeliBrojevi = ".-0123456789"
            If InStr(strCeliBrojevi, e.KeyChar) = 0 Then e.KeyChar = vbNullChar
        End If
    End Sub

    ''' <summary>
    ''' Records the entered box in StojiNaTB and selects all its text, so typing replaces the old
    ''' value. TRAZI calls this handler too, to re-highlight after a lookup.
    ''' </summary>
    Private Sub T1_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles T10.Enter, T1.Enter, T2.Enter, T3.Enter, T4.Enter, T5.Enter, T6.Enter, T7.Enter, T8.Enter, T9.Enter, T11.Enter, T12.Enter, T13.Enter, T14.Enter, T15.Enter, T16.Enter, T17.Enter, T18.Enter, T19.Enter, T20.Enter, T21.Enter, T22.Enter, T23.Enter, T24.Enter, T25.Enter, T26.Enter, T27.Enter, T28.Enter, T29.Enter, T30.Enter, T31.Enter, T32.Enter
        StojiNaTB = sender
        StojiNaTB.Select(0, Len(StojiNaTB.Text))
        StojiNaTB.BackColor = Color.Yellow
        StojiNaTB.Focus()

    End Sub

    ''' <summary>
    ''' vintIndexTB keeps the last field left, and guard messages return focus there.
    ''' </summary>
    Private Sub T1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles T10.Leave, T1.Leave, T2.Leave, T3.Leave, T4.Leave, T5.Leave, T6.Leave, T7.Leave, T8.Leave, T9.Leave, T11.Leave, T12.Leave, T13.Leave, T14.Leave, T15.Leave, T16.Leave, T17.Leave, T18.Leave, T19.Leave, T20.Leave, T21.Leave, T22.Leave, T23.Leave, T24.Leave, T25.Leave, T26.Leave, T27.Leave, T28.Leave, T29.Leave, T30.Leave, T31.Leave, T32.Leave
        StojiNaTB.BackColor = Color.White
        vintIndexTB = StojiNaTB

    End Sub

    Private Sub cmdIspravka_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdIspravka.Click
        Call Ispravka()
    End Sub

    ''' <summary>
    ''' Enters correction mode only when the document exists, and opens on the last row (BrojRedova
    ''' - 1). For example, with 4 rows it opens row 3.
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
            KontoStari = Red1("Konto")
            Call PrikaziZapis(0)
        End If
        StojiNaTB.BackColor = Color.White
        StojiNaTB.Enabled = False
        IdiNaTxt.Enabled = True
        IdiNaTxt.Focus()
    End Sub

    ''' <summary>
    ''' Applies the header fields to every row. Each row gets a "-" call with its old values, is
    ''' rewritten from the header boxes, then gets a "+" call and a table write.
    ''' </summary>
    Private Sub cmdIspravkaZaglavlja_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdIspravkaZaglavlja.Click
        If vbooPostoji = False Then
            Exit Sub
        End If
        If vbooIspravka = False Then
            Exit Sub
        End If
        If Proknjizen = True Then
            MessageBox.Show("Ovaj dokument je proknjizen u glavnoj knjizi, ne mozete ga menjati!", "UPOZORENJE", MessageBoxButtons.OK, MessageBoxIcon.Stop, MessageBoxDefaultButton.Button3)
            vintIndexTB.Focus() : Exit Sub
        End If
        ' KontoStari and Magacin are taken from the row itself, so both stock calls use the same
        ' warehouse and account. Only the header-derived values differ between them.
        For i As Integer = 0 To BrojRedova - 1
            Red1 = myTable1.Rows(i)
            KontoStari = Red1("Konto")
            PaziMag = Red1("Magacin")
            KojiMag = 0 'ne vodi se lager po sifl
            PaziKonto = KontoStari
            NapuniCenu()
            IzmenaLagera("-")
            If Ispravno = False Then
                Me.Close()
                Exit Sub
            End If
            c_Stari = c
            With Red1
                ' The date string is assembled as T5/T4/T6 and parsed by DateValue, so its meaning
                ' follows the current culture's date order.
                DatKal1 = T5.Text & "/" & T4.Text & "/" & T6.Text
                .Item("DatDokumenta") = DateValue(DatKal1)
                .Item("BrojDokDrugi") = T3.Text & " "
                .Item("Vd") = Val(T8.Text)
                .Item("Nalog") = Val(T9.Text)
                .Item("Vp") = Val(T7.Text)
                strSifra_cit = T7.Text
                Call VpCit()
                lb1.Text = strNaziv_cit
                .Item("SifKomitenta") = Val(T10.Text)
                .Item("BrojFakture") = T11.Text & " "
                .Item("DatumFakture") = DateValue(DatKal2)
                .Item("IznosFakture") = Val(T15.Text)
                .Item("IznosZavTros") = Val(T16.Text)
                .Item("IndikatorZavTros") = Val(T17.Text)
                .Item("IndPoreza") = Val(T18.Text)
                ' A zero or blank T20 stores DBNull in DatumValute instead of parsing a date.
                If Val(T20.Text) = 0 Then
                    DatKal3 = ""
                Else
                    DatKal3 = T20.Text & "/" & T19.Text & "/" & T21.Text
                End If
                If DatKal3 = "" Then
                    .Item("DatumValute") = DBNull.Value
                Else
                    .Item("DatumValute") = DateValue(DatKal3)
                End If
                .Item("IndikatorCeneDob") = Val(T22.Text)
            End With
            PaziMag = Red1("Magacin")
            KojiMag = 0 'ne vodi se lager po sifl
            PaziKonto = KontoStari
            NapuniCenu()
            IzmenaLagera("+")
            If Ispravno = False Then
                Me.Close()
                Exit Sub
            End If
            ' c_Novi keeps the applied values so they can be backed out if the write fails.
            c_Novi = c
            Gre = 0
            Do
                FizickiUpis(myTable1)
                If Ispravno = False Then
                    Me.Close()
                    Exit Sub
                End If
                Gre = Gre + 1
                If Gre = 10 Then
                    Exit Do
                End If
            Loop Until Greska = False
            ' Rollback for this row: the "+" call with c_Stari and the "-" call with c_Novi undo
            ' the two earlier calls. Rows already written in earlier passes of the loop stay as
            ' they are.
            If Gre = 10 Then
                c = c_Stari
                IzmenaLagera("+")
                If Ispravno = False Then
                    Me.Close()
                End If
                c = c_Novi
                IzmenaLagera("-")
                If Ispravno = False Then
                    Me.Close()
                End If
                MessageBox.Show("Ne moze upis promena", "GRESKA", MessageBoxButtons.OK, MessageBoxIcon.Stop, MessageBoxDefaultButton.Button3)
                Ispravno = False
                Me.Close()
                Exit Sub
            End If

        Next i
        ' Refreshes the grid only after every row succeeded, since each failure path closes the
        ' form.
        NalogGrid()

        vintIndexTB.Enabled = False
        IdiNaTxt.Enabled = True
        IdiNaTxt.Focus()
    End Sub

    Private Sub cmdUnos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdUnos.Click
        cmdIspravkaZaglavlja.Enabled = False
        Call Unos()
    End Sub

    ''' <summary>
    ''' Returns to entry mode, restores the normal colour, clears the form with BrisiFormu(24), and
    ''' moves focus to IdiNaTxt.
    ''' </summary>
    Private Sub Unos()
        vbooIspravka = False
        cmdIspravka.Enabled = True
        cmdUnos.Enabled = False

        lblHELP.Text = TipkeUnos

        Me.BackColor = BOJA
        Call BrisiFormu(24)

        vintIndexTB.Enabled = False
        IdiNaTxt.Enabled = True
        IdiNaTxt.Focus()

    End Sub

    ''' <summary>
    ''' Starts a new document: it clears Proknjizen and both mode flags and disables every command
    ''' until data is entered. Najveca runs last, with vTabela and Magacin.
    ''' </summary>
    Private Sub cmdNov_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNov.Click
        Proknjizen = False
        vIspravkaGrid = False ' posto je forma u ispravci bude i grid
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
        lb9.Text = ""
        lb10.Text = ""
        T1.Enabled = True
        T1.Focus() 'prebacujem focus u prvi text box
        vintIndexTB.Enabled = False
        Call Najveca(vTabela, Magacin)
    End Sub

    ''' <summary>
    ''' Sets StampaIzGrida, DugmeUGridu and ZadatBroj (the value of T2) for the modal print dialog,
    ''' then moves focus to T24.
    ''' </summary>
    Private Sub cmdStampa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdStampa.Click
        StampaIzGrida = False
        DugmeUGridu = True
        ZadatBroj = Val(T2.Text)
        Call frmRobStampaDok.ShowDialog()
        StojiNaTB.Enabled = False
        T24.Enabled = True
        T24.Focus()
    End Sub

    ''' <summary>
    ''' Looks up the RobParametri row for vTabela and doubles single quotes in it so it stays one
    ''' SQL literal. The fields are filled only when BrojRedovaW reports at least one row, and that
    ''' row is read through RedW.
    ''' </summary>
    Private Sub Parametri()
        Dim tbl As New DataTable
        strSQL = "SELECT * FROM RobParametri WHERE Posao = '" & Replace(vTabela, "'", "''") & "'"
        Call CitajTabelu(tbl, strSQL, " ")
        If BrojRedovaW > 0 Then
            T1.Text = Magacin
            T7.Text = RedW.Item("VP")
            T8.Text = RedW.Item("VD")
            T23.Text = Konto
        End If
    End Sub

    ''' <summary>
    ''' Saves the previously focused box into vintIndexTB before switching StojiNaTB to the
    ''' double-clicked one. ImePolja then selects the lookup in TRAZI.
    ''' </summary>
    Private Sub T7_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles T1.MouseDoubleClick, T7.MouseDoubleClick, T8.MouseDoubleClick, T10.MouseDoubleClick, T23.MouseDoubleClick, T24.MouseDoubleClick
        vintIndexTB = StojiNaTB
        StojiNaTB = sender
        ImePolja = StojiNaTB.Name
        Call TRAZI(e)
    End Sub

    ''' <summary>
    ''' Each case clears IzabranaSifra, sets strRedosled, FirmaDod and strSQL, and opens frmGridF2
    ''' modally. FirmaDod varies by case: vlngSIFRA_FIRME for T1, empty for T7, T8 and T10, and
    ''' vlngSifarnik for T24.
    ''' </summary>
    Private Sub TRAZI(ByVal e As System.EventArgs)
        'akcije na dva klika mis: trazi u tabelama ili formama sifru
        Select Case ImePolja
            Case "T1"
                IzabranaSifra = ""
                strRedosled = "Naziv"
                FirmaDod = vlngSIFRA_FIRME
                strSQL = "SELECT Sifra, Naziv, VRac FROM MatRac"
                Call frmGridF2.ShowDialog()
                ' The box is overwritten only when a code came back, so closing the lookup without
                ' a choice keeps the old text.
                If Len(IzabranaSifra) > 0 Then StojiNaTB.Text = IzabranaSifra
                Call T1_Enter(StojiNaTB, e)

            Case "T7" 'VP
                IzabranaSifra = ""
                strRedosled = "Naziv"
                FirmaDod = ""
                strSQL = "SELECT Sifra, Naziv FROM MatVp"
                Call frmGridF2.ShowDialog()
                If Len(IzabranaSifra) > 0 Then StojiNaTB.Text = IzabranaSifra
                Call T1_Enter(StojiNaTB, e)

            Case "T8" 'VRD
                IzabranaSifra = ""
                strRedosled = "Naziv"
                FirmaDod = ""
                strSQL = "SELECT Sifra, Naziv FROM MatVd"
                Call frmGridF2.ShowDialog()
                If Len(IzabranaSifra) > 0 Then StojiNaTB.Text = IzabranaSifra
                Call T1_Enter(StojiNaTB, e)

            Case "T10"
                IzabranaSifra = ""
                strRedosled = "Naziv"
                FirmaDod = ""
                strSQL = "SELECT Sifra, Naziv FROM MatKomitent"
                Call frmGridF2.ShowDialog()
                If Len(IzabranaSifra) > 0 Then StojiNaTB.Text = IzabranaSifra
                Call T1_Enter(StojiNaTB, e)

            Case "T23"
                IzabranaSifra = ""
                strRedosled = "Naziv"
                FirmaDod = 99999999 'Konta nisu po firmi, nego uvek predstavljaju istu sifru
                strSQL = "SELECT Sifra, Naziv FROM MatKonto"
                Call frmGridF2.ShowDialog()
                If Len(IzabranaSifra) > 0 Then StojiNaTB.Text = IzabranaSifra
                Call T1_Enter(StojiNaTB, e)
            Case "T24"
                IzabranaSifra = ""
                strRedosled = "Naziv"
                FirmaDod = vlngSifarnik
                strSQL = "SELECT Sifra, Naziv, Jm FROM MatArtikla"
                Call frmGridF2.ShowDialog()
                If Len(IzabranaSifra) > 0 Then StojiNaTB.Text = IzabranaSifra
                Call T1_Enter(StojiNaTB, e)
        End Select
    End Sub

    Private Sub cmdKraj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdKraj.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' CloseMinForma receives the form before it is disposed.
    ''' </summary>
    Private Sub frmRobKalMKom_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        CloseMinForma(Me)
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Works only in correction mode on an existing document. It loads the double-clicked row as
    ''' the current row.
    ''' </summary>
    Private Sub DataGridView1_CellDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellDoubleClick
        If vbooIspravka = True And vbooPostoji = True Then
            inde = 0
            ' A click on the column header row gives -1, which is ignored.
            inde = e.RowIndex
            If inde < 0 Then
                Exit Sub
            End If
            ' The grid row is mapped back to its myTable1 row through DataBoundItem, because grid
            ' order can differ from table order after sorting.
            inde = myTable1.Rows.IndexOf(CType(DataGridView1.Rows(inde).DataBoundItem, DataRowView).Row)
            TekuciRed = inde
            Red1 = myTable1.Rows(inde)
            KontoStari = Red1("Konto")
            Call PrikaziZapis(0)
            StojiNaTB.Focus()
            Exit Sub
        End If
    End Sub


    ''' <summary>
    ''' MinMaxForma runs on every resize of the form.
    ''' </summary>
    Private Sub ResizeMinMax(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        MinMaxForma(Me)
    End Sub
End Class
