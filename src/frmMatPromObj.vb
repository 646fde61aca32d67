''' <summary>
''' Loads the current firm's MatRac codes and names into a grid. Double-clicking a row passes that
''' row's Sifra and the firm code to ObjekatMag, and a confirmation is shown only when Prijava is
''' non-zero afterwards.
''' </summary>
Public Class frmMatPromObj

  Dim myTable1 As New DataTable

  Private Sub frmMatPromObj_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    Dim SQLString As String
    ' The firm code is concatenated into the query, so only rows whose Firma equals
    ' vlngSIFRA_FIRME at load time appear.
    SQLString = "SELECT Sifra, Naziv FROM MatRac WHERE Firma = " & CStr(vlngSIFRA_FIRME)
    CitajTabelu(myTable1, SQLString, " ")
    DataGridView1.DataSource = myTable1
    ' Column indexes follow the SELECT order: 0 is Sifra, 1 is Naziv.
    DataGridView1.Columns(0).Width = 40
    DataGridView1.Columns(1).Width = 230

  End Sub

  Private Sub DataGridView1_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellDoubleClick

    inde = 0
    inde = e.RowIndex
    ' Header double-clicks give RowIndex -1 and are ignored.
    If inde < 0 Then Exit Sub
    SadrzajCelije = CStr(DataGridView1.Rows(inde).Cells(0).Value)

    IzabranaSifra = SadrzajCelije
    ' CInt throws if the Sifra text is not numeric.
    ObjekatMag(vlngSIFRA_FIRME, CInt(IzabranaSifra))
    ' Prijava is read after ObjekatMag returns; zero ends the handler without a message.
    If Prijava = 0 Then Exit Sub

    MsgBox("Objekat je promenjen ", , "PROMENA OBJEKTA")

  End Sub

  Private Sub cmdOdustani_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOdustani.Click
    Me.Close()
  End Sub

  Private Sub frmMatPromObj_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
    Me.Close()
    Me.Dispose()
  End Sub
End Class
