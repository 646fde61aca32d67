''' <summary>
''' Shows one of four Crystal stock reports, chosen by the shared TipK value (9 to 12), filtered by
''' the firm code, the warehouse number in T1 and the account in T2. Load hides or relabels controls
''' for the chosen mode, and Activated fills the empty fields from vlngSIFRA_RAC and Konto. Each
''' click on cmdPrikazi builds a new report, sets its connection, selection formula and parameters,
''' and binds it to the viewer. The previous report held in reportG is disposed at that point, and
''' the last one is disposed when the form closes.
''' </summary>
Public Class frmRobStanjeSif

    Private Sub frmRobStanjeSif_Activated(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles Me.Activated
        ' Activated runs every time the form regains focus, so T1 and T2 are filled only when
        ' empty and keep whatever the user typed.
        If T1.Text = "" Then T1.Text = vlngSIFRA_RAC
        If T2.Text = "" Then T2.Text = Konto
        cmdPrikazi.Focus()
    End Sub

    Private Sub cmdPrikazi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrikazi.Click
        ' Mode 9 is the plain stock list: no parameters and no zero-balance option.
        If TipK = 9 Then
            Dim report As New rptRobLagerStanje
            ' Disposing before reassigning keeps only one report document open as the button is
            ' clicked repeatedly.
            If reportG IsNot Nothing Then reportG.Dispose()
            reportG = report
            ' Points the first data connection at putD as both server and database, without
            ' integrated security.
            report.DataSourceConnections(0).SetConnection(putD, putD, False)


            ' Val turns non-numeric warehouse text into 0, so the formula stays valid and simply
            ' matches warehouse 0. Replace doubles quotes, so an account typed as 13'2 becomes
            ' '13''2' inside the literal.
            strUslov = "{RobStanje.Firma}=" & vlngSIFRA_FIRME & " and {RobStanje.Magacin}= " & Val(T1.Text) & _
                        "  and {RobStanje.Konto}= '" & Replace(T2.Text, "'", "''") & "'"
            report.RecordSelectionFormula = strUslov

            Me.CrystalReportViewer1.ReportSource = report
            Me.CrystalReportViewer1.DisplayGroupTree = False
            Me.CrystalReportViewer1.Refresh()
            Me.CrystalReportViewer1.Show()
            ' TipK is kept, so any later click here rebuilds the report with the current filter.
        End If

        If TipK = 10 Then
            Dim report As New rptRobStanje
            If reportG IsNot Nothing Then reportG.Dispose()
            reportG = report
            report.DataSourceConnections(0).SetConnection(putD, putD, False)


            strUslov = "{RobStanje.Firma}=" & vlngSIFRA_FIRME & " and {RobStanje.Magacin}= " & Val(T1.Text) & _
                        "  and {RobStanje.Konto}= '" & Replace(T2.Text, "'", "''") & "'"
            ' The second radio button rebuilds the filter with an extra clause that drops rows
            ' where debit equals credit and quantity in equals quantity out, leaving only accounts
            ' that still have a balance.
            If RadioButton2.Checked = True Then
                strUslov = "{RobStanje.Firma}=" & vlngSIFRA_FIRME & " and {RobStanje.Magacin}= " & Val(T1.Text) & _
                        "  and {RobStanje.Konto}= '" & Replace(T2.Text, "'", "''") & "' and ({RobStanje.Dug} <> {RobStanje.Pot} or {RobStanje.Ulaz} <> {RobStanje.Izlaz})"
            End If
            Dim RpPV As New CrystalDecisions.Shared.ParameterValues
            Dim RpPDV As New CrystalDecisions.Shared.ParameterDiscreteValue
            ' The report parameter P1 receives "N" when the box is ticked and "S" otherwise; how
            ' it is used is defined inside the report.
            If CheckBox1.Checked = True Then
                RpPDV.Value = "N"
            Else
                RpPDV.Value = "S"
            End If
            RpPV.Add(RpPDV)
            report.SetParameterValue("P1", RpPV)

            report.RecordSelectionFormula = strUslov

            Me.CrystalReportViewer1.ReportSource = report
            Me.CrystalReportViewer1.DisplayGroupTree = False
            Me.CrystalReportViewer1.Refresh()
            Me.CrystalReportViewer1.Show()
        End If

        ' Mode 11 spans all warehouses, so the formula has no Magacin term; Load hides T1 and its
        ' label for this mode.
        If TipK = 11 Then
            Dim report As New rptRobStanjeKonto
            If reportG IsNot Nothing Then reportG.Dispose()
            reportG = report
            report.DataSourceConnections(0).SetConnection(putD, putD, False)


            strUslov = "{RobStanje.Firma}=" & vlngSIFRA_FIRME & "" & _
                        " and {RobStanje.Konto}= '" & Replace(T2.Text, "'", "''") & "'"
            If RadioButton2.Checked = True Then
                strUslov = "{RobStanje.Firma}=" & vlngSIFRA_FIRME & "" & _
                        "  and {RobStanje.Konto}= '" & Replace(T2.Text, "'", "''") & "' and ({RobStanje.Dug} <> {RobStanje.Pot} or {RobStanje.Ulaz} <> {RobStanje.Izlaz})"
            End If

            report.RecordSelectionFormula = strUslov

            Me.CrystalReportViewer1.ReportSource = report
            Me.CrystalReportViewer1.DisplayGroupTree = False
            Me.CrystalReportViewer1.Refresh()
            Me.CrystalReportViewer1.Show()
        End If

        If TipK = 12 Then
            Dim report As New rptRobStanjePopis
            If reportG IsNot Nothing Then reportG.Dispose()
            reportG = report
            report.DataSourceConnections(0).SetConnection(putD, putD, False)


            ' The inventory report always requires quantity in to differ from quantity out,
            ' whatever radio button is selected.
            strUslov = "{RobStanje.Firma}=" & vlngSIFRA_FIRME & " and {RobStanje.Magacin}= " & Val(T1.Text) & _
                        "  and {RobStanje.Konto}= '" & Replace(T2.Text, "'", "''") & "' and ({RobStanje.Ulaz} <> {RobStanje.Izlaz})"

            Dim RpPV As New CrystalDecisions.Shared.ParameterValues
            Dim RpPDV As New CrystalDecisions.Shared.ParameterDiscreteValue
            If CheckBox1.Checked = True Then
                RpPDV.Value = "N"
            Else
                RpPDV.Value = "S"
            End If
            RpPV.Add(RpPDV)
            report.SetParameterValue("P1", RpPV)

            Dim RpPV2 As New CrystalDecisions.Shared.ParameterValues
            Dim RpPDV2 As New CrystalDecisions.Shared.ParameterDiscreteValue
            ' P2 is "K" for the first radio button and "P" otherwise; Load relabels both buttons
            ' for this mode.
            If RadioButton1.Checked = True Then
                RpPDV2.Value = "K"
            Else
                RpPDV2.Value = "P"
            End If
            RpPV2.Add(RpPDV2)
            report.SetParameterValue("P2", RpPV2)

            report.RecordSelectionFormula = strUslov

            Me.CrystalReportViewer1.ReportSource = report
            Me.CrystalReportViewer1.DisplayGroupTree = False
            Me.CrystalReportViewer1.Refresh()
            Me.CrystalReportViewer1.Show()
        End If

    End Sub

    Private Sub cmdKraj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdKraj.Click
        Me.Close()
    End Sub

    Private Sub frmRobStanjeSif_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' Releases the last report that was shown in the viewer.
        reportG.Dispose()
        Call CloseMinForma(Me)
        Me.Close()
        Me.Dispose()
    End Sub
    Private Sub ResizeMinMax(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' Re-applies the shared minimise/maximise handling on every resize.
        Call MinMaxForma(Me)
    End Sub

    Private Sub frmRobStanjeSif_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Runs once before the first display, so the mode-specific layout is in place before
        ' Activated fills the fields.
        If TipK = 11 Then
            T1.Visible = False
            Label2.Visible = False
        End If
        If TipK = 12 Then
            RadioButton1.Text = "Kolicina po knjigama"
            RadioButton2.Text = "Samo popis"
        End If
    End Sub
End Class
