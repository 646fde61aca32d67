''' <summary>
''' Shows a report for one entered number: the user types it into T1, Enter moves focus to the show
''' button, and clicking that button builds an rptKompenzacija filtered by the current firm and that
''' number and displays it in the viewer. The form shares module-level state with other code:
''' vintIndexTB tracks the field to refocus, StojiNaTB the active text box, and reportG the report
''' that closing the form disposes. ZadatBroj, or vBrojDokumenta when vIspravkaGrid is set, prefills
''' T1.
''' </summary>
Public Class frmKompenzacijaStampa

    Private Sub frmKompenzacijaStampa_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        vintIndexTB = T1
    End Sub

    Private Sub frmKompenzacijaStampa_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        NazivForme = Me
        vintIndexTB.Focus()
        ' Activated runs every time the form regains focus, so T1 is reset to ZadatBroj each time;
        ' vBrojDokumenta overrides it once, and clearing the flag makes later activations fall
        ' back to ZadatBroj.
        T1.Text = ZadatBroj

        If vIspravkaGrid = True Then
            T1.Text = vBrojDokumenta
            vIspravkaGrid = False
        End If
        vintIndexTB.Focus()

    End Sub


    Private Sub T1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles T1.KeyDown
        StojiNaTB = sender
        ImePolja = StojiNaTB.Name
        Select Case e.KeyCode
            Case Keys.Enter
                Select Case ImePolja
                    Case Is = "T1"
                        ' An empty T1 keeps focus, so the report cannot be reached by Enter
                        ' without a number.
                        If StojiNaTB.Text = "" Then
                            StojiNaTB.Focus()
                        Else
                            cmdPrikazi.Focus()
                        End If
                    Case Else
                        Skok(StojiNaTB)

                End Select

            Case Keys.Escape
                Select Case ImePolja
                    Case Is = "T1"

                        ' Escape in T1 closes the whole form, not just the field.
                        Me.Close()
                    Case Else
                        Nazad(StojiNaTB)

                End Select

            Case Keys.F1
                Select Case ImePolja
                    Case "T1" To PosTex

                End Select

        End Select
    End Sub

    Private Sub T1_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T1.Enter
        StojiNaTB = sender
        ' Selecting all text on entry lets new typing replace the previous number.
        StojiNaTB.Select(0, Len(StojiNaTB.Text))
        StojiNaTB.Focus()
    End Sub

    Private Sub T1_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T1.Leave
        StojiNaTB.BackColor = Color.White
        ' Remembering the last field lets Activated put focus back where the user left it.
        vintIndexTB = StojiNaTB
    End Sub

    Private Sub cmdKraj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdKraj.Click
        Me.Close()
    End Sub

    Private Sub frmKompenzacijaStampa_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        reportG.Dispose()
        CloseMinForma(Me)
        Me.Dispose()
    End Sub

    Private Sub cmdPrikazi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrikazi.Click

        Dim R As New rptKompenzacija
        ' Kept in reportG so FormClosed can dispose the report; the previous one shown here is disposed first.
        If reportG IsNot Nothing AndAlso CrystalReportViewer1.ReportSource Is reportG Then reportG.Dispose()
        reportG = R

        R.DataSourceConnections.Item(0).SetConnection(putD, putD, False)
        ' Val reads leading digits only, so "12a" filters on 12, and empty or non-numeric text
        ' filters on 0.
        strUslov = "{Kompenzacija.Firma}=" & vlngSIFRA_FIRME & "and {Kompenzacija.BrojKomitenta}=" & Val(T1.Text)
        R.RecordSelectionFormula = strUslov

        CrystalReportViewer1.DisplayGroupTree = False
        CrystalReportViewer1.ReportSource = R

    End Sub
    Private Sub ResizeMinMax(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        MinMaxForma(Me)
    End Sub

End Class
