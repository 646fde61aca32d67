' Maintains exchange-rate records keyed by currency code and date, entered one field at a time
' from the keyboard. Day, month and year go into T1–T3 and are joined into DatKal1, and T4 takes
' the currency code, which is checked and then used to load any matching record. T5–T8 take the
' remaining values, and Enter on T8 saves through UpisiZapis. F11 deletes the loaded record
' through BrisiZapis. The shared myTable1, Red1 and vbooZapisPostoji carry the loaded record from
' PrikaziZapis to the save and delete steps, so those steps rely on it having run first for the
' same code and date.
Option Explicit On

Public Class frmKurs
    ''' <summary>
    ''' DatKal1 holds the date text built from T1–T3 and is reused by the lookup and the save.
    ''' vbooZapisPostoji tells UpisiZapis whether to edit Red1 or add a new row.
    ''' </summary>
    Dim DatKal1 As String, myTable1 As New DataTable, Red1 As DataRow, BrojRedova As Integer
    Dim gSQL As String, vbooZapisPostoji As Boolean
    Private Sub frmKurs_Activated(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Activated
        NazivForme = Me
    End Sub
    Private Sub frmKurs_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        NazivForme = Me
        vTabelaP = "Kurs"
        ' Shows the highest Kb in lbl21 as soon as the form opens.
        NajvecaSifra()
    End Sub
    Private Sub T1_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles T3.KeyDown, T2.KeyDown, T1.KeyDown, T4.KeyDown, T5.KeyDown, T6.KeyDown, T7.KeyDown, T8.KeyDown
        StojiNaTB = CType(sender, TextBox)
        ImePolja = StojiNaTB.Name
        Select Case e.KeyCode
            Case Keys.Enter
                Select Case ImePolja
                    Case "T1"
                        ' Val of empty or non-numeric text is 0, so it fails the 1–31 range and
                        ' focus stays on the day field.
                        If Val(StojiNaTB.Text) < 1 Or Val(StojiNaTB.Text) > 31 Then Exit Sub
                        Skok(StojiNaTB)
                    Case "T2"
                        If Val(StojiNaTB.Text) < 1 Or Val(StojiNaTB.Text) > 12 Then Exit Sub
                        Skok(StojiNaTB)
                    Case "T3"
                        ' The date is joined as month/day/year. For example, day 5, month 3 and
                        ' year 2024 give "3/5/2024". IsDate then decides validity, and a date
                        ' after today is refused.
                        DatKal1 = T2.Text & "/" & T1.Text & "/" & T3.Text
                        If Not IsDate(DatKal1) Then Exit Sub
                        If DateValue(DatKal1) > Today Then Exit Sub
                        Skok(StojiNaTB)
                    Case "T4"
                        ' Codes longer than five characters are rejected before the currency
                        ' lookup runs.
                        If StojiNaTB.Text = "" Or Len(StojiNaTB.Text) > 5 Then
                            StojiNaTB.Focus()
                            Exit Sub
                        End If
                        strSifra_cit = StojiNaTB.Text : ValutaCit()
                        lblNaziv.Text = strNaziv_cit : lblVaziZa.Text = strIndikator_cit

                        ' Focus only moves on when the currency was found. The lookup either loads
                        ' an existing rate or clears the fields for a new one.
                        If booPostoji_cit Then PrikaziZapis(CInt(Val(StojiNaTB.Text)), DatKal1) : Skok(StojiNaTB)
                    Case "T5"
                        If StojiNaTB.Text = "" Then StojiNaTB.Focus() : Exit Sub
                        Skok(StojiNaTB)
                    Case "T6"
                        If StojiNaTB.Text = "" Then StojiNaTB.Focus() : Exit Sub
                        Skok(StojiNaTB)
                    Case "T7"
                        If StojiNaTB.Text = "" Then StojiNaTB.Focus() : Exit Sub
                        Skok(StojiNaTB)
                    Case "T8"
                        If StojiNaTB.Text = "" Then StojiNaTB.Focus() : Exit Sub
                        If Not (IsNumeric(T6.Text) And IsNumeric(T7.Text) And IsNumeric(T8.Text)) Then StojiNaTB.Focus() : Exit Sub
                        ' After the last field is accepted, the form returns to the day field for
                        ' the next entry.
                        T8.Enabled = False : T1.Enabled = True : T1.Focus()
                        UpisiZapis()
                        BrisiFormu("0") : lblNaziv.Text = "" : lblVaziZa.Text = ""
                    Case Else
                        Skok(StojiNaTB)
                End Select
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
                    Case Else
                End Select
            Case Keys.F2
                vintIndexTB = StojiNaTB
                TRAZI(e)
            Case Keys.F8
                vintIndexTB = StojiNaTB
                Select Case ImePolja
                    Case "T4"
                        frmMatValute.ShowDialog()
                    Case Else
                End Select

            Case Keys.F10
                MsgBox("Taster F10 za sada nema funkciju !", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Obavestenje")
            Case Keys.F11
                Select Case ImePolja
                    Case "T2", "T3", "T4", "T5"
                        ' Deletion needs a record loaded by PrikaziZapis. If the user answers No
                        ' in BrisiZapis, the flag stays True and the form is left as it was.
                        If vbooZapisPostoji Then
                            BrisiZapis()
                            If Not vbooZapisPostoji Then
                                BrisiFormu(0) : lblNaziv.Text = "" : lblVaziZa.Text = ""
                                StojiNaTB.Enabled = False : T1.Enabled = True : T1.Focus()
                            End If
                        Else
                            MsgBox("Kurs ne postoji!", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Brisanje kursa")
                        End If
                End Select
            Case Keys.F12
                Select Case ImePolja
                    ' ImePolja always equals StojiNaTB.Name, so F12 closes the form from any of
                    ' the eight fields.
                    Case StojiNaTB.Name
                        cmdKraj_Click(cmdKraj, New System.EventArgs())
                End Select
            Case Else
        End Select
    End Sub
    Private Sub PrikaziZapis(ByRef vvarSifra As Long, ByRef Datum As String)
        ' The query matches on both code and date, so it returns the rate for that currency on
        ' that day.
        gSQL = "SELECT * FROM Kurs WHERE  Sifra = " & vvarSifra & " and Datum = #" & DatKal1 & "#"
        CitajTabelu(myTable1, gSQL, " ") : BrojRedova = BrojRedovaW
        ' No row means a new entry: the fields are cleared with BrisiFormu(4) and the flag tells
        ' UpisiZapis to add a row.
        If BrojRedova = 0 Then BrisiFormu(4) : vbooZapisPostoji = False : Exit Sub
        Red1 = RedW
        Try
            With Red1
                danmesgod(.Item("Datum"), dd, mm, gg)
                ' DatKal1 is replaced with the stored date so that a later save uses the database
                ' value.
                DatKal1 = .Item("Datum")
                T1.Text = dd
                T2.Text = mm : T3.Text = gg
                T4.Text = .Item("Sifra") : T5.Text = .Item("Kb")
                T6.Text = .Item("Kurs") : T7.Text = .Item("KursN") : T8.Text = .Item("KursP")
                vbooZapisPostoji = True
            End With
        Catch ex As Exception
            ' Any error while filling the fields ends the form after showing the message.
            vIspravkaGrid = False
            MessageBox.Show(ex.Message, "GRESKA", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button3)
            Me.Close()
        Finally
        End Try
    End Sub
    Private Sub UpisiZapis()
        ' Datum and Sifra are set only on a new row, so saving never changes the key of an
        ' existing record.
        If Not vbooZapisPostoji Then
            Red1 = myTable1.NewRow
            Red1("Datum") = (DateValue(DatKal1))
            Red1("Sifra") = (CInt(Val(T4.Text)))
        End If
        With Red1
            .Item("Kb") = Val(T5.Text)
            ' CDec follows the current culture's decimal separator and throws on text that is not
            ' a number. Entry checks all three with IsNumeric before saving.
            .Item("Kurs") = CDec(T6.Text)
            .Item("KursN") = CDec(T7.Text)
            .Item("KursP") = CDec(T8.Text)
        End With
        If Not vbooZapisPostoji Then myTable1.Rows.Add(Red1)
        ' NajvecaSifra passes myTable1 to the read helper again for the MAX query. The flag is
        ' therefore reset, and the next entry starts from a fresh lookup.
        myAdapter.Update(myTable1) : NajvecaSifra()
        vbooZapisPostoji = False
    End Sub
    Private Sub BrisiZapis()
        Dim ODG As Int16
        If vbooZapisPostoji Then
            ' DefaultButton2 makes No the default answer, so pressing Enter does not delete.
            ODG = CShort(MsgBox("Da li ste sigurni ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2 + MsgBoxStyle.Critical, "Brisanje kursa"))
            If ODG = MsgBoxResult.No Then Exit Sub
            ' Row 0 is the record PrikaziZapis loaded into myTable1 for the current code and date.
            myTable1.Rows(0).Delete()
            myAdapter.Update(myTable1)
            NajvecaSifra()
            vbooZapisPostoji = False
        End If
    End Sub
    Private Sub T1_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles T1.KeyPress
        If CStr(e.KeyChar) = Chr(Keys.Back) Then
        ElseIf CStr(e.KeyChar) = Chr(&H8) Then
            Exit Sub
        Else
            ' Setting KeyChar to ChrW(0) discards the key. "[" is always dropped, and the day
            ' field accepts only digits.
            If CStr(e.KeyChar) = "[" Then e.KeyChar = ChrW(0)

            If ImePolja = "T1" Then
                strCeliBrojevi = "0123456789"
                If InStr(strCeliBrojevi, CStr(e.KeyChar)) = 0 Then e.KeyChar = ChrW(0)
            End If
        End If

    End Sub
    Private Sub T1_Enter(ByVal sender As Object, ByVal e As EventArgs) Handles T3.Enter, T2.Enter, T1.Enter, T4.Enter, T5.Enter, T6.Enter, T7.Enter, T8.Enter
        StojiNaTB = CType(sender, TextBox)
        ' Selecting the whole text lets typing replace the old value, and the yellow background
        ' marks the active field until Leave resets it.
        StojiNaTB.Select(0, Len(StojiNaTB.Text))
        StojiNaTB.BackColor = Color.Yellow
        StojiNaTB.Focus()
    End Sub
    Private Sub T1_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles T3.Leave, T2.Leave, T1.Leave, T4.Leave, T5.Leave, T6.Leave, T7.Leave, T8.Leave
        StojiNaTB.BackColor = Color.White
    End Sub

    Private Sub NajvecaSifra()
        ' MAX returns one row even when the table is empty, with a null value that is shown as "NE
        ' POSTOJI".
        strSQL = "SELECT MAX(Kb) AS [NajvecaSifra] FROM Kurs"
        CitajTabelu(myTable1, strSQL, " ") : BrojRedova = BrojRedovaW
        Red1 = RedW
        If IsDBNull(Red1.Item("NajvecaSifra")) Then
            lbl21.Text = "NE POSTOJI"
        Else
            lbl21.Text = CStr(Red1.Item("NajvecaSifra"))
        End If
    End Sub
    ''' <summary>
    ''' Double-clicking the code field opens the same currency picker as F2.
    ''' </summary>
    Private Sub T7_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles T4.MouseDoubleClick
        vintIndexTB = StojiNaTB
        StojiNaTB = CType(sender, TextBox)
        ImePolja = StojiNaTB.Name
        TRAZI(e)
    End Sub
    Private Sub TRAZI(ByVal e As EventArgs)
        Select Case ImePolja
            Case "T4"
                ' These shared values are set for the grid dialog. IzabranaSifra stays empty when
                ' nothing is picked, so the field keeps its text.
                IzabranaSifra = "" : strRedosled = "Naziv"
                FirmaDod = "" : strSQL = "SELECT Sifra, Naziv FROM MatValute "
                frmGridF2.ShowDialog()
                If Len(IzabranaSifra) > 0 Then StojiNaTB.Text = IzabranaSifra
                ' Calling the Enter handler again selects the text and restores the highlight
                ' after the dialog closes.
                T1_Enter(StojiNaTB, e)
            Case Else
        End Select
    End Sub
    Private Sub cmdStampaj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdStampaj.Click
        ' After the dialog, the current field is disabled and entry restarts at the day field.
        frmMatSif.ShowDialog() : StojiNaTB.Enabled = False : T1.Enabled = True : T1.Focus()
    End Sub
    Private Sub cmdKraj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdKraj.Click
        Me.Close()
    End Sub
    Private Sub frmKurs_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' The form is released from the shared form handling before it is disposed.
        CloseMinForma(Me) : Dispose()
    End Sub
    Private Sub ResizeMinMax(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Resize
        MinMaxForma(Me)
    End Sub
    Private Sub cmdWebKurs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdWebKurs.Click
        ' Opens the web page through the shell in the default browser.
        System.Diagnostics.Process.Start("http://www.kursna-lista.com/kursna-lista-nbs")
    End Sub
End Class
