''' <summary>
''' A report menu in which each button opens a report dialog modally, waiting until it closes. Some
''' buttons first set the shared value TipK or StanjeK, so that the value is already in place when
''' the dialog opens. The same dialog can be reached from more than one button with a different
''' value.
''' </summary>
Public Class frmIzvestaji

    Private Sub cmdLagerLista_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdLagerLista.Click
        frmRobLagerL.ShowDialog()
    End Sub

    Private Sub cmdRealizacija_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRealizacija.Click
        ' cmdNabavka opens this same dialog with TipK 1, so the TipK value is the only difference
        ' between the two buttons.
        TipK = 0
        frmRobRealNab.ShowDialog()
    End Sub

    Private Sub cmdNabavka_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNabavka.Click
        TipK = 1
        frmRobRealNab.ShowDialog()
    End Sub

    Private Sub cmdKartica_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdKartica.Click
        ' TipK is shared and keeps whatever the last button set, so each handler assigns it before
        ' ShowDialog; cmdDospelo opens frmFAKartica with 2.
        TipK = 1
        frmFAKartica.ShowDialog()
    End Sub

    Private Sub cmdRekapitulacija_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRekapitulacija.Click
        StanjeK = 1
        frmFASintetika.ShowDialog()
    End Sub

    Private Sub cmdDospelo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDospelo.Click
        TipK = 2
        frmFAKartica.ShowDialog()
    End Sub

    Private Sub cmdPregledAnalitike_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPregledAnalitike.Click
        frmGridPregledIzvestaji.ShowDialog()
    End Sub

    Private Sub cmdPregledGlavnaK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPregledGlavnaK.Click
        frmGridPregledGk.ShowDialog()
    End Sub

    Private Sub cmdPregledRobnoMat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPregledRobnoMat.Click
        frmGridPregledRobnoMat.ShowDialog()
    End Sub

    Private Sub ResizeMinMax(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        ' Runs on every resize of this form and passes the form itself.
        MinMaxForma(Me)
    End Sub
End Class
