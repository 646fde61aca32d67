''' <summary>
''' Shows a Crystal Reports listing of the table or book named by the shared string vTabelaP, which
''' must be set before the form loads. On load, vTabelaP picks the window title. Each click of
''' cmdPrikazi first disposes the report currently on screen. It then builds the report class that
''' matches vTabelaP and points its first data source connection at putD. For the tables it filters,
''' it keeps only the current firm's rows before giving the report to the viewer. The live report is
''' held in the shared reportG, which both the click handler and the close handler dispose.
''' </summary>
Public Class frmMatSif

    Private myTable1 As DataTable = New DataTable
    Private red1 As DataRow
    Private BrojRedova As Integer

    ''' <summary>
    ''' Each check stands alone, so a value that matches none of them, including MatVp, keeps the
    ''' title set in the designer.
    ''' </summary>
    Private Sub frmMatSif_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        If vTabelaP = "MatRac" Then
            Me.Text = "RACUNOPOLAGACI"
        End If
        If vTabelaP = "MatTb" Then
            Me.Text = "TARIFNI BROJ"
        End If
        If vTabelaP = "MatVd" Then
            Me.Text = "VRSTA DOKUMENTA"
        End If
        If vTabelaP = "MatKonto" Then
            Me.Text = "KONTO"
        End If
        If vTabelaP = "MatOpstina" Then
            Me.Text = "OPSTINA"
        End If
        If vTabelaP = "MatPorez" Then
            Me.Text = "POREZ"
        End If
        If vTabelaP = "RobPDVKir" Then
            Me.Text = "KNJIGA IZLAZNIH RACUNA"
        End If
        If vTabelaP = "RobPDVKur" Then
            Me.Text = "KNJIGA ULAZNIH RACUNA"
        End If
        If vTabelaP = "RobPopis" Then
            Me.Text = "PRAZNA LISTA"
        End If
        If vTabelaP = "GkSablon" Then
            Me.Text = "SABLON"
        End If
        If vTabelaP = "MatBlagajna" Then
            Me.Text = "BLAGAJNE"
        End If
        If vTabelaP = "MatGrupa" Then
            Me.Text = "GRUPE"
        End If
        If vTabelaP = "MatCenovnik" Then
            Me.Text = "CENOVNIK"
        End If

    End Sub

    Private Sub cmdPrikazi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrikazi.Click

        ' ReportSource is cleared before Dispose so the viewer never keeps a disposed report. The
        ' ReportSource check leaves alone a reportG that this viewer is not showing.
        If reportG IsNot Nothing AndAlso Me.CrystalReportViewer1.ReportSource Is reportG Then
            Me.CrystalReportViewer1.ReportSource = Nothing
            reportG.Dispose()
        End If

        ' At most one branch below matches. If none does, the viewer stays empty after the
        ' previous report was cleared.
        If vTabelaP = "MatRac" Then
            Dim rptRac1 As New rptRac
            reportG = rptRac1
            ' putD is passed as both the server and the database name, with integrated security
            ' off. Every branch below repeats this call for its own report.
            rptRac1.DataSourceConnections.Item(0).SetConnection(putD, putD, False)
            ' With vlngSIFRA_FIRME = 5 the formula becomes {MatRac.Firma}=5, so only rows whose
            ' Firma equals 5 are printed.
            strUslov = "{MatRac.Firma}=" & vlngSIFRA_FIRME
            rptRac1.RecordSelectionFormula = strUslov
            Me.CrystalReportViewer1.ReportSource = rptRac1

        End If

        ' MatTb, MatVd, MatKonto, MatOpstina, MatPorez, MatVp and GkSablon get no selection
        ' formula, so their reports list every row whatever the firm.
        If vTabelaP = "MatTb" Then

            Dim rptTb1 As New rptTb
            reportG = rptTb1
            rptTb1.DataSourceConnections.Item(0).SetConnection(putD, putD, False)
            Me.CrystalReportViewer1.ReportSource = rptTb1

        End If

        If vTabelaP = "MatVd" Then

            Dim rptVd1 As New rptVd
            reportG = rptVd1
            rptVd1.DataSourceConnections.Item(0).SetConnection(putD, putD, False)
            Me.CrystalReportViewer1.ReportSource = rptVd1

        End If

        If vTabelaP = "MatKonto" Then

            Dim rptKonto1 As New rptKonto
            reportG = rptKonto1
            rptKonto1.DataSourceConnections.Item(0).SetConnection(putD, putD, False)
            Me.CrystalReportViewer1.ReportSource = rptKonto1

        End If

        If vTabelaP = "MatOpstina" Then

            Dim rptOpstina1 As New rptOpstina
            reportG = rptOpstina1
            rptOpstina1.DataSourceConnections.Item(0).SetConnection(putD, putD, False)
            Me.CrystalReportViewer1.ReportSource = rptOpstina1

        End If

        If vTabelaP = "MatPorez" Then

            Dim rptPorez1 As New rptPorez
            reportG = rptPorez1
            rptPorez1.DataSourceConnections.Item(0).SetConnection(putD, putD, False)
            Me.CrystalReportViewer1.ReportSource = rptPorez1

        End If

        If vTabelaP = "MatVp" Then

            Dim rptVp1 As New rptVp
            reportG = rptVp1
            rptVp1.DataSourceConnections.Item(0).SetConnection(putD, putD, False)
            Me.CrystalReportViewer1.ReportSource = rptVp1

        End If

        ' The two PDV books are filtered by firm the same way as MatRac, each on its own table's
        ' Firma field.
        If vTabelaP = "RobPDVKir" Then
            Dim rptRobPDVKir1 As New rptRobPDVKir
            reportG = rptRobPDVKir1
            rptRobPDVKir1.DataSourceConnections.Item(0).SetConnection(putD, putD, False)
            strUslov = "{RobPDVKir.Firma}=" & vlngSIFRA_FIRME
            rptRobPDVKir1.RecordSelectionFormula = strUslov
            Me.CrystalReportViewer1.ReportSource = rptRobPDVKir1

        End If

        If vTabelaP = "RobPDVKur" Then

            Dim rptRobPDVKur1 As New rptRobPDVKur
            reportG = rptRobPDVKur1
            rptRobPDVKur1.DataSourceConnections.Item(0).SetConnection(putD, putD, False)
            strUslov = "{RobPDVKur.Firma}=" & vlngSIFRA_FIRME
            rptRobPDVKur1.RecordSelectionFormula = strUslov
            Me.CrystalReportViewer1.ReportSource = rptRobPDVKur1

        End If

        If vTabelaP = "RobPopis" Then
            Dim rptRobPopis As New rptRobPopisPraz
            reportG = rptRobPopis
            rptRobPopis.DataSourceConnections.Item(0).SetConnection(putD, putD, False)
            ' This branch does not assign strUslov. The report is therefore filtered by whatever
            ' strUslov holds at click time, which may be a formula left by an earlier branch or
            ' set elsewhere.
            rptRobPopis.RecordSelectionFormula = strUslov
            Me.CrystalReportViewer1.ReportSource = rptRobPopis

        End If

        If vTabelaP = "GkSablon" Then

            Dim rptSablon As New rptGkSablon
            reportG = rptSablon
            rptSablon.DataSourceConnections.Item(0).SetConnection(putD, putD, False)
            Me.CrystalReportViewer1.ReportSource = rptSablon

        End If

        ' MatBlagajna, MatGrupa and MatCenovnik follow the MatRac pattern: the formula compares
        ' the table's Firma to vlngSIFRA_FIRME.
        If vTabelaP = "MatBlagajna" Then

            Dim rptMatBlag As New rptMatBlagajna
            reportG = rptMatBlag
            rptMatBlag.DataSourceConnections.Item(0).SetConnection(putD, putD, False)
            strUslov = "{MatBlagajna.Firma}=" & vlngSIFRA_FIRME
            rptMatBlag.RecordSelectionFormula = strUslov
            Me.CrystalReportViewer1.ReportSource = rptMatBlag

        End If

        If vTabelaP = "MatGrupa" Then

            Dim rptMatGrupa As New rptMatGrupa
            reportG = rptMatGrupa
            rptMatGrupa.DataSourceConnections.Item(0).SetConnection(putD, putD, False)
            strUslov = "{MatGrupa.Firma}=" & vlngSIFRA_FIRME
            rptMatGrupa.RecordSelectionFormula = strUslov
            Me.CrystalReportViewer1.ReportSource = rptMatGrupa

        End If

        If vTabelaP = "MatCenovnik" Then

            Dim rptMatCenovnik As New rptMatCenovnik
            reportG = rptMatCenovnik
            rptMatCenovnik.DataSourceConnections.Item(0).SetConnection(putD, putD, False)
            strUslov = "{MatCenovnik.Firma}=" & vlngSIFRA_FIRME
            rptMatCenovnik.RecordSelectionFormula = strUslov
            Me.CrystalReportViewer1.ReportSource = rptMatCenovnik

        End If

        ' This runs after every click, even when no branch matched, and hides the group tree panel
        ' in the viewer.
        CrystalReportViewer1.DisplayGroupTree = False

    End Sub

    Private Sub cmdKraj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdKraj.Click
        Me.Close()
    End Sub

    Private Sub frmMatSif_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Releases the last report built here, whether or not it is still displayed, before the
        ' form itself is closed and disposed.
        If reportG IsNot Nothing Then
            reportG.Dispose()
        End If
        CloseMinForma(Me)
        Me.Close()
        Me.Dispose()
    End Sub


    ''' <summary>
    ''' Every resize of the form is passed to MinMaxForma with this form as its argument.
    ''' </summary>
    Private Sub ResizeMinMax(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        MinMaxForma(Me)
    End Sub
End Class
