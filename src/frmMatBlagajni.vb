' Maintains the current firm's rows in the MatBlagajna table through nine text boxes. The user
' types a code in T1 and presses Enter, which loads the matching row through PrikaziZapis. Enter
' then steps through the fields, and Enter on T9 saves through UpisiZapis. F11 in T2–T4 deletes
' the row through BrisiZapis, and F2 or a double-click on T1 opens a lookup grid. UpisiZapis and
' BrisiZapis reuse the myTable1, Red1 and vbooZapisPostoji state that PrikaziZapis leaves behind,
' so a code must be shown first.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Public Class frmMatBlagajni
	Inherits System.Windows.Forms.Form
	
	
	Dim myTable1 As New DataTable
	Dim Red1 As DataRow
	Dim BrojRedova As Integer
	Dim gSQL As String
	''' <summary>
	''' True when PrikaziZapis found a row for the typed code; UpisiZapis uses it to choose between
	''' editing Red1 and inserting a new row, and it gates deletion.
	''' </summary>
	Dim vbooZapisPostoji As Boolean
	
	Private Sub frmMatBlagajni_Activated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Activated
		' NazivForme is pointed back at this form whenever it becomes active.
		NazivForme = Me
	End Sub
	
	Private Sub frmMatBlagajni_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
		
		txtSifra.Text = vlngSIFRA_FIRME
		txtFirma.Text = vstrIME_FIRME
		
		NazivForme = Me
		vTabelaP = "MatBlagajna"
		
		' lbl21 shows the highest existing code as soon as the form opens.
		Call NajvecaSifra()
		
	End Sub
	
	''' <summary>
	''' A single handler for all nine boxes: it dispatches first on the key, then on the sender's
	''' name kept in ImePolja.
	''' </summary>
	Private Sub T1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles T1.KeyDown, T2.KeyDown, T3.KeyDown, T4.KeyDown, T5.KeyDown, T6.KeyDown, T7.KeyDown, T8.KeyDown, T9.KeyDown
		
		StojiNaTB = sender
		ImePolja = StojiNaTB.Name
		
		Select Case e.KeyCode
			Case System.Windows.Forms.Keys.Return
				Select Case ImePolja
					Case "T1"
						' An empty code or one longer than five characters keeps focus in T1, so
						' "123456" is refused.
						If StojiNaTB.Text = "" Or Len(StojiNaTB.Text) > 5 Then StojiNaTB.Focus() : Exit Sub
						Call PrikaziZapis(CInt(Val(StojiNaTB.Text)))
						Call Skok(StojiNaTB)
					Case "T2"
						If StojiNaTB.Text = "" Then StojiNaTB.Focus() : Exit Sub
						Call Skok(StojiNaTB)
					Case "T4"
						If StojiNaTB.Text = "" Then StojiNaTB.Focus() : Exit Sub
						Call Skok(StojiNaTB)
					Case "T6"
						If StojiNaTB.Text = "" Then StojiNaTB.Focus() : Exit Sub
						Call Skok(StojiNaTB)
					Case "T9"
						' Enter on T9 is the save step: T1 is re-enabled for the next code, the
						' row is written, then the form is cleared.
						T9.Enabled = False
						T1.Enabled = True
						T1.Focus()
						Call UpisiZapis()
						Call BrisiFormu("0")
					Case Else
						Call Skok(StojiNaTB)
				End Select
				Exit Sub
				
			Case System.Windows.Forms.Keys.Escape
				Select Case ImePolja
					Case "T1"
						Me.Close()
					Case Else
						Call Nazad(StojiNaTB)
				End Select
				Exit Sub
				
			Case System.Windows.Forms.Keys.F1
				Select Case ImePolja
					Case "T1" To PosTex
				End Select
				Exit Sub
				
			Case System.Windows.Forms.Keys.F2
				vintIndexTB = StojiNaTB
				Call TRAZI(e)
				
				Exit Sub
				
			Case System.Windows.Forms.Keys.F10
				MsgBox("Taster F10 za sada nema funkciju !", MsgBoxStyle.Information + MsgBoxStyle.OKOnly, "Obavestenje")
				Exit Sub
				
			Case System.Windows.Forms.Keys.F11
				Select Case ImePolja
					Case "T2", "T3", "T4"
						' After BrisiZapis the flag is still True only when the user answered No,
						' so the form is left intact in that case.
						If vbooZapisPostoji = True Then
							Call BrisiZapis()
							If vbooZapisPostoji Then Exit Sub
							Call BrisiFormu(0)
							StojiNaTB.Enabled = False
							T1.Enabled = True
							T1.Focus()
						Else
							MsgBox("RACUNOPOLAGAC ne postoji!", MsgBoxStyle.Information + MsgBoxStyle.OKOnly, "Brisanje racunopolagaca")
						End If
				End Select
				Exit Sub
				
			Case System.Windows.Forms.Keys.F12
				Select Case ImePolja
					' This always matches the sender's own name, so F12 closes the form from any
					' box.
					Case StojiNaTB.Name
						Call cmdKraj_Click(cmdKraj, New System.EventArgs())
				End Select
				
				Exit Sub
				
		End Select
		
	End Sub
	
	
	Private Sub PrikaziZapis(ByRef vvarSifra As Long)
		gSQL = "SELECT * FROM MatBlagajna WHERE Firma = " & vlngSIFRA_FIRME & " AND Sifra = " & vvarSifra & ""
		Call CitajTabelu(myTable1, gSQL, " ")
		
		BrojRedova = BrojRedovaW
		' With no match, the form is cleared and the flag set False, so a later save inserts a new
		' row with this code.
		If BrojRedova = 0 Then
			Call BrisiFormu(1)
			vbooZapisPostoji = False
			Exit Sub
		End If
		
		Red1 = RedW
		
		Try
			With Red1
				T1.Text = .Item("Sifra")
				T2.Text = .Item("Naziv")
				T3.Text = .Item("Blagajnik")
				T4.Text = .Item("Konto")
				T5.Text = .Item("PKonto")
				T6.Text = .Item("Vd")
				T7.Text = .Item("Nalog")
				T8.Text = .Item("Opis")
				T9.Text = .Item("Opis1")
				vbooZapisPostoji = True
			End With
		Catch ex As Exception
			vIspravkaGrid = False
			MessageBox.Show(ex.Message, "GRESKA", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button3)
			Me.Close()
		End Try
		
	End Sub
	Private Sub UpisiZapis()
		' A new row gets Firma and Sifra here; an existing row keeps its key, so only the T2–T9
		' fields change.
		If vbooZapisPostoji = False Then
			Red1 = myTable1.NewRow()
			Red1.Item("Firma") = vlngSIFRA_FIRME
			Red1.Item("Sifra") = CInt(Val(T1.Text))
		End If
		With Red1
			.Item("Naziv") = T2.Text
			.Item("Blagajnik") = T3.Text & ""
			.Item("Konto") = T4.Text & ""
			.Item("PKonto") = T5.Text & ""
			' Val keeps the leading number, so "12ab" stores 12 and non-numeric text stores 0.
			.Item("Vd") = Val(T6.Text)
			.Item("Nalog") = Val(T7.Text)
			.Item("Opis") = T8.Text & ""
			.Item("Opis1") = T9.Text & ""
		End With
		If vbooZapisPostoji = False Then myTable1.Rows.Add(Red1)
		myAdapter.Update(myTable1)
		Call NajvecaSifra()
	End Sub
	
	Private Sub BrisiZapis()
		Dim Odgovor As Short
		If vbooZapisPostoji = True Then
			Odgovor = MsgBox("Da li ste sigurni ?", MsgBoxStyle.DefaultButton2 + MsgBoxStyle.Critical + MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Brisanje racunopolagaca")
			If Odgovor = MsgBoxResult.No Then Exit Sub
			' Deletes the first row of the table that PrikaziZapis filled for this code.
			myTable1.Rows(0).Delete()
			Call myAdapter.Update(myTable1)
			NajvecaSifra()
			vbooZapisPostoji = False
		End If
	End Sub
	
	Private Sub T1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles T1.KeyPress, T2.KeyPress, T3.KeyPress, T4.KeyPress, T5.KeyPress, T6.KeyPress, T7.KeyPress, T8.KeyPress, T9.KeyPress
		' Backspace always passes. "[" is suppressed in every box, and T1 accepts only digits.
		' ImePolja was set by KeyDown, which fires before KeyPress.
		If e.KeyChar = vbBack Then
		Else
			If e.KeyChar = vbBack Then Exit Sub
			If e.KeyChar = "[" Then e.KeyChar = Chr(0)
			If ImePolja = "T1" Then
				strCeliBrojevi = "0123456789"
				If InStr(strCeliBrojevi, e.KeyChar) = 0 Then e.KeyChar = Chr(0)
			End If
		End If
	End Sub
	Private Sub T1_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles T1.Enter, T2.Enter, T3.Enter, T4.Enter, T5.Enter, T6.Enter, T7.Enter, T8.Enter, T9.Enter
		
		StojiNaTB = sender
		
		' The whole text is selected and the box turns yellow on entry; Leave resets it to white.
		StojiNaTB.Select(0, Len(StojiNaTB.Text))
		StojiNaTB.BackColor = System.Drawing.Color.Yellow
		StojiNaTB.Focus()
		
	End Sub
	
	Private Sub T1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles T1.Leave, T2.Leave, T3.Leave, T4.Leave, T5.Leave, T6.Leave, T7.Leave, T8.Leave, T9.Leave
		StojiNaTB.BackColor = System.Drawing.Color.White
	End Sub
	Private Sub NajvecaSifra()
		strSQL = "SELECT MAX(Sifra) AS [NajvecaSifra] FROM MatBlagajna WHERE FIRMA = " & vlngSIFRA_FIRME
		Call CitajTabelu(myTable1, strSQL, " ")
		BrojRedova = BrojRedovaW
		Red1 = RedW
		' A firm with no rows gives a DBNull maximum, which is shown as "NE POSTOJI".
		If IsDBNull(Red1.Item("NajvecaSifra")) Then
			lbl21.Text = "NE POSTOJI"
		Else
			lbl21.Text = Red1.Item("NajvecaSifra")
		End If
	End Sub
	
	''' <summary>
	''' Wired only to T1; the previous box is saved in vintIndexTB before StojiNaTB is retargeted.
	''' </summary>
	Private Sub T7_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles T1.MouseDoubleClick
		vintIndexTB = StojiNaTB
		StojiNaTB = sender
		ImePolja = StojiNaTB.Name
		Call TRAZI(e)
	End Sub
	
	Private Sub TRAZI(ByVal e As System.EventArgs)
		
		Select Case ImePolja
			' Only T1 has a lookup. It sets the shared values used by frmGridF2 and shows it
			' modally, then loads the chosen code. An empty IzabranaSifra becomes 0 through Val.
			Case "T1"
				IzabranaSifra = ""
				strRedosled = "Naziv"
				FirmaDod = vlngSIFRA_FIRME
				strSQL = "SELECT Sifra, Naziv, Blagajnik FROM MatBlagajna "
				frmGridF2.ShowDialog()
				Call PrikaziZapis(CInt(Val(IzabranaSifra)))
				Call T1_Enter(StojiNaTB, e)
		End Select
		
	End Sub
	
	Private Sub cmdStampaj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdStampaj.Click
		frmMatSif.ShowDialog()
		' After the modal dialog returns, input restarts at T1.
		StojiNaTB.Enabled = False
		T1.Enabled = True
		T1.Focus()
	End Sub
	
	Private Sub cmdKraj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdKraj.Click
		Me.Close()
	End Sub
	Private Sub frmMatBlagajni_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
		' CloseMinForma runs before the form is disposed.
		Call CloseMinForma(Me)
		Me.Dispose()
	End Sub
	Private Sub ResizeMinMax(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
		' Every resize is passed to MinMaxForma.
		Call MinMaxForma(Me)
	End Sub
	
End Class
