''' <summary>
''' SQL KOMANDER of the main menu: runs the statement typed in txtSql on the open database. A
''' SELECT fills the grid; any other statement reports how many rows it changed.
''' </summary>
Public Class frmSql

    Private Sub cmdIzvrsi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdIzvrsi.Click
        Dim myTable1 As New DataTable
        Try
            If UCase(Trim(txtSql.Text)) Like "SELECT*" Then
                Dim Adapter As New OleDb.OleDbDataAdapter(txtSql.Text, cnADONet1)
                Adapter.Fill(myTable1)
                DataGridView1.DataSource = myTable1
                Lbl2.Text = "Nadjeno: " & myTable1.Rows.Count
            Else
                Dim Komanda As New OleDb.OleDbCommand(txtSql.Text, cnADONet1)
                Lbl2.Text = "Promenjeno redova: " & Komanda.ExecuteNonQuery()
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "GRESKA", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub cmdKraj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdKraj.Click
        Me.Close()
    End Sub

    Private Sub frmSql_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        CloseMinForma(Me)
        Me.Dispose()
    End Sub

    Private Sub ResizeMinMax(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        MinMaxForma(Me)
    End Sub
End Class
