' Drives the command side of a stock document form. Buttons and their matching menu items switch
' the form between new-document, entry and print states by enabling and disabling controls, and
' double-clicking a code text box opens a shared lookup grid. Data passes between this form and
' its dialogs through shared variables such as strSQL, strRedosled, FirmaDod and IzabranaSifra;
' these must be set before a dialog is shown and read after it closes. StojiNaTB holds the text
' box in use and ImePolja its name, so the double-click handler must set both before TRAZI runs.
Option Explicit On
Imports Microsoft.Office.Interop.Word

Partial Public Class frmMagOtp
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Switches to line entry. Only correction stays enabled, the help label shows the entry keys,
    ''' the form is cleared through BrisiFormu(21), and focus moves to the box held in IdiNaTxt
    ''' while vintIndexTB is disabled.
    ''' </summary>
    Private Sub Unos()
        vbooIspravka = False
        cmdIspravka.Enabled = True
        cmdUnos.Enabled = False
        cmdIspravkaZaglavlja.Enabled = False

        Me.IspraviDokumentToolStripMenuItem.Enabled = True
        Me.DopuniDokumentToolStripMenuItem.Enabled = False
        Me.IspraviZaglavljeToolStripMenuItem.Enabled = False
        Me.BrisiStavkuToolStripMenuItem.Enabled = False

        lblHELP.Text = TipkeUnos
        Me.BackColor = BOJA
        BrisiFormu(21)
        vintIndexTB.Enabled = False
        IdiNaTxt.Enabled = True
        IdiNaTxt.Focus()
    End Sub

    ''' <summary>
    ''' Starts a new document. Every action button and menu item is disabled, so no print,
    ''' correction or delete can run on a half-entered document. The form is then cleared with
    ''' BrisiFormu(2), and entry begins at T1.
    ''' </summary>
    Private Sub cmdNov_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNov.Click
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
        T1.Enabled = True
        T1.Focus()
        vintIndexTB.Enabled = False

        ' Runs after the form is cleared, using the current vTabela and Magacin values.
        Najveca(vTabela, Magacin)
    End Sub

    Private Sub cmdStampa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdStampa.Click
        '-----------------------------------AKO TRAZI ZA STAMPU
        StampaIzGrida = False
        DugmeUGridu = True
        ' Val reads leading digits, so "12A" gives 12 and text with no leading digits gives 0.
        ZadatBroj = Val(T2.Text)
        ' ShowDialog is modal, so focus moves to T21 only after the print dialog closes.
        Brarimex.frmRobStampaDok.ShowDialog()
        StojiNaTB.Enabled = False
        T21.Enabled = True
        T21.Focus()
    End Sub

    Private Sub Parametri()
        Dim MyTab As New DataTable
        ' Single quotes in vTabela are doubled so the value stays one SQL string literal; O'M
        ' becomes 'O''M'.
        strSQL = "SELECT * FROM RobParametri WHERE Posao = '" & Replace(vTabela, "'", "''") & "'"
        CitajTabelu(MyTab, strSQL, " ")
        ' Fields are filled only when BrojRedovaW reports at least one row; otherwise T1, T7, T8
        ' and T20 keep their current text.
        If BrojRedovaW > 0 Then
            T1.Text = Magacin
            T7.Text = RedW("VP")
            T8.Text = RedW("VD")
            T20.Text = Konto
        End If
    End Sub

    Private Sub T7_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles T1.MouseDoubleClick, T7.MouseDoubleClick, T8.MouseDoubleClick, T10.MouseDoubleClick, T21.MouseDoubleClick, T20.MouseDoubleClick
        ' The previously active box is kept in vintIndexTB before StojiNaTB moves to the clicked
        ' box, whose Name then picks the lookup case in TRAZI.
        vintIndexTB = StojiNaTB
        StojiNaTB = sender
        ImePolja = StojiNaTB.Name
        TRAZI(e)
    End Sub

    ''' <summary>
    ''' Each case sets the query, sort column and FirmaDod for frmGridF2, shows it modally and
    ''' copies IzabranaSifra back into the box. Clearing IzabranaSifra first means a dialog closed
    ''' without a choice leaves the box unchanged. T1_Enter then runs in every case, whether or not
    ''' a code was picked.
    ''' </summary>
    Private Sub TRAZI(ByVal e As System.EventArgs)

        Select Case ImePolja
            Case "T1"
                IzabranaSifra = ""
                strRedosled = "Naziv"
                FirmaDod = vlngSIFRA_FIRME
                strSQL = "SELECT Sifra, Naziv, VRac FROM MatRac"
                Brarimex.frmGridF2.ShowDialog()
                If Len(IzabranaSifra) > 0 Then
                    StojiNaTB.Text = IzabranaSifra
                End If
                T1_Enter(StojiNaTB, e)
            Case "T7"
                IzabranaSifra = ""
                strRedosled = "Naziv"
                FirmaDod = ""
                strSQL = "SELECT Sifra, Naziv FROM MatVp"
                Brarimex.frmGridF2.ShowDialog()
                If Len(IzabranaSifra) > 0 Then
                    StojiNaTB.Text = IzabranaSifra
                End If
                T1_Enter(StojiNaTB, e)
            Case "T8"
                IzabranaSifra = ""
                strRedosled = "Naziv"
                FirmaDod = ""
                strSQL = "SELECT Sifra, Naziv FROM MatVd"
                Brarimex.frmGridF2.ShowDialog()
                If Len(IzabranaSifra) > 0 Then
                    StojiNaTB.Text = IzabranaSifra
                End If
                T1_Enter(StojiNaTB, e)
            Case "T10"
                IzabranaSifra = ""
                strRedosled = "Naziv"
                FirmaDod = ""
                strSQL = "SELECT Sifra, Naziv FROM MatKomitent"
                Brarimex.frmGridF2.ShowDialog()
                If Len(IzabranaSifra) > 0 Then
                    StojiNaTB.Text = IzabranaSifra
                End If
                T1_Enter(StojiNaTB, e)
            Case "T15"
                IzabranaSifra = ""
                strRedosled = "Naziv"
                FirmaDod = ""
                strSQL = "SELECT Sifra, Naziv FROM MatKomitent"
                Brarimex.frmGridF2.ShowDialog()
                If Len(IzabranaSifra) > 0 Then
                    StojiNaTB.Text = IzabranaSifra
                End If
                T1_Enter(StojiNaTB, e)
            Case "T20"
                IzabranaSifra = ""
                strRedosled = "Naziv"
                ' Here FirmaDod gets a number, unlike the empty string or the firm and catalogue
                ' variables used in the other cases.
                FirmaDod = 99999999
                strSQL = "SELECT Sifra, Naziv FROM MatKonto"
                Brarimex.frmGridF2.ShowDialog()
                If Len(IzabranaSifra) > 0 Then
                    StojiNaTB.Text = IzabranaSifra
                End If
                T1_Enter(StojiNaTB, e)
            Case "T21"
                IzabranaSifra = ""
                strRedosled = "Naziv"
                FirmaDod = vlngSifarnik
                strSQL = "SELECT Sifra, Naziv, Jm FROM MatArtikla"
                Brarimex.frmGridF2.ShowDialog()
                If Len(IzabranaSifra) > 0 Then
                    StojiNaTB.Text = IzabranaSifra
                End If
                T1_Enter(StojiNaTB, e)
        End Select
    End Sub

    Private Sub cmdKraj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdKraj.Click
        Me.Close()
    End Sub

    Private Sub frmMagOtp_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Mag is cleared before CloseMinForma runs and the form is disposed.
        Mag = False
        CloseMinForma(Me)
        Me.Dispose()
    End Sub

    Private Sub NovToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NovToolStripMenuItem.Click
        ' Menu items reuse the button handlers so both paths set the same state.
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

    Private Sub BrisiStavkuToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BrisiStavkuToolStripMenuItem.Click
        ' Deleting is allowed only for a document that exists; otherwise only an information
        ' message is shown.
        If vbooPostoji = True Then
            BrisiZapis()
        Else
            MsgBox("DOKUMENAT ne postoji!", MsgBoxStyle.Information, "Brisanje STAVKI")
        End If
    End Sub

    Private Sub KarticaKupcaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KarticaKupcaToolStripMenuItem.Click
        ' The card values go into shared variables before the card form opens; Show is non-modal,
        ' so this form stays usable.
        KontoKartica = "2040   "
        PKKartica = T7.Text & " "
        ' Val turns an empty or non-numeric T10 into 0.
        SifraAnalitike = Val(T10.Text)
        Brarimex.frmGridKartica.Show()

    End Sub

    Private Sub DataGridView1_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellDoubleClick
        ' Lines open for editing only in correction mode on an existing document.
        If vbooIspravka = True And vbooPostoji = True Then
            inde = 0
            inde = e.RowIndex
            ' A double-click on the header row gives RowIndex -1, which is ignored.
            If inde < 0 Then
                Exit Sub
            End If
            ' The grid row is mapped to its row in myTable1, so a grid sorted by a column still
            ' opens the line that was clicked.
            inde = myTable1.Rows.IndexOf(CType(DataGridView1.Rows(inde).DataBoundItem, DataRowView).Row)
            Red1 = myTable1.Rows(inde)
            ' The line's konto is saved before editing, so the old value is still known after
            ' PrikaziZapis shows the line for change.
            KontoStari = Red1("Konto")
            TekuciRed = inde
            PrikaziZapis(0)
            StojiNaTB.Focus()
        End If
    End Sub

    Private Sub ResizeMinMax(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Resize
        MinMaxForma(Me)
    End Sub

End Class
