' Lets a user browse and maintain the tables of the open OleDb database. It can list tables with
' their row counts, view and save one table in a grid, replace nulls with typed defaults, copy the
' rows of every listed table from another .mdb file, and export one table to text or XML. The
' table to act on is taken from ComboBox1's "Name Redova=N" entries and kept in the shared
' vTabelaP, so cmdSveTabele must fill the list before the copy loop has anything to walk. SQL runs
' on the shared connection cnADONet1, and saving goes through the shared myAdapter. Buttons
' disabled after use come back on a double-click of the form.
Imports System.Data.OleDb
Imports System.IO

Public Class frmIzmenaBaze
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Table bound to the grid and saved back by Button1.
    ''' </summary>
    Dim myTable10 As New DataTable
    ''' <summary>
    ''' Path picked in a file dialog; the export handlers read an empty value as a cancelled dialog
    ''' or a table with no rows.
    ''' </summary>
    Dim NazivFile As String
    ''' <summary>
    ''' Scratch table reused by null replacement and both exports; it is Reset before each load so
    ''' columns from the previous table don't carry over.
    ''' </summary>
    Dim MyTable100 As New DataTable

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' Brackets a table name for SQL and doubles any closing bracket so it can't end the identifier
    ''' early; "a]b" becomes "[a]]b]".
    ''' </summary>
    Private Function ImeTabele(ByVal naziv As String) As String
        Return "[" & Replace(naziv, "]", "]]") & "]"
    End Function

    Private Sub Prikazi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Prikazi.Click
        ' Combo items have the form "Name Redova=N", so the table name is the text before "
        ' Redova=". For example, "Kupci Redova=12" gives "Kupci". A name typed without that
        ' marker is taken whole.
        If Len(ComboBox1.Text) <> 0 Then vTabelaP = Mid(ComboBox1.Text, 1, InStr(ComboBox1.Text & " Redova=", " Redova=") - 1)
        ' If the combo is empty, vTabelaP keeps the last table chosen anywhere on the form.
        strSQL = "SELECT  *  FROM " & ImeTabele(vTabelaP)
        Call CitajTabelu(myTable10, strSQL, " ")
        If BrojRedovaW < 1 Then Exit Sub
        Call PrikaziGrid(myTable10)
        ' Only a table with rows is shown and locks this button; a double-click on the form
        ' unlocks it.
        Prikazi.Enabled = False

    End Sub

    Private Sub PrikaziGrid(ByVal tabela As DataTable)
        DataGridView1.DataSource = tabela
        DataGridView1.Show()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Writes grid edits in myTable10 back through the shared myAdapter.
        myAdapter.Update(myTable10)

    End Sub


    Private Sub frmIzmenaBaze_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        CloseMinForma(Me)
        Me.Close()
        Me.Dispose()

    End Sub

    Private Sub cmdSveTabele_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSveTabele.Click
        ' Rows of the OleDb "Tables" schema collection hold the table name in column 2 and the
        ' type in column 3. Only entries of type TABLE whose names don't start with "~" are
        ' listed.
        Dim tabele As DataTable = cnADONet1.GetSchema("Tables")
        Dim prev As DataRow
        Dim i As Integer
        For Each prev In tabele.Rows
            i += 1
            If prev(3) = "TABLE" Then
                If Mid(CStr(prev(2)), 1, 1) <> "~" Then
                    strSQL = "SELECT  COUNT(*) AS BROJ FROM " & ImeTabele(prev(2).ToString)
                    Dim myCommand2 As New OleDbCommand(strSQL, cnADONet1)
                    Dim myReader2 As OleDbDataReader = myCommand2.ExecuteReader
                    While myReader2.Read
                        Razno = CInt(myReader2("BROJ"))
                    End While
                    myReader2.Close()
                    myCommand2.Dispose()
                    ' Each entry is the name, then " Redova=", then its COUNT(*), which is the
                    ' format the other handlers split on.
                    ComboBox1.Items.Add(prev(2) & " Redova=" & Razno)
                End If
            End If
        Next


    End Sub

    Private Sub frmIzmenaBaze_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDoubleClick
        ComboBox1.Enabled = True
        Prikazi.Enabled = True
        Button1.Enabled = True
        cmdZameniNull.Enabled = True
        cmdSveTabele.Enabled = True
        Button2.Enabled = True
        cmdTXT.Enabled = True
        cmdXML.Enabled = True
    End Sub

    Private Sub cmdZameniNull_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdZameniNull.Click
        Me.Cursor = Cursors.WaitCursor
        ' NullEliminisi works on the combo's table, or on the last vTabelaP when the combo is
        ' empty.
        If Len(ComboBox1.Text) <> 0 Then vTabelaP = Mid(ComboBox1.Text, 1, InStr(ComboBox1.Text & " Redova=", " Redova=") - 1)
        Call NullEliminisi()
        Me.Cursor = Cursors.Default
        MsgBox("Zavrsna zamena")

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim i As Integer
        OpenFileDialog1.InitialDirectory = "C:\evrilix"
        OpenFileDialog1.Title = "Izaberi BAZU iz koje se prenose podaci"
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Filter = "Access basa (*.mdb)|*.mdb"
        If OpenFileDialog1.ShowDialog = DialogResult.Cancel Then Exit Sub
        NazivFile = OpenFileDialog1.FileName
        ' The loop runs only after Yes; each listed table is emptied and then refilled from the
        ' table of the same name in the chosen file.
        If MsgBox("Da li zelite da se PODACI IZ BAZE : " & NazivFile & "  PRENESU u bazu " & putD, _
                             MsgBoxStyle.YesNo, _
                             "UPOZORENJE ! Stari podaci u bazi " & putD & " ce biti UNISTENI") = vbYes Then

            Me.Cursor = Cursors.WaitCursor
            ListBox1.Visible = True
            Dim j As Integer = 0
            For i = 0 To ComboBox1.Items.Count - 1
                ' Items here always come from cmdSveTabele, so the marker is found without
                ' appending it as the other parsers do.
                vTabelaP = Mid(CStr(ComboBox1.Items.Item(i)), 1, InStr(CStr(ComboBox1.Items.Item(i)), " Redova=") - 1)
                ' The table aPromeneUBazi is left out of the copy.
                If vTabelaP <> "aPromeneUBazi" Then
                    ComboBox1.Text = vTabelaP    ' zbog index - ja
                    ListBox1.Items.Add(vTabelaP & "  " & FormatDateTime(Now, DateFormat.LongTime))
                    ' j follows ListBox1's item count: each table adds a name line and a result
                    ' line, so the first table sits at 0, its count at 1 and the next table at 2.
                    ListBox1.SetSelected(j, True)
                    ListBox1.Refresh()
                    j = j + 1
                    ' Existing rows are deleted before the insert, outside the Try block.
                    strSQL = "DELETE FROM " & ImeTabele(vTabelaP)
                    mySelectComand.CommandText = strSQL
                    mySelectComand.Connection = cnADONet1
                    Razno = mySelectComand.ExecuteNonQuery()

                    Try
                        ' Jet's IN 'path' clause reads the source table straight from the other
                        ' .mdb file; quotes in the path are doubled so they stay inside the
                        ' literal.
                        strSQL = "INSERT INTO " & ImeTabele(vTabelaP) & " SELECT * FROM " _
                          & ImeTabele(vTabelaP) & " IN '" & Replace(NazivFile, "'", "''") & "'  "
                        mySelectComand.CommandText = strSQL
                        mySelectComand.Connection = cnADONet1
                        Razno = mySelectComand.ExecuteNonQuery()
                        ' vTabelaP still names the table just copied, so its nulls are replaced
                        ' right after the insert.
                        Call NullEliminisi()
                        ListBox1.Items.Add(Razno)
                        j = j + 1
                    Catch ex As Exception
                        ' An insert failure is logged with the first 90 characters of its message,
                        ' and the loop goes on to the next table.
                        ListBox1.Items.Add("GRESKA u TABELI " & vTabelaP & " " _
                                           & Mid(ex.Message, 1, 90))
                        j = j + 1
                        ListBox1.Refresh()
                    End Try
                End If
            Next

            Me.Cursor = Cursors.Default
            MsgBox("Zavrsna prenos")
        Else
            Exit Sub
        End If
    End Sub
    ''' <summary>
    ''' Replaces the nulls in every row of vTabelaP with a default for the column's type and saves
    ''' the result through myAdapter.
    ''' </summary>
    Private Sub NullEliminisi()
        Dim i, g, BrKol, r, t, k As Integer
        Dim RowTabele As DataRow
        strSQL = "SELECT  *  FROM " & ImeTabele(vTabelaP)
        Dim myCommand As New OleDbCommand(strSQL, cnADONet1)
        Dim myReader As OleDbDataReader = myCommand.ExecuteReader
        ' The schema table has one row per result column in ordinal order, and its column 5 is
        ' DataType, so Tipovi(k) is the .NET type name of column k.
        Dim tbl As DataTable = myReader.GetSchemaTable()
        BrKol = tbl.Rows.Count
        Dim Tipovi(BrKol - 1) As String
        For k = 0 To BrKol - 1
            RowTabele = tbl.Rows(k)
            Tipovi(k) = RowTabele(5).ToString
        Next
        MyTable100.Reset()
        ' The table is read a second time into MyTable100; the Tipovi indexes line up with its
        ' columns because both come from the same SELECT *.
        Call CitajTabelu(MyTable100, strSQL, " ")
        If BrojRedovaW < 1 Then
            ' Both exits close the reader opened above.
            myReader.Close()
            myCommand.Dispose()
            Exit Sub
        End If
        g = MyTable100.Columns.Count
        i = 0
        For r = 0 To BrojRedovaW - 1
            RedW = MyTable100.Rows(r)
            For t = 0 To g - 1
                ' Strings get a single space, integer and floating types get 0, Boolean gets False
                ' and dates get 1/1/2001; a null of any other type stays null.
                If IsDBNull(RedW(t)) Then

                    If Tipovi(t) = "System.String" Then
                        RedW(t) = " "
                        i = i + 1
                    End If

                    If Tipovi(t) = "System.Int32" Or Tipovi(t) = "System.Int16" Then
                        RedW(t) = 0
                        i = i + 1
                    End If

                    If Tipovi(t) = "System.Single" Or Tipovi(t) = "System.Double" Or Tipovi(t) = "System.Decimal" Then
                        RedW(t) = 0
                        i = i + 1
                    End If

                    If Tipovi(t) = "System.Boolean" Then
                        RedW(t) = False
                        i = i + 1
                    End If
                    If Tipovi(t) = "System.DateTime" Then
                        RedW(t) = #1/1/2001#
                        i = i + 1
                    End If

                End If
            Next

        Next
        ' Only the changed cells are written back, through the shared myAdapter.
        myAdapter.Update(MyTable100)
        myCommand.Dispose()
        myReader.Close()
        MyTable100.Dispose()
    End Sub

    ''' <summary>
    ''' Asks for the export file, with the table name as the default file name, and loads the table
    ''' into MyTable100. NazivFile is set only when the dialog is confirmed and the table has rows,
    ''' which is how the export handlers decide whether to go on.
    ''' </summary>
    Private Sub PamtiFajl()
        If Len(ComboBox1.Text) <> 0 Then vTabelaP = Mid(ComboBox1.Text, 1, InStr(ComboBox1.Text & " Redova=", " Redova=") - 1)
        SaveFileDialog1.InitialDirectory = "C:\"
        SaveFileDialog1.Title = "Unesi naziv fajla ili izaberi postojeci"
        SaveFileDialog1.FileName = vTabelaP
        If SaveFileDialog1.ShowDialog = DialogResult.Cancel Then Exit Sub
        MyTable100.Reset()
        strSQL = "SELECT  *  FROM " & ImeTabele(vTabelaP)
        Call CitajTabelu(MyTable100, strSQL, " ")
        If BrojRedovaW < 1 Then Exit Sub
        NazivFile = SaveFileDialog1.FileName

    End Sub

    Private Sub cmdTXT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdTXT.Click
        Dim streamWriter1 As StreamWriter
        Dim r, c, BrKol As Integer
        Dim red As String
        ' Cleared first so that a path left over from an earlier action can't pass the check after
        ' PamtiFajl.
        NazivFile = ""
        SaveFileDialog1.Filter = "Tekst fajl (*.txt)|*.txt"
        Call PamtiFajl()
        If NazivFile = "" Then Exit Sub
        streamWriter1 = New StreamWriter(NazivFile)
        BrKol = MyTable100.Columns.Count
        For r = 0 To BrojRedovaW - 1
            RedW = MyTable100.Rows(r)
            red = ""
            ' Columns are joined with "#", with no header line and no trailing separator; a row 5,
            ' Ana, 7 becomes "5#Ana#7".
            For c = 0 To BrKol - 1
                If c <> BrKol - 1 Then
                    red = red & RedW(c) & "#"
                Else
                    red = red & RedW(c)
                End If
            Next
            streamWriter1.WriteLine(red)
        Next
        streamWriter1.Close()
        streamWriter1.Dispose()
        MyTable100.Dispose()
        MsgBox("Export je zavrsen")

    End Sub

    Private Sub cmdXML_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdXML.Click
        Dim writer As StreamWriter
        NazivFile = ""
        SaveFileDialog1.Filter = "XML fajl (*.xml)|*.xml"
        Call PamtiFajl()
        If NazivFile <> "" Then
            ' WriteXml names each row element after TableName, so the table name is set first.
            MyTable100.TableName = vTabelaP
            writer = New StreamWriter(NazivFile)
            MyTable100.WriteXml(writer, True)
            writer.Close()
            MsgBox("Export je zavrsen")
        End If
    End Sub

    Private Sub ResizeMinMax(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        MinMaxForma(Me)

    End Sub

End Class
