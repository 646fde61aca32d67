' Lets the user choose an account range and a date period, then shows one of four Crystal reports
' in CrystalReportViewer1, picked by TipK. Type 1 is a ledger card filtered directly on GKKartica;
' types 2 to 4 report on GkStanje, which cmdPrikazi_Click first empties and refills from
' GkKartica. Load fills the period with the whole year vlngGODINA, and Activated fills a blank
' account range and sets the caption. The shared KeyDown handler checks each box on Enter before
' moving on, and the end-year branch enables and focuses cmdPrikazi. Each click builds four fresh
' report objects, and OslobodiNeprikazane keeps alive only the one assigned to reportG.
Option Strict Off
Option Explicit On
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared

Public Class frmGkKarticaSif
	Inherits System.Windows.Forms.Form
	
	
	''' <summary>
	''' DatKal1 and DatKal2 hold the period start and end as month/day/year text, the order used
	''' inside the #...# date literals of the SQL and selection formulas; for example, 31 December
	''' 2024 is "12/31/2024".
	''' </summary>
	Private DatKal1 As String
	Private DatKal2 As String
	
	Private vstrKonto1 As String
	Const Par1 As String = "Od"
	Const Par2 As String = "Do"
	Private vstrKonto2 As String
	
	Private customersByCityReport As ReportDocument
	Private rptKonto_st As ReportDocument
	''' <summary>
	''' The report object currently kept for the viewer; OslobodiNeprikazane disposes it when a
	''' different report takes its place.
	''' </summary>
	Private prikazaniReport As ReportDocument
    Private Const PARAMETER_FIELD_NAME As String = "DO"
	
    Dim myTable1 As New DataTable
    Dim Red1 As DataRow
    Dim BrojRedova As Integer
    Dim gSQL As String
	
    Private Sub frmGkKarticaSif_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ' Activated focuses vintIndexTB, so T1 is the first box with focus; T1_Leave later
        ' replaces it with the last box the user left.
        vintIndexTB = T1

        ' primer definisanja arraya parametara
        Dim values2 As New ArrayList
        values2.Add("01/01/08")
        values2.Add("30/01/08")
        ' The period starts as the whole of year vlngGODINA. It is set here and not in Activated,
        ' so the dates typed are kept when the form is activated again.
        T3.Text = 1
        T4.Text = 1
        T5.Text = vlngGODINA
        T6.Text = 31
        T7.Text = 12
        T8.Text = vlngGODINA

        ' With vlngGODINA = 2024 this gives "01/01/2024" and "12/31/2024", matching the boxes
        ' T3..T8 = 1, 1, 2024, 31, 12, 2024.
        DatKal1 = "01/01/" & vlngGODINA
        DatKal2 = "12/31/" & vlngGODINA
    End Sub

    Private Sub frmGkKarticaSif_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        NazivForme = Me
        ' A blank account range is widened to 0 through 9999999; Konto is compared as text in the
        ' filters, so these work as string bounds.
        If T1.Text = "" Then
            T1.Text = 0
        End If
        If T2.Text = "" Then
            T2.Text = 9999999
        End If

        vstrKonto1 = T2.Text
        vstrKonto2 = T1.Text

        ' Runs on every activation, so focus goes back to the last box left and its text is
        ' selected, ready to be typed over.
        vintIndexTB.Focus()
        vintIndexTB.Select(0, Len(vintIndexTB.Text))
        If TipK = 1 Then Me.Text = "Kartica glavne knjige"
        If TipK = 2 Then Me.Text = "S t a nj e     k o n t a"
        If TipK = 3 Then Me.Text = "Zakljuci  list"
        ' The VAT review filters by account prefixes 27 and 47 in cmdPrikazi_Click, so the account
        ' boxes and their labels are hidden and T9 is set to 1.
        If TipK = 4 Then
            Me.Text = "Pregled PDV"
            T1.Visible = False
            T2.Visible = False
            T9.Text = 1
            Label1.Visible = False
            Label2.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Shared by all eight boxes: Enter checks the current box and calls Skok only when it passes,
    ''' so a rejected value keeps the focus; Escape on T1 closes the form, and on any other box it
    ''' calls Nazad.
    ''' </summary>
    Private Sub T1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles T1.KeyDown, T2.KeyDown, T3.KeyDown, T4.KeyDown, T5.KeyDown, T6.KeyDown, T7.KeyDown, T8.KeyDown
        StojiNaTB = CType(sender, TextBox)
        ImePolja = StojiNaTB.Name
        Select Case e.KeyCode
            Case System.Windows.Forms.Keys.Enter
                Select Case ImePolja
                    Case "T1"
                        vstrKonto1 = T1.Text
                        Call Skok(StojiNaTB)
                    Case "T2"
                        vstrKonto2 = T2.Text
                        Call Skok(StojiNaTB)
                    Case "T3"
                        ' Val returns 0 for text that is not numeric, so "" or "x" fails the 1..31
                        ' check just like "32"; here the day is only range-checked, and the whole
                        ' date is checked when the year is confirmed.
                        If Val(StojiNaTB.Text) < 1 Or Val(StojiNaTB.Text) > 31 Then Exit Sub
                        Call Skok(StojiNaTB)
                    Case "T4"
                        If Val(StojiNaTB.Text) < 1 Or Val(StojiNaTB.Text) > 12 Then Exit Sub
                        Call Skok(StojiNaTB)
                    Case "T5"
                        ' The start date is assembled month first, e.g. T3=5, T4=3, T5=2024 gives
                        ' "3/5/2024"; an impossible date such as 31 February, or a start later
                        ' than today, keeps the focus on T5.
                        DatKal1 = T4.Text & "/" & T3.Text & "/" & T5.Text
                        If Not IsDate(DatKal1) Then Exit Sub
                        If DateValue(DatKal1) > Today Then Exit Sub
                        Call Skok(StojiNaTB)
                    Case "T6"
                        If Val(StojiNaTB.Text) < 1 Or Val(StojiNaTB.Text) > 31 Then Exit Sub
                        Call Skok(StojiNaTB)
                    Case "T7"
                        If Val(StojiNaTB.Text) < 1 Or Val(StojiNaTB.Text) > 12 Then Exit Sub
                        Call Skok(StojiNaTB)
                    Case "T8"
                        ' Confirming the end year finishes entry: once the end date parses, T8 is
                        ' locked and the focus moves to cmdPrikazi.
                        DatKal2 = T7.Text & "/" & T6.Text & "/" & T8.Text
                        If Not IsDate(DatKal2) Then Exit Sub
                        If DateValue(DatKal1) > Today Then Exit Sub
                        T8.Enabled = False
                        cmdPrikazi.Enabled = True
                        cmdPrikazi.Focus()
                    Case Else
                        Call Skok(StojiNaTB)
                End Select
            Case System.Windows.Forms.Keys.Escape
                Select Case ImePolja
                    Case "T1"
                        Me.Close()
                    Case Else
                        Call Nazad(StojiNaTB)
                End Select
        End Select
    End Sub


    Private Sub cmdPrikazi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrikazi.Click
        ' All four report objects are created on every click, so each starts with fresh
        ' parameters; each exit below passes them to OslobodiNeprikazane, which disposes those not
        ' shown.
        Dim rptKartica As New rptGkKartica
        Dim rptKonto_st As New rptGkKonto_st
        Dim rptGkZakljucniList As New rptGkZakljucniList
        Dim rptGkPdv As New rptGkPdv

        ' SetConnection takes server, database and integrated-security flag; putD is given as both
        ' the server and the database name, with integrated security off.
        rptKartica.DataSourceConnections.Item(0).SetConnection(putD, putD, False)
        rptKonto_st.DataSourceConnections.Item(0).SetConnection(putD, putD, False)
        rptGkZakljucniList.DataSourceConnections.Item(0).SetConnection(putD, putD, False)
        rptGkPdv.DataSourceConnections.Item(0).SetConnection(putD, putD, False)

        T1.Enabled = True
        cmdKraj.Focus()
        ' The dates are rebuilt from the boxes, zero-padded and month first: T3=5, T4=3, T5=2024
        ' gives "03/05/2024"; format "00" pads to at least two digits without shortening, so a
        ' four-digit year stays whole.
        DatKal1 = Format(Val(T4.Text), "00") & "/" & Format(Val(T3.Text), "00") & "/" & Format(Val(T5.Text), "00")
        DatKal2 = Format(Val(T7.Text), "00") & "/" & Format(Val(T6.Text), "00") & "/" & Format(Val(T8.Text), "00")

        ' When both dates are invalid, the second Focus call wins and T6 ends up with the focus.
        If Not IsDate(DatKal1) Then T3.Focus()
        If Not IsDate(DatKal2) Then T6.Focus()
        If Not IsDate(DatKal1) Or Not IsDate(DatKal2) Then
            OslobodiNeprikazane(rptKartica, rptKonto_st, rptGkZakljucniList, rptGkPdv)
            Exit Sub
        End If

        ' ParDan1 and ParDan2 are day first, e.g. "05/03/2024", and reach the reports as text
        ' values of the OD and DO parameters, unlike DatKal1 and DatKal2, which go into date
        ' literals.
        Dim ParDan1 As String = CStr(Format(Val(T3.Text), "00")) & "/" & CStr(Format(Val(T4.Text), "00")) & "/" & CStr(Format(Val(T5.Text), "00"))
        Dim ParDan2 As String = CStr(Format(Val(T6.Text), "00")) & "/" & CStr(Format(Val(T7.Text), "00")) & "/" & CStr(Format(Val(T8.Text), "00"))

        ' primer definisanja arraya parametara
        Dim values As New ArrayList
        values.Add(ParDan1)
        values.Add(ParDan2)
        Dim n As Integer = 0

        ' instanciranje objekata za ulazne parametre
        Dim currentParameterValues As New ParameterValues
        Dim currentParameterValues1 As New ParameterValues
        Dim currentParameterValue As ParameterDiscreteValue


        ' instanciranje objekata parametarskih name i definicija vrednosti parametara
        Dim ParameterFieldDefinitions1 As ParameterFieldDefinitions
        ParameterFieldDefinitions1 = rptKonto_st.DataDefinition.ParameterFields
        Dim ParameterFieldDefinitions2 As ParameterFieldDefinitions
        ParameterFieldDefinitions2 = rptGkZakljucniList.DataDefinition.ParameterFields
        Dim ParameterFieldDefinitions3 As ParameterFieldDefinitions
        ParameterFieldDefinitions3 = rptGkPdv.DataDefinition.ParameterFields


        ' dodeljivanje vrednosti ulaznih parametara odovarajucim primopredajnim objektima
        For Each aValue In values
            currentParameterValue = New ParameterDiscreteValue()
            currentParameterValue.Value = aValue.ToString()
            If n = 0 Then
                currentParameterValues.Add(currentParameterValue)
            End If
            If n = 1 Then
                currentParameterValues1.Add(currentParameterValue)

            End If
            n = n + 1
        Next aValue

        ' dodeljivanje vrednosti primopredajnim objektima odgovarajucim ulaznim parametrima u definiciji
        ' ovo mora jer se u suprotnom nece izvrsiti upit u bazu prilikom selekciob upita i selektovanju
        ' podataka zbog definisanih zapisa/redova sa ovim vrednostima parametara (redova unutar navedenog opsega)

        Dim ParameterFieldDefinition1 As ParameterFieldDefinition
        ' The same two value collections are applied to OD and DO of rptKonto_st,
        ' rptGkZakljucniList and rptGkPdv whatever TipK is; rptKartica receives no OD or DO
        ' values.
        ParameterFieldDefinition1 = ParameterFieldDefinitions1.Item("OD")
        ParameterFieldDefinition1.ApplyCurrentValues(currentParameterValues)

        Dim ParameterFieldDefinition2 As ParameterFieldDefinition
        ParameterFieldDefinition2 = ParameterFieldDefinitions1.Item("DO")
        ParameterFieldDefinition2.ApplyCurrentValues(currentParameterValues1)

        Dim ParameterFieldDefinition3 As ParameterFieldDefinition
        ParameterFieldDefinition3 = ParameterFieldDefinitions2.Item("OD")
        ParameterFieldDefinition3.ApplyCurrentValues(currentParameterValues)

        Dim ParameterFieldDefinition4 As ParameterFieldDefinition
        ParameterFieldDefinition4 = ParameterFieldDefinitions2.Item("DO")
        ParameterFieldDefinition4.ApplyCurrentValues(currentParameterValues1)

        Dim ParameterFieldDefinition5 As ParameterFieldDefinition
        ParameterFieldDefinition5 = ParameterFieldDefinitions3.Item("OD")
        ParameterFieldDefinition5.ApplyCurrentValues(currentParameterValues)

        Dim ParameterFieldDefinition6 As ParameterFieldDefinition
        ParameterFieldDefinition6 = ParameterFieldDefinitions3.Item("DO")
        ParameterFieldDefinition6.ApplyCurrentValues(currentParameterValues1)

        If TipK = 1 Then


            Dim intNL As Integer
            ' The Strana parameter is 1 when CheckBox1 is checked and 0 otherwise.
            If CheckBox1.Checked Then
                intNL = 1
            Else
                intNL = 0
            End If

            Dim currentParameterValues6 As New ParameterValues
            Dim currentParameterValue6 As New ParameterDiscreteValue

            currentParameterValue6.Value = intNL
            currentParameterValues6.Add(currentParameterValue6)
            rptKartica.SetParameterValue("Strana", currentParameterValues6)
            ' Limits the card to the firm, the account range and the period; single quotes are
            ' doubled so a typed quote stays inside the string literal; accounts compare as text,
            ' so "100" sorts before "20".
            strUslov = "{GKKartica.Firma}=" & vlngSIFRA_FIRME & " and {GKKartica.Konto}>='" & _
           Replace(T1.Text, "'", "''") & "' and {GKKartica.Konto}<='" & Replace(T2.Text, "'", "''") & _
           "' and {GKKartica.DatumNal}>= #" & DatKal1 & "# and {GKKartica.DatumNal}<= #" & DatKal2 & "#"

            rptKartica.RecordSelectionFormula = strUslov
            reportG = rptKartica
            CrystalReportViewer1.ReportSource = rptKartica
        End If

        If TipK = 2 Or TipK = 3 Or TipK = 4 Then

            ' For types 2 to 4, GkStanje is a work table: it is cleared, then refilled with the
            ' GkKartica rows for the firm, account range and period; INSERT ... SELECT * needs
            ' both tables to have the same column layout.
            strSQL = "DELETE * FROM GkStanje"
            mySelectComand.CommandText = strSQL
            mySelectComand.Connection = cnADONet1
            Razno = mySelectComand.ExecuteNonQuery()

            strSQL = "INSERT INTO GkStanje SELECT * FROM GkKartica WHERE Firma =" & _
            vlngSIFRA_FIRME & " AND Konto>='" & Replace(T1.Text, "'", "''") & "' AND Konto <='" & Replace(T2.Text, "'", "''") & _
            "' and DatumNal >= #" & DatKal1 & "# and DatumNal <= #" & DatKal2 & "#"
            mySelectComand.CommandText = strSQL
            mySelectComand.Connection = cnADONet1
            Razno = mySelectComand.ExecuteNonQuery()

            ' Konto3 gets the first three characters of Konto, e.g. "43512" becomes "435"; any
            ' exception from this update is discarded and the method carries on.
            strSQL = "Update GkStanje set GkStanje.Konto3 = mid(GkStanje.Konto,1,3)"
            mySelectComand.CommandText = strSQL
            mySelectComand.Connection = cnADONet1

            Try
                Razno = mySelectComand.ExecuteNonQuery()
            Catch ex As Exception
            End Try

            ' GKStanje is read again until BrojRedovaW is nonzero, at most eleven reads, since the
            ' loop leaves once Brojac exceeds 10; if it is still zero, the user is told there is
            ' no data and all four new reports are disposed.
            BrojRedovaW = 0
            Dim tabStanje As New DataTable
            Dim Brojac As Integer
            Brojac = 0
            Do While BrojRedovaW = 0
                gSQL = "SELECT * FROM GKStanje"
                CitajTabelu(tabStanje, gSQL, " ")
                Brojac = Brojac + 1
                If Brojac > 10 Then
                    Exit Do
                End If
            Loop
            If BrojRedovaW = 0 Then
                MsgBox("Nema podataka", MsgBoxStyle.OkOnly, "Obavestenje")
                OslobodiNeprikazane(rptKartica, rptKonto_st, rptGkZakljucniList, rptGkPdv)
                Exit Sub
            End If
        End If

        If TipK = 2 Then
            ' A zero or non-numeric T9 becomes 3 before being passed as parKonto; the selection
            ' formula is emptied because GkStanje already holds only the rows chosen by the
            ' INSERT.
            If Val(T9.Text) = 0 Then T9.Text = 3
            ' instanciranje objekata za ulazne parametre
            Dim currentParameterValues2 As New ParameterValues
            Dim currentParameterValue2 As New ParameterDiscreteValue
            ' dodeljivanje vrednosti ulaznih parametara odovarajucim primopredajnim objektima
            currentParameterValue2.Value = Val(T9.Text)
            currentParameterValues2.Add(currentParameterValue2)
            rptKonto_st.SetParameterValue("parKonto", currentParameterValues2)
            strUslov = ""
            rptKonto_st.RecordSelectionFormula = strUslov

            reportG = rptKonto_st
            CrystalReportViewer1.ReportSource = reportG
        End If
        If TipK = 3 Then
            If Val(T9.Text) = 0 Then T9.Text = 3
            ' instanciranje objekata za ulazne parametre
            Dim currentParameterValues2 As New ParameterValues
            Dim currentParameterValue2 As New ParameterDiscreteValue
            ' dodeljivanje vrednosti ulaznih parametara odovarajucim primopredajnim objektima
            currentParameterValue2.Value = Val(T9.Text)
            currentParameterValues2.Add(currentParameterValue2)
            rptGkZakljucniList.SetParameterValue("parKonto", currentParameterValues2)

            ' The closing list applies the same firm, account and date filter again, this time on
            ' GKStanje.
            strUslov = "{GKStanje.Firma}=" & vlngSIFRA_FIRME & " and {GKStanje.Konto}>='" & _
            Replace(T1.Text, "'", "''") & "' and {GKStanje.Konto}<='" & Replace(T2.Text, "'", "''") & _
            "' and {GKStanje.DatumNal}>= #" & DatKal1 & "# and {GKStanje.DatumNal}<= #" & DatKal2 & "#"

            rptGkZakljucniList.RecordSelectionFormula = strUslov

            reportG = rptGkZakljucniList
            CrystalReportViewer1.ReportSource = reportG
        End If


        If TipK = 4 Then
            ' For VAT, parKonto defaults to 1, and the formula keeps rows within the period whose
            ' account starts with 27 or 47, with no account range condition; GkStanje itself was
            ' filled through the T1..T2 range, which Activated defaults to 0..9999999.
            If Val(T9.Text) = 0 Then T9.Text = 1
            ' instanciranje objekata za ulazne parametre
            Dim currentParameterValues2 As New ParameterValues
            Dim currentParameterValue2 As New ParameterDiscreteValue
            ' dodeljivanje vrednosti ulaznih parametara odovarajucim primopredajnim objektima
            currentParameterValue2.Value = Val(T9.Text)
            currentParameterValues2.Add(currentParameterValue2)
            rptGkPdv.SetParameterValue("parKonto", currentParameterValues2)

            strUslov = "{GKStanje.Firma}=" & vlngSIFRA_FIRME & " and (MID({GKStanje.Konto},1,2)='27' OR MID({GKStanje.Konto},1,2)='47')" & _
             " and {GKStanje.DatumNal}>= #" & DatKal1 & "# and {GKStanje.DatumNal}<= #" & DatKal2 & "#"

            rptGkPdv.RecordSelectionFormula = strUslov

            reportG = rptGkPdv
            CrystalReportViewer1.ReportSource = reportG

        End If

        ' MatVp is read into myTable1 on every click that gets this far, whichever report type was
        ' chosen.
        gSQL = "SELECT * FROM MatVp"
        CitajTabelu1(myTable1, gSQL, " ")


        CrystalReportViewer1.DisplayGroupTree = False

        ' Keeps the report now in reportG alive for the viewer and disposes the other three.
        OslobodiNeprikazane(rptKartica, rptKonto_st, rptGkZakljucniList, rptGkPdv)

        T1.Enabled = True
        T1.Focus()
    End Sub

    ''' <summary>
    ''' The report that is reportG becomes prikazaniReport, and the previously kept one is disposed
    ''' unless it is that same object; every other report passed in is disposed. On an early exit,
    ''' reportG still holds the report from an earlier click (or Nothing), so all four new ones are
    ''' disposed and prikazaniReport stays as it was.
    ''' </summary>
    Private Sub OslobodiNeprikazane(ByVal ParamArray reporti() As ReportDocument)
        For Each r As ReportDocument In reporti
            If r Is reportG Then
                If prikazaniReport IsNot Nothing AndAlso prikazaniReport IsNot r Then prikazaniReport.Dispose()
                prikazaniReport = r
            Else
                r.Dispose()
            End If
        Next
    End Sub

    ''' <summary>
    ''' Each list item is turned into text and added as a discrete value, and the whole set is
    ''' applied to the DO parameter of the given report, replacing its current values; despite the
    ''' parameter name, any ReportDocument can be passed.
    ''' </summary>
    Private Sub SetCurrentValuesForParameterField(ByVal rptKonto_st As ReportDocument, ByVal myArrayList As ArrayList)

        Const PARAMETER_FIELD_NAME As String = "DO"
        Dim currentParameterValues As New ParameterValues
        ' instanciranje objekata definicija parametra i vrednosti parametra
        Dim ParameterFieldDefinitions As ParameterFieldDefinitions
        Dim ParameterFieldDefinition As ParameterFieldDefinition
        ' instanciranje objekta parametra

        Dim currentParameterValue As ParameterDiscreteValue
        ' manipulacione metode paramertarskih objekata
        For Each aValue In myArrayList
            currentParameterValue = New ParameterDiscreteValue()
            currentParameterValue.Value = aValue.ToString()
            currentParameterValues.Add(currentParameterValue)
        Next
        ' primenjivanje vrednosti
        ParameterFieldDefinitions = rptKonto_st.DataDefinition.ParameterFields
        ParameterFieldDefinition = ParameterFieldDefinitions.Item(PARAMETER_FIELD_NAME)
        ParameterFieldDefinition.ApplyCurrentValues(currentParameterValues)

    End Sub

    ''' <summary>
    ''' Returns the discrete default values of the report's DO parameter as strings, in order; range
    ''' defaults are skipped, so the list is empty when there are no defaults or all of them are
    ''' ranges.
    ''' </summary>
    Private Function GetDefaultValuesFromParameterField(ByVal myReportDocument As ReportDocument) As ArrayList
        Const PARAMETER_FIELD_NAME As String = "DO"
        ' Ispisivanje svih podrazumevanih vrednosti parametered i njihov prenos u arrays
        Dim ParameterFieldDefinitions As ParameterFieldDefinitions = myReportDocument.DataDefinition.ParameterFields
        'Odredjivanje definicije parametra
        Dim ParameterFieldDefinition As ParameterFieldDefinition
        ParameterFieldDefinition = ParameterFieldDefinitions.Item(PARAMETER_FIELD_NAME)
        'Prenos svih vrednosti parametra u parametarski objekat
        Dim defvalues As ParameterValues
        defvalues = ParameterFieldDefinition.DefaultValues

        Dim returnvalues As New ArrayList
        'Prebacivanje svih vrednosti parametara u arraylist
        Dim defvalue As ParameterValue
        For Each defvalue In defvalues
            If Not defvalue.IsRange Then
                Dim oneValue As ParameterDiscreteValue
                oneValue = CType(defvalue, ParameterDiscreteValue)
                returnvalues.Add(oneValue.Value.ToString())
            End If
        Next
        Return returnvalues
    End Function

    Private Sub cmdKraj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdKraj.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Disposes the report that was shown, then passes the form to CloseMinForma before disposing
    ''' the form itself.
    ''' </summary>
    Private Sub frmGkKarticaSif_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        reportG.Dispose()
        CloseMinForma(Me)
        Me.Dispose()
    End Sub


    ''' <summary>
    ''' On entering a box, its whole text is selected so typing replaces it, and the box is
    ''' highlighted in yellow.
    ''' </summary>
    Private Sub T1_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles T1.Enter, T2.Enter, T3.Enter, T4.Enter, T5.Enter, T6.Enter, T7.Enter, T8.Enter
        StojiNaTB = CType(sender, TextBox)
        StojiNaTB.Select(0, Len(StojiNaTB.Text))
        StojiNaTB.BackColor = Color.Yellow
        StojiNaTB.Focus()
    End Sub
    ''' <summary>
    ''' Restores the white background and records the box in vintIndexTB, so Activated returns the
    ''' focus there; StojiNaTB is the box set by the Enter handler.
    ''' </summary>
    Private Sub T1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles T1.Leave, T2.Leave, T3.Leave, T4.Leave, T5.Leave, T6.Leave, T7.Leave, T8.Leave
        StojiNaTB.BackColor = Color.White
        vintIndexTB = StojiNaTB
    End Sub


    ''' <summary>
    ''' Every resize of the form is passed on to MinMaxForma.
    ''' </summary>
    Private Sub ResizeMinMax(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        MinMaxForma(Me)
    End Sub
End Class
