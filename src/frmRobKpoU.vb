''' <summary>
''' A data-entry form that adds, corrects and deletes RobKpoP records for the current company
''' (vlngSIFRA_FIRME), keyed by the RB number. Fields T1 to T7 are filled in order with Enter, and
''' pressing Enter on T7 saves the record through UpisiZapis. In correction mode (cmdIspravka),
''' typing a number in txtRB and pressing Enter loads that record through PrikaziZapis, and F11 on a
''' date field deletes it. The form-level myTable1, Red1 and vbooZapisPostoji carry the loaded
''' record between these steps. Najveca keeps txtRB and PredlozenBroj at the next free number.
''' </summary>
Public Class frmRobKpoU
    ''' <summary>
    ''' Holds the rows read by CitajTabelu1, and myAdapter1.Update writes them back; PrikaziZapis,
    ''' UpisiZapis and BrisiZapis all share this table.
    ''' </summary>
    Dim myTable1 As New DataTable
    Dim Red1 As DataRow
    Dim BrojRedova As Integer
    Dim gSQL As String
    Dim DatKal1 As String
    ''' <summary>
    ''' True in correction mode: cmdIspravka_Click sets it and Unos clears it. When true, a save
    ''' skips Najveca and returns focus to txtRB.
    ''' </summary>
    Dim vbooIspravka As Boolean
    Dim vbooPostoji As Boolean
    Dim TekuciRed As Integer
    ''' <summary>
    ''' The original back colour, so that Unos can restore it.
    ''' </summary>
    Dim BOJA As System.Drawing.Color
    Dim Koef As Object

    Private Sub frmRobKpoU_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        vintIndexTB = T1
        T0.Text = vlngSIFRA_FIRME
        lb0.Text = vstrIME_FIRME
        cmdNov.Enabled = False
        BOJA = Me.BackColor
        Najveca()
    End Sub

    Private Sub frmRobKpoU_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        NazivForme = Me
        IdiNaTxt = T1
        PosTxt = T7
        vintIndexTB.Focus()
    End Sub
    Private Sub T1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles T1.KeyDown, T2.KeyDown, T3.KeyDown, T4.KeyDown, T5.KeyDown, T6.KeyDown, T7.KeyDown
        StojiNaTB = sender
        ImePolja = StojiNaTB.Name
        Select Case e.KeyCode
            Case Keys.Enter
                Select Case ImePolja
                    Case "T1"
                        ' MagCit looks up the code in strSifra_cit and sets strNaziv_cit and
                        ' booPostoji_cit. An unknown code shows its name result but keeps focus on
                        ' T1.
                        If Val(StojiNaTB.Text) <> 0 Then
                            strSifra_cit = StojiNaTB.Text
                            MagCit()
                            lb2.Text = strNaziv_cit
                            If booPostoji_cit = False Then Exit Sub
                            Skok(StojiNaTB)
                        End If



                    Case "T2"
                        ' A day outside 1 to 31, for example "32" or text that Val reads as 0,
                        ' keeps focus on T2.
                        If Val(StojiNaTB.Text) < 1 Or Val(StojiNaTB.Text) > 31 Then
                            Exit Sub
                        End If
                        Skok(StojiNaTB)
                    Case "T3"
                        If Val(StojiNaTB.Text) < 1 Or Val(StojiNaTB.Text) > 12 Then
                            Exit Sub
                        End If
                        Skok(StojiNaTB)

                    Case "T4"
                        ' The date string is built month first, for example T2=5, T3=3, T4=2024
                        ' gives "3/5/2024". Invalid dates and dates later than today keep focus on
                        ' T4.
                        DatKal1 = T3.Text & "/" & T2.Text & "/" & T4.Text
                        If IsDate(DatKal1) = False Then Exit Sub
                        If DateValue(DatKal1) > Today Then Exit Sub
                        Skok(StojiNaTB)

                    Case "T7"
                        ' T7 is disabled before saving, so a repeated Enter cannot save twice.
                        T7.Enabled = False
                        UpisiZapis()
                        BrisiFormu(1)
                        If vbooIspravka = True Then
                            txtRB.Focus()
                        Else
                            T0.Text = vlngSIFRA_FIRME
                            txtRB.Text = PredlozenBroj

                            T1.Enabled = True
                            T1.Focus()
                        End If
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
                Call TRAZI(e)
            Case Keys.F10
                MsgBox("Taster F10 za sada nema funkciju !", MsgBoxStyle.Information, "Obavestenje")
            Case Keys.F11
                Select Case ImePolja
                    Case "T2", "T3", "T4"
                        ' BrisiZapis leaves the flag true when the user answers No, so the form is
                        ' cleared only after an actual delete.
                        If vbooZapisPostoji = True Then
                            BrisiZapis()
                            If vbooZapisPostoji = True Then Exit Sub
                            BrisiFormu(1)
                            StojiNaTB.Enabled = False
                            T1.Enabled = True
                            T1.Focus()
                        Else
                            MsgBox("Kpo ne postoji!", MsgBoxStyle.Information, "Brisanje Kpo")
                        End If
                End Select
            Case Keys.F12
                Select Case ImePolja
                    Case "T1" To PosTex
                        cmdKraj_Click(cmdKraj, New System.EventArgs())
                End Select
        End Select


    End Sub
    ''' <summary>
    ''' True while Red1 and myTable1 row 0 hold an existing record. It decides between update and
    ''' insert in UpisiZapis and allows deletion.
    ''' </summary>
    Dim vbooZapisPostoji As Boolean

    ''' <summary>
    ''' Reads the record by RB and company. With no rows, the form is cleared and marked as having
    ''' no record. Any exception while copying fields shows its message and closes the form.
    ''' </summary>
    Private Sub PrikaziZapis(ByRef vvarSifra As Long)
        gSQL = "SELECT * FROM RobKpoP WHERE RB = " & vvarSifra & " AND Firma = " & vlngSIFRA_FIRME & ""
        CitajTabelu1(myTable1, gSQL, " ")
        BrojRedova = BrojRedovaW1

        If BrojRedova = 0 Then
            BrisiFormu(1)
            vbooZapisPostoji = False
        Else

            Red1 = RedW1
            Try
                With Red1
                    T1.Text = .Item("Rac")

                    strSifra_cit = T1.Text
                    MagCit()
                    lb2.Text = strNaziv_cit

                    T5.Text = .Item("Opis")
                    danmesgod(.Item("DatumKnjizenja"), dd, mm, gg)
                    ' DatKal1 is kept here so that UpisiZapis has a date to parse even if the T4
                    ' Enter handler is not run again.
                    DatKal1 = .Item("DatumKnjizenja")
                    T2.Text = dd
                    T3.Text = mm
                    T4.Text = gg

                    T6.Text = .Item("POP")
                    T7.Text = .Item("POU")

                    txtRB.Text = .Item("RB")
                    vbooZapisPostoji = True
                End With
            Catch myerror As Exception
                vIspravkaGrid = False
                MessageBox.Show(myerror.Message, "GRESKA", _
                MessageBoxButtons.OK, MessageBoxIcon.Error, _
               MessageBoxDefaultButton.Button3)
                Me.Close()
            Finally
            End Try
        End If
    End Sub

    ''' <summary>
    ''' For a new record, the query by PredlozenBroj supplies a table with the right columns, and a
    ''' fresh row takes RB from txtRB. An existing record is changed in place through Red1. Val
    ''' turns non-numeric text into 0, for example "12.5" becomes 12.5 and "abc" becomes 0.
    ''' </summary>
    Private Sub UpisiZapis()
        If vbooZapisPostoji = False Then
            gSQL = "SELECT * FROM RobKpoP WHERE RB = " & PredlozenBroj & ""
            CitajTabelu1(myTable1, gSQL, " ")
            Red1 = myTable1.NewRow
            Red1.Item("RB") = CInt(Val(txtRB.Text))
        End If
        With Red1
            .Item("Firma") = vlngSIFRA_FIRME
            .Item("Rac") = Val(T1.Text)
            .Item("Opis") = T5.Text & ""

            .Item("DatumKnjizenja") = DateValue(DatKal1)
            .Item("POP") = CDec(Val(T6.Text))
            .Item("POU") = CDec(Val(T7.Text))
        End With

        If vbooZapisPostoji = False Then
            myTable1.Rows.Add(Red1)
        End If
        ' Sends the insert or the modification to the database through the adapter that
        ' CitajTabelu1 filled.
        myAdapter1.Update(myTable1)
        If vbooIspravka = True Then
            Exit Sub
        End If
        Najveca()


    End Sub
    Private Sub BrisiZapis()
        Dim odg As Int16
        If vbooZapisPostoji = True Then
            ' The answer 7 is the No button, which cancels the delete.
            odg = MsgBox("Da li ste sigurni ?", MsgBoxStyle.YesNo + MsgBoxStyle.Exclamation + MsgBoxStyle.DefaultButton2, "Brisanje KepoU")
            If odg = 7 Then
                Exit Sub
            End If
            ' Deletes the single row loaded by PrikaziZapis, then recomputes the next free RB.
            myTable1.Rows(0).Delete()
            myAdapter1.Update(myTable1)
            Najveca()
            vbooZapisPostoji = False
        End If
    End Sub

    ''' <summary>
    ''' Resets the form to new-entry mode: it clears the flags and the fields, restores the colour
    ''' and proposes the next RB.
    ''' </summary>
    Private Sub Unos()
        vbooPostoji = False
        vbooIspravka = False
        vbooZapisPostoji = False
        cmdIspravka.Enabled = True
        cmdNov.Enabled = False
        Me.BackColor = BOJA
        Call BrisiFormu(1)
        lb2.Text = ""
        Najveca()
        T1.Enabled = True
        T1.Focus()
    End Sub
    Private Sub T1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles T1.KeyPress, T3.KeyPress, T4.KeyPress, T6.KeyPress, T7.KeyPress
        ' Backspace always passes. Any other key outside ".-0123456789" is suppressed by setting
        ' it to Chr(0). T2 and T5 are not wired to this handler.
        If e.KeyChar = Chr(8) Then Exit Sub
        If e.KeyChar = "[" Then e.KeyChar = Chr(0)

        strCeliBrojevi = ".-0123456789"
        If InStr(strCeliBrojevi, e.KeyChar) = 0 Then
            e.KeyChar = Chr(0)

        End If
    End Sub
    Private Sub TXTRB_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtRB.KeyDown
        StojiNaTB = sender
        ImePolja = StojiNaTB.Name
        Select Case e.KeyCode
            Case Keys.Enter
                Select Case ImePolja
                    Case "txtRB"
                        ' T1 is enabled only when the typed RB was found.
                        If txtRB.Text <> "" Then
                            PrikaziZapis(Val(txtRB.Text))
                            If vbooZapisPostoji = True Then
                                T1.Enabled = True
                                T1.Focus()
                            End If

                        End If
                End Select
        End Select
    End Sub
    Private Sub T1_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles T7.Enter, T6.Enter, T5.Enter, T4.Enter, T3.Enter, T2.Enter, T1.Enter
        StojiNaTB = sender
        ' Selecting the whole text lets typing replace the old value, and yellow marks the active
        ' field.
        StojiNaTB.Select(0, Len(StojiNaTB.Text))
        StojiNaTB.BackColor = Color.Yellow
        StojiNaTB.Focus()
    End Sub
    Private Sub T1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles T5.Leave, T4.Leave, T3.Leave, T2.Leave, T1.Leave, T7.Leave, T6.Leave
        ' Remembering the field lets the Activated handler return focus to it.
        StojiNaTB.BackColor = Color.White
        vintIndexTB = StojiNaTB

    End Sub
    Sub Najveca()
        Dim myTable As New DataTable
        Dim Red As DataRow
        ' MAX(RB) is NULL when the company has no rows, which gives 1. Otherwise a maximum of 41
        ' gives 42, written to both txtRB and PredlozenBroj.
        strSQL = "SELECT MAX(RB) AS [NajvecaSifra] FROM  RobKpoP  WHERE Firma= " & vlngSIFRA_FIRME & ""
        CitajTabelu(myTable, strSQL, " ")
        BrojRedova = BrojRedovaW
        Red = RedW
        If IsDBNull(Red.Item("NajvecaSifra")) Then
            txtRB.Text = 1
            PredlozenBroj = 1
        Else
            txtRB.Text = Red.Item("NajvecaSifra") + 1
            PredlozenBroj = Red.Item("NajvecaSifra") + 1
        End If
    End Sub
    ''' <summary>
    ''' Only T1 is wired to this handler, so a double-click opens the same lookup as F2.
    ''' </summary>
    Private Sub T7_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles T1.MouseDoubleClick
        vintIndexTB = StojiNaTB
        StojiNaTB = sender
        ImePolja = StojiNaTB.Name
        TRAZI(e)

    End Sub
    ''' <summary>
    ''' Sets the shared globals that frmGridF2 reads, then shows it modally. A non-empty
    ''' IzabranaSifra is copied into the field, and T1_Enter highlights it again.
    ''' </summary>
    Private Sub TRAZI(ByVal e As System.EventArgs)

        Select Case ImePolja
            Case "T1"
                IzabranaSifra = ""
                strRedosled = "Naziv"
                FirmaDod = vlngSIFRA_FIRME
                strSQL = "SELECT Sifra, Naziv, VRac FROM MatRac"
                frmGridF2.ShowDialog()
                If Len(IzabranaSifra) > 0 Then
                    StojiNaTB.Text = IzabranaSifra

                End If
                T1_Enter(StojiNaTB, e)
        End Select
    End Sub
    Private Sub cmdKraj_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdKraj.Click
        Me.Close()
    End Sub

    Private Sub frmRobKpoU_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Closes through CloseMinForma before disposing the form.
        CloseMinForma(Me)
        Me.Dispose()
    End Sub
    ''' <summary>
    ''' Switches to correction mode: the form is cleared and txtRB waits for an existing RB, and
    ''' cmdNov becomes the way back to new entry.
    ''' </summary>
    Private Sub cmdIspravka_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdIspravka.Click
        vbooIspravka = True
        cmdIspravka.Enabled = False
        cmdNov.Enabled = True
        BrisiFormu("1")
        txtRB.Enabled = True
        txtRB.Focus()
    End Sub

    Private Sub cmdNov_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNov.Click
        Unos()
    End Sub

    Private Sub ResizeMinMax(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' Resize handling is delegated to MinMaxForma.
        MinMaxForma(Me)
    End Sub
End Class
