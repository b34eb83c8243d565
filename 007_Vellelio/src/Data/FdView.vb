Namespace Data

    ''' <summary>
    ''' Base of the typed view adapters of the DB parts (and of FdTable): one DataTable, the
    ''' FdDatabase it is read from and a current row. Filters and sorts are SQL text of the
    ''' database (they go after WHERE and ORDER BY), not DataTable.Select syntax.
    ''' </summary>
    Public Class FdView

        Private _Database As FdDatabase
        Private _Table As DataTable
        Private _Row As DataRow

#Region " Constructors "

        ''' <summary>
        ''' No database and no table: both are set afterwards.
        ''' </summary>
        Public Sub New()
        End Sub

        Public Sub New(ByVal table As DataTable)
            _Table = table
        End Sub

        Public Sub New(ByVal database As FdDatabase, ByVal table As DataTable)
            _Database = database
            _Table = table
        End Sub

#End Region

#Region " Properties "

        Public Property Database() As FdDatabase
            Get
                Return _Database
            End Get
            Set(ByVal value As FdDatabase)
                _Database = value
            End Set
        End Property

        ''' <summary>
        ''' A new table leaves no row current.
        ''' </summary>
        Public Overridable Property Table() As DataTable
            Get
                Return _Table
            End Get
            Set(ByVal value As DataTable)
                _Table = value
                _Row = Nothing
            End Set
        End Property

        ''' <summary>
        ''' The current row: set by MoveAt/MoveNext, by Load/Fill (first row), by Read/Find and
        ''' NewRow of FdTable. Nothing when no row is current.
        ''' </summary>
        Public ReadOnly Property Row() As DataRow
            Get
                Return _Row
            End Get
        End Property

        Protected Sub SetCurrentRow(ByVal row As DataRow)
            _Row = row
        End Sub

#End Region

#Region " Load "

        ''' <summary>
        ''' Empties the table and reads every row. Returns the number of rows read.
        ''' </summary>
        Public Function Load() As Integer
            Return AfterRead(_Database.Load(_Table))
        End Function

        ''' <summary>
        ''' Empties the table and reads the rows of "SELECT * FROM [table] WHERE filter". The filter
        ''' may end with its own ORDER BY. Returns the number of rows read.
        ''' </summary>
        Public Function Load(ByVal filterExpression As String) As Integer
            Return AfterRead(_Database.Load(_Table, filterExpression))
        End Function

        Public Function Load(ByVal filterExpression As String, ByVal sort As String) As Integer
            Return AfterRead(_Database.Load(_Table, filterExpression, sort))
        End Function

        ''' <summary>
        ''' As Load(filter), but the rows are added to those already in the table (rows with the
        ''' same primary key are overwritten).
        ''' </summary>
        Public Function Fill(ByVal filterExpression As String) As Integer
            Return AfterRead(_Database.Fill(_Table, filterExpression))
        End Function

        Public Function Fill(ByVal filterExpression As String, ByVal sort As String) As Integer
            Return AfterRead(_Database.Fill(_Table, filterExpression, sort))
        End Function

        ''' <summary>
        ''' The first row of the table becomes current (none when the table is empty).
        ''' </summary>
        Protected Function AfterRead(ByVal rowsRead As Integer) As Integer
            If _Table.Rows.Count > 0 Then
                _Row = _Table.Rows(0)
            Else
                _Row = Nothing
            End If
            Return rowsRead
        End Function

#End Region

#Region " Cursor "

        ''' <summary>
        ''' Makes Table.Rows(index) the current row. An index out of range returns False and keeps
        ''' the current row.
        ''' </summary>
        Public Function MoveAt(ByVal index As Integer) As Boolean
            If index < 0 OrElse index > _Table.Rows.Count - 1 Then Return False
            _Row = _Table.Rows(index)
            Return True
        End Function

        Public Function MoveNext() As Boolean
            If _Row Is Nothing Then Return MoveAt(0)
            Return MoveAt(_Table.Rows.IndexOf(_Row) + 1)
        End Function

#End Region

#Region " String access to the current row "

        ''' <summary>
        ''' The value of the column in the current row as text; "" for NULL or when no row is
        ''' current.
        ''' </summary>
        Public Function GetInString(ByVal column As DataColumn) As String
            If _Row Is Nothing Then Return String.Empty
            Dim value As Object = _Row(column.ColumnName)
            If value Is DBNull.Value OrElse value Is Nothing Then Return String.Empty
            Return value.ToString
        End Function

        ''' <summary>
        ''' Converts the text to the column's type and stores it in the current row. "" stores NULL
        ''' when the column allows it; text that does not convert throws (InvalidCastException or
        ''' FormatException).
        ''' </summary>
        Public Sub SetByString(ByVal column As DataColumn, ByVal value As String)
            If value Is Nothing OrElse value = String.Empty Then
                If column.AllowDBNull Then
                    _Row(column.ColumnName) = DBNull.Value
                    Exit Sub
                End If
                If column.DataType Is GetType(String) Then
                    _Row(column.ColumnName) = String.Empty
                    Exit Sub
                End If
            End If
            _Row(column.ColumnName) = ConvertFromString(column.DataType, value)
        End Sub

        Private Shared Function ConvertFromString(ByVal type As Type, ByVal value As String) As Object
            If type Is GetType(String) Then Return value
            If type Is GetType(Guid) Then Return New Guid(value)
            If type Is GetType(Boolean) Then Return CBool(value)
            If type Is GetType(DateTime) Then Return CDate(value)
            If type Is GetType(TimeSpan) Then Return TimeSpan.Parse(value)
            If type Is GetType(Byte()) Then Return Convert.FromBase64String(value)
            Return Convert.ChangeType(value, type, Globalization.CultureInfo.CurrentCulture)
        End Function

#End Region

    End Class

End Namespace
