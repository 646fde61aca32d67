' Stand-in for System.Data.OleDb.OleDbConnection with the Jet 4.0 provider (Mono has no OleDb,
' and there is no Jet engine here). It opens the file named by "Data Source=" in the connection
' string as a SQLite database through Microsoft.Data.Sqlite; the provider name is not used.
' Also OleDbTransaction, OleDbException, OleDbError and OleDbErrorCollection.
Imports System.Data.Common
Imports Microsoft.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public NotInheritable Class OleDbConnection
        Inherits DbConnection

        Private _connectionString As String = ""
        Friend Baza As SqliteConnection

        Public Overrides Property ConnectionString As String
            Get
                Return _connectionString
            End Get
            Set(ByVal value As String)
                _connectionString = If(value, "")
            End Set
        End Property

        ''' <summary>The database file: "Data Source=" of the connection string.</summary>
        Public Overrides ReadOnly Property DataSource As String
            Get
                Return Fajl(_connectionString)
            End Get
        End Property

        Friend Shared Function Fajl(ByVal konekcija As String) As String
            For Each deo As String In konekcija.Split(";"c)
                Dim j As Integer = deo.IndexOf("="c)
                If j > 0 AndAlso deo.Substring(0, j).Trim().Equals("Data Source", StringComparison.OrdinalIgnoreCase) Then
                    Dim put As String = deo.Substring(j + 1).Trim().Trim(""""c)
                    ' The native library sees the path as it is; the program writes Windows paths.
                    If IO.Path.DirectorySeparatorChar = "/"c Then put = put.Replace("\"c, "/"c)
                    Return put
                End If
            Next
            Return ""
        End Function

        Public Overrides ReadOnly Property Database As String
            Get
                Return IO.Path.GetFileNameWithoutExtension(DataSource)
            End Get
        End Property

        Public Overrides ReadOnly Property ServerVersion As String
            Get
                Return "04.00.0000"
            End Get
        End Property

        Public Overrides ReadOnly Property State As ConnectionState
            Get
                Return If(Baza Is Nothing, ConnectionState.Closed, ConnectionState.Open)
            End Get
        End Property

        ''' <summary>Opens the file; as Jet, a missing file is an error and is not created.</summary>
        Public Overrides Sub Open()
            If Baza IsNot Nothing Then Throw New InvalidOperationException("The connection was not closed. The connection's current state is open.")
            Dim put As String = DataSource
            If put = "" OrElse Not IO.File.Exists(put) Then
                Throw New OleDbException("Could not find file '" & put & "'.", -535037517)
            End If
            Dim b As New SqliteConnectionStringBuilder()
            b.DataSource = put
            b.Mode = SqliteOpenMode.ReadWrite
            b.Pooling = False ' Close must free the file: compaction deletes and renames it
            Dim c As New SqliteConnection(b.ToString())
            Try
                c.Open()
            Catch ex As SqliteException
                c.Dispose()
                Throw New OleDbException(ex)
            End Try
            JetSql.Registruj(c)
            JetSql.DatumskeKolone(c)
            Baza = c
        End Sub

        Public Overrides Sub Close()
            If Baza IsNot Nothing Then
                Baza.Dispose()
                Baza = Nothing
            End If
        End Sub

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then Close()
            MyBase.Dispose(disposing)
        End Sub

        Public Overrides Sub ChangeDatabase(ByVal databaseName As String)
            Throw New NotSupportedException()
        End Sub

        Protected Overrides Function BeginDbTransaction(ByVal isolationLevel As IsolationLevel) As DbTransaction
            Return New OleDbTransaction(Me, isolationLevel)
        End Function

        ''' <summary>Runs one statement of SQLite's own, such as BEGIN or COMMIT.</summary>
        Friend Sub Izvrsi(ByVal sql As String)
            Using cmd As SqliteCommand = Otvorena().CreateCommand()
                cmd.CommandText = sql
                Try
                    cmd.ExecuteNonQuery()
                Catch ex As SqliteException
                    Throw New OleDbException(ex)
                End Try
            End Using
        End Sub

        Public Shadows Function CreateCommand() As OleDbCommand
            Return New OleDbCommand("", Me)
        End Function

        Protected Overrides Function CreateDbCommand() As DbCommand
            Return CreateCommand()
        End Function

        Friend Function Otvorena() As SqliteConnection
            If Baza Is Nothing Then Throw New InvalidOperationException("ExecuteReader requires an open and available Connection. The connection's current state is closed.")
            Return Baza
        End Function

        Public Overrides Function GetSchema(ByVal collectionName As String) As DataTable
            Return GetSchema(collectionName, New String() {})
        End Function

        ''' <summary>
        ''' "Tables" only, restricted by name (restriction 2) and type (3): user tables as TABLE,
        ''' views (saved select queries) as VIEW, SQLite's own and JetQueries as SYSTEM TABLE.
        ''' </summary>
        Public Overrides Function GetSchema(ByVal collectionName As String, ByVal restrictionValues As String()) As DataTable
            If Not String.Equals(collectionName, "Tables", StringComparison.OrdinalIgnoreCase) Then
                Throw New ArgumentException("The requested collection (" & collectionName & ") is not defined.")
            End If
            Dim tabela As New DataTable("Tables")
            For Each ime As String In {"TABLE_CATALOG", "TABLE_SCHEMA", "TABLE_NAME", "TABLE_TYPE"}
                tabela.Columns.Add(ime, GetType(String))
            Next
            Dim r As String() = If(restrictionValues, New String() {})
            Using cmd As SqliteCommand = Otvorena().CreateCommand()
                cmd.CommandText = "SELECT name, CASE WHEN type = 'view' THEN 'VIEW' WHEN name LIKE 'sqlite~_%' ESCAPE '~' OR name = 'JetQueries' THEN 'SYSTEM TABLE' ELSE 'TABLE' END FROM sqlite_master WHERE type IN ('table', 'view') ORDER BY name"
                Using rd As SqliteDataReader = cmd.ExecuteReader()
                    While rd.Read()
                        If r.Length > 2 AndAlso r(2) IsNot Nothing AndAlso Not String.Equals(r(2), rd.GetString(0), StringComparison.OrdinalIgnoreCase) Then Continue While
                        If r.Length > 3 AndAlso r(3) IsNot Nothing AndAlso r(3) <> rd.GetString(1) Then Continue While
                        tabela.Rows.Add(DBNull.Value, DBNull.Value, rd.GetString(0), rd.GetString(1))
                    End While
                End Using
            End Using
            Return tabela
        End Function

        ''' <summary>The column names of a table or view, in order; none when there is no such.</summary>
        Friend Function Kolone(ByVal tabela As String) As IList(Of String)
            Dim imena As New List(Of String)
            Using cmd As SqliteCommand = Otvorena().CreateCommand()
                cmd.CommandText = "SELECT name FROM pragma_table_info(@t)"
                cmd.Parameters.AddWithValue("@t", tabela)
                Using r As SqliteDataReader = cmd.ExecuteReader()
                    While r.Read() : imena.Add(r.GetString(0)) : End While
                End Using
            End Using
            Return imena
        End Function

        ''' <summary>
        ''' The SQL of a saved query run by name: its row in JetQueries, else the table or view of
        ''' that name.
        ''' </summary>
        Friend Function SacuvaniUpit(ByVal ime As String) As String
            ime = ime.Trim().TrimEnd(";"c).Trim().Trim("["c, "]"c)
            Using cmd As SqliteCommand = Otvorena().CreateCommand()
                cmd.CommandText = "SELECT type FROM sqlite_master WHERE name = @n COLLATE NOCASE AND type IN ('table', 'view')"
                cmd.Parameters.AddWithValue("@n", ime)
                If cmd.ExecuteScalar() IsNot Nothing AndAlso ime.ToLowerInvariant() <> "jetqueries" Then Return "SELECT * FROM [" & ime & "]"
                cmd.CommandText = "SELECT type FROM sqlite_master WHERE name = 'JetQueries'"
                If cmd.ExecuteScalar() IsNot Nothing Then
                    cmd.CommandText = "SELECT SQL FROM JetQueries WHERE Name = @n COLLATE NOCASE"
                    Dim sql As Object = cmd.ExecuteScalar()
                    If sql IsNot Nothing AndAlso Not TypeOf sql Is DBNull Then Return CStr(sql)
                End If
            End Using
            Throw New OleDbException("The Microsoft Jet database engine cannot find the input table or query '" & ime & "'.  Make sure it exists and that its name is spelled correctly.", -1305346757)
        End Function

    End Class

    ''' <summary>
    ''' A local transaction: BEGIN IMMEDIATE, so no other writer comes between its statements, then
    ''' COMMIT or ROLLBACK; disposed while open, it rolls back.
    ''' </summary>
    Public NotInheritable Class OleDbTransaction
        Inherits DbTransaction

        Private _veza As OleDbConnection
        Private ReadOnly _nivo As IsolationLevel

        Friend Sub New(ByVal veza As OleDbConnection, ByVal nivo As IsolationLevel)
            veza.Izvrsi("BEGIN IMMEDIATE")
            _veza = veza
            _nivo = nivo
        End Sub

        Protected Overrides ReadOnly Property DbConnection As DbConnection
            Get
                Return _veza
            End Get
        End Property

        Public Overrides ReadOnly Property IsolationLevel As IsolationLevel
            Get
                Return _nivo
            End Get
        End Property

        Public Overrides Sub Commit()
            Zavrsi("COMMIT")
        End Sub

        Public Overrides Sub Rollback()
            Zavrsi("ROLLBACK")
        End Sub

        Private Sub Zavrsi(ByVal sql As String)
            If _veza Is Nothing Then Throw New InvalidOperationException("This OleDbTransaction has completed; it is no longer usable.")
            Dim veza As OleDbConnection = _veza
            _veza = Nothing
            veza.Izvrsi(sql)
        End Sub

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing AndAlso _veza IsNot Nothing Then Rollback()
            MyBase.Dispose(disposing)
        End Sub
    End Class

    ''' <summary>One error of an OleDbException.</summary>
    Public NotInheritable Class OleDbError
        Friend Sub New(ByVal poruka As String, ByVal broj As Integer)
            Message = poruka
            NativeError = broj
        End Sub
        Public ReadOnly Property Message As String
        Public ReadOnly Property NativeError As Integer
        Public ReadOnly Property Source As String = "Microsoft JET Database Engine"
        Public ReadOnly Property SQLState As String = "3000"
        Public Overrides Function ToString() As String
            Return Message
        End Function
    End Class

    Public NotInheritable Class OleDbErrorCollection
        Inherits ObjectModel.ReadOnlyCollection(Of OleDbError)
        Friend Sub New(ByVal greske As IList(Of OleDbError))
            MyBase.New(greske)
        End Sub
    End Class

    ''' <summary>
    ''' A database error. NativeError is SQLite's error code, except for a busy or locked file:
    ''' -105121349, the code Jet gives when it can't write for other users (FizickiUpis retries).
    ''' </summary>
    Public NotInheritable Class OleDbException
        Inherits DbException

        Private ReadOnly _errors As OleDbErrorCollection

        Friend Sub New(ByVal poruka As String, ByVal broj As Integer)
            MyBase.New(poruka)
            _errors = New OleDbErrorCollection(New OleDbError() {New OleDbError(poruka, broj)})
        End Sub

        Friend Sub New(ByVal ex As SqliteException)
            MyBase.New(ex.Message, ex)
            Dim broj As Integer = ex.SqliteErrorCode
            If broj = SQLitePCL.raw.SQLITE_BUSY OrElse broj = SQLitePCL.raw.SQLITE_LOCKED Then broj = -105121349
            _errors = New OleDbErrorCollection(New OleDbError() {New OleDbError(ex.Message, broj)})
        End Sub

        Public ReadOnly Property Errors As OleDbErrorCollection
            Get
                Return _errors
            End Get
        End Property

        Public Overrides ReadOnly Property ErrorCode As Integer
            Get
                Return _errors(0).NativeError
            End Get
        End Property
    End Class

End Namespace
