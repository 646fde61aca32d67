''' <summary>
''' A lookup form that lists rows whose Naziv starts with the typed text and hands the first-column
''' value of the picked row back through the shared IzabranaSifra. NaGrid rebuilds the list on
''' activation and on every text change, storing the row count in BrojRedova. Clicks, Enter and
''' cmdPrikazi read a row index and then close the form. The Enter paths use Ee, the last cell-enter
''' event, so at least one cell must have been entered before they run.
''' </summary>
Public Class frmGridF1

    Dim myTable1 As New DataTable

    Protected BrojRedova As Integer

    Private Sub frmGridF1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        NazivForme = Me
        cmdPrikazi.Enabled = False
        ' Cleared on load, so closing without a pick leaves IzabranaSifra empty.
        IzabranaSifra = ""

    End Sub

    Private Sub frmGridF1_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated

        Call NaGrid()

    End Sub

    Private Sub txtNaziv_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtNaziv.KeyDown

        If e.KeyCode = Keys.Escape Then Close()

        If e.KeyCode = Keys.Enter Then Call cmdPrikazi_Click(sender, e)

    End Sub
    
    Private Sub txtNaziv_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtNaziv.KeyPress

        If e.KeyChar = vbBack Then Exit Sub

        ' The pattern is written into the shared strCeliBrojevi. Any typed >, ' or < becomes
        ' Chr(0), which cancels that keystroke.
        strCeliBrojevi = "[>'<]"

        If InStr(strCeliBrojevi, e.KeyChar) Then e.KeyChar = Chr(0)

        ' =====================================================================================================
        ' NE DOZVOLJAVAMO ZVEZDICU  A MI CEMO PRETVORITI U  %%%%
        ' =====================================================================================================
        If e.KeyChar = "*" Then e.KeyChar = "%"

    End Sub

    Private Sub txtNaziv_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNaziv.TextChanged

        Call NaGrid()

    End Sub

    Private Sub DataGridView2_CellEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView2.CellEnter

        Ee = e

    End Sub

    Private Sub DataGridView2_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView2.CellClick

        ' With no rows the click just closes the form. A header click gives RowIndex -1, which is
        ' ignored below.
        If BrojRedova = 0 Then Close() : Exit Sub

        inde = 0

        inde = e.RowIndex
        If inde < 0 Then Exit Sub

        SadrzajCelije = DataGridView2.Rows(inde).Cells(0).Value
        IzabranaSifra = SadrzajCelije

        Me.Close()

    End Sub

    Private Sub DataGridView2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DataGridView2.KeyDown
        If e.KeyCode = Keys.Enter Then Call cmdPrikazi_Click(sender, e)

    End Sub

    Private Sub DataGridView2_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DataGridView2.KeyUp

        If e.KeyCode = Keys.Enter Then

            If BrojRedova = 0 Then Close() : Exit Sub

            inde = 0
            ' Enter in the grid moves the current cell down a row before KeyUp, and CellEnter has
            ' already updated Ee. Subtracting 1 gets back the row where Enter was pressed: Enter
            ' on row 2 gives Ee.RowIndex 3, so inde is 2.
            inde = Ee.RowIndex - 1
            If inde < 0 Then Exit Sub

            SadrzajCelije = DataGridView2.Rows(inde).Cells(0).Value
            IzabranaSifra = SadrzajCelije

            Close()

        End If

    End Sub
 
    Private Sub cmdPrikazi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrikazi.Click

        If BrojRedova = 0 Then Close() : Exit Sub

        inde = 0
        inde = Ee.RowIndex
        If inde < 0 Then Exit Sub

        SadrzajCelije = DataGridView2.Rows(inde).Cells(0).Value
        ' An empty first cell leaves the form open without a pick.
        If SadrzajCelije = Nothing Then Exit Sub
        IzabranaSifra = SadrzajCelije

        Close()

    End Sub

    Protected Overridable Sub NaGrid()

        Dim strPom As String
        Dim strNewString As String

        ' Quotes are doubled so the text stays inside the SQL literal. The trailing % makes this a
        ' prefix match: typing ab gives Naziv LIKE 'ab%'.
        strNewString = Replace(txtNaziv.Text, "'", "''") & "%"

        ' strSQL is joined with " AND", so it must already end in a WHERE condition. strRedosled
        ' supplies the sort.
        strPom = strSQL + " AND Naziv LIKE '" & strNewString _
                      & "' ORDER BY " & strRedosled & ""

        Call CitajTabelu(myTable1, strPom, " ")

        BrojRedova = BrojRedovaW

        If BrojRedova > 0 Then
            ' The widths and alignments below expect the result to have at least four columns.
            DataGridView2.DataSource = myTable1
            DataGridView2.Columns(0).Width = 90
            DataGridView2.Columns(1).Width = 400
            DataGridView2.Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.BottomRight
            DataGridView2.Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.BottomRight
            DataGridView2.Enabled = True
            cmdPrikazi.Enabled = True
            cmdPrikazi.Focus()
        Else
            DataGridView2.Enabled = False
            cmdPrikazi.Enabled = False
        End If

        Lbl2.Text = "Nadjeno: " & BrojRedova

        ' Passing False to GetNextControl finds the control before the grid. SelectNextControl
        ' then moves focus there, which overrides the earlier cmdPrikazi.Focus.
        SkociNaTB = Me.GetNextControl(DataGridView2, False)
        Me.SelectNextControl(DataGridView2, False, True, True, False)

    End Sub

    Private Sub cmdKraj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdKraj.Click

        KojiBotton = " "
        Me.Close()

    End Sub

    Private Sub frmGridF1_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        ' Brise objekat iz Minimaziranog dela ispod forme
        KojiBotton = " "
        Call CloseMinForma(Me)
        ' Disposing here means the instance can't be shown again, so callers need a new frmGridF1
        ' each time.
        Me.Dispose()

    End Sub

    Private Sub ResizeMinMax(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize

        Call MinMaxForma(Me)

    End Sub
End Class
