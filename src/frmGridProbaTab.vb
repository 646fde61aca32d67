''' <summary>
''' Shows the rows of a query in a grid and lets the user pick one cell value, using shared module
''' state both ways. Each time the form is activated, NaGrid runs the SQL held in the shared strSQL
''' and binds the result to the grid. A double-click on a data cell stores that cell's value in the
''' shared IzabranaSifra and closes the form, so callers set strSQL before showing the form and read
''' IzabranaSifra after it closes.
''' </summary>
Public Class frmGridProbaTab
    Private myTable1 As New DataTable
    ''' <summary>
    ''' Set only in NaGrid from BrojRedovaW; zero makes any double-click simply close the form.
    ''' </summary>
    Private BrojRedova As Integer
    Private celija As Integer

    Private Sub frmGridProbaTab_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        NaGrid()
    End Sub

    Private Sub frmGridProbaTab_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        NazivForme = Me

        Me.Opacity = 0.99
    End Sub

    Private Sub DataGridView2_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView2.CellDoubleClick
        ' With no rows, the form closes and IzabranaSifra keeps its previous value.
        If BrojRedova = 0 Then
            Me.Close()
        Else


            celija = 0
            inde = 0
            inde = e.RowIndex

            celija = e.ColumnIndex

            ' A column-header double-click gives RowIndex -1; leaving here keeps the form open
            ' with nothing chosen.
            If inde < 0 Then
                Exit Sub
            End If

            SadrzajCelije = DataGridView2.Rows(inde).Cells(celija).Value

            IzabranaSifra = SadrzajCelije

            Me.Close()
        End If
    End Sub

    '------------------------------------------------------------------------------
    Private Sub NaGrid()

        Dim SQLUpit As String
        SQLUpit = strSQL


        '-- 1
        Call CitajTabelu(myTable1, SQLUpit, " ")

        BrojRedova = BrojRedovaW
        DataGridView2.DataSource = myTable1
        ' An empty result disables the grid.
        If BrojRedova > 0 Then
            DataGridView2.Enabled = True
        Else : DataGridView2.Enabled = False
        End If


        ' Steps focus backwards from the grid and keeps that previous control in the shared
        ' SkociNaTB.
        SkociNaTB = Me.GetNextControl(DataGridView2, False)
        Me.SelectNextControl(DataGridView2, False, True, True, False)



    End Sub
    Private Sub frmGridProbaTab_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        Call CloseMinForma(Me)
        Me.Dispose()

    End Sub

    Private Sub ResizeMinMax(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Resize

        Call MinMaxForma(Me)

    End Sub
End Class
