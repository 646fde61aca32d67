' Edits the item rows of one document held in myTable1, one row at a time through Red1, with the
' stock ledger kept in step. PrikaziZapis copies Red1 into the T text boxes, Racun turns quantity,
' price and discount into amounts kept in shared fields, and UpisiZapis writes those fields and
' the boxes back into Red1. Before a row is changed or deleted, NapuniCenu loads c from Red1 and
' IzmenaLagera("-") reverses the row's old stock effect; after the change, "+" books the new one.
' FizickiUpis saves with up to ten attempts, and a failed save undoes the ledger changes. Mode
' flags vbooIspravka and vbooPostoji, plus the TekuciRed and BrojRedova counters, are shared by
' all methods; Racun must run before UpisiZapis.
Partial Public Class frmRobFakKredit
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Header fields are filled only when vbooIspravka is False. Item fields are filled only when q
    ''' is 0; any other q blanks T21 to T26. Each lookup takes its code in strSifra_cit, and its
    ''' result is read back from strNaziv_cit or strIndikator_cit.
    ''' </summary>
    Private Sub PrikaziZapis(ByVal q As Integer)
        If vbooPostoji = False Then Exit Sub
        Try
            With Red1
                Proknjizen = .Item("Proknjizen")
                If vbooIspravka = False Then
                    danmesgod(.Item("DatDokumenta"), dd, mm, gg)
                    DatKal1 = .Item("DatDokumenta")
                    T4.Text = dd
                    T5.Text = mm
                    T6.Text = gg
                    T3.Text = .Item("BrojDokDrugi").ToString
                    T8.Text = .Item("Vd")
                    strSifra_cit = T8.Text
                    VdCit()
                    lb4.Text = strNaziv_cit
                    T9.Text = .Item("Nalog")
                    T7.Text = .Item("Vp")
                    strSifra_cit = T7.Text
                    VpCit()
                    lb1.Text = strNaziv_cit
                    lbKontoA.Text = strIndikator_cit
                    T10.Text = .Item("SifKomitenta")
                    strSifra_cit = T10.Text
                    KomitentCit()
                    lb5.Text = strNaziv_cit
                    T11.Text = .Item("BrojFiskala")
                    danmesgod(.Item("DatumFiskala"), dd, mm, gg)
                    DatKal2 = .Item("DatumFiskala")
                    T12.Text = dd
                    T13.Text = mm
                    T14.Text = gg
                    T15.Text = .Item("JMBG")
                    T16.Text = .Item("ImePrez")
                    T17.Text = .Item("BrojLK")
                    T18.Text = .Item("Adresa")
                    T19.Text = .Item("Dodatak")
                    T20.Text = .Item("Konto")

                End If
                If q = 0 Then
                    T20.Text = .Item("Konto")
                    strIndikator_cit = "" : strSifra_cit = T20.Text : KontoCit() : lb3.Text = strNaziv_cit
                    T21.Text = .Item("SifArtikla")
                    strSifra_cit = T21.Text
                    ArtCit() : lb9.Text = strNaziv_cit : lb10.Text = vstrJm : lb7.Text = vintTb
                    T26.Text = .Item("AvansnaS")
                    ' Stock and price are read only when ArtCit found the article, because TbCit
                    ' and CitCenu need its Tb code and key.
                    If booPostoji_cit = True Then
                        strSifra_cit = vintTb
                        TbCit()
                        lb8.Text = Zpp
                        PaziMag = Val(T1.Text)
                        CitCenu()
                    End If
                    T22.Text = .Item("Kolicina") : Izgled(T22.Name, 3)
                    T23.Text = .Item("Cena") : Izgled(T23.Name, 2)
                    T24.Text = .Item("Rabat")
                    T25.Text = .Item("Danap")
                    T26.Text = .Item("AvansnaS")
                Else
                    T21.Text = "" : T22.Text = "" : T23.Text = "" : T24.Text = "" : T25.Text = "" : T26.Text = ""
                End If
            End With
        Catch ex As Exception
            vIspravkaGrid = False
            MessageBox.Show(ex.Message, "GRESKA", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button3)
            Me.Close()
        Finally
        End Try
        ' These lines run after the Try in every case, so the row counter and grid selection
        ' follow TekuciRed.
        LabelRK.Text = BrojRedova
        NalogGrid()
    End Sub

    ''' <summary>
    ''' Every total is reset and rebuilt from T22 (quantity), T23 (price) and T24 (discount
    ''' percent). Retail example, with the four pp rates summing to 20: 2 × 60 = 120.00 and 10
    ''' percent discount gives 12.00, so the net is 108.00. The retail branch takes the tax back
    ''' out: 108 / 120 × 100 = 90.00. Tax at 20 percent is 18.00, VBP is 108.00, and NFV stays
    ''' 90.00.
    ''' </summary>
    Private Sub Racun()
        Taksa = 0 : NFV = 0 : BFV = 0 : Porezi = 0 : Rabat = 0 : IznosP1 = 0 : IznosP2 = 0 : IznosP3 = 0 : IznosP4 = 0 : VBP = 0 : VpCena = 0
        RadnaCena = Val(T23.Text)
        ' Format with "0.00" rounds each amount to two decimals before it feeds the next step.
        BFV = Format(Val(T22.Text) * RadnaCena, "0.00")
        Rabat = Format(BFV * Val(T24.Text) / 100, "0.00") : NFV = BFV - Rabat
        If vRacInd1 = "MP" Then
            If vstrPDV_FIRME = "NE" Then
            Else : NFV = Format(NFV / (100 + (pp(1) + pp(2) + pp(3) + pp(4))) * 100, "0.00")
            End If
        End If
        IznosP1 = Format(NFV * pp(1) / 100, "0.00") : IznosP2 = Format(NFV * pp(2) / 100, "0.00") : IznosP3 = Format(NFV * pp(3) / 100, "0.00") : IznosP4 = Format(NFV * pp(4) / 100, "0.00")
        Porezi = IznosP1 + IznosP2 + IznosP3 + IznosP4
        ' All four tax amounts drop to zero when T19 is 1, the firm flag is "NE" or the partner
        ' flag is "OS".
        If Val(T19.Text) = 1 Or vstrPDV_FIRME = "NE" Or vstrPDV_KOMITENTA = "OS" Then Porezi = 0 : IznosP1 = 0 : IznosP2 = 0 : IznosP3 = 0 : IznosP4 = 0
        ' Only the first Else splits the branches, so NFV = BFV - Rabat - Porezi belongs to the retail
        ' branch. Wholesale example at 20 percent: 112.50 + 22.50 = 135.00.
        If vRacInd1 = "MP" Then VBP = BFV - Rabat : NFV = BFV - Rabat - Porezi Else VBP = BFV - Rabat + Porezi
        lb12.Text = VBP
    End Sub


    ''' <summary>
    ''' Saving is refused in vbooIspravka mode when no row is loaded. In entry mode the form is
    ''' reset afterwards with BrisiFormu(21), and the article labels are blanked for the next item.
    ''' </summary>
    Private Sub UPISI()
        If (vbooIspravka = True And vbooPostoji = False) Then MsgBox("Promenite MOD F5/F6 !", vbInformation, "Upisivanje stavke") : Exit Sub
        UpisiZapis()
        PosTxt.Enabled = False : IdiNaTxt.Enabled = True : IdiNaTxt.Focus()
        If vbooIspravka = False Then BrisiFormu(21) : lb9.Text = "" : lb10.Text = ""
    End Sub


    Private Sub UpisiZapis()

        If vbooPostoji = False Then
            If PredlozenBroj = Val(T2.Text) Then Najveca(vTabela, Magacin)
        End If
        If vbooIspravka = True Then
            ' This runs while Red1 still holds the stored values and KontoStari, so
            ' IzmenaLagera("-") reverses the old item before it is overwritten. The result c is
            ' kept in c_Stari for rollback.
            PaziMag = Val(T1.Text) : KojiMag = 0 : PaziKonto = KontoStari : NapuniCenu() : IzmenaLagera("-")
            If Ispravno = False Then Me.Close() : Exit Sub
            c_Stari = c
        End If
        ' Entry mode builds a new row. Edit mode overwrites the loaded Red1 in place.
        If vbooIspravka = False Then Red1 = myTable1.NewRow()
        With Red1
            If vbooIspravka = False Then
                .Item("Firma") = vlngSIFRA_FIRME
                .Item("Magacin") = Val(T1.Text)
                .Item("BrojDokumenta") = Val(T2.Text)
                ' NajveciRB reports the next item number through NajRB.
                NajveciRB(vTabela, Magacin, Val(T2.Text)) : .Item("RB") = NajRB
                cmdIspravka.Enabled = True : cmdStampa.Enabled = True : StampajDokumentToolStripMenuItem.Enabled = True : IspraviDokumentToolStripMenuItem.Enabled = True
            End If
            .Item("DatDokumenta") = DateValue(DatKal1)
            .Item("BrojDokDrugi") = T3.Text & " "
            .Item("Konto") = T20.Text
            ' KontoStari is refreshed so a later edit or delete reverses against the account now
            ' stored.
            KontoStari = Red1("Konto") : Konto = Red1("Konto")
            .Item("Vd") = Val(T8.Text)
            .Item("Nalog") = Val(T9.Text)
            .Item("Vp") = Val(T7.Text)
            .Item("SifKomitenta") = Val(T10.Text)
            .Item("BrojFiskala") = CInt(Val(T11.Text))
            .Item("DatumFiskala") = DateValue(DatKal2)
            .Item("JMBG") = T15.Text & ""
            .Item("ImePrez") = T16.Text & ""
            .Item("BrojLK") = T17.Text & ""
            .Item("Adresa") = T18.Text & ""
            .Item("Dodatak") = T19.Text & ""
            .Item("DatumValute") = DateValue(DatKal1)
            .Item("Sifarnik") = vlngSifarnik
            .Item("SifArtikla") = T21.Text
            .Item("Kolicina") = CDec(T22.Text)
            .Item("Cena") = CDec(T23.Text)
            ' BFV, Rabat, NFV and the IznosP amounts are the values Racun last left; they are not
            ' recomputed here.
            .Item("VPVrednost") = BFV
            .Item("Rabat") = CDec(Val(T24.Text))
            .Item("Danap") = Val(T25.Text)
            .Item("RabatIznos") = Rabat
            .Item("NetoVrednost") = CDec(NFV)
            .Item("Tb") = Val(lb7.Text)
            .Item("SifraPoreza1") = Val(po(1))
            .Item("Por1") = Val(pp(1))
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
            ' BrutoVrednost comes from lb12, which only Racun fills.
            .Item("BrutoVrednost") = CDec(Val(lb12.Text))
            .Item("DanaP") = Val(T25.Text)
            .Item("AvansnaS") = Val(T26.Text)
            .Item("DatumS") = Now()
            .Item("Korisnik") = vstrKORISNIK
            .Item("NazivTabele") = vTabela
            .Item("KontoA") = lbKontoA.Text
            .Item("Proknjizen") = False

        End With
        ' LINIJA LAGERA
        PaziMag = Val(T1.Text) : KojiMag = 0 : PaziKonto = Konto : NapuniCenu() : IzmenaLagera("+")
        ' NapuniCenu above read the updated Red1, so IzmenaLagera("+") booked the new values.
        ' c_Novi keeps them for rollback.
        If Ispravno = False Then Me.Close() : Exit Sub
        c_Novi = c
        ' A new row joins the table only after the ledger update has succeeded.
        If vbooIspravka = False Then myTable1.Rows.Add(Red1)
        If vbooIspravka = False Then BrojRedova = BrojRedova + 1 : TekuciRed = TekuciRed + 1
        Gre = 0
        ' FizickiUpis is retried while Greska is True, up to ten passes. For an unsaved new
        ' document whose number is still PredlozenBroj, Najveca runs before each pass and the
        ' number is written back to the row.
        Do
            If vbooIspravka = False Then
                If vbooPostoji = False Then
                    If PredlozenBroj = Val(T2.Text) Then Najveca(vTabela, Magacin) : Red1("BrojDokumenta") = Val(T2.Text)
                End If
            End If
            FizickiUpis(myTable1)
            If Ispravno = False Then Me.Close() : Exit Sub
            Gre = Gre + 1 : If Gre = 10 Then Exit Do
        Loop While Greska = True
        ' When saving gives up, an edit first re-books the old item (c_Stari with "+"), then the
        ' new booking is reversed (c_Novi with "-") and the form closes.
        If Gre = 10 Then
            If vbooIspravka = True Then
                c = c_Stari : IzmenaLagera("+")
                If Ispravno = False Then Me.Close()
            End If
            c = c_Novi : IzmenaLagera("-") : If Ispravno = False Then Me.Close()
            MessageBox.Show("Ne moze upis promena", "GRESKA", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button3)
            Ispravno = False : Me.Close() : Exit Sub
        End If
        LabelRK.Text = BrojRedova
        ' The row now exists, so a following UPISI in vbooIspravka mode is accepted.
        vbooPostoji = True
        NalogGrid()
    End Sub

    ''' <summary>
    ''' Books posted to the ledger cannot be changed. Otherwise a row is deleted only when
    ''' vbooIspravka and vbooPostoji are both True; any other case just shows which mode or row is
    ''' missing.
    ''' </summary>
    Private Sub BrisiZapis()
        If Proknjizen = True Then MessageBox.Show("Ovaj dokument je proknjizen u glavnoj knjizi, ne mozete ga menjati!", "UPOZORENJE", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button3) : vintIndexTB.Focus() : Exit Sub
        If vbooIspravka = True And vbooPostoji = True Then
            PaziMag = Val(T1.Text) : KojiMag = 0 : PaziKonto = KontoStari : NapuniCenu() : IzmenaLagera("-")
            If Ispravno = False Then Me.Close() : Exit Sub
            c_Stari = c
            ' The stock effect is reversed before the delete, so the retry loop below can re-book
            ' it with c_Stari if saving fails. RejectChanges then restores the row.
            Red1.Delete() : Gre = 0
            Do
                FizickiUpis(myTable1) : If Ispravno = False Then Me.Close() : Exit Sub
                Gre = Gre + 1 : If Gre = 10 Then Exit Do
            Loop While Greska = True
            If Gre = 10 Then
                c = c_Stari : IzmenaLagera("+") : If Ispravno = False Then Me.Close()
                MessageBox.Show("Ne moze upis promena", "GRESKA", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button3)
                Red1.RejectChanges() : Ispravno = False : Me.Close() : Exit Sub
            End If
            BrojRedova = BrojRedova - 1
            ' Removing the last row returns the form to a blank new document, with document
            ' commands disabled and focus on T1.
            If BrojRedova = 0 Then

                BrisiFormu(2)
                Unos()
                cmdStampa.Enabled = False : cmdIspravka.Enabled = False : cmdNov.Enabled = False : cmdIspravkaZaglavlja.Enabled = False
                StampajDokumentToolStripMenuItem.Enabled = False : IspraviDokumentToolStripMenuItem.Enabled = False : NovToolStripMenuItem.Enabled = False
                IspraviZaglavljeToolStripMenuItem.Enabled = False : BrisiStavkuToolStripMenuItem.Enabled = False : StojiNaTB.Enabled = False
                T1.Enabled = True : T1.Focus() : Exit Sub
            End If
            ' The previous row becomes current, never going below 0, and its Konto is saved in
            ' KontoStari before it is shown.
            TekuciRed = TekuciRed - 1 : If TekuciRed < 0 Then TekuciRed = 0
            Red1 = myTable1.Rows(TekuciRed) : KontoStari = Red1("Konto")

            PrikaziZapis(0)
        Else
            If vbooIspravka = False Then MsgBox("Predjite u MOD ZA ISPRAVKU I BRISANJE. Pritisnite F6 !", vbInformation, "Brisanje stavke") : Exit Sub
            If vbooPostoji = False Then MsgBox("Dokument (STAVKA) ne postoji !", vbInformation, "Brisanje stavke") : Exit Sub
        End If
    End Sub


    ''' <summary>
    ''' c is keyed from the form (warehouse PaziMag, account T20, article T21). Lager is False when
    ''' T26 is 1. CitajCenu returns vStanje and vCena. The price goes into T23 only in entry mode,
    ''' so an edited row keeps its stored price.
    ''' </summary>
    Private Sub CitCenu()

        c.Firma = vlngSIFRA_FIRME
        c.Magacin = CInt(PaziMag)
        c.Konto = CInt(T20.Text) 'Konto
        c.SifArtikla = T21.Text
        Lager = True
        If Val(T26.Text) = 1 Then Lager = False
        CitajCenu()
        lb11.Text = vStanje
        If vbooIspravka = False Then
            T23.Text = vCena
            Izgled("T23", 2)
        End If
    End Sub

    ''' <summary>
    ''' c is built from Red1 as an outgoing movement: Kolicina goes to Izlaz, VpVrednost to Pot, and
    ''' the other amounts are zeroed. The caller must set PaziMag and PaziKonto first, because
    ''' warehouse and account come from them and not from the row.
    ''' </summary>
    Private Sub NapuniCenu()

        With Red1
            Lager = True
            If Val(.Item("AvansnaS")) = 1 Then Lager = False
            c.Firma = .Item("Firma")
            c.Magacin = CInt(PaziMag)
            c.Konto = CInt(PaziKonto)
            c.SifArtikla = .Item("SifArtikla")
            c.DatVeliko = .Item("DatDokumenta")
            c.CenaVeliko = 0
            c.MarzaVeliko = 0
            c.Ztv = 0
            c.Izlaz = .Item("Kolicina")
            c.Ulaz = 0
            c.Pot = .Item("VpVrednost")
            c.Dug = 0
            c.NabCena = 0
            c.Bpos = 0
            c.Imar = 0
            c.Omar = 0
            c.MarzaIznos = 0
            c.Postoji = False
            c.Sifarnik = vlngSifarnik
            c.Korisnik = vstrKORISNIK
        End With
    End Sub

    ''' <summary>
    ''' TekuciRed must be a valid row index of the bound table, or Rows() and the scroll setting
    ''' throw.
    ''' </summary>
    Private Sub NalogGrid()
        DataGridView1.DataSource = myTable1
        DataGridView1.ClearSelection()
        DataGridView1.Rows(TekuciRed).Selected = True
        DataGridView1.FirstDisplayedScrollingRowIndex = TekuciRed
        KontoCit()

    End Sub

    ''' <summary>
    ''' One handler serves all boxes and filters by ImePolja, not by sender. Setting KeyChar to
    ''' Chr(0) drops the key. Backspace always passes and "[" is always dropped. Integer fields
    ''' accept digits only; T23, T24 and T26 also accept ".", and T22 also accepts "-", so
    ''' quantities can be negative.
    ''' </summary>
    Private Sub T1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles T0.KeyPress, T3.KeyPress, T4.KeyPress, T5.KeyPress, T6.KeyPress, T2.KeyPress, T1.KeyPress, T7.KeyPress, T8.KeyPress, T9.KeyPress, T16.KeyPress, T18.KeyPress, T17.KeyPress, T10.KeyPress, T11.KeyPress, T12.KeyPress, T13.KeyPress, T14.KeyPress, T15.KeyPress, T19.KeyPress, T21.KeyPress, T22.KeyPress, T23.KeyPress, T24.KeyPress, T25.KeyPress, T26.KeyPress, T20.KeyPress
        If e.KeyChar = Chr(Keys.Back) Then Exit Sub
        If e.KeyChar = "[" Then e.KeyChar = Chr(0)
        If ImePolja = "T1" Or ImePolja = "T2" Or ImePolja = "T4" Or ImePolja = "T5" Or ImePolja = "T6" Or ImePolja = "T7" Or ImePolja = "T8" Or
           ImePolja = "T9" Or ImePolja = "T12" Or ImePolja = "T13" Or ImePolja = "T11" Or ImePolja = "T20" Or ImePolja = "T25" Then
            strCeliBrojevi = "0123456789"
            If InStr(strCeliBrojevi, e.KeyChar) = 0 Then e.KeyChar = Chr(0)
        End If
        If ImePolja = "T26" Or ImePolja = "T23" Or ImePolja = "T24" Then
            strCeliBrojevi = ".0123456789"
            If InStr(strCeliBrojevi, e.KeyChar) = 0 Then e.KeyChar = Chr(0)
        End If
        If ImePolja = "T22" Then
            strCeliBrojevi = ".-0123456789"
            If InStr(strCeliBrojevi, e.KeyChar) = 0 Then e.KeyChar = Chr(0)
        End If

    End Sub


    ''' <summary>
    ''' StojiNaTB tracks the box being edited. Its whole text is selected so typing replaces it, and
    ''' a yellow background marks it.
    ''' </summary>
    Private Sub T1_Enter(ByVal sender As Object, ByVal e As EventArgs) Handles T0.Enter, T3.Enter, T4.Enter, T5.Enter, T6.Enter, T2.Enter, T1.Enter, T7.Enter, T8.Enter, T9.Enter, T16.Enter, T18.Enter, T17.Enter, T10.Enter, T11.Enter, T12.Enter, T13.Enter, T14.Enter, T15.Enter, T19.Enter, T21.Enter, T22.Enter, T23.Enter, T24.Enter, T25.Enter, T26.Enter, T20.Enter
        StojiNaTB = sender
        StojiNaTB.Select(0, Len(StojiNaTB.Text))
        StojiNaTB.BackColor = Color.Yellow
        StojiNaTB.Focus()
    End Sub

    ''' <summary>
    ''' The box just left is kept in vintIndexTB, where BrisiZapis and Ispravka return focus after a
    ''' refusal.
    ''' </summary>
    Private Sub T1_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles T0.Leave, T3.Leave, T4.Leave, T5.Leave, T6.Leave, T2.Leave, T1.Leave, T7.Leave, T8.Leave, T9.Leave, T16.Leave, T18.Leave, T17.Leave, T10.Leave, T11.Leave, T12.Leave, T13.Leave, T14.Leave, T15.Leave, T19.Leave, T21.Leave, T22.Leave, T23.Leave, T24.Leave, T25.Leave, T26.Leave, T20.Leave
        StojiNaTB.BackColor = Color.White
        vintIndexTB = StojiNaTB
    End Sub

    Private Sub cmdIspravka_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdIspravka.Click
        Ispravka()

    End Sub

    ''' <summary>
    ''' Edit mode needs at least one saved row. It opens on the last row (BrojRedova - 1) and
    ''' captures its Konto in KontoStari, so the next save or delete reverses against that account.
    ''' </summary>
    Private Sub Ispravka()
        If vbooPostoji = False Then MsgBox("STAVKA ne postoji i zato ne mozete uci u MOD ZA ISPRAVKU I BRISANJE !", vbInformation, "Unosenje dokumenata") : vintIndexTB.Focus() : Exit Sub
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
            TekuciRed = BrojRedova - 1
            Red1 = myTable1.Rows(TekuciRed) : KontoStari = Red1("Konto")
            PrikaziZapis(0)
        End If
        StojiNaTB.BackColor = Color.White : StojiNaTB.Enabled = False
        IdiNaTxt.Enabled = True : IdiNaTxt.Focus()
    End Sub
End Class
