''' <summary>
''' Maintains RobNormativ rows for the current firm, each keyed by firm, SifArtikla and
''' SifMaterijala. Enter in T1 looks the code up with ArtCit and fills the grid with every row for
''' that article (NalogGrid). Enter in T2 loads the single matching row into myTable1 and Red1
''' (PrikaziZapis), and sets vbooZapisPostoji. That flag decides whether UpisiZapis, run by Enter in
''' T6, inserts or updates, and whether F11 may delete. UpisiZapis and BrisiZapis therefore depend
''' on PrikaziZapis having run for the same T1/T2 pair first.
''' </summary>
Public Class frmRobNormativ

Dim myTable1 As New DataTable '1. GRID iz normativa
Dim myTable As New DataTable  '2. GRID iz artikala
''' <summary>
''' Row being edited: either taken from RedW1 in PrikaziZapis or created by UpisiZapis when no row
''' exists.
''' </summary>
Dim Red1 As DataRow
Dim BrojRedova As Integer 'ovo sam dodao da bih znao koliko redova ima da ne bude greška i izadje iz prog.

Dim gSQL As String
Dim DatKal1 As String

Dim vbooIspravka As Boolean
Dim vbooPostoji As Boolean
Dim TekuciRed As Integer
Dim BOJA As Color
Dim Koef As Object
''' <summary>
''' True only after PrikaziZapis finds a row; BrisiZapis clears it after a confirmed delete.
''' </summary>
Dim vbooZapisPostoji As Boolean

Private Sub frmRobNormativ_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
    ' Field to focus when the form is activated; T1_Leave keeps it updated.
    vintIndexTB = T1
    T0.Text = vlngSIFRA_FIRME
    lbl0.Text = vstrIME_FIRME
    BOJA = Me.BackColor
End Sub

Private Sub frmRobNormativ_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
    NazivForme = Me
    IdiNaTxt = T1
    PosTxt = T6

    vintIndexTB.Focus()
End Sub

Private Sub T1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles T1.KeyDown, T4.KeyDown, T5.KeyDown, T6.KeyDown, T2.KeyDown, T3.KeyDown
    ' Both are set before any branch so Skok, Nazad and TRAZI work on the field that raised the
    ' key.
    StojiNaTB = sender
    ImePolja = StojiNaTB.Name

    Select Case e.KeyCode
        Case Keys.Enter
            Select Case ImePolja
                Case "T1"
                    StojiNaTB.Text = UCase(StojiNaTB.Text)

                    strSifra_cit = StojiNaTB.Text
                    ArtCit()
                    lbl1.Text = strNaziv_cit

                    ' An unknown code leaves focus in T1 and the grid unchanged.
                    If Not booPostoji_cit Then Exit Sub
                    NalogGrid()  '//  "SifMaterijala     UtrJm       Rezerva     Grupa     Indikator" -11
                    Skok(StojiNaTB)

                Case "T2"
                    StojiNaTB.Text = UCase(StojiNaTB.Text)
                    strSifra_cit = StojiNaTB.Text
                    ArtCit()
                    lbl2.Text = strNaziv_cit
                    If Not booPostoji_cit Then Exit Sub
                    PrikaziZapis()
                    Skok(StojiNaTB)

                Case "T3"
                    ' Val gives 0 for empty or non-numeric text, so "0" or "" keeps focus in T3.
                    If Val(StojiNaTB.Text) <= 0 Then
                        Exit Sub
                    Else
                        Skok(StojiNaTB)
                    End If

                Case "T6"
                    ' Enter with two or more characters in T6 does nothing.
                    If Len(T6.Text) > 1 Then Exit Sub
                    ' After saving, T2 gets focus again, so the next material can be entered for
                    ' the same article.
                    T6.Enabled = False
                    UpisiZapis()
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
                Case "T1" To PosTex
            End Select

        Case Keys.F2
            vintIndexTB = StojiNaTB
            TRAZI(e)

        Case Keys.F8
            vintIndexTB = StojiNaTB
            Select Case ImePolja
                Case "T1"
                    frmMatArtikla.ShowDialog()
                Case "T2"
                    frmMatArtikla.ShowDialog()
            End Select

        Case Keys.F10
            MsgBox("Taster F10 za sada nema funkciju !", MsgBoxStyle.Information, "Obavestenje")
            Exit Sub

        Case Keys.F11
            Select Case ImePolja
                Case "T2", "T3", "T4"
                    ' Deletion is offered only from T2, T3 or T4 once a row was loaded.
                    If Not vbooZapisPostoji Then
                        MsgBox("Normativ ne postoji!", MsgBoxStyle.Information, "Brisanje normativa")
                        Exit Sub
                    Else
                        BrisiZapis()
                        ' Still true means the user answered No, so the form is left as it is.
                        If vbooZapisPostoji Then Exit Sub
                        BrisiFormu(1)
                        StojiNaTB.Enabled = False
                        T1.Enabled = True
                        T1.Focus()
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
    ' Single quotes are doubled so a code such as O'K stays inside its SQL string literal.
    gSQL = "SELECT * FROM RobNormativ WHERE Firma =" & vlngSIFRA_FIRME & " AND SifArtikla = '" & Replace(T1.Text, "'", "''") & "'" & " AND SifMaterijala = '" & Replace(T2.Text, "'", "''") & "'"
    CitajTabelu1(myTable1, gSQL, " ")
    BrojRedova = BrojRedovaW1
    ' No row means a new entry: the form is cleared with BrisiFormu(3) and UpisiZapis will insert.
    If BrojRedova = 0 Then

        BrisiFormu(3)
        vbooZapisPostoji = False
    Else
        Red1 = RedW1
        Try

            With Red1
                T0.Text = .Item("Firma")
                T1.Text = .Item("SifArtikla")
                T2.Text = .Item("SifMaterijala")
                T3.Text = .Item("UtrJm")
                T4.Text = .Item("Rezerva")
                T5.Text = .Item("Grupa")
                T6.Text = .Item("Indikator")
                vbooZapisPostoji = True
            End With
        Catch ex As Exception
            vIspravkaGrid = False
            MsgBox(ex.Message, MsgBoxStyle.OkOnly, "upozorenje!!!")
            Me.Close()
        End Try
    End If

End Sub

Private Sub UpisiZapis()
    ' Only a new row gets the key columns; an existing row keeps its keys and only its other
    ' columns change.
    If Not vbooZapisPostoji Then
        Red1 = myTable1.NewRow
        Red1.Item("Firma") = CInt(Val(T0.Text))
        Red1.Item("SifArtikla") = T1.Text
        Red1.Item("SifMaterijala") = T2.Text
    End If
    With Red1
        .Item("Sifarnik") = vlngSifarnik
        .Item("UtrJm") = T3.Text & ""
        ' Val turns empty text into 0, so Rezerva and Grupa are always numeric.
        .Item("Rezerva") = Val(T4.Text)
        .Item("Grupa") = Val(T5.Text)
        .Item("Indikator") = T6.Text & ""
    End With
    If Not vbooZapisPostoji Then
        myTable1.Rows.Add(Red1)
    End If
    ' Sends the insert or modification to the database, then reloads the grid so the change shows.
    myAdapter1.Update(myTable1)
    NalogGrid()
End Sub

Private Sub BrisiZapis()
    Dim ODG As Short
    If vbooZapisPostoji Then
        ODG = MsgBox("Da li ste sigurni ?", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2 + MsgBoxStyle.Exclamation, "Brisanje normativa")
        If ODG = MsgBoxResult.No Then
            Exit Sub
        Else
            ' Assumes myTable1 still holds exactly the row loaded by PrikaziZapis, which is
            ' Rows(0).
            myTable1.Rows(0).Delete()
            myAdapter1.Update(myTable1)
            NalogGrid()
            ' Reset only on Yes; the F11 handler uses this to tell a confirmed delete from a
            ' refusal.
            vbooZapisPostoji = False
        End If
    End If

End Sub

Private Sub T7_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles T1.MouseDoubleClick, T2.MouseDoubleClick
    ' Stored before StojiNaTB is replaced, so it holds the previously active field.
    vintIndexTB = StojiNaTB ' holduje mi vrednost indexa TB  zbog snimanja pozicije
    StojiNaTB = sender
    ImePolja = StojiNaTB.Name
    TRAZI(e)
End Sub

Private Sub TRAZI(ByVal e As System.EventArgs)
    Select Case ImePolja
        Case "T1", "T2"
            ' Cleared first so a cancelled lookup leaves the field text unchanged.
            IzabranaSifra = ""
            strRedosled = "Naziv"
            FirmaDod = vlngSifarnik        'moze pa ne mora
            strSQL = "SELECT Sifra, Naziv, Jm FROM MatArtikla"
            frmGridF2.ShowDialog()
            If Len(IzabranaSifra) > 0 Then
                StojiNaTB.Text = IzabranaSifra
            End If
            ' Reselects and highlights the field after the dialog.
            T1_Enter(StojiNaTB, e)
    End Select
End Sub

Private Sub T1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles T4.KeyPress, T5.KeyPress, T6.KeyPress, T3.KeyPress
    ' Backspace always passes so typed text can be corrected.
    If e.KeyChar = Chr(8) Then Exit Sub
    If e.KeyChar = "[" Then
        e.KeyChar = Chr(0)
    End If
    strCeliBrojevi = ".-0123456789"
    ' Any character other than digits, point or minus is swallowed by replacing it with Chr(0).
    If InStr(strCeliBrojevi, e.KeyChar) = 0 Then
        e.KeyChar = Chr(0)
    End If
End Sub

Private Sub T1_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles T1.Enter, T4.Enter, T5.Enter, T6.Enter, T2.Enter, T3.Enter
    StojiNaTB = sender
    ' Selecting all text lets the next keystroke replace the old value.
    StojiNaTB.Select(0, Len(StojiNaTB.Text))
    StojiNaTB.BackColor = Color.Yellow
    StojiNaTB.Focus()
End Sub

Private Sub T1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles T1.Leave, T4.Leave, T5.Leave, T6.Leave, T2.Leave, T3.Leave
    StojiNaTB.BackColor = Color.White
    ' Remembered so the Activated handler returns focus to the last field used.
    vintIndexTB = StojiNaTB
End Sub

Private Sub cmdKraj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdKraj.Click
    Me.Close()
End Sub

Private Sub frmRobNormativ_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
    CloseMinForma(Me)
    Dispose()
End Sub

Private Sub cmdStampa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdStampa.Click
    frmRobNormativSif.ShowDialog()
    ' After the dialog, editing restarts from T1.
    StojiNaTB.Enabled = False
    T1.Enabled = True
    T1.Focus()
End Sub

Private Sub ResizeMinMax(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
    MinMaxForma(Me)
End Sub

Private Sub NalogGrid()     '//  "SifMaterijala     UtrJm       Rezerva     Grupa     Indikator" -11
    ' Unlike PrikaziZapis, no material filter, so every row of the article is listed.
    gSQL = "SELECT * FROM RobNormativ WHERE Firma =" & vlngSIFRA_FIRME & " AND SifArtikla = '" & Replace(T1.Text, "'", "''") & "'"
    CitajTabelu(myTable, gSQL, " ")
    DataGridView1.DataSource = myTable
    ' Clears the default highlight of the first grid row.
    DataGridView1.ClearSelection()
    KontoCit()
End Sub

End Class
