' Keeps the line items of one document in the in-memory table myTable1, showing the current row
' Red1 in text boxes T1 to T26 and saving edits back to it. PrikaziZapis copies a row into the
' boxes and fills labels through Mobule1 lookups, which take a code in strSifra_cit and return
' strNaziv_cit, strIndikator_cit or strMesto_cit. Racun turns quantity, price and discount into
' module-level amounts, and UpisiZapis stores the last amounts Racun left, so Racun must run
' before a save. UpisiZapis and BrisiZapis change myTable1 and then persist it through FizickiUpis
' with up to ten attempts. vbooIspravka (edit mode), vbooPostoji, Proknjizen, TekuciRed and
' BrojRedova are shared by every routine here.
Partial Public Class frmRobAvans
	Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

#End Region


	''' <summary>
	''' Does nothing unless a row exists. Header boxes are filled only outside edit mode; q = 0
	''' loads the item fields, and any other q clears them for a new item on the same header.
	''' </summary>
	Private Sub PrikaziZapis(ByVal q As Integer)
		If Not vbooPostoji Then Exit Sub
		Dim tempDatum As String
		With Red1
			' Kept so that UPISI and BrisiZapis can refuse to change a posted row.
			Proknjizen = Red1.Item("Proknjizen")

			'' zaglavlje

			If (Not vbooIspravka) Then
				tempDatum = Red1.Item("DatDokumenta")
				' danmesgod returns the parts in Mobule1.dd, mm and gg; the row value is then
				' reassigned from tempDatum and kept in DatKal1, which UpisiZapis converts back
				' with DateValue.
				Call Mobule1.danmesgod(tempDatum, Mobule1.dd, Mobule1.mm, Mobule1.gg)
				Red1.Item("DatDokumenta") = tempDatum
				DatKal1 = Red1.Item("DatDokumenta")
				T4.Text = dd
				T5.Text = mm
				T6.Text = gg

				T3.Text = Red1.Item("BrojDokDrugi").ToString

				'NEOPHODNO
				T8.Text = Red1.Item("Vd")
				' Each lookup follows the same order: set strSifra_cit, call the lookup, then read
				' the result variables before the next lookup overwrites them.
				Mobule1.strSifra_cit = T8.Text
				Mobule1.VdCit()
				lb4.Text = strNaziv_cit

				T9.Text = Red1.Item("Nalog")

				T7.Text = Red1.Item("Vp")
				Mobule1.strSifra_cit = T7.Text
				Mobule1.VpCit()
				lb1.Text = strNaziv_cit
				' The indicator from the Vp lookup is saved by UpisiZapis into the KontoA column.
				lbKontoA.Text = strIndikator_cit 'NEOPHODNO

				T10.Text = Red1.Item("SifKomitenta") 'NEOPHODNO
				Mobule1.strSifra_cit = T10.Text
				Mobule1.KomitentCit()
				lb5.Text = strNaziv_cit 'NEOPHODNO

				T11.Text = Red1.Item("BrojOtpremnice")
				tempDatum = Red1.Item("DatumOtpremnice")
				Call Mobule1.danmesgod(tempDatum, Mobule1.dd, Mobule1.mm, Mobule1.gg)
				Red1.Item("DatumOtpremnice") = tempDatum
				DatKal2 = Red1.Item("DatumOtpremnice")
				T12.Text = Mobule1.dd
				T13.Text = Mobule1.mm
				T14.Text = Mobule1.gg

				T15.Text = Red1.Item("SifraOtpreme")
				Mobule1.strSifra_cit = T15.Text
				Mobule1.KomitentCit()
				lb5.Text = strNaziv_cit 'NEOPHODNO
				' strMesto_cit comes from the same KomitentCit call made for SifraOtpreme.
				lb14.Text = strMesto_cit

				'NEOPHODNO
				T16.Text = Red1.Item("Napomena")

				'NEOPHODNO
				T17.Text = Red1.Item("NacinPlacanja")

				'NEOPHODNO
				T18.Text = Red1.Item("Dana")

				tempDatum = Red1.Item("DatumValute")
				Call Mobule1.danmesgod(tempDatum, Mobule1.dd, Mobule1.mm, Mobule1.gg)
				Red1.Item("DatumValute") = tempDatum
				DatKal3 = Red1.Item("DatumValute")
				' The due date is shown only as a label, formatted day/month/year.
				lb6.Text = Mobule1.dd & "/" & Mobule1.mm & "/" & Mobule1.gg

				T19.Text = Red1.Item("IndPor") 'NEOPHODNO
				T20.Text = Red1.Item("Konto") 'NEOPHODNO
			End If

			If q = 0 Then
				' T20 is reloaded here because in edit mode the header block above is skipped.
				T20.Text = Red1.Item("Konto") 'NEOPHODNO
				' Resetting the indicator keeps the value left by the earlier Vp lookup out of the
				' account lookup.
				Mobule1.strIndikator_cit = ""
				Mobule1.strSifra_cit = T20.Text
				Mobule1.KontoCit()
				lb3.Text = Mobule1.strNaziv_cit 'NEOPHODNO

				T21.Text = Red1.Item("SifArtikla") 'NEOPHODNO
				Mobule1.strSifra_cit = T21.Text
				Mobule1.ArtCit()
				lb9.Text = Mobule1.strNaziv_cit
				lb10.Text = Mobule1.strIndikator_cit
				T22.Text = Red1.Item("Kolicina") 'NEOPHODNO
				Call Izgled(T22.Name, 3)
				T23.Text = Red1.Item("Cena") 'NEOPHODNO
				Call Izgled(T23.Name, 2)

				'NEOPHODNO
				T24.Text = Red1.Item("Rabat")
				T25.Text = Red1.Item("Danap")
				T26.Text = Red1.Item("AvansnaS")
			Else
				' Item boxes are emptied so a new item can be typed under the same header.
				T21.Text = ""
				T22.Text = ""
				T23.Text = ""
				T24.Text = ""
				T25.Text = ""
				T26.Text = ""
			End If

		End With
		' The grid is rebound and the TekuciRed row is selected after every display.
		LabelRK.Text = BrojRedova
		NalogGrid()
	End Sub 'PrikaziZapis

	''' <summary>
	''' Example wholesale trace: quantity 10, price 12.50 gives BFV 125.00; discount 4 gives Rabat
	''' 5.00 and NFV 120.00; with pp(1) = 20 and the other rates 0, IznosP1 = 24.00 and VBP =
	''' 144.00.
	''' </summary>
	Private Sub Racun()

		' Every total is reset first, so nothing from the previous item leaks into this one.
		Taksa = 0
		NFV = 0
		BFV = 0
		Porezi = 0
		Rabat = 0
		IznosP1 = 0
		IznosP2 = 0
		IznosP3 = 0
		IznosP4 = 0
		VBP = 0
		VpCena = 0

		RadnaCena = Val(T23.Text)
		' Val returns 0 for empty or non-numeric text, so a blank quantity or price gives zero
		' amounts; Format rounds to two decimals.
		BFV = Format(Val(T22.Text) * RadnaCena, "0.00")

		'DISKONT
		Rabat = Format(BFV * Val(T24.Text) / 100, "0.00")

		'NFV
		NFV = BFV - Rabat

		'RAZLIKA MARZA U MP
		If vRacInd1 = "MP" Then
			If vstrPDV_FIRME = "NE" Then
			Else
				' Retail with a firm in the tax system takes the tax out of a tax-inclusive value:
				' 120.00 with rates totalling 20 becomes 120 / 120 * 100 = 100.00.
				NFV = Format(NFV / (100 + (pp(1) + pp(2) + pp(3) + pp(4))) * 100, "0.00")
			End If
		End If

		'Slucaj prosta kalkulacija bez PDV-a sa indikatorom poreza 00

		IznosP1 = Format(NFV * pp(1) / 100, "0.00")
		' Each tax is computed on the net value; Porezi is their sum.
		IznosP2 = Format(NFV * pp(2) / 100, "0.00")
		IznosP3 = Format(NFV * pp(3) / 100, "0.00")
		IznosP4 = Format(NFV * pp(4) / 100, "0.00")
		Porezi = IznosP1 + IznosP2 + IznosP3 + IznosP4

		' Tax is dropped entirely when T19 is 1, the firm flag is "NE" or the partner flag is
		' "OS".
		If Val(T19.Text) = 1 Or vstrPDV_FIRME = "NE" Or vstrPDV_KOMITENTA = "OS" Then
			Porezi = 0
			IznosP1 = 0
			IznosP2 = 0
			IznosP3 = 0
			IznosP4 = 0
		End If

		' For retail, the gross value is the entered amount less the discount and the net is what
		' remains after taxes. Otherwise, taxes are added on top of the discounted value.
		If vRacInd1 = "MP" Then
			' Continuing the retail example: VBP = 125.00 - 5.00 = 120.00 and, with tax 20.00, NFV
			' = 100.00.
			VBP = BFV - Rabat
			NFV = VBP - Porezi
		Else

			VBP = BFV - Rabat + Porezi
		End If

		' UpisiZapis reads this label back with Val to store BrutoVrednost.
		lb12.Text = VBP


	End Sub


	''' <summary>
	''' Save entry point: blocks posted rows, saves, moves focus to IdiNaTxt and, in entry mode,
	''' clears the item boxes.
	''' </summary>
	Private Sub UPISI()
		If Proknjizen Then
			MessageBox.Show("Ovaj dokument je proknjizen u glavnoj knjizi, ne mozete ga menjati!", "UPOZORENJE", MessageBoxButtons.OK, MessageBoxIcon.Hand, MessageBoxDefaultButton.Button3)
			vintIndexTB.Focus()
			Return
		End If

		' Edit mode with no existing row is refused.
		If vbooIspravka And vbooPostoji = 0 Then MsgBox("Promenite MOD F5/F6 !", MsgBoxStyle.Information, "Upisivanje stavke") : Exit Sub
		Call UpisiZapis()

		Mobule1.PosTxt.Enabled = False
		Mobule1.IdiNaTxt.Enabled = True
		Mobule1.IdiNaTxt.Focus()

		' BrisiFormu(21) plus the two labels reset the form for the next item outside edit mode.
		If vbooIspravka = False Then Mobule1.BrisiFormu(21) : lb9.Text = "" : lb10.Text = ""

	End Sub

	''' <summary>
	''' Writes the boxes and the amounts from Racun into Red1, adds it to myTable1 in entry mode,
	''' then persists the table.
	''' </summary>
	Private Sub UpisiZapis()
		If vbooPostoji = False Then
			' Najveca runs only for a new document whose number is still the proposed one.
			If PredlozenBroj = Val(T2.Text) Then
				Mobule1.Najveca(vTabela, Mobule1.Magacin)
			End If
		End If
		' In edit mode the previous warehouse and account are kept in PaziMag and PaziKonto before
		' the row is overwritten.
		If vbooIspravka Then PaziMag = Val(T1.Text) : KojiMag = 0 : PaziKonto = KontoStari

		' Outside edit mode a fresh row is built; in edit mode the displayed Red1 is changed in
		' place.
		If vbooIspravka = False Then Red1 = myTable1.NewRow()
		With Red1

			If vbooIspravka = False Then
				.Item("Firma") = vlngSIFRA_FIRME
				.Item("Magacin") = Val(T1.Text)
				.Item("BrojDokumenta") = Val(T2.Text)
				' NajveciRB fills NajRB, which becomes this row's RB.
				Mobule1.NajveciRB(vTabela, Mobule1.Magacin, Val(T2.Text))
				.Item("RB") = NajRB
				cmdIspravka.Enabled = True
				cmdStampa.Enabled = True
				StampajDokumentToolStripMenuItem.Enabled = True
				IspraviDokumentToolStripMenuItem.Enabled = True
			End If
			.Item("DatDokumenta") = DateValue(DatKal1)
			.Item("BrojDokDrugi") = T3.Text & " "
			.Item("Konto") = T20.Text 'NEOPHODNO
			' KontoStari now follows the saved account, so a later edit or delete uses it.
			KontoStari = Red1.Item("Konto")
			Konto = Red1.Item("Konto")
			.Item("Vd") = Val(T8.Text) 'NEOPHODNO
			.Item("Nalog") = Val(T9.Text) 'NEOPHODNO
			.Item("Vp") = Val(T7.Text) 'NEOPHODNO
			.Item("SifKomitenta") = Val(T10.Text) 'NEOPHODNO
			.Item("BrojOtpremnice") = T11.Text & ""
			.Item("DatumOtpremnice") = DateValue(DatKal2)
			.Item("SifraOtpreme") = T15.Text
			.Item("Napomena") = T16.Text & ""
			.Item("NacinPlacanja") = T17.Text & ""
			.Item("Dana") = Val(T18.Text)
			.Item("DatumValute") = DateValue(DatKal3)
			.Item("IndPor") = Val(T19.Text) 'NEOPHODNO
			.Item("Sifarnik") = vlngSifarnik
			.Item("SifArtikla") = T21.Text
			.Item("Kolicina") = CDec(T22.Text)
			.Item("Cena") = CDec(T23.Text)
			' These amounts are module fields set by the last Racun call, not recomputed here.
			.Item("VPVrednost") = BFV
			.Item("Rabat") = CDec(Val(T24.Text))
			.Item("Danap") = Val(T25.Text)
			.Item("RabatIznos") = Rabat
			.Item("NetoVrednost") = CDec(NFV)
			.Item("Tb") = Val(lb7.Text)

			.Item("SifraPoreza1") = Val(po(1))
			.Item("Por1") = Val(pp(1))
			.Item("Por1Iznos") = IznosP1
			.Item("SifraPoreza2") = po(2)
			.Item("Por2") = pp(2)
			.Item("Por2Iznos") = IznosP2
			.Item("SifraPoreza3") = po(3)
			.Item("Por3") = pp(3)
			.Item("Por3Iznos") = IznosP3
			.Item("SifraPoreza4") = po(4)
			.Item("Por4") = pp(4)
			.Item("Por4Iznos") = IznosP4

			.Item("BrutoVrednost") = CDec(Val(lb12.Text)) 'NEOPHODNO

			.Item("AvansnaS") = Val(T26.Text)

			.Item("DatumS") = Now
			.Item("Korisnik") = vstrKORISNIK
			.Item("NazivTabele") = vTabela
			.Item("KontoA") = lbKontoA.Text
			.Item("Proknjizen") = False
		End With
		If vbooIspravka = False Then
			' The new row is added once, before the retry loop, so retries never duplicate it.
			myTable1.Rows.Add(Red1)
			BrojRedova = BrojRedova + 1
			TekuciRed = TekuciRed + 1
		End If

		' FizickiUpis is called while Greska stays true; Ispravno false closes the form at once,
		' and the tenth attempt ends the loop.
		Gre = 0
		Do
			If vbooIspravka = False Then
				If vbooPostoji = False Then
					' The number is checked again on each attempt while it still equals the
					' proposed one.
					If PredlozenBroj = Val(T2.Text) Then
						Mobule1.Najveca(vTabela, Mobule1.Magacin)
						Red1.Item("BrojDokumenta") = Val(T2.Text)
					End If
				End If
			End If

			Call FizickiUpis(myTable1)

			If Not Ispravno Then Me.Close() : Exit Sub

			Gre = Gre + 1

			If Gre = 10 Then GoTo NapustiDoUpisa
		Loop While (Greska = True)
NapustiDoUpisa:

		If Gre = 10 Then
			MessageBox.Show("Ne moze upis promena", "GRESKA", MessageBoxButtons.OK, MessageBoxIcon.Hand, MessageBoxDefaultButton.Button3)
			Ispravno = False
			Me.Close()
			Exit Sub
		End If

		LabelRK.Text = BrojRedova

		' From now on the row counts as existing, which Ispravka requires.
		vbooPostoji = True
		Call NalogGrid()
	End Sub

	''' <summary>
	''' Only in edit mode with an existing row: deletes Red1, persists with the same retry loop,
	''' then shows the previous row.
	''' </summary>
	Private Sub BrisiZapis()
		If Proknjizen Then
			MessageBox.Show("Ovaj dokument je proknjizen u glavnoj knjizi, ne mozete ga menjati!", "UPOZORENJE", MessageBoxButtons.OK, MessageBoxIcon.Hand, MessageBoxDefaultButton.Button3)
			vintIndexTB.Focus()
			Return
		End If

		If vbooIspravka = True And vbooPostoji = True Then
			PaziMag = Val(T1.Text) : KojiMag = 0 : PaziKonto = KontoStari
			' Delete marks the row; the removal is persisted by FizickiUpis below.
			Red1.Delete()
			Gre = 0
			Do
				FizickiUpis(myTable1)
				If Not Ispravno Then Me.Close() : Exit Sub
				Gre = Gre + 1
				If Gre = 10 Then GoTo NapustiDoUpisa
			Loop While (Greska = True)
NapustiDoUpisa:
			If Gre = 10 Then
				MessageBox.Show("Ne moze upis promena", "GRESKA", MessageBoxButtons.OK, MessageBoxIcon.Hand, MessageBoxDefaultButton.Button3)
				Ispravno = False
				Me.Close()
				Exit Sub
			End If
			BrojRedova = BrojRedova - 1
			' When the last row is gone the form returns to entry for a new document, with the
			' document commands disabled and focus on T1.
			If BrojRedova = 0 Then
				BrisiFormu(2)
				Unos()
				cmdStampa.Enabled = False
				cmdIspravka.Enabled = False
				cmdNov.Enabled = False
				cmdIspravkaZaglavlja.Enabled = False
				StampajDokumentToolStripMenuItem.Enabled = False
				IspraviDokumentToolStripMenuItem.Enabled = False
				NovToolStripMenuItem.Enabled = False
				IspraviZaglavljeToolStripMenuItem.Enabled = False
				BrisiStavkuToolStripMenuItem.Enabled = False
				StojiNaTB.Enabled = False
				T1.Enabled = True
				T1.Focus()
				Exit Sub
			End If
			' Steps back one row, clamped at 0: deleting row 0 leaves TekuciRed at 0, showing the
			' row that moved up.
			TekuciRed = TekuciRed - 1
			If TekuciRed < 0 Then TekuciRed = 0

			Red1 = myTable1.Rows(TekuciRed)

			KontoStari = Red1.Item("Konto")
			PrikaziZapis(0)
		Else
			If vbooIspravka = False Then MsgBox("Predjite u MOD ZA ISPRAVKU I BRISANJE. Pritisnite F6 !", MsgBoxStyle.Information, "Brisanje stavke") : Exit Sub
			If vbooPostoji = False Then
				MsgBox("Dokument (STAVKA) ne postoji !", MsgBoxStyle.Information, "Brisanje stavke")
			End If
		End If
	End Sub

	''' <summary>
	''' Fills c with firm, PaziMag, account and article for CitajCenu; the stock always goes to
	''' lb11, but the price fills T23 only outside edit mode, so an edited price is kept.
	''' </summary>
	Private Sub CitCenu()

		c.Firma = vlngSIFRA_FIRME
		c.Magacin = PaziMag
		c.Konto = CInt(T20.Text)
		c.SifArtikla = T21.Text
		CitajCenu()
		lb11.Text = vStanje
		If vbooIspravka = False Then T23.Text = vCena : Izgled("T23", 2)

	End Sub

	''' <summary>
	''' Rows(TekuciRed) needs TekuciRed to be a valid index into myTable1.
	''' </summary>
	Private Sub NalogGrid()

		DataGridView1.DataSource = myTable1
		DataGridView1.ClearSelection()
		DataGridView1.Rows(TekuciRed).Selected = True
		DataGridView1.FirstDisplayedScrollingRowIndex = TekuciRed

		KontoCit()

	End Sub

	''' <summary>
	''' Filters by ImePolja, not by sender; Chr(0) cancels a key, backspace always passes and "[" is
	''' always blocked.
	''' </summary>
	Private Sub T1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles T0.KeyPress, T1.KeyPress, T2.KeyPress, T3.KeyPress, T4.KeyPress, T5.KeyPress, T6.KeyPress, T7.KeyPress, T8.KeyPress, T9.KeyPress, T10.KeyPress, T11.KeyPress, T12.KeyPress, T13.KeyPress, T14.KeyPress, T15.KeyPress, T16.KeyPress, T17.KeyPress, T18.KeyPress, T19.KeyPress, T20.KeyPress, T21.KeyPress, T22.KeyPress, T23.KeyPress, T24.KeyPress, T25.KeyPress, T26.KeyPress
		If e.KeyChar = Chr(8) Then Exit Sub
		If e.KeyChar = "[" Then
			e.KeyChar = Chr(0)
		End If
		' Code, number and date-part boxes accept digits only.
		If ImePolja = "T1" Or ImePolja = "T2" Or ImePolja = "T4" Or ImePolja = "T5" Or ImePolja = "T6" Or ImePolja = "T7" Or ImePolja = "T8" Or ImePolja = "T9" Or ImePolja = "T12" Or ImePolja = "T13" Or ImePolja = "T14" Or ImePolja = "T15" Or ImePolja = "T18" Or ImePolja = "T19" Or ImePolja = "T20" Or ImePolja = "T25" Then
			strCeliBrojevi = "0123456789"
			If InStr(strCeliBrojevi, e.KeyChar) = 0 Then
				e.KeyChar = Chr(0)
			End If
		End If
		' Price, discount and AvansnaS also accept a decimal point.
		If ImePolja = "T26" Or ImePolja = "T23" Or ImePolja = "T24" Then
			strCeliBrojevi = ".0123456789"
			If InStr(strCeliBrojevi, e.KeyChar) = 0 Then
				e.KeyChar = Chr(0)
			End If
		End If
		' Quantity also accepts a minus sign, so negative quantities can be typed.
		If ImePolja = "T22" Then
			strCeliBrojevi = ".-0123456789"
			If InStr(strCeliBrojevi, e.KeyChar) = 0 Then
				e.KeyChar = Chr(0)
			End If
		End If
	End Sub

	''' <summary>
	''' StojiNaTB tracks the box with focus, whose text is selected and highlighted.
	''' </summary>
	Private Sub T1_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles T0.Enter, T1.Enter, T2.Enter, T3.Enter, T4.Enter, T5.Enter, T6.Enter, T7.Enter, T8.Enter, T9.Enter, T10.Enter, T11.Enter, T12.Enter, T13.Enter, T14.Enter, T15.Enter, T16.Enter, T17.Enter, T18.Enter, T19.Enter, T20.Enter, T21.Enter, T22.Enter, T23.Enter, T24.Enter, T25.Enter, T26.Enter
		StojiNaTB = CType(sender, System.Windows.Forms.TextBox)
		StojiNaTB.Select(0, Len(StojiNaTB.Text))
		StojiNaTB.BackColor = Color.Yellow : StojiNaTB.Focus()
	End Sub

	Private Sub T1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles T0.Leave, T1.Leave, T2.Leave, T3.Leave, T4.Leave, T5.Leave, T6.Leave, T7.Leave, T8.Leave, T9.Leave, T10.Leave, T11.Leave, T12.Leave, T13.Leave, T14.Leave, T15.Leave, T16.Leave, T17.Leave, T18.Leave, T19.Leave, T20.Leave, T21.Leave, T22.Leave, T23.Leave, T24.Leave, T25.Leave, T26.Leave
		StojiNaTB.BackColor = Color.White
		' vintIndexTB remembers the last box left, and warning paths return focus there.
		vintIndexTB = CType(StojiNaTB, TextBox)
	End Sub

	Private Sub cmdIspravka_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdIspravka.Click
		Ispravka()
	End Sub

	''' <summary>
	''' Enters edit mode only when a row exists, loads the last row (TekuciRed = BrojRedova - 1) and
	''' moves focus to IdiNaTxt.
	''' </summary>
	Private Sub Ispravka()
		If vbooPostoji = False Then
			MsgBox("STAVKA ne postoji i zato ne mozete uci u MOD ZA ISPRAVKU I BRISANJE !", MsgBoxStyle.Information, "Unosenje dokumenata")
			vintIndexTB.Focus()
		Else
			vbooIspravka = True
			cmdUnos.Enabled = True
			cmdIspravka.Enabled = False
			cmdIspravkaZaglavlja.Enabled = True
			IspraviDokumentToolStripMenuItem.Enabled = False
			NovToolStripMenuItem.Enabled = True
			IspraviZaglavljeToolStripMenuItem.Enabled = True
			BrisiStavkuToolStripMenuItem.Enabled = True
			DopuniDokumentToolStripMenuItem.Enabled = True
			lblHELP.Text = TipkeIspravka
			Me.BackColor = Color.PaleGoldenrod

			If vbooPostoji Then
				TekuciRed = BrojRedova - 1
				Red1 = myTable1.Rows(TekuciRed)
				KontoStari = Red1.Item("Konto")
				PrikaziZapis(0)
			End If

			StojiNaTB.BackColor = Color.White
			' The box that had focus is disabled.
			StojiNaTB.Enabled = False
			IdiNaTxt.Enabled = True
			IdiNaTxt.Focus()

		End If
	End Sub

End Class
