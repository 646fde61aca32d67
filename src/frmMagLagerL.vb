' Shows a stock report for the current company, warehouse and one account, limited to rows where
' Ulaz and Izlaz differ. On activation the account box is filled and selected. cmdPrikazi then
' builds a fresh rptMagLagerL, sets its sort and filter, and gives it to the viewer. The shared
' reportG holds the shown report until it is replaced or the form closes.
Option Strict Off
Option Explicit On
Public Class frmMagLagerL
    Inherits System.Windows.Forms.Form

    Private Sub frmMagLagerL_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated

        ' This runs on every activation; the account box gets Konto only while it is empty, so a
        ' typed value is kept.
        If T1.Text = "" Then T1.Text = Konto
        ' Selecting the whole text lets the next keystroke replace it.
        T1.Select(0, Len(T1.Text))
        T1.Focus()

    End Sub

    Private Sub cmdPrikazi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrikazi.Click
        Dim fld As CrystalDecisions.CrystalReports.Engine.DatabaseFieldDefinition
        Dim oSortField As CrystalDecisions.CrystalReports.Engine.SortField
        Dim reportZ As rptMagLagerL = New rptMagLagerL
        Dim strField As String = "SifArtikla"

        ' RadioButton2 sorts by name in MatArtikla; otherwise the sort is by article code in
        ' MagCene.
        If RadioButton2.Checked = True Then
            strField = "Naziv"
            fld = reportZ.Database.Tables("MatArtikla").Fields(strField)
        Else
            fld = reportZ.Database.Tables("MagCene").Fields(strField)
        End If

        oSortField = reportZ.DataDefinition.SortFields.Item(3)
        ' The chosen field is applied only if this sort entry is a group sort; otherwise the
        ' report keeps its built-in order.
        If oSortField.SortType = CrystalDecisions.Shared.SortFieldType.GroupSortField Then
            oSortField.Field = fld
            oSortField.SortDirection = CrystalDecisions.Shared.SortDirection.AscendingOrder
        End If

        reportZ.DataSourceConnections.Item(0).SetConnection(putD, putD, False)

        ' The previous report is released before reportG takes the new one, so only one stays
        ' open.
        If reportG IsNot Nothing Then reportG.Dispose()
        reportG = reportZ
        ' Single quotes in typed text are doubled to keep it inside the Crystal string literal, so
        ' O'B becomes 'O''B'.
        strUslov = "{MagCene.Firma}=" & vlngSIFRA_FIRME & " and {MagCene.Magacin}=" & vlngSIFRA_RAC _
                 & " and {MagCene.Konto}= " & CHR(39) & Replace(T1.Text, "'", "''") & CHR(39) & " and {MagCene.Ulaz} <> {MagCene.Izlaz}"
        If T2.Text <> "" Then
            ' With vLager 0 the text is a substring test on the name; otherwise it must equal
            ' Zamena exactly. An empty T2 adds no article filter.
            If vLager = 0 Then
                strUslov = " {MagCene.Firma}=" & vlngSIFRA_FIRME & " and {MagCene.Magacin}=" & vlngSIFRA_RAC _
                         & " and {MagCene.Konto}= " & CHR(39) & Replace(T1.Text, "'", "''") & CHR(39) & " and {MagCene.Ulaz} <> {MagCene.Izlaz} " _
                         & " AND " & CHR(39) & Replace(T2.Text, "'", "''") & CHR(39) & " IN {MatArtikla.Naziv} "
            Else
                strUslov = " {MagCene.Firma}=" & vlngSIFRA_FIRME & " and {MagCene.Magacin}=" & vlngSIFRA_RAC _
                         & " and {MagCene.Konto}= " & CHR(39) & Replace(T1.Text, "'", "''") & CHR(39) & " and {MagCene.Ulaz} <> {MagCene.Izlaz} " _
                         & " AND {MatArtikla.Zamena} = " & CHR(39) & Replace(T2.Text, "'", "''") & CHR(39)
            End If
        End If

        reportZ.RecordSelectionFormula = strUslov
        CrystalReportViewer1.DisplayGroupTree = False
        CrystalReportViewer1.ReportSource = reportZ


    End Sub

    Private Sub cmdSetup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        CommonDialog1Print.ShowDialog()
    End Sub

    Private Sub cmdKraj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdKraj.Click
        Me.Close()

    End Sub

    Private Sub frmMagLagerL_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' The last shown report is released before the form itself.
        reportG.Dispose()
        CloseMinForma(Me)
        Me.Dispose()
    End Sub

    Private Sub ResizeMinMax(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        MinMaxForma(Me)
    End Sub
End Class
