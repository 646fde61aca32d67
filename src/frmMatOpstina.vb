' Maintains the MatOpstina table (municipalities) through seven text boxes, T1 to T7, moving focus
' between them by keyboard. A code typed or picked in T1 is loaded by PrikaziZapis, which sets
' vbooZapisPostoji; UpisiZapis later uses that flag to decide whether to insert a new row or
' update the loaded one, and BrisiZapis deletes the loaded row. The shared fields Red1 and
' myTable1 carry the current row and table between these steps. NajvecaSifra refreshes the highest
' existing code in lbl21 on load and after every save or delete.
Option Explicit On
Option Strict On
Imports System.Data.OleDb
Public Class frmMatOpstina

    ''' <summary>
    ''' Upper bound of the string range "T1" To PosTex in the F1 branch.
    ''' </summary>
    Dim PosTex As String = "T7"
    Dim ImePolja As String
    Dim Inde As Integer
    Dim myTable1 As New DataTable
    Dim Red1 As DataRow
    Dim BrojRedova As Integer
    Dim gSQL As String
    ''' <summary>
    ''' True only while a row found by PrikaziZapis is loaded; it switches UpisiZapis between update
    ''' and insert and gates deletion.
    ''' </summary>
    Dim vbooZapisPostoji As Boolean


    ''' <summary>
    ''' Reassigned on every activation so NazivForme keeps pointing to this form when several forms
    ''' are open.
    ''' </summary>
    Private Sub frmMatOpstina_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        NazivForme = Me
    End Sub

    Private Sub frmMatOpstina_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        NazivForme = Me
        NajvecaSifra()

        vTabelaP = "MatOpstina"
    End Sub

#Region "KeyDown"

    ''' <summary>
    ''' One handler serves all seven boxes; ImePolja records which box raised the key, and the
    ''' KeyPress handler also reads it, since KeyDown fires before KeyPress.
    ''' </summary>
    Private Sub T1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles T1.KeyDown, _
    T2.KeyDown, T4.KeyDown, T3.KeyDown, T7.KeyDown, T6.KeyDown, T5.KeyDown
        '------------------------------------------------------------------------
        StojiNaTB = CType(sender, TextBox)
        ImePolja = StojiNaTB.Name
        '------------------------------------------------------------------------
        Select Case e.KeyCode
            '---------------------------------------------------
            Case Keys.Enter 'Keys.Enter : ENTER TASTER
                '---------------------------------------------------
                Select Case ImePolja
                    '...........................................................
                    Case "T1"
                        ' T1 accepts at most five characters, and KeyPress allows only digits, so
                        ' the code stays within 0 to 99999; for example "00042" goes through Val
                        ' to 42 and loads record 42.
                        If StojiNaTB.Text = "" Or Len(StojiNaTB.Text) > 5 Then
                            StojiNaTB.Focus()
                            Exit Sub
                        End If
                        PrikaziZapis(CInt(Val(StojiNaTB.Text)))
                        Skok(StojiNaTB)
                        '...........................................................
                    Case "T2"
                        If StojiNaTB.Text = "" Then
                            StojiNaTB.Focus()
                            Exit Sub
                        End If
                        Skok(StojiNaTB)
                        '...........................................................
                    Case "T3"
                        ' The postal code box advances only when it has fewer than six characters;
                        ' otherwise focus stays put.
                        If Len(StojiNaTB.Text) < 6 Then
                            Skok(StojiNaTB)
                        End If
                        '...........................................................
                    Case "T7"
                        ' Enter in the last box saves the record; BrisiFormu(0) runs only after
                        ' UpisiZapis has read every box.
                        T7.Enabled = False
                        T1.Enabled = True
                        T1.Focus()
                        UpisiZapis()
                        BrisiFormu(0)
                        '...........................................................
                    Case Else
                        Skok(StojiNaTB)
                        '...........................................................
                End Select
                '---------------------------------------------------
            Case Keys.Escape 'Keys.Escape: ESC TASTER
                '---------------------------------------------------
                Select Case ImePolja
                    '...........................................................
                    Case "T1"
                        Me.Close()
                        '...........................................................
                    Case Else
                        Nazad(StojiNaTB)
                        '...........................................................
                End Select
                '---------------------------------------------------
            Case Keys.F1
                '---------------------------------------------------
                Select Case ImePolja
                    '...........................................................
                    Case "T1" To PosTex
                        '...........................................................
                End Select
                '---------------------------------------------------
            Case Keys.F2
                '---------------------------------------------------
                vintIndexTB = StojiNaTB
                TRAZI(e)
                '---------------------------------------------------
            Case Keys.F10
                '---------------------------------------------------
                Call MsgBox("Taster F10 za sada nema funkciju !", MsgBoxStyle.Information, "Obavestenje")

                '---------------------------------------------------
            Case Keys.F11
                '---------------------------------------------------

                Select Case ImePolja
                    ' Deletion is offered only from T2, T3 or T4, and only once a record is
                    ' loaded.
                    Case "T2", "T3", "T4"
                        'Brisanje Zapisa
                        If vbooZapisPostoji = True Then
                            BrisiZapis()
                            ' BrisiZapis leaves the flag True when the user answers No, so the
                            ' form is not cleared in that case.
                            If vbooZapisPostoji Then Exit Sub
                            BrisiFormu(0)
                            StojiNaTB.Enabled = False
                            T1.Enabled = True
                            T1.Focus()
                        Else
                            MsgBox("OPSTINA ne postoji!", MsgBoxStyle.Information, "Brisanje opstine")
                            Exit Sub
                        End If
                End Select
                '---------------------------------------------------
            Case Keys.F12
                '---------------------------------------------------
                Select Case ImePolja
                    ' ImePolja always equals StojiNaTB.Name here, so F12 from any box calls
                    ' cmdKraj.
                    Case StojiNaTB.Name
                        cmdKraj_Click(cmdKraj, New System.EventArgs())
                End Select
        End Select

    End Sub
#End Region

    Private Sub PrikaziZapis(ByRef vvarSifra As Long)
        ' The numeric code is concatenated directly into the query text, so only one row or none
        ' is expected.
        gSQL = "SELECT * FROM MatOpstina WHERE Sifra = " & vvarSifra & ""
        CitajTabelu(myTable1, gSQL, " ")
        BrojRedova = BrojRedovaW
        ' With no matching row the flag becomes False, so the next save inserts a new row under
        ' the code in T1.
        If BrojRedova = 0 Then
            BrisiFormu(1)
            vbooZapisPostoji = False
            Exit Sub
        Else

            '-----------------------------------------
            Red1 = RedW
            Try
                'Code for pulling info from database to form
                T1.Text = CStr(Red1("Sifra"))
                T2.Text = Red1("Naziv").ToString()
                T3.Text = Red1("Ptt").ToString()
                T4.Text = Red1("DrugaSifra").ToString()
                T5.Text = Red1("TrecaSifra").ToString()
                T6.Text = Red1("Indikator").ToString()
                T7.Text = Red1("Opis").ToString()

            Catch ex As Exception
                vIspravkaGrid = False
                MessageBox.Show(ex.Message, "GRESKA", MessageBoxButtons.OK, _
                                MessageBoxIcon.Error, _
                                MessageBoxDefaultButton.Button3)
                'Izlaz iz Interfejsa
                Call Me.Close()
                Exit Sub
            Finally
            End Try
        End If
        vbooZapisPostoji = True
    End Sub


    ''' <summary>
    ''' In update mode Red1 is still the row loaded by PrikaziZapis, and only its non-key columns
    ''' are overwritten before myAdapter.Update writes the change.
    ''' </summary>
    Private Sub UpisiZapis()

        If vbooZapisPostoji = False Then
            Red1 = myTable1.NewRow
            Red1("Sifra") = CInt(Val(T1.Text))

        End If

        Red1("Naziv") = T2.Text
        Red1("Ptt") = T3.Text & ""
        Red1("DrugaSifra") = T4.Text & ""
        Red1("TrecaSifra") = T5.Text & ""
        Red1("Indikator") = T6.Text & ""
        Red1("Opis") = T7.Text & ""

        ' A new row is added to myTable1 only after all its columns are filled.
        If vbooZapisPostoji = False Then
            myTable1.Rows.Add(Red1)
        End If
        'Upisi Red
        myAdapter.Update(myTable1)
        ' Refreshes the highest code shown after the write.
        NajvecaSifra()
    End Sub

    Private Sub BrisiZapis()
        Dim vb As Short
        If vbooZapisPostoji = True Then
            ' The default button is No, so pressing Enter at the prompt cancels the delete.
            vb = CShort(MsgBox("Da li ste sigurni ?", MsgBoxStyle.YesNo Or _
                   MsgBoxStyle.Critical Or MsgBoxStyle.Question Or MsgBoxStyle.DefaultButton2, "Brisanje opstine"))
            If vb = vbNo Then Exit Sub
            ' Deletes the first row of myTable1, which is taken to be the record that PrikaziZapis
            ' loaded.
            myTable1.Rows.Item(0).Delete()
            myAdapter.Update(myTable1)
            NajvecaSifra()
            vbooZapisPostoji = False
        End If
    End Sub

#Region "KeyPress"

    'Dozvoljava unos samo celih brojeva

    Private Sub T1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles T1.KeyPress, _
    T2.KeyPress, T4.KeyPress, T3.KeyPress, T7.KeyPress, T6.KeyPress, T5.KeyPress

        ' The "[" character is blocked in every box.
        If CStr(e.KeyChar) = "[" Then
            e.KeyChar = ControlChars.NullChar
        End If
        ' Backspace is always let through, so T1 can still be edited under its digits-only rule.
        If CStr(e.KeyChar) = ControlChars.Back Then Exit Sub

        Select Case ImePolja
            'Samo celi brojevi . 
            Case "T1"
                strCeliBrojevi = "0123456789"
                If InStr(strCeliBrojevi, e.KeyChar) = 0 Then
                    e.KeyChar = ControlChars.NullChar
                End If
                '........................................
        End Select

    End Sub
#End Region

#Region "Enter Leave"
    Private Sub T1_Enter(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles T1.Enter, T2.Enter, T4.Enter, T3.Enter, T7.Enter, T6.Enter, T5.Enter
        StojiNaTB = CType(sender, TextBox)
        ' Selects the whole text on entry so typing replaces it, and marks the active box in
        ' yellow; Leave restores white on the box last entered.
        StojiNaTB.Select(0, Len(StojiNaTB.Text))
        StojiNaTB.BackColor = Color.Yellow
        StojiNaTB.Focus()
    End Sub
    Private Sub T1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles T1.Leave, T2.Leave, T4.Leave, T3.Leave, T7.Leave, T6.Leave, T5.Leave
        StojiNaTB.BackColor = Color.White
    End Sub
#End Region
    Private Sub NajvecaSifra()
        strSQL = "SELECT MAX(Sifra) AS [NajvecaSifra] FROM MatOpstina"
        CitajTabelu(myTable1, strSQL, " ")
        BrojRedova = BrojRedova
        Red1 = RedW
        ' MAX returns NULL on an empty table, and that is shown as "NE POSTOJI".
        If IsDBNull(Red1("NajvecaSifra")) Then

            lbl21.Text = "NE POSTOJI"
        Else
            'Ispisi rezultat
            lbl21.Text = CStr(Red1("NajvecaSifra"))
        End If

    End Sub
    ''' <summary>
    ''' Despite its name this handles only T1; the box that had focus before is saved in vintIndexTB
    ''' before StojiNaTB switches to the sender.
    ''' </summary>
    Private Sub T7_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) _
        Handles T1.MouseDoubleClick
        '------------------------------------------------------------------------
        vintIndexTB = StojiNaTB
        StojiNaTB = CType(sender, TextBox)
        ImePolja = StojiNaTB.Name
        '------------------------------------------------------------------------
        Call TRAZI(e)

    End Sub
    ''' <summary>
    ''' Only T1 has a lookup: it prepares the query and the sort by Naziv, opens frmGridF2 modally,
    ''' then loads whatever code is in IzabranaSifra. If that is still empty, Val gives 0, so code 0
    ''' is looked up.
    ''' </summary>
    Private Sub TRAZI(ByVal e As System.EventArgs)

        Select Case ImePolja
            Case "T1"
                IzabranaSifra = ""
                strRedosled = "Naziv"
                FirmaDod = ""
                strSQL = "SELECT Sifra, Naziv FROM MatOpstina"
                frmGridF2.ShowDialog()
                PrikaziZapis(CInt(Val(IzabranaSifra)))
                ' Reapplies the highlight and selection to the current box after the dialog
                ' closes.
                Call T1_Enter(StojiNaTB, e) 'Vraca na Boju za aktivizovano polje
        End Select
    End Sub
    Private Sub cmdStampaj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdStampaj.Click
        frmMatSif.ShowDialog()
        ' After frmMatSif closes, the current box is disabled and input returns to T1.
        StojiNaTB.Enabled = False
        T1.Enabled = True
        T1.Focus()
    End Sub
    Private Sub cmdKraj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdKraj.Click
        Me.Close()
    End Sub

    Private Sub frmMatOpstina_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' CloseMinForma runs before Dispose, while the form object is still intact.
        CloseMinForma(Me)
        Me.Dispose()
    End Sub


    Private Sub ResizeMinMax(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' Every resize is passed to MinMaxForma together with this form.
        MinMaxForma(Me)
    End Sub
End Class
