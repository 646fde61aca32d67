''' <summary>
''' Maintains RobParametri records keyed by Posao through a keyboard-driven form. Enter in T1 looks
''' the key up, T2 to T4 are then filled in turn, and Enter in T5 saves the record and resets the
''' form. PrikaziZapis loads the record into myTable1 and sets vbooZapisPostoji. UpisiZapis uses
''' that flag to choose between adding a new row and editing the loaded one, and F11 uses it to
''' decide whether a delete is allowed. myTable2 holds the whole table for the grid and is reloaded
''' on each activation and after each save. The order lookup, edit, save matters because UpisiZapis
''' and BrisiZapis act on the row PrikaziZapis left in myTable1.
''' </summary>
Public Class frmRobParametri
    ''' <summary>
    ''' Holds the lookup result for one Posao; BrisiZapis deletes its first row.
    ''' </summary>
    Dim myTable1 As New DataTable
    Dim myTable2 As New DataTable
    Dim Red1 As DataRow
    Dim BrojRedova As Integer
    Dim gSQL As String
    ''' <summary>
    ''' True when the last lookup found a record; it switches UpisiZapis between update and insert
    ''' and gates deletion.
    ''' </summary>
    Dim vbooZapisPostoji As Boolean
    Private Sub frmRobParametri_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        NazivForme = Me

        ' Reloading on every activation picks up changes made while the form was inactive.
        DodajGrid()
    End Sub
    Private Sub frmRobParametri_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        NazivForme = Me

    End Sub
    Private Sub T1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles T1.KeyDown, T2.KeyDown, T3.KeyDown, T4.KeyDown, T5.KeyDown
        ' Kept in shared state so Skok, Nazad and the other handlers act on the box that received
        ' the key.
        StojiNaTB = sender
        ImePolja = StojiNaTB.Name

        Select Case e.KeyCode
            Case Keys.Enter
                Select Case ImePolja
                    Case "T1"
                        ' An empty box keeps focus, so T1 to T4 can't be left without a value.
                        If StojiNaTB.Text = "" Then StojiNaTB.Focus() : Exit Sub

                        ' The lookup must run before moving on so that T2 to T5 show the stored
                        ' values and the insert/update flag is set.
                        PrikaziZapis()

                        Skok(StojiNaTB)
                    Case "T2"
                        If StojiNaTB.Text = "" Then StojiNaTB.Focus() : Exit Sub

                        Skok(StojiNaTB)
                    Case "T3"
                        If StojiNaTB.Text = "" Then StojiNaTB.Focus() : Exit Sub

                        Skok(StojiNaTB)
                    Case "T4"
                        If StojiNaTB.Text = "" Then StojiNaTB.Focus() : Exit Sub

                        Skok(StojiNaTB)
                    Case "T5"

                        ' T5 has no empty check, so Enter here saves whatever the boxes hold and
                        ' then returns input to T1.
                        T5.Enabled = False
                        T1.Enabled = True
                        T1.Focus()
                        UpisiZapis()
                        BrisiFormu("0")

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
            Case Keys.F10
                MsgBox("Taster F10 za sada nema funkciju !", MsgBoxStyle.Information, "Obavestenje")
            Case Keys.F11
                Select Case ImePolja
                    Case "T2", "T3", "T4"
                        ' BrisiZapis leaves the flag True when the user answers No, so the form is
                        ' only cleared after an actual delete.
                        If vbooZapisPostoji = True Then
                            BrisiZapis()
                            If vbooZapisPostoji = True Then Exit Sub
                            BrisiFormu(0)
                            StojiNaTB.Enabled = False
                            T1.Enabled = True
                            T1.Focus()
                        Else
                            MsgBox("VD ne postoji!", MsgBoxStyle.Information, "Brisanje vd-a")
                        End If
                End Select
            Case Keys.F12
                Select Case ImePolja
                    Case "T1" To PosTex
                        cmdKraj_Click(cmdKraj, New System.EventArgs())
                End Select
        End Select
    End Sub
    Private Sub PrikaziZapis()
        ' Single quotes are doubled, so a key such as O'X becomes 'O''X' in the SQL text.
        gSQL = "SELECT * FROM RobParametri " & _
               "WHERE Posao = '" & Replace(T1.Text, "'", "''") & "'"

        CitajTabelu(myTable1, gSQL, " ")

        BrojRedova = BrojRedovaW

        ' When nothing matches, the form is cleared and the record is marked new, so the next save
        ' inserts it.
        If BrojRedova = 0 Then
            BrisiFormu(1)
            vbooZapisPostoji = False
        Else
            Red1 = RedW

            Try
                With Red1
                    ' A column value that can't convert to text raises an error that the Catch
                    ' reports before closing the form.
                    T1.Text = .Item("Posao")
                    T2.Text = .Item("Vp")
                    T3.Text = .Item("Vd")
                    T4.Text = .Item("Konto")
                    T5.Text = .Item("Konto2")

                    vbooZapisPostoji = True
                End With
            Catch ex As Exception
                vIspravkaGrid = False

                MessageBox.Show(ex.Message, "GRESKA", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button3)

                Me.Close()
            End Try
        End If
    End Sub
    Private Sub UpisiZapis()
        Try
            ' For a new record, a fresh row is created from myTable1's schema and given the key;
            ' for an existing one, Red1 is still the row loaded by PrikaziZapis.
            If vbooZapisPostoji = False Then
                Red1 = myTable1.NewRow()

                Red1.Item("Posao") = T1.Text
            End If

            With Red1
                .Item("Vp") = T2.Text
                .Item("VD") = T3.Text
                .Item("Konto") = T4.Text
                .Item("Konto2") = T5.Text
            End With

            ' Only new rows are added, because an edited row already belongs to myTable1 and
            ' adding it again would throw.
            If vbooZapisPostoji = False Then myTable1.Rows.Add(Red1)
            myAdapter.Update(myTable1)
            DodajGrid()
        Catch ex As Exception
            vIspravkaGrid = False

            MessageBox.Show(ex.Message, "GRESKA", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button3)

            Me.Close()
        Finally

        End Try
    End Sub
    Private Sub BrisiZapis()
        If vbooZapisPostoji = True Then
            Dim vSG As Short

            vSG = MsgBox("Da li ste sigurni ?", MsgBoxStyle.Exclamation + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Brisanje parametra")

            If vSG = vbNo Then Exit Sub

            ' Relies on the record from the last lookup being the first row of myTable1.
            myTable1.Rows(0).Delete()
            myAdapter.Update(myTable1)

            vbooZapisPostoji = False
        End If
    End Sub
    Private Sub T7_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles T1.MouseDoubleClick
        ' The previous box is remembered before StojiNaTB switches to the clicked one.
        vintIndexTB = StojiNaTB

        StojiNaTB = sender
        ImePolja = StojiNaTB.Name
    End Sub
    Private Sub T1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles T1.KeyPress, T2.KeyPress, T3.KeyPress, T4.KeyPress
        ' Backspace passes through unfiltered so that digits can still be erased.
        If e.KeyChar = vbBack Then Exit Sub

        If e.KeyChar = "[" Then e.KeyChar = ""

        ' ImePolja is set by KeyDown, which fires before KeyPress, so it names the box being typed
        ' in; T2 and T3 accept digits only, and T5 is not filtered at all.
        If ImePolja = "T2" Or ImePolja = "T3" Then
            strCeliBrojevi = "0123456789"

            If InStr(strCeliBrojevi, e.KeyChar) = 0 Then e.KeyChar = ""
        End If
    End Sub
    Private Sub T1_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles T1.Enter, T2.Enter, T3.Enter, T4.Enter, T5.Enter
        StojiNaTB = sender
        ' Selecting all the text lets typing replace the old value.
        StojiNaTB.Select(0, Len(StojiNaTB.Text))

        StojiNaTB.BackColor = Color.Yellow
        StojiNaTB.Focus()
    End Sub
    Private Sub T1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles T1.Leave, T2.Leave, T3.Leave, T4.Leave, T5.Leave
        ' StojiNaTB still points to the box being left, because the Enter handler set it.
        StojiNaTB.BackColor = Color.White
    End Sub
    Private Sub cmdStampaj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdStampaj.Click
        frmRobParametriSif.ShowDialog()

        StojiNaTB.Enabled = False
        T1.Enabled = True
        T1.Focus()
    End Sub
    Private Sub DodajGrid()
        gSQL = "SELECT * FROM RobParametri "

        CitajTabeluM(myTable2, gSQL, " ")

        NalogGrid()
    End Sub
    Private Sub NalogGrid()
        ' Rebinding after each reload makes the grid show the current contents of myTable2.
        DataGridView1.DataSource = myTable2
    End Sub

    Private Sub cmdKraj_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdKraj.Click
        Me.Close()
    End Sub

    Private Sub frmRobParametri_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        CloseMinForma(Me)

        Dispose()
    End Sub

    Private Sub ResizeMinMax(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        MinMaxForma(Me)
    End Sub
End Class
