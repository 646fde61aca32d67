' Fills this form's header boxes from shared company and warehouse values and decides where focus
' lands. Load sets the starting box and disables the print, correction, new and header-correction
' buttons. Each activation registers the form and the RobMedj table in shared variables. When
' vIspravkaGrid is set, it also reloads the document header, reads its changes and clears the
' flag.
Imports VB = Microsoft.VisualBasic
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports Microsoft.Office

Partial Public Class frmRobMedj
    Inherits System.Windows.Forms.Form

    Public WithEvents cmdIspravka As System.Windows.Forms.Button
    Public WithEvents cmdUnos As System.Windows.Forms.Button
    Public WithEvents cmdStampa As System.Windows.Forms.Button
    Public WithEvents lblHELP As System.Windows.Forms.Label
    Public WithEvents Line1 As System.Windows.Forms.Label
    Public WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents Label15 As System.Windows.Forms.Label
    Public WithEvents Label16 As System.Windows.Forms.Label
    Public WithEvents Label6 As System.Windows.Forms.Label
    Public WithEvents _lbl_12 As System.Windows.Forms.Label

    Private Sub frmRobMedj_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        vintIndexTB = T1
        T0.Text = vlngSIFRA_FIRME
        T1.Text = Magacin
        lbl0.Text = vstrIME_FIRME
        BOJA = Me.BackColor
        cmdStampa.Enabled = False
        cmdIspravka.Enabled = False
        cmdNov.Enabled = False
        cmdIspravkaZaglavlja.Enabled = False
    End Sub

    Private Sub frmRobMedj_Activated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Activated
        NazivForme = Me
        vTabela = "RobMedj"
        vTabelaP = "RobMedj"
        IdiNaTxt = T13
        PosTxt = T15
        If vIspravkaGrid Then
            T0.Text = vlngSIFRA_FIRME
            lbl0.Text = vstrIME_FIRME
            T1.Text = vlngSIFRA_RAC
            ' strSifra_cit is set before MagCit is called, and strNaziv_cit is read right after
            ' it.
            strSifra_cit = T1.Text
            MagCit()
            lbl2.Text = strNaziv_cit
            T2.Text = vBrojDokumenta
            PredlozenBroj = 0
            CitajPromene()
            T12.Text = KontoStari
            lblHELP.Text = TipkeUnos
            ' Clearing the flag keeps later activations from reloading the header again.
            vIspravkaGrid = False
            vintIndexTB = IdiNaTxt
        End If
        ' Focus goes to whichever box vintIndexTB holds: T1 as set in Load, or IdiNaTxt after a
        ' reload.
        vintIndexTB.Focus()
    End Sub
End Class
