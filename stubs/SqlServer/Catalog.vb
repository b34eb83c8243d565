' Stand-in for Microsoft SQL Server (see README, "Stand-ins"): what the PostgreSQL catalog says about
' names (for case-insensitive lookups) and about result columns (types, keys, base tables), cached
' per database until a statement changes the schema.
Imports System.Collections.Concurrent
Imports System.Threading
Imports Npgsql

Friend Class PgColumnInfo
    Public Table As String
    Public Column As String
    Public NotNull As Boolean
    Public Identity As Boolean
    Public TypeName As String
    Public IsKey As Boolean
    Public IsTable As Boolean
End Class

Friend Module Catalog
    Private _generation As Integer
    Private ReadOnly _names As New ConcurrentDictionary(Of String, Tuple(Of Integer, NameMap))
    Private ReadOnly _columns As New ConcurrentDictionary(Of String, Tuple(Of Integer, ConcurrentDictionary(Of Long, Dictionary(Of Integer, PgColumnInfo))))

    ''' <summary>Called after any statement that may change names or columns.</summary>
    Public Sub Changed()
        Interlocked.Increment(_generation)
    End Sub

    Public Function Names(database As String, connection As NpgsqlConnection) As NameMap
        Dim generation = Volatile.Read(_generation)
        Dim cached As Tuple(Of Integer, NameMap) = Nothing
        If _names.TryGetValue(database, cached) AndAlso cached.Item1 = generation Then Return cached.Item2
        Dim map As New NameMap
        Using cmd As New NpgsqlCommand(
            "SELECT n.nspname, c.relname, a.attname FROM pg_class c JOIN pg_namespace n ON n.oid = c.relnamespace " &
            "LEFT JOIN pg_attribute a ON a.attrelid = c.oid AND a.attnum > 0 AND NOT a.attisdropped " &
            "WHERE (n.nspname IN ('dbo', 'sys') OR (n.nspname LIKE 'pg\_temp\_%' AND c.relname LIKE '#%')) " &
            "AND c.relkind IN ('r', 'v', 'm', 'p', 'f') ORDER BY n.nspname", connection)
            Using r = cmd.ExecuteReader()
                While r.Read()
                    Dim schema = r.GetString(0), relation = r.GetString(1)
                    ' Names are folded with ToLowerInvariant, so relation and column lookups in
                    ' this stub ignore case in every database, whereas SQL Server matches object
                    ' names by the database collation, which can be case-sensitive.
                    Dim key = relation.ToLowerInvariant()
                    Dim rel As RelationNames = Nothing
                    If Not map.Relations.TryGetValue(key, rel) Then
                        rel = New RelationNames With {.Schema = schema, .Name = relation}
                        map.Relations(key) = rel
                    End If
                    If rel.Schema = schema AndAlso Not r.IsDBNull(2) Then rel.Columns(r.GetString(2).ToLowerInvariant()) = r.GetString(2)
                End While
            End Using
        End Using
        _names(database) = Tuple.Create(generation, map)
        Return map
    End Function

    ''' <summary>Catalog facts for the given relation OIDs: OID -> attribute number -> column.</summary>
    Public Function Columns(database As String, connection As NpgsqlConnection, oids As IEnumerable(Of UInteger)) As ConcurrentDictionary(Of Long, Dictionary(Of Integer, PgColumnInfo))
        Dim generation = Volatile.Read(_generation)
        Dim cached As Tuple(Of Integer, ConcurrentDictionary(Of Long, Dictionary(Of Integer, PgColumnInfo))) = Nothing
        If Not _columns.TryGetValue(database, cached) OrElse cached.Item1 <> generation Then
            cached = Tuple.Create(generation, New ConcurrentDictionary(Of Long, Dictionary(Of Integer, PgColumnInfo)))
            _columns(database) = cached
        End If
        Dim known = cached.Item2
        Dim missing = oids.Select(Function(o) CLng(o)).Where(Function(o) Not known.ContainsKey(o)).Distinct().ToArray()
        If missing.Length > 0 Then
            ' A column of a view over one table is described as the column of that table it selects (its
            ' origin in the view's rule, else the one with the same name), as SQL Server's browse mode gives
            ' the base table of a view (a vw* view is committed through it, also a column renamed there);
            ' other view columns stay the view's own.
            Using cmd As New NpgsqlCommand(
                "SELECT a0.attrelid::int8, a0.attnum::int4, c.relname, a.attname, a.attnotnull, a.attidentity <> '', " &
                "CASE WHEN tn.nspname = 'sys' THEN t.typname ELSE '' END, " &
                "EXISTS (SELECT 1 FROM pg_index i WHERE i.indrelid = c.oid AND i.indisprimary AND a.attnum = ANY (i.indkey)), " &
                "c.relkind IN ('r', 'p') " &
                "FROM pg_attribute a0 JOIN pg_class c0 ON c0.oid = a0.attrelid " &
                "LEFT JOIN LATERAL (SELECT MIN(d.refobjid::int8)::oid AS base FROM pg_rewrite rw JOIN pg_depend d " &
                "ON d.classid = 'pg_rewrite'::regclass AND d.objid = rw.oid AND d.refclassid = 'pg_class'::regclass " &
                "AND d.refobjid <> c0.oid AND d.refobjsubid > 0 WHERE rw.ev_class = c0.oid AND c0.relkind = 'v' " &
                "HAVING COUNT(DISTINCT d.refobjid) = 1) v ON TRUE " &
                "LEFT JOIN LATERAL (SELECT MIN(m[3]::int4) AS attnum FROM pg_rewrite rw, regexp_matches(rw.ev_action::text, " &
                "':resno (\d+) [^{}]*:resorigtbl (\d+) :resorigcol (\d+)', 'g') m WHERE rw.ev_class = c0.oid " &
                "AND m[1]::int4 = a0.attnum AND m[2]::oid = v.base) o ON TRUE " &
                "LEFT JOIN pg_attribute ba ON ba.attrelid = v.base AND NOT ba.attisdropped " &
                "AND (ba.attnum = o.attnum OR o.attnum IS NULL AND ba.attname = a0.attname) " &
                "JOIN pg_attribute a ON a.attrelid = COALESCE(ba.attrelid, a0.attrelid) AND a.attnum = COALESCE(ba.attnum, a0.attnum) " &
                "JOIN pg_class c ON c.oid = a.attrelid JOIN pg_type t ON t.oid = a.atttypid " &
                "JOIN pg_namespace tn ON tn.oid = t.typnamespace " &
                "WHERE a0.attrelid = ANY ($1) AND a0.attnum > 0", connection)
                cmd.Parameters.Add(New NpgsqlParameter With {.Value = missing.Select(Function(o) CUInt(o)).ToArray(), .NpgsqlDbType = NpgsqlTypes.NpgsqlDbType.Array Or NpgsqlTypes.NpgsqlDbType.Oid})
                Dim found As New Dictionary(Of Long, Dictionary(Of Integer, PgColumnInfo))
                For Each o In missing
                    found(o) = New Dictionary(Of Integer, PgColumnInfo)
                Next
                Using r = cmd.ExecuteReader()
                    While r.Read()
                        found(r.GetInt64(0))(r.GetInt32(1)) = New PgColumnInfo With {
                            .Table = r.GetString(2), .Column = r.GetString(3), .NotNull = r.GetBoolean(4), .Identity = r.GetBoolean(5),
                            .TypeName = r.GetString(6), .IsKey = r.GetBoolean(7), .IsTable = r.GetBoolean(8)}
                    End While
                End Using
                For Each f In found
                    known(f.Key) = f.Value
                Next
            End Using
        End If
        Return known
    End Function
End Module
