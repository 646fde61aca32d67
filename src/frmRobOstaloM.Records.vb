' Shows, saves and deletes the item rows of a document held in myTable1, working through the
' shared current row Red1 and the index TekuciRed. PrikaziZapis copies Red1 into the text boxes,
' and UpisiZapis copies the boxes back into Red1, or into a new row when not in correction mode.
' Every change to stock follows one order: set PaziMag and PaziKonto, call NapuniCenu to load c
' from Red1, then call IzmenaLagera with "-" for the old values or "+" for the new ones.
' FizickiUpis is then retried up to ten times, and if it keeps failing the stock postings are
' reversed from the saved copies c_Stari and c_Novi. vbooIspravka (correction mode), vbooPostoji
' (an item exists) and Proknjizen (posted document) decide which actions are allowed.
Partial Public Class frmRobOstaloM
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads whatever row Red1 holds, so callers must set Red1 first. The header boxes are refilled
    ''' only outside correction mode, which leaves header edits in correction mode untouched. It
    ''' always ends by updating the row counter and the grid.
    ''' </summary>
    Private Sub PrikaziZapis(ByVal q As Integer)
        'Primer --> PrikaziZapis(0) - trebaju se prikazati podaci u TEXT BOXovima...
        ' PrikaziZapis(1) - samo zaglavlje vec je prikazano, PRIKAZATI SAMO stavke u LISTI i podatke u TEXT BOXovima
        If Not vbooPostoji Then Exit Sub
        Try
            With Red1
                ' Refreshed on every display, and UPISI, BrisiZapis and cmdIspravkaZaglavlja_Click
                ' all refuse to change anything while it is True.
                Proknjizen = .Item("Proknjizen")
                If vbooIspravka = False Then                    'Ovo se radi ako NIJE u modu za ISPARVKU
                    'ZAGLAVLJE 
                    danmesgod(.Item("DatDokumenta"), dd, mm, gg)
                    DatKal1 = .Item("DatDokumenta")
                    T4.Text = dd : T5.Text = mm : T6.Text = gg
                    'SLEDI DRUGI DATUM (kao STRING BROJ DOK. DRUGI A RADI SE O DATUMU ...
                    T3.Text = .Item("BrojDokDrugi").ToString
                    ' Every lookup shares strSifra_cit and strNaziv_cit, so each label must be
                    ' assigned right after its own lookup, before the next call overwrites the
                    ' name.
                    T8.Text = .Item("Vd") : strSifra_cit = T8.Text : VdCit()
                    lbl4.Text = strNaziv_cit
                    T9.Text = .Item("Nalog")
                    T7.Text = .Item("Vp") : strSifra_cit = T7.Text : VpCit()
                    lbl1.Text = strNaziv_cit
                    T10.Text = .Item("SifKomitenta") : strSifra_cit = T10.Text : KomitentCit()
                    lbl5.Text = strNaziv_cit
                    T11.Text = .Item("IndPor")

                    'Prebacio dole SVE OBAVEZNO
                    T12.Text = .Item("Konto")   'Ovde treba iz Stavke jer ce se prikazati u grid-u....

                End If

                If q = 0 Then     'Prikaz I zaglavlja I stavaka
                    ' strIndikator_cit is cleared before KontoCit, so a value left over from
                    ' another lookup does not affect the account search.
                    T12.Text = .Item("Konto") : strIndikator_cit = "" : strSifra_cit = T12.Text : KontoCit()
                    lbl3.Text = strNaziv_cit

                    T13.Text = .Item("SifArtikla") : strSifra_cit = T13.Text : ArtCit()
                    lbl9.Text = strNaziv_cit
                    lbl10.Text = vstrJm
                    ' booPostoji_cit still holds the ArtCit result from T13 here. This check must
                    ' stay before the ArtCit call for T20, which overwrites it.
                    If booPostoji_cit Then
                        strSifra_cit = vintTb : TbCit()

                        PaziMag = Val(T1.Text) : CitCenu()          '27.11.
                    End If

                    'SLEDI STAVKA
                    T14.Text = .Item("Ulaz") : UlazStari = Val(T14.Text) : Izgled("T14", 3)
                    T15.Text = .Item("Izlaz") : IzlazStari = Val(T15.Text) : Izgled("T15", 3)
                    T16.Text = .Item("Cena") : Izgled("T16", 4)
                    T17.Text = .Item("Dug") : Izgled("T17", 2)
                    T18.Text = .Item("Pot") : Izgled("T18", 2)
                    T19.Text = .Item("MT")
                    T20.Text = .Item("Objekat") : strSifra_cit = T20.Text : ArtCit()
                    LbObj.Text = strNaziv_cit
                Else    'Prikaz samo zaglavlja
                    ' The header-only branch clears T21 along with the item boxes.
                    T13.Text = "" : T14.Text = "" : T15.Text = "" : T16.Text = ""
                    T17.Text = "" : T18.Text = "" : T19.Text = "" : T20.Text = "" : T21.Text = ""
                End If
            End With

        Catch gresa As Exception
            vIspravkaGrid = False
            MessageBox.Show(gresa.Message, "GRESKA", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button3)
            Me.Close()

        Finally

        End Try
        Me.LabelRK.Text = brojRedova
        NalogGrid()
    End Sub
    ''' <summary>
    ''' Guards the save. A posted document is refused, and correction mode with no existing item
    ''' only shows a message. Otherwise the record is written, and in entry mode the form is cleared
    ''' for the next item.
    ''' </summary>
    Private Sub UPISI()
        If Proknjizen Then
            MessageBox.Show("Ovaj dokument je proknjizen u glavnoj knjizi, ne mozete ga menjati!", "UPOZORENJE", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button3)
            vintIndexTB.Focus()
            Exit Sub
        End If
        If vbooIspravka = True And Not vbooPostoji Then
            MsgBox("Promenite MOD F5/F6 !", MsgBoxStyle.Information, "Upisivanje stavke")
        Else    'Obicna upisivanje forme

            Call UpisiZapis()       '27.11.
            PosTxt.Enabled = False : IdiNaTxt.Enabled = True : IdiNaTxt.Focus()
            If vbooIspravka = False Then : BrisiFormu(13) : lbl9.Text = "" : lbl10.Text = "" : End If
        End If
    End Sub
    ''' <summary>
    ''' Writes the current item and keeps stock in step with it. In correction mode the old values
    ''' are reversed before Red1 is overwritten, then the new values are posted, then the table is
    ''' saved with retries.
    ''' </summary>
    Private Sub UpisiZapis()
        If vbooPostoji = False Then
            ' For a new document whose number in T2 still equals the proposed number, Najveca is
            ' run again before saving. The retry loop below repeats the same check.
            If PredlozenBroj = Val(T2.Text) Then Najveca(vTabela, Magacin)
        End If

        ' Red1 still holds the old values at this point, so NapuniCenu loads c with the quantities
        ' being undone. This must run before the With block below overwrites the row.
        If vbooIspravka = True Then
            'NAPRAVI GRESKU PAZI NE dopustati unos ispravka ako nema na zalihama
            'na osnovu stare sifre uradi promenu
            'PRvo oduzmi pa dodaj po propisnoj proceduri

            'UKIDANJE STAVKE
            PaziMag = Val(T1.Text)      'Attention: KojiMag si namestio na osnovu potrebe dole. 27.11.
            KojiMag = 0
            PaziKonto = KontoStari  'U ovom slucaju ( UCITAVANJE ) dozvoljeno je da konto bude string
            NapuniCenu()
            IzmenaLagera("-")
            If Not Ispravno Then Me.Close() : Exit Sub
            ' c_Stari is kept so the reversal can be undone if saving fails.
            c_Stari = c
        End If
        'UPISUJU SE PROMENE________________________________________________
        If Not vbooIspravka Then Red1 = myTable1.NewRow()
        With Red1
            'NOV UNOS  ----------------------- sve ovako
            If Not vbooIspravka Then
                .Item("Firma") = vlngSIFRA_FIRME
                .Item("Magacin") = Val(T1.Text)
                .Item("BrojDokumenta") = Val(T2.Text)
                ' NajveciRB is given the magazine and the document number, and its result NajRB
                ' becomes this row's RB.
                NajveciRB(vTabela, Magacin, Val(T2.Text))
                .Item("RB") = NajRB
                cmdIspravka.Enabled = True : cmdStampa.Enabled = True
            End If
            .Item("DatDokumenta") = DateValue(DatKal1)
            .Item("BrojDokDrugi") = T3.Text + " "
            .Item("Konto") = T12.Text
            ' Both KontoStari and Konto now follow the new account, so the posting below and any
            ' later correction use this account.
            KontoStari = Red1.Item("Konto") : Konto = Red1.Item("Konto") '27.11. 
            .Item("Vd") = Val(T8.Text)
            .Item("Nalog") = Val(T9.Text)
            .Item("Vp") = Val(T7.Text)
            ' Both branches store the number from T10. An empty box gives 0 because Val("") is 0.
            If Val(T10.Text) = 0 Then
                .Item("SifKomitenta") = 0
            Else
                .Item("SifKomitenta") = Val(T10.Text)
            End If

            .Item("IndPor") = Val(T11.Text)
            .Item("Sifarnik") = vlngSifarnik 'Inicijalizovano u BrisiFormu()
            .Item("SifArtikla") = T13.Text
            .Item("Ulaz") = Val(T14.Text) : UlazStari = Val(T14.Text)
            .Item("Izlaz") = Val(T15.Text) : IzlazStari = Val(T15.Text)
            .Item("Cena") = Val(T16.Text)
            .Item("Dug") = Val(T17.Text)
            .Item("Pot") = Val(T18.Text)
            .Item("Tb") = vintTb
            ' Only entries 1 of po and pp go through Val, while entries 2 to 4 are assigned as
            ' they are. The four tax amounts are always stored as 0 here.
            .Item("SifraPoreza1") = Val(po(1))
            .Item("Por1") = Val(pp(1))
            .Item("Por1Iznos") = 0
            .Item("SifraPoreza2") = po(2)
            .Item("Por2") = pp(2)
            .Item("Por2Iznos") = 0
            .Item("SifraPoreza3") = po(3)
            .Item("Por3") = pp(3)
            .Item("Por3Iznos") = 0
            .Item("SifraPoreza4") = po(4)
            .Item("Por4") = pp(4)
            .Item("Por4Iznos") = 0
            .Item("MT") = T19.Text
            .Item("Objekat") = T20.Text
            .Item("DatumS") = Now
            .Item("Korisnik") = vstrKORISNIK
            .Item("NazivTabele") = vTabela
            ' Every save marks the row as not posted.
            .Item("Proknjizen") = False     '17.11.

        End With

        'UPIS NOVOG MAGACINA
        PaziMag = Val(T1.Text) : KojiMag = 0 : PaziKonto = Konto   'U ovom slucaju ( UCITAVANJE ) dozvoljeno je da konto bude string
        ' NapuniCenu now reads the updated Red1, so c carries the new quantities and price for the
        ' "+" posting, and c_Novi keeps them for rollback.
        NapuniCenu()
        IzmenaLagera("+")
        If Not Ispravno Then Me.Close() : Exit Sub
        c_Novi = c
        ' The row is added and the counters are advanced only in entry mode, after stock was
        ' posted. TekuciRed moves forward by one, so NalogGrid selects the next index.
        If Not vbooIspravka Then
            myTable1.Rows.Add(Red1)
            brojRedova += 1
            TekuciRed += 1
        End If

        'UPAMTI GREŠKU
        Gre = 0
        ' FizickiUpis is retried while Greska is nonzero, counted by Gre. If Greska never reaches
        ' 0, the tenth attempt makes Gre = 10 and the loop exits. If Ispravno turns False, the
        ' form closes at once.
        Do
            If Not vbooIspravka Then
                If Not vbooPostoji Then
                    If PredlozenBroj = Val(T2.Text) Then
                        Najveca(vTabela, Magacin)
                        Red1.Item("BrojDokumenta") = Val(T2.Text)
                    End If
                End If
            End If
            Call FizickiUpis(myTable1)
            If Not Ispravno Then Me.Close() : Exit Sub
            Gre += 1
            If Gre = 10 Then Exit Do
        Loop Until Greska = 0
        ' After ten failed saves, stock is put back as it was. In correction mode the old item is
        ' posted again with "+" from c_Stari, then the new item is removed with "-" from c_Novi.
        If Gre = 10 Then
            If vbooIspravka = True Then ' Vrati staru cenu
                c = c_Stari : IzmenaLagera("+")
                If Not Ispravno Then Me.Close()
            End If
            c = c_Novi : IzmenaLagera("-")
            If Not Ispravno Then Me.Close()
            MessageBox.Show("Ne moze upis promena", "GRESKA", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button3)
            Ispravno = False : Me.Close() : Exit Sub
        End If
        Me.LabelRK.Text = brojRedova
        ' After the first saved item vbooPostoji is True, which unlocks correction mode and
        ' deletion.
        vbooPostoji = True
        NalogGrid()
    End Sub
    ''' <summary>
    ''' Deletion works only in correction mode on an existing item. Stock is reversed first, then
    ''' the row is deleted and saved with the same retry and rollback pattern as UpisiZapis.
    ''' </summary>
    Private Sub BrisiZapis()
        If Proknjizen Then
            MessageBox.Show("Ovaj dokument je proknjizen u glavnoj knjizi, ne mozete ga menjati!", "UPOZORENJE", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button3)
            vintIndexTB.Focus()
            Exit Sub
        End If
        If vbooIspravka = True And vbooPostoji = True Then
            'NE MOGU DA BRISEM
            If vStanje - UlazStari + IzlazStari < 0 Then
                MsgBox("NE moze brisanje, nema na zalihama !", 0, "UPOZORENJE")
                Exit Sub
            End If

            'UKIDANJE STAVKE
            PaziMag = Val(T1.Text) : KojiMag = 0 : PaziKonto = KontoStari '27.11. kontoStarI
            NapuniCenu()
            IzmenaLagera("-")
            If Not Ispravno Then Me.Close() : Exit Sub
            c_Stari = c
            ' DataRow.Delete marks the row for removal, and FizickiUpis is then run on the table.
            Red1.Delete()
            'UPAMTI GRESKU
            Gre = 0
            Do
                Call FizickiUpis(myTable1)
                If Not Ispravno Then Me.Close() : Exit Sub
                Gre += 1
                If Gre = 10 Then Exit Do
            Loop Until Greska = 0
            If Gre = 10 Then
                c = c_Stari : IzmenaLagera("+")
                If Not Ispravno Then Me.Close()
                MessageBox.Show("Ne moze upis promena", "GRESKA", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button3)
                Ispravno = False : Me.Close() : Exit Sub
            End If

            'KRAJ
            brojRedova = brojRedova - 1
            ' When the last item is gone, the form is reset to entry mode with the action buttons
            ' disabled, and T1 is re-enabled for a new document.
            If brojRedova = 0 Then
                BrisiFormu(2) : Unos() : cmdStampa.Enabled = False : cmdIspravka.Enabled = False : cmdNov.Enabled = False
                cmdIspravkaZaglavlja.Enabled = False : StojiNaTB.Enabled = False : T1.Enabled = True : T1.Focus() : Exit Sub
            End If
            ' Steps to the previous row, keeping 0 as the lowest index, and reloads KontoStari
            ' before the display so a later correction reverses against that row's account.
            TekuciRed = TekuciRed - 1
            If TekuciRed < 0 Then TekuciRed = 0
            Red1 = myTable1.Rows(TekuciRed)
            KontoStari = Red1.Item("Konto") '27.11.
            PrikaziZapis(0)

        ElseIf vbooIspravka = False Then
            MsgBox("Predjite u MOD ZA ISPRAVKU I BRISANJE. Pritisnite F6 !", MsgBoxStyle.Information, "Brisanje stavke")
        ElseIf vbooPostoji = False Then
            MsgBox("Dokument (STAVKA) ne postoji !", MsgBoxStyle.Information, "Brisanje stavke")
            Exit Sub
        End If
    End Sub
    ''' <summary>
    ''' Unlike NapuniCenu, this fills c from the text boxes, so it works before any row is saved. In
    ''' correction mode it only shows the stock in lblStanje and leaves T16 alone.
    ''' </summary>
    Private Sub CitCenu()
        'Ovo sa Red1.item ovude nema smisla
        c.Firma = vlngSIFRA_FIRME : c.Magacin = PaziMag
        c.Konto = Me.T12.Text
        c.SifArtikla = T13.Text
        CitajCenu()         '27.11.
        Me.lblStanje.Text = vStanje                 '21.12.
        If Not vbooIspravka Then
            T16.Text = vCena
            ' Entry mode formats the proposed price with Izgled("T16", 2), while PrikaziZapis
            ' formats a stored price with 4.
            Izgled("T16", 2)
        End If

    End Sub
    ''' <summary>
    ''' Loads c from Red1, so callers must set Red1, PaziMag and PaziKonto first. The magazine and
    ''' account come from those variables rather than from the row, which lets callers choose them
    ''' for the operation.
    ''' </summary>
    Private Sub NapuniCenu()
        With Red1
            c.Firma = .Item("Firma")
            c.Magacin = PaziMag
            c.Konto = PaziKonto
            c.SifArtikla = .Item("SifArtikla")
            c.DatVeliko = .Item("DatDokumenta")
            c.CenaVeliko = .Item("Cena")
            c.MarzaVeliko = 0
            c.Ztv = 0
            c.Ulaz = .Item("Ulaz") : c.Izlaz = .Item("Izlaz")
            c.Dug = .Item("Dug")
            c.Pot = .Item("Pot")
            ' c.Postoji is True exactly when Dug is nonzero.
            If Not c.Dug = 0 Then c.Postoji = True Else c.Postoji = False
            c.NabCena = 0 : c.Bpos = 0  '20.3.
            c.Imar = 0 : c.Omar = 0 : c.MarzaIznos = 0 : c.Sifarnik = vlngSifarnik : c.Korisnik = vstrKORISNIK
        End With
    End Sub

    Private Sub NalogGrid()
        'Ovo sluzi za AZURIRANJE GRID-a 
        'KADA SE PRODJE OD STAVKA -->INDEX
        'I AKTIVIRA SE BUTTON DA SE VIDI STA TO PISE U OSTALIM POLJIMA STAVKE
        DataGridView1.DataSource = myTable1
        ' TekuciRed must be a valid grid row index, from 0 to the row count minus 1, or
        ' Rows(TekuciRed) throws.
        DataGridView1.ClearSelection() : DataGridView1.Rows(TekuciRed).Selected = True : DataGridView1.FirstDisplayedScrollingRowIndex = TekuciRed

        ' KontoCit runs with whatever code strSifra_cit holds at this moment.
        KontoCit()
    End Sub

    ''' <summary>
    ''' Filters typed characters by ImePolja rather than by sender, so ImePolja must name the
    ''' focused box. Setting KeyChar to Chr(0) discards the key. Backspace always passes.
    ''' </summary>
    Private Sub T1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles T16.KeyPress, T15.KeyPress, T14.KeyPress, T10.KeyPress, T13.KeyPress, T11.KeyPress, T12.KeyPress, T9.KeyPress, T8.KeyPress, T7.KeyPress, T2.KeyPress, T1.KeyPress, T6.KeyPress, T5.KeyPress, T4.KeyPress, T3.KeyPress, T17.KeyPress, T18.KeyPress, T20.KeyPress, T19.KeyPress, T21.KeyPress
        If e.KeyChar = Microsoft.VisualBasic.vbBack Then 'tasta BACKSPACE PU
        Else
            If e.KeyChar = "[" Then      'Ova mi glupost sprecava UNOS @ u postojeco stanje 26.03.2005.
                e.KeyChar = Chr(0)
            End If
            ' These boxes accept digits only. For example, typing "5.2" in T1 keeps only "52".
            If ImePolja = "T1" Or ImePolja = "T2" Or ImePolja = "T4" Or ImePolja = "T5" Or ImePolja = "T6" Or ImePolja = "T7" Or ImePolja = "T8" Or ImePolja = "T9" Or ImePolja = "T10" Or ImePolja = "T11" Then
                strCeliBrojevi = "0123456789"
                If (InStr(strCeliBrojevi, e.KeyChar, Microsoft.VisualBasic.CompareMethod.Binary) = 0) Then
                    e.KeyChar = Chr(0)
                End If
            End If

            If ImePolja = "T16" Then
                ' T16 also allows a dot, so decimal prices can be typed.
                strCeliBrojevi = ".0123456789"
                If (InStr(strCeliBrojevi, e.KeyChar, Microsoft.VisualBasic.CompareMethod.Binary) = 0) Then
                    e.KeyChar = Chr(0)
                End If
            End If

            If ImePolja = "T14" Or ImePolja = "T15" Or ImePolja = "T17" Or ImePolja = "T18" Then
                ' These four boxes also allow a minus sign, so "-3.5" can be typed in T14.
                strCeliBrojevi = "-.0123456789"
                If (InStr(strCeliBrojevi, e.KeyChar, Microsoft.VisualBasic.CompareMethod.Binary) = 0) Then
                    e.KeyChar = Chr(0)
                End If
            End If
        End If
    End Sub

    Private Sub T1_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles T16.Enter, T15.Enter, T14.Enter, T10.Enter, T13.Enter, T11.Enter, T12.Enter, T9.Enter, T8.Enter, T7.Enter, T2.Enter, T1.Enter, T6.Enter, T5.Enter, T4.Enter, T3.Enter, T17.Enter, T18.Enter, T20.Enter, T19.Enter, T21.Enter

        ' StojiNaTB tracks the focused box. The whole text is selected so typing replaces it.
        StojiNaTB = sender
        StojiNaTB.Select(0, Len(StojiNaTB.Text))
        StojiNaTB.BackColor = Color.Yellow : StojiNaTB.Focus()
    End Sub

    Private Sub T1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles T16.Leave, T15.Leave, T14.Leave, T10.Leave, T13.Leave, T11.Leave, T12.Leave, T9.Leave, T8.Leave, T7.Leave, T2.Leave, T1.Leave, T6.Leave, T5.Leave, T4.Leave, T3.Leave, T17.Leave, T18.Leave, T20.Leave, T19.Leave, T21.Leave
        StojiNaTB.BackColor = Color.White
        ' vintIndexTB remembers the last box left, and the guard messages return focus to it.
        vintIndexTB = StojiNaTB
    End Sub

    Private Sub cmdIspravka_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdIspravka.Click
        Ispravka()
    End Sub

    ''' <summary>
    ''' Switching into correction mode loads the last row (BrojRedova - 1) into Red1 and KontoStari,
    ''' so an edit or delete can reverse that row's old stock.
    ''' </summary>
    Private Sub Ispravka()
        If Not vbooPostoji Then
            MsgBox("STAVKA ne postoji i zato ne mozete uci u MOD ZA ISPRAVKU I BRISANJE !", MsgBoxStyle.Information, "Unosenje dokumenata")
            vintIndexTB.Focus()
        Else
            vbooIspravka = True
            cmdUnos.Enabled = True
            cmdIspravka.Enabled = False
            cmdIspravkaZaglavlja.Enabled = True
            lblHELP.Text = TipkeIspravka
            Me.BackColor = Color.PaleGoldenrod
            If vbooPostoji Then
                TekuciRed = BrojRedova - 1
                Red1 = myTable1.Rows(TekuciRed)
                KontoStari = Red1.Item("Konto")  '27.11.
                PrikaziZapis(0)
            End If
            StojiNaTB.BackColor = Color.White
            StojiNaTB.Enabled = False
            IdiNaTxt.Enabled = True
            IdiNaTxt.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Applies the header boxes to every row. For each row the stock is reversed with the old
    ''' values, the header columns are overwritten, the stock is posted again, and the table is
    ''' saved. Rows finished before a failure stay saved.
    ''' </summary>
    Private Sub cmdIspravkaZaglavlja_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdIspravkaZaglavlja.Click
        If Not vbooPostoji Then Exit Sub
        If Not vbooIspravka Then Exit Sub
        If Proknjizen Then
            MessageBox.Show("Ovaj dokument je proknjizen u glavnoj knjizi, ne mozete ga menjati!", "UPOZORENJE", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button3)
            vintIndexTB.Focus()
            Exit Sub
        End If
        Dim i As Integer
        For i = 0 To BrojRedova - 1
            If i = 0 Then
                ' The bar's Maximum is BrojRedova, its value follows i, and it is hidden on the
                ' last row.
                ProgressBar1.Visible = True : ProgressBar1.Maximum = BrojRedova
            End If
            ProgressBar1.Value = i
            If i = BrojRedova - 1 Then ProgressBar1.Visible = False
            Red1 = myTable1.Rows(i)
            KontoStari = Red1.Item("Konto")
            'UKIDANJE STAVKE
            PaziMag = Red1.Item("Magacin") : KojiMag = 0 : PaziKonto = KontoStari
            NapuniCenu() 'sve
            IzmenaLagera("-")
            If Not Ispravno Then Me.Close() : Exit Sub
            c_Stari = c
            With Red1
                ' The date string is built as T5/T4/T6, month then day then year, before DateValue
                ' parses it.
                DatKal1 = T5.Text + "/" + T4.Text + "/" + T6.Text
                .Item("DatDokumenta") = DateValue(DatKal1)
                .Item("BrojDokDrugi") = T3.Text + ""
                .Item("Vd") = Val(T8.Text)
                .Item("Nalog") = Val(T9.Text)
                .Item("Vp") = Val(T7.Text)
                .Item("SifKomitenta") = Val(T10.Text)
                .Item("IndPor") = Val(T11.Text)
            End With

            'UPIS NOVOG MAGACINA
            PaziMag = Red1.Item("Magacin") '27.11. Standard potpuno prepisana ova skripta sto srediro kontoStari
            KojiMag = 0 : PaziKonto = KontoStari '27.11. ovde bi isto trebao biti kontoStari 
            NapuniCenu()
            IzmenaLagera("+")
            If Not Ispravno Then Me.Close() : Exit Sub
            c_Novi = c
            'UPAMTI GREŠKU
            Gre = 0
            Do
                FizickiUpis(myTable1)
                If Not Ispravno Then Me.Close() : Exit Sub
                Gre += 1
                If Gre = 10 Then Exit Do
            Loop Until Greska = 0
            If Gre = 10 Then
                ' Undoes this row's two postings so its stock matches its unchanged saved state.
                c = c_Stari : IzmenaLagera("+")
                If Not Ispravno Then Me.Close()
                c = c_Novi : IzmenaLagera("-") ' Vrati staru cenu
                If Not Ispravno Then Me.Close()
                MessageBox.Show("Ne moze upis promena", "GRESKA", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button3)
                Ispravno = False : Me.Close() : Exit Sub
            End If
        Next
        Me.NalogGrid()
        vintIndexTB.Enabled = False : IdiNaTxt.Enabled = True : IdiNaTxt.Focus()
    End Sub

    Private Sub cmdUnos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdUnos.Click
        cmdIspravkaZaglavlja.Enabled = False
        Unos()
    End Sub
    ''' <summary>
    ''' Returns to entry mode: the background goes back to BOJA, the boxes are cleared with
    ''' BrisiFormu(13), and focus moves to IdiNaTxt.
    ''' </summary>
    Private Sub Unos()
        vbooIspravka = False
        cmdIspravka.Enabled = True
        cmdUnos.Enabled = False
        lblHELP.Text = TipkeUnos
        Me.BackColor = BOJA
        BrisiFormu(13)
        vintIndexTB.Enabled = False
        IdiNaTxt.Enabled = True : IdiNaTxt.Focus()
    End Sub

End Class
