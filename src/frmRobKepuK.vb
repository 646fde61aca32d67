Option Strict Off
Option Explicit On
Public Class frmRobKepuK
    Inherits System.Windows.Forms.Form
    Dim myTable1 As New DataTable
    Dim red1 As DataRow
    Dim BrojRedova As Integer

    Private Sub T0_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles T0.KeyDown
        'OVA SUBRUTINA ČITA OBJEKT IZ BAZE
        Dim KeyCode As System.Windows.Forms.Keys = e.KeyCode
        Select Case KeyCode

            ' Enter looks up the warehouse name: strSifra_cit must be set before MagCit runs, and
            ' strNaziv_cit is read only after it returns.
            Case System.Windows.Forms.Keys.Enter
                'sifra uzima vrednost iz pozvanog textbox-a T0
                strSifra_cit = T0.Text
                'čita naziv objekta čija se šifra unosi iz pozvanog textboxa
                Call MagCit()
                'ispisuje pročitani naziv objekta u textbox preko forme
                txtIme.Text = strNaziv_cit
                ' Moving focus to the show button lets the next Enter show the report.
                cmdPrikazi.Focus()
        End Select
    End Sub

    Private Sub cmdPrikazi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrikazi.Click
        Dim ReportD As New rptRobKepuK
        'Postavlja konekciju
        ReportD.DataSourceConnections.Item(0).SetConnection(putD, putD, False)
        'Postavlja slogove izveštaja za taj uslov
        strUslov = "{RobKepuK.Firma}=" & vlngSIFRA_FIRME & " and {RobKepuK.Magacin}=" & CLng(Val(T0.Text)) & " "
        ReportD.RecordSelectionFormula = strUslov

        'Ispisuje izveštaj
        If TypeOf CrystalReportViewer1.ReportSource Is rptRobKepuK Then CrystalReportViewer1.ReportSource.Dispose()
        CrystalReportViewer1.ReportSource = ReportD

        'Prikazuje izveštaj na formi
        CrystalReportViewer1.DisplayGroupTree = False
    End Sub

    Private Sub cmdSetup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        CommonDialog1Print.ShowDialog()
    End Sub

    Private Sub cmdKraj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdKraj.Click
        Me.Close()
    End Sub

    Private Sub frmRobKepuK_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        CloseMinForma(Me)
        Me.Dispose()
    End Sub

    Private Sub frmRobKepuK_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Postavljanje početne vrednosti u obliku CHAR
        T0.Text = Magacin
    End Sub

    Private Sub ResizeMinMax(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        MinMaxForma(Me)
    End Sub


End Class
