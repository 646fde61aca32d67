''' <summary>
''' FINANSIJSKO of the main menu. The voucher lists go through frmGridDok, which reads
''' NazivFormeGrid, NasForm, vTabelaP and TipK; they are set before each ShowDialog, as in frmRob.
''' TipK 2 lists the vouchers with their difference (unbalanced ones red), 3 by date.
''' </summary>
Public Class frmFin

    Private Sub mnuGkNalog_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuGkNalog.Click
        ' NazivFormeGrid gets the default instance of frmGkNalog rather than a new form object, so
        ' each opening of the list reuses the same form object for editing.
        NazivFormeGrid = frmGkNalog
        NasForm = "N a l o z i   g l a v n e   k n j i g e"
        vTabelaP = "GkNalog"
        TipK = 2
        ' ShowDialog is modal, so this handler returns only after frmGridDok closes, and the next
        ' menu click reassigns all four shared values before the list opens again.
        frmGridDok.ShowDialog()
    End Sub

    ''' <summary>
    ''' The date-ordered variant differs from mnuGkNalog_Click only in TipK being 3; the form, title
    ''' and table stay the same.
    ''' </summary>
    Private Sub mnuGkNalogDatum_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuGkNalogDatum.Click
        NazivFormeGrid = frmGkNalog
        NasForm = "N a l o z i   g l a v n e   k n j i g e"
        vTabelaP = "GkNalog"
        TipK = 3
        frmGridDok.ShowDialog()
    End Sub

    ''' <summary>
    ''' Analytic journals follow the same pattern but list table GkAnalitika and edit through
    ''' frmFANalog.
    ''' </summary>
    Private Sub mnuFANalog_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFANalog.Click
        NazivFormeGrid = frmFANalog
        NasForm = "N a l o z i   a n a l i t i k e"
        vTabelaP = "GkAnalitika"
        TipK = 2
        frmGridDok.ShowDialog()
    End Sub

    Private Sub mnuFANalogDatum_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFANalogDatum.Click
        NazivFormeGrid = frmFANalog
        NasForm = "N a l o z i   a n a l i t i k e"
        vTabelaP = "GkAnalitika"
        TipK = 3
        frmGridDok.ShowDialog()
    End Sub

    ''' <summary>
    ''' The cash book pairs its own edit form and table with TipK 7, a value outside the 2 and 3
    ''' that the journal lists use.
    ''' </summary>
    Private Sub mnuBlagajna_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuBlagajna.Click
        NazivFormeGrid = frmGkNalogBlagajna
        NasForm = "B l a g a j n a"
        vTabelaP = "GkBlagajna"
        TipK = 7
        frmGridDok.ShowDialog()
    End Sub

    ''' <summary>
    ''' Compensations pass TipK 8 with their own edit form and table.
    ''' </summary>
    Private Sub mnuKompenzacija_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuKompenzacija.Click
        NazivFormeGrid = frmKompenzacija
        NasForm = "K o m p e n z a c i j a"
        vTabelaP = "Kompenzacija"
        TipK = 8
        frmGridDok.ShowDialog()
    End Sub

    ''' <summary>
    ''' No shared value is assigned before this dialog or the ones below it, unless a TipK or
    ''' StanjeK line says otherwise, so they open with whatever TipK and vTabelaP an earlier menu
    ''' choice left.
    ''' </summary>
    Private Sub mnuGkKnjizenje_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuGkKnjizenje.Click
        frmGkKnjizenje.ShowDialog()
    End Sub

    Private Sub mnuGkNalogBrisanje_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuGkNalogBrisanje.Click
        frmGkNalogBrisanje.ShowDialog()
    End Sub

    Private Sub mnuGkKontiranje_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuGkKontiranje.Click
        frmGkKontiranje.ShowDialog()
    End Sub

    Private Sub mnuGkSablon_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuGkSablon.Click
        frmGkSablon.ShowDialog()
    End Sub

    Private Sub mnuGkRazUCeni_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuGkRazUCeni.Click
        frmGkRazUCeni.ShowDialog()
    End Sub

    Private Sub mnuGkBlaLista_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuGkBlaLista.Click
        frmGkBlaLista.ShowDialog()
    End Sub

    Private Sub mnuGkPdv_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuGkPdv.Click
        ' TipK is set here for frmGkKarticaSif instead of frmGridDok, and it is not reset after
        ' the dialog returns.
        TipK = 4
        frmGkKarticaSif.ShowDialog()
    End Sub

    Private Sub mnuFAKarticaDev_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFAKarticaDev.Click
        ' mnuFAKarticaDev_Click and mnuFAKarticaKonta_Click open the same frmFAKartica and differ
        ' only in TipK, 3 here and 5 below.
        TipK = 3
        frmFAKartica.ShowDialog()
    End Sub

    Private Sub mnuFAKarticaKonta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFAKarticaKonta.Click
        TipK = 5
        frmFAKartica.ShowDialog()
    End Sub

    Private Sub mnuFASintetika_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFASintetika.Click
        ' These two items share frmFASintetika and set StanjeK rather than TipK, 2 here and 4
        ' below, so TipK keeps its last value.
        StanjeK = 2
        frmFASintetika.ShowDialog()
    End Sub

    Private Sub mnuFAStanjeDev_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFAStanjeDev.Click
        StanjeK = 4
        frmFASintetika.ShowDialog()
    End Sub

    Private Sub mnuFAIzvod_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFAIzvod.Click
        ' This dialog and those below it open with no shared values set beforehand.
        frmFAIzvod.ShowDialog()
    End Sub

    Private Sub mnuFaKontoDana_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFaKontoDana.Click
        frmFaKontoDana.ShowDialog()
    End Sub

    Private Sub mnuFAPocStanje_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFAPocStanje.Click
        frmFAPocStanje.ShowDialog()
    End Sub

    Private Sub mnuGkGrupa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuGkGrupa.Click
        frmGkGrupa.ShowDialog()
    End Sub

    Private Sub mnuGkVeze_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuGkVeze.Click
        frmGkVeze.ShowDialog()
    End Sub

    Private Sub mnuGkVezeO_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuGkVezeO.Click
        frmGkVezeO.ShowDialog()
    End Sub

    Private Sub mnuBilansStanjaPunjenje_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuBilansStanjaPunjenje.Click
        frmGkBilansStanjaPunjenje.ShowDialog()
    End Sub

    Private Sub mnuBilansStanjaSuma_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuBilansStanjaSuma.Click
        frmGkBilansStanjaSuma.ShowDialog()
    End Sub

    Private Sub mnuBilansUspehaPunjenje_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuBilansUspehaPunjenje.Click
        frmGkBilansUspehaPunjenje.ShowDialog()
    End Sub

    Private Sub mnuBilansUspehaSuma_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuBilansUspehaSuma.Click
        frmGkBilansUspehaSuma.ShowDialog()
    End Sub

    Private Sub mnuBilansUspehaIspravka_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuBilansUspehaIspravka.Click
        frmGkBilansUspehaIspravka.ShowDialog()
    End Sub

    Private Sub mnuBilansXML_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuBilansXML.Click
        frmGkBilansXML.ShowDialog()
    End Sub

    ''' <summary>
    ''' The form's own Resize event also fires when it is minimized or maximized, and each time the
    ''' form itself is handed to MinMaxForma.
    ''' </summary>
    Private Sub ResizeMinMax(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Resize
        Call MinMaxForma(Me)
    End Sub
End Class
