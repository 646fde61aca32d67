' Windows form that lets the user enter a start and end date as day, month and year in six text
' boxes and run one of three stored procedures, chosen by radio button, to fill the RobKaloPom
' work table. It then stamps the date range on those rows and reads back the rows for the current
' firm and warehouse into a grid, with a total of the last column. The print button is enabled
' only after a run returns rows. Printing feeds the Crystal report a parameter naming the chosen
' source. Activation resets the grid and options, so each time the form becomes active again the
' user must run before printing.
Imports System.Data
Imports System.Data.OleDb
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared


Public Class frmRobKalo
    ''' <summary>
    ''' Filled by CitajTabelu1 in cmdRadi_Click and bound to DataGridView1 when rows come back.
    ''' </summary>
    Private myTable1 As New DataTable
    Private BrojRedova, VrstaP As Integer
    Private Dug, Pot As Double
    ''' <summary>
    ''' DatKal1 and DatKal2 are month/day/year strings built from the text boxes. Odakle holds the
    ''' source text that cmdStampa_Click passes to the report.
    ''' </summary>
    Private DatKal1, DatKal2, Odakle As String

    ''' <summary>
    ''' Runs on every activation, not only the first, so a previous result is cleared and printing
    ''' is blocked until cmdRadi runs again.
    ''' </summary>
    Private Sub frmRobKalo_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        DataGridView1.DataSource = Nothing
        RadioButton1.Enabled = True : RadioButton2.Enabled = True : RadioButton3.Enabled = True
        vTabela = "RobOst"
        cmdStampa.Enabled = False
    End Sub

    Private Sub frmRobKalo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Stores this form in the shared NazivForme. When TipObjekta is 1, the second source is
        ' preselected.
        NazivForme = Me
        If TipObjekta = 1 Then RadioButton2.Checked = True
    End Sub

    ''' <summary>
    ''' Enter validates the current box and moves on through Skok. Escape closes the form from T1
    ''' and otherwise steps back through Nazad. The range checks alone let a day of 31 with month 2
    ''' pass, but T3 then fails IsDate on "2/31/yyyy", and focus stays put.
    ''' </summary>
    Private Sub T1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles T1.KeyDown, T2.KeyDown, T3.KeyDown, T4.KeyDown, T5.KeyDown, T6.KeyDown
        StojiNaTB = sender
        ImePolja = StojiNaTB.Name
        Select Case e.KeyCode
            Case Keys.Enter
                Select Case ImePolja
                    Case Is = "T1"
                        If Val(StojiNaTB.Text) < 1 Or Val(StojiNaTB.Text) > 31 Then Exit Sub
                        Skok(StojiNaTB)
                    Case Is = "T2"
                        If Val(StojiNaTB.Text) < 1 Or Val(StojiNaTB.Text) > 12 Then Exit Sub
                        Skok(StojiNaTB)
                    Case Is = "T3"
                        ' IsDate and DateValue parse this string under the current culture
                        ' settings.
                        DatKal1 = T2.Text & "/" & T1.Text & "/" & T3.Text
                        If IsDate(DatKal1) = False Then Exit Sub
                        ' Only the start date is kept from being later than today. The end date
                        ' gets no such check and no check against the start.
                        If DateValue(DatKal1) > Today Then Exit Sub
                        Skok(StojiNaTB)
                    Case Is = "T4"
                        If Val(StojiNaTB.Text) < 1 Or Val(StojiNaTB.Text) > 31 Then Exit Sub
                        Skok(StojiNaTB)
                    Case Is = "T5"
                        If Val(StojiNaTB.Text) < 1 Or Val(StojiNaTB.Text) > 12 Then Exit Sub
                        Skok(StojiNaTB)
                    Case Is = "T6"
                        DatKal2 = T5.Text & "/" & T4.Text & "/" & T6.Text
                        If IsDate(DatKal2) = False Then Exit Sub
                        ' Locks T6 once the end date parses and hands focus to the run button.
                        T6.Enabled = False
                        cmdRadi.Focus()
                    Case Else
                        Skok(StojiNaTB)
                End Select
            Case Keys.Escape
                Select Case ImePolja
                    Case Is = "T1"
                        Me.Close()
                    Case Else
                        If ImePolja <> "T1" Then Nazad(StojiNaTB)
                End Select
        End Select
    End Sub
    Private Sub cmdRadi_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdRadi.Click
        ' Rebuilt and rechecked here because the button can be clicked without passing through the
        ' Enter handling.
        DatKal1 = T2.Text & "/" & T1.Text & "/" & T3.Text
        DatKal2 = T5.Text & "/" & T4.Text & "/" & T6.Text
        If IsDate(DatKal1) = False Then T1.Enabled = True : T1.Focus() : Exit Sub
        If IsDate(DatKal2) = False Then T4.Enabled = True : T4.Focus() : Exit Sub
        cmdStampa.Enabled = False
        Dim sqlKom As OleDbCommand = New OleDbCommand
        sqlKom.Connection = cnADONet1
        ' Clears the whole work table, for every firm, so rows from an earlier run never mix with
        ' this one.
        sqlKom.CommandText = "DELETE * FROM RobKaloPom"
        sqlKom.CommandType = CommandType.Text
        Razno = sqlKom.ExecuteNonQuery

        sqlKom.Connection = cnADONet1
        Dim comP3 As OleDb.OleDbParameter = New OleDb.OleDbParameter
        Dim comP1 As OleDb.OleDbParameter = New OleDb.OleDbParameter
        Dim comP2 As OleDb.OleDbParameter = New OleDb.OleDbParameter
        Dim comP4 As OleDb.OleDbParameter = New OleDb.OleDbParameter
        ' OleDb binds parameters by position, so P1 to P4 must be added in the order the
        ' procedures expect.
        sqlKom.Parameters.Clear()
        comP1.ParameterName = "P1"
        comP1.OleDbType = OleDb.OleDbType.Integer
        comP1.Size = 4
        comP1.Value = vlngSIFRA_FIRME
        sqlKom.Parameters.Add(comP1)
        comP2.ParameterName = "P2"
        comP2.OleDbType = OleDb.OleDbType.Integer
        comP2.Size = 4
        comP2.Value = vlngSIFRA_RAC
        sqlKom.Parameters.Add(comP2)
        comP3.ParameterName = "P3"
        comP3.Size = 4
        comP3.OleDbType = OleDb.OleDbType.Date
        comP3.Value = DateValue(DatKal1)
        sqlKom.Parameters.Add(comP3)
        comP4.ParameterName = "P4"
        comP4.Size = 4
        comP4.OleDbType = OleDb.OleDbType.Date
        comP4.Value = DateValue(DatKal2)
        sqlKom.Parameters.Add(comP4)

        ' If no option is checked, no procedure runs and Odakle keeps its earlier value.
        If RadioButton1.Checked = True Then
            sqlKom.Connection = cnADONet1
            sqlKom.CommandText = "RobKaloKalv"
            sqlKom.CommandType = CommandType.StoredProcedure
            Razno = sqlKom.ExecuteNonQuery
            sqlKom.Connection = cnADONet1
            Odakle = "Iz kalkulacija na veliko"
        End If
        If RadioButton2.Checked = True Then
            sqlKom.Connection = cnADONet1
            sqlKom.CommandText = "RobKaloKalM"
            sqlKom.CommandType = CommandType.StoredProcedure
            Razno = sqlKom.ExecuteNonQuery
            sqlKom.Connection = cnADONet1
            Odakle = "Iz kalkulacija na malo"
        End If
        If RadioButton3.Checked = True Then
            sqlKom.Connection = cnADONet1
            sqlKom.CommandText = "RobKaloIrac"
            sqlKom.CommandType = CommandType.StoredProcedure
            Razno = sqlKom.ExecuteNonQuery
            sqlKom.Connection = cnADONet1
            Odakle = "Iz internih racuna"
        End If
        sqlKom.Connection = cnADONet1
        ' With no WHERE clause, every row in RobKaloPom receives the range. comP3 and comP4 are
        ' re-added after Clear to match the two placeholders in order.
        sqlKom.CommandText = "UPDATE RobKaloPom SET DatDokumentaOd = ?, DatDokumentaDO = ? "
        sqlKom.Parameters.Clear()
        sqlKom.Parameters.Add(comP3)
        sqlKom.Parameters.Add(comP4)
        sqlKom.CommandType = CommandType.Text
        Razno = sqlKom.ExecuteNonQuery

        ' Firm and warehouse are concatenated as numbers. The column order here fixes the grid
        ' indexes used below.
        strSQL = "SELECT SifArtikla, Kolicina, Vrednost, StopaKala, VrednostKala  FROM RobKaloPom" _
               & " WHERE Firma =" & CStr(vlngSIFRA_FIRME) & " AND Magacin =" & CStr(vlngSIFRA_RAC) _
               & " ORDER BY SifArtikla"
        CitajTabelu1(myTable1, strSQL, " ")
        ' When no rows come back, the grid stays empty and printing stays disabled.
        If BrojRedovaW1 > 0 Then

            DataGridView1.DataSource = myTable1
            DataGridView1.Refresh()
            ' Columns 2 to 4 are Vrednost, StopaKala and VrednostKala.
            DataGridView1.Columns.Item(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            DataGridView1.Columns.Item(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            DataGridView1.Columns.Item(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            Dim I As Integer
            Dim iTotal As Double
            iTotal = 0
            ' Sums VrednostKala over all rows. For example, 1000.5 plus 234 gives 1234.5, shown as
            ' "1,234.50" with the current culture's separators.
            For I = 0 To BrojRedovaW1 - 1
                iTotal = iTotal + DataGridView1.Rows(I).Cells(4).Value
            Next
            Label8.Text = Format(iTotal, "##,##0.00")
            cmdStampa.Enabled = True
            ' The source options stay locked until the next activation resets them.
            RadioButton1.Enabled = False : RadioButton2.Enabled = False : RadioButton3.Enabled = False
        End If
    End Sub

    Private Sub cmdKraj_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdKraj.Click
        Me.Close()
    End Sub

    Private Sub frmRobKalo_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' CloseMinForma is given the form before it is disposed.
        CloseMinForma(Me)
        Me.Close()
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Builds a fresh report each time and passes Odakle as the "Proba" parameter. The first data
    ''' source connection is pointed at putD, used for both server and database.
    ''' </summary>
    Private Sub cmdStampa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdStampa.Click
        CrystalReportViewer1.Visible = True
        Dim reportDocument1 As rptRobKalo = New rptRobKalo()
        Dim CRParameterValues As ParameterValues = New ParameterValues
        Dim CRParameterDiscreteValue As ParameterDiscreteValue = New ParameterDiscreteValue
        CRParameterDiscreteValue.Value = Odakle
        CRParameterValues.Add(CRParameterDiscreteValue)
        reportDocument1.SetParameterValue("Proba", CRParameterValues)
        reportDocument1.DataSourceConnections.Item(0).SetConnection(putD, putD, False)
        ' Disposes the previous rptRobKalo before it is replaced so that earlier reports do not
        ' pile up.
        If TypeOf CrystalReportViewer1.ReportSource Is rptRobKalo Then CrystalReportViewer1.ReportSource.Dispose()
        CrystalReportViewer1.ReportSource = reportDocument1
        CrystalReportViewer1.DisplayGroupTree = False
        CrystalReportViewer1.Show()
    End Sub
    Private Sub ResizeMinMax(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' All resizing is handled by the shared MinMaxForma.
        MinMaxForma(Me)
    End Sub
End Class
