' Enters and corrects the item lines of one document held in myTable1, and keeps stock in step
' through the shared record c. Changes that touch stock follow one order: NapuniCenu copies the
' current row Red1 into c, IzmenaLagera("-") takes the old effect off, the row is changed or
' deleted, IzmenaLagera("+") puts a changed row's new effect on, and FizickiUpis writes myTable1
' with up to ten attempts. If the write still fails, the copies c_Stari and c_Novi are used to
' undo the stock moves and the form closes. The flags vbooIspravka, vbooPostoji and Proknjizen
' decide whether entry, correction or no change is allowed. StojiNaTB and vintIndexTB track the
' text box in use, and customs rows in RobKalVCarina are removed when a document is left without
' items.
Imports Microsoft.VisualBasic
Imports System
Imports System.Data
Imports System.Data.DataRowView
Imports System.Data.OleDb
Imports CrystalDecisions.CrystalReports.Engine

Partial Public Class frmROBKalV
    Inherits System.Windows.Forms.Form

    Private Sub BrisiZapis()
        ' A document already posted to the general ledger cannot be changed, and focus goes back
        ' to the last text box left (vintIndexTB).
        If Proknjizen = True Then
            MessageBox.Show("Ovaj dokument je proknjizen u glavnoj knjizi, ne mozete ga menjati!", "UPOZORENJE", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button3)
            vintIndexTB.Focus()
            Exit Sub
        End If
        If vbooIspravka = True And vbooPostoji Then
            ' NapuniCenu reads the warehouse and account from PaziMag and PaziKonto, so these must
            ' be set first. KontoStari is the account the row was loaded with, so the old stock
            ' effect is removed from the account it was booked to.
            PaziMag = Val(T1.Text)
            KojiMag = 0
            PaziKonto = KontoStari
            NapuniCenu()
            Call IzmenaLagera("-")
            If Ispravno = False Then Close() : Exit Sub

            ' The copy of c lets the failure path put back the stock just removed.
            c_Stari = c
            Red1.Delete()
            Gre = 0
            ' The write is repeated while Greska stays set; once Gre reaches ten the loop stops
            ' and the branch below treats it as failure.
            Do
                Call FizickiUpis(myTable1)
                If Ispravno = False Then Close() : Exit Sub
                Gre = Gre + 1
                If Gre = 10 Then Exit Do
            Loop Until Greska = False
            ' Failure path: "+" with the saved record re-adds the removed quantity, then the form
            ' closes with Ispravno False.
            If Gre = 10 Then
                c = c_Stari
                IzmenaLagera("+")
                If Ispravno = False Then Close()
                MessageBox.Show("Ne moze upis promena", "GRESKA", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button3)
                Ispravno = False
                Me.Close()
                Exit Sub
            End If

            BrojRedova = BrojRedova - 1
            ' When the last item is deleted, the document's customs row is removed, the form is
            ' cleared and set back to entry mode, and only T1 stays enabled so a new header can
            ' start.
            If BrojRedova = 0 Then
                BrisiCarinuNemaKalkulacije()
                Call BrisiFormu(2)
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
                ' Steps back one row. For example, deleting row 0 of three gives -1, which is
                ' clamped to 0, and index 0 now holds the former row 1.
                TekuciRed -= 1
                If TekuciRed < 0 Then TekuciRed = 0
                Red1 = myTable1.Rows(TekuciRed)
                KontoStari = Red1.Item("Konto")
                Call PrikaziZapis(0)
            End If
        ElseIf vbooIspravka = False Then
            MsgBox("Predjite u MOD ZA ISPRAVKU I BRISANJE. Pritisnite F6 !", MsgBoxStyle.Information, "Brisanje stavke")
        ElseIf vbooPostoji = False Then
            MsgBox("Dokument (STAVKA) ne postoji !", MsgBoxStyle.Information, "Brisanje stavke")
            Exit Sub
        Else
        End If
    End Sub

    Private Sub CitCenu()
        ' c is keyed by firm, PaziMag, the account in T23 and the item code in T24; CInt fails on
        ' an empty or non-numeric T23.
        c.Firma = vlngSIFRA_FIRME
        c.Magacin = PaziMag
        c.Konto = CInt(T23.Text)
        c.SifArtikla = T24.Text
        Lager = True
        ' Lager is set before CitajCenu runs, and a nonzero T32 clears it.
        If Val(T32.Text) <> 0 Then Lager = False '------------------------------------------------------------------- FALSE
        CitajCenu()
        ' CitajCenu leaves its results in vStanje, vMarza and vCena. Stock is always shown, but
        ' margin and price are filled only in entry mode, so a correction keeps the values already
        ' on screen.
        lb11.Text = vStanje
        If vbooIspravka = False Then
            T29.Text = vMarza
            Call Izgled("T29", 2)
            T30.Text = vCena
            Call Izgled("T30", 2)
        End If
    End Sub

    ''' <summary>
    ''' Builds c as an incoming movement from Red1: Ulaz is the row quantity and Dug its wholesale
    ''' value, while outgoing and other amounts are zero. Lager is False when the row has a nonzero
    ''' AvansnaS.
    ''' </summary>
    Private Sub NapuniCenu()

        Dim rD As DataRow

        rD = Red1

        Lager = True
        If Val(rD.Item("AvansnaS")) <> 0 Then Lager = False
        c.Firma = rD.Item("Firma")
        c.Magacin = PaziMag
        c.Konto = PaziKonto
        c.SifArtikla = rD.Item("SifArtikla")
        c.DatVeliko = rD.Item("DatDokumenta")
        c.CenaVeliko = rD.Item("VpCena")
        c.MarzaVeliko = rD.Item("Marza")
        c.Ztv = 0
        c.Ulaz = rD.Item("Kolicina")
        c.Postoji = True
        c.Izlaz = 0
        c.Dug = rD.Item("VpVrednost")
        c.Pot = 0
        c.NabCena = 0
        c.Bpos = 0
        c.Imar = 0
        c.Omar = 0
        c.MarzaIznos = 0
        c.Sifarnik = vlngSifarnik
        c.Korisnik = vstrKORISNIK

        rD = Nothing

    End Sub

    ''' <summary>
    ''' Rebinds the grid and selects and scrolls to TekuciRed, which must be a valid row index or
    ''' Rows() throws.
    ''' </summary>
    Private Sub NalogGrid()
        DataGridView1.DataSource = myTable1
        DataGridView1.ClearSelection()
        DataGridView1.Rows(TekuciRed).Selected = True
        DataGridView1.FirstDisplayedScrollingRowIndex = TekuciRed
        DataGridView1.FirstDisplayedScrollingRowIndex = TekuciRed
        KontoCit()
    End Sub



#Region "EVENTS"

    Private Sub T1_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles T1.KeyPress, T2.KeyPress, T3.KeyPress, T4.KeyPress, T5.KeyPress, T6.KeyPress, T7.KeyPress, T8.KeyPress, T9.KeyPress, T10.KeyPress, T11.KeyPress, T12.KeyPress, T13.KeyPress, T14.KeyPress, T15.KeyPress, T16.KeyPress, T17.KeyPress, T18.KeyPress, T19.KeyPress, T20.KeyPress, T21.KeyPress, T22.KeyPress, T23.KeyPress, T24.KeyPress, T25.KeyPress, T26.KeyPress, T27.KeyPress, T28.KeyPress, T29.KeyPress, T30.KeyPress, T31.KeyPress, T32.KeyPress
        ' Backspace is let through before any filtering.
        If e.KeyChar = vbBack Then Exit Sub
        ' '[' is always swallowed, because setting KeyChar to Chr(0) cancels the key.
        If e.KeyChar = "[" Then e.KeyChar = Chr(0)
        ' The filter goes by ImePolja, not by sender, so it fits only while ImePolja names the box
        ' being typed in. Boxes not listed here, such as T3, T10, T11, T23 and T24, accept any
        ' character.
        If ImePolja = "T1" Or ImePolja = "T2" Or ImePolja = "T4" Or ImePolja = "T5" Or ImePolja = "T6" Or ImePolja = "T7" Or ImePolja = "T8" Or ImePolja = "T9" Or ImePolja = "T12" Or ImePolja = "T13" Or ImePolja = "T14" Or ImePolja = "T17" Or ImePolja = "T18" Or ImePolja = "T19" Or ImePolja = "T20" Or ImePolja = "T22" Or ImePolja = "T28" Or ImePolja = "T31" Or ImePolja = "T32" Then
            strCeliBrojevi = "0123456789"
            If InStr(strCeliBrojevi, e.KeyChar) = 0 Then e.KeyChar = Chr(0)
        End If
        ' Decimal fields also allow a dot. Only single characters are checked, so "1.2.3" gets
        ' through, and Val later reads it as 1.2.
        If ImePolja = "T16" Or ImePolja = "T26" Or ImePolja = "T27" Or ImePolja = "T30" Then
            strCeliBrojevi = ".0123456789"
            If InStr(strCeliBrojevi, e.KeyChar) = 0 Then e.KeyChar = Chr(0)
        End If
        ' These fields also allow a minus sign, in any position.
        If ImePolja = "T15" Or ImePolja = "T25" Or ImePolja = "T29" Then
            strCeliBrojevi = ".-0123456789"
            If InStr(strCeliBrojevi, e.KeyChar) = 0 Then e.KeyChar = Chr(0)
        End If
    End Sub

    Private Sub T1_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T1.Enter, T2.Enter, T3.Enter, T4.Enter, T5.Enter, T6.Enter, T7.Enter, T8.Enter, T9.Enter, T10.Enter, T11.Enter, T12.Enter, T13.Enter, T14.Enter, T15.Enter, T16.Enter, T17.Enter, T18.Enter, T19.Enter, T20.Enter, T21.Enter, T22.Enter, T23.Enter, T24.Enter, T25.Enter, T26.Enter, T27.Enter, T28.Enter, T29.Enter, T30.Enter, T31.Enter, T32.Enter
        ' Whole text is selected so typing replaces it; StojiNaTB is the box that other handlers
        ' act on.
        StojiNaTB = sender
        StojiNaTB.Select(0, Len(StojiNaTB.Text))
        StojiNaTB.BackColor = Color.Yellow
        StojiNaTB.Focus()
    End Sub

    Private Sub T1_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T1.Leave, T2.Leave, T3.Leave, T4.Leave, T5.Leave, T6.Leave, T7.Leave, T8.Leave, T9.Leave, T10.Leave, T11.Leave, T12.Leave, T13.Leave, T14.Leave, T15.Leave, T16.Leave, T17.Leave, T18.Leave, T19.Leave, T20.Leave, T21.Leave, T22.Leave, T23.Leave, T24.Leave, T25.Leave, T26.Leave, T27.Leave, T28.Leave, T29.Leave, T30.Leave, T31.Leave, T32.Leave
        StojiNaTB.BackColor = Color.White
        ' vintIndexTB remembers the last box left; the warnings in this file return focus to it.
        vintIndexTB = StojiNaTB

    End Sub

    Private Sub cmdIspravka_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdIspravka.Click
        Call Ispravka()
    End Sub

    ''' <summary>
    ''' Enters correction mode only for an existing document and loads its last row, e.g. with 5
    ''' rows TekuciRed becomes 4.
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
        BackColor = Color.PaleGoldenrod
        If vbooPostoji = True Then
            TekuciRed = BrojRedova - 1
            Red1 = myTable1.Rows(TekuciRed)
            KontoStari = Red1.Item("Konto")
            Call PrikaziZapis(0)

        End If
        StojiNaTB.BackColor = Color.White
        ' Data boxes are locked; navigation continues through IdiNaTxt.
        StojiNaTB.Enabled = False
        IdiNaTxt.Enabled = True
        IdiNaTxt.Focus()
    End Sub

    ''' <summary>
    ''' Rewrites the header fields into every item row, recalculating where needed and moving stock
    ''' out and back in for each row.
    ''' </summary>
    Private Sub cmdIspravkaZaglavlja_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdIspravkaZaglavlja.Click

        Dim rDaca As DataRow

        ' With no document loaded, nothing happens.
        If vbooPostoji = False Then
        ElseIf vbooIspravka = False Then
            Exit Sub
        ElseIf Proknjizen = True Then
            MessageBox.Show("Ovaj dokument je proknjizen u glavnoj knjizi, ne mozete ga menjati!", "UPOZORENJE", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button3)
            vintIndexTB.Focus()
            Exit Sub
        Else

            ' Each row is finished (reverse, update, reapply, write) before the next is touched.
            For i As Integer = 0 To BrojRedova - 1

                ' With a single row, the progress bar is shown and hidden in the same pass.
                If i = 0 Then
                    ProgressBar1.Visible = True
                    ProgressBar1.Maximum = BrojRedova

                End If
                ProgressBar1.Value = i
                If i = BrojRedova - 1 Then ProgressBar1.Visible = False


                Red1 = myTable1.Rows(i)
                KontoStari = Red1.Item("Konto")
                ' The warehouse is taken from the row itself, not from T1.
                PaziMag = Red1.Item("Magacin")
                KojiMag = 0
                PaziKonto = KontoStari


                NapuniCenu()
                IzmenaLagera("-")
                If Ispravno = False Then Close() : Exit Sub
                c_Stari = c

                rDaca = Red1

                ' The date is built from T5, T4 and T6 joined by "/". DateValue reads it under the
                ' current culture and throws on an invalid date.
                DatKal1 = T5.Text & "/" & Me.T4.Text & "/" & T6.Text
                rDaca.Item("DatDokumenta") = DateValue(DatKal1)
                rDaca.Item("BrojDokDrugi") = T3.Text & ""
                rDaca.Item("Vd") = Val(T8.Text)
                rDaca.Item("Nalog") = Val(T9.Text)
                rDaca.Item("Vp") = Val(T7.Text)
                rDaca.Item("SifKomitenta") = Val(T10.Text)
                rDaca.Item("BrojFakture") = T11.Text & ""
                rDaca.Item("DatumFakture") = DateValue(DatKal2)

                ' Recalculation happens only if the invoice amount or the dependent cost differs
                ' from the stored value, or if vVp13 is 2; otherwise the row keeps its computed
                ' values.
                If Red1.Item("IznosFakture") <> Val(T15.Text) Or Red1.Item("IznosZavTros") <> Val(T16.Text) Or vVp13 = 2 Then

                    ' PrikaziStavku puts this row into the boxes so Racun and Provera work on it.
                    ' The dependent cost is zeroed in the row and in T28 before Racun, then
                    ' replaced by the Zavisni it leaves.
                    PrikaziStavku()
                    T28.Text = 0
                    Me.Refresh()

                    rDaca.Item("ZavisniTrosakIznos") = 0

                    Racun()
                    ' T30 gets the row's stored wholesale price before Provera runs.
                    T30.Text = Red1.Item("VpCena")
                    Provera()

                    ' For an advance (T32 nonzero), AvansIKurs zeroes Zavisni and dblMarza, so the
                    ' row stores zero dependent cost and margin amount.
                    If Val(T32.Text) <> 0 Then AvansIKurs()

                    T28.Text = Zavisni
                    rDaca.Item("ZavisniTrosakIznos") = Zavisni
                    rDaca.Item("NabVrednost") = NV
                    rDaca.Item("Marza") = Val(T29.Text)
                    rDaca.Item("MarzaIznos") = dblMarza

                End If

                rDaca.Item("IznosFakture") = CDbl(Val(T15.Text))
                rDaca.Item("IznosZavTros") = CDbl(Val(T16.Text))
                rDaca.Item("IndikatorZavTros") = Val(T17.Text)
                rDaca.Item("IndPoreza") = Val(T18.Text)

                ' The maturity date is optional: a day of 0 in T20 gives an empty DatKal3, and
                ' DBNull is stored.
                If Val(T20.Text) = 0 Then
                    DatKal3 = ""
                Else
                    DatKal3 = T20.Text & "/" & Me.T19.Text & "/" & T21.Text
                End If

                If DatKal3 = "" Then
                    rDaca.Item("DatumValute") = DBNull.Value
                Else
                    rDaca.Item("DatumValute") = DateValue(DatKal3)
                End If

                rDaca.Item("IndikatorCeneDob") = Val(T22.Text)
                rDaca.Item("KontoA") = lbKontoA.Text
                rDaca.Item("SifraPoreza4") = vSifValute
                rDaca.Item("PPor4") = Kurs
                rDaca.Item("PPor4Iznos") = vRacunValuta
                rDaca = Nothing
                ' The new effect is applied under the same warehouse and account the old effect
                ' was removed from.
                PaziMag = Red1.Item("Magacin")
                KojiMag = 0
                PaziKonto = KontoStari


                NapuniCenu()
                IzmenaLagera("+")
                If Ispravno = False Then Close() : Exit Sub

                ' c_Novi keeps the new effect so the failure path can take it off again.
                c_Novi = c


                Gre = 0
                Do
                    Call FizickiUpis(myTable1)
                    If Ispravno = False Then Close() : Exit Sub
                    Gre = Gre + 1
                    If Gre = 10 Then Exit Do
                Loop Until Greska = False
                ' Failure path: "+" with c_Stari restores the old effect and "-" with c_Novi
                ' removes the new one, leaving stock as it was before this row; then the form
                ' closes.
                If Gre = 10 Then
                    c = c_Stari
                    IzmenaLagera("+")
                    If Ispravno = False Then Close()
                    c = c_Novi
                    IzmenaLagera("-")
                    If Ispravno = False Then Close()
                    MessageBox.Show("Ne moze upis promena", "GRESKA", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button3)
                    Ispravno = False
                    Me.Close()
                    Exit Sub
                End If

            Next i

            ' After all rows are done, the grid is rebound and reselects TekuciRed.
            NalogGrid()

            vintIndexTB.Enabled = False
            IdiNaTxt.Enabled = True
            IdiNaTxt.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Clears the dependent cost, margin and price, both in the boxes and in the variables that are
    ''' written to the row.
    ''' </summary>
    Private Sub AvansIKurs()
        T28.Text = 0 '---------ZBOG TOGA SE GASE SVE SEMPA !!! AVANS I KURS

        Zavisni = 0

        T29.Text = 0
        dblMarza = 0

        T30.Text = 0
        VpVrednost = 0
    End Sub

    Private Sub cmdUnos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdUnos.Click
        cmdIspravkaZaglavlja.Enabled = False
        Call Unos()
        Exit Sub
    End Sub

    ''' <summary>
    ''' Switches to entry mode and clears the form with BrisiFormu(24); vbooPostoji is left as it
    ''' is.
    ''' </summary>
    Private Sub Unos()
        vbooIspravka = False
        cmdIspravka.Enabled = True
        cmdUnos.Enabled = False
        lblHELP.Text = TipkeUnos
        BackColor = BOJA
        Call BrisiFormu(24)
        vintIndexTB.Enabled = False
        IdiNaTxt.Enabled = True
        IdiNaTxt.Focus()
    End Sub

    Private Sub cmdNov_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNov.Click
        ' Before a new document starts, a leftover customs row is removed when BrisiCarinu is set.
        ' All flags are then reset to "no document" and Kurs goes back to 1.
        If BrisiCarinu = True Then BrisiCarinuNemaKalkulacije()
        Proknjizen = False
        vIspravkaGrid = False
        vbooPostoji = False
        vbooIspravka = False
        cmdIspravka.Enabled = False
        cmdIspravkaZaglavlja.Enabled = False
        cmdUnos.Enabled = False
        cmdNov.Enabled = False
        cmdStampa.Enabled = False
        Kurs = 1
        BackColor = BOJA
        lblHELP.Text = TipkeUnos
        Call BrisiFormu(2)
        lb9.Text = ""
        lb10.Text = ""

        T1.Enabled = True
        T1.Focus()

        vintIndexTB.Enabled = False
        Najveca(vTabela, Magacin)

        Exit Sub
    End Sub

    Private Sub cmdStampa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdStampa.Click
        ' The flags are for the print dialog and the document number comes from T2; once the modal
        ' dialog closes, focus moves to T24.
        StampaIzGrida = False
        DugmeUGridu = True
        ZadatBroj = Val(T2.Text)
        frmRobStampaDok.ShowDialog()
        StojiNaTB.Enabled = False
        T24.Enabled = True
        T24.Focus()
        Exit Sub
    End Sub

    Private Sub Parametri()
        Dim MyTableRM As New DataTable

        ' Single quotes in vTabela are doubled so they cannot end the SQL literal. The code reads
        ' BrojRedovaW and RedW after CitajTabelu; T1 and T23 come from Magacin and Konto, not from
        ' the row.
        strSQL = "SELECT * FROM RobParametri WHERE Posao = '" & Replace(vTabela, "'", "''") & "'"
        Call CitajTabelu(MyTableRM, strSQL, " ")
        If BrojRedovaW > 0 Then
            T1.Text = Magacin
            T7.Text = RedW.Item("VP")
            T8.Text = RedW.Item("VD")
            T23.Text = Konto
        End If
    End Sub

    Private Sub T7_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles T7.MouseDoubleClick, T8.MouseDoubleClick, T1.MouseDoubleClick, T10.MouseDoubleClick, T23.MouseDoubleClick, T24.MouseDoubleClick
        ' The previous box is remembered before switching, and ImePolja takes the clicked box's
        ' name for the lookup and the key filter.
        vintIndexTB = StojiNaTB
        StojiNaTB = sender

        ImePolja = StojiNaTB.Name

        Call Trazi(e)
    End Sub

    Private Sub Trazi(ByVal e As System.EventArgs)
        ' AccessibleDescription names the lookup, so boxes without one do nothing. IzabranaSifra
        ' is cleared first, so a lookup that returns nothing leaves the text as it was; T1_Enter
        ' then highlights the box again.
        If StojiNaTB.AccessibleDescription <> "" Then
            IzabranaSifra = ""
            TRAZI2(StojiNaTB.AccessibleDescription)
            If Len(IzabranaSifra) > 0 Then StojiNaTB.Text = IzabranaSifra
            T1_Enter(StojiNaTB, e)
        End If
    End Sub

    'AKO OSTANE FAJL BEZ STAVKI KALKULACIJE A U NJEMU IMA CARINE
    Private Sub BrisiCarinuNemaKalkulacije()
        ' Acts only for Vp 13 with vVp13 = 2 and a positive Carina.Firma. RedWM is the row
        ' CitajTabeluM found, and the delete is saved through myAdapterM.Update.
        If Val(T7.Text) <> 13 Or vVp13 <> 2 Then Exit Sub
        If Carina.Firma <= 0 Then Exit Sub
        sSql = "SELECT * FROM RobKalVCarina WHERE Firma =" & Carina.Firma & " AND NazivTabele = 'RobKalV' " _
            & "AND Magacin =" & Carina.Magacin & " AND BrojDokumenta =" & Carina.BrojDokumenta
        CitajTabeluM(MyTableM, sSql, " ")
        If BrojRedovaWM <= 0 Then Exit Sub
        RedWM.Delete()
        myAdapterM.Update(MyTableM)
    End Sub

    ''' <summary>
    ''' Uses the same conditions and query as the deletion, and copies the customs amount into
    ''' Carina.Carina. If no row is found, Carina.Carina is left unchanged.
    ''' </summary>
    Private Sub CitajCarinu()
        'VRTI ZA SVAKU STAVKU KODA ISPRAVKE
        If Val(T7.Text) <> 13 Or vVp13 <> 2 Then Exit Sub
        If Carina.Firma <= 0 Then Exit Sub
        sSql = "SELECT * FROM RobKalVCarina WHERE Firma =" & Carina.Firma & " AND NazivTabele = 'RobKalV' " _
            & "AND Magacin =" & Carina.Magacin & " AND BrojDokumenta =" & Carina.BrojDokumenta
        CitajTabeluM(MyTableM, sSql, " ")
        If BrojRedovaWM <= 0 Then Exit Sub
        Carina.Carina = RedWM.Item("Carina")
    End Sub
    Private Sub cmdKraj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdKraj.Click
        Me.Close()
        Exit Sub
    End Sub

    Private Sub frmROBKalV_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Closing also removes a leftover customs row, then calls CloseMinForma and disposes the
        ' form.
        If BrisiCarinu = True Then BrisiCarinuNemaKalkulacije()
        CloseMinForma(Me)
        Me.Dispose()
    End Sub

    Private Sub DataGridView1_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellDoubleClick
        ' Picking a row from the grid works only in correction mode on an existing document.
        If vbooIspravka = True And vbooPostoji Then
            inde = 0
            inde = e.RowIndex
            If inde < 0 Then Exit Sub
            ' The header row gives -1 and is ignored. The grid index is mapped back through the
            ' bound DataRowView, because grid order can differ from myTable1 order after sorting.
            inde = myTable1.Rows.IndexOf(CType(DataGridView1.Rows(inde).DataBoundItem, DataRowView).Row)
            Red1 = myTable1.Rows(inde)
            KontoStari = Red1.Item("Konto")
            TekuciRed = inde
            Call PrikaziZapis(0)
            StojiNaTB.Focus()
        Else
        End If
    End Sub

    Private Sub frmROBKalV_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        rs.ResizeAllControls(Me)
        MinMaxForma(Me)
    End Sub

    Private Sub KarticaDobToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KarticaDobToolStripMenuItem.Click
        ' Opens the card for a fixed account text, padded with spaces, using the supplier code
        ' from T10 as the analytic key.
        KontoKartica = "4350   "
        PKKartica = " "
        SifraAnalitike = Val(T10.Text)
        frmGridKartica.ShowDialog()
    End Sub

    Private Sub KarticaRobeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KarticaRobeToolStripMenuItem.Click
        ' The item code in T24 is copied into both T8 and T9 of the card dialog.
        frmRobKarticaSif.T8.Text = Me.T24.Text
        frmRobKarticaSif.T9.Text = Me.T24.Text
        frmRobKarticaSif.ShowDialog()
    End Sub

    Private Sub LagerListaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LagerListaToolStripMenuItem.Click
        frmRobLagerL.ShowDialog()
    End Sub


#End Region


End Class
