' Rebuilds the current firm's RobCene rows from RobStanje with a fixed sequence of SQL statements,
' all run through the shared mySelectComand on cnADONet1. The button handler first clears the
' quantity columns, then inserts missing keys, then copies quantities, prices, margins and dates,
' and finally accumulates RobPredRac quantities into Ztv. Each later step relies on the earlier
' ones, so the order of statements must be kept. The two check boxes decide whether existing
' prices are overwritten and which of them are.
Imports CrystalDecisions.CrystalReports.Engine
Public Class frmRobLagerRekonstrukcija
    Private Sub frmRobLagerRekonstrukcija_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
    Private Sub cmdObradi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdObradi.Click
        Dim mSQL As String
        Dim sTR As String
        Me.Cursor = Cursors.WaitCursor
        ' Zeroing Ztv here is what lets the last statement add RobPredRac quantities without
        ' doubling them when the procedure is run again.
        mSQL = "UPDATE RobCene SET Ulaz = 0, Izlaz = 0, Dug = 0, Pot = 0, Ztv = 0 WHERE RobCene.Firma = " & vlngSIFRA_FIRME
        mySelectComand.CommandText = mSQL
        mySelectComand.Connection = cnADONet1
        Razno = mySelectComand.ExecuteNonQuery
        ' Inserts only the RobStanje keys that have no RobCene row, which the LEFT JOIN with
        ' RobCene.Firma is Null detects. New rows take their price and date from RobStanje and get
        ' 'Nema' as Korisnik.
        mSQL = "INSERT INTO RobCene ( Firma, Magacin, Konto, SifArtikla, DatVeliko, CenaVeliko, " & _
               "Ulaz, Izlaz, Dug, Pot, Sifarnik, Korisnik )SELECT RobStanje.Firma, RobStanje.Magacin, RobStanje.Konto, RobStanje.SifArtikla, RobStanje.DatVeliko, " & _
               "RobStanje.Cena, RobStanje.Ulaz, RobStanje.Izlaz, RobStanje.Dug, RobStanje.Pot, RobStanje.Sifarnik, 'Nema'  FROM RobStanje " & _
               "LEFT JOIN RobCene ON (RobStanje.Firma=RobCene.Firma) AND (RobStanje.Magacin=RobCene.Magacin) AND (RobStanje.Konto=RobCene.Konto) AND (RobStanje.SifArtikla=RobCene.SifArtikla)" & _
               "WHERE RobCene.Firma is Null AND RobStanje.Firma = " & vlngSIFRA_FIRME
        mySelectComand.CommandText = mSQL
        mySelectComand.Connection = cnADONet1
        Razno = mySelectComand.ExecuteNonQuery
        ' Runs after the insert so that both old and new rows receive the stock quantities and
        ' NabCena.
        mSQL = "UPDATE RobCene inner JOIN RobStanje ON (RobCene.SifArtikla=RobStanje.SifArtikla) AND (RobCene.Konto=RobStanje.Konto) " & _
               "AND (RobCene.Magacin=RobStanje.Magacin) AND (RobCene.Firma=RobStanje.Firma) SET  RobCene.Ulaz = RobStanje.Ulaz, RobCene.Izlaz = RobStanje.Izlaz, " & _
               "RobCene.Dug = RobStanje.Dug, RobCene.Pot = RobStanje.Pot, RobCene.NabCena = RobStanje.NabCena WHERE RobStanje.Firma = " & vlngSIFRA_FIRME
        mySelectComand.CommandText = mSQL
        mySelectComand.Connection = cnADONet1
        Razno = mySelectComand.ExecuteNonQuery
        ' Fills price and date only where RobCene has no price yet (CenaVeliko = 0). Rows that
        ' already have a price keep it unless CheckBox1 is ticked.
        mSQL = "UPDATE RobCene inner JOIN RobStanje ON (RobCene.SifArtikla=RobStanje.SifArtikla) AND (RobCene.Konto=RobStanje.Konto) " & _
               "AND (RobCene.Magacin=RobStanje.Magacin) AND (RobCene.Firma=RobStanje.Firma) SET RobCene.CenaVeliko = RobStanje.Cena, " & _
               "RobCene.DatVeliko = RobStanje.DatVeliko WHERE RobStanje.Firma = " & vlngSIFRA_FIRME & _
               " AND RobCene.CenaVeliko = 0"
        mySelectComand.CommandText = mSQL
        mySelectComand.Connection = cnADONet1
        Razno = mySelectComand.ExecuteNonQuery
        ' CheckBox1 overwrites every price. With CheckBox2 unticked, RobStanje rows dated 1
        ' January of Godina are skipped, so those rows keep their existing price.
        If CheckBox1.Checked = True Then
            sTR = ""
            If CheckBox2.Checked = False Then
                sTR = " AND (RobStanje.DatVeliko) <> #01/01/" & Godina & "#"
            End If
            mSQL = "UPDATE RobCene inner JOIN RobStanje ON (RobCene.SifArtikla=RobStanje.SifArtikla) AND (RobCene.Konto=RobStanje.Konto) " & _
                   "AND (RobCene.Magacin=RobStanje.Magacin) AND (RobCene.Firma=RobStanje.Firma) SET RobCene.CenaVeliko = RobStanje.Cena, " & _
                   "RobCene.DatVeliko = RobStanje.DatVeliko WHERE RobStanje.Firma = " & vlngSIFRA_FIRME & sTR
            mySelectComand.CommandText = mSQL
            mySelectComand.Connection = cnADONet1
            Razno = mySelectComand.ExecuteNonQuery
        End If
        ' A zero margin in RobStanje never replaces an existing RobCene margin.
        mSQL = "UPDATE RobCene inner JOIN RobStanje ON (RobCene.SifArtikla=RobStanje.SifArtikla) AND (RobCene.Konto=RobStanje.Konto) " & _
               "AND (RobCene.Magacin=RobStanje.Magacin) AND (RobCene.Firma=RobStanje.Firma) SET RobCene.MarzaVeliko = RobStanje.MarzaVeliko WHERE RobStanje.Firma = " & vlngSIFRA_FIRME & _
               " AND RobStanje.MarzaVeliko <> 0"
        mySelectComand.CommandText = mSQL
        mySelectComand.Connection = cnADONet1
        Razno = mySelectComand.ExecuteNonQuery
        Dim datP As Date
        ' Null DatVeliko values get this fixed date. The string is converted using the current
        ' culture's date settings.
        datP = CDate("01/01/01")
        mSQL = "UPDATE RobCene SET RobCene.DatVeliko = #" & datP & "# WHERE RobCene.Firma = " & vlngSIFRA_FIRME & _
               " AND RobCene.DatVeliko is Null"
        mySelectComand.CommandText = mSQL
        mySelectComand.Connection = cnADONet1
        Razno = mySelectComand.ExecuteNonQuery
        ' Adds RobPredRac.Kolicina to Ztv for matching keys. Ztv starts from zero because of the
        ' first statement.
        mSQL = "UPDATE RobCene INNER JOIN RobPredRac ON (RobCene.Firma = RobPredRac.Firma) AND (RobCene.Magacin = RobPredRac.Magacin) " & _
                "AND (RobCene.Konto = RobPredRac.Konto) AND (RobCene.SifArtikla = RobPredRac.SifArtikla) SET RobCene.Ztv = RobCene.Ztv + " & _
                "RobPredRac.Kolicina WHERE  RobCene.Firma = " & vlngSIFRA_FIRME

        mySelectComand.CommandText = mSQL
        mySelectComand.Connection = cnADONet1
        Razno = mySelectComand.ExecuteNonQuery
        Me.Cursor = Cursors.Default
        ' Enabling cmdKraj and showing PictureBox1 only after the last statement marks the
        ' processing as finished.
        cmdKraj.Enabled = True
        PictureBox1.Visible = True
    End Sub
    Private Sub cmdKraj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdKraj.Click
        Me.Close()
    End Sub
    Private Sub frmRobLagerRekonstrukcija_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        CloseMinForma(Me)
        Me.Dispose()
    End Sub

    Private Sub ResizeMinMax(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        MinMaxForma(Me)
    End Sub
End Class
