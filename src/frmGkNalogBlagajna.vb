''' <summary>
''' Enters, edits and deletes cash-desk entries in the GkBlagajna table. Each document is keyed by
''' firm, the desk code in T1, the collection/payment kind in T5 (1 or 2) and the document number in
''' T6. Enter walks the fields in order and checks each one; at T6, CitajPromene loads the
''' document's rows into myTable1, and at T10, UPISI writes the current row back through myAdapter1.
''' Two flags steer the rest: vbooIspravka chooses edit mode (F6) or new-entry mode (F5), and
''' vbooPostoji records whether the document has rows, while Red1 and TekuciRed mark the shown row.
''' Before an amount is accepted or a row deleted, StanjeBlagajne sums the desk's debits and credits
''' so the balance cannot go below zero, and NajveciDatum keeps new dates from falling before the
''' latest stored date.
''' </summary>
Public Class frmGkNalogBlagajna
    Private myTable1 As New DataTable
    Dim Red1 As DataRow
    Dim DatKal1 As String
    Private vbooIspravka As Boolean
    Private vbooPostoji As Boolean
    Private BrojRedova As Integer
    Private TekuciRed As Integer
    Private gSQL As String
    Dim Saldo As Decimal
    Dim Cdug As Decimal
    Dim Cpot As Decimal
    Dim Razlika As Decimal
    Dim Duguje As Decimal
    Dim Potrazuje As Decimal
    Dim NajDatum As Date
    Dim BOJA As Color

    Private Sub frmGkNalogBlagajna_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        vintIndexTB = T1
        T0.Text = vlngSIFRA_FIRME
        lb0.Text = vstrIME_FIRME
        T1.Text = vSifBlag
        BOJA = Me.BackColor
        cmdStampa.Enabled = False
        cmdIspravka.Enabled = False
        cmdNov.Enabled = False
    End Sub
    Private Sub frmGkNalogBlagajna_Activated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        NazivForme = Me
        vTabela = "GkBlagajna"
        vTabelaP = "GkBlagajna"
        IdiNaTxt = T7
        PosTxt = T10
        If vIspravkaGrid Then
            T0.Text = vlngSIFRA_FIRME
            lb0.Text = vstrIME_FIRME
            T5.Text = vBrojNaloga
            T6.Text = vBrojDokumenta
            PredlozenBroj = 0
            strSifra_cit = vSifBlag
            BlagajnaCit()
            lblNaziv.Text = strNaziv_cit
            CitajPromene()
            lblHELP.Text = TipkeUnos
            vintIndexTB = IdiNaTxt
            vIspravkaGrid = False
            UzmiDatum()
            If NajDatum > DateValue(DatKal1) Then
                cmdIspravka.Enabled = False
                Me.BackColor = Color.PaleGoldenrod
            End If
        End If
        vintIndexTB.Focus()
    End Sub
    ''' <summary>
    ''' Every field's KeyDown comes here, and the control's Name picks the case. Enter validates the
    ''' field and moves on only when the value passes, so an invalid value leaves focus in place.
    ''' Paging keys move through myTable1. Function keys switch mode, search, delete or open
    ''' pickers.
    ''' </summary>
    Private Sub T1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles T1.KeyDown, T2.KeyDown, T3.KeyDown, T4.KeyDown, T5.KeyDown, T6.KeyDown, T7.KeyDown, T8.KeyDown, T9.KeyDown, T10.KeyDown
        StojiNaTB = sender
        ImePolja = StojiNaTB.Name
        Select Case e.KeyCode
            Case Keys.Enter
                Select Case ImePolja
                    Case "T1"
                        ' A desk code that is zero or not numeric is ignored. A known code is
                        ' stored in vSifBlag, and UzmiDatum then fills the header labels and
                        ' proposes the latest stored date.
                        If Val(StojiNaTB.Text) = 0 Then Exit Sub
                        strSifra_cit = StojiNaTB.Text
                        BlagajnaCit()
                        lblNaziv.Text = strNaziv_cit
                        If booPostoji_cit Then
                            vSifBlag = CInt(Val(T1.Text))
                            UzmiDatum()
                            Skok(StojiNaTB)
                            StojiNaTB.Name = "T2"
                            T1_Enter(StojiNaTB, e)
                        Else
                            StojiNaTB.Focus()
                        End If

                    Case "T2" ' DATUM
                        ' Day and month get range checks only. The full check comes at T4, where
                        ' IsDate rejects combinations such as day 31 in a 30-day month.
                        If Val(StojiNaTB.Text) < 1 Or Val(StojiNaTB.Text) > 31 Then Exit Sub
                        Skok(StojiNaTB)

                    Case "T3" ' DATUM
                        If Val(StojiNaTB.Text) < 1 Or Val(StojiNaTB.Text) > 12 Then Exit Sub
                        Skok(StojiNaTB)

                    Case "T4" ' DATUM
                        ' The date text is built month/day/year. With T2=5 and T3=3 it becomes
                        ' "3/5/" followed by the year. NajveciNalog and UPISI reuse this text
                        ' later.
                        DatKal1 = T3.Text & "/" & T2.Text & "/" & T4.Text
                        If Not IsDate(DatKal1) Then Exit Sub
                        ' Future dates and dates before NajDatum are both refused, so entries for
                        ' a desk are kept in date order.
                        If DateValue(DatKal1) > Today Then Exit Sub
                        If DateValue(DatKal1) < NajDatum Then
                            MsgBox("Datum nije u redosledu", vbOKOnly, "Obavestenje")
                            Exit Sub
                        End If
                        ' In new-entry mode the proposed order number in lbl7 depends on the date,
                        ' so it is recomputed here after each accepted date.
                        If Not vbooIspravka Then NajveciNalog()
                        Skok(StojiNaTB)

                    Case "T5"
                        ' Only 1 or 2 is accepted. NajvecaBla then proposes the next free document
                        ' number for that desk and kind.
                        If Val(StojiNaTB.Text) <> 1 And Val(StojiNaTB.Text) <> 2 Then Exit Sub
                        If Val(StojiNaTB.Text) = 1 Then lbl8.Text = "NAPLATI" Else lbl8.Text = "ISPLATI"
                        NajvecaBla()
                        Skok(StojiNaTB)
                    Case "T6"
                        If Not IsNumeric(Val(T1.Text)) Then Exit Sub
                        vbooPostoji = False
                        ' A positive number loads any existing rows. If rows are found,
                        ' CitajPromene moves focus to the description field itself. Otherwise the
                        ' number is treated as a new document and focus moves on.
                        If Val(StojiNaTB.Text) > 0 Then
                            CitajPromene()
                            cmdNov.Enabled = True
                            If Not vbooPostoji Then Skok(StojiNaTB)
                        Else
                            StojiNaTB.Text = ""
                        End If

                    Case "T7"
                        If Len(StojiNaTB.Text) <> 0 Then Skok(StojiNaTB)
                    Case "T8"
                        ' An amount of zero or less is refused and focus stays on the field.
                        If Val(StojiNaTB.Text) <= 0 Then Exit Sub
                        If Val(StojiNaTB.Text) > 0 Then
                            Izgled(StojiNaTB.Name, 2)
                            Duguje = 0
                            Potrazuje = 0
                            ' Kind 1 books the amount as a debit (Duguje) and kind 2 as a credit
                            ' (Potrazuje). The other side stays zero.
                            If Val(T5.Text) = 1 Then Duguje = Val(StojiNaTB.Text) Else Potrazuje = Val(StojiNaTB.Text)
                            StanjeBlagajne()
                            ' When editing, the shown row's original amount is taken out of the
                            ' balance first. For example, Saldo 100 and an edited payment row with
                            ' Cpot 30 give Razlika 130. A new payment of 50 then leaves 80 and is
                            ' accepted.
                            Razlika = Saldo
                            If vbooIspravka Then
                                If Val(T5.Text) = 1 Then Razlika = Saldo - Cdug
                                If Val(T5.Text) = 2 Then Razlika = Saldo + Cpot
                            End If
                            If Razlika + Duguje - Potrazuje < 0 Then
                                MsgBox("Blagajna u minusu " & Razlika + Duguje - Potrazuje, vbOKOnly, "Obavestenje")
                                Exit Sub
                            End If
                        End If
                        Skok(StojiNaTB)
                    Case "T9"
                        If Len(StojiNaTB.Text) > 0 Then Skok(StojiNaTB)
                    Case "T10"
                        ' Enter on the last field saves the row.
                        UPISI()
                    Case Else
                        Skok(StojiNaTB)
                End Select

            ' Escape on the first field closes the form. In edit mode it also closes from T6. From
            ' T7 there is no step back, because the document keys are locked once rows are shown.
            Case Keys.Escape  'ESC
                Select Case ImePolja
                    Case "T1"
                        Me.Close()
                    Case "T6"
                        If vbooIspravka Then
                            Me.Close()
                        Else
                            Nazad(StojiNaTB)
                        End If
                    Case "T7"
                        MsgBox("Nema nazad", MsgBoxStyle.Information, "Obavestenje")
                    Case Else
                        Nazad(StojiNaTB)
                End Select

            Case Keys.PageUp ' NA PRETHODNI
                ' Paging works only after a document has loaded. The bounds checks keep TekuciRed
                ' within 0 to BrojRedova-1.
                If Not vbooPostoji Then Exit Sub
                If TekuciRed - 1 < 0 Then Exit Sub
                TekuciRed = TekuciRed - 1
                Red1 = myTable1.Rows(TekuciRed)
                ' KontoStari keeps the shown row's account.
                KontoStari = Red1.Item("Konto")
                PrikaziZapis(0)
                T1_Enter(StojiNaTB, e)

            Case Keys.PageDown  ' NA SLEDECI
                If Not vbooPostoji Then Exit Sub
                If TekuciRed + 1 >= BrojRedova Then Exit Sub
                TekuciRed = TekuciRed + 1
                Red1 = myTable1.Rows(TekuciRed)
                If Not vbooIspravka Then
                    If TekuciRed >= BrojRedova Then
                        BrisiFormu(7)
                        vintIndexTB.Enabled = False
                        IdiNaTxt.Enabled = True
                        IdiNaTxt.Focus()
                        Exit Sub
                    End If
                End If
                PrikaziZapis(0)
                T1_Enter(StojiNaTB, e)

            Case Keys.Home  ' NA PRVI
                If Not vbooPostoji Then Exit Sub
                If TekuciRed < 0 Then Exit Sub
                TekuciRed = 0
                Red1 = myTable1.Rows(TekuciRed)
                If TekuciRed >= BrojRedova Then Exit Sub
                PrikaziZapis(0)
                T1_Enter(StojiNaTB, e)

            Case Keys.End  ' NA POSLEDNJI
                If Not vbooPostoji Then Exit Sub
                If TekuciRed < 0 Then Exit Sub
                TekuciRed = BrojRedova - 1
                Red1 = myTable1.Rows(TekuciRed)
                If TekuciRed >= BrojRedova Then Exit Sub
                PrikaziZapis(0)
                T1_Enter(StojiNaTB, e)

            Case Keys.F1 ' HELP
                ImePolja = StojiNaTB.Name
                If ImePolja >= "T1" And ImePolja <= PosTex Then

                End If

            Case Keys.F2 ' NALAZENJE
                vintIndexTB = StojiNaTB
                TRAZI(e)

            Case Keys.F5 ' ZOVI SNIMANJE
                Unos()
                vintIndexTB.Focus()
            ' F6 enters edit mode and shows the document's last row. F5 returns to new-entry mode.
            Case Keys.F6 ' ISPRAVKA DOKUMENTA
                Ispravka()
                vintIndexTB.Focus()
            Case Keys.F8 ' izbor iz mata
                vintIndexTB = StojiNaTB
                Select Case ImePolja
                    Case "T1"
                        frmMatBlagajni.ShowDialog()
                    Case "T9"
                        frmMatKonto.ShowDialog()
                End Select
                vintIndexTB.Focus()

            Case Keys.F10
                MsgBox("Taster F10 za sada nema funkciju !", MsgBoxStyle.Information, "Obavestenje")

            Case Keys.F11 ' BRISANJE ZAPISA
                ' F11 deletes only when a document is loaded. BrisiZapis adds its own mode and
                ' balance checks.
                If vbooPostoji Then BrisiZapis() Else MsgBox("Nalog blagajne ne postoji!", MsgBoxStyle.Information, "Brisanje naloga blagajne")

            Case Keys.F12
                ImePolja = StojiNaTB.Name
                If ImePolja >= "T1" And ImePolja <= PosTex Then

                End If

        End Select
    End Sub
    ''' <summary>
    ''' Loads every row of the document given by T1, T5 and T6, ordered by RB. The key values pass
    ''' through CInt(Val()), so only integers reach the SQL text. TekuciRed ends on the last row.
    ''' </summary>
    Private Sub CitajPromene()
        gSQL = "SELECT * FROM GkBlagajna WHERE Firma =" & vlngSIFRA_FIRME & " AND Sifra =" & CInt(Val(T1.Text)) & " AND NaplataIsplata =" & CInt(Val(T5.Text)) & " AND BrojDokumenta =" & CInt(Val(T6.Text)) & " ORDER BY RB"
        CitajTabelu1(myTable1, gSQL, " ")
        BrojRedova = BrojRedovaW1
        TekuciRed = BrojRedova - 1
        If BrojRedova < 1 Then
            vbooPostoji = False
        Else
            vbooPostoji = True
            ' If rows exist for the number this form proposed itself, another entry has already
            ' used it since it was proposed. The user is sent back to T1 to start again.
            If Val(T6.Text) = PredlozenBroj Then
                MsgBox("Ovaj broj dokumenta je vec neko zauzeo  !", MsgBoxStyle.Information, "Obavestenje")
                T6.Enabled = False
                T1.Enabled = True
                T1.Focus()
                Exit Sub
            End If
            Red1 = myTable1.Rows(TekuciRed)
            cmdNov.Enabled = True
            cmdIspravka.Enabled = True
            cmdStampa.Enabled = True
            ' Mode 1 shows only the header fields and clears the line fields, ready for a new line
            ' on this document.
            PrikaziZapis(1)
            StojiNaTB.Enabled = False
            IdiNaTxt.Enabled = True
            IdiNaTxt.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Copies Red1 into the form. Header labels and date fields are filled only in new-entry mode.
    ''' q=0 also fills the line fields, and q=1 clears them. Cdug and Cpot are reset and then set
    ''' from the shown row, so the balance checks can subtract its original amount. Any read error
    ''' closes the form.
    ''' </summary>
    Private Sub PrikaziZapis(ByVal q As Integer)
        Dim rst As DataRow
        If Not vbooPostoji Then Exit Sub
        Cdug = 0
        Cpot = 0
        Try
            rst = Red1
            If Not vbooIspravka Then
                lbl4.Text = rst("Konto")
                lbl5.Text = rst("Pkonto")
                lbl6.Text = rst("Vd")
                lbl7.Text = rst("Nalog")
                ' DatKal1 is taken from the row so that a later save or date check uses this row's
                ' date.
                danmesgod(rst.Item("DatDokumenta"), dd, mm, gg)
                DatKal1 = rst("DatDokumenta")
                T2.Text = dd
                T3.Text = mm
                T4.Text = gg
            End If
            If q = 0 Then
                T7.Text = rst("Opis")
                If rst("NaplataIsplata") = 1 Then
                    Cdug = rst("Dug")
                    T8.Text = rst("Dug")
                    Izgled(T8.Name, 2)
                Else
                    Cpot = rst("Pot")
                    T8.Text = rst("Pot")
                    Izgled(T8.Name, 2)
                End If
                T9.Text = rst("KontoS")
                strIndikator_cit = ""
                strSifra_cit = T9.Text
                ' KontoCit reads the name of the account in T9 for lbl9.
                KontoCit()
                lbl9.Text = strNaziv_cit
                T10.Text = rst("PkontoS")
            Else
                T7.Text = ""
                T8.Text = ""
                T9.Text = ""
                T10.Text = ""
            End If
            rst = Nothing
        Catch ex As Exception
            MessageBox.Show(ex.Message, "GRESKA", MessageBoxButtons.OK, _
                  MessageBoxIcon.Error, MessageBoxDefaultButton.Button3)
            Me.Close()
        Finally
        End Try
        ' The row count label and the grid are refreshed even when nothing was shown.
        LabelRK.Text = BrojRedova
        NalogGrid()
    End Sub
    Private Sub UPISI()
        ' Edit mode needs loaded rows to have a row to overwrite.
        If vbooIspravka And Not vbooPostoji Then
            MsgBox("Promenite MOD F5/F6 !", MsgBoxStyle.Information, "Upisivanje stavke")
            Exit Sub
        End If
        ' The date is checked again here because DatKal1 may have come from a loaded row rather
        ' than from the T4 check. A failing date closes the form.
        If DateValue(DatKal1) < NajDatum Then
            MsgBox("Datum nije u redosledu", vbOKOnly, "Obavestenje")
            Me.Close()
            Exit Sub
        End If
        UpisiZapis()
        PosTxt.Enabled = False
        IdiNaTxt.Enabled = True
        IdiNaTxt.Focus()
        ' In new-entry mode the line fields are cleared so the next line of the same document can
        ' be typed.
        If Not vbooIspravka Then
            BrisiFormu(7)
            lbl9.Text = ""
        End If
    End Sub
    ''' <summary>
    ''' In new-entry mode, builds a fresh row with the document keys and an RB of one more than the
    ''' stored maximum. In edit mode, overwrites Red1 in place. The adapter then writes the table
    ''' either way.
    ''' </summary>
    Private Sub UpisiZapis()

        Dim rst1 As DataRow
        If Not vbooIspravka Then Red1 = myTable1.NewRow()
        rst1 = Red1
        If Not vbooIspravka Then
            rst1("Firma") = vlngSIFRA_FIRME
            rst1("Sifra") = Val(T1.Text)
            rst1("NaplataIsplata") = Val(T5.Text)
            rst1("BrojDokumenta") = Val(T6.Text)
            NajvecaBlaRB()
            rst1("RB") = NajRB
            cmdIspravka.Enabled = True
            cmdStampa.Enabled = True
        End If
        ' The text columns are written with a trailing space appended. KontoS and PkontoS get an
        ' empty string appended instead.
        rst1("Konto") = lbl4.Text & " "
        rst1("Pkonto") = lbl5.Text & " "
        rst1("Vd") = Val(lbl6.Text)
        rst1("Nalog") = Val(lbl7.Text)
        rst1("DatDokumenta") = DateValue(DatKal1)
        rst1("Opis") = T7.Text & " "
        ' Dug and Pot hold the values set when T8 was last confirmed with Enter. One of the two is
        ' zero.
        rst1("Dug") = Duguje
        rst1("Pot") = Potrazuje
        rst1("KontoS") = T9.Text & ""
        rst1("PkontoS") = T10.Text & ""
        rst1 = Nothing
        ' Only a new row is added to the table and counted. It becomes the current row.
        If Not vbooIspravka Then
            myTable1.Rows.Add(Red1)
            BrojRedova = BrojRedova + 1
            TekuciRed = TekuciRed + 1
        End If
        ' Update sends the added or modified row to the database.
        myAdapter1.Update(myTable1)
        LabelRK.Text = BrojRedova
        vbooPostoji = True
        NalogGrid()
    End Sub

    ''' <summary>
    ''' Deletes the shown row, but only in edit mode with a loaded document. Its effect is first
    ''' removed from the balance. For example, with Saldo 20, deleting a collection row with Cdug 50
    ''' gives Razlika -30, so the delete is refused.
    ''' </summary>
    Private Sub BrisiZapis()
        Dim i As Short
        If vbooIspravka And vbooPostoji Then
            StanjeBlagajne()
            Razlika = Saldo
            If vbooIspravka Then
                If Val(T5.Text) = 1 Then Razlika = Saldo - Cdug
                If Val(T5.Text) = 2 Then Razlika = Saldo + Cpot
            End If
            If Razlika < 0 Then
                MsgBox("Blagajna u minusu " & Razlika, MsgBoxStyle.OkOnly, "Obavestenje")
                Exit Sub
            End If
            ' Delete only marks the row. The following Update removes it from the database and
            ' from myTable1.
            Red1.Delete()
            myAdapter1.Update(myTable1)
            BrojRedova = BrojRedova - 1
            ' When the last row is gone, the form returns to new-entry mode with an empty document
            ' and focus on T1.
            If BrojRedova = 0 Then
                BrisiFormu(1)
                Unos()
                cmdStampa.Enabled = False
                cmdIspravka.Enabled = False
                cmdNov.Enabled = False
                StojiNaTB.Enabled = False
                T1.Enabled = True
                T1.Focus()
                Exit Sub
            End If
            ' The previous row is shown, or the first if the deleted row was row 0.
            TekuciRed = TekuciRed - 1
            If TekuciRed < 0 Then TekuciRed = 0
            Red1 = myTable1.Rows(TekuciRed)
            KontoStari = Red1.Item("Konto")
            PrikaziZapis(0)
            Exit Sub
        End If
        If Not vbooIspravka Then
            MsgBox("Predjite u MOD ZA ISPRAVKU I BRISANJE. Pritisnite F6 !", MsgBoxStyle.Information, "Brisanje stavke")
            Exit Sub
        End If
        If Not vbooPostoji Then
            MsgBox("Dokument (STAVKA) ne postoji !", MsgBoxStyle.Information, "Brisanje stavke")
            Exit Sub
        End If
    End Sub

    Private Sub NalogGrid()
        DataGridView1.DataSource = myTable1
        DataGridView1.ClearSelection()
        KontoCit()
    End Sub

    ''' <summary>
    ''' Filters typed characters by field. T1–T6 and T9 take digits only, and T8 also takes minus
    ''' and dot. ImePolja is set in KeyDown, which fires before KeyPress, so it names the current
    ''' field. Backspace always passes.
    ''' </summary>
    Private Sub T1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles T1.KeyPress, T2.KeyPress, T3.KeyPress, T4.KeyPress, T5.KeyPress, T6.KeyPress, T7.KeyPress, T8.KeyPress, T9.KeyPress, T10.KeyPress
        If e.KeyChar = ChrW(Keys.Back) Then Exit Sub '  OMOGUCEN ENTER
        If e.KeyChar = "[" Then ' ZABRANJEN ENTER U COMBO KUTIJI
            e.KeyChar = Chr(0)
        End If
        If ImePolja = "T1" Or ImePolja = "T2" Or ImePolja = "T3" Or ImePolja = "T4" Or ImePolja = "T5" Or ImePolja = "T6" Or ImePolja = "T9" Then
            strCeliBrojevi = "0123456789"
            If InStr(strCeliBrojevi, e.KeyChar) = 0 Then e.KeyChar = Chr(0)
        End If
        If ImePolja = "T8" Then
            strCeliBrojevi = "-.0123456789"
            If InStr(strCeliBrojevi, e.KeyChar) = 0 Then e.KeyChar = Chr(0)
        End If
    End Sub

    ''' <summary>
    ''' Highlights the entered field and selects its text so typing replaces it. StojiNaTB follows
    ''' focus, and the other handlers act on it.
    ''' </summary>
    Private Sub T1_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles T1.Enter, T2.Enter, T3.Enter, T4.Enter, T5.Enter, T6.Enter, T7.Enter, T8.Enter, T9.Enter, T10.Enter
        StojiNaTB = sender
        StojiNaTB.Select(0, Len(StojiNaTB.Text))
        StojiNaTB.BackColor = Color.Yellow
        StojiNaTB.Focus()
    End Sub
    Private Sub T1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles T1.Leave, T2.Leave, T3.Leave, T4.Leave, T5.Leave, T6.Leave, T7.Leave, T8.Leave, T9.Leave, T10.Leave
        ' vintIndexTB remembers the field just left, so mode switches and pickers can return
        ' focus.
        StojiNaTB.BackColor = Color.White
        vintIndexTB = StojiNaTB
    End Sub

    Private Sub cmdIspravka_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdIspravka.Click
        Ispravka()
    End Sub
    ''' <summary>
    ''' Edit mode needs a loaded document. It starts on the last row, and the document keys are
    ''' disabled so only the line fields can change.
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
        lblHELP.Text = TipkeIspravka
        Me.BackColor = Color.PaleGoldenrod
        If vbooPostoji Then
            TekuciRed = BrojRedova - 1
            Red1 = myTable1.Rows(TekuciRed)
            PrikaziZapis(0)
        End If
        StojiNaTB.BackColor = Color.White
        StojiNaTB.Enabled = False
        IdiNaTxt.Enabled = True
        IdiNaTxt.Focus()
    End Sub

    Private Sub cmdUnos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdUnos.Click
        Unos()
    End Sub
    ''' <summary>
    ''' Leaves edit mode and restores the saved back color. BrisiFormu(7) clears the line fields
    ''' while keeping the loaded document.
    ''' </summary>
    Private Sub Unos()
        vbooIspravka = False
        cmdIspravka.Enabled = True
        cmdUnos.Enabled = False
        lblHELP.Text = TipkeUnos
        Me.BackColor = BOJA
        BrisiFormu(7)
        vintIndexTB.Enabled = False
        IdiNaTxt.Enabled = True
        IdiNaTxt.Focus()
    End Sub
    ''' <summary>
    ''' Fully resets the form for another document. NajvecaBla proposes a number from the T1 and T5
    ''' values still present.
    ''' </summary>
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
        BrisiFormu(1)
        lbl9.Text = ""
        T1.Enabled = True
        T1.Focus()
        vintIndexTB.Enabled = False
        NajvecaBla()
    End Sub
    ''' <summary>
    ''' The print form reads its document through shared variables. vBrojNaloga is given the kind
    ''' from T5.
    ''' </summary>
    Private Sub cmdStampa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdStampa.Click
        StampaIzGrida = False
        DugmeUGridu = True
        vBrojDokumenta = CInt(Val(T6.Text))
        vBrojNaloga = CInt(Val(T5.Text))
        vSifBlag = CInt(Val(T1.Text))
        frmGkBlaNalog.ShowDialog()
        StojiNaTB.Enabled = False
        T7.Enabled = True
        T7.Focus()
    End Sub
    Private Sub T7_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles T9.MouseDoubleClick, T1.MouseDoubleClick
        vintIndexTB = StojiNaTB
        StojiNaTB = sender
        ImePolja = StojiNaTB.Name
        TRAZI(e)
    End Sub
    ''' <summary>
    ''' Opens the shared picker with a query and ordering chosen by field. A selected code replaces
    ''' the field's text. The desk search uses the firm code as FirmaDod, and the account search
    ''' uses a fixed value.
    ''' </summary>
    Private Sub TRAZI(ByVal e As System.EventArgs)
        Select Case ImePolja
            Case "T1"
                IzabranaSifra = ""
                strRedosled = "Naziv"
                FirmaDod = vlngSIFRA_FIRME
                strSQL = "SELECT Sifra, Naziv FROM MatBlagajna"
                frmGridF2.ShowDialog()
                If Len(IzabranaSifra) > 0 Then StojiNaTB.Text = IzabranaSifra
                T1_Enter(StojiNaTB, e)

            Case "T9"
                IzabranaSifra = ""
                strRedosled = "Naziv"
                FirmaDod = 99999999
                strSQL = "SELECT Sifra, Naziv FROM MatKonto"
                frmGridF2.ShowDialog()
                If Len(IzabranaSifra) > 0 Then StojiNaTB.Text = IzabranaSifra
                T1_Enter(StojiNaTB, e)
        End Select
    End Sub
    Private Sub cmdKraj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdKraj.Click
        Me.Close()
    End Sub
    Private Sub frmGkNalogBlagajna_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        CloseMinForma(Me)
        Me.Close()
        Me.Dispose()

    End Sub
    Private Sub DataGridView1_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellDoubleClick
        ' Grid picks work only in edit mode. The clicked grid row is mapped back to its table row
        ' through DataBoundItem, so the right row is found even after the grid is sorted.
        If Not vbooIspravka Or Not vbooPostoji Then Exit Sub
        inde = 0
        inde = e.RowIndex
        If inde < 0 Then Exit Sub
        inde = myTable1.Rows.IndexOf(CType(DataGridView1.Rows(inde).DataBoundItem, DataRowView).Row)
        Red1 = myTable1.Rows(inde)
        PrikaziZapis(0)
        TekuciRed = inde
        StojiNaTB.Focus()
    End Sub
    ''' <summary>
    ''' Proposes the next document number as MAX+1 for the desk and kind, or 1 when none exist. A
    ''' stored maximum of 14 gives 15. PredlozenBroj keeps the proposal for the check in
    ''' CitajPromene.
    ''' </summary>
    Private Sub NajvecaBla()
        Dim myTable As New DataTable

        Dim rstW As DataRow
        strSQL = "SELECT MAX(BrojDokumenta) AS [NajvecaSifra] FROM " & vTabela & " WHERE Firma= " & vlngSIFRA_FIRME & " AND Sifra= " & Val(T1.Text) & " AND NaplataIsplata= " & Val(T5.Text)
        CitajTabelu(myTable, strSQL, " ")
        rstW = RedW
        If IsDBNull(rstW.Item("NajvecaSifra")) Then
            T6.Text = 1
            PredlozenBroj = 1
        Else
            T6.Text = rstW.Item("NajvecaSifra") + 1
            PredlozenBroj = (rstW.Item("NajvecaSifra") + 1)
        End If

    End Sub
    ''' <summary>
    ''' Computes NajRB, the next line number within the document: MAX(RB)+1, or 1 for the first
    ''' line.
    ''' </summary>
    Private Sub NajvecaBlaRB()
        Dim myTable As New DataTable

        Dim rstW As DataRow
        strSQL = "SELECT MAX(RB) AS [NajveciRB] FROM " & vTabela & " WHERE Firma= " & vlngSIFRA_FIRME & " AND Sifra= " & Val(T1.Text) & " AND NaplataIsplata= " & Val(T5.Text) & " AND BrojDokumenta= " & Val(T6.Text)
        CitajTabelu(myTable, strSQL, " ")
        rstW = RedW
        If IsDBNull(rstW.Item("NajveciRB")) Then
            NajRB = 1
        Else
            NajRB = rstW.Item("NajveciRB") + 1
        End If

    End Sub
    ''' <summary>
    ''' Sets lbl7 to one more than the largest order number on entries dated before DatKal1, or 1
    ''' when there are none. The date goes between # signs in the month/day/year form built at T4.
    ''' </summary>
    Private Sub NajveciNalog()

        Dim myTable As New DataTable

        Dim rstW As DataRow
        strSQL = "SELECT MAX(Nalog) AS [NajveciNalog] FROM " & vTabela & " WHERE Firma= " & vlngSIFRA_FIRME & " AND Sifra= " & Val(T1.Text) & " AND DatDokumenta < #" & DatKal1 & "#"
        CitajTabelu(myTable, strSQL, " ")
        rstW = RedW
        If IsDBNull(rstW.Item("NajveciNalog")) Then
            lbl7.Text = 1
        Else
            lbl7.Text = rstW.Item("NajveciNalog") + 1

        End If
    End Sub
    ''' <summary>
    ''' Sums every entry of the desk across all documents and both kinds. Saldo is total debit minus
    ''' total credit, so Dug 500 and Pot 380 give 120. An empty sum gives 0.
    ''' </summary>
    Private Sub StanjeBlagajne()

        Dim myTable As New DataTable

        Dim rstW As DataRow
        strSQL = "SELECT SUM(Dug) AS [Duguje], SUM(Pot) AS [Potrazuje] FROM " & vTabela & " WHERE Firma= " & vlngSIFRA_FIRME & " AND Sifra= " & Val(T1.Text)
        CitajTabelu(myTable, strSQL, " ")
        rstW = RedW
        If IsDBNull(rstW.Item("Duguje")) Then
            Saldo = 0
        Else
            Saldo = rstW.Item("Duguje") - rstW.Item("Potrazuje")
        End If


    End Sub
    ''' <summary>
    ''' Fills the header labels from the shared desk values and sets the date fields to the latest
    ''' stored date as a starting proposal.
    ''' </summary>
    Private Sub UzmiDatum()
        lbl4.Text = Konto_bla
        lbl5.Text = PKonto_bla
        lbl6.Text = VdBlagajna
        NajveciDatum()
        danmesgod(NajDatum, dd, mm, gg)
        T2.Text = dd
        T3.Text = mm
        T4.Text = gg
        If Val(T5.Text) = 1 Then lbl8.Text = "NAPLATI" Else lbl8.Text = "ISPLATI"
    End Sub
    ''' <summary>
    ''' With no entries for the desk, NajDatum becomes the first day of the year in vlngGODINA. This
    ''' keeps the date-order checks working on an empty desk.
    ''' </summary>
    Private Sub NajveciDatum()

        Dim myTable As New DataTable

        Dim rstW As DataRow
        strSQL = "SELECT MAX(DatDokumenta) AS [NajveciDatum] FROM " & vTabela & " WHERE Firma= " & vlngSIFRA_FIRME & " AND Sifra= " & Val(T1.Text)
        CitajTabelu(myTable, strSQL, " ")
        rstW = RedW
        If IsDBNull(rstW.Item("NajveciDatum")) Then
            NajDatum = "01/01/" & vlngGODINA
        Else
            NajDatum = rstW.Item("NajveciDatum")
        End If
    End Sub
    Private Sub ResizeMinMax(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        MinMaxForma(Me)
    End Sub

End Class
