''' <summary>
''' F9 in the purchase costing (frmROBKalV) and the receipts (frmRobPrijemnice): the exchange rate
''' that the foreign prices of an import are multiplied by. The rate of the chosen currency on
''' the chosen day comes from the list kept in frmKurs (table Kurs) and may be typed over; Enter
''' on it hands it back in vKurs. Closing without Enter leaves vKurs as it was, and the callers
''' take any rate below 0.1 as 1.
''' </summary>
Public Class frmRobUvozKurs
    Dim Datum As Date

    Private Sub frmRobUvozKurs_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        NazivForme = Me
    End Sub

    Private Sub frmRobUvozKurs_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        NazivForme = Me
        T1.Text = Today.Day
        T2.Text = Today.Month
        T3.Text = Today.Year
        If vKurs > 0 Then T5.Text = vKurs
    End Sub

    Private Sub T1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles T1.KeyDown, T2.KeyDown, T3.KeyDown, T4.KeyDown, T5.KeyDown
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
                        If Not DatumIzPolja(T1, T2, T3, Datum) Then Exit Sub
                        Skok(StojiNaTB)
                    Case "T4"
                        lblNaziv.Text = NazivSifre("SELECT Naziv FROM MatValute WHERE Sifra = ?", Val(T4.Text))
                        CitajKurs()
                        Skok(StojiNaTB)
                    Case "T5"
                        vKurs = Val(T5.Text)
                        Me.Close()
                End Select
            Case Keys.Escape
                Select Case ImePolja
                    Case "T1"
                        Me.Close()
                    Case Else
                        Nazad(StojiNaTB)
                End Select
            Case Keys.F2
                If ImePolja = "T4" Then
                    IzabranaSifra = "" : strRedosled = "Naziv"
                    FirmaDod = "" : strSQL = "SELECT Sifra, Naziv FROM MatValute"
                    frmGridF2.ShowDialog()
                    If Len(IzabranaSifra) > 0 Then StojiNaTB.Text = IzabranaSifra
                    T1_Enter(StojiNaTB, e)
                End If
        End Select
    End Sub

    ''' <summary>
    ''' The middle rate (Kurs) of the currency on that day; with none in the list the field is left
    ''' for the rate to be typed.
    ''' </summary>
    Private Sub CitajKurs()
        Dim myTable1 As New DataTable
        If Not DatumIzPolja(T1, T2, T3, Datum) Then Exit Sub
        CitajTabeluP(myTable1, "SELECT Kurs FROM Kurs WHERE Sifra = ? AND Datum = ?", Val(T4.Text), Datum)
        If myTable1.Rows.Count > 0 Then T5.Text = myTable1.Rows(0).Item("Kurs").ToString
    End Sub

    Private Sub T1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles T1.KeyPress, T2.KeyPress, T3.KeyPress, T4.KeyPress, T5.KeyPress
        If e.KeyChar = vbBack Then Exit Sub
        If ImePolja = "T5" Then
            strCeliBrojevi = "0123456789."
        Else
            strCeliBrojevi = "0123456789"
        End If
        If InStr(strCeliBrojevi, e.KeyChar) = 0 Then e.KeyChar = Chr(0)
    End Sub

    Private Sub T1_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles T1.Enter, T2.Enter, T3.Enter, T4.Enter, T5.Enter
        StojiNaTB = CType(sender, TextBox)
        StojiNaTB.Select(0, Len(StojiNaTB.Text))
        StojiNaTB.BackColor = Color.Yellow
        StojiNaTB.Focus()
    End Sub

    Private Sub T1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles T1.Leave, T2.Leave, T3.Leave, T4.Leave, T5.Leave
        StojiNaTB.BackColor = Color.White
    End Sub

    Private Sub cmdKraj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdKraj.Click
        Me.Close()
    End Sub

    Private Sub frmRobUvozKurs_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        CloseMinForma(Me)
        Me.Dispose()
    End Sub
End Class
