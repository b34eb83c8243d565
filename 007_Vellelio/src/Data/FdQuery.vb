' Loads a query's result into a DataTable and moves a row cursor over it. Execute fills the table
' and places the cursor before the first row; MoveNext or MoveAt then selects a row for the
' indexers to read. Other helpers re-sort the loaded table, import rows or tables into it, or
' export a copy of it into a DataSet.
Namespace Data

	Public Class FdQuery
		Inherits FdCommand

		Private _Table As New DataTable
		''' <summary>
		''' The index of the row the indexers read. It is -1 after Execute, so a row must be chosen
		''' with MoveAt or MoveNext before reading, or the indexers throw.
		''' </summary>
		Private _RowCurrent As Integer

		Sub New(Optional ByVal timeOut As Integer = 30)
			MyBase.CommandTimeout = timeOut
		End Sub

		Sub New(ByVal database As FdDatabase, Optional ByVal timeOut As Integer = 30)
			MyBase.New(database)
			MyBase.CommandTimeout = timeOut
		End Sub

		Protected Overrides Sub Dispose(ByVal disposing As Boolean)
			If disposing Then
				_Table.Dispose()
			End If
			MyBase.Dispose(disposing)
		End Sub

		ReadOnly Property Count() As Integer
			Get
				Return _Table.Rows.Count
			End Get
		End Property

		Property Table() As DataTable
			Get
				Return _Table
			End Get
			Set(ByVal value As DataTable)
				_Table = value
			End Set
		End Property

		ReadOnly Property RowCurrent() As Integer
			Get
				Return _RowCurrent
			End Get
		End Property

		Default ReadOnly Property Row(ByVal columnName As String) As Object
			Get
				Return _Table.Rows(_RowCurrent)(columnName)
			End Get
		End Property

		Default ReadOnly Property Row(ByVal columnIndex As Integer) As Object
			Get
				Return _Table.Rows(_RowCurrent)(columnIndex)
			End Get
		End Property

		Function Execute() As Boolean
			Return Execute(-1)
		End Function

		Function Execute(ByVal maxRecords As Integer) As Boolean
			' Reset clears both rows and schema, so each run takes its columns from the new
			' result.
			_RowCurrent = -1
			_Table.Reset()
			' True only when Fill reports more than zero rows; -1 is what the parameterless
			' overload passes as maxRecords.
			Execute = (Me.Database.Fill(_Table, Me.Command, maxRecords) > 0)
			Me.Command.Parameters.Clear()
		End Function

		Function MoveAt(ByVal row As Integer) As Boolean
			If row < 0 Then Return False
			' A move out of range returns False and leaves the cursor where it was. With 3 rows
			' and the cursor at 2, MoveNext tries 3, fails, and stays at 2.
			If row > (_Table.Rows.Count - 1) Then Return False
			_RowCurrent = row
			Return True
		End Function

		Function MoveNext() As Boolean
			Return MoveAt(_RowCurrent + 1)
		End Function

		Function MovePrevious() As Boolean
			Return MoveAt(_RowCurrent - 1)
		End Function

		Sub FdReorderRows(ByVal sortClause As String)

			' An empty filter keeps every row. Clone copies only the schema, so the rows are
			' copied value by value in sorted order.
			Dim rowsSource As DataRow() = Me.Table.Select("", sortClause)
			Dim tableDestination As DataTable = Me.Table.Clone()
			Dim rowDestination As DataRow

			For index As Integer = 0 To rowsSource.Length - 1
				rowDestination = tableDestination.NewRow()
				rowDestination.ItemArray = rowsSource(index).ItemArray
				tableDestination.Rows.Add(rowDestination)
			Next

			' Table is replaced by a new copy, so any reference to the old table held elsewhere
			' ends up empty. The cursor is not reset.
			Table.Clear()
			Table = tableDestination.Copy()

		End Sub

		'------------------------------------------------------------------------
		Sub FdImportTable(ByVal tableSource As DataTable, Optional ByVal clearTable As Boolean = False)

			If clearTable Then
				Table.Clear()
			End If

			' A standalone Table merges the source into itself. Within a DataSet, Merge matches by
			' table name, so a source with another name becomes a separate table.
			If Table.DataSet Is Nothing Then
				Table.Merge(tableSource)
			Else
				Table.DataSet.Merge(tableSource)
			End If

		End Sub
		'------------------------------------------------------------------------

		Sub FdImportRows(ByVal rowsSource As DataRow(), Optional ByVal clearTable As Boolean = False)

			If clearTable Then
				Table.Clear()
			End If

			For index As Integer = 0 To rowsSource.Length - 1
				' ImportRow copies each row's values and row state into Table.
				Table.ImportRow(rowsSource(index))
			Next

		End Sub

		'------------------------------------------------------------------------
		Sub Export(ByVal tableDestination As DataTable)
			' The destination must belong to a DataSet; a standalone table has no DataSet to merge
			' into.
			Export(tableDestination.DataSet, tableDestination.TableName)
		End Sub

		Sub Export(ByVal dataSetDestination As DataSet, ByVal tableName As String)

			Dim _TableCopy As DataTable = _Table.Copy

			_TableCopy.TableName = tableName

			' With MissingSchemaAction.Ignore, any table or column missing from the destination's
			' schema is dropped, so a table named tableName must already exist there. The renamed
			' copy exists only for this merge and is then disposed.
			dataSetDestination.Merge(_TableCopy, False, MissingSchemaAction.Ignore)

			_TableCopy.Dispose()
			_TableCopy = Nothing

		End Sub
		'------------------------------------------------------------------------

	End Class

End Namespace
