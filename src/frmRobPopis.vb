' Records and corrects the line items of a warehouse document in the RobPopis table, keyed by
' firm, warehouse (T1) and document number (T2). Header boxes T3–T12 and item boxes T13–T18 are
' walked with Enter through one shared KeyDown handler, which checks each value, looks up code
' names and calls Skok to move on. Enter in T18 saves through UPISI and UpisiZapis, which retry
' FizickiUpis on the loaded DataTable. The open document's rows sit in myTable1, with Red1 as the
' current row and TekuciRed as its index, and CitajPromene must fill them before paging,
' correction or deletion are allowed. Entry mode and correction mode (F5/F6, buttons, form color)
' decide whether a save adds a new row or overwrites Red1, and much state is shared with other
' code through module-level variables such as StojiNaTB, ImePolja, vintIndexTB, IdiNaTxt and the
' lookup results ending in _cit.
Imports System.Data.OleDb

Partial Public Class frmRobPopis
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The base Dispose sits in Finally, so the form is released even when disposing the
        ' components throws.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents lblStanje As System.Windows.Forms.Label
    Friend WithEvents SifArtikla As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Ulaz As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Izlaz As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Cena As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Dug As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Pot As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar

    ''' <summary>
    ''' Holds the rows of the open document. CitajPromene fills it ordered by RB, UpisiZapis adds to
    ''' it, BrisiZapis deletes from it, and NalogGrid binds it to the grid.
    ''' </summary>
    Private myTable1 As New DataTable
    ''' <summary>
    ''' The current row. In entry mode UpisiZapis replaces it with a new row before filling it; in
    ''' correction mode the save overwrites it in place.
    ''' </summary>
    Private Red1 As DataRow

    ''' <summary>
    ''' DatKal1 holds the date as month/day/year text built from T5, T4 and T6, for example 3/7/25.
    ''' DateValue turns it into DatDokumenta when a row is saved.
    ''' </summary>
    Private DatKal1 As String, DatKal2 As String, DatKal3 As String
    Private RadnaCena As Double
    Private Taksa As Double
    Private Zavisni As Double
    Private BFV As Double
    Private Rabat As Double
    Private NFV As Double
    Private FZU As Double
    Private IznosP1 As Double
    Private IznosP2 As Double
    Private IznosP3 As Double
    Private IznosP4 As Double
    Private Porezi As Double
    Private NV As Double
    Private Marza As Double
    Private VBP As Double
    Private VpCena As Double
    Private VpVrednost As Double
    ''' <summary>
    ''' True in correction mode (Ispravka) and False in entry mode (Unos, cmdNov). It decides
    ''' whether a save creates a row, whether PrikaziZapis rewrites the header boxes, and whether
    ''' the price from CitCenu replaces T16.
    ''' </summary>
    Private vbooIspravka As Boolean
    ''' <summary>
    ''' True once the open document has at least one row (set by CitajPromene and after every
    ''' successful save). Paging keys, correction mode, grid picking and deletion all require it.
    ''' </summary>
    Private vbooPostoji As Boolean

    ''' <summary>
    ''' BrojRedova is kept in step with myTable1 by hand: it goes up by one on each add and down by
    ''' one on each delete. TekuciRed indexes both myTable1 and the grid row that NalogGrid selects.
    ''' </summary>
    Private BrojRedova As Integer, TekuciRed As Integer
    Private gSQL As String

    ''' <summary>
    ''' Captured at load so Unos and cmdNov can restore the entry-mode color after correction mode
    ''' painted the form PaleGoldenrod.
    ''' </summary>
    Private BOJA As System.Drawing.Color
    ''' <summary>
    ''' Copied from the current row by PrikaziZapis. While True, UPISI, BrisiZapis and the header
    ''' correction refuse to change anything; cmdNov resets it for a new document.
    ''' </summary>
    Private Proknjizen As Boolean

    Public Sub New()
        InitializeComponent()
    End Sub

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


    ''' <summary>
    ''' Starts with focus meant for T1 and fills the firm and warehouse from shared values. Print,
    ''' correction, new-document and header buttons stay off until a document has been read.
    ''' </summary>
    Private Sub frmRobPopis_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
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


    Private Sub frmRobPopis_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' These shared values are set on every activation, not once at load, so shared code works
        ' on this window and the RobPopis table whenever it is in front.
        NazivForme = Me
        vTabela = "RobPopis"
        vTabelaP = "RobPopis"
        IdiNaTxt = T13
        PosTxt = T18
        ' vIspravkaGrid is a shared request to open the document vBrojDokumenta of warehouse
        ' vlngSIFRA_RAC. It is cleared at the end so the reload happens only once per request.
        If vIspravkaGrid = True Then
            T0.Text = vlngSIFRA_FIRME
            lbl0.Text = vstrIME_FIRME
            T1.Text = vlngSIFRA_RAC
            strSifra_cit = T1.Text
            MagCit()
            lbl2.Text = strNaziv_cit
            T2.Text = vBrojDokumenta
            ' Zeroing PredlozenBroj keeps CitajPromene from mistaking the requested number for a
            ' freshly proposed one and refusing it as taken.
            PredlozenBroj = 0
            CitajPromene()
            T12.Text = KontoStari
            lblHELP.Text = TipkeUnos
            vIspravkaGrid = False
            vintIndexTB = IdiNaTxt
        End If
        ' Focus goes back to whichever box vintIndexTB names: the last box left, or T13 after a
        ' reload.
        vintIndexTB.Focus()
    End Sub



    ''' <summary>
    ''' One handler serves all eighteen boxes. Enter checks the current field and calls Skok to move
    ''' forward, Esc calls Nazad to go back, PageUp/PageDown/Home/End page through the rows, and the
    ''' function keys run lookups, mode switches, deletion and closing.
    ''' </summary>
    Private Sub T1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles T16.KeyDown, T15.KeyDown, T14.KeyDown, T10.KeyDown, T13.KeyDown, T11.KeyDown, T12.KeyDown, T9.KeyDown, T8.KeyDown, T7.KeyDown, T2.KeyDown, T1.KeyDown, T6.KeyDown, T5.KeyDown, T4.KeyDown, T3.KeyDown, T17.KeyDown, T18.KeyDown
        ' StojiNaTB and ImePolja are set here because KeyDown fires before KeyPress, and
        ' T1_KeyPress filters characters by the ImePolja chosen here.
        StojiNaTB = sender
        ImePolja = StojiNaTB.Name

        Dim KeyCode As System.Windows.Forms.Keys = e.KeyCode
        If KeyCode = System.Windows.Forms.Keys.Return Then 'RETURN 13
            Select Case ImePolja
                Case "T1"
                    ' Only the warehouse equal to vlngSIFRA_RAC is accepted. If that value is 3,
                    ' typing 5 and pressing Enter does nothing and focus stays in T1.
                    If Val(StojiNaTB.Text) <> vlngSIFRA_RAC Then Exit Sub
                    strSifra_cit = StojiNaTB.Text
                    MagCit()
                    Konto = Konto_mag
                    lbl2.Text = strNaziv_cit
                    ' A found warehouse becomes the shared Magacin and focus moves on. An unknown
                    ' code keeps focus in T1, but Najveca still runs with the unchanged Magacin.
                    If booPostoji_cit = True Then
                        Magacin = StojiNaTB.Text
                        Skok(StojiNaTB)
                    Else
                        StojiNaTB.Focus()
                    End If
                    Najveca(vTabela, Magacin)
                    T1_Enter(StojiNaTB, e)
                Case "T2"
                    If IsNumeric(Val(T1.Text)) = False Then Exit Sub
                    vbooPostoji = False
                    ' A positive number loads that document's rows. Zero or a negative value only
                    ' clears the box.
                    If Val(StojiNaTB.Text) > 0 Then
                        CitajPromene()
                        cmdNov.Enabled = True
                        ' With no rows (a new document) focus moves on to the header. With rows,
                        ' CitajPromene has already disabled T2 and focused the item code box.
                        If vbooPostoji = False Then Skok(StojiNaTB)
                    Else
                        StojiNaTB.Text = ""
                    End If

                Case "T3"
                    ' In entry mode the date boxes are prefilled with today, the year as two
                    ' digits (year minus 2000). In correction mode the stored date is kept.
                    If vbooIspravka = False Then
                        T4.Text = System.DateTime.Today.Day
                        T5.Text = System.DateTime.Today.Month
                        T6.Text = System.DateTime.Today.Year - 2000
                    End If
                    Skok(StojiNaTB)
                Case "T4"
                    ' Day and month are checked only for range here; the full date is checked when
                    ' Enter is pressed in T6.
                    If Val(StojiNaTB.Text) < 1 Or Val(StojiNaTB.Text) > 31 Then Exit Sub
                    Skok(StojiNaTB)
                Case "T5"
                    If Val(StojiNaTB.Text) < 1 Or Val(StojiNaTB.Text) > 12 Then Exit Sub
                    Skok(StojiNaTB)
                Case "T6"
                    ' Built as month/day/year, for example T5=3, T4=7, T6=25 gives 3/7/25. An
                    ' unparsable date leaves focus in T6.
                    DatKal1 = T5.Text & "/" & T4.Text & "/" & T6.Text
                    If Not IsDate(DatKal1) Then Exit Sub
                    ' T9 (Nalog) defaults to the month. With vNalog = 1 the month is padded to two
                    ' digits and prefixed with the week of the year, so week 10 and month 3 give
                    ' "10" & "03" = "1003". With vNalog = 2 the previous document's Nalog is
                    ' copied.
                    T9.Text = Val(T5.Text)
                    If vNalog = 1 Then
                        If Val(T5.Text) < 10 Then T5.Text = "0" & Val(T5.Text)
                        T9.Text = DatePart("ww", DateValue(DatKal1)) & T5.Text
                    ElseIf vNalog = 2 Then
                        T9.Text = vBrojNalogaPrethodnogDokumenta
                    End If
                    Skok(StojiNaTB)
                Case "T7"
                    ' VpCit fills strNaziv_cit and booPostoji_cit. A zero code or an unknown code
                    ' keeps focus here. T8 follows the same pattern with VdCit.
                    If Val(StojiNaTB.Text) = 0 Then Exit Sub
                    strSifra_cit = StojiNaTB.Text
                    VpCit()
                    lbl1.Text = strNaziv_cit
                    If booPostoji_cit = False Then Exit Sub
                    Skok(StojiNaTB)

                Case "T8"
                    If Val(StojiNaTB.Text) = 0 Then Exit Sub
                    strSifra_cit = StojiNaTB.Text
                    VdCit()

                    lbl4.Text = strNaziv_cit
                    If booPostoji_cit = False Then Exit Sub
                    Skok(StojiNaTB)
                Case "T9"
                    If Val(StojiNaTB.Text) = 0 Then Exit Sub
                    Skok(StojiNaTB)
                Case "T10"
                    ' The partner code is optional: zero or empty skips the lookup, but a nonzero
                    ' code must exist before focus moves on.
                    If Val(StojiNaTB.Text) <> 0 Then
                        strSifra_cit = StojiNaTB.Text
                        KomitentCit()
                        lbl5.Text = strNaziv_cit
                        If booPostoji_cit = True Then Skok(StojiNaTB)
                    Else
                        Skok(StojiNaTB)
                    End If


                Case "T12"
                    If Len(StojiNaTB.Text) < 1 Then Exit Sub
                    strSifra_cit = StojiNaTB.Text
                    KontoCit()
                    lbl3.Text = strNaziv_cit
                    If booPostoji_cit = True Then Skok(StojiNaTB)
                Case "T13"
                    If Len(StojiNaTB.Text) = 0 Then Exit Sub
                    ' Article codes are uppercased before lookup. When found, TbCit runs with the
                    ' article's vintTb, then CitCenu reads stock and, in entry mode, the price
                    ' into T16 for the warehouse in T1.
                    StojiNaTB.Text = UCase(StojiNaTB.Text)
                    strSifra_cit = StojiNaTB.Text
                    ArtCit()
                    lbl9.Text = strNaziv_cit
                    lbl10.Text = vstrJm
                    If booPostoji_cit = True Then
                        strSifra_cit = vintTb
                        TbCit()
                        Skok(StojiNaTB)
                        PaziMag = Val(T1.Text)
                        CitCenu()
                    End If

                Case "T14"
                    ' Izgled is called with 3 for the quantity boxes T14 and T15 and with 2 for
                    ' the price and amount boxes T16–T18.
                    Izgled(StojiNaTB.Name, 3)
                    Skok(StojiNaTB)
                Case "T15"
                    ' When Enter is pressed in T15 while T14 is nonzero, T15 is cleared, so the
                    ' in-quantity wins over the out-quantity.
                    If Val(T14.Text) <> 0 Then T15.Text = ""
                    Izgled(StojiNaTB.Name, 3)
                    Skok(StojiNaTB)
                Case "T16"
                    Izgled(StojiNaTB.Name, 2)
                    ' Credit = quantity out × price, for example 3 × 12.50 = 37.50. Debit is left
                    ' empty: the counted quantity is in Ulaz, and processing puts a surplus in Dug.
                    T18.Text = Format(Val(T15.Text) * Val(T16.Text), "0.00")
                    Skok(StojiNaTB)
                Case "T17"
                    Izgled(StojiNaTB.Name, 2)
                    Skok(StojiNaTB)
                Case "T18"
                    ' A nonzero debit clears the credit. When an out-quantity exists, the price is
                    ' then recomputed as credit ÷ quantity, for example 37.50 ÷ 3 = 12.50. With
                    ' T17 = 5 and T15 = 3, T18 becomes empty and T16 becomes 0.00.
                    If Val(T17.Text) <> 0 Then T18.Text = ""
                    If Val(T15.Text) <> 0 Then T16.Text = Format(Val(T18.Text) / Val(T15.Text), "0.00")
                    Izgled(StojiNaTB.Name, 2)
                    StojiNaTB.BackColor = Color.White
                    ' Enter in T18 is the only key path that saves an item row.
                    UPISI()
                Case Else
                    Skok(StojiNaTB)
            End Select
        ElseIf KeyCode = System.Windows.Forms.Keys.Escape Then ' ESC 27
            ' Esc closes the form from T1, and from T2 in correction mode. In entry mode T12
            ' refuses to go back with a message.
            Select Case ImePolja
                Case "T1"
                    Close()
                Case "T2"
                    If vbooIspravka = True Then
                        Close()
                    Else
                        Nazad(StojiNaTB)
                    End If
                Case "T12"
                    If vbooIspravka = False Then
                        MsgBox("Nema nazad", MsgBoxStyle.Information, "Uci u ispravku")
                    Else
                        Nazad(StojiNaTB)
                    End If
                ' Esc in T3 matches no case and does nothing.
                Case Is <> "T3"
                    Nazad(StojiNaTB)
            End Select

        ElseIf KeyCode = System.Windows.Forms.Keys.PageUp Then  'PGUP 33 '17.5.2010
            ' Paging needs loaded rows and stops at the first row. KontoStari is taken from the
            ' new row before PrikaziZapis(0) shows its header and item fields.
            If vbooPostoji = False Then Exit Sub
            If TekuciRed - 1 < 0 Then Exit Sub
            TekuciRed = TekuciRed - 1
            Red1 = myTable1.Rows(TekuciRed)
            KontoStari = Red1.Item("Konto")
            PrikaziZapis(0)
            T1_Enter(StojiNaTB, e)

        ElseIf KeyCode = System.Windows.Forms.Keys.PageDown Then 'PGDN 34 '17.5.2010
            If vbooPostoji = False Then Exit Sub
            ' PageDown stops at the last row, so TekuciRed stays below BrojRedova.
            If TekuciRed + 1 >= BrojRedova Then Exit Sub
            TekuciRed = TekuciRed + 1
            Red1 = myTable1.Rows(TekuciRed)
            KontoStari = Red1.Item("Konto")
            If vbooIspravka = False Then
                If TekuciRed >= BrojRedova Then
                    BrisiFormu(13)
                    vintIndexTB.Enabled = False
                    IdiNaTxt.Enabled = True
                    IdiNaTxt.Focus()
                    Exit Sub
                End If
            End If

            PrikaziZapis(0)
            T1_Enter(StojiNaTB, e)

        ElseIf KeyCode = System.Windows.Forms.Keys.Home Then  'Home 36  '17.5.2010
            ' Home jumps to row 0 and End jumps to row BrojRedova - 1. Both need loaded rows.
            If vbooPostoji = False Then Exit Sub
            If TekuciRed < 0 Then Exit Sub
            TekuciRed = 0
            Red1 = myTable1.Rows(TekuciRed)
            KontoStari = Red1.Item("Konto")
            If TekuciRed >= BrojRedova Then Exit Sub
            PrikaziZapis(0)
            T1_Enter(StojiNaTB, e)
        ElseIf KeyCode = System.Windows.Forms.Keys.End Then  'End 35 '17.5.2010
            If vbooPostoji = False Then Exit Sub
            If TekuciRed < 0 Then Exit Sub
            TekuciRed = BrojRedova - 1
            Red1 = myTable1.Rows(TekuciRed)
            KontoStari = Red1.Item("Konto")
            If TekuciRed >= BrojRedova Then Exit Sub
            PrikaziZapis(0)
            T1_Enter(StojiNaTB, e)

        ElseIf KeyCode = System.Windows.Forms.Keys.F1 Then  'F1 112
            ' F1 works only in T13 and passes the account in T12 to TRAZI1.
            Select Case ImePolja
                Case "T13"
                    vintIndexTB = StojiNaTB
                    TRAZI1(e, "A", T12.Text)
            End Select
        ElseIf KeyCode = System.Windows.Forms.Keys.F2 Then 'F2 113
            vintIndexTB = StojiNaTB
            TRAZI(e)

        ElseIf KeyCode = System.Windows.Forms.Keys.F5 Then 'F5 116
            ' F5 switches to entry mode and F6 to correction mode, then focus returns to the box
            ' remembered in vintIndexTB.
            Unos()
            vintIndexTB.Focus()
        ElseIf KeyCode = System.Windows.Forms.Keys.F6 Then 'F6 117
            Ispravka()
            vintIndexTB.Focus()
        ElseIf KeyCode = System.Windows.Forms.Keys.F8 Then 'F8 119
            ' F8 opens the maintenance form for the code table behind the current box. vintIndexTB
            ' is set first so focus can return to that box afterwards.
            vintIndexTB = StojiNaTB
            Select Case ImePolja
                Case "T1"
                    frmMatRac.ShowDialog()
                Case "T7"
                    frmMatVp.ShowDialog()
                Case "T8"
                    frmMatVd.ShowDialog()
                Case "T10"
                    frmMatKomitent.ShowDialog()
                Case "T12"
                    frmMatKonto.ShowDialog()
                Case "T13"
                    frmMatArtikla.ShowDialog()
            End Select
            vintIndexTB.Focus()
        ElseIf KeyCode = System.Windows.Forms.Keys.F10 Then 'F10 121
            MsgBox("Taster F10 za sada nema funkciju !", MsgBoxStyle.Information, "Obavestenje")
        ElseIf KeyCode = System.Windows.Forms.Keys.F11 Then 'F11 122
            ' F11 asks BrisiZapis to delete the current row only when the document has rows.
            ' BrisiZapis itself also requires correction mode.
            If vbooPostoji = True Then
                BrisiZapis()
            Else
                MsgBox("KOMITENT ne postoji!", MsgBoxStyle.Information, "Brisanje komitenta")
            End If
        ElseIf KeyCode = System.Windows.Forms.Keys.F12 Then 'F12 123
            ' ImePolja was set from StojiNaTB.Name, so this case always matches and F12 closes the
            ' form from any box.
            Select Case ImePolja
                Case StojiNaTB.Name
                    cmdKraj_Click(cmdKraj, New System.EventArgs())
            End Select
        End If
    End Sub

    ''' <summary>
    ''' The three ? parameters are filled in order: firm, warehouse from T1 and document number from
    ''' T2. CitajTabeluP refills myTable1 and returns the adapter kept in myAdapter1.
    ''' </summary>
    Private Sub CitajPromene()
        gSQL = "SELECT * FROM RobPopis WHERE Firma = ? AND Magacin = ? AND BrojDokumenta = ? ORDER BY RB"
        myAdapter1 = CitajTabeluP(myTable1, gSQL, vlngSIFRA_FIRME, CInt(Val(T1.Text)), CInt(Val(T2.Text)))
        BrojRedovaW1 = myTable1.Rows.Count
        BrojRedova = BrojRedovaW1
        ' TekuciRed starts at the last row, the highest RB. For an empty result it becomes -1.
        TekuciRed = BrojRedova - 1
        ' An empty document gets default warehouse, Vp, Vd and account from Parametri and is
        ' treated as new.
        If BrojRedova < 1 Then
            Parametri()
            vbooPostoji = False
            Exit Sub
        Else
            vbooPostoji = True
        End If

        ' Rows found under the number that was just proposed (PredlozenBroj) mean someone else
        ' took it. T2 is locked and the user is sent back to T1.
        If Val(T2.Text) = PredlozenBroj Then
            MsgBox("Ovaj broj dokumenta je vec neko zauzeo  !", MsgBoxStyle.Information, "Obavestenje")
            T2.Enabled = False
            T1.Enabled = True
            T1.Focus()
            Exit Sub
        End If
        ' Shows the last row's header with empty item boxes (q = 1), enables print and correction,
        ' and sends focus to IdiNaTxt.
        Red1 = myTable1.Rows(TekuciRed)
        KontoStari = Red1.Item("Konto")
        cmdNov.Enabled = True '17.5.2010
        cmdIspravka.Enabled = True
        cmdStampa.Enabled = True
        PrikaziZapis(1)
        StojiNaTB.Enabled = False
        IdiNaTxt.Enabled = True
        IdiNaTxt.Focus()
    End Sub
    ''' <summary>
    ''' Shows Red1. Header boxes are rewritten only in entry mode, so in correction mode the header
    ''' being edited is not overwritten while paging. q = 0 fills the item boxes and any other value
    ''' clears them. Any exception shows its message, clears vIspravkaGrid and closes the form.
    ''' </summary>
    Private Sub PrikaziZapis(ByVal q As Integer)
        If vbooPostoji = False Then Exit Sub
        Try
            With Red1
                Proknjizen = .Item("Proknjizen")
                If vbooIspravka = False Then
                    ' danmesgod splits the stored date into the shared dd, mm and gg shown in
                    ' T4–T6.
                    Call danmesgod(.Item("DatDokumenta"), dd, mm, gg)
                    DatKal1 = .Item("DatDokumenta")
                    T4.Text = dd
                    T5.Text = mm
                    T6.Text = gg
                    T3.Text = .Item("BrojDokDrugi").ToString
                    T8.Text = .Item("Vd")
                    strSifra_cit = T8.Text
                    VdCit()
                    lbl4.Text = strNaziv_cit

                    T9.Text = .Item("Nalog")

                    T7.Text = .Item("Vp")
                    strSifra_cit = T7.Text
                    VpCit()
                    lbl1.Text = strNaziv_cit

                    T10.Text = .Item("SifKomitenta")
                    strSifra_cit = T10.Text
                    KomitentCit()
                    lbl5.Text = strNaziv_cit

                    T11.Text = .Item("IndPor")
                    T12.Text = .Item("Konto")
                End If

                If q = 0 Then
                    T12.Text = .Item("Konto")
                    strIndikator_cit = ""
                    strSifra_cit = T12.Text
                    KontoCit()
                    lbl3.Text = strNaziv_cit

                    T13.Text = .Item("SifArtikla")
                    strSifra_cit = T13.Text
                    ArtCit()
                    lbl9.Text = strNaziv_cit
                    lbl10.Text = vstrJm
                    ' Stock and price are read only when the stored article code still exists.
                    If booPostoji_cit = True Then
                        strSifra_cit = vintTb
                        TbCit()
                        PaziMag = Val(T1.Text)
                        CitCenu()
                    End If
                    T14.Text = .Item("Ulaz")
                    Izgled("T14", 3)
                    T15.Text = .Item("Izlaz")
                    Izgled("T15", 3)
                    T16.Text = .Item("Cena")
                    Izgled("T16", 2)
                    T17.Text = .Item("Dug")
                    Izgled("T17", 2)
                    T18.Text = .Item("Pot")
                    Izgled("T18", 2)
                Else
                    T13.Text = ""
                    T14.Text = ""
                    T15.Text = ""
                    T16.Text = ""
                    T17.Text = ""
                    T18.Text = ""

                End If

            End With
        Catch myExc As Exception
            vIspravkaGrid = False
            MessageBox.Show(myExc.Message, "GRESKA", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button3)
            Me.Close()
        Finally
        End Try
        ' After the Try, the row count label is refreshed and the grid re-selects TekuciRed,
        ' whatever q was.
        LabelRK.Text = BrojRedova
        NalogGrid()
    End Sub
    ''' <summary>
    ''' Saving is refused for posted documents, and in correction mode when there is no row to
    ''' correct. Otherwise UpisiZapis writes and focus goes to IdiNaTxt.
    ''' </summary>
    Private Sub UPISI()
        If Proknjizen = True Then
            MessageBox.Show("Ovaj dokument je proknjizen u glavnoj knjizi, ne mozete ga menjati!", "UPOZORENJE", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button3)
            vintIndexTB.Focus()
            Exit Sub
        End If
        If vbooIspravka = True And vbooPostoji = False Then
            MsgBox("Promenite MOD F5/F6 !", MsgBoxStyle.Information, "Upisivanje stavke")
            Exit Sub
        End If
        UpisiZapis()
        PosTxt.Enabled = False
        IdiNaTxt.Enabled = True
        IdiNaTxt.Focus()
        ' In a single-line If all three colon-separated statements depend on the condition, so
        ' only entry mode clears the item boxes and name labels for the next item; correction mode
        ' keeps them.
        If vbooIspravka = False Then BrisiFormu(13) : lbl9.Text = "" : lbl10.Text = ""

    End Sub


    Private Sub UpisiZapis()
        ' For a new document still carrying the proposed number, Najveca runs again before
        ' anything is written.
        If vbooPostoji = False Then
            If PredlozenBroj = Val(T2.Text) Then
                Call Najveca(vTabela, Magacin)
            End If
        End If


        ' Entry mode builds a new row. Correction mode fills the existing Red1, so its key fields
        ' (Firma, Magacin, BrojDokumenta, RB) are never changed.
        If vbooIspravka = False Then
            Red1 = myTable1.NewRow
        End If

        With Red1
            If vbooIspravka = False Then
                .Item("Firma") = vlngSIFRA_FIRME
                .Item("Magacin") = Val(T1.Text)
                .Item("BrojDokumenta") = Val(T2.Text)
                ' NajveciRB leaves in NajRB the line number given to the new row within this
                ' document.
                Call NajveciRB(vTabela, Magacin, Val(T2.Text))
                .Item("RB") = NajRB
                cmdIspravka.Enabled = True
                cmdStampa.Enabled = True
            End If
            .Item("DatDokumenta") = DateValue(DatKal1)
            .Item("BrojDokDrugi") = T3.Text & " "
            .Item("Konto") = T12.Text
            ' The saved account becomes both KontoStari and the shared Konto.
            KontoStari = Red1.Item("Konto")
            Konto = Red1.Item("Konto")
            .Item("Vd") = Val(T8.Text)
            .Item("Nalog") = Val(T9.Text)
            .Item("Vp") = Val(T7.Text)
            If Val(T10.Text) = 0 Then
                .Item("SifKomitenta") = 0
            Else
                .Item("SifKomitenta") = Val(T10.Text)
            End If
            .Item("IndPor") = Val(T11.Text)
            .Item("Sifarnik") = vlngSifarnik


            .Item("SifArtikla") = T13.Text
            .Item("Ulaz") = Val(T14.Text)
            .Item("Izlaz") = Val(T15.Text)
            .Item("Cena") = Val(T16.Text)
            .Item("Dug") = Val(T17.Text)
            .Item("Pot") = Val(T18.Text)

            ' Tax codes and rates come from the shared po and pp arrays; the tax amounts are
            ' always stored as 0.
            .Item("Tb") = vintTb
            .Item("SifraPoreza1") = Val(po(1))
            .Item("Por1") = Val(pp(1))
            .Item("Por1Iznos") = 0
            .Item("SifraPoreza2") = po(2)
            .Item("Por2") = pp(2)
            .Item("Por2Iznos") = 0
            .Item("SifraPoreza3") = po(3)
            .Item("Por3") = pp(3)
            .Item("Por3Iznos") = 0
            .Item("SifraPoreza4") = po(4)
            .Item("Por4") = pp(4)
            .Item("Por4Iznos") = 0
            .Item("Indik") = 0

            ' Each save stamps the time, user and table name and marks the row as not posted.
            .Item("DatumS") = Now
            .Item("Korisnik") = vstrKORISNIK
            .Item("NazivTabele") = vTabela
            .Item("Proknjizen") = False

        End With

        ' Only new rows are added to myTable1, and both BrojRedova and TekuciRed advance by one.
        If vbooIspravka = False Then
            myTable1.Rows.Add(Red1)
            BrojRedova = BrojRedova + 1
            TekuciRed = TekuciRed + 1
        End If

        Gre = 0

        ' FizickiUpis is tried up to 10 times while Greska stays True.
        Do
            ' Before each attempt on a new document whose number is still the proposed one,
            ' Najveca runs and BrojDokumenta is rewritten from T2.
            If vbooIspravka = False Then
                If vbooPostoji = False Then
                    If PredlozenBroj = Val(T2.Text) Then
                        Call Najveca(vTabela, Magacin)
                        Red1.Item("BrojDokumenta") = Val(T2.Text)
                    End If
                End If
            End If
            Call FizickiUpis(myTable1)
            ' FizickiUpis clearing Ispravno closes the form at once, without further attempts.
            If Ispravno = False Then
                Me.Close()
                Exit Sub
            End If
            Gre = Gre + 1
            If Gre = 10 Then
                Exit Do
            End If
        Loop While Greska = True
        ' Gre reaches 10 on the tenth attempt, and that path shows an error, clears Ispravno and
        ' closes the form.
        If Gre = 10 Then
            MessageBox.Show("Ne moze upis promena", "GRESKA", MessageBoxButtons.OK, MessageBoxIcon.Error, _
                    MessageBoxDefaultButton.Button3)
            Ispravno = False
            Me.Close()
            Exit Sub
        End If
        LabelRK.Text = BrojRedova
        ' After a successful save the document counts as existing, which enables paging and
        ' correction.
        vbooPostoji = True
        Call NalogGrid()
    End Sub
    ''' <summary>
    ''' Deletes the current row, but only in correction mode, on an existing row and for a document
    ''' not posted. Red1.Delete marks the row, and FizickiUpis is retried like a save to write the
    ''' deletion.
    ''' </summary>
    Private Sub BrisiZapis()

        If Proknjizen = True Then
            MessageBox.Show("Ovaj dokument je proknjizen u glavnoj knjizi, ne mozete ga menjati!", "UPOZORENJE", MessageBoxButtons.OK, MessageBoxIcon.Error, _
                                                  MessageBoxDefaultButton.Button3)
            vintIndexTB.Focus()
            Exit Sub
        End If

        If vbooIspravka = True And vbooPostoji = True Then
            Red1.Delete()
            Gre = 0
            Do
                Call FizickiUpis(myTable1)
                If Ispravno = False Then
                    Me.Close()
                    Exit Sub
                End If
                Gre = Gre + 1
                If Gre = 10 Then
                    Exit Do
                End If
            Loop While Greska = True
            If Gre = 10 Then
                MessageBox.Show("Ne moze upis promena", "GRESKA", MessageBoxButtons.OK, MessageBoxIcon.Error, _
                        MessageBoxDefaultButton.Button3)
                Ispravno = False
                Me.Close()
                Exit Sub
            End If
            ' Deleting the last remaining row resets the form to entry mode with every action
            ' button off and focus back in T1.
            BrojRedova = BrojRedova - 1
            If BrojRedova = 0 Then
                Call BrisiFormu(2)
                Call Unos()
                cmdStampa.Enabled = False
                cmdIspravka.Enabled = False
                cmdNov.Enabled = False
                cmdIspravkaZaglavlja.Enabled = False
                StojiNaTB.Enabled = False
                T1.Enabled = True
                T1.Focus()
                Exit Sub
            End If
            ' The row before the deleted one becomes current. Deleting at index 0 gives -1, which
            ' is clamped to 0.
            TekuciRed = TekuciRed - 1
            If TekuciRed < 0 Then
                TekuciRed = 0
            End If
            Red1 = myTable1.Rows(TekuciRed)
            KontoStari = Red1.Item("Konto")
            Call PrikaziZapis(0)
        Else
            If vbooIspravka = False Then
                MsgBox("Predjite u MOD ZA ISPRAVKU I BRISANJE. Pritisnite F6 !", MsgBoxStyle.Information, "Brisanje stavke")
                Exit Sub
            Else
                If vbooPostoji = False Then
                    MsgBox("Dokument (STAVKA) ne postoji !", MsgBoxStyle.Information, "Brisanje stavke")
                    Exit Sub
                Else
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Fills the shared structure c with firm, warehouse (PaziMag), account and article, then
    ''' CitajCenu sets vStanje and vCena. Stock is always shown; the price goes into T16 only in
    ''' entry mode, so a correction keeps the stored price.
    ''' </summary>
    Private Sub CitCenu()
        With c
            .Firma = vlngSIFRA_FIRME
            .Magacin = PaziMag
            .Konto = T12.Text
            .SifArtikla = T13.Text
            Call CitajCenu()
            lblStanje.Text = vStanje
            If vbooIspravka = False Then
                T16.Text = vCena
                Call Izgled("T16", 2)
            End If
        End With
    End Sub
    ''' <summary>
    ''' Rebinds the grid, selects row TekuciRed and scrolls it to the top, so TekuciRed must index
    ''' an existing grid row.
    ''' </summary>
    Private Sub NalogGrid()
        Me.DataGridView1.DataSource = myTable1
        Me.DataGridView1.ClearSelection()
        Me.DataGridView1.Rows(TekuciRed).Selected = True
        Me.DataGridView1.FirstDisplayedScrollingRowIndex = TekuciRed
        Call KontoCit()
    End Sub
    ''' <summary>
    ''' Filters keys by the ImePolja set in KeyDown. Backspace always passes and "[" is dropped
    ''' everywhere. T1, T2 and T4–T11 take digits only, T16 also takes a point, and T14, T15, T17
    ''' and T18 also take a minus sign; T3, T12 and T13 take any character.
    ''' </summary>
    Private Sub T1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles T16.KeyPress, T15.KeyPress, T14.KeyPress, T10.KeyPress, T13.KeyPress, T11.KeyPress, T12.KeyPress, T9.KeyPress, T8.KeyPress, T7.KeyPress, T2.KeyPress, T1.KeyPress, T6.KeyPress, T5.KeyPress, T4.KeyPress, T3.KeyPress, T17.KeyPress, T18.KeyPress
        If e.KeyChar = vbBack Then

        Else
            If e.KeyChar = "[" Then e.KeyChar = ""
            If ImePolja = "T1" Or ImePolja = "T2" Or ImePolja = "T4" _
            Or ImePolja = "T5" Or ImePolja = "T6" Or ImePolja = "T7" _
            Or ImePolja = "T8" Or ImePolja = "T9" Or ImePolja = "T10" _
            Or ImePolja = "T11" Then
                strCeliBrojevi = "0123456789"
                If InStr(strCeliBrojevi, e.KeyChar) = 0 Then
                    e.KeyChar = ""
                End If
            End If

            If ImePolja = "T16" Then
                strCeliBrojevi = ".0123456789"
                If InStr(strCeliBrojevi, e.KeyChar) = 0 Then
                    e.KeyChar = ""
                End If
            End If

            If ImePolja = "T14" Or ImePolja = "T15" _
                Or ImePolja = "T17" Or ImePolja = "T18" Then
                strCeliBrojevi = "-.0123456789"
                If InStr(strCeliBrojevi, e.KeyChar) = 0 Then
                    e.KeyChar = ""
                End If
            End If

        End If

    End Sub
    ''' <summary>
    ''' Selecting all the text means the first typed key replaces the old value; yellow marks the
    ''' active box.
    ''' </summary>
    Private Sub T1_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles T16.Enter, T15.Enter, T14.Enter, T10.Enter, T13.Enter, T11.Enter, T12.Enter, T9.Enter, T8.Enter, T7.Enter, T2.Enter, T1.Enter, T6.Enter, T5.Enter, T4.Enter, T3.Enter, T17.Enter, T18.Enter
        StojiNaTB = sender
        StojiNaTB.Select(0, Len(StojiNaTB.Text))
        StojiNaTB.BackColor = Color.Yellow
        StojiNaTB.Focus()
    End Sub
    ''' <summary>
    ''' The box being left is remembered in vintIndexTB, which mode switches, dialogs and Activated
    ''' use to put focus back.
    ''' </summary>
    Private Sub T1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles T16.Leave, T15.Leave, T14.Leave, T10.Leave, T13.Leave, T11.Leave, T12.Leave, T9.Leave, T8.Leave, T7.Leave, T2.Leave, T1.Leave, T6.Leave, T5.Leave, T4.Leave, T3.Leave, T17.Leave, T18.Leave
        StojiNaTB.BackColor = Color.White
        vintIndexTB = StojiNaTB
    End Sub
    Private Sub cmdIspravka_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdIspravka.Click
        Call Ispravka()
    End Sub
    ''' <summary>
    ''' Correction mode needs an existing row. It recolors the form, shows the last row with its
    ''' items and sends focus to IdiNaTxt.
    ''' </summary>
    Private Sub Ispravka()
        If vbooPostoji = False Then
            MsgBox("STAVKA ne postoji i zato ne mozete uci u MOD ZA ISPRAVKU I BRISANJE !", MsgBoxStyle.Information, "Unosenje dokumenata")
            vintIndexTB.Focus()
            Exit Sub
        End If
        vbooIspravka = True
        cmdUnos.Enabled = True
        cmdIspravka.Enabled = False
        cmdIspravkaZaglavlja.Enabled = True

        lblHELP.Text = TipkeIspravka
        Me.BackColor = Color.PaleGoldenrod
        If vbooPostoji = True Then
            TekuciRed = BrojRedova - 1
            Red1 = myTable1.Rows(TekuciRed)
            KontoStari = Red1.Item("Konto")
            Call PrikaziZapis(0)
        End If

        StojiNaTB.BackColor = Color.White
        StojiNaTB.Enabled = False
        IdiNaTxt.Enabled = True
        IdiNaTxt.Focus()
    End Sub
    ''' <summary>
    ''' Writes the header boxes into every row of the document, saving each row with the same
    ''' ten-attempt retry as UpisiZapis. It needs correction mode, loaded rows and an unposted
    ''' document.
    ''' </summary>
    Private Sub cmdIspravkaZaglavlja_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdIspravkaZaglavlja.Click
        Dim br As Integer
        If vbooPostoji = False Then Exit Sub
        If vbooIspravka = False Then Exit Sub

        If Proknjizen = True Then
            MessageBox.Show("Ovaj dokument je proknjizen u glavnoj knjizi, ne mozete ga menjati!", "UPOZORENJE", MessageBoxButtons.OK, MessageBoxIcon.Error, _
                                                  MessageBoxDefaultButton.Button3)
            vintIndexTB.Focus()
            Exit Sub
        End If

        ' Each row is rewritten with the header fields and saved.
        For br = 0 To BrojRedova - 1
            ' The bar's Maximum is the row count and Value is the row index. With 4 rows the
            ' values run 0–3 and the bar hides at 3; with one row it is shown and hidden in the
            ' same pass.
            If br = 0 Then
                ProgressBar1.Visible = True
                ProgressBar1.Maximum = BrojRedova
            End If
            ProgressBar1.Value = br
            If br = BrojRedova - 1 Then
                ProgressBar1.Visible = False
            End If

            Red1 = myTable1.Rows(br)
            KontoStari = Red1.Item("Konto")


            With Red1
                ' The date is rebuilt from T4–T6 for each row, and a date DateValue cannot read
                ' stops the loop with an exception.
                DatKal1 = T5.Text & "/" & T4.Text & "/" & T6.Text
                .Item("DatDokumenta") = DateValue(DatKal1)
                .Item("BrojDokDrugi") = T3.Text & ""
                .Item("Vd") = Val(T8.Text)
                .Item("Nalog") = Val(T9.Text)
                .Item("Vp") = Val(T7.Text)
                .Item("SifKomitenta") = Val(T10.Text)
                .Item("IndPor") = Val(T11.Text)
            End With


            Gre = 0
            Do
                Call FizickiUpis(myTable1)
                If Ispravno = False Then
                    Me.Close()
                    Exit Sub
                End If
                Gre = Gre + 1
                If Gre = 10 Then
                    Exit Do
                End If
            Loop While Greska = True
            If Gre = 10 Then
                MessageBox.Show("Ne moze upis promena", "GRESKA", MessageBoxButtons.OK, MessageBoxIcon.Error, _
                        MessageBoxDefaultButton.Button3)
                Ispravno = False
                Me.Close()
                Exit Sub
            End If

        Next br
        Call NalogGrid()

        vintIndexTB.Enabled = False

        IdiNaTxt.Enabled = True
        IdiNaTxt.Focus()

    End Sub
    Private Sub cmdUnos_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdUnos.Click
        cmdIspravkaZaglavlja.Enabled = False
        Call Unos()
    End Sub
    ''' <summary>
    ''' Returns to entry mode: restores the load-time color, clears the item boxes with
    ''' BrisiFormu(13) and sends focus to IdiNaTxt.
    ''' </summary>
    Private Sub Unos()
        vbooIspravka = False
        cmdIspravka.Enabled = True
        cmdUnos.Enabled = False

        lblHELP.Text = TipkeUnos
        Me.BackColor = BOJA

        Call BrisiFormu(13)
        vintIndexTB.Enabled = False
        IdiNaTxt.Enabled = True
        IdiNaTxt.Focus()
    End Sub
    ''' <summary>
    ''' Resets every flag and button for a new document, clears the form with BrisiFormu(2), sends
    ''' focus to T1 and runs Najveca for the current warehouse.
    ''' </summary>
    Private Sub cmdNov_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdNov.Click
        Proknjizen = False
        vIspravkaGrid = False
        vbooPostoji = False
        vbooIspravka = False
        cmdIspravka.Enabled = False
        cmdIspravkaZaglavlja.Enabled = False
        cmdUnos.Enabled = False
        cmdNov.Enabled = False
        cmdStampa.Enabled = False
        Me.BackColor = BOJA
        lblHELP.Text = TipkeUnos

        Call BrisiFormu(2)

        lbl9.Text = ""
        lbl10.Text = ""

        T1.Enabled = True
        T1.Focus()
        vintIndexTB.Enabled = False

        Call Najveca(vTabela, Magacin)
    End Sub
    ''' <summary>
    ''' The print dialog gets the document number through ZadatBroj, and focus returns to T13 when
    ''' it closes.
    ''' </summary>
    Private Sub cmdStampa_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdStampa.Click
        StampaIzGrida = False
        DugmeUGridu = True
        ZadatBroj = Val(T2.Text)
        frmRobStampaDok.ShowDialog()
        StojiNaTB.Enabled = False
        T13.Enabled = True
        T13.Focus()
    End Sub
    ''' <summary>
    ''' CitajRobParametre fills the shared RedW and BrojRedovaW. Defaults for warehouse, Vp, Vd and
    ''' account are copied only when a parameter row exists.
    ''' </summary>
    Private Sub Parametri()
        CitajRobParametre(vTabela)
        If BrojRedovaW > 0 Then
            T1.Text = Magacin
            T7.Text = RedW.Item("VP")
            T8.Text = RedW.Item("VD")
            T12.Text = Konto
        End If
    End Sub
    Private Sub T7_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles T10.MouseDoubleClick, T13.MouseDoubleClick, T12.MouseDoubleClick, T8.MouseDoubleClick, T7.MouseDoubleClick, T1.MouseDoubleClick
        'ovo koristite ako imate manje TB u formi
        'primenjuje se i na druge forme..label=! i TB=!
        vintIndexTB = StojiNaTB
        ' vintIndexTB keeps the previously current box before StojiNaTB switches to the
        ' double-clicked one, then the lookup runs as with F2.
        StojiNaTB = sender
        ImePolja = StojiNaTB.Name
        Call TRAZI(e)

    End Sub
    ''' <summary>
    ''' Each case prepares frmGridF2 through shared values: an empty IzabranaSifra, sorting by
    ''' Naziv, the FirmaDod filter and the query. A non-empty choice is copied into the box, and
    ''' cancelling leaves the text unchanged.
    ''' </summary>
    Private Sub TRAZI(ByVal e As System.EventArgs)

        Select Case ImePolja
            Case "T1"
                IzabranaSifra = ""
                strRedosled = "Naziv"
                FirmaDod = vlngSIFRA_FIRME

                strSQL = "SELECT Sifra, Naziv, VRac FROM MatRac"
                frmGridF2.ShowDialog()

                If Len(IzabranaSifra) > 0 Then
                    StojiNaTB.Text = IzabranaSifra
                End If
                T1_Enter(StojiNaTB, e)
            Case "T7"
                IzabranaSifra = ""
                strRedosled = "Naziv"
                FirmaDod = ""

                strSQL = "SELECT Sifra, Naziv FROM MatVp"
                frmGridF2.ShowDialog()

                If Len(IzabranaSifra) > 0 Then
                    StojiNaTB.Text = IzabranaSifra
                End If
                T1_Enter(StojiNaTB, e)
            Case "T8"
                IzabranaSifra = ""
                strRedosled = "Naziv"
                FirmaDod = ""

                strSQL = "SELECT Sifra, Naziv FROM MatVd"
                frmGridF2.ShowDialog()

                If Len(IzabranaSifra) > 0 Then
                    StojiNaTB.Text = IzabranaSifra
                End If
                T1_Enter(StojiNaTB, e)
            Case "T10"
                IzabranaSifra = ""
                strRedosled = "Naziv"
                FirmaDod = ""

                strSQL = "SELECT Sifra, Naziv FROM MatKomitent"
                frmGridF2.ShowDialog()

                If Len(IzabranaSifra) > 0 Then
                    StojiNaTB.Text = IzabranaSifra
                End If
                T1_Enter(StojiNaTB, e)
            Case "T12"
                IzabranaSifra = ""
                strRedosled = "Naziv"
                FirmaDod = 99999999
                strSQL = "SELECT Sifra, Naziv FROM MatKonto"
                frmGridF2.ShowDialog()
                If Len(IzabranaSifra) > 0 Then
                    StojiNaTB.Text = IzabranaSifra
                End If
                T1_Enter(StojiNaTB, e)
            Case "T13"
                IzabranaSifra = ""
                strRedosled = "Naziv"
                FirmaDod = vlngSifarnik

                strSQL = "SELECT Sifra, Naziv, Jm FROM MatArtikla"
                frmGridF2.ShowDialog()

                If Len(IzabranaSifra) > 0 Then
                    StojiNaTB.Text = IzabranaSifra
                End If
                T1_Enter(StojiNaTB, e)

        End Select

    End Sub
    Private Sub cmdKraj_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdKraj.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' CloseMinForma runs with the form before the form disposes itself.
    ''' </summary>
    Private Sub frmRobPopis_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Call CloseMinForma(Me)
        Me.Dispose()

    End Sub

    ''' <summary>
    ''' Double-clicking labels L1–L5 opens the maintenance form for Vp, Vd, partner, account or
    ''' article.
    ''' </summary>
    Private Sub L1_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles L3.MouseDoubleClick, L4.MouseDoubleClick, L2.MouseDoubleClick, L5.MouseDoubleClick, L1.MouseDoubleClick
        Dim LB As Label
        LB = sender
        ImeLabele = LB.Name
        Call OTVORI()
    End Sub

    Private Sub OTVORI()
        vintIndexTB = StojiNaTB
        Select Case ImeLabele
            Case "L1"
                frmMatVp.ShowDialog()
            Case "L2"
                frmMatVd.ShowDialog()
            Case "L3"
                frmMatKomitent.ShowDialog()
            Case "L4"
                frmMatKonto.ShowDialog()
            Case "L5"
                frmMatArtikla.ShowDialog()
        End Select
    End Sub

    ''' <summary>
    ''' Picking a row from the grid works only in correction mode with loaded rows. The header row
    ''' gives -1 and is ignored. The grid row is mapped to its DataRow through DataBoundItem, so the
    ''' right row is found even when the grid's order differs from myTable1.
    ''' </summary>
    Private Sub DataGridView1_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellDoubleClick
        If vbooIspravka = True And vbooPostoji = True Then
            inde = 0
            inde = e.RowIndex
            If inde < 0 Then Exit Sub
            inde = myTable1.Rows.IndexOf(CType(DataGridView1.Rows(inde).DataBoundItem, DataRowView).Row)
            Red1 = myTable1.Rows(inde)
            KontoStari = CStr(Red1("Konto"))
            TekuciRed = inde
            PrikaziZapis(0)
            StojiNaTB.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Every resize is handed to MinMaxForma with this form.
    ''' </summary>
    Private Sub ResizeMinMax(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        MinMaxForma(Me)
    End Sub
End Class
