' Fills a document header from shared global values and keeps the form's buttons disabled until
' other code enables them. Each time the form is activated, it registers itself as the current
' form and names its table and its grid's focus fields. When the shared vIspravkaGrid flag is set,
' it reloads the header and the document's changes before clearing the flag. Focus always goes to
' the text box held in vintIndexTB.
Partial Public Class frmRobOstaloM
    Inherits System.Windows.Forms.Form

    Public WithEvents _lbl_2 As System.Windows.Forms.Label
    Public WithEvents _lbl_5 As System.Windows.Forms.Label
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents lbl2 As System.Windows.Forms.Label
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents lbl4 As System.Windows.Forms.Label
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents Label5 As System.Windows.Forms.Label
    Public WithEvents Label7 As System.Windows.Forms.Label
    Public WithEvents Label8 As System.Windows.Forms.Label
    Public WithEvents T17 As System.Windows.Forms.TextBox
    Public WithEvents T18 As System.Windows.Forms.TextBox
    Public WithEvents cmdIspravkaZaglavlja As System.Windows.Forms.Button
    Public WithEvents cmdNov As System.Windows.Forms.Button
    Public WithEvents cmdKraj As System.Windows.Forms.Button
    Public WithEvents cmdIspravka As System.Windows.Forms.Button
    Public WithEvents cmdUnos As System.Windows.Forms.Button
    Public WithEvents cmdStampa As System.Windows.Forms.Button
    Public WithEvents lblHELP As System.Windows.Forms.Label
    Public WithEvents LbObj As System.Windows.Forms.Label
    Public WithEvents Label33 As System.Windows.Forms.Label
    Public WithEvents T20 As System.Windows.Forms.TextBox
    Public WithEvents Label26 As System.Windows.Forms.Label
    Public WithEvents T19 As System.Windows.Forms.TextBox
    Public WithEvents T21 As System.Windows.Forms.TextBox

	Private Sub frmRobOstaloM_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
		' Load runs before the first Activated, so the first activation focuses T1 unless a grid
		' edit is pending.
		vintIndexTB = T1 ' inicijalno stavi da je index 1
        T0.Text = vlngSIFRA_FIRME : T1.Text = Magacin : lbl0.Text = vstrIME_FIRME
        BOJA = Me.BackColor

        ' Printing, correction, new-document and header-correction stay off here.
        Me.cmdStampa.Enabled = False
        Me.cmdIspravka.Enabled = False
        Me.cmdNov.Enabled = False
        Me.cmdIspravkaZaglavlja.Enabled = False
    End Sub
	Private Sub frmRobOstaloM_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
		'******************************************************************************************************************
		NazivForme = Me
		'******************************************************************************************************************
        vTabela = "RobOstM" : vTabelaP = "RobOstM" '-- vTabelaP je pomocna tabela
        IdiNaTxt = T13 : PosTxt = T21 'dbgrid
        ' The flag is cleared below, so this reload runs once per request, not on every
        ' activation.
        If vIspravkaGrid = True Then
            T0.Text = vlngSIFRA_FIRME : lbl0.Text = vstrIME_FIRME : T1.Text = vlngSIFRA_RAC
            ' MagCit takes its input from strSifra_cit and returns the name in strNaziv_cit, so
            ' the order of these three statements matters.
            strSifra_cit = T1.Text : MagCit() : lbl2.Text = strNaziv_cit 'magacini : N
            T2.Text = vBrojDokumenta

            PredlozenBroj = 0
            CitajPromene()

            T12.Text = KontoStari : lblHELP.Text = TipkeUnos

            ' After a grid edit, focus moves to T13 instead of T1.
            vIspravkaGrid = False : vintIndexTB = IdiNaTxt
        End If
        vintIndexTB.Focus()
	End Sub

End Class
