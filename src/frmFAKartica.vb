''' <summary>
''' Lets the user choose a value in T1 and T2 and shows one of several Crystal reports in
''' CrystalReportViewer1, picked by the shared TipK value. cmdPrikazi_Click builds a record
''' selection formula in the shared strUslov. It then either hands the report to Stampa or, for TipK
''' 5, sets it up inline. Both paths keep the report in mojReport so it can be disposed when a new
''' report is shown or the form closes. The key handlers fill T2 from lookup dialogs and show the
''' name that KomitentCit returns in lb3.
''' </summary>
Public Class frmFAKartica
    ''' <summary>
    ''' Value passed to the report parameter "Strana": 1 when CheckBox1 is checked, otherwise 0.
    ''' </summary>
    Dim NovaStrana As Integer
    ''' <summary>
    ''' The report currently bound to the viewer, or Nothing before the first display.
    ''' </summary>
    Dim mojReport As CrystalDecisions.CrystalReports.Engine.ReportDocument

    Private Sub frmFAKartica_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' An empty T1 gets a default on load, so the Konto part of the formula is not empty unless
        ' the user clears it.
        If Len(T1.Text) = 0 Then T1.Text = 2040
        ' For TipK 5 only T2 is used, so the T1-related controls are hidden.
        If TipK = 5 Then
            Me.Text = "Pregled stanja po raznim kontima"
            Label1.Visible = False : T1.Visible = False : RadioButton1.Visible = False
            RadioButton2.Visible = False : CheckBox1.Visible = False

        End If
    End Sub

    Private Sub frmFAKartica_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        If TipK = 5 Then T2.Focus()
    End Sub

    Private Sub cmdPrikazi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrikazi.Click
        Dim r1 As rptFaKarticaAnal
        Dim pv1 As CrystalDecisions.Shared.ParameterValues
        Dim dpv1 As CrystalDecisions.Shared.ParameterDiscreteValue

        Dim r7 As rptGkKarticaAnalDospelo
        Dim r3 As rptFaKarticaAnalDev

        If CheckBox1.Checked = True Then NovaStrana = 1 Else NovaStrana = 0

        ' Doubling single quotes keeps the Konto value inside its quoted formula literal, so
        ' "20'4" becomes '20''4'.
        Dim strKonto As String = Replace(T1.Text, "'", "''")

        ' RadioButton1 matches one SifAnal exactly; otherwise every SifAnal from the T2 value
        ' upward is included. CLng(Val(...)) turns non-numeric text into 0, so T2 "15" gives
        ' SifAnal=15 or SifAnal>=15, and "abc" gives 0.
        If TipK = 1 Then
            r1 = New rptFaKarticaAnal
            If RadioButton1.Checked = True Then
                ' Only this branch leaves out the Konto condition when T1 is empty.
                If Len(T1.Text) <> 0 Then
                    strUslov = "{GkKarticaAnal.Firma}=" & vlngSIFRA_FIRME & "and {GkKarticaAnal.Konto}=  '" & strKonto & "'  and {GkKarticaAnal.SifAnal}=" & CLng(Val(T2.Text)) & ""

                Else
                    strUslov = "{GkKarticaAnal.Firma}=" & vlngSIFRA_FIRME & "  and {GkKarticaAnal.SifAnal}=" & CLng(Val(T2.Text)) & ""
                End If
                Stampa(r1)
            Else
                strUslov = "{GkKarticaAnal.Firma}=" & vlngSIFRA_FIRME & "and {GkKarticaAnal.Konto}= '" & strKonto & "' and {GkKarticaAnal.SifAnal}>=" & CLng(Val(T2.Text)) & ""
                Stampa(r1)
            End If

        End If

        If TipK = 2 Then
            r7 = New rptGkKarticaAnalDospelo
            If RadioButton1.Checked = True Then
                ' Beyond the TipK 1 conditions, keeps only rows whose Dospelo differs from
                ' DospeloANePlaceno.
                strUslov = "{GkKarticaAnalDospelo.Firma}=" & vlngSIFRA_FIRME & "and {GkKarticaAnalDospelo.Konto}=  '" & strKonto & "'  and {GkKarticaAnalDospelo.SifAnal}=" & CLng(Val(T2.Text)) & " and {GkKarticaAnalDospelo.Dospelo} <> {GkKarticaAnalDospelo.DospeloANePlaceno}"
                Stampa(r7)

            Else
                strUslov = "{GkKarticaAnalDospelo.Firma}=" & vlngSIFRA_FIRME & "and {GkKarticaAnalDospelo.Konto}= '" & strKonto & "' and {GkKarticaAnalDospelo.SifAnal}>=" & CLng(Val(T2.Text)) & " and {GkKarticaAnalDospelo.Dospelo} <> {GkKarticaAnalDospelo.DospeloANePlaceno}"
                Stampa(r7)
            End If

        End If

        If TipK = 3 Then
            r3 = New rptFaKarticaAnalDev
            If RadioButton1.Checked = True Then
                r3.DataSourceConnections.Item(0).SetConnection(putD, putD, False)
                strUslov = "{GkKarticaAnal.Firma}=" & vlngSIFRA_FIRME & "and {GkKarticaAnal.Konto}=  '" & strKonto & "'  and {GkKarticaAnal.SifAnal}=" & CLng(Val(T2.Text)) & ""
                Stampa(r3)
            Else
                strUslov = "{GkKarticaAnal.Firma}=" & vlngSIFRA_FIRME & "and {GkKarticaAnal.Konto}= '" & strKonto & "' and {GkKarticaAnal.SifAnal}>=" & CLng(Val(T2.Text)) & ""
                Stampa(r3)
            End If

        End If

        ' This branch does not call Stampa, so "Strana" is not set and the report gets its own
        ' parameter "Jedan" from Val(T2.Text).
        If TipK = 5 Then
            vTabelaP = "FaStanje"
            strUslov = "{" & vTabelaP & ".Firma}=" & vlngSIFRA_FIRME
            Dim r4 As New rptFAStanjeKd
            ' mojReport holds the last report shown so FormClosed can dispose it.
            If mojReport IsNot Nothing AndAlso mojReport IsNot r4 Then mojReport.Dispose()
            mojReport = r4
            reportG = r4
            pv1 = New CrystalDecisions.Shared.ParameterValues
            dpv1 = New CrystalDecisions.Shared.ParameterDiscreteValue
            dpv1.Value = Val(T2.Text)

            pv1.Add(dpv1)
            r4.SetParameterValue("Jedan", pv1)
            r4.DataSourceConnections.Item(0).SetConnection(putD, putD, False)
            r4.RecordSelectionFormula = strUslov

            CrystalReportViewer1.DisplayGroupTree = False
            CrystalReportViewer1.ReportSource = r4

        End If

    End Sub

    ''' <summary>
    ''' Expects strUslov to be set by the caller first. Disposes the previous report unless it is
    ''' this same instance, records the new one in mojReport and reportG, then sets the parameter,
    ''' formula and connection before binding the report to the viewer.
    ''' </summary>
    Private Sub Stampa(ByVal report1 As CrystalDecisions.CrystalReports.Engine.ReportDocument)
        If mojReport IsNot Nothing AndAlso mojReport IsNot report1 Then mojReport.Dispose()
        mojReport = report1
        reportG = report1

        Dim pv1 As CrystalDecisions.Shared.ParameterValues
        Dim dpv1 As CrystalDecisions.Shared.ParameterDiscreteValue
        pv1 = New CrystalDecisions.Shared.ParameterValues
        dpv1 = New CrystalDecisions.Shared.ParameterDiscreteValue
        dpv1.Value = NovaStrana

        pv1.Add(dpv1)

        report1.SetParameterValue("Strana", pv1)
        report1.RecordSelectionFormula = strUslov
        report1.DataSourceConnections.Item(0).SetConnection(putD, putD, False)
        CrystalReportViewer1.DisplayGroupTree = False
        CrystalReportViewer1.ReportSource = report1
        CrystalReportViewer1.Show()
    End Sub

    ''' <summary>
    ''' Shared by T1 and T2; the sender is stored in the shared StojiNaTB and its name picks the
    ''' action.
    ''' </summary>
    Private Sub T1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles T1.KeyDown, T2.KeyDown


        StojiNaTB = sender
        ImePolja = StojiNaTB.Name

        Select Case e.KeyCode
            Case Keys.F1
                ' Cleared first, so F1 in T1, which calls no lookup, leaves the fields unchanged.
                IzabranaSifra = ""
                Select Case ImePolja
                    Case "T2"
                        vintIndexTB = StojiNaTB
                        TRAZI1(e, "K", T1.Text)
                End Select
                If Len(IzabranaSifra) > 0 Then
                    ' Setting T2 before reading StojiNaTB.Text means KomitentCit gets the chosen
                    ' code, not the old text.
                    T2.Text = CInt(Val(IzabranaSifra))
                    strSifra_cit = StojiNaTB.Text
                    Call KomitentCit()
                    lb3.Text = strNaziv_cit
                    T2.Focus()
                End If

            Case Keys.F2
                vintIndexTB = StojiNaTB
                Call TRAZI(e)

            Case Keys.Enter
                Select Case ImePolja
                    Case "T1"
                        T2.Focus()
                    Case "T2"
                        strSifra_cit = StojiNaTB.Text
                        Call KomitentCit()
                        lb3.Text = strNaziv_cit
                        cmdPrikazi.Focus()
                End Select
        End Select

    End Sub
    ''' <summary>
    ''' Only T2 has a lookup, so F2 in T1 does nothing. The shared ordering, filter and SQL values
    ''' are set before the modal grid is shown.
    ''' </summary>
    Private Sub TRAZI(ByVal e As System.EventArgs)
        Select Case ImePolja

            Case "T2"
                IzabranaSifra = ""
                strRedosled = "Naziv"
                FirmaDod = ""
                strSQL = "SELECT Sifra, Naziv, Mesto FROM MatKomitent"
                frmGridF2.ShowDialog()
                ' An empty or zero result counts as no choice, but T2 still gets focus.
                If Val(IzabranaSifra) <> 0 Then
                    T2.Text = CInt(Val(IzabranaSifra))
                    strSifra_cit = StojiNaTB.Text
                    Call KomitentCit()
                    lb3.Text = strNaziv_cit
                End If
                T2.Focus()
        End Select
    End Sub

    Private Sub cmdKraj_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdKraj.Click
        Me.Close()
    End Sub

    Private Sub frmFAKartica_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

        Me.Close()
        ' Releases the last report; an earlier one was already disposed in Stampa or
        ' cmdPrikazi_Click when it was replaced.
        If mojReport IsNot Nothing Then mojReport.Dispose()
        Me.Dispose()
        Call CloseMinForma(Me)
    End Sub
    ''' <summary>
    ''' Any resize is passed to MinMaxForma with this form.
    ''' </summary>
    Private Sub ResizeMinMax(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        Call MinMaxForma(Me)
    End Sub

End Class
