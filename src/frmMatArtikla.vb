''' <summary>
''' Articles of the current price list (MatArtikla keyed by Firma = vlngSifarnik and the text code
''' Sifra), with the columns that ArtCit and the stock lists read: Naziv and its continuation
''' Rezerva, Jm, Tb, Grupa, Tip, Indikator, IndikatorVA (drink/food), Taksa, PlanskaCena,
''' Rezerva1 (account), Barkod and Zamena. Opened with F8 from the document forms; keyboard entry
''' as in frmMatTb; prints through frmMatArtiklaSif.
''' </summary>
Public Class frmMatArtikla
    ''' <summary>
    ''' Holds the rows of the last PrikaziZapis lookup, and myAdapterF is the adapter that filled
    ''' it; UpisiZapis and BrisiZapis write back through that pair, so a code must have been looked
    ''' up before saving or deleting.
    ''' </summary>
    Dim myTable1 As New DataTable
    Dim myAdapterF As OleDb.OleDbDataAdapter
    Dim Red1 As DataRow
    Dim BrojRedova As Integer
    Dim gSQL As String
    ''' <summary>
    ''' True when the code in T1 was found by PrikaziZapis; it decides whether UpisiZapis inserts a
    ''' new row or updates the loaded one, and whether F11 may delete.
    ''' </summary>
    Dim vbooZapisPostoji As Boolean
    '--------------------------------------------------------------
    Private Sub frmMatArtikla_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' Stores this form in the shared NazivForme on every activation, so the value follows
        ' whichever form was brought to the front last.
        NazivForme = Me
    End Sub
    '--------------------------------------------------------------
    Private Sub frmMatArtikla_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        NazivForme = Me
        NajvecaSifra()
    End Sub
    '--------------------------------------------------------------
    Private Sub T1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles T14.KeyDown, T13.KeyDown, T12.KeyDown, T11.KeyDown, T10.KeyDown, T9.KeyDown, T8.KeyDown, T7.KeyDown, T6.KeyDown, T5.KeyDown, T4.KeyDown, T3.KeyDown, T2.KeyDown, T1.KeyDown
        ' The shared StojiNaTB and ImePolja are set here, and KeyPress, TRAZI and Leave read them
        ' afterwards; KeyDown fires before KeyPress for the same key, so the filtering in KeyPress
        ' sees the current box.
        StojiNaTB = CType(sender, TextBox)
        ImePolja = StojiNaTB.Name

        Select Case e.KeyCode
            Case Keys.Enter
                Select Case ImePolja
                    Case "T1"
                        ' An empty code keeps focus on T1, and no lookup runs.
                        If StojiNaTB.Text = "" Then
                            StojiNaTB.Focus()
                            Exit Sub
                        End If
                        ' The code is upper-cased before the lookup, so typing "ab1" finds and
                        ' saves the article AB1.
                        StojiNaTB.Text = UCase(StojiNaTB.Text)
                        PrikaziZapis(StojiNaTB.Text)
                        Skok(StojiNaTB)
                    Case "T2"
                        If StojiNaTB.Text = "" Then
                            StojiNaTB.Focus() : Exit Sub
                        End If
                        Skok(StojiNaTB)
                    ' These three fields hold codes, so their looked-up names are refreshed before
                    ' focus moves on.
                    Case "T5", "T6", "T12"
                        Nazivi()
                        Skok(StojiNaTB)
                    ' Enter on the last field saves the record. UpisiZapis reads T1–T14 before
                    ' BrisiFormu clears the form, so this order must be kept.
                    Case "T14"
                        T14.Enabled = False
                        T1.Enabled = True
                        T1.Focus()
                        UpisiZapis()
                        BrisiFormu("0")
                        Nazivi()
                        Exit Sub
                    Case Else
                        Skok(StojiNaTB)
                End Select
            ' Escape closes the form from the code field; from any other field it steps back
            ' through Nazad.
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
            ' Deletion is allowed only while the cursor is on the name, continuation or unit
            ' field; F11 on any other field does nothing.
            Case Keys.F11
                Select Case ImePolja
                    Case "T2", "T3", "T4"
                    Case Else
                        Exit Sub
                End Select
                If vbooZapisPostoji = True Then
                    BrisiZapis()
                    ' If the user answered No, BrisiZapis leaves the flag True, so the form keeps
                    ' the record on screen.
                    If vbooZapisPostoji Then Exit Sub
                    BrisiFormu(0)
                    Nazivi()
                    StojiNaTB.Enabled = False
                    T1.Enabled = True
                    T1.Focus()
                Else
                    MsgBox("ARTIKAL ne postoji!", vbInformation, "Brisanje artikla")
                End If
            Case Keys.F12
                cmdKraj_Click(cmdKraj, New System.EventArgs)
        End Select
    End Sub
    '------------------------------------------------------------------------------
    Private Sub PrikaziZapis(ByVal vvarSifra As String)
        ' The lookup is parameterised by price list and code. CitajTabeluP fills myTable1, and the
        ' adapter it returns is kept for the later Update or Delete.
        gSQL = "SELECT * FROM MatArtikla WHERE Firma = ? AND Sifra = ?"
        myAdapterF = CitajTabeluP(myTable1, gSQL, vlngSifarnik, vvarSifra)
        BrojRedova = myTable1.Rows.Count
        ' An unknown code starts a new article: the flag is set to False so that UpisiZapis
        ' inserts the record under the typed code.
        If BrojRedova = 0 Then
            BrisiFormu(1)
            Nazivi()
            vbooZapisPostoji = False
            Exit Sub
        End If
        ' Only the first returned row is shown, and it is also the row that BrisiZapis deletes.
        Red1 = myTable1.Rows(0)
        With Red1
            T1.Text = .Item("Sifra")
            ' ToString turns a NULL column into an empty string, so a record with missing values
            ' still loads.
            T2.Text = .Item("Naziv").ToString
            T3.Text = .Item("Rezerva").ToString
            T4.Text = .Item("Jm").ToString
            T5.Text = .Item("Tb").ToString
            T6.Text = .Item("Grupa").ToString
            T7.Text = .Item("Tip").ToString
            T8.Text = .Item("Indikator").ToString
            T9.Text = .Item("IndikatorVA").ToString
            T10.Text = .Item("Taksa").ToString
            T11.Text = .Item("PlanskaCena").ToString
            T12.Text = .Item("Rezerva1").ToString
            T13.Text = .Item("Barkod").ToString
            T14.Text = .Item("Zamena").ToString
            vbooZapisPostoji = True
        End With
        Nazivi()
    End Sub
    '------------------------------------------------------------------
    ''' <summary>
    ''' Names of the tariff, group and account beside their codes.
    ''' </summary>
    Private Sub Nazivi()
        lbl5.Text = "" : lbl6.Text = "" : lbl12.Text = ""
        If T5.Text <> "" Then lbl5.Text = NazivSifre("SELECT Naziv FROM MatTb WHERE Sifra = ?", Val(T5.Text))
        ' Groups are looked up by vlngSIFRA_FIRME, while articles are keyed by vlngSifarnik;
        ' tariffs and accounts are looked up by code alone.
        If T6.Text <> "" Then lbl6.Text = NazivSifre("SELECT Naziv FROM MatGrupa WHERE Firma = ? AND Sifra = ?", vlngSIFRA_FIRME, Val(T6.Text))
        If T12.Text <> "" Then lbl12.Text = NazivSifre("SELECT Naziv FROM MatKonto WHERE Sifra = ?", T12.Text)
    End Sub
    '------------------------------------------------------------------
    Private Sub UpisiZapis()
        If vbooZapisPostoji = False Then
            ' Only a new row gets its key columns; an existing row keeps the Firma and Sifra it
            ' was loaded with, even if T1 was changed.
            Red1 = myTable1.NewRow
            Red1.Item("Firma") = vlngSifarnik
            Red1.Item("Sifra") = T1.Text
        End If
        With Red1
            .Item("Naziv") = T2.Text
            .Item("Rezerva") = T3.Text & ""
            .Item("Jm") = T4.Text & ""
            ' Val converts an empty field to 0 and stops at the first character that is not part
            ' of a number, so "12abc" is stored as 12.
            .Item("Tb") = Val(T5.Text)
            .Item("Grupa") = Val(T6.Text)
            .Item("Tip") = Val(T7.Text)
            .Item("Indikator") = Val(T8.Text)
            .Item("IndikatorVA") = Val(T9.Text)
            .Item("Taksa") = Val(T10.Text)
            .Item("PlanskaCena") = Val(T11.Text)
            ' The account code is stored through Val, so leading zeros are dropped: "0201" becomes
            ' 201.
            .Item("Rezerva1") = Val(T12.Text)
            .Item("Barkod") = T13.Text & ""
            .Item("Zamena") = T14.Text & ""
        End With
        ' Only a new row is added to the table. An edited row is already in myTable1, and the
        ' Update call writes either change through the adapter.
        If vbooZapisPostoji = False Then myTable1.Rows.Add(Red1)
        myAdapterF.Update(myTable1)
        ' The highest-code label is refreshed after every save.
        NajvecaSifra()
    End Sub
    '----------------------------------------------------------------------------
    Private Sub BrisiZapis()
        Dim vI As Short
        If vbooZapisPostoji = True Then
            ' No is the default button, so pressing Enter on the question cancels the deletion.
            vI = MsgBox("Da li ste sigurni ?", vbQuestion + vbCritical + vbYesNo + vbDefaultButton2, "Brisanje artikla")
            If vI = vbNo Then Exit Sub
            ' The row is marked deleted and is removed from the database only when Update runs.
            myTable1.Rows(0).Delete()
            myAdapterF.Update(myTable1)
            NajvecaSifra()
            vbooZapisPostoji = False
        End If
    End Sub
    '----------------------------------------------------------------------------
    Private Sub T1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles T14.KeyPress, T13.KeyPress, T12.KeyPress, T11.KeyPress, T10.KeyPress, T9.KeyPress, T8.KeyPress, T7.KeyPress, T6.KeyPress, T5.KeyPress, T4.KeyPress, T3.KeyPress, T2.KeyPress, T1.KeyPress
        ' Backspace always passes through, and "[" is blocked in every field.
        If e.KeyChar = vbBack Then Exit Sub
        If e.KeyChar = "[" Then e.KeyChar = Chr(0)
        Select Case ImePolja
            ' These code and indicator fields accept digits only; Taksa (T10) and PlanskaCena
            ' (T11) are not filtered, so they can take decimal separators.
            Case "T5", "T6", "T7", "T8", "T9", "T12"
                strCeliBrojevi = "0123456789"
                If InStr(strCeliBrojevi, e.KeyChar) = 0 Then e.KeyChar = Chr(0)
        End Select
    End Sub
    '-----------------------------------------------------------------------------
    Private Sub T1_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles T14.Enter, T13.Enter, T12.Enter, T11.Enter, T10.Enter, T9.Enter, T8.Enter, T7.Enter, T6.Enter, T5.Enter, T4.Enter, T3.Enter, T2.Enter, T1.Enter
        StojiNaTB = CType(sender, TextBox)
        ' All text is selected on entry, so typing replaces the old value; the yellow background
        ' marks the active box.
        StojiNaTB.Select(0, Len(StojiNaTB.Text))
        StojiNaTB.BackColor = Color.Yellow
        StojiNaTB.Focus()
    End Sub
    '--------------------------------------------------------------------------
    Private Sub T1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles T14.Leave, T13.Leave, T12.Leave, T11.Leave, T10.Leave, T9.Leave, T8.Leave, T7.Leave, T6.Leave, T5.Leave, T4.Leave, T3.Leave, T2.Leave, T1.Leave
        ' The colour is reset on StojiNaTB rather than on the sender, so this relies on StojiNaTB
        ' still pointing at the box being left.
        StojiNaTB.BackColor = Color.White
    End Sub
    '-----------------------
    Private Sub NajvecaSifra()
        Dim myTableN As New DataTable
        ' MAX over the text Sifra compares strings, so with the codes "9" and "10" the label shows
        ' "9".
        CitajTabeluP(myTableN, "SELECT MAX(Sifra) AS [NajvecaSifra] FROM MatArtikla WHERE Firma = ?", vlngSifarnik)
        ' MAX with no matching rows still returns one row holding NULL, and that NULL is shown as
        ' "NE POSTOJI".
        If IsDBNull(myTableN.Rows(0).Item("NajvecaSifra")) Then
            lbl21.Text = "NE POSTOJI"
        Else
            lbl21.Text = myTableN.Rows(0).Item("NajvecaSifra")
        End If
    End Sub
    '-----------------------------------
    Private Sub T1_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles T1.MouseDoubleClick
        ' Unlike the F2 path, vintIndexTB receives the previously active box before StojiNaTB is
        ' switched to T1.
        vintIndexTB = StojiNaTB
        StojiNaTB = CType(sender, TextBox)
        ImePolja = StojiNaTB.Name
        TRAZI(e)
    End Sub
    '-----------------------------------------
    Private Sub TRAZI(ByVal e As System.EventArgs)
        ' IzabranaSifra is cleared first, so a grid that is closed without a choice leaves every
        ' field unchanged.
        IzabranaSifra = ""
        strRedosled = "Naziv"
        Select Case ImePolja
            Case "T1"
                ' Before frmGridF2 opens, FirmaDod is set per lookup: the price list for articles,
                ' empty for tariffs, the firm code for groups, and 99999999 for accounts.
                FirmaDod = vlngSifarnik
                strSQL = "SELECT Sifra, Naziv, Jm FROM MatArtikla"
                frmGridF2.ShowDialog()
                If Len(IzabranaSifra) > 0 Then
                    T1.Text = IzabranaSifra
                    ' Picking an article loads it at once; for the other fields the code is only
                    ' filled in, and the name label is refreshed when Enter is pressed.
                    PrikaziZapis(IzabranaSifra)
                End If
            Case "T5"
                FirmaDod = ""
                strSQL = "SELECT Sifra, Naziv, Indikator FROM MatTb"
                frmGridF2.ShowDialog()
                If Len(IzabranaSifra) > 0 Then StojiNaTB.Text = IzabranaSifra
            Case "T6"
                FirmaDod = vlngSIFRA_FIRME
                strSQL = "SELECT Sifra, Naziv FROM MatGrupa"
                frmGridF2.ShowDialog()
                If Len(IzabranaSifra) > 0 Then StojiNaTB.Text = IzabranaSifra
            Case "T12"
                FirmaDod = 99999999
                strSQL = "SELECT Sifra, Naziv FROM MatKonto"
                frmGridF2.ShowDialog()
                If Len(IzabranaSifra) > 0 Then StojiNaTB.Text = IzabranaSifra
        End Select
        ' The Enter handler is run again after the dialog, so the box is reselected and
        ' highlighted.
        T1_Enter(StojiNaTB, e)
    End Sub
    '========================================================================================
    Private Sub cmdStampaj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdStampaj.Click
        frmMatArtiklaSif.ShowDialog()
        ' After printing, the current box is disabled and entry returns to the code field.
        If StojiNaTB IsNot Nothing Then StojiNaTB.Enabled = False
        T1.Enabled = True
        T1.Focus()
    End Sub

    Private Sub cmdKraj_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdKraj.Click
        Me.Close()
    End Sub

    Private Sub frmMatArtikla_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' CloseMinForma runs before Dispose. Disposing the default instance means the next opening
        ' from a menu creates a fresh form.
        CloseMinForma(Me)
        Me.Dispose()
    End Sub
    '--------------------------------------------------------------------------------------------
    Private Sub ResizeMinMax(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        MinMaxForma(Me)
    End Sub

End Class
