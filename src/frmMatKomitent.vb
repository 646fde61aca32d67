' Edits single records of the MatKomitent table from a keyboard-driven form of 24 text boxes, T1
' to T24, with T1 holding the numeric key Sifra. Enter in T1 loads the record through
' PrikaziZapis. Enter in the other boxes moves forward through Skok. Enter in T24 saves through
' UpisiZapis, and F11 deletes through BrisiZapis. All three share myTableM, Red1 and
' vbooZapisPostoji, so the T1 lookup has to run before a save or delete. The form also shares
' module-level state with other code: StojiNaTB and ImePolja name the current box, and
' CitajTabeluM returns its results in BrojRedovaWM and RedWM. Before that, Load widens text
' columns in several tables once.
Option Strict Off
Option Explicit On
Imports System.Data.OleDb
Imports VB = Microsoft.VisualBasic
Public Class frmMatKomitent
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Rows read for MatKomitent by CitajTabeluM, both the record lookup and the MAX(Sifra) query.
    ''' Saving and deleting write back through myAdapterM.
    ''' </summary>
    Dim myTableM As New DataTable
    ''' <summary>
    ''' Used only by the PIB duplicate check in ImaLiPib, so that check does not touch the record
    ''' held in myTableM.
    ''' </summary>
    Dim myTableC As New DataTable
    ''' <summary>
    ''' The record currently shown: either the row loaded by PrikaziZapis, or a new row created in
    ''' UpisiZapis.
    ''' </summary>
    Dim Red1 As DataRow
    Dim BrojRedova As Integer
    Dim gSQL As String
    Dim gSQLC As String
    Dim vstrSQLSel As String
    ''' <summary>
    ''' True only after PrikaziZapis has filled the form from an existing row. It decides between
    ''' update and insert in UpisiZapis and allows deletion on F11.
    ''' </summary>
    Dim vbooZapisPostoji As Boolean
    ''' <summary>
    ''' Publishes this form in the global NazivForme each time it is activated, so shared routines
    ''' act on it.
    ''' </summary>
    Private Sub frmMatKomitent_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        NazivForme = Me
    End Sub
    ''' <summary>
    ''' Runs a one-time schema widening, then shows the highest existing code.
    ''' </summary>
    Private Sub frmMatKomitent_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim vintDuzinaNaziv As Integer
        'Provera duzine polja tabele
        vintDuzinaNaziv = DuzinaPoljaTabele("MatKomitent", "Naziv")
        ' The length of MatKomitent.Naziv acts as the marker. If it reads 50, every ALTER below
        ' runs and Naziv becomes 255, so on the next load the check reads 255 and the block is
        ' skipped.
        If vintDuzinaNaziv <> 255 Then
            vstrSQLSel = "ALTER TABLE MatKomitent ALTER COLUMN Naziv TEXT(255)"
            mySelectComand.CommandText = vstrSQLSel
            mySelectComand.Connection = cnADONet1
            Razno = mySelectComand.ExecuteNonQuery()
            vstrSQLSel = "ALTER TABLE MatKomitent ALTER COLUMN Adresa TEXT(100)"
            mySelectComand.CommandText = vstrSQLSel
            mySelectComand.Connection = cnADONet1
            Razno = mySelectComand.ExecuteNonQuery()
            'UPDATE VELICINE POLJA U CENOVNIMA I ROBI
            vstrSQLSel = "ALTER TABLE RobPDVi ALTER COLUMN Naziv TEXT(255)"
            mySelectComand.CommandText = vstrSQLSel
            mySelectComand.Connection = cnADONet1
            Razno = mySelectComand.ExecuteNonQuery()
            Razno = mySelectComand.ExecuteNonQuery()
            vstrSQLSel = "ALTER TABLE RobPDVKir ALTER COLUMN Naziv TEXT(255)"
            mySelectComand.CommandText = vstrSQLSel
            mySelectComand.Connection = cnADONet1
            Razno = mySelectComand.ExecuteNonQuery()
            Razno = mySelectComand.ExecuteNonQuery()
            vstrSQLSel = "ALTER TABLE RobPDVPom ALTER COLUMN Naziv TEXT(255)"
            mySelectComand.CommandText = vstrSQLSel
            mySelectComand.Connection = cnADONet1
            Razno = mySelectComand.ExecuteNonQuery()
            Razno = mySelectComand.ExecuteNonQuery()
            vstrSQLSel = "ALTER TABLE RobPDVKur ALTER COLUMN Naziv TEXT(255)"
            mySelectComand.CommandText = vstrSQLSel
            mySelectComand.Connection = cnADONet1
            Razno = mySelectComand.ExecuteNonQuery()
            Razno = mySelectComand.ExecuteNonQuery()
            vstrSQLSel = "ALTER TABLE RobPDVpomKur ALTER COLUMN Naziv TEXT(255)"
            mySelectComand.CommandText = vstrSQLSel
            mySelectComand.Connection = cnADONet1
            Razno = mySelectComand.ExecuteNonQuery()
            Razno = mySelectComand.ExecuteNonQuery()
            vstrSQLSel = "ALTER TABLE RobPDVpomKurUvoz ALTER COLUMN Naziv TEXT(255)"
            mySelectComand.CommandText = vstrSQLSel
            mySelectComand.Connection = cnADONet1
            Razno = mySelectComand.ExecuteNonQuery()
            Razno = mySelectComand.ExecuteNonQuery()
            vstrSQLSel = "ALTER TABLE RobPDVu ALTER COLUMN Naziv TEXT(255)"
            mySelectComand.CommandText = vstrSQLSel
            mySelectComand.Connection = cnADONet1
            Razno = mySelectComand.ExecuteNonQuery()
            Razno = mySelectComand.ExecuteNonQuery()
        End If
        ' Set again here because the ALTER block may run before the first Activated event.
        NazivForme = Me
        NajvecaSifra()
    End Sub
    ''' <summary>
    ''' One handler for all 24 boxes, dispatched first by key and then by the name of the box that
    ''' raised the event.
    ''' </summary>
    Private Sub T1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles T1.KeyDown, _
            T17.KeyDown, T13.KeyDown, T16.KeyDown, T14.KeyDown, T15.KeyDown, T2.KeyDown, T3.KeyDown, _
            T4.KeyDown, T5.KeyDown, T6.KeyDown, T7.KeyDown, T8.KeyDown, T9.KeyDown, T10.KeyDown, _
            T11.KeyDown, T12.KeyDown, T18.KeyDown, T19.KeyDown, T20.KeyDown, T21.KeyDown, T22.KeyDown, _
            T23.KeyDown, T24.KeyDown
        Dim vintSifra As Long
        ' StojiNaTB and ImePolja are module-level, so Skok, Nazad, TRAZI and the KeyPress filter
        ' all read the box recorded here.
        StojiNaTB = sender
        ImePolja = StojiNaTB.Name
        Select Case e.KeyCode
            Case System.Windows.Forms.Keys.Enter
                Select Case ImePolja
                    Case "T1"
                        ' T1 accepts 1 to 5 characters. For example, "123456" has length 6, so
                        ' focus stays in T1 and nothing is loaded.
                        If StojiNaTB.Text = "" Or VB.Len(StojiNaTB.Text) > 5 Then
                            StojiNaTB.Focus()
                        Else
                            ' KeyPress lets only digits into T1, so Val reads the whole entry as a
                            ' number.
                            vintSifra = CInt(Val(StojiNaTB.Text))
                            PrikaziZapis(vintSifra)
                            Skok(StojiNaTB)
                        End If
                    Case "T2"
                        If StojiNaTB.Text = "" Then
                            StojiNaTB.Focus()
                        Else
                            Skok(StojiNaTB)
                        End If
                    Case "T4"
                        ' T4 advances only with fewer than 6 characters; a longer entry keeps
                        ' focus where it is.
                        If VB.Len(StojiNaTB.Text) < 6 Then
                            Skok(StojiNaTB)
                        End If
                    ' A duplicate PIB only raises a warning, and the cursor still moves on.
                    Case "T10"
                        'Provera da li taj komitent vec postoji
                        If Not Len(T10.Text) = 0 Then
                            Call ImaLiPib()
                        End If
                        Skok(StojiNaTB)
                    Case "T11"
                        ' Exact, case-sensitive match against four codes. Any other text,
                        ' including an empty box, returns without moving focus.
                        If Not (StojiNaTB.Text = "DA") And Not (StojiNaTB.Text = "NE") And Not (StojiNaTB.Text = "OS") And Not (StojiNaTB.Text = "FL") Then
                            Exit Sub
                        End If
                        Skok(StojiNaTB)
                    Case "T18"
                        ' The travelling-salesperson name is resolved into lbl4 only when that
                        ' table exists in the database.
                        If DaLiPostojiTabela("MatTrgovackiPutnik") = True Then
                            strSifra_cit = StojiNaTB.Text
                            Call TrgovackiCit()
                            lbl4.Text = strNaziv_cit
                        End If
                        Skok(StojiNaTB)
                    Case "T23"
                        If Len(StojiNaTB.Text) < 2 Then
                            Skok(StojiNaTB)
                        End If
                    ' Enter in T24 is the save point. It locks T24, returns to T1, writes the
                    ' record and clears the form for the next code.
                    Case "T24"
                        T24.Enabled = False
                        T1.Enabled = True
                        T1.Focus()
                        UpisiZapis()
                        BrisiFormu(0)
                        lbl4.Text = ""
                    Case Else
                        Skok(StojiNaTB)
                End Select
            ' Escape in T1 closes the form; in any other box it steps back one field.
            Case System.Windows.Forms.Keys.Escape
                Select Case ImePolja
                    Case "T1"
                        Me.Close()
                    Case Else
                        Nazad(StojiNaTB)
                End Select
            Case System.Windows.Forms.Keys.F1
                Select Case ImePolja
                    ' A string range: with ordinary text ordering "T10" falls between "T1" and
                    ' "T2", so which boxes match depends on the value of PosTex.
                    Case "T1" To PosTex
                End Select
            Case System.Windows.Forms.Keys.F2
                ' vintIndexTB records which box started the lookup before TRAZI opens the grid.
                vintIndexTB = StojiNaTB
                Call TRAZI(e)
            Case System.Windows.Forms.Keys.F3
                vintIndexTB = StojiNaTB
                ' The dialog opens only once a code has been typed. Either way, the current box is
                ' then re-highlighted through T1_Enter.
                If Not T1.Text = "" Then
                    frmMatKomitentPom.ShowDialog()
                Else
                    MsgBox("Niste uneli sifru komitenta")
                End If
                T1_Enter(StojiNaTB, e)
            Case System.Windows.Forms.Keys.F8
                vintIndexTB = StojiNaTB
                frmMatTrgovackiPutnik.ShowDialog()
            Case System.Windows.Forms.Keys.F10
                MsgBox("Taster F10 za sada nema funkciju !", MsgBoxStyle.Information, "Obavestenje")
            ' Deletion is offered only from T2, T3 or T4, and only for a loaded record.
            Case System.Windows.Forms.Keys.F11
                Select Case ImePolja
                    Case "T2", "T3", "T4"
                        If vbooZapisPostoji = True Then
                            'Brisanje Zapisa !!!
                            BrisiZapis()
                            ' BrisiZapis leaves the flag True when the user answers No, so the
                            ' form is cleared only after an actual delete.
                            If vbooZapisPostoji = False Then
                                BrisiFormu(0)
                                lbl4.Text = ""
                                StojiNaTB.Enabled = False
                                T1.Enabled = True
                                T1.Focus()
                            End If
                        Else
                            MsgBox("KOMITENT ne postoji!", MsgBoxStyle.Information, "Brisanje komitenta")
                        End If
                End Select
            Case System.Windows.Forms.Keys.F12
                Select Case ImePolja
                    Case "T1" To PosTex
                        cmdKraj_Click(cmdKraj, New System.EventArgs())
                End Select
        End Select
    End Sub
    ''' <summary>
    ''' Loads one record by code into the boxes. It sets vbooZapisPostoji so the later save either
    ''' updates this row or inserts a new one.
    ''' </summary>
    Private Sub PrikaziZapis(ByRef vvarSifra As Long)
        'Samo glavni podaci iz MatKomitent
        gSQL = "SELECT * FROM MatKomitent " & "WHERE Sifra = " & vvarSifra & ""
        Call CitajTabeluM(myTableM, gSQL, " ")
        BrojRedova = BrojRedovaWM
        ' No row for this code: the form is cleared, and the flag set to False makes the next save
        ' an insert under the typed code.
        If BrojRedova = 0 Then
            Call BrisiFormu(1)
            lbl4.Text = ""
            vbooZapisPostoji = False
        Else
            Red1 = RedWM
            '------------------- VBW --------------------
            With Red1
                Try
                    T1.Text = .Item("Sifra")
                    T2.Text = .Item("Naziv").ToString
                    T3.Text = .Item("Adresa").ToString
                    T4.Text = .Item("ptt").ToString
                    T5.Text = .Item("Mesto").ToString
                    T6.Text = .Item("Ziro").ToString
                    T7.Text = .Item("Ziro1").ToString
                    T8.Text = .Item("MB").ToString
                    T9.Text = .Item("SD").ToString
                    T10.Text = .Item("PIB").ToString
                    T11.Text = .Item("PDV").ToString
                    T12.Text = .Item("TeL").ToString
                    T13.Text = .Item("Tel3").ToString
                    T14.Text = .Item("Tel4").ToString
                    T15.Text = .Item("Email").ToString
                    T16.Text = .Item("Tip").ToString
                    T17.Text = .Item("Region").ToString
                    T18.Text = .Item("Teren").ToString
                    If DaLiPostojiTabela("MatTrgovackiPutnik") = True Then
                        strSifra_cit = T18.Text
                        Call TrgovackiCit()
                        If booPostoji_cit = True Then
                            lbl4.Text = strNaziv_cit
                        End If
                    End If
                    T19.Text = .Item("Drzava").ToString
                    ' TipRabata is stored in hundredths, so a stored 1250 shows as 12.5.
                    ' UpisiZapis multiplies by 100 on the way back.
                    T20.Text = Val(.Item("TipRabata")) / 100
                    T21.Text = .Item("ValutaDana").ToString
                    T22.Text = .Item("Opis").ToString
                    T23.Text = .Item("Indikator").ToString
                    T24.Text = .Item("Indikator1").ToString
                    vbooZapisPostoji = True
                Catch myError As Exception
                    vIspravkaGrid = False
                    MessageBox.Show(myError.Message, "GRESKA", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button3)
                    Me.Close()
                Finally
                End Try
            End With
        End If
    End Sub
    ''' <summary>
    ''' Inserts a new row when no record was loaded, otherwise edits Red1 in place, so the adapter
    ''' sends an insert or an update.
    ''' </summary>
    Private Sub UpisiZapis()
        'Akcija prilikom upisivanja u bazu
        '------------------- VBW --------------------
        '===============================================================================
        'Smestanje novog reda u tabelu
        If vbooZapisPostoji = False Then
            ' The new row takes the column layout of myTableM, which is why a T1 lookup has to
            ' fill the table first.
            Red1 = myTableM.NewRow
            Red1.Item("Sifra") = CInt(Val(T1.Text))
        End If
        Try
            'Setovanje vrednosti polja
            With Red1
                .Item("Naziv") = T2.Text
                .Item("Adresa") = T3.Text & ""
                .Item("ptt") = T4.Text & ""
                .Item("Mesto") = T5.Text & ""
                .Item("Ziro") = T6.Text & ""
                .Item("Ziro1") = T7.Text & ""
                .Item("MB") = T8.Text & ""
                .Item("SD") = T9.Text & ""
                .Item("PIB") = T10.Text & ""
                .Item("PDV") = T11.Text & ""
                .Item("TeL") = T12.Text & ""
                .Item("Tel3") = T13.Text & ""
                .Item("Tel4") = T14.Text & ""
                .Item("Email") = T15.Text & ""
                ' Val turns non-numeric text into 0. A value outside the Short range makes CShort
                ' throw, which lands in the Catch.
                .Item("Tip") = CShort(Val(T16.Text))
                .Item("Region") = CShort(Val(T17.Text))
                .Item("Teren") = CShort(Val(T18.Text))
                .Item("Drzava") = T19.Text & ""
                ' CShort rounds half to even, so an entry of 0.125 gives 12.5 and is stored as 12.
                .Item("TipRabata") = CShort(Val(T20.Text) * 100)
                .Item("ValutaDana") = CShort(Val(T21.Text))
                .Item("Opis") = T22.Text & ""
                .Item("Indikator") = CShort(Val(T23.Text))
                .Item("Indikator1") = CShort(Val(T24.Text))
            End With
            'ubacivanje reda u tabelu
            If vbooZapisPostoji = False Then
                myTableM.Rows.Add(Red1)
            End If
            'Upis tabele u bazu
            myAdapterM.Update(myTableM)
            Call NajvecaSifra()
        Catch myError As Exception
            MessageBox.Show(myError.Message, "GRESKA", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button3)
            Me.Close()
        Finally
        End Try
    End Sub
    ''' <summary>
    ''' Asks for confirmation, then deletes the loaded record and clears the flag.
    ''' </summary>
    Private Sub BrisiZapis()
        'U slucaju da se B R I S E 
        Dim vOdgovor As Short
        If vbooZapisPostoji = True Then
            ' DefaultButton2 makes No the answer if the user just presses Enter.
            vOdgovor = MsgBox("Da li ste sigurni ?", MsgBoxStyle.YesNo Or MsgBoxStyle.Critical Or MsgBoxStyle.Question Or MsgBoxStyle.DefaultButton2, "Brisanje komitenta")
            If vOdgovor = MsgBoxResult.No Then
                Exit Sub
            End If
            ' Assumes the loaded record is the first row of myTableM, as left by the single-row
            ' lookup in PrikaziZapis.
            myTableM.Rows(0).Delete()
            myAdapterM.Update(myTableM)
            Call NajvecaSifra()
            vbooZapisPostoji = False
        End If
    End Sub
    ''' <summary>
    ''' Character filter shared by all boxes. It cancels a key by replacing it with Chr(0).
    ''' </summary>
    Private Sub T1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles T1.KeyPress, T8.KeyPress, _
            T2.KeyPress, T3.KeyPress, T4.KeyPress, T5.KeyPress, T6.KeyPress, T7.KeyPress, _
            T17.KeyPress, T13.KeyPress, T16.KeyPress, T14.KeyPress, T15.KeyPress, T9.KeyPress, T10.KeyPress, _
            T11.KeyPress, T12.KeyPress, T18.KeyPress, T19.KeyPress, T20.KeyPress, T21.KeyPress, _
            T22.KeyPress, T23.KeyPress, T24.KeyPress
        ' Backspace always passes, so editing works even in the digits-only T1.
        If Asc(e.KeyChar) = System.Windows.Forms.Keys.Back Then
            ' Do nothing if pressed key is BackSpace key. 
        ElseIf e.KeyChar = Chr(91) Then
            e.KeyChar = Chr(0)
        ElseIf ImePolja = "T1" Then
            strCeliBrojevi = "0123456789"
            If InStr(strCeliBrojevi, e.KeyChar) = 0 Then
                e.KeyChar = Chr(0)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Highlights the box being entered by selecting its text and painting it yellow. KeyDown and
    ''' TRAZI also call it directly after dialogs to restore this state.
    ''' </summary>
    Private Sub T1_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles T1.Enter, T2.Enter, _
            T8.Enter, T3.Enter, T4.Enter, T5.Enter, T6.Enter, T7.Enter, T17.Enter, T13.Enter, T16.Enter, _
            T14.Enter, T15.Enter, T9.Enter, T10.Enter, T11.Enter, T12.Enter, T18.Enter, T19.Enter, _
            T20.Enter, T21.Enter, T22.Enter, T23.Enter, T24.Enter
        StojiNaTB = sender
        StojiNaTB.Select(0, Len(StojiNaTB.Text))
        StojiNaTB.BackColor = Color.Yellow
        StojiNaTB.Focus()
    End Sub
    Private Sub T1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles T1.Leave, T2.Leave, _
            T8.Leave, T3.Leave, T4.Leave, T5.Leave, T6.Leave, T7.Leave, T17.Leave, T13.Leave, T16.Leave, _
            T14.Leave, T15.Leave, T9.Leave, T10.Leave, T11.Leave, T12.Leave, T18.Leave, T19.Leave, _
            T20.Leave, T21.Leave, T22.Leave, T23.Leave, T24.Leave
        ' Resets StojiNaTB, the box recorded by the last Enter, not necessarily the sender.
        StojiNaTB.BackColor = Color.White
    End Sub
    ''' <summary>
    ''' Shows the highest Sifra in lbl21 as a hint for the next free code.
    ''' </summary>
    Private Sub NajvecaSifra()
        'Nalazi najvecu sifru po tabeli MatKomitent
        strSQL = "SELECT MAX(Sifra) AS [NajvecaSifra] FROM MatKomitent"
        Call CitajTabeluM(myTableM, strSQL, " ")
        BrojRedova = BrojRedovaWM
        Red1 = RedWM
        ' MAX over an empty table returns NULL, which is shown as "NE POSTOJI".
        If IsDBNull(Red1.Item("NajvecaSifra")) Then
            lbl21.Text = "NE POSTOJI"
        Else
            lbl21.Text = Red1.Item("NajvecaSifra")
        End If
    End Sub
    ''' <summary>
    ''' Handles T1 only. vintIndexTB is taken before StojiNaTB is replaced, so it holds the box that
    ''' was current before the double-click.
    ''' </summary>
    Private Sub T7_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles T1.MouseDoubleClick
        vintIndexTB = StojiNaTB
        StojiNaTB = sender
        ImePolja = StojiNaTB.Name
        Call TRAZI(e)
    End Sub
    Private Sub ImaLiPib()
        ' Looks for the same PIB on any other code. Doubling single quotes keeps the entry inside
        ' the SQL literal, and the Sifra condition excludes the record itself; with T1 = 15, rows
        ' with Sifra 15 are ignored.
        gSQLC = "SELECT * FROM MatKomitent " & "WHERE Pib = '" & Replace(T10.Text, "'", "''") & "'" & " AND Sifra <> " & Val(T1.Text)
        CitajTabeluC(myTableC, gSQLC, " ")
        If BrojRedovaWc <> 0 Then
            ' Only the code of the returned row held in RedWc is reported.
            MsgBox("Postoji ovaj PIB na sifri : " & RedWc.Item("Sifra"), MsgBoxStyle.Information)
        End If
    End Sub
    ''' <summary>
    ''' Prepares IzabranaSifra, strRedosled, FirmaDod and strSQL as inputs to frmGridF2, which
    ''' leaves the chosen code in IzabranaSifra.
    ''' </summary>
    Private Sub TRAZI(ByVal e As System.EventArgs)
        Select Case ImePolja
            Case "T1"
                IzabranaSifra = ""
                strRedosled = "Naziv"
                FirmaDod = ""
                strSQL = "SELECT Sifra, Naziv, Mesto FROM MatKomitent"
                frmGridF2.ShowDialog()
                ' If the grid closes without a choice, IzabranaSifra stays "", Val gives 0, and
                ' the lookup for code 0 runs.
                Call PrikaziZapis(CInt(Val(IzabranaSifra)))
                T1_Enter(StojiNaTB, e)
            Case "T18"
                IzabranaSifra = ""
                strRedosled = "Naziv"
                FirmaDod = ""
                strSQL = "SELECT Sifra, Naziv, Teren FROM MatTrgovackiPutnik"
                frmGridF2.ShowDialog()
                ' T18 is overwritten only when a code was actually chosen.
                If Len(IzabranaSifra) > 0 Then
                    StojiNaTB.Text = IzabranaSifra
                End If
                T1_Enter(StojiNaTB, e)
        End Select
    End Sub
    ''' <summary>
    ''' After the dialog, the current box is locked and input returns to T1.
    ''' </summary>
    Private Sub cmdStampaj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdStampaj.Click
        frmMatKomitentSif.ShowDialog()
        StojiNaTB.Enabled = False
        T1.Enabled = True
        T1.Focus()
    End Sub
    Private Sub cmdKraj_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdKraj.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Tells the shared window handling through CloseMinForma that this form is gone, then releases
    ''' it.
    ''' </summary>
    Private Sub frmMatKomitent_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        CloseMinForma(Me)
        Me.Dispose()
    End Sub
    ''' <summary>
    ''' Every resize is passed to the shared MinMaxForma routine.
    ''' </summary>
    Private Sub ResizeMinMax(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        MinMaxForma(Me)
    End Sub
End Class
