' Sets up the form when it loads and, each time it becomes active, points shared module-level
' state at it. Load fills the company fields, resizes the form when global size values are set,
' and disables the action buttons. Activated names this form and its table in the shared globals
' and, when vIspravkaGrid is raised, reloads the header fields for editing before moving focus.
Option Strict Off
Option Explicit On

Imports CrystalDecisions.CrystalReports.Engine
Partial Class frmGkNalog
    Inherits System.Windows.Forms.Form

#Region "Windows Form Designer generated code "
    Public WithEvents T16 As System.Windows.Forms.TextBox
    Public WithEvents Label8 As System.Windows.Forms.Label
    Public WithEvents Label9 As System.Windows.Forms.Label
    Public WithEvents Label10 As System.Windows.Forms.Label
    Public WithEvents T19 As System.Windows.Forms.TextBox
    Public WithEvents T23 As System.Windows.Forms.TextBox
    Public WithEvents T22 As System.Windows.Forms.TextBox
    Public WithEvents T21 As System.Windows.Forms.TextBox
    Public WithEvents Label11 As System.Windows.Forms.Label
    Public WithEvents Label12 As System.Windows.Forms.Label
    Public WithEvents Label13 As System.Windows.Forms.Label
    Public WithEvents Label14 As System.Windows.Forms.Label
    Public WithEvents Label15 As System.Windows.Forms.Label
    Public WithEvents cmdIspravkaZaglavlja As System.Windows.Forms.Button
    Public WithEvents cmdNov As System.Windows.Forms.Button
    Public WithEvents cmdKraj As System.Windows.Forms.Button
    Public WithEvents cmdIspravka As System.Windows.Forms.Button
    Public WithEvents cmdUnos As System.Windows.Forms.Button
    Public WithEvents cmdStampa As System.Windows.Forms.Button
    Public WithEvents lblHELP As System.Windows.Forms.Label
    Public WithEvents LabelRK As System.Windows.Forms.Label
    Public WithEvents T20 As System.Windows.Forms.TextBox
    Public WithEvents cmdZbirni As System.Windows.Forms.Button
#End Region
	
	
	
	Private Sub frmGKNalog_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		rs.FindAllControls(Me)
        ' Or means a nonzero value in either dimension triggers resizing; only when both are zero
        ' does the form keep its designed size.
        If vSirinaForme <> 0 Or vVisinaForme <> 0 Then
            UvecajFormu(vSirinaForme, vVisinaForme, Me)
        End If
        ' Activated focuses whatever vintIndexTB holds, so the first activation lands on T1 unless
        ' the vIspravkaGrid path replaces it.
        vintIndexTB = T1
		T0.Text = CStr(vlngSIFRA_FIRME)
		txtFirma.Text = vstrIME_FIRME
		BOJA = Me.BackColor
        ' These buttons start disabled and nothing in this file turns them back on.
        cmdStampa.Enabled = False
		cmdZbirni.Enabled = False
		cmdIspravka.Enabled = False
		cmdNov.Enabled = False
		cmdIspravkaZaglavlja.Enabled = False
	End Sub
	
	Private Sub frmGKNalog_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
		NazivForme = Me
        vTabela = "GkNalog"

        vTabelaP = "GkNalog"
		IdiNaTxt = T6

        If vIspravkaGrid = True Then
            T0.Text = CStr(vlngSIFRA_FIRME)
            txtFirma.Text = vstrIME_FIRME
            T1.Text = CStr(vBrojDokumenta)
            ' strSifra_cit must be set before VdCit, and its result is then read from
            ' strNaziv_cit.
            strSifra_cit = vBrojDokumenta
            VdCit()
            txtVd.Text = strNaziv_cit
            T2.Text = CStr(vBrojNaloga)
            Call CitajPromene()
            lblHELP.Text = TipkeUnos
            ' Clearing the flag makes the reload run once per request; later activations only
            ' refocus.
            vIspravkaGrid = False
            vintIndexTB = IdiNaTxt
        End If
		vintIndexTB.Focus()
	End Sub
End Class
