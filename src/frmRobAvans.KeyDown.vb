' Handles keys pressed in the T text boxes of a form whose records are read from the RobAvans
' table. Enter validates the current field and looks codes up through routines that report back in
' shared fields such as strNaziv_cit and booPostoji_cit; Skok moves on only when a value is
' accepted, and Escape steps back through Nazad. Page Up, Page Down, Home and End move TekuciRed
' through the rows that CitajPromene loads into myTable1 and redisplay them with PrikaziZapis.
' CitajPromene must have found rows, setting vbooPostoji, BrojRedova and TekuciRed, before row
' navigation does anything. Function keys start search, new entry, editing, lookup dialogs and
' deletion.
Option Strict Off
Option Explicit On
Imports System.Data.OleDb
Partial Public Class frmRobAvans
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' One handler serves every listed box: the sender's Name picks the case, so a box added to the
    ''' Handles list also needs a case, or it falls to the default that only advances.
    ''' </summary>
    Private Sub T1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles T20.KeyDown, _
        T21.KeyDown, T22.KeyDown, T23.KeyDown, T24.KeyDown, T25.KeyDown, T26.KeyDown, _
        T10.KeyDown, T11.KeyDown, T12.KeyDown, T13.KeyDown, T14.KeyDown, T15.KeyDown, _
        T16.KeyDown, T17.KeyDown, T18.KeyDown, T19.KeyDown, T0.KeyDown, _
        T1.KeyDown, T2.KeyDown, T3.KeyDown, T4.KeyDown, T5.KeyDown, T6.KeyDown, _
        T7.KeyDown, T8.KeyDown, T9.KeyDown

        ' Kept in form-level fields so routines called below, such as T1_Enter and Skok, work on
        ' the box that raised the key.
        StojiNaTB = sender
        ImePolja = StojiNaTB.Name

        Select Case e.KeyCode
            Case Keys.Enter           'ENTER
                Select Case ImePolja

                    '                              SIFRA MAGACINA 
                Case "T1"
                    ' Only the value equal to vlngSIFRA_RAC is accepted, compared through Val, so
                    ' "03" passes when it is 3; any other entry just leaves focus in place.
                    If Val(StojiNaTB.Text) <> vlngSIFRA_RAC Then Exit Sub
                    strSifra_cit = StojiNaTB.Text
                    ' MagCit reads strSifra_cit and answers in strNaziv_cit and booPostoji_cit,
                    ' the same pattern VpCit, VdCit, KomitentCit, KontoCit and ArtCit follow
                    ' below.
                    MagCit()
                    Konto = Konto_mag

                    lb2.Text = strNaziv_cit
                    If booPostoji_cit = True Then
                        Magacin = StojiNaTB.Text

                        Skok(StojiNaTB)
                    Else
                        StojiNaTB.Focus()
                    End If

                    ' Runs whether or not the code was found, with whatever Magacin currently
                    ' holds.
                    Najveca(vTabela, Magacin)
                    T1_Enter(StojiNaTB, e)

                    '                     BROJ DOKUMENTA 
                Case "T2"
                    If Not IsNumeric(Val(T1.Text)) Then Exit Sub

                    ' Cleared first so a flag from an earlier document cannot carry over;
                    ' CitajPromene sets it True only when rows exist.
                    vbooPostoji = False
                    If Val(StojiNaTB.Text) > 0 Then
                        CitajPromene()
                        cmdNov.Enabled = True
                        NovToolStripMenuItem.Enabled = True
                        ' Only a number with no stored rows moves on to entry; for a found
                        ' document CitajPromene has already sent focus to IdiNaTxt.
                        If vbooPostoji = False Then
                            Skok(StojiNaTB)
                        End If

                    Else
                        ' Zero or non-numeric input clears the field instead of advancing.
                        StojiNaTB.Text = ""
                    End If
                Case "T3"
                    ' Today's date is filled in only outside edit mode, the year as two digits, so
                    ' 2024 gives 24.
                    If vbooIspravka = False Then
                        T4.Text = Today.Day
                        T5.Text = Today.Month
                        T6.Text = Today.Year - 2000
                    End If
                    Skok(StojiNaTB)

                Case "T4"
                    ' Only the range is checked here; whether the full date exists is tested when
                    ' T6 is confirmed.
                    If Val(StojiNaTB.Text) < 1 Or Val(StojiNaTB.Text) > 31 Then Exit Sub
                    Skok(StojiNaTB)

                Case "T5", "T5"
                    If Val(StojiNaTB.Text) < 1 Or Val(StojiNaTB.Text) > 12 Then Exit Sub
                    Skok(StojiNaTB)

                Case "T6"
                    ' Built in month/day/year order, so day 5, month 3, year 24 gives "3/5/24";
                    ' IsDate reads it by the current culture, and future dates are refused.
                    DatKal1 = T5.Text & "/" & T4.Text & "/" & T6.Text
                    If Not IsDate(DatKal1) Then Exit Sub
                    If DateValue(DatKal1) > Today Then Exit Sub

                    ' The accepted date is copied into T12 to T14 as the default for the second
                    ' date.
                    T12.Text = T4.Text
                    T13.Text = T5.Text
                    T14.Text = T6.Text
                    T9.Text = Val(T5.Text)
                    ' For vNalog 1, T9 is the week of the year followed by the two-digit month,
                    ' e.g. week 10 of March gives "1003", and T5 itself is padded to "03"; for
                    ' vNalog 2 the previous document's number is reused; otherwise T9 keeps the
                    ' plain month.
                    If vNalog = 1 Then
                        If Val(T5.Text) < 10 Then T5.Text = "0" & Val(T5.Text)
                        T9.Text = DatePart("ww", DateValue(DatKal1)) & T5.Text
                    ElseIf vNalog = 2 Then
                        T9.Text = vBrojNalogaPrethodnogDokumenta
                    End If
                    Skok(StojiNaTB)

                Case "T7"
                    If Val(StojiNaTB.Text) = 0 Then Exit Sub
                    strSifra_cit = StojiNaTB.Text
                    VpCit()
                    lb1.Text = strNaziv_cit
                    ' Labels are filled before the existence test, so an unknown code still shows
                    ' whatever the lookup left.
                    lbKontoA.Text = strIndikator_cit
                    If booPostoji_cit = False Then Exit Sub
                    Skok(StojiNaTB)

                Case "T8"
                    If Val(StojiNaTB.Text) = 0 Then Exit Sub
                    strSifra_cit = StojiNaTB.Text
                    VdCit()
                    lb4.Text = strNaziv_cit
                    If booPostoji_cit = False Then Exit Sub
                    Skok(StojiNaTB)

                Case "T9"
                    If Val(StojiNaTB.Text) = 0 Then Exit Sub
                    Skok(StojiNaTB)

                Case "T10"
                    If Val(StojiNaTB.Text) = 0 Then Exit Sub
                    strSifra_cit = StojiNaTB.Text
                    KomitentCit()
                    lb5.Text = strNaziv_cit
                    lb14.Text = strMesto_cit
                    ' The partner code is copied into T15 as the default for the second partner
                    ' field.
                    T15.Text = T10.Text
                    If booPostoji_cit Then
                        Skok(StojiNaTB)
                    End If

                Case "T11"
                    If Val(StojiNaTB.Text) = 0 Then Exit Sub
                    Skok(StojiNaTB)

                Case "T12"
                    If Val(StojiNaTB.Text) < 1 Or Val(StojiNaTB.Text) > 31 Then Exit Sub
                    Skok(StojiNaTB)

                Case "T13"
                    If Val(StojiNaTB.Text) < 1 Or Val(StojiNaTB.Text) > 12 Then Exit Sub
                    Skok(StojiNaTB)

                Case "T14"
                    ' Same checks as for the first date; the result DatKal2 is the base that T18
                    ' adds days to.
                    DatKal2 = T13.Text & "/" & T12.Text & "/" & T14.Text
                    If Not IsDate(DatKal2) Then Exit Sub
                    If DateValue(DatKal2) > Today Then Exit Sub
                    Skok(StojiNaTB)

                Case "T15"
                    If Val(StojiNaTB.Text) = 0 Then Exit Sub
                    strSifra_cit = StojiNaTB.Text
                    KomitentCit()
                    lb5.Text = strNaziv_cit
                    lb14.Text = strMesto_cit
                    If booPostoji_cit Then
                        Skok(StojiNaTB)
                    End If

                Case "T18"
                    Dim vDAn1 As Double
                    Dim vDat As Date
                    ' The day count is added to DatKal2, so "3/5/24" plus 30 gives 4 April 2024;
                    ' DanMesGod splits the result into dd, mm and gg, DatKal3 keeps month/day/year
                    ' order and lb6 shows day/month/year.
                    vDAn1 = Val(StojiNaTB.Text)
                    vDat = DateAdd("d", vDAn1, DatKal2)

                    Dim vDan2 As String
                    vDan2 = CStr(vDat)
                    DanMesGod(vDan2, dd, mm, gg)
                    vDat = CDate(vDan2)

                    DatKal3 = mm & "/" & dd & "/" & gg
                    lb6.Text = dd & "/" & mm & "/" & gg
                    Skok(StojiNaTB)

                Case "T20"
                    ' Tested by length rather than Val, so account codes need not be numeric.
                    If Len(StojiNaTB.Text) < 1 Then Exit Sub
                    strSifra_cit = StojiNaTB.Text
                    KontoCit()
                    lb3.Text = strNaziv_cit
                    If booPostoji_cit Then
                        Skok(StojiNaTB)
                    End If
                Case "T21"
                    If Len(StojiNaTB.Text) = 0 Then Exit Sub
                    ' Upper-cased before the lookup so the stored text and the lookup key agree in
                    ' case.
                    StojiNaTB.Text = UCase(StojiNaTB.Text)
                    strSifra_cit = StojiNaTB.Text
                    ArtCit()
                    lb9.Text = strNaziv_cit
                    lb10.Text = vstrJM
                    lb7.Text = CStr(vintTb)
                    If booPostoji_cit = True Then
                        Skok(StojiNaTB)
                        ' After Skok, strSifra_cit is reused for the vintTb lookup, and PaziMag is
                        ' set from T1 before CitCenu runs.
                        strSifra_cit = vintTb
                        TbCit()
                        lb8.Text = Zpp
                        PaziMag = CLng(Val(T1.Text))
                        CitCenu()
                    End If

                Case "T22"
                    If Val(StojiNaTB.Text) = 0 Then Exit Sub
                    ' Izgled gets the field name and a mode number, 3 here and 2 for T23 and T24.
                    Izgled(StojiNaTB.Name, 3)
                    Skok(StojiNaTB)

                Case "T23"
                    If Val(StojiNaTB.Text) = 0 Then Exit Sub
                    Izgled(StojiNaTB.Name, 2)
                    StojiNaTB.BackColor = System.Drawing.Color.White
                    Skok(StojiNaTB)

                Case "T24"
                    Racun()
                    Izgled(StojiNaTB.Name, 2)
                    Skok(StojiNaTB)

                Case "T26"
                    ' No Skok follows, so focus stays on T26 unless UPISI moves it.
                    UPISI()

                ' Boxes without a case, such as T0, T16, T17, T19 and T25, advance with no check.
                Case Else
                    Skok(StojiNaTB)
            End Select

            '                                      IZADJI
        Case Keys.Escape
            Select Case ImePolja
                Case "T1"       'ako u telu stampa je pritisnut izadji
                    Me.Close()

                Case "T20"
                    ' Outside edit mode going back from T20 is refused with a message; in edit
                    ' mode it steps back.
                    If vbooIspravka = False Then
                        MsgBox("Nema nazad", vbOKOnly + vbInformation, "Uci u ispravku")
                        Exit Sub
                    Else
                        Nazad(StojiNaTB)
                    End If
                Case Else
                    ' Escape on T3 does nothing; every other box steps back.
                    If ImePolja <> "T3" Then Nazad(StojiNaTB)
            End Select

            '                              STRELICA GORE
        Case Keys.Prior
            ' vbooPostoji is set True by CitajPromene only when rows were read, so indexes 0 and
            ' BrojRedova - 1 used by these keys point at existing rows.
            If Not vbooPostoji Then Exit Sub
            If TekuciRed - 1 < 0 Then Exit Sub
            TekuciRed = TekuciRed - 1
            Red1 = myTable1.Rows(TekuciRed)    'Kursor na jedan Red UP
            ' KontoStari always holds the Konto of the row on screen.
            KontoStari = Red1("Konto")
            PrikaziZapis(0)
            T1_Enter(StojiNaTB, e)

            '                          STRELICA DOLE
        Case Keys.Next
            If Not vbooPostoji Then Exit Sub
            If TekuciRed + 1 >= BrojRedova Then Exit Sub
            TekuciRed = TekuciRed + 1
            Red1 = myTable1.Rows(TekuciRed)
            KontoStari = Red1("Konto")

            If vbooIspravka = False Then
                If TekuciRed >= BrojRedova Then
                    BrisiFormu(21)
                    vintIndexTB.Enabled = False
                    IdiNaTxt.Enabled = True
                    IdiNaTxt.Focus()
                    Exit Sub
                End If
            End If

            PrikaziZapis(0)
            T1_Enter(StojiNaTB, e)

            '                            HOME 
        Case Keys.Home
            If Not vbooPostoji Then Exit Sub
            If TekuciRed < 0 Then Exit Sub
            TekuciRed = 0
            Red1 = myTable1.Rows(TekuciRed)
            KontoStari = Red1("Konto")
            If TekuciRed >= BrojRedova Then Exit Sub
            PrikaziZapis(0)
            T1_Enter(StojiNaTB, e)

            '                                    END 
        Case Keys.End
            If Not vbooPostoji Then Exit Sub
            If TekuciRed < 0 Then Exit Sub
            TekuciRed = BrojRedova - 1
            Red1 = myTable1.Rows(TekuciRed)
            KontoStari = Red1("Konto")
            If TekuciRed >= BrojRedova Then Exit Sub
            PrikaziZapis(0)
            T1_Enter(StojiNaTB, e)

            '                            F1
        Case Keys.F1
            Select Case ImePolja
                Case "T1" To PosTex
                Case Else
            End Select

            '                         F2
        Case Keys.F2
            ' The current box is remembered before TRAZI; F5, F6 and F8 later focus vintIndexTB,
            ' so it must already hold a box.
            vintIndexTB = StojiNaTB
            TRAZI(e)

            '                        F5
        Case Keys.F5
            ' PrikaziZapis gets 0 during navigation and 1 when CitajPromene first shows a
            ' document.
            Unos()
            vintIndexTB.Focus()

            '                       F6
        Case Keys.F6
            Ispravka()
            vintIndexTB.Focus()

            '                         F8
        Case Keys.F8
            ' Opens the lookup dialog for the field's kind of code; T10 and T15 share the partner
            ' dialog, and focus returns to the remembered box afterwards.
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

            '                            F10
        Case Keys.F10
            MsgBox("Taster F10 za sada nema funkciju !", vbOKOnly + vbInformation, "Obavestenje")

            '                          F11
        Case Keys.F11
            ' Deletion runs only while a loaded document exists; otherwise a message is shown.
            If vbooPostoji Then
                BrisiZapis()
            Else
                MsgBox("DOKUMENAT ne postoji!", vbOKOnly + vbInformation, "Brisanje STAVKI")
            End If
            '                                F12
        Case Keys.F12
            Select Case ImePolja
                Case "T1" To PosTex

                Case Else
            End Select

    End Select
End Sub
    ''' <summary>
    ''' Loads the rows of the document given by firm, T1 and T2, ordered by RB, into myTable1 and
    ''' sets the state that navigation and the T2 handler rely on.
    ''' </summary>
    Private Sub CitajPromene()
        gSQL = "SELECT * FROM RobAvans WHERE Firma =" & vlngSIFRA_FIRME & " AND Magacin =" & CInt(Val(T1.Text)) & " AND BrojDokumenta =" & CInt(Val(T2.Text)) & " ORDER BY RB"
        CitajTabelu1(myTable1, gSQL, " ")
        ' BrojRedovaW1 is filled by CitajTabelu1; starting on the last row means the newest line
        ' is shown first.
        BrojRedova = BrojRedovaW1
        TekuciRed = BrojRedova - 1

        ' With no rows, Parametri runs and the flag stays False, so the T2 handler continues to
        ' entry.
        If BrojRedova < 1 Then
            Parametri()
            vbooPostoji = False
            Exit Sub
        Else
            vbooPostoji = True
            ' A found document whose number equals PredlozenBroj is refused: T2 is disabled, focus
            ' goes back to T1 and nothing is displayed.
            If Val(T2.Text) = PredlozenBroj Then
                MsgBox("Ovaj broj dokumenta je vec neko zauzeo  !", vbOKOnly + vbInformation, "Obavestenje")
                T2.Enabled = False
                T1.Enabled = True
                T1.Focus()
                Exit Sub

            End If
        End If

        Red1 = myTable1.Rows(TekuciRed)    'zadnji Red 
        KontoStari = Red1("Konto")

        Me.cmdNov.Enabled = True
        Me.cmdIspravka.Enabled = True
        Me.cmdStampa.Enabled = True

        NovToolStripMenuItem.Enabled = True
        IspraviDokumentToolStripMenuItem.Enabled = True
        StampajDokumentToolStripMenuItem.Enabled = True

        ' Buttons for new, edit and print are enabled while deleting a single line is disabled
        ' until something else enables it.
        BrisiStavkuToolStripMenuItem.Enabled = False

        PrikaziZapis(1)
        ' The number box is locked and focus moves to IdiNaTxt, so the loaded document cannot be
        ' switched by retyping T2.
        StojiNaTB.Enabled = False
        IdiNaTxt.Enabled = True
        IdiNaTxt.Focus()


    End Sub

End Class
