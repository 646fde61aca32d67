' Shows the rptMagStanje report in CrystalReportViewer1 for the firm in vlngSIFRA_FIRME, the
' warehouse number typed in T1 and the account in T2. Each click on cmdPrikazi builds a fresh
' report, swaps it into the viewer and disposes the previous one, while reportG keeps the newest
' so it can be disposed when the form closes.
Imports CrystalDecisions.CrystalReports.Engine

Public Class frmMagStanjeSif

    Private Sub cmdPrikazi_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdPrikazi.Click

        ' Captured before ReportSource is replaced, and disposed only after the new report has
        ' been assigned to the viewer.
        Dim stari As ReportDocument = TryCast(CrystalReportViewer1.ReportSource, ReportDocument)
        Dim rpt As New rptMagStanje
        reportG = rpt
        CType(rpt, CrystalDecisions.CrystalReports.Engine.ReportDocument).DataSourceConnections.Item(0).SetConnection(putD, putD, False)

        ' Example: firm 5, T1 "12" and T2 "1320" give {MagStanje.Firma}=5 and {MagStanje.Magacin}=
        ' 12 and {MagStanje.Konto}= '1320'; Val turns non-numeric T1 text into 0.
        strUslov = "{MagStanje.Firma}=" & CStr(vlngSIFRA_FIRME) & " and {MagStanje.Magacin}= " & CStr(Val(T1.Text)) & _
                    "  and {MagStanje.Konto}= '" & T2.Text & "'"
        ' With RadioButton2 checked, the filter keeps only rows where Dug differs from Pot or Ulaz
        ' differs from Izlaz.
        If RadioButton2.Checked = True Then
            strUslov = "{MagStanje.Firma}=" & CStr(vlngSIFRA_FIRME) & " and {MagStanje.Magacin}= " & CStr(Val(T1.Text)) & _
                  "  and {MagStanje.Konto}= '" & T2.Text & "' and ({MagStanje.Dug} <> {MagStanje.Pot} or {MagStanje.Ulaz} <> {MagStanje.Izlaz})"
        End If

        CType(rpt, CrystalDecisions.CrystalReports.Engine.ReportDocument).RecordSelectionFormula = strUslov

        CrystalReportViewer1.DisplayGroupTree = False
        CrystalReportViewer1.ReportSource = rpt
        If stari IsNot Nothing Then stari.Dispose()

    End Sub

    Private Sub cmdKraj_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdKraj.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Shown fires once when the form first appears, so T1/T2 start from the globals and typed
    ''' values are kept afterwards.
    ''' </summary>
    Private Sub frmMagStanjeSif_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        T1.Text = vlngSIFRA_RAC
        T2.Text = Konto
        cmdPrikazi.Focus()
    End Sub

    Private Sub frmMagStanjeSif_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        reportG.Dispose()
        CloseMinForma(Me)
        Me.Dispose()
    End Sub

    Private Sub ResizeMinMax(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        MinMaxForma(Me)
    End Sub
End Class
