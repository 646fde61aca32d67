' Fills the company fields (T0, lbl0) and T1 from shared values on load, and disables the print,
' edit, new and header-edit buttons. Each activation points shared state (NazivForme, vTabela,
' IdiNaTxt, PosTxt) at this form and the "RobIRac" table. When vIspravkaGrid is set, activation
' also reloads the document header before focusing vintIndexTB.
Partial Public Class frmRobIntRac
    Inherits System.Windows.Forms.Form

    Public WithEvents _lbl_2 As System.Windows.Forms.Label
    Public WithEvents _lbl_5 As System.Windows.Forms.Label
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents lbl2 As System.Windows.Forms.Label
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents lbl4 As System.Windows.Forms.Label
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents lbl12 As System.Windows.Forms.Label
    Public WithEvents lbl7 As System.Windows.Forms.Label
    Public WithEvents lbl8 As System.Windows.Forms.Label
    Public WithEvents lbl0 As System.Windows.Forms.Label

    Private Sub frmRobIntRac_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Load runs before the first Activated, so the Focus call there lands on T1 unless a grid
        ' return redirects it.
        vintIndexTB = T1
        T0.Text = vlngSIFRA_FIRME : lbl0.Text = vstrIME_FIRME
        T1.Text = Magacin
        BOJA = Me.BackColor
        cmdStampa.Enabled = False
        cmdIspravka.Enabled = False
        cmdNov.Enabled = False
        cmdIspravkaZaglavlja.Enabled = False
    End Sub
    Private Sub frmRobIntRac_Activated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Activated
        NazivForme = Me
        vTabela = "RobIRac"
        vTabelaP = "RobIRac"
        IdiNaTxt = T12
        PosTxt = T16

        If vIspravkaGrid = True Then
            T0.Text = vlngSIFRA_FIRME : lbl0.Text = vstrIME_FIRME
            T1.Text = vlngSIFRA_RAC
            ' strSifra_cit must be set before MagCit, whose result is then read from strNaziv_cit.
            strSifra_cit = T1.Text : MagCit()
            lbl2.Text = strNaziv_cit
            T2.Text = vBrojDokumenta
            PredlozenBroj = 0
            CitajPromene()
            T11.Text = KontoStari
            lblHELP.Text = TipkeUnos
            ' Clearing the flag stops later activations from reloading the header, and focus moves
            ' to T12 through IdiNaTxt.
            vIspravkaGrid = False
            vintIndexTB = IdiNaTxt
        End If
        vintIndexTB.Focus()
    End Sub
End Class
