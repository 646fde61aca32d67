' Prepares the form on load and, on each activation, stores it and its table names in shared
' module variables. Load fills the firm and T1 fields, keeps the starting BackColor in BOJA,
' disables the print, edit and new commands and zeroes the currency values. When vIspravkaGrid is
' set, Activated reloads the header from shared values and moves focus to T21.
Partial Class frmRobFakOBRACUN
    Inherits System.Windows.Forms.Form

    Public WithEvents lblHELP As System.Windows.Forms.Label

    Private Sub frmRobFakOBRACUN_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load



        ' Activated focuses whatever vintIndexTB holds, so the first activation lands on T1.
        Mobule1.vintIndexTB = T1

        T0.Text = vlngSIFRA_FIRME
        lb0.Text = vstrIME_FIRME

        T1.Text = Magacin

        BOJA = BackColor


        cmdStampa.Enabled = False
        cmdIspravka.Enabled = False
        cmdNov.Enabled = False
        cmdIspravkaZaglavlja.Enabled = False

        StampajDokumentToolStripMenuItem.Enabled = False
        IspraviDokumentToolStripMenuItem.Enabled = False
        NovToolStripMenuItem.Enabled = False
        IspraviZaglavljeToolStripMenuItem.Enabled = False
        BrisiStavkuToolStripMenuItem.Enabled = False
        DopuniDokumentToolStripMenuItem.Enabled = False

        vKurs = 0
        vSifValute = 0
        vRacunValuta = 0
    End Sub

    Private Sub frmRobFakOBRACUN_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated


        NazivForme = Me


        vTabela = "RobFakOBRACUN"
        vTabelaP = "RobFakOBRACUN"
        IdiNaTxt = T21
        PosTxt = T26

        If vIspravkaGrid Then

            T0.Text = vlngSIFRA_FIRME
            lb0.Text = vstrIME_FIRME

            T1.Text = vlngSIFRA_RAC
            strSifra_cit = T1.Text
            ' MagCit and KontoCit are given their key in strSifra_cit and their result is read
            ' from strNaziv_cit, so the key is set just before each call.
            Mobule1.MagCit()
            lb2.Text = strNaziv_cit
            T2.Text = vBrojDokumenta
            PredlozenBroj = 0
            CitajPromene()
            T20.Text = KontoStari
            strIndikator_cit = ""
            strSifra_cit = T20.Text
            Mobule1.KontoCit()
            lb3.Text = strNaziv_cit
            lblHELP.Text = TipkeUnos
            ' Clearing the flag makes later activations skip this reload.
            vIspravkaGrid = False
            vintIndexTB = IdiNaTxt
        End If

        vintIndexTB.Focus()

    End Sub

End Class
