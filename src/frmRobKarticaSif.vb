' Collects the settings for a merchandise card report over the RobKartica records and shows it in
' a Crystal Reports viewer. Load fills default values, the shared KeyDown handler checks each
' field on Enter and moves on, and cmdPrikazi_Click rebuilds both dates, builds a record selection
' formula from every field and binds a new rptRobKartica to CrystalReportViewer1. The report
' object is kept in the shared reportG, which is disposed when it is replaced and when the form
' closes. The Enter and Leave handlers share StojiNaTB and vintIndexTB, so Activated can put focus
' back on the last field the user left.
Option Strict Off
Option Explicit On
Imports CrystalDecisions.Shared

Public Class frmRobKarticaSif
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Date strings built month first, from T3/T2/T4 and T6/T5/T7; cmdPrikazi_Click rebuilds both
    ''' before use, so the report never relies on values left here by KeyDown.
    ''' </summary>
    Dim DatKal1 As String
    Dim DatKal2 As String
    ''' <summary>
    ''' Merchandise card over RobKartica, the sibling of frmMagKartica. Callers may fill the account
    ''' T1 and the article range T8/T9 before ShowDialog, so the defaults go only into empty fields.
    ''' </summary>
    Private Sub frmRobKarticaSif_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ' Activated focuses vintIndexTB, so the first activation lands on T0; after that T1_Leave
        ' keeps it pointing at the last field left.
        vintIndexTB = T0
        T0.Text = vlngSIFRA_RAC
        If T1.Text = "" Then T1.Text = Konto
        ' The default period runs from day 1, month 1 to day 31, month 12 of vlngGODINA, which is
        ' one whole year.
        T2.Text = 1
        T3.Text = 1
        T4.Text = vlngGODINA
        T5.Text = 31
        T6.Text = 12
        T7.Text = vlngGODINA
        ' T8_TextChanged has already copied a code set by the caller into T9.
        If T9.Text = "" Then T9.Text = "ZZZZZ"
    End Sub
    Private Sub frmRobKarticaSif_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Activated
        ' NazivForme is the shared reference to the active form; the focus call plus T1_Enter
        ' reselects the whole text of the remembered field.
        NazivForme = Me
        vintIndexTB.Focus()
        T1_Enter(vintIndexTB, eventArgs)
    End Sub
    ''' <summary>
    ''' Shared by all ten fields: StojiNaTB and ImePolja are taken from the sender first, and every
    ''' branch below dispatches on the field name.
    ''' </summary>
    Private Sub T1_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles T0.KeyDown, T1.KeyDown, T2.KeyDown, T3.KeyDown, T4.KeyDown, T5.KeyDown, T6.KeyDown, T7.KeyDown, T8.KeyDown, T9.KeyDown
        StojiNaTB = eventSender
        ImePolja = StojiNaTB.Name
        Dim KeyCode As System.Windows.Forms.Keys = eventArgs.KeyCode
        ' On Enter a field is checked and SkokS is called only when the check passes; a failed
        ' check returns early or refocuses the same field, so the user stays there until the value
        ' is accepted.
        If KeyCode = System.Windows.Forms.Keys.Enter Then
            Select Case ImePolja
                Case "T0" 'SIFRA
                    If StojiNaTB.Text = "" Then
                        StojiNaTB.Focus()
                    Else
                        SkokS(StojiNaTB)
                    End If
                    T1_Enter(StojiNaTB, eventArgs)
                Case "T1" 'Konto
                    If StojiNaTB.Text = "" Then
                        StojiNaTB.Focus()
                    Else
                        SkokS(StojiNaTB)
                    End If
                    T1_Enter(StojiNaTB, eventArgs)
                Case "T2"
                    ' Val alone keeps the day in 1 to 31 and the month in 1 to 12; whether the
                    ' combination exists is left to the IsDate check on the year field.
                    If Val(StojiNaTB.Text) < 1 Or Val(StojiNaTB.Text) > 31 Then
                        Exit Sub
                    End If
                    SkokS(StojiNaTB)
                    T1_Enter(StojiNaTB, eventArgs)
                Case "T3"
                    If Val(StojiNaTB.Text) < 1 Or Val(StojiNaTB.Text) > 12 Then
                        Exit Sub
                    End If
                    SkokS(StojiNaTB)
                    T1_Enter(StojiNaTB, eventArgs)
                Case "T4"
                    ' Built month first, so day 5 and month 3 give "3/5/" followed by the year;
                    ' IsDate and DateValue read it with the current culture, and a start date
                    ' after today is refused.
                    DatKal1 = T3.Text & "/" & T2.Text & "/" & T4.Text
                    If Not IsDate(DatKal1) Then Exit Sub
                    If DateValue(DatKal1) > Today Then Exit Sub
                    SkokS(StojiNaTB)
                    T1_Enter(StojiNaTB, eventArgs)
                Case "T5"
                    If Val(StojiNaTB.Text) < 1 Or Val(StojiNaTB.Text) > 31 Then
                        Exit Sub
                    End If
                    SkokS(StojiNaTB)
                    T1_Enter(StojiNaTB, eventArgs)
                Case "T6"
                    If Val(StojiNaTB.Text) < 1 Or Val(StojiNaTB.Text) > 12 Then
                        Exit Sub
                    End If
                    SkokS(StojiNaTB)
                    T1_Enter(StojiNaTB, eventArgs)
                Case "T7"
                    DatKal2 = T6.Text & "/" & T5.Text & "/" & T7.Text
                    If Not IsDate(DatKal2) Then Exit Sub
                    If DateValue(DatKal2) > Today Then Exit Sub
                    ' Instead of calling SkokS, the end year is disabled once a valid end date
                    ' that is not in the future is accepted.
                    T7.Enabled = False
                    T1_Enter(StojiNaTB, eventArgs)
                Case "T8"
                    If StojiNaTB.Text = "" Then
                        StojiNaTB.Focus()
                    Else
                        ' Assigning the uppercased Text fires T8_TextChanged, which copies the
                        ' uppercased code into T9 as well; ArtCit then looks the code up through
                        ' strSifra_cit and returns the name in strNaziv_cit.
                        StojiNaTB.Text = UCase(StojiNaTB.Text)
                        strSifra_cit = StojiNaTB.Text
                        ArtCit()
                        Label11.Text = strNaziv_cit
                        SkokS(StojiNaTB)
                    End If
                    T1_Enter(StojiNaTB, eventArgs)
                Case "T9"
                    If StojiNaTB.Text = "" Then
                        StojiNaTB.Focus()
                    Else
                        ' A non-empty upper bound ends input: focus goes to the show button and T9
                        ' is disabled.
                        cmdPrikazi.Focus()
                        StojiNaTB.Enabled = False
                    End If

                Case Else
                    SkokS(StojiNaTB)
            End Select
        ElseIf KeyCode = System.Windows.Forms.Keys.Escape Then
            Select Case ImePolja
                Case "T1"
                    ' Escape on T1 closes the form; on any other field, T0 included, Nazad is
                    ' called instead.
                    Me.Close()
                Case Else
                    Nazad(StojiNaTB)
            End Select
        ElseIf KeyCode = System.Windows.Forms.Keys.F1 Then
            Select Case ImePolja
                Case "T1" To PosTex
                Case Else
            End Select
        ElseIf KeyCode = System.Windows.Forms.Keys.F2 Then
            Select Case ImePolja
                Case "T8"
                    ' IzabranaSifra is cleared before the lookup dialog, so a dialog closed
                    ' without a pick leaves T8 unchanged; the dialog is set up only through the
                    ' shared strRedosled, FirmaDod and strSQL values.
                    IzabranaSifra = ""
                    strRedosled = "Naziv"           'odredjuje redosled prikaza zapisa
                    FirmaDod = vlngSifarnik                 'dodatni uslov, uvodi se obavezno AND
                    strSQL = "SELECT Sifra, Naziv, Jm FROM MatArtikla"  'skracena verzija SQL naredbe
                    frmGridF2.ShowDialog()
                    If Len(IzabranaSifra) > 0 Then StojiNaTB.Text = IzabranaSifra
                    T1_Enter(StojiNaTB, eventArgs)
                Case Else
            End Select
        End If
    End Sub
    ''' <summary>
    ''' Selects the whole text so that typing replaces it; KeyDown also calls it directly to
    ''' reselect the field after each step.
    ''' </summary>
    Private Sub T1_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles T0.Enter, T1.Enter, T2.Enter, T3.Enter, T4.Enter, T5.Enter, T6.Enter, T7.Enter, T8.Enter, T9.Enter
        StojiNaTB = eventSender
        StojiNaTB.Select(0, Len(StojiNaTB.Text))
        StojiNaTB.Focus()
    End Sub
    Private Sub T1_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles T0.Leave, T1.Leave, T2.Leave, T3.Leave, T4.Leave, T5.Leave, T6.Leave, T7.Leave, T8.Leave, T9.Leave
        ' Remembering the field here is what lets Activated bring the user back to it when another
        ' window closes.
        StojiNaTB.BackColor = System.Drawing.Color.White
        vintIndexTB = StojiNaTB
    End Sub
    Private Sub cmdKraj_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdKraj.Click
        Me.Close()
    End Sub
    Private Sub frmRobKarticaSif_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' reportG holds the last report built by cmdPrikazi_Click and is disposed before the form
        ' itself.
        reportG.Dispose()
        CloseMinForma(Me)
        Me.Dispose()
    End Sub
    Private Sub cmdPrikazi_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdPrikazi.Click
        ' Both dates are rebuilt here because the button can be clicked without the KeyDown checks
        ' having run; a date that does not parse turns its three fields red, focuses its day field
        ' and stops, while a valid one resets them to black.
        Dim Host As Integer
        DatKal1 = T3.Text & "/" & T2.Text & "/" & T4.Text
        DatKal2 = T6.Text & "/" & T5.Text & "/" & T7.Text

        If Not IsDate(DatKal1) Then
            T2.ForeColor = System.Drawing.Color.Red
            T3.ForeColor = System.Drawing.Color.Red
            T4.ForeColor = System.Drawing.Color.Red
            T2.Focus()
            Exit Sub
        Else
            T2.ForeColor = System.Drawing.Color.Black
            T3.ForeColor = System.Drawing.Color.Black
            T4.ForeColor = System.Drawing.Color.Black

        End If
        If Not IsDate(DatKal2) Then
            T5.ForeColor = System.Drawing.Color.Red
            T6.ForeColor = System.Drawing.Color.Red
            T7.ForeColor = System.Drawing.Color.Red
            T5.Focus()
            Exit Sub
        Else
            T5.ForeColor = System.Drawing.Color.Black
            T6.ForeColor = System.Drawing.Color.Black
            T7.ForeColor = System.Drawing.Color.Black

        End If
        ' The checkbox becomes the report parameter Strana: 1 when checked, 0 otherwise.
        If CheckBox1.Checked = True Then Host = 1 Else Host = 0
        Dim reportT As rptRobKartica
        reportT = New rptRobKartica
        Dim crParameterValues As New ParameterValues()
        Dim crParameterDiscreteValue As New ParameterDiscreteValue()
        crParameterDiscreteValue.Value = Host
        crParameterValues.Add(crParameterDiscreteValue)

        reportT.SetParameterValue("Strana", crParameterValues)

        ' Any earlier report in reportG is disposed before the new one replaces it, so this form
        ' keeps at most one report object alive.
        If reportG IsNot Nothing Then reportG.Dispose()
        reportG = reportT
        ' putD is passed as both the server and the database argument of the first data source
        ' connection, with integrated security off.
        reportT.DataSourceConnections.Item(0).SetConnection(putD, putD, False)

        ' Crystal record selection formula: Magacin comes from Val of T0, each text value has its
        ' single quotes doubled so it stays inside its quoted literal, article codes are compared
        ' as strings between T8 and T9 inclusive, and both dates go between # signs as month-first
        ' date literals.
        strUslov = "{RobKartica.Firma}=" & vlngSIFRA_FIRME & " and {RobKartica.Magacin}=" & CLng(Val(T0.Text)) & " and {RobKartica.Konto}='" & Replace(T1.Text, "'", "''") & "'" & " and {RobKartica.SifArtikla}>='" & Replace(T8.Text, "'", "''") & "'" & " and {RobKartica.SifArtikla}<='" & Replace(T9.Text, "'", "''") & "' " & " and {RobKartica.DatDokumenta} >=#" & DatKal1 & "# And {RobKartica.DatDokumenta} <=#" & DatKal2 & "#"

        reportT.RecordSelectionFormula = strUslov
        ' The group tree is hidden, and assigning ReportSource displays the report.
        CrystalReportViewer1.DisplayGroupTree = False
        CrystalReportViewer1.ReportSource = reportT


    End Sub
    Private Sub T8_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles T8.TextChanged
        ' Every change to T8, typed or assigned, overwrites T9, so the range narrows to a single
        ' article unless T9 is edited afterwards.
        T9.Text = T8.Text
    End Sub
    Private Sub ResizeMinMax(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Resize
        ' MinMaxForma runs on every resize of the form.
        MinMaxForma(Me)
    End Sub
End Class
