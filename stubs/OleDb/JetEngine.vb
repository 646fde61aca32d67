' Stand-in for the COM objects DAO.DBEngine.36 and JRO.JetEngine (there is no COM and no Jet
' engine here; CreateObject finds these classes by their ProgId). CompactDatabase compacts the
' SQLite file into a new file, as Jet compacts an .mdb; the new file must not exist yet.
Imports Microsoft.Data.Sqlite

Namespace Global.DAO

    <Runtime.InteropServices.ProgId("DAO.DBEngine.36")>
    Public Class DBEngine

        Public Sub CompactDatabase(ByVal SrcName As String, ByVal DstName As String, Optional ByVal DstLocale As Object = Nothing, Optional ByVal Options As Object = Nothing, Optional ByVal SrcLocale As Object = Nothing)
            Dim izvor As String = Global.System.Data.OleDb.OleDbConnection.Fajl("Data Source=" & SrcName)
            Dim cilj As String = Global.System.Data.OleDb.OleDbConnection.Fajl("Data Source=" & DstName)
            If IO.File.Exists(cilj) Then Throw New IO.IOException("Database '" & DstName & "' already exists.")
            If Not IO.File.Exists(izvor) Then Throw New IO.FileNotFoundException("Could not find file '" & SrcName & "'.")
            Using c As New SqliteConnection("Data Source=" & izvor & ";Mode=ReadOnly;Pooling=False")
                c.Open()
                Using cmd As SqliteCommand = c.CreateCommand()
                    cmd.CommandText = "VACUUM INTO @cilj"
                    cmd.Parameters.AddWithValue("@cilj", cilj)
                    cmd.ExecuteNonQuery()
                End Using
            End Using
        End Sub

    End Class

End Namespace

Namespace Global.JRO

    <Runtime.InteropServices.ProgId("JRO.JetEngine")>
    Public Class JetEngine

        ''' <summary>Both arguments are connection strings naming the file by Data Source.</summary>
        Public Sub CompactDatabase(ByVal SourceConnection As String, ByVal Destconnection As String)
            Call New DAO.DBEngine().CompactDatabase(Global.System.Data.OleDb.OleDbConnection.Fajl(SourceConnection), Global.System.Data.OleDb.OleDbConnection.Fajl(Destconnection))
        End Sub

    End Class

End Namespace
