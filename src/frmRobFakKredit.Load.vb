' Fills a form's header from shared globals: on load it shows the firm and warehouse, saves the
' background color and disables the document actions; on each activation it registers itself and
' its table names in globals, refills the header from globals if vIspravkaGrid is set, then
' focuses the control held in vintIndexTB.
Partial Public Class frmRobFakKredit
    Inherits System.Windows.Forms.Form

    Public WithEvents lblHELP As System.Windows.Forms.Label

    Private Sub frmRobFakKredit_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        vintIndexTB = T1

        T0.Text = vlngSIFRA_FIRME
        lb0.Text = vstrIME_FIRME
        T1.Text = Magacin

        BOJA = Me.BackColor

        cmdStampa.Enabled = False
        cmdIspravka.Enabled = False
        cmdNov.Enabled = False
        cmdIspravkaZaglavlja.Enabled = False
        StampajDokumentToolStripMenuItem.Enabled = False
        IspraviDokumentToolStripMenuItem.Enabled = False
        NovToolStripMenuItem.Enabled = False
        IspraviZaglavljeToolStripMenuItem.Enabled = False
        BrisiStavkuToolStripMenuItem.Enabled = False
        DopuniDokumentToolStripMenuItem.Enabled = False
    End Sub

    Private Sub frmRobFakKredit_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        NazivForme = Me

        vTabela = "RobFakKredit"
        vTabelaP = "RobFakKredit"

        IdiNaTxt = Me.T21
        PosTxt = Me.T26

        If vIspravkaGrid Then
            T0.Text = vlngSIFRA_FIRME
            lb0.Text = vstrIME_FIRME
            T1.Text = vlngSIFRA_RAC
            ' MagCit and KontoCit take their key from strSifra_cit and leave the name in
            ' strNaziv_cit, so the key must be set before each call and the name read right after.
            strSifra_cit = T1.Text
            MagCit()
            lb2.Text = strNaziv_cit
            T2.Text = vBrojDokumenta
            PredlozenBroj = 0   'ovo zatvara
            CitajPromene()
            T20.Text = KontoStari
            strIndikator_cit = ""
            strSifra_cit = T20.Text
            KontoCit()
            lb3.Text = strNaziv_cit
            lblHELP.Text = TipkeUnos
            ' Clearing the flag makes this refill run once per request instead of on every
            ' reactivation.
            vIspravkaGrid = False
            vintIndexTB = IdiNaTxt
        End If

        vintIndexTB.Focus()
    End Sub

End Class
