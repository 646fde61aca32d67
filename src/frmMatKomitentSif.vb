''' <summary>
''' Shows a Crystal Reports list of partners from MatKomitent for a range of codes. Load fills T1
''' and T2 with the lowest and highest codes, or disables printing when there are none. cmdPrikazi
''' builds both report objects and connects each to putD. It applies the range formula to the one
''' picked by Option1 and disposes the other. The previously shown report is disposed only after the
''' viewer holds the new one, and FormClosed disposes whatever is still shown.
''' </summary>
Public Class frmMatKomitentSif
    Dim BrojRedova As Integer
    Dim myTable1 As New DataTable
    Dim red1 As DataRow
    Private Sub frmMatKomitentSif_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        CloseMinForma(Me)
        Dim prikazani As IDisposable = TryCast(CrystalReportViewer1.ReportSource, IDisposable)
        If prikazani IsNot Nothing Then prikazani.Dispose()
        Dispose()
    End Sub
    Private Sub frmMatKomitentSif_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        strSQL = "SELECT MIN(Sifra) AS [NajmanjaSifra], MAX(Sifra) AS [NajvecaSifra] FROM MatKomitent"
        CitajTabelu(myTable1, strSQL, " ")
        BrojRedova = BrojRedovaW
        red1 = RedW
        ' MIN and MAX over an empty table return one row of nulls, so the value is tested rather
        ' than the row count.
        If IsDBNull(red1("NajvecaSifra")) Then
            cmdPrikazi.Enabled = False
            cmdKraj.Focus()
        Else
            cmdPrikazi.Enabled = True
            T1.Text = red1("NajmanjaSifra")
            T2.Text = red1("NajvecaSifra")
        End If

    End Sub
    Private Sub cmdPrikazi_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdPrikazi.Click
        Dim cryRpt As New rptKomit1
        Dim prethodni As IDisposable = TryCast(CrystalReportViewer1.ReportSource, IDisposable)

        Dim cryRpt1 As New rptKomit2
        ' Both reports are connected before the choice, because either may be the one shown.
        cryRpt.DataSourceConnections.Item(0).SetConnection(putD, putD, False)
        cryRpt1.DataSourceConnections.Item(0).SetConnection(putD, putD, False)

        ' For example, T1 "5" and T2 "20" give {MatKomitent.Sifra}>=5and {MatKomitent.Sifra}<=20,
        ' and blank or non-numeric text becomes 0.
        strUslov = "{MatKomitent.Sifra}>=" & Val(T1.Text) & "and {MatKomitent.Sifra}<=" & Val(T2.Text)

        If Option1.Checked = True Then
            cryRpt1.RecordSelectionFormula = strUslov
            CrystalReportViewer1.ReportSource = cryRpt1
            cryRpt.Dispose()

        Else
            cryRpt.RecordSelectionFormula = strUslov
            CrystalReportViewer1.ReportSource = cryRpt
            cryRpt1.Dispose()
        End If
        ' Disposing only after reassignment keeps the viewer from holding a disposed report.
        If prethodni IsNot Nothing Then prethodni.Dispose()

        CrystalReportViewer1.DisplayGroupTree = False

    End Sub
    Private Sub cmdSetup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        CommonDialog1Print.ShowDialog()
    End Sub
    Private Sub cmdKraj_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdKraj.Click
        Close()
    End Sub
    Private Sub ResizeMinMax(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        MinMaxForma(Me)
    End Sub

End Class
