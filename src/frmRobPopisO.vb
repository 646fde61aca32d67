''' <summary>
''' Form that prepares a warehouse's latest inventory count for posting: it merges the count lines
''' into RobPopisKon and compares them against the book stock in RobStanje.
''' </summary>
Public Class frmRobPopisO
    Dim gSQL As String
    Dim DatKal1 As String
    Dim BrojRedova As Integer
    Public vstrSQLSel As String
    Dim ima As Integer
    ''' <summary>
    ''' Holds the RobStanje rows of the document's account; cmdObradi_Click walks it row by row
    ''' through RedW1.
    ''' </summary>
    Dim myTable1 As DataTable = New DataTable()
    Dim myTable As DataTable = New DataTable() 'Ovo sam ja stavio jer u dataGrid-u nije mogao da se aktivira sa cnADONet1
    ''' <summary>
    ''' Working table for RobPopisKon: it is refilled with one aggregate row, then with one article
    ''' row per stock row, and written back through myAdapterM.
    ''' </summary>
    Dim myTableM As DataTable = New DataTable() 'Ovo sam ja stavio jer u dataGrid-u nije mogao da se aktivira sa cnADONet1
    Dim Red1 As DataRow
    Dim Red As DataRow
    Dim broj As Integer
    ''' <summary>
    ''' Set True on the first activation; the Activated handler uses it so the document number is
    ''' looked up only once per form.
    ''' </summary>
    Dim Prekini As Boolean
    
    Private Sub frmRobPopisO_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        vintIndexTB = T1 'TEXT BOKS JER IMA VISE KOMBO-a 
        ' The Activated handler writes the document number through NazivForme.Controls("T1"), so
        ' NazivForme must point at this form before the first activation.
        NazivForme = Me
        Prekini = False
    End Sub
    
    '*********** SIFRA ***************
    Private Sub frmRobPopisO_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        
        ' Activated fires again whenever the form regains focus. After the first run Prekini is
        ' True, so a later activation before processing starts closes the form instead of reading
        ' the document number again; one during or after processing (a message box closing) leaves
        ' the form and T1 as they are.
        If Prekini = True Then
            If cmdObradi.Enabled Then Me.Close()
            Exit Sub
        End If
        Dim Tabela As New DataTable
        ' MAX returns a single row even when the warehouse has no count documents, with
        ' NajvecaSifra as DBNull; the check below relies on that.
        strSQL = "SELECT MAX(BrojDokumenta) AS [NajvecaSifra]" & " FROM RobPopis WHERE Firma= " & vlngSIFRA_FIRME & "AND Magacin= " & vlngSIFRA_RAC & ""
        
        CitajTabelu(Tabela, strSQL, " ")
        ' The code reads BrojRedovaW and RedW after CitajTabelu, not the local Tabela.
        Me.BrojRedova = BrojRedovaW
        Dim Red As DataRow = RedW
        ' Set before the DBNull check, so the activation that follows the message box cannot start
        ' another lookup.
        Prekini = True
        If IsDBNull(RedW("NajvecaSifra")) Then
            MsgBox("Nema dokumenata u Popisu", MsgBoxStyle.Information, "Obavestenje")
            Me.Close()
            Exit Sub
        Else
            NazivForme.Controls("T1").Text = (Red("NajvecaSifra"))
        End If
       
    End Sub

    Private Sub cmdKraj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdKraj.Click
        Me.Close()
    End Sub
    Private Sub frmRobPopisO_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' The form is passed to CloseMinForma before it is disposed.
        CloseMinForma(Me)
        Me.Close()
        Me.Dispose()
    End Sub
   
    Private Sub cmdObradi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdObradi.Click
        
        Dim rbb, Konto, BrojDok As Integer
        Dim DatDok As Date
        '******************
        cmdObradi.Enabled = False
        ' Removes earlier output for this document first, so a rerun does not stack duplicate rows
        ' on top of the insert below.
        vstrSQLSel = "DELETE * FROM RobPopisKon WHERE Firma= " & vlngSIFRA_FIRME & "AND Magacin= " & vlngSIFRA_RAC & " AND BrojDokumenta = " & Val(T1.Text) & ""

        mySelectComand.CommandText = vstrSQLSel
        mySelectComand.Connection = cnADONet1
        Razno = mySelectComand.ExecuteNonQuery()


        ProgressBar1.Value = 0
        ' Merges the count lines into one row per article: Ulaz and Dug are summed, Izlaz and Pot
        ' start at 0, and the other columns take their minimum. For example, two lines of 3 and 5
        ' pieces of the same article give Ulaz 8.
        vstrSQLSel = "INSERT INTO RobPopisKon ( Firma, Magacin, BrojDokumenta, DatDokumenta, BrojDokDrugi, Konto, Vd, Nalog, Vp, SifKomitenta, IndPor, Sifarnik, SifArtikla, Ulaz, Izlaz, Cena, Dug, Pot, Tb, SifraPoreza1, Por1, Por1Iznos, SifraPoreza2, Por2, Por2Iznos, SifraPoreza3, Por3, Por3Iznos, SifraPoreza4,  Por4, Por4Iznos, BrutoVrednost, Indik, DatumS, Korisnik, NazivTabele )" & _
    "SELECT Firma, Magacin, BrojDokumenta, Min(DatDokumenta) AS MinOfDatDokumenta, Min(BrojDokDrugi) AS MinOfBrojDokDrugi, Min(Konto) AS MinOfKonto, Min(Vd) AS MinOfVd, Min(Nalog) AS MinOfNalog, Min(Vp) AS MinOfVp, Min(SifKomitenta) AS MinOfSifKomitenta, Min(IndPor) AS MinOfIndPor, Min(Sifarnik) AS MinOfSifarnik, SifArtikla, Sum(Ulaz) AS SumOfUlaz, Sum(0) AS Expr1, Min(Cena) AS MinOfCena, Sum(Dug) AS SumOfDug, Max(0) AS Expr2, Min(Tb) AS MinOfTb, Min(SifraPoreza1) AS MinOfSifraPoreza1, Min(Por1) AS MinOfPor1, Min(Por1Iznos) AS MinOfPor1Iznos, Min(SifraPoreza2) AS MinOfSifraPoreza2, Min(Por2) AS MinOfPor2, Min(Por2Iznos) AS MinOfPor2Iznos, Min(SifraPoreza3) AS MinOfSifraPoreza3, Min(Por3) AS MinOfPor3, Min(Por3Iznos) AS MinOfPor3Iznos, Min(SifraPoreza4) AS MinOfSifraPoreza4,  Min(Por4) AS MinOfPor4, Min(Por4Iznos) AS MinOfPor4Iznos, Min(BrutoVrednost) AS MinOfBrutoVrednost, Min(Indik) AS MinOfIndik, Min(DatumS) AS MinOfDatumS, Min(Korisnik) AS MinOfKorisnik, Min(NazivTabele) AS MinOfNazivTabele FROM(RobPopis) GROUP BY RobPopis.Firma, RobPopis.Magacin, RobPopis.BrojDokumenta, RobPopis.SifArtikla HAVING Firma= " & vlngSIFRA_FIRME & "AND Magacin= " & vlngSIFRA_RAC & " AND BrojDokumenta = " & Val(T1.Text) & ""

        mySelectComand.CommandText = vstrSQLSel
        mySelectComand.Connection = cnADONet1
        Razno = mySelectComand.ExecuteNonQuery()

        ListBox1.Items.Add("RobPopis")
        ProgressBar1.Value = 20
        '*********************************************************************
        gSQL = "SELECT MAX(RB) AS [rbb], MAX(Konto) AS [KONT], MAX(BrojDokumenta) AS [BrojD], MAX(DatDokumenta) AS [DatDok]" & " FROM RobPopisKon WHERE Firma= " & vlngSIFRA_FIRME & "AND Magacin= " & vlngSIFRA_RAC & " AND BrojDokumenta = " & Val(T1.Text) & ""
        CitajTabeluM(myTableM, gSQL, " ")
        BrojRedovaWM = myTableM.Rows.Count()
        ' No merged rows means every MAX is DBNull, so processing stops before the casts below.
        If IsDBNull(RedWM("BrojD")) Then
            myTableM.Reset()
            MsgBox("Nema stavki u Popisu", MsgBoxStyle.Information, "Obavestenje")
            cmdKraj.Enabled = True
            Exit Sub
        End If
        Konto = RedWM("KONT")
        rbb = RedWM("rbb")
        BrojDok = RedWM("BrojD")
        DatDok = RedWM("DatDok")
        myTableM.Reset()

       
        ProgressBar1.Value = 30
        ' Reads the book stock only for the account taken from the merged count.
        strSQL = "SELECT * FROM RobStanje WHERE Firma =" & vlngSIFRA_FIRME & " AND Magacin =" & vlngSIFRA_RAC & " AND Konto ='" & Konto & "'"
        CitajTabelu1(myTable1, strSQL, " ")
        BrojRedovaW1 = myTable1.Rows.Count()
        If BrojRedovaW1 < 1 Then
            MsgBox("Nema stavki na stanju", MsgBoxStyle.Information, "Upozorenje")
        Else
            ProgressBar1.Value = 60
            ProgressBar1.Value = 100
            ' Maximum is set to the last loop index, so each ProgressBar1.Value = i stays in
            ' range.
            ProgressBar1.Maximum = BrojRedovaW1 - 1

            For i As Integer = 0 To BrojRedovaW1 - 1
                ProgressBar1.Value = i
                RedW1 = myTable1.Rows(i)
                ' Only articles with a nonzero book balance are handled. Counted articles whose
                ' book balance is zero keep Izlaz 0 from the insert.
                If (RedW1("Ulaz") - RedW1("Izlaz")) <> 0 Then
                    ima = 0
                    ProgressBar1.Value = i
                    ' Apostrophes in the article code are doubled, so the code stays inside the
                    ' quoted SQL literal.
                    gSQL = "SELECT * FROM RobPopisKon WHERE Firma= " & vlngSIFRA_FIRME & "AND Magacin= " & vlngSIFRA_RAC & " AND BrojDokumenta = " & Val(T1.Text) & " AND SifArtikla='" & Replace(RedW1("SifArtikla").ToString(), "'", "''") & "'"    'KONTROLISE POSTOJI LI ARTIKAL  U RobPopisKon
                    CitajTabeluM(myTableM, gSQL, " ")
                    BrojRedovaWM = myTableM.Rows.Count()
                    ' Exactly one match means the article was counted, and its merged row is
                    ' updated. Otherwise a new row is built for stock that exists on the books but
                    ' was not counted.
                    If BrojRedovaWM = 1 Then
                        RedWM = myTableM.Rows(0)                             'postoji artikal PUNI TABELU RobPopisKon od prvog reda
                        ' In MP mode a price that differs from the stock price is only reported.
                        ' The stock price still overwrites it on the next line.
                        If vRacInd1 = "MP" Then
                            If RedWM("Cena") <> RedW1("Cena") Then
                                MsgBox("Doslo je do promene cene na artiklu : " & RedW1("SifArtikla") & "CENE : " & RedWM("Cena") & " " & RedW1("Cena"), MsgBoxStyle.OkOnly, "Ispravite je u POPISU")
                            End If
                        End If
                        RedWM("Cena") = (RedW1("Cena"))
                        If vRacInd1 = "PN" Then
                            If RedW1("Ulaz") > RedW1("Izlaz") Then
                                ' The price becomes value balance over quantity balance, rounded
                                ' to four decimals. Example: Dug 1200, Pot 200, Ulaz 50, Izlaz 10
                                ' gives 1000 / 40 = 25.0000. With no positive quantity the price
                                ' is 0, which also avoids dividing by zero.
                                RedWM("Cena") = Format(((RedW1("Dug") - RedW1("Pot")) / (RedW1("Ulaz") - RedW1("Izlaz"))), "0.0000")
                            Else
                                RedWM("Cena") = 0
                            End If
                        End If
                        ' Izlaz takes the book quantity, so Ulaz against Izlaz compares the
                        ' counted quantity with the book quantity.
                        RedWM("Izlaz") = RedW1("Ulaz") - RedW1("Izlaz")
                        If RedWM("Ulaz") < RedWM("Izlaz") Then
                            ' A shortage goes to Pot and a surplus to Dug. Example: counted 8 and
                            ' book 10 give Pot 2, Dug 0. Counted 12 gives Dug 2, and Pot keeps the
                            ' 0 from the insert.
                            RedWM("Pot") = RedWM("Izlaz") - RedWM("Ulaz")
                            RedWM("Dug") = 0
                        Else
                            RedWM("Dug") = RedWM("Ulaz") - RedWM("Izlaz")
                        End If
                    Else
                        RedWM = myTableM.NewRow()                             'ne postoji artikal  RobPopisKon  od prvog reda
                        RedWM("Firma") = RedW1("Firma")
                        ' rbb is advanced and RB takes rbb + 1. With a highest RB of 10, the first
                        ' new row gets RB 12 and rbb becomes 11.
                        rbb = rbb + 1
                        RedWM("RB") = rbb + 1
                        RedWM("Magacin") = RedW1("Magacin")
                        RedWM("Konto") = RedW1("Konto")
                        RedWM("BrojDokumenta") = Val(T1.Text)
                        RedWM("BrojDokDrugi") = BrojDok
                        RedWM("DatDokumenta") = DatDok
                        RedWM("SifArtikla") = RedW1("SifArtikla")
                        RedWM("Vd") = 1
                        RedWM("Nalog") = 1
                        RedWM("Vp") = 1
                        RedWM("SifKomitenta") = 0
                        RedWM("IndPor") = 0
                        RedWM("Sifarnik") = RedW1("Sifarnik")
                        RedWM("Ulaz") = 0
                        ' An uncounted article has Ulaz 0, so its whole book quantity ends up in
                        ' Pot as a shortage.
                        RedWM("Izlaz") = RedW1("Ulaz") - RedW1("Izlaz")           'KOLICINA JE U TERETU 
                        RedWM("Cena") = (RedW1("Cena"))
                        If vRacInd1 = "PN" Then
                            If RedW1("Ulaz") > RedW1("Izlaz") Then
                                RedWM("Cena") = Format(((RedW1("Dug") - RedW1("Pot")) / (RedW1("Ulaz") - RedW1("Izlaz"))), "0.0000")
                            Else
                                RedWM("Cena") = 0
                            End If
                        End If
                        RedWM("Dug") = 0
                        RedWM("Pot") = RedWM("Izlaz") - RedWM("Ulaz")

                        ' Order matters here. vlngSifarnik and strSifra_cit are set before ArtCit.
                        ' The vintTb read after ArtCit is passed into strSifra_cit for TbCit, and
                        ' po and pp are read only after TbCit.
                        vlngSifarnik = RedW1("Sifarnik")
                        strSifra_cit = RedW1("SifArtikla")
                        ArtCit()
                        strSifra_cit = vintTb
                        TbCit()
                        RedWM("Tb") = vintTb

                        RedWM("SifraPoreza1") = po(1)
                        RedWM("Por1") = pp(1)
                        RedWM("Por1Iznos") = 0
                        RedWM("SifraPoreza2") = po(2)
                        RedWM("Por2") = pp(2)
                        RedWM("Por2Iznos") = 0
                        RedWM("SifraPoreza3") = po(3)
                        RedWM("Por3") = pp(3)
                        RedWM("Por3Iznos") = 0
                        RedWM("SifraPoreza4") = po(4)
                        RedWM("Por4") = pp(4)
                        RedWM("Por4Iznos") = 0
                        RedWM("BrutoVrednost") = 0
                        RedWM("Indik") = 0
                        RedWM("DatumS") = Now()
                        RedWM("Korisnik") = vstrKORISNIK
                        RedWM("NazivTabele") = "RobStanje"
                        myTableM.Rows.Add(RedWM)
                    End If
                    ' Each article's change is written back on every pass, not once after the
                    ' loop.
                    myAdapterM.Update(myTableM)

                    BrojRedovaWM = myTableM.Rows.Count()
                End If
            Next

            ' The completion markers are set only when stock rows were found.
            ListBox1.Items.Add("RobStanje")
            Me.Text = "OBRADA JE ZAVRSENA!"
            PictureBox1.Visible = True
            cmdKraj.Enabled = True
        End If
    End Sub

    Private Sub ResizeMinMax(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        MinMaxForma(Me)
    End Sub

End Class
