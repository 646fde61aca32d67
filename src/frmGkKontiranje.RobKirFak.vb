' Processes a range of documents in several steps. RobKirFak passes the company, the T6 to T7
' document range and vlngSIFRA_RAC to four stored procedures, reads the sorted GkKontiranje1 rows
' and matches each row to a GkSablon template. For each nonzero amount slot it calls
' NapraviStavku, and it hands every finished document to PrenesiUNalog. The three button handlers
' update the table named by vTabelaP, using the same company, document range and Magacin filter.
' All work runs on the shared cnADONet1 connection and on form-level fields that these methods
' read and overwrite.
Option Strict Off
Option Explicit On
Partial Public Class frmGkKontiranje
#Disable Warning IDE1006 ' Naming Styles
    Inherits System.Windows.Forms.Form
#Enable Warning IDE1006 ' Naming Styles

    ''' <summary>
    ''' The steps must run in this order: the two GKKontiranjeKirFak procedures, then the two
    ''' GkKontiranjeSpajanje procedures, then the table reads, then the row loop. The progress bar
    ''' moves 25/50/75/100 between these steps.
    ''' </summary>
    Private Sub RobKirFak()
        Dim ConnCmd As New OleDb.OleDbCommand
        ConnCmd.Parameters.Clear()
        Dim ParFirm As New OleDb.OleDbParameter
        ConnCmd.Parameters.Clear()
        ' OleDb binds stored procedure parameters by position, not by name, so P1 to P4 must keep
        ' this order of Add calls.
        ParFirm.ParameterName = "P1"
        ParFirm.OleDbType = OleDb.OleDbType.Integer
        ParFirm.Size = 4
        ParFirm.Value = vlngSIFRA_FIRME
        ConnCmd.Parameters.Add(ParFirm)

        Dim ParBrDok As New OleDb.OleDbParameter
        ParBrDok.ParameterName = "P2"
        ParBrDok.OleDbType = OleDb.OleDbType.Integer
        ParBrDok.Size = 4
        ' Val turns non-numeric text into 0, so an empty T6 gives 0 and is not an error.
        ParBrDok.Value = CInt(Val(T6.Text))
        ConnCmd.Parameters.Add(ParBrDok)

        Dim ParBrDok1 As New OleDb.OleDbParameter()
        ParBrDok1.ParameterName = "P3"
        ParBrDok1.Size = 4
        ParBrDok1.OleDbType = OleDb.OleDbType.Integer
        ParBrDok1.Value = CInt(Val(T7.Text))
        ConnCmd.Parameters.Add(ParBrDok1)

        Dim ParBrDok2 As New OleDb.OleDbParameter
        ParBrDok2.ParameterName = "P4"
        ParBrDok2.Size = 4
        ParBrDok2.OleDbType = OleDb.OleDbType.Integer
        ParBrDok2.Value = Val(vlngSIFRA_RAC)
        ConnCmd.Parameters.Add(ParBrDok2)


        ConnCmd.Connection = cnADONet1
        ConnCmd.CommandText = "GKKontiranjeKirFak1"
        ConnCmd.CommandType = CommandType.StoredProcedure
        ' The same command object, with the same four parameters, is run again for
        ' GKKontiranjeKirFak2. The counts returned by both calls are added to decide whether
        ' anything was produced.
        Razno = ConnCmd.ExecuteNonQuery
        KolikoStavki = Razno

        ProgressBar1.Value = 25
        ConnCmd.Connection = cnADONet1
        ConnCmd.CommandText = "GKKontiranjeKirFak2"
        ConnCmd.CommandType = CommandType.StoredProcedure
        Razno = ConnCmd.ExecuteNonQuery
        KolikoStavki = KolikoStavki + Razno
        ' The sum is 0 only when neither procedure reported any affected rows. In that case
        ' nothing further runs.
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

        strSQL = "SELECT * FROM GkKontiranje1 ORDER BY Firma, BrojDokumenta, AvansnaS, Konto, Magacin, Magacin2, Vp"
        CitajTabelu(myTable, strSQL, " ")

        If BrojRedovaW < 1 Then
            MsgBox("NEMA STA DA SE KONTIRA ! ! ! !", , "GRESKA U ZADAVANJU")
            Exit Sub
        End If
        ProgressBar1.Maximum = BrojRedovaW - 1
        BrojRedova = BrojRedovaW - 1


        For I = 0 To BrojRedova
            Dim StavkaW As String
            Dim J As Integer

            Red = myTable.Rows.Item(I)
            ' Rows are sorted by BrojDokumenta within Firma. When the number changes, the previous
            ' document's collected items are passed to PrenesiUNalog, but only if BiloStavki says
            ' there were any.
            If BrDokN <> 0 Then
                If BrDokN <> Red.Item("BrojDokumenta") Then
                    If BiloStavki Then PrenesiUNalog()
                End If
            End If
            ' BiloStavki is reset at the first row and at every new document, so each document
            ' starts with no items counted.
            If I = 0 OrElse BrDokN <> Red.Item("BrojDokumenta") Then BiloStavki = False
            BrDokN = Red.Item("BrojDokumenta")
            BrDokNOrginal = Red.Item("BrojFakture")
            ProgressBar1.Value = I
            VPw = Red.Item("Vp")
            ' KontoCit runs only when Konto differs from the previous row's value. The sort order
            ' keeps equal Konto values together, which avoids repeated lookups.
            If Kontow <> Red.Item("Konto") Then
                KontoCit()
            End If
            Kontow = Red.Item("Konto")
            Magacinw = Red.Item("Magacin").ToString
            AvansnaSw = Red.Item("AvansnaS")
            DatumDokN = Red.Item("DatDokumenta")
            BrDokN = Red.Item("BrojDokumenta")
            DatumValN = Red.Item("DatumValute")
            ' Answering Yes clears Knjizen, so later rows that are already booked no longer
            ' prompt. Answering No closes the form and abandons the loop.
            If Knjizen Then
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
            ' Single quotes in Kontow are doubled so the value stays inside its SQL string
            ' literal. Vp and Avans are inserted unquoted.
            strSQLC = "SELECT * FROM GkSablon WHERE Vp = " & VPw & " AND Konto = '" & Replace(Kontow, "'", "''") & "' AND Avans = " & AvansnaSw
            CitajTabeluC(myTableC, strSQLC, " ")
            ' If no template row matches, the message names the missing Vp, Konto and Avans
            ' combination. The row is then skipped, but the loop goes on.
            If BrojRedovaWc < 1 Then
                MsgBox("Za DOKUMENAT : " & BrDokN & " NEMA ELEMENATA KONTIRANJA, AZURIRAJ SABLON :  VP " & VPw & " KONTO " & Kontow & " AVANSNA STAVKA " & AvansnaSw, , "GRESKA U ZADAVANJU")
                Dalje = False
            End If

            If Dalje Then
                ' RedWc is the template row left by CitajTabeluC. Only the first character of
                ' Naziv3 is used, to choose the J = 3 formula.
                StavkaW = Mid(RedWc.Item("Naziv3"), 1, 1)
                ' Each J is one amount slot passed to NapraviStavku. Slots 11 to 15 get no amount
                ' here, so they never produce an item. Only J = 0 also sets SifAnalN, from
                ' SifKomitenta.
                For J = 0 To 15
                    SifAnalN = 0
                    IznosN = 0
                    IznosNDrugi = 0
                    If J = 0 Then
                        IznosN = Red.Item("IznosNeto0")
                        SifAnalN = Red.Item("SifKomitenta")
                    End If
                    If J = 1 Then
                        IznosN = Red.Item("IznosPOR0")
                    End If
                    If J = 2 Then
                        IznosN = Red.Item("IznosPOR1")
                    End If
                    ' Example with IznosFak0 = 100, IznosFak1 = 50, IznosRUC0 = 20, IznosRUC1 =
                    ' 10. With "DA" and an R template, J = 3 gives 150 with IznosNDrugi = 30; with
                    ' any other template, J = 3 gives 80 and J = 4 gives 40. Without "DA", J = 3
                    ' and J = 4 stay 0 and J = 10 gives 120.
                    If vstrPDV_FIRME = "DA" Then
                        If J = 3 Then
                            If StavkaW = "R" Or StavkaW = "r" Then
                                IznosN = Red.Item("IznosFak0") + Red.Item("IznosFak1")
                                IznosNDrugi = Red.Item("IznosRUC0") + Red.Item("IznosRUC1")
                            Else
                                IznosN = Red.Item("IznosFak0") - Red.Item("IznosRUC0")
                            End If
                        End If
                        If J = 4 Then
                            IznosN = Red.Item("IznosFak1") - Red.Item("IznosRUC1")
                        End If
                    Else
                        If J = 10 Then
                            IznosN = Red.Item("IznosFak0") - Red.Item("IznosRUC0") + Red.Item("IznosFak1") - Red.Item("IznosRUC1")
                        End If
                    End If
                    If J = 5 Then
                        IznosN = Red.Item("IznosFak0") + Red.Item("IznosFak1")
                    End If
                    If J = 6 Then
                        IznosN = Red.Item("IznosFak0") + Red.Item("IznosFak1")
                    End If
                    If J = 7 Then
                        IznosN = Red.Item("IznosPOR0")
                    End If
                    If J = 8 Then
                        IznosN = Red.Item("IznosPOR1")
                    End If
                    If J = 9 Then
                        IznosN = Red.Item("IznosNeto0")
                    End If

                    ' A zero amount creates no item, so slots that do not apply to this row are
                    ' dropped.
                    If IznosN <> 0 Then
                        NapraviStavku(J)
                    End If

                Next

            End If

        Next
        ' The last document never triggers a change of number inside the loop, so it is passed to
        ' PrenesiUNalog here.
        If BiloStavki Then PrenesiUNalog()
        ' The grid is hidden and the picture box is shown in front of it, and focus moves to
        ' Button4.
        DataGridView1.Visible = False
        PictureBox1.BringToFront()
        PictureBox1.Visible = True
        Button4.Focus()
    End Sub

    ''' <summary>
    ''' Sets Proknjizen to True for the same company, document range and Magacin that RobKirFak
    ''' processes. The range includes both ends, from Val(T6) to Val(T7).
    ''' </summary>
    Private Sub cmdProknjizi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdProknjizi.Click
        Dim strSQLa As String
        strSQLa = "UPDATE " & vTabelaP & " SET Proknjizen = True WHERE Firma= " & vlngSIFRA_FIRME & " AND BrojDokumenta >= " & Val(T6.Text) & " AND BrojDokumenta <= " & Val(T7.Text) & " AND Magacin = " & Val(vlngSIFRA_RAC)
        mySelectComand.Connection = cnADONet1
        mySelectComand.CommandText = strSQLa
        mySelectComand.CommandType = CommandType.Text
        Razno = mySelectComand.ExecuteNonQuery
        MsgBox("Zavrsena promena", MsgBoxStyle.Information)
    End Sub

    ''' <summary>
    ''' Sets Proknjizen to False with the same filter as cmdProknjizi_Click. Later runs of RobKirFak
    ''' will then not prompt for these documents.
    ''' </summary>
    Private Sub cmdRazknjizi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRazknjizi.Click
        Dim strSQLa As String
        strSQLa = "UPDATE " & vTabelaP & " SET Proknjizen = False WHERE Firma= " & vlngSIFRA_FIRME & " AND BrojDokumenta >= " & Val(T6.Text) & " AND BrojDokumenta <= " & Val(T7.Text) & " AND Magacin = " & Val(vlngSIFRA_RAC)
        mySelectComand.Connection = cnADONet1
        mySelectComand.CommandText = strSQLa
        mySelectComand.CommandType = CommandType.Text
        Razno = mySelectComand.ExecuteNonQuery
        MsgBox("Zavrsena promena", MsgBoxStyle.Information)
    End Sub

    ''' <summary>
    ''' Writes Val(T1) into Vd and Val(T2) into Nalog for every row that matches the shared filter.
    ''' Empty text boxes write 0.
    ''' </summary>
    Private Sub cmdPromeniNalog_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPromeniNalog.Click
        Dim strSQLa As String
        strSQLa = "UPDATE " & vTabelaP & " SET Vd = " & Val(T1.Text) & " , Nalog = " & Val(T2.Text) & "  WHERE Firma= " & vlngSIFRA_FIRME & " AND BrojDokumenta >= " & Val(T6.Text) & " AND BrojDokumenta <= " & Val(T7.Text) & " AND Magacin = " & Val(vlngSIFRA_RAC)
        mySelectComand.Connection = cnADONet1
        mySelectComand.CommandText = strSQLa
        mySelectComand.CommandType = CommandType.Text
        Razno = mySelectComand.ExecuteNonQuery
        MsgBox("Zavrsena promena", MsgBoxStyle.Information)
    End Sub
    ''' <summary>
    ''' Runs on every resize of the form, and leaves all handling to MinMaxForma.
    ''' </summary>
    Private Sub ResizeMinMax(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        MinMaxForma(Me)
    End Sub
End Class
