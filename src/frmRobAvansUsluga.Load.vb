' The load handler fills the firm and warehouse fields and disables the document commands; the
' activation handler points the shared form and table variables at this form and, after a grid
' edit, reloads the chosen document's header before focusing a box.
Imports System.Drawing.Color
Partial Public Class frmRobAvansUsluga
    Inherits System.Windows.Forms.Form

    Public WithEvents lblHELP As System.Windows.Forms.Label

    Private Sub frmRobAvansUsluga_Load(ByVal sender As Object, _
                                        ByVal e As System.EventArgs) _
                                        Handles MyBase.Load
        ' vintIndexTB decides where Activated sets focus, so it starts at T1.
        vintIndexTB = T1
        T0.Text = vlngSIFRA_FIRME
        lb0.Text = vstrIME_FIRME

        T1.Text = Magacin

        BOJA = BackColor


        ' Each command button and its matching menu item start disabled together.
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

    Private Sub frmRobAvansUsluga_Activated(ByVal sender As Object, _
                                            ByVal e As System.EventArgs) _
                                            Handles Me.Activated
        NazivForme = Me
        vTabela = "RobAvansUsluga"
        vTabelaP = "RobAvansUsluga"
        IdiNaTxt = T21
        PosTxt = T26

        ' The flag is cleared below, so this reload runs once per grid edit.
        If vIspravkaGrid Then
            T0.Text = vlngSIFRA_FIRME
            lb0.Text = vstrIME_FIRME
            T1.Text = vlngSIFRA_RAC
            ' MagCit is called after strSifra_cit is set, and its result is taken from
            ' strNaziv_cit.
            strSifra_cit = T1.Text
            MagCit()
            lb2.Text = strNaziv_cit
            T2.Text = vBrojDokumenta
            PredlozenBroj = 0
            CitajPromene()
            T20.Text = KontoStari
            lblHELP.Text = TipkeUnos
            vIspravkaGrid = False
            ' After a grid edit, focus goes to T21 instead of T1.
            vintIndexTB = IdiNaTxt
        End If
        CheckLockKeys()
        vintIndexTB.Focus()
    End Sub
End Class
