' A data-entry form for table RobKnjigaPR rows that belong to the current firm (vlngSIFRA_FIRME),
' with each row numbered by RB. Enter moves from box to box through T1–T21, and pressing Enter on
' T21 saves through UpisiZapis. PrikaziZapis loads a row into myTable1/Red1, and UpisiZapis and
' BrisiZapis then work on that same row, so a record must be loaded before it can be edited or
' deleted. vbooZapisPostoji decides whether a save updates the loaded row or inserts a new one.
' NajveciRB proposes the next free number in PredlozenBroj.
Option Explicit On
Public Class frmRobKnjigaP
    ''' <summary>
    ''' myTable1 and Red1 hold the last record query and its current row, shared by PrikaziZapis,
    ''' UpisiZapis and BrisiZapis; myAdapter1.Update pushes myTable1 back.
    ''' </summary>
    Dim myTable1 As New DataTable
    Dim Red1 As DataRow
    Dim BrojRedova As Integer

    Dim gSQL As String
    Dim DatKal1 As String
    ''' <summary>
    ''' Edit mode, set by cmdIspravka and cleared by Unos; after a save it decides whether focus
    ''' returns to txtRB or stays in entry at T2.
    ''' </summary>
    Dim vbooIspravka As Boolean
    Dim vbooPostoji As Boolean
    Dim TekuciRed As Integer
    Dim BOJA As Color

    Dim Koef
    ''' <summary>
    ''' True while Red1 is a row read from the database, so UpisiZapis updates it instead of
    ''' inserting; End, PageUp, PageDown and F11 also require it.
    ''' </summary>
    Dim vbooZapisPostoji As Boolean

    Private Sub frmRobKnjigaP_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        vintIndexTB = T1
        T0.Text = vlngSIFRA_FIRME
        lb0.Text = vstrIME_FIRME

        cmdNov.Enabled = False

        ' The starting colour is kept so Unos can restore it.
        BOJA = Me.BackColor
        NajveciRB()
    End Sub

    Private Sub frmRobKnjigaP_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        ' Registers this form and its first and last boxes in shared variables, then refocuses the
        ' box that was last left (vintIndexTB).
        NazivForme = Me
        IdiNaTxt = T1

        PosTxt = T21
        vintIndexTB.Focus()
    End Sub

    ''' <summary>
    ''' One handler serves all 21 boxes and branches on the sender's name; most fields just move on
    ''' through Skok.
    ''' </summary>
    Private Sub T1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles _
                T1.KeyDown, T2.KeyDown, T3.KeyDown, T4.KeyDown, T5.KeyDown, T6.KeyDown, _
           T7.KeyDown, T8.KeyDown, T9.KeyDown, T10.KeyDown, T11.KeyDown, T12.KeyDown, _
           T13.KeyDown, T14.KeyDown, T15.KeyDown, T16.KeyDown, T17.KeyDown, T18.KeyDown, _
           T19.KeyDown, T20.KeyDown, T21.KeyDown

        StojiNaTB = sender
        ImePolja = StojiNaTB.Name

        Select Case e.KeyCode

            Case Keys.Enter
                Select Case ImePolja
                    Case "T1"
                        ' A nonzero account code is looked up by MagCit, which fills strNaziv_cit
                        ' and booPostoji_cit; the cursor stays put when the code is not found.
                        If Val(StojiNaTB.Text) <> 0 Then
                            strSifra_cit = StojiNaTB.Text
                            Call MagCit()
                            lb1.Text = strNaziv_cit
                            If booPostoji_cit = False Then Exit Sub
                            Call Skok(StojiNaTB)
                        End If
                    Case "T3"
                        ' Day and month get only range checks here; the full date is checked when
                        ' Enter is pressed on T5.
                        If Val(StojiNaTB.Text) < 1 Or Val(StojiNaTB.Text) > 31 Then Exit Sub
                        Call Skok(StojiNaTB)
                    Case "T4"
                        If Val(StojiNaTB.Text) < 1 Or Val(StojiNaTB.Text) > 12 Then Exit Sub
                        Call Skok(StojiNaTB)
                    Case "T5"

                        ' The date is assembled month/day/year, so day 5 and month 3 give "3/5/"
                        ' followed by the year; IsDate then validates it. DatKal1 is also what
                        ' UpisiZapis saves, and future dates are refused.
                        DatKal1 = T4.Text & "/" & T3.Text & "/" & T5.Text
                        If IsDate(DatKal1) = False Then Exit Sub

                        If DateValue(DatKal1) > Today Then Exit Sub

                        Call Skok(StojiNaTB)

                    ' T21 is the last field, so Enter here saves. After a new entry, txtRB shows
                    ' the number already advanced by UpisiZapis.
                    Case "T21"
                        T21.Enabled = False
                        Call UpisiZapis()
                        Call BrisiFormu(3)

                        If vbooIspravka = True Then
                            txtRB.Focus()
                        Else
                            txtRB.Text = PredlozenBroj

                            T2.Enabled = True
                            T2.Focus()
                        End If

                    Case Else

                        Call Skok(StojiNaTB)
                End Select


            Case Keys.Escape
                Select Case ImePolja
                    Case "T1"
                        Me.Close()
                    Case Else
                        Call Nazad(StojiNaTB)
                End Select

            ' End jumps to the record-number box, but only when a record is loaded.
            Case Keys.End
                If vbooZapisPostoji = True Then
                    vintIndexTB = txtRB
                    txtRB.Focus()
                End If

            Case Keys.Prior
                If vbooZapisPostoji = True Then
                    ' Moves to the previous number, clamped at 1: from RB 1 it goes to 0 and is
                    ' reset to 1, reloading the same record.
                    txtRB.Text = Val(txtRB.Text) - 1
                    If Val(txtRB.Text) < 1 Then txtRB.Text = 1
                    PrikaziZapis(Val(txtRB.Text))

                    If vbooZapisPostoji = True Then
                        T1.Enabled = True
                        T1.Focus()
                    End If
                End If

            Case Keys.Next
                If vbooZapisPostoji = True Then
                    ' When no row exists at the next number (past the last one, or a gap),
                    ' PrikaziZapis clears the form and cmdNov_Click switches to new-entry mode.
                    txtRB.Text = Val(txtRB.Text) + 1
                    If Val(txtRB.Text) < 1 Then txtRB.Text = 1
                    PrikaziZapis(Val(txtRB.Text))

                    If vbooZapisPostoji = True Then
                        T1.Enabled = True
                        T1.Focus()
                    Else
                        Call cmdNov_Click(sender, e)
                    End If
                End If


            Case Keys.F1
                Select Case ImePolja
                    Case "T1" To PosTex
                End Select
            Case Keys.F2
                ' Remembers the current box and opens the lookup; only T1 has one.
                vintIndexTB = StojiNaTB
                Call TRAZI(e)

            Case Keys.F10
                MsgBox("Taster F10 za sada nema funkciju !", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, _
                               "Obavestenje")

            Case Keys.F11
                Select Case ImePolja
                    ' Delete works only from T2–T4 with a record loaded; if the user declines,
                    ' BrisiZapis leaves vbooZapisPostoji True and the form is left untouched.
                    Case "T2", "T3", "T4"
                        If vbooZapisPostoji = True Then
                            Call BrisiZapis()
                            If vbooZapisPostoji = True Then Exit Sub
                            Call BrisiFormu(1)
                            StojiNaTB.Enabled = False
                            T2.Enabled = True
                            T2.Focus()
                        Else
                            MsgBox("PRIHOD ne postoji!", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Brisanje PRIHODA")
                        End If
                End Select

            Case Keys.F12
                Select Case ImePolja
                    ' Closes the form when the field name falls between "T1" and PosTex in string
                    ' order.
                    Case "T1" To PosTex
                        cmdKraj_Click(cmdKraj, New System.EventArgs())
                End Select

        End Select
    End Sub

    ''' <summary>
    ''' Reads the row with this firm and RB; zero rows clears the form and marks that no record is
    ''' loaded, otherwise the first row fills every box.
    ''' </summary>
    Private Sub PrikaziZapis(ByRef vvarSifra As Long)
        gSQL = "SELECT * FROM RobKnjigaPR" & _
               " WHERE Firma = " & vlngSIFRA_FIRME & _
               " AND RB = " & vvarSifra & ""

        Call CitajTabelu1(myTable1, gSQL, " ")
        BrojRedova = BrojRedovaW1
        If BrojRedova = 0 Then
            Call BrisiFormu(1)
            vbooZapisPostoji = False
        Else
            Red1 = RedW1


            Try

                With Red1

                    T1.Text = .Item("Rac")
                    ' The account code is looked up again so its name label matches.
                    strSifra_cit = T1.Text
                    Call MagCit()
                    lb1.Text = strNaziv_cit

                    T2.Text = .Item("Opis")

                    ' Danmesgod splits DatumS into the day, month and year boxes, while DatKal1
                    ' keeps the whole value so a save without retyping the date still has one.
                    Danmesgod(.Item("DatumS"), dd, mm, gg)
                    DatKal1 = .Item("DatumS")
                    T3.Text = dd
                    T4.Text = mm
                    T5.Text = gg
                    T6.Text = .Item("PriPDV18")
                    T7.Text = .Item("PriPDV8")
                    T8.Text = .Item("PriBezPDV")
                    T9.Text = .Item("UslSaPDV")
                    T10.Text = .Item("UslBezPDV")
                    T11.Text = .Item("OstaliPri")
                    T12.Text = .Item("ObrPDV")
                    T13.Text = .Item("PrePDV")
                    T14.Text = .Item("UplPDV")
                    T15.Text = .Item("NabVreRM")
                    T16.Text = .Item("VreSopPro")
                    T17.Text = .Item("RazUCen")
                    T18.Text = .Item("ObrPDVUkal")
                    T19.Text = .Item("ZarIDop")
                    T20.Text = .Item("MatTro")
                    T21.Text = .Item("OstRas")


                    txtRB.Text = .Item("RB")

                    vbooZapisPostoji = True
                End With
            Catch EX As Exception

                ' Any failure while filling the boxes shows the message and closes the form.
                vIspravkaGrid = False

                MessageBox.Show(EX.Message, "GRESKA", _
                MessageBoxButtons.OK, MessageBoxIcon.Error, _
                 MessageBoxDefaultButton.Button3)

                Me.Close()
            Finally
            End Try
        End If
    End Sub

    Private Sub UpisiZapis()
        Dim Tekst As String

        ' For a new record the query is rerun on PredlozenBroj so that myTable1 has the table's
        ' columns; the new row takes Firma and RB, and PredlozenBroj moves on by one for the next
        ' entry.
        If vbooZapisPostoji = False Then
            gSQL = "SELECT * FROM RobKnjigaPR" & _
                   " WHERE Firma = " & vlngSIFRA_FIRME & _
                   " AND RB = " & PredlozenBroj & ""
            Call CitajTabelu1(myTable1, gSQL, " ")

            Red1 = myTable1.NewRow
            Red1!Firma = vlngSIFRA_FIRME
            Red1!RB = CInt(Val(PredlozenBroj))
            PredlozenBroj = PredlozenBroj + 1
        End If


        With Red1
            ' Val reads only the leading number, so an empty box stores 0 and "12.5x" stores 12.5;
            ' CDec turns each amount into Decimal.
            .Item("Rac") = Val(T1.Text)
            .Item("Opis") = T2.Text & ""

            ' DatKal1 must already hold a valid date, from the T5 check or from PrikaziZapis.
            .Item("DatumS") = DateValue(DatKal1)
            .Item("PriPDV18") = CDec(Val(T6.Text))
            .Item("PriPDV8") = CDec(Val(T7.Text))
            .Item("PriBezPDV") = CDec(Val(T8.Text))

            .Item("UslSaPDV") = CDec(Val(T9.Text))
            .Item("UslBezPDV") = CDec(Val(T10.Text))
            .Item("OstaliPri") = CDec(Val(T11.Text))
            .Item("ObrPDV") = CDec(Val(T12.Text))

            .Item("PrePDV") = CDec(Val(T13.Text))
            .Item("UplPDV") = CDec(Val(T14.Text))

            .Item("NabVreRM") = CDec(Val(T15.Text))
            .Item("VreSopPro") = CDec(Val(T16.Text))
            .Item("RazUCen") = CDec(Val(T17.Text))
            .Item("ObrPDVUkal") = CDec(Val(T18.Text))
            .Item("ZarIDop") = CDec(Val(T19.Text))
            .Item("MatTro") = CDec(Val(T20.Text))
            .Item("OstRas") = CDec(Val(T21.Text))


        End With
        ' Only a new row is added, because a loaded row is already in myTable1; Update then writes
        ' the insert or the update.
        If vbooZapisPostoji = False Then myTable1.Rows.Add(Red1)

        myAdapter1.Update(myTable1)
    End Sub


    Private Sub BrisiZapis()
        If vbooZapisPostoji = True Then
            ' 7 is MsgBoxResult.No, so the delete is skipped and vbooZapisPostoji stays True.
            Dim vTag1 As Short = MsgBox("Da li ste sigurni ?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question Or MsgBoxStyle.DefaultButton2 Or MsgBoxStyle.Critical, "Brisanje prihoda")
            If vTag1 = 7 Then
                Exit Sub
            End If
            ' Row 0 is the record PrikaziZapis loaded, since its query matches one firm and RB.
            myTable1.Rows(0).Delete()
            myAdapter1.Update(myTable1)

            ' The proposed number is recalculated so that, for example, deleting the highest RB
            ' makes that number free again.
            NajveciRB()
            vbooZapisPostoji = False
        End If
    End Sub

    ''' <summary>
    ''' Resets every mode flag and the colour, clears the boxes, proposes the next RB and starts
    ''' entry at T1.
    ''' </summary>
    Private Sub Unos()
        vbooPostoji = False
        vbooZapisPostoji = False
        vbooIspravka = False
        cmdIspravka.Enabled = True
        cmdNov.Enabled = False
        Me.BackColor = BOJA
        Call BrisiFormu(1)
        NajveciRB()

        T1.Enabled = True
        T1.Focus()
    End Sub


    ''' <summary>
    ''' Numeric boxes accept only digits, "." and "-", plus Backspace; T2 is left out so the
    ''' description stays free text. A "-" is allowed anywhere, and Val stops at it, so "1-2" reads
    ''' as 1.
    ''' </summary>
    Private Sub T1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles _
    T1.KeyPress, T3.KeyPress, T4.KeyPress, T5.KeyPress, T6.KeyPress, _
           T7.KeyPress, T8.KeyPress, T9.KeyPress, T10.KeyPress, T11.KeyPress, T12.KeyPress, _
           T13.KeyPress, T14.KeyPress, T15.KeyPress, T16.KeyPress, T17.KeyPress, T18.KeyPress, _
           T19.KeyPress, T20.KeyPress, T21.KeyPress

        If e.KeyChar = vbBack Then
            Exit Sub
        Else
            If e.KeyChar = "[" Then e.KeyChar = vbNullChar

            strCeliBrojevi = ".-0123456789"
            If InStr(strCeliBrojevi, e.KeyChar) = 0 Then e.KeyChar = vbNullChar
        End If
    End Sub

   

    ''' <summary>
    ''' Here PageUp and PageDown only change the number, without loading; Enter loads that record
    ''' and moves to T1 when it exists.
    ''' </summary>
    Private Sub TXTRB_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtRB.KeyDown
        StojiNaTB = sender
        ImePolja = StojiNaTB.Name
        Select Case e.KeyCode

            Case Keys.Enter
                Select Case ImePolja
                    Case "txtRB"
                        If txtRB.Text <> "" Then
                            PrikaziZapis(Val(txtRB.Text))
                            If vbooZapisPostoji = True Then
                                T1.Enabled = True
                                T1.Focus()
                            End If
                        End If
                End Select

            Case Keys.Prior
                If vbooZapisPostoji = True Then
                    txtRB.Text = Val(txtRB.Text) - 1
                    If Val(txtRB.Text) < 1 Then txtRB.Text = 1

                End If
            Case Keys.Next

                If vbooZapisPostoji = True Then
                    txtRB.Text = Val(txtRB.Text) + 1
                    If Val(txtRB.Text) < 1 Then txtRB.Text = 1

                End If
        End Select
    End Sub

    Private Sub T1_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
T1.Enter, T2.Enter, T3.Enter, T4.Enter, T5.Enter, T6.Enter, _
     T7.Enter, T8.Enter, T9.Enter, T10.Enter, T11.Enter, T12.Enter, _
     T13.Enter, T14.Enter, T15.Enter, T16.Enter, T17.Enter, T18.Enter, _
     T19.Enter, T20.Enter, T21.Enter, T0.Enter

        ' Selecting all of the text lets the next keystroke replace it; yellow marks the active
        ' box.
        StojiNaTB = sender
        StojiNaTB.Select(0, Len(StojiNaTB.Text))
        StojiNaTB.BackColor = Color.Yellow
        StojiNaTB.Focus()
    End Sub

    Private Sub T1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
T1.Leave, T2.Leave, T3.Leave, T4.Leave, T5.Leave, T6.Leave, _
     T7.Leave, T8.Leave, T9.Leave, T10.Leave, T11.Leave, T12.Leave, _
     T13.Leave, T14.Leave, T15.Leave, T16.Leave, T17.Leave, T18.Leave, _
     T19.Leave, T20.Leave, T21.Leave, T0.Leave

        ' This relies on StojiNaTB having been set by the Enter handler; the box left becomes the
        ' one Activated refocuses.
        StojiNaTB.BackColor = Color.White
        vintIndexTB = StojiNaTB

    End Sub

    ''' <summary>
    ''' Uses its own table through CitajTabelu, so the loaded record in myTable1 is untouched. A
    ''' firm with no rows gets NULL from MAX and so starts at 1; a maximum of 41 proposes 42.
    ''' </summary>
    Private Sub NajveciRB()
        Dim myTable As New DataTable
        Dim Red As DataRow

        strSQL = "SELECT MAX(RB) AS [NajvecaSifra] " & _
                 "FROM  RobKnjigaPR " & _
                 "WHERE Firma = " & vlngSIFRA_FIRME

        Call CitajTabelu(myTable, strSQL, " ")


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


    Private Sub cmdKraj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdKraj.Click
        Me.Close()
    End Sub

    Private Sub frmRobKnjigaP_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Lets CloseMinForma handle the form's closing before the form is disposed.
        Call CloseMinForma(Me)
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Enters edit mode: the boxes are cleared and focus moves to txtRB so a record number can be
    ''' chosen.
    ''' </summary>
    Private Sub cmdIspravka_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdIspravka.Click
        vbooIspravka = True
        cmdIspravka.Enabled = False
        cmdNov.Enabled = True
        Call BrisiFormu(1)

        txtRB.Enabled = True
        txtRB.Focus()

    End Sub
    Private Sub T7_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) _
        Handles T1.MouseDoubleClick
        ' vintIndexTB takes the previously active box before StojiNaTB switches to the clicked
        ' one.
        vintIndexTB = StojiNaTB
        StojiNaTB = sender
        ImePolja = StojiNaTB.Name
        Call TRAZI(e)
    End Sub
    ''' <summary>
    ''' For T1 it fills the shared sort, firm and query settings for frmGridF2, a list of accounts
    ''' from MatRac, and shows it modally. A non-empty selection replaces the box text, and
    ''' rerunning the Enter handler highlights it again.
    ''' </summary>
    Private Sub TRAZI(ByVal e As System.EventArgs)
        Select Case ImePolja
            Case "T1"
                IzabranaSifra = ""
                strRedosled = "Naziv"
                FirmaDod = vlngSIFRA_FIRME
                strSQL = "SELECT Sifra, Naziv, VRac FROM MatRac"
                frmGridF2.ShowDialog()

                If Len(IzabranaSifra) > 0 Then StojiNaTB.Text = IzabranaSifra
                Call T1_Enter(StojiNaTB, e)
        End Select
    End Sub

    Private Sub Button1_Click( _
        ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' The New button goes back to entry mode through Unos.
    ''' </summary>
    Private Sub cmdNov_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNov.Click
        Call Unos()
    End Sub

    Private Sub ResizeMinMax(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        ' Every resize is passed to MinMaxForma.
        Call MinMaxForma(Me)
    End Sub

End Class
