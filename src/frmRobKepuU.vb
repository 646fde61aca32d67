' Provides a keyboard-driven entry and correction form for rows of the RobKepuP table, each
' identified by the current firm code and a sequence number RB. Enter on each field checks its
' value and moves on, and Enter on T13 saves the record through UpisiZapis. Correction mode loads
' an existing row through PrikaziZapis into myTable1 and Red1, which UpisiZapis and BrisiZapis
' then update or delete. The flags vbooIspravka and vbooZapisPostoji decide whether a save inserts
' or edits, and Najveca refreshes the next suggested RB after inserts and deletes.
Option Strict Off
Option Explicit On
Partial Public Class frmRobKepuU
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' myTable1 and Red1 hold the row last loaded by PrikaziZapis or built by UpisiZapis, and
	''' BrisiZapis deletes row 0 of the same table.
	''' </summary>
	Dim myTable1 As New DataTable
	Dim Red1 As DataRow
	Dim BrojRedova As Integer
	
	Dim gSQL As String
	
	''' <summary>
	''' Dates are assembled as month/day/year strings from three fields each; an empty DatKal2 means
	''' the row has no DatumUplate.
	''' </summary>
	Dim DatKal1, DatKal2 As String
	
	''' <summary>
	''' True in correction mode, where a save returns focus to txtRB and skips the Najveca refresh.
	''' </summary>
	Dim vbooIspravka As Boolean
	Dim vbooPostoji As Boolean
	Dim TekuciRed As Integer
	Dim BOJA As System.Drawing.Color
	Dim Koef As Object
	''' <summary>
	''' True only while Red1 is an existing row, so UpisiZapis edits it in place instead of adding a
	''' new row.
	''' </summary>
	Dim vbooZapisPostoji As Boolean
	
	Private Sub frmRobKepuU_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
		vintIndexTB = Me.T1
		
		Me.T0.Text = CStr(vlngSIFRA_FIRME)
		Me.lb0.Text = vstrIME_FIRME
		
		Me.T1.Text = CStr(Magacin)
		
		cmdNov.Enabled = False
		
		' Keeps the starting background color so Unos can restore it.
		BOJA = BackColor
		Call Najveca()
	End Sub
	
	Private Sub frmRobKepuU_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
		NazivForme = Me
		vTabela = "RobKepuP"
		IdiNaTxt = Me.T1
		PosTxt = Me.T13
		
		vintIndexTB.Focus()
	End Sub
	
	''' <summary>
	''' Shared key handler for T1 to T13: Enter checks the current field and moves on, Escape steps
	''' back, PageUp/PageDown browse by RB, F2 opens a lookup, F11 deletes and F12 closes.
	''' </summary>
	Private Sub T1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles T1.KeyDown, T2.KeyDown, T3.KeyDown, T4.KeyDown, T5.KeyDown, T6.KeyDown, T7.KeyDown, T8.KeyDown, T9.KeyDown, T10.KeyDown, T11.KeyDown, T12.KeyDown, T13.KeyDown
		StojiNaTB = sender
		ImePolja = StojiNaTB.Name
		Select Case e.KeyCode
			Case System.Windows.Forms.Keys.Return
				Select Case ImePolja
					Case "T1"
						' MagCit is called with the code in strSifra_cit; its name fills lb2, and
						' focus stays on T1 while booPostoji_cit is false.
						If Val(StojiNaTB.Text) = 0 Then Exit Sub
						strSifra_cit = StojiNaTB.Text
						Call MagCit()
						Me.lb2.Text = strNaziv_cit
						T2.Text = Konto_mag
						If Not booPostoji_cit Then Exit Sub
						Call Skok(StojiNaTB)
						
					Case "T2"
						If Len(StojiNaTB.Text) < 1 Then Exit Sub
						Call Skok(StojiNaTB)
					Case "T3" 'knjizenje po datumu
						If Val(StojiNaTB.Text) < 1 Or Val(StojiNaTB.Text) > 31 Then Exit Sub
						Call Skok(StojiNaTB)
					Case "T4" 'knjizenje po datumu
						If Val(StojiNaTB.Text) < 1 Or Val(StojiNaTB.Text) > 12 Then Exit Sub
						Call Skok(StojiNaTB)
					Case "T5" 'knjizenje po datumu
						' Parts go in month/day/year order, so the date is checked only after T5;
						' a date later than today is rejected.
						DatKal1 = T4.Text & "/" & T3.Text & "/" & T5.Text
						If Not IsDate(DatKal1) Then Exit Sub
						If DateValue(DatKal1) > Today Then Exit Sub
						Call Skok(StojiNaTB)
					Case "T7"
						If Val(StojiNaTB.Text) <> 0 Then
							strSifra_cit = StojiNaTB.Text
							Call KomitentCit()
							lbNaziv.Text = strNaziv_cit
						End If
						Call Skok(StojiNaTB)
					Case "T10"
						' A zero or empty day means no payment date, so all three payment date
						' fields are cleared together.
						If Val(StojiNaTB.Text) > 0 Then
							If Val(StojiNaTB.Text) < 1 Or Val(StojiNaTB.Text) > 31 Then Exit Sub
						Else
							DatKal2 = ""
							T10.Text = ""
							T11.Text = ""
							T12.Text = ""
						End If
						Call Skok(StojiNaTB)
					Case "T11"
						If Val(StojiNaTB.Text) > 0 Then
							If Val(StojiNaTB.Text) < 1 Or Val(StojiNaTB.Text) > 12 Then Exit Sub
						End If
						Call Skok(StojiNaTB)
					Case "T12" 'knjizenje po datumu
						If Val(StojiNaTB.Text) > 0 Then
							DatKal2 = T11.Text & "/" & T10.Text & "/" & T12.Text
							If Not IsDate(DatKal2) Then Exit Sub
							If DateValue(DatKal2) > Today Then Exit Sub
						Else
							DatKal2 = ""
							T10.Text = ""
							T11.Text = ""
							T12.Text = ""
						End If
						Call Skok(StojiNaTB)
					Case "T13"
						' T13 is disabled before saving so a second Enter cannot start another
						' save while UpisiZapis runs.
						T13.Enabled = False
						Call UpisiZapis()
						Call BrisiFormu(7)
						If vbooIspravka Then
							txtRB.Focus()
						Else
							T0.Text = CStr(vlngSIFRA_FIRME)
							' In new-entry mode PredlozenBroj has just been refreshed by Najveca
							' inside UpisiZapis, so the next document gets the next free number.
							txtRB.Text = CStr(PredlozenBroj)
							T3.Enabled = True
							T3.Focus() 'sledeci dokument
						End If
					Case Else
						Call Skok(StojiNaTB)
						
				End Select
				
			Case System.Windows.Forms.Keys.Escape 'escape
				If ImePolja = "T1" Then
					Me.Close()
				Else
					Call Nazad(StojiNaTB)
				End If
			Case System.Windows.Forms.Keys.End
				If vbooZapisPostoji Then
					vintIndexTB = Me.txtRB
					txtRB.Focus()
				End If
			Case System.Windows.Forms.Keys.Prior
				If vbooZapisPostoji Then
					' Moves to the previous RB but never below 1, e.g. RB 1 becomes 0 and is reset
					' to 1.
					txtRB.Text = CStr(Val(txtRB.Text) - 1)
					If Val(txtRB.Text) < 1 Then
						txtRB.Text = CStr(1)
					End If
					PrikaziZapis(Val(txtRB.Text))
					If vbooZapisPostoji Then
						T1.Enabled = True
						T1.Focus()
					End If
				End If
			Case System.Windows.Forms.Keys.Next
				If vbooZapisPostoji Then
					txtRB.Text = CStr(Val(txtRB.Text) + 1)
					If Val(txtRB.Text) < 1 Then
						txtRB.Text = CStr(1)
					End If
					PrikaziZapis(Val(txtRB.Text))
					If vbooZapisPostoji Then
						T1.Enabled = True
						T1.Focus()
					Else
						' Paging past the last stored RB leaves vbooZapisPostoji false, so the
						' form switches to new entry.
						cmdNov_Click(sender, e)
					End If
					
				End If
			Case System.Windows.Forms.Keys.F1 'help
				Select Case ImePolja
					Case "T1" To PosTex
						
				End Select
			Case System.Windows.Forms.Keys.F2 'nalazenje
				vintIndexTB = StojiNaTB
				TRAZI(e)
			Case System.Windows.Forms.Keys.F10
				MsgBox("Taster F10 za sada nema funkciju !", MsgBoxStyle.Information, "Obavestenje")
			Case System.Windows.Forms.Keys.F11 ' brisanje podatka iz baze, redni broj artikla
				Select Case ImePolja
					Case "T2", "T3", "T4"
					Case Else
						' After BrisiZapis the flag stays true only if the user answered No, so
						' the form is kept as it is.
						If vbooZapisPostoji Then
							Call BrisiZapis()
							If vbooZapisPostoji Then Exit Sub
							Call BrisiFormu(1)
							StojiNaTB.Enabled = False
							T1.Enabled = True
							T1.Focus()
						Else
							MsgBox("KepuU ne postoji!", MsgBoxStyle.Information, "Brisanje KepuU")
						End If
				End Select
				
			Case System.Windows.Forms.Keys.F12
				Select Case ImePolja
					' Closes the form only when the field name falls within the string range from
					' "T1" to PosTex.
					Case "T1" To PosTex
						cmdKraj_Click(cmdKraj, New System.EventArgs())
				End Select
		End Select
	End Sub
	
	''' <summary>
	''' Loads the row for the current firm and the given RB into the fields; with no match it clears
	''' the form and marks that no row exists.
	''' </summary>
	Private Sub PrikaziZapis(ByRef vvarSifra As Long)
		
		gSQL = "SELECT * FROM RobKepuP WHERE Firma = " & CStr(vlngSIFRA_FIRME) & " AND RB = " & CStr(vvarSifra) & ""
		
		Call CitajTabelu1(myTable1, gSQL, " ")
		BrojRedova = BrojRedovaW1
		If BrojRedova = 0 Then
			Call BrisiFormu(2)
			vbooZapisPostoji = False
			Exit Sub
		End If
		Red1 = RedW1
		Try
			With Red1
				
				T1.Text = CStr(.Item("Magacin"))
				strSifra_cit = T1.Text
				Call MagCit()
				Me.lb2.Text = strNaziv_cit
				
				T2.Text = CStr(.Item("NazivTabele"))
				
				With Red1
					' danmesgod splits the stored date into dd, mm and gg, which fill the three
					' date fields.
					Call danmesgod(.Item("DatumKnjizenja"), dd, mm, gg)
					
				End With
				DatKal1 = CStr(Red1.Item("DatumKnjizenja"))
				
				T3.Text = dd
				T4.Text = mm ' mesec 
				T5.Text = gg
				
				T6.Text = CStr(Red1.Item("Opis"))
				T7.Text = CStr(Red1.Item("SifKomitenta"))
				strSifra_cit = T7.Text
				Call KomitentCit()
				lbNaziv.Text = strNaziv_cit
				
				T8.Text = CStr(Red1.Item("Zaduzenje"))
				T9.Text = CStr(Red1.Item("Razduzenje"))
				
				' A null DatumUplate is shown as three empty fields and DatKal2 = "", matching
				' what UpisiZapis writes back as DBNull.
				If Not IsDBNull(Red1.Item("DatumUplate")) Then
					
					With Red1
						Call danmesgod(.Item("DatumUplate"), dd, mm, gg)
						
					End With
					DatKal2 = CStr(Red1.Item("DatumUplate"))
					
					T10.Text = dd
					T11.Text = mm ' mesec 
					T12.Text = gg
				Else
					DatKal2 = ""
					T10.Text = ""
					T11.Text = ""
					T12.Text = ""
				End If
				T13.Text = CStr(Red1.Item("Uplata"))
				
				txtRB.Text = CStr(Red1.Item("RB"))
				
			End With
			vbooZapisPostoji = True
		Catch e As Exception
			vIspravkaGrid = False
			MessageBox.Show(e.Message, "GRESKA", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button3)
			Me.Close()
		Finally
			
		End Try
	End Sub
	
	Private Sub UpisiZapis()
		' For a new record the query on PredlozenBroj loads myTable1 so NewRow gets the table's
		' columns; the new RB comes from txtRB.
		If vbooZapisPostoji = False Then
			gSQL = "SELECT * FROM RobKepuP WHERE Firma = " & CStr(vlngSIFRA_FIRME) & " AND  RB = " & CStr(PredlozenBroj) & ""
			Call CitajTabelu1(myTable1, gSQL, " ")
			Red1 = myTable1.NewRow
			Red1.Item("RB") = CInt(Val(txtRB.Text))
		End If
		With Red1
			.Item("Firma") = vlngSIFRA_FIRME
			
			.Item("Magacin") = Val(T1.Text)
			.Item("NazivTabele") = T2.Text
			.Item("Opis") = T6.Text & ""
			.Item("DatumKnjizenja") = DateValue(DatKal1)
			.Item("SifKomitenta") = Val(T7.Text)
			.Item("Zaduzenje") = CDec(Val(T8.Text))
			.Item("Razduzenje") = CDec(Val(T9.Text))
			If DatKal2 = "" Then
				.Item("DatumUplate") = System.DBNull.Value
			Else
				.Item("DatumUplate") = DateValue(DatKal2)
			End If
			.Item("Uplata") = CDec(Val(T13.Text))
		End With
		If vbooZapisPostoji = False Then
			myTable1.Rows.Add(Red1)
		End If
		
		' Sends the added or edited row of myTable1 to the database through myAdapter1.
		myAdapter1.Update(myTable1)
		If vbooIspravka Then
		Else
			Call Najveca()
		End If
	End Sub
	
	Private Sub BrisiZapis()
		
		If vbooZapisPostoji Then
			Dim k As Short
			' Only No exits; any other answer goes on with the delete.
			k = MsgBox("Da li ste sigurni ?", MsgBoxStyle.Critical + MsgBoxStyle.DefaultButton2 + MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Brisanje KepuU")
			
			If k = MsgBoxResult.No Then Exit Sub
			
			myTable1.Rows(0).Delete()
			
			myAdapter1.Update(myTable1)
			Call Najveca()
			vbooZapisPostoji = False
		End If
	End Sub
	
	''' <summary>
	''' Resets to new-entry mode: clears the flags, restores the color, clears the form and proposes
	''' the next RB.
	''' </summary>
	Private Sub Unos()
		vbooPostoji = False
		vbooIspravka = False
		vbooZapisPostoji = False
		cmdIspravka.Enabled = True
		cmdNov.Enabled = False
		BackColor = BOJA
		Call BrisiFormu(1)
		lb2.Text = ""
		Call Najveca()
		lblHELP.Text = TipkeUnos
		T1.Enabled = True
		T1.Focus()
	End Sub
	
	''' <summary>
	''' Accepts only digits, '.', '-' and Backspace in these fields; T6 is not in this list, so it
	''' takes free text.
	''' </summary>
	Private Sub T1_KeyPress(ByVal sender As Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles T1.KeyPress, T2.KeyPress, T3.KeyPress, T4.KeyPress, T5.KeyPress, T7.KeyPress, T8.KeyPress, T9.KeyPress, T10.KeyPress, T11.KeyPress, T12.KeyPress, T13.KeyPress
		If eventArgs.KeyChar = ChrW(Keys.Back) Then Exit Sub
		If eventArgs.KeyChar = ChrW(91) Then
			eventArgs.KeyChar = ChrW(0)
		End If
		strCeliBrojevi = ".-0123456789"
		If InStr(strCeliBrojevi, eventArgs.KeyChar) = 0 Then
			eventArgs.KeyChar = ChrW(0)
		End If
	End Sub
	
	''' <summary>
	''' In txtRB, Enter loads the typed RB, while PageUp/PageDown only change the number until Enter
	''' is pressed.
	''' </summary>
	Private Sub TXTRB_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtRB.KeyDown
		StojiNaTB = sender
		ImePolja = StojiNaTB.Name
		Select Case e.KeyCode
			
			Case System.Windows.Forms.Keys.Return 'enter
				Select Case ImePolja
					Case "txtRB"
						If txtRB.Text = "" Then Exit Sub
						Call PrikaziZapis(Val(txtRB.Text))
						If vbooZapisPostoji Then
							T1.Enabled = True
							T1.Focus()
						End If
				End Select
			Case System.Windows.Forms.Keys.Prior
				If vbooZapisPostoji Then
					txtRB.Text = CStr(Val(txtRB.Text) - 1)
					If Val(txtRB.Text) < 1 Then
						txtRB.Text = CStr(1)
					End If
				End If
				
			Case System.Windows.Forms.Keys.Next
				If vbooZapisPostoji Then
					txtRB.Text = CStr(Val(txtRB.Text) + 1)
					If Val(txtRB.Text) < 1 Then
						txtRB.Text = CStr(1)
					End If
				End If
				
		End Select
	End Sub
	
	''' <summary>
	''' Selects and highlights the field on entry; TRAZI also calls this to reselect a field after a
	''' lookup.
	''' </summary>
	Private Sub T1_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles T1.Enter, T2.Enter, T3.Enter, T4.Enter, T5.Enter, T7.Enter, T8.Enter, T9.Enter, T10.Enter, T11.Enter, T12.Enter, T13.Enter, T6.Enter
		StojiNaTB = sender
		StojiNaTB.Select(0, Len(StojiNaTB.Text))
		StojiNaTB.BackColor = System.Drawing.Color.Yellow
		StojiNaTB.Focus()
	End Sub
	Private Sub T1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles T1.Leave, T2.Leave, T3.Leave, T4.Leave, T5.Leave, T6.Leave, T7.Leave, T8.Leave, T9.Leave, T10.Leave, T11.Leave, T12.Leave, T13.Leave
		StojiNaTB.BackColor = System.Drawing.Color.White
		' Remembers the last field left, so Activated can return focus to it.
		vintIndexTB = StojiNaTB
	End Sub
	
	''' <summary>
	''' Proposes the next RB for the firm as MAX(RB)+1, e.g. a maximum of 41 gives 42; with no rows
	''' MAX is null and the proposal is 1.
	''' </summary>
	Public Sub Najveca()
		Dim myTable As New DataTable
		
		strSQL = "SELECT MAX(RB) AS [NajvecaSifra] FROM  RobKepuP " & _
		"WHERE Firma = " & CStr(vlngSIFRA_FIRME) & " "
		
		Call CitajTabelu(myTable, strSQL, " ")
		BrojRedova = BrojRedovaW
		
		Dim Red As DataRow
		Red = RedW
		
		If IsDBNull(Red.Item("NajvecaSifra")) Then
			txtRB.Text = CStr(1)
			PredlozenBroj = 1
		Else
			txtRB.Text = CStr(Red.Item("NajvecaSifra") + 1)
			PredlozenBroj = CInt(Red.Item("NajvecaSifra") + 1)
		End If
	End Sub
	
	Private Sub T7_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles T1.MouseDoubleClick, T7.MouseDoubleClick
		' vintIndexTB takes the previous current field before StojiNaTB is switched to the clicked
		' one.
		vintIndexTB = StojiNaTB
		StojiNaTB = sender
		ImePolja = StojiNaTB.Name
		Call TRAZI(e)
	End Sub
	
	''' <summary>
	''' Opens frmGridF2 modally with a query and sort order chosen by field; a non-empty
	''' IzabranaSifra on return is copied into the field.
	''' </summary>
	Private Sub TRAZI(ByVal e As System.EventArgs)
		
		Dim StrPom As String
		StrPom = ImePolja
		Select Case StrPom
			Case "T1"
				IzabranaSifra = ""
				strRedosled = "Naziv"
				' The T1 lookup passes the firm code in FirmaDod, while the T7 lookup passes an
				' empty value.
				FirmaDod = vlngSIFRA_FIRME
				strSQL = "SELECT Sifra, Naziv, VRac FROM MatRac"
				Call My.Forms.frmGridF2.ShowDialog()
				If Len(IzabranaSifra) > 0 Then StojiNaTB.Text = IzabranaSifra
				Call T1_Enter(StojiNaTB, e)
			Case "T7"
				IzabranaSifra = ""
				strRedosled = "Naziv"
				FirmaDod = ""
				strSQL = "SELECT Sifra, Naziv FROM MatKomitent"
				Call My.Forms.frmGridF2.ShowDialog()
				If Len(IzabranaSifra) > 0 Then StojiNaTB.Text = IzabranaSifra
				Call T1_Enter(StojiNaTB, e)
		End Select
	End Sub
	
	Private Sub cmdKraj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdKraj.Click
		Me.Close()
	End Sub
	
	Private Sub frmRobKepuU_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
		' CloseMinForma gets the form before it is disposed.
		Call CloseMinForma(Me)
		Me.Dispose()
		
	End Sub
	
	Private Sub cmdIspravka_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdIspravka.Click
		' Correction mode clears the form and waits for an RB in txtRB; cmdNov becomes the way
		' back to new entry.
		vbooIspravka = True
		cmdIspravka.Enabled = False
		cmdNov.Enabled = True
		Call BrisiFormu("1")
		lblHELP.Text = TipkeIspravka
		txtRB.Enabled = True
		txtRB.Focus()
	End Sub
	
	Private Sub cmdNov_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNov.Click
		Call Unos()
	End Sub
	
	Private Sub ResizeMinMax(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
		' MinMaxForma runs on every resize of this form.
		Call MinMaxForma(Me)
	End Sub
	
End Class
