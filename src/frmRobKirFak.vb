' A Windows Forms entry screen for one invoice header row in the RobKirFak table, keyed by firm,
' the code in T1 and the document number in T2. The user moves from field to field with Enter, and
' one KeyDown handler checks each field before Skok moves on; Escape steps back, and F2/F8 open
' pickers. PrikaziZapis loads a document into myTable1 and sets vbooZapisPostoji, UpisiZapis adds
' or edits that row and saves it through myAdapter1, and BrisiZapis deletes it. Lookups such as
' MagCit share globals with this form: strSifra_cit is set before each call, and strNaziv_cit and
' booPostoji_cit are read after it.
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Data
Imports System.Data.OleDb
Public Class frmRobKirFak
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Holds the rows of the last PrikaziZapis query; UpisiZapis and BrisiZapis change this same
    ''' table and push the change with myAdapter1.Update, so a document must be loaded before saving
    ''' or deleting.
    ''' </summary>
    Dim myTable1 As New DataTable
    Dim Red1 As DataRow
    Dim BrojRedova As Integer
    Dim gSQL As String
    ''' <summary>
    ''' True only after PrikaziZapis found a row; it decides whether UpisiZapis adds a new row or
    ''' edits Red1, and whether F11 may delete.
    ''' </summary>
    Dim vbooZapisPostoji As Boolean
    ''' <summary>
    ''' Dates built as month/day/year strings from the day, month and year boxes, later parsed by
    ''' DateValue; e.g. T4=5, T5=3, T6=24 gives "3/5/24".
    ''' </summary>
    Dim DatKal1, DatKal2, DatKal3 As String
    Dim RadnaCena, Taksa, Zavisni, BFV, Rabat, NFV, FZU, IznosP1, IznosP2, IznosP3, IznosP4 As Double
    Dim Porezi, NV, Marza, VBP, VpCena, VpVrednost As Double
    Dim vbooIspravka, vbooPostoji As Boolean
    Dim TekuciRed As Integer
    Dim BOJA As System.Drawing.Color
    Dim RB As Integer
    Dim Proknjizen As Boolean
    ''' <summary>
    ''' Runs each time the form becomes active and registers it and its table name in shared
    ''' globals; when vIspravkaGrid is set, it refills the keys, shows that document and clears the
    ''' flag so the reload happens once.
    ''' </summary>
    Private Sub frmRobKirFak_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        NazivForme = Me
        vTabela = "RobKirFak"
        vTabelaP = "RobKirFak"
        IdiNaTxt = T3
        PosTxt = T27
        If vIspravkaGrid = True Then
            T0.Text = vlngSIFRA_FIRME : lb0.Text = vstrIME_FIRME
            T1.Text = vlngSIFRA_RAC : strSifra_cit = T1.Text : MagCit() : lb2.Text = strNaziv_cit
            T2.Text = vBrojDokumenta
            PredlozenBroj = 0
            PrikaziZapis()
            lblHELP.Text = TipkeUnos
            vIspravkaGrid = False
            vintIndexTB = IdiNaTxt
            vintIndexTB.Enabled = True
        End If
        ' vintIndexTB is T1 after Load, or IdiNaTxt (T3) after the grid path above.
        vintIndexTB.Focus()
    End Sub

    Private Sub frmRobKirFak_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        NazivForme = Me
        vintIndexTB = T1

        T0.Text = vlngSIFRA_FIRME : lb0.Text = vstrIME_FIRME
        T1.Text = vlngSIFRA_RAC : strSifra_cit = T1.Text : MagCit() : lb2.Text = strNaziv_cit
        BOJA = Me.BackColor
    End Sub
    ''' <summary>
    ''' One handler for every text box; ImePolja picks the rule. On Enter, a value that fails its
    ''' check exits without Skok, so focus stays in the same box.
    ''' </summary>
    Private Sub T1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles T18.KeyDown, T18.KeyDown, T17.KeyDown, T16.KeyDown, T14.KeyDown, T13.KeyDown, T12.KeyDown, T11.KeyDown, T10.KeyDown, T9.KeyDown, T8.KeyDown, T7.KeyDown, T6.KeyDown, T5.KeyDown, T4.KeyDown, T3.KeyDown, T27.KeyDown, T26.KeyDown, T25.KeyDown, T24.KeyDown, T23.KeyDown, T22.KeyDown, T21.KeyDown, T20.KeyDown, T2.KeyDown, T19.KeyDown, T15.KeyDown, T1.KeyDown, T0.KeyDown
        StojiNaTB = CType(sender, System.Windows.Forms.TextBox)
        ImePolja = StojiNaTB.Name
        Select Case e.KeyCode
            Case Keys.Enter
                Select Case ImePolja
                    Case "T1"
                        ' Only the code already held in vlngSIFRA_RAC is accepted here; any other
                        ' value is ignored.
                        If Val(StojiNaTB.Text) <> vlngSIFRA_RAC Then Exit Sub
                        strSifra_cit = StojiNaTB.Text
                        MagCit() : Konto = Konto_mag
                        lb2.Text = strNaziv_cit
                        If booPostoji_cit = True Then
                            Magacin = StojiNaTB.Text : Skok(StojiNaTB)
                        Else : StojiNaTB.Focus()
                        End If
                        ' Najveca runs whether or not the lookup found the code; on success T2
                        ' then gets the highlight through T1_Enter, otherwise T1 is highlighted
                        ' again.
                        Najveca(vTabela, Magacin)
                        If booPostoji_cit = True Then StojiNaTB = T2
                        T1_Enter(StojiNaTB, e)

                    Case "T2"
                        If Not IsNumeric(Val(T2.Text)) Then Exit Sub
                        vbooPostoji = False
                        ' A positive number loads that document, or fills defaults through
                        ' Parametri when none exists; zero or text clears the box and keeps focus.
                        If Val(StojiNaTB.Text) > 0 Then
                            PrikaziZapis() : Skok(StojiNaTB)
                        Else : StojiNaTB.Text = ""
                        End If

                    Case "T3"
                        If Len(StojiNaTB.Text) = 0 Then Exit Sub
                        ' Only a new document gets today's date by default, with a two-digit year:
                        ' 2024 becomes 24.
                        If vbooZapisPostoji = False Then
                            T4.Text = Today.Day : T5.Text = Today.Month : T6.Text = Today.Year - 2000
                        End If
                        Skok(StojiNaTB)

                    Case "T4"
                        If Val(StojiNaTB.Text) < 1 Or Val(StojiNaTB.Text) > 31 Then Exit Sub
                        Skok(StojiNaTB)
                    Case "T5"
                        If Val(StojiNaTB.Text) < 1 Or Val(StojiNaTB.Text) > 12 Then Exit Sub
                        Skok(StojiNaTB)
                    Case "T6"
                        DatKal1 = T5.Text + "/" + T4.Text + "/" + T6.Text
                        ' The date must parse and must not be in the future; otherwise Enter does
                        ' nothing.
                        If Not IsDate(DatKal1) Then Exit Sub
                        If DateValue(DatKal1) > Today Then Exit Sub
                        ' The document date becomes the default due date, and the order number T9
                        ' defaults to the month.
                        T12.Text = T4.Text : T13.Text = T5.Text : T14.Text = T6.Text : T9.Text = Val(T5.Text)

                        If vNalog = 1 Then
                            ' The month box itself is padded, so March becomes "03".
                            If Val(T5.Text) < 10 Then T5.Text = "0" & Val(T5.Text)
                            ' The week of the year followed by the two-digit month: a date in week
                            ' 10 of March gives 1003.
                            T9.Text = DatePart("ww", DateValue(DatKal1)) & T5.Text

                        ElseIf vNalog = 2 Then
                            T9.Text = vBrojNalogaPrethodnogDokumenta
                        End If
                        Skok(StojiNaTB)

                    Case "T7"
                        If Val(StojiNaTB.Text) = 0 Then Exit Sub
                        strSifra_cit = StojiNaTB.Text : VpCit()
                        ' The indicator from the VP lookup is shown in lbKontoA and later saved as
                        ' KontoA.
                        lb1.Text = strNaziv_cit : lbKontoA.Text = strIndikator_cit
                        If booPostoji_cit = False Then Exit Sub
                        Skok(StojiNaTB)

                    Case "T8"
                        If Val(StojiNaTB.Text) = 0 Then Exit Sub
                        strSifra_cit = StojiNaTB.Text : VdCit()
                        lb4.Text = strNaziv_cit
                        If booPostoji_cit = False Then Exit Sub
                        Skok(StojiNaTB)

                    Case "T9"
                        If Val(StojiNaTB.Text) = 0 Then Exit Sub
                        Skok(StojiNaTB)

                    Case "T10"
                        If Val(StojiNaTB.Text) = 0 Then Exit Sub
                        strSifra_cit = StojiNaTB.Text : KomitentCit()
                        lb5.Text = strNaziv_cit : lb14.Text = strMesto_cit
                        ' Focus moves on only if the partner code exists.
                        If booPostoji_cit = True Then Skok(StojiNaTB)

                    Case "T11"
                        If Val(StojiNaTB.Text) = 0 Then Exit Sub
                        Skok(StojiNaTB)

                    Case "T12"
                        If Val(StojiNaTB.Text) < 1 Or Val(StojiNaTB.Text) > 31 Then Exit Sub
                        Skok(StojiNaTB)

                    Case "T13"
                        If Val(StojiNaTB.Text) < 1 Or Val(StojiNaTB.Text) > 12 Then Exit Sub
                        Skok(StojiNaTB)

                    Case "T14"
                        ' The due date is only checked for validity; unlike T6 it may lie in the
                        ' future.
                        DatKal2 = T13.Text + "/" + T12.Text + "/" + T14.Text
                        If Not IsDate(DatKal2) Then Exit Sub
                        Skok(StojiNaTB)

                    Case "T19"
                        If Len(StojiNaTB.Text) < 1 Then Exit Sub
                        strSifra_cit = StojiNaTB.Text : KontoCit()
                        lb3.Text = strNaziv_cit
                        If booPostoji_cit = True Then Skok(StojiNaTB)

                    Case "T20"
                        Izgled(StojiNaTB.Name, 2) : Skok(StojiNaTB)

                    Case "T21"
                        Izgled(StojiNaTB.Name, 2)
                        Skok(StojiNaTB)
                    Case "T22"
                        Izgled(StojiNaTB.Name, 2)
                        Skok(StojiNaTB)
                    Case "T23"
                        Izgled(StojiNaTB.Name, 2)
                        Skok(StojiNaTB)
                    Case "T24"
                        ' lb12 holds what is left of the payment amount after the two turnover
                        ' amounts, the two VAT amounts and the exempt amount. With T11=120,
                        ' T20=100, T21=20 and the rest 0 it is 0 and focus moves on; with T21=18
                        ' it shows 2 and Enter stops here.
                        lb12.Text = CType(Val(T11.Text) - Val(T20.Text) - Val(T21.Text) - Val(T22.Text) - Val(T23.Text) - Val(T24.Text), String)
                        Izgled(StojiNaTB.Name, 2)

                        If Val(lb12.Text) <> 0 Then Exit Sub
                        Skok(StojiNaTB)
                    Case "T27"
                        ' Enter in the last field saves, clears the form, refreshes Najveca and
                        ' sends the user back to T2 for the next document.
                        UpisiZapis()
                        BrisiFormu(19) : Najveca(vTabela, Magacin)
                        T27.Enabled = False : T2.Enabled = True : T2.Focus()
                    Case Else
                        Skok(StojiNaTB)
                End Select

            ' Escape in T1 closes the form; in any other box Nazad steps back one field.
            Case Keys.Escape
                Select Case ImePolja
                    Case "T1"
                        Me.Close()
                    Case Else
                        Nazad(StojiNaTB)
                End Select

            Case Keys.F1
                Select Case ImePolja
                    Case "T1" To PosTex
                End Select

            Case Keys.F2
                ' The current box is stored in vintIndexTB before TRAZI, so the picker's result
                ' goes back to it.
                vintIndexTB = StojiNaTB : TRAZI(e)

            Case Keys.F8
                ' Each field opens its own master-data form; focus then returns to the box that
                ' was stored.
                vintIndexTB = StojiNaTB
                Select Case ImePolja
                    Case "T2" : frmMatRac.ShowDialog()
                    Case "T7" : frmMatVp.ShowDialog()
                    Case "T8" : frmMatVd.ShowDialog()
                    Case "T10" : frmMatKomitent.ShowDialog()
                    Case "T15" : frmMatKomitent.ShowDialog()
                    Case "T19" : frmMatKonto.ShowDialog()
                End Select
                vintIndexTB.Focus()

            Case Keys.F10
                MsgBox("Taster F10 za sada nema funkciju !", 64, "Obavestenje")
            Case Keys.F11
                Select Case ImePolja
                    Case "T2", "T3", "T4"
                        ' If the user answers No, BrisiZapis leaves vbooZapisPostoji True, so the
                        ' form is cleared only after a real deletion.
                        If vbooZapisPostoji Then : BrisiZapis()
                            If Not vbooZapisPostoji Then BrisiFormu(2) : StojiNaTB.Enabled = False : T1.Enabled = True : T1.Focus()
                        Else : MsgBox("Faktura ne postoji!", 64, "Brisanje fakture")
                        End If
                End Select

            Case Keys.F12
                Select Case ImePolja
                    Case "T1" To PosTex
                End Select
        End Select
    End Sub

    ''' <summary>
    ''' Reads the document for the firm, T1 and T2, ordered by RB. CitajTabelu1 fills myTable1 and
    ''' sets BrojRedovaW1 and RedW1, and only the RedW1 row is shown; with zero rows Parametri fills
    ''' defaults and the document counts as new.
    ''' </summary>
    Private Sub PrikaziZapis()
        gSQL = "SELECT * FROM RobKirFak WHERE Firma =" & vlngSIFRA_FIRME & " AND Magacin =" & CInt(Val(T1.Text)) & " AND BrojDokumenta =" & CInt(Val(T2.Text)) & " ORDER BY RB"
        CitajTabelu1(myTable1, gSQL, " ")

        BrojRedova = BrojRedovaW1 : If BrojRedova = 0 Then Parametri() : vbooZapisPostoji = False : Exit Sub
        Red1 = RedW1
        Try
            With Red1
                ' danmesgod splits the stored date into dd, mm and gg for the three boxes; DatKal1
                ' keeps the whole value so UpisiZapis can save it unchanged.
                danmesgod(.Item("DatDokumenta"), dd, mm, gg) : DatKal1 = .Item("DatDokumenta")
                T4.Text = dd : T5.Text = mm : T6.Text = gg
                T3.Text = .Item("BrojDokDrugi").ToString

                T8.Text = .Item("Vd") : strSifra_cit = T8.Text : VdCit() : lb4.Text = strNaziv_cit
                T9.Text = .Item("Nalog")
                T7.Text = .Item("Vp") : strSifra_cit = T7.Text : VpCit()
                lb1.Text = strNaziv_cit : lbKontoA.Text = strIndikator_cit

                T10.Text = .Item("SifKomitenta") : strSifra_cit = T10.Text : KomitentCit()
                lb5.Text = strNaziv_cit
                T11.Text = .Item("IznosZaUplatu")

                danmesgod(.Item("DatumValute"), dd, mm, gg) : DatKal2 = .Item("DatumValute")
                T12.Text = dd
                T13.Text = mm
                T14.Text = gg

                T15.Text = .Item("IznosRabata")
                T16.Text = .Item("Rezerva1")
                T17.Text = .Item("Rezerva2")
                T18.Text = .Item("IndPor")
                T19.Text = .Item("Konto") : strIndikator_cit = "" : strSifra_cit = T19.Text : KontoCit()
                lb3.Text = strNaziv_cit
                T20.Text = .Item("PrometOpstaStopa") : T21.Text = .Item("PdvOpstaStopa")
                T22.Text = .Item("PrometPosebnaStopa") : T23.Text = .Item("PdvPosebnaStopa")
                T24.Text = .Item("OslobodjenPDV") : T25.Text = .Item("Rezerva3") : T26.Text = .Item("Rezerva4") : T27.Text = .Item("IndPor1")
                vbooZapisPostoji = True
            End With
        Catch ex As System.Exception
            ' Any failure while reading the columns shows the message and closes the form; the
            ' grid flag is cleared so Activated won't try the same load again.
            vIspravkaGrid = False
            System.Windows.Forms.MessageBox.Show(ex.Message, "GRESKA", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button3) : Me.Close()
        Finally
        End Try
    End Sub

    ''' <summary>
    ''' A new document first gets its key columns; an existing one edits Red1, the row PrikaziZapis
    ''' loaded. In both cases RB is set to NajRB, computed by NajveciRB for this table, Magacin and
    ''' document number.
    ''' </summary>
    Private Sub UpisiZapis()
        If Not vbooZapisPostoji Then
            Red1 = myTable1.NewRow
            Red1.Item("Firma") = vlngSIFRA_FIRME
            Red1.Item("Magacin") = Val(T1.Text)
            Red1.Item("BrojDokumenta") = Val(T2.Text)
        End If
        With Red1
            NajveciRB(vTabela, Magacin, CLng(Val(T2.Text)))
            .Item("RB") = NajRB
            ' DatKal1 and DatKal2 come from Enter in T6/T14 or from PrikaziZapis; DateValue fails
            ' if neither has set them.
            .Item("DatDokumenta") = DateValue(DatKal1) : .Item("BrojDokDrugi") = T3.Text & ""
            ' The saved account is also copied into the shared KontoStari and Konto globals.
            .Item("Konto") = T19.Text : KontoStari = Red1("Konto") : Konto = Red1("Konto")
            .Item("Vd") = Val(T8.Text) : .Item("Nalog") = Val(T9.Text)
            .Item("Vp") = Val(T7.Text)
            .Item("SifKomitenta") = Val(T10.Text) : .Item("IznosZaUplatu") = Val(T11.Text)
            .Item("DatumValute") = DateValue(DatKal2) : .Item("IznosRabata") = Val(T15.Text)
            .Item("Rezerva1") = Val(T16.Text) : .Item("Rezerva2") = Val(T17.Text) : .Item("IndPor") = Val(T18.Text)
            .Item("PrometOpstaStopa") = Val(T20.Text) : .Item("PdvOpstaStopa") = Val(T21.Text)
            .Item("PrometPosebnaStopa") = Val(T22.Text) : .Item("PdvPosebnaStopa") = Val(T23.Text)
            .Item("OslobodjenPDV") = Val(T24.Text) : .Item("Rezerva3") = Val(T25.Text)
            .Item("Rezerva4") = Val(T26.Text) : .Item("IndPor1") = Val(T27.Text)
            ' Each save records time, user and table name and sets Proknjizen back to False, even
            ' when an existing document is edited.
            .Item("DatumS") = Now : .Item("Korisnik") = vstrKORISNIK : .Item("NazivTabele") = vTabela
            .Item("KontoA") = lbKontoA.Text
            .Item("Proknjizen") = False
        End With
        ' An edited row is already in the table, so only a new row is added; Update then sends an
        ' insert or an update.
        If Not vbooZapisPostoji Then myTable1.Rows.Add(Red1)
        myAdapter1.Update(myTable1) : Najveca(vTabela, Magacin)
    End Sub

    ''' <summary>
    ''' Asks first, then deletes the first row in myTable1 and saves at once; a No answer changes
    ''' nothing.
    ''' </summary>
    Private Sub BrisiZapis()
        Dim vintOdgovor As Short
        If Not vbooZapisPostoji Then Exit Sub
        ' DefaultButton2 makes No the default, so pressing Enter does not confirm the delete.
        vintOdgovor = MsgBox("Da li ste sigurni ?", MsgBoxStyle.Critical + MsgBoxStyle.DefaultButton2 + MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Brisanje fakture")
        If vintOdgovor = CShort(MsgBoxResult.No) Then Exit Sub
        myTable1.Rows(0).Delete()
        myAdapter1.Update(myTable1)
        Najveca(vTabela, Magacin)
        vbooZapisPostoji = False
    End Sub
    ''' <summary>
    ''' KeyDown runs before KeyPress, so ImePolja already names this box. Backspace always passes,
    ''' "[" is dropped in T1 to T4, and T1 takes digits only.
    ''' </summary>
    Private Sub T1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles T1.KeyPress, T2.KeyPress, T3.KeyPress, T4.KeyPress
        If e.KeyChar = Chr(Windows.Forms.Keys.Back) Then Exit Sub
        If e.KeyChar = "[" Then e.KeyChar = Chr(0)
        Select Case ImePolja
            Case "T1"
                strCeliBrojevi = "0123456789"
                If InStr(strCeliBrojevi, e.KeyChar) = 0 Then e.KeyChar = Chr(0)
        End Select
    End Sub
    ''' <summary>
    ''' Selects all text and marks the box yellow; KeyDown and TRAZI also call it directly to move
    ''' the highlight.
    ''' </summary>
    Private Sub T1_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles T17.Enter, T16.Enter, T15.Enter, T26.Enter, T25.Enter, T24.Enter, T23.Enter, T22.Enter, T21.Enter, T20.Enter, T14.Enter, T13.Enter, T12.Enter, T11.Enter, T10.Enter, T9.Enter, T8.Enter, T7.Enter, T6.Enter, T5.Enter, T4.Enter, T3.Enter, T27.Enter, T2.Enter, T19.Enter, T18.Enter, T1.Enter, T0.Enter
        StojiNaTB = CType(sender, System.Windows.Forms.TextBox)
        StojiNaTB.Select(0, Len(StojiNaTB.Text))
        StojiNaTB.BackColor = Color.Yellow
        StojiNaTB.Focus()
    End Sub

    Private Sub T1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles T17.Leave, T16.Leave, T15.Leave, T26.Leave, T25.Leave, T24.Leave, T23.Leave, T22.Leave, T21.Leave, T20.Leave, T14.Leave, T13.Leave, T12.Leave, T11.Leave, T10.Leave, T9.Leave, T8.Leave, T7.Leave, T6.Leave, T5.Leave, T4.Leave, T3.Leave, T27.Leave, T2.Leave, T19.Leave, T18.Leave, T1.Leave, T0.Leave
        ' Resets the color of the box held in StojiNaTB, the one last highlighted.
        StojiNaTB.BackColor = Color.White
    End Sub
    ''' <summary>
    ''' A double-click in T1 opens the same picker as F2.
    ''' </summary>
    Private Sub T7_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles T1.MouseDoubleClick
        vintIndexTB = StojiNaTB
        StojiNaTB = CType(sender, System.Windows.Forms.TextBox)
        ImePolja = StojiNaTB.Name
        TRAZI(e)
    End Sub
    ''' <summary>
    ''' Reads the RobParametri row for this job; if it exists, it sets default VP and VD and takes
    ''' T1 and T19 from the Magacin and Konto globals.
    ''' </summary>
    Private Sub Parametri()
        Dim myTable As New DataTable
        strSQL = "SELECT * FROM RobParametri WHERE Posao = '" & vTabela & "'"
        CitajTabelu(myTable, strSQL, " ")
        If BrojRedovaW > 0 Then
            T1.Text = Magacin : T7.Text = RedW.Item("VP") : T8.Text = RedW.Item("VD")
            T19.Text = Konto
        End If
    End Sub

    ''' <summary>
    ''' Each case clears IzabranaSifra, sets order, firm filter and query, then shows frmGridF2; a
    ''' non-empty choice is written into the box and highlighted again. T19 passes 99999999 as
    ''' FirmaDod, where the other fields pass an empty string, or the firm code for T1.
    ''' </summary>
    Private Sub TRAZI(ByVal e As System.EventArgs)
        Select Case ImePolja
            Case "T1" : IzabranaSifra = "" : strRedosled = "Naziv" : FirmaDod = vlngSIFRA_FIRME
                strSQL = "SELECT Sifra, Naziv, VRac FROM MatRac"
                frmGridF2.ShowDialog()
                If Len(IzabranaSifra) > 0 Then StojiNaTB.Text = IzabranaSifra
                T1_Enter(StojiNaTB, e)
            Case "T7" : IzabranaSifra = "" : strRedosled = "Naziv" : FirmaDod = ""
                strSQL = "SELECT Sifra, Naziv FROM MatVp"
                frmGridF2.ShowDialog()
                If Len(IzabranaSifra) > 0 Then StojiNaTB.Text = IzabranaSifra
                T1_Enter(StojiNaTB, e)
            Case "T8" : IzabranaSifra = "" : strRedosled = "Naziv" : FirmaDod = ""
                strSQL = "SELECT Sifra, Naziv FROM MatVd"
                frmGridF2.ShowDialog()
                If Len(IzabranaSifra) > 0 Then StojiNaTB.Text = IzabranaSifra
                T1_Enter(StojiNaTB, e)
            Case "T10" : IzabranaSifra = "" : strRedosled = "Naziv" : FirmaDod = ""
                strSQL = "SELECT Sifra, Naziv FROM MatKomitent"
                frmGridF2.ShowDialog()
                If Len(IzabranaSifra) > 0 Then StojiNaTB.Text = IzabranaSifra
                T1_Enter(StojiNaTB, e)
            Case "T19" : IzabranaSifra = "" : strRedosled = "Naziv" : FirmaDod = 99999999
                strSQL = "SELECT Sifra, Naziv FROM MatKonto"
                frmGridF2.ShowDialog()
                If Len(IzabranaSifra) > 0 Then StojiNaTB.Text = IzabranaSifra
                T1_Enter(StojiNaTB, e)
        End Select
    End Sub

    Private Sub cmdKraj_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdKraj.Click
        Me.Close()
    End Sub

    Private Sub frmRobKirFak_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' CloseMinForma runs before Dispose, while the form is still usable.
        CloseMinForma(Me) : Me.Dispose()
    End Sub

    Private Sub ResizeMinMax(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        ' MinMaxForma is applied on every resize.
        MinMaxForma(Me)
    End Sub


End Class
