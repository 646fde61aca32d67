''' <summary>
''' Shows a Crystal report of RobKredit rows for the firm code in vlngSIFRA_FIRME, filtered by the
''' list number typed in T1. Each click builds a fresh report, points its first data connection at
''' putD, stores it in reportG and hands it to the viewer. The report shown before that is then
''' disposed. Closing the form disposes the last report and then the form.
''' </summary>
Public Class frmRobKreditiStampa
    Private Sub cmdPrikazi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrikazi.Click
        ' Captured before the swap so the old report is disposed only once the viewer no longer
        ' shows it.
        Dim prethodniIzvestaj As IDisposable = TryCast(Me.CrystalReportViewer1.ReportSource, IDisposable)


        'ODRADI 2 PREPARATA
        If RadioButton1.Checked = True Then
            Dim rptRobKreditiSpisak As New rptRobKreditiSpisak
            reportG = rptRobKreditiSpisak
            rptRobKreditiSpisak.DataSourceConnections.Item(0).SetConnection(putD, putD, False)
            ' Val reads leading digits, so "12a" filters on list 12 and "abc" on list 0.
            strUslov = "{RobKredit.Firma}=" & vlngSIFRA_FIRME & "and {RobKredit.BrSpisak}=  " & Val(T1.Text) & ""
            rptRobKreditiSpisak.RecordSelectionFormula = strUslov
            Me.CrystalReportViewer1.ReportSource = rptRobKreditiSpisak
        Else
            Dim rptRobKreditiSpisak1 As New rptRobKreditiSpisak
            reportG = rptRobKreditiSpisak1
            rptRobKreditiSpisak1.DataSourceConnections.Item(0).SetConnection(putD, putD, False)
            ' The >= keeps the typed list and every higher list number, e.g. 12 shows lists 12, 13
            ' and onward.
            strUslov = "{RobKredit.Firma}=" & vlngSIFRA_FIRME & "and {RobKredit.BrSpisak} >=" & Val(T1.Text) & ""
            rptRobKreditiSpisak1.RecordSelectionFormula = strUslov
            Me.CrystalReportViewer1.ReportSource = rptRobKreditiSpisak1
        End If

        If prethodniIzvestaj IsNot Nothing Then prethodniIzvestaj.Dispose()
        CrystalReportViewer1.DisplayGroupTree = False
    End Sub

    Private Sub cmdKraj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdKraj.Click
        Me.Close()
    End Sub


    Private Sub frmRobKreditiStampa_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' reportG holds only the most recent report, which the click handler never disposes
        ' itself.
        reportG.Dispose()
        CloseMinForma(Me)
        Me.Dispose()
    End Sub

    Private Sub ResizeMinMax(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        MinMaxForma(Me)
    End Sub
End Class
