''' <summary>
''' Fills the GkBilansUspeha table for the current company (vlngSIFRA_FIRME) as of a date typed into
''' three boxes: T1 day, T2 month, T3 year. The boxes share Enter, Leave and KeyDown handlers that
''' highlight the active box and move focus forward only on valid input. The date is kept in DatKal1
''' as month/day/year text and reused in every SQL statement. cmdObradi clears the company's rows,
''' inserts zeroed rows for fixed AOPU numbers, then adds account balances from GkKartica into TG
''' for each GkAop row selected by its query, optionally scaling TG to thousands.
''' </summary>
Public Class frmGkBilansUspehaPunjenje
    Dim DatKal1 As String
    Dim gSQL As String

    Dim mytable As New DataTable
    Dim mytable1 As New DataTable

    Dim strSQL1 As String

    Dim ZnakMinus As Boolean
    Dim AOPU As Integer

    Dim Stanje As Decimal

    Private Sub frmGkBilansUspehaPunjenje_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        vintIndexTB = T1
        NazivForme = Me

    End Sub

    Private Sub frmGkBilansUspehaPunjenje_Activated(sender As Object, e As EventArgs) Handles MyBase.Activated
        ' Static flag, so the defaults are set only on the first activation and later activations
        ' keep what the user typed.
        Static Postavljeno As Boolean
        If Postavljeno Then Exit Sub
        Postavljeno = True
        ' Defaults to 31 December of vlngGODINA.
        T1.Text = 31
        T2.Text = 12
        T3.Text = vlngGODINA

        DatKal1 = T2.Text & "/" & T1.Text & "/" & T3.Text

        T1.Focus()
        ' Calls the Enter handler directly so the first box gets the same yellow highlight and
        ' full selection as on a normal entry.
        T1_Enter(T1, e)

    End Sub

    ''' <summary>
    ''' On Enter, focus moves on only when the value is in range; otherwise it stays in the box. For
    ''' T3 the whole date must parse and not be after today, so day 31 with month 2 stays in T3.
    ''' </summary>
    Private Sub T1_KeyDown(sender As Object, e As KeyEventArgs) Handles T1.KeyDown, T2.KeyDown, T3.KeyDown

        StojiNaTB = sender
        ImePolja = StojiNaTB.Name

        Select Case e.KeyCode

            Case Keys.Enter

                Select Case ImePolja

                    Case "T1"
                        If Val(StojiNaTB.Text) < 1 Or Val(StojiNaTB.Text) > 31 Then Exit Sub
                        T2.Focus()

                    Case "T2"
                        If Val(StojiNaTB.Text) < 1 Or Val(StojiNaTB.Text) > 12 Then Exit Sub
                        T3.Focus()

                    Case "T3"
                        DatKal1 = T2.Text & "/" & T1.Text & "/" & T3.Text
                        If Not IsDate(DatKal1) Then Exit Sub
                        If DateValue(DatKal1) > Today Then Exit Sub
                        cmdObradi.Focus()

                End Select

        End Select

    End Sub

    Private Sub T1_Enter(sender As Object, e As EventArgs) Handles T1.Enter, T2.Enter, T3.Enter

        StojiNaTB = sender
        ' Selects all the text so typing replaces the old value.
        StojiNaTB.Select(0, Len(StojiNaTB.Text))
        StojiNaTB.BackColor = Color.Yellow
        StojiNaTB.Focus()

    End Sub

    Private Sub T1_Leave(sender As Object, e As EventArgs) Handles T1.Leave, T2.Leave, T3.Leave

        ' Uses the StojiNaTB set on Enter and records it in vintIndexTB as the last box used.
        StojiNaTB.BackColor = Color.White
        vintIndexTB = StojiNaTB

    End Sub

    Private Sub cmdKraj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdKraj.Click
        Me.Close()
    End Sub

    Private Sub frmGkBilansUspehaPunjenje_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed

        CloseMinForma(Me)

        Me.Close()
        Me.Dispose()

    End Sub

    Private Sub cmdObradi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdObradi.Click

        Dim kk As Integer
        Dim XXX As String

        Dim x As Integer
        Dim i As Integer

        Dim X1 As Decimal
        Dim X2 As Decimal

        ' Rebuilt here because the boxes can change without Enter being pressed in T3. Only the
        ' IsDate check is repeated.
        DatKal1 = T2.Text & "/" & T1.Text & "/" & T3.Text
        If Not IsDate(DatKal1) Then
            T1.Focus()
            Exit Sub
        End If

        ' Both buttons stay disabled while processing. Only cmdKraj is enabled again at the end.
        cmdObradi.Enabled = False
        cmdKraj.Enabled = False

        ' Removes the company's old rows first, so a second run does not add duplicates.
        gSQL = "DELETE * FROM GkBilansUspeha WHERE Firma = " & vlngSIFRA_FIRME
        mySelectComand.CommandText = gSQL
        mySelectComand.Connection = cnADONet1
        Razno = mySelectComand.ExecuteNonQuery()
        ProgressBar1.Value = 20

        ' Inserts rows for AOPU 1001 through 1069 inclusive (69 rows), each with two zero amounts
        ' and the chosen date.
        i = 1001
        Do
            gSQL = "INSERT INTO  GkBilansUspeha VALUES (" & vlngSIFRA_FIRME & ", " & i & ", 0, 0, #" & DateValue(DatKal1) & "#)"
            mySelectComand.CommandText = gSQL
            mySelectComand.Connection = cnADONet1
            Razno = mySelectComand.ExecuteNonQuery()

            i = i + 1
        Loop Until i > 1069

        i = 1100
        Do
            gSQL = "INSERT INTO  GkBilansUspeha VALUES (" & vlngSIFRA_FIRME & ", " & i & ", 0, 0, #" & DateValue(DatKal1) & "#)"
            mySelectComand.CommandText = gSQL
            mySelectComand.Connection = cnADONet1
            Razno = mySelectComand.ExecuteNonQuery()

            i = i + 1
        Loop Until i > 1101

        ProgressBar1.Value = 40

        strSQL = "SELECT * FROM GkAop WHERE Bilans = 2  AND Suma = 1 ORDER BY AOP"
        ' Fills mytable and sets BrojRedovaW, which is used as the row count below.
        Call CitajTabelu(mytable, strSQL, " ")

        For kk = 0 To BrojRedovaW - 1

            RedW = mytable.Rows(kk)
            AOPU = RedW("AOP")

            For x = 1 To 15

                ' Columns 3 through 17 each hold an account prefix, with an optional leading
                ' minus.
                XXX = RedW(x + 2)
                ZnakMinus = False

                'UZIMA STANJE
                If Mid(XXX, 1, 1) = "-" Then
                    ZnakMinus = True
                    ' Keeps at most three characters after the minus, so "-5201" becomes "520".
                    XXX = Mid(XXX, 2, 3)
                End If

                ' Val of a blank or zero cell is 0, so that column is skipped.
                If Not Val(XXX) = 0 Then

                    strSQL1 = "SELECT SUM(Dug) as Duguje, Sum(Pot) as Potrazuje FROM GkKartica WHERE Firma = " & vlngSIFRA_FIRME & " AND Konto LIKE '" & XXX & "%' AND DatumNal <=#" & DatKal1 & "# AND Konto <> '599' AND Konto <> '699'"
                    Call CitajTabelu1(mytable1, strSQL1, " ")
                    ' SUM returns NULL when no postings match. Both totals then count as zero.
                    If Not IsDBNull(RedW1("Duguje")) Then
                        X1 = RedW1("Duguje")
                        X2 = RedW1("Potrazuje")
                    Else
                        X1 = 0
                        X2 = 0
                    End If

                    ' AOP 226 takes only debits and AOP 227 only credits.
                    If AOPU = 226 Then X2 = 0
                    If AOPU = 227 Then X1 = 0
                    Stanje = 0

                    ' Prefix 721 uses the debit total alone. Other prefixes use the absolute
                    ' difference, so 500 debit and 800 credit give 300.
                    If XXX = "721" Then
                        Stanje = X1
                    Else
                        If X1 > X2 Then Stanje = X1 - X2 Else Stanje = X2 - X1
                    End If

                    If ZnakMinus = True Then Stanje = Stanje * -1

                    If Not Stanje = 0 Then
                        ' Adds to TG instead of replacing it, so all prefixes of one AOP add up
                        ' into the same row.
                        gSQL = "UPDATE GkBilansUspeha SET TG = TG + " & Stanje & " WHERE Firma = " & vlngSIFRA_FIRME & " AND AOPU =" & AOPU
                        mySelectComand.CommandText = gSQL
                        mySelectComand.Connection = cnADONet1
                        Razno = mySelectComand.ExecuteNonQuery()
                    End If
                End If
            Next 'X

            If Me.RadioButton1.Checked = True Then
                ' Runs after all 15 prefixes of the row. The small addend lifts exact halves above
                ' the midpoint: 2500 becomes 2.5000001, which rounds to 3.
                gSQL = "UPDATE GkBilansUspeha SET TG = ROUND(TG / 1000 + 0.0000001, 0) WHERE Firma = " & vlngSIFRA_FIRME & " AND AOPU =" & AOPU
                mySelectComand.CommandText = gSQL
                mySelectComand.Connection = cnADONet1
                Razno = mySelectComand.ExecuteNonQuery()
            End If

        Next 'kk
        ProgressBar1.Value = 100

        Me.Text = "OBRADA JE ZAVRSENA!"
        cmdKraj.Enabled = True
        cmdKraj.Focus()
        PictureBox1.Visible = True

    End Sub

    Private Sub ResizeMinMax(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize

        ' Applies the shared MinMaxForma handling on every resize.
        MinMaxForma(Me)
    End Sub

End Class
