''' <summary>
''' Posts a margin (price difference) entry to the GkNalog journal for the current object. The
''' account boxes are pre-filled from the global Konto and vlngSIFRA_RAC. The user types the
''' document type, order number and date in T1–T5, then presses Enter through the account pairs. On
''' T7, T9, T11 and T13 this calls UzmiStanje, which sums that account's debit and credit in
''' GkKartica into Dug and Pot; the handler copies them to labels. cmdKontiraj turns those label
''' values into a percentage and an amount, then has Upisi append two rows of opposite sign. Form
''' fields carry values between handlers, so the boxes must be confirmed in order before posting.
''' </summary>
Public Class frmGkRazUCeni

#Region " RAZLIKA U CENI "
    '  UZ POMOC OVE FORME KONTIRAJU SE 4 KONTA ( NA OSNOVU STANJA - - VIDI PONUDA - )

    Dim DatKal1 As String
    ''' <summary>
    ''' Dug and Pot are output slots for UzmiStanje; each Enter handler reads them right after the
    ''' call, before the next call overwrites them.
    ''' </summary>
    Dim Dug As Double, Pot As Double
    ''' <summary>
    ''' KontoW/KontoP hold the account and subaccount last balanced or posted; Upisi writes them
    ''' into the row and Button1 opens the ledger card for them.
    ''' </summary>
    Dim KontoW As String, KontoP As String
    ''' <summary>
    ''' Filled by the duplicate-order lookup in cmdKontiraj_Click and then reused by Upisi as the
    ''' table new journal rows are added to.
    ''' </summary>
    Dim myTable1 As New DataTable
    Dim Red1 As DataRow
    Dim gSQL As String
    ''' <summary>
    ''' Amount written to the Dug column; it changes sign between the two Upisi calls.
    ''' </summary>
    Dim Razlika As Double
    ''' <summary>
    ''' Set False at the start of each Upisi and True only after the row is added and Update
    ''' returns, so the caller can stop after a failure.
    ''' </summary>
    Private UpisOk As Boolean

    ''' <summary>
    ''' Makes Activated run Zadaj only once, so re-activating the form does not overwrite accounts
    ''' the user has edited.
    ''' </summary>
    Private PrviPut As Boolean

    Private Sub frmGkRazUCeni_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = "Obracun razlike u ceni za " & "   " & "Objekat : " & "  " & Val(vlngSIFRA_RAC) & Space(10) & vstrIME_RAC
        ' Disabling cmdKontiraj here means posting is possible only after Enter on T11 or T13 has
        ' loaded the balances.
        PrviPut = True
        cmdKontiraj.Enabled = False
        vintIndexTB = T1
        vTabela = "GkNalog"
    End Sub

    Private Sub frmGkRazUCeni_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        NazivForme = Me
        If PrviPut = True Then
            Zadaj()
        End If
        vintIndexTB.Focus()
    End Sub

    Private Sub Zadaj()
        T6.Text = Konto
        T7.Text = vlngSIFRA_RAC.ToString
        ' Balance accounts reuse the first three characters of Konto with a suffix. Example: Konto
        ' 1340 gives T8 "1349" and T12 "1344".
        T8.Text = Mid(Konto.ToString, 1, 3) & "9"
        T9.Text = vlngSIFRA_RAC.ToString
        ' For Konto 1320 the fourth pair is blanked and LPP is cleared, so the formula in
        ' cmdKontiraj treats that credit as zero.
        If Konto = 1320 Then
            T10.Text = 5011
            T12.Text = ""
            T13.Text = ""
            LPP.Text = ""
        Else
            T10.Text = 5010
            T12.Text = Mid(Konto.ToString, 1, 3) & "4"
            T13.Text = vlngSIFRA_RAC.ToString
        End If

        T11.Text = vlngSIFRA_RAC.ToString
        PrviPut = False
    End Sub

    Private Sub T1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles T4.KeyDown, T2.KeyDown, T12.KeyDown, T13.KeyDown, T11.KeyDown, T10.KeyDown, T1.KeyDown, T9.KeyDown, T8.KeyDown, T7.KeyDown, T6.KeyDown, T5.KeyDown, T3.KeyDown

        StojiNaTB = DirectCast(sender, TextBox)
        ImePolja = StojiNaTB.Name

        Select Case e.KeyCode
            Case Keys.Enter
                Select Case ImePolja
                    Case "T1"
                        strSifra_cit = StojiNaTB.Text
                        VdCit()
                        lbNaziv.Text = strNaziv_cit
                        ' Focus stays on T1 until VdCit reports that the typed type exists.
                        If booPostoji_cit = True Then Skok(StojiNaTB) Else StojiNaTB.Focus()

                    Case "T2"
                        If Not IsNumeric(Val(T1.Text)) Then Exit Sub
                        If Val(StojiNaTB.Text) > 0 Then Skok(StojiNaTB) Else Exit Sub
                    Case "T3"
                        If Val(StojiNaTB.Text) < 1 Or Val(StojiNaTB.Text) > 31 Then Exit Sub
                        Skok(StojiNaTB)
                    Case "T4"
                        If Val(StojiNaTB.Text) < 1 Or Val(StojiNaTB.Text) > 12 Then Exit Sub
                        T5.Text = vlngGODINA
                        Skok(StojiNaTB)
                    Case "T5"
                        ' The string is built month/day/year and must be a real date no later than
                        ' today. It stays in DatKal1 as the journal date used by Upisi.
                        DatKal1 = T4.Text & "/" & T3.Text & "/" & T5.Text
                        If Not IsDate(DatKal1) Then Exit Sub
                        If DateValue(DatKal1) > Today() Then Exit Sub
                        Skok(StojiNaTB)
                    Case "T6"
                        If Val(StojiNaTB.Text) > 0 Then Skok(StojiNaTB)
                    Case "T7"
                        KontoW = T6.Text : KontoP = T7.Text
                        ' Keeping KontoW/KontoP in step with each balance lookup lets Button1 show
                        ' the card of the account just checked.
                        UzmiStanje(T6.Text, T7.Text)
                        LDZ.Text = Format(Dug, "#0.00")
                        LPZ.Text = Format(Pot, "#0.00")
                        Skok(StojiNaTB)
                    Case "T8"
                        If Val(StojiNaTB.Text) > 0 Then Skok(StojiNaTB)
                    Case "T9"
                        KontoW = T8.Text : KontoP = T9.Text
                        UzmiStanje(T8.Text, T9.Text)
                        LDR.Text = Format(Dug, "#0.00")
                        LPR.Text = Format(Pot, "#0.00")
                        Skok(StojiNaTB)
                    Case "T10"
                        If Val(StojiNaTB.Text) > 0 Then Skok(StojiNaTB)
                    Case "T11"
                        KontoW = T10.Text : KontoP = T11.Text
                        UzmiStanje(T10.Text, T11.Text)
                        LDT.Text = Format(Dug, "#0.00")
                        LPT.Text = Format(Pot, "#0.00")
                        ' With Konto 1320 the T12/T13 pair is skipped and posting is enabled
                        ' straight after the third balance.
                        If Konto = 1320 Then
                            cmdKontiraj.Enabled = True
                            cmdKontiraj.Focus()
                        Else
                            Skok(StojiNaTB)
                        End If

                    Case "T12"
                        If Val(StojiNaTB.Text) > 0 Then Skok(StojiNaTB)

                    Case "T13"
                        KontoW = T12.Text : KontoP = T13.Text
                        UzmiStanje(T12.Text, T13.Text)
                        LDP.Text = Format(Dug, "#0.00")
                        LPP.Text = Format(Pot, "#0.00")
                        cmdKontiraj.Enabled = True
                        cmdKontiraj.Focus()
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
            Case Keys.F1
                Select Case ImePolja
                    Case "T1" To PosTex
                End Select
            Case Keys.F2 : vintIndexTB = StojiNaTB : TRAZI(e)
            Case Keys.F7
                vintIndexTB = StojiNaTB
                Select Case ImePolja
                    Case "T2"
                        ' Proposes one more than the highest order already in GkKartica for this
                        ' type, then reselects T2's text.
                        NajveciNalog("GkKartica", Val(T1.Text))
                        T2.Text = PredlozenBroj
                        T1_Enter(StojiNaTB, e)
                End Select
            Case Keys.F8
                vintIndexTB = StojiNaTB
                Select Case ImePolja
                    Case "T1"
                        frmMatVd.ShowDialog()
                End Select
                vintIndexTB.Focus()
            Case Keys.F10 : MsgBox("Taster F10 za sada nema funkciju !", MsgBoxStyle.Information, "Obavestenje")
            Case Keys.F12
                Select Case ImePolja
                    Case "T1" To PosTex
                End Select
        End Select
    End Sub

    Private Sub T1_Enter(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles T4.Enter, T2.Enter, T12.Enter, T13.Enter, T11.Enter, T10.Enter, T1.Enter, T9.Enter, T8.Enter, T7.Enter, T6.Enter, T5.Enter, T3.Enter

        StojiNaTB = DirectCast(sender, TextBox)
        StojiNaTB.Select(0, Len(StojiNaTB.Text))
        StojiNaTB.BackColor = Color.Yellow
        StojiNaTB.Focus()
    End Sub

    Private Sub T1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles T4.Leave, T2.Leave, T12.Leave, T13.Leave, T11.Leave, T10.Leave, T1.Leave, T9.Leave, T8.Leave, T7.Leave, T6.Leave, T5.Leave, T3.Leave
        StojiNaTB.BackColor = Color.White
        ' Remembering the last box lets Activated and Button1 return focus to where the user was.
        vintIndexTB = StojiNaTB
    End Sub

    Private Sub TRAZI(ByVal e As System.EventArgs)

        Select Case ImePolja
            Case "T1"
                ' Clears the previous pick so an empty IzabranaSifra after the dialog means
                ' nothing was chosen and T1 keeps its text.
                IzabranaSifra = "" : strRedosled = "Naziv" : FirmaDod = ""
                strSQL = "SELECT Sifra, Naziv FROM MatVd" : frmGridF2.ShowDialog()
                If Len(IzabranaSifra) > 0 Then StojiNaTB.Text = IzabranaSifra
                T1_Enter(StojiNaTB, e)
        End Select
    End Sub
    Public Sub NajveciNalog(ByVal Tabela As String, ByVal Vdn As Long)
        Dim RedS As DataRow
        Dim myTable12 As New DataTable
        ' The highest Nalog is read from GkKartica for the firm and type, whatever table name is
        ' passed in.
        strSQL = "SELECT MAX(Nalog) AS [NajvecaSifra] FROM  GkKartica " & " WHERE Firma= " & vlngSIFRA_FIRME & " AND Vd= " & Vdn & ""
        CitajTabelu(myTable12, strSQL, " ")
        RedS = RedW  'ovo je standardan red
        ' MAX returns NULL when the type has no orders yet, so numbering starts at 1.
        If IsDBNull(RedS.Item("NajvecaSifra")) Then
            NazivForme.Controls("T2").Text = 1 : PredlozenBroj = 1
        Else
            NazivForme.Controls("T2").Text = RedS.Item("NajvecaSifra") + 1
            PredlozenBroj = RedS.Item("NajvecaSifra") + 1
        End If
    End Sub
    Public Sub UzmiStanje(ByVal Konto As String, ByVal Pk As String)
        Dim RedS As DataRow
        Dim myTable12 As New DataTable

        Dug = 0 : Pot = 0
        ' Apostrophes are doubled so account codes stay inside the SQL string literals.
        strSQL = "SELECT Sum(Dug) AS [Duguje], Sum(Pot) AS [Potrazuje] FROM GkKartica" & " WHERE Firma= " & vlngSIFRA_FIRME & " AND Konto= '" & Replace(Konto, "'", "''") & "' AND Pkonto = '" & Replace(Pk, "'", "''") & "'"
        CitajTabelu(myTable12, strSQL, " ")
        RedS = RedW  'ovo je standardan red
        ' An account with no postings yields NULL sums, which become zero debit and credit.
        If IsDBNull(RedS.Item("Duguje")) Then
            Dug = 0 : Pot = 0
        Else
            Dug = RedS.Item("Duguje") : Pot = RedS.Item("Potrazuje")
        End If
    End Sub

    Private Sub cmdKontiraj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdKontiraj.Click
        Dim Proc As Double

        ' Stock value is the cost debit (LDZ) minus the credit in LPP; zero would divide by zero
        ' below, so the form closes instead.
        If Val(LDZ.Text) - Val(LPP.Text) = 0 Then
            MsgBox("NEMA ZALIHA, PREKIDAM RAD", MsgBoxStyle.OkOnly, " PROVERI") : Me.Close()
            Exit Sub
        End If

        ' Margin credit as a percentage of stock. Example: LPR 100, LDZ 600, LPP 100 gives
        ' 100*100/500 = 20.
        Proc = Val(LPR.Text) * 100 / (Val(LDZ.Text) - Val(LPP.Text))
        ' Margin amount is (cost debit + margin debit) times the percentage, less the margin debit
        ' already booked. Example: LDT 500, LDR 50, Proc 20 gives 550*0.2 - 50 = 60. The value is
        ' rounded to two decimals through Format before being stored in a Double.
        Razlika = Format(((Val(LDT.Text) + Val(LDR.Text)) * Proc / 100) - (Val(LDR.Text) - 0), "0.00")
        LProc.Text = Proc : LRaz.Text = Razlika
        ' A zero difference would post empty rows, so the form closes instead.
        If Razlika = 0 Then
            MsgBox("NEMA OSTVARENE RAZLIKE U CENI, PREKIDAM RAD", MsgBoxStyle.OkOnly, " PROVERI") : Me.Close()
            Exit Sub
        End If
        cmdKontiraj.Enabled = False

        ' Any unposted rows already carrying this type and order number block posting, so two
        ' entries never share a number.
        gSQL = "SELECT * FROM GkNalog WHERE Firma =" & vlngSIFRA_FIRME & " AND Vd =" & CInt(Val(T1.Text)) & " AND Nalog =" & CInt(Val(T2.Text)) & " ORDER BY RB"
        CitajTabelu1(myTable1, gSQL, " ")
        If BrojRedovaW1 > 0 Then
            MsgBox("Postoji nalog pod ovim brojem u ne rasknjizenim nalozima, prekidam rad", MsgBoxStyle.OkOnly, " PROVERI")
            Exit Sub
        End If

        ' First row debits the T8/T9 account with the positive amount; the second row debits
        ' T10/T11 with the negated amount, so the order nets to zero.
        KontoW = T8.Text : KontoP = T9.Text
        Upisi()
        If Not UpisOk Then Exit Sub

        Razlika = -Razlika
        KontoW = T10.Text : KontoP = T11.Text
        Upisi()
        If Not UpisOk Then Exit Sub

        MsgBox("ZAVRSEN OBRACUN", MsgBoxStyle.OkOnly, " DOBRO JE") : Button4.Focus()
    End Sub

    Private Sub Upisi()
        UpisOk = False
        Red1 = myTable1.NewRow
        Try
            With Red1
                .Item("Firma") = vlngSIFRA_FIRME
                .Item("Vd") = Val(T1.Text)
                .Item("Nalog") = Val(T2.Text)
                ' RB is recomputed for every row from the current highest RB of this type and
                ' order in GkNalog, starting at 1 when none exist.
                NajveciRBNal(vTabela, Val(T1.Text), Val(T2.Text))
                .Item("RB") = NajRB
                ' DatKal1 is set only when Enter is pressed on T5, so the date must have been
                ' confirmed there.
                .Item("DatumNal") = DateValue(DatKal1)
                .Item("Konto") = KontoW
                .Item("Pkonto") = KontoP
                .Item("Opis") = "Obracun RUC"
                ' The sign of Razlika carries the direction; Pot always stays zero.
                .Item("Dug") = Razlika
                .Item("Pot") = 0
                .Item("SifAnal") = 0
                .Item("DatumDok") = System.DBNull.Value
                .Item("BrDok") = " "
                .Item("DatumVal") = System.DBNull.Value
                .Item("ProtuStav") = " "
                .Item("SifVal") = 0
                .Item("ValDug") = 0
                .Item("ValPot") = 0
                .Item("Kurs") = 0
                .Item("Datum") = Now()
                .Item("Korisnik") = vstrKORISNIK
            End With
            myTable1.Rows.Add(Red1)
            myAdapter1.Update(myTable1)
            UpisOk = True

        Catch EX As Exception
            ' On any failure the error is shown and the form closes, leaving UpisOk False so
            ' cmdKontiraj_Click stops before the second row.
            vIspravkaGrid = False
            MessageBox.Show(EX.Message, "GRESKA", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button3)
            Close()
        Finally
        End Try
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' KontoW is empty until a balance lookup or posting has run, so the card cannot be opened
        ' before then.
        If Val(KontoW) = 0 Then
            MessageBox.Show("Mora biti unet konto", "Upozorenje", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            vintIndexTB.Focus() : Exit Sub
        End If
        ' These globals pass the account, subaccount and analytic code to frmGridKartica.
        KontoKartica = KontoW       ' ovo su iz glavne forme 
        PKKartica = KontoP
        SifraAnalitike = 0          ' Sifra Analitike 
        frmGridKartica.ShowDialog() ' prikazivanje iste kartice
        T1_Enter(StojiNaTB, e)      ' Brinem za fokus
    End Sub
    Public Sub NajveciRBNal(ByVal Tabela As String, ByVal VD As Long, ByVal Nalog As Long)
        Dim RedS As DataRow
        Dim myTable12 As New DataTable
        strSQL = "SELECT MAX(RB) AS [NajRB] FROM " & Tabela & " WHERE Firma= " & vlngSIFRA_FIRME & " AND VD= " & VD & " AND Nalog = " & Nalog & ""

        CitajTabelu(myTable12, strSQL, " ")
        RedS = RedW  'ovo je standardan red
        ' The first row of a new order gets RB 1; later rows get the highest RB plus one.
        If IsDBNull(RedS.Item("NajRB")) Then
            NajRB = 1
        Else
            NajRB = RedS.Item("NajRB") + 1
        End If
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        ' Only when T1 holds zero or no number does the object dialog open; the title is then
        ' rebuilt from the current vlngSIFRA_RAC and vstrIME_RAC.
        If Val(T1.Text) = 0 Then
            frmMatPromObj.ShowDialog() : Me.Text = "KONTIRANJE" & Space(22) & "Objekat :" & Space(4) & Val(vlngSIFRA_RAC) & Space(7) & vstrIME_RAC
        End If
        ' Re-fills every account box from Konto and vlngSIFRA_RAC, replacing anything the user
        ' typed there.
        Zadaj()
        T1_Enter(StojiNaTB, e)
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Close()
    End Sub

    Private Sub frmGkRazUCeni_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' CloseMinForma receives the form before it is disposed.
        CloseMinForma(Me)
        Me.Close()
        Dispose()
    End Sub
    Private Sub ResizeMinMax(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' Each resize passes the form to MinMaxForma.
        MinMaxForma(Me)
    End Sub

#End Region


End Class
