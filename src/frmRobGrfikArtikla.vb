''' <summary>
''' Builds a monthly chart for the current firm, choosing the data and chart by the global TipK.
''' cmdPrikazi_Click empties the staging tables RobGrafikArtikli and RobGrafikArtikli1, refills them
''' with per-month sums through CitajTabelu1, and sets the title in Naslov. It then loads the
''' matching Crystal report into CrystalReportViewer1, passes Naslov as its "Proba" parameter, and
''' points its connection at putD. The close and resize handlers hand the form to the shared helpers
''' CloseMinForma and MinMaxForma.
''' </summary>
Public Class frmRobGrfikArtikla
    Dim DatKal1 As String
    Dim DatKal2 As String
    Dim gSQL As String
    Dim vstrSQLSel As String
    Dim Naslov As String
    ''' <summary>
    ''' The same table is passed to every CitajTabelu1 call in this form, whatever kind of SQL
    ''' statement is sent.
    ''' </summary>
    Dim myTable1 As DataTable = New DataTable

    Private Sub cmdKraj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdKraj.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Calls CloseMinForma with this form before disposing it.
    ''' </summary>
    Private Sub frmRobGrfikArtikla_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        CloseMinForma(Me)
        Me.Dispose()
    End Sub

    Private Sub cmdPrikazi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrikazi.Click
        ' Both tables are emptied first on each click. INSERT only appends rows, so without this a
        ' second click would stack new month rows on top of the old ones. Any TipK outside 1 to 5
        ' still empties the tables but shows no report.
        vstrSQLSel = "DELETE * FROM RobGrafikArtikli"
        CitajTabelu1(myTable1, vstrSQLSel, " ")
        vstrSQLSel = "DELETE * FROM RobGrafikArtikli1"
        CitajTabelu1(myTable1, vstrSQLSel, " ")
        ' Vrednost holds the RobKalV total for a firm and month, and the RobFak total goes to the
        ' second table. For example, if firm 5 in month 3 sums to 1000 in RobKalV and 800 in
        ' RobFak, that gives (5, 3, 1000) and (5, 3, 800).
        If TipK = 1 Then
            Naslov = "NABAVKA I PRODAJA ARTIKALA PO MESECU"
            vstrSQLSel = "INSERT INTO RobGrafikArtikli ( Firma, Mesec, Vrednost ) SELECT RobKalV.Firma, Month([DatDokumenta]) AS Expr1, Sum(RobKalV.VpVrednost) AS SumOfVpVrednost FROM RobKalV GROUP BY RobKalV.Firma, Month([DatDokumenta])"
            CitajTabelu1(myTable1, vstrSQLSel, " ")
            vstrSQLSel = "INSERT INTO RobGrafikArtikli1 ( Firma, Mesec, Vrednost ) SELECT RobFak.Firma, Month([DatDokumenta]) AS Expr1, Sum(RobFak.VpVrednost) AS SumOfVpVrednost FROM RobFak GROUP BY RobFak.Firma, Month([DatDokumenta])"
            CitajTabelu1(myTable1, vstrSQLSel, " ")
            ' Copies the second table's value into Vrednost1 where Firma and Mesec match, so the
            ' example row becomes (5, 3, 1000, 800). A month that appears only in RobFak has no
            ' row in RobGrafikArtikli and is left out.
            vstrSQLSel = "UPDATE RobGrafikArtikli INNER JOIN RobGrafikArtikli1 ON (RobGrafikArtikli.Mesec=RobGrafikArtikli1.Mesec) AND (RobGrafikArtikli.Firma=RobGrafikArtikli1.Firma) SET RobGrafikArtikli.Vrednost1 = RobGrafikArtikli1.Vrednost"
            CitajTabelu1(myTable1, vstrSQLSel, " ")
            vstrSQLSel = "SELECT * FROM MatKonto"
            CitajTabelu1(myTable1, vstrSQLSel, " ")

        End If
        If TipK = 2 Then
            Naslov = "PRILIV I ODLIV NOVCANIH SREDSTAVA PO MESECIMA"
            ' Uses accounts starting with 241, Dug as Vrednost and Pot as Vrednost1, for the
            ' current firm only. Entries dated 1 January of the year vlngGODINA are left out.
            vstrSQLSel = "INSERT INTO RobGrafikArtikli (Firma, Mesec, Vrednost, Vrednost1) SELECT Firma, Month(DatumNal) AS Mesec, SUM(Dug) AS Vrednost, SUM (POT) AS Vrednost1 FROM GkKartica WHERE Firma = " & vlngSIFRA_FIRME & " AND LEFT(Konto,3) = '241' AND DatumNal <> #01/01/" & vlngGODINA & "# GROUP BY Firma, Month(DatumNal), LEFT(Konto,3)"
            CitajTabelu1(myTable1, vstrSQLSel, " ")

        End If
        If TipK = 3 Then
            Naslov = "PRILIV NOVCANIH SREDSTAVA PO MESECIMA"
            ' Same filter as TipK 2, but only the Dug sum is kept, as a single value per month.
            vstrSQLSel = "INSERT INTO RobGrafikArtikli (Firma, Mesec, Vrednost) SELECT Firma, Month(DatumNal) AS Mesec, SUM(Dug) AS Vrednost FROM GkKartica WHERE Firma = " & vlngSIFRA_FIRME & " AND LEFT(Konto,3) = '241' AND DatumNal <> #01/01/" & vlngGODINA & "# GROUP BY Firma, Month(DatumNal), LEFT(Konto,3)"
            CitajTabelu1(myTable1, vstrSQLSel, " ")

        End If
        If TipK = 4 Then
            Naslov = "ODLIV NOVCANIH SREDSTAVA PO MESECIMA"
            ' Same filter again, keeping only the Pot sum as Vrednost.
            vstrSQLSel = "INSERT INTO RobGrafikArtikli (Firma, Mesec, Vrednost) SELECT Firma, Month(DatumNal) AS Mesec, SUM(Pot) AS Vrednost FROM GkKartica WHERE Firma = " & vlngSIFRA_FIRME & " AND LEFT(Konto,3) = '241' AND DatumNal <> #01/01/" & vlngGODINA & "# GROUP BY Firma, Month(DatumNal), LEFT(Konto,3)"
            CitajTabelu1(myTable1, vstrSQLSel, " ")

        End If
        If TipK = 5 Then
            Naslov = "POTRAZIVANJA I OBAVEZE"
            'ovde sad sad potrazunje obaveze nasi kupci
            vstrSQLSel = " INSERT INTO RobGrafikArtikli (Firma, Mesec, Vrednost, Vrednost1) SELECT Firma, Month(DatumNal) AS Mesec, SUM(Dug), sum(Pot) FROM GkKartica WHERE Firma = " & vlngSIFRA_FIRME & " AND (LEFT(Konto,2) = '20' OR LEFT(Konto,2) = '21' OR LEFT(Konto,2) = '22') AND DatumNal <> #01/01/" & vlngGODINA & "# GROUP BY Firma, Month(DatumNal), LEFT(KONTO,1)"
            CitajTabelu1(myTable1, vstrSQLSel, " ")
            ' Obligations on accounts 43 and 44 go into the second table with the columns swapped:
            ' Pot goes to Vrednost and Dug goes to Vrednost1.
            vstrSQLSel = " INSERT INTO RobGrafikArtikli1 (Firma, Mesec, Vrednost, Vrednost1) SELECT Firma, Month(DatumNal) AS Mesec, SUM(Pot),sum(Dug)  FROM GkKartica WHERE Firma = " & vlngSIFRA_FIRME & " AND (LEFT(Konto,2) = '43' OR LEFT(Konto,2) = '44') AND DatumNal <> #01/01/" & vlngGODINA & "# GROUP BY Firma, Month(DatumNal), LEFT(KONTO,1)"
            CitajTabelu1(myTable1, vstrSQLSel, " ")

        End If
        vstrSQLSel = "SELECT * FROM MatKonto"
        CitajTabelu1(myTable1, vstrSQLSel, " ")
        ' TipK 1 and 2 both fill Vrednost and Vrednost1 in RobGrafikArtikli, and both use the same
        ' report.
        If TipK = 1 Or TipK = 2 Then
            Dim rptRobGrafikArtikli As New rptRobGrafikArtikli
            Dim pValues As New CrystalDecisions.Shared.ParameterValues
            Dim dV As New CrystalDecisions.Shared.ParameterDiscreteValue
            dV.Value = Naslov : pValues.Add(dV)
            rptRobGrafikArtikli.SetParameterValue("Proba", pValues)
            rptRobGrafikArtikli.DataSourceConnections.Item(0).SetConnection(putD, putD, False)
            ' The report shown before is disposed before the new one replaces it, so clicking
            ' again does not keep earlier report documents alive.
            If Me.CrystalReportViewer1.ReportSource IsNot Nothing Then Me.CrystalReportViewer1.ReportSource.Dispose()
            Me.CrystalReportViewer1.ReportSource = rptRobGrafikArtikli
            CrystalReportViewer1.DisplayGroupTree = False
            CrystalReportViewer1.Refresh()
            CrystalReportViewer1.Show()
        End If
        ' TipK 3 and 4 fill only Vrednost, so they share the report named for a single column.
        If TipK = 3 Or TipK = 4 Then
            Dim rptRobGrafikaJednaStub As New rptRobGrafikaJednaStub
            Dim pValues As New CrystalDecisions.Shared.ParameterValues
            Dim dV As New CrystalDecisions.Shared.ParameterDiscreteValue
            dV.Value = Naslov : pValues.Add(dV)
            rptRobGrafikaJednaStub.SetParameterValue("Proba", pValues)
            rptRobGrafikaJednaStub.DataSourceConnections.Item(0).SetConnection(putD, putD, False)
            If Me.CrystalReportViewer1.ReportSource IsNot Nothing Then Me.CrystalReportViewer1.ReportSource.Dispose()
            Me.CrystalReportViewer1.ReportSource = rptRobGrafikaJednaStub
            CrystalReportViewer1.DisplayGroupTree = False
            CrystalReportViewer1.Refresh()
            CrystalReportViewer1.Show()
        End If
        ' TipK 5 is the only case that fills both staging tables with two values each.
        If TipK = 5 Then
            Dim rptRobGrafikIzDve As New rptRobGrafikIzDve
            Dim pValues As New CrystalDecisions.Shared.ParameterValues
            Dim dV As New CrystalDecisions.Shared.ParameterDiscreteValue
            dV.Value = Naslov : pValues.Add(dV)
            rptRobGrafikIzDve.SetParameterValue("Proba", pValues)
            rptRobGrafikIzDve.DataSourceConnections.Item(0).SetConnection(putD, putD, False)
            If Me.CrystalReportViewer1.ReportSource IsNot Nothing Then Me.CrystalReportViewer1.ReportSource.Dispose()
            Me.CrystalReportViewer1.ReportSource = rptRobGrafikIzDve
            CrystalReportViewer1.DisplayGroupTree = False
            CrystalReportViewer1.Refresh()
            CrystalReportViewer1.Show()
        End If
    End Sub

    ''' <summary>
    ''' Every resize of the form is passed to MinMaxForma.
    ''' </summary>
    Private Sub ResizeMinMax(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Resize
        MinMaxForma(Me)
    End Sub
End Class
