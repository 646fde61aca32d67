''' <summary>
''' Recomputes the summed rows of GkBilansUspeha for the current firm. The process handler first
''' zeroes PG and TG on rows whose AOP matches a GkAop entry with Suma above 1. It then walks the
''' Bilans 2 entries in Suma, then AOP order, adding or subtracting the stored values of up to 15
''' referenced rows into each target row. Each target is read back from the table, so a row with
''' larger Suma can use rows with smaller Suma that were already summed. Negative totals are stored
''' as zero.
''' </summary>
Public Class frmGkBilansUspehaSuma
    Dim gSQL As String
    Dim mytable As New DataTable
    Dim mytable1 As New DataTable
    Dim strSQL1 As String
    Dim ZnakMinus As Boolean
    Dim AOPU As Integer
    Dim Stanje As Decimal
    Dim TG As Decimal
    Dim PG As Decimal

    Private Sub cmdObradi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdObradi.Click
        Dim I As Integer
        Dim i1 As Integer
        Dim Polje As String
        Dim Iznos As Double

        ' Nothing here enables the button again, so one opening of the form sums once.
        cmdObradi.Enabled = False

        'Iz suma - brisanje postojeceg bilansa

        gSQL = "UPDATE GkAop " & " INNER JOIN GkBilansUspeha ON GkAop.AOP = GkBilansUspeha.AOPU" & " SET GkBilansUspeha.PG = 0, GkBilansUspeha.TG = 0" & " WHERE GkBilansUspeha.Firma = " & vlngSIFRA_FIRME & " AND  GkAop.Suma > 1"

        ' The zeroing must run before the loop, because the loop accumulates with PG = PG + ...,
        ' and totals left from an earlier run would otherwise be counted again.
        mySelectComand.CommandText = gSQL
        mySelectComand.Connection = cnADONet1
        Razno = mySelectComand.ExecuteNonQuery()


        ProgressBar1.Value = 50

        'Prelazak na sumiranje - Bilans uspeha

        strSQL = "SELECT * FROM GkAop WHERE Bilans = 2  AND Suma > 1 ORDER BY Suma, AOP"

        CitajTabelu(mytable, strSQL, " ")

        For I = 0 To BrojRedovaW - 1
            RedW = mytable.Rows(I)
            AOPU = RedW("AOP")
            For i1 = 1 To 15
                ' Slots are read by column position 3 to 17. The first character marks the sign,
                ' and the next four hold the referenced AOP, so "-1005" gives ZnakMinus True and
                ' Iznos 1005.
                Polje = RedW(i1 + 2)
                ZnakMinus = False
                If Mid(Polje, 1, 1) = "-" Then
                    ZnakMinus = True
                End If
                Iznos = Val(Mid(Polje, 2, 4))
                Polje = Iznos.ToString
                ' An empty or zero slot gives 0 here and is skipped.
                If Val(Polje) <> 0 Then
                    strSQL1 = "SELECT PG, TG FROM GkBilansUspeha WHERE Firma = " & vlngSIFRA_FIRME & " AND AOPU =" & Polje
                    CitajTabelu1(mytable1, strSQL1, " ")
                    ' A null PG on the referenced row counts as zero for both PG and TG.
                    If Not IsDBNull(RedW1("PG")) Then
                        PG = CDec(RedW1("PG"))
                        TG = CDec(RedW1("TG"))
                    Else
                        PG = 0
                        TG = 0
                    End If

                    ' For a minus slot whose referenced PG is 300, the target's PG drops by 300.
                    If ZnakMinus Then
                        TG = TG * (-1)
                        PG = PG * (-1)
                    End If

                    gSQL = "UPDATE GkBilansUspeha SET PG = PG + " & PG & ", TG = TG + " & TG & " WHERE Firma = " & vlngSIFRA_FIRME & " AND AOPU =" & AOPU
                    mySelectComand.CommandText = gSQL
                    mySelectComand.Connection = cnADONet1
                    Razno = mySelectComand.ExecuteNonQuery()
                End If
            Next i1

            ' The total is read back from the table because it was built there, not kept in
            ' memory.
            strSQL1 = "SELECT PG, TG FROM GkBilansUspeha WHERE Firma = " & vlngSIFRA_FIRME & " AND AOPU =" & AOPU
            CitajTabelu1(mytable1, strSQL1, " ")

            If Not IsDBNull(RedW1("PG")) Then
                PG = CDec(RedW1("PG"))
                TG = CDec(RedW1("TG"))
            Else
                PG = 0
                TG = 0

            End If

            ' Clamping happens only after all 15 terms, so negative terms still count in between.
            If PG < 0 Then
                PG = 0
            End If

            If TG < 0 Then
                TG = 0
            End If

            ' This overwrites the accumulated total with its clamped value.
            gSQL = "UPDATE GkBilansUspeha SET PG = " & PG & ", TG = " & TG & " WHERE Firma = " & vlngSIFRA_FIRME & " AND AOPU =" & AOPU
            mySelectComand.CommandText = gSQL
            mySelectComand.Connection = cnADONet1
            Razno = mySelectComand.ExecuteNonQuery()
        Next I

        ProgressBar1.Value = 100
        ' Closing is allowed only once processing has finished.
        Me.Text = "OBRADA JE ZAVRSENA!"
        PictureBox1.Visible = True
        cmdKraj.Enabled = True
        cmdKraj.Focus()
    End Sub

    Private Sub cmdKraj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdKraj.Click
        Me.Close()
    End Sub
    Private Sub frmGkBilansUspehaSuma_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' CloseMinForma runs before the form is disposed.
        CloseMinForma(Me)
        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub ResizeMinMax(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' Resizing is handled by MinMaxForma.
        MinMaxForma(Me)
    End Sub
End Class
