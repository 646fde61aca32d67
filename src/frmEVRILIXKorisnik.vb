''' <summary>
''' Users of the program (EVRILIXUser: Korisnik, Lozinka, Nivo, Napomena), from the login's
''' "Novi korisnik" button. A Napomena beginning with "frm" names the form the login opens for
''' that user instead of the main menu. Keyboard entry as in frmMatTb.
''' </summary>
Public Class frmEVRILIXKorisnik
    ''' <summary>
    ''' myTable1 holds the row of the user named in T1, as refilled by PrikaziZapis, and myAdapterF
    ''' is the adapter that read it; UpisiZapis and BrisiZapis write back through that adapter.
    ''' </summary>
    Dim myTable1 As New DataTable
    Dim myAdapterF As OleDb.OleDbDataAdapter
    Dim Red1 As DataRow
    ''' <summary>
    ''' True only while myTable1 holds an existing user. It decides whether UpisiZapis adds a new
    ''' row or changes the loaded one, and whether F11 may delete.
    ''' </summary>
    Dim vbooZapisPostoji As Boolean
    '--------------------------------------------------------------
    Private Sub frmEVRILIXKorisnik_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load, Me.Activated
        NazivForme = Me
    End Sub
    '--------------------------------------------------------------
    Private Sub T1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles T4.KeyDown, T3.KeyDown, T2.KeyDown, T1.KeyDown
        StojiNaTB = CType(sender, TextBox)
        ImePolja = StojiNaTB.Name

        Select Case e.KeyCode
            Case Keys.Enter
                Select Case ImePolja
                    Case "T1"
                        If StojiNaTB.Text = "" Then
                            StojiNaTB.Focus() : Exit Sub
                        End If
                        ' The user is looked up before focus moves on, so the fields show an
                        ' existing user's data or are emptied for a new one.
                        PrikaziZapis(StojiNaTB.Text)
                        Skok(StojiNaTB)
                    Case "T2"
                        If StojiNaTB.Text = "" Then
                            StojiNaTB.Focus() : Exit Sub
                        End If
                        Skok(StojiNaTB)
                    Case "T4"
                        T4.Enabled = False
                        T1.Enabled = True
                        T1.Focus()
                        ' T4 is the last field, so Enter here saves the user and brings entry back
                        ' to T1 for the next name.
                        UpisiZapis()
                        BrisiFormu(0)
                        Exit Sub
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
            Case Keys.F11
                If ImePolja = "T1" Then Exit Sub
                If vbooZapisPostoji = True Then
                    BrisiZapis()
                    ' BrisiZapis clears the flag only when deletion is confirmed, so answering No
                    ' leaves the form as it was.
                    If vbooZapisPostoji Then Exit Sub
                    BrisiFormu(0)
                    StojiNaTB.Enabled = False
                    T1.Enabled = True
                    T1.Focus()
                Else
                    MsgBox("Korisnik ne postoji!", vbInformation, "Brisanje korisnika")
                End If
            Case Keys.F12
                cmdKraj_Click(cmdKraj, New System.EventArgs)
        End Select
    End Sub
    '------------------------------------------------------------------------------
    Private Sub PrikaziZapis(ByVal Korisnik As String)
        ' The name goes in as a parameter, not into the SQL text, and the adapter returned is kept
        ' for the later Update or Delete.
        myAdapterF = CitajTabeluP(myTable1, "SELECT * FROM EVRILIXUser WHERE Korisnik = ?", Korisnik)
        If myTable1.Rows.Count = 0 Then
            BrisiFormu(1)
            ' With no match, the next save adds a new row keyed by the name in T1.
            vbooZapisPostoji = False
            Exit Sub
        End If
        Red1 = myTable1.Rows(0)
        With Red1
            T1.Text = .Item("Korisnik")
            T2.Text = .Item("Lozinka").ToString
            T3.Text = .Item("Nivo").ToString
            T4.Text = .Item("Napomena").ToString
        End With
        vbooZapisPostoji = True
    End Sub
    '------------------------------------------------------------------
    Private Sub UpisiZapis()
        If vbooZapisPostoji = False Then
            ' Korisnik is set only on a new row, so saving an existing user never changes its
            ' name.
            Red1 = myTable1.NewRow
            Red1.Item("Korisnik") = T1.Text
        End If
        With Red1
            ' Stored passwords are hashed. The hash is made only when T2 differs from the stored
            ' text, so an unchanged T2, which shows the stored hash, is not hashed a second time.
            ' On a new row Lozinka is DBNull, whose ToString is "", so a non-empty T2 is always
            ' hashed.
            If T2.Text <> .Item("Lozinka").ToString Then .Item("Lozinka") = HashLozinke(T2.Text)
            ' KeyPress lets only digits into T3, and an empty T3 gives 0.
            .Item("Nivo") = Val(T3.Text)
            .Item("Napomena") = T4.Text
        End With
        If vbooZapisPostoji = False Then myTable1.Rows.Add(Red1)
        myAdapterF.Update(myTable1)
    End Sub
    '----------------------------------------------------------------------------
    Private Sub BrisiZapis()
        Dim vI As Short
        vI = MsgBox("Da li ste sigurni ?", vbQuestion + vbCritical + vbYesNo + vbDefaultButton2, "Brisanje korisnika")
        If vI = vbNo Then Exit Sub
        ' Row 0 is the only loaded row. Delete marks it, and Update then removes it from the
        ' database.
        myTable1.Rows(0).Delete()
        myAdapterF.Update(myTable1)
        vbooZapisPostoji = False
    End Sub
    '----------------------------------------------------------------------------
    Private Sub T1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles T4.KeyPress, T3.KeyPress, T2.KeyPress, T1.KeyPress
        If e.KeyChar = vbBack Then Exit Sub
        ' ImePolja is set in KeyDown, which runs before KeyPress for the same key, so it names the
        ' box being typed in. Only T3 is limited to digits.
        If ImePolja = "T3" Then
            strCeliBrojevi = "0123456789"
            ' Setting Chr(0) drops the key.
            If InStr(strCeliBrojevi, e.KeyChar) = 0 Then e.KeyChar = Chr(0)
        End If
    End Sub
    '-----------------------------------------------------------------------------
    Private Sub T1_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles T4.Enter, T3.Enter, T2.Enter, T1.Enter
        StojiNaTB = CType(sender, TextBox)
        ' Selecting all the text means the first key typed replaces the old value.
        StojiNaTB.Select(0, Len(StojiNaTB.Text))
        StojiNaTB.BackColor = Color.Yellow
    End Sub
    '--------------------------------------------------------------------------
    Private Sub T1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles T4.Leave, T3.Leave, T2.Leave, T1.Leave
        StojiNaTB.BackColor = Color.White
    End Sub
    '========================================================================================
    Private Sub cmdKraj_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdKraj.Click
        Me.Close()
    End Sub

    Private Sub frmEVRILIXKorisnik_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        CloseMinForma(Me)
        Me.Dispose()
    End Sub

    Private Sub ResizeMinMax(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        MinMaxForma(Me)
    End Sub
End Class
