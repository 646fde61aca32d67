Partial Public Class frmGkKontiranje
    Inherits System.Windows.Forms.Form

    ' Kontiranje ulaznih troskova, kalkulacija na malo, prijemnica, trebovanja i izvestaja o
    ' zavrsenoj proizvodnji. Dokumenti se saberu po broju, kontu, Vp i avansnoj stavci u
    ' GkKontiranje1, pa svaki red prolazi kroz sablon (GkSablon) kao u ostalim vrstama:
    '   stavka 0 = iznos prema komitentu (sa analitikom), 1 = ulazni porez, 2 = porez u ceni,
    '   3 = zavisni troskovi, 4 = razlika u ceni, 5 = vrednost dokumenta, 6 = nabavna vrednost.

    Private Sub RobTros()
        ' The tax-in-price and margin arguments are "0", so slots 2 and 4 never post for these
        ' documents. For example, NabVrednost 1000 with ZavisniTrosakIznos 100 and taxes 200 gives
        ' IznosFakture 1100, IznosFak0 1000, IznosNeto0 900 and IznosZT0 100.
        KontirajDokumente("RobTros", "SifKomitenta", "BrojFakture", "DatumValute", _
            "SUM(NabVrednost - ZavisniTrosakIznos + PPor1Iznos + PPor2Iznos + PPor3Iznos)", _
            "SUM(NabVrednost)", "SUM(PPor1Iznos + PPor2Iznos + PPor3Iznos)", "0", "0", _
            "SUM(ZavisniTrosakIznos)", "SUM(NabVrednost - ZavisniTrosakIznos)")
    End Sub

    Private Sub RobKalM()
        ' Here IznosFak0 is the Vp value, and the output taxes and the margin fill slots 2 and 4,
        ' so any of the seven slots can post.
        KontirajDokumente("RobKalM", "SifKomitenta", "BrojFakture", "DatumValute", _
            "SUM(NabVrednost - ZavisniTrosakIznos + PPor1Iznos + PPor2Iznos + PPor3Iznos)", _
            "SUM(VpVrednost)", "SUM(PPor1Iznos + PPor2Iznos + PPor3Iznos)", "SUM(Por1Iznos + Por2Iznos + Por3Iznos)", _
            "SUM(MarzaIznos)", "SUM(ZavisniTrosakIznos)", "SUM(NabVrednost - ZavisniTrosakIznos)")
    End Sub

    Private Sub RobPrijemnice()
        ' Receipts work like retail calculations, except that the tax-in-price argument is "0", so
        ' slot 2 never posts.
        KontirajDokumente("RobPrijemnice", "SifKomitenta", "BrojFakture", "DatumValute", _
            "SUM(NabVrednost - ZavisniTrosakIznos + PPor1Iznos + PPor2Iznos + PPor3Iznos)", _
            "SUM(VpVrednost)", "SUM(PPor1Iznos + PPor2Iznos + PPor3Iznos)", "0", _
            "SUM(MarzaIznos)", "SUM(ZavisniTrosakIznos)", "SUM(NabVrednost - ZavisniTrosakIznos)")
    End Sub

    Private Sub RobTrebovanja()
        ' There is no partner and no due date. Komitent "0" stores SifKomitenta 0, and BrojFakture
        ' is passed already wrapped in MIN. Only slots 5 and 6 can post, both with the same
        ' NabVrednost sum, because slot 0's amount is the literal 0.
        KontirajDokumente("RobTrebovanja", "0", "MIN(BrojDokDrugi)", "NULL", "0", _
            "SUM(NabVrednost)", "0", "0", "0", "0", "SUM(NabVrednost)")
    End Sub

    Private Sub RobIZP()
        ' Production reports are handled exactly like requisitions, but read from their own table.
        KontirajDokumente("RobIZP", "0", "MIN(BrojDokDrugi)", "NULL", "0", _
            "SUM(NabVrednost)", "0", "0", "0", "0", "SUM(NabVrednost)")
    End Sub

    ''' <summary>
    ''' Puni GkKontiranje1 iz tabele dokumenata za zadati opseg brojeva i objekat, pa od svakog reda
    ''' pravi stavke naloga po sablonu. Argumenti su izrazi nad kolonama te tabele.
    ''' </summary>
    Private Sub KontirajDokumente(ByVal Tabela As String, ByVal Komitent As String, ByVal BrojFakture As String, _
            ByVal DatumValute As String, ByVal Fakture As String, ByVal Fak0 As String, ByVal POR0 As String, _
            ByVal POR1 As String, ByVal RUC0 As String, ByVal ZT0 As String, ByVal Neto0 As String)
        Dim Komanda As New OleDb.OleDbCommand
        Dim J As Integer

        ' The SELECT groups by Firma, Magacin, BrojDokumenta, Konto and Vp, so every other column
        ' must be aggregated. "SifKomitenta" becomes "MIN(SifKomitenta)", while the literals "0"
        ' and "NULL" are left as they are.
        If Komitent <> "0" Then Komitent = "MIN(" & Komitent & ")"
        If DatumValute <> "NULL" Then DatumValute = "MIN(" & DatumValute & ")"
        ' The prefix test keeps an expression such as "MIN(BrojDokDrugi)" from being wrapped a
        ' second time into a nested aggregate.
        If BrojFakture.StartsWith("MIN") = False Then BrojFakture = "MIN(" & BrojFakture & ")"
        Komanda.Connection = cnADONet1
        Komanda.CommandType = CommandType.Text
        ' The column arguments are pasted into the SQL text, so each must be a valid expression
        ' over Tabela's columns. Only the four filter values go in as parameters. AvansnaS is
        ' always inserted as 0.
        Komanda.CommandText = "INSERT INTO GkKontiranje1 (Firma, Magacin, BrojDokumenta, Konto, Vp, AvansnaS, SifKomitenta, " & _
            "BrojFakture, DatDokumenta, DatumValute, Proknjizen, IznosFakture, IznosFak0, IznosPOR0, IznosPOR1, IznosRUC0, " & _
            "IznosZT0, IznosNeto0) SELECT Firma, Magacin, BrojDokumenta, Konto, Vp, 0, " & Komitent & ", " & BrojFakture & _
            ", MIN(DatDokumenta), " & DatumValute & ", MIN(Proknjizen), " & Fakture & ", " & Fak0 & ", " & POR0 & ", " & POR1 & _
            ", " & RUC0 & ", " & ZT0 & ", " & Neto0 & " FROM " & Tabela & _
            " WHERE Firma = ? AND BrojDokumenta >= ? AND BrojDokumenta <= ? AND Magacin = ? GROUP BY Firma, Magacin, BrojDokumenta, Konto, Vp"
        ' OLE DB binds ? placeholders by position, so the values must follow the WHERE order:
        ' firm, first number, last number, warehouse. Non-numeric text in T6 or T7 becomes 0
        ' through Val.
        Komanda.Parameters.AddWithValue("?", vlngSIFRA_FIRME)
        Komanda.Parameters.AddWithValue("?", CInt(Val(T6.Text)))
        Komanda.Parameters.AddWithValue("?", CInt(Val(T7.Text)))
        Komanda.Parameters.AddWithValue("?", vlngSIFRA_RAC)
        KolikoStavki = Komanda.ExecuteNonQuery
        ProgressBar1.Value = 50
        If KolikoStavki = 0 Then
            MsgBox("NEMA STA DA SE KONTIRA ! ! ! !", , "GRESKA U ZADAVANJU")
            Exit Sub
        End If

        strSQL1 = "SELECT * FROM GkNalogPomKon"
        CitajTabelu1(myTable1, strSQL1, " ")
        ' The sort keeps all rows of one document together. The loop depends on that to detect the
        ' end of a document when BrojDokumenta changes.
        strSQL = "SELECT * FROM GkKontiranje1 ORDER BY Firma, BrojDokumenta, AvansnaS, Konto, Magacin, Vp"
        CitajTabelu(myTable, strSQL, " ")
        If BrojRedovaW < 1 Then
            MsgBox("NEMA STA DA SE KONTIRA ! ! ! !", , "GRESKA U ZADAVANJU")
            Exit Sub
        End If
        ProgressBar1.Value = 100
        ProgressBar1.Maximum = BrojRedovaW - 1
        BrojRedova = BrojRedovaW - 1

        For I = 0 To BrojRedova
            Red = myTable.Rows.Item(I)
            ' While BrDokN is 0 no break is checked. After that, a different document number
            ' transfers the items gathered for the previous document, but only if BiloStavki is
            ' set.
            If BrDokN <> 0 Then
                If BrDokN <> Red.Item("BrojDokumenta") Then
                    If BiloStavki Then PrenesiUNalog()
                End If
            End If
            BrDokN = Red.Item("BrojDokumenta")
            BrDokNOrginal = Red.Item("BrojFakture").ToString
            ' BiloStavki is reset only on the first row, and only after that row's break check has
            ' run.
            If I = 0 Then BiloStavki = False
            ProgressBar1.Value = I
            VPw = Red.Item("Vp")
            Kontow = Red.Item("Konto")
            Magacinw = Red.Item("Magacin").ToString
            AvansnaSw = Red.Item("AvansnaS")
            DatumDokN = Red.Item("DatDokumenta")
            ' A null due date, which requisitions and production reports always produce, becomes a
            ' fixed early date so DatumValN can always be assigned.
            If IsDBNull(Red.Item("DatumValute")) Then
                DatumValN = DateValue("01/01/01")
            Else
                DatumValN = Red.Item("DatumValute")
            End If
            If Knjizen Then
                ' After a Yes, Knjizen is cleared and no later document in this run prompts again.
                ' A No closes the form before the current document is transferred.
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
            ' The template is looked up by Vp, Konto and AvansnaS, passed in that order. Only its
            ' first row is kept in RedWc. With no template the row is only reported, and the loop
            ' moves on.
            strSQLC = "SELECT * FROM GkSablon WHERE Vp = ? AND Konto = ? AND Avans = ?"
            CitajTabeluP(myTableC, strSQLC, VPw, Kontow, AvansnaSw)
            BrojRedovaWc = myTableC.Rows.Count
            If BrojRedovaWc > 0 Then RedWc = myTableC.Rows(0)
            If BrojRedovaWc < 1 Then
                MsgBox("Za DOKUMENAT : " & BrDokN & " NEMA ELEMENATA KONTIRANJA, AZURIRAJ SABLON :  VP " & VPw & " KONTO " & Kontow & " AVANSNA STAVKA " & AvansnaSw, , "GRESKA U ZADAVANJU")
            Else
                ' J is the slot number handed to NapraviStavku. Only slot 0 carries the partner
                ' code as analytics, and any slot whose amount is zero is skipped.
                For J = 0 To 6
                    SifAnalN = 0
                    IznosN = 0
                    IznosNDrugi = 0
                    Select Case J
                        Case 0
                            IznosN = Red.Item("IznosFakture")
                            SifAnalN = Red.Item("SifKomitenta")
                        Case 1 : IznosN = Red.Item("IznosPOR0")
                        Case 2 : IznosN = Red.Item("IznosPOR1")
                        Case 3 : IznosN = Red.Item("IznosZT0")
                        Case 4 : IznosN = Red.Item("IznosRUC0")
                        Case 5 : IznosN = Red.Item("IznosFak0")
                        Case 6 : IznosN = Red.Item("IznosNeto0")
                    End Select
                    If IznosN <> 0 Then NapraviStavku(J)
                Next J
            End If
        Next I
        ' The last document has no following row to trigger the break, so it is transferred after
        ' the loop.
        If BiloStavki Then PrenesiUNalog()
        DataGridView1.Visible = False
        PictureBox1.BringToFront()
        PictureBox1.Visible = True
        Button4.Focus()
    End Sub
End Class
