' Rebuilds the RobKepuK table for one company up to a cutoff date entered on this form. The date
' is typed as day, month and year in T1, T2 and T3, and T4 decides whether amounts get the tax
' rate added; the key handlers let Enter move on only once each part passes its check, and the
' form starts at 31/12 of vlngGODINA. Clicking cmdObradi validates the date, deletes the company's
' RobKepuK rows and refills them with grouped rows per document from many source tables, some of
' them negated. It then runs stored procedures with positional parameters, copies rows from
' RobKnjigaPR and RobKepuP, and finally fills missing Konto values from MatRac. Every step goes
' through the one command object mySelectComand on cnADONet1, so its CommandText, CommandType and
' parameter list must be right before each call.
Imports System.Data.OleDb

Public Class frmRobKepuO
    ''' <summary>
    ''' gSQL carries only the DELETE statement; every other statement is built in vstrSQLSel.
    ''' </summary>
    Dim gSQL As String
    ''' <summary>
    ''' DatKal1 holds the cutoff as month/day/year text, e.g. day 5 and month 3 give "3/5/" followed
    ''' by the year. It is placed between # marks in the Access-style date literals, which read the
    ''' month first.
    ''' </summary>
    Dim DatKal1 As String
    Dim vstrSQLSel As String
    ''' <summary>
    ''' These hold SQL expression text, not numbers. Each insert splices in whatever was assigned
    ''' last, so a reassignment affects that query and every later one that reuses the variable
    ''' without reassigning it.
    ''' </summary>
    Dim PomZaduzenje, PomRazduzenje As String
    Private PrvoAktiviranje As Boolean = True
    ''' <summary>
    ''' Points vintIndexTB at T1 and NazivForme at this form before any box has focus.
    ''' </summary>
    Private Sub frmRobKepuO_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        vintIndexTB = T1
        NazivForme = Me
    End Sub
    Private Sub frmRobKepuO_Activated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        ' Activated fires each time the form regains focus. The fields are set to 31/12 of
        ' vlngGODINA only on the first activation, so a date typed before switching away is kept.
        If Not PrvoAktiviranje Then Exit Sub
        PrvoAktiviranje = False
        ' The Integer values are converted implicitly to the text "31" and "12".
        Me.T1.Text = 31
        T2.Text = 12
        T3.Text = vlngGODINA
        ' Only seeds the default; cmdObradi rebuilds DatKal1 from the boxes anyway.
        DatKal1 = T2.Text & "/" & T1.Text & "/" & T3.Text
        T1.Focus()
        ' Calling T1_Enter directly makes T1 selected, highlighted and stored in StojiNaTB before
        ' any key is pressed.
        Call T1_Enter(T1, e)
    End Sub
    ''' <summary>
    ''' One handler serves all four boxes. On Enter it moves focus forward only when the current box
    ''' passes its check, otherwise focus stays put; other keys are ignored here.
    ''' </summary>
    Private Sub T1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles T1.KeyDown, T2.KeyDown, T3.KeyDown, T4.KeyDown
        StojiNaTB = sender
        ' ovo odlucuje koji objekat je aktivan trenutno...
        StojiNaTB = sender
        ImePolja = StojiNaTB.Name
        Select Case e.KeyCode
            Case Keys.Enter
                Select Case ImePolja
                    Case "T1"
                        ' Val returns 0 for empty text or text that does not start with a number,
                        ' so those fail. The day check ignores the month, so 31 passes here and
                        ' impossible dates are caught at T3.
                        If Val(StojiNaTB.Text) < 1 Or Val(StojiNaTB.Text) > 31 Then
                            Exit Sub
                        End If
                        T2.Focus()
                    Case "T2"
                        If Val(StojiNaTB.Text) < 1 Or Val(StojiNaTB.Text) > 12 Then
                            Exit Sub
                        End If
                        T3.Focus()
                    Case "T3"
                        ' IsDate rejects combinations such as day 31 with month 2, so focus stays
                        ' on T3 until the parts form a real date.
                        DatKal1 = T2.Text & "/" & T1.Text & "/" & T3.Text
                        If Not IsDate(DatKal1) Then Exit Sub
                        T4.Focus()
                    Case "T4"
                        ' T4 has no check; any text is accepted, but only "DA" in any letter case
                        ' turns the tax formula on in cmdObradi.
                        cmdObradi.Focus()
                End Select
        End Select

    End Sub
    ''' <summary>
    ''' Selecting the whole text means typing replaces the old value, and the yellow color marks the
    ''' active box. StojiNaTB is recorded here so Leave knows which box to reset.
    ''' </summary>
    Private Sub T1_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles T1.Enter, T2.Enter, T3.Enter, T4.Enter
        StojiNaTB = sender
        StojiNaTB.Select(0, Len(StojiNaTB.Text))
        StojiNaTB.BackColor = Color.Yellow
        StojiNaTB.Focus()
    End Sub
    Private Sub T1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles T1.Leave, T2.Leave, T3.Leave, T4.Leave
        ' Relies on StojiNaTB still being the box that is losing focus, as set by the Enter
        ' handler.
        StojiNaTB.BackColor = Color.White
        vintIndexTB = StojiNaTB
    End Sub
    Private Sub cmdKraj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdKraj.Click
        Me.Close()

    End Sub
    ''' <summary>
    ''' CloseMinForma runs before Dispose; once disposed, this instance cannot be shown again.
    ''' </summary>
    Private Sub frmRobKepuO_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        CloseMinForma(Me)
        Me.Dispose()
    End Sub
    ''' <summary>
    ''' Runs each statement one after another without a transaction, so a failure partway leaves the
    ''' rows inserted so far in RobKepuK and cmdObradi stays disabled.
    ''' </summary>
    Private Sub cmdObradi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdObradi.Click
        Dim PDV As Integer

        ' Rebuilt from the boxes because the user may have edited them without pressing Enter; an
        ' invalid date returns focus to T1 before anything in the database is touched.
        DatKal1 = T2.Text & "/" & T1.Text & "/" & T3.Text
        If Not IsDate(DatKal1) Then
            T1.Focus()
            Exit Sub
        End If
        ' Only the current company's rows are removed. Every step below only adds rows, so without
        ' this delete a later run would duplicate them.
        gSQL = "DELETE * FROM RobKepuK WHERE Firma = " & vlngSIFRA_FIRME
        mySelectComand.CommandText = gSQL
        mySelectComand.Connection = cnADONet1
        Razno = mySelectComand.ExecuteNonQuery
        ' Disabled right after the delete, so each form instance runs the rebuild only once.
        cmdObradi.Enabled = False

        ' PDV ends up 1 only when both vstrPDV_FIRME and T4 are "DA" (T4 is compared uppercased,
        ' so "da" counts); otherwise it is 0 and the formulas reduce to the plain value.
        PDV = 1
        If vstrPDV_FIRME <> "DA" Then
            PDV = 0
        End If
        If T4.Text.ToUpper <> "DA" Then
            PDV = 0
        End If

        ' Example: VpVrednost 100 and PPor1 20 with PDV 1 give round(100*1.2 + 0.000001, 2) = 120;
        ' with PDV 0 they give 100. The tiny addition pushes a result sitting a hair under a half
        ' cent from binary error past the midpoint. This source uses the PPor1 column, while later
        ' sources use Por1.
        PomZaduzenje = "round( VpVrednost*(1+(PPor1*" & PDV & "/100)) + 0.000001,2)"
        ListBox1.Items.Add("RobKalV")
        ' Grouping by Firma, Magacin, BrojDokumenta and Konto yields one row per document and
        ' account, with MIN picking one value for each descriptive column. The subquery keeps only
        ' warehouses whose MatRac Ind2 is 0; with no matching MatRac row it yields Null, the
        ' comparison fails and the document is skipped.
        vstrSQLSel = "INSERT INTO RobKepuK(Firma, Magacin, DatumKnjizenja, BrojDokumenta, SifKomitenta, Vp, BrojDokumentaI, Zaduzenje, DatumS, NazivTabele, Konto) SELECT Firma, Magacin, MIN(DatDokumenta), BrojDokumenta, MIN(SifKomitenta), MIN(Vp), MIN(BrojFakture) , SUM(" & PomZaduzenje & ") AS [Zaduzenje], MIN(DatumS), MIN(NazivTabele), Konto FROM RobKalV  WHERE Firma = " & vlngSIFRA_FIRME & " AND DatDokumenta <=#" & DatKal1 & "# AND AvansnaS = 0 AND (SELECT Ind2 FROM MatRac WHERE Firma = " & vlngSIFRA_FIRME & " AND Sifra = RobKalv.Magacin) = 0 " & "GROUP BY Firma, Magacin, BrojDokumenta, Konto"
        mySelectComand.CommandText = vstrSQLSel
        mySelectComand.Connection = cnADONet1
        Razno = mySelectComand.ExecuteNonQuery


        ProgressBar1.Value = 10
        ListBox1.Items.Add("RobKalM")
        ' Sums VpVrednost directly, so the T4 choice does not change these rows.
        vstrSQLSel = "INSERT INTO RobKepuK(Firma, Magacin, DatumKnjizenja, BrojDokumenta, SifKomitenta, Vp, BrojDokumentaI, Zaduzenje, DatumS, NazivTabele, Konto) SELECT Firma, Magacin, MIN(DatDokumenta), BrojDokumenta, MIN(SifKomitenta), MIN(Vp), MIN(BrojFakture) , SUM(VpVrednost) AS [Zaduzenje], MIN(DatumS), MIN(NazivTabele), Konto FROM RobKalM  WHERE Firma = " & vlngSIFRA_FIRME & " AND DatDokumenta <=#" & DatKal1 & "# AND AvansnaS = 0 GROUP BY Firma, Magacin, BrojDokumenta, Konto"
        mySelectComand.CommandText = vstrSQLSel
        mySelectComand.Connection = cnADONet1
        Razno = mySelectComand.ExecuteNonQuery


        ProgressBar1.Value = 20
        ListBox1.Items.Add("RobKalMKom")
        ' No Konto is inserted for RobKalMKom, so these rows start with a Null Konto and get one
        ' from the MatRac update at the end.
        vstrSQLSel = "INSERT INTO RobKepuK(Firma, Magacin, DatumKnjizenja, BrojDokumenta, SifKomitenta, Vp, BrojDokumentaI, Zaduzenje, DatumS, NazivTabele) SELECT Firma, Magacin, MIN(DatDokumenta), BrojDokumenta, MIN(SifKomitenta), MIN(Vp), MIN(BrojFakture) , SUM(VpVrednost) AS [Zaduzenje], MIN(DatumS), MIN(NazivTabele) FROM RobKalMKom  WHERE Firma = " & vlngSIFRA_FIRME & " AND DatDokumenta <=#" & DatKal1 & "# GROUP BY Firma, Magacin, BrojDokumenta"
        mySelectComand.CommandText = vstrSQLSel
        mySelectComand.Connection = cnADONet1
        Razno = mySelectComand.ExecuteNonQuery

        ProgressBar1.Value = 20
        ListBox1.Items.Add("RobIRac-")
        ' Switches to the Por1 column. This text also feeds the first RobMedj insert further down,
        ' since PomZaduzenje is not reassigned before it.
        PomZaduzenje = "round( VpVrednost*(1+(Por1*" & PDV & "/100)) + 0.000001,2)"
        vstrSQLSel = "INSERT INTO RobKepuK(Firma, Magacin, DatumKnjizenja, BrojDokumenta,  Vp, Zaduzenje, DatumS, NazivTabele, Konto) SELECT Firma, Magacin, MIN(DatDokumenta), BrojDokumenta, MIN(Vp), SUM(" & PomZaduzenje & ") AS [Zaduzenje], MIN(DatumS), MIN(NazivTabele), Konto FROM RobIRac  WHERE Firma = " & vlngSIFRA_FIRME & " AND DatDokumenta <=#" & DatKal1 & "# GROUP BY Firma, Magacin, BrojDokumenta, Konto"
        mySelectComand.CommandText = vstrSQLSel
        mySelectComand.Connection = cnADONet1
        Razno = mySelectComand.ExecuteNonQuery
        ListBox1.Items.Add("UPDATE RobIRac")
        ' Must run after the insert above and before the one below. It flips every row of this
        ' company whose NazivTabele is 'RobIRac' at that moment; e.g. a document of 120 becomes
        ' -120, while the row added next keeps its positive MpVrednost. Moving the next insert
        ' above this update would negate both sides.
        vstrSQLSel = "UPDATE RobKepuK SET Zaduzenje = Zaduzenje * -1 WHERE NazivTabele = 'RobIRac' AND Firma = " & vlngSIFRA_FIRME
        mySelectComand.CommandText = vstrSQLSel
        mySelectComand.Connection = cnADONet1
        Razno = mySelectComand.ExecuteNonQuery

        ListBox1.Items.Add("RobIRac+")
        ' Second side of the same documents: MIN(Prodavnica) is stored as Magacin, MpVrednost is
        ' summed without the tax formula, and KontoP is stored as Konto.
        vstrSQLSel = "INSERT INTO RobKepuK(Firma, Magacin, DatumKnjizenja, BrojDokumenta,  Vp, Zaduzenje, DatumS, NazivTabele, Konto) SELECT Firma, MIN(Prodavnica), MIN(DatDokumenta), BrojDokumenta, MIN(Vp), SUM(MpVrednost) AS [Zaduzenje], MIN(DatumS), MIN(NazivTabele), KontoP " & "FROM RobIRac  WHERE Firma = " & vlngSIFRA_FIRME & " AND DatDokumenta <=#" & DatKal1 & "#  GROUP BY Firma, Magacin, BrojDokumenta, KontoP"
        mySelectComand.CommandText = vstrSQLSel
        mySelectComand.Connection = cnADONet1
        Razno = mySelectComand.ExecuteNonQuery

        ProgressBar1.Value = 25
        ListBox1.Items.Add("RobMedj")
        ' Outgoing side of RobMedj, still using the PomZaduzenje text set for RobIRac; the UPDATE
        ' that follows negates these rows.
        vstrSQLSel = "INSERT INTO RobKepuK(Firma, Magacin, DatumKnjizenja, BrojDokumenta,  Vp, Zaduzenje, DatumS, NazivTabele, Konto) SELECT Firma, Magacin, MIN(DatDokumenta), BrojDokumenta, MIN(Vp), SUM(" & PomZaduzenje & ") AS [Zaduzenje], MIN(DatumS), MIN(NazivTabele), Konto FROM RobMedj  WHERE Firma = " & vlngSIFRA_FIRME & " AND DatDokumenta <=#" & DatKal1 & "# GROUP BY Firma, Magacin, BrojDokumenta, Konto"
        mySelectComand.CommandText = vstrSQLSel
        mySelectComand.Connection = cnADONet1
        Razno = mySelectComand.ExecuteNonQuery

        ListBox1.Items.Add("RobMedj")
        vstrSQLSel = "UPDATE RobKepuK SET Zaduzenje = Zaduzenje * -1 WHERE NazivTabele = 'RobMedj' AND Firma = " & vlngSIFRA_FIRME
        mySelectComand.CommandText = vstrSQLSel
        mySelectComand.Connection = cnADONet1
        Razno = mySelectComand.ExecuteNonQuery

        ListBox1.Items.Add("UPDATE RobMedj")
        ' Incoming side: MagacinU and KontoU with plain VpVrednost. Inserted after the negation,
        ' so these rows stay positive.
        vstrSQLSel = "INSERT INTO RobKepuK(Firma, Magacin, DatumKnjizenja, BrojDokumenta,  Vp, Zaduzenje, DatumS, NazivTabele, Konto) SELECT Firma, MIN(MagacinU), MIN(DatDokumenta), BrojDokumenta, MIN(Vp), SUM(VpVrednost) AS [Zaduzenje], MIN(DatumS), MIN(NazivTabele), KontoU " & "FROM RobMedj  WHERE Firma = " & vlngSIFRA_FIRME & " AND DatDokumenta <=#" & DatKal1 & "# GROUP BY Firma, Magacin, BrojDokumenta, KontoU"
        mySelectComand.CommandText = vstrSQLSel
        mySelectComand.Connection = cnADONet1
        Razno = mySelectComand.ExecuteNonQuery

        ProgressBar1.Value = 30

        ' Invoice sources fill Razduzenje instead of Zaduzenje and are never negated.
        PomRazduzenje = "round( VpVrednost*(1+(Por1*" & PDV & "/100)) + 0.000001,2)"
        ListBox1.Items.Add("RobFak")
        ' Excludes warehouses whose MatRac Ind1 is 'MP'; a missing MatRac row gives Null, which
        ' also fails the <> test, so those documents are left out too.
        vstrSQLSel = "INSERT INTO RobKepuK(Firma, Magacin, DatumKnjizenja, BrojDokumenta, SifKomitenta, Vp, BrojDokumentaI, Razduzenje, DatumS, NazivTabele, Konto) SELECT Firma, Magacin, MIN(DatDokumenta), BrojDokumenta, MIN(SifKomitenta), MIN(Vp), MIN(BrojOtpremnice) , SUM(" & PomRazduzenje & ") AS [Razduzenje], MIN(DatumS), MIN(NazivTabele), Konto FROM RobFak  WHERE Firma = " & vlngSIFRA_FIRME & " AND DatDokumenta <=#" & DatKal1 & "#  AND AvansnaS = 0 AND (SELECT Ind1 FROM MatRac WHERE Firma = " & vlngSIFRA_FIRME & " AND Sifra = RobFak.Magacin) <> 'MP'  GROUP BY Firma, Magacin, Konto, BrojDokumenta "
        mySelectComand.CommandText = vstrSQLSel
        mySelectComand.Connection = cnADONet1
        Razno = mySelectComand.ExecuteNonQuery
        'FakUsluga
        ProgressBar1.Value = 40
        ListBox1.Items.Add("RobFakUsluga")
        vstrSQLSel = "INSERT INTO RobKepuK(Firma, Magacin, DatumKnjizenja, BrojDokumenta, SifKomitenta, Vp, BrojDokumentaI, Razduzenje, DatumS, NazivTabele, Konto) SELECT Firma, Magacin, MIN(DatDokumenta), BrojDokumenta, MIN(SifKomitenta), MIN(Vp), MIN(BrojOtpremnice) , SUM(VpVrednost) AS [Razduzenje], MIN(DatumS), MIN(NazivTabele), Konto FROM RobFakUsluga  WHERE Firma = " & vlngSIFRA_FIRME & " AND DatDokumenta <=#" & DatKal1 & "#  AND  AvansnaS = 0 AND (SELECT Ind1 FROM MatRac WHERE Firma = " & vlngSIFRA_FIRME & " AND Sifra = RobFakUsluga.Magacin) <> 'MP'  GROUP BY Firma, Magacin, BrojDokumenta, Konto "
        mySelectComand.CommandText = vstrSQLSel
        mySelectComand.Connection = cnADONet1
        Razno = mySelectComand.ExecuteNonQuery

        ProgressBar1.Value = 50
        ' The optional invoice tables are read only when DaLiPostojiTabela returns True for their
        ' name, so databases without them skip these steps.
        If (DaLiPostojiTabela("RobFakKO")) Then
            PomRazduzenje = "round( VpVrednost*(1+(Por1*" & PDV & "/100)) + 0.000001,2)"
            ListBox1.Items.Add("RobFakKO")
            vstrSQLSel = "INSERT INTO RobKepuK(Firma, Magacin, DatumKnjizenja, BrojDokumenta, SifKomitenta, Vp, BrojDokumentaI, Razduzenje, DatumS, NazivTabele, Konto) SELECT Firma, Magacin, MIN(DatDokumenta), BrojDokumenta, MIN(SifKomitenta), MIN(Vp), MIN(BrojOtpremnice) , SUM(" & PomRazduzenje & ") AS [Razduzenje], MIN(DatumS), MIN(NazivTabele), Konto FROM RobFakKO  WHERE Firma = " & vlngSIFRA_FIRME & " AND DatDokumenta <=#" & DatKal1 & "#  AND AvansnaS = 0 AND (SELECT Ind1 FROM MatRac WHERE Firma = " & vlngSIFRA_FIRME & " AND Sifra = RobFakKO.Magacin) <> 'MP' " & " GROUP BY Firma, Magacin, Konto, BrojDokumenta "
            mySelectComand.CommandText = vstrSQLSel
            mySelectComand.Connection = cnADONet1
            Razno = mySelectComand.ExecuteNonQuery
        End If

        If (DaLiPostojiTabela("RobFakOBRACUN")) Then
            PomRazduzenje = "round( VpVrednost*(1+(Por1*" & PDV & "/100)) + 0.000001,2)"
            ListBox1.Items.Add("RobFakOBRACUN")
            vstrSQLSel = "INSERT INTO RobKepuK(Firma, Magacin, DatumKnjizenja, BrojDokumenta, SifKomitenta, Vp, BrojDokumentaI, Razduzenje, DatumS, NazivTabele, Konto) SELECT Firma, Magacin, MIN(DatDokumenta), BrojDokumenta, MIN(SifKomitenta), MIN(Vp), MIN(BrojOtpremnice) , SUM(" & PomRazduzenje & ") AS [Razduzenje], MIN(DatumS), MIN(NazivTabele), Konto FROM RobFakOBRACUN  WHERE Firma = " & vlngSIFRA_FIRME & " AND DatDokumenta <=#" & DatKal1 & "#  AND AvansnaS = 0 AND (SELECT Ind1 FROM MatRac WHERE Firma = " & vlngSIFRA_FIRME & " AND Sifra = RobFakOBRACUN.Magacin) <> 'MP' " & " GROUP BY Firma, Magacin, Konto, BrojDokumenta "
            mySelectComand.CommandText = vstrSQLSel
            mySelectComand.Connection = cnADONet1
            Razno = mySelectComand.ExecuteNonQuery
        End If


        ProgressBar1.Value = 40
        ' Price-change sources use the Razlika column; here it gets the tax formula, while
        ' RobNiveM below sums it plain.
        PomZaduzenje = "round( Razlika*(1+(Por1*" & PDV & "/100)) + 0.000001,2)"

        ListBox1.Items.Add("RobNive")
        vstrSQLSel = "INSERT INTO RobKepuK(Firma, Magacin, DatumKnjizenja, BrojDokumenta,  Vp, Zaduzenje, DatumS, NazivTabele, Konto) SELECT Firma, Magacin, MIN(DatDokumenta), BrojDokumenta, MIN(Vp), SUM(" & PomZaduzenje & ") AS [Zaduzenje], MIN(DatumS), MIN(NazivTabele), Konto FROM RobNive  WHERE Firma = " & vlngSIFRA_FIRME & " AND DatDokumenta <=#" & DatKal1 & "# GROUP BY Firma, Magacin, BrojDokumenta, Konto"
        mySelectComand.CommandText = vstrSQLSel
        mySelectComand.Connection = cnADONet1
        Razno = mySelectComand.ExecuteNonQuery


        ProgressBar1.Value = 60
        ListBox1.Items.Add("RobNiveM")
        vstrSQLSel = "INSERT INTO RobKepuK(Firma, Magacin, DatumKnjizenja, BrojDokumenta,  Vp, Zaduzenje, DatumS, NazivTabele, Konto) SELECT Firma, Magacin, MIN(DatDokumenta), BrojDokumenta, MIN(Vp), SUM(Razlika) AS [Zaduzenje], MIN(DatumS), MIN(NazivTabele), Konto FROM RobNiveM  WHERE Firma = " & vlngSIFRA_FIRME & " AND DatDokumenta <=#" & DatKal1 & "# GROUP BY Firma, Magacin, BrojDokumenta, Konto"
        mySelectComand.CommandText = vstrSQLSel
        mySelectComand.Connection = cnADONet1
        Razno = mySelectComand.ExecuteNonQuery

        ProgressBar1.Value = 70

        ' RobOst and RobOstM fill both Zaduzenje and Razduzenje in one row, from the dug and pot
        ' columns respectively.
        PomZaduzenje = "round( dug*(1+(Por1*" & PDV & "/100)) + 0.000001,2)"
        PomRazduzenje = "round( pot*(1+(Por1*" & PDV & "/100)) + 0.000001,2)"

        ListBox1.Items.Add("RobOst")
        vstrSQLSel = "INSERT INTO RobKepuK(Firma, Magacin, DatumKnjizenja, BrojDokumenta,  Vp, Zaduzenje, Razduzenje, DatumS, NazivTabele, Konto) SELECT Firma, Magacin, MIN(DatDokumenta), BrojDokumenta, MIN(Vp), SUM(" & PomZaduzenje & ") AS [Zaduzenje], SUM(" & PomRazduzenje & ") AS [Razduzenje], MIN(DatumS), MIN(NazivTabele), Konto FROM RobOst  WHERE Firma = " & vlngSIFRA_FIRME & " AND DatDokumenta <=#" & DatKal1 & "# GROUP BY Firma, Magacin, BrojDokumenta, Konto"
        mySelectComand.CommandText = vstrSQLSel
        mySelectComand.Connection = cnADONet1
        Razno = mySelectComand.ExecuteNonQuery

        ListBox1.Items.Add("RobOstM")
        vstrSQLSel = "INSERT INTO RobKepuK(Firma, Magacin, DatumKnjizenja, BrojDokumenta,  Vp, Zaduzenje, Razduzenje, DatumS, NazivTabele, Konto) SELECT Firma, Magacin, MIN(DatDokumenta), BrojDokumenta, MIN(Vp), SUM(" & PomZaduzenje & ") AS [Zaduzenje], SUM(" & PomRazduzenje & ") AS [Razduzenje], MIN(DatumS), MIN(NazivTabele), Konto FROM RobOstM  WHERE Firma = " & vlngSIFRA_FIRME & " AND DatDokumenta <=#" & DatKal1 & "# GROUP BY Firma, Magacin, BrojDokumenta, Konto"
        mySelectComand.CommandText = vstrSQLSel
        mySelectComand.Connection = cnADONet1
        Razno = mySelectComand.ExecuteNonQuery

        ' POCETAK DNEVNI IZVESTAJ PRODAVNICE

        mySelectComand.CommandType = CommandType.Text
        ProgressBar1.Value = 80
        ListBox1.Items.Add("RobKepuPazar")
        ' OleDb binds parameters by the order they are added, not by name, so P1 (company) must
        ' come before P2 (cutoff). Clear ensures these are the only ones at the front of the list.
        mySelectComand.Parameters.Clear()
        Dim daddimp1 As New OleDbParameter
        daddimp1.ParameterName = "P1"
        daddimp1.OleDbType = OleDbType.Integer
        daddimp1.Size = 4
        daddimp1.Value = vlngSIFRA_FIRME
        mySelectComand.Parameters.Add(daddimp1)
        Dim daddimp2 As New OleDbParameter
        daddimp2.ParameterName = "P2"
        daddimp2.OleDbType = OleDbType.Date
        ' P2 carries the cutoff as a Date value for the stored procedures, while the text
        ' statements keep using the # literal.
        daddimp2.Value = DateValue(DatKal1)
        mySelectComand.Parameters.Add(daddimp2)

        ' RobLDPU is read only when vLDPU is 1, with OstPrometHrana summed into Zaduzenje.
        If vLDPU = 1 Then
            ListBox1.Items.Add("RobLDPU")
            vstrSQLSel = "INSERT INTO RobKepuK( Firma, Magacin, DatumKnjizenja, BrojDokumenta, VP, Zaduzenje, DatumS, NazivTabele, Konto) SELECT Firma, Magacin, Min(DatDokumenta), BrojDokumenta, Min(Vp), Sum(OstPrometHrana), Min(DatumS), Min(NazivTabele), Konto FROM RobLDPU  WHERE Firma = " & vlngSIFRA_FIRME & " AND DatDokumenta <=#" & DatKal1 & "# GROUP BY Firma, Magacin, BrojDokumenta, Konto"
            mySelectComand.CommandText = vstrSQLSel
            mySelectComand.Connection = cnADONet1
            Razno = mySelectComand.ExecuteNonQuery
            ProgressBar1.Value = 90
        End If
        If DaLiPostojiTabela("KasaRacun") Then

            ' Razno still holds the row count of the last statement executed, shown with the
            ' current time as a progress note.
            ListBox1.Items.Add("KasaRacun" & Now & Razno)
            ListBox1.Refresh()

            ProgressBar1.Value = 40
            ' Format collapses all receipts of one day into one row per company and object, and
            ' DatumKnjizenja stores that text as its date. DateValue drops the time part, so
            ' receipts later on the cutoff day still qualify. LAST depends on row order within the
            ' group. Grouping by the constant 60 does not split groups.
            vstrSQLSel = "INSERT INTO  RobKepuK(Firma, Magacin, DatumKnjizenja, BrojDokumenta, Opis, SifKomitenta, Vp, BrojDokumentaI, Razduzenje, DatumS, NazivTabele)" & _
                          "SELECT Firma, Objekat, Format([DatumRacuna],""mm/dd/yy""),  LAST(BrojRacuna), 'Gotovina', 0, 60, MAX(BrojFiskalnogIsecka), sum(Cena), LAST(DatumRacuna), LAST('KasaRacun')" & _
                          "FROM KasaRacun  WHERE Firma = " & vlngSIFRA_FIRME & " AND BrojStavke = 2003 AND Konto <> '2020' AND DateValue(DatumRacuna) <=#" & DatKal1 & "# " & _
                          " GROUP BY Firma, Objekat,  60,  Format([DatumRacuna],""mm/dd/yy"") "

            ' Cash-register rows with BrojStavke 2003 and a Konto other than '2020' become one
            ' 'Gotovina' row per company, object and day, with Vp fixed at 60 and SifKomitenta at
            ' 0.
            mySelectComand.CommandText = vstrSQLSel
            mySelectComand.Connection = cnADONet1
            Razno = mySelectComand.ExecuteNonQuery

            ' Same shape for BrojStavke 2002, labelled 'Kartica'.
            vstrSQLSel = "INSERT INTO  RobKepuK(Firma, Magacin, DatumKnjizenja, BrojDokumenta, Opis, SifKomitenta, Vp, BrojDokumentaI, Razduzenje, DatumS, NazivTabele)" & _
                          "SELECT Firma, Objekat, Format([DatumRacuna],""mm/dd/yy""),  LAST(BrojRacuna), 'Kartica', 0, 60, MAX(BrojFiskalnogIsecka), sum(Cena), LAST(DatumRacuna), LAST('KasaRacun')  " & _
                          "FROM KasaRacun  WHERE Firma = " & vlngSIFRA_FIRME & " AND BrojStavke = 2002  AND Konto <> '2020'   AND DateValue(DatumRacuna) <=#" & DatKal1 & "#" & _
                          " GROUP BY Firma, Objekat,  60,  Format([DatumRacuna],""mm/dd/yy"")"

            mySelectComand.CommandText = vstrSQLSel
            mySelectComand.Connection = cnADONet1
            Razno = mySelectComand.ExecuteNonQuery

            ' Same shape for BrojStavke 2001, labelled 'Cek'.
            vstrSQLSel = "INSERT INTO  RobKepuK(Firma, Magacin, DatumKnjizenja, BrojDokumenta, Opis, SifKomitenta, Vp, BrojDokumentaI, Razduzenje, DatumS, NazivTabele)" & _
                          "SELECT Firma, Objekat, Format([DatumRacuna],""mm/dd/yy""),  LAST(BrojRacuna), 'Cek', 0, 60, MAX(BrojFiskalnogIsecka), sum(Cena), LAST(DatumRacuna), LAST('KasaRacun') " & _
                          "FROM KasaRacun  WHERE Firma = " & vlngSIFRA_FIRME & " AND BrojStavke = 2001 AND Konto <> '2020' AND DateValue(DatumRacuna) <=#" & DatKal1 & "# " & _
                          " GROUP BY Firma, Objekat,  60,  Format([DatumRacuna],""mm/dd/yy"") "

            mySelectComand.CommandText = vstrSQLSel
            mySelectComand.Connection = cnADONet1
            Razno = mySelectComand.ExecuteNonQuery
            ' Item lines (BrojStavke below 1000) on Konto '2020' are also grouped by BrojFakture,
            ' so each invoice gets its own row per day, with Vp 70 and the largest SifraKomitenta.
            ' No Konto is inserted here.
            vstrSQLSel = "INSERT INTO  RobKepuK(Firma, Magacin, DatumKnjizenja, BrojDokumenta, Opis, SifKomitenta, Vp, BrojDokumentaI, Razduzenje, DatumS, NazivTabele)" & _
                          "SELECT Firma, Objekat, Format([DatumRacuna],""mm/dd/yy""),  BrojFakture, 'Racun', MAX(SifraKomitenta), 70, MAX(BrojFiskalnogIsecka), sum(Vrednost), LAST(DatumRacuna), LAST('KasaRacun')" & _
                          "FROM KasaRacun  WHERE Firma = " & vlngSIFRA_FIRME & " AND BrojStavke < 1000  AND DateValue(DatumRacuna) <=#" & DatKal1 & "# " & _
                          " AND Konto = '2020' GROUP BY Firma, Objekat,  70,  Format([DatumRacuna],""mm/dd/yy""), BrojFakture "
            mySelectComand.CommandText = vstrSQLSel
            mySelectComand.Connection = cnADONet1
            Razno = mySelectComand.ExecuteNonQuery
            ' Sales whose IdikatorProdaje starts with '612' are inserted twice: negated here with
            ' no Konto, then positive below under Konto '6122'. E.g. 50 of such sales gives -50
            ' under the warehouse account filled in at the end and +50 under 6122, netting to zero
            ' for the day.
            vstrSQLSel = "INSERT INTO  RobKepuK(Firma, Magacin, DatumKnjizenja, BrojDokumenta, Opis, SifKomitenta, Vp, BrojDokumentaI, Razduzenje, DatumS, NazivTabele)" & _
                          "SELECT Firma, Objekat, Format([DatumRacuna],""mm/dd/yy""),  LAST(BrojRacuna), 'Usluga storno', 0, 60, MAX(BrojFiskalnogIsecka), sum(Vrednost * -1), LAST(DatumRacuna), LAST('KasaRacun') " & _
                          " FROM KasaRacun  WHERE Firma = " & vlngSIFRA_FIRME & " AND BrojStavke < 1000  AND MID(IdikatorProdaje,1,3) = '612'   AND DateValue(DatumRacuna) <=#" & DatKal1 & "#" & _
                          " GROUP BY Firma, Objekat,  60,  Format([DatumRacuna],""mm/dd/yy"")"
            mySelectComand.CommandText = vstrSQLSel
            mySelectComand.Connection = cnADONet1
            Razno = mySelectComand.ExecuteNonQuery

            vstrSQLSel = "INSERT INTO  RobKepuK(Firma, Magacin, DatumKnjizenja, BrojDokumenta, Opis, SifKomitenta, Vp, BrojDokumentaI, Razduzenje, DatumS, NazivTabele, Konto)" & _
                          "SELECT Firma, Objekat, Format([DatumRacuna],""mm/dd/yy""),  LAST(BrojRacuna), 'Usluga iz robe ', 0, 60, MAX(BrojFiskalnogIsecka), sum(Vrednost), LAST(DatumRacuna), LAST('KasaRacun'), '6122' " & _
                          " FROM KasaRacun  WHERE Firma = " & vlngSIFRA_FIRME & " AND BrojStavke < 1000  AND MID(IdikatorProdaje,1,3) = '612'   AND DateValue(DatumRacuna) <=#" & DatKal1 & "#" & _
                          " GROUP BY Firma, Objekat,  60,  Format([DatumRacuna],""mm/dd/yy""), '6122'"
            mySelectComand.CommandText = vstrSQLSel
            mySelectComand.Connection = cnADONet1
            Razno = mySelectComand.ExecuteNonQuery
        End If

        ' The stored procedures run after all inserts and receive P1 and P2 positionally.
        ' CommandType is reset to Text after each call so the next text statement is not sent as a
        ' procedure name.
        mySelectComand.CommandText = "RobKepuPazarGotovina"
        mySelectComand.CommandType = CommandType.StoredProcedure
        mySelectComand.Connection = cnADONet1
        Razno = mySelectComand.ExecuteNonQuery
        mySelectComand.CommandType = CommandType.Text


        ProgressBar1.Value = 90
        mySelectComand.CommandText = "RobKepuPazarCek"
        mySelectComand.CommandType = CommandType.StoredProcedure
        mySelectComand.Connection = cnADONet1
        Razno = mySelectComand.ExecuteNonQuery
        mySelectComand.CommandType = CommandType.Text

        ProgressBar1.Value = 90
        mySelectComand.CommandText = "RobKepuPazarKartica"
        mySelectComand.CommandType = CommandType.StoredProcedure
        mySelectComand.Connection = cnADONet1
        Razno = mySelectComand.ExecuteNonQuery
        mySelectComand.CommandType = CommandType.Text

        ProgressBar1.Value = 90
        mySelectComand.CommandText = "RobKepuPazarRacun"
        mySelectComand.CommandType = CommandType.StoredProcedure
        mySelectComand.Connection = cnADONet1
        Razno = mySelectComand.ExecuteNonQuery
        mySelectComand.CommandType = CommandType.Text

        ProgressBar1.Value = 90
        mySelectComand.CommandText = "RobKepuPazarUplataNaTR"
        mySelectComand.CommandType = CommandType.StoredProcedure
        mySelectComand.Connection = cnADONet1
        Razno = mySelectComand.ExecuteNonQuery
        mySelectComand.CommandType = CommandType.Text

        ' KRAJ DNEVNI IZVESTAJ PRODAVNICE
        Dim daddimp3 As New OleDbParameter
        ' P3 is appended only after the daily procedures, so the RobKepuKir procedures get three
        ' arguments while the RobKepuPazar ones got two; adding it earlier would change what those
        ' receive.
        daddimp3.ParameterName = "P3"
        daddimp3.OleDbType = OleDbType.Integer
        daddimp3.Size = 4
        daddimp3.Value = PDV
        mySelectComand.Parameters.Add(daddimp3)
        mySelectComand.CommandText = "RobKepuKir"
        mySelectComand.CommandType = CommandType.StoredProcedure
        mySelectComand.Connection = cnADONet1
        Razno = mySelectComand.ExecuteNonQuery

        mySelectComand.CommandText = "RobKepuKirIzvoz"
        mySelectComand.CommandType = CommandType.StoredProcedure
        mySelectComand.Connection = cnADONet1
        Razno = mySelectComand.ExecuteNonQuery

        mySelectComand.CommandText = "RobKepuKirMp"
        mySelectComand.CommandType = CommandType.StoredProcedure
        mySelectComand.Connection = cnADONet1
        Razno = mySelectComand.ExecuteNonQuery
        ' Back to Text for the remaining inserts; the three parameters stay attached to the
        ' command.
        mySelectComand.CommandType = CommandType.Text

        ProgressBar1.Value = 90
        ListBox1.Items.Add("Promene KPR " & Now & Razno)
        ListBox1.Refresh()

        ProgressBar1.Value = 95

        ' Rac becomes Magacin and DatumS becomes DatumKnjizenja, and Razduzenje is the sum of six
        ' columns. Rows whose sum is 0 are skipped; in Access a Null in any of the six makes the
        ' sum Null, so those rows fail the test as well. No Konto is set, leaving it to the final
        ' update.
        vstrSQLSel = "INSERT INTO RobKepuK(Firma, Magacin, DatumKnjizenja, Opis, Razduzenje) SELECT Firma, Rac AS Magacin, DatumS AS DatumKnjizenja, Opis, (PriPDV18 + PriPDV8 + PriBezPDV + UslSaPDV + UslBezPDV + OstaliPri) AS Razduzenje " & _
                          "FROM RobKnjigaPR  WHERE Firma = " & vlngSIFRA_FIRME & " AND DatumS <=#" & DatKal1 & "# AND (PriPDV18 + PriPDV8 + PriBezPDV + UslSaPDV + UslBezPDV + OstaliPri) <>0"
        mySelectComand.CommandText = vstrSQLSel
        mySelectComand.Connection = cnADONet1
        Razno = mySelectComand.ExecuteNonQuery
        ListBox1.Items.Add("RobKepuP")
        ' Rows are copied as they are with Vp 0 and the literal 'RobKepuP' as NazivTabele. The
        ' source NazivTabele column is stored in Konto, and the date filter uses DatumKnjizenja.
        vstrSQLSel = "INSERT INTO RobKepuK(Firma, Magacin, DatumKnjizenja, BrojDokumenta, Opis, SifKomitenta, Vp, BrojDokumentaI, Zaduzenje, Razduzenje, DatumUplate, Uplata, NazivTabele,  Konto) " & _
                     "SELECT Firma, Magacin, DatumKnjizenja, BrojDokumenta, Opis, SifKomitenta, 0, BrojDokumentaI, Zaduzenje, Razduzenje, DatumUplate, Uplata, 'RobKepuP', NazivTabele FROM RobKepuP  WHERE Firma = " & vlngSIFRA_FIRME & " AND DatumKnjizenja <=#" & DatKal1 & "# "
        mySelectComand.CommandText = vstrSQLSel
        mySelectComand.Connection = cnADONet1
        Razno = mySelectComand.ExecuteNonQuery
        ProgressBar1.Value = 100
        ListBox1.Items.Add("Popuni Konto gde ga nema")
        ' Runs last so it sees every Null Konto left by the inserts above. It matches on both
        ' Firma and Magacin = Sifra and is not limited to vlngSIFRA_FIRME; rows with no matching
        ' MatRac keep a Null Konto.
        vstrSQLSel = "UPDATE RobKepuK INNER JOIN MatRac ON (RobKepuK.Magacin = MatRac.Sifra) AND (RobKepuK.Firma = MatRac.Firma) SET RobKepuK.Konto = MatRac.VRac " & _
                     "WHERE  RobKepuK.Konto is Null;"
        mySelectComand.CommandText = vstrSQLSel
        mySelectComand.Connection = cnADONet1
        Razno = mySelectComand.ExecuteNonQuery
        Me.UseWaitCursor = False
        ' Completion is shown only through the title and PictureBox1; no message is raised.
        Me.Text = "OBRADA JE ZAVRSENA!"
        PictureBox1.Visible = True
    End Sub
    Private Sub ResizeMinMax(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' Called on every resize, including minimize and maximize.
        MinMaxForma(Me)
    End Sub

End Class
