' Keeps one document of the RobFakNeKupac table on screen for entry, editing and deletion. Header
' and item fields T1–T28 are filled from the keyboard: Enter checks a field, looks up the name for
' a code through shared lookup routines and moves on, and Enter on T26 saves the item. All rows
' sharing Firma, Magacin and BrojDokumenta are loaded into myTable1, with Red1 and TekuciRed
' marking the row on show. The flags vbooPostoji and vbooIspravka choose between entry mode, where
' new rows are appended, and edit mode, where Red1 is rewritten or deleted. In edit mode a save
' first takes the row's old effect off stock with IzmenaLagera("-"), then writes the row and adds
' the new effect with IzmenaLagera("+"). FizickiUpis is tried up to ten times, and both stock
' changes are undone if it still fails; Racun derives the stored amounts, and a row flagged
' Proknjizen cannot be changed.
Imports System.Data.OleDb
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports CrystalDecisions.ReportSource
Imports System.Windows.Forms.Design
Imports System.Windows.Forms.MessageBox
Imports System.Data

Partial Public Class frmRobFakNeKupac
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Disposes the designer's component container only when called through Dispose rather than
        ' finalization, and the Finally still runs the base Dispose even if that call throws.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents T27 As System.Windows.Forms.TextBox
    Friend WithEvents T28 As System.Windows.Forms.TextBox
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents NovToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DopuniDokumentToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents IspraviDokumentToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents IspraviZaglavljeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StampajDokumentToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BrisiStavkuToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents numLock As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Label33 As System.Windows.Forms.Label

    ''' <summary>
    ''' Holds every row of the document on screen, in RB order. It is both the grid's data source
    ''' and the table passed to FizickiUpis, so rows added, changed or deleted here are the ones
    ''' written.
    ''' </summary>
    Dim myTable1 As New DataTable
    ''' <summary>
    ''' The row that PrikaziZapis shows and that UpisiZapis, BrisiZapis and NapuniCenu read or
    ''' change. In entry mode it is replaced by a fresh NewRow before each save.
    ''' </summary>
    Dim Red1 As DataRow

    ''' <summary>
    ''' Dates kept as month/day/year text and parsed with DateValue only when rows are written.
    ''' DatKal1 feeds DatDokumenta, DatKal2 feeds DatumOtpremnice, and DatKal3 (DatKal2 plus the T18
    ''' day count) feeds DatumValute.
    ''' </summary>
    Dim DatKal1, DatKal2, DatKal3 As String
    ''' <summary>
    ''' Amounts for the current item, reset and recomputed by Racun and then stored by UpisiZapis.
    ''' </summary>
    Dim RadnaCena, Taksa, Zavisni, BFV, Rabat, NFV, FZU, IznosP1, IznosP2, IznosP3, IznosP4, Porezi, NV, Marza, VBP, VpCena, VpVrednost As Double
    ''' <summary>
    ''' vbooIspravka is true in edit mode: Ispravka sets it, and Unos and cmdNov clear it.
    ''' vbooPostoji is true once the document has at least one row; CitajPromene and a successful
    ''' UpisiZapis set it.
    ''' </summary>
    Dim vbooIspravka, vbooPostoji As Boolean
    ''' <summary>
    ''' BrojRedova is the row count as this form tracks it, and TekuciRed is the index of Red1 in
    ''' myTable1. The navigation keys keep TekuciRed between 0 and BrojRedova - 1.
    ''' </summary>
    Dim BrojRedova, TekuciRed As Integer
    Dim gSQL As String
    ''' <summary>
    ''' Keeps the form's starting background so that Unos and cmdNov can restore it after Ispravka
    ''' paints edit mode PaleGoldenrod.
    ''' </summary>
    Dim BOJA As System.Drawing.Color
    ''' <summary>
    ''' Copied from the shown row by PrikaziZapis. While it is true, UPISI, BrisiZapis and the
    ''' header update refuse to change anything; cmdNov clears it for a new document.
    ''' </summary>
    Dim Proknjizen As Boolean

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Shows the key help text: TipkeUnos in entry mode and TipkeIspravka in edit mode.
    ''' </summary>
    Public WithEvents lblHELP As System.Windows.Forms.Label

    ''' <summary>
    ''' Sets the firm and T1 from the shared globals and disables the print, edit, new, header,
    ''' delete and append commands. None of them has a document to act on until T2 loads one through
    ''' CitajPromene.
    ''' </summary>
    Private Sub frmRobFakNeKupac_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        vintIndexTB = T1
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

    End Sub

    ''' <summary>
    ''' Runs each time the form gets focus and points the shared globals NazivForme, vTabela,
    ''' vTabelaP, IdiNaTxt and PosTxt at this form, so routines reading them act on this table and
    ''' these fields. IdiNaTxt (T21) is where focus returns after a save, and PosTxt (T26) is the
    ''' field disabled after it.
    ''' </summary>
    Private Sub frmRobFakNeKupac_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        NazivForme = Me
        vTabela = "RobFakNeKupac"
        vTabelaP = "RobFakNeKupac"
        IdiNaTxt = T21
        PosTxt = T26

        ' When vIspravkaGrid is set, a given document is opened directly: T1 and T2 come from
        ' vlngSIFRA_RAC and vBrojDokumenta, and CitajPromene loads it. The flag is then cleared so
        ' later activations don't reload it.
        If vIspravkaGrid = True Then
            T0.Text = vlngSIFRA_FIRME
            lb0.Text = vstrIME_FIRME
            T1.Text = vlngSIFRA_RAC
            strSifra_cit = T1.Text
            MagCit()
            lb2.Text = strNaziv_cit
            T2.Text = vBrojDokumenta
            ' PredlozenBroj is zeroed so that CitajPromene does not treat the loaded document as
            ' the number proposed for a new one and refuse it as taken.
            PredlozenBroj = 0
            CitajPromene()
            T20.Text = KontoStari
            lblHELP.Text = TipkeUnos
            vIspravkaGrid = False
            vintIndexTB = IdiNaTxt
        End If

        ' The NUM indicator is refreshed on every activation because Num Lock may have changed
        ' while another window had focus.
        CheckLockKeys()
        vintIndexTB.Focus()
    End Sub


    ''' <summary>
    ''' Central keyboard handler for the text fields. Enter checks the field named in ImePolja and,
    ''' when the check passes, usually moves on with Skok; a failed check just exits, leaving focus
    ''' in place for a correction. Escape goes back with Nazad, and PageUp/PageDown/Home/End move
    ''' Red1 through myTable1. F1, F2 and F8 open lookups and master forms, F4 starts a free-text
    ''' item, F5/F6 switch between entry and edit mode, and F11 deletes the current item.
    ''' </summary>
    Private Sub T1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles T1.KeyDown, T2.KeyDown, T3.KeyDown, T4.KeyDown, _
T5.KeyDown, T6.KeyDown, T7.KeyDown, T8.KeyDown, T9.KeyDown, T10.KeyDown, T11.KeyDown, T12.KeyDown, T13.KeyDown, T14.KeyDown, T15.KeyDown, T18.KeyDown, _
T20.KeyDown, T21.KeyDown, T22.KeyDown, T23.KeyDown, T24.KeyDown, T26.KeyDown, T16.KeyDown, T17.KeyDown, T19.KeyDown, T25.KeyDown, T0.KeyDown, T27.KeyDown, T28.KeyDown

        ' StojiNaTB and ImePolja are shared with the KeyPress filter, TRAZI and the save routines,
        ' so they are set before anything else. KeyDown fires before KeyPress, so the filter sees
        ' this field's name.
        StojiNaTB = CType(sender, TextBox)
        ImePolja = StojiNaTB.Name
        Dim dBroj As Double

        Select Case e.KeyCode
            Case Keys.Enter
                Select Case ImePolja
                    Case "T1"
                        ' T1 accepts only the value equal to vlngSIFRA_RAC; any other entry is
                        ' ignored without a message.
                        If Val(StojiNaTB.Text) <> vlngSIFRA_RAC Then Exit Sub
                        strSifra_cit = StojiNaTB.Text
                        Call MagCit()
                        Konto = Konto_mag
                        lb2.Text = strNaziv_cit
                        If booPostoji_cit Then
                            Magacin = StojiNaTB.Text
                            Skok(StojiNaTB)
                        Else
                            StojiNaTB.Focus()
                        End If
                        ' Najveca runs with the current Magacin on every Enter in T1 that passes
                        ' the check above, including when MagCit did not find the code.
                        Najveca(vTabela, Magacin)
                        Call T1_Enter(StojiNaTB, e)
                    Case "T2"
                        If IsNumeric(Val(T1.Text)) = False Then Exit Sub
                        vbooPostoji = False
                        ' A positive number loads that document. If it has rows, CitajPromene
                        ' shows the header and moves focus to IdiNaTxt itself; if not, vbooPostoji
                        ' stays false and Skok continues with the header of a new document. Zero
                        ' or non-numeric text clears the field.
                        If Val(StojiNaTB.Text) > 0 Then
                            Call CitajPromene()
                            cmdNov.Enabled = True
                            NovToolStripMenuItem.Enabled = True
                            If vbooPostoji = False Then Call Skok(StojiNaTB)
                        Else
                            StojiNaTB.Text = ""
                        End If
                    Case "T3"
                        If vbooIspravka = False Then
                            ' In entry mode, T3 prefills the document date with today, with the
                            ' year kept as two digits (year minus 2000). In edit mode the stored
                            ' date is left alone.
                            T4.Text = Today.Day
                            T5.Text = Today.Month
                            T6.Text = Today.Year - 2000
                        End If
                        Call Skok(StojiNaTB)
                    Case "T4"
                        If Val(StojiNaTB.Text) < 1 Or Val(StojiNaTB.Text) > 31 Then Exit Sub
                        Call Skok(StojiNaTB)
                    Case "T5"
                        If Val(StojiNaTB.Text) < 1 Or Val(StojiNaTB.Text) > 12 Then Exit Sub
                        Call Skok(StojiNaTB)
                    Case "T6"
                        ' DatKal1 is built month first, then day, then year, and must pass IsDate
                        ' before anything is copied. The document date then becomes the default
                        ' for the second date in T12–T14, and T9 starts as the plain month number.
                        DatKal1 = T5.Text & "/" & T4.Text & "/" & T6.Text
                        If IsDate(DatKal1) = False Then Exit Sub
                        T12.Text = T4.Text
                        T13.Text = T5.Text
                        T14.Text = T6.Text
                        T9.Text = Val(T5.Text)
                        If vNalog = 1 Then
                            If Val(T5.Text) < 10 Then T5.Text = "0" & Val(T5.Text)
                            ' With vNalog = 1, T9 is the week of the year (weeks start on Sunday,
                            ' week 1 holds 1 January) followed by the month padded to two digits;
                            ' week 9 with month 3 gives "9" & "03" = "903". With vNalog = 2 it is
                            ' copied from vBrojNalogaPrethodnogDokumenta, and any other value
                            ' keeps the plain month.
                            T9.Text = DatePart("ww", DateValue(DatKal1), vbSunday, vbFirstJan1) & T5.Text
                        ElseIf vNalog = 2 Then
                            T9.Text = vBrojNalogaPrethodnogDokumenta
                        End If
                        Call Skok(StojiNaTB)
                    Case "T7"
                        ' The code fields refuse zero or empty input. After each lookup the name
                        ' label is filled even when the code was not found, but focus moves on
                        ' only when booPostoji_cit is set.
                        If Val(StojiNaTB.Text) = 0 Then Exit Sub
                        strSifra_cit = StojiNaTB.Text
                        Call VpCit()
                        lb1.Text = strNaziv_cit
                        lbKontoA.Text = strIndikator_cit
                        If booPostoji_cit = False Then Exit Sub
                        Call Skok(StojiNaTB)
                    Case "T8"
                        If Val(StojiNaTB.Text) = 0 Then Exit Sub
                        strSifra_cit = StojiNaTB.Text
                        Call VdCit()
                        lb4.Text = strNaziv_cit
                        If booPostoji_cit = False Then Exit Sub
                        Call Skok(StojiNaTB)
                    Case "T9"
                        If Val(StojiNaTB.Text) = 0 Then Exit Sub
                        Call Skok(StojiNaTB)
                    Case "T10"
                        If Val(StojiNaTB.Text) = 0 Then Exit Sub
                        strSifra_cit = StojiNaTB.Text
                        Call KomitentCit()
                        lb5.Text = strNaziv_cit
                        lb14.Text = strMesto_cit
                        ' The T10 code is copied into T15 as its default, and the T15 lookup later
                        ' overwrites lb5 and lb14.
                        T15.Text = T10.Text
                        If booPostoji_cit Then Call Skok(StojiNaTB)
                    Case "T11"
                        Call Skok(StojiNaTB)
                    Case "T12"
                        If Val(StojiNaTB.Text) < 1 Or Val(StojiNaTB.Text) > 31 Then Exit Sub
                        Call Skok(StojiNaTB)
                    Case "T13"
                        If Val(StojiNaTB.Text) < 1 Or Val(StojiNaTB.Text) > 12 Then Exit Sub
                        Call Skok(StojiNaTB)
                    Case "T14"
                        ' The second date must be a valid month/day/year and may not lie after
                        ' today; DatKal2 is also the base for the T18 day count.
                        DatKal2 = T13.Text & "/" & T12.Text & "/" & T14.Text
                        If IsDate(DatKal2) = False Then Exit Sub
                        If DateValue(DatKal2) > Today Then Exit Sub
                        Skok(StojiNaTB)
                    Case "T15"
                        If Val(StojiNaTB.Text) = 0 Then Exit Sub
                        strSifra_cit = StojiNaTB.Text
                        Call KomitentCit()
                        lb5.Text = strNaziv_cit
                        lb14.Text = strMesto_cit
                        If booPostoji_cit Then Call Skok(StojiNaTB)
                    Case "T18"
                        dBroj = Val(StojiNaTB.Text)
                        Dim DT As Date
                        Dim ToStr As String
                        ' The number of days in T18 is added to DatKal2, so 30 gives the date 30
                        ' days after the T14 date. danmesgod splits the result into dd, mm and gg;
                        ' DatKal3 is rebuilt month first for DateValue, while lb6 shows the day
                        ' first.
                        DT = DateAdd("d", dBroj, (DatKal2))
                        ToStr = DT
                        danmesgod(ToStr, dd, mm, gg)
                        DT = ToStr
                        DatKal3 = mm & "/" & dd & "/" & gg
                        lb6.Text = dd & "/" & mm & "/" & gg
                        Call Skok(StojiNaTB)
                    Case "T20"
                        If Len(StojiNaTB.Text) < 1 Then Exit Sub
                        strSifra_cit = StojiNaTB.Text
                        Call KontoCit()
                        lb3.Text = strNaziv_cit
                        If booPostoji_cit Then Call Skok(StojiNaTB)
                    Case "T21"
                        If Len(StojiNaTB.Text) = 0 Then Exit Sub
                        ' Article codes are stored upper case. When ArtCit finds the article,
                        ' TbCit fills lb8 and CitCenu fills lb11 and, in entry mode, the price in
                        ' T23; an unknown code leaves focus here.
                        StojiNaTB.Text = UCase(StojiNaTB.Text)
                        strSifra_cit = StojiNaTB.Text
                        Call ArtCit()
                        lb9.Text = strNaziv_cit
                        lb10.Text = vstrJm
                        lb7.Text = vintTb
                        If booPostoji_cit Then
                            strSifra_cit = vintTb
                            Call TbCit()
                            lb8.Text = Zpp
                            PaziMag = Val(T1.Text)
                            Call CitCenu()
                        Else
                            Exit Sub
                        End If
                        ' A coded article replaces any free text typed after F4, so T27 and T28
                        ' are emptied.
                        If Len(StojiNaTB.Text) <> 0 Then
                            T27.Text = ""
                            T28.Text = ""
                        End If
                        Call Skok(StojiNaTB)
                    Case "T22"
                        If Val(StojiNaTB.Text) = 0 Then Exit Sub
                        ' Zero quantity or zero price is refused. Izgled is called with 3 for the
                        ' quantity and 2 for the price before focus moves on.
                        Call Izgled(StojiNaTB.Name, 3)
                        Call Skok(StojiNaTB)
                    Case "T23"
                        If Val(StojiNaTB.Text) = 0 Then Exit Sub
                        Call Izgled(StojiNaTB.Name, 2)
                        StojiNaTB.BackColor = Color.White
                        Call Skok(StojiNaTB)
                    Case "T24"
                        ' The amounts UpisiZapis stores are the ones computed here. An item saved
                        ' without passing T24 again therefore keeps the amounts of the last
                        ' computation.
                        Call Racun()
                        Call Izgled(StojiNaTB.Name, 2)
                        Call Skok(StojiNaTB)
                    Case "T26"
                        ' Enter on T26 saves the item through UPISI, and the free-text fields are
                        ' hidden again for the next item.
                        Call UPISI()
                        T27.Visible = False
                        T28.Visible = False
                    Case "T27"
                        If Len(StojiNaTB.Text) = 0 Then Exit Sub
                        ' Free-text flow after F4: T27 must not be empty, T28 follows with the
                        ' caret at its end, and Enter on T28 enables T22 so quantity entry
                        ' continues from there.
                        T28.Focus()
                        T28.Select(Len(T28.Text) + 1, 1)
                    Case "T28"
                        T22.Enabled = True
                        T22.Focus()
                    Case Else
                        Call Skok(StojiNaTB)
                End Select
            Case Keys.Escape
                Select Case ImePolja
                    Case "T1"
                        Me.Close()
                        Exit Sub
                    Case "T20"
                        ' Escape on T20 goes back only in edit mode and shows a message in entry
                        ' mode. Escape on T1 closes the form, on T27 returns to T21, and on T3
                        ' does nothing.
                        If vbooIspravka = False Then MsgBox("Nema nazad", MsgBoxStyle.Information, "Uci u ispravku") Else Nazad(StojiNaTB)
                    Case "T27"
                        T21.Focus()
                    Case Else
                        If ImePolja <> "T3" Then Call Nazad(StojiNaTB)
                End Select
            Case Keys.PageUp
                ' Row navigation needs a loaded document. PageUp and PageDown stop at the first
                ' and last row instead of wrapping. Each move reloads KontoStari from the new row,
                ' so a later edit reverses stock on that row's own account.
                If vbooPostoji = False Then Exit Sub
                If TekuciRed - 1 < 0 Then Exit Sub
                TekuciRed = TekuciRed - 1
                Red1 = myTable1.Rows(TekuciRed)
                KontoStari = Red1.Item("Konto")
                PrikaziZapis(0)
                T1_Enter(StojiNaTB, e)
            Case Keys.PageDown
                If vbooPostoji = False Then Exit Sub
                If TekuciRed + 1 >= BrojRedova Then Exit Sub
                TekuciRed = TekuciRed + 1
                Red1 = myTable1.Rows(TekuciRed)
                KontoStari = Red1.Item("Konto")
                If vbooIspravka = False Then
                    If TekuciRed >= BrojRedova Then
                        Call BrisiFormu(21)
                        vintIndexTB.Enabled = False
                        IdiNaTxt.Enabled = True
                        IdiNaTxt.Focus()
                        Exit Sub
                    End If
                End If

                PrikaziZapis(0)
                Call T1_Enter(StojiNaTB, e)
            Case Keys.Home
                If vbooPostoji = False Then Exit Sub
                If TekuciRed < 0 Then Exit Sub
                ' Home and End jump to row 0 and to row BrojRedova - 1 and show that row with its
                ' item fields through PrikaziZapis(0).
                TekuciRed = 0
                Red1 = myTable1.Rows(TekuciRed)
                KontoStari = Red1.Item("Konto")
                If TekuciRed >= BrojRedova Then Exit Sub
                PrikaziZapis(0)
                Call T1_Enter(StojiNaTB, e)
            Case Keys.End
                If vbooPostoji = False Then Exit Sub
                If TekuciRed < 0 Then Exit Sub
                TekuciRed = BrojRedova - 1
                Red1 = myTable1.Rows(TekuciRed)
                KontoStari = Red1.Item("Konto")

                If TekuciRed >= BrojRedova Then Exit Sub
                PrikaziZapis(0)
                Call T1_Enter(StojiNaTB, e)

            Case Keys.F1
                Select Case ImePolja
                    Case "T10"
                        vintIndexTB = StojiNaTB
                        ' F1 calls TRAZI1 with lbKontoA.Text for T10 and with the account in T20
                        ' for T21; vintIndexTB is set first so focus can come back to this field.
                        Call TRAZI1(e, "K", lbKontoA.Text)
                    Case "T21"
                        vintIndexTB = StojiNaTB
                        Call TRAZI1(e, "A", T20.Text)
                End Select
                If Len(IzabranaSifra) > 0 Then StojiNaTB.Text = IzabranaSifra
                Call T1_Enter(StojiNaTB, e)
            Case Keys.F2
                vintIndexTB = StojiNaTB
                Call TRAZI(e)
            Case Keys.F4
                ' F4 starts a free-text item. T21 may hold 1, 2 or 10 to pick that value for
                ' vintTb; any other entry gives 1. T21 is then cleared, TbCit fills lb8 for that
                ' value, and T27/T28 appear for the item text.
                vintTb = 1
                If Val(T21.Text) = 1 Then vintTb = 1
                If Val(T21.Text) = 2 Then vintTb = 2
                If Val(T21.Text) = 10 Then vintTb = 10
                T21.Text = ""
                strSifra_cit = vintTb
                lb7.Text = vintTb
                Call TbCit()
                lb8.Text = Zpp
                T27.Visible = True
                T28.Visible = True
                T27.Enabled = True
                T28.Enabled = True
                T27.Focus()

            Case Keys.F5
                ' F5 returns to entry mode and F6 enters edit mode; both leave focus on
                ' vintIndexTB.
                Unos()
                vintIndexTB.Focus()
            Case Keys.F6
                Ispravka()
                vintIndexTB.Focus()
            Case Keys.F8
                ' F8 opens the master-data form matching the field. vintIndexTB is set first so
                ' focus can return to this field after the dialog closes.
                vintIndexTB = StojiNaTB
                Select Case ImePolja
                    Case "T2"
                        frmMatRac.ShowDialog()
                    Case "T7"
                        frmMatVp.ShowDialog()
                    Case "T8"
                        frmMatVd.ShowDialog()
                    Case "T10"
                        frmMatKomitent.ShowDialog()
                    Case "T15"
                        frmMatKomitent.ShowDialog()
                    Case "T20"
                        frmMatKonto.ShowDialog()
                    Case "T21"
                        frmMatArtikla.ShowDialog()
                End Select
                vintIndexTB.Focus()
            Case Keys.F10
                MsgBox("Taster F10 za sada nema funkciju !", vbInformation, "Obavestenje")
            Case Keys.F11
                ' F11 deletes the current item; BrisiZapis itself also requires edit mode.
                If vbooPostoji = True Then
                    Call BrisiZapis()
                Else
                    MsgBox("DOKUMENAT ne postoji!", vbInformation, "Brisanje STAVKI")
                End If
            Case Keys.F12
                If ImePolja < "T1" Or ImePolja > PosTex Then Exit Sub
        End Select
    End Sub

    ''' <summary>
    ''' Loads every row of the document named by the firm, T1 and T2 into myTable1 in RB order,
    ''' passing the three values as parameters rather than as SQL text. TekuciRed starts at the last
    ''' row, so an existing document opens on its latest item.
    ''' </summary>
    Private Sub CitajPromene()
        gSQL = "SELECT * FROM RobFakNeKupac WHERE Firma = ? AND Magacin = ? AND BrojDokumenta = ? ORDER BY RB"
        myAdapter1 = CitajTabeluP(myTable1, gSQL, vlngSIFRA_FIRME, CInt(Val(T1.Text)), CInt(Val(T2.Text)))
        BrojRedovaW1 = myTable1.Rows.Count
        BrojRedova = BrojRedovaW1
        TekuciRed = BrojRedova - 1
        ' No rows means a new document: Parametri fills default header values and vbooPostoji
        ' stays false.
        If BrojRedova < 1 Then
            Parametri()
            vbooPostoji = False
        Else
            vbooPostoji = True
            ' Rows found under the number proposed for a new document mean that number is already
            ' taken, as the message says. The user is sent back to T1 rather than appending to
            ' that document.
            If Val(T2.Text) = PredlozenBroj Then
                MsgBox("Ovaj broj dokumenta je vec neko zauzeo  !", MsgBoxStyle.Information, "Obavestenje")
                T2.Enabled = False
                T1.Enabled = True
                T1.Focus()
                Exit Sub
            End If
            ' For an existing document, the last row's account becomes KontoStari and the edit,
            ' print and new commands are enabled. PrikaziZapis(1) shows only the header and leaves
            ' the item fields empty for the next entry.
            Red1 = myTable1.Rows(TekuciRed)
            KontoStari = Red1.Item("Konto")
            cmdNov.Enabled = True
            cmdIspravka.Enabled = True
            cmdStampa.Enabled = True
            NovToolStripMenuItem.Enabled = True
            IspraviDokumentToolStripMenuItem.Enabled = True
            StampajDokumentToolStripMenuItem.Enabled = True
            BrisiStavkuToolStripMenuItem.Enabled = False
            PrikaziZapis(1)
            StojiNaTB.Enabled = False
            IdiNaTxt.Enabled = True
            IdiNaTxt.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Shows Red1 on the form once a document is loaded, taking Proknjizen from the row first.
    ''' Header fields are filled only in entry mode, so in edit mode an unsaved header change
    ''' survives moving between rows. With q = 0 the item fields are filled from the row and the
    ''' same lookups run as Enter would; any other q clears them.
    ''' </summary>
    Private Sub PrikaziZapis(ByVal q As Integer)
        If vbooPostoji = False Then Exit Sub
        Dim i As System.Data.DataRow
        i = Red1
        Proknjizen = i.Item("Proknjizen")
        If vbooIspravka = False Then
            ' Stored dates are split by danmesgod into dd, mm and gg for the text fields.
            ' DatKal1–DatKal3 keep the stored values, so a save without re-entering the dates
            ' writes them back unchanged.
            danmesgod(i("DatDokumenta"), dd, mm, gg)
            DatKal1 = Red1.Item("DatDokumenta")
            T4.Text = dd
            T5.Text = mm
            T6.Text = gg
            T3.Text = i.Item("BrojDokDrugi").ToString
            T8.Text = Red1.Item("Vd")
            strSifra_cit = T8.Text
            VdCit()
            lb4.Text = strNaziv_cit
            T9.Text = Red1.Item("Nalog")
            T7.Text = Red1.Item("Vp")
            strSifra_cit = T7.Text
            VpCit()
            lb1.Text = strNaziv_cit
            lbKontoA.Text = strIndikator_cit
            T10.Text = Red1.Item("SifKomitenta")
            strSifra_cit = T10.Text
            KomitentCit()
            lb5.Text = strNaziv_cit
            T11.Text = i.Item("BrojOtpremnice").ToString
            danmesgod(i("DatumOtpremnice"), dd, mm, gg)
            DatKal2 = Red1.Item("DatumOtpremnice")
            T12.Text = dd
            T13.Text = mm
            T14.Text = gg
            T15.Text = Red1.Item("SifraOtpreme")
            strSifra_cit = T15.Text
            ' T15 runs KomitentCit again, so lb5 ends with the T15 name rather than the T10 name.
            KomitentCit()
            lb5.Text = strNaziv_cit
            lb14.Text = strMesto_cit
            T16.Text = Red1.Item("Napomena")
            T17.Text = Red1.Item("NacinPlacanja")
            T18.Text = Red1.Item("Dana")
            danmesgod(i("DatumValute"), dd, mm, gg)
            DatKal3 = Red1.Item("DatumValute")
            lb6.Text = dd & "/" & mm & "/" & gg
            T19.Text = Red1.Item("IndPor")
            T20.Text = Red1.Item("Konto")
        End If

        ' CitCenu runs only if ArtCit finds the article, with PaziMag taken from T1. In edit mode
        ' it refreshes lb11 but leaves T23 alone, and T23 is then filled from the stored Cena.
        If q = 0 Then
            T20.Text = Red1.Item("Konto")
            strIndikator_cit = ""
            strSifra_cit = T20.Text
            KontoCit()
            lb3.Text = strNaziv_cit
            T21.Text = Red1.Item("SifArtikla")
            strSifra_cit = T21.Text
            ArtCit()
            lb9.Text = strNaziv_cit
            lb10.Text = vstrJm
            lb7.Text = vintTb
            If booPostoji_cit Then
                strSifra_cit = vintTb
                TbCit()
                lb8.Text = Zpp
                PaziMag = Val(T1.Text)
                CitCenu()
            End If
            T22.Text = Red1.Item("Kolicina")
            Izgled(T22.Name, 3)
            T23.Text = Red1.Item("Cena")
            Izgled(T23.Name, 2)
            T24.Text = Red1.Item("Rabat")
            T25.Text = Red1.Item("Danap")
            T26.Text = Red1.Item("AvansnaS")
            ' A row whose article code is zero or empty is a free-text item, so T27 and T28 are
            ' made visible to show its text.
            If Val(T21.Text) = 0 Then
                T27.Visible = True
                T28.Visible = True
            End If
            T27.Text = Red1.Item("Artikal1")
            T28.Text = Red1.Item("Artikal2")
        Else
            T21.Text = ""
            T22.Text = ""
            T23.Text = ""
            T24.Text = ""
            T25.Text = ""
            T26.Text = ""
            T27.Text = ""
            T28.Text = ""
        End If
        i = Nothing
        ' LabelRK shows the row count, and NalogGrid selects TekuciRed in the grid, keeping grid
        ' and form on the same row.
        LabelRK.Text = BrojRedova
        NalogGrid()
    End Sub
    ''' <summary>
    ''' Computes the item amounts from quantity T22, price T23 and discount percent T24, each
    ''' rounded to two decimals through Format "0.00". Outside retail: 10 × 12.00 gives BFV 120.00,
    ''' a 10% discount gives Rabat 12.00 and NFV 108.00. With pp(1) = 20 and the other rates 0,
    ''' IznosP1 = 21.60 and VBP = 129.60, which lb12 shows and the save stores as BrutoVrednost.
    ''' </summary>
    Private Sub Racun()
        Taksa = 0 : NFV = 0 : BFV = 0 : Porezi = 0 : Rabat = 0 : IznosP1 = 0
        IznosP2 = 0 : IznosP3 = 0 : IznosP4 = 0 : VBP = 0 : VpCena = 0
        RadnaCena = Val(T23.Text)
        BFV = Format(Val(T22.Text) * RadnaCena, "0.00")
        ' The discount is a percentage of BFV; for example 12.50 × 8 / 100 = 1.00.
        Rabat = Format(BFV * Val(T24.Text) / 100, "0.00")
        NFV = BFV - Rabat
        If vRacInd1 = "MP" Then
            If vstrPDV_FIRME = "NE" Then
            Else
                ' When vRacInd1 is "MP" and vstrPDV_FIRME is not "NE", NFV is reduced by the sum
                ' of the four rates: 108 with rates totalling 20 gives 108 / 120 × 100 = 90.00.
                NFV = Format(NFV / (100 + (pp(1) + pp(2) + pp(3) + pp(4))) * 100, "0.00")
            End If
        End If
        IznosP1 = Format(NFV * pp(1) / 100, "0.00")
        IznosP2 = Format(NFV * pp(2) / 100, "0.00")
        IznosP3 = Format(NFV * pp(3) / 100, "0.00")
        IznosP4 = Format(NFV * pp(4) / 100, "0.00")
        Porezi = IznosP1 + IznosP2 + IznosP3 + IznosP4
        ' All taxes are zeroed when T19 is 1, when vstrPDV_FIRME is "NE" or when vstrPDV_KOMITENTA
        ' is "OS". In retail this makes NFV equal to VBP.
        If Val(T19.Text) = 1 Or vstrPDV_FIRME = "NE" Or vstrPDV_KOMITENTA = "OS" Then
            Porezi = 0 : IznosP1 = 0 : IznosP2 = 0 : IznosP3 = 0 : IznosP4 = 0
        End If
        ' In retail, the gross value is what was entered less the discount and the net value is the
        ' gross minus taxes. For example, BFV 120 with 20% tax gives tax 20, NFV 100, VBP 120.
        If vRacInd1 = "MP" Then
            VBP = BFV - Rabat
            NFV = VBP - Porezi
        Else
            VBP = BFV - Rabat + Porezi
        End If
        lb12.Text = VBP
    End Sub
    ''' <summary>
    ''' Save entry point for Enter on T26. A row of a Proknjizen document is refused, and edit mode
    ''' without a loaded document asks for a mode change. Otherwise UpisiZapis saves and focus
    ''' returns to IdiNaTxt; in entry mode BrisiFormu(21) and the two labels prepare the next line.
    ''' </summary>
    Private Sub UPISI()
        If Proknjizen Then
            MessageBox.Show("Ovaj dokument je proknjizen u glavnoj knjizi, ne mozete ga menjati!", "UPOZORENJE", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button3)
            vintIndexTB.Focus()
            Exit Sub
        End If
        If vbooIspravka = True And vbooPostoji = False Then
            MsgBox("Promenite MOD F5/F6 !", MsgBoxStyle.Information, "Upisivanje stavke")
        Else
            UpisiZapis()
            PosTxt.Enabled = False
            IdiNaTxt.Enabled = True
            IdiNaTxt.Focus()
            If vbooIspravka = False Then
                BrisiFormu(21)
                lb9.Text = "" : lb10.Text = ""
            End If
        End If
    End Sub
    ''' <summary>
    ''' Writes the form into Red1 and saves it. In edit mode the old row's stock effect is reversed
    ''' first, while Red1 still holds the old values. The row is then filled (a NewRow with firm,
    ''' T1, T2 and the next RB in entry mode), the new effect is applied, and FizickiUpis is retried
    ''' while Greska is set. Only rows with an article code touch stock, so free-text items skip
    ''' every IzmenaLagera call.
    ''' </summary>
    Private Sub UpisiZapis()
        Dim i As System.Data.DataRow
        ' **************** POCETNA PROVERA ********************************
        If vbooPostoji = False Then
            If PredlozenBroj = Val(T2.Text) Then Najveca(vTabela, Magacin)
        End If
        ' Provera ispravnosti starih podataka, da li se vratio lager i stanje ????????????????????????????
        If vbooIspravka = True Then
            If Not Len(Red1.Item("SifArtikla")) = 0 Then
                PaziMag = Val(T1.Text)
                KojiMag = 0
                PaziKonto = KontoStari
                ' NapuniCenu has to run before the row is overwritten below, so c carries the old
                ' quantity and value. KontoStari makes the reversal hit the account the row was
                ' saved under, and a failed IzmenaLagera closes the form without saving.
                NapuniCenu()
                IzmenaLagera("-")
                If Ispravno = False Then Me.Close() : Exit Sub
                ' Keeps this reversal so the rollback after ten write attempts can add it back.
                c_Stari = c
            End If
        End If

        ' **************** UPISIVANJE U NIZ 1 ********************************
        If vbooIspravka = False Then Red1 = myTable1.NewRow()
        i = Red1
        If vbooIspravka = False Then
            i.Item("Firma") = vlngSIFRA_FIRME
            i.Item("Magacin") = Val(T1.Text)
            i.Item("BrojDokumenta") = Val(T2.Text)
            ' NajveciRB sets NajRB for this document, which gives the new row its RB.
            NajveciRB(vTabela, Magacin, Val(T2.Text))
            i.Item("RB") = NajRB
            cmdIspravka.Enabled = True
            cmdStampa.Enabled = True
            StampajDokumentToolStripMenuItem.Enabled = True
            IspraviDokumentToolStripMenuItem.Enabled = True
            ' New rows take their account from Konto_mag, replacing whatever T20 held.
            T20.Text = Konto_mag
        End If
        i.Item("DatDokumenta") = DateValue(DatKal1)
        i.Item("BrojDokDrugi") = T3.Text & " "
        i.Item("Konto") = T20.Text
        ' Konto and KontoStari now follow the account being saved, so the stock update below and
        ' any later edit use it.
        KontoStari = Red1.Item("Konto") : Konto = Red1.Item("Konto")
        i.Item("Vd") = Val(T8.Text)
        i.Item("Nalog") = Val(T9.Text)
        i.Item("Vp") = Val(T7.Text)
        i.Item("SifKomitenta") = Val(T10.Text)
        i.Item("BrojOtpremnice") = T11.Text & " "
        i.Item("DatumOtpremnice") = DateValue(DatKal2)
        i.Item("SifraOtpreme") = T15.Text
        i.Item("Napomena") = T16.Text & ""
        i.Item("NacinPlacanja") = T17.Text & ""
        i.Item("Dana") = Val(T18.Text)
        i.Item("DatumValute") = DateValue(DatKal3)
        i.Item("IndPor") = Val(T19.Text)
        i.Item("Sifarnik") = vlngSifarnik
        i.Item("SifArtikla") = T21.Text
        i.Item("Kolicina") = CDec(T22.Text)
        i.Item("Cena") = CDec(T23.Text)
        i.Item("VPVrednost") = BFV
        i.Item("Rabat") = CDec(Val(T24.Text))
        i.Item("Danap") = Val(T25.Text)
        i.Item("RabatIznos") = Rabat
        i.Item("NetoVrednost") = CDec(NFV)
        '18.11.2014.
        i.Item("Tb") = Val(lb7.Text)
        i.Item("SifraPoreza1") = Val(po(1))
        i.Item("Por1") = Val(pp(1))
        i.Item("Por1Iznos") = IznosP1
        i.Item("SifraPoreza2") = po(2)
        i.Item("Por2") = pp(2)
        i.Item("Por2Iznos") = IznosP2
        i.Item("SifraPoreza3") = po(3)
        i.Item("Por3") = pp(3)
        i.Item("Por3Iznos") = IznosP3
        i.Item("SifraPoreza4") = po(4)
        i.Item("Por4") = pp(4)
        i.Item("Por4Iznos") = IznosP4
        ' BrutoVrednost is read back from lb12, where Racun put VBP.
        i.Item("BrutoVrednost") = CDec(Val(lb12.Text))
        '18.11.2014.
        i.Item("AvansnaS") = Val(T26.Text)
        i.Item("DatumS") = Now
        i.Item("Korisnik") = vstrKORISNIK
        i.Item("NazivTabele") = vTabela
        i.Item("KontoA") = lbKontoA.Text
        i.Item("Artikal1") = T27.Text & ""
        i.Item("Artikal2") = T28.Text & ""
        i.Item("Proknjizen") = False
        i = Nothing

        ' **************** NOVO STANJE U LAGER ********************************
        If Not Len(Red1.Item("SifArtikla")) = 0 Then
            ' The new values are applied with IzmenaLagera("+") on Konto, and c_Novi keeps them
            ' for the rollback.
            PaziMag = Val(T1.Text)
            KojiMag = 0
            PaziKonto = Konto
            NapuniCenu()
            IzmenaLagera("+")
            If Ispravno = False Then Me.Close() : Exit Sub
            c_Novi = c
        End If
        ' Only a new row is added to myTable1, and only after stock was updated. BrojRedova and
        ' TekuciRed grow with it so the grid selects the new row.
        If vbooIspravka = False Then
            myTable1.Rows.Add(Red1)
            BrojRedova = BrojRedova + 1
            TekuciRed = TekuciRed + 1
        End If

        Gre = 0
        Do
            If vbooIspravka = False Then
                If vbooPostoji = False Then
                    ' For a new document still on the proposed number, each attempt calls Najveca
                    ' again and copies T2 into the row, so the number T2 holds at that moment is
                    ' the one written.
                    If PredlozenBroj = Val(T2.Text) Then
                        Najveca(vTabela, Magacin)
                        Red1.Item("BrojDokumenta") = Val(T2.Text)
                    End If
                End If
            End If
            ' Tried up to ten times while Greska stays set; an Ispravno = False from FizickiUpis
            ' closes the form at once.
            FizickiUpis(myTable1)
            If Ispravno = False Then Me.Close() : Exit Sub
            Gre = Gre + 1
            If Gre = 10 Then Exit Do
        Loop While Greska
        ' After the tenth attempt both stock changes are undone: the old effect is added back
        ' (edit mode only) and the new one subtracted. The form then closes with an error and
        ' Ispravno set to False.
        If Gre = 10 Then
            If vbooIspravka = True Then
                If Not Len(Red1.Item("SifArtikla")) = 0 Then
                    c = c_Stari
                    IzmenaLagera("+")
                    If Ispravno = False Then Me.Close()
                End If
            End If
            If Not Len(Red1.Item("SifArtikla")) = 0 Then
                c = c_Novi
                IzmenaLagera("-")
                If Ispravno = False Then Me.Close()
            End If
            MessageBox.Show("Ne moze upis promena", "GRESKA", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button3)
            Ispravno = False
            Me.Close()
            Exit Sub
        End If
        ' After a successful save the document exists, so vbooPostoji turns true and keys such as
        ' PageUp and F11 start to work.
        LabelRK.Text = BrojRedova
        vbooPostoji = True
        NalogGrid()
    End Sub
    ''' <summary>
    ''' Deletes Red1, only in edit mode and only for a document not flagged Proknjizen. The row's
    ''' stock effect is reversed before the delete, which is written with the same ten-attempt
    ''' retry; if the write fails, the reversal is added back.
    ''' </summary>
    Private Sub BrisiZapis()
        If Proknjizen Then
            MessageBox.Show("Ovaj dokument je proknjizen u glavnoj knjizi, ne mozete ga menjati!", "UPOZORENJE", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button3)
            vintIndexTB.Focus()
            Exit Sub
        End If
        If vbooIspravka = True And vbooPostoji = True Then
            If Not Len(Red1.Item("SifArtikla")) = 0 Then
                PaziMag = Val(T1.Text)
                KojiMag = 0
                PaziKonto = KontoStari
                NapuniCenu()
                IzmenaLagera("-")
                If Ispravno = False Then Me.Close() : Exit Sub
                c_Stari = c
            End If
            ' Delete only marks Red1 in myTable1; FizickiUpis below is what writes the deletion.
            Red1.Delete()
            Gre = 0
            Do
                FizickiUpis(myTable1)
                If Ispravno = False Then Me.Close() : Exit Sub
                Gre = Gre + 1
                If Gre = 10 Then Exit Do
            Loop While Greska
            If Gre = 10 Then
                ' A deleted row's current values can no longer be read, so the rollback takes
                ' SifArtikla from the Original version.
                If Not Len(Red1.Item("SifArtikla", System.Data.DataRowVersion.Original)) = 0 Then
                    c = c_Stari
                    IzmenaLagera("+")
                    If Ispravno = False Then Me.Close()
                End If
                MessageBox.Show("Ne moze upis promena", "GRESKA", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button3)
                Ispravno = False
                Me.Close()
                Exit Sub
            End If
            BrojRedova = BrojRedova - 1
            ' Deleting the last item leaves an empty document: the form is cleared, entry mode
            ' restored, the document commands disabled, and focus sent to T1 to start over.
            If BrojRedova = 0 Then
                BrisiFormu(2)
                Unos()
                cmdStampa.Enabled = False
                cmdIspravka.Enabled = False
                cmdNov.Enabled = False
                cmdIspravkaZaglavlja.Enabled = False
                StampajDokumentToolStripMenuItem.Enabled = False
                IspraviDokumentToolStripMenuItem.Enabled = False
                NovToolStripMenuItem.Enabled = False
                IspraviZaglavljeToolStripMenuItem.Enabled = False
                BrisiStavkuToolStripMenuItem.Enabled = False
                StojiNaTB.Enabled = False
                T1.Enabled = True
                T1.Focus()
                Exit Sub
            Else
                ' Otherwise the previous row becomes current (row 0 when the first row was
                ' deleted) and is shown.
                TekuciRed = TekuciRed - 1
                If TekuciRed < 0 Then TekuciRed = 0
                Red1 = myTable1.Rows(TekuciRed)
                KontoStari = Red1.Item("Konto")
                PrikaziZapis(0)
            End If
        ElseIf vbooIspravka = False Then
            MsgBox("Predjite u MOD ZA ISPRAVKU I BRISANJE. Pritisnite F6 !", MsgBoxStyle.Information, "Brisanje stavke")
            Exit Sub
        Else
            If vbooPostoji = False Then
                MsgBox("Dokument (STAVKA) ne postoji !", MsgBoxStyle.Information, "Brisanje stavke")
            Else
                ' ne treba nista raditi
            End If
        End If
    End Sub
    ''' <summary>
    ''' Fills c with the firm, PaziMag, the account in T20 and the article in T21, then calls
    ''' CitajCenu; callers set PaziMag first. Lager is cleared when T26 is 1. lb11 gets vStanje, and
    ''' T23 gets vCena only in entry mode, so an edited row keeps its stored price.
    ''' </summary>
    Private Sub CitCenu()
        c.Firma = vlngSIFRA_FIRME : c.Magacin = PaziMag : c.Konto = T20.Text : c.SifArtikla = T21.Text
        Lager = True
        If Val(T26.Text) = 1 Then Lager = False
        CitajCenu()
        lb11.Text = vStanje
        If vbooIspravka = False Then
            T23.Text = vCena
            Izgled("T23", 2)
        End If
    End Sub
    ''' <summary>
    ''' Loads c from Red1 for IzmenaLagera: the row's Kolicina as Izlaz and its VpVrednost as Pot,
    ''' with the other amounts zeroed. Callers set PaziMag and PaziKonto first, and Lager follows
    ''' the row's AvansnaS the same way CitCenu follows T26.
    ''' </summary>
    Private Sub NapuniCenu()
        Dim i As System.Data.DataRow
        i = Red1
        Lager = True
        If Val(i.Item("AvansnaS")) = 1 Then Lager = False
        c.Firma = i.Item("Firma")
        c.Magacin = PaziMag
        c.Konto = PaziKonto
        c.SifArtikla = i.Item("SifArtikla")
        c.DatVeliko = i.Item("DatDokumenta")
        c.CenaVeliko = 0
        c.MarzaVeliko = 0
        c.Ztv = 0
        c.Izlaz = i.Item("Kolicina")
        c.Ulaz = 0
        c.Pot = i.Item("VpVrednost")
        c.Dug = 0
        c.NabCena = 0
        c.Bpos = 0
        c.Imar = 0
        c.Omar = 0
        c.MarzaIznos = 0
        c.Postoji = False
        c.Sifarnik = vlngSifarnik
        c.Korisnik = vstrKORISNIK
        i = Nothing
    End Sub
    ''' <summary>
    ''' Rebinds myTable1 to the grid, then selects and scrolls to TekuciRed, which has to be a valid
    ''' row index at this point.
    ''' </summary>
    Private Sub NalogGrid()
        DataGridView1.DataSource = myTable1
        DataGridView1.ClearSelection()
        DataGridView1.Rows(TekuciRed).Selected = True
        DataGridView1.FirstDisplayedScrollingRowIndex = TekuciRed
        KontoCit()
    End Sub

#Region "VlnkMsg"
    ''' <summary>
    ''' Filters typed characters by field, using the ImePolja set by the KeyDown handler; replacing
    ''' KeyChar with Chr(0) discards the key. Backspace always passes and "[" is always dropped.
    ''' Digit-only fields accept 0–9; T23, T24 and T26 also accept a point, and T22 also accepts a
    ''' minus sign. T0, T3, T10, T11, T16, T17 and T21 are not restricted.
    ''' </summary>
    Private Sub T1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles T20.KeyPress, T26.KeyPress, T25.KeyPress, T24.KeyPress, _
        T23.KeyPress, T22.KeyPress, T21.KeyPress, T19.KeyPress, T18.KeyPress, T17.KeyPress, T16.KeyPress, T15.KeyPress, _
        T14.KeyPress, T13.KeyPress, T12.KeyPress, T11.KeyPress, T10.KeyPress, T9.KeyPress, T8.KeyPress, T7.KeyPress, _
        T6.KeyPress, T5.KeyPress, T4.KeyPress, T3.KeyPress, T2.KeyPress, T1.KeyPress, T0.KeyPress
        If e.KeyChar = vbBack Then Exit Sub
        If e.KeyChar = "[" Then e.KeyChar = Chr(0)
        'AKO JE U PITANJU POLJE ZA CELE BROJEVE - DOZVOLI DA SE UKUCAJU SAMO CELI BROJEVI I BACK SPACE:
        If ImePolja = "T1" Or ImePolja = "T2" Or ImePolja = "T4" Or ImePolja = "T5" Or ImePolja = "T6" Or _
           ImePolja = "T7" Or ImePolja = "T8" Or ImePolja = "T9" Or ImePolja = "T12" Or _
           ImePolja = "T13" Or ImePolja = "T14" Or ImePolja = "T15" Or ImePolja = "T18" Or _
           ImePolja = "T19" Or ImePolja = "T20" Or ImePolja = "T25" Then
            strCeliBrojevi = "0123456789"
            If InStr(strCeliBrojevi, e.KeyChar) = 0 Then e.KeyChar = Chr(0)
        End If
        'AKO JE U PITANJU POLJE ZA CELE I REALNE BROJEVE - DOZVOLI DA SE UKUCAJU SAMO CELI I REALNI BROJEVI
        'I DECIMALNA TACKA
        If ImePolja = "T26" Or ImePolja = "T23" Or ImePolja = "T24" Then
            strCeliBrojevi = ".0123456789"
            If InStr(strCeliBrojevi, e.KeyChar) = 0 Then e.KeyChar = Chr(0)
        End If
        'AKO JE U PITANJU POLJE ZA CELE I REALNE NEGATIVNE BROJEVE
        'DOZVOLI DA SE UKUCAJU SAMO CELI I REALNI BROJEVI DA MOGU BITI I NEGATIVNI
        'I DECIMALNA TACKA
        If ImePolja = "T22" Then
            ' The minus sign is accepted anywhere in the text, and Val decides the value: "-5"
            ' reads as -5 and "5-" as 5.
            strCeliBrojevi = ".-0123456789"
            If InStr(strCeliBrojevi, e.KeyChar) = 0 Then e.KeyChar = Chr(0)
        End If
    End Sub

    ''' <summary>
    ''' On entering any field, StojiNaTB points at it, the whole text is selected and the field
    ''' turns yellow. The key handlers also call this directly to re-highlight a field after
    ''' changing its text.
    ''' </summary>
    Private Sub T1_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles T20.Enter, T27.Enter, _
            T26.Enter, T25.Enter, T24.Enter, T23.Enter, T22.Enter, T21.Enter, T19.Enter, T18.Enter, T17.Enter, _
            T16.Enter, T15.Enter, T14.Enter, T13.Enter, T12.Enter, T11.Enter, T10.Enter, T9.Enter, T8.Enter, T7.Enter, T6.Enter, _
            T5.Enter, T4.Enter, T3.Enter, T2.Enter, T1.Enter, T0.Enter
        StojiNaTB = sender
        StojiNaTB.Select(0, Len(StojiNaTB.Text))
        StojiNaTB.BackColor = Color.Yellow
        StojiNaTB.Focus()
    End Sub

    ''' <summary>
    ''' On leaving, the highlight is removed and vintIndexTB remembers the field, which several key
    ''' handlers use to put focus back.
    ''' </summary>
    Private Sub T1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles T20.Leave, T27.Leave, T28.Leave, _
            T26.Leave, T25.Leave, T24.Leave, T23.Leave, T22.Leave, T21.Leave, T19.Leave, T18.Leave, T17.Leave, T16.Leave, T15.Leave, _
            T14.Leave, T13.Leave, T12.Leave, T11.Leave, T10.Leave, T9.Leave, T8.Leave, T7.Leave, T6.Leave, _
            T5.Leave, T4.Leave, T3.Leave, T2.Leave, T1.Leave, T0.Leave
        StojiNaTB.BackColor = Color.White
        vintIndexTB = StojiNaTB
    End Sub


#End Region


    Private Sub cmdIspravka_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdIspravka.Click
        Ispravka()
    End Sub

    ''' <summary>
    ''' Switches to edit mode, but only for a loaded document. The delete, header-update and
    ''' DopuniDokument commands become available and the form turns PaleGoldenrod. The last row is
    ''' shown with its item fields so it can be changed or deleted.
    ''' </summary>
    Private Sub Ispravka()
        'Proveri da li stavka uopste postoji
        If vbooPostoji = False Then
            MsgBox("STAVKA ne postoji i zato ne mozete uci u MOD ZA ISPRAVKU I BRISANJE !", MsgBoxStyle.Information, "Unosenje dokumenata")
            vintIndexTB.Focus()
            Exit Sub
        End If
        vbooIspravka = True
        cmdUnos.Enabled = True
        cmdIspravka.Enabled = False
        cmdIspravkaZaglavlja.Enabled = True
        IspraviDokumentToolStripMenuItem.Enabled = False
        NovToolStripMenuItem.Enabled = True
        IspraviZaglavljeToolStripMenuItem.Enabled = True
        BrisiStavkuToolStripMenuItem.Enabled = True
        DopuniDokumentToolStripMenuItem.Enabled = True
        lblHELP.Text = TipkeIspravka
        Me.BackColor = Color.PaleGoldenrod
        'Ako postoji stavka, ispravlja se
        If vbooPostoji Then
            TekuciRed = BrojRedova - 1
            Red1 = myTable1.Rows(TekuciRed)
            KontoStari = Red1.Item("Konto")
            PrikaziZapis(0)
        End If
        StojiNaTB.BackColor = Color.White
        StojiNaTB.Enabled = False
        IdiNaTxt.Enabled = True
        IdiNaTxt.Focus()
    End Sub

    ''' <summary>
    ''' Rewrites the header columns of every row, since each row carries its own copy of the header.
    ''' For each row, the stock effect is reversed, the header is replaced from the form, the effect
    ''' is re-applied and the row is saved with the ten-attempt retry. A row that cannot be saved
    ''' has its stock changes undone and closes the form, and rows before it stay saved.
    ''' </summary>
    Private Sub cmdIspravkaZaglavlja_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdIspravkaZaglavlja.Click
        '*** UPDATE ZAGLAVLJA DOKUMENTA
        Dim i As Integer

        If Not vbooPostoji Then Exit Sub
        If Not vbooIspravka Then Exit Sub
        If Proknjizen Then
            MessageBox.Show("Ovaj dokument je proknjizen u glavnoj knjizi, ne mozete ga menjati!", "UPOZORENJE", MessageBoxButtons.OK, _
                     MessageBoxIcon.Error, MessageBoxDefaultButton.Button3)
            vintIndexTB.Focus()
            Exit Sub
        End If
        'DA SE PRVO IZLOGUJU SVE PROMENE U MAGACINU ZA SVE REDOVE IZ GRIDA,
        'ZATIM PRODE UPDATE ZAGLAVLJA, I NA KRAJU KAD SE UPISU SVE STAVKE
        'LIJE SE NOVO STANJE U MAGACIN

        For i = 0 To BrojRedova - 1
            ' Red1 moves through the rows in turn, so after the loop it is the last row while
            ' TekuciRed keeps its value.
            Red1 = myTable1.Rows(i)
            'Prvo vita MAGACIN onog reda, pa onda hvata zaglavlje.....
            If Len(Red1.Item("SifArtikla")) <> 0 Then
                PaziMag = Red1.Item("Magacin")
                KojiMag = 0
                ' Both the reversal and the re-application use the row's own Konto, the account
                ' it was posted to, so the header edit never moves stock between accounts.
                PaziKonto = Red1.Item("Konto")
                NapuniCenu()
                IzmenaLagera("-")
                If Not Ispravno Then Me.Close() : Exit Sub
                c_Stari = c
            End If
            With Red1
                ' Both dates are rebuilt here from T4–T6 and T12–T14, while DatumValute reuses the
                ' DatKal3 last computed by T18 or read by PrikaziZapis.
                DatKal1 = T5.Text & "/" & T4.Text & "/" & T6.Text
                .Item("DatDokumenta") = DateValue(DatKal1)
                .Item("BrojDokDrugi") = T3.Text
                .Item("Vd") = Val(T8.Text)
                .Item("Nalog") = Val(T9.Text)
                .Item("Vp") = Val(T7.Text)
                .Item("SifKomitenta") = Val(T10.Text)
                .Item("BrojOtpremnice") = T11.Text & " "
                DatKal2 = T13.Text & "/" & T12.Text & "/" & T14.Text
                .Item("DatumOtpremnice") = DateValue(DatKal2)
                .Item("SifraOtpreme") = Val(T15.Text)
                .Item("Napomena") = T16.Text & ""
                .Item("NacinPlacanja") = T17.Text & ""
                .Item("Dana") = Val(T18.Text)
                .Item("DatumValute") = DateValue(DatKal3)
                .Item("IndPor") = Val(T19.Text)
            End With
            'Sada uvecam stanje, ako ima sta da se uvecava....
            '*****************************************************************************************
            '*****************************************************************************************
            If Len(Red1.Item("SifArtikla")) <> 0 Then
                PaziMag = Red1.Item("Magacin")
                KojiMag = 0
                PaziKonto = Red1.Item("Konto")
                NapuniCenu()
                IzmenaLagera("+")
                If Not Ispravno Then Me.Close() : Exit Sub
                c_Novi = c
            End If

            Gre = 0
            Do
                Call FizickiUpis(myTable1)
                If Not Ispravno Then Close() : Exit Sub
                Gre = Gre + 1
                If Gre = 10 Then Exit Do
            Loop While Greska
            ' The rollback covers this row only: its old effect is added back and its new one
            ' subtracted.
            If Gre = 10 Then
                If Len(Red1.Item("SifArtikla")) <> 0 Then
                    c = c_Stari
                    IzmenaLagera("+")
                    If Not Ispravno Then Me.Close()
                    c = c_Novi
                    IzmenaLagera("-")
                    If Not Ispravno Then Me.Close()
                End If
                MessageBox.Show("Ne moze upis promena", "GRESKA", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button3)
                Ispravno = False
                Close()
                Exit Sub
            End If
        Next i

        NalogGrid()
        vintIndexTB.Enabled = False
        IdiNaTxt.Enabled = True
        IdiNaTxt.Focus()
    End Sub

    Private Sub cmdUnos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdUnos.Click
        cmdIspravkaZaglavlja.Enabled = False
        Unos()
    End Sub

    ''' <summary>
    ''' Returns to entry mode: the flags and commands are reset, the start colour restored and
    ''' BrisiFormu(21) run, and focus goes to IdiNaTxt for a new line in the same document.
    ''' </summary>
    Private Sub Unos()
        vbooIspravka = False
        cmdIspravka.Enabled = True
        cmdUnos.Enabled = False
        cmdIspravkaZaglavlja.Enabled = False
        IspraviDokumentToolStripMenuItem.Enabled = True
        DopuniDokumentToolStripMenuItem.Enabled = False
        IspraviZaglavljeToolStripMenuItem.Enabled = False
        BrisiStavkuToolStripMenuItem.Enabled = False
        lblHELP.Text = TipkeUnos
        Me.BackColor = BOJA
        'Stavlja u nulu polja na formi.
        BrisiFormu(21)
        vintIndexTB.Enabled = False
        IdiNaTxt.Enabled = True
        IdiNaTxt.Focus()
    End Sub

    ''' <summary>
    ''' Starts a new document: all mode flags and document commands are reset, the form is cleared
    ''' with BrisiFormu(2), focus goes to T1 and Najveca is called for the current Magacin.
    ''' </summary>
    Private Sub cmdNov_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNov.Click
        ' Cleared so the new document is not blocked by the flag of the document shown before.
        Proknjizen = False
        vIspravkaGrid = False
        vbooPostoji = False
        vbooIspravka = False
        cmdIspravka.Enabled = False
        cmdIspravkaZaglavlja.Enabled = False
        cmdUnos.Enabled = False
        cmdNov.Enabled = False
        cmdStampa.Enabled = False
        StampajDokumentToolStripMenuItem.Enabled = False
        IspraviDokumentToolStripMenuItem.Enabled = False
        NovToolStripMenuItem.Enabled = False
        IspraviZaglavljeToolStripMenuItem.Enabled = False
        BrisiStavkuToolStripMenuItem.Enabled = False
        DopuniDokumentToolStripMenuItem.Enabled = False
        Me.BackColor = BOJA
        lblHELP.Text = TipkeUnos
        'Stavlja u nulu polja na formi.
        BrisiFormu(2)
        lb9.Text = ""
        lb10.Text = ""
        T1.Enabled = True
        T1.Focus()
        vintIndexTB.Enabled = False
        Najveca(vTabela, Magacin)
    End Sub

    ''' <summary>
    ''' Prints the document in T2 through frmRobStampaDok, passing the number in ZadatBroj and the
    ''' mode in StampaIzGrida and DugmeUGridu; these must be set before the dialog opens.
    ''' </summary>
    Private Sub cmdStampa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdStampa.Click
        StampaIzGrida = False
        DugmeUGridu = True 'Stampa isto iz grida, samo je kontorlisana
        ZadatBroj = Val(T2.Text)
        frmRobStampaDok.ShowDialog()
        StojiNaTB.Enabled = False
        T21.Enabled = True
        T21.Focus()
    End Sub

    ''' <summary>
    ''' Defaults for a new document. When CitajRobParametre yields at least one row, T7 and T8 come
    ''' from RedW, and T1 and T20 come from Magacin and Konto.
    ''' </summary>
    Private Sub Parametri()
        CitajRobParametre(vTabela)
        If BrojRedovaW > 0 Then
            'Iz parametara dobijam default vrednosti za broj dokumenta i valute plac.....
            T1.Text = Magacin
            T7.Text = RedW.Item("VP")
            T8.Text = RedW.Item("VD")
            T20.Text = Konto
        End If

    End Sub

#Region "Trazi"
    ''' <summary>
    ''' Double-click opens the same search as F2. vintIndexTB takes the previous StojiNaTB before
    ''' StojiNaTB switches to the clicked field, so ImePolja names the clicked field.
    ''' </summary>
    Private Sub T7_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles T20.MouseDoubleClick, _
            T10.MouseDoubleClick, T8.MouseDoubleClick, T7.MouseDoubleClick, _
            T21.MouseDoubleClick, T1.MouseDoubleClick
        vintIndexTB = StojiNaTB
        StojiNaTB = sender
        ImePolja = StojiNaTB.Name
        TRAZI(e)
    End Sub

    ''' <summary>
    ''' Each case prepares the shared search state (IzabranaSifra emptied, strRedosled, FirmaDod,
    ''' strSQL) and opens frmGridF2 modally. A non-empty IzabranaSifra is then copied into the field
    ''' and T1_Enter highlights it; if the dialog leaves it empty, the field is unchanged.
    ''' </summary>
    Private Sub TRAZI(ByVal e As System.EventArgs)
        Select Case ImePolja
            Case "T1"
                IzabranaSifra = "" : strRedosled = "Naziv" : FirmaDod = vlngSIFRA_FIRME
                strSQL = "SELECT Sifra, Naziv, VRac FROM MatRac"
                frmGridF2.ShowDialog()
                If Len(IzabranaSifra) > 0 Then StojiNaTB.Text = IzabranaSifra
                T1_Enter(StojiNaTB, e)
            Case "T7"
                '*** VALUTA PROMETA *****************************************************************************
                '************************************************************************************************
                IzabranaSifra = "" : strRedosled = "Naziv" : FirmaDod = ""
                strSQL = "SELECT Sifra, Naziv FROM MatVp"
                frmGridF2.ShowDialog()
                If Len(IzabranaSifra) > 0 Then StojiNaTB.Text = IzabranaSifra
                T1_Enter(StojiNaTB, e)
            Case "T8"
                '*** VRSTA DOKUMENTA ***************************************************************************
                '**********************************************************************************************
                IzabranaSifra = "" : strRedosled = "Naziv" : FirmaDod = ""
                strSQL = "SELECT Sifra, Naziv FROM MatVd"
                frmGridF2.ShowDialog()
                If Len(IzabranaSifra) > 0 Then StojiNaTB.Text = IzabranaSifra
                T1_Enter(StojiNaTB, e)
            Case "T10"
                '**** BROJ KOMITENTA SA MATKOMITENTA *****************************************************
                '*****************************************************************************************
                IzabranaSifra = "" : strRedosled = "Naziv" : FirmaDod = ""
                strSQL = "SELECT Sifra, Naziv FROM MatKomitent"
                frmGridF2.ShowDialog()
                If Len(IzabranaSifra) > 0 Then StojiNaTB.Text = IzabranaSifra
                T1_Enter(StojiNaTB, e)
            Case "T15"
                'BROJ KOMITENTA SA MATKOMITENTA
                IzabranaSifra = "" : strRedosled = "Naziv" : FirmaDod = ""
                strSQL = "SELECT Sifra, Naziv FROM MatKomitent"
                frmGridF2.ShowDialog()
                If Len(IzabranaSifra) > 0 Then StojiNaTB.Text = IzabranaSifra
                T1_Enter(StojiNaTB, e)
            Case "T20"
                '****************************************************
                IzabranaSifra = "" : strRedosled = "Naziv" : FirmaDod = 99999999
                ' FirmaDod differs per list: the firm code for T1, empty for T7, T8, T10 and T15,
                ' vlngSifarnik for T21, and the fixed value above for accounts.
                strSQL = "SELECT Sifra, Naziv FROM MatKonto"
                frmGridF2.ShowDialog()
                If Len(IzabranaSifra) > 0 Then StojiNaTB.Text = IzabranaSifra
                T1_Enter(StojiNaTB, e)
            Case "T21"
                '**** BROJ ARTIKLA SA MATARTIKLA *********************************************************
                '*****************************************************************************************
                IzabranaSifra = "" : strRedosled = "Naziv" : FirmaDod = vlngSifarnik
                strSQL = "SELECT Sifra, Naziv, Jm FROM MatArtikla"
                frmGridF2.ShowDialog()
                If Len(IzabranaSifra) > 0 Then StojiNaTB.Text = IzabranaSifra
                T1_Enter(StojiNaTB, e)
        End Select
    End Sub
#End Region

    Private Sub cmdKraj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdKraj.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' CloseMinForma is handed the form before the form is disposed.
    ''' </summary>
    Private Sub frmRobFakNeKupac_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        CloseMinForma(Me)
        Me.Dispose()
    End Sub

#Region "Menu"
    ''' <summary>
    ''' The menu items route to the same handlers as the buttons, so they share their checks and
    ''' enabling rules. BrisiStavku checks vbooPostoji before BrisiZapis, as F11 does.
    ''' </summary>
    Private Sub NovToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NovToolStripMenuItem.Click
        cmdNov_Click(sender, e)
    End Sub

    Private Sub DopuniDokumentToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DopuniDokumentToolStripMenuItem.Click
        cmdUnos_Click(sender, e)
    End Sub

    Private Sub IspraviDokumentToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IspraviDokumentToolStripMenuItem.Click
        Ispravka()
    End Sub

    Private Sub IspraviZaglavljeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IspraviZaglavljeToolStripMenuItem.Click
        cmdIspravkaZaglavlja_Click(sender, e)
    End Sub

    Private Sub StampajDokumentToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StampajDokumentToolStripMenuItem.Click
        cmdStampa_Click(sender, e)
    End Sub

    Private Sub BrisiStavkuToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BrisiStavkuToolStripMenuItem.Click
        If vbooPostoji = True Then
            BrisiZapis()
        Else
            MsgBox("DOKUMENAT ne postoji!", MsgBoxStyle.Information, "Brisanje STAVKI")
        End If
    End Sub
#End Region

    ''' <summary>
    ''' The label always reads NUM; the Num Lock state shows as a raised green or sunken red label.
    ''' </summary>
    Private Sub CheckLockKeys()
        If My.Computer.Keyboard.NumLock = True Then
            numLock.Text = "NUM"
            numLock.BorderStyle = Windows.Forms.Border3DStyle.Raised
            numLock.BackColor = Color.Green
        Else
            numLock.Text = "NUM"
            numLock.BorderStyle = Windows.Forms.Border3DStyle.Sunken
            numLock.BackColor = Color.Red
        End If
    End Sub

    ''' <summary>
    ''' Also handles the form's own KeyDown, only to refresh the NUM indicator when Num Lock is
    ''' pressed; other keys are handled by T1_KeyDown.
    ''' </summary>
    Private Sub frmRobFakNeKupac_KeyDown(ByVal sender As Object, _
        ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown, T20.KeyDown, T27.KeyDown, T28.KeyDown, _
        T26.KeyDown, T25.KeyDown, T24.KeyDown, T23.KeyDown, T22.KeyDown, T21.KeyDown, T19.KeyDown, T18.KeyDown, _
            T17.KeyDown, T16.KeyDown, T15.KeyDown, T14.KeyDown, T13.KeyDown, T12.KeyDown, T11.KeyDown, T10.KeyDown, T9.KeyDown, T8.KeyDown, T7.KeyDown, T6.KeyDown, _
            T4.KeyDown, T3.KeyDown, T2.KeyDown, T1.KeyDown, T0.KeyDown
        If e.KeyCode = Keys.NumLock Then
            Call CheckLockKeys()
        End If
    End Sub

    ''' <summary>
    ''' Acts only in edit mode with a loaded document: the double-clicked grid row becomes current
    ''' and its item fields are shown.
    ''' </summary>
    Private Sub DataGridView1_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellDoubleClick
        'ISPRAVLJA SE I BRISE Stavka na double click.... po ispravci izasce iz ispravke....
        If vbooIspravka = True And vbooPostoji = True Then
            'Ovo me spreava od nailaska na Head-er....
            inde = 0 : inde = e.RowIndex
            ' RowIndex is -1 for the column header.
            If inde < 0 Then
                Exit Sub
            End If
            ' The grid row is mapped back through its bound DataRowView, so the right table row is
            ' found even when the grid's order differs from myTable1, for example after sorting by
            ' a column.
            inde = myTable1.Rows.IndexOf(CType(DataGridView1.Rows(inde).DataBoundItem, DataRowView).Row)
            Red1 = myTable1.Rows(inde)
            KontoStari = Red1.Item("Konto")
            TekuciRed = inde
            PrikaziZapis(0)
            StojiNaTB.Focus()

        End If
    End Sub

    Private Sub ResizeMinMax(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Resize
        'MAKSIMIZIRANJE FORME BEZ SCROLL BARA, 
        'ZBOG PRIKAZIVANJA KOMPLETNIH KOLONA
        MinMaxForma(Me)
    End Sub
End Class
