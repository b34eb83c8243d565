Namespace Data

    ''' <summary>
    ''' Base of the typed table adapters of the DB parts: FdView plus the work by primary key and
    ''' the writes. Key arrays hold the key values in the order of Table.PrimaryKey; an entry that
    ''' is Nothing leaves that key column out (partial key), e.g. {utente, Nothing} reads every row
    ''' of one user.
    ''' </summary>
    Public Class FdTable
        Inherits FdView

#Region " Constructors "

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal table As DataTable)
            MyBase.New(table)
        End Sub

        Public Sub New(ByVal database As FdDatabase, ByVal table As DataTable)
            MyBase.New(database, table)
        End Sub

#End Region

#Region " By primary key "

        ''' <summary>
        ''' Empties the table and reads the rows matching the (partial) key. Returns the rows read.
        ''' </summary>
        Public Overloads Function Load(ByVal ParamArray primaryKey() As Object) As Integer
            Return AfterRead(Database.Load(Table, primaryKey))
        End Function

        ''' <summary>
        ''' As Load(key), keeping the rows already in the table.
        ''' </summary>
        Public Overloads Function Fill(ByVal ParamArray primaryKey() As Object) As Integer
            Return AfterRead(Database.Fill(Table, primaryKey))
        End Function

        ''' <summary>
        ''' True when the database holds a row with the (partial) key. Reads no row into the table.
        ''' </summary>
        Public Function Exists(ByVal ParamArray primaryKey() As Object) As Boolean
            Return Database.Exists(Table, primaryKey)
        End Function

        ''' <summary>
        ''' Reads the row with the key from the database into the table and makes it current. When
        ''' the database has no such row, a local copy is dropped, no row is current and the result
        ''' is False.
        ''' </summary>
        Public Function Read(ByVal ParamArray primaryKey() As Object) As Boolean
            Dim row As DataRow = Database.Read(Table, primaryKey)
            SetCurrentRow(row)
            Return row IsNot Nothing
        End Function

        ''' <summary>
        ''' Looks for the row in the table first and reads it from the database only when it is not
        ''' there, so a row is read once. With a key entry missing (Nothing or DBNull) nothing is
        ''' read and the result is False.
        ''' </summary>
        Public Function Find(ByVal ParamArray primaryKey() As Object) As Boolean
            Dim keyColumns() As DataColumn = Table.PrimaryKey
            If primaryKey Is Nothing OrElse primaryKey.Length < keyColumns.Length Then Return False
            Dim key(keyColumns.Length - 1) As Object
            For i As Integer = 0 To keyColumns.Length - 1
                If primaryKey(i) Is Nothing OrElse primaryKey(i) Is DBNull.Value Then Return False
                key(i) = Convert.ChangeType(primaryKey(i), keyColumns(i).DataType)
            Next
            Dim row As DataRow = Table.Rows.Find(key)
            If row IsNot Nothing Then
                SetCurrentRow(row)
                Return True
            End If
            Return Read(key)
        End Function

#End Region

#Region " Writes "

        ''' <summary>
        ''' Makes a new row of the table current, not yet added to it (Add does that). With
        ''' fillData, the columns without a value (only the NOT NULL ones when
        ''' onlyNOTNULLColumns) get a placeholder value of their type, so that a NOT NULL column
        ''' the caller does not set does not stop the insert.
        ''' </summary>
        Public Function NewRow(ByVal fillData As Boolean, ByVal onlyNOTNULLColumns As Boolean) As DataRow
            Dim row As DataRow = Table.NewRow()
            If fillData Then
                For Each column As DataColumn In Table.Columns
                    If column.AutoIncrement OrElse column.ReadOnly OrElse column.Expression <> String.Empty Then Continue For
                    If onlyNOTNULLColumns AndAlso column.AllowDBNull Then Continue For
                    If row(column) Is DBNull.Value Then FillNewRowProperty(row, column)
                Next
            End If
            SetCurrentRow(row)
            Return row
        End Function

        Private Shared Sub FillNewRowProperty(ByVal row As DataRow, ByVal column As DataColumn)
            Dim type As Type = column.DataType
            If type Is GetType(String) Then
                row(column) = String.Empty
            ElseIf type Is GetType(Guid) Then
                row(column) = Guid.NewGuid
            ElseIf type Is GetType(DateTime) Then
                row(column) = Now
            ElseIf type Is GetType(Boolean) Then
                row(column) = False
            ElseIf type Is GetType(Byte()) Then
                row(column) = New Byte() {}
            ElseIf type.IsValueType Then
                row(column) = Activator.CreateInstance(type)
            End If
        End Sub

        ''' <summary>
        ''' Adds the current row made by NewRow to the table.
        ''' </summary>
        Public Sub Add()
            Table.Rows.Add(Row)
        End Sub

        ''' <summary>
        ''' Marks the current row deleted; Commit removes it from the database.
        ''' </summary>
        Public Sub Delete()
            Row.Delete()
        End Sub

        ''' <summary>
        ''' Saves the table's changes in one transaction (FdDatabase.Commit). On failure nothing is
        ''' saved, the table keeps its changes and FdDatabaseCommitException is thrown.
        ''' </summary>
        Public Sub Commit()
            Database.Commit(Table)
        End Sub

#End Region

    End Class

End Namespace
