''' <summary>
''' Shows, deletes or moves back to GKNalog the GkKartica rows of one document, picked by the
''' current firm, Vd from T1 and Nalog from T2. Display builds a Crystal report filtered on those
''' three values. Delete removes the rows. Return copies them through the GKNalogPom staging table
''' into GKNalog, then removes them from GkKartica. Both changes use the shared command and
''' connection and then disable all three buttons.
''' </summary>
Public Class frmGkNalogBrisanje
    Private Sub frmGkNalogBrisanje_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' cmdPrikazi builds its selection formula from this table name, so the report only shows
        ' rows still in GkKartica.
        vTabelaP = "GkKartica"
    End Sub

    Private Sub cmdPrikazi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrikazi.Click
        ' The previous report is disposed before it is replaced, so repeated clicks keep only one
        ' report alive.
        If reportG IsNot Nothing Then reportG.Dispose()
        reportG = New rptGkNalogDnev
        reportG.DataSourceConnections(0).SetConnection(putD, putD, False)
        ' For firm 5, T1 "3" and T2 "12" this gives {GkKartica.Firma}=5 and {GkKartica.Vd}=3 and
        ' {GkKartica.Nalog}=12. Val reads non-numeric text as 0.
        strUslov = "{" & vTabelaP & ".Firma}=" & vlngSIFRA_FIRME & " and {" & vTabelaP & ".Vd}=" & Val(Me.T1.Text) & " and {" & vTabelaP & ".Nalog}=" & Val(Me.T2.Text)
        reportG.RecordSelectionFormula = strUslov
        CrystalReportViewer1.DisplayGroupTree = False
        CrystalReportViewer1.ReportSource = reportG
    End Sub
    Private Sub cmdSetup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        CommonDialog1Print.ShowDialog()
    End Sub
    Private Sub cmdKraj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdKraj.Click
        Me.Close()
    End Sub

    Private Sub frmGkNalogBrisanje_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        reportG.Dispose()
        CloseMinForma(Me)
        Me.Dispose()
    End Sub

    Private Sub cmdBrisi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBrisi.Click
        Dim vsQuestion As MsgBoxResult
        vsQuestion = MsgBox("Da li ste sigurni ?", MsgBoxStyle.YesNo Or MsgBoxStyle.Exclamation Or MsgBoxStyle.DefaultButton2, "Brisanje firme")
        ' Only No cancels. The dialog offers just Yes and No, so any other answer goes ahead.
        If vsQuestion = MsgBoxResult.No Then
        Else
            strSQL = "DELETE * FROM GkKartica WHERE Firma =" & vlngSIFRA_FIRME & " AND Vd=" & Val(Me.T1.Text) & " AND Nalog =" & Val(Me.T2.Text) & ""
            mySelectComand.CommandText = strSQL
            mySelectComand.Connection = cnADONet1
            Razno = mySelectComand.ExecuteNonQuery
            ' The document's rows are gone, so the buttons are turned off to stop a second run on
            ' the same numbers.
            cmdBrisi.Enabled = False
            cmdPrikazi.Enabled = False
            cmdVrati.Enabled = False
        End If
    End Sub

    Private Sub cmdVrati_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdVrati.Click
        Dim vsQuestion As MsgBoxResult
        vsQuestion = MsgBox("Da li ste sigurni ?", MsgBoxStyle.YesNo Or MsgBoxStyle.Exclamation Or MsgBoxStyle.DefaultButton2, "Vracanje firme")
        If vsQuestion = MsgBoxResult.No Then
        Else
            ' The staging table is emptied first so that only this document's rows are carried
            ' into GKNalog.
            strSQL = "DELETE * FROM GKNalogPom "
            mySelectComand.CommandText = strSQL
            mySelectComand.Connection = cnADONet1
            Razno = mySelectComand.ExecuteNonQuery

            ' ORDER BY RB inserts the lines into staging in their original order.
            strSQL = "INSERT INTO GKNalogPom  SELECT Firma, Vd, Nalog, Konto, Pkonto, Opis, DatumNal, Dug, Pot , SifAnal, DatumDok, BrDok, ProtuStav, DatumVal, SifVal, ValDug, ValPot, Kurs, Indikator, Datum, Korisnik " & _
                     "FROM GKKartica WHERE Firma =" & vlngSIFRA_FIRME & " AND Vd=" & Val(Me.T1.Text) & " AND Nalog =" & Val(Me.T2.Text) & " ORDER BY RB"
            mySelectComand.CommandText = strSQL
            mySelectComand.Connection = cnADONet1
            Razno = mySelectComand.ExecuteNonQuery

            ' RB in GKNalog is taken from the staging table's BROJ column, not from the old RB.
            strSQL = "INSERT INTO GKNalog SELECT Firma, Vd, Nalog, BROJ AS RB, Konto, Pkonto, Opis, DatumNal, Dug, Pot , SifAnal, DatumDok, BrDok, ProtuStav, DatumVal, SifVal, ValDug, ValPot, Kurs, Indikator, Datum, Korisnik " & _
                "FROM GKNalogPom "
            mySelectComand.CommandText = strSQL
            mySelectComand.Connection = cnADONet1
            Razno = mySelectComand.ExecuteNonQuery

            ' This delete runs only after both inserts, so rows leave GkKartica once they have
            ' been copied to GKNalog.
            strSQL = "DELETE * FROM GkKartica WHERE Firma =" & vlngSIFRA_FIRME & " AND Vd=" & Val(Me.T1.Text) & " AND Nalog =" & Val(Me.T2.Text) & ""
            mySelectComand.CommandText = strSQL
            mySelectComand.Connection = cnADONet1
            Razno = mySelectComand.ExecuteNonQuery
            cmdVrati.Enabled = False
            cmdPrikazi.Enabled = False
            cmdBrisi.Enabled = False
        End If
    End Sub
    Private Sub ResizeMinMax(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        MinMaxForma(Me)
    End Sub

End Class
