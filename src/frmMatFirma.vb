''' <summary>
''' Firms (MatFirma: Sifra, Naziv, Mesto, Sifarnik = the article list the firm uses, PDV "DA"/"NE",
''' Rez1 = the invoice layout, Logo = the picture the login shows). Opened with F8 from the login's
''' firm field and from MATICNI PODACI; keyboard entry as in frmMatTb.
''' </summary>
Public Class frmMatFirma
    ''' <summary>
    ''' Filled by PrikaziZapis with the MatFirma rows for the typed code; only Rows(0) is shown,
    ''' saved or deleted. UpisiZapis builds a new row from this table's schema, so PrikaziZapis must
    ''' have filled it first.
    ''' </summary>
    Dim myTable1 As New DataTable
    ''' <summary>
    ''' Adapter that CitajTabeluP returned with the last read; Update on it writes the added,
    ''' changed or deleted row of myTable1 back to MatFirma.
    ''' </summary>
    Dim myAdapterF As OleDb.OleDbDataAdapter
    Dim Red1 As DataRow
    ''' <summary>
    ''' True once PrikaziZapis found the code. It decides whether Enter on T6 updates Red1 or adds a
    ''' new row, and whether F11 may delete.
    ''' </summary>
    Dim vbooZapisPostoji As Boolean
    ''' <summary>
    ''' Logo bytes of the firm shown, or of a file picked with cmdLogo. They are reset on every
    ''' read, so one firm's logo is not saved with the next firm.
    ''' </summary>
    Dim LogoBajtovi() As Byte
    '--------------------------------------------------------------
    Private Sub frmMatFirma_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' Activated and Load both point the shared NazivForme at this form, so it points here
        ' again whenever the form regains activation, for example after a dialog closes.
        NazivForme = Me
    End Sub
    '--------------------------------------------------------------
    Private Sub frmMatFirma_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        NazivForme = Me
        NajvecaSifra()
    End Sub
    '--------------------------------------------------------------
    Private Sub T1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles T6.KeyDown, T5.KeyDown, T4.KeyDown, T3.KeyDown, T2.KeyDown, T1.KeyDown
        ' The field name is recorded here in ImePolja. T1_KeyPress, which fires after KeyDown for
        ' the same key, reads it to decide which characters to allow.
        StojiNaTB = CType(sender, TextBox)
        ImePolja = StojiNaTB.Name

        Select Case e.KeyCode
            Case Keys.Enter
                Select Case ImePolja
                    Case "T1"
                        ' An empty code or one longer than five characters keeps the cursor here.
                        ' For example "123456" is refused, while "00042" passes: Val makes it 42,
                        ' firm 42 is read, and T1 then shows "42".
                        If StojiNaTB.Text = "" Or Len(StojiNaTB.Text) > 5 Then
                            StojiNaTB.Focus()
                            Exit Sub
                        End If
                        ' PrikaziZapis must run before the cursor leaves T1. It sets
                        ' vbooZapisPostoji and refills myTable1, whose schema UpisiZapis needs to
                        ' build a new row.
                        PrikaziZapis(CInt(Val(StojiNaTB.Text)))
                        Skok(StojiNaTB)
                    Case "T2"
                        If StojiNaTB.Text = "" Then
                            StojiNaTB.Focus() : Exit Sub
                        End If
                        Skok(StojiNaTB)
                    Case "T6"
                        ' Enter on the last field saves. The cursor returns to T1 for the next
                        ' firm, the row is written, the fields are cleared and the preview is
                        ' emptied.
                        T6.Enabled = False
                        T1.Enabled = True
                        T1.Focus()
                        UpisiZapis()
                        BrisiFormu(0)
                        PictureBox1.Image = Nothing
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
            Case Keys.F11
                ' F11 is ignored on the code field; it works from any later field.
                If ImePolja = "T1" Then Exit Sub
                If vbooZapisPostoji = True Then
                    BrisiZapis()
                    ' BrisiZapis leaves the flag True when the user answers No, so the form then
                    ' stays exactly as it was.
                    If vbooZapisPostoji Then Exit Sub
                    BrisiFormu(0)
                    PictureBox1.Image = Nothing
                    StojiNaTB.Enabled = False
                    T1.Enabled = True
                    T1.Focus()
                Else
                    MsgBox("FIRMA ne postoji!", vbInformation, "Brisanje FIRME")
                End If
            Case Keys.F12
                cmdKraj_Click(cmdKraj, New System.EventArgs)
        End Select
    End Sub
    '------------------------------------------------------------------------------
    Private Sub PrikaziZapis(ByVal vvarSifra As Long)
        myAdapterF = CitajTabeluP(myTable1, "SELECT * FROM MatFirma WHERE Sifra = ?", vvarSifra)
        ' Cleared before the lookup, so a code with no row, or a row without a logo, shows no
        ' picture and saves no stale bytes.
        LogoBajtovi = Nothing
        PictureBox1.Image = Nothing
        If myTable1.Rows.Count = 0 Then
            ' No firm has this code, so vbooZapisPostoji turns False and the next save inserts a
            ' new row with the typed code.
            BrisiFormu(1)
            vbooZapisPostoji = False
            Exit Sub
        End If
        Red1 = myTable1.Rows(0)
        With Red1
            T1.Text = .Item("Sifra")
            T2.Text = .Item("Naziv").ToString
            T3.Text = .Item("Mesto").ToString
            T4.Text = .Item("Sifarnik").ToString
            T5.Text = .Item("PDV").ToString
            T6.Text = .Item("Rez1").ToString
            ' A NULL Logo is skipped. Otherwise the stored bytes are kept for saving and decoded
            ' into the preview with Image.FromStream.
            If Not IsDBNull(.Item("Logo")) Then
                LogoBajtovi = .Item("Logo")
                PictureBox1.Image = Image.FromStream(New System.IO.MemoryStream(LogoBajtovi))
            End If
        End With
        vbooZapisPostoji = True
    End Sub
    '------------------------------------------------------------------
    Private Sub UpisiZapis()
        ' For a new firm the row is created from myTable1's schema and gets its key only here; an
        ' existing row keeps its Sifra.
        If vbooZapisPostoji = False Then
            Red1 = myTable1.NewRow
            Red1.Item("Sifra") = CInt(Val(T1.Text))
        End If
        With Red1
            .Item("Naziv") = T2.Text
            .Item("Mesto") = T3.Text
            ' Val turns the numeric text into numbers, so an empty T4 or T6 is stored as 0 and
            ' "12x" is stored as 12.
            .Item("Sifarnik") = Val(T4.Text)
            ' PDV is stored upper-cased, so "da" is saved as "DA".
            .Item("PDV") = UCase(T5.Text)
            .Item("Rez1") = Val(T6.Text)
            ' Without logo bytes the Logo column is not touched: an existing firm keeps its stored
            ' logo and a new firm gets none.
            If LogoBajtovi IsNot Nothing Then .Item("Logo") = LogoBajtovi
        End With
        If vbooZapisPostoji = False Then myTable1.Rows.Add(Red1)
        ' Writes the added or changed row. NajvecaSifra then refreshes lbl21, because a new code
        ' may now be the highest.
        myAdapterF.Update(myTable1)
        NajvecaSifra()
    End Sub
    '----------------------------------------------------------------------------
    Private Sub BrisiZapis()
        ' The F11 handler checks vbooZapisPostoji before calling this; the method itself only asks
        ' for confirmation and deletes row 0 of myTable1.
        Dim vI As Short
        vI = MsgBox("Da li ste sigurni ?", vbQuestion + vbCritical + vbYesNo + vbDefaultButton2, "Brisanje FIRME")
        ' On No the flag stays True, and the F11 handler uses that to stop.
        If vI = vbNo Then Exit Sub
        ' Delete only marks the row; the Update that follows issues the delete in MatFirma.
        myTable1.Rows(0).Delete()
        myAdapterF.Update(myTable1)
        NajvecaSifra()
        vbooZapisPostoji = False
    End Sub
    '----------------------------------------------------------------------------
    Private Sub T1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles T6.KeyPress, T5.KeyPress, T4.KeyPress, T3.KeyPress, T2.KeyPress, T1.KeyPress
        ' Backspace always passes, and "[" is dropped in every field.
        If e.KeyChar = vbBack Then Exit Sub
        If e.KeyChar = "[" Then e.KeyChar = Chr(0)
        Select Case ImePolja
            ' T1, T4 and T6 take digits only. Setting KeyChar to Chr(0) discards the key.
            Case "T1", "T4", "T6"
                strCeliBrojevi = "0123456789"
                If InStr(strCeliBrojevi, e.KeyChar) = 0 Then e.KeyChar = Chr(0)
        End Select
    End Sub
    '-----------------------------------------------------------------------------
    Private Sub T1_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles T6.Enter, T5.Enter, T4.Enter, T3.Enter, T2.Enter, T1.Enter
        StojiNaTB = CType(sender, TextBox)
        ' Selecting the whole text lets the first typed key replace the old value.
        StojiNaTB.Select(0, Len(StojiNaTB.Text))
        StojiNaTB.BackColor = Color.Yellow
    End Sub
    '--------------------------------------------------------------------------
    Private Sub T1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles T6.Leave, T5.Leave, T4.Leave, T3.Leave, T2.Leave, T1.Leave
        ' Uses StojiNaTB rather than sender. It still names the field being left, because the next
        ' field's Enter, which reassigns it, comes after this Leave.
        StojiNaTB.BackColor = Color.White
    End Sub
    '-----------------------
    Private Sub NajvecaSifra()
        Dim myTableN As New DataTable
        ' MAX over an empty table still returns one row holding NULL, so Rows(0) always exists,
        ' and NULL is shown as "NE POSTOJI".
        CitajTabeluP(myTableN, "SELECT MAX(Sifra) AS [NajvecaSifra] FROM MatFirma")
        If IsDBNull(myTableN.Rows(0).Item("NajvecaSifra")) Then
            lbl21.Text = "NE POSTOJI"
        Else
            lbl21.Text = myTableN.Rows(0).Item("NajvecaSifra")
        End If
    End Sub
    '-----------------------------------------
    Private Sub TRAZI(ByVal e As System.EventArgs)
        ' The lookup works only from the code field. The shared globals are set before frmGridF2
        ' opens.
        If ImePolja = "T1" Then
            ' Cleared first, so an empty IzabranaSifra after the dialog means nothing was chosen.
            IzabranaSifra = ""
            strRedosled = "Naziv"
            FirmaDod = ""
            strSQL = "SELECT Sifra, Naziv, Mesto FROM MatFirma"
            frmGridF2.ShowDialog()
            If Len(IzabranaSifra) > 0 Then
                T1.Text = IzabranaSifra
                PrikaziZapis(CInt(Val(IzabranaSifra)))
            End If
            ' Reapplies selection and highlight to the current field once the dialog has taken and
            ' returned focus.
            T1_Enter(StojiNaTB, e)
        End If
    End Sub
    '========================================================================================
    ''' <summary>
    ''' Picks the logo file for the firm shown; it is written with the firm's other fields.
    ''' </summary>
    Private Sub cmdLogo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdLogo.Click
        Dim Logo As New OpenFileDialog
        Logo.Filter = "Slike|*.bmp;*.jpg;*.jpeg;*.gif;*.png"
        If Logo.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' The whole file is read into memory. It reaches the database only when Enter on T6
            ' saves the firm.
            LogoBajtovi = System.IO.File.ReadAllBytes(Logo.FileName)
            PictureBox1.Image = Image.FromStream(New System.IO.MemoryStream(LogoBajtovi))
        End If
        ' Returns the cursor to the field that had it before the button was clicked.
        If StojiNaTB IsNot Nothing Then StojiNaTB.Focus()
    End Sub

    Private Sub cmdKraj_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdKraj.Click
        Me.Close()
    End Sub

    Private Sub frmMatFirma_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' CloseMinForma runs before Dispose, while the form still exists.
        CloseMinForma(Me)
        Me.Dispose()
    End Sub
    '--------------------------------------------------------------------------------------------
    Private Sub ResizeMinMax(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        MinMaxForma(Me)
    End Sub
End Class
