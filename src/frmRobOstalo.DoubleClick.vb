' Double-clicking a grid row, when vbooIspravka and vbooPostoji are both True, loads that row
' through PrikaziZapis and focuses StojiNaTB; OTVORI opens a dialog selected by ImeLabele.
Imports System.Data.OleDb

Partial Public Class frmRobOstalo
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Stores StojiNaTB in vintIndexTB before opening the dialog; labels other than L1 to L5 open
    ''' nothing.
    ''' </summary>
    Private Sub OTVORI()
        vintIndexTB = StojiNaTB
        Select Case ImeLabele
            Case "L1"
                frmMatVp.ShowDialog()
            Case "L2"
                frmMatVd.ShowDialog()
            Case "L3"
                frmMatKomitent.ShowDialog()
            Case "L4"
                frmMatKonto.ShowDialog()
            Case "L5"
                frmMatArtikla.ShowDialog()
        End Select
    End Sub

    Private Sub DataGridView1_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellDoubleClick
        If vbooIspravka = True And vbooPostoji = True Then
            inde = 0
            inde = e.RowIndex
            ' Header clicks give a negative row index.
            If inde < 0 Then Exit Sub
            ' Going through DataBoundItem finds the right DataRow even when the grid's row order
            ' differs from myTable1's.
            inde = myTable1.Rows.IndexOf(CType(DataGridView1.Rows(inde).DataBoundItem, DataRowView).Row)
            Red1 = myTable1.Rows(inde)
            KontoStari = CStr(Red1("Konto"))
            TekuciRed = inde
            PrikaziZapis(0)
            StojiNaTB.Focus()
        End If
    End Sub

    Private Sub ResizeMinMax(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        MinMaxForma(Me)
    End Sub
End Class
