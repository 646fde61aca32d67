''' <summary>
''' Shows a Crystal report for the current firm in the embedded viewer, but only when vTabelaP
''' equals RobKnjigaOPR, and RadioButton1 picks between two report layouts. Each display releases
''' the viewer's previous report first, and closing the form releases the last one.
''' </summary>
Public Class frmRobKnjigaK
    Dim myTable1 As New DataTable
    Dim red1 As DataRow
    Dim BrojRedova As Integer
    Private Sub cmdPrikazi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrikazi.Click
        If vTabelaP = "RobKnjigaOPR" Then
            OslobodiIzvestaj()
            If RadioButton1.Checked Then
                Dim RptDoc As New rptRobKnjigaPR
                ' Sets the report's first connection to putD as both server and database, with
                ' integrated security off.
                RptDoc.DataSourceConnections.Item(0).SetConnection(putD, putD, False)
                ' Limits records to the current firm. For example, a firm code of 7 gives
                ' {RobKnjigaOPR.Firma}=7.
                strUslov = "{RobKnjigaOPR.Firma}=" & vlngSIFRA_FIRME
                RptDoc.RecordSelectionFormula = strUslov
                CrystalReportViewer1.ReportSource = RptDoc
            Else
                Dim RptDoc As New rptRobKnjigaPR1
                RptDoc.DataSourceConnections.Item(0).SetConnection(putD, putD, False)
                strUslov = "{RobKnjigaOPR.Firma}=" & vlngSIFRA_FIRME
                RptDoc.RecordSelectionFormula = strUslov
                CrystalReportViewer1.ReportSource = RptDoc
            End If
        End If
        CrystalReportViewer1.DisplayGroupTree = False
    End Sub

    Private Sub cmdKraj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdKraj.Click

        Me.Close()
    End Sub

    Private Sub frmRobKnjigaK_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        CloseMinForma(Me)
        OslobodiIzvestaj()
        Me.Dispose()
    End Sub

    Private Sub OslobodiIzvestaj()
        ' TryCast yields Nothing when the viewer holds no report yet, so the first display skips
        ' disposal.
        Dim staraRpt As IDisposable = TryCast(CrystalReportViewer1.ReportSource, IDisposable)
        If staraRpt IsNot Nothing Then staraRpt.Dispose()
    End Sub
    Private Sub ResizeMinMax(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Resize
        MinMaxForma(Me)
    End Sub
End Class
