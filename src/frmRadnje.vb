''' <summary>
''' RADNJE of the main menu: the shops' reports.
''' </summary>
Public Class frmRadnje

    Private Sub mnuVraceniP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuVraceniP.Click
        frmRadnjeVraceniP.ShowDialog()
    End Sub

    Private Sub ResizeMinMax(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Resize
        Call MinMaxForma(Me)
    End Sub
End Class
