' Prepares the form's header fields and controls from shared values at load, and refreshes them on
' each activation. Load fills the header from global firm and warehouse values and disables the
' print, edit, new and header-edit actions on both buttons and menu. Activated registers this form
' and its table name in shared variables. If vIspravkaGrid is set, it also rebuilds the header
' from shared values. Both handlers steer focus through vintIndexTB.
Imports Word = Microsoft.Office.Interop.Word
Partial Public Class frmRobPredRac
    Inherits System.Windows.Forms.Form

    Public WithEvents cmdIspravkaZaglavlja As System.Windows.Forms.Button
    Public WithEvents cmdNov As System.Windows.Forms.Button
    Public WithEvents cmdKraj As System.Windows.Forms.Button
    Public WithEvents cmdIspravka As System.Windows.Forms.Button
    Public WithEvents cmdUnos As System.Windows.Forms.Button
    Public WithEvents cmdStampa As System.Windows.Forms.Button
    Public WithEvents Button1 As System.Windows.Forms.Button

    Private Sub frmRobPredRac_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Activated always ends by focusing vintIndexTB, so it must hold a control before the
        ' first activation.
        vintIndexTB = T1
        T0.Text = vlngSIFRA_FIRME
        lb0.Text = vstrIME_FIRME
        T1.Text = Magacin
        BOJA = BackColor
        cmdStampa.Enabled = False
        cmdIspravka.Enabled = False
        Button1.Enabled = False
        cmdNov.Enabled = False
        cmdIspravkaZaglavlja.Enabled = False
        StampajDokumentToolStripMenuItem.Enabled = False
        IspraviDokumentToolStripMenuItem.Enabled = False
        NovToolStripMenuItem.Enabled = False
        IspraviZaglavljeToolStripMenuItem.Enabled = False
        BrisiStavkuToolStripMenuItem.Enabled = False
        DopuniDokumentToolStripMenuItem.Enabled = False
        Rezrvacija = True
    End Sub
    Private Sub frmRobPredRac_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        NazivForme = Me
        'Podesavanja za pretragu
        vTabela = "RobPredRac"
        vTabelaP = "RobPredRac"
        'Podesavanja kada se ide na Kraj
        IdiNaTxt = T21
        PosTxt = T26
        ' This block runs only after grid editing. Clearing vIspravkaGrid at its end makes later
        ' activations skip the reload.
        If vIspravkaGrid Then
            T0.Text = vlngSIFRA_FIRME
            lb0.Text = vstrIME_FIRME
            T1.Text = vlngSIFRA_RAC
            ' strSifra_cit is set before MagCit, and strNaziv_cit is read after it, so keep this
            ' order.
            strSifra_cit = T1.Text
            MagCit()
            lb2.Text = strNaziv_cit
            T2.Text = vBrojDokumenta
            PredlozenBroj = 0
            CitajPromene()
            T20.Text = KontoStari
            lblHELP.Text = TipkeUnos
            vIspravkaGrid = False
            ' After grid editing, focus goes to T21 (IdiNaTxt) instead of T1.
            vintIndexTB = IdiNaTxt
        End If
        vintIndexTB.Focus()
    End Sub
End Class
