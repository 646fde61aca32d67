' Backs a document-entry form for service invoices: text boxes T0 to T28 collect the header and
' item fields, double-clicking certain boxes opens a lookup grid, and command buttons with
' matching menu items switch between new-document, entry and correction modes. Form-level state
' ties the handlers together. StojiNaTB is the box being edited, vintIndexTB is the box to return
' focus to, and ImePolja picks the keystroke filter and the lookup query. vbooPostoji and
' vbooIspravka gate each correction path. Header correction reverses each item's stock effect,
' rewrites the row, re-applies the stock effect and writes the table, retrying the write before
' rolling the stock back.
Imports System.Windows.Forms.MessageBox
Imports System.String
Imports System.Data
Imports System.Data.SqlClient

Partial Public Class frmRobFakUsluga
    Inherits System.Windows.Forms.Form

#Region "VlnkMsg"
    ''' <summary>
    ''' Filters keystrokes by the field named in ImePolja, not by sender. ImePolja is assigned by
    ''' T1_KeyDown, which runs before each keystroke, and in the double-click handler. Setting
    ''' KeyChar to Chr(0) swallows the key.
    ''' </summary>
    Private Sub T1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles T20.KeyPress, T26.KeyPress, T25.KeyPress, T24.KeyPress, _
        T23.KeyPress, T22.KeyPress, T21.KeyPress, T19.KeyPress, T18.KeyPress, T17.KeyPress, T16.KeyPress, T15.KeyPress, _
        T14.KeyPress, T13.KeyPress, T12.KeyPress, T11.KeyPress, T10.KeyPress, T9.KeyPress, T8.KeyPress, T7.KeyPress, _
        T6.KeyPress, T5.KeyPress, T4.KeyPress, T3.KeyPress, T2.KeyPress, T1.KeyPress, T0.KeyPress
        ' Backspace returns before any filter runs, so it always reaches the box, even in
        ' numeric-only fields.
        If e.KeyChar = vbBack Then Exit Sub
        ' The "[" character is swallowed in every box, including boxes not named in any list
        ' below; those boxes otherwise accept any key.
        If e.KeyChar = "[" Then e.KeyChar = Chr(0)
        'AKO JE U PITANJU POLJE ZA CELE BROJEVE - DOZVOLI DA SE UKUCAJU SAMO CELI BROJEVI I BACK SPACE:
        If ImePolja = "T1" Or ImePolja = "T2" Or ImePolja = "T4" Or ImePolja = "T5" Or ImePolja = "T6" Or _
           ImePolja = "T7" Or ImePolja = "T8" Or ImePolja = "T9" Or ImePolja = "T12" Or _
           ImePolja = "T13" Or ImePolja = "T14" Or ImePolja = "T15" Or ImePolja = "T18" Or _
           ImePolja = "T19" Or ImePolja = "T20" Or ImePolja = "T25" Then
            ' Digits only: typing "a" gives InStr = 0, so the key is replaced by Chr(0) and
            ' dropped, while "7" gives a position of 8 and passes.
            strCeliBrojevi = "0123456789"
            If InStr(strCeliBrojevi, e.KeyChar) = 0 Then e.KeyChar = Chr(0)
        End If
        'AKO JE U PITANJU POLJE ZA CELE I REALNE BROJEVE - DOZVOLI DA SE UKUCAJU SAMO CELI I REALNI BROJEVI
        'I DECIMALNA TACKA
        If ImePolja = "T26" Or ImePolja = "T23" Or ImePolja = "T24" Then
            ' A decimal point is allowed here, but only its presence in the set is checked, so
            ' several points can still be typed.
            strCeliBrojevi = ".0123456789"
            If InStr(strCeliBrojevi, e.KeyChar) = 0 Then e.KeyChar = Chr(0)
        End If
        'AKO JE U PITANJU POLJE ZA CELE I REALNE NEGATIVNE BROJEVE
        'DOZVOLI DA SE UKUCAJU SAMO CELI I REALNI BROJEVI DA MOGU BITI I NEGATIVNI
        'I DECIMALNA TACKA
        If ImePolja = "T22" Then
            ' The minus sign is accepted at any position and any number of times; only membership
            ' in this set is tested.
            strCeliBrojevi = ".-0123456789"
            If InStr(strCeliBrojevi, e.KeyChar) = 0 Then e.KeyChar = Chr(0)
        End If
    End Sub

    ''' <summary>
    ''' Records the entered box in StojiNaTB and selects its whole text, so the first keystroke
    ''' replaces the old value. The yellow background marks the active field, and T1_Leave clears it
    ''' again.
    ''' </summary>
    Private Sub T1_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles T20.Enter, T27.Enter, _
            T26.Enter, T25.Enter, T24.Enter, T23.Enter, T22.Enter, T21.Enter, T19.Enter, T18.Enter, T17.Enter, _
            T16.Enter, T15.Enter, T14.Enter, T13.Enter, T12.Enter, T11.Enter, T10.Enter, T9.Enter, T8.Enter, T7.Enter, T6.Enter, _
            T5.Enter, T4.Enter, T3.Enter, T2.Enter, T1.Enter, T0.Enter
        ' StojiNaTB is the shared "current box" that T1_Leave, Ispravka, cmdStampa_Click and the
        ' double-click lookup all act on.
        StojiNaTB = sender
        StojiNaTB.Select(0, Len(StojiNaTB.Text))
        StojiNaTB.BackColor = Color.Yellow
        StojiNaTB.Focus()
    End Sub

    ''' <summary>
    ''' Restores the background of StojiNaTB, the box last entered, rather than the sender.
    ''' </summary>
    Private Sub T1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles T20.Leave, T27.Leave, T28.Leave, _
            T26.Leave, T25.Leave, T24.Leave, T23.Leave, T22.Leave, T21.Leave, T19.Leave, T18.Leave, T17.Leave, T16.Leave, T15.Leave, _
            T14.Leave, T13.Leave, T12.Leave, T11.Leave, T10.Leave, T9.Leave, T8.Leave, T7.Leave, T6.Leave, _
            T5.Leave, T4.Leave, T3.Leave, T2.Leave, T1.Leave, T0.Leave
        StojiNaTB.BackColor = Color.White
        ' Remembers the box just left, so correction and error paths can later return focus to it
        ' through vintIndexTB.
        vintIndexTB = StojiNaTB
    End Sub


#End Region


    Private Sub cmdIspravka_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdIspravka.Click
        Ispravka()
    End Sub

    ''' <summary>
    ''' Switches to correction mode. This needs an existing document (vbooPostoji). It enables the
    ''' entry, header-correction and delete actions and disables the correction action itself.
    ''' </summary>
    Private Sub Ispravka()
        'Proveri da li stavka uopste postoji
        If vbooPostoji = False Then
            MsgBox("STAVKA ne postoji i zato ne mozete uci u MOD ZA ISPRAVKU I BRISANJE !", MsgBoxStyle.Information, "Unosenje dokumenata")
            vintIndexTB.Focus()
            Exit Sub
        End If
        vbooIspravka = True
        cmdUnos.Enabled = True
        cmdIspravka.Enabled = False
        cmdIspravkaZaglavlja.Enabled = True
        IspraviDokumentToolStripMenuItem.Enabled = False
        NovToolStripMenuItem.Enabled = True
        IspraviZaglavljeToolStripMenuItem.Enabled = True
        BrisiStavkuToolStripMenuItem.Enabled = True
        DopuniDokumentToolStripMenuItem.Enabled = True
        lblHELP.Text = TipkeIspravka
        Me.BackColor = Color.PaleGoldenrod
        'Ako postoji stavka, ispravlja se
        If vbooPostoji Then
            ' Loads the last table row (index BrojRedova - 1). With 5 rows, row 4 becomes Red1 and
            ' TekuciRed.
            TekuciRed = BrojRedova - 1
            Red1 = myTable1.Rows(TekuciRed)
            ' KontoStari keeps the account that the loaded row had, so header correction can
            ' reverse stock movements against the old account.
            KontoStari = Red1.Item("Konto")
            PrikaziZapis(0)
        End If
        StojiNaTB.BackColor = Color.White
        ' The previously active box is disabled so the only way forward is through IdiNaTxt.
        StojiNaTB.Enabled = False
        IdiNaTxt.Enabled = True
        IdiNaTxt.Focus()
    End Sub

    ''' <summary>
    ''' Rewrites the header fields into every item row. It runs only for an existing document in
    ''' correction mode that is not posted (Proknjizen). Each row's stock effect is removed first,
    ''' and after the header values are written it is applied again.
    ''' </summary>
    Private Sub cmdIspravkaZaglavlja_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdIspravkaZaglavlja.Click
        '*** UPDATE ZAGLAVLJA DOKUMENTA
        Dim i As Integer

        If Not vbooPostoji Then Exit Sub
        If Not vbooIspravka Then Exit Sub
        If Proknjizen Then
            MessageBox.Show("Ovaj dokument je proknjizen u glavnoj knjizi, ne mozete ga menjati!", "UPOZORENJE", MessageBoxButtons.OK, _
                     MessageBoxIcon.Error, MessageBoxDefaultButton.Button3)
            vintIndexTB.Focus()
            Exit Sub
        End If
        'DA SE PRVO IZLOGUJU SVE PROMENE U MAGACINU ZA SVE REDOVE IZ GRIDA,
        'ZATIM PRODE UPDATE ZAGLAVLJA, I NA KRAJU KAD SE UPISU SVE STAVKE
        'LIJE SE NOVO STANJE U MAGACIN

        For i = 0 To BrojRedova - 1
            ' Each item row carries its own copy of the header fields, so every row has to be
            ' rewritten.
            Red1 = myTable1.Rows(i)
            'Prvo vita MAGACIN onog reda, pa onda hvata zaglavlje.....
            If Len(Red1.Item("SifArtikla")) <> 0 Then
                PaziMag = Red1.Item("Magacin")
                KojiMag = 0
                PaziKonto = KontoStari
                NapuniCenu()
                ' Removes this row's effect from the stock of its warehouse under KontoStari. Any
                ' failure reported through Ispravno closes the form immediately.
                IzmenaLagera("-")
                If Not Ispravno Then Me.Close() : Exit Sub
                ' The c value after the reversal is saved so the reversal can be undone if the
                ' write fails.
                c_Stari = c
            End If
            With Red1
                ' The date string is assembled from three boxes in the order T5, T4, T6 and parsed
                ' by DateValue under the current culture, so the order has to match the culture's
                ' date pattern.
                DatKal1 = T5.Text & "/" & T4.Text & "/" & T6.Text
                .Item("DatDokumenta") = DateValue(DatKal1)
                .Item("BrojDokDrugi") = T3.Text
                .Item("Vd") = Val(T8.Text)
                .Item("Nalog") = Val(T9.Text)
                .Item("Vp") = Val(T7.Text)
                .Item("SifKomitenta") = Val(T10.Text)
                ' Appending a space or an empty string turns an empty box into a non-null value
                ' before it is stored.
                .Item("BrojOtpremnice") = T11.Text & " "
                DatKal2 = T13.Text & "/" & T12.Text & "/" & T14.Text
                .Item("DatumOtpremnice") = DateValue(DatKal2)
                .Item("SifraOtpreme") = Val(T15.Text)
                .Item("Napomena") = T16.Text & ""
                .Item("NacinPlacanja") = T17.Text & ""
                .Item("Dana") = Val(T18.Text)
                .Item("DatumValute") = DateValue(DatKal3)
                .Item("IndPor") = Val(T19.Text)
            End With
            'Sada uvecam stanje, ako ima sta da se uvecava....
            '*****************************************************************************************
            '*****************************************************************************************
            If Len(Red1.Item("SifArtikla")) <> 0 Then
                PaziMag = Red1.Item("Magacin")
                KojiMag = 0
                PaziKonto = KontoStari
                NapuniCenu()
                ' Applies the row's stock effect again after the header fields are rewritten. The
                ' c value after this call is kept as c_Novi for rollback.
                IzmenaLagera("+")
                If Not Ispravno Then Me.Close() : Exit Sub
                c_Novi = c
            End If

            ' Gre counts write attempts. The loop repeats while FizickiUpis reports Greska and
            ' stops on the tenth attempt, so Gre = 10 means the tenth attempt has run.
            Gre = 0
            Do
                Call FizickiUpis(myTable1)
                If Not Ispravno Then Close() : Exit Sub
                Gre = Gre + 1
                If Gre = 10 Then Exit Do
            Loop While Greska
            ' Reaching ten takes the failure path. It adds the old effect back (c_Stari, "+") and
            ' removes the new one (c_Novi, "-"), which restores stock to its state before this
            ' row, then reports the error and closes the form.
            If Gre = 10 Then
                If Len(Red1.Item("SifArtikla")) <> 0 Then
                    c = c_Stari
                    IzmenaLagera("+")
                    If Not Ispravno Then Me.Close()
                    c = c_Novi
                    IzmenaLagera("-")
                    If Not Ispravno Then Me.Close()
                End If
                MessageBox.Show("Ne moze upis promena", "GRESKA", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button3)
                Ispravno = False
                Close()
                Exit Sub
            End If
        Next i

        ' After all rows are written, the grid is rebuilt and focus goes to IdiNaTxt, as it does
        ' in Ispravka.
        NalogGrid()
        vintIndexTB.Enabled = False
        IdiNaTxt.Enabled = True
        IdiNaTxt.Focus()
    End Sub

    ''' <summary>
    ''' The header-correction button is disabled before Unos runs, so it cannot be used again once
    ''' correction mode is left.
    ''' </summary>
    Private Sub cmdUnos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdUnos.Click
        cmdIspravkaZaglavlja.Enabled = False
        Unos()
    End Sub

    ''' <summary>
    ''' Leaves correction mode for plain entry. It resets vbooIspravka, restores the normal
    ''' background colour and key help, and clears the form fields through BrisiFormu.
    ''' </summary>
    Private Sub Unos()
        vbooIspravka = False
        cmdIspravka.Enabled = True
        cmdUnos.Enabled = False
        cmdIspravkaZaglavlja.Enabled = False
        IspraviDokumentToolStripMenuItem.Enabled = True
        DopuniDokumentToolStripMenuItem.Enabled = False
        IspraviZaglavljeToolStripMenuItem.Enabled = False
        BrisiStavkuToolStripMenuItem.Enabled = False
        lblHELP.Text = TipkeUnos
        Me.BackColor = BOJA
        'Stavlja u nulu polja na formi.
        BrisiFormu(21)
        vintIndexTB.Enabled = False
        IdiNaTxt.Enabled = True
        IdiNaTxt.Focus()
    End Sub

    ''' <summary>
    ''' Starts a new document. It resets all document and correction flags and disables every action
    ''' that needs an existing document, so only field entry starting at T1 is possible until the
    ''' document is saved.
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
        StampajDokumentToolStripMenuItem.Enabled = False
        IspraviDokumentToolStripMenuItem.Enabled = False
        NovToolStripMenuItem.Enabled = False
        IspraviZaglavljeToolStripMenuItem.Enabled = False
        BrisiStavkuToolStripMenuItem.Enabled = False
        DopuniDokumentToolStripMenuItem.Enabled = False
        Me.BackColor = BOJA
        lblHELP.Text = TipkeUnos
        'Stavlja u nulu polja na formi.
        BrisiFormu(2)
        lb9.Text = ""
        lb10.Text = ""
        T1.Enabled = True
        T1.Focus()
        vintIndexTB.Enabled = False
        ' Called with the current table and warehouse after the form has been cleared.
        Najveca(vTabela, Magacin)
    End Sub

    ''' <summary>
    ''' Opens the print dialog modally for the document number typed in T2; Val turns non-numeric
    ''' text into 0. After the dialog closes, input resumes at T21.
    ''' </summary>
    Private Sub cmdStampa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdStampa.Click
        StampaIzGrida = False
        DugmeUGridu = True 'Stampa isto iz grida, samo je kontorlisana
        ZadatBroj = Val(T2.Text)
        frmRobStampaDok.ShowDialog()
        StojiNaTB.Enabled = False
        T21.Enabled = True
        T21.Focus()
    End Sub

    ''' <summary>
    ''' Loads default values for the current table (vTabela) from RobParametri. Apostrophes in
    ''' vTabela are doubled to keep the SQL literal intact.
    ''' </summary>
    Private Sub Parametri()
        Dim Tabela As New DataTable
        strSQL = "SELECT * FROM RobParametri WHERE Posao = '" & Strings.Replace(vTabela, "'", "''") & "'"
        CitajTabelu(Tabela, strSQL, " ")
        ' BrojRedovaW and RedW are read after CitajTabelu, so that call is expected to fill them.
        ' With no matching row, the boxes keep their current text.
        If BrojRedovaW > 0 Then
            'Iz parametara dobijam default vrednosti za broj dokumenta i valute plac.....
            T1.Text = Magacin
            T7.Text = RedW.Item("VP")
            T8.Text = RedW.Item("VD")
            T20.Text = Konto
        End If

    End Sub

#Region "Trazi"
    ''' <summary>
    ''' Only the six boxes listed here open a lookup on double-click. The box active until now is
    ''' saved as vintIndexTB before StojiNaTB moves to the clicked box.
    ''' </summary>
    Private Sub T7_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles T20.MouseDoubleClick, _
            T10.MouseDoubleClick, T8.MouseDoubleClick, T7.MouseDoubleClick, _
            T21.MouseDoubleClick, T1.MouseDoubleClick
        vintIndexTB = StojiNaTB
        StojiNaTB = sender
        ' Setting ImePolja here also decides which character filter T1_KeyPress applies to that
        ' box from then on.
        ImePolja = StojiNaTB.Name
        TRAZI(e)
    End Sub

    ''' <summary>
    ''' Opens the shared frmGridF2 picker with a query and filter chosen by ImePolja. Each case
    ''' clears IzabranaSifra first, so a picker closed without a choice leaves the box text
    ''' unchanged.
    ''' </summary>
    Private Sub TRAZI(ByVal e As System.EventArgs)
        Select Case ImePolja
            Case "T1"
                IzabranaSifra = "" : strRedosled = "Naziv" : FirmaDod = vlngSIFRA_FIRME
                strSQL = "SELECT Sifra, Naziv, VRac FROM MatRac"
                frmGridF2.ShowDialog()
                ' Calling T1_Enter again re-selects the new text and reapplies the highlight after
                ' the modal dialog.
                If Len(IzabranaSifra) > 0 Then StojiNaTB.Text = IzabranaSifra
                T1_Enter(StojiNaTB, e)
            Case "T7"
                '*** VALUTA PROMETA *****************************************************************************
                '************************************************************************************************
                IzabranaSifra = "" : strRedosled = "Naziv" : FirmaDod = ""
                strSQL = "SELECT Sifra, Naziv FROM MatVp"
                frmGridF2.ShowDialog()
                If Len(IzabranaSifra) > 0 Then StojiNaTB.Text = IzabranaSifra
                T1_Enter(StojiNaTB, e)
            Case "T8"
                '*** VRSTA DOKUMENTA ***************************************************************************
                '**********************************************************************************************
                IzabranaSifra = "" : strRedosled = "Naziv" : FirmaDod = ""
                strSQL = "SELECT Sifra, Naziv FROM MatVd"
                frmGridF2.ShowDialog()
                If Len(IzabranaSifra) > 0 Then StojiNaTB.Text = IzabranaSifra
                T1_Enter(StojiNaTB, e)
            Case "T10"
                '**** BROJ KOMITENTA SA MATKOMITENTA *****************************************************
                '*****************************************************************************************
                IzabranaSifra = "" : strRedosled = "Naziv" : FirmaDod = ""
                strSQL = "SELECT Sifra, Naziv FROM MatKomitent"
                frmGridF2.ShowDialog()
                If Len(IzabranaSifra) > 0 Then StojiNaTB.Text = IzabranaSifra
                T1_Enter(StojiNaTB, e)
            Case "T15"
                'BROJ KOMITENTA SA MATKOMITENTA
                IzabranaSifra = "" : strRedosled = "Naziv" : FirmaDod = ""
                strSQL = "SELECT Sifra, Naziv FROM MatKomitent"
                frmGridF2.ShowDialog()
                If Len(IzabranaSifra) > 0 Then StojiNaTB.Text = IzabranaSifra
                T1_Enter(StojiNaTB, e)
            Case "T20"
                '****************************************************
                IzabranaSifra = "" : strRedosled = "Naziv" : FirmaDod = 99999999
                strSQL = "SELECT Sifra, Naziv FROM MatKonto"
                frmGridF2.ShowDialog()
                If Len(IzabranaSifra) > 0 Then StojiNaTB.Text = IzabranaSifra
                T1_Enter(StojiNaTB, e)
            Case "T21"
                '**** BROJ ARTIKLA SA MATARTIKLA *********************************************************
                '*****************************************************************************************
                IzabranaSifra = "" : strRedosled = "Naziv" : FirmaDod = vlngSifarnik
                strSQL = "SELECT Sifra, Naziv, Jm FROM MatArtikla"
                frmGridF2.ShowDialog()
                If Len(IzabranaSifra) > 0 Then StojiNaTB.Text = IzabranaSifra
                T1_Enter(StojiNaTB, e)
        End Select
    End Sub
#End Region

    Private Sub cmdKraj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdKraj.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Hands the form to CloseMinForma and then disposes it, so the instance cannot be shown again
    ''' after closing.
    ''' </summary>
    Private Sub frmRobFakUsluga_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        CloseMinForma(Me)
        Me.Dispose()
    End Sub

#Region "Menu"
    ''' <summary>
    ''' The menu items repeat the button handlers, so menu and button paths share the same checks
    ''' and state changes.
    ''' </summary>
    Private Sub NovToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NovToolStripMenuItem.Click
        cmdNov_Click(sender, e)
    End Sub

    Private Sub DopuniDokumentToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DopuniDokumentToolStripMenuItem.Click
        cmdUnos_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Calls Ispravka directly; the button handler does the same and nothing more.
    ''' </summary>
    Private Sub IspraviDokumentToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IspraviDokumentToolStripMenuItem.Click
        Ispravka()
    End Sub

    Private Sub IspraviZaglavljeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IspraviZaglavljeToolStripMenuItem.Click
        cmdIspravkaZaglavlja_Click(sender, e)
    End Sub

    Private Sub StampajDokumentToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StampajDokumentToolStripMenuItem.Click
        cmdStampa_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Deleting an item needs an existing document; otherwise only a message is shown.
    ''' </summary>
    Private Sub BrisiStavkuToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BrisiStavkuToolStripMenuItem.Click
        If vbooPostoji = True Then
            BrisiZapis()
        Else
            MsgBox("DOKUMENAT ne postoji!", MsgBoxStyle.Information, "Brisanje STAVKI")
        End If
    End Sub
#End Region

    ''' <summary>
    ''' The label always reads "NUM", and the NumLock state shows only through its border (raised or
    ''' sunken) and colour (green or red).
    ''' </summary>
    Private Sub CheckLockKeys()
        If My.Computer.Keyboard.NumLock = True Then
            numLock.Text = "NUM"
            numLock.BorderStyle = Windows.Forms.Border3DStyle.Raised
            numLock.BackColor = Color.Green
        Else
            numLock.Text = "NUM"
            numLock.BorderStyle = Windows.Forms.Border3DStyle.Sunken
            numLock.BackColor = Color.Red
        End If
    End Sub

    Private Sub frmRobFakUsluga_KeyDown(ByVal sender As Object, _
        ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown, T20.KeyDown, T27.KeyDown, T28.KeyDown, _
        T26.KeyDown, T25.KeyDown, T24.KeyDown, T23.KeyDown, T22.KeyDown, T21.KeyDown, T19.KeyDown, T18.KeyDown, _
            T17.KeyDown, T16.KeyDown, T15.KeyDown, T14.KeyDown, T13.KeyDown, T12.KeyDown, T11.KeyDown, T10.KeyDown, T9.KeyDown, T8.KeyDown, T7.KeyDown, T6.KeyDown, _
            T4.KeyDown, T3.KeyDown, T2.KeyDown, T1.KeyDown, T0.KeyDown
        ' Only the NumLock key is handled here; other keys pass through without effect.
        If e.KeyCode = Keys.NumLock Then
            Call CheckLockKeys()
        End If
    End Sub

    ''' <summary>
    ''' Double-clicking a grid row loads that item for correction. This works only when a document
    ''' exists and correction mode is on.
    ''' </summary>
    Private Sub DataGridView1_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellDoubleClick
        'ISPRAVLJA SE I BRISE Stavka na double click.... po ispravci izasce iz ispravke....
        If vbooIspravka = True And vbooPostoji = True Then
            'Ovo me spreava od nailaska na Head-er....
            inde = 0 : inde = e.RowIndex
            ' A click on the column header gives RowIndex -1, which would fail the row lookup
            ' below, so it exits early.
            If inde < 0 Then
                Exit Sub
            End If
            ' The grid row index is mapped back to the table row through the bound DataRowView. If
            ' the grid is sorted so that visible row 0 holds table row 3, inde becomes 3.
            inde = myTable1.Rows.IndexOf(CType(DataGridView1.Rows(inde).DataBoundItem, DataRowView).Row)
            Red1 = myTable1.Rows(inde)
            KontoStari = Red1.Item("Konto")
            TekuciRed = inde
            PrikaziZapis(0)
            StojiNaTB.Focus()

        End If
    End Sub

    ''' <summary>
    ''' Runs on every resize so the form's size stays set by MinMaxForma.
    ''' </summary>
    Private Sub ResizeMinMax(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Resize
        'MAKSIMIZIRANJE FORME BEZ SCROLL BARA, 
        'ZBOG PRIKAZIVANJA KOMPLETNIH KOLONA
        MinMaxForma(Me)
    End Sub
End Class
