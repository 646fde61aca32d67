' On first load, when DuzinaPoljaTabele returns 0 for Rabat, the code adds two discount columns to
' the MagOtp table. It then fills the company and warehouse fields and disables the print, edit,
' new and related menu commands. Each activation stores this form and its table name in shared
' globals used elsewhere. When vIspravkaGrid is set, activation reloads the document header from
' global values. It looks up names through MagCit and KontoCit, which read their input from
' strSifra_cit and return the name in strNaziv_cit.
Option Strict Off
Option Explicit On 
Imports System.Data.OleDb
Imports CrystalDecisions.CrystalReports.Engine
Partial Public Class frmMagOtp
    Inherits System.Windows.Forms.Form

    Public WithEvents lblHELP As System.Windows.Forms.Label
    Public WithEvents T24 As System.Windows.Forms.TextBox
    Public WithEvents Label12 As System.Windows.Forms.Label
    Public WithEvents T25 As System.Windows.Forms.TextBox
    Public WithEvents Label16 As System.Windows.Forms.Label

    Private Sub frmMagOtp_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim pomLOG As Integer

        pomLOG = DuzinaPoljaTabele("MagOtp", "Rabat")

        ' Both columns are added in one Try block, so if the second ALTER fails, the first column
        ' stays added and the message box reports the error. Loading continues either way.
        If pomLOG = 0 Then
            Try
                gSQL = "ALTER TABLE MagOtp ADD COLUMN Rabat Single"
                mySelectComand.CommandText = gSQL
                mySelectComand.Connection = cnADONet1
                Razno = mySelectComand.ExecuteNonQuery
                gSQL = "ALTER TABLE MagOtp ADD COLUMN RabatIznos Currency"
                mySelectComand.CommandText = gSQL
                mySelectComand.Connection = cnADONet1
                Razno = mySelectComand.ExecuteNonQuery
            Catch ex As Exception
                MsgBox("GRESKA PRI DODATVANJU POLJA " & ex.Message, MsgBoxStyle.Information)
            End Try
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
        StampajDokumentToolStripMenuItem.Enabled = False
        IspraviDokumentToolStripMenuItem.Enabled = False
        NovToolStripMenuItem.Enabled = False
        IspraviZaglavljeToolStripMenuItem.Enabled = False
        BrisiStavkuToolStripMenuItem.Enabled = False
        DopuniDokumentToolStripMenuItem.Enabled = False
    End Sub

    Private Sub frmMagOtp_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Activated

        Mag = True
        NazivForme = Me
        vTabela = "MagOtp"
        vTabelaP = "MagOtp"
        IdiNaTxt = T21
        PosTxt = T25
        If vIspravkaGrid Then


            T0.Text = vlngSIFRA_FIRME
            lb0.Text = vstrIME_FIRME

            T1.Text = vlngSIFRA_RAC
            ' strSifra_cit must be set before MagCit runs, and strNaziv_cit must be read right
            ' after, because KontoCit below reuses both.
            strSifra_cit = T1.Text
            Call MagCit()
            lb2.Text = strNaziv_cit

            T2.Text = vBrojDokumenta
            PredlozenBroj = 0
            CitajPromene()

            T20.Text = KontoStari
            strIndikator_cit = ""
            strSifra_cit = T20.Text
            Call KontoCit()
            lb3.Text = strNaziv_cit



            lblHELP.Text = TipkeUnos
            ' Clearing the flag makes the header reload happen once per request; later activations
            ' only restore focus.
            vIspravkaGrid = False
            vintIndexTB = IdiNaTxt
        End If
        vintIndexTB.Focus()

    End Sub


End Class
