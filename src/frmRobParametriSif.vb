' Shows the rptRobParametri Crystal report in a viewer on this form, with the report's first data
' connection pointed at putD. Each press of cmdPrikazi builds a fresh report and then closes and
' disposes the one it replaces, and closing the form does the same for the report still shown.
Option Strict On
Option Explicit On
Public Class frmRobParametriSif
	Inherits System.Windows.Forms.Form
    Private Sub frmRobParametriSif_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ' Sets the shared vTabelaP to "RobParametri" each time this form loads.
        vTabelaP = "RobParametri"

    End Sub
    Private Sub cmdPrikazi_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdPrikazi.Click
        Dim Rep As rptRobParametri = New rptRobParametri
        ' Only the first data source connection, index 0, is redirected, with putD passed for both
        ' of its first two arguments.
        Rep.DataSourceConnections.Item(0).SetConnection(putD, putD, False)
        ' The old report is taken before the swap so it can be closed only once the viewer already
        ' holds the new one.
        Dim Stari As rptRobParametri = TryCast(CrystalReportViewer1.ReportSource, rptRobParametri)
        CrystalReportViewer1.ReportSource = Rep
        If Stari IsNot Nothing Then
            Stari.Close()
            Stari.Dispose()
        End If
        CrystalReportViewer1.DisplayGroupTree = False
    End Sub
	Private Sub cmdSetup_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        CommonDialog1Print.ShowDialog()
	End Sub
	Private Sub cmdKraj_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdKraj.Click
        Me.Close()
    End Sub
    Private Sub frmRobParametriSif_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        CloseMinForma(Me)
        Dim Tekuci As rptRobParametri = TryCast(CrystalReportViewer1.ReportSource, rptRobParametri)
        If Tekuci IsNot Nothing Then
            ' Detach the report from the viewer before closing and disposing it.
            CrystalReportViewer1.ReportSource = Nothing
            Tekuci.Close()
            Tekuci.Dispose()
        End If
        Me.Dispose()
    End Sub
    Private Sub ResizeMinMax(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' Resize handling is left entirely to MinMaxForma.
        MinMaxForma(Me)
    End Sub
End Class
