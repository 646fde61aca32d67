' Drives a keyboard-only entry form for a document made of a header, item lines and clause lines,
' each edited on its own tab and kept in its own table. The user first types a document number in
' T0; pressing Enter reads the saved header by firm, warehouse and that number, then unlocks the
' header tab. Shared handlers then route each TextBox by its Name: Enter validates the field and
' moves on with SkokS, Escape steps back with NazadS, F2 starts a search and F8 opens a lookup
' dialog. The form-level fields StojiNaTB, ImePolja and vintIndexTB hold the current box between
' these calls, and the row counters and flags set by the three read methods drive later navigation
' and deletion.
Partial Public Class frmRobFakInos
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Starts with every tab locked, so nothing but the document number in T0 can be edited until a
    ''' header has been read.
    ''' </summary>
    Private Sub frmRobFakInos_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        vintIndexTB = T1

        Label2.Text = vstrIME_FIRME
        Label4.Text = vlngSIFRA_RAC & " " & vstrIME_RAC

        ' Keeps the items tab's starting background color in BOJA.
        BOJA = TabStavke.BackColor

        vTabela = "RobFakIzvoz1Z" : vTabelaP = "RobFakIzvoz1Z"
        TabZaglavlje.Enabled = False
        TabStavke.Enabled = False
        TabKlauzule.Enabled = False

        ' Clears the Izlaz flag, which CitajPromeneStavke checks before it shows a row, and then
        ' calls Najveca on the header table.
        Izlaz = False : Najveca(vTabela)
    End Sub

    ''' <summary>
    ''' Runs whenever the form regains focus; the block below only runs when vIspravkaGrid is set
    ''' before activation, and it reopens the document in vBrojDokumenta without the user typing it.
    ''' </summary>
    Private Sub frmRobFakInos_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        NazivForme = Me
        If vIspravkaGrid = True Then
            T0.Text = CStr(vBrojDokumenta) : PredlozenBroj = 0
            vbooPostoji = False : CitajPromene()
            ' Clears the flag so that later activations do not reload the document.
            vIspravkaGrid = False
            TabZaglavlje.Enabled = True
            TabStavke.Enabled = True
            TabKlauzule.Enabled = True
            T1_Enter(T0, Nothing)
        End If
    End Sub

    Private Sub T0_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles T0.KeyDown
        StojiNaTB = CType(sender, TextBox)
        ImePolja = StojiNaTB.Name
        Select Case e.KeyCode
            Case Keys.Enter
                Select Case ImePolja
                    Case "T0"
                        ' Zero, negative or non-numeric input gives Val below 1, so the key is
                        ' ignored and focus stays on T0.
                        If Val(T0.Text) < 1 Then Exit Sub
                        ' For a new document the date boxes default to today, with a two-digit
                        ' year; for example 2024 gives 24.
                        CitajPromene() : If vbooPostoji = False Then T1.Text = CStr(Today.Day) : T2.Text = CStr(Today.Month) : T3.Text = CStr(Today.Year - 2000)
                        ' T0 is disabled once a number is accepted, so one document stays open
                        ' until the user leaves the header.
                        TabZaglavlje.Enabled = True : T0.Enabled = False : TabNaslov.SelectedIndex = 0
                        T13.Text = "Oslobodjeno placanja PDV sh.cl.24.stav 1 tacka 2 Zakona o PDV" : T1.Focus()
                End Select
            Case Keys.Escape
                Select Case ImePolja
                    ' Escape on T0 closes the form; on any other box it steps back one field.
                    Case "T0" : Me.Close() : Exit Sub
                    Case Else : NazadS(StojiNaTB)
                End Select
        End Select
    End Sub

    Private Sub Zaglavlje_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles T1.KeyDown, T2.KeyDown, T3.KeyDown, T4.KeyDown, T5.KeyDown, T6.KeyDown, T7.KeyDown, T8.KeyDown, T9.KeyDown, T10.KeyDown, T11.KeyDown, T12.KeyDown, T13.KeyDown, T14.KeyDown, T15.KeyDown, T16.KeyDown, T17.KeyDown, T18.KeyDown, T19.KeyDown, T20.KeyDown
        StojiNaTB = CType(sender, TextBox)
        ImePolja = StojiNaTB.Name
        Select Case e.KeyCode
            Case Keys.Enter
                Select Case ImePolja
                    ' Each Enter case returns without moving focus when its check fails, so the
                    ' user stays on the bad field.
                    Case "T1" : If ProveriDan(Val(StojiNaTB.Text)) = False Then Exit Sub
                        SkokS(StojiNaTB)
                    Case "T2" : If ProveriMesec(Val(StojiNaTB.Text)) = False Then Exit Sub
                        SkokS(StojiNaTB)
                    ' Builds a month/day/year string from T2, T1 and T3; for example T1=3, T2=2,
                    ' T3=24 gives "2/3/24".
                    Case "T3" : DatKal1 = T2.Text & "/" & T1.Text & "/" & T3.Text : If ProveriDatum(DatKal1) = False Then Exit Sub
                        ' The accepted date is copied into the second date group T9 to T11, and T6
                        ' first gets the numeric month.
                        T6.Text = Val(T2.Text) : T9.Text = T1.Text : T10.Text = T2.Text : T11.Text = T3.Text
                        If vNalog = 1 Then
                            ' In mode 1 the month is padded to two digits, and T6 becomes the
                            ' week-of-year number followed by the month; for example week 5 in
                            ' month 2 gives "502".
                            If Val(T2.Text) < 10 Then T2.Text = "0" & Val(T2.Text)
                            T6.Text = DatePart("ww", DateValue(DatKal1)) & T2.Text
                        ElseIf vNalog = 2 Then
                            ' In mode 2 T6 takes the number of the previous document instead.
                            T6.Text = vBrojNalogaPrethodnogDokumenta
                        End If
                        SkokS(StojiNaTB)
                    Case "T4" : If Val(StojiNaTB.Text) = 0 Then Exit Sub
                        ' VpCit looks up the code in strSifra_cit and returns its name, indicator
                        ' and found flag through shared fields; the labels are filled before the
                        ' flag is checked.
                        strSifra_cit = StojiNaTB.Text : VpCit() : lb1.Text = strNaziv_cit : lbKontoA.Text = strIndikator_cit
                        If booPostoji_cit = False Then Exit Sub
                        SkokS(StojiNaTB)
                    Case "T5" : If Val(StojiNaTB.Text) = 0 Then Exit Sub
                        strSifra_cit = StojiNaTB.Text : VdCit() : lb4.Text = strNaziv_cit : If booPostoji_cit = False Then Exit Sub
                        SkokS(StojiNaTB)
                    Case "T6" : If Val(StojiNaTB.Text) = 0 Then Exit Sub
                        SkokS(StojiNaTB)
                    Case "T7" : If ProveriKomitenta(Val(StojiNaTB.Text)) = False Then Exit Sub
                        ' The code accepted in T7 is also copied into T12 as its default, and T12
                        ' is checked the same way when the user reaches it.
                        lb5.Text = strNaziv_cit : lb14.Text = strMesto_cit : T12.Text = T7.Text
                        SkokS(StojiNaTB)
                    Case "T9" : If ProveriDan(Val(StojiNaTB.Text)) = False Then Exit Sub
                        SkokS(StojiNaTB)
                    Case "T10" : If ProveriMesec(Val(StojiNaTB.Text)) = False Then Exit Sub
                        SkokS(StojiNaTB)
                    Case "T11" : DatKal2 = T10.Text & "/" & T9.Text & "/" & T11.Text : If ProveriDatum(DatKal2) = False Then Exit Sub
                        SkokS(StojiNaTB)
                    Case "T12" : If ProveriKomitenta(Val(StojiNaTB.Text)) = False Then Exit Sub
                        lbSifraOtpreme1.Text = strNaziv_cit : lbSifraOtpreme2.Text = strMesto_cit
                        SkokS(StojiNaTB)
                    ' The date built from T9 to T11 in the T11 case is passed on to
                    ' RacunajDatumValute.
                    Case "T15" : RacunajDatumValute(DatKal2) : SkokS(StojiNaTB)
                    Case "T17" : strSifra_cit = StojiNaTB.Text : ValutaCit() : lbNazivKurs.Text = strNaziv_cit
                        If booPostoji_cit = False Then Exit Sub
                        SkokS(StojiNaTB)

                    Case "T20" : cmdUpisiZ.Focus()
                    Case Else : SkokS(StojiNaTB)
                End Select
            ' vintIndexTB records which box started the search.
            Case Keys.F2 : vintIndexTB = StojiNaTB : TRAZI(e)
            Case Keys.F8
                vintIndexTB = StojiNaTB
                Select Case ImePolja
                    Case "T4" : frmMatVp.ShowDialog()
                    Case "T5" : frmMatVd.ShowDialog()
                    Case "T7" : frmMatKomitent.ShowDialog()
                    Case "T12" : frmMatKomitent.ShowDialog()
                End Select
                ' Focus goes back to the box that opened the dialog once the modal dialog closes.
                vintIndexTB.Focus()
            Case Keys.Escape
                Select Case ImePolja
                    ' Escape on the first header field returns to the document number box.
                    Case "T1" : T0.Focus() : Exit Sub
                    Case Else : NazadS(StojiNaTB)
                End Select
        End Select
    End Sub

    Private Sub Stavke_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles T23.KeyDown, T24.KeyDown, T25.KeyDown, T26.KeyDown, T27.KeyDown, T28.KeyDown, T29.KeyDown, T30.KeyDown, T31.KeyDown, T32.KeyDown, T33.KeyDown, T34.KeyDown, T35.KeyDown
        StojiNaTB = CType(sender, TextBox)
        ImePolja = StojiNaTB.Name
        Select Case e.KeyCode
            Case Keys.Enter
                Select Case ImePolja
                    Case "T23" : If Len(StojiNaTB.Text) < 1 Then Exit Sub
                        strSifra_cit = StojiNaTB.Text : KontoCit() : lb3.Text = strNaziv_cit : If booPostoji_cit = True Then SkokS(StojiNaTB)

                    Case "T24" : If Len(StojiNaTB.Text) = 0 Then Exit Sub
                        ' The item code is upper-cased before lookup; ArtCit fills the name, the
                        ' unit and vintTb.
                        StojiNaTB.Text = UCase(StojiNaTB.Text) : strSifra_cit = StojiNaTB.Text : ArtCit() : lb9.Text = strNaziv_cit : lb10.Text = vstrJm : lb7.Text = CStr(vintTb)
                        ' A nonzero ArtKonto fills T23 and runs KontoCit, which overwrites the
                        ' shared name and found flag, so the check on the next line then uses that
                        ' second lookup.
                        If ArtKonto <> 0 Then T23.Text = CStr(ArtKonto) : strSifra_cit = CStr(ArtKonto) : KontoCit() : lb3.Text = strNaziv_cit
                        ' In this one-line If, the move and the TbCit lookup that fills lb8 from
                        ' Zpp both run only when the lookup succeeded.
                        If booPostoji_cit = True Then SkokS(StojiNaTB) : strSifra_cit = CStr(vintTb) : TbCit() : lb8.Text = CStr(Zpp)

                    Case "T25" : If Val(StojiNaTB.Text) = 0 Then Exit Sub
                        SkokS(StojiNaTB)

                    Case "T26" : If Val(StojiNaTB.Text) = 0 Then Exit Sub
                        StojiNaTB.BackColor = Color.White : SkokS(StojiNaTB)

                    Case "T27" : Racun() : SkokS(StojiNaTB)
                    Case "T29" : SkokS(StojiNaTB)
                    Case "T30" : SkokS(StojiNaTB)

                    Case "T35" : cmdUpisiZ.Focus()
                    Case Else : SkokS(StojiNaTB)
                End Select
            Case Keys.F2 : vintIndexTB = StojiNaTB : TRAZI(e)
            ' vintTb becomes 2 or 10 only when T24 holds exactly that number; any other value,
            ' including empty, leaves 1.
            Case Keys.F4 : vintTb = 1
                If Val(T24.Text) = 1 Then vintTb = 1
                If Val(T24.Text) = 2 Then vintTb = 2
                If Val(T24.Text) = 10 Then vintTb = 10
                ' T24 is cleared, the chosen value is read through TbCit, and focus jumps to T33.
                T24.Text = ""
                strSifra_cit = CStr(vintTb) : lb7.Text = CStr(vintTb) : TbCit() : lb8.Text = CStr(Zpp) : T33.Focus()
            Case Keys.F8
                vintIndexTB = StojiNaTB
                Select Case ImePolja
                    Case "T23" : frmMatKonto.ShowDialog()
                    Case "T24" : frmMatArtikla.ShowDialog()
                End Select
                vintIndexTB.Focus()
            Case Keys.Escape
                Select Case ImePolja
                    Case "T23" : T0.Focus() : Exit Sub
                    Case Else : NazadS(StojiNaTB)
                End Select
            ' Moves back one item row and stops at row 0; it does nothing while no items are
            ' loaded.
            Case Keys.PageUp
                If vbooPostojiS = False Then Exit Sub
                If TekuciRedS - 1 < 0 Then Exit Sub
                TekuciRedS = TekuciRedS - 1 : RedS = myTableS.Rows(TekuciRedS) : PrikaziStavke() : T1_Enter(StojiNaTB, e)
            Case Keys.PageDown
                If vbooPostojiS = False Then Exit Sub
                ' The last allowed index is BrojRedovaS - 1.
                If TekuciRedS + 1 >= BrojRedovaS Then Exit Sub
                TekuciRedS = TekuciRedS + 1 : RedS = myTableS.Rows(TekuciRedS)
                If vbooIspravkaS = False Then
                    If TekuciRedS >= BrojRedovaS Then BrisiFormuStavke() : vintIndexTB.Enabled = False : IdiNaTxt.Enabled = True : IdiNaTxt.Focus() : Exit Sub
                End If
                PrikaziStavke() : T1_Enter(StojiNaTB, e)
            ' Deleting items is refused with a message while no header is loaded.
            Case Keys.F11 : If vbooPostoji = True Then BrisiZapisS() Else MsgBox("DOKUMENAT ne postoji!", MsgBoxStyle.Information, "Brisanje STAVKI")
        End Select
    End Sub

    Private Sub Klazula_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles T40.KeyDown, T41.KeyDown, T42.KeyDown, T43.KeyDown, T44.KeyDown, T45.KeyDown, T46.KeyDown, T47.KeyDown, T48.KeyDown
        StojiNaTB = CType(sender, TextBox)
        ImePolja = StojiNaTB.Name
        Select Case e.KeyCode
            Case Keys.Enter
                Select Case ImePolja
                    Case "T40" : SkokS(StojiNaTB)
                    Case "T41" : SkokS(StojiNaTB)
                    ' Enter on any other clause box moves to the next field.
                    Case "T51" : cmdUpisiK.Focus()
                    Case Else : SkokS(StojiNaTB)
                End Select
            Case Keys.F2 : vintIndexTB = StojiNaTB : TRAZI(e)
            Case Keys.Escape
                Select Case ImePolja
                    ' Escape on the first clause box returns to the document number box.
                    Case "T40" : T0.Focus() : Exit Sub
                    Case Else : NazadS(StojiNaTB)
                End Select
        End Select
    End Sub

    ''' <summary>
    ''' These three clause boxes answer only F2, which starts a search.
    ''' </summary>
    Private Sub KlazulaF2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles T49.KeyDown, T50.KeyDown, T51.KeyDown
        StojiNaTB = CType(sender, TextBox)
        ImePolja = StojiNaTB.Name
        Select Case e.KeyCode
            Case Keys.F2 : vintIndexTB = StojiNaTB : TRAZI(e)
        End Select
    End Sub

    Private Sub CitajPromene()
        ' The number typed in T0 is converted with Val and CInt and put straight into the query
        ' text; rows come back ordered by RB.
        gSQL = "SELECT * FROM RobFakIzvoz1Z WHERE Firma =" & vlngSIFRA_FIRME & " AND Magacin =" & vlngSIFRA_RAC & _
            " AND BrojDokumenta =" & CInt(Val(T0.Text)) & " ORDER BY RB" : CitajTabelu1(myTable1, gSQL, " ")
        ' The current row is the last one read; for example 3 rows give index 2.
        BrojRedova = BrojRedovaW1 : TekuciRed = BrojRedova - 1
        ' When no header is found, Parametri runs and the document counts as new; otherwise the
        ' last row is shown through PrikaziZaglavlje.
        If BrojRedova < 1 Then : Parametri() : vbooPostoji = False
        Else : vbooPostoji = True : Red1 = myTable1.Rows(TekuciRed) : PrikaziZaglavlje()
        End If
    End Sub

    Private Sub CitajPromeneStavke()
        ' Reads the item lines with the same firm, warehouse and document filter.
        gSQL = "SELECT * FROM RobFakIzvoz2S WHERE Firma =" & vlngSIFRA_FIRME & " AND Magacin =" & vlngSIFRA_RAC & _
            " AND BrojDokumenta =" & CInt(Val(T0.Text)) & " ORDER BY RB" : CitajTabeluC(myTableS, gSQL, " ")
        BrojRedovaS = BrojRedovaWc : TekuciRedS = BrojRedovaS - 1
        ' The row counters are set first, so when Izlaz is set only the display is skipped.
        If Izlaz = True Then Exit Sub
        ' Everything after Else runs only when rows exist: it enables cmdIspravka and shows the
        ' last item row.
        If BrojRedovaS < 1 Then vbooPostojiS = False Else cmdIspravka.Enabled = True : vbooPostojiS = True : RedS = myTableS.Rows(TekuciRedS) : PrikaziStavke()
    End Sub

    Private Sub CitajPromeneKlazule()
        ' Reads the clause lines with the same filter, sets the counters, and shows the last
        ' clause row when any exist.
        gSQL = "SELECT * FROM RobFakIzvoz3K WHERE Firma =" & vlngSIFRA_FIRME & " AND Magacin =" & vlngSIFRA_RAC & _
            " AND BrojDokumenta =" & CInt(Val(T0.Text)) & " ORDER BY RB" : CitajTabeluM(myTableK, gSQL, " ")
        BrojRedovaK = BrojRedovaWM : TekuciRedK = BrojRedovaK - 1
        If BrojRedovaK < 1 Then vbooPostojiK = False Else vbooPostojiK = True : RedK = myTableK.Rows(TekuciRedK) : PrikaziKlazule()
    End Sub

End Class
