''' <summary>
''' Collects a start and end date in T1–T3 and T4–T6, joins them as month/day/year strings and, when
''' TipK is 1, prints quantities and values summed per article over that range. Each activation
''' resets the fields to the whole of vlngGODINA. The KeyDown handler checks each field on Enter and
''' moves focus on, and enables cmdPrikazi only after T6 passes. cmdPrikazi_Click rebuilds both
''' strings, queries RobIRac and RobFak, copies the rows into a typed table with the range appended
''' and shows it in frmStampa, while the Enter and Leave handlers share StojiNaTB and vintIndexTB to
''' track the current field.
''' </summary>
Public Class frmStampaOdDo
    ''' <summary>
    ''' Both strings are month/day/year and go between # delimiters in the SQL, so the month must
    ''' stay first.
    ''' </summary>
    Dim DatKal1 As String, DatKal2 As String
    Dim myTable1 As New DataTable
    Dim Red1 As DataRow

    Dim BrojRedova As Integer
    Dim gSQL As String


    Private Sub frmStampaOdDo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Sets vintIndexTB to T1 before any field has been left, because Leave only updates it
        ' afterwards.
        vintIndexTB = T1
    End Sub
    Private Sub frmStampaOdDo_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        NazivForme = Me
        ' This runs on every activation, not just the first load, so any typed range is replaced
        ' by 1 January to 31 December of vlngGODINA.
        T1.Text = 1 : T2.Text = 1 : T3.Text = vlngGODINA
        T4.Text = 31 : T5.Text = 12 : T6.Text = vlngGODINA
        DatKal1 = "01/01/" & vlngGODINA
        DatKal2 = "12/31/" & vlngGODINA
        If TipK = 1 Then Me.Text = "ODJAVA"

    End Sub

    ''' <summary>
    ''' Enter validates the current field and moves on with Skok, while Escape closes the form from
    ''' T1 or steps back with Nazad elsewhere. Val gives 0 for non-numeric text, so "x" or "32" in
    ''' T1 fails the range check and focus stays.
    ''' </summary>
    Private Sub T1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles T6.KeyDown, T5.KeyDown, T4.KeyDown, T3.KeyDown, T2.KeyDown, T1.KeyDown, T1.KeyDown

        StojiNaTB = sender ' ovo je sad naziv zove se svaki put kad dodje do txt box-a
        ImePolja = StojiNaTB.Name
        Select Case e.KeyCode
            Case Keys.Enter
                Select Case ImePolja
                    Case "T1"
                        If Val(StojiNaTB.Text) < 1 Or Val(StojiNaTB.Text) > 31 Then Exit Sub '    dolazi kao naziv
                        Skok(StojiNaTB) '<==  danas 5.11.2007
                    Case "T2"
                        If Val(StojiNaTB.Text) < 1 Or Val(StojiNaTB.Text) > 12 Then Exit Sub
                        Skok(StojiNaTB) '<==  danas 5.11.2007
                    Case "T3"
                        ' With T1=31, T2=2 and T3=2024, the string "2/31/2024" fails IsDate and
                        ' focus stays on T3; a valid date later than Today also stays.
                        DatKal1 = T2.Text & "/" & T1.Text & "/" & T3.Text
                        If IsDate(DatKal1) = False Then Exit Sub
                        If DateValue(DatKal1) > Today Then Exit Sub
                        Skok(StojiNaTB) '<==  danas 5.11.2007
                    Case "T4"
                        If Val(StojiNaTB.Text) < 1 Or Val(StojiNaTB.Text) > 31 Then Exit Sub
                        Skok(StojiNaTB) '<==  danas 5.11.2007

                    Case "T5"
                        If Val(StojiNaTB.Text) < 1 Or Val(StojiNaTB.Text) > 12 Then Exit Sub
                        Skok(StojiNaTB) '<==  danas 5.11.2007
                    Case "T6"
                        DatKal2 = T5.Text & "/" & T4.Text & "/" & T6.Text
                        If IsDate(DatKal2) = False Then Exit Sub
                        If DateValue(DatKal1) > Today Then Exit Sub
                        ' After the end year passes, T6 is locked and the only way forward is the
                        ' cmdPrikazi button.
                        T6.Enabled = False
                        cmdPrikazi.Enabled = True
                        cmdPrikazi.Focus()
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
        End Select

    End Sub

    Private Sub cmdPrikazi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrikazi.Click
        Dim LBRed As DataRow, NewRed As DataRow

        ' Focus goes to cmdKraj first, so a failed date check below can pull it back to T1 or T4.
        cmdKraj.Focus()
        DatKal1 = T2.Text & "/" & T1.Text & "/" & T3.Text
        DatKal2 = T5.Text & "/" & T4.Text & "/" & T6.Text

        If IsDate(DatKal1) = False Then
            T1.Focus()
            Exit Sub
        End If
        If IsDate(DatKal2) = False Then
            T4.Focus()
            Exit Sub
        End If

        ' Only TipK = 1 builds a report; any other value goes straight to re-enabling T1.
        If TipK = 1 Then
            Dim tblOdjava As New DataSetOdjava.OdjavaDataTable
            Dim tblRobIRac As New DataTable
            Dim SQL As String, i As Integer

            ' Each half groups by firm, magacin, konto, price, sifarnik and article and sums
            ' Kolicina and VpVrednost, with HAVING keeping vlngSIFRA_FIRME, vlngSIFRA_RAC and
            ' Konto. UNION ALL keeps rows from both tables, so one article can appear twice.
            SQL = " SELECT RobIRac.Firma, RobIRac.Magacin, RobIRac.Konto, RobIRac.VpCena, " & _
                       "RobIRac.Sifarnik, RobIRac.SifArtikla, " & _
                       "Sum(RobIRac.Kolicina) AS SumOfKolicina, Sum(RobIRac.VpVrednost) AS SumOfVpVrednost, MatFirma.Naziv, MatArtikla.Naziv " & _
                       "FROM (RobIRac INNER JOIN MatFirma ON RobIRac.Firma = MatFirma.Sifra) " & _
                       "INNER JOIN MatArtikla ON (RobIRac.SifArtikla = MatArtikla.Sifra) AND (RobIRac.Sifarnik = MatArtikla.Firma)  " & _
                       "WHERE RobIRac.DatDokumenta >=#" & DatKal1 & "# AND RobIRac.DatDokumenta <=#" & DatKal2 & "#" & _
                       " GROUP BY RobIRac.Firma, RobIRac.Magacin, RobIRac.Konto, RobIRac.VpCena, " & _
                       "RobIRac.Sifarnik, RobIRac.SifArtikla, MatFirma.Naziv, MatArtikla.Naziv " & _
                       " HAVING RobIRac.Firma =" & vlngSIFRA_FIRME & " AND RobIRac.Magacin =" & vlngSIFRA_RAC & " AND RobIRac.Konto ='" & Konto & "'" & _
                       " UNION ALL " & _
                        " SELECT RobFak.Firma, RobFak.Magacin, RobFak.Konto, RobFak.Cena, " & _
                        "RobFak.Sifarnik, RobFak.SifArtikla, " & _
                        "Sum(RobFak.Kolicina) AS SumOfKolicina, Sum(RobFak.VpVrednost) AS SumOfVpVrednost, MatFirma.Naziv, MatArtikla.Naziv " & _
                        " FROM (RobFak INNER JOIN MatFirma ON RobFak.Firma = MatFirma.Sifra) " & _
                        "INNER JOIN MatArtikla ON (RobFak.SifArtikla = MatArtikla.Sifra) AND (RobFak.Sifarnik = MatArtikla.Firma) " & _
                         " WHERE RobFak.DatDokumenta >=#" & DatKal1 & "# AND RobFak.DatDokumenta <=#" & DatKal2 & "#" & _
                         " GROUP BY RobFak.Firma, RobFak.Magacin, RobFak.Konto, RobFak.Cena, " & _
                         "RobFak.Sifarnik, RobFak.SifArtikla, MatFirma.Naziv, MatArtikla.Naziv " & _
                         " HAVING RobFak.Firma =" & vlngSIFRA_FIRME & " AND RobFak.Magacin =" & vlngSIFRA_RAC & " AND RobFak.Konto ='" & Konto & "' "

            '      ~~~ citaj tabelu
            CitajTabelu1(tblRobIRac, SQL, " ")
            ' The row count comes from BrojRedovaW1 rather than tblRobIRac.Rows.Count; if it is
            ' zero, a message is shown and no report is built.
            If BrojRedovaW1 = 0 Then  '  BrojRedovaW1 je u Modulu 1
                MsgBox("NEMA PODATAKA")
                Exit Sub
            End If
            For i = 0 To BrojRedovaW1 - 1
                LBRed = tblRobIRac.Rows(i)

                NewRed = tblOdjava.NewRow
                Dim j As Integer
                ' Columns are copied by position, so the first ten columns of OdjavaDataTable must
                ' match the query's ten in order. After the loop j equals Columns.Count, which is
                ' 10, so the two range dates fill positions 10 and 11.
                For j = 0 To tblRobIRac.Columns.Count - 1
                    NewRed(j) = LBRed(j)
                Next
                NewRed(j) = DateValue(DatKal1)
                NewRed(j + 1) = DateValue(DatKal2)
                tblOdjava.Rows.Add(NewRed)
            Next


            ' Blocks the UI thread for two seconds before the report is built.
            Threading.Thread.Sleep(2000)


            Dim Rpt As New rptRobOdjava
            Dim dataRow As DataRow = tblOdjava.Rows(0)
            ' The selection formula is empty, so every row of tblOdjava reaches the report.
            Rpt.RecordSelectionFormula = ""

            Rpt.SetDataSource(tblOdjava)

            With frmStampa
                .CrystalReportViewer1.DisplayGroupTree = False
                .CrystalReportViewer1.ReportSource = Rpt
                .ShowDialog()
            End With

            ' ShowDialog blocks until the viewer closes, so the report is freed only after it has
            ' been viewed.
            Rpt.Dispose()
        End If
            T1.Enabled = True
            T1.Focus()
    End Sub

    Private Sub cmdKraj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdKraj.Click
        Me.Close()
    End Sub
    Private Sub frmStampaOdDo_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' CloseMinForma runs before Dispose, so it gets the form while it is still intact.
        CloseMinForma(Me)
        Me.Dispose()

    End Sub
    Private Sub T1_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles T6.Enter, T5.Enter, T4.Enter, T3.Enter, T2.Enter, T1.Enter, T1.Enter
        StojiNaTB = sender
        ' The whole text is selected so typing replaces it, and yellow marks the current field.
        StojiNaTB.Select(0, Len(StojiNaTB.Text))
        StojiNaTB.BackColor = Color.Yellow
        StojiNaTB.Focus()

    End Sub

    Private Sub T1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles T6.Leave, T5.Leave, T4.Leave, T3.Leave, T2.Leave, T1.Leave, T1.Leave
        ' Uses StojiNaTB as set by Enter rather than sender, then records the last field left in
        ' vintIndexTB.
        StojiNaTB.BackColor = Color.White
        vintIndexTB = StojiNaTB
    End Sub


    Private Sub ResizeMinMax(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' All resize handling is passed to MinMaxForma.
        MinMaxForma(Me)
    End Sub

End Class
