' Rebuilds purchase VAT ledger data for the current firm over a date range. The range is typed as
' day, month and year in six text boxes. Load fills in the whole year vlngGODINA, and the shared
' key handler checks each box on Enter and moves focus forward. cmdObradi_Click does the work: it
' replaces the firm's RobPDVKur rows with RobPDVu rows from the range and empties two helper
' tables. It then runs a fixed series of stored procedures through the shared mySelectComand on
' cnADONet1, in the order written, all with the same firm and date parameters.
Imports System.Data.OleDB
Imports Microsoft.Office.Interop
Public Class frmRobPDVoKur
    Dim DatKal1 As String
    Dim DatKal2 As String
    Dim myTable1 As New DataTable
    Dim myTable30 As New DataTable
    Dim Red1 As DataRow

    Dim BrojRedova As Integer
    Dim gSQL As String
    ''' <summary>
    ''' Only cmdObradi_Click sets this, to the INSERT ... SELECT that copies the chosen range. Being
    ''' Public, it can be read from outside the form.
    ''' </summary>
    Public vstrSQLSel As String

    Private Sub frmRobPDVoKur_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Activated focuses whatever vintIndexTB holds, so the first activation lands on the start
        ' day box.
        vintIndexTB = T1
        T1.Text = 1
        T2.Text = 1
        T3.Text = vlngGODINA
        T4.Text = 31
        T5.Text = 12
        T6.Text = vlngGODINA
    End Sub

    ''' <summary>
    ''' This runs on every activation, not only the first. The range is set to 1/1 through 31/12
    ''' of vlngGODINA once, at Load, so coming back to the dialog keeps what was typed.
    ''' </summary>
    Private Sub frmRobPDVoKur_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        ' Records this form in the shared NazivForme each time it comes to the front.
        NazivForme = Me
        vintIndexTB.Focus()
    End Sub

    ''' <summary>
    ''' One handler serves all six boxes; the shared StojiNaTB and ImePolja record which box raised
    ''' the key. On Enter, a box that fails its check simply keeps focus, with no message.
    ''' </summary>
    Private Sub T1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles T1.KeyDown, T2.KeyDown, T3.KeyDown, T4.KeyDown, T5.KeyDown, T6.KeyDown
        StojiNaTB = sender
        ImePolja = StojiNaTB.Name
        Select Case e.KeyCode
            Case Keys.Enter
                Select Case ImePolja
                    Case "T1"
                        ' Only the range 1 to 31 is checked here; whether the day exists in that
                        ' month is left to the IsDate test at T3. Val of non-numeric text is 0, so
                        ' such text is rejected.
                        If Val(StojiNaTB.Text) < 1 Or Val(StojiNaTB.Text) > 31 Then Exit Sub
                        Skok(StojiNaTB)
                    Case "T2"
                        If Val(StojiNaTB.Text) < 1 Or Val(StojiNaTB.Text) > 12 Then Exit Sub
                        Skok(StojiNaTB)
                    Case "T3"
                        ' The date string is built month first, for example day 5, month 3, year
                        ' 2023 gives "3/5/2023". Day 31, month 2 gives "2/31/2023", which fails
                        ' IsDate and keeps focus on T3.
                        DatKal1 = T2.Text & "/" & T1.Text & "/" & T3.Text
                        If Not IsDate(DatKal1) Then Exit Sub
                        ' On this Enter path a start date later than today is refused.
                        If DateValue(DatKal1) > Today Then Exit Sub
                        Skok(StojiNaTB)
                    Case "T4"
                        If Val(StojiNaTB.Text) < 1 Or Val(StojiNaTB.Text) > 31 Then Exit Sub
                        Skok(StojiNaTB)
                    Case "T5"
                        If Val(StojiNaTB.Text) < 1 Or Val(StojiNaTB.Text) > 12 Then Exit Sub
                        Skok(StojiNaTB)
                    Case "T6"
                        DatKal2 = T5.Text & "/" & T4.Text & "/" & T6.Text
                        If Not IsDate(DatKal2) Then Exit Sub
                        If DateValue(DatKal2) > Today Then Exit Sub
                        ' T6 is the last box in the chain, so instead of Skok it disables itself
                        ' and hands focus to the process button.
                        T6.Enabled = False
                        cmdObradi.Focus()
                    Case Else
                        Skok(StojiNaTB)
                End Select
            ' Escape on the first box closes the form; on any other box Nazad moves back.
            Case Keys.Escape
                Select Case ImePolja
                    Case "T1"
                        Me.Close()
                    Case Else
                        If ImePolja <> "T1" Then Call Nazad(StojiNaTB)
                End Select
        End Select
    End Sub

    Private Sub cmdKraj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdKraj.Click
        Me.Close()
    End Sub

    Private Sub frmRobPDVoKur_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        CloseMinForma(Me) 'ako je prethodno bila minimizirana ova forma 
        ' Disposing after close means the form instance cannot be shown again.
        Me.Dispose()
    End Sub

    Private Sub cmdObradi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdObradi.Click

        ' Both dates are rebuilt from the current box text, so edits made without pressing Enter
        ' are still used.
        DatKal1 = T2.Text & "/" & T1.Text & "/" & T3.Text
        DatKal2 = T5.Text & "/" & T4.Text & "/" & T6.Text

        ' Only IsDate is checked here; the later-than-today test from the Enter path is not
        ' repeated.
        If Not IsDate(DatKal1) Then
            T1.Focus()
            MsgBox("NE VALJA DATUM.", MsgBoxStyle.Critical + MsgBoxStyle.OKOnly, "PDV ! ")
            Exit Sub
        End If
        If Not IsDate(DatKal2) Then
            T4.Focus()
            MsgBox("NE VALJA DATUM.", MsgBoxStyle.Critical + MsgBoxStyle.OKOnly, "PDV ! ")
            Exit Sub
        End If

        ' Only this firm's rows are removed, and this runs before the insert below, so a second
        ' run does not duplicate rows.
        gSQL = "DELETE * FROM RobPDVKur WHERE Firma = " & vlngSIFRA_FIRME
        mySelectComand.CommandText = gSQL
        mySelectComand.Connection = cnADONet1
        ' Razno receives the affected row count and is overwritten by each later call.
        Razno = mySelectComand.ExecuteNonQuery()

        ' The bar moves in fixed steps (0, 72, 87, 100), not in proportion to work done.
        ProgressBar1.Value = 0
        ' This form never enables the button again, so processing runs once per opening.
        cmdObradi.Enabled = False

        ' Both bounds are inclusive. The dates go in as Access #...# literals, which read month
        ' first; this is why DatKal1 and DatKal2 are built as month/day/year. For the default year
        ' 2023 the filter becomes DatKnjizenja >=#1/1/2023# AND DatKnjizenja <=#12/31/2023#.
        vstrSQLSel = "INSERT INTO RobPDVKUr " & _
        "(RB, Firma, DatKnjizenja, BrRacuna, DatDokumenta, SifKomitenta, Naziv, Mesto, PIB, VrstaKnjige, NabBezPDV, NabPDVos, PDVos, NabPDVps, PDVps, OsloPDV, Avans, UvozBezPDV, UvozNePDV, UvozniPDV, VredOdPoljop,PoljopPDV, PDVNe) " & _
        "SELECT RB, Firma, DatKnjizenja, BrRacuna, DatDokumenta, SifKomitenta, Naziv, Mesto, PIB, VrstaKnjige, NabBezPDV, NabPDVos, PDVos, NabPDVps, PDVps, OsloPDV, Avans, UvozBezPDV, UvozNePDV, UvozniPDV, VredOdPoljop,PoljopPDV, PDVNe " & _
        "FROM RobPDVu  WHERE Firma = " & vlngSIFRA_FIRME & " AND DatKnjizenja >=#" & DatKal1 & "# AND DatKnjizenja <=#" & DatKal2 & "#"

        mySelectComand.CommandText = vstrSQLSel
        mySelectComand.Connection = cnADONet1
        Razno = mySelectComand.ExecuteNonQuery()

        ProgressBar1.Value = 72
        ' These two helper tables are emptied completely, with no firm filter, before the
        ' procedures refill them.
        gSQL = "DELETE * FROM RobPDVpomKur"
        mySelectComand.CommandText = gSQL
        mySelectComand.Connection = cnADONet1
        Razno = mySelectComand.ExecuteNonQuery()

        ProgressBar1.Value = 87
        gSQL = "DELETE * FROM RobPDVpomKurUvoz"
        mySelectComand.CommandText = gSQL
        mySelectComand.Connection = cnADONet1
        Razno = mySelectComand.ExecuteNonQuery()
        ProgressBar1.Value = 87

        Dim oParam1, oParam2, oParam3 As OleDbParameter
        ' Clearing first stops parameters from an earlier use of the shared command from piling
        ' up. OleDb matches parameters by position, not by name. The order added here (firm, from,
        ' to) is therefore what every procedure below receives, and P1 to P3 are only labels.
        mySelectComand.Parameters.Clear()

        'firma
        oParam3 = New OleDbParameter
        oParam3.ParameterName = "P1"
        oParam3.OleDbType = OleDbType.Integer
        oParam3.Size = 4
        oParam3.Value = vlngSIFRA_FIRME
        mySelectComand.Parameters.Add(oParam3)

        'od 
        oParam1 = New OleDbParameter
        oParam1.ParameterName = "P2"
        oParam1.OleDbType = OleDbType.Date
        ' DateValue yields a Date with no time part, so each bound is midnight of its day.
        oParam1.Value = DateValue(DatKal1)
        mySelectComand.Parameters.Add(oParam1)

        'do
        oParam2 = New OleDbParameter
        oParam2.ParameterName = "P3"
        oParam2.OleDbType = OleDbType.Date
        oParam2.Value = DateValue(DatKal2)
        mySelectComand.Parameters.Add(oParam2)

        mySelectComand.Connection = cnADONet1
        ' From here CommandType stays StoredProcedure, and each call reuses the same three
        ' parameters, changing only CommandText.
        mySelectComand.CommandText = "RobKurKalVNe"
        mySelectComand.CommandType = CommandType.StoredProcedure
        Razno = mySelectComand.ExecuteNonQuery()

        mySelectComand.Connection = cnADONet1
        mySelectComand.CommandText = "RobKurKalv1"
        mySelectComand.CommandType = CommandType.StoredProcedure
        Razno = mySelectComand.ExecuteNonQuery()

        mySelectComand.CommandText = "RobKurKalv2"
        mySelectComand.CommandType = CommandType.StoredProcedure
        Razno = mySelectComand.ExecuteNonQuery()

        mySelectComand.CommandText = "RobKurKalvPolj"
        mySelectComand.CommandType = CommandType.StoredProcedure
        Razno = mySelectComand.ExecuteNonQuery()

        mySelectComand.CommandText = "RobKurKalv1A"
        mySelectComand.CommandType = CommandType.StoredProcedure
        Razno = mySelectComand.ExecuteNonQuery()

        mySelectComand.CommandText = "RobKurKalv2A"
        mySelectComand.CommandType = CommandType.StoredProcedure
        Razno = mySelectComand.ExecuteNonQuery()

        ' vVp13 picks the import handling: 0 runs RobKurKalvUvoz only, 1 runs RobKurKalvUvoz then
        ' RobKurKalvUvozZt, and 2 runs RobKurKalvUvozCarina instead. Any other value runs none of
        ' these. RobKurKalvUvozRazlika after the branches runs in every case.
        If vVp13 = 0 Then
            mySelectComand.CommandText = "RobKurKalvUvoz"
            mySelectComand.CommandType = CommandType.StoredProcedure
            Razno = mySelectComand.ExecuteNonQuery()
        End If

        If vVp13 = 1 Then
            mySelectComand.CommandText = "RobKurKalvUvoz"
            mySelectComand.CommandType = CommandType.StoredProcedure
            Razno = mySelectComand.ExecuteNonQuery()
            mySelectComand.CommandText = "RobKurKalvUvozZt"
            mySelectComand.CommandType = CommandType.StoredProcedure
            Razno = mySelectComand.ExecuteNonQuery()
        End If
        If vVp13 = 2 Then
            mySelectComand.CommandText = "RobKurKalvUvozCarina"
            mySelectComand.CommandType = CommandType.StoredProcedure
            Razno = mySelectComand.ExecuteNonQuery()
        End If
        mySelectComand.CommandText = "RobKurKalvUvozRazlika"
        mySelectComand.CommandType = CommandType.StoredProcedure
        Razno = mySelectComand.ExecuteNonQuery()

        mySelectComand.Connection = cnADONet1
        ' The M-group procedures follow the Kalv group and run unconditionally, in this order.
        mySelectComand.CommandText = "RobKurKalM1"
        mySelectComand.CommandType = CommandType.StoredProcedure
        Razno = mySelectComand.ExecuteNonQuery()

        mySelectComand.CommandText = "RobKurKalM2"
        mySelectComand.CommandType = CommandType.StoredProcedure
        Razno = mySelectComand.ExecuteNonQuery()

        mySelectComand.CommandText = "RobKurKalMPolj"
        mySelectComand.CommandType = CommandType.StoredProcedure
        Razno = mySelectComand.ExecuteNonQuery()

        mySelectComand.CommandText = "RobKurKalMNE"
        mySelectComand.CommandType = CommandType.StoredProcedure
        Razno = mySelectComand.ExecuteNonQuery()

        mySelectComand.CommandText = "RobKurKalM1A"
        mySelectComand.CommandType = CommandType.StoredProcedure
        Razno = mySelectComand.ExecuteNonQuery()

        mySelectComand.CommandText = "RobKurKalM2A"
        mySelectComand.CommandType = CommandType.StoredProcedure
        Razno = mySelectComand.ExecuteNonQuery()

        mySelectComand.Connection = cnADONet1
        mySelectComand.CommandText = "RobKurKalM1Kom"
        mySelectComand.CommandType = CommandType.StoredProcedure
        Razno = mySelectComand.ExecuteNonQuery()

        mySelectComand.CommandText = "RobKurKalM2Kom"
        mySelectComand.CommandType = CommandType.StoredProcedure
        Razno = mySelectComand.ExecuteNonQuery()

        mySelectComand.CommandText = "RobKurKalM1AKom"
        mySelectComand.CommandType = CommandType.StoredProcedure
        Razno = mySelectComand.ExecuteNonQuery()

        mySelectComand.CommandText = "RobKurKalM2AKom"
        mySelectComand.CommandType = CommandType.StoredProcedure
        Razno = mySelectComand.ExecuteNonQuery()

        mySelectComand.Connection = cnADONet1
        mySelectComand.CommandText = "RobKurPrij1"
        mySelectComand.CommandType = CommandType.StoredProcedure
        Razno = mySelectComand.ExecuteNonQuery()

        mySelectComand.CommandText = "RobKurPrij2"
        mySelectComand.CommandType = CommandType.StoredProcedure
        Razno = mySelectComand.ExecuteNonQuery()

        mySelectComand.CommandText = "RobKurPrijPolj"
        mySelectComand.CommandType = CommandType.StoredProcedure
        Razno = mySelectComand.ExecuteNonQuery()

        mySelectComand.CommandText = "RobKurPrijNE"
        mySelectComand.CommandType = CommandType.StoredProcedure
        Razno = mySelectComand.ExecuteNonQuery()

        mySelectComand.CommandText = "RobKurPrij1A"
        mySelectComand.CommandType = CommandType.StoredProcedure
        Razno = mySelectComand.ExecuteNonQuery()

        mySelectComand.CommandText = "RobKurPrij2A"
        mySelectComand.CommandType = CommandType.StoredProcedure
        Razno = mySelectComand.ExecuteNonQuery()

        mySelectComand.CommandText = "RobKurPrijUvoz"
        mySelectComand.CommandType = CommandType.StoredProcedure
        Razno = mySelectComand.ExecuteNonQuery()

        mySelectComand.CommandText = "RobKurPrijUvozRazlika"
        mySelectComand.CommandType = CommandType.StoredProcedure
        Razno = mySelectComand.ExecuteNonQuery()

        ' This mirrors the earlier vVp13 = 2 branch, adding the customs step only for that
        ' setting.
        If vVp13 = 2 Then
            mySelectComand.CommandText = "RobKurPrijUvozCarina"
            mySelectComand.CommandType = CommandType.StoredProcedure
            Razno = mySelectComand.ExecuteNonQuery()
        End If

        mySelectComand.CommandText = "RobKurKalvUvozRazlika1"
        mySelectComand.CommandType = CommandType.StoredProcedure
        Razno = mySelectComand.ExecuteNonQuery()

        mySelectComand.CommandText = "RobKurKalvUvozRazlika2"
        mySelectComand.CommandType = CommandType.StoredProcedure
        Razno = mySelectComand.ExecuteNonQuery()

        mySelectComand.CommandText = "RobKurTros1"
        mySelectComand.CommandType = CommandType.StoredProcedure
        Razno = mySelectComand.ExecuteNonQuery()

        mySelectComand.CommandText = "RobKurTros2"
        mySelectComand.CommandType = CommandType.StoredProcedure
        Razno = mySelectComand.ExecuteNonQuery()

        mySelectComand.CommandText = "RobKurTros1NE"
        mySelectComand.CommandType = CommandType.StoredProcedure
        Razno = mySelectComand.ExecuteNonQuery()

        mySelectComand.CommandText = "RobKurTros2NE"
        mySelectComand.CommandType = CommandType.StoredProcedure
        Razno = mySelectComand.ExecuteNonQuery()

        mySelectComand.CommandText = "RobKurTrosNE"
        mySelectComand.CommandType = CommandType.StoredProcedure
        Razno = mySelectComand.ExecuteNonQuery()

        ' DaLiPostojiTabela gates these two procedures, so a database without RobFakOBRACUN skips
        ' them and goes straight to RobKurO.
        If DaLiPostojiTabela("RobFakOBRACUN") Then
            mySelectComand.Connection = cnADONet1
            mySelectComand.CommandText = "RobKurFakOBRACUN1"
            mySelectComand.CommandType = CommandType.StoredProcedure
            Razno = mySelectComand.ExecuteNonQuery()

            mySelectComand.CommandText = "RobKurFakOBRACUN2"
            mySelectComand.CommandType = CommandType.StoredProcedure
            mySelectComand.Connection = cnADONet1
            Razno = mySelectComand.ExecuteNonQuery()
        End If

        mySelectComand.CommandText = "RobKurO"
        mySelectComand.CommandType = CommandType.StoredProcedure
        mySelectComand.Connection = cnADONet1
        Razno = mySelectComand.ExecuteNonQuery()

        ' mySelectComand is shared, so it is put back to Text. Otherwise the next SQL statement
        ' run through it would be treated as a procedure name.
        mySelectComand.CommandType = CommandType.Text
        ProgressBar1.Value = 100
        ' Completion is shown only by the caption and the picture box; there is no message box.
        Me.Text = "OBRADA JE ZAVRSENA!"
        PictureBox1.Visible = True

    End Sub

    ''' <summary>
    ''' Every resize, including minimize and restore, passes the form to MinMaxForma.
    ''' </summary>
    Private Sub ResizeMinMax(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        Call MinMaxForma(Me)
    End Sub

End Class
