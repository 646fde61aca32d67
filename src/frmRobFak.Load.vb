' Prepares a document entry form. On load it resizes the form when a shared size is set, fills the
' firm and warehouse fields, disables the document actions and resets the currency values. On each
' activation it records itself and the RobFak table in shared state. When vIspravkaGrid is set, it
' also reloads the chosen document's header fields, then clears the flag and targets T21. Focus
' always goes to the text box held in vintIndexTB.
Partial Public Class frmRobFak
    Inherits System.Windows.Forms.Form

    Public WithEvents lblHELP As System.Windows.Forms.Label
    Public WithEvents cmdStampaAtesta As System.Windows.Forms.Button
    Public WithEvents cmdPripremaNarudzbe As System.Windows.Forms.Button
    Public WithEvents cmdPriprema As System.Windows.Forms.Button

    Private Sub frmRobFak_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        rs.FindAllControls(Me)
        ' Or resizes when either dimension is nonzero, e.g. width 0 and height 600 still resizes.
        If vSirinaForme <> 0 Or vVisinaForme <> 0 Then
            UvecajFormu(vSirinaForme, vVisinaForme, Me)
        End If
        vintIndexTB = T1
        T0.Text = CStr(vlngSIFRA_FIRME)
        lb0.Text = vstrIME_FIRME
        T1.Text = CStr(Magacin)
        BOJA = Me.BackColor
        cmdStampa.Enabled = False
        cmdIspravka.Enabled = False
        cmdPripremaNarudzbe.Enabled = False
        cmdNov.Enabled = False
        cmdIspravkaZaglavlja.Enabled = False
        cmdStampaAtesta.Enabled = False
        StampajDokumentToolStripMenuItem.Enabled = False
        IspraviDokumentToolStripMenuItem.Enabled = False
        NovToolStripMenuItem.Enabled = False
        IspraviZaglavljeToolStripMenuItem.Enabled = False
        BrisiStavkuToolStripMenuItem.Enabled = False
        DopuniDokumentToolStripMenuItem.Enabled = False
        vKurs = 0
        vSifValute = 0
        vRacunValuta = 0
        ' 999 shows only the order-preparation button and 888 only the preparation button; any
        ' other value hides both.
        If vDugmeFaktura = 999 Then
            cmdPripremaNarudzbe.Visible = True
        Else
            cmdPripremaNarudzbe.Visible = False
        End If

        If vDugmeFaktura = 888 Then
            cmdPriprema.Visible = True
        Else
            cmdPriprema.Visible = False
        End If


        Kurs = 0
    End Sub

    Private Sub frmRobFak_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        NazivForme = Me
        vTabela = "RobFak"
        vTabelaP = "RobFak"
        IdiNaTxt = T21
        PosTxt = T26
        If vIspravkaGrid = True Then
            T0.Text = CStr(vlngSIFRA_FIRME)
            lb0.Text = vstrIME_FIRME

            T1.Text = CStr(vlngSIFRA_RAC)
            strSifra_cit = T1.Text
            MagCit()
            lb2.Text = strNaziv_cit

            T2.Text = CStr(vBrojDokumenta)
            PredlozenBroj = 0
            CitajPromene()
            T20.Text = KontoStari
            strIndikator_cit = ""
            strSifra_cit = T20.Text
            KontoCit()
            lb3.Text = strNaziv_cit
            lblHELP.Text = TipkeUnos
            ' Clearing the flag makes the reload run once for each time the flag is set.
            vIspravkaGrid = False
            vintIndexTB = IdiNaTxt
        End If

        ' vintIndexTB is T1 after load and T21 after a grid reload.
        vintIndexTB.Focus()
    End Sub

End Class
