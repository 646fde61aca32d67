''' <summary>
''' Builds and shows one of four Crystal reports, chosen by the shared StanjeK value. Each report is
''' filtered to the current firm and, where given, to the account typed in TKonto. Load sets the
''' caption and hides the sort and balance controls in modes 2 and 3. cmdPrikazi composes the
''' selection formula, stores the new report in the shared reportG, hands it to the viewer and then
''' disposes the report it replaced. Closing the form disposes whatever report is still in reportG,
''' and a timer runs a progress bar up to 200 and then hides it.
''' </summary>
Public Class frmFASintetika

    Dim myTable1 As New DataTable
    Private UslovDodatak As String
    Private TimTick As Integer

    Private Sub cmdPrikazi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrikazi.Click
        ' The old report is captured before reportG is overwritten so it can be disposed only at
        ' the end, after the viewer has switched to the new report.
        Dim prethodniReport As IDisposable = reportG
        If StanjeK = 1 Then
            vTabelaP = "FaStanje"
            ' Single quotes in the account text are doubled so the text cannot end the quoted
            ' Crystal string literal early.
            strUslov = "{" & vTabelaP & ".Firma}=" & vlngSIFRA_FIRME & " and {" _
                & vTabelaP & ".Konto}= '" & Replace(TKonto.Text, "'", "''") & "' "
            Dim report As New rptFAStanje1()
            reportG = report
            report.DataSourceConnections.Item(0).SetConnection(putD, putD, False)
            Dim sortField As CrystalDecisions.CrystalReports.Engine.SortField
            Dim field As CrystalDecisions.CrystalReports.Engine.DatabaseFieldDefinition
            Dim StrSort As String = ""
            If RadioButton5.Checked Then StrSort = "SifAnal"
            If RadioButton6.Checked Then StrSort = "Dug"
            ' The name sort takes its field from the MatKomitent table, while the analytic-code
            ' and Dug sorts take theirs from FaStanje.
            If RadioButton4.Checked Then
                StrSort = "Naziv"
                field = report.Database.Tables("MatKomitent").Fields(StrSort)
            Else
                field = report.Database.Tables("FaStanje").Fields(StrSort)
            End If
            ' Only the report's fourth sort field (index 3) is changed, and only if it is a record
            ' sort rather than a group sort; Dug sorts descending so the largest debts come first,
            ' and the other keys sort ascending.
            sortField = report.DataDefinition.SortFields(3)
            ' Set the field and sort direction
            If sortField.SortType = CrystalDecisions.Shared.SortFieldType.RecordSortField Then
                sortField.Field = field
                sortField.SortDirection = CrystalDecisions.Shared.SortDirection.AscendingOrder
                If RadioButton6.Checked Then sortField.SortDirection = CrystalDecisions.Shared.SortDirection.DescendingOrder
            End If
            ' RadioButton1 adds no balance filter; RadioButton2 keeps rows where dug exceeds pot
            ' and RadioButton3 keeps rows where pot exceeds dug, e.g. dug 500 against pot 200
            ' passes only the second option.
            Dim UslovDodatak As String = " "
            If RadioButton1.Checked = True Then
            ElseIf RadioButton2.Checked = True Then
                UslovDodatak = " and {" & vTabelaP & ".dug} > {" & vTabelaP & ".pot} "
            ElseIf RadioButton3.Checked = True Then
                UslovDodatak = " and {" & vTabelaP & ".dug} < {" & vTabelaP & ".pot} "
            End If
            strUslov = strUslov + UslovDodatak
            report.RecordSelectionFormula = strUslov
            CrystalReportViewer1.ReportSource = report
        End If

        If StanjeK = 2 Then
            vTabelaP = "GkKarticaAnal"
            ' In modes 2 and 3 an empty account box drops the Konto condition, so every account of
            ' the firm is included.
            If Len(TKonto.Text) = 0 Then
                strUslov = "{" & vTabelaP & ".Firma}=" & vlngSIFRA_FIRME
            Else
                strUslov = "{" & vTabelaP & ".Firma}=" & vlngSIFRA_FIRME & " and {" & vTabelaP & ".Konto}= '" & Replace(TKonto.Text, "'", "''") & "' "
            End If
            Dim report As New rptFASintetika()
            reportG = report
            report.DataSourceConnections.Item(0).SetConnection(putD, putD, False)
            report.RecordSelectionFormula = strUslov
            CrystalReportViewer1.ReportSource = report
        ElseIf StanjeK = 3 Then
            vTabelaP = "RobKartica"
            If Len(TKonto.Text) = 0 Then
                ' Mode 3 additionally restricts rows to the warehouse held in vlngSIFRA_RAC.
                strUslov = "{" & vTabelaP & ".Firma}=" & vlngSIFRA_FIRME & " and {" & vTabelaP & ".Magacin}=" & vlngSIFRA_RAC
            Else
                strUslov = "{" & vTabelaP & ".Firma}=" & vlngSIFRA_FIRME & " and {" & vTabelaP & ".Magacin}=" & vlngSIFRA_RAC _
                & " and {" & vTabelaP & ".Konto}= '" & Replace(TKonto.Text, "'", "''") & "' "
            End If
            Dim report As New rptRobSintetika()
            reportG = report
            report.DataSourceConnections.Item(0).SetConnection(putD, putD, False)
            report.RecordSelectionFormula = strUslov
            CrystalReportViewer1.ReportSource = report
        ElseIf StanjeK = 4 Then
            vTabelaP = "GkKarticaAnal"
            ' Unlike modes 2 and 3, mode 4 always adds the Konto condition, even when the box is
            ' empty.
            strUslov = "{" & vTabelaP & ".Firma}=" & vlngSIFRA_FIRME & " and {" _
                & vTabelaP & ".Konto}= '" & Replace(TKonto.Text, "'", "''") & "' "
            Dim report As New rptFAStanjeDev()
            reportG = report
            report.DataSourceConnections.Item(0).SetConnection(putD, putD, False)
            If RadioButton2.Checked = True Then
            ElseIf RadioButton3.Checked = True Then
            End If
            report.RecordSelectionFormula = strUslov
            CrystalReportViewer1.ReportSource = report

        End If
        CrystalReportViewer1.DisplayGroupTree = False
        ' The identity check stops the report that was just assigned to the viewer from being
        ' disposed.
        If prethodniReport IsNot Nothing AndAlso prethodniReport IsNot reportG Then prethodniReport.Dispose()
    End Sub

    Private Sub cmdSetup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        CommonDialog1Print.ShowDialog()
    End Sub
   
    Private Sub cmdKraj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdKraj.Click
        Me.Close()
    End Sub

    Private Sub frmFASintetika_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Releases the last report left in reportG before the form itself is disposed.
        If reportG IsNot Nothing Then reportG.Dispose()
        CloseMinForma(Me)
        Me.Dispose()
    End Sub

    Private Sub frmFASintetika_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If StanjeK = 1 Then
            Me.Text = "STANJE ANALITIKE PO KOMITENTIMA"
            ' In mode 1 an empty account box defaults to 2040; the integer is implicitly converted
            ' to the text "2040".
            If Len(TKonto.Text) = 0 Then TKonto.Text = 2040
        End If
        ' Modes 2 and 3 use no sort or balance options, so those controls are hidden.
        If StanjeK = 2 Or StanjeK = 3 Then
            Me.Text = "SLAGANJE SA SINTETIKOM"
            RadioButton1.Visible = False
            RadioButton2.Visible = False
            RadioButton3.Visible = False
            RadioButton4.Visible = False
            RadioButton5.Visible = False
            GroupBox1.Visible = False
            GroupBox2.Visible = False
        End If
        If StanjeK = 4 Then
            Me.Text = "DEVIZNO STANJE ANALITIKE PO KOMITENTIMA"
        End If
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' The bar grows by one per tick, so ProgressBar1's Maximum must be at least 200, or
        ' setting Value throws before the timer stops.
        TimTick = TimTick + 1
        ProgressBar1.Value = TimTick
        If TimTick = 200 Then
            Timer1.Stop()
            ProgressBar1.Visible = False

        End If
    End Sub
    Private Sub ResizeMinMax(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' Every resize hands the form to MinMaxForma.
        MinMaxForma(Me)
    End Sub
End Class
