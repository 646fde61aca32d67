''' <summary>
''' Deletes the current firm's RobKredit rows whose BrSpisak is at or above the number typed in T1,
''' after a Yes/No confirmation. Answering No closes the form, as cmdKraj does. Closing calls
''' CloseMinForma and disposes the form, and resizing passes it to MinMaxForma.
''' </summary>
Public Class frmRobKreditBrisanje
    Dim strSQL1 As String
    Dim gSQL As String
    Private Sub cmdBrisi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBrisi.Click
        ' Val gives 0 for empty or non-numeric text, so such input only returns focus to T1.
        If Val(T1.Text) < 1 Then
            T1.Focus()
        Else
            If MsgBox("Da li zaista zelite brisanje?", MsgBoxStyle.YesNo + MsgBoxStyle.Question) = MsgBoxResult.Yes Then
                ' The >= test removes the given list and every later one, so entering 5 deletes
                ' lists 5, 6, 7 and onward.
                gSQL = "DELETE * FROM RobKredit WHERE Firma = " & vlngSIFRA_FIRME & " AND BrSpisak >= " & Val(T1.Text) & ""
                mySelectComand.CommandText = gSQL
                mySelectComand.CommandType = CommandType.Text
                mySelectComand.Connection = cnADONet1
                Razno = mySelectComand.ExecuteNonQuery
                PictureBox1.Visible = True
            Else
                Me.Close()
            End If
        End If
    End Sub
    Private Sub cmdKraj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdKraj.Click
        Me.Close()
    End Sub
    Private Sub frmRobKreditBrisanje_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        CloseMinForma(Me)
        Me.Dispose()
    End Sub
    Private Sub ResizeMinMax(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Resize
        MinMaxForma(Me)
    End Sub
End Class
