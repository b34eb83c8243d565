' Stand-in for SQL-DMO (see README.md, "Stand-ins"): tables and what belongs to them (columns, keys,
' indexes, checks, triggers), read from SQL Server's catalog views; Script() writes SQL Server DDL and
' the alter calls run ALTER TABLE on the server.
Imports System.Globalization
Imports System.Reflection

Public Class Tables
    Inherits DmoCollection(Of Table2)

    Private ReadOnly _db As Database2

    Friend Sub New(db As Database2)
        _db = db
    End Sub

    Friend Overrides Function Load() As List(Of Table2)
        Dim r = Objects(_db, "U", "U", "U")
        Dim list As New List(Of Table2)
        For i = 0 To r.Rows.Count - 1
            list.Add(New Table2 With {.Db = _db, .ObjectId = r.Int(i, "object_id"), .Name = r.Text(i, "name"), .SystemObject = r.Flag(i, "is_ms_shipped")})
        Next
        Return list
    End Function

    Friend Overrides Function ItemName(item As Table2) As String
        Return item.Name
    End Function
End Class

Public Class Table2
    Friend Db As Database2
    Friend ObjectId As Integer
    Private _columns As Columns
    Private _indexes As Indexes
    Private _triggers As Triggers
    Private _checks As Checks
    Private _keys As Keys
    Private _indexColumns As Dictionary(Of Integer, List(Of String))
    Private _alter As List(Of String)

    Public Property Name As String = ""
    Public Property SystemObject As Boolean
    ''' <summary>The object id of the table (sysobjects.id).</summary>
    Public ReadOnly Property ID As Integer
        Get
            Return ObjectId
        End Get
    End Property
    ''' <summary>The server here keeps ANSI_NULLS on and has no full-text search.</summary>
    Public ReadOnly Property AnsiNullsStatus As Boolean = True
    Public ReadOnly Property FullTextCatalogName As String = ""
    Public ReadOnly Property FullTextIndex As Boolean = False

    Public ReadOnly Property Rows As Integer
        Get
            Return Db.Query("SELECT COUNT(*) AS row_count FROM " & Dbo(Name)).Int(0, "row_count")
        End Get
    End Property

    Public ReadOnly Property Columns As Columns
        Get
            If _columns Is Nothing Then _columns = New Columns(Db, ObjectId, Me)
            Return _columns
        End Get
    End Property

    Public ReadOnly Property Indexes As Indexes
        Get
            If _indexes Is Nothing Then _indexes = New Indexes(Db, ObjectId, Name, Me)
            Return _indexes
        End Get
    End Property

    Public ReadOnly Property Triggers As Triggers
        Get
            If _triggers Is Nothing Then _triggers = New Triggers(Db, ObjectId, Me)
            Return _triggers
        End Get
    End Property

    Public ReadOnly Property Checks As Checks
        Get
            If _checks Is Nothing Then _checks = New Checks(Me)
            Return _checks
        End Get
    End Property

    Public ReadOnly Property Keys As Keys
        Get
            If _keys Is Nothing Then _keys = New Keys(Me)
            Return _keys
        End Get
    End Property

    ''' <summary>Key columns of each index of the table, by index_id, in key order.</summary>
    Friend Function IndexColumns() As Dictionary(Of Integer, List(Of String))
        If _indexColumns Is Nothing Then _indexColumns = ReadIndexColumns(Db, ObjectId)
        Return _indexColumns
    End Function

    Friend Shared Function ReadIndexColumns(db As Database2, objectId As Integer) As Dictionary(Of Integer, List(Of String))
        Dim r = db.Query("SELECT ic.index_id, c.name FROM sys.index_columns ic " &
                         "JOIN sys.columns c ON c.object_id = ic.object_id AND c.column_id = ic.column_id " &
                         "WHERE ic.object_id = @p0 AND ic.is_included_column = 0 ORDER BY ic.index_id, ic.key_ordinal", objectId)
        Dim map As New Dictionary(Of Integer, List(Of String))
        For i = 0 To r.Rows.Count - 1
            Dim id = r.Int(i, "index_id")
            If Not map.ContainsKey(id) Then map(id) = New List(Of String)
            map(id).Add(r.Text(i, "name"))
        Next
        Return map
    End Function

    ''' <summary>After a change the collections are read again when next used.</summary>
    Friend Sub Changed()
        _indexColumns = Nothing
        For Each c As Object In {_columns, _indexes, _triggers, _checks, _keys}
            If c IsNot Nothing Then c.Refresh()
        Next
    End Sub

    ''' <summary>Runs a statement on the table now, or at DoAlterWithNoCheck inside BeginAlter.</summary>
    Friend Sub Alter(sql As String)
        If _alter IsNot Nothing Then
            _alter.Add(sql)
        Else
            Try
                Db.Query(sql)
            Finally
                Changed()
            End Try
        End If
    End Sub

    Public Sub BeginAlter()
        _alter = New List(Of String)
    End Sub

    ''' <summary>
    ''' Runs the queued statements as written, so a key or check queued with a plain ADD still
    ''' checks the existing rows; the library's DoAlterWithNoCheck applies the changes without
    ''' checking existing data against new constraints.
    ''' </summary>
    Public Sub DoAlterWithNoCheck()
        Dim pending = If(_alter, New List(Of String))
        _alter = Nothing
        Try
            For Each statement In pending
                Db.Query(statement)
            Next
        Finally
            Changed()
        End Try
    End Sub

    Public Sub Remove()
        Db.Query("DROP TABLE " & Dbo(Name))
        Db.Tables.Refresh()
    End Sub

    ''' <summary>CREATE TABLE with the columns (and the DRI the options name) plus indexes and triggers;
    ''' with Drops the DROP TABLE first. The database's own collation is left out.</summary>
    Public Function Script(Optional ScriptType As SQLDMO_SCRIPT_TYPE = SQLDMO_SCRIPT_TYPE.SQLDMOScript_Default, Optional ScriptFilePath As Object = Nothing,
                           Optional NewName As Object = Nothing, Optional Script2Type As Object = Nothing) As String
        ' ScriptFilePath, NewName and Script2Type are never read, here or in the other Script
        ' methods of this file: the script keeps the table's own name and is only returned, while
        ' the library scripts under NewName when one is given and writes to the file when a path
        ' is given.
        Dim sql = ""
        If Has(ScriptType, SQLDMO_SCRIPT_TYPE.SQLDMOScript_Drops) Then sql &= "DROP TABLE " & Dbo(Name) & Go
        If Not Creates(ScriptType) Then Return sql
        Dim lines As New List(Of String)
        For Each c In Columns
            lines.Add(vbTab & c.Definition(Db.DefaultCollation, Has(ScriptType, SQLDMO_SCRIPT_TYPE.SQLDMOScript_DRI_Defaults)))
        Next
        For Each k In Keys
            If (k.Type = SQLDMO_KEY_TYPE.SQLDMOKey_Primary AndAlso Has(ScriptType, SQLDMO_SCRIPT_TYPE.SQLDMOScript_DRI_PrimaryKey)) OrElse
               (k.Type = SQLDMO_KEY_TYPE.SQLDMOKey_Unique AndAlso Has(ScriptType, SQLDMO_SCRIPT_TYPE.SQLDMOScript_DRI_UniqueKeys)) OrElse
               (k.Type = SQLDMO_KEY_TYPE.SQLDMOKey_Foreign AndAlso Has(ScriptType, SQLDMO_SCRIPT_TYPE.SQLDMOScript_DRI_ForeignKeys)) Then
                lines.Add(vbTab & k.Clause())
            End If
        Next
        If Has(ScriptType, SQLDMO_SCRIPT_TYPE.SQLDMOScript_DRI_Checks) Then
            For Each ck In Checks
                lines.Add(vbTab & ck.Clause())
            Next
        End If
        sql &= "CREATE TABLE " & Dbo(Name) & " (" & vbCrLf & String.Join(" ," & vbCrLf, lines) & vbCrLf & ")" & Go
        If Has(ScriptType, SQLDMO_SCRIPT_TYPE.SQLDMOScript_Indexes) Then
            For Each ix In Indexes
                If (ix.Type And SQLDMO_INDEX_TYPE.SQLDMOIndex_DRIIndex) = 0 Then sql &= ix.Script()
            Next
        End If
        If Has(ScriptType, SQLDMO_SCRIPT_TYPE.SQLDMOScript_Triggers) Then
            For Each t In Triggers
                sql &= t.Script()
            Next
        End If
        Return sql
    End Function

    ''' <summary>First-level dependencies: column 1 the object type (4 view, 8 table), column 2 its
    ''' name, column 3 its owner. Children are the views on the table and the tables whose foreign keys
    ''' reference it; parents are the tables its foreign keys reference.</summary>
    Public Function EnumDependencies(Optional DependencyType As SQLDMO_DEPENDENCY_TYPE = SQLDMO_DEPENDENCY_TYPE.SQLDMODep_Parents) As QueryResults2
        ' With both Parents and Children set, only the children come back, and FirstLevelOnly is
        ' never read because only one level is ever listed; the library can return both directions
        ' and walks further levels when FirstLevelOnly is absent.
        If (DependencyType And SQLDMO_DEPENDENCY_TYPE.SQLDMODep_Children) <> 0 Then
            Return New QueryResults2(Db.Query(
                "SELECT 4 AS oType, v.name AS oObjName, 'dbo' AS oOwner FROM sys.views v " &
                "WHERE v.object_id IN (SELECT d.referencing_id FROM sys.sql_expression_dependencies d WHERE d.referenced_id = @p0) " &
                "UNION SELECT 8, t.name, 'dbo' FROM sys.tables t " &
                "WHERE t.object_id IN (SELECT f.parent_object_id FROM sys.foreign_keys f WHERE f.referenced_object_id = @p0) AND t.object_id <> @p0 " &
                "ORDER BY 1, 2", ObjectId))
        End If
        Return New QueryResults2(Db.Query(
            "SELECT 8 AS oType, t.name AS oObjName, 'dbo' AS oOwner FROM sys.tables t " &
            "WHERE t.object_id IN (SELECT f.referenced_object_id FROM sys.foreign_keys f WHERE f.parent_object_id = @p0) AND t.object_id <> @p0 " &
            "ORDER BY 2", ObjectId))
    End Function
End Class

Public Class Columns
    Inherits DmoCollection(Of Column2)

    Private ReadOnly _db As Database2
    Private ReadOnly _objectId As Integer
    Private ReadOnly _table As Table2
    Private ReadOnly _fixed As List(Of Column2)

    Friend Sub New(db As Database2, objectId As Integer, table As Table2)
        _db = db
        _objectId = objectId
        _table = table
    End Sub

    Friend Sub New(fixed As List(Of Column2))
        _fixed = fixed
    End Sub

    Friend Overrides Function Load() As List(Of Column2)
        If _fixed IsNot Nothing Then Return _fixed
        Dim r = _db.Query(
            "SELECT c.name, c.column_id, t.name AS type_name, bt.name AS base_type, c.max_length, c.precision, c.scale, " &
            "c.is_nullable, c.is_identity, c.is_computed, c.is_rowguidcol, c.collation_name, " &
            "d.name AS default_name, d.definition AS default_definition, ic.seed_value, ic.increment_value, cc.definition AS computed_definition " &
            "FROM sys.columns c JOIN sys.types t ON t.user_type_id = c.user_type_id " &
            "LEFT JOIN sys.types bt ON bt.user_type_id = c.system_type_id " &
            "LEFT JOIN sys.default_constraints d ON d.object_id = c.default_object_id " &
            "LEFT JOIN sys.identity_columns ic ON ic.object_id = c.object_id AND ic.column_id = c.column_id " &
            "LEFT JOIN sys.computed_columns cc ON cc.object_id = c.object_id AND cc.column_id = c.column_id " &
            "WHERE c.object_id = @p0 ORDER BY c.column_id", _objectId)
        Dim primaryKey As New List(Of String)
        If _table IsNot Nothing Then
            For Each k In _table.Keys
                If k.Type = SQLDMO_KEY_TYPE.SQLDMOKey_Primary Then primaryKey.AddRange(k.KeyColumns.List)
            Next
        End If
        Dim list As New List(Of Column2)
        For i = 0 To r.Rows.Count - 1
            Dim type = r.Text(i, "type_name")
            Dim length = r.Int(i, "max_length")
            If length > 0 AndAlso (type = "nchar" OrElse type = "nvarchar") Then length \= 2
            Dim c As New Column2 With {
                .Table = _table, .ID = r.Int(i, "column_id"), .Datatype = type,
                .PhysicalDatatype = If(r.Text(i, "base_type"), type), .Length = length,
                .NumericPrecision = r.Int(i, "precision"), .NumericScale = r.Int(i, "scale"),
                .Identity = r.Flag(i, "is_identity"), .IdentitySeed = r.Int(i, "seed_value"), .IdentityIncrement = r.Int(i, "increment_value"),
                .IsComputed = r.Flag(i, "is_computed"), .ComputedText = If(r.Text(i, "computed_definition"), ""),
                .IsRowGuidCol = r.Flag(i, "is_rowguidcol"), .Collation = r.Text(i, "collation_name")}
            c.SetLoaded(r.Text(i, "name"), r.Flag(i, "is_nullable"), r.Text(i, "default_name"), r.Text(i, "default_definition"))
            c.InPrimaryKey = primaryKey.Contains(c.Name, StringComparer.OrdinalIgnoreCase)
            list.Add(c)
        Next
        Return list
    End Function

    Friend Overrides Function ItemName(item As Column2) As String
        Return item.Name
    End Function

    ''' <summary>ALTER TABLE ... ADD the column (inside BeginAlter, at DoAlterWithNoCheck).</summary>
    Public Sub Add(Column As Column2)
        If _table Is Nothing Then Throw Fail("Columns can only be added to a table.")
        _table.Alter("ALTER TABLE " & Dbo(_table.Name) & " ADD " & Column.Definition(_db.DefaultCollation, True))
    End Sub
End Class

Public Class Column2
    Friend Table As Table2
    Private _name As String = ""
    Private _allowNulls As Boolean = True
    Private _attached As Boolean

    Public Sub New()
        DRIDefault = New DRIDefault(Me)
    End Sub

    Friend Sub SetLoaded(name As String, allowNulls As Boolean, defaultName As String, defaultText As String)
        _name = name
        _allowNulls = allowNulls
        DRIDefault.Load(defaultName, defaultText)
        _attached = Table IsNot Nothing
    End Sub

    Friend ReadOnly Property Attached As Boolean
        Get
            Return _attached
        End Get
    End Property

    ''' <summary>On a table column, renames it (sp_rename).</summary>
    Public Property Name As String
        Get
            Return _name
        End Get
        Set(value As String)
            If _attached Then
                Table.Db.Query("EXEC sp_rename @p0, @p1, 'COLUMN'", "dbo." & Table.Name & "." & _name, value)
                Table.Changed()
            End If
            _name = value
        End Set
    End Property

    ''' <summary>On a table column, runs ALTER COLUMN ... NULL / NOT NULL.</summary>
    Public Property AllowNulls As Boolean
        Get
            Return _allowNulls
        End Get
        Set(value As Boolean)
            If _attached Then Table.Alter(AlterColumn(TypeSpec(Datatype, Length, NumericPrecision, NumericScale), value))
            _allowNulls = value
        End Set
    End Property

    Public Property ID As Integer
    Public Property Datatype As String = ""
    Public Property PhysicalDatatype As String = ""
    Public Property Length As Integer
    Public Property NumericPrecision As Integer
    Public Property NumericScale As Integer
    Public Property Identity As Boolean
    Public Property IdentitySeed As Integer
    Public Property IdentityIncrement As Integer
    Public Property IsComputed As Boolean
    Public Property ComputedText As String = ""
    Public Property IsRowGuidCol As Boolean
    ''' <summary>Nothing for a column that holds no text.</summary>
    Public Property Collation As String
    Public Property NotForRepl As Boolean
    Public Property InPrimaryKey As Boolean
    ''' <summary>Bound defaults and rules (sp_bindefault/sp_bindrule) are not kept by the server here.</summary>
    Public Property [Default] As String = ""
    Public Property DefaultOwner As String = ""
    Public Property Rule As String = ""
    Public Property RuleOwner As String = ""
    Public ReadOnly Property AnsiPaddingStatus As Boolean = True
    Public ReadOnly Property FullTextIndex As Boolean = False
    Public ReadOnly Property [TypeOf] As Integer = 4
    Public ReadOnly Property DRIDefault As DRIDefault

    ''' <summary>The scalar properties, for copying one column onto another.</summary>
    Public ReadOnly Property Properties As Properties
        Get
            Return New Properties(Me, {"Name", "Datatype", "Length", "NumericPrecision", "NumericScale", "AllowNulls",
                                       "Identity", "IdentitySeed", "IdentityIncrement", "IsRowGuidCol", "Collation",
                                       "IsComputed", "ComputedText", "NotForRepl"},
                                  If(_attached, {"Name", "AllowNulls"}, Nothing))
        End Get
    End Property

    ''' <summary>ALTER COLUMN to the new type; -1 leaves out the length (or means max for a length
    ''' type), the precision and the scale.</summary>
    Public Sub AlterDataType(NewDatatype As String, NewLength As Integer, NewPrecision As Integer, NewScale As Integer)
        If Not _attached Then Throw Fail("The column is not on a table.")
        Table.Alter(AlterColumn(TypeSpec(NewDatatype, NewLength, NewPrecision, NewScale), _allowNulls))
    End Sub

    Public Sub Remove()
        If Not _attached Then Throw Fail("The column is not on a table.")
        If Not String.IsNullOrEmpty(DRIDefault.Name) Then Table.Alter("ALTER TABLE " & Dbo(Table.Name) & " DROP CONSTRAINT " & Q(DRIDefault.Name))
        Table.Alter("ALTER TABLE " & Dbo(Table.Name) & " DROP COLUMN " & Q(_name))
    End Sub

    Private Function AlterColumn(type As String, nulls As Boolean) As String
        Return "ALTER TABLE " & Dbo(Table.Name) & " ALTER COLUMN " & Q(_name) & " " & type & If(nulls, " NULL", " NOT NULL")
    End Function

    ''' <summary>[int], [varchar] (50), [nvarchar] (max), [decimal] (18, 2).</summary>
    Friend Shared Function TypeSpec(type As String, length As Integer, precision As Integer, scale As Integer) As String
        Dim t = type.ToLowerInvariant()
        If {"char", "varchar", "nchar", "nvarchar", "binary", "varbinary"}.Contains(t) Then
            Return Q(type) & " (" & If(length < 0, "max", length.ToString(CultureInfo.InvariantCulture)) & ")"
        End If
        If (t = "decimal" OrElse t = "numeric") AndAlso precision > 0 Then
            Return Q(type) & " (" & precision.ToString(CultureInfo.InvariantCulture) & ", " & Math.Max(scale, 0).ToString(CultureInfo.InvariantCulture) & ")"
        End If
        Return Q(type)
    End Function

    ''' <summary>The column as CREATE TABLE / ADD writes it.</summary>
    Friend Function Definition(databaseCollation As String, withDefault As Boolean) As String
        If IsComputed Then Return Q(_name) & " AS " & ComputedText
        Dim sql = Q(_name) & " " & TypeSpec(Datatype, Length, NumericPrecision, NumericScale)
        If Collation <> "" AndAlso Not String.Equals(Collation, databaseCollation, StringComparison.OrdinalIgnoreCase) Then sql &= " COLLATE " & Collation
        If Identity Then sql &= " IDENTITY (" & IdentitySeed.ToString(CultureInfo.InvariantCulture) & ", " & IdentityIncrement.ToString(CultureInfo.InvariantCulture) & ")" & If(NotForRepl, " NOT FOR REPLICATION", "")
        If IsRowGuidCol Then sql &= " ROWGUIDCOL"
        sql &= If(_allowNulls, " NULL", " NOT NULL")
        If withDefault AndAlso Not String.IsNullOrEmpty(DRIDefault.Text) Then
            sql &= If(String.IsNullOrEmpty(DRIDefault.Name), "", " CONSTRAINT " & Q(DRIDefault.Name)) & " DEFAULT " & DRIDefault.Text
        End If
        Return sql
    End Function

    Friend Sub SetDefault(name As String, text As String)
        If Not _attached Then Return
        If Not String.IsNullOrEmpty(DRIDefault.Name) Then Table.Alter("ALTER TABLE " & Dbo(Table.Name) & " DROP CONSTRAINT " & Q(DRIDefault.Name))
        If Not String.IsNullOrEmpty(text) Then
            Table.Alter("ALTER TABLE " & Dbo(Table.Name) & " ADD CONSTRAINT " & Q(name) & " DEFAULT " & text & " FOR " & Q(_name))
        End If
    End Sub
End Class

Public Class Column2Class
    Inherits Column2
End Class

''' <summary>The column's default constraint; setting Text on a table column replaces it on the server.</summary>
Public Class DRIDefault
    Private ReadOnly _column As Column2
    Private _text As String

    Friend Sub New(column As Column2)
        _column = column
    End Sub

    Friend Sub Load(name As String, text As String)
        Me.Name = name
        _text = text
    End Sub

    Public Property Name As String

    ''' <summary>Nothing when the column has no default.</summary>
    Public Property Text As String
        Get
            Return _text
        End Get
        Set(value As String)
            Dim newName = If(String.IsNullOrEmpty(Name), "DF_" & If(_column.Table?.Name, "") & "_" & _column.Name, Name)
            _column.SetDefault(newName, value)
            If _column.Attached Then
                Name = If(String.IsNullOrEmpty(value), Nothing, newName)
            End If
            _text = value
        End Set
    End Property
End Class

Public Class Properties
    Private ReadOnly _list As New List(Of [Property])

    Friend Sub New(target As Object, names() As String, settable() As String)
        For Each n In names
            _list.Add(New [Property](target, target.GetType().GetProperty(n), settable Is Nothing OrElse settable.Contains(n)))
        Next
    End Sub

    Public ReadOnly Property Count As Integer
        Get
            Return _list.Count
        End Get
    End Property

    Default Public ReadOnly Property Item(index As Object) As [Property]
        Get
            Return _list(FindIndex(_list, index, Function(p) p.Name))
        End Get
    End Property
End Class

Public Class [Property]
    Private ReadOnly _target As Object
    Private ReadOnly _info As PropertyInfo
    Private ReadOnly _canSet As Boolean

    Friend Sub New(target As Object, info As PropertyInfo, canSet As Boolean)
        _target = target
        _info = info
        _canSet = canSet
    End Sub

    Public ReadOnly Property Name As String
        Get
            Return _info.Name
        End Get
    End Property

    Public ReadOnly Property [Get] As Boolean
        Get
            Return True
        End Get
    End Property

    Public ReadOnly Property [Set] As Boolean
        Get
            Return _canSet AndAlso _info.CanWrite
        End Get
    End Property

    Public Property Value As Object
        Get
            Return _info.GetValue(_target, Nothing)
        End Get
        Set(v As Object)
            If Not [Set] Then Throw Fail("The property " & Name & " cannot be set.")
            _info.SetValue(_target, Convert.ChangeType(v, _info.PropertyType, CultureInfo.InvariantCulture), Nothing)
        End Set
    End Property
End Class

Public Class Keys
    Inherits DmoCollection(Of Key)

    Private ReadOnly _table As Table2

    Friend Sub New(table As Table2)
        _table = table
    End Sub

    Friend Overrides Function Load() As List(Of Key)
        Dim list As New List(Of Key)
        Dim indexColumns = _table.IndexColumns()
        Dim r = _table.Db.Query(
            "SELECT k.name, k.type, k.unique_index_id, i.type AS index_type FROM sys.key_constraints k " &
            "JOIN sys.indexes i ON i.object_id = k.parent_object_id AND i.index_id = k.unique_index_id " &
            "WHERE k.parent_object_id = @p0", _table.ObjectId)
        For i = 0 To r.Rows.Count - 1
            Dim k As New Key With {.Table = _table, .Name = r.Text(i, "name"), .Clustered = r.Int(i, "index_type") = 1,
                                   .Type = If(r.Text(i, "type").Trim() = "PK", SQLDMO_KEY_TYPE.SQLDMOKey_Primary, SQLDMO_KEY_TYPE.SQLDMOKey_Unique)}
            Dim cols As List(Of String) = Nothing
            If indexColumns.TryGetValue(r.Int(i, "unique_index_id"), cols) Then k.KeyColumns.List.AddRange(cols)
            list.Add(k)
        Next
        Dim f = _table.Db.Query(
            "SELECT f.name, f.object_id, r.name AS referenced_table, f.is_disabled, f.is_not_for_replication, ri.name AS referenced_key " &
            "FROM sys.foreign_keys f JOIN sys.tables r ON r.object_id = f.referenced_object_id " &
            "LEFT JOIN sys.indexes ri ON ri.object_id = f.referenced_object_id AND ri.index_id = f.key_index_id " &
            "WHERE f.parent_object_id = @p0", _table.ObjectId)
        If f.Rows.Count > 0 Then
            Dim fc = _table.Db.Query(
                "SELECT fc.constraint_object_id, pc.name AS column_name, rc.name AS referenced_column FROM sys.foreign_key_columns fc " &
                "JOIN sys.columns pc ON pc.object_id = fc.parent_object_id AND pc.column_id = fc.parent_column_id " &
                "JOIN sys.columns rc ON rc.object_id = fc.referenced_object_id AND rc.column_id = fc.referenced_column_id " &
                "WHERE fc.parent_object_id = @p0 ORDER BY fc.constraint_object_id, fc.constraint_column_id", _table.ObjectId)
            For i = 0 To f.Rows.Count - 1
                Dim k As New Key With {.Table = _table, .Name = f.Text(i, "name"), .Type = SQLDMO_KEY_TYPE.SQLDMOKey_Foreign,
                                       .Checked = Not f.Flag(i, "is_disabled"), .ExcludeReplication = f.Flag(i, "is_not_for_replication"),
                                       .ReferencedTable = Dbo(f.Text(i, "referenced_table")), .ReferencedKey = If(f.Text(i, "referenced_key"), "")}
                For j = 0 To fc.Rows.Count - 1
                    If fc.Int(j, "constraint_object_id") = f.Int(i, "object_id") Then
                        k.KeyColumns.Add(fc.Text(j, "column_name"))
                        k.ReferencedColumns.Add(fc.Text(j, "referenced_column"))
                    End If
                Next
                list.Add(k)
            Next
        End If
        Return list.OrderBy(Function(k) k.Name, StringComparer.OrdinalIgnoreCase).ToList()
    End Function

    Friend Overrides Function ItemName(item As Key) As String
        Return item.Name
    End Function

    ''' <summary>ALTER TABLE ... ADD CONSTRAINT for the new key.</summary>
    Public Sub Add(Key As Key)
        Key.Table = _table
        _table.Alter("ALTER TABLE " & Dbo(_table.Name) & " ADD " & Key.Clause())
    End Sub

    Public Sub Remove(index As Object)
        _table.Alter("ALTER TABLE " & Dbo(_table.Name) & " DROP CONSTRAINT " & Q(Item(index).Name))
    End Sub
End Class

Public Class Key
    Friend Table As Table2

    Public Property Name As String = ""
    Public Property Type As SQLDMO_KEY_TYPE
    Public Property Checked As Boolean = True
    Public Property Clustered As Boolean
    Public Property ExcludeReplication As Boolean
    Public Property ReferencedKey As String = ""
    ''' <summary>[dbo].[Table] for a foreign key.</summary>
    Public Property ReferencedTable As String = ""
    Public ReadOnly Property [TypeOf] As Integer = 6
    Public ReadOnly Property KeyColumns As New Names()
    Public ReadOnly Property ReferencedColumns As New Names()

    Private Shared Function List(names As Names) As String
        Return "(" & String.Join(", ", names.List.Select(Function(n) Q(n))) & ")"
    End Function

    Friend Function Clause() As String
        Dim sql = "CONSTRAINT " & Q(Name)
        Select Case Type
            Case SQLDMO_KEY_TYPE.SQLDMOKey_Primary
                sql &= " PRIMARY KEY " & If(Clustered, "CLUSTERED ", "NONCLUSTERED ") & List(KeyColumns)
            Case SQLDMO_KEY_TYPE.SQLDMOKey_Unique
                sql &= " UNIQUE " & If(Clustered, "CLUSTERED ", "NONCLUSTERED ") & List(KeyColumns)
            Case Else
                sql &= " FOREIGN KEY " & List(KeyColumns) & " REFERENCES " & ReferencedTable & " " & List(ReferencedColumns) &
                       If(ExcludeReplication, " NOT FOR REPLICATION", "")
        End Select
        Return sql
    End Function

    Public Function Script(Optional ScriptType As SQLDMO_SCRIPT_TYPE = SQLDMO_SCRIPT_TYPE.SQLDMOScript_Default, Optional ScriptFilePath As Object = Nothing) As String
        Dim table = Dbo(If(Me.Table?.Name, ""))
        Dim sql = ""
        If Has(ScriptType, SQLDMO_SCRIPT_TYPE.SQLDMOScript_Drops) Then sql &= "ALTER TABLE " & table & " DROP CONSTRAINT " & Q(Name) & Go
        If Creates(ScriptType) Then
            sql &= "ALTER TABLE " & table & If(Checked, " ", " WITH NOCHECK ") & "ADD " & Clause() & Go
            If Not Checked Then sql &= "ALTER TABLE " & table & " NOCHECK CONSTRAINT " & Q(Name) & Go
        End If
        Return sql
    End Function

    Public Sub Remove()
        Table.Keys.Remove(Name)
    End Sub
End Class

Public Class Indexes
    Inherits DmoCollection(Of Index2)

    Private ReadOnly _db As Database2
    Private ReadOnly _objectId As Integer
    Private ReadOnly _parentName As String
    Private ReadOnly _table As Table2

    Friend Sub New(db As Database2, objectId As Integer, parentName As String, table As Table2)
        _db = db
        _objectId = objectId
        _parentName = parentName
        _table = table
    End Sub

    Friend Overrides Function Load() As List(Of Index2)
        Dim r = _db.Query("SELECT i.name, i.index_id, i.type, i.is_unique, i.is_primary_key, i.is_unique_constraint, " &
                          "i.ignore_dup_key, i.is_padded, i.is_hypothetical FROM sys.indexes i " &
                          "WHERE i.object_id = @p0 AND i.index_id > 0 ORDER BY i.name", _objectId)
        Dim indexColumns = If(_table IsNot Nothing, _table.IndexColumns(), Table2.ReadIndexColumns(_db, _objectId))
        Dim list As New List(Of Index2)
        For i = 0 To r.Rows.Count - 1
            Dim type = SQLDMO_INDEX_TYPE.SQLDMOIndex_Default
            If r.Int(i, "type") = 1 Then type = type Or SQLDMO_INDEX_TYPE.SQLDMOIndex_Clustered
            If r.Flag(i, "is_unique") Then type = type Or SQLDMO_INDEX_TYPE.SQLDMOIndex_Unique
            If r.Flag(i, "is_primary_key") Then type = type Or SQLDMO_INDEX_TYPE.SQLDMOIndex_DRIPrimaryKey Or SQLDMO_INDEX_TYPE.SQLDMOIndex_DRIIndex
            If r.Flag(i, "is_unique_constraint") Then type = type Or SQLDMO_INDEX_TYPE.SQLDMOIndex_DRIUniqueKey Or SQLDMO_INDEX_TYPE.SQLDMOIndex_DRIIndex
            If r.Flag(i, "ignore_dup_key") Then type = type Or SQLDMO_INDEX_TYPE.SQLDMOIndex_IgnoreDupKey
            If r.Flag(i, "is_padded") Then type = type Or SQLDMO_INDEX_TYPE.SQLDMOIndex_PadIndex
            If r.Flag(i, "is_hypothetical") Then type = type Or SQLDMO_INDEX_TYPE.SQLDMOIndex_Hypothetical
            Dim cols As List(Of String) = Nothing
            indexColumns.TryGetValue(r.Int(i, "index_id"), cols)
            list.Add(New Index2 With {.Owner = Me, .Name = r.Text(i, "name"), .Type = type, .IndexOnTable = _table IsNot Nothing,
                                      .ColumnNames = If(cols, New List(Of String))})
        Next
        Return list
    End Function

    Friend Overrides Function ItemName(item As Index2) As String
        Return item.Name
    End Function

    Friend ReadOnly Property ParentName As String
        Get
            Return _parentName
        End Get
    End Property

    Friend Function ParentColumns() As IEnumerable(Of Column2)
        If _table IsNot Nothing Then Return _table.Columns
        Return New Columns(_db, _objectId, Nothing)
    End Function

    Public Sub Remove(index As Object)
        Dim sql = Item(index).Script(SQLDMO_SCRIPT_TYPE.SQLDMOScript_Drops).Replace(Go, "")
        If _table IsNot Nothing Then
            _table.Alter(sql)
        Else
            _db.Query(sql)
            Refresh()
        End If
    End Sub
End Class

Public Class Index2
    Friend Owner As Indexes
    Friend ColumnNames As List(Of String)

    Public Property Name As String = ""
    Public Property Type As SQLDMO_INDEX_TYPE
    Public Property IndexOnTable As Boolean
    ''' <summary>
    ''' FileGroup is always PRIMARY, and the two flags below are always False, whatever the server
    ''' holds; the library reads the index's actual filegroup, full-text key and statistics status.
    ''' </summary>
    Public ReadOnly Property FileGroup As String = "PRIMARY"
    Public ReadOnly Property IsFullTextKey As Boolean = False
    Public ReadOnly Property StatisticsIndex As Boolean = False

    Public ReadOnly Property IsOnComputed As Boolean
        Get
            Return ListIndexedColumns().Any(Function(c) c.IsComputed)
        End Get
    End Property

    Public Function ListIndexedColumns() As Columns
        Dim all = Owner.ParentColumns().ToList()
        Return New Columns(ColumnNames.Select(Function(n) all.First(Function(c) String.Equals(c.Name, n, StringComparison.OrdinalIgnoreCase))).ToList())
    End Function

    ''' <summary>CREATE INDEX, or for a primary or unique key its ALTER TABLE ... ADD CONSTRAINT.</summary>
    Public Function Script(Optional ScriptType As SQLDMO_SCRIPT_TYPE = SQLDMO_SCRIPT_TYPE.SQLDMOScript_Default, Optional ScriptFilePath As Object = Nothing) As String
        Dim parent = Dbo(Owner.ParentName)
        Dim columns = "(" & String.Join(", ", ColumnNames.Select(Function(n) Q(n))) & ")"
        Dim clustered = If((Type And SQLDMO_INDEX_TYPE.SQLDMOIndex_Clustered) <> 0, "CLUSTERED ", "NONCLUSTERED ")
        Dim isKey = (Type And SQLDMO_INDEX_TYPE.SQLDMOIndex_DRIIndex) <> 0
        Dim sql = ""
        If Has(ScriptType, SQLDMO_SCRIPT_TYPE.SQLDMOScript_Drops) Then
            sql &= If(isKey, "ALTER TABLE " & parent & " DROP CONSTRAINT " & Q(Name), "DROP INDEX " & Q(Name) & " ON " & parent) & Go
        End If
        If Creates(ScriptType) Then
            If isKey Then
                sql &= "ALTER TABLE " & parent & " ADD CONSTRAINT " & Q(Name) &
                       If((Type And SQLDMO_INDEX_TYPE.SQLDMOIndex_DRIPrimaryKey) <> 0, " PRIMARY KEY ", " UNIQUE ") & clustered & columns & Go
            Else
                Dim options As New List(Of String)
                If (Type And SQLDMO_INDEX_TYPE.SQLDMOIndex_IgnoreDupKey) <> 0 Then options.Add("IGNORE_DUP_KEY = ON")
                If (Type And SQLDMO_INDEX_TYPE.SQLDMOIndex_PadIndex) <> 0 Then options.Add("PAD_INDEX = ON")
                sql &= "CREATE " & If((Type And SQLDMO_INDEX_TYPE.SQLDMOIndex_Unique) <> 0, "UNIQUE ", "") & clustered & "INDEX " & Q(Name) &
                       " ON " & parent & " " & columns & If(options.Count > 0, " WITH (" & String.Join(", ", options) & ")", "") & Go
            End If
        End If
        Return sql
    End Function
End Class

Public Class Checks
    Inherits DmoCollection(Of Check)

    Private ReadOnly _table As Table2

    Friend Sub New(table As Table2)
        _table = table
    End Sub

    Friend Overrides Function Load() As List(Of Check)
        Dim r = _table.Db.Query("SELECT name, definition, is_disabled, is_not_for_replication FROM sys.check_constraints " &
                                "WHERE parent_object_id = @p0 ORDER BY name", _table.ObjectId)
        Dim list As New List(Of Check)
        For i = 0 To r.Rows.Count - 1
            list.Add(New Check With {.Table = _table, .Name = r.Text(i, "name"), .Text = r.Text(i, "definition"),
                                     .Checked = Not r.Flag(i, "is_disabled"), .ExcludeReplication = r.Flag(i, "is_not_for_replication")})
        Next
        Return list
    End Function

    Friend Overrides Function ItemName(item As Check) As String
        Return item.Name
    End Function

    Public Sub Remove(index As Object)
        _table.Alter("ALTER TABLE " & Dbo(_table.Name) & " DROP CONSTRAINT " & Q(Item(index).Name))
    End Sub
End Class

Public Class Check
    Friend Table As Table2

    Public Property Name As String = ""
    Public Property Text As String = ""
    Public Property Checked As Boolean = True
    Public Property ExcludeReplication As Boolean
    Public ReadOnly Property [TypeOf] As Integer = 7

    Friend Function Clause() As String
        Return "CONSTRAINT " & Q(Name) & " CHECK " & If(ExcludeReplication, "NOT FOR REPLICATION ", "") & Text
    End Function

    Public Function Script(Optional ScriptType As SQLDMO_SCRIPT_TYPE = SQLDMO_SCRIPT_TYPE.SQLDMOScript_Default, Optional ScriptFilePath As Object = Nothing) As String
        Dim sql = ""
        If Has(ScriptType, SQLDMO_SCRIPT_TYPE.SQLDMOScript_Drops) Then sql &= "ALTER TABLE " & Dbo(Table.Name) & " DROP CONSTRAINT " & Q(Name) & Go
        If Creates(ScriptType) Then sql &= "ALTER TABLE " & Dbo(Table.Name) & If(Checked, " ", " WITH NOCHECK ") & "ADD " & Clause() & Go
        Return sql
    End Function
End Class

Public Class Triggers
    Inherits DmoCollection(Of Trigger2)

    Private ReadOnly _db As Database2
    Private ReadOnly _objectId As Integer
    Private ReadOnly _table As Table2

    Friend Sub New(db As Database2, objectId As Integer, table As Table2)
        _db = db
        _objectId = objectId
        _table = table
    End Sub

    Friend Overrides Function Load() As List(Of Trigger2)
        Dim r = _db.Query("SELECT t.name, t.object_id, t.is_ms_shipped, t.is_disabled, t.is_instead_of_trigger, m.definition, " &
                          "OBJECTPROPERTY(t.object_id, 'ExecIsInsertTrigger') AS is_insert, " &
                          "OBJECTPROPERTY(t.object_id, 'ExecIsUpdateTrigger') AS is_update, " &
                          "OBJECTPROPERTY(t.object_id, 'ExecIsDeleteTrigger') AS is_delete " &
                          "FROM sys.triggers t LEFT JOIN sys.sql_modules m ON m.object_id = t.object_id " &
                          "WHERE t.parent_id = @p0 ORDER BY t.name", _objectId)
        Dim list As New List(Of Trigger2)
        For i = 0 To r.Rows.Count - 1
            Dim t As New Trigger2 With {.Db = _db}
            t.Fill(r, i)
            t.Enabled = Not r.Flag(i, "is_disabled")
            t.InsteadOfTrigger = r.Flag(i, "is_instead_of_trigger")
            ' 1 insert, 2 update, 4 delete.
            t.Type = If(r.Flag(i, "is_insert"), 1, 0) Or If(r.Flag(i, "is_update"), 2, 0) Or If(r.Flag(i, "is_delete"), 4, 0)
            list.Add(t)
        Next
        Return list
    End Function

    Friend Overrides Function ItemName(item As Trigger2) As String
        Return item.Name
    End Function

    Public Sub Remove(index As Object)
        Dim sql = "DROP TRIGGER " & Dbo(Item(index).Name)
        If _table IsNot Nothing Then
            _table.Alter(sql)
        Else
            _db.Query(sql)
            Refresh()
        End If
    End Sub
End Class

Public Class Trigger2
    Inherits DmoModule

    Public Property Type As Integer
    Public Property Enabled As Boolean = True
    Public Property InsteadOfTrigger As Boolean
    Public ReadOnly Property AfterTrigger As Boolean
        Get
            Return Not InsteadOfTrigger
        End Get
    End Property
    ''' <summary>
    ''' Both values are fixed, whereas the library reports the trigger's actual ANSI_NULLS setting
    ''' and whether its text is encrypted.
    ''' </summary>
    Public ReadOnly Property AnsiNullsStatus As Boolean = True
    Public ReadOnly Property Encrypted As Boolean = False

    Public Function Script(Optional ScriptType As SQLDMO_SCRIPT_TYPE = SQLDMO_SCRIPT_TYPE.SQLDMOScript_Default, Optional ScriptFilePath As Object = Nothing) As String
        Return ScriptModule("TRIGGER", Name, Text, ScriptType)
    End Function
End Class
