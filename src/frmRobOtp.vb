' Windows form that loads, adds, edits and deletes the RobOtp rows sharing one Firma, Magacin and
' BrojDokumenta, with header fields repeated on every row and item fields kept per row. Enter in
' each box checks it and moves on, F-keys, buttons and menu items switch modes, and PageUp,
' PageDown, Home, End or a grid double-click pick the current row. CitajPromene fills myTable1,
' Red1 and TekuciRed, which PrikaziZapis shows and NalogGrid highlights, while UpisiZapis,
' BrisiZapis and cmdIspravkaZaglavlja change them and push the table through FizickiUpis. Each
' stored change is framed by IzmenaLagera calls: "-" with a row's old values before an edit or
' delete, "+" with the new values after a write, both reversed when the write retry counter
' reaches 10. vbooIspravka chooses between adding rows and editing Red1, and vbooPostoji records
' whether the current number has rows.
Imports System.Data.OleDb
Imports CrystalDecisions.CrystalReports.Engine

Partial Public Class frmRobOtp
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Cena As System.Windows.Forms.DataGridViewTextBoxColumn

    ''' <summary>
    ''' Holds the RobOtp rows loaded by CitajPromene for the current Firma, Magacin and number, in
    ''' RB order; new rows are added here and FizickiUpis writes the whole table back.
    ''' </summary>
    Dim myTable1 As New DataTable
    ''' <summary>
    ''' Row the boxes show or edit; PrikaziZapis reads it and UpisiZapis and BrisiZapis change it,
    ''' so callers point it at myTable1.Rows(TekuciRed) before those calls.
    ''' </summary>
    Dim Red1 As DataRow

    ''' <summary>
    ''' Dates built month/day/year from the boxes for DatDokumenta, DatumOtpremnice and DatumValute;
    ''' UpisiZapis converts them with DateValue, so each must be set by Enter on T6, T14 and T18 or
    ''' by PrikaziZapis before a row is written.
    ''' </summary>
    Dim DatKal1, DatKal2, DatKal3 As String


    ''' <summary>
    ''' BFV holds the amount last computed by Racun and is stored as VPVrednost; RadnaCena is the
    ''' price Racun used.
    ''' </summary>
    Dim RadnaCena, Taksa, Zavisni, BFV, Rabat, NFV As Double
    Dim FZU, IznosP1, IznosP2, IznosP3, IznosP4 As Double
    Dim Porezi, NV, Marza As Double
    Dim VBP, VpCena, VpVrednost As Double
    ''' <summary>
    ''' True in the mode entered by Ispravka, false after Unos and cmdNov; it decides whether
    ''' UpisiZapis adds a new row or changes Red1, and whether PrikaziZapis rewrites the header
    ''' boxes.
    ''' </summary>
    Dim vbooIspravka As Boolean
    ''' <summary>
    ''' True once the current number has at least one row in myTable1; row navigation, delete and
    ''' Ispravka are refused while it is false.
    ''' </summary>
    Dim vbooPostoji As Boolean
    ''' <summary>
    ''' Row count kept by this form and the index of Red1; TekuciRed stays within 0..BrojRedova-1
    ''' while rows exist and is -1 after an empty load.
    ''' </summary>
    Dim BrojRedova, TekuciRed As Integer
    Dim gSQL As String

    ''' <summary>
    ''' Back color at load time, restored by Unos and cmdNov after Ispravka paints the form
    ''' PaleGoldenrod.
    ''' </summary>
    Dim BOJA As Color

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


    Public WithEvents lblHELP As System.Windows.Forms.Label
    Public WithEvents T24 As System.Windows.Forms.TextBox
    Public WithEvents Label12 As System.Windows.Forms.Label
    Public WithEvents T25 As System.Windows.Forms.TextBox
    Public WithEvents Label16 As System.Windows.Forms.Label

    ''' <summary>
    ''' Starts focus tracking at T1, shows the shared firm and Magacin values, and disables
    ''' printing, editing, new and delete actions until CitajPromene finds rows.
    ''' </summary>
    Private Sub frmRobOtp_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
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

    Private Sub frmRobOtp_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Activated

        ' These shared values are set on every activation, before the reload, so the common
        ' routines act on this form and on RobOtp.
        NazivForme = Me
        vTabela = "RobOtp"
        vTabelaP = "RobOtp"
        IdiNaTxt = T21
        PosTxt = T25
        ' When vIspravkaGrid is true, T1, T2 and T20 are refilled from vlngSIFRA_RAC,
        ' vBrojDokumenta and KontoStari, looked up, and the rows read; the flag is cleared at the
        ' end so later activations only refocus.
        If vIspravkaGrid Then


            T0.Text = vlngSIFRA_FIRME
            lb0.Text = vstrIME_FIRME

            T1.Text = vlngSIFRA_RAC
            strSifra_cit = T1.Text
            Call MagCit()
            lb2.Text = strNaziv_cit

            T2.Text = vBrojDokumenta
            ' Zeroing PredlozenBroj keeps the taken-number check in CitajPromene from rejecting a
            ' nonzero vBrojDokumenta.
            PredlozenBroj = 0
            CitajPromene()

            T20.Text = KontoStari
            strIndikator_cit = ""
            strSifra_cit = T20.Text
            Call KontoCit()
            lb3.Text = strNaziv_cit



            lblHELP.Text = TipkeUnos
            vIspravkaGrid = False
            vintIndexTB = IdiNaTxt
        End If
        ' vintIndexTB is the box that last lost focus (set in T1_Leave) or IdiNaTxt after a
        ' reload, so activation returns the user there.
        vintIndexTB.Focus()

    End Sub



    ''' <summary>
    ''' Shared key handler for every box. StojiNaTB and ImePolja are set from the sender first, and
    ''' T1_KeyPress filters by ImePolja because KeyDown runs before KeyPress for the same key. On
    ''' Enter each box checks its value and calls Skok only when the check passes; each Exit Sub
    ''' returns before Skok, leaving focus in the box.
    ''' </summary>
    Private Sub T1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles _
    T15.KeyDown, T2.KeyDown, T1.KeyDown, T3.KeyDown, T4.KeyDown, T5.KeyDown, T6.KeyDown, T7.KeyDown, T8.KeyDown, T9.KeyDown, T10.KeyDown, T11.KeyDown, T12.KeyDown, T13.KeyDown, T14.KeyDown,  T16.KeyDown, T17.KeyDown, T18.KeyDown, T19.KeyDown, T20.KeyDown, T21.KeyDown, T22.KeyDown, T23.KeyDown,T24.KeyDown, T25.KeyDown, T0.KeyDown
        StojiNaTB = sender
        ImePolja = StojiNaTB.Name
        Select Case e.KeyCode
            Case Keys.Enter
                Select Case ImePolja
                    Case Is = "T1"
                        ' T1 accepts only the code equal to vlngSIFRA_RAC; any other value is
                        ' ignored.
                        If Val(StojiNaTB.Text) <> vlngSIFRA_RAC Then Exit Sub
                        strSifra_cit = StojiNaTB.Text
                        MagCit()
                        ' Konto takes Konto_mag from the MagCit lookup; Parametri later copies
                        ' Konto into T20.
                        Konto = Konto_mag
                        lb2.Text = strNaziv_cit
                        If booPostoji_cit = True Then
                            Magacin = StojiNaTB.Text
                            Skok(StojiNaTB)
                        Else
                            StojiNaTB.Focus()
                        End If
                        ' Najveca runs whether or not MagCit found the code, and T1_Enter then
                        ' reselects the current box's text.
                        Najveca(vTabela, Magacin)
                        T1_Enter(StojiNaTB, e)
                    Case Is = "T2"
                        If Not IsNumeric(Val(T2.Text)) Then Exit Sub
                        vbooPostoji = False
                        ' Only a positive number is read; zero or text clears the box. When rows
                        ' exist CitajPromene moves focus itself, so Skok runs only for a number
                        ' with no rows.
                        If Val(StojiNaTB.Text) > 0 Then
                            CitajPromene()
                            cmdNov.Enabled = True
                            NovToolStripMenuItem.Enabled = True
                            If vbooPostoji = False Then
                                Skok(StojiNaTB)
                            End If
                        Else
                            StojiNaTB.Text = ""
                        End If
                    Case Is = "T3"
                        ' In entry mode Enter on T3 fills in today's date with a two-digit year
                        ' (2024 gives 24); in edit mode the loaded date is kept.
                        If vbooIspravka = False Then
                            T4.Text = Today.Day
                            T5.Text = Today.Month
                            T6.Text = Today.Year - 2000
                        End If
                        Skok(StojiNaTB)



                    Case Is = "T4"
                        ' Day and month are only range-checked here, 1..31 and 1..12; the whole
                        ' date is checked on T6.
                        If Val(StojiNaTB.Text) < 1 Or Val(StojiNaTB.Text) > 31 Then Exit Sub
                        'DATUM KALKULACIJE
                        Skok(StojiNaTB)


                    Case Is = "T5"
                        If Val(StojiNaTB.Text) < 1 Or Val(StojiNaTB.Text) > 12 Then Exit Sub
                        'DATUM KALKULACIJE
                        Skok(StojiNaTB)
                    Case Is = "T6"
                        'DATUM KALKULACIJE
                        DatKal1 = T5.Text & "/" & T4.Text & "/" & T6.Text
                        ' DatKal1 reads month/day/year, e.g. T4 = 7, T5 = 3, T6 = 24 gives
                        ' "3/7/24"; IsDate and DateValue parse it by the current culture, and a
                        ' date after today is refused.
                        If Not IsDate(DatKal1) Then Exit Sub
                        If DateValue(DatKal1) > Today Then Exit Sub
                        'ovo je datum fakture
                        T12.Text = T4.Text
                        T13.Text = T5.Text
                        T14.Text = T6.Text
                        'Ovo je redni broj faktute
                        T9.Text = Val(T5.Text)
                        ' T9 defaults to the month number. With vNalog = 1 it becomes the week
                        ' number followed by a two-digit month, so a date in week 10 with T5 = 3
                        ' gives T5 = "03" and T9 = "1003"; padding T5 after DatKal1 is built
                        ' leaves DatKal1 as it was. With vNalog = 2 it takes
                        ' vBrojNalogaPrethodnogDokumenta.
                        If vNalog = 1 Then
                            If Val(T5.Text) < 10 Then T5.Text = "0" & Val(T5.Text)
                            T9.Text = DatePart("ww", DateValue(DatKal1)) & T5.Text
                        ElseIf vNalog = 2 Then
                            T9.Text = vBrojNalogaPrethodnogDokumenta
                        End If
                        Skok(StojiNaTB)


                    Case Is = "T7"
                        ' T7 needs a nonzero code; the labels are filled from VpCit even when the
                        ' code is not found, but only a found code moves on.
                        If Val(StojiNaTB.Text) = 0 Then Exit Sub
                        strSifra_cit = StojiNaTB.Text
                        VpCit()
                        lb1.Text = strNaziv_cit
                        lbKontoA.Text = strIndikator_cit
                        If Not booPostoji_cit Then Exit Sub
                        Skok(StojiNaTB)


                    Case Is = "T8"
                        If Val(StojiNaTB.Text) = 0 Then Exit Sub
                        strSifra_cit = StojiNaTB.Text
                        VdCit()
                        lb4.Text = strNaziv_cit
                        If Not booPostoji_cit Then Exit Sub
                        Skok(StojiNaTB)


                    Case Is = "T9"
                        If Val(StojiNaTB.Text) = 0 Then Exit Sub
                        Skok(StojiNaTB)

                    Case Is = "T10"
                        If Val(StojiNaTB.Text) = 0 Then Exit Sub
                        strSifra_cit = StojiNaTB.Text
                        KomitentCit()
                        lb5.Text = strNaziv_cit
                        lb14.Text = strMesto_cit
                        ' T15 starts as a copy of T10 and can be changed on its own Enter; both
                        ' lookups write the same labels lb5 and lb14.
                        T15.Text = T10.Text
                        If booPostoji_cit Then Skok(StojiNaTB)

                    Case Is = "T12"
                        If Val(StojiNaTB.Text) < 1 Or Val(StojiNaTB.Text) > 31 Then Exit Sub
                        'DATUM FAKTURE
                        Skok(StojiNaTB)


                    Case Is = "T13"
                        If Val(StojiNaTB.Text) < 1 Or Val(StojiNaTB.Text) > 12 Then Exit Sub
                        'DATUM FAKTURE
                        Skok(StojiNaTB)


                    Case Is = "T14"
                        'DATUM FAKTURE
                        DatKal2 = T13.Text & "/" & T12.Text & "/" & T14.Text
                        If Not IsDate(DatKal2) Then Exit Sub
                        If DateValue(DatKal2) > Today Then Exit Sub
                        Skok(StojiNaTB)


                    Case Is = "T15"
                        'Cita kupca
                        If Val(StojiNaTB.Text) = 0 Then Exit Sub
                        strSifra_cit = StojiNaTB.Text
                        KomitentCit()
                        lb5.Text = strNaziv_cit
                        lb14.Text = strMesto_cit

                        If booPostoji_cit Then Skok(StojiNaTB)
                    Case Is = "T18"
                        Dim x As Double
                        Dim y As Date
                        Dim Tekst1 As String
                        ' T18 is a day count added to DatKal2: with a month-first culture, DatKal2
                        ' "3/7/24" and T18 = 30 give 6 April 2024. danmesgod splits that date,
                        ' DatKal3 is rebuilt month/day/year for DatumValute, and lb6 shows it
                        ' day/month/year.
                        x = Val(StojiNaTB.Text)
                        y = DateAdd("d", x, DatKal2)
                        Tekst1 = y
                        Call danmesgod(Tekst1, dd, mm, gg)
                        y = Tekst1
                        DatKal3 = mm & "/" & dd & "/" & gg
                        lb6.Text = dd & "/" & mm & "/" & gg
                        Skok(StojiNaTB)

                    Case Is = "T20"
                        ' Any non-empty T20 text is looked up; only a found code moves on.
                        If Len(StojiNaTB.Text) < 1 Then Exit Sub
                        strSifra_cit = StojiNaTB.Text
                        KontoCit()
                        lb3.Text = strNaziv_cit
                        If booPostoji_cit Then Skok(StojiNaTB)
                    Case Is = "T21"
                        'STIGAO IZ KONTO
                        If Len(StojiNaTB.Text) = 0 Then Exit Sub
                        ' The code is upper-cased before the lookup and is stored that way by
                        ' UpisiZapis.
                        StojiNaTB.Text = UCase(StojiNaTB.Text)
                        strSifra_cit = StojiNaTB.Text
                        ArtCit()
                        lb9.Text = strNaziv_cit
                        lb10.Text = vstrJm

                        lb7.Text = vintTb
                        ' Only a found article moves on; its TbCit details and, through CitCenu,
                        ' its price for the Magacin in T1 are then read.
                        If booPostoji_cit Then
                            Skok(StojiNaTB)
                            strSifra_cit = vintTb
                            TbCit()
                            lb8.Text = Zpp
                            ' PaziMag is set from T1 because CitCenu takes Magacin from it.
                            PaziMag = Val(T1.Text)
                            CitCenu()
                        End If

                    Case Is = "T22"
                        ' Zero quantity is refused; negative values get through, since the
                        ' KeyPress filter allows '-' in T22.
                        If Val(StojiNaTB.Text) = 0 Then Exit Sub
                        Izgled(StojiNaTB.Name, 3)
                        Skok(StojiNaTB)
                    Case Is = "T23"
                        ' Racun recomputes the amount in T24 from T22 and T23 each time Enter is
                        ' pressed here.
                        StojiNaTB.BackColor = Color.White
                        Racun()
                        Skok(StojiNaTB)
                    Case Is = "T24"
                        Izgled(StojiNaTB.Name, 2)
                        Skok(StojiNaTB)
                    ' Enter on T25, the last box, saves the row through UPISI instead of moving
                    ' on.
                    Case Is = "T25"
                        Izgled(StojiNaTB.Name, 2)
                        UPISI()
                    Case Else
                        Skok(StojiNaTB)
                End Select
            Case Keys.Escape
                Select Case ImePolja
                    ' Escape closes the form on T1, does nothing on T3, goes back from T20 only in
                    ' edit mode, and calls Nazad everywhere else.
                    Case Is = "T1" : Me.Close()
                    Case Is = "T20"
                        If vbooIspravka = False Then
                            MsgBox("Nema nazad", MsgBoxStyle.Information, "Uci u ispravku")
                        Else
                            Nazad(StojiNaTB)
                        End If
                    Case Else
                        If ImePolja <> "T3" Then
                            Nazad(StojiNaTB)
                        End If
                End Select
            ' Row keys work only while rows are loaded; each one moves TekuciRed within
            ' 0..BrojRedova-1, points Red1 at that row and shows it with PrikaziZapis(0).
            Case Keys.PageUp  '33  'page up
                If vbooPostoji = False Then Exit Sub
                If TekuciRed - 1 < 0 Then Exit Sub
                TekuciRed = TekuciRed - 1
                Red1 = myTable1.Rows(TekuciRed)
                ' KontoStari keeps the Konto the row had when loaded, so a later edit or delete
                ' reverses IzmenaLagera with that Konto even if T20 has been changed.
                KontoStari = Red1("Konto") 'citam za prikazi zapis
                PrikaziZapis(0)
                T1_Enter(StojiNaTB, e)
            Case Keys.PageDown  '34
                If vbooPostoji = False Then Exit Sub
                If TekuciRed + 1 >= BrojRedova Then Exit Sub
                TekuciRed = TekuciRed + 1
                Red1 = myTable1.Rows(TekuciRed)
                KontoStari = Red1("Konto") 'citam za prikazi zapis
                If vbooIspravka = False Then
                    If TekuciRed >= BrojRedova Then
                        BrisiFormu(21)
                        vintIndexTB.Enabled = False
                        IdiNaTxt.Enabled = True
                        IdiNaTxt.Focus()
                        Exit Sub
                    End If
                End If
                PrikaziZapis(0)
                T1_Enter(StojiNaTB, e)
            Case Keys.Home  '36  'home
                If vbooPostoji = False Then Exit Sub
                If TekuciRed < 0 Then Exit Sub
                TekuciRed = 0
                Red1 = myTable1.Rows(TekuciRed)
                KontoStari = Red1("Konto") 'citam za prikazi zapis
                If TekuciRed >= BrojRedova Then Exit Sub
                PrikaziZapis(0)
                T1_Enter(StojiNaTB, e)
            Case Keys.End  '35  'end
                If vbooPostoji = False Then Exit Sub
                If TekuciRed < 0 Then Exit Sub
                TekuciRed = BrojRedova - 1
                Red1 = myTable1.Rows(TekuciRed)
                KontoStari = Red1("Konto") 'citam za prikazi zapis
                If TekuciRed >= BrojRedova Then Exit Sub
                PrikaziZapis(0)
                T1_Enter(StojiNaTB, e)
            Case Keys.F1
                Select Case ImePolja
                    Case "T1" To PosTex
                End Select
            Case Keys.F2
                ' F2 opens the search for the current box through TRAZI, remembering the box in
                ' vintIndexTB.
                vintIndexTB = StojiNaTB
                TRAZI(e)
            ' F5 returns to entry mode and F6 enters edit mode; focus then goes back to
            ' vintIndexTB.
            Case Keys.F5
                Unos()
                vintIndexTB.Focus()
            Case Keys.F6
                Ispravka()
                vintIndexTB.Focus()
            Case Keys.F8
                ' F8 opens the master dialog that matches the box modally and then refocuses the
                ' box it came from.
                vintIndexTB = StojiNaTB
                Select Case ImePolja
                    Case Is = "T2" : frmMatRac.ShowDialog()
                    Case Is = "T7" : frmMatVp.ShowDialog()
                    Case Is = "T8" : frmMatVd.ShowDialog()
                    Case "T10" : frmMatKomitent.ShowDialog()
                    Case "T15" : frmMatKomitent.ShowDialog()
                    Case "T20" : frmMatKonto.ShowDialog()
                    Case Is = "T21" : frmMatArtikla.ShowDialog()
                End Select
                vintIndexTB.Focus()
            Case Keys.F10
                MsgBox("Taster F10 za sada nema funkciju !", MsgBoxStyle.Information, "Obavestenje")
            Case Keys.F11
                ' F11 deletes Red1 when rows exist; BrisiZapis also requires edit mode.
                If vbooPostoji Then
                    BrisiZapis()
                Else
                    MsgBox("DOKUMENAT ne postoji!", MsgBoxStyle.Information, "Brisanje STAVKI")
                End If
            Case Keys.F12
                Select Case ImePolja
                    Case "T1" To PosTex
                End Select
        End Select
    End Sub
    ''' <summary>
    ''' Reads the rows for the firm, the Magacin in T1 and the number in T2 into myTable1 and makes
    ''' the last one current. With no rows it loads defaults through Parametri and leaves
    ''' vbooPostoji false. With rows it refuses a number equal to PredlozenBroj and sends the user
    ''' back to T1; otherwise it shows the header, enables editing and printing, and moves focus to
    ''' IdiNaTxt.
    ''' </summary>
    Private Sub CitajPromene()
        gSQL = "SELECT * FROM RobOtp WHERE Firma = ? AND Magacin = ? AND BrojDokumenta = ? ORDER BY RB"
        ' The query is parameterized; the values go in the order of the ? marks, and text that is
        ' not numeric reads as 0.
        myAdapter1 = CitajTabeluP(myTable1, gSQL, vlngSIFRA_FIRME, CInt(Val(T1.Text)), CInt(Val(T2.Text)))
        BrojRedovaW1 = myTable1.Rows.Count
        BrojRedova = BrojRedovaW1
        TekuciRed = BrojRedova - 1
        If BrojRedova < 1 Then
            Parametri()
            vbooPostoji = False
            Exit Sub
        End If
        vbooPostoji = True

        ' Rows found for PredlozenBroj mean that number is already in use, so the user must pick
        ' again from T1.
        If Val(T2.Text) = PredlozenBroj Then
            MsgBox("Ovaj broj dokumenta je vec neko zauzeo  !", MsgBoxStyle.Information, "Obavestenje")
            T2.Enabled = False
            T1.Enabled = True
            T1.Focus()
            Exit Sub
        End If
        Red1 = myTable1.Rows(TekuciRed)
        KontoStari = Red1("Konto") 'citam za prikazi zapis
        cmdNov.Enabled = True
        cmdIspravka.Enabled = True
        cmdStampa.Enabled = True
        NovToolStripMenuItem.Enabled = True
        IspraviDokumentToolStripMenuItem.Enabled = True
        StampajDokumentToolStripMenuItem.Enabled = True
        ' Delete stays disabled until Ispravka enables it.
        BrisiStavkuToolStripMenuItem.Enabled = False
        ' PrikaziZapis(1) shows the header and clears the item boxes, ready for a new row.
        PrikaziZapis(1)
        StojiNaTB.Enabled = False
        IdiNaTxt.Enabled = True
        IdiNaTxt.Focus()
    End Sub

    ''' <summary>
    ''' Copies Red1 into the boxes. q = 0 shows the item fields with their lookups, any other q
    ''' clears T21 to T25. Header fields and DatKal1, DatKal2 and DatKal3 are reloaded only in entry
    ''' mode, so in edit mode moving between rows keeps the header boxes as typed. Any error shows
    ''' its message and closes the form; afterwards the row count label and grid selection are
    ''' refreshed.
    ''' </summary>
    Private Sub PrikaziZapis(ByVal q As Integer)

        If Not vbooPostoji Then
            Exit Sub
        End If

        Try

            With Red1

                If Not vbooIspravka Then

                    ' danmesgod splits each stored date so its parts can fill the separate boxes.
                    danmesgod(.Item("DatDokumenta"), Mobule1.dd, Mobule1.mm, Mobule1.gg)
                    DatKal1 = .Item("DatDokumenta")
                    T4.Text = Mobule1.dd
                    T5.Text = Mobule1.mm
                    T6.Text = Mobule1.gg

                    T3.Text = Red1("BrojDokDrugi").ToString
                    T8.Text = .Item("Vd")
                    strSifra_cit = T8.Text
                    VdCit()
                    lb4.Text = Mobule1.strNaziv_cit
                    T9.Text = .Item("Nalog")
                    T7.Text = .Item("Vp")
                    strSifra_cit = T7.Text
                    VpCit()
                    lb1.Text = Mobule1.strNaziv_cit
                    lbKontoA.Text = Mobule1.strIndikator_cit
                    T10.Text = .Item("SifKomitenta")
                    strSifra_cit = T10.Text
                    KomitentCit()
                    lb5.Text = Mobule1.strNaziv_cit
                    T11.Text = .Item("BrojOtpremnice")
                    danmesgod(.Item("DatumOtpremnice"), Mobule1.dd, Mobule1.mm, Mobule1.gg)
                    DatKal2 = .Item("DatumOtpremnice")
                    T12.Text = Mobule1.dd
                    T13.Text = Mobule1.mm
                    T14.Text = Mobule1.gg
                    T15.Text = .Item("SifraOtpreme")
                    strSifra_cit = T15.Text
                    ' KomitentCit runs for T10 and again for T15, so lb5 ends up with the T15
                    ' name.
                    KomitentCit()
                    lb5.Text = Mobule1.strNaziv_cit
                    lb14.Text = Mobule1.strMesto_cit
                    T16.Text = .Item("Napomena")
                    T17.Text = .Item("NacinPlacanja")
                    T18.Text = .Item("Dana")
                    danmesgod(.Item("DatumValute"), Mobule1.dd, Mobule1.mm, Mobule1.gg)
                    DatKal3 = .Item("DatumValute")
                    lb6.Text = Mobule1.dd & "/" & Mobule1.mm & "/" & Mobule1.gg
                    T19.Text = .Item("IndPor")

                End If

                If q = 0 Then
                    T20.Text = Red1("Konto")
                    strIndikator_cit = ""
                    strSifra_cit = T20.Text
                    KontoCit()
                    lb3.Text = Mobule1.strNaziv_cit
                    T21.Text = .Item("SifArtikla")
                    strSifra_cit = T21.Text
                    ArtCit()
                    lb9.Text = Mobule1.strNaziv_cit
                    lb10.Text = Mobule1.strIndikator_cit
                    T22.Text = .Item("Kolicina")
                    Izgled(T22.Name, 3)
                    T23.Text = .Item("Cena")
                    Izgled(T23.Name, 2)
                    T24.Text = Red1("VPVrednost")
                    T25.Text = Red1("Rabat")

                Else

                    T21.Text = ""
                    T22.Text = ""
                    T23.Text = ""
                    T24.Text = ""
                    T25.Text = ""

                End If

            End With

        Catch ex As Exception

            ' vIspravkaGrid is cleared so a later activation does not start the reload again.
            vIspravkaGrid = False
            MessageBox.Show(ex.Message, "GRESKA", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button3)
            Me.Close()

        Finally

        End Try

        LabelRK.Text = BrojRedova
        NalogGrid()

    End Sub

    ''' <summary>
    ''' Amount is quantity T22 times price T23, rounded through Format to two decimals: 3 × 2.499 =
    ''' 7.497 gives 7.50. The result goes to BFV, which UpisiZapis stores as VPVrednost, and to T24.
    ''' </summary>
    Private Sub Racun()

        BFV = 0
        RadnaCena = Val(T23.Text)
        BFV = Format(Val(T22.Text) * RadnaCena, "0.00")
        T24.Text = BFV

    End Sub

    ''' <summary>
    ''' Saves the current row, refusing edit mode with no loaded rows. Afterwards focus returns to
    ''' IdiNaTxt and, in entry mode, the form is cleared with BrisiFormu(21) and the article labels
    ''' emptied so the next row can be typed under the same header.
    ''' </summary>
    Private Sub UPISI()

        If vbooIspravka And Not vbooPostoji Then
            MsgBox("Promenite MOD F5/F6 !", MsgBoxStyle.Information, "Upisivanje stavke")
            Exit Sub
        End If

        UpisiZapis()
        PosTxt.Enabled = False
        IdiNaTxt.Enabled = True
        IdiNaTxt.Focus()

        If Not vbooIspravka Then
            BrisiFormu(21)
            lb9.Text = ""
            lb10.Text = ""
        End If

    End Sub

    ''' <summary>
    ''' Writes the boxes into Red1: a new row from NewRow in entry mode, or the existing Red1 in
    ''' edit mode. In edit mode the old row's effect is first removed with IzmenaLagera("-") using
    ''' KontoStari; NapuniCenu then reads the updated row and IzmenaLagera("+") applies it, so the
    ''' two calls must bracket the field changes in this order. The table is written by FizickiUpis,
    ''' retried until Greska is false. Any call that leaves Ispravno false closes the form.
    ''' </summary>
    Private Sub UpisiZapis()

        ' For a number with no rows that is still PredlozenBroj, Najveca runs before the row is
        ' built.
        If Not vbooPostoji Then
            If PredlozenBroj = Val(T2.Text) Then
                Najveca(Mobule1.vTabela, Mobule1.Magacin)
            End If
        End If

        If vbooIspravka Then
            ' PaziMag and PaziKonto must be set before NapuniCenu, which takes Magacin and Konto
            ' from them and everything else from Red1.
            PaziMag = Val(T1.Text)
            KojiMag = 0
            PaziKonto = KontoStari
            NapuniCenu()
            IzmenaLagera("-")
            If Not Ispravno Then
                Me.Close()
                Exit Sub
            End If
            ' The values used for the '-' call are kept so they can be applied again if the write
            ' fails.
            c_Stari = c
        End If

        If Not vbooIspravka Then
            Red1 = myTable1.NewRow()
        End If
        With Red1

            If Not vbooIspravka Then
                .Item("Firma") = vlngSIFRA_FIRME
                .Item("Magacin") = Val(T1.Text)
                .Item("BrojDokumenta") = Val(T2.Text)
                ' RB comes from NajveciRB for this Magacin and number, giving the new row its
                ' place in the RB order CitajPromene reads by.
                NajveciRB(Mobule1.vTabela, Mobule1.Magacin, Val(T2.Text))
                .Item("RB") = NajRB
                cmdIspravka.Enabled = True
                cmdStampa.Enabled = True
                StampajDokumentToolStripMenuItem.Enabled = True
                IspraviDokumentToolStripMenuItem.Enabled = True
            End If

            ' Header values are written into every row, so each row carries the full header; the
            ' DateValue calls need the DatKal strings built earlier.
            .Item("DatDokumenta") = DateValue(DatKal1)

            .Item("BrojDokDrugi") = T3.Text & " "
            .Item("Konto") = T20.Text
            ' KontoStari and Konto follow the saved row, so the next edit reverses with this
            ' Konto.
            KontoStari = Red1("Konto")
            Konto = Red1("Konto")
            .Item("Vd") = Val(T8.Text)
            .Item("Nalog") = Val(T9.Text)
            .Item("Vp") = Val(T7.Text)
            .Item("SifKomitenta") = Val(T10.Text)
            .Item("BrojOtpremnice") = T11.Text & ""
            .Item("DatumOtpremnice") = DateValue(DatKal2)
            .Item("SifraOtpreme") = T15.Text
            .Item("Napomena") = T16.Text & ""
            .Item("NacinPlacanja") = T17.Text & ""
            .Item("Dana") = Val(T18.Text)
            .Item("DatumValute") = DateValue(DatKal3)
            .Item("IndPor") = Val(T19.Text)
            .Item("Sifarnik") = vlngSifarnik
            .Item("SifArtikla") = T21.Text
            ' CDec needs numbers in T22 and T23 when the row is saved.
            .Item("Kolicina") = CDec(T22.Text)
            .Item("Cena") = CDec(T23.Text)
            .Item("VPVrednost") = BFV
            .Item("Rabat") = T25.Text
            .Item("RabatIznos") = 0
            .Item("DatumS") = Now
            .Item("Korisnik") = vstrKORISNIK
            .Item("NazivTabele") = Mobule1.vTabela
        End With

        PaziMag = Val(T1.Text)
        KojiMag = 0
        PaziKonto = Konto
        NapuniCenu()
        IzmenaLagera("+")
        If Not Ispravno Then
            Me.Close()
            Exit Sub
        End If
        c_Novi = c

        If Not vbooIspravka Then
            ' A new row joins myTable1 only after the '+' call succeeds, and TekuciRed and
            ' BrojRedova grow with it.
            myTable1.Rows.Add(Red1)
            BrojRedova = BrojRedova + 1
            TekuciRed = TekuciRed + 1
        End If

        Gre = 0

        ' Each pass writes the whole table; for a new number still equal to PredlozenBroj, Najveca
        ' runs again and BrojDokumenta is reset from T2 before the attempt.
        Do
            If Not vbooIspravka Then
                If Not vbooPostoji Then
                    If PredlozenBroj = Val(T2.Text) Then
                        Najveca(Mobule1.vTabela, Mobule1.Magacin)
                        Red1("BrojDokumenta") = Val(T2.Text)
                    End If
                End If
            End If
            FizickiUpis(myTable1)
            If Not Ispravno Then
                Me.Close()
                Exit Sub
            End If
            Gre = Gre + 1

            If Gre = 10 Then
                Exit Do
            End If

        Loop Until Greska = False

        ' When the counter reaches 10 the stock calls are undone: in edit mode the old values are
        ' applied again with '+', then the new values are removed with '-'. Ispravno is then
        ' forced false and the form closes.
        If Gre = 10 Then

            If vbooIspravka Then
                c = c_Stari
                IzmenaLagera("+")
                If Not Ispravno Then
                    Me.Close()
                End If
            End If

            c = c_Novi
            IzmenaLagera("-")
            If Not Ispravno Then
                Me.Close()
            End If

            MessageBox.Show("Ne moze upis promena", "GRESKA", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button3)

            Ispravno = False
            Me.Close()
            Exit Sub

        End If

        LabelRK.Text = BrojRedova
        ' After a completed write the number has rows, so navigation, delete and edit mode become
        ' available.
        vbooPostoji = True
        NalogGrid()

    End Sub

    ''' <summary>
    ''' Deletes Red1. It requires edit mode and loaded rows, removes the row's effect with
    ''' IzmenaLagera("-") using KontoStari, marks the row deleted and writes the table with the same
    ''' 10-attempt retry as UpisiZapis; when the counter reaches 10 the '-' is undone with '+' and
    ''' the form closes.
    ''' </summary>
    Private Sub BrisiZapis()

        If Not (vbooIspravka And vbooPostoji) Then
            If Not vbooIspravka Then
                MsgBox("Predjite u MOD ZA ISPRAVKU I BRISANJE. Pritisnite F6 !", MsgBoxStyle.Information, "Brisanje stavke")
                Exit Sub
            End If

            If vbooPostoji = False Then
                MsgBox("Dokument (STAVKA) ne postoji !", MsgBoxStyle.Information, "Brisanje stavke")
                Exit Sub
            End If

        End If

        PaziMag = Val(T1.Text)
        KojiMag = 0
        PaziKonto = KontoStari
        NapuniCenu()
        IzmenaLagera("-")

        If Not Ispravno Then
            Me.Close()
            Exit Sub
        End If
        c_Stari = c

        Red1.Delete()
        Gre = 0

        Do

            FizickiUpis(myTable1)
            If Not Ispravno Then
                Me.Close()
                Exit Sub
            End If

            Gre = Gre + 1
            If Gre = 10 Then
                Exit Do

            End If

        Loop Until Greska = False

        If Gre = 10 Then
            c = c_Stari
            IzmenaLagera("+")
            If Not Ispravno Then
                Me.Close()
            End If

            MessageBox.Show("Ne moze upis promena", "GRESKA", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button3)

            Ispravno = False
            Me.Close()
            Exit Sub
        End If

        ' When the last row goes, the form is cleared back to T1 in entry mode with every row
        ' action disabled; otherwise the previous row, or row 0, becomes current and is shown.
        BrojRedova = BrojRedova - 1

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

        Else

            TekuciRed = TekuciRed - 1

            If TekuciRed < 0 Then
                TekuciRed = 0
            End If
            Red1 = myTable1.Rows(TekuciRed)
            KontoStari = Red1("Konto")
            PrikaziZapis(0)


        End If


    End Sub

    ''' <summary>
    ''' Sets Firma, Magacin (PaziMag), Konto (T20) and SifArtikla (T21) on c and calls CitajCenu;
    ''' vStanje is shown in lb11, and in entry mode vCena becomes the proposed price in T23, while
    ''' edit mode keeps the row's stored price.
    ''' </summary>
    Private Sub CitCenu()

        c.Firma = vlngSIFRA_FIRME
        c.Magacin = PaziMag
        c.Konto = T20.Text
        c.SifArtikla = T21.Text
        CitajCenu()

        lb11.Text = vStanje

        If Not vbooIspravka Then

            T23.Text = vCena
            Izgled("T23", 2)

        End If

    End Sub

    ''' <summary>
    ''' Fills c from Red1 before each IzmenaLagera call: Kolicina goes to Izlaz and VpVrednost to
    ''' Pot, with the other amount fields set to zero. Magacin and Konto come from PaziMag and
    ''' PaziKonto, so callers set those first; because the values are read from Red1 as it stands,
    ''' the '-' call comes before a row is changed and the '+' after.
    ''' </summary>
    Private Sub NapuniCenu()

        With Red1
            c.Firma = .Item("Firma")
            c.Magacin = PaziMag
            c.Konto = PaziKonto
            c.SifArtikla = .Item("SifArtikla")
            c.DatVeliko = .Item("DatDokumenta")
            c.CenaVeliko = 0
            c.MarzaVeliko = 0
            c.Ztv = 0
            c.Izlaz = .Item("Kolicina")
            c.Ulaz = 0
            c.Pot = .Item("VpVrednost")
            c.Dug = 0
            c.NabCena = 0
            c.Bpos = 0
            c.Imar = 0
            c.Omar = 0
            c.MarzaIznos = 0
            c.Postoji = False
            c.Sifarnik = vlngSifarnik
            c.Korisnik = vstrKORISNIK
        End With

    End Sub

    ''' <summary>
    ''' Binds the grid to myTable1 and selects and scrolls to row TekuciRed, so TekuciRed must be a
    ''' valid row index when this runs; it ends with a KontoCit call.
    ''' </summary>
    Private Sub NalogGrid()

        DataGridView1.DataSource = myTable1
        DataGridView1.ClearSelection()
        DataGridView1.Rows(TekuciRed).Selected = True
        DataGridView1.FirstDisplayedScrollingRowIndex = TekuciRed
        KontoCit()

    End Sub


    ''' <summary>
    ''' Filters typed characters by the box in ImePolja: digits only for the code, number and date
    ''' boxes, digits and '.' for T23 to T25, and digits, '.' and '-' for T22. '[' is blanked in
    ''' every box and Backspace always passes. InStr returns 0 when the character is not in the
    ''' list, which compares equal to False.
    ''' </summary>
    Private Sub T1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles T0.KeyPress, T3.KeyPress, T4.KeyPress, T5.KeyPress, T6.KeyPress, T2.KeyPress, T1.KeyPress, T7.KeyPress, T8.KeyPress, T9.KeyPress, T16.KeyPress, T18.KeyPress, T17.KeyPress, T10.KeyPress, T11.KeyPress, T12.KeyPress, T13.KeyPress, T14.KeyPress, T15.KeyPress, T19.KeyPress, T21.KeyPress, T22.KeyPress, T23.KeyPress, T20.KeyPress, T24.KeyPress, T25.KeyPress

        If e.KeyChar = vbBack Then

        Else

            If e.KeyChar = "[" Then
                e.KeyChar = ""
            End If

            If ImePolja = "T1" Or ImePolja = "T2" Or ImePolja = "T4" Or ImePolja = "T5" Or ImePolja = "T6" Or ImePolja = "T7" Or ImePolja = "T8" Or ImePolja = "T9" Or ImePolja = "T12" Or ImePolja = "T13" Or ImePolja = "T14" Or ImePolja = "T15" Or ImePolja = "T18" Or ImePolja = "T19" Or ImePolja = "T20" Then

                strCeliBrojevi = "0123456789"
                If InStr(strCeliBrojevi, e.KeyChar) = False Then
                    e.KeyChar = ""
                End If

            End If

            If ImePolja = "T23" Or ImePolja = "T24" Or ImePolja = "T25" Then

                strCeliBrojevi = ".0123456789"
                If InStr(strCeliBrojevi, e.KeyChar) = False Then
                    e.KeyChar = ""
                End If

            End If

            If ImePolja = "T22" Then

                strCeliBrojevi = ".-0123456789"
                If InStr(strCeliBrojevi, e.KeyChar) = False Then
                    e.KeyChar = ""
                End If

            End If

        End If

    End Sub


    ''' <summary>
    ''' Makes the entered box current: StojiNaTB points to it, its text is selected so typing
    ''' replaces it, and it is painted yellow. KeyDown and TRAZI also call it directly to reselect
    ''' after a lookup.
    ''' </summary>
    Private Sub T1_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles T0.Enter, T3.Enter, T4.Enter, T5.Enter, T6.Enter, T2.Enter, T1.Enter, T7.Enter, T8.Enter, T9.Enter, T16.Enter, T18.Enter, T17.Enter, T10.Enter, T11.Enter, T12.Enter, T13.Enter, T14.Enter, T15.Enter, T19.Enter, T21.Enter, T22.Enter, T23.Enter, T20.Enter, T24.Enter, T25.Enter

        StojiNaTB = CType(sender, TextBox)
        StojiNaTB.Select(0, Len(StojiNaTB.Text))
        StojiNaTB.BackColor = Color.Yellow
        StojiNaTB.Focus()

    End Sub

    ''' <summary>
    ''' Paints the box white again and records it in vintIndexTB, which later refocus calls use.
    ''' </summary>
    Private Sub T1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles T0.Leave, T3.Leave, T4.Leave, T5.Leave, T6.Leave, T2.Leave, T1.Leave, T7.Leave, T8.Leave, T9.Leave, T16.Leave, T18.Leave, T17.Leave, T10.Leave, T11.Leave, T12.Leave, T13.Leave, T14.Leave, T15.Leave, T19.Leave, T21.Leave, T22.Leave, T23.Leave, T20.Leave, T24.Leave, T25.Leave

        StojiNaTB.BackColor = Color.White
        vintIndexTB = StojiNaTB

    End Sub

    Private Sub cmdIspravka_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdIspravka.Click

        Ispravka()

    End Sub

    ''' <summary>
    ''' Enters edit mode when rows exist: buttons and menu items switch to edit and delete actions,
    ''' the form turns PaleGoldenrod, and the last row becomes current with its KontoStari. With no
    ''' rows it only shows a message and refocuses.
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
            IspraviDokumentToolStripMenuItem.Enabled = False
            NovToolStripMenuItem.Enabled = True
            IspraviZaglavljeToolStripMenuItem.Enabled = True
            BrisiStavkuToolStripMenuItem.Enabled = True
            DopuniDokumentToolStripMenuItem.Enabled = True
            lblHELP.Text = TipkeIspravka
            Me.BackColor = Color.PaleGoldenrod

            If vbooPostoji Then
                TekuciRed = BrojRedova - 1
                Red1 = myTable1.Rows(TekuciRed)
                KontoStari = Red1("Konto")
                PrikaziZapis(0)
            End If
            StojiNaTB.BackColor = Color.White
            StojiNaTB.Enabled = False
            IdiNaTxt.Enabled = True
            IdiNaTxt.Focus()

        End If


    End Sub

    ''' <summary>
    ''' Applies the header boxes to every loaded row, in edit mode only. For each row the stock
    ''' effect is removed, the header fields are rewritten, the effect is applied again and the
    ''' table written with up to 10 attempts; a failure undoes that row's calls and closes the form,
    ''' leaving rows already written as they are. DatKal3 is not rebuilt here, so the value from the
    ''' last Enter on T18 or from PrikaziZapis is written as DatumValute.
    ''' </summary>
    Private Sub cmdIspravkaZaglavlja_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdIspravkaZaglavlja.Click

        If Not vbooPostoji Then
            Exit Sub
        End If

        If Not vbooIspravka Then
            Exit Sub
        End If

        Dim q As Integer
        For q = 0 To BrojRedova - 1
            Red1 = myTable1.Rows(q)
            ' Magacin and Konto come from each row itself, not from the boxes.
            PaziMag = Red1("Magacin")
            KojiMag = 0
            PaziKonto = Red1("Konto")
            NapuniCenu()
            IzmenaLagera("-")
            If Not Ispravno Then
                Me.Close()
                Exit Sub
            End If
            c_Stari = c

            With Red1

                DatKal1 = T5.Text & "/" & T4.Text & "/" & T6.Text
                .Item("DatDokumenta") = DateValue(DatKal1)
                .Item("BrojDokDrugi") = Val(T3.Text)
                .Item("Vd") = Val(T8.Text)
                .Item("Nalog") = Val(T9.Text)
                .Item("Vp") = Val(T7.Text)
                .Item("SifKomitenta") = Val(T10.Text)
                .Item("BrojOtpremnice") = Val(T11.Text)
                DatKal2 = T13.Text & "/" & T12.Text & "/" & T14.Text
                .Item("DatumOtpremnice") = DateValue(DatKal2)
                .Item("SifraOtpreme") = Val(T15.Text)
                .Item("Napomena") = T16.Text & ""
                .Item("NacinPlacanja") = T17.Text & ""
                .Item("Dana") = Val(T18.Text)
                .Item("DatumValute") = DateValue(DatKal3)
                .Item("IndPor") = Val(T19.Text)
            End With

            PaziMag = Red1("Magacin")
            KojiMag = 0
            PaziKonto = Red1("Konto")
            NapuniCenu()
            IzmenaLagera("+")
            If Not Ispravno Then
                Me.Close()
                Exit Sub
            End If
            c_Novi = c
            Gre = 0

            Do
                FizickiUpis(myTable1)
                If Not Ispravno Then
                    Me.Close()
                    Exit Sub
                End If
                Gre = Gre + 1
                If Gre = 10 Then
                    Exit Do
                End If

            Loop Until Greska = False

            If Gre = 10 Then
                c = c_Stari
                IzmenaLagera("+")
                If Not Ispravno Then
                    Me.Close()
                End If
                c = c_Novi
                IzmenaLagera("-")
                If Not Ispravno Then
                    Me.Close()
                End If

                MessageBox.Show("Ne moze upis promena", "GRESKA", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button3)

                Ispravno = False
                Me.Close()
                Exit Sub
            End If

        Next

        NalogGrid()
        ' vintIndexTB is disabled and IdiNaTxt enabled so work resumes at IdiNaTxt.
        vintIndexTB.Enabled = False
        IdiNaTxt.Enabled = True
        IdiNaTxt.Focus()

    End Sub

    Private Sub cmdUnos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdUnos.Click
        ' The header-edit button is disabled before leaving edit mode.
        Me.cmdIspravkaZaglavlja.Enabled = False
        Unos()
    End Sub


    ''' <summary>
    ''' Returns to entry mode: edit-only actions are disabled, the load-time color is restored, the
    ''' form is cleared with BrisiFormu(21) as UPISI does after a new row, and focus goes to
    ''' IdiNaTxt, so the next save adds a row under the shown header.
    ''' </summary>
    Private Sub Unos()
        vbooIspravka = False
        cmdIspravka.Enabled = True
        cmdUnos.Enabled = False
        cmdIspravkaZaglavlja.Enabled = False

        Me.IspraviDokumentToolStripMenuItem.Enabled = True
        Me.DopuniDokumentToolStripMenuItem.Enabled = False
        Me.IspraviZaglavljeToolStripMenuItem.Enabled = False
        Me.BrisiStavkuToolStripMenuItem.Enabled = False

        lblHELP.Text = TipkeUnos
        Me.BackColor = BOJA
        BrisiFormu(21)
        vintIndexTB.Enabled = False
        IdiNaTxt.Enabled = True
        IdiNaTxt.Focus()
    End Sub

    ''' <summary>
    ''' Starts over for a new number: both mode flags and vIspravkaGrid are cleared, every row
    ''' action is disabled, the form is cleared with BrisiFormu(2) and focus goes to T1; Najveca
    ''' then runs for vTabela and Magacin.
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
        StampajDokumentToolStripMenuItem.Enabled = False
        IspraviDokumentToolStripMenuItem.Enabled = False
        NovToolStripMenuItem.Enabled = False
        IspraviZaglavljeToolStripMenuItem.Enabled = False
        BrisiStavkuToolStripMenuItem.Enabled = False
        DopuniDokumentToolStripMenuItem.Enabled = False
        Me.BackColor = BOJA

        lblHELP.Text = TipkeUnos

        BrisiFormu(2)
        lb9.Text = ""
        lb10.Text = ""
        T1.Enabled = True
        T1.Focus()
        vintIndexTB.Enabled = False

        Najveca(vTabela, Magacin)
    End Sub

    ''' <summary>
    ''' Passes the number in T2 as ZadatBroj with DugmeUGridu set, opens the print dialog modally,
    ''' and then sends focus to T21.
    ''' </summary>
    Private Sub cmdStampa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdStampa.Click
        '-----------------------------------AKO TRAZI ZA STAMPU
        StampaIzGrida = False
        DugmeUGridu = True
        ZadatBroj = Val(T2.Text)
        Brarimex.frmRobStampaDok.ShowDialog()
        StojiNaTB.Enabled = False
        T21.Enabled = True
        T21.Focus()
    End Sub

    ''' <summary>
    ''' Loads the defaults for vTabela through CitajRobParametre; when it returned rows, T1, T7, T8
    ''' and T20 are filled from Magacin, RedW and Konto. CitajPromene calls it when a number has no
    ''' rows.
    ''' </summary>
    Private Sub Parametri()
        CitajRobParametre(vTabela)
        If BrojRedovaW > 0 Then
            T1.Text = Magacin
            T7.Text = RedW("VP")
            T8.Text = RedW("VD")
            T20.Text = Konto
        End If
    End Sub

    ''' <summary>
    ''' Double-click on a lookup box opens the same search as F2; the previous StojiNaTB is saved in
    ''' vintIndexTB before StojiNaTB and ImePolja switch to the clicked box.
    ''' </summary>
    Private Sub T7_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles T1.MouseDoubleClick, T7.MouseDoubleClick, T8.MouseDoubleClick, T10.MouseDoubleClick, T21.MouseDoubleClick, T20.MouseDoubleClick
        vintIndexTB = StojiNaTB
        StojiNaTB = sender
        ImePolja = StojiNaTB.Name
        TRAZI(e)
    End Sub

    ''' <summary>
    ''' Opens the shared search dialog for the box in ImePolja: IzabranaSifra is cleared,
    ''' strRedosled, FirmaDod and strSQL describe the list, and a non-empty IzabranaSifra after the
    ''' dialog is copied into the box. Closing without a choice leaves the box unchanged, and boxes
    ''' not listed here do nothing.
    ''' </summary>
    Private Sub TRAZI(ByVal e As System.EventArgs)

        Select Case ImePolja
            Case "T1"
                IzabranaSifra = ""
                strRedosled = "Naziv"
                FirmaDod = vlngSIFRA_FIRME
                strSQL = "SELECT Sifra, Naziv, VRac FROM MatRac"
                Brarimex.frmGridF2.ShowDialog()
                If Len(IzabranaSifra) > 0 Then
                    StojiNaTB.Text = IzabranaSifra
                End If
                T1_Enter(StojiNaTB, e)
            Case "T7"
                IzabranaSifra = ""
                strRedosled = "Naziv"
                FirmaDod = ""
                strSQL = "SELECT Sifra, Naziv FROM MatVp"
                Brarimex.frmGridF2.ShowDialog()
                If Len(IzabranaSifra) > 0 Then
                    StojiNaTB.Text = IzabranaSifra
                End If
                T1_Enter(StojiNaTB, e)
            Case "T8"
                IzabranaSifra = ""
                strRedosled = "Naziv"
                FirmaDod = ""
                strSQL = "SELECT Sifra, Naziv FROM MatVd"
                Brarimex.frmGridF2.ShowDialog()
                If Len(IzabranaSifra) > 0 Then
                    StojiNaTB.Text = IzabranaSifra
                End If
                T1_Enter(StojiNaTB, e)
            Case "T10"
                IzabranaSifra = ""
                strRedosled = "Naziv"
                FirmaDod = ""
                strSQL = "SELECT Sifra, Naziv FROM MatKomitent"
                Brarimex.frmGridF2.ShowDialog()
                If Len(IzabranaSifra) > 0 Then
                    StojiNaTB.Text = IzabranaSifra
                End If
                T1_Enter(StojiNaTB, e)
            Case "T15"
                IzabranaSifra = ""
                strRedosled = "Naziv"
                FirmaDod = ""
                strSQL = "SELECT Sifra, Naziv FROM MatKomitent"
                Brarimex.frmGridF2.ShowDialog()
                If Len(IzabranaSifra) > 0 Then
                    StojiNaTB.Text = IzabranaSifra
                End If
                T1_Enter(StojiNaTB, e)
            Case "T20"
                IzabranaSifra = ""
                strRedosled = "Naziv"
                FirmaDod = 99999999
                strSQL = "SELECT Sifra, Naziv FROM MatKonto"
                Brarimex.frmGridF2.ShowDialog()
                If Len(IzabranaSifra) > 0 Then
                    StojiNaTB.Text = IzabranaSifra
                End If
                T1_Enter(StojiNaTB, e)
            Case "T21"
                IzabranaSifra = ""
                strRedosled = "Naziv"
                FirmaDod = vlngSifarnik
                strSQL = "SELECT Sifra, Naziv, Jm FROM MatArtikla"
                Brarimex.frmGridF2.ShowDialog()
                If Len(IzabranaSifra) > 0 Then
                    StojiNaTB.Text = IzabranaSifra
                End If
                T1_Enter(StojiNaTB, e)
        End Select
    End Sub

    Private Sub cmdKraj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdKraj.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' </summary>
    Private Sub frmRobOtp_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' CloseMinForma receives the form before Dispose releases it.
        CloseMinForma(Me)
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Menu items forward to the button handlers or methods, so both paths behave the same.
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

    Private Sub BrisiStavkuToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BrisiStavkuToolStripMenuItem.Click
        ' As with F11, only vbooPostoji is checked here; BrisiZapis still requires edit mode.
        If vbooPostoji = True Then
            BrisiZapis()
        Else
            MsgBox("DOKUMENAT ne postoji!", MsgBoxStyle.Information, "Brisanje STAVKI")
        End If
    End Sub

    Private Sub KarticaKupcaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KarticaKupcaToolStripMenuItem.Click
        ' Sets KontoKartica to a fixed string, PKKartica to T7 with a trailing space and
        ' SifraAnalitike to the code in T10, then opens the card window without waiting for it.
        KontoKartica = "2040   "
        PKKartica = T7.Text & " "
        SifraAnalitike = Val(T10.Text)
        Brarimex.frmGridKartica.Show()

    End Sub

    Private Sub DataGridView1_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellDoubleClick
        ' In edit mode with rows, double-clicking a grid row makes it current; a header click
        ' gives RowIndex -1 and is ignored.
        If vbooIspravka = True And vbooPostoji = True Then
            inde = 0
            inde = e.RowIndex
            If inde < 0 Then
                Exit Sub
            End If
            Red1 = myTable1.Rows(inde)
            KontoStari = Red1("Konto")
            TekuciRed = inde
            PrikaziZapis(0)
            StojiNaTB.Focus()
        End If
    End Sub

    Private Sub ResizeMinMax(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' Every resize goes through MinMaxForma.
        MinMaxForma(Me)
    End Sub

End Class
