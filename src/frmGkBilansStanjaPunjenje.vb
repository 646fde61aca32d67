''' <summary>
''' Rebuilds, for the current firm (vlngSIFRA_FIRME) and a date entered as day, month and year in
''' T1, T2 and T3, the rows of GkBilansStanja that are keyed by AOPU. Processing deletes the firm's
''' rows, inserts zeroed rows, then walks the GkAop rows that have Bilans = 1 and Suma = 1. For each
''' such row it sums Dug and Pot in GkKartica for up to 15 account prefixes, dated up to DatKal1,
''' and adds each signed balance to TG. The key handlers move focus from field to field. Processing
''' relies on the date text that DatKal1 builds and on the shared helpers CitajTabelu and
''' CitajTabelu1.
''' </summary>
Public Class frmGkBilansStanjaPunjenje

    ''' <summary>
    ''' Month/day/year text built from T2, T1 and T3. It is rebuilt on activation, on Enter in T3
    ''' and at the start of processing, and is placed between # marks in the GkKartica date filter.
    ''' </summary>
    Dim DatKal1 As String
    Dim gSQL As String
    Dim mytable As New DataTable()
    Dim mytable1 As New DataTable()
    Dim strSQL1 As String
    ''' <summary>
    ''' These fields are used only inside cmdObradi_Click. They hold the leading-minus flag, the
    ''' target AOPU row, the signed balance and the side (0 debit, 1 credit) for the current prefix.
    ''' </summary>
    Dim ZnakMinus As Boolean
    Dim AOPU As Integer
    Dim Stanje As Decimal
    Dim StatusKonta As Integer

    Private Sub frmGkBilansStanjaPunjenje_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        vintIndexTB = T1
        NazivForme = Me
        ' The default date is 31 December of the working year vlngGODINA.
        T1.Text = 31
        T2.Text = 12
        T3.Text = vlngGODINA
    End Sub

    Private Sub frmGkBilansStanjaPunjenje_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        Dim vlng As Integer

        ' PGp is added when missing. A failure is shown in the title and processing stays disabled.
        vlng = DuzinaPoljaTabele("GkBilansStanja", "PGp")

        If vlng = 0 Then
            Try
                gSQL = "ALTER TABLE GkBilansStanja ADD COLUMN PGp Currency"
                mySelectComand.CommandText = gSQL
                mySelectComand.Connection = cnADONet1
                Razno = mySelectComand.ExecuteNonQuery()
                cmdObradi.Enabled = True
            Catch ex As Exception
                cmdObradi.Enabled = False
                Me.Text = ex.Message
            End Try
        End If

        ' With the defaults this gives "12/31/" followed by the year, so T2 comes first.
        DatKal1 = T2.Text & "/" & T1.Text & "/" & T3.Text

        T1.Focus()
        ' T1 is highlighted by calling its Enter handler directly, not only by focusing it.
        T1_Enter(T1, e)

    End Sub

    Private Sub T1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles T1.KeyDown, T3.KeyDown, T2.KeyDown
        StojiNaTB = sender
        ImePolja = StojiNaTB.Name

        Select Case e.KeyCode

            Case Keys.Enter

                Select Case ImePolja

                    Case "T1"
                        ' Enter moves on only for a day from 1 to 31, and any other value leaves
                        ' focus here. Whether the day fits the month is checked only once the year
                        ' is entered in T3.
                        If Val(StojiNaTB.Text) < 1 Or Val(StojiNaTB.Text) > 31 Then Exit Sub
                        T2.Focus()

                    Case "T2"
                        If Val(StojiNaTB.Text) < 1 Or Val(StojiNaTB.Text) > 12 Then Exit Sub
                        T3.Focus()

                    Case "T3"
                        DatKal1 = T2.Text & "/" & T1.Text & "/" & T3.Text
                        ' A combination such as day 31 with month 2 fails IsDate here, so focus
                        ' stays on T3. A future date is also refused.
                        If Not IsDate(DatKal1) Then Exit Sub
                        If DateValue(DatKal1) > Today Then Exit Sub
                        cmdObradi.Focus()

                End Select
        End Select

    End Sub

    Private Sub T1_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles T1.Enter, T3.Enter, T2.Enter
        StojiNaTB = sender
        StojiNaTB.Select(0, Len(StojiNaTB.Text))
        StojiNaTB.BackColor = Color.Yellow
        StojiNaTB.Focus()
    End Sub

    Private Sub T1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles T1.Leave, T2.Leave, T3.Leave
        ' StojiNaTB must already have been set by the Enter handler. The last box left is stored
        ' in vintIndexTB.
        StojiNaTB.BackColor = Color.White
        vintIndexTB = StojiNaTB
    End Sub

    Private Sub cmdKraj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdKraj.Click
        Close()
    End Sub

    Private Sub frmGkBilansStanjaPunjenje_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        CloseMinForma(Me)
        Close()
        Dispose()
    End Sub

    Private Sub cmdObradi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdObradi.Click

        Dim vint As Integer, vintOpet1 As Integer, vstrAOPu As String
        Dim vdecDuguje As Decimal, vdecPotrazuje As Decimal


        DatKal1 = T2.Text & "/" & T1.Text & "/" & T3.Text

        ' This check tests only whether the text parses as a date.
        If Not IsDate(DatKal1) Then
            T1.Focus()
            Exit Sub
        End If

        ' Both buttons stay disabled until the run finishes.
        cmdObradi.Enabled = False
        cmdKraj.Enabled = False

        ' The firm's rows are cleared first because TG is later increased with TG + value, so
        ' every run starts from zero.
        gSQL = "DELETE * FROM GkBilansStanja WHERE Firma = " & vlngSIFRA_FIRME

        mySelectComand.CommandText = gSQL
        mySelectComand.Connection = cnADONet1
        Razno = mySelectComand.ExecuteNonQuery()

        ProgressBar1.Value = 20

        ' Numbers 73 to 400 are skipped, so 72 + 65 = 137 rows are inserted. An UPDATE aimed at an
        ' AOPU in the gap matches no row.
        For vint = 1 To 465
            If vint > 72 And vint < 401 Then
                'PREKACEMO...
            Else
                ' No column list is given, so the values go by the table's column order: firm,
                ' number, 0, 0, date, 0.
                gSQL = "INSERT INTO  GkBilansStanja VALUES (" & vlngSIFRA_FIRME & ", " _
                                                               & vint & ", " _
                                                               & "0, " _
                                                               & "0, " _
                                                               & "#" & DateValue(DatKal1) & "#, " _
                                                               & "0" _
                                                               & ")"
                mySelectComand.CommandText = gSQL
                mySelectComand.Connection = cnADONet1
                Razno = mySelectComand.ExecuteNonQuery()
            End If
        Next vint

        ProgressBar1.Value = 40

        strSQL = "SELECT * FROM GkAop WHERE Bilans = 1  AND Suma = 1 ORDER BY AOP"

        CitajTabelu(mytable, strSQL, " ")

        ' BrojRedovaW is read as the row count of the query that CitajTabelu just ran, and RedW
        ' points at the current row.
        If BrojRedovaW > 0 Then
            For vint = 0 To BrojRedovaW - 1
                RedW = mytable.Rows(vint)
                AOPU = RedW.Item("AOP")

                For vintOpet1 = 1 To 15
                    ' Columns 3 to 17 of the GkAop row hold the prefixes. An empty one is skipped.
                    vstrAOPu = RedW.Item(vintOpet1 + 2)
                    ZnakMinus = False
                    If Mid(vstrAOPu, 1, 1) = "-" Then
                        ZnakMinus = True
                        ' Only up to three characters after the minus are kept, so "-123" becomes
                        ' "123" and is then subtracted.
                        vstrAOPu = Mid(vstrAOPu, 2, 3)
                    End If

                    If vstrAOPu <> "" Then
                        strSQL1 = "SELECT SUM(Dug) as Duguje, Sum(Pot) as Potrazuje FROM GkKartica WHERE Firma = " & vlngSIFRA_FIRME & " AND Konto LIKE '" & vstrAOPu & "%' AND DatumNal <=#" & DatKal1 & "# "
                        CitajTabelu1(mytable1, strSQL1, " ")

                        ' SUM gives null when no postings match. Only Duguje is tested, and both
                        ' totals then fall back to zero.
                        If Not IsDBNull(RedW1.Item("Duguje")) Then
                            vdecDuguje = RedW1.Item("Duguje")
                            vdecPotrazuje = RedW1.Item("Potrazuje")
                        Else
                            vdecDuguje = 0
                            vdecPotrazuje = 0
                        End If

                        Stanje = 0
                        StatusKonta = 0

                        ' This compares strings, so only the class, the first digit, counts:
                        ' classes 0 to 2 are debit balances, class 3 (capital) and above credit
                        ' balances. "3", "30" and "31" take the credit side, while "29" takes the
                        ' debit side.
                        If vstrAOPu < "3" Then
                            StatusKonta = 0
                        Else
                            StatusKonta = 1
                        End If

                        If Mid(vstrAOPu, 1, 1) = "8" Then
                            ' Within class 8, prefixes below "89" are on the debit side, and "89"
                            ' and above are on the credit side.
                            If Mid(vstrAOPu, 1, 2) < "89" Then
                                StatusKonta = 0
                            Else
                                StatusKonta = 1
                            End If
                        End If

                        ' This runs last so that group 35 (loss: 350, 351) stays a debit balance
                        ' whatever the earlier checks decided.
                        If Mid(vstrAOPu, 1, 2) = "35" Then StatusKonta = 0


                        If StatusKonta = 0 Then
                            Stanje = vdecDuguje - vdecPotrazuje
                        Else
                            Stanje = vdecPotrazuje - vdecDuguje
                        End If

                        ' Example: Dug 500, Pot 200 and prefix "02" (debit side) give 300. With
                        ' "-02" the row gets -300.
                        If ZnakMinus Then Stanje = Stanje * -1


                        If Stanje <> 0 Then
                            ' TG builds up across all 15 prefixes of the same AOP row.
                            gSQL = "UPDATE GkBilansStanja SET TG = TG + " & Stanje & " WHERE Firma = " & vlngSIFRA_FIRME & " AND AOPU =" & AOPU

                            mySelectComand.CommandText = gSQL
                            mySelectComand.Connection = cnADONet1
                            Razno = mySelectComand.ExecuteNonQuery()
                        End If

                    End If
                Next vintOpet1

                If RadioButton1.Checked Then
                    ' Runs after all of that row's prefixes are summed, giving thousands. For
                    ' example, 1234567 becomes 1235. The tiny addend pushes an exact half, such as
                    ' 2500, up to 3.
                    gSQL = "UPDATE GkBilansStanja SET TG = ROUND(TG / 1000 + 0.0000001, 0) WHERE Firma = " & vlngSIFRA_FIRME & " AND AOPU =" & AOPU

                    mySelectComand.CommandText = gSQL
                    mySelectComand.Connection = cnADONet1
                    Razno = mySelectComand.ExecuteNonQuery()
                End If

            Next vint

            ' The bar goes to 100 only when GkAop returned rows.
            ProgressBar1.Value = 100

        End If


        Me.Text = "OBRADA JE ZAVRSENA!"
        cmdKraj.Enabled = True
        cmdKraj.Focus()

        PictureBox1.Visible = True
    End Sub

    Private Sub ResizeMinMax(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        MinMaxForma(Me)
    End Sub


End Class
