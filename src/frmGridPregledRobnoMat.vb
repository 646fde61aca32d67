' Shows stock and value totals per account and article for the current firm and warehouse in a
' grid, and opens detail dialogs for the row the user picks. NaGrid builds and runs the grouped
' query, binds the result and enables or disables the action buttons. It runs on first activation
' and whenever cmdPrikazi is clicked. The click, double-click and Enter handlers store the chosen
' row's account and article codes in two fields. cmdKartica and cmdStanje read those fields, and
' UzmiPrvi fills them from the last entered cell when nothing has been chosen yet.
Option Explicit On
Imports System.Data
Imports System.Data.OleDb


Public Class frmGridPregledRobnoMat
    Dim BrojRedova As Integer

    Dim myTable10 As New DataTable
    Dim Tip1 As New ToolTip
    ''' <summary>
    ''' Selected account and article codes. NaGrid clears both on every reload, so a selection never
    ''' survives a refresh.
    ''' </summary>
    Private IzabranaSifraKonto As String
    Private IzabranaSifraArtikal As String
    Dim Dodatak As String
    Private vstrChar As String
    ''' <summary>
    ''' True from Load until the first Activated event, so the grid is filled only once by
    ''' activation and not again each time a dialog closes and the form regains focus.
    ''' </summary>
    Dim Prvi As Boolean
    ''' <summary>
    ''' Row captured on Enter KeyDown; -1 means no capture is pending.
    ''' </summary>
    Private RedPreEntera As Integer = -1


    Private Sub frmGridPregledRobnoMat_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim Tabela As New DataTable

        Tip1.SetToolTip(DataGridView1, "strSQL")
        Prvi = True

    End Sub

    Private Sub frmGridPregledRobnoMat_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        If Prvi = True Then
            Prvi = False
            NaGrid()
        End If
    End Sub
    Private Sub NaGrid()
        Me.Cursor = Cursors.WaitCursor

        ' Optional name filter. Single quotes are doubled so the typed text stays inside the SQL
        ' literal, for example a'b becomes a''b.
        If Len(TextBox1.Text) <> 0 Then
            Dodatak = "  AND MatArtikla.Naziv LIKE '%" & Replace(TextBox1.Text, "'", "''") & "%' "
        Else
            Dodatak = ""
        End If

        ' The filter box is emptied after use, so the next cmdPrikazi shows all articles unless
        ' text is typed again.
        TextBox1.Text = ""

        ' Groups by account and article, joining on both article code and Sifarnik/Firma. Stanje
        ' is the summed Ulaz minus Izlaz: rows 10/4 and 5/0 give SumUlaz 15, SumIzlaz 4, Stanje
        ' 11. Saldo does the same with Duguje and Potrazuje.
        strSQL = "SELECT RobKartica.Konto, RobKartica.SifArtikla, MatArtikla.Naziv, MatArtikla.Jm, Sum(RobKartica.Ulaz) AS SumUlaz, " & _
        "Sum(RobKartica.Izlaz) AS SumIzlaz, Sum([RobKartica].[Ulaz]-[RobKartica].[Izlaz]) AS Stanje, Sum(RobKartica.Duguje) AS SumDuguje, " & _
                "Sum(RobKartica.Potrazuje) AS SumPotrazuje, Sum([RobKartica].[Duguje]-[RobKartica].[Potrazuje]) AS Saldo " & _
                "FROM RobKartica INNER JOIN MatArtikla ON (RobKartica.SifArtikla = MatArtikla.Sifra) AND (RobKartica.Sifarnik = MatArtikla.Firma) " & _
        "WHERE RobKartica.Firma =" & vlngSIFRA_FIRME & " AND  RobKartica.Magacin = " & vlngSIFRA_RAC & " " & Dodatak & _
        "GROUP BY RobKartica.Konto, RobKartica.SifArtikla, MatArtikla.Naziv, MatArtikla.Jm"

        CitajTabelu(myTable10, strSQL, " ")

        ' BrojRedovaW is read right after CitajTabelu, and its value alone decides which branch
        ' below runs.
        BrojRedova = BrojRedovaW


        If BrojRedova > 0 Then
            cmdKartica.Enabled = True
            cmdStanje.Enabled = True
            cmdLager.Enabled = True
            DataGridView1.Enabled = True
            cmdPrikazi.Enabled = True
        Else
            DataGridView1.Enabled = False
            cmdKartica.Enabled = False
            cmdStanje.Enabled = False
            cmdLager.Enabled = False
            IzabranaSifraKonto = ""
            IzabranaSifraArtikal = ""
            ' The empty-result branch leaves early, so it must restore the cursor itself. The grid
            ' keeps whatever it showed before but is disabled.
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        DataGridView1.RowHeadersVisible = False

        DataGridView1.AllowUserToAddRows = False
        DataGridView1.DataSource = myTable10

        ' Column 0 is Konto, so rows are ordered by account.
        DataGridView1.Sort(DataGridView1.Columns(0), System.ComponentModel.ListSortDirection.Ascending)

        ' Columns 4 to 9 are the six summed values in query order, right-aligned with two decimals
        ' and group separators, for example 1234.5 shows as 1,234.50.
        DataGridView1.Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.BottomRight
        DataGridView1.Columns(4).DefaultCellStyle.Format = "#,##0.00"

        DataGridView1.Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.BottomRight
        DataGridView1.Columns(5).DefaultCellStyle.Format = "#,##0.00"

        DataGridView1.Columns(6).DefaultCellStyle.Alignment = DataGridViewContentAlignment.BottomRight
        DataGridView1.Columns(6).DefaultCellStyle.Format = "#,##0.00"

        DataGridView1.Columns(7).DefaultCellStyle.Alignment = DataGridViewContentAlignment.BottomRight
        DataGridView1.Columns(7).DefaultCellStyle.Format = "#,##0.00"

        DataGridView1.Columns(8).DefaultCellStyle.Alignment = DataGridViewContentAlignment.BottomRight
        DataGridView1.Columns(8).DefaultCellStyle.Format = "#,##0.00"

        DataGridView1.Columns(9).DefaultCellStyle.Alignment = DataGridViewContentAlignment.BottomRight
        DataGridView1.Columns(9).DefaultCellStyle.Format = "#,##0.00"

        DataGridView1.AutoResizeColumns()
        DataGridView1.Refresh()

        IzabranaSifraArtikal = ""
        IzabranaSifraKonto = ""
        Me.Cursor = Cursors.Default

    End Sub

    Private Sub cmdPrikazi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrikazi.Click
        NaGrid()
    End Sub

    Private Sub DataGridView1_CellEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellEnter
        ' Saves the last entered cell's event args. KeyUp and UzmiPrvi use them when no row has
        ' been picked explicitly.
        Ee = e
    End Sub

    Private Sub DataGridView1_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellClick

        inde = 0
        inde = e.RowIndex

        ' RowIndex is -1 for header clicks, which carry no data row.
        If inde < 0 Then
            Exit Sub
        End If


        ' Cells 0 and 1 are Konto and SifArtikla, in the order of the SELECT list.
        SadrzajCelije = DataGridView1.Rows(inde).Cells(0).Value
        IzabranaSifraKonto = SadrzajCelije
        IzabranaSifraArtikal = DataGridView1.Rows(inde).Cells(1).Value


    End Sub
    Private Sub DataGridView1_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellDoubleClick

        inde = 0
        inde = e.RowIndex

        If inde < 0 Then
            Exit Sub
        End If


        SadrzajCelije = DataGridView1.Rows(inde).Cells(0).Value
        IzabranaSifraKonto = SadrzajCelije
        IzabranaSifraArtikal = DataGridView1.Rows(inde).Cells(1).Value


        ' A double-click records the row and then opens the card dialog directly.
        cmdKartica_Click(Nothing, Nothing)

    End Sub


    Private Sub DataGridView1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DataGridView1.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Read on KeyDown because by KeyUp the grid has usually moved the current cell to the
            ' next row.
            RedPreEntera = DataGridView1.CurrentCellAddress.Y
        End If
    End Sub

    Private Sub DataGridView1_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DataGridView1.KeyUp
        If e.KeyCode = Keys.Enter Then
            inde = 0
            ' The row where Enter was pressed is taken in KeyDown, before the grid moves. When
            ' KeyDown did not reach the grid, Ee already points one row below that row.
            If RedPreEntera >= 0 Then
                inde = RedPreEntera
            Else
                inde = Ee.RowIndex - 1
            End If
            ' The capture is used once, so a later Enter with no KeyDown falls back to Ee.
            RedPreEntera = -1
            If inde < 0 Then
                Exit Sub
            End If


            SadrzajCelije = DataGridView1.Rows(inde).Cells(0).Value
            IzabranaSifraKonto = SadrzajCelije
            IzabranaSifraArtikal = DataGridView1.Rows(inde).Cells(1).Value

        End If

    End Sub

    Private Sub cmdKartica_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdKartica.Click

        ' Fills the selection from the current cell when the user has not clicked a row, so the
        ' dialog receives codes.
        UzmiPrvi()
        frmRobKarticaSif.T1.Text = IzabranaSifraKonto
        frmRobKarticaSif.T8.Text = IzabranaSifraArtikal
        frmRobKarticaSif.ShowDialog()


    End Sub
    Private Sub UzmiPrvi()
        Try
            ' Runs only when no account is chosen. A chosen account is never overwritten here.
            If IzabranaSifraKonto = "" Then
                inde = 0
                inde = Ee.RowIndex

                If inde < 0 Then
                    Exit Sub
                End If

                IzabranaSifraArtikal = DataGridView1.Rows(inde).Cells(1).Value
                SadrzajCelije = DataGridView1.Rows(inde).Cells(0).Value

                ' Both codes must be non-empty before the account is stored. Otherwise
                ' IzabranaSifraKonto stays empty, although the article code read above has already
                ' been assigned.
                If SadrzajCelije = "" Or IzabranaSifraArtikal = "" Then
                    Exit Sub
                End If
                IzabranaSifraKonto = SadrzajCelije

            End If


        Catch ex As Exception
            ' Any failure, for example Ee still Nothing because no cell was entered, clears both
            ' codes, so the card opens with empty fields rather than mixed values.
            IzabranaSifraKonto = ""
            IzabranaSifraArtikal = ""
        End Try
    End Sub


    Private Sub cmdStanje_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdStanje.Click

        TipK = 10
        ' Only the account code is passed to the stock dialog; the article selection is not used
        ' here.
        frmRobStanjeSif.T2.Text = IzabranaSifraKonto
        frmRobStanjeSif.ShowDialog()


    End Sub

    Private Sub cmdLager_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdLager.Click
        ' Lager opens without any of this form's selection.
        frmRobLagerL.ShowDialog()
    End Sub


    Private Sub frmGridPregledRobnoMat_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        CloseMinForma(Me)
        Dispose()

    End Sub

    Private Sub frmGridPregledRobnoMat_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        MinMaxForma(Me)

    End Sub


    Private Sub cmdKraj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdKraj.Click
        Close()
    End Sub

End Class
