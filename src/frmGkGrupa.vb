''' <summary>
''' A maintenance form for GkGrupa rows, which are keyed by the current firm code and a numeric
''' Sifra. The user types a Sifra in T1 and presses Enter, and PrikaziZapis loads the matching row
''' into T1–T4 or clears the form for a new entry. Enter on T4 saves through UpisiZapis, and F11
''' deletes through BrisiZapis after a confirmation. myTable1, Red1 and vbooZapisPostoji carry state
''' between these steps, so a load must come before a save or delete. After each save or delete,
''' NajvecaSifra rereads the highest Sifra into lbl21.
''' </summary>
Public Class frmGkGrupa
    ''' <summary>
    ''' Holds the result of the last CitajTabelu query; loading, saving, deleting and the maximum
    ''' lookup all use this same table.
    ''' </summary>
    Dim myTable1 As New DataTable
    Dim Red1 As DataRow
    Dim BrojRedova As Integer
    Dim gSQL As String
    ''' <summary>
    ''' Set True only when PrikaziZapis found a row; it decides whether UpisiZapis inserts or
    ''' updates, and it gates F11 deletion.
    ''' </summary>
    Dim vbooZapisPostoji As Boolean
    Private Sub frmGkGrupa_Activated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Activated
        NazivForme = Me
        'Ova naredba sluzi da bi se mogle kontrolisati sve ostale forme kada je otvorena ova forma
    End Sub

    Private Sub frmGkGrupa_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        NazivForme = Me
        vTabelaP = "GkGrupa"
        '-----------
        NajvecaSifra()
    End Sub

    ''' <summary>
    ''' One handler serves all four boxes and dispatches on the sender's name: Enter advances,
    ''' Escape steps back or closes from T1, F2 opens the lookup, F11 deletes and F12 closes.
    ''' </summary>
    Private Sub T1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles T1.KeyDown, T2.KeyDown, T3.KeyDown, T4.KeyDown

        StojiNaTB = sender
        ImePolja = StojiNaTB.Name
        Select Case e.KeyCode
            Case Keys.Enter
                Select Case ImePolja
                    Case "T1"
                        ' The Sifra must be non-empty and at most five characters; for example
                        ' "123456" keeps focus in T1 and nothing is loaded.
                        If StojiNaTB.Text = "" Or Len(StojiNaTB.Text) > 5 Then
                            StojiNaTB.Focus()
                            Exit Sub
                        End If
                        ' Val turns "007" into 7, so leading zeros select the same record.
                        PrikaziZapis(CInt(Val(StojiNaTB.Text)))
                        Skok(StojiNaTB)
                    Case "T2"
                        If StojiNaTB.Text = "" Then
                            StojiNaTB.Focus()
                            Exit Sub
                        End If
                        Skok(StojiNaTB)
                    Case "T4"
                        ' Enter on the last field ends the entry: focus returns to T1 before the
                        ' row is written and the form is cleared.
                        T4.Enabled = False
                        T1.Enabled = True
                        T1.Focus()
                        UpisiZapis()
                        BrisiFormu("0") 'Brise sve i oslobada polja da ce se uneti novi racunopolagac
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
                End Select
            Case Keys.F2
                vintIndexTB = StojiNaTB
                TRAZI(e)
            Case Keys.F10
                MsgBox("Taster F10 za sada nema funkciju !", MsgBoxStyle.Information, "Obavestenje")
            Case Keys.F11
                Select Case ImePolja
                    Case "T2", "T3", "T4"
                        If vbooZapisPostoji Then
                            BrisiZapis()
                            ' BrisiZapis leaves the flag True when the user answers No, so the
                            ' form is then left untouched.
                            If vbooZapisPostoji Then Exit Sub
                            BrisiFormu(0) 'Brise sve i oslobada polja da ce se uneti novi racunopolagac
                            StojiNaTB.Enabled = False
                            T1.Enabled = True
                            T1.Focus()
                        Else
                            MsgBox("RACUNOPOLAGAC ne postoji!", MsgBoxStyle.Information, "Brisanje racunopolagaca")
                        End If
                    Case Else
                End Select
            Case Keys.F12
                Select Case ImePolja
                    ' This case always matches because ImePolja was taken from the same name, so
                    ' F12 closes the form from any box.
                    Case StojiNaTB.Name
                        cmdKraj_Click(cmdKraj, New System.EventArgs())
                    Case Else
                End Select
            Case Else
        End Select
    End Sub
    ''' <summary>
    ''' Zero rows clear the form and mark the record absent, so the next save inserts a new row. A
    ''' value that cannot be assigned to a box raises an error, which is shown before the form
    ''' closes.
    ''' </summary>
    Private Sub PrikaziZapis(ByRef vvarSifra As Long)
        gSQL = "SELECT * FROM GkGrupa WHERE Firma = " & vlngSIFRA_FIRME & " AND Sifra = " & vvarSifra & ""
        CitajTabelu(myTable1, gSQL, " ")
        BrojRedova = BrojRedovaW

        If BrojRedova = 0 Then
            BrisiFormu(1)
            vbooZapisPostoji = False
            Exit Sub
        End If
        Red1 = RedW
        With Red1
            Try
                T1.Text = .Item("Sifra")
                T2.Text = .Item("Naziv")
                T3.Text = .Item("Ind")
                T4.Text = .Item("Opis")
                vbooZapisPostoji = True
            Catch ex As Exception
                vIspravkaGrid = False
                MessageBox.Show(ex.Message, "GRESKA", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button3)
                Me.Close()
                Exit Sub
            Finally
            End Try
        End With
    End Sub
    ''' <summary>
    ''' Firma and Sifra are set only for a new row, so an update never changes the key. Ind is
    ''' stored through Val, so "3a" becomes 3.
    ''' </summary>
    Private Sub UpisiZapis()
        If vbooZapisPostoji = False Then
            Red1 = myTable1.NewRow
            Red1.Item("Firma") = vlngSIFRA_FIRME
            Red1.Item("Sifra") = CInt(Val(T1.Text))
        End If
        With Red1
            .Item("Naziv") = T2.Text
            .Item("Ind") = Val(T3.Text)
            .Item("Opis") = T4.Text & ""
        End With
        If vbooZapisPostoji = False Then myTable1.Rows.Add(Red1)

        'Updatuje red.
        myAdapter.Update(myTable1)
        NajvecaSifra()
    End Sub
    ''' <summary>
    ''' Rows(0) is the row that PrikaziZapis loaded, because that query filters on both firm and
    ''' Sifra.
    ''' </summary>
    Private Sub BrisiZapis()
        If vbooZapisPostoji Then
            Dim vPressedButton As Short
            ' DefaultButton2 makes No the default, so a stray Enter does not delete.
            vPressedButton = MsgBox("Da li ste sigurni ?", CShort(MsgBoxStyle.Question) + CShort(MsgBoxStyle.YesNo) + CShort(MsgBoxStyle.Critical) + CShort(MsgBoxStyle.DefaultButton2), "Brisanje racunopolagaca")
            If vPressedButton = MsgBoxResult.No Then Exit Sub

            'Brisanje, red se markira kao IsDeleted
            myTable1.Rows(0).Delete()
            'Updatuje red.
            myAdapter.Update(myTable1)

            NajvecaSifra()

            vbooZapisPostoji = False
        End If
    End Sub
    ''' <summary>
    ''' Backspace always passes, "[" is dropped in every box, and T1 accepts only digits; ImePolja
    ''' is already set because KeyDown fires before KeyPress.
    ''' </summary>
    Private Sub T1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles T1.KeyPress, T2.KeyPress, T3.KeyPress, T4.KeyPress
        If e.KeyChar = vbBack Then
        ElseIf e.KeyChar = "[" Then
            e.KeyChar = Chr(0)
        ElseIf ImePolja = "T1" Then
            strCeliBrojevi = "0123456789"
            If InStr(strCeliBrojevi, e.KeyChar) = 0 Then
                e.KeyChar = Chr(0)
            End If
        End If
    End Sub

    Private Sub T1_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles T1.Enter, T2.Enter, T3.Enter, T4.Enter

        StojiNaTB = sender
        ' Selecting all the text lets typing replace the old value; the yellow highlight is reset
        ' to white on Leave.
        StojiNaTB.Select(0, Len(StojiNaTB.Text))
        StojiNaTB.BackColor = Color.Yellow
        StojiNaTB.Focus()

    End Sub

    Private Sub T1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles T1.Leave, T2.Leave, T3.Leave, T4.Leave

        StojiNaTB.BackColor = Color.White

    End Sub
    Private Sub NajvecaSifra()
        ' MAX returns a single row holding DBNull when the firm has no records, which is shown as
        ' "NE POSTOJI".
        strSQL = "SELECT MAX(Sifra) AS [NajvecaSifra] FROM GkGrupa WHERE FIRMA = " & vlngSIFRA_FIRME
        CitajTabelu(myTable1, strSQL, " ")
        BrojRedova = BrojRedovaW
        Red1 = RedW
        If IsDBNull(Red1.Item("NajvecaSifra")) Then
            lbl21.Text = "NE POSTOJI"
        Else
            lbl21.Text = Red1.Item("NajvecaSifra")
        End If
    End Sub

    ''' <summary>
    ''' A double-click on T1 opens the same lookup as F2.
    ''' </summary>
    Private Sub T7_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles T1.MouseDoubleClick
        vintIndexTB = StojiNaTB
        StojiNaTB = sender
        ImePolja = StojiNaTB.Name
        TRAZI(e)
    End Sub
    ''' <summary>
    ''' Only T1 has a lookup. Settings reach frmGridF2 through shared variables, and IzabranaSifra
    ''' is cleared first; if the dialog leaves it empty, Val gives 0 and Sifra 0 is looked up.
    ''' </summary>
    Private Sub TRAZI(ByVal e As System.EventArgs)
        Select Case ImePolja
            Case "T1"
                IzabranaSifra = ""
                strRedosled = "Naziv"
                FirmaDod = vlngSIFRA_FIRME
                strSQL = "SELECT Sifra, Naziv, Ind FROM GkGrupa "
                My.Forms.frmGridF2.ShowDialog()
                PrikaziZapis(CInt(Val(IzabranaSifra)))
                T1_Enter(StojiNaTB, e)
        End Select
    End Sub
    Private Sub cmdStampaj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdStampaj.Click
        My.Forms.frmMatSif.ShowDialog()

        ' After the print dialog, entry starts again from T1.
        StojiNaTB.Enabled = False
        T1.Enabled = True
        T1.Focus()

    End Sub

    Private Sub cmdKraj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdKraj.Click
        Me.Close()
    End Sub

    Private Sub frmGkGrupa_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' The form is removed through CloseMinForma before its resources are released.
        CloseMinForma(Me)
        Me.Dispose()
    End Sub

    Private Sub ResizeMinMax(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        MinMaxForma(Me)
    End Sub
End Class
