''' <summary>
''' Shows a Crystal report of RobNormativ records limited to the current firm. Load sets the shared
''' vTabelaP, each Prikazi click builds a fresh report and replaces the viewer's previous one, and
''' closing or resizing the form goes through the shared CloseMinForma and MinMaxForma helpers.
''' </summary>
Public Class frmRobNormativSif


    Private Sub frmRobNormativSif_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        vTabelaP = "RobNormativ"
    End Sub

    Private Sub cmdPrikazi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrikazi.Click

        Dim rptRobNormativ1 As New rptRobNormativ
        ' Passes putD as both the server and the database argument to the report's first
        ' connection.
        rptRobNormativ1.DataSourceConnections.Item(0).SetConnection(putD, putD, False)
        ' The firm code is appended unquoted as a number, so firm 5 gives {RobNormativ.Firma}=5.
        strUslov = "{RobNormativ.Firma}=" & vlngSIFRA_FIRME
        rptRobNormativ1.RecordSelectionFormula = strUslov
        ' Disposing the report already shown before replacing it means repeated clicks release
        ' each earlier report.
        If TypeOf CrystalReportViewer1.ReportSource Is rptRobNormativ Then CrystalReportViewer1.ReportSource.Dispose()
        CrystalReportViewer1.ReportSource = rptRobNormativ1
        CrystalReportViewer1.DisplayGroupTree = False
    End Sub
    Private Sub cmdSetup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        CommonDialog1Print.ShowDialog()
    End Sub

   
    Private Sub cmdKraj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdKraj.Click
        Me.Close()
    End Sub

    Private Sub frmRobNormativSif_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        CloseMinForma(Me)
        Me.Dispose()
    End Sub

    Private Sub ResizeMinMax(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Resize
        MinMaxForma(Me)
    End Sub

End Class
