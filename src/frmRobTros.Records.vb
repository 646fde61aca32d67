Partial Public Class frmRobTros
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Scales the form only when a stored width or height is set. It points the focus target at T1
    ''' and keeps the starting BackColor in BOJA, so Unos and cmdNov can restore it after Ispravka
    ''' paints the form. The print, edit, new and header-edit buttons stay off until a document with
    ''' rows is read.
    ''' </summary>
    Private Sub frmRobTros_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If vSirinaForme <> 0 Or vVisinaForme <> 0 Then
            Call UvecajFormu(vSirinaForme, vVisinaForme, Me)
        End If
        vintIndexTB = T1
        T0.Text = vlngSIFRA_FIRME
        lb0.Text = vstrIME_FIRME
        T1.Text = Magacin
        BOJA = Me.BackColor
        cmdStampa.Enabled = False
        cmdIspravka.Enabled = False
        cmdNov.Enabled = False
        cmdIspravkaZaglavlja.Enabled = False
    End Sub

    ''' <summary>
    ''' Each activation re-points the globals NazivForme, vTabela, vTabelaP, IdiNaTxt (first item
    ''' field T24) and PosTxt (last item field T33) at this form, so they describe it again after
    ''' another form was active.
    ''' </summary>
    Private Sub frmRobTros_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        NazivForme = Me
        vTabela = "RobTros"
        vTabelaP = "RobTros"
        IdiNaTxt = T24
        PosTxt = T33
        ' When vIspravkaGrid is set, the warehouse and document number come from vlngSIFRA_RAC and
        ' vBrojDokumenta and the document is read at once. PredlozenBroj is zeroed first so
        ' CitajPromene does not take the number as already used, unless the number itself is 0.
        ' The flag is then cleared so the next activation does not reload.
        If vIspravkaGrid = True Then
            T0.Text = vlngSIFRA_FIRME
            lb0.Text = vstrIME_FIRME
            T1.Text = vlngSIFRA_RAC
            strSifra_cit = T1.Text
            Call MagCit()
            lb2.Text = strNaziv_cit
            T2.Text = vBrojDokumenta
            PredlozenBroj = 0
            Call CitajPromene()
            T23.Text = KontoStari
            lblHELP.Text = TipkeUnos
            vIspravkaGrid = False
            vintIndexTB = IdiNaTxt
        End If
        vintIndexTB.Focus()
    End Sub

#Region "Podaci"
    Private Sub CitajPromene()
        ' Reads every row of the document (firm, warehouse T1, number T2) in RB order into
        ' myTable1. Val followed by CInt turns an empty field into 0.
        gSQL = "SELECT * FROM RobTros WHERE Firma = ? AND Magacin = ? AND BrojDokumenta = ? ORDER BY RB"
        myAdapter1 = CitajTabeluP(myTable1, gSQL, vlngSIFRA_FIRME, CInt(Val(T1.Text)), CInt(Val(T2.Text)))
        BrojRedovaW1 = myTable1.Rows.Count
        BrojRedova = BrojRedovaW1
        ' TekuciRed points at the last row. With no rows it becomes -1, which is why the empty
        ' case exits before anything indexes the table.
        TekuciRed = BrojRedova - 1
        ' No rows means a new document. Parametri fills in the default warehouse, Vp, Vd and
        ' konto, and vbooPostoji False makes the first save append.
        If BrojRedova < 1 Then
            Parametri()
            vbooPostoji = False
            Exit Sub
        End If
        vbooPostoji = True
        ' If rows exist under a number equal to PredlozenBroj, the number is treated as already
        ' used. T2 is locked and the user is sent back to T1 to start over.
        If Val(T2.Text) = PredlozenBroj Then
            MsgBox("Ovaj broj dokumenta je vec neko zauzeo  !", MsgBoxStyle.Information, "Obavestenje")
            T2.Enabled = False
            T1.Enabled = True
            T1.Focus()
            Exit Sub
        End If
        ' Otherwise the last row supplies the header and KontoStari keeps its konto.
        ' PrikaziZapis(1) shows the header with blank item fields, ready for the next item.
        Red1 = myTable1.Rows(TekuciRed)
        KontoStari = Red1.Item("Konto")
        cmdNov.Enabled = True
        cmdIspravka.Enabled = True
        cmdStampa.Enabled = True
        PrikaziZapis(1)
        StojiNaTB.Enabled = False
        IdiNaTxt.Enabled = True
        IdiNaTxt.Focus()
    End Sub

    ''' <summary>
    ''' Shows Red1. The header fields T3–T23 are refilled only outside edit mode, so header edits
    ''' survive moving between rows. q = 0 fills the item fields T24–T33, and any other q clears
    ''' them. Each lookup (VdCit, VpCit, KomitentCit, KontoCit, ArtCit, TbCit) takes its code in
    ''' strSifra_cit and leaves the name in strNaziv_cit, so the code must be assigned just before
    ''' each call.
    ''' </summary>
    Private Sub PrikaziZapis(ByVal q As Integer)
        If vbooPostoji = False Then Exit Sub
        Dim dr As DataRow = Red1
        ' Proknjizen is taken from the row shown. It then guards UPISI, BrisiZapis and the header
        ' edit.
        Proknjizen = dr.Item("Proknjizen")
        If vbooIspravka = False Then
            ' Dates are split into day/month/year fields. DatKal1 and DatKal2 keep the whole
            ' value, which UpisiZapis writes back through DateValue.
            danmesgod(dr.Item("DatDokumenta"), dd, mm, gg)
            DatKal1 = dr.Item("DatDokumenta")
            T4.Text = dd : T5.Text = mm : T6.Text = gg
            T3.Text = dr.Item("BrojDokDrugi").ToString
            T8.Text = dr.Item("Vd")
            strSifra_cit = T8.Text
            VdCit()
            lb4.Text = strNaziv_cit
            T9.Text = dr.Item("Nalog")
            T7.Text = dr.Item("Vp")
            strSifra_cit = T7.Text
            VpCit()
            lb1.Text = strNaziv_cit
            lbKontoA.Text = strIndikator_cit
            T10.Text = dr.Item("SifKomitenta")
            strSifra_cit = T10.Text
            KomitentCit()
            lb5.Text = strNaziv_cit
            lb6.Text = strMesto_cit
            T11.Text = dr.Item("BrojFakture").ToString
            danmesgod(dr.Item("DatumFakture"), dd, mm, gg)
            DatKal2 = dr.Item("DatumFakture")
            T12.Text = dd : T13.Text = mm : T14.Text = gg
            T15.Text = dr.Item("IznosFakture")
            T16.Text = dr.Item("IznosZavTros")
            T17.Text = dr.Item("IndikatorZavTros")
            T18.Text = dr.Item("IndPoreza")
            ' The due date may be DBNull, so DatKal3 and its three fields are emptied first. An
            ' empty DatKal3 makes UpisiZapis and the header edit write DBNull back.
            DatKal3 = ""
            T19.Text = "" : T20.Text = "" : T21.Text = ""
            If Not IsDBNull(dr.Item("DatumValute")) Then
                danmesgod(dr.Item("DatumValute"), dd, mm, gg)
                DatKal3 = dr.Item("DatumValute")
                T19.Text = dd : T20.Text = mm : T21.Text = gg
            End If
            T22.Text = dr.Item("IndikatorCeneDob")
            T23.Text = dr.Item("Konto")
        End If
        If q = 0 Then
            ' With q = 0 the konto always comes from the row. It is stored per row, and the header
            ' edit never writes it.
            T23.Text = dr.Item("Konto")
            strIndikator_cit = ""
            strSifra_cit = T23.Text
            KontoCit()
            lb3.Text = strNaziv_cit
            T24.Text = dr.Item("SifArtikla")
            strSifra_cit = T24.Text
            ArtCit()
            lb9.Text = strNaziv_cit
            lb10.Text = vstrJm
            ' lb7 takes ArtCit's vintTb. TbCit runs only when booPostoji_cit is set after ArtCit,
            ' and its Zpp goes to lb8.
            lb7.Text = vintTb
            If booPostoji_cit = True Then
                strSifra_cit = vintTb
                TbCit()
                lb8.Text = Zpp
            End If
            T25.Text = dr.Item("Kolicina")
            Izgled(T25.Name, 3)
            T26.Text = dr.Item("Cena")
            T27.Text = dr.Item("Rabat")
            T28.Text = dr.Item("ZavisniTrosakJM")
            T29.Text = dr.Item("NabVrednost")
            Izgled(T29.Name, 2)
            T30.Text = dr.Item("VpCena")
            T31.Text = dr.Item("BrPos").ToString
            T32.Text = dr.Item("IskMarza").ToString
            T33.Text = dr.Item("AvansnaS")
        Else
            T24.Text = "" : T25.Text = "" : T26.Text = "" : T27.Text = "" : T28.Text = ""
            T29.Text = "" : T30.Text = "" : T31.Text = "" : T32.Text = "" : T33.Text = ""
        End If
        dr = Nothing
        ' LabelRK shows the row count, and NalogGrid moves the grid selection to TekuciRed.
        LabelRK.Text = BrojRedova
        NalogGrid()
    End Sub

    ''' <summary>
    ''' Vrednost troska: kolicina x fakturna cena, manje rabat, plus zavisni trosak (T17 = 0 u
    ''' procentu, inace po jedinici mere). Porez se racuna na neto vrednost, osim kad je IndPOR 1.
    ''' </summary>
    Private Sub Racun()
        ' Every work variable is zeroed first, since UpisiZapis copies these shared values into
        ' the row. Each amount is rounded to two decimals as it is computed. Example: quantity 10,
        ' price 25.50, rebate 10, pp(1) 20 with the other rates 0, T17 0 and T28 2 give BFV
        ' 255.00, rebate 25.50, NFV 229.50, IznosP1 45.90, Zavisni 4.59, NV 234.09 in T29 and VBP
        ' 279.99 in lb12. With T17 1 and T28 0.5 the dependent cost is 10 × 0.5 = 5.00.
        Taksa = 0 : NFV = 0 : BFV = 0 : Porezi = 0 : dblRabat = 0
        IznosP1 = 0 : IznosP2 = 0 : IznosP3 = 0 : IznosP4 = 0 : VBP = 0 : Zavisni = 0
        RadnaCena = Val(T26.Text)
        BFV = Format(Val(T25.Text) * RadnaCena, "0.00")
        dblRabat = Format(BFV * Val(T27.Text) / 100, "0.00")
        NFV = BFV - dblRabat
        IznosP1 = Format(NFV * pp(1) / 100, "0.00")
        IznosP2 = Format(NFV * pp(2) / 100, "0.00")
        IznosP3 = Format(NFV * pp(3) / 100, "0.00")
        ' Taxes are also zeroed when the firm is not a VAT payer (vstrPDV_FIRME "NE"). The rates
        ' pp and codes po are still written to the row.
        If Val(T18.Text) = 1 Or vstrPDV_FIRME = "NE" Then
            IznosP1 = 0 : IznosP2 = 0 : IznosP3 = 0
        End If
        Porezi = IznosP1 + IznosP2 + IznosP3
        If Val(T17.Text) = 0 Then
            Zavisni = Format(NFV * Val(T28.Text) / 100, "0.00")
        Else
            Zavisni = Format(Val(T25.Text) * Val(T28.Text), "0.00")
        End If
        NV = NFV + Zavisni
        VBP = NV + Porezi
        T29.Text = Format(NV, "0.00")
        lb12.Text = VBP
    End Sub

    ''' <summary>
    ''' Vrednost upisana rucno: cena je izvedena iz nje, pa se iznosi ponovo racunaju po toj ceni.
    ''' </summary>
    Private Sub Provera()
        ' Only skips a zero quantity and reruns Racun. Racun overwrites T29 with the value
        ' computed from the price in T26; no price is taken from T29 here.
        If Val(T25.Text) = 0 Then Exit Sub
        Racun()
    End Sub

    Private Sub UPISI()
        ' A document posted to the general ledger cannot be changed. In edit mode a shown row must
        ' exist.
        If Proknjizen = True Then
            MessageBox.Show("Ovaj dokument je proknjizen u glavnoj knjizi, ne mozete ga menjati!", "UPOZORENJE", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button3)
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
        ' In entry mode the item fields are cleared for the next item. In edit mode the saved
        ' values stay on screen.
        If vbooIspravka = False Then
            BrisiFormu(24)
            lb9.Text = "" : lb10.Text = ""
        End If
    End Sub

    Private Sub UpisiZapis()
        Dim dr As DataRow
        ' For a new document still carrying the proposed number, Najveca runs again before
        ' anything is written.
        If vbooPostoji = False Then If PredlozenBroj = Val(T2.Text) Then Najveca(vTabela, Magacin)
        ' Racun runs first so that dblRabat, Zavisni, IznosP1–3 and NV match the fields being
        ' saved.
        Racun()
        ' Entry mode appends a new row. Edit mode overwrites Red1, the row last shown, and leaves
        ' its key fields and RB as they are.
        If vbooIspravka = False Then Red1 = myTable1.NewRow
        dr = Red1
        If vbooIspravka = False Then
            dr.Item("Firma") = vlngSIFRA_FIRME
            dr.Item("Magacin") = Val(T1.Text)
            dr.Item("BrojDokumenta") = Val(T2.Text)
            ' RB is taken from NajRB after NajveciRB for this warehouse and document number.
            NajveciRB(vTabela, Magacin, Val(T2.Text))
            dr.Item("RB") = NajRB
            cmdIspravka.Enabled = True
            cmdStampa.Enabled = True
        End If
        dr.Item("DatDokumenta") = DateValue(DatKal1)
        dr.Item("BrojDokDrugi") = T3.Text & ""
        dr.Item("Konto") = T23.Text
        KontoStari = Red1.Item("Konto")
        Konto = Red1.Item("Konto")
        dr.Item("Vd") = Val(T8.Text)
        dr.Item("Nalog") = Val(T9.Text)
        dr.Item("Vp") = Val(T7.Text)
        dr.Item("SifKomitenta") = Val(T10.Text)
        dr.Item("BrojFakture") = T11.Text & ""
        dr.Item("DatumFakture") = DateValue(DatKal2)
        dr.Item("IznosFakture") = Val(T15.Text)
        dr.Item("IznosZavTros") = Val(T16.Text)
        dr.Item("IndikatorZavTros") = Val(T17.Text)
        dr.Item("IndPoreza") = Val(T18.Text)
        If Len(DatKal3) = 0 Then
            dr.Item("DatumValute") = System.DBNull.Value
        Else
            dr.Item("DatumValute") = DateValue(DatKal3)
        End If
        dr.Item("IndikatorCeneDob") = Val(T22.Text)
        dr.Item("Sifarnik") = vlngSifarnik
        dr.Item("SifArtikla") = T24.Text
        dr.Item("Kolicina") = Val(T25.Text)
        dr.Item("Cena") = Val(T26.Text)
        dr.Item("Rabat") = Val(T27.Text)
        dr.Item("RabatIznos") = dblRabat
        dr.Item("ZavisniTrosakJM") = Val(T28.Text)
        dr.Item("ZavisniTrosakIznos") = Zavisni
        dr.Item("Tb") = Val(lb7.Text)
        dr.Item("SifraPoreza1") = Val(po(1)) : dr.Item("PPor1") = Val(pp(1)) : dr.Item("PPor1Iznos") = IznosP1
        dr.Item("SifraPoreza2") = Val(po(2)) : dr.Item("PPor2") = Val(pp(2)) : dr.Item("PPor2Iznos") = IznosP2
        dr.Item("SifraPoreza3") = Val(po(3)) : dr.Item("PPor3") = Val(pp(3)) : dr.Item("PPor3Iznos") = IznosP3
        dr.Item("NabVrednost") = NV
        dr.Item("VpCena") = Val(T30.Text)
        dr.Item("BrPos") = Trim(T31.Text)
        dr.Item("IskMarza") = Trim(T32.Text)
        dr.Item("AvansnaS") = Val(T33.Text)
        ' Every write stamps DatumS and the user, and resets Proknjizen to False.
        dr.Item("DatumS") = Now
        dr.Item("Korisnik") = vstrKORISNIK
        dr.Item("NazivTabele") = vTabela
        dr.Item("KontoA") = lbKontoA.Text
        dr.Item("Proknjizen") = False
        dr = Nothing
        ' Only a new row is added to the table and the counters advanced, so TekuciRed points at
        ' it for NalogGrid.
        If vbooIspravka = False Then
            myTable1.Rows.Add(Red1)
            BrojRedova = BrojRedova + 1
            TekuciRed = TekuciRed + 1
        End If
        ' FizickiUpis writes myTable1 and is repeated while it sets Greska, up to ten attempts.
        ' Ispravno False closes the form at once, and the tenth attempt also ends in an error and
        ' a close. For a new document each attempt first reruns Najveca and copies T2 into
        ' BrojDokumenta, so a retry saves under the number T2 then holds.
        Gre = 0
        Do
            If vbooIspravka = False And vbooPostoji = False Then
                If PredlozenBroj = Val(T2.Text) Then Najveca(vTabela, Magacin) : Red1.Item("BrojDokumenta") = Val(T2.Text)
            End If
            FizickiUpis(myTable1)
            If Ispravno = False Then Me.Close() : Exit Sub
            Gre = Gre + 1
            If Gre = 10 Then Exit Do
        Loop While Greska
        If Gre = 10 Then
            MessageBox.Show("Ne moze upis promena", "GRESKA", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button3)
            Ispravno = False
            Me.Close()
            Exit Sub
        End If
        LabelRK.Text = BrojRedova
        ' After a successful write the document counts as existing, so later saves no longer take
        ' the new-document path.
        vbooPostoji = True
        NalogGrid()
    End Sub

    Private Sub BrisiZapis()
        If Proknjizen = True Then
            MessageBox.Show("Ovaj dokument je proknjizen u glavnoj knjizi, ne mozete ga menjati!", "UPOZORENJE", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button3)
            vintIndexTB.Focus()
            Exit Sub
        End If
        ' Deleting is allowed only in edit mode on an unposted document. Red1 is deleted and saved
        ' with the same ten-attempt retry as UpisiZapis.
        If vbooIspravka = False Then
            MsgBox("Predjite u MOD ZA ISPRAVKU I BRISANJE. Pritisnite F6 !", MsgBoxStyle.Information, "Brisanje stavke")
            Exit Sub
        End If
        Red1.Delete()
        Gre = 0
        Do
            FizickiUpis(myTable1)
            If Ispravno = False Then Me.Close() : Exit Sub
            Gre = Gre + 1
            If Gre = 10 Then Exit Do
        Loop While Greska
        If Gre = 10 Then
            MessageBox.Show("Ne moze upis promena", "GRESKA", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button3)
            Ispravno = False
            Me.Close()
            Exit Sub
        End If
        ' When the last row goes, the form returns to entry mode with the header cleared, as for a
        ' new document. Otherwise the previous row is shown: deleting index 2 of 3 shows index 1,
        ' and deleting index 0 stays at 0.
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
            Exit Sub
        End If
        TekuciRed = TekuciRed - 1
        If TekuciRed < 0 Then TekuciRed = 0
        Red1 = myTable1.Rows(TekuciRed)
        KontoStari = Red1.Item("Konto")
        PrikaziZapis(0)
    End Sub

    Private Sub NalogGrid()
        ' Rebinds the grid, then selects and scrolls to TekuciRed. That index must be a valid grid
        ' row, so callers reach this only when rows exist.
        DataGridView1.DataSource = myTable1
        DataGridView1.ClearSelection()
        DataGridView1.Rows(TekuciRed).Selected = True
        DataGridView1.FirstDisplayedScrollingRowIndex = TekuciRed
    End Sub
#End Region

#Region "VlnkMsg"
    Private Sub T1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles T1.KeyPress, T2.KeyPress, T3.KeyPress, T4.KeyPress, T5.KeyPress, T6.KeyPress, T7.KeyPress, T8.KeyPress, T9.KeyPress, T10.KeyPress, T11.KeyPress, T12.KeyPress, T13.KeyPress, T14.KeyPress, T15.KeyPress, T16.KeyPress, T17.KeyPress, T18.KeyPress, T19.KeyPress, T20.KeyPress, T21.KeyPress, T22.KeyPress, T23.KeyPress, T24.KeyPress, T25.KeyPress, T26.KeyPress, T27.KeyPress, T28.KeyPress, T29.KeyPress, T30.KeyPress, T31.KeyPress, T32.KeyPress, T33.KeyPress
        ' The rule is chosen by ImePolja, not by sender, so the filter applies to whichever field
        ' name was last stored there (the double-click lookup stores one). Backspace always passes
        ' and "[" is always dropped by turning it into Chr(0). T3, T11, T24, T31 and T32 accept
        ' any other key, and none of the sets limits how many dots are typed.
        If e.KeyChar = vbBack Then Exit Sub
        If e.KeyChar = "[" Then e.KeyChar = Chr(0)
        'SAMO CELI BROJEVI
        If ImePolja = "T1" Or ImePolja = "T2" Or ImePolja = "T4" Or ImePolja = "T5" Or ImePolja = "T6" Or _
           ImePolja = "T7" Or ImePolja = "T8" Or ImePolja = "T9" Or ImePolja = "T10" Or ImePolja = "T12" Or _
           ImePolja = "T13" Or ImePolja = "T14" Or ImePolja = "T17" Or ImePolja = "T18" Or ImePolja = "T19" Or _
           ImePolja = "T20" Or ImePolja = "T21" Or ImePolja = "T22" Or ImePolja = "T23" Or ImePolja = "T33" Then
            strCeliBrojevi = "0123456789"
            If InStr(strCeliBrojevi, e.KeyChar) = 0 Then e.KeyChar = Chr(0)
        End If
        'CELI I REALNI BROJEVI
        If ImePolja = "T15" Or ImePolja = "T16" Or ImePolja = "T26" Or ImePolja = "T27" Or ImePolja = "T28" Or ImePolja = "T30" Then
            strCeliBrojevi = ".0123456789"
            If InStr(strCeliBrojevi, e.KeyChar) = 0 Then e.KeyChar = Chr(0)
        End If
        'KOLICINA I VREDNOST MOGU BITI I NEGATIVNI
        If ImePolja = "T25" Or ImePolja = "T29" Then
            strCeliBrojevi = ".-0123456789"
            If InStr(strCeliBrojevi, e.KeyChar) = 0 Then e.KeyChar = Chr(0)
        End If
    End Sub

    Private Sub T1_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles T1.Enter, T2.Enter, T3.Enter, T4.Enter, T5.Enter, T6.Enter, T7.Enter, T8.Enter, T9.Enter, T10.Enter, T11.Enter, T12.Enter, T13.Enter, T14.Enter, T15.Enter, T16.Enter, T17.Enter, T18.Enter, T19.Enter, T20.Enter, T21.Enter, T22.Enter, T23.Enter, T24.Enter, T25.Enter, T26.Enter, T27.Enter, T28.Enter, T29.Enter, T30.Enter, T31.Enter, T32.Enter, T33.Enter
        ' Selecting the whole text makes typing replace it, and yellow marks the current field.
        ' TRAZI calls this directly to re-highlight the field after the lookup dialog.
        StojiNaTB = sender
        StojiNaTB.Select(0, Len(StojiNaTB.Text))
        StojiNaTB.BackColor = Color.Yellow
        StojiNaTB.Focus()
    End Sub

    Private Sub T1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles T1.Leave, T2.Leave, T3.Leave, T4.Leave, T5.Leave, T6.Leave, T7.Leave, T8.Leave, T9.Leave, T10.Leave, T11.Leave, T12.Leave, T13.Leave, T14.Leave, T15.Leave, T16.Leave, T17.Leave, T18.Leave, T19.Leave, T20.Leave, T21.Leave, T22.Leave, T23.Leave, T24.Leave, T25.Leave, T26.Leave, T27.Leave, T28.Leave, T29.Leave, T30.Leave, T31.Leave, T32.Leave, T33.Leave
        StojiNaTB.BackColor = Color.White
        ' The field left is kept in vintIndexTB, where message boxes and the lookup send focus
        ' back.
        vintIndexTB = StojiNaTB
    End Sub
#End Region

    Private Sub cmdIspravka_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdIspravka.Click
        Ispravka()
    End Sub

    Private Sub Ispravka()
        ' Edit mode is refused without an existing document. It starts on the last row, and the
        ' PaleGoldenrod background marks the mode until Unos or cmdNov restore BOJA.
        If vbooPostoji = False Then
            MsgBox("STAVKA ne postoji i zato ne mozete uci u MOD ZA ISPRAVKU I BRISANJE !", MsgBoxStyle.Information, "Unosenje dokumenata")
            vintIndexTB.Focus()
            Exit Sub
        End If
        vbooIspravka = True
        cmdUnos.Enabled = True
        cmdIspravka.Enabled = False
        cmdIspravkaZaglavlja.Enabled = True
        lblHELP.Text = TipkeIspravka
        Me.BackColor = Color.PaleGoldenrod
        TekuciRed = BrojRedova - 1
        Red1 = myTable1.Rows(TekuciRed)
        KontoStari = Red1.Item("Konto")
        PrikaziZapis(0)
        StojiNaTB.BackColor = Color.White
        StojiNaTB.Enabled = False
        IdiNaTxt.Enabled = True
        IdiNaTxt.Focus()
    End Sub

    Private Sub cmdIspravkaZaglavlja_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdIspravkaZaglavlja.Click
        Dim p As Integer
        If vbooPostoji = False Then Exit Sub
        If vbooIspravka = False Then Exit Sub
        If Proknjizen = True Then
            MessageBox.Show("Ovaj dokument je proknjizen u glavnoj knjizi, ne mozete ga menjati!", "UPOZORENJE", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button3)
            vintIndexTB.Focus()
            Exit Sub
        End If
        ' The dates are rebuilt as month/day/year text from the day, month and year fields and
        ' parsed by DateValue under the current culture. DatKal3 is not rebuilt, so the due date
        ' written is the one last set by PrikaziZapis.
        DatKal1 = T5.Text & "/" & T4.Text & "/" & T6.Text
        DatKal2 = T13.Text & "/" & T12.Text & "/" & T14.Text
        ' Copies the header fields into every row of the document; konto and item fields stay
        ' untouched. The loop leaves Red1 on the last row, whatever row was shown before, and all
        ' rows are then saved with the same ten-attempt retry.
        For p = 0 To BrojRedova - 1
            Red1 = myTable1.Rows(p)
            Red1.Item("DatDokumenta") = DateValue(DatKal1)
            Red1.Item("BrojDokDrugi") = T3.Text & ""
            Red1.Item("Vd") = Val(T8.Text)
            Red1.Item("Nalog") = Val(T9.Text)
            Red1.Item("Vp") = Val(T7.Text)
            Red1.Item("SifKomitenta") = Val(T10.Text)
            Red1.Item("BrojFakture") = T11.Text & ""
            Red1.Item("DatumFakture") = DateValue(DatKal2)
            Red1.Item("IznosFakture") = Val(T15.Text)
            Red1.Item("IznosZavTros") = Val(T16.Text)
            Red1.Item("IndikatorZavTros") = Val(T17.Text)
            Red1.Item("IndPoreza") = Val(T18.Text)
            If Len(DatKal3) = 0 Then
                Red1.Item("DatumValute") = System.DBNull.Value
            Else
                Red1.Item("DatumValute") = DateValue(DatKal3)
            End If
            Red1.Item("IndikatorCeneDob") = Val(T22.Text)
            Red1.Item("KontoA") = lbKontoA.Text
        Next p
        Gre = 0
        Do
            FizickiUpis(myTable1)
            If Ispravno = False Then Me.Close() : Exit Sub
            Gre = Gre + 1
            If Gre = 10 Then Exit Do
        Loop While Greska
        If Gre = 10 Then
            MessageBox.Show("Ne moze upis promena", "GRESKA", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button3)
            Ispravno = False
            Me.Close()
            Exit Sub
        End If
        NalogGrid()
        vintIndexTB.Enabled = False
        IdiNaTxt.Enabled = True
        IdiNaTxt.Focus()
    End Sub

    Private Sub cmdUnos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdUnos.Click
        Unos()
    End Sub

    Private Sub Unos()
        ' Back to entry mode: only the item fields are cleared, and the header stays, so the next
        ' save appends to the same document.
        vbooIspravka = False
        cmdIspravka.Enabled = True
        cmdUnos.Enabled = False
        cmdIspravkaZaglavlja.Enabled = False
        lblHELP.Text = TipkeUnos
        Me.BackColor = BOJA
        BrisiFormu(24)
        vintIndexTB.Enabled = False
        IdiNaTxt.Enabled = True
        IdiNaTxt.Focus()
    End Sub

    Private Sub cmdNov_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNov.Click
        ' Clears every flag so CitajPromene and UpisiZapis treat the next document as new.
        ' BrisiFormu(2) empties the form from the header on, and focus goes to T1.
        Proknjizen = False
        vIspravkaGrid = False
        vbooPostoji = False
        vbooIspravka = False
        cmdIspravka.Enabled = False
        cmdIspravkaZaglavlja.Enabled = False
        cmdUnos.Enabled = False
        cmdNov.Enabled = False
        cmdStampa.Enabled = False
        Me.BackColor = BOJA
        lblHELP.Text = TipkeUnos
        BrisiFormu(2)
        lb9.Text = ""
        lb10.Text = ""
        T1.Enabled = True
        T1.Focus()
        vintIndexTB.Enabled = False
        Najveca(vTabela, Magacin)
    End Sub

    Private Sub cmdStampa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdStampa.Click
        ' The print dialog gets the document number in ZadatBroj and the two flags. Focus returns
        ' to T24 after it closes.
        StampaIzGrida = False
        DugmeUGridu = True
        ZadatBroj = Val(T2.Text)
        frmRobStampaDok.ShowDialog()
        StojiNaTB.Enabled = False
        T24.Enabled = True
        T24.Focus()
    End Sub

    Private Sub cmdKraj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdKraj.Click
        Me.Close()
    End Sub

    Private Sub Parametri()
        ' Fields are filled only when CitajRobParametre found a parameter row (BrojRedovaW > 0);
        ' otherwise they stay as they were.
        CitajRobParametre(vTabela)
        If BrojRedovaW > 0 Then
            T1.Text = Magacin
            T7.Text = RedW.Item("VP")
            T8.Text = RedW.Item("VD")
            T23.Text = Konto
        End If
    End Sub

#Region "Trazi"
    Private Sub T7_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles T1.MouseDoubleClick, T7.MouseDoubleClick, T8.MouseDoubleClick, T10.MouseDoubleClick, T23.MouseDoubleClick, T24.MouseDoubleClick, T32.MouseDoubleClick
        ' vintIndexTB must take the previous field before StojiNaTB switches to the clicked one.
        ' Reversing the order would store the clicked field.
        vintIndexTB = StojiNaTB
        StojiNaTB = sender
        ImePolja = StojiNaTB.Name
        TRAZI(e)
    End Sub

    Private Sub TRAZI(ByVal e As System.EventArgs)
        ' Each field opens its own code list, and FirmaDod narrows it (firm code for T1,
        ' vlngSifarnik for articles). Other field names exit without opening anything. An empty
        ' IzabranaSifra, when nothing was chosen, leaves the text as it was.
        IzabranaSifra = "" : strRedosled = "Naziv" : FirmaDod = ""
        Select Case ImePolja
            Case "T1"
                FirmaDod = vlngSIFRA_FIRME
                strSQL = "SELECT Sifra, Naziv, VRac FROM MatRac"
            Case "T7"
                strSQL = "SELECT Sifra, Naziv FROM MatVp"
            Case "T8"
                strSQL = "SELECT Sifra, Naziv FROM MatVd"
            Case "T10"
                strSQL = "SELECT Sifra, Naziv FROM MatKomitent"
            Case "T23"
                FirmaDod = 99999999
                strSQL = "SELECT Sifra, Naziv FROM MatKonto"
            Case "T24", "T32"
                FirmaDod = vlngSifarnik
                strSQL = "SELECT Sifra, Naziv, Jm FROM MatArtikla"
            Case Else
                Exit Sub
        End Select
        frmGridF2.ShowDialog()
        If Len(IzabranaSifra) > 0 Then StojiNaTB.Text = IzabranaSifra
        T1_Enter(StojiNaTB, e)
    End Sub
#End Region

    Private Sub DataGridView1_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellDoubleClick
        ' Works only in edit mode on an existing document, and the header row (-1) is ignored. The
        ' grid row is mapped through its DataBoundItem to the table index, so a grid the user has
        ' sorted still picks the right row.
        If vbooIspravka = True And vbooPostoji = True Then
            inde = e.RowIndex
            If inde < 0 Then Exit Sub
            inde = myTable1.Rows.IndexOf(CType(DataGridView1.Rows(inde).DataBoundItem, DataRowView).Row)
            Red1 = myTable1.Rows(inde)
            KontoStari = Red1.Item("Konto")
            TekuciRed = inde
            PrikaziZapis(0)
            StojiNaTB.Focus()
        End If
    End Sub

    Private Sub frmRobTros_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' Disposing the form on close means each opening starts from a fresh instance state.
        CloseMinForma(Me)
        Me.Dispose()
    End Sub

    Private Sub ResizeMinMax(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        MinMaxForma(Me)
    End Sub
End Class
