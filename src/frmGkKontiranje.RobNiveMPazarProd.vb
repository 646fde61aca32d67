' Builds posting lines for goods documents through two form procedures that share one flow. Each
' procedure runs stored procedures with the company code, the range in T6 and T7 and
' vlngSIFRA_RAC, then reads GkKontiranje1 sorted by document. For every row it looks up template
' rows in GkSablon by Vp, Konto and AvansnaS, then calls NapraviStavku with a slot index for every
' nonzero amount. PrenesiUNalog runs whenever the document number changes and once at the end.
' State passes between steps through form-level fields such as BrDokN, BiloStavki, Knjizen, IznosN
' and Magacinw.
Option Strict Off
Option Explicit On

Imports CrystalDecisions.CrystalReports.Engine

Partial Public Class frmGkKontiranje
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Fills the working tables with GKKontiranjeNiveM1 and then GKKontiranjeNiveM2, merges them
    ''' with GkKontiranjeSpajanjeUp and GkKontiranjeSpajanjeIn, and then posts each row. Only slots
    ''' 0 to 3 can receive a nonzero amount here.
    ''' </summary>
    Private Sub RobNiveM()

        Dim PomCon6 As New OleDb.OleDbCommand
        With PomCon6
            .Parameters.Clear()

            Dim myParam1 As New OleDb.OleDbParameter
            With myParam1
                .ParameterName = "P1"
                .OleDbType = OleDb.OleDbType.Integer
                .Size = 4
                .Value = vlngSIFRA_FIRME
            End With
            .Parameters.Add(myParam1)

            Dim myParam2 As New OleDb.OleDbParameter
            With myParam2
                .ParameterName = "P2"
                .OleDbType = OleDb.OleDbType.Integer
                .Size = 4
                ' Val reads leading digits and gives 0 for text that is not a number, so "12abc"
                ' becomes 12 and an empty box becomes 0 before CInt.
                .Value = CInt(Val(T6.Text))
            End With
            .Parameters.Add(myParam2)

            Dim myParam3 As New OleDb.OleDbParameter
            With myParam3
                .ParameterName = "P3"
                .Size = 4
                .OleDbType = OleDb.OleDbType.Integer
                .Value = CInt(Val(T7.Text))
            End With
            .Parameters.Add(myParam3)

            Dim myParam4 As New OleDb.OleDbParameter
            With myParam4
                .ParameterName = "P4"
                .Size = 4
                .OleDbType = OleDb.OleDbType.Integer
                .Value = Val(vlngSIFRA_RAC)
            End With
            .Parameters.Add(myParam4)

            .Connection = cnADONet1
            .CommandText = "GKKontiranjeNiveM1"
            .CommandType = CommandType.StoredProcedure
            ' ExecuteNonQuery returns the number of affected rows, which counts as the number of
            ' items produced.
            Razno = .ExecuteNonQuery
        End With
        KolikoStavki = Razno
        Me.ProgressBar1.Value = 25


        ' The same command object is reused, so the four parameters added above are still attached
        ' and GKKontiranjeNiveM2 receives the same values.
        PomCon6.Connection = cnADONet1
        PomCon6.CommandText = "GKKontiranjeNiveM2"
        PomCon6.CommandType = CommandType.StoredProcedure
        Razno = PomCon6.ExecuteNonQuery
        KolikoStavki = KolikoStavki + Razno
        ' The sum covers both procedures, for example 0 + 3 = 3, so the run continues if either
        ' one produced rows. When the sum is zero, the merge steps are skipped and the bar stays
        ' at 25.
        If KolikoStavki = 0 Then
            MsgBox("NEMA STA DA SE KONTIRA ! ! ! !", MsgBoxStyle.OkOnly, "GRESKA U ZADAVANJU")
            Exit Sub
        End If
        Me.ProgressBar1.Value = 50


        ' The merge procedures run on mySelectComand, and no parameters are added to it here.
        With mySelectComand
            .Connection = cnADONet1
            .CommandText = "GkKontiranjeSpajanjeUp"
            .CommandType = CommandType.StoredProcedure
            Razno = .ExecuteNonQuery
            .Connection = cnADONet1
        End With
        Me.ProgressBar1.Value = 75


        With mySelectComand
            .CommandText = "GkKontiranjeSpajanjeIn"
            .CommandType = CommandType.StoredProcedure
            Razno = .ExecuteNonQuery
        End With
        Me.ProgressBar1.Value = 100


        ' Both tables load before the loop. Sorting by Firma and BrojDokumenta keeps each
        ' document's rows together, and the grouping below relies on that.
        strSQL1 = "SELECT * FROM GkNalogPomKon"
        CitajTabelu1(myTable1, strSQL1, " ")

        strSQL = "SELECT * FROM GkKontiranje1 ORDER BY Firma, BrojDokumenta, AvansnaS, Konto, Magacin, Magacin2, Vp, Tb"
        CitajTabelu(myTable, strSQL, " ")

        If BrojRedovaW < 1 Then
            MsgBox("NEMA STA DA SE KONTIRA ! ! ! !", MsgBoxStyle.OkOnly, "GRESKA U ZADAVANJU")
            Exit Sub
        End If
        Me.ProgressBar1.Maximum = BrojRedovaW - 1
        BrojRedova = BrojRedovaW - 1

        For I = 0 To BrojRedova

            Red = myTable.Rows(I)

            ' When the document number differs from the previous row's, the lines gathered so far
            ' are passed on by PrenesiUNalog, but only if BiloStavki is True. A BrDokN of 0 skips
            ' this check.
            If BrDokN <> 0 Then
                If BrDokN <> Red.Item("BrojDokumenta") Then
                    If BiloStavki = True Then
                        PrenesiUNalog()
                    End If
                    BiloStavki = False
                End If
            End If

            BrDokN = Red.Item("BrojDokumenta")   '    ******  NASATU   !  !  !

            ' In this procedure the original number is the same BrojDokumenta value.
            BrDokNOrginal = Red.Item("BrojDokumenta")


            ' On the first row, BiloStavki becomes False whatever value it had before.
            If I = 0 Then BiloStavki = False


            Me.ProgressBar1.Value = I

            Svega = 0
            VPw = Red.Item("Vp")
            Kontow = Red.Item("Konto")

            AvansnaSw = Red.Item("AvansnaS")

            DatumDokN = Red.Item("DatDokumenta")
            ' A null due date is replaced with the fixed date 01/01/01, so DatumValN always holds
            ' a date.
            If IsDBNull(Red.Item("DatumValute")) Then
                DatumValN = DateValue("01/01/01")
            Else
                DatumValN = Red.Item("DatumValute")
            End If

            ' Asks only while Knjizen is True. Answering Yes clears it, so later documents that
            ' are already posted go through without asking again. Answering No closes the form and
            ' leaves without the final PrenesiUNalog call.
            If Knjizen = True Then
                If Red.Item("Proknjizen") = True Then
                    Odgovor = MsgBox("Dokumenat  " & BrDokN & " je vec proknjizen, DA NASTAVIM KONTIRANJE ? ", MsgBoxStyle.YesNo, "DOKUMENAT CE BITI JOS JEDNOM KONTIRAN I SVI POSLE NJEGA!")
                    If Odgovor = MsgBoxResult.Yes Then
                        Knjizen = False
                    Else : Me.Close()
                        Exit Sub
                    End If
                End If
            End If


            Dalje = True
            ' Apostrophes in Konto are doubled so the text literal stays closed. VPw and AvansnaSw
            ' are inserted as they are.
            strSQLC = "SELECT * FROM GkSablon WHERE Vp = " & VPw & " AND Konto = '" & Kontow.Replace("'", "''") & "' AND Avans = " & AvansnaSw
            CitajTabeluC(myTableC, strSQLC, " ")

            ' With no template rows, this row produces no lines. BrDokN has already been updated,
            ' so document grouping still moves forward.
            If BrojRedovaWc < 1 Then
                MsgBox("Za DOKUMENAT : " & BrDokN & " NEMA ELEMENATA KONTIRANJA, AZURIRAJ SABLON :  VP " & VPw & " KONTO " & Kontow & " AVANSNA STAVKA " & AvansnaSw, MsgBoxStyle.OkOnly, "GRESKA U ZADAVANJU")
                Dalje = False
            End If

            If Dalje = True Then

                ' Each slot index J selects one amount and is passed to NapraviStavku. For
                ' example, IznosRUC0 = 120 and IznosRUC1 = 30 give IznosN = 150 for slot 0.
                For J As Integer = 0 To 15

                    SifAnalN = 0

                    IznosN = 0
                    IznosNDrugi = 0

                    If J = 0 Then
                        IznosN = Red.Item("IznosRUC0") + Red.Item("IznosRUC1")

                        SifAnalN = 0

                        Magacinw = Red.Item("Magacin").ToString

                    End If

                    If J = 1 Then
                        IznosN = Red.Item("IznosUKP0")
                        Magacinw = Red.Item("Magacin").ToString

                    End If


                    If J = 2 Then
                        IznosN = Red.Item("IznosUKP1")
                        Magacinw = Red.Item("Magacin").ToString

                    End If

                    If J = 3 Then
                        IznosN = Red.Item("IznosFak0") + Red.Item("IznosFak1")
                        Magacinw = Red.Item("Magacin").ToString

                    End If

                    ' Slots 4 to 9 are set to zero, and slots 10 to 15 keep the zero from the
                    ' reset above, so none of them reaches NapraviStavku.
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


                    ' Zero amounts are skipped, so a row with only IznosUKP1 filled produces a
                    ' single line, for slot 2.
                    If IznosN <> 0 Then
                        NapraviStavku(J)
                    End If

                Next J

                Svega = 0
            End If
        Next I

        ' The last document has no following row to trigger the change check, so its lines are
        ' passed on here.
        If BiloStavki = True Then
            PrenesiUNalog()
        End If

        ' Once done, the grid is hidden and the picture is brought forward, with focus set on
        ' Button4.
        Me.DataGridView1.Visible = False

        Me.PictureBox1.BringToFront()
        Me.PictureBox1.Visible = True

        Me.Button4.Focus()


    End Sub


    ''' <summary>
    ''' Follows the same flow as RobNiveM with a single filling procedure and no merge steps. Its
    ''' slots take amounts from P1 to P5, from the tax columns and from the total columns.
    ''' </summary>
    Private Sub RobPazarProd()

        Dim PomCon6 As New OleDb.OleDbCommand
        With PomCon6

            .Parameters.Clear()
            .Parameters.Clear()

            Dim myParam1 As New OleDb.OleDbParameter
            With myParam1
                .ParameterName = "P1"
                .OleDbType = OleDb.OleDbType.Integer
                .Size = 4
                .Value = vlngSIFRA_FIRME
            End With
            .Parameters.Add(myParam1)

            Dim myParam2 As New OleDb.OleDbParameter
            With myParam2
                .ParameterName = "P2"
                .OleDbType = OleDb.OleDbType.Integer
                .Size = 4
                .Value = CInt(Val(T6.Text))
            End With
            .Parameters.Add(myParam2)

            Dim myParam3 As New OleDb.OleDbParameter
            With myParam3
                .ParameterName = "P3"
                .Size = 4
                .OleDbType = OleDb.OleDbType.Integer
                .Value = CInt(Val(T7.Text))
            End With
            .Parameters.Add(myParam3)

            Dim myParam4 As New OleDb.OleDbParameter
            With myParam4
                .ParameterName = "P4"
                .Size = 4
                .OleDbType = OleDb.OleDbType.Integer
                .Value = Val(vlngSIFRA_RAC)
            End With
            .Parameters.Add(myParam4)

            .Connection = cnADONet1
            .CommandText = "GKKontiranjeRobPazarProd"
            .CommandType = CommandType.StoredProcedure
            Razno = .ExecuteNonQuery
        End With
        KolikoStavki = Razno
        Me.ProgressBar1.Value = 25

        ' If no rows were affected, the procedure stops with the bar at 25.
        If KolikoStavki = 0 Then
            MsgBox("NEMA STA DA SE KONTIRA ! ! ! !", MsgBoxStyle.OkOnly, "GRESKA U ZADAVANJU")
            Exit Sub
        End If
        Me.ProgressBar1.Value = 50


        strSQL1 = "SELECT * FROM GkNalogPomKon"
        CitajTabelu1(myTable1, strSQL1, " ")

        ' The sort order matches RobNiveM's except that Tb is left out.
        strSQL = "SELECT * FROM GkKontiranje1 ORDER BY Firma, BrojDokumenta, AvansnaS, Konto, Magacin, Magacin2, Vp"
        CitajTabelu(myTable, strSQL, " ")

        If BrojRedovaW < 1 Then
            MsgBox("NEMA STA DA SE KONTIRA ! ! ! !", MsgBoxStyle.OkOnly, "GRESKA U ZADAVANJU")
            Exit Sub
        End If
        Me.ProgressBar1.Maximum = BrojRedovaW - 1
        BrojRedova = BrojRedovaW - 1

        For I = 0 To BrojRedova

            Red = myTable.Rows(I)

            If BrDokN <> 0 Then
                If BrDokN <> Red.Item("BrojDokumenta") Then
                    If BiloStavki = True Then
                        PrenesiUNalog()
                    End If
                    BiloStavki = False
                End If
            End If

            BrDokN = Red.Item("BrojDokumenta")   '    ******  NASATU   !  !  !

            ' Here the original number comes from BrojFakture, while BrDokN stays on
            ' BrojDokumenta.
            BrDokNOrginal = Red.Item("BrojFakture")

            If I = 0 Then BiloStavki = False


            Me.ProgressBar1.Value = I

            VPw = Red.Item("Vp")
            ' The comparison uses Kontow from the previous row before it is overwritten, so
            ' KontoCit runs only when the account changes. On the first row it compares against
            ' whatever Kontow held earlier.
            If Kontow <> Red.Item("Konto") Then
                KontoCit()
            End If
            Kontow = Red.Item("Konto")
            Magacinw = Red.Item("Magacin").ToString

            AvansnaSw = Red.Item("AvansnaS")

            DatumDokN = Red.Item("DatDokumenta")
            BrDokN = Red.Item("BrojDokumenta")

            If Knjizen = True Then
                If Red.Item("Proknjizen") = True Then
                    Odgovor = MsgBox("Dokumenat  " & BrDokN & " je vec proknjizen, DA NASTAVIM KONTIRANJE ? ", MsgBoxStyle.YesNo, "DOKUMENAT CE BITI JOS JEDNOM KONTIRAN I SVI POSLE NJEGA!")
                    If Odgovor = MsgBoxResult.Yes Then
                        Knjizen = False
                    Else : Me.Close()
                        Exit Sub
                    End If
                End If
            End If


            Dalje = True
            strSQLC = "SELECT * FROM GkSablon WHERE Vp = " & VPw & " AND Konto = '" & Kontow.Replace("'", "''") & "' AND Avans = " & AvansnaSw
            CitajTabeluC(myTableC, strSQLC, " ")

            If BrojRedovaWc < 1 Then
                MsgBox("Za DOKUMENAT : " & BrDokN & " NEMA ELEMENATA KONTIRANJA, AZURIRAJ SABLON :  VP " & VPw & " KONTO " & Kontow & " AVANSNA STAVKA " & AvansnaSw, MsgBoxStyle.OkOnly, "GRESKA U ZADAVANJU")
                Dalje = False
            End If

            If Dalje = True Then

                ' Slot 4 is the sum of P1 to P4. For example, 100 + 50 + 0 + 25 gives 175, while
                ' slot 2 is skipped because P3 is 0.
                For J As Integer = 0 To 15

                    SifAnalN = 0

                    IznosN = 0
                    IznosNDrugi = 0

                    If J = 0 Then
                        IznosN = Red.Item("P1")
                    End If

                    If J = 1 Then
                        IznosN = Red.Item("P2")
                    End If


                    If J = 2 Then
                        IznosN = Red.Item("P3")

                    End If


                    If J = 3 Then
                        IznosN = Red.Item("P4")

                    End If


                    If J = 4 Then
                        IznosN = Red.Item("P1") + Red.Item("P2") + Red.Item("P3") + Red.Item("P4")

                    End If
                    If J = 5 Then
                        IznosN = Red.Item("IznosPOR0")
                    End If

                    If J = 6 Then
                        IznosN = Red.Item("IznosPOR1")
                    End If

                    ' Slots 7 and 8 repeat the tax amounts of slots 5 and 6, so each nonzero tax
                    ' amount is passed twice under different slot indexes.
                    If J = 7 Then
                        IznosN = Red.Item("IznosPOR0")
                    End If

                    If J = 8 Then
                        IznosN = Red.Item("IznosPOR1")
                    End If



                    ' Slot 9 combines both totals with P5. For example, 200 + 80 + 20 gives 300,
                    ' and slots 10 to 12 then pass the same parts one at a time.
                    If J = 9 Then
                        IznosN = Red.Item("IznosUKP0") + Red.Item("IznosUKP1") + Red.Item("P5")
                    End If


                    If J = 10 Then
                        IznosN = Red.Item("IznosUKP0")
                    End If

                    If J = 11 Then
                        IznosN = Red.Item("IznosUKP1")
                    End If

                    If J = 12 Then
                        IznosN = Red.Item("P5")
                    End If


                    If IznosN <> 0 Then
                        NapraviStavku(J)
                    End If

                Next J
            End If

        Next I

        ' Passes on the lines for the last document, which no change of document number would
        ' trigger.
        If BiloStavki = True Then
            PrenesiUNalog()
        End If

        Me.DataGridView1.Visible = False

        Me.PictureBox1.BringToFront()
        Me.PictureBox1.Visible = True

        Me.Button4.Focus()

    End Sub


End Class
