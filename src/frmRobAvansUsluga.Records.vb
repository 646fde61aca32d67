' Shows, calculates, saves and deletes the rows of one document kept in the DataTable myTable1,
' with the current row reached through Red1. The flag vbooIspravka picks between entering new rows
' and correcting existing ones, and vbooPostoji tells whether the document already has rows. Racun
' leaves its amounts in shared variables and in lb12, and UpisiZapis copies them into the row, so
' Racun must run on the current inputs first. Saves and deletions reach storage through
' FizickiUpis with up to ten attempts. Code lookups follow one pattern: set strSifra_cit, call a
' ...Cit routine, then read strNaziv_cit or strIndikator_cit.
Imports System.Windows.Forms.DataGridView
Imports System.Data.SqlClient
Partial Public Class frmRobAvansUsluga
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills the form from Red1. With q = 0 it also loads the row's item fields, and any other q
    ''' blanks them. Nothing happens while vbooPostoji is False.
    ''' </summary>
    Private Sub PrikaziZapis(ByVal q As Integer)
        If vbooPostoji = False Then Exit Sub
        Dim rRed As DataRow
        rRed = Red1
        ' Proknjizen is taken from the displayed row so UPISI and BrisiZapis can refuse changes to
        ' a posted document.
        Proknjizen = rRed("Proknjizen")
        ' Header fields are refilled only outside correction mode. In correction mode only the
        ' item part below changes, so moving between rows leaves the header as it is.
        If vbooIspravka = False Then
            ' danmesgod splits each date into dd, mm and gg for the day/month/year boxes. DatKal1,
            ' DatKal2 and DatKal3 keep the full dates that UpisiZapis writes back.
            danmesgod(rRed("DatDokumenta"), dd, mm, gg) : DatKal1 = rRed("DatDokumenta")
            T4.Text = dd : T5.Text = mm : T6.Text = gg
            T3.Text = rRed("BrojDokDrugi").ToString
            ' The indicator left by VpCit is shown in lbKontoA, and UpisiZapis later saves it as
            ' KontoA.
            T8.Text = rRed("Vd") : strSifra_cit = T8.Text : VdCit() : lb4.Text = strNaziv_cit : T9.Text = rRed("Nalog") : T7.Text = rRed("Vp") : strSifra_cit = T7.Text : VpCit() : lb1.Text = strNaziv_cit : lbKontoA.Text = strIndikator_cit
            T10.Text = rRed("SifKomitenta") : strSifra_cit = T10.Text : KomitentCit() : lb5.Text = strNaziv_cit
            T11.Text = rRed("BrojOtpremnice") : danmesgod(rRed("DatumOtpremnice"), dd, mm, gg) : DatKal2 = rRed("DatumOtpremnice")
            T12.Text = dd : T13.Text = mm : T14.Text = gg

            T15.Text = rRed("SifraOtpreme") : strSifra_cit = T15.Text : KomitentCit() : lb5.Text = strNaziv_cit : lb14.Text = strMesto_cit
            T16.Text = rRed("Napomena") : T17.Text = rRed("NacinPlacanja") : T18.Text = rRed("Dana") : danmesgod(rRed("DatumValute"), dd, mm, gg) : DatKal3 = rRed("DatumValute")
            ' The due date is shown only as one dd/mm/gg label, not in editable boxes.
            lb6.Text = dd & "/" & mm & "/" & gg : T19.Text = rRed("IndPor") : T20.Text = rRed("Konto")
        End If
        'PAZI! Prvo se puno profaktura (glava) pa tek onda stavka. Obrnut ret. utice na gasenje stuba tekstom i artikl
        If q = 0 Then
            ' strIndikator_cit is emptied before the lookups, so lb10 stays empty unless KontoCit
            ' or ArtCit sets it.
            T20.Text = rRed("Konto") : strIndikator_cit = "" : strSifra_cit = T20.Text : KontoCit() : lb3.Text = strNaziv_cit
            T21.Text = rRed("SifArtikla") : strSifra_cit = T21.Text : ArtCit() : lb9.Text = strNaziv_cit : lb10.Text = strIndikator_cit
            T22.Text = rRed("Kolicina") : Izgled(T22.Name, 3)
            T23.Text = rRed("Cena") : Izgled(T23.Name, 2)
            T24.Text = rRed("Rabat") : T25.Text = rRed("Danap") : T26.Text = rRed("AvansnaS")
            ' Val also returns 0 for an empty or non-numeric code such as "" or "A1", so those
            ' show T27 and T28 too. Nothing here hides them again.
            If Val(T21.Text) = 0 Then '-------------- U slucaju da smo uneli USLUGU -------------
                T27.Visible = True
                T28.Visible = True
            End If
            T27.Text = rRed("Artikal1")
            T28.Text = rRed("Artikal2")
        Else '==================== POCETAK STAVKE =========================
            ' Any q other than 0 clears the item boxes, leaving an empty item under the displayed
            ' header.
            T21.Text = ""
            T22.Text = ""
            T23.Text = ""
            T24.Text = ""
            T25.Text = ""
            T26.Text = ""
            T27.Text = ""
            T28.Text = ""
            '========================== KRAJ STAVKE =======================
        End If
        rRed = Nothing
        LabelRK.Text = BrojRedova

        NalogGrid()
    End Sub

    ''' <summary>
    ''' Computes the item amounts from quantity T22, price T23 and discount percent T24. Each
    ''' intermediate value is rounded to two decimals through Format before the next step uses it.
    ''' </summary>
    Private Sub Racun()
        Taksa = 0 : NFV = 0 : BFV = 0 : Porezi = 0 : Rabat = 0
        IznosP1 = 0 : IznosP2 = 0 : IznosP3 = 0 : IznosP4 = 0 : VBP = 0 : VpCena = 0
        RadnaCena = Val(T23.Text)
        ' For example 5 × 25.00 gives BFV 125.00, and a discount of 10 gives Rabat 12.50 and NFV
        ' 112.50.
        BFV = Format((Val(T22.Text) * RadnaCena), "0.00")
        Rabat = Format(BFV * Val(T24.Text) / 100, "0.00")
        NFV = BFV - Rabat
        ' In retail, for a company in the tax system, tax is taken out of the discounted amount.
        ' With rates summing to 20, 112.50 / 120 × 100 = 93.75.
        If vRacInd1 = "MP" Then
            If vstrPDV_FIRME = "NE" Then

            Else
                NFV = Format(NFV / (100 + (pp(1) + pp(2) + pp(3) + pp(4))) * 100, "0.00")
            End If
        End If
        ' Each of the four rates in pp is applied to the same net base, so 20 on 93.75 gives
        ' 18.75.
        IznosP1 = Format(NFV * pp(1) / 100, "0.00")
        IznosP2 = Format(NFV * pp(2) / 100, "0.00")
        IznosP3 = Format(NFV * pp(3) / 100, "0.00")
        IznosP4 = Format(NFV * pp(4) / 100, "0.00")
        Porezi = IznosP1 + IznosP2 + IznosP3 + IznosP4
        ' Tax is dropped when T19 is 1, the company is outside the tax system, or the partner flag
        ' is "OS". The amounts computed above are then overwritten with 0.
        If Val(T19.Text) = 1 Or vstrPDV_FIRME = "NE" Or vstrPDV_KOMITENTA = "OS" Then
            Porezi = 0 : IznosP1 = 0 : IznosP2 = 0 : IznosP3 = 0 : IznosP4 = 0
        End If
        If vRacInd1 = "MP" Then
            ' In retail the gross is the entered amount less the discount and the net becomes gross
            ' minus tax, e.g. 125.00 - 12.50 - 18.75 = 93.75. Wholesale adds tax to the discounted
            ' amount, e.g. 125.00 - 12.50 + 22.50 = 135.00.
            VBP = BFV - Rabat : NFV = VBP - Porezi
        Else
            VBP = BFV - Rabat + Porezi
        End If
        ' lb12 carries the gross to UpisiZapis, which reads it back with Val as BrutoVrednost.
        lb12.Text = VBP
    End Sub

    ''' <summary>
    ''' Saves the current item unless the document is posted, then moves focus to IdiNaTxt.
    ''' </summary>
    Private Sub UPISI()
        If Proknjizen = True Then
            MessageBox.Show("Ovaj dokument je proknjizen u glavnoj knjizi, ne mozete ga menjati!", "UPOZORENJE", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button3)
            vintIndexTB.Focus()
        Else
            ' Correction mode with no row has nothing to overwrite, so the user is told to switch
            ' mode.
            If vbooIspravka = True And vbooPostoji = False Then
                MsgBox("Promenite MOD F5/F6 !", MsgBoxStyle.Information, "Upisivanje stavke")
                Exit Sub
            End If
            UpisiZapis()
            PosTxt.Enabled = False
            IdiNaTxt.Enabled = True
            IdiNaTxt.Focus()
            ' In a single-line If every statement after Then is conditional. So the form and
            ' lb9/lb10 are cleared only after a new item, and a corrected item stays on screen.
            If vbooIspravka = False Then BrisiFormu(21) : lb9.Text = "" : lb10.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Writes the form into Red1 and then persists myTable1. In new-entry mode Red1 is a fresh row,
    ''' and in correction mode it is the displayed row.
    ''' </summary>
    Private Sub UpisiZapis()
        Dim rRed As DataRow
        'Namestanje Jedinstven Broj dokumenta
        If vbooPostoji = False Then
            ' For a document with no rows yet, Najveca is called only when the user kept the
            ' proposed number PredlozenBroj.
            If PredlozenBroj = Val(T2.Text) Then Najveca(vTabela, Magacin)
        End If
        If vbooIspravka = True Then
            ' PaziKonto takes KontoStari while it still holds the account loaded with the row.
            ' KontoStari is replaced by the new account further down.
            PaziMag = Val(T1.Text) : KojiMag = 0
            PaziKonto = KontoStari
            'Umesto Tabele konta uvodimo Tabelu Magacina
        End If
        If vbooIspravka = False Then Red1 = myTable1.NewRow
        rRed = Red1
        ' Firm, warehouse, document number and the RB from NajveciRB are set only on new rows. A
        ' correction never changes them.
        If vbooIspravka = False Then
            rRed("Firma") = vlngSIFRA_FIRME
            rRed("Magacin") = Val(T1.Text)
            rRed("BrojDokumenta") = Val(T2.Text)
            NajveciRB(vTabela, Magacin, Val(T2.Text))
            rRed("RB") = NajRB
            cmdIspravka.Enabled = True
            cmdStampa.Enabled = True
            StampajDokumentToolStripMenuItem.Enabled = True
            IspraviDokumentToolStripMenuItem.Enabled = True
        End If
        rRed("DatDokumenta") = DateValue(DatKal1)
        rRed("BrojDokDrugi") = T3.Text & " "
        rRed("Konto") = T20.Text
        ' From here the new account is both the current Konto and the KontoStari that the next
        ' correction treats as the old one.
        KontoStari = Red1("Konto") : Konto = Red1("Konto")
        rRed("Vd") = Val(T8.Text)
        rRed("Nalog") = Val(T9.Text)
        rRed("Vp") = Val(T7.Text)

        rRed("SifKomitenta") = Val(T10.Text)
        rRed("BrojOtpremnice") = T11.Text & ""
        rRed("DatumOtpremnice") = DateValue(DatKal2)

        rRed("SifraOtpreme") = T15.Text
        rRed("Napomena") = T16.Text & ""
        rRed("NacinPlacanja") = T17.Text & ""
        rRed("Dana") = Val(T18.Text)
        rRed("DatumValute") = DateValue(DatKal3)
        rRed("IndPor") = Val(T19.Text)
        rRed("Sifarnik") = vlngSifarnik
        rRed("SifArtikla") = T21.Text
        rRed("Kolicina") = CDec(T22.Text)
        rRed("Cena") = CDec(T23.Text)
        ' These amounts are the variables Racun last set, so if Racun has not run on the current
        ' inputs, stale values are written.
        rRed("VPVrednost") = BFV
        rRed("Rabat") = CDec(Val(T24.Text))
        rRed("Danap") = Val(T25.Text)
        rRed("RabatIznos") = Rabat
        rRed("NetoVrednost") = CDec(NFV)
        rRed("Tb") = Val(lb7.Text)
        rRed("SifraPoreza1") = Val(po(1))
        rRed("Por1") = Val(pp(1))
        rRed("Por1Iznos") = IznosP1

        rRed("SifraPoreza2") = po(2)
        rRed("Por2") = pp(2)
        rRed("Por2Iznos") = IznosP2

        rRed("SifraPoreza3") = po(3)
        rRed("Por3") = pp(3)
        rRed("Por3Iznos") = IznosP3

        rRed("SifraPoreza4") = po(4)
        rRed("Por4") = pp(4)
        rRed("Por4Iznos") = IznosP4

        rRed("BrutoVrednost") = CDec(Val(lb12.Text))
        rRed("AvansnaS") = Val(T26.Text)

        rRed("DatumS") = Now
        rRed("Korisnik") = vstrKORISNIK
        rRed("NazivTabele") = vTabela
        rRed("KontoA") = lbKontoA.Text
        rRed("Artikal1") = T27.Text & ""
        rRed("Artikal2") = T28.Text & ""

        ' Each save marks the row as not posted.
        rRed("Proknjizen") = False
        rRed = Nothing

        ' Only a new row is added and counted. In correction mode Red1 already came from myTable1.
        If vbooIspravka = False Then
            myTable1.Rows.Add(Red1)
            BrojRedova = BrojRedova + 1
            TekuciRed = TekuciRed + 1
        End If
        ' Gre counts write attempts. If FizickiUpis sets Ispravno to False, the form closes at
        ' once. If it sets Greska, the write is retried from NovoNaMaxVr. Reaching ten attempts
        ' shows an error and closes the form.
        Gre = 0
NovoNaMaxVr:
        ' Before each attempt on a new document, the numbering step runs again and T2 is copied
        ' into BrojDokumenta, so a retry writes whatever number T2 then holds.
        If vbooIspravka = False Then
            If vbooPostoji = False Then
                If PredlozenBroj = Val(T2.Text) Then Najveca(vTabela, Magacin) : Red1("BrojDokumenta") = Val(T2.Text)
            End If
        End If
        FizickiUpis(myTable1)
        If Ispravno = False Then
            Close()
            Exit Sub
        End If
        Gre = Gre + 1
        If Gre = 10 Then GoTo GreskaUpisa
        If Greska Then GoTo NovoNaMaxVr
GreskaUpisa:
        If Gre = 10 Then
            MessageBox.Show("Ne moze upis promena", "GRESKA", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button3)
            Ispravno = False : Close() : Exit Sub
        End If
        LabelRK.Text = BrojRedova
        ' From here on the document counts as existing, so later saves skip the numbering step and
        ' Ispravka is allowed.
        vbooPostoji = True
        NalogGrid()
    End Sub

    ''' <summary>
    ''' Deletes the displayed row in correction mode and writes the table with the same ten-attempt
    ''' retry. It then shows the previous row, or resets the form when no row is left.
    ''' </summary>
    Private Sub BrisiZapis()
        If Proknjizen = True Then
            MessageBox.Show("Ovaj dokument je proknjizen u glavnoj knjizi, ne mozete ga menjati!", "UPOZORENJE", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button3)
            vintIndexTB.Focus()
        Else
            If vbooIspravka = True And vbooPostoji Then
                PaziMag = Val(T1.Text) : KojiMag = 0
                PaziKonto = KontoStari
                'Umesto Tabele konta uvodimo Tabelu Magacina
                Red1.Delete()
                Gre = 0
Brisi:          FizickiUpis(myTable1)
                If Ispravno = False Then Close() : Exit Sub
                Gre = Gre + 1
                If Gre = 10 Then GoTo GreskaBrisanja
                If Greska Then GoTo Brisi
GreskaBrisanja: If Gre = 10 Then
                    MessageBox.Show("Ne moze upis promena", "GRESKA", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button3)
                    Ispravno = False : Close() : Exit Sub
                End If
                BrojRedova = BrojRedova - 1
                ' With the last row gone, the form returns to starting a new document: commands
                ' are disabled and input starts again at T1.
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
                ' Deleting index 2 of three rows shows index 1. Deleting index 0 stays at 0
                ' because of the clamp.
                TekuciRed = TekuciRed - 1
                If TekuciRed < 0 Then TekuciRed = 0
                Red1 = myTable1.Rows(TekuciRed)
                KontoStari = Red1("Konto")
                PrikaziZapis(0)
            Else
                If vbooIspravka = False Then
                    MsgBox("Predjite u MOD ZA ISPRAVKU I BRISANJE. Pritisnite F6 !", MsgBoxStyle.Information, "Brisanje stavke")
                    Exit Sub
                End If
                If vbooPostoji = False Then MsgBox("Dokument (STAVKA) ne postoji !", MsgBoxStyle.Information, "Brisanje stavke") : Exit Sub Else
            End If
        End If
    End Sub

    ''' <summary>
    ''' Reads stock and price for the account and article on the form through CitajCenu, using
    ''' warehouse PaziMag. The price overwrites T23 only for new items, so a correction keeps the
    ''' stored price.
    ''' </summary>
    Private Sub CitCenu()
        c.Firma = vlngSIFRA_FIRME : c.Magacin = PaziMag : c.Konto = T20.Text : c.SifArtikla = T21.Text
        CitajCenu()
        lb11.Text = vStanje
        If vbooIspravka = False Then T23.Text = vCena : Izgled("T23", 2)
    End Sub
    Private Sub NalogGrid()
        ' Rebinding to myTable1 makes added or deleted rows appear in the grid.
        DataGridView1.DataSource = myTable1
        KontoCit()
    End Sub
    ''' <summary>
    ''' Filters typed characters for the header and item boxes. The rule is chosen by ImePolja, not
    ''' by sender, so ImePolja must name the box being typed in. Backspace passes untouched and "["
    ''' is blanked.
    ''' </summary>
    Private Sub T1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles T21.KeyPress, T22.KeyPress, T23.KeyPress, T24.KeyPress, T25.KeyPress, T26.KeyPress, T20.KeyPress, T16.KeyPress, T18.KeyPress, T17.KeyPress, T10.KeyPress, T11.KeyPress, T12.KeyPress, T13.KeyPress, T14.KeyPress, T15.KeyPress, T19.KeyPress, T8.KeyPress, T7.KeyPress, T9.KeyPress, T3.KeyPress, T4.KeyPress, T5.KeyPress, T6.KeyPress, T2.KeyPress, T1.KeyPress, T0.KeyPress
        If e.KeyChar = Chr(Keys.Back) Then Exit Sub
        If e.KeyChar = "[" Then e.KeyChar = ""

        ' Code, number, day and date-part boxes accept digits only.
        If ImePolja = "T1" Or ImePolja = "T2" Or ImePolja = "T4" Or ImePolja = "T5" Or ImePolja = "T6" Or ImePolja = "T7" Or ImePolja = "T8" Or ImePolja = "T9" Or ImePolja = "T12" Or ImePolja = "T13" Or ImePolja = "T14" Or ImePolja = "T15" Or ImePolja = "T18" Or ImePolja = "T19" Or ImePolja = "T20" Or ImePolja = "T25" Then
            strCeliBrojevi = "0123456789"
            If InStr(strCeliBrojevi, e.KeyChar) = 0 Then
                e.KeyChar = ""
            End If
        End If
        ' T23, T24 and T26 also accept a decimal point.
        If ImePolja = "T26" Or ImePolja = "T23" Or ImePolja = "T24" Then
            strCeliBrojevi = ".0123456789"
            If InStr(strCeliBrojevi, e.KeyChar) = 0 Then
                e.KeyChar = ""
            End If
        End If
        ' Quantity also accepts a minus sign, so negative quantities can be typed.
        If ImePolja = "T22" Then
            strCeliBrojevi = ".-0123456789"
            If InStr(strCeliBrojevi, e.KeyChar) = 0 Then
                e.KeyChar = ""
            End If
        End If
    End Sub

    Private Sub T1_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles T21.Enter, T22.Enter, T23.Enter, T24.Enter, T25.Enter, T26.Enter, T20.Enter, T16.Enter, T18.Enter, T17.Enter, T10.Enter, T11.Enter, T12.Enter, T13.Enter, T14.Enter, T15.Enter, T19.Enter, T8.Enter, T7.Enter, T9.Enter, T3.Enter, T4.Enter, T5.Enter, T6.Enter, T2.Enter, T1.Enter, T0.Enter, T27.Enter
        ' StojiNaTB tracks the focused box. Its text is selected so typing replaces it, and the
        ' yellow colour marks it.
        StojiNaTB = sender
        StojiNaTB.Select(0, Len(StojiNaTB.Text))
        StojiNaTB.BackColor = Color.Yellow
        StojiNaTB.Focus()
    End Sub
    Private Sub T1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles T21.Leave, T22.Leave, T23.Leave, T24.Leave, T25.Leave, T26.Leave, T20.Leave, T16.Leave, T18.Leave, T17.Leave, T10.Leave, T11.Leave, T12.Leave, T13.Leave, T14.Leave, T15.Leave, T19.Leave, T8.Leave, T7.Leave, T9.Leave, T3.Leave, T4.Leave, T5.Leave, T6.Leave, T2.Leave, T1.Leave, T0.Leave, T27.Leave, T28.Leave
        StojiNaTB.BackColor = Color.White
        ' vintIndexTB keeps the last box left, and UPISI, BrisiZapis and Ispravka return focus to
        ' it after their messages.
        vintIndexTB = StojiNaTB
    End Sub

    'Toolbar buttons for "NOV \ ISPRAVKA" instead for Ucitaj
    Private Sub cmdIspravka_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdIspravka.Click
        Ispravka()
    End Sub
    ''' <summary>
    ''' Switches to correction mode and shows the document's last row. At least one saved row is
    ''' required.
    ''' </summary>
    Private Sub Ispravka()
        If vbooPostoji = False Then
            MsgBox("STAVKA ne postoji i zato ne mozete uci u MOD ZA ISPRAVKU I BRISANJE !", MsgBoxStyle.Information, "Unosenje dokumenata")
            vintIndexTB.Focus()
            Exit Sub
        End If
        vbooIspravka = True
        cmdUnos.Enabled = True
        cmdIspravka.Enabled = False
        cmdIspravkaZaglavlja.Enabled = True
        IspraviDokumentToolStripMenuItem.Enabled = False
        NovToolStripMenuItem.Enabled = True
        IspraviZaglavljeToolStripMenuItem.Enabled = True
        BrisiStavkuToolStripMenuItem.Enabled = True
        DopuniDokumentToolStripMenuItem.Enabled = True
        lblHELP.Text = TipkeIspravka
        Me.BackColor = Color.PaleGoldenrod

        If vbooPostoji = True Then
            ' The last row is index BrojRedova - 1, for example 4 of five rows. KontoStari keeps
            ' its account for the next save.
            TekuciRed = BrojRedova - 1
            Red1 = myTable1.Rows(TekuciRed)
            KontoStari = Red1("Konto")
            ' vbooIspravka is already True here, so PrikaziZapis refreshes only the item fields.
            PrikaziZapis(0)
        End If
        StojiNaTB.BackColor = Color.White
        ' The box that had focus is disabled, and navigation continues from IdiNaTxt.
        StojiNaTB.Enabled = False
        IdiNaTxt.Enabled = True
        IdiNaTxt.Focus()

    End Sub

End Class
