' Handles the keyboard for a stock document entry form: one KeyDown handler is shared by text
' boxes T1–T21 and branches on the key and on the name of the field that has focus. Enter checks
' the field, looks codes up through shared fields (code in strSifra_cit, name and found flag back
' in strNaziv_cit and booPostoji_cit), fills the matching label and moves on with Skok. Escape
' steps back with Nazad. The navigation keys and F11 act only after CitajPromene, run by Enter in
' T2, has loaded the document's rows into myTable1 and set vbooPostoji, TekuciRed and BrojRedova.
Option Strict Off
Option Explicit On
Partial Public Class frmRobOstaloM
	Inherits System.Windows.Forms.Form
	
    Private Sub T1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles T1.KeyDown, T18.KeyDown, T9.KeyDown, T17.KeyDown, T10.KeyDown, T11.KeyDown, T12.KeyDown, T13.KeyDown, T14.KeyDown, T15.KeyDown, T16.KeyDown, T2.KeyDown, T3.KeyDown, T4.KeyDown, T5.KeyDown, T6.KeyDown, T7.KeyDown, T8.KeyDown, T20.KeyDown, T19.KeyDown, T21.KeyDown
        ' StojiNaTB and ImePolja hold the current field, so the shared routines called below know
        ' which box to act on.
        StojiNaTB = sender
        ImePolja = StojiNaTB.Name
        Select Case e.KeyCode
            Case System.Windows.Forms.Keys.Enter
                Select Case ImePolja
                    Case "T1"
                        ' The warehouse is accepted only if it equals vlngSIFRA_RAC; for any other
                        ' value the key is ignored and focus stays.
                        If Val(StojiNaTB.Text) <> vlngSIFRA_RAC Then Exit Sub
                        strSifra_cit = StojiNaTB.Text : MagCit()
                        Konto = Konto_mag
                        lbl2.Text = strNaziv_cit
                        ' Magacin is set only when the lookup found the code; otherwise focus
                        ' stays on T1 for a new entry.
                        If booPostoji_cit Then Magacin = StojiNaTB.Text : Skok(StojiNaTB) Else StojiNaTB.Focus()
                        Najveca(vTabela, Magacin)
                        ' After a successful lookup, T1_Enter runs for T2, the next field; on
                        ' failure it runs again for T1.
                        If booPostoji_cit Then StojiNaTB = T2
                        Call T1_Enter(StojiNaTB, e)
                    Case "T2"
                        If Not IsNumeric(Val(T1.Text)) Then Exit Sub
                        ' vbooPostoji is reset so it reflects only this lookup; CitajPromene sets
                        ' it again when the document has rows.
                        vbooPostoji = False
                        If Val(StojiNaTB.Text) > 0 Then
                            CitajPromene() : cmdNov.Enabled = True
                            ' For an existing document CitajPromene has already moved focus, so
                            ' Skok runs only for a new one; a blank or zero number clears the
                            ' field.
                            If Not vbooPostoji Then Skok(StojiNaTB)
                        Else
                            StojiNaTB.Text = ""
                        End If
                    Case "T3"
                        ' Today's date fills in only outside correction mode, so an edited
                        ' document keeps its date; the year is cut to two digits, e.g. 2024 gives
                        ' 24.
                        If Not vbooIspravka Then
                            T4.Text = Today.Day
                            T5.Text = Today.Month
                            T6.Text = Today.Year - 2000
                        End If
                        Skok(StojiNaTB)
                    Case "T4"
                        ' Day and month are only range-checked here; whether the full date exists
                        ' is checked at T6.
                        If Val(StojiNaTB.Text) < 1 Or Val(StojiNaTB.Text) > 31 Then Exit Sub
                        Skok(StojiNaTB)
                    Case "T5"
                        If Val(StojiNaTB.Text) < 1 Or Val(StojiNaTB.Text) > 12 Then Exit Sub
                        Skok(StojiNaTB)
                    Case "T6"
                        ' The string is built month first, e.g. "3/5/24", and IsDate reads it with
                        ' the current culture; any date later than today is rejected.
                        DatKal1 = T5.Text & "/" & T4.Text & "/" & T6.Text
                        If Not IsDate(DatKal1) Then Exit Sub
                        If DateValue(DatKal1) > Today Then Exit Sub
                        T9.Text = Val(T5.Text)
                        If vNalog = 1 Then
                            ' The month is padded to two digits so it can serve as a fixed-width
                            ' suffix.
                            If Val(T5.Text) < 10 Then T5.Text = "0" & Val(T5.Text)
                            ' For vNalog 1 the number is the week (weeks start on Sunday, week 1
                            ' holds 1 January) followed by the month: 5 March 2024 is in week 10,
                            ' giving "1003".
                            T9.Text = DatePart("ww", DateValue(DatKal1), FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1) & T5.Text
                        ElseIf vNalog = 2 Then
                            T9.Text = vBrojNalogaPrethodnogDokumenta
                        End If
                        Skok(StojiNaTB)
                    Case "T7"
                        ' Val(...) = Nothing compares with 0, so a blank or zero code blocks the
                        ' move.
                        If Val(StojiNaTB.Text) = Nothing Then Exit Sub
                        strSifra_cit = StojiNaTB.Text : VpCit()
                        lbl1.Text = strNaziv_cit
                        If Not booPostoji_cit Then Exit Sub
                        Skok(StojiNaTB)
                    Case "T8"
                        If Val(StojiNaTB.Text) = Nothing Then Exit Sub
                        strSifra_cit = StojiNaTB.Text : VdCit()
                        lbl4.Text = strNaziv_cit
                        If Not booPostoji_cit Then Exit Sub
                        Skok(StojiNaTB)
                    Case "T9"
                        If Val(StojiNaTB.Text) = Nothing Then Exit Sub
                        Skok(StojiNaTB)
                    Case "T10"
                        ' The partner code is optional: blank or zero skips the lookup, but a
                        ' nonzero code must exist before moving on.
                        If Val(StojiNaTB.Text) <> Nothing Then
                            strSifra_cit = StojiNaTB.Text : KomitentCit()
                            lbl5.Text = strNaziv_cit
                            If booPostoji_cit Then Skok(StojiNaTB)
                        Else
                            Skok(StojiNaTB)
                        End If
                    Case "T12"
                        If Len(StojiNaTB.Text) < 1 Then Exit Sub
                        strSifra_cit = StojiNaTB.Text : KontoCit()
                        lbl3.Text = strNaziv_cit
                        If booPostoji_cit Then Skok(StojiNaTB)
                    Case "T13"
                        If Len(StojiNaTB.Text) = Nothing Then Exit Sub
                        ' The article code is uppercased before the lookup, so it is looked up and
                        ' shown in capitals whatever the user typed.
                        StojiNaTB.Text = UCase(StojiNaTB.Text)
                        strSifra_cit = StojiNaTB.Text : ArtCit()
                        lbl9.Text = strNaziv_cit : lbl10.Text = vstrJm
                        ' Only when the article exists are TbCit and CitCenu run, with PaziMag set
                        ' to the warehouse in T1 first.
                        If booPostoji_cit Then strSifra_cit = vintTb : TbCit() : Skok(StojiNaTB) : PaziMag = Val(T1.Text) : CitCenu()
                    Case "T14"
                        UlazStariUm = 0 : IzlazStariUm = 0
                        ' In correction mode the row's old entry and issue quantities are taken
                        ' out of the stock checks, so the row is not counted twice.
                        If vbooIspravka Then UlazStariUm = UlazStari : IzlazStariUm = IzlazStari
                        If Val(StojiNaTB.Text) <> 0 Then
                            ' A new entry is refused if stock would go below zero: stock 10, old
                            ' entry 15, new entry 2 gives -3, so T1_Enter runs again on the same
                            ' field.
                            If vStanje + Val(StojiNaTB.Text) - UlazStariUm < 0 Then Call T1_Enter(StojiNaTB, e) : Exit Sub
                            Izgled(StojiNaTB.Name, 3) : Skok(StojiNaTB)
                        Else
                            Skok(StojiNaTB)
                        End If
                    Case "T15"
                        ' A row holds either an entry or an issue, so a nonzero entry in T14
                        ' clears the issue field.
                        If Val(T14.Text) <> Nothing Then T15.Text = ""
                        If Val(StojiNaTB.Text) <> 0 Then
                            ' An issue is refused if it would overdraw stock: stock 5, old issue
                            ' 2, new issue 8 gives -1.
                            If vStanje - Val(StojiNaTB.Text) + IzlazStariUm < 0 Then Call T1_Enter(StojiNaTB, e) : Exit Sub
                            Izgled(StojiNaTB.Name, 3) : Skok(StojiNaTB)
                        Else
                            Skok(StojiNaTB)
                        End If
                    Case "T16"
                        Izgled(StojiNaTB.Name, 4)
                        ' Values are quantity times price to two decimals, e.g. 3 × 2.5 gives 7.50
                        ' in T17.
                        T18.Text = Format(Val(T15.Text) * Val(T16.Text), "0.00")
                        T17.Text = Format(Val(T14.Text) * Val(T16.Text), "0.00")
                        Skok(StojiNaTB)
                    Case "T17"                       'Ulaz Vred
                        Izgled(StojiNaTB.Name, 2) : Skok(StojiNaTB)
                        ' Here the price is worked back from the entry value, e.g. 10 / 4 gives
                        ' 2.5000; a zero quantity leaves the price as it is.
                        If Val(T14.Text) <> 0 Then T16.Text = Format(Val(T17.Text) / Val(T14.Text), "0.0000")
                    Case "T18"                       'Izlaz Vred
                        If Val(T17.Text) <> Nothing Then T18.Text = ""
                        ' Same back-calculation from the issue value, done only after T18 has been
                        ' cleared if an entry value exists.
                        If Val(T15.Text) <> Nothing Then T16.Text = Format(Val(T18.Text) / Val(T15.Text), "0.0000")
                        Izgled(StojiNaTB.Name, 2) : Skok(StojiNaTB)
                    Case "T20"
                        StojiNaTB.Text = UCase(StojiNaTB.Text)
                        strSifra_cit = StojiNaTB.Text : ArtCit()
                        LbObj.Text = strNaziv_cit
                        Skok(StojiNaTB)
                    Case "T21"
                        StojiNaTB.BackColor = System.Drawing.Color.White
                        ' T21 is the last field, so no Skok follows; UPISI takes over.
                        UPISI()
                    Case Else
                        Skok(StojiNaTB)
                End Select


            Case System.Windows.Forms.Keys.Escape
                Select Case ImePolja
                    ' Escape closes the form from T1, and from T2 only in correction mode; in T3
                    ' it does nothing.
                    Case "T1" : Me.Close()
                    Case "T2" : If vbooIspravka Then Me.Close() Else Nazad(StojiNaTB)
                    Case "T12" : If Not vbooIspravka Then MsgBox("Nema nazad", MsgBoxStyle.Information, "Uci u ispravku") Else Nazad(StojiNaTB)
                    Case Else
                        If ImePolja <> "T3" Then Nazad(StojiNaTB)
                End Select

            Case System.Windows.Forms.Keys.PageUp
                ' Row navigation works only on a loaded document; TekuciRed stays within 0 to
                ' BrojRedova - 1.
                If Not vbooPostoji Then Exit Sub
                If TekuciRed - 1 < 0 Then Exit Sub
                TekuciRed = TekuciRed - 1
                ' KontoStari keeps the row's account as read, before PrikaziZapis shows the row.
                Red1 = myTable1.Rows(TekuciRed) : KontoStari = Red1("Konto")
                PrikaziZapis(0)
                Call T1_Enter(StojiNaTB, e)

            Case System.Windows.Forms.Keys.PageDown
                If Not vbooPostoji Then Exit Sub
                If TekuciRed + 1 >= BrojRedova Then Exit Sub
                TekuciRed = TekuciRed + 1
                Red1 = myTable1.Rows(TekuciRed) : KontoStari = Red1("Konto")
                If Not vbooIspravka Then If TekuciRed >= BrojRedova Then BrisiFormu(13) : vintIndexTB.Enabled = False : IdiNaTxt.Enabled = True : IdiNaTxt.Focus() : Exit Sub
                PrikaziZapis(0)
                Call T1_Enter(StojiNaTB, e)


            Case System.Windows.Forms.Keys.Home
                If Not vbooPostoji Then Exit Sub
                If TekuciRed < 0 Then Exit Sub
                TekuciRed = 0
                Red1 = myTable1.Rows(TekuciRed) : KontoStari = Red1("Konto")
                If TekuciRed >= BrojRedova Then Exit Sub
                PrikaziZapis(0)
                Call T1_Enter(StojiNaTB, e)

            Case System.Windows.Forms.Keys.End
                If Not vbooPostoji Then Exit Sub
                If TekuciRed < 0 Then Exit Sub
                ' End jumps to the last row loaded by CitajPromene.
                TekuciRed = BrojRedova - 1
                Red1 = myTable1.Rows(TekuciRed) : KontoStari = Red1("Konto")
                If TekuciRed >= BrojRedova Then Exit Sub
                PrikaziZapis(0)
                Call T1_Enter(StojiNaTB, e)

            Case System.Windows.Forms.Keys.F1

                Select Case ImePolja
                    Case "T13"
                        ' F1 works only in the article field and passes the account in T12 to the
                        ' search.
                        vintIndexTB = StojiNaTB
                        TRAZI1(e, "A", T12.Text)
                End Select

            Case System.Windows.Forms.Keys.F2
                ' vintIndexTB remembers the field so that focus can return to it after the lookup.
                vintIndexTB = StojiNaTB
                TRAZI(e)

            Case System.Windows.Forms.Keys.F5
                Unos()
                ' After Unos or Ispravka, focus goes to whichever box vintIndexTB holds.
                vintIndexTB.Focus()

            Case System.Windows.Forms.Keys.F6
                Ispravka()
                vintIndexTB.Focus()

            Case System.Windows.Forms.Keys.F8
                ' F8 opens the code list for the field's kind of code; fields with no list open
                ' nothing.
                vintIndexTB = StojiNaTB
                Select Case ImePolja
                    Case "T1" : frmMatRac.ShowDialog()
                    Case "T7" : frmMatVp.ShowDialog()
                    Case "T8" : frmMatVd.ShowDialog()
                    Case "T10" : frmMatKomitent.ShowDialog()
                    Case "T12" : frmMatKonto.ShowDialog()
                    Case "T13" : frmMatArtikla.ShowDialog()
                    Case "T20" : frmMatArtikla.ShowDialog()
                End Select
                vintIndexTB.Focus()

            Case System.Windows.Forms.Keys.F10
                MsgBox("Taster F10 za sada nema funkciju !", MsgBoxStyle.Information, "Obavestenje")

            Case System.Windows.Forms.Keys.F11
                If vbooPostoji Then
                    ' Deleting is refused if taking back the row's entry and returning its issue
                    ' would leave negative stock: stock 4, entry 6 gives -2.
                    If vStanje - Val(T14.Text) + Val(T15.Text) >= 0 Then
                        BrisiZapis()
                    Else
                        MsgBox("NEMA NA STANJU!", MsgBoxStyle.Information, "Brisanje NEMOGUCE")
                    End If
                Else
                    MsgBox("NE POSTOJI !", MsgBoxStyle.Information, "Brisanje NEMOGUCE")
                End If

            Case System.Windows.Forms.Keys.F12
                Select Case ImePolja
                    ' ImePolja always equals StojiNaTB.Name, so F12 calls cmdKraj_Click from any
                    ' field.
                    Case StojiNaTB.Name
                        cmdKraj_Click(cmdKraj, New System.EventArgs())
                End Select

        End Select

    End Sub
	
	
	
	''' <summary>
	''' Loads all rows of the document in T2, in warehouse T1 and firm vlngSIFRA_FIRME, ordered by
	''' RB, and decides whether it is a new or existing document.
	''' </summary>
	Private Sub CitajPromene()
		
		' CInt(Val(...)) turns the field text into whole numbers, so a blank field gives 0.
		gSQL = "SELECT * FROM RobOstM WHERE Firma =" & vlngSIFRA_FIRME & " AND Magacin =" & CInt(Val(T1.Text)) & " AND BrojDokumenta =" & CInt(Val(T2.Text)) & " ORDER BY RB"
		CitajTabelu1(myTable1, gSQL, " ")
		
		' The current row starts at the last one, and with no rows it becomes -1.
		BrojRedova = BrojRedovaW1 : TekuciRed = BrojRedova - 1
        ' With no rows the document counts as new; Parametri runs and the caller's Skok moves on.
        If BrojRedova < 1 Then Parametri() : vbooPostoji = False : Exit Sub
		
        vbooPostoji = True
        ' If rows exist under the number that was proposed for a new document, that number is
        ' taken: T2 is locked and input returns to T1.
        If Val(T2.Text) = PredlozenBroj Then MsgBox("Ovaj broj dokumenta je vec neko zauzeo  !", MsgBoxStyle.Information, "Obavestenje") : T2.Enabled = False : T1.Enabled = True : T1.Focus() : Exit Sub

        Red1 = myTable1.Rows(TekuciRed) : KontoStari = Red1("Konto")
		
		
        cmdNov.Enabled = True
        cmdIspravka.Enabled = True
        cmdStampa.Enabled = True
		
		PrikaziZapis(1)
		
		' The number field is locked and focus moves to IdiNaTxt, so the T2 handler skips its own
		' Skok for existing documents.
		StojiNaTB.Enabled = False : IdiNaTxt.Enabled = True : IdiNaTxt.Focus()
		
	End Sub
	
End Class
