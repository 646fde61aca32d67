''' <summary>
''' Edits per-firm declaration records in the RobDeklaracija table, each keyed by firm code and
''' declaration number and holding seven description lines and a piece count. The user types a
''' number into TextBox1, CitajPromene loads that row into T1 to T8 or clears the form for a new
''' one, and Enter on T8 saves through UpisiZapis, which inserts or updates depending on
''' vbooZapisPostoji. The grid lists the firm's declarations and a double-click loads one, while
''' NajvecaDek keeps the next free number in Label3. Printing expands each declaration into
''' BrojKomada copies in RobDeklaracijaPom before showing the report.
''' </summary>
Public Class frmRobDeklaracija

    Dim myTable1 As New DataTable
    Dim myTable2 As New DataTable
    Dim myTableM As New DataTable
    Dim myTableG As New DataTable
    Dim Red1 As DataRow
    Dim BrojRedova As Integer
    Dim gSQL As String

    ''' <summary>
    ''' True only while the loaded number has a stored row; UpisiZapis uses it to choose update over
    ''' insert, and F11 and BrisiZapis do nothing but warn or return when it is False.
    ''' </summary>
    Dim vbooZapisPostoji As Boolean
    Dim TekuciRed As Integer
    ''' <summary>
    ''' Next free declaration number, one above the firm's highest, set by NajvecaDek and used by
    ''' the duplicate button.
    ''' </summary>
    Dim NajDek As Integer
    ''' <summary>
    ''' When False, the next CitajPromene that finds no row keeps the fields on screen instead of
    ''' clearing them; CitajPromene sets it back to True, so it lasts for one read.
    ''' </summary>
    Dim Brisi As Boolean
    Dim BrojDek As Integer

    Private Sub frmRobDeklaracija_Activated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Activated
        NazivForme = Me
        IdiNaTxt = T1
        PosTxt = T8
        TextBox1.Focus()
        Brisi = True
        ' The grid is re-read from the table each time the form becomes active.
        NalogGrid()
    End Sub

    Private Sub frmRobDeklaracija_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        NazivForme = Me
        vintIndexTB = T1
        txtSifra.Text = vlngSIFRA_FIRME
        txtFirma.Text = vstrIME_FIRME

        vTabelaP = "RobDeklaracija"

        NajvecaDek()
    End Sub

    Private Sub T1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles T1.KeyDown, T2.KeyDown, T3.KeyDown, T4.KeyDown, T5.KeyDown, T6.KeyDown, T7.KeyDown, T8.KeyDown, TextBox1.KeyDown

        StojiNaTB = sender
        ImePolja = StojiNaTB.Name

        Dim nKeyCode As Keys = e.KeyCode

        Select Case nKeyCode
            Case Keys.Enter
                Select Case ImePolja
                    Case "T1"
                        Call SkokS(StojiNaTB)

                    Case "T2"
                        Call SkokS(StojiNaTB)

                    Case "T8"
                        ' Saving needs a declaration number, so with none focus returns to
                        ' TextBox1; a piece count of zero or less is never saved and Enter then
                        ' does nothing.
                        If Val(TextBox1.Text) = 0 Then
                            TextBox1.Focus()
                            Exit Sub
                        End If
                        If Val(T8.Text) > 0 Then
                            UpisiZapis()
                        Else
                            Exit Sub
                        End If

                    Case "TextBox1"
                        If Val(TextBox1.Text) = 0 Then
                            Exit Sub
                        Else
                            ' Val reads only the leading number, so typing "12abc" loads
                            ' declaration 12 and the box is rewritten to show 12.
                            BrojDek = Val(TextBox1.Text)
                            CitajPromene()
                            TextBox1.Text = CStr(BrojDek)
                            T1.Focus()
                        End If

                    Case Else
                        SkokS(StojiNaTB)
                End Select
            Case Keys.Escape
                Select Case ImePolja
                    Case "T1"
                        Close()
                    Case Else
                        Call NazadS(StojiNaTB)
                End Select
            Case Keys.F10
                MsgBox("Taster F10 za sada nema funkciju !", MsgBoxStyle.Information, "Obavestenje")
            Case Keys.F11
                Select Case ImePolja
                    ' Delete is reachable only from T2, T3 or T4; afterwards CitajPromene finds no
                    ' row for the same number and clears the form.
                    Case "T2", "T3", "T4"
                        If vbooZapisPostoji Then
                            BrisiZapis()
                            CitajPromene()
                            T1.Focus()
                        Else
                            MsgBox("Deklaracija ne postoji!", MsgBoxStyle.Information, "Brisanje deklaracije")
                        End If
                End Select

            Case Keys.F12
                Select Case ImePolja
                    Case StojiNaTB.Name
                End Select
        End Select
    End Sub

    Private Sub T1_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles T1.Enter, T2.Enter, T3.Enter, T4.Enter, T5.Enter, T6.Enter, T7.Enter, T8.Enter, TextBox1.Enter
        StojiNaTB = sender
        ' Selecting the whole text lets typing replace the old value.
        StojiNaTB.Select(0, Len(StojiNaTB.Text))
        StojiNaTB.BackColor = Color.Yellow
        StojiNaTB.Focus()
    End Sub

    Private Sub T1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles T1.Leave, T2.Leave, T3.Leave, T4.Leave, T5.Leave, T6.Leave, T7.Leave, T8.Leave, TextBox1.Leave
        StojiNaTB.BackColor = Color.White
        ' The last box left is remembered in vintIndexTB.
        vintIndexTB = StojiNaTB
    End Sub

    Private Sub NalogGrid()

        ' BrojDek must stay the first column, because the grid double-click reads the number from
        ' cell 0.
        gSQL = "SELECT BrojDek, Opis1, Opis2, Opis3, Opis4, Opis5, Opis6, Opis7," & _
               " BrojKomada" & _
               " FROM  RobDeklaracija" & _
               " WHERE Firma = ?" & _
               " ORDER BY BrojDek"

        CitajTabeluP(myTableG, gSQL, vlngSIFRA_FIRME)
        Dim shrb As Integer
        shrb = BrojRedovaWcm - 1
        DataGridView1.DataSource = myTableG

        DataGridView1.ClearSelection()
        KontoCit()
    End Sub

    Private Sub CitajPromene()
        ' The firm and number are concatenated into the text, and the last row returned becomes
        ' the current one.
        gSQL = "SELECT * FROM RobDeklaracija" & _
               " WHERE Firma =" & vlngSIFRA_FIRME & " And BrojDek = " & BrojDek
        CitajTabeluC(myTable1, gSQL, " ")

        BrojRedova = BrojRedovaWc
        TekuciRed = BrojRedovaWc - 1

        ' No stored row means a new declaration: the form is cleared unless Brisi was turned off,
        ' and the typed number is put back.
        If BrojRedova < 1 Then
            If Brisi Then
                BrisiFormu(0)
                TextBox1.Text = BrojDek
            End If
            Brisi = True
            vbooZapisPostoji = False
        Else
            Red1 = myTable1.Rows(TekuciRed)
            PrikaziZapis()
            NalogGrid()
            T1.Focus()
        End If

    End Sub

    Private Sub PrikaziZapis()
        ' The fields are filled from RedWc, not from the Red1 picked by CitajPromene; any read
        ' error shows the message and closes the form.
        Red1 = RedWc
        Try
            With Red1
                T1.Text = .Item("Opis1")
                T2.Text = .Item("Opis2")
                T3.Text = .Item("Opis3")
                T4.Text = .Item("Opis4")
                T5.Text = .Item("Opis5")
                T6.Text = .Item("Opis6")
                T7.Text = .Item("Opis7")
                T8.Text = .Item("BrojKomada")
                vbooZapisPostoji = True
            End With
        Catch ex As Exception
            vIspravkaGrid = False
            MessageBox.Show(ex.Message, "GRESKA", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button3)
            Me.Close()
        Finally
        End Try
    End Sub

    Private Sub UpisiZapis()
        ' A new row gets its key columns only on insert; on update the key of the loaded row is
        ' left as it is.
        If Not vbooZapisPostoji Then
            Red1 = myTable1.NewRow
            Red1.Item("Firma") = vlngSIFRA_FIRME
            Red1.Item("BrojDek") = BrojDek
        End If

        With Red1
            .Item("Sifarnik") = vlngSifarnik
            ' Sifra is always stored as 1, and printing copies it into each label row.
            .Item("Sifra") = 1
            ' Appending an empty string turns a missing value into an empty one rather than a
            ' null.
            .Item("Opis1") = T1.Text & ""
            .Item("Opis2") = T2.Text & ""
            .Item("Opis3") = T3.Text & ""
            .Item("Opis4") = T4.Text & ""
            .Item("Opis5") = T5.Text & ""
            .Item("Opis6") = T6.Text & ""
            .Item("Opis7") = T7.Text & ""
            .Item("BrojKomada") = Val(T8.Text)

        End With
        If Not vbooZapisPostoji Then
            myTable1.Rows.Add(Red1)
        End If

        ' The adapter writes either the insert or the change; NajvecaDek then runs because a new
        ' number can raise the maximum.
        myAdapterC.Update(myTable1)
        BrisiFormu(0)
        cmdStampaj.Enabled = True
        NajvecaDek()
        NalogGrid()
        TextBox1.Focus()
    End Sub

    Private Sub BrisiZapis()
        Dim Odg As Short

        If vbooZapisPostoji Then
            Odg = MsgBox("Da li ste sigurni ?", vbApplicationModal + vbCritical + vbQuestion + _
                                            vbYesNo + vbDefaultButton2, "Brisanje deklaracije")
            ' 7 is the No answer, which cancels the delete.
            If Odg = 7 Then Exit Sub
            ' Row 0 is the row CitajPromene read for the current number.
            myTable1.Rows(0).Delete()
            myAdapterC.Update(myTable1)
            BrisiFormu(0)
            NalogGrid()
            TextBox1.Focus()
            vbooZapisPostoji = False
        End If
    End Sub

    Private Sub cmdStampaj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdStampaj.Click
        Dim BrojStavki As Integer
        Dim BrDek As Integer 'Integer
        Dim x As Integer 'Integer
        ' Its own row, so the label on screen stays the one that a save or delete changes.
        Dim Red1 As DataRow
        If vTabelaP <> "RobDeklaracija" Then
            Exit Sub
        End If

        ' The helper table is emptied first so the report shows only the rows built in this run.
        gSQL = "DELETE * FROM RobDeklaracijaPom"
        mySelectComand.CommandText = gSQL
        mySelectComand.Connection = cnADONet1
        Razno = mySelectComand.ExecuteNonQuery()

        gSQL = "SELECT * FROM RobDeklaracijaPom"
        CitajTabeluM(myTableM, gSQL, " ")


        gSQL = "SELECT * FROM RobDeklaracija" & _
               " WHERE Firma =" & vlngSIFRA_FIRME & _
               " ORDER BY BrojDek"
        CitajTabeluC(myTable2, gSQL, " ")

        BrDek = 0

        ' Redosled holds the row position in number order, not the number itself: declarations 3
        ' with two pieces and 5 with one piece give rows with Redosled 0, 0 and 1; a count of zero
        ' adds no rows.
        For BrDek = 0 To BrojRedovaWc - 1
            Red1 = myTable2.Rows(BrDek)
            BrojStavki = Red1.Item("BrojKomada")
            For x = 0 To BrojStavki - 1
                RedWM = myTableM.NewRow
                With RedWM
                    .Item("Redosled") = BrDek
                    .Item("Sifra") = Red1.Item("Sifra")
                    .Item("Opis1") = Red1.Item("Opis1")
                    .Item("Opis2") = Red1.Item("Opis2")
                    .Item("Opis3") = Red1.Item("Opis3")
                    .Item("Opis4") = Red1.Item("Opis4")
                    .Item("Opis5") = Red1.Item("Opis5")
                    .Item("Opis6") = Red1.Item("Opis6")
                    .Item("Opis7") = Red1.Item("Opis7")

                End With
                myTableM.Rows.Add(RedWM)
            Next
        Next
        myAdapterM.Update(myTableM)
        strSifra_cit = "0" ' deklarisano u modulu ova promenljiva
        KontoCit()
        ' An empty selection formula puts no filter on the report, so every row of the helper
        ' table is printed.
        strUslov = ""

        Dim rptDef As New rptDeklaracija
        rptDef.DataSourceConnections.Item(0).SetConnection(putD, putD, False)
        rptDef.RecordSelectionFormula = strUslov
        frmStampa.CrystalReportViewer1.DisplayGroupTree = False
        frmStampa.CrystalReportViewer1.ReportSource = rptDef
        frmStampa.ShowDialog()
        ' The report is released only after the modal viewer closes.
        rptDef.Close()
        rptDef.Dispose()
    End Sub

    Sub NajvecaDek()
        Dim myTable As New DataTable

        ' MAX is null when the firm has no declarations, giving 1; a highest number of 7 gives 8.
        ' Only Load and UpisiZapis call this, so after a delete NajDek keeps its earlier value.
        strSQL = "SELECT MAX(BrojDek) AS [NajDek] FROM " & vTabelaP & " WHERE Firma= " & vlngSIFRA_FIRME
        CitajTabelu(myTable, strSQL, " ")

        Dim rejw As DataRow
        rejw = RedW
        If IsDBNull(rejw.Item("NajDek")) Then
            NajDek = 1
        Else
            NajDek = rejw.Item("NajDek") + 1
        End If
        Label3.Text = NajDek
    End Sub


    Private Sub DataGridView1_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellDoubleClick
        inde = Nothing
        inde = e.RowIndex

        ' A click on the header row gives index -1 and is ignored.
        If inde < 0 Then Exit Sub


        BrojDek = DataGridView1.Rows(inde).Cells(0).Value

        CitajPromene()
        If BrojRedova > 0 Then PrikaziZapis()

        TextBox1.Text = BrojDek

        T1.Focus()
    End Sub

    Private Sub frmRobDeklaracija_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' The form is disposed after closing, so each opening builds a fresh instance.
        CloseMinForma(Me)
        Me.Dispose()
    End Sub

    Private Sub ResizeMinMax(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Resize
        MinMaxForma(Me)
    End Sub

    Private Sub cmdDupliraj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDupliraj.Click
        ' Duplicating keeps the loaded fields on screen under the next free number: with Brisi
        ' off, CitajPromene finds no row, leaves the fields and clears vbooZapisPostoji, so the
        ' next save inserts a new declaration.
        If vbooZapisPostoji = True Then
            Brisi = False
            BrojDek = NajDek
            CitajPromene()
            TextBox1.Text = NajDek
            T1.Focus()
        Else
            TextBox1.Focus()

        End If
    End Sub

    Private Sub cmdBrisi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBrisi.Click
        BrisiZapis()
    End Sub
End Class
