' Keeps RobZRU records for the current firm, one per RB number, each with an account code checked
' through KomitentCit, a description, a date split into day, month and year boxes, and paid-in and
' paid-out amounts. Enter moves through T1 to T7 with a check per field and saves on T7. In new
' mode the RB comes from Najveca as the highest RB plus one. Edit mode (cmdIspravka) loads an
' existing RB into the shared myTable1 and Red1, so UpisiZapis updates that row in place and
' BrisiZapis can delete it. vbooZapisPostoji and vbooIspravka decide whether a save inserts or
' updates and where focus goes next.
Option Strict Off
Option Explicit On
Imports System.Data.SqlClient

Public Class frmRobZRU

    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Holds the rows read by PrikaziZapis or UpisiZapis; myAdapter1.Update writes this table back,
    ''' so it must be the table last filled by CitajTabelu1.
    ''' </summary>
    Dim myTable1 As New DataTable
    ''' <summary>
    ''' The row being edited: the loaded row in edit mode, or a new row built by UpisiZapis.
    ''' </summary>
    Dim Red1 As DataRow
    Dim BrojRedova As Integer
    Dim gSQL As String
    Dim DatKal1 As String
    ''' <summary>
    ''' True after cmdIspravka (edit existing RB), False after Unos (enter new records).
    ''' </summary>
    Dim vbooIspravka As Boolean
    Dim vbooPostoji As Boolean

    Dim TekuciRed As Integer
    ''' <summary>
    ''' The form's starting back color, captured on load so Unos can restore it.
    ''' </summary>
    Dim BOJA As System.Drawing.Color
    Dim Koef As Object
    ''' <summary>
    ''' True only while the form shows a row that exists in RobZRU; PageUp, PageDown, End and F11
    ''' act only when it is set.
    ''' </summary>
    Dim vbooZapisPostoji As Boolean

    ''' <summary>
    ''' Starts in new-entry mode: cmdNovi stays disabled until edit mode is chosen, and Najveca
    ''' fills txtRB with the next free RB.
    ''' </summary>
    Private Sub frmRobZRU_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        vintIndexTB = T1

        T0.Text = vlngSIFRA_FIRME
        lb0.Text = vstrIME_FIRME

        cmdNovi.Enabled = False
        BOJA = BackColor

        Najveca()

        vbooZapisPostoji = False

    End Sub

    Private Sub frmRobZRU_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated

        ' Focus returns to vintIndexTB, which the Leave handler keeps set to the last field left,
        ' so reactivating the form puts the cursor back where it was.
        NazivForme = Me
        IdiNaTxt = T1
        PosTxt = T7
        vintIndexTB.Focus()

    End Sub

    Private Sub T1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles T7.KeyDown, T6.KeyDown, _
            T5.KeyDown, T4.KeyDown, T3.KeyDown, T2.KeyDown, T1.KeyDown

        StojiNaTB = sender
        ImePolja = StojiNaTB.Name
        Select Case e.KeyCode
            Case Keys.Enter

                Select Case ImePolja
                    Case "T1"

                        ' A zero or non-numeric code leaves the cursor on T1; a code not found by
                        ' KomitentCit shows the lookup's name in lb2 but does not advance.
                        If Val(StojiNaTB.Text) <> 0 Then

                            strSifra_cit = StojiNaTB.Text

                            KomitentCit()

                            lb2.Text = strNaziv_cit

                            If Not booPostoji_cit Then
                                Exit Sub
                            End If

                            Skok(StojiNaTB)

                        End If

                    Case "T3"

                        ' Day must be 1 to 31 and month 1 to 12; the full date is only checked
                        ' once the year is entered in T5.
                        If Val(StojiNaTB.Text) < 1 Or Val(StojiNaTB.Text) > 31 Then
                            Exit Sub
                        End If
                        Skok(StojiNaTB)

                    Case "T4"

                        If Val(StojiNaTB.Text) < 1 Or Val(StojiNaTB.Text) > 12 Then
                            Exit Sub
                        End If
                        Skok(StojiNaTB)

                    Case "T5"
                        ' The date string is built month first, e.g. day 5, month 3, year 2024
                        ' gives "3/5/2024"; a date IsDate rejects or one later than today keeps
                        ' the cursor on T5. DatKal1 is what UpisiZapis later saves.
                        DatKal1 = T4.Text & "/" & T3.Text & "/" & T5.Text
                        If Not IsDate(DatKal1) Then Exit Sub
                        If DateValue(DatKal1) > Today Then Exit Sub

                        Skok(StojiNaTB)

                    Case "T7"

                        ' T7 is disabled before saving so a second Enter cannot save the same
                        ' entry twice.
                        T7.Enabled = False

                        UpisiZapis()

                        Call BrisiFormu(2)

                        ' After an edit the cursor goes back to txtRB for the next RB; after a new
                        ' entry txtRB shows PredlozenBroj, already refreshed by Najveca inside
                        ' UpisiZapis, and entry resumes at T2.
                        If vbooIspravka Then

                            txtRB.Focus()

                        Else
                            T0.Text = vlngSIFRA_FIRME
                            txtRB.Text = PredlozenBroj
                            T2.Enabled = True
                            T2.Focus()
                        End If

                    Case Else

                        Skok(StojiNaTB)

                End Select

            Case Keys.Escape

                Select Case ImePolja
                    ' Escape on the first field closes the form; on any other field it steps back
                    ' one field.
                    Case "T1"
                        Me.Close()

                    Case Else
                        Nazad(StojiNaTB)
                End Select

            Case Keys.End

                If vbooZapisPostoji Then
                    vintIndexTB = txtRB
                    txtRB.Focus()
                End If


            Case Keys.PageUp

                If vbooZapisPostoji Then
                    ' Steps to the previous RB, never below 1, e.g. RB 1 becomes 0 and is reset to
                    ' 1.
                    txtRB.Text = Val(txtRB.Text) - 1
                    If Val(txtRB.Text) < 1 Then
                        txtRB.Text = 1
                    End If
                    PrikaziZapis(Val(txtRB.Text))

                    If vbooZapisPostoji Then
                        T1.Enabled = True
                        T1.Focus()
                    End If

                End If



            Case Keys.PageDown

                If vbooZapisPostoji Then
                    txtRB.Text = Val(txtRB.Text) + 1

                    If Val(txtRB.Text) < 1 Then
                        txtRB.Text = 1
                    End If
                    ' If the next RB does not exist, PrikaziZapis clears the form and the form
                    ' switches back to new-entry mode through cmdNovi_Click.
                    PrikaziZapis(Val(txtRB.Text))
                    If vbooZapisPostoji Then
                        T1.Enabled = True
                        T1.Focus()
                    Else
                        T1.Enabled = True
                        T1.Focus()
                        cmdNovi_Click(sender, e)
                    End If
                End If

            Case Keys.F1

                Select Case ImePolja
                    Case "T1" To PosTex

                End Select
            Case Keys.F2

                vintIndexTB = StojiNaTB

                ' F2 opens the search grid; TRAZI only handles T1.
                Call TRAZI(e)

            Case Keys.F8

                vintIndexTB = StojiNaTB
                Select Case ImePolja
                    Case "T1"
                        frmMatKomitent.ShowDialog()

                End Select

            Case Keys.F10

                MsgBox("Taster F10 za sada nema funkciju !", MsgBoxStyle.Information, "Obavestenje")

            Case Keys.F11

                Select Case ImePolja
                    ' Deletion is offered only from T1 to T4, and only for a loaded record.
                    Case "T1", "T2", "T3", "T4"

                        If vbooZapisPostoji Then
                            BrisiZapis()
                            ' vbooZapisPostoji stays True when the user answers No, so the form is
                            ' left unchanged.
                            If vbooZapisPostoji Then Exit Sub
                            BrisiFormu(1)
                            StojiNaTB.Enabled = False
                            T1.Enabled = True
                            T1.Focus()
                        Else
                            MsgBox("Ziro-racun ne postoji!", MsgBoxStyle.Information, "Brisanje Ziro-racuna")
                        End If

                End Select

            Case Keys.F12

                Select Case ImePolja
                    Case "T1" To PosTex
                        Call cmdKraj_Click(cmdKraj, New System.EventArgs())

                End Select
        End Select

    End Sub

    ''' <summary>
    ''' Loads the row with this RB for the current firm into myTable1 and the boxes; with no match
    ''' it clears the form and marks the record as absent.
    ''' </summary>
    Private Sub PrikaziZapis(ByRef vvarSifra As Long)

        gSQL = "SELECT * FROM RobZRU WHERE Firma = " & vlngSIFRA_FIRME & _
            " AND RB = " & vvarSifra & ""

        CitajTabelu1(myTable1, gSQL, " ")
        BrojRedova = BrojRedovaW1

        If BrojRedova = 0 Then
            BrisiFormu(1)
            vbooZapisPostoji = False
            Exit Sub
        End If

        Red1 = RedW1

        Try

            With Red1

                T1.Text = .Item("Rac")

                ' The stored account code is looked up again so lb2 shows its current name.
                strSifra_cit = T1.Text
                KomitentCit()

                lb2.Text = strNaziv_cit

                T2.Text = .Item("Opis")

                danmesgod(.Item("DatumS"), dd, mm, gg)

                ' DatKal1 is set from the stored date so that saving without re-entering T5 keeps
                ' the same date.
                DatKal1 = .Item("DatumS")

                T3.Text = dd
                T4.Text = mm
                T5.Text = gg

                T6.Text = .Item("Uplata")
                T7.Text = .Item("Isplata")

                txtRB.Text = .Item("RB")

                vbooZapisPostoji = True

            End With

        Catch myError As System.Exception

            ' Any failure while filling the boxes, such as a null column, shows the message and
            ' closes the form.
            vIspravkaGrid = False
            MessageBox.Show(myError.Message, "GRESKA", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button3)
            Close()

        Finally

        End Try


    End Sub

    ''' <summary>
    ''' Saves the boxes into RobZRU: for a new record it reads the table for PredlozenBroj, adds a
    ''' new row keyed by firm and txtRB, and Update inserts it; for a loaded record it changes Red1
    ''' in place and Update writes the change.
    ''' </summary>
    Private Sub UpisiZapis()

        If Not vbooZapisPostoji Then
            gSQL = "SELECT * FROM RobZRU WHERE Firma = " & vlngSIFRA_FIRME & _
                " AND RB = " & PredlozenBroj & ""

            CitajTabelu1(myTable1, gSQL, " ")

            Red1 = myTable1.NewRow

            Red1("Firma") = vlngSIFRA_FIRME
            Red1("RB") = CInt(Val(txtRB.Text))

        End If

        With Red1

            ' Val turns empty or non-numeric text into 0, so blank amounts are saved as 0.
            .Item("Rac") = Val(T1.Text)
            .Item("Opis") = T2.Text & ""
            .Item("DatumS") = DateValue(DatKal1)
            .Item("Uplata") = CDec(Val(T6.Text))
            .Item("Isplata") = CDec(Val(T7.Text))

        End With

        If Not vbooZapisPostoji Then _
            myTable1.Rows.Add(Red1)

        myAdapter1.Update(myTable1)

        ' Only new entries move the proposed RB forward; in edit mode txtRB keeps the RB being
        ' worked on.
        If vbooIspravka Then
        Else
            Najveca()
        End If


    End Sub

    ''' <summary>
    ''' Deletes the loaded row after confirmation; 7 is the MsgBox result for No, which cancels.
    ''' </summary>
    Private Sub BrisiZapis()
        Dim vvarOdgovor As Short

        If vbooZapisPostoji Then
            vvarOdgovor = MsgBox("Da li ste sigurni ?", MsgBoxStyle.YesNo + MsgBoxStyle.Critical + _
                                    MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, "Brisanje ziro-racuna")

            If vvarOdgovor = 7 Then Exit Sub

            ' Row 0 is the single row PrikaziZapis loaded for this RB.
            myTable1.Rows(0).Delete()

            myAdapter1.Update(myTable1)

            Najveca()

            vbooZapisPostoji = False

        End If

    End Sub


    ''' <summary>
    ''' Returns to new-entry mode: resets the flags, restores the buttons and color, clears the
    ''' boxes and proposes the next RB.
    ''' </summary>
    Private Sub Unos()

        vbooPostoji = False
        vbooIspravka = False
        vbooZapisPostoji = False
        cmdIspravka.Enabled = True
        cmdNovi.Enabled = False
        BackColor = BOJA
        BrisiFormu(2)
        lb2.Text = ""
        Najveca()
        T1.Enabled = True
        T1.Focus()
    End Sub

    ''' <summary>
    ''' Numeric fields accept only digits, '.', '-' and Backspace; T2 is not handled here, so the
    ''' description takes any text.
    ''' </summary>
    Private Sub T1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles T7.KeyPress, T6.KeyPress, _
            T5.KeyPress, T4.KeyPress, T3.KeyPress, T1.KeyPress

        If e.KeyChar = Chr(Keys.Back) Then
        Else
            If e.KeyChar = "[" Then
                e.KeyChar = Chr(0)
            End If

            strCeliBrojevi = ".-0123456789"

            If InStr(strCeliBrojevi, e.KeyChar) = 0 Then
                e.KeyChar = Chr(0)
            End If
        End If


    End Sub

    Private Sub TXTRB_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtRB.KeyDown


        StojiNaTB = sender
        ImePolja = StojiNaTB.Name
        Select Case e.KeyCode

            Case Keys.Enter
                Select Case ImePolja
                    Case "txtRB"

                        ' Enter on txtRB loads that RB and moves to T1 only if it exists.
                        If txtRB.Text <> "" Then
                            PrikaziZapis(Val(txtRB.Text))
                            If vbooZapisPostoji Then
                                T1.Enabled = True
                                T1.Focus()
                            End If

                        End If

                End Select

            Case Keys.PageUp

                If vbooZapisPostoji Then
                    txtRB.Text = Val(txtRB.Text) - 1
                    If Val(txtRB.Text) < 1 Then
                        txtRB.Text = 1
                    End If

                End If

            Case Keys.PageDown

                If vbooZapisPostoji Then
                    txtRB.Text = Val(txtRB.Text) + 1
                    If Val(txtRB.Text) < 1 Then
                        txtRB.Text = 1
                    End If

                End If

        End Select

    End Sub

    ''' <summary>
    ''' Entering a field selects all its text and marks it yellow; Leave turns it white and records
    ''' it in vintIndexTB.
    ''' </summary>
    Private Sub T1_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles T7.Enter, T6.Enter, _
            T5.Enter, T4.Enter, T3.Enter, T2.Enter, T1.Enter

        StojiNaTB = sender
        StojiNaTB.Select(0, Len(StojiNaTB.Text))
        StojiNaTB.BackColor = Color.Yellow
        StojiNaTB.Focus()
    End Sub

    Private Sub T1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles T7.Leave, T6.Leave, _
            T5.Leave, T4.Leave, T3.Leave, T2.Leave, T1.Leave

        StojiNaTB.BackColor = Color.White
        vintIndexTB = StojiNaTB

    End Sub

    ''' <summary>
    ''' Finds the highest RB for the firm and proposes the next one, e.g. a highest RB of 41 gives
    ''' 42; a firm with no rows gives NULL and so 1.
    ''' </summary>
    Public Sub Najveca()

        Dim myTable As New DataTable

        strSQL = "SELECT MAX(RB) AS [NajvecaSifra] FROM  RobZRU WHERE Firma = " & vlngSIFRA_FIRME

        Call CitajTabelu(myTable, strSQL, " ")
        BrojRedova = BrojRedovaW

        With RedW

            If IsDBNull(.Item("NajvecaSifra")) Then
                txtRB.Text = 1
                PredlozenBroj = 1
            Else
                txtRB.Text = .Item("NajvecaSifra") + 1
                PredlozenBroj = .Item("NajvecaSifra") + 1
            End If
        End With

    End Sub

    Private Sub cmdKraj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdKraj.Click

        Me.Close()

    End Sub

    Private Sub frmRobZRU_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        Call CloseMinForma(Me)
        Me.Dispose()

    End Sub

    ''' <summary>
    ''' Switches to edit mode: the user types an RB in txtRB and presses Enter to load it.
    ''' </summary>
    Private Sub cmdIspravka_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdIspravka.Click
        vbooIspravka = True
        cmdIspravka.Enabled = False
        cmdNovi.Enabled = True
        BrisiFormu("2")
        txtRB.Enabled = True
        txtRB.Focus()
    End Sub

    ''' <summary>
    ''' Double-clicking T1 does the same search as F2.
    ''' </summary>
    Private Sub T7_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles T1.MouseDoubleClick
        vintIndexTB = StojiNaTB
        StojiNaTB = sender
        ImePolja = StojiNaTB.Name
        TRAZI(e)

    End Sub

    Private Sub TRAZI(ByVal e As System.EventArgs)

        Select Case ImePolja
            Case "T1"

                IzabranaSifra = "" '--Pri svakom pozivu TRAZI se formira prazno polje koje je osnova za prenos podataka iz TRAZI ka polju
                strRedosled = "Naziv"
                FirmaDod = "" '--ova tri za MatKomitent nisu potrebna, ali ih za svaki slucaj dodajemo
                strSQL = "SELECT Sifra, Naziv FROM MatKomitent" '--u TRAZI pokupimo odgovarajuce sifre i nazive
                frmGridF2.ShowDialog() '--poziv TRAZI
                If Len(IzabranaSifra) > 0 Then '--ukoliko se izabranaSifra promenila - razlicita od "", to znaci da zelimo da prenesemo podatke iz TRAZI u neko polje
                    StojiNaTB.Text = IzabranaSifra
                End If
                ' Re-running the Enter handler selects and highlights the new text after the
                ' search dialog closes.
                T1_Enter(StojiNaTB, e)
        End Select

    End Sub

    Private Sub cmdNovi_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdNovi.Click
        Call Unos()
    End Sub

    Private Sub ResizeMinMax(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        MinMaxForma(Me)
    End Sub

End Class
