' Records, deletes and prices a single document line, posting it to two stock ledgers: the
' warehouse in T1 (KojiMag 0) and the store in T10 (KojiMag 1). UpisiZapis and BrisiZapis set
' PaziMag, KojiMag and PaziKonto, have NapuniCenu fill the shared object c from Red1, then call
' IzmenaLagera with "+" or "-". The row is written by FizickiUpis up to ten times while Greska
' stays True, and the ledger postings are reversed if every attempt fails. Racun works forward
' from quantity and purchase price, while Provera works backward from the retail price in T16.
' Keystroke, Enter and Leave handlers filter input per field and track the current box in
' StojiNaTB and vintIndexTB.
Partial Public Class frmRobIntRac
    Inherits System.Windows.Forms.Form
    '---------------------------------------------

    Public WithEvents lbl11 As System.Windows.Forms.Label

    Private Sub UpisiZapis()
        '--------------------------------FAZA ZAPISA ULAZNA STRANA-------------------
        If vbooPostoji = False Then
            If PredlozenBroj = Val(T2.Text) Then
                Najveca(vTabela, Magacin)
            End If
        End If
        ' In edit mode the old row is reversed on both ledgers before Red1 is overwritten, because
        ' NapuniCenu reads quantity and values from Red1; running this after the assignments below
        ' would subtract the new values instead of the old ones.
        If vbooIspravka = True Then
            PaziMag = Val(T1.Text)
            KojiMag = 0
            PaziKonto = KontoStari
            NapuniCenu()
            IzmenaLagera("-")
            ' c_Stari keeps the warehouse-side posting so it can be re-added with "+" if all ten
            ' write attempts fail.
            c_Stari = c
            If Ispravno = False Then Me.Close() : Exit Sub
            PaziMag = Val(T10.Text)
            KojiMag = 1
            PaziKonto = Konto_mag1
            NapuniCenu()
            IzmenaLagera("-")
            If Ispravno = False Then Me.Close() : Exit Sub

            c_Stari1 = c
        End If
        ' For a new line a fresh row is created; in edit mode Red1 is the row already shown, and
        ' its key columns (firm, warehouse, document number, RB) stay unchanged.
        If vbooIspravka = False Then Red1 = myTable1.NewRow
        With Red1
            If vbooIspravka = False Then
                .Item("Firma") = vlngSIFRA_FIRME
                .Item("Magacin") = Val(T1.Text)
                .Item("BrojDokumenta") = Val(T2.Text)
                ' RB is taken from NajRB right after NajveciRB runs for this table, warehouse and
                ' document number.
                NajveciRB(vTabela, Magacin, Val(T2.Text))
                .Item("RB") = NajRB
                cmdIspravka.Enabled = True
                cmdStampa.Enabled = True
            End If
            .Item("DatDokumenta") = DateValue(DatKal1)
            .Item("BrojDokDrugi") = T3.Text + " "
            .Item("Konto") = T11.Text
            ' Konto is the account used for the warehouse-side "+" posting below, and KontoStari
            ' becomes the account reversed on the next edit or delete of this row.
            KontoStari = Red1.Item("Konto")
            Konto = Red1.Item("Konto")
            .Item("Vd") = Val(T8.Text)
            .Item("Nalog") = Val(T9.Text)
            .Item("Vp") = Val(T7.Text)
            .Item("Prodavnica") = Val(T10.Text)

            .Item("KontoP") = Konto_mag1

            .Item("Sifarnik") = vlngSifarnik
            .Item("SifArtikla") = T12.Text

            .Item("Kolicina") = CDec(T13.Text)
            .Item("VpCena") = CDec(T14.Text)
            ' The amounts from here on are read from shared fields, such as BFV and Marza from
            ' Racun and VpVrednost from Provera, so those must have run for the current inputs.
            .Item("VpVrednost") = BFV
            .Item("ZavisniTrosakJM") = 0
            .Item("ZavisniTrosakIznos") = Zavisni

            .Item("Marza") = CDec(T15.Text)
            .Item("MarzaIznos") = Marza
            .Item("NabVrednost") = BFV + Marza

            .Item("Tb") = Val(vintTb)
            .Item("SifraPoreza1") = po(1)
            .Item("Por1") = pp(1)
            .Item("Por1Iznos") = IznosP1
            .Item("SifraPoreza2") = po(2)
            .Item("Por2") = pp(2)
            .Item("Por2Iznos") = IznosP2
            .Item("SifraPoreza3") = po(3)
            .Item("Por3") = pp(3)
            .Item("Por3Iznos") = IznosP3
            .Item("SifraPoreza4") = po(4)
            .Item("Por4") = pp(4)
            .Item("Por4Iznos") = IznosP4

            .Item("TaksaIznos") = Taksa

            .Item("MpCena") = CDec(T16.Text)
            ' MpVrednost receives VpVrednost, which Provera sets to quantity times the retail
            ' price in T16.
            .Item("MpVrednost") = VpVrednost
            .Item("PrenRazlika") = PrenRaz
            .Item("Kalo") = 0
            .Item("KaloIznos") = 0

            .Item("DatumS") = Now
            .Item("Korisnik") = vstrKORISNIK
            .Item("NazivTabele") = vTabela
            .Item("Proknjizen") = False
        End With
        '--------------------------------FAZA ZAPISA IZLAZNA STRANA-------------------
        PaziMag = Val(T1.Text)
        ' The new values are posted in the same order as the reversal: warehouse side with Konto
        ' first, then store side with Konto_mag1.
        KojiMag = 0
        PaziKonto = Konto
        NapuniCenu()
        IzmenaLagera("+")

        If Ispravno = False Then Me.Close() : Exit Sub
        c_Novi = c
        PaziMag = Val(T10.Text)
        KojiMag = 1
        PaziKonto = Konto_mag1
        NapuniCenu()
        IzmenaLagera("+")
        If Ispravno = False Then Me.Close() : Exit Sub
        c_Novi1 = c

        ' The row joins myTable1 only after both ledger postings succeeded; the counters advance
        ' so NalogGrid selects the new row.
        If vbooIspravka = False Then
            myTable1.Rows.Add(Red1)
            BrojRedova = BrojRedova + 1
            TekuciRed = TekuciRed + 1
        End If


        ' For a new document that still carries the proposed number, Najveca runs and
        ' BrojDokumenta is reassigned from T2 before each attempt.
        Gre = 0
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
            If Gre = 10 Then Exit Do
        Loop While Greska = True
        ' After ten failed writes, c is restored from the saved snapshots instead of being rebuilt
        ' by NapuniCenu, because Red1 already holds the new values; old postings are re-added, new
        ' ones removed, and the form closes.
        If Gre = 10 Then
            If vbooIspravka = True Then
                c = c_Stari
                IzmenaLagera("+")
                If Ispravno = False Then Me.Close()
                c = c_Stari1
                IzmenaLagera("+")
                If Ispravno = False Then Me.Close()
            End If
            c = c_Novi
            IzmenaLagera("-")
            If Ispravno = False Then Me.Close()
            c = c_Novi1
            IzmenaLagera("-")
            If Ispravno = False Then Me.Close()
            MessageBox.Show("Ne moze upis promena", "GRESKA", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button3)
            Ispravno = False
            Me.Close()
            Exit Sub
        End If
        LabelRK.Text = BrojRedova
        ' Marking the line as existing lets Ispravka and BrisiZapis act on it.
        vbooPostoji = True
        NalogGrid()
        If PromDok = True Then MsgBox(PromenaDokumenta, MsgBoxStyle.Information, "Obavestenje")
    End Sub
    ''' <summary>
    ''' A posted document (Proknjizen) is refused. Only in edit mode on an existing line are both
    ''' postings reversed and the row deleted, using the same ten-attempt write and
    ''' restore-on-failure scheme as UpisiZapis.
    ''' </summary>
    Private Sub BrisiZapis()
        If Proknjizen = True Then
            MessageBox.Show("Ovaj dokument je proknjizen u glavnoj knjizi, ne mozete ga menjati!", "UPOZORENJE", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button3)

            vintIndexTB.Focus()
            Exit Sub
        End If
        If vbooIspravka = True And vbooPostoji = True Then
            PaziMag = Val(T1.Text)
            KojiMag = 0
            PaziKonto = KontoStari
            NapuniCenu()
            IzmenaLagera("-")
            If Ispravno = False Then Me.Close() : Exit Sub
            c_Stari = c
            PaziMag = Val(T10.Text)
            KojiMag = 1
            PaziKonto = Konto_mag1
            NapuniCenu()
            IzmenaLagera("-")
            If Ispravno = False Then Me.Close() : Exit Sub
            c_Stari1 = c

            Red1.Delete()
            Gre = 0
            Do
                FizickiUpis(myTable1)
                If Ispravno = False Then Me.Close() : Exit Sub
                Gre = Gre + 1
                If Gre = 10 Then Exit Do
            Loop While Greska = True
            If Gre = 10 Then
                c = c_Stari
                IzmenaLagera("+")
                If Ispravno = False Then Me.Close()
                c = c_Stari1
                IzmenaLagera("+")
                If Ispravno = False Then Me.Close()
                MessageBox.Show("Ne moze upis promena", "GRESKA", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button3)
                Ispravno = False
                Me.Close()
                Exit Sub
            End If

            ' When the last line is removed, the form resets for a new document with focus on T1;
            ' otherwise the previous row is shown, with TekuciRed never going below 0.
            BrojRedova = BrojRedova - 1
            If BrojRedova = 0 Then
                BrisiFormu(2)
                Unos()
                cmdStampa.Enabled = False
                cmdIspravka.Enabled = False
                cmdNov.Enabled = False
                cmdIspravkaZaglavlja.Enabled = False

                StojiNaTB.Enabled = False
                T1.Enabled = True
                T1.Focus()
            Else
                TekuciRed = TekuciRed - 1
                If TekuciRed < 0 Then TekuciRed = 0
                Red1 = myTable1.Rows(TekuciRed)
                KontoStari = Red1.Item("Konto")
                PrikaziZapis(0)
            End If
        ElseIf vbooIspravka = False Then
            MsgBox("Predjite u MOD ZA ISPRAVKU I BRISANJE. Pritisnite F6 !", MsgBoxStyle.Information, "Brisanje stavke")
        ElseIf vbooPostoji = False Then
            MsgBox("Dokument (STAVKA) ne postoji !", MsgBoxStyle.Information, "Brisanje stavke")
            Exit Sub
        Else
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Example: quantity 10, T14 5.00, T15 20 and pp(1) 20 give BFV 50.00, Marza 10.00, NFV 60.00,
    ''' IznosP1 12.00, VBP 72.00 and T16 7.20; when vstrPDV_FIRME is "NE" the taxes are 0 and T16
    ''' becomes 6.00. Each amount is rounded to two decimals through Format.
    ''' </summary>
    Private Sub Racun()
        Taksa = 0
        NFV = 0
        BFV = 0
        Porezi = 0
        Rabat = 0
        IznosP1 = 0
        IznosP2 = 0
        IznosP3 = 0
        IznosP4 = 0
        VBP = 0
        VpCena = 0

        RadnaCena = Val(T14.Text)

        BFV = Format(Val(T13.Text) * RadnaCena, "0.00")

        ' PrenRaz removes the vMarza share from BFV; with BFV 50.00 and vMarza 25, Osnovica is 40
        ' and PrenRaz is 10.00.
        Osnovica = BFV / ((100 + vMarza) / 100)
        PrenRaz = Format(Osnovica * vMarza / 100, "0.00")
        Marza = Format(BFV * Val(T15.Text) / 100, "0.00")
        NFV = BFV + Marza

        IznosP1 = Format(NFV * pp(1) / 100, "0.00")
        IznosP2 = Format(NFV * pp(2) / 100, "0.00")
        IznosP3 = Format(NFV * pp(3) / 100, "0.00")
        IznosP4 = Format(NFV * pp(4) / 100, "0.00")

        If vstrPDV_FIRME = "NE" Then '---Ukidanje dodavanje poreza ako KONTROLNE OPCIJE INTERNOG RACUNOVODSTVA,pdv - NE-----
            IznosP1 = 0
            IznosP2 = 0
            IznosP3 = 0
            IznosP4 = 0
        End If

        Porezi = IznosP1 + IznosP2 + IznosP3 + IznosP4

        VBP = NFV + Porezi

        ' The quantity in T13 must be nonzero here, because the unit price is the total divided by
        ' it.
        VpCena = Format(VBP / Val(T13.Text), "0.00")
        T16.Text = Format(VpCena, "0.00")

        ' For TipObjekta 2 the margin is dropped: BFV and NFV both become the net of taxes, T15 is
        ' zeroed and T14 is recomputed per unit.
        If TipObjekta = 2 Then
            Marza = 0
            PrenRaz = 0
            NFV = VBP - Porezi
            BFV = NFV    ' mora NFV 29.3.2011
            T15.Text = 0
            T14.Text = Format(NFV / Val(T13.Text), "0.00")
        End If

    End Sub
    ''' <summary>
    ''' Works backward from retail: 10 × 7.20 gives 72.00; with total rates of 20, NFV is 60.00,
    ''' IznosP1 is 12.00, and with BFV 50.00 from Racun, Marza is 10.00 and T15 is 20.00. BFV must
    ''' be nonzero for the margin percentage.
    ''' </summary>
    Private Sub Provera()
        VpVrednost = Format(Val(T13.Text) * Val(T16.Text), "0.00")
        NFV = VpVrednost / ((100 + (pp(1) + pp(2) + pp(3) + pp(4))) / 100)
        IznosP1 = Format(NFV * pp(1) / 100, "0.00")
        IznosP2 = Format(NFV * pp(2) / 100, "0.00")
        IznosP3 = Format(NFV * pp(3) / 100, "0.00")
        IznosP4 = Format(NFV * pp(4) / 100, "0.00")

        If vstrPDV_FIRME = "NE" Then '---Ukidanje dodavanje poreza ako KONTROLNE OPCIJE INTERNOG RACUNOVODSTVA,pdv - NE-----
            IznosP1 = 0
            IznosP2 = 0
            IznosP3 = 0
            IznosP4 = 0
        End If

        Porezi = IznosP1 + IznosP2 + IznosP3 + IznosP4

        ' NFV is recomputed from the rounded taxes, so when the taxes are zeroed for "NE" it
        ' equals the full VpVrednost.
        NFV = VpVrednost - Porezi
        Marza = NFV - BFV

        T15.Text = Format((Marza * 100) / BFV, "0.00")

        If TipObjekta = 2 Then
            Marza = 0
            PrenRaz = 0
            NFV = VpVrednost - Porezi
            BFV = NFV   '- mora NFV 29.3.2011
            T15.Text = 0
            ' This path rounds the unit price to four decimals, while Racun rounds it to two.
            T14.Text = Format(NFV / Val(T13.Text), "0.0000")
        End If

    End Sub
    ''' <summary>
    ''' Reads the price for the store side (T10, Konto_mag1) into MPCENAstara, leaving the form
    ''' fields untouched.
    ''' </summary>
    Private Sub CitCenuM()

        c.Firma = vlngSIFRA_FIRME   '  Podaci za glavu...
        c.Magacin = Val(T10.Text)
        c.Konto = Konto_mag1
        c.SifArtikla = T12.Text
        CitajCenu()
        MPCENAstara = vCena

    End Sub
    ''' <summary>
    ''' Reads the price and stock for PaziMag and account T11; lbl11 shows the stock, and T14 is
    ''' prefilled only when entering a new line, so an edit keeps its stored price.
    ''' </summary>
    Private Sub CitCenu()
        c.Firma = vlngSIFRA_FIRME   '  Podaci za glavu...
        c.Magacin = PaziMag
        c.Konto = T11.Text
        c.SifArtikla = T12.Text
        CitajCenu()
        lbl11.Text = vStanje
        If vbooIspravka = False Then
            T14.Text = vCena
            Izgled("T14", 2)
        End If
    End Sub
    ''' <summary>
    ''' KojiMag 0 fills the warehouse side with VpCena and negated Kolicina and VpVrednost; KojiMag
    ''' 1 fills the store side with MpCena and positive amounts. For example, quantity 5 gives Ulaz
    ''' -5 for the warehouse and 5 for the store.
    ''' </summary>
    Private Sub NapuniCenu()  'Puni c klasu od podataka koji su relevantni u momentu poziva..
        With Red1
            c.Firma = .Item("Firma")
            c.Magacin = PaziMag
            c.Konto = PaziKonto
            c.SifArtikla = .Item("SifArtikla")
            c.DatVeliko = .Item("DatDokumenta")
            c.MarzaVeliko = -999

            c.Ztv = 0

            If KojiMag = 0 Then
                c.CenaVeliko = .Item("VpCena")
                c.Ulaz = -.Item("Kolicina")
                c.Postoji = False
            Else
                c.CenaVeliko = .Item("MpCena")
                c.Ulaz = .Item("Kolicina")
                c.Postoji = True
            End If
            c.Izlaz = 0
            If KojiMag = 0 Then
                c.Dug = -.Item("VpVrednost")
            Else
                c.Dug = .Item("VpVrednost")
            End If
            c.Pot = 0
            c.NabCena = 0
            c.Bpos = 0
            c.Imar = 0
            c.Omar = 0
            c.MarzaIznos = 0
            c.Sifarnik = vlngSifarnik
            c.Korisnik = vstrKORISNIK
        End With
    End Sub
    ''' <summary>
    ''' TekuciRed must be a valid row index in myTable1 for the selection and scroll below.
    ''' </summary>
    Private Sub NalogGrid()
        DataGridView1.DataSource = myTable1
        DataGridView1.ClearSelection()
        DataGridView1.Rows(TekuciRed).Selected = True
        DataGridView1.FirstDisplayedScrollingRowIndex = TekuciRed
        KontoCit()
    End Sub

    ''' <summary>
    ''' The filter is chosen by ImePolja, not by sender. Backspace always passes and "[" is blocked
    ''' in every box; T1–T2 and T4–T11 accept digits only, T13 and T15 also accept minus and dot,
    ''' T14 and T16 accept a dot but no minus, and T3 and T12 are otherwise unfiltered.
    ''' </summary>
    Private Sub T1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles T15.KeyPress, T14.KeyPress, T10.KeyPress, T13.KeyPress, T11.KeyPress, T12.KeyPress, T9.KeyPress, T8.KeyPress, T7.KeyPress, T2.KeyPress, T1.KeyPress, T6.KeyPress, T5.KeyPress, T4.KeyPress, T3.KeyPress, T16.KeyPress
        If e.KeyChar = ChrW(Keys.Back) Then
            Exit Sub
        End If
        If e.KeyChar = "[" Then
            e.KeyChar = Chr(0)  ' Anuliranje tastera... ZABRANA!!!
        End If
        If ImePolja = "T1" Or ImePolja = "T2" Or _
            ImePolja = "T4" Or ImePolja = "T5" Or ImePolja = "T6" Or _
            ImePolja = "T7" Or ImePolja = "T8" Or ImePolja = "T9" Or _
        ImePolja = "T10" Or ImePolja = "T11" Then
            strCeliBrojevi = "0123456789"
            If InStr(strCeliBrojevi, e.KeyChar) = 0 Then e.KeyChar = ""
        End If
        If ImePolja = "T13" Or ImePolja = "T15" Then
            strCeliBrojevi = "-.0123456789"
            If InStr(strCeliBrojevi, e.KeyChar) = 0 Then e.KeyChar = ""
        End If
        If ImePolja = "T14" Or ImePolja = "T16" Then
            strCeliBrojevi = ".0123456789"
            If InStr(strCeliBrojevi, e.KeyChar) = 0 Then e.KeyChar = ""
        End If
    End Sub
    Private Sub T1_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles T15.Enter, T14.Enter, T10.Enter, T13.Enter, T11.Enter, T12.Enter, T9.Enter, T8.Enter, T7.Enter, T2.Enter, T1.Enter, T6.Enter, T5.Enter, T4.Enter, T3.Enter, T16.Enter
        ' The focused box is remembered so that Leave and the edit and delete paths can restore
        ' its color and focus.
        StojiNaTB = sender
        StojiNaTB.Select(0, Len(StojiNaTB.Text))
        StojiNaTB.BackColor = Color.Yellow
        StojiNaTB.Focus()

    End Sub
    Private Sub T1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles T15.Leave, T14.Leave, T10.Leave, T13.Leave, T11.Leave, T12.Leave, T9.Leave, T8.Leave, T7.Leave, T2.Leave, T1.Leave, T6.Leave, T5.Leave, T4.Leave, T3.Leave, T16.Leave
        StojiNaTB.BackColor = Color.White
        ' vintIndexTB keeps the last box left, which BrisiZapis and Ispravka focus when they
        ' refuse an action.
        vintIndexTB = StojiNaTB
    End Sub


    Private Sub cmdIspravka_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdIspravka.Click
        Ispravka()
    End Sub
    ''' <summary>
    ''' Entering edit mode loads the last row (TekuciRed = BrojRedova - 1) and records its Konto in
    ''' KontoStari, so the next save or delete reverses the posting under the stored account.
    ''' </summary>
    Private Sub Ispravka()
        If vbooPostoji = False Then
            MsgBox("STAVKA ne postoji i zato ne mozete uci u MOD ZA ISPRAVKU I BRISANJE !", MsgBoxStyle.Information, "Unosenje dokumenata")
            vintIndexTB.Focus()
            Exit Sub
        Else
            vbooIspravka = True
            cmdUnos.Enabled = True

            cmdIspravka.Enabled = False
            cmdIspravkaZaglavlja.Enabled = True

            lblHELP.Text = TipkeIspravka
            Me.BackColor = Color.PaleGoldenrod

            If vbooPostoji = True Then
                TekuciRed = BrojRedova - 1
                Red1 = myTable1.Rows(TekuciRed)
                KontoStari = Red1.Item("Konto")
                PrikaziZapis(0)
            End If

            StojiNaTB.BackColor = Color.White
            StojiNaTB.Enabled = False
            IdiNaTxt.Enabled = True
            IdiNaTxt.Focus()
        End If
    End Sub

End Class
