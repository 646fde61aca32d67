' Handles the commands of an export invoice form: it proposes document and line numbers, opens
' lookup dialogs for the focused field, highlights fields, validates codes and dates, deletes and
' prints the document, and converts it into a RobFak invoice. The methods share module-level state
' rather than passing values. Queries go through strSQL or gSQL, single-row results come back in
' RedW, lookup dialogs return their choice in IzabranaSifra, and StojiNaTB tracks the text box
' with focus. T1_Enter must run before TRAZI, instrukcije or T1_Leave use StojiNaTB. The transfer
' reads header and items, inserts converted rows and then balances any currency rounding
' difference with one extra row.
Imports VB = Microsoft.VisualBasic
Imports Microsoft.Office.Interop
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Partial Public Class frmRobFakInos
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Declared WithEvents so the Handles clauses of T1_Enter and T1_Leave can attach their Enter
    ''' and Leave events.
    ''' </summary>
    Public WithEvents T18 As System.Windows.Forms.TextBox
    Public WithEvents T17 As System.Windows.Forms.TextBox
    Public WithEvents T7 As System.Windows.Forms.TextBox
    Public WithEvents T15 As System.Windows.Forms.TextBox

    ''' <summary>
    ''' Proposes the next document number as MAX(BrojDokumenta)+1 within the current firm and
    ''' warehouse. For example, a highest number of 41 gives 42. MAX(Nalog) is aggregated
    ''' separately, so it need not come from the row with the highest number.
    ''' </summary>
    Public Sub Najveca(ByVal Tabela As String)
        Dim myTable As New DataTable
        Dim MyRed As DataRow
        strSQL = "SELECT MAX(BrojDokumenta) AS [NajvecaSifra], MAX(Nalog) AS [Nalog] FROM " & Tabela & " WHERE Firma= " & vlngSIFRA_FIRME & " AND Magacin= " & vlngSIFRA_RAC & ""
        ' The result is read from RedW rather than myTable. An aggregate query returns one row
        ' even when no documents match.
        CitajTabelu(myTable, strSQL, " ")
        BrojRedova = BrojRedovaW
        MyRed = RedW
        ' MAX over no rows is NULL, so the first document of a firm and warehouse gets number 1
        ' and order 1.
        If IsDBNull(MyRed.Item("NajvecaSifra")) Then
            PredlozenBroj = 1
            T0.Text = 1
            vBrojNalogaPrethodnogDokumenta = 1
        Else
            PredlozenBroj = MyRed.Item("NajvecaSifra") + 1
            vBrojNalogaPrethodnogDokumenta = MyRed.Item("Nalog")
        End If
        ' Runs in both branches, so T0 always shows PredlozenBroj.
        T0.Text = PredlozenBroj
    End Sub
    ''' <summary>
    ''' Same max+1 pattern for the line number RB within one document, filtered by firm and document
    ''' number but not by warehouse. The result goes into the shared NajRB; a highest RB of 5 gives
    ''' 6, and no lines give 1.
    ''' </summary>
    Public Sub NajveciRB(ByVal Tabela As String, ByVal BrDok As Long)
        Dim myTable As New DataTable
        Dim MyRed As DataRow
        strSQL = "SELECT MAX(RB) AS [NajRB] FROM " & Tabela & " WHERE Firma= " & vlngSIFRA_FIRME & " AND BrojDokumenta= " & BrDok & ""
        CitajTabelu(myTable, strSQL, " ")
        MyRed = RedW
        If IsDBNull(MyRed.Item("NajRB")) Then
            NajRB = 1
        Else
            NajRB = MyRed.Item("NajRB") + 1
        End If
    End Sub
    ''' <summary>
    ''' Chooses a lookup by the field name in ImePolja. Each case clears IzabranaSifra and sets the
    ''' ordering column, FirmaDod and the query before opening frmGridF2 modally. A non-empty choice
    ''' is then copied into the focused box, and T1_Enter re-highlights it and returns focus after
    ''' the dialog closes.
    ''' </summary>
    Private Sub TRAZI(ByVal e As EventArgs)
        Select Case ImePolja
            Case "T4"
                ' Clearing first means a dialog closed without a choice leaves the field's text
                ' unchanged.
                IzabranaSifra = ""
                strRedosled = "Naziv"
                FirmaDod = ""
                strSQL = "SELECT Sifra, Naziv FROM MatVp"
                frmGridF2.ShowDialog()
                If Len(IzabranaSifra) > 0 Then StojiNaTB.Text = IzabranaSifra
                T1_Enter(StojiNaTB, e)
            Case "T5"
                IzabranaSifra = ""
                strRedosled = "Naziv"
                FirmaDod = ""
                strSQL = "SELECT Sifra, Naziv FROM MatVd"
                frmGridF2.ShowDialog()
                If Len(IzabranaSifra) > 0 Then StojiNaTB.Text = IzabranaSifra
                T1_Enter(StojiNaTB, e)
            Case "T7"
                IzabranaSifra = ""
                strRedosled = "Naziv"
                FirmaDod = ""
                strSQL = "SELECT Sifra, Naziv FROM MatKomitent"
                frmGridF2.ShowDialog()
                If Len(IzabranaSifra) > 0 Then StojiNaTB.Text = IzabranaSifra
                T1_Enter(StojiNaTB, e)
            Case "T12"
                IzabranaSifra = ""
                strRedosled = "Naziv"
                FirmaDod = ""
                strSQL = "SELECT Sifra, Naziv FROM MatKomitent"
                frmGridF2.ShowDialog()
                If Len(IzabranaSifra) > 0 Then StojiNaTB.Text = IzabranaSifra
                T1_Enter(StojiNaTB, e)
            Case "T17"
                IzabranaSifra = ""
                strRedosled = "Naziv"
                ' Unlike the earlier cases, FirmaDod gets a fixed value here and for MatKonto, and
                ' vlngSifarnik for MatArtikla.
                FirmaDod = "99999999"
                strSQL = "SELECT Sifra, Oznaka, Naziv FROM MatValute"
                frmGridF2.ShowDialog()
                If Len(IzabranaSifra) > 0 Then StojiNaTB.Text = IzabranaSifra
                T1_Enter(StojiNaTB, e)
            Case "T23"
                IzabranaSifra = ""
                strRedosled = "Naziv"
                FirmaDod = 99999999
                strSQL = "SELECT Sifra, Naziv FROM MatKonto"
                frmGridF2.ShowDialog()
                If Len(IzabranaSifra) > 0 Then StojiNaTB.Text = IzabranaSifra
                T1_Enter(StojiNaTB, e)
            Case "T24"
                IzabranaSifra = ""
                strRedosled = "Naziv"
                FirmaDod = vlngSifarnik
                strSQL = "SELECT Sifra, Naziv, Jm FROM MatArtikla"
                frmGridF2.ShowDialog()
                If Len(IzabranaSifra) > 0 Then StojiNaTB.Text = IzabranaSifra
                T1_Enter(StojiNaTB, e)
            ' The three instruction fields share one lookup, which does not re-enter the field
            ' afterwards.
            Case "T49"
                instrukcije()
            Case "T50"
                instrukcije()
            Case "T51"
                instrukcije()
        End Select
    End Sub
    ''' <summary>
    ''' Lists each distinct triple of payment instructions already saved in RobFakIzvoz3K for the
    ''' firm, across all warehouses and documents. GROUP BY collapses repeats, and triples whose
    ''' three parts are all blank after trimming are excluded.
    ''' </summary>
    Private Sub instrukcije()

        IzabranaSifra = ""
        strSQL = "SELECT InstrukcijeZaPlacanje,InstrukcijeZaPlacanje1, InstrukcijeZaPlacanje2 FROM RobFakIzvoz3K" & _
        " where  Firma = " & vlngSIFRA_FIRME & " and (LEN(TRIM(InstrukcijeZaPlacanje)) <> 0 or LEN(TRIM(InstrukcijeZaPlacanje1)) <> 0 or LEN(TRIM(InstrukcijeZaPlacanje2)) <> 0) group by InstrukcijeZaPlacanje, InstrukcijeZaPlacanje1, InstrukcijeZaPlacanje2 "
        frmGridProbaTab.ShowDialog()
        If Len(IzabranaSifra) > 0 Then StojiNaTB.Text = IzabranaSifra
    End Sub
    ''' <summary>
    ''' Shared Enter handler for T0 through T20. Selecting the whole text makes typing replace the
    ''' old value, and yellow marks the active field. The explicit Focus matters when TRAZI calls
    ''' this directly after a dialog.
    ''' </summary>
    Private Sub T1_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T0.Enter, T20.Enter, T19.Enter, T18.Enter, T17.Enter, T7.Enter, T15.Enter, T13.Enter, T14.Enter, T16.Enter, T8.Enter, T9.Enter, T10.Enter, T11.Enter, T12.Enter, T5.Enter, T4.Enter, T6.Enter, T1.Enter, T2.Enter, T3.Enter
        StojiNaTB = CType(sender, TextBox)
        StojiNaTB.Select(0, Len(StojiNaTB.Text))
        StojiNaTB.BackColor = Color.Yellow
        StojiNaTB.Focus()
    End Sub
    ''' <summary>
    ''' Uses StojiNaTB rather than sender, so it depends on T1_Enter having recorded the box first.
    ''' The box just left is kept in vintIndexTB.
    ''' </summary>
    Private Sub T1_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles T0.Leave, T20.Leave, T19.Leave, T18.Leave, T17.Leave, T7.Leave, T15.Leave, T13.Leave, T14.Leave, T16.Leave, T8.Leave, T9.Leave, T10.Leave, T11.Leave, T12.Leave, T5.Leave, T4.Leave, T6.Leave, T1.Leave, T2.Leave, T3.Leave
        StojiNaTB.BackColor = Color.White
        vintIndexTB = StojiNaTB
    End Sub
    ''' <summary>
    ''' Checks only the range 1–31, whatever the month, so 31 passes even for a month with 30 days.
    ''' Success is returned by assigning the function name.
    ''' </summary>
    Private Function ProveriDan(ByVal Broj As Integer) As Boolean
        If Broj < 1 Or Broj > 31 Then
            Return False
        Else
            ProveriDan = True
        End If
    End Function
    ''' <summary>
    ''' Accepts 1 to 12 only; 0 or 13 return False.
    ''' </summary>
    Private Function ProveriMesec(ByVal Broj As Integer) As Boolean
        If Broj < 1 Or Broj > 12 Then
            Return False
        Else
            ProveriMesec = True
        End If
    End Function
    ''' <summary>
    ''' IsDate interprets the text by the current culture's date settings, so the same string can
    ''' pass or fail on different machines.
    ''' </summary>
    Private Function ProveriDatum(ByVal Datum As String) As Boolean
        If Not IsDate(Datum) Then
            Return False
        Else
            ProveriDatum = True
        End If
    End Function
    ''' <summary>
    ''' A code of 0 is rejected without a lookup. Otherwise the code must be placed in strSifra_cit
    ''' before KomitentCit runs, because KomitentCit reports existence through booPostoji_cit.
    ''' </summary>
    Private Function ProveriKomitenta(ByVal Sifra As Integer) As Boolean
        If Sifra = 0 Then
            Return False
        End If
        strSifra_cit = Sifra
        KomitentCit()
        If Not booPostoji_cit Then
            Return False
        Else
            ProveriKomitenta = True
        End If
    End Function
    ''' <summary>
    ''' An empty code returns False before any lookup. Otherwise ArtCit sets booPostoji_cit, which
    ''' decides the result.
    ''' </summary>
    Private Function ProveriArtikal(ByVal Sifra As String) As Boolean
        If Len(Sifra) = 0 Then
            Return False
        Else
            strSifra_cit = Sifra
            ArtCit()
        End If
        If Not booPostoji_cit Then
            Return False
        Else
            ProveriArtikal = True
        End If
    End Function
    ''' <summary>
    ''' A code of zero returns False without a lookup. Otherwise KontoCit decides through
    ''' booPostoji_cit, as in the other checks.
    ''' </summary>
    Private Function ProveriKonto(ByVal Sifra As String) As Boolean
        If Sifra = 0 Then
            Return False
        Else
            strSifra_cit = Sifra
            KontoCit()
        End If
        If Not booPostoji_cit Then
            Return False
        Else
            ProveriKonto = True
        End If
    End Function
    ''' <summary>
    ''' Adds the number of days typed in T15 to Datum; non-numeric text gives 0 days. danmesgod
    ''' splits the result into dd, mm and gg. DatKal3 gets month/day/year while lb6 shows
    ''' day/month/year, so day 10 of month 1 plus 30 days shows 9/2 and stores 2/9.
    ''' </summary>
    Private Function RacunajDatumValute(ByVal Datum As String) As Boolean

        DANA = Val(T15.Text)
        Datum = DateAdd("d", DANA, Datum)
        danmesgod(Datum, dd, mm, gg)
        DatKal3 = mm & "/" & dd & "/" & gg
        lb6.Text = dd & "/" & mm & "/" & gg
    End Function
    ''' <summary>
    ''' The correction flag is set before Ispravka runs. The same flag also gates row selection in
    ''' DataGridView1_CellDoubleClick.
    ''' </summary>
    Private Sub cmdIspravka_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdIspravka.Click
        vbooIspravkaS = True
        lblHELP.Text = TipkeIspravka
        Ispravka()
    End Sub
    ''' <summary>
    ''' Leaves correction mode and clears the item fields so a new line can be typed, starting at
    ''' T24.
    ''' </summary>
    Private Sub cmdUnos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdUnos.Click
        vbooIspravkaS = False
        cmdIspravka.Enabled = True
        TabStavke.BackColor = BOJA

        BrisiFormuStavke()
        T24.Focus()
    End Sub
    ''' <summary>
    ''' DefaultButton2 makes No the default, so pressing Enter does not delete.
    ''' </summary>
    Private Sub cmdBrisiDokumenat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBrisiDokumenat.Click
        If MsgBox("Da li sigurno zelite brisanje ovog dokumenta?", MsgBoxStyle.DefaultButton2 + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            BrisiSve()
            TabZaglavlje.Enabled = False
            TabStavke.Enabled = False
            TabKlauzule.Enabled = False
            brisiPolja(1, 20, TabZaglavlje)
            ' Recomputed after the delete, so if the deleted document was the highest, its number
            ' is proposed again.
            Najveca(vTabela)
            CitajPromene()
            T0.Enabled = True
            T0.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Deletes the current document's items, clauses and header in that order, keyed by firm,
    ''' warehouse and the number in T0. The shared command object is re-pointed before each
    ''' statement. Razno only holds the last affected-row count, and non-numeric T0 text becomes
    ''' document 0.
    ''' </summary>
    Private Sub BrisiSve()


        gSQL = "DELETE * FROM RobFakIzvoz2S WHERE Firma =" & vlngSIFRA_FIRME & " AND Magacin =" & vlngSIFRA_RAC & " AND BrojDokumenta =" & CInt(Val(T0.Text)) & ""
        mySelectComand.CommandText = gSQL
        mySelectComand.Connection = cnADONet1
        Razno = mySelectComand.ExecuteNonQuery()

        gSQL = "DELETE * FROM RobFakIzvoz3K WHERE Firma =" & vlngSIFRA_FIRME & " AND Magacin =" & vlngSIFRA_RAC & " AND BrojDokumenta =" & CInt(Val(T0.Text)) & ""
        mySelectComand.CommandText = gSQL
        mySelectComand.Connection = cnADONet1
        Razno = mySelectComand.ExecuteNonQuery()

        gSQL = "DELETE * FROM RobFakIzvoz1Z WHERE Firma =" & vlngSIFRA_FIRME & " AND Magacin =" & vlngSIFRA_RAC & " AND BrojDokumenta =" & CInt(Val(T0.Text)) & ""
        mySelectComand.CommandText = gSQL
        mySelectComand.Connection = cnADONet1
        Razno = mySelectComand.ExecuteNonQuery()
    End Sub
    ''' <summary>
    ''' Only acts in correction mode when items are loaded. A click on the header row gives RowIndex
    ''' -1 and is ignored. The row index is used directly as the index into myTableS.
    ''' </summary>
    Private Sub DataGridView1_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellDoubleClick
        If vbooIspravkaS And vbooPostojiS Then
            inde = 0
            inde = e.RowIndex
            If inde < 0 Then Exit Sub
            RedS = myTableS.Rows(inde)
            TekuciRed = inde
            PrikaziStavke()
            StojiNaTB.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Clears clause fields 40–51 on screen and at once deletes every RobFakIzvoz3K row of the
    ''' document, without asking for confirmation.
    ''' </summary>
    Private Sub cmdBrisiK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBrisiK.Click
        brisiPolja(40, 51, TabKlauzule)

        gSQL = "DELETE * FROM RobFakIzvoz3K WHERE Firma =" & vlngSIFRA_FIRME & " AND Magacin =" & vlngSIFRA_RAC & " AND BrojDokumenta =" & CInt(Val(T0.Text)) & ""
        mySelectComand.CommandText = gSQL
        mySelectComand.Connection = cnADONet1
        Razno = mySelectComand.ExecuteNonQuery()
    End Sub
    ''' <summary>
    ''' vTabelaP is switched to the header table only while the print dialog runs, then restored so
    ''' later code sees the previous value.
    ''' </summary>
    Private Sub cmdStampa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdStampa.Click

        Dim StariNaziv As String
        StariNaziv = vTabelaP
        vTabelaP = "RobFakIzvoz1Z"
        StampaIzGrida = False
        DugmeUGridu = True
        ZadatBroj = CLng(Val(T0.Text))
        frmRobStampaDok.ShowDialog()
        vTabelaP = StariNaziv

        T0.Focus()
    End Sub
    ''' <summary>
    ''' Izlaz is raised only around CitajPromeneStavke to reload the items; with none, no invoice is
    ''' created. The new RobFak number is the max+1 within firm and warehouse, as in Najveca.
    ''' </summary>
    Private Sub cmdPrenosURacun_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrenosURacun.Click
        Dim i As Integer, vNajBroj As Integer
        Dim myTable As DataTable
        Izlaz = True
        CitajPromeneStavke()
        Izlaz = False
        If BrojRedovaS = 0 Then
            MessageBox.Show("Nema stavki za pravljenje racuna", "UPOZORENJE !", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        myTable = New DataTable
        strSQL = "SELECT MAX(BrojDokumenta) AS [NajvecaSifra] FROM RobFAk WHERE Firma= " & vlngSIFRA_FIRME & " AND Magacin= " & vlngSIFRA_RAC & ""
        CitajTabelu(myTable, strSQL, " ")

        If IsDBNull(RedW.Item("NajvecaSifra")) Then
            vNajBroj = 1
        Else
            vNajBroj = RedW.Item("NajvecaSifra") + 1
        End If
        ' Inserts one RobFak row per item, all sharing vNajBroj. Cena becomes Cena×KursValute
        ' rounded to 2 decimals, and VPVrednost, NetoVrednost and BrutoVrednost become that
        ' rounded price × Kolicina, rounded again. For example, 12.345 × 117.2 gives 1446.83, and
        ' 3 pieces give 4340.49.
        strSQL = "INSERT INTO RobFak ( Firma, Magacin, BrojDokumenta, RB, DatDokumenta, Konto, Vd, Nalog, Vp, SifKomitenta, BrojOtpremnice, DatumOtpremnice, SifraOtpreme, Napomena, NacinPlacanja, Dana, DatumValute, IndPor, Sifarnik, SifArtikla, Kolicina, Cena, VPVrednost, Rabat, RabatIznos, NetoVrednost, Akciza, AkcizaIznos, ZavisniTrosakJM, ZavisniTrosakIznos, Tb, SifraPoreza1, Por1, Por1Iznos, SifraPoreza2, Por2, Por2Iznos, SifraPoreza3, Por3, Por3Iznos, SifraPoreza4, Por4, Por4Iznos, BrutoVrednost, Danap, AvansnaS, Redosled, NabavnaCena, DatumS, Korisnik, NazivTabele, KontoA, Proknjizen ) " & _
            "SELECT RobFakIzvoz1Z.Firma, RobFakIzvoz1Z.Magacin, " & vNajBroj & " AS Expr1, RobFakIzvoz2S.RB, RobFakIzvoz1Z.DatDokumenta, RobFakIzvoz2S.Konto, RobFakIzvoz1Z.Vd, RobFakIzvoz1Z.Nalog, 71 AS Expr2, RobFakIzvoz1Z.SifKomitenta, " & _
            "RobFakIzvoz1Z.BrojOtpremnice, RobFakIzvoz1Z.DatumOtpremnice, RobFakIzvoz1Z.SifraOtpreme, RobFakIzvoz1Z.Napomena, RobFakIzvoz1Z.NacinPlacanja, RobFakIzvoz1Z.Dana, RobFakIzvoz1Z.DatumValute, RobFakIzvoz1Z.IndPor, " & _
            "RobFakIzvoz2S.Sifarnik, RobFakIzvoz2S.SifArtikla, RobFakIzvoz2S.Kolicina, Round([RobFakIzvoz2S].[Cena]*[RobFakIzvoz1Z].[KursValute],2) AS Expr13, Round(Round([RobFakIzvoz2S].[Cena]*[RobFakIzvoz1Z].[KursValute],2)*[RobFakIzvoz2S].[Kolicina],2) AS Expr14, " & _
            "RobFakIzvoz2S.Rabat, RobFakIzvoz2S.RabatIznos,  Round(Round([RobFakIzvoz2S].[Cena]*[RobFakIzvoz1Z].[KursValute],2)*[RobFakIzvoz2S].[Kolicina],2) AS Expr15, 0 AS Expr3, 0" & _
            " AS Expr4, 0 AS Expr5, 0 AS Expr6, RobFakIzvoz2S.Tb, RobFakIzvoz2S.SifraPoreza1, RobFakIzvoz2S.Por1, RobFakIzvoz2S.Por1Iznos, RobFakIzvoz2S.SifraPoreza2, RobFakIzvoz2S.Por2, RobFakIzvoz2S.Por2Iznos, " & _
            "RobFakIzvoz2S.SifraPoreza3, RobFakIzvoz2S.Por3, RobFakIzvoz2S.Por3Iznos, RobFakIzvoz2S.SifraPoreza4, RobFakIzvoz2S.Por4, " & _
            "RobFakIzvoz2S.Por4Iznos, Round(Round([RobFakIzvoz2S].[Cena]*[RobFakIzvoz1Z].[KursValute],2)*[RobFakIzvoz2S].[Kolicina],2) AS Expr16, 0 AS Expr7, 0 AS Expr8, 0 AS Expr9, 0 AS Expr10, RobFakIzvoz1Z.DatumS, RobFakIzvoz2S.Korisnik, " & _
            "'RobFak' AS Expr11, RobFakIzvoz1Z.KontoA, RobFakIzvoz1Z.Proknjizen " & _
            " FROM (RobFakIzvoz1Z INNER JOIN RobFakIzvoz2S ON (RobFakIzvoz1Z.Firma = RobFakIzvoz2S.Firma) AND (RobFakIzvoz1Z.Magacin = RobFakIzvoz2S.Magacin) AND (RobFakIzvoz1Z.BrojDokumenta = RobFakIzvoz2S.BrojDokumenta)) " & _
            "WHERE RobFakIzvoz1Z.Firma = " & vlngSIFRA_FIRME & " And RobFakIzvoz1Z.Magacin = " & vlngSIFRA_RAC & " And RobFakIzvoz1Z.BrojDokumenta = " & Val(T0.Text) & ""

        mySelectComand.CommandText = strSQL
        mySelectComand.Connection = cnADONet1
        Razno = mySelectComand.ExecuteNonQuery()

        ' Reads the inserted rows back ordered by RB, so the last row visited in the loop below
        ' has the highest RB.
        gSQL = "SELECT * FROM RobFak WHERE Firma =" & vlngSIFRA_FIRME & " AND Magacin =" & vlngSIFRA_RAC & " AND BrojDokumenta =" & vNajBroj & " ORDER BY RB"
        CitajTabeluCm(myTableCm, gSQL, " ")
        BrojRedovaCm = BrojRedovaWcm
        TekuciRedCm = BrojRedovaCm - 1

        If BrojRedovaCm < 1 Then
            vbooPostojiCm = False
        Else
            vbooPostojiCm = True
        End If

        VrednostUDin = 0
        VrednostUValuti = 0

        ' Totals the converted values and the Por4Iznos amounts, and passes each row through
        ' NapuniCenu, CitajCenu and DodajCenu. RedCmNovi ends as the last row, which serves as the
        ' template for the difference row.
        For i = 0 To BrojRedovaCm - 1
            RedCm = myTableCm.Rows(i)
            VrednostUDin = VrednostUDin + RedCm.Item("VPVrednost")
            VrednostUValuti = VrednostUValuti + RedCm.Item("Por4Iznos")
            NapuniCenu()
            CitajCenu()
            DodajCenu()
            RedCmNovi = RedCm
        Next i
        ' Converts the Por4Iznos total by the value in T18 and rounds to 2 decimals. For example,
        ' 37.04 × 117.2 gives 4341.09; against 4340.49 this makes ValutnaRazlika 0.60.
        VrednostUValuti = Format(VrednostUValuti * Val(T18.Text), "0.00")


        ValutnaRazlika = Format(VrednostUValuti - VrednostUDin, "0.00")
        ' A difference row is added only when the totals differ after rounding.
        If Not (ValutnaRazlika = 0) Then
            RedCm = myTableCm.NewRow
            ' Copies the first 55 columns by position from the last line, so all its header fields
            ' carry over.
            For i = 0 To 54
                RedCm(i) = RedCmNovi(i)
            Next i
            Dim VrKol As Double
            VrKol = 0
            ' The sign goes into Kolicina, so Cena stays positive. For example, −0.60 gives
            ' Kolicina −1 and Cena 0.60, while VPVrednost keeps −0.60.
            If ValutnaRazlika > 0 Then
                VrKol = 1
            Else
                VrKol = -1
            End If
            ' Appends "9" to the copied account and numbers the row one above the last RB.
            RedCm("Konto") = RedCm("Konto") & "9"
            RedCm("SifArtikla") = "Razlika"
            RedCm("Kolicina") = VrKol
            RedCm("Cena") = ValutnaRazlika * VrKol
            RedCm("VPVrednost") = ValutnaRazlika
            RedCm("NetoVrednost") = ValutnaRazlika
            RedCm("BrutoVrednost") = ValutnaRazlika
            RedCm("Por4Iznos") = 0
            RedCm("RB") = RedCm("RB") + 1

            myTableCm.Rows.Add(RedCm)
            ' Only the appended row is new in myTableCm, so Update writes just that row back to
            ' RobFak.
            myAdapterCm.Update(myTableCm)
        End If

        MessageBox.Show("Formirana je faktura broj " & vNajBroj, "ZAVRSEN PRENOS U FAKTURE", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub
End Class
