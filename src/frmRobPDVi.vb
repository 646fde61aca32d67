''' <summary>
''' Entry and correction of the output VAT book RobPDVi (izlazni racuni), one invoice per entry number RB within the firm. frmRobKnjigaL
''' lists the entries from a chosen RB on, and frmRobPDVoKir carries a date range of them into the book.
''' </summary>
Public Class frmRobPDVi
    ''' <summary>
    ''' myTable1 holds at most the one RobPDVi row being shown or added. myAdapterP is the adapter
    ''' from the latest CitajTabeluP call, and both Update and Delete go through it, so that latest
    ''' read must be for the row being saved or deleted.
    ''' </summary>
    Dim myTable1 As New DataTable
    Dim myAdapterP As OleDb.OleDbDataAdapter
    Dim Red1 As DataRow
    ''' <summary>
    ''' DatKal1 holds the date typed in T2–T4 and DatKal2 the date typed in T5–T7. UpisiZapis stores
    ''' them as DatDokumenta and DatKnjizenja. PrikaziZapis also sets them from the row, so a shown
    ''' entry can be saved again without retyping either date.
    ''' </summary>
    Dim DatKal1 As String
    Dim DatKal2 As String
    ''' <summary>
    ''' vbooIspravka is True in correction mode, where entries are found by number, and it decides
    ''' where focus goes after a save. vbooZapisPostoji is True only while a row read from the table
    ''' is on screen; it makes UpisiZapis edit that row instead of adding one, and it gates paging
    ''' and F11.
    ''' </summary>
    Dim vbooIspravka As Boolean
    Dim vbooZapisPostoji As Boolean
    ''' <summary>
    ''' This is the form colour at load, put back when Unos leaves correction mode.
    ''' </summary>
    Dim BOJA As Color

    Private Sub frmRobPDVi_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        vintIndexTB = T1
        T0.Text = vlngSIFRA_FIRME
        lb0.Text = vstrIME_FIRME
        ' The form opens in new-entry mode, where "new" has nothing to switch to.
        cmdNov.Enabled = False
        BOJA = Me.BackColor
        ' This fills txtRB with the next free entry number before anything is typed.
        NajveciRB()
    End Sub

    Private Sub frmRobPDVi_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        ' Shared module variables are pointed at this form and its first and last entry fields on
        ' each activation. The last field that had focus gets it back.
        NazivForme = Me
        IdiNaTxt = T1
        PosTxt = T22
        vintIndexTB.Focus()
    End Sub

    Private Sub T1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles _
            T1.KeyDown, T2.KeyDown, T3.KeyDown, T4.KeyDown, T5.KeyDown, T6.KeyDown, T7.KeyDown, T8.KeyDown, _
            T9.KeyDown, T10.KeyDown, T11.KeyDown, T12.KeyDown, T13.KeyDown, T14.KeyDown, T15.KeyDown, T16.KeyDown, _
            T17.KeyDown, T18.KeyDown, T19.KeyDown, T20.KeyDown, T21.KeyDown, T22.KeyDown
        StojiNaTB = sender
        ImePolja = StojiNaTB.Name
        ' On Enter, each field is checked and Skok moves on only when the value passes. A rejected
        ' value just leaves focus where it is.
        Select Case e.KeyCode
            Case Keys.Enter
                Select Case ImePolja
                    Case "T1"
                        If Len(StojiNaTB.Text) = 0 Then Exit Sub
                        Skok(StojiNaTB)
                    Case "T2", "T5"
                        ' Val gives 0 for empty or non-numeric text, so an empty day fails the
                        ' 1–31 test. So does 32.
                        If Val(StojiNaTB.Text) < 1 Or Val(StojiNaTB.Text) > 31 Then Exit Sub
                        Skok(StojiNaTB)
                    Case "T3", "T6"
                        If Val(StojiNaTB.Text) < 1 Or Val(StojiNaTB.Text) > 12 Then Exit Sub
                        Skok(StojiNaTB)
                    Case "T4"
                        ' Month/day/year, as the other entry forms build their dates.
                        DatKal1 = T3.Text & "/" & T2.Text & "/" & T4.Text
                        ' IsDate rejects impossible combinations that passed the range checks. For
                        ' example, day 31 with month 2 keeps focus on T4.
                        If Not IsDate(DatKal1) Then Exit Sub
                        If DateValue(DatKal1) > Today Then Exit Sub
                        ' The booking date is offered as the invoice date.
                        If Len(T5.Text) = 0 Then T5.Text = T2.Text : T6.Text = T3.Text : T7.Text = T4.Text
                        Skok(StojiNaTB)
                    Case "T7"
                        ' Unlike T4, this second date has no check against today.
                        DatKal2 = T6.Text & "/" & T5.Text & "/" & T7.Text
                        If Not IsDate(DatKal2) Then Exit Sub
                        Skok(StojiNaTB)
                    Case "T8"
                        If Val(StojiNaTB.Text) = 0 Then Exit Sub
                        ' KomitentCit looks up the partner by strSifra_cit. The label shows
                        ' strNaziv_cit before the existence check, and an unknown code keeps focus
                        ' on T8.
                        strSifra_cit = StojiNaTB.Text : KomitentCit()
                        lb8.Text = strNaziv_cit
                        If Not booPostoji_cit Then Exit Sub
                        Skok(StojiNaTB)
                    Case "T10", "T11", "T12", "T13", "T14", "T15", "T16", "T17", "T18", "T19", "T20", "T21"
                        ' Amount fields get the same Izgled(…, 2) treatment that PrikaziZapis
                        ' gives them on load.
                        Izgled(StojiNaTB.Name, 2)
                        Skok(StojiNaTB)
                    Case "T22"
                        ' Enter on the last field saves the entry.
                        Call UPISI()
                    Case Else
                        Skok(StojiNaTB)
                End Select

            Case Keys.Escape
                Select Case ImePolja
                    Case "T1" : Me.Close()
                    ' Escape on the first field closes the form; on any other field Nazad steps
                    ' back.
                    Case Else : Nazad(StojiNaTB)
                End Select

            Case Keys.PageUp
                ' Paging works only while an entry is shown. If PageUp lands on a deleted number,
                ' the form is cleared, vbooZapisPostoji becomes False, and further paging stops.
                If vbooZapisPostoji Then
                    txtRB.Text = Val(txtRB.Text) - 1
                    If Val(txtRB.Text) < 1 Then txtRB.Text = 1
                    PrikaziZapis(Val(txtRB.Text))
                End If

            Case Keys.PageDown
                If vbooZapisPostoji Then
                    txtRB.Text = Val(txtRB.Text) + 1
                    ' Paging past the last entry finds no row, so Unos switches to new entry. With
                    ' entries 1–5 and 5 shown, PageDown looks for 6, finds nothing, and 6 becomes
                    ' the proposed number.
                    PrikaziZapis(Val(txtRB.Text))
                    If Not vbooZapisPostoji Then Unos()
                End If

            Case Keys.F2
                vintIndexTB = StojiNaTB
                TRAZI(e)

            Case Keys.F8
                vintIndexTB = StojiNaTB
                ' Only T8 opens the partner master. Focus returns to the current field either way.
                If ImePolja = "T8" Then frmMatKomitent.ShowDialog()
                vintIndexTB.Focus()

            Case Keys.F11
                If vbooZapisPostoji Then
                    BrisiZapis()
                Else
                    MsgBox("Racun ne postoji !", MsgBoxStyle.Information, "Brisanje NEMOGUCE")
                End If

            Case Keys.F12
                cmdKraj_Click(cmdKraj, New System.EventArgs())
        End Select
    End Sub

    Private Sub TXTRB_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtRB.KeyDown
        ' On Enter, a found entry locks txtRB and unlocks T1. A missing one leaves the form
        ' cleared and txtRB open for another number.
        If e.KeyCode = Keys.Enter And txtRB.Text <> "" Then
            PrikaziZapis(Val(txtRB.Text))
            If vbooZapisPostoji Then
                txtRB.Enabled = False
                T1.Enabled = True
                T1.Focus()
            End If
        End If
        If e.KeyCode = Keys.Escape Then Me.Close()
    End Sub

    Private Sub PrikaziZapis(ByVal RB As Long)
        ' This reloads myTable1 and myAdapterP with the single row for this firm and number,
        ' replacing whatever they held.
        myAdapterP = CitajTabeluP(myTable1, "SELECT * FROM RobPDVi WHERE Firma = ? AND RB = ?", vlngSIFRA_FIRME, RB)
        If myTable1.Rows.Count = 0 Then
            BrisiFormu(1)
            lb8.Text = ""
            vbooZapisPostoji = False
            Exit Sub
        End If
        Red1 = myTable1.Rows(0)
        Try
            With Red1
                T1.Text = .Item("BrRacuna").ToString
                ' danmesgod fills dd, mm and gg, which go to the day, month and year fields.
                danmesgod(.Item("DatDokumenta"), dd, mm, gg)
                DatKal1 = .Item("DatDokumenta")
                T2.Text = dd : T3.Text = mm : T4.Text = gg
                danmesgod(.Item("DatKnjizenja"), dd, mm, gg)
                DatKal2 = .Item("DatKnjizenja")
                T5.Text = dd : T6.Text = mm : T7.Text = gg
                T8.Text = .Item("SifKomitenta")
                ' The name comes from the copy stored in the book, not from the current partner
                ' record.
                lb8.Text = .Item("Naziv").ToString
                T9.Text = .Item("VrstaKnjige")
                    T10.Text = .Item("PrometBezPDVos") : Izgled("T10", 2)
                    T11.Text = .Item("PrometBezPDVps") : Izgled("T11", 2)
                    T12.Text = .Item("PDVos") : Izgled("T12", 2)
                    T13.Text = .Item("PDVps") : Izgled("T13", 2)
                    T14.Text = .Item("AvansneUplate") : Izgled("T14", 2)
                    T15.Text = .Item("OslobodjeniPrometSa") : Izgled("T15", 2)
                    T16.Text = .Item("OslobodjeniPrometBez") : Izgled("T16", 2)
                    T17.Text = .Item("PrometInostranstvoSa") : Izgled("T17", 2)
                    T18.Text = .Item("PrometInostranstvoBez") : Izgled("T18", 2)
                    T19.Text = .Item("PrometIzvrsenNaplacenCG") : Izgled("T19", 2)
                    T20.Text = .Item("PrometIzvrsenNaplacenKosovo") : Izgled("T20", 2)
                    T21.Text = .Item("PrometCl4") : Izgled("T21", 2)
                    T22.Text = .Item("Uzorak").ToString
                txtRB.Text = .Item("RB")
                vbooZapisPostoji = True
            End With
        Catch ex As Exception
            MessageBox.Show(ex.Message, "GRESKA", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button3)
            Me.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Saves the entry on screen and clears the form for the next one. In correction mode focus
    ''' returns to the entry number; otherwise the next proposed number is shown.
    ''' </summary>
    Private Sub UPISI()
        ' The field in focus is disabled. Each branch then enables and focuses exactly one entry
        ' field.
        StojiNaTB.Enabled = False
        UpisiZapis()
        BrisiFormu(1)
        lb8.Text = ""
        If vbooIspravka Then
            txtRB.Enabled = True
            txtRB.Focus()
        Else
            txtRB.Text = PredlozenBroj
            T1.Enabled = True
            T1.Focus()
        End If
    End Sub

    Private Sub UpisiZapis()
        ' A new entry takes the proposed number. The table is read for that number only, so the
        ' new row has the table's columns and the update touches that row alone.
        If Not vbooZapisPostoji Then
            myAdapterP = CitajTabeluP(myTable1, "SELECT * FROM RobPDVi WHERE Firma = ? AND RB = ?", vlngSIFRA_FIRME, PredlozenBroj)
            Red1 = myTable1.NewRow
            Red1.Item("Firma") = vlngSIFRA_FIRME
            Red1.Item("RB") = PredlozenBroj
            ' The proposed number moves on without re-reading MAX. If MAX was 41, this entry
            ' becomes 42 and the next new one is offered 43.
            PredlozenBroj = PredlozenBroj + 1
        End If
        With Red1
            .Item("BrRacuna") = T1.Text & ""
            ' DateValue needs valid date strings. The T4 and T7 checks or PrikaziZapis guarantee
            ' them before the save on T22.
            .Item("DatDokumenta") = DateValue(DatKal1)
            .Item("DatKnjizenja") = DateValue(DatKal2)
            ' Val turns an empty or non-numeric code into 0.
            .Item("SifKomitenta") = Val(T8.Text)
            ' Name, place and PIB are copied from the partner, so the book keeps them as they were.
            strSifra_cit = T8.Text : KomitentCit()
            .Item("Naziv") = strNaziv_cit
            .Item("Mesto") = strMesto_cit & ""
            .Item("PIB") = strPIB_cit & ""
            .Item("VrstaKnjige") = Val(T9.Text)
            ' Val reads only '.' as a decimal point and stops at the first other character. That
            ' is why KeyPress lets '.' through. "12.5" is stored as 12.5, and empty text as 0.
            .Item("PrometBezPDVos") = CDec(Val(T10.Text))
            .Item("PrometBezPDVps") = CDec(Val(T11.Text))
            .Item("PDVos") = CDec(Val(T12.Text))
            .Item("PDVps") = CDec(Val(T13.Text))
            .Item("AvansneUplate") = CDec(Val(T14.Text))
            .Item("OslobodjeniPrometSa") = CDec(Val(T15.Text))
            .Item("OslobodjeniPrometBez") = CDec(Val(T16.Text))
            .Item("PrometInostranstvoSa") = CDec(Val(T17.Text))
            .Item("PrometInostranstvoBez") = CDec(Val(T18.Text))
            .Item("PrometIzvrsenNaplacenCG") = CDec(Val(T19.Text))
            .Item("PrometIzvrsenNaplacenKosovo") = CDec(Val(T20.Text))
            .Item("PrometCl4") = CDec(Val(T21.Text))
            .Item("Uzorak") = T22.Text & ""
        End With
        ' An existing row is already in myTable1 and was edited in place, so Update sends it as a
        ' change. Only a new row must be added.
        If Not vbooZapisPostoji Then myTable1.Rows.Add(Red1)
        myAdapterP.Update(myTable1)
        ' Once the form is cleared, the next save inserts unless PrikaziZapis loads a row first.
        vbooZapisPostoji = False
    End Sub

    Private Sub BrisiZapis()
        ' DefaultButton2 makes No the default answer.
        If MsgBox("Da li ste sigurni ?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question Or MsgBoxStyle.DefaultButton2, "Brisanje racuna") = MsgBoxResult.No Then Exit Sub
        ' Rows(0) is the shown entry, and Update sends its delete. Numbers are not closed up.
        ' Deleting the last entry frees its number through MAX in NajveciRB, but deleting entry 3
        ' of 5 leaves a gap and 6 is proposed.
        myTable1.Rows(0).Delete()
        myAdapterP.Update(myTable1)
        vbooZapisPostoji = False
        Unos()
    End Sub

    ''' <summary>
    ''' Back to entry of a new invoice under the next free number.
    ''' </summary>
    Private Sub Unos()
        ' Both flags, the buttons and the colour go back to new-entry mode, and the next number is
        ' read fresh from the table.
        vbooZapisPostoji = False
        vbooIspravka = False
        cmdIspravka.Enabled = True
        cmdNov.Enabled = False
        Me.BackColor = BOJA
        BrisiFormu(1)
        lb8.Text = ""
        NajveciRB()
        If Not StojiNaTB Is Nothing Then StojiNaTB.Enabled = False
        txtRB.Enabled = False
        T1.Enabled = True
        T1.Focus()
    End Sub

    ''' <summary>
    ''' PredlozenBroj comes from the highest RB of the current firm and is shown in txtRB.
    ''' </summary>
    Private Sub NajveciRB()
        Dim myTable As New DataTable
        CitajTabeluP(myTable, "SELECT MAX(RB) AS [NajvecaSifra] FROM RobPDVi WHERE Firma = ?", vlngSIFRA_FIRME)
        ' MAX over no rows gives NULL, so a firm's first entry is number 1.
        If IsDBNull(myTable.Rows(0).Item("NajvecaSifra")) Then
            PredlozenBroj = 1
        Else
            PredlozenBroj = myTable.Rows(0).Item("NajvecaSifra") + 1
        End If
        txtRB.Text = PredlozenBroj
    End Sub

    ''' <summary>
    ''' Numbers only, with a decimal point and a minus; the invoice number and the last field take any text.
    ''' </summary>
    Private Sub T1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles _
            T2.KeyPress, T3.KeyPress, T4.KeyPress, T5.KeyPress, T6.KeyPress, T7.KeyPress, T8.KeyPress, T9.KeyPress, _
            T10.KeyPress, T11.KeyPress, T12.KeyPress, T13.KeyPress, T14.KeyPress, T15.KeyPress, T16.KeyPress, T17.KeyPress, _
            T18.KeyPress, T19.KeyPress, T20.KeyPress, T21.KeyPress
        ' Backspace passes. Any other character outside digits, '.' and '-' is dropped by turning
        ' it into a null char. Repeats such as "1..2" still get through, and Val reads that as 1.
        If e.KeyChar = vbBack Then Exit Sub
        If InStr(".-0123456789", e.KeyChar) = 0 Then e.KeyChar = vbNullChar
    End Sub

    Private Sub T1_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
            T1.Enter, T2.Enter, T3.Enter, T4.Enter, T5.Enter, T6.Enter, T7.Enter, T8.Enter, _
            T9.Enter, T10.Enter, T11.Enter, T12.Enter, T13.Enter, T14.Enter, T15.Enter, T16.Enter, _
            T17.Enter, T18.Enter, T19.Enter, T20.Enter, T21.Enter, T22.Enter
        StojiNaTB = sender
        ' All text is selected so that typing replaces the old value, and yellow marks the active
        ' field.
        StojiNaTB.Select(0, Len(StojiNaTB.Text))
        StojiNaTB.BackColor = Color.Yellow
    End Sub

    Private Sub T1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
            T1.Leave, T2.Leave, T3.Leave, T4.Leave, T5.Leave, T6.Leave, T7.Leave, T8.Leave, _
            T9.Leave, T10.Leave, T11.Leave, T12.Leave, T13.Leave, T14.Leave, T15.Leave, T16.Leave, _
            T17.Leave, T18.Leave, T19.Leave, T20.Leave, T21.Leave, T22.Leave
        StojiNaTB.BackColor = Color.White
        ' The field being left is remembered, so Activated can return focus to it.
        vintIndexTB = StojiNaTB
    End Sub

    Private Sub T8_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles T8.MouseDoubleClick
        ' Double-clicking the partner code runs the same lookup as F2.
        vintIndexTB = StojiNaTB
        StojiNaTB = sender
        ImePolja = StojiNaTB.Name
        TRAZI(e)
    End Sub

    Private Sub TRAZI(ByVal e As System.EventArgs)
        If ImePolja = "T8" Then
            ' The lookup's query and sort order go to frmGridF2 through shared variables. An empty
            ' IzabranaSifra afterwards means nothing was picked, and the field keeps its text.
            IzabranaSifra = ""
            strRedosled = "Naziv"
            FirmaDod = ""
            strSQL = "SELECT Sifra, Naziv FROM MatKomitent"
            frmGridF2.ShowDialog()
            If Len(IzabranaSifra) > 0 Then StojiNaTB.Text = IzabranaSifra
            ' This reapplies the select-all and highlight to the field after the dialog closes.
            T1_Enter(StojiNaTB, e)
        End If
    End Sub

    ''' <summary>
    ''' Correction mode finds an entry by its number.
    ''' </summary>
    Private Sub cmdIspravka_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdIspravka.Click
        vbooIspravka = True
        cmdIspravka.Enabled = False
        cmdNov.Enabled = True
        ' The colour marks correction mode. Only txtRB stays enabled, waiting for an entry number.
        Me.BackColor = Color.PaleGoldenrod
        BrisiFormu(1)
        lb8.Text = ""
        If Not StojiNaTB Is Nothing Then StojiNaTB.Enabled = False
        txtRB.Enabled = True
        txtRB.Focus()
    End Sub

    Private Sub cmdNov_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNov.Click
        Unos()
    End Sub

    Private Sub cmdKraj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdKraj.Click
        Me.Close()
    End Sub

    Private Sub frmRobPDVi_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' CloseMinForma runs before the form is disposed.
        CloseMinForma(Me)
        Me.Dispose()
    End Sub

    Private Sub ResizeMinMax(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        ' MinMaxForma handles every resize of this form.
        MinMaxForma(Me)
    End Sub
End Class
