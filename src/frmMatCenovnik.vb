''' <summary>
''' Maintains price-list entries, a price and a discount per article, for the current firm through a
''' keyboard-driven form. A price-list code entered in T1 loads all of that list's rows into the
''' grid. An article code entered in T2 is looked up, and if a row already exists for that firm,
''' list and article, it is loaded into T3 and T4. Enter on T4 inserts or updates that row, and F11
''' deletes it after confirmation. vbooZapisPostoji, set by PrikaziZapis, decides between insert and
''' update; myTable1 holds the single edited row while myTable only feeds the grid.
''' </summary>
Public Class frmMatCenovnik

    ''' <summary>
    ''' myTable1 holds only the row for the current firm, list and article and is the table written
    ''' back through myAdapter1; myTable is used only for display in the grid.
    ''' </summary>
    Dim myTable1 As New DataTable ' kreiramo tabelu
    Dim myTable As New DataTable ' kreiramo tabelu
    Dim Red1 As DataRow

    Dim BrojRedova As Integer
    Dim gSQL As String
    Dim DatKal1 As String
    Dim vbooIspravka As Boolean
    Dim vbooPostoji As Boolean
    Dim TekuciRed As Integer
    Dim BOJA As Color
    Dim Koef As Object

    ''' <summary>
    ''' True when PrikaziZapis found an existing row; UpisiZapis then updates Red1 instead of adding
    ''' a row, and F11 deletes only while it is set.
    ''' </summary>
    Dim vbooZapisPostoji As Boolean

    Private Sub frmMatCenovnik_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Starting at T1 makes the first activation focus the price-list code; T1_Leave later
        ' keeps this pointing at the last field left.
        vintIndexTB = T1
        T0.Text = vlngSIFRA_FIRME
        lbl0.Text = vstrIME_FIRME

        BOJA = Me.BackColor

    End Sub

    Private Sub frmMatCenovnik_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' These shared variables are reassigned on every activation, so they refer to whichever
        ' form is currently active, with T1 and T4 as the fields they point to.
        NazivForme = Me
        IdiNaTxt = T1
        PosTxt = T4
        vintIndexTB.Focus()
    End Sub

    Private Sub T1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles T4.KeyDown, T3.KeyDown, T2.KeyDown, T1.KeyDown

        StojiNaTB = CType(sender, TextBox)
        ImePolja = StojiNaTB.Name
        Select Case e.KeyCode
            Case Keys.Enter
                Select Case ImePolja
                    Case "T1"
                        ' Val gives 0 for empty or non-numeric text, so a blank, zero or negative
                        ' code keeps the cursor here.
                        If Val(StojiNaTB.Text) <= 0 Then
                            Exit Sub
                        Else
                            NalogGrid()
                            Skok(StojiNaTB)
                        End If
                    Case "T2"
                        ' Codes are uppercased before the lookup and are saved in that form;
                        ' ArtCit reads strSifra_cit and reports through strNaziv_cit and
                        ' booPostoji_cit, and an unknown article keeps the cursor here.
                        StojiNaTB.Text = UCase(StojiNaTB.Text)
                        strSifra_cit = StojiNaTB.Text
                        ArtCit()
                        lbl2.Text = strNaziv_cit
                        If booPostoji_cit = False Then
                            Exit Sub
                        Else
                            PrikaziZapis()
                            Skok(StojiNaTB)
                        End If
                    Case "T3"
                        If Val(StojiNaTB.Text) <= 0 Then
                            Exit Sub
                        Else
                            Skok(StojiNaTB)
                        End If
                    Case "T4"
                        ' Only T2 is re-enabled after saving, so the cursor returns to the article
                        ' field while the same price list stays in T1 for the next entry.
                        T4.Enabled = False
                        UpisiZapis()
                        BrisiFormu(2)
                        T2.Enabled = True
                        T2.Focus()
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
                    Case Is < "T1", Is > PosTex
                    Case Else
                End Select

            Case Keys.F2
                vintIndexTB = StojiNaTB
                Call TRAZI(e)

            Case Keys.F8
                vintIndexTB = StojiNaTB

                Select Case ImePolja
                    Case "T2"
                        frmMatArtikla.ShowDialog()
                    Case Else
                End Select

            Case Keys.F10
                MsgBox("Taster F10 za sada nema funkciju !", MsgBoxStyle.Information, "Obavestenje")

            Case Keys.F11
                Select Case ImePolja
                    Case "T2", "T3", "T4"
                        ' BrisiZapis leaves the flag set when the user answers No, which is how
                        ' the following check detects a cancelled delete and leaves the form
                        ' unchanged.
                        If vbooZapisPostoji Then
                            BrisiZapis()
                            If vbooZapisPostoji Then Exit Sub
                            BrisiFormu(2)
                            StojiNaTB.Enabled = False
                            T1.Enabled = True
                            T1.Focus()
                        Else
                            MsgBox("Cenovnik ne postoji!", MsgBoxStyle.Information, "Brisanje cenovnika")
                        End If
                    Case Else
                End Select

            Case Keys.F12
                Select Case ImePolja
                    Case Is < "T1", Is > PosTex
                    Case Else
                        cmdKraj_Click(cmdKraj, New System.EventArgs())
                End Select
        End Select
    End Sub
    Private Sub PrikaziZapis()
        ' Single quotes in the article code are doubled so it stays inside its SQL string literal;
        ' the list code passes through Val, so only a number reaches the query.
        gSQL = "SELECT * FROM MatCenovnik WHERE Firma =" & vlngSIFRA_FIRME & " AND SifCenovnika = " & _
                Val(T1.Text) & " AND SifArtikla = '" & Replace(T2.Text, "'", "''") & "'"

        ' UpisiZapis later creates new rows from myTable1, so this read must run before saving
        ' even when it finds nothing.
        CitajTabelu1(myTable1, gSQL, " ")
        BrojRedova = BrojRedovaW1
        If BrojRedova = 0 Then
            BrisiFormu(3)
            vbooZapisPostoji = False
        Else
            Red1 = RedW1
            Try
                With Red1
                    T0.Text = .Item("Firma")
                    T1.Text = .Item("SifCenovnika")
                    T2.Text = .Item("SifArtikla")
                    T3.Text = .Item("Cena")
                    T4.Text = .Item("Rabat")
                End With
                vbooZapisPostoji = True
            Catch ex As Exception
                vIspravkaGrid = False
                MsgBox(ex.Message, , "upozorenje!!!")
                Me.Close()
            Finally

            End Try
        End If
    End Sub
    Private Sub UpisiZapis()
        ' A new entry takes its key columns from the text boxes; an existing row keeps its keys,
        ' and only price, discount and Sifarnik change.
        If vbooZapisPostoji = False Then
            Red1 = myTable1.NewRow
            Red1.Item("Firma") = CInt(Val(T0.Text))
            Red1.Item("SifCenovnika") = CInt(Val(T1.Text))
            Red1.Item("SifArtikla") = T2.Text
        End If
        With Red1
            ' Val reads only a leading number, so "12.5" saves 12.5 and an empty box saves 0.
            .Item("Cena") = Val(T3.Text)
            .Item("Rabat") = Val(T4.Text)
            .Item("Sifarnik") = vlngSifarnik

        End With
        If vbooZapisPostoji = False Then
            myTable1.Rows.Add(Red1)
        End If

        ' Update sends the pending insert or change to the database, and NalogGrid then reloads
        ' the grid so the saved row appears in the list.
        myAdapter1.Update(myTable1)
        NalogGrid()
    End Sub
    Private Sub BrisiZapis()
        Dim myZapis As Short
        If vbooZapisPostoji Then
            ' DefaultButton2 makes No the default answer, so confirming without choosing does not
            ' delete.
            myZapis = MsgBox("Da li ste sigurni ?", MsgBoxStyle.Critical + MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Brisanje cenovnika")
            If myZapis = MsgBoxResult.No Then
                Exit Sub
            End If
            ' The query in PrikaziZapis filters on firm, list and article, so its first row is the
            ' entry shown on the form.
            myTable1.Rows(0).Delete()
            myAdapter1.Update(myTable1)
            NalogGrid()
            ' The flag is cleared only after the delete is written, so a cancelled prompt leaves
            ' it true.
            vbooZapisPostoji = False
        End If
    End Sub
    Private Sub T7_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles T1.MouseDoubleClick, T2.MouseDoubleClick

        ' The previously focused box is remembered before StojiNaTB switches to the one that was
        ' clicked.
        vintIndexTB = StojiNaTB
        StojiNaTB = CType(sender, TextBox)
        ImePolja = StojiNaTB.Name
        Call TRAZI(e)

    End Sub
    Private Sub TRAZI(ByVal e As System.EventArgs)
        Select Case ImePolja
            Case "T2"
                ' Clearing IzabranaSifra first lets the length check below tell a picked code from
                ' a dialog closed without a choice.
                IzabranaSifra = ""
                strRedosled = "Naziv"
                FirmaDod = vlngSifarnik
                strSQL = "SELECT Sifra, Naziv, Jm FROM MatArtikla"
                frmGridF2.ShowDialog()
                If Len(IzabranaSifra) > 0 Then
                    StojiNaTB.Text = IzabranaSifra
                End If
                ' The picked code is not looked up here; the box is highlighted again and Enter
                ' then runs ArtCit on it.
                T1_Enter(StojiNaTB, e)
        End Select
    End Sub

    Private Sub T1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles T4.KeyPress, T3.KeyPress
        ' Backspace skips the filter so that digits can still be erased.
        If (e.KeyChar = ChrW(Keys.Back)) Then
            'do nothing
        Else
            If (e.KeyChar = "[") Then
                e.KeyChar = ChrW(0)
            End If
            ' Only digits, the point and the minus sign pass; any other character becomes ChrW(0),
            ' which the TextBox does not insert.
            strCeliBrojevi = ".-0123456789"
            If InStr(strCeliBrojevi, e.KeyChar) = 0 Then
                e.KeyChar = ChrW(0)
            End If
        End If
    End Sub

    Private Sub T1_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles T4.Enter, T3.Enter, T2.Enter, T1.Enter
        StojiNaTB = CType(sender, TextBox)
        ' Selecting all text means typing replaces the old value instead of appending to it.
        StojiNaTB.Select(0, Len(StojiNaTB.Text))
        StojiNaTB.BackColor = Color.Yellow
        StojiNaTB.Focus()

    End Sub
    Private Sub T1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles T4.Leave, T3.Leave, T2.Leave, T1.Leave
        StojiNaTB.BackColor = Color.White
        ' Remembering the field just left lets Activated return focus to it when the form becomes
        ' active again after a dialog.
        vintIndexTB = StojiNaTB
    End Sub
    Private Sub cmdKraj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdKraj.Click
        Me.Close()
    End Sub

    Private Sub frmMatCenovnik_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        CloseMinForma(Me)
        Me.Dispose()
    End Sub

    Private Sub ResizeMinMax(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        MinMaxForma(Me)
    End Sub

    Private Sub NalogGrid()
        gSQL = "SELECT * FROM MatCenovnik WHERE Firma =" & vlngSIFRA_FIRME & " AND SifCenovnika = " & _
                Val(T1.Text) & ""

        CitajTabelu(myTable, gSQL, " ")
        ' The grid is bound to myTable, separate from myTable1, so reloading it does not disturb
        ' the row being edited; clearing the selection leaves no row highlighted.
        DataGridView1.DataSource = myTable
        DataGridView1.ClearSelection()
        KontoCit()
    End Sub

    Private Sub cmdStampaj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdStampaj.Click
        vTabelaP = "MatCenovnik"
        frmMatSif.ShowDialog()
        ' After the print dialog the cursor goes back to T1 so a new price list can be chosen.
        StojiNaTB.Enabled = False
        T1.Enabled = True
        T1.Focus()
    End Sub

End Class
