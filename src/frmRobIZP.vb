''' <summary>
''' Runs an entry form for one document stored as rows of table RobIZP, keyed by Firma, Magacin and
''' BrojDokumenta, with header fields T1 to T13 and item fields T14 to T17. T1_KeyDown drives the
''' form: Enter validates a field and moves focus on with Skok, and other keys browse rows, switch
''' between entry and correction modes, open lookups or delete. CitajPromene loads the rows into
''' myTable1, and PrikaziZapis copies Red1 into the text boxes. UpisiZapis, BrisiZapis and
''' cmdIspravkaZaglavlja_Click first call IzmenaLagera("-") on a row's old values and then
''' IzmenaLagera("+") on its new ones, filling the shared structure c through NapuniCenu each time.
''' They then persist with FizickiUpis, retrying up to ten times and reversing both changes if it
''' keeps failing.
''' </summary>
Public Class frmRobIZP
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Rows of the document currently loaded, ordered by RB. The grid binds to this table, and
    ''' TekuciRed, Red1 and BrojRedova all index into it.
    ''' </summary>
    Dim myTable1 As New DataTable

    ''' <summary>
    ''' Row being shown or edited. NapuniCenu reads from it, so it must point at the right row
    ''' before any IzmenaLagera call.
    ''' </summary>
    Dim Red1 As DataRow

    ''' <summary>
    ''' Date typed into T5/T4/T6, held as a "month/day/year" string and parsed with IsDate and
    ''' DateValue before it is stored.
    ''' </summary>
    Dim DatKal1 As String
    Dim DatKal2 As String
    Dim DatKal3 As String
    Dim RadnaCena As Double
    Dim Taksa As Double
    Dim Zavisni As Double
    Dim BFV As Double
    Dim Rabat As Double
    Dim NFV As Double
    Dim FZU As Double
    Dim IznosP1 As Double
    Dim IznosP2 As Double
    Dim IznosP3 As Double
    Dim IznosP4 As Double
    Dim Porezi As Double
    Dim NV As Double
    Dim Marza As Double
    Dim VBP As Double
    Dim VpCena As Double
    Dim VpVrednost As Double
    
    ''' <summary>
    ''' True in correction mode, entered with F6 or cmdIspravka. Edits then overwrite Red1 instead
    ''' of adding a row, and PrikaziZapis leaves the header fields untouched.
    ''' </summary>
    Dim vbooIspravka As Boolean
    ''' <summary>
    ''' True once the document has at least one row in myTable1. Set by CitajPromene and after a
    ''' successful UpisiZapis, and reset for a new document.
    ''' </summary>
    Dim vbooPostoji As Boolean
    ''' <summary>
    ''' Row count that this form keeps in step with myTable1 when it adds or deletes rows.
    ''' </summary>
    Dim BrojRedova As Integer
    ''' <summary>
    ''' Index in myTable1 of the row shown. It starts at the last row (BrojRedova - 1) and is kept
    ''' between 0 and BrojRedova - 1 by the navigation keys.
    ''' </summary>
    Dim TekuciRed As Integer
    Dim gSQL As String
    Dim SamoPrviPut As Boolean

    ''' <summary>
    ''' Original background color, saved on load so Unos and cmdNov can restore it after correction
    ''' mode changes it.
    ''' </summary>
    Dim BOJA As System.Drawing.Color
    ''' <summary>
    ''' Copied from the current row's Proknjizen column. While True, UPISI, BrisiZapis and the
    ''' header rewrite refuse to change anything.
    ''' </summary>
    Dim Proknjizen As Boolean

    ''' <summary>
    ''' Starts in entry mode with the company code and Magacin filled in. Print, correction and
    ''' new-document buttons stay disabled until a document is loaded.
    ''' </summary>
    Private Sub frmRobIZP_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        vintIndexTB = T1
        T0.Text = vlngSIFRA_FIRME
        lbl0.Text = vstrIME_FIRME
        T1.Text = Magacin
        BOJA = Me.BackColor
        cmdStampa.Enabled = False
        cmdIspravka.Enabled = False
        cmdNov.Enabled = False
        cmdIspravkaZaglavlja.Enabled = False
    End Sub
    ''' <summary>
    ''' Publishes this form and its table name through shared globals every time it gets focus,
    ''' because the shared lookup and save routines read them.
    ''' </summary>
    Private Sub frmRobIZP_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        NazivForme = Me
        vTabela = "RobIZP"
        vTabelaP = "RobIZP"
        IdiNaTxt = T14
        PosTxt = T17
        ' Set when a document was chosen from a grid elsewhere. The document is loaded from the
        ' globals and the flag is then cleared, so the load happens only on the first activation
        ' after the choice.
        If (vIspravkaGrid) = True Then
            T0.Text = vlngSIFRA_FIRME
            lbl0.Text = vstrIME_FIRME
            T1.Text = vlngSIFRA_RAC
            strSifra_cit = T1.Text
            MagCit()
            lbl2.Text = strNaziv_cit
            T2.Text = vBrojDokumenta
            ' Zeroing PredlozenBroj keeps CitajPromene from rejecting this existing document as a
            ' number already taken, unless T2 itself is 0.
            PredlozenBroj = 0
            CitajPromene()
            T13.Text = KontoStari
            lblHELP.Text = TipkeUnos
            vintIndexTB = IdiNaTxt
            vIspravkaGrid = False
        End If
        vintIndexTB.Focus()
    End Sub

    ''' <summary>
    ''' One handler for all seventeen text boxes; StojiNaTB and ImePolja record which box raised the
    ''' key. Each key branch ends with Exit Sub, so only one action runs per key press.
    ''' </summary>
    Private Sub T1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles T17.KeyDown, T16.KeyDown, T15.KeyDown, T14.KeyDown, T13.KeyDown, T12.KeyDown, T11.KeyDown, T10.KeyDown, T9.KeyDown, T8.KeyDown, T7.KeyDown, T6.KeyDown, T5.KeyDown, T4.KeyDown, T3.KeyDown, T2.KeyDown, T1.KeyDown
        StojiNaTB = sender
        ImePolja = StojiNaTB.Name
        ' Testiranje sta je pritisnuto
        ' ********************************************************
        ' Da li je pritisnut ENTER
        If e.KeyCode = Keys.Return Then
            ' da li se radi o drugom ili trecem txt-u sifra kontna i 
            ' TRAZI se ime na tom tekst bocsu
            Select Case ImePolja
                ' T1 only accepts the value already held in vlngSIFRA_RAC; any other value leaves
                ' focus where it is.
                Case "T1"
                    If Val(StojiNaTB.Text) <> vlngSIFRA_RAC Then
                        Exit Sub
                    End If
                    strSifra_cit = StojiNaTB.Text
                    Call MagCit()
                    ' Konto takes the default from MagCit's lookup, and Parametri later copies it
                    ' into T13 for a document with no rows.
                    Konto = Konto_mag
                    lbl2.Text = strNaziv_cit
                    If booPostoji_cit = True Then
                        Magacin = StojiNaTB.Text
                        Call Skok(StojiNaTB)
                    Else
                        StojiNaTB.Focus()
                    End If
                    ' Najveca is called whether or not the lookup succeeded, and T1_Enter then
                    ' re-highlights the box that now has focus.
                    Najveca(vTabela, Magacin)
                    Call T1_Enter(StojiNaTB, e)
                ' A positive number loads an existing document through CitajPromene. With no rows,
                ' focus simply moves on to start a new document; zero or blank clears the box.
                Case "T2"
                    If Not IsNumeric(Val(T1.Text)) Then Exit Sub
                    vbooPostoji = False
                    If Val(StojiNaTB.Text) > 0 Then
                        Call CitajPromene()
                        cmdNov.Enabled = True
                        If vbooPostoji = False Then
                            Call Skok(StojiNaTB)
                        End If
                    Else
                        StojiNaTB.Text = ""
                    End If
                    ' In entry mode the date boxes get today's date, with the year as two digits
                    ' (a four-digit year minus 2000).
                    If vbooIspravka = False Then
                        T4.Text = Today.Day
                        T5.Text = Today.Month
                        T6.Text = Today.Year - 2000
                    End If
                    Call Skok(StojiNaTB)
                Case "T3"
                    Call Skok(StojiNaTB)
                Case "T4"
                    ' Day and month are only range-checked here. The real calendar check happens
                    ' on T6, once all three parts are known.
                    If Val(StojiNaTB.Text) < 1 Or Val(StojiNaTB.Text) > 31 Then
                        Exit Sub
                    End If
                    Call Skok(StojiNaTB)
                Case "T5"
                    If Val(StojiNaTB.Text) < 1 Or Val(StojiNaTB.Text) > 12 Then
                        Exit Sub
                    End If
                    Call Skok(StojiNaTB)
                Case "T6"
                    ' Builds "month/day/year" from T5, T4 and T6. Enter is ignored if the string
                    ' does not parse as a date or if it lies after today.
                    DatKal1 = T5.Text & "/" & T4.Text & "/" & T6.Text
                    If Not IsDate(DatKal1) Then
                        Exit Sub
                    End If
                    If DateValue(DatKal1) > Today Then
                        Exit Sub
                    End If
                    ' T9 defaults to the month. When vNalog is 1, it becomes the week number
                    ' followed by a two-digit month, so week 7 with month 3 gives "7" & "03" =
                    ' "703"; the padding also rewrites T5 itself. When vNalog is 2, it copies the
                    ' value from the previous document.
                    T9.Text = Val(T5.Text)
                    If vNalog = 1 Then
                        If Val(T5.Text) < 10 Then
                            T5.Text = "0" & Val(T5.Text)
                        End If
                        T9.Text = DatePart("ww", DateValue(DatKal1)) & T5.Text
                    ElseIf vNalog = 2 Then
                        T9.Text = vBrojNalogaPrethodnogDokumenta
                    End If
                    Call Skok(StojiNaTB)
                Case "T7"
                    ' T7 and T8 must be non-zero codes that the lookup finds; otherwise focus
                    ' stays so the user can fix or search.
                    If Val(StojiNaTB.Text) = 0 Then Exit Sub
                    strSifra_cit = StojiNaTB.Text
                    Call VpCit()
                    lbl1.Text = strNaziv_cit
                    If booPostoji_cit = False Then
                        Exit Sub
                    Else
                        Call Skok(StojiNaTB)
                    End If
                Case "T8"
                    If Val(StojiNaTB.Text) = 0 Then Exit Sub
                    strSifra_cit = StojiNaTB.Text
                    Call VdCit()
                    lbl4.Text = strNaziv_cit
                    If booPostoji_cit = False Then
                        Exit Sub
                    Else
                        Call Skok(StojiNaTB)
                    End If
                Case "T9"
                    If Val(StojiNaTB.Text) = 0 Then
                        Exit Sub
                    Else
                        Call Skok(StojiNaTB)
                    End If
                ' An empty T11 moves focus on. The text is upper-cased before the lookup, and
                ' focus moves again only if the code exists.
                Case "T11"
                    If Len(StojiNaTB.Text) = 0 Then
                        Call Skok(StojiNaTB)
                    End If
                    StojiNaTB.Text = UCase(StojiNaTB.Text)
                    strSifra_cit = StojiNaTB.Text
                    Call ArtCit()
                    lbl5.Text = strNaziv_cit
                    If booPostoji_cit = True Then
                        Call Skok(StojiNaTB)
                    End If
                Case "T12"
                    ' T12 may be left empty; a non-empty value must exist in the lookup before
                    ' focus moves on.
                    If Len(StojiNaTB.Text) = 0 Then
                        Call Skok(StojiNaTB)
                    Else
                        strSifra_cit = StojiNaTB.Text
                        Call KontoCit()
                        lbl3.Text = strNaziv_cit
                        If booPostoji_cit = True Then
                            Call Skok(StojiNaTB)
                        End If
                    End If
                Case "T13"
                    strSifra_cit = StojiNaTB.Text
                    Call KontoCit()
                    lbl6.Text = strNaziv_cit
                    If booPostoji_cit = True Then
                        Call Skok(StojiNaTB)
                    End If
                ' The item code is required. On a hit it shows the name and the unit, then CitCenu
                ' loads the current stock and, in entry mode, the default price into T16.
                Case "T14"
                    If Len(StojiNaTB.Text) = 0 Then
                        Exit Sub
                    End If
                    StojiNaTB.Text = UCase(StojiNaTB.Text)
                    strSifra_cit = StojiNaTB.Text
                    Call ArtCit()
                    lbl9.Text = strNaziv_cit
                    lbl10.Text = vstrJm
                    If booPostoji_cit = True Then
                        Call Skok(StojiNaTB)
                        PaziMag = Val(T1.Text)
                        Call CitCenu()
                    End If
                Case "T15"
                    ' Quantity must be non-zero before moving on.
                    If Val(StojiNaTB.Text) = 0 Then
                        Exit Sub
                    Else
                        Call Izgled(StojiNaTB.Name, 3)
                        Call Skok(StojiNaTB)
                    End If
                Case "T16"
                    If Val(StojiNaTB.Text) = 0 Then
                        Exit Sub
                    Else
                        ' The value is quantity times price, rounded to two decimals through
                        ' Format: 3 × 2.5 gives "7.50", stored as 7.5. It lands in T17, which is
                        ' what gets saved as NabVrednost.
                        Call Izgled(StojiNaTB.Name, 2)
                        StojiNaTB.BackColor = System.Drawing.Color.White
                        VpVrednost = Format(Val(T15.Text) * Val(StojiNaTB.Text), "0.00")
                        T17.Text = VpVrednost
                        Call Skok(StojiNaTB)
                    End If
                ' Enter on the last box saves the item.
                Case "T17"
                    Call UPISI()
                Case Else
                    Call Skok(StojiNaTB)
            End Select
            Exit Sub
        End If
        ' Da li je pritisnut ESC
        If e.KeyCode = Keys.Escape Then
            ' Esc on T1 closes the form. On T2 it closes only in correction mode, and in entry
            ' mode T13 refuses to step back. T3 ignores Esc, and every other box steps back with
            ' Nazad.
            Select Case ImePolja
                Case "T1"
                    Me.Close()
                Case "T2"
                    If vbooIspravka = True Then
                        Me.Close()
                    Else
                        Call Nazad(StojiNaTB)
                    End If
                Case "T13"
                    If vbooIspravka = False Then
                        MsgBox("Nema nazad", MsgBoxStyle.Information, "Uci u ispravku")
                    Else
                        Call Nazad(StojiNaTB)
                    End If
                Case Else
                    If ImePolja <> "T3" Then
                        Call Nazad(StojiNaTB)
                    End If
            End Select
            Exit Sub
        End If
        ' da li je pritisnut PAGE UP
        If e.KeyCode = Keys.Prior Then
            If vbooPostoji = False Then
                Exit Sub
            Else
                ' Already at the first row, so nothing moves.
                If TekuciRed - 1 < 0 Then
                    Exit Sub
                Else
                    TekuciRed = TekuciRed - 1
                    Red1 = myTable1.Rows(TekuciRed)
                    KontoStari = Red1.Item("Konto")
                    Call PrikaziZapis(0)
                    T17.Text = Val(T15.Text) * Val(T16.Text)
                    Call T1_Enter(StojiNaTB, e)
                End If
            End If
            Exit Sub
        End If
        ' da li je pritisnut PAGE DOWN
        If e.KeyCode = Keys.Next Then
            If vbooPostoji = False Then
                Exit Sub
            Else
                ' Stops at the last row; TekuciRed never passes BrojRedova - 1.
                If TekuciRed + 1 >= BrojRedova Then
                    Exit Sub
                Else
                    TekuciRed = TekuciRed + 1
                    Red1 = myTable1.Rows(TekuciRed)
                    KontoStari = Red1.Item("Konto")
                    If vbooIspravka = False Then
                        If TekuciRed >= BrojRedova Then
                            Call BrisiFormu(13)
                            vintIndexTB.Enabled = False
                            IdiNaTxt.Enabled = True
                            IdiNaTxt.Focus()
                            Exit Sub
                        End If
                    End If
                    Call PrikaziZapis(0)
                    T17.Text = Val(T15.Text) * Val(T16.Text)
                    Call T1_Enter(StojiNaTB, e)
                End If
            End If
            Exit Sub
        End If
        ' Da li je pritisnut HOME
        If e.KeyCode = Keys.Home Then
            If vbooPostoji = False Then
                Exit Sub
            Else
                If TekuciRed < 0 Then
                    Exit Sub
                Else
                    TekuciRed = 0
                    Red1 = myTable1.Rows(TekuciRed)
                    KontoStari = Red1.Item("Konto")
                    If TekuciRed >= BrojRedova Then
                        Exit Sub
                    End If
                    Call PrikaziZapis(0)
                    T17.Text = Val(T15.Text) * Val(T16.Text)
                    Call T1_Enter(StojiNaTB, e)
                End If
            End If
            Exit Sub
        End If
        ' Da li je pritisnut END
        If e.KeyCode = Keys.End Then
            If vbooPostoji = False Then
                Exit Sub
            Else
                If TekuciRed < 0 Then
                    Exit Sub
                Else
                    TekuciRed = BrojRedova - 1
                    Red1 = myTable1.Rows(TekuciRed)
                    KontoStari = Red1.Item("Konto")
                    If TekuciRed >= BrojRedova Then
                        Exit Sub
                    End If
                    Call PrikaziZapis(0)
                    T17.Text = Val(T15.Text) * Val(T16.Text)
                    Call T1_Enter(StojiNaTB, e)
                End If
            End If
            Exit Sub
        End If
        ' da li je pritisnut taster F1
        If e.KeyCode = Keys.F1 Then
            Select Case ImePolja
                Case "T14"
                    vintIndexTB = StojiNaTB
                    Call TRAZI1(e, "A", T13.Text)
            End Select
            Exit Sub
        End If
        ' da li je pritisnut taster F2
        If e.KeyCode = Keys.F2 Then
            vintIndexTB = StojiNaTB
            Call TRAZI(e)
            Exit Sub
        End If
        ' da li je pritisnut taster F5
        If e.KeyCode = Keys.F5 Then
            Call Unos()
            vintIndexTB.Focus()
            Exit Sub
        End If
        ' da li je pritisnut taster F6
        If e.KeyCode = Keys.F6 Then
            Call Ispravka()
            vintIndexTB.Focus()
            Exit Sub
        End If
        ' Da li je pritisnut taster F8
        If e.KeyCode = Keys.F8 Then
            vintIndexTB = StojiNaTB
            Select Case ImePolja
                Case "T1"
                    frmMatRac.ShowDialog()
                Case "T7"
                    frmMatVp.ShowDialog()
                Case "T8"
                    frmMatVd.ShowDialog()
                Case "T11"
                    frmMatArtikla.ShowDialog()
                Case "T12"
                    frmMatKonto.ShowDialog()
                Case "T13"
                    frmMatKonto.ShowDialog()
                Case "T14"
                    frmMatArtikla.ShowDialog()
            End Select
            vintIndexTB.Focus()
            Exit Sub
        End If
        ' Da li je pritisnut F10
        If e.KeyCode = Keys.F10 Then
            MsgBox("Taster F10 za sada nema funkciju !", MsgBoxStyle.Information, "Obavestenje")
            Exit Sub
        End If
        ' Da li je pritisnut F11
        If e.KeyCode = Keys.F11 Then
            If vbooPostoji = True Then
                Call BrisiZapis()
            Else
                MsgBox("Izvestaj ne postoji!", MsgBoxStyle.Information, "Brisanje izvestaja")
            End If
            Exit Sub
        End If
        ' Da li je pritisnut F12
        If e.KeyCode = Keys.F12 Then
            Select Case ImePolja
                Case "T1" To PosTex
            End Select
            Exit Sub
        End If
    End Sub

    Private Sub CitajPromene()
        ' Loads every row of the document, keyed by company, Magacin (T1) and number (T2) and
        ' ordered by RB. TekuciRed then points at the last row.
        gSQL = "SELECT * FROM RobIZP WHERE Firma =" & vlngSIFRA_FIRME & " AND Magacin =" & CInt(Val(T1.Text)) & " AND BrojDokumenta =" & CInt(Val(T2.Text)) & " ORDER BY RB"
        Call CitajTabelu1(myTable1, gSQL, " ")
        BrojRedova = BrojRedovaW1
        TekuciRed = BrojRedova - 1
        ' No rows means a new document, so Parametri fills the default header values.
        If BrojRedova < 1 Then
            Call Parametri()
            vbooPostoji = False
        Else
            vbooPostoji = True
            ' DA LI JE NEKO VEC UPISAO DOK SA TIM BROJEM NA BRZINU
            If Val(T2.Text) = PredlozenBroj Then
                MsgBox("Ovaj broj dokumenta je vec neko zauzeo  !", MsgBoxStyle.Information, "Obavestenje")
                T2.Enabled = False
                T1.Enabled = True
                T1.Focus()
                Exit Sub
            End If
            ' UCITAVANJE PODATAKA SA .TEKUCIM.  REKORDOM
            Red1 = myTable1.Rows(TekuciRed)
            KontoStari = Red1.Item("Konto")
            cmdNov.Enabled = True
            cmdIspravka.Enabled = True
            cmdStampa.Enabled = True
            ' Passing 1 fills the header from the last row and leaves the item boxes empty, ready
            ' for a new item.
            Call PrikaziZapis(1)

            ' Moves focus from the header to the item code box.
            StojiNaTB.Enabled = False
            IdiNaTxt.Enabled = True
            IdiNaTxt.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Copies Red1 into the boxes. The header is filled only outside correction mode, because there
    ''' the user is editing it. q = 0 also fills the item fields, and any other value clears them.
    ''' Each code is looked up again so its name label matches the stored code.
    ''' </summary>
    Private Sub PrikaziZapis(ByVal q As Integer)
        If vbooPostoji = False Then Exit Sub
        Try
            With Red1
                ' Proknjizen follows the row on screen, so the write guards use the state of the
                ' row last displayed.
                Proknjizen = Red1.Item("Proknjizen")
                If Not vbooIspravka Then
                    danmesgod(.Item("DatDokumenta"), dd, mm, gg)
                    DatKal1 = Red1.Item("DatDokumenta")
                    T4.Text = dd
                    T5.Text = mm
                    T6.Text = gg
                    T3.Text = .Item("BrojDokDrugi").ToString()
                    T8.Text = .Item("Vd")
                    strSifra_cit = T8.Text
                    Call VdCit()
                    lbl4.Text = strNaziv_cit
                    T9.Text = .Item("Nalog")
                    T7.Text = .Item("Vp")
                    strSifra_cit = T7.Text
                    Call VpCit()
                    lbl1.Text = strNaziv_cit
                    T10.Text = .Item("MT")
                    T11.Text = .Item("Objekat")
                    strSifra_cit = T11.Text
                    Call ArtCit()
                    lbl9.Text = strNaziv_cit
                    lbl10.Text = vstrJm
                    T12.Text = .Item("KontoT")
                    strIndikator_cit = ""
                    strSifra_cit = T12.Text
                    Call KontoCit()
                    lbl3.Text = strNaziv_cit
                    T13.Text = .Item("Konto")
                End If
                If q = 0 Then
                    T13.Text = .Item("Konto")
                    strIndikator_cit = ""
                    strSifra_cit = T13.Text
                    Call KontoCit()
                    lbl6.Text = strNaziv_cit
                    T14.Text = .Item("SifArtikla")
                    strSifra_cit = T14.Text
                    Call ArtCit()
                    lbl9.Text = strNaziv_cit
                    lbl10.Text = vstrJm
                    ' Once the item exists, CitCenu shows the stock; T15 and T16 are then
                    ' overwritten from the row, so the stored price wins over the one CitCenu
                    ' looked up.
                    If booPostoji_cit = True Then
                        strSifra_cit = vintTb
                        Call TbCit()
                        PaziMag = Val(T1.Text)
                        Call CitCenu()
                    End If
                    T15.Text = .Item("Kolicina")
                    Call Izgled(T15.Name, 3)
                    T16.Text = .Item("Cena")
                    Call Izgled(T16.Name, 2)
                Else
                    T14.Text = ""
                    T15.Text = ""
                    T16.Text = ""
                End If
            End With
        Catch fail As Exception
            ' Any failure while reading a column, such as a DBNull in a converted field, reports
            ' the message and closes the form.
            MessageBox.Show(fail.Message, "GRESKA", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button3)
            Me.Close()
        Finally
        End Try
        ' Runs even after the error path, so the row count label and grid selection are refreshed
        ' every time.
        LabelRK.Text = BrojRedova
        Call NalogGrid()
    End Sub

    Private Sub UPISI()
        ' Rows flagged Proknjizen cannot be changed.
        If Proknjizen Then
            System.Windows.Forms.MessageBox.Show("Ovaj dokument je proknjizen u glavnoj knjizi, ne mozete ga menjati!", "UPOZORENJE", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button3)
            vintIndexTB.Focus()
            Exit Sub
        End If
        ' A correction save needs an existing row to overwrite.
        If vbooIspravka = True And vbooPostoji = False Then
            MsgBox("Promenite MOD F5/F6 !", MsgBoxStyle.Information, "Upisivanje stavke")
            Exit Sub
        End If
        Call UpisiZapis()
        PosTxt.Enabled = False
        IdiNaTxt.Enabled = True
        IdiNaTxt.Focus()
        ' After a new item is saved, the item boxes are cleared for the next one. In correction
        ' mode the saved values stay on screen.
        If vbooIspravka = False Then
            Call BrisiFormu(14)
            lbl9.Text = ""
            lbl10.Text = ""
        End If
    End Sub
    Private Sub UpisiZapis()
        ' For a brand-new document still under the proposed number, Najveca is called again before
        ' saving.
        If vbooPostoji = False Then
            If PredlozenBroj = Val(T2.Text) Then
                Call Najveca(vTabela, Magacin)
            End If
        End If
        ' The old row is undone first. NapuniCenu fills c from Red1 while it still holds the old
        ' values, so this step must come before the With block overwrites them; c_Stari keeps that
        ' state for the failure rollback.
        If vbooIspravka = True Then ' vraca lager na staro i brise taj red
            'STAVLJANJE POCETNOG STANJA CENE NA OSNOVU ONOGA STO STOJI U RED-u
            PaziMag = Val(T1.Text)
            KojiMag = 0
            PaziKonto = KontoStari
            Call NapuniCenu()
            'IZMENA/BRISANJE LAGERA NA OSNOVU TEKUCE CENE
            Call IzmenaLagera("-")
            If Ispravno = False Then Me.Close() : Exit Sub
            c_Stari = c

        End If
        ' In entry mode a fresh row is built. Firma, Magacin, number and the next RB from
        ' NajveciRB are set only for a new row, so a correction never changes a row's key.
        If vbooIspravka = False Then
            Red1 = myTable1.NewRow()
        End If
        With Red1
            If vbooIspravka = False Then
                .Item("Firma") = vlngSIFRA_FIRME
                .Item("Magacin") = Val(T1.Text)
                .Item("BrojDokumenta") = Val(T2.Text)
                Call NajveciRB(vTabela, Magacin, Val(T2.Text))
                .Item("RB") = NajRB
                cmdIspravka.Enabled = True
                cmdStampa.Enabled = True
            End If
            ' DatKal1 was set when T6 was confirmed, or by PrikaziZapis when a row was shown.
            .Item("DatDokumenta") = DateValue(DatKal1)
            .Item("BrojDokDrugi") = T3.Text & " "
            .Item("KontoT") = T12.Text & ""
            .Item("Vd") = Val(T8.Text)
            .Item("Nalog") = Val(T9.Text)
            .Item("Vp") = Val(T7.Text)
            .Item("MT") = Val(T10.Text)
            .Item("Objekat") = Val(T11.Text)
            .Item("Konto") = T13.Text
            ' KontoStari is refreshed to the account just written, so the next correction of this
            ' row undoes against the right account.
            KontoStari = Red1.Item("Konto")
            Konto = Red1.Item("Konto")
            .Item("Sifarnik") = vlngSifarnik
            .Item("SifArtikla") = T14.Text
            .Item("Kolicina") = Val(T15.Text)
            .Item("Cena") = Val(T16.Text)
            .Item("NabVrednost") = Val(T17.Text)
            .Item("DatumS") = Now
            .Item("Korisnik") = vstrKORISNIK
            .Item("NazivTabele") = vTabela
            ' Every saved row is reset to not Proknjizen.
            .Item("Proknjizen") = False
        End With

        'PRIPREMA ZA STAVLJANJE NOVE CENE ZA KONTO I ARTIKAL
        PaziMag = Val(T1.Text)
        KojiMag = 0
        PaziKonto = Konto
        Call NapuniCenu()

        'STAVLJANJE STANJA PO NOVO
        Call IzmenaLagera("+")
        If Ispravno = False Then Me.Close() : Exit Sub

        c_Novi = c
        ' stavljanje novog reda
        If vbooIspravka = False Then
            myTable1.Rows.Add(Red1)
            BrojRedova = BrojRedova + 1
            TekuciRed = TekuciRed + 1
        End If
        ' STAMPANJE TABELE NA DISK
        Gre = 0
        ' Writes the whole table, repeating while Greska stays True, for at most ten attempts.
        Do
            If vbooIspravka = False Then
                If vbooPostoji = False Then
                    ' STAVLJANJE NOVOG BROJA
                    If PredlozenBroj = Val(T2.Text) Then
                        Call Najveca(vTabela, Magacin)
                        Red1.Item("BrojDokumenta") = Val(T2.Text)
                    End If
                End If
            End If
            Call FizickiUpis(myTable1)
            If Ispravno = False Then Me.Close() : Exit Sub
            Gre = Gre + 1
            If Gre = 10 Then Exit Do
        Loop While Greska = True
        ' Reaching ten attempts counts as failure. Both IzmenaLagera changes are reversed, in
        ' reverse order of how they were applied, and the form closes.
        If Gre = 10 Then
            'BRISANJE PRVOBITNOG PROMENJENOG SLOGA
            If vbooIspravka = True Then
                c = c_Stari
                Call IzmenaLagera("+")
                If Ispravno = False Then Me.Close()
            End If
            c = c_Novi
            Call IzmenaLagera("-")
            If Ispravno = False Then Me.Close()
            MessageBox.Show("Ne moze upis promena", "GRESKA", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button3)
            Ispravno = False
            Me.Close()
            Exit Sub
        End If
        ' Success: the document now exists, and the grid rebinds and selects TekuciRed.
        LabelRK.Text = BrojRedova
        vbooPostoji = True
        Call NalogGrid()
    End Sub

    ''' <summary>
    ''' Deletes the row on screen, only in correction mode, with the same retry and rollback pattern
    ''' as UpisiZapis.
    ''' </summary>
    Private Sub BrisiZapis()
        If Proknjizen Then
            System.Windows.Forms.MessageBox.Show("Ovaj dokument je proknjizen u glavnoj knjizi, ne mozete ga menjati!", "UPOZORENJE", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button3)
            vintIndexTB.Focus()
            Exit Sub
        End If
        ' The row's values are undone before Red1.Delete, because NapuniCenu still reads them from
        ' Red1.
        If vbooIspravka = True And vbooPostoji = True Then
            ' STAVLJANJE POCETNOG STANJA CENE NA OSNOVU ONOGA STO STOJI U RED-u
            PaziMag = Val(T1.Text)
            KojiMag = 0
            PaziKonto = KontoStari
            Call NapuniCenu()
            'IZMENA/BRISANJE LAGERA NA OSNOVU TEKUCE CENE
            Call IzmenaLagera("-")
            If Ispravno = False Then Me.Close() : Exit Sub
            c_Stari = c
            Red1.Delete()
            ' STAMPANJE TABELE NA DISK
            Gre = 0
            Do
                Call FizickiUpis(myTable1)
                If Ispravno = False Then Me.Close() : Exit Sub
                Gre = Gre + 1
                If Gre = 10 Then Exit Do
            Loop While Greska = True
            ' If the write keeps failing, the undone values are applied again with "+" and the
            ' form closes.
            If Gre = 10 Then
                c = c_Stari
                Call IzmenaLagera("+")
                If Ispravno = False Then Me.Close()
                MessageBox.Show("Ne moze upis promena", "GRESKA", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button3)
                Ispravno = False
                Me.Close()
                Exit Sub
            End If
            BrojRedova = BrojRedova - 1
            ' Deleting the last row resets the form to an empty document and sends the user back
            ' to T1.
            If BrojRedova = 0 Then
                Call BrisiFormu(2)
                Call Unos()
                cmdStampa.Enabled = False
                cmdIspravka.Enabled = False
                cmdNov.Enabled = False
                cmdIspravkaZaglavlja.Enabled = False
                StojiNaTB.Enabled = False
                T1.Enabled = True
                T1.Focus()
                Exit Sub
            Else
                ' Otherwise the previous row is shown, or row 0 when the first row was deleted.
                TekuciRed = TekuciRed - 1
                If TekuciRed < 0 Then TekuciRed = 0
                Red1 = myTable1.Rows(TekuciRed)
                KontoStari = Red1.Item("Konto")
                Call PrikaziZapis(0)
            End If
        Else
            If vbooIspravka = False Then
                MsgBox("Predjite u MOD ZA ISPRAVKU I BRISANJE. Pritisnite F6 !", MsgBoxStyle.Information, "Brisanje stavke")
            Else
                If vbooPostoji = False Then
                    MsgBox("Dokument (STAVKA) ne postoji !", MsgBoxStyle.Information, "Brisanje stavke")
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Fills the key part of c (company, PaziMag, the account in T13 and the item in T14) before
    ''' CitajCenu. T13 must hold an integer string for CInt to succeed. The stock is always shown,
    ''' but the price only replaces T16 in entry mode.
    ''' </summary>
    Private Sub CitCenu()
        c.Firma = vlngSIFRA_FIRME
        c.Magacin = PaziMag
        c.Konto = CInt(T13.Text)
        c.SifArtikla = T14.Text
        Call CitajCenu()
        lblStanje.Text = vStanje
        If vbooIspravka = False Then
            T16.Text = vCena
            Call Izgled("T16", 2)
        End If
    End Sub

    ''' <summary>
    ''' Loads c from Red1 for IzmenaLagera. Callers must set PaziMag and PaziKonto first, because
    ''' Magacin and Konto come from them and not from the row. Kolicina goes to Ulaz, NabVrednost
    ''' goes to Dug, and all other amounts are zeroed.
    ''' </summary>
    Private Sub NapuniCenu()
        With Red1
            c.Firma = CInt(.Item("Firma"))
            c.Magacin = PaziMag
            c.Konto = PaziKonto
            c.SifArtikla = CStr(.Item("SifArtikla"))
            c.DatVeliko = CDate(.Item("DatDokumenta"))
            c.CenaVeliko = CDbl(.Item("Cena"))
            c.MarzaVeliko = 0
            c.Ztv = 0
            c.Ulaz = CDbl(.Item("Kolicina"))
            c.Postoji = True
            c.Izlaz = 0
            c.Dug = CDbl(.Item("NabVrednost"))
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
    ''' Rebinds the grid to myTable1 and selects and scrolls to TekuciRed, which must be a valid
    ''' grid row index at that point.
    ''' </summary>
    Private Sub NalogGrid()
        DataGridView1.DataSource = myTable1
        DataGridView1.ClearSelection()
        DataGridView1.Rows(TekuciRed).Selected = True
        DataGridView1.FirstDisplayedScrollingRowIndex = TekuciRed

        Call KontoCit()

    End Sub
    ''' <summary>
    ''' Filters typed characters per box by replacing any rejected key with Chr(0). Backspace always
    ''' passes and "[" is always blocked.
    ''' </summary>
    Private Sub T1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles T17.KeyPress, T16.KeyPress, T15.KeyPress, T14.KeyPress, T13.KeyPress, T12.KeyPress, T11.KeyPress, T10.KeyPress, T9.KeyPress, T8.KeyPress, T7.KeyPress, T6.KeyPress, T5.KeyPress, T4.KeyPress, T3.KeyPress, T2.KeyPress, T1.KeyPress
        ' Testiranje sta je pritisnuto
        If e.KeyChar = Chr(8) Then Exit Sub          ' BackSpace moze 
        If e.KeyChar = "[" Then e.KeyChar = Chr(0)
        ' **********************************************************
        ' Kontrola ulaza
        '     - Ako su dozvoljeni samo brojevi
        '     - Ako je moguca i decimalna tacka
        '     - Ako je moguci i minus
        ' ************************************************************
        If ImePolja = "T1" Or ImePolja = "T2" Or ImePolja = "T4" Or ImePolja = "T5" Or _
        ImePolja = "T6" Or ImePolja = "T7" Or ImePolja = "T8" Or ImePolja = "T9" Then
            strCeliBrojevi = "0123456789"
            If InStr(strCeliBrojevi, e.KeyChar) = 0 Then e.KeyChar = Chr(0)
        End If
        ' The price takes digits and a decimal point. Quantity and value also accept a minus sign.
        If ImePolja = "T16" Then
            strCeliBrojevi = ".0123456789"
            If InStr(strCeliBrojevi, e.KeyChar) = 0 Then e.KeyChar = Chr(0)
        End If
        If ImePolja = "T15" Or ImePolja = "T17" Then
            strCeliBrojevi = "-.0123456789"
            If InStr(strCeliBrojevi, e.KeyChar) = 0 Then e.KeyChar = Chr(0)
        End If
    End Sub

    ''' <summary>
    ''' Shared by all boxes, and also called directly after lookups and navigation: it selects the
    ''' whole text so typing replaces it, and highlights the box yellow.
    ''' </summary>
    Private Sub T1_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles T17.Enter, T16.Enter, T15.Enter, T14.Enter, T13.Enter, T12.Enter, T11.Enter, T10.Enter, T9.Enter, T8.Enter, T7.Enter, T6.Enter, T5.Enter, T4.Enter, T3.Enter, T2.Enter, T1.Enter
        StojiNaTB = sender
        ' -------------- Selektuje pun text : OK
        StojiNaTB.Select(0, Len(StojiNaTB.Text))
        StojiNaTB.BackColor = System.Drawing.Color.Yellow
        StojiNaTB.Focus()
    End Sub

    ''' <summary>
    ''' Records the box just left in vintIndexTB, which the F5, F6 and F8 handlers refocus
    ''' afterwards.
    ''' </summary>
    Private Sub T1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles T17.Leave, T16.Leave, T15.Leave, T14.Leave, T13.Leave, T12.Leave, T11.Leave, T10.Leave, T9.Leave, T8.Leave, T7.Leave, T6.Leave, T5.Leave, T4.Leave, T3.Leave, T2.Leave, T1.Leave
        StojiNaTB.BackColor = System.Drawing.Color.White
        vintIndexTB = StojiNaTB
    End Sub

    Private Sub cmdIspravka_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdIspravka.Click
        Call Ispravka()
    End Sub
    ''' <summary>
    ''' Switches to correction mode, which is allowed only when the document has rows. It changes
    ''' the background color and jumps to the last row, showing its item fields.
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
        lblHELP.Text = TipkeIspravka
        Me.BackColor = System.Drawing.Color.PaleGoldenrod
        If vbooPostoji = True Then
            TekuciRed = BrojRedova - 1
            Red1 = myTable1.Rows(TekuciRed)
            KontoStari = Red1.Item("Konto")
            Call PrikaziZapis(0)
            T17.Text = Val(T15.Text) * Val(T16.Text)
        End If
        StojiNaTB.BackColor = System.Drawing.Color.White
        StojiNaTB.Enabled = False
        IdiNaTxt.Enabled = True
        IdiNaTxt.Focus()
    End Sub

    ''' <summary>
    ''' Rewrites the header fields of every row from the boxes. It runs only in correction mode on
    ''' an existing document that is not Proknjizen.
    ''' </summary>
    Private Sub cmdIspravkaZaglavlja_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdIspravkaZaglavlja.Click
        If vbooPostoji = False Then Exit Sub
        If vbooIspravka = False Then Exit Sub
        If Proknjizen Then
            System.Windows.Forms.MessageBox.Show("Ovaj dokument je proknjizen u glavnoj knjizi, ne mozete ga menjati!", "UPOZORENJE", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button3)
            vintIndexTB.Focus()
            Exit Sub
        End If
        ' The progress bar is set up on the first row and hidden on the last, so a single-row
        ' document shows and hides it in one pass.
        For i As Integer = 0 To BrojRedova - 1
            If i = 0 Then
                ProgressBar1.Visible = True
                ProgressBar1.Maximum = BrojRedova
            End If
            ProgressBar1.Value = i
            If i = BrojRedova - 1 Then
                ProgressBar1.Visible = False
            End If
            ' Each row is handled on its own. Its old values are undone under the row's own
            ' Magacin and Konto, the header columns are overwritten, and the new values are
            ' applied.
            Red1 = myTable1.Rows(i)
            PaziMag = Red1.Item("Magacin")
            KojiMag = 0
            PaziKonto = Red1.Item("Konto")
            Call NapuniCenu()
            Call IzmenaLagera("-")
            If Ispravno = False Then Me.Close() : Exit Sub

            ' UCITAVANJE NOVIH RED-ova
            c_Stari = c
            With Red1
                DatKal1 = T5.Text & "/" & T4.Text & "/" & T6.Text
                .Item("DatDokumenta") = DateValue(DatKal1)
                .Item("BrojDokDrugi") = T3.Text & " "
                .Item("Vd") = Val(T8.Text)
                .Item("Nalog") = Val(T9.Text)
                .Item("Vp") = Val(T7.Text)
                .Item("MT") = Val(T10.Text)
                .Item("Objekat") = Val(T11.Text)
                .Item("KontoT") = T12.Text
            End With
            'PRIPREMA ZA STAVLJANJE NOVIH CENA ZA KONTO I ARTIKAL
            PaziMag = Red1.Item("Magacin")
            KojiMag = 0
            PaziKonto = Red1.Item("Konto")

            Call NapuniCenu()

            'STAVLJANJE STANJA PO NOVO
            Call IzmenaLagera("+")
            If Ispravno = False Then Me.Close() : Exit Sub

            ' STAVLJANJE NOVOG ZAPISA
            c_Novi = c

            '  UPIS SLOGOVA
            Gre = 0
            ' The whole table is persisted after each row, with the same ten-attempt retry used
            ' elsewhere.
            Do
                Call FizickiUpis(myTable1)
                If Ispravno = False Then Me.Close() : Exit Sub
                Gre = Gre + 1
                If Gre = 10 Then Exit Do
            Loop While Greska = True
            ' On failure only the current row's two changes are reversed before the form closes.
            If Gre = 10 Then
                c = c_Stari
                Call IzmenaLagera("+")
                If Ispravno = False Then Me.Close()
                c = c_Novi
                Call IzmenaLagera("-")
                If Ispravno = False Then Me.Close()
                MessageBox.Show("Ne moze upis promena", "GRESKA", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button3)
                Ispravno = False
                Me.Close()
                Exit Sub
            End If

        Next
        ' After all rows, the grid is refreshed and focus goes to the item box.
        Call NalogGrid()
        vintIndexTB.Enabled = False
        IdiNaTxt.Enabled = True
        IdiNaTxt.Focus()
    End Sub

    Private Sub cmdUnos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdUnos.Click
        cmdIspravkaZaglavlja.Enabled = False
        Call Unos()
    End Sub

    ''' <summary>
    ''' Returns to entry mode: restores the saved color, clears the item boxes and puts focus on the
    ''' item code box.
    ''' </summary>
    Private Sub Unos()
        vbooIspravka = False
        cmdIspravka.Enabled = True
        cmdUnos.Enabled = False
        lblHELP.Text = TipkeUnos
        Me.BackColor = BOJA
        Call BrisiFormu(14)
        vintIndexTB.Enabled = False
        IdiNaTxt.Enabled = True
        IdiNaTxt.Focus()
    End Sub
    ''' <summary>
    ''' Starts a new document. All mode flags are cleared, the form is emptied, most buttons are
    ''' disabled, and Najveca is called before focus returns to T1.
    ''' </summary>
    Private Sub cmdNov_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNov.Click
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
        Call BrisiFormu(2)
        lbl9.Text = ""
        lbl10.Text = ""
        T1.Enabled = True
        T1.Focus()
        vintIndexTB.Enabled = False
        Call Najveca(vTabela, Magacin)
    End Sub
    ''' <summary>
    ''' Hands the document number to the print form through globals and waits for it to close, then
    ''' returns focus to the item code box.
    ''' </summary>
    Private Sub cmdStampa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdStampa.Click
        StampaIzGrida = False
        DugmeUGridu = True
        ZadatBroj = Val(T2.Text)
        frmRobStampaDok.ShowDialog()
        StojiNaTB.Enabled = False
        T14.Enabled = True
        T14.Focus()
    End Sub

    ''' <summary>
    ''' Default header values for a new document. T7 and T8 come from the RobParametri row whose
    ''' Posao equals vTabela, while T1 and T13 take Magacin and Konto. Nothing changes if no such
    ''' row exists.
    ''' </summary>
    Private Sub Parametri()
        Dim myTable As New DataTable
        strSQL = "SELECT * FROM " & _
                 "RobParametri WHERE Posao = '" & vTabela & "'"

        Call CitajTabelu(myTable, strSQL, " ")
        If BrojRedovaW > 0 Then
            T1.Text = Magacin
            T7.Text = CStr(RedW("VP"))
            T8.Text = CStr(RedW("VD"))
            T13.Text = Konto
        End If
    End Sub

    ''' <summary>
    ''' vintIndexTB takes the previously focused box before StojiNaTB switches to the clicked one;
    ''' the search then works on the clicked box.
    ''' </summary>
    Private Sub T7_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles T14.MouseDoubleClick, T13.MouseDoubleClick, T12.MouseDoubleClick, T11.MouseDoubleClick, T10.MouseDoubleClick, T8.MouseDoubleClick, T7.MouseDoubleClick, T1.MouseDoubleClick
        vintIndexTB = StojiNaTB
        StojiNaTB = sender
        ImePolja = StojiNaTB.Name
        Call TRAZI(e)
    End Sub

    ''' <summary>
    ''' For each box with a lookup, the query, sort column and filter value are set in globals
    ''' before the modal frmGridF2 opens. IzabranaSifra is cleared first, so closing the dialog
    ''' without a choice leaves the box unchanged.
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
                Call T1_Enter(StojiNaTB, e)
            Case "T7"
                IzabranaSifra = ""
                strRedosled = "Naziv"
                FirmaDod = ""
                strSQL = "SELECT Sifra, Naziv FROM MatVp"
                frmGridF2.ShowDialog()
                If Len(IzabranaSifra) > 0 Then StojiNaTB.Text = IzabranaSifra
                Call T1_Enter(StojiNaTB, e)
            Case "T8"
                IzabranaSifra = ""
                strRedosled = "Naziv"
                FirmaDod = ""
                strSQL = "SELECT Sifra, Naziv FROM MatVd"
                frmGridF2.ShowDialog()
                If Len(IzabranaSifra) > 0 Then StojiNaTB.Text = IzabranaSifra
                Call T1_Enter(StojiNaTB, e)
            Case "T11"
                IzabranaSifra = ""
                strRedosled = "Naziv"
                FirmaDod = vlngSifarnik
                strSQL = "SELECT Sifra, Naziv, Jm FROM MatArtikla"
                frmGridF2.ShowDialog()
                If Len(IzabranaSifra) > 0 Then StojiNaTB.Text = IzabranaSifra
                Call T1_Enter(StojiNaTB, e)
            Case "T12"
                IzabranaSifra = ""
                strRedosled = "Naziv"
                FirmaDod = 99999999
                strSQL = "SELECT Sifra, Naziv FROM MatKonto"
                frmGridF2.ShowDialog()
                If Len(IzabranaSifra) > 0 Then StojiNaTB.Text = IzabranaSifra
                Call T1_Enter(StojiNaTB, e)
            Case "T13"
                IzabranaSifra = ""
                strRedosled = "Naziv"
                FirmaDod = 99999999
                strSQL = "SELECT Sifra, Naziv FROM MatKonto"
                frmGridF2.ShowDialog()
                If Len(IzabranaSifra) > 0 Then StojiNaTB.Text = IzabranaSifra
                Call T1_Enter(StojiNaTB, e)
            Case "T14"
                IzabranaSifra = ""
                strRedosled = "Naziv"
                FirmaDod = vlngSifarnik
                strSQL = "SELECT Sifra, Naziv, Jm FROM MatArtikla"
                frmGridF2.ShowDialog()
                If Len(IzabranaSifra) > 0 Then StojiNaTB.Text = IzabranaSifra
                Call T1_Enter(StojiNaTB, e)
        End Select
    End Sub

    Private Sub cmdKraj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdKraj.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Lets the shared form manager forget this window, then releases its resources.
    ''' </summary>
    Private Sub frmRobIZP_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        Call CloseMinForma(Me)
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' In correction mode a double-clicked grid row becomes the current row. The grid row is mapped
    ''' back through its bound DataRowView, because the grid order can differ from the order in
    ''' myTable1.
    ''' </summary>
    Private Sub DataGridView1_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellDoubleClick
        ' *** Da se dvoklikom izabere stavka
        If vbooIspravka = True And vbooPostoji = True Then
            inde = 0
            inde = e.RowIndex
            ' A header click gives a negative RowIndex and is ignored.
            If inde < 0 Then Exit Sub
            inde = myTable1.Rows.IndexOf(CType(DataGridView1.Rows(inde).DataBoundItem, DataRowView).Row)
            Red1 = myTable1.Rows(inde)
            KontoStari = Red1.Item("Konto")
            TekuciRed = inde
            Call PrikaziZapis(0)
            StojiNaTB.Focus()
        End If

    End Sub

    ''' <summary>
    ''' Every resize is passed to the shared MinMaxForma routine.
    ''' </summary>
    Private Sub ResizeMinMax(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        Call MinMaxForma(Me)
    End Sub

End Class
