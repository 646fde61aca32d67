''' <summary>
''' Shows a per-account summary of general-ledger postings for the current company and opens report
''' dialogs for the account the user picks. The grid is filled once, on the first activation, from a
''' grouped query. Clicks and Enter keystrokes store the first-column account code in
''' IzabranaSifraKonto. Each activation clears that code, so UzmiPrvi falls back to the last entered
''' cell (kept in Ee by CellEnter) before the card or journal dialogs open. The card dialog gets the
''' code through its T1 and T2 text boxes, with TipK set to 1, 2 or 3 to choose the dialog's report.
''' </summary>
Public Class frmGridPregledGk
    Dim BrojRedova As Integer
    Dim BrojRedova1 As Integer
    Dim myTable10 As New DataTable
    Dim myTable1 As New DataTable
    Dim Tip1 As New ToolTip()
    Dim NazForme As String
    Dim IzabranaSifraKonto As String
    Dim IzabranaSifraIzvestaj As String
    Dim Dodatak As String
    Dim vstrChar As String
    Dim Prvi As Boolean
    ''' <summary>
    ''' -1 means no Enter row is waiting; PreviewKeyDown sets it and KeyUp uses it and then resets
    ''' it.
    ''' </summary>
    Dim RedPreEntera As Integer = -1
    
    Private Sub frmGridPregledGk_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim myTable5 As New DataTable

        Tip1.SetToolTip(DataGridView1, "strSQL")
        Prvi = True

    End Sub

  
    Private Sub frmGridPregledGk_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated


        ' The query is rebuilt on every activation but only run while Prvi is True. Saldo is the
        ' summed difference per account, so Dug 1500 and Pot 250.5 give 1249.5.
        strSQL = "SELECT GkKartica.Konto, MatKonto.Naziv, Sum(GkKartica.Dug) AS Duguje, Sum(GkKartica.Pot) AS Potrazuje, Sum([GkKartica].[Dug]-[GkKartica].[Pot]) AS Saldo" & _
                    " FROM GkKartica INNER JOIN MatKonto ON GkKartica.Konto = MatKonto.Sifra" & _
                    " WHERE GkKartica.Firma = " & vlngSIFRA_FIRME & _
                    " GROUP BY GkKartica.Konto, MatKonto.Naziv"

        ' Prvi limits the load to the first activation, so returning from a dialog does not query
        ' the database again.
        If Prvi Then
            Prvi = False
            Me.Cursor = Cursors.WaitCursor
            CitajTabelu(myTable10, strSQL, " ")
            ' The count in BrojRedovaW after CitajTabelu decides the next step. With no rows, the
            ' method leaves before binding, so the grid stays disabled and empty.
            BrojRedova = BrojRedovaW
            If BrojRedova > 0 Then
                cmdKartica.Enabled = True
                cmdStanje.Enabled = True
                cmdZakljucniList.Enabled = True
                cmdDnevnik.Enabled = True

                DataGridView1.Enabled = True
            Else
                DataGridView1.Enabled = False

                IzabranaSifraKonto = ""
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
            DataGridView1.RowHeadersVisible = False
            DataGridView1.AllowUserToAddRows = False
            DataGridView1.DataSource = myTable10
            ' Column 0 is Konto, so rows are ordered by account code.
            DataGridView1.Sort(Me.DataGridView1.Columns(0), System.ComponentModel.ListSortDirection.Ascending)
            DataGridView1.Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.BottomRight
            ' Columns 2 to 4 are Duguje, Potrazuje and Saldo in SELECT order. Under a
            ' comma-grouping culture, 1249.5 shows as 1,249.50.
            DataGridView1.Columns(2).DefaultCellStyle.Format = "#,##0.00"
            DataGridView1.Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.BottomRight
            DataGridView1.Columns(3).DefaultCellStyle.Format = "#,##0.00"

            DataGridView1.Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.BottomRight
            DataGridView1.Columns(4).DefaultCellStyle.Format = "#,##0.00"
            DataGridView1.AutoResizeColumns()
            Me.Cursor = Cursors.Default
            DataGridView1.Refresh()
        End If
        ' Runs on every activation, so a choice made before a dialog opened is dropped and must be
        ' made again.
        IzabranaSifraKonto = ""

    End Sub


    Private Sub DataGridView1_CellEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellEnter
        Ee = e
    End Sub

    Private Sub DataGridView1_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellClick
        inde = 0
        inde = e.RowIndex
        ' A header click gives RowIndex -1, which must not index Rows.
        If inde < 0 Then
            Exit Sub
        End If
        SadrzajCelije = DataGridView1.Rows(inde).Cells(0).Value
        IzabranaSifraKonto = SadrzajCelije
    End Sub
    Private Sub DataGridView1_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellDoubleClick
        inde = 0
        inde = e.RowIndex
        If inde < 0 Then
            Exit Sub
        End If
        SadrzajCelije = DataGridView1.Rows(inde).Cells(0).Value
        IzabranaSifraIzvestaj = SadrzajCelije
        cmdKartica_Click(Nothing, Nothing)
    End Sub


    Private Sub DataGridView1_PreviewKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.PreviewKeyDownEventArgs) Handles DataGridView1.PreviewKeyDown
        If e.KeyCode = Keys.Enter AndAlso DataGridView1.CurrentCell IsNot Nothing Then
            ' This reads the row before the grid's own Enter handling moves the current cell.
            RedPreEntera = DataGridView1.CurrentCell.RowIndex
        End If
    End Sub

    Private Sub DataGridView1_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DataGridView1.KeyUp
        If e.KeyCode = Keys.Enter Then
            inde = 0
            ' The confirmed row is noted before Enter moves the current cell down, which it does
            ' not do on the last row; without it, the row above the current cell is taken.
            If RedPreEntera >= 0 Then inde = RedPreEntera Else inde = Ee.RowIndex - 1
            ' The reset stops a later Enter from reusing an old row.
            RedPreEntera = -1
            If inde < 0 Then
                Exit Sub
            End If
            SadrzajCelije = DataGridView1.Rows(inde).Cells(0).Value
            IzabranaSifraKonto = SadrzajCelije

        End If
    End Sub


    Private Sub cmdKartica_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdKartica.Click
        UzmiPrvi()
        TipK = 1

        ' The same code is put in both text boxes, so the dialog gets a one-account range.
        frmGkKarticaSif.T1.Text = IzabranaSifraKonto
        frmGkKarticaSif.T2.Text = IzabranaSifraKonto

        frmGkKarticaSif.ShowDialog()

    End Sub
    Private Sub UzmiPrvi()
        Try
            ' This runs only when no row was chosen since the last activation. It then uses the
            ' last entered cell. If no cell was ever entered, or the lookup fails, the Catch
            ' leaves the selection empty.
            If IzabranaSifraKonto = "" Then
                inde = 0
                inde = Ee.RowIndex
                If inde < 0 Then
                    Exit Sub
                End If
                SadrzajCelije = DataGridView1.Rows(inde).Cells(0).Value
                ' An empty first cell leaves the selection empty instead of storing it.
                If SadrzajCelije = Nothing Then
                    Exit Sub
                End If
                IzabranaSifraKonto = SadrzajCelije
                
            End If
        Catch ex As Exception
            IzabranaSifraKonto = ""
        End Try

    End Sub
    Private Sub cmdStanje_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdStanje.Click
        ' Stanje and ZakljucniList only set TipK, and they leave T1 and T2 as the dialog had them.
        TipK = 2

        frmGkKarticaSif.ShowDialog()
    End Sub

    Private Sub cmdZakljucniList_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdZakljucniList.Click
        TipK = 3

        frmGkKarticaSif.ShowDialog()
    End Sub

    Private Sub cmdDnevnik_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdDnevnik.Click
        ' This fills IzabranaSifraKonto, but nothing here passes it to the journal dialog.
        UzmiPrvi()

        frmGkStampaDnevnika.ShowDialog()

    End Sub


    Private Sub frmGridPregledGk_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        CloseMinForma(Me)
        Me.Dispose()

    End Sub

    Private Sub frmGridPregledGk_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        MinMaxForma(Me)
    End Sub

    Private Sub cmdKraj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdKraj.Click
        Close()
    End Sub
End Class
