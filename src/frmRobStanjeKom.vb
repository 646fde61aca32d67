' Shows a Crystal report for the current firm, filtered by the warehouse number in T1 and the
' account text in T2. Shown pre-fills both fields from shared values. Each click of cmdPrikazi
' builds a selection formula, loads a new report into the viewer, then closes and disposes the one
' it replaced; closing the form disposes the last one.
Imports CrystalDecisions.CrystalReports.Engine

Public Class frmRobStanjeKom

    Private Sub cmdPrikazi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrikazi.Click
        Dim report As New rptRobStanjeKom
        report.DataSourceConnections(0).SetConnection(putD, putD, False)
        ' Val turns non-numeric warehouse text into 0, and doubling single quotes keeps an account
        ' like O'x a valid quoted literal 'O''x'.
        strUslov = "{RobStanjeKom.Firma}=" & vlngSIFRA_FIRME & " and {RobStanjeKom.Magacin}= " & Val(T1.Text) & "  and {RobStanjeKom.Konto}= '" & Replace(T2.Text, "'", "''") & "'"

        ' With RadioButton2 checked, only rows where Dug differs from Pot or Ulaz differs from
        ' Izlaz are kept.
        If RadioButton2.Checked = True Then strUslov = "{RobStanjeKom.Firma}=" & vlngSIFRA_FIRME & " and {RobStanjeKom.Magacin}= " & Val(T1.Text) & "  and {RobStanjeKom.Konto}= '" & Replace(T2.Text, "'", "''") & "' and ({RobStanjeKom.Dug} <> {RobStanjeKom.Pot} or {RobStanjeKom.Ulaz} <> {RobStanjeKom.Izlaz})"

        report.RecordSelectionFormula = strUslov
        ' The old report is taken before the swap, so it is closed only after the viewer stops
        ' using it.
        Dim stari As ReportDocument = TryCast(CrystalReportViewer1.ReportSource, ReportDocument)
        CrystalReportViewer1.ReportSource = report
        If stari IsNot Nothing Then
            stari.Close()
            stari.Dispose()
        End If
        CrystalReportViewer1.DisplayGroupTree = False
    End Sub

    Private Sub cmdKraj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdKraj.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Shown fires once when the form first appears, so T1/T2 start from the shared values and
    ''' typed values are kept afterwards.
    ''' </summary>
    Private Sub frmRobStanjeKom_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        T1.Text = vlngSIFRA_RAC
        T2.Text = Konto
        cmdPrikazi.Focus()
    End Sub

    Private Sub frmRobStanjeKom_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Dim rpt As ReportDocument = TryCast(CrystalReportViewer1.ReportSource, ReportDocument)
        If rpt IsNot Nothing Then
            rpt.Close()
            rpt.Dispose()
        End If
        CloseMinForma(Me)
        Me.Dispose()
    End Sub

    Private Sub ResizeMinMax(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        MinMaxForma(Me)
    End Sub
End Class
