' Menu, toolbar and label handlers for the main form. Most of them write module-level values and
' then open a modal dialog that reads those values. Document-grid items set NazivFormeGrid,
' NasForm, vTabelaP, NazRep and TipK before showing frmGridDok. List and print items set only
' vTabelaP or the print flags. Many handlers first compare TipObjekta with the object type the
' document belongs to and show a warning, but they open the dialog either way. The year-transfer
' handler reads net balances from the previous year's database and writes them into the current
' year's database as one opening document, pushing each new row's price through NapuniCenu,
' CitajCenu and DodajCenu.
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports System
Imports System.Data
Imports System.Data.OleDb

Partial Public Class frmRob
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shows the pattern shared by every document-grid item in this file: assign the shared values,
    ''' then call frmGridDok.ShowDialog, which blocks until the grid closes.
    ''' </summary>
    Private Sub mnuOstalo_Click(ByVal sender As System.Object, _
        ByVal e As System.EventArgs) Handles mnuOstalo.Click

        ' The warning fires when TipObjekta is below 0 or above 2. Nothing exits after the message
        ' box, so the grid opens for any object type.
        If TipObjekta < 0 Or TipObjekta > 2 Then
            MsgBox("Promenite objekat ovo je veleprodaja", , "PAZNJA")
        End If
        ' These five shared values stay set after the dialog closes. A handler that assigns only
        ' some of them leaves the rest holding whatever the previous menu choice wrote.
        NazivFormeGrid = frmRobOstalo
        NasForm = "O s t a l o"
        vTabelaP = "RobOst"
        NazRep = "rptRobOstalo.rpt"
        TipK = 6
        frmGridDok.ShowDialog()

    End Sub

    Private Sub OtvoriToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OtvoriToolStripMenuItem.Click
        Me.Close()
    End Sub

    Private Sub ContextMenuStrip1_Opening(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles ContextMenuStrip1.Opening

    End Sub

    Private Sub mnuNIVELACIJENAMALO_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNIVELACIJENAMALO.Click

        ' Because the test uses And, it is true for every type except 1 and 3. For example,
        ' TipObjekta 0 gives True And True and shows the warning, while 3 gives True And False and
        ' does not.
        If TipObjekta <> 1 And TipObjekta <> 3 Then
            MsgBox("Promenite objekat ovo je MALOPRODAJA", , "PAZNJA")
        End If
        NazivFormeGrid = frmRobNiveM
        NasForm = "N i v e l a c i j a   n a   m a l o"
        vTabelaP = "RobNiveM"
        NazRep = "rptRobNiveM.rpt"
        TipK = 6
        frmGridDok.ShowDialog()
    End Sub

    Private Sub mnuPrijemnice_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPrijemnice.Click

        If TipObjekta <> 4 Then
            MsgBox("Promenite objekat ovo je MATERIJAL", , "PAZNJA")
        End If
        NazivFormeGrid = frmRobPrijemnice
        NasForm = "P r i j e m n i c e"
        vTabelaP = "RobPrijemnice"
        NazRep = "rptRobPrijemnice.rpt"
        TipK = 0
        frmGridDok.ShowDialog()

    End Sub

    ''' <summary>
    ''' The same frmRobRealNab dialog serves two menu items; TipK 0 here and TipK 1 in the next
    ''' handler is the only difference between them.
    ''' </summary>
    Private Sub RealizacijaPoKupciIArtikluToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RealizacijaPoKupciIArtikluToolStripMenuItem.Click

        TipK = 0
        frmRobRealNab.ShowDialog()


    End Sub

    Private Sub NabavkaPoDobavljacuIArtikluToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NabavkaPoDobavljacuIArtikluToolStripMenuItem.Click

        TipK = 1
        frmRobRealNab.ShowDialog()


    End Sub

    Private Sub mnuUIR_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)

        frmRobPDVi.ShowDialog()

    End Sub

    Private Sub mnuUUR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuUUR.Click

        frmRobPDVu.ShowDialog()

    End Sub

    Private Sub mnuLUR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuLUR.Click

        ' frmRobKnjigaL lists whichever table vTabelaP names. Other handlers below point it at
        ' RobKnjigaPR and RobZRU.
        vTabelaP = "RobPDVu"
        frmRobKnjigaL.ShowDialog()

    End Sub

    Private Sub mnuLDPU_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        frmRobLDPU.ShowDialog()

    End Sub

    Private Sub mnuOUR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuOUR.Click

        frmRobPDVoKur.ShowDialog()
        ' After the modal dialog returns, the item is selected again and its parent drop-downs are
        ' reopened, so the user lands back at the same place in the menu.
        mnuOUR.Select()
        mnuPDV.ShowDropDown()
        KnjigaUlaznihRacunaToolStripMenuItem.ShowDropDown()

    End Sub

    Private Sub mnuKnjigaIR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuKnjigaIR.Click

        ' frmMatSif is shared by both book items; only the table name in vTabelaP differs
        ' (RobPDVKir here, RobPDVKur in the next handler).
        vTabelaP = "RobPDVKir"
        frmMatSif.ShowDialog()

    End Sub

    Private Sub mnuKnjigaUR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuKnjigaUR.Click

        vTabelaP = "RobPDVKur"
        frmMatSif.ShowDialog()

    End Sub

    Private Sub mnuUnos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuUnos.Click

        frmRobKnjigaP.ShowDialog()

    End Sub

    Private Sub mnuLista_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuLista.Click

        vTabelaP = "RobKnjigaPR"
        frmRobKnjigaL.ShowDialog()

    End Sub

    Private Sub mnuObrada_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub mnuKnjigaPIR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuKnjigaPIR.Click

        ' frmRobKnjigaK prints the table named by vTabelaP.
        vTabelaP = "RobKnjigaOPR"
        frmRobKnjigaK.ShowDialog()

    End Sub

    Private Sub mnuUnosZiroR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuUnosZiroR.Click

        frmRobZRU.ShowDialog()

    End Sub

    Private Sub mnuListanjeZiroR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuListanjeZiroR.Click

        vTabelaP = "RobZRU"
        frmRobKnjigaL.ShowDialog()

    End Sub

    Private Sub mnuObradaZiroR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuObradaZiroR.Click

        frmRobZRO.ShowDialog()

    End Sub

    Private Sub mnuKnjigaZiroR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuKnjigaZiroR.Click

        frmRobZRK.ShowDialog()

    End Sub

    Private Sub UnosenjeLDPU_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UnosenjeLDPU.Click

        NazivFormeGrid = frmRobLDPU
        NasForm = "L D P U"
        vTabelaP = "RobLDPU"
        NazRep = "rptRobLDPU.rpt"
        TipK = 6
        frmGridDok.ShowDialog()

    End Sub

    Private Sub mnuTrebovanje_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuTrebovanje.Click

        If TipObjekta <> 4 Then
            MsgBox("Promenite objekat ovo je MATERIJAL", , "PAZNJA")
        End If
        NazivFormeGrid = frmRobTrebovanja
        NasForm = "T r e b o v a n j e"
        vTabelaP = "RobTrebovanja"
        NazRep = "rptRobTrebovanja"
        TipK = 6
        frmGridDok.ShowDialog()

    End Sub

    Private Sub mnuAvansniRacun_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAvansniRacun.Click

        NazivFormeGrid = frmRobAvans
        NasForm = "A v a n s n i  r a c u n"
        vTabelaP = "RobAvans"
        NazRep = "rptrobavans.rpt"
        TipK = 0
        frmGridDok.ShowDialog()

    End Sub

    Private Sub munPredRac_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles munPredRac.Click

        NazivFormeGrid = frmRobPredRac
        NasForm = "P r e d  r a c u n"
        vTabelaP = "RobPredRac"
        NazRep = "rptrobpredrac.rpt"
        TipK = 0
        frmGridDok.ShowDialog()
    End Sub

    Private Sub mnuPreuzimanje_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPreuzimanje.Click

        frmRobLDPo.ShowDialog()

    End Sub

    Private Sub UnosenjeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UnosenjeToolStripMenuItem.Click

        NazivFormeGrid = frmRobPopis
        NasForm = "P o p i s"
        vTabelaP = "RobPopis"
        NazRep = "rptRobPopis.rpt"
        TipK = 6
        frmGridDok.ShowDialog()

    End Sub

    Private Sub mnuPopisObrada_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPopisObrada.Click

        frmRobPopisO.ShowDialog()

    End Sub

    Private Sub INTERNETToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles INTERNETToolStripMenuItem.Click
        Me.Close()
    End Sub

    Private Sub KALENDARToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KALENDARToolStripMenuItem.Click
        frmKalendar.ShowDialog()
    End Sub

    Private Sub mnuPopisStampaKonacnog_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPopisStampaKonacnog.Click

        ' Final inventory printing uses RobPopisKon with DugmeUGridu True. Blank-sheet printing
        ' below uses RobPopis with DugmeUGridu False. The work-order print uses the same True/True
        ' pair as this one.
        StampaIzGrida = True
        DugmeUGridu = True
        vTabelaP = "RobPopisKon"
        frmRobStampaDok.ShowDialog()

    End Sub

    Private Sub mnuPopisStampaPraznih_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPopisStampaPraznih.Click

        StampaIzGrida = True
        DugmeUGridu = False
        vTabelaP = "RobPopis"
        frmRobStampaDok.ShowDialog()

    End Sub

    Private Sub mnuNORMATIV_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNORMATIV.Click

        frmRobNormativ.ShowDialog()

    End Sub

    Private Sub mnuLansiranje_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuLansiranje.Click

        ' Unlike the grid items, this one sets no shared values before opening frmRobLanRadnogN;
        ' only the TipObjekta warning runs first.
        If TipObjekta <> 2 Then
            MsgBox("Promenite objekat ovo je PROIZVODNJA", , "PAZNJA")
        End If
        frmRobLanRadnogN.ShowDialog()

    End Sub

    Private Sub mnuRadniNStampanje_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuRadniNStampanje.Click

        StampaIzGrida = True
        DugmeUGridu = True
        vTabelaP = "RobRadniNalog"
        frmRobStampaDok.ShowDialog()

    End Sub

    ''' <summary>
    ''' Copies last year's per-article balances into the current year as one opening document. Each
    ''' new row is saved at once and then passed to the price routines.
    ''' </summary>
    Private Sub PrenosGodineToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
       Handles PrenosGodineToolStripMenuItem.Click
        ' DefaultButton2 makes No the default, so pressing Enter cancels the transfer.
        If MsgBox("Zelite   li    prenos    POCETNOG    STANJA?      ", _
            MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "POCETNO STANJE NE MENJA CENE U LAGER LISTI") = MsgBoxResult.No Then
            Exit Sub
        End If
        Dim BazaProslo As String
        ' The previous year's file is named from the year. For Godina N the path is
        ' strDIR\EVRILIX(N-1).mdb. A missing file stops the transfer before any connection is touched.
        Dim GodinaProslo As Integer = Godina - 1
        BazaProslo = strDIR & "\EVRILIX" & GodinaProslo & ".mdb"
        If Not System.IO.File.Exists(BazaProslo) Then
            MsgBox("Ne posotoji baza podataka za PRETHODNU godinu !", MsgBoxStyle.Information, _
                   "Obavestenje")
            Exit Sub
        End If
        ' TebelaPodatakaP holds the previous year's balances. TebelaPodatakaNova receives the new
        ' document rows for the current year.
        Dim TebelaPodatakaP As New DataTable
        Dim TebelaPodatakaNova As New DataTable

        ' The shared connection is closed and putD is changed before each OtvoriBazu call. The
        ' read happens while putD names last year's file, and the writes happen only after putD
        ' names this year's file again.
        cnADONet1.Close()
        putD = BazaProslo
        OtvoriBazu()

        ' Firma and Magacin are concatenated as numbers without quotes. The rows come back sorted
        ' by Konto and then SifArtikla, and new rows are numbered in that order.
        strSQL = "SELECT Konto, SifArtikla, Sifarnik, Ulaz, Izlaz, Dug, Pot FROM RobStanje " _
                      & "WHERE Firma =" & vlngSIFRA_FIRME & " AND Magacin = " & vlngSIFRA_RAC _
                       & " ORDER BY Konto, SifArtikla"

        ' CitajTabeluM fills TebelaPodatakaP and sets BrojRedovaWM and RedWM. The loop below uses
        ' BrojRedovaWM as its row count, so no other read may run in between.
        CitajTabeluM(TebelaPodatakaP, strSQL, " ")
        Dim Broj As Integer = BrojRedovaWM
        Dim RedMesta As DataRow = RedWM
        cnADONet1.Close()
        BazaProslo = strDIR & "\EVRILIX" & Godina & ".mdb"
        putD = BazaProslo
        OtvoriBazu()

        NazivForme = Me
        ' Material objects (TipObjekta 4) write to RobOstM; every other type writes to RobOst. The
        ' chosen name is also stored in each row's NazivTabele column.
        Dim NazZaNajveci As String = "RobOst"
        If TipObjekta = 4 Then
            NazZaNajveci = "RobOstM"
        End If
        ' PredlozenBroj is passed to NajveciRB, and the query and every new row use it afterwards
        ' as the opening document's number.
        Najveca(NazZaNajveci, vlngSIFRA_RAC)
        NajveciRB(NazZaNajveci, vlngSIFRA_RAC, PredlozenBroj)

        ' The query selects rows that already carry the proposed document number.
        ' TebelaPodatakaNova.NewRow therefore takes its columns from that table's structure.
        Dim SqlNovi As String = "SELECT * FROM " & NazZaNajveci & " WHERE Firma =" & vlngSIFRA_FIRME _
               & " AND Magacin = " & vlngSIFRA_RAC & " AND BrojDokumenta = " & PredlozenBroj & ""


        CitajTabelu1(TebelaPodatakaNova, SqlNovi, " ")
        Broj = BrojRedovaW1
        ' RedWM is reassigned on each pass. It must stay on the current source row until
        ' NapuniCenu finishes, because NapuniCenu reads Sifarnik from it.
        For i As Integer = 0 To BrojRedovaWM - 1
            RedWM = TebelaPodatakaP.Rows(i)
            ' A row is skipped only when both its quantities and its values balance. A row with
            ' Ulaz equal to Izlaz but Dug different from Pot is still copied with zero quantity.
            If RedWM("Dug") = RedWM("Pot") And RedWM("Ulaz") = RedWM("Izlaz") Then Continue For
            RedW1 = TebelaPodatakaNova.NewRow

            With RedW1

                .Item("Firma") = vlngSIFRA_FIRME
                .Item("Magacin") = vlngSIFRA_RAC
                .Item("BrojDokumenta") = PredlozenBroj
                .Item("BrojDokDrugi") = "  "
                ' NajRB is incremented before it is assigned, so successive rows get consecutive
                ' RB values that start one above the value NajRB held before the loop.
                NajRB = NajRB + 1
                .Item("RB") = NajRB
                ' For Godina 2024 the string is "01/01/2024", which parses to the first of January
                ' whether the culture reads day-first or month-first.
                .Item("DatDokumenta") = DateValue("01/01/" & Godina)
                .Item("Konto") = RedWM("Konto")
                .Item("Vd") = 1
                .Item("Nalog") = 1
                .Item("Vp") = 1
                .Item("SifKomitenta") = 0
                .Item("IndPor") = 0
                .Item("SifArtikla") = RedWM("SifArtikla")
                ' Only net amounts are carried over. For example, Ulaz 10 and Izlaz 4 become Ulaz
                ' 6 with Izlaz 0, and Dug 1000 and Pot 400 become Dug 600 with Pot 0.
                .Item("Ulaz") = (RedWM("Ulaz") - RedWM("Izlaz"))
                .Item("Izlaz") = 0
                .Item("Dug") = (RedWM("Dug") - RedWM("Pot"))
                .Item("Pot") = 0
                ' The price is net value over net quantity; in the example above, 600 / 6 = 100. A
                ' zero net quantity gives Cena 0 and avoids division by zero, even when Dug is not
                ' zero.
                If RedW1("Ulaz") = 0 Then
                    .Item("Cena") = 0
                Else
                    Dim PaziCenu As Decimal = RedW1("Dug") / RedW1("Ulaz")
                    .Item("Cena") = PaziCenu
                End If

                .Item("Tb") = 0
                .Item("SifraPoreza1") = 0
                .Item("Por1") = 0
                .Item("Por1Iznos") = 0
                .Item("SifraPoreza2") = 0
                .Item("Por2") = 0
                .Item("Por2Iznos") = 0
                .Item("SifraPoreza3") = 0
                .Item("Por3") = 0
                .Item("Por3Iznos") = 0
                .Item("SifraPoreza4") = 0
                .Item("Por4") = 0
                .Item("Por4Iznos") = 0
                .Item("BrutoVrednost") = 0
                .Item("Indik") = 0
                .Item("NazivTabele") = NazZaNajveci
                .Item("Sifarnik") = RedWM("Sifarnik")
                .Item("DatumS") = Now
                .Item("Korisnik") = vstrKORISNIK

            End With
            TebelaPodatakaNova.Rows.Add(RedW1)
            ' Update runs after every Add, so each row is written as soon as it is built. Rows
            ' saved before a failure stay in the current year's table.
            myAdapter1.Update(TebelaPodatakaNova)

            ' NapuniCenu takes Magacin and Konto from PaziMag and PaziKonto rather than from
            ' RedW1, so both must be set before it is called.
            PaziMag = vlngSIFRA_RAC
            KojiMag = 0 '0 na kraju kaze da se brise stara cena za sve magacine za ovaj dokument
            PaziKonto = RedWM("Konto")
            NapuniCenu()

            ' The price record c is filled first and then read and added. This order runs once per
            ' transferred row.
            CitajCenu()
            DodajCenu()
        Next
        MsgBox("Prenos je zavrsen.", MsgBoxStyle.Information, "Obavestenje")
    End Sub
    ''' <summary>
    ''' Copies the new row in RedW1 into the shared price record c, using the warehouse and account
    ''' left in PaziMag and PaziKonto. It writes a fixed date literal into DatVeliko and zeroes the
    ''' margin and tax-related fields.
    ''' </summary>
    Private Sub NapuniCenu()
        With RedW1
            c.Firma = .Item("Firma")
            c.Magacin = PaziMag
            c.Konto = PaziKonto
            c.SifArtikla = .Item("SifArtikla")
            c.DatVeliko = #1/1/2001#
            c.CenaVeliko = .Item("Cena")
            c.MarzaVeliko = 0
            c.Ztv = 0
            c.Ulaz = .Item("Ulaz")
            c.Izlaz = .Item("Izlaz")
            c.Dug = .Item("Dug")
            c.Pot = .Item("Pot")
            c.Postoji = True
            c.NabCena = 0
            c.Bpos = 0
            c.Imar = 0
            c.Omar = 0
            c.MarzaIznos = 0
            ' Sifarnik comes from the source row RedWM, not from RedW1. The two hold the same
            ' value because the transfer copied it across.
            c.Sifarnik = RedWM("Sifarnik")
            c.Korisnik = vstrKORISNIK
        End With

    End Sub

    Private Sub mnuPazarProd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPazarProd.Click

        If TipObjekta <> 1 And TipObjekta <> 3 Then
            MsgBox("Promenite objekat ovo je MALOPRODAJA", , "PAZNJA")
        End If
        NazivFormeGrid = frmRobPazarProd
        NasForm = "P a z a r"
        vTabelaP = "RobPazarProd"
        NazRep = "rptRobPazarProd.rpt"
        TipK = 6
        frmGridDok.ShowDialog()

    End Sub

    Private Sub mnuAvansnaUsluga_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAvansnaUsluga.Click

        If TipObjekta <> 9 Then
            MsgBox("Promenite objekat ovo je USLUGA", , "PAZNJA")
        End If
        NazivFormeGrid = frmRobAvansUsluga
        NasForm = "A v a n s n a   u s l u g a"
        vTabelaP = "RobAvansUsluga"
        NazRep = "rptRobAvansUsluga.rpt"
        TipK = 0
        frmGridDok.ShowDialog()

    End Sub

    ''' <summary>
    ''' This handler is Public, and ToolStripButton3 also calls it. It warns unless TipObjekta is 0
    ''' or 2.
    ''' </summary>
    Public Sub mnuInterniRacun_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuInterniRacun.Click


        If TipObjekta <> 0 And TipObjekta <> 2 Then
            MsgBox("Promenite objekat ovo je veleprodaja", , "PAZNJA")
        End If
        NazivFormeGrid = frmRobIntRac
        NasForm = "I N T E R N I   R A C U N"
        vTabelaP = "RobIRac"
        NazRep = "rptRobIRac.rpt"
        TipK = 4
        frmGridDok.ShowDialog()

    End Sub

    Private Sub mnuRobMedj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuRobMedj.Click

        NazivFormeGrid = frmRobMedj
        NasForm = "M  e  d  j  u  l  a  g  e  r"
        vTabelaP = "RobMedj"
        NazRep = "rptRobMedj.rpt"
        TipK = 1
        frmGridDok.ShowDialog()

    End Sub

    Private Sub mnuFakturaUsluga_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFakturaUsluga.Click

        If TipObjekta <> 9 Then
            MsgBox("Promenite objekat ovo je USLUGA", , "PAZNJA")
        End If
        NazivFormeGrid = frmRobFakUsluga
        NasForm = "F a k t u r a  u s l u g a"
        vTabelaP = "RobFakUsluga"
        NazRep = "rptrobfakusluga.rpt"
        TipK = 0
        frmGridDok.ShowDialog()

    End Sub

    Private Sub mnuPazarKomision_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPazarKomision.Click
        ' The type test here matches the retail items (types 1 and 3), while the message text
        ' differs from theirs.
        If TipObjekta <> 1 And TipObjekta <> 3 Then
            MsgBox("Promenite objekat ovo je USLUGA", , "PAZNJA")
        End If
        NazivFormeGrid = frmRobPazar
        NasForm = "P a z a r"
        vTabelaP = "RobPazar"
        NazRep = "rptRobPazar.rpt"
        TipK = 0
        frmGridDok.ShowDialog()

    End Sub

    Private Sub mnuOstaloMaterijal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuOstaloMaterijal.Click

        If TipObjekta <> 4 Then
            MsgBox("Promenite objekat ovo je MATERIJAL", , "PAZNJA")
        End If
        NazivFormeGrid = frmRobOstaloM
        NasForm = "O s t a l o"
        vTabelaP = "RobOstM"
        NazRep = "rptRobOstaloM.rpt"
        TipK = 6
        frmGridDok.ShowDialog()

    End Sub

    Private Sub mnuIzpMaterijal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuIzpMaterijal.Click

        If TipObjekta <> 2 Then
            MsgBox("Promenite objekat ovo je PROIZVODNJA", , "PAZNJA")
        End If
        NazivFormeGrid = frmRobIZP
        NasForm = "I Z P"
        vTabelaP = "RobIZP"
        NazRep = "rptRobIZP.rpt"
        TipK = 5
        frmGridDok.ShowDialog()

    End Sub

    Private Sub mnuLagerLista2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuLagerLista2.Click

        frmRobLagerL.ShowDialog()

    End Sub

    Private Sub mnuSlaganjeSaSintetikom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSlaganjeSaSintetikom.Click

        ' StanjeK is set to 3 before frmFASintetika opens; no other handler in this file assigns
        ' it.
        StanjeK = 3
        frmFASintetika.ShowDialog()

    End Sub

    Private Sub RekonstrukcijaLagerListeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RekonstrukcijaLagerListeToolStripMenuItem.Click

        frmRobLagerRekonstrukcija.ShowDialog()
    End Sub

    Private Sub mnuMagOstalo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuMagOstalo.Click

        NazivFormeGrid = frmMagOst
        NasForm = "O s t a l o"
        vTabelaP = "MagOst"
        NazRep = "rptMagOst.rpt"
        TipK = 6
        frmGridDok.ShowDialog()

    End Sub

    Private Sub mnuKarticaMag_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuKarticaMag.Click

        frmMagKartica.ShowDialog()

    End Sub

    Private Sub mnuKomision_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuKomision.Click

        If TipObjekta <> 3 Then
            MsgBox("Promenite objekat ovo je KOMISION", , "PAZNJA")
        End If
        NazivFormeGrid = frmRobKalMKom
        NasForm = "Prijemni evidencion list"
        vTabelaP = "RobKalMKom"
        NazRep = "rptRobKalMKom.rpt"
        TipK = 0
        frmGridDok.ShowDialog()

    End Sub

    Private Sub mnuObradaMag_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuObradaMag.Click

        frmMagObrada.ShowDialog()

    End Sub

    Private Sub mnuStanjeMag_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuStanjeMag.Click

        frmMagStanjeSif.ShowDialog()

    End Sub


    Private Sub mnuUlazniTroskovi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuUlazniTroskovi.Click

        If TipObjekta <> 9 Then
            MsgBox("Promenite objekat ovo je USLUGA-TROSKOVI", , "PAZNJA")
        End If
        NazivFormeGrid = frmRobTros
        NasForm = "U l a z n i   t r o s k o v i"
        vTabelaP = "RobTros"
        NazRep = "rptRobTros.rpt"
        TipK = 0
        frmGridDok.ShowDialog()

    End Sub

    ''' <summary>
    ''' The toolbar buttons pass their own sender and arguments on to the menu handlers. Each button
    ''' therefore runs exactly the same checks and shared-value setup as its menu item.
    ''' </summary>
    Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click
        mnuFaktura_Click(sender, e)
    End Sub

    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        mnuKalv_Click(sender, e)
    End Sub

    Private Sub ToolStripButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton3.Click
        mnuInterniRacun_Click(sender, e)
    End Sub

    Private Sub ToolStripButton5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton5.Click
        mnuKalm_Click(sender, e)
    End Sub


    ''' <summary>
    ''' The label opens the same calendar dialog as the KALENDAR menu item.
    ''' </summary>
    Private Sub Label1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label1.Click
        frmKalendar.ShowDialog()
    End Sub

    Private Sub Label2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label2.Click
        fNalog.ShowDialog()
    End Sub



    Private Sub ToolStripButton7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton7.Click
        frmRobKarticaSif.ShowDialog()
    End Sub

    Private Sub ToolStripButton8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton8.Click
        frmRobStanjeSif.ShowDialog()
    End Sub

End Class
