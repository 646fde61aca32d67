' Loads, displays, recalculates and saves the item rows of one goods receipt document, identified
' by firm, warehouse (T1) and document number (T2). CitajPromene reads the rows into myTable1 and,
' when any exist, shows the last one through PrikaziZapis, which fills the header fields and
' either the item fields (via PrikaziStavku) or blanks. Racun derives the rebate, tax, dependent
' cost, purchase value and unit price into form-level variables, which UpisiZapis then copies into
' the row. UPISI rejects booked documents and the wrong mode before calling UpisiZapis, which
' reverses the old stock effect when editing and applies the new one. It then retries the physical
' write while Greska stays set, and undoes the stock changes if ten attempts fail.
Partial Public Class frmRobPrijemnice
    Inherits System.Windows.Forms.Form

    Private Sub CitajPromene()
        ' Val and CInt turn non-numeric text in T1 or T2 into 0. Ordering by RB makes the last
        ' table row the one with the highest sequence number.
        gSQL = "SELECT * FROM RobPrijemnice WHERE Firma =" & vlngSIFRA_FIRME & " AND Magacin =" & CInt(Val(T1.Text)) & " AND BrojDokumenta =" & CInt(Val(T2.Text)) & " ORDER BY RB"
        CitajTabelu1(myTable1, gSQL, " ")
        BrojRedova = BrojRedovaW1
        ' TekuciRed is zero-based and points at the last row. With no rows it becomes -1, but that
        ' branch never indexes the table.
        TekuciRed = BrojRedova - 1
        ' No rows means a new document. vbooPostoji = False tells PrikaziZapis to do nothing and
        ' tells UpisiZapis to add a new row.
        If BrojRedova < 1 Then
            Parametri()
            vbooPostoji = False
        Else
            vbooPostoji = True
            ' If rows already exist under the number proposed for a new document, that number is
            ' taken. Focus goes back to the warehouse field and T2 is locked.
            If Val(T2.Text) = PredlozenBroj Then
                MsgBox("Ovaj broj dokumenta je vec neko zauzeo  !", MsgBoxStyle.Information, "Obavestenje")
                T2.Enabled = False
                T1.Enabled = True
                T1.Focus()
                Exit Sub
            End If
            Red1 = myTable1.Rows(TekuciRed)

            ' The loaded row's account is kept so that an edit in UpisiZapis can reverse the stock
            ' effect on the account the row had before.
            KontoStari = Red1("Konto")

            cmdNov.Enabled = True
            cmdIspravka.Enabled = True
            cmdStampa.Enabled = True

            ' Passing 1 shows the header and clears the item fields instead of showing the last
            ' item.
            PrikaziZapis(1)

            StojiNaTB.Enabled = False
            IdiNaTxt.Enabled = True
            IdiNaTxt.Focus()
        End If
    End Sub


    ''' <summary>
    ''' Header fields are refilled only outside correction mode, so the header the user is editing
    ''' is not overwritten. A q of 0 shows the item through PrikaziStavku, and any other value
    ''' clears the item fields and StaraKolicina. Any exception shows the message and closes the
    ''' form.
    ''' </summary>
    Private Sub PrikaziZapis(ByVal q As Integer)

        If vbooPostoji = False Then Exit Sub
        Try
            With Red1
                Proknjizen = .Item("Proknjizen")

                If vbooIspravka = False Then
                    ' danmesgod splits the date into the three day/month/year boxes. The raw value
                    ' goes to DatKal1, which UpisiZapis later passes to DateValue.
                    danmesgod(.Item("DatDokumenta"), dd, mm, gg)
                    DatKal1 = .Item("DatDokumenta")
                    T4.Text = dd
                    T5.Text = mm
                    T6.Text = gg

                    T3.Text = .Item("BrojDokDrugi").ToString

                    T8.Text = .Item("Vd")

                    ' The lookup routines take their input in strSifra_cit and return results in
                    ' strNaziv_cit and related shared variables.
                    strSifra_cit = T8.Text
                    VdCit()
                    lb4.Text = strNaziv_cit

                    T9.Text = .Item("Nalog")

                    T7.Text = .Item("Vp")
                    strSifra_cit = T7.Text
                    VpCit()
                    lb1.Text = strNaziv_cit
                    ' The indicator returned by VpCit is shown here and saved into the KontoA
                    ' column by UpisiZapis.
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

                    ' Carina is reset to 0 and keyed to this document before the optional read,
                    ' which happens only for Vp 18 with vVp13 = 2. Racun uses Carina.Carina = 0 to
                    ' choose the per-line dependent cost path.
                    Carina.Carina = 0
                    Carina.Firma = vlngSIFRA_FIRME
                    Carina.NazivTabele = vTabelaP
                    Carina.Magacin = Val(T1.Text)
                    Carina.BrojDokumenta = Val(T2.Text)
                    If Val(T7.Text) = 18 And vVp13 = 2 Then CitajCarinu()

                    T18.Text = .Item("IndPoreza")
                    ' DatumValute may be null. An empty DatKal3 is written back as DBNull when
                    ' saving.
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
                    PrikaziStavku()
                Else
                    T24.Text = ""
                    T25.Text = ""
                    T26.Text = ""
                    T27.Text = ""
                    T28.Text = ""
                    T29.Text = ""
                    T30.Text = ""
                    T31.Text = ""
                    StaraKolicina = 0
                End If
            End With
        Catch ex As Exception
            vIspravkaGrid = False
            MessageBox.Show(ex.Message, "GRESKA", MessageBoxButtons.OK, MessageBoxIcon.Error, _
            MessageBoxDefaultButton.Button3)
            Me.Close()
        Finally
        End Try
        LabelRK.Text = BrojRedova
        NalogGrid()
    End Sub


    ''' <summary>
    ''' strIndikator_cit is cleared before the account lookup. The tariff and price lookups run only
    ''' when ArtCit found the article.
    ''' </summary>
    Private Sub PrikaziStavku()
        With Red1
            T23.Text = .Item("Konto")
            strIndikator_cit = ""
            strSifra_cit = T23.Text
            KontoCit()
            lb3.Text = strNaziv_cit

            T24.Text = .Item("SifArtikla")
            strSifra_cit = T24.Text
            ArtCit()
            lb9.Text = strNaziv_cit
            lb10.Text = vstrJm
            lb7.Text = vintTb
            If booPostoji_cit = True Then
                strSifra_cit = vintTb
                TbCit()
                lb8.Text = Zpp
                PaziMag = Val(T1.Text)
                CitCenu()
            End If

            T25.Text = .Item("Kolicina")
            ' The quantity as loaded is remembered as StaraKolicina.
            StaraKolicina = Val(T25.Text)

            Izgled(T25.Name, 3)

            T26.Text = .Item("Cena")
            T27.Text = .Item("Rabat")
            T28.Text = .Item("ZavisniTrosakJM")
            T30.Text = .Item("IskMarza")
            T31.Text = .Item("AvansnaS")
            T29.Text = .Item("VpCena")
            Izgled(T29.Name, 2)
        End With
    End Sub


    ''' <summary>
    ''' Each amount is rounded to two decimals through Format. Example: quantity 10 at price 50 with
    ''' 10% rebate gives BFV 500.00, dblRabat 50.00 and NFV 450.00. With pp(1) = 20, IznosP1 is
    ''' 90.00.
    ''' </summary>
    Private Sub Racun()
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

        RadnaCena = Val(T26.Text)
        Taksa = Format(Val(T25.Text) * vdouTaksa, "0.00")
        BFV = Format(Val(T25.Text) * RadnaCena, "0.00")
        dblRabat = Format(BFV * Val(T27.Text) / 100, "0.00")
        NFV = BFV - dblRabat
        IznosP1 = Format(NFV * pp(1) / 100, "0.00")
        IznosP2 = Format(NFV * pp(2) / 100, "0.00")
        IznosP3 = Format(NFV * pp(3) / 100, "0.00")
        IznosP4 = Format(NFV * pp(4) / 100, "0.00")

        ' For a client marked FL the first tax is a fixed 8% of NFV, whatever pp(1) holds.
        If vstrPDV_KOMITENTA = "FL" Then IznosP1 = Format(NFV * 8 / 100, "0.00")
        ' All four tax amounts are zeroed for three combinations: firm DA with client NE, firm NE
        ' with client NE, and firm NE with client FL.
        If vstrPDV_FIRME = "DA" And vstrPDV_KOMITENTA = "NE" Then
            IznosP1 = 0
            IznosP2 = 0
            IznosP3 = 0
            IznosP4 = 0
        End If
        If vstrPDV_FIRME = "NE" And vstrPDV_KOMITENTA = "NE" Then
            IznosP1 = 0
            IznosP2 = 0
            IznosP3 = 0
            IznosP4 = 0
        End If
        If vstrPDV_FIRME = "NE" And vstrPDV_KOMITENTA = "FL" Then
            IznosP1 = 0
            IznosP2 = 0
            IznosP3 = 0
            IznosP4 = 0
        End If
        Porezi = IznosP1 + IznosP2 + IznosP3 + IznosP4

        Koef = 0

        Zavisni = 0
        ' A dependent cost is computed only when T31 and PiceHrana are both 0. Otherwise Zavisni
        ' stays 0.
        If Val(T31.Text) = 0 Then
            If PiceHrana = 0 Then

                ' With no invoice-level dependent amount and no customs, T28 is a per-line input.
                ' When T17 is 0 it is a percentage of NFV (NFV 450, T28 2 gives 9.00). Otherwise
                ' it is an amount per unit (10 units × 2 gives 20.00).
                If Val(T16.Text) = 0 And Carina.Carina = 0 Then
                    If Val(T17.Text) = 0 Then
                        Zavisni = Format(NFV * Val(T28.Text) / 100, "0.00")
                    Else
                        Zavisni = Format(Val(T25.Text) * Val(T28.Text), "0.00")
                    End If
                Else
                    ' Otherwise the dependent cost is spread by the ratio Koef, which needs a
                    ' nonzero invoice amount in T15. Example: T16 100 and T15 1000 give Koef 0.1.
                    ' For Vp other than 16 or 18, with NFV 450, Porezi 90 and Taksa 0, Zavisni
                    ' becomes 54.00.
                    If Val(T15.Text) <> 0 And PiceHrana = 0 Then

                        If Val(T17.Text) = 0 Then
                            Koef = Math.Round(Val(T16.Text) / Val(T15.Text), 15, MidpointRounding.AwayFromZero)
                            If Carina.Carina <> 0 Then Koef = Koef + Math.Round(Carina.Carina / Val(T15.Text), 15, MidpointRounding.AwayFromZero)
                        Else
                            ' When T17 is nonzero, the denominator is the invoice amount minus T16
                            ' times b, where b is 1.2, or 1 for Vp 16 and 18. The customs term
                            ' subtracts T16 without b.
                            Dim b
                            b = 1.2
                            If Val(T7.Text) = 18 Or Val(T7.Text) = 16 Then b = 1
                            Koef = Math.Round(Val(T16.Text) / (Val(T15.Text) - Val(T16.Text) * b), 15, MidpointRounding.AwayFromZero)
                            If Carina.Carina <> 0 Then Koef = Koef + Math.Round(Carina.Carina / (Val(T15.Text) - Val(T16.Text)), 15, MidpointRounding.AwayFromZero)
                        End If
                        ' For Vp 18 and 16 the base excludes taxes. For all other Vp values Porezi
                        ' is added to the base.
                        If Val(T7.Text) = 18 Or Val(T7.Text) = 16 Then
                            Zavisni = Format((NFV - Taksa) * Koef, "0.00")
                        Else
                            Zavisni = Format((NFV + Porezi - Taksa) * Koef, "0.00")
                        End If
                    End If
                End If
            End If
        End If
        ' T28 now holds the computed total dependent cost rather than the percentage or per-unit
        ' value that was typed in.
        T28.Text = Zavisni
        T28.Text = Zavisni
        NV = NFV + Zavisni
        ' IndPoreza 1 removes taxes only after NV is formed, so the dependent cost above still
        ' used them.
        If Val(T18.Text) = 1 Then
            Porezi = 0
            IznosP1 = 0
            IznosP2 = 0
            IznosP3 = 0
            IznosP4 = 0
        End If
        ' A firm outside VAT carries the taxes into the purchase value and records no separate tax
        ' amounts.
        If vstrPDV_FIRME = "NE" Then
            NV = NV + Porezi
            IznosP1 = 0
            IznosP2 = 0
            IznosP3 = 0
            IznosP4 = 0
        End If
        VBP = NV
        ' The unit price is kept to four decimals. VpVrednost and T29 receive the whole value.
        dblVpCena = Format(VBP / Val(T25.Text), "0.0000")
        T29.Text = VBP
        VpVrednost = VBP
    End Sub


    ''' <summary>
    ''' With quantity 0 the value is taken from the typed T29. Otherwise T29 shows the VBP from
    ''' Racun.
    ''' </summary>
    Private Sub Provera()
        If Val(T25.Text) = 0 Then
            VBP = Val(T29.Text)
        Else
            T29.Text = VBP
        End If
        VpVrednost = VBP

    End Sub


    ''' <summary>
    ''' Booked documents cannot be changed. In correction mode a row must already be loaded.
    ''' </summary>
    Private Sub UPISI()
        If Proknjizen = True Then
            MessageBox.Show("Ovaj dokument je proknjizen u glavnoj knjizi, ne mozete ga menjati!", "UPOZORENJE", MessageBoxButtons.OK, MessageBoxIcon.Error, _
            MessageBoxDefaultButton.Button3)
            vintIndexTB.Focus()
            Exit Sub
        End If
        If vbooIspravka = True And vbooPostoji = False Then
            MsgBox("Promenite MOD F5/F6 !", MsgBoxStyle.Information, "Upisivanje stavke")
            Exit Sub
        End If
        UpisiZapis()

        PosTxt.Enabled = False
        IdiNaTxt.Enabled = True
        IdiNaTxt.Focus()
        ' In new-entry mode the form is cleared through BrisiFormu for the next item. In
        ' correction mode the fields stay.
        If vbooIspravka = False Then
            BrisiFormu(24)
            lb9.Text = ""
            lb10.Text = ""
        End If
    End Sub


    Private Sub UpisiZapis()

        If vbooPostoji = False Then
            ' For a new document still carrying the proposed number, Najveca is called here and
            ' again inside the write loop below.
            If PredlozenBroj = Val(T2.Text) Then Najveca(vTabela, Magacin)
        End If

        ' When editing, the old stock effect is removed with "-" on the old account before the row
        ' is overwritten. The resulting c is kept in c_Stari for rollback.
        If vbooIspravka = True Then
            PaziMag = Val(T1.Text)
            KojiMag = 0
            PaziKonto = KontoStari
            NapuniCenu()
            IzmenaLagera("-")
            If Ispravno = False Then
                Me.Close()
                Exit Sub
            End If
            c_Stari = c
        End If


        ' Correction mode overwrites the loaded Red1 in place. Only new mode creates a row, which
        ' gets its RB from NajveciRB through NajRB.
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
            .Item("BrojDokDrugi") = T3.Text
            .Item("Konto") = T23.Text
            ' The new account becomes KontoStari, so the next edit reverses against it.
            KontoStari = Red1("Konto")
            Konto = Red1("Konto")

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
            If DatKal3 = "" Then
                .Item("DatumValute") = DBNull.Value
            Else
                .Item("DatumValute") = DateValue(DatKal3)
            End If
            .Item("Sifarnik") = vlngSifarnik
            .Item("IndikatorCeneDob") = Val(T22.Text)

            .Item("SifArtikla") = T24.Text
            .Item("Kolicina") = Val(T25.Text)
            StaraKolicina = Val(T25.Text)

            .Item("Cena") = Val(T26.Text)
            .Item("Rabat") = Val(T27.Text)
            ' These amounts come from Racun's shared variables, so Racun must have run on the
            ' current field values first.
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
            .Item("Marza") = 0
            .Item("MarzaIznos") = 0
            .Item("VpCena") = dblVpCena
            .Item("VpVrednost") = VpVrednost
            .Item("IskMarza") = 0
            .Item("AvansnaS") = Val(T31.Text)
            .Item("DatumS") = Now()
            .Item("Korisnik") = vstrKORISNIK
            .Item("NazivTabele") = vTabela
            .Item("KontoA") = lbKontoA.Text
            .Item("Proknjizen") = False
        End With

        ' The new stock effect is applied with "+" on the row's account. The resulting c is kept
        ' in c_Novi.
        PaziMag = Val(T1.Text)
        KojiMag = 0
        PaziKonto = Konto
        NapuniCenu()
        IzmenaLagera("+")
        If Ispravno = False Then Me.Close() : Exit Sub
        c_Novi = c
        ' A new row joins the table only after the stock update succeeded, and the row counters
        ' advance with it.
        If vbooIspravka = False Then
            myTable1.Rows.Add(Red1)
            BrojRedova = BrojRedova + 1
            TekuciRed = TekuciRed + 1
        End If

        Gre = 0
        ' FizickiUpis is repeated while Greska is set, at most 10 times. Gre counts the attempts.
        Do
            If vbooIspravka = False Then
                If vbooPostoji = False Then
                    If PredlozenBroj = Val(T2.Text) Then
                        Najveca(vTabela, Magacin)
                        Red1("BrojDokumenta") = Val(T2.Text)
                    End If

                End If
            End If

            FizickiUpis(myTable1)
            If Ispravno = False Then Me.Close() : Exit Sub
            Gre = Gre + 1
            If Gre = 10 Then Exit Do
        Loop While Greska = True

        ' After ten failed writes, the old effect is restored with c_Stari and "+" in correction
        ' mode, and the new effect is removed with c_Novi and "-". The form then closes with
        ' Ispravno False.
        If Gre = 10 Then
            If vbooIspravka = True Then
                c = c_Stari
                IzmenaLagera("+")
                If Ispravno = False Then Me.Close()
            End If
            c = c_Novi
            IzmenaLagera("-")
            If Ispravno = False Then Me.Close()
            MessageBox.Show("Ne moze upis promena", "GRESKA", MessageBoxButtons.OK, MessageBoxIcon.Error, _
            MessageBoxDefaultButton.Button3)
            Ispravno = False
            Me.Close()
            Exit Sub

        End If
        LabelRK.Text = BrojRedova
        ' Once saved, the document exists, so later items are added to it rather than starting a
        ' new one.
        vbooPostoji = True
        BrisiCarinu = False
        NalogGrid()
    End Sub


End Class
