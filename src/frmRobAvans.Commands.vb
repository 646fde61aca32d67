' Handles the command buttons, menu items and mouse actions of a document-entry form whose rows
' live in myTable1 and are shown in DataGridView1. Shared flags vbooPostoji, vbooIspravka and
' Proknjizen decide what may run: a new document resets them and the controls, entry mode and edit
' mode switch which buttons and menu items are enabled, and header edits are refused once the
' document is posted. Double-clicking a lookup text box opens frmGridF2 with a query chosen by the
' box's name and copies the picked code back. Double-clicking a grid row loads that row for
' editing and stores its account in KontoStari, which header saving later passes on through
' PaziKonto. Most menu items just call the matching button handler.
Partial Public Class frmRobAvans
    Inherits System.Windows.Forms.Form

    Private Sub cmdIspravkaZaglavlja_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdIspravkaZaglavlja.Click
        ' Header correction needs an existing document in edit mode; otherwise the click does
        ' nothing.
        If Not vbooPostoji Then Exit Sub
        If Not vbooIspravka Then Exit Sub
        If Proknjizen = True Then
            MessageBox.Show("Ovaj dokument je proknjizen u glavnoj knjizi, ne mozete ga menjati!", "UPOZORENJE", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button3)
            vintIndexTB.Focus() : Exit Sub
        End If
        ' Every row of the document carries its own copy of the header fields, so each row is
        ' rewritten and stored separately.
        For i As Integer = 0 To BrojRedova - 1
            Red1 = myTable1.Rows(i)
            PaziMag = CType(Red1("Magacin"), Long)
            KojiMag = 0 : PaziKonto = KontoStari
            With Red1
                ' The three date boxes are joined with slashes in the order T5, T4, T6, and
                ' DateValue reads that string in the current culture's date order.
                DatKal1 = T5.Text & "/" & T4.Text & "/" & T6.Text
                .Item("DatDokumenta") = DateValue(DatKal1)
                ' Val keeps only the leading number and gives 0 for empty or non-numeric text, so
                ' "12ab" is stored as 12 and a blank box as 0.
                .Item("BrojDokDrugi") = Val(T3.Text)
                .Item("Vd") = Val(T8.Text)
                .Item("Nalog") = Val(T9.Text)
                .Item("Vp") = Val(T7.Text)
                .Item("SifKomitenta") = Val(T10.Text)
                ' Appending an empty string turns a Nothing Text value into "" before it goes into
                ' the row.
                .Item("BrojOtpremnice") = T11.Text & ""
                DatKal2 = T13.Text & "/" & T12.Text & "/" & T14.Text
                .Item("DatumOtpremnice") = DateValue(DatKal2)
                .Item("SifraOtpreme") = Val(T15.Text)
                .Item("Napomena") = T16.Text & ""
                .Item("NacinPlacanja") = T17.Text & ""
                .Item("Dana") = Val(T18.Text)
                .Item("DatumValute") = DateValue(DatKal3)
                .Item("IndPor") = Val(T19.Text)
            End With
            ' The row's warehouse and the previous account are placed in the shared fields right
            ' before the write.
            PaziMag = CType(Red1("Magacin"), Long)
            KojiMag = 0 : PaziKonto = KontoStari
            Gre = 0
            ' The write is repeated while Greska stays set, up to ten calls; if Ispravno comes
            ' back False the form closes at once.
            Do
                Call FizickiUpis(myTable1)
                If Not Ispravno Then Me.Close() : Exit Sub
                Gre = Gre + 1 : If Gre = 10 Then Exit Do
            Loop While Greska
            ' Reaching ten calls counts as failure: the user is told the change could not be
            ' written and the form closes with Ispravno False.
            If Gre = 10 Then
                MessageBox.Show("Ne moze upis promena", "GRESKA", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button3)
                Ispravno = False : Me.Close() : Exit Sub
            End If
        Next i
        ' The grid is rebuilt only after all rows have been written.
        Call NalogGrid()
        vintIndexTB.Enabled = False : IdiNaTxt.Enabled = True : IdiNaTxt.Focus()
    End Sub

    Private Sub cmdUnos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdUnos.Click
        Call Unos()
    End Sub

    Private Sub Unos()
        ' Entry mode leaves edit mode, and each menu item is switched on or off together with its
        ' matching button.
        vbooIspravka = False : cmdIspravka.Enabled = True : cmdUnos.Enabled = False : cmdIspravkaZaglavlja.Enabled = False
        IspraviDokumentToolStripMenuItem.Enabled = True : DopuniDokumentToolStripMenuItem.Enabled = False : IspraviZaglavljeToolStripMenuItem.Enabled = False : BrisiStavkuToolStripMenuItem.Enabled = False
        lblHELP.Text = TipkeUnos : Me.BackColor = BOJA
        Call BrisiFormu(21)
        vintIndexTB.Enabled = False
        IdiNaTxt.Enabled = True : IdiNaTxt.Focus()
    End Sub

    Private Sub cmdNov_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNov.Click
        ' A new document starts unposted and not yet existing, so every command that needs a
        ' document is disabled until one is loaded or saved.
        Proknjizen = False
        vIspravkaGrid = False : vbooPostoji = False : vbooIspravka = False : cmdIspravka.Enabled = False : cmdIspravkaZaglavlja.Enabled = False : cmdUnos.Enabled = False : cmdNov.Enabled = False : cmdStampa.Enabled = False
        StampajDokumentToolStripMenuItem.Enabled = False : IspraviDokumentToolStripMenuItem.Enabled = False : NovToolStripMenuItem.Enabled = False
        IspraviZaglavljeToolStripMenuItem.Enabled = False : BrisiStavkuToolStripMenuItem.Enabled = False : DopuniDokumentToolStripMenuItem.Enabled = False
        Me.BackColor = BOJA : lblHELP.Text = TipkeUnos
        Call BrisiFormu(2)
        lb9.Text = "" : lb10.Text = ""
        T1.Enabled = True : T1.Focus()
        vintIndexTB.Enabled = False
        ' Najveca is called with the current table and warehouse once the form has been cleared.
        Call Najveca(vTabela, Magacin)
    End Sub

    Private Sub cmdStampa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdStampa.Click
        ' The print form is opened modally after the shared flags and the document number from T2
        ' are set; Val makes a blank number 0.
        StampaIzGrida = False : DugmeUGridu = True : ZadatBroj = Val(T2.Text) : frmRobStampaDok.ShowDialog()
        StojiNaTB.Enabled = False : T21.Enabled = True : T21.Focus()
    End Sub

    Private Sub Parametri()
        Dim dtParametri As New DataTable
        ' Doubling single quotes keeps vTabela inside the SQL literal, so a value a'b is sent as
        ' 'a''b'.
        strSQL = "SELECT * FROM RobParametri WHERE Posao = '" & Replace(vTabela, "'", "''") & "'"
        Call CitajTabelu(dtParametri, strSQL, " ")
        ' The result is read through BrojRedovaW and RedW, not through dtParametri, and the boxes
        ' are filled only when at least one row came back.
        If BrojRedovaW > 0 Then
            T1.Text = Magacin : T7.Text = RedW("VP") : T8.Text = RedW("VD") : T20.Text = Konto
        End If
    End Sub
    ''' <summary>
    ''' One handler serves six lookup boxes; the box that had focus before is kept in vintIndexTB
    ''' and the clicked box becomes StojiNaTB.
    ''' </summary>
    Private Sub T7_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles T21.MouseDoubleClick, T20.MouseDoubleClick, T10.MouseDoubleClick, T8.MouseDoubleClick, T7.MouseDoubleClick, T1.MouseDoubleClick
        vintIndexTB = StojiNaTB
        StojiNaTB = CType(sender, System.Windows.Forms.TextBox)
        ImePolja = StojiNaTB.Name
        Call TRAZI(e)
    End Sub

    ''' <summary>
    ''' Each case clears IzabranaSifra, sets the sort column, the FirmaDod filter and the query,
    ''' then opens frmGridF2 modally.
    ''' </summary>
    Private Sub TRAZI(ByVal e As System.EventArgs)
        Select Case ImePolja
            Case "T1"
                ' The box text changes only if a code was picked; an empty IzabranaSifra keeps the
                ' old text, and T1_Enter runs either way.
                IzabranaSifra = "" : strRedosled = "Naziv" : FirmaDod = vlngSIFRA_FIRME : strSQL = "SELECT Sifra, Naziv, VRac FROM MatRac" : frmGridF2.ShowDialog() : If Len(IzabranaSifra) > 0 Then StojiNaTB.Text = IzabranaSifra
                Call T1_Enter(StojiNaTB, e)
            Case "T7"
                IzabranaSifra = "" : strRedosled = "Naziv" : FirmaDod = "" : strSQL = "SELECT Sifra, Naziv FROM MatVp" : frmGridF2.ShowDialog() : If Len(IzabranaSifra) > 0 Then StojiNaTB.Text = IzabranaSifra
                Call T1_Enter(StojiNaTB, e)
            Case "T8"
                IzabranaSifra = "" : strRedosled = "Naziv" : FirmaDod = "" : strSQL = "SELECT Sifra, Naziv FROM MatVd" : frmGridF2.ShowDialog() : If Len(IzabranaSifra) > 0 Then StojiNaTB.Text = IzabranaSifra
                Call T1_Enter(StojiNaTB, e)
            Case "T10"
                IzabranaSifra = "" : strRedosled = "Naziv" : FirmaDod = ""
                strSQL = "SELECT Sifra, Naziv FROM MatKomitent"
                frmGridF2.ShowDialog() : If Len(IzabranaSifra) > 0 Then StojiNaTB.Text = IzabranaSifra
                Call T1_Enter(StojiNaTB, e)
            Case "T15"
                IzabranaSifra = "" : strRedosled = "Naziv" : FirmaDod = ""
                strSQL = "SELECT Sifra, Naziv FROM MatKomitent"
                frmGridF2.ShowDialog() : If Len(IzabranaSifra) > 0 Then StojiNaTB.Text = IzabranaSifra
                Call T1_Enter(StojiNaTB, e)
            Case "T20"
                ' FirmaDod gets a number here where most other cases pass an empty string.
                IzabranaSifra = "" : strRedosled = "Naziv" : FirmaDod = 99999999
                strSQL = "SELECT Sifra, Naziv FROM MatKonto"
                frmGridF2.ShowDialog() : If Len(IzabranaSifra) > 0 Then StojiNaTB.Text = IzabranaSifra
                Call T1_Enter(StojiNaTB, e)
            Case "T21"
                IzabranaSifra = "" : strRedosled = "Naziv" : FirmaDod = vlngSifarnik
                strSQL = "SELECT Sifra, Naziv, Jm FROM MatArtikla"
                frmGridF2.ShowDialog() : If Len(IzabranaSifra) > 0 Then StojiNaTB.Text = IzabranaSifra
                Call T1_Enter(StojiNaTB, e)
        End Select
    End Sub

    Private Sub cmdKraj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdKraj.Click
        Me.Close()
    End Sub

    Private Sub frmRobAvans_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' CloseMinForma runs before the form is disposed.
        Call CloseMinForma(Me) : Dispose()
    End Sub

    Private Sub NovToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NovToolStripMenuItem.Click
        Call cmdNov_Click(sender, e)
    End Sub

    Private Sub DopuniDokumentToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DopuniDokumentToolStripMenuItem.Click
        Call cmdUnos_Click(sender, e)
    End Sub

    Private Sub IspraviDokumentToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IspraviDokumentToolStripMenuItem.Click
        ' This menu item calls Ispravka directly rather than going through a button handler.
        Call Ispravka()
    End Sub

    Private Sub IspraviZaglavljeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IspraviZaglavljeToolStripMenuItem.Click
        Call cmdIspravkaZaglavlja_Click(sender, e)
    End Sub

    Private Sub StampajDokumentToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StampajDokumentToolStripMenuItem.Click
        Call cmdStampa_Click(sender, e)
    End Sub

    Private Sub BrisiStavkuToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BrisiStavkuToolStripMenuItem.Click
        ' Deleting needs an existing document; otherwise only a message is shown.
        If vbooPostoji Then
            Call BrisiZapis()
        Else
            Call MsgBox("DOKUMENAT ne postoji!", MsgBoxStyle.Information, "Brisanje STAVKI")
        End If
    End Sub
    Private Sub DataGridView1_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellDoubleClick
        If vbooIspravka And vbooPostoji Then
            ' Clicks on the header row give RowIndex -1 and are ignored.
            inde = 0 : inde = e.RowIndex
            If inde < 0 Then Exit Sub
            ' The grid row is mapped back through its bound DataRowView, so a sorted grid still
            ' finds the right table row; if display row 0 is table row 5, inde becomes 5.
            inde = myTable1.Rows.IndexOf(CType(DataGridView1.Rows(inde).DataBoundItem, DataRowView).Row)
            ' The row's current account is kept in KontoStari, which header saving later copies
            ' into PaziKonto.
            Red1 = myTable1.Rows(inde) : KontoStari = CType(Red1("Konto"), String)
            TekuciRed = inde : Call PrikaziZapis(0)
            StojiNaTB.Focus()
        End If
    End Sub

    Private Sub ResizeMinMax(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        ' Every resize of the form is handed to MinMaxForma.
        Call MinMaxForma(Me)
    End Sub

End Class
