' Acts as a menu hub for goods and warehouse work: on load it fills a two-column grid with the
' current firm's MatRac entries, and each time it is activated it refreshes two labels from the
' shared firm and account names. Menu handlers either open a specific dialog directly or first
' assign the shared values NazivFormeGrid, NasForm, vTabelaP, NazRep and TipK and then open
' frmGridDok modally. In that second path, every document type goes through the same frmGridDok
' dialog, with only those assigned values differing. Some handlers first check TipObjekta and show
' a warning.
Partial Public Class frmRob

    Inherits System.Windows.Forms.Form

#Region "Upgrade Support "
#End Region

#Region "Windows Form Designer generated code "
    Private Sub frmRob_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim strsql As String
        ' Only the code and name columns for the current firm are selected, in ascending code
        ' order; the firm number is appended into the SQL text as it stands.
        strsql = "SELECT Sifra, Naziv FROM MatRac WHERE Firma = " & vlngSIFRA_FIRME & " ORDER BY Sifra"
        ' The query result lands in myTable1, which the next line binds to the grid.
        Call CitajTabelu(myTable1, strsql, " ")
        DataGridView1.DataSource = myTable1
        ' Indexes 0 and 1 follow the SELECT order Sifra, Naziv, so reordering the query columns
        ' would resize the wrong grid columns.
        DataGridView1.Columns(0).Width = 40
        DataGridView1.Columns(1).Width = 230
    End Sub

    Private Sub frmRob_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Activated
        ' Activated fires whenever the form regains focus, so both labels show the current values
        ' of vstrIME_FIRME and vstrIME_RAC after any dialog closes.
        lb1.Text = "' " & (vstrIME_FIRME) & " '"
        lb2.Text = "' " & (vstrIME_RAC) & " '"
        Me.ToolStrip1.Cursor = Cursors.Hand
    End Sub
#End Region

    Public Sub mnuCene_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
    End Sub

    Public Sub mnuFaktura_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuFaktura.Click
        ' The five shared values are all assigned before the modal call, since frmGridDok is
        ' opened with no arguments; ShowDialog returns only after that dialog closes.
        NazivFormeGrid = frmRobFak
        NasForm = "F a k t u r e"
        vTabelaP = "RobFak"
        NazRep = "rptrobfak.rpt"
        TipK = 0
        frmGridDok.ShowDialog()
    End Sub

    Private Sub mnuFakturaVeleprodaja_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFakturaVeleprodaja.Click
        ' Reuses the invoice handler, so both menu entries open the identical RobFak setup.
        mnuFaktura_Click(sender, e)
    End Sub

    Public Sub mnuKalm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuKalm.Click
        ' The warning only shows a message; the handler continues and opens the retail calculation
        ' grid whatever TipObjekta holds.
        If TipObjekta <> 1 Then MsgBox("Promenite objekat ovo je Maloprodaja", , "PAZNJA")
        NazivFormeGrid = frmROBKalM
        NasForm = "K a l k u l a c i j e      n a       m a l o"
        vTabelaP = "RobKalM"
        NazRep = "rptRobKalM.rpt"
        TipK = 0
        frmGridDok.ShowDialog()
    End Sub

    Public Sub mnuKalv_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuKalv.Click
        ' Here TipObjekta 0 is expected, the reverse of the value 1 checked in mnuKalm_Click;
        ' again execution continues after the message.
        If TipObjekta <> 0 Then MsgBox("Promenite objekat ovo je veleprodaja", , "PAZNJA")
        NazivFormeGrid = frmROBKalV
        NasForm = "K a l k u l a c i j e     n a     v e l i k o"
        vTabelaP = "RobKalV"
        NazRep = "rptRobKalV2.rpt"
        TipK = 0
        frmGridDok.ShowDialog()
    End Sub

    Public Sub mnuKartica_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuKartica.Click
        frmRobKarticaSif.ShowDialog()
    End Sub

    Public Sub mnuKIR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Public Sub mnuKnjiga_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuKnjiga.Click
        frmRobKepuK.ShowDialog()

    End Sub

    Public Sub mnuKnjigaKPO_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Public Sub mnuLIR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuLIR.Click
        ' Unlike the other directly opened dialogs, this one has vTabelaP assigned first, set to
        ' RobPDVi.
        vTabelaP = "RobPDVi"
        frmRobKnjigaL.ShowDialog()

    End Sub

    Public Sub mnuListanje_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuListanje.Click
        frmRobKepuL.ShowDialog()
    End Sub

    Private Sub mnuObrada_Click()
    End Sub

    Public Sub mnuListanjeKPO_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Public Sub mnuObrada1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuObrada1.Click
        frmRobObrada.ShowDialog()
    End Sub

    Public Sub mnuObradaKEPU_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuObradaKEPU.Click
        frmRobKepuO.ShowDialog()
    End Sub

    Public Sub mnuObradKPO_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Public Sub mnuOIR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuOIR.Click
        frmRobPDVoKir.ShowDialog()
    End Sub

    Private Sub ToolStripMenuItem2_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem2.Click
        ' Same shared-value pattern as invoices, pointing at MagPri and its report file.
        NazivFormeGrid = frmMagPri
        NasForm = "P r i j e m n i c e"
        vTabelaP = "MagPri"
        NazRep = "rptMagPri.rpt"
        TipK = 0
        frmGridDok.ShowDialog()
    End Sub
    Public Sub mnuOtpr_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuOtpr.Click
        ' Same pattern for MagOtp, with TipK 0 like the other warehouse and invoice documents.
        NazivFormeGrid = frmMagOtp
        NasForm = "O t p r e m n i c e"
        vTabelaP = "MagOtp"
        NazRep = "rptMagOtp.rpt"
        TipK = 0
        frmGridDok.ShowDialog()
    End Sub
    Public Sub mnuRobFak33_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub
    Public Sub mnuStanje_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuStanje.Click
        ' TipK is set to 10 here, a value not used by any of the grid-based documents, before the
        ' stock dialog opens.
        TipK = 10

        frmRobStanjeSif.ShowDialog()
    End Sub
    Public Sub mnuUIR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuUIR.Click
        frmRobPDVi.ShowDialog()
    End Sub

    Public Sub mnuUnosenje_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuUnosenje.Click
        frmRobKepuU.ShowDialog()
    End Sub

    Public Sub mnuUnosenjeKPO_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuUnosenjeKPO.Click
        frmRobKpoU.ShowDialog()
    End Sub
    Public Sub mnuPromObj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPromObj.Click
        frmMatPromObj.ShowDialog()
    End Sub

    Private Sub mnuLagerMag_Click(sender As Object, e As EventArgs) Handles mnuLagerMag.Click
        frmMagLagerL.ShowDialog()
    End Sub

    Private Sub mnuNIVALACIJE_Click(sender As Object, e As EventArgs) Handles mnuNIVALACIJE.Click
        ' Uses the same TipObjekta 0 check and message as mnuKalv_Click and likewise proceeds
        ' afterwards.
        If TipObjekta <> 0 Then MsgBox("Promenite objekat ovo je veleprodaja", , "PAZNJA")

        NazivFormeGrid = frmRobNivelacija
        NasForm = "N i v e l a c i j a"
        vTabelaP = "RobNive"
        NazRep = "rptRobNive.rpt"
        ' TipK 6 sets this document apart from the others opened through frmGridDok, which all use
        ' 0.
        TipK = 6
        frmGridDok.ShowDialog()
    End Sub

End Class
