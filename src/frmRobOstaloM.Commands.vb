' Handles the command buttons, lookup double-clicks and grid selection of a document-entry form,
' and shares state through form-level and global variables. Double-clicking an input box records
' it in StojiNaTB and keeps the previous box in vintIndexTB. TRAZI then builds a lookup query,
' shows frmGridF2 modally, writes any chosen code back and calls T1_Enter. cmdNov clears the form
' for a new entry. A grid double-click loads an existing row only when both vbooIspravka and
' vbooPostoji are set. Closing the form calls CloseMinForma before the form is disposed.
Partial Public Class frmRobOstaloM
    Inherits System.Windows.Forms.Form

    Private Sub cmdNov_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNov.Click
        ' Clearing all four flags puts the form in new-entry mode. Because the grid double-click
        ' handler needs vbooIspravka and vbooPostoji, row loading stays off until code elsewhere
        ' sets them again.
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
        Me.lblHELP.Text = TipkeUnos
        BrisiFormu(2)
        lbl9.Text = ""
        lbl10.Text = ""
        T1.Enabled = True
        T1.Focus()
        ' vintIndexTB holds the box that had focus before the last lookup, so that box is disabled
        ' while the new entry starts at T1.
        vintIndexTB.Enabled = False
        Najveca(vTabela, Magacin)
    End Sub


    Private Sub cmdStampa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdStampa.Click
        StampaIzGrida = False
        DugmeUGridu = True
        ' Val reads the leading number in T2 and gives 0 for empty or non-numeric text, so the
        ' print dialog then receives 0 as the document number.
        ZadatBroj = Val(T2.Text)
        frmRobStampaDok.ShowDialog()
        ' After the modal print dialog returns, the last selected box is disabled and entry
        ' resumes at T13.
        StojiNaTB.Enabled = False
        T13.Enabled = True
        T13.Focus()
    End Sub

    Private Sub Parametri()
        Dim tblPomocna As New DataTable
        ' Single quotes in vTabela are doubled so the value stays inside the SQL string literal.
        strSQL = "SELECT * FROM RobParametri WHERE Posao = '" & Replace(CStr(vTabela), "'", "''") & "'"
        CitajTabelu(tblPomocna, strSQL, " ")
        ' The result is read from BrojRedovaW and RedW rather than from tblPomocna, so this
        ' depends on CitajTabelu setting them. With no matching row, nothing is filled.
        If BrojRedovaW > 0 Then
            T1.Text = Magacin
            T7.Text = RedW.Item("VP")
            T8.Text = RedW.Item("VD")
            T12.Text = Konto
        End If
    End Sub
    Private Sub T7_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles T1.MouseDoubleClick, T7.MouseDoubleClick, T10.MouseDoubleClick, T8.MouseDoubleClick, T13.MouseDoubleClick, T12.MouseDoubleClick
        ' The previous box is saved before StojiNaTB is replaced, so code elsewhere can still
        ' reach the box that last had focus.
        vintIndexTB = StojiNaTB
        StojiNaTB = sender
        ImePolja = StojiNaTB.Name
        TRAZI(e)
    End Sub
    Private Sub TRAZI(ByVal e As System.EventArgs)
        ' Each case sets the shared inputs that frmGridF2 uses (query, order and FirmaDod) and
        ' first clears IzabranaSifra. A cancelled dialog therefore leaves the box text unchanged,
        ' while T1_Enter runs in both cases.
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
            Case "T12"
                IzabranaSifra = ""
                strRedosled = "Naziv"
                FirmaDod = 99999999
                strSQL = "SELECT Sifra, Naziv FROM MatKonto"
                frmGridF2.ShowDialog()
                If Len(IzabranaSifra) > 0 Then StojiNaTB.Text = IzabranaSifra
                T1_Enter(StojiNaTB, e)
            Case "T13"
                IzabranaSifra = ""
                strRedosled = "Naziv"
                FirmaDod = vlngSifarnik
                strSQL = "SELECT Sifra, Naziv, Jm FROM MatArtikla"
                frmGridF2.ShowDialog()
                If Len(IzabranaSifra) > 0 Then StojiNaTB.Text = IzabranaSifra
                T1_Enter(StojiNaTB, e)
            Case "T20"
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

    Private Sub frmRobOstaloM_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' CloseMinForma is given the form while it still exists, before Dispose releases it.
        CloseMinForma(Me)
        Me.Dispose()
    End Sub
    Private Sub L1_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles L1.MouseDoubleClick, L2.MouseDoubleClick, L3.MouseDoubleClick, L4.MouseDoubleClick, L5.MouseDoubleClick
        ImeLabele = CType(sender, Label).Name
        OTVORI()
    End Sub

    Private Sub OTVORI()
        ' The current box is remembered before a master-data form opens modally and may move
        ' focus.
        vintIndexTB = StojiNaTB
        Select Case ImeLabele

            Case "L1"
                frmMatVp.ShowDialog()

            Case "L2"
                frmMatVd.ShowDialog()

            Case "L3"
                frmMatKomitent.ShowDialog()

            Case "L4"
                frmMatKonto.ShowDialog()

            Case "L5"
                frmMatArtikla.ShowDialog()
        End Select
    End Sub

    Private Sub DataGridView1_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellDoubleClick
        If vbooIspravka And vbooPostoji Then
            inde = 0
            inde = e.RowIndex
            ' RowIndex is -1 when a header is double-clicked, and that click is ignored.
            If inde < 0 Then
                Exit Sub
            End If

            ' The grid row is mapped back to myTable1 through its bound DataRowView, because after
            ' sorting the grid's row order can differ from the table's.
            inde = myTable1.Rows.IndexOf(CType(DataGridView1.Rows(inde).DataBoundItem, DataRowView).Row)
            Red1 = myTable1.Rows(inde)
            ' KontoStari keeps the account value as it was before editing, and TekuciRed records
            ' which table row PrikaziZapis shows.
            KontoStari = Red1.Item("Konto")
            TekuciRed = inde
            PrikaziZapis(0)
            StojiNaTB.Focus()
        End If
    End Sub
    Private Sub ResizeMinMax(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        MinMaxForma(Me)
    End Sub

End Class
