''' <summary>
''' Lists the current company's accounts that have balance records in one grid. When an account is
''' picked, it fills a second grid with per-partner debit, credit and balance totals for that
''' account. Activation loads the account list once, and a click or Enter in the first grid stores
''' the account code and rebuilds the second grid through GridIzvestaj. Picks in the second grid
''' store a partner code, which the report and dialog buttons read. UzmiPrvi falls back to that
''' grid's current row when no partner has been picked. The partner code is cleared whenever the
''' account changes or the form is activated, so a partner from an earlier account never reaches a
''' report.
''' </summary>
Public Class frmGridPregledIzvestaji
    Dim BrojRedova As Integer
    Dim BrojRedova1 As Integer
    Dim myTable10 As New DataTable
    Dim myTable1 As New DataTable
    Dim Tip1 As New ToolTip
    Dim IzabranaSifraKonto As String
    Dim IzabranaSifraIzvestaj As String
    Dim Dodatak As String
    Dim vstrChar As String
    ''' <summary>
    ''' True until the first activation, so the account query runs once and not again each time
    ''' focus returns, for example after a report dialog closes.
    ''' </summary>
    Dim Prvi As Boolean
    ''' <summary>
    ''' Row where Enter was pressed in the account grid, kept between KeyDown and KeyUp.
    ''' </summary>
    Dim RedKonto As Integer


    Private Sub frmGridPregledIzvestaji_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim myTable As New DataTable
        Tip1.SetToolTip(Me.DataGridView1, "strSQL")
        Prvi = True


    End Sub

    Private Sub frmGridPregledIzvestaji_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated

        ' GROUP BY collapses the many FaStanje rows per account into one row per account code and
        ' name for this company.
        strSQL = "SELECT FaStanje.Konto, MatKonto.Naziv FROM FaStanje INNER JOIN MatKonto ON FaStanje.Konto = MatKonto.Sifra WHERE(((FaStanje.Firma) = " & vlngSIFRA_FIRME & ")) GROUP BY FaStanje.Konto, MatKonto.Naziv"

        If Prvi = True Then
            Prvi = False

            Me.Cursor = Cursors.WaitCursor
            Call CitajTabelu(myTable10, strSQL, " ")
            BrojRedova = BrojRedovaW
            Me.DataGridView1.RowHeadersVisible = False
            Me.DataGridView1.AllowUserToAddRows = False
            Me.DataGridView1.DataSource = myTable10
            ' Column 0 is the account code, so accounts appear in code order.
            Me.DataGridView1.Sort(DataGridView1.Columns(0), System.ComponentModel.ListSortDirection.Ascending)
            Me.DataGridView1.AutoResizeColumns()
            Me.Cursor = Cursors.Default
            Me.DataGridView1.Refresh()

            ' An empty account list leaves the grid disabled, so no account can be picked.
            If BrojRedova > 0 Then
                Me.DataGridView1.Enabled = True
            Else
                Me.DataGridView1.Enabled = False
            End If
        End If
        ' Cleared on every activation, so the buttons fall back to the partner grid's current row
        ' until a new pick is made.
        IzabranaSifraIzvestaj = ""
    End Sub
    ''' <summary>
    ''' Rebuilds the partner grid for IzabranaSifraKonto, optionally narrowed by a partner-name
    ''' fragment typed in TextBox1.
    ''' </summary>
    Private Sub GridIzvestaj()
        Me.Cursor = Cursors.WaitCursor
        If Len(TextBox1.Text) <> 0 Then
            ' Doubling single quotes keeps a name like O'Neil a valid literal (O''Neil), and % on
            ' both sides matches the text anywhere in the name.
            Dodatak = "  AND MatKomitent.Naziv LIKE '%" & Replace(TextBox1.Text, "'", "''") & "%' "
        Else
            Dodatak = ""
        End If
        ' The filter is cleared once it is built, so it applies to this reload only.
        TextBox1.Text = ""
        ' Column order is 0 Komitent, 1 Naziv, 2 Mesto, 3 Duguje, 4 Potrazuje, 5 Saldo, 6 DatumDo,
        ' and the formatting below relies on these indexes. Saldo is debit minus credit, so 1000
        ' debit and 400 credit give 600. Grouping also by DatumDo gives one row per partner for
        ' each DatumDo value.
        strSQL = "SELECT FaStanje.SifAnal as Komitent, MatKomitent.Naziv, MatKomitent.Mesto, Sum(FaStanje.Dug) AS Duguje, Sum(FaStanje.Pot) AS Potrazuje, Sum([FaStanje].[Dug]-[FaStanje].[Pot]) AS Saldo, FaStanje.DatumDo FROM FaStanje INNER JOIN MatKomitent ON FaStanje.SifAnal = MatKomitent.Sifra WHERE(((FaStanje.Konto) = '" & Replace(IzabranaSifraKonto, "'", "''") & "') And ((FaStanje.Firma) = " & vlngSIFRA_FIRME & ")) " & Dodatak & " GROUP BY FaStanje.SifAnal, MatKomitent.Naziv, MatKomitent.Mesto, FaStanje.DatumDo"

        Call CitajTabelu1(myTable1, strSQL, " ")
        BrojRedova1 = BrojRedovaW1
        ' The report and dialog buttons need a partner row, so they are enabled only when the
        ' query returned rows.
        If BrojRedova1 > 0 Then
            cmdKartica.Enabled = True
            cmdStanje.Enabled = True
            cmdDospece.Enabled = True
        Else
            cmdKartica.Enabled = False
            cmdStanje.Enabled = False
            cmdDospece.Enabled = False
        End If
        Me.DataGridView2.RowHeadersVisible = False
        Me.DataGridView2.AllowUserToAddRows = False

        Me.DataGridView2.DataSource = myTable1

        Me.DataGridView2.AutoResizeColumns()
        Me.DataGridView2.Sort(Me.DataGridView2.Columns(0), System.ComponentModel.ListSortDirection.Ascending)


        Me.DataGridView2.Columns(0).Width = 50
        Me.DataGridView2.Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.BottomRight
        ' Money columns are right-aligned with thousands separators and two decimals, so 1234.5
        ' shows as 1,234.50.
        Me.DataGridView2.Columns(3).DefaultCellStyle.Format = "#,##0.00"
        Me.DataGridView2.Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.BottomRight
        Me.DataGridView2.Columns(4).DefaultCellStyle.Format = "#,##0.00"
        Me.DataGridView2.Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.BottomRight
        Me.DataGridView2.Columns(5).DefaultCellStyle.Format = "#,##0.00"
        Me.DataGridView2.Columns(6).DefaultCellStyle.Format = "dd/MM/yyyy"
        If BrojRedova1 > 0 Then
            Me.DataGridView2.Enabled = True
        Else
            Me.DataGridView2.Enabled = False
        End If

        Me.Cursor = Cursors.Default
    End Sub
    Private Sub DataGridView1_CellEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellEnter
        ' Keeps the last entered cell's event args for use by the keyboard handlers.
        Ee = e
    End Sub
    Private Sub DataGridView1_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellClick
        inde = 0
        inde = e.RowIndex
        ' RowIndex is -1 for a column header click, which selects no account.
        If inde < 0 Then

            Exit Sub
        End If
        ' ************************       
        SadrzajCelije = Me.DataGridView1.Rows(inde).Cells(0).Value
        IzabranaSifraKonto = SadrzajCelije
        ' A new account invalidates any partner picked under the previous one.
        IzabranaSifraIzvestaj = ""
        GridIzvestaj()

    End Sub
    Private Sub DataGridView1_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles DataGridView1.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Records the row on KeyDown, because Enter can move the current cell down one row
            ' before KeyUp fires.
            RedKonto = Me.DataGridView1.CurrentCellAddress.Y
        End If
    End Sub
    Private Sub DataGridView1_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DataGridView1.KeyUp
        If e.KeyCode = Keys.Enter Then
            inde = 0
            ' Pressing Enter may move the current cell one row down before KeyUp fires, so the row
            ' where Enter was pressed is the one stored in KeyDown.
            inde = RedKonto
            If inde < 0 Then
                Exit Sub
            End If
            ' ************************  

            SadrzajCelije = Me.DataGridView1.Rows(inde).Cells(0).Value
            IzabranaSifraKonto = SadrzajCelije
            IzabranaSifraIzvestaj = ""
            GridIzvestaj()
        End If
    End Sub
    Private Sub DataGridView2_CellEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView2.CellEnter
        Ee = e
    End Sub

    Private Sub DataGridView2_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles DataGridView2.KeyUp
        ' Sets the partner only when none is stored yet. KeyDown normally stores it first, so this
        ' acts as a fallback.
        If e.KeyCode = Keys.Enter AndAlso IzabranaSifraIzvestaj = "" Then
            inde = 0
            inde = Ee.RowIndex

            If inde < 0 Then
                Exit Sub
            End If
            ' ************************        
            SadrzajCelije = Me.DataGridView2.Rows(inde).Cells(0).Value
            IzabranaSifraIzvestaj = SadrzajCelije

        End If
    End Sub
    Private Sub DataGridView2_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView2.CellClick
        inde = 0
        inde = e.RowIndex
        If inde < 0 Then

            Exit Sub
        End If
        ' ************************        
        SadrzajCelije = Me.DataGridView2.Rows(inde).Cells(0).Value
        IzabranaSifraIzvestaj = SadrzajCelije
    End Sub

    ''' <summary>
    ''' Double-clicking a partner row opens its card report straight away.
    ''' </summary>
    Private Sub DataGridView2_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView2.CellDoubleClick
        inde = 0
        inde = e.RowIndex
        If inde < 0 Then

            Exit Sub
        End If

        SadrzajCelije = Me.DataGridView2.Rows(inde).Cells(0).Value

        IzabranaSifraIzvestaj = SadrzajCelije
        cmdKartica_Click(Nothing, Nothing)

    End Sub
    Private Sub DataGridView2_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles DataGridView2.KeyDown

        If e.KeyCode = Keys.Enter Then
            inde = 0

            ' Ee still refers to the cell entered before Enter was pressed, so the row read here
            ' is the one the user was on.
            inde = Ee.RowIndex

            If inde < 0 Then

                Exit Sub
            End If

            ' ************************        
            SadrzajCelije = Me.DataGridView2.Rows(inde).Cells(0).Value

            IzabranaSifraIzvestaj = SadrzajCelije

        End If
    End Sub
    Private Sub cmdKartica_Click(sender As System.Object, e As System.EventArgs) Handles cmdKartica.Click
        ' Ensures a partner code exists even if the user never clicked or pressed Enter in the
        ' partner grid.
        Call UzmiPrvi()

        Dim ff As New rptFaKarticaAnal
        ' Selects card rows by company, account and partner. Val then CLng turns "123" into 123,
        ' and an empty code into 0.
        strUslov = "{GkKarticaAnal.Firma}=" & vlngSIFRA_FIRME & " and {GkKarticaAnal.Konto}=  '" & IzabranaSifraKonto & "'  and {GkKarticaAnal.SifAnal}=" & CLng(Val(IzabranaSifraIzvestaj)) & ""

        Call Stampa(ff)
    End Sub


    ''' <summary>
    ''' Fills the partner code from the partner grid's current row when none was picked since
    ''' activation or since the account changed. Any exception leaves it empty.
    ''' </summary>
    Private Sub UzmiPrvi()
        Try
            If IzabranaSifraIzvestaj = "" Then
                inde = 0
                inde = Me.DataGridView2.CurrentCellAddress.Y

                If inde < 0 Then

                    Exit Sub
                End If
                ' ************************        
                SadrzajCelije = Me.DataGridView2.Rows(inde).Cells(0).Value

                ' An empty key cell leaves the partner code empty.
                If SadrzajCelije = Nothing Then Exit Sub

                IzabranaSifraIzvestaj = SadrzajCelije

            End If
        Catch ex As Exception
            IzabranaSifraIzvestaj = ""
        End Try
    End Sub

    ''' <summary>
    ''' Shows a report modally with the page parameter, the selection formula in strUslov and the
    ''' putD connection, then releases it.
    ''' </summary>
    Private Sub Stampa(ByVal report1 As CrystalDecisions.CrystalReports.Engine.ReportDocument)

        ' Kept in reportG for code outside this form.
        reportG = report1
        Dim paramFieldsW As New CrystalDecisions.Shared.ParameterValues
        Dim discreteField2 As New CrystalDecisions.Shared.ParameterDiscreteValue
        discreteField2.Value = 0
        paramFieldsW.Add(discreteField2)
        ' The report expects a "Strana" parameter, and 0 is always passed here.
        report1.SetParameterValue("Strana", paramFieldsW)
        report1.RecordSelectionFormula = strUslov
        report1.DataSourceConnections(0).SetConnection(putD, putD, False)

        frmStampa.CrystalReportViewer1.DisplayGroupTree = False

        frmStampa.CrystalReportViewer1.ReportSource = report1

        ' ShowDialog blocks, so Close and Dispose run only after the viewer window is closed.
        frmStampa.ShowDialog()
        report1.Close()
        report1.Dispose()

    End Sub

    Private Sub cmdStanje_Click(sender As System.Object, e As System.EventArgs) Handles cmdStanje.Click
        ' StanjeK is set before frmFASintetika opens, with the account code prefilled in its
        ' TKonto box.
        StanjeK = 1

        frmFASintetika.TKonto.Text = IzabranaSifraKonto
        frmFASintetika.ShowDialog()
    End Sub

    Private Sub frmGridPregledIzvestaji_FormClosed(sender As System.Object, e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Call CloseMinForma(Me)
        ' Disposing on close means a later opening of this form starts from a fresh instance with
        ' Prvi true.
        Me.Dispose()
    End Sub

    Private Sub frmGridPregledIzvestaji_Resize(sender As System.Object, e As System.EventArgs) Handles Me.Resize
        Call MinMaxForma(Me)
    End Sub

    Private Sub cmdKraj_Click(sender As System.Object, e As System.EventArgs) Handles cmdKraj.Click
        Me.Close()
    End Sub

    Private Sub cmdDospece_Click(sender As System.Object, e As System.EventArgs) Handles cmdDospece.Click
        Call UzmiPrvi()
        ' TipK is set to 2, and the account and partner codes are passed to frmFAKartica through
        ' its text boxes before it opens modally.
        TipK = 2

        frmFAKartica.T1.Text = IzabranaSifraKonto
        frmFAKartica.T2.Text = IzabranaSifraIzvestaj
        frmFAKartica.ShowDialog()
    End Sub
End Class
