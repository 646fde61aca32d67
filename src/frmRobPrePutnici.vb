' Builds a sales summary for the current firm over a typed date range and shows it as a Crystal
' report. The click handler checks the six date boxes and deletes this firm's rows in
' RobRealizacija. It then refills the table by grouping document lines from RobFak, RobFakKO or
' both, as chosen by CheckBox1 and CheckBox2. It stamps the range onto those rows and opens one of
' two reports filtered to the firm, picked by TipK. All SQL runs through the shared mySelectComand
' on cnADONet1, so its command text and parameters are rewritten before each call.
Imports System.Data.DataTable
Imports System.Data.SqlClient
Imports CrystalDecisions.Shared

Public Class frmRobPrePutnici
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' DatKal1 and DatKal2 hold the range start and end as month/day/two-digit-year strings; the
    ''' click handler builds them and splices them into every date literal it sends.
    ''' </summary>
    Private Selektovano, DatKal1, DatKal2 As String
    Dim vstrSQLSel As String
    Dim gSQL As String

    Private Sub frmRobPrePutnici_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' When TipK is 2, GroupBox2 is hidden; the summary report shown later in that case
        ' receives no Proba parameters.
        If TipK = 2 Then
            GroupBox2.Visible = False

        End If
        ' The defaults run from 1 January of the current year to today, with two-digit years, so
        ' in 2025 both T3 and T6 hold 25.
        T1.Text = 1
        T2.Text = 1
        T3.Text = Now.Year - 2000
        T4.Text = Now.Day
        T5.Text = Now.Month
        T6.Text = Now.Year - 2000

    End Sub


    Private Sub cmdPrikazi_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdPrikazi.Click
        ' The button is disabled while the queries and report run, and it is re-enabled on each
        ' early exit and at the end of the handler.
        cmdPrikazi.Enabled = False
        cmdKraj.Focus()
        ' The boxes are read month first: T2 is the month and T1 the day, giving 1/1/25 for the
        ' defaults. The #...# literals below receive the dates in this order.
        DatKal1 = T2.Text & "/" & T1.Text & "/" & T3.Text
        DatKal2 = T5.Text & "/" & T4.Text & "/" & T6.Text

        If Not IsDate(DatKal1) Or Not IsDate(DatKal2) Then
            MsgBox("Nije dobar format datuma", , "Obavestenje")
            cmdPrikazi.Enabled = True
            Exit Sub
        End If

        ' Only the end date is compared with today.
        If DateValue(DatKal2) > Today Then
            MsgBox("Ne moze unapred", , "Obavestenje")
            cmdPrikazi.Enabled = True
            Exit Sub
        End If

        ' The firm's earlier rows are removed first, so each run rebuilds RobRealizacija for this
        ' firm. If neither CheckBox1 nor CheckBox2 is checked, nothing is inserted and the report
        ' gets no rows.
        gSQL = "DELETE * FROM RobRealizacija WHERE Firma = " & vlngSIFRA_FIRME
        mySelectComand.CommandText = gSQL
        mySelectComand.Connection = cnADONet1
        Razno = mySelectComand.ExecuteNonQuery

        If CheckBox1.Checked = True And CheckBox2.Checked = False Then

            ' Columns are paired by position, so the BrutoVrednost sum goes into VpVrednostSaPDV
            ' and the ZavisniTrosakIznos sum into Rabat2Iznos, while TipK and Rezerva1-3 get 0.
            ' Each row totals one firm, customer, account and article inside the inclusive range.
            vstrSQLSel = "INSERT INTO RobRealizacija(Firma, SifKomitenta, Konto, SifArtikla, Kolicina, " & _
            "VPVrednost, VpVrednostSaPDV, RabatIznos, Rabat2Iznos, TipK, Rezerva1, Rezerva2, " & _
            "Rezerva3 ) SELECT RobFak.Firma, RobFak.SifKomitenta, RobFak.Konto, RobFak.SifArtikla, " & _
            "Sum(RobFak.Kolicina) AS SumOfKolicina, " & _
            "Sum(RobFak.VPVrednost) AS SumOfVPVrednost, " & _
            "Sum(RobFak.BrutoVrednost) AS SumOfBrutoVrednost, " & _
            "Sum(RobFak.RabatIznos) AS SumOfRabatIznos, " & _
            "Sum(RobFak.ZavisniTrosakIznos) AS SumOfZavisniTrosakIznos, " & _
            "0 AS Expr3, 0 AS Expr4, 0 AS Expr5, 0 AS Expr6 " & _
            "FROM RobFak WHERE RobFak.Firma = " & vlngSIFRA_FIRME & " And RobFak.DatDokumenta >= #" & DatKal1 & "# And " & _
            "RobFak.DatDokumenta <= #" & DatKal2 & "# " & _
            " GROUP BY " & _
            "RobFak.Firma, RobFak.SifKomitenta, RobFak.Konto, RobFak.SifArtikla"

            mySelectComand.CommandText = vstrSQLSel
            mySelectComand.Connection = cnADONet1
            Razno = mySelectComand.ExecuteNonQuery
        End If

        If CheckBox2.Checked = True And CheckBox1.Checked = False Then

            ' This uses the same grouping and the same column pairing as the RobFak insert, but
            ' reads from RobFakKO.
            vstrSQLSel = "INSERT INTO RobRealizacija(Firma, SifKomitenta, Konto, SifArtikla, Kolicina, " & _
            "VPVrednost, VpVrednostSaPDV, RabatIznos, Rabat2Iznos, TipK, Rezerva1, Rezerva2, " & _
            "Rezerva3 ) SELECT RobFakKO.Firma, RobFakKO.SifKomitenta, RobFakKO.Konto, RobFakKO.SifArtikla, Sum(RobFakKO.Kolicina) " & _
            "AS SumOfKolicina, " & _
            "Sum(RobFakKO.VPVrednost) AS SumOfVPVrednost, " & _
            "Sum(RobFakKO.BrutoVrednost) AS SumOfBrutoVrednost, " & _
            "Sum(RobFakKO.RabatIznos) AS SumOfRabatIznos, " & _
            "Sum(RobFakKO.ZavisniTrosakIznos) AS SumOfZavisniTrosakIznos, " & _
            "0 AS Expr3, 0 AS Expr4, 0 AS Expr5, 0 AS Expr6 " & _
            "FROM RobFakKO  WHERE ((RobFakKO.Firma) = " & vlngSIFRA_FIRME & " And ((RobFakKO.DatDokumenta) >= #" & DatKal1 & "# And " & _
            "(RobFakKO.DatDokumenta) <= #" & DatKal2 & "#))  GROUP BY RobFakKO.Firma, RobFakKO.SifKomitenta, RobFakKO.Konto, " & _
            "RobFakKO.SifArtikla"

            mySelectComand.CommandText = vstrSQLSel
            mySelectComand.Connection = cnADONet1
            Razno = mySelectComand.ExecuteNonQuery

        End If


        ' Both sources are merged in three steps. First the RobFak totals are inserted. Then
        ' RobFakKO quantities are added to keys already present. Finally, RobFakKO groups whose
        ' key is still missing are inserted.
        If CheckBox2.Checked = True And CheckBox1.Checked = True Then
            vstrSQLSel = "INSERT INTO RobRealizacija(Firma, SifKomitenta, Konto, SifArtikla, Kolicina, " & _
            "VPVrednost, VpVrednostSaPDV, RabatIznos, Rabat2Iznos, TipK, Rezerva1, Rezerva2, " & _
            "Rezerva3 ) SELECT RobFak.Firma, RobFak.SifKomitenta, RobFak.Konto, RobFak.SifArtikla, " & _
            "Sum(RobFak.Kolicina) AS SumOfKolicina, " & _
            "Sum(RobFak.VPVrednost) AS SumOfVPVrednost, " & _
            "Sum(RobFak.BrutoVrednost) AS SumOfBrutoVrednost, " & _
            "Sum(RobFak.RabatIznos) AS SumOfRabatIznos, " & _
            "Sum(RobFak.ZavisniTrosakIznos) AS SumOfZavisniTrosakIznos, " & _
            "0 AS Expr3, 0 AS Expr4, 0 AS Expr5, 0 AS Expr6 " & _
            "FROM RobFak WHERE RobFak.Firma = " & vlngSIFRA_FIRME & " And RobFak.DatDokumenta >= #" & DatKal1 & "# And " & _
            "RobFak.DatDokumenta <= #" & DatKal2 & "# " & _
            " GROUP BY " & _
            "RobFak.Firma, RobFak.SifKomitenta, RobFak.Konto, RobFak.SifArtikla"

            mySelectComand.CommandText = vstrSQLSel
            mySelectComand.Connection = cnADONet1
            Razno = mySelectComand.ExecuteNonQuery

            ' Only Kolicina is merged here, so the value columns on matched rows keep their RobFak
            ' totals. This step must run before the next insert; otherwise the rows that insert
            ' adds would match here and receive their RobFakKO quantity a second time.
            vstrSQLSel = "UPDATE RobRealizacija INNER JOIN RobFakKO ON (RobRealizacija.Firma = RobFakKO.Firma) AND " & _
            "(RobRealizacija.SifKomitenta = RobFakKO.SifKomitenta) AND (RobRealizacija.Konto = RobFakKO.Konto) AND " & _
            "(RobRealizacija.SifArtikla = RobFakKO.SifArtikla) SET RobRealizacija.Kolicina = [RobRealizacija].[Kolicina]+[robfakko].[Kolicina] " & _
            "WHERE RobFakKO.DatDokumenta>= #" & DatKal1 & "# And " & _
            "RobFakKO.DatDokumenta <=#" & DatKal2 & "# AND RobFakKO.Firma =" & vlngSIFRA_FIRME & ""
            mySelectComand.CommandText = vstrSQLSel
            mySelectComand.Connection = cnADONet1
            Razno = mySelectComand.ExecuteNonQuery

            ' The RIGHT JOIN together with RobRealizacija.Firma Is Null keeps only RobFakKO lines
            ' whose key has no row yet, for example an article that appears only in RobFakKO. TipK
            ' and the Rezerva columns are not listed, so these rows get the table defaults for
            ' them.
            vstrSQLSel = "INSERT INTO RobRealizacija ( Firma, SifKomitenta, Konto, SifArtikla, Kolicina, VPVrednost, " & _
            "VpVrednostSaPDV, RabatIznos, Rabat2Iznos ) " & _
            "SELECT RobFakKO.Firma, RobFakKO.SifKomitenta, RobFakKO.Konto, RobFakKO.SifArtikla, " & _
            "Sum(RobFakKO.Kolicina) AS SumOfKolicina, " & _
            "Sum(RobFakKO.VPVrednost) AS SumOfVPVrednost, " & _
            "Sum(RobFakKO.BrutoVrednost) AS SumOfBrutoVrednost, " & _
            "Sum(RobFakKO.RabatIznos) AS SumOfRabatIznos, " & _
            "Sum(RobFakKO.ZavisniTrosakIznos) AS SumOfZavisniTrosakIznos " & _
            "FROM RobRealizacija RIGHT JOIN RobFakKO ON (RobRealizacija.SifArtikla = RobFakKO.SifArtikla) AND " & _
            "(RobRealizacija.Konto = RobFakKO.Konto) AND " & _
            "(RobRealizacija.SifKomitenta = RobFakKO.SifKomitenta) AND " & _
            "(RobRealizacija.Firma = RobFakKO.Firma) WHERE RobFakKO.Firma = " & vlngSIFRA_FIRME & " And " & _
            "RobRealizacija.Firma Is Null And " & _
            "RobFakKO.DatDokumenta >= #" & DatKal1 & "# And " & _
            "RobFakKO.DatDokumenta <= #" & DatKal2 & "# " & _
            "GROUP BY " & _
            "RobFakKO.Firma, RobFakKO.SifKomitenta, RobFakKO.Konto, RobFakKO.SifArtikla"
            mySelectComand.CommandText = vstrSQLSel
            mySelectComand.Connection = cnADONet1
            Razno = mySelectComand.ExecuteNonQuery

        End If

        ' Only this firm's rows get this date range.
        vstrSQLSel = "UPDATE RobRealizacija SET RobRealizacija.OdD = #" & DatKal1 & "#, RobRealizacija.DoD = #" & DatKal2 & "# WHERE RobRealizacija.Firma = ?"
        mySelectComand.CommandText = vstrSQLSel
        mySelectComand.Connection = cnADONet1
        ' Clearing before binding means the ? receives only the firm value. Clearing afterwards
        ' leaves the shared command without parameters for the queries that use it later.
        mySelectComand.Parameters.Clear()
        mySelectComand.Parameters.AddWithValue("?", vlngSIFRA_FIRME)
        Razno = mySelectComand.ExecuteNonQuery
        mySelectComand.Parameters.Clear()

        Dim tabelaKupac As New System.Data.DataTable
        CitajTabelu(tabelaKupac, "SELECT * FROM MatKonto where Sifra = '0'", " ")


        ' This Crystal selection formula limits either report to the firm whose rows were just
        ' rebuilt.
        strUslov = "{RobRealizacija.Firma}=" & vlngSIFRA_FIRME & ""
        If TipK = 1 Then

            Dim pv As New ParameterValues
            Dim pv1 As New ParameterValues
            Dim pv2 As New ParameterValues
            Dim pdv As New ParameterDiscreteValue
            Dim pdv1 As New ParameterDiscreteValue
            Dim pdv2 As New ParameterDiscreteValue
            Dim rptRobRealProdaje As New rptRobRealProdaje

            Dim i As Integer
            ' Each of CheckBox3, CheckBox4 and CheckBox5 becomes 1 when checked and 0 otherwise.
            ' They are passed in that order as the report parameters Proba, Proba1 and Proba2.
            If CheckBox3.Checked = True Then
                i = 1
            Else
                i = 0
            End If
            Dim j As Integer
            If CheckBox4.Checked = True Then
                j = 1
            Else
                j = 0
            End If

            Dim k As Integer
            If CheckBox5.Checked = True Then
                k = 1
            Else
                k = 0
            End If

            pdv.Value = i
            pv.Add(pdv)
            rptRobRealProdaje.SetParameterValue("Proba", pv)

            pdv1.Value = j
            pv1.Add(pdv1)
            rptRobRealProdaje.SetParameterValue("Proba1", pv1)

            pdv2.Value = k
            pv2.Add(pdv2)
            rptRobRealProdaje.SetParameterValue("Proba2", pv2)


            rptRobRealProdaje.DataSourceConnections.Item(0).SetConnection(putD, putD, False)
            rptRobRealProdaje.RecordSelectionFormula = strUslov

            frmStampa.CrystalReportViewer1.DisplayGroupTree = False

            frmStampa.CrystalReportViewer1.ReportSource = rptRobRealProdaje

            ' ShowDialog blocks until the viewer is closed, so the report is disposed only after
            ' the user has finished with it.
            frmStampa.ShowDialog()
            rptRobRealProdaje.Dispose()
        End If
        ' TipK 2 shows the summary report with the same firm filter and connection but without the
        ' checkbox parameters.
        If TipK = 2 Then

            Dim rptRobRealProdajeZbirno As New rptRobRealProdajeZbirno

            rptRobRealProdajeZbirno.DataSourceConnections.Item(0).SetConnection(putD, putD, False)
            rptRobRealProdajeZbirno.RecordSelectionFormula = strUslov

            frmStampa.CrystalReportViewer1.DisplayGroupTree = False
            frmStampa.CrystalReportViewer1.ReportSource = rptRobRealProdajeZbirno

            frmStampa.ShowDialog()
            rptRobRealProdajeZbirno.Dispose()

        End If
        cmdPrikazi.Enabled = True
    End Sub

    Private Sub cmdKraj_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdKraj.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' After the form has closed, it is passed to CloseMinForma and then disposed.
    ''' </summary>
    Private Sub frmRobPrePutnici_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        CloseMinForma(Me)
        Me.Dispose()

    End Sub

    ''' <summary>
    ''' Every resize of the form passes it to MinMaxForma.
    ''' </summary>
    Private Sub ResizeMinMax(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize

        Call MinMaxForma(Me)
    End Sub


End Class
