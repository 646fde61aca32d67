''' <summary>
''' Launches a work order: the products and quantities of order T1 for this production object,
''' with the materials warehouse its requisition draws from. frmRobRadniNKnjizi later posts the
''' order's materials (through the products' normatives) into a requisition.
''' </summary>
Public Class frmRobLanRadnogN
    ''' <summary>
    ''' PrikaziNalog refills myTable and replaces Adapter, so Adapter.Update always writes through
    ''' the adapter that loaded the currently shown order number.
    ''' </summary>
    Dim myTable As New DataTable
    Dim Adapter As OleDb.OleDbDataAdapter

    Private Sub frmRobLanRadnogN_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim myTableN As New DataTable
        CitajTabeluP(myTableN, "SELECT max(BrojDokumenta) AS Broj FROM RobRadniNalog WHERE Firma = ? AND Magacin = ?", vlngSIFRA_FIRME, vlngSIFRA_RAC)
        ' The proposed number is the highest stored one plus 1 for this firm and warehouse, e.g.
        ' 41 gives 42; with no orders, max returns NULL and numbering starts at 1.
        If IsDBNull(myTableN.Rows(0).Item("Broj")) Then T1.Text = 1 Else T1.Text = myTableN.Rows(0).Item("Broj") + 1
        T2.Text = Format(Today, "M/d/yyyy")
        PrikaziNalog()
    End Sub

    Private Sub PrikaziNalog()
        Adapter = CitajTabeluP(myTable, "SELECT * FROM RobRadniNalog WHERE Firma = ? AND Magacin = ? AND BrojDokumenta = ? ORDER BY RB", vlngSIFRA_FIRME, vlngSIFRA_RAC, CInt(Val(T1.Text)))
        DataGridView1.DataSource = myTable
    End Sub

    Private Sub T1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles T1.Leave
        PrikaziNalog()
    End Sub

    Private Sub T4_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles T4.KeyDown
        If e.KeyCode = Keys.F2 Then
            ' IzabranaSifra is cleared first, so closing frmGridF2 without a choice leaves T4
            ' unchanged.
            IzabranaSifra = "" : strRedosled = "Naziv" : FirmaDod = vlngSifarnik
            strSQL = "SELECT Sifra, Naziv, Jm FROM MatArtikla" : frmGridF2.ShowDialog()
            If Len(IzabranaSifra) > 0 Then T4.Text = IzabranaSifra
        End If
    End Sub

    Private Sub cmdUpisi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdUpisi.Click
        ' Val of an empty or non-numeric box is 0, so a blank warehouse or quantity is refused
        ' here.
        If Not IsDate(T2.Text) Or Val(T3.Text) = 0 Or Val(T5.Text) = 0 Then
            MsgBox("Upisite datum, magacin materijala i kolicinu", MsgBoxStyle.Information, "Obavestenje") : Exit Sub
        End If
        Dim myTableN As New DataTable
        CitajTabeluP(myTableN, "SELECT SifMaterijala FROM RobNormativ WHERE Firma = ? AND SifArtikla = ?", vlngSIFRA_FIRME, T4.Text)
        If myTableN.Rows.Count = 0 Then
            MsgBox("Proizvod nema normativ", MsgBoxStyle.Information, "Obavestenje") : T4.Focus() : Exit Sub
        End If
        ' Reloading before numbering lets RB see rows saved since the last display.
        PrikaziNalog()
        Dim RB As Integer = 1
        ' The new RB is one above the largest existing RB, e.g. rows 1 and 3 give 4; an empty
        ' order gives 1.
        For Each Red As DataRow In myTable.Rows
            If Red("RB") >= RB Then RB = Red("RB") + 1
        Next
        NovRed = myTable.NewRow
        NovRed("Firma") = vlngSIFRA_FIRME : NovRed("Magacin") = vlngSIFRA_RAC
        NovRed("BrojDokumenta") = Val(T1.Text) : NovRed("RB") = RB
        NovRed("DatDokumenta") = CDate(T2.Text) : NovRed("MagacinMaterijala") = Val(T3.Text)
        NovRed("Proknjizen") = False : NovRed("Sifarnik") = vlngSifarnik
        NovRed("SifArtikla") = T4.Text : NovRed("Kolicina") = Val(T5.Text)
        NovRed("DatumS") = Now : NovRed("Korisnik") = vstrKORISNIK & " "
        myTable.Rows.Add(NovRed)
        Adapter.Update(myTable)
        ' Date and materials warehouse are kept, so several products can be entered in a row.
        T4.Text = "" : T5.Text = "" : T4.Focus()
    End Sub

    Private Sub cmdKraj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdKraj.Click
        Me.Close()
    End Sub
End Class
