''' <summary>
''' Shows one of four Crystal reports in the embedded viewer, chosen by the table name in vTabelaP.
''' Each report is filtered to the current firm and to row numbers from the value typed in T0
''' upward. Every branch follows the same steps: connect the report, set its selection formula,
''' release the viewer's previous report, then show the new one. A table name matching none of the
''' four leaves the viewer as it was.
''' </summary>
Public Class frmRobKnjigaL
    Dim myTable1 As New DataTable
    Dim red1 As DataRow
    Dim BrojRedova As Integer

    Private Sub cmdPrikazi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrikazi.Click
        If vTabelaP = "RobKnjigaPR" Then
            Dim RptDoc As New rptRobKnjigaL
            RptDoc.DataSourceConnections.Item(0).SetConnection(putD, putD, False)
            ' Val reads the leading number in T0's text and returns 0 when there is none, and CLng
            ' rounds it to a whole number. With firm 7 and T0 holding 15, the formula becomes
            ' {RobKnjigaPR.Firma}=7 and {RobKnjigaPR.RB}>=15. Text such as abc starts from RB 0.
            strUslov = "{RobKnjigaPR.Firma}=" & vlngSIFRA_FIRME & " and {RobKnjigaPR.RB}>=" & CLng(Val(T0.Text)) & " "
            RptDoc.RecordSelectionFormula = strUslov
            ' Disposes the report being replaced, so repeated displays do not keep old report
            ' objects alive.
            If CrystalReportViewer1.ReportSource IsNot Nothing Then CrystalReportViewer1.ReportSource.Dispose()
            CrystalReportViewer1.ReportSource = RptDoc
        End If
        If vTabelaP = "RobZRU" Then
            Dim RptDoc As New rptRobZRL
            RptDoc.DataSourceConnections.Item(0).SetConnection(putD, putD, False)
            strUslov = "{RobZRU.Firma}=" & vlngSIFRA_FIRME & "and {RobZRU.RB}>=" & CLng(Val(T0.Text)) & " "
            RptDoc.RecordSelectionFormula = strUslov
            If CrystalReportViewer1.ReportSource IsNot Nothing Then CrystalReportViewer1.ReportSource.Dispose()
            CrystalReportViewer1.ReportSource = RptDoc
        End If
        If vTabelaP = "RobPDVi" Then
            Dim RptDoc As New rptRobPDVi
            RptDoc.DataSourceConnections.Item(0).SetConnection(putD, putD, False)
            strUslov = "{RobPDVi.Firma}=" & vlngSIFRA_FIRME & "and {RobPDVi.RB}>=" & CLng(Val(T0.Text)) & " "
            RptDoc.RecordSelectionFormula = strUslov
            If CrystalReportViewer1.ReportSource IsNot Nothing Then CrystalReportViewer1.ReportSource.Dispose()
            CrystalReportViewer1.ReportSource = RptDoc
        End If
        If vTabelaP = "RobPDVu" Then
            Dim RptDoc As New rptRobPDVu
            RptDoc.DataSourceConnections.Item(0).SetConnection(putD, putD, False)
            strUslov = "{RobPDVu.Firma}=" & vlngSIFRA_FIRME & "and {RobPDVu.RB}>=" & CLng(Val(T0.Text)) & " "
            RptDoc.RecordSelectionFormula = strUslov
            If CrystalReportViewer1.ReportSource IsNot Nothing Then CrystalReportViewer1.ReportSource.Dispose()
            CrystalReportViewer1.ReportSource = RptDoc
        End If
        CrystalReportViewer1.DisplayGroupTree = False
    End Sub

    Private Sub cmdKraj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdKraj.Click
        Me.Close()
    End Sub

    Private Sub frmRobKnjigaL_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        CloseMinForma(Me)
        Me.Dispose()
    End Sub

    Private Sub ResizeMinMax(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Resize
        MinMaxForma(Me)
    End Sub
End Class
