''' <summary>
''' Entry and correction of a compensation (offsetting of mutual debts with one partner). Every line
''' names a document and the amount offset on the owed (Dug) or claimed (Pot) side. The lines of one
''' compensation share the firm, the compensation number BrojKomitenta and the partner
''' SifraKomitenta; frmGridDok lists them by that number and frmKompenzacijaStampa prints them.
''' </summary>
Public Class frmKompenzacija
    ''' <summary>
    ''' Lines of the compensation number in T1, ordered by RB; CitajPromene and UpisiZapis fill it
    ''' through CitajTabeluP, and myAdapter1 writes its changes back.
    ''' </summary>
    Private myTable1 As New DataTable
    ''' <summary>
    ''' The line on screen: a row of myTable1 in correction mode, or a new row that is not yet added
    ''' in entry mode.
    ''' </summary>
    Dim Red1 As DataRow
    ''' <summary>
    ''' Date text in month/day/year order, built at T5 or taken from the row in PrikaziZapis;
    ''' UpisiZapis parses it with DateValue.
    ''' </summary>
    Dim DatKal1 As String
    ''' <summary>
    ''' True in correction mode (F6), False in entry mode (F5); it decides whether UpisiZapis
    ''' overwrites Red1 or adds a new row.
    ''' </summary>
    Private vbooIspravka As Boolean
    ''' <summary>
    ''' True once the number in T1 has saved lines; paging, correction and deletion all require it.
    ''' </summary>
    Private vbooPostoji As Boolean
    ''' <summary>
    ''' BrojRedova counts the lines; TekuciRed indexes the shown line and is kept between 0 and
    ''' BrojRedova - 1.
    ''' </summary>
    Private BrojRedova As Integer
    Private TekuciRed As Integer
    Private gSQL As String
    ''' <summary>
    ''' Background colour at load, restored when leaving correction mode, which paints the form
    ''' PaleGoldenrod.
    ''' </summary>
    Dim BOJA As Color

    Private Sub frmKompenzacija_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        vintIndexTB = T1
        T0.Text = vlngSIFRA_FIRME
        lb0.Text = vstrIME_FIRME
        BOJA = Me.BackColor
        ' Printing, correction and the New button stay off until a compensation has been read or
        ' saved.
        cmdStampa.Enabled = False
        cmdIspravka.Enabled = False
        cmdNov.Enabled = False
        cmdUnos.Enabled = False
        ' Proposes the next free number in T1.
        NajvecaKomp()
    End Sub

    Private Sub frmKompenzacija_Activated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        ' These shared targets are set again on every activation because other forms overwrite
        ' them; IdiNaTxt is the first line field and PosTxt the last.
        NazivForme = Me
        vTabela = "Kompenzacija"
        vTabelaP = "Kompenzacija"
        IdiNaTxt = T6
        PosTxt = T9
        ' Opened from the list with a chosen compensation: its lines are loaded once.
        If vIspravkaGrid Then
            T0.Text = vlngSIFRA_FIRME
            lb0.Text = vstrIME_FIRME
            T1.Text = vBrojDokumenta
            PredlozenBroj = 0
            CitajPromene()
            lblHELP.Text = TipkeUnos
            vIspravkaGrid = False
            vintIndexTB = IdiNaTxt
        End If
        vintIndexTB.Focus()
    End Sub

    ''' <summary>
    ''' One handler for all nine boxes. Enter validates the current field and Skok moves on; T7 has
    ''' no check and falls to Case Else.
    ''' </summary>
    Private Sub T1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles T1.KeyDown, T2.KeyDown, T3.KeyDown, T4.KeyDown, T5.KeyDown, T6.KeyDown, T7.KeyDown, T8.KeyDown, T9.KeyDown
        StojiNaTB = sender
        ImePolja = StojiNaTB.Name
        Select Case e.KeyCode
            Case Keys.Enter
                Select Case ImePolja
                    Case "T1"
                        ' An empty or zero number is ignored. For an existing number, CitajPromene
                        ' moves focus to the line fields itself; only a new number goes on to the
                        ' partner.
                        If Val(StojiNaTB.Text) = 0 Then Exit Sub
                        CitajPromene()
                        cmdNov.Enabled = True
                        If Not vbooPostoji Then Skok(StojiNaTB)
                    Case "T2"
                        If Val(StojiNaTB.Text) = 0 Then Exit Sub
                        ' The partner name is shown even when the code is unknown, but entry stops
                        ' there. The date is prefilled only when T3 is empty, with a two-digit
                        ' year, so 2024 gives 24.
                        strSifra_cit = StojiNaTB.Text : KomitentCit()
                        lb2.Text = strNaziv_cit
                        If Not booPostoji_cit Then Exit Sub
                        If Len(T3.Text) = 0 Then T3.Text = Today.Day : T4.Text = Today.Month : T5.Text = Today.Year - 2000
                        Skok(StojiNaTB)
                    Case "T3"
                        If Val(StojiNaTB.Text) < 1 Or Val(StojiNaTB.Text) > 31 Then Exit Sub
                        Skok(StojiNaTB)
                    Case "T4"
                        If Val(StojiNaTB.Text) < 1 Or Val(StojiNaTB.Text) > 12 Then Exit Sub
                        Skok(StojiNaTB)
                    Case "T5"
                        ' Month/day/year text, for example T4=3, T3=15, T5=24 gives "3/15/24".
                        ' Non-dates and dates after today are refused.
                        DatKal1 = T4.Text & "/" & T3.Text & "/" & T5.Text
                        If Not IsDate(DatKal1) Then Exit Sub
                        If DateValue(DatKal1) > Today Then Exit Sub
                        Skok(StojiNaTB)
                    Case "T6"
                        If Len(StojiNaTB.Text) = 0 Then Exit Sub
                        Skok(StojiNaTB)
                    Case "T8"
                        Izgled(StojiNaTB.Name, 2)
                        Skok(StojiNaTB)
                    Case "T9"
                        ' A line is offset on one side only.
                        If Val(T8.Text) <> 0 Then T9.Text = ""
                        ' Example: Dug 100 and Pot 50 clears Pot and saves a Dug-only line; with
                        ' both at zero nothing is saved.
                        If Val(T8.Text) = 0 And Val(T9.Text) = 0 Then Exit Sub
                        Izgled(StojiNaTB.Name, 2)
                        StojiNaTB.BackColor = Color.White
                        UPISI()
                    Case Else
                        Skok(StojiNaTB)
                End Select

            Case Keys.Escape
                Select Case ImePolja
                    Case "T1" : Me.Close()
                    ' In entry mode there is no way back from the first line field into the
                    ' header.
                    Case "T6" : If Not vbooIspravka Then MsgBox("Nema nazad", MsgBoxStyle.Information, "Uci u ispravku") Else Nazad(StojiNaTB)
                    Case Else : Nazad(StojiNaTB)
                End Select

            Case Keys.PageUp
                ' Paging needs saved lines and stops at the first row; outside correction mode
                ' PrikaziZapis also reloads the header from the row.
                If Not vbooPostoji Then Exit Sub
                If TekuciRed - 1 < 0 Then Exit Sub
                TekuciRed = TekuciRed - 1
                Red1 = myTable1.Rows(TekuciRed)
                PrikaziZapis(0)

            Case Keys.PageDown
                If Not vbooPostoji Then Exit Sub
                ' Stops at the last row, so TekuciRed never reaches BrojRedova.
                If TekuciRed + 1 >= BrojRedova Then Exit Sub
                TekuciRed = TekuciRed + 1
                Red1 = myTable1.Rows(TekuciRed)
                PrikaziZapis(0)

            Case Keys.F2
                ' vintIndexTB keeps the field so focus can return to it; TRAZI acts only on T2.
                vintIndexTB = StojiNaTB
                TRAZI(e)

            Case Keys.F5
                Unos()

            Case Keys.F6
                Ispravka()

            Case Keys.F8
                vintIndexTB = StojiNaTB
                ' The partner master opens only from T2, and focus returns to the remembered
                ' field.
                If ImePolja = "T2" Then frmMatKomitent.ShowDialog()
                vintIndexTB.Focus()

            Case Keys.F11
                ' BrisiZapis itself refuses unless the form is in correction mode with saved
                ' lines.
                BrisiZapis()

            Case Keys.F12
                cmdKraj_Click(cmdKraj, New System.EventArgs())
        End Select
    End Sub

    Private Sub CitajPromene()
        ' Every line of the number for this firm, oldest RB first; the adapter is kept in
        ' myAdapter1 for later Update calls.
        gSQL = "SELECT * FROM Kompenzacija WHERE Firma = ? AND BrojKomitenta = ? ORDER BY RB"
        myAdapter1 = CitajTabeluP(myTable1, gSQL, vlngSIFRA_FIRME, CInt(Val(T1.Text)))
        BrojRedova = myTable1.Rows.Count
        ' Starts on the last line; with no rows TekuciRed becomes -1, which the early exit below
        ' keeps from being used.
        TekuciRed = BrojRedova - 1
        vbooPostoji = BrojRedova > 0
        ' The grid is bound even when empty, so lines of a previous number disappear.
        DataGridView1.DataSource = myTable1
        LabelRK.Text = BrojRedova
        If Not vbooPostoji Then Exit Sub
        ' The proposed number was taken meanwhile: entry starts again from the number.
        If Val(T1.Text) = PredlozenBroj Then
            MsgBox("Ovaj broj dokumenta je vec neko zauzeo  !", MsgBoxStyle.Information, "Obavestenje")
            NajvecaKomp()
            T1.Focus()
            Exit Sub
        End If
        Red1 = myTable1.Rows(TekuciRed)
        cmdIspravka.Enabled = True
        cmdStampa.Enabled = True
        PrikaziZapis(1)
        ' The number is locked while its lines are entered, so every line goes to the same
        ' compensation.
        T1.Enabled = False
        IdiNaTxt.Enabled = True
        IdiNaTxt.Focus()
    End Sub

    ''' <summary>
    ''' q = 1 shows the header of the compensation only, q = 0 also the line in Red1.
    ''' </summary>
    Private Sub PrikaziZapis(ByVal q As Integer)
        If Not vbooPostoji Then Exit Sub
        With Red1
            ' In correction mode the header boxes keep what is on screen, so edits typed there are
            ' not overwritten by the row.
            If Not vbooIspravka Then
                T2.Text = .Item("SifraKomitenta")
                strSifra_cit = T2.Text : KomitentCit()
                lb2.Text = strNaziv_cit
                danmesgod(.Item("DatDokumenta"), dd, mm, gg)
                ' Kept as text so that a later save parses the row's own date again.
                DatKal1 = .Item("DatDokumenta")
                T3.Text = dd : T4.Text = mm : T5.Text = gg
            End If
            If q = 0 Then
                T6.Text = .Item("BrDok").ToString
                T7.Text = .Item("Opis").ToString
                T8.Text = .Item("Dug") : Izgled("T8", 2)
                T9.Text = .Item("Pot") : Izgled("T9", 2)
            Else
                ' Header only: the line fields are emptied for entering a new line.
                T6.Text = "" : T7.Text = "" : T8.Text = "" : T9.Text = ""
            End If
        End With
        LabelRK.Text = BrojRedova
        Zbir()
    End Sub

    Private Sub UPISI()
        ' Correction mode with no saved line has nothing to overwrite.
        If vbooIspravka And Not vbooPostoji Then
            MsgBox("Promenite MOD F5/F6 !", MsgBoxStyle.Information, "Upisivanje stavke")
            Exit Sub
        End If
        UpisiZapis()
        PosTxt.Enabled = False
        IdiNaTxt.Enabled = True
        IdiNaTxt.Focus()
        ' Entry mode resets the line fields for the next line; correction mode leaves the saved
        ' values shown.
        If Not vbooIspravka Then BrisiFormu(6)
    End Sub

    Private Sub UpisiZapis()
        ' Entry mode builds a new row; correction mode writes into Red1, the row already in
        ' myTable1.
        If Not vbooIspravka Then
            If Not vbooPostoji Then
                ' The first line of a new compensation: its number, read now, may have been taken
                ' while the lines were entered.
                If PredlozenBroj = Val(T1.Text) Then NajvecaKomp()
                ' Reloads the table and adapter for the number now in T1, which NajvecaKomp may
                ' just have changed, so the new row goes into that number's table and myAdapter1
                ' exists for Update.
                myAdapter1 = CitajTabeluP(myTable1, "SELECT * FROM Kompenzacija WHERE Firma = ? AND BrojKomitenta = ? ORDER BY RB", vlngSIFRA_FIRME, CInt(Val(T1.Text)))
                DataGridView1.DataSource = myTable1
            End If
            Red1 = myTable1.NewRow()
            Red1("Firma") = vlngSIFRA_FIRME
            Red1("BrojKomitenta") = Val(T1.Text)
            ' RB is one more than the highest RB saved for this number, read from the database;
            ' for lines with RB 1 to 3 it gives 4, and 1 for the first line.
            Red1("RB") = NajveciRBKomp()
            cmdIspravka.Enabled = True
            cmdStampa.Enabled = True
        End If
        ' The header is copied into every saved line, so each line carries the partner and date.
        Red1("SifraKomitenta") = Val(T2.Text)
        Red1("DatDokumenta") = DateValue(DatKal1)
        Red1("BrDok") = T6.Text & ""
        Red1("Opis") = T7.Text & ""
        ' Val turns an empty box into 0, so the unused side is stored as 0.
        Red1("Dug") = CDec(Val(T8.Text))
        Red1("Pot") = CDec(Val(T9.Text))
        Red1("DatumS") = Now
        Red1("Korisnik") = vstrKORISNIK
        ' Only new rows are added; an edited Red1 is already in the table and Update writes it as
        ' modified.
        If Not vbooIspravka Then
            myTable1.Rows.Add(Red1)
            BrojRedova = BrojRedova + 1
            TekuciRed = BrojRedova - 1
        End If
        myAdapter1.Update(myTable1)
        ' After the first save the number exists, so the next line skips the number check at the
        ' top.
        vbooPostoji = True
        LabelRK.Text = BrojRedova
        Zbir()
    End Sub

    Private Sub BrisiZapis()
        If Not vbooIspravka Then
            MsgBox("Predjite u MOD ZA ISPRAVKU I BRISANJE. Pritisnite F6 !", MsgBoxStyle.Information, "Brisanje stavke")
            Exit Sub
        End If
        If Not vbooPostoji Then
            MsgBox("Dokument (STAVKA) ne postoji !", MsgBoxStyle.Information, "Brisanje stavke")
            Exit Sub
        End If
        ' Delete only marks the row; Update removes it from the database and from myTable1, so the
        ' later rows move down one index.
        Red1.Delete()
        myAdapter1.Update(myTable1)
        ' Example: with three lines and the last one deleted, BrojRedova becomes 2 and the line at
        ' index 1 is shown; deleting index 0 shows the former second line.
        BrojRedova = BrojRedova - 1
        ' With the last line gone the form goes back to a new compensation.
        If BrojRedova = 0 Then
            vbooPostoji = False
            ' Unos leaves correction mode, then the header is cleared and a fresh number is
            ' proposed.
            Unos()
            BrisiFormu(1)
            cmdStampa.Enabled = False
            cmdIspravka.Enabled = False
            StojiNaTB.Enabled = False
            NajvecaKomp()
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
    ''' Totals of both sides and their difference, the amount left after the offset.
    ''' </summary>
    Private Sub Zbir()
        Dim Duguje As Decimal = 0
        Dim Potrazuje As Decimal = 0
        For Each r As DataRow In myTable1.Rows
            ' Rows marked deleted but not yet written are skipped, since their values cannot be
            ' read.
            If r.RowState <> DataRowState.Deleted Then
                Duguje = Duguje + r("Dug")
                Potrazuje = Potrazuje + r("Pot")
            End If
        Next
        lblDug.Text = Format(Duguje, "#,##0.00")
        lblPot.Text = Format(Potrazuje, "#,##0.00")
        ' Example: Dug 1,000.00 and Pot 750.00 leave 250.00.
        lblRazlika.Text = Format(Duguje - Potrazuje, "#,##0.00")
    End Sub

    Private Sub NajvecaKomp()
        Dim myTable As New DataTable
        ' MAX over an empty table still returns one row holding NULL, which gives 1.
        CitajTabeluP(myTable, "SELECT MAX(BrojKomitenta) AS [NajvecaSifra] FROM Kompenzacija WHERE Firma = ?", vlngSIFRA_FIRME)
        If IsDBNull(myTable.Rows(0).Item("NajvecaSifra")) Then
            PredlozenBroj = 1
        Else
            ' Example: highest number 41 proposes 42. PredlozenBroj is remembered so CitajPromene
            ' and UpisiZapis can tell whether the user kept the proposal.
            PredlozenBroj = myTable.Rows(0).Item("NajvecaSifra") + 1
        End If
        T1.Text = PredlozenBroj
    End Sub

    Private Function NajveciRBKomp() As Integer
        Dim myTable As New DataTable
        ' Same rule for RB within one number: NULL gives 1, otherwise the highest plus one.
        CitajTabeluP(myTable, "SELECT MAX(RB) AS [NajRB] FROM Kompenzacija WHERE Firma = ? AND BrojKomitenta = ?", vlngSIFRA_FIRME, CInt(Val(T1.Text)))
        If IsDBNull(myTable.Rows(0).Item("NajRB")) Then Return 1
        Return myTable.Rows(0).Item("NajRB") + 1
    End Function

    Private Sub T1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles T1.KeyPress, T2.KeyPress, T3.KeyPress, T4.KeyPress, T5.KeyPress, T8.KeyPress, T9.KeyPress
        If e.KeyChar = vbBack Then Exit Sub
        ' Only digits, point and minus pass in these boxes; T6 and T7 are not in the list and take
        ' free text.
        If InStr(".-0123456789", e.KeyChar) = 0 Then e.KeyChar = vbNullChar
    End Sub

    Private Sub T1_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles T1.Enter, T2.Enter, T3.Enter, T4.Enter, T5.Enter, T6.Enter, T7.Enter, T8.Enter, T9.Enter
        StojiNaTB = sender
        ' Selecting the whole text makes typing replace it.
        StojiNaTB.Select(0, Len(StojiNaTB.Text))
        StojiNaTB.BackColor = Color.Yellow
    End Sub

    Private Sub T1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles T1.Leave, T2.Leave, T3.Leave, T4.Leave, T5.Leave, T6.Leave, T7.Leave, T8.Leave, T9.Leave
        StojiNaTB.BackColor = Color.White
        ' vintIndexTB remembers the box just left, which later focus calls return to.
        vintIndexTB = StojiNaTB
    End Sub

    Private Sub cmdIspravka_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdIspravka.Click
        Ispravka()
    End Sub

    ''' <summary>
    ''' Correction mode starts on the last line; PageUp/PageDown move between lines, Enter on the
    ''' last field saves the line shown and F11 deletes it.
    ''' </summary>
    Private Sub Ispravka()
        If Not vbooPostoji Then
            MsgBox("STAVKA ne postoji i zato ne mozete uci u MOD ZA ISPRAVKU I BRISANJE !", MsgBoxStyle.Information, "Unosenje dokumenata")
            vintIndexTB.Focus()
            Exit Sub
        End If
        ' The PaleGoldenrod background shows correction mode.
        vbooIspravka = True
        cmdUnos.Enabled = True
        cmdIspravka.Enabled = False
        lblHELP.Text = TipkeIspravka
        Me.BackColor = Color.PaleGoldenrod
        TekuciRed = BrojRedova - 1
        Red1 = myTable1.Rows(TekuciRed)
        PrikaziZapis(0)
        ' The box that was current is disabled and focus goes to the first line field.
        If Not StojiNaTB Is Nothing Then StojiNaTB.Enabled = False
        IdiNaTxt.Enabled = True
        IdiNaTxt.Focus()
    End Sub

    Private Sub cmdUnos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdUnos.Click
        Unos()
    End Sub

    Private Sub Unos()
        vbooIspravka = False
        ' Correction can be re-entered only when saved lines exist.
        cmdIspravka.Enabled = vbooPostoji
        cmdUnos.Enabled = False
        lblHELP.Text = TipkeUnos
        Me.BackColor = BOJA
        BrisiFormu(6)
        If Not StojiNaTB Is Nothing Then StojiNaTB.Enabled = False
        IdiNaTxt.Enabled = True
        IdiNaTxt.Focus()
    End Sub

    Private Sub cmdNov_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNov.Click
        vIspravkaGrid = False
        vbooPostoji = False
        vbooIspravka = False
        cmdIspravka.Enabled = False
        cmdUnos.Enabled = False
        cmdNov.Enabled = False
        cmdStampa.Enabled = False
        Me.BackColor = BOJA
        lblHELP.Text = TipkeUnos
        BrisiFormu(2)
        lb2.Text = ""
        ' Emptying the table also makes Zbir show zero totals.
        myTable1.Clear()
        BrojRedova = 0
        Zbir()
        If Not StojiNaTB Is Nothing Then StojiNaTB.Enabled = False
        NajvecaKomp()
        T1.Enabled = True
        T1.Focus()
    End Sub

    Private Sub cmdStampa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdStampa.Click
        ' The print form takes the compensation number from ZadatBroj.
        ZadatBroj = Val(T1.Text)
        frmKompenzacijaStampa.ShowDialog()
    End Sub

    Private Sub T2_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles T2.MouseDoubleClick
        ' The box focused before keeps its place in vintIndexTB before the double-clicked one
        ' becomes current.
        vintIndexTB = StojiNaTB
        StojiNaTB = sender
        ImePolja = StojiNaTB.Name
        TRAZI(e)
    End Sub

    Private Sub TRAZI(ByVal e As System.EventArgs)
        If ImePolja = "T2" Then
            ' IzabranaSifra is emptied so that closing the list without a choice leaves T2
            ' unchanged.
            IzabranaSifra = ""
            strRedosled = "Naziv"
            ' FirmaDod "" makes frmGridF2 list partners without a Firma filter.
            FirmaDod = ""
            strSQL = "SELECT Sifra, Naziv FROM MatKomitent"
            frmGridF2.ShowDialog()
            If Len(IzabranaSifra) > 0 Then StojiNaTB.Text = IzabranaSifra
            ' Re-selects and highlights the box whether or not a code was chosen.
            T1_Enter(StojiNaTB, e)
        End If
    End Sub

    Private Sub DataGridView1_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellDoubleClick
        ' In correction mode a double-clicked line is brought up for editing.
        If vbooIspravka And vbooPostoji And e.RowIndex >= 0 Then
            TekuciRed = e.RowIndex
            Red1 = myTable1.Rows(TekuciRed)
            PrikaziZapis(0)
            ' Focus returns to the field that was current.
            StojiNaTB.Focus()
        End If
    End Sub

    Private Sub cmdKraj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdKraj.Click
        Me.Close()
    End Sub

    Private Sub frmKompenzacija_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        CloseMinForma(Me)
        Me.Dispose()
    End Sub

    Private Sub ResizeMinMax(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        MinMaxForma(Me)
    End Sub
End Class
