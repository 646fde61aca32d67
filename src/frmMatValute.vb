''' <summary>
''' Maintains the MatValute table one row at a time through four text boxes, steered entirely by
''' keystrokes. Entering a code in T1 loads the matching row with PrikaziZapis, which sets
''' vbooZapisPostoji; Enter on T4 writes the fields back through UpisiZapis, and F11 deletes through
''' BrisiZapis after a confirmation. Every query reuses myTable1 and Red1, so NajvecaSifra, run
''' after load, save and delete, replaces whatever row was loaded with the MAX(Sifra) result shown
''' in lbl21. UpisiZapis and BrisiZapis work on the table and row that PrikaziZapis left there. F2
''' or a double-click on T1 picks a code from the modal frmGridF2 dialog.
''' </summary>
Public Class frmMatValute
    Dim myTable1 As New DataTable 'namerata tabela
    Dim Red1 As DataRow 'namerava red iz tabele
    Dim BrojRedova As Integer
    Dim gSQL As String
    ''' <summary>
    ''' True when the last PrikaziZapis found a row; it decides whether UpisiZapis updates or
    ''' inserts and whether F11 may delete.
    ''' </summary>
    Dim vbooZapisPostoji As Boolean

    Private Sub frmMatValute_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' Reset on every activation so the shared NazivForme points at whichever form is in front.
        NazivForme = Me
    End Sub

    Private Sub frmMatValute_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        NazivForme = Me
        vTabelaP = "MatValute"
        ' Fills lbl21 with the largest existing code as soon as the form opens.
        NajvecaSifra()
    End Sub

    Private Sub T1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles T1.KeyDown, T2.KeyDown, T3.KeyDown, T4.KeyDown
        StojiNaTB = sender
        ImePolja = StojiNaTB.Name
        Select Case e.KeyCode
            Case Keys.Enter
                Select Case ImePolja
                    Case "T1"
                        ' An empty code or one longer than five characters keeps focus on T1;
                        ' otherwise Val reads the leading digits, so "42" looks up Sifra 42 before
                        ' focus moves on.
                        If StojiNaTB.Text = "" Or Len(StojiNaTB.Text) > 5 Then
                            StojiNaTB.Focus()
                        Else
                            PrikaziZapis(CInt(Val(StojiNaTB.Text)))
                            Skok(StojiNaTB)
                        End If
                    Case "T2"
                        If StojiNaTB.Text = "" Then
                            StojiNaTB.Focus()
                        Else
                            Skok(StojiNaTB)
                        End If
                    Case "T3"
                        If StojiNaTB.Text = "" Then
                            StojiNaTB.Focus()
                        Else
                            Skok(StojiNaTB)
                        End If
                    Case "T4"
                        ' Enter on the last box saves: T4 is disabled and T1 re-enabled so that,
                        ' once BrisiFormu clears the fields, entry restarts at the code.
                        T4.Enabled = False
                        T1.Enabled = True
                        T1.Focus()
                        UpisiZapis()
                        BrisiFormu("0")
                    Case Else
                        Skok(StojiNaTB)
                End Select
            Case Keys.Escape
                'izlaz iz forme
                Select Case ImePolja
                    Case "T1"
                        Me.Close()
                    Case Else
                        'vratiti prethodni slog-zapis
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
            Case Keys.F10
                '------------
                'snimanje zapisa
                MsgBox("Taster F10 za sada nema funkciju !", MsgBoxStyle.Information, "Obavestenje")
            Case Keys.F11
                'brisanje zapisa
                Select Case ImePolja
                    Case "T2", "T3", "T4"
                        ' BrisiZapis clears the flag only when the user confirms, so the form is
                        ' cleared and T1 refocused only after a real delete.
                        If vbooZapisPostoji = True Then
                            BrisiZapis()
                            If vbooZapisPostoji = False Then
                                BrisiFormu(0)
                                StojiNaTB.Enabled = False
                                T1.Enabled = True
                                T1.Focus()
                            End If
                        Else
                            MsgBox("Valuta ne postoji!", MsgBoxStyle.Information, "Brisanje valute")
                        End If
                End Select
            Case Keys.F12
                'izlaz iz programa
                Select Case ImePolja
                    ' ImePolja and StojiNaTB.Name come from the same box, so this case matches and
                    ' F12 closes from any box.
                    Case StojiNaTB.Name
                        cmdKraj_Click(cmdKraj, New System.EventArgs)
                End Select
        End Select
    End Sub
    Private Sub PrikaziZapis(ByRef vvarSifra As Long)
        gSQL = "SELECT * FROM MatValute WHERE Sifra = " & vvarSifra & ""
        CitajTabelu(myTable1, gSQL, " ")
        BrojRedova = BrojRedovaW
        ' No match clears the form and marks the code as new, so the next save inserts a row
        ' carrying it.
        If BrojRedova = 0 Then
            BrisiFormu(1)
            vbooZapisPostoji = False
        Else
            Red1 = RedW
            Try
                With Red1
                    'prikazati na ekran
                    T1.Text = .Item("Sifra")
                    T2.Text = .Item("Naziv")
                    T3.Text = .Item("VaziZa")
                    ' ToString turns a null Oznaka into empty text; a failure on the other fields
                    ' is reported and the form closes.
                    T4.Text = .Item("Oznaka").ToString()

                    vbooZapisPostoji = True
                End With
            Catch exc As Exception
                vIspravkaGrid = False
                MessageBox.Show(exc.Message, "GRESKA", _
                                MessageBoxButtons.OK, _
                                MessageBoxIcon.Error, _
                                MessageBoxDefaultButton.Button3)
                Me.Close()

            End Try
        End If
    End Sub
    Private Sub UpisiZapis()
        ' Only an insert takes its key from T1; an existing row keeps the Sifra it was loaded
        ' with.
        If vbooZapisPostoji = False Then
            Red1 = myTable1.NewRow
            Red1.Item("Sifra") = CInt(Val(T1.Text))
        End If
        With Red1
            .Item("Naziv") = T2.Text
            ' Val stores the leading number, so "3x" saves 3 and non-numeric text saves 0.
            .Item("VaziZa") = Val(T3.Text)
            'napuni tabelu
            .Item("Oznaka") = T4.Text.ToString()
        End With
        If vbooZapisPostoji = False Then
            myTable1.Rows.Add(Red1)
        End If
        'snimi tabelu na disk
        myAdapter.Update(myTable1)
        ' Refreshes lbl21, which also replaces myTable1 and Red1 with the MAX query result.
        NajvecaSifra()

    End Sub
    Private Sub BrisiZapis()
        Dim answer As Short
        If vbooZapisPostoji = True Then
            ' DefaultButton2 makes No the default so a stray Enter does not delete; any answer
            ' other than No removes row 0 of myTable1 and writes the change.
            answer = MsgBox("Da li ste sigurni ?", (MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2) _
            + MsgBoxStyle.Exclamation, "Brisanje valute")
            Select Case answer
                Case MsgBoxResult.No
                    Exit Sub
                Case Else
                    myTable1.Rows(0).Delete()
                    myAdapter.Update(myTable1)
                    NajvecaSifra()
                    vbooZapisPostoji = False
            End Select
        End If
    End Sub
    Private Sub T1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles T1.KeyPress, T2.KeyPress
        ' Backspace always passes and the '[' character is blocked; T1 additionally accepts digits
        ' only. ImePolja is set in KeyDown, which fires before KeyPress for the same key.
        If e.KeyChar = Chr(8) Then Exit Sub 'dozvoli BACKSPACE
        If e.KeyChar = Chr(91) Then e.KeyChar = ""
        If ImePolja = "T1" Then
            strCeliBrojevi = "0123456789"
            If InStr(strCeliBrojevi, e.KeyChar) = 0 Then e.KeyChar = ""
        End If
    End Sub

    Private Sub T1_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles T1.Enter, T2.Enter
        StojiNaTB = sender
        ' Selecting the whole text lets typing replace it; the yellow background marks the active
        ' box until T1_Leave restores white.
        StojiNaTB.Select(0, Len(StojiNaTB.Text))
        StojiNaTB.BackColor = Color.Yellow
        StojiNaTB.Focus()
    End Sub

    Private Sub T1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles T1.Leave, T2.Leave
        StojiNaTB.BackColor = Color.White
    End Sub

    Private Sub NajvecaSifra()
        strSQL = "SELECT MAX(Sifra) AS [NajvecaSifra] FROM MatValute"
        CitajTabelu(myTable1, strSQL, " ")
        BrojRedova = BrojRedovaW
        Red1 = RedW
        ' MAX returns NULL when the table has no rows, which is shown as "NE POSTOJI".
        If IsDBNull(Red1.Item("NajvecaSifra")) Then
            lbl21.Text = "NE POSTOJI"
        Else
            lbl21.Text = Red1.Item("NajvecaSifra")
        End If
    End Sub
    Private Sub T7_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles T1.MouseDoubleClick
        vintIndexTB = StojiNaTB
        StojiNaTB = sender
        ImePolja = StojiNaTB.Name

        TRAZI(e)
    End Sub

    Private Sub TRAZI(ByVal e As System.EventArgs)
        'PRONALAZENJE
        Select Case ImePolja
            Case "T1"
                ' Cleared first so a dialog closed without a choice gives Val("") = 0 and looks up
                ' Sifra 0.
                IzabranaSifra = ""
                strRedosled = "Naziv"
                FirmaDod = ""
                strSQL = "SELECT Sifra, Naziv FROM MatValute"
                frmGridF2.ShowDialog()
                PrikaziZapis(CInt(Val(IzabranaSifra)))
                ' Reselects and highlights the box after the dialog returns focus.
                T1_Enter(StojiNaTB, e)
        End Select
    End Sub

#Region "PRAZNA FUNKCIJA"
    Private Sub cmdStampaj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdStampaj.Click

    End Sub
#End Region

    Private Sub cmdKraj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdKraj.Click
        Me.Close()
    End Sub

    Private Sub frmMatValute_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' CloseMinForma receives the form before it is disposed.
        CloseMinForma(Me)
        Me.Dispose()
    End Sub

    Private Sub ResizeMinMax(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' Each resize passes the form to MinMaxForma.
        MinMaxForma(Me)
    End Sub
End Class
