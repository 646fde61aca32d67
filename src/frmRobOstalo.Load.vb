' Prepares a document-entry form for the "RobOst" table, working through shared variables and
' routines defined elsewhere. Load fills the firm and warehouse fields, stores the form's
' background colour in BOJA, and disables the print, edit, new and header-edit buttons. Each
' activation registers this form, its table names and its T13/T18 target boxes in shared
' variables. When vIspravkaGrid is set, activation also reloads the chosen document's header and
' changes, then hands focus to T13.
Partial Public Class frmRobOstalo
    Inherits System.Windows.Forms.Form
#Region "Dim"
#End Region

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


    Private Sub frmRobOstalo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Makes T1 the box that receives focus at the end of the first activation.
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


    Private Sub frmRobOstalo_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        NazivForme = Me
        vTabela = "RobOst"
        vTabelaP = "RobOst"
        IdiNaTxt = T13
        PosTxt = T18
        If vIspravkaGrid = True Then
            T0.Text = vlngSIFRA_FIRME
            lbl0.Text = vstrIME_FIRME
            T1.Text = vlngSIFRA_RAC
            ' MagCit must run after strSifra_cit is set, and lbl2 is read only afterwards, because
            ' the lookup passes through these shared variables.
            strSifra_cit = T1.Text
            MagCit()
            lbl2.Text = strNaziv_cit
            T2.Text = vBrojDokumenta
            PredlozenBroj = 0
            CitajPromene()
            T12.Text = KontoStari
            lblHELP.Text = TipkeUnos
            ' Clearing the flag makes later activations skip the reload, so re-entering the form
            ' does not overwrite what has been typed since.
            vIspravkaGrid = False
            vintIndexTB = IdiNaTxt
        End If
        ' Focus goes to T1 after load, to T13 after a grid reload, or to whatever box another
        ' routine last stored in vintIndexTB.
        vintIndexTB.Focus()
    End Sub


End Class
