''' <summary>
''' Builds credit lists from credit documents of the current company and warehouse that are not
''' marked Proknjizen. The user enters a document range (T2 to T3), a starting list number (T4) and
''' a cutoff date as day, month and year (T5, T6, T7). Enter validates each box and moves on through
''' Skok, while Escape steps back through Nazad or closes the form from T2. cmdObradi_Click clears
''' RobKreditPom and fills it through stored procedure RobKretitSipisak. It then appends the rows to
''' RobKredit, one list number per customer, and finally runs RobKreditSpisakProknjizen. The date
''' string DatKal1, built when T7 is accepted, is the only value carried from the keyboard handlers
''' into processing.
''' </summary>
Public Class frmRobKrediti

    ''' <summary>
    ''' myTable holds the rows read back from RobKreditPom; myTable1 is reused for the MIN/MAX
    ''' lookups and later for the RobKredit rows appended and saved through myAdapter1.Update.
    ''' </summary>
    Dim myTable As New DataTable, myTable1 As New DataTable
    Dim Red1 As DataRow
    Dim BrojRedova As Integer
    Dim gSQL As String
    Dim vbooZapisPostoji As Boolean
    ''' <summary>
    ''' Holds month/day/year text such as "3/14/2024"; cmdObradi is enabled only after this string
    ''' passes IsDate and is not later than Today.
    ''' </summary>
    Dim DatKal1 As String

    ''' <summary>
    ''' Runs every time the form is activated, so T2 and T3 are reloaded and cmdObradi is disabled
    ''' again, forcing the user to confirm T7 before processing.
    ''' </summary>
    Private Sub frmRobKrediti_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        NazivForme = Me

        cmdObradi.Enabled = False
        NajvecaSifra1()
        T1_Enter(T2, e)
    End Sub

    Private Sub frmRobKrediti_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        NazivForme = Me

        vTabelaP = "RobKredit"
        vintIndexTB = T2

    End Sub
    ''' <summary>
    ''' Enter accepts a box only when its value passes its check; otherwise Exit Sub keeps focus
    ''' where it is.
    ''' </summary>
    Private Sub T1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles T4.KeyDown, T7.KeyDown, T6.KeyDown, T5.KeyDown, T3.KeyDown, T2.KeyDown
        StojiNaTB = CType(sender, System.Windows.Forms.TextBox)
        ImePolja = StojiNaTB.Name

        Select Case e.KeyCode
            Case Keys.Enter, Keys.Return
                Select Case ImePolja
                    Case "T2"
                        ' Val of non-numeric text gives 0, so empty or text input is rejected
                        ' here.
                        If Val(StojiNaTB.Text) < 1 Then Exit Sub
                        Skok(StojiNaTB)
                    Case "T3"
                        If Val(StojiNaTB.Text) < 1 Then Exit Sub
                        ' T3 below T2 is silently refused, e.g. T2=5 and T3=3 leaves focus on T3.
                        If Val(T3.Text) >= Val(T2.Text) Then
                            ' Fills T4 with the next free list number before moving on.
                            NajvecaSifra()
                            Skok(StojiNaTB)
                        End If
                    Case "T4"
                        If Val(StojiNaTB.Text) < 1 Then Exit Sub
                        Skok(StojiNaTB)

                    Case "T5"
                        If Val(StojiNaTB.Text) < 1 Or Val(StojiNaTB.Text) > 31 Then Exit Sub
                        Skok(StojiNaTB)
                    Case "T6"
                        If Val(StojiNaTB.Text) < 1 Or Val(StojiNaTB.Text) > 12 Then Exit Sub
                        Skok(StojiNaTB)
                    Case "T7"
                        ' T6 is the month and T5 the day, so T5=14, T6=3, T7=2024 gives
                        ' "3/14/2024".
                        DatKal1 = T6.Text & "/" & T5.Text & "/" & T7.Text
                        If Not IsDate(DatKal1) Then Exit Sub
                        If DateValue(DatKal1) > Today Then Exit Sub
                        cmdObradi.Enabled = True

                        cmdObradi.Focus()

                End Select
            Case Keys.Escape
                Select Case ImePolja
                    Case "T2"
                        Close()
                End Select
                ' Every box except T2 moves back to the previous one.
                If ImePolja <> "T2" Then Nazad(StojiNaTB)
        End Select
    End Sub

    Private Sub T1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles T4.KeyPress, T7.KeyPress, T6.KeyPress, T5.KeyPress, T3.KeyPress, T2.KeyPress
        If e.KeyChar = vbBack Then Exit Sub
        ' The "[" character is replaced as it is typed, and backspace is let through unchanged.
        If e.KeyChar = "[" Then e.KeyChar = ""

        If ImePolja = "T1" Then
            strCeliBrojevi = "0123456789"
            If InStr(strCeliBrojevi, e.KeyChar) = 0 Then e.KeyChar = vbNullChar
        End If
    End Sub

    Private Sub T1_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles T4.Enter, T7.Enter, T6.Enter, T5.Enter, T3.Enter, T2.Enter
        StojiNaTB = CType(sender, System.Windows.Forms.TextBox)
        ' Selecting all text lets a new value overwrite the old one.
        StojiNaTB.Select(0, Len(StojiNaTB.Text))
        StojiNaTB.BackColor = Color.Yellow
        StojiNaTB.Focus()
    End Sub

    Private Sub T1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles T4.Leave, T7.Leave, T6.Leave, T5.Leave, T3.Leave, T2.Leave
        StojiNaTB.BackColor = Color.White
        ' Remembers the last box left in the shared vintIndexTB.
        vintIndexTB = StojiNaTB

    End Sub
    ''' <summary>
    ''' Proposes the next list number for the company: MAX(BrSpisak)+1, so a maximum of 41 gives 42,
    ''' and no rows (NULL) gives 1.
    ''' </summary>
    Private Sub NajvecaSifra()
        strSQL = "SELECT MAX(BrSpisak) AS [NajvecaSifra] FROM RobKredit WHERE Firma =" & vlngSIFRA_FIRME
        CitajTabelu(myTable1, strSQL, " ")

        ' CitajTabelu returns its results through BrojRedovaW and RedW rather than through
        ' myTable1 directly.
        BrojRedova = BrojRedovaW : Red1 = RedW

        If IsDBNull(Red1.Item("NajvecaSifra")) Then
            T4.Text = 1
        Else
            T4.Text = Red1.Item("NajvecaSifra") + 1
        End If
    End Sub

    ''' <summary>
    ''' Prefills the range with the lowest and highest BrojDokumenta; when no rows match, both
    ''' become 0, which the Enter checks on T2 and T3 reject.
    ''' </summary>
    Private Sub NajvecaSifra1()
        strSQL = "SELECT Min(BrojDokumenta) AS [NajmanjaSifra],MAX(BrojDokumenta) AS [NajvecaSifra] FROM RobFakKredit WHERE Firma =" & vlngSIFRA_FIRME & " AND Magacin =" & vlngSIFRA_RAC & " AND Proknjizen = False"
        CitajTabelu(myTable1, strSQL, " ")

        BrojRedova = BrojRedovaW : Red1 = RedW

        If IsDBNull(Red1.Item("NajmanjaSifra")) Then
            T2.Text = 0
        Else
            T2.Text = Red1.Item("NajmanjaSifra")
        End If

        If IsDBNull(Red1.Item("NajvecaSifra")) Then
            T3.Text = 0
        Else
            T3.Text = Red1.Item("NajvecaSifra")
        End If
    End Sub
    Private Sub cmdKraj_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdKraj.Click
        Me.Close()
    End Sub

    Private Sub frmRobKrediti_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        CloseMinForma(Me)
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Steps run in a fixed order: clear staging, run the procedure, check for rows, check list
    ''' numbers, append, save, then run the final procedure.
    ''' </summary>
    Private Sub cmdObradi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdObradi.Click

        mySelectComand.Connection = cnADONet1
        ' Clears the staging table so only this run's rows are read back.
        mySelectComand.CommandText = "DELETE * FROM RobKreditPom"
        mySelectComand.CommandType = CommandType.Text
        ' Clearing the parameters leaves only P1 to P5 below; OLE DB binds them by position, so
        ' their order must match the procedure.
        Razno = mySelectComand.ExecuteNonQuery() : mySelectComand.Parameters.Clear()

        Dim p1 As New System.Data.OleDb.OleDbParameter
        p1.ParameterName = "P1"
        p1.OleDbType = Data.OleDb.OleDbType.Integer
        p1.Size = 4
        p1.Value = vlngSIFRA_FIRME
        mySelectComand.Parameters.Add(p1)

        Dim p2 As New System.Data.OleDb.OleDbParameter
        p2.ParameterName = "P2"
        p2.OleDbType = Data.OleDb.OleDbType.Integer
        p2.Value = vlngSIFRA_RAC
        mySelectComand.Parameters.Add(p2)

        Dim p3 As New System.Data.OleDb.OleDbParameter
        p3.ParameterName = "P3"
        p3.OleDbType = Data.OleDb.OleDbType.Integer
        p3.Value = Val(T2.Text)
        mySelectComand.Parameters.Add(p3)

        Dim p4 As New System.Data.OleDb.OleDbParameter
        p4.ParameterName = "P4"
        p4.OleDbType = Data.OleDb.OleDbType.Integer
        p4.Value = Val(T3.Text)
        mySelectComand.Parameters.Add(p4)

        Dim p5 As New System.Data.OleDb.OleDbParameter
        p5.ParameterName = "P5"
        p5.OleDbType = Data.OleDb.OleDbType.Date
        p5.Value = DateValue(DatKal1)
        mySelectComand.Parameters.Add(p5)

        mySelectComand.Connection = cnADONet1
        mySelectComand.CommandText = "RobKretitSipisak"
        mySelectComand.CommandType = CommandType.StoredProcedure
        Razno = mySelectComand.ExecuteNonQuery()

        ' The ordering by SifKomitenta is what lets the loop give each customer one list number.
        strSQL = "SELECT Firma, SifKomitenta, BrojDokumenta, DatDokumenta, DatSpec, ImePrez, BrojLK, JMBG, Adresa, Dodatak, Iznos, Nalog, Vd,DatumValute, KontoA, DatumS, Korisnik, NazivTabele, Vp FROM RobKreditPom ORDER BY Firma, SifKomitenta, BrojDokumenta"
        CitajTabelu(myTable, strSQL, " ")

        BrojRedova = BrojRedovaW

        ' An empty result shows a message and closes the form without writing anything.
        If BrojRedova = 0 Then
            PictureBox2.Visible = True
            MessageBox.Show("Nema podataka! Proverite sta ste zadali ? ", "PREKIDAM RAD", MessageBoxButtons.OK)
            Me.Close()

            Exit Sub
        End If

        ' Any existing list for this company numbered T4 or higher aborts the run; when it passes,
        ' myTable1 is left empty but still carries the RobKredit columns for the new rows.
        gSQL = "SELECT * FROM RobKredit WHERE Firma = " & vlngSIFRA_FIRME & " AND BrSpisak >= " & Val(T4.Text)
        CitajTabelu1(myTable1, gSQL, " ")

        If BrojRedovaW1 > 0 Then
            PictureBox2.Visible = True
            MessageBox.Show("Broj spisaka nije dobar, vec postoji u Tabeli Kredita ! Proverite sta ste zadali ? ", "PREKIDAM RAD", MessageBoxButtons.OK)
            Me.Close()

            Exit Sub
        End If

        Dim SpisakIzuzimanje, RB1, SifraKomitenta As Integer
        Dim BrojRB As Integer = 0

        SpisakIzuzimanje = Val(T4.Text)

        ' Maximum is the last row index, so a single row gives 0.
        ProgressBar1.Maximum = BrojRedova - 1

        For RB1 = 0 To BrojRedova - 1
            Red = myTable.Rows(RB1)

            ' The first row sets the current customer without increasing the list number.
            If BrojRB = 0 Then
                SifraKomitenta = Red.Item("SifKomitenta")
                BrojRB = 1
            End If

            ' A new customer takes the next number: with T4=42 and customers 7, 7, 9, the lists
            ' are 42, 42, 43.
            If SifraKomitenta <> Red.Item("SifKomitenta") Then
                SpisakIzuzimanje = SpisakIzuzimanje + 1
                SifraKomitenta = Red.Item("SifKomitenta")
            End If

            Red1 = myTable1.NewRow
            With Red1
                .Item("Firma") = Red.Item("Firma")
                .Item("BrSpisak") = SpisakIzuzimanje
                .Item("SifKomitenta") = Red.Item("SifKomitenta")
                ' RB is the row index across the whole run and does not restart for each list.
                .Item("RB") = RB1
                .Item("BrojDokumenta") = Red.Item("BrojDokumenta")
                .Item("DatDokumenta") = Red.Item("DatDokumenta")

                .Item("DatSpec") = Red.Item("DatSpec")
                .Item("ImePrez") = Red.Item("ImePrez")
                .Item("BrojLK") = Red.Item("BrojLK")
                .Item("JMBG") = Red.Item("JMBG")
                .Item("Adresa") = Red.Item("Adresa")
                .Item("Dodatak") = Red.Item("Dodatak")
                .Item("Iznos") = Red.Item("Iznos")
                .Item("Nalog") = Red.Item("Nalog")
                .Item("Vd") = Red.Item("Vd")

                .Item("KontoA") = Red.Item("KontoA")
                ' DatumValute is filled from DatSpec, not from the staging table's DatumValute
                ' column.
                .Item("DatumValute") = Red.Item("DatSpec")
                .Item("DatumS") = Red.Item("DatumS")
                .Item("Korisnik") = Red.Item("Korisnik")
                .Item("NazivTabele") = Red.Item("NazivTabele")
                .Item("Vp") = Red.Item("Vp")
            End With

            myTable1.Rows.Add(Red1)
            ProgressBar1.Value = RB1
        Next
        ' All appended rows are written in one Update before the button is disabled.
        myAdapter1.Update(myTable1)
        PictureBox1.Visible = True
        cmdObradi.Enabled = False

        mySelectComand.Connection = cnADONet1
        mySelectComand.CommandText = "RobKreditSpisakProknjizen"
        mySelectComand.CommandType = CommandType.StoredProcedure
        ' RobKreditSpisakProknjizen runs only after the new rows have been saved.
        Razno = mySelectComand.ExecuteNonQuery()
    End Sub

    Private Sub ResizeMinMax(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        MinMaxForma(Me)
    End Sub

End Class
