' Two form routines turn a range of documents into posting lines. Each runs two fill stored
' procedures with the same four integer parameters and then the two merge procedures. It then
' reads GkKontiranje1 in document order and walks it row by row. For each row a GkSablon lookup by
' Vp, Konto and AvansnaS must return rows; then indexes 0 to 15 each map to an amount from the
' row, and a non-zero amount becomes a NapraviStavku call with that index. Rows are grouped by
' BrojDokumenta, and PrenesiUNalog runs when the number changes and once after the last row.
Imports Microsoft.VisualBasic.FileIO
Imports System.Data.SqlClient
Imports Microsoft.Office.Interop
Imports System.Drawing.Printing
Imports System.Data.OleDb

Partial Public Class frmGkKontiranje
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Handles the rows produced by GKKontiranjeFak1 and GKKontiranjeFak2; here the amount given to
    ''' each index also depends on vstrPDV_FIRME and on the first letter of the template's Naziv3.
    ''' </summary>
    Private Sub RobFak()
        ' Parameters are added in P1 to P4 order, and the OLE DB provider binds stored-procedure
        ' parameters by position, so the Add order must match the procedures' parameter list.
        Dim sqlcomand As New OleDbCommand
        sqlcomand.Parameters.Clear()
        Dim Param1 As New OleDbParameter
        sqlcomand.Parameters.Clear()
        Param1.ParameterName = "P1"
        Param1.OleDbType = OleDbType.Integer
        Param1.Size = 4
        Param1.Value = vlngSIFRA_FIRME
        sqlcomand.Parameters.Add(Param1)

        Dim Param2 As New OleDbParameter
        Param2.ParameterName = "P2"
        Param2.OleDbType = OleDbType.Integer
        Param2.Size = 4
        ' Val reads the leading numeric part of the text and gives 0 when the text does not start
        ' with a number, so "12x" yields 12 and an empty box yields 0; CInt then rounds to an
        ' integer.
        Param2.Value = CInt(Val(T6.Text))
        sqlcomand.Parameters.Add(Param2)

        Dim Param3 As New OleDbParameter
        Param3.ParameterName = "P3"
        Param3.Size = 4
        Param3.OleDbType = OleDbType.Integer
        Param3.Value = CInt(Val(T7.Text))
        sqlcomand.Parameters.Add(Param3)

        Dim Param4 As New OleDbParameter
        Param4.ParameterName = "P4"
        Param4.Size = 4
        Param4.OleDbType = OleDbType.Integer
        Param4.Value = Val(CStr(vlngSIFRA_RAC))
        sqlcomand.Parameters.Add(Param4)

        sqlcomand.Connection = cnADONet1
        sqlcomand.CommandText = "GKKontiranjeFak1"
        sqlcomand.CommandType = CommandType.StoredProcedure
        ' ExecuteNonQuery returns an affected-row count; the counts of both procedures are summed,
        ' so the run stops below only when both report zero.
        Razno = sqlcomand.ExecuteNonQuery()
        KolikoStavki = Razno
        ProgressBar1.Value = 25
        ' The same command keeps its four parameters, so the second procedure receives identical
        ' P1 to P4 values.
        sqlcomand.Connection = cnADONet1
        sqlcomand.CommandText = "GKKontiranjeFak2"
        sqlcomand.CommandType = CommandType.StoredProcedure
        Razno = sqlcomand.ExecuteNonQuery()
        KolikoStavki = KolikoStavki + Razno

        If KolikoStavki = 0 Then
            MsgBox("NEMA STA DA SE KONTIRA ! ! ! !", MsgBoxStyle.OkOnly, "GRESKA U ZADAVANJU")
            Exit Sub
        End If
        ProgressBar1.Value = 50
        ' The merge procedures run through the shared mySelectComand, first GkKontiranjeSpajanjeUp
        ' and then GkKontiranjeSpajanjeIn, after both fill procedures.
        mySelectComand.Connection = cnADONet1
        mySelectComand.CommandText = "GkKontiranjeSpajanjeUp"
        mySelectComand.CommandType = CommandType.StoredProcedure
        Razno = mySelectComand.ExecuteNonQuery()
        mySelectComand.Connection = cnADONet1
        ProgressBar1.Value = 75
        mySelectComand.CommandText = "GkKontiranjeSpajanjeIn"
        mySelectComand.CommandType = CommandType.StoredProcedure
        Razno = mySelectComand.ExecuteNonQuery()

        ProgressBar1.Value = 100
        ' GkNalogPomKon goes into myTable1 and the rows to process into myTable; the ORDER BY
        ' keeps each document's rows together, which the document-change check in the loop relies
        ' on.
        strSQL1 = "SELECT * FROM GkNalogPomKon"
        CitajTabelu1(myTable1, strSQL1, " ")

        strSQL = "SELECT * FROM GkKontiranje1 ORDER BY Firma, BrojDokumenta, AvansnaS, Konto, Magacin, Magacin2, Vp"
        CitajTabelu(myTable, strSQL, " ")

        ' BrojRedovaW is taken as the row count of the table just read; below 1 ends the routine
        ' with a message.
        If BrojRedovaW < 1 Then
            MsgBox("NEMA STA DA SE KONTIRA ! ! ! !", MsgBoxStyle.OkOnly, "GRESKA U ZADAVANJU")
            Exit Sub
        End If
        ProgressBar1.Maximum = BrojRedovaW - 1
        BrojRedova = BrojRedovaW - 1
        For I = 0 To BrojRedova
            Red = myTable.Rows(I)
            ' A new BrojDokumenta closes the previous document: PrenesiUNalog runs when BrDokN is
            ' non-zero, differs from this row and BiloStavki is True. Rows numbered 101, 101, 102
            ' give one call before the third row and one after the loop.
            If Not BrDokN = 0 Then
                If BrDokN <> Red.Item("BrojDokumenta") Then
                    If BiloStavki = True Then
                        PrenesiUNalog()
                    End If
                End If
            End If

            BrDokN = Red.Item("BrojDokumenta")
            BrDokNOrginal = Red.Item("BrojDokumenta")
            ' BiloStavki is cleared on the first row only, after the change check has already run
            ' for that row.
            If I = 0 Then BiloStavki = False

            ProgressBar1.Value = I

            VPw = Red.Item("Vp")
            ' KontoCit runs only when Konto differs from the previous row's Kontow; with rows
            ' sorted by document, advance flag and Konto, consecutive rows on the same account
            ' skip the lookup.
            If Kontow <> Red.Item("Konto") Then
                Call KontoCit()
            End If
            Kontow = Red.Item("Konto")
            Magacinw = Red.Item("Magacin").ToString
            AvansnaSw = Red.Item("AvansnaS")
            DatumDokN = Red.Item("DatDokumenta")
            BrDokN = Red.Item("BrojDokumenta")
            DatumValN = Red.Item("DatumValute")
            ' While Knjizen is True, the first row marked Proknjizen asks the user. Yes clears
            ' Knjizen, so later rows are not asked; No closes the form and returns at once, before
            ' any further PrenesiUNalog call.
            If Knjizen = True Then
                If Red.Item("Proknjizen") = True Then
                    Odgovor = MsgBox("Dokumenat  " & BrDokN & " je vec proknjizen, DA NASTAVIM KONTIRANJE ? ", MsgBoxStyle.YesNo, "DOKUMENAT CE BITI JOS JEDNOM KONTIRAN I SVI POSLE NJEGA!")
                    If Odgovor = Microsoft.VisualBasic.MsgBoxResult.Yes Then
                        Knjizen = False
                    Else
                        Me.Close()
                        Exit Sub
                    End If
                End If
            End If

            Dalje = True
            ' Single quotes in Kontow are doubled so the account stays inside the SQL string
            ' literal; Vp and AvansnaSw are inserted as bare values.
            strSQLC = "SELECT * FROM GkSablon WHERE Vp = " & VPw & " AND Konto = '" & Replace(Kontow, "'", "''") & "' AND Avans = " & AvansnaSw
            CitajTabeluC(myTableC, strSQLC, " ")

            ' With no template rows, the message names the Vp, Konto and advance flag to add, this
            ' row yields no lines, and the loop goes on with the next row.
            If BrojRedovaWc < 1 Then
                MsgBox("Za DOKUMENAT : " & BrDokN & " NEMA ELEMENATA KONTIRANJA, AZURIRAJ SABLON :  VP " & VPw & " KONTO " & Kontow & " AVANSNA STAVKA " & AvansnaSw, MsgBoxStyle.OkOnly, "GRESKA U ZADAVANJU")
                Dalje = False
            End If
            If Dalje = True Then
                ' Tb is the first character of Naziv3 in RedWc; R in either case changes how
                ' indexes 3 and 4 split their amounts.
                Dim Tb As String = Mid(RedWc.Item("Naziv3"), 1, 1)
                ' Each index starts with a zero amount, zero second amount and no partner code.
                ' Only indexes 0 to 10 are assigned below, so 11 to 15 never reach NapraviStavku;
                ' the partner code is filled for 0, 7, 8 and 9.
                For Red1 As Integer = 0 To 15
                    SifAnalN = 0
                    IznosN = Decimal.Zero
                    IznosNDrugi = Decimal.Zero
                    If Red1 = 0 Then
                        IznosN = Red.Item("IznosNeto0")
                        SifAnalN = Red.Item("SifKomitenta")
                    End If
                    If Red1 = 1 Then
                        IznosN = Red.Item("IznosPOR0")
                    End If
                    If Red1 = 2 Then
                        IznosN = Red.Item("IznosPOR1")
                    End If

                    ' With vstrPDV_FIRME equal to DA, indexes 3 and 4 carry per-rate amounts. For
                    ' Tb R, IznosFak0 120 and IznosRUC0 20 give IznosN 120 and IznosNDrugi 20;
                    ' otherwise IznosN is 100. Without it, index 10 takes both rates net of RUC,
                    ' for example 120 - 20 + 50 - 10 = 140, and indexes 3 and 4 stay zero.
                    If vstrPDV_FIRME = "DA" Then
                        If Red1 = 3 Then
                            If Tb = "R" Or Tb = "r" Then
                                IznosN = Red.Item("IznosFak0")
                                IznosNDrugi = Red.Item("IznosRUC0")
                            Else
                                IznosN = Red.Item("IznosFak0") - Red.Item("IznosRUC0")
                            End If
                        End If

                        If Red1 = 4 Then
                            If Tb = "R" Or Tb = "r" Then
                                IznosN = Red.Item("IznosFak1")
                                IznosNDrugi = Red.Item("IznosRUC1")
                            Else
                                IznosN = Red.Item("IznosFak1") - Red.Item("IznosRUC1")
                            End If
                        End If
                    Else
                        If Red1 = 10 Then
                            IznosN = Red.Item("IznosFak0") - Red.Item("IznosRUC0") + Red.Item("IznosFak1") - Red.Item("IznosRUC1")
                        End If
                    End If

                    ' Indexes 5 and 6 both get IznosFak0 + IznosFak1, for example 120 + 50 = 170,
                    ' so NapraviStavku is called twice with the same amount under different
                    ' indexes.
                    If Red1 = 5 Then
                        IznosN = Red.Item("IznosFak0") + Red.Item("IznosFak1")
                    End If

                    If Red1 = 6 Then
                        IznosN = Red.Item("IznosFak0") + Red.Item("IznosFak1")
                    End If

                    If Red1 = 7 Then
                        IznosN = Red.Item("IznosPOR0")
                        SifAnalN = Red.Item("SifKomitenta")
                    End If
                    If Red1 = 8 Then
                        IznosN = Red.Item("IznosPOR1")
                        SifAnalN = Red.Item("SifKomitenta")
                    End If

                    If Red1 = 9 Then
                        IznosN = Red.Item("IznosNeto0")
                        SifAnalN = Red.Item("SifKomitenta")
                    End If

                    ' A zero amount skips the index entirely, so a row whose amounts are all zero
                    ' adds nothing.
                    If IznosN <> Decimal.Zero Then
                        NapraviStavku(Red1)
                    End If
                Next
            End If

        Next
        ' Flushes the last document, since the change check inside the loop fires only when a
        ' following row starts a new number.
        If BiloStavki = True Then
            PrenesiUNalog()
        End If

        ' Reached only when the loop finishes; the grid is hidden, PictureBox1 is shown in front
        ' and focus moves to Button4.
        DataGridView1.Visible = False
        PictureBox1.BringToFront()
        PictureBox1.Visible = True
        Button4.Focus()

    End Sub
    ''' <summary>
    ''' Same flow as RobFak, but using GKKontiranjeIRac1 and GKKontiranjeIRac2, with Tb added to the
    ''' sort. There is no KontoCit call and no vstrPDV_FIRME branch, so index amounts come straight
    ''' from the row.
    ''' </summary>
    Private Sub RobIRac()
        Dim sqlcomand As New OleDbCommand
        Dim Param1 As New OleDbParameter
        sqlcomand.Parameters.Clear()
        Param1.ParameterName = "P1"
        Param1.OleDbType = OleDbType.Integer
        Param1.Size = 4
        Param1.Value = vlngSIFRA_FIRME
        sqlcomand.Parameters.Add(Param1)

        Dim Param2 As New OleDbParameter
        Param2.ParameterName = "P2"
        Param2.OleDbType = OleDbType.Integer
        Param2.Size = 4
        Param2.Value = CInt(Val(T6.Text))
        sqlcomand.Parameters.Add(Param2)

        Dim Param3 As New OleDbParameter
        Param3.ParameterName = "P3"
        Param3.Size = 4
        Param3.OleDbType = OleDbType.Integer
        Param3.Value = CInt(Val(T7.Text))
        sqlcomand.Parameters.Add(Param3)

        Dim Param4 As New OleDbParameter
        Param4.ParameterName = "P4"
        Param4.Size = 4
        Param4.OleDbType = OleDbType.Integer
        Param4.Value = Val(CStr(vlngSIFRA_RAC))
        sqlcomand.Parameters.Add(Param4)

        sqlcomand.Connection = cnADONet1
        sqlcomand.CommandText = "GKKontiranjeIRac1"
        sqlcomand.CommandType = CommandType.StoredProcedure
        Razno = sqlcomand.ExecuteNonQuery()
        KolikoStavki = Razno
        ProgressBar1.Value = 25
        sqlcomand.Connection = cnADONet1
        sqlcomand.CommandText = "GKKontiranjeIRac2"
        sqlcomand.CommandType = CommandType.StoredProcedure
        Razno = sqlcomand.ExecuteNonQuery()
        KolikoStavki = KolikoStavki + Razno

        If KolikoStavki = 0 Then
            MsgBox("NEMA STA DA SE KONTIRA ! ! ! !", MsgBoxStyle.OkOnly, "GRESKA U ZADAVANJU")
            Exit Sub
        End If
        ProgressBar1.Value = 50
        mySelectComand.Connection = cnADONet1
        mySelectComand.CommandText = "GkKontiranjeSpajanjeUp"
        mySelectComand.CommandType = CommandType.StoredProcedure
        Razno = mySelectComand.ExecuteNonQuery()
        mySelectComand.Connection = cnADONet1
        ProgressBar1.Value = 75
        mySelectComand.CommandText = "GkKontiranjeSpajanjeIn"
        mySelectComand.CommandType = CommandType.StoredProcedure
        Razno = mySelectComand.ExecuteNonQuery()

        ProgressBar1.Value = 100
        strSQL1 = "SELECT * FROM GkNalogPomKon"
        CitajTabelu1(myTable1, strSQL1, " ")

        strSQL = "SELECT * FROM GkKontiranje1 ORDER BY Firma, BrojDokumenta, AvansnaS, Konto, Magacin, Magacin2, Vp, Tb"
        CitajTabelu(myTable, strSQL, " ")

        If BrojRedovaW < 1 Then
            MsgBox("NEMA STA DA SE KONTIRA ! ! ! !", MsgBoxStyle.OkOnly, "GRESKA U ZADAVANJU")
            Exit Sub
        End If
        ProgressBar1.Maximum = BrojRedovaW - 1
        BrojRedova = BrojRedovaW - 1
        For I = 0 To BrojRedova
            Red = myTable.Rows(I)
            If Not BrDokN = 0 Then
                If BrDokN <> Red.Item("BrojDokumenta") Then
                    If BiloStavki = True Then
                        PrenesiUNalog()
                    End If
                End If
            End If

            BrDokN = Red.Item("BrojDokumenta")
            BrDokNOrginal = Red.Item("BrojDokumenta")
            If I = 0 Then BiloStavki = False

            ProgressBar1.Value = I

            ' Svega is reset for each row and again after the index loop. Indexes 2 and 3 add
            ' IznosPOR0 and IznosPOR1 to it, so with 20 and 5 it holds 20 during the call for
            ' index 2 and 25 during the call for index 3.
            Svega = Decimal.Zero

            VPw = Red.Item("Vp")
            Kontow = Red.Item("Konto")
            AvansnaSw = Red.Item("AvansnaS")
            DatumDokN = Red.Item("DatDokumenta")
            ' A DBNull due date is replaced by a fixed date from DateValue, because assigning
            ' DBNull to a Date variable would throw; RobFak assigns DatumValute without this
            ' check.
            If IsDBNull(Red.Item("DatumValute")) Then
                DatumValN = DateValue("01/01/01")
            Else
                DatumValN = Red.Item("DatumValute")
            End If

            If Knjizen = True Then
                If Red.Item("Proknjizen") = True Then
                    Odgovor = MsgBox("Dokumenat  " & BrDokN & " je vec proknjizen, DA NASTAVIM KONTIRANJE ? ", MsgBoxStyle.YesNo, "DOKUMENAT CE BITI JOS JEDNOM KONTIRAN I SVI POSLE NJEGA!")
                    If Odgovor = Microsoft.VisualBasic.MsgBoxResult.Yes Then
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
                MsgBox("Za DOKUMENAT : " & BrDokN & " NEMA ELEMENATA KONTIRANJA, AZURIRAJ SABLON :  VP " & VPw & " KONTO " & Kontow & " AVANSNA STAVKA " & AvansnaSw, MsgBoxStyle.OkOnly, "GRESKA U ZADAVANJU")
                Dalje = False
            End If
            If Dalje = True Then

                For Red1 As Integer = 0 To 15
                    SifAnalN = 0
                    IznosN = Decimal.Zero
                    IznosNDrugi = Decimal.Zero
                    ' Index 0 posts IznosNeto0 with no partner code and sets Magacinw from
                    ' Magacin2. Indexes 1 to 3 keep that warehouse, index 4 switches to Magacin,
                    ' and 5 and 6 keep it; every row starts again from Magacin2.
                    If Red1 = 0 Then
                        IznosN = Red.Item("IznosNeto0")
                        SifAnalN = 0
                        Magacinw = Red.Item("Magacin2").ToString
                    End If
                    If Red1 = 1 Then
                        ' Index 1 combines both RUC amounts, for example 20 + 10 = 30.
                        IznosN = Red.Item("IznosRUC0") + Red.Item("IznosRUC1")
                    End If
                    If Red1 = 2 Then
                        IznosN = Red.Item("IznosPOR0")
                        Svega = Svega + IznosN
                    End If
                    If Red1 = 3 Then
                        IznosN = Red.Item("IznosPOR1")
                        Svega = Svega + IznosN
                    End If
                    If Red1 = 4 Then
                        IznosN = Red.Item("IznosFak0") + Red.Item("IznosFak1")
                        Magacinw = Red.Item("Magacin").ToString
                    End If

                    ' Indexes 5 and 6 both use IznosPRRAZ0; 7 to 9 are set to zero and 10 to 15
                    ' are never assigned, so only indexes 0 to 6 can produce lines.
                    If Red1 = 5 Then
                        IznosN = Red.Item("IznosPRRAZ0")
                    End If
                    If Red1 = 6 Then
                        IznosN = Red.Item("IznosPRRAZ0")
                    End If
                    If Red1 = 7 Then
                        IznosN = Decimal.Zero
                    End If
                    If Red1 = 8 Then
                        IznosN = Decimal.Zero
                    End If
                    If Red1 = 9 Then
                        IznosN = Decimal.Zero
                    End If

                    If IznosN <> Decimal.Zero Then
                        NapraviStavku(Red1)
                    End If
                Next
                Svega = Decimal.Zero
            End If
        Next
        ' Flushes the last document, as in RobFak.
        If BiloStavki = True Then
            PrenesiUNalog()
        End If

        DataGridView1.Visible = False
        PictureBox1.BringToFront()
        PictureBox1.Visible = True
        Button4.Focus()


    End Sub


End Class
