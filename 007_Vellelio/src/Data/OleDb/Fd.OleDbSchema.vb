' Reads a database's schema once through an OLE DB connection and answers questions about tables,
' columns, keys, indexes, foreign keys and statistics from in-memory copies. The constructor opens
' the connection, pulls each provider schema rowset into its own DataTable and closes the
' connection again. For a SQL Server provider it also runs fn_listextendedproperty queries so
' descriptions can come from extended properties. Every lookup method builds a DataTable.Select
' filter from enum member names and escaped values and reads from those cached tables, so the
' database is not contacted again. Dispose releases the tables and the connection, which is kept
' closed so its Provider and ConnectionString can still be read.
Imports System.Data.OleDb

Namespace Data.OleDb

Public Class FdOleDbSchema
    Implements IDisposable

    ''' <summary>
    ''' Opened only inside the constructor and closed before it returns; it is kept so
    ''' IsSqlServerDatabase can read Provider and ConnectionString can be returned, and it must not
    ''' be Nothing while either is used.
    ''' </summary>
    Private _Connection As OleDbConnection
    Private _IsDisposed As Boolean = False
    ''' <summary>
    ''' Filled once in the constructor and never refreshed, so schema changes made after
    ''' construction are not seen by any lookup.
    ''' </summary>
    Private _Tables As DataTable
    Private _Columns As DataTable
    Private _PrimaryKeys As DataTable
    Private _Indexes As DataTable
    Private _ForeignKeys As DataTable
    Private _Statistics As DataTable
    ''' <summary>
    ''' Created and filled only when IsSqlServerDatabase is true; otherwise they stay Nothing and
    ''' the properties that return them give Nothing.
    ''' </summary>
    Private _SqlServerTablesProperties As DataTable
    Private _SqlServerColumnsProperties As DataTable

    ''' <summary>
    ''' Lookups use only each member's name, through ToString, as the DataTable column name
    ''' (TABLE_NAME.ToString gives "TABLE_NAME"), so renaming a member breaks the lookup while the
    ''' numeric values are never used.
    ''' </summary>
    Public Enum TablesColumns As Integer
        TABLE_CATALOG
        TABLE_SCHEMA
        TABLE_NAME
        TABLE_TYPE
        TABLE_GUID
        DESCRIPTION
        TABLE_PROPID
        DATE_CREATED
        DATE_MODIFIED
    End Enum

    Public Enum ColumnsColumns As Integer
        TABLE_CATALOG
        TABLE_SCHEMA
        TABLE_NAME
        COLUMN_NAME
        COLUMN_GUID
        COLUMN_PROPID
        ORDINAL_POSITION
        COLUMN_HASDEFAULT
        COLUMN_DEFAULT
        COLUMN_FLAGS
        IS_NULLABLE
        DATA_TYPE
        TYPE_GUID
        CHARACTER_MAXIMUM_LENGTH
        CHARACTER_OCTET_LENGTH
        NUMERIC_PRECISION
        NUMERIC_SCALE
        DATETIME_PRECISION
        CHARACTER_SET_CATALOG
        CHARACTER_SET_SCHEMA
        CHARACTER_SET_NAME
        COLLATION_CATALOG
        COLLATION_SCHEMA
        COLLATION_NAME
        DOMAIN_CATALOG
        DOMAIN_SCHEMA
        DOMAIN_NAME
        DESCRIPTION
        COLUMN_LCID
        COLUMN_COMPFLAGS
        COLUMN_SORTID
        COLUMN_TDSCOLLACTION
        IS_COMPUTED
    End Enum

    Public Enum PrimaryKeysColumns As Integer
        TABLE_CATALOG
        TABLE_SCHEMA
        TABLE_NAME
        COLUMN_NAME
        COLUMN_GUID
        COLUMN_PROPID
        ORDINAL
        PK_NAME
    End Enum

    Public Enum IndexesColumns As Integer
        TABLE_CATALOG
        TABLE_SCHEMA
        TABLE_NAME
        INDEX_CATALOG
        INDEX_SCHEMA
        INDEX_NAME
        PRIMARY_KEY
        UNIQUE
        CLUSTERED
        TYPE
        FILL_FACTOR
        INITIAL_SIZE
        NULLS
        SORT_BOOKMARKS
        AUTO_UPDATE
        NULL_COLLATION
        ORDINAL_POSITION
        COLUMN_NAME
        COLUMN_GUID
        COLUMN_PROPID
        COLLATION
        CARDINALITY
        PAGES
        FILTER_CONDITION
        INTEGRATED
    End Enum

    Public Enum ForeignKeysColumns As Integer
        PK_TABLE_CATALOG
        PK_TABLE_SCHEMA
        PK_TABLE_NAME
        PK_COLUMN_NAME
        PK_COLUMN_GUID
        PK_COLUMN_PROPID
        FK_TABLE_CATALOG
        FK_TABLE_SCHEMA
        FK_TABLE_NAME
        FK_COLUMN_NAME
        FK_COLUMN_GUID
        FK_COLUMN_PROPID
        ORDINAL
        UPDATE_RULE
        DELETE_RULE
        PK_NAME
        FK_NAME
        DEFERRABILITY
    End Enum

    Public Enum StatisticsColumns As Integer
        TABLE_CATALOG
        TABLE_SCHEMA
        TABLE_NAME
        CARDINALITY
    End Enum

    ''' <summary>
    ''' Result of GetTableType; any TABLE_TYPE string it does not recognise is reported as
    ''' UserTable.
    ''' </summary>
    Public Enum TableTypes As Integer
        SystemTable
        UserTable
        SystemView
        UserView
    End Enum

    ''' <summary>
    ''' Member names match the columns fn_listextendedproperty returns, and lookups address those
    ''' columns by name.
    ''' </summary>
    Public Enum SqlServerTablesPropertiesColumns As Integer
        objtype
        objname
        name
        value
    End Enum

    ''' <summary>
    ''' TableName is the first member because the constructor adds it as an aliased first column to
    ''' every row it loads.
    ''' </summary>
    Public Enum SqlServerColumnsPropertiesColumns As Integer
        TableName
        objtype
        objname
        name
        value
    End Enum

    ''' <summary>
    ''' The member name itself, "MS_Description", is written into filters as the extended property
    ''' name, so members must be spelled exactly as the property is named.
    ''' </summary>
    Public Enum SqlServerProperties As Integer
        MS_Description
    End Enum

    ''' <summary>
    ''' The whole schema is loaded here; a failure in any schema call or property query propagates
    ''' out of the constructor after the Finally closes the connection.
    ''' </summary>
    Public Sub New(ByVal connectionString As String)
        _Connection = New OleDbConnection(connectionString)
        ' Open sits outside the Try, so if it throws there is nothing to close and the Finally
        ' never runs.
        _Connection.Open()
        Try
        _Tables = _Connection.GetOleDbSchemaTable(OleDbSchemaGuid.Tables, Nothing)
        _Columns = _Connection.GetOleDbSchemaTable(OleDbSchemaGuid.Columns, Nothing)
        _PrimaryKeys = _Connection.GetOleDbSchemaTable(OleDbSchemaGuid.Primary_Keys, Nothing)
        _Indexes = _Connection.GetOleDbSchemaTable(OleDbSchemaGuid.Indexes, Nothing)
        _ForeignKeys = _Connection.GetOleDbSchemaTable(OleDbSchemaGuid.Foreign_Keys, Nothing)
        _Statistics = _Connection.GetOleDbSchemaTable(OleDbSchemaGuid.Statistics, Nothing)
        ' Extended properties exist only on SQL Server, so the two property tables are created and
        ' filled only for that provider.
        If IsSqlServerDatabase Then
            Dim cmd As New OleDbCommand
            Dim da As New OleDbDataAdapter
            cmd.Connection = _Connection
            da.SelectCommand = cmd
            _SqlServerTablesProperties = New DataTable
            _SqlServerColumnsProperties = New DataTable
            ' With level0 'user'/'dbo', level1 type 'table' and a default level1 name, the
            ' function lists the properties of every table in the dbo schema, one row per
            ' property.
            cmd.CommandText = "SELECT * "
            cmd.CommandText += "FROM ::fn_listextendedproperty (NULL, 'user', 'dbo', 'table', default, default, default)"
            da.Fill(_SqlServerTablesProperties)
            Dim tableName As String
            ' One query runs for each row of the Tables rowset, views and system tables included,
            ' because the column-level call needs a specific table name.
            For Each tableRow As DataRow In _Tables.Rows
                ' Quotes are doubled because the name is placed inside a T-SQL string literal; a
                ' table named Cust'Rows is sent as 'Cust''Rows'.
                tableName = tableRow.Item(TablesColumns.TABLE_NAME.ToString).ToString.Replace("'", "''")
                ' Column-level rows carry only the column in objname, so the table name is added
                ' as a constant first column to tell rows from different tables apart.
                cmd.CommandText = "SELECT '" & tableName & "' AS " & SqlServerColumnsPropertiesColumns.TableName.ToString
                cmd.CommandText += ", * "
                cmd.CommandText += "FROM ::fn_listextendedproperty (NULL, 'user', 'dbo', 'table', '" & tableName & "', 'column', default)"
                ' Fill appends to the same DataTable on each pass, so after the loop it holds the
                ' column properties of all tables together.
                da.Fill(_SqlServerColumnsProperties)
            Next
            cmd.Dispose()
            cmd = Nothing
            da.Dispose()
            da = Nothing
        End If
        Finally
            ' Runs whether or not loading succeeds, so the connection is never left open; later
            ' lookups rely only on the cached tables.
            _Connection.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Reads through _Connection, so it throws after Dispose has set the connection to Nothing.
    ''' </summary>
    Public ReadOnly Property ConnectionString() As String
        Get
            Return _Connection.ConnectionString
        End Get
    End Property

    Public Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub

    ''' <summary>
    ''' Standard dispose pattern; when called with disposing False it only marks the object disposed
    ''' and touches no managed fields.
    ''' </summary>
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)

        If Not _IsDisposed Then

            If disposing Then

                ' This check reads _Connection.Provider, so it must run before the connection is
                ' set to Nothing further down; it also skips the property tables when they were
                ' never created.
                If IsSqlServerDatabase Then
                    _SqlServerTablesProperties.Dispose()
                    _SqlServerTablesProperties = Nothing
                    _SqlServerColumnsProperties.Dispose()
                    _SqlServerColumnsProperties = Nothing
                End If

                _Statistics.Dispose()
                _Statistics = Nothing
                _ForeignKeys.Dispose()
                _ForeignKeys = Nothing
                _Indexes.Dispose()
                _Indexes = Nothing
                _PrimaryKeys.Dispose()
                _PrimaryKeys = Nothing
                _Columns.Dispose()
                _Columns = Nothing
                _Tables.Dispose()
                _Tables = Nothing
                ' The constructor already closes the connection, so this normally finds it closed
                ' and goes straight to Dispose.
                If _Connection.State = ConnectionState.Open Then _Connection.Close()
                _Connection.Dispose()
                _Connection = Nothing

            End If

            ' Set even when disposing is False, so any later Dispose call does nothing.
            _IsDisposed = True

        End If

    End Sub

    ''' <summary>
    ''' Returns the same DataTable the lookup methods query, so rows a caller changes or removes
    ''' change the results of those methods.
    ''' </summary>
    Public ReadOnly Property Tables() As DataTable
        Get
            Return _Tables
        End Get
    End Property

    Public ReadOnly Property Columns() As DataTable
        Get
            Return _Columns
        End Get
    End Property

    Public ReadOnly Property PrimaryKeys() As DataTable
        Get
            Return _PrimaryKeys
        End Get
    End Property

    Public ReadOnly Property Indexes() As DataTable
        Get
            Return _Indexes
        End Get
    End Property

    Public ReadOnly Property ForeignKeys() As DataTable
        Get
            Return _ForeignKeys
        End Get
    End Property

    Public ReadOnly Property Statistics() As DataTable
        Get
            Return _Statistics
        End Get
    End Property

    ''' <summary>
    ''' Takes the first Tables row whose TABLE_NAME matches and returns the requested column as a
    ''' raw Object, which may be DBNull.
    ''' </summary>
    Public Function GetTablesColumnValue(ByVal tableName As String, ByVal column As TablesColumns) As Object
        Dim whereClause As String
        ' For a table named Cust'Rows the filter becomes TABLE_NAME='Cust''Rows', keeping the
        ' quote inside the Select string literal.
        whereClause = TablesColumns.TABLE_NAME.ToString & "='" & EscapeFilterValue(tableName) & "'"
        Dim row As DataRow
        ' Indexing the Select result with (0) throws when no row matches, so an unknown table name
        ' raises an exception instead of returning Nothing.
        row = _Tables.Select(whereClause)(0)
        Return row.Item(column.ToString)
    End Function

    ''' <summary>
    ''' On SQL Server the description comes from the MS_Description extended property; a missing
    ''' property comes back as DBNull, whose ToString gives an empty string rather than an
    ''' exception.
    ''' </summary>
    Public Function GetTableDescription(ByVal tableName As String) As String
        If IsSqlServerDatabase Then
            Return GetSqlServerTablePropertyValue(tableName, SqlServerProperties.MS_Description).ToString
        Else
            Return GetTablesColumnValue(tableName, TablesColumns.DESCRIPTION).ToString
        End If
    End Function

    Public Function CountTableColumns(ByVal tableName As String) As Integer
        Dim whereClause As String
        whereClause = ColumnsColumns.TABLE_NAME.ToString & "='" & EscapeFilterValue(tableName) & "'"
        Return _Columns.Select(whereClause).Length
    End Function

    ''' <summary>
    ''' Maps the provider's TABLE_TYPE text to TableTypes by exact, case-sensitive match.
    ''' </summary>
    Public Function GetTableType(ByVal tableName As String) As TableTypes
        Dim tableType As String
        tableType = GetTablesColumnValue(tableName, TablesColumns.TABLE_TYPE).ToString
        Select Case tableType
            ' "ACCESS TABLE" rows are grouped with system tables.
            Case "SYSTEM TABLE", "ACCESS TABLE" : Return TableTypes.SystemTable
            Case "TABLE" : Return TableTypes.UserTable
            Case "SYSTEM VIEW" : Return TableTypes.SystemView
            Case "VIEW" : Return TableTypes.UserView
            ' Any other type string falls back to UserTable, so unrecognised types are treated as
            ' user tables here.
            Case Else : Return TableTypes.UserTable
        End Select
    End Function

    ''' <summary>
    ''' Unlike GetTableType, this is true only for the exact text "TABLE", so a type string that
    ''' GetTableType maps to UserTable through its fallback gives False here.
    ''' </summary>
    Public Function IsUserTable(ByVal tableName As String) As Boolean
        Dim tableType As String = GetTablesColumnValue(tableName, TablesColumns.TABLE_TYPE).ToString
        Return tableType = "TABLE"
    End Function

    ''' <summary>
    ''' Returns the distinct index names for a table in the order their rows are first met in the
    ''' Select result.
    ''' </summary>
    Public Function GetTableIndexes(ByVal tableName As String) As String()
        Dim whereClause As String
        whereClause = IndexesColumns.TABLE_NAME.ToString & "='" & EscapeFilterValue(tableName) & "'"
        Dim rows() As DataRow
        rows = _Indexes.Select(whereClause)
        Dim collection As New Specialized.StringCollection
        Dim indexName As String
        For i As Integer = 0 To rows.Length - 1
            indexName = rows(i).Item(IndexesColumns.INDEX_NAME.ToString).ToString
            ' The Indexes rowset has one row per indexed column, so an index over three columns
            ' appears three times and is kept once.
            If Not collection.Contains(indexName) Then
                collection.Add(indexName)
            End If
        Next
        ' When nothing matches, Count is 0 and the bounds 0 To -1 produce an empty array rather
        ' than Nothing.
        Dim indexNames(0 To collection.Count - 1) As String
        collection.CopyTo(indexNames, 0)
        Return indexNames
    End Function

    ''' <summary>
    ''' Filters on FK_TABLE_NAME, so it lists the foreign keys declared on this table as the
    ''' referencing side, each name once.
    ''' </summary>
    Public Function GetTableForeignKeys(ByVal tableName As String) As String()
        Dim whereClause As String
        whereClause = ForeignKeysColumns.FK_TABLE_NAME.ToString & "='" & EscapeFilterValue(tableName) & "'"
        Dim rows() As DataRow
        rows = _ForeignKeys.Select(whereClause)
        Dim collection As New Specialized.StringCollection
        Dim foreignKeyName As String
        For i As Integer = 0 To rows.Length - 1
            foreignKeyName = rows(i).Item(ForeignKeysColumns.FK_NAME.ToString).ToString
            If Not collection.Contains(foreignKeyName) Then
                collection.Add(foreignKeyName)
            End If
        Next
        Dim foreignKeyNames(0 To collection.Count - 1) As String
        collection.CopyTo(foreignKeyNames, 0)
        Return foreignKeyNames
    End Function

    ''' <summary>
    ''' No duplicate check: the Primary_Keys rowset has one row per key column, so the array lists
    ''' each key column in the order Select returns the rows.
    ''' </summary>
    Public Function GetTablePrimaryKeyColumns(ByVal tableName As String) As String()
        Dim whereClause As String
        whereClause = PrimaryKeysColumns.TABLE_NAME.ToString & "='" & EscapeFilterValue(tableName) & "'"
        Dim rows() As DataRow
        rows = _PrimaryKeys.Select(whereClause)
        Dim collection As New Specialized.StringCollection
        For i As Integer = 0 To rows.Length - 1
            collection.Add(rows(i).Item(PrimaryKeysColumns.COLUMN_NAME.ToString).ToString)
        Next
        Dim primarykeyColumns(0 To collection.Count - 1) As String
        collection.CopyTo(primarykeyColumns, 0)
        Return primarykeyColumns
    End Function

    ''' <summary>
    ''' Lists every column name of the table from the Columns rowset; an unknown table gives an
    ''' empty array.
    ''' </summary>
    Public Function GetTableColumns(ByVal tableName As String) As String()
        Dim whereClause As String
        whereClause = ColumnsColumns.TABLE_NAME.ToString & "='" & EscapeFilterValue(tableName) & "'"
        Dim rows() As DataRow
        rows = _Columns.Select(whereClause)
        Dim collection As New Specialized.StringCollection
        For i As Integer = 0 To rows.Length - 1
            collection.Add(rows(i).Item(ColumnsColumns.COLUMN_NAME.ToString).ToString)
        Next
        Dim columnNames(0 To collection.Count - 1) As String
        collection.CopyTo(columnNames, 0)
        Return columnNames
    End Function

    Public Function GetTableDateCreated(ByVal tableName As String) As DateTime
        Return Convert.ToDateTime(GetTablesColumnValue(tableName, TablesColumns.DATE_CREATED))
    End Function

    ''' <summary>
    ''' Uses the Statistics lookup, which returns DBNull for a missing table instead of throwing, so
    ''' both a missing row and a null cardinality give 0.
    ''' </summary>
    Public Function GetTableCardinality(ByVal tableName As String) As Integer
        Dim value As Object = GetStatisticsColumnValue(tableName, StatisticsColumns.CARDINALITY)
        If value Is DBNull.Value Then
            Return 0
        Else
            Return Convert.ToInt32(value)
        End If
    End Function

    ''' <summary>
    ''' Matches on both table and column name; like the other single-row lookups it throws when no
    ''' row matches.
    ''' </summary>
    Public Function GetColumnsColumnValue(ByVal tableName As String, ByVal columnName As String, _
            ByVal column As ColumnsColumns) As Object
        Dim whereClause As String
        whereClause = ColumnsColumns.TABLE_NAME.ToString & "='" & EscapeFilterValue(tableName) & "'"
        whereClause &= " AND "
        whereClause &= ColumnsColumns.COLUMN_NAME.ToString & "='" & EscapeFilterValue(columnName) & "'"

        Dim row As DataRow
        row = _Columns.Select(whereClause)(0)
        Return row.Item(column.ToString)
    End Function

    ''' <summary>
    ''' Takes a zero-based position while ORDINAL_POSITION in the rowset is one-based, hence the +1.
    ''' </summary>
    Public Function GetColumnsColumnValue(ByVal tableName As String, ByVal ordinalPosition As Integer, _
            ByVal column As ColumnsColumns) As Object
        Dim whereClause As String
        whereClause = ColumnsColumns.TABLE_NAME.ToString() & "='" & EscapeFilterValue(tableName) & "'"
        whereClause &= " AND "
        ' For ordinalPosition 2 the filter becomes TABLE_NAME='...' AND ORDINAL_POSITION=3, which
        ' selects the third column.
        whereClause &= ColumnsColumns.ORDINAL_POSITION.ToString() & "=" & (ordinalPosition + 1).ToString()
        Dim row As DataRow
        row = _Columns.Select(whereClause)(0)
        Return row.Item(column.ToString)
    End Function

    ''' <summary>
    ''' Expects a zero-based ordinal and passes it to the overload that adds one.
    ''' </summary>
    Public Function GetColumnName(ByVal tableName As String, ByVal ordinal As Integer) As String
        Return GetColumnsColumnValue(tableName, ordinal, _
            ColumnsColumns.COLUMN_NAME).ToString()
    End Function

    ''' <summary>
    ''' Returns ORDINAL_POSITION unchanged, so it is one-based: a column whose position is 3 gives 3
    ''' here and is found again with GetColumnName(table, 2).
    ''' </summary>
    Public Function GetColumnOrdinal(ByVal tableName As String, ByVal columnName As String) As Integer
        Return Convert.ToInt32(GetColumnsColumnValue(tableName, columnName, _
            ColumnsColumns.ORDINAL_POSITION))
    End Function

    ''' <summary>
    ''' Non-numeric columns usually have a null precision, which is reported as 0.
    ''' </summary>
    Public Function GetColumnNumericPrecision(ByVal tableName As String, ByVal columnName As String) As Integer
        Dim value As Object
        value = GetColumnsColumnValue(tableName, columnName, ColumnsColumns.NUMERIC_PRECISION)
        If value Is DBNull.Value Then
            Return 0
        Else
            Return Convert.ToInt32(value)
        End If
    End Function

    Public Function GetColumnNumericScale(ByVal tableName As String, ByVal columnName As String) As Integer
        Dim value As Object
        value = GetColumnsColumnValue(tableName, columnName, ColumnsColumns.NUMERIC_SCALE)
        If value Is DBNull.Value Then
            Return 0
        Else
            Return Convert.ToInt32(value)
        End If
    End Function

    ''' <summary>
    ''' A null maximum length is reported as 0.
    ''' </summary>
    Public Function GetColumnCharacterMaximumLenght(ByVal tableName As String, ByVal columnName As String) As Integer
        Dim value As Object
        value = GetColumnsColumnValue(tableName, columnName, ColumnsColumns.CHARACTER_MAXIMUM_LENGTH)

        If value Is DBNull.Value Then
            Return 0
        Else
            Return Convert.ToInt32(value)
        End If
    End Function

    ''' <summary>
    ''' Chooses the source the same way GetTableDescription does, matching column properties on both
    ''' the added TableName column and objname.
    ''' </summary>
    Public Function GetColumnDescription(ByVal tableName As String, ByVal columnName As String) As String
        If IsSqlServerDatabase Then
            Return GetSqlServerColumnPropertyValue(tableName, columnName, SqlServerProperties.MS_Description).ToString
        Else
            Return GetColumnsColumnValue(tableName, columnName, ColumnsColumns.DESCRIPTION).ToString
        End If
    End Function

    ''' <summary>
    ''' Tests bit &amp;H10 of COLUMN_FLAGS, which this method treats as the fixed-length flag: flags
    ''' &amp;H74 give &amp;H10, a nonzero value that converts to True, while &amp;H64 give 0 and
    ''' False.
    ''' </summary>
    Public Function IsColumnFixedLenght(ByVal tableName As String, ByVal columnName As String) As Boolean
        Dim value As Object
        value = GetColumnsColumnValue(tableName, columnName, ColumnsColumns.COLUMN_FLAGS)
        If value Is DBNull.Value Then
            Return False
        Else
            Return (Convert.ToInt32(value) And &H10)
        End If
    End Function

    ''' <summary>
    ''' Fixed-length columns keep the provider type; otherwise fixed-size types are switched to
    ''' their variable-length counterparts, so a Char column without the flag is reported as
    ''' VarChar.
    ''' </summary>
    Public Function GetColumnDataType(ByVal tableName As String, ByVal columnName As String) As OleDbType
        ' The numeric DATA_TYPE code is converted implicitly to OleDbType, relying on the enum
        ' values matching the provider's type codes.
        Dim type As OleDbType = GetColumnsColumnValue(tableName, columnName, _
            ColumnsColumns.DATA_TYPE)
        If IsColumnFixedLenght(tableName, columnName) Then
            Return type
        Else
            Select Case type
                Case OleDbType.Binary : Return OleDbType.VarBinary
                Case OleDbType.Char : Return OleDbType.VarChar
                Case OleDbType.Numeric : Return OleDbType.VarNumeric
                Case OleDbType.WChar : Return OleDbType.VarWChar
                Case Else : Return type
            End Select
        End If
    End Function

    Public Function IsColumnNullable(ByVal tableName As String, ByVal columnName As String) As Boolean
        Dim isNullable As Object = GetColumnsColumnValue(tableName, columnName, _
            ColumnsColumns.IS_NULLABLE)
        Return Convert.ToBoolean(isNullable)
    End Function

    Public Function HasColumnDefaultValue(ByVal tableName As String, ByVal columnName As String) As Boolean
        Dim hasDefaultValue As Object = GetColumnsColumnValue(tableName, columnName, _
            ColumnsColumns.COLUMN_HASDEFAULT)
        Return Convert.ToBoolean(hasDefaultValue)
    End Function

    ''' <summary>
    ''' Returns DBNull when the column has no default, and the stored COLUMN_DEFAULT text otherwise,
    ''' in the form the provider reports it.
    ''' </summary>
    Public Function GetColumnDefaultValue(ByVal tableName As String, ByVal columnName As String) As Object
        If Not HasColumnDefaultValue(tableName, columnName) Then
            Return DBNull.Value
        End If
        Return GetColumnsColumnValue(tableName, columnName, ColumnsColumns.COLUMN_DEFAULT)
    End Function

    ''' <summary>
    ''' Counts the Primary_Keys rows for this table and column and reports True when exactly one
    ''' matches.
    ''' </summary>
    Public Function IsColumnPrimaryKey(ByVal tableName As String, ByVal columnName As String) As Boolean
        Dim whereClause As String
        whereClause = PrimaryKeysColumns.TABLE_NAME.ToString & "='" & EscapeFilterValue(tableName) & "'"
        whereClause &= " AND "
        whereClause &= PrimaryKeysColumns.COLUMN_NAME.ToString & "='" & EscapeFilterValue(columnName) & "'"
        Dim rows() As DataRow
        rows = _PrimaryKeys.Select(whereClause)
        Return rows.Length = 1
    End Function

    Public Function GetPrimaryKeysColumnValue(ByVal tableName As String, ByVal columnName As String, _
            ByVal column As PrimaryKeysColumns) As Object
        Dim whereClause As String
        whereClause = PrimaryKeysColumns.TABLE_NAME.ToString & "='" & EscapeFilterValue(tableName) & "'"
        whereClause &= " AND "
        whereClause &= PrimaryKeysColumns.COLUMN_NAME.ToString & "='" & EscapeFilterValue(columnName) & "'"
        Dim row As DataRow
        row = _PrimaryKeys.Select(whereClause)(0)
        Return row.Item(column.ToString)
    End Function

    ''' <summary>
    ''' Filters on index name alone, so when two tables have an index of the same name the first
    ''' matching row of either is used.
    ''' </summary>
    Public Function GetIndexesColumnValue(ByVal indexName As String, ByVal column As IndexesColumns) As Object
        Dim whereClause As String
        whereClause = IndexesColumns.INDEX_NAME.ToString & "='" & EscapeFilterValue(indexName) & "'"
        Dim row As DataRow
        row = _Indexes.Select(whereClause)(0)
        Return row.Item(column.ToString)
    End Function

    ''' <summary>
    ''' Returns one entry per Indexes row for the table and index, in the order Select returns them,
    ''' with no duplicate check.
    ''' </summary>
    Public Function GetIndexColumns(ByVal tableName As String, ByVal indexName As String) As String()
        Dim whereClause As String
        whereClause = IndexesColumns.TABLE_NAME.ToString & "='" & EscapeFilterValue(tableName) & "'"
        whereClause &= " AND "
        whereClause &= IndexesColumns.INDEX_NAME.ToString & "='" & EscapeFilterValue(indexName) & "'"
        Dim rows() As DataRow
        rows = _Indexes.Select(whereClause)
        Dim indexColumns(0 To rows.Length - 1) As String
        For i As Integer = 0 To rows.Length - 1
            indexColumns(i) = rows(i).Item(IndexesColumns.COLUMN_NAME.ToString).ToString
        Next
        Return indexColumns
    End Function

    ''' <summary>
    ''' Reads the flag from the first row of the index; a missing index throws through
    ''' GetIndexesColumnValue.
    ''' </summary>
    Public Function IsIndexPrimaryKey(ByVal indexName As String) As Boolean
        Dim value As Object = GetIndexesColumnValue(indexName, IndexesColumns.PRIMARY_KEY)
        Return Convert.ToBoolean(value)
    End Function

    Public Function IsIndexClustered(ByVal indexName As String) As Boolean
        Dim value As Object = GetIndexesColumnValue(indexName, IndexesColumns.CLUSTERED)
        Return Convert.ToBoolean(value)
    End Function

    Public Function IsIndexUnique(ByVal indexName As String) As Boolean
        Dim value As Object = GetIndexesColumnValue(indexName, IndexesColumns.UNIQUE)
        Return Convert.ToBoolean(value)
    End Function

    Public Function IsIndexAutoUpdate(ByVal indexName As String) As Boolean
        Dim value As Object = GetIndexesColumnValue(indexName, IndexesColumns.AUTO_UPDATE)
        Return Convert.ToBoolean(value)
    End Function

    ''' <summary>
    ''' A null fill factor is reported as 0.
    ''' </summary>
    Public Function GetIndexFillFactor(ByVal indexName As String) As Integer
        Dim value As Object = GetIndexesColumnValue(indexName, IndexesColumns.FILL_FACTOR)
        If value Is DBNull.Value Then
            Return 0
        Else
            Return Convert.ToInt32(value)
        End If
    End Function

    Public Function GetIndexCardinality(ByVal indexName As String) As Integer
        Dim value As Object = GetIndexesColumnValue(indexName, IndexesColumns.CARDINALITY)
        If value Is DBNull.Value Then
            Return 0
        Else
            Return Convert.ToInt32(value)
        End If
    End Function

    Public Function GetIndexPages(ByVal indexName As String) As Integer
        Dim value As Object = GetIndexesColumnValue(indexName, IndexesColumns.PAGES)
        If value Is DBNull.Value Then
            Return 0
        Else
            Return Convert.ToInt32(value)
        End If
    End Function

    ''' <summary>
    ''' Reads from the first row carrying the key name, which is enough for values that are the same
    ''' across all of that key's column rows.
    ''' </summary>
    Public Function GetForeignKeyColumnValue(ByVal foreignKeyName As String, ByVal column As ForeignKeysColumns) As Object
        Dim whereClause As String
        whereClause = ForeignKeysColumns.FK_NAME.ToString & "='" & EscapeFilterValue(foreignKeyName) & "'"

        Dim row As DataRow
        row = _ForeignKeys.Select(whereClause)(0)
        Return row.Item(column.ToString)
    End Function

    ''' <summary>
    ''' Adds the child column name to the filter to reach the single row for one column of a
    ''' multi-column key.
    ''' </summary>
    Public Function GetForeignKeyColumnValue(ByVal foreignKeyName As String, ByVal foreignKeyColumnName As String, _
            ByVal column As ForeignKeysColumns) As Object
        Dim whereClause As String
        whereClause = ForeignKeysColumns.FK_NAME.ToString & "='" & EscapeFilterValue(foreignKeyName) & "'"
        whereClause &= " AND "
        whereClause &= ForeignKeysColumns.FK_COLUMN_NAME.ToString & "='" & EscapeFilterValue(foreignKeyColumnName) & "'"

        Dim row As DataRow
        row = _ForeignKeys.Select(whereClause)(0)
        Return row.Item(column.ToString)
    End Function

    ''' <summary>
    ''' Lists the referencing columns of the key, one per row, in Select order.
    ''' </summary>
    Public Function GetForeignKeyColumns(ByVal foreignKeyName As String) As String()
        Dim whereClause As String
        whereClause = ForeignKeysColumns.FK_NAME.ToString & "='" & EscapeFilterValue(foreignKeyName) & "'"
        Dim rows() As DataRow
        rows = _ForeignKeys.Select(whereClause)
        Dim foreignKeyColumns(0 To rows.Length - 1) As String
        For i As Integer = 0 To rows.Length - 1
            foreignKeyColumns(i) = rows(i).Item(ForeignKeysColumns.FK_COLUMN_NAME.ToString).ToString
        Next
        Return foreignKeyColumns
    End Function

    ''' <summary>
    ''' Convert.ToString turns a DBNull rule into an empty string.
    ''' </summary>
    Public Function GetForeignKeyUpdateRule(ByVal foreignKeyName As String) As String
        Dim rule As Object = GetForeignKeyColumnValue(foreignKeyName, ForeignKeysColumns.UPDATE_RULE)
        Return Convert.ToString(rule)
    End Function

    Public Function GetForeignKeyDeleteRule(ByVal foreignKeyName As String) As String
        Dim rule As Object = GetForeignKeyColumnValue(foreignKeyName, _
            ForeignKeysColumns.DELETE_RULE)
        Return Convert.ToString(rule)
    End Function

    ''' <summary>
    ''' PK_TABLE_NAME is the referenced table, so this returns the parent side of the relationship.
    ''' </summary>
    Public Function GetForeignKeyParentTableName(ByVal foreignKeyName As String) As String
        Dim tableName As Object = GetForeignKeyColumnValue(foreignKeyName, _
            ForeignKeysColumns.PK_TABLE_NAME)
        Return Convert.ToString(tableName)
    End Function

    Public Function GetForeignKeyParentPrimaryKey(ByVal foreignKeyName As String) As String
        Dim primaryKey As Object = GetForeignKeyColumnValue(foreignKeyName, ForeignKeysColumns.PK_NAME)
        Return Convert.ToString(primaryKey)
    End Function

    ''' <summary>
    ''' Pairs a child column with the parent column it points to by reading PK_COLUMN_NAME from that
    ''' column's own row.
    ''' </summary>
    Public Function GetForeignKeyParentColumn(ByVal foreignKeyName As String, _
            ByVal foreignKeyColumnName As String) As String
        Dim parentColumn As Object = GetForeignKeyColumnValue(foreignKeyName, foreignKeyColumnName, ForeignKeysColumns.PK_COLUMN_NAME)
        Return Convert.ToString(parentColumn)
    End Function

    ''' <summary>
    ''' Unlike the other single-value lookups, a table with no statistics row returns DBNull instead
    ''' of throwing.
    ''' </summary>
    Public Function GetStatisticsColumnValue(ByVal tableName As String, ByVal column As StatisticsColumns) As Object
        Dim whereClause As String
        whereClause = StatisticsColumns.TABLE_NAME.ToString & "='" & EscapeFilterValue(tableName) & "'"
        Dim rows() As DataRow
        rows = _Statistics.Select(whereClause)
        If rows.Length = 0 Then
            Return DBNull.Value
        Else
            Return rows(0).Item(column.ToString)
        End If
    End Function

    ''' <summary>
    ''' Doubles single quotes so the value stays inside a DataTable.Select string literal.
    ''' </summary>
    Private Shared Function EscapeFilterValue(ByVal value As String) As String
        If value Is Nothing Then Return value
        Return value.Replace("'", "''")
    End Function

#Region " SqlServer OleDb "

    ''' <summary>
    ''' Case-insensitive prefix test on the provider name, so "sqloledb" also matches; every SQL
    ''' Server-specific branch depends on it.
    ''' </summary>
    Public ReadOnly Property IsSqlServerDatabase() As Boolean
        Get
            Return _Connection.Provider.ToUpper.StartsWith("SQLOLEDB")
        End Get
    End Property

    Public ReadOnly Property SqlServerTablesProperties() As DataTable
        Get
            Return _SqlServerTablesProperties
        End Get
    End Property

    ''' <summary>
    ''' Returns DBNull when the table has no property of that name, so callers see no exception for
    ''' undocumented tables.
    ''' </summary>
    Public Function GetSqlServerTablePropertyValue(ByVal tableName As String, _
            ByVal name As SqlServerProperties) As Object
        Dim whereClause As String
        whereClause = SqlServerTablesPropertiesColumns.objname.ToString & "='" & EscapeFilterValue(tableName) & "'"
        whereClause &= " AND "
        ' The property name comes from the enum rather than from callers, so it is not escaped.
        whereClause &= SqlServerTablesPropertiesColumns.name.ToString & "='" & name.ToString & "'"
        Dim rows() As DataRow
        rows = _SqlServerTablesProperties.Select(whereClause)
        If rows.Length = 0 Then
            Return DBNull.Value
        Else
            Return rows(0).Item(SqlServerTablesPropertiesColumns.value.ToString)
        End If
    End Function

    Public ReadOnly Property SqlServerColumnsProperties() As DataTable
        Get
            Return _SqlServerColumnsProperties
        End Get
    End Property

    ''' <summary>
    ''' Needs the table name as well as the column name because the column properties of all tables
    ''' share one DataTable.
    ''' </summary>
    Public Function GetSqlServerColumnPropertyValue(ByVal tableName As String, ByVal columnName As String, _
            ByVal name As SqlServerProperties) As Object
        Dim whereClause As String
        whereClause = SqlServerColumnsPropertiesColumns.TableName.ToString & "='" & EscapeFilterValue(tableName) & "'"
        whereClause &= " AND "
        whereClause &= SqlServerColumnsPropertiesColumns.objname.ToString & "='" & EscapeFilterValue(columnName) & "'"
        whereClause &= " AND "
        whereClause &= SqlServerColumnsPropertiesColumns.name.ToString & "='" & name.ToString & "'"
        Dim rows() As DataRow
        rows = _SqlServerColumnsProperties.Select(whereClause)
        If rows.Length = 0 Then
            Return DBNull.Value
        Else
            Return rows(0).Item(SqlServerColumnsPropertiesColumns.value.ToString)
        End If
    End Function

#End Region

End Class

End Namespace
