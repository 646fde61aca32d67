''' <summary>
''' Main window whose menu items each open another form modally with ShowDialog. The invoice,
''' advance invoice and pro forma handlers first assign the shared variables NazivFormeGrid,
''' NasForm, vTabelaP, NazRep and TipK, then open the same frmGridDok, so one grid form serves three
''' document kinds. The Maticni, Racun and PDV menus are switched on whenever the form is activated
''' while Prijava is 1, and nothing here switches them off. Every resize passes the form to
''' MinMaxForma.
''' </summary>
Public Class frmKaolin

    Private Sub FIRME_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFirme.Click
        frmMatFirma.ShowDialog()
    End Sub

    Private Sub KOMITENTI_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuKomitenti.Click
        frmMatKomitent.ShowDialog()
    End Sub

    Private Sub KONTA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuKonta.Click
        frmMatKonto.ShowDialog()
    End Sub

    Private Sub OPSTINA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuOpstina.Click
        frmMatOpstina.ShowDialog()
    End Sub

    Private Sub ARTIKLI_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuArtikli.Click
        frmMatArtikla.ShowDialog()
    End Sub

    Private Sub POREZ_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPorez.Click
        frmMatPorez.ShowDialog()
    End Sub

    Private Sub RACUNOPOLAGAC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuRacunopolagac.Click
        frmMatRac.ShowDialog()
    End Sub

    Private Sub TB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuTb.Click
        frmMatTb.ShowDialog()
    End Sub

    Private Sub VRSTAPROMENE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuVp.Click
        frmMatVp.ShowDialog()
    End Sub

    Private Sub VRSTADOKUMENTA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuVd.Click
        frmMatVd.ShowDialog()
    End Sub


    Sub mnuFaktura_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuFaktura.Click
        ' All five assignments come before ShowDialog, because the variables are shared and
        ' otherwise still hold whatever an earlier menu choice left in them.
        NazivFormeGrid = frmRobFak
        NasForm = "F a k t u r e"
        vTabelaP = "RobFak"
        NazRep = "rptrobfak.rpt"
        TipK = 0
        ' ShowDialog blocks, so this handler returns only after the grid dialog has closed.
        frmGridDok.ShowDialog()
    End Sub

    Private Sub mnuAvansniRac_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAvansniRac.Click
        NazivFormeGrid = frmRobAvans
        NasForm = "A v a n s n i  r a c u n"
        vTabelaP = "RobAvans"
        NazRep = "rptrobavans.rpt"
        TipK = 0
        frmGridDok.ShowDialog()
    End Sub

    Private Sub mnuPredRac_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPredRac.Click
        NazivFormeGrid = frmRobPredRac
        NasForm = "P r e d  r a c u n"
        vTabelaP = "RobPredRac"
        NazRep = "rptrobpredrac.rpt"
        TipK = 0
        frmGridDok.ShowDialog()
    End Sub

    Private Sub mnuLIR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuLIR.Click
        ' This is the same shared table variable the document handlers use. It is set here before
        ' frmRobKnjigaL opens, while the mnuUIR and mnuOIR handlers open their forms without
        ' touching it.
        vTabelaP = "RobPDVi"
        frmRobKnjigaL.ShowDialog()
    End Sub

    Private Sub mnuUIR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuUIR.Click
        frmRobPDVi.ShowDialog()
    End Sub

    Private Sub mnuOIR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuOIR.Click
        frmRobPDVoKir.ShowDialog()
    End Sub

    Private Sub mnuKnjigaIR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuKnjigaIR.Click
        ' The table name RobPDVKir is placed in vTabelaP before frmMatSif opens.
        vTabelaP = "RobPDVKir"
        frmMatSif.ShowDialog()
    End Sub

    Private Sub RealizacijaPoKupciIArtiklu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuRealizacijaPoKupcuIArtiklu.Click
        ' TipK is reset to 0 here, as in the document handlers, so a value left by another handler
        ' does not carry over.
        TipK = 0
        frmRobRealNab.ShowDialog()
    End Sub


    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        frmEVRILIXPrijava.ShowDialog()
    End Sub

    Private Sub frmKaolin_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' Activated fires each time the form regains focus, so a change to Prijava made while a
        ' dialog was open, such as the one Button1 opens, is picked up when that dialog closes.
        ' Any value other than 1 leaves the menus as they were.
        If Prijava = 1 Then
            Me.mnuMaticni.Enabled = True
            Me.mnuRacun.Enabled = True
            Me.mnuPDV.Enabled = True
        End If
    End Sub
    Private Sub ResizeMinMax(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Resize
        ' Runs on every Resize event and passes this form to MinMaxForma.
        Call MinMaxForma(Me)

    End Sub
End Class
