' Load sets up the form: it registers controls, resizes when stored dimensions exist, fills the
' company and warehouse fields, disables the print, edit and new buttons, and resets currency and
' customs state. Activated stores this form and its table names in outside variables. When
' vIspravkaGrid is set, it reloads the header from shared values, clears the flag, and then
' focuses the target text box.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports CrystalDecisions.ReportSource

Imports System.Data.OleDb


Partial Public Class frmROBKalV
    Inherits System.Windows.Forms.Form

    Public WithEvents Label21 As System.Windows.Forms.Label
    Public WithEvents Label22 As System.Windows.Forms.Label
    Public WithEvents lb9 As System.Windows.Forms.Label
    Public WithEvents lb10 As System.Windows.Forms.Label

#Region "Promenljive"

#End Region

    Private Sub frmROBKalV_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        rs.FindAllControls(Me)

        rs.FindAllControls(Me)

        ' Resizing runs if either dimension is nonzero, so width 0 with height 600 still calls
        ' UvecajFormu.
        If vSirinaForme <> 0 Or vVisinaForme <> 0 Then
            Call UvecajFormu(vSirinaForme, vVisinaForme, Me)
        End If

        vintIndexTB = T1

        T0.Text = vlngSIFRA_FIRME
        lb0.Text = vstrIME_FIRME
        T1.Text = Magacin

        BOJA = Me.BackColor

        cmdStampa.Enabled = False
        cmdIspravka.Enabled = False
        cmdNov.Enabled = False

        cmdIspravkaZaglavlja.Enabled = False

        Kurs = 1
        vKurs = 0
        vSifValute = 0
        vRacunValuta = 0
        BrisiCarinu = False

    End Sub

    Private Sub frmROBKalV_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated

        NazivForme = Me
        vTabela = "RobKalV"
        vTabelaP = "RobKalV"

        IdiNaTxt = T24
        PosTxt = T32

        If vIspravkaGrid = True Then
            T0.Text = vlngSIFRA_FIRME
            lb0.Text = vstrIME_FIRME

            T1.Text = vlngSIFRA_RAC
            ' strSifra_cit is set before MagCit and strNaziv_cit is read after it, so this order
            ' must stay.
            strSifra_cit = T1.Text
            Call MagCit()
            lb2.Text = strNaziv_cit

            T2.Text = vBrojDokumenta

            PredlozenBroj = 0

            Call CitajPromene() 'U slucaju da je dokument carinski
            T23.Text = KontoStari
            lblHELP.Text = TipkeUnos
            ' Clearing the flag makes the reload happen once instead of on every activation.
            vIspravkaGrid = False

            vintIndexTB = IdiNaTxt

        End If

        ' After a grid reload this is T24, and after Load alone it is T1.
        vintIndexTB.Focus()

    End Sub

End Class
