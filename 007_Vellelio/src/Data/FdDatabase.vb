' Reads database tables into DataTables and writes their pending changes back, over an OleDb,
' SqlClient or ODBC connection chosen at construction. One connection, one shared command, a data
' adapter whose SelectCommand is that command, and a command builder bound to the adapter are made
' together and live until Dispose. Reads reset the shared command, write SELECT text into it and
' let ExecuteFill run the adapter, swapping in a caller's command only for that call. Commits
' gather tables, and Update sends all their changes in one transaction, regenerating insert,
' update and delete statements for each table.
#Region "Imports"

Imports System.Data.Common
Imports System.ComponentModel

#End Region

Namespace Data
    ''' <summary>
    ''' Implements IDisposable because it owns the connection, command, adapter and command builder
    ''' created in the constructor, which Dispose releases together.
    ''' </summary>
    Public Class FdDatabase
        Implements IDisposable

#Region "ConnectionTypes Enum"

        ''' <summary>
        ''' The first constructor parses these by name from a DatabasesRow's ConnectionType text.
        ''' Enum.Parse is case-sensitive here, so that text must spell a member exactly as declared
        ''' or hold its number, such as "1" for SqlClient.
        ''' </summary>
        Public Enum ConnectionTypes
            OleDb = 0
            SqlClient = 1
            ODBC = 2
        End Enum

#End Region

#Region "Variabili private Inizializzate nel Costruttore o in MustInherit get"

        ''' <summary>
        ''' The single connection that every command of this instance runs on. ConnectionString
        ''' reads back from it, so for SqlClient it returns the string after SetConnectionString has
        ''' cut out any Provider entry.
        ''' </summary>
        Private _IDbConnection As IDbConnection
        ''' <summary>
        ''' Shared command made from the connection and handed to the adapter as its SelectCommand,
        ''' so text that the Build methods write here is what Fill, FillSchema and the command
        ''' builder use. The text overloads of ExecuteReader, ExecuteNonQuery and ExecuteScalar
        ''' reuse it after ResetCommand.
        ''' </summary>
        Private _IDbCommand As IDbCommand
        ''' <summary>
        ''' Provider-specific adapter, kept as DbDataAdapter for Fill and Update; the IDbDataAdapter
        ''' property exposes the same object for reading and swapping its commands.
        ''' </summary>
        Private _DbDataAdapter As DbDataAdapter
        ''' <summary>
        ''' Held as Component so one field fits all three builder types; every use casts it back
        ''' according to _ConnectionType, so the two must agree, as the constructor arranges.
        ''' </summary>
        Private _CommandBuilder As Component
#Region "Aggiunta per gestione timestamp"
        ''' <summary>
        ''' None by default. RefreshCommandBuilder copies it to each generated insert, update and
        ''' delete command, and Update merges rows returned by the database back into the original
        ''' tables only when it is not None.
        ''' </summary>
        Private _UpdatedRowSource As UpdateRowSource = UpdateRowSource.None
#End Region

#End Region

#Region "Constructor"

        ''' <summary>
        ''' Enum.Parse throws ArgumentException when the row's ConnectionType names no member,
        ''' before any connection object exists.
        ''' </summary>
        Public Sub New(ByVal database As Env.Common.FdEnterpriseSchema.DatabasesRow)
            Me.New(database.ConnectionString, CType([Enum].Parse(GetType(ConnectionTypes), database.ConnectionType), ConnectionTypes))
        End Sub

        Public Sub New(ByVal connectionString As String, ByVal connectionType As ConnectionTypes)
            ' SQL Server through OLE DB (SQLOLEDB, SQLNCLI, MSOLEDBSQL) goes through SqlClient, which
            ' takes the same string once Provider= is stripped (SetConnectionString).
            If connectionType = ConnectionTypes.OleDb AndAlso IsSqlServerOleDbProvider(connectionString) Then connectionType = ConnectionTypes.SqlClient
            ' Stored first because InitializeConnection, the adapter and the builder all choose
            ' their provider from it. The calls then follow the order each one needs: the command
            ' comes from the connection, the adapter takes the command, and the builder takes the
            ' adapter.
            _ConnectionType = connectionType
            InitializeConnection(connectionString)
            _IDbCommand = CreateCommand()
            InitializeDataAdapter()
            InitializeCommandBuilder()
        End Sub

        ''' <summary>
        ''' Starts from OleDb, so a string that names a SQL Server OLE DB provider, or names no
        ''' Provider at all, still ends up on SqlClient through the check in the main constructor.
        ''' </summary>
        Public Sub New(ByVal connectionString As String)
            Me.New(connectionString, ConnectionTypes.OleDb)
        End Sub

        ''' <summary>
        ''' True when the string's Provider is one of SQL Server's OLE DB providers, or when it names
        ''' no Provider (which OLE DB needs): then it is the SqlClient string that ConnectionString gives
        ''' back for such a database, passed on by its callers to a new FdDatabase.
        ''' </summary>
        Private Shared Function IsSqlServerOleDbProvider(ByVal connectionString As String) As Boolean
            ' A null string keeps the requested OleDb type.
            If connectionString Is Nothing Then Return False
            ' Finds a Provider key at the start of the string or after a semicolon, allowing
            ' spaces and an opening quote, and captures its value up to the next semicolon or
            ' quote. For "Provider=SQLOLEDB.1;Data Source=srv", group p is "SQLOLEDB.1".
            Dim match As System.Text.RegularExpressions.Match = System.Text.RegularExpressions.Regex.Match(connectionString, "(^|;)\s*Provider\s*=\s*""?(?<p>[^;""]*)", System.Text.RegularExpressions.RegexOptions.IgnoreCase)
            ' With no Provider key, a blank string stays OleDb and any other string is taken as a
            ' SqlClient string.
            If Not match.Success Then Return connectionString.Trim <> ""
            ' The value is upper-cased and compared by prefix, so versioned names such as
            ' "sqlncli11" or "SQLOLEDB.1" count. Any other provider returns False and stays on
            ' OleDb.
            Dim provider As String = match.Groups("p").Value.Trim.ToUpperInvariant
            Return provider.StartsWith("SQLOLEDB") OrElse provider.StartsWith("SQLNCLI") OrElse provider.StartsWith("MSOLEDBSQL")
        End Function

#End Region

#Region " IDisposable implementation "

        ''' <summary>
        ''' Standard dispose pattern: it releases the owned objects, then tells the garbage
        ''' collector that no finalization is needed.
        ''' </summary>
        Public Sub Dispose() Implements IDisposable.Dispose
            Dispose(True)
            GC.SuppressFinalize(Me)
        End Sub

        Private _IsDisposed As Boolean = False
        ''' <summary>
        ''' _IsDisposed makes repeated calls do nothing. The adapter goes first so its RowUpdated
        ''' handler is detached before disposal, followed by the builder, the command and the
        ''' connection. With disposing False, only the flag is set.
        ''' </summary>
        Protected Overridable Sub Dispose(ByVal disposing As Boolean)
            If Not _IsDisposed Then
                If disposing Then
                    DisposeDataAdapter()
                    _CommandBuilder.Dispose()
                    _IDbCommand.Dispose()
                    _IDbConnection.Dispose()
                End If
                _IsDisposed = True
            End If
        End Sub

#End Region

#Region " Generic IDbConnection Helpers "

        ''' <summary>
        ''' Interface view of _DbDataAdapter, used to read and replace SelectCommand, UpdateCommand,
        ''' InsertCommand and DeleteCommand as IDbCommand whatever the provider.
        ''' </summary>
        Private ReadOnly Property IDbDataAdapter() As IDbDataAdapter
            Get
                Return _DbDataAdapter
            End Get
        End Property

        ''' <summary>
        ''' Must be set before Commit to take effect, because Update reads it when it regenerates
        ''' commands and again when it merges the results.
        ''' </summary>
        Public Property UpdatedRowSource() As UpdateRowSource
            Get
                Return _UpdatedRowSource
            End Get
            Set(ByVal Value As UpdateRowSource)
                _UpdatedRowSource = Value
            End Set
        End Property

        Private _ConnectionType As ConnectionTypes
        Public ReadOnly Property ConnectionType() As ConnectionTypes
            Get
                Return _ConnectionType
            End Get
        End Property

        Public ReadOnly Property ConnectionString() As String
            Get
                Return _IDbConnection.ConnectionString
            End Get
        End Property

        ''' <summary>
        ''' Reads and sets the timeout of the shared command only; a command passed in by the caller
        ''' keeps its own timeout.
        ''' </summary>
        Public Property CommandTimeout() As Integer
            Get
                Return _IDbCommand.CommandTimeout
            End Get
            Set(ByVal Value As Integer)
                _IDbCommand.CommandTimeout = Value
            End Set
        End Property

#End Region

#Region " Public FillSchema & Fill Methods "

        ''' <summary>
        ''' Returns a new table named tableName that holds only the columns and key information read
        ''' from the source, with no rows. ResetCommand first drops parameters left over from a key
        ''' or custom query, then BuildCommandSelectTable points the adapter's SelectCommand at the
        ''' whole table.
        ''' </summary>
        Public Function FillSchema(ByVal tableName As String) As DataTable
            Dim schemaTable As New DataTable(tableName)
            ResetCommand()
            BuildCommandSelectTable(tableName)
            _DbDataAdapter.FillSchema(schemaTable, SchemaType.Source)
            Return schemaTable
        End Function

        ''' <summary>
        ''' -1 means no row limit; any negative value takes the same path in ExecuteFill.
        ''' </summary>
        Public Function Fill(ByVal tableName As String) As DataTable
            Return Fill(tableName, -1)
        End Function

        ''' <summary>
        ''' Builds the schema first so the returned table already has its columns and primary key
        ''' when the rows arrive, which lets later Read and LoadDataRow calls match rows by key.
        ''' </summary>
        Public Function Fill(ByVal tableName As String, ByVal maxRecords As Integer) As DataTable
            Dim table As DataTable = FillSchema(tableName)
            Fill(table, maxRecords)
            Return table
        End Function

        Public Function Fill(ByVal table As DataTable) As Integer
            Return Fill(table, -1)
        End Function

        ''' <summary>
        ''' Adds rows to whatever the table already holds. When the table has a primary key, rows
        ''' with the same key are updated in place instead of duplicated. Use Load to start from an
        ''' empty table.
        ''' </summary>
        Public Function Fill(ByVal table As DataTable, ByVal maxRecords As Integer) As Integer
            ResetCommand()
            BuildCommandSelectTable(table.TableName)
            Return ExecuteFill(table, maxRecords, Nothing)
        End Function

        ''' <summary>
        ''' BuildCommandSelectByPrimaryKey resets the shared command itself, and falls back to the
        ''' whole table when every key value is Nothing.
        ''' </summary>
        Public Function Fill(ByVal table As DataTable, ByVal primaryKey() As Object) As Integer
            BuildCommandSelectByPrimaryKey(table, primaryKey)
            Return ExecuteFill(table, -1, Nothing)
        End Function

        Public Function Fill(ByVal table As DataTable, ByVal filterExpression As String) As Integer
            Return Fill(table, filterExpression, String.Empty, -1)
        End Function

        Public Function Fill(ByVal table As DataTable, ByVal filterExpression As String, ByVal sort As String) As Integer
            Return Fill(table, filterExpression, sort, -1)
        End Function

        ''' <summary>
        ''' filterExpression and sort are pasted verbatim into the WHERE and ORDER BY clauses, so
        ''' they must be valid SQL for the target database, not DataTable filter syntax.
        ''' </summary>
        Public Function Fill(ByVal table As DataTable, ByVal filterExpression As String, ByVal sort As String, ByVal maxRecords As Integer) As Integer
            BuildCommandSelect(table.TableName, filterExpression, sort)
            Return ExecuteFill(table, maxRecords, Nothing)
        End Function

#End Region

#Region " Public FillCommand Methods "

        ''' <summary>
        ''' The caller's command serves as SelectCommand for this call only; ExecuteFill restores
        ''' the shared command afterwards, even on failure.
        ''' </summary>
        Public Function Fill(ByVal table As DataTable, ByVal command As IDbCommand) As Integer
            Return ExecuteFill(table, -1, command)
        End Function

        Public Function Fill(ByVal table As DataTable, ByVal command As IDbCommand, ByVal maxRecords As Integer) As Integer
            Return ExecuteFill(table, maxRecords, command)
        End Function

        ' *** ExecuteFill ***
        Private Function ExecuteFill(ByVal table As DataTable, ByVal maxRecords As Integer, ByVal command As IDbCommand) As Integer
            ' Common end of every Fill. It chooses the adapter overload by maxRecords, temporarily
            ' swaps SelectCommand, and wraps provider errors in FdDatabaseSqlException together
            ' with the failing command text.
            Dim savedDataSet As DataSet = table.DataSet
            Dim removeTable As Boolean = False
            ' Saved so the Finally block can put the shared command back after a caller's command
            ' has been used.
            Dim savedSelectCommand As IDbCommand = IDbDataAdapter.SelectCommand
            Dim result As Integer

            ' If the caller wishes to fill a DataTable with MaxRecords <> -1, then
            ' a DataSet is required. But if the caller passes a DataTable that was
            ' already added by the user to an existing Dataset (or that is part of
            ' a statically defined dataset), we cannot add the table to another
            ' dataset, so we should clone the table to be able to call Fill.
            If maxRecords >= 0 Then
                If table.DataSet Is Nothing Then
                    ' The table has not been added to a DataSet. We create a new DataSet and
                    ' add the table to it temporarily.
                    savedDataSet = New DataSet
                    savedDataSet.Tables.Add(table)
                    ' Marks the DataSet as made here, so that after a successful fill it is
                    ' emptied and disposed, and the caller's table ends up outside any DataSet as
                    ' before.
                    removeTable = True
                Else
                    ' The table has already been added to a DataSet. The clone mechanism has been
                    ' disabled by the FdTables management.
                End If
            End If

            ' set user specified command
            If Not command Is Nothing Then
                IDbDataAdapter.SelectCommand = command
            End If

            Try
                ' A negative maxRecords fills the table directly with no limit. Zero or more uses
                ' the DataSet overload starting at record 0. That overload treats 0 as no limit,
                ' so Fill(table, 0) returns every row, while 1, as ExecuteReaderSingleRow passes,
                ' returns at most one row.
                If maxRecords < 0 Then
                    result = _DbDataAdapter.Fill(table)
                Else
                    ' Fills by name: rows go to the table called table.TableName inside
                    ' table.DataSet, which is the caller's own table, whether it was already in
                    ' that DataSet or was placed in the temporary one above.
                    result = _DbDataAdapter.Fill(table.DataSet, 0, maxRecords, table.TableName)
                End If
            Catch ex As SystemException
                ' The Catch runs before the Finally, so the command text reported is that of the
                ' command that failed, including a caller's command. Only the message of the
                ' original exception is passed on.
                Throw New FdDatabaseSqlException(ex.Message, IDbDataAdapter.SelectCommand.CommandText)
            Finally
                ' reset SelectCommand to its orriginal value
                If IDbDataAdapter.SelectCommand IsNot savedSelectCommand Then
                    IDbDataAdapter.SelectCommand = savedSelectCommand
                End If
            End Try

            If removeTable Then
                ' the method was executed successfully, but since we had to add the
                ' table to a DataSet to perform the Fill, we now remove it
                savedDataSet.Tables.Remove(table)
                savedDataSet.Dispose()
                savedDataSet = Nothing
            End If
            Return result
        End Function

#End Region

#Region " Public Load Methods "

        ''' <summary>
        ''' -1 loads every row.
        ''' </summary>
        Public Function Load(ByVal table As DataTable) As Integer
            Return Load(table, -1)
        End Function

        ''' <summary>
        ''' Clears the table first, so it ends up holding exactly what the query returned. Clear
        ''' removes rows without marking them Deleted, so a later Commit sends no deletes for them.
        ''' </summary>
        Public Function Load(ByVal table As DataTable, ByVal maxRecords As Integer) As Integer
            table.Clear()
            Return Fill(table, maxRecords)
        End Function

        ''' <summary>
        ''' Same as the Fill by key, but on a cleared table, so at most the matching rows remain;
        ''' with every key value Nothing, the whole table is reloaded.
        ''' </summary>
        Public Function Load(ByVal table As DataTable, ByVal primaryKey() As Object) As Integer
            table.Clear()
            Return Fill(table, primaryKey)
        End Function

        Public Function Load(ByVal table As DataTable, ByVal filterExpression As String) As Integer
            Return Load(table, filterExpression, String.Empty, -1)
        End Function

        Public Function Load(ByVal table As DataTable, ByVal filterExpression As String, ByVal sort As String) As Integer
            Return Load(table, filterExpression, sort, -1)
        End Function

        Public Function Load(ByVal table As DataTable, ByVal filterExpression As String, ByVal sort As String, ByVal maxRecords As Integer) As Integer
            table.Clear()
            Return Fill(table, filterExpression, sort, maxRecords)
        End Function

#End Region

#Region " Public ExecuteReader Methods "

        ''' <summary>
        ''' Does not open the connection. It must already be open, for example through
        ''' ConnectionOpen, or the provider's error comes back as FdDatabaseSqlException. The caller
        ''' owns the returned reader; CommandBehavior.CloseConnection also closes the connection
        ''' with it.
        ''' </summary>
        Public Function ExecuteReader(ByVal command As IDbCommand, ByVal behavior As CommandBehavior) As IDataReader
            Try
                Return command.ExecuteReader(behavior)
            Catch ex As SystemException
                Throw New FdDatabaseSqlException(ex.Message, command.CommandText)
            End Try
        End Function

        ''' <summary>
        ''' Runs on the shared command and connection, which the next call on this instance resets
        ''' and rewrites, so read the results before making another call.
        ''' </summary>
        Public Function ExecuteReader(ByVal commandText As String, ByVal behavior As CommandBehavior) As IDataReader
            ResetCommand()
            _IDbCommand.CommandType = CommandType.Text
            _IDbCommand.CommandText = commandText
            Return ExecuteReader(_IDbCommand, behavior)
        End Function

#End Region

#Region " Public ExecuteNonQuery Methods "

        ''' <summary>
        ''' Opens the connection only when it was Closed, and closes it again only in that case, so
        ''' a connection the caller opened, for instance around a transaction, stays open. The
        ''' opening only helps commands bound to this connection, such as those from CreateCommand.
        ''' </summary>
        Public Function ExecuteNonQuery(ByVal command As IDbCommand) As Integer
            Dim savedConnectionState As ConnectionState = _IDbConnection.State
            Dim result As Integer
            If _IDbConnection.State = ConnectionState.Closed Then _IDbConnection.Open()
            Try
                result = command.ExecuteNonQuery()
            Catch ex As SystemException
                Throw New FdDatabaseSqlException(ex.Message, command.CommandText)
            End Try
            If savedConnectionState = ConnectionState.Closed Then _IDbConnection.Close()
            Return result
        End Function

        ''' <summary>
        ''' Text overload: resets the shared command, runs commandText as plain SQL and returns the
        ''' provider's affected-row count.
        ''' </summary>
        Public Function ExecuteNonQuery(ByVal commandText As String) As Integer
            ResetCommand()
            _IDbCommand.CommandType = CommandType.Text
            _IDbCommand.CommandText = commandText
            Return ExecuteNonQuery(_IDbCommand)
        End Function

#End Region

#Region " Common ResetCommand Functionalities Methods "

        ''' <summary>
        ''' Clears only the text and the parameters; CommandType and Transaction keep their last
        ''' values, so each caller sets CommandType itself after this call.
        ''' </summary>
        Private Sub ResetCommand()
            _IDbCommand.CommandText = String.Empty
            _IDbCommand.Parameters.Clear()
        End Sub

        Private Sub BuildCommandSelectByPrimaryKey(ByVal table As DataTable, ByVal primaryKey() As Object)
            ResetCommand()
            If Not primaryKey Is Nothing Then
                Dim i As Integer = 0
                For Each primaryKeyDataTableColumn As DataColumn In table.PrimaryKey
                    If Not primaryKey(i) Is Nothing Then
                        'DataBase ora in sql, sqlclient
                        Dim openQuote As String = ""
                        Dim closeQuote As String = ""
                        ' Brackets are used unless the connection string contains "sqlbaseoledb"
                        ' in any letter case, and they apply to every connection type, SqlClient
                        ' and ODBC included.
                        If _IDbCommand.Connection.ConnectionString.ToLower.IndexOf("sqlbaseoledb") = -1 Then
                            'OleDB specific quoting
                            openQuote = "["
                            closeQuote = "]"
                        End If
                        ' The first key value opens the statement; each later one is joined with
                        ' AND.
                        If _IDbCommand.CommandText = String.Empty Then
                            _IDbCommand.CommandText = "SELECT * FROM " & openQuote & table.TableName & closeQuote
                            _IDbCommand.CommandText &= " WHERE "
                        Else
                            _IDbCommand.CommandText &= " AND "
                        End If
                        ' AddCommandParameter appends the placeholder right after "= " and adds
                        ' the parameter, keeping placeholders and parameters in the same order.
                        ' OleDb and ODBC need this because they bind "?" by position.
                        _IDbCommand.CommandText &= openQuote & primaryKeyDataTableColumn.ColumnName & closeQuote & " = "
                        ' *** Add Parameter ***
                        AddCommandParameter(_IDbCommand, primaryKey(i))
                    End If
                    ' Advances for skipped values too, so each value stays paired with its own key
                    ' column; primaryKey therefore needs at least as many entries as the table has
                    ' key columns.
                    i += 1
                Next
            End If
            ' se non è stato aggiunto nessuna colonna della PK nella clausola WHERE
            If _IDbCommand.CommandText = String.Empty Then
                ' No key value was given, so the whole table is read, as TableDirect on OleDb.
                BuildCommandSelectTable(table.TableName)
            Else
                ' Set explicitly because ResetCommand leaves the previous CommandType, which may
                ' be TableDirect from an earlier whole-table read.
                _IDbCommand.CommandType = CommandType.Text
            End If
        End Sub

        'la function esclude la parte di order by della select 
        'scompatibile con il row_number() della funzione SelectFilterField()
        'a meno che tutte le condizioni siano verificate
        Private Sub BuildCommandSelect(ByVal tableName As String, ByVal filterExpression As String, ByVal sort As String)
            ' Unlike the key query, this adds no parameters; the filter and sort texts go into the
            ' SQL as they are.
            ResetCommand()
            _IDbCommand.CommandType = CommandType.Text

            'DataBase ora in sql, sqlclient
            Dim openQuote As String = ""
            Dim closeQuote As String = ""
            If _IDbCommand.Connection.ConnectionString.ToLower.IndexOf("sqlbaseoledb") = -1 Then
                'OleDB specific quoting
                openQuote = "["
                closeQuote = "]"
            End If
            ' Example: table "Orders", filter "Id > 5" and sort "Id DESC" give SELECT * FROM
            ' [Orders] WHERE Id > 5 ORDER BY Id DESC.
            _IDbCommand.CommandText = "SELECT * FROM " & openQuote & tableName & closeQuote

            ' VB compares Nothing as equal to String.Empty, so a Nothing filter or sort leaves out
            ' its clause just like an empty one.
            If filterExpression <> String.Empty Then
                _IDbCommand.CommandText &= " WHERE " & filterExpression
            End If
            If sort <> String.Empty Then
                _IDbCommand.CommandText &= " ORDER BY " & sort
            End If
        End Sub

        ' *** Execute Reader Single Row ***
        Private Function ExecuteReaderSingleRow(ByVal table As DataTable) As DataRow
            ' *** Declarations ***
            ' Create a datatable to hold the results.
            Dim newTable As DataTable = Nothing
            Dim newRow As DataRow = Nothing
            ' The connection is opened around the fill and then returned to its earlier state:
            ' closed again only if it was closed.
            Dim savedConnectionState As ConnectionState = _IDbConnection.State

            If _IDbConnection.State = ConnectionState.Closed Then _IDbConnection.Open()
            Try
                ' Call FDD.Fill and specify a max records of 1.
                newTable = table.Clone
                ' Clone copies the columns and keys but no rows, so the caller's table is not
                ' touched here. With maxRecords 1, ExecuteFill places the clone in a temporary
                ' DataSet and fetches at most one row.
                ExecuteFill(newTable, 1, Nothing)
            Catch ex As SystemException
                Throw New FdDatabaseSqlException(ex.Message, _IDbCommand.CommandText)
            End Try

            If savedConnectionState = ConnectionState.Closed Then _IDbConnection.Close()
            ' The first fetched row, or Nothing when the query returned none; callers only read
            ' its ItemArray after the clone is disposed.
            If newTable.Rows.Count > 0 Then newRow = newTable.Rows(0)
            newTable.Dispose()
            newTable = Nothing
            Return newRow
        End Function

#End Region

#Region " ExecuteScalar Helper Methods "

        Public Function ExecuteScalar(ByVal commandText As String) As Object
            ResetCommand()
            _IDbCommand.CommandType = CommandType.Text
            _IDbCommand.CommandText = commandText
            Return ExecuteScalar(_IDbCommand)
        End Function

        ''' <summary>
        ''' Returns the first column of the first row, or Nothing when no row comes back; a NULL in
        ''' that column comes back as DBNull.Value. Connection handling is the same as in
        ''' ExecuteNonQuery.
        ''' </summary>
        Public Function ExecuteScalar(ByVal command As IDbCommand) As Object
            Dim savedConnectionState As ConnectionState = _IDbConnection.State
            Dim result As Object
            If _IDbConnection.State = ConnectionState.Closed Then _IDbConnection.Open()
            Try
                result = command.ExecuteScalar()
            Catch ex As SystemException
                Throw New FdDatabaseSqlException(ex.Message, command.CommandText)
            End Try
            If savedConnectionState = ConnectionState.Closed Then _IDbConnection.Close()
            Return result
        End Function

        ''' <summary>
        ''' Runs the shared command as BuildCommandSelectByPrimaryKey prepared it and reports True
        ''' when any row comes back. A row whose first column is NULL gives DBNull.Value, which is
        ''' not Nothing, so it still counts.
        ''' </summary>
        Private Function ExecuteExists() As Boolean
            Dim savedConnectionState As ConnectionState = _IDbConnection.State
            Dim result As Object
            If _IDbConnection.State = ConnectionState.Closed Then _IDbConnection.Open()
            Try
                result = _IDbCommand.ExecuteScalar()
            Catch ex As SystemException
                Throw New FdDatabaseSqlException(ex.Message, _IDbCommand.CommandText)
            End Try
            If savedConnectionState = ConnectionState.Closed Then _IDbConnection.Close()
            Return (Not result Is Nothing)
        End Function

#End Region

#Region " ExecuteScalar Methods "

        ''' <summary>
        ''' With every key value Nothing, the query reads the whole table, so the result is True
        ''' whenever the table has any row.
        ''' </summary>
        Public Function Exists(ByVal table As DataTable, ByVal primaryKey() As Object) As Boolean
            BuildCommandSelectByPrimaryKey(table, primaryKey)
            Return ExecuteExists()
        End Function

#End Region

#Region " Public Read Method "

        ''' <summary>
        ''' Reads one row by key from the database into table and returns the table's row, or
        ''' Nothing when the row is absent. The table must have a primary key; values are matched to
        ''' its columns by position.
        ''' </summary>
        Public Function Read(ByVal table As DataTable, ByVal ParamArray primaryKey() As Object) As DataRow
            Dim newRow As DataRow

            ' Create a new primary key array whose values
            ' are cast to the right types
            Dim castedPrimaryKey(primaryKey.Length - 1) As Object
            Dim i As Integer
            ' Each value is converted to its key column's type, so "42" becomes 42 for an Int32
            ' column. The loop runs over the key columns: fewer values than columns raises
            ' IndexOutOfRangeException, and extra values stay Nothing.
            For i = 0 To table.PrimaryKey.Length - 1
                castedPrimaryKey(i) = _
                    Convert.ChangeType(primaryKey(i), table.PrimaryKey(i).DataType)
            Next

            BuildCommandSelectByPrimaryKey(table, castedPrimaryKey)
            newRow = ExecuteReaderSingleRow(table)
            If Not newRow Is Nothing Then
                ' LoadDataRow with True finds the local row with the same key and overwrites it,
                ' or adds a new one, and leaves it Unchanged so a later Commit sends nothing for
                ' it.
                Return table.LoadDataRow(newRow.ItemArray, True)
            Else
                ' Remove any existing rows from the datatable that had
                ' already been loaded from the database.
                newRow = table.Rows.Find(castedPrimaryKey)
                ' Rows.Remove takes the stale local row out entirely rather than marking it
                ' Deleted, so no DELETE is sent for it later.
                If Not newRow Is Nothing Then table.Rows.Remove(newRow)
                Return Nothing
            End If
        End Function

        ''' <summary>
        ''' Fetches only the first row of the filtered, sorted query and loads it into table. Unlike
        ''' Read, a missing row leaves the table unchanged. Without a primary key on table,
        ''' LoadDataRow appends a new row instead of updating one.
        ''' </summary>
        Public Function LoadTopRow(ByVal table As DataTable, ByVal filterExpression As String, ByVal sort As String) As DataRow
            Dim newRow As DataRow
            BuildCommandSelect(table.TableName, filterExpression, sort)
            newRow = ExecuteReaderSingleRow(table)
            If Not newRow Is Nothing Then
                Return table.LoadDataRow(newRow.ItemArray, True)
            Else
                Return Nothing
            End If
        End Function

#End Region

#Region " Commit Methods "

#Region "Dataset"

        ''' <summary>
        ''' Cache for CommitMySelf. It is filled with the sorted tables on the first call and
        ''' returned on every later call, whatever DataSet is passed. Only an empty sort result
        ''' leaves it empty, and nothing in this class clears it.
        ''' </summary>
        Private dataTablesSortSingle() As DataTable = New DataTable() {}
        ''' <summary>
        ''' Commits one DataSet with its tables ordered parents before children, so parent rows are
        ''' inserted before the child rows that refer to them.
        ''' </summary>
        Public Sub CommitMySelf(ByVal datasetSingle As DataSet)
            Update(GetDataTablesParentChildSortedLocalSingle(datasetSingle))
        End Sub

        ''' <summary>
        ''' Same as CommitMySelf, but the order comes from FdDataSet.GetDataTablesParentChildSorted
        ''' and nothing is cached here.
        ''' </summary>
        Public Sub Commit(ByVal dataset As DataSet)
            Update(FdDataSet.GetDataTablesParentChildSorted(dataset))
        End Sub

        ''' <summary>
        ''' Per-slot caches of sorted tables for Commit(DataSet()): slot i serves datasetArray(i).
        ''' GetDatasetArray empties all five; otherwise each one is filled once and then reused.
        ''' </summary>
        Private dataTablesSortArray0() As DataTable = New DataTable() {}
        Private dataTablesSortArray1() As DataTable = New DataTable() {}
        Private dataTablesSortArray2() As DataTable = New DataTable() {}
        Private dataTablesSortArray3() As DataTable = New DataTable() {}
        Private dataTablesSortArray4() As DataTable = New DataTable() {}
        ''' <summary>
        ''' All tables of all datasets are committed in one transaction, dataset by dataset in array
        ''' order and sorted within each. Example: dataset 0 sorted to [A, B] and dataset 1 to [C]
        ''' gives [A, B, C]. Slot caches exist for indexes 0 to 4.
        ''' </summary>
        Public Sub Commit(ByVal datasetArray() As DataSet)
            If datasetArray Is Nothing Then FdMsgBox.ErrorProgram("Chiamata della funzione 'Commit' con parametro 'datasetArray' senza aver chiamato precedentemente la funzione 'GetDatasetArray' che crea l'elenco dei dataset da committare", True)

            Dim dataTablesSorted() As DataTable = New DataTable() {}
            For indice As Integer = 0 To datasetArray.Length - 1
                Dim dataTables() As DataTable = GetDataTablesParentChildSortedLocalArray(datasetArray(indice), indice)
                For dataTableIndex As Integer = 0 To dataTables.Length - 1
                    ' ReDim to the current Length adds one slot, which the next line fills.
                    ReDim Preserve dataTablesSorted(dataTablesSorted.Length)
                    dataTablesSorted(dataTablesSorted.Length - 1) = dataTables(dataTableIndex)
                Next
            Next
            Update(dataTablesSorted)
        End Sub

#End Region

#Region "DataTable"

        ''' <summary>
        ''' Commits one table in its own transaction; this overload is chosen over the ParamArray
        ''' overload when a single DataTable is passed.
        ''' </summary>
        Public Sub Commit(ByVal tableSingle As DataTable)
            Update(New DataTable() {tableSingle})
        End Sub

        ''' <summary>
        ''' Tables are sent in the order given, without sorting, so parents must come before
        ''' children.
        ''' </summary>
        Public Sub Commit(ByVal ParamArray tablesArray() As DataTable)
            If tablesArray Is Nothing Then FdMsgBox.ErrorProgram("Chiamata della funzione 'Commit' con parametro 'tablesArray' senza aver chiamato precedentemente la funzione 'GetTableArray' che crea l'elenco delle tabelle da committare", True)
            Update(tablesArray)
        End Sub

#End Region

        ''' <summary>
        ''' Sends the changes of the given tables in one transaction. A first pass keeps only the
        ''' tables with pending changes; a second pass updates them in order and stops at the first
        ''' failure, which rolls back everything already sent. On success each original table is
        ''' brought up to date and accepted; on failure the originals keep their pending changes and
        ''' FdDatabaseCommitException is thrown.
        ''' </summary>
        Private Sub Update(ByVal tables() As DataTable)

            ' *** Keep Track of Transaction Status ***
            Dim transactionRolledBack As Boolean = False

            ' *** Keep Track of DatabaseCommitException ***
            Dim commitException As FdDatabaseCommitException = Nothing

            ' Keep track of any rows affected in the event of an update concurrency error.
            _RowUpdatedEventArgs = Nothing

            ' *** Declare the Original Changes and Count Array ***
            ' Create two parallel tables that hold the original datatable and its 
            ' corresponding changes, where the count of both tables is identical.
            Dim originalTables() As DataTable = New DataTable(tables.Length - 1) {}
            Dim changeTables() As DataTable = New DataTable(tables.Length - 1) {}

            ' *** Declare the changes datatable ***
            Dim changes As DataTable = Nothing

            ' *** Keep track of table count ***
            ' This is necessary for shrinking the originialTables and changeTables
            ' array before the update process takes place in the event no changes
            ' have occurred.
            Dim tableCount As Integer = 0

            ' *** Loop through the datatables ***
            Dim tableIndex As Integer
            ' Rows.Count still includes rows marked Deleted, so a table whose only changes are
            ' deletions is kept. GetChanges returns Nothing when nothing is pending.
            For tableIndex = 0 To tables.Length - 1
                ' *** Ensure that there is some data in the table ***
                If tables(tableIndex).Rows.Count <> 0 Then
                    ' *** Get the changes ***
                    changes = tables(tableIndex).GetChanges()

                    ' *** Store the lengths if column <> 0 ***
                    If (Not changes Is Nothing) Then
                        ' *** Save Arrays ***
                        originalTables(tableCount) = tables(tableIndex)
                        changeTables(tableCount) = changes

                        ' *** Increase Count ***
                        tableCount += 1
                    End If
                End If
            Next tableIndex

            ' *** Ensure that Updates Have to occur ***
            If tableCount = 0 Then
                ' *** No Changes Have Occurred ***
                Exit Sub
            End If

            ' Shrink both the originalTables and changeTables arrays.
            ReDim Preserve originalTables(tableCount - 1)
            ' Example: of three tables, only the second has changes, so tableCount is 1 and both
            ' arrays shrink to one entry.
            ReDim Preserve changeTables(tableCount - 1)

            ' Opens only when Closed, yet the connection is closed at the end of the transaction
            ' whatever its earlier state was.
            ConnectionOpen()
            ' The transaction is set on the shared command, which is the adapter's SelectCommand
            ' and the command the builder works from.
            _IDbCommand.Transaction = _IDbConnection.BeginTransaction()

            ' *** Loop through the changes retrieved and update the database ***
            For Each changes In changeTables
                ' *** Update the datatable ***
                ' Commands built inside the Try: a table the builder refuses rolls the transaction back too.
                Try
                    ' *** Set the DataAdapter commands ***
                    ' Need to build the command data adapter "foreach time",
                    ' because the changes datatable can be different each time.
                    BuildCommandSelectTable(changes.TableName)

                    ' Refresh CommandBuilder
                    RefreshCommandBuilder()

                    ' Update works on the changes copy; the original table keeps its row states
                    ' until the whole commit has succeeded.
                    _DbDataAdapter.Update(changes)
                Catch ex As SystemException
                    transactionRolledBack = True
                    Dim errorMessage As String
                    ' A stored RowUpdated event with no affected rows means an update or delete
                    ' matched no row, which is a concurrency conflict. In that case a message
                    ' naming the table and key replaces the provider's text. The event args were
                    ' cleared at the start, so they come from this call.
                    If Not _RowUpdatedEventArgs Is Nothing AndAlso _RowUpdatedEventArgs.RecordsAffected = 0 Then
                        errorMessage = BuildUpdateConcurrencyErrorMessage()
                    Else
                        errorMessage = ex.Message
                    End If

                    ' *** Get the original table ***
                    Dim originalTable As DataTable = originalTables(Array.IndexOf(changeTables, changes))
                    commitException = New FdDatabaseCommitException(errorMessage, originalTable, ex, _RowUpdatedEventArgs)
                    Exit For
                End Try
            Next
            ' Commit or Rollback is chosen only after the loop, so a failure on a later table also
            ' undoes the tables already sent.
            If Not transactionRolledBack Then
                _IDbCommand.Transaction.Commit()
            Else
                _IDbCommand.Transaction.Rollback()
            End If
            _IDbConnection.Close()

            If Not transactionRolledBack Then
                For Each originalTable As DataTable In originalTables
                    ' Values that the database sends back, such as generated keys or timestamps,
                    ' exist only in the changes copy, so they are brought into the original before
                    ' it is accepted.
                    If _UpdatedRowSource <> UpdateRowSource.None Then
                        '.Net removes Timestamp columns from the DataTable, we need to merge rows 
                        'that have identical primary keys (is case of UpdateRowSource=Both) before merging
                        changes = changeTables(Array.IndexOf(originalTables, originalTable))
                        Dim currentTable As DataTable = originalTable

                        'remove from currentTable the added row because Timestamp is not updated
                        Dim rowToRemove() As DataRow = currentTable.Select(String.Empty, String.Empty, DataViewRowState.Added)
                        ' Deleting an Added row removes it from the table outright. The same rows,
                        ' with the database's values, come back from changes in the next step, so
                        ' each new row is not duplicated.
                        For Each addedRow As DataRow In rowToRemove
                            addedRow.Delete()
                        Next
                        If Not currentTable.DataSet Is Nothing Then
                            ' Merge matches the table by name and its rows by primary key. A table
                            ' outside any DataSet receives each changed row through LoadDataRow
                            ' instead, which also matches by key when the table has one.
                            currentTable.DataSet.Merge(changes)
                        Else
                            For Each changedRow As DataRow In changes.Rows
                                currentTable.LoadDataRow(changedRow.ItemArray, False)
                            Next
                        End If
                    End If
                    ' Makes every remaining row Unchanged and drops Deleted rows, so the next
                    ' Commit does not send anything twice.
                    originalTable.AcceptChanges()
                Next originalTable
            Else
                ' Thrown after the rollback and the close, so the caller sees a closed connection
                ' and original tables that still hold their changes, ready to be sent again.
                Throw commitException
            End If
        End Sub

        ''' <summary>
        ''' The last RowUpdated event the adapter raised, overwritten for every row sent; Update
        ''' clears it before starting and reads it after a failure.
        ''' </summary>
        Private _RowUpdatedEventArgs As RowUpdatedEventArgs

        ''' <summary>
        ''' Builds the message for a concurrency conflict: statement type, database, table and the
        ''' value of each key column, followed by the adapter's error text. Deleted rows expose only
        ''' their Original version, so that version is read for a Delete; the other statements use
        ''' Current.
        ''' </summary>
        Private Function BuildUpdateConcurrencyErrorMessage() As String
            With _RowUpdatedEventArgs
                Dim result As String = "Errore durante " & .StatementType.ToString & vbCrLf & vbCrLf
                result &= "DataBase=" & _IDbConnection.Database & vbCrLf & vbCrLf
                result &= "Tabella=" & .Row.Table.TableName & vbCrLf
                result &= "Record:" & vbCrLf
                For Each primaryKeyDataTableColumn As DataColumn In .Row.Table.PrimaryKey
                    result &= primaryKeyDataTableColumn.ColumnName & "="
                    If .StatementType <> StatementType.Delete Then
                        result &= .Row(primaryKeyDataTableColumn.ColumnName, DataRowVersion.Current).ToString
                    Else
                        result &= .Row(primaryKeyDataTableColumn.ColumnName, DataRowVersion.Original).ToString
                    End If
                    result &= vbCrLf
                Next
                result &= vbCrLf & .Errors.Message
                Return result
            End With
        End Function

#Region "Multiple DataSet and DataTable"

#Region "DataSet"

        ''' <summary>
        ''' Resets all five slot caches, so the next Commit(datasetArray) sorts afresh, then fills
        ''' datasetArray slot by slot through FdAParteConOptionStrictOffClass.GetDataset. The first
        ''' argument is required. A later Nothing argument is skipped, but its slot stays Nothing
        ''' when a further argument is given. The array is returned both through the ByRef argument
        ''' and as the result.
        ''' </summary>
        Public Function GetDatasetArray(ByRef datasetArray() As DataSet, ByVal globaleDB0 As Object, ByVal globaleDB1 As Object, Optional ByVal globaleDB2 As Object = Nothing, Optional ByVal globaleDB3 As Object = Nothing, Optional ByVal globaleDB4 As Object = Nothing) As DataSet()
            ReDim datasetArray(0)
            dataTablesSortArray0 = New DataTable() {}
            dataTablesSortArray1 = New DataTable() {}
            dataTablesSortArray2 = New DataTable() {}
            dataTablesSortArray3 = New DataTable() {}
            dataTablesSortArray4 = New DataTable() {}

            ' A Nothing from GetDataset for any slot being filled jumps to ErrorePrg.
            datasetArray(0) = FdAParteConOptionStrictOffClass.GetDataset(globaleDB0)
            If datasetArray(0) Is Nothing Then
                GoTo ErrorePrg
            End If
            If Not globaleDB1 Is Nothing Then
                ReDim Preserve datasetArray(1)
                datasetArray(1) = FdAParteConOptionStrictOffClass.GetDataset(globaleDB1)
                If datasetArray(1) Is Nothing Then
                    GoTo ErrorePrg
                End If
            End If
            If Not globaleDB2 Is Nothing Then
                ReDim Preserve datasetArray(2)
                datasetArray(2) = FdAParteConOptionStrictOffClass.GetDataset(globaleDB2)
                If datasetArray(2) Is Nothing Then
                    GoTo ErrorePrg
                End If
            End If
            If Not globaleDB3 Is Nothing Then
                ReDim Preserve datasetArray(3)
                datasetArray(3) = FdAParteConOptionStrictOffClass.GetDataset(globaleDB3)
                If datasetArray(3) Is Nothing Then
                    GoTo ErrorePrg
                End If
            End If
            If Not globaleDB4 Is Nothing Then
                ReDim Preserve datasetArray(4)
                datasetArray(4) = FdAParteConOptionStrictOffClass.GetDataset(globaleDB4)
                If datasetArray(4) Is Nothing Then
                    GoTo ErrorePrg
                End If
            End If
            Return datasetArray
' Reached only through GoTo; the function returns Nothing, while datasetArray keeps the slots
' filled before the failure.
ErrorePrg:
            FdMsgBox.ErrorProgram("La funzione di unione di diversi dataset per la commit comune è stata richiamata con oggetti di tipo errato", True)
            Return Nothing
        End Function

#End Region

#Region "DataTable"

        ''' <summary>
        ''' Collects up to twenty tables into tableArray for Commit(ParamArray). The first is stored
        ''' even if Nothing; each later one is stored only when it is not Nothing, with ReDim
        ''' Preserve growing the array to its index. The function value is never assigned, so the
        ''' array reaches the caller only through tableArray.
        ''' </summary>
        Public Function GetTableArray(ByRef tableArray() As DataTable, ByVal tabellaDB0 As DataTable, ByVal tabellaDB1 As DataTable, Optional ByVal tabellaDB2 As DataTable = Nothing, Optional ByVal tabellaDB3 As DataTable = Nothing, Optional ByVal tabellaDB4 As DataTable = Nothing, Optional ByVal tabellaDB5 As DataTable = Nothing, Optional ByVal tabellaDB6 As DataTable = Nothing, Optional ByVal tabellaDB7 As DataTable = Nothing, Optional ByVal tabellaDB8 As DataTable = Nothing, Optional ByVal tabellaDB9 As DataTable = Nothing, Optional ByVal tabellaDB10 As DataTable = Nothing, Optional ByVal tabellaDB11 As DataTable = Nothing, Optional ByVal tabellaDB12 As DataTable = Nothing, Optional ByVal tabellaDB13 As DataTable = Nothing, Optional ByVal tabellaDB14 As DataTable = Nothing, Optional ByVal tabellaDB15 As DataTable = Nothing, Optional ByVal tabellaDB16 As DataTable = Nothing, Optional ByVal tabellaDB17 As DataTable = Nothing, Optional ByVal tabellaDB18 As DataTable = Nothing, Optional ByVal tabellaDB19 As DataTable = Nothing) As DataTable()
            ReDim tableArray(0)
            tableArray(0) = tabellaDB0
            If Not tabellaDB1 Is Nothing Then
                ReDim Preserve tableArray(1)
                tableArray(1) = tabellaDB1
            End If
            If Not tabellaDB2 Is Nothing Then
                ReDim Preserve tableArray(2)
                tableArray(2) = tabellaDB2
            End If
            If Not tabellaDB3 Is Nothing Then
                ReDim Preserve tableArray(3)
                tableArray(3) = tabellaDB3
            End If
            If Not tabellaDB4 Is Nothing Then
                ReDim Preserve tableArray(4)
                tableArray(4) = tabellaDB4
            End If
            If Not tabellaDB5 Is Nothing Then
                ReDim Preserve tableArray(5)
                tableArray(5) = tabellaDB5
            End If
            If Not tabellaDB6 Is Nothing Then
                ReDim Preserve tableArray(6)
                tableArray(6) = tabellaDB6
            End If
            If Not tabellaDB7 Is Nothing Then
                ReDim Preserve tableArray(7)
                tableArray(7) = tabellaDB7
            End If
            If Not tabellaDB8 Is Nothing Then
                ReDim Preserve tableArray(8)
                tableArray(8) = tabellaDB8
            End If
            If Not tabellaDB9 Is Nothing Then
                ReDim Preserve tableArray(9)
                tableArray(9) = tabellaDB9
            End If
            If Not tabellaDB10 Is Nothing Then
                ReDim Preserve tableArray(10)
                tableArray(10) = tabellaDB10
            End If
            If Not tabellaDB11 Is Nothing Then
                ReDim Preserve tableArray(11)
                tableArray(11) = tabellaDB11
            End If
            If Not tabellaDB12 Is Nothing Then
                ReDim Preserve tableArray(12)
                tableArray(12) = tabellaDB12
            End If
            If Not tabellaDB13 Is Nothing Then
                ReDim Preserve tableArray(13)
                tableArray(13) = tabellaDB13
            End If
            If Not tabellaDB14 Is Nothing Then
                ReDim Preserve tableArray(14)
                tableArray(14) = tabellaDB14
            End If
            If Not tabellaDB15 Is Nothing Then
                ReDim Preserve tableArray(15)
                tableArray(15) = tabellaDB15
            End If
            If Not tabellaDB16 Is Nothing Then
                ReDim Preserve tableArray(16)
                tableArray(16) = tabellaDB16
            End If
            If Not tabellaDB17 Is Nothing Then
                ReDim Preserve tableArray(17)
                tableArray(17) = tabellaDB17
            End If
            If Not tabellaDB18 Is Nothing Then
                ReDim Preserve tableArray(18)
                tableArray(18) = tabellaDB18
            End If
            If Not tabellaDB19 Is Nothing Then
                ReDim Preserve tableArray(19)
                tableArray(19) = tabellaDB19
            End If

        End Function

#End Region

#End Region

#End Region

#Region " Handle the DbDataAdapter RowUpdated Event and the Update methods commands in the case of update concurrency conflict "

        ' *** Handle the OleDbDataAdapter RowUpdated Event ***
        Private Sub OleDbRowUpdatedHandler(ByVal sender As Object, ByVal e As System.Data.OleDb.OleDbRowUpdatedEventArgs)
            ' Each adapter type raises RowUpdated with its own args type, so one handler per
            ' provider forwards to RowUpdatedHandler.
            RowUpdatedHandler(sender, e)
        End Sub

        ' *** Handle the SqlClientDataAdapter RowUpdated Event ***
        Private Sub SqlClientRowUpdatedHandler(ByVal sender As Object, ByVal e As SqlClient.SqlRowUpdatedEventArgs)
            RowUpdatedHandler(sender, e)
        End Sub

        ' *** Handle the OdbcDataAdapter RowUpdated Event ***
        Private Sub OdbcRowUpdatedHandler(ByVal sender As Object, ByVal e As System.Data.Odbc.OdbcRowUpdatedEventArgs)
            RowUpdatedHandler(sender, e)
        End Sub

        Private Sub RowUpdatedHandler(ByVal sender As Object, ByVal e As RowUpdatedEventArgs)
            ' Keeps only the latest event, so after a failure it describes the last row the
            ' adapter reported.
            _RowUpdatedEventArgs = e
        End Sub


#End Region

#Region " IDbConnection Helper Methods "

        ''' <summary>
        ''' Opens only from the Closed state; any other state is left as it is.
        ''' </summary>
        Public Sub ConnectionOpen()
            If _IDbConnection.State = ConnectionState.Closed Then
                _IDbConnection.Open()
            End If
        End Sub

        ''' <summary>
        ''' Closes unconditionally, including a connection that Update or a caller opened.
        ''' </summary>
        Public Sub ConnectionClose()
            _IDbConnection.Close()
        End Sub

        Public ReadOnly Property ConnectionState() As ConnectionState
            Get
                Return _IDbConnection.State
            End Get
        End Property

#End Region

#Region " IDbCommand Helper Methods "

#Region " CreateCommand "

        ''' <summary>
        ''' Commands made here share this connection, so ExecuteNonQuery and ExecuteScalar open and
        ''' close the right connection for them.
        ''' </summary>
        Friend Function CreateCommand() As IDbCommand
            Return _IDbConnection.CreateCommand()
        End Function

        ''' <summary>
        ''' Strings map to DbType.AnsiString and everything else maps to DbType.String, which the
        ''' parameter methods read as "leave DbType unset", letting the provider infer it from the
        ''' value. Example: "abc" gets AnsiString set explicitly, while 42 gets no DbType.
        ''' </summary>
        Public Shared Function GetDbType(ByVal value As Object) As DbType
            ' *** Note: support for all data types has not been completed and will not be completed for legacy versions since this is existing code.
            If TypeOf value Is String Then
                Return DbType.AnsiString
            Else
                Return DbType.String
            End If
        End Function

#End Region

#End Region

#Region " Initialization Metods "

        Private Sub InitializeConnection(ByVal connectionString As String)

            ' Case Else is reached only by a ConnectionTypes value outside the three declared
            ' members, such as one cast from an integer.
            Select Case _ConnectionType
                Case ConnectionTypes.OleDb
                    _IDbConnection = New System.Data.OleDb.OleDbConnection()
                Case ConnectionTypes.SqlClient
                    _IDbConnection = New SqlClient.SqlConnection()
                Case ConnectionTypes.ODBC
                    _IDbConnection = New System.Data.Odbc.OdbcConnection()
                Case Else
                    Throw New FdDatabaseConnectionTypeUnmanagedException(_ConnectionType)
            End Select

            SetConnectionString(connectionString)
        End Sub

        ''' <summary>
        ''' OleDb and ODBC take the string unchanged; SqlClient rejects a Provider keyword, so that
        ''' entry is cut out first.
        ''' </summary>
        Private Sub SetConnectionString(ByVal connectionString As String)
            Select Case _ConnectionType
                Case ConnectionTypes.OleDb
                    _IDbConnection.ConnectionString = connectionString
                Case ConnectionTypes.SqlClient
                    'RIMUOVIAMO EVENTUALE CONN STR PROVIDER NON RICONOSCIUTO DAL CONNECTION DELL'ADO.NET SQL CLIENT
                    Dim providerStatement As String = "PROVIDER"
                    Dim start As Integer
                    Dim connectionStringUpper As String = connectionString.ToUpper(System.Globalization.CultureInfo.InvariantCulture)
                    ' Searches the upper-cased copy, which has the same length as the original, so
                    ' positions found in one are used to cut the other. The first PROVIDER
                    ' anywhere in the string is taken.
                    start = connectionStringUpper.IndexOf(providerStatement)


                    ' Example: in "Provider=SQLOLEDB;Data Source=srv", start is 0 and the ';' is
                    ' at 17, so 18 characters are removed and "Data Source=srv" is left.
                    If start <> -1 Then 'Trovato in conn str
                        Dim conPrec As Integer = connectionStringUpper.IndexOf(";", start)
                        Dim lengthStm As Integer
                        ' Provider is the last entry, so start steps back onto the preceding ';'
                        ' and no trailing separator remains. Example: "Data
                        ' Source=srv;Provider=SQLOLEDB" has start 16, moved to 15, and length 33 -
                        ' 15 = 18, leaving "Data Source=srv".
                        If conPrec = -1 Then 'ultimo parametro
                            If start > 0 Then
                                start = start - 1
                            End If
                            lengthStm = connectionString.Length - start
                        Else
                            ' Provider is last but followed by a closing ';', so the preceding ';'
                            ' is removed as well. Example: "Data Source=srv;Provider=SQLOLEDB;"
                            ' loses 19 characters from position 15, leaving "Data Source=srv".
                            If conPrec = connectionString.Length - 1 And start > 0 Then 'parametro finale
                                start = start - 1
                            End If
                            lengthStm = conPrec - start + 1
                        End If

                        _IDbConnection.ConnectionString = connectionString.Remove(start, lengthStm)
                    Else
                        _IDbConnection.ConnectionString = connectionString
                    End If

                Case ConnectionTypes.ODBC
                    _IDbConnection.ConnectionString = connectionString
            End Select
        End Sub

        ''' <summary>
        ''' Passing _IDbCommand to the adapter constructor makes it the SelectCommand; the
        ''' RowUpdated handler lets Update learn which row failed.
        ''' </summary>
        Private Sub InitializeDataAdapter()
            Select Case _ConnectionType
                Case ConnectionTypes.OleDb
                    _DbDataAdapter = New System.Data.OleDb.OleDbDataAdapter(CType(_IDbCommand, System.Data.OleDb.OleDbCommand))
                    AddHandler CType(_DbDataAdapter, System.Data.OleDb.OleDbDataAdapter).RowUpdated, AddressOf OleDbRowUpdatedHandler
                Case ConnectionTypes.SqlClient
                    _DbDataAdapter = New SqlClient.SqlDataAdapter(CType(_IDbCommand, SqlClient.SqlCommand))
                    AddHandler CType(_DbDataAdapter, SqlClient.SqlDataAdapter).RowUpdated, AddressOf SqlClientRowUpdatedHandler
                Case ConnectionTypes.ODBC
                    _DbDataAdapter = New System.Data.Odbc.OdbcDataAdapter(CType(_IDbCommand, System.Data.Odbc.OdbcCommand))
                    AddHandler CType(_DbDataAdapter, System.Data.Odbc.OdbcDataAdapter).RowUpdated, AddressOf OdbcRowUpdatedHandler
            End Select
        End Sub

        ''' <summary>
        ''' Detaches the same handler that InitializeDataAdapter attached, then disposes the
        ''' adapter.
        ''' </summary>
        Private Sub DisposeDataAdapter()
            Select Case _ConnectionType
                Case ConnectionTypes.OleDb
                    RemoveHandler CType(_DbDataAdapter, System.Data.OleDb.OleDbDataAdapter).RowUpdated, AddressOf OleDbRowUpdatedHandler
                Case ConnectionTypes.SqlClient
                    RemoveHandler CType(_DbDataAdapter, SqlClient.SqlDataAdapter).RowUpdated, AddressOf SqlClientRowUpdatedHandler
                Case ConnectionTypes.ODBC
                    RemoveHandler CType(_DbDataAdapter, System.Data.Odbc.OdbcDataAdapter).RowUpdated, AddressOf OdbcRowUpdatedHandler
            End Select
            _DbDataAdapter.Dispose()
        End Sub

        ''' <summary>
        ''' The builder attaches to the adapter and derives insert, update and delete statements
        ''' from its SelectCommand, that is, from whichever table BuildCommandSelectTable last
        ''' pointed it at.
        ''' </summary>
        Private Sub InitializeCommandBuilder()
            Select Case _ConnectionType
                Case ConnectionTypes.OleDb
                    _CommandBuilder = New System.Data.OleDb.OleDbCommandBuilder(CType(_DbDataAdapter, System.Data.OleDb.OleDbDataAdapter))
                Case ConnectionTypes.SqlClient
                    _CommandBuilder = New SqlClient.SqlCommandBuilder(CType(_DbDataAdapter, SqlClient.SqlDataAdapter))
                Case ConnectionTypes.ODBC
                    _CommandBuilder = New System.Data.Odbc.OdbcCommandBuilder(CType(_DbDataAdapter, System.Data.Odbc.OdbcDataAdapter))
            End Select
        End Sub


#End Region

#Region " Metodi Specifici per il tipo di DataBase e Connessione "

#Region " IDbConnection Metodi Specifici per il tipo di DataBase e Connessione "

        ''' <summary>
        ''' Only OleDb exposes GetOleDbSchemaTable; other connection types get
        ''' NotSupportedException.
        ''' </summary>
        Public Function ConnectionGetSchema(ByVal schema As Guid, ByVal restrictions() As Object) As DataTable
            Select Case _ConnectionType
                Case ConnectionTypes.OleDb
                    Return DirectCast(_IDbConnection, System.Data.OleDb.OleDbConnection).GetOleDbSchemaTable(schema, restrictions)
                Case Else
                    Throw New NotSupportedException("Il metodo non è supportato per connessioni " & _ConnectionType.ToString & ", ma solo per connessioni OleDb." & vbCrLf & "Per ricavare le informazioni sullo schema del Database utilizzare le tabelle di sistema.")
            End Select
        End Function

#End Region

#Region " IDbCommand Metodi Specifici per il tipo di DataBase e Connessione "

        ''' <summary>
        ''' Points the shared command at a whole table. OleDb uses TableDirect with the bare name;
        ''' SqlClient and ODBC use SELECT * FROM plus the name without brackets, so "Orders" gives
        ''' SELECT * FROM Orders. Parameters are not cleared here.
        ''' </summary>
        Private Sub BuildCommandSelectTable(ByVal tableName As String)
            Select Case _ConnectionType
                Case ConnectionTypes.OleDb
                    _IDbCommand.CommandType = CommandType.TableDirect
                    _IDbCommand.CommandText = tableName

                Case ConnectionTypes.SqlClient
                    _IDbCommand.CommandType = CommandType.Text
                    _IDbCommand.CommandText = "SELECT * FROM " & tableName

                Case ConnectionTypes.ODBC
                    _IDbCommand.CommandType = CommandType.Text
                    _IDbCommand.CommandText = "SELECT * FROM " & tableName
            End Select
        End Sub


        ''' <summary>
        ''' Disposes the statements generated for the previous table, makes the builder reread the
        ''' schema of the current SelectCommand, and regenerates all three, since each table in
        ''' Update needs its own. OleDb quotes are forced to square brackets, written only when
        ''' different. All three commands then receive the UpdatedRowSource setting.
        ''' </summary>
        Private Sub RefreshCommandBuilder()
            If Not IDbDataAdapter.UpdateCommand Is Nothing Then
                IDbDataAdapter.UpdateCommand.Dispose()
            End If
            If Not IDbDataAdapter.InsertCommand Is Nothing Then
                IDbDataAdapter.InsertCommand.Dispose()
            End If
            If Not IDbDataAdapter.DeleteCommand Is Nothing Then
                IDbDataAdapter.DeleteCommand.Dispose()
            End If

            Select Case _ConnectionType
                Case ConnectionTypes.OleDb
                    ' This also replaces, at every commit, any other OleDb quotes set through
                    ' CommandBuilderQuotePrefix or CommandBuilderQuoteSuffix.
                    If CType(_CommandBuilder, System.Data.OleDb.OleDbCommandBuilder).QuotePrefix <> "[" Then
                        CType(_CommandBuilder, System.Data.OleDb.OleDbCommandBuilder).QuotePrefix = "["
                    End If
                    If CType(_CommandBuilder, System.Data.OleDb.OleDbCommandBuilder).QuoteSuffix <> "]" Then
                        CType(_CommandBuilder, System.Data.OleDb.OleDbCommandBuilder).QuoteSuffix = "]"
                    End If

                    With CType(_CommandBuilder, System.Data.OleDb.OleDbCommandBuilder)
                        .RefreshSchema()
                        IDbDataAdapter.UpdateCommand = .GetUpdateCommand()
                        IDbDataAdapter.InsertCommand = .GetInsertCommand()
                        IDbDataAdapter.DeleteCommand = .GetDeleteCommand()
                    End With

                Case ConnectionTypes.SqlClient
                    With CType(_CommandBuilder, SqlClient.SqlCommandBuilder)
                        .RefreshSchema()
                        IDbDataAdapter.UpdateCommand = .GetUpdateCommand()
                        IDbDataAdapter.InsertCommand = .GetInsertCommand()
                        IDbDataAdapter.DeleteCommand = .GetDeleteCommand()
                    End With

                Case ConnectionTypes.ODBC
                    With CType(_CommandBuilder, System.Data.Odbc.OdbcCommandBuilder)
                        .RefreshSchema()
                        IDbDataAdapter.UpdateCommand = .GetUpdateCommand()
                        IDbDataAdapter.InsertCommand = .GetInsertCommand()
                        IDbDataAdapter.DeleteCommand = .GetDeleteCommand()
                    End With
            End Select
            ' The builder's commands are regenerated each time, so the setting is copied every
            ' time; it decides whether values the database returns flow back into the changes
            ' rows.
            IDbDataAdapter.UpdateCommand.UpdatedRowSource = _UpdatedRowSource
            IDbDataAdapter.InsertCommand.UpdatedRowSource = _UpdatedRowSource
            IDbDataAdapter.DeleteCommand.UpdatedRowSource = _UpdatedRowSource
        End Sub

#Region " IDBCommand AddParameter "

        ''' <summary>
        ''' Default form: input direction, with the DbType taken from GetDbType.
        ''' </summary>
        Friend Function AddCommandParameter(ByVal command As IDbCommand, ByVal value As Object) As IDataParameter
            Return AddCommandParameter(command, ParameterDirection.Input, value, GetDbType(value))
        End Function

        Friend Function AddCommandParameter(ByVal command As IDbCommand, ByVal value As Object, ByVal dbType As DbType) As IDataParameter
            Return AddCommandParameter(command, ParameterDirection.Input, value, dbType)
        End Function

        Friend Function AddCommandParameter(ByVal command As IDbCommand, ByVal direction As ParameterDirection, ByVal value As Object, ByVal dbType As DbType) As IDataParameter
            Dim parameter As IDataParameter = command.CreateParameter()
            parameter.ParameterName = "@" & (command.Parameters.Count + 1)
            parameter.Direction = direction
            parameter.Value = value
            ' DbType.String stands for "leave it unset", so the provider infers the type from the
            ' value.
            If dbType <> dbType.String Then
                parameter.DbType = dbType
            End If

            Select Case _ConnectionType
                Case ConnectionTypes.OleDb
                    command.CommandText &= "?"
                Case ConnectionTypes.SqlClient
                    command.CommandText &= parameter.ParameterName
                Case ConnectionTypes.ODBC
                    command.CommandText &= "?"
            End Select

            command.Parameters.Add(parameter)
            Return parameter
        End Function

#End Region

#Region " IDBCommand CreateParameter "

        ''' <summary>
        ''' The default name is @ plus the next number, as in AddCommandParameter, but the command
        ''' text is not touched, so the caller writes the name into the SQL.
        ''' </summary>
        Friend Function CreateCommandParameter(ByVal command As IDbCommand, ByVal value As Object) As IDataParameter
            Return CreateCommandParameter(command, "@" & (command.Parameters.Count + 1), ParameterDirection.Input, value, GetDbType(value))
        End Function

        Friend Function CreateCommandParameter(ByVal command As IDbCommand, ByVal parameterName As String, ByVal value As Object) As IDataParameter
            Return CreateCommandParameter(command, parameterName, ParameterDirection.Input, value, GetDbType(value))
        End Function

        ''' <summary>
        ''' Only SqlClient is accepted here, because the parameter is bound by name; any other type
        ''' is refused with a plain Exception before the parameter is made.
        ''' </summary>
        Friend Function CreateCommandParameter(ByVal command As IDbCommand, ByVal parameterName As String, ByVal direction As ParameterDirection, ByVal value As Object, ByVal dbType As DbType) As IDataParameter
            If _ConnectionType <> ConnectionTypes.SqlClient Then
                Throw New Exception("Il metodo non è supportato per connessioni " & _ConnectionType.ToString & ", ma solo per connessioni SqlClient.")
            End If
            Dim parameter As IDbDataParameter
            parameter = command.CreateParameter()
            parameter.ParameterName = parameterName
            parameter.Value = value
            parameter.Direction = direction

            If dbType <> dbType.String Then
                parameter.DbType = dbType
            End If

            command.Parameters.Add(parameter)
            Return parameter
        End Function

#End Region

#End Region

#Region " IDbDataAdapter.CommandBuilder "

        ' Properties
        Public Property CommandBuilderQuotePrefix() As String
            Get
                ' Passes through to the provider's builder. For OleDb, RefreshCommandBuilder
                ' resets both quotes to square brackets at every commit, so a different value
                ' lasts only until then.
                Select Case _ConnectionType
                    Case ConnectionTypes.OleDb
                        Return CType(_CommandBuilder, System.Data.OleDb.OleDbCommandBuilder).QuotePrefix
                    Case ConnectionTypes.SqlClient
                        Return CType(_CommandBuilder, SqlClient.SqlCommandBuilder).QuotePrefix
                    Case ConnectionTypes.ODBC
                        Return CType(_CommandBuilder, System.Data.Odbc.OdbcCommandBuilder).QuotePrefix
                    Case Else
                        Throw New FdDatabaseConnectionTypeUnmanagedException(_ConnectionType)
                End Select
            End Get
            Set(ByVal Value As String)
                Select Case _ConnectionType
                    Case ConnectionTypes.OleDb
                        CType(_CommandBuilder, System.Data.OleDb.OleDbCommandBuilder).QuotePrefix = Value
                    Case ConnectionTypes.SqlClient
                        CType(_CommandBuilder, SqlClient.SqlCommandBuilder).QuotePrefix = Value
                    Case ConnectionTypes.ODBC
                        CType(_CommandBuilder, System.Data.Odbc.OdbcCommandBuilder).QuotePrefix = Value
                    Case Else
                        Throw New FdDatabaseConnectionTypeUnmanagedException(_ConnectionType)
                End Select
            End Set
        End Property

        Public Property CommandBuilderQuoteSuffix() As String
            Get
                ' Same pass-through as CommandBuilderQuotePrefix, for the closing quote.
                Select Case _ConnectionType
                    Case ConnectionTypes.OleDb
                        Return CType(_CommandBuilder, System.Data.OleDb.OleDbCommandBuilder).QuoteSuffix
                    Case ConnectionTypes.SqlClient
                        Return CType(_CommandBuilder, SqlClient.SqlCommandBuilder).QuoteSuffix
                    Case ConnectionTypes.ODBC
                        Return CType(_CommandBuilder, System.Data.Odbc.OdbcCommandBuilder).QuoteSuffix
                    Case Else
                        Throw New FdDatabaseConnectionTypeUnmanagedException(_ConnectionType)

                End Select
            End Get
            Set(ByVal Value As String)
                Select Case _ConnectionType
                    Case ConnectionTypes.OleDb
                        CType(_CommandBuilder, System.Data.OleDb.OleDbCommandBuilder).QuoteSuffix = Value
                    Case ConnectionTypes.SqlClient
                        CType(_CommandBuilder, SqlClient.SqlCommandBuilder).QuoteSuffix = Value
                    Case ConnectionTypes.ODBC
                        CType(_CommandBuilder, System.Data.Odbc.OdbcCommandBuilder).QuoteSuffix = Value
                    Case Else
                        Throw New FdDatabaseConnectionTypeUnmanagedException(_ConnectionType)
                End Select
            End Set
        End Property

#End Region

#End Region

#Region " GetDataSetChildParentSorted "

        Private Function GetDataTablesParentChildSortedLocalSingle(ByVal dataset As DataSet) As DataTable()
            ' An empty cache means the order has not been computed yet; an empty DataSet sorts to
            ' an empty array, so it is recomputed on every call.
            If dataTablesSortSingle.Length <> 0 Then
                GetDataTablesParentChildSortedLocalSingle = dataTablesSortSingle
            Else
                Dim dataTables(dataset.Tables.Count - 1) As DataTable
                ' Tables are taken in the DataSet's collection order, which the sort keeps among
                ' unrelated tables.
                dataset.Tables.CopyTo(dataTables, 0)

                Dim sortedDataTables As New ArrayList
                sortedDataTables = TablesParentChildSort(dataTables)

                ReDim dataTablesSortSingle(sortedDataTables.Count - 1)
                sortedDataTables.CopyTo(dataTablesSortSingle)
                GetDataTablesParentChildSortedLocalSingle = dataTablesSortSingle
            End If
        End Function

        Private Function GetDataTablesParentChildSortedLocalArray(ByVal dataset As DataSet, ByVal indice As Integer) As DataTable()
            ' Returns the slot's cached order when it has one.
            Select Case indice
                Case 0
                    If dataTablesSortArray0.Length <> 0 Then
                        GetDataTablesParentChildSortedLocalArray = dataTablesSortArray0
                        Exit Function
                    End If
                Case 1
                    If dataTablesSortArray1.Length <> 0 Then
                        GetDataTablesParentChildSortedLocalArray = dataTablesSortArray1
                        Exit Function
                    End If
                Case 2
                    If dataTablesSortArray2.Length <> 0 Then
                        GetDataTablesParentChildSortedLocalArray = dataTablesSortArray2
                        Exit Function
                    End If
                Case 3
                    If dataTablesSortArray3.Length <> 0 Then
                        GetDataTablesParentChildSortedLocalArray = dataTablesSortArray3
                        Exit Function
                    End If
                Case 4
                    If dataTablesSortArray4.Length <> 0 Then
                        GetDataTablesParentChildSortedLocalArray = dataTablesSortArray4
                        Exit Function
                    End If
            End Select

            ' Otherwise sorts the tables and stores the result in the slot, for reuse until
            ' GetDatasetArray clears it.
            Dim dataTables(dataset.Tables.Count - 1) As DataTable
            dataset.Tables.CopyTo(dataTables, 0)

            Dim sortedDataTables As New ArrayList
            sortedDataTables = TablesParentChildSort(dataTables)

            Select Case indice
                Case 0
                    ReDim dataTablesSortArray0(sortedDataTables.Count - 1)
                    sortedDataTables.CopyTo(dataTablesSortArray0)
                    GetDataTablesParentChildSortedLocalArray = dataTablesSortArray0
                Case 1
                    ReDim dataTablesSortArray1(sortedDataTables.Count - 1)
                    sortedDataTables.CopyTo(dataTablesSortArray1)
                    GetDataTablesParentChildSortedLocalArray = dataTablesSortArray1
                Case 2
                    ReDim dataTablesSortArray2(sortedDataTables.Count - 1)
                    sortedDataTables.CopyTo(dataTablesSortArray2)
                    GetDataTablesParentChildSortedLocalArray = dataTablesSortArray2
                Case 3
                    ReDim dataTablesSortArray3(sortedDataTables.Count - 1)
                    sortedDataTables.CopyTo(dataTablesSortArray3)
                    GetDataTablesParentChildSortedLocalArray = dataTablesSortArray3
                Case 4
                    ReDim dataTablesSortArray4(sortedDataTables.Count - 1)
                    sortedDataTables.CopyTo(dataTablesSortArray4)
                    GetDataTablesParentChildSortedLocalArray = dataTablesSortArray4
            End Select
        End Function

        ''' <summary>
        ''' Orders tables so that every parent comes before the children that reference it through a
        ''' DataRelation. Each table is inserted just before the first already placed table that has
        ''' it as a parent or an ancestor, or is appended if there is none. Example: the input [OrderLines,
        ''' Orders], where OrderLines has a parent relation to Orders, gives [Orders, OrderLines];
        ''' [OrderLines, Customers, Orders], Orders child of Customers, gives [Customers, Orders, OrderLines].
        ''' </summary>
        Private Function TablesParentChildSort(ByVal dataTables() As DataTable) As ArrayList
            Dim resultDataTables As New ArrayList()

            For Each sourceTable As DataTable In dataTables
                ' Scans the tables already placed, in order, and inserts sourceTable just before
                ' the first one it is a parent or ancestor of.
                For Each dataTableChild As DataTable In resultDataTables
                    For Each parentRelation As DataRelation In dataTableChild.ParentRelations
                        If parentRelation.ParentTable Is sourceTable OrElse IsAncestor(sourceTable, parentRelation.ParentTable, New ArrayList()) Then
                            resultDataTables.Insert(resultDataTables.IndexOf(dataTableChild), sourceTable)
                            Exit For
                        End If
                    Next
                    ' Leaves the scan right after an Insert, because the ArrayList has changed and
                    ' advancing its enumerator would throw InvalidOperationException.
                    If resultDataTables.Contains(sourceTable) Then Exit For
                Next
                ' *** Ensure that the data table is not already in the list ***
                If resultDataTables.Contains(sourceTable) = False Then resultDataTables.Add(sourceTable)
            Next
            Return resultDataTables
        End Function

        ''' <summary>
        ''' True when ancestor is a parent of table, or of one of its parents, through DataRelations.
        ''' A table already met (a relation to itself or a cycle) is not followed again.
        ''' </summary>
        Private Function IsAncestor(ByVal ancestor As DataTable, ByVal table As DataTable, ByVal visited As ArrayList) As Boolean
            ' visited stops the walk on a self-relation or a cycle, which would otherwise recurse
            ' without end.
            If visited.Contains(table) Then Return False
            visited.Add(table)
            For Each parentRelation As DataRelation In table.ParentRelations
                ' Checks the direct parent first, then walks up through that parent's own parents
                ' before moving to the next relation.
                If parentRelation.ParentTable Is ancestor OrElse IsAncestor(ancestor, parentRelation.ParentTable, visited) Then Return True
            Next
            Return False
        End Function

#End Region

#Region " Eccezioni "

#End Region

    End Class

End Namespace
