' Reads, shows, prices and saves the item rows of one ROBKalV document, keyed by the firm code,
' the Magacin in T1 and the BrojDokumenta in T2. CitajPromene loads the rows into myTable1 and
' points Red1 at the last one. PrikaziZapis and PrikaziStavku copy Red1 into the text boxes, Racun
' and Provera derive amounts and prices from those boxes, and UPISI hands off to UpisiZapis to
' store the row. The methods share form-level state rather than parameters: Red1, the vbooPostoji
' and vbooIspravka flags, the amounts NFV, NV, Zavisni and dblMarza, and the lookup globals
' strSifra_cit and strNaziv_cit. The stored amounts are whatever the last Racun and Provera calls
' left, and stock is adjusted through IzmenaLagera around each save.
Imports System.Data.OleDb
Imports System.Data
Imports CrystalDecisions.CrystalReports.Engine

Imports System.Windows.Forms
Imports Microsoft.Office.Interop
Imports Word = Microsoft.Office.Interop.Word 'odredise tip Word-promenljive
Imports System.Runtime.InteropServices.Marshal 'prekida vezu ACT-a sa Wordom


Partial Public Class frmROBKalV
  Inherits Form

#Region "  Zaglavlje  "

  Private Sub CitajPromene()
    ' ORDER BY RB makes the last row of myTable1 the item with the highest RB, which is the row
    ' Red1 is set to below.
    gSQL = "SELECT * FROM ROBKalV WHERE Firma =" & vlngSIFRA_FIRME & " AND Magacin =" & CInt(Val(T1.Text)) & " AND BrojDokumenta =" & CInt(Val(T2.Text)) & " ORDER BY RB"
    CitajTabelu1(myTable1, gSQL, " ")
    BrojRedova = BrojRedovaW1
    ' TekuciRed is the zero-based index of the last row; with no rows it is -1, so adding the
    ' first row in UpisiZapis brings it to 0.
    TekuciRed = BrojRedova - 1
    If BrojRedova < 1 Then
      Parametri()
      vbooPostoji = False
    Else
      vbooPostoji = True
      ' The fourth tax slot of a row carries the currency code, rate and currency amount; a
      ' positive value restores the matching global, and zero or less keeps the previous one.
      If RedW1.Item("SifraPoreza4") > 0 Then vSifValute = RedW1.Item("SifraPoreza4")
      If RedW1.Item("PPor4") > 0 Then vKurs = RedW1.Item("PPor4")
      If RedW1.Item("PPor4Iznos") > 0 Then vRacunValuta = RedW1.Item("PPor4Iznos")
      ' Rows already exist under the number that was proposed as free, so another user has saved
      ' it; the user is sent back to T1 and nothing is shown.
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
      ' Argument 1 shows the header and blanks the item boxes, so no item is preselected.
      PrikaziZapis(1)
      StojiNaTB.Enabled = False
      IdiNaTxt.Enabled = True
      IdiNaTxt.Focus()
    End If
  End Sub

  ''' <summary>
  ''' Copies Red1 into the form. Header fields are filled only when not in edit mode, so header
  ''' edits in progress are kept. Then either the item fields are filled (q = 0, via PrikaziStavku)
  ''' or the item boxes are emptied (any other q). Each lookup reads strSifra_cit and returns the
  ''' name in strNaziv_cit, so each box, lookup and label must be set in that order.
  ''' </summary>
  Private Sub PrikaziZapis(ByVal q As Integer)
    Dim dr As DataRow
    If vbooPostoji = False Then
      Exit Sub
    End If
    Try
      dr = Red1
      Proknjizen = CBool(dr.Item("Proknjizen"))
      If vbooIspravka = False Then
        danmesgod(dr.Item("DatDokumenta"), dd, mm, gg)
        DatKal1 = dr.Item("DatDokumenta")
        T4.Text = dd
        T5.Text = mm
        T6.Text = gg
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
        T11.Text = dr.Item("BrojFakture").ToString
        danmesgod(dr.Item("DatumFakture"), dd, mm, gg)
        DatKal2 = dr.Item("DatumFakture")
        T12.Text = dd
        T13.Text = mm
        T14.Text = gg
        T15.Text = dr.Item("IznosFakture")
        T16.Text = dr.Item("IznosZavTros")
        T17.Text = dr.Item("IndikatorZavTros")
        ' Carina is reset and keyed to this document before the optional read, so a customs amount
        ' from another document cannot carry into Racun.
        Carina.Carina = 0
        Carina.Firma = vlngSIFRA_FIRME
        Carina.NazivTabele = vTabelaP
        Carina.Magacin = Val(T1.Text)
        Carina.BrojDokumenta = Val(T2.Text)
        If Val(T7.Text) = 13 And vVp13 = 2 Then Call CitajCarinu()
        T18.Text = dr.Item("IndPoreza")
        ' DatumValute may be null; the three date boxes then keep whatever they held.
        If Not (IsDBNull(dr.Item("DatumValute"))) Then
          danmesgod(dr.Item("DatumValute"), dd, mm, gg)
          DatKal3 = dr.Item("DatumValute")
          T19.Text = dd
          T20.Text = mm
          T21.Text = gg
        End If
        T22.Text = dr.Item("IndikatorCeneDob")
        T23.Text = dr.Item("Konto")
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
        T32.Text = ""

      End If
      dr = Nothing
    Catch greska As Exception
      ' Any failure while reading the row, such as a null in a converted column, closes the form.
      vIspravkaGrid = False
      MessageBox.Show(greska.Message, "GRESKA", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button3)
      Me.Close()
    Finally

    End Try
    ' Reached after success and after the error branch, so the row count and grid follow myTable1.
    LabelRK.Text = BrojRedova
    NalogGrid()
  End Sub

  ''' <summary>
  ''' Fills the item part of the form from Red1; the price data (CitCenu) is read only when ArtCit
  ''' found the article, with Tb taken from vintTb.
  ''' </summary>
  Private Sub PrikaziStavku()
    Dim dr As DataRow
    dr = Red1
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
    lb7.Text = vintTb
    If booPostoji_cit = True Then
      strSifra_cit = vintTb
      TbCit()
      lb8.Text = Zpp
      PaziMag = Val(T1.Text)
      CitCenu()
    End If
    T25.Text = dr.Item("Kolicina")
    Izgled(T25.Name, 3)
    T26.Text = dr.Item("Cena")
    T27.Text = dr.Item("Rabat")
    T28.Text = dr.Item("ZavisniTrosakJM")
    T29.Text = dr.Item("Marza")
    T32.Text = dr.Item("AvansnaS")
    T30.Text = dr.Item("VpCena")
    Izgled(T30.Name, 2)
    T32.Text = dr.Item("AvansnaS")
    dr = Nothing
  End Sub

  ''' <summary>
  ''' Derives the line amounts from the item boxes and writes the resulting price to T30, rounding
  ''' to two decimals at each step through Format. Example: T25 = 10, T26 = 20, T27 = 10, T29 = 20
  ''' and no dependent cost give BFV 200.00, rabat 20.00, NFV 180.00, NV 180.00, margin 36.00, VBP
  ''' 216.00 and price 21.60.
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
    Taksa = Format((Val(T25.Text) * vdouTaksa), "0.00")
    BFV = Format((Val(T25.Text) * RadnaCena), "0.00")
    dblRabat = Format((BFV * Val(T27.Text) / 100), "0.00")
    NFV = BFV - dblRabat
    IznosP1 = Format((NFV * pp(1) / 100), "0.00")
    IznosP2 = Format((NFV * pp(2) / 100), "0.00")
    IznosP3 = Format((NFV * pp(3) / 100), "0.00")
    IznosP4 = Format((NFV * pp(4) / 100), "0.00")
    ' A customer marked FL gets the first tax at a fixed 8 percent instead of pp(1), unless a
    ' check below zeroes it.
    If vstrPDV_KOMITENTA = "FL" Then IznosP1 = Format((NFV * 8 / 100), "0.00")
    ' Three firm/customer combinations zero all four taxes; any other combination keeps them.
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
    ' Dependent cost is computed only when T32 and PiceHrana are both zero; otherwise Zavisni
    ' stays 0.
    If Val(T32.Text) = 0 Then
      If PiceHrana = 0 Then
        ' Without an invoice-level cost or customs, T28 is a per-line rate: a percent of NFV when
        ' T17 is 0, otherwise an amount per unit (10 units at 1.5 give 15.00).
        If Val(T16.Text) = 0 And Carina.Carina = 0 Then
          If Val(T17.Text) = 0 Then
            Zavisni = Format((NFV * Val(T28.Text) / 100), "0.00")
          Else
            Zavisni = Format((Val(T25.Text) * Val(T28.Text)), "0.00")
          End If
        Else
          ' An invoice-level cost is spread by a coefficient over the invoice amount; a zero T15
          ' skips this, which avoids dividing by zero and leaves Zavisni at 0.
          If Val(T15.Text) <> 0 Then
            If Val(T17.Text) = 0 Then
              Koef = System.Math.Round((Val(T16.Text) / Val(T15.Text)), 15, MidpointRounding.AwayFromZero)
              If Carina.Carina <> 0 Then Koef = Koef + System.Math.Round(Carina.Carina / Val(T15.Text), 15, MidpointRounding.AwayFromZero)
            Else
              Dim Pro As Object
              Pro = 1.2
              If Val(T7.Text) = 13 Or Val(T7.Text) = 16 Then Pro = 1
              ' When T17 is not 0, T16 is first taken out of T15, scaled by 1.2, or by 1 when T7
              ' is 13 or 16; for example, T15 1000 and T16 100 give 100 / 880.
              Koef = Math.Round((Val(T16.Text) / (Val(T15.Text) - (Val(T16.Text) * Pro))), 15, MidpointRounding.AwayFromZero)
              If Carina.Carina <> 0 Then Koef = Koef + System.Math.Round(Carina.Carina / (Val(T15.Text) - Val(T16.Text)), 15, MidpointRounding.AwayFromZero)
            End If
            ' Example: Koef 0.05, NFV 200, Porezi 40 and Taksa 0 give 12.00 when T7 is not 13 or
            ' 16, and 10.00 when it is.
            If Val(T7.Text) = 13 Or Val(T7.Text) = 16 Then
              Zavisni = Format(((NFV - Taksa) * Koef), "0.00")
            Else
              Zavisni = Format((((NFV + Porezi) - Taksa) * Koef), "0.00")
            End If
          End If
        End If
      End If
    End If

    ' T28 is overwritten with the line total of dependent cost.
    T28.Text = Zavisni
    NV = NFV + Zavisni
    dblMarza = Format(NV * Val(T29.Text) / 100, "0.00")
    ' With no margin percent, the discount becomes the margin and T29 is back-filled as its
    ' percent of NV; a rabat of 20 on an NV of 180 gives 11.11.
    If dblMarza = 0 Then
      dblMarza = dblRabat
      T29.Text = Format((dblMarza * 100 / NV), "0.00")
    End If
    If Val(T18.Text) = 1 Then
      Porezi = 0
      IznosP1 = 0
      IznosP2 = 0
      IznosP3 = 0
      IznosP4 = 0
    End If
    ' A firm marked NE carries the taxes inside the cost NV and stores none per slot.
    If vstrPDV_FIRME = "NE" Then NV = NV + Porezi : IznosP1 = 0 : IznosP2 = 0 : IznosP3 = 0 : IznosP4 = 0
    VBP = NV + dblMarza
    ' The price is the value per unit, so T25 must be non-zero.
    dblVpCena = Format(VBP / Val(T25.Text), "0.00")
    T30.Text = Format(dblVpCena, "0.00")
  End Sub

  ''' <summary>
  ''' Works the reverse of Racun: it takes the price typed in T30 and rebuilds the value and margin
  ''' from the NV, NFV and Zavisni left by the last Racun, then rewrites T29 as a percent. Example:
  ''' 10 units at 22.00 over an NV of 180 give a margin of 40.00 and 22.22. VpVrednost, which
  ''' UpisiZapis stores, is set here.
  ''' </summary>
  Private Sub Provera()
    VpVrednost = Format((Val(T25.Text) * Val(T30.Text)), "0.00")
    dblMarza = VpVrednost - NV
    T29.Text = Format(((dblMarza * 100) / (NFV + Zavisni)), "0.00")
  End Sub

  Private Sub UPISI()
    ' A row posted to the ledger cannot be changed, and edit mode needs an existing document.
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
    ' In entry mode the form is reset and the article labels are cleared, ready for another item
    ' on the same document.
    If vbooIspravka = False Then
      BrisiFormu(24)
      lb9.Text = "" : lb10.Text = ""
    End If

  End Sub

  ''' <summary>
  ''' Saves the current item. In edit mode the old row's stock effect is first reversed; then Red1,
  ''' a new row in entry mode, is filled from the boxes and the Racun results. The new stock effect
  ''' is applied, and the table is written with up to 10 attempts. c_Stari and c_Novi keep the stock
  ''' value c of each change so that both can be undone if the write fails.
  ''' </summary>
  Private Sub UpisiZapis()
    Dim dr As DataRow
    ' For a new document still on the proposed number, Najveca is called again before anything is
    ' written.
    If vbooPostoji = False Then If PredlozenBroj = Val(T2.Text) Then Najveca(vTabela, Magacin)
    If vbooIspravka = True Then
      PaziMag = Val(T1.Text)
      KojiMag = 0
      ' The old Konto is used so the removal hits the same stock the row was booked to.
      PaziKonto = KontoStari
      NapuniCenu()
      IzmenaLagera("-")
      ' If the stock change fails, the form closes and nothing is written.
      If Ispravno = False Then Me.Close() : Exit Sub
      c_Stari = c
    End If
    If vbooIspravka = False Then
      Red1 = myTable1.NewRow
    End If
    dr = Red1
    If vbooIspravka = False Then
      dr.Item("Firma") = vlngSIFRA_FIRME
      dr.Item("Magacin") = Val(T1.Text)
      dr.Item("BrojDokumenta") = Val(T2.Text)
      ' Key fields and the next RB are set only for new rows; an edited row keeps its key.
      NajveciRB(vTabela, Magacin, Val(T2.Text))
      dr.Item("RB") = NajRB
      cmdIspravka.Enabled = True
      cmdStampa.Enabled = True
    End If
    dr.Item("DatDokumenta") = DateValue(DatKal1)
    dr.Item("BrojDokDrugi") = T3.Text & ""
    dr.Item("Konto") = T23.Text
    ' KontoStari follows the new Konto, so a later edit reverses against it.
    KontoStari = Red1.Item("Konto")
    Konto = Red1.Item("Konto")
    dr.Item("Vd") = Val(T8.Text)
    dr.Item("Nalog") = Val(T9.Text)
    dr.Item("Vp") = Val(T7.Text)
    dr.Item("SifKomitenta") = Val(T10.Text)
    dr.Item("BrojFakture") = T11.Text
    dr.Item("DatumFakture") = DateValue(DatKal2)
    dr.Item("IznosFakture") = Val(T15.Text)
    dr.Item("IznosZavTros") = Val(T16.Text)
    dr.Item("IndikatorZavTros") = Val(T17.Text)
    dr.Item("IndPoreza") = Val(T18.Text)
    ' An empty DatKal3 stores a null DatumValute, which PrikaziZapis checks for.
    If DatKal3 = "" Then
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
    dr.Item("Akciza") = 0
    dr.Item("AkcizaIznos") = 0
    dr.Item("TaksaIznos") = Val(Taksa)
    dr.Item("ZavisniTrosakJM") = Val(T28.Text)
    dr.Item("ZavisniTrosakIznos") = Val(Zavisni)
    dr.Item("Tb") = Val(vintTb)
    dr.Item("SifraPoreza1") = Val(po(1))
    dr.Item("PPor1") = Val(pp(1))
    dr.Item("PPor1Iznos") = IznosP1
    dr.Item("SifraPoreza2") = po(2)
    dr.Item("PPor2") = pp(2)
    dr.Item("PPor2Iznos") = IznosP2
    dr.Item("SifraPoreza3") = po(3)
    dr.Item("PPor3") = pp(3)
    dr.Item("PPor3Iznos") = IznosP3
    ' The fourth tax slot stores the currency code, rate and currency amount that CitajPromene
    ' reads back.
    dr.Item("SifraPoreza4") = vSifValute
    dr.Item("PPor4") = Kurs
    dr.Item("PPor4Iznos") = vRacunValuta
    dr.Item("NabVrednost") = NV
    dr.Item("Marza") = Val(T29.Text)
    dr.Item("MarzaIznos") = dblMarza
    dr.Item("VpCena") = Val(T30.Text)
    dr.Item("VpVrednost") = VpVrednost
    dr.Item("AvansnaS") = Val(T32.Text)
    dr.Item("DatumS") = Now
    dr.Item("Korisnik") = vstrKORISNIK
    dr.Item("NazivTabele") = vTabela
    dr.Item("KontoA") = lbKontoA.Text
    dr.Item("Proknjizen") = False
    dr = Nothing
    PaziMag = Val(T1.Text)
    KojiMag = 0
    PaziKonto = Konto
    NapuniCenu()
    IzmenaLagera("+")
    If Ispravno = False Then Me.Close() : Exit Sub
    c_Novi = c
    If vbooIspravka = False Then

      ' The new row joins myTable1 only after the stock change has succeeded, and BrojRedova and
      ' TekuciRed move to it.
      myTable1.Rows.Add(Red1)
      BrojRedova = BrojRedova + 1
      TekuciRed = TekuciRed + 1
    End If
    Gre = 0
    ' FizickiUpis is repeated while Greska is set; for a new document on the proposed number, the
    ' number is fetched again and written into the row before each attempt.
    Do

      If vbooIspravka = False Then
        If vbooPostoji = False Then
          If PredlozenBroj = Val(T2.Text) Then Najveca(vTabela, Magacin) : Red1.Item("BrojDokumenta") = Val(T2.Text)
        End If
      End If

      FizickiUpis(myTable1)
      If Ispravno = False Then Me.Close() : Exit Sub
      Gre = Gre + 1
      If Gre = 10 Then
        Exit Do
      End If

    Loop Until Greska = False
    ' When the counter reaches ten, the stock is rolled back: in edit mode the old effect is
    ' restored with c_Stari, the new one is removed with c_Novi, and the form closes.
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
    ' Once saved the document exists, so later saves skip the proposed-number handling.
    vbooPostoji = True
    BrisiCarinu = False
    NalogGrid()
  End Sub

#End Region

End Class
