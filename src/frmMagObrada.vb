''' <summary>
''' Rebuilds MagKartica and MagStanje for the current firm from scratch, up to a date entered as
''' day, month and year. Enter moves through the three boxes in order. cmdObradi deletes the firm's
''' rows from both tables, copies the MagPri, MagOtp and MagOst rows dated up to DatKal1 into
''' MagKartica through Kartica, then sums them per warehouse, account, article and Sifarnik into
''' MagStanje. Izvrsi runs each statement on cnADONet1 with positional parameters. DatKal1 is shared
''' by the key handler and the run.
''' </summary>
Public Class frmMagObrada
    ''' <summary>
    ''' Month/day/year text from T2, T1 and T3; Izvrsi parses it with DateValue for the date
    ''' parameter.
    ''' </summary>
    Dim DatKal1 As String

    Private Sub frmMagObrada_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        vintIndexTB = T1 : NazivForme = Me
        ' Defaults to 31 December of vlngGODINA, giving "12/31/" followed by the year.
        T1.Text = 31
        T2.Text = 12
        T3.Text = vlngGODINA
        DatKal1 = T2.Text & "/" & T1.Text & "/" & T3.Text
    End Sub

    Private Sub frmMagObrada_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        T1.Focus()
        ' Every activation puts focus on the day with its text selected.
        Call T1_Enter(T1, e)
    End Sub

    Private Sub T1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles T3.KeyDown, T1.KeyDown, T2.KeyDown
        StojiNaTB = CType(sender, System.Windows.Forms.TextBox)
        ImePolja = StojiNaTB.Name
        Select Case e.KeyCode
            Case Keys.Enter
                Select Case ImePolja
                    Case "T1"
                        ' Day and month get range checks only; IsDate on the combined text at T3
                        ' refuses combinations such as 31 in April, and dates after today are
                        ' refused as well.
                        If Val(StojiNaTB.Text) < 1 Or Val(StojiNaTB.Text) > 31 Then Exit Sub
                        T2.Focus()
                    Case "T2"
                        If Val(StojiNaTB.Text) < 1 Or Val(StojiNaTB.Text) > 12 Then Exit Sub
                        T3.Focus()
                    Case "T3"
                        DatKal1 = T2.Text & "/" & T1.Text & "/" & T3.Text
                        If Not IsDate(DatKal1) Then Exit Sub
                        If (DateValue(DatKal1) > Today()) Then Exit Sub
                        cmdObradi.Focus()
                End Select
        End Select
    End Sub

    Private Sub T1_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles T3.Enter, T1.Enter, T2.Enter
        StojiNaTB = CType(sender, System.Windows.Forms.TextBox)
        StojiNaTB.Select(0, Len(StojiNaTB.Text))
        StojiNaTB.BackColor = System.Drawing.Color.Yellow
        StojiNaTB.Focus()
    End Sub

    Private Sub T1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles T3.Leave, T1.Leave, T2.Leave
        StojiNaTB.BackColor = System.Drawing.Color.White
        vintIndexTB = StojiNaTB
    End Sub

    Private Sub cmdKraj_Click(ByVal Sender As Object, ByVal e As System.EventArgs) Handles cmdKraj.Click
        Me.Close()
    End Sub

    Private Sub frmMagObrada_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Call CloseMinForma(Me)
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Magacinska kartica i stanje se prave iznova iz prijemnica (MagPri), otpremnica (MagOtp) i
    ''' ostalih promena (MagOst) do zadatog datuma, sa istim kolicinama i vrednostima koje ti
    ''' dokumenti upisuju u MagCene.
    ''' </summary>
    Private Sub cmdObradi_Click(ByVal Sender As Object, ByVal e As System.EventArgs) Handles cmdObradi.Click
        DatKal1 = T2.Text & "/" & T1.Text & "/" & T3.Text
        ' Only the form of the date is checked here; when it is not a date, focus returns to the
        ' day.
        If Not IsDate(DatKal1) Then T1.Focus() : Exit Sub
        cmdObradi.Enabled = False
        ' cmdKraj is enabled again at the end, but cmdObradi is not.
        cmdKraj.Enabled = False

        ' False means only the Firma parameter is bound.
        Izvrsi("DELETE FROM MagKartica WHERE Firma = ?", False)
        Izvrsi("DELETE FROM MagStanje WHERE Firma = ?", False)
        ProgressBar1.Value = 10
        ' Each call maps the source columns to Ulaz, Izlaz, Cena, Duguje and Potrazuje, with "0"
        ' for a side the table lacks; MagPri rows go in as entries with Kolicina and VPVrednost,
        ' MagOtp rows as exits.
        Kartica("MagPri", "Kolicina", "0", "VpCena", "VPVrednost", "0")
        ProgressBar1.Value = 40
        Kartica("MagOtp", "0", "Kolicina", "Cena", "0", "VPVrednost")
        ProgressBar1.Value = 60
        Kartica("MagOst", "Ulaz", "Izlaz", "Cena", "Dug", "Pot")
        ProgressBar1.Value = 80
        ' Each group keeps its latest document date as DatVeliko; Cena and NabCena start at 0.
        Izvrsi("INSERT INTO MagStanje (Firma, Magacin, Konto, SifArtikla, Sifarnik, DatVeliko, Ulaz, Izlaz, Dug, Pot, Cena, NabCena) " & _
            "SELECT Firma, Magacin, Konto, SifArtikla, Sifarnik, MAX(DatDokumenta), SUM(Ulaz), SUM(Izlaz), SUM(Duguje), SUM(Potrazuje), 0, 0 " & _
            "FROM MagKartica WHERE Firma = ? GROUP BY Firma, Magacin, Konto, SifArtikla, Sifarnik", False)
        ' Only a positive remaining quantity gets a price, which also avoids division by zero.
        ' Example: Ulaz 10, Izlaz 4, Dug 120, Pot 48 gives 72 / 6 = 12.
        Izvrsi("UPDATE MagStanje SET NabCena = (Dug - Pot) / (Ulaz - Izlaz), Cena = (Dug - Pot) / (Ulaz - Izlaz) " & _
            "WHERE Firma = ? AND Ulaz - Izlaz > 0", False)
        ProgressBar1.Value = 100
        Me.Text = "OBRADA JE ZAVRSENA!"
        ListBox1.Items.Add("*** KRAJ ***")
        ListBox1.Refresh()
        cmdKraj.Enabled = True
        PictureBox1.Visible = True
    End Sub

    Private Sub Kartica(ByVal Tabela As String, ByVal Ulaz As String, ByVal Izlaz As String, ByVal Cena As String, ByVal Duguje As String, ByVal Potrazuje As String)
        ' The column arguments are spliced into the SQL text, while Tabela also goes in as the
        ' first parameter for NazivTabele. Its placeholders come in the order table name, Firma,
        ' date, the same order in which Izvrsi binds them.
        Razno = Izvrsi("INSERT INTO MagKartica (Firma, Magacin, Konto, SifArtikla, DatDokumenta, Vd, Nalog, Vp, SifKomitenta, " & _
            "BrojDokumenta, Ulaz, Izlaz, Cena, Duguje, Potrazuje, Sifarnik, DatumS, NazivTabele) SELECT Firma, Magacin, Konto, " & _
            "SifArtikla, DatDokumenta, Vd, Nalog, Vp, SifKomitenta, BrojDokumenta, " & Ulaz & ", " & Izlaz & ", " & Cena & ", " & _
            Duguje & ", " & Potrazuje & ", Sifarnik, DatumS, ? FROM " & Tabela & " WHERE Firma = ? AND DatDokumenta <= ?", True, Tabela)
        ' Razno is the number of inserted rows, logged with the table and time.
        ListBox1.Items.Add(Tabela & " " & Now() & " " & Razno)
        ListBox1.Refresh()
    End Sub

    Private Function Izvrsi(ByVal Sql As String, ByVal SaDatumom As Boolean, Optional ByVal NazivTabele As String = "") As Integer
        ' OleDb binds "?" placeholders by position, so the order of AddWithValue must match their
        ' order in Sql; an empty NazivTabele adds no table parameter.
        Dim Komanda As New OleDb.OleDbCommand(Sql, cnADONet1)
        If NazivTabele <> "" Then Komanda.Parameters.AddWithValue("?", NazivTabele)
        Komanda.Parameters.AddWithValue("?", vlngSIFRA_FIRME)
        If SaDatumom Then Komanda.Parameters.AddWithValue("?", DateValue(DatKal1))
        Return Komanda.ExecuteNonQuery
    End Function

    Private Sub ResizeMinMax(ByVal Sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        Call MinMaxForma(Me)
    End Sub

End Class
