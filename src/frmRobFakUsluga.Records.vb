' Loads, shows, prices, saves and deletes the item rows of one document in table RobFakUsluga,
' keyed by vlngSIFRA_FIRME, the number in T1 (Magacin) and the number in T2 (BrojDokumenta).
' CitajPromene fills myTable1 and points Red1 at the last row. PrikaziZapis copies Red1 into the
' controls, Racun turns the entered figures into discount, tax and gross amounts, and UpisiZapis
' writes those amounts into Red1. The methods share Red1, TekuciRed, BrojRedova, vbooPostoji and
' vbooIspravka, and UpisiZapis stores whatever Racun last left in BFV, Rabat, NFV, IznosP1–IznosP4
' and lb12. Saves and deletes call IzmenaLagera with "-" for the old row and "+" for the new one,
' retry FizickiUpis, and make the opposite calls if that keeps failing.
Partial Public Class frmRobFakUsluga
    Inherits System.Windows.Forms.Form

    Private Sub CitajPromene()
        ' Val reads up to the first character it cannot parse, so empty or non-numeric text
        ' becomes 0 and "12a" becomes 12; CInt then rounds, so only numbers are placed into the
        ' concatenated SQL.
        gSQL = "SELECT * FROM RobFakUsluga WHERE Firma =" & vlngSIFRA_FIRME & " AND Magacin =" & CInt(Val(T1.Text)) & " AND BrojDokumenta =" & CInt(Val(T2.Text)) & " ORDER BY RB"
        CitajTabelu1(myTable1, gSQL, " ")
        BrojRedova = BrojRedovaW1
        ' Because of ORDER BY RB, TekuciRed points at the row with the highest RB; with 3 rows it
        ' is 2, and with none it is -1 and no row is read.
        TekuciRed = BrojRedova - 1
        If BrojRedova < 1 Then
            Parametri()
            vbooPostoji = False
        Else
            vbooPostoji = True
            ' Rows already exist under the number held in PredlozenBroj, so no row is loaded and
            ' the user is sent back to T1, while vbooPostoji stays True.
            If Val(T2.Text) = PredlozenBroj Then
                MsgBox("Ovaj broj dokumenta je vec neko zauzeo  !", MsgBoxStyle.Information, "Obavestenje")
                T2.Enabled = False
                T1.Enabled = True
                T1.Focus()
                Exit Sub
            End If
            Red1 = myTable1.Rows(TekuciRed)
            ' Later "-" calls in UpisiZapis and BrisiZapis pass KontoStari as PaziKonto, so they
            ' use the account the row was saved with, not whatever is in T20.
            KontoStari = Red1.Item("Konto")
            cmdNov.Enabled = True
            cmdIspravka.Enabled = True
            cmdStampa.Enabled = True
            NovToolStripMenuItem.Enabled = True
            IspraviDokumentToolStripMenuItem.Enabled = True
            StampajDokumentToolStripMenuItem.Enabled = True
            BrisiStavkuToolStripMenuItem.Enabled = False
            ' A q other than 0 fills only the header fields and blanks the item fields.
            PrikaziZapis(1)
            StojiNaTB.Enabled = False
            IdiNaTxt.Enabled = True
            IdiNaTxt.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Returns at once when no row is loaded. Header fields are refreshed only outside edit mode,
    ''' and item fields only when q is 0.
    ''' </summary>
    Private Sub PrikaziZapis(ByVal q As Integer)
        If vbooPostoji = False Then Exit Sub
        Dim i As System.Data.DataRow
        i = Red1
        ' Read even in edit mode, because UPISI and BrisiZapis refuse any change while it is True.
        Proknjizen = i.Item("Proknjizen")
        If vbooIspravka = False Then
            danmesgod(i("DatDokumenta"), dd, mm, gg)
            ' DatKal1, DatKal2 and DatKal3 keep the full dates that UpisiZapis writes back; the
            ' dd, mm, gg values left by danmesgod are only for display.
            DatKal1 = Red1.Item("DatDokumenta")
            T4.Text = dd
            T5.Text = mm
            T6.Text = gg
            T3.Text = i.Item("BrojDokDrugi").ToString
            T8.Text = Red1.Item("Vd")
            strSifra_cit = T8.Text
            VdCit()
            lb4.Text = strNaziv_cit
            T9.Text = Red1.Item("Nalog")
            T7.Text = Red1.Item("Vp")
            strSifra_cit = T7.Text
            VpCit()
            lb1.Text = strNaziv_cit
            lbKontoA.Text = strIndikator_cit
            T10.Text = Red1.Item("SifKomitenta")
            strSifra_cit = T10.Text
            KomitentCit()
            lb5.Text = strNaziv_cit
            T11.Text = i.Item("BrojOtpremnice").ToString
            danmesgod(i("DatumOtpremnice"), dd, mm, gg)
            DatKal2 = Red1.Item("DatumOtpremnice")
            T12.Text = dd
            T13.Text = mm
            T14.Text = gg
            T15.Text = Red1.Item("SifraOtpreme")
            strSifra_cit = T15.Text
            KomitentCit()
            lb5.Text = strNaziv_cit
            ' lb14 takes strMesto_cit from the KomitentCit lookup of SifraOtpreme.
            lb14.Text = strMesto_cit
            T16.Text = Red1.Item("Napomena")
            T17.Text = Red1.Item("NacinPlacanja")
            T18.Text = Red1.Item("Dana")
            danmesgod(i("DatumValute"), dd, mm, gg)
            DatKal3 = Red1.Item("DatumValute")
            lb6.Text = dd & "/" & mm & "/" & gg
            T19.Text = Red1.Item("IndPor")
            T20.Text = Red1.Item("Konto")
        End If

        If q = 0 Then
            T20.Text = Red1.Item("Konto")
            strIndikator_cit = ""
            strSifra_cit = T20.Text
            KontoCit()
            lb3.Text = strNaziv_cit
            T21.Text = Red1.Item("SifArtikla")
            strSifra_cit = T21.Text
            ArtCit()
            lb9.Text = strNaziv_cit
            lb10.Text = vstrJm
            lb7.Text = vintTb
            ' The Tb lookup and CitCenu run only when ArtCit set booPostoji_cit; PaziMag is taken
            ' from T1, so the stock figure in lb11 is for this document's Magacin.
            If booPostoji_cit Then
                strSifra_cit = vintTb
                TbCit()
                lb8.Text = Zpp
                PaziMag = Val(T1.Text)
                CitCenu()
            End If
            T22.Text = Red1.Item("Kolicina")
            Izgled(T22.Name, 3)
            T23.Text = Red1.Item("Cena")
            Izgled(T23.Name, 2)
            T24.Text = Red1.Item("Rabat")
            T25.Text = Red1.Item("Danap")
            T26.Text = Red1.Item("AvansnaS")
            ' An item code that is empty or non-numeric gives 0 here and shows T27 and T28.
            ' Nothing in this method hides them again.
            If Val(T21.Text) = 0 Then
                T27.Visible = True
                T28.Visible = True
            End If
            T27.Text = Red1.Item("Artikal1")
            T28.Text = Red1.Item("Artikal2")
        Else
            T21.Text = ""
            T22.Text = ""
            T23.Text = ""
            T24.Text = ""
            T25.Text = ""
            T26.Text = ""
            T27.Text = ""
            T28.Text = ""
        End If
        i = Nothing
        LabelRK.Text = BrojRedova
        ' NalogGrid needs TekuciRed to be a valid row index at this point.
        NalogGrid()
    End Sub
    ''' <summary>
    ''' Works from T22, T23 and T24, which PrikaziZapis fills from Kolicina, Cena and Rabat. Each
    ''' Format result is a string rounded to two places and is converted back on assignment. For
    ''' example, 2 × 10.50 gives BFV 21.00 and a 10% discount gives Rabat 2.10 and NFV 18.90.
    ''' </summary>
    Private Sub Racun()
        Taksa = 0 : NFV = 0 : BFV = 0 : Porezi = 0 : Rabat = 0 : IznosP1 = 0
        IznosP2 = 0 : IznosP3 = 0 : IznosP4 = 0 : VBP = 0 : VpCena = 0
        RadnaCena = Val(T23.Text)
        BFV = Format(Val(T22.Text) * RadnaCena, "0.00")
        Rabat = Format(BFV * Val(T24.Text) / 100, "0.00")
        NFV = BFV - Rabat
        If vRacInd1 = "MP" Then
            If vstrPDV_FIRME = "NE" Then
            Else
                ' With tax included in MP prices, the sum of the four rates is taken out. For
                ' example, 120 with rates adding to 20 gives 120 / 120 × 100 = 100.
                NFV = Format(NFV / (100 + (pp(1) + pp(2) + pp(3) + pp(4))) * 100, "0.00")
            End If
        End If
        IznosP1 = Format(NFV * pp(1) / 100, "0.00")
        IznosP2 = Format(NFV * pp(2) / 100, "0.00")
        IznosP3 = Format(NFV * pp(3) / 100, "0.00")
        IznosP4 = Format(NFV * pp(4) / 100, "0.00")
        Porezi = IznosP1 + IznosP2 + IznosP3 + IznosP4
        ' Any one of these conditions zeroes every tax amount. In MP mode NFV is recomputed below
        ' anyway, so the net then equals the discounted gross.
        If Val(T19.Text) = 1 Or vstrPDV_FIRME = "NE" Or vstrPDV_KOMITENTA = "OS" Then
            Porezi = 0 : IznosP1 = 0 : IznosP2 = 0 : IznosP3 = 0 : IznosP4 = 0
        End If
        ' In retail, the gross value is what was entered less the discount and the net value is the
        ' gross minus taxes. For example, BFV 120 with 20% tax gives tax 20, NFV 100, VBP 120.
        If vRacInd1 = "MP" Then
            VBP = BFV - Rabat
            NFV = VBP - Porezi
        Else
            ' Outside MP the taxes are added on top; 18.90 with a 20% rate gives 3.78 tax and VBP
            ' 22.68.
            VBP = BFV - Rabat + Porezi
        End If
        ' UpisiZapis stores BrutoVrednost from this label, not from VBP.
        lb12.Text = VBP
    End Sub
    Private Sub UPISI()
        ' Posted documents cannot be saved.
        If Proknjizen Then
            MessageBox.Show("Ovaj dokument je proknjizen u glavnoj knjizi, ne mozete ga menjati!", "UPOZORENJE", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button3)
            vintIndexTB.Focus()
            Exit Sub
        End If
        ' Edit mode without an existing row is rejected. After a save in entry mode,
        ' BrisiFormu(21) clears the form for the next item.
        If vbooIspravka = True And vbooPostoji = False Then
            MsgBox("Promenite MOD F5/F6 !", MsgBoxStyle.Information, "Upisivanje stavke")
        Else
            UpisiZapis()
            PosTxt.Enabled = False
            IdiNaTxt.Enabled = True
            IdiNaTxt.Focus()
            If vbooIspravka = False Then
                BrisiFormu(21)
                lb9.Text = "" : lb10.Text = ""
            End If
        End If
    End Sub
    Private Sub UpisiZapis()
        Dim i As System.Data.DataRow
        ' **************** POCETNA PROVERA ********************************
        If vbooPostoji = False Then
            If PredlozenBroj = Val(T2.Text) Then Najveca(vTabela, Magacin)
        End If
        ' Provera ispravnosti starih podataka, da li se vratio lager i stanje ????????????????????????????
        If vbooIspravka = True Then
            ' This must run before Red1 is overwritten, because NapuniCenu reads the old row's
            ' quantity, value and date from Red1. Here IzmenaLagera gets "-" with the old account,
            ' and c_Stari is kept for a rollback.
            If Not Len(Red1.Item("SifArtikla")) = 0 Then
                PaziMag = Val(T1.Text)
                KojiMag = 0
                PaziKonto = KontoStari
                NapuniCenu()
                IzmenaLagera("-")
                ' An IzmenaLagera failure reported through Ispravno closes the whole form.
                If Ispravno = False Then Me.Close() : Exit Sub
                c_Stari = c
            End If
        End If

        ' **************** UPISIVANJE U NIZ 1 ********************************
        If vbooIspravka = False Then Red1 = myTable1.NewRow()
        i = Red1
        If vbooIspravka = False Then
            i.Item("Firma") = vlngSIFRA_FIRME
            i.Item("Magacin") = Val(T1.Text)
            i.Item("BrojDokumenta") = Val(T2.Text)
            NajveciRB(vTabela, Magacin, Val(T2.Text))
            ' RB comes from NajRB after NajveciRB runs for this document.
            i.Item("RB") = NajRB
            cmdIspravka.Enabled = True
            cmdStampa.Enabled = True
            StampajDokumentToolStripMenuItem.Enabled = True
            IspraviDokumentToolStripMenuItem.Enabled = True
            ' A new row takes Konto_mag as its account, replacing what was in T20.
            T20.Text = Konto_mag
        End If
        i.Item("DatDokumenta") = DateValue(DatKal1)
        i.Item("BrojDokDrugi") = T3.Text & " "
        i.Item("Konto") = T20.Text
        ' KontoStari now matches the stored account, so the next edit or delete reverses against
        ' it.
        KontoStari = Red1.Item("Konto") : Konto = Red1.Item("Konto")
        i.Item("Vd") = Val(T8.Text)
        i.Item("Nalog") = Val(T9.Text)
        i.Item("Vp") = Val(T7.Text)
        i.Item("SifKomitenta") = Val(T10.Text)
        i.Item("BrojOtpremnice") = T11.Text & " "
        i.Item("DatumOtpremnice") = DateValue(DatKal2)
        i.Item("SifraOtpreme") = T15.Text
        i.Item("Napomena") = T16.Text & ""
        i.Item("NacinPlacanja") = T17.Text & ""
        i.Item("Dana") = Val(T18.Text)
        i.Item("DatumValute") = DateValue(DatKal3)
        i.Item("IndPor") = Val(T19.Text)
        i.Item("Sifarnik") = vlngSifarnik
        i.Item("SifArtikla") = T21.Text
        ' CDec raises an exception for empty or non-numeric text, while the Val fields around it
        ' turn such text into 0.
        i.Item("Kolicina") = CDec(T22.Text)
        i.Item("Cena") = CDec(T23.Text)
        i.Item("VPVrednost") = BFV
        i.Item("Rabat") = CDec(Val(T24.Text))
        i.Item("Danap") = Val(T25.Text)
        i.Item("RabatIznos") = Rabat
        i.Item("NetoVrednost") = CDec(NFV)
        '18.11.2014.
        i.Item("Tb") = Val(lb7.Text)
        i.Item("SifraPoreza1") = Val(po(1))
        i.Item("Por1") = Val(pp(1))
        i.Item("Por1Iznos") = IznosP1
        i.Item("SifraPoreza2") = po(2)
        i.Item("Por2") = pp(2)
        i.Item("Por2Iznos") = IznosP2
        i.Item("SifraPoreza3") = po(3)
        i.Item("Por3") = pp(3)
        i.Item("Por3Iznos") = IznosP3
        i.Item("SifraPoreza4") = po(4)
        i.Item("Por4") = pp(4)
        i.Item("Por4Iznos") = IznosP4
        i.Item("BrutoVrednost") = CDec(Val(lb12.Text))
        '18.11.2014.
        i.Item("AvansnaS") = Val(T26.Text)
        i.Item("DatumS") = Now
        i.Item("Korisnik") = vstrKORISNIK
        i.Item("NazivTabele") = vTabela
        i.Item("KontoA") = lbKontoA.Text
        i.Item("Artikal1") = T27.Text & ""
        i.Item("Artikal2") = T28.Text & ""
        i.Item("Proknjizen") = False
        i = Nothing

        ' **************** NOVO STANJE U LAGER ********************************
        If Not Len(Red1.Item("SifArtikla")) = 0 Then
            PaziMag = Val(T1.Text)
            KojiMag = 0
            PaziKonto = Konto
            NapuniCenu()
            IzmenaLagera("+")
            If Ispravno = False Then Me.Close() : Exit Sub
            c_Novi = c
        End If
        If vbooIspravka = False Then
            myTable1.Rows.Add(Red1)
            BrojRedova = BrojRedova + 1
            TekuciRed = TekuciRed + 1
        End If

        ' FizickiUpis is retried while Greska stays True. Reaching Gre = 10 is treated as failure,
        ' even when the tenth attempt cleared Greska.
        Gre = 0
        Do
            If vbooIspravka = False Then
                If vbooPostoji = False Then
                    ' After each Najveca call in a new document, BrojDokumenta is reset from T2,
                    ' so whatever T2 holds then is the number written.
                    If PredlozenBroj = Val(T2.Text) Then
                        Najveca(vTabela, Magacin)
                        Red1.Item("BrojDokumenta") = Val(T2.Text)
                    End If
                End If
            End If
            FizickiUpis(myTable1)
            If Ispravno = False Then Me.Close() : Exit Sub
            Gre = Gre + 1
            If Gre = 10 Then Exit Do
        Loop While Greska
        ' Rolls back: the old row's effect is restored with "+" from c_Stari, the new effect is
        ' removed with "-" from c_Novi, and the form closes with Ispravno False.
        If Gre = 10 Then
            If vbooIspravka = True Then
                If Not Len(Red1.Item("SifArtikla")) = 0 Then
                    c = c_Stari
                    IzmenaLagera("+")
                    If Ispravno = False Then Me.Close()
                End If
            End If
            If Not Len(Red1.Item("SifArtikla")) = 0 Then
                c = c_Novi
                IzmenaLagera("-")
                If Ispravno = False Then Me.Close()
            End If
            MessageBox.Show("Ne moze upis promena", "GRESKA", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button3)
            Ispravno = False
            Me.Close()
            Exit Sub
        End If
        LabelRK.Text = BrojRedova
        ' From here on the document counts as existing, so later saves skip the proposed-number
        ' handling.
        vbooPostoji = True
        NalogGrid()
    End Sub
    Private Sub BrisiZapis()
        If Proknjizen Then
            MessageBox.Show("Ovaj dokument je proknjizen u glavnoj knjizi, ne mozete ga menjati!", "UPOZORENJE", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button3)
            vintIndexTB.Focus()
            Exit Sub
        End If
        ' Deleting works only in edit mode on an existing row. The other two branches just tell
        ' the user why nothing happened.
        If vbooIspravka = True And vbooPostoji = True Then
            If Not Len(Red1.Item("SifArtikla")) = 0 Then
                PaziMag = Val(T1.Text)
                KojiMag = 0
                PaziKonto = KontoStari
                NapuniCenu()
                IzmenaLagera("-")
                If Ispravno = False Then Me.Close() : Exit Sub
                c_Stari = c
            End If
            ' Delete only marks the row. The row's fields can then be read only through
            ' DataRowVersion.Original, which the failure path below uses.
            Red1.Delete()
            Gre = 0
            Do
                FizickiUpis(myTable1)
                If Ispravno = False Then Me.Close() : Exit Sub
                Gre = Gre + 1
                If Gre = 10 Then Exit Do
            Loop While Greska
            If Gre = 10 Then
                If Not Len(Red1.Item("SifArtikla", System.Data.DataRowVersion.Original)) = 0 Then
                    c = c_Stari
                    IzmenaLagera("+")
                    If Ispravno = False Then Me.Close()
                End If
                MessageBox.Show("Ne moze upis promena", "GRESKA", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button3)
                Ispravno = False
                Me.Close()
                Exit Sub
            End If
            BrojRedova = BrojRedova - 1
            ' When the last row is gone, the form returns to new-document entry with the document
            ' buttons and menus disabled.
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
            Else
                TekuciRed = TekuciRed - 1
                ' The index moves to the previous row but never below 0, so deleting at index 0
                ' shows the row now first.
                If TekuciRed < 0 Then TekuciRed = 0
                Red1 = myTable1.Rows(TekuciRed)
                KontoStari = Red1.Item("Konto")
                PrikaziZapis(0)
            End If
        ElseIf vbooIspravka = False Then
            MsgBox("Predjite u MOD ZA ISPRAVKU I BRISANJE. Pritisnite F6 !", MsgBoxStyle.Information, "Brisanje stavke")
            Exit Sub
        Else
            If vbooPostoji = False Then
                MsgBox("Dokument (STAVKA) ne postoji !", MsgBoxStyle.Information, "Brisanje stavke")
            Else
                ' ne treba nista raditi
            End If
        End If
    End Sub
    ''' <summary>
    ''' Fills c from T20 and T21, not from Red1, so the stock and price shown follow the current
    ''' entry. A value of 1 in T26 (AvansnaS) sets Lager to False.
    ''' </summary>
    Private Sub CitCenu()
        c.Firma = vlngSIFRA_FIRME : c.Magacin = PaziMag : c.Konto = T20.Text : c.SifArtikla = T21.Text
        Lager = True
        If Val(T26.Text) = 1 Then Lager = False
        CitajCenu()
        lb11.Text = vStanje
        ' The looked-up price replaces T23 only when entering, so an edited row keeps its stored
        ' price.
        If vbooIspravka = False Then
            T23.Text = vCena
            Izgled("T23", 2)
        End If
    End Sub
    ''' <summary>
    ''' Fills c from the stored row in Red1, with Kolicina as Izlaz and VpVrednost as Pot, and
    ''' zeroes the other amounts. Callers must set PaziMag and PaziKonto first, and the "+" or "-"
    ''' passed to IzmenaLagera decides the direction.
    ''' </summary>
    Private Sub NapuniCenu()
        Dim i As System.Data.DataRow
        i = Red1
        Lager = True
        If Val(i.Item("AvansnaS")) = 1 Then Lager = False
        c.Firma = i.Item("Firma")
        c.Magacin = PaziMag
        c.Konto = PaziKonto
        c.SifArtikla = i.Item("SifArtikla")
        c.DatVeliko = i.Item("DatDokumenta")
        c.CenaVeliko = 0
        c.MarzaVeliko = 0
        c.Ztv = 0
        c.Izlaz = i.Item("Kolicina")
        c.Ulaz = 0
        c.Pot = i.Item("VpVrednost")
        c.Dug = 0
        c.NabCena = 0
        c.Bpos = 0
        c.Imar = 0
        c.Omar = 0
        c.MarzaIznos = 0
        c.Postoji = False
        c.Sifarnik = vlngSifarnik
        c.Korisnik = vstrKORISNIK
        i = Nothing
    End Sub
    Private Sub NalogGrid()
        DataGridView1.DataSource = myTable1
        DataGridView1.ClearSelection()
        ' Rows(TekuciRed) throws ArgumentOutOfRangeException when TekuciRed is -1 or past the last
        ' row.
        DataGridView1.Rows(TekuciRed).Selected = True
        DataGridView1.FirstDisplayedScrollingRowIndex = TekuciRed
        KontoCit()
    End Sub
End Class
