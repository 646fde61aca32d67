' Reads a stored customs amount for a receipt and handles grid editing, closing and resizing of
' the receipt form; CitajCarinu looks up RobKalVCarina by the firm, warehouse and document number
' already held in Carina.
Imports System.Data.OleDb

Partial Public Class frmRobPrijemnice
    Inherits System.Windows.Forms.Form

    Private Sub CitajCarinu()
        ' The lookup runs only when T7 holds 18 and vVp13 is 2; otherwise Carina.Carina keeps
        ' whatever value it had.
        If Val(T7.Text) = 18 And vVp13 = 2 Then
            If Carina.Firma > 0 Then
                sSql = "SELECT * FROM RobKalVCarina WHERE Firma =" & Carina.Firma & _
                " AND NazivTabele = 'RobPrijemnice' AND Magacin =" & Carina.Magacin & _
                " AND BrojDokumenta =" & Carina.BrojDokumenta
                CitajTabeluM(MyTableM, sSql, " ")
                If BrojRedovaWM > 0 Then
                    Carina.Carina = RedWM.Item("Carina")
                End If
            End If
        End If
    End Sub
    Private Sub cmdKraj_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdKraj.Click
        Me.Close()
    End Sub

    Private Sub frmRobPrijemnice_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        CloseMinForma(Me)
        Me.Dispose()
    End Sub
    Private Sub DataGridView1_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellDoubleClick
        If vbooIspravka And vbooPostoji Then
            inde = 0
            inde = e.RowIndex
            If inde < 0 Then Exit Sub
            ' The grid row is mapped back to myTable1 through its bound DataRowView, so a sorted
            ' grid still selects the matching table row.
            inde = myTable1.Rows.IndexOf(CType(DataGridView1.Rows(inde).DataBoundItem, DataRowView).Row)
            Red1 = myTable1.Rows(inde)
            ' KontoStari keeps the row's account as it was before editing, and TekuciRed records
            ' which table row PrikaziZapis shows.
            KontoStari = Red1.Item("Konto")
            TekuciRed = inde
            PrikaziZapis(0)
            StojiNaTB.Focus()
        End If
    End Sub

    Private Sub ResizeMinMax(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        rs.ResizeAllControls(Me)
        MinMaxForma(Me)
    End Sub
End Class
