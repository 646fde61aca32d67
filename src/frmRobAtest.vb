' Shows a Crystal report of item pictures for one document. Load reads the RobFak rows for the
' current firm, Magacin and AtestBrDok. For each row it takes a JPEG named after SifArtikla from
' an Atest folder beside the parent of strDIR and copies its bytes, with the code, into an Items
' table that becomes the report's data source. Items without a file are left out.
Partial Public Class frmRobAtest
    Private myTable1 As New DataTable
    Private Red1 As DataRow
    Private BrojRedova As Integer
    Private gSQL As String

    Private Sub frmRobAtest_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load


        Dim MS As System.IO.MemoryStream
        Dim bArray As Byte()
        Dim i As Integer
        Dim objConn As New DataSet1
        Dim repDLfileDoc As rptRobAtest

        'FORMIRANJE TABELE------
        Dim Tabela As Data.DataTable
        Tabela = objConn.Tables.Add("Items")
        Tabela.Columns.Add("Sifra", Type.GetType("System.String"))
        ' Items holds one row per picture found: the item code as text and the raw image bytes.
        Tabela.Columns.Add("Slika", Type.GetType("System.Byte[]"))
        'FORMIRANJE TABELE------

        gSQL = "SELECT * FROM RobFak WHERE Firma =" & vlngSIFRA_FIRME & " AND Magacin =" & Magacin & " AND BrojDokumenta =" & AtestBrDok & " ORDER BY RB"
        CitajTabelu1(myTable1, gSQL, " ")
        BrojRedova = BrojRedovaW1

        'ITERIRANJE PUNJENJE======
        Dim vrr As DataRow
        Dim Rr As DataRow
        Dim S As String
        Dim vSifra As String
        Dim k As Integer
        Dim lImage As Image
        For i = 0 To BrojRedova - 1
            MS = New System.IO.MemoryStream

            vrr = myTable1.Rows(i)
            vSifra = vrr("SifArtikla")

            S = ""
            ' The folder is found by cutting strDIR at its last separator: for C:\App\Data, k is
            ' 6, Mid keeps C:\App and the result is C:\App\Atest.
            k = strDIR.LastIndexOf(IO.Path.DirectorySeparatorChar)
            S = IO.Path.Combine(Mid(strDIR, 1, k), "Atest")
            ' A missing folder stops the whole load, so no report is built even for images that
            ' exist.
            If IO.Directory.Exists(S) = False Then
                MsgBox("Ne postoji forler Atest na adresi " & S, MsgBoxStyle.Information, " Kreirajte folder Atest")

                ' Closed from the dialog's own loop: under Mono a Close inside Load disposes the form
                ' before ShowDialog has started that loop (DialogResult: see frmGridDok).
                Me.BeginInvoke(New MethodInvoker(Sub() Me.DialogResult = DialogResult.Cancel))
                Exit Sub
            End If
            S = IO.Path.Combine(S, vSifra & ".jpg")

            If System.IO.File.Exists(S) = True Then
                ' The image is re-encoded into the stream in its own format and then disposed at
                ' once, which releases the file that Image.FromFile holds open.
                lImage = Image.FromFile(S)
                lImage.Save(MS, lImage.RawFormat)
                lImage.Dispose()
                bArray = MS.ToArray()

                Rr = Tabela.NewRow
                Rr("Sifra") = vrr("SifArtikla")
                Rr("Slika") = bArray
                Tabela.Rows.Add(Rr)
            End If

            MS.Close()

        Next

        repDLfileDoc = New rptRobAtest
        repDLfileDoc.SetDataSource(objConn.Tables(1))
        Me.CrystalReportViewer1.ReportSource = repDLfileDoc
        Me.CrystalReportViewer1.DisplayGroupTree = False
        Me.CrystalReportViewer1.Refresh()
    End Sub

    Private Sub frmRobAtest_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        Me.Close()
    End Sub
End Class
