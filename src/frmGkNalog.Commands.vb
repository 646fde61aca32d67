Partial Public Class frmGkNalog
    Inherits System.Windows.Forms.Form

#Region "VlnkMsg"
    ''' <summary>
    ''' One handler filters typed characters for every field. Backspace always passes, and setting
    ''' KeyChar to Chr(0) drops the key, so "[" is refused in every field. ImePolja holds the name
    ''' of the field being typed in, because the KeyDown handler sets it and KeyDown fires before
    ''' KeyPress. Fields not listed below, such as T6 to T8, accept any other character.
    ''' </summary>
    Private Sub T1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles T1.KeyPress, T2.KeyPress, T3.KeyPress, T4.KeyPress, T5.KeyPress, T6.KeyPress, T7.KeyPress, T8.KeyPress, T9.KeyPress, T10.KeyPress, T11.KeyPress, T12.KeyPress, T13.KeyPress, T14.KeyPress, T15.KeyPress, T16.KeyPress, T17.KeyPress, T18.KeyPress, T19.KeyPress, T20.KeyPress, T21.KeyPress, T22.KeyPress, T23.KeyPress
        If e.KeyChar = vbBack Then Exit Sub
        If e.KeyChar = "[" Then e.KeyChar = Chr(0)
        'SAMO CELI BROJEVI
        If ImePolja = "T1" Or ImePolja = "T2" Or ImePolja = "T3" Or ImePolja = "T4" Or ImePolja = "T5" Or _
           ImePolja = "T11" Or ImePolja = "T12" Or ImePolja = "T13" Or ImePolja = "T14" Or _
           ImePolja = "T16" Or ImePolja = "T17" Or ImePolja = "T18" Or ImePolja = "T20" Then
            strCeliBrojevi = "0123456789"
            If InStr(strCeliBrojevi, e.KeyChar) = 0 Then e.KeyChar = Chr(0)
        End If
        'IZNOSI MOGU BITI I NEGATIVNI (STORNO)
        If ImePolja = "T9" Or ImePolja = "T10" Or ImePolja = "T21" Or ImePolja = "T22" Or ImePolja = "T23" Then
            ' Amount fields also take a minus sign for reversals and a dot for decimals. The value
            ' is later read with Val, so "-12.5" becomes -12.5.
            strCeliBrojevi = "-.0123456789"
            If InStr(strCeliBrojevi, e.KeyChar) = 0 Then e.KeyChar = Chr(0)
        End If
    End Sub

    ''' <summary>
    ''' Also called directly after searches and browsing to highlight a field again. Selecting the
    ''' whole text means the next keystroke replaces the old value.
    ''' </summary>
    Private Sub T1_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles T1.Enter, T2.Enter, T3.Enter, T4.Enter, T5.Enter, T6.Enter, T7.Enter, T8.Enter, T9.Enter, T10.Enter, T11.Enter, T12.Enter, T13.Enter, T14.Enter, T15.Enter, T16.Enter, T17.Enter, T18.Enter, T19.Enter, T20.Enter, T21.Enter, T22.Enter, T23.Enter
        StojiNaTB = sender
        StojiNaTB.Select(0, Len(StojiNaTB.Text))
        StojiNaTB.BackColor = Color.Yellow
        StojiNaTB.Focus()
    End Sub

    Private Sub T1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles T1.Leave, T2.Leave, T3.Leave, T4.Leave, T5.Leave, T6.Leave, T7.Leave, T8.Leave, T9.Leave, T10.Leave, T11.Leave, T12.Leave, T13.Leave, T14.Leave, T15.Leave, T16.Leave, T17.Leave, T18.Leave, T19.Leave, T20.Leave, T21.Leave, T22.Leave, T23.Leave
        StojiNaTB.BackColor = Color.White
        ' vintIndexTB remembers the last field left, and other handlers give it focus again after
        ' a mode change or a dialog.
        vintIndexTB = StojiNaTB
    End Sub
#End Region

    Private Sub UpisiZapis()
        Dim dr As DataRow
        Dim r As DataRow
        ' In entry mode a new row is built. In correction mode Red1, the line currently shown, is
        ' overwritten in place.
        If Not vbooIspravka Then Red1 = myTable1.NewRow()
        dr = Red1
        If Not vbooIspravka Then
            dr("Firma") = vlngSIFRA_FIRME
            dr("Vd") = Val(T1.Text)
            dr("Nalog") = Val(T2.Text)
            'Redni broj stavke je najveci u nalogu plus jedan
            NoviRed = 0
            For Each r In myTable1.Rows
                If r.RowState <> DataRowState.Deleted Then
                    If r("RB") > NoviRed Then NoviRed = r("RB")
                End If
            Next
            dr("RB") = NoviRed + 1
            cmdIspravka.Enabled = True
            cmdStampa.Enabled = True
            cmdZbirni.Enabled = True
        End If
        ' DatKal1 was built from the date fields when Enter was pressed on T5.
        dr("DatumNal") = DateValue(DatKal1)
        dr("Konto") = T6.Text
        dr("Pkonto") = T7.Text
        ' Opis, BrDok and ProtuStav always get a trailing space, so an empty field is stored as
        ' one space.
        dr("Opis") = T8.Text & " "
        dr("Dug") = Val(T9.Text)
        dr("Pot") = Val(T10.Text)
        dr("SifAnal") = Val(T11.Text)
        ' A document date is stored only when the line has a partner code and DatKal2 is filled.
        ' Otherwise the column is null.
        If Len(DatKal2) = 0 Or Val(T11.Text) = 0 Then
            dr("DatumDok") = System.DBNull.Value
        Else
            dr("DatumDok") = DateValue(DatKal2)
        End If
        dr("BrDok") = T15.Text & " "
        If Len(DatKal3) = 0 Or Val(T11.Text) = 0 Then
            dr("DatumVal") = System.DBNull.Value
        Else
            dr("DatumVal") = DateValue(DatKal3)
        End If
        dr("ProtuStav") = T19.Text & " "
        dr("SifVal") = Val(T20.Text)
        dr("ValDug") = Val(T21.Text)
        dr("ValPot") = Val(T22.Text)
        dr("Kurs") = Val(T23.Text)
        dr("Indikator") = 0
        dr("Datum") = Now
        dr("Korisnik") = vstrKORISNIK
        dr = Nothing
        ' Only new rows are added to the table. BrojRedova counts them, and TekuciRed points at
        ' the new last row so the grid selects it.
        If Not vbooIspravka Then
            myTable1.Rows.Add(Red1)
            BrojRedova = BrojRedova + 1
            TekuciRed = BrojRedova - 1
        End If
        ' FizickiUpis is called again while Greska stays True. If Ispravno is False the form
        ' closes at once. Gre counts the calls, and reaching 10 ends the loop and is reported as a
        ' failed write.
        Gre = 0
        Do
            FizickiUpis(myTable1)
            If Ispravno = False Then Me.Close() : Exit Sub
            Gre = Gre + 1
            If Gre = 10 Then Exit Do
        Loop While Greska
        If Gre = 10 Then
            MessageBox.Show("Ne moze upis promena", "GRESKA", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button3)
            Ispravno = False
            Me.Close()
            Exit Sub
        End If
        LabelRK.Text = BrojRedova
        ' Setting vbooPostoji True allows correction mode, deletion and browsing.
        vbooPostoji = True
        NalogGrid()
    End Sub

    ''' <summary>
    ''' Deletion works on Red1, the line shown, and only in correction mode with a loaded journal.
    ''' </summary>
    Private Sub BrisiZapis()
        If Not vbooIspravka Then
            MsgBox("Predjite u MOD ZA ISPRAVKU I BRISANJE. Pritisnite F6 !", MsgBoxStyle.Information, "Brisanje stavke")
            Exit Sub
        End If
        If Not vbooPostoji Then
            MsgBox("Dokument (STAVKA) ne postoji !", MsgBoxStyle.Information, "Brisanje stavke")
            Exit Sub
        End If
        ' The row is only marked as deleted here. FizickiUpis then writes the change, with the
        ' same retry rule as in UpisiZapis.
        Red1.Delete()
        Gre = 0
        Do
            FizickiUpis(myTable1)
            If Ispravno = False Then Me.Close() : Exit Sub
            Gre = Gre + 1
            If Gre = 10 Then Exit Do
        Loop While Greska
        BrojRedova = BrojRedova - 1
        ZbirUKUPNO()
        ' When the last line is removed, the form goes back to entry mode and focus returns to T1
        ' for a new journal.
        If BrojRedova = 0 Then
            BrisiFormu(3)
            Unos()
            cmdStampa.Enabled = False
            cmdZbirni.Enabled = False
            cmdIspravka.Enabled = False
            cmdNov.Enabled = False
            cmdIspravkaZaglavlja.Enabled = False
            vbooPostoji = False
            StojiNaTB.Enabled = False
            T1.Enabled = True
            T1.Focus()
            Exit Sub
        End If
        ' The previous line is shown next. Deleting the line at index 0 gives -1, which is clamped
        ' to 0.
        TekuciRed = TekuciRed - 1
        If TekuciRed < 0 Then TekuciRed = 0
        Red1 = myTable1.Rows(TekuciRed)
        PrikaziZapis(0)
    End Sub

    ''' <summary>
    ''' Zbir duguje i potrazuje svih stavki naloga; neuravnotezen nalog se vidi crvenom bojom.
    ''' </summary>
    Private Sub ZbirUKUPNO()
        Dim r As DataRow
        Dim Dug As Double = 0
        Dim Pot As Double = 0
        For Each r In myTable1.Rows
            If r.RowState <> DataRowState.Deleted Then
                ' Val of ToString turns a null amount into 0.
                Dug = Dug + Val(r("Dug").ToString)
                Pot = Pot + Val(r("Pot").ToString)
            End If
        Next
        ZbirDug.Text = Format(Dug, "0.00")
        ZbirPot.Text = Format(Pot, "0.00")
        ' The totals are compared as two-decimal strings, so 100.004 and 100.00 both give "100.00"
        ' and count as balanced.
        If Format(Dug, "0.00") = Format(Pot, "0.00") Then
            ZbirDug.ForeColor = Color.Black : ZbirPot.ForeColor = Color.Black
        Else
            ZbirDug.ForeColor = Color.Red : ZbirPot.ForeColor = Color.Red
        End If
    End Sub

    ''' <summary>
    ''' Predlaze sledeci broj naloga: najveci Nalog u tabeli za firmu i vrstu dokumenta plus jedan.
    ''' </summary>
    Private Sub NajveciNalog(ByVal Tabela As String, ByVal Vdn As Long)
        Dim tNajveci As New DataTable
        ' The firm and document type are bound to the two ? placeholders in that order. Only the
        ' table name is joined into the text.
        strSQL = "SELECT MAX(Nalog) AS [NajvecaSifra] FROM " & Tabela & " WHERE Firma = ? AND Vd = ?"
        CitajTabeluP(tNajveci, strSQL, vlngSIFRA_FIRME, Vdn)
        ' MAX over no rows still returns one row with a null value, so the first journal of a type
        ' is proposed as 1. A maximum of 41 gives 42.
        If IsDBNull(tNajveci.Rows(0)("NajvecaSifra")) Then
            PredlozenBroj = 1
        Else
            PredlozenBroj = tNajveci.Rows(0)("NajvecaSifra") + 1
        End If
    End Sub

    ''' <summary>
    ''' The grid is bound again to myTable1 on each call. Selection and scrolling happen only when
    ''' TekuciRed is a valid row index, so after cmdNov sets -1 nothing is selected.
    ''' </summary>
    Private Sub NalogGrid()
        DataGridView1.DataSource = myTable1
        DataGridView1.ClearSelection()
        If TekuciRed >= 0 And TekuciRed < DataGridView1.Rows.Count Then
            DataGridView1.Rows(TekuciRed).Selected = True
            DataGridView1.FirstDisplayedScrollingRowIndex = TekuciRed
        End If
    End Sub

    Private Sub cmdIspravka_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdIspravka.Click
        Ispravka()
    End Sub

    Private Sub Ispravka()
        ' Correction mode needs a loaded journal.
        If Not vbooPostoji Then
            MsgBox("STAVKA ne postoji i zato ne mozete uci u MOD ZA ISPRAVKU I BRISANJE !", MsgBoxStyle.Information, "Unosenje dokumenata")
            vintIndexTB.Focus()
            Exit Sub
        End If
        vbooIspravka = True
        cmdUnos.Enabled = True
        cmdIspravka.Enabled = False
        cmdIspravkaZaglavlja.Enabled = True
        lblHELP.Text = TipkeIspravka
        Me.BackColor = Color.PaleGoldenrod
        ' Correction always starts on the last line. With 4 lines that is index 3.
        TekuciRed = BrojRedova - 1
        Red1 = myTable1.Rows(TekuciRed)
        PrikaziZapis(0)
        StojiNaTB.BackColor = Color.White
        StojiNaTB.Enabled = False
        IdiNaTxt.Enabled = True
        IdiNaTxt.Focus()
    End Sub

    Private Sub cmdIspravkaZaglavlja_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdIspravkaZaglavlja.Click
        '*** Datum naloga se upisuje u sve stavke
        Dim p As Integer
        If Not vbooPostoji Or Not vbooIspravka Then Exit Sub
        ' The journal date is rebuilt as month/day/year from T4, T3 and T5. An invalid date exits
        ' without a message.
        DatKal1 = T4.Text & "/" & T3.Text & "/" & T5.Text
        If Not IsDate(DatKal1) Then Exit Sub
        ' The new date is written into every line that is not deleted, then the whole table is
        ' saved with the retry loop.
        For p = 0 To myTable1.Rows.Count - 1
            If myTable1.Rows(p).RowState <> DataRowState.Deleted Then myTable1.Rows(p)("DatumNal") = DateValue(DatKal1)
        Next p
        Gre = 0
        Do
            FizickiUpis(myTable1)
            If Ispravno = False Then Me.Close() : Exit Sub
            Gre = Gre + 1
            If Gre = 10 Then Exit Do
        Loop While Greska
        NalogGrid()
        vintIndexTB.Enabled = False
        IdiNaTxt.Enabled = True
        IdiNaTxt.Focus()
    End Sub

    Private Sub cmdUnos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdUnos.Click
        Unos()
    End Sub

    ''' <summary>
    ''' Returns to entry mode. The loaded lines stay in myTable1, so the totals are recalculated
    ''' from them.
    ''' </summary>
    Private Sub Unos()
        vbooIspravka = False
        cmdIspravka.Enabled = True
        cmdUnos.Enabled = False
        cmdIspravkaZaglavlja.Enabled = False
        lblHELP.Text = TipkeUnos
        Me.BackColor = BOJA
        BrisiFormu(6)
        txtKonto.Text = ""
        txtKomitent.Text = ""
        ZbirUKUPNO()
        vintIndexTB.Enabled = False
        IdiNaTxt.Enabled = True
        IdiNaTxt.Focus()
    End Sub

    ''' <summary>
    ''' Resets everything for a new journal. The table is emptied, the count is set to 0 and
    ''' TekuciRed to -1, so the grid and totals show nothing.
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
        cmdZbirni.Enabled = False
        Me.BackColor = BOJA
        lblHELP.Text = TipkeUnos
        BrisiFormu(1)
        txtVd.Text = ""
        txtKonto.Text = ""
        txtKomitent.Text = ""
        myTable1.Clear()
        BrojRedova = 0
        TekuciRed = -1
        ZbirUKUPNO()
        T1.Enabled = True
        T1.Focus()
        vintIndexTB.Enabled = False
    End Sub

    ''' <summary>
    ''' Print and summary differ only in DugmeUGridu. The type and number reach frmRobStampaDok
    ''' through shared variables.
    ''' </summary>
    Private Sub cmdStampa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdStampa.Click
        StampaIzGrida = False
        DugmeUGridu = True
        Vd = Val(T1.Text)
        ZadatBroj = Val(T2.Text)
        frmRobStampaDok.ShowDialog()
        StojiNaTB.Enabled = False
        IdiNaTxt.Enabled = True
        IdiNaTxt.Focus()
    End Sub

    Private Sub cmdZbirni_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdZbirni.Click
        StampaIzGrida = False
        DugmeUGridu = False
        Vd = Val(T1.Text)
        ZadatBroj = Val(T2.Text)
        frmRobStampaDok.ShowDialog()
        StojiNaTB.Enabled = False
        IdiNaTxt.Enabled = True
        IdiNaTxt.Focus()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        'KARTICA konta (i analitike) sa stavke
        KontoKartica = T6.Text
        PKKartica = T7.Text & " "
        SifraAnalitike = Val(T11.Text)
        frmGridKartica.ShowDialog()
    End Sub

#Region "Trazi"
    ''' <summary>
    ''' Only T1, T6 and T11 respond. ImePolja is set here because no KeyDown ran. The field left
    ''' before is kept in vintIndexTB.
    ''' </summary>
    Private Sub T7_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles T1.MouseDoubleClick, T6.MouseDoubleClick, T11.MouseDoubleClick
        vintIndexTB = StojiNaTB
        StojiNaTB = sender
        ImePolja = StojiNaTB.Name
        TRAZI(e)
    End Sub

    Private Sub TRAZI(ByVal e As System.EventArgs)
        ' IzabranaSifra is cleared first, so the field text changes only when the dialog sets a
        ' code.
        IzabranaSifra = "" : strRedosled = "Naziv" : FirmaDod = ""
        Select Case ImePolja
            Case "T1"
                strSQL = "SELECT Sifra, Naziv FROM MatVd"
            Case "T6"
                ' Only the account search sets FirmaDod.
                FirmaDod = 99999999
                strSQL = "SELECT Sifra, Naziv FROM MatKonto"
            Case "T11"
                strSQL = "SELECT Sifra, Naziv FROM MatKomitent"
            ' Any other field returns without opening a search.
            Case Else
                Exit Sub
        End Select
        frmGridF2.ShowDialog()
        If Len(IzabranaSifra) > 0 Then StojiNaTB.Text = IzabranaSifra
        T1_Enter(StojiNaTB, e)
    End Sub
#End Region

    Private Sub cmdKraj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdKraj.Click
        Me.Close()
    End Sub

    Private Sub frmGkNalog_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        CloseMinForma(Me)
        Me.Dispose()
    End Sub

    Private Sub DataGridView1_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellDoubleClick
        ' Double-clicking a line loads it only in correction mode with a loaded journal.
        If Not vbooIspravka Or Not vbooPostoji Then Exit Sub
        inde = e.RowIndex
        ' A header row gives index -1 and is ignored.
        If inde < 0 Then Exit Sub
        ' The grid row is mapped back to its DataRow, so the table index stays right even if the
        ' grid order differs from the table order.
        inde = myTable1.Rows.IndexOf(CType(DataGridView1.Rows(inde).DataBoundItem, DataRowView).Row)
        Red1 = myTable1.Rows(inde)
        TekuciRed = inde
        PrikaziZapis(0)
        StojiNaTB.Focus()
    End Sub

    Private Sub frmGkNalog_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        rs.ResizeAllControls(Me)
        MinMaxForma(Me)
    End Sub
End Class
