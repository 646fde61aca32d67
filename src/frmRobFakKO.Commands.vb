Partial Public Class frmRobFakKO
    Inherits System.Windows.Forms.Form

#Region "VlnkMsg"
    ''' <summary>
    ''' Filters typed characters for all these boxes by the shared ImePolja, not by sender, so the
    ''' rule applied is that of the field ImePolja names. Setting KeyChar to Chr(0) makes the box
    ''' drop the character. A field missing from all three lists accepts any character except "[".
    ''' </summary>
    Private Sub T1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles T21.KeyPress, T22.KeyPress, T23.KeyPress, T24.KeyPress, T25.KeyPress, T26.KeyPress, T20.KeyPress, T16.KeyPress, T18.KeyPress, T17.KeyPress, T10.KeyPress, T11.KeyPress, T12.KeyPress, T13.KeyPress, T14.KeyPress, T15.KeyPress, T19.KeyPress, T8.KeyPress, T7.KeyPress, T9.KeyPress, T3.KeyPress, T4.KeyPress, T5.KeyPress, T6.KeyPress, T2.KeyPress, T1.KeyPress, T0.KeyPress
        ' Backspace leaves before any filter, so deleting always works, even in digit-only fields.
        If e.KeyChar = vbBack Then Exit Sub
        ' "[" is swallowed in every field, including the free-text ones.
        If e.KeyChar = "[" Then e.KeyChar = Chr(0)
        'SAMO CELI BROJEVI
        If ImePolja = "T1" Or ImePolja = "T2" Or ImePolja = "T4" Or ImePolja = "T5" Or ImePolja = "T6" Or _
           ImePolja = "T7" Or ImePolja = "T8" Or ImePolja = "T9" Or ImePolja = "T10" Or ImePolja = "T12" Or _
           ImePolja = "T13" Or ImePolja = "T14" Or ImePolja = "T15" Or ImePolja = "T18" Or _
           ImePolja = "T19" Or ImePolja = "T20" Then
            ' Digit-only fields: typing "7" gives InStr = 8 and the key is kept; typing "a" gives
            ' 0 and it becomes Chr(0).
            strCeliBrojevi = "0123456789"
            If InStr(strCeliBrojevi, e.KeyChar) = 0 Then e.KeyChar = Chr(0)
        End If
        'CELI I REALNI BROJEVI
        If ImePolja = "T23" Or ImePolja = "T24" Or ImePolja = "T25" Or ImePolja = "T26" Then
            ' Decimal fields also admit ".", checked one keystroke at a time like the digits.
            strCeliBrojevi = ".0123456789"
            If InStr(strCeliBrojevi, e.KeyChar) = 0 Then e.KeyChar = Chr(0)
        End If
        'KOLICINA MOZE BITI I NEGATIVNA
        If ImePolja = "T22" Then
            ' T22 is the only field that also admits "-", so a quantity can be entered as
            ' negative.
            strCeliBrojevi = ".-0123456789"
            If InStr(strCeliBrojevi, e.KeyChar) = 0 Then e.KeyChar = Chr(0)
        End If
    End Sub

    ''' <summary>
    ''' Runs each time one of these text boxes gains focus, and TRAZI calls it directly after a
    ''' lookup. It stores the box in StojiNaTB, which T1_Leave, TRAZI, Ispravka and cmdStampa_Click
    ''' all use as "the current field". It selects the whole text so the next keystroke replaces it,
    ''' and marks the box yellow.
    ''' </summary>
    Private Sub T1_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles T21.Enter, T22.Enter, T23.Enter, T24.Enter, T25.Enter, T26.Enter, T20.Enter, T16.Enter, T18.Enter, T17.Enter, T10.Enter, T11.Enter, T12.Enter, T13.Enter, T14.Enter, T15.Enter, T19.Enter, T8.Enter, T7.Enter, T9.Enter, T3.Enter, T4.Enter, T5.Enter, T6.Enter, T2.Enter, T1.Enter, T0.Enter
        StojiNaTB = sender
        StojiNaTB.Select(0, Len(StojiNaTB.Text))
        StojiNaTB.BackColor = Color.Yellow
        StojiNaTB.Focus()
    End Sub

    ''' <summary>
    ''' On leaving a field, the yellow highlight is cleared. The field is kept in vintIndexTB, which
    ''' Ispravka and cmdIspravkaZaglavlja_Click later use to give focus back.
    ''' </summary>
    Private Sub T1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles T21.Leave, T22.Leave, T23.Leave, T24.Leave, T25.Leave, T26.Leave, T20.Leave, T16.Leave, T18.Leave, T17.Leave, T10.Leave, T11.Leave, T12.Leave, T13.Leave, T14.Leave, T15.Leave, T19.Leave, T8.Leave, T7.Leave, T9.Leave, T3.Leave, T4.Leave, T5.Leave, T6.Leave, T2.Leave, T1.Leave, T0.Leave
        StojiNaTB.BackColor = Color.White
        vintIndexTB = StojiNaTB
    End Sub
#End Region

    Private Sub cmdIspravka_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdIspravka.Click
        Ispravka()
    End Sub

    ''' <summary>
    ''' Switches into correction/delete mode; it is only allowed when vbooPostoji says the document
    ''' exists. It enables append, header correction and delete, and disables its own button and
    ''' menu entry. It then loads the last item row into the fields and moves focus to IdiNaTxt.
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
        IspraviDokumentToolStripMenuItem.Enabled = False
        NovToolStripMenuItem.Enabled = True
        IspraviZaglavljeToolStripMenuItem.Enabled = True
        BrisiStavkuToolStripMenuItem.Enabled = True
        DopuniDokumentToolStripMenuItem.Enabled = True
        lblHELP.Text = TipkeIspravka
        Me.BackColor = Color.PaleGoldenrod
        ' The last row is chosen: with BrojRedova = 5 the row index is 4. This expects at least
        ' one row whenever vbooPostoji is True.
        TekuciRed = BrojRedova - 1
        Red1 = myTable1.Rows(TekuciRed)
        ' Keeps the row's account before the record is shown for editing.
        KontoStari = Red1("Konto")
        PrikaziZapis(0)
        StojiNaTB.BackColor = Color.White
        StojiNaTB.Enabled = False
        IdiNaTxt.Enabled = True
        IdiNaTxt.Focus()
    End Sub

    ''' <summary>
    ''' Three guards must pass first: the document exists, correction mode is on, and Proknjizen is
    ''' False. Both dates are built from three fields joined with "/" and parsed by DateValue, so
    ''' they follow the current culture's date order. Each row in turn has its stock effect removed,
    ''' its header columns rewritten, and its stock effect added back. A failing Ispravno closes the
    ''' form at once.
    ''' </summary>
    Private Sub cmdIspravkaZaglavlja_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdIspravkaZaglavlja.Click
        '*** UPDATE ZAGLAVLJA DOKUMENTA: stanje svake stavke se vrati, upise se zaglavlje i stanje ponovo uveca
        Dim p As Integer
        If vbooPostoji = False Then Exit Sub
        If vbooIspravka = False Then Exit Sub
        If Proknjizen Then
            MessageBox.Show("Ovaj dokument je proknjizen u glavnoj knjizi, ne mozete ga menjati!", "UPOZORENJE", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button3)
            vintIndexTB.Focus()
            Exit Sub
        End If
        DatKal1 = T5.Text & "/" & T4.Text & "/" & T6.Text
        DatKal2 = T13.Text & "/" & T12.Text & "/" & T14.Text
        For p = 0 To BrojRedova - 1
            Red1 = myTable1.Rows(p)
            PaziMag = Red1("Magacin")
            KojiMag = 0
            PaziKonto = Red1("Konto")
            NapuniCenu()
            ' The "-" call uses the row's old values; c is saved as c_Stari so the move can be
            ' reversed if writing fails.
            IzmenaLagera("-")
            If Ispravno = False Then Me.Close() : Exit Sub
            c_Stari = c

            Red1("DatDokumenta") = DateValue(DatKal1)
            Red1("BrojDokDrugi") = T3.Text & " "
            Red1("Vd") = Val(T8.Text)
            Red1("Nalog") = Val(T9.Text)
            Red1("Vp") = Val(T7.Text)
            Red1("SifKomitenta") = Val(T10.Text)
            Red1("BrojOtpremnice") = T11.Text & ""
            Red1("DatumOtpremnice") = DateValue(DatKal2)
            Red1("SifraOtpreme") = Val(T15.Text)
            Red1("Napomena") = T16.Text & ""
            Red1("NacinPlacanja") = T17.Text & ""
            Red1("Dana") = Val(T18.Text)
            Red1("DatumValute") = DateValue(DatKal3)
            Red1("IndPor") = Val(T19.Text)
            Red1("KontoA") = lbKontoA.Text

            NapuniCenu()
            IzmenaLagera("+")
            If Ispravno = False Then Me.Close() : Exit Sub
            c_Novi = c
            Gre = 0
            ' Retries the physical write while Greska stays set. Gre counts attempts: a success on
            ' the third try leaves Gre = 3 and moves on to the next row.
            Do
                FizickiUpis(myTable1)
                If Ispravno = False Then Me.Close() : Exit Sub
                Gre = Gre + 1
                If Gre = 10 Then Exit Do
            Loop While Greska
            ' Undoes both stock moves for this row in reverse: the old c is added back and the new
            ' c taken out, then the form closes.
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
        Next p
        ' Only reached after every row went through the cycle; the grid is refreshed and focus
        ' goes to IdiNaTxt.
        NalogGrid()
        vintIndexTB.Enabled = False
        IdiNaTxt.Enabled = True
        IdiNaTxt.Focus()
    End Sub

    Private Sub cmdUnos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdUnos.Click
        Unos()
    End Sub

    ''' <summary>
    ''' Returns from correction mode to item entry. Button and menu states are set to the reverse of
    ''' Ispravka's. The form colour goes back to BOJA, the entry fields are cleared, and
    ''' StaraKolicina is reset to zero.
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
        BrisiFormu(21)
        StaraKolicina = 0
        vintIndexTB.Enabled = False
        IdiNaTxt.Enabled = True
        IdiNaTxt.Focus()
    End Sub

    ''' <summary>
    ''' Starts a new document. Every state flag is reset and every action button and menu item is
    ''' disabled. The form is cleared, currency values are zeroed, and input starts again at T1.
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
        BrisiFormu(2)
        lb9.Text = ""
        lb10.Text = ""
        vKurs = 0 : vSifValute = 0 : vRacunValuta = 0
        T1.Enabled = True
        T1.Focus()
        vintIndexTB.Enabled = False
        Najveca(vTabela, Magacin)
    End Sub

    ''' <summary>
    ''' Sets the shared print values and opens the print form modally. ZadatBroj comes from
    ''' Val(T2.Text), so non-numeric text gives 0. After the dialog closes, focus moves to T21.
    ''' </summary>
    Private Sub cmdStampa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdStampa.Click
        StampaIzGrida = False
        DugmeUGridu = True
        ZadatBroj = Val(T2.Text)
        frmRobStampaDok.ShowDialog()
        StojiNaTB.Enabled = False
        T21.Enabled = True
        T21.Focus()
    End Sub

    ''' <summary>
    ''' Reads parameters for vTabela. The fields are filled only when BrojRedovaW is above zero;
    ''' otherwise they keep their text.
    ''' </summary>
    Private Sub Parametri()
        CitajRobParametre(vTabela)
        If BrojRedovaW > 0 Then
            T1.Text = Magacin
            T7.Text = RedW("VP")
            T8.Text = RedW("VD")
            T20.Text = Konto
        End If
    End Sub

#Region "Trazi"
    ''' <summary>
    ''' A double-click opens a lookup for these six fields. The field left behind is kept in
    ''' vintIndexTB, and ImePolja is set from the clicked box's name so TRAZI picks the right query.
    ''' </summary>
    Private Sub T7_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles T21.MouseDoubleClick, T20.MouseDoubleClick, T10.MouseDoubleClick, T8.MouseDoubleClick, T7.MouseDoubleClick, T1.MouseDoubleClick
        vintIndexTB = StojiNaTB
        StojiNaTB = sender
        ImePolja = StojiNaTB.Name
        TRAZI(e)
    End Sub

    ''' <summary>
    ''' Sets the shared strSQL, strRedosled and FirmaDod for the field named by ImePolja, then shows
    ''' frmGridF2 modally.
    ''' </summary>
    Private Sub TRAZI(ByVal e As System.EventArgs)
        ' IzabranaSifra is cleared first, so closing the dialog without a choice leaves the
        ' field's text unchanged.
        IzabranaSifra = "" : strRedosled = "Naziv" : FirmaDod = ""
        Select Case ImePolja
            Case "T1"
                FirmaDod = vlngSIFRA_FIRME
                strSQL = "SELECT Sifra, Naziv, VRac FROM MatRac"
            Case "T7"
                strSQL = "SELECT Sifra, Naziv FROM MatVp"
            Case "T8"
                strSQL = "SELECT Sifra, Naziv FROM MatVd"
            Case "T10", "T15"
                strSQL = "SELECT Sifra, Naziv FROM MatKomitent"
            Case "T20"
                FirmaDod = 99999999
                strSQL = "SELECT Sifra, Naziv FROM MatKonto"
            Case "T21"
                FirmaDod = vlngSifarnik
                strSQL = "SELECT Sifra, Naziv, Jm FROM MatArtikla"
            Case Else
                ' A field without a query gets no dialog and no re-highlight.
                Exit Sub
        End Select
        frmGridF2.ShowDialog()
        If Len(IzabranaSifra) > 0 Then StojiNaTB.Text = IzabranaSifra
        ' Re-runs the Enter handler to reselect and highlight the field's text after the dialog.
        T1_Enter(StojiNaTB, e)
    End Sub
#End Region

    Private Sub cmdKraj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdKraj.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Every Me.Close in this form ends here, where CloseMinForma runs before the form is disposed.
    ''' </summary>
    Private Sub frmRobFakKO_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        CloseMinForma(Me)
        Me.Dispose()
    End Sub

#Region "Menu"
    ''' <summary>
    ''' Menu entries route to the same handlers as the buttons, so a command behaves the same from
    ''' either place.
    ''' </summary>
    Private Sub NovToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NovToolStripMenuItem.Click
        cmdNov_Click(sender, e)
    End Sub

    Private Sub DopuniDokumentToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DopuniDokumentToolStripMenuItem.Click
        cmdUnos_Click(sender, e)
    End Sub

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
    ''' Deleting an item is only offered for an existing document.
    ''' </summary>
    Private Sub BrisiStavkuToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BrisiStavkuToolStripMenuItem.Click
        If vbooPostoji Then
            BrisiZapis()
        Else
            MsgBox("DOKUMENAT ne postoji!", MsgBoxStyle.Information, "Brisanje STAVKI")
        End If
    End Sub

    ''' <summary>
    ''' Opens the customer card modelessly, unlike the other dialogs. It uses a fixed account
    ''' string, PKKartica taken from T7 plus a space, and the customer code from T10.
    ''' </summary>
    Private Sub KarticaKupcaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KarticaKupcaToolStripMenuItem.Click
        KontoKartica = "2040   "
        PKKartica = T7.Text & " "
        SifraAnalitike = Val(T10.Text)
        frmGridKartica.Show()
    End Sub

    ''' <summary>
    ''' The current item code from T21 goes into both T8 and T9 of the item-card form before it
    ''' opens.
    ''' </summary>
    Private Sub KarticaRobeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KarticaRobeToolStripMenuItem.Click
        frmRobKarticaSif.T8.Text = T21.Text
        frmRobKarticaSif.T9.Text = T21.Text
        frmRobKarticaSif.ShowDialog()
    End Sub

    Private Sub LagerListaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LagerListaToolStripMenuItem.Click
        frmRobLagerL.ShowDialog()
    End Sub
#End Region

    ''' <summary>
    ''' In correction mode, double-clicking a grid row loads that row, just as Ispravka loads the
    ''' last row. A header click gives RowIndex -1 and is ignored.
    ''' </summary>
    Private Sub DataGridView1_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellDoubleClick
        If vbooIspravka = True And vbooPostoji = True Then
            inde = e.RowIndex
            If inde < 0 Then Exit Sub
            Red1 = myTable1.Rows(inde)
            KontoStari = Red1("Konto")
            TekuciRed = inde
            PrikaziZapis(0)
            StojiNaTB.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Every resize is passed to MinMaxForma.
    ''' </summary>
    Private Sub frmRobFakKO_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        MinMaxForma(Me)
    End Sub
End Class
