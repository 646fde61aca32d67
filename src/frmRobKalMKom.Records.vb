' Loads, shows, recalculates and saves the item rows of one RobKalMKom document, keyed by firm,
' the Magacin value from T1 and the BrojDokumenta from T2. CitajPromene reads the rows into
' myTable1 and points Red1 at the last one, which PrikaziZapis copies into the text boxes. Racun
' works forward from quantity, price and rabat to the VpCena in T30, and Provera works backward
' from T30 to a margin and price. UPISI checks the state and calls UpisiZapis, which reverses the
' old stock effect on an edit, fills Red1, applies the new effect and writes myTable1. The methods
' share form fields such as vbooPostoji, vbooIspravka, Red1 and the computed amounts, so
' UpisiZapis stores whatever Racun or Provera last left in them.
Partial Public Class frmRobKalMKom
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads every row of the chosen document in RB order; both keys pass through Val and CInt, so
    ''' non-numeric text in T1 or T2 becomes 0 in the query.
    ''' </summary>
    Private Sub CitajPromene()
        ' CITANJE jednog(ne vise) PARAMETARSKOG zapisa
        gSQL = "SELECT * FROM RobKalMKom" _
            & " WHERE Firma =" & vlngSIFRA_FIRME _
            & " AND Magacin =" & CInt(Val(T1.Text)) _
            & " AND BrojDokumenta =" & CInt(Val(T2.Text)) _
            & " ORDER BY RB"
        CitajTabelu1(myTable1, gSQL, " ")
        BrojRedova = BrojRedovaW1
        ' TekuciRed is the index of the last row, so the record shown is the one with the highest
        ' RB; with no rows it is -1, and the early exit below keeps it from being used.
        TekuciRed = BrojRedova - 1
        If BrojRedova < 1 Then
            Parametri()
            vbooPostoji = False
            Exit Sub
        End If
        vbooPostoji = True
        ' Rows already exist under the number the form proposed for a new document, so the user is
        ' sent back to T1 instead of continuing on that document.
        If Val(T2.Text) = PredlozenBroj Then
            MsgBox("Ovaj broj dokumenta je vec neko zauzeo  !", _
            MsgBoxStyle.Information, "Obavestenje")
            T2.Enabled = False
            T1.Enabled = True
            T1.Focus()
            Exit Sub
        End If

        Red1 = myTable1.Rows(TekuciRed)
        ' KontoStari keeps the konto as loaded, so an edit in UpisiZapis reverses stock against
        ' the account the row was saved with.
        KontoStari = Red1.Item("Konto")

        Me.cmdNov.Enabled = True
        Me.cmdIspravka.Enabled = True
        Me.cmdStampa.Enabled = True
        ' Passing 1 fills only the header boxes and blanks T24-T32, ready for a new item in the
        ' existing document.
        PrikaziZapis(1)
        StojiNaTB.Enabled = False
        IdiNaTxt.Enabled = True
        IdiNaTxt.Focus()
    End Sub

    Private Sub PrikaziZapis(ByVal q As Integer)
        ' Without a loaded record nothing is displayed, and the row-count label and NalogGrid are
        ' not refreshed either.
        If vbooPostoji = False Then Exit Sub ' mora se izvrsiti CREATE

        Try
            With Red1
                ' Proknjizen is read in every mode because UPISI refuses to save a posted
                ' document.
                Proknjizen = .Item("Proknjizen")
                ' In edit mode the header boxes stay as the user has them; only the item part
                ' below is refreshed.
                If Not vbooIspravka Then
                    ' danmesgod fills dd, mm and gg from the date, while DatKal1 keeps the full
                    ' value that UpisiZapis later writes back through DateValue.
                    danmesgod(.Item("DatDokumenta"), dd, mm, gg)

                    DatKal1 = .Item("DatDokumenta")
                    Me.T4.Text = dd
                    Me.T5.Text = mm
                    Me.T6.Text = gg
                    Me.T3.Text = .Item("BrojDokDrugi").ToString
                    Me.T8.Text = .Item("Vd")
                    ' Each lookup takes its code from strSifra_cit and returns the name in
                    ' strNaziv_cit, so strSifra_cit is set right before every call.
                    strSifra_cit = Me.T8.Text
                    VdCit()
                    lb4.Text = strNaziv_cit
                    Me.T9.Text = .Item("Nalog")
                    Me.T7.Text = .Item("Vp")
                    strSifra_cit = Me.T7.Text
                    VpCit()
                    lb1.Text = strNaziv_cit
                    ' VpCit also sets strIndikator_cit, which becomes lbKontoA and is saved into
                    ' the KontoA column.
                    lbKontoA.Text = strIndikator_cit
                    Me.T10.Text = .Item("SifKomitenta")
                    strSifra_cit = Me.T10.Text
                    KomitentCit()
                    lb5.Text = strNaziv_cit
                    Me.T11.Text = .Item("BrojFakture")

                    danmesgod(.Item("DatumFakture"), dd, mm, gg)
                    DatKal2 = .Item("DatumFakture")
                    Me.T12.Text = dd
                    Me.T13.Text = mm
                    Me.T14.Text = gg
                    Me.T15.Text = .Item("IznosFakture")
                    Me.T16.Text = .Item("IznosZavTros")
                    Me.T17.Text = .Item("IndikatorZavTros")
                    Me.T18.Text = .Item("IndPoreza")
                    ' When DatumValute is DBNull, T19-T21 and DatKal3 keep whatever they held
                    ' before.
                    If Not IsDBNull(.Item("DatumValute")) Then
                        danmesgod(.Item("DatumValute"), dd, mm, gg)

                        DatKal3 = .Item("DatumValute")
                        Me.T19.Text = dd
                        Me.T20.Text = mm
                        Me.T21.Text = gg
                    End If
                    Me.T22.Text = .Item("IndikatorCeneDob")
                    Me.T23.Text = .Item("Konto")

                End If
                If q = 0 Then
                    Me.T23.Text = .Item("Konto")
                    strIndikator_cit = ""
                    strSifra_cit = Me.T23.Text
                    KontoCit()
                    lb3.Text = strNaziv_cit
                    Me.T24.Text = .Item("SifArtikla")
                    strSifra_cit = Me.T24.Text
                    ArtCit()
                    lb9.Text = strNaziv_cit
                    lb10.Text = vstrJm
                    lbl7.Text = vintTb
                    ' The price lookup runs only when ArtCit reported the article through
                    ' booPostoji_cit; vintTb from that lookup then serves as the code for TbCit.
                    If booPostoji_cit = True Then
                        strSifra_cit = vintTb
                        TbCit()
                        lbl8.Text = Zpp
                        PaziMag = Val(T1.Text)
                        CitCenu()
                    End If
                    Me.T25.Text = .Item("Kolicina")
                    Izgled(Me.T25.Name, 3)
                    Me.T26.Text = .Item("Cena")
                    Me.T27.Text = .Item("Rabat")
                    Me.T28.Text = .Item("ZavisniTrosakJM")
                    Me.T29.Text = .Item("Marza")

                    Me.T31.Text = .Item("IskMarza")
                    Me.T32.Text = .Item("AvansnaS")
                    Me.T30.Text = .Item("VpCena")
                    Izgled(Me.T30.Name, 2)
                Else
                    Me.T24.Text = ""
                    Me.T25.Text = ""
                    Me.T26.Text = ""
                    Me.T27.Text = ""
                    Me.T28.Text = ""
                    Me.T29.Text = ""
                    Me.T30.Text = ""
                    Me.T31.Text = ""
                    Me.T32.Text = ""
                End If
            End With


        Catch ex As Exception
            ' Any exception while filling the boxes shows its message and closes the form; the
            ' label and NalogGrid after the Try block still run.
            vIspravkaGrid = False
            MessageBox.Show(ex.Message, "GRESKA", MessageBoxButtons.OK, _
                            MessageBoxIcon.Error, MessageBoxDefaultButton.Button3)

            Me.Close()
        Finally

        End Try

        LabelRK.Text = BrojRedova
        NalogGrid()

    End Sub
    ''' <summary>
    ''' Works forward from quantity (T25), price (T26) and rabat percent (T27) to the unit VpCena in
    ''' T30. Each Format with "0.00" rounds to two decimals before the string converts back to a
    ''' number.
    ''' </summary>
    Private Sub Racun()
        ' Every amount is reset first so nothing from a previous item carries into this one.
        Taksa = 0.0R
        NFV = 0.0R
        BFV = 0.0R
        Porezi = 0.0R
        dblRabat = 0.0R
        IznosP1 = 0.0R
        IznosP2 = 0.0R
        IznosP3 = 0.0R
        IznosP4 = 0.0R
        VBP = 0.0R
        dblVpCena = 0.0R
        NV = 0.0R


        RadnaCena = Val(Me.T26.Text)
        Taksa = Format(Val(Me.T25.Text) * vdouTaksa, "0.00")

        ' Example: quantity 10, price 50 and rabat 10 give BFV 500.00, dblRabat 50.00 and NFV
        ' 450.00.
        BFV = Format(Val(Me.T25.Text) * RadnaCena, "0.00")
        dblRabat = Format(BFV * Val(Me.T27.Text) / 100, "0.00")
        NFV = BFV - dblRabat

        ' Each amount is NFV times pp(i) percent; with pp(1) 20 and the others 0, NFV 450 gives
        ' IznosP1 90.00.
        IznosP1 = Format(NFV * pp(1) / 100, "0.00")
        IznosP2 = Format(NFV * pp(2) / 100, "0.00")
        IznosP3 = Format(NFV * pp(3) / 100, "0.00")
        IznosP4 = Format(NFV * pp(4) / 100, "0.00")

        '*************** fizicko lice PIB = '******
        If vstrPDV_KOMITENTA = "FL" Then
            ' For FL the first amount is fixed at 8 percent of NFV whatever pp(1) holds; the block
            ' below still zeroes it when the firm flag is NE.
            IznosP1 = Format(NFV * 8 / 100, "0.00")

        End If
        '********************************************************
        ' ako ne treba da plati PDV (PDV_FIRME = DA, PDV_KOMITENTA = NE)
        If vstrPDV_FIRME = "DA" And vstrPDV_KOMITENTA = "NE" Then
            IznosP1 = 0.0R
            IznosP2 = 0.0R
            IznosP3 = 0.0R
            IznosP4 = 0.0R
        End If
        ' ako ne treba da plati PDV (PDV_FIRME = NE, PDV_KOMITENTA = NE)
        If vstrPDV_FIRME = "NE" And vstrPDV_KOMITENTA = "NE" Then
            IznosP1 = 0.0R
            IznosP2 = 0.0R
            IznosP3 = 0.0R
            IznosP4 = 0.0R
        End If
        'U KOM firma ne placa pdv UL.poreskoj upravi dakle 1.400/0
        If vstrPDV_FIRME = "NE" And vstrPDV_KOMITENTA = "FL" Then '*******
            IznosP1 = 0.0R
            IznosP2 = 0.0R
            IznosP3 = 0.0R
            IznosP4 = 0.0R
        End If
        '*************************************************************
        Porezi = IznosP1 + IznosP2 + IznosP3 + IznosP4

        ' Koef and Zavisni stay 0 unless they are computed below.
        Me.Koef = 0
        Me.Zavisni = 0
        ' T17 of zero takes costs straight from T28, and T18 then decides whether T28 is a percent
        ' of NFV (T18 zero) or an amount per unit; NFV 450 with T28 2 gives 9.00, or 20.00 for
        ' quantity 10.
        If Val(Me.T17.Text) = 0.0 Then          'rabatue
            If Val(Me.T18.Text) = 0.0 Then      'nijepoprez
                Me.Zavisni = Format(NFV * Val(Me.T28.Text) / 100, "0.00")
            Else                                'poprez
                Me.Zavisni = Format(Val(Me.T25.Text) * Val(Me.T28.Text), "0.00")
            End If
        Else
            ' Dependent costs are spread in proportion to the invoice amount net of taxes and the
            ' fee. Example: invoice 1000, taxes 180, fee 20, costs 80 give Koef 0.1, so NFV 450
            ' gets Zavisni 45. With a zero invoice amount Zavisni stays 0.
            If Val(Me.T15.Text) <> 0.0 Then
                ' Koef keeps 15 decimals so only the final Zavisni is rounded to cents.
                Me.Koef = Math.Round(Val(Me.T16.Text) / (Val(Me.T15.Text) - Porezi - Taksa), 15, MidpointRounding.AwayFromZero)
                Me.Zavisni = Format(NFV * Me.Koef, "0.00")
            End If
        End If
        ' T28 is overwritten with the total Zavisni amount rather than the value the user typed.
        Me.T28.Text = Zavisni
        NV = NFV + Zavisni

        ' The margin is T29 percent of NV; NV 459.00 with T29 10 gives 45.90.
        dblMarza = Format(NV * Val(Me.T29.Text) / 100, "0.00")
        ' A zero margin falls back to the rabat amount, and T29 is rewritten as that amount's
        ' percent of NV; NV 500 with rabat 50 shows 10.00.
        If dblMarza = 0.0R Then
            dblMarza = dblRabat
            Me.T29.Text = Format(dblMarza * 100 / NV, "0.00")
        End If

        ' With the firm flag NE or T18 equal to 1, the input amounts in Porezi become part of NV.
        If vstrPDV_FIRME = "NE" Or Val(Me.T18.Text) = 1 Then
            NV = NV + Porezi                    'nabavna vrednost uncu
        End If
        VBP = NV + dblMarza                     'Vp       vrakca na
        ' Output amounts are taken on VBP, the value with margin; continuing the example, VBP
        ' 504.90 with pp(1) 20 gives IznosPU1 100.98.
        IznosPU1 = Format(VBP * pp(1) / 100, "0.00")
        IznosPU2 = Format(VBP * pp(2) / 100, "0.00")
        IznosPU3 = Format(VBP * pp(3) / 100, "0.00")
        IznosPU4 = Format(VBP * pp(4) / 100, "0.00")

        ' A firm flagged NE stores no input or output amounts, although Porezi has already gone
        ' into NV above.
        If vstrPDV_FIRME = "NE" Then
            IznosPU1 = 0.0R
            IznosPU2 = 0.0R
            IznosPU3 = 0.0R
            IznosPU4 = 0.0R
            IznosP1 = 0.0R
            IznosP2 = 0.0R
            IznosP3 = 0.0R
            IznosP4 = 0.0R
        End If
        PoreziU = IznosPU1 + IznosPU2 + IznosPU3 + IznosPU4
        VBP = VBP + PoreziU
        ' The price is the taxed total per unit: 605.88 over quantity 10 shows 60.59 in T30.
        dblVpCena = Format(VBP / Val(Me.T25.Text), "0.00")
        Me.T30.Text = Format(dblVpCena, "0.00")


    End Sub

    ''' <summary>
    ''' Works backward from T30 to a new margin percent in T29 and purchase price in T26. It
    ''' recomputes neither Taksa nor Zavisni, so it uses what those fields hold, which Racun sets.
    ''' </summary>
    Private Sub Provera()
        VpVrednost = Format((Val(Me.T25.Text) * Val(Me.T30.Text)), "0.00")
        If vstrPDV_FIRME = "NE" Then        'ne placa poreze, uvecava marzu
            IznosPU1 = 0.0R
            IznosPU2 = 0.0R
            IznosPU3 = 0.0R
            IznosPU4 = 0.0R
        Else
            ' The value less Taksa is divided by one plus the summed pp percentages; VpVrednost
            ' 600 with pp(1) 20 and no Taksa gives VBP 500.00 and IznosPU1 100.00.
            VBP = Format((VpVrednost - Taksa) / ((100 + (pp(1) + pp(2) + pp(3) + pp(4))) / 100), "0.00")
            IznosPU1 = Format(VBP * pp(1) / 100, "0.00")
            IznosPU2 = Format(VBP * pp(2) / 100, "0.00")
            IznosPU3 = Format(VBP * pp(3) / 100, "0.00")
            IznosPU4 = Format(VBP * pp(4) / 100, "0.00")
            ' Porezi is zeroed here, so the margin below subtracts it only in the NE branch, where
            ' it keeps its earlier value.
            Porezi = 0.0R
        End If
        PoreziU = IznosPU1 + IznosPU2 + IznosPU3 + IznosPU4
        NV = VpVrednost - PoreziU - Taksa
        ' NFV is NV with the T29 margin removed; NV 500 and T29 10 give 454.55.
        NFV = Format(NV / ((100 + Val(Me.T29.Text)) / 100), "0.00")
        ' The margin is what remains after NFV, Zavisni and Porezi, and NV is reduced by it before
        ' the unit price is derived.
        dblMarza = NV - NFV - Zavisni - Porezi
        NV = NV - dblMarza
        ' T29 is re-expressed against NFV plus Zavisni, so it can differ from the percent the user
        ' entered.
        Me.T29.Text = Format(dblMarza * 100 / (NFV + Zavisni), "0.00")
        Me.T26.Text = Format(NV / Val(Me.T25.Text), "0.00")

    End Sub
    Private Sub UPISI()
        ' A posted document cannot change; focus goes to vintIndexTB and nothing is written.
        If Proknjizen = True Then
            MessageBox.Show("Ovaj dokument je proknjizen u glavnoj knjizi, ne mozete ga menjati!", "UPOZORENJE", _
                                        MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button3)
            vintIndexTB.Focus()
            Exit Sub
        End If
        ' Edit mode without a loaded record is refused before anything is written.
        If vbooIspravka = True And vbooPostoji = False Then
            MsgBox("Promenite MOD F5/F6 !", MsgBoxStyle.Information, _
                   "Upisivanje stavke")
            Exit Sub
        End If

        UpisiZapis()
        PosTxt.Enabled = False
        IdiNaTxt.Enabled = True
        IdiNaTxt.Focus()
        ' After an edit the boxes stay filled; after a new item BrisiFormu(24) runs and the
        ' article labels lb9 and lb10 are blanked.
        If vbooIspravka Then Exit Sub
        BrisiFormu(24)
        lb9.Text = ""
        lb10.Text = ""
    End Sub

    ''' <summary>
    ''' Keeps stock in step with the saved row: an edit removes the old row's effect with
    ''' IzmenaLagera("-"), the new effect is added with IzmenaLagera("+"), and a failed write undoes
    ''' both.
    ''' </summary>
    Private Sub UpisiZapis()
        If vbooPostoji = False Then
            If PredlozenBroj = Val(T2.Text) Then
                Najveca(vTabela, Magacin)
            End If

        End If
        ' The reversal runs while Red1 still holds the old values and uses KontoStari, because the
        ' user may have changed T23.
        If vbooIspravka Then
            PaziMag = Val(T1.Text)
            KojiMag = 0
            PaziKonto = KontoStari
            NapuniCenu()
            IzmenaLagera("-")
            If Ispravno = False Then
                Close()
                Exit Sub
            End If
            ' The value of c after the reversal is kept in c_Stari for the rollback below.
            c_Stari = c
        End If
        ' Only a new item gets a fresh row and key columns; an edit overwrites the loaded Red1 in
        ' place.
        If Not vbooIspravka Then Red1 = myTable1.NewRow
        With Red1
            If Not vbooIspravka Then
                .Item("Firma") = vlngSIFRA_FIRME
                .Item("Magacin") = Val(Me.T1.Text)
                .Item("BrojDokumenta") = Val(Me.T2.Text)
                NajveciRB(vTabela, Magacin, Val(Me.T2.Text))
                .Item("RB") = NajRB
                Me.cmdIspravka.Enabled = True
                Me.cmdStampa.Enabled = True
            End If
            .Item("DatDokumenta") = DateValue(DatKal1)
            .Item("BrojDokDrugi") = T3.Text & " "
            .Item("Konto") = Me.T23.Text
            ' KontoStari moves to the new konto so a later edit of this row reverses against what
            ' was just saved.
            KontoStari = Red1.Item("Konto")
            Konto = Red1.Item("Konto")
            .Item("Vd") = Val(Me.T8.Text)
            .Item("Nalog") = Val(Me.T9.Text)
            .Item("Vp") = Val(Me.T7.Text)
            .Item("SifKomitenta") = Val(Me.T10.Text)
            .Item("BrojFakture") = Me.T11.Text
            .Item("DatumFakture") = DateValue(DatKal2)
            .Item("IznosFakture") = Val(Me.T15.Text)
            .Item("IznosZavTros") = Val(Me.T16.Text)
            .Item("IndikatorZavTros") = Val(Me.T17.Text)
            .Item("IndPoreza") = Val(Me.T18.Text)
            ' An empty DatKal3 stores DBNull, which PrikaziZapis skips when displaying.
            If DatKal3 = "" Then
                .Item("DatumValute") = DBNull.Value
            Else
                .Item("DatumValute") = DateValue(DatKal3)
            End If
            .Item("IndikatorCeneDob") = Val(Me.T22.Text)
            .Item("Sifarnik") = vlngSifarnik
            .Item("SifArtikla") = Me.T24.Text
            .Item("Kolicina") = Val(Me.T25.Text)
            .Item("Cena") = Val(Me.T26.Text)
            .Item("Rabat") = Val(Me.T27.Text)    'rabat
            .Item("RabatIznos") = dblRabat
            .Item("Akciza") = 0
            .Item("AkcizaIznos") = 0
            .Item("TaksaIznos") = Taksa
            .Item("ZavisniTrosakJM") = Val(Me.T28.Text)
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
            .Item("Marza") = Val(Me.T29.Text)
            .Item("MarzaIznos") = dblMarza

            .Item("Por1Iznos") = IznosPU1
            .Item("Por2Iznos") = IznosPU2
            .Item("Por3Iznos") = IznosPU3
            .Item("Por4Iznos") = IznosPU4
            .Item("VpCena") = Val(Me.T30.Text)
            .Item("VpVrednost") = VpVrednost
            .Item("IskMarza") = Val(Me.T31.Text)     'iskazana marza

            .Item("AvansnaS") = Val(Me.T32.Text)
            .Item("DatumS") = Now
            .Item("Korisnik") = vstrKORISNIK
            .Item("NazivTabele") = vTabela
            .Item("KontoA") = Me.lbKontoA.Text
            .Item("Proknjizen") = False
        End With

        '==============================================
        ' ZA ROBU UPISUJEMO U REALTIME
        ' !!!!!!!!!!!!!!!!!!!
        ' ZATVORITI TABELU ROBAX
        '==============================================
        PaziMag = Val(T1.Text)
        KojiMag = 0
        ' The new stock effect uses Konto, the value just written to Red1.
        PaziKonto = Konto
        NapuniCenu()
        IzmenaLagera("+")
        If Ispravno = False Then
            Me.Close()
            Exit Sub
        End If
        ' c_Novi keeps c after the addition so a failed write can remove it.
        c_Novi = c


        If vbooIspravka = False Then
            ' A new row joins myTable1 only after the stock update succeeded; an edited row is
            ' already in the table.
            myTable1.Rows.Add(Red1)
            BrojRedova = BrojRedova + 1
            TekuciRed = TekuciRed + 1
        End If

        ' FizickiUpis is tried up to ten times; the loop leaves early once Greska is False, and
        ' reaching Gre 10 is handled as failure.
        Gre = 0
        Do
            If vbooIspravka = False Then
                If vbooPostoji = False Then
                    ' For a new document still on the proposed number, Najveca runs again and
                    ' BrojDokumenta is reset from T2 before each attempt.
                    If PredlozenBroj = Val(T2.Text) Then
                        Najveca(vTabela, Magacin)
                        Red1.Item("BrojDokumenta") = Val(Me.T2.Text)
                    End If
                End If
            End If

            FizickiUpis(myTable1)
            If Ispravno = False Then
                Me.Close()
                Exit Sub
            End If
            Gre += 1
            If Gre = 10 Then
                Exit Do
            End If

            If Greska = False Then
                Exit Do
            End If
        Loop
        ' The stock changes are undone in reverse: an edit's old effect is restored with c_Stari
        ' and "+", then the new one removed with c_Novi and "-", before the form closes with
        ' Ispravno False.
        If Gre = 10 Then
            '-------------------------------------
            ' VRACANJE ZAPISA NAZAD U REALTIME
            '-------------------------------------

            '------------------------------------------------
            'OVA DOLE NIJE MALO VAZNA MOGLA BI SE PERFOR.DESITI DA PUSCE
            'AKO JE USAO U ISPRAVKU
            If vbooIspravka Then
                c = c_Stari
                IzmenaLagera("+")
                If Ispravno = False Then
                    Me.Close()
                End If
            End If
            c = c_Novi
            IzmenaLagera("-")
            If Ispravno = False Then
                Me.Close()
            End If
            '------------------------------------------------
            MessageBox.Show("Ne moze upis promena", "GRESKA", MessageBoxButtons.OK, _
                            MessageBoxIcon.Error, MessageBoxDefaultButton.Button3)
            Ispravno = False
            Me.Close()
            Exit Sub
        End If

        LabelRK.Text = BrojRedova
        ' Once written the document exists, so later saves skip the proposed-number handling and
        ' add items to it.
        vbooPostoji = True
        NalogGrid()
    End Sub

End Class
