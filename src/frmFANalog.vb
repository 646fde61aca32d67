' Enters and corrects the lines of one order: GkAnalitika rows sharing a firm, a document kind
' (T1) and an order number (T2), one line at a time in boxes T3 to T23. T1_KeyDown drives it:
' Enter checks a box and moves on, Escape steps back, the paging keys browse, and the function
' keys open look-ups, switch mode or delete. CitajPromene fills myTable1 and the cursor pair
' TekuciRed/Red1, PrikaziZapis shows Red1, and UpisiZapis writes the boxes into it and saves.
' Entry mode appends rows and correction mode overwrites Red1. An order must be loaded and DatKal1
' set before a line is written.
Imports System.Data.OleDb
Imports CrystalDecisions.CrystalReports.Engine

Partial Public Class frmFANalog
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Rb As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Konto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Pkonto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column5 As System.Windows.Forms.DataGridViewTextBoxColumn

    ''' <summary>
    ''' Rows of the loaded order, filled by CitajPromene through CitajTabeluP and saved by
    ''' FizickiUpis; every loop over it skips rows whose state is Deleted.
    ''' </summary>
    Dim myTable1 As New DataTable
    Private vTabela As String
    ''' <summary>
    ''' The row shown in the boxes and overwritten in correction mode; every browse step moves it
    ''' together with TekuciRed.
    ''' </summary>
    Private Red1 As DataRow
    Public Index As Short
    Public KeyCode As Short
    Public i As Short
    Private vstrSQLSel As String
    ''' <summary>
    ''' True once the loaded order has at least one row; browsing, correction mode and deletion all
    ''' check it first.
    ''' </summary>
    Private vbooPostoji As Boolean
    ''' <summary>
    ''' Mode flag: False is entry mode, where a write appends a new row; True is correction mode,
    ''' where a write overwrites Red1 and Escape and F11 behave differently.
    ''' </summary>
    Private vbooIspravka As Boolean
    Private vbytIndAnal As Byte
    ''' <summary>
    ''' The form's own background, saved in Load so that Unos and cmdNov can restore it after
    ''' correction mode paints the form PaleGoldenrod.
    ''' </summary>
    Private BOJA As System.Drawing.Color
    Private vintIndex As Integer
    ''' <summary>
    ''' Row count of the order; UpisiZapis adds one per new row and BrisiZapis takes one off per
    ''' delete, so it is kept up to date by hand rather than re-read from myTable1.
    ''' </summary>
    Private BrojRedova As Integer
    ''' <summary>
    ''' Highest RB seen while numbering a new line; UpisiZapis gives the new row NoviRed + 1.
    ''' </summary>
    Private NoviRed As Integer
    ''' <summary>
    ''' Posting date as text in month/day/year order, built from T4, T3 and T5; UpisiZapis turns it
    ''' into DatumNal with DateValue.
    ''' </summary>
    Private DatKal1 As String
    ''' <summary>
    ''' Document date text built from T13, T12 and T14; it is emptied at the T10 step, so a line
    ''' written without partner data stores a null date.
    ''' </summary>
    Private DatKal2 As String
    ''' <summary>
    ''' Value date text built from T17, T16 and T18; it stays empty when the year box holds zero.
    ''' </summary>
    Private DatKal3 As String
    Private Nalog As Long
    Private RadnaCena As Double, Taksa As Double, Zavisni As Double, BFV As Double, Rabat As Double, NFV As Double, FZU As Double
    Private IznosP1 As Double, IznosP2 As Double, IznosP3 As Double, IznosP4 As Double, Porezi As Double, NV As Double, Marza As Double, VBP As Double
    Private VpCena As Double, VpVrednost As Double
    ''' <summary>
    ''' Index in myTable1 of the shown row; cmdNov sets it to -1, so NalogGrid then selects nothing.
    ''' </summary>
    Dim TekuciRed As Integer
    Dim gSQL As String
    ''' <summary>
    ''' Rescales the controls on resize; FindAllControls in Load must record them first.
    ''' </summary>
    Dim rs As New Mobule1.Resizer

    Public Sub New()
        InitializeComponent()
    End Sub


#Region "Windows Form Designer generated code "
    Public WithEvents T16 As System.Windows.Forms.TextBox
    Public WithEvents Label8 As System.Windows.Forms.Label
    Public WithEvents Label9 As System.Windows.Forms.Label
    Public WithEvents Label10 As System.Windows.Forms.Label
    Public WithEvents T19 As System.Windows.Forms.TextBox
    Public WithEvents T23 As System.Windows.Forms.TextBox
    Public WithEvents T22 As System.Windows.Forms.TextBox
    Public WithEvents T21 As System.Windows.Forms.TextBox
    Public WithEvents Label11 As System.Windows.Forms.Label
    Public WithEvents Label12 As System.Windows.Forms.Label
    Public WithEvents Label13 As System.Windows.Forms.Label
    Public WithEvents Label14 As System.Windows.Forms.Label
    Public WithEvents Label15 As System.Windows.Forms.Label
    Public WithEvents cmdIspravkaZaglavlja As System.Windows.Forms.Button
    Public WithEvents cmdNov As System.Windows.Forms.Button
    Public WithEvents cmdKraj As System.Windows.Forms.Button
    Public WithEvents cmdIspravka As System.Windows.Forms.Button
    Public WithEvents cmdUnos As System.Windows.Forms.Button
    Public WithEvents cmdStampa As System.Windows.Forms.Button
    Public WithEvents lblHELP As System.Windows.Forms.Label
    Public WithEvents LabelRK As System.Windows.Forms.Label
    Public WithEvents T20 As System.Windows.Forms.TextBox
    Public WithEvents cmdZbirni As System.Windows.Forms.Button
#End Region
	
	
	
	''' <summary>
	''' Records the controls for rs, fills the firm boxes, starts on T1 and turns the print,
	''' correction and new-order buttons off until an order with rows is loaded.
	''' </summary>
	Private Sub frmFANalog_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		rs.FindAllControls(Me)
        ' The form is enlarged only when a size is set in vSirinaForme or vVisinaForme.
        If vSirinaForme <> 0 Or vVisinaForme <> 0 Then
            UvecajFormu(vSirinaForme, vVisinaForme, Me)
        End If
        vintIndexTB = T1
		T0.Text = vlngSIFRA_FIRME
		txtFirma.Text = vstrIME_FIRME
		BOJA = Me.BackColor
        cmdStampa.Enabled = False
		cmdZbirni.Enabled = False
		cmdIspravka.Enabled = False
		cmdNov.Enabled = False
		cmdIspravkaZaglavlja.Enabled = False
	End Sub
	
	''' <summary>
	''' Runs on every activation, including when a dialog opened from here closes. It sets the
	''' shared NazivForme and vTabelaP, and gives focus back to vintIndexTB, the box that was left
	''' last.
	''' </summary>
	Private Sub frmFANalog_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
		NazivForme = Me
        vTabela = "GkAnalitika"

        vTabelaP = "GkAnalitika"
		IdiNaTxt = T6

        ' When vIspravkaGrid is set, the order named by vBrojDokumenta and vBrojNaloga is loaded
        ' as if it had been typed into T1 and T2. Clearing the flag afterwards keeps later
        ' activations from loading it again.
        If vIspravkaGrid = True Then
            T0.Text = vlngSIFRA_FIRME
            txtFirma.Text = vstrIME_FIRME
            T1.Text = vBrojDokumenta
            strSifra_cit = vBrojDokumenta
            VdCit()
            txtVd.Text = strNaziv_cit
            T2.Text = vBrojNaloga
            Call CitajPromene()
            lblHELP.Text = TipkeUnos
            vIspravkaGrid = False
            vintIndexTB = IdiNaTxt
        End If
		vintIndexTB.Focus()
	End Sub

    ''' <summary>
    ''' One handler serves every box. StojiNaTB and ImePolja are set first because the helpers read
    ''' them, and so does T1_KeyPress, which runs after KeyDown for the same key, to know which box
    ''' is in use.
    ''' </summary>
    Private Sub T1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles T1.KeyDown, T2.KeyDown, T3.KeyDown, T4.KeyDown, T5.KeyDown, T6.KeyDown, T7.KeyDown, T8.KeyDown, T9.KeyDown, T10.KeyDown, T11.KeyDown, T12.KeyDown, T13.KeyDown, T14.KeyDown, T15.KeyDown, T16.KeyDown, T17.KeyDown, T18.KeyDown, T19.KeyDown, T20.KeyDown, T21.KeyDown, T22.KeyDown, T23.KeyDown
        StojiNaTB = CType(sender, TextBox)
        ImePolja = StojiNaTB.Name
        Select Case e.KeyCode
            Case Keys.Enter
                Select Case ImePolja
                    ' The kind code goes in through strSifra_cit. VdCit leaves the name in
                    ' strNaziv_cit and sets booPostoji_cit, and the cursor moves on only for a
                    ' known kind.
                    Case "T1"
                        strSifra_cit = StojiNaTB.Text
                        VdCit()
                        txtVd.Text = strNaziv_cit
                        If booPostoji_cit = True Then
                            Skok(StojiNaTB)
                        Else
                            StojiNaTB.Focus()
                        End If
                        T1_Enter(StojiNaTB, e)
                    ' A positive order number loads its rows. If the order has rows, CitajPromene
                    ' has already moved the cursor to IdiNaTxt (T6); otherwise it goes on to the
                    ' date boxes to start a new order. Zero or blank empties the box and the
                    ' cursor stays.
                    Case "T2"
                        If Not IsNumeric(Val(T1.Text)) Then Exit Sub
                        vbooPostoji = False
                        If Val(StojiNaTB.Text) > 0 Then
                            CitajPromene()
                            cmdNov.Enabled = True
                            If vbooPostoji = True Then
                            Else
                                Skok(StojiNaTB)
                            End If
                        Else
                            StojiNaTB.Text = ""

                        End If
                    Case "T3"
                        ' Day and month are only range-checked here; whether the day fits the
                        ' month is left to the T5 step.
                        If Val(StojiNaTB.Text) < 1 Or Val(StojiNaTB.Text) > 31 Then Exit Sub
                        Skok(StojiNaTB)
                    Case "T4"
                        If Val(StojiNaTB.Text) < 1 Or Val(StojiNaTB.Text) > 12 Then Exit Sub
                        ' The year box is filled in ahead with vlngGODINA.
                        T5.Text = vlngGODINA
                        Skok(StojiNaTB)
                    Case "T5"
                        ' Example: T3 "5", T4 "3" and T5 "2024" give "3/5/2024", which IsDate and
                        ' DateValue read in the current culture's date order. A date after today
                        ' keeps the cursor here, while a year other than vlngGODINA only shows a
                        ' warning.
                        DatKal1 = T4.Text & "/" & T3.Text & "/" & T5.Text
                        If Not IsDate(DatKal1) Then Exit Sub
                        If DateValue(DatKal1) > Today Then Exit Sub
                        If Not Val(T5.Text) = vlngGODINA Then
                            MsgBox("Nije dobra godina", MsgBoxStyle.Information, "PROVERITE !")

                        End If
                        Skok(StojiNaTB)
                    ' An empty account keeps the cursor here. An unknown account also keeps it,
                    ' and txtKonto shows whatever KontoCit left in strNaziv_cit.
                    Case "T6"
                        If Len(StojiNaTB.Text) < 1 Then Exit Sub
                        strSifra_cit = StojiNaTB.Text
                        KontoCit()
                        txtKonto.Text = strNaziv_cit
                        If booPostoji_cit = True Then
                            Skok(StojiNaTB)
                        End If
                    Case "T9"
                        Izgled("T9", 2)
                        Skok(StojiNaTB)
                    ' Leaving the credit box ends the amount part, and a line whose debit and
                    ' credit are both zero is refused. When vIndAnal is 1 the cursor goes on to
                    ' the partner fields, and the credit box is emptied if a debit was given.
                    ' Otherwise the line is written at once and the cursor goes back to T6 for the
                    ' next line. DatKal2 and DatKal3 are cleared first, so such a line stores null
                    ' dates.
                    Case "T10"
                        DatKal2 = ""
                        DatKal3 = ""

                        If Val(StojiNaTB.Text) = 0 And Val(T9.Text) = 0 Then Exit Sub
                        If vIndAnal = 1 Then
                            Izgled("T10", 2)
                            Skok(StojiNaTB)
                            If Val(T9.Text) <> 0 Then
                                T10.Text = ""
                            End If
                        Else
                            Izgled("T10", 2)
                            UPISI()
                            StojiNaTB.Enabled = False
                            T6.Enabled = True
                            T6.Focus()
                        End If
                    ' The partner code is checked with KomitentCit. For a known partner, the
                    ' document date is filled in from the posting date while T12 still holds no
                    ' number.
                    Case "T11"
                        If Val(StojiNaTB.Text) = 0 Then Exit Sub
                        strSifra_cit = StojiNaTB.Text
                        KomitentCit()
                        If booPostoji_cit = True Then
                            If Val(T12.Text) = 0 Then
                                T12.Text = T3.Text
                                T13.Text = T4.Text
                                T14.Text = T5.Text
                            End If
                            Skok(StojiNaTB)
                            txtKomitent.Text = strNaziv_cit
                        Else
                            StojiNaTB.Focus()
                        End If
                    Case "T12"
                        If Val(StojiNaTB.Text) < 1 Or Val(StojiNaTB.Text) > 31 Then Exit Sub
                        Skok(StojiNaTB)

                    Case "T13"
                        If Val(StojiNaTB.Text) < 1 Or Val(StojiNaTB.Text) > 12 Then Exit Sub
                        Skok(StojiNaTB)
                    ' Same date check as the T5 step, without the year warning.
                    Case "T14"
                        DatKal2 = T13.Text & "/" & T12.Text & "/" & T14.Text

                        If Not IsDate(DatKal2) Then Exit Sub
                        If DateValue(DatKal2) > Today Then Exit Sub
                        Skok(StojiNaTB)
                    ' The value date is optional: a zero or blank day or month passes, and only a
                    ' non-zero value is range-checked.
                    Case "T16"
                        If Val(StojiNaTB.Text) > 0 Then
                            If Val(StojiNaTB.Text) < 1 Or Val(StojiNaTB.Text) > 31 Then Exit Sub
                        End If
                        Skok(StojiNaTB)
                    Case "T17"
                        If Val(StojiNaTB.Text) > 0 Then
                            If Val(StojiNaTB.Text) < 1 Or Val(StojiNaTB.Text) > 12 Then Exit Sub
                        End If
                        Skok(StojiNaTB)
                    ' DatKal3 is built only when the year is non-zero, so a blank year stores no
                    ' value date.
                    Case "T18"
                        DatKal3 = ""
                        If Val(StojiNaTB.Text) > 0 Then
                            DatKal3 = T17.Text & "/" & T16.Text & "/" & T18.Text

                            If Not IsDate(DatKal3) Then Exit Sub
                        End If
                        Skok(StojiNaTB)
                    ' When vIndAnalv is 1 the cursor goes on to the currency fields. Otherwise the
                    ' line is written here and the cursor returns to T9 for the next amount.
                    Case "T19"
                        If vIndAnalv = 1 Then
                            Skok(StojiNaTB)
                        Else
                            UPISI()
                            T9.Enabled = True
                            T9.Focus()
                        End If

                    Case "T20"
                        If Val(StojiNaTB.Text) = 0 Then Exit Sub
                        Skok(StojiNaTB)
                    ' A line carries a currency amount on one side only: a non-zero currency debit
                    ' in T21 empties the currency credit.
                    Case "T22"
                        If Val(T21.Text) <> 0 Then
                            T22.Text = ""
                        End If
                        Skok(StojiNaTB)
                    ' The rate box is the last one: the line is written and the cursor goes back
                    ' to T9.
                    Case "T23"
                        Izgled(StojiNaTB.Name, 2)
                        StojiNaTB.BackColor = Color.White
                        UPISI()
                        StojiNaTB.Enabled = False
                        T9.Enabled = True
                        T9.Focus()
                    Case Else
                        ' ******************* mora zbog svih ENTER promena 
                        Skok(StojiNaTB)
                End Select

                ' ******************* dotle *****************
            Case Keys.Escape
                ' Escape in T1 closes the form, and in T2 it closes the form only in correction
                ' mode. In T6 it steps back only in correction mode. T3 never steps back.
                Select Case ImePolja
                    Case "T1"
                        Me.Close()
                    Case "T2"
                        If vbooIspravka = True Then
                            Me.Close()
                        Else
                            Nazad(StojiNaTB)
                        End If
                    Case "T6"
                        If vbooIspravka = False Then
                            MsgBox("Nema nazad", MsgBoxStyle.Information, "Uci u ispravku")
                        Else
                            Nazad(StojiNaTB)
                        End If
                    Case Else
                        If Not ImePolja = "T3" Then
                            Nazad(StojiNaTB)
                        End If

                End Select
            ' Browsing keeps TekuciRed between 0 and BrojRedova - 1, points Red1 at that row and
            ' shows it whole, and does nothing until an order with rows is loaded. Example: with 4
            ' rows and index 3 shown, PageUp shows index 2 and PageDown stays where it is.
            Case Keys.PageUp
                If vbooPostoji Then
                    If TekuciRed - 1 < 0 Then
                        Exit Sub
                    Else
                        TekuciRed = TekuciRed - 1
                        Red1 = myTable1.Rows.Item(TekuciRed)
                        PrikaziZapis(0)
                        T1_Enter(StojiNaTB, e)
                    End If
                End If
            Case Keys.PageDown
                If vbooPostoji Then
                    If TekuciRed + 1 >= BrojRedova Then
                        Exit Sub
                    Else
                        TekuciRed = TekuciRed + 1
                        Red1 = myTable1.Rows.Item(TekuciRed)
                        If Not vbooIspravka Then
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
                    End If
                End If

            ' Home shows index 0 and End shows index BrojRedova - 1.
            Case Keys.Home
                If vbooPostoji Then
                    If TekuciRed < 0 Then
                        Exit Sub
                    Else
                        TekuciRed = 0
                        Red1 = myTable1.Rows.Item(TekuciRed)
                        If TekuciRed >= BrojRedova Then Exit Sub
                        PrikaziZapis(0)
                        T1_Enter(StojiNaTB, e)
                    End If
                End If
            Case Keys.End
                If vbooPostoji Then
                    If TekuciRed < 0 Then
                        Exit Sub
                    Else
                        TekuciRed = BrojRedova - 1
                        Red1 = myTable1.Rows.Item(TekuciRed)
                        If TekuciRed >= BrojRedova Then Exit Sub
                        PrikaziZapis(0)
                        T1_Enter(StojiNaTB, e)
                    End If
                End If

            ' F1 opens a look-up only in T11, passing the account in T6 to TRAZI1; a code chosen
            ' in IzabranaSifra is copied into the current box.
            Case Keys.F1
                Select Case ImePolja
                    Case "T11"

                        vintIndexTB = StojiNaTB

                        TRAZI1(e, "K", T6.Text)

                End Select
                If Len(IzabranaSifra) > 0 Then StojiNaTB.Text = IzabranaSifra
                T1_Enter(StojiNaTB, e)
            ' F2 opens the list look-up of TRAZI, which answers only in T1, T6 and T11.
            Case Keys.F2
                vintIndexTB = StojiNaTB

                TRAZI(e)
            Case Keys.F4
                vintIndexTB = StojiNaTB
                Select Case ImePolja
                    ' F4 in the partner box writes the line with no partner, dates or currency.
                    ' The analytic boxes are zeroed or emptied, UPISI saves the line, and the
                    ' cursor returns to T6.
                    Case "T11"
                        T11.Text = 0
                        T12.Text = ""
                        T13.Text = ""
                        T14.Text = ""
                        T15.Text = ""
                        T16.Text = ""
                        T17.Text = ""
                        T18.Text = ""
                        T19.Text = ""
                        T20.Text = 0
                        T21.Text = 0
                        T22.Text = 0
                        T23.Text = 0
                        UPISI()
                        StojiNaTB.Enabled = False
                        T6.Enabled = True
                        T6.Focus()
                End Select

            ' F5 switches to entry mode and F6 to correction mode; focus then goes back to the
            ' remembered box.
            Case Keys.F5
                Unos()
                vintIndexTB.Focus()
            Case Keys.F6
                Ispravka()
                vintIndexTB.Focus()
            Case Keys.F7
                vintIndexTB = StojiNaTB
                Select Case ImePolja
                    ' F7 in T2 fills in the next free order number for the kind in T1.
                    Case "T2"
                        NajveciNalog("GkAnalitika", CLng(Val(T1.Text)))
                        T2.Text = PredlozenBroj
                        T1_Enter(StojiNaTB, e)
                End Select
            ' F8 opens the master-data form for the box in use, and focus goes back to the
            ' remembered box afterwards.
            Case Keys.F8
                vintIndexTB = StojiNaTB
                Select Case ImePolja
                    Case "T1"
                        frmMatVd.ShowDialog()
                    Case "T6"
                        frmMatKonto.ShowDialog()
                    Case "T11"
                        frmMatKomitent.ShowDialog()
                End Select
                vintIndexTB.Focus()
            Case Keys.F10
                MsgBox("Taster F10 za sada nema funkciju !", MsgBoxStyle.Information, "Obavestenje")
            ' F11 deletes the shown line; BrisiZapis itself refuses outside correction mode.
            Case Keys.F11
                If vbooPostoji = True Then
                    BrisiZapis()
                Else
                    MsgBox("KOMITENT ne postoji!", MsgBoxStyle.Information, "Brisanje komitenta")
                End If
            Case Keys.F12
                Select Case ImePolja
                    Case "T1" To PosTex
                End Select

        End Select

    End Sub

    ''' <summary>
    ''' Loads every line of the order in T1/T2 for the current firm, sorted by RB; the three values
    ''' bind, in that order, to the three "?". The returned adapter, which holds a command builder,
    ''' is kept in myAdapter1. TekuciRed ends on the last row. With rows, that row's header date is
    ''' shown (PrikaziZapis(1)), the buttons are turned on and the cursor moves to IdiNaTxt. With no
    ''' rows only vbooPostoji turns False, and the caller decides where the cursor goes.
    ''' </summary>
    Private Sub CitajPromene()

        gSQL = "SELECT * FROM GkAnalitika WHERE Firma = ? AND Vd = ? AND Nalog = ? ORDER BY RB"

        myAdapter1 = CitajTabeluP(myTable1, gSQL, vlngSIFRA_FIRME, CInt(Val(T1.Text)), CInt(Val(T2.Text)))

        BrojRedova = myTable1.Rows.Count
        NoviRed = BrojRedova
        TekuciRed = BrojRedova - 1
        If BrojRedova < 1 Then
            vbooPostoji = False
        Else
            vbooPostoji = True
            Red1 = myTable1.Rows.Item(TekuciRed)
            cmdNov.Enabled = True
            cmdIspravka.Enabled = True
            cmdStampa.Enabled = True
            cmdZbirni.Enabled = True
            PrikaziZapis(1)
            StojiNaTB.Enabled = False
            IdiNaTxt.Enabled = True
            IdiNaTxt.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Shows Red1 in the boxes: q = 1 shows only the header date, and q = 0 shows the whole line
    ''' with the names looked up for account and partner. In correction mode T3 to T5 are left as
    ''' typed, so a changed header date survives browsing until cmdIspravkaZaglavlja writes it. A
    ''' failure while reading the row shows the message and closes the form. While vbooPostoji
    ''' holds, the row count, grid and totals are refreshed afterwards.
    ''' </summary>
    Private Sub PrikaziZapis(ByVal q As Integer)
        Dim dr As DataRow
        If Not vbooPostoji Then Exit Sub
        Try
            dr = Red1
            If Not vbooIspravka Then

                danmesgod(dr("DatumNal"), dd, mm, gg)
                DatKal1 = dr("DatumNal")
                T3.Text = dd
                T4.Text = mm
                T5.Text = gg
            End If
            If q = 0 Then

                T6.Text = dr("Konto")
                strIndikator_cit = ""
                strSifra_cit = T6.Text
                KontoCit()
                txtKonto.Text = strNaziv_cit

                T7.Text = dr("Pkonto")
                T8.Text = dr("Opis")
                T9.Text = dr("Dug")

                Izgled(T9.Name, 2)
                T10.Text = dr("Pot")
                Izgled(T10.Name, 2)
                T11.Text = Val(dr("SifAnal"))
                txtKomitent.Text = ""
                ' Document and value dates, currency and rate are shown only when the line has a
                ' partner code. Otherwise those boxes are emptied and the currency amounts show
                ' 0.00.
                If Val(T11.Text) > 0 Then
                    strSifra_cit = T11.Text
                    KomitentCit()
                    txtKomitent.Text = strNaziv_cit
                    If Not IsDBNull(dr("DatumDok")) Then
                        danmesgod(dr("DatumDok"), dd, mm, gg)
                        DatKal2 = dr("DatumDok")
                        T12.Text = dd
                        T13.Text = mm
                        T14.Text = gg
                    End If
                    T15.Text = dr("BrDok")

                    If Not IsDBNull(dr("DatumVal")) Then
                        danmesgod(dr("DatumVal"), dd, mm, gg)
                        DatKal3 = dr("DatumVal")
                        T16.Text = dd
                        T17.Text = mm
                        T18.Text = gg
                    End If
                    T19.Text = dr("ProtuStav")
                    T20.Text = dr("SifVal")
                    T21.Text = dr("ValDug")
                    T22.Text = dr("ValPot")
                    T23.Text = dr("Kurs")
                Else
                    T12.Text = ""
                    T13.Text = ""
                    T14.Text = ""
                    T15.Text = ""
                    T16.Text = ""
                    T17.Text = ""
                    T18.Text = ""
                    T19.Text = ""
                    T20.Text = ""
                    T21.Text = "0.00"
                    T22.Text = "0.00"
                    T23.Text = "0.00"
                End If
            Else
                DataGridView1.Text = ""
                T21.Text = ""
                T22.Text = ""
                T23.Text = ""

            End If
            dr = Nothing
        Catch ex As Exception
            vIspravkaGrid = False

            MessageBox.Show(ex.Message, "GRESKA", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button3)
            Me.Close()
        Finally
        End Try
        LabelRK.Text = BrojRedova
        NalogGrid()
        ZbirUKUPNO()
    End Sub

    ''' <summary>
    ''' Writes the boxes through UpisiZapis, except in correction mode when no line is loaded. In
    ''' entry mode the line boxes are then cleared for the next line. The account and kind names are
    ''' saved before the write and put back after it, so they still show.
    ''' </summary>
    Private Sub UPISI()
        Dim NazivKon As String
        Dim NazivFirme As String
        If vbooIspravka = True And vbooPostoji = False Then
            MsgBox("Promenite MOD F5/F6 !", MsgBoxStyle.Information, "Upisivanje stavke")
        Else
            NazivKon = txtKonto.Text
            NazivFirme = txtVd.Text

            UpisiZapis()

            If Not vbooIspravka Then
                BrisiFormu(9)
                T7.Text = ""

            End If

            txtFirma.Text = vstrIME_FIRME
            txtKonto.Text = NazivKon
            txtVd.Text = NazivFirme
            ZbirUKUPNO()
        End If
    End Sub

#Region "VlnkMsg"
    ''' <summary>
    ''' Filters typed characters by the box named in ImePolja: code, number and date boxes take
    ''' digits only, and amount, currency and rate boxes also take "-" and ".". Every box drops "[",
    ''' and backspace always passes. Setting KeyChar to Chr(0) drops the key.
    ''' </summary>
    Private Sub T1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles T1.KeyPress, T2.KeyPress, T3.KeyPress, T4.KeyPress, T5.KeyPress, T6.KeyPress, T7.KeyPress, T8.KeyPress, T9.KeyPress, T10.KeyPress, T11.KeyPress, T12.KeyPress, T13.KeyPress, T14.KeyPress, T15.KeyPress, T16.KeyPress, T17.KeyPress, T18.KeyPress, T19.KeyPress, T20.KeyPress, T21.KeyPress, T22.KeyPress, T23.KeyPress
        If e.KeyChar = vbBack Then Exit Sub
        If e.KeyChar = "[" Then e.KeyChar = Chr(0)
        'SAMO CELI BROJEVI
        If ImePolja = "T1" Or ImePolja = "T2" Or ImePolja = "T3" Or ImePolja = "T4" Or ImePolja = "T5" Or _
           ImePolja = "T11" Or ImePolja = "T12" Or ImePolja = "T13" Or ImePolja = "T14" Or _
           ImePolja = "T16" Or ImePolja = "T17" Or ImePolja = "T18" Or ImePolja = "T20" Then
            strCeliBrojevi = "0123456789"
            If InStr(strCeliBrojevi, e.KeyChar) = 0 Then e.KeyChar = Chr(0)
        End If
        'IZNOSI MOGU BITI I NEGATIVNI (STORNO)
        If ImePolja = "T9" Or ImePolja = "T10" Or ImePolja = "T21" Or ImePolja = "T22" Or ImePolja = "T23" Then
            strCeliBrojevi = "-.0123456789"
            If InStr(strCeliBrojevi, e.KeyChar) = 0 Then e.KeyChar = Chr(0)
        End If
    End Sub

    ''' <summary>
    ''' Also called directly after code sets a box's text, to select all of it and mark it yellow as
    ''' the current box.
    ''' </summary>
    Private Sub T1_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles T1.Enter, T2.Enter, T3.Enter, T4.Enter, T5.Enter, T6.Enter, T7.Enter, T8.Enter, T9.Enter, T10.Enter, T11.Enter, T12.Enter, T13.Enter, T14.Enter, T15.Enter, T16.Enter, T17.Enter, T18.Enter, T19.Enter, T20.Enter, T21.Enter, T22.Enter, T23.Enter
        StojiNaTB = sender
        StojiNaTB.Select(0, Len(StojiNaTB.Text))
        StojiNaTB.BackColor = Color.Yellow
        StojiNaTB.Focus()
    End Sub

    ''' <summary>
    ''' Leaving a box paints it white and stores it in vintIndexTB, which Activated and the F5, F6
    ''' and F8 steps focus again.
    ''' </summary>
    Private Sub T1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles T1.Leave, T2.Leave, T3.Leave, T4.Leave, T5.Leave, T6.Leave, T7.Leave, T8.Leave, T9.Leave, T10.Leave, T11.Leave, T12.Leave, T13.Leave, T14.Leave, T15.Leave, T16.Leave, T17.Leave, T18.Leave, T19.Leave, T20.Leave, T21.Leave, T22.Leave, T23.Leave
        StojiNaTB.BackColor = Color.White
        vintIndexTB = StojiNaTB
    End Sub
#End Region

    ''' <summary>
    ''' Writes the boxes into a row and saves the table. In entry mode a fresh row gets firm, kind,
    ''' order and the next RB; in correction mode Red1 is changed in place and keeps its keys. Text
    ''' columns get a trailing space, so an empty box stores a single space. The save is retried up
    ''' to ten times while Greska stays True. Ispravno False after a call, or ten failed tries,
    ''' closes the form.
    ''' </summary>
    Private Sub UpisiZapis()
        Dim dr As DataRow
        Dim r As DataRow
        If Not vbooIspravka Then Red1 = myTable1.NewRow()
        dr = Red1
        If Not vbooIspravka Then
            dr("Firma") = vlngSIFRA_FIRME
            dr("Vd") = Val(T1.Text)
            dr("Nalog") = Val(T2.Text)
            'Redni broj stavke je najveci u nalogu plus jedan
            NoviRed = 0
            ' Example: rows with RB 1, 2 and 5, plus a deleted row with RB 7, give NoviRed 5, so
            ' the new line gets RB 6; an empty order gives RB 1.
            For Each r In myTable1.Rows
                If r.RowState <> DataRowState.Deleted Then
                    If r("RB") > NoviRed Then NoviRed = r("RB")
                End If
            Next
            dr("RB") = NoviRed + 1
            cmdIspravka.Enabled = True
            cmdStampa.Enabled = True
            cmdZbirni.Enabled = True
        End If
        dr("DatumNal") = DateValue(DatKal1)
        dr("Konto") = T6.Text
        dr("Pkonto") = T7.Text & " "
        dr("Opis") = T8.Text & " "
        dr("Dug") = Val(T9.Text)
        dr("Pot") = Val(T10.Text)
        dr("SifAnal") = Val(T11.Text)
        ' Document and value dates are stored as null when their text is empty or the line has no
        ' partner.
        If Len(DatKal2) = 0 Or Val(T11.Text) = 0 Then
            dr("DatumDok") = System.DBNull.Value
        Else
            dr("DatumDok") = DateValue(DatKal2)
        End If
        dr("BrDok") = T15.Text & " "
        If Len(DatKal3) = 0 Or Val(T11.Text) = 0 Then
            dr("DatumVal") = System.DBNull.Value
        Else
            dr("DatumVal") = DateValue(DatKal3)
        End If
        dr("ProtuStav") = T19.Text & " "
        dr("SifVal") = Val(T20.Text)
        dr("ValDug") = Val(T21.Text)
        dr("ValPot") = Val(T22.Text)
        dr("Kurs") = Val(T23.Text)
        dr("Indikator") = 0
        dr("Datum") = Now
        dr("Korisnik") = vstrKORISNIK
        dr = Nothing
        ' Only a new row is added to the table and counted; TekuciRed then points at it.
        If Not vbooIspravka Then
            myTable1.Rows.Add(Red1)
            BrojRedova = BrojRedova + 1
            TekuciRed = BrojRedova - 1
        End If
        Gre = 0
        Do
            FizickiUpis(myTable1)
            If Ispravno = False Then Me.Close() : Exit Sub
            Gre = Gre + 1
            If Gre = 10 Then Exit Do
        Loop While Greska
        If Gre = 10 Then
            MessageBox.Show("Ne moze upis promena", "GRESKA", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button3)
            Ispravno = False
            Me.Close()
            Exit Sub
        End If
        LabelRK.Text = BrojRedova
        vbooPostoji = True
        NalogGrid()
    End Sub

    ''' <summary>
    ''' Deletes the shown line, and only in correction mode with a loaded order. The row is marked
    ''' deleted and the table is saved with the same retry loop as UpisiZapis. When the last line is
    ''' gone, the form goes back to entry mode on T1 with the buttons off. Otherwise the previous
    ''' row is shown: deleting at index 3 shows index 2, and at index 0 the index stays 0.
    ''' </summary>
    Private Sub BrisiZapis()
        If Not vbooIspravka Then
            MsgBox("Predjite u MOD ZA ISPRAVKU I BRISANJE. Pritisnite F6 !", MsgBoxStyle.Information, "Brisanje stavke")
            Exit Sub
        End If
        If Not vbooPostoji Then
            MsgBox("Dokument (STAVKA) ne postoji !", MsgBoxStyle.Information, "Brisanje stavke")
            Exit Sub
        End If
        Red1.Delete()
        Gre = 0
        Do
            FizickiUpis(myTable1)
            If Ispravno = False Then Me.Close() : Exit Sub
            Gre = Gre + 1
            If Gre = 10 Then Exit Do
        Loop While Greska
        BrojRedova = BrojRedova - 1
        ZbirUKUPNO()
        If BrojRedova = 0 Then
            BrisiFormu(3)
            Unos()
            cmdStampa.Enabled = False
            cmdZbirni.Enabled = False
            cmdIspravka.Enabled = False
            cmdNov.Enabled = False
            cmdIspravkaZaglavlja.Enabled = False
            vbooPostoji = False
            StojiNaTB.Enabled = False
            T1.Enabled = True
            T1.Focus()
            Exit Sub
        End If
        TekuciRed = TekuciRed - 1
        If TekuciRed < 0 Then TekuciRed = 0
        Red1 = myTable1.Rows(TekuciRed)
        PrikaziZapis(0)
    End Sub

    ''' <summary>
    ''' Zbir duguje i potrazuje svih stavki naloga; neuravnotezen nalog se vidi crvenom bojom.
    ''' </summary>
    Private Sub ZbirUKUPNO()
        ' Sums Dug and Pot over the rows that are not deleted; a null cell counts as 0 through
        ' Val. The balance check compares the two-decimal texts, so 100.004 against 100.001 both
        ' show as 100.00 and count as balanced.
        Dim r As DataRow
        Dim Dug As Double = 0
        Dim Pot As Double = 0
        For Each r In myTable1.Rows
            If r.RowState <> DataRowState.Deleted Then
                Dug = Dug + Val(r("Dug").ToString)
                Pot = Pot + Val(r("Pot").ToString)
            End If
        Next
        ZbirDug.Text = Format(Dug, "0.00")
        ZbirPot.Text = Format(Pot, "0.00")
        If Format(Dug, "0.00") = Format(Pot, "0.00") Then
            ZbirDug.ForeColor = Color.Black : ZbirPot.ForeColor = Color.Black
        Else
            ZbirDug.ForeColor = Color.Red : ZbirPot.ForeColor = Color.Red
        End If
    End Sub

    ''' <summary>
    ''' Predlaze sledeci broj naloga: najveci Nalog u tabeli za firmu i vrstu dokumenta plus jedan.
    ''' </summary>
    Private Sub NajveciNalog(ByVal Tabela As String, ByVal Vdn As Long)
        ' Firm and kind bind to the two "?", while the table name goes into the SQL text. MAX over
        ' no rows gives null, so a kind without orders proposes 1, and a highest Nalog of 41
        ' proposes 42.
        Dim tNajveci As New DataTable
        strSQL = "SELECT MAX(Nalog) AS [NajvecaSifra] FROM " & Tabela & " WHERE Firma = ? AND Vd = ?"
        CitajTabeluP(tNajveci, strSQL, vlngSIFRA_FIRME, Vdn)
        If IsDBNull(tNajveci.Rows(0)("NajvecaSifra")) Then
            PredlozenBroj = 1
        Else
            PredlozenBroj = tNajveci.Rows(0)("NajvecaSifra") + 1
        End If
    End Sub

    ''' <summary>
    ''' Rebinds the grid to myTable1, then selects TekuciRed and scrolls to it only when it is a
    ''' valid grid index.
    ''' </summary>
    Private Sub NalogGrid()
        DataGridView1.DataSource = myTable1
        DataGridView1.ClearSelection()
        If TekuciRed >= 0 And TekuciRed < DataGridView1.Rows.Count Then
            DataGridView1.Rows(TekuciRed).Selected = True
            DataGridView1.FirstDisplayedScrollingRowIndex = TekuciRed
        End If
    End Sub

    Private Sub cmdIspravka_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdIspravka.Click
        Ispravka()
    End Sub

    ''' <summary>
    ''' Correction mode needs a loaded order. It turns on header correction, paints the form, and
    ''' shows the last row whole with the cursor at IdiNaTxt.
    ''' </summary>
    Private Sub Ispravka()
        If Not vbooPostoji Then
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
        TekuciRed = BrojRedova - 1
        Red1 = myTable1.Rows(TekuciRed)
        PrikaziZapis(0)
        StojiNaTB.BackColor = Color.White
        StojiNaTB.Enabled = False
        IdiNaTxt.Enabled = True
        IdiNaTxt.Focus()
    End Sub

    Private Sub cmdIspravkaZaglavlja_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdIspravkaZaglavlja.Click
        '*** Datum naloga se upisuje u sve stavke
        Dim p As Integer
        ' Runs only in correction mode, with rows loaded and a date that parses. It saves with the
        ' same retry loop as UpisiZapis and leaves the cursor at IdiNaTxt.
        If Not vbooPostoji Or Not vbooIspravka Then Exit Sub
        DatKal1 = T4.Text & "/" & T3.Text & "/" & T5.Text
        If Not IsDate(DatKal1) Then Exit Sub
        For p = 0 To myTable1.Rows.Count - 1
            If myTable1.Rows(p).RowState <> DataRowState.Deleted Then myTable1.Rows(p)("DatumNal") = DateValue(DatKal1)
        Next p
        Gre = 0
        Do
            FizickiUpis(myTable1)
            If Ispravno = False Then Me.Close() : Exit Sub
            Gre = Gre + 1
            If Gre = 10 Then Exit Do
        Loop While Greska
        NalogGrid()
        vintIndexTB.Enabled = False
        IdiNaTxt.Enabled = True
        IdiNaTxt.Focus()
    End Sub

    Private Sub cmdUnos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdUnos.Click
        Unos()
    End Sub

    ''' <summary>
    ''' Returns to entry mode: it restores the colour and the entry help, clears the line boxes and
    ''' names, and puts the cursor at IdiNaTxt so the next line goes into the same order.
    ''' </summary>
    Private Sub Unos()
        vbooIspravka = False
        cmdIspravka.Enabled = True
        cmdUnos.Enabled = False
        cmdIspravkaZaglavlja.Enabled = False
        lblHELP.Text = TipkeUnos
        Me.BackColor = BOJA
        BrisiFormu(6)
        txtKonto.Text = ""
        txtKomitent.Text = ""
        ZbirUKUPNO()
        vintIndexTB.Enabled = False
        IdiNaTxt.Enabled = True
        IdiNaTxt.Focus()
    End Sub

    ''' <summary>
    ''' Starts a new order: both flags and every button go off, the boxes are cleared, the table is
    ''' emptied, TekuciRed is set to -1 and the cursor goes to T1.
    ''' </summary>
    Private Sub cmdNov_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNov.Click
        vIspravkaGrid = False
        vbooPostoji = False
        vbooIspravka = False
        cmdIspravka.Enabled = False
        cmdIspravkaZaglavlja.Enabled = False
        cmdUnos.Enabled = False
        cmdNov.Enabled = False
        cmdStampa.Enabled = False
        cmdZbirni.Enabled = False
        Me.BackColor = BOJA
        lblHELP.Text = TipkeUnos
        BrisiFormu(1)
        txtVd.Text = ""
        txtKonto.Text = ""
        txtKomitent.Text = ""
        myTable1.Clear()
        BrojRedova = 0
        TekuciRed = -1
        ZbirUKUPNO()
        T1.Enabled = True
        T1.Focus()
        vintIndexTB.Enabled = False
    End Sub

    ''' <summary>
    ''' Passes kind and order number to frmRobStampaDok through globals; cmdZbirni does the same
    ''' with DugmeUGridu False instead of True.
    ''' </summary>
    Private Sub cmdStampa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdStampa.Click
        StampaIzGrida = False
        DugmeUGridu = True
        Vd = Val(T1.Text)
        ZadatBroj = Val(T2.Text)
        frmRobStampaDok.ShowDialog()
        StojiNaTB.Enabled = False
        IdiNaTxt.Enabled = True
        IdiNaTxt.Focus()
    End Sub

    Private Sub cmdZbirni_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdZbirni.Click
        StampaIzGrida = False
        DugmeUGridu = False
        Vd = Val(T1.Text)
        ZadatBroj = Val(T2.Text)
        frmRobStampaDok.ShowDialog()
        StojiNaTB.Enabled = False
        IdiNaTxt.Enabled = True
        IdiNaTxt.Focus()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        'KARTICA konta (i analitike) sa stavke
        KontoKartica = T6.Text
        ' The trailing space matches the way UpisiZapis stores Pkonto.
        PKKartica = T7.Text & " "
        SifraAnalitike = Val(T11.Text)
        frmGridKartica.ShowDialog()
    End Sub

#Region "Trazi"
    ''' <summary>
    ''' A double-click on T1, T6 or T11 opens the F2 look-up for that box. StojiNaTB is set to the
    ''' clicked box first so the chosen code lands there, while vintIndexTB keeps the box that was
    ''' current before.
    ''' </summary>
    Private Sub T7_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles T1.MouseDoubleClick, T6.MouseDoubleClick, T11.MouseDoubleClick
        vintIndexTB = StojiNaTB
        StojiNaTB = sender
        ImePolja = StojiNaTB.Name
        TRAZI(e)
    End Sub

    ''' <summary>
    ''' Prepares the shared look-up: the SQL for the box's master table, the name order, and
    ''' FirmaDod, which gets a fixed value only for accounts. frmGridF2 hands back a choice in
    ''' IzabranaSifra, which is cleared first so that a cancel changes nothing.
    ''' </summary>
    Private Sub TRAZI(ByVal e As System.EventArgs)
        IzabranaSifra = "" : strRedosled = "Naziv" : FirmaDod = ""
        Select Case ImePolja
            Case "T1"
                strSQL = "SELECT Sifra, Naziv FROM MatVd"
            Case "T6"
                FirmaDod = 99999999
                strSQL = "SELECT Sifra, Naziv FROM MatKonto"
            Case "T11"
                strSQL = "SELECT Sifra, Naziv FROM MatKomitent"
            Case Else
                Exit Sub
        End Select
        frmGridF2.ShowDialog()
        If Len(IzabranaSifra) > 0 Then StojiNaTB.Text = IzabranaSifra
        T1_Enter(StojiNaTB, e)
    End Sub
#End Region

    Private Sub cmdKraj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdKraj.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' After closing, the form is handed to CloseMinForma and then disposed.
    ''' </summary>
    Private Sub frmFANalog_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        CloseMinForma(Me)
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' In correction mode, a double-clicked grid row becomes the shown line. The grid index is
    ''' mapped back through the bound DataRowView, so the right table row is found even when the
    ''' grid is sorted differently from myTable1.
    ''' </summary>
    Private Sub DataGridView1_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellDoubleClick
        If Not vbooIspravka Or Not vbooPostoji Then Exit Sub
        inde = e.RowIndex
        If inde < 0 Then Exit Sub
        inde = myTable1.Rows.IndexOf(CType(DataGridView1.Rows(inde).DataBoundItem, DataRowView).Row)
        Red1 = myTable1.Rows(inde)
        TekuciRed = inde
        PrikaziZapis(0)
        StojiNaTB.Focus()
    End Sub

    ''' <summary>
    ''' Rescales the controls recorded in Load, then hands the form to MinMaxForma.
    ''' </summary>
    Private Sub frmFANalog_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        rs.ResizeAllControls(Me)
        MinMaxForma(Me)
    End Sub
End Class
