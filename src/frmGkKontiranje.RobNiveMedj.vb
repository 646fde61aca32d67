' Two routines run one posting pass each. Each passes the firm code, the numbers typed in T6 and
' T7, and vlngSIFRA_RAC to two stored procedures. It then runs two merge procedures and reads
' GkKontiranje1 sorted by document. For each row it looks up matching GkSablon rows by Vp, Konto
' and advance flag. If a template exists, NapraviStavku is called for slots 0 and 1 with the row's
' summed amount. PrenesiUNalog runs whenever the document number changes, and once more after the
' last row. The two routines differ only in the procedure names and in which warehouse column slot
' 0 uses. Both share form-level state such as BrDokN, BiloStavki and Knjizen.
Option Explicit On
Imports System.Data.OleDb
Imports Microsoft.Office.Interop


Partial Public Class frmGkKontiranje
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs the pass with the GKKontiranjeNive1/2 procedures, and slot 0 takes the Magacin column.
    ''' </summary>
    Private Sub RobNive()
        Dim myCommand As New OleDbCommand

        Dim paramFirma As New OleDbParameter
        myCommand.Parameters.Clear()

        ' OleDb binds stored-procedure parameters by position, so the order of the Add calls must
        ' match the procedure's parameter order; the names P1 to P4 do not decide binding.
        paramFirma.ParameterName = "P1"
        paramFirma.OleDbType = OleDbType.Integer
        paramFirma.Size = 4
        paramFirma.Value = vlngSIFRA_FIRME
        myCommand.Parameters.Add(paramFirma)

        Dim paramNosio As New OleDbParameter
        paramNosio.ParameterName = "P2"
        paramNosio.OleDbType = OleDbType.Integer
        paramNosio.Size = 4
        ' Val reads leading digits and returns 0 for text that is not numeric ("12abc" gives 12,
        ' "" gives 0), and CInt then rounds, so "3.6" is sent as 4.
        paramNosio.Value = CInt(Val(T6.Text))
        myCommand.Parameters.Add(paramNosio)

        Dim paramRadnja As New OleDbParameter
        paramRadnja.ParameterName = "P3"
        paramRadnja.Size = 4
        paramRadnja.OleDbType = OleDbType.Integer

        paramRadnja.Value = CInt(Val(T7.Text))
        myCommand.Parameters.Add(paramRadnja)

        Dim paramRacMat As New OleDbParameter
        paramRacMat.ParameterName = "P4"
        paramRacMat.Size = 4
        paramRacMat.OleDbType = OleDbType.Integer
        paramRacMat.Value = Val(CStr(vlngSIFRA_RAC))
        myCommand.Parameters.Add(paramRacMat)

        myCommand.Connection = cnADONet1
        myCommand.CommandText = "GKKontiranjeNive1"
        myCommand.CommandType = CommandType.StoredProcedure
        ' ExecuteNonQuery returns the affected row count, and the counts of both procedures are
        ' summed; a result of -1 also counts toward the sum, so only an exact total of zero stops
        ' the pass here.
        Razno = myCommand.ExecuteNonQuery
        KolikoStavki = Razno

        ProgressBar1.Value = 25
        ' The same command object, with the same four parameters, is reused for the second
        ' procedure.
        myCommand.Connection = cnADONet1
        myCommand.CommandText = "GKKontiranjeNive2"
        myCommand.CommandType = CommandType.StoredProcedure
        Razno = myCommand.ExecuteNonQuery
        KolikoStavki = KolikoStavki + Razno
        If KolikoStavki = 0 Then
            MsgBox("NEMA STA DA SE KONTIRA ! ! ! !", , "GRESKA U ZADAVANJU")
            Exit Sub
        End If
        ProgressBar1.Value = 50

        ' mySelectComand is a form-level command whose parameter collection is not touched here,
        ' so the merge procedures run with whatever parameters it already carries.
        mySelectComand.Connection = cnADONet1
        mySelectComand.CommandText = "GkKontiranjeSpajanjeUp"
        mySelectComand.CommandType = CommandType.StoredProcedure
        Razno = mySelectComand.ExecuteNonQuery

        mySelectComand.Connection = cnADONet1
        ProgressBar1.Value = 75
        mySelectComand.CommandText = "GkKontiranjeSpajanjeIn"
        mySelectComand.CommandType = CommandType.StoredProcedure
        Razno = mySelectComand.ExecuteNonQuery

        ProgressBar1.Value = 100

        ' GkNalogPomKon is read into myTable1 once, before any row is processed.
        strSQL1 = "SELECT * FROM GkNalogPomKon"
        CitajTabelu1(myTable1, strSQL1, " ")

        ' Sorting by Firma and then BrojDokumenta keeps all rows of one document next to each
        ' other, which the document-change test in the loop depends on.
        strSQL = "SELECT * FROM GkKontiranje1 ORDER BY Firma, BrojDokumenta, AvansnaS, Konto, Magacin, Magacin2, Vp, Tb"
        CitajTabelu(myTable, strSQL, " ")
        If BrojRedovaW < 1 Then
            MsgBox("NEMA STA DA SE KONTIRA ! ! ! !", , "GRESKA U ZADAVANJU")
            Exit Sub
        End If

        ProgressBar1.Maximum = BrojRedovaW - 1
        BrojRedova = BrojRedovaW - 1
        For I = 0 To BrojRedova
            Red = myTable.Rows(I)

            ' This is the control break. BrDokN = 0 means no earlier document, and any other
            ' differing number flushes the pending items first. BrDokN is not reset at entry, so
            ' row 0 is compared with the value left by an earlier run. For documents 101, 101,
            ' 102, the flush happens before the third row, and the final flush after the loop
            ' handles 102.
            If BrDokN <> 0 Then
                If BrDokN <> Red.Item("BrojDokumenta") Then
                    If BiloStavki = True Then
                        PrenesiUNalog()
                        BiloStavki = False
                    End If
                End If
            End If
            BrDokN = Red.Item("BrojDokumenta")
            BrDokNOrginal = Red.Item("BrojDokumenta")

            ' This runs after the break test. A leftover True from an earlier run is flushed at
            ' row 0 only if BrDokN held a different nonzero number; otherwise it is simply
            ' cleared.
            If I = 0 Then BiloStavki = False

            ProgressBar1.Value = I
            Svega = 0
            VPw = Red.Item("Vp")
            Kontow = Red.Item("Konto")
            AvansnaSw = Red.Item("AvansnaS")
            DatumDokN = Red.Item("DatDokumenta")
            ' A missing due date is replaced with a fixed date from DateValue, and the string is
            ' parsed under the current culture.
            If IsDBNull(Red.Item("DatumValute")) Then
                DatumValN = DateValue("01/01/01")
            Else
                DatumValN = Red.Item("DatumValute")
            End If

            ' The question is asked at most once per run, because Yes clears Knjizen. No closes
            ' the form and leaves at once; documents already flushed stay, and the current pending
            ' items are not flushed.
            If Knjizen = True Then
                If Red.Item("Proknjizen") = True Then
                    Odgovor = MsgBox("Dokumenat  " & BrDokN & " je vec proknjizen, DA NASTAVIM KONTIRANJE ? ", MsgBoxStyle.YesNo, "DOKUMENAT CE BITI JOS JEDNOM KONTIRAN I SVI POSLE NJEGA!")
                    If Odgovor = MsgBoxResult.Yes Then
                        Knjizen = False
                    Else
                        Me.Close()
                        Exit Sub
                    End If
                End If
            End If

            Dalje = True
            ' Apostrophes in Konto are doubled, so 12'3 becomes '12''3'; Vp and AvansnaS are
            ' placed into the text as they are.
            strSQLC = "SELECT * FROM GkSablon WHERE Vp = " & VPw & " AND Konto = '" & Replace(Kontow, "'", "''") & "' AND Avans = " & AvansnaSw
            CitajTabeluC(myTableC, strSQLC, " ")
            ' With no template row, the row's items are skipped, but the loop continues and the
            ' row's document number is still tracked.
            If BrojRedovaWc < 1 Then
                MsgBox("Za DOKUMENAT : " & BrDokN & " NEMA ELEMENATA KONTIRANJA, AZURIRAJ SABLON :  VP " & VPw & " KONTO " & Kontow & " AVANSNA STAVKA " & AvansnaSw, , "GRESKA U ZADAVANJU")
                Dalje = False
            End If
            If Dalje = True Then
                ' Only J = 0 and J = 1 get a nonzero amount; every other slot stays 0 and is
                ' skipped. With IznosFak0 = 100 and IznosFak1 = 20, NapraviStavku(0) and
                ' NapraviStavku(1) each see IznosN = 120, and a zero total makes no call at all.
                For J As Integer = 0 To 15
                    SifAnalN = 0
                    IznosN = 0
                    IznosNDrugi = 0
                    If J = 0 Then
                        IznosN = Red.Item("IznosFak0") + Red.Item("IznosFak1")
                        SifAnalN = 0
                        Magacinw = Red.Item("Magacin").ToString
                    End If
                    If J = 1 Then
                        IznosN = Red.Item("IznosFak0") + Red.Item("IznosFak1")
                        Magacinw = Red.Item("Magacin").ToString
                    End If
                    If J = 2 Then
                        IznosN = 0
                    End If
                    If J = 3 Then
                        IznosN = 0
                    End If
                    If J = 4 Then
                        IznosN = 0
                    End If
                    If J = 5 Then
                        IznosN = 0
                    End If
                    If J = 6 Then
                        IznosN = 0
                    End If
                    If J = 7 Then
                        IznosN = 0
                    End If
                    If J = 8 Then
                        IznosN = 0
                    End If
                    If J = 9 Then
                        IznosN = 0
                    End If
                    If IznosN <> 0 Then
                        NapraviStavku(J)
                    End If
                Next
                Svega = 0
            End If

        Next

        ' This flushes the last document, which no later row can trigger.
        If BiloStavki = True Then
            PrenesiUNalog()
        End If

        ' The grid is hidden and the picture is shown in front, with focus on Button4, once the
        ' pass completes; this step is not reached on the early exits.
        DataGridView1.Visible = False
        PictureBox1.BringToFront()
        PictureBox1.Visible = True
        Button4.Focus()

    End Sub

    ''' <summary>
    ''' Mirrors RobNive step for step, except that it calls the GKKontiranjeMedj1/2 procedures and
    ''' slot 0 takes Magacin2 instead of Magacin.
    ''' </summary>
    Private Sub RobMedj()
        Dim myCommand As New OleDbCommand

        Dim paramFirma As New OleDbParameter
        myCommand.Parameters.Clear()

        paramFirma.ParameterName = "P1"
        paramFirma.OleDbType = OleDbType.Integer
        paramFirma.Size = 4
        paramFirma.Value = vlngSIFRA_FIRME
        myCommand.Parameters.Add(paramFirma)

        Dim paramNosio As New OleDbParameter
        paramNosio.ParameterName = "P2"
        paramNosio.OleDbType = OleDbType.Integer
        paramNosio.Size = 4
        paramNosio.Value = CInt(Val(T6.Text))
        myCommand.Parameters.Add(paramNosio)

        Dim paramRadnja As New OleDbParameter
        paramRadnja.ParameterName = "P3"
        paramRadnja.Size = 4
        paramRadnja.OleDbType = OleDbType.Integer

        paramRadnja.Value = CInt(Val(T7.Text))
        myCommand.Parameters.Add(paramRadnja)

        Dim paramRacMat As New OleDbParameter
        paramRacMat.ParameterName = "P4"
        paramRacMat.Size = 4
        paramRacMat.OleDbType = OleDbType.Integer
        paramRacMat.Value = Val(CStr(vlngSIFRA_RAC))
        myCommand.Parameters.Add(paramRacMat)

        myCommand.Connection = cnADONet1
        ' Parameter order and meaning must match what GKKontiranjeMedj1 and GKKontiranjeMedj2
        ' expect, since the same four positional values feed both.
        myCommand.CommandText = "GKKontiranjeMedj1"
        myCommand.CommandType = CommandType.StoredProcedure
        Razno = myCommand.ExecuteNonQuery
        KolikoStavki = Razno

        ProgressBar1.Value = 25
        myCommand.Connection = cnADONet1
        myCommand.CommandText = "GKKontiranjeMedj2"
        myCommand.CommandType = CommandType.StoredProcedure
        Razno = myCommand.ExecuteNonQuery
        KolikoStavki = KolikoStavki + Razno
        ' As in RobNive, only when both procedures report a combined zero does the pass stop
        ' before merging.
        If KolikoStavki = 0 Then
            MsgBox("NEMA STA DA SE KONTIRA ! ! ! !", , "GRESKA U ZADAVANJU")
            Exit Sub
        End If
        ProgressBar1.Value = 50

        mySelectComand.Connection = cnADONet1
        mySelectComand.CommandText = "GkKontiranjeSpajanjeUp"
        mySelectComand.CommandType = CommandType.StoredProcedure
        Razno = mySelectComand.ExecuteNonQuery

        mySelectComand.Connection = cnADONet1
        ProgressBar1.Value = 75
        mySelectComand.CommandText = "GkKontiranjeSpajanjeIn"
        mySelectComand.CommandType = CommandType.StoredProcedure
        Razno = mySelectComand.ExecuteNonQuery

        ProgressBar1.Value = 100

        strSQL1 = "SELECT * FROM GkNalogPomKon"
        CitajTabelu1(myTable1, strSQL1, " ")

        strSQL = "SELECT * FROM GkKontiranje1 ORDER BY Firma, BrojDokumenta, AvansnaS, Konto, Magacin, Magacin2, Vp, Tb"
        CitajTabelu(myTable, strSQL, " ")
        If BrojRedovaW < 1 Then
            MsgBox("NEMA STA DA SE KONTIRA ! ! ! !", , "GRESKA U ZADAVANJU")
            Exit Sub
        End If

        ProgressBar1.Maximum = BrojRedovaW - 1
        BrojRedova = BrojRedovaW - 1
        For I = 0 To BrojRedova
            Red = myTable.Rows(I)

            ' This uses the same control break on BrojDokumenta as RobNive, relying on the ORDER
            ' BY above.
            If BrDokN <> 0 Then
                If BrDokN <> Red.Item("BrojDokumenta") Then
                    If BiloStavki = True Then
                        PrenesiUNalog()
                        BiloStavki = False
                    End If
                End If
            End If
            BrDokN = Red.Item("BrojDokumenta")
            BrDokNOrginal = Red.Item("BrojDokumenta")

            If I = 0 Then BiloStavki = False

            ProgressBar1.Value = I
            Svega = 0
            VPw = Red.Item("Vp")
            Kontow = Red.Item("Konto")
            AvansnaSw = Red.Item("AvansnaS")
            DatumDokN = Red.Item("DatDokumenta")
            If IsDBNull(Red.Item("DatumValute")) Then
                DatumValN = DateValue("01/01/01")
            Else
                DatumValN = Red.Item("DatumValute")
            End If

            If Knjizen = True Then
                If Red.Item("Proknjizen") = True Then
                    Odgovor = MsgBox("Dokumenat  " & BrDokN & " je vec proknjizen, DA NASTAVIM KONTIRANJE ? ", MsgBoxStyle.YesNo, "DOKUMENAT CE BITI JOS JEDNOM KONTIRAN I SVI POSLE NJEGA!")
                    If Odgovor = MsgBoxResult.Yes Then
                        Knjizen = False
                    Else
                        Me.Close()
                        Exit Sub
                    End If
                End If
            End If

            Dalje = True
            strSQLC = "SELECT * FROM GkSablon WHERE Vp = " & VPw & " AND Konto = '" & Replace(Kontow, "'", "''") & "' AND Avans = " & AvansnaSw
            CitajTabeluC(myTableC, strSQLC, " ")
            If BrojRedovaWc < 1 Then
                MsgBox("Za DOKUMENAT : " & BrDokN & " NEMA ELEMENATA KONTIRANJA, AZURIRAJ SABLON :  VP " & VPw & " KONTO " & Kontow & " AVANSNA STAVKA " & AvansnaSw, , "GRESKA U ZADAVANJU")
                Dalje = False
            End If
            If Dalje = True Then
                ' The slot amounts are the same as in RobNive; slots 0 and 1 differ only in the
                ' warehouse each uses.
                For J As Integer = 0 To 15
                    SifAnalN = 0
                    IznosN = 0
                    IznosNDrugi = 0
                    If J = 0 Then
                        IznosN = Red.Item("IznosFak0") + Red.Item("IznosFak1")
                        SifAnalN = 0
                        ' Slot 0 takes Magacin2 and slot 1 takes Magacin, so one row with amount
                        ' 120 gives two items of 120 on the two warehouses.
                        Magacinw = Red.Item("Magacin2").ToString
                    End If
                    If J = 1 Then
                        IznosN = Red.Item("IznosFak0") + Red.Item("IznosFak1")
                        Magacinw = Red.Item("Magacin").ToString
                    End If
                    If J = 2 Then
                        IznosN = 0
                    End If
                    If J = 3 Then
                        IznosN = 0
                    End If
                    If J = 4 Then
                        IznosN = 0
                    End If
                    If J = 5 Then
                        IznosN = 0
                    End If
                    If J = 6 Then
                        IznosN = 0
                    End If
                    If J = 7 Then
                        IznosN = 0
                    End If
                    If J = 8 Then
                        IznosN = 0
                    End If
                    If J = 9 Then
                        IznosN = 0
                    End If
                    If IznosN <> 0 Then
                        NapraviStavku(J)
                    End If
                Next
                Svega = 0
            End If

        Next

        ' This flushes the pending items of the final document, just as in RobNive.
        If BiloStavki = True Then
            PrenesiUNalog()
        End If

        ' The result display is the same as at the end of RobNive and is skipped on every early
        ' exit.
        DataGridView1.Visible = False
        PictureBox1.BringToFront()
        PictureBox1.Visible = True
        Button4.Focus()

    End Sub


End Class
