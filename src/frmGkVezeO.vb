' Rebuilds the current company's per-group summary table GkIzve for a date range typed into six
' day/month/year boxes, then prints that table through a Crystal report. Pressing Enter moves on
' from a box only when its value passes a range or date check. The process button clears the
' company's GkIzve rows and walks every GkVeze link (group Sifra, Konto, Pkon). For each link it
' reads the matching GkKartica postings up to the end date and adds their debit and credit into
' the group's GkIzve row. The print button shows the rows for the company.
Imports CrystalDecisions.CrystalReports.Engine
Public Class frmGkVezeO

    ''' <summary>
    ''' Both dates are held as month/day/year text, which is then passed to IsDate, DateValue, CDate
    ''' and the #...# literal in the postings query.
    ''' </summary>
    Dim DatKal1 As String
    Dim DatKal2 As String

    Dim myTable1 As New DataTable
    Dim myTable30 As New DataTable
    Dim mytable As New DataTable
    Dim i, y As Integer
    Dim gSQL As String
    Dim vstrSQLSel As String
    Dim gSQL30 As String
    Dim KontoW As String
    Dim PkonW As String
    Dim GrupaW As Integer
    Dim DugK As Double
    Dim PotK As Double
    Dim DNALK As Date
    Dim Postoji As Boolean

    Private Sub frmGkVezeO_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Activated focuses this box, so the cursor always starts on the first day field.
        vintIndexTB = T1
    End Sub

    ''' <summary>
    ''' This runs on every activation, so the boxes return to 1 January through 31 December of
    ''' vlngGODINA each time the form regains focus.
    ''' </summary>
    Private Sub frmGkVezeO_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        NazivForme = Me
        T1.Text = 1
        T2.Text = 1
        T3.Text = vlngGODINA
        T4.Text = 31
        T5.Text = 12
        T6.Text = vlngGODINA
        vintIndexTB.Focus()
    End Sub

    Private Sub T1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles T1.KeyDown, T2.KeyDown, T3.KeyDown, T4.KeyDown, T5.KeyDown, T6.KeyDown
        StojiNaTB = sender
        ImePolja = StojiNaTB.Name
        Select Case e.KeyCode
            Case Keys.Enter
                Select Case ImePolja
                    Case "T1"
                        ' Val yields 0 for non-numeric text, so "x" is rejected just like "32".
                        If Val(StojiNaTB.Text) < 1 Or Val(StojiNaTB.Text) > 31 Then Exit Sub
                        Skok(StojiNaTB)
                    Case "T2"
                        If Val(StojiNaTB.Text) < 1 Or Val(StojiNaTB.Text) > 12 Then Exit Sub
                        Skok(StojiNaTB)
                    Case "T3"
                        ' For example, T1=5, T2=3 and T3=2024 give "3/5/2024". A date later than
                        ' today keeps the cursor here.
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
                        DatKal2 = T5.Text & "/" & T4.Text & "/" & T6.Text
                        If Not IsDate(DatKal2) Then Exit Sub
                        If DateValue(DatKal2) > Today Then Exit Sub
                        ' Once the end date is valid, its box is locked and focus passes to the
                        ' process button.
                        T6.Enabled = False
                        cmdObradi.Focus()
                    Case Else
                        Skok(StojiNaTB)
                End Select

            Case Keys.Escape
                Select Case ImePolja
                    Case "T1"
                        Me.Close()
                    ' Escape closes the form only from the first box; from any other box it steps
                    ' back through Nazad.
                    Case Is <> "T1"
                        Nazad(StojiNaTB)
                End Select
        End Select
    End Sub

    Private Sub cmdKraj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdKraj.Click
        Me.Close()
    End Sub

    Private Sub frmGkVezeO_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        CloseMinForma(Me)
        Me.Dispose()
    End Sub

    Private Sub cmdObradi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdObradi.Click

        ' Every run starts from empty totals, because the company's existing summary rows are
        ' removed first.
        gSQL = "DELETE * FROM GkIzve WHERE Firma = " & vlngSIFRA_FIRME
        mySelectComand.CommandText = gSQL
        mySelectComand.Connection = cnADONet1
        Razno = mySelectComand.ExecuteNonQuery()

        DatKal1 = T2.Text & "/" & T1.Text & "/" & T3.Text
        DatKal2 = T5.Text & "/" & T4.Text & "/" & T6.Text

        If Not IsDate(DatKal1) Then
            T1.Focus()
            MsgBox("NE VALJA DATUM.", MsgBoxStyle.Critical, "IZVE ! ")
            Exit Sub
        End If
        If Not IsDate(DatKal2) Then
            T4.Focus()
            MsgBox("NE VALJA DATUM.", MsgBoxStyle.Critical, "IZVE ! ")
            Exit Sub
        End If

        ProgressBar1.Value = 0

        cmdObradi.Enabled = False

        strSQL = "SELECT * FROM GkVeze  WHERE Firma =" & vlngSIFRA_FIRME & "  ORDER BY  Firma, Sifra, Konto, Pkon"
        CitajTabelu(mytable, strSQL, " ")
        If BrojRedovaW > 0 Then
            ProgressBar1.Maximum = BrojRedovaW
            ProgressBar1.Value = 0
            For i = 0 To BrojRedovaW - 1
                RedW = mytable.Rows(i)
                GrupaW = RedW("Sifra")
                KontoW = RedW("Konto")
                PkonW = RedW("Pkon")
                ProgressBar1.Value = i + 1

                ' Single quotes in account values are doubled. The query has no lower date bound,
                ' so postings before the start date are also read.
                vstrSQLSel = "SELECT * FROM GkKartica  WHERE Firma = " & vlngSIFRA_FIRME & " AND Konto = '" & Replace(KontoW, "'", "''") & "' AND Pkonto = '" & Replace(PkonW, "'", "''") & _
                   "' AND DatumNal <=  #" & DatKal2 & "# "
                CitajTabelu1(myTable1, vstrSQLSel, " ")
                If BrojRedovaW1 > 0 Then
                    For y = 0 To BrojRedovaW1 - 1
                        RedW1 = myTable1.Rows(y)

                        DugK = RedW1("Dug")
                        PotK = RedW1("Pot")
                        DNALK = RedW1("DatumNal")

                        ' The group's row is re-read for each posting. Several GkVeze accounts can
                        ' share one Sifra, so they accumulate into a single GkIzve row.
                        gSQL30 = "SELECT * FROM GkIzve  WHERE Firma =" & vlngSIFRA_FIRME & " AND Sifra = " & GrupaW
                        CitajTabeluM(myTable30, gSQL30, " ")
                        If BrojRedovaWM > 0 Then
                            Postoji = True
                        Else
                            Postoji = False
                            ' A new row starts with zero totals and stores the chosen range in Od
                            ' and Do.
                            RedWM = myTable30.NewRow
                            With RedWM
                                .Item("Firma") = vlngSIFRA_FIRME
                                .Item("Sifra") = GrupaW
                                .Item("DugS") = 0
                                .Item("PotS") = 0
                                .Item("DugSD") = 0
                                .Item("PotSD") = 0

                                .Item("Od") = DateValue(DatKal1)
                                .Item("Do") = DateValue(DatKal2)
                            End With
                        End If
                        With RedWM
                            ' DugS and PotS collect every posting up to the end date. DugSD and
                            ' PotSD only collect postings inside the range. For example, with a
                            ' range of 1/1 to 12/31, a Dug of 100 dated the previous year adds 100
                            ' to DugS only.
                            .Item("DugS") += DugK
                            .Item("PotS") += PotK
                            ' The Then branch is empty, so only dates from start through end
                            ' inclusive reach the Else.
                            If DNALK < CDate(DatKal1) Or DNALK > CDate(DatKal2) Then
                            Else
                                .Item("DugSD") += DugK
                                .Item("PotSD") += PotK
                            End If
                        End With
                        If Postoji = True Then
                        Else
                            myTable30.Rows.Add(RedWM)
                        End If
                        ' Saving after each posting lets the next re-read find the updated totals.
                        myAdapterM.Update(myTable30)

                    Next
                End If
            Next
        End If
        ' The process button stays disabled after this, so another run needs the form to be
        ' reopened.
        Me.Text = "OBRADA JE ZAVRSENA!"
        PictureBox1.Visible = True
    End Sub

    Private Sub CitajIzve()

        ' This is the same single-group lookup that the processing loop performs, keyed on the
        ' current GrupaW.
        gSQL30 = "SELECT * FROM GkIzve  WHERE Firma =" & vlngSIFRA_FIRME & " AND Sifra = " & GrupaW
        CitajTabeluM(myTable30, gSQL30, " ")


    End Sub


    Private Sub ResizeMinMax(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        MinMaxForma(Me)
    End Sub

    Private Sub cmdStampa_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdStampa.Click

        vTabelaP = "GkIzve"
        ' For company 5, this gives the formula {GkIzve.Firma}=5.
        strUslov = "{" & vTabelaP & ".Firma}=" & vlngSIFRA_FIRME & ""

        Dim rpt As New rptGkIzve
        ' putD is passed as both the server and the database name of the report's first
        ' connection.
        rpt.DataSourceConnections.Item(0).SetConnection(putD, putD, False)
        rpt.RecordSelectionFormula = strUslov


        frmStampa.CrystalReportViewer1.DisplayGroupTree = False

        frmStampa.CrystalReportViewer1.ReportSource = rpt
        ' ShowDialog blocks until the viewer closes, and only then is the report closed and
        ' disposed.
        frmStampa.ShowDialog()
        rpt.Close()
        rpt.Dispose()
    End Sub
End Class
