' On load, the form shows the shared company code, company name and warehouse, stores its back
' colour in BOJA, and disables the print, edit, new and header-edit buttons and menu items. On
' each activation it records itself and its table name in shared variables. When vIspravkaGrid is
' set, it reloads the header of the document picked in a grid and clears the flag. Focus then goes
' to whichever text box vintIndexTB holds.
Imports System.Data.OleDb
Partial Public Class frmRobFakUsluga
    Inherits System.Windows.Forms.Form

    Public WithEvents lblHELP As System.Windows.Forms.Label

    Private Sub frmRobFakUsluga_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' T1 gets focus at the end of the first activation unless the grid reload moves it.
        vintIndexTB = T1
        T0.Text = vlngSIFRA_FIRME
        lb0.Text = vstrIME_FIRME
        T1.Text = Magacin
        BOJA = BackColor
        ' Nothing in this file enables these commands again.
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

    Private Sub frmRobFakUsluga_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        NazivForme = Me
        vTabela = "RobFakUsluga"
        vTabelaP = "RobFakUsluga"
        IdiNaTxt = T21
        PosTxt = T26

        ' The flag is cleared at the end of this block, so the reload runs once per time it is
        ' set.
        If vIspravkaGrid = True Then
            T0.Text = vlngSIFRA_FIRME
            lb0.Text = vstrIME_FIRME
            T1.Text = vlngSIFRA_RAC
            ' strSifra_cit is filled before MagCit is called, and strNaziv_cit is read right after
            ' it.
            strSifra_cit = T1.Text
            MagCit()
            lb2.Text = strNaziv_cit
            T2.Text = vBrojDokumenta
            PredlozenBroj = 0
            CitajPromene()
            T20.Text = KontoStari
            lblHELP.Text = TipkeUnos
            vIspravkaGrid = False
            ' Focus then lands on T21, set as IdiNaTxt above, instead of T1.
            vintIndexTB = IdiNaTxt
        End If

        CheckLockKeys()
        vintIndexTB.Focus()
    End Sub

End Class
