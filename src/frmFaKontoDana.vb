''' <summary>
''' Shows a report of overdue balances for one account: the click handler builds a Crystal Reports
''' selection formula from the current firm, the account typed in T1 and the day threshold in T2. It
''' keeps only rows whose Dospelo minus DospeloANePlaceno is non-zero. It then loads the report into
''' the shared viewer form, which opens modally.
''' </summary>
Public Class frmFaKontoDana

    Private Sub cmdPrikazi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrikazi.Click
        vTabelaP = "GkKarticaAnalDospelo"

        ' Single quotes in T1 are doubled so the text stays inside its quoted literal. Val reads
        ' the leading number, so "15x" filters Dana > 15 and "abc" filters Dana > 0.
        strUslov = "{" & vTabelaP & ".Firma}=" & vlngSIFRA_FIRME & " and " & _
                    "{" & vTabelaP & ".Konto}= '" & Replace(T1.Text, "'", "''") & "' " & " and " & _
                    "{" & vTabelaP & ".Dana} > " & Val(T2.Text) & _
                    " and {GkKarticaAnalDospelo.Dospelo}-{GkKarticaAnalDospelo.DospeloANePlaceno} <> 0"

        Dim CReport As New rptFaStanjeDospelo
        Dim crParameterValues As New CrystalDecisions.Shared.ParameterValues
        Dim crParameterDiscreteValue As New CrystalDecisions.Shared.ParameterDiscreteValue

        ' Val's result, as text, goes to the Dana parameter, so the report shows the same
        ' number that is filtered on.
        crParameterDiscreteValue.Value = Val(T2.Text).ToString
        crParameterValues.Add(crParameterDiscreteValue)

        CReport.SetParameterValue("Dana", crParameterValues)
        CReport.DataSourceConnections.Item(0).SetConnection(putD, putD, False)

        ' This formula replaces the report's stored record selection.
        CReport.RecordSelectionFormula = strUslov

        My.Forms.frmStampa.CrystalReportViewer1.DisplayGroupTree = False
        My.Forms.frmStampa.CrystalReportViewer1.ReportSource = CReport
        ' ShowDialog blocks until the viewer closes, so the report is released only after the user
        ' is done with it.
        My.Forms.frmStampa.ShowDialog()
        CReport.Close()
        CReport.Dispose()
    End Sub

    Private Sub frmFaKontoDana_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub

    Private Sub frmFaKontoDana_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

    End Sub

    Private Sub cmdKraj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdKraj.Click
        Close()
    End Sub
End Class
