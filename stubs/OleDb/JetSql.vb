' Stand-in for the Jet 4.0 engine's SQL dialect (there is no Jet on this machine): turns the Jet
' SQL that the program writes into SQLite SQL for Microsoft.Data.Sqlite, registers the Jet
' functions the SQL calls as SQLite functions, and converts values between the two as Jet types
' them (dates are kept in the file as text 'yyyy-MM-dd HH:mm:ss', Yes/No as -1/0).
Imports System.Globalization
Imports Microsoft.Data.Sqlite

Namespace Global.System.Data.OleDb

    Friend NotInheritable Class JetSql

        Private Shared ReadOnly Inv As CultureInfo = CultureInfo.InvariantCulture
        Private Shared ReadOnly Us As CultureInfo = NapraviUs()
        Private Shared ReadOnly Formati As String() = {"yyyy-MM-dd HH:mm:ss", "yyyy-MM-dd", "yyyy-MM-dd HH:mm:ss.FFFFFFF", "yyyy-MM-ddTHH:mm:ss"}

        Private Shared Function NapraviUs() As CultureInfo
            ' Jet reads #m/d/yy# with years 00-29 as 20xx and 30-99 as 19xx.
            Dim c As New CultureInfo("en-US", False)
            c.DateTimeFormat.Calendar.TwoDigitYearMax = 2029
            Return c
        End Function

        Friend Shared Function DatumTekst(ByVal d As DateTime) As String
            Return d.ToString("yyyy-MM-dd HH:mm:ss", Inv)
        End Function

        ''' <summary>A stored or typed date as Date; Nothing when the value is no date.</summary>
        Friend Shared Function UDatum(ByVal v As Object) As Object
            Dim d As DateTime
            If TypeOf v Is DateTime Then Return v
            If TypeOf v Is Double OrElse TypeOf v Is Long Then Return DateTime.FromOADate(Convert.ToDouble(v))
            If TypeOf v Is String Then
                Dim s As String = CStr(v).Trim()
                If DateTime.TryParseExact(s, Formati, Inv, DateTimeStyles.None, d) Then Return d
                If DateTime.TryParse(s, Us, DateTimeStyles.AllowWhiteSpaces, d) Then Return d
            End If
            Return Nothing
        End Function

        ''' <summary>Value of an OleDbParameter as SQLite stores it.</summary>
        Friend Shared Function USqlite(ByVal p As OleDbParameter) As Object
            Dim v As Object = p.Value
            If v Is Nothing OrElse TypeOf v Is DBNull Then Return DBNull.Value
            If p.TipZadat Then
                Select Case p.OleDbType
                    Case OleDbType.Integer : v = CInt(v)
                    Case OleDbType.Date : v = CDate(v)
                End Select
            End If
            If TypeOf v Is DateTime Then Return DatumTekst(CDate(v))
            If TypeOf v Is Boolean Then Return If(CBool(v), -1, 0)
            If TypeOf v Is Decimal OrElse TypeOf v Is Single Then Return Convert.ToDouble(v, Inv)
            If TypeOf v Is Char Then Return v.ToString()
            Return v
        End Function

        ''' <summary>
        ''' The .NET type Jet gives a column of this declared type; for a column with no declared
        ''' type (an expression) the type is read off its values.
        ''' </summary>
        Friend Shared Function TipKolone(ByVal deklarisan As String, ByVal vrednosti As IEnumerable(Of Object)) As Type
            Dim t As String = If(deklarisan, "").ToUpperInvariant()
            If t.IndexOf("("c) >= 0 Then t = t.Substring(0, t.IndexOf("("c))
            Select Case t.Trim()
                Case "DATETIME", "DATE", "TIME", "TIMESTAMP" : Return GetType(DateTime)
                Case "BIT", "YESNO", "BOOLEAN", "BOOL", "LOGICAL" : Return GetType(Boolean)
                Case "BYTE", "TINYINT" : Return GetType(Byte)
                Case "SMALLINT", "SHORT", "INT2" : Return GetType(Short)
                Case "INTEGER", "INT", "LONG", "COUNTER", "AUTOINCREMENT", "INT4" : Return GetType(Integer)
                Case "BIGINT" : Return GetType(Long)
                Case "CURRENCY", "MONEY", "DECIMAL", "NUMERIC" : Return GetType(Decimal)
                Case "SINGLE" : Return GetType(Single)
                Case "DOUBLE", "FLOAT", "REAL", "NUMBER" : Return GetType(Double)
                Case "BLOB", "LONGBINARY", "IMAGE", "OLEOBJECT", "BINARY", "VARBINARY" : Return GetType(Byte())
                Case "" : Exit Select
                Case Else : Return GetType(String)
            End Select
            Dim tip As Type = Nothing
            For Each v As Object In vrednosti
                If TypeOf v Is DBNull Then Continue For
                Dim sada As Type
                If TypeOf v Is Long Then
                    sada = If(CLng(v) >= Integer.MinValue AndAlso CLng(v) <= Integer.MaxValue, GetType(Integer), GetType(Long))
                ElseIf TypeOf v Is Double Then
                    sada = GetType(Double)
                ElseIf TypeOf v Is String Then
                    sada = If(DateTime.TryParseExact(CStr(v), Formati(0), Inv, DateTimeStyles.None, Nothing), GetType(DateTime), GetType(String))
                Else
                    sada = v.GetType()
                End If
                If tip Is Nothing OrElse tip Is sada Then
                    tip = sada
                ElseIf (tip Is GetType(Integer) OrElse tip Is GetType(Long) OrElse tip Is GetType(Double)) AndAlso
                       (sada Is GetType(Integer) OrElse sada Is GetType(Long) OrElse sada Is GetType(Double)) Then
                    tip = If(tip Is GetType(Double) OrElse sada Is GetType(Double), GetType(Double), GetType(Long))
                Else
                    tip = GetType(String)
                End If
            Next
            Return If(tip, GetType(Object))
        End Function

        ''' <summary>A value read from SQLite, converted to the column's type.</summary>
        Friend Shared Function IzSqlite(ByVal v As Object, ByVal tip As Type) As Object
            If v Is Nothing OrElse TypeOf v Is DBNull Then Return DBNull.Value
            If tip Is GetType(Object) OrElse tip Is v.GetType() Then Return v
            Try
                If tip Is GetType(DateTime) Then Return If(UDatum(v), DBNull.Value)
                If tip Is GetType(Boolean) Then
                    If TypeOf v Is String Then Return CBool(v)
                    Return Convert.ToDouble(v, Inv) <> 0
                End If
                If tip Is GetType(String) Then
                    If TypeOf v Is Byte() Then Return Text.Encoding.UTF8.GetString(CType(v, Byte()))
                    Return Convert.ToString(v, Inv)
                End If
                If tip Is GetType(Byte()) Then
                    If TypeOf v Is String Then Return Text.Encoding.UTF8.GetBytes(CStr(v))
                    Return DBNull.Value
                End If
                Return Convert.ChangeType(v, tip, Inv)
            Catch ex As FormatException
                Return DBNull.Value
            Catch ex As InvalidCastException
                Return DBNull.Value
            End Try
        End Function

        ' ---------------------------------------------------------------------------------------
        ' SQL translation
        ' ---------------------------------------------------------------------------------------

        Private Enum Vrsta
            Rec          ' word: keyword, name, function
            Ime          ' [bracketed name]
            Tekst        ' 'string'
            Broj
            Razmak
            Znak
        End Enum

        Private Class Token
            Public V As Vrsta
            Public T As String
            Public Sub New(ByVal vrsta As Vrsta, ByVal tekst As String)
                V = vrsta : T = tekst
            End Sub
            Public Function Je(ByVal rec As String) As Boolean
                Return V = Vrsta.Rec AndAlso String.Equals(T, rec, StringComparison.OrdinalIgnoreCase)
            End Function
        End Class

        Private Shared Function Razbij(ByVal sql As String) As List(Of Token)
            Dim lista As New List(Of Token)
            Dim i As Integer = 0
            While i < sql.Length
                Dim c As Char = sql(i)
                Dim j As Integer = i + 1
                If c = "'"c OrElse c = """"c Then
                    ' Jet takes "..." as a string too; both become '...'.
                    Dim sb As New Text.StringBuilder()
                    While j < sql.Length
                        If sql(j) = c Then
                            If j + 1 < sql.Length AndAlso sql(j + 1) = c Then
                                sb.Append(c) : j += 2 : Continue While
                            End If
                            Exit While
                        End If
                        sb.Append(sql(j)) : j += 1
                    End While
                    lista.Add(New Token(Vrsta.Tekst, "'" & sb.ToString().Replace("'", "''") & "'"))
                    j += 1
                ElseIf c = "["c Then
                    While j < sql.Length AndAlso sql(j) <> "]"c : j += 1 : End While
                    j = Math.Min(j + 1, sql.Length)
                    lista.Add(New Token(Vrsta.Ime, sql.Substring(i, j - i)))
                ElseIf c = "#"c Then
                    While j < sql.Length AndAlso sql(j) <> "#"c : j += 1 : End While
                    Dim d As Object = UDatum(sql.Substring(i + 1, Math.Min(j, sql.Length) - i - 1))
                    If d Is Nothing Then Throw New OleDbException("Syntax error in date in query expression '" & sql.Substring(i) & "'.", 0)
                    lista.Add(New Token(Vrsta.Tekst, "'" & DatumTekst(CDate(d)) & "'"))
                    j += 1
                ElseIf Char.IsLetter(c) OrElse c = "_"c Then
                    While j < sql.Length AndAlso (Char.IsLetterOrDigit(sql(j)) OrElse sql(j) = "_"c) : j += 1 : End While
                    lista.Add(New Token(Vrsta.Rec, sql.Substring(i, j - i)))
                ElseIf Char.IsDigit(c) Then
                    While j < sql.Length AndAlso (Char.IsDigit(sql(j)) OrElse sql(j) = "."c OrElse
                          (Char.ToUpperInvariant(sql(j)) = "E"c AndAlso j + 1 < sql.Length AndAlso (Char.IsDigit(sql(j + 1)) OrElse
                           ((sql(j + 1) = "-"c OrElse sql(j + 1) = "+"c) AndAlso j + 2 < sql.Length AndAlso Char.IsDigit(sql(j + 2))))))
                        j += If(Char.ToUpperInvariant(sql(j)) = "E"c AndAlso Not Char.IsDigit(sql(j + 1)), 2, 1)
                    End While
                    lista.Add(New Token(Vrsta.Broj, sql.Substring(i, j - i)))
                    ' Jet reads "1AND" as 1 AND; SQLite needs the space.
                    If j < sql.Length AndAlso (Char.IsLetter(sql(j)) OrElse sql(j) = "_"c) Then lista.Add(New Token(Vrsta.Razmak, " "))
                ElseIf Char.IsWhiteSpace(c) Then
                    While j < sql.Length AndAlso Char.IsWhiteSpace(sql(j)) : j += 1 : End While
                    lista.Add(New Token(Vrsta.Razmak, " "))
                Else
                    lista.Add(New Token(Vrsta.Znak, c.ToString()))
                End If
                i = j
            End While
            Return lista
        End Function

        Private Shared Function Spoji(ByVal t As List(Of Token), ByVal od As Integer, ByVal kraj As Integer) As String
            Dim sb As New Text.StringBuilder()
            For k As Integer = od To kraj - 1
                sb.Append(t(k).T)
            Next
            Return sb.ToString().Trim()
        End Function

        ''' <summary>Index of the next non-blank token after k, or -1.</summary>
        Private Shared Function Sledeci(ByVal t As List(Of Token), ByVal k As Integer) As Integer
            For m As Integer = k + 1 To t.Count - 1
                If t(m).V <> Vrsta.Razmak Then Return m
            Next
            Return -1
        End Function

        ''' <summary>Indexes of the given words standing outside parentheses.</summary>
        Private Shared Function NaVrhu(ByVal t As List(Of Token), ByVal ParamArray reci As String()) As List(Of Integer)
            Dim nadjeno As New List(Of Integer)
            Dim dubina As Integer = 0
            For k As Integer = 0 To t.Count - 1
                If t(k).T = "(" Then dubina += 1
                If t(k).T = ")" Then dubina -= 1
                If dubina = 0 Then
                    For Each r As String In reci
                        If t(k).Je(r) OrElse (t(k).V = Vrsta.Znak AndAlso t(k).T = r) Then nadjeno.Add(k)
                    Next
                End If
            Next
            Return nadjeno
        End Function

        ''' <summary>
        ''' Jet SQL into SQLite SQL. Each parameter becomes @p1, @p2...: the n-th ? is @pn; a name
        ''' declared in a leading PARAMETERS clause, or else a name in imena (the names given to
        ''' the command's parameters), is @p and its position there. A table of another file,
        ''' "T IN 'file'", becomes jet_inN.T, the file going to spoljne (attached as jet_inN).
        ''' </summary>
        Friend Shared Function Prevedi(ByVal sql As String, ByVal imena As IList(Of String), Optional ByVal spoljne As List(Of String) = Nothing,
                                       Optional ByVal kolone As Func(Of String, IList(Of String)) = Nothing) As String
            ' Jet compares text without regard to case, so WHERE Name = 'abc' also matches 'ABC'
            ' there. The SQL made here keeps SQLite's default comparison, which, unlike Jet, tells
            ' upper and lower case apart in =, <, ORDER BY, GROUP BY and DISTINCT.
            Dim t As List(Of Token) = Razbij(sql)
            Dim p As Integer = Sledeci(t, -1)
            Dim deklarisano As Boolean = p >= 0 AndAlso t(p).Je("PARAMETERS")
            If deklarisano Then
                ' PARAMETERS a Long, [b c] DateTime; -> the declared names, in order.
                imena = New List(Of String)
                Dim kraj As Integer = t.FindIndex(Function(x) x.T = ";")
                If kraj < 0 Then kraj = t.Count - 1
                Dim k As Integer = Sledeci(t, p)
                While k >= 0 AndAlso k < kraj
                    imena.Add(t(k).T.Trim("["c, "]"c))
                    While k < kraj AndAlso t(k).T <> "," : k += 1 : End While
                    k = Sledeci(t, k)
                End While
                t.RemoveRange(0, kraj + 1)
            End If
            While t.Count > 0 AndAlso t(0).V = Vrsta.Razmak : t.RemoveAt(0) : End While
            While t.Count > 0 AndAlso (t(t.Count - 1).V = Vrsta.Razmak OrElse t(t.Count - 1).T = ";") : t.RemoveAt(t.Count - 1) : End While

            If Not deklarisano AndAlso t.Exists(Function(x) x.T = "?") Then imena = Nothing
            Dim upitnik As Integer = 0
            ' Only the cases below are rewritten. Jet's Mod, \ and ^ operators pass through
            ' unchanged, and SQLite, unlike Jet, does not read any of them as an operator.
            For k As Integer = 0 To t.Count - 1
                Dim tk As Token = t(k)
                If tk.V = Vrsta.Znak AndAlso tk.T = "?" Then
                    upitnik += 1 : tk.T = "@p" & upitnik
                ElseIf tk.V = Vrsta.Znak AndAlso tk.T = "&" Then
                    ' Jet's & treats Null as empty text, so 'a' & Null gives 'a'. SQLite's ||
                    ' gives NULL when either side is NULL, so here such a joined text comes out
                    ' NULL, unlike Jet.
                    tk.T = "||"
                ElseIf (tk.V = Vrsta.Rec OrElse tk.V = Vrsta.Ime) AndAlso imena IsNot Nothing AndAlso
                       (k = 0 OrElse t(k - 1).T <> ".") AndAlso imena.Contains(tk.T.Trim("["c, "]"c), StringComparer.OrdinalIgnoreCase) Then
                    tk.T = "@p" & (IndexOf(imena, tk.T.Trim("["c, "]"c)) + 1)
                ElseIf tk.Je("True") Then
                    tk.T = "-1"
                ElseIf tk.Je("False") Then
                    tk.T = "0"
                ElseIf tk.Je("DISTINCTROW") Then
                    ' Jet's DISTINCTROW drops only rows that repeat whole records of the
                    ' underlying tables, so it keeps two rows from different records even when
                    ' their selected columns are equal. DISTINCT here drops every row whose
                    ' selected columns match another, so those two records give one row, unlike
                    ' Jet.
                    tk.T = "DISTINCT"
                ElseIf (tk.Je("LEFT") OrElse tk.Je("RIGHT")) AndAlso Sledeci(t, k) > 0 AndAlso t(Sledeci(t, k)).T = "(" Then
                    ' LEFT( and RIGHT( are Jet string functions; in SQLite LEFT is only a join word.
                    tk.T = "Jet" & tk.T
                ElseIf tk.Je("IN") AndAlso spoljne IsNot Nothing AndAlso Sledeci(t, k) > 0 AndAlso t(Sledeci(t, k)).V = Vrsta.Tekst Then
                    Dim fajl As Token = t(Sledeci(t, k))
                    Dim ime As Integer = k - 1
                    While ime > 0 AndAlso t(ime).V = Vrsta.Razmak : ime -= 1 : End While
                    spoljne.Add(fajl.T.Substring(1, fajl.T.Length - 2).Replace("''", "'"))
                    t(ime).T = "jet_in" & spoljne.Count & "." & t(ime).T
                    tk.T = "" : fajl.T = ""
                ElseIf tk.V = Vrsta.Broj AndAlso UGrupi(t, k) Then
                    ' Jet groups by a constant as by nothing; SQLite would take it as a column number.
                    tk.T = "'" & tk.T & "'"
                End If
            Next

            p = Sledeci(t, -1)
            If p >= 0 AndAlso t(p).Je("INSERT") Then
                DodajKolone(t, kolone)
            ElseIf p >= 0 AndAlso t(p).Je("DELETE") Then
                ' DELETE * FROM T and DELETE T.* FROM T -> DELETE FROM T
                Dim f As Integer = t.FindIndex(Function(x) x.Je("FROM"))
                If f > p Then t.RemoveRange(p + 1, f - p - 1) : t.Insert(p + 1, New Token(Vrsta.Razmak, " "))
            ElseIf p >= 0 AndAlso t(p).Je("UPDATE") Then
                Return PrevediUpdate(t)
            End If
            Return Spoji(t, 0, t.Count)
        End Function

        ''' <summary>Whether number token k is a whole term of a GROUP BY list.</summary>
        Private Shared Function UGrupi(ByVal t As List(Of Token), ByVal k As Integer) As Boolean
            Dim posle As Integer = Sledeci(t, k)
            If posle >= 0 AndAlso t(posle).T <> "," AndAlso t(posle).T <> ")" AndAlso t(posle).V <> Vrsta.Rec Then Return False
            Dim pre As Integer = k - 1
            While pre >= 0 AndAlso t(pre).V = Vrsta.Razmak : pre -= 1 : End While
            If pre < 0 OrElse (t(pre).T <> "," AndAlso Not t(pre).Je("BY")) Then Return False
            Dim dubina As Integer = 0
            For m As Integer = pre To 0 Step -1
                If t(m).T = ")" Then dubina += 1
                If t(m).T = "(" Then dubina -= 1
                If dubina < 0 Then Return False
                If dubina = 0 AndAlso t(m).V = Vrsta.Rec Then
                    If t(m).Je("GROUP") Then Return True
                    For Each r As String In {"SELECT", "FROM", "WHERE", "HAVING", "ORDER", "VALUES", "SET", "ON"}
                        If t(m).Je(r) Then Return False
                    Next
                End If
            Next
            Return False
        End Function

        ''' <summary>
        ''' INSERT INTO T SELECT a, x AS b ... FROM: Jet puts each column into T's column of the same
        ''' name, SQLite by position; the names (for SELECT * FROM S, S's columns as kolone gives
        ''' them) become T's column list.
        ''' </summary>
        Private Shared Sub DodajKolone(ByVal t As List(Of Token), ByVal kolone As Func(Of String, IList(Of String)))
            Dim s As Integer = Sledeci(t, Sledeci(t, Sledeci(t, 0)))
            If s < 0 OrElse Not t(s).Je("SELECT") Then Return
            Dim od As Integer = Sledeci(t, s)
            If od >= 0 AndAlso (t(od).Je("DISTINCT") OrElse t(od).Je("DISTINCTROW")) Then od = Sledeci(t, od)
            Dim iz As List(Of Integer) = NaVrhu(t, "FROM")
            If od < 0 OrElse iz.Count = 0 Then Return
            Dim lista As List(Of Token) = t.GetRange(od, iz(0) - od)
            Dim izvor As Integer = Sledeci(t, iz(0))
            Dim posle As Integer = If(izvor > 0, Sledeci(t, izvor), -1)
            If Spoji(lista, 0, lista.Count) = "*" Then
                If kolone Is Nothing OrElse izvor < 0 OrElse (t(izvor).V <> Vrsta.Rec AndAlso t(izvor).V <> Vrsta.Ime) OrElse
                   (posle >= 0 AndAlso Not (t(posle).Je("WHERE") OrElse t(posle).Je("ORDER") OrElse t(posle).Je("GROUP"))) Then Return
                Dim sve As IList(Of String) = kolone(t(izvor).T.Trim("["c, "]"c))
                If sve.Count > 0 Then t.Insert(s, New Token(Vrsta.Znak, "([" & String.Join("], [", sve) & "]) "))
                Return
            End If
            Dim zarezi As List(Of Integer) = NaVrhu(lista, ",")
            zarezi.Add(lista.Count)
            Dim imena As New List(Of String)
            Dim pocetak As Integer = 0
            For Each z As Integer In zarezi
                ' the alias, or the name after the last dot of a plain column
                Dim kraj As Integer = z - 1
                While kraj >= pocetak AndAlso lista(kraj).V = Vrsta.Razmak : kraj -= 1 : End While
                If kraj < pocetak OrElse (lista(kraj).V <> Vrsta.Rec AndAlso lista(kraj).V <> Vrsta.Ime) Then Return
                Dim ispred As Integer = kraj - 1
                While ispred >= pocetak AndAlso lista(ispred).V = Vrsta.Razmak : ispred -= 1 : End While
                If ispred >= pocetak AndAlso Not lista(ispred).Je("AS") AndAlso lista(ispred).T <> "." Then Return
                imena.Add(lista(kraj).T)
                pocetak = z + 1
            Next
            t.Insert(s, New Token(Vrsta.Znak, "(" & String.Join(", ", imena) & ") "))
        End Sub

        Private Shared Function IndexOf(ByVal imena As IList(Of String), ByVal ime As String) As Integer
            For k As Integer = 0 To imena.Count - 1
                If String.Equals(imena(k), ime, StringComparison.OrdinalIgnoreCase) Then Return k
            Next
            Return -1
        End Function

        ''' <summary>
        ''' UPDATE A INNER JOIN B ON c SET A.x = e WHERE w -> UPDATE A SET x = e FROM B WHERE (c) AND (w);
        ''' SQLite takes no table name before a SET column.
        ''' </summary>
        Private Shared Function PrevediUpdate(ByVal t As List(Of Token)) As String
            Dim setovi As List(Of Integer) = NaVrhu(t, "SET")
            If setovi.Count = 0 Then Return Spoji(t, 0, t.Count)
            Dim s As Integer = setovi(0)
            Dim gde As List(Of Integer) = NaVrhu(t, "WHERE")
            Dim w As Integer = If(gde.Count > 0, gde(0), t.Count)

            ' the tables: UPDATE A [INNER|LEFT|RIGHT [OUTER] JOIN B ON c]...
            Dim deo As List(Of Token) = t.GetRange(0, s)
            Dim spojevi As List(Of Integer) = NaVrhu(deo, "JOIN")
            Dim cilj As String
            Dim ostale As New List(Of String)
            Dim uslovi As New List(Of String)
            If spojevi.Count = 0 Then
                cilj = Spoji(deo, 1, deo.Count)
            Else
                cilj = Spoji(deo, 1, PocetakSpoja(deo, spojevi(0)))
                For n As Integer = 0 To spojevi.Count - 1
                    Dim kraj As Integer = If(n + 1 < spojevi.Count, PocetakSpoja(deo, spojevi(n + 1)), deo.Count)
                    Dim ispred As List(Of Integer) = NaVrhu(deo.GetRange(0, kraj), "ON")
                    Dim na As Integer = ispred(ispred.Count - 1)
                    ostale.Add(Spoji(deo, spojevi(n) + 1, na))
                    ' The ON condition is joined to the WHERE with AND whatever the join kind, so
                    ' a LEFT or RIGHT JOIN acts as INNER here. Target rows without a match in the
                    ' other table are left unchanged, while Jet's outer-join update also updates
                    ' them.
                    uslovi.Add("(" & Spoji(deo, na + 1, kraj) & ")")
                Next
            End If

            ' SET A.x = ..., [A].[y] = ... -> SET x = ..., [y] = ...
            Dim dodele As New List(Of String)
            Dim kvalifikator As String = Nothing
            Dim skup As List(Of Token) = t.GetRange(s + 1, w - s - 1)
            Dim zarezi As List(Of Integer) = NaVrhu(skup, ",")
            zarezi.Add(skup.Count)
            Dim od As Integer = 0
            For Each z As Integer In zarezi
                Dim a As Integer = Sledeci(skup, od - 1)
                If a >= 0 AndAlso a < z AndAlso (skup(a).V = Vrsta.Rec OrElse skup(a).V = Vrsta.Ime) AndAlso
                   a + 1 < z AndAlso skup(a + 1).T = "." Then
                    If kvalifikator Is Nothing Then kvalifikator = skup(a).T.Trim("["c, "]"c)
                    a += 2
                End If
                dodele.Add(Spoji(skup, If(a >= 0 AndAlso a < z, a, od), z))
                od = z + 1
            Next

            ' Jet updates the table that the SET names, which need not be the first one.
            For n As Integer = 0 To ostale.Count - 1
                Dim reci As String() = ostale(n).Split(" "c)
                If kvalifikator IsNot Nothing AndAlso reci(reci.Length - 1).Trim("["c, "]"c).Equals(kvalifikator, StringComparison.OrdinalIgnoreCase) Then
                    Dim prvi As String = cilj
                    cilj = ostale(n)
                    ostale(n) = prvi
                    Exit For
                End If
            Next

            Dim sql As String = "UPDATE " & cilj & " SET " & String.Join(", ", dodele)
            If ostale.Count > 0 Then sql &= " FROM " & String.Join(", ", ostale)
            If w < t.Count Then uslovi.Add("(" & Spoji(t, w + 1, t.Count) & ")")
            If uslovi.Count > 0 Then sql &= " WHERE " & String.Join(" AND ", uslovi)
            Return sql
        End Function

        ''' <summary>The first word of "INNER JOIN", "LEFT OUTER JOIN"... that ends at JOIN index j.</summary>
        Private Shared Function PocetakSpoja(ByVal t As List(Of Token), ByVal j As Integer) As Integer
            Dim k As Integer = j
            Do
                Dim m As Integer = k - 1
                While m >= 0 AndAlso t(m).V = Vrsta.Razmak : m -= 1 : End While
                If m >= 0 AndAlso (t(m).Je("INNER") OrElse t(m).Je("LEFT") OrElse t(m).Je("RIGHT") OrElse t(m).Je("OUTER")) Then
                    k = m
                Else
                    Return k
                End If
            Loop
        End Function

        ' ---------------------------------------------------------------------------------------
        ' Jet functions used inside the SQL
        ' ---------------------------------------------------------------------------------------

        Private Shared Function Nema(ByVal v As Object) As Boolean
            Return v Is Nothing OrElse TypeOf v Is DBNull
        End Function

        ''' <summary>A stored value as VB would see it: date text as Date.</summary>
        Private Shared Function KaoVb(ByVal v As Object) As Object
            If TypeOf v Is String AndAlso DateTime.TryParseExact(CStr(v), Formati(0), Inv, DateTimeStyles.None, Nothing) Then Return UDatum(v)
            Return v
        End Function

        Private Shared Function Dan(ByVal v As Object) As DateTime
            Dim d As Object = UDatum(v)
            If d Is Nothing Then Throw New InvalidCastException("Data type mismatch in criteria expression.")
            Return CDate(d)
        End Function

        ''' <summary>
        ''' Jet's Format: numbers as VB formats them; for a date, m is the month except right
        ''' after an hour (then minutes, as n is), and / is the date separator.
        ''' </summary>
        Private Shared Function Formatiraj(ByVal v As Object, ByVal f As String) As String
            ' Jet's Format knows named date formats such as "Short Date" or "Long Time", and the
            ' letters y (day of year), w, ww and q. None of these is handled here: each letter
            ' goes on as a .NET format letter or a literal, so the text differs from Jet's
            ' (Format(d, "y") gives the two-digit year, not the day of the year).
            If Not TypeOf v Is DateTime Then Return Strings.Format(v, f)
            Dim sb As New Text.StringBuilder()
            Dim posleSata As Boolean = False
            For Each z As Char In f
                Select Case z
                    Case "m"c, "M"c : sb.Append(If(posleSata, "m"c, "M"c))
                    Case "n"c, "N"c : sb.Append("m"c)
                    ' With AM/PM or A/P in the format, Jet shows h as a 12-hour hour and prints
                    ' the half of the day. Here h always becomes the 24-hour H and AM/PM is not
                    ' recognised: its A and P stay literal and its M, coming after a letter, turns
                    ' into the month.
                    Case "h"c, "H"c : sb.Append("H"c) : posleSata = True
                    Case Else : sb.Append(z) : If Char.IsLetter(z) Then posleSata = False
                End Select
            Next
            Dim nf As String = sb.ToString()
            Return CDate(v).ToString(If(nf.Length = 1, "%" & nf, nf), Inv)
        End Function

        ''' <summary>
        ''' Jet turns a text bound for a date column into a date ("12/12/26" as 12 Dec 2026): on
        ''' each table with date columns, a temporary trigger stores such a text as the date it reads as.
        ''' </summary>
        Friend Shared Sub DatumskeKolone(ByVal c As SqliteConnection)
            Dim kolone As New Dictionary(Of String, List(Of String))
            Using cmd As SqliteCommand = c.CreateCommand()
                cmd.CommandText = "SELECT m.name, p.name FROM sqlite_master m, pragma_table_info(m.name) p WHERE m.type = 'table' AND upper(p.type) IN ('DATETIME', 'DATE', 'TIME', 'TIMESTAMP')"
                Using r As SqliteDataReader = cmd.ExecuteReader()
                    While r.Read()
                        If Not kolone.ContainsKey(r.GetString(0)) Then kolone(r.GetString(0)) = New List(Of String)
                        kolone(r.GetString(0)).Add("[" & r.GetString(1) & "]")
                    End While
                End Using
                Dim sb As New Text.StringBuilder()
                For Each t As KeyValuePair(Of String, List(Of String)) In kolone
                    Dim uslov As String = String.Join(" OR ", t.Value.Select(Function(k) "NEW." & k & " NOT GLOB '[0-9][0-9][0-9][0-9]-*'"))
                    Dim skup As String = String.Join(", ", t.Value.Select(Function(k) k & " = JetDatum(" & k & ")"))
                    For Each dogadjaj As String In {"INSERT", "UPDATE OF " & String.Join(", ", t.Value)}
                        sb.Append("CREATE TEMP TRIGGER [jet_datum_" & t.Key & "_" & Left(dogadjaj, 6) & "] AFTER " & dogadjaj & " ON [" & t.Key &
                                  "] WHEN " & uslov & " BEGIN UPDATE [" & t.Key & "] SET " & skup & " WHERE rowid = NEW.rowid; END;")
                    Next
                Next
                cmd.CommandText = sb.ToString()
                If sb.Length > 0 Then cmd.ExecuteNonQuery()
            End Using
        End Sub

        Friend Shared Sub Registruj(ByVal c As SqliteConnection)
            c.CreateFunction("JetDatum", Function(v As Object) If(TypeOf v Is String AndAlso UDatum(v) IsNot Nothing, DatumTekst(CDate(UDatum(v))), v))
            c.CreateFunction("Val", Function(v As Object) If(Nema(v), CObj(DBNull.Value), Conversion.Val(CStr(v))))
            c.CreateFunction("CInt", Function(v As Object) If(Nema(v), CObj(DBNull.Value), CShort(v)))
            c.CreateFunction("CLng", Function(v As Object) If(Nema(v), CObj(DBNull.Value), CInt(v)))
            c.CreateFunction("CDbl", Function(v As Object) If(Nema(v), CObj(DBNull.Value), CDbl(v)))
            ' Jet's CCur gives a Currency rounded to four decimal places. Here the digits beyond
            ' four are kept and the result is a Double, so CCur(1.23456) gives 1.23456 rather than
            ' Jet's 1.2346.
            c.CreateFunction("CCur", Function(v As Object) If(Nema(v), CObj(DBNull.Value), CDbl(CDec(v))))
            c.CreateFunction("CStr", Function(v As Object) If(Nema(v), CObj(DBNull.Value), CStr(KaoVb(v))))
            c.CreateFunction("CDate", Function(v As Object) If(Nema(v), CObj(DBNull.Value), DatumTekst(Dan(v))))
            c.CreateFunction("DateValue", Function(v As Object) If(Nema(v), CObj(DBNull.Value), DatumTekst(Dan(v).Date)))
            c.CreateFunction("Year", Function(v As Object) If(Nema(v), CObj(DBNull.Value), Dan(v).Year))
            c.CreateFunction("Month", Function(v As Object) If(Nema(v), CObj(DBNull.Value), Dan(v).Month))
            c.CreateFunction("Day", Function(v As Object) If(Nema(v), CObj(DBNull.Value), Dan(v).Day))
            c.CreateFunction("Now", Function() DatumTekst(DateTime.Now))
            c.CreateFunction("Date", Function() DatumTekst(DateTime.Today))
            c.CreateFunction("Format", Function(v As Object) If(Nema(v), CObj(DBNull.Value), CStr(KaoVb(v))))
            c.CreateFunction("Format", Function(v As Object, f As Object) If(Nema(v), CObj(DBNull.Value), Formatiraj(KaoVb(v), CStr(f))))
            c.CreateFunction("JetLeft", Function(v As Object, n As Object) If(Nema(v), CObj(DBNull.Value), Strings.Left(CStr(v), CInt(n))))
            c.CreateFunction("JetRight", Function(v As Object, n As Object) If(Nema(v), CObj(DBNull.Value), Strings.Right(CStr(v), CInt(n))))
            c.CreateFunction("Mid", Function(v As Object, s As Object) If(Nema(v), CObj(DBNull.Value), Strings.Mid(CStr(v), CInt(s))))
            c.CreateFunction("Mid", Function(v As Object, s As Object, n As Object) If(Nema(v), CObj(DBNull.Value), Strings.Mid(CStr(v), CInt(s), CInt(n))))
            c.CreateFunction("Len", Function(v As Object) If(Nema(v), CObj(DBNull.Value), Strings.Len(CStr(v))))
            c.CreateFunction("UCase", Function(v As Object) If(Nema(v), CObj(DBNull.Value), UCase(CStr(v))))
            c.CreateFunction("LCase", Function(v As Object) If(Nema(v), CObj(DBNull.Value), LCase(CStr(v))))
            c.CreateFunction("Int", Function(v As Object) If(Nema(v), CObj(DBNull.Value), Math.Floor(CDbl(v))))
            ' Jet rounds half to even, as VB's Round does.
            c.CreateFunction("Round", Function(v As Object) If(Nema(v), CObj(DBNull.Value), Math.Round(CDbl(v))))
            c.CreateFunction("Round", Function(v As Object, n As Object) If(Nema(v), CObj(DBNull.Value), Math.Round(CDbl(v), CInt(n))))
            c.CreateAggregate("First", CType(Nothing, Tuple(Of Object)), Function(a As Tuple(Of Object), v As Object) If(a, Tuple.Create(v)), Function(a As Tuple(Of Object)) If(a Is Nothing, DBNull.Value, a.Item1))
            c.CreateAggregate("Last", CType(Nothing, Tuple(Of Object)), Function(a As Tuple(Of Object), v As Object) Tuple.Create(v), Function(a As Tuple(Of Object)) If(a Is Nothing, DBNull.Value, a.Item1))
        End Sub

    End Class

End Namespace
