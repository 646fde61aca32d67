''' <summary>
''' Edits one MatGrupa record for the current firm (vlngSIFRA_FIRME), keyed by Sifra, through text
''' boxes T1 to T4 driven mostly from the keyboard. Enter on T1 loads the record through
''' PrikaziZapis, which sets vbooZapisPostoji. Enter on T4 saves through UpisiZapis, either changing
''' the loaded row or adding a new one, and writes myTable1 through myAdapter. F11 deletes the
''' loaded record, and F2 or a double-click on T1 opens a lookup grid. NajvecaSifra runs after each
''' write and reloads myTable1 and Red1, so a record must be loaded again before the next save or
''' delete.
''' </summary>
Public Class frmMatGrupa
    Private myTable1 As New DataTable
    Private Red1 As DataRow
    Private BrojRedova As Integer
    Private gSQL As String
    Private vbooZapisPostoji As Boolean

    Private Sub frmMatGrupa_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' Set on every activation as well as on load, so NazivForme follows whichever form was
        ' last brought to the front.
        NazivForme = Me
    End Sub

    Private Sub frmMatGrupa_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        NazivForme = Me
        ' The table name is stored before NajvecaSifra runs, so lbl21 shows the highest Sifra for
        ' this firm before the first entry.
        vTabelaP = "MatGrupa"
        '-------------------------------------
        NajvecaSifra()
    End Sub
  
    ''' <summary>
    ''' One handler serves all four boxes. StojiNaTB and ImePolja are set from the sender first
    ''' because every branch below, and TRAZI, reads them.
    ''' </summary>
    Private Sub T1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles T1.KeyDown, T2.KeyDown, T3.KeyDown, T4.KeyDown
        'KONTROLA POSLE PRITISKA DUGMETA  ----------------
        StojiNaTB = sender
        ImePolja = StojiNaTB.Name
        '---------------------------
        Select Case e.KeyCode
            Case Keys.Enter
                Select Case ImePolja
                    Case "T1"
                        ' KeyPress lets only digits into T1, so this accepts a Sifra of one to
                        ' five digits, up to 99999. Otherwise focus stays on T1.
                        If StojiNaTB.Text = "" Or Len(StojiNaTB.Text) > 5 Then
                            StojiNaTB.Focus()
                        Else
                            ' Loading decides between adding and updating. A Sifra that is not
                            ' found clears the form and sets vbooZapisPostoji to False, so the
                            ' later save inserts a new row.
                            PrikaziZapis(CInt(Val(StojiNaTB.Text)))
                            Call Skok(StojiNaTB)
                        End If
                    Case "T2"
                        If StojiNaTB.Text = "" Then
                            StojiNaTB.Focus()
                        Else
                            Call Skok(StojiNaTB)
                        End If
                    ' Enter on T4 is the save step. T4 is disabled and focus returns to T1 before
                    ' writing, then the form is cleared for the next Sifra.
                    Case "T4"

                        T4.Enabled = False
                        T1.Enabled = True
                        T1.Focus()
                        UpisiZapis()
                        BrisiFormu("0")
                    Case Else
                        Call Skok(StojiNaTB)
                End Select
            Case Keys.Escape
                Select Case ImePolja
                    Case "T1"
                        Me.Close()
                    Case Else
                        Call Nazad(StojiNaTB)
                End Select
            Case Keys.F1
                Select Case ImePolja
                    Case Is < "T1", Is > PosTex

                    Case Else
                End Select

            Case Keys.F2 'NALAZENJE------------------------------
                ' TRAZI acts only when ImePolja is T1, so F2 in any other box does nothing.
                vintIndexTB = StojiNaTB
                TRAZI(e)

            Case Keys.F10
                MsgBox("Taster F10 za sada nema funkciju !", MsgBoxStyle.Information, "Obavestenje")
            Case Keys.F11 'Brisanje zapisa
                Select Case ImePolja
                    ' F11 works only from T2, T3 or T4. From T1 it jumps to Izlaz, so a record
                    ' must be loaded and the cursor moved past T1 first.
                    Case "T2", "T3"
                    Case "T4"
                    Case Else
                        GoTo Izlaz
                End Select

                If vbooZapisPostoji Then
                    BrisiZapis()
                    ' BrisiZapis leaves the flag True when the user answers No, so this exit keeps
                    ' the form unchanged.
                    If vbooZapisPostoji Then Exit Select
                    BrisiFormu(0)
                    StojiNaTB.Enabled = False
                    T1.Enabled = True
                    T1.Focus()
                Else
                    MsgBox("RACUNOPOLAGAC ne postoji!", MsgBoxStyle.Information, "Brisanje racunopolagaca")
                End If
            Case Keys.F12
                Select Case ImePolja
                    ' ImePolja was copied from StojiNaTB.Name above, so this case always matches
                    ' and F12 closes the form from any box.
                    Case StojiNaTB.Name
                        cmdKraj_Click(cmdKraj, New System.EventArgs())
                End Select
            Case Else
        End Select
Izlaz:
    End Sub
    Private Sub PrikaziZapis(ByRef vvarSifra As Long)
        ' Firm and Sifra are joined into the text as numbers. The result fills myTable1, and the
        ' shared BrojRedovaW and RedW give the row count and the row to show.
        gSQL = "SELECT * FROM MatGrupa WHERE Firma = " & vlngSIFRA_FIRME & "" & " AND Sifra = " & vvarSifra & ""
        CitajTabelu(myTable1, gSQL, " ")
        BrojRedova = BrojRedovaW
        If BrojRedova = 0 Then
            BrisiFormu(1)
            vbooZapisPostoji = False
        Else
            Red1 = RedW
            ' A failure while filling the boxes from the row lands in Catch, which shows the
            ' message and closes the form.
            Try
                With Red1
                    T1.Text = .Item("Sifra")
                    T2.Text = .Item("Naziv")
                    T3.Text = .Item("Ind")
                    T4.Text = .Item("Opis")
                    vbooZapisPostoji = True
                End With
            Catch ex As Exception
                vIspravkaGrid = False
                MessageBox.Show(ex.Message, "GRESKA", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button3)
                Me.Close()
            Finally

            End Try
        End If
    End Sub
    ''' <summary>
    ''' Updates Red1 in place when a record was loaded. Otherwise it builds a new row keyed by the
    ''' firm and the Sifra typed in T1.
    ''' </summary>
    Private Sub UpisiZapis()
        If vbooZapisPostoji = False Then
            Red1 = myTable1.NewRow()
            Red1("Firma") = vlngSIFRA_FIRME
            Red1("Sifra") = CInt(Val(T1.Text))
        End If
        With Red1
            .Item("Naziv") = T2.Text
            ' Ind is stored as a number. Val turns "12a" into 12.
            .Item("Ind") = Val(T3.Text)
            .Item("Opis") = T4.Text & ""

        End With

        If vbooZapisPostoji = False Then myTable1.Rows.Add(Red1)
        myAdapter.Update(myTable1)
        NajvecaSifra()
    End Sub
    Private Sub BrisiZapis()
        Dim mitem As Short
        If vbooZapisPostoji Then
            mitem = MsgBox("Da li ste sigurni ?", MsgBoxStyle.DefaultButton2 + MsgBoxStyle.Exclamation + MsgBoxStyle.YesNo, "Brisanje racunopolagaca")
            If mitem = vbNo Then
                Exit Sub
            End If
            ' Row 0 is the record that PrikaziZapis loaded.
            myTable1.Rows(0).Delete()
            myAdapter.Update(myTable1)
            NajvecaSifra()
            ' Cleared only after a confirmed delete. The F11 handler reads this flag to tell a
            ' cancel from a delete.
            vbooZapisPostoji = False
        End If
        Exit Sub
    End Sub
 

    Private Sub T1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles T1.KeyPress, T2.KeyPress, T3.KeyPress, T4.KeyPress
        ' Backspace always passes, "[" is dropped in every box, and T1 accepts only the digits 0
        ' to 9.
        If e.KeyChar = Chr(8) Then Exit Sub
        If e.KeyChar = "[" Then e.KeyChar = ""
        If ImePolja = "T1" Then
            strCeliBrojevi = "0123456789"
            If InStr(strCeliBrojevi, e.KeyChar) = 0 Then e.KeyChar = ""
        End If

    End Sub
    ''' <summary>
    ''' Selecting the whole text means typing replaces it. Yellow marks the active box, and Leave
    ''' turns it back to white.
    ''' </summary>
    Private Sub T1_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles T1.Enter, T2.Enter, T3.Enter, T4.Enter
        StojiNaTB = sender
        ' POSTAVLJANJE U BOJU KADA SE UĐE U POLJEA----------------
        StojiNaTB.Select(0, Len(StojiNaTB.Text))
        StojiNaTB.BackColor = Color.Yellow
        StojiNaTB.Focus()

    End Sub
    Private Sub T1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles T1.Leave, T2.Leave, T3.Leave, T4.Leave
        ' StojiNaTB still points to the box being left, because Leave fires before the next box's
        ' Enter handler updates it.
        StojiNaTB.BackColor = Color.White
    End Sub
    Private Sub NajvecaSifra()
        ' MAX returns one row even when the firm has no records. Its DBNull value is shown as "NE
        ' POSTOJI".
        strSQL = "SELECT MAX(Sifra) AS [NajvecaSifra]" & " FROM MatGrupa WHERE FIRMA = " & vlngSIFRA_FIRME
        CitajTabelu(myTable1, strSQL, " ")
        BrojRedova = BrojRedovaW
        Red1 = RedW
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

        Select Case ImePolja
            Case "T1"
                ' The code left in IzabranaSifra after the dialog closes is loaded as if it were
                ' typed in T1, and T1_Enter highlights the box again.
                IzabranaSifra = ""
                strRedosled = "Naziv"
                FirmaDod = vlngSIFRA_FIRME
                strSQL = "SELECT Sifra, Naziv, Ind FROM MatGrupa "
                frmGridF2.ShowDialog()
                PrikaziZapis(CInt(Val(IzabranaSifra)))
                T1_Enter(StojiNaTB, e)

        End Select

    End Sub

    Private Sub cmdStampaj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdStampaj.Click

        frmMatSif.ShowDialog()
        ' After the print dialog closes, the current box is disabled and entry starts again from
        ' T1.
        StojiNaTB.Enabled = False
        T1.Enabled = True
        T1.Focus()
    End Sub

    Private Sub cmdKraj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdKraj.Click
        Me.Close()
    End Sub


    Private Sub frmMatGrupa_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        CloseMinForma(Me)
        Me.Dispose()
    End Sub

    Private Sub ResizeMinMax(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Resize
        MinMaxForma(Me)
    End Sub

End Class
