' Builds and shows a Crystal stock report filtered by firm, warehouse (T0), account (T1) and
' optional item text (T2). Load fills the warehouse and account defaults. cmdPrikazi sets the
' sort, parameters P1 and P2, the connection and the record selection formula, then swaps the new
' report into the viewer and disposes the previous one. FormClosed releases whatever report is
' still displayed.
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine

Public Class frmRobLagerL

    Private Sub frmRobLagerL_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' When TipK is 100, warehouse and account are fixed at 100 and 1320. Otherwise the
        ' warehouse comes from vlngSIFRA_RAC, and Konto fills the account only if T1 is empty, so
        ' a value already in T1 is kept.
        If TipK = 100 Then
            T0.Text = 100
            T1.Text = 1320
        Else
            T0.Text = vlngSIFRA_RAC
            If T1.Text = "" Then
                T1.Text = Konto
            End If
        End If
    End Sub


    Private Sub frmRobLagerL_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' Each time the form is activated, the cursor lands in the item filter box.
        T2.Focus()
    End Sub

    Private Sub cmdPrikazi_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdPrikazi.Click
        Dim rpt As New rptRobLagerL
        Dim fld As DatabaseFieldDefinition
        Dim strS As String = "SifArtikla"

        If RadioButton2.Checked Then
            'sortiranje po nazivu
            strS = "Naziv"
            fld = rpt.Database.Tables("MatArtikla").Fields(strS)
        Else
            'sortiranje po sifri materijala
            fld = rpt.Database.Tables("RobCene").Fields(strS)
        End If

        ' Only the fourth sort field (index 3) is changed, and only if it sorts records; a group
        ' sort there is left as designed.
        Dim SortField As CrystalDecisions.CrystalReports.Engine.SortField = rpt.DataDefinition.SortFields.Item(3)

        If SortField.SortType = SortFieldType.RecordSortField Then
            SortField.Field = fld
            SortField.SortDirection = SortDirection.AscendingOrder
        End If

        Dim Myparams As ParameterValues = New ParameterValues
        Dim discreteparam As ParameterDiscreteValue = New ParameterDiscreteValue


        discreteparam.Value = Me.T3.Text.ToString
        Myparams.Add(discreteparam)
        rpt.SetParameterValue("P1", Myparams)


        Dim Myparams2 As ParameterValues = New ParameterValues
        Dim discreteparam2 As ParameterDiscreteValue = New ParameterDiscreteValue


        ' P2 becomes 0 with neither box checked and 1 with only CheckBox1; CheckBox2 overrides
        ' both to 3.
        If Not CheckBox1.Checked Then

            discreteparam2.Value = 0
        Else

            discreteparam2.Value = 1
        End If

        If Not CheckBox2.Checked Then

        Else


            discreteparam2.Value = 3
        End If


        Myparams2.Add(discreteparam2)
        rpt.SetParameterValue("P2", Myparams2)
        ' putD is passed as both server and database, with integrated security off.
        rpt.DataSourceConnections.Item(0).SetConnection(putD, putD, False)
        ' Quotes in T1 are doubled, so 13'20 becomes '13''20'. Val gives 0 for non-numeric
        ' warehouse text. Only rows where Ulaz differs from Izlaz are selected.
        strUslov = "{RobCene.Firma}=" & vlngSIFRA_FIRME & " and {RobCene.Magacin}=" & Val(T0.Text) & " and {RobCene.Konto}= '" & Replace(T1.Text, "'", "''") & "' and {RobCene.Ulaz} <> {RobCene.Izlaz}"
        If Not T2.Text = "" Then
            ' With vLager 0, T2 matches as a substring of MatArtikla.Naziv; otherwise it must
            ' equal MatArtikla.Zamena exactly.
            If vLager = 0 Then
                strUslov = " {RobCene.Firma}=" & vlngSIFRA_FIRME & " and {RobCene.Magacin}=" & Val(T0.Text) & " and {RobCene.Konto}= '" & Replace(T1.Text, "'", "''") & "' and {RobCene.Ulaz} <> {RobCene.Izlaz}  AND '" & Replace(T2.Text, "'", "''") & "' IN {MatArtikla.Naziv} "
            Else
                strUslov = " {RobCene.Firma}=" & vlngSIFRA_FIRME & " and {RobCene.Magacin}=" & Val(T0.Text) & " and {RobCene.Konto}= '" & Replace(T1.Text, "'", "''") & "' and {RobCene.Ulaz} <> {RobCene.Izlaz}  AND {MatArtikla.Zamena} = '" & Replace(T2.Text, "'", "''") & "'"
            End If
        End If

        rpt.RecordSelectionFormula = strUslov
        ' The old report is captured first and disposed only after the viewer points to the new
        ' one.
        Dim stariRpt As ReportDocument = TryCast(CrystalReportViewer1.ReportSource, ReportDocument)
        CrystalReportViewer1.ReportSource = rpt
        If stariRpt IsNot Nothing Then
            stariRpt.Close()
            stariRpt.Dispose()
        End If
        CrystalReportViewer1.DisplayGroupTree = False
    End Sub

    Private Sub cmdKraj_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdKraj.Click
        Me.Close()
    End Sub

    Private Sub frmRobLagerL_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Call CloseMinForma(Me)
        ' The viewer is detached before the report it showed is closed and disposed.
        Dim izvRpt As ReportDocument = TryCast(CrystalReportViewer1.ReportSource, ReportDocument)
        CrystalReportViewer1.ReportSource = Nothing
        If izvRpt IsNot Nothing Then
            izvRpt.Close()
            izvRpt.Dispose()
        End If
        Me.Dispose()
    End Sub

    Private Sub ResizeMinMax(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        Call MinMaxForma(Me)
    End Sub

End Class
