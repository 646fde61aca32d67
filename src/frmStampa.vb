' Form holding CrystalReportViewer1 that passes itself to shared helpers on resize and close, then
' disposes the viewer and itself when closed.
Imports System.Windows.Forms

Public Class frmStampa

    Private Sub frmStampa_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        CloseMinForma(Me)
        CrystalReportViewer1.Dispose()
        Me.Dispose()
    End Sub


    Private Sub frmStampa_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' Runs on every size change, so the helper gets this form each time it is resized,
        ' minimized or maximized.
        MinMaxForma(Me)
    End Sub
End Class
