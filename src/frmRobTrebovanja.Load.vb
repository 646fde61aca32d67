' Prepares the RobTrebovanja entry form. On load it fills the company fields and the T1 field from
' shared globals, and disables the print, correction, new and header-correction buttons. On each
' activation it records this form and its table names in shared variables. When vIspravkaGrid is
' set, it reloads the document fields, clears the flag, and focuses the stored text box.
Partial Public Class frmRobTrebovanja
    Inherits System.Windows.Forms.Form

    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents lbl2 As System.Windows.Forms.Label
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents lbl4 As System.Windows.Forms.Label
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents Label7 As System.Windows.Forms.Label
    Public WithEvents cmdIspravkaZaglavlja As System.Windows.Forms.Button
    Public WithEvents cmdNov As System.Windows.Forms.Button
    Public WithEvents cmdKraj As System.Windows.Forms.Button
    Public WithEvents cmdIspravka As System.Windows.Forms.Button
    Public WithEvents cmdUnos As System.Windows.Forms.Button
    Public WithEvents cmdStampa As System.Windows.Forms.Button
    Public WithEvents lblHELP As System.Windows.Forms.Label
    Public WithEvents T17 As System.Windows.Forms.TextBox
    Public WithEvents lbl6 As System.Windows.Forms.Label

    Private Sub frmRobTrebovanja_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Activated focuses vintIndexTB, so the first activation lands on T1.
        vintIndexTB = T1

        T0.Text = CStr(vlngSIFRA_FIRME)
        lbl0.Text = vstrIME_FIRME

        T1.Text = CStr(Magacin)
        BOJA = BackColor
        cmdStampa.Enabled = False
        cmdIspravka.Enabled = False
        cmdNov.Enabled = False
        cmdIspravkaZaglavlja.Enabled = False

    End Sub
  
    Private Sub frmRobTrebovanja_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated

        NazivForme = Me
        vTabela = "RobTrebovanja"
        vTabelaP = "RobTrebovanja"
        IdiNaTxt = T14
        PosTxt = T17
        ' Clearing the flag below makes this reload run only once per return from the grid.
        If vIspravkaGrid = True Then
            T0.Text = CStr(vlngSIFRA_FIRME)
            lbl0.Text = vstrIME_FIRME
            T1.Text = CStr(vlngSIFRA_RAC)
            ' strSifra_cit is set before MagCit, and strNaziv_cit is read after it.
            strSifra_cit = T1.Text
            MagCit()
            lbl2.Text = strNaziv_cit
            T2.Text = CStr(vBrojDokumenta)
            PredlozenBroj = 0
            CitajPromene()
            T13.Text = KontoStari
            lblHELP.Text = TipkeUnos
            vintIndexTB = IdiNaTxt
            vIspravkaGrid = False

        End If
        ' This runs on every activation, not only after a reload.
        vintIndexTB.Focus()
    End Sub

End Class
