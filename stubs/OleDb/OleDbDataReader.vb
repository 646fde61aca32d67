' Stand-in for System.Data.OleDb.OleDbDataReader over Microsoft.Data.Sqlite (Mono has no OleDb,
' and there is no Jet engine here). It reads the whole result at once and gives each column the
' type Jet would (see JetSql.TipKolone), and GetSchemaTable answers in OleDb's column order
' (ColumnName, ColumnOrdinal, ColumnSize, NumericPrecision, NumericScale, DataType, ...).
Imports System.Data.Common
Imports Microsoft.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public NotInheritable Class OleDbDataReader
        Inherits DbDataReader

        Private ReadOnly _imena As New List(Of String)
        Private ReadOnly _tipovi As New List(Of Type)
        Private ReadOnly _redovi As New List(Of Object())
        Private ReadOnly _sema As DataTable
        Private ReadOnly _promenjeno As Integer
        Private _red As Integer = -1
        Private _zatvoren As Boolean

        Friend Sub New(ByVal komanda As OleDbCommand, ByVal behavior As CommandBehavior)
            _sema = NovaSema()
            Try
                Using cmd As SqliteCommand = komanda.ZaSqlite()
                    Using r As SqliteDataReader = cmd.ExecuteReader()
                        Dim n As Integer = r.FieldCount
                        Dim izvor As DataTable = If(n > 0, r.GetSchemaTable(), Nothing)
                        If (behavior And CommandBehavior.SchemaOnly) = 0 Then
                            While r.Read()
                                Dim vrednosti(n - 1) As Object
                                r.GetValues(vrednosti)
                                _redovi.Add(vrednosti)
                            End While
                        End If
                        For i As Integer = 0 To n - 1
                            Dim kol As Integer = i
                            _imena.Add(r.GetName(i))
                            DodajKolonu(cmd.Connection, izvor.Rows(i), i, _redovi.Select(Function(red) red(kol)))
                        Next
                        For Each red As Object() In _redovi
                            For i As Integer = 0 To n - 1
                                red(i) = JetSql.IzSqlite(red(i), _tipovi(i))
                            Next
                        Next
                        _promenjeno = r.RecordsAffected
                    End Using
                End Using
            Catch ex As SqliteException
                Throw New OleDbException(ex)
            Finally
                komanda.Odvoji()
            End Try
        End Sub

        Private Shared Function NovaSema() As DataTable
            Dim s As New DataTable("SchemaTable")
            s.Columns.Add("ColumnName", GetType(String))
            s.Columns.Add("ColumnOrdinal", GetType(Integer))
            s.Columns.Add("ColumnSize", GetType(Integer))
            s.Columns.Add("NumericPrecision", GetType(Short))
            s.Columns.Add("NumericScale", GetType(Short))
            s.Columns.Add("DataType", GetType(Type))
            s.Columns.Add("IsLong", GetType(Boolean))
            s.Columns.Add("AllowDBNull", GetType(Boolean))
            s.Columns.Add("IsReadOnly", GetType(Boolean))
            s.Columns.Add("IsUnique", GetType(Boolean))
            s.Columns.Add("IsKey", GetType(Boolean))
            s.Columns.Add("IsAutoIncrement", GetType(Boolean))
            s.Columns.Add("IsExpression", GetType(Boolean))
            s.Columns.Add("BaseTableName", GetType(String))
            s.Columns.Add("BaseColumnName", GetType(String))
            Return s
        End Function

        ''' <summary>
        ''' Type and schema row of column i: a table's column by its declared type (the full one,
        ''' with its size, from SQLite's catalogue), an expression by its values.
        ''' </summary>
        Private Sub DodajKolonu(ByVal baza As SqliteConnection, ByVal izvor As DataRow, ByVal i As Integer, ByVal vrednosti As IEnumerable(Of Object))
            Dim tabela As String = TryCast(izvor("BaseTableName"), String)
            Dim kolona As String = TryCast(izvor("BaseColumnName"), String)
            Dim deklarisan As String = Nothing, kol As String = Nothing
            Dim nijeNull, kljuc, auto As Integer
            Dim izraz As Boolean = String.IsNullOrEmpty(tabela) OrElse String.IsNullOrEmpty(kolona)
            If Not izraz Then
                SQLitePCL.raw.sqlite3_table_column_metadata(baza.Handle, Nothing, tabela, kolona, deklarisan, kol, nijeNull, kljuc, auto)
            End If
            Dim tip As Type = JetSql.TipKolone(deklarisan, vrednosti)
            _tipovi.Add(tip)
            Dim velicina As Integer = 0
            Dim m As Text.RegularExpressions.Match = Text.RegularExpressions.Regex.Match(If(deklarisan, ""), "\(\s*(\d+)")
            If tip Is GetType(String) Then
                Dim d As String = If(deklarisan, "").ToUpperInvariant()
                velicina = If(m.Success, CInt(m.Groups(1).Value), If(d.Contains("MEMO") OrElse d.Contains("LONG"), 536870910, 255))
            ElseIf tip Is GetType(Byte()) Then
                velicina = 1073741823
            ElseIf tip.IsValueType Then
                velicina = Runtime.InteropServices.Marshal.SizeOf(If(tip Is GetType(Boolean), GetType(Short), If(tip Is GetType(DateTime), GetType(Double), tip)))
            End If
            ' NumericPrecision and NumericScale are always DBNull and IsUnique always False in
            ' this stub, where OleDb fills precision and scale for numeric columns.
            _sema.Rows.Add(_imena(i), i, velicina, DBNull.Value, DBNull.Value, tip, velicina > 8000,
                           nijeNull = 0, izraz, False, kljuc <> 0, auto <> 0, izraz,
                           If(izraz, CObj(DBNull.Value), tabela), If(izraz, CObj(DBNull.Value), kolona))
        End Sub

        Public Overrides Function GetSchemaTable() As DataTable
            Return _sema
        End Function

        Public Overrides Function Read() As Boolean
            If _red < _redovi.Count Then _red += 1
            Return _red < _redovi.Count
        End Function

        ''' <summary>
        ''' Only one result set is kept, so NextResult always gives False here, where OleDb's moves
        ''' on to the next result of a batch.
        ''' </summary>
        Public Overrides Function NextResult() As Boolean
            _red = _redovi.Count
            Return False
        End Function

        ''' <summary>
        ''' Close only sets the flag: reads still work afterwards, and the connection stays open
        ''' even with CommandBehavior.CloseConnection. OleDb's reader throws on Read once closed and
        ''' closes the connection in that case.
        ''' </summary>
        Public Overrides Sub Close()
            _zatvoren = True
        End Sub

        Public Overrides ReadOnly Property IsClosed As Boolean
            Get
                Return _zatvoren
            End Get
        End Property

        Public Overrides ReadOnly Property Depth As Integer
            Get
                Return 0
            End Get
        End Property

        Public Overrides ReadOnly Property FieldCount As Integer
            Get
                Return _imena.Count
            End Get
        End Property

        Public Overrides ReadOnly Property HasRows As Boolean
            Get
                Return _redovi.Count > 0
            End Get
        End Property

        Public Overrides ReadOnly Property RecordsAffected As Integer
            Get
                Return _promenjeno
            End Get
        End Property

        Default Public Overrides ReadOnly Property Item(ByVal ordinal As Integer) As Object
            Get
                Return GetValue(ordinal)
            End Get
        End Property

        Default Public Overrides ReadOnly Property Item(ByVal name As String) As Object
            Get
                Return GetValue(GetOrdinal(name))
            End Get
        End Property

        Public Overrides Function GetName(ByVal ordinal As Integer) As String
            Return _imena(ordinal)
        End Function

        Public Overrides Function GetOrdinal(ByVal name As String) As Integer
            Dim i As Integer = _imena.FindIndex(Function(x) String.Equals(x, name, StringComparison.OrdinalIgnoreCase))
            If i < 0 Then Throw New IndexOutOfRangeException(name)
            Return i
        End Function

        Public Overrides Function GetFieldType(ByVal ordinal As Integer) As Type
            Return _tipovi(ordinal)
        End Function

        Public Overrides Function GetDataTypeName(ByVal ordinal As Integer) As String
            ' This gives the .NET type's name (String, Int32), not the provider type name OleDb
            ' returns, such as DBTYPE_I4.
            Return _tipovi(ordinal).Name
        End Function

        Public Overrides Function GetValue(ByVal ordinal As Integer) As Object
            If _red < 0 OrElse _red >= _redovi.Count Then Throw New InvalidOperationException("No data exists for the row/column.")
            Return _redovi(_red)(ordinal)
        End Function

        Public Overrides Function GetValues(ByVal values As Object()) As Integer
            Dim n As Integer = Math.Min(values.Length, FieldCount)
            For i As Integer = 0 To n - 1
                values(i) = GetValue(i)
            Next
            Return n
        End Function

        Public Overrides Function IsDBNull(ByVal ordinal As Integer) As Boolean
            Return TypeOf GetValue(ordinal) Is DBNull
        End Function

        ''' <summary>
        ''' These getters convert with Visual Basic's conversions, so a value of another type, such
        ''' as a Double for GetInt32 or a numeric string, is converted or rounded. OleDb's typed
        ''' getters throw InvalidCastException there.
        ''' </summary>
        Public Overrides Function GetBoolean(ByVal ordinal As Integer) As Boolean
            Return CBool(GetValue(ordinal))
        End Function

        Public Overrides Function GetByte(ByVal ordinal As Integer) As Byte
            Return CByte(GetValue(ordinal))
        End Function

        Public Overrides Function GetBytes(ByVal ordinal As Integer, ByVal dataOffset As Long, ByVal buffer As Byte(), ByVal bufferOffset As Integer, ByVal length As Integer) As Long
            Dim b As Byte() = CType(GetValue(ordinal), Byte())
            If buffer Is Nothing Then Return b.Length
            Dim n As Integer = CInt(Math.Max(0, Math.Min(length, b.Length - dataOffset)))
            Array.Copy(b, dataOffset, buffer, bufferOffset, n)
            Return n
        End Function

        Public Overrides Function GetChar(ByVal ordinal As Integer) As Char
            Return CChar(GetValue(ordinal))
        End Function

        Public Overrides Function GetChars(ByVal ordinal As Integer, ByVal dataOffset As Long, ByVal buffer As Char(), ByVal bufferOffset As Integer, ByVal length As Integer) As Long
            Dim s As String = CStr(GetValue(ordinal))
            If buffer Is Nothing Then Return s.Length
            Dim n As Integer = CInt(Math.Max(0, Math.Min(length, s.Length - dataOffset)))
            s.CopyTo(CInt(dataOffset), buffer, bufferOffset, n)
            Return n
        End Function

        Public Overrides Function GetDateTime(ByVal ordinal As Integer) As DateTime
            Return CDate(GetValue(ordinal))
        End Function

        Public Overrides Function GetDecimal(ByVal ordinal As Integer) As Decimal
            Return CDec(GetValue(ordinal))
        End Function

        Public Overrides Function GetDouble(ByVal ordinal As Integer) As Double
            Return CDbl(GetValue(ordinal))
        End Function

        Public Overrides Function GetFloat(ByVal ordinal As Integer) As Single
            Return CSng(GetValue(ordinal))
        End Function

        Public Overrides Function GetGuid(ByVal ordinal As Integer) As Guid
            Return CType(GetValue(ordinal), Guid)
        End Function

        Public Overrides Function GetInt16(ByVal ordinal As Integer) As Short
            Return CShort(GetValue(ordinal))
        End Function

        Public Overrides Function GetInt32(ByVal ordinal As Integer) As Integer
            Return CInt(GetValue(ordinal))
        End Function

        Public Overrides Function GetInt64(ByVal ordinal As Integer) As Long
            Return CLng(GetValue(ordinal))
        End Function

        Public Overrides Function GetString(ByVal ordinal As Integer) As String
            Return CStr(GetValue(ordinal))
        End Function

        Public Overrides Function GetEnumerator() As IEnumerator
            Return New DbEnumerator(Me)
        End Function

    End Class

End Namespace
