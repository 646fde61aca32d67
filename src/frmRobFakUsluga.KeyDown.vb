' A single KeyDown handler, shared by the form's entry text boxes, drives keyboard data entry for
' a document. Enter checks the current field and hands the box to Skok, Escape hands it to Nazad,
' and the function and paging keys run lookups, browse loaded rows, switch mode or delete. The
' sending box and its name are kept in the form-level StojiNaTB and ImePolja, which the called
' routines can see. Lookups share one pattern: the code goes into strSifra_cit, a reader routine
' runs, and strNaziv_cit and booPostoji_cit are read back. Paging moves TekuciRed over myTable1
' rows, bounded by BrojRedova, only when vbooPostoji is set.
Imports System.Data.SqlClient
Imports Microsoft.Office.Interop
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports CrystalDecisions.ReportSource
Imports System.Windows.Forms.Design

Partial Public Class frmRobFakUsluga
    Inherits System.Windows.Forms.Form

    Private Sub T1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles T1.KeyDown, T2.KeyDown, T3.KeyDown, T4.KeyDown, _
T5.KeyDown, T6.KeyDown, T7.KeyDown, T8.KeyDown, T9.KeyDown, T10.KeyDown, T11.KeyDown, T12.KeyDown, T13.KeyDown, T14.KeyDown, T15.KeyDown, T18.KeyDown, _
T20.KeyDown, T21.KeyDown, T22.KeyDown, T23.KeyDown, T24.KeyDown, T26.KeyDown, T16.KeyDown, T17.KeyDown, T19.KeyDown, T25.KeyDown, T0.KeyDown, T27.KeyDown, T28.KeyDown

        ' The cast assumes every wired control is a TextBox; any other sender would throw here.
        StojiNaTB = CType(sender, TextBox)
        ImePolja = StojiNaTB.Name
        Dim dBroj As Double

        Select Case e.KeyCode
            Case Keys.Enter
                Select Case ImePolja
                    Case "T1"
                        ' The value entered in T1 must equal vlngSIFRA_RAC numerically, so "012"
                        ' passes when vlngSIFRA_RAC is 12, and any other code leaves the key
                        ' ignored.
                        If Val(StojiNaTB.Text) <> vlngSIFRA_RAC Then Exit Sub
                        strSifra_cit = StojiNaTB.Text
                        Call MagCit()
                        Konto = Konto_mag
                        lb2.Text = strNaziv_cit
                        If booPostoji_cit Then
                            Magacin = StojiNaTB.Text
                            Skok(StojiNaTB)
                        Else
                            StojiNaTB.Focus()
                        End If
                        ' Najveca runs even when the lookup failed, and in that case Magacin still
                        ' holds whatever it held before.
                        Najveca(vTabela, Magacin)
                        ' Whatever the lookup result, T1_Enter is then run with T2 as the current
                        ' box.
                        StojiNaTB = T2
                        Call T1_Enter(StojiNaTB, e)
                    Case "T2"
                        If IsNumeric(Val(T1.Text)) = False Then Exit Sub
                        ' vbooPostoji is cleared first so that, after CitajPromene, it reflects
                        ' only this lookup; while it stays False, Skok is called.
                        vbooPostoji = False
                        If Val(StojiNaTB.Text) > 0 Then
                            Call CitajPromene()
                            cmdNov.Enabled = True
                            NovToolStripMenuItem.Enabled = True
                            If vbooPostoji = False Then Call Skok(StojiNaTB)
                        Else
                            ' A zero or non-numeric number clears the box instead of loading
                            ' anything.
                            StojiNaTB.Text = ""
                        End If
                    Case "T3"
                        ' Outside edit mode, the date defaults to today with a two-digit year, so
                        ' 2024 is entered as 24.
                        If vbooIspravka = False Then
                            T4.Text = Today.Day
                            T5.Text = Today.Month
                            T6.Text = Today.Year - 2000
                        End If
                        Call Skok(StojiNaTB)
                    Case "T4"
                        ' Only the range 1 to 31 is checked here; whether the whole date is valid
                        ' is checked when leaving T6.
                        If Val(StojiNaTB.Text) < 1 Or Val(StojiNaTB.Text) > 31 Then Exit Sub
                        Call Skok(StojiNaTB)
                    Case "T5"
                        If Val(StojiNaTB.Text) < 1 Or Val(StojiNaTB.Text) > 12 Then Exit Sub
                        Call Skok(StojiNaTB)
                    Case "T6"
                        ' The parts are joined as month/day/year, so day 5, month 3 and year 24
                        ' give "3/5/24", which IsDate must accept before moving on.
                        DatKal1 = T5.Text & "/" & T4.Text & "/" & T6.Text
                        If IsDate(DatKal1) = False Then Exit Sub
                        ' The first date is copied into T12 to T14 as the default for the second
                        ' date.
                        T12.Text = T4.Text
                        T13.Text = T5.Text
                        T14.Text = T6.Text
                        T9.Text = Val(T5.Text)
                        ' vNalog picks the numbering for T9: by default the month number; 1 gives
                        ' the Sunday-based week of the year (the week holding 1 January is week 1)
                        ' followed by the two-digit month, so 5 March 2024 gives week 10 and
                        ' "1003"; 2 copies vBrojNalogaPrethodnogDokumenta.
                        If vNalog = 1 Then
                            ' This also rewrites T5 itself with a leading zero.
                            If Val(T5.Text) < 10 Then T5.Text = "0" & Val(T5.Text)
                            T9.Text = DatePart("ww", DateValue(DatKal1), vbSunday, vbFirstJan1) & T5.Text
                        ElseIf vNalog = 2 Then
                            T9.Text = vBrojNalogaPrethodnogDokumenta
                        End If
                        Call Skok(StojiNaTB)
                    Case "T7"
                        If Val(StojiNaTB.Text) = 0 Then Exit Sub
                        strSifra_cit = StojiNaTB.Text
                        Call VpCit()
                        lb1.Text = strNaziv_cit
                        ' strIndikator_cit is kept in lbKontoA because the F1 search from T10
                        ' filters by it.
                        lbKontoA.Text = strIndikator_cit
                        If booPostoji_cit = False Then Exit Sub
                        Call Skok(StojiNaTB)
                    Case "T8"
                        If Val(StojiNaTB.Text) = 0 Then Exit Sub
                        strSifra_cit = StojiNaTB.Text
                        Call VdCit()
                        lb4.Text = strNaziv_cit
                        If booPostoji_cit = False Then Exit Sub
                        Call Skok(StojiNaTB)
                    Case "T9"
                        If Val(StojiNaTB.Text) = 0 Then Exit Sub
                        Call Skok(StojiNaTB)
                    Case "T10"
                        If Val(StojiNaTB.Text) = 0 Then Exit Sub
                        strSifra_cit = StojiNaTB.Text
                        Call KomitentCit()
                        lb5.Text = strNaziv_cit
                        lb14.Text = strMesto_cit
                        ' T15 is prefilled with the T10 code, so the second party defaults to the
                        ' first.
                        T15.Text = T10.Text
                        If booPostoji_cit Then Call Skok(StojiNaTB)
                    Case "T11"
                        Call Skok(StojiNaTB)
                    Case "T12"
                        If Val(StojiNaTB.Text) < 1 Or Val(StojiNaTB.Text) > 31 Then Exit Sub
                        Call Skok(StojiNaTB)
                    Case "T13"
                        If Val(StojiNaTB.Text) < 1 Or Val(StojiNaTB.Text) > 12 Then Exit Sub
                        Call Skok(StojiNaTB)
                    Case "T14"
                        DatKal2 = T13.Text & "/" & T12.Text & "/" & T14.Text
                        If IsDate(DatKal2) = False Then Exit Sub
                        ' The second date must be valid and must not lie in the future.
                        If DateValue(DatKal2) > Today Then Exit Sub
                        Skok(StojiNaTB)
                    Case "T15"
                        If Val(StojiNaTB.Text) = 0 Then Exit Sub
                        strSifra_cit = StojiNaTB.Text
                        Call KomitentCit()
                        lb5.Text = strNaziv_cit
                        lb14.Text = strMesto_cit
                        If booPostoji_cit Then Call Skok(StojiNaTB)
                    Case "T18"
                        dBroj = Val(StojiNaTB.Text)
                        Dim DT As Date
                        Dim ToStr As String
                        ' T18 holds a number of days added to DatKal2, which T14 set; for DatKal2
                        ' "3/5/24" and T18 = 30 the result is 4 April 2024, and an empty box adds
                        ' nothing.
                        DT = DateAdd("d", dBroj, (DatKal2))
                        ToStr = DT
                        danmesgod(ToStr, dd, mm, gg)
                        DT = ToStr
                        ' DatKal3 is kept as month/day/year from the dd, mm and gg left by
                        ' danmesgod, while lb6 shows the same date as day/month/year.
                        DatKal3 = mm & "/" & dd & "/" & gg
                        lb6.Text = dd & "/" & mm & "/" & gg
                        Call Skok(StojiNaTB)
                    Case "T20"
                        If Len(StojiNaTB.Text) < 1 Then Exit Sub
                        strSifra_cit = StojiNaTB.Text
                        Call KontoCit()
                        lb3.Text = strNaziv_cit
                        If booPostoji_cit Then Call Skok(StojiNaTB)
                    Case "T21"
                        If Len(StojiNaTB.Text) = 0 Then Exit Sub
                        ' The code is stored and looked up in upper case, whatever case was typed.
                        StojiNaTB.Text = UCase(StojiNaTB.Text)
                        strSifra_cit = StojiNaTB.Text
                        Call ArtCit()
                        lb9.Text = strNaziv_cit
                        lb10.Text = vstrJm
                        lb7.Text = vintTb
                        If booPostoji_cit Then
                            ' Only after a successful article lookup is vintTb from ArtCit used to
                            ' read Zpp through TbCit, and PaziMag is taken from the T1 code before
                            ' CitCenu runs.
                            strSifra_cit = vintTb
                            Call TbCit()
                            lb8.Text = Zpp
                            PaziMag = Val(T1.Text)
                            Call CitCenu()
                        Else
                            Exit Sub
                        End If
                        If Len(StojiNaTB.Text) <> 0 Then
                            ' A freshly chosen article empties T27 and T28, the boxes that F4
                            ' opens.
                            T27.Text = ""
                            T28.Text = ""
                        End If
                        Call Skok(StojiNaTB)
                    Case "T22"
                        If Val(StojiNaTB.Text) = 0 Then Exit Sub
                        ' T22 and T23 must be non-zero before Izgled runs, with 3 and 2
                        ' respectively.
                        Call Izgled(StojiNaTB.Name, 3)
                        Call Skok(StojiNaTB)
                    Case "T23"
                        If Val(StojiNaTB.Text) = 0 Then Exit Sub
                        Call Izgled(StojiNaTB.Name, 2)
                        StojiNaTB.BackColor = Color.White
                        Call Skok(StojiNaTB)
                    Case "T24"
                        ' T24 takes any value, including empty; Racun runs before Izgled.
                        Call Racun()
                        Call Izgled(StojiNaTB.Name, 2)
                        Call Skok(StojiNaTB)
                    Case "T26"
                        ' T26 writes through UPISI and hides T27 and T28 without calling Skok.
                        Call UPISI()
                        T27.Visible = False
                        T28.Visible = False
                    Case "T27"
                        If Len(StojiNaTB.Text) = 0 Then Exit Sub
                        T28.Focus()
                        T28.Select(Len(T28.Text) + 1, 1)
                    Case "T28"
                        ' Enter on T28 closes the F4 side path by re-enabling T22 and returning to
                        ' it.
                        T22.Enabled = True
                        T22.Focus()
                    Case Else
                        Call Skok(StojiNaTB)
                End Select
            Case Keys.Escape
                Select Case ImePolja
                    Case "T1"
                        Me.Close()
                        Exit Sub
                    Case "T20"
                        ' Outside edit mode, Escape on T20 only shows a message; in edit mode it
                        ' calls Nazad.
                        If vbooIspravka = False Then MsgBox("Nema nazad", MsgBoxStyle.Information, "Uci u ispravku") Else Nazad(StojiNaTB)
                    Case "T27"
                        T21.Focus()
                    Case Else
                        ' T3 has no Escape action.
                        If ImePolja <> "T3" Then Call Nazad(StojiNaTB)
                End Select
            Case Keys.PageUp
                If vbooPostoji = False Then Exit Sub
                ' Paging requires a loaded document, and PageUp stops at row 0.
                If TekuciRed - 1 < 0 Then Exit Sub
                TekuciRed = TekuciRed - 1
                Red1 = myTable1.Rows(TekuciRed)
                ' KontoStari keeps the Konto of the row about to be shown before PrikaziZapis
                ' displays it.
                KontoStari = Red1.Item("Konto")
                PrikaziZapis(0)
                T1_Enter(StojiNaTB, e)
            Case Keys.PageDown
                If vbooPostoji = False Then Exit Sub
                ' PageDown stops at the last row, index BrojRedova - 1.
                If TekuciRed + 1 >= BrojRedova Then Exit Sub
                TekuciRed = TekuciRed + 1
                Red1 = myTable1.Rows(TekuciRed)
                KontoStari = Red1.Item("Konto")
                If vbooIspravka = False Then
                    If TekuciRed >= BrojRedova Then
                        Call BrisiFormu(21)
                        vintIndexTB.Enabled = False
                        IdiNaTxt.Enabled = True
                        IdiNaTxt.Focus()
                        Exit Sub
                    End If
                End If

                PrikaziZapis(0)
                Call T1_Enter(StojiNaTB, e)
            Case Keys.Home
                If vbooPostoji = False Then Exit Sub
                If TekuciRed < 0 Then Exit Sub
                ' Home jumps to row 0 and End to row BrojRedova - 1; both redisplay the row and
                ' rerun T1_Enter.
                TekuciRed = 0
                Red1 = myTable1.Rows(TekuciRed)
                KontoStari = Red1.Item("Konto")
                If TekuciRed >= BrojRedova Then Exit Sub
                PrikaziZapis(0)
                Call T1_Enter(StojiNaTB, e)
            Case Keys.End
                If vbooPostoji = False Then Exit Sub
                If TekuciRed < 0 Then Exit Sub
                TekuciRed = BrojRedova - 1
                Red1 = myTable1.Rows(TekuciRed)
                KontoStari = Red1.Item("Konto")

                If TekuciRed >= BrojRedova Then Exit Sub
                PrikaziZapis(0)
                Call T1_Enter(StojiNaTB, e)

            Case Keys.F1
                Select Case ImePolja
                    Case "T10"
                        vintIndexTB = StojiNaTB
                        ' F1 searches parties ("K") from T10, filtered by the indicator shown
                        ' after the T7 lookup, and articles ("A") from T21, filtered by the
                        ' account in T20.
                        Call TRAZI1(e, "K", lbKontoA.Text)
                    Case "T21"
                        vintIndexTB = StojiNaTB
                        Call TRAZI1(e, "A", T20.Text)
                End Select
                ' A code picked in the search, if not empty, is copied into the current box.
                If Len(IzabranaSifra) > 0 Then StojiNaTB.Text = IzabranaSifra
                Call T1_Enter(StojiNaTB, e)
            Case Keys.F2
                vintIndexTB = StojiNaTB
                Call TRAZI(e)
            Case Keys.F4
                ' vintTb becomes 2 or 10 only when T21 holds exactly that number; any other value,
                ' such as 7, gives 1.
                vintTb = 1
                If Val(T21.Text) = 1 Then vintTb = 1
                If Val(T21.Text) = 2 Then vintTb = 2
                If Val(T21.Text) = 10 Then vintTb = 10
                ' T21 is cleared, Zpp is read for the chosen vintTb, and the T27/T28 pair is shown
                ' with focus on T27.
                T21.Text = ""
                strSifra_cit = vintTb
                lb7.Text = vintTb
                Call TbCit()
                lb8.Text = Zpp
                T27.Visible = True
                T28.Visible = True
                T27.Enabled = True
                T28.Enabled = True
                T27.Focus()

            Case Keys.F5
                ' F5 and F6 call Unos and Ispravka, then focus vintIndexTB, the box last stored
                ' there by F1, F2, F8 or those routines.
                Unos()
                vintIndexTB.Focus()
            Case Keys.F6
                Ispravka()
                vintIndexTB.Focus()
            Case Keys.F8
                ' The current box is stored first so that focus returns to it after the modal
                ' master-data dialog for that field.
                vintIndexTB = StojiNaTB
                Select Case ImePolja
                    Case "T2"
                        frmMatRac.ShowDialog()
                    Case "T7"
                        frmMatVp.ShowDialog()
                    Case "T8"
                        frmMatVd.ShowDialog()
                    Case "T10"
                        frmMatKomitent.ShowDialog()
                    Case "T15"
                        frmMatKomitent.ShowDialog()
                    Case "T20"
                        frmMatKonto.ShowDialog()
                    Case "T21"
                        frmMatArtikla.ShowDialog()
                End Select
                vintIndexTB.Focus()
            Case Keys.F10
                MsgBox("Taster F10 za sada nema funkciju !", vbInformation, "Obavestenje")
            Case Keys.F11
                If vbooPostoji = True Then
                    ' Deletion through BrisiZapis is offered only when a document has been loaded.
                    Call BrisiZapis()
                Else
                    MsgBox("DOKUMENAT ne postoji!", vbInformation, "Brisanje STAVKI")
                End If
            Case Keys.F12
                ' The names are compared as strings, so "T9" counts as greater than "T28".
                If ImePolja < "T1" Or ImePolja > PosTex Then Exit Sub
        End Select
    End Sub
End Class
