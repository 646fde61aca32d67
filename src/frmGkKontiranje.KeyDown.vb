' Lets the user pick a document kind in ComboBox1 and then fill text boxes T1 to T7 in order,
' checking each value before focus moves on. When ComboBox1 loses focus, the choice sets vTabelaP
' and TipK, builds the DodatniIzbor filter on that table's Proknjizen column and calls Parametri.
' In the text boxes, Enter checks the value and moves forward with Skok, and Escape moves back
' with Nazad. A valid date in T5 calls PrikaziGrid, and a valid T7 enables cmdKontiraj,
' cmdProknjizi and cmdRazknjizi. StojiNaTB and vintIndexTB are shared by the Enter, KeyDown and
' Leave handlers to track the current box.
Partial Public Class frmGkKontiranje
    Inherits System.Windows.Forms.Form

    Public WithEvents Label11 As System.Windows.Forms.Label
    Public WithEvents Label12 As System.Windows.Forms.Label

    Private Sub frmGkKontiranje_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        NazivForme = Me
        ' Runs each time the form regains focus, so T7 must be accepted again before cmdKontiraj
        ' can be used.
        cmdKontiraj.Enabled = False
    End Sub

    Private Sub frmGkKontiranje_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = "KONTIRANJE                     Objekat :   " & Val(vlngSIFRA_RAC) & "          " & vstrIME_RAC
        ' Throws if ComboBox1 has no items.
        ComboBox1.Text = ComboBox1.Items(0)
        ' Resets the shared state for a new session on this form.
        DodatniIzborP = "PRVI PUT"
        NijeKontiranDokument = False
        BrDokN = 0
    End Sub

    Private Sub ComboBox1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ComboBox1.KeyDown
        ' Any key moves focus to T1, which raises LostFocus and runs the mapping below.
        T1.Focus()
    End Sub
    Private Sub ComboBox1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox1.LostFocus
        ' Val reads only the leading number of the item text, so "3 ..." gives 3, which maps to
        ' RobIRac with TipK 4. A number outside 1 to 18 leaves vTabelaP and TipK unchanged, but
        ' the filter is still rebuilt from them.
        Izbor = Val(ComboBox1.Text)
        If Izbor = 1 Then
            vTabelaP = "RobKalV"
            TipK = 0
        End If
        If Izbor = 2 Then
            vTabelaP = "RobFak"
            TipK = 0
        End If
        If Izbor = 3 Then
            vTabelaP = "RobIRac"
            TipK = 4
        End If
        If Izbor = 4 Then
            vTabelaP = "RobNive"
            TipK = 6
        End If
        If Izbor = 5 Then
            vTabelaP = "RobMedj"
            TipK = 1
        End If
        If Izbor = 6 Then
            vTabelaP = "RobFakUsluga"
            TipK = 0
        End If
        If Izbor = 7 Then
            vTabelaP = "RobAvans"
            TipK = 0
        End If
        If Izbor = 8 Then
            vTabelaP = "RobAvansUsluga"
            TipK = 0
        End If
        If Izbor = 9 Then
            vTabelaP = "RobTros"
            TipK = 0
        End If
        If Izbor = 10 Then
            vTabelaP = "RobKalM"
            TipK = 0
        End If
        If Izbor = 11 Then
            vTabelaP = "RobNiveM"
            TipK = 6
        End If
        If Izbor = 12 Then
            vTabelaP = "RobPazarProd"
            TipK = 6
        End If
        If Izbor = 13 Then
            vTabelaP = "RobPrijemnice"
            TipK = 0
        End If
        If Izbor = 14 Then
            vTabelaP = "RobTrebovanja"
            TipK = 5
        End If
        If Izbor = 15 Then
            vTabelaP = "RobIZP"
            TipK = 5
        End If
        If Izbor = 16 Then
            vTabelaP = "RobKirFak"
            TipK = 0
        End If
        If Izbor = 17 Then
            vTabelaP = "RobOst"
            TipK = 6
        End If
        If Izbor = 18 Then
            vTabelaP = "RobOstM"
            TipK = 6
        End If
        ' For example, choice 2 gives " AND RobFak.Proknjizen = False".
        DodatniIzbor = " AND " & vTabelaP & ".Proknjizen = False"
        Parametri()
    End Sub
    Private Sub T1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles T1.KeyDown, T2.KeyDown, T3.KeyDown, T4.KeyDown, T5.KeyDown, T6.KeyDown, T7.KeyDown
        ' Every one of the seven boxes shares this handler, so the box name chooses the branch.
        StojiNaTB = sender
        ImePolja = StojiNaTB.Name
        Select Case e.KeyCode
            Case Keys.Enter
                Select Case ImePolja
                    ' VdCit looks up the code and sets strNaziv_cit and booPostoji_cit. Focus
                    ' advances only when the code exists.
                    Case "T1" : strSifra_cit = StojiNaTB.Text : VdCit()
                        lbNaziv.Text = strNaziv_cit
                        If booPostoji_cit = True Then
                            Skok(StojiNaTB)
                        Else
                            StojiNaTB.Focus()
                        End If
                    Case "T2"
                        If Not IsNumeric(Val(T1.Text)) Then Exit Sub
                        If Val(StojiNaTB.Text) > 0 Then Skok(StojiNaTB) Else Exit Sub
                    Case "T3"
                        ' Accepts a day from 1 to 31 only. Whether the day fits the month is
                        ' checked later, in T5.
                        If Val(StojiNaTB.Text) < 1 Or Val(StojiNaTB.Text) > 31 Then Exit Sub
                        Skok(StojiNaTB)
                    Case "T4"
                        If Val(StojiNaTB.Text) < 1 Or Val(StojiNaTB.Text) > 12 Then Exit Sub
                        ' When the month is accepted, the year is prefilled from vlngGODINA.
                        T5.Text = vlngGODINA
                        Skok(StojiNaTB)
                    Case "T5"
                        ' The date string is built as month/day/year from T4, T3 and T5. It is
                        ' rejected if IsDate fails or if it is later than today.
                        DatKal1 = T4.Text & "/" & T3.Text & "/" & T5.Text
                        If Not IsDate(DatKal1) Then Exit Sub
                        If CDate(DateValue(DatKal1)) > Today Then Exit Sub
                        Skok(StojiNaTB)
                        Call PrikaziGrid()
                    Case "T6"
                        If Val(StojiNaTB.Text) > 0 Then Skok(StojiNaTB)
                    Case "T7"
                        ' T7 must be positive and not smaller than T6. T7 is then disabled so the
                        ' accepted range stays fixed.
                        If Val(StojiNaTB.Text) > 0 And (Val(StojiNaTB.Text) >= Val(T6.Text)) Then
                            cmdKontiraj.Enabled = True
                            StojiNaTB.Enabled = False
                            cmdKontiraj.Focus()
                            cmdProknjizi.Enabled = True
                            cmdRazknjizi.Enabled = True
                        End If
                    Case Else : Skok(StojiNaTB)
                End Select
            Case Keys.Escape
                Select Case ImePolja
                    Case "T1" : ComboBox1.Focus()
                    Case "T2" : Nazad(StojiNaTB)
                    Case Else : Nazad(StojiNaTB)
                End Select
            Case Keys.F1
                Select Case ImePolja
                    Case "T1" To PosTex
                    Case Else
                End Select
            Case Keys.F2
                ' F2 records the current box before TRAZI runs.
                vintIndexTB = StojiNaTB
                Call TRAZI(e)
            Case Keys.F7
                vintIndexTB = StojiNaTB
                Select Case ImePolja
                    Case "T2"
                        ' On T2, F7 puts the number from NajveciNalog for T1's value into T2, then
                        ' reselects the box through T1_Enter.
                        NajveciNalog("GkKartica", Val(T1.Text))
                        T2.Text = PredlozenBroj
                        T1_Enter(StojiNaTB, e)
                End Select
            Case Keys.F8
                vintIndexTB = StojiNaTB
                Select Case ImePolja
                    Case "T1" : frmMatVd.ShowDialog()
                End Select
                ' Focus returns to the box that was current before the dialog opened.
                vintIndexTB.Focus()
            Case Keys.F10
                MsgBox("Taster F10 za sada nema funkciju !", MsgBoxStyle.Information, "Obavestenje")
            Case Keys.F12
                Select Case ImePolja
                    Case "T1" To PosTex
                    Case Else
                End Select
        End Select
    End Sub
    Private Sub T1_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles T1.Enter, T2.Enter, T3.Enter, T4.Enter, T5.Enter, T6.Enter, T7.Enter
        StojiNaTB = sender
        ' Selects the whole text so typing replaces it.
        StojiNaTB.Select(0, Len(StojiNaTB.Text))
        StojiNaTB.BackColor = Color.Yellow
        StojiNaTB.Focus()
    End Sub
    Private Sub T1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles T1.Leave, T2.Leave, T3.Leave, T4.Leave, T5.Leave, T6.Leave, T7.Leave
        StojiNaTB.BackColor = Color.White
        ' The box that was left stays available in vintIndexTB for later lookups.
        vintIndexTB = StojiNaTB
    End Sub
End Class
