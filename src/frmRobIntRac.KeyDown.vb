' Handles keyboard input for the form's entry fields T1 to T16, and reads, shows and writes the
' rows of the RobIRac table for one firm, Magacin and document number. Enter checks the current
' field, runs its lookup and calls Skok to move on. Escape calls Nazad to step back. Page Up, Page
' Down, Home and End browse the rows loaded into myTable1, and the function keys run searches,
' dialogs, mode changes and deletion. CitajPromene loads the rows and PrikaziZapis copies Red1
' into the fields. UPISI saves the item. All three share module state: TekuciRed, BrojRedova,
' Red1, vbooPostoji, vbooIspravka and Proknjizen.
Option Strict Off
Option Explicit On

Imports System.Data.SqlClient
Imports Microsoft.Office.Interop

Partial Public Class frmRobIntRac
    Inherits System.Windows.Forms.Form
	
    Private Sub T1_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles T1.KeyDown, T2.KeyDown, T3.KeyDown, T4.KeyDown, T5.KeyDown, T6.KeyDown, T7.KeyDown, T8.KeyDown, T9.KeyDown, T10.KeyDown, T11.KeyDown, T12.KeyDown, T13.KeyDown, T14.KeyDown, T15.KeyDown, T16.KeyDown
		' StojiNaTB and ImePolja hold the field that raised the key, and the helpers called below
		' depend on them, so they must be set before any branch runs.
		StojiNaTB = eventSender
		
		ImePolja = StojiNaTB.Name
		
		Dim KeyCode As System.Windows.Forms.Keys = eventArgs.KeyCode
		
		If KeyCode = System.Windows.Forms.Keys.Enter Then
			Select Case ImePolja
				Case "T1"
					' Unless Val(T1.Text) equals vlngSIFRA_RAC, the key is ignored. Magacin is
					' then taken from T1 only if MagCit sets booPostoji_cit.
					If Val(StojiNaTB.Text) <> vlngSIFRA_RAC Then Exit Sub
					strSifra_cit = StojiNaTB.Text
					MagCit()
					Konto = Konto_mag
					lbl2.Text = strNaziv_cit
					If booPostoji_cit = True Then
						Magacin = CInt(StojiNaTB.Text)
						Skok(StojiNaTB)
					Else
						StojiNaTB.Focus()
					End If
					Najveca(vTabela, Magacin)
					' Focus is moved to T2 by hand through T1_Enter, so it goes to T2 even when
					' the lookup failed and focus went back to T1.
					StojiNaTB = T2
					T1_Enter(StojiNaTB, eventArgs)
					
				Case "T2"
					If Not IsNumeric(Val(T1.Text)) Then Exit Sub
					' CitajPromene sets vbooPostoji to True when rows exist and then moves focus
					' to IdiNaTxt itself. Skok runs only for an unused document number, which
					' starts a new document.
					vbooPostoji = False
					If Val(StojiNaTB.Text) > 0 Then
						CitajPromene()
						cmdNov.Enabled = True
						If vbooPostoji = False Then
							Skok(StojiNaTB)
						End If
					Else
						StojiNaTB.Text = ""
					End If
					
				Case "T3"
					' In entry mode the date fields default to today. The year field gets the
					' years since 2000, so 2000+n shows as n. In Ispravka mode the loaded values
					' are kept.
					If Not (vbooIspravka) Then
						'DATUM KALKULACIJE
						T4.Text = CStr(Today.Day)
						T5.Text = CStr(Today.Month)
						T6.Text = CStr(Today.Year - 2000)
					End If
					Skok(StojiNaTB)
					
				Case "T4"
					If Val(StojiNaTB.Text) < 1 Or Val(StojiNaTB.Text) > 31 Then
						Exit Sub
					Else
						Skok(StojiNaTB)
					End If
				Case "T5"
					If Val(StojiNaTB.Text) < 1 Or Val(StojiNaTB.Text) > 12 Then
						Exit Sub
					Else
						Skok(StojiNaTB)
					End If
				Case "T6"
					' The date is built as month/day/year, for example "3/7/24". It is rejected if
					' IsDate fails or if it falls after today.
					DatKal1 = T5.Text & "/" & T4.Text & "/" & T6.Text
					
					If Not IsDate(DatKal1) Then
						Exit Sub
					End If
					
					If DateValue(DatKal1) > Today Then
						Exit Sub
					End If
					
					T9.Text = CStr(Val(T5.Text))
					If vNalog = 1 Then
						If Val(T5.Text) < 10 Then T5.Text = "0" & CStr(Val(T5.Text))
						' When vNalog is 1, T9 gets the week number (weeks start on Sunday, the
						' week holding January 1 is week 1) followed by the month padded to two
						' digits. Week 10 of month 3 gives "1003".
						T9.Text = CStr(DatePart("ww", DateValue(DatKal1), vbSunday, vbFirstJan1)) & T5.Text
					ElseIf vNalog = 2 Then 
						T9.Text = CStr(vBrojNalogaPrethodnogDokumenta)
					End If
					Skok(StojiNaTB)
					
				Case "T7"
					If Val(StojiNaTB.Text) = 0 Then Exit Sub
					strSifra_cit = StojiNaTB.Text
					VpCit()
					lbl1.Text = strNaziv_cit
					If booPostoji_cit = False Then
						Exit Sub
					End If
					Skok(StojiNaTB)
					
				Case "T8"
					If Val(StojiNaTB.Text) = 0 Then Exit Sub
					strSifra_cit = StojiNaTB.Text
					VdCit()
					lbl4.Text = strNaziv_cit
					If booPostoji_cit = False Then
						Exit Sub
					End If
					Skok(StojiNaTB)
					
				Case "T9"
					If Val(StojiNaTB.Text) = 0 Then Exit Sub
					Skok(StojiNaTB)
				Case "T10"
					If Val(StojiNaTB.Text) = 0 Then Exit Sub
					' Each lookup follows the same pattern: set strSifra_cit, call the matching
					' *Cit routine, then read strNaziv_cit and booPostoji_cit.
					strSifra_cit = StojiNaTB.Text
					MagCit()
					lbl5.Text = strNaziv_cit
					' If vIndikator is above 10 it is used as Konto_mag1. For example, 15 gives
					' "15". Otherwise Konto_mag is used.
					If vIndikator > 10 Then
						Konto_mag1 = CStr(vIndikator)
					Else
						Konto_mag1 = Konto_mag
					End If
					If booPostoji_cit = True Then
						Skok(StojiNaTB)
					End If
				Case "T11"
					If Len(StojiNaTB.Text) < 1 Then Exit Sub
					strSifra_cit = StojiNaTB.Text
					KontoCit()
					lbl3.Text = strNaziv_cit
					If booPostoji_cit = True Then
						Skok(StojiNaTB)
					End If
				Case "T12"
					If Len(StojiNaTB.Text) = 0 Then Exit Sub
					' The article code is upper-cased before lookup, so the code as shown and as
					' searched match.
					StojiNaTB.Text = UCase(StojiNaTB.Text)
					strSifra_cit = StojiNaTB.Text
					ArtCit()
					lbl9.Text = strNaziv_cit
					lbl10.Text = vstrJm
					lbl7.Text = CStr(vintTb)
					
					If booPostoji_cit = True Then
						Skok(StojiNaTB)
						strSifra_cit = CStr(vintTb)
						TbCit()
						lbl8.Text = CStr(Zpp)
						
						' MPCENAstara is reset before CitCenuM so a price from an earlier article
						' cannot carry over. The value shown in T16 becomes the reference that the
						' T16 branch compares against.
						MPCENAstara = 0
						CitCenuM()
						T16.Text = CStr(MPCENAstara)
						
						PaziMag = CLng(Val(T1.Text))
						CitCenu()
					End If
				Case "T13"
					If Val(StojiNaTB.Text) = 0 Then Exit Sub
					Izgled(StojiNaTB.Name, 3)
					Skok(StojiNaTB)
				Case "T14"
					If Val(StojiNaTB.Text) = 0 Then Exit Sub
					Izgled(StojiNaTB.Name, 2)
					Skok(StojiNaTB)
				Case "T15"
					Racun()
					Izgled(StojiNaTB.Name, 2)
					Skok(StojiNaTB)
				Case "T16"
					If Val(T16.Text) = 0 Then Exit Sub
					Provera()
					Izgled(StojiNaTB.Name, 3)
					
					' A changed price asks for confirmation only when a stored price was found.
					' For example, stored 120 and typed 125 prompts the user, and Cancel returns
					' to T16 without saving. A stored price of 0 never prompts.
					If MPCENAstara <> 0 Then
						If Val(T16.Text) <> MPCENAstara Then
							If MsgBox("Nova MP Cena", MsgBoxStyle.OkCancel, "PROVERITE !") = MsgBoxResult.Cancel Then
								T1_Enter(T16, Nothing)
								Exit Sub
							End If
						End If
					End If
					UPISI()
				Case Else
					Skok(StojiNaTB)
			End Select
			
		ElseIf KeyCode = System.Windows.Forms.Keys.Escape Then 
			Select Case ImePolja
				Case "T1"
					' On T1, Escape closes the form. In Ispravka mode it also closes from T2. On
					' T3 it does nothing. On T11 it is refused in entry mode. Every other field
					' steps back through Nazad.
					Me.Close()
				Case "T2"
					If vbooIspravka = True Then
						Me.Close()
					Else
						Nazad(StojiNaTB)
					End If
				Case "T11"
					If Not vbooIspravka Then
						MsgBox("Nema nazad", vbInformation, "Uci u ispravku")
						Exit Sub
					End If
					Nazad(StojiNaTB)
				Case Else
					If ImePolja <> "T3" Then
						Nazad(StojiNaTB)
					End If
			End Select
			
		ElseIf KeyCode = System.Windows.Forms.Keys.Prior Then 
			' Paging works only after CitajPromene has loaded rows and set vbooPostoji. Each move
			' sets TekuciRed, Red1 and KontoStari before PrikaziZapis shows the row.
			If Not vbooPostoji Then Exit Sub
			If TekuciRed - 1 < 0 Then Exit Sub
			TekuciRed = TekuciRed - 1
			
			Red1 = myTable1.Rows(TekuciRed)
			KontoStari = CStr(Red1.Item("Konto"))
			
			PrikaziZapis()
			
			T1_Enter(StojiNaTB, eventArgs)
			
		ElseIf KeyCode = System.Windows.Forms.Keys.Next Then 
			If Not vbooPostoji Then Exit Sub
			If TekuciRed + 1 >= BrojRedova Then Exit Sub
			TekuciRed = TekuciRed + 1
			
			Red1 = myTable1.Rows(TekuciRed)
			KontoStari = CStr(Red1.Item("Konto"))
			
			If Not vbooIspravka Then
				If TekuciRed >= BrojRedova Then
					BrisiFormu(12)
					
					vintIndexTB.Enabled = False
					IdiNaTxt.Enabled = True
					IdiNaTxt.Focus()
					Exit Sub
				End If
			End If
			
			PrikaziZapis()

			T1_Enter(StojiNaTB, eventArgs)
			
		ElseIf KeyCode = System.Windows.Forms.Keys.Home Then 
			If Not vbooPostoji Then Exit Sub
			If TekuciRed < 0 Then Exit Sub
			TekuciRed = 0
			
			Red1 = myTable1.Rows(TekuciRed)
			KontoStari = CStr(Red1.Item("Konto"))
			
			If TekuciRed >= BrojRedova Then Exit Sub

			PrikaziZapis()


			T1_Enter(StojiNaTB, eventArgs)
		ElseIf KeyCode = System.Windows.Forms.Keys.End Then 
			If Not vbooPostoji Then Exit Sub
			If TekuciRed < 0 Then Exit Sub
			TekuciRed = BrojRedova - 1
			
			Red1 = myTable1.Rows(TekuciRed)
			KontoStari = CStr(Red1.Item("Konto"))

			If TekuciRed >= BrojRedova Then Exit Sub

			PrikaziZapis()


			T1_Enter(StojiNaTB, eventArgs)
		ElseIf KeyCode = System.Windows.Forms.Keys.F1 Then 
			Select Case ImePolja
				Case "T12"
					' Only T12 runs the article search, passing "A" and the konto in T11. Whatever
					' is left in IzabranaSifra is then copied into the current field.
					vintIndexTB = StojiNaTB
					TRAZI1(eventArgs, "A", T11.Text)
			End Select
			If Len(IzabranaSifra) > 0 Then
				StojiNaTB.Text = IzabranaSifra
			End If
			T1_Enter(StojiNaTB, eventArgs)
			
		ElseIf KeyCode = System.Windows.Forms.Keys.F2 Then 
			vintIndexTB = StojiNaTB
			TRAZI(eventArgs)
			
		ElseIf KeyCode = System.Windows.Forms.Keys.F5 Then 
			Unos()
			vintIndexTB.Focus()
			
		ElseIf KeyCode = System.Windows.Forms.Keys.F6 Then 
			Ispravka()
			vintIndexTB.Focus()
			
		ElseIf KeyCode = System.Windows.Forms.Keys.F8 Then 
			
			' vintIndexTB is set before the dialog opens so that focus returns to the calling
			' field when the dialog closes.
			vintIndexTB = StojiNaTB
			
			Select Case ImePolja
				Case "T1"
					frmMatRac.ShowDialog()
				Case "T7"
					frmMatVp.ShowDialog()
				Case "T8"
					frmMatVd.ShowDialog()
				Case "T10"
					frmMatRac.ShowDialog()
				Case "T11"
					frmMatKonto.ShowDialog()
				Case "T12"
					frmMatArtikla.ShowDialog()
			End Select
			vintIndexTB.Focus()
			
		ElseIf KeyCode = System.Windows.Forms.Keys.F10 Then 
			MsgBox("Taster F10 za sada nema funkciju !", vbInformation, "Obavestenje")
			
		ElseIf KeyCode = System.Windows.Forms.Keys.F11 Then 
			' Deletion runs only when rows were loaded for the current document.
			If vbooPostoji Then
				BrisiZapis()
			Else
				MsgBox("KOMITENT ne postoji!", MsgBoxStyle.Information, "Brisanje komitenta")
			End If
			
		ElseIf KeyCode = System.Windows.Forms.Keys.F12 Then 
			Select Case ImePolja
				Case "T1" To PosTex
				Case Else
			End Select
		End If
	End Sub

    Private Sub CitajPromene()
        ' Firm, Magacin and document number pass through Val and CInt, so the query gets numbers.
        ' Rows come back ordered by RB and TekuciRed starts at the last one.
        gSQL = "SELECT * FROM RobIRac WHERE Firma =" & vlngSIFRA_FIRME & " AND Magacin =" & CInt(Val(T1.Text)) & " AND BrojDokumenta =" & CInt(Val(T2.Text)) & " ORDER BY RB"

        Call CitajTabelu1(myTable1, gSQL, " ")

        BrojRedova = BrojRedovaW1

        TekuciRed = BrojRedova - 1

        'AKO REKORD NE POSTOJI
        If BrojRedova < 1 Then
            ' No rows means a new document: Parametri runs and vbooPostoji stays False.
            Call Parametri()
            vbooPostoji = False
        Else
            vbooPostoji = True

            ' Rows were found even though the user entered PredlozenBroj, so the number is already
            ' taken. T2 is disabled and the user is sent back to T1.
            If Val(T2.Text) = PredlozenBroj Then
                MsgBox("Ovaj broj dokumenta je vec neko zauzeo  !", MsgBoxStyle.Information, "Obavestenje")
                T2.Enabled = False
                T1.Enabled = True
                T1.Focus()
                Exit Sub
            End If

            'AKO REKORD POSTOJI UCITAVA POSLEDNJI
            Red1 = myTable1.Rows(TekuciRed)
            KontoStari = CStr(Red1.Item("Konto"))

            cmdNov.Enabled = True
            cmdIspravka.Enabled = True
            cmdStampa.Enabled = True

            ' The argument 1 shows only the header fields of the last row and clears the item
            ' fields, ready for a new item.
            PrikaziZapis(1)

            StojiNaTB.Enabled = False

            IdiNaTxt.Enabled = True
            IdiNaTxt.Focus()
        End If
    End Sub

    Private Sub PrikaziZapis(Optional ByVal q As Int32 = 0)

        If Not vbooPostoji Then Exit Sub
        Try
            With Red1

                ' Proknjizen is read first because UPISI refuses to save while it is set.
                Proknjizen = .Item("Proknjizen")

                ' In Ispravka mode the header fields stay as the user edited them, and only the
                ' item fields are refreshed from Red1.
                If Not vbooIspravka Then
                    'DATUM KALKULACIJE
                    danmesgod(.Item("DatDokumenta"), dd, mm, gg)
                    DatKal1 = CStr(.Item("DatDokumenta"))
                    T4.Text = dd
                    T5.Text = mm
                    T6.Text = gg

                    T3.Text = .Item("BrojDokDrugi").ToString
                    T8.Text = CStr(.Item("Vd"))
                    strSifra_cit = T8.Text
                    VdCit()
                    lbl4.Text = strNaziv_cit

                    T9.Text = CStr(.Item("Nalog"))

                    T7.Text = CStr(.Item("Vp"))
                    strSifra_cit = T7.Text
                    VpCit()
                    lbl1.Text = strNaziv_cit


                    T10.Text = CStr(.Item("Prodavnica"))
                    strSifra_cit = T10.Text
                    MagCit()
                    If vIndikator > 10 Then
                        Konto_mag1 = CStr(vIndikator)
                    Else
                        Konto_mag1 = Konto_mag
                    End If
                    lbl5.Text = strNaziv_cit

                    T11.Text = CStr(.Item("Konto"))
                End If

                ' When q is 0, the item fields are filled and each code is looked up again. Any
                ' other q clears them.
                If q = 0 Then

                    T11.Text = CStr(.Item("Konto"))
                    strIndikator_cit = ""
                    strSifra_cit = T11.Text
                    KontoCit()
                    lbl3.Text = strNaziv_cit

                    T12.Text = CStr(.Item("SifArtikla"))
                    strSifra_cit = T12.Text
                    ArtCit()
                    lbl9.Text = strNaziv_cit
                    lbl10.Text = vstrJm
                    lbl7.Text = CStr(vintTb)
                    If booPostoji_cit = True Then
                        strSifra_cit = CStr(vintTb)
                        TbCit()
                        lbl8.Text = CStr(Zpp)
                        PaziMag = CLng(Val(T1.Text))
                        CitCenu()
                    End If

                    T13.Text = CStr(.Item("Kolicina"))
                    Izgled(T13.Name, 3)

                    T14.Text = CStr(.Item("VpCena"))
                    Izgled(T14.Name, 2)


                    T15.Text = CStr(.Item("Marza"))
                    Izgled(T15.Name, 2)

                    T16.Text = CStr(.Item("MpCena"))
                    Izgled(T16.Name, 2)
                Else
                    T12.Text = ""
                    T13.Text = ""
                    T14.Text = ""
                    T15.Text = ""
                    T16.Text = ""
                    lbl12.Text = ""
                End If
            End With

        Catch ex As Exception
            ' Any error reading the row shows the message and closes the form.
            vIspravkaGrid = False
            MessageBox.Show(ex.Message, "GRESKA", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button3)
            Me.Close()
        Finally
        End Try

        ' LabelRK and NalogGrid are refreshed even when q is 1.
        LabelRK.Text = CStr(BrojRedova)
        Call NalogGrid()
    End Sub

    Private Sub UPISI()
        ' A row with Proknjizen set cannot be saved, and focus goes back to vintIndexTB.
        If Proknjizen Then MessageBox.Show("Ovaj dokument je proknjizen u glavnoj knjizi, ne mozete ga menjati!", "UPOZORENJE", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button3) : vintIndexTB.Focus() : Exit Sub
        ' Ispravka mode needs a loaded document. Without one, the user is told to switch mode with
        ' F5 or F6.
        If vbooIspravka And Not vbooPostoji Then MsgBox("Promenite MOD F5/F6 !", MsgBoxStyle.Information, "Upisivanje stavke") : Exit Sub

        Call UpisiZapis()

        PosTxt.Enabled = False

        IdiNaTxt.Enabled = True
        IdiNaTxt.Focus()

        ' In entry mode the item fields and labels are cleared after saving, so the next item
        ' starts empty. In Ispravka mode they stay on screen.
        If Not vbooIspravka Then
            Call BrisiFormu(12)

            lbl9.Text = ""
            lbl10.Text = ""
            lbl11.Text = ""
            lbl12.Text = ""
        End If
    End Sub

End Class
