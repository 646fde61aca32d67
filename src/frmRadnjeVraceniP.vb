''' <summary>
''' Lets the user enter a customer code and a date range, then shows a Crystal report of that
''' customer's records with negative quantity in that range for the current firm. The start date
''' comes from the T1, T2 and T3 boxes and the end date from T4, T5 and T6, each as day, month and
''' year. The fields DatKal1 and DatKal2 hold these as month/day/year strings. The Enter handler
''' rebuilds them while the user steps through the boxes, and cmdPrikazi_Click rebuilds them once
''' more before building the report filter.
''' </summary>
Public Class frmRadnjeVraceniP
    ''' <summary>
    ''' Month/day/year text of the range start, rebuilt from T2/T1/T3; DatKal2 is the same for the
    ''' end, from T5/T4/T6.
    ''' </summary>
    Dim DatKal1 As String
    Dim DatKal2 As String
    Dim gSQL As String

    ''' <summary>
    ''' The date fields are set to the whole current year once, at Load, so regaining focus keeps
    ''' the typed dates.
    ''' </summary>
    Private Sub frmRadnjeVraceniP_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        T1.Text = 1
        T2.Text = 1
        T3.Text = vlngGODINA
        T4.Text = 31
        T5.Text = 12
        T6.Text = vlngGODINA
        DatKal1 = "01/01/" & vlngGODINA
        DatKal2 = "12/31/" & vlngGODINA
    End Sub

    Private Sub frmRadnjeVraceniP_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        NazivForme = Me         ' prosledi SVOJSVO ime, zbog Minimize
        vintIndexTB.Focus()
    End Sub

    ''' <summary>
    ''' One handler serves all seven boxes. It first stores the sender in StojiNaTB and its name in
    ''' ImePolja, so that Skok and Nazad act on the box that raised the key.
    ''' </summary>
    Private Sub T1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles T1.KeyDown, T2.KeyDown, T3.KeyDown, T4.KeyDown, T5.KeyDown, T6.KeyDown, T0.KeyDown
        StojiNaTB = sender
        ImePolja = StojiNaTB.Name
        Select Case (e.KeyCode)

            '========================================================================
            Case System.Windows.Forms.Keys.Enter

                Select Case ImePolja

                    Case "T0"
                        ' A zero or non-numeric code does nothing, and focus stays on the box.
                        If Val(StojiNaTB.Text) = 0 Then
                        Else
                            ' KomitentCit reads the code from strSifra_cit and returns the name
                            ' and a found flag in globals. The name is shown even when the flag is
                            ' false, but focus moves on only when the customer exists.
                            strSifra_cit = StojiNaTB.Text
                            KomitentCit()
                            txtKomitent.Text = strNaziv_cit
                            If booPostoji_cit Then
                                Skok(StojiNaTB)
                            End If
                        End If

                    Case "T1"
                        ' Day and month boxes only range-check the number, so a value out of range
                        ' leaves focus in place; whether the full date is valid is checked at the
                        ' year box.
                        If Val(StojiNaTB.Text) < 1 Or Val(StojiNaTB.Text) > 31 Then
                        Else
                            Skok(StojiNaTB)
                        End If

                    Case "T2"
                        If Val(StojiNaTB.Text) < 1 Or Val(StojiNaTB.Text) > 12 Then
                        Else
                            Skok(StojiNaTB)
                        End If

                    Case "T3"
                        ' For example, 30, 2 and 2024 give "2/30/2024", IsDate rejects it, and
                        ' focus stays on T3. A real date later than today is also refused.
                        DatKal1 = T2.Text & "/" & T1.Text & "/" & T3.Text
                        If Not IsDate(DatKal1) Then
                        Else
                            If DateValue(DatKal1) > Today Then
                            Else
                                Skok(StojiNaTB)
                            End If
                        End If

                    Case "T4"
                        If Val(StojiNaTB.Text) < 1 Or Val(StojiNaTB.Text) > 31 Then
                        Else
                            Skok(StojiNaTB)
                        End If

                    Case "T5"
                        If Val(StojiNaTB.Text) < 1 Or Val(StojiNaTB.Text) > 12 Then
                        Else
                            Skok(StojiNaTB)
                        End If

                    Case "T6"
                        DatKal2 = T5.Text & "/" & T4.Text & "/" & T6.Text
                        If Not IsDate(DatKal2) Then
                        Else
                            If DateValue(DatKal2) > Today Then
                            Else
                                ' Once the end date is accepted, T6 is disabled and focus goes to
                                ' the show button.
                                T6.Enabled = False
                                cmdPrikazi.Focus()
                            End If
                        End If

                    Case Else

                        Skok(StojiNaTB)
                End Select

                '========================================================================
            Case System.Windows.Forms.Keys.Escape

                Select Case ImePolja

                    ' Escape in the first date box closes the form; in any other box it steps back
                    ' with Nazad.
                    Case "T1"
                        Me.Close()

                    Case Else
                        Nazad(StojiNaTB)
                End Select
                '========================================================================
            Case System.Windows.Forms.Keys.F1

                Select Case ImePolja
                    Case "T1" To PosTex      ' source kod: RTF1 i svi dole
                End Select

        End Select           '                      ' KRAJ SELECT CASE ZA PRITISNUTO DUGME
    End Sub                  'T1_KeyDown

    Private Sub cmdKraj_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdKraj.Click
        Me.Close()
    End Sub

    Private Sub frmRadnjeVraceniP_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Releases the form from the minimised-form handling before disposing it.
        CloseMinForma(Me)
        Me.Dispose()
    End Sub

    Private Sub cmdPrikazi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrikazi.Click
        ' Both dates are rebuilt here because the user can click the button without pressing Enter
        ' in T3 or T6.
        DatKal1 = T2.Text & "/" & T1.Text & "/" & T3.Text
        DatKal2 = T5.Text & "/" & T4.Text & "/" & T6.Text
        'proveriti upis datumskog polja
        'pre nego se ode na Skok procedure
        If Not IsDate(DatKal1) Then
            T1.ForeColor = Color.Red
            T2.ForeColor = Color.Red
            T3.ForeColor = Color.Red
            T1.Focus()
        Else
            T1.ForeColor = Color.Black
            T2.ForeColor = Color.Black
            T3.ForeColor = Color.Black
            If Not IsDate(DatKal2) Then
                T4.ForeColor = Color.Red
                T5.ForeColor = Color.Red
                T6.ForeColor = Color.Red
                T4.Focus()
            Else
                T4.ForeColor = Color.Black
                T5.ForeColor = Color.Black
                T6.ForeColor = Color.Black
                Dim myReportD As New rptRadnjeVraceniP
                myReportD.DataSourceConnections(0).SetConnection(putD, putD, False)
                ' Crystal selection formula: dates go inside # delimiters in month/day/year order.
                ' T0 passes through Val and CLng, so blank or non-numeric text filters on customer
                ' 0.
                strUslov = "{RobKalM.Firma}=" & vlngSIFRA_FIRME & "and {RobKalM.SifKomitenta}= " & CLng(Val(T0.Text)) & _
                           "  and {RobKalM.Kolicina} < " & 0 & _
                           " and {RobKalM.DatDokumenta} >=#" & DatKal1 & "# And {RobKalM.DatDokumenta} <=#" & DatKal2 & "#"
                myReportD.RecordSelectionFormula = strUslov
                ' The report already shown is disposed before the new one replaces it, so repeated
                ' clicks do not keep old report objects.
                If TypeOf CrystalReportViewer1.ReportSource Is rptRadnjeVraceniP Then CrystalReportViewer1.ReportSource.Dispose()
                CrystalReportViewer1.ReportSource = myReportD
                CrystalReportViewer1.DisplayGroupTree = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Every resize is passed to MinMaxForma.
    ''' </summary>
    Private Sub ResizeMinMax(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        MinMaxForma(Me)
    End Sub
End Class
