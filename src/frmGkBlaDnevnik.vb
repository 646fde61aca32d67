''' <summary>
''' Prints a cash-book daily report for one account code and one day through a Crystal Reports
''' viewer. The code goes in T1, and the day, month and year go in T2, T3 and T4. MaxDat fills the
''' date boxes whenever the code changes. Pressing Enter on T4 checks the date and enables
''' cmdPrikazi. cmdPrikazi totals everything before that day into an opening balance, finds the
''' previous document date, and hands both to the report, which lists only that day's entries.
''' </summary>
Public Class frmGkBlaDnevnik
    Dim DatKal1 As String
    Dim myTable1 As New DataTable
    Dim myTable As New DataTable
    Dim Red1 As DataRow
    Dim BrojRedova As Integer
    Dim gSQL As String
    Dim PoslednjiDatum As Date
    Dim Saldo As Double
    Dim Ucitano As Boolean

    ''' <summary>
    ''' The first activation sets T1 to vSifBlag. Its TextChanged handler then loads the default
    ''' date; later activations keep what was typed.
    ''' </summary>
    Private Sub frmGkBlaDnevnik_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        NazivForme = Me
        vTabelaP = "GkBlagajna"
        If Not Ucitano Then
            Ucitano = True
            T1.Text = vSifBlag
            T1_Enter(T1, e)
            ' MaxDat is also called directly because TextChanged is not raised when T1 already
            ' holds vSifBlag.
            MaxDat()
        End If
    End Sub

    Private Sub T1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles T1.KeyDown, T2.KeyDown, _
    T3.KeyDown, T4.KeyDown
        ' StojiNaTB is shared with the Enter and Leave handlers, which rely on it pointing at the
        ' box that has focus.
        StojiNaTB = sender
        ImePolja = StojiNaTB.Name
        Select Case e.KeyCode
            Case Keys.Return 'Enter
                Select Case ImePolja
                    Case "T1"
                        Skok(StojiNaTB)
                    Case "T2"
                        ' An out-of-range day, such as 0 or 32, leaves focus where it is, so the
                        ' user cannot move on until it is corrected.
                        If Val(StojiNaTB.Text) < 1 Or Val(StojiNaTB.Text) > 31 Then
                            Exit Sub
                        Else
                            Skok(StojiNaTB)
                        End If
                    Case "T3"
                        If Val(StojiNaTB.Text) < 1 Or Val(StojiNaTB.Text) > 12 Then
                            Exit Sub
                        Else
                            Skok(StojiNaTB)
                        End If
                    Case "T4"
                        ' The date string is built in month/day/year order, the same order used
                        ' for the # delimited literals in cmdPrikazi.
                        DatKal1 = T3.Text & "/" & T2.Text & "/" & T4.Text
                        If IsDate(DatKal1) = False Then Exit Sub
                        ' Future dates are rejected, so the report button stays disabled for them.
                        If DateValue(DatKal1) > Today Then Exit Sub
                        cmdPrikazi.Enabled = True
                        cmdPrikazi.Focus()
                    Case Else
                        Skok(StojiNaTB)
                End Select
            Case Keys.Escape 'Escape
                Select Case ImePolja
                    Case "T1"
                        ' Escape on the first box closes the form, while on any other box it steps
                        ' back a field.
                        Me.Close()
                    Case Else
                        Nazad(StojiNaTB)
                End Select
        End Select
    End Sub

    Private Sub cmdPrikazi_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdPrikazi.Click
        cmdKraj.Focus()
        DatKal1 = T3.Text & "/" & T2.Text & "/" & T4.Text
        If IsDate(DatKal1) = False Then
            T2.Focus()
            Exit Sub
        End If
        ' This sums debit and credit for every entry strictly before the chosen day, giving the
        ' balance carried into it.
        strSQL = "SELECT SUM(Dug) AS [Duguje], SUM(Pot) AS [Potrazuje] FROM " & vTabelaP & " WHERE Firma = " & vlngSIFRA_FIRME & " AND Sifra = " & Val(T1.Text) & " AND DatDokumenta < #" & DatKal1 & "#"
        CitajTabelu1(myTable1, strSQL, " ")
        BrojRedova = BrojRedovaW1
        Red1 = RedW1
        If IsDBNull(Red1("Duguje")) = True Then
            Saldo = 0
        Else
            ' For example, debits of 1500 and credits of 400 before the day give an opening Saldo
            ' of 1100.
            Saldo = Red1("Duguje") - Red1("Potrazuje")
        End If
        strSQL = "SELECT  MAX(DatDokumenta) AS DatDokumenta  FROM " & vTabelaP & " WHERE Firma = " & vlngSIFRA_FIRME & " AND Sifra = " & Val(T1.Text) & " AND DatDokumenta < #" & DatKal1 & "#"
        CitajTabelu(myTable, strSQL, " ")
        BrojRedova = BrojRedovaW
        Red = RedW
        ' When there are no earlier entries, the previous date falls back to 1 January of
        ' vlngGODINA.
        If IsDBNull(Red("DatDokumenta")) = True Then
            PoslednjiDatum = DateValue("01/01/" & vlngGODINA)
        Else
            ' An aggregate query returns a single row, so this reads the same row as RedW.
            Red = myTable.Rows(BrojRedovaW - 1)
            PoslednjiDatum = Red("DatDokumenta")
        End If
        Dim Izvestaj As New rptGkBlaDnevnik
        Dim PVValues As New CrystalDecisions.Shared.ParameterValues
        Dim PVValues1 As New CrystalDecisions.Shared.ParameterValues
        Dim PDValue As New CrystalDecisions.Shared.ParameterDiscreteValue
        Dim PDValue1 As New CrystalDecisions.Shared.ParameterDiscreteValue
        ' Format rounds to two decimals before conversion, so 1100.456 is passed as 1100.46.
        PDValue.Value = CDec(Format(Saldo, "0.00"))
        PVValues.Add(PDValue)
        Izvestaj.SetParameterValue("Proba", PVValues)
        PDValue1.Value = PoslednjiDatum
        PVValues1.Add(PDValue1)
        Izvestaj.SetParameterValue("Proba1", PVValues1)
        Izvestaj.DataSourceConnections.Item(0).SetConnection(putD, putD, False)
        ' The selection uses equality on DatDokumenta, so the report shows only the chosen day's
        ' entries, and everything earlier is carried in through the Proba balance.
        strUslov = "{GkBlagajna.Firma}=" & vlngSIFRA_FIRME & " and {GkBlagajna.Sifra}=" & Val(T1.Text) & " and {GkBlagajna.DatDokumenta}= #" & DatKal1 & "#"
        Izvestaj.RecordSelectionFormula = strUslov
        ' Any earlier report is disposed before it is replaced, so repeated clicks do not keep old
        ' report objects open.
        If TypeOf Me.CrystalReportViewer1.ReportSource Is rptGkBlaDnevnik Then Me.CrystalReportViewer1.ReportSource.Dispose()
        Me.CrystalReportViewer1.ReportSource = Izvestaj
        Me.CrystalReportViewer1.DisplayGroupTree = False
    End Sub

    Private Sub cmdKraj_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdKraj.Click
        Me.Close()
    End Sub

    Private Sub frmGkBlaDnevnik_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' The report shown is disposed here as well, before the form is released.
        If TypeOf Me.CrystalReportViewer1.ReportSource Is rptGkBlaDnevnik Then Me.CrystalReportViewer1.ReportSource.Dispose()
        CloseMinForma(Me)
        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub T1_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T1.Enter, T2.Enter, _
                                                                                              T3.Enter, T4.Enter
        StojiNaTB = sender
        ' The whole text is selected so that typing replaces it, and yellow marks the active box
        ' until Leave resets it to white.
        StojiNaTB.Select(0, Len(StojiNaTB.Text))
        StojiNaTB.BackColor = System.Drawing.Color.Yellow
        StojiNaTB.Focus()
    End Sub

    Private Sub T1_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T1.Leave, T2.Leave, _
                                                                                           T3.Leave, T4.Leave
        StojiNaTB.BackColor = System.Drawing.Color.White
        vintIndexTB = StojiNaTB
    End Sub

    Private Sub MaxDat()
        ' A non-numeric code gives Val 0, so the query then looks for code 0.
        strSQL = "SELECT MAX(DatDokumenta) AS Datum FROM " & vTabelaP & " WHERE Firma = " & vlngSIFRA_FIRME & " AND Sifra = " & Val(T1.Text) & ""
        CitajTabelu(myTable, strSQL, " ")
        BrojRedova = BrojRedovaW
        Red = RedW
        ' If there are no documents for the code, the date defaults to 1 January of vlngGODINA.
        If IsDBNull(Red("Datum")) Then
            T2.Text = "01"
            T3.Text = "01"
            T4.Text = vlngGODINA
        Else
            ' The latest document date's parts come back through dd, mm and gg and fill the three
            ' date boxes.
            danmesgod(Red("Datum"), dd, mm, gg)
            T2.Text = dd
            T3.Text = mm
            T4.Text = gg
        End If
    End Sub

    Private Sub T1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T1.TextChanged
        MaxDat()
    End Sub

    Private Sub ResizeMinMax(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        MinMaxForma(Me)
    End Sub

    Private Sub frmGkBlaDnevnik_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
