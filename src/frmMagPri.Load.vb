' Windows form that shows company and warehouse header fields and moves focus among its text boxes
' through shared module variables. Load fills the company code and name and the warehouse into the
' header. It also turns off the print, edit, new and header-edit buttons. Each activation points
' the shared form, table and focus settings back at this form. When the vIspravkaGrid flag is set,
' activation also reloads the header from shared values and calls CitajPromene. Activation ends by
' focusing the text box held in vintIndexTB.
Partial Public Class frmMagPri
    Inherits System.Windows.Forms.Form
    Public WithEvents _lbl_22 As System.Windows.Forms.Label
    Public WithEvents Label9 As System.Windows.Forms.Label
    Public WithEvents T5 As System.Windows.Forms.TextBox
    Public WithEvents Label8 As System.Windows.Forms.Label
    Public WithEvents T4 As System.Windows.Forms.TextBox
    Public WithEvents T3 As System.Windows.Forms.TextBox
    Public WithEvents _lbl_5 As System.Windows.Forms.Label
    Public WithEvents _lbl_18 As System.Windows.Forms.Label
    Public WithEvents lb2 As System.Windows.Forms.Label
    Public WithEvents _lbl_17 As System.Windows.Forms.Label
    Public WithEvents _lbl_2 As System.Windows.Forms.Label
    Public WithEvents _lbl_16 As System.Windows.Forms.Label
    Public WithEvents lb4 As System.Windows.Forms.Label
    Public WithEvents Label5 As System.Windows.Forms.Label
    Public WithEvents _lbl_3 As System.Windows.Forms.Label
    Public WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents _lbl_15 As System.Windows.Forms.Label
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents lb6 As System.Windows.Forms.Label
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents lb5 As System.Windows.Forms.Label
    Public WithEvents _lbl_12 As System.Windows.Forms.Label
    Public WithEvents cmdIspravkaZaglavlja As System.Windows.Forms.Button
    Public WithEvents cmdNov As System.Windows.Forms.Button
    Public WithEvents cmdKraj As System.Windows.Forms.Button
    Public WithEvents cmdIspravka As System.Windows.Forms.Button
    Public WithEvents cmdUnos As System.Windows.Forms.Button
    Public WithEvents cmdStampa As System.Windows.Forms.Button
    Public WithEvents Label19 As System.Windows.Forms.Label
    Public WithEvents Label20 As System.Windows.Forms.Label
    Public WithEvents Label21 As System.Windows.Forms.Label
    Public WithEvents Label22 As System.Windows.Forms.Label
    Public WithEvents lb9 As System.Windows.Forms.Label
    Public WithEvents lb10 As System.Windows.Forms.Label
    Public WithEvents Label6 As System.Windows.Forms.Label
    Public WithEvents T16 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Load runs once, before the first Activated, so the first activation focuses T1 unless
    ''' vIspravkaGrid is already set.
    ''' </summary>
    Private Sub frmMagPri_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        vintIndexTB = T1
        T0.Text = vlngSIFRA_FIRME
        lb0.Text = vstrIME_FIRME
        T1.Text = Magacin
        ' The form's starting back color is kept in the shared BOJA so other code can read it
        ' later.
        BOJA = Me.BackColor
        ' Of the action buttons, only cmdUnos and cmdKraj are left enabled here; the other four
        ' stay off until other code turns them on.
        cmdStampa.Enabled = False
        cmdIspravka.Enabled = False
        cmdNov.Enabled = False
        cmdIspravkaZaglavlja.Enabled = False
    End Sub
    Private Sub frmMagPri_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Activated
        ' Activated fires each time the form regains focus, so these shared settings are reset to
        ' this form after any other form has changed them.
        Mag = True
        NazivForme = Me
        vTabela = "MagPri"
        vTabelaP = "MagPri"
        IdiNaTxt = T24
        PosTxt = T27
        ' The flag is cleared at the end of this block, so the reload runs once per time it is
        ' set.
        If vIspravkaGrid = True Then
            T0.Text = vlngSIFRA_FIRME
            lb0.Text = vstrIME_FIRME
            T1.Text = vlngSIFRA_RAC
            ' MagCit is called after strSifra_cit is set, and its result is read from
            ' strNaziv_cit, so these three lines must keep this order.
            strSifra_cit = T1.Text
            MagCit()
            lb2.Text = strNaziv_cit
            T2.Text = vBrojDokumenta
            PredlozenBroj = 0
            Call CitajPromene()
            T23.Text = KontoStari
            lblHELP.Text = TipkeUnos
            vIspravkaGrid = False
            ' After a reload, focus goes to T24, the box stored in IdiNaTxt above.
            vintIndexTB = IdiNaTxt
        End If
        ' Focus goes to T1 on first opening, T24 after a reload, and otherwise to whatever box
        ' vintIndexTB last held.
        vintIndexTB.Focus()
    End Sub

End Class
