' Fills a payment-slip form and prints it through a Crystal Reports document. Picking an entry in
' ComboBox1 clears the user-entered boxes and loads fixed payee details into the others. Button1
' checks the required boxes, copies all twelve boxes into report parameters and shows the report
' in CrystalReportViewer1. ZatvoriIzvestaj releases whichever report the viewer holds, both before
' a new one is shown and when the form closes.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Public Class fNalog
  
    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        ' T1, T6, T8 and T9 are cleared on every choice, so values typed for one payee never carry
        ' over to the next; text matching no case leaves the other boxes as they were.
        T1.Text = ""
        T6.Text = ""
        T8.Text = ""
        T9.Text = ""

        Select Case ComboBox1.Text
            Case "Telekom"
                T2.Text = "Racun za telefon"
                T3.Text = "Telekom Srbija"
                T4.Text = "221"
                T5.Text = "din"
                ' A single space counts as filled for the check in Button1_Click, so T7 and the
                ' space-filled T12 never block printing.
                T7.Text = " "
                T10.Text = "160-602-16"
                T11.Text = "97"
                ' T12 stays empty here, as do T10 for two other choices and T11 for one, so the
                ' user must type these before Button1 will print.
                T12.Text = ""
            Case "Vip"
                T2.Text = "Racun za telefon"
                T3.Text = "Vip"
                T4.Text = "221"
                T5.Text = "din"
                T7.Text = " "
                T10.Text = ""
                T11.Text = "97"
                T12.Text = ""
            Case "Telenor"
                T2.Text = "Racun za telefon"
                T3.Text = "Telenor"
                T4.Text = "221"
                T5.Text = "din"
                T7.Text = " "
                T10.Text = ""
                T11.Text = "97"
                T12.Text = ""
            Case "Struja"
                T2.Text = "Racun za utrosenu el. energiju"
                T3.Text = "Elektrosrbija d.o.o."
                T4.Text = "221"
                T5.Text = "din"
                T7.Text = " "
                T10.Text = "845-6849-17"
                T11.Text = "97"
                T12.Text = " "
            Case "Voda"
                T2.Text = "Racun za vodu"
                T3.Text = "JKP Vodovod-Valjevo"
                T4.Text = "221"
                T5.Text = "din"
                T7.Text = " "
                T10.Text = "245-0090042101214-30"
                T11.Text = "97"
                T12.Text = " "
            Case "Smece"
                T2.Text = "Racun za smece"
                T3.Text = "JKP Vidrak"
                T4.Text = "221"
                T5.Text = "din"
                T7.Text = " "
                T10.Text = "160-6864-48"
                T11.Text = ""
                T12.Text = "003 143/3A"
            Case "SBB"
                T2.Text = "Racun za kablovsku Televiziju"
                T3.Text = "SBB"
                T4.Text = "221"
                T5.Text = "din"
                T7.Text = " "
                T10.Text = "170-3763-74"
                T11.Text = "97"
                T12.Text = " "
            Case "Porez"
                T2.Text = "Porez na prihod od samostalne delatnosti"
                T3.Text = "Poreska uprava, Valjevo"
                T4.Text = "253"
                T5.Text = "din"
                ' Only the four tax choices put a space into T6, just after it was cleared; every
                ' other choice leaves T6 empty, so an amount must be typed before printing.
                T6.Text = " "
                T7.Text = " "
                T10.Text = "840-711122843-32"
                T11.Text = "97"
                T12.Text = " "
            Case "Doprinos za pio"
                T2.Text = "Doprinos za pio"
                T3.Text = "Poreska uprava, Valjevo"
                T4.Text = "253"
                T5.Text = "din"
                T6.Text = "  "
                T7.Text = " "
                T10.Text = "840-721313843-74"
                T11.Text = "97"
                T12.Text = " "
            Case "Doprinos za zdravstveno"
                T2.Text = "Doprinos za zdravstveno osiguranje"
                T3.Text = "Poreska uprava, Valjevo"
                T4.Text = "253"
                T5.Text = "din"
                T6.Text = " "
                T7.Text = " "
                T10.Text = "840-721325843-61"
                T11.Text = "97"
                T12.Text = " "
            Case "Doprinos nezaposlenosti"
                T2.Text = "Doprinos za osiguranje za slucaj nezaposlenosti"
                T3.Text = "Poreska uprava, Valjevo"
                T4.Text = "253"
                T5.Text = "din"
                T6.Text = " "
                T7.Text = " "
                T10.Text = "840-721331843-06"
                T11.Text = "97"
                T12.Text = " "
        End Select
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' T1, T8 and T9 are not checked and may go to the report empty. Or evaluates every
        ' comparison, which is harmless here because each is a plain string test.
        If T2.Text = "" Or T3.Text = "" Or T4.Text = "" Or T5.Text = "" Or T6.Text = "" Or T7.Text = "" Or T10.Text = "" _
            Or T11.Text = "" Or T12.Text = "" Then
            MsgBox("Jedno polje nije uneto", MsgBoxStyle.Information, "OBAVESTENJE")
        Else
            'transfer parametra

            Dim Form1 As New aStampaNaloga
            Dim X As ParameterValues
            Dim X1 As ParameterValues
            Dim X2 As ParameterValues
            Dim X3 As ParameterValues
            Dim X4 As ParameterValues
            Dim X5 As ParameterValues
            Dim X6 As ParameterValues
            Dim X7 As ParameterValues
            Dim X8 As ParameterValues
            Dim X9 As ParameterValues
            Dim X10 As ParameterValues
            Dim X11 As ParameterValues
            ' Each parameter gets its own ParameterValues collection holding one discrete value,
            ' so no collection is shared between parameters.
            X = New ParameterValues
            X1 = New ParameterValues
            X2 = New ParameterValues
            X3 = New ParameterValues
            X4 = New ParameterValues
            X5 = New ParameterValues
            X6 = New ParameterValues
            X7 = New ParameterValues
            X8 = New ParameterValues
            X9 = New ParameterValues
            X10 = New ParameterValues
            X11 = New ParameterValues
            Dim X1v As ParameterDiscreteValue
            Dim X2v As ParameterDiscreteValue
            Dim X3v As ParameterDiscreteValue
            Dim X4v As ParameterDiscreteValue
            Dim X5v As ParameterDiscreteValue
            Dim X6v As ParameterDiscreteValue
            Dim X7v As ParameterDiscreteValue
            Dim X8v As ParameterDiscreteValue
            Dim X9v As ParameterDiscreteValue
            Dim X10v As ParameterDiscreteValue
            Dim X11v As ParameterDiscreteValue
            Dim X12v As ParameterDiscreteValue
            X1v = New ParameterDiscreteValue
            X2v = New ParameterDiscreteValue
            X3v = New ParameterDiscreteValue
            X4v = New ParameterDiscreteValue
            X5v = New ParameterDiscreteValue
            X6v = New ParameterDiscreteValue
            X7v = New ParameterDiscreteValue
            X8v = New ParameterDiscreteValue
            X9v = New ParameterDiscreteValue
            X10v = New ParameterDiscreteValue
            X11v = New ParameterDiscreteValue
            X12v = New ParameterDiscreteValue

            ' Box Tn goes to parameter Proban, while the collection and value names are shifted by
            ' one (X with X1v, X1 with X2v). The names "Proba1" to "Proba12" must match the
            ' parameters defined in the report.
            X1v.Value = T1.Text.ToString
            X.Add(X1v)
            Form1.SetParameterValue("Proba1", X)

            X2v.Value = T2.Text.ToString
            X1.Add(X2v)
            Form1.SetParameterValue("Proba2", X1)

            X3v.Value = T3.Text.ToString
            X2.Add(X3v)
            Form1.SetParameterValue("Proba3", X2)

            X4v.Value = T4.Text.ToString
            X3.Add(X4v)
            Form1.SetParameterValue("Proba4", X3)

            X5v.Value = T5.Text.ToString
            X4.Add(X5v)
            Form1.SetParameterValue("Proba5", X4)

            ' The amount is sent with a leading equals sign, so "1500" reaches the report as
            ' "=1500" and a tax choice's filler space as "= ".
            X6v.Value = "=" + T6.Text 'ovo nije fiksni string, nikada ne promeniti
            X5.Add(X6v)
            Form1.SetParameterValue("Proba6", X5)

            X7v.Value = T7.Text.ToString
            X6.Add(X7v)
            Form1.SetParameterValue("Proba7", X6)

            X8v.Value = T8.Text.ToString
            X7.Add(X8v)
            Form1.SetParameterValue("Proba8", X7)

            X9v.Value = T9.Text.ToString
            X8.Add(X9v)
            Form1.SetParameterValue("Proba9", X8)

            X10v.Value = T10.Text.ToString
            X9.Add(X10v)
            Form1.SetParameterValue("Proba10", X9)

            X11v.Value = T11.Text.ToString
            X10.Add(X11v)
            Form1.SetParameterValue("Proba11", X10)

            X12v.Value = T12.Text.ToString
            X11.Add(X12v)
            Form1.SetParameterValue("Proba12", X11)

            ' The previous report is released before the new one is attached, so repeated printing
            ' does not leave earlier report documents open.
            ZatvoriIzvestaj()
            CrystalReportViewer1.ReportSource = Form1
            ' Clearing the selection formula removes any record filter, so the report is driven
            ' only by the parameters set above.
            Form1.RecordSelectionFormula = ""
            CrystalReportViewer1.DisplayGroupTree = False
            CrystalReportViewer1.Show()

        End If
    End Sub

    Private Sub ZatvoriIzvestaj()
        ' TryCast yields Nothing when the viewer is empty or holds a source that is not a
        ' ReportDocument, and then nothing is released.
        Dim izvestaj As ReportDocument = TryCast(CrystalReportViewer1.ReportSource, ReportDocument)
        If izvestaj IsNot Nothing Then
            ' The viewer is detached first, so it no longer points at the report while that report
            ' is being closed and disposed.
            CrystalReportViewer1.ReportSource = Nothing
            izvestaj.Close()
            izvestaj.Dispose()
        End If
    End Sub

    Private Sub fNalog_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Releases the report shown in the viewer before the form itself is closed and disposed.
        ZatvoriIzvestaj()
        Close()
        Dispose()

        ' This form is passed to CloseMinForma only after the report and the form have been
        ' released.
        Call CloseMinForma(Me)
    End Sub

    Private Sub ResizeMinMax(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        ' Every resize of the form, including minimize and maximize, passes this form to
        ' MinMaxForma.
        Call MinMaxForma(Me)
    End Sub
End Class
