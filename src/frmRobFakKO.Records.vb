' Handles the line items of a goods document in myTable1 and keeps warehouse stock in step with
' every change. PrikaziZapis puts Red1 on the form, Racun derives amounts into lb12, and
' UpisiZapis copies the form back into Red1. Before each write, NapuniCenu fills c and
' IzmenaLagera is called with "-" to remove an old row's effect on stock and with "+" to apply a
' new one. FizickiUpis is then tried up to ten times before those stock changes are reversed, and
' after every such call the form closes when Ispravno is false.
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Partial Public Class frmRobFakKO
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Displays Red1. Outside edit mode the header boxes are refreshed as well. q = 0 loads the
    ''' item fields, and any other q empties them and sets StaraKolicina to 0. On an exception
    ''' vIspravkaGrid is turned off, the message is shown and the form closes, yet LabelRK and
    ''' NalogGrid after the Try still run.
    ''' </summary>
    Private Sub PrikaziZapis(ByVal q As Integer)
        If Not vbooPostoji Then Exit Sub
        Try

            Dim Red As DataRow
            Red = Red1
            Proknjizen = Red("Proknjizen")
            'PAZI OVO JE ZA URAC JER NEMA ZAGLAVLJE 
            If Not vbooIspravka Then
                ' dd, mm and gg from danmesgod feed T4 to T6, while DatKal1 keeps the whole date
                ' that UpisiZapis saves through DateValue.
                danmesgod(Red("DatDokumenta"), dd, mm, gg)
                DatKal1 = Red("DatDokumenta")
                T4.Text = dd : T5.Text = mm : T6.Text = gg
                T3.Text = Red("BrojDokDrugi").ToString
                T8.Text = Red("Vd")
                ' Every lookup sets strSifra_cit, calls its Cit routine and then reads
                ' strNaziv_cit and related outputs into labels.
                strSifra_cit = T8.Text
                VdCit()
                lb4.Text = strNaziv_cit
                T9.Text = Red("Nalog")
                T7.Text = Red("Vp")
                strSifra_cit = T7.Text
                VpCit()
                lb1.Text = strNaziv_cit
                lbKontoA.Text = strIndikator_cit
                T10.Text = Red("SifKomitenta")
                strSifra_cit = T10.Text
                KomitentCit()
                lb5.Text = strNaziv_cit
                T11.Text = Red("BrojOtpremnice")
                danmesgod(Red("DatumOtpremnice"), dd, mm, gg)
                DatKal2 = Red("DatumOtpremnice")
                T12.Text = dd : T13.Text = mm : T14.Text = gg
                T15.Text = Red("SifraOtpreme")
                strSifra_cit = T15.Text
                ' T15 is also looked up with KomitentCit, so lb5 is overwritten with the name for
                ' T15 and lb14 shows strMesto_cit.
                KomitentCit()
                lb5.Text = strNaziv_cit
                lb14.Text = strMesto_cit
                T16.Text = Red("Napomena")
                T17.Text = Red("NacinPlacanja")
                T18.Text = Red("Dana")
                danmesgod(Red("DatumValute"), dd, mm, gg)
                DatKal3 = Red("DatumValute")
                lb6.Text = dd & "/" & mm & "/" & gg
                T19.Text = Red("IndPor")

                T20.Text = Red("Konto")
            End If

            If q = 0 Then
                T20.Text = Red("Konto")
                ' strIndikator_cit is reset before KontoCit; its previous value from VpCit is
                ' already in lbKontoA.
                strIndikator_cit = "" : strSifra_cit = T20.Text
                KontoCit()
                lb3.Text = strNaziv_cit
                T21.Text = Red("SifArtikla")
                strSifra_cit = T21.Text
                ArtCit()
                lb9.Text = strNaziv_cit : lb10.Text = vstrJm
                lb7.Text = vintTb
                ' Tariff, price and stock are read only if ArtCit found the article. PaziMag must
                ' come from T1 first, since CitCenu copies it into c.Magacin.
                If booPostoji_cit Then
                    strSifra_cit = vintTb
                    TbCit()
                    lb8.Text = Zpp
                    PaziMag = Val(T1.Text)
                    CitCenu()
                End If
                T22.Text = Red("Kolicina")
                StaraKolicina = Val(T22.Text)
                Izgled(T22.Name, 3)
                T23.Text = Red("Cena")
                Izgled(T23.Name, 2)
                T24.Text = Red("Rabat") : T25.Text = Red("ZavisniTrosakJM")
                T26.Text = Red("AvansnaS")
                ' Slot 4 carries vSifValute, vKurs and vRacunValuta, as UpisiZapis stores them. A
                ' stored value of zero leaves the global as it was.
                If Red1("SifraPoreza4") > 0 Then vSifValute = Red1("SifraPoreza4")
                If Red1("Por4") > 0 Then vKurs = Red1("Por4")
                If Red1("Por4Iznos") > 0 Then vRacunValuta = Red1("Por4Iznos")
            Else
                T21.Text = ""
                T22.Text = ""
                T23.Text = ""
                T24.Text = ""
                T25.Text = ""
                T26.Text = ""
                StaraKolicina = 0
            End If

            Red = Nothing

        Catch ex As Exception
            vIspravkaGrid = False
            MessageBox.Show(ex.Message, "GRESKA", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button3)
            Me.Close()
        Finally
        End Try
        LabelRK.Text = BrojRedova
        NalogGrid()
    End Sub
    ''' <summary>
    ''' Line amounts from T22 × T23, less the T24 and T25 percentages, with tax from pp(1) to pp(4),
    ''' each rounded to two decimals by Format. Example: 8 × 25.00 = BFV 200.00; T24 = 5 gives Rabat
    ''' 10.00 and NFV 190.00; T25 = 0 leaves Rabat2 0. Outside MP with pp(1) = 10 and the others 0,
    ''' IznosP1 is 19.00 and VBP is 209.00.
    ''' </summary>
    Private Sub Racun()
        Taksa = 0.0#
        NFV = 0.0#
        BFV = 0.0#
        Porezi = 0.0#
        Rabat = 0.0#
        Rabat2 = 0.0#
        IznosP1 = 0.0#
        IznosP2 = 0.0#
        IznosP3 = 0.0#
        IznosP4 = 0.0#
        VBP = 0.0#
        VpCena = 0.0#
        RadnaCena = Val(T23.Text)
        BFV = Format(Val(T22.Text) * RadnaCena, "0.00")
        Rabat = Format(BFV * Val(T24.Text) / 100.0#, "0.00")
        NFV = BFV - Rabat
        Rabat2 = Format(NFV * Val(T25.Text) / 100.0#, "0.00")
        NFV = NFV - Rabat2

        ' In MP mode with the firm's flag not "NE", NFV is divided back out of the amount: with
        ' the rates summing to 10, 190.00 / 110 × 100 gives 172.73, and pp(1) = 10 gives IznosP1
        ' 17.27.
        If vRacInd1 = "MP" Then
            If vstrPDV_FIRME = "NE" Then

            Else
                NFV = Format(NFV / (100 + (pp(1) + pp(2) + pp(3) + pp(4))) * 100, "0.00")
            End If

        End If

        IznosP1 = Format(NFV * pp(1) / 100.0#, "0.00")
        IznosP2 = Format(NFV * pp(2) / 100.0#, "0.00")
        IznosP3 = Format(NFV * pp(3) / 100.0#, "0.00")

        IznosP4 = Format(NFV * pp(4) / 100.0#, "0.00")
        Porezi = IznosP1 + IznosP2 + IznosP3 + IznosP4

        ' T19 = 1, a firm flag of "NE" or a client flag of "OS" clears every tax amount after it
        ' was computed, so in MP mode NFV below equals the whole discounted amount.
        If (Val(T19.Text) = 1 Or vstrPDV_FIRME = "NE" Or vstrPDV_KOMITENTA = "OS") Then
            Porezi = 0 : IznosP1 = 0 : IznosP2 = 0 : IznosP3 = 0 : IznosP4 = 0
        End If

        ' For MP the gross is the entered amount less the discounts, and the net is gross minus taxes.
        If vRacInd1 = "MP" Then
            ' In the MP example VBP = 200.00 - 10.00 - 0 = 190.00 and NFV = 190.00 - 17.27 =
            ' 172.73.
            VBP = BFV - Rabat - Rabat2
            NFV = VBP - Porezi
        Else
            VBP = BFV - Rabat - Rabat2 + Porezi


        End If


        ' lb12 carries the result into UpisiZapis, which saves Val(lb12.Text) as BrutoVrednost.
        lb12.Text = VBP
    End Sub
    ''' <summary>
    ''' Refuses posted documents and edit-mode saves of documents not yet stored. After UpisiZapis,
    ''' focus goes to IdiNaTxt, and in new-entry mode the line fields are cleared.
    ''' </summary>
    Private Sub UPISI()


        If Proknjizen Then
            MessageBox.Show("Ovaj dokument je proknjizen u glavnoj knjizi, ne mozete ga menjati!", "UPOZORENJE", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button3)
            vintIndexTB.Focus()
            Exit Sub
        End If
        If vbooIspravka And Not vbooPostoji Then MsgBox("Promenite MOD F5/F6 !", MsgBoxStyle.Information, "Upisivanje stavke") : Exit Sub


        UpisiZapis()
        PosTxt.Enabled = False
        IdiNaTxt.Enabled = True
        IdiNaTxt.Focus()
        If Not vbooIspravka Then BrisiFormu(21) : lb9.Text = "" : lb10.Text = ""

    End Sub
    ''' <summary>
    ''' Edit mode first reverses the old row's stock: NapuniCenu reads Red1 before the overwrite,
    ''' using KontoStari, and c_Stari keeps that state. After the row is filled, c is rebuilt from
    ''' the new values, applied with "+" and kept in c_Novi.
    ''' </summary>
    Private Sub UpisiZapis()
        Dim Red As DataRow
        If Not vbooPostoji Then
            ' While the document is not stored and T2 still holds PredlozenBroj, Najveca is called
            ' here and again before each write attempt.
            If PredlozenBroj = Val(T2.Text) Then Najveca(vTabela, Magacin)
        End If
        If vbooIspravka Then
            PaziMag = Val(T1.Text)
            KojiMag = 0
            PaziKonto = KontoStari
            NapuniCenu()
            IzmenaLagera("-")
            If Not Ispravno Then Me.Close() : Exit Sub


            c_Stari = c
        End If

        ' Only a new item gets a new row. An edited Red1 keeps its Firma, Magacin, BrojDokumenta
        ' and RB.
        If Not vbooIspravka Then Red1 = myTable1.NewRow()
        Red = Red1
        'ispravka
        If Not vbooIspravka Then
            Red("Firma") = vlngSIFRA_FIRME : Red("Magacin") = Val(T1.Text) : Red("BrojDokumenta") = Val(T2.Text)
            NajveciRB(vTabela, Magacin, Val(T2.Text))

            Red("RB") = NajRB
            cmdIspravka.Enabled = True
            cmdStampa.Enabled = True
            StampajDokumentToolStripMenuItem.Enabled = True
            IspraviDokumentToolStripMenuItem.Enabled = True
        End If


        Red("DatDokumenta") = DateValue(DatKal1)
        Red("BrojDokDrugi") = T3.Text & " "
        Red("Konto") = T20.Text
        ' Later edits and deletes reverse stock under KontoStari, so it must match the account
        ' just saved.
        KontoStari = Red1("Konto")
        Konto = Red1("Konto")
        Red("Vd") = Val(T8.Text)
        Red("Nalog") = Val(T9.Text)
        Red("Vp") = Val(T7.Text)
        Red("SifKomitenta") = Val(T10.Text)
        Red("BrojOtpremnice") = T11.Text & ""
        Red("DatumOtpremnice") = DateValue(DatKal2)

        Red("SifraOtpreme") = T15.Text
        Red("Napomena") = T16.Text & ""
        Red("NacinPlacanja") = T17.Text & ""
        Red("Dana") = Val(T18.Text)
        Red("DatumValute") = DateValue(DatKal3)
        Red("IndPor") = Val(T19.Text)
        Red("Sifarnik") = vlngSifarnik

        Red("SifArtikla") = T21.Text
        ' CType to Decimal throws if T22 or T23 is empty or not numeric, while Val elsewhere
        ' yields 0.
        Red("Kolicina") = CType(T22.Text, Decimal)
        Red("Cena") = CType(T23.Text, Decimal)
        Red("VPVrednost") = BFV
        Red("Rabat") = CType(Val(T24.Text), Decimal) : Red("RabatIznos") = Rabat
        Red("ZavisniTrosakJM") = Val(T25.Text) : Red("ZavisniTrosakIznos") = Rabat2
        Red("NetoVrednost") = CType(NFV, Decimal)

        Red("Tb") = Val(lb7.Text)
        Red("SifraPoreza1") = Val(po(1)) : Red("Por1") = Val(pp(1)) : Red("Por1Iznos") = IznosP1
        Red("SifraPoreza2") = po(2) : Red("Por2") = pp(2) : Red("Por2Iznos") = IznosP2
        Red("SifraPoreza3") = po(3) : Red("Por3") = pp(3) : Red("Por3Iznos") = IznosP3

        ' Slot 4 stores vSifValute, vKurs and vRacunValuta instead of a tax, and PrikaziZapis
        ' reads them back.
        Red("SifraPoreza4") = vSifValute : Red("Por4") = vKurs : Red("Por4Iznos") = vRacunValuta

        ' This reads the label Racun filled, so Racun must already reflect the current values.
        Red("BrutoVrednost") = CType(Val(lb12.Text), Decimal)

        Red("DanaP") = 0
        Red("AvansnaS") = Val(T26.Text)
        Red("NabavnaCena") = vCenaNabavna
        Red("DatumS") = Now
        Red("Korisnik") = vstrKORISNIK
        Red("NazivTabele") = vTabela
        Red("KontoA") = lbKontoA.Text
        Red("Proknjizen") = False

        Red = Nothing
        PaziMag = Val(T1.Text)
        KojiMag = 0
        PaziKonto = Konto
        NapuniCenu()
        IzmenaLagera("+")

        If Not Ispravno Then Me.Close() : Exit Sub
        c_Novi = c
        If Not vbooIspravka Then
            ' The row is added only after IzmenaLagera succeeded, and the counters then point at
            ' it.
            myTable1.Rows.Add(Red1) : BrojRedova = BrojRedova + 1
            TekuciRed = TekuciRed + 1

        End If
        ' Up to ten attempts while FizickiUpis leaves Greska set, so Gre = 10 afterwards means the
        ' write failed.
        Gre = 0
        Do
            If Not vbooIspravka Then
                If Not vbooPostoji Then
                    If PredlozenBroj = Val(T2.Text) Then
                        Najveca(vTabela, Magacin)
                        Red1("BrojDokumenta") = Val(T2.Text)
                    End If
                End If
            End If


            FizickiUpis(myTable1)
            If Not Ispravno Then Me.Close() : Exit Sub

            Gre = Gre + 1
            If Gre = 10 Then Exit Do
        Loop While Greska
        ' The undo runs in reverse order: edit mode first puts back the old row's stock from
        ' c_Stari with "+", then c_Novi is removed with "-". Ispravno is then set false and the
        ' form closes.
        If Gre = 10 Then

            If vbooIspravka Then
                c = c_Stari : IzmenaLagera("+") : If Not Ispravno Then Me.Close()
            End If

            c = c_Novi
            IzmenaLagera("-")
            If Not Ispravno Then Me.Close()
            MessageBox.Show("Ne moze upis promena", "GRESKA", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button3)
            Ispravno = False
            Me.Close()
            Exit Sub
        End If
        LabelRK.Text = BrojRedova
        vbooPostoji = True
        If Not vbooIspravka Then T20.Text = Konto_mag
        NalogGrid()
    End Sub
    ''' <summary>
    ''' Removes the current item, only in edit mode on a stored, unposted document. Stock is lowered
    ''' by the row's values under KontoStari before Red1.Delete, and restored from c_Stari if the
    ''' write fails ten times.
    ''' </summary>
    Private Sub BrisiZapis()
        If Proknjizen Then
            MessageBox.Show("Ovaj dokument je proknjizen u glavnoj knjizi, ne mozete ga menjati!", "UPOZORENJE", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button3)
            vintIndexTB.Focus()
            Exit Sub
        End If
        If Not vbooIspravka Then MsgBox("Predjite u MOD ZA ISPRAVKU I BRISANJE. Pritisnite F6 !", MsgBoxStyle.Information, "Brisanje stavke") : Exit Sub
        If Not vbooPostoji Then MsgBox("Dokument (STAVKA) ne postoji !", MsgBoxStyle.Information, "Brisanje stavke") : Exit Sub
        'REAGS 2 -STORNO
        If Not (vbooIspravka And vbooPostoji) Then Exit Sub
        PaziMag = Val(T1.Text)
        KojiMag = 0
        PaziKonto = KontoStari
        NapuniCenu()
        IzmenaLagera("-")
        If Not Ispravno Then Me.Close() : Exit Sub


        c_Stari = c
        Red1.Delete()
        Gre = 0
        Do
            FizickiUpis(myTable1)
            If Not Ispravno Then Me.Close() : Exit Sub

            Gre = Gre + 1
            If Gre = 10 Then Exit Do
        Loop While Greska
        If Gre = 10 Then
            c = c_Stari
            IzmenaLagera("+")
            If Not Ispravno Then Me.Close()

            MessageBox.Show("Ne moze upis promena", "GRESKA", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button3)
            Ispravno = False
            Me.Close()
            Exit Sub
        End If
        BrojRedova = BrojRedova - 1
        ' With no items left, the form is reset for a new document, item commands are disabled and
        ' focus returns to T1.
        If BrojRedova = 0 Then
            BrisiFormu(2)
            Unos()
            cmdStampa.Enabled = False
            cmdIspravka.Enabled = False
            cmdNov.Enabled = False
            cmdIspravkaZaglavlja.Enabled = False
            StampajDokumentToolStripMenuItem.Enabled = False
            IspraviDokumentToolStripMenuItem.Enabled = False
            NovToolStripMenuItem.Enabled = False
            IspraviZaglavljeToolStripMenuItem.Enabled = False

            BrisiStavkuToolStripMenuItem.Enabled = False

            StojiNaTB.Enabled = False
            T1.Enabled = True
            T1.Focus()
            Exit Sub
        End If
        ' Otherwise the previous row, not below index 0, becomes Red1, KontoStari follows it and
        ' the item is shown with q = 0.
        TekuciRed = TekuciRed - 1
        If TekuciRed < 0 Then TekuciRed = 0
        Red1 = myTable1.Rows(TekuciRed)
        KontoStari = Red1("Konto")
        PrikaziZapis(0)
    End Sub
    ''' <summary>
    ''' Looks up price and stock for T21 under T20 and PaziMag, with Lager false when T26 is 1. A
    ''' zero vCena falls back to PlanskaCena, and only new entries get that price in T23.
    ''' </summary>
    Private Sub CitCenu()
        c.Firma = vlngSIFRA_FIRME : c.Magacin = PaziMag : c.Konto = T20.Text
        c.SifArtikla = T21.Text

        Lager = True : If Val(T26.Text) = 1 Then Lager = False
        CitajCenu()
        lb11.Text = vStanje

        If vCena = 0 Then vCena = PlanskaCena
        If Not vbooIspravka Then T23.Text = vCena : Izgled("T23", 2)
    End Sub
    ''' <summary>
    ''' Builds c from Red1: Izlaz is Kolicina, Ulaz is 0 and Pot is VpVrednost, or Kolicina ×
    ''' NabavnaCena rounded to two decimals under vNabavnaCena, e.g. 3 × 1.255 = 3.77. PaziMag and
    ''' PaziKonto must be set first.
    ''' </summary>
    Private Sub NapuniCenu()
        Dim Red As DataRow
        Red = Red1
        Lager = True
        If Val(Red("AvansnaS")) = 1 Then Lager = False
        c.Firma = Red("Firma") : c.Magacin = PaziMag : c.Konto = PaziKonto
        c.SifArtikla = Red("SifArtikla")
        c.DatVeliko = Red("DatDokumenta")
        c.CenaVeliko = 0
        c.MarzaVeliko = 0
        c.Ztv = 0
        c.Izlaz = Red("Kolicina")
        c.Ulaz = 0
        c.Pot = Red("VpVrednost")
        If vNabavnaCena Then
            c.Pot = Format(Red("Kolicina") * Red("NabavnaCena"), "0.00")
        End If
        c.Dug = 0
        c.NabCena = 0
        c.Bpos = 0
        c.Imar = 0
        c.Omar = 0
        c.MarzaIznos = 0
        c.Postoji = False
        c.Sifarnik = vlngSifarnik
        c.Korisnik = vstrKORISNIK

        Red = Nothing
    End Sub
    ''' <summary>
    ''' TekuciRed must be a valid row index for the selection and scroll.
    ''' </summary>
    Private Sub NalogGrid()
        DataGridView1.DataSource = myTable1
        DataGridView1.ClearSelection()
        DataGridView1.Rows(TekuciRed).Selected = True
        DataGridView1.FirstDisplayedScrollingRowIndex = TekuciRed

        KontoCit()
    End Sub
End Class
