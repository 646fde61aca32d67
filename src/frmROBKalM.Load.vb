' Load sets up the form once: it fills the firm and warehouse fields, saves the background color
' and disables four action buttons. Activated runs on every activation and points the shared
' globals at this form and the RobKalM table. When vIspravkaGrid is set, Activated refills the
' header from the shared selection, reads the changes, clears the flag and sends focus to T24.
Imports System.Data.SqlClient
Partial Public Class frmROBKalM
    Inherits System.Windows.Forms.Form

    Public WithEvents Label19 As System.Windows.Forms.Label
    Public WithEvents Label20 As System.Windows.Forms.Label
    Public WithEvents Label21 As System.Windows.Forms.Label
    Public WithEvents Label22 As System.Windows.Forms.Label
    Public WithEvents lblHELP As System.Windows.Forms.Label

    Private Sub frmROBKalM_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        rs.FindAllControls(Me)
        rs.FindAllControls(Me)
        ' Resizing happens only when a stored dimension is nonzero.
        If vSirinaForme <> 0 Or vVisinaForme <> 0 Then UvecajFormu(vSirinaForme, vVisinaForme, Me)
        ' T1 is the first focus target; Activated applies it.
        vintIndexTB = T1
        T0.Text = CStr(vlngSIFRA_FIRME)
        lb0.Text = vstrIME_FIRME
        T1.Text = Magacin
        BOJA = Me.BackColor
        '*******************************************************************
        cmdStampa.Enabled = False
        cmdIspravka.Enabled = False
        cmdNov.Enabled = False
        cmdIspravkaZaglavlja.Enabled = False
    End Sub

    Private Sub frmROBKalM_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        NazivForme = Me
        vTabela = "RobKalM"
        vTabelaP = "RobKalM"
        IdiNaTxt = T24
        PosTxt = T32
        If vIspravkaGrid Then
            T0.Text = CStr(vlngSIFRA_FIRME)
            lb0.Text = vstrIME_FIRME
            T1.Text = vlngSIFRA_RAC
            ' strSifra_cit is set before MagCit and strNaziv_cit is read after it.
            strSifra_cit = T1.Text
            MagCit()
            lb2.Text = strNaziv_cit
            T2.Text = vBrojDokumenta
            PredlozenBroj = 0
            Call CitajPromene()
            T23.Text = KontoStari
            lblHELP.Text = TipkeUnos
            ' Clearing the flag makes the refill run once per grid edit.
            vIspravkaGrid = False
            vintIndexTB = IdiNaTxt
        End If
        ' After a refill focus goes to T24, otherwise to vintIndexTB's last value.
        vintIndexTB.Focus()
    End Sub

End Class
