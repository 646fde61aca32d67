''' <summary>
''' The account card of the general ledger (GkKartica) for the account in KontoKartica, its
''' sub-account PKKartica (blank = all of them) and one analytic code SifraAnalitike (0 = all of
''' them), oldest posting first with the running saldo.
''' Shown over the document forms (Kartica kupca / dobavljaca) and frmGkRazUCeni.
''' </summary>
Public Class frmGridKartica

    Dim myTable1 As New DataTable

    ''' <summary>
    ''' Also on Activated: a second Show from the document form brings the open card to the front
    ''' with the partner now entered.
    ''' </summary>
    Private Sub frmGridKartica_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load, Me.Activated
        Dim strPom As String
        Dim Saldo As Double

        Me.Text = "Kartica konta " & Trim(KontoKartica) & " " & Trim(PKKartica)
        strPom = "SELECT DatumNal, Vd, Nalog, SifAnal, Opis, BrDok, Dug, Pot FROM GkKartica WHERE Firma = ? AND Konto = ?"
        Dim Vrednosti As New List(Of Object) From {vlngSIFRA_FIRME, Trim(KontoKartica)}
        If Trim(PKKartica) <> "" Then
            strPom = strPom & " AND Pkonto = ?" : Vrednosti.Add(Trim(PKKartica))
        End If
        If SifraAnalitike <> 0 Then
            Me.Text = Me.Text & " / " & SifraAnalitike
            strPom = strPom & " AND SifAnal = ?" : Vrednosti.Add(SifraAnalitike)
        End If
        CitajTabeluP(myTable1, strPom & " ORDER BY DatumNal, Vd, Nalog, RB", Vrednosti.ToArray)

        If Not myTable1.Columns.Contains("Saldo") Then myTable1.Columns.Add("Saldo", GetType(Double))
        For Each Red As DataRow In myTable1.Rows
            If Not IsDBNull(Red("Dug")) Then Saldo = Saldo + Red("Dug")
            If Not IsDBNull(Red("Pot")) Then Saldo = Saldo - Red("Pot")
            Red("Saldo") = Saldo
        Next

        DataGridView1.DataSource = myTable1
        DataGridView1.Columns("DatumNal").DefaultCellStyle.Format = "dd/MM/yyyy"
        DataGridView1.Columns("Opis").Width = 250
        For Each Kolona As String In New String() {"Dug", "Pot", "Saldo"}
            DataGridView1.Columns(Kolona).DefaultCellStyle.Format = "#,##0.00"
            DataGridView1.Columns(Kolona).DefaultCellStyle.Alignment = DataGridViewContentAlignment.BottomRight
        Next
        Lbl2.Text = "Stavki: " & myTable1.Rows.Count & "     Saldo: " & Format(Saldo, "#,##0.00")
    End Sub

    Private Sub cmdKraj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdKraj.Click
        Me.Close()
    End Sub

    Private Sub frmGridKartica_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        CloseMinForma(Me)
        Me.Dispose()
    End Sub

    Private Sub ResizeMinMax(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        MinMaxForma(Me)
    End Sub
End Class
