' Menu form that puts vstrIME_FIRME and vstrIME_RAC on its labels and opens the frmRobGrfikArtikla
' dialog in one of five modes. Each menu item sets the shared TipK value before calling
' ShowDialog, so the value is in place when the dialog opens. Closing and resizing pass the form
' to CloseMinForma and MinMaxForma.
Imports System.Windows.Forms
Public Class frmAnaliza

    ''' <summary>
    ''' Activated fires every time the form regains focus, so the labels pick up the current values
    ''' each time, wrapped in quotes with spaces, such as "' X '".
    ''' </summary>
    Private Sub frmAnaliza_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        lb1.Text = "' " + vstrIME_FIRME + " '"
        lb2.Text = "' " + vstrIME_RAC + " '"

    End Sub

    Private Sub NazadToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NazadToolStripMenuItem.Click
        Me.Close()
    End Sub

    Private Sub NabavkaProdajaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NabavkaProdajaToolStripMenuItem.Click
        TipK = 1
        frmRobGrfikArtikla.ShowDialog()
    End Sub

    Private Sub mnuPrilivIOdliv_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPrilivIOdliv.Click
        TipK = 2
        frmRobGrfikArtikla.ShowDialog()
    End Sub

    Private Sub mnuPriliv_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPriliv.Click
        TipK = 3
        frmRobGrfikArtikla.ShowDialog()
    End Sub

    Private Sub mnuPotrazivanjaIObaveze_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPotrazivanjaIObaveze.Click
        ' The codes follow no menu order: this item uses 5, while mnuOdliv below uses 4.
        TipK = 5
        frmRobGrfikArtikla.ShowDialog()
    End Sub

    Private Sub mnuOdliv_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuOdliv.Click
        TipK = 4
        frmRobGrfikArtikla.ShowDialog()
    End Sub

    ''' <summary>
    ''' Disposing first and then handing the form to CloseMinForma is the order this handler keeps.
    ''' </summary>
    Private Sub frmAnaliza_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.Close()
        Me.Dispose()
        CloseMinForma(Me)
    End Sub

    Private Sub ResizeMinMax(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        MinMaxForma(Me)
    End Sub
End Class
