''' <summary>
''' Shows a Crystal report of one cash voucher, selected by firm and the numbers in T1, T2 and T3.
''' Load prefills these from the shared vSifBlag, vBrojNaloga and vBrojDokumenta. Each display
''' builds a new report and keeps it in the shared reportG. The previous report is disposed only
''' when the viewer still shows it. Closing the form disposes the current report.
''' </summary>
Public Class frmGkBlaNalog

    Private Sub cmdPrikazi_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdPrikazi.Click
        Dim opt1 As New rptGkBlaNalog
        ' Releases the report now in the viewer before reportG is pointed at the new one.
        If reportG IsNot Nothing AndAlso reportG Is CrystalReportViewer1.ReportSource Then reportG.Dispose()
        reportG = opt1


        ' Points the report's first data source at putD before the report is shown.
        opt1.DataSourceConnections.Item(0).SetConnection(putD, putD, False)


        ' Narrows the report to one voucher, e.g. desk 3, type 1, number 25. T1, T2 and T3 are
        ' read as numbers.
        strUslov = "{GkBlagajna.Firma}=" & vlngSIFRA_FIRME & " and {GkBlagajna.Sifra}= " & Val(T1.Text) & "  and {GkBlagajna.NaplataIsplata}= " & Val(T2.Text) & " and {GkBlagajna.BrojDokumenta}= " & Val(T3.Text) & ""


        opt1.RecordSelectionFormula = strUslov

        CrystalReportViewer1.ReportSource = opt1
        CrystalReportViewer1.DisplayGroupTree = False


    End Sub

    Private Sub cmdKraj_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdKraj.Click
        Me.Close()
    End Sub

    Private Sub frmGkBlaNalog_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        reportG.Dispose()
        CloseMinForma(Me)
        Me.Dispose()
    End Sub

    Private Sub frmGkBlaNalog_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        T1.Text = vSifBlag
        T2.Text = vBrojNaloga
        T3.Text = vBrojDokumenta


    End Sub

    Private Sub ResizeMinMax(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Resize
        MinMaxForma(Me)
    End Sub
End Class
