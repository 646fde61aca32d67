' Stand-in for System.Data.OleDb.OleDbCommand, OleDbParameter, OleDbParameterCollection and
' OleDbType over Microsoft.Data.Sqlite (Mono has no OleDb, and there is no Jet engine here).
' The command takes Jet SQL (see JetSql) and binds its parameters by position, as OleDb does;
' a saved query runs by name (CommandType.StoredProcedure, or a bare name as the text).
Imports System.Data.Common
Imports Microsoft.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public NotInheritable Class OleDbCommand
        Inherits DbCommand

        Private _connection As OleDbConnection
        Private ReadOnly _parameters As New OleDbParameterCollection()
        Private _prikljuceno As Integer

        Public Sub New()
        End Sub

        Public Sub New(ByVal cmdText As String, ByVal connection As OleDbConnection)
            CommandText = cmdText
            _connection = connection
        End Sub

        Public Overrides Property CommandText As String = ""
        ''' <summary>
        ''' Kept but never applied to the SQLite command, so no statement here times out, unlike
        ''' OleDb, which passes the timeout to the provider.
        ''' </summary>
        Public Overrides Property CommandTimeout As Integer = 30
        Public Overrides Property CommandType As CommandType = CommandType.Text
        Public Overrides Property DesignTimeVisible As Boolean = True
        Public Overrides Property UpdatedRowSource As UpdateRowSource = UpdateRowSource.Both
        ''' <summary>
        ''' Only stored and never checked; OleDb throws when a command on a connection with a
        ''' pending local transaction has no Transaction set.
        ''' </summary>
        Protected Overrides Property DbTransaction As DbTransaction

        Public Shadows Property Connection As OleDbConnection
            Get
                Return _connection
            End Get
            Set(ByVal value As OleDbConnection)
                _connection = value
            End Set
        End Property

        Protected Overrides Property DbConnection As DbConnection
            Get
                Return _connection
            End Get
            Set(ByVal value As DbConnection)
                _connection = CType(value, OleDbConnection)
            End Set
        End Property

        Public Shadows ReadOnly Property Parameters As OleDbParameterCollection
            Get
                Return _parameters
            End Get
        End Property

        Protected Overrides ReadOnly Property DbParameterCollection As DbParameterCollection
            Get
                Return _parameters
            End Get
        End Property

        ''' <summary>
        ''' Does nothing in this stub; OleDb's Cancel asks the provider to stop a running command.
        ''' </summary>
        Public Overrides Sub Cancel()
        End Sub

        ''' <summary>
        ''' Does nothing in this stub, even on a closed connection, where OleDb's Prepare throws
        ''' InvalidOperationException.
        ''' </summary>
        Public Overrides Sub Prepare()
        End Sub

        Public Shadows Function CreateParameter() As OleDbParameter
            Return New OleDbParameter()
        End Function

        Protected Overrides Function CreateDbParameter() As DbParameter
            Return CreateParameter()
        End Function

        ''' <summary>The SQLite command for this one: the SQL translated, the values bound as @p1, @p2...</summary>
        Friend Function ZaSqlite() As SqliteCommand
            If _connection Is Nothing Then Throw New InvalidOperationException("ExecuteReader: Connection property has not been initialized.")
            Dim baza As SqliteConnection = _connection.Otvorena()
            Dim sql As String = CommandText
            If Text.RegularExpressions.Regex.IsMatch(sql, "^\s*(\w+|\[[^\]]+\])\s*;?\s*$") Then
                ' a saved query's name, whatever CommandType says (the program leaves
                ' StoredProcedure set on its shared command before plain SQL too)
                sql = _connection.SacuvaniUpit(sql)
            End If
            Dim imena As New List(Of String)
            For Each p As OleDbParameter In _parameters
                imena.Add(p.ParameterName)
            Next
            Dim spoljne As New List(Of String)
            Dim cmd As SqliteCommand = baza.CreateCommand()
            cmd.CommandText = JetSql.Prevedi(sql, imena, spoljne, AddressOf _connection.Kolone)
            _prikljuceno = 0
            For Each fajl As String In spoljne
                ' the other file named by "IN 'file'", for this command only
                Dim put As String = OleDbConnection.Fajl("Data Source=" & fajl)
                If Not IO.File.Exists(put) Then Throw New OleDbException("Could not find file '" & fajl & "'.", -535037517)
                Using a As SqliteCommand = baza.CreateCommand()
                    a.CommandText = "ATTACH DATABASE @f AS jet_in" & (_prikljuceno + 1)
                    a.Parameters.AddWithValue("@f", put)
                    a.ExecuteNonQuery()
                End Using
                _prikljuceno += 1
            Next
            For k As Integer = 0 To _parameters.Count - 1
                cmd.Parameters.AddWithValue("@p" & (k + 1), JetSql.USqlite(_parameters(k)))
            Next
            Return cmd
        End Function

        Friend Sub Odvoji()
            For n As Integer = 1 To _prikljuceno
                Using d As SqliteCommand = _connection.Otvorena().CreateCommand()
                    d.CommandText = "DETACH DATABASE jet_in" & n
                    d.ExecuteNonQuery()
                End Using
            Next
            _prikljuceno = 0
        End Sub

        Public Overrides Function ExecuteNonQuery() As Integer
            Try
                Using cmd As SqliteCommand = ZaSqlite()
                    Return cmd.ExecuteNonQuery()
                End Using
            Catch ex As SqliteException
                Throw New OleDbException(ex)
            Finally
                Odvoji()
            End Try
        End Function

        Public Overrides Function ExecuteScalar() As Object
            Using r As OleDbDataReader = ExecuteReader()
                If r.FieldCount > 0 AndAlso r.Read() Then Return r.GetValue(0)
            End Using
            Return Nothing
        End Function

        Public Shadows Function ExecuteReader() As OleDbDataReader
            Return ExecuteReader(CommandBehavior.Default)
        End Function

        Public Shadows Function ExecuteReader(ByVal behavior As CommandBehavior) As OleDbDataReader
            Return New OleDbDataReader(Me, behavior)
        End Function

        Protected Overrides Function ExecuteDbDataReader(ByVal behavior As CommandBehavior) As DbDataReader
            Return ExecuteReader(behavior)
        End Function

    End Class

    ''' <summary>The OleDb types the program names.</summary>
    Public Enum OleDbType
        [Date] = 7
        [Integer] = 3
    End Enum

    Public NotInheritable Class OleDbParameter
        Inherits DbParameter

        Private _tip As OleDbType
        Friend TipZadat As Boolean

        Public Sub New()
        End Sub

        Public Sub New(ByVal name As String, ByVal value As Object)
            ParameterName = name
            Me.Value = value
        End Sub

        ''' <summary>When set, the value is converted to this type before it is sent.</summary>
        Public Property OleDbType As OleDbType
            Get
                Return _tip
            End Get
            Set(ByVal value As OleDbType)
                _tip = value
                TipZadat = True
            End Set
        End Property

        ''' <summary>
        ''' DbType and OleDbType are separate here, so setting one leaves the other as it was,
        ''' whereas in OleDb setting either changes both.
        ''' </summary>
        Public Overrides Property DbType As DbType = DbType.Object
        Public Overrides Property Direction As ParameterDirection = ParameterDirection.Input
        Public Overrides Property IsNullable As Boolean
        Public Overrides Property ParameterName As String = ""
        Public Overrides Property Size As Integer
        Public Overrides Property SourceColumn As String = ""
        Public Overrides Property SourceColumnNullMapping As Boolean
        Public Overrides Property SourceVersion As DataRowVersion = DataRowVersion.Current
        Public Overrides Property Value As Object

        ''' <summary>
        ''' Clears TipZadat but keeps the OleDbType value; OleDb's ResetDbType resets both types to
        ''' what Value implies.
        ''' </summary>
        Public Overrides Sub ResetDbType()
            DbType = DbType.Object
            TipZadat = False
        End Sub
    End Class

    Public NotInheritable Class OleDbParameterCollection
        Inherits DbParameterCollection

        Private ReadOnly _lista As New List(Of OleDbParameter)

        ''' <summary>
        ''' Accepts Nothing and a parameter already held by another collection, where OleDb throws
        ''' ArgumentNullException or ArgumentException.
        ''' </summary>
        Public Overloads Function Add(ByVal value As OleDbParameter) As OleDbParameter
            _lista.Add(value)
            Return value
        End Function

        Public Overloads Overrides Function Add(ByVal value As Object) As Integer
            _lista.Add(CType(value, OleDbParameter))
            Return _lista.Count - 1
        End Function

        Public Function AddWithValue(ByVal parameterName As String, ByVal value As Object) As OleDbParameter
            Return Add(New OleDbParameter(parameterName, value))
        End Function

        Public Overrides Sub AddRange(ByVal values As Array)
            For Each v As Object In values
                Add(v)
            Next
        End Sub

        Public Overrides Sub Clear()
            _lista.Clear()
        End Sub

        Public Overrides ReadOnly Property Count As Integer
            Get
                Return _lista.Count
            End Get
        End Property

        Default Public Shadows Property Item(ByVal index As Integer) As OleDbParameter
            Get
                Return _lista(index)
            End Get
            Set(ByVal value As OleDbParameter)
                _lista(index) = value
            End Set
        End Property

        Public Overrides ReadOnly Property SyncRoot As Object
            Get
                Return _lista
            End Get
        End Property

        Public Overrides Function Contains(ByVal value As Object) As Boolean
            Return _lista.Contains(TryCast(value, OleDbParameter))
        End Function

        Public Overrides Function Contains(ByVal value As String) As Boolean
            Return IndexOf(value) >= 0
        End Function

        Public Overrides Sub CopyTo(ByVal array As Array, ByVal index As Integer)
            CType(_lista, ICollection).CopyTo(array, index)
        End Sub

        Public Overrides Function GetEnumerator() As IEnumerator
            Return _lista.GetEnumerator()
        End Function

        Protected Overrides Function GetParameter(ByVal index As Integer) As DbParameter
            Return _lista(index)
        End Function

        Protected Overrides Function GetParameter(ByVal parameterName As String) As DbParameter
            ' For an unknown name IndexOf gives -1, so the list throws ArgumentOutOfRangeException
            ' here, where OleDb throws IndexOutOfRangeException.
            Return _lista(IndexOf(parameterName))
        End Function

        Public Overrides Function IndexOf(ByVal value As Object) As Integer
            Return _lista.IndexOf(TryCast(value, OleDbParameter))
        End Function

        Public Overrides Function IndexOf(ByVal parameterName As String) As Integer
            Return _lista.FindIndex(Function(p) String.Equals(p.ParameterName, parameterName, StringComparison.OrdinalIgnoreCase))
        End Function

        Public Overrides Sub Insert(ByVal index As Integer, ByVal value As Object)
            _lista.Insert(index, CType(value, OleDbParameter))
        End Sub

        Public Overrides Sub Remove(ByVal value As Object)
            _lista.Remove(CType(value, OleDbParameter))
        End Sub

        Public Overrides Sub RemoveAt(ByVal index As Integer)
            _lista.RemoveAt(index)
        End Sub

        Public Overrides Sub RemoveAt(ByVal parameterName As String)
            _lista.RemoveAt(IndexOf(parameterName))
        End Sub

        Protected Overrides Sub SetParameter(ByVal index As Integer, ByVal value As DbParameter)
            _lista(index) = CType(value, OleDbParameter)
        End Sub

        Protected Overrides Sub SetParameter(ByVal parameterName As String, ByVal value As DbParameter)
            _lista(IndexOf(parameterName)) = CType(value, OleDbParameter)
        End Sub
    End Class

End Namespace
