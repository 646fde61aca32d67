' Turns the document rows prepared by stored procedures into general ledger journal entries.
' RobKalv passes the firm, the T6 and T7 values and the account to GKKontiranjeKalV1 and
' GKKontiranjeKalV2, then runs the two merge procedures and walks the GkKontiranje1 rows in
' document order. For each row it finds a posting template in GkSablon and calls NapraviStavku for
' every entry slot whose amount is non-zero. When the document number changes, and once after the
' last row, PrenesiUNalog copies the GkNalogPomKon work table into GkNalog if it balances, marks
' the source document as posted, and empties the work table. Both methods share form-level state
' such as BrDokN, Svega, IznosFakture, DrugiKonto and BiloStavki, so the order of the calls
' matters.
Partial Public Class frmGkKontiranje
    Inherits System.Windows.Forms.Form

    Private Sub PrenesiUNalog()
        ' Totals debit and credit over the whole work table. The balance test below relies on the
        ' table holding only the current document's entries, which the delete at the end of every
        ' call keeps true.
        strSQL1 = "SELECT sum(Dug) as Duguje, Sum(Pot) as Potrazuje FROM GkNalogPomKon"
        CitajTabelu1(myTable1, strSQL1, " ")

        Dim strSQLN1 As String
        ' A document flagged as not postable is only reported here, and its entries are still
        ' deleted further down.
        If NijeKontiranDokument Then
            ' Both branches clear the flag, so a skipped document does not affect later calls.
            If AvansnaSw = 0 Then
                AvansnaStav = ""
                NijeKontiranDokument = False
            Else
                AvansnaStav = " avansna stavka "
                NijeKontiranDokument = False
            End If
            MsgBox("Nece biti kontiran dokumenat " & BrDokN & AvansnaStav, , "PROVERI ZASTO!")
        Else
            ' Only a balanced document is posted. For example, debits of 120 against credits of
            ' 120 go through, while 120 against 100 only shows the warning and the entries are
            ' thrown away.
            If RedW1("Duguje") = RedW1("Potrazuje") Then
                NijeKontiranDokument = False
                mySelectComand.Connection = cnADONet1
                ' Rows that share firm, type, journal, account, sub-account, description, journal
                ' date, analytic code and document number become one GkNalog line. Amounts are
                ' summed and the other columns take their minimum, so repeated entries to one
                ' account appear once.
                mySelectComand.CommandText = "INSERT INTO GkNalog " & _
                    " SELECT GkNalogPomKon.Firma, GkNalogPomKon.Vd, GkNalogPomKon.Nalog, " & _
                    "Min(GkNalogPomKon.RB) AS  RB, GkNalogPomKon.Konto, GkNalogPomKon.Pkonto, GkNalogPomKon.Opis,  " & _
                    " GkNalogPomKon.DatumNal, Sum(GkNalogPomKon.Dug) AS  Dug, Sum(GkNalogPomKon.Pot) AS  Pot, " & _
                    "GkNalogPomKon.SifAnal,  Min(GkNalogPomKon.DatumDok) AS  DatumDok,  " & _
                    " GkNalogPomKon.BrDok, Min(GkNalogPomKon.ProtuStav) AS  ProtuStav, Min(GkNalogPomKon.DatumVal) AS " & _
                    "DatumVal, Min(GkNalogPomKon.SifVal) AS  SifVal,  " & _
                    " Sum(GkNalogPomKon.ValDug) AS  ValDug, Sum(GkNalogPomKon.ValPot) AS  ValPot, " & _
                    "Min(GkNalogPomKon.Kurs) AS  Kurs,  Min(GkNalogPomKon.Indikator) AS Indikator,  " & _
                    " Min(GkNalogPomKon.Datum) AS  Datum, Min(GkNalogPomKon.Korisnik) AS  Korisnik  " & _
                        " FROM GkNalogPomKon " & _
                        " GROUP BY GkNalogPomKon.Firma, GkNalogPomKon.Vd, GkNalogPomKon.Nalog, GkNalogPomKon.Konto, " & _
                        "GkNalogPomKon.Pkonto, GkNalogPomKon.Opis, GkNalogPomKon.DatumNal, GkNalogPomKon.SifAnal, " & _
                        "GkNalogPomKon.BrDok;"

                mySelectComand.CommandType = CommandType.Text
                Razno = mySelectComand.ExecuteNonQuery
                ' OLE DB matches the ? placeholders by position, so the parameters must be added
                ' in the order journal number, firm, document number, warehouse.
                strSQLN1 = "UPDATE " & vTabelaP & " SET " & vTabelaP & ".Nalog = ?, " & _
                    "Proknjizen = True " & _
                    "WHERE Firma= ? AND BrojDokumenta= ?" & _
                    " AND Magacin = ?"
                mySelectComand.CommandText = strSQLN1
                mySelectComand.CommandType = CommandType.Text
                mySelectComand.Parameters.Clear()
                ' Val gives 0 for non-numeric text, so an empty T2 stores journal number 0.
                mySelectComand.Parameters.AddWithValue("?", Val(T2.Text))
                mySelectComand.Parameters.AddWithValue("?", vlngSIFRA_FIRME)
                mySelectComand.Parameters.AddWithValue("?", BrDokN)
                mySelectComand.Parameters.AddWithValue("?", Val(vlngSIFRA_RAC))
                Razno = mySelectComand.ExecuteNonQuery
                ' Cleared because mySelectComand is also used for the parameterless merge
                ' procedures in RobKalv.
                mySelectComand.Parameters.Clear()
            Else
                MsgBox("DUGUJE NIJE = POTRAZUJE, Nece biti kontiran dokumenat " & BrDokN & AvansnaStav, , "PROVERI ZASTO!")
            End If
        End If

        mySelectComand.Connection = cnADONet1
        ' Runs in every branch, so rejected or unbalanced entries never carry over into the next
        ' document.
        mySelectComand.CommandText = "DELETE   FROM GkNalogPomKon"
        mySelectComand.CommandType = CommandType.Text
        Razno = mySelectComand.ExecuteNonQuery
        ' Reset so the next document starts with no pending entries.
        BiloStavki = False
        strSQL1 = "SELECT * FROM GkNalogPomKon"
        CitajTabelu1(myTable1, strSQL1, " ")
    End Sub
    Private Sub RobKalv()
        Dim mySelectCommand As New System.Data.OleDb.OleDbCommand
        Dim myParm, myParm1, myParm2 As System.Data.OleDb.OleDbParameter
        Dim myParmMaster As New System.Data.OleDb.OleDbParameter
        ' P1 to P4 are added in the order firm, T6 value, T7 value, account, and both
        ' GKKontiranjeKalV procedures receive this same collection.
        mySelectCommand.Parameters.Clear()
        myParmMaster.ParameterName = "P1"
        myParmMaster.OleDbType = OleDb.OleDbType.Integer
        myParmMaster.Size = 4
        myParmMaster.Value = vlngSIFRA_FIRME
        mySelectCommand.Parameters.Add(myParmMaster)

        myParm = New System.Data.OleDb.OleDbParameter
        myParm.ParameterName = "P2"
        myParm.OleDbType = OleDb.OleDbType.Integer
        myParm.Size = 4
        myParm.Value = CInt(Val(T6.Text))
        mySelectCommand.Parameters.Add(myParm)

        myParm1 = New System.Data.OleDb.OleDbParameter
        myParm1.ParameterName = "P3"
        myParm1.Size = 4
        myParm1.OleDbType = OleDb.OleDbType.Integer
        myParm1.Value = CInt(Val(T7.Text))
        mySelectCommand.Parameters.Add(myParm1)

        myParm2 = New System.Data.OleDb.OleDbParameter
        myParm2.ParameterName = "P4"
        myParm2.Size = 4
        myParm2.OleDbType = OleDb.OleDbType.Integer
        myParm2.Value = Val(vlngSIFRA_RAC)
        mySelectCommand.Parameters.Add(myParm2)


        mySelectCommand.Connection = cnADONet1
        'kalkulacije i nivelacije
        mySelectCommand.CommandText = "GKKontiranjeKalV1"
        mySelectCommand.CommandType = CommandType.StoredProcedure
        ' ExecuteNonQuery returns the number of affected rows. The counts from both procedures are
        ' added together, so "nothing to post" is reported only when neither procedure touched a
        ' row.
        Razno = mySelectCommand.ExecuteNonQuery
        KolikoStavki = Razno
        ProgressBar1.Value = 25
        mySelectCommand.Connection = cnADONet1
        mySelectCommand.CommandText = "GKKontiranjeKalV2"
        mySelectCommand.CommandType = CommandType.StoredProcedure
        Razno = mySelectCommand.ExecuteNonQuery
        KolikoStavki = KolikoStavki + Razno
        If KolikoStavki = 0 Then
            MsgBox("NEMA STA DA SE KONTIRA ! ! ! !", , "GRESKA U ZADAVANJU")
        Else
            ProgressBar1.Value = 50
            ' The merge procedures run on the shared mySelectComand, not on the local command that
            ' holds P1 to P4.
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

            ' Loads the work table, then the rows to post sorted by document so that the rows of
            ' one document sit next to each other. The change detection in the loop depends on
            ' this order.
            strSQL1 = "SELECT * FROM GkNalogPomKon"
            CitajTabelu1(myTable1, strSQL1, " ")

            strSQL = "SELECT * FROM GkKontiranje1 ORDER BY Firma, BrojDokumenta, AvansnaS, Konto, " & _
                                    "Magacin, Magacin2, Vp, Tb"
            CitajTabelu(myTable, strSQL, " ")

            If BrojRedovaW < 1 Then
                MsgBox("NEMA STA DA SE KONTIRA ! ! ! !", , "GRESKA U ZADAVANJU")
            Else
                ProgressBar1.Maximum = BrojRedovaW - 1
                BrojRedova = BrojRedovaW - 1

                For I = 0 To BrojRedova
                    Red = myTable.Rows(I)
                    'proverava da li je promenjen dokumenat da bi se prenelo u nalog
                    If BrDokN <> 0 Then
                        ' A new document number flushes the previous document's entries and
                        ' restarts Svega. Another row of the same document sets DrugiKonto
                        ' instead, so slot 0 does not post the invoice amount twice.
                        If BrDokN <> Red.Item("BrojDokumenta") Then
                            If BiloStavki Then
                                Svega = 0
                                PrenesiUNalog()
                                DrugiKonto = False
                            End If
                        Else
                            DrugiKonto = True
                        End If
                    End If
                    BrDokN = Red.Item("BrojDokumenta")
                    BrDokNOrginal = Red.Item("BrojFakture")
                    ' Cleared on the first row; after that PrenesiUNalog clears it, so the flush
                    ' test on the next document change sees every row of the previous document.
                    If I = 0 Then BiloStavki = False

                    ProgressBar1.Value = I

                    VPw = Red.Item("Vp")
                    Kontow = Red.Item("Konto")
                    Magacinw = Red.Item("Magacin").ToString
                    AvansnaSw = Red.Item("AvansnaS")

                    DatumDokN = Red.Item("DatDokumenta")
                    ' A null due date is replaced by a fixed date, so DatumValN always holds a
                    ' Date.
                    If IsDBNull(Red.Item("DatumValute")) Then
                        DatumValN = DateValue("01/01/01")
                    Else
                        DatumValN = Red.Item("DatumValute")
                    End If


                    'vidi da li je vec proknjizen dokumenat
                    If Knjizen Then
                        If Red.Item("Proknjizen") = True Then
                            Odgovor = MsgBox("Dokumenat  " & BrDokN & " je vec proknjizen, " & _
                                             "DA NASTAVIM KONTIRANJE ? ", _
                                             MsgBoxStyle.YesNo, _
                                             "DOKUMENAT CE BITI JOS JEDNOM KONTIRAN I SVI POSLE NJEGA!")
                            If Odgovor = MsgBoxResult.Yes Then
                                Knjizen = False
                            Else
                                Me.Close()
                                Exit Sub
                            End If
                        End If
                    End If
                    'vidi da li ima sablona
                    Dalje = True
                    ' The template is matched on Vp, account and advance flag. Quotes in the
                    ' account are doubled, while the two numbers are inserted as they are.
                    strSQLC = "SELECT * FROM GkSablon WHERE Vp = " & VPw & " AND Konto = '" & Kontow.Replace("'", "''") & "' AND Avans = " & AvansnaSw
                    CitajTabeluC(myTableC, strSQLC, " ")
                    ' A row without a template gets no entries, but the loop continues. Its
                    ' document can still be posted without those entries if what remains balances.
                    If BrojRedovaWc < 1 Then
                        MsgBox("Za DOKUMENAT : " & BrDokN & " NEMA ELEMENATA KONTIRANJA, AZURIRAJ SABLON :  VP " & VPw & " KONTO " & Kontow & " AVANSNA STAVKA " & AvansnaSw, , "GRESKA U ZADAVANJU")
                        Dalje = False
                    End If
                    If Dalje = True Then


                        ' Each K is an entry slot passed to NapraviStavku, which runs only when
                        ' that slot's amount is non-zero. Slots 9 to 14 never get an amount, so
                        ' they produce no entries.
                        For K As Integer = 0 To 15
                            SifAnalN = 0
                            IznosN = 0
                            IznosNDrugi = 0
                            ' Slot 0 carries the partner's invoice amount. For an advance row it
                            ' is the negated sum of both base and both tax amounts, so 100+0+20+0
                            ' gives -120.
                            If K = 0 Then
                                If AvansnaSw = 0 Then
                                    ' On a later row of the same document, IznosN stays 0 and
                                    ' IznosFakture keeps the earlier row's value, which slot 8 and
                                    ' the check at K = 15 then use.
                                    If DrugiKonto = True Then
                                        IznosN = 0
                                    Else
                                        IznosN = Red.Item("IznosFakture")
                                        IznosFakture = IznosN
                                    End If
                                Else
                                    IznosN = (Red.Item("IznosFak0") + Red.Item("IznosFak1") + _
                                                Red.Item("IznosPOR0") + Red.Item("IznosPOR1")) * -1
                                    IznosFakture = IznosN
                                End If

                                SifAnalN = Red.Item("SifKomitenta")
                            End If
                            ' Slots 1 to 5 rebuild the invoice total in Svega from its parts:
                            ' taxes and base amounts are added, and the ZT0 and RUC amounts are
                            ' subtracted.
                            If K = 1 Then
                                IznosN = Red.Item("IznosPOR0")
                                ' Svega is reset when a document is flushed and realigned after a
                                ' gap is booked, so it adds up over the rows of one document.
                                Svega = Svega + IznosN
                            End If
                            If K = 2 Then
                                IznosN = Red.Item("IznosPOR1")
                                Svega = Svega + IznosN
                            End If
                            If K = 3 Then
                                IznosN = Red.Item("IznosZT0")
                                Svega = Svega - IznosN
                            End If
                            If K = 4 Then
                                IznosN = (Red.Item("IznosRUC0") + Red.Item("IznosRUC1"))
                                Svega = Svega - IznosN
                            End If
                            If K = 5 Then
                                IznosN = (Red.Item("IznosFak0") + Red.Item("IznosFak1"))
                                Svega = Svega + IznosN
                            End If
                            If K = 6 Then
                                IznosN = Red.Item("IznosPOR0")
                                SifAnalN = Red.Item("SifKomitenta")
                            End If
                            If K = 7 Then
                                IznosN = Red.Item("IznosPOR1")
                                SifAnalN = Red.Item("SifKomitenta")
                            End If
                            If K = 8 Then
                                IznosN = IznosFakture
                                SifAnalN = Red.Item("SifKomitenta")
                            End If

                            If K = 9 Then
                                IznosN = 0
                            End If

                            If IznosN <> 0 Then NapraviStavku(K)

                            ' For non-advance rows, any gap between the rebuilt total and the
                            ' invoice amount is booked as a slot 4 entry. For example, Svega of
                            ' 101 against IznosFakture of 100 posts 1 and sets Svega to 100, so
                            ' the next row of the same document does not book the gap again.
                            If K = 15 Then
                                If AvansnaSw = 0 Then
                                    If Svega <> IznosFakture Then
                                        IznosN = Svega - IznosFakture
                                        NapraviStavku(4)
                                        Svega = IznosFakture
                                    End If
                                End If
                            End If

                        Next
                    End If
                Next I
                ' The last document has no following row to trigger its flush, so it is posted
                ' here.
                Svega = 0
                PrenesiUNalog()
                DrugiKonto = False

                ' Once the run ends, the grid is hidden, the picture box is shown in front, and
                ' focus moves to Button4.
                DataGridView1.Visible = False
                PictureBox1.BringToFront()
                PictureBox1.Visible = True
                Me.Button4.Focus()
            End If

        End If
    End Sub

End Class
