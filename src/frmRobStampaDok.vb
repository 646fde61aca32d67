' Shows a chosen range of documents from the table named in vTabelaP as Crystal Reports in the
' embedded viewer. On load the range boxes T1 and T2 get either the lowest and highest document
' numbers found in that table or the single number in ZadatBroj. cmdPrikazi_Click builds the
' record selection formula in strUslov from those boxes, then picks a report class by vTabelaP,
' DugmeUGridu and TipFakture. It hands that class to Stampa or StampaSpec, which set parameters,
' connection and formula before display. The shared reportG always holds the report on screen and
' is disposed when the next one replaces it or the form closes.
Imports System.Windows.Forms
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Data

Public Class frmRobStampaDok
    ''' <summary>
    ''' Receives the one-row MIN/MAX result read on load; red1 holds that row.
    ''' </summary>
    Dim myTable1 As New DataTable
    Dim red1 As DataRow
    Dim myTable30 As New DataTable
    Dim red30 As DataRow
    Dim BrojRedova As Integer
    ''' <summary>
    ''' Sent as the Proba1 parameter by Stampa, and only for the RobFak, RobFakUsluga, RobFakKO and
    ''' RobFakOBRACUN layouts.
    ''' </summary>
    Dim Kurs As Double
    Private Sub frmRobStampaDok_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' Reset on every activation, so the shared NazivForme points at whichever of these forms
        ' was activated last, not only the one opened last.
        NazivForme = Me
    End Sub
    Private Sub frmRobStampaDok_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        NazivForme = Me
        ' Each opening starts with the exchange rate 0, so invoice layouts receive 0 as Proba1
        ' unless a rate is entered with F4; the rate then holds while the form is open.
        Kurs = 0

        ' The same label is reused with different text depending on the table being printed; for
        ' other tables it keeps its designer text.
        If vTabelaP = "RobPopis" Then Label3.Text = "% razlike u ceni"
        If vTabelaP = "RobFak" Or vTabelaP = "RobFakKO" Or vTabelaP = "RobFakOBRACUN" Then Label3.Text = "F4 = Unesi srednji kurs"
        ' Default range query uses the BrojDokumenta column filtered by firm and warehouse. For
        ' example, if documents 5 to 42 exist for that firm and warehouse, T1 becomes 5 and T2
        ' becomes 42.
        strSQL = "SELECT MIN(BrojDokumenta) AS [NajmanjaSifra], MAX(BrojDokumenta) AS [NajvecaSifra] FROM " & vTabelaP & " WHERE Firma = " & vlngSIFRA_FIRME & " And Magacin = " & vlngSIFRA_RAC
        ' For TipK 2 or 3 the numbering column is Nalog and only the firm filter applies, with no
        ' warehouse condition.
        If TipK = 2 Or TipK = 3 Then 'za GkNalog nalog GkAnalitika
            strSQL = "SELECT MIN(Nalog) AS [NajmanjaSifra], MAX(Nalog) AS [NajvecaSifra] FROM " & vTabelaP & " WHERE Firma = " & vlngSIFRA_FIRME
        End If
        ' When StampaIzGrida is false no query is run and both boxes get ZadatBroj, so the range
        ' covers exactly that one document.
        If StampaIzGrida Then
            CitajTabelu(myTable1, strSQL, " ")
            ' CitajTabelu is followed by reads of the shared BrojRedovaW and RedW, which are taken
            ' as the row count and first row of the result.
            BrojRedova = BrojRedovaW
            red1 = RedW
            ' MIN and MAX over no matching rows still return one row, with NULL in both columns.
            ' That case disables printing and moves focus to the close button, and T1 and T2 are
            ' left unfilled.
            If IsDBNull(red1("NajvecaSifra")) Then
                cmdPrikazi.Enabled = False
                cmdKraj.Focus()
                Exit Sub
            End If
            cmdPrikazi.Enabled = True

            T1.Text = red1("NajmanjaSifra")
            T2.Text = red1("NajvecaSifra")
        Else
            T1.Text = ZadatBroj
            T2.Text = ZadatBroj
        End If
    End Sub
    ''' <summary>
    ''' One handler serves T1, T2 and T3. StojiNaTB and ImePolja record which box raised the key, so
    ''' the Escape branch can act on it.
    ''' </summary>
    Private Sub T1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles T1.KeyDown, T2.KeyDown, T3.KeyDown
        StojiNaTB = sender
        ImePolja = StojiNaTB.Name
        Select Case e.KeyCode
            Case Keys.Enter
                Select Case ImePolja
                    Case "T7" : cmdPrikazi.Focus()
                    Case Else
                End Select
            Case Keys.F4
                ' InputBox returns a string, which is converted to Double on assignment. An empty
                ' or non-numeric answer, including Cancel, leaves the rate as it was.
                Dim Odgovor As String = InputBox("Unesite kurs")
                ' Assigning the string converts it to Double. For example, typing 117.5 sets Kurs
                ' to 117.5 for every later print from this form.
                If IsNumeric(Odgovor) Then Kurs = Odgovor
            ' Escape in the first box closes the form. Exit Sub stops work on the closed form.
            ' From any other box Nazad is called with the current box.
            Case Keys.Escape
                Select Case ImePolja
                    Case "T1"
                        Me.Close()
                        Exit Sub
                    Case Else
                        Nazad(StojiNaTB)
                End Select
        End Select
    End Sub
    Private Sub cmdPrikazi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrikazi.Click
        ' Builds a Crystal record selection formula in {Table.Field} syntax. Val reads the leading
        ' number and turns non-numeric text into 0. Example: table RobFak, firm 1, warehouse 3, T1
        ' "5", T2 "42" gives {RobFak.Firma}=1 and {RobFak.Magacin}=3 and {RobFak.BrojDokumenta}>=5
        ' and {RobFak.BrojDokumenta}<=42.
        strUslov = "{" & vTabelaP & ".Firma}=" & vlngSIFRA_FIRME & " and {" & vTabelaP & ".Magacin}=" & vlngSIFRA_RAC & " and {" & vTabelaP & ".BrojDokumenta}>=" & Val(T1.Text) & " and {" & vTabelaP & ".BrojDokumenta}<=" & Val(T2.Text)
        ' For TipK 2 or 3 the formula above is fully replaced by one on the Nalog fields. When Vd
        ' is 99999 no Vd condition is added. Otherwise the Vd value is matched exactly.
        If TipK = 2 Or TipK = 3 Then
            If Vd = 99999 Then
                strUslov = "{Nalog.Firma}=" & vlngSIFRA_FIRME & " and {Nalog.Nalog}>=" & Val(T1.Text) & " and {Nalog.Nalog}<=" & Val(T2.Text)
                ' GkAnalitika filters on its own fields instead of those of the Nalog table.
                If vTabelaP = "GkAnalitika" Then
                    strUslov = "{GkAnalitika.Firma}=" & vlngSIFRA_FIRME & " and {GkAnalitika.Nalog}>=" & Val(T1.Text) & " and {GkAnalitika.Nalog}<=" & Val(T2.Text)
                End If
            Else
                strUslov = "{Nalog.Firma}=" & vlngSIFRA_FIRME & " and {Nalog.Vd}=" & Vd & " and {Nalog.Nalog}>=" & Val(T1.Text) & " and {Nalog.Nalog}<=" & Val(T2.Text)
                If vTabelaP = "GkAnalitika" Then
                    strUslov = "{GkAnalitika.Firma}=" & vlngSIFRA_FIRME & " and {GkAnalitika.Vd}=" & Vd & " and {GkAnalitika.Nalog}>=" & Val(T1.Text) & " and {GkAnalitika.Nalog}<=" & Val(T2.Text)
                End If
            End If
        End If

        ' Each table name is tested in its own If rather than an ElseIf chain, so every block
        ' below is checked in turn. A block with DugmeUGridu true sends its main layout to Stampa;
        ' otherwise a separate layout goes to StampaSpec.
        If vTabelaP = "RobFak" Then
            If DugmeUGridu Then
                ' TipFakture picks the invoice layout. Any value not listed, such as 0 or 3, falls
                ' through to the plain rptRobFak.
                Select Case TipFakture
                    Case 1
                        Dim report1 As New rptRobFak1
                        Stampa(report1)
                    Case 2
                        Dim report1 As New rptRobFak2
                        Stampa(report1)
                    Case 101
                        Dim report1 As New rptRobFak101
                        Stampa(report1)
                    Case 102
                        Dim report1 As New rptRobFak102
                        Stampa(report1)
                    Case 103
                        Dim report1 As New rptRobFak103
                        Stampa(report1)
                    Case 104
                        Dim report1 As New rptRobFak104
                        Stampa(report1)
                    Case 105
                        Dim report1 As New rptRobFak105
                        Stampa(report1)
                    Case 200
                        Dim report1 As New rptRobFak200
                        Stampa(report1)
                    Case 300
                        Dim report1 As New rptRobFak300
                        Stampa(report1)
                    Case 900
                        Dim report1 As New rptRobFak900
                        Stampa(report1)
                    Case 901
                        Dim report1 As New rptRobFak901
                        Stampa(report1)
                    Case Else
                        Dim report1 As New rptRobFak
                        Stampa(report1)
                End Select
            Else
                Dim r As New rptRobFakSpec
                StampaSpec(r)
            End If
        End If
        ' For RobFakIzvoz1Z only 104 has its own layout. When DugmeUGridu is false nothing is
        ' assigned, and the viewer keeps whatever it showed before.
        If vTabelaP = "RobFakIzvoz1Z" Then
            If DugmeUGridu Then
                Select Case TipFakture
                    Case 104
                        Dim report1 As New rptRobFakInos104
                        Stampa(report1)
                    Case Else
                        Dim report1 As New rptRobFakInos
                        Stampa(report1)
                End Select
            Else
            End If
        End If
        If vTabelaP = "RobFakKO" Then
            If DugmeUGridu Then
                Dim report1 As New rptRobFakKO
                Stampa(report1)
            Else
                Dim r As New rptRobFakKOSpec
                StampaSpec(r)
            End If
        End If
        If vTabelaP = "RobFakOBRACUN" Then
            If DugmeUGridu Then
                Dim report1 As New rptRobFakOBRACUN
                Stampa(report1)
            Else
                Dim r As New rptRobFakOBRACUNSpec
                StampaSpec(r)
            End If
        End If
        If vTabelaP = "RobFakOBRACUN" Then
            If DugmeUGridu Then
                Dim report1 As New rptRobFakOBRACUN
                Stampa(report1)
            Else
                Dim r As New rptRobFakOBRACUNSpec
                StampaSpec(r)
            End If
        End If
        If vTabelaP = "RobFakKredit" Then
            If DugmeUGridu Then
                Dim report1 As New rptRobFakKredit
                Stampa(report1)
            Else
                Dim r As New rptRobFakKreditSpec
                StampaSpec(r)
            End If
        End If
        If vTabelaP = "RobMedj" Then
            If DugmeUGridu Then
                Dim report1 As New rptRobMedj
                Stampa(report1)
            Else
                Dim r As New rptRobMedj33
                StampaSpec(r)
            End If
        End If
        If vTabelaP = "RobIRac" Then
            If DugmeUGridu Then
                Dim report1 As New rptRobIRac
                Stampa(report1)
            Else
                Dim r As New rptRobIRacSpec
                StampaSpec(r)
            End If
        End If

        If vTabelaP = "RobKalM" Then
            If DugmeUGridu Then
                Dim report1 As New rptRobKalM
                Stampa(report1)
            Else
                Dim r As New rptRobKalMSpec
                StampaSpec(r)
            End If
        End If

        If vTabelaP = "RobKalMKom" Then
            If DugmeUGridu Then
                Dim report1 As New rptRobKalMKom
                Stampa(report1)
            Else
                Dim r As New rptRobKalmKomSpec
                StampaSpec(r)
            End If
        End If

        If vTabelaP = "RobKalV" Then
            If DugmeUGridu Then
                Dim report1 As New rptRobKalV2
                Stampa(report1)
            Else
                Dim r As New rptRobKalVSpec
                StampaSpec(r)
            End If
        End If

        If vTabelaP = "GkNalog" Then
            If DugmeUGridu Then
                Dim report1 As New rptGkNalog
                Stampa(report1)
            Else
                Dim r As New rptGkNalog33
                StampaSpec(r)
            End If
        End If

        If vTabelaP = "RobPrijemnice" Then
            If DugmeUGridu Then
                Dim report1 As New rptRobPrijemnice
                Stampa(report1)
            Else
                Dim r As New rptRobPrijemniceSpec
                StampaSpec(r)
            End If
        End If

        If vTabelaP = "RobTros" Then
            If DugmeUGridu Then
                Dim report1 As New rptRobTros
                Stampa(report1)
            Else
                Dim r As New rptRobTrosSpec
                StampaSpec(r)
            End If
        End If

        If vTabelaP = "RobOst" Then
            If DugmeUGridu Then
                Dim report1 As New rptRobOstalo
                Stampa(report1)
            Else
                Dim r As New rptRobOstSpec
                StampaSpec(r)
            End If
        End If

        If vTabelaP = "RobOtp" Then
            If DugmeUGridu Then
                Dim report1 As New rptRobOtp
                Stampa(report1)
            Else
                Dim r As New rptRobOtpSpec
                StampaSpec(r)
            End If
        End If

        If vTabelaP = "RobOstM" Then
            If DugmeUGridu Then
                Dim report1 As New rptRobOstaloM
                Stampa(report1)
            Else
                Dim r As New rptRobOstaloMSpec
                StampaSpec(r)
            End If
        End If

        If vTabelaP = "RobTrebovanja" Then
            If DugmeUGridu Then
                Dim report1 As New rptRobTrebovanja
                Stampa(report1)
            Else
                Dim r As New rptRobTrebovanjaSpec
                StampaSpec(r)
            End If
        End If

        If vTabelaP = "RobNive" Then
            If DugmeUGridu Then
                Dim report1 As New rptRobNive
                Stampa(report1)
            Else
                Dim r As New rptRobNiveSpec
                StampaSpec(r)
            End If
        End If
        If vTabelaP = "RobNiveM" Then
            If DugmeUGridu Then
                Dim report1 As New rptRobNiveM
                Stampa(report1)
            Else
                Dim r As New rptRobNiveMSpec
                StampaSpec(r)
            End If
        End If

        ' GkAnalitika, RobLDPU, RobPopisKon and RobFakNeKupac have no layout for the DugmeUGridu
        ' false case, so clicking there changes nothing on screen.
        If vTabelaP = "GkAnalitika" Then
            If DugmeUGridu Then
                Dim report1 As New rptFaAnalitika
                Stampa(report1)
            Else

            End If
        End If

        ' TipFakture 1 and any unlisted value both give rptRobAvans; only 2 selects the second
        ' layout.
        If vTabelaP = "RobAvans" Then
            If DugmeUGridu Then
                Select Case TipFakture
                    Case 1
                        Dim report1 As New rptRobAvans
                        Stampa(report1)
                    Case 2
                        Dim report1 As New rptRobAvans2
                        Stampa(report1)
                    Case Else
                        Dim report1 As New rptRobAvans
                        Stampa(report1)
                End Select
            Else
                Dim r As New rptRobAvansSpec
                StampaSpec(r)
            End If
        End If

        If vTabelaP = "RobAvansUsluga" Then
            If DugmeUGridu Then
                Dim report1 As New rptRobAvansUsluga
                Stampa(report1)
            Else
                Dim r As New rptRobAvansUslugaSpec

                StampaSpec(r)
            End If
        End If

        ' Same selection pattern as the invoices. Layout 104 is used only when TipFakture is
        ' exactly 104.
        If vTabelaP = "RobPredRac" Then
            If DugmeUGridu Then
                Select Case TipFakture
                    Case 1
                        Dim report1 As New rptRobPredRac
                        Stampa(report1)
                    Case 2
                        Dim report1 As New rptRobPredRac2
                        Stampa(report1)
                    Case 104
                        Dim report1 As New rptRobPredRac104
                        Stampa(report1)
                    Case Else
                        Dim report1 As New rptRobPredRac
                        Stampa(report1)
                End Select
            Else
                Dim r As New rptRobPredRacSpec
                StampaSpec(r)
            End If
        End If

        If vTabelaP = "RobFakUsluga" Then
            If DugmeUGridu Then
                Dim report1 As New rptRobFakUsluga
                Stampa(report1)
            Else
                Dim r As New rptRobFakUslugaSpec
                StampaSpec(r)
            End If
        End If

        If vTabelaP = "RobLDPU" Then
            If DugmeUGridu Then
                Dim report1 As New rptRobLDPU
                Stampa(report1)
            Else

            End If
        End If
        If vTabelaP = "RobIZP" Then
            If DugmeUGridu Then
                Dim report1 As New rptRobIZP
                Stampa(report1)
            Else
                Dim r As New rptRobIZPSpec
                StampaSpec(r)
            End If
        End If
        If vTabelaP = "RobPazar" Then
            If DugmeUGridu Then
                Dim report1 As New rptRobPazar
                Stampa(report1)
            Else
                Dim r As New rptRobPazarSpec
                StampaSpec(r)
            End If
        End If
        If vTabelaP = "RobPazarProd" Then
            If DugmeUGridu Then
                Dim report1 As New rptRobPazarProd
                Stampa(report1)
            Else
                Dim r As New rptRobPazarProdSpec
                StampaSpec(r)
            End If
        End If
        If vTabelaP = "RobPopis" Then
            If DugmeUGridu Then
                ' The MP value of vRacInd1 selects the rptRobPopisMal layout for this inventory
                ' table.
                If vRacInd1 = "MP" Then
                    Dim report1 As New rptRobPopisMal
                    Stampa(report1)
                Else
                    Dim report1 As New rptRobPopis
                    Stampa(report1)
                End If
            Else
                ' Unlike most tables, this second layout goes through Stampa rather than
                ' StampaSpec. It therefore always receives the Proba parameter from T3.
                Dim r As New rptRobPopisPraz
                Stampa(r)
            End If
        End If

        If vTabelaP = "RobPopisKon" Then
            If DugmeUGridu Then
                Dim report1 As New rptRobPopisKon
                Stampa(report1)
            Else
            End If
        End If

        ' This report is set up inline instead of through Stampa. It gets no Proba parameter, and
        ' the group tree setting is left as it was. The previous reportG is still disposed first,
        ' as in the helpers.
        If vTabelaP = "RobRadniNalog" Then
            If DugmeUGridu Then
                Dim report1 As New rptRobRadniNalog
                If reportG IsNot Nothing Then reportG.Dispose()
                reportG = report1
                ' The connection is set before the selection formula here, the reverse of the
                ' order used in Stampa.
                report1.DataSourceConnections.Item(0).SetConnection(putD, putD, False)
                report1.RecordSelectionFormula = strUslov
                CrystalReportViewer1.ReportSource = report1
            Else

            End If
        End If

        If vTabelaP = "MagPri" Then
            If DugmeUGridu Then
                Dim report1 As New rptMagPri
                Stampa(report1)
            Else
                Dim r As New rptMagPrijemniceSpec
                StampaSpec(r)
            End If
        End If
        If vTabelaP = "MagOtp" Then
            If DugmeUGridu Then
                Dim report1 As New rptMagOtp
                Stampa(report1)
            Else
                Dim r As New rptMagOtpSpec
                StampaSpec(r)
            End If
        End If
        If vTabelaP = "MagOst" Then
            If DugmeUGridu Then
                Dim report1 As New rptMagOst
                Stampa(report1)
            Else
                Dim r As New rptMagOstSpec
                StampaSpec(r)
            End If
        End If

        ' The same rptRobKirFak class is used for both branches; the difference is that StampaSpec
        ' does not set Proba1.
        If vTabelaP = "RobKirFak" Then
            If DugmeUGridu Then
                Dim report1 As New rptRobKirFak
                Stampa(report1)
            Else
                Dim r As New rptRobKirFak
                StampaSpec(r)
            End If
        End If
        If vTabelaP = "RobFakNeKupac" Then
            If DugmeUGridu Then
                Dim report1 As New rptRobFakNeKupac
                Stampa(report1)
            Else
            End If
        End If
    End Sub

    ''' <summary>
    ''' Displays a main layout. It disposes the report currently in reportG before taking ownership
    ''' of the new one, so only one report object stays alive. It sets Proba from T3, and for four
    ''' invoice tables also sets Proba1 from Kurs. Then it applies strUslov and the connection, and
    ''' shows the result.
    ''' </summary>
    Private Sub Stampa(ByVal report1 As CrystalDecisions.CrystalReports.Engine.ReportDocument)
        If reportG IsNot Nothing Then reportG.Dispose()
        reportG = report1
        Dim objParameters As New CrystalDecisions.Shared.ParameterValues
        Dim ParameterDiscreteValue1, ParameterDiscreteValue2 As CrystalDecisions.Shared.ParameterDiscreteValue
        ParameterDiscreteValue1 = New CrystalDecisions.Shared.ParameterDiscreteValue()
        ' T3 is passed as text exactly as typed, including an empty string.
        ParameterDiscreteValue1.Value = CType(T3.Text.ToString, String)
        objParameters.Add(ParameterDiscreteValue1)
        report1.SetParameterValue("Proba", objParameters)

        'dodato 14.05.08 zbog valute u cur-a
        If vTabelaP = "RobFak" Or vTabelaP = "RobFakUsluga" Or vTabelaP = "RobFakKO" Or vTabelaP = "RobFakOBRACUN" Then
            Dim objParameters1 As New CrystalDecisions.Shared.ParameterValues
            ParameterDiscreteValue2 = New CrystalDecisions.Shared.ParameterDiscreteValue()
            ParameterDiscreteValue2.Value = CType(Kurs, Double)
            objParameters1.Add(ParameterDiscreteValue2)
            report1.SetParameterValue("Proba1", objParameters1)
        End If
        '****************
        report1.RecordSelectionFormula = strUslov
        ' Only the first data source connection is set. putD is passed as both server and database
        ' name, and integrated security is turned off.
        report1.DataSourceConnections.Item(0).SetConnection(putD, putD, False)

        ' Hides the group tree panel before the report is attached.
        CrystalReportViewer1.DisplayGroupTree = False
        CrystalReportViewer1.ReportSource = report1
        CrystalReportViewer1.Show()
    End Sub
    ''' <summary>
    ''' Displays the alternative layouts. It follows the same dispose-and-replace step on reportG as
    ''' Stampa, but never sets Proba1. It skips Proba for GkNalog, whose layout here is
    ''' rptGkNalog33.
    ''' </summary>
    Private Sub StampaSpec(ByVal report1 As CrystalDecisions.CrystalReports.Engine.ReportDocument)
        If reportG IsNot Nothing Then reportG.Dispose()
        reportG = report1
        If vTabelaP <> "GkNalog" Then
            Dim objParameters As New CrystalDecisions.Shared.ParameterValues
            Dim ParameterDiscreteValue As CrystalDecisions.Shared.ParameterDiscreteValue
            ParameterDiscreteValue = New CrystalDecisions.Shared.ParameterDiscreteValue()
            ParameterDiscreteValue.Value = CType(T3.Text.ToString, String)
            objParameters.Add(ParameterDiscreteValue)
            report1.SetParameterValue("Proba", objParameters)
        End If
        ' Here the connection comes before the selection formula. strUslov is whatever
        ' cmdPrikazi_Click built just before the call.
        report1.DataSourceConnections.Item(0).SetConnection(putD, putD, False)
        report1.RecordSelectionFormula = strUslov
        CrystalReportViewer1.DisplayGroupTree = False
        CrystalReportViewer1.ReportSource = report1
        CrystalReportViewer1.Show()
    End Sub
    Private Sub cmdKraj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdKraj.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Releases the last shown report, then calls CloseMinForma for this form and disposes the form
    ''' itself.
    ''' </summary>
    Private Sub frmRobStampaDok_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        reportG.Dispose()
        CloseMinForma(Me)
        Me.Dispose()
    End Sub
    ''' <summary>
    ''' Runs on every size change, passing the form to MinMaxForma each time.
    ''' </summary>
    Private Sub ResizeMinMax(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        MinMaxForma(Me)
    End Sub

End Class
