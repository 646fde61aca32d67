''' <summary>
''' Recomputes the summary rows (Suma &gt; 1) of the balance sheet for the current firm. It first
''' zeroes their PG, PGp and TG, then for each summary AOP adds or subtracts the stored values of up
''' to 15 component AOPs named in its GkAop row, and finally clamps negative totals to zero. All
''' work runs from cmdObradi, and cmdKraj closes the form.
''' </summary>
Public Class frmGkBilansStanjaSuma
    Private gSQL As String
    Private mytable As New DataTable
    Private mytable1 As New DataTable       'za provjere, da se ne racunaju iznovu
    Private strSQL1 As String
    Private ZnakMinus As Boolean
    Private AOPU As Integer
    Private Stanje, TG, PG, PGp As Decimal

    Private Sub cmdObradi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdObradi.Click
        ' The button stays disabled after the run, and only cmdKraj is enabled at the end.
        cmdObradi.Enabled = False
        ' Zeroing comes first because the component loop accumulates with PG = PG + ..., so
        ' without it a repeated run would add the new totals onto the old ones.
        gSQL = "UPDATE GkAop " & _
                " INNER JOIN GkBilansStanja ON GkAop.AOP = GkBilansStanja.AOPU " & _
                "SET GkBilansStanja.PG = 0, GkBilansStanja.PGp = 0, GkBilansStanja.TG = 0 " & _
                "WHERE GkBilansStanja.Firma = " & vlngSIFRA_FIRME & " AND  GkAop.Suma > 1"
        With mySelectComand
            .CommandText = gSQL
            .Connection = cnADONet1
            Razno = .ExecuteNonQuery
        End With
        ProgressBar1.Value = 50

        ' Ascending Suma means that a summary row listing another summary row with a lower Suma
        ' reads that row's already finished totals.
        strSQL = "SELECT * FROM GkAop WHERE Bilans = 1  AND Suma > 1 ORDER BY Suma, AOP"
        CitajTabelu(mytable, strSQL, " ")

        For i = 0 To BrojRedovaW - 1
            RedW = mytable.Rows(i)
            ' Every UPDATE in this iteration targets this AOP's row in GkBilansStanja.
            AOPU = RedW.Item("AOP")

            ' Columns 3 to 17 of the GkAop row are the 15 component slots.
            For j As Integer = 1 To 15

                Dim ss As String
                ss = RedW.Item(j + 2)

                ' The first character is the sign slot and characters 2 to 5 are the component
                ' AOP. For example, "-0123" sets ZnakMinus and selects AOP 123, while "00000"
                ' yields 0 and the slot is skipped.
                ZnakMinus = False
                If Mid(ss, 1, 1) = "-" Then ZnakMinus = True
                Dim dd As Double
                dd = Val(Mid(ss, 2, 4))

                ss = dd.ToString

                Dim gg As Double
                gg = Val(ss)

                If gg <> 0 Then
                    ' The component's values come back through RedW1, and a null PG makes all
                    ' three count as zero.
                    strSQL1 = "SELECT PG,PGp,TG FROM GkBilansStanja " & _
                                "WHERE Firma = " & vlngSIFRA_FIRME & _
                                " AND AOPU =" & ss
                    Call CitajTabelu1(mytable1, strSQL1, " ")
                    If Not IsDBNull(RedW1.Item("PG")) Then
                        PG = RedW1.Item("PG")
                        PGp = RedW1.Item("PGp")
                        TG = RedW1.Item("TG")
                    Else
                        PG = 0
                        PGp = 0
                        TG = 0
                    End If

                    ' Negating lets the same additive UPDATE subtract the component.
                    If ZnakMinus = True Then
                        TG = TG * -1
                        PG = PG * -1
                        PGp = PGp * -1
                    End If
                    gSQL = "UPDATE GkBilansStanja " & _
                            "SET PG = PG + " & PG & ", PGp = PGp + " & PGp & ", TG = TG + " & TG & _
                            " WHERE Firma = " & vlngSIFRA_FIRME & _
                            " AND AOPU =" & AOPU
                    With mySelectComand
                        .CommandText = gSQL
                        .Connection = cnADONet1
                        Razno = .ExecuteNonQuery
                    End With
                End If
            Next

            ' After all slots are added, the summary row's accumulated totals are read back.
            strSQL1 = "SELECT PG,PGp,TG FROM GkBilansStanja " & _
                        "WHERE Firma = " & vlngSIFRA_FIRME & _
                        " AND AOPU =" & AOPU
            Call CitajTabelu1(mytable1, strSQL1, " ")
            If Not IsDBNull(RedW1.Item("PG")) Then
                PG = RedW1.Item("PG")
                PGp = RedW1.Item("PGp")
                TG = RedW1.Item("TG")
            Else
                PG = 0
                PGp = 0
                TG = 0
            End If

            ' A total that comes out negative is stored as zero.
            If PG < 0 Then PG = 0
            If PGp < 0 Then PGp = 0
            If TG < 0 Then TG = 0

            gSQL = "UPDATE GkBilansStanja " & _
                    "SET PG = " & PG & ", PGp = " & PGp & ", TG = " & TG & _
                    " WHERE Firma = " & vlngSIFRA_FIRME & _
                    " AND AOPU =" & AOPU
            With mySelectComand
                .CommandText = gSQL
                .Connection = cnADONet1
                Razno = .ExecuteNonQuery
            End With

        Next i

        ProgressBar1.Value = 100

        Me.Text = "OBRADA JE ZAVRSENA!"
        PictureBox1.Visible = True
        cmdKraj.Enabled = True      'uvijek je OK (nema ponavljanja)
        cmdKraj.Focus()
    End Sub

    Private Sub cmdKraj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdKraj.Click
        Me.Close()
    End Sub

    Private Sub frmGkBilansStanjaSuma_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' CloseMinForma runs before the form is closed and disposed.
        CloseMinForma(Me)
        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub ResizeMinMax(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        MinMaxForma(Me)
    End Sub

End Class
