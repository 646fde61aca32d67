' Posts ranges of documents to ledger entries on a partial of the frmGkKontiranje form.
' RobFakUsluga and RobAvans share one flow: run two stored procedures for company vlngSIFRA_FIRME
' and the numbers typed in T6 and T7, run two merge procedures, then read GkKontiranje1 back
' sorted by document. For each row, they look up GkSablon by Vp, Konto and AvansnaS and call
' NapraviStavku(J) for every nonzero slot amount, flushing each finished document with
' PrenesiUNalog. All steps talk through form-level fields such as Red, BrDokN, Kontow, IznosN and
' BiloStavki. RobAvansUsluga instead hands a procedure name and column expressions to
' KontirajDokumente.
Partial Public Class frmGkKontiranje
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Stages and posts the FakUsluga documents. If the staging procedures touch no rows, or the
    ''' merged table is empty, the user gets a message and nothing is posted.
    ''' </summary>
    Private Sub RobFakUsluga()

        Dim mySelectComand As New OleDb.OleDbCommand
        Dim UparamVS As OleDb.OleDbParameter
        Dim UparamOd As OleDb.OleDbParameter
        Dim UparamDo As OleDb.OleDbParameter
        Dim UparamKontoRac As OleDb.OleDbParameter
        Dim UparamVSFormal As OleDb.OleDbParameter = New OleDb.OleDbParameter

        mySelectComand.Parameters.Clear()

        'StavkeOdVKomp
        mySelectComand.Parameters.Clear()
        ' OLE DB binds stored-procedure parameters by position, not by name. The order of the Add
        ' calls (company, from, to, account) must match the procedure's parameter order, whatever
        ' the names P1 to P4 say.
        UparamVSFormal.ParameterName = "P1"
        UparamVSFormal.OleDbType = OleDb.OleDbType.Integer
        UparamVSFormal.Size = 4
        UparamVSFormal.Value = vlngSIFRA_FIRME
        mySelectComand.Parameters.Add(UparamVSFormal)

        UparamOd = New OleDb.OleDbParameter
        UparamOd.ParameterName = "P2"
        UparamOd.OleDbType = OleDb.OleDbType.Integer
        UparamOd.Size = 4
        ' Val reads leading digits and ignores the rest. Empty or non-numeric text in T6 gives 0,
        ' and "12abc" gives 12. CInt then rounds any fraction.
        UparamOd.Value = CInt(Val(T6.Text))
        mySelectComand.Parameters.Add(UparamOd)

        UparamDo = New OleDb.OleDbParameter
        UparamDo.ParameterName = "P3"
        UparamDo.Size = 4
        UparamDo.OleDbType = OleDb.OleDbType.Integer
        UparamDo.Value = CInt(Val(T7.Text))
        mySelectComand.Parameters.Add(UparamDo)

        UparamKontoRac = New OleDb.OleDbParameter
        UparamKontoRac.ParameterName = "P4"
        UparamKontoRac.Size = 4
        UparamKontoRac.OleDbType = OleDb.OleDbType.Integer
        ' vlngSIFRA_RAC goes through text and back through Val, so it reaches the procedure as a
        ' number and not as the field's original type.
        UparamKontoRac.Value = (Val(CStr(vlngSIFRA_RAC)))
        mySelectComand.Parameters.Add(UparamKontoRac)

        ' ExecuteNonQuery throws if cnADONet1 is not open, so the connection must already be open
        ' when this runs.
        mySelectComand.Connection = cnADONet1
        mySelectComand.CommandText = "GKKontiranjeFakUsluga1"
        mySelectComand.CommandType = CommandType.StoredProcedure

        ' ExecuteNonQuery returns the count of affected rows. The counts of both staging
        ' procedures are summed in KolikoStavki to decide whether anything was staged.
        Razno = mySelectComand.ExecuteNonQuery()
        KolikoStavki = Razno
        ProgressBar1.Value = 25
        mySelectComand.Connection = cnADONet1
        ' The parameter list is not cleared here, so GKKontiranjeFakUsluga2 receives the same four
        ' values as the first procedure.
        mySelectComand.CommandText = "GKKontiranjeFakUsluga2"
        mySelectComand.CommandType = CommandType.StoredProcedure
        Razno = mySelectComand.ExecuteNonQuery()

        KolikoStavki = KolikoStavki + Razno
        ' A zero total stops the whole run here, with the progress bar left at 25.
        If KolikoStavki = 0 Then
            MsgBox("NEMA STA DA SE KONTIRA ! ! ! !", 0, "GRESKA U ZADAVANJU")
        Else
            'uspesno upisano
            ProgressBar1.Value = 50
            ' The merge procedures run on the shared Mobule1 command, not the local one. No
            ' parameters are set on it in this method.
            Mobule1.mySelectComand.Connection = cnADONet1
            Mobule1.mySelectComand.CommandText = "GkKontiranjeSpajanjeUp"
            Mobule1.mySelectComand.CommandType = CommandType.StoredProcedure

            Razno = Mobule1.mySelectComand.ExecuteNonQuery()

            Mobule1.mySelectComand.Connection = cnADONet1
            ProgressBar1.Value = 75
            Mobule1.mySelectComand.CommandText = "GkKontiranjeSpajanjeIn"
            Mobule1.mySelectComand.CommandType = CommandType.StoredProcedure
            Razno = Mobule1.mySelectComand.ExecuteNonQuery()
            ProgressBar1.Value = 100
            ' GkNalogPomKon is loaded into myTable1 before the loop. GkKontiranje1 is sorted so
            ' that all rows of one BrojDokumenta are adjacent, and the document-break logic below
            ' depends on that order.
            strSQL1 = "SELECT * FROM GkNalogPomKon"
            CitajTabelu1(myTable1, strSQL1, " ")
            strSQL = "SELECT * FROM GkKontiranje1 ORDER BY Firma, BrojDokumenta, AvansnaS, Konto, Magacin, Magacin2, Vp"
            CitajTabelu(myTable, strSQL, " ")
            ' BrojRedovaW is used as the number of rows just read into myTable. The loop indexes
            ' rows 0 to BrojRedovaW - 1.
            If BrojRedovaW < 1 Then
                MsgBox("NEMA STA DA SE KONTIRA ! ! ! !", 0, "GRESKA U ZADAVANJU")
            Else
                ProgressBar1.Maximum = BrojRedovaW - 1
                BrojRedova = BrojRedovaW - 1

                For I = 0 To BrojRedova
                    Red = myTable.Rows.Item(I)
                    ' Document break: when a row's BrojDokumenta differs from the previous one,
                    ' the previous document's entries are flushed by PrenesiUNalog before this row
                    ' is handled. This only happens if BiloStavki is set; a BrDokN of 0 skips the
                    ' flush. For rows of documents 101, 101, 102, the flush happens once, before
                    ' the first 102 row.
                    If BrDokN <> 0 Then
                        If BrDokN <> Red.Item("BrojDokumenta") Then
                            If BiloStavki Then
                                PrenesiUNalog()
                            End If
                        End If
                    End If
                    ' BiloStavki is cleared at the start of each new document, so it only reflects
                    ' entries made for the current document.
                    If BrDokN <> Red.Item("BrojDokumenta") Then
                        BiloStavki = False
                    End If
                    BrDokN = Red.Item("BrojDokumenta")
                    BrDokNOrginal = Red.Item("BrojDokumenta")
                    ProgressBar1.Value = I

                    VPw = Red.Item("Vp")
                    ' KontoCit runs only when the account changes from the previous row. The
                    ' comparison must come before Kontow is overwritten below.
                    If Kontow <> Red.Item("Konto") Then
                        KontoCit()
                    End If
                    Kontow = Red.Item("Konto")
                    Magacinw = (Red.Item("Magacin")).ToString
                    AvansnaSw = Red.Item("AvansnaS")
                    DatumDokN = Red.Item("DatDokumenta")
                    BrDokN = Red.Item("BrojDokumenta")
                    DatumValN = Red.Item("DatumValute")


                    ' Knjizen is cleared after the user first says Yes, so later already-posted
                    ' documents in the same run are not asked about again. Answering No closes the
                    ' form; documents flushed earlier in the loop stay as they are.
                    If Knjizen = True Then
                        'PROVERA DA LI JE DOKUMENAD PROKNJIZEN
                        If Red.Item("Proknjizen") = True Then
                            Odgovor = MsgBox("Dokumenat  " & BrDokN & " je vec proknjizen, DA NASTAVIM KONTIRANJE ? ", vbYesNo, "DOKUMENAT CE BITI JOS JEDNOM KONTIRAN I SVI POSLE NJEGA!")
                            If Odgovor = vbYes Then
                                Knjizen = False
                            Else
                                Me.Close()
                                Exit Sub
                            End If
                        End If
                    End If
                    'PROVERA NA OSNOVU SABLONA
                    Dalje = True
                    ' The apostrophes in Konto are doubled for the SQL literal. Vp and AvansnaS
                    ' are spliced in unquoted.
                    strSQLC = "SELECT * FROM GkSablon WHERE Vp = " & VPw & " AND Konto = '" & Replace(Kontow, "'", "''") & "' AND Avans = " & AvansnaSw
                    CitajTabeluC(myTableC, strSQLC, " ")
                    ' With no template match, only this row is skipped; the loop goes on to the
                    ' next row.
                    If BrojRedovaWc < 1 Then
                        MsgBox("Za DOKUMENAT : " & BrDokN & " NEMA ELEMENATA KONTIRANJA, AZURIRAJ SABLON :  VP " & VPw & " KONTO " & Kontow & " AVANSNA STAVKA " & AvansnaSw, 0, "GRESKA U ZADAVANJU")
                        Dalje = False
                    End If
                    If Dalje = True Then
                        Dim Oznaka As String
                        ' Only the first letter of Naziv3 in the template row RedWc matters. "R"
                        ' or "r" selects the split amounts for slot 3.
                        Oznaka = Mid(RedWc.Item("Naziv3"), 1, 1)

                        ' J numbers the template elements passed to NapraviStavku. This method
                        ' fills only slots 0, 1, 2, 8, 9 and either 3 and 4 or 10. All amounts are
                        ' reset on each pass, so every other slot stays zero and is skipped.
                        For J As Integer = 0 To 15

                            SifAnalN = 0
                            IznosN = 0
                            IznosNDrugi = 0

                            ' In this method, slot 0 is the only one that carries the customer
                            ' code SifKomitenta as its analytic code.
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

                            ' When vstrPDV_FIRME is "DA", slots 3 and 4 carry the amounts;
                            ' otherwise slot 10 takes the whole invoice total.
                            If vstrPDV_FIRME = "DA" Then
                                If J = 3 Then
                                    If Oznaka = "R" Or Oznaka = "r" Then
                                        ' With Fak0=100, Fak1=50, RUC0=20 and RUC1=10, an "R"
                                        ' template gives IznosN 150 and IznosNDrugi 30. Any other
                                        ' template gives 100 - 20 = 80.
                                        IznosN = Red.Item("IznosFak0") + Red.Item("IznosFak1")
                                        IznosNDrugi = Red.Item("IznosRUC0") + Red.Item("IznosRUC1")
                                    Else
                                        IznosN = Red.Item("IznosFak0") - Red.Item("IznosRUC0")
                                    End If
                                End If
                                If J = 4 Then
                                    ' With the same numbers and POR1=5, slot 4 gets 50 - 10 - 5 =
                                    ' 35.
                                    IznosN = Red.Item("IznosFak1") - Red.Item("IznosRUC1") - Red.Item("IznosPOR1")
                                End If
                            Else
                                If J = 10 Then
                                    IznosN = Red.Item("IznosFak0") + Red.Item("IznosFak1")
                                End If
                            End If

                            If J = 8 Then
                                IznosN = Red.Item("IznosPOR1")
                            End If

                            If J = 9 Then
                                IznosN = Red.Item("IznosNeto0")
                            End If

                            ' Only exact zero is skipped, so negative amounts still produce
                            ' entries.
                            If IznosN <> 0 Then
                                NapraviStavku(J)
                            End If
                        Next
                    End If

                Next
                ' The last document never meets a break in the loop, so it is flushed here.
                If BiloStavki Then
                    PrenesiUNalog()
                End If

                ' After posting, the grid is hidden and PictureBox1 is brought to the front, with
                ' focus moved to Button4.
                DataGridView1.Visible = False
                PictureBox1.BringToFront()
                PictureBox1.Visible = True

                Button4.Focus()
            End If
        End If


    End Sub


    ''' <summary>
    ''' Same flow as RobFakUsluga, staged by the Avans procedures. The differences are in the slot
    ''' amounts: slots 3 and 4 are split per rate, slots 5 to 7 are added, and slots 7 to 9 carry
    ''' SifKomitenta.
    ''' </summary>
    Private Sub RobAvans()

        Dim mySelectComand As New OleDb.OleDbCommand
        Dim UparamVS As OleDb.OleDbParameter
        Dim UparamOd As OleDb.OleDbParameter
        Dim UparamDo As OleDb.OleDbParameter
        Dim UparamKontoRac As OleDb.OleDbParameter
        Dim UparamVSFormal As OleDb.OleDbParameter = New OleDb.OleDbParameter

        mySelectComand.Parameters.Clear()

        'StavkeOdVKomp
        mySelectComand.Parameters.Clear()
        UparamVSFormal.ParameterName = "P1"
        UparamVSFormal.OleDbType = OleDb.OleDbType.Integer
        UparamVSFormal.Size = 4
        UparamVSFormal.Value = vlngSIFRA_FIRME
        mySelectComand.Parameters.Add(UparamVSFormal)

        UparamOd = New OleDb.OleDbParameter
        UparamOd.ParameterName = "P2"
        UparamOd.OleDbType = OleDb.OleDbType.Integer
        UparamOd.Size = 4
        UparamOd.Value = CInt(Val(T6.Text))
        mySelectComand.Parameters.Add(UparamOd)

        UparamDo = New OleDb.OleDbParameter
        UparamDo.ParameterName = "P3"
        UparamDo.Size = 4
        UparamDo.OleDbType = OleDb.OleDbType.Integer
        UparamDo.Value = CInt(Val(T7.Text))
        mySelectComand.Parameters.Add(UparamDo)

        UparamKontoRac = New OleDb.OleDbParameter
        UparamKontoRac.ParameterName = "P4"
        UparamKontoRac.Size = 4
        UparamKontoRac.OleDbType = OleDb.OleDbType.Integer
        UparamKontoRac.Value = (Val(CStr(vlngSIFRA_RAC)))
        mySelectComand.Parameters.Add(UparamKontoRac)

        mySelectComand.Connection = cnADONet1
        ' As above, both Avans procedures receive the same four positional parameters.
        mySelectComand.CommandText = "GKKontiranjeAvans1"
        mySelectComand.CommandType = CommandType.StoredProcedure

        Razno = mySelectComand.ExecuteNonQuery()
        KolikoStavki = Razno
        ProgressBar1.Value = 25
        mySelectComand.Connection = cnADONet1
        mySelectComand.CommandText = "GKKontiranjeAvans2"
        mySelectComand.CommandType = CommandType.StoredProcedure
        Razno = mySelectComand.ExecuteNonQuery()

        KolikoStavki = KolikoStavki + Razno
        If KolikoStavki = 0 Then
            MsgBox("NEMA STA DA SE KONTIRA ! ! ! !", 0, "GRESKA U ZADAVANJU")
        Else
            'uspesno upisano
            ProgressBar1.Value = 50
            Mobule1.mySelectComand.Connection = cnADONet1
            Mobule1.mySelectComand.CommandText = "GkKontiranjeSpajanjeUp"
            Mobule1.mySelectComand.CommandType = CommandType.StoredProcedure

            Razno = Mobule1.mySelectComand.ExecuteNonQuery()

            Mobule1.mySelectComand.Connection = cnADONet1
            ProgressBar1.Value = 75
            Mobule1.mySelectComand.CommandText = "GkKontiranjeSpajanjeIn"
            Mobule1.mySelectComand.CommandType = CommandType.StoredProcedure
            Razno = Mobule1.mySelectComand.ExecuteNonQuery()
            ProgressBar1.Value = 100
            strSQL1 = "SELECT * FROM GkNalogPomKon"
            CitajTabelu1(myTable1, strSQL1, " ")
            strSQL = "SELECT * FROM GkKontiranje1 ORDER BY Firma, BrojDokumenta, AvansnaS, Konto, Magacin, Magacin2, Vp"
            CitajTabelu(myTable, strSQL, " ")
            If BrojRedovaW < 1 Then
                MsgBox("NEMA STA DA SE KONTIRA ! ! ! !", 0, "GRESKA U ZADAVANJU")
            Else
                ProgressBar1.Maximum = BrojRedovaW - 1
                BrojRedova = BrojRedovaW - 1

                ' The document grouping and flushing work exactly as in RobFakUsluga and depend on
                ' the same ORDER BY.
                For I = 0 To BrojRedova
                    Red = myTable.Rows.Item(I)
                    If BrDokN <> 0 Then
                        If BrDokN <> Red.Item("BrojDokumenta") Then
                            If BiloStavki Then
                                PrenesiUNalog()
                            End If
                        End If
                    End If
                    If BrDokN <> Red.Item("BrojDokumenta") Then
                        BiloStavki = False
                    End If
                    BrDokN = Red.Item("BrojDokumenta")
                    BrDokNOrginal = Red.Item("BrojDokumenta")
                    ProgressBar1.Value = I

                    VPw = Red.Item("Vp")
                    If Kontow <> Red.Item("Konto") Then
                        KontoCit()
                    End If
                    Kontow = Red.Item("Konto")
                    Magacinw = (Red.Item("Magacin")).ToString
                    AvansnaSw = Red.Item("AvansnaS")
                    DatumDokN = Red.Item("DatDokumenta")
                    BrDokN = Red.Item("BrojDokumenta")
                    DatumValN = Red.Item("DatumValute")


                    If Knjizen = True Then
                        'PROVERA DA LI JE DOKUMENAD PROKNJIZEN
                        If Red.Item("Proknjizen") = True Then
                            Odgovor = MsgBox("Dokumenat  " & BrDokN & " je vec proknjizen, DA NASTAVIM KONTIRANJE ? ", vbYesNo, "DOKUMENAT CE BITI JOS JEDNOM KONTIRAN I SVI POSLE NJEGA!")
                            If Odgovor = vbYes Then
                                Knjizen = False
                            Else
                                Me.Close()
                                Exit Sub
                            End If
                        End If
                    End If
                    'PROVERA NA OSNOVU SABLONA
                    Dalje = True
                    strSQLC = "SELECT * FROM GkSablon WHERE Vp = " & VPw & " AND Konto = '" & Replace(Kontow, "'", "''") & "' AND Avans = " & AvansnaSw
                    CitajTabeluC(myTableC, strSQLC, " ")
                    If BrojRedovaWc < 1 Then
                        MsgBox("Za DOKUMENAT : " & BrDokN & " NEMA ELEMENATA KONTIRANJA, AZURIRAJ SABLON :  VP " & VPw & " KONTO " & Kontow & " AVANSNA STAVKA " & AvansnaSw, 0, "GRESKA U ZADAVANJU")
                        Dalje = False
                    End If
                    If Dalje = True Then
                        Dim Oznaka As String
                        Oznaka = Mid(RedWc.Item("Naziv3"), 1, 1)

                        For J As Integer = 0 To 15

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

                            If vstrPDV_FIRME = "DA" Then
                                If J = 3 Then
                                    ' Unlike RobFakUsluga, an "R" template keeps the two rates
                                    ' apart. With Fak0=100 and RUC0=20, slot 3 gets 100 and 20,
                                    ' and slot 4 likewise gets Fak1 and RUC1 alone.
                                    If Oznaka = "R" Or Oznaka = "r" Then
                                        IznosN = Red.Item("IznosFak0")
                                        IznosNDrugi = Red.Item("IznosRUC0")
                                    Else
                                        IznosN = Red.Item("IznosFak0") - Red.Item("IznosRUC0")
                                    End If
                                End If
                                If J = 4 Then
                                    If Oznaka = "R" Or Oznaka = "r" Then
                                        IznosN = Red.Item("IznosFak1")
                                        IznosNDrugi = Red.Item("IznosRUC1")
                                    Else
                                        ' With Fak1=50 and RUC1=10, slot 4 gets 40; no POR1 is
                                        ' subtracted here.
                                        IznosN = Red.Item("IznosFak1") - Red.Item("IznosRUC1")
                                    End If
                                End If
                            Else
                                If J = 10 Then
                                    ' Without "DA", slot 10 gets the net of both rates: 100 - 20 +
                                    ' 50 - 10 = 120.
                                    IznosN = Red.Item("IznosFak0") - Red.Item("IznosRUC0") + Red.Item("IznosFak1") - Red.Item("IznosRUC1")
                                End If
                            End If

                            ' Slots 5 and 6 both receive the same gross total, for example 150, so
                            ' two template elements are posted with equal amounts.
                            If J = 5 Then
                                IznosN = Red.Item("IznosFak0") + Red.Item("IznosFak1")
                            End If

                            If J = 6 Then
                                IznosN = Red.Item("IznosFak0") + Red.Item("IznosFak1")
                            End If

                            ' Slots 7, 8 and 9 carry SifKomitenta as their analytic code, as slot
                            ' 0 does.
                            If J = 7 Then
                                IznosN = Red.Item("IznosPOR0")
                                SifAnalN = Red.Item("SifKomitenta")
                            End If

                            If J = 8 Then
                                IznosN = Red.Item("IznosPOR1")
                                SifAnalN = Red.Item("SifKomitenta")
                            End If

                            If J = 9 Then
                                IznosN = Red.Item("IznosNeto0")
                                SifAnalN = Red.Item("SifKomitenta")
                            End If

                            If IznosN <> 0 Then
                                NapraviStavku(J)
                            End If
                        Next
                    End If

                Next
                If BiloStavki Then
                    PrenesiUNalog()
                End If

                DataGridView1.Visible = False
                PictureBox1.BringToFront()
                PictureBox1.Visible = True

                Button4.Focus()
            End If
        End If

    End Sub


    ''' <summary>
    ''' The whole run is delegated to KontirajDokumente with the name "RobAvansUsluga" and ten SQL
    ''' column expressions. Three of them are the literal "0", and SUM(NetoVrednost) appears twice.
    ''' </summary>
    Private Sub RobAvansUsluga()
        KontirajDokumente("RobAvansUsluga", "SifKomitenta", "MIN(BrojDokDrugi)", "DatumValute", "SUM(BrutoVrednost)", _
            "SUM(NetoVrednost)", "SUM(Por1Iznos + Por2Iznos + Por3Iznos)", "0", "0", "0", "SUM(NetoVrednost)")
    End Sub


End Class
