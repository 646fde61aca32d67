''' <summary>
''' Shows a report of articles whose code lies in a range chosen on the form. On load, the lowest
''' and highest Sifra in MatArtikla fill the two range boxes, and the show button stays off if the
''' table has no codes. Each click on the show button builds a new rptArtikli, sorted by name or
''' code, filtered to that range, and hands it to the viewer. The previously shown report is
''' disposed at that point. Closing the form disposes the report last stored in reportG.
''' </summary>
Public Class frmMatArtiklaSif
    Dim myTable1 As New DataTable
    Dim red1 As DataRow
    Dim BrojRedova As Integer
    Dim prikazaniIzvjestaj As rptArtikli
    Private Sub frmMatArtiklaSif_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Setuj Minimalnu i maximalnu sifru
        strSQL = "SELECT MIN(Sifra) AS [NajmanjaSifra], MAX(Sifra) AS [NajvecaSifra] FROM MatArtikla"

        Call CitajTabelu(myTable1, strSQL, " ")
        BrojRedova = BrojRedovaW : red1 = RedW
        ' MIN and MAX over an empty table return NULL, so a NULL maximum means there are no
        ' articles to show.
        If IsDBNull(red1("NajvecaSifra")) Then
            cmdPrikazi.Enabled = False
            cmdKraj.Focus()
        Else
            cmdPrikazi.Enabled = True
            T1.Text = red1("NajmanjaSifra")
            T2.Text = red1("NajvecaSifra")
        End If
    End Sub

    Private Sub cmdPrikazi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrikazi.Click
        Dim field As CrystalDecisions.CrystalReports.Engine.DatabaseFieldDefinition
        Dim mySort As CrystalDecisions.CrystalReports.Engine.SortField
        Dim myRep As New rptArtikli
        reportG = myRep
        Dim polje As String = "Naziv"
        ' The sort defaults to Naziv, and RadioButton2 switches it to Sifra.
        If RadioButton2.Checked Then polje = "Sifra"
        field = myRep.Database.Tables("MatArtikla").Fields(polje)
        mySort = myRep.DataDefinition.SortFields(0)
        ' The report's first sort field is replaced only when its SortType is 1; otherwise the
        ' report keeps its designed sort.
        If mySort.SortType = 1 Then
            mySort.Field = field
            mySort.SortDirection = 1
        End If

        myRep.DataSourceConnections(0).SetConnection(putD, putD, False)
        ' Both bounds are quoted, with single quotes doubled, so a code like O'B becomes 'O''B'
        ' inside the formula.
        strUslov = "{MatArtikla.Sifra}>= '" & T1.Text.Replace("'", "''") & "' and {MatArtikla.Sifra}<= '" & T2.Text.Replace("'", "''") & "'"
        myRep.RecordSelectionFormula = strUslov

        CrystalReportViewer1.DisplayGroupTree = False
        CrystalReportViewer1.ReportSource = myRep
        ' The old report is disposed only after the viewer points at the new one.
        If prikazaniIzvjestaj IsNot Nothing Then prikazaniIzvjestaj.Dispose()
        prikazaniIzvjestaj = myRep

    End Sub

    Private Sub cmdSetup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        CommonDialog1Print.ShowDialog()
    End Sub

    Private Sub cmdKraj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdKraj.Click
        Me.Close()
    End Sub

    Private Sub frmMatArtiklaSif_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        reportG.Dispose()
        CloseMinForma(Me)
        Me.Dispose()
    End Sub

    Private Sub ResizeMinMax(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        MinMaxForma(Me)
    End Sub
End Class
