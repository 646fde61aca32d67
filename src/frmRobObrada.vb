''' <summary>
''' Rebuilds the stock card table RobKartica and the stock balance table RobStanje for the current
''' company, from the document tables up to a cutoff date typed into three boxes as day, month and
''' year. Enter moves through the boxes after range checks, and then to the run button once the
''' assembled date is valid and not in the future. The run button clears both tables and copies each
''' document table into RobKartica through Kartica. It then totals RobKartica into RobStanje and
''' works out the average cost and the latest price. All SQL goes through Izvrsi, and the shared
''' field DatKal1 holds the month/day/year cutoff string that Izvrsi binds.
''' </summary>
Public Class frmRobObrada
    Dim DatKal1 As String

    Private Sub frmRobObrada_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Sets the default cutoff to 31 December of the year in vlngGODINA. DatKal1 is built month
        ' first, such as 12/31 followed by the year.
        vintIndexTB = T1 : NazivForme = Me
        T1.Text = 31
        T2.Text = 12
        T3.Text = vlngGODINA
        DatKal1 = T2.Text & "/" & T1.Text & "/" & T3.Text
    End Sub

    Private Sub frmRobObrada_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        T1.Focus()
        ' Calling T1_Enter directly highlights the day box and selects its text each time the form
        ' is activated.
        Call T1_Enter(T1, e)
    End Sub

    Private Sub T1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles T3.KeyDown, T1.KeyDown, T2.KeyDown
        ' StojiNaTB is a shared field, and T1_Leave reads it later to reset the colour.
        StojiNaTB = CType(sender, System.Windows.Forms.TextBox)
        ImePolja = StojiNaTB.Name
        Select Case e.KeyCode
            Case Keys.Enter
                Select Case ImePolja
                    Case "T1"
                        ' Val returns 0 for non-numeric text, so that case also fails the 1–31
                        ' check and focus stays on the day box.
                        If Val(StojiNaTB.Text) < 1 Or Val(StojiNaTB.Text) > 31 Then Exit Sub
                        T2.Focus()
                    Case "T2"
                        If Val(StojiNaTB.Text) < 1 Or Val(StojiNaTB.Text) > 12 Then Exit Sub
                        T3.Focus()
                    Case "T3"
                        ' IsDate catches combinations such as 31 in month 2 that pass the per-box
                        ' range checks. A future date also leaves focus on the year box.
                        DatKal1 = T2.Text & "/" & T1.Text & "/" & T3.Text
                        If Not IsDate(DatKal1) Then Exit Sub
                        If (DateValue(DatKal1) > Today()) Then Exit Sub
                        cmdObradi.Focus()
                End Select
        End Select
    End Sub

    Private Sub T1_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles T3.Enter, T1.Enter, T2.Enter
        StojiNaTB = CType(sender, System.Windows.Forms.TextBox)
        ' Selecting all the text means the next keystroke replaces the old value.
        StojiNaTB.Select(0, Len(StojiNaTB.Text))
        StojiNaTB.BackColor = System.Drawing.Color.Yellow
        StojiNaTB.Focus()
    End Sub

    Private Sub T1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles T3.Leave, T1.Leave, T2.Leave
        ' This depends on StojiNaTB still pointing at the box being left, as set by the Enter
        ' handler.
        StojiNaTB.BackColor = System.Drawing.Color.White
        vintIndexTB = StojiNaTB
    End Sub

    Private Sub cmdKraj_Click(ByVal Sender As Object, ByVal e As System.EventArgs) Handles cmdKraj.Click
        Me.Close()
    End Sub

    Private Sub frmRobObrada_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Call CloseMinForma(Me)
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Robna kartica i stanje se prave iznova iz robnih dokumenata do zadatog datuma, sa istim
    ''' kolicinama i vrednostima koje ti dokumenti upisuju u RobCene (avansne stavke ne menjaju lager).
    ''' </summary>
    Private Sub cmdObradi_Click(ByVal Sender As Object, ByVal e As System.EventArgs) Handles cmdObradi.Click
        ' FakPot is the credit expression for RobFak, RobFakKO and RobFakOBRACUN. When
        ' vNabavnaCena is set, outgoing value becomes quantity times purchase price instead of
        ' VpVrednost.
        Dim FakPot As String = "VpVrednost"
        ' Ista ties a RobKartica row K to the RobStanje row with the same company, warehouse,
        ' account and item. Cenovni keeps rows that set a price: a nonzero price, nothing outgoing
        ' and a non-negative incoming quantity, so price levelling rows with Ulaz 0 count.
        Const Ista As String = "K.Firma = RobStanje.Firma AND K.Magacin = RobStanje.Magacin AND K.Konto = RobStanje.Konto AND K.SifArtikla = RobStanje.SifArtikla"
        Const Cenovni As String = "K.Cena <> 0 AND K.Ulaz >= 0 AND K.Izlaz = 0"
        DatKal1 = T2.Text & "/" & T1.Text & "/" & T3.Text
        ' This checks only that the date is valid, because the button can be clicked without
        ' pressing Enter on the year box.
        If Not IsDate(DatKal1) Then T1.Focus() : Exit Sub
        ' Only cmdKraj is enabled again at the end, so cmdObradi stays disabled after one run.
        cmdObradi.Enabled = False
        cmdKraj.Enabled = False
        If vNabavnaCena Then FakPot = "Kolicina * NabavnaCena"

        ' SaDatumom is False, so only the company is bound, and every row for the company is
        ' deleted, not only those up to the cutoff.
        Izvrsi("DELETE FROM RobKartica WHERE Firma = ?", False)
        Izvrsi("DELETE FROM RobStanje WHERE Firma = ?", False)
        ProgressBar1.Value = 10
        'ULAZ
        Kartica("RobKalV", "Magacin", "Konto", "SifKomitenta", "Kolicina", "0", "VpCena", "VpVrednost", "0", " AND AvansnaS = 0")
        Kartica("RobKalM", "Magacin", "Konto", "SifKomitenta", "Kolicina", "0", "VpCena", "VpVrednost", "0", " AND AvansnaS = 0")
        Kartica("RobPrijemnice", "Magacin", "Konto", "SifKomitenta", "Kolicina", "0", "VpCena", "VpVrednost", "0", " AND AvansnaS = 0")
        Kartica("RobIZP", "Magacin", "Konto", "0", "Kolicina", "0", "Cena", "NabVrednost", "0", "")
        ProgressBar1.Value = 30
        'IZLAZ
        Kartica("RobFak", "Magacin", "Konto", "SifKomitenta", "0", "Kolicina", "Cena", "0", FakPot, " AND AvansnaS = 0")
        Kartica("RobFakKO", "Magacin", "Konto", "SifKomitenta", "0", "Kolicina", "Cena", "0", FakPot, " AND AvansnaS = 0")
        Kartica("RobFakOBRACUN", "Magacin", "Konto", "SifKomitenta", "0", "Kolicina", "Cena", "0", FakPot, " AND AvansnaS = 0")
        Kartica("RobFakUsluga", "Magacin", "Konto", "SifKomitenta", "0", "Kolicina", "Cena", "0", "VpVrednost", " AND AvansnaS = 0")
        Kartica("RobFakNeKupac", "Magacin", "Konto", "SifKomitenta", "0", "Kolicina", "Cena", "0", "VpVrednost", " AND AvansnaS = 0")
        Kartica("RobFakKredit", "Magacin", "Konto", "SifKomitenta", "0", "Kolicina", "Cena", "0", "VpVrednost", " AND AvansnaS = 0")
        Kartica("RobOtp", "Magacin", "Konto", "SifKomitenta", "0", "Kolicina", "Cena", "0", "VpVrednost", "")
        Kartica("RobTrebovanja", "Magacin", "Konto", "0", "0", "Kolicina", "Cena", "0", "NabVrednost", "")
        ProgressBar1.Value = 60
        'OSTALO, NIVELACIJE I PRENOSI IZMEDJU OBJEKATA
        Kartica("RobOst", "Magacin", "Konto", "SifKomitenta", "Ulaz", "Izlaz", "Cena", "Dug", "Pot", "")
        Kartica("RobOstM", "Magacin", "Konto", "SifKomitenta", "Ulaz", "Izlaz", "Cena", "Dug", "Pot", "")
        Kartica("RobNive", "Magacin", "Konto", "0", "0", "0", "VpCenaN", "Razlika", "0", "")
        Kartica("RobNiveM", "Magacin", "Konto", "0", "0", "0", "VpCenaN", "Razlika", "0", "")
        ' Each transfer is written twice: as negative incoming on the sending warehouse and as
        ' positive incoming on the receiving MagacinU/KontoU. RobIRac is handled the same way with
        ' Prodavnica/KontoP.
        Kartica("RobMedj", "Magacin", "Konto", "0", "-Kolicina", "0", "VpCena", "-VpVrednost", "0", "")
        Kartica("RobMedj", "MagacinU", "KontoU", "0", "Kolicina", "0", "VpCena", "VpVrednost", "0", "")
        Kartica("RobIRac", "Magacin", "Konto", "0", "-Kolicina", "0", "VpCena", "-VpVrednost", "0", "")
        Kartica("RobIRac", "Prodavnica", "KontoP", "0", "Kolicina", "0", "MpCena", "VpVrednost", "0", "")
        ProgressBar1.Value = 80
        ' Grouping also uses Sifarnik, so one item with different Sifarnik values gets separate
        ' balance rows. The price columns start at 0.
        Izvrsi("INSERT INTO RobStanje (Firma, Magacin, Konto, SifArtikla, Sifarnik, Ulaz, Izlaz, Dug, Pot, NabCena, Cena, MarzaVeliko) " & _
            "SELECT Firma, Magacin, Konto, SifArtikla, Sifarnik, SUM(Ulaz), SUM(Izlaz), SUM(Duguje), SUM(Potrazuje), 0, 0, 0 " & _
            "FROM RobKartica WHERE Firma = ? GROUP BY Firma, Magacin, Konto, SifArtikla, Sifarnik", False)
        ' For example, Dug 1000, Pot 400, Ulaz 10 and Izlaz 4 give (1000−400)/(10−4) = 100. Rows
        ' with zero or negative stock keep NabCena 0, which avoids dividing by zero.
        Izvrsi("UPDATE RobStanje SET NabCena = (Dug - Pot) / (Ulaz - Izlaz) WHERE Firma = ? AND Ulaz - Izlaz > 0", False)
        'Cena i datum poslednjeg dokumenta koji je odredio cenu (prijem, nivelacija)
        Izvrsi("UPDATE RobStanje SET DatVeliko = (SELECT MAX(K.DatDokumenta) FROM RobKartica AS K WHERE " & Ista & " AND " & Cenovni & ") WHERE Firma = ?", False)
        ' MAX picks one price when several price-setting rows share the latest date.
        Izvrsi("UPDATE RobStanje SET Cena = (SELECT MAX(K.Cena) FROM RobKartica AS K WHERE " & Ista & " AND " & Cenovni & _
            " AND K.DatDokumenta = RobStanje.DatVeliko) WHERE Firma = ? AND DatVeliko IS NOT NULL", False)
        ProgressBar1.Value = 100
        Me.Text = "OBRADA JE ZAVRSENA!"
        ListBox1.Items.Add("*** KRAJ ***")
        ListBox1.Refresh()
        cmdKraj.Enabled = True
        PictureBox1.Visible = True
    End Sub

    Private Sub Kartica(ByVal Tabela As String, ByVal Magacin As String, ByVal Konto As String, ByVal Komitent As String, ByVal Ulaz As String, _
            ByVal Izlaz As String, ByVal Cena As String, ByVal Duguje As String, ByVal Potrazuje As String, ByVal Uslov As String)
        ' The ? for NazivTabele comes first in the SELECT list, ahead of the company and date
        ' markers in WHERE, which matches the order Izvrsi adds them. The column expressions and
        ' Uslov are pasted into the SQL as raw text. Razno receives the number of rows inserted.
        Razno = Izvrsi("INSERT INTO RobKartica (Firma, Magacin, Konto, SifArtikla, DatDokumenta, Vd, Nalog, Vp, SifKomitenta, " & _
            "BrojDokumenta, Ulaz, Izlaz, Cena, Duguje, Potrazuje, Sifarnik, DatumS, NazivTabele) SELECT Firma, " & Magacin & ", " & Konto & ", " & _
            "SifArtikla, DatDokumenta, Vd, Nalog, Vp, " & Komitent & ", BrojDokumenta, " & Ulaz & ", " & Izlaz & ", " & Cena & ", " & _
            Duguje & ", " & Potrazuje & ", Sifarnik, DatumS, ? FROM " & Tabela & " WHERE Firma = ? AND DatDokumenta <= ?" & Uslov, True, Tabela)
        ListBox1.Items.Add(Tabela & " " & Now() & " " & Razno)
        ListBox1.Refresh()
    End Sub

    Private Function Izvrsi(ByVal Sql As String, ByVal SaDatumom As Boolean, Optional ByVal NazivTabele As String = "") As Integer
        ' OleDb binds ? markers by position, so every statement here must list them as table name
        ' (when given), company, then cutoff date. ExecuteNonQuery needs cnADONet1 to be open
        ' already.
        Dim Komanda As New OleDb.OleDbCommand(Sql, cnADONet1)
        If NazivTabele <> "" Then Komanda.Parameters.AddWithValue("?", NazivTabele)
        Komanda.Parameters.AddWithValue("?", vlngSIFRA_FIRME)
        If SaDatumom Then Komanda.Parameters.AddWithValue("?", DateValue(DatKal1))
        Return Komanda.ExecuteNonQuery
    End Function

    Private Sub ResizeMinMax(ByVal Sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        ' MinMaxForma(Me) runs on every resize of the form.
        Call MinMaxForma(Me)
    End Sub

End Class
