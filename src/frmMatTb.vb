' A keyboard-driven Windows Forms screen that finds, adds, changes and deletes MatTb rows by their
' Sifra code, using seven text boxes, T1 to T7. Enter in T1 loads the row with that code, Enter in
' the following boxes moves on, and Enter in T7 writes the boxes back through myAdapter. F11
' deletes the row on screen. F2, or a double-click on T1, opens a lookup grid and then loads the
' chosen code. vbooZapisPostoji records whether a stored row is on screen, which decides between
' insert and update. After every load, save or delete, lbl21 is refreshed with the largest code.
Imports System.Data.SqlClient
Imports System
Imports System.Math

Public Class frmMatTb
    ''' <summary>
    ''' Every query refills this table through CitajTabelu, and Red1 points at a row inside it.
    ''' </summary>
    Dim myTable1 As New DataTable
    Dim Red1 As DataRow
    Dim BrojRedova As Integer
    Dim gSQL As String
    ''' <summary>
    ''' PrikaziZapis sets this to True when it finds the row; it goes back to False when nothing is
    ''' found or after a delete.
    ''' </summary>
    Dim vbooZapisPostoji As Boolean
    '--------------------------------------------------------------
    Private Sub frmMatTb_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        NazivForme = Me
    End Sub
    '--------------------------------------------------------------
    Private Sub frmMatTb_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        NazivForme = Me
        vTabelaP = "MatTb"
        NajvecaSifra()
    End Sub
    '--------------------------------------------------------------
    Private Sub T1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles T7.KeyDown, T6.KeyDown, T5.KeyDown, T4.KeyDown, T3.KeyDown, T2.KeyDown, T1.KeyDown

        ' StojiNaTB and ImePolja are shared state that KeyPress and TRAZI read later.
        StojiNaTB = CType(sender, TextBox)
        ImePolja = StojiNaTB.Name

        Select Case e.KeyCode
            Case Keys.Enter
                Select Case ImePolja
                    Case "T1"
                        ' The code must be non-empty and at most five characters long, and
                        ' KeyPress lets only digits in; "123" goes on, while "123456" keeps the
                        ' focus in T1.
                        If StojiNaTB.Text = "" Or Len(StojiNaTB.Text) > 5 Then
                            StojiNaTB.Focus()
                            Exit Sub
                        End If

                        ' If the code is not found, the form is cleared instead, so the code that
                        ' was typed becomes the key of a new row.
                        PrikaziZapis(CInt(Val(StojiNaTB.Text)))
                        Skok(StojiNaTB)
                    Case "T2"
                        If StojiNaTB.Text = "" Then
                            StojiNaTB.Focus() : Exit Sub
                        End If

                        Skok(StojiNaTB)
                    ' T7 is disabled and T1 re-enabled before the save, so the next entry starts
                    ' again at the code box.
                    Case "T7"
                        T7.Enabled = False
                        T1.Enabled = True
                        T1.Focus()
                        ' UpisiZapis must run before BrisiFormu, because it reads the boxes and
                        ' uses vbooZapisPostoji to choose between insert and update.
                        UpisiZapis()
                        BrisiFormu("0")
                        Exit Sub
                    Case Else
                        Skok(StojiNaTB)
                End Select
                '---------------------------------------------------------
            Case Keys.Escape
                Select Case ImePolja
                    Case "T1"
                        Me.Close()
                        Exit Sub
                    Case Else
                        Nazad(StojiNaTB)
                End Select
                '---------------------------------------------------------
            Case Keys.F1
                Select Case ImePolja
                    Case "T1" To PosTex
                        Exit Sub
                End Select
                '---------------------------------------------------------
            Case Keys.F2
                vintIndexTB = StojiNaTB
                TRAZI(e)
                '---------------------------------------------------------
            Case Keys.F10
                MsgBox("Taster F10 za sada nema funkciju !", vbInformation, "Obavestenje")
                '---------------------------------------------------------
            Case Keys.F11
                Select Case ImePolja
                    ' Deleting is possible only from T2, T3 or T4.
                    Case "T2", "T3", "T4"
                    Case Else
                        Exit Sub
                End Select

                If vbooZapisPostoji = True Then
                    BrisiZapis()
                    ' BrisiZapis leaves the flag True if the user answers No, and then the form is
                    ' left as it is.
                    If vbooZapisPostoji = True Then Exit Sub
                    BrisiFormu(0)
                    StojiNaTB.Enabled = False
                    T1.Enabled = True
                    T1.Focus()
                Else
                    MsgBox("TB ne postoji!", vbInformation, "Brisanje TB")
                End If
                '---------------------------------------------------------
            Case Keys.F12
                Select Case ImePolja
                    ' ImePolja comes from StojiNaTB.Name, so this case matches in every box and
                    ' F12 closes from any of them.
                    Case StojiNaTB.Name
                        cmdKraj_Click(cmdKraj, New System.EventArgs)
                        Exit Sub
                End Select

                '---------------------------------------------------------
        End Select
    End Sub
    '------------------------------------------------------------------------------
    Private Sub PrikaziZapis(ByRef vvarSifra As Long)
        gSQL = "SELECT * FROM MatTb WHERE Sifra = " & vvarSifra & ""
        CitajTabelu(myTable1, gSQL, " ")
        BrojRedova = BrojRedovaW
        ' An unknown code clears the boxes and sets the flag to False, so the next save inserts a
        ' new row.
        If BrojRedova = 0 Then
            BrisiFormu(1)
            vbooZapisPostoji = False
            Exit Sub
        End If
        Red1 = RedW
        ' If a column value cannot be put into a box, the error is shown and the form closes.
        Try
            With Red1
                T1.Text = .Item("Sifra")
                T2.Text = .Item("Naziv")

                T3.Text = .Item("Por1")
                T4.Text = .Item("Por2")
                T5.Text = .Item("Por3")
                T6.Text = .Item("Por4")

                T7.Text = .Item("Indikator")
                vbooZapisPostoji = True
            End With

        Catch ex As Exception
            vIspravkaGrid = False
            MessageBox.Show(ex.Message, "GRESKA", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button3)
            Close()
        End Try
    End Sub
    '------------------------------------------------------------------
    Private Sub UpisiZapis()
        ' A new row is made only when no stored row is on screen, and its key is taken from T1.
        If vbooZapisPostoji = False Then
            Red1 = myTable1.NewRow
            Red1.Item("Sifra") = CInt(Val(T1.Text))
        End If

        With Red1
            .Item("Naziv") = T2.Text
            ' A decimal comma is read as a point; Val reads the leading number and stops at the
            ' first other character, and an empty field is stored as 0.
            .Item("Por1") = Val(Replace(T3.Text, ",", "."))
            .Item("Por2") = Val(Replace(T4.Text, ",", "."))
            .Item("Por3") = Val(Replace(T5.Text, ",", "."))
            .Item("Por4") = Val(Replace(T6.Text, ",", "."))
            ' Indikator is read with Val without the comma replacement used above.
            .Item("Indikator") = Val(T7.Text)
        End With

        ' Only a new row needs adding; an already loaded row was changed in place, and Update
        ' sends the matching insert or update.
        If vbooZapisPostoji = False Then myTable1.Rows.Add(Red1)
        myAdapter.Update(myTable1)

        ' This refreshes lbl21 so the largest code includes the row just saved.
        NajvecaSifra()
    End Sub
    '----------------------------------------------------------------------------
    Private Sub BrisiZapis()
        Dim vI As Short

        If vbooZapisPostoji = True Then
            ' No is the default button, so pressing Enter by accident does not delete.
            vI = MsgBox("Da li ste sigurni ?", vbQuestion + vbCritical + vbYesNo + vbDefaultButton2, "Brisanje tb")
            If vI = vbNo Then Exit Sub
            ' Row 0 is the row that PrikaziZapis loaded for the code on screen.
            myTable1.Rows(0).Delete()
            myAdapter.Update(myTable1)

            NajvecaSifra()

            vbooZapisPostoji = False
            Exit Sub
        End If
    End Sub
    '----------------------------------------------------------------------------
    Private Sub T1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles T7.KeyPress, T6.KeyPress, T5.KeyPress, T4.KeyPress, T3.KeyPress, T2.KeyPress, T1.KeyPress
        ' Backspace always passes, and "[" is blocked in every box.
        If CStr(e.KeyChar) = vbBack Then Exit Sub
        If CStr(e.KeyChar) = "[" Then e.KeyChar = Chr(0)

        Select Case ImePolja
            Case "T1"
                ' Only T1 is limited to digits; the other boxes take any character except "[".
                strCeliBrojevi = "0123456789"
                If InStr(strCeliBrojevi, CStr(e.KeyChar)) = 0 Then e.KeyChar = Chr(0)
                Exit Sub
        End Select

    End Sub
    '-----------------------------------------------------------------------------
    Private Sub T1_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles T7.Enter, T6.Enter, T5.Enter, T4.Enter, T3.Enter, T2.Enter, T1.Enter
        StojiNaTB = CType(sender, TextBox)
        ' On entry the whole text is selected and the box turns yellow; T1_Leave turns it white
        ' again.
        StojiNaTB.Select(0, Len(StojiNaTB.Text))
        StojiNaTB.BackColor = Color.Yellow
        StojiNaTB.Focus()
    End Sub
    '--------------------------------------------------------------------------
    Private Sub T1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles T7.Leave, T6.Leave, T5.Leave, T4.Leave, T3.Leave, T2.Leave, T1.Leave
        StojiNaTB.BackColor = Color.White
    End Sub
    '-----------------------
    Private Sub NajvecaSifra()
        ' MAX gives one row, and its value is null when MatTb is empty, which is shown as "NE
        ' POSTOJI".
        strSQL = "SELECT MAX(Sifra) AS [NajvecaSifra] FROM MatTb"
        CitajTabelu(myTable1, strSQL, " ")
        BrojRedova = BrojRedovaW

        Red1 = RedW
        If IsDBNull(Red1.Item("NajvecaSifra")) Then
            lbl21.Text = "NE POSTOJI"
        Else
            lbl21.Text = Red1.Item("NajvecaSifra")
        End If
    End Sub
    '-----------------------------------
    Private Sub T7_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles T1.MouseDoubleClick
        ' vintIndexTB is set before StojiNaTB changes, so it keeps the box that had focus before
        ' the double-click.
        vintIndexTB = StojiNaTB
        StojiNaTB = CType(sender, TextBox)

        ImePolja = StojiNaTB.Name
        TRAZI(e)
    End Sub
    '-----------------------------------------
    Private Sub TRAZI(ByVal e As System.EventArgs)
        Select Case ImePolja
            Case "T1"
                ' IzabranaSifra is cleared before the dialog opens, so the code read after it
                ' comes from this lookup. strRedosled, FirmaDod and strSQL are shared values that
                ' frmGridF2 reads.
                IzabranaSifra = ""
                strRedosled = "Naziv"
                FirmaDod = ""
                strSQL = "SELECT Sifra, Naziv, Indikator FROM MatTb"
                frmGridF2.ShowDialog()
                PrikaziZapis(CInt(Val(IzabranaSifra)))
                ' T1_Enter selects the loaded code again and highlights its box.
                T1_Enter(StojiNaTB, e)
                Exit Sub

        End Select

    End Sub
    '========================================================================================
    Private Sub cmdStampaj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdStampaj.Click
        ' After the modal frmMatSif dialog, the current box is disabled and work starts again from
        ' T1.
        frmMatSif.ShowDialog()
        StojiNaTB.Enabled = False

        T1.Enabled = True
        T1.Focus()

    End Sub

    Private Sub cmdKraj_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdKraj.Click
        Me.Close()
    End Sub

    Private Sub frmMatTb_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' CloseMinForma gets this form before it is disposed.
        CloseMinForma(Me)
        Me.Dispose()
    End Sub
    '--------------------------------------------------------------------------------------------
    Private Sub ResizeMinMax(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' Each resize is handed to MinMaxForma.
        MinMaxForma(Me)
    End Sub

End Class
