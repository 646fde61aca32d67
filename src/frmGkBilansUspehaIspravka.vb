''' <summary>
''' Lets the user view, change or delete the PG and TG amounts of one GkBilansUspeha row for the
''' current firm, keyed by the AOPU number typed in T1. Enter in T1 (or a pick from the
''' F2/double-click lookup) loads the row through PrikaziZapis, which fills T2 and T3 and then
''' PrikaziAop fills lb1–lb19 from GkAop. Enter in T3 saves through UpisiZapis, and F11 deletes
''' through BrisiZapis. myTable and Red1 keep the loaded row between the load and the later save or
''' delete, and vbooZapisPostoji tells the save whether to update that row or add a new one.
''' </summary>
Public Class frmGkBilansUspehaIspravka
    Dim myTable1 As DataTable = New DataTable
    Dim myTable As DataTable = New DataTable
    Dim Red1 As DataRow
    Dim BrojRedova As Integer
    Dim gSQL, aSQL As String
    ''' <summary>
    ''' True only after a successful load; cleared by a failed lookup or a confirmed delete.
    ''' </summary>
    Dim vbooZapisPostoji As Boolean
    ''' <summary>
    ''' Points the shared NazivForme at this form every time it is activated, not only when it
    ''' loads.
    ''' </summary>
    Private Sub frmGkBilansUspehaIspravka_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        NazivForme = Me
    End Sub
    Private Sub frmGkBilansUspehaIspravka_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        txtSifra.Text = vlngSIFRA_FIRME
        txtFirma.Text = vstrIME_FIRME
        NazivForme = Me
        vTabelaP = "GkBilansUspeha"
    End Sub
    ''' <summary>
    ''' One handler serves T1, T2 and T3. ImePolja takes the sender's name, and the pressed key
    ''' together with that name picks the action.
    ''' </summary>
    Private Sub T1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles T1.KeyDown, T2.KeyDown, T3.KeyDown
        StojiNaTB = CType(sender, TextBox)
        Const n As String = "0"
        ImePolja = CStr(StojiNaTB.Name)
        Dim kcode As System.Windows.Forms.Keys = e.KeyCode


        Select Case kcode

            Case System.Windows.Forms.Keys.Enter
                Select Case ImePolja
                    Case "T1"
                        ' Focus stays in T1 when it is empty or longer than 4 characters. KeyPress
                        ' already limits T1 to digits.
                        If StojiNaTB.Text = "" Or Len(StojiNaTB.Text) > 4 Then
                            StojiNaTB.Focus()
                        Else
                            ' Val then CInt turns the text into a number, e.g. "0012" becomes 12.
                            PrikaziZapis(CInt(Val(StojiNaTB.Text)))
                            Call Skok(StojiNaTB)
                        End If
                    Case "T2"
                        Call Izgled(StojiNaTB.Name, 2)
                        Call Skok(StojiNaTB)
                    ' UpisiZapis runs after Izgled has formatted T3 and reads T1, T2 and T3 at
                    ' that moment. Only after the save is the form reset and T1 re-enabled for the
                    ' next AOP.
                    Case "T3"
                        Call Izgled(StojiNaTB.Name, 2)
                        T3.Enabled = False
                        T1.Enabled = True
                        T1.Focus()
                        UpisiZapis()
                        BrisiFormu(n)
                    Case Else
                        Call Skok(StojiNaTB)
                End Select


            ' Escape in T1 closes the form. In the other boxes it steps back through Nazad.
            Case System.Windows.Forms.Keys.Escape
                Select Case ImePolja
                    Case "T1"
                        Me.Close()
                    Case Else
                        Call Nazad(StojiNaTB)
                End Select


            Case System.Windows.Forms.Keys.F1
                Select Case ImePolja
                    Case Is < "T1", Is > PosTex

                End Select


            Case System.Windows.Forms.Keys.F2

                ' The current box is stored before TRAZI, which only acts when ImePolja is "T1".
                vintIndexTB = StojiNaTB
                Call TRAZI(e)


            Case System.Windows.Forms.Keys.F10

                MsgBox("Taster F10 za sada nema funkciju !", MsgBoxStyle.Information, "Obavestenje")


            Case System.Windows.Forms.Keys.F11
                Select Case ImePolja
                    Case "T1", "T2", "T3"
                        ' BrisiZapis leaves the flag True when the user answers No, so the Exit
                        ' Sub keeps the loaded values on screen.
                        If vbooZapisPostoji = True Then
                            Call BrisiZapis()
                            If vbooZapisPostoji Then Exit Sub
                            BrisiFormu(0)
                            StojiNaTB.Enabled = False
                            T1.Enabled = True
                            T1.Focus()
                        Else
                            MsgBox("RACUNOPOLAGAC ne postoji!", MsgBoxStyle.Information, "Brisanje racunopolagaca")
                        End If
                End Select


            Case System.Windows.Forms.Keys.F12
                Select Case ImePolja
                    ' ImePolja was set from StojiNaTB.Name above, so this case always matches, and
                    ' F12 closes the form from any box.
                    Case StojiNaTB.Name
                        cmdKraj_Click(cmdKraj, New System.EventArgs())
                End Select
        End Select
    End Sub
    ''' <summary>
    ''' CitajTabelu fills myTable with the firm's row for this AOPU. The row count and the row are
    ''' then read back from BrojRedovaW and RedW.
    ''' </summary>
    Private Sub PrikaziZapis(ByRef vvarSifra As Long)

        gSQL = "SELECT * FROM GkBilansUspeha WHERE Firma = " & vlngSIFRA_FIRME & " AND AOPU = " & vvarSifra & ""
        CitajTabelu(myTable, gSQL, " ")
        BrojRedova = BrojRedovaW
        ' With no row, the flag is set to False, so a later save adds a new row instead of
        ' updating one.
        If BrojRedova = 0 Then
            BrisiFormu(1)
            System.Windows.Forms.MessageBox.Show("Ne postoji AOP", "GRESKA", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error, System.Windows.Forms.MessageBoxDefaultButton.Button3)
            vbooZapisPostoji = False
        Else
            Red1 = RedW
            Try
                With Red1
                    T1.Text = .Item("AOPU")
                    ' Val then Format gives two decimals, e.g. 1234.5 is shown as "1234.50".
                    T2.Text = Format(Val(.Item("PG")), "0.00")
                    T3.Text = Format(Val(.Item("TG")), "0.00")
                End With
                vbooZapisPostoji = True
                ' PrikaziAop reads the AOP from T1.Text, so it must run after T1 is filled.
                PrikaziAop()
            Catch myException As Exception
                vIspravkaGrid = False
                'Prikazi the error to the user.
                System.Windows.Forms.MessageBox.Show(myException.Message, "GRESKA", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error, System.Windows.Forms.MessageBoxDefaultButton.Button3)
                Me.Close()
            Finally

            End Try
        End If
    End Sub
    Private Sub PrikaziAop()
        ' The Bilans = 2 filter is fixed, and the AOP value comes from T1.
        aSQL = "SELECT * FROM GkAop WHERE Bilans = 2 AND AOP = " & CLng(Val(T1.Text)) & " "

        CitajTabelu1(myTable1, aSQL, " ")
        BrojRedova = BrojRedovaW1
        If BrojRedova = 0 Then
            ' A missing GkAop row only warns. The amounts stay loaded and the flag stays True.
            MsgBox("NEMA AOP", MsgBoxStyle.OkOnly, "OBAVESTENJE")
        Else
            Red = RedW1
            Try
                With Red
                    ' Columns K1–K15 go to lb1–lb15, and N1–N4 go to lb16–lb19.
                    lb1.Text = .Item("K1")
                    lb2.Text = .Item("K2")
                    lb3.Text = .Item("K3")
                    lb4.Text = .Item("K4")
                    lb5.Text = .Item("K5")
                    lb6.Text = .Item("K6")
                    lb7.Text = .Item("K7")
                    lb8.Text = .Item("K8")
                    lb9.Text = .Item("K9")
                    lb10.Text = .Item("K10")
                    lb11.Text = .Item("K11")
                    lb12.Text = .Item("K12")
                    lb13.Text = .Item("K13")
                    lb14.Text = .Item("K14")
                    lb15.Text = .Item("K15")
                    lb16.Text = .Item("N1")
                    lb17.Text = .Item("N2")
                    lb18.Text = .Item("N3")
                    lb19.Text = .Item("N4")

                End With
                vbooZapisPostoji = True
            Catch myException As Exception
                vIspravkaGrid = False
                'Prikazi the error to the user.
                System.Windows.Forms.MessageBox.Show(myException.Message, "GRESKA", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error, System.Windows.Forms.MessageBoxDefaultButton.Button3)
                Me.Close()
            Finally

            End Try
        End If
    End Sub
    ''' <summary>
    ''' For a new record the row gets its firm and AOPU keys here. Loaded rows keep their keys, and
    ''' only PG and TG change.
    ''' </summary>
    Private Sub UpisiZapis()
        If vbooZapisPostoji = False Then
            Red1 = myTable.NewRow
            Red1.Item("Firma") = vlngSIFRA_FIRME
            Red1.Item("AOPU") = CInt(Val(T1.Text))
        End If

        With Red1
            .Item("PG") = T2.Text
            ' PG receives the text as typed, while TG goes through Val, e.g. "1234.50" becomes
            ' 1234.5.
            .Item("TG") = Val(T3.Text)
        End With

        If vbooZapisPostoji = False Then
            myTable.Rows.Add(Red1)
        End If
        ' The shared myAdapter writes the modified or added row of myTable back to the database.
        myAdapter.Update(myTable)

    End Sub
    Private Sub BrisiZapis()
        Dim Msg1 As Short
        If vbooZapisPostoji = True Then
            Msg1 = MsgBox("Da li ste sigurni ?", MsgBoxStyle.Critical + MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2, "Brisanje racunopolagaca")
            ' A return of 7 means No, so nothing is deleted.
            If Msg1 = 7 Then Exit Sub
            ' Row 0 is the single row PrikaziZapis loaded for this firm and AOPU.
            myTable.Rows(0).Delete()
            myAdapter.Update(myTable)
            vbooZapisPostoji = False
        End If

    End Sub
    ''' <summary>
    ''' KeyDown fires before KeyPress, so ImePolja already names this box. Backspace always passes,
    ''' "[" is dropped everywhere, and T1 accepts only the digits 0–9.
    ''' </summary>
    Private Sub T1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles T1.KeyPress, T2.KeyPress, T3.KeyPress
        If e.KeyChar = Chr(8) Then Exit Sub
        If e.KeyChar = Chr(91) Then e.KeyChar = Chr(0)
        If ImePolja = "T1" Then
            strCeliBrojevi = "0123456789"
            If InStr(strCeliBrojevi, e.KeyChar) = 0 Then e.KeyChar = Chr(0)
        End If
    End Sub
    Private Sub T1_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles T1.Enter, T2.Enter, T3.Enter
        StojiNaTB = CType(sender, TextBox)
        ' Selecting the whole text lets the next keystroke replace it. The yellow colour marks the
        ' active box, and Leave turns it back to white.
        StojiNaTB.Select(0, Len(StojiNaTB.Text))
        StojiNaTB.BackColor = System.Drawing.Color.Yellow
        StojiNaTB.Focus()
    End Sub
    Private Sub T1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles T1.Leave, T2.Leave, T3.Leave
        StojiNaTB.BackColor = System.Drawing.Color.White
    End Sub
    ''' <summary>
    ''' Handles only T1. The previous box is saved to vintIndexTB before T1 becomes current, and
    ''' then the lookup runs.
    ''' </summary>
    Private Sub T7_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles T1.MouseDoubleClick

        vintIndexTB = CType(StojiNaTB, System.Windows.Forms.TextBox)
        StojiNaTB = CType(sender, TextBox)
        ImePolja = StojiNaTB.Name
        Call TRAZI(e)
    End Sub
    Private Sub TRAZI(ByVal e As System.EventArgs)

        Dim vvar2 As String
        vvar2 = ImePolja
        Select Case vvar2
            Case "T1"
                ' IzabranaSifra is cleared first, so if nothing is picked, Val("") gives 0 and
                ' PrikaziZapis looks for AOPU 0.
                IzabranaSifra = ""
                strRedosled = "Naziv"
                FirmaDod = CStr(vlngSIFRA_FIRME)
                strSQL = "SELECT Sifra, Naziv, Mesto FROM MatRac "
                ' The shared settings above feed the modal frmGridF2, which sets IzabranaSifra.
                frmGridF2.ShowDialog()
                PrikaziZapis(CInt(Val(IzabranaSifra)))
                T1_Enter(StojiNaTB, e)


        End Select

    End Sub
    ''' <summary>
    ''' Shows frmMatSif modally, then disables the current box and returns to T1.
    ''' </summary>
    Private Sub cmdStampaj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        frmMatSif.ShowDialog()
        StojiNaTB.Enabled = False
        T1.Enabled = True
        T1.Focus()
    End Sub
    Private Sub cmdKraj_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdKraj.Click
        Me.Close()
    End Sub
    Private Sub frmGkBilansUspehaIspravka_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' CloseMinForma is called before the form is disposed.
        CloseMinForma(Me)
        Me.Close()
        Me.Dispose()
    End Sub
    Private Sub ResizeMinMax(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        ' Every resize is passed to the shared MinMaxForma.
        MinMaxForma(Me)
    End Sub
End Class
