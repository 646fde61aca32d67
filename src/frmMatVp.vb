''' <summary>
''' Change kinds (MatVp: Sifra, Naziv, KontoA, the account that VpCit hands to the documents).
''' Opened with F8 from the document forms and from the MATICNI PODACI menu; keyboard entry as in
''' frmMatTb.
''' </summary>
Public Class frmMatVp
    ''' <summary>
    ''' Holds the MatVp rows read by PrikaziZapis for one code. UpisiZapis adds a row to it or edits
    ''' row 0, BrisiZapis deletes row 0, and myAdapterF writes the changes back.
    ''' </summary>
    Dim myTable1 As New DataTable
    ''' <summary>
    ''' This is the adapter from the last PrikaziZapis call. Saving or deleting depends on it, so a
    ''' code must be entered in T1 or picked with F2 first.
    ''' </summary>
    Dim myAdapterF As OleDb.OleDbDataAdapter
    Dim Red1 As DataRow
    Dim BrojRedova As Integer
    Dim gSQL As String
    ''' <summary>
    ''' True when PrikaziZapis found the code. It chooses between editing the loaded row and adding
    ''' one, and it gates F11.
    ''' </summary>
    Dim vbooZapisPostoji As Boolean
    '--------------------------------------------------------------
    Private Sub frmMatVp_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        NazivForme = Me
    End Sub
    '--------------------------------------------------------------
    Private Sub frmMatVp_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        NazivForme = Me
        NajvecaSifra()
    End Sub
    '--------------------------------------------------------------
    Private Sub T1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles T3.KeyDown, T2.KeyDown, T1.KeyDown
        ' Setting ImePolja on KeyDown, before KeyPress runs, makes the digit filter apply to the
        ' focused field.
        StojiNaTB = CType(sender, TextBox)
        ImePolja = StojiNaTB.Name

        Select Case e.KeyCode
            Case Keys.Enter
                Select Case ImePolja
                    Case "T1"
                        ' An empty code or one longer than five characters keeps focus on T1. Val
                        ' turns "012" into code 12 before the lookup.
                        If StojiNaTB.Text = "" Or Len(StojiNaTB.Text) > 5 Then
                            StojiNaTB.Focus()
                            Exit Sub
                        End If
                        PrikaziZapis(CInt(Val(StojiNaTB.Text)))
                        Skok(StojiNaTB)
                    Case "T2"
                        If StojiNaTB.Text = "" Then
                            StojiNaTB.Focus() : Exit Sub
                        End If
                        Skok(StojiNaTB)
                    Case "T3"
                        ' The account name is looked up from MatKonto before saving. lbl3 is
                        ' cleared separately after BrisiFormu, ready for the next code.
                        lbl3.Text = NazivSifre("SELECT Naziv FROM MatKonto WHERE Sifra = ?", T3.Text)
                        T3.Enabled = False
                        T1.Enabled = True
                        T1.Focus()
                        UpisiZapis()
                        BrisiFormu("0")
                        lbl3.Text = ""
                        Exit Sub
                    Case Else
                        Skok(StojiNaTB)
                End Select
            Case Keys.Escape
                Select Case ImePolja
                    Case "T1"
                        Me.Close()
                    Case Else
                        Nazad(StojiNaTB)
                End Select
            Case Keys.F2
                vintIndexTB = StojiNaTB
                TRAZI(e)
            Case Keys.F10
                MsgBox("Taster F10 za sada nema funkciju !", vbInformation, "Obavestenje")
            Case Keys.F11
                ' Deleting is offered only from T2 or T3, that is, after a code has been entered.
                Select Case ImePolja
                    Case "T2", "T3"
                    Case Else
                        Exit Sub
                End Select
                If vbooZapisPostoji = True Then
                    BrisiZapis()
                    ' A No answer in BrisiZapis leaves the flag true, so nothing on the form
                    ' changes.
                    If vbooZapisPostoji Then Exit Sub
                    BrisiFormu(0)
                    lbl3.Text = ""
                    StojiNaTB.Enabled = False
                    T1.Enabled = True
                    T1.Focus()
                Else
                    MsgBox("VP ne postoji!", vbInformation, "Brisanje VP")
                End If
            Case Keys.F12
                cmdKraj_Click(cmdKraj, New System.EventArgs)
        End Select
    End Sub
    '------------------------------------------------------------------------------
    Private Sub PrikaziZapis(ByVal vvarSifra As Long)
        ' The code goes in as a query parameter. The adapter is kept for the later Update.
        gSQL = "SELECT * FROM MatVp WHERE Sifra = ?"
        myAdapterF = CitajTabeluP(myTable1, gSQL, vvarSifra)
        BrojRedova = myTable1.Rows.Count
        If BrojRedova = 0 Then
            ' No row means a new record. The fields and the account name are cleared, and
            ' UpisiZapis will add a row.
            BrisiFormu(1)
            lbl3.Text = ""
            vbooZapisPostoji = False
            Exit Sub
        End If
        Red1 = myTable1.Rows(0)
        With Red1
            T1.Text = .Item("Sifra")
            T2.Text = .Item("Naziv").ToString
            T3.Text = .Item("KontoA").ToString
            vbooZapisPostoji = True
        End With
        ' lbl3 shows the MatKonto name for the loaded KontoA, so the user sees which account the
        ' change kind carries.
        lbl3.Text = NazivSifre("SELECT Naziv FROM MatKonto WHERE Sifra = ?", T3.Text)
    End Sub
    '------------------------------------------------------------------
    Private Sub UpisiZapis()
        ' A new row takes its key from T1 through Val, so it matches the code that was looked up.
        If vbooZapisPostoji = False Then
            Red1 = myTable1.NewRow
            Red1.Item("Sifra") = CInt(Val(T1.Text))
        End If
        With Red1
            .Item("Naziv") = T2.Text
            ' KontoA is stored as the text of T3 as typed, not through Val like the key.
            .Item("KontoA") = T3.Text & ""
        End With
        If vbooZapisPostoji = False Then myTable1.Rows.Add(Red1)
        myAdapterF.Update(myTable1)
        NajvecaSifra()
    End Sub
    '----------------------------------------------------------------------------
    Private Sub BrisiZapis()
        Dim vI As Short
        If vbooZapisPostoji = True Then
            ' No is the default button, so pressing Enter on the question does not delete.
            vI = MsgBox("Da li ste sigurni ?", vbQuestion + vbCritical + vbYesNo + vbDefaultButton2, "Brisanje VP")
            If vI = vbNo Then Exit Sub
            ' Delete marks the shown row, and Update removes it from MatVp through the kept
            ' adapter.
            myTable1.Rows(0).Delete()
            myAdapterF.Update(myTable1)
            NajvecaSifra()
            vbooZapisPostoji = False
        End If
    End Sub
    '----------------------------------------------------------------------------
    Private Sub T1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles T3.KeyPress, T2.KeyPress, T1.KeyPress
        If e.KeyChar = vbBack Then Exit Sub
        ' A "[" is swallowed in every field.
        If e.KeyChar = "[" Then e.KeyChar = Chr(0)
        ' Only T1 is limited to digits, so T2 and the account in T3 accept any other character.
        Select Case ImePolja
            Case "T1"
                strCeliBrojevi = "0123456789"
                If InStr(strCeliBrojevi, e.KeyChar) = 0 Then e.KeyChar = Chr(0)
        End Select
    End Sub
    '-----------------------------------------------------------------------------
    Private Sub T1_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles T3.Enter, T2.Enter, T1.Enter
        StojiNaTB = CType(sender, TextBox)
        ' The whole text is selected so typing replaces it. The field stays yellow until Leave
        ' turns it white.
        StojiNaTB.Select(0, Len(StojiNaTB.Text))
        StojiNaTB.BackColor = Color.Yellow
        StojiNaTB.Focus()
    End Sub
    '--------------------------------------------------------------------------
    Private Sub T1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles T3.Leave, T2.Leave, T1.Leave
        StojiNaTB.BackColor = Color.White
    End Sub
    '-----------------------
    Private Sub NajvecaSifra()
        Dim myTableN As New DataTable
        ' MAX over an empty table returns one NULL row, and that is shown as NE POSTOJI.
        CitajTabeluP(myTableN, "SELECT MAX(Sifra) AS [NajvecaSifra] FROM MatVp")
        If IsDBNull(myTableN.Rows(0).Item("NajvecaSifra")) Then
            lbl21.Text = "NE POSTOJI"
        Else
            lbl21.Text = myTableN.Rows(0).Item("NajvecaSifra")
        End If
    End Sub
    '-----------------------------------
    Private Sub T1_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles T1.MouseDoubleClick
        ' The previous field is kept before StojiNaTB moves to T1, and ImePolja tells TRAZI which
        ' list to open.
        vintIndexTB = StojiNaTB
        StojiNaTB = CType(sender, TextBox)
        ImePolja = StojiNaTB.Name
        TRAZI(e)
    End Sub
    '-----------------------------------------
    Private Sub TRAZI(ByVal e As System.EventArgs)
        Select Case ImePolja
            Case "T1"
                ' Clearing IzabranaSifra first means a list closed without a choice leaves the
                ' field and record unchanged.
                IzabranaSifra = ""
                strRedosled = "Naziv"
                FirmaDod = ""
                strSQL = "SELECT Sifra, Naziv FROM MatVp"
                frmGridF2.ShowDialog()
                If Len(IzabranaSifra) > 0 Then
                    T1.Text = IzabranaSifra
                    PrikaziZapis(CInt(Val(IzabranaSifra)))
                End If
                T1_Enter(StojiNaTB, e)
            ' F2 on T3 opens the account list. A chosen code only fills T3, and its name appears
            ' when Enter on T3 looks it up.
            Case "T3"
                IzabranaSifra = ""
                strRedosled = "Naziv"
                FirmaDod = 99999999
                strSQL = "SELECT Sifra, Naziv FROM MatKonto"
                frmGridF2.ShowDialog()
                If Len(IzabranaSifra) > 0 Then StojiNaTB.Text = IzabranaSifra
                ' Running the Enter handler again reselects and highlights the field after the
                ' dialog.
                T1_Enter(StojiNaTB, e)
        End Select
    End Sub
    '========================================================================================
    Private Sub cmdStampaj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdStampaj.Click
        ' The document form that opened this one with F8 keeps its own vTabelaP, so the key is set
        ' only for the print and given back afterwards.
        Dim vTabelaPom As String = vTabelaP
        vTabelaP = "MatVp"
        frmMatSif.ShowDialog()
        vTabelaP = vTabelaPom
        ' After printing, the active field is disabled and entry starts again at T1.
        If StojiNaTB IsNot Nothing Then StojiNaTB.Enabled = False
        T1.Enabled = True
        T1.Focus()
    End Sub

    Private Sub cmdKraj_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdKraj.Click
        Me.Close()
    End Sub

    Private Sub frmMatVp_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' CloseMinForma runs before Dispose, while the form is still usable.
        CloseMinForma(Me)
        Me.Dispose()
    End Sub
    '--------------------------------------------------------------------------------------------
    Private Sub ResizeMinMax(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        MinMaxForma(Me)
    End Sub

End Class
