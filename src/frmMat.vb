''' <summary>
''' MATICNI PODACI of the main menu: the master-data forms, and the repair and compaction of
''' the open database that the login's size warning points to.
''' </summary>
Public Class frmMat

    ''' <summary>
    ''' Each menu item opens its master-data form as a modal dialog through the form's default
    ''' instance, so this menu stays blocked until that form is closed; the remaining handlers down
    ''' to mnuRobParametri follow the same pattern.
    ''' </summary>
    Private Sub mnuFirme_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFirme.Click
        frmMatFirma.ShowDialog()
    End Sub

    Private Sub mnuFirmaLogo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFirmaLogo.Click
        frmMatFirmaLogo.ShowDialog()
    End Sub

    Private Sub mnuRacunopolagac_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuRacunopolagac.Click
        frmMatRac.ShowDialog()
    End Sub

    Private Sub mnuKomitenti_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuKomitenti.Click
        frmMatKomitent.ShowDialog()
    End Sub

    Private Sub mnuKomitentiSif_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuKomitentiSif.Click
        frmMatKomitentSif.ShowDialog()
    End Sub

    Private Sub mnuTrgovackiPutnik_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuTrgovackiPutnik.Click
        frmMatTrgovackiPutnik.ShowDialog()
    End Sub

    Private Sub mnuArtikli_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuArtikli.Click
        frmMatArtikla.ShowDialog()
    End Sub

    Private Sub mnuArtikliSif_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuArtikliSif.Click
        frmMatArtiklaSif.ShowDialog()
    End Sub

    Private Sub mnuGrupa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuGrupa.Click
        frmMatGrupa.ShowDialog()
    End Sub

    Private Sub mnuCenovnik_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCenovnik.Click
        frmMatCenovnik.ShowDialog()
    End Sub

    Private Sub mnuKonta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuKonta.Click
        frmMatKonto.ShowDialog()
    End Sub

    Private Sub mnuVd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuVd.Click
        frmMatVd.ShowDialog()
    End Sub

    Private Sub mnuVp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuVp.Click
        frmMatVp.ShowDialog()
    End Sub

    Private Sub mnuTb_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuTb.Click
        frmMatTb.ShowDialog()
    End Sub

    Private Sub mnuPorez_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPorez.Click
        frmMatPorez.ShowDialog()
    End Sub

    Private Sub mnuOpstina_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuOpstina.Click
        frmMatOpstina.ShowDialog()
    End Sub

    Private Sub mnuValute_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuValute.Click
        frmMatValute.ShowDialog()
    End Sub

    ''' <summary>
    ''' The exchange-rate item opens frmKurs, which does not carry the frmMat prefix that the other
    ''' master-data forms use.
    ''' </summary>
    Private Sub mnuKurs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuKurs.Click
        frmKurs.ShowDialog()
    End Sub

    Private Sub mnuBlagajne_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuBlagajne.Click
        frmMatBlagajni.ShowDialog()
    End Sub

    Private Sub mnuParametri_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuParametri.Click
        frmMatParametri.ShowDialog()
    End Sub

    Private Sub mnuRobParametri_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuRobParametri.Click
        frmRobParametri.ShowDialog()
    End Sub
    ''' <summary>
    ''' As the login does for user "greska": a dated copy, compaction into putD.COPY renamed back
    ''' over the file, and the database opened again.
    ''' </summary>
    Private Sub mnuPopravka_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPopravka.Click
        ' The wait cursor is set on this form only, and it stays until the repair call returns,
        ' because the repair runs synchronously on the UI thread.
        Me.Cursor = Cursors.WaitCursor
        ' The compacted copy sits next to the database under the same name with ".COPY" appended,
        ' so a database at C:\data\baza.mdb is compacted into C:\data\baza.mdb.COPY.
        RekonstrukcijaBaze(putD, putD & ".COPY")
        Me.Cursor = Cursors.Default
        ' The completion message is shown whenever RekonstrukcijaBaze returns normally; nothing
        ' here checks what the repair produced.
        MsgBox("Zavrsen proces")
    End Sub

    ''' <summary>
    ''' Every resize of this menu is passed to the shared MinMaxForma helper, the same one
    ''' frmMatArtikla calls from its own Resize handler.
    ''' </summary>
    Private Sub ResizeMinMax(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Resize
        Call MinMaxForma(Me)
    End Sub
End Class
