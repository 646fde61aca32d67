' Menu, toolbar and grid handlers for the frmRob main window, most of which only open another form
' modally. Settings travel through shared variables rather than parameters. The grid-document
' commands fill NazivFormeGrid, NasForm, vTabelaP, NazRep and TipK and then open frmGridDok. Other
' commands set only TipK before opening a dialog that several menu items share, such as
' frmRobPrenosRobe or frmRobStanjeSif, so each handler assigns these values immediately before
' ShowDialog. The lager rebuild is the only handler that builds and runs SQL itself, using three
' statements in a fixed order.
Partial Public Class frmRob
    Inherits System.Windows.Forms.Form

    Private Sub AutomatskaNivelacijaToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AutomatskaNivelacijaToolStripMenuItem1.Click
        frmRobNiveAut.ShowDialog()
    End Sub

    Private Sub mnuPreuzimanjeUMaterijal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPreuzimanjeUMaterijal.Click
        frmRobRadniNKnjizi.ShowDialog()
    End Sub

    Private Sub Label3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label3.Click
        ' Starts the Windows calculator from a fixed system32 path; style 1 opens it as a normal
        ' window with focus, and Shell returns its process id.
        Dim X As Integer
        X = Shell("C:\Windows\system32\calc.exe", 1)
    End Sub

    Private Sub KaloToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KaloToolStripMenuItem.Click
        frmRobKalo.ShowDialog()
    End Sub

    Private Sub DataGridView1_CellDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellDoubleClick
        ' A double-click on the header row gives RowIndex -1, so the handler leaves before reading
        ' any cell.
        inde = 0
        inde = e.RowIndex

        If inde < 0 Then
            Exit Sub
        End If

        ' The value of the clicked row's first cell goes through SadrzajCelije into IzabranaSifra,
        ' both shared, and is passed with the current firm to ObjekatMag.
        SadrzajCelije = DataGridView1.Rows(inde).Cells(0).Value
        IzabranaSifra = SadrzajCelije
        ObjekatMag(vlngSIFRA_FIRME, IzabranaSifra)
        ' The confirmation appears only when Prijava is nonzero after ObjekatMag returns; with 0
        ' the double-click ends silently.
        If Prijava = 0 Then
            Exit Sub
        End If
        MsgBox("Objekat je promenjen ", , "PROMENA OBJEKTA")
    End Sub

    Private Sub mnuFakturaKredita_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFakturaKredita.Click
        ' Grid-document pattern: the edit form, title, table name, report file and TipK are stored
        ' in shared variables, and only then is frmGridDok shown. The other grid commands below
        ' repeat this order with their own values.
        NazivFormeGrid = frmRobFakKredit
        NasForm = "F a k t u r e   k r e d i t a"
        vTabelaP = "RobFakKredit"
        NazRep = "rptrobfakkredit.rpt"
        TipK = 0
        frmGridDok.ShowDialog()
    End Sub

    Private Sub mnuPravljenjeSpiska_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPravljenjeSpiska.Click
        frmRobKrediti.ShowDialog()
    End Sub

    Private Sub mnuStampaSpiska_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuStampaSpiska.Click
        frmRobKreditiStampa.ShowDialog()
    End Sub

    Private Sub mnuBrisanjeSpiska_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuBrisanjeSpiska.Click
        frmRobKreditBrisanje.ShowDialog()
    End Sub

    Private Sub ToolStripButton6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton6.Click
        frmRobLagerL.ShowDialog()
    End Sub

    Private Sub UnosIzlaznihRacunaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UnosIzlaznihRacunaToolStripMenuItem.Click

        NazivFormeGrid = frmRobKirFak
        NasForm = "Unosenje izlaznih racuna"
        vTabelaP = "RobKirFak"
        NazRep = "rptRobKirFak.rpt"
        ' TipK 9 is also what the lager-versus-stock command sets before frmRobStanjeSif, so a
        ' TipK value has meaning only together with the dialog it precedes.
        TipK = 9
        frmGridDok.ShowDialog()

    End Sub

    Private Sub mnuPrometPoGrupamaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPrometPoGrupamaToolStripMenuItem.Click
        frmPregledArtikala.ShowDialog()
    End Sub

    Private Sub mnuPrenetaRobaIzMagacina_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPrenetaRobaIzMagacina.Click
        ' frmRobPrenosRobe is opened from three menu items that differ only in TipK: 1 here, and 2
        ' and 3 for the two items further down.
        TipK = 1
        frmRobPrenosRobe.ShowDialog()
    End Sub

    Private Sub FaktureInostranstvoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FaktureInostranstvoToolStripMenuItem.Click
        NazivFormeGrid = frmRobFakInos
        NasForm = "F a k t u r e  u  d e v i z a m a"
        vTabelaP = "RobFakIzvoz1Z"
        NazRep = "rptrobfakInos104.rpt"
        TipK = 0
        frmGridDok.ShowDialog()
    End Sub

    Private Sub mnuFakturaNeEvid_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFakturaNeEvid.Click
        NazivFormeGrid = frmRobFakNeKupac
        NasForm = "F a k t u r e  koja se ne evidentira"
        vTabelaP = "RobFakNeKupac"
        NazRep = "rptRobFakNeKupac.rpt"
        TipK = 0
        frmGridDok.ShowDialog()
    End Sub

    Private Sub frmRob_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' CloseMinForma receives the form while it still exists; Dispose comes last, so nothing
        ' touches the form afterwards.
        CloseMinForma(Me)
        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub frmRob_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' Every resize, including minimize and maximize, passes the form to MinMaxForma.
        MinMaxForma(Me)
    End Sub

    Private Sub RazlikaLagraIStanjaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RazlikaLagraIStanjaToolStripMenuItem.Click
        ' frmRobStanjeSif serves three commands that are told apart by TipK: 9 here, and 11 and 12
        ' for the two items below.
        TipK = 9
        frmRobStanjeSif.ShowDialog()
    End Sub

    Private Sub mnuUtrosciPoMTToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuUtrosciPoMTToolStripMenuItem.Click

        TipK = 2
        frmRobPrenosRobe.ShowDialog()
    End Sub

    Private Sub UtrosciPoMestuTroskaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UtrosciPoMestuTroskaToolStripMenuItem.Click
        TipK = 3
        frmRobPrenosRobe.ShowDialog()
    End Sub

    Private Sub mnuKalkulacijaNaVelikocarinskaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuKalkulacijaNaVelikocarinskaToolStripMenuItem.Click
        frmRobKalvGen.ShowDialog()
    End Sub

    Private Sub mnuKnjiznoOdobenje_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuKnjiznoOdobenje.Click
        NazivFormeGrid = frmRobFakKO
        NasForm = "Knjizno odobrenje"
        vTabelaP = "RobFakKO"
        NazRep = "rptrobfakKO.rpt"
        TipK = 10
        frmGridDok.ShowDialog()
    End Sub

    Private Sub mnuOdjavaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuOdjavaToolStripMenuItem.Click
        TipK = 1
        ' TipK 1 is set before frmStampaOdDo opens; this is the only command in the form that
        ' opens that dialog.
        frmStampaOdDo.ShowDialog()
    End Sub

    Private Sub mnuStanjeKonto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuStanjeKonto.Click
        TipK = 11
        frmRobStanjeSif.ShowDialog()
    End Sub

    Private Sub mnuRekonstrukcijaLagera_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuRekonstrukcijaLagera.Click
        ' Rebuilds MagCene for the current firm from MagStanje, but only after the user answers
        ' Yes. Example: an article present in MagStanje but missing from MagCene is inserted by
        ' the second statement and gets its NabCena from the third, because the insert does not
        ' set that column. A MagCene row with no MagStanje match keeps the zeros written by the
        ' first statement.
        If MsgBox("Zelite li rekonstrukciju lager liste?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            Me.Cursor = Cursors.WaitCursor
            Dim gSQL As String
            ' Step one zeroes Ulaz, Izlaz, Dug and Pot on every MagCene row of the firm, so rows
            ' that are not refreshed later end at zero rather than at their old values.
            gSQL = "UPDATE MagCene " & "SET Ulaz = 0, Izlaz = 0, Dug = 0, Pot = 0 " & "WHERE MagCene.Firma = " & vlngSIFRA_FIRME
            mySelectComand.CommandText = gSQL
            mySelectComand.Connection = cnADONet1
            ' Razno receives the affected-row count of each statement in turn, so only the last
            ' count remains in it.
            Razno = mySelectComand.ExecuteNonQuery
            ' Step two copies in the MagStanje rows that have no MagCene row with the same Firma,
            ' Magacin, Konto and SifArtikla; the LEFT JOIN with MagCene.Firma Is Null selects
            ' exactly those. CenaVeliko takes MagStanje.Cena and Korisnik is set to the literal
            ' 'Nema'.
            gSQL = "INSERT INTO MagCene ( Firma, Magacin, Konto, SifArtikla, DatVeliko, CenaVeliko, Ulaz, Izlaz, Dug, Pot, Sifarnik, Korisnik )" & "SELECT MagStanje.Firma, MagStanje.Magacin, MagStanje.Konto, MagStanje.SifArtikla, MagStanje.DatVeliko, MagStanje.Cena, MagStanje.Ulaz, MagStanje.Izlaz, MagStanje.Dug, MagStanje.Pot, MagStanje.Sifarnik, 'Nema' " & " FROM MagStanje LEFT JOIN MagCene ON (MagStanje.Firma=MagCene.Firma) AND (MagStanje.Magacin=MagCene.Magacin) AND (MagStanje.Konto=MagCene.Konto) AND (MagStanje.SifArtikla=MagCene.SifArtikla)" & "WHERE MagCene.Firma is Null AND MagStanje.Firma = " & vlngSIFRA_FIRME
            mySelectComand.CommandText = gSQL
            mySelectComand.Connection = cnADONet1
            Razno = mySelectComand.ExecuteNonQuery
            ' Step three overwrites Ulaz, Izlaz, Dug, Pot and NabCena on every MagCene row matched
            ' on all four key columns, including the rows just inserted.
            gSQL = "UPDATE MagCene inner JOIN MagStanje ON (MagCene.SifArtikla=MagStanje.SifArtikla) AND (MagCene.Konto=MagStanje.Konto) AND (MagCene.Magacin=MagStanje.Magacin) AND (MagCene.Firma=MagStanje.Firma) SET  MagCene.Ulaz = MagStanje.Ulaz, MagCene.Izlaz = MagStanje.Izlaz, MagCene.Dug = MagStanje.Dug, MagCene.Pot = MagStanje.Pot, MagCene.NabCena = MagStanje.NabCena WHERE MagStanje.Firma = " & vlngSIFRA_FIRME
            mySelectComand.CommandText = gSQL
            mySelectComand.Connection = cnADONet1
            Razno = mySelectComand.ExecuteNonQuery
            ' The wait cursor set before the first statement is restored only after all three
            ' statements have run.
            Me.Cursor = Cursors.Default
            MsgBox("Zavrsena rekonstrukcija!")
        End If
    End Sub

    Private Sub OstaloToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OstaloToolStripMenuItem.Click
        ' A TipObjekta outside 0 to 2 only triggers a warning; the document list still opens
        ' afterwards.
        If TipObjekta < 0 Or TipObjekta > 2 Then
            MsgBox("Promenite objekat ovo je trgivina", , "PAZNJA")
        End If
        NazivFormeGrid = frmRobOstalo
        NasForm = "O s t a l o"
        vTabelaP = "RobOst"
        NazRep = "rptRobOstalo.rpt"
        TipK = 6
        frmGridDok.ShowDialog()
    End Sub

    Private Sub mnuGenerisanjeViskovaManjkova_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuGenerisanjeViskovaManjkova.Click
        frmRobPopisGenVisakManjak.ShowDialog()
    End Sub

    Private Sub RealizacijaPoPutnikuToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RealizacijaPoPutnikuToolStripMenuItem.Click
        ' frmRobPrePutnici is shared by two items: TipK 1 here and 2 for
        ' mnuRealizacijaPoPutnikuZbirno.
        TipK = 1
        frmRobPrePutnici.ShowDialog()
    End Sub

    Private Sub mnuRealizacijaPoPutnikuZbirno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuRealizacijaPoPutnikuZbirno.Click
        TipK = 2
        frmRobPrePutnici.ShowDialog()
    End Sub

    Private Sub ObracunPrometaRobeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ObracunPrometaRobeToolStripMenuItem.Click
        NazivFormeGrid = frmRobFakOBRACUN
        NasForm = "Obracun prometa robe"
        vTabelaP = "RobFakOBRACUN"
        NazRep = "rptrobfakOBRACUN.rpt"
        ' Uses TipK 10, the same value as the knjizno odobrenje command, each with its own form,
        ' table and report.
        TipK = 10
        frmGridDok.ShowDialog()
    End Sub

    Private Sub UnosenjeOsnovaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UnosenjeOsnovaToolStripMenuItem.Click
        frmRobFakGen.ShowDialog()

    End Sub

    Private Sub OtpremnicaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OtpremnicaToolStripMenuItem.Click
        NazivFormeGrid = frmRobOtp
        NasForm = "OTPREMNICA ROBNO"
        vTabelaP = "RobOtp"
        ' NazRep names the same report file as the obracun command above, while the form and table
        ' are RobOtp's own.
        NazRep = "rptrobfakOBRACUN.rpt"
        TipK = 0
        frmGridDok.ShowDialog()
    End Sub

    Private Sub PrazneListeIzStanjaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrazneListeIzStanjaToolStripMenuItem.Click
        TipK = 12
        frmRobStanjeSif.ShowDialog()
    End Sub

    Private Sub GenerisiToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GenerisiToolStripMenuItem.Click
        frmRobFakGenObr.ShowDialog()
    End Sub

    Private Sub mnuObradaKom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuObradaKom.Click
        frmRobObradaKom.ShowDialog()
    End Sub

    Private Sub mnuStanjeKom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuStanjeKom.Click
        frmRobStanjeKom.ShowDialog()
    End Sub

    Private Sub mnuDeklaracija_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDeklaracija.Click
        frmRobDeklaracija.ShowDialog()
    End Sub
End Class
