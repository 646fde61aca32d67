''' <summary>
''' Builds and shows a Crystal report of RobKepuP rows for the current firm and warehouse whose RB
''' lies between the numbers typed in T1 and T2. Load keeps T1 so that every activation puts focus
''' back there, closing the form disposes it, and resizing passes the form to MinMaxForma.
''' </summary>
Public Class frmRobKepuL
    Inherits System.Windows.Forms.Form

    Private Sub frmRobKepuL_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Stored so Activated returns focus to T1 whenever the form becomes active.
        vintIndexTB = T1
    End Sub

    Private Sub frmRobKepuL_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        vintIndexTB.Focus()
    End Sub

    Private Sub cmdKraj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdKraj.Click
        Me.Close()
    End Sub

    Private Sub frmRobKepuL_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        CloseMinForma(Me)
        Me.Dispose()
    End Sub

    Private Sub cmdPrikazi_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdPrikazi.Click
        Dim ReportL As New rptRobKepuL
        'Postavlja konekciju
        ReportL.DataSourceConnections.Item(0).SetConnection(putD, putD, False)
        'Postavlja slogove izveštaja za taj uslov
        strUslov = "{RobKepuP.Firma}=" & vlngSIFRA_FIRME & "and {RobKepuP.Magacin}=" & vlngSIFRA_RAC & " and {RobKepuP.RB}>= " & CLng(Val(T1.Text)) & " and {RobKepuP.RB}<= " & CLng(Val(T2.Text)) & " "
        ReportL.RecordSelectionFormula = strUslov

        'Ispisuje izveštaj
        If TypeOf CrystalReportViewer1.ReportSource Is rptRobKepuL Then CrystalReportViewer1.ReportSource.Dispose()
        ' The check above disposes the earlier report only when it is an rptRobKepuL, just before
        ' the new report replaces it.
        CrystalReportViewer1.ReportSource = ReportL

        'Prikazuje izveštaj na formi
        CrystalReportViewer1.DisplayGroupTree = False
    End Sub

    Private Sub cmdSetup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        CommonDialog1Print.ShowDialog()
    End Sub

    Private Sub ResizeMinMax(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        MinMaxForma(Me)
    End Sub
End Class
