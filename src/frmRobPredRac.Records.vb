' Shows, prices, saves and deletes the line items of a document held in myTable1, with Red1 as the
' current row. PrikaziZapis copies Red1 into the text boxes and labels, Racun turns quantity,
' price, discount and tax rates into line totals, and UpisiZapis writes the form back into Red1.
' Each save or delete first builds the stock record c from Red1 through NapuniCenu and passes it
' to IzmenaLagera, taking off the old line and adding the new one. It then retries FizickiUpis for
' up to ten tries and reverses the stock change if they run out. The key, enter and leave handlers
' shared by the text boxes keep input numeric and track the active box.
Imports System.Data.SqlClient
Imports Microsoft.Office.Interop
Imports System.Drawing.Printing

Partial Public Class frmRobPredRac
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Displays Red1 on the form. The header part is filled only outside edit mode, so in edit mode
    ''' the header typed on screen stays. q = 0 also fills the article part, and any other q clears
    ''' it. Nothing happens when vbooPostoji says there is no record.
    ''' </summary>
    Private Sub PrikaziZapis(ByVal q As Integer)

        If vbooPostoji = False Then Exit Sub
        'IDIS:
        Dim myRowTabela1 As DataRow

        myRowTabela1 = Red1
        If vbooIspravka = False Then
            With myRowTabela1
                'datumi:
                danmesgod(.Item("DatDokumenta"), dd, mm, gg)
                DatKal1 = Red1("DatDokumenta")  'PRIKAZUJE KALENDAR U UNIFORMNOM FORMATU YYYY/MM/DD
                T4.Text = dd
                T5.Text = mm
                T6.Text = gg

                T3.Text = Red1("BrojDokDrugi").ToString
                T20.Text = Red1("Konto")
                ' strIndikator_cit is cleared before the lookups; its value after VpCit is what
                ' lbKontoA shows and UpisiZapis stores as KontoA.
                strIndikator_cit = ""
                ' Each *Cit lookup takes its code from strSifra_cit and leaves the name in
                ' strNaziv_cit, so the code must be set just before each call and the name read
                ' right after, before the next lookup overwrites it.
                strSifra_cit = T20.Text
                KontoCit()      'in mobule1
                lb3.Text = strNaziv_cit
                T8.Text = Red1("Vd")
                strSifra_cit = T8.Text
                VdCit()
                lb4.Text = strNaziv_cit
                T9.Text = Red1("Nalog")

                T7.Text = Red1("Vp")
                strSifra_cit = T7.Text
                VpCit()
                lb1.Text = strNaziv_cit
                lbKontoA.Text = strIndikator_cit

                T10.Text = Red1("SifKomitenta")
                strSifra_cit = T10.Text
                KomitentCit()
                lb5.Text = strNaziv_cit
                'pocinjemo otpremu:
                T11.Text = Red1("BrojOtpremnice")

                danmesgod(.Item("DatumOtpremnice"), dd, mm, gg)
                DatKal2 = Red1("DatumOtpremnice")

                T12.Text = dd
                T13.Text = mm
                T14.Text = gg
                'komitent:
                T15.Text = Red1("SifraOtpreme")
                ' The shipping code goes through the same client lookup, so lb5 ends up with the
                ' name for SifraOtpreme, and lb14 gets its place from strMesto_cit.
                strSifra_cit = T15.Text
                KomitentCit()
                lb5.Text = strNaziv_cit
                lb14.Text = strMesto_cit

                'pocinjemo placanje:
                T16.Text = Red1("Napomena")
                T17.Text = Red1("NacinPlacanja")
                T18.Text = Red1("Dana")

                danmesgod(.Item("DatumValute"), dd, mm, gg)

                ' The value date has no input boxes: it is shown only as dd/mm/gg in lb6, and
                ' DatKal3 carries it for saving.
                DatKal3 = Red1("DatumValute")  'prikazuje kalendar u uniformnom formatu
                lb6.Text = dd & "/" & mm & "/" & gg

                T19.Text = Red1("IndPor")

            End With

        End If

        If q = 0 Then
            'pocinjemo prikaz artiklskog dela:
            T20.Text = Red1("Konto")
            T21.Text = Red1("SifArtikla")
            strSifra_cit = T21.Text
            ' vstrJm, vintTb and booPostoji_cit are read right after ArtCit as its results; the
            ' tax group lookup and the price and stock read run only when the article was found.
            ArtCit()
            lb9.Text = strNaziv_cit

            lb10.Text = vstrJm
            lb7.Text = vintTb

            If booPostoji_cit = True Then
                strSifra_cit = vintTb
                TbCit()
                lb8.Text = Zpp
                ' CitCenu reads stock for the warehouse in PaziMag, so it is set from T1 first.
                PaziMag = Val(T1.Text)
                CitCenu()
            End If

            T22.Text = Red1("Kolicina")
            Izgled(T22.Name, 3)


            T23.Text = Red1("Cena")
            Izgled(T23.Name, 2)
            T24.Text = Red1("Rabat")
            T25.Text = Red1("Danap")
            T26.Text = Red1("AvansnaS")
        Else
            T21.Text = ""
            T22.Text = ""
            T23.Text = ""
            T24.Text = ""
            T25.Text = ""
            T26.Text = ""
        End If

        myRowTabela1 = Nothing
        ' NalogGrid selects row TekuciRed, so TekuciRed must point at an existing row.
        LabelRK.Text = BrojRedova
        NalogGrid()

    End Sub

    ''' <summary>
    ''' Computes the line totals from T22 (quantity), T23 (price), T24 (discount %) and the four tax
    ''' rates pp(1) to pp(4), leaving them in shared fields that UpisiZapis stores. Each step is
    ''' rounded to two decimals through Format.
    ''' </summary>
    Private Sub Racun()

        Taksa = 0.0
        NFV = 0.0
        BFV = 0.0
        Porezi = 0.0
        Rabat = 0.0
        IznosP1 = 0.0
        IznosP2 = 0.0
        IznosP3 = 0.0
        IznosP4 = 0.0
        VBP = 0.0
        VpCena = 0.0
        RadnaCena = Val(T23.Text)

        ' For 10 × 5.00 with a 10% discount: BFV = 50.00, Rabat = 5.00, NFV = 45.00.
        BFV = Format(Val(T22.Text) * RadnaCena, "0.00")
        Rabat = Format(BFV * Val(T24.Text) / 100, "0.00")

        NFV = BFV - Rabat
        ' For MP the price includes tax, so when the firm pays tax NFV is reduced to its net base:
        ' with rates summing to 20, 45.00 / 120 × 100 = 37.50.
        If vRacInd1 = "MP" Then

            If vstrPDV_FIRME = "NE" Then

            Else
                NFV = Format(NFV / (100.0 + (pp(1) + pp(2) + pp(3) + pp(4))) * 100.0, "0.00")
            End If
        End If
        ' Each tax is taken on NFV: 37.50 × 20 / 100 = 7.50.
        IznosP1 = Format(NFV * pp(1) / 100.0, "0.00")
        IznosP2 = Format(NFV * pp(2) / 100.0, "0.00")
        IznosP3 = Format(NFV * pp(3) / 100.0, "0.00")
        IznosP4 = Format(NFV * pp(4) / 100.0, "0.00")

        Porezi = IznosP1 + IznosP2 + IznosP3 + IznosP4

        ' Taxes are cleared when IndPor is 1, the firm is not a taxpayer, or the client has the OS
        ' flag; the rates themselves are still stored with the row.
        If Val(T19.Text) = 1 Or vstrPDV_FIRME = "NE" Or vstrPDV_KOMITENTA = "OS" Then
            Porezi = 0.0
            IznosP1 = 0.0
            IznosP2 = 0.0
            IznosP3 = 0.0
            IznosP4 = 0.0

        End If

        ' MP gives NFV + Porezi, e.g. 37.50 + 7.50 = 45.00, back to the gross amount typed;
        ' otherwise tax is added on top, e.g. 45.00 + 9.00 = 54.00 at a 20% rate.
        If vRacInd1 = "MP" Then
            VBP = NFV + Porezi
        Else
            VBP = BFV - Rabat + Porezi
        End If

        ' UpisiZapis reads the gross value back from lb12 and uses BFV, Rabat, NFV and the tax
        ' amounts, so the saved totals are those of Racun's last run.
        lb12.Text = VBP

    End Sub

    ''' <summary>
    ''' Saves the current item, then moves focus to IdiNaTxt; in new-entry mode the article part is
    ''' cleared for the next item.
    ''' </summary>
    Private Sub UPISI()

        ' Edit mode without a loaded record is refused; the user must switch mode with F5/F6.
        If vbooIspravka = True And vbooPostoji = False Then
            MsgBox("Promenite MOD F5/F6 !", MsgBoxStyle.Information, "Upisivanje stavke")
            Exit Sub
        End If
        UpisiZapis()

        PosTxt.Enabled = False
        IdiNaTxt.Enabled = True       'pre nego sto se sporedi ime polja.
        IdiNaTxt.Focus()

        If vbooIspravka = False Then
            BrisiFormu(21)
            lb9.Text = ""
            lb10.Text = ""
        End If


    End Sub
    ''' <summary>
    ''' Writes the form into Red1 (a new row outside edit mode), updates stock and saves the table.
    ''' </summary>
    Private Sub UpisiZapis()

        If vbooPostoji = False Then
            ' While the document number in T2 is still the proposed one, Najveca is called for
            ' vTabela and Magacin before the number is used.
            If PredlozenBroj = Val(T2.Text) Then Najveca(vTabela, Magacin)
        End If

        ' In edit mode the old line is taken off stock first; NapuniCenu reads Red1, so this must
        ' happen before the row is overwritten below. c_Stari keeps this record for restoring on
        ' failure.
        If vbooIspravka = True Then
            PaziMag = Val(T1.Text)
            KojiMag = 0
            PaziKonto = KontoStari

            NapuniCenu()
            IzmenaLagera("-")
            ' If the stock update sets Ispravno to False, the form closes without saving.
            If Ispravno = False Then Me.Close() : Exit Sub
            c_Stari = c

        End If

        If vbooIspravka = False Then Red1 = myTable1.NewRow()

        Dim myRowTabela1 As DataRow

        myRowTabela1 = Red1

        If vbooIspravka = False Then
            myRowTabela1.Item("Firma") = vlngSIFRA_FIRME
            myRowTabela1.Item("Magacin") = Val(T1.Text)
            myRowTabela1.Item("BrojDokumenta") = Val(T2.Text)
            ' RB is the next line number NajveciRB gives for this document.
            NajveciRB(vTabela, Magacin, Val(T2.Text))
            myRowTabela1.Item("RB") = NajRB

            cmdIspravka.Enabled = True
            Button1.Enabled = True
            cmdStampa.Enabled = True
            StampajDokumentToolStripMenuItem.Enabled = True
            IspraviDokumentToolStripMenuItem.Enabled = True

        End If
        myRowTabela1.Item("DatDokumenta") = DateValue(DatKal1)
        myRowTabela1.Item("BrojDokDrugi") = T3.Text & " "
        myRowTabela1.Item("Konto") = T20.Text

        ' KontoStari now holds the saved account, so the next edit or delete takes stock off the
        ' right account.
        KontoStari = Red1("Konto")
        Konto = Red1("Konto")
        myRowTabela1.Item("Vd") = Val(T8.Text)
        myRowTabela1.Item("Nalog") = Val(T9.Text)

        myRowTabela1.Item("Vp") = Val(T7.Text)
        myRowTabela1.Item("SifKomitenta") = Val(T10.Text)
        myRowTabela1.Item("BrojOtpremnice") = T11.Text & " "
        myRowTabela1.Item("DatumOtpremnice") = DateValue(DatKal2)
        myRowTabela1.Item("SifraOtpreme") = T15.Text
        myRowTabela1.Item("Napomena") = T16.Text & ""
        myRowTabela1.Item("NacinPlacanja") = T17.Text & ""
        myRowTabela1.Item("Dana") = Val(T18.Text)
        myRowTabela1.Item("DatumValute") = DateValue(DatKal3)
        myRowTabela1.Item("IndPor") = Val(T19.Text)
        myRowTabela1.Item("Sifarnik") = vlngSifarnik
        myRowTabela1.Item("SifArtikla") = T21.Text
        myRowTabela1.Item("Kolicina") = CDec(Val(T22.Text))
        myRowTabela1.Item("Cena") = CDec(Val(T23.Text))
        ' VPVrednost, RabatIznos, NetoVrednost, the tax amounts and BrutoVrednost come from
        ' Racun's fields, not from the boxes.
        myRowTabela1.Item("VPVrednost") = BFV
        myRowTabela1.Item("Rabat") = CDec(Val(T24.Text))
        myRowTabela1.Item("Danap") = Val(T25.Text)
        myRowTabela1.Item("RabatIznos") = Rabat
        myRowTabela1.Item("NetoVrednost") = CDec(NFV)
        myRowTabela1.Item("Tb") = Val(lb7.Text)

        myRowTabela1.Item("SifraPoreza1") = Val(po(1))
        myRowTabela1.Item("Por1") = Val(pp(1))
        myRowTabela1.Item("Por1Iznos") = IznosP1
        myRowTabela1.Item("SifraPoreza2") = po(2)

        myRowTabela1.Item("Por2") = pp(2)
        myRowTabela1.Item("Por2Iznos") = IznosP2
        myRowTabela1.Item("SifraPoreza3") = po(3)
        myRowTabela1.Item("Por3") = pp(3)
        myRowTabela1.Item("Por3Iznos") = IznosP3

        myRowTabela1.Item("SifraPoreza4") = po(4)
        myRowTabela1.Item("Por4") = pp(4)

        myRowTabela1.Item("Por4Iznos") = IznosP4

        myRowTabela1.Item("BrutoVrednost") = CDec(Val(lb12.Text))
        myRowTabela1.Item("AvansnaS") = Val(T26.Text)

        myRowTabela1.Item("DatumS") = Now

        myRowTabela1.Item("Korisnik") = vstrKORISNIK
        myRowTabela1.Item("NazivTabele") = vTabela
        myRowTabela1.Item("KontoA") = lbKontoA.Text


        myRowTabela1 = Nothing

        ' The new values are added to stock from the updated row; c_Novi keeps this record to take
        ' back if saving fails.
        PaziMag = Val(T1.Text)
        KojiMag = 0
        PaziKonto = Konto

        NapuniCenu()
        IzmenaLagera("+")
        If Ispravno = False Then Me.Close() : Exit Sub
        c_Novi = c


        ' Only a new row is added to the table and counted; an edited row is already in it.
        If vbooIspravka = False Then
            myTable1.Rows.Add(Red1)
            BrojRedova = BrojRedova + 1
            TekuciRed = TekuciRed + 1
        End If

        Gre = 0
        ' FizickiUpis sets Greska on failure and is retried; for a new document still on its
        ' proposed number, Najveca runs before each try and T2 is stored into the row again.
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
            If Ispravno = False Then Me.Close() : Exit Sub

            Gre = Gre + 1
            ' The loop stops after ten tries, and reaching ten is handled below as a failure.
            If Gre = 10 Then Exit Do
        Loop While Greska = True


        ' Stock is restored in reverse order: in edit mode the old line is added back, then the
        ' new line is taken off, and the form closes.
        If Gre = 10 Then
            If vbooIspravka = True Then
                c = c_Stari
                IzmenaLagera("+")
                If Ispravno = False Then Me.Close()
            End If

            c = c_Novi
            IzmenaLagera("-")
            If Ispravno = False Then Me.Close()
            MessageBox.Show("Ne moze upis promena", "GRESKA", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button3)
            Ispravno = False
            Me.Close()
            Exit Sub

        End If
        LabelRK.Text = BrojRedova
        ' After a save the item counts as existing, so later saves update it.
        vbooPostoji = True
        NalogGrid()

    End Sub
    ''' <summary>
    ''' Deletes the current item in edit mode: takes it off stock, deletes Red1 and saves with the
    ''' same ten-try retry as UpisiZapis.
    ''' </summary>
    Private Sub BrisiZapis()

        If vbooIspravka = True And vbooPostoji = True Then
            PaziMag = Val(T1.Text)
            KojiMag = 0
            PaziKonto = KontoStari

            ' NapuniCenu must read Red1 before Delete, because the fields of a deleted DataRow can
            ' no longer be read by default.
            NapuniCenu()
            IzmenaLagera("-")
            If Ispravno = False Then Me.Close() : Exit Sub
            c_Stari = c

            Red1.Delete()

            Gre = 0
            Do

                FizickiUpis(myTable1)
                If Ispravno = False Then Me.Close() : Exit Sub
                Gre = Gre + 1
                If Gre = 10 Then Exit Do
            Loop While Greska = True

            ' When the tries run out, the line is added back to stock and RejectChanges undoes the
            ' delete.
            If Gre = 10 Then
                c = c_Stari
                IzmenaLagera("+")
                If Ispravno = False Then Me.Close()
                Red1.RejectChanges()
                MessageBox.Show("Ne moze upis promena", "GRESKA", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button3)
                Ispravno = False
                Me.Close()
                Exit Sub

            End If

            BrojRedova = BrojRedova - 1

            ' With no items left the form returns to entering a new document, with item commands
            ' disabled and T1 focused.
            If BrojRedova = 0 Then

                BrisiFormu(2)
                Unos()
                cmdStampa.Enabled = False
                cmdIspravka.Enabled = False
                Button1.Enabled = False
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
            Else

                ' Otherwise the previous row is shown, clamped at 0, and KontoStari is reloaded so
                ' the next edit reverses the right account.
                TekuciRed = TekuciRed - 1
                If TekuciRed < 0 Then TekuciRed = 0
                Red1 = myTable1.Rows(TekuciRed)
                KontoStari = Red1("Konto")
                PrikaziZapis(0)

            End If

        ElseIf vbooIspravka = False Then
            MsgBox("Predjite u MOD ZA ISPRAVKU I BRISANJE. Pritisnite F6 !", MsgBoxStyle.Information, "Brisanje stavke")
            Exit Sub

        ElseIf vbooPostoji = False Then
            MsgBox("Dokument (STAVKA) ne postoji !", MsgBoxStyle.Information, "Brisanje stavke")
            Exit Sub

        End If

    End Sub
    ''' <summary>
    ''' Reads price and stock for warehouse PaziMag, account T20 and article T21 through CitajCenu,
    ''' showing the stock vStanje in lb11. vCena replaces T23 only in new-entry mode, so an edited
    ''' item keeps its stored price.
    ''' </summary>
    Private Sub CitCenu()

        c.Firma = vlngSIFRA_FIRME
        c.Magacin = PaziMag
        c.Konto = T20.Text
        c.SifArtikla = T21.Text
        CitajCenu()
        lb11.Text = vStanje

        If vbooIspravka = False Then

            T23.Text = vCena
            Izgled("T23", 2)
        End If

    End Sub
    ''' <summary>
    ''' Builds the stock record c from Red1, not from the form, so the order of calls decides
    ''' whether it holds old or new values. With Rezrvacija the quantity goes to Ztv; otherwise it
    ''' is an outflow Izlaz with value Pot from VpVrednost. The other movement fields are zeroed, so
    ''' IzmenaLagera applies just this line.
    ''' </summary>
    Private Sub NapuniCenu()

        'NAMESTANJE RECORD-a:
        Dim myRowTabela7 As DataRow
        myRowTabela7 = Red1

        c.Firma = myRowTabela7.Item("Firma")
        c.Magacin = myRowTabela7.Item("Magacin")
        c.Konto = myRowTabela7.Item("Konto")
        c.SifArtikla = myRowTabela7.Item("SifArtikla")
        c.DatVeliko = myRowTabela7.Item("DatDokumenta")
        c.CenaVeliko = 0.0
        c.MarzaVeliko = 0.0
        If Rezrvacija = True Then
            c.Ztv = myRowTabela7.Item("Kolicina")
            c.Izlaz = 0.0
            c.Pot = 0.0
        Else
            c.Ztv = 0.0
            c.Izlaz = myRowTabela7.Item("Kolicina")
            c.Pot = myRowTabela7.Item("VpVrednost")
        End If


        c.Ulaz = 0.0
        c.Dug = 0.0
        c.NabCena = 0.0
        c.Bpos = 0
        c.Imar = 0.0
        c.Omar = 0.0
        c.MarzaIznos = 0.0
        c.Postoji = False
        c.Sifarnik = vlngSifarnik

        c.Korisnik = vstrKORISNIK
        myRowTabela7 = Nothing

    End Sub
    ''' <summary>
    ''' Rebinds the grid to myTable1 and selects and scrolls to TekuciRed, which must be a valid row
    ''' index.
    ''' </summary>
    Private Sub NalogGrid()

        DataGridView1.DataSource = myTable1
        DataGridView1.ClearSelection()
        DataGridView1.Rows(TekuciRed).Selected = True
        DataGridView1.FirstDisplayedScrollingRowIndex = TekuciRed
        KontoCit()
    End Sub

    ''' <summary>
    ''' Filters typed characters by ImePolja, the current field name, not by sender. Backspace
    ''' always passes and '[' is dropped.
    ''' </summary>
    Private Sub T1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles T21.KeyPress, T22.KeyPress, T23.KeyPress, T24.KeyPress, T25.KeyPress, T26.KeyPress, T20.KeyPress, T16.KeyPress, T18.KeyPress, T17.KeyPress, T10.KeyPress, T11.KeyPress, T12.KeyPress, T13.KeyPress, T14.KeyPress, T15.KeyPress, T19.KeyPress, T8.KeyPress, T7.KeyPress, T9.KeyPress, T3.KeyPress, T4.KeyPress, T5.KeyPress, T6.KeyPress, T2.KeyPress, T1.KeyPress, T0.KeyPress

        If e.KeyChar = vbBack Then Exit Sub
        If e.KeyChar = ("[") Then e.KeyChar = ""

        ' Codes, document numbers and date parts accept digits only.
        If ImePolja = "T1" Or ImePolja = "T2" Or ImePolja = "T2" Or ImePolja = "T3" Or ImePolja = "T4" Or ImePolja = "T5" Or ImePolja = "T6" Or ImePolja = "T7" Or ImePolja = "T8" Or ImePolja = "T9" Or ImePolja = "T10" Or ImePolja = "T12" Or ImePolja = "T13" Or ImePolja = "T14" Or ImePolja = "T15" Or ImePolja = "T18" Or ImePolja = "T19" Or ImePolja = "T25" Then
            strCeliBrojevi = "0123456789"
            If InStr(strCeliBrojevi, e.KeyChar) = 0 Then e.KeyChar = ""
        End If

        ' Quantity also accepts '-' and '.', so negative and fractional quantities can be typed;
        ' price, discount and T26 accept '.' but no sign.
        If ImePolja = "T22" Then
            strCeliBrojevi = "-.0123456789"
            If InStr(strCeliBrojevi, e.KeyChar) = 0 Then e.KeyChar = ""
        End If
        If ImePolja = "T23" Or ImePolja = "T24" Or ImePolja = "T26" Then
            strCeliBrojevi = ".0123456789"
            If InStr(strCeliBrojevi, e.KeyChar) = 0 Then e.KeyChar = ""
        End If

    End Sub
    ''' <summary>
    ''' Remembers the box in StojiNaTB, selects all its text so typing replaces it, and highlights
    ''' it yellow.
    ''' </summary>
    Private Sub T1_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles T21.Enter, T22.Enter, T23.Enter, T24.Enter, T25.Enter, T26.Enter, T20.Enter, T16.Enter, T18.Enter, T17.Enter, T10.Enter, T11.Enter, T12.Enter, T13.Enter, T14.Enter, T15.Enter, T19.Enter, T8.Enter, T7.Enter, T9.Enter, T3.Enter, T4.Enter, T5.Enter, T6.Enter, T2.Enter, T1.Enter, T0.Enter

        StojiNaTB = sender
        StojiNaTB.Select(0, Len(StojiNaTB.Text))
        StojiNaTB.BackColor = Color.Yellow
        StojiNaTB.Focus()
    End Sub

    ''' <summary>
    ''' Removes the highlight and keeps the box just left in vintIndexTB.
    ''' </summary>
    Private Sub T1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles T21.Leave, T22.Leave, T23.Leave, T24.Leave, T25.Leave, T26.Leave, T20.Leave, T16.Leave, T18.Leave, T17.Leave, T10.Leave, T11.Leave, T12.Leave, T13.Leave, T14.Leave, T15.Leave, T19.Leave, T8.Leave, T7.Leave, T9.Leave, T3.Leave, T4.Leave, T5.Leave, T6.Leave, T2.Leave, T1.Leave, T0.Leave
        StojiNaTB.BackColor = Color.White
        vintIndexTB = StojiNaTB

    End Sub


    Private Sub cmdIspravka_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdIspravka.Click

        Ispravka()

    End Sub

End Class
