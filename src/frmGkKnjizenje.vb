' Checks the current company's journal in GKNalog and then posts it. On load, two grouped queries
' list every order (Firma, Vd, Nalog) whose debit and credit totals differ. The first covers all
' accounts and the second only accounts starting with 9; each result fills its own grid, and any
' row returned disables posting. Posting copies the company's GKNalog rows into GKKartica and
' deletes them from GKNalog in one serializable transaction.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Public Class frmGkKnjizenje
	Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Result of the balance test over all accounts, bound to DataGridView1.
    ''' </summary>
    Dim myTable10 As New DataTable
    ''' <summary>
    ''' Result of the same test limited to accounts starting with 9, bound to DataGridView2.
    ''' </summary>
    Dim myTable11 As New DataTable
    Dim BrojRedova As Integer
    ''' <summary>
    ''' Holds each SQL statement in turn; every query and command in the form overwrites it.
    ''' </summary>
    Public vstrSQLSel As String
	
	
    Private Sub frmGKKnjizenje_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
 

        ' Totals Dug and Pot per order and keeps only unbalanced orders. For example, Dug 1000 and
        ' Pot 900 give Razlika 100, so the order is listed, while 500 against 500 is dropped by
        ' the HAVING clause.
        vstrSQLSel = "SELECT Firma, Vd, Nalog, SUM(Dug) AS [Duguje], SUM(Pot) AS [Potrazuje], SUM(Dug)-SUM(Pot) AS [Razlika] FROM GKNalog WHERE Firma = " & vlngSIFRA_FIRME & " GROUP BY Firma, Vd, Nalog HAVING SUM(Dug)-SUM(Pot)<> 0"
        Call CitajTabelu(myTable10, vstrSQLSel, " ")

        ' The count is taken from BrojRedovaW right after the query, so it must be read before the
        ' next CitajTabelu call.
        BrojRedova = BrojRedovaW

        DataGridView1.DataSource = myTable10

        ' Column indexes follow the SELECT order: Firma, Vd, Nalog, then the three amounts, which
        ' are formatted "#,##0.00", so 1234.5 shows as 1,234.50.
        DataGridView1.Columns.Item(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.BottomRight
        DataGridView1.Columns.Item(0).Width = 40
        DataGridView1.Columns.Item(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.BottomRight
        DataGridView1.Columns.Item(1).Width = 35
        DataGridView1.Columns.Item(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.BottomRight
        DataGridView1.Columns.Item(2).Width = 40
        DataGridView1.Columns.Item(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.BottomRight
        DataGridView1.Columns.Item(3).DefaultCellStyle.Format = "#,##0.00"
        DataGridView1.Columns.Item(3).Width = 170
        DataGridView1.Columns.Item(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.BottomRight
        DataGridView1.Columns.Item(4).DefaultCellStyle.Format = "#,##0.00"
        DataGridView1.Columns.Item(4).Width = 170
        DataGridView1.Columns.Item(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.BottomRight
        DataGridView1.Columns.Item(5).DefaultCellStyle.Format = "#,##0.00"
        DataGridView1.Columns.Item(5).Width = 170

        ' Any unbalanced order turns the label red (OLE colour &HFF) and blocks posting. Neither
        ' test re-enables the button, so a failure in either test keeps it disabled.
        If BrojRedova > 0 Then
            lbl0.ForeColor = System.Drawing.ColorTranslator.FromOle(&HFF)
            lbl0.Text = "NAVEDENI NALOZI NE ZADOVOLJAVAJU KRITERIJUME TESTA I ZAHTEVAJU ISPRAVKU !"
            cmdKnjizenje.Enabled = False

        Else
            lbl0.Text = "SVI NALOZI ZADOVOLJAVAJU KRITERIJUME TESTA !"

        End If

        ' The same test, restricted to Konto values beginning with 9.
        vstrSQLSel = "SELECT Firma, Vd, Nalog, SUM(Dug) AS [Duguje], SUM(Pot) AS [Potrazuje], SUM(Dug)-SUM(Pot) AS [Razlika] FROM GKNalog WHERE Firma = " & vlngSIFRA_FIRME & " AND  Konto LIKE '9%' GROUP BY Firma, Vd, Nalog HAVING SUM(Dug)-SUM(Pot)<> 0"
        Call CitajTabelu(myTable11, vstrSQLSel, " ")

        BrojRedova = BrojRedovaW

        DataGridView2.DataSource = myTable11

        DataGridView2.Columns.Item(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.BottomRight
        DataGridView2.Columns.Item(0).Width = 40
        DataGridView2.Columns.Item(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.BottomRight
        DataGridView2.Columns.Item(1).Width = 35
        DataGridView2.Columns.Item(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.BottomRight
        DataGridView2.Columns.Item(2).Width = 40
        DataGridView2.Columns.Item(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.BottomRight
        DataGridView2.Columns.Item(3).DefaultCellStyle.Format = "#,##0.00"
        DataGridView2.Columns.Item(3).Width = 170
        DataGridView2.Columns.Item(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.BottomRight
        DataGridView2.Columns.Item(4).DefaultCellStyle.Format = "#,##0.00"
        DataGridView2.Columns.Item(4).Width = 170
        DataGridView2.Columns.Item(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.BottomRight
        DataGridView2.Columns.Item(5).DefaultCellStyle.Format = "#,##0.00"
        DataGridView2.Columns.Item(5).Width = 170


        If BrojRedova > 0 Then
            lbl1.ForeColor = System.Drawing.ColorTranslator.FromOle(&HFF)
            lbl1.Text = "NAVEDENI NALOZI NE ZADOVOLJAVAJU KRITERIJUME TESTA I ZAHTEVAJU ISPRAVKU !"
            cmdKnjizenje.Enabled = False

        Else
            lbl1.Text = "SVI NALOZI ZADOVOLJAVAJU KRITERIJUME TESTA !"

        End If

       
    End Sub
	
    Private Sub cmdKnjizenje_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdKnjizenje.Click

        ProgressBar1.Value = 0

        cmdKnjizenje.Enabled = False
        ' After posting, the cancel button is relabelled OK and only closes the form.
        cmdOdustani.Text = "&OK"


        ' The journal rows for this company are copied to GKKartica before the delete below.
        ' Reversing the two steps would clear the journal without posting it.
        ' Both steps run in one transaction, so the delete removes only the rows that were copied.
        Dim tran As System.Data.Common.DbTransaction = cnADONet1.BeginTransaction(IsolationLevel.Serializable)
        ' The shared command must carry the transaction so that both statements run inside it.
        mySelectComand.Transaction = tran
        Try
        ' The INSERT has no target column list, so GKKartica's columns must match this SELECT list
        ' in order and type.
        vstrSQLSel = "INSERT INTO GKKartica " & " SELECT Firma, Vd, Nalog, RB, Konto, Pkonto, Opis, DatumNal, Dug, Pot , SifAnal, DatumDok, BrDok, ProtuStav, DatumVal, SifVal, ValDug, ValPot, Kurs, Indikator, Datum, Korisnik FROM GKNalog WHERE Firma = " & vlngSIFRA_FIRME & " ORDER BY Firma, VD, Nalog, RB"
        mySelectComand.CommandType = CommandType.Text
        mySelectComand.CommandText = vstrSQLSel
        mySelectComand.Connection = cnADONet1
        Razno = mySelectComand.ExecuteNonQuery()

        ProgressBar1.Value = 72

        vstrSQLSel = "DELETE FROM GKNalog Where Firma = " & vlngSIFRA_FIRME
        mySelectComand.CommandText = vstrSQLSel
        mySelectComand.Connection = cnADONet1
        Razno = mySelectComand.ExecuteNonQuery()
            tran.Commit()
        Catch
            ' On any failure both steps are undone and the error is rethrown, so the completion
            ' lines below are not reached.
            tran.Rollback()
            Throw
        Finally
            ' Detaches the finished transaction from the shared command so that later uses of the
            ' command are not bound to it.
            mySelectComand.Transaction = Nothing
        End Try


        ProgressBar1.Value = 87


        ProgressBar1.Value = 100
        ' Reached only after a successful commit.
        lbl4.Text = "KNJIZENJE ZAVRSENO!"
        PictureBox1.Visible = True
    End Sub
	
    Private Sub cmdOdustani_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOdustani.Click
		
        Me.Close()
		
	End Sub

    Private Sub frmGKKnjizenje_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' CloseMinForma receives the form before it is disposed.
        CloseMinForma(Me)
        Me.Dispose()
    End Sub

    Private Sub ResizeMinMax(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' Runs on every resize of the form.
        MinMaxForma(Me)
    End Sub
End Class
