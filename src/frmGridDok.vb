' Lists documents from the table named in vTabelaP as a modal grid, and hands the chosen row to
' other forms through shared globals. On every activation, TipK picks one grouped SQL query,
' CitajTabelu loads it into myTable10, and the grid is bound, sorted and formatted for that TipK.
' Clicks, Enter, double-click and the edit button write the selected row's values into inde,
' SadrzajCelije, IzabranaSifra, vBrojDokumenta and vBrojNaloga. vIspravkaGrid is then set and
' Selekcija opens the entry form whose name matches NazivFormeGrid.Name. The print buttons set
' StampaIzGrida, DugmeUGridu and Vd before opening a print dialog. Activated runs again when a
' child dialog closes and focus comes back, so the list is re-queried after each entry or edit.
Option Strict Off
Option Explicit On

Imports System.Text.RegularExpressions


Public Class frmGridDok
    ''' <summary>
    ''' Copied from BrojRedovaW after each load; when it is 0 the grid and every button except
    ''' cmdUnos and cmdKraj are disabled.
    ''' </summary>
    Dim BrojRedova As Integer
    ''' <summary>
    ''' A single table instance kept for the form's lifetime: it is passed to CitajTabelu on every
    ''' activation and stays the grid's DataSource.
    ''' </summary>
    Dim myTable10 As New DataTable
    Dim Tip1 As New ToolTip
    ''' <summary>
    ''' The value of NazivFormeGrid.Name captured at load, written back on each activation so the
    ''' name-based dispatch in Selekcija and the print buttons uses this grid's form name.
    ''' </summary>
    Dim NazForme As String
    Dim strSql As String
    ''' <summary>
    ''' Row index captured in KeyDown for the following KeyUp; -1 means no Enter is pending, and
    ''' KeyUp then ignores the key.
    ''' </summary>
    Dim RedEnter As Integer = -1
    ''' <summary>
    ''' Runs once, before the first Activated: it checks the licence, then records the form name
    ''' that later activations restore.
    ''' </summary>
    Private Sub frmGridDok_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' InStr returns the 1-based position of vTabelaP inside Pravo, or 0 when it is absent, so
        ' any match counts as True here and the form is refused.
        If InStr(Pravo, vTabelaP) Then
            MessageBox.Show("Nemate licencu za ovaj program ", "PRAVA KORISCENJA", MessageBoxButtons.OK, MessageBoxIcon.Information)
            ' Closed from the dialog's own loop: under Mono a Close inside Load runs FormClosed (and
            ' its Dispose) before ShowDialog has started that loop. DialogResult closes the dialog
            ' there as Close does, but Mono refuses a Close while the window manager still has the
            ' form beneath (itself a dialog) active, as it has just after this one is shown.
            Me.BeginInvoke(New MethodInvoker(Sub() Me.DialogResult = DialogResult.Cancel))
            Exit Sub
        End If

        Dim myTable As New DataTable
        Tip1.SetToolTip(Me.DataGridView1, "strSQL")
        ' Must run before any child dialog opens, because Activated later copies NazForme back
        ' into the shared NazivFormeGrid.Name.
        NazForme = NazivFormeGrid.Name


    End Sub

  
    ''' <summary>
    ''' Rebuilds the whole list on each activation, including the return from an entry or print
    ''' dialog, so saved changes show at once.
    ''' </summary>
    Private Sub frmGridDok_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        ' Clears the shared document and order numbers, so a new entry started from cmdUnos does
        ' not inherit the row last chosen for editing.
        vBrojDokumenta = 0
        vBrojNaloga = 0
        Me.Text = NasForm
        NazivFormeGrid.Name = NazForme

        ' The TipK branches are separate Ifs but test one value, so at most one assigns strSql;
        ' any TipK outside 0 to 10 leaves strSql at its previous value (Nothing before the first
        ' assignment).
        If TipK = 0 Then
            ' Grouping by document collapses its lines into one grid row, with COUNT(*) as Redova;
            ' three stored lines with BrojDokumenta 15 become one row showing Redova 3.
            ' Val(CStr(...)) puts the company and warehouse codes into the text as plain numbers.
            strSql = "SELECT  " & vTabelaP & ".BrojDokumenta, " & vTabelaP & ".SifKomitenta, MatKomitent.Naziv, " & vTabelaP & ".DatDokumenta, COUNT(*) as Redova " & _
             "FROM MatKomitent,  " & vTabelaP & " WHERE  " & vTabelaP & ".SifKomitenta = MatKomitent.Sifra AND  " & vTabelaP & ".Firma = " & Val(CStr(vlngSIFRA_FIRME)) & " AND  " & vTabelaP & ".Magacin = " & Val(CStr(vlngSIFRA_RAC)) & " GROUP BY  " & vTabelaP & ".BrojDokumenta, " & vTabelaP & ".SifKomitenta, MatKomitent.Naziv, " & vTabelaP & ".DatDokumenta"
        End If

        ' Same per-document grouping as TipK 0, but the name comes from MatRac joined on both
        ' Firma and MagacinU rather than from MatKomitent.
        If TipK = 1 Then

            strSql = "SELECT " & vTabelaP & ".BrojDokumenta, " & vTabelaP & ".MagacinU, MatRac.Naziv, " & vTabelaP & ".DatDokumenta, COUNT(*) as Redova" & _
                    " FROM MatRac, " & vTabelaP & " WHERE " & vTabelaP & ".Firma = MatRac.Firma AND " & _
                vTabelaP & ".MagacinU = MatRac.Sifra AND  " & _
                vTabelaP & ".Firma = " & Val(CStr(vlngSIFRA_FIRME)) & " AND " & _
                vTabelaP & ".Magacin = " & Val(CStr(vlngSIFRA_RAC)) & " GROUP BY  " & _
                vTabelaP & ".BrojDokumenta, " & vTabelaP & ".MagacinU, MatRac.Naziv, " & vTabelaP & ".DatDokumenta "

        End If
        ' One row per Vd and Nalog pair. Razlika is debit minus credit; sums of 100 and 80 give
        ' 20, which the row colouring further down uses.
        If TipK = 2 Then
            strSql = "SELECT Vd, Nalog, sum(dug) as [duguje], sum(pot) as [potrazujue], sum(dug) - sum (pot) as [Razlika] FROM " & vTabelaP & " WHERE Firma =" & vlngSIFRA_FIRME & " GROUP BY  Vd, Nalog"
            ' The button caption changes only in the TipK 2 and TipK 7 branches; other branches
            ' keep whatever caption cmdSpec already had.
            Me.cmdSpec.Text = "Zbirni Nalog"
        End If
        If TipK = 3 Then
            ' MIN(DatumNal) supplies each order's earliest date in column 4, which the grid later
            ' uses for its final sort.
            strSql = "SELECT  Vd, Nalog, sum(dug) as [duguje], sum(pot) as [potrazujue], MIN(DatumNal) AS DATUM FROM " & vTabelaP & " WHERE Firma =" & vlngSIFRA_FIRME & " GROUP BY Vd, Nalog  ORDER BY MIN(DatumNal) DESC"
        End If
        If TipK = 4 Then


            ' Like TipK 1, but the joined name is looked up through Prodavnica instead of
            ' MagacinU.
            strSql = "SELECT " & vTabelaP & ".BrojDokumenta, " & vTabelaP & ".Prodavnica, MatRac.Naziv, " & vTabelaP & ".DatDokumenta, COUNT(*) as Redova" & _
                    " FROM MatRac, " & vTabelaP & " WHERE " & vTabelaP & ".Firma = MatRac.Firma AND " & _
                vTabelaP & ".Prodavnica = MatRac.Sifra AND  " & _
                vTabelaP & ".Firma = " & Val(CStr(vlngSIFRA_FIRME)) & " AND " & _
                vTabelaP & ".Magacin = " & Val(CStr(vlngSIFRA_RAC)) & " GROUP BY  " & _
                vTabelaP & ".BrojDokumenta, " & vTabelaP & ".Prodavnica, MatRac.Naziv, " & vTabelaP & ".DatDokumenta "

        End If

        If TipK = 5 Then


            ' No master table is joined; the grouping adds MT, Objekat and KontoT, so one document
            ' number can appear on several rows if those values differ within it.
            strSql = "SELECT " & vTabelaP & ".BrojDokumenta, " & vTabelaP & ".MT, " & _
                    vTabelaP & ".DatDokumenta, " & vTabelaP & ".Objekat, " & vTabelaP & ".KontoT, COUNT(*) as Redova FROM   " & vTabelaP & " WHERE  " & _
                    vTabelaP & ".Firma = " & Val(CStr(vlngSIFRA_FIRME)) & " AND " & vTabelaP & ".Magacin = " & Val(CStr(vlngSIFRA_RAC)) & " GROUP BY  " & _
                    vTabelaP & ".BrojDokumenta, " & vTabelaP & ".DatDokumenta, " & vTabelaP & ".MT, " & vTabelaP & ".Objekat, " & vTabelaP & ".KontoT "
        End If


        If TipK = 6 Then

            ' Groups by Vp and VD as well as number and date, giving one row per distinct
            ' combination of those values.
            strSql = "SELECT " & vTabelaP & ".BrojDokumenta, " & vTabelaP & ".Vp, " & vTabelaP & ".VD, " & vTabelaP & ".DatDokumenta, COUNT(*) as Redova " & _
                    "FROM " & vTabelaP & " WHERE " & _
                vTabelaP & ".Firma = " & Val(CStr(vlngSIFRA_FIRME)) & " AND  " & _
                vTabelaP & ".Magacin = " & Val(CStr(vlngSIFRA_RAC)) & " GROUP BY  " & _
                vTabelaP & ".BrojDokumenta, " & vTabelaP & ".Vp, " & vTabelaP & ".VD, " & vTabelaP & ".DatDokumenta"
        End If
        If TipK = 7 Then
            ' A vSifBlag of 0 is raised to 1 before the query, so the query always filters on a
            ' non-zero Sifra.
            If vSifBlag = 0 Then vSifBlag = 1
            ' No aggregate is used, so grouping on all four selected columns yields each distinct
            ' combination once.
            strSql = "SELECT " & vTabelaP & ".Sifra, " & vTabelaP & ".DatDokumenta, " & vTabelaP & ".NaplataIsplata, " & vTabelaP & ".BrojDokumenta FROM " & vTabelaP & " WHERE " & vTabelaP & ".Firma = " & Val(CStr(vlngSIFRA_FIRME)) & " AND " & vTabelaP & ".Sifra = " & vSifBlag & _
                    " GROUP BY  " & vTabelaP & ".Sifra, " & vTabelaP & ".DatDokumenta, " & vTabelaP & ".NaplataIsplata, " & vTabelaP & ".BrojDokumenta" & _
                    " ORDER BY " & vTabelaP & ".DatDokumenta, " & vTabelaP & ".Sifra "
            Me.cmdSpec.Text = "Dnevnik"

        End If
        If TipK = 8 Then
            ' Lists one row per distinct BrojKomitenta and SifraKomitenta pair, with columns
            ' renamed through the bracketed aliases.
            strSql = "SELECT  " & vTabelaP & ".BrojKomitenta as [Broj kompenzacije], " & vTabelaP & ".SifraKomitenta as [Sifra komitenta], MatKomitent.Naziv " & _
             "FROM MatKomitent ," & vTabelaP & " WHERE  " & vTabelaP & ".SifraKomitenta = MatKomitent.Sifra AND  " & vTabelaP & ".Firma = " & Val(CStr(vlngSIFRA_FIRME)) & " GROUP BY  " & vTabelaP & ".BrojKomitenta, " & vTabelaP & ".SifraKomitenta, MatKomitent.Naziv"
        End If
        If TipK = 9 Then
            ' Has no COUNT column; the grouping returns each distinct document row together with
            ' its BrojDokDrugi.
            strSql = "SELECT  " & vTabelaP & ".BrojDokumenta," & vTabelaP & ".Vp ," & vTabelaP & ".BrojDokDrugi , " & _
                    vTabelaP & ".SifKomitenta, MatKomitent.Naziv, " & _
            vTabelaP & ".DatDokumenta FROM MatKomitent,  " & vTabelaP & " WHERE  " & vTabelaP & ".SifKomitenta = MatKomitent.Sifra AND  " & vTabelaP & ".Firma = " & Val(CStr(vlngSIFRA_FIRME)) & " AND  " & vTabelaP & ".Magacin = " & Val(CStr(vlngSIFRA_RAC)) & " GROUP BY  " & vTabelaP & ".BrojDokumenta, " & vTabelaP & ".Vp, " & vTabelaP & ".BrojDokDrugi , " & vTabelaP & ".SifKomitenta, MatKomitent.Naziv, " & vTabelaP & ".DatDokumenta"
        End If

        If TipK = 10 Then
            ' BrojDokDrugi is shown under the alias Vraceno and is part of the grouping, so
            ' documents differing only in that value show as separate rows.
            strSql = "SELECT  " & vTabelaP & ".BrojDokumenta, " & vTabelaP & ".SifKomitenta, MatKomitent.Naziv, " & vTabelaP & ".DatDokumenta, " & vTabelaP & ".BrojDokDrugi as Vraceno, COUNT(*) as Redova FROM MatKomitent,  " & vTabelaP & " WHERE  " & vTabelaP & ".SifKomitenta = MatKomitent.Sifra AND  " & vTabelaP & ".Firma = " & Val(CStr(vlngSIFRA_FIRME)) & " AND  " & vTabelaP & ".Magacin = " & Val(CStr(vlngSIFRA_RAC)) & " GROUP BY  " & vTabelaP & ".BrojDokumenta, " & vTabelaP & ".SifKomitenta, MatKomitent.Naziv, " & vTabelaP & ".DatDokumenta, " & vTabelaP & ".BrojDokDrugi"
        End If


        CitajTabelu(Me.myTable10, strSql, " ")
        ' Read right after the load, so the enable and disable step at the end reflects the rows
        ' of this query.
        BrojRedova = BrojRedovaW
        Me.DataGridView1.RowHeadersVisible = False
        Me.DataGridView1.DataSource = Me.myTable10

        ' The default order puts the highest value of the first column on top; the branches below
        ' replace this sort for TipK 7 and TipK 3.
        DataGridView1.Sort(DataGridView1.Columns(0), System.ComponentModel.ListSortDirection.Descending)
        If TipK = 7 Then
            ' For TipK 7 the first column is Sifra, fixed by the query filter, so the date in
            ' column 1 decides the order instead, newest first.
            DataGridView1.Sort(DataGridView1.Columns(1), System.ComponentModel.ListSortDirection.Descending)
            DataGridView1.Columns(1).DefaultCellStyle.Format = "dd/MM/yyyy"
        End If


        Dim Ukupno_Izdvojenih As Integer
        With DataGridView1

            ' Turning off the new-row placeholder before RowCount is read keeps Ukupno_Izdvojenih
            ' equal to the data rows; otherwise the colouring loop would also visit the empty last
            ' row.
            .AllowUserToAddRows = False
            Ukupno_Izdvojenih = .RowCount
            ' These TipK values share a layout: fixed widths for the first three columns and a
            ' day/month/year format for column 3.
            If TipK = 0 Or TipK = 1 Or TipK = 4 Or TipK = 5 Or TipK = 6 Then
                .Columns(0).Width = 90
                .Columns(1).Width = 90
                .Columns(2).Width = 300
                .Columns(3).DefaultCellStyle.Format = "dd/MM/yyyy"
            End If
            If TipK = 8 Then
                .Columns(2).Width = 300
            End If
            If TipK = 3 Then
                .Columns(0).Width = 40
                .Columns(1).Width = 40
                .Columns(2).Width = 170
                .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.BottomRight
                .Columns(2).DefaultCellStyle.Format = "#,##0.00"
                .Columns(3).Width = 170
                .Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.BottomRight
                .Columns(3).DefaultCellStyle.Format = "#,##0.00"
                .Columns(4).DefaultCellStyle.Format = "dd/MM/yyyy"
                ' Re-sorts by MIN(DatumNal), replacing the earlier column 0 sort, so the newest
                ' orders come first.
                .Sort(.Columns(4), System.ComponentModel.ListSortDirection.Descending)


            End If
            If TipK = 2 Then
                .Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.BottomRight
                .Columns(0).Width = 40
                .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.BottomRight
                .Columns(1).Width = 50
                .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.BottomRight
                .Columns(2).DefaultCellStyle.Format = "#,##0.00"
                .Columns(2).Width = 170
                .Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.BottomRight
                .Columns(3).DefaultCellStyle.Format = "#,##0.00"
                .Columns(3).Width = 170
                .Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.BottomRight
                .Columns(4).DefaultCellStyle.Format = "#,##0.00"
                .Columns(4).Width = 170
                ' Only the frmGkNalog list highlights rows: any order whose Razlika (column 4) is
                ' not zero is painted red, so 100 against 80 turns red while 80 against 80 stays
                ' normal.
                If NazivFormeGrid.Name = "frmGkNalog" Then
                    Dim i As Integer
                    For i = 0 To Ukupno_Izdvojenih - 1
                        If .Rows(i).Cells(4).Value <> 0 Then
                            .Rows(i).DefaultCellStyle.BackColor = Color.Red
                            ' The selection colour is set too, so a highlighted row stays red
                            ' while it is the current row.
                            .Rows(i).DefaultCellStyle.SelectionBackColor = Color.Red
                        End If
                    Next

                End If

            End If



        End With
        DataGridView1.Refresh()

        ' When the query returns no rows, only cmdUnos and cmdKraj remain usable, so nothing can
        ' be edited or printed from an empty list.
        If BrojRedova > 0 Then
            DataGridView1.Enabled = True
            cmdIspravka.Enabled = True
            cmdStampa.Enabled = True
            cmdSpec.Enabled = True

        Else
            DataGridView1.Enabled = False
            cmdIspravka.Enabled = False
            cmdStampa.Enabled = False
            cmdSpec.Enabled = False

        End If
        ' Focus goes to the new-entry button, so Enter right after opening starts a new document.
        Me.cmdUnos.Focus()

    End Sub
    Private Sub DataGridView1_CellEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellEnter
        ' Keeps the last entered cell's arguments in the shared Ee; cmdIspravka reads the row from
        ' there, which is why a double-click edits the row that the first click entered.
        Ee = e

    End Sub
    ''' <summary>
    ''' A single click only records the first column's value as the current choice; it does not open
    ''' any form.
    ''' </summary>
    Private Sub DataGridView1_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellClick
 

        inde = 0
        inde = e.RowIndex
        ' Clicking a column header reports RowIndex -1, which is rejected here before the row
        ' lookup.
        If inde < 0 Then Exit Sub
        SadrzajCelije = DataGridView1.Rows(inde).Cells(0).Value
        IzabranaSifra = SadrzajCelije


    End Sub
    Private Sub DataGridView1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DataGridView1.KeyDown
        ' Only Enter on an existing current cell is recorded, so KeyUp has a valid row to read.
        If e.KeyCode = Keys.Enter AndAlso DataGridView1.CurrentCell IsNot Nothing Then RedEnter = DataGridView1.CurrentCell.RowIndex
    End Sub
    Private Sub DataGridView1_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DataGridView1.KeyUp


        If e.KeyCode = Keys.Enter Then


            inde = 0
            ' On Enter the grid may already have moved to the next row, so the row stored in
            ' KeyDown, before the move, is the row the user pressed Enter on.
            inde = RedEnter
            ' Reset straight away, so a later KeyUp that has no KeyDown of its own does not reuse
            ' an old row.
            RedEnter = -1


            If inde < 0 Then Exit Sub

            SadrzajCelije = DataGridView1.Rows(inde).Cells(0).Value
            IzabranaSifra = SadrzajCelije
        End If

    End Sub

    ''' <summary>
    ''' vIspravkaGrid False tells the form opened by Selekcija to start a new document; cmdIspravka
    ''' sets it True for an edit.
    ''' </summary>
    Private Sub cmdUnos_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdUnos.Click
        vIspravkaGrid = False
        Call Selekcija()
    End Sub
    ''' <summary>
    ''' Opens modally the default instance of the one form whose name equals NazivFormeGrid.Name. A
    ''' name matching none of these checks opens nothing, and the call returns only after the dialog
    ''' closes.
    ''' </summary>
    Private Sub Selekcija()

        If NazivFormeGrid.Name = "frmRobMedj" Then My.Forms.frmRobMedj.ShowDialog()
        If NazivFormeGrid.Name = "frmRobIntRac" Then My.Forms.frmRobIntRac.ShowDialog()
        If NazivFormeGrid.Name = "frmROBKalM" Then My.Forms.frmROBKalM.ShowDialog()
        If NazivFormeGrid.Name = "frmRobKalMKom" Then My.Forms.frmRobKalMKom.ShowDialog()
        If NazivFormeGrid.Name = "frmROBKalV" Then My.Forms.frmROBKalV.ShowDialog()
        If NazivFormeGrid.Name = "frmGkNalog" Then My.Forms.frmGkNalog.ShowDialog()
        If NazivFormeGrid.Name = "frmRobPrijemnice" Then My.Forms.frmRobPrijemnice.ShowDialog()
        If NazivFormeGrid.Name = "frmRobTros" Then My.Forms.frmRobTros.ShowDialog()
        If NazivFormeGrid.Name = "frmRobTrebovanja" Then My.Forms.frmRobTrebovanja.ShowDialog()
        If NazivFormeGrid.Name = "frmRobOstalo" Then My.Forms.frmRobOstalo.ShowDialog()
        If NazivFormeGrid.Name = "frmRobOstaloM" Then My.Forms.frmRobOstaloM.ShowDialog()
        If NazivFormeGrid.Name = "frmRobNivelacija" Then My.Forms.frmRobNivelacija.ShowDialog()
        If NazivFormeGrid.Name = "frmRobNiveM" Then My.Forms.frmRobNiveM.ShowDialog()
        If NazivFormeGrid.Name = "frmRobFak" Then My.Forms.frmRobFak.ShowDialog()
        If NazivFormeGrid.Name = "frmRobFakKredit" Then My.Forms.frmRobFakKredit.ShowDialog()
        If NazivFormeGrid.Name = "frmFANalog" Then My.Forms.frmFANalog.ShowDialog()
        If NazivFormeGrid.Name = "frmRobPredRac" Then My.Forms.frmRobPredRac.ShowDialog()
        If NazivFormeGrid.Name = "frmRobAvans" Then My.Forms.frmRobAvans.ShowDialog()
        If NazivFormeGrid.Name = "frmRobFakUsluga" Then My.Forms.frmRobFakUsluga.ShowDialog()
        If NazivFormeGrid.Name = "frmRobLDPU" Then My.Forms.frmRobLDPU.ShowDialog()
        If NazivFormeGrid.Name = "frmRobIZP" Then My.Forms.frmRobIZP.ShowDialog()
        If NazivFormeGrid.Name = "frmRobPazar" Then My.Forms.frmRobPazar.ShowDialog()
        If NazivFormeGrid.Name = "frmRobPopis" Then My.Forms.frmRobPopis.ShowDialog()
        If NazivFormeGrid.Name = "frmRobPazarProd" Then My.Forms.frmRobPazarProd.ShowDialog()
        If NazivFormeGrid.Name = "frmRobAvansUsluga" Then My.Forms.frmRobAvansUsluga.ShowDialog()
        If NazivFormeGrid.Name = "frmMagPri" Then My.Forms.frmMagPri.ShowDialog()
        If NazivFormeGrid.Name = "frmMagOtp" Then My.Forms.frmMagOtp.ShowDialog()
        If NazivFormeGrid.Name = "frmMagOst" Then My.Forms.frmMagOst.ShowDialog()
        If NazivFormeGrid.Name = "frmGkNalogBlagajna" Then My.Forms.frmGkNalogBlagajna.ShowDialog()
        If NazivFormeGrid.Name = "frmKompenzacija" Then My.Forms.frmKompenzacija.ShowDialog()
        If NazivFormeGrid.Name = "frmRobKirFak" Then My.Forms.frmRobKirFak.ShowDialog()
        If NazivFormeGrid.Name = "frmRobFakNeKupac" Then My.Forms.frmRobFakNeKupac.ShowDialog()
        If NazivFormeGrid.Name = "frmRobFakInos" Then My.Forms.frmRobFakInos.ShowDialog()
        If NazivFormeGrid.Name = "frmRobFakKO" Then My.Forms.frmRobFakKO.ShowDialog()
        If NazivFormeGrid.Name = "frmRobFakOBRACUN" Then My.Forms.frmRobFakOBRACUN.ShowDialog()
        If NazivFormeGrid.Name = "frmRobOtp" Then My.Forms.frmRobOtp.ShowDialog()
    End Sub

    ''' <summary>
    ''' DugmeUGridu True marks a print started from this button; cmdSpec sets it False. Vd stays 0
    ''' except for the two order forms below.
    ''' </summary>
    Private Sub cmdStampa_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdStampa.Click
        StampaIzGrida = True
        DugmeUGridu = True
        Vd = 0
        
        ' frmGkNalog and frmFANalog pass Vd 99999 to the shared print dialog; every other document
        ' form prints with Vd 0.
        If NazivFormeGrid.Name = "frmGkNalog" Then
            Vd = 99999
            My.Forms.frmRobStampaDok.ShowDialog()
        End If
        If NazivFormeGrid.Name = "frmFANalog" Then
            Vd = 99999
            My.Forms.frmRobStampaDok.ShowDialog()
        End If
        If NazivFormeGrid.Name = "frmRobMedj" Then My.Forms.frmRobStampaDok.ShowDialog()
        If NazivFormeGrid.Name = "frmRobIntRac" Then My.Forms.frmRobStampaDok.ShowDialog()
        If NazivFormeGrid.Name = "frmROBKalM" Then My.Forms.frmRobStampaDok.ShowDialog()
        If NazivFormeGrid.Name = "frmRobKalMKom" Then My.Forms.frmRobStampaDok.ShowDialog()
        If NazivFormeGrid.Name = "frmROBKalV" Then My.Forms.frmRobStampaDok.ShowDialog()
        If NazivFormeGrid.Name = "frmRobPrijemnice" Then My.Forms.frmRobStampaDok.ShowDialog()
        If NazivFormeGrid.Name = "frmRobTros" Then My.Forms.frmRobStampaDok.ShowDialog()
        If NazivFormeGrid.Name = "frmRobTrebovanja" Then My.Forms.frmRobStampaDok.ShowDialog()
        If NazivFormeGrid.Name = "frmRobOstalo" Then My.Forms.frmRobStampaDok.ShowDialog()
        If NazivFormeGrid.Name = "frmRobOstaloM" Then My.Forms.frmRobStampaDok.ShowDialog()
        If NazivFormeGrid.Name = "frmRobNivelacija" Then My.Forms.frmRobStampaDok.ShowDialog()
        If NazivFormeGrid.Name = "frmRobNiveM" Then My.Forms.frmRobStampaDok.ShowDialog()
        If NazivFormeGrid.Name = "frmRobFak" Then My.Forms.frmRobStampaDok.ShowDialog()
        If NazivFormeGrid.Name = "frmRobFakInos" Then My.Forms.frmRobStampaDok.ShowDialog()
        If NazivFormeGrid.Name = "frmRobPredRac" Then My.Forms.frmRobStampaDok.ShowDialog()
        If NazivFormeGrid.Name = "frmRobAvans" Then My.Forms.frmRobStampaDok.ShowDialog()
        If NazivFormeGrid.Name = "frmRobAvansUsluga" Then My.Forms.frmRobStampaDok.ShowDialog()
        If NazivFormeGrid.Name = "frmRobFakUsluga" Then My.Forms.frmRobStampaDok.ShowDialog()
        If NazivFormeGrid.Name = "frmRobIZP" Then My.Forms.frmRobStampaDok.ShowDialog()
        If NazivFormeGrid.Name = "frmRobLDPU" Then My.Forms.frmRobStampaDok.ShowDialog()
        If NazivFormeGrid.Name = "frmRobPazar" Then My.Forms.frmRobStampaDok.ShowDialog()
        If NazivFormeGrid.Name = "frmRobPopis" Then My.Forms.frmRobStampaDok.ShowDialog()
        If NazivFormeGrid.Name = "frmRobPazarProd" Then My.Forms.frmRobStampaDok.ShowDialog()
        If NazivFormeGrid.Name = "frmMagPri" Then My.Forms.frmRobStampaDok.ShowDialog()
        If NazivFormeGrid.Name = "frmMagOtp" Then My.Forms.frmRobStampaDok.ShowDialog()
        If NazivFormeGrid.Name = "frmMagOst" Then My.Forms.frmRobStampaDok.ShowDialog()
        If NazivFormeGrid.Name = "frmRobKirFak" Then My.Forms.frmRobStampaDok.ShowDialog()
        If NazivFormeGrid.Name = "frmRobFakNeKupac" Then My.Forms.frmRobStampaDok.ShowDialog()
        ' The frmGkNalogBlagajna list prints through its own dialog, with both shared numbers
        ' cleared beforehand.
        If NazivFormeGrid.Name = "frmGkNalogBlagajna" Then
            vBrojNaloga = 0
            vBrojDokumenta = 0
            My.Forms.frmGkBlaNalog.ShowDialog()
        End If
        If NazivFormeGrid.Name = "frmKompenzacija" Then
            vIspravkaGrid = True
            ' Reads the grid's current row, so the printed document is the one shown as selected.
            If Me.DataGridView1.CurrentRow Is Nothing Then Exit Sub
            inde = Me.DataGridView1.CurrentRow.Index
            vBrojDokumenta = Me.DataGridView1.Rows(inde).Cells(0).Value
            My.Forms.frmKompenzacijaStampa.ShowDialog()
        End If
        If NazivFormeGrid.Name = "frmRobFakKO" Then My.Forms.frmRobStampaDok.ShowDialog()
        If NazivFormeGrid.Name = "frmRobFakOBRACUN" Then My.Forms.frmRobStampaDok.ShowDialog()
        If NazivFormeGrid.Name = "frmRobOtp" Then My.Forms.frmRobStampaDok.ShowDialog()

    End Sub

    ''' <summary>
    ''' Opens a summary print: frmGkNalogBlagajna gets frmGkBlaDnevnik, and every other list uses
    ''' frmRobStampaDok, with Vd 99999 only for frmGkNalog.
    ''' </summary>
    Private Sub cmdSpec_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdSpec.Click
        StampaIzGrida = True
        DugmeUGridu = False
        Vd = 0
        If NazivFormeGrid.Name = "frmGkNalog" Then Vd = 99999
        If NazivFormeGrid.Name = "frmGkNalogBlagajna" Then
            My.Forms.frmGkBlaDnevnik.ShowDialog()
        Else
            My.Forms.frmRobStampaDok.ShowDialog()
        End If
    End Sub
    Private Sub cmdKraj_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdKraj.Click
        Me.Close()

    End Sub

    ''' <summary>
    ''' Passes the form to CloseMinForma first, then disposes it, so each opening of this grid
    ''' starts from a fresh instance and Load runs again.
    ''' </summary>
    Private Sub frmGridDok_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Call CloseMinForma(Me)
        Me.Dispose()
    End Sub


    Private Sub DataGridView1_CellDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellDoubleClick

        ' Reuses the edit button's handler; the row is taken from Ee, not from this event's
        ' arguments.
        cmdIspravka_Click(sender, e)

    End Sub

    ''' <summary>
    ''' Copies the chosen row into the shared numbers, then opens the matching entry form in edit
    ''' mode.
    ''' </summary>
    Private Sub cmdIspravka_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdIspravka.Click
        inde = 0
        ' Ee holds the last entered cell, so the row edited is the grid's current row rather than
        ' whatever row was clicked last.
        inde = Ee.RowIndex
        If inde < 0 Then Exit Sub


        ' The TipK 7 query lists Sifra, DatDokumenta, NaplataIsplata and BrojDokumenta, so Sifra,
        ' NaplataIsplata and BrojDokumenta are read from columns 0, 2 and 3.
        If TipK = 7 Then
            vSifBlag = Me.DataGridView1.Rows(inde).Cells(0).Value
            vBrojDokumenta = Me.DataGridView1.Rows(inde).Cells(3).Value
            vBrojNaloga = Me.DataGridView1.Rows(inde).Cells(2).Value

        Else
            vBrojDokumenta = Me.DataGridView1.Rows(inde).Cells(0).Value
            ' Val reads only a leading number, so 12 gives 12 and text that does not start with a
            ' digit gives 0, before CInt stores it.
            vBrojNaloga = CInt(Val(Me.DataGridView1.Rows(inde).Cells(1).Value))
        End If

        vIspravkaGrid = True
        Call Selekcija()
    End Sub

    Private Sub frmGridDok_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' Called on every resize, including minimise and restore, and given this form.
        MinMaxForma(Me)
    End Sub


End Class
