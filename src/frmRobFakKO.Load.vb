' Fills the form's company and warehouse fields on load, turns off its document commands and
' zeroes the exchange values. Each time the form is activated, it points shared module-level
' variables at this form and its text boxes. When vIspravkaGrid is set, it also refills the header
' fields through MagCit, CitajPromene and KontoCit, and then gives focus to the stored text box.
Partial Public Class frmRobFakKO
    Inherits System.Windows.Forms.Form

    Public WithEvents lblHELP As System.Windows.Forms.Label

    Private Sub frmRobFakKO_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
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

        vKurs = 0
        vSifValute = 0
        vRacunValuta = 0
    End Sub

    Private Sub frmRobFakKO_Activated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Activated
        NazivForme = Me
        vTabela = "RobFakKO"
        vTabelaP = "RobFakKO"
        IdiNaTxt = T21
        PosTxt = T26

        If vIspravkaGrid = True Then
            T0.Text = vlngSIFRA_FIRME
            lb0.Text = vstrIME_FIRME
            T1.Text = vlngSIFRA_RAC
            strSifra_cit = T1.Text

            ' strSifra_cit is set before MagCit and KontoCit, and strNaziv_cit is read right after
            ' each call, so this order matters.
            MagCit()
            lb2.Text = strNaziv_cit
            T2.Text = vBrojDokumenta
            PredlozenBroj = 0

            CitajPromene()

            T20.Text = KontoStari
            strIndikator_cit = ""
            strSifra_cit = T20.Text
            KontoCit()
            lb3.Text = strNaziv_cit

            lblHELP.Text = TipkeUnos
            ' Clearing the flag makes later activations skip this refill until it is set again.
            vIspravkaGrid = False
            vintIndexTB = IdiNaTxt
        End If

        ' After Load alone this is T1; after a refill it is T21 through IdiNaTxt.
        vintIndexTB.Focus()
    End Sub
End Class
