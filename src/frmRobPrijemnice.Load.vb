' Sets up the form on load and records it in shared module variables on every activation. When the
' shared vIspravkaGrid flag is set, activation reloads the document header from shared values.
' Focus then goes to the text box held in vintIndexTB.
Option Explicit On
Partial Public Class frmRobPrijemnice
    Inherits System.Windows.Forms.Form

    Public WithEvents Label13 As System.Windows.Forms.Label
    Public WithEvents Label19 As System.Windows.Forms.Label
    Public WithEvents Label20 As System.Windows.Forms.Label
    Public WithEvents Label21 As System.Windows.Forms.Label
    Public WithEvents Label16 As System.Windows.Forms.Label

    Private Sub frmRobPrijemnice_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        rs.FindAllControls(Me)
        ' Either size being nonzero triggers the resize, so a width of 0 with a height of 600
        ' still calls UvecajFormu.
        If vSirinaForme <> 0 Or vVisinaForme <> 0 Then
            UvecajFormu(vSirinaForme, vVisinaForme, Me)
        End If

        vintIndexTB = Me.T1
        Me.T0.Text = vlngSIFRA_FIRME
        Me.lb0.Text = vstrIME_FIRME
        Me.T1.Text = Magacin
        BOJA = Me.BackColor

        Me.cmdStampa.Enabled = False
        Me.cmdIspravka.Enabled = False
        Me.cmdNov.Enabled = False
        Me.cmdIspravkaZaglavlja.Enabled = False
        ' Exchange-rate state starts neutral: Kurs is 1 and the currency fields are 0.
        Kurs = 1
        vKurs = 0
        vSifValute = 0
        vRacunValuta = 0
        BrisiCarinu = False


    End Sub

    Private Sub frmRobPrijemnice_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        NazivForme = Me
        vTabela = "RobPrijemnice"
        vTabelaP = "RobPrijemnice"
        IdiNaTxt = Me.T24
        PosTxt = Me.T31

        If vIspravkaGrid = True Then
            Me.T0.Text = vlngSIFRA_FIRME
            Me.lb0.Text = vstrIME_FIRME
            Me.T1.Text = vlngSIFRA_RAC
            ' strSifra_cit is set before MagCit is called, and strNaziv_cit is read into lb2 only
            ' after that call.
            strSifra_cit = Me.T1.Text
            MagCit()
            Me.lb2.Text = strNaziv_cit
            Me.T2.Text = vBrojDokumenta
            PredlozenBroj = 0
            CitajPromene()
            Me.T23.Text = KontoStari
            Me.lblHELP.Text = TipkeUnos
            ' Clearing the flag keeps later activations from reloading the header.
            vIspravkaGrid = False
            vintIndexTB = IdiNaTxt
        End If
        vintIndexTB.Focus()
    End Sub

End Class
