' Enters, browses, edits and deletes the item lines of one MagOst warehouse document, each line
' carrying the header (account, number, date, codes), and keeps stock in step with every write.
' The keyboard drives it: one KeyDown handler checks each T field on Enter and moves on, while
' Escape goes back, PageUp/PageDown/Home/End move between items, F5/F6 switch entry and edit mode,
' F2 opens frmGridF2 and F11 deletes. CitajPromene loads the document into myTable1 and
' PrikaziZapis shows the row in Red1. UpisiZapis and BrisiZapis, in edit mode, and the header
' rewrite always, first take the row out of stock with IzmenaLageraM("-"); the writes then add it
' back with IzmenaLageraM("+"), retry FizickiUpis up to ten times and undo the stock change when
' all tries fail. State is shared through module-level globals (StojiNaTB, vintIndexTB, c, Konto,
' the *_cit lookup values) and the flags vbooIspravka, vbooPostoji and Proknjizen, which gate the
' write paths.
Partial Public Class frmMagOst
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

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
    ''' Rows of the open document for the chosen account and number, ordered by RB, as read by
    ''' CitajPromene; the grid binds to it, new items are added to it, and FizickiUpis is handed the
    ''' whole table.
    ''' </summary>
    Dim myTable1 As New DataTable
    ''' <summary>
    ''' The item row now shown; PrikaziZapis reads it, NapuniCenu builds the stock change from it,
    ''' and UpisiZapis overwrites it in edit mode.
    ''' </summary>
    Dim Red1 As DataRow
    ''' <summary>
    ''' Document date as a month/day/year string built from T5, T4 and T6; UpisiZapis turns it into
    ''' the stored DatDokumenta with DateValue.
    ''' </summary>
    Dim DatKal1 As String
    Dim DatKal2 As String
    Dim DatKal3 As String

    Dim RadnaCena As Double
    Dim Taksa As Double
    Dim Zavisni As Double
    Dim BFV As Double
    Dim Rabat As Double
    Dim NFV As Double
    Dim FZU As Double
    Dim IznosP1 As Double
    Dim IznosP2 As Double
    Dim IznosP3 As Double
    Dim IznosP4 As Double
    Dim Porezi As Double
    Dim NV As Double
    Dim Marza As Double
    Dim VBP As Double
    Dim VpCena As Double
    Dim VpVrednost As Double

    ''' <summary>
    ''' True in edit mode (F6): Enter on T21 then overwrites Red1 instead of adding a row, and F11
    ''' may delete.
    ''' </summary>
    Dim vbooIspravka As Boolean
    ''' <summary>
    ''' True once the document number has rows in MagOst; the navigation keys, edit mode and delete
    ''' all need it.
    ''' </summary>
    Dim vbooPostoji As Boolean

    ''' <summary>
    ''' Row count of myTable1 kept by hand. BrojRedova and brojRedova are the same field, as Visual
    ''' Basic names ignore case; UpisiZapis and BrisiZapis raise and lower it as rows are added and
    ''' deleted.
    ''' </summary>
    Dim BrojRedova As Integer
    ''' <summary>
    ''' Index in myTable1 of the row held in Red1; CitajPromene and Ispravka set it to the last row.
    ''' </summary>
    Dim TekuciRed As Integer

    Dim gSQL As String

    ''' <summary>
    ''' Back colour taken on Load and restored when leaving edit mode, which paints the form
    ''' PaleGoldenrod.
    ''' </summary>
    Dim BOJA As System.Drawing.Color

    ''' <summary>
    ''' Taken from the shown row's Proknjizen column; while True, saving, deleting and the header
    ''' rewrite stop with a warning.
    ''' </summary>
    Dim Proknjizen As Boolean

    ''' <summary>
    ''' Quantities of the shown row as loaded or last written. The stock checks on T14, T15 and
    ''' delete add them back, so an edit is measured against stock without the row's own effect.
    ''' </summary>
    Dim UlazStari As Double
    Dim IzlazStari As Double
    ''' <summary>
    ''' Copies of UlazStari and IzlazStari made on T14 only in edit mode; in entry mode they stay
    ''' zero, so a new row is checked against the whole stock.
    ''' </summary>
    Dim UlazStariUm As Double
    Dim IzlazStariUm As Double

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub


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
    Public WithEvents LbObj As System.Windows.Forms.Label
    Public WithEvents Label33 As System.Windows.Forms.Label
    Public WithEvents T20 As System.Windows.Forms.TextBox
    Public WithEvents Label26 As System.Windows.Forms.Label
    Public WithEvents T19 As System.Windows.Forms.TextBox
    Public WithEvents T21 As System.Windows.Forms.TextBox

	''' <summary>
	''' Starts from the firm and account held in globals; print, edit, new and header-edit stay off
	''' until a document is loaded.
	''' </summary>
	Private Sub frmMagOst_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
		vintIndexTB = T1 ' inicijalno stavi da je index 1
        T0.Text = vlngSIFRA_FIRME : T1.Text = Magacin : lbl0.Text = vstrIME_FIRME
        BOJA = Me.BackColor

        Me.cmdStampa.Enabled = False
        Me.cmdIspravka.Enabled = False
        Me.cmdNov.Enabled = False
        Me.cmdIspravkaZaglavlja.Enabled = False
    End Sub
	''' <summary>
	''' Runs on every activation. When a caller has set vIspravkaGrid, it opens document
	''' vBrojDokumenta of account vlngSIFRA_RAC; the flag is then cleared, so a later activation
	''' only refocuses vintIndexTB.
	''' </summary>
	Private Sub frmMagOst_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
		'******************************************************************************************************************
		NazivForme = Me
		'******************************************************************************************************************
        vTabela = "MagOst" : vTabelaP = "MagOst" '-- vTabelaP je pomocna tabela
        ' T13 (article) is where item entry starts; T21 is the last item field, and Enter there
        ' saves.
        IdiNaTxt = T13 : PosTxt = T21 'dbgrid
        If vIspravkaGrid = True Then
            T0.Text = vlngSIFRA_FIRME : lbl0.Text = vstrIME_FIRME : T1.Text = vlngSIFRA_RAC
            strSifra_cit = T1.Text : MagCit() : lbl2.Text = strNaziv_cit 'magacini : N
            ' T2 gets the number that CitajPromene then reads together with T1.
            T2.Text = vBrojDokumenta

            ' PredlozenBroj is zeroed so CitajPromene does not report the opened number as already
            ' taken.
            PredlozenBroj = 0
            CitajPromene()

            ' KontoStari is the account of the last row, as left by CitajPromene.
            T12.Text = KontoStari : lblHELP.Text = TipkeUnos

            vIspravkaGrid = False : vintIndexTB = IdiNaTxt
        End If
        vintIndexTB.Focus()
	End Sub

	
    ''' <summary>
    ''' Single key handler for every T field. StojiNaTB and ImePolja name the field; Enter checks
    ''' that field and calls Skok to move on, and the other keys act on the whole document.
    ''' </summary>
    Private Sub T1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles T1.KeyDown, T18.KeyDown, T9.KeyDown, T17.KeyDown, T10.KeyDown, T11.KeyDown, T12.KeyDown, T13.KeyDown, T14.KeyDown, T15.KeyDown, T16.KeyDown, T2.KeyDown, T3.KeyDown, T4.KeyDown, T5.KeyDown, T6.KeyDown, T7.KeyDown, T8.KeyDown, T20.KeyDown, T19.KeyDown, T21.KeyDown
        StojiNaTB = sender
        ImePolja = StojiNaTB.Name
        Select Case e.KeyCode
            Case System.Windows.Forms.Keys.Enter
                Select Case ImePolja
                    Case "T1"
                        ' Only the account in vlngSIFRA_RAC is accepted; any other number leaves
                        ' focus in T1. The code goes into strSifra_cit before MagCit, and the name
                        ' and found flag are read from strNaziv_cit and booPostoji_cit, as for
                        ' every lookup below.
                        If Val(StojiNaTB.Text) <> vlngSIFRA_RAC Then Exit Sub
                        strSifra_cit = StojiNaTB.Text : MagCit()
                        Konto = Konto_mag
                        lbl2.Text = strNaziv_cit
                        ' Magacin only changes when the account exists; Najveca then runs for the
                        ' table and account.
                        If booPostoji_cit Then Magacin = StojiNaTB.Text : Skok(StojiNaTB) Else StojiNaTB.Focus()
                        Najveca(vTabela, Magacin)
                        Call T1_Enter(StojiNaTB, e)
                    Case "T2"
                        If Not IsNumeric(Val(T1.Text)) Then Exit Sub
                        vbooPostoji = False
                        ' A positive number loads that document. If it has no rows, focus moves on
                        ' to the header so a new document can be entered under that number. Zero
                        ' or blank is cleared.
                        If Val(StojiNaTB.Text) > 0 Then
                            CitajPromene() : cmdNov.Enabled = True
                            If Not vbooPostoji Then Skok(StojiNaTB)
                        Else
                            StojiNaTB.Text = ""
                        End If
                    Case "T3"
                        ' In entry mode, today's day, month and two-digit year (year minus 2000)
                        ' are filled in.
                        If Not vbooIspravka Then
                            T4.Text = Today.Day
                            T5.Text = Today.Month
                            T6.Text = Today.Year - 2000
                        End If
                        Skok(StojiNaTB)
                    Case "T4"
                        ' Day must be 1 to 31 and month 1 to 12; the full date is checked on T6.
                        If Val(StojiNaTB.Text) < 1 Or Val(StojiNaTB.Text) > 31 Then Exit Sub
                        Skok(StojiNaTB)
                    Case "T5"
                        If Val(StojiNaTB.Text) < 1 Or Val(StojiNaTB.Text) > 12 Then Exit Sub
                        Skok(StojiNaTB)
                    Case "T6"
                        ' DatKal1 is month/day/year. A date that does not parse or lies after
                        ' today keeps focus on T6.
                        DatKal1 = T5.Text & "/" & T4.Text & "/" & T6.Text
                        If Not IsDate(DatKal1) Then Exit Sub
                        If DateValue(DatKal1) > Today Then Exit Sub
                        ' The order number T9 depends on vNalog. By default it is the month. With
                        ' 1 it is the week number (weeks start on Sunday, week 1 holds 1 January)
                        ' followed by the two-digit month, so week 11 in month 3 gives "1103".
                        ' With 2 it is the previous document's order number.
                        T9.Text = Val(T5.Text)
                        If vNalog = 1 Then
                            If Val(T5.Text) < 10 Then T5.Text = "0" & Val(T5.Text)
                            T9.Text = DatePart("ww", DateValue(DatKal1), FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) & T5.Text
                        ElseIf vNalog = 2 Then
                            T9.Text = vBrojNalogaPrethodnogDokumenta
                        End If
                        Skok(StojiNaTB)
                    Case "T7"
                        ' Val(...) = Nothing compares with 0, so an empty or zero code keeps
                        ' focus; an unknown code shows its empty name and also stays.
                        If Val(StojiNaTB.Text) = Nothing Then Exit Sub
                        strSifra_cit = StojiNaTB.Text : VpCit()
                        lbl1.Text = strNaziv_cit
                        If Not booPostoji_cit Then Exit Sub
                        Skok(StojiNaTB)
                    Case "T8"
                        If Val(StojiNaTB.Text) = Nothing Then Exit Sub
                        strSifra_cit = StojiNaTB.Text : VdCit()
                        lbl4.Text = strNaziv_cit
                        If Not booPostoji_cit Then Exit Sub
                        Skok(StojiNaTB)
                    Case "T9"
                        If Val(StojiNaTB.Text) = Nothing Then Exit Sub
                        Skok(StojiNaTB)
                    Case "T10"
                        ' The partner code is optional: blank or zero skips the lookup.
                        If Val(StojiNaTB.Text) <> Nothing Then
                            strSifra_cit = StojiNaTB.Text : KomitentCit()
                            lbl5.Text = strNaziv_cit
                            If booPostoji_cit Then Skok(StojiNaTB)
                        Else
                            Skok(StojiNaTB)
                        End If
                    Case "T12"
                        ' The account must be non-empty and found by KontoCit before focus moves
                        ' on.
                        If Len(StojiNaTB.Text) < 1 Then Exit Sub
                        strSifra_cit = StojiNaTB.Text : KontoCit()
                        lbl3.Text = strNaziv_cit
                        If booPostoji_cit Then Skok(StojiNaTB)
                    Case "T13"
                        ' Article codes are upper-cased before ArtCit. When the article is found,
                        ' Tb is read from vintTb and CitCenu loads stock and price for this
                        ' account, article and PaziMag.
                        If Len(StojiNaTB.Text) = Nothing Then Exit Sub
                        StojiNaTB.Text = UCase(StojiNaTB.Text)
                        strSifra_cit = StojiNaTB.Text : ArtCit()
                        lbl9.Text = strNaziv_cit : lbl10.Text = vstrJm
                        If booPostoji_cit Then strSifra_cit = vintTb : TbCit() : Skok(StojiNaTB) : PaziMag = Val(T1.Text) : CitCenu()
                    Case "T14"
                        ' Entry quantity check. In edit mode with stock 10, old entry 15 and new
                        ' entry 3, the test gives 10 + 3 - 15 = -2, so the change is refused:
                        ' stock already issued would go negative. Focus is reselected on T14.
                        UlazStariUm = 0 : IzlazStariUm = 0
                        If vbooIspravka Then UlazStariUm = UlazStari : IzlazStariUm = IzlazStari
                        If Val(StojiNaTB.Text) <> 0 Then
                            If vStanje + Val(StojiNaTB.Text) - UlazStariUm < 0 Then Call T1_Enter(StojiNaTB, e) : Exit Sub
                            Izgled(StojiNaTB.Name, 3) : Skok(StojiNaTB)
                        Else
                            Skok(StojiNaTB)
                        End If
                    Case "T15"
                        ' An item is either an entry or an exit: a non-zero T14 clears T15.
                        If Val(T14.Text) <> Nothing Then T15.Text = ""
                        If Val(StojiNaTB.Text) <> 0 Then
                            ' Exit check. IzlazStariUm comes from the T14 step. With stock 4, old
                            ' exit 2 and new exit 7, the test gives 4 - 7 + 2 = -1, so it is
                            ' refused.
                            If vStanje - Val(StojiNaTB.Text) + IzlazStariUm < 0 Then Call T1_Enter(StojiNaTB, e) : Exit Sub
                            Izgled(StojiNaTB.Name, 3) : Skok(StojiNaTB)
                        Else
                            Skok(StojiNaTB)
                        End If
                    Case "T16"
                        ' Values are quantity times price, to two decimals: 3 at 12.5 gives 37.50
                        ' in T17.
                        Izgled(StojiNaTB.Name, 4)
                        T18.Text = Format(Val(T15.Text) * Val(T16.Text), "0.00")
                        T17.Text = Format(Val(T14.Text) * Val(T16.Text), "0.00")
                        Skok(StojiNaTB)
                    Case "T17"                       'Ulaz Vred
                        ' Typing an entry value recomputes the price to four decimals: 100 for a
                        ' quantity of 3 gives 33.3333. Without a quantity the price stays.
                        Izgled(StojiNaTB.Name, 2) : Skok(StojiNaTB)
                        If Val(T14.Text) <> 0 Then T16.Text = Format(Val(T17.Text) / Val(T14.Text), "0.0000")
                    Case "T18"                       'Izlaz Vred
                        ' Same pair for exits: a non-zero entry value clears T18, and a non-zero
                        ' exit quantity turns T18 into the price.
                        If Val(T17.Text) <> Nothing Then T18.Text = ""
                        If Val(T15.Text) <> Nothing Then T16.Text = Format(Val(T18.Text) / Val(T15.Text), "0.0000")
                        Izgled(StojiNaTB.Name, 2) : Skok(StojiNaTB)
                    Case "T20"
                        ' T20 also takes an article code, shown in LbObj; it moves on whether or
                        ' not the code is found.
                        StojiNaTB.Text = UCase(StojiNaTB.Text)
                        strSifra_cit = StojiNaTB.Text : ArtCit()
                        LbObj.Text = strNaziv_cit
                        Skok(StojiNaTB)
                    Case "T21"
                        ' Enter on the last field saves the item through UPISI.
                        StojiNaTB.BackColor = System.Drawing.Color.White
                        UPISI()
                    Case Else
                        Skok(StojiNaTB)
                End Select


            Case System.Windows.Forms.Keys.Escape
                Select Case ImePolja
                    ' On T1 Escape closes the form, and on T2 it closes in edit mode. On T12 in
                    ' entry mode it refuses, so the header is not reopened while items are added.
                    ' On T3 it does nothing.
                    Case "T1" : Me.Close()
                    Case "T2" : If vbooIspravka Then Me.Close() Else Nazad(StojiNaTB)
                    Case "T12" : If Not vbooIspravka Then MsgBox("Nema nazad", MsgBoxStyle.Information, "Uci u ispravku") Else Nazad(StojiNaTB)
                    Case Else
                        If ImePolja <> "T3" Then Nazad(StojiNaTB)
                End Select

            ' PageUp, PageDown, Home and End move Red1 through the loaded rows within 0 to
            ' BrojRedova - 1 and refresh the fields. KontoStari follows the row, so a later edit
            ' takes stock from that row's account.
            Case System.Windows.Forms.Keys.PageUp
                If Not vbooPostoji Then Exit Sub
                If TekuciRed - 1 < 0 Then Exit Sub
                TekuciRed = TekuciRed - 1
                Red1 = myTable1.Rows(TekuciRed) : KontoStari = Red1("Konto")
                PrikaziZapis(0)
                Call T1_Enter(StojiNaTB, e)

            Case System.Windows.Forms.Keys.PageDown
                If Not vbooPostoji Then Exit Sub
                If TekuciRed + 1 >= BrojRedova Then Exit Sub
                TekuciRed = TekuciRed + 1
                Red1 = myTable1.Rows(TekuciRed) : KontoStari = Red1("Konto")
                If Not vbooIspravka Then If TekuciRed >= BrojRedova Then BrisiFormu(13) : vintIndexTB.Enabled = False : IdiNaTxt.Enabled = True : IdiNaTxt.Focus() : Exit Sub
                PrikaziZapis(0)
                Call T1_Enter(StojiNaTB, e)


            Case System.Windows.Forms.Keys.Home
                If Not vbooPostoji Then Exit Sub
                If TekuciRed < 0 Then Exit Sub
                TekuciRed = 0
                Red1 = myTable1.Rows(TekuciRed) : KontoStari = Red1("Konto")
                If TekuciRed >= BrojRedova Then Exit Sub
                PrikaziZapis(0)
                Call T1_Enter(StojiNaTB, e)

            Case System.Windows.Forms.Keys.End
                If Not vbooPostoji Then Exit Sub
                If TekuciRed < 0 Then Exit Sub
                TekuciRed = BrojRedova - 1
                Red1 = myTable1.Rows(TekuciRed) : KontoStari = Red1("Konto")
                If TekuciRed >= BrojRedova Then Exit Sub
                PrikaziZapis(0)
                Call T1_Enter(StojiNaTB, e)

            Case System.Windows.Forms.Keys.F1

                Select Case ImePolja
                    ' F1 on the article field runs TRAZI1 with "A" and the account in T12.
                    Case "T13"
                        vintIndexTB = StojiNaTB
                        TRAZI1(e, "A", T12.Text)
                End Select

            ' F2 opens the code list for the field (see TRAZI); vintIndexTB keeps the field to
            ' return to.
            Case System.Windows.Forms.Keys.F2
                vintIndexTB = StojiNaTB
                TRAZI(e)

            ' F5 goes back to entry mode; F6 goes into edit mode.
            Case System.Windows.Forms.Keys.F5
                Unos()
                vintIndexTB.Focus()

            Case System.Windows.Forms.Keys.F6
                Ispravka()
                vintIndexTB.Focus()

            ' F8 opens the master list that belongs to the field; focus then returns to the
            ' remembered field.
            Case System.Windows.Forms.Keys.F8
                vintIndexTB = StojiNaTB
                Select Case ImePolja
                    Case "T1" : frmMatRac.ShowDialog()
                    Case "T7" : frmMatVp.ShowDialog()
                    Case "T8" : frmMatVd.ShowDialog()
                    Case "T10" : frmMatKomitent.ShowDialog()
                    Case "T12" : frmMatKonto.ShowDialog()
                    Case "T13" : frmMatArtikla.ShowDialog()
                    Case "T20" : frmMatArtikla.ShowDialog()
                End Select
                vintIndexTB.Focus()

            Case System.Windows.Forms.Keys.F10
                MsgBox("Taster F10 za sada nema funkciju !", MsgBoxStyle.Information, "Obavestenje")

            Case System.Windows.Forms.Keys.F11
                ' Delete is allowed only while stock minus the row's entry plus its exit stays at
                ' or above zero: stock 5 with an entry of 8 gives -3 and is refused.
                If vbooPostoji Then
                    If vStanje - Val(T14.Text) + Val(T15.Text) >= 0 Then
                        BrisiZapis()
                    Else
                        MsgBox("NEMA NA STANJU!", MsgBoxStyle.Information, "Brisanje NEMOGUCE")
                    End If
                Else
                    MsgBox("NE POSTOJI !", MsgBoxStyle.Information, "Brisanje NEMOGUCE")
                End If

            Case System.Windows.Forms.Keys.F12
                Select Case ImePolja
                    ' ImePolja is always StojiNaTB.Name in this handler, so F12 closes the form
                    ' from any field.
                    Case StojiNaTB.Name
                        cmdKraj_Click(cmdKraj, New System.EventArgs())
                End Select

        End Select

    End Sub
	
	
	
	''' <summary>
	''' Loads every row of the document for the firm, the account in T1 and the number in T2,
	''' ordered by RB, and makes the last row current. With no rows it fills defaults through
	''' Parametri and leaves vbooPostoji False, so the number can start a new document.
	''' </summary>
	Private Sub CitajPromene()
		
		gSQL = "SELECT * FROM MagOst WHERE Firma = ? AND Magacin = ? AND BrojDokumenta = ? ORDER BY RB"
		myAdapter1 = CitajTabeluP(myTable1, gSQL, vlngSIFRA_FIRME, CInt(Val(T1.Text)), CInt(Val(T2.Text)))
		BrojRedovaW1 = myTable1.Rows.Count
		
		BrojRedova = BrojRedovaW1 : TekuciRed = BrojRedova - 1
        If BrojRedova < 1 Then Parametri() : vbooPostoji = False : Exit Sub
		
        vbooPostoji = True
        ' A number equal to PredlozenBroj that already has rows is reported as taken, and focus
        ' goes back to T1.
        If Val(T2.Text) = PredlozenBroj Then MsgBox("Ovaj broj dokumenta je vec neko zauzeo  !", MsgBoxStyle.Information, "Obavestenje") : T2.Enabled = False : T1.Enabled = True : T1.Focus() : Exit Sub

        Red1 = myTable1.Rows(TekuciRed) : KontoStari = Red1("Konto")
		
		
        cmdNov.Enabled = True
        cmdIspravka.Enabled = True
        cmdStampa.Enabled = True
		
		' The header is shown from the last row with the item fields blank, and entry continues at
		' T13.
		PrikaziZapis(1)
		
		StojiNaTB.Enabled = False : IdiNaTxt.Enabled = True : IdiNaTxt.Focus()
		
	End Sub
	

    ''' <summary>
    ''' q = 0 shows header and item of Red1; q = 1 shows the header with empty item fields. In edit
    ''' mode the header fields are left as typed. Any error while reading the row closes the form.
    ''' </summary>
    Private Sub PrikaziZapis(ByVal q As Integer)
        'Primer --> PrikaziZapis(0) - trebaju se prikazati podaci u TEXT BOXovima...
        ' PrikaziZapis(1) - samo zaglavlje vec je prikazano, PRIKAZATI SAMO stavke u LISTI i podatke u TEXT BOXovima
        If Not vbooPostoji Then Exit Sub
        Try
            With Red1
                ' Proknjizen is taken from each row shown, so the posting flag of the current row
                ' decides whether it can be changed.
                Proknjizen = .Item("Proknjizen")
                If vbooIspravka = False Then                    'Ovo se radi ako NIJE u modu za ISPARVKU
                    'ZAGLAVLJE 
                    danmesgod(.Item("DatDokumenta"), dd, mm, gg)
                    DatKal1 = .Item("DatDokumenta")
                    T4.Text = dd : T5.Text = mm : T6.Text = gg
                    'SLEDI DRUGI DATUM (kao STRING BROJ DOK. DRUGI A RADI SE O DATUMU ...
                    T3.Text = .Item("BrojDokDrugi").ToString
                    T8.Text = .Item("Vd") : strSifra_cit = T8.Text : VdCit()
                    lbl4.Text = strNaziv_cit
                    T9.Text = .Item("Nalog")
                    T7.Text = .Item("Vp") : strSifra_cit = T7.Text : VpCit()
                    lbl1.Text = strNaziv_cit
                    T10.Text = .Item("SifKomitenta") : strSifra_cit = T10.Text : KomitentCit()
                    lbl5.Text = strNaziv_cit
                    T11.Text = .Item("IndPor")

                    'Prebacio dole SVE OBAVEZNO
                    T12.Text = .Item("Konto")   'Ovde treba iz Stavke jer ce se prikazati u grid-u....

                End If

                If q = 0 Then     'Prikaz I zaglavlja I stavaka
                    ' Each code is looked up again to show its name. For the article, CitCenu also
                    ' refreshes the stock in lblStanje.
                    T12.Text = .Item("Konto") : strIndikator_cit = "" : strSifra_cit = T12.Text : KontoCit()
                    lbl3.Text = strNaziv_cit

                    T13.Text = .Item("SifArtikla") : strSifra_cit = T13.Text : ArtCit()
                    lbl9.Text = strNaziv_cit
                    lbl10.Text = vstrJm
                    If booPostoji_cit Then
                        strSifra_cit = vintTb : TbCit()

                        PaziMag = Val(T1.Text) : CitCenu()          '27.11.
                    End If

                    'SLEDI STAVKA
                    T14.Text = .Item("Ulaz") : UlazStari = Val(T14.Text) : Izgled("T14", 3)
                    ' UlazStari and IzlazStari record the row's quantities for the stock checks on
                    ' T14, T15 and delete.
                    T15.Text = .Item("Izlaz") : IzlazStari = Val(T15.Text) : Izgled("T15", 3)
                    T16.Text = .Item("Cena") : Izgled("T16", 4)
                    T17.Text = .Item("Dug") : Izgled("T17", 2)
                    T18.Text = .Item("Pot") : Izgled("T18", 2)
                    T19.Text = .Item("MT")
                    T20.Text = .Item("Objekat") : strSifra_cit = T20.Text : ArtCit()
                    LbObj.Text = strNaziv_cit
                Else    'Prikaz samo zaglavlja
                    T13.Text = "" : T14.Text = "" : T15.Text = "" : T16.Text = ""
                    T17.Text = "" : T18.Text = "" : T19.Text = "" : T20.Text = "" : T21.Text = ""
                End If
            End With

        Catch gresa As Exception
            vIspravkaGrid = False
            MessageBox.Show(gresa.Message, "GRESKA", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button3)
            Me.Close()

        Finally

        End Try
        ' LabelRK shows the row count; NalogGrid then rebinds the grid and selects TekuciRed.
        Me.LabelRK.Text = brojRedova
        NalogGrid()
    End Sub
    ''' <summary>
    ''' Saves the item on Enter in T21. After a new item only the item fields are cleared, so the
    ''' header stays for the next item; in edit mode the fields stay as they are.
    ''' </summary>
    Private Sub UPISI()
        If Proknjizen Then
            MessageBox.Show("Ovaj dokument je proknjizen u glavnoj knjizi, ne mozete ga menjati!", "UPOZORENJE", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button3)
            vintIndexTB.Focus()
            Exit Sub
        End If
        If vbooIspravka = True And Not vbooPostoji Then
            MsgBox("Promenite MOD F5/F6 !", MsgBoxStyle.Information, "Upisivanje stavke")
        Else    'Obicna upisivanje forme

            Call UpisiZapis()       '27.11.
            PosTxt.Enabled = False : IdiNaTxt.Enabled = True : IdiNaTxt.Focus()
            If vbooIspravka = False Then : BrisiFormu(13) : lbl9.Text = "" : lbl10.Text = "" : End If
        End If
    End Sub
    ''' <summary>
    ''' Writes one item. In edit mode the row's old effect is first taken out of stock, using
    ''' KontoStari and the values still in Red1, so NapuniCenu must run before the row is
    ''' overwritten. The row then gets the typed values, the new effect is added with
    ''' IzmenaLageraM("+"), and FizickiUpis writes myTable1.
    ''' </summary>
    Private Sub UpisiZapis()
        If vbooPostoji = False Then
            ' For a new document still on the proposed number, Najveca runs first.
            If PredlozenBroj = Val(T2.Text) Then Najveca(vTabela, Magacin)
        End If

        If vbooIspravka = True Then
            'NAPRAVI GRESKU PAZI NE dopustati unos ispravka ako nema na zalihama
            'na osnovu stare sifre uradi promenu
            'PRvo oduzmi pa dodaj po propisnoj proceduri

            'UKIDANJE STAVKE
            PaziMag = Val(T1.Text)      'Attention: KojiMag si namestio na osnovu potrebe dole. 27.11.
            ' With KojiMag 0, PaziMag from T1 and PaziKonto = KontoStari, the removal hits the
            ' account the row was last saved under, even when T12 now holds another. c_Stari keeps
            ' the removal so it can be put back if the write fails.
            KojiMag = 0
            PaziKonto = KontoStari  'U ovom slucaju ( UCITAVANJE ) dozvoljeno je da konto bude string
            NapuniCenu()
            IzmenaLageraM("-")
            If Not Ispravno Then Me.Close() : Exit Sub
            c_Stari = c
        End If
        'UPISUJU SE PROMENE________________________________________________
        If Not vbooIspravka Then Red1 = myTable1.NewRow()
        ' For a new row, Red1 was just made by NewRow; it is added to myTable1 only after the
        ' stock "+" below succeeds.
        With Red1
            'NOV UNOS  ----------------------- sve ovako
            If Not vbooIspravka Then
                .Item("Firma") = vlngSIFRA_FIRME
                .Item("Magacin") = Val(T1.Text)
                .Item("BrojDokumenta") = Val(T2.Text)
                ' RB comes from NajveciRB for this account and document number.
                NajveciRB(vTabela, Magacin, Val(T2.Text))
                .Item("RB") = NajRB
                cmdIspravka.Enabled = True : cmdStampa.Enabled = True
            End If
            .Item("DatDokumenta") = DateValue(DatKal1)
            .Item("BrojDokDrugi") = T3.Text + " "
            .Item("Konto") = T12.Text
            ' Konto and KontoStari follow the saved account, so the stock "+" below and later
            ' edits use it.
            KontoStari = Red1.Item("Konto") : Konto = Red1.Item("Konto") '27.11. 
            .Item("Vd") = Val(T8.Text)
            .Item("Nalog") = Val(T9.Text)
            .Item("Vp") = Val(T7.Text)
            If Val(T10.Text) = 0 Then
                .Item("SifKomitenta") = 0
            Else
                .Item("SifKomitenta") = Val(T10.Text)
            End If

            .Item("IndPor") = Val(T11.Text)
            ' Tax codes and rates come from po and pp; the tax amounts are stored as 0.
            .Item("Sifarnik") = vlngSifarnik 'Inicijalizovano u BrisiFormu()
            .Item("SifArtikla") = T13.Text
            .Item("Ulaz") = Val(T14.Text) : UlazStari = Val(T14.Text)
            .Item("Izlaz") = Val(T15.Text) : IzlazStari = Val(T15.Text)
            .Item("Cena") = Val(T16.Text)
            .Item("Dug") = Val(T17.Text)
            .Item("Pot") = Val(T18.Text)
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
            .Item("MT") = T19.Text
            .Item("Objekat") = T20.Text
            .Item("DatumS") = Now
            .Item("Korisnik") = vstrKORISNIK
            .Item("NazivTabele") = vTabela
            .Item("Proknjizen") = False     '17.11.

        End With

        'UPIS NOVOG MAGACINA
        PaziMag = Val(T1.Text) : KojiMag = 0 : PaziKonto = Konto   'U ovom slucaju ( UCITAVANJE ) dozvoljeno je da konto bude string
        ' Stock is added under the new account from the new row values; c_Novi keeps that change
        ' for undoing.
        NapuniCenu()
        IzmenaLageraM("+")
        If Not Ispravno Then Me.Close() : Exit Sub
        c_Novi = c
        ' For a new row, the count and current index grow by one, so the new row becomes the
        ' current, last one.
        If Not vbooIspravka Then
            myTable1.Rows.Add(Red1)
            brojRedova += 1
            TekuciRed += 1
        End If

        'UPAMTI GREŠKU
        Gre = 0
        ' FizickiUpis is tried at most ten times, until Greska is 0. While a new document is still
        ' on the proposed number, Najveca runs again before each try, and the row takes the number
        ' then in T2.
        Do
            If Not vbooIspravka Then
                If Not vbooPostoji Then
                    If PredlozenBroj = Val(T2.Text) Then
                        Najveca(vTabela, Magacin)
                        Red1.Item("BrojDokumenta") = Val(T2.Text)
                    End If
                End If
            End If
            Call FizickiUpis(myTable1)
            If Not Ispravno Then Me.Close() : Exit Sub
            Gre += 1
            If Gre = 10 Then Exit Do
        Loop Until Greska = 0
        ' After ten tries both stock changes are undone: in edit mode the old row is added back,
        ' the new one is removed, and the form closes.
        If Gre = 10 Then
            If vbooIspravka = True Then ' Vrati staru cenu
                c = c_Stari : IzmenaLageraM("+")
                If Not Ispravno Then Me.Close()
            End If
            c = c_Novi : IzmenaLageraM("-")
            If Not Ispravno Then Me.Close()
            MessageBox.Show("Ne moze upis promena", "GRESKA", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button3)
            Ispravno = False : Me.Close() : Exit Sub
        End If
        Me.LabelRK.Text = brojRedova
        ' The document now exists, so navigation, edit mode and delete work.
        vbooPostoji = True
        NalogGrid()
    End Sub
    ''' <summary>
    ''' Deletes the shown item in edit mode. It checks stock, removes the row's effect under
    ''' KontoStari, deletes the row and writes with the same ten tries, adding the stock back if all
    ''' of them fail.
    ''' </summary>
    Private Sub BrisiZapis()
        If Proknjizen Then
            MessageBox.Show("Ovaj dokument je proknjizen u glavnoj knjizi, ne mozete ga menjati!", "UPOZORENJE", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button3)
            vintIndexTB.Focus()
            Exit Sub
        End If
        If vbooIspravka = True And vbooPostoji = True Then
            'NE MOGU DA BRISEM
            If vStanje - UlazStari + IzlazStari < 0 Then
                MsgBox("NE moze brisanje, nema na zalihama !", 0, "UPOZORENJE")
                Exit Sub
            End If

            'UKIDANJE STAVKE
            PaziMag = Val(T1.Text) : KojiMag = 0 : PaziKonto = KontoStari '27.11. kontoStarI
            NapuniCenu()
            IzmenaLageraM("-")
            If Not Ispravno Then Me.Close() : Exit Sub
            c_Stari = c
            Red1.Delete()
            'UPAMTI GRESKU
            Gre = 0
            Do
                Call FizickiUpis(myTable1)
                If Not Ispravno Then Me.Close() : Exit Sub
                Gre += 1
                If Gre = 10 Then Exit Do
            Loop Until Greska = 0
            If Gre = 10 Then
                c = c_Stari : IzmenaLageraM("+")
                If Not Ispravno Then Me.Close()
                MessageBox.Show("Ne moze upis promena", "GRESKA", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button3)
                Ispravno = False : Me.Close() : Exit Sub
            End If

            'KRAJ
            brojRedova = brojRedova - 1
            ' With no rows left, the form resets for a new document at T1. Otherwise the previous
            ' row, or row 0, becomes current and is shown: deleting the current row at index 2 of
            ' 3 shows row 1.
            If brojRedova = 0 Then
                BrisiFormu(2) : Unos() : cmdStampa.Enabled = False : cmdIspravka.Enabled = False : cmdNov.Enabled = False
                cmdIspravkaZaglavlja.Enabled = False : StojiNaTB.Enabled = False : T1.Enabled = True : T1.Focus() : Exit Sub
            End If
            TekuciRed = TekuciRed - 1
            If TekuciRed < 0 Then TekuciRed = 0
            Red1 = myTable1.Rows(TekuciRed)
            KontoStari = Red1.Item("Konto") '27.11.
            PrikaziZapis(0)

        ElseIf vbooIspravka = False Then
            MsgBox("Predjite u MOD ZA ISPRAVKU I BRISANJE. Pritisnite F6 !", MsgBoxStyle.Information, "Brisanje stavke")
        ElseIf vbooPostoji = False Then
            MsgBox("Dokument (STAVKA) ne postoji !", MsgBoxStyle.Information, "Brisanje stavke")
            Exit Sub
        End If
    End Sub
    ''' <summary>
    ''' Reads price and stock through CitajCenuM for the firm, PaziMag, the account in T12 and the
    ''' article in T13. The stock goes to lblStanje; in entry mode the price vCena also fills T16.
    ''' </summary>
    Private Sub CitCenu()
        'Ovo sa Red1.item ovude nema smisla
        c.Firma = vlngSIFRA_FIRME : c.Magacin = PaziMag
        c.Konto = Me.T12.Text
        c.SifArtikla = T13.Text
        CitajCenuM()         '27.11.
        Me.lblStanje.Text = vStanje                 '21.12.
        If Not vbooIspravka Then
            T16.Text = vCena
            Izgled("T16", 2)
        End If

    End Sub
    ''' <summary>
    ''' Fills c from Red1 for IzmenaLageraM. Magacin and Konto come from PaziMag and PaziKonto, not
    ''' from the row, so callers set those first. Margins, purchase price and base are zero, and
    ''' c.Postoji is True only when Dug is non-zero.
    ''' </summary>
    Private Sub NapuniCenu()
        With Red1
            c.Firma = .Item("Firma")
            c.Magacin = PaziMag
            c.Konto = PaziKonto
            c.SifArtikla = .Item("SifArtikla")
            c.DatVeliko = .Item("DatDokumenta")
            c.CenaVeliko = .Item("Cena")
            c.MarzaVeliko = 0
            c.Ztv = 0
            c.Ulaz = .Item("Ulaz") : c.Izlaz = .Item("Izlaz")
            c.Dug = .Item("Dug")
            c.Pot = .Item("Pot")
            If Not c.Dug = 0 Then c.Postoji = True Else c.Postoji = False
            c.NabCena = 0 : c.Bpos = 0  '20.3.
            c.Imar = 0 : c.Omar = 0 : c.MarzaIznos = 0 : c.Sifarnik = vlngSifarnik : c.Korisnik = vstrKORISNIK
        End With
    End Sub

    Private Sub NalogGrid()
        'Ovo sluzi za AZURIRANJE GRID-a 
        'KADA SE PRODJE OD STAVKA -->INDEX
        'I AKTIVIRA SE BUTTON DA SE VIDI STA TO PISE U OSTALIM POLJIMA STAVKE
        DataGridView1.DataSource = myTable1
        ' After rebinding, only row TekuciRed is selected, and it is scrolled to the top of the
        ' view.
        DataGridView1.ClearSelection() : DataGridView1.Rows(TekuciRed).Selected = True : DataGridView1.FirstDisplayedScrollingRowIndex = TekuciRed

        KontoCit()
    End Sub

    ''' <summary>
    ''' Filters typed characters by field. T1 to T11, except T3, take digits only; the price T16
    ''' also takes a point; quantities and values T14, T15, T17 and T18 also take a minus sign.
    ''' Setting KeyChar to Chr(0) drops the key, and Backspace always passes. ImePolja comes from
    ''' the KeyDown handler, which fires first for the same key.
    ''' </summary>
    Private Sub T1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles T16.KeyPress, T15.KeyPress, T14.KeyPress, T10.KeyPress, T13.KeyPress, T11.KeyPress, T12.KeyPress, T9.KeyPress, T8.KeyPress, T7.KeyPress, T2.KeyPress, T1.KeyPress, T6.KeyPress, T5.KeyPress, T4.KeyPress, T3.KeyPress, T17.KeyPress, T18.KeyPress, T20.KeyPress, T19.KeyPress, T21.KeyPress
        If e.KeyChar = Microsoft.VisualBasic.vbBack Then 'tasta BACKSPACE PU
        Else
            If e.KeyChar = "[" Then      'Ova mi glupost sprecava UNOS @ u postojeco stanje 26.03.2005.
                e.KeyChar = Chr(0)
            End If
            If ImePolja = "T1" Or ImePolja = "T2" Or ImePolja = "T4" Or ImePolja = "T5" Or ImePolja = "T6" Or ImePolja = "T7" Or ImePolja = "T8" Or ImePolja = "T9" Or ImePolja = "T10" Or ImePolja = "T11" Then
                strCeliBrojevi = "0123456789"
                If (InStr(strCeliBrojevi, e.KeyChar, Microsoft.VisualBasic.CompareMethod.Binary) = 0) Then
                    e.KeyChar = Chr(0)
                End If
            End If

            If ImePolja = "T16" Then
                strCeliBrojevi = ".0123456789"
                If (InStr(strCeliBrojevi, e.KeyChar, Microsoft.VisualBasic.CompareMethod.Binary) = 0) Then
                    e.KeyChar = Chr(0)
                End If
            End If

            If ImePolja = "T14" Or ImePolja = "T15" Or ImePolja = "T17" Or ImePolja = "T18" Then
                strCeliBrojevi = "-.0123456789"
                If (InStr(strCeliBrojevi, e.KeyChar, Microsoft.VisualBasic.CompareMethod.Binary) = 0) Then
                    e.KeyChar = Chr(0)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Entering a field selects its whole text, so typing replaces it, and marks the field yellow.
    ''' Other methods call this to re-highlight a field after a lookup or a failed check.
    ''' </summary>
    Private Sub T1_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles T16.Enter, T15.Enter, T14.Enter, T10.Enter, T13.Enter, T11.Enter, T12.Enter, T9.Enter, T8.Enter, T7.Enter, T2.Enter, T1.Enter, T6.Enter, T5.Enter, T4.Enter, T3.Enter, T17.Enter, T18.Enter, T20.Enter, T19.Enter, T21.Enter

        StojiNaTB = sender
        StojiNaTB.Select(0, Len(StojiNaTB.Text))
        StojiNaTB.BackColor = Color.Yellow : StojiNaTB.Focus()
    End Sub

    ''' <summary>
    ''' Leaving a field restores white and remembers the field in vintIndexTB; focus returns there
    ''' after dialogs and mode switches.
    ''' </summary>
    Private Sub T1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles T16.Leave, T15.Leave, T14.Leave, T10.Leave, T13.Leave, T11.Leave, T12.Leave, T9.Leave, T8.Leave, T7.Leave, T2.Leave, T1.Leave, T6.Leave, T5.Leave, T4.Leave, T3.Leave, T17.Leave, T18.Leave, T20.Leave, T19.Leave, T21.Leave
        StojiNaTB.BackColor = Color.White
        vintIndexTB = StojiNaTB
    End Sub

    Private Sub cmdIspravka_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdIspravka.Click
        Ispravka()
    End Sub

    ''' <summary>
    ''' Edit mode needs a loaded document. It shows the last row, paints the form PaleGoldenrod,
    ''' enables header edit and puts focus at T13.
    ''' </summary>
    Private Sub Ispravka()
        If Not vbooPostoji Then
            MsgBox("STAVKA ne postoji i zato ne mozete uci u MOD ZA ISPRAVKU I BRISANJE !", MsgBoxStyle.Information, "Unosenje dokumenata")
            vintIndexTB.Focus()
        Else
            vbooIspravka = True
            cmdUnos.Enabled = True
            cmdIspravka.Enabled = False
            cmdIspravkaZaglavlja.Enabled = True
            lblHELP.Text = TipkeIspravka
            Me.BackColor = Color.PaleGoldenrod
            If vbooPostoji Then
                TekuciRed = BrojRedova - 1
                Red1 = myTable1.Rows(TekuciRed)
                KontoStari = Red1.Item("Konto")  '27.11.
                PrikaziZapis(0)
            End If
            StojiNaTB.BackColor = Color.White
            StojiNaTB.Enabled = False
            IdiNaTxt.Enabled = True
            IdiNaTxt.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Copies the header typed in edit mode to every row of the document. For each row the stock
    ''' effect is removed, the date, BrojDokDrugi, Vd, Nalog, Vp, partner and IndPor are
    ''' overwritten, and the effect is added back under the same account. The row is then written
    ''' with up to ten tries; a failure undoes that row's stock change and closes the form. The
    ''' progress bar counts from 0 to BrojRedova - 1 and hides on the last row.
    ''' </summary>
    Private Sub cmdIspravkaZaglavlja_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdIspravkaZaglavlja.Click
        If Not vbooPostoji Then Exit Sub
        If Not vbooIspravka Then Exit Sub
        If Proknjizen Then
            MessageBox.Show("Ovaj dokument je proknjizen u glavnoj knjizi, ne mozete ga menjati!", "UPOZORENJE", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button3)
            vintIndexTB.Focus()
            Exit Sub
        End If
        Dim i As Integer
        For i = 0 To BrojRedova - 1
            If i = 0 Then
                ProgressBar1.Visible = True : ProgressBar1.Maximum = BrojRedova
            End If
            ProgressBar1.Value = i
            If i = BrojRedova - 1 Then ProgressBar1.Visible = False
            Red1 = myTable1.Rows(i)
            KontoStari = Red1.Item("Konto")
            PaziMag = Red1.Item("Magacin") : KojiMag = 0 : PaziKonto = KontoStari
            'UKIDANJE STAVKE
            NapuniCenu() 'sve
            IzmenaLageraM("-")
            If Not Ispravno Then Me.Close() : Exit Sub
            c_Stari = c
            With Red1
                DatKal1 = T5.Text + "/" + T4.Text + "/" + T6.Text
                .Item("DatDokumenta") = DateValue(DatKal1)
                .Item("BrojDokDrugi") = T3.Text + ""
                .Item("Vd") = Val(T8.Text)
                .Item("Nalog") = Val(T9.Text)
                .Item("Vp") = Val(T7.Text)
                .Item("SifKomitenta") = Val(T10.Text)
                .Item("IndPor") = Val(T11.Text)
            End With

            'UPIS NOVOG MAGACINA
            PaziMag = Red1.Item("Magacin") '27.11. Standard potpuno prepisana ova skripta sto srediro kontoStari
            KojiMag = 0 : PaziKonto = KontoStari '27.11. ovde bi isto trebao biti kontoStari 
            NapuniCenu()
            IzmenaLageraM("+")
            If Not Ispravno Then Me.Close() : Exit Sub
            c_Novi = c
            'UPAMTI GREŠKU
            Gre = 0
            Do
                FizickiUpis(myTable1)
                If Not Ispravno Then Me.Close() : Exit Sub
                Gre += 1
                If Gre = 10 Then Exit Do
            Loop Until Greska = 0
            If Gre = 10 Then
                c = c_Stari : IzmenaLageraM("+")
                If Not Ispravno Then Me.Close()
                c = c_Novi : IzmenaLageraM("-") ' Vrati staru cenu
                If Not Ispravno Then Me.Close()
                MessageBox.Show("Ne moze upis promena", "GRESKA", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button3)
                Ispravno = False : Me.Close() : Exit Sub
            End If
        Next
        Me.NalogGrid()
        vintIndexTB.Enabled = False : IdiNaTxt.Enabled = True : IdiNaTxt.Focus()
    End Sub

    Private Sub cmdUnos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdUnos.Click
        cmdIspravkaZaglavlja.Enabled = False
        Unos()
    End Sub
    ''' <summary>
    ''' Back to entry mode: restores colour and help, clears the item fields with BrisiFormu(13) and
    ''' starts at T13.
    ''' </summary>
    Private Sub Unos()
        vbooIspravka = False
        cmdIspravka.Enabled = True
        cmdUnos.Enabled = False
        lblHELP.Text = TipkeUnos
        Me.BackColor = BOJA
        BrisiFormu(13)
        vintIndexTB.Enabled = False
        IdiNaTxt.Enabled = True : IdiNaTxt.Focus()
    End Sub


    ''' <summary>
    ''' Starts a new document. It clears the flags and buttons, clears the form with BrisiFormu(2),
    ''' focuses T1 and runs Najveca for the table and account.
    ''' </summary>
    Private Sub cmdNov_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNov.Click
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
        Me.lblHELP.Text = TipkeUnos
        BrisiFormu(2)
        lbl9.Text = ""
        lbl10.Text = ""
        T1.Enabled = True
        T1.Focus()
        vintIndexTB.Enabled = False
        Najveca(vTabela, Magacin)
    End Sub


    ''' <summary>
    ''' Prints the document numbered in T2 through frmRobStampaDok, then returns to the article
    ''' field.
    ''' </summary>
    Private Sub cmdStampa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdStampa.Click
        StampaIzGrida = False
        DugmeUGridu = True
        ZadatBroj = Val(T2.Text)
        frmRobStampaDok.ShowDialog()
        StojiNaTB.Enabled = False
        T13.Enabled = True
        T13.Focus()
    End Sub

    ''' <summary>
    ''' Defaults for a number with no rows. When CitajRobParametre finds a row for this table, Vp
    ''' and Vd come from RedW and the account from Konto.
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
    ''' <summary>
    ''' Double-clicking a code field works like F2. vintIndexTB is set before StojiNaTB changes, so
    ''' it keeps the field that had focus.
    ''' </summary>
    Private Sub T7_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles T1.MouseDoubleClick, T7.MouseDoubleClick, T10.MouseDoubleClick, T8.MouseDoubleClick, T13.MouseDoubleClick, T12.MouseDoubleClick
        vintIndexTB = StojiNaTB
        StojiNaTB = sender
        ImePolja = StojiNaTB.Name
        TRAZI(e)
    End Sub
    ''' <summary>
    ''' Prepares frmGridF2, which adds "Firma = ? AND" unless FirmaDod is "" or 99999999, then
    ''' "Naziv LIKE ?" to strSQL, ordered by strRedosled. FirmaDod is therefore the firm for T1,
    ''' vlngSifarnik for articles, and no filter for T7, T8, T10 and T12. A chosen code replaces the
    ''' field text and the field is reselected; Enter must still be pressed to check it.
    ''' </summary>
    Private Sub TRAZI(ByVal e As System.EventArgs)
        Select Case ImePolja
            Case "T1"
                IzabranaSifra = ""
                strRedosled = "Naziv"
                FirmaDod = vlngSIFRA_FIRME
                strSQL = "SELECT Sifra, Naziv, VRac FROM MatRac"
                frmGridF2.ShowDialog()
                If Len(IzabranaSifra) > 0 Then StojiNaTB.Text = IzabranaSifra
                T1_Enter(StojiNaTB, e)
            Case "T7"
                IzabranaSifra = ""
                strRedosled = "Naziv"
                FirmaDod = ""
                strSQL = "SELECT Sifra, Naziv FROM MatVp"
                frmGridF2.ShowDialog()
                If Len(IzabranaSifra) > 0 Then StojiNaTB.Text = IzabranaSifra
                T1_Enter(StojiNaTB, e)
            Case "T8"
                IzabranaSifra = ""
                strRedosled = "Naziv"
                FirmaDod = ""
                strSQL = "SELECT Sifra, Naziv FROM MatVd"
                frmGridF2.ShowDialog()
                If Len(IzabranaSifra) > 0 Then StojiNaTB.Text = IzabranaSifra
                T1_Enter(StojiNaTB, e)
            Case "T10"
                IzabranaSifra = ""
                strRedosled = "Naziv"
                FirmaDod = ""
                strSQL = "SELECT Sifra, Naziv FROM MatKomitent"
                frmGridF2.ShowDialog()
                If Len(IzabranaSifra) > 0 Then StojiNaTB.Text = IzabranaSifra
                T1_Enter(StojiNaTB, e)
            Case "T12"
                IzabranaSifra = ""
                strRedosled = "Naziv"
                FirmaDod = 99999999
                strSQL = "SELECT Sifra, Naziv FROM MatKonto"
                frmGridF2.ShowDialog()
                If Len(IzabranaSifra) > 0 Then StojiNaTB.Text = IzabranaSifra
                T1_Enter(StojiNaTB, e)
            Case "T13"
                IzabranaSifra = ""
                strRedosled = "Naziv"
                FirmaDod = vlngSifarnik
                strSQL = "SELECT Sifra, Naziv, Jm FROM MatArtikla"
                frmGridF2.ShowDialog()
                If Len(IzabranaSifra) > 0 Then StojiNaTB.Text = IzabranaSifra
                T1_Enter(StojiNaTB, e)
            Case "T20"
                IzabranaSifra = ""
                strRedosled = "Naziv"
                FirmaDod = vlngSifarnik
                strSQL = "SELECT Sifra, Naziv, Jm FROM MatArtikla"
                frmGridF2.ShowDialog()
                If Len(IzabranaSifra) > 0 Then StojiNaTB.Text = IzabranaSifra
                T1_Enter(StojiNaTB, e)

        End Select
    End Sub

    Private Sub cmdKraj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdKraj.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Closing passes the form to CloseMinForma and disposes it.
    ''' </summary>
    Private Sub frmMagOst_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        CloseMinForma(Me)
        Me.Dispose()
    End Sub
    ''' <summary>
    ''' Double-clicking label L1 to L5 opens the matching master list.
    ''' </summary>
    Private Sub L1_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles L1.MouseDoubleClick, L2.MouseDoubleClick, L3.MouseDoubleClick, L4.MouseDoubleClick, L5.MouseDoubleClick
        ImeLabele = CType(sender, Label).Name
        OTVORI()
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
    ''' In edit mode only, double-clicking a grid row makes it current. The grid row is mapped to
    ''' its DataRow through DataBoundItem and IndexOf, so a sorted grid still picks the right row of
    ''' myTable1.
    ''' </summary>
    Private Sub DataGridView1_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellDoubleClick
        If vbooIspravka And vbooPostoji Then
            inde = 0
            inde = e.RowIndex
            If inde < 0 Then
                Exit Sub
            End If

            inde = myTable1.Rows.IndexOf(CType(DataGridView1.Rows(inde).DataBoundItem, DataRowView).Row)
            Red1 = myTable1.Rows(inde)
            KontoStari = Red1.Item("Konto")
            TekuciRed = inde
            PrikaziZapis(0)
            StojiNaTB.Focus()
        End If
    End Sub
    ''' <summary>
    ''' MinMaxForma runs on each resize.
    ''' </summary>
    Private Sub ResizeMinMax(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        MinMaxForma(Me)
    End Sub

End Class
