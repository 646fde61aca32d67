' Fills a document form's header from shared values on load and disables its document actions; on
' each activation it points the shared form, table and field globals at this form and, when
' vIspravkaGrid is set, reloads the header and the document before focusing the stored field.
Partial Public Class frmRobAvans
    Inherits System.Windows.Forms.Form

    Private Sub frmRobAvans_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        vintIndexTB = T1
        T0.Text = vlngSIFRA_FIRME
        lb0.Text = vstrIME_FIRME
        T1.Text = Magacin
        BOJA = Me.BackColor
        ' Every document action, button and menu item alike, starts disabled, and nothing here
        ' enables them again.
        Me.cmdStampa.Enabled = False
        Me.cmdIspravka.Enabled = False
        Me.cmdNov.Enabled = False
        Me.cmdIspravkaZaglavlja.Enabled = False

        Me.StampajDokumentToolStripMenuItem.Enabled = False
        Me.IspraviDokumentToolStripMenuItem.Enabled = False
        Me.NovToolStripMenuItem.Enabled = False
        Me.IspraviZaglavljeToolStripMenuItem.Enabled = False
        Me.BrisiStavkuToolStripMenuItem.Enabled = False
        Me.DopuniDokumentToolStripMenuItem.Enabled = False

    End Sub

    Private Sub frmRobAvans_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        NazivForme = Me
        vTabela = "RobAvans"
        vTabelaP = "RobAvans"
        IdiNaTxt = T21
        PosTxt = T26

        If vIspravkaGrid = True Then
            T0.Text = vlngSIFRA_FIRME
            lb0.Text = vstrIME_FIRME
            T1.Text = vlngSIFRA_RAC
            ' strSifra_cit must be set before MagCit runs, because the result is then read from
            ' strNaziv_cit.
            strSifra_cit = T1.Text
            MagCit()
            lb2.Text = strNaziv_cit
            T2.Text = vBrojDokumenta
            PredlozenBroj = 0
            CitajPromene()

            T20.Text = KontoStari
            lblHELP.Text = TipkeUnos
            ' Clearing the flag keeps later activations from reloading the document again.
            vIspravkaGrid = False
            vintIndexTB = IdiNaTxt

        End If

        ' Focus goes to whichever control vintIndexTB holds: T1 after Load, or IdiNaTxt after a
        ' reload.
        vintIndexTB.Focus()

    End Sub

End Class
