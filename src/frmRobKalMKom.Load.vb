' Load fills the header from shared firm and warehouse values and disables four command buttons.
' Each activation points shared globals at this form and its table. When vIspravkaGrid is set,
' Activated reloads the chosen document's header and changes, then clears the flag. Activated then
' focuses the stored field.
Imports VB = Microsoft.VisualBasic
Partial Public Class frmRobKalMKom
	Inherits System.Windows.Forms.Form

#Region "Windows Form Designer generated code "
	Public WithEvents Label19 As System.Windows.Forms.Label
	Public WithEvents Label20 As System.Windows.Forms.Label
	Public WithEvents Label21 As System.Windows.Forms.Label
	Public WithEvents Label22 As System.Windows.Forms.Label
	Public WithEvents lblHELP As System.Windows.Forms.Label
#End Region

	Private Sub frmRobKalMKom_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
	End Sub
	
    Private Sub frmRobKalMKom_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Load runs before the first Activated, so focus starts on T1 unless a grid edit replaces
        ' vintIndexTB.
        vintIndexTB = T1

        T0.Text = CStr(vlngSIFRA_FIRME)
        lb0.Text = vstrIME_FIRME
        T1.Text = CStr(Magacin)
        BOJA = Me.BackColor

        cmdStampa.Enabled = False
        cmdIspravka.Enabled = False
        cmdNov.Enabled = False
        cmdIspravkaZaglavlja.Enabled = False
    End Sub
	
    Private Sub frmRobKalMKom_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        NazivForme = Me
        vTabela = "RobKalMKom"
        vTabelaP = "RobKalMKom"
        IdiNaTxt = T24
        PosTxt = T32
        If vIspravkaGrid Then
            T0.Text = CStr(vlngSIFRA_FIRME)
            lb0.Text = vstrIME_FIRME
            T1.Text = CStr(vlngSIFRA_RAC)
            ' MagCit is given the code through strSifra_cit, and lb2 is then filled from
            ' strNaziv_cit.
            strSifra_cit = T1.Text
            Call MagCit()
            lb2.Text = strNaziv_cit

            T2.Text = CStr(vBrojDokumenta)
            PredlozenBroj = 0
            Call CitajPromene()

            T23.Text = KontoStari
            lblHELP.Text = TipkeUnos
            ' Clearing the flag stops later activations from reloading, and focus moves to T24
            ' through IdiNaTxt.
            vIspravkaGrid = False
            vintIndexTB = IdiNaTxt
        End If
        vintIndexTB.Focus()
    End Sub
End Class
