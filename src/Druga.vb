''' <summary>
''' Closes itself when Button1 is clicked, by calling Me.Close from its click handler.
''' </summary>
Public Class Druga

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

End Class
