' A Windows Forms screen for looking up, entering, changing and deleting rows of the
' MatTrgovackiPutnik table, keyed by the numeric Sifra. The user types a code in T1 and presses
' Enter; PrikaziZapis loads that row into T1–T11 and sets vbooZapisPostoji. Enter then steps
' through the boxes, Enter on T11 saves through UpisiZapis, and F11 on T2–T4 deletes through
' BrisiZapis. myTable1, Red1 and the flag are shared by these methods. NajvecaSifra refills
' myTable1 with a one-row MAX query, so a save or delete must be preceded by a fresh PrikaziZapis.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports System

Public Class frmMatTrgovackiPutnik

    ''' <summary>
    ''' Holds whatever the last CitajTabelu call returned: either the record loaded by PrikaziZapis
    ''' or the single MAX row from NajvecaSifra. UpisiZapis and BrisiZapis work on it directly.
    ''' </summary>
    Dim myTable1 As New DataTable
    Dim Red1 As DataRow
    Dim BrojRedova As Integer
    Dim gSQL As String 'SQL naredbe
    ''' <summary>
    ''' Set by PrikaziZapis and cleared by BrisiZapis. It makes UpisiZapis choose between inserting
    ''' and updating, and it lets F11 delete.
    ''' </summary>
    Dim vbooZapisPostoji As Boolean 'Ako je TRUE zapis POSTOJI, ako je FALSE zapis ne postoji

    Private Sub frmMatTrgovackiPutnik_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        NazivForme = Me
    End Sub

    Private Sub frmMatTrgovackiPutnik_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        NazivForme = Me
        ' Shows the highest existing code in lbl21 when the form opens.
        Call NajvecaSifra()
    End Sub

    ''' <summary>
    ''' One handler for all eleven boxes. It stores the current box in StojiNaTB and ImePolja, and
    ''' the KeyPress handler and TRAZI read them from there.
    ''' </summary>
    Private Sub T1_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles T1.KeyDown, T2.KeyDown, T3.KeyDown, T4.KeyDown, T5.KeyDown, T6.KeyDown, T7.KeyDown, T8.KeyDown, T11.KeyDown, T10.KeyDown, T9.KeyDown
        StojiNaTB = eventSender
        ImePolja = StojiNaTB.Name

        Select Case eventArgs.KeyCode
            Case System.Windows.Forms.Keys.Enter
                Select Case ImePolja
                    Case "T1"
                        ' A code is accepted only if it is non-empty and at most 5 characters
                        ' long; for example, "123456" keeps the focus on T1. Otherwise the row is
                        ' loaded before moving on.
                        If StojiNaTB.Text = "" Or Len(StojiNaTB.Text) > 5 Then
                            StojiNaTB.Focus()
                            Exit Sub
                        Else
                            'Unos druge sifre na ekranu
                            Call PrikaziZapis(CInt(Val(StojiNaTB.Text)))
                            Skok(StojiNaTB)
                        End If
                    Case "T2"
                        If StojiNaTB.Text = "" Then
                            StojiNaTB.Focus()
                            Exit Sub
                        Else
                            Skok(StojiNaTB)
                        End If
                    ' Enter on T11 finishes entry: it locks T11, returns to T1, writes the record
                    ' and then clears the form.
                    Case "T11"
                        ' Unos druge sifre na ekranu
                        T11.Enabled = False
                        T1.Enabled = True
                        T1.Focus()
                        Call UpisiZapis()
                        Call BrisiFormu("0")
                    Case Else
                        Skok(StojiNaTB)
                End Select
            Case System.Windows.Forms.Keys.Escape
                Select Case ImePolja
                    Case "T1"
                        Me.Close()
                    Case Else
                        Nazad(StojiNaTB)
                End Select
            Case System.Windows.Forms.Keys.F1
                Select Case ImePolja
                    ' F1 performs no action in either branch.
                    Case Is < "T1", Is > PosTex
                    Case Else
                End Select
            Case System.Windows.Forms.Keys.F2 'OBAVEZNO JE, POSTAVITI FORMU NA ZAHTEV, STAMPANJE ILI OBRADE
                ' The current box is remembered in vintIndexTB before the search, and TRAZI only
                ' acts when the box is T1.
                vintIndexTB = StojiNaTB
                Call TRAZI((eventArgs))
            Case System.Windows.Forms.Keys.F10
                MsgBox("Taster F10 za sada nema funkciju !", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Obavestenje")
            Case System.Windows.Forms.Keys.F11
                Select Case ImePolja
                    Case "T2", "T3", "T4"
                        ' Deletion is offered only from T2–T4 and only for a loaded record. If the
                        ' flag is still true after BrisiZapis, the user answered No and the form
                        ' is left as it is.
                        If vbooZapisPostoji Then
                            Call BrisiZapis()
                            If vbooZapisPostoji Then Exit Sub
                            Call BrisiFormu(0)
                            StojiNaTB.Enabled = False
                            T1.Enabled = True
                            T1.Focus()
                        Else
                            MsgBox("Trgovacki putnik ne postoji!", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "Brisanje trgovackog putnika")
                        End If
                    Case Else
                End Select
            Case System.Windows.Forms.Keys.F12
                Select Case ImePolja
                    ' Box names are compared as text, so "T10" sorts between "T1" and "T2". Boxes
                    ' in the T1..PosTex range close the form on F12.
                    Case Is < "T1", Is > PosTex
                        ' OSTALE TEXTBOX KONTROLE
                    Case Else
                        Call cmdKraj_Click(cmdKraj, New System.EventArgs())
                End Select
        End Select
    End Sub


    Private Sub PrikaziZapis(ByRef vvarSifra As Long)
        ' The numeric code is concatenated into the SQL text, so a code of 42 gives "... WHERE
        ' Sifra = 42".
        gSQL = "SELECT * FROM MatTrgovackiPutnik WHERE Sifra = " & vvarSifra & ""

        CitajTabelu(myTable1, gSQL, " ")
        ' Read right after CitajTabelu, which leaves the row count in BrojRedovaW and the row in
        ' RedW.
        BrojRedova = BrojRedovaW

        If BrojRedova = 0 Then
            'NE POSTOJI ZAPIS
            Call BrisiFormu(1)
            ' With no matching row, UpisiZapis will later add a new row to myTable1 instead of
            ' updating one.
            vbooZapisPostoji = False
            Exit Sub
        Else
            'POSTOJI ZAPIS
            Red1 = RedW
            Try
                With Red1
                    ' Under Option Strict Off the values are converted implicitly. A DBNull in any
                    ' column throws here, the message is shown and the form closes.
                    T1.Text = .Item("Sifra")
                    T2.Text = .Item("Naziv")
                    T3.Text = .Item("Adresa")
                    T4.Text = .Item("Mesto")
                    T5.Text = .Item("Ziro")
                    T6.Text = .Item("Ziro1")
                    T7.Text = .Item("MB")
                    T8.Text = .Item("Tel")
                    T9.Text = .Item("Teren")
                    T10.Text = .Item("Rez1")
                    T11.Text = .Item("Rez2")
                    vbooZapisPostoji = True
                End With
            Catch excpt As Exception ' Catch exceptions.
                vIspravkaGrid = False
                'MessageBox.Show() - show an application-modal message box.
                MessageBox.Show(excpt.Message, "GRESKA", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button3)
                'MessageBoxDefaultButton.Button3 - The third button is the default button.
                Me.Close()
            Finally
            End Try
        End If
    End Sub

    Private Sub UpisiZapis()
        ' Only a new record takes Sifra from T1; an update keeps the Sifra of the loaded row.
        If vbooZapisPostoji = False Then
            Red1 = myTable1.NewRow()
            Red1("Sifra") = CInt(Val(T1.Text))
        End If

        Try
            With Red1
                .Item("Naziv") = T2.Text
                .Item("Adresa") = T3.Text & ""
                .Item("Mesto") = T4.Text & ""
                .Item("Ziro") = T5.Text & ""
                .Item("Ziro1") = T6.Text & ""
                .Item("MB") = T7.Text & ""
                .Item("Tel") = T8.Text & ""
                .Item("Teren") = T9.Text & ""
                .Item("Rez1") = T10.Text & ""
                .Item("Rez2") = T11.Text & ""
                ' The current user is recorded on every save.
                .Item("Korisnik") = vstrKORISNIK
            End With

            If vbooZapisPostoji = False Then myTable1.Rows.Add(Red1)
            ' The adapter sends either an insert or an update, depending on the row state.
            ' NajvecaSifra then replaces myTable1's contents, so a later save needs PrikaziZapis
            ' to run again.
            myAdapter.Update(myTable1)
            Call NajvecaSifra()
        Catch excpt As Exception ' Catch exceptions.
            'MessageBox.Show() - show an application-modal message box.
            MessageBox.Show(excpt.Message, "GRESKA", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button3)
            'MessageBoxDefaultButton.Button3 - The third button is the default button.
            Me.Close()
        Finally
        End Try
    End Sub


    Private Sub BrisiZapis()
        Dim Response As Short

        If vbooZapisPostoji = True Then
            ' DefaultButton2 makes No the default answer. Answering No leaves the flag true, and
            ' the F11 caller checks for that.
            Response = MsgBox("Da li ste sigurni ?", MsgBoxStyle.Critical + MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, "Brisanje trgovackog putnika")
            If Response = MsgBoxResult.No Then
                Exit Sub
            End If
            ' Row 0 is the loaded record, because PrikaziZapis filtered by code. Delete only marks
            ' the row, and Update sends the delete to the database.
            myTable1.Rows(0).Delete()
            myAdapter.Update(myTable1)
            Call NajvecaSifra()
            vbooZapisPostoji = False
        End If
    End Sub

    Private Sub T1_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles T1.KeyPress, T2.KeyPress, T3.KeyPress, T4.KeyPress, T5.KeyPress, T6.KeyPress, T7.KeyPress, T8.KeyPress, T11.KeyPress, T10.KeyPress, T9.KeyPress
        ' Backspace always passes, and "[" is blocked in every box. ImePolja was set by KeyDown,
        ' which fires before KeyPress, so T1 receives digits only.
        If eventArgs.KeyChar = vbBack Then 'BACKSPACE
        Else
            'ZAGRADE NISU DOZVOLJENE
            If eventArgs.KeyChar = "[" Then eventArgs.KeyChar = Chr(0)
            If ImePolja = "T1" Then
                strCeliBrojevi = "0123456789"
                If InStr(strCeliBrojevi, eventArgs.KeyChar) = 0 Then eventArgs.KeyChar = Chr(0)
            End If
        End If
    End Sub

    Private Sub T1_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles T1.Enter, T2.Enter, T3.Enter, T4.Enter, T5.Enter, T6.Enter, T7.Enter, T8.Enter, T11.Enter, T10.Enter, T9.Enter
        StojiNaTB = eventSender

        ' The whole text is selected so typing replaces it. The yellow highlight is reset to white
        ' by T1_Leave.
        StojiNaTB.Select(0, Len(StojiNaTB.Text))
        StojiNaTB.BackColor = System.Drawing.Color.Yellow
        StojiNaTB.Focus()
    End Sub

    Private Sub T1_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles T1.Leave, T2.Leave, T3.Leave, T4.Leave, T5.Leave, T6.Leave, T7.Leave, T8.Leave, T11.Leave, T10.Leave, T9.Leave
        StojiNaTB.BackColor = System.Drawing.Color.White
    End Sub

    Private Sub NajvecaSifra()
        ' MAX over an empty table still returns one row whose value is NULL, which is why the
        ' result is checked with IsDBNull.
        strSQL = "SELECT MAX(Sifra) AS [NajvecaSifra] FROM MatTrgovackiPutnik"

        CitajTabelu(myTable1, strSQL, " ")
        BrojRedova = BrojRedovaW
        Red1 = RedW

        If IsDBNull(Red1.Item("NajvecaSifra")) = True Then
            lbl21.Text = "NE POSTOJI"
        Else
            lbl21.Text = Red1.Item("NajvecaSifra")
        End If
    End Sub
    ''' <summary>
    ''' Despite its name, this handler is wired only to T1. vintIndexTB receives the previously
    ''' focused box before StojiNaTB is updated.
    ''' </summary>
    Private Sub T7_MouseDoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles T1.MouseDoubleClick
        vintIndexTB = StojiNaTB
        StojiNaTB = eventSender
        ImePolja = StojiNaTB.Name
        Call TRAZI((eventArgs))
    End Sub

    Private Sub TRAZI(ByVal e As System.EventArgs)
        Select Case ImePolja
            ' Clears IzabranaSifra before the modal grid opens. If nothing is chosen it stays
            ' empty, Val returns 0, and code 0 is looked up, which clears the form.
            Case "T1" : IzabranaSifra = "" : strRedosled = "Naziv" : FirmaDod = ""
                strSQL = "SELECT Sifra, Naziv, Teren FROM MatTrgovackiPutnik"

                frmGridF2.ShowDialog()

                Call Me.PrikaziZapis(CInt(Val(IzabranaSifra)))
                ' Calls T1_Enter again so the loaded code is selected and highlighted.
                Call T1_Enter(StojiNaTB, e)
        End Select
    End Sub

    Private Sub cmdStampaj_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdStampaj.Click

        ' Only disables the current box and returns the focus to T1.
        StojiNaTB.Enabled = False
        T1.Enabled = True
        T1.Focus()

    End Sub

    Private Sub cmdKraj_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdKraj.Click
        Me.Close()
    End Sub


    Private Sub frmMatTrgovackiPutnik_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Calls CloseMinForma with the closing form, then disposes of it.
        CloseMinForma(Me)
        Me.Dispose()
    End Sub

    Private Sub ResizeMinMax(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        ' Calls MinMaxForma on every resize.
        MinMaxForma(Me)
    End Sub
End Class
