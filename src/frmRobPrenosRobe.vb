' Collects a reporting period as separate day, month and year boxes (T1–T3 start, T4–T6 end) plus
' an optional code in T7, then shows a Crystal report in CrystalReportViewer1 when cmdPrikazi is
' clicked. The shared KeyDown handler validates each box on Enter before SkokS moves on, and uses
' Escape and F2 for going back and for the T7 lookup. Enter, Leave and Activated pass the current
' box through the globals StojiNaTB and vintIndexTB so focus comes back to the same field. TipK
' picks the report: 1 filters RobIRac directly, while 2 and 3 first rebuild the RobMtPom table for
' the firm and then report from it.
Imports System
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

Public Class frmRobPrenosRobe 
    ''' <summary>
    ''' DatKal1 and DatKal2 hold the period as month/day/year strings, the order the #...# date
    ''' literals below are built in. Dopuna and Dopuna1 hold the column mapped to MT and its
    ''' non-empty filter, swapped for each source table.
    ''' </summary>
    Private DatKal1 As String, DatKal2 As String, gSQL As String, Dopuna As String, Dopuna1 As String

    ''' <summary>
    ''' Defaults the period to the whole of year vlngGODINA. Setting vintIndexTB to T1 makes the
    ''' first Activated put focus on the start day.
    ''' </summary>
    Private Sub frmRobPrenosRobe_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        vintIndexTB = T1
        T1.Text = Konto
        T1.Text = 1
        T2.Text = 1
        T3.Text = vlngGODINA
        T4.Text = 31
        T5.Text = 12
        T6.Text = vlngGODINA
        DatKal1 = "01/01/" & CStr(vlngGODINA)
        DatKal2 = "12/31/" & CStr(vlngGODINA)
    End Sub

    ''' <summary>
    ''' Runs on every return to this window, including after the F2 lookup dialog closes. The
    ''' date fields are set to the whole of year vlngGODINA once, at Load, so typed dates are kept.
    ''' </summary>
    Private Sub frmRobPrenosRobe_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        NazivForme = Me
        ' Sets the caption of the T7 field for the three TipK kinds; any other value leaves the
        ' designer caption.
        If TipK = 1 Then Label7.Text = "Prodavnica"
        If TipK = 2 Then Label7.Text = "OBJEKAT"
        If TipK = 3 Then Label7.Text = "Mesto troska"
        ' Puts focus back on the last box recorded by Leave or F2, and T1_Enter selects the whole
        ' text of StojiNaTB.
        vintIndexTB.Focus()
        T1_Enter(StojiNaTB, e)
    End Sub

    ''' <summary>
    ''' One handler for all seven boxes: it records the sender in StojiNaTB and its name in
    ''' ImePolja, which TRAZI also reads.
    ''' </summary>
    Private Sub T1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) _
      Handles T1.KeyDown, T2.KeyDown, T3.KeyDown, T4.KeyDown, T5.KeyDown, T6.KeyDown, _
      T7.KeyDown
        StojiNaTB = CType(sender, TextBox)
        ImePolja = StojiNaTB.Name
        Select Case e.KeyCode
            Case Keys.Enter
                Select Case ImePolja
                    Case "T1"
                        ' Val gives 0 for text that isn't a number, so an empty or non-numeric day
                        ' is rejected and focus stays here, as it does for any failed check below.
                        If Val(StojiNaTB.Text) < 1 Or Val(StojiNaTB.Text) > 31 Then Exit Sub
                        SkokS(StojiNaTB)
                        T1_Enter(StojiNaTB, e)
                    Case "T2"
                        If Val(StojiNaTB.Text) < 1 Or Val(StojiNaTB.Text) > 12 Then Exit Sub
                        SkokS(StojiNaTB)
                        T1_Enter(StojiNaTB, e)
                    Case "T3"
                        ' The full start date is checked only once its year is entered. For
                        ' example, day 31 and month 2 build "2/31/<year>", which IsDate rejects. A
                        ' start date after today is also refused.
                        DatKal1 = T2.Text & "/" & T1.Text & "/" & T3.Text
                        If Not IsDate(DatKal1) Then Exit Sub
                        If DateValue(DatKal1) > Today Then Exit Sub
                        SkokS(StojiNaTB)
                        T1_Enter(StojiNaTB, e)
                    Case "T4"
                        If Val(StojiNaTB.Text) < 1 Or Val(StojiNaTB.Text) > 31 Then Exit Sub
                        SkokS(StojiNaTB)
                        T1_Enter(StojiNaTB, e)
                    Case "T5"
                        If Val(StojiNaTB.Text) < 1 Or Val(StojiNaTB.Text) > 12 Then Exit Sub
                        SkokS(StojiNaTB)
                        T1_Enter(StojiNaTB, e)
                    Case "T6"
                        ' Same rule for the end date: it must parse and must not be after today.
                        DatKal2 = T5.Text & "/" & T4.Text & "/" & T6.Text
                        If Not IsDate(DatKal2) Then Exit Sub
                        If DateValue(DatKal2) > Today Then Exit Sub
                        SkokS(StojiNaTB)
                        T1_Enter(StojiNaTB, e)
                    Case "T7"
                        ' Enter in the last field moves to the show button instead of to another
                        ' box.
                        cmdPrikazi.Focus()
                    Case Else
                        SkokS(StojiNaTB)
                End Select
            Case Keys.Escape
                Select Case ImePolja
                    ' Escape in the first field closes the form; in any other field NazadS steps
                    ' back.
                    Case "T1"
                        Me.Close()
                    Case Else
                        NazadS(StojiNaTB)
                End Select
            Case Keys.F1
                Select Case ImePolja
                    Case Is < "T1", Is > PosTex
                    Case Else
                End Select
            Case Keys.F2
                ' Records the box so that Activated returns focus here once the lookup dialog
                ' closes.
                vintIndexTB = StojiNaTB
                TRAZI(e)
        End Select
    End Sub

    ''' <summary>
    ''' Selects all text so that typing replaces the old value. T7 isn't in the Handles list, so
    ''' TRAZI calls this for T7 directly.
    ''' </summary>
    Private Sub T1_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles T1.Enter, T2.Enter, T3.Enter, T4.Enter, T5.Enter, T6.Enter
        StojiNaTB = CType(sender, TextBox)
        StojiNaTB.Select(0, Len(StojiNaTB.Text))
        StojiNaTB.Focus()
    End Sub

    Private Sub T1_Leave(ByVal Sender As Object, ByVal e As System.EventArgs) Handles T1.Leave, T2.Leave, T3.Leave, T4.Leave, T5.Leave, T6.Leave
        ' Uses StojiNaTB, which Enter set to this box, and stores it in vintIndexTB for the next
        ' Activated.
        StojiNaTB.BackColor = Color.White
        vintIndexTB = StojiNaTB
    End Sub

    Private Sub cmdKraj_Click(ByVal Sender As Object, ByVal e As System.EventArgs) Handles cmdKraj.Click
        Me.Close()
    End Sub

    Private Sub frmRobPrenosRobe_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' reportG holds the last report built by cmdPrikazi; it is disposed with the form.
        reportG.Dispose()
        CloseMinForma(Me)
        Me.Close()
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Only T7 has a lookup, a modal grid over MatRac ordered by Naziv. The globals set here are
    ''' read while frmGridF2 is open.
    ''' </summary>
    Private Sub TRAZI(ByVal e As System.EventArgs)
        Select Case ImePolja
            Case "T7"
                ' Cleared first, so an empty IzabranaSifra after the dialog means nothing was
                ' picked and T7 keeps its text.
                IzabranaSifra = ""
                strRedosled = "Naziv"
                FirmaDod = vlngSIFRA_FIRME
                strSQL = "SELECT Sifra, Naziv, VRac FROM MatRac"
                frmGridF2.ShowDialog()
                If Len(IzabranaSifra) > 0 Then StojiNaTB.Text = IzabranaSifra
                T1_Enter(StojiNaTB, e)
        End Select
    End Sub

    Private Sub cmdPrikazi_Click(ByVal Sender As Object, ByVal e As System.EventArgs) Handles cmdPrikazi.Click
        ' The dates are rebuilt from the boxes because values can be typed without pressing Enter.
        ' Only parsing is checked here, not the today limit.
        DatKal1 = T2.Text & "/" & T1.Text & "/" & T3.Text
        DatKal2 = T5.Text & "/" & T4.Text & "/" & T6.Text
        If Not IsDate(DatKal1) Then
            T1.ForeColor = Color.Red
            T2.ForeColor = Color.Red
            T3.ForeColor = Color.Red
            T1.Focus()
            Exit Sub
        Else
            T1.ForeColor = Color.Black
            T2.ForeColor = Color.Black
            T3.ForeColor = Color.Black
        End If
        If Not IsDate(DatKal2) Then
            T4.ForeColor = Color.Red
            T5.ForeColor = Color.Red
            T6.ForeColor = Color.Red
            T4.Focus()
            Exit Sub
        Else
            T4.ForeColor = Color.Black
            T5.ForeColor = Color.Black
            T6.ForeColor = Color.Black
        End If
        If TipK = 1 Then        'TipK '1 = Prodavnica, 2 = Objekat, 3 = Mesto troška
            ' The previous report is disposed before a new one replaces it in reportG.
            If reportG IsNot Nothing Then reportG.Dispose()
            Dim report1 As New rptRobPrenosRobe
            ' Points the report's first data connection at putD, used as both the server and the
            ' database name, without integrated security.
            report1.DataSourceConnections.Item(0).SetConnection(putD, putD, False)
            reportG = report1
            Dim prmCurrentValues As New ParameterValues
            Dim prmPreviousValues As New ParameterValues
            Dim mBegDate2 As New ParameterValues
            Dim prmCurrentValue1 As New ParameterDiscreteValue
            Dim prmPreviousValue1 As New ParameterDiscreteValue
            Dim prmPreviousValue2 As New ParameterDiscreteValue
            prmPreviousValue1.Value = DatKal1
            prmPreviousValues.Add(prmPreviousValue1)
            report1.SetParameterValue("Od", prmPreviousValues)
            prmPreviousValue2.Value = DatKal2
            mBegDate2.Add(prmPreviousValue2)
            report1.SetParameterValue("Do", mBegDate2)
            ' A positive T7 sets the Prodavnica flag to 1 and adds a store filter. For example,
            ' "4" gives "{RobIRac.Prodavnica} = 4"; a blank T7 gives Val 0, flag 0 and no store
            ' condition.
            If Val(T7.Text) > 0 Then
                prmCurrentValue1.Value = 1
                strUslov = "{RobIRac.Firma}=" & vlngSIFRA_FIRME & " and {RobIRac.DatDokumenta} >=#" & (DatKal1) & "# and {RobIRac.DatDokumenta} <=#" & (DatKal2) & "# and {RobIRac.Prodavnica} = " & Val(T7.Text) & ""
            Else
                prmCurrentValue1.Value = 0
                strUslov = "{RobIRac.Firma}=" & vlngSIFRA_FIRME & " and {RobIRac.DatDokumenta} >=#" & (DatKal1) & "# and {RobIRac.DatDokumenta} <=#" & (DatKal2) & "# "
            End If
            prmCurrentValues.Add(prmCurrentValue1)
            report1.SetParameterValue("Prodavnica", prmCurrentValues)
            report1.RecordSelectionFormula = strUslov
            CrystalReportViewer1.DisplayGroupTree = False
            CrystalReportViewer1.ReportSource = report1
        End If
        If TipK = 2 Or TipK = 3 Then        'TipK '1 = Prodavnica, 2 = Objekat, 3 = Mesto troška
            ' RobMtPom is a per-firm work table. The firm's rows are deleted first so that
            ' repeated clicks don't add the same movements twice.
            gSQL = "DELETE   FROM RobMtPom WHERE Firma = " & CStr(vlngSIFRA_FIRME)
            mySelectComand.CommandText = gSQL
            mySelectComand.Connection = cnADONet1
            Razno = mySelectComand.ExecuteNonQuery

            ' On the first two passes TipK 2 copies Objekat into MT, and TipK 3 copies the MT
            ' column. Rows with an empty value are skipped.
            Dopuna = "Objekat AS MT" : Dopuna1 = "Objekat <> ''"
            If TipK = 3 Then Dopuna = "MT" : Dopuna1 = "MT <> ''"
            gSQL = "INSERT INTO RobMtPom(Firma,  MT, Konto, Sifarnik,  SifArtikla, Kolicina, NabVrednost) " & _
                "SELECT Firma, " & Dopuna & ", Konto, Sifarnik, SifArtikla, Kolicina, NabVrednost " & _
                "FROM RobTrebovanja  WHERE Firma = " & CStr(vlngSIFRA_FIRME) & _
                " AND DatDokumenta >=#" & DatKal1 & "# AND DatDokumenta <=#" & DatKal2 & "# AND " & Dopuna1
            mySelectComand.CommandText = gSQL
            mySelectComand.Connection = cnADONet1
            Razno = mySelectComand.ExecuteNonQuery
            ' RobOstM has no Kolicina or NabVrednost columns, so Izlaz and Pot are loaded into
            ' them.
            gSQL = "INSERT INTO RobMtPom(Firma, MT , Konto, Sifarnik,  SifArtikla, Kolicina, NabVrednost) " & _
                "SELECT Firma, " & Dopuna & ", Konto, Sifarnik, SifArtikla, Izlaz, Pot " & _
                "FROM RobOstM  WHERE Firma = " & CStr(vlngSIFRA_FIRME) & _
                " AND DatDokumenta >=#" & DatKal1 & "# AND DatDokumenta <=#" & DatKal2 & "# AND  " & Dopuna1
            mySelectComand.CommandText = gSQL
            mySelectComand.Connection = cnADONet1
            Razno = mySelectComand.ExecuteNonQuery

            ' For RobTros the MT value comes from IskMarza for TipK 2 or from BrPos for TipK 3.
            Dopuna = "IskMarza AS MT" : Dopuna1 = "IskMarza <> ''"
            If TipK = 3 Then Dopuna = "BrPos AS MT" : Dopuna1 = "BrPos <> ''"
            gSQL = "INSERT INTO RobMtPom(Firma, MT, Konto, Sifarnik,  SifArtikla, Kolicina, NabVrednost) " & _
                "SELECT Firma, " & Dopuna & ", Konto, Sifarnik, SifArtikla, Kolicina, NabVrednost " & _
                "FROM RobTros  WHERE Firma = " & CStr(vlngSIFRA_FIRME) & _
                " AND DatDokumenta >=#" & DatKal1 & "# AND DatDokumenta <=#" & DatKal2 & "# AND " & Dopuna1
            mySelectComand.CommandText = gSQL
            mySelectComand.Connection = cnADONet1
            Razno = mySelectComand.ExecuteNonQuery
            ' Writes the period into each of the firm's work rows instead of passing it as a
            ' report parameter.
            gSQL = "UPDATE RobMtPom SET RobMtPom.Od = #" & DatKal1 & "#, RobMtPom.Do = #" & DatKal2 & _
            "# WHERE Firma = " & CStr(vlngSIFRA_FIRME)
            mySelectComand.CommandText = gSQL
            mySelectComand.Connection = cnADONet1
            Razno = mySelectComand.ExecuteNonQuery

            gSQL = "SELECT Sifra FROM MatKonto WHERE Sifra = '1'"
            mySelectComand.CommandText = gSQL
            mySelectComand.Connection = cnADONet1
            Razno = mySelectComand.ExecuteNonQuery
            If reportG IsNot Nothing Then reportG.Dispose()
            Dim report1 As New rptRobMt
            report1.DataSourceConnections.Item(0).SetConnection(putD, putD, False)
            reportG = report1
            Dim prmCurrentValues As New ParameterValues
            Dim prmCurrentValue2 As New ParameterDiscreteValue
            ' The Naslov parameter carries the title wording: "OBJEKTU" for TipK 2 or "Mestu
            ' troska" for TipK 3.
            prmCurrentValue2.Value = "OBJEKTU"
            If TipK = 3 Then prmCurrentValue2.Value = "Mestu troska"
            prmCurrentValues.Add(prmCurrentValue2)
            report1.SetParameterValue("Naslov", prmCurrentValues)
            ' Here T7 is compared as text because MT holds text codes. Apostrophes are doubled so
            ' that a ' in the code stays inside the quoted literal.
            If T7.Text <> "" Then
                strUslov = "{RobMtPom.Firma}=" & vlngSIFRA_FIRME & _
                " AND {RobMtPom.MT} = '" & Replace(T7.Text, "'", "''") & "'"
            Else
                strUslov = "{RobMtPom.Firma}=" & vlngSIFRA_FIRME
            End If
            report1.RecordSelectionFormula = strUslov
            CrystalReportViewer1.DisplayGroupTree = False
            CrystalReportViewer1.ReportSource = report1
        End If
    End Sub

    Private Sub ResizeMinMax(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        MinMaxForma(Me)    'minimizacija bez iskačućeg menija
    End Sub

End Class
