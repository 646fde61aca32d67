' Enters, edits and deletes one RobPazarProd record, keyed by Firma, Magacin (T1) and
' BrojDokumenta (T2), through boxes T1 to T25 that share one KeyDown, KeyPress, Enter and Leave
' handler. Enter validates the current box and calls Skok only when the value passes, so a bad
' value leaves focus where it is. A document number in T2 goes to PrikaziZapis, which either fills
' the boxes from the stored row or clears the form and loads defaults through Parametri. Enter in
' T25 saves through UpisiZapis and F11 deletes through BrisiZapis; both refuse a row marked
' Proknjizen and both call FizickiUpis at most ten times. State passes through myTable1, Red1, the
' flags vbooZapisPostoji and vbooIspravka, and shared variables such as StojiNaTB, ImePolja and
' Magacin.
Imports System.Data
Imports System.Data.OleDb
Public Class frmRobPazarProd
  Inherits System.Windows.Forms.Form
  ''' <summary>
  ''' Holds the rows read by PrikaziZapis and written back by UpisiZapis and BrisiZapis.
  ''' </summary>
  Dim myTable1 As New DataTable
  Dim Red1 As DataRow
  Dim BrojRedova As Integer
  Dim gSQL As String
  ''' <summary>
  ''' True while a loaded record is being edited; it turns off the T16/T18 subtraction and the
  ''' renumbering in UpisiZapis.
  ''' </summary>
  Dim vbooIspravka As Boolean
  Dim vbooPostoji As Boolean
  Dim DatKal1 As String
   Dim DatKal2 As String
  Dim iPazar As Integer
  Dim iPDV As Integer
  Dim iOsnovica As Integer
  Dim TekuciRed As Integer
  Dim Proknjizen As Boolean
  Dim Boja As Color
  ''' <summary>
  ''' True when Red1 is a stored row; it decides between updating and adding a row, and whether F11
  ''' may delete.
  ''' </summary>
  Dim vbooZapisPostoji As Boolean

  ''' <summary>
  ''' Runs each time the form is activated. The vIspravkaGrid branch loads the document given in
  ''' vBrojDokumenta and then clears the flag, so it runs once per request.
  ''' </summary>
  Private Sub frmRobPazarProd_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
    NazivForme = Me
    vTabela = "RobPazarProd"
    vTabelaP = "RobPazarProd"
    IdiNaTxt = T3
    PosTxt = T25
    If vIspravkaGrid Then
      T0.Text = vlngSIFRA_FIRME
      lbl0.Text = vstrIME_FIRME
      T1.Text = vlngSIFRA_RAC
      strSifra_cit = T1.Text
      MagCit()
      lbl2.Text = strNaziv_cit
      T2.Text = vBrojDokumenta
      PredlozenBroj = 0
      PrikaziZapis()
      lblHELP.Text = TipkeUnos
      vIspravkaGrid = False
      vintIndexTB = IdiNaTxt
      vintIndexTB.Enabled = True
    End If
    vintIndexTB.Focus()
  End Sub
  ''' <summary>
  ''' Starts on T1 and saves lblUkupno's normal back color in Boja, so that T20 can restore it after
  ''' a red mismatch.
  ''' </summary>
  Private Sub frmRobPazarProd_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
    vintIndexTB = T1
    T0.Text = vlngSIFRA_FIRME
    lbl0.Text = vstrIME_FIRME
    T1.Text = Magacin
    Boja = lblUkupno.BackColor
  End Sub
  ''' <summary>
  ''' Records the box in StojiNaTB and its name in ImePolja, which T1_KeyPress and TRAZI read later.
  ''' On Enter, a case that hits Exit Sub never reaches Skok, so focus stays on the box.
  ''' </summary>
  Private Sub T1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles T23.KeyDown, T22.KeyDown, T21.KeyDown, T20.KeyDown, T19.KeyDown, T18.KeyDown, T17.KeyDown, T16.KeyDown, T15.KeyDown, T14.KeyDown, T13.KeyDown, T12.KeyDown, T10.KeyDown, T9.KeyDown, T8.KeyDown, T6.KeyDown, T5.KeyDown, T4.KeyDown, T3.KeyDown, T1.KeyDown, T25.KeyDown, T24.KeyDown, T11.KeyDown, T7.KeyDown, T2.KeyDown

    StojiNaTB = sender
    ImePolja = StojiNaTB.Name
    Select Case e.KeyCode
      Case Keys.Enter
        Select Case ImePolja
          Case "T1"
            ' Only the code held in vlngSIFRA_RAC is accepted here; any other number makes Enter
            ' do nothing.
            If Val(StojiNaTB.Text) <> vlngSIFRA_RAC Then Exit Sub
            strSifra_cit = StojiNaTB.Text
            MagCit()
            Konto = Konto_mag
            lbl2.Text = strNaziv_cit
            If booPostoji_cit Then
              Magacin = StojiNaTB.Text
              Skok(StojiNaTB)
            Else
              StojiNaTB.Focus()
            End If
            ' Najveca runs whether or not the lookup found the code. On success, focus moves to T2
            ' through T1_Enter, which also selects its text.
            Najveca(vTabela, Magacin)
            If booPostoji_cit Then StojiNaTB = T2
            T1_Enter(StojiNaTB, e)
          Case "T2"
            If Not IsNumeric(Val(T2.Text)) Then Exit Sub
            ' A positive number loads that document, or clears the form for a new one, before
            ' moving on; 0 or empty keeps focus here.
            If Val(StojiNaTB.Text) > 0 Then PrikaziZapis() : Skok(StojiNaTB)
          Case "T4"
            If Val(StojiNaTB.Text) < 1 Or Val(StojiNaTB.Text) > 31 Then Exit Sub
            Skok(StojiNaTB)
          Case "T5"
            If Val(StojiNaTB.Text) < 1 Or Val(StojiNaTB.Text) > 12 Then Exit Sub
            Skok(StojiNaTB)
          Case "T6"
            ' The date is built as month/day/year and checked with IsDate under the current
            ' culture, and future dates are refused. DatKal1 is the value that UpisiZapis later
            ' stores.
            DatKal1 = T5.Text & "/" & T4.Text & "/" & T6.Text
            If Not (IsDate(DatKal1)) Then Exit Sub
            If (DateValue(DatKal1) > Today()) Then Exit Sub
            ' T11 defaults to the month. With vNalog = 1 it becomes the week number, counted from
            ' the week holding 1 January with Sunday first: in a year that starts on a Sunday, 15
            ' January gives week 3.
            T11.Text = Val(T5.Text)
            If vNalog = 1 Then
              T11.Text = DatePart("ww", DateValue(DatKal1), FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1)
            Else
              If vNalog = 2 Then T9.Text = vBrojNalogaPrethodnogDokumenta
            End If
            Skok(StojiNaTB)
          Case "T8"
            If Len(StojiNaTB.Text) < 1 Then Exit Sub
            strSifra_cit = StojiNaTB.Text
            KontoCit()
            lb3.Text = strNaziv_cit
            If booPostoji_cit = True Then
              Skok(StojiNaTB)
            End If
          Case "T9"
            If Val(StojiNaTB.Text) = 0 Then Exit Sub
            strSifra_cit = StojiNaTB.Text
            VpCit()
            lbl1.Text = strNaziv_cit
            If booPostoji_cit = False Then Exit Sub
            Skok(StojiNaTB)
          Case "T10"
            If Val(StojiNaTB.Text) = 0 Then Exit Sub
            strSifra_cit = StojiNaTB.Text
            VdCit()
            lbl4.Text = strNaziv_cit
            If booPostoji_cit = False Then Exit Sub
            Skok(StojiNaTB)
          Case "T15"
            ' iPazar is an Integer, so the sum of T12 to T15 shown in lblPazar is rounded.
            iPazar = Val(T12.Text) + Val(T13.Text) + Val(T14.Text) + Val(T15.Text)
            lblPazar.Text = iPazar
            Skok(StojiNaTB)
          Case "T17"
            ' Unless a record is being edited, T16 is replaced by its typed value minus T17.
            ' T16.Tag keeps the typed value and T17.Tag the last result, so a repeated Enter does
            ' not subtract twice. Example: T16 1200 and T17 200 give 1000; changing T17 to 180
            ' without retyping T16 gives 1200 - 180 = 1020.
            If Not vbooIspravka Then
              If T16.Text <> CStr(T17.Tag) Then T16.Tag = T16.Text
              T16.Text = Val(CStr(T16.Tag)) - Val(T17.Text)
              T17.Tag = T16.Text
            End If
            Skok(StojiNaTB)
          Case "T19"
            ' Same scheme for T18 and T19: T18.Tag keeps the typed value and T19.Tag the last
            ' result.
            If Not vbooIspravka Then
              If T18.Text <> CStr(T19.Tag) Then T18.Tag = T18.Text
              T18.Text = Val(CStr(T18.Tag)) - Val(T19.Text)
              T19.Tag = T18.Text
            End If
            Skok(StojiNaTB)
          Case "T20"
            ' lblOsnovica sums T16, T18 and T20, and lblPdv sums T17 and T19.
            iOsnovica = Val(T16.Text) + Val(T18.Text) + Val(T20.Text)
            lblOsnovica.Text = iOsnovica
            iPDV = Val(T17.Text) + Val(T19.Text)
            lblPdv.Text = iPDV
            ' The totals shown are Integer, so the decimal amounts from Val are rounded when assigned,
            ' with halves going to the even number (2.5 becomes 2). The difference is taken from the
            ' unrounded amounts. Example: takings 1200, base
            ' 1000 and VAT 200 give 1200 - 1200 = 0. Any other result turns the label red.
            Dim dRazlika As Decimal = (CDec(Val(T12.Text)) + CDec(Val(T13.Text)) + CDec(Val(T14.Text)) + CDec(Val(T15.Text))) - (CDec(Val(T16.Text)) + CDec(Val(T18.Text)) + CDec(Val(T20.Text)) + CDec(Val(T17.Text)) + CDec(Val(T19.Text)))
            lblUkupno.Text = dRazlika.ToString()
            If Not dRazlika = 0 Then lblUkupno.BackColor = Color.Red Else lblUkupno.BackColor = Boja
            Skok(StojiNaTB)
          Case "T21"
            ' The range check runs only for a positive value, so 0 or empty is accepted as no
            ' payment day.
            If Val(StojiNaTB.Text) > 0 Then If Val(StojiNaTB.Text) < 1 Or Val(StojiNaTB.Text) > 31 Then Exit Sub
            Skok(StojiNaTB)
          Case "T22"
            If Val(StojiNaTB.Text) > 0 Then If Val(StojiNaTB.Text) < 1 Or Val(StojiNaTB.Text) > 12 Then Exit Sub
            Skok(StojiNaTB)
          Case "T23"
            ' DatKal2 is reset first, so a year of 0 or empty means no payment date and UpisiZapis
            ' writes DBNull. Otherwise it gets the same checks as the document date.
            DatKal2 = ""
            If Val(StojiNaTB.Text) > 0 Then
              DatKal2 = T22.Text & "/" & T21.Text & "/" & T23.Text
              If Not (IsDate(DatKal2)) Then Exit Sub
              If (DateValue(DatKal2) > Today()) Then Exit Sub
            End If

            Skok(StojiNaTB)
          Case "T25"
            ' T1 is re-enabled and focused before the save. After UpisiZapis, the summary labels
            ' are cleared and BrisiFormu(3) runs.
            T25.Enabled = False
            T1.Enabled = True
            T1.Focus()
            UpisiZapis(T1.Text)
            lblPazar.Text = ""
            lblOsnovica.Text = ""
            lblPdv.Text = ""
            lblUkupno.Text = ""
            BrisiFormu(3)
          Case Else
            Skok(StojiNaTB)
        End Select
      Case Keys.Escape
        ' Escape in T1 closes the form, does nothing in T2 and T3, and calls Nazad in any other
        ' box.
        Select Case ImePolja
          Case "T1"
            Me.Close()
          Case "T2", "T3"
          Case Else
            Nazad(StojiNaTB)
        End Select
      Case Keys.F1
        ' Both F1 branches are empty, so F1 has no effect.
        Select Case ImePolja
          Case "T1" To PosTex
          Case Else
        End Select
      Case Keys.F2
        ' The lookup opens only for T1, T8, T9 and T10; in other boxes F2 does nothing.
        vintIndexTB = StojiNaTB
        TRAZI(e)
      Case Keys.F8
        vintIndexTB = StojiNaTB
        Select Case ImePolja
          Case "T9"
            frmMatVp.ShowDialog()
          Case "T10"
            frmMatVd.ShowDialog()
        End Select
        vintIndexTB.Focus()
      Case Keys.F10
        MsgBox("Taster F10 za sada nema funkciju !", MsgBoxStyle.Information, "Obavestenje")
      Case Keys.F11
        Select Case ImePolja
          Case "T0"
          Case Else
            ' Deletes only a record that was loaded or saved; otherwise a message is shown.
            If vbooZapisPostoji Then
              BrisiZapis()
              BrisiFormu(2)
              StojiNaTB.Enabled = False
              T1.Enabled = True
              T1.Focus()
            Else
              MsgBox("ARTIKAL ne postoji!", MsgBoxStyle.Information, "Brisanje artikla")
            End If
        End Select
      Case Keys.F12
        Select Case ImePolja
          ' ImePolja was set from StojiNaTB.Name above, so this case always matches and F12 always
          ' closes the form.
          Case StojiNaTB.Name
            cmdKraj_Click(cmdKraj, New System.EventArgs)
          Case Else
        End Select

    End Select
  End Sub
  ''' <summary>
  ''' Reads the company's rows for T1 and T2 into myTable1, ordered by RB. CInt(Val(...)) turns
  ''' empty or non-numeric text into 0.
  ''' </summary>
  Private Sub PrikaziZapis()
    gSQL = "SELECT * FROM RobPazarProd WHERE Firma =" & vlngSIFRA_FIRME & " AND Magacin =" & CInt(Val(T1.Text)) & " AND BrojDokumenta =" & CInt(Val(T2.Text)) & " ORDER BY RB"
    CitajTabelu1(myTable1, gSQL, " ")
    BrojRedova = BrojRedovaW1
    TekuciRed = BrojRedova - 1
    ' No row means a new document. The flags mark it new, the T17/T19 tags are cleared so the next
    ' VAT entry starts fresh, and Parametri fills in defaults.
    If BrojRedova = 0 Then
      BrisiFormu(3)
      vbooZapisPostoji = False
      vbooIspravka = False
      T17.Tag = Nothing
      T19.Tag = Nothing
      Parametri()
      Exit Sub
    End If
    vbooZapisPostoji = True
    vbooIspravka = True
    Red1 = RedW1
   With Red1

    ' Proknjizen is what makes UpisiZapis and BrisiZapis refuse this document.
    Proknjizen = Red1("Proknjizen")
    danmesgod(Red1("DatDokumenta"), dd, mm, gg)
    ' DatKal1 keeps the stored date, so the record can be saved again without re-entering T6.
    DatKal1 = Red1("DatDokumenta")
    T4.Text = dd
    T5.Text = mm
    T6.Text = gg
    T3.Text = Red1("BrojDokDrugi").ToString
    T7.Text = Red1("BrojFiskIsecka")
    T8.Text = Red1("Konto")
    strSifra_cit = T8.Text
    KontoCit()
    lb3.Text = strNaziv_cit
    T9.Text = Red1("Vp")
    strSifra_cit = T9.Text
    VpCit()
    lbl1.Text = strNaziv_cit
    T10.Text = Red1("Vd")
    strSifra_cit = T10.Text
    VdCit()
    lbl4.Text = strNaziv_cit
    T11.Text = Red1("Nalog")
    T12.Text = Red1("Gotovina")
    T13.Text = Red1("Cek")
    T14.Text = Red1("Kartica")
    T15.Text = Red1("Racun")
    T16.Text = Red1("PrometOpstaStopa")
    T17.Text = Red1("PdvOpstaStopa")
    T18.Text = Red1("PrometPosebnaStopa")
    T19.Text = Red1("PdvPosebnaStopa")
    T20.Text = Red1("OslobodjenPDV")
    ' A null DatumUplat leaves T21 to T23 and DatKal2 as they were.
    If Not IsDBNull(Red1("DatumUplat")) Then
      danmesgod(Red1("DatumUplat"), dd, mm, gg)
      DatKal2 = Red1("DatumUplat")
      T21.Text = dd
      T22.Text = mm
      T23.Text = gg
    End If
    T24.Text = Red1("IznosUplate")
    T25.Text = Red1("Opis")
    End With
    vbooZapisPostoji = True
  End Sub
#Region "FUNKCIJE"
  ''' <summary>
  ''' Copies the boxes into Red1, which is a new row when vbooZapisPostoji is False and the stored
  ''' row otherwise, then sends myTable1 to FizickiUpis.
  ''' </summary>
  Private Sub UpisiZapis(ByRef vvarSifra As String)
    With Red1
      If Proknjizen = True Then
        MessageBox.Show("Ovaj dokument je proknjizen u glavnoj knjizi, ne mozete ga menjati!", "UPOZORENJE", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button3)
        vintIndexTB.Focus()
        Exit Sub
      End If
      ' A new document that still carries the number in PredlozenBroj gets Najveca run again
      ' before the row is built.
      If vbooZapisPostoji = False Then
        If PredlozenBroj = Val(T2.Text) Then
          Najveca(vTabela, Magacin)
        End If

      End If
      ' PaziMag, KojiMag and PaziKonto are set only when an existing record is rewritten.
      If vbooZapisPostoji Then
        PaziMag = Val(T1.Text)
        KojiMag = 0
        PaziKonto = KontoStari
      End If
      If vbooZapisPostoji = False Then
        ' Key columns are set only on a new row; an existing row keeps its Firma, Magacin and
        ' BrojDokumenta.
        Red1 = myTable1.NewRow
        Red1("Firma") = vlngSIFRA_FIRME
        Red1("Magacin") = Val(T1.Text)
        Red1("BrojDokumenta") = Val(T2.Text)
      End If
      With Red1
        .Item("DatDokumenta") = DateValue(DatKal1)
        .Item("BrojDokDrugi") = T3.Text & " "
        .Item("Vd") = Val(T10.Text)
        .Item("Nalog") = Val(T11.Text)
        .Item("Vp") = Val(T9.Text)
        .Item("BrojFiskIsecka") = T7.Text & ""
        .Item("Konto") = T8.Text
        .Item("Gotovina") = Val(T12.Text)
        .Item("Cek") = Val(T13.Text)
        .Item("Kartica") = Val(T14.Text)
        .Item("Racun") = Val(T15.Text)
        .Item("PrometOpstaStopa") = Val(T16.Text)
        .Item("PdvOpstaStopa") = Val(T17.Text)
        .Item("PrometPosebnaStopa") = Val(T18.Text)
        .Item("PdvPosebnaStopa") = Val(T19.Text)
        .Item("OslobodjenPDV") = Val(T20.Text)
        If DatKal2 = "" Then .Item("DatumUplat") = DBNull.Value Else .Item("DatumUplat") = DateValue(DatKal2)
        .Item("IznosUplate") = Val(T24.Text)
        .Item("Opis") = T25.Text & ""
        ' Every save stamps the time, user and table name, and resets Proknjizen to False.
        .Item("DatumS") = Now()
        .Item("Korisnik") = vstrKORISNIK
        .Item("NazivTabele") = vTabela
        .Item("Proknjizen") = False
      End With
      If vbooZapisPostoji = False Then
        myTable1.Rows.Add(Red1)
      End If
      Gre = 0

      ' Repeats FizickiUpis while Greska is True, at most ten times. For a new, not edited record
      ' with the proposed number, Najveca runs before each try and BrojDokumenta is read again
      ' from T2. If Ispravno is False, the form closes.
      Do
        If Not vbooIspravka Then
          If vbooZapisPostoji = False Then
            If PredlozenBroj = Val(T2.Text) Then
              Najveca(vTabela, Magacin)
              Red1("BrojDokumenta") = Val(T2.Text)
            End If
          End If
        End If
        FizickiUpis(myTable1)
        If Not Ispravno Then Me.Close()
        Gre = Gre + 1
        If Gre = 10 Then Exit Do
      Loop While Greska
      ' After ten tries an error is shown, Ispravno is set to False and the form closes.
      If Gre = 10 Then
        MessageBox.Show("Ne moze upis promena", "GRESKA", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button3)
        Ispravno = False
        Me.Close()
      End If

    End With
    vbooZapisPostoji = True



  End Sub
  ''' <summary>
  ''' Marks the first row of myTable1 as deleted and writes it with the same ten-try loop as
  ''' UpisiZapis; a document marked Proknjizen is refused before anything changes.
  ''' </summary>
  Private Sub BrisiZapis()
    If Proknjizen = True Then
      MessageBox.Show("Ovaj dokument je proknjizen u glavnoj knjizi, ne mozete ga menjati!", "UPOZORENJE", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button3)
      vintIndexTB.Focus()
      Exit Sub
    End If
    If vbooZapisPostoji Then
      myTable1.Rows(0).Delete()
      Gre = 0
      Do
        FizickiUpis(myTable1)
        If Not Ispravno Then Me.Close()
        Gre = Gre + 1
        If Gre = 10 Then Exit Do
      Loop While Greska
      If Gre = 10 Then
        MessageBox.Show("Ne moze upis promena", "GRESKA", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button3)
        Ispravno = False
        Me.Close()
      End If
    End If
    vbooZapisPostoji = False
   End Sub
  ''' <summary>
  ''' "[" is suppressed in every box and Backspace always passes. The listed boxes take only digits
  ''' and "."; the others take any character. ImePolja comes from KeyDown, which is raised before
  ''' KeyPress for the same key.
  ''' </summary>
  Private Sub T1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles T23.KeyPress, T22.KeyPress, T21.KeyPress, T20.KeyPress, T19.KeyPress, T18.KeyPress, T17.KeyPress, T16.KeyPress, T15.KeyPress, T14.KeyPress, T13.KeyPress, T12.KeyPress, T10.KeyPress, T9.KeyPress, T8.KeyPress, T6.KeyPress, T5.KeyPress, T4.KeyPress, T3.KeyPress, T1.KeyPress, T25.KeyPress, T24.KeyPress, T11.KeyPress, T7.KeyPress, T2.KeyPress

    Select Case e.KeyChar
      Case vbBack
        Exit Sub
      Case "["
        e.KeyChar = Chr(0)
    End Select
    Select Case ImePolja
      Case "T4", "T5", "T6", "T9", "T10", "T12", "T13", "T14", "T15", "T17", "T19", "T22", "T23"
        strCeliBrojevi = "0123456789."

        If InStr(strCeliBrojevi, e.KeyChar) = 0 Then e.KeyChar = Chr(0)
      Case "T20"
        strCeliBrojevi = ".0123456789"
        If InStr(strCeliBrojevi, e.KeyChar) = 0 Then e.KeyChar = Chr(0)
      Case Else
    End Select

  End Sub
  ''' <summary>
  ''' Selects the whole text and paints the box yellow; T1_Leave paints it white again. The code
  ''' also calls this directly to move focus to a box.
  ''' </summary>
  Private Sub T1_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles T23.Enter, T22.Enter, T21.Enter, T20.Enter, T19.Enter, T18.Enter, T17.Enter, T16.Enter, T15.Enter, T14.Enter, T13.Enter, T12.Enter, T10.Enter, T9.Enter, T8.Enter, T6.Enter, T5.Enter, T4.Enter, T3.Enter, T1.Enter, T25.Enter, T24.Enter, T11.Enter, T7.Enter, T2.Enter

    StojiNaTB = sender
    StojiNaTB.Select(0, Len(StojiNaTB.Text))
    StojiNaTB.BackColor = Color.Yellow
    StojiNaTB.Focus()
  End Sub
  Private Sub T1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles T23.Leave, T22.Leave, T21.Leave, T20.Leave, T19.Leave, T18.Leave, T17.Leave, T16.Leave, T15.Leave, T14.Leave, T13.Leave, T12.Leave, T10.Leave, T9.Leave, T8.Leave, T6.Leave, T5.Leave, T4.Leave, T3.Leave, T1.Leave, T25.Leave, T24.Leave, T11.Leave, T7.Leave, T2.Leave
    StojiNaTB.BackColor = Color.White
  End Sub
  ''' <summary>
  ''' Only T1 is wired. vintIndexTB takes the previous box before StojiNaTB switches to T1, and then
  ''' the lookup opens.
  ''' </summary>
  Private Sub T7_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles T1.MouseDoubleClick
    vintIndexTB = StojiNaTB
    StojiNaTB = sender
    ImePolja = StojiNaTB.Name
      TRAZI(e)
  End Sub
  ''' <summary>
  ''' Each case clears IzabranaSifra, then sets the sort column, FirmaDod and the query for
  ''' frmGridF2. The chosen code is copied only when one was picked, so cancelling keeps the old
  ''' text.
  ''' </summary>
  Private Sub TRAZI(ByVal e As System.EventArgs)

    Select Case ImePolja
      Case "T1"
        IzabranaSifra = ""
        strRedosled = "Naziv"
        FirmaDod = vlngSIFRA_FIRME
        strSQL = "SELECT Sifra, Naziv, VRac FROM MatRac"
        frmGridF2.ShowDialog()
        If Len(IzabranaSifra) > 0 Then StojiNaTB.Text = IzabranaSifra
        T1_Enter(StojiNaTB, e)
      Case "T9"
        IzabranaSifra = ""
        strRedosled = "Naziv"
        FirmaDod = ""
        strSQL = "SELECT Sifra, Naziv FROM MatVp"
        frmGridF2.ShowDialog()
        If Len(IzabranaSifra) > 0 Then StojiNaTB.Text = IzabranaSifra
        T1_Enter(StojiNaTB, e)
      Case "T10"
        IzabranaSifra = ""
        strRedosled = "Naziv"
        FirmaDod = ""
        strSQL = "SELECT Sifra, Naziv FROM MatVd"
        frmGridF2.ShowDialog()
        If Len(IzabranaSifra) > 0 Then StojiNaTB.Text = IzabranaSifra
        T1_Enter(StojiNaTB, e)
      Case "T8"
        IzabranaSifra = ""
        strRedosled = "Naziv"
        FirmaDod = 99999999
        strSQL = "SELECT Sifra, Naziv FROM MatKonto"
        frmGridF2.ShowDialog()
        If Len(IzabranaSifra) > 0 Then StojiNaTB.Text = IzabranaSifra
        T1_Enter(StojiNaTB, e)

    End Select
  End Sub
  ''' <summary>
  ''' Passes the current document number to frmRobStampaDok through ZadatBroj, then returns focus to
  ''' T1.
  ''' </summary>
  Private Sub cmdStampa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdStampa.Click
    StampaIzGrida = False
    DugmeUGridu = True
    ZadatBroj = Val(T2.Text)
    frmRobStampaDok.ShowDialog()
    StojiNaTB.Enabled = False
    T1.Enabled = True
    T1.Focus()
  End Sub
  ''' <summary>
  ''' Reads the RobParametri row whose Posao equals vTabela, with quotes doubled, and fills T1, T8,
  ''' T9 and T10 as defaults for a new document. Nothing changes when there is no such row.
  ''' </summary>
  Private Sub Parametri()
    Dim tabeli As New DataTable
    strSQL = "SELECT * FROM RobParametri WHERE Posao = '" & Replace(vTabela, "'", "''") & "'"
    CitajTabelu(tabeli, strSQL, " ")
    If BrojRedovaW > 0 Then
      T1.Text = Magacin
      T9.Text = RedW.Item("VP")
      T10.Text = RedW.Item("VD")
      T8.Text = RedW.Item("Konto")

    End If
  End Sub
#End Region
#Region "DUGMICI"
  Private Sub cmdKraj_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdKraj.Click
    Close()
  End Sub
  ''' <summary>
  ''' CloseMinForma runs before the form is disposed.
  ''' </summary>
  Private Sub frmRobPazarProd_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed

    CloseMinForma(Me)
    Me.Dispose()
  End Sub
  ''' <summary>
  ''' Resets the flags, clears the form with BrisiFormu(4), calls Najveca for the current Magacin
  ''' and returns focus to T1.
  ''' </summary>
  Private Sub cmdNov_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNov.Click
    Proknjizen = False
    vIspravkaGrid = False
    vbooPostoji = False
    vbooIspravka = False
    BrisiFormu(4)
    Najveca(vTabela, Magacin)
    vintIndexTB = T1
    vintIndexTB.Enabled = True
    StojiNaTB = T1
    T1_Enter(StojiNaTB, e)
  End Sub
  Private Sub ResizeMinMax(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Resize
    MinMaxForma(Me)
  End Sub
#End Region
End Class
