' Shows an rptGkNalogDnev report in a viewer, limited to the current firm's rows of GkKartica. The
' report is disposed when a new one is built or when the form closes.
Partial Public Class frmGkStampaDnevnika


    Private Sub frmGkStampaDnevnika_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        vTabelaP = "GkKartica"

    End Sub

    Private Sub cmdPrikazi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrikazi.Click

        ' The old report is disposed before the new one replaces it, so repeated clicks do not
        ' pile up instances.
        If reportG IsNot Nothing Then reportG.Dispose()
        reportG = New rptGkNalogDnev

        With reportG
            .DataSourceConnections.Item(0).SetConnection(putD, putD, False)


            ' With vlngSIFRA_FIRME = 7, the formula is {GkKartica.Firma}=7.
            strUslov = "{" & vTabelaP & ".Firma}=" & vlngSIFRA_FIRME


            .RecordSelectionFormula = strUslov

        End With

        CrystalReportViewer1.DisplayGroupTree = False
        CrystalReportViewer1.ReportSource = reportG

    End Sub

    Private Sub cmdKraj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdKraj.Click
        Me.Close()

    End Sub

    Private Sub frmGkStampaDnevnika_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

        'unistimo samo objekat klase reportG
        If reportG IsNot Nothing Then reportG.Dispose()
        CloseMinForma(Me)
        Me.Dispose()

    End Sub

    Private Sub ResizeMinMax(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize

        Call MinMaxForma(Me)

    End Sub
End Class
