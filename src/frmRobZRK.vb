Public Class frmRobZRK
    Private myTable1 As New DataTable
    Private red1 As DataRow
    Private BrojRedova As Integer
    Private Sub cmdPrikazi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrikazi.Click
        ' Keeps the report already in the viewer, or Nothing if there is none, so it can be closed
        ' after the new one takes its place.
        Dim stari As CrystalDecisions.CrystalReports.Engine.ReportDocument = TryCast(CrystalReportViewer1.ReportSource, CrystalDecisions.CrystalReports.Engine.ReportDocument)
        Dim b As New rptRobZRK
        ' Points the report's first connection at putD for both server and database.
        b.DataSourceConnections.Item(0).SetConnection(putD, putD, False)
        ' Val reads the leading number of T0, so "12a" gives 12 and an empty box gives 0.
        strUslov = "{RobZRK.Firma}=" & vlngSIFRA_FIRME & "and {RobZRK.Rac}>=" & CLng(Val(T0.Text)) & " "
        b.RecordSelectionFormula = strUslov
        CrystalReportViewer1.ReportSource = b
        ' The old report is disposed only after the viewer holds the new one, so the viewer is
        ' never left showing a disposed document.
        If stari IsNot Nothing Then
            stari.Close()
            stari.Dispose()
        End If
        CrystalReportViewer1.DisplayGroupTree = False
    End Sub
    Private Sub cmdKraj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdKraj.Click
        Me.Close()
    End Sub
    Private Sub frmRobZRK_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        CloseMinForma(Me)
        Me.Dispose()
    End Sub
    Private Sub ResizeMinMax(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        MinMaxForma(Me)
    End Sub
End Class
