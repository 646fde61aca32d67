''' <summary>
''' Builds a Crystal Report of the GkKarticaAnal records for the current firm, filtered by the
''' account in T1 and the code in T5. The date from T2, T3 and T4 is checked and passed to the
''' report. RadioButton1 picks an exact match on SifAnal; otherwise T5 is a lower bound. In T5, F2
''' opens the shared frmGridF2 lookup and Enter shows the partner name through KomitentCit. Both
''' pass data through module-level variables.
''' </summary>
Public Class frmFAIzvod

    Dim DatKal1 As String
    Dim vstrKonto1 As String
    Const Par1 As String = "Od"
    Dim myTable1 As New DataTable
    Dim Red1 As DataRow
    Dim BrojRedova As Integer
    Dim gSQL As String

    ''' <summary>
    ''' The defaults are set once, at Load, so whatever was typed is kept on the return from the F2
    ''' lookup.
    ''' </summary>
    Private Sub frmFAIzvod_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        T1.Text = 2040
        T2.Text = 31
        T3.Text = 12
        T4.Text = vlngGODINA

    End Sub

    Private Sub cmdPrikazi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrikazi.Click

        ' The date is built month/day/year, so the defaults T3=12 and T2=31 give "12/31/" followed
        ' by the year in T4.
        DatKal1 = T3.Text & "/" & T2.Text & "/" & T4.Text
        If Not IsDate(DatKal1) Then
            MsgBox("Nije dobar format datuma", MsgBoxStyle.OkOnly, "Obavestenje")
            Exit Sub
        End If
        If DateValue(DatKal1) > Today() Then
            MsgBox("Ne moze unapred", MsgBoxStyle.OkOnly, "Obavestenje")
            Exit Sub
        End If
        Dim myReport As New rptFaIzvod
        Dim nizParms As New CrystalDecisions.Shared.ParameterValues
        Dim parameterDiscreteVal As New CrystalDecisions.Shared.ParameterDiscreteValue
        ' The report parameter "Proba" gets the date as the same text, not as a Date.
        parameterDiscreteVal.Value = DatKal1
        nizParms.Add(parameterDiscreteVal)
        myReport.SetParameterValue("Proba", nizParms)
        If RadioButton1.Checked Then

            ' Val turns a blank or non-numeric T5 into 0, and apostrophes in the account are
            ' doubled so they stay inside the quoted formula literal.
            strUslov = _
                         "{GkKarticaAnal.Firma}=" & vlngSIFRA_FIRME & _
            "and {GkKarticaAnal.Konto}=  '" & T1.Text.Replace("'", "''") & "'  and " & "{GkKarticaAnal.SifAnal}=" & CLng(Val(T5.Text)) & ""

        Else

            ' With a blank T5 this becomes SifAnal>=0.
            strUslov = _
                         "{GkKarticaAnal.Firma}=" & vlngSIFRA_FIRME & _
            "and {GkKarticaAnal.Konto}= '" & T1.Text.Replace("'", "''") & "' and " & "{GkKarticaAnal.SifAnal}>=" & CLng(Val(T5.Text)) & ""
        End If
        myReport.RecordSelectionFormula = strUslov
        ' putD is passed as both the server and the database name, with integrated security off.
        myReport.DataSourceConnections(0).SetConnection(putD, putD, False)
        ' The previous report is disposed before it is replaced, so only one is held at a time.
        If TypeOf CrystalReportViewer1.ReportSource Is rptFaIzvod Then CrystalReportViewer1.ReportSource.Dispose()
        CrystalReportViewer1.ReportSource = myReport
        CrystalReportViewer1.DisplayGroupTree = False

    End Sub

    Private Sub T1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles T1.KeyDown, T2.KeyDown, T3.KeyDown, T4.KeyDown, T5.KeyDown


        ' TRAZI reads ImePolja, so it has to be set before the key is handled.
        StojiNaTB = sender
        ImePolja = StojiNaTB.Name

        Select Case e.KeyCode
            Case Keys.F2
                vintIndexTB = StojiNaTB
                TRAZI(e)
            Case Keys.Enter
                Select Case ImePolja
                    Case "T1"
                        T2.Focus()
                    Case "T5"
                        strSifra_cit = StojiNaTB.Text
                        KomitentCit()
                        lb3.Text = strNaziv_cit
                        cmdPrikazi.Focus()
                End Select

        End Select

    End Sub

    Private Sub TRAZI(ByVal e As System.EventArgs)

        Select Case ImePolja
            Case "T5"
                ' If the lookup leaves IzabranaSifra empty, Val gives 0 and T5 shows 0.
                IzabranaSifra = ""
                strRedosled = "Naziv"
                FirmaDod = ""
                strSQL = "SELECT Sifra, Naziv, Mesto FROM MatKomitent"
                frmGridF2.ShowDialog()
                T5.Text = CInt(Val(IzabranaSifra))
                strSifra_cit = StojiNaTB.Text
                KomitentCit()
                lb3.Text = strNaziv_cit
        End Select

    End Sub

    Private Sub cmdKraj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdKraj.Click
        Me.Close()
    End Sub

    Private Sub frmFAIzvod_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' CloseMinForma gets the form before it is disposed.
        CloseMinForma(Me)
        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub ResizeMinMax(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' MinMaxForma runs on every resize.
        MinMaxForma(Me)
    End Sub

End Class
