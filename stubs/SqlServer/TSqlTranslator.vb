' Stand-in for Microsoft SQL Server (see README, "Stand-ins"): rewrites one T-SQL statement into
' PostgreSQL. Only the forms the programs and the schema scripts send are rewritten: TOP n,
' [bracketed] and case-insensitive names, @variables and parameters, N'' literals, CONVERT/CAST types,
' DATEADD-style date parts, table hints, INSERT without INTO, DELETE without FROM, SQL Server's
' NULL ordering, "alias = expression" select items, LIKE without regard to case. Functions such as
' GETDATE, ISNULL, YEAR live in
' the database (Compat.pg.sql) and are not rewritten.
Imports System.Globalization
Imports NpgsqlTypes

Friend Class PgParam
    Public Value As Object
    Public Type As NpgsqlDbType
End Class

''' <summary>A T-SQL variable or parameter of the running batch.</summary>
Friend Class TSqlVariable
    Public Name As String
    Public Type As TSqlType
    Public Value As Object = DBNull.Value
    Public IsOutput As Boolean
End Class

''' <summary>A T-SQL data type and its PostgreSQL forms.</summary>
Friend Class TSqlType
    Public Name As String        ' T-SQL name with its arguments, as declared
    Public Column As String      ' PostgreSQL type for a table column
    Public Cast As String        ' PostgreSQL type for CAST and variables
    Public DbType As NpgsqlDbType

    Private Shared Function Make(name As String, column As String, cast As String, dbType As NpgsqlDbType) As TSqlType
        Return New TSqlType With {.Name = name, .Column = column, .Cast = cast, .DbType = dbType}
    End Function

    ''' <summary>Maps a T-SQL type name with its (already split) arguments; forCast is the CAST/CONVERT
    ''' default length of 30 for char types written without one.</summary>
    ''' <summary>Text columns compare without regard to case, as with SQL Server's usual collation.</summary>
    Private Const CaseInsensitive As String = " COLLATE sys.tsql_ci"

    Public BaseName As String    ' T-SQL name without arguments, lower case
    Public Args As List(Of String)

    Public Shared Function FromName(typeName As String, args As List(Of String), forCast As Boolean) As TSqlType
        Dim result = FromNameOnly(typeName, args, forCast)
        result.BaseName = typeName.ToLowerInvariant()
        result.Args = args
        Return result
    End Function

    Private Shared Function FromNameOnly(typeName As String, args As List(Of String), forCast As Boolean) As TSqlType
        Dim name = typeName.ToLowerInvariant()
        Dim full = name & If(args.Count > 0, "(" & String.Join(",", args) & ")", "")
        Dim isMax = args.Count > 0 AndAlso args(0).Equals("max", StringComparison.OrdinalIgnoreCase)
        Select Case name
            ' A CAST to bit goes to smallint here, so a nonzero value keeps its number instead of
            ' becoming 1 as it does in SQL Server's conversion to bit.
            Case "bit" : Return Make(full, "sys.bit", "smallint", NpgsqlDbType.Smallint)
            ' A CAST to tinyint likewise yields a smallint, so values outside 0 to 255 pass where
            ' SQL Server raises an arithmetic overflow.
            Case "tinyint" : Return Make(full, "sys.tinyint", "smallint", NpgsqlDbType.Smallint)
            Case "smallint" : Return Make(full, "smallint", "smallint", NpgsqlDbType.Smallint)
            Case "int", "integer" : Return Make(full, "integer", "integer", NpgsqlDbType.Integer)
            Case "bigint" : Return Make(full, "bigint", "bigint", NpgsqlDbType.Bigint)
            Case "decimal", "numeric", "dec"
                Dim p = If(args.Count > 0, args(0), "18")
                Dim s = If(args.Count > 1, args(1), "0")
                Return Make(full, "numeric(" & p & "," & s & ")", "numeric(" & p & "," & s & ")", NpgsqlDbType.Numeric)
            Case "money" : Return Make(full, "sys.money", "numeric(19,4)", NpgsqlDbType.Numeric)
            Case "smallmoney" : Return Make(full, "sys.smallmoney", "numeric(10,4)", NpgsqlDbType.Numeric)
            Case "float"
                Dim real = args.Count > 0 AndAlso Integer.Parse(args(0), CultureInfo.InvariantCulture) <= 24
                Return Make(full, If(real, "real", "double precision"), If(real, "real", "double precision"), If(real, NpgsqlDbType.Real, NpgsqlDbType.Double))
            Case "real" : Return Make(full, "real", "real", NpgsqlDbType.Real)
            ' SQL Server rounds datetime to increments of .000, .003 or .007 seconds, while
            ' timestamp(3) keeps every millisecond.
            Case "datetime" : Return Make(full, "timestamp(3)", "timestamp(3)", NpgsqlDbType.Timestamp)
            Case "smalldatetime" : Return Make(full, "timestamp(0)", "timestamp(0)", NpgsqlDbType.Timestamp)
            Case "datetime2"
                ' SQL Server keeps up to seven fractional digits for datetime2, and seven when
                ' none are written. Here the precision is capped at six, so datetime2 and
                ' datetime2(7) hold microseconds only.
                Dim p = If(args.Count > 0, Math.Min(6, Integer.Parse(args(0), CultureInfo.InvariantCulture)), 6)
                Return Make(full, "timestamp(" & p & ")", "timestamp(" & p & ")", NpgsqlDbType.Timestamp)
            Case "date" : Return Make(full, "date", "date", NpgsqlDbType.Date)
            Case "time" : Return Make(full, "time", "time", NpgsqlDbType.Time)
            Case "datetimeoffset" : Return Make(full, "timestamptz", "timestamptz", NpgsqlDbType.TimestampTz)
            Case "char", "nchar", "varchar", "nvarchar", "sysname"
                Dim fixedLength = name = "char" OrElse name = "nchar"
                If name = "sysname" Then Return Make(full, "varchar(128)" & CaseInsensitive, "varchar(128)", NpgsqlDbType.Unknown)
                If isMax Then Return Make(full, "text" & CaseInsensitive, "text", NpgsqlDbType.Unknown)
                Dim n = If(args.Count > 0, args(0), If(forCast, "30", "1"))
                Dim pg = If(fixedLength, "char(", "varchar(") & n & ")"
                Return Make(full, pg & CaseInsensitive, pg, NpgsqlDbType.Unknown)
            Case "text", "ntext" : Return Make(full, "text" & CaseInsensitive, "text", NpgsqlDbType.Unknown)
            Case "xml", "sql_variant" : Return Make(full, "text", "text", NpgsqlDbType.Unknown)
            Case "uniqueidentifier" : Return Make(full, "uuid", "uuid", NpgsqlDbType.Uuid)
            ' rowversion and timestamp become plain bytea, a type that fills in no value by
            ' itself, whereas SQL Server sets such a column on every insert and update.
            Case "binary", "varbinary", "image", "rowversion", "timestamp" : Return Make(full, "bytea", "bytea", NpgsqlDbType.Bytea)
        End Select
        Throw New TSqlException(2715, "Column, parameter, or variable: Cannot find data type " & typeName & ".")
    End Function

    ''' <summary>Reads a type at tokens(index): name [(args)]; index moves past it.</summary>
    Public Shared Function Read(tokens As List(Of Tok), ByRef index As Integer, forCast As Boolean) As TSqlType
        Dim name = tokens(index).Value
        index += 1
        ' sys.name or dbo.name
        If index + 1 < tokens.Count AndAlso tokens(index).IsOp(".") Then
            name = tokens(index + 1).Value
            index += 2
        End If
        Dim args As New List(Of String)
        If index < tokens.Count AndAlso tokens(index).IsOp("(") Then
            index += 1
            While index < tokens.Count AndAlso Not tokens(index).IsOp(")")
                If Not tokens(index).IsOp(",") Then args.Add(tokens(index).Value)
                index += 1
            End While
            index += 1
        End If
        Return FromName(name, args, forCast)
    End Function

    ''' <summary>The T-SQL type of a TDS parameter sent without a declaration.</summary>
    Public Shared Function FromTds(t As TdsTypeInfo) As TSqlType
        Select Case t.Type
            Case TdsType.Bit, TdsType.BitN : Return FromName("bit", New List(Of String), False)
            Case TdsType.Int1, TdsType.Int2 : Return FromName("smallint", New List(Of String), False)
            Case TdsType.Int4 : Return FromName("int", New List(Of String), False)
            Case TdsType.Int8 : Return FromName("bigint", New List(Of String), False)
            Case TdsType.IntN : Return FromName(If(t.Length = 8, "bigint", If(t.Length = 4, "int", "smallint")), New List(Of String), False)
            Case TdsType.Flt4 : Return FromName("real", New List(Of String), False)
            Case TdsType.Flt8, TdsType.FltN : Return FromName("float", New List(Of String), False)
            Case TdsType.Money, TdsType.Money4, TdsType.MoneyN : Return FromName("money", New List(Of String), False)
            Case TdsType.DecimalN, TdsType.NumericN, TdsType.Decimal1, TdsType.Numeric1
                Return FromName("decimal", New List(Of String) From {t.Precision.ToString(), t.Scale.ToString()}, False)
            Case TdsType.DateTime, TdsType.DateTimN, TdsType.DateTim4 : Return FromName("datetime", New List(Of String), False)
            Case TdsType.DateTime2N : Return FromName("datetime2", New List(Of String), False)
            Case TdsType.DateN : Return FromName("date", New List(Of String), False)
            Case TdsType.TimeN : Return FromName("time", New List(Of String), False)
            Case TdsType.DateTimeOffsetN : Return FromName("datetimeoffset", New List(Of String), False)
            Case TdsType.Guid : Return FromName("uniqueidentifier", New List(Of String), False)
            Case TdsType.BigVarBin, TdsType.BigBinary, TdsType.Image : Return FromName("varbinary", New List(Of String) From {"max"}, False)
            Case Else : Return FromName("nvarchar", New List(Of String) From {"max"}, False)
        End Select
    End Function

    ''' <summary>A value as PostgreSQL takes it for this type.</summary>
    Public Function ToPg(value As Object) As Object
        If value Is Nothing OrElse TypeOf value Is DBNull Then Return DBNull.Value
        Dim inv = CultureInfo.InvariantCulture
        Select Case DbType
            Case NpgsqlDbType.Smallint
                If TypeOf value Is Boolean Then Return CShort(If(CBool(value), 1, 0))
                Return Convert.ToInt16(value, inv)
            Case NpgsqlDbType.Integer : Return Convert.ToInt32(value, inv)
            Case NpgsqlDbType.Bigint : Return Convert.ToInt64(value, inv)
            Case NpgsqlDbType.Numeric : Return Convert.ToDecimal(value, inv)
            Case NpgsqlDbType.Double : Return Convert.ToDouble(value, inv)
            Case NpgsqlDbType.Real : Return Convert.ToSingle(value, inv)
            Case NpgsqlDbType.Timestamp, NpgsqlDbType.Date
                If TypeOf value Is DateTimeOffset Then Return CType(value, DateTimeOffset).DateTime
                Return Convert.ToDateTime(value, inv)
            Case NpgsqlDbType.TimestampTz
                If TypeOf value Is DateTimeOffset Then Return CType(value, DateTimeOffset).UtcDateTime
                Return Convert.ToDateTime(value, inv).ToUniversalTime()
            Case NpgsqlDbType.Time
                If TypeOf value Is TimeSpan Then Return value
                Return Convert.ToDateTime(value, inv).TimeOfDay
            Case NpgsqlDbType.Uuid
                If TypeOf value Is Guid Then Return value
                Return Guid.Parse(value.ToString())
            Case NpgsqlDbType.Bytea : Return value
            Case Else
                If TypeOf value Is String Then Return value
                If TypeOf value Is Date Then Return CDate(value).ToString("yyyy-MM-dd HH:mm:ss.fff", inv)
                Return Convert.ToString(value, inv)
        End Select
    End Function
End Class

''' <summary>Names of the current database as the catalog holds them, for case-insensitive lookups.</summary>
Friend Class NameMap
    ''' <summary>Relation name (lower case) to its name and its columns (lower case to name).</summary>
    Public ReadOnly Relations As New Dictionary(Of String, RelationNames)
End Class

Friend Class RelationNames
    Public Schema As String
    Public Name As String
    Public ReadOnly Columns As New Dictionary(Of String, String)
End Class

Friend Class Translation
    Public Sql As String
    Public ReadOnly Params As New List(Of PgParam)
    ''' <summary>Per select item of the outer SELECT: True where SQL Server gives the column no name.</summary>
    Public Anonymous As List(Of Boolean)
    ''' <summary>Names as the statement wrote them (lower case to written), for error messages.</summary>
    Public ReadOnly Written As New Dictionary(Of String, String)
End Class

Friend Class TSqlTranslator
    Private ReadOnly _names As NameMap
    Private ReadOnly _variable As Func(Of String, TSqlVariable)
    Private ReadOnly _systemValue As Func(Of String, Object)
    Private ReadOnly _database As String
    ''' <summary>Names not found in the catalog keep their case (the statement creates them).</summary>
    Public CreateMode As Boolean

    Private _scope As New Dictionary(Of String, String)
    Private _aliases As New Dictionary(Of String, String)
    Private _result As Translation
    Private ReadOnly _varIndex As New Dictionary(Of String, Integer)(StringComparer.OrdinalIgnoreCase)

    Private Shared ReadOnly Keywords As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase) From {
        "ADD", "ALL", "ALTER", "AND", "ANY", "AS", "ASC", "BEGIN", "BETWEEN", "BY", "CASCADE", "CASE", "CAST", "CHECK",
        "COLUMN", "COMMIT", "CONSTRAINT", "CREATE", "CROSS", "CURRENT_DATE", "CURRENT_USER", "DATABASE", "DEFAULT",
        "DELETE", "DESC", "DISTINCT", "DROP", "ELSE", "END", "ESCAPE", "EXCEPT", "EXISTS", "FOR", "FOREIGN", "FROM", "FULL",
        "GROUP", "HAVING", "IN", "INDEX", "INNER", "INSERT", "INTERSECT", "INTO", "IS", "JOIN", "KEY", "LEFT", "LIKE", "NOT",
        "NULL", "NULLIF", "OF", "ON", "OR", "ORDER", "OUTER", "OVER", "PARTITION", "PRIMARY", "REFERENCES", "RIGHT", "ROLLBACK",
        "SELECT", "SET", "SOME", "TABLE", "THEN", "TO", "TRUNCATE", "UNION", "UNIQUE", "UPDATE", "VALUES", "VIEW", "WHEN",
        "WHERE", "WITH", "NO", "ACTION", "IDENTITY", "COALESCE", "EXTRACT", "TRIM"}

    Private Shared ReadOnly TableHints As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase) From {
        "NOLOCK", "READUNCOMMITTED", "READCOMMITTED", "REPEATABLEREAD", "SERIALIZABLE", "UPDLOCK", "ROWLOCK",
        "PAGLOCK", "TABLOCK", "TABLOCKX", "HOLDLOCK", "READPAST", "XLOCK", "NOWAIT"}

    Public Sub New(names As NameMap, database As String, variable As Func(Of String, TSqlVariable), systemValue As Func(Of String, Object))
        _names = names
        _database = database
        _variable = variable
        _systemValue = systemValue
    End Sub

    Private Shared Function Raw(text As String) As Tok
        Return New Tok(TokKind.Op, text)
    End Function

    Public Shared Function Quote(name As String) As String
        Return """" & name.Replace("""", """""") & """"
    End Function

    Public Function Translate(source As List(Of Tok)) As Translation
        _result = New Translation
        Dim t As New List(Of Tok)(source)
        RewriteDatabaseQualifiers(t)
        RemoveHintsAndCollations(t)
        RewriteLike(t)
        RewriteShorthands(t)
        RewriteConvertAndCast(t)
        RewriteTop(t)
        RewriteOrderBy(t)
        If t.Count > 0 AndAlso t(0).IsWord("SELECT") Then
            _result.Anonymous = RewriteSelectList(t, 0)
        ElseIf t.Count > 2 AndAlso t(1).IsWord("VIEW") Then
            ' CREATE VIEW v AS SELECT alias = expression ...
            Dim first = t.FindIndex(Function(x) x.IsWord("SELECT"))
            If first > 0 Then RewriteSelectList(t, first)
        End If
        CollectScope(t)
        _result.Sql = Emit(t)
        Return _result
    End Function

    ''' <summary>The PostgreSQL text of an expression (condition or value) on its own.</summary>
    Public Function TranslateExpression(source As List(Of Tok)) As Translation
        Dim tokens As New List(Of Tok) From {New Tok(TokKind.Word, "SELECT")}
        tokens.AddRange(source)
        Dim result = Translate(tokens)
        result.Anonymous = Nothing
        Return result
    End Function

    Private Shared Function MatchParen(t As List(Of Tok), open As Integer) As Integer
        Dim depth = 0
        For i = open To t.Count - 1
            If t(i).IsOp("(") Then depth += 1
            If t(i).IsOp(")") Then
                depth -= 1
                If depth = 0 Then Return i
            End If
        Next
        Throw New TSqlException(102, "Incorrect syntax: missing ')'.")
    End Function

    ' Db.dbo.T and Db..T name the current database: the part is dropped. dbo.T.c (schema, table of that
    ' schema, column) stays as written, as SQL Server reads a three-part column.
    Private Sub RewriteDatabaseQualifiers(t As List(Of Tok))
        For i = t.Count - 4 To 0 Step -1
            If t(i).IsName AndAlso t(i + 1).IsOp(".") AndAlso (i = 0 OrElse Not t(i - 1).IsOp(".")) Then
                If t(i + 2).IsOp(".") AndAlso t(i + 3).IsName Then
                    CheckDatabase(t(i).Value)
                    t.RemoveRange(i, 2)
                    t.Insert(i, New Tok(TokKind.Word, "dbo"))
                ElseIf i + 4 < t.Count AndAlso t(i + 2).IsName AndAlso t(i + 3).IsOp(".") AndAlso t(i + 4).IsName Then
                    Dim rel As RelationNames = Nothing
                    If Not t(i).Value.Equals(_database, StringComparison.OrdinalIgnoreCase) AndAlso _names.Relations.TryGetValue(t(i + 2).Value.ToLowerInvariant(), rel) AndAlso
                       rel.Schema.Equals(t(i).Value, StringComparison.OrdinalIgnoreCase) Then Continue For
                    CheckDatabase(t(i).Value)
                    t.RemoveRange(i, 2)
                End If
            End If
        Next
    End Sub

    Private Sub CheckDatabase(name As String)
        ' SQL Server would resolve a name in another database of the same server, but here any
        ' database other than the current one is refused.
        If Not name.Equals(_database, StringComparison.OrdinalIgnoreCase) Then
            Throw New TSqlException(40515, "Reference to database '" & name & "' is not supported in this version of SQL Server (the stand-in reaches the current database only).")
        End If
    End Sub

    ' WITH (NOLOCK), (NOLOCK) and COLLATE name are dropped.
    Private Shared Sub RemoveHintsAndCollations(t As List(Of Tok))
        Dim i = 0
        While i < t.Count
            ' The COLLATE clause is dropped together with its collation name. A case-sensitive or
            ' binary collation asked for here therefore has no effect, where SQL Server would
            ' compare by it.
            If t(i).IsWord("COLLATE") AndAlso i + 1 < t.Count Then
                t.RemoveRange(i, 2)
                Continue While
            End If
            Dim start = i
            If t(i).IsWord("WITH") AndAlso i + 1 < t.Count AndAlso t(i + 1).IsOp("(") Then start = i + 1
            ' With the hints dropped, NOLOCK and READUNCOMMITTED never read uncommitted rows,
            ' since PostgreSQL never does. UPDLOCK, HOLDLOCK, TABLOCKX and the other locking hints
            ' take no extra locks.
            If t(start).IsOp("(") AndAlso start + 1 < t.Count AndAlso t(start + 1).Kind = TokKind.Word AndAlso TableHints.Contains(t(start + 1).Value) Then
                Dim close = MatchParen(t, start)
                t.RemoveRange(i, close - i + 1)
                Continue While
            End If
            i += 1
        End While
    End Sub

    ' x [NOT] LIKE p -> x COLLATE "C" [NOT] ILIKE p: SQL Server compares without regard to case, and the
    ' case-insensitive collation of the columns takes no pattern matching.
    Private Shared Sub RewriteLike(t As List(Of Tok))
        For i = t.Count - 1 To 1 Step -1
            If t(i).IsWord("LIKE") Then
                ' The pattern passes through unchanged. Under ILIKE, SQL Server's [ ] and [^ ]
                ' character-class wildcards match literal brackets, and a backslash, which is a
                ' plain character in SQL Server, acts as PostgreSQL's default escape.
                t(i) = Raw("ILIKE")
                t.Insert(If(t(i - 1).IsWord("NOT"), i - 1, i), Raw("COLLATE ""C"""))
            End If
        Next
    End Sub

    ' INSERT t -> INSERT INTO t; DELETE t -> DELETE FROM t; CHAR(n) -> chr(n)
    Private Shared Sub RewriteShorthands(t As List(Of Tok))
        If t.Count > 1 AndAlso t(0).IsWord("INSERT") AndAlso Not t(1).IsWord("INTO") Then t.Insert(1, New Tok(TokKind.Word, "INTO"))
        If t.Count > 1 AndAlso t(0).IsWord("DELETE") AndAlso Not t(1).IsWord("FROM") Then t.Insert(1, New Tok(TokKind.Word, "FROM"))
        For i = 0 To t.Count - 3
            If t(i + 1).IsOp("(") AndAlso t(i).IsWord("CHAR", "NCHAR") AndAlso (i = 0 OrElse Not t(i - 1).IsWord("AS")) Then
                t(i) = Raw("chr")
            End If
        Next
    End Sub

    ' CONVERT(type, expr[, style]) -> CAST(expr AS type) (with the style applied by sys.tsql_style);
    ' the type of CAST(expr AS type) becomes its PostgreSQL name.
    Private Sub RewriteConvertAndCast(t As List(Of Tok))
        For i = t.Count - 2 To 0 Step -1
            If t(i).IsWord("CONVERT") AndAlso t(i + 1).IsOp("(") Then
                Dim close = MatchParen(t, i + 1)
                Dim p = i + 2
                Dim type = TSqlType.Read(t, p, True)
                If Not t(p).IsOp(",") Then Throw New TSqlException(102, "Incorrect syntax near 'CONVERT'.")
                Dim args = SplitArgs(t, p + 1, close)
                Dim replacement As New List(Of Tok) From {Raw("CAST"), Raw("(")}
                If args.Count > 1 Then
                    replacement.Add(Raw("sys.tsql_style")) : replacement.Add(Raw("("))
                    replacement.AddRange(args(0)) : replacement.Add(Raw(",")) : replacement.AddRange(args(1))
                    replacement.Add(Raw(")"))
                Else
                    ' A datetime string may give its milliseconds after a colon (hh:mi:ss:mmm).
                    If args(0).Count = 1 AndAlso args(0)(0).Kind = TokKind.Str AndAlso type.Cast.StartsWith("timestamp") Then
                        args(0)(0).Value = System.Text.RegularExpressions.Regex.Replace(args(0)(0).Value, "(\d:\d\d:\d\d):(\d{1,3})\s*$", "$1.$2")
                    End If
                    replacement.AddRange(args(0))
                End If
                replacement.Add(Raw("AS")) : replacement.Add(Raw(type.Cast)) : replacement.Add(Raw(")"))
                t.RemoveRange(i, close - i + 1)
                t.InsertRange(i, replacement)
            ElseIf t(i).IsWord("CAST", "TRY_CAST") AndAlso t(i + 1).IsOp("(") Then
                Dim close = MatchParen(t, i + 1)
                Dim depth = 0
                For j = i + 1 To close
                    If t(j).IsOp("(") Then depth += 1
                    If t(j).IsOp(")") Then depth -= 1
                    If depth = 1 AndAlso t(j).IsWord("AS") Then
                        Dim p = j + 1
                        Dim type = TSqlType.Read(t, p, True)
                        t.RemoveRange(j + 1, close - j - 1)
                        t.Insert(j + 1, Raw(type.Cast))
                        t(j) = Raw("AS")
                        Exit For
                    End If
                Next
                ' TRY_CAST becomes a plain CAST, so a value that does not convert raises an error
                ' where SQL Server's TRY_CAST returns NULL.
                t(i) = Raw("CAST")
            End If
        Next
    End Sub

    Private Shared Function SplitArgs(t As List(Of Tok), start As Integer, close As Integer) As List(Of List(Of Tok))
        Dim args As New List(Of List(Of Tok)) From {New List(Of Tok)}
        Dim depth = 0
        For j = start To close - 1
            If t(j).IsOp("(") Then depth += 1
            If t(j).IsOp(")") Then depth -= 1
            If depth = 0 AndAlso t(j).IsOp(",") Then
                args.Add(New List(Of Tok))
            Else
                args(args.Count - 1).Add(t(j))
            End If
        Next
        Return args
    End Function

    ''' <summary>Where the query level that starts at index ends (closing parenthesis or end).</summary>
    Private Shared Function LevelEnd(t As List(Of Tok), start As Integer) As Integer
        Dim depth = 0
        For j = start To t.Count - 1
            If t(j).IsOp("(") Then depth += 1
            If t(j).IsOp(")") Then
                If depth = 0 Then Return j
                depth -= 1
            End If
        Next
        Return t.Count
    End Function

    ' SELECT [DISTINCT] TOP n / TOP (n) ... -> SELECT [DISTINCT] ... LIMIT n
    Private Shared Sub RewriteTop(t As List(Of Tok))
        For i = t.Count - 2 To 0 Step -1
            ' Only TOP after SELECT is rewritten. UPDATE TOP, DELETE TOP and INSERT TOP, which SQL
            ' Server accepts, keep TOP as written.
            If Not t(i).IsWord("SELECT") Then Continue For
            Dim p = i + 1
            If t(p).IsWord("DISTINCT", "ALL") Then p += 1
            If p >= t.Count OrElse Not t(p).IsWord("TOP") Then Continue For
            Dim count As List(Of Tok)
            Dim afterTop As Integer
            If t(p + 1).IsOp("(") Then
                Dim close = MatchParen(t, p + 1)
                count = t.GetRange(p + 1, close - p)
                afterTop = close + 1
            Else
                count = New List(Of Tok) From {t(p + 1)}
                afterTop = p + 2
            End If
            Dim percent = afterTop < t.Count AndAlso t(afterTop).IsWord("PERCENT")
            If afterTop < t.Count AndAlso t(afterTop).IsWord("WITH") Then Throw New TSqlException(102, "TOP WITH TIES is not supported by the stand-in.")
            Dim removeTo = If(percent, afterTop + 1, afterTop)
            t.RemoveRange(p, removeTo - p)
            If percent Then
                If count.Count = 1 AndAlso count(0).Value = "100" Then Continue For
                Throw New TSqlException(102, "TOP n PERCENT is not supported by the stand-in.")
            End If
            ' LIMIT goes to the end of the whole query level, past any UNION, EXCEPT or INTERSECT.
            ' It therefore limits the combined result, while SQL Server's TOP limits only the
            ' SELECT that carries it.
            Dim at = LevelEnd(t, p)
            Dim limit As New List(Of Tok) From {Raw("LIMIT")}
            limit.AddRange(count)
            t.InsertRange(at, limit)
        Next
    End Sub

    ' SQL Server sorts NULL as the lowest value: NULLS FIRST ascending, NULLS LAST descending.
    Private Shared Sub RewriteOrderBy(t As List(Of Tok))
        For i = t.Count - 2 To 0 Step -1
            If Not (t(i).IsWord("ORDER") AndAlso t(i + 1).IsWord("BY")) Then Continue For
            Dim depth = 0
            Dim j = i + 2
            While j <= t.Count
                Dim atEnd = j = t.Count
                If Not atEnd Then
                    If t(j).IsOp("(") Then depth += 1
                    If t(j).IsOp(")") Then
                        If depth = 0 Then atEnd = True Else depth -= 1
                    End If
                End If
                If Not atEnd AndAlso depth = 0 AndAlso t(j).Kind = TokKind.Op AndAlso t(j).Value = "LIMIT" Then atEnd = True
                If Not atEnd AndAlso depth = 0 AndAlso t(j).IsWord("OFFSET", "FOR", "OPTION", "UNION", "EXCEPT", "INTERSECT") Then atEnd = True
                If atEnd OrElse (depth = 0 AndAlso t(j).IsOp(",")) Then
                    Dim descending = t(j - 1).IsWord("DESC")
                    t.Insert(j, Raw(If(descending, "NULLS LAST", "NULLS FIRST")))
                    j += 1
                    If atEnd Then Exit While
                End If
                j += 1
            End While
        Next
    End Sub

    ''' <summary>Select items of the SELECT at index: "alias = expr" becomes "expr AS alias"; returns which
    ''' items have no name in SQL Server (expressions without alias); Nothing when an item is *.</summary>
    Private Shared Function RewriteSelectList(t As List(Of Tok), selectIndex As Integer) As List(Of Boolean)
        Dim p = selectIndex + 1
        If p < t.Count AndAlso t(p).IsWord("DISTINCT", "ALL") Then p += 1
        Dim items As New List(Of (Start As Integer, Finish As Integer))
        Dim depth = 0, caseDepth = 0
        Dim itemStart = p
        Dim j = p
        While True
            Dim atEnd = j >= t.Count
            If Not atEnd Then
                If t(j).IsOp("(") Then depth += 1
                If t(j).IsOp(")") Then
                    If depth = 0 Then atEnd = True Else depth -= 1
                End If
                If t(j).IsWord("CASE") Then caseDepth += 1
                If t(j).IsWord("END") AndAlso caseDepth > 0 Then caseDepth -= 1
                If depth = 0 AndAlso caseDepth = 0 AndAlso (t(j).IsWord("FROM", "INTO", "WHERE", "GROUP", "HAVING", "ORDER", "UNION", "EXCEPT", "INTERSECT", "FOR") OrElse
                   (t(j).Kind = TokKind.Op AndAlso t(j).Value = "LIMIT")) Then atEnd = True
            End If
            If atEnd OrElse (depth = 0 AndAlso caseDepth = 0 AndAlso t(j).IsOp(",")) Then
                items.Add((itemStart, j))
                itemStart = j + 1
                If atEnd Then Exit While
            End If
            j += 1
        End While
        Dim anonymous As New List(Of Boolean)
        Dim hasStar = False
        For k = items.Count - 1 To 0 Step -1
            Dim s = items(k).Start, f = items(k).Finish
            ' The "alias = expression" form is rewritten only when the alias is a name. The form
            ' 'alias' = expression with a string alias, which SQL Server also accepts, stays as
            ' written.
            If f - s >= 3 AndAlso t(s).IsName AndAlso t(s + 1).IsOp("=") Then
                ' alias = expression
                Dim aliasTok = t(s)
                t.Insert(f, New Tok(TokKind.QuotedId, aliasTok.Value))
                t.Insert(f, Raw("AS"))
                t.RemoveRange(s, 2)
                anonymous.Insert(0, False)
                Continue For
            End If
            If f > s AndAlso t(f - 1).IsOp("*") Then hasStar = True
            Dim isColumn = True
            For m = s To f - 1
                If Not (t(m).IsName OrElse t(m).IsOp(".")) Then isColumn = False
            Next
            Dim hasAlias = False
            If f - s >= 2 AndAlso t(f - 1).IsName AndAlso Not isColumn Then hasAlias = True
            If f - s >= 2 AndAlso t(f - 2).IsWord("AS") Then hasAlias = True
            If f - s >= 2 AndAlso t(f - 1).IsName AndAlso t(f - 2).IsName Then hasAlias = True
            If f - s >= 2 AndAlso t(f - 1).Kind = TokKind.Str AndAlso t(f - 2).IsWord("AS") Then
                t(f - 1) = New Tok(TokKind.QuotedId, t(f - 1).Value)
            End If
            anonymous.Insert(0, Not isColumn AndAlso Not hasAlias)
        Next
        Return If(hasStar, Nothing, anonymous)
    End Function

    Private Sub CollectScope(t As List(Of Tok))
        For i = 0 To t.Count - 1
            Dim tok = t(i)
            If Not tok.IsName Then Continue For
            Dim rel As RelationNames = Nothing
            If _names.Relations.TryGetValue(tok.Value.ToLowerInvariant(), rel) Then
                For Each c In rel.Columns
                    If Not _scope.ContainsKey(c.Key) Then _scope(c.Key) = c.Value
                Next
            End If
            If i > 0 AndAlso (t(i - 1).IsWord("AS") OrElse t(i - 1).IsOp("AS")) AndAlso Not _aliases.ContainsKey(tok.Value.ToLowerInvariant()) Then
                _aliases(tok.Value.ToLowerInvariant()) = tok.Value
            End If
        Next
    End Sub

    Private Function MapName(t As List(Of Tok), i As Integer) As String
        Dim tok = t(i)
        Dim key = tok.Value.ToLowerInvariant()
        If i >= 2 AndAlso t(i - 1).IsOp(".") AndAlso t(i - 2).IsName AndAlso
           (t(i - 2).Value.Equals("sys", StringComparison.OrdinalIgnoreCase) OrElse t(i - 2).Value.Equals("INFORMATION_SCHEMA", StringComparison.OrdinalIgnoreCase)) Then
            Return Quote(key)
        End If
        If key = "dbo" OrElse key = "sys" OrElse key = "information_schema" Then Return key
        If key.StartsWith("#") Then Return Quote(tok.Value)
        Dim found As String = Nothing
        Dim rel As RelationNames = Nothing
        If _names.Relations.TryGetValue(key, rel) Then Return Quote(rel.Name)
        If _scope.TryGetValue(key, found) Then Return Quote(found)
        If _aliases.TryGetValue(key, found) Then Return Quote(found)
        If CreateMode Then Return Quote(tok.Value)
        If tok.Kind = TokKind.QuotedId Then Return Quote(key)
        Return tok.Value
    End Function

    Private Function Emit(t As List(Of Tok)) As String
        Dim parts As New List(Of String)
        For i = 0 To t.Count - 1
            Dim tok = t(i)
            Select Case tok.Kind
                Case TokKind.Op
                    Select Case tok.Value
                        Case "!<" : parts.Add(">=")
                        Case "!>" : parts.Add("<=")
                        Case Else : parts.Add(tok.Value)
                    End Select
                Case TokKind.Num
                    parts.Add(tok.Value)
                Case TokKind.Str
                    parts.Add("'" & tok.Value.Replace("'", "''") & "'")
                Case TokKind.Hex
                    parts.Add("'\x" & tok.Value & "'::bytea")
                Case TokKind.Var
                    parts.Add(VariableRef(tok.Value))
                Case TokKind.SysVar
                    parts.Add(SystemValueRef(tok.Value))
                Case TokKind.QuotedId
                    _result.Written(tok.Value.ToLowerInvariant()) = tok.Value
                    parts.Add(MapName(t, i))
                Case TokKind.Word
                    _result.Written(tok.Value.ToLowerInvariant()) = tok.Value
                    Dim isCall = i + 1 < t.Count AndAlso t(i + 1).IsOp("(")
                    If Keywords.Contains(tok.Value) Then
                        parts.Add(tok.Value)
                    ElseIf isCall AndAlso Not tok.Value.StartsWith("#") AndAlso Not _names.Relations.ContainsKey(tok.Value.ToLowerInvariant()) AndAlso
                           Not (i > 0 AndAlso t(i - 1).IsWord("INTO", "TABLE", "REFERENCES", "ON", "VIEW")) Then
                        parts.Add(tok.Value.ToLowerInvariant())
                    Else
                        parts.Add(MapName(t, i))
                    End If
            End Select
        Next
        Return String.Join(" ", parts)
    End Function

    Private Function AddParam(value As Object, type As NpgsqlDbType) As String
        _result.Params.Add(New PgParam With {.Value = value, .Type = type})
        Return "$" & _result.Params.Count
    End Function

    Private Function VariableRef(name As String) As String
        Dim index As Integer
        If _varIndex.TryGetValue(name, index) Then Return "$" & index
        Dim v = _variable(name)
        If v Is Nothing Then Throw New TSqlException(137, "Must declare the scalar variable """ & name & """.", 15, 2)
        Dim ref = AddParam(v.Type.ToPg(v.Value), v.Type.DbType)
        _varIndex(name) = _result.Params.Count
        Return ref
    End Function

    Private Function SystemValueRef(name As String) As String
        Dim value = _systemValue(name)
        If value Is Nothing Then Throw New TSqlException(137, "Must declare the scalar variable """ & name & """.", 15, 2)
        Select Case True
            Case TypeOf value Is Integer : Return AddParam(value, NpgsqlDbType.Integer)
            Case TypeOf value Is Long : Return AddParam(value, NpgsqlDbType.Bigint)
            Case TypeOf value Is Decimal : Return AddParam(value, NpgsqlDbType.Numeric)
            Case TypeOf value Is DBNull : Return "NULL"
            Case Else : Return AddParam(value.ToString(), NpgsqlDbType.Text)
        End Select
    End Function
End Class
