' Keeps one stock document in the RobLDPU table up to date. The document has a header (Magacin,
' BrojDokumenta, date, Vp, Vd, Nalog, Konto) and item rows, each holding carried-over, purchased,
' remaining and consumed quantities, a price and a turnover. One KeyDown handler drives the work.
' Enter checks the focused box and moves on, and Enter on the last box computes taxes and saves
' the row. PageUp, PageDown, Home and End browse rows, and the function keys switch between entry
' mode (F5) and correction mode (F6), delete (F11) and open lookups (F2, F8). All rows sit in
' myTable1, with TekuciRed as the index of the row shown and Red1 as that row, and every save goes
' through FizickiUpis with up to ten attempts.
Imports System.Data.SqlClient
Public Class frmRobLDPU
    ''' <summary>
    ''' Holds all rows of the open document, read by CitajPromene in RB order. New rows are added to
    ''' it and deleted rows are marked in it before FizickiUpis writes it back.
    ''' </summary>
    Dim myTable1 As New DataTable

    ''' <summary>
    ''' The row on display. PrikaziZapis reads from it. UpisiZapis edits it in place in correction
    ''' mode and replaces it with a new row in entry mode.
    ''' </summary>
    Dim Red1 As DataRow
    ''' <summary>
    ''' Date text built as month/day/year from T5, T4 and T6, for example T4=7, T5=3, T6=24 gives
    ''' "3/7/24". DateValue parses it when the row is saved.
    ''' </summary>
    Dim DatKal1 As String
    ''' <summary>
    ''' Values carried between Enter steps: PreKol and NabKol come from T13, UtrKol from T15, MalCen
    ''' and OstPro from T16, and ProVreNab is computed at T17.
    ''' </summary>
    Dim PreKol, NabKol, ZalNaKrajDan, UtrKol, OstPro, MalCen, ProVreNab As Single
    ''' <summary>
    ''' vbooIspravka is True in correction mode (F6) and False in entry mode (F5). vbooPostoji is
    ''' True once the document has at least one stored row.
    ''' </summary>
    Dim vbooIspravka, vbooPostoji As Boolean
    ''' <summary>
    ''' BrojRedova is the row count this form tracks for myTable1. TekuciRed is the index of the
    ''' displayed row, and the navigation keys keep it within 0 to BrojRedova-1.
    ''' </summary>
    Dim BrojRedova, TekuciRed As Integer
    ''' <summary>
    ''' Racun fills IznosP1 to IznosP4 and their sum Porezi. PVN is the divisor Racun uses to take
    ''' those amounts out of the gross turnover.
    ''' </summary>
    Dim IznosP1, IznosP2, IznosP3, IznosP4, Porezi, PVN, dblRabat, NFV, FZU As Double
    Dim gSQL As String
    Dim BOJA As System.Drawing.Color
    'zakljucavanje ispravke
    Dim Zadati As String
    ''' <summary>
    ''' Copied from the Proknjizen column of each row shown. While it is True, saving, deleting and
    ''' header correction all refuse to run.
    ''' </summary>
    Dim Proknjizen As Boolean

    ''' <summary>
    ''' Shows the company and Magacin, and keeps the starting back color in BOJA so Unos and cmdNov
    ''' can restore it after correction mode. Buttons stay disabled until a document has been read.
    ''' </summary>
    Private Sub frmRobLDPU_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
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
    ''' Runs every time the form becomes active. It sets the shared values that other routines use:
    ''' vTabela, IdiNaTxt (T11, the first item field) and PosTxt (T17, the last). When vIspravkaGrid
    ''' is set, it opens the document given by vlngSIFRA_RAC and vBrojDokumenta, then clears the
    ''' flag so later activations do not reload it.
    ''' </summary>
    Private Sub frmRobLDPU_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        NazivForme = Me

        vTabela = "RobLDPU"
        vTabelaP = "RobLDPU"
        IdiNaTxt = T11
        PosTxt = T17

        If vIspravkaGrid = True Then

            T0.Text = vlngSIFRA_FIRME
            lb0.Text = vstrIME_FIRME
            T1.Text = vlngSIFRA_RAC
            strSifra_cit = T1.Text
            MagCit()
            lb2.Text = strNaziv_cit
            T2.Text = vBrojDokumenta
            ' PredlozenBroj is reset to 0 because CitajPromene treats a document number equal to
            ' PredlozenBroj as already taken and would refuse to show this document.
            PredlozenBroj = 0
            CitajPromene()
            T10.Text = KontoStari
            lblHELP.Text = TipkeUnos

            vIspravkaGrid = False
            vintIndexTB = IdiNaTxt
        End If

        vintIndexTB.Focus()
    End Sub


    ''' <summary>
    ''' Shared by T1 to T17. StojiNaTB and ImePolja are set from the sender, so every branch below
    ''' works on the box where the key was pressed.
    ''' </summary>
    Private Sub T1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles T1.KeyDown, T5.KeyDown, T10.KeyDown, T9.KeyDown, T8.KeyDown, T7.KeyDown, T6.KeyDown, T4.KeyDown, T3.KeyDown, T17.KeyDown, T16.KeyDown, T15.KeyDown, T14.KeyDown, T13.KeyDown, T12.KeyDown, T11.KeyDown, T2.KeyDown

        StojiNaTB = CType(sender, TextBox)
        ImePolja = StojiNaTB.Name
        Dim tacno As Boolean
        Select Case e.KeyCode

            Case Keys.Enter
                Select Case ImePolja
                    Case "T1"
                        ' T1 accepts only the value vlngSIFRA_RAC; any other number leaves Enter
                        ' without effect.
                        If Val(StojiNaTB.Text) <> vlngSIFRA_RAC Then Exit Sub
                        strSifra_cit = StojiNaTB.Text
                        MagCit()
                        lb2.Text = strNaziv_cit
                        If booPostoji_cit = True Then
                            Magacin = StojiNaTB.Text
                            Skok(StojiNaTB)
                        Else
                            StojiNaTB.Focus()
                        End If
                        ' Najveca runs after the lookup whether or not the code was found.
                        ' T1_Enter then re-highlights whichever box ended up focused.
                        Najveca(vTabela, Magacin)
                        T1_Enter(StojiNaTB, e)
                    Case "T2"
                        If Not IsNumeric(Val(T1.Text)) Then Exit Sub
                        vbooPostoji = False
                        ' A positive number loads the document. When rows exist, CitajPromene
                        ' moves focus itself, so Skok is needed only for a new, empty document.
                        ' Zero or text clears the box.
                        If Val(StojiNaTB.Text) > 0 Then
                            CitajPromene()
                            cmdNov.Enabled = True
                            If Not vbooPostoji Then
                                Skok(StojiNaTB)
                            End If
                        Else
                            StojiNaTB.Text = ""
                        End If
                    Case "T3"
                        ' In entry mode, today's date is pre-filled with a two-digit year (2024
                        ' becomes 24). In correction mode the date already shown is kept.
                        If Not vbooIspravka Then
                            T4.Text = Today.Day
                            T5.Text = Today.Month
                            T6.Text = Today.Year - 2000

                        End If
                        Skok(StojiNaTB)
                    Case "T4"
                        ' Day must be 1 to 31 and month 1 to 12; otherwise Enter stays on the box.
                        If Val(StojiNaTB.Text) < 1 Or Val(StojiNaTB.Text) > 31 Then Exit Sub
                        Skok(StojiNaTB)
                    Case "T5"
                        If Val(StojiNaTB.Text) < 1 Or Val(StojiNaTB.Text) > 12 Then Exit Sub
                        Skok(StojiNaTB)
                    Case "T6"

                        ' An invalid or future date blocks moving on. T9 defaults to the month
                        ' number. With vNalog=1, the month is padded and T9 becomes the week of
                        ' the year (weeks start Sunday, week 1 holds January 1) followed by the
                        ' month. For example, 7 March 2024 is week 10, so T9 becomes "1003". With
                        ' vNalog=2, T9 takes vBrojNalogaPrethodnogDokumenta.
                        DatKal1 = T5.Text & "/" & T4.Text & "/" & T6.Text
                        If Not IsDate(DatKal1) Then Exit Sub
                        If DateValue(DatKal1) > Today Then Exit Sub
                        T9.Text = Val(T5.Text)
                        If vNalog = 1 Then
                            If Val(T5.Text) < 10 Then T5.Text = "0" & Val(T5.Text)
                            T9.Text = DatePart("ww", DateValue(DatKal1), FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) & T5.Text
                        ElseIf vNalog = 2 Then
                            T9.Text = vBrojNalogaPrethodnogDokumenta
                        End If

                        Skok(StojiNaTB)
                    Case "T7"
                        ' Zero blocks. VpCit supplies the name and strIndikator_cit, which is
                        ' shown in lbKontoA. Focus stays on the box when the code is not found.
                        If Val(StojiNaTB.Text) = 0 Then Exit Sub
                        strSifra_cit = StojiNaTB.Text
                        VpCit()
                        lb1.Text = strNaziv_cit
                        lbKontoA.Text = strIndikator_cit
                        If Not booPostoji_cit Then Exit Sub
                        Skok(StojiNaTB)
                    Case "T8"
                        If Val(StojiNaTB.Text) = 0 Then Exit Sub
                        strSifra_cit = StojiNaTB.Text
                        VdCit()
                        lb4.Text = strNaziv_cit
                        If Not booPostoji_cit Then Exit Sub
                        Skok(StojiNaTB)
                    Case "T9"
                        If Val(StojiNaTB.Text) = 0 Then Exit Sub
                        Skok(StojiNaTB)

                    Case "T10"
                        ' An empty Konto blocks, and an unknown one keeps focus here.
                        If Len(StojiNaTB.Text) < 1 Then Exit Sub

                        strSifra_cit = StojiNaTB.Text
                        KontoCit()
                        lb3.Text = strNaziv_cit
                        If booPostoji_cit Then
                            Skok(StojiNaTB)
                        End If
                    Case "T11"

                        ' The item code is upper-cased before ArtCit. Only a found item moves on
                        ' and has its vintTb looked up with TbCit, showing Zpp.
                        If Len(StojiNaTB.Text) = 0 Then Exit Sub
                        StojiNaTB.Text = UCase(StojiNaTB.Text)
                        strSifra_cit = StojiNaTB.Text
                        ArtCit()
                        lb9.Text = strNaziv_cit
                        lb10.Text = vstrJm
                        lb7.Text = vintTb
                        If booPostoji_cit Then
                            Skok(StojiNaTB)
                            strSifra_cit = vintTb
                            TbCit()
                            lb8.Text = Zpp
                        End If

                    Case "T13"

                        ' T14 starts as carried-over plus purchased, for example 5 + 10 = 15.
                        ' PreKol and NabKol are kept for ProVreNab at T17.
                        PreKol = Val(T12.Text)
                        NabKol = Val(T13.Text)
                        T14.Text = PreKol + NabKol
                        Skok(StojiNaTB)
                    Case "T14"
                        ' Consumption is worked back from the remaining quantity only while T4 is
                        ' not read-only, for example 5 + 10 - 12 gives T15 = 3.
                        If Not T4.ReadOnly Then T15.Text = Val(T12.Text) + Val(T13.Text) - Val(T14.Text)
                        Skok(StojiNaTB)

                    Case "T15"

                        ' Remaining is recomputed from the consumption. A negative result is
                        ' rejected with a message and focus stays here, for example 5 + 10 - 20 =
                        ' -5.
                        UtrKol = Val(T15.Text)
                        T14.Text = Val(T12.Text) + Val(T13.Text) - Val(T15.Text)
                        If Val(T14.Text) < 0 Then
                            MsgBox("Nema na zalihama", , "Proveri utrosak")
                            T1_Enter(StojiNaTB, e)
                            Exit Sub
                        End If
                        Skok(StojiNaTB)

                    Case "T16"

                        ' The turnover is consumption times price, for example 3 × 120 = 360.
                        ' UtrKol comes from the T15 step, so skipping that step leaves the earlier
                        ' value in use.
                        MalCen = Val(T16.Text)
                        OstPro = UtrKol * MalCen
                        T17.Text = OstPro
                        Skok(StojiNaTB)

                    Case "T17"

                        ' Racun must run before UPISI, because UpisiZapis stores the IznosP
                        ' amounts Racun has just computed from T17.
                        ProVreNab = NabKol * MalCen
                        Racun()
                        UPISI()

                    Case Else
                        Skok(StojiNaTB)
                End Select
            ' Escape on T1 closes the form. On T2 it closes in correction mode and goes back
            ' otherwise. On T10 it is refused in entry mode. On any other box except T3 it goes
            ' back, and on T3 it does nothing.
            Case Keys.Escape
                Select Case ImePolja
                    Case "T1"
                        Me.Close()
                    Case "T2"
                        If vbooIspravka Then Me.Close() Else Nazad(StojiNaTB)
                    Case "T10"
                        If Not vbooIspravka Then
                            MsgBox("Nema nazad", MsgBoxStyle.Information, "Uci u ispravku")
                        Else
                            Nazad(StojiNaTB)
                        End If
                    Case Is <> "T3"
                        Nazad(StojiNaTB)
                End Select

            ' Browsing needs stored rows and stops at the first row. Each move also refreshes
            ' KontoStari from the new row.
            Case Keys.PageUp
                If Not vbooPostoji Then Exit Sub
                If TekuciRed - 1 < 0 Then Exit Sub
                TekuciRed = TekuciRed - 1

                Red1 = myTable1.Rows(TekuciRed)
                KontoStari = Red1.Item("Konto")

                Call PrikaziZapis(0)
                T1_Enter(StojiNaTB, e)


            Case Keys.PageDown

                If Not vbooPostoji Then Exit Sub
                ' Stops at the last row, index BrojRedova-1.
                If TekuciRed + 1 >= BrojRedova Then Exit Sub
                TekuciRed = TekuciRed + 1

                Red1 = myTable1.Rows(TekuciRed)
                KontoStari = Red1.Item("Konto")
                If Not vbooIspravka Then
                    If TekuciRed >= BrojRedova Then
                        Call BrisiFormu(24)
                        vintIndexTB.Enabled = False
                        IdiNaTxt.Enabled = True
                        IdiNaTxt.Focus()
                        Exit Sub
                    End If
                End If

                Call PrikaziZapis(0)
                T1_Enter(StojiNaTB, e)

            Case Keys.Home
                If Not vbooPostoji Then Exit Sub
                If TekuciRed < 0 Then Exit Sub

                ' Home jumps to row 0 and End jumps to row BrojRedova-1.
                TekuciRed = 0
                Red1 = myTable1.Rows(TekuciRed)
                KontoStari = Red1.Item("Konto")

                If TekuciRed >= BrojRedova Then Exit Sub
                Call PrikaziZapis(0)
                T1_Enter(StojiNaTB, e)

            Case Keys.End
                If Not vbooPostoji Then Exit Sub
                If TekuciRed < 0 Then Exit Sub

                TekuciRed = BrojRedova - 1
                Red1 = myTable1.Rows(TekuciRed)
                KontoStari = Red1.Item("Konto")

                If TekuciRed >= BrojRedova Then Exit Sub
                Call PrikaziZapis(0)
                T1_Enter(StojiNaTB, e)

            Case Keys.F1
                Select Case ImePolja
                    Case "T1" To PosTex
                End Select

            Case Keys.F2
                ' The box is remembered first so focus can return to it after the lookup dialog.
                vintIndexTB = StojiNaTB
                TRAZI(e)

            Case Keys.F4

                '  F4=nalazenje stavke po sifri u ispravci
                If vbooIspravka Then
                    Select Case ImePolja
                        Case "T11"

                            Zadati = InputBox("Uneti trazenu sifru", "NALAZENJE SIFARA")

                            For TekuciRed = 0 To BrojRedova - 1
                                Red1 = myTable1.Rows(TekuciRed)
                                KontoStari = Red1.Item("Konto")
                                Dim Red As String
                                Red = Red1.Item("RB")
                                If Red1.Item("SifArtikla") = Zadati Then
                                    Call PrikaziZapis(0)
                                    T1_Enter(StojiNaTB, e)
                                    Exit Sub
                                Else
                                End If
                            Next
                        Case Else
                    End Select
                Else
                End If
            ' F5 switches to entry mode, F6 to correction mode, and F7 unlocks T14 for typing.
            Case Keys.F5
                Call Unos()
                vintIndexTB.Focus()
            Case Keys.F6
                Call Ispravka()
                vintIndexTB.Focus()
            Case Keys.F7
                T14_DoubleClick(T14, Nothing)
                vintIndexTB.Focus()

            Case Keys.F8
                ' Opens the master-data form that matches the box, then returns focus to it.
                vintIndexTB = StojiNaTB
                Select Case ImePolja
                    Case "T1"
                        frmMatRac.ShowDialog()
                    Case "T7"
                        frmMatVp.ShowDialog()
                    Case "T8"
                        frmMatVd.ShowDialog()
                    Case "T10"
                        frmMatKonto.ShowDialog()
                    Case "T11"
                        frmMatArtikla.ShowDialog()
                End Select

                vintIndexTB.Focus()


            Case Keys.F10
                MsgBox("Taster F10 za sada nema funkciju !", MsgBoxStyle.Information, "Obavestenje")
                Exit Sub

            Case Keys.F11
                ' Needs an existing document. BrisiZapis then also requires correction mode.
                If vbooPostoji Then
                    Call BrisiZapis()
                Else
                    MsgBox("DOKUMENAT ne postoji!", MsgBoxStyle.Information, "Brisanje STAVKI")
                End If


            Case Keys.F12
                Select Case ImePolja
                    Case "T1" To PosTex
                End Select

        End Select

    End Sub

    ''' <summary>
    ''' Loads every row for the company, the T1 value and the T2 number into myTable1 and positions
    ''' on the last row. CInt(Val()) turns the box text into an integer, for example "12a" becomes
    ''' 12. No rows means a new document, so Parametri fills the defaults. A number equal to
    ''' PredlozenBroj is reported as taken and focus returns to T1. Otherwise the header of the last
    ''' row is shown with empty item fields and focus moves to IdiNaTxt.
    ''' </summary>
    Private Sub CitajPromene()
        gSQL = "SELECT * FROM RobLDPU " & _
        "WHERE Firma =" & vlngSIFRA_FIRME & _
        " AND Magacin =" & CInt(Val(T1.Text)) & _
        " AND BrojDokumenta =" & CInt(Val(T2.Text)) & _
        " ORDER BY RB"

        CitajTabelu1(myTable1, gSQL, " ")

        BrojRedova = BrojRedovaW1
        TekuciRed = BrojRedova - 1
        If BrojRedova < 1 Then
            Call Parametri()
            vbooPostoji = False
            Exit Sub
        End If
        vbooPostoji = True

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
        ' Argument 1 fills only the header and clears the item boxes.
        Call PrikaziZapis(1)

        StojiNaTB.Enabled = False
        IdiNaTxt.Enabled = True
        IdiNaTxt.Focus()

    End Sub

    ''' <summary>
    ''' Copies Red1 into the boxes. Header boxes are filled only in entry mode, so in correction
    ''' mode the header on screen stays while browsing. q=0 fills the item boxes, and any other
    ''' value clears them. Any exception is shown and closes the form. The row count and grid are
    ''' refreshed afterwards.
    ''' </summary>
    Private Sub PrikaziZapis(ByVal q As Integer)

        If Not vbooPostoji Then Exit Sub
        Try
            With Red1
                Proknjizen = .Item("Proknjizen")
                If Not vbooIspravka Then
                    danmesgod(.Item("DatDokumenta"), dd, mm, gg)
                    DatKal1 = .Item("DatDokumenta")
                    T4.Text = dd
                    T5.Text = mm
                    T6.Text = gg
                    T3.Text = .Item("BrojDokDrugi").ToString
                    T10.Text = .Item("Konto")
                    strIndikator_cit = ""
                    strSifra_cit = T10.Text
                    KontoCit()
                    lb3.Text = strNaziv_cit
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
                End If
                If q = 0 Then
                    T11.Text = .Item("SifArtikla")

                    strSifra_cit = T11.Text
                    ArtCit()

                    lb9.Text = strNaziv_cit
                    lb10.Text = vstrJm
                    lb7.Text = vintTb
                    If booPostoji_cit Then
                        strSifra_cit = vintTb
                        TbCit()
                        lb8.Text = Zpp
                        ' PaziMag is updated only when the item was found.
                        PaziMag = Val(T1.Text)
                    End If


                    T12.Text = .Item("PrenKolicina")
                    T13.Text = .Item("NabKolicina")
                    T14.Text = .Item("ZalNaKrajDan")
                    T15.Text = .Item("UtroKolicina")
                    T16.Text = .Item("MalopCena")
                    ' PiceHrana picks which turnover column is shown. UpisiZapis uses the same
                    ' choice when saving.
                    If PiceHrana = 0 Then
                        T17.Text = .Item("OstPrometPice")
                    Else
                        T17.Text = .Item("OstPrometHrana")

                    End If
                Else

                    T11.Text = ""
                    T12.Text = ""
                    T13.Text = ""
                    T14.Text = ""
                    T15.Text = ""
                    T16.Text = ""
                    T17.Text = ""

                End If
            End With
        Catch ex As Exception

            vIspravkaGrid = False

            MessageBox.Show(ex.Message, "GRESKA", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button3)

            Close()

        Finally

        End Try
        LabelRK.Text = BrojRedova
        Call NalogGrid()
    End Sub

    ''' <summary>
    ''' Treats T17 as a gross amount that includes the pp(1) to pp(4) rates. PVN = (100 + sum of
    ''' rates) / 100, and each amount = T17 / PVN × rate / 100, rounded to two decimals by Format.
    ''' For example, rates 20, 0, 0, 0 with T17 = 360 give PVN = 1.2 and IznosP1 = 360 / 1.2 × 0.2 =
    ''' 60.00.
    ''' </summary>
    Private Sub Racun()
        PVN = (100 + pp(1) + pp(2) + pp(3) + pp(4)) / 100

        IznosP1 = Format(Val(T17.Text) / PVN * pp(1) / 100, "0.00")
        IznosP2 = Format(Val(T17.Text) / PVN * pp(2) / 100, "0.00")
        IznosP3 = Format(Val(T17.Text) / PVN * pp(3) / 100, "0.00")
        IznosP4 = Format(Val(T17.Text) / PVN * pp(4) / 100, "0.00")
        ' The vstrPDV_FIRME and vstrPDV_KOMITENTA values then override the result. "FL" replaces
        ' IznosP1 with NFV × 8 / 100. The DA/NE, NE/NE and NE/FL pairs zero all four amounts.
        If vstrPDV_KOMITENTA = "FL" Then IznosP1 = Format(NFV * 8 / 100, "0.00")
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
    End Sub


    ''' <summary>
    ''' After the guards it saves the row and sends focus back to IdiNaTxt for the next item. In
    ''' entry mode it also clears the item boxes (BrisiFormu(11)) and the item labels.
    ''' </summary>
    Private Sub UPISI()

        If Proknjizen = True Then
            MessageBox.Show("Ovaj dokument je proknjizen u glavnoj knjizi, ne mozete ga menjati!", "UPOZORENJE", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button3)
            vintIndexTB.Focus()
            Exit Sub
        End If

        ' Correction mode without stored rows has nothing to edit, so the user is asked to change
        ' mode.
        If vbooIspravka And Not vbooPostoji Then
            MsgBox("Promenite MOD F5/F6 !", MsgBoxStyle.Information, "Upisivanje stavke")
            Exit Sub
        End If

        Call UpisiZapis()

        PosTxt.Enabled = False
        IdiNaTxt.Enabled = True
        IdiNaTxt.Focus()
        If Not vbooIspravka Then
            BrisiFormu(11)
            lb9.Text = ""
            lb10.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' In entry mode it builds a new row with the key columns and RB taken from NajRB after
    ''' NajveciRB. In correction mode it edits Red1 in place. The remaining columns are then written
    ''' from the boxes, with Proknjizen reset to False and DatumS and Korisnik stamped. After a
    ''' successful write, vbooPostoji becomes True.
    ''' </summary>
    Private Sub UpisiZapis()
        Dim i, j As Integer
        Dim sf As String


        ' For a new document whose number is still the proposed one, Najveca is called before the
        ' row is built and again before each write attempt.
        If Not vbooPostoji Then
            If PredlozenBroj = Val(T2.Text) Then
                Najveca(vTabela, Magacin)
            End If
        End If


        If Not vbooIspravka Then Red1 = myTable1.NewRow
        With Red1
            If Not vbooIspravka Then
                .Item("Firma") = vlngSIFRA_FIRME
                .Item("Magacin") = Val(T1.Text)
                .Item("BrojDokumenta") = Val(T2.Text)
                NajveciRB(vTabela, Magacin, Val(T2.Text))
                .Item("RB") = NajRB
                cmdIspravka.Enabled = True
                cmdStampa.Enabled = True

            End If
            ' DatKal1 comes from the T6 step or from the last row shown in entry mode.
            .Item("DatDokumenta") = DateValue(DatKal1)
            .Item("BrojDokDrugi") = T3.Text & " "
            .Item("Konto") = T10.Text
            .Item("Vd") = Val(T8.Text)
            .Item("Nalog") = Val(T9.Text)
            .Item("Vp") = Val(T7.Text)
            .Item("SifArtikla") = T11.Text
            .Item("Sifarnik") = vlngSifarnik
            .Item("PrenKolicina") = Val(T12.Text)
            .Item("NabKolicina") = Val(T13.Text)
            .Item("ZalNaKrajDan") = Val(T14.Text)
            .Item("UtroKolicina") = Val(T15.Text)
            .Item("MalopCena") = Val(T16.Text)
            ' Only one turnover column gets the T17 value; the other is set to 0.
            If PiceHrana = 0 Then
                .Item("OstPrometPice") = Val(T17.Text)
                .Item("OstPrometHrana") = 0
            Else
                .Item("OstPrometHrana") = Val(T17.Text)
                .Item("OstPrometPice") = 0
            End If
            .Item("TB") = Val(vintTb)
            .Item("ProVrednostNab") = ProVreNab
            .Item("SifraPoreza1") = Val(po(1))
            .Item("PPor1") = Val(pp(1))
            .Item("PPor1Iznos") = IznosP1
            .Item("SifraPoreza2") = po(2)
            .Item("PPor2") = pp(2)
            .Item("PPor2Iznos") = IznosP2
            .Item("SifraPoreza3") = po(3)
            .Item("PPor3") = pp(3)
            .Item("PPor3Iznos") = IznosP3
            .Item("SifraPoreza4") = po(4)
            .Item("PPor4") = pp(4)
            .Item("PPor4Iznos") = IznosP4
            .Item("DatumS") = Now
            .Item("Korisnik") = vstrKORISNIK
            .Item("NazivTabele") = vTabela
            .Item("Proknjizen") = False
        End With
        ' Only a new row is appended. The counters then advance so TekuciRed points at it for
        ' NalogGrid.
        If Not vbooIspravka Then
            myTable1.Rows.Add(Red1)
            BrojRedova += 1
            TekuciRed += 1
        End If


        ' Gre counts write attempts. The loop ends on the first attempt with Greska False or after
        ' the tenth attempt. Ispravno False closes the form at once, and reaching ten attempts is
        ' reported as a failure that also closes the form.
        Gre = 0
        Do While True
            If Not vbooIspravka Then
                If Not vbooPostoji Then

                    If PredlozenBroj = Val(T2.Text) Then
                        Najveca(vTabela, Magacin)
                        Red1.Item("BrojDokumenta") = Val(T2.Text)
                    End If

                End If
            End If

            FizickiUpis(myTable1)
            If Not Ispravno Then Me.Close() : Exit Sub

            Gre = Gre + 1

            If Gre = 10 Then Exit Do
            If Greska Then
            Else
                Exit Do
            End If

        Loop

        If Gre = 10 Then
            MessageBox.Show("Ne moze upis promena", "GRESKA", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button3)
            Ispravno = False

            Me.Close()
            Exit Sub

        End If
        sf = Red1.Item("RB")
        LabelRK.Text = BrojRedova
        vbooPostoji = True
        Call NalogGrid()

    End Sub

    ''' <summary>
    ''' Needs correction mode and an existing document. It marks Red1 deleted and writes the table
    ''' with the same ten-attempt loop.
    ''' </summary>
    Private Sub BrisiZapis()
        If Proknjizen = True Then
            MessageBox.Show("Ovaj dokument je proknjizen u glavnoj knjizi, ne mozete ga menjati!", "UPOZORENJE", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button3)
            vintIndexTB.Focus()
            Exit Sub
        End If
        If vbooIspravka And vbooPostoji Then
            Red1.Delete()

            Gre = 0
            Do While True
                FizickiUpis(myTable1)
                If Not Ispravno Then Me.Close() : Exit Sub
                Gre = Gre + 1
                If Gre = 10 Then Exit Do
                If Greska Then
                Else
                    Exit Do
                End If
            Loop
            If Gre = 10 Then
                MessageBox.Show("Ne moze upis promena", "GRESKA", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button3)
                Ispravno = False
                Me.Close()
                Exit Sub

            End If

            BrojRedova -= 1
            ' When the last row is gone, the form resets for a new document: it clears the header
            ' (BrisiFormu(2)), switches to entry mode, disables the buttons and focuses T1.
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
            ' Otherwise it shows the row one position back, clamped at 0 when the first row was
            ' deleted.
            TekuciRed = TekuciRed - 1

            If TekuciRed < 0 Then TekuciRed = 0

            Red1 = myTable1.Rows(TekuciRed)
            KontoStari = Red1.Item("Konto")
            PrikaziZapis(0)


        Else
            If vbooIspravka = False Then

                MsgBox("Predjite u MOD ZA ISPRAVKU I BRISANJE. Pritisnite F6 !", MsgBoxStyle.Information, "Brisanje stavke")
                Exit Sub
            End If
            If Not vbooPostoji Then MsgBox("Dokument (STAVKA) ne postoji !", MsgBoxStyle.Information, "Brisanje stavke")
        End If
    End Sub

    ''' <summary>
    ''' Binds the grid to myTable1, then selects and scrolls to TekuciRed, so TekuciRed must be a
    ''' valid grid row. KontoCit then runs with whatever strSifra_cit last held.
    ''' </summary>
    Private Sub NalogGrid()
        DataGridView1.DataSource = myTable1
        DataGridView1.ClearSelection()
        DataGridView1.Rows(TekuciRed).Selected = True
        DataGridView1.FirstDisplayedScrollingRowIndex = TekuciRed
        KontoCit()
    End Sub

    ''' <summary>
    ''' Backspace always passes, and "[" is dropped. T1, T2 and T4 to T9 accept digits only, and T12
    ''' to T17 accept digits, minus and dot. ImePolja is already set, because KeyDown fires before
    ''' KeyPress.
    ''' </summary>
    Private Sub T1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles T1.KeyPress, T9.KeyPress, T8.KeyPress, T7.KeyPress, T6.KeyPress, T5.KeyPress, T4.KeyPress, T3.KeyPress, T17.KeyPress, T16.KeyPress, T15.KeyPress, T14.KeyPress, T13.KeyPress, T12.KeyPress, T11.KeyPress, T10.KeyPress, T2.KeyPress

        If e.KeyChar = Chr(8) Then Exit Sub ' BackSpace


        If e.KeyChar = "[" Then
            e.KeyChar = ""
        End If

        If ImePolja = "T1" Or ImePolja = "T2" Or ImePolja = "T4" Or ImePolja = "T5" Or ImePolja = "T6" Or ImePolja = "T7" Or ImePolja = "T8" Or ImePolja = "T9" Then
            strCeliBrojevi = "0123456789"
            If InStr(strCeliBrojevi, e.KeyChar) = 0 Then e.KeyChar = ""
        End If
        If ImePolja = "T12" Or ImePolja = "T13" Or ImePolja = "T14" Or ImePolja = "T15" Or ImePolja = "T16" Or ImePolja = "T17" Then
            strCeliBrojevi = "-.0123456789"
            If InStr(strCeliBrojevi, e.KeyChar) = 0 Then e.KeyChar = ""
        End If

    End Sub

    ''' <summary>
    ''' Selects all text so typing replaces it and marks the box yellow. Other routines also call it
    ''' directly to refocus a box.
    ''' </summary>
    Private Sub T1_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles T1.Enter, T2.Enter, T3.Enter, T4.Enter, T5.Enter, T6.Enter, T7.Enter, T8.Enter, T9.Enter, T10.Enter, T11.Enter, T12.Enter, T13.Enter, T14.Enter, T15.Enter, T16.Enter, T17.Enter

        StojiNaTB = CType(sender, TextBox)
        StojiNaTB.Select(0, Len(StojiNaTB.Text))

        StojiNaTB.BackColor = Color.Yellow

        StojiNaTB.Focus()


    End Sub

    ''' <summary>
    ''' Restores white and records the box being left in vintIndexTB, which the function keys and
    ''' Unos use to refocus.
    ''' </summary>
    Private Sub T1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles T1.Leave, T2.Leave, T3.Leave, T4.Leave, T5.Leave, T6.Leave, T7.Leave, T8.Leave, T9.Leave, T10.Leave, T11.Leave, T12.Leave, T13.Leave, T14.Leave, T15.Leave, T16.Leave, T17.Leave
        StojiNaTB.BackColor = Color.White
        vintIndexTB = StojiNaTB
    End Sub

    Private Sub cmdIspravka_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdIspravka.Click
        Call Ispravka()
    End Sub

    ''' <summary>
    ''' Allowed only with stored rows. It switches to correction mode with a PaleGoldenrod
    ''' background, shows the last row including its items, and focuses IdiNaTxt.
    ''' </summary>
    Private Sub Ispravka()
        If Not vbooPostoji Then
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

        If vbooPostoji Then
            TekuciRed = BrojRedova - 1
            Red1 = myTable1.Rows(TekuciRed)
            KontoStari = Red1.Item("Konto")
            PrikaziZapis(0)
        End If

        StojiNaTB.BackColor = Color.White

        StojiNaTB.Enabled = False
        IdiNaTxt.Enabled = True
        IdiNaTxt.Focus()
    End Sub

    ''' <summary>
    ''' Rewrites date, BrojDokDrugi, Vd, Nalog and Vp on every row from the header boxes, writing
    ''' after each row. A failure part-way closes the form after the earlier rows have already gone
    ''' through FizickiUpis. Konto is not changed.
    ''' </summary>
    Private Sub cmdIspravkaZaglavlja_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdIspravkaZaglavlja.Click

        If Not vbooPostoji Then Exit Sub
        If Not vbooIspravka Then Exit Sub

        If Proknjizen = True Then
            MessageBox.Show("Ovaj dokument je proknjizen u glavnoj knjizi, ne mozete ga menjati!", "UPOZORENJE", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button3)
            vintIndexTB.Focus()
            Exit Sub
        End If

        Dim i, j As Integer

        For i = 0 To BrojRedova - 1

            Red1 = myTable1.Rows(i)
            With Red1
                DatKal1 = T5.Text & "/" & T4.Text & "/" & T6.Text
                .Item("DatDokumenta") = DateValue(DatKal1)
                .Item("BrojDokDrugi") = T3.Text
                .Item("Vd") = Val(T8.Text)
                .Item("Nalog") = Val(T9.Text)
                .Item("Vp") = Val(T7.Text)
            End With

            Gre = 0
            Do While True
                FizickiUpis(myTable1)
                If Not Ispravno Then Me.Close() : Exit Sub
                Gre = Gre + 1
                If Gre = 10 Then Exit Do
                If Greska Then
                Else
                    Exit Do
                End If
            Loop

            If Gre = 10 Then
                MessageBox.Show("Ne moze upis promena", "GRESKA", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button3)
                Ispravno = False

                Me.Close()
                Exit Sub
            End If

        Next i

        Call NalogGrid()

        vintIndexTB.Enabled = False
        IdiNaTxt.Enabled = True
        IdiNaTxt.Focus()
    End Sub

    Private Sub cmdUnos_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdUnos.Click
        cmdIspravkaZaglavlja.Enabled = False
        Unos()

    End Sub

    ''' <summary>
    ''' Returns to entry mode: restores BOJA and the entry help text, clears the item boxes and
    ''' focuses IdiNaTxt.
    ''' </summary>
    Private Sub Unos()
        vbooIspravka = False
        cmdIspravka.Enabled = True
        cmdUnos.Enabled = False
        lblHELP.Text = TipkeUnos

        Me.BackColor = BOJA

        BrisiFormu(11)

        vintIndexTB.Enabled = False
        IdiNaTxt.Enabled = True
        IdiNaTxt.Focus()
    End Sub

    ''' <summary>
    ''' Resets the mode, existence and Proknjizen flags and the buttons, clears the header
    ''' (BrisiFormu(2)) and labels, and starts again at T1, then calls Najveca.
    ''' </summary>
    Private Sub cmdNov_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdNov.Click
        Proknjizen = 0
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
    
    ''' <summary>
    ''' The print form gets the document number through ZadatBroj and opens modally; focus then
    ''' returns to T11.
    ''' </summary>
    Private Sub cmdStampa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdStampa.Click
        StampaIzGrida = False

        DugmeUGridu = True
        ZadatBroj = Val(T2.Text)
        frmRobStampaDok.ShowDialog()
        StojiNaTB.Enabled = False
        T11.Enabled = True
        T11.Focus()

    End Sub

    ''' <summary>
    ''' Reads RobParametri rows where Posao equals vTabela. When any row exists, T1, T7, T8 and T10
    ''' are filled from Magacin, the VP and VD values of RedW, and Konto.
    ''' </summary>
    Private Sub Parametri()
        Dim myTable As New DataTable()

        strSQL = "SELECT * FROM RobParametri WHERE Posao = '" & vTabela & "'"
        CitajTabelu(myTable, strSQL, " ")

        If BrojRedovaW > 0 Then
            T1.Text = Magacin
            T7.Text = RedW("VP")
            T8.Text = RedW("VD")
            T10.Text = Konto
        End If
    End Sub

    ''' <summary>
    ''' A double click opens the same lookup as F2. The previous box is remembered before StojiNaTB
    ''' switches to the one clicked.
    ''' </summary>
    Private Sub T7_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles T11.MouseDoubleClick, T10.MouseDoubleClick, T8.MouseDoubleClick, T7.MouseDoubleClick, T1.MouseDoubleClick
        vintIndexTB = StojiNaTB
        StojiNaTB = CType(sender, TextBox)

        ImePolja = StojiNaTB.Name

        Call TRAZI(e)

    End Sub

    ''' <summary>
    ''' For each lookup box it sets the query, sorts by Naziv, sets FirmaDod and opens frmGridF2
    ''' modally. IzabranaSifra is cleared first, so a cancelled dialog leaves the box unchanged.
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
            Case "T7"
                IzabranaSifra = ""
                strRedosled = "Naziv"
                FirmaDod = ""
                strSQL = "SELECT Sifra, Naziv FROM MatVp"
                frmGridF2.ShowDialog()
                If Len(IzabranaSifra) > 0 Then StojiNaTB.Text = IzabranaSifra
                T1_Enter(StojiNaTB, e)
            Case "T8"
                IzabranaSifra = ""
                strRedosled = "Naziv"
                FirmaDod = ""
                strSQL = "SELECT Sifra, Naziv FROM MatVd"
                frmGridF2.ShowDialog()
                If Len(IzabranaSifra) > 0 Then StojiNaTB.Text = IzabranaSifra
                T1_Enter(StojiNaTB, e)
            Case "T10"
                IzabranaSifra = ""
                strRedosled = "Naziv"
                FirmaDod = 99999999
                strSQL = "SELECT Sifra, Naziv FROM MatKonto"
                frmGridF2.ShowDialog()
                If Len(IzabranaSifra) > 0 Then StojiNaTB.Text = IzabranaSifra
                T1_Enter(StojiNaTB, e)
            Case "T11"
                IzabranaSifra = ""
                strRedosled = "Naziv"
                FirmaDod = vlngSifarnik
                strSQL = "SELECT Sifra, Naziv, Jm FROM MatArtikla"
                frmGridF2.ShowDialog()
                If Len(IzabranaSifra) > 0 Then StojiNaTB.Text = IzabranaSifra
                T1_Enter(StojiNaTB, e)
        End Select
    End Sub

    Private Sub cmdKraj_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdKraj.Click

        Me.Close()
    End Sub

    ''' <summary>
    ''' Calls CloseMinForma before releasing the form's resources.
    ''' </summary>
    Private Sub frmRobLDPU_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        CloseMinForma(Me)
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Works only in correction mode with stored rows. The clicked grid row is mapped through its
    ''' DataBoundItem to its index in myTable1, so the right row is shown even if the grid order
    ''' differs. The header row (index -1) is ignored.
    ''' </summary>
    Private Sub DataGridView1_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellDoubleClick

        If vbooIspravka And vbooPostoji Then
            inde = 0
            inde = e.RowIndex
            If inde < 0 Then Exit Sub

            inde = myTable1.Rows.IndexOf(CType(DataGridView1.Rows(inde).DataBoundItem, DataRowView).Row)
            Red1 = myTable1.Rows(inde)

            KontoStari = Red1.Item("Konto")
            TekuciRed = inde


            Call PrikaziZapis(0)
            StojiNaTB.Focus()
        End If
    End Sub

    Private Sub ResizeMinMax(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        Call MinMaxForma(Me)
    End Sub

    ''' <summary>
    ''' Also reached through F7. It lets the remaining quantity be typed directly.
    ''' </summary>
    Private Sub T14_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles T14.DoubleClick
        T14.ReadOnly = False
    End Sub
End Class
