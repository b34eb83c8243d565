' Shared helpers that fill WinForms combo boxes from DataTables, DataViews, row arrays, query
' results or enum types, and bind their selection to a data column. Bound sources all pass through
' the row-array CreateDataSource, which builds a new two-column table held by the combo, so the
' original data can be disposed afterwards. The query and enum Bind overloads fill the combo this
' way and then, if a column is given, bind SelectedValue through AddBinding. FillItems writes to
' the Items collection instead, which works only while the combo has no DataSource. An optional
' leading DBNull entry lets the user pick an empty value.
Imports System.Windows.Forms
Imports System.ComponentModel

Imports Vellelio.Data
Imports Vellelio.Util

Namespace UI

    Public MustInherit Class FdComboBox

#Region " ComboBox Source "

        ''' <summary>
        ''' Creates and load datasource from datatable
        ''' </summary>
        Public Overloads Shared Sub CreateDataSource(ByVal comboBox As ComboBox, ByVal dataTable As DataTable, _
            ByVal columnNameValue As String, ByVal columnNameDisplay As String, Optional ByVal allowNullValue As Boolean = True)

            ' Copies the undeleted rows so that every source goes through the row-array overload.
            ' An empty table gives a zero-length array.
            Dim rows(dataTable.Rows.Count - 1) As DataRow
            Dim count As Integer = 0
            ' Deleted rows are skipped because reading a deleted row's current values throws, and
            ' the row-array overload reads every row it gets.
            For index As Integer = 0 To dataTable.Rows.Count - 1
                If Not dataTable.Rows(index).RowState = DataRowState.Deleted Then
                    rows(count) = dataTable.Rows(index)
                    count += 1
                End If
            Next
            ReDim Preserve rows(count - 1)

            CreateDataSource(comboBox, rows, columnNameValue, columnNameDisplay, allowNullValue)

        End Sub

        ''' <summary>
        ''' Creates and load datasource from dataview
        ''' </summary>
        Public Overloads Shared Sub CreateDataSource(ByVal comboBox As ComboBox, ByVal dataView As DataView, _
            ByVal columnNameValue As String, ByVal columnNameDisplay As String, Optional ByVal allowNullValue As Boolean = True)

            ' Rows are copied in the view's current sort and filter order, so the combo lists them
            ' as the view shows them.
            Dim rows(dataView.Count - 1) As DataRow
            For index As Integer = 0 To dataView.Count - 1
                rows(index) = dataView(index).Row
            Next

            CreateDataSource(comboBox, rows, columnNameValue, columnNameDisplay, allowNullValue)

        End Sub

        ''' <summary>
        ''' Creates and load datasource from rows array
        ''' </summary>
        Public Overloads Shared Sub CreateDataSource(ByVal comboBox As ComboBox, ByVal rows() As DataRow, _
            ByVal columnNameValue As String, ByVal columnNameDisplay As String, Optional ByVal allowNullValue As Boolean = True)

            ' Both columns are typed String, so every value is stored as text. An integer key 5
            ' becomes "5", and SelectedValue returns a string, which the bound column must accept.
            Dim dataTable As New DataTable()
            Dim columnValue As New DataColumn("Value", GetType(String))
            Dim columnDisplay As New DataColumn("Display", GetType(String))
            Dim row As DataRow

            dataTable.Columns.Add(columnValue)
            dataTable.Columns.Add(columnDisplay)
            ' The combo is bound before any rows are added. The rows added below reach its list
            ' through the table's change notifications.
            SetDataSource(comboBox, dataTable, columnValue.ColumnName, columnDisplay.ColumnName)

            ' The DBNull row is added first so the empty choice is the top item.
            If allowNullValue Then dataTable.Rows.Add(DBNull.Value, DBNull.Value)
            For Each row In rows
                ' With acceptChanges True, each row is appended as Unchanged, because the table
                ' has no primary key to match against. A column name missing from the source row
                ' throws.
                dataTable.LoadDataRow(New Object() {row(columnNameValue), row(columnNameDisplay)}, True)
            Next
        End Sub

        ''' <summary>
        ''' Set the datasource 
        ''' </summary>
        Public Shared Sub SetDataSource(ByVal comboBox As ComboBox, _
        ByVal dataSource As Object, ByVal columnNameValue As String, ByVal columnNameDisplay As String)
            ' The member names must be columns of dataSource, for example "Value" and "Display"
            ' for tables built by CreateDataSource.
            comboBox.DataSource = dataSource
            comboBox.ValueMember = columnNameValue
            comboBox.DisplayMember = columnNameDisplay
        End Sub

        ''' <summary>
        ''' Insert a null value
        ''' </summary>
        Public Shared Sub AddNullItem(ByVal comboBox As ComboBox)
            ' DBNull.Value is a single shared instance, so the reference test spots an existing
            ' empty item, and repeated calls add at most one.
            If comboBox.Items.Count = 0 OrElse (comboBox.Items.Count > 0 AndAlso comboBox.Items(0) IsNot DBNull.Value) Then _
                comboBox.Items.Insert(0, DBNull.Value)
        End Sub

        ''' <summary>
        ''' Fill the combobox items from dataTable
        ''' </summary>
        Public Overloads Shared Sub FillItems(ByVal comboBox As ComboBox, _
        ByVal dataTable As DataTable, ByVal columnNameValue As String, Optional ByVal allowNullValue As Boolean = True)

            If allowNullValue Then AddNullItem(comboBox)
            ' The array is sized for all rows and trimmed below to the undeleted ones. index
            ' points to the last filled slot.
            Dim items(dataTable.Rows.Count - 1) As Object
            Dim index As Integer = -1
            For Each row As DataRow In dataTable.Rows
                If Not row.RowState = DataRowState.Deleted Then
                    index += 1
                    items(index) = row(columnNameValue)
                End If
            Next
            ' If there are no undeleted rows, nothing is added, but a null item inserted above
            ' stays in the list.
            If index = -1 Then Return
            ReDim Preserve items(index)
            comboBox.Items.AddRange(items)
        End Sub

        ''' <summary>
        ''' Fill the combobox items from source table
        ''' </summary>
        Public Overloads Shared Sub FillItems(ByVal comboBox As ComboBox, _
        ByVal database As FdDatabase, ByVal tableName As String, ByVal columnNameValue As String, Optional ByVal allowNullValue As Boolean = True)
            ' A temporary table named after the source table is filled by database.Load. It is
            ' disposed once its values are in Items.
            Dim dataTable As New DataTable(tableName)
            database.Load(dataTable)
            FillItems(comboBox, dataTable, columnNameValue, allowNullValue)
            dataTable.Dispose()
        End Sub

        ''' <summary>
        ''' Fill the combobox items from FdQuery
        ''' </summary>
        Public Overloads Shared Sub FillItems(ByVal comboBox As ComboBox, _
        ByVal database As FdDatabase, ByVal commandText As String, Optional ByVal allowNullValue As Boolean = True)

            ' The query is disposed in Finally even when Execute throws. The first result column
            ' supplies the item values; for example, "SELECT Name FROM Country" lists names.
            Dim query As New FdQuery(database, 30)
            Try
                query.CommandText = commandText
                query.Execute()
                FillItems(comboBox, query.Table, query.Table.Columns(0).ColumnName, allowNullValue)
            Finally
                query.Dispose()
            End Try
            query = Nothing
        End Sub

#Region " ComboBox DataBind "
        ''' <summary>
        ''' Finds the DataSet behind the combo's DataSource and merges new rows into it. The DataSet
        ''' comes from a DataSet source directly, from a DataTable's owning set, or from the owning
        ''' set of a DataView's table. The source must belong to a DataSet; any other source leaves
        ''' dataSet as Nothing at the Merge call.
        ''' </summary>
        Public Shared Sub MergeDataTableBind(ByVal comboBox As ComboBox, ByVal dataTable As DataTable)
            Dim dataSet As DataSet = Nothing
            If TypeOf comboBox.DataSource Is DataSet Then
                dataSet = CType(comboBox.DataSource, DataSet)
            ElseIf TypeOf comboBox.DataSource Is DataTable Then
                dataSet = CType(comboBox.DataSource, DataTable).DataSet
            ElseIf TypeOf comboBox.DataSource Is DataView Then
                dataSet = CType(comboBox.DataSource, DataView).Table.DataSet
            End If
            dataSet.Merge(dataTable)
        End Sub

        ''' <summary>
        ''' Loads the table bound to the datasource from the database
        ''' </summary>
        Public Shared Sub LoadDataTableBind(ByVal comboBox As ComboBox, ByVal dataBase As FdDatabase)
            ' ValueMember names the table. With ValueMember "Orders.OrderID" and a DataSet source,
            ' the "Orders" table is passed to dataBase.Load.
            Dim dataTable As DataTable = FdBinding.GetDataTableBind(comboBox.DataSource, comboBox.ValueMember)
            dataBase.Load(dataTable)
        End Sub

        ''' <summary>
        ''' Loads the table bound to the datasource from the database with a filter
        ''' </summary>
        Public Shared Sub LoadDataTableBind(ByVal comboBox As ComboBox, _
        ByVal dataBase As FdDatabase, ByVal filterExpression As String)
            Dim dataTable As DataTable = FdBinding.GetDataTableBind(comboBox.DataSource, comboBox.ValueMember)
            ' The table is found the same way, and the filter text is passed to dataBase.Load
            ' unchanged.
            dataBase.Load(dataTable, filterExpression)
        End Sub

        ''' <summary>
        ''' Loads the table bound to the datasource from the database by primary key
        ''' </summary>
        Public Shared Sub LoadDataTableBind(ByVal comboBox As ComboBox, _
        ByVal dataBase As FdDatabase, ByVal primaryKey() As Object)
            Dim dataTable As DataTable = FdBinding.GetDataTableBind(comboBox.DataSource, comboBox.ValueMember)
            dataBase.Load(dataTable, primaryKey)
        End Sub
#End Region

#End Region

#Region " Bind "

        ''' <summary>
        ''' Creates and fill the datasource with FdQuery
        ''' </summary>
        Public Overloads Shared Sub Bind(ByVal comboBox As ComboBox, ByVal column As DataColumn, _
        ByVal database As FdDatabase, ByVal sourceTableName As String, ByVal valueColumnName As String, ByVal displayColumnName As String, _
        ByVal filterExpression As String, ByVal allowNullValue As Boolean)

            ' Builds a plain SELECT. For value "Id", display "Name", table "Country" and filter
            ' "Active = 1", the text is "SELECT Id, Name FROM Country WHERE Active = 1". An empty
            ' filter leaves out the WHERE clause, and names and filter are used exactly as given.
            Dim commandText As String = "SELECT "
            commandText = commandText & valueColumnName & ", " & displayColumnName
            commandText = commandText & " FROM " & sourceTableName
            If filterExpression <> String.Empty Then commandText = commandText & " WHERE " & filterExpression

            Bind(comboBox, column, database, commandText, valueColumnName, displayColumnName, allowNullValue)

            commandText = Nothing

        End Sub

        ''' <summary>
        ''' Creates and fill the datasource from FdQuery result
        ''' </summary>
        Public Overloads Shared Sub Bind(ByVal comboBox As ComboBox, ByVal column As DataColumn, _
        ByVal database As FdDatabase, ByVal commandText As String, ByVal valueColumnName As String, ByVal displayColumnName As String, ByVal allowNullValue As Boolean)

            ' CreateDataSource copies the result into a new table held by the combo, so disposing
            ' the query in Finally leaves the combo's items intact.
            Dim query As New FdQuery(database, 30)
            Try
                query.CommandText = commandText
                query.Execute()
                CreateDataSource(comboBox, query.Table, valueColumnName, displayColumnName, allowNullValue)
            Finally
                query.Dispose()
            End Try
            query = Nothing

            ' The binding is added after the items exist, so the column's current value can select
            ' a matching item at once. A Nothing column leaves the combo filled but unbound.
            If column IsNot Nothing Then AddBindingSelectedValue(comboBox, column)
        End Sub

        ''' <summary>
        ''' Creates and fill the datasource with enum type data
        ''' </summary>
        Public Overloads Shared Sub Bind(ByVal comboBox As ComboBox, _
        ByVal column As DataColumn, ByVal sourceEnumType As Type, ByVal allowNullValue As Boolean)

            Dim table As New DataTable()
            ' Unlike the String tables from CreateDataSource, the value column uses the enum's
            ' underlying type, such as Integer, so SelectedValue can match a numeric bound column.
            Dim columnValue As New DataColumn("Value", System.Enum.GetUnderlyingType(sourceEnumType))
            Dim columnDescription As New DataColumn("Description", GetType(String))

            table.Columns.Add(columnValue)
            table.Columns.Add(columnDescription)
            SetDataSource(comboBox, table, columnValue.ColumnName, columnDescription.ColumnName)

            Dim dataEnum As Array = System.Enum.GetValues(sourceEnumType)

            ' Rows follow the order of System.Enum.GetValues, each paired with the text from
            ' FdEnum.GetDescription.
            If allowNullValue Then table.Rows.Add(DBNull.Value, DBNull.Value)
            For index As Integer = 0 To dataEnum.Length - 1
                table.Rows.Add(dataEnum.GetValue(index), FdEnum.GetDescription(sourceEnumType, dataEnum.GetValue(index)))
            Next
            ' AcceptChanges marks the rows Unchanged, so the list starts with no pending changes.
            table.AcceptChanges()

            If column IsNot Nothing Then AddBindingSelectedValue(comboBox, column)
        End Sub

        ''' <summary>
        ''' Creates and fill the datasource with FdQuery
        ''' </summary>
        Public Overloads Shared Sub Bind(ByVal comboBox As ComboBox, _
        ByVal database As FdDatabase, ByVal sourceTableName As String, ByVal valueColumnName As String, ByVal displayColumnName As String, _
        ByVal filterExpression As String, ByVal allowNullValue As Boolean)
            ' Passes Nothing as the column, so the combo is filled but no binding is added.
            Bind(comboBox, Nothing, database, sourceTableName, valueColumnName, displayColumnName, filterExpression, allowNullValue)
        End Sub

        ''' <summary>
        ''' Creates and fill the datasource from FdQuery result
        ''' </summary>
        Public Overloads Shared Sub Bind(ByVal comboBox As ComboBox, _
        ByVal database As FdDatabase, ByVal commandText As String, ByVal valueColumnName As String, ByVal displayColumnName As String, ByVal allowNullValue As Boolean)
            Bind(comboBox, Nothing, database, commandText, valueColumnName, displayColumnName, allowNullValue)
        End Sub

        ''' <summary>
        ''' Creates and fill the datasource with enum type data
        ''' </summary>
        Public Overloads Shared Sub Bind(ByVal comboBox As ComboBox, _
        ByVal sourceEnumType As Type, ByVal allowNullValue As Boolean)
            Bind(comboBox, Nothing, sourceEnumType, allowNullValue)
        End Sub

#End Region

#Region " Add Binding "

        ''' <summary>
        ''' Add binding the SelectedIndex property
        ''' </summary>
        Public Shared Sub AddBindingSelectedIndex(ByVal comboBox As ComboBox, ByVal column As DataColumn)
            AddBinding(comboBox, "SelectedIndex", column)
        End Sub

        ''' <summary>
        ''' Add binding the SelectedValue property
        ''' </summary>
        Public Shared Sub AddBindingSelectedValue(ByVal comboBox As ComboBox, ByVal column As DataColumn)
            AddBinding(comboBox, "SelectedValue", column)
        End Sub

        ''' <summary>
        ''' Add binding the control property and column
        ''' </summary>
        Public Shared Sub AddBinding(ByVal comboBox As ComboBox, ByVal propertyName As String, ByVal column As DataColumn)
            ' Any existing binding on the same property is removed first, because adding a second
            ' binding for one property throws.
            Dim bind As Binding = comboBox.DataBindings(propertyName)
            If bind IsNot Nothing Then comboBox.DataBindings.Remove(bind)
            ' The binding targets the column's DataSet with member "Table.Column", such as
            ' "Orders.CustomerID", so the column's table must belong to a DataSet. FdBinding
            ' splits this form back into table and field.
            comboBox.DataBindings.Add(New Binding(propertyName, column.Table.DataSet, column.Table.TableName & "." & column.ColumnName))
        End Sub

#End Region

    End Class
End Namespace
