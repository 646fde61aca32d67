''' <summary>
''' A form whose shown code only closes it when Button1 is clicked.
''' </summary>
Public Class frmKalendar

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

End Class
