''' <summary>
''' TipK 0: sales by customer and article, summed from the invoices RobFak; TipK 1: purchases by
''' supplier and article, summed from the purchase costings RobKalV. Current firm, a date range,
''' and optionally one partner (T7) and one article (T8); the sums are shown in the grid.
''' </summary>
Public Class frmRobRealNab
    Private Od As Date, Do1 As Date
    Private myTable1 As New DataTable

    Private Sub frmRobRealNab_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' The date range defaults to the whole of year vlngGODINA, from 1 January to 31 December.
        vintIndexTB = T1
        T1.Text = 1
        T2.Text = 1
        T3.Text = vlngGODINA
        T4.Text = 31
        T5.Text = 12
        T6.Text = vlngGODINA
        If TipK = 1 Then
            Me.Text = "NABAVKA PO DOBAVLJACU I ARTIKLU"
            Label7.Text = "Dobavljac"
        Else
            Me.Text = "REALIZACIJA PO KUPCU I ARTIKLU"
            Label7.Text = "Kupac"
        End If
    End Sub

    Private Sub frmRobRealNab_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        NazivForme = Me
        vintIndexTB.Focus()
    End Sub

    ''' <summary>
    ''' All eight boxes share this handler. On Enter, a day must be 1 to 31 and a month 1 to 12,
    ''' otherwise focus stays put. Pressing Enter on a year checks the whole date before SkokS moves
    ''' on. Escape on T1 closes the form, and on any other box NazadS steps back. F2 opens a lookup.
    ''' </summary>
    Private Sub T1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) _
      Handles T1.KeyDown, T2.KeyDown, T3.KeyDown, T4.KeyDown, T5.KeyDown, T6.KeyDown, T7.KeyDown, T8.KeyDown
        StojiNaTB = CType(sender, TextBox)
        ImePolja = StojiNaTB.Name
        Select Case e.KeyCode
            Case Keys.Enter
                Select Case ImePolja
                    Case "T1", "T4"
                        If Val(StojiNaTB.Text) < 1 Or Val(StojiNaTB.Text) > 31 Then Exit Sub
                        SkokS(StojiNaTB)
                    Case "T2", "T5"
                        If Val(StojiNaTB.Text) < 1 Or Val(StojiNaTB.Text) > 12 Then Exit Sub
                        SkokS(StojiNaTB)
                    Case "T3"
                        ' Od is filled here, but cmdPrikazi_Click parses it again, because the
                        ' button can be clicked without pressing Enter on the year.
                        If Not DatumIzPolja(T1, T2, T3, Od) Then Exit Sub
                        SkokS(StojiNaTB)
                    Case "T6"
                        If Not DatumIzPolja(T4, T5, T6, Do1) Then Exit Sub
                        SkokS(StojiNaTB)
                    Case "T7"
                        SkokS(StojiNaTB)
                    Case "T8"
                        ' The article code is upper-cased because the query compares T8 with
                        ' SifArtikla exactly as typed.
                        StojiNaTB.Text = UCase(StojiNaTB.Text)
                        cmdPrikazi.Focus()
                End Select
            Case Keys.Escape
                Select Case ImePolja
                    Case "T1"
                        Me.Close()
                    Case Else
                        NazadS(StojiNaTB)
                End Select
            Case Keys.F2
                vintIndexTB = StojiNaTB
                TRAZI(e)
        End Select
    End Sub

    Private Sub T1_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles T1.Enter, T2.Enter, T3.Enter, T4.Enter, T5.Enter, T6.Enter, T7.Enter, T8.Enter
        StojiNaTB = CType(sender, TextBox)
        StojiNaTB.Select(0, Len(StojiNaTB.Text))
    End Sub

    Private Sub T1_Leave(ByVal Sender As Object, ByVal e As System.EventArgs) Handles T1.Leave, T2.Leave, T3.Leave, T4.Leave, T5.Leave, T6.Leave, T7.Leave, T8.Leave
        ' The last box left is remembered, so the Activated handler can return focus to it.
        vintIndexTB = StojiNaTB
    End Sub

    ''' <summary>
    ''' Only T7 (partners) and T8 (articles) have lookups. The lookup query is filtered by firm only
    ''' for articles, through FirmaDod. A code is copied back only if one was chosen.
    ''' </summary>
    Private Sub TRAZI(ByVal e As System.EventArgs)
        IzabranaSifra = ""
        strRedosled = "Naziv"
        Select Case ImePolja
            Case "T7"
                FirmaDod = ""
                strSQL = "SELECT Sifra, Naziv, Mesto FROM MatKomitent"
            Case "T8"
                FirmaDod = vlngSifarnik
                strSQL = "SELECT Sifra, Naziv, Jm FROM MatArtikla"
            Case Else
                Exit Sub
        End Select
        frmGridF2.ShowDialog()
        If Len(IzabranaSifra) > 0 Then StojiNaTB.Text = IzabranaSifra
        ' Calling the Enter handler again selects the whole text, so the next keystroke replaces
        ' it.
        T1_Enter(StojiNaTB, e)
    End Sub

    Private Sub cmdPrikazi_Click(ByVal Sender As Object, ByVal e As System.EventArgs) Handles cmdPrikazi.Click
        Dim Tabela As String, Vrednost As String, gSQL As String
        ' Both dates are re-parsed on every click. A date that fails turns its three boxes red,
        ' and focus goes to its day box.
        If Not DatumIzPolja(T1, T2, T3, Od) Then
            T1.ForeColor = Color.Red : T2.ForeColor = Color.Red : T3.ForeColor = Color.Red
            T1.Focus()
            Exit Sub
        End If
        T1.ForeColor = Color.Black : T2.ForeColor = Color.Black : T3.ForeColor = Color.Black
        If Not DatumIzPolja(T4, T5, T6, Do1) Then
            T4.ForeColor = Color.Red : T5.ForeColor = Color.Red : T6.ForeColor = Color.Red
            T4.Focus()
            Exit Sub
        End If
        T4.ForeColor = Color.Black : T5.ForeColor = Color.Black : T6.ForeColor = Color.Black

        ' Sales are valued at the wholesale value of the invoice, purchases at the purchase value.
        If TipK = 1 Then
            Tabela = "RobKalV" : Vrednost = "NabVrednost"
        Else
            Tabela = "RobFak" : Vrednost = "VpVrednost"
        End If
        ' The parameters are positional, so their order must match the ? placeholders: firm, start
        ' date, end date, then the optional partner and article in that order.
        Dim Vrednosti As New List(Of Object)
        Vrednosti.Add(vlngSIFRA_FIRME) : Vrednosti.Add(Od) : Vrednosti.Add(Do1)
        ' The LEFT JOINs keep lines whose partner or article is missing from the master tables.
        ' Those rows show empty names. An article is matched on both its code and the line's
        ' Sifarnik against MatArtikla.Firma. Both dates are inclusive.
        gSQL = "SELECT D.SifKomitenta, MatKomitent.Naziv AS Komitent, D.SifArtikla, MatArtikla.Naziv AS Artikal, " & _
            "Sum(D.Kolicina) AS SumKolicina, Sum(D." & Vrednost & ") AS SumVrednost " & _
            "FROM (" & Tabela & " AS D LEFT JOIN MatKomitent ON D.SifKomitenta = MatKomitent.Sifra) " & _
            "LEFT JOIN MatArtikla ON (D.SifArtikla = MatArtikla.Sifra) AND (D.Sifarnik = MatArtikla.Firma) " & _
            "WHERE D.Firma = ? AND D.DatDokumenta >= ? AND D.DatDokumenta <= ?"
        ' A T7 of 0, empty or non-numeric means all partners. For example, "0" adds no filter.
        If Val(T7.Text) > 0 Then
            gSQL = gSQL & " AND D.SifKomitenta = ?" : Vrednosti.Add(CLng(Val(T7.Text)))
        End If
        ' An empty T8 means all articles.
        If T8.Text <> "" Then
            gSQL = gSQL & " AND D.SifArtikla = ?" : Vrednosti.Add(T8.Text)
        End If
        ' The names are grouped as well, because the query selects them. Rows sort by partner
        ' name, then by article code.
        gSQL = gSQL & " GROUP BY D.SifKomitenta, MatKomitent.Naziv, D.SifArtikla, MatArtikla.Naziv" & _
            " ORDER BY MatKomitent.Naziv, D.SifArtikla"
        CitajTabeluP(myTable1, gSQL, Vrednosti.ToArray())
        ' The table is rebound on each click, so the grid shows only the latest query.
        DataGridView1.DataSource = myTable1
    End Sub

    Private Sub cmdKraj_Click(ByVal Sender As Object, ByVal e As System.EventArgs) Handles cmdKraj.Click
        Me.Close()
    End Sub

    Private Sub frmRobRealNab_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        CloseMinForma(Me)
        Me.Dispose()
    End Sub

    Private Sub ResizeMinMax(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        MinMaxForma(Me)
    End Sub
End Class
