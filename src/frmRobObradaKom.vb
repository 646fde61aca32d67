Option Strict Off
Imports System.Data.SqlClient

Public Class frmRobObradaKom
    Dim gSQL As String
    ''' <summary>
    ''' Holds the cutoff date as text in month/day/year order, built from T2, T1 and T3, and placed
    ''' between # marks in the SQL date filters below.
    ''' </summary>
    Dim DatKal1 As String
    Dim mytable As New DataTable, mytable1 As New DataTable
    Dim i As Integer, x As Boolean = True
    Dim FirmaP, MagacinP, KontoP, SifArtiklaP As Integer
    Dim CenaP As Decimal
    Dim strSQL1 As String, Red1 As DataRow
    Dim DatVelikoP As Date
    Dim MarzaVelikoP As Decimal
    Dim DatumSP As Date
    Dim vstrSQLSel As String

    ''' <summary>
    ''' Sets the default cutoff to day 31, month 12 of vlngGODINA, so DatKal1 starts as "12/31/"
    ''' followed by that year.
    ''' </summary>
    Private Sub frmRobObradaKom_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        vintIndexTB = T1 : NazivForme = Me
        T1.Text = 31
        T2.Text = 12
        T3.Text = vlngGODINA

        DatKal1 = T2.Text & "/" & T1.Text & "/" & T3.Text
    End Sub

    ''' <summary>
    ''' Each time the form is activated, T1 gets focus and T1_Enter is called directly, so its text
    ''' is selected and highlighted at once.
    ''' </summary>
    Private Sub frmRobObradaKom_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        T1.Focus()
        Call T1_Enter(T1, e)
    End Sub

    ''' <summary>
    ''' Enter moves focus T1 to T2 to T3 to cmdObradi, but only when the current box passes its
    ''' check; otherwise focus stays where it is.
    ''' </summary>
    Private Sub T1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles T3.KeyDown, T1.KeyDown, T2.KeyDown
        StojiNaTB = CType(sender, System.Windows.Forms.TextBox)
        ImePolja = StojiNaTB.Name

        Select Case e.KeyCode
            Case Keys.Enter
                Select Case ImePolja
                    Case "T1"
                        ' Val returns 0 for empty or non-numeric text, so such input fails the 1
                        ' to 31 range just like an out-of-range day.
                        If Val(StojiNaTB.Text) < 1 Or Val(StojiNaTB.Text) > 31 Then Exit Sub
                        T2.Focus()
                    Case "T2"
                        If Val(StojiNaTB.Text) < 1 Or Val(StojiNaTB.Text) > 12 Then Exit Sub
                        T3.Focus()
                    Case "T3"
                        ' The date is checked only as a whole: day 31 with month 2 passes both
                        ' single-field checks, but "2/31/year" fails IsDate.
                        DatKal1 = T2.Text & "/" & T1.Text & "/" & T3.Text
                        If Not IsDate(DatKal1) Then Exit Sub
                        ' A cutoff later than today keeps focus on T3.
                        If (DateValue(DatKal1) > Today()) Then Exit Sub
                        cmdObradi.Focus()

                End Select
        End Select
    End Sub

    ''' <summary>
    ''' Selects the whole text and marks the focused box yellow, so typing replaces the old value.
    ''' </summary>
    Private Sub T1_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles T3.Enter, T1.Enter, T2.Enter
        StojiNaTB = CType(sender, System.Windows.Forms.TextBox)
        StojiNaTB.Select(0, Len(StojiNaTB.Text))
        StojiNaTB.BackColor = System.Drawing.Color.Yellow
        StojiNaTB.Focus()
    End Sub

    ''' <summary>
    ''' Resets the colour and records the box just left in vintIndexTB.
    ''' </summary>
    Private Sub T1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles T3.Leave, T1.Leave, T2.Leave
        StojiNaTB.BackColor = System.Drawing.Color.White
        vintIndexTB = StojiNaTB
    End Sub

    Private Sub cmdKraj_Click(ByVal Sender As Object, ByVal e As System.EventArgs) Handles cmdKraj.Click
        Me.Close()
    End Sub

    Private Sub frmRobObradaKom_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Call CloseMinForma(Me)
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Rebuilds the card and balance tables for the current firm: both are cleared, the card is
    ''' filled with entries up to the cutoff, and then totals and average price are written to
    ''' RobStanjeKom.
    ''' </summary>
    Private Sub cmdObradi_Click(ByVal Sender As Object, ByVal e As System.EventArgs) Handles cmdObradi.Click
        'OBRADA KOMISIONOG MATERIJALA MP

        DatKal1 = T2.Text & "/" & T1.Text & "/" & T3.Text
        ' Only the date form is checked here, so unlike Enter in T3, a future cutoff is still
        ' accepted.
        If Not IsDate(DatKal1) Then T1.Focus() : Exit Sub

        ' Both buttons stay disabled while the statements run; afterwards only cmdKraj is enabled
        ' again, so processing runs once per form opening.
        cmdObradi.Enabled = False
        cmdKraj.Enabled = False

        ListBox1.Items.Add("BrisKart " & Now())
        ListBox1.Refresh()
        ' Both tables are emptied for the firm before inserting, so running again rebuilds the
        ' data instead of adding to it.
        gSQL = "DELETE * FROM RobKarticaKom WHERE Firma = " & vlngSIFRA_FIRME
        mySelectComand.CommandText = gSQL
        mySelectComand.Connection = cnADONet1
        Razno = mySelectComand.ExecuteNonQuery
        ListBox1.Items.Add("BrisSta " & Now() & Razno)
        ListBox1.Refresh()
        gSQL = "DELETE * FROM RobStanjeKom WHERE Firma = " & vlngSIFRA_FIRME
        mySelectComand.CommandText = gSQL
        mySelectComand.Connection = cnADONet1
        Razno = mySelectComand.ExecuteNonQuery
        ListBox1.Items.Add("BrisPom " & Now() & Razno)
        ListBox1.Refresh()
        ' Razno still holds the row count of the previous delete when this line is logged.
        ListBox1.Items.Add("RobKalMKom " & Now() & Razno)
        ListBox1.Refresh()
        ProgressBar1.Value = 10
        '' za Cene za direktni materijal
        vstrSQLSel = "INSERT INTO RobKarticaKom(Firma, Magacin, Konto, SifArtikla, DatDokumenta, Vd, Nalog, Vp, " & _
            "SifKomitenta,BrojDokumenta, Ulaz, Cena, Duguje, Marza, MarzaIznos, Sifarnik, DatumS, NazivTabele) SELECT Firma, " & _
            "Magacin, Konto, SifArtikla, DatDokumenta, Vd, Nalog, Vp, SifKomitenta," & _
            "  BrojDokumenta, Kolicina, VpCena, VpVrednost, Marza, MarzaIznos, Sifarnik, DatumS, NazivTabele FROM RobKalMKom " & _
            " WHERE Firma = " & vlngSIFRA_FIRME & " AND DatDokumenta <=#" & DatKal1 & "# AND AvansnaS = 0 "
        ' Entries from RobKalMKom up to the cutoff with AvansnaS = 0 go in as Ulaz, taking
        ' Kolicina, VpCena and VpVrednost as quantity, Cena and Duguje.
        mySelectComand.CommandText = vstrSQLSel
        mySelectComand.Connection = cnADONet1
        Razno = mySelectComand.ExecuteNonQuery
        ListBox1.Items.Add("RobPazar " & Now() & Razno)
        ListBox1.Refresh()
        ProgressBar1.Value = 10
        '' za Potrazuje materijal
        vstrSQLSel = "INSERT INTO RobKarticaKom(Firma, Magacin, Konto, SifArtikla, DatDokumenta, Vd, Nalog, Vp, " & _
            "SifKomitenta, BrojDokumenta, Izlaz, Cena, Potrazuje, Sifarnik, DatumS) SELECT Firma, " & _
            "Magacin, Konto, SifArtikla, DatDokumenta, Vd, Nalog, Vp, SifKomitenta, BrojDokumenta, Kolicina, " & _
            "Cena, Iznos, Sifarnik, DatumS FROM RobPazar " & _
            " WHERE Firma = " & vlngSIFRA_FIRME & " AND DatDokumenta <=#" & DatKal1 & "# AND SifKomitenta > 0 "
        ' Entries from RobPazar up to the cutoff with SifKomitenta > 0 go in as Izlaz, taking
        ' Kolicina, Cena and Iznos as quantity, Cena and Potrazuje.
        mySelectComand.CommandText = vstrSQLSel
        mySelectComand.Connection = cnADONet1
        Razno = mySelectComand.ExecuteNonQuery
        '' za Stanje
        vstrSQLSel = "INSERT INTO RobStanjeKom(Firma, Magacin, Konto, SifKomitenta, SifArtikla, " & _
            " Ulaz, Izlaz, " & _
            " Dug, Pot, Sifarnik, Od, Do) SELECT " & _
            "Firma, Magacin, Konto, SifKomitenta, SifArtikla, sum(Ulaz) AS U, sum(Izlaz) AS I, " & _
            " sum(Duguje) AS D, sum(Potrazuje) AS P, " & _
            "Sifarnik, Od, Do FROM RobKarticaKom WHERE Firma = " & vlngSIFRA_FIRME & " GROUP BY " & _
            " Firma, Magacin, Konto, SifKomitenta, SifArtikla, Sifarnik, Od, Do"
        ' Sums the card per Firma, Magacin, Konto, SifKomitenta, SifArtikla, Sifarnik, Od and Do,
        ' giving one balance row for each such group.
        mySelectComand.CommandText = vstrSQLSel
        mySelectComand.Connection = cnADONet1
        Razno = mySelectComand.ExecuteNonQuery
        '' Upisi Prosecnu cenu ovde ................
        ProgressBar1.Value = 100

        ' Gives the average price of the remaining stock; for example, Ulaz 10, Izlaz 4, Dug 1000
        ' and Pot 400 give 600 / 6 = 100. Rows with zero or negative stock are skipped, so the
        ' division never has a zero divisor.
        vstrSQLSel = "UPDATE RobStanjeKom SET RobStanjeKom.NabCena = (RobStanjeKom.Dug - RobStanjeKom.Pot) / (RobStanjeKom.Ulaz - RobStanjeKom.Izlaz)" & _
            " WHERE RobStanjeKom.Ulaz - RobStanjeKom.Izlaz > 0"
        mySelectComand.CommandText = vstrSQLSel
        mySelectComand.Connection = cnADONet1
        Razno = mySelectComand.ExecuteNonQuery

        ' Sets Do to the cutoff date on every balance row of the firm.
        vstrSQLSel = "UPDATE RobStanjeKom SET RobStanjeKom.Do = #" & DatKal1 & "# WHERE RobStanjeKom.Firma = " & vlngSIFRA_FIRME
        mySelectComand.CommandText = vstrSQLSel
        mySelectComand.Connection = cnADONet1
        Razno = mySelectComand.ExecuteNonQuery

        'Obradi Robni promet 
        Me.Text = "OBRADA JE ZAVRSENA!"
        ListBox1.Items.Add("*** KRAJ ***")
        ListBox1.Refresh()
        cmdKraj.Enabled = True
        PictureBox1.Visible = True
    End Sub

    ''' <summary>
    ''' Any resize is passed to MinMaxForma.
    ''' </summary>
    Private Sub ResizeMinMax(ByVal Sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        Call MinMaxForma(Me)
    End Sub

End Class
