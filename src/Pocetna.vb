''' <summary>
''' A form that reads the Stope and GKKartica tables into two grids, shows values from a Stope row
''' in text boxes, writes an edited rate back through myAdapter, and shows two Crystal reports
''' filtered to rates of 12 or more. It works through names not declared in this class: each read
''' sets strSQL, calls CitajTabelu, and then takes BrojRedovaW and RedW. The Stope read is repeated
''' before writing, so the write uses a freshly read table. Enter and Escape in the text boxes are
''' routed through Skok, Nazad and BrisiFormu.
''' </summary>
Public Class Pocetna
    Private Inde As Integer
    Dim myTable1 As DataTable = New DataTable
    Dim red1 As DataRow
    ''' <summary>
    ''' Row position that starts at 0 on load and is raised by cmdSledeci, never past BrojRedova.
    ''' </summary>
    Dim BrojReda As Integer
    Dim BrojRedova As Integer
    Private Sub Pocetna_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        BrojReda = 0
        NazivForme = Me
        strSQL = "SELECT datum, stopa, kb from Stope"
        CitajTabelu(myTable1, strSQL, " ")
        ' BrojRedovaW is read right after CitajTabelu, and T3 shows that count.
        BrojRedova = BrojRedovaW
        T3.Text = BrojRedova

        red1 = RedW
        T1.Text = red1.Item("Datum")
        T2.Text = red1.Item("Stopa")

        DataGridView1.DataSource = myTable1
        DataGridView1.Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.BottomRight
        ' With "#,###.##", 1234.5 shows as "1,234.5", and zero shows as an empty cell, not "0".
        DataGridView1.Columns(1).DefaultCellStyle.Format = "#,###.##"
        DataGridView1.Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.BottomRight
        DataGridView1.Columns(2).Width = 20
        ' The grid is read-only, so a rate is changed through T2 and UpisiGrid.
        DataGridView1.ReadOnly = True
        DataGridView1.Refresh()


        ' The table is local, but the grid keeps using it because it stays bound as DataSource.
        Dim myTable2 As DataTable = New DataTable
        strSQL = "SELECT * from GKKartica"
        myTable2.Clear()
        CitajTabelu(myTable2, strSQL, " ")
        BrojRedova = BrojRedovaW
        T11.Text = BrojRedova
        DataGridView2.DataSource = myTable2
        DataGridView2.Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.BottomRight
        ' With "#,##0.00", 1234.5 shows as "1,234.50", and zero shows as "0.00".
        DataGridView2.Columns(2).DefaultCellStyle.Format = "#,##0.00"
        DataGridView2.Columns(2).DefaultCellStyle.BackColor = Color.Azure

        DataGridView2.Columns(2).DefaultCellStyle.Format = "#,##0.00"
        DataGridView2.Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.BottomRight
        DataGridView2.Columns(3).DefaultCellStyle.Format = "#,##0.00"
        DataGridView2.Columns(0).Width = 40
        DataGridView2.Refresh()
    End Sub
    Private Sub TextBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles T11.KeyDown, T12.KeyDown, T15.KeyDown, T2.KeyDown, T3.KeyDown, T1.KeyDown
        StojiNaTB = sender
        ImePolja = StojiNaTB.Name
        Select Case e.KeyCode
            Case Keys.Enter
                ' Select Case takes the first match, so if PosTex holds "T1", the Skok branch runs
                ' for T1 and the PosTex branch does not.
                Select Case ImePolja
                    Case "T1" : Call Skok(StojiNaTB)
                    Case PosTex
                        T2.Enabled = True
                        T11.Enabled = False
                        BrisiFormu(3)
                        T2.Focus()
                    Case Else : Call Skok(StojiNaTB)
                End Select
            Case Keys.Escape : Nazad(StojiNaTB)
        End Select
    End Sub
    Private Sub TextBox_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles T11.Enter, T2.Enter, T3.Enter, T1.Enter
        StojiNaTB = sender
        ' Selects the whole text, so typing replaces the old value.
        StojiNaTB.Select(0, Len(StojiNaTB.Text))
        StojiNaTB.Focus()
    End Sub
    Private Sub UcitajGrid_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UcitajGrid.Click
        strSQL = "SELECT datum, stopa from Stope"
        CitajTabelu(myTable1, strSQL, " ")
        BrojRedova = BrojRedovaW
        DataGridView1.DataSource = myTable1
    End Sub

    Private Sub UpisiGrid_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UpisiGrid.Click
        strSQL = "SELECT datum, stopa, kb from Stope"
        CitajTabelu(myTable1, strSQL, " ")
        BrojRedova = BrojRedovaW
        red1 = RedW
        ' Val reads only the leading number and always uses "." as the decimal sign: "12.5%" gives
        ' 12.5, and text with no leading digits gives 0.
        red1.Item("Stopa") = Val(T2.Text)
        ' Update sends the changed row back to the database through the shared adapter.
        myAdapter.Update(myTable1)
    End Sub
    Private Sub Stampaj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Stampaj.Click
        Dim kristalni As New rptFirma1

        ' Passes putD as both the server and the database name, with integrated security off.
        kristalni.DataSourceConnections(0).SetConnection(putD, putD, False)
        CrystalReportViewer1.DisplayGroupTree = False
        CrystalReportViewer1.SelectionFormula = "{Stope.Stopa}>=12"
        ' The old report is disposed only if it is of the same report type, before the new one
        ' replaces it.
        If TypeOf CrystalReportViewer1.ReportSource Is rptFirma1 Then CrystalReportViewer1.ReportSource.Dispose()
        CrystalReportViewer1.ReportSource = kristalni

    End Sub
    Private Sub StampajDrugi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StampajDrugi.Click
        Dim kristalni As New rptTb


        kristalni.DataSourceConnections(0).SetConnection(putD, putD, False)
        CrystalReportViewer2.DisplayGroupTree = False
        CrystalReportViewer2.SelectionFormula = "{Stope.Stopa}>=12"
        If TypeOf CrystalReportViewer2.ReportSource Is rptTb Then CrystalReportViewer2.ReportSource.Dispose()
        CrystalReportViewer2.ReportSource = kristalni
    End Sub
    Private Sub DataGridView1_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellDoubleClick
        Inde = 0
        Inde = e.RowIndex
        ' A double-click on the header row gives RowIndex -1, so nothing is read.
        If Inde < 0 Then Exit Sub
        ' Column 0 holds datum, taken from the SELECT order.
        SadrzajCelije = Me.DataGridView1.Rows(Inde).Cells(0).Value

        T3.Text = SadrzajCelije

    End Sub
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        NazivForme = frmEVRILIX
        ' The dialog is modal, so this form waits until frmEVRILIX closes.
        NazivForme.ShowDialog()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    Private Sub cmdSledeci_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSledeci.Click
        If BrojReda < BrojRedova Then
            BrojReda = BrojReda + 1
        End If
    End Sub

    Private Sub Pocetna_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        Me.Dispose()
    End Sub

    Private Sub cmdWord_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdWord.Click
        UpdateDoc()
    End Sub
End Class
