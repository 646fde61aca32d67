' Loads, shows, prices and saves the item rows of one ROBKalM document for the current firm,
' warehouse and document number. CitajPromene reads the rows into myTable1 and shows the header of
' the last one through PrikaziZapis, which copies Red1 into the form. Racun works forward from
' quantity, price, discount, dependent cost, margin and taxes to the unit selling price. Provera
' works backwards from an entered price to the margin percent, reusing the NFV, Zavisni and Taksa
' that Racun left. UPISI checks whether saving is allowed and calls UpisiZapis, which fills Red1,
' updates stock through IzmenaLagera and writes the table with retries.
Imports System.Data.OleDb
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Partial Public Class frmROBKalM
    Inherits System.Windows.Forms.Form


    Private Sub CitajPromene()
        ' T1 and T2 pass through Val and CInt, so non-numeric text becomes 0; ordering by RB makes
        ' the last row the item with the highest sequence number.
        gSQL = "SELECT * FROM ROBKalM WHERE Firma =" & vlngSIFRA_FIRME & " AND Magacin =" & CInt(Val(T1.Text)) & " AND BrojDokumenta =" & CInt(Val(T2.Text)) & " ORDER BY RB"
        CitajTabelu1(myTable1, gSQL, " ")
        BrojRedova = BrojRedovaW1
        ' TekuciRed points at the last row, and is -1 when nothing was read.
        TekuciRed = BrojRedova - 1
        ' No rows means a new document: Parametri prepares the form, and vbooPostoji stays False
        ' so PrikaziZapis does nothing.
        If BrojRedova < 1 Then
            Parametri()
            vbooPostoji = False
        Else
            vbooPostoji = True
            ' Rows found under the number proposed for a new document mean it is already taken, so
            ' the user is sent back to the warehouse field instead of opening the document.
            If Val(T2.Text) = PredlozenBroj Then
                MsgBox("Ovaj broj dokumenta je vec neko zauzeo  !", MsgBoxStyle.Information, "Obavestenje")
                T2.Enabled = False
                T1.Enabled = True
                T1.Focus()
                Exit Sub
            End If
            Red1 = myTable1.Rows(TekuciRed)
            KontoStari = Red1.Item("Konto")
            cmdNov.Enabled = True
            cmdIspravka.Enabled = True
            cmdStampa.Enabled = True
            ' q = 1 shows the header of the last row and leaves the item fields empty, ready for a
            ' new item.
            PrikaziZapis(1)
            StojiNaTB.Enabled = False
            IdiNaTxt.Enabled = True
            IdiNaTxt.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Header fields are refilled only outside edit mode (vbooIspravka), so editing an item keeps
    ''' the header as typed; q = 0 also loads the item fields and their lookup labels, and any other
    ''' q clears them.
    ''' </summary>
    Private Sub PrikaziZapis(ByVal q As Integer)
        If Not vbooPostoji Then Exit Sub
        Try
            With Red1
                ' Kept so that UPISI can refuse changes to a posted document.
                Proknjizen = .Item("Proknjizen")
                If Not vbooIspravka Then
                    ' The date is shown split over T4 to T6, while DatKal1 keeps the full value
                    ' that UpisiZapis turns back into a date with DateValue.
                    danmesgod(.Item("DatDokumenta"), dd, mm, gg)
                    DatKal1 = .Item("DatDokumenta")
                    T4.Text = dd
                    T5.Text = mm
                    T6.Text = gg
                    T3.Text = .Item("BrojDokDrugi").ToString
                    T8.Text = .Item("Vd")
                    ' Each lookup here takes its code in strSifra_cit and returns the name in
                    ' strNaziv_cit, so the code has to be set before every call.
                    strSifra_cit = T8.Text
                    VdCit()
                    lb4.Text = strNaziv_cit
                    T9.Text = .Item("Nalog")
                    T7.Text = .Item("Vp")
                    strSifra_cit = T7.Text
                    VpCit()
                    lb1.Text = strNaziv_cit
                    ' The indicator from VpCit is shown in lbKontoA and saved later as KontoA.
                    lbKontoA.Text = strIndikator_cit
                    T10.Text = .Item("SifKomitenta")
                    strSifra_cit = T10.Text
                    KomitentCit()
                    lb5.Text = strNaziv_cit
                    T11.Text = .Item("BrojFakture")
                    danmesgod(.Item("DatumFakture"), dd, mm, gg)
                    DatKal2 = .Item("DatumFakture")
                    T12.Text = dd
                    T13.Text = mm
                    T14.Text = gg
                    T15.Text = .Item("IznosFakture")
                    T16.Text = .Item("IznosZavTros")
                    T17.Text = .Item("IndikatorZavTros")
                    T18.Text = .Item("IndPoreza")
                    ' DatumValute may be null. The due-date fields and DatKal3 are then cleared.
                    If Not IsDBNull(.Item("DatumValute")) Then
                        danmesgod(.Item("DatumValute"), dd, mm, gg)
                        DatKal3 = .Item("DatumValute")
                        T19.Text = dd
                        T20.Text = mm
                        T21.Text = gg
                    Else
                        DatKal3 = ""
                        T19.Text = ""
                        T20.Text = ""
                        T21.Text = ""
                    End If
                    T22.Text = .Item("IndikatorCeneDob")
                    T23.Text = .Item("Konto")
                End If
                If q = 0 Then
                    T23.Text = .Item("Konto")
                    ' Cleared before the account lookup; lbKontoA already holds the value VpCit
                    ' set.
                    strIndikator_cit = ""
                    strSifra_cit = T23.Text
                    KontoCit()
                    lb3.Text = strNaziv_cit
                    T24.Text = .Item("SifArtikla")
                    strSifra_cit = T24.Text
                    ArtCit()
                    lb9.Text = strNaziv_cit
                    lb10.Text = vstrJm
                    lbl7.Text = vintTb
                    ' Tariff and price lookups run only when ArtCit found the article.
                    If booPostoji_cit Then
                        strSifra_cit = vintTb
                        TbCit()
                        lbl8.Text = Zpp
                        PaziMag = Val(T1.Text)
                        CitCenu()
                    End If
                    T25.Text = .Item("Kolicina")
                    Izgled(T25.Name, 3)
                    T26.Text = .Item("Cena")
                    T27.Text = .Item("Rabat")
                    T28.Text = .Item("ZavisniTrosakJM")
                    T29.Text = .Item("Marza")
                    T32.Text = .Item("AvansnaS")
                    T30.Text = .Item("VpCena")
                    Izgled(T30.Name, 2)
                Else
                    T24.Text = ""
                    T25.Text = ""
                    T26.Text = ""
                    T27.Text = ""
                    T28.Text = ""
                    T29.Text = ""
                    T30.Text = ""
                    T31.Text = ""
                    T32.Text = ""
                End If
            End With
        Catch exc As Exception
            ' Any exception while reading the row shows its message and closes the form.
            vIspravkaGrid = False
            MessageBox.Show(exc.Message, "GRESKA", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button3)
            Me.Close()
        Finally
        End Try
        ' These run on both paths, including after the error path has asked the form to close.
        LabelRK.Text = BrojRedova
        NalogGrid()
    End Sub
    ''' <summary>
    ''' Worked example, with Taksa 0, pp(1) = 20, other rates 0, firm PDV DA, T18 = 0 and no
    ''' dependent cost: quantity 10 at price 100 with 5% discount gives BFV 1000, dblRabat 50, NFV
    ''' 950 and IznosP1 190. A 10% margin gives dblMarza 95 and VBP 1045, and output tax of 209
    ''' brings VBP to 1254, so VpCena is 125.40.
    ''' </summary>
    Private Sub Racun()
        ' The results are form-level fields that Provera and UpisiZapis read later, so they are
        ' reset first.
        Taksa = 0
        NFV = 0
        BFV = 0
        Porezi = 0
        dblRabat = 0
        IznosP1 = 0
        IznosP2 = 0
        IznosP3 = 0
        IznosP4 = 0
        VBP = 0
        dblVpCena = 0
        NV = 0
        RadnaCena = Val(T26.Text)
        ' Each amount goes through Format with "0.00", so it is stored rounded to two decimals.
        Taksa = Format(Val(T25.Text) * vdouTaksa, "0.00")
        BFV = Format(Val(T25.Text) * RadnaCena, "0.00")
        dblRabat = Format(BFV * Val(T27.Text) / 100, "0.00")
        NFV = BFV - dblRabat
        IznosP1 = Format(NFV * pp(1) / 100, "0.00")
        IznosP2 = Format(NFV * pp(2) / 100, "0.00")
        IznosP3 = Format(NFV * pp(3) / 100, "0.00")
        IznosP4 = Format(NFV * pp(4) / 100, "0.00")
        ' For an FL partner, slot 1 is replaced by a fixed 8% of NFV. The lines below zero every
        ' input tax when the partner is NE, or when the firm is NE and the partner FL.
        If vstrPDV_KOMITENTA = "FL" Then IznosP1 = Format(NFV * 8 / 100, "0.00")
        If vstrPDV_FIRME = "DA" And vstrPDV_KOMITENTA = "NE" Then IznosP1 = 0 : IznosP2 = 0 : IznosP3 = 0 : IznosP4 = 0
        If vstrPDV_FIRME = "NE" And vstrPDV_KOMITENTA = "NE" Then IznosP1 = 0 : IznosP2 = 0 : IznosP3 = 0 : IznosP4 = 0
        If vstrPDV_FIRME = "NE" And vstrPDV_KOMITENTA = "FL" Then IznosP1 = 0 : IznosP2 = 0 : IznosP3 = 0 : IznosP4 = 0
        Porezi = IznosP1 + IznosP2 + IznosP3 + IznosP4
        Koef = 0
        Zavisni = 0
        ' Dependent cost applies only when T32 (AvansnaS) is 0. With T17 set, T18 = 0 reads T28 as
        ' a percent of NFV, otherwise as an amount per unit times quantity. With T17 = 0, invoice
        ' cost T16 is spread by its ratio to invoice amount T15: 50 / 1000 gives Koef 0.05, which
        ' is 47.50 on NFV 950 with no taxes and Taksa 0. For T7 = 13 the base leaves out the
        ' taxes.
        If Val(T32.Text) = 0 Then
            If Val(T17.Text) <> 0 Then
                If Val(T18.Text) = 0 Then
                    Zavisni = Format(NFV * Val(T28.Text) / 100, "0.00")
                Else
                    Zavisni = Format(Val(T25.Text) * Val(T28.Text), "0.00")
                End If
            Else
                ' A zero T15 leaves Zavisni at 0 instead of dividing.
                If Val(T15.Text) <> 0 Then
                    Koef = Math.Round(Val(T16.Text) / Val(T15.Text), 15, MidpointRounding.AwayFromZero)
                    If Val(T7.Text) = 13 Then
                        Zavisni = Format((NFV - Taksa) * Koef, "0.00")
                    Else
                        Zavisni = Format((NFV + Porezi - Taksa) * Koef, "0.00")
                    End If
                End If
            End If
        End If
        ' T28 now holds the computed amount, not the percent or per-unit rate it was read as.
        ' Zavisni is cleared before the branches, so when none of them assigns it, zero is
        ' carried into T28 and NV.
        T28.Text = Zavisni
        NV = NFV + Zavisni
        dblMarza = Format(NV * Val(T29.Text) / 100, "0.00")
        ' A zero margin falls back to the discount amount, and T29 is rewritten as its percent of
        ' NV: dblRabat 50 on NV 950 shows 5.26.
        If dblMarza = 0 Then
            dblMarza = dblRabat
            T29.Text = Format(dblMarza * 100 / NV, "0.00")
        End If
        ' For a firm outside VAT, or when T18 is 1, the input taxes become part of the purchase
        ' value.
        If vstrPDV_FIRME = "NE" Or Val(T18.Text) = 1 Then NV = NV + Porezi
        VBP = NV + dblMarza
        ' A nonzero PorezStopaDruga replaces all four rates with that single rate in slot 1.
        If PorezStopaDruga = 0 Then
            IznosPU1 = Format(VBP * pp(1) / 100, "0.00")
            IznosPU2 = Format(VBP * pp(2) / 100, "0.00")
            IznosPU3 = Format(VBP * pp(3) / 100, "0.00")
            IznosPU4 = Format(VBP * pp(4) / 100, "0.00")
        Else
            IznosPU1 = Format(VBP * PorezStopaDruga / 100, "0.00")
            IznosPU2 = 0
            IznosPU3 = 0
            IznosPU4 = 0
        End If
        If vstrPDV_FIRME = "NE" Then IznosPU1 = 0 : IznosPU2 = 0 : IznosPU3 = 0 : IznosPU4 = 0 : IznosP1 = 0 : IznosP2 = 0 : IznosP3 = 0 : IznosP4 = 0
        PoreziU = IznosPU1 + IznosPU2 + IznosPU3 + IznosPU4
        VBP = VBP + PoreziU
        ' Dividing by the quantity in T25 turns the total into the unit price.
        dblVpCena = Format(VBP / Val(T25.Text), "0.00")
        T30.Text = Format(dblVpCena, "0.00")
    End Sub
    ''' <summary>
    ''' Continuing Racun's example: 10 × 125.40 = 1254 is divided by 1.20, giving VBP 1045 and tax
    ''' 209. NV 1045 less NFV 950 leaves dblMarza 95, NV returns to 950, and T29 becomes 10.00.
    ''' </summary>
    Private Sub Provera()
        VpVrednost = Format(Val(T25.Text) * Val(T30.Text), "0.00")
        If vstrPDV_FIRME = "NE" Then
            IznosPU1 = 0
            IznosPU2 = 0
            IznosPU3 = 0
            IznosPU4 = 0
            ' Outside VAT, Porezi keeps Racun's value, so the input taxes that Racun added to NV
            ' are taken out of the margin again.
            GoTo Darko2
        End If
        If PorezStopaDruga = 0 Then
            VBP = Format((VpVrednost - Taksa) / ((100 + (pp(1) + pp(2) + pp(3) + pp(4))) / 100), "0.00")
            IznosPU1 = Format(VBP * pp(1) / 100, "0.00")
            IznosPU2 = Format(VBP * pp(2) / 100, "0.00")
            IznosPU3 = Format(VBP * pp(3) / 100, "0.00")
            IznosPU4 = Format(VBP * pp(4) / 100, "0.00")
            ' Porezi is zeroed on this path, so input taxes are not subtracted from the margin.
            Porezi = 0
            GoTo Darko2
        Else
            VBP = Format((VpVrednost - Taksa) / ((100 + PorezStopaDruga) / 100), "0.00")
            IznosPU1 = Format(VBP * PorezStopaDruga / 100, "0.00")
            IznosPU2 = 0
            IznosPU3 = 0
            IznosPU4 = 0
            Porezi = 0
            GoTo Darko2
        End If
Darko2:
        PoreziU = IznosPU1 + IznosPU2 + IznosPU3 + IznosPU4
        NV = VpVrednost - PoreziU - Taksa
        dblMarza = Format(NV - NFV - Zavisni - Porezi, "0.00")
        NV = NV - dblMarza
        ' The divisor NFV + Zavisni equals Racun's NV before any taxes were added.
        T29.Text = Format(dblMarza * 100 / (NFV + Zavisni), "0.00")
    End Sub
    Private Sub UPISI()
        If Proknjizen Then
            MessageBox.Show("Ovaj dokument je proknjizen u glavnoj knjizi, ne mozete ga menjati!", "UPOZORENJE", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button3)
            vintIndexTB.Focus()
            Exit Sub
        End If
        If vbooIspravka And vbooPostoji = False Then
            MsgBox("Promenite MOD F5/F6 !", MsgBoxStyle.Information, "Upisivanje stavke")
            Exit Sub
        End If
        UpisiZapis()
        PosTxt.Enabled = False
        IdiNaTxt.Enabled = True
        IdiNaTxt.Focus()
        If vbooIspravka = False Then
            ' After adding, the item fields and article labels are cleared for the next item; in
            ' edit mode they keep the saved values.
            BrisiFormu(24)
            lb9.Text = ""
            lb10.Text = ""
        End If
    End Sub
    ''' <summary>
    ''' Saves in three steps. When editing, the stored row's stock effect is undone first; then the
    ''' form is copied into Red1 and the new stock effect applied. Finally the table is written with
    ''' up to ten attempts, and both stock changes are undone if the write does not go through.
    ''' </summary>
    Private Sub UpisiZapis()
        ' An advance item (T32 = 1) is saved with no output tax in slot 1 and no selling value.
        If Val(T32.Text) = 1 Then IznosPU1 = 0 : VpVrednost = 0
        If vbooPostoji = False Then
            If PredlozenBroj = Val(T2.Text) Then
                Najveca(vTabela, Magacin)
            End If
        End If
        ' The stock effect of the row as stored is reversed on the old account KontoStari, and c
        ' as left after the call is kept so a failed write can re-apply it.
        If vbooIspravka Then
            PaziMag = Val(T1.Text)
            KojiMag = 0
            PaziKonto = KontoStari
            NapuniCenu()
            IzmenaLagera("-")
            ' Me.Close does not end the method, so Exit Sub is needed to stop here.
            If Not Ispravno Then Me.Close() : Exit Sub
            c_Stari = c
        End If
        ' In edit mode Red1 is the row already in myTable1 and is changed in place.
        If vbooIspravka = False Then Red1 = myTable1.NewRow
        With Red1
            If vbooIspravka = False Then
                .Item("Firma") = vlngSIFRA_FIRME
                .Item("Magacin") = Val(T1.Text)
                .Item("BrojDokumenta") = Val(T2.Text)
                NajveciRB(vTabela, Magacin, Val(T2.Text))
                .Item("RB") = NajRB
                cmdIspravka.Enabled = True
                cmdStampa.Enabled = True
            End If
            .Item("DatDokumenta") = DateValue(DatKal1)
            .Item("BrojDokDrugi") = T3.Text & " "
            .Item("Konto") = T23.Text
            ' Updated so that a later edit of this row reverses stock on the account it now has.
            KontoStari = Red1.Item("Konto")
            Konto = Red1.Item("Konto")
            .Item("Vd") = Val(T8.Text)
            .Item("Nalog") = Val(T9.Text)
            .Item("Vp") = Val(T7.Text)
            .Item("SifKomitenta") = Val(T10.Text)
            .Item("BrojFakture") = T11.Text
            .Item("DatumFakture") = DateValue(DatKal2)
            .Item("IznosFakture") = Val(T15.Text)
            .Item("IznosZavTros") = Val(T16.Text)
            .Item("IndikatorZavTros") = Val(T17.Text)
            .Item("IndPoreza") = Val(T18.Text)
            ' An empty DatKal3, which PrikaziZapis sets for a null due date, saves DBNull again.
            If DatKal3 = "" Then
                .Item("DatumValute") = DBNull.Value
            Else
                .Item("DatumValute") = DateValue(DatKal3)
            End If

            .Item("IndikatorCeneDob") = Val(T22.Text)
            .Item("Sifarnik") = vlngSifarnik
            .Item("SifArtikla") = T24.Text
            .Item("Kolicina") = Val(T25.Text)
            .Item("Cena") = Val(T26.Text)
            .Item("Rabat") = Val(T27.Text)
            .Item("RabatIznos") = dblRabat
            .Item("Akciza") = 0
            .Item("AkcizaIznos") = 0
            .Item("TaksaIznos") = Taksa
            .Item("ZavisniTrosakJM") = Val(T28.Text)
            .Item("ZavisniTrosakIznos") = Zavisni
            .Item("Tb") = Val(vintTb)
            .Item("SifraPoreza1") = po(1)
            .Item("PPor1") = pp(1)
            .Item("PPor1Iznos") = IznosP1
            .Item("SifraPoreza2") = po(2)
            .Item("PPor2") = pp(2)
            .Item("PPor2Iznos") = IznosP2
            .Item("SifraPoreza3") = po(3)
            .Item("PPor3") = pp(3)
            .Item("PPor3Iznos") = IznosP3
            .Item("SifraPoreza4") = po(4)
            .Item("PPor4") = pp(4)
            .Item("PPor4Iznos") = IznosP4
            .Item("NabVrednost") = NV
            .Item("Marza") = Val(T29.Text)
            .Item("MarzaIznos") = dblMarza
            .Item("Por1Iznos") = IznosPU1
            .Item("Por2Iznos") = IznosPU2
            .Item("Por3Iznos") = IznosPU3
            .Item("Por4Iznos") = IznosPU4
            .Item("VpCena") = Val(T30.Text)
            .Item("VpVrednost") = VpVrednost
            .Item("BrPos") = PorezTbDruga
            .Item("IskMarza") = PorezStopaDruga 'Procenat MP poreza
            .Item("AvansnaS") = Val(T32.Text)
            .Item("DatumS") = Now
            .Item("Korisnik") = vstrKORISNIK
            .Item("NazivTabele") = vTabela
            .Item("KontoA") = lbKontoA.Text
            .Item("Proknjizen") = False
        End With
        ' The new values are applied to stock on the new account, and c is kept as c_Novi for a
        ' rollback.
        PaziMag = Val(T1.Text)
        KojiMag = 0
        PaziKonto = Konto
        NapuniCenu()
        IzmenaLagera("+")
        If Not Ispravno Then Me.Close() : Exit Sub
        c_Novi = c
        ' The row is added and the counters moved only when adding, after the stock change
        ' succeeded.
        If vbooIspravka = False Then
            myTable1.Rows.Add(Red1)
            BrojRedova = BrojRedova + 1
            TekuciRed = TekuciRed + 1
        End If
        Gre = 0
        ' FizickiUpis is retried while Greska stays set. A new document under the proposed number
        ' calls Najveca and copies T2 into BrojDokumenta again before each try.
        Do
            If vbooIspravka = False Then
                If vbooPostoji = False Then
                    If PredlozenBroj = Val(T2.Text) Then
                        Najveca(vTabela, Magacin)
                        Red1.Item("BrojDokumenta") = Val(T2.Text)
                    End If
                End If
            End If
            FizickiUpis(myTable1)
            If Not Ispravno Then Me.Close() : Exit Sub
            Gre = Gre + 1
            If Gre = 10 Then Exit Do
        Loop While Greska
        ' When the counter reaches ten, the edit's old stock is put back with c_Stari and "+", and
        ' the new stock is removed with c_Novi and "-". The form then closes with Ispravno False.
        If Gre = 10 Then
            If vbooIspravka Then
                c = c_Stari
                IzmenaLagera("+")
                If Not Ispravno Then Me.Close()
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
        ' After the first save the document exists, so later saves skip the proposed-number
        ' handling.
        vbooPostoji = True
        NalogGrid()
        ' Reset so that the next item's Racun and Provera use the pp rates unless these are set
        ' again.
        PorezStopaDruga = 0
        PorezTbDruga = 0

    End Sub

End Class
