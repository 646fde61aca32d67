' Collects a start date as day, month and year in T1–T3 and an end date in T4–T6, checks them as
' Enter is pressed, then empties RobZRK and fills it with the current firm's RobZRU rows dated
' within that range. Enter moves focus forward through Skok and Escape moves it back through
' Nazad. Escape on T1 closes the form. The typed dates are joined into month/day/year strings held
' in DatKal1 and DatKal2, and cmdObradi_Click rebuilds both before using them in the SQL.
Option Strict Off
Option Explicit On

Imports System.Data
Public Class frmRobZRO

    Dim DatKal1 As String
    Dim DatKal2 As String

    Dim myTable1 As New DataTable
    Dim myTable30 As New DataTable
    Dim Red1 As DataRow
    Dim BrojRedova As Integer
    Dim gSQL As String
    Public vstrSQLSel As String

    Private Sub frmRobZRO_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        vintIndexTB = T1
        ' Activated runs on every return to the form, so these defaults (the whole year) are set
        ' here, once, and typed dates are kept.
        T1.Text = 1
        T2.Text = 1
        T3.Text = vlngGODINA

        T4.Text = 31
        T5.Text = 12
        T6.Text = vlngGODINA
    End Sub
    Private Sub frmRobZRO_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        ' NazivForme is set again each time this form becomes active.
        NazivForme = Me


        vintIndexTB.Focus()
    End Sub
    ''' <summary>
    ''' The day and month boxes only check the number's range. Whether the day exists in that month
    ''' is first tested when the year box is confirmed. For example, day 31 with month 2 passes T1
    ''' and T2 but fails IsDate in the T3 case, so focus stays on T3.
    ''' </summary>
    Private Sub T1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles T1.KeyDown, T2.KeyDown, T3.KeyDown, T6.KeyDown, T5.KeyDown, T4.KeyDown
        StojiNaTB = CType(sender, TextBox)
        ImePolja = StojiNaTB.Name
        Select Case e.KeyCode
            Case Keys.Enter
                Select Case ImePolja
                    Case "T1"
                        If Val(StojiNaTB.Text) < 1 Or Val(StojiNaTB.Text) > 31 Then Exit Sub
                        Skok(StojiNaTB)
                    Case "T2"
                        If Val(StojiNaTB.Text) < 1 Or Val(StojiNaTB.Text) > 12 Then Exit Sub
                        Skok(StojiNaTB)
                    Case "T3"
                        ' The string is built month first. Day 5 and month 3 give "3/5/" followed
                        ' by the year.
                        DatKal1 = T2.Text & "/" & T1.Text & "/" & T3.Text
                        If Not IsDate(DatKal1) Then Exit Sub
                        ' A start date later than today is refused in the same way as an invalid
                        ' one: focus does not move.
                        If DateValue(DatKal1) > Today Then Exit Sub
                        Skok(StojiNaTB)
                    Case "T4"
                        If Val(StojiNaTB.Text) < 1 Or Val(StojiNaTB.Text) > 31 Then Exit Sub
                        Skok(StojiNaTB)

                    Case "T5"
                        If Val(StojiNaTB.Text) < 1 Or Val(StojiNaTB.Text) > 12 Then Exit Sub
                        Skok(StojiNaTB)

                    Case "T6"
                        DatKal2 = T5.Text & "/" & T4.Text & "/" & T6.Text
                        If Not IsDate(DatKal2) Then Exit Sub
                        If DateValue(DatKal2) > Today Then Exit Sub
                        ' After the end date is accepted, T6 is disabled and focus goes to the
                        ' processing button.
                        T6.Enabled = False
                        cmdObradi.Focus()
                    Case Else
                        Skok(StojiNaTB)
                End Select
            Case Keys.Escape
                Select Case ImePolja
                    Case "T1"
                        Me.Close()
                    Case Else
                        If ImePolja = "T1" Then Exit Sub
                        Nazad(StojiNaTB)
                End Select
        End Select
    End Sub
    Private Sub cmdKraj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdKraj.Click
        Me.Close()
    End Sub
    Private Sub frmRobZRO_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' CloseMinForma is called while the form still exists, before it is disposed.
        Call CloseMinForma(Me)
        Me.Dispose()
    End Sub
    Private Sub cmdObradi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdObradi.Click
        ' RobZRK is emptied, so it ends up holding only the rows copied in this run.
        gSQL = "DELETE * FROM RobZRK "
        mySelectComand.CommandText = gSQL
        mySelectComand.Connection = cnADONet1
        Razno = mySelectComand.ExecuteNonQuery()

        DatKal1 = T2.Text & "/" & T1.Text & "/" & T3.Text
        DatKal2 = T5.Text & "/" & T4.Text & "/" & T6.Text
        If Not IsDate(DatKal1) Then
            T1.Focus()
            Exit Sub
        End If
        If Not IsDate(DatKal2) Then
            T4.Focus()
            Exit Sub
        End If
        ProgressBar1.Value = 0
        ' The button is disabled after a run, and no shown code enables it again.
        cmdObradi.Enabled = False
        ' The dates go between # signs in month/day/year order. Both bounds are inclusive, so rows
        ' dated on either end date are copied.
        vstrSQLSel = "INSERT INTO RobZRK SELECT Firma, RB, Rac, DatumS, Opis, Uplata, Isplata " & _
                     "FROM RobZRU  WHERE Firma = " & vlngSIFRA_FIRME & " AND DatumS >=#" & _
                     DatKal1 & "# AND DatumS <=#" & DatKal2 & "#"
        mySelectComand.CommandText = vstrSQLSel
        mySelectComand.Connection = cnADONet1
        Razno = mySelectComand.ExecuteNonQuery()
        ' The progress values are set in steps only after the single insert has already finished.
        ProgressBar1.Value = 72
        ProgressBar1.Value = 87
        ProgressBar1.Value = 100
        Me.Text = "OBRADA JE ZAVRSENA!"
        PictureBox1.Visible = True
    End Sub
    ''' <summary>
    ''' MinMaxForma runs on every resize.
    ''' </summary>
    Private Sub ResizeMinMax(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        Call MinMaxForma(Me)
    End Sub
End Class
