' Handles the command buttons, menu items and lookup dialogs of an invoice form whose loaded
' document rows sit in myTable1. Header correction walks every row: it removes the row's stock
' effect with IzmenaLagera("-"), rewrites the header fields from the text boxes, reapplies the
' stock effect with "+", then writes the table with up to ten attempts, undoing both stock changes
' if the write still fails. The New, Entry and Print commands switch button and menu states and
' the shared flags vbooPostoji, vbooIspravka and Proknjizen, which the other handlers check before
' they act. Double-click lookups set a shared query and field name, open a selection dialog and
' pass the chosen code on through T1_Enter.
Partial Public Class frmRobFakKredit
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs only when a document is loaded and correction mode is on; a document already posted to
    ''' the general ledger is refused and focus goes back to the previous field.
    ''' </summary>
    Private Sub cmdIspravkaZaglavlja_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdIspravkaZaglavlja.Click
        Dim i As Integer
        If vbooPostoji = False Then Exit Sub
        If vbooIspravka = False Then Exit Sub
        If Proknjizen = True Then
            MessageBox.Show("Ovaj dokument je proknjizen u glavnoj knjizi, ne mozete ga menjati!", "UPOZORENJE", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button3)
            vintIndexTB.Focus()
            Exit Sub
        End If
        ' The progress bar appears on the first row with Maximum = BrojRedova and hides on the
        ' last row, so its value runs from 0 to BrojRedova - 1.
        For i = 0 To BrojRedova - 1
            If i = 0 Then
                ProgressBar1.Visible = True
                ProgressBar1.Maximum = BrojRedova
            End If
            ProgressBar1.Value = i
            If i = BrojRedova - 1 Then
                ProgressBar1.Visible = False
            End If
            ' Red1 is a form-level field, so it must point at the current row before the price and
            ' stock calls below.
            Red1 = myTable1.Rows(i)

            ' The old stock effect is removed while the row still holds its previous header
            ' values, using the account saved in KontoStari.
            PaziMag = Red1.Item("Magacin")
            KojiMag = 0
            PaziKonto = KontoStari
            NapuniCenu()
            IzmenaLagera("-")
            ' Any failure in the stock update closes the form and stops the loop, leaving the rows
            ' after this one untouched.
            If Ispravno = False Then Me.Close() : Exit Sub

            ' The value of c after the removal is kept so the rollback below can restore it.
            c_Stari = c

            Dim R As DataRow = Red1
            With R
                ' The date string is built in the order T5, T4, T6, and DateValue reads it by the
                ' current culture, so the field order must match that culture's date pattern.
                DatKal1 = Me.T5.Text & "/" & Me.T4.Text & "/" & Me.T6.Text
                .Item("DatDokumenta") = DateValue(DatKal1)
                ' Val gives 0 for empty or non-numeric text, so blank numeric fields are stored as
                ' 0.
                .Item("BrojDokDrugi") = Val(T3.Text)
                .Item("Vd") = Val(T8.Text)
                .Item("Nalog") = Val(T9.Text)
                .Item("Vp") = Val(T7.Text)
                .Item("SifKomitenta") = Val(T10.Text)
                .Item("BrojFiskala") = Val(T11.Text)
                DatKal2 = Me.T13.Text & "/" & Me.T12.Text & "/" & Me.T14.Text
                .Item("DatumFiskala") = DateValue(DatKal2)
                ' Appending "" (or " " for JMBG) turns an empty text value into a non-null string
                ' for the column.
                .Item("JMBG") = Me.T15.Text & " "
                .Item("ImePrez") = Me.T16.Text & ""
                .Item("BrojLK") = Me.T17.Text & ""
                .Item("Adresa") = Me.T18.Text & ""
                .Item("Dodatak") = Me.T19.Text & ""
                ' The due date is set to the same value as the document date.
                .Item("DatumValute") = DateValue(DatKal1)
            End With
            ' Only the local alias is cleared; Red1 still refers to the same row for the stock
            ' update below.
            R = Nothing

            PaziMag = Red1.Item("Magacin")
            KojiMag = 0
            PaziKonto = KontoStari
            NapuniCenu()
            IzmenaLagera("+")
            If Ispravno = False Then Me.Close() : Exit Sub

            ' Gre counts write attempts, and the loop repeats FizickiUpis while Greska stays True.
            ' It exits after the tenth attempt either way.
            c_Novi = c
            Gre = 0
            Do
                FizickiUpis(myTable1)
                If Ispravno = False Then Me.Close() : Exit Sub
                Gre += 1
                If Gre = 10 Then Exit Do
            Loop While Greska = True
            ' The rollback restores c_Stari and adds the old effect back, then restores c_Novi and
            ' subtracts the new one, so stock ends as it was before this row was edited; the form
            ' then closes.
            If Gre = 10 Then
                c = c_Stari
                IzmenaLagera("+")
                If Ispravno = False Then Me.Close() : Exit Sub
                c = c_Novi
                IzmenaLagera("-")
                If Ispravno = False Then Me.Close() : Exit Sub
                MessageBox.Show("Ne moze upis promena", "GRESKA", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button3)
                Ispravno = False
                Me.Close()
                Exit Sub

            End If


        Next i
        ' After all rows are done, the grid is refreshed and focus moves to the navigation field.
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
    ''' Switches the form to item entry: correction mode is turned off, correction menus become
    ''' available and the add, header and delete actions are disabled.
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
        vintIndexTB.Enabled = False
        IdiNaTxt.Enabled = True
        IdiNaTxt.Focus()

    End Sub

    ''' <summary>
    ''' Starts a new document. It clears every state flag so header correction and deletion refuse
    ''' to act, disables all commands, and focuses the warehouse field before Najveca runs for the
    ''' current table and warehouse.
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
        Me.T1.Enabled = True
        Me.T1.Focus()
        vintIndexTB.Enabled = False
        Najveca(vTabela, Magacin)

    End Sub

    ''' <summary>
    ''' Passes the document number from T2 to the modal print dialog; after the dialog closes, focus
    ''' goes to the article field T21.
    ''' </summary>
    Private Sub cmdStampa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdStampa.Click
        StampaIzGrida = False
        DugmeUGridu = True
        ZadatBroj = Val(Me.T2.Text)
        frmRobStampaDok.ShowDialog()
        StojiNaTB.Enabled = False
        Me.T21.Enabled = True
        Me.T21.Focus()

    End Sub
    ''' <summary>
    ''' The parameters are read from BrojRedovaW and RedW rather than from TabP, and the fields are
    ''' filled only when at least one row came back.
    ''' </summary>
    Private Sub Parametri()
        Dim TabP As DataTable = New DataTable
        strSQL = "SELECT * FROM RobParametri WHERE Posao = '" & Replace(vTabela, "'", "''") & "'"
        CitajTabelu(TabP, strSQL, " ")
        If BrojRedovaW > 0 Then
            T1.Text = Magacin
            T7.Text = RedW.Item("VP")
            T8.Text = RedW.Item("VD")
            T20.Text = Konto
        End If

    End Sub
    ''' <summary>
    ''' Groups the firm's RobFak rows for this warehouse and customer and takes Last(Dana), an
    ''' Access aggregate, into T18; if there are no rows, T18 keeps its value.
    ''' </summary>
    Private Sub UzmiValutu(ByVal SifraKupaca As Integer)
        Dim TabelaP As DataTable = New DataTable
        ' The warehouse text goes through Val and then CInt, so only an integer reaches the SQL;
        ' for example "3.6" becomes 4.
        strSQL = "SELECT  Last(RobFak.Dana) AS PosValuta, RobFak.Firma, RobFak.Magacin, RobFak.SifKomitenta, Max(RobFak.DatDokumenta) AS MaxOfDatDokumenta FROM RobFak WHERE RobFak.Firma =" & _
        vlngSIFRA_FIRME & " AND RobFak.Magacin =" & CStr(CInt(Val(Me.T1.Text))) & " AND RobFak.SifKomitenta =" & CStr(SifraKupaca) & " GROUP BY RobFak.Firma, RobFak.Magacin, RobFak.SifKomitenta ORDER BY Max(RobFak.DatDokumenta);"
        CitajTabelu(TabelaP, strSQL, " ")
        If BrojRedovaW > 0 Then
            T18.Text = RedW.Item("PosValuta")
        End If
    End Sub

    ''' <summary>
    ''' Does the same as UzmiValutu but also groups by article, putting the last discount found into
    ''' T24; quotes in the article code are doubled for the SQL literal.
    ''' </summary>
    Private Sub UzmiRabat(ByVal SifraKupaca As Integer, ByVal SifraArtikla As String)
        Dim TabelaP As DataTable = New DataTable
        strSQL = "SELECT  Last(RobFak.Rabat) AS PosRab, RobFak.Firma, RobFak.Magacin, RobFak.SifKomitenta,RobFak.SifArtikla, Max(RobFak.DatDokumenta) AS MaxOfDatDokumenta FROM RobFak WHERE RobFak.Firma =" & _
        vlngSIFRA_FIRME & " AND RobFak.Magacin =" & CStr(CInt(Val(Me.T1.Text))) & " AND RobFak.SifKomitenta =" & CStr(SifraKupaca) & " AND RobFak.SifArtikla ='" & Replace(SifraArtikla, "'", "''") & "' GROUP BY RobFak.Firma, RobFak.Magacin, RobFak.SifKomitenta ,RobFak.SifArtikla ORDER BY Max(RobFak.DatDokumenta);"
        CitajTabelu(TabelaP, strSQL, " ")
        If BrojRedovaW > 0 Then
            T24.Text = RedW.Item("PosRab")
        End If

    End Sub

    ''' <summary>
    ''' This empty handler is attached to T1 as well as the shared handler below, which does the
    ''' actual lookup for T1.
    ''' </summary>
    Private Sub T1_MouseDoubleClick(ByVal sender As System.Object, _
    ByVal e As System.Windows.Forms.MouseEventArgs) Handles T1.MouseDoubleClick

    End Sub
    ''' <summary>
    ''' The previous field is kept in vintIndexTB, and the clicked box becomes StojiNaTB. Its name
    ''' then picks the lookup in TRAZI.
    ''' </summary>
    Private Sub T7_MouseDoubleClick(ByVal sender As System.Object, _
    ByVal e As System.Windows.Forms.MouseEventArgs) Handles T1.MouseDoubleClick, T7.MouseDoubleClick, _
    T8.MouseDoubleClick, T10.MouseDoubleClick, T21.MouseDoubleClick, T20.MouseDoubleClick
        vintIndexTB = StojiNaTB
        StojiNaTB = CType(sender, TextBox)
        ImePolja = StojiNaTB.Name
        TRAZI(e)
    End Sub
    ''' <summary>
    ''' Each lookup clears IzabranaSifra and sets the sort column, the FirmaDod filter and the SQL
    ''' before opening the modal grid. A code is written back only if one was chosen, and T1_Enter
    ''' runs in every case.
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
            ' T24 opens no dialog and fills the discount from the customer in T10 and the article
            ' in T21.
            Case "T24"
                Call UzmiRabat(Val(Me.T10.Text), Me.T21.Text)
                T1_Enter(StojiNaTB, e)

        End Select
    End Sub


    Private Sub cmdKraj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdKraj.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' CloseMinForma runs before Dispose.
    ''' </summary>
    Private Sub frmRobFakKredit_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

        CloseMinForma(Me)

        Me.Dispose()

    End Sub

    Private Sub NovToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NovToolStripMenuItem.Click
        cmdNov_Click(sender, e)
        Exit Sub

    End Sub

    ''' <summary>
    ''' Adding to the document reuses the entry button, which also disables header correction.
    ''' </summary>
    Private Sub DopuniDokumentToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DopuniDokumentToolStripMenuItem.Click
        cmdUnos_Click(sender, e)
        Exit Sub

    End Sub

    ''' <summary>
    ''' Calls Ispravka directly instead of going through a button handler.
    ''' </summary>
    Private Sub IspraviDokumentToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IspraviDokumentToolStripMenuItem.Click
        Ispravka()
        Exit Sub

    End Sub

    Private Sub IspraviZaglavljeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IspraviZaglavljeToolStripMenuItem.Click
        cmdIspravkaZaglavlja_Click(sender, e)
        Exit Sub

    End Sub

    Private Sub StampajDokumentToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StampajDokumentToolStripMenuItem.Click
        cmdStampa_Click(sender, e)
        Exit Sub

    End Sub

    ''' <summary>
    ''' Deleting an item requires a loaded document; otherwise only a message is shown.
    ''' </summary>
    Private Sub BrisiStavkuToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BrisiStavkuToolStripMenuItem.Click
        If vbooPostoji = True Then
            BrisiZapis()
        Else
            MsgBox("DOKUMENAT ne postoji!", MsgBoxStyle.Information, "Brisanje STAVKI")
        End If

    End Sub

    Private Sub KarticaKupcaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KarticaKupcaToolStripMenuItem.Click
        ' The customer card uses a fixed account code with trailing spaces and opens without
        ' blocking this form.
        KontoKartica = "2040   "
        PKKartica = Me.T7.Text & " "
        SifraAnalitike = Val(Me.T10.Text)
        frmGridKartica.Show()
    End Sub

    ''' <summary>
    ''' Works only in correction mode on a loaded document. A header click gives RowIndex -1 and
    ''' exits, and the row's account is saved in KontoStari, which header correction later uses.
    ''' </summary>
    Private Sub DataGridView1_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellDoubleClick
        If vbooIspravka And vbooPostoji = True Then
            inde = 0
            inde = e.RowIndex
            If inde < 0 Then Exit Sub

            Red1 = myTable1.Rows(inde)
            KontoStari = Red1.Item("Konto")
            TekuciRed = inde

            PrikaziZapis(0)
            StojiNaTB.Focus()

        End If

    End Sub
    ''' <summary>
    ''' Every resize is passed to MinMaxForma.
    ''' </summary>
    Private Sub ResizeMinMax(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        MinMaxForma(Me)
    End Sub

End Class
