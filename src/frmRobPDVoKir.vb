''' <summary>
''' Lets the user pick a date range in six day/month/year boxes and then rebuilds the RobPDVKir rows
''' of the current firm (vlngSIFRA_FIRME) for that range. Load fills in defaults, and the shared
''' KeyDown handler checks each box on Enter and moves focus forward until the range is complete and
''' focus reaches cmdObradi. cmdObradi_Click deletes the firm's old rows and copies matching rows
''' from RobPDVi. It then runs a fixed chain of saved queries through the shared command
''' mySelectComand on cnADONet1, all taking the firm and the two dates as parameters, and ends with
''' one correcting UPDATE.
''' </summary>
Public Class frmRobPDVoKir

    ''' <summary>
    ''' Date strings in month/day/year order built from the boxes, as in "3/5/Y" for day 5 and month
    ''' 3; written by both KeyDown and cmdObradi_Click.
    ''' </summary>
    Private DatKal1 As String
    Private DatKal2 As String
    Private myTable1 As New DataTable
    Private myTable30 As New DataTable
    Private Red1 As DataRow
    Private BrojRedova As Integer
    Private gSQL As String
    ''' <summary>
    ''' Holds the INSERT…SELECT text that copies source rows for the chosen period.
    ''' </summary>
    Public vstrSQLSel As String

    Private Sub frmRobPDVoKir_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Activated focuses vintIndexTB, so setting it here puts the cursor in T1 the first time
        ' the form shows.
        vintIndexTB = T1
        ' Defaults to the whole year of vlngGODINA, from 1/1 to 31/12. They are set here and not
        ' in Activated, which runs each time the form regains focus, so typed dates are kept.
        T1.Text = 1
        T2.Text = 1
        T3.Text = vlngGODINA
        T4.Text = 31
        T5.Text = 12
        T6.Text = vlngGODINA
    End Sub

    Private Sub frmRobPDVoKir_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated

        ' Registers this form in the shared NazivForme variable each time it gains focus.
        NazivForme = Me
        vintIndexTB.Focus()

    End Sub

    Private Sub T1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles T1.KeyDown, T2.KeyDown, T3.KeyDown, T4.KeyDown, T5.KeyDown, T6.KeyDown

        ' The sender is kept in shared StojiNaTB so that Skok and Nazad know which box to move
        ' from.
        StojiNaTB = sender
        ImePolja = StojiNaTB.Name

        Select Case e.KeyCode

            Case Keys.Enter

                Select Case ImePolja

                    Case "T1"

                        ' Val returns 0 for non-numeric text, so empty or letter input fails the
                        ' range check and focus stays put. Days are checked only against 1–31
                        ' here; a day that the month lacks is caught later by IsDate on the year
                        ' box.
                        If Val(StojiNaTB.Text) < 1 Or Val(StojiNaTB.Text) > 31 Then Exit Sub
                        Skok(StojiNaTB)

                    Case "T2"

                        If Val(StojiNaTB.Text) < 1 Or Val(StojiNaTB.Text) > 12 Then Exit Sub
                        Skok(StojiNaTB)

                    Case "T3"

                        ' Only once the year is entered can the full start date be checked. A real
                        ' date that falls after today is rejected too.
                        DatKal1 = T2.Text & "/" & T1.Text & "/" & T3.Text
                        If Not IsDate(DatKal1) Then Exit Sub
                        If DateValue(DatKal1) > Today Then Exit Sub
                        Skok(StojiNaTB)

                    Case "T4"

                        If Val(StojiNaTB.Text) < 1 Or Val(StojiNaTB.Text) > 31 Then Exit Sub
                        Skok(StojiNaTB)

                    Case "T5"

                        If Val(StojiNaTB.Text) < 1 Or Val(StojiNaTB.Text) > 12 Then Exit Sub
                        Skok(StojiNaTB)

                    Case "T6"

                        ' Same check for the end date. On success T6 is disabled and focus jumps
                        ' to the process button instead of the next box.
                        DatKal2 = T5.Text & "/" & T4.Text & "/" & T6.Text
                        If Not IsDate(DatKal2) Then Exit Sub
                        If DateValue(DatKal2) > Today Then Exit Sub
                        T6.Enabled = False
                        cmdObradi.Focus()

                    Case Else
                        Skok(StojiNaTB)

                End Select

            Case Keys.Escape

                Select Case ImePolja

                    ' Escape on the first box closes the form; on any other box it moves back one
                    ' box.
                    Case "T1"
                        Me.Close()
                        Exit Sub

                    Case Else

                        If ImePolja <> "T1" Then Nazad(StojiNaTB)
                End Select

        End Select

    End Sub

    Private Sub cmdKraj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdKraj.Click
        Me.Close()
    End Sub

    Private Sub frmRobPDVoKir_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        CloseMinForma(Me)
        Me.Dispose()
    End Sub

    Private Sub cmdObradi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdObradi.Click

        ' The dates are rebuilt and rechecked because the button can be clicked without going
        ' through the Enter path. Unlike that path, there is no check against today here.
        DatKal1 = T2.Text & "/" & T1.Text & "/" & T3.Text
        DatKal2 = T5.Text & "/" & T4.Text & "/" & T6.Text
        If Not IsDate(DatKal1) Then
            T1.Focus()
            MsgBox("NE VALJA DATUM.", vbCritical, "PDV ! ")
            Exit Sub
        End If
        If Not IsDate(DatKal2) Then
            T4.Focus()
            MsgBox("NE VALJA DATUM.", vbCritical, "PDV ! ")
            Exit Sub
        End If
        ' Removes only the current firm's earlier results, so other firms' rows in RobPDVKir stay
        ' untouched. DELETE * is Access/Jet syntax.
        gSQL = "DELETE * FROM RobPDVKir WHERE Firma = " & vlngSIFRA_FIRME
        mySelectComand.CommandText = gSQL
        mySelectComand.Connection = cnADONet1
        Razno = mySelectComand.ExecuteNonQuery

        ProgressBar1.Value = 0

        ' The button is not re-enabled anywhere in this form, so one form instance processes only
        ' once.
        cmdObradi.Enabled = False

        ' Jet reads #…# date literals in month/day/year order, which matches how DatKal1 and
        ' DatKal2 are built. Both bounds are inclusive.
        vstrSQLSel = "INSERT INTO RobPDVKir (RB, Firma, DatKnjizenja, BrRacuna, DatDokumenta, SifKomitenta, Naziv, Mesto, PIB, VrstaKnjige, PrometBezPDVos, PrometBezPDVps, PDVos, PDVps, AvansneUplate, OslobodjeniPrometSa, OslobodjeniPrometBez, PrometInostranstvoSa, PrometInostranstvoBez, PrometIzvrsenNaplacenCG, PrometIzvrsenNaplacenKosovo, PrometCl4, Uzorak) SELECT RB, Firma, DatKnjizenja, BrRacuna, DatDokumenta, SifKomitenta, Naziv, Mesto, PIB, VrstaKnjige, PrometBezPDVos, PrometBezPDVps, PDVos, PDVps, AvansneUplate, OslobodjeniPrometSa, OslobodjeniPrometBez, PrometInostranstvoSa, PrometInostranstvoBez, PrometIzvrsenNaplacenCG, PrometIzvrsenNaplacenKosovo, PrometCl4, Uzorak FROM RobPDVi " & " WHERE Firma = " & vlngSIFRA_FIRME & " AND DatKnjizenja >=#" & DatKal1 & "# AND DatKnjizenja <=#" & DatKal2 & "#"
        mySelectComand.CommandText = vstrSQLSel
        mySelectComand.Connection = cnADONet1
        Razno = mySelectComand.ExecuteNonQuery
        ProgressBar1.Value = 5

        ' Clears RobPDVpom completely, for all firms, before the saved queries run.
        gSQL = "DELETE * FROM RobPDVpom"
        mySelectComand.CommandText = gSQL
        mySelectComand.Connection = cnADONet1
        Razno = mySelectComand.ExecuteNonQuery

        ' mySelectComand is shared outside this form, so leftover parameters from earlier use are
        ' removed first.
        mySelectComand.Parameters.Clear()

        ' OleDb binds parameters by position, not by name. The order P1 firm, P2 start date, P3
        ' end date must match the order of the parameters in each saved query. All three stay
        ' attached for every call that follows.
        Dim param1 As New OleDb.OleDbParameter
        param1.ParameterName = "P1"
        param1.OleDbType = OleDb.OleDbType.Integer
        param1.Size = 4
        param1.Value = vlngSIFRA_FIRME
        mySelectComand.Parameters.Add(param1)

        Dim param2 As New OleDb.OleDbParameter
        param2.ParameterName = "P2"
        param2.OleDbType = OleDb.OleDbType.Date
        ' DateValue turns the already validated strings into Date values, so these parameters
        ' avoid string formatting.
        param2.Value = DateValue(DatKal1)
        mySelectComand.Parameters.Add(param2)

        Dim param3 As New OleDb.OleDbParameter
        param3.ParameterName = "P3"
        param3.OleDbType = OleDb.OleDbType.Date
        param3.Value = DateValue(DatKal2)
        mySelectComand.Parameters.Add(param3)

        mySelectComand.Connection = cnADONet1
        mySelectComand.CommandText = "RobKirFak1"

        ' With CommandType StoredProcedure, CommandText names a saved query in the database, which
        ' is run with the three parameters above.
        mySelectComand.CommandType = CommandType.StoredProcedure
        Razno = mySelectComand.ExecuteNonQuery()

        mySelectComand.CommandText = "RobKirFak2"

        mySelectComand.CommandType = CommandType.StoredProcedure
        mySelectComand.Connection = cnADONet1
        Razno = mySelectComand.ExecuteNonQuery()

        mySelectComand.CommandText = "RobKirFak1A"

        mySelectComand.CommandType = CommandType.StoredProcedure
        mySelectComand.Connection = cnADONet1
        Razno = mySelectComand.ExecuteNonQuery()

        mySelectComand.CommandText = "RobKirFak2A"

        mySelectComand.CommandType = CommandType.StoredProcedure
        mySelectComand.Connection = cnADONet1
        Razno = mySelectComand.ExecuteNonQuery()

        mySelectComand.CommandText = "RobKirFakIzvoz"

        mySelectComand.CommandType = CommandType.StoredProcedure
        mySelectComand.Connection = cnADONet1
        Razno = mySelectComand.ExecuteNonQuery()

        ProgressBar1.Value = 50

        mySelectComand.CommandText = "RobKirFakK"

        mySelectComand.CommandType = CommandType.StoredProcedure
        mySelectComand.Connection = cnADONet1
        Razno = mySelectComand.ExecuteNonQuery()

        ProgressBar1.Value = 50

        ' CommandType is not set again here; it is still StoredProcedure from the previous call.
        mySelectComand.Connection = cnADONet1
        mySelectComand.CommandText = "RobKirFakU1"
        Razno = mySelectComand.ExecuteNonQuery()

        mySelectComand.CommandText = "RobKirFakU2"

        mySelectComand.CommandType = CommandType.StoredProcedure
        mySelectComand.Connection = cnADONet1
        Razno = mySelectComand.ExecuteNonQuery()

        mySelectComand.CommandText = "RobKirFakU1A"

        mySelectComand.CommandType = CommandType.StoredProcedure
        mySelectComand.Connection = cnADONet1
        Razno = mySelectComand.ExecuteNonQuery()

        mySelectComand.CommandText = "RobKirFakU2A"

        mySelectComand.CommandType = CommandType.StoredProcedure
        mySelectComand.Connection = cnADONet1
        Razno = mySelectComand.ExecuteNonQuery()

        ' The progress values only mark stages of this fixed sequence and are not measured work.
        ProgressBar1.Value = 70

        mySelectComand.CommandText = "RobKirAva1"

        mySelectComand.CommandType = CommandType.StoredProcedure
        mySelectComand.Connection = cnADONet1
        Razno = mySelectComand.ExecuteNonQuery()

        mySelectComand.CommandText = "RobKirAva2"

        mySelectComand.CommandType = CommandType.StoredProcedure
        mySelectComand.Connection = cnADONet1
        Razno = mySelectComand.ExecuteNonQuery()

        ProgressBar1.Value = 75

        mySelectComand.CommandText = "RobKirAvaU1"

        mySelectComand.CommandType = CommandType.StoredProcedure
        mySelectComand.Connection = cnADONet1
        Razno = mySelectComand.ExecuteNonQuery()

        mySelectComand.CommandText = "RobKirAvaU2"

        mySelectComand.CommandType = CommandType.StoredProcedure
        mySelectComand.Connection = cnADONet1
        Razno = mySelectComand.ExecuteNonQuery()

        ProgressBar1.Value = 80


        mySelectComand.CommandText = "RobKirFakKir70"

        mySelectComand.CommandType = CommandType.StoredProcedure
        mySelectComand.Connection = cnADONet1
        Razno = mySelectComand.ExecuteNonQuery()

        mySelectComand.CommandText = "RobKirFakKir70A"

        mySelectComand.CommandType = CommandType.StoredProcedure
        mySelectComand.Connection = cnADONet1
        Razno = mySelectComand.ExecuteNonQuery()

        mySelectComand.CommandText = "RobKirFakKirIzvoz"

        mySelectComand.CommandType = CommandType.StoredProcedure
        mySelectComand.Connection = cnADONet1
        Razno = mySelectComand.ExecuteNonQuery()

        mySelectComand.CommandText = "RobKirFakKirIzvozK"

        mySelectComand.CommandType = CommandType.StoredProcedure
        mySelectComand.Connection = cnADONet1
        Razno = mySelectComand.ExecuteNonQuery()

        mySelectComand.CommandText = "RobKirFakKir80"

        mySelectComand.CommandType = CommandType.StoredProcedure
        mySelectComand.Connection = cnADONet1
        Razno = mySelectComand.ExecuteNonQuery()

        ProgressBar1.Value = 80
        mySelectComand.CommandText = "RobKirPazar"

        mySelectComand.CommandType = CommandType.StoredProcedure
        mySelectComand.Connection = cnADONet1
        Razno = mySelectComand.ExecuteNonQuery()

        ProgressBar1.Value = 90

        ' RobKirFakKO1 and RobKirFakKO2 run only when the database has a RobFakKO table, so
        ' databases without it skip this step instead of failing.
        If DaLiPostojiTabela("RobFakKO") Then

            mySelectComand.Connection = cnADONet1
            mySelectComand.CommandText = "RobKirFakKO1"
            mySelectComand.CommandType = CommandType.StoredProcedure
            Razno = mySelectComand.ExecuteNonQuery
            mySelectComand.CommandText = "RobKirFakKO2"
            mySelectComand.CommandType = CommandType.StoredProcedure
            mySelectComand.Connection = cnADONet1
            Razno = mySelectComand.ExecuteNonQuery

        End If

        mySelectComand.CommandText = "RobKirO"

        mySelectComand.CommandType = CommandType.StoredProcedure
        mySelectComand.Connection = cnADONet1
        Razno = mySelectComand.ExecuteNonQuery()

        ' Rows of the firm that carry turnover but no VAT get that turnover moved into
        ' OslobodjeniPrometSa, and both taxable columns are set to zero. Example: PrometBezPDVos
        ' 100, PrometBezPDVps 50, PDVos 0, PDVps 0 gives OslobodjeniPrometSa 150 and 0, 0. Rows
        ' with nonzero VAT, or with zero turnover, are left as they are.
        mySelectComand.CommandText = "UPDATE RobPDVKir  SET RobPDVKir.OslobodjeniPrometSa = ([PrometBezPDVos]+[PrometBezPDVps]), " & "RobPDVKir.PrometBezPDVos = 0, RobPDVKir.PrometBezPDVps = 0 WHERE Firma = " & vlngSIFRA_FIRME & " AND ((([PDVos]+[PDVps])=0) AND (([PrometBezPDVos]+[PrometBezPDVps])<>0))"
        ' Switched back to Text because the command type was left on StoredProcedure by the calls
        ' above.
        mySelectComand.CommandType = CommandType.Text
        mySelectComand.Connection = cnADONet1
        Razno = mySelectComand.ExecuteNonQuery

        ProgressBar1.Value = 100

        ' The title text and PictureBox1 are the only signs of completion; no message box is
        ' shown.
        Me.Text = "OBRADA JE ZAVRSENA!"
        PictureBox1.Visible = True

    End Sub

    Private Sub ResizeMinMax(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize

        ' Every resize is handed to the shared MinMaxForma routine.
        MinMaxForma(Me)

    End Sub

End Class
