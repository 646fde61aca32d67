' Command handlers for a goods document form. Its buttons and their menu-item twins switch the
' form between new-document, add-item and header-correction modes by enabling or disabling
' controls and setting the shared flags vbooPostoji, vbooIspravka and Proknjizen. Header
' correction copies the header text boxes into every row of myTable1 and writes each row through
' FizickiUpis, then refreshes the grid with NalogGrid. Double-clicking a lookup field puts a query
' and sort order into shared variables, opens frmGridF2, and copies the chosen IzabranaSifra back
' into that field. Printing, the Num Lock indicator, resizing and closing are passed to shared
' helpers.
Imports System.Data
Imports System.Data.SqlClient
Imports Word = Microsoft.Office.Interop.Word

Partial Public Class frmRobAvansUsluga
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Header correction works only on an existing document opened for correction, and never on one
    ''' already posted to the general ledger.
    ''' </summary>
    Private Sub cmdIspravkaZaglavlja_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdIspravkaZaglavlja.Click
        If vbooPostoji = False Then Exit Sub
        If vbooIspravka = False Then Exit Sub
        If Proknjizen = True Then
            MessageBox.Show("Ovaj dokument je proknjizen u glavnoj knjizi, ne mozete ga menjati!", "UPOZORENJE", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button3)
            vintIndexTB.Focus()
        Exit Sub
        End If

        ' Each of the BrojRedova rows gets the same header values, so the header stays identical
        ' across all item rows of the document.
        For i As Integer = 0 To BrojRedova - 1
            Red1 = myTable1.Rows(i)

            PaziMag = Red1("Magacin")
            KojiMag = 0
            PaziKonto = KontoStari

            With Red1
                ' The date string joins T5, T4 and T6 in that order, and DateValue then reads it
                ' by the current culture's date format, so the order of the boxes decides which
                ' part becomes day and which month.
                DatKal1 = T5.Text & "/" & T4.Text & "/" & T6.Text
                .Item("DatDokumenta") = DateValue(DatKal1)
                ' Val returns 0 for empty or non-numeric text, so a blank numeric field is stored
                ' as zero rather than raising an error.
                .Item("BrojDokDrugi") = Val(T3.Text)
                .Item("Vd") = Val(T8.Text)
                .Item("Nalog") = Val(T9.Text)
                .Item("Vp") = Val(T7.Text)
                .Item("SifKomitenta") = Val(T10.Text)
                ' Concatenating with an empty string makes sure a String, never Nothing, is stored
                ' in the text columns.
                .Item("BrojOtpremnice") = T11.Text & ""
                DatKal2 = T13.Text & "/" & T12.Text & "/" & T14.Text
                .Item("DatumOtpremnice") = DateValue(DatKal2)
                .Item("SifraOtpreme") = Val(T15.Text)
                .Item("Napomena") = T16.Text & ""
                .Item("NacinPlacanja") = T17.Text & ""
                .Item("Dana") = Val(T18.Text)
                ' DatKal3 is not rebuilt here as the two dates above are, so the value due date
                ' takes whatever DatKal3 already holds in shared state.
                .Item("DatumValute") = DateValue(DatKal3)
                .Item("IndPor") = Val(T19.Text)

            End With

            ' UPIS ZAGLAVLJA
            PaziMag = Red1("Magacin")
            ' These shared values are set again right before the write so that FizickiUpis sees
            ' the current row's warehouse, with KojiMag reset and the old account.
            KojiMag = 0
            PaziKonto = KontoStari
            Gre = 0
            ' Each pass calls FizickiUpis once and repeats while Greska is set. Gre counts the
            ' calls and stops the loop at ten.
            Do
                FizickiUpis(myTable1)
                ' If FizickiUpis clears Ispravno, the form closes at once and the rows not yet
                ' processed are left unwritten.
                If Ispravno = False Then Me.Close() : Exit Sub
                Gre = Gre + 1
                If Gre = 10 Then Exit Do
            Loop While Greska = True

            ' Reaching ten calls is reported as a failed write; Ispravno is cleared and the form
            ' closes.
            If Gre = 10 Then
                MessageBox.Show("Ne moze upis promena", "GRESKA", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button3)
                Ispravno = False
                Me.Close()
                Exit Sub
            End If

        Next

        ' UPIS U GRID
        NalogGrid()

        ' After the rewrite, input returns to IdiNaTxt with the index box disabled.
        vintIndexTB.Enabled = False
        IdiNaTxt.Enabled = True
        IdiNaTxt.Focus()
    End Sub

    ''' <summary>
    ''' The Dopuni Dokument menu item also routes here.
    ''' </summary>
    Private Sub cmdUnos_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdUnos.Click
        Unos()
    End Sub
    ''' <summary>
    ''' Puts the form into add-item mode: correction is switched off, Unos and header correction are
    ''' disabled, and the Ispravka button and menu item are enabled before the form is cleared with
    ''' BrisiFormu(21).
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
        BackColor = BOJA
        BrisiFormu(21)
        vintIndexTB.Enabled = False
        IdiNaTxt.Enabled = True
        IdiNaTxt.Focus()
    End Sub

    ''' <summary>
    ''' Starts a new document. All existence, correction and posted flags are reset, and every
    ''' command button and menu item is disabled until input resumes in T1.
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
        StampajDokumentToolStripMenuItem.Enabled = False
        IspraviDokumentToolStripMenuItem.Enabled = False
        NovToolStripMenuItem.Enabled = False
        IspraviZaglavljeToolStripMenuItem.Enabled = False
        BrisiStavkuToolStripMenuItem.Enabled = False
        DopuniDokumentToolStripMenuItem.Enabled = False
        BackColor = BOJA
        lblHELP.Text = TipkeUnos

        BrisiFormu(2)
        lb9.Text = ""
        lb10.Text = ""
        T1.Enabled = True
        T1.Focus()
        vintIndexTB.Enabled = False
        ' Najveca runs last, after the form is cleared, and is given the current table name and
        ' warehouse.
        Najveca(vTabela, Magacin)
    End Sub

    ''' <summary>
    ''' The print dialog reads its target from the shared values set here; ZadatBroj comes from T2
    ''' and is 0 if T2 is not numeric.
    ''' </summary>
    Private Sub cmdStampa_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdStampa.Click
        StampaIzGrida = False
        DugmeUGridu = True
        ZadatBroj = Val(T2.Text)
        frmRobStampaDok.ShowDialog()
        StojiNaTB.Enabled = False
        T21.Enabled = True
        T21.Focus()
    End Sub

    Private Sub Parametri()
        Dim TabelaPar As New DataTable

        ' Apostrophes in vTabela are doubled so the name stays inside the SQL string literal.
        strSQL = "SELECT * FROM RobParametri WHERE Posao = '" & Replace(vTabela, "'", "''") & "'"
        CitajTabelu(TabelaPar, strSQL, " ")
        ' The result is read through the shared BrojRedovaW and RedW, not through TabelaPar. T1
        ' and T20 are filled from the shared Magacin and Konto, while only VP and VD come from the
        ' row.
        If BrojRedovaW > 0 Then
            T1.Text = Magacin
            T7.Text = RedW("VP")
            T8.Text = RedW("VD")
            T20.Text = Konto
        End If

    End Sub

    ''' <summary>
    ''' One handler serves six lookup boxes. The previously active box is kept in vintIndexTB before
    ''' the sender becomes StojiNaTB, and its name selects the lookup in TRAZI.
    ''' </summary>
    Private Sub T7_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles T7.MouseDoubleClick, T8.MouseDoubleClick, T21.MouseDoubleClick, T20.MouseDoubleClick, T1.MouseDoubleClick, T10.MouseDoubleClick
        vintIndexTB = StojiNaTB
        StojiNaTB = sender
        ImePolja = StojiNaTB.Name
        TRAZI(e)
    End Sub

    ''' <summary>
    ''' Every case clears IzabranaSifra before opening the dialog, so a closed dialog with no choice
    ''' leaves the box text unchanged. Each case then runs T1_Enter on the box either way.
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

            Case "T15"
                IzabranaSifra = ""
                strRedosled = "Naziv"
                FirmaDod = ""
                strSQL = "SELECT Sifra, Naziv FROM MatKomitent"

                frmGridF2.ShowDialog()

                If Len(IzabranaSifra) > 0 Then StojiNaTB.Text = IzabranaSifra
                T1_Enter(StojiNaTB, e)

            Case "T20"

                IzabranaSifra = ""
                strRedosled = "Naziv"
                FirmaDod = 99999999
                strSQL = "SELECT Sifra, Naziv FROM MatKonto"

                frmGridF2.ShowDialog()

                If Len(IzabranaSifra) > 0 Then StojiNaTB.Text = IzabranaSifra
                T1_Enter(StojiNaTB, e)

            Case "T21"

                IzabranaSifra = ""
                strRedosled = "Naziv"
                FirmaDod = vlngSifarnik
                strSQL = "SELECT Sifra, Naziv, Jm FROM MatArtikla"

                frmGridF2.ShowDialog()

                If Len(IzabranaSifra) > 0 Then StojiNaTB.Text = IzabranaSifra
                T1_Enter(StojiNaTB, e)

        End Select

    End Sub

    ''' <summary>
    ''' Closing raises FormClosed, which does the cleanup.
    ''' </summary>
    Private Sub cmdKraj_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdKraj.Click
        Close()
    End Sub

    ''' <summary>
    ''' CloseMinForma runs before Dispose so that it still gets a live form.
    ''' </summary>
    Private Sub frmRobAvansUsluga_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        CloseMinForma(Me)
        Me.Dispose()
    End Sub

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
    ''' Deleting is refused with a message when no document is loaded.
    ''' </summary>
    Private Sub BrisiStavkuToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BrisiStavkuToolStripMenuItem.Click
        If vbooPostoji = True Then
            BrisiZapis()
        Else
            MsgBox("DOKUMENAT ne postoji!", vbInformation, "Brisanje STAVKI")
        End If
    End Sub

    ''' <summary>
    ''' A raised green panel shows Num Lock on, and a sunken red one shows it off.
    ''' </summary>
    Private Sub CheckLockKeys()
        If My.Computer.Keyboard.NumLock = True Then
            numLock.Text = "Upaljena numericka tastatura"
            numLock.BorderStyle = Border3DStyle.Raised
            numLock.BackColor = Color.Green
        Else
            numLock.Text = "Ugasena numericka tastatura"
            numLock.BorderStyle = Border3DStyle.Sunken
            numLock.BackColor = Color.Red
        End If
    End Sub

    ''' <summary>
    ''' Attached to the form and to the T0 to T28 boxes, but the indicator is refreshed only for the
    ''' Num Lock key itself.
    ''' </summary>
    Private Sub frmRobAvansUsluga_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown, T27.KeyDown, T28.KeyDown, T0.KeyDown, T1.KeyDown, T2.KeyDown, T6.KeyDown, T4.KeyDown, T3.KeyDown, T9.KeyDown, T7.KeyDown, T8.KeyDown, T19.KeyDown, T15.KeyDown, T14.KeyDown, T13.KeyDown, T12.KeyDown, T11.KeyDown, T10.KeyDown, T17.KeyDown, T18.KeyDown, T16.KeyDown, T20.KeyDown, T21.KeyDown, T22.KeyDown, T23.KeyDown, T24.KeyDown, T25.KeyDown, T26.KeyDown
        If e.KeyCode = Keys.NumLock Then CheckLockKeys()
    End Sub

    ''' <summary>
    ''' Every resize is passed to MinMaxForma, which receives the form itself.
    ''' </summary>
    Private Sub ResizeMinMax(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        MinMaxForma(Me)
    End Sub
End Class
