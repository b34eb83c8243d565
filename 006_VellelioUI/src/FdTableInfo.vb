' Captures the column layout of one table as a DataTable and answers questions about its columns.
' The schema comes either from a query against the database, shaped by the compatibility flags to
' return no rows or at most one, or from cloning a DataTable that is passed in. When a constructor
' fails the table stays Nothing and FdIsInitialized reports False. Every accessor that calls
' FdAssertTable then throws instead of returning data.
Imports Vellelio.Data

Public Class FdTableInfo
    Implements IDisposable

    Private _database As FdDatabase
    Private _table As DataTable
    Private _schemaRelations As DataTable
    Private _isDisposed As Boolean

    Public ReadOnly Property FdIsInitialized() As Boolean
        Get
            Return _table IsNot Nothing
        End Get
    End Property

#Region "Private Functions"
    ''' <summary>
    ''' Throws when construction failed or the object has been disposed, since both leave _table as
    ''' Nothing.
    ''' </summary>
    Private Sub FdAssertTable()
        If _table Is Nothing Then
            Throw New NullReferenceException("L'oggetto FdTableInfo non è stato inizializzato")
        End If
    End Sub
    ''' <summary>
    ''' Opens an ODBC or OLE DB connection according to ConnectionType and reads the foreign-key
    ''' schema, with all six restrictions set to Nothing so nothing is filtered, into
    ''' _schemaRelations. Any exception is shown as a warning and gives False.
    ''' </summary>
    Private Function FdLoadDatabaseRelations() As Boolean
        Dim Connection As IDbConnection

        If _database.ConnectionType = FdDatabase.ConnectionTypes.Odbc Then
            Connection = New System.Data.Odbc.OdbcConnection()
        Else
            Connection = New System.Data.OleDb.OleDbConnection()
        End If

        Connection.ConnectionString = _database.ConnectionString

        Try
            Connection.Open()
            _schemaRelations = CType(Connection, System.Data.OleDb.OleDbConnection). _
                GetOleDbSchemaTable(System.Data.OleDb.OleDbSchemaGuid.Foreign_Keys, _
                    New Object() {Nothing, Nothing, Nothing, Nothing, _
                    Nothing, Nothing})
            Connection.Close()
            FdLoadDatabaseRelations = True
        Catch ex As Exception
            MsgBox_Fatto.Warning(Nothing, ex.Message, False)
            Return False
        End Try
    End Function
#End Region

    Public Sub New(ByVal database As FdDatabase, _
             ByVal tableName As String, _
             ByVal accessCompatibility As Boolean, _
             ByVal SQLBaseCompatibility As Boolean)
        Dim query As FdQuery = Nothing

        Try
            _database = database

            query = New FdQuery(database)

            ' accessCompatibility wins when both flags are True. Its TOP 1 form may return one
            ' row, while the other two forms return none; Clone then keeps only the structure.
            If accessCompatibility Then
                query.CommandText = "SELECT TOP 1 * FROM " & tableName
            ElseIf SQLBaseCompatibility Then
                query.CommandText = "SELECT * FROM " & tableName & " WHERE 1=2"
            Else
                query.CommandText = "SELECT TOP 0 * FROM " & tableName
            End If

            query.Execute()
            _table = query.Table.Clone
            _table.TableName = tableName

            ' Clearing query here stops the Finally block from disposing it a second time; on an
            ' exception the Finally block does the disposing instead.
            query.Dispose()
            query = Nothing
        Catch ex As Exception
            MsgBox_Fatto.Warning(Nothing, ex.Message, False)
            _table = Nothing
        Finally
            If query IsNot Nothing Then
                query.Dispose()
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Takes the structure of dataTable without its rows; if dataTable is Nothing the Clone call
    ''' throws and the object stays uninitialized.
    ''' </summary>
    Public Sub New(ByVal dataTable As DataTable)
        Try
            _database = Nothing
            _table = dataTable.Clone

        Catch ex As Exception
            _table = Nothing
        End Try
    End Sub

    Public Function GetColumnType(ByVal columnName As String) As Type
        FdAssertTable()
        Return _table.Columns(columnName).DataType
    End Function

    Public Function AllowNull(ByVal columnName As String) As Boolean
        FdAssertTable()
        Return _table.Columns(columnName).AllowDBNull
    End Function

    Public Function NewRow() As DataRow
        FdAssertTable()
        Return _table.NewRow
    End Function

    ''' <summary>
    ''' Built on first read and then returned as is. Example: columns Id and Name give {"Id",
    ''' "Name"} on every later call. A table with no columns leaves the array empty, so it is
    ''' rebuilt on each read.
    ''' </summary>
    Private _columnNames(-1) As String
    Public ReadOnly Property ColumnNames() As String()
        Get
            FdAssertTable()
            If _columnNames.Length = 0 Then
                ReDim _columnNames(_table.Columns.Count - 1)

                For i As Integer = 0 To _table.Columns.Count - 1
                    _columnNames(i) = _table.Columns(i).ColumnName
                Next
            End If

            Return _columnNames
        End Get
    End Property

    Private _columnTypes(-1) As Type
    Public ReadOnly Property ColumnTypes() As Type()
        Get
            FdAssertTable()
            If _columnTypes.Length = 0 Then
                ReDim _columnTypes(_table.Columns.Count - 1)

                For i As Integer = 0 To _table.Columns.Count - 1
                    _columnTypes(i) = _table.Columns(i).DataType
                Next
            End If

            Return _columnTypes
        End Get
    End Property

    Public ReadOnly Property Table() As DataTable
        Get
            FdAssertTable()
            Return _table
        End Get
    End Property

    Public Function GetForeignKey() As String
        Return ""
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub

    ''' <summary>
    ''' Disposes the cloned table and any loaded schema table and clears the caches; afterwards
    ''' accessors throw through FdAssertTable.
    ''' </summary>
    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            ' dispose managed resources
            If Not _isDisposed Then
                If _table IsNot Nothing Then
                    _table.Dispose()
                End If
                _table = Nothing
                If _schemaRelations IsNot Nothing Then
                    _schemaRelations.Dispose()
                    _schemaRelations = Nothing
                End If

                _columnTypes = Nothing
                _columnNames = Nothing

                _isDisposed = True
            End If
        End If
    End Sub
End Class
