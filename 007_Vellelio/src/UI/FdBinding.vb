' Shared helpers that map WinForms data bindings back to ADO.NET objects: the DataTable behind a
' data source or binding, the DataColumn a binding targets, and the primary key values shown in
' bound controls. Table lookups split a dotted data member on Type.Delimiter and use the first
' part as the table name. Column lookups can also follow a chain of child relations.
' SetPrimaryKeyDefaultValue builds on GetPrimaryKeyValues, so the key controls must already be
' bound before either is called.
Imports System.Windows.Forms
Imports System.Reflection

Namespace UI

    Public MustInherit Class FdBinding

#Region " Primary Key "
        ''' <summary>
        ''' Get the primary key values from the controls bound to the table
        ''' </summary>
        Public Shared Function GetPrimaryKeyValues(ByVal dataTable As DataTable, ByVal controls As Control.ControlCollection) As Object()
            ' Values are stored in the order of dataTable.PrimaryKey, whatever each key column's
            ' Ordinal in the table.
            Dim values(dataTable.PrimaryKey.Length - 1) As Object
            Dim info As PropertyInfo

            ' For each key column, the controls are scanned until one has a binding whose path is
            ' the table name and whose field is the column name. The bound property is read
            ' through reflection, so any property works, such as "Text" or "SelectedValue". Only
            ' the given collection is scanned, not nested child controls.
            For Each column As DataColumn In dataTable.PrimaryKey
                For Each control As Control In controls
                    If control.DataBindings.Count > 0 Then
                        For Each bind As Binding In control.DataBindings
                            If bind.BindingMemberInfo.BindingPath = dataTable.TableName And bind.BindingMemberInfo.BindingField = column.ColumnName Then
                                info = control.GetType().GetProperty(bind.PropertyName)
                                values(Array.IndexOf(dataTable.PrimaryKey, column)) = info.GetValue(control, Nothing)
                                Exit For
                            End If
                        Next
                        ' If the value read is Nothing, the slot stays empty and the search moves
                        ' on to the next control, so a later control bound to the same column can
                        ' still supply the key. A column with no matching control stays Nothing.
                        If values(Array.IndexOf(dataTable.PrimaryKey, column)) IsNot Nothing Then Exit For
                    End If
                Next
            Next

            Return values
        End Function

        ''' <summary>
        ''' Set the primary key columns default value from the bound controls
        ''' </summary>
        Public Shared Sub SetPrimaryKeyDefaultValue(ByVal dataTable As DataTable, ByVal controls As Control.ControlCollection)
            Dim values() As Object = GetPrimaryKeyValues(dataTable, controls)
            Dim value As Object

            ' Auto-increment columns are skipped because their values are generated. An empty slot
            ' leaves the column's existing default untouched. New rows added to the table
            ' afterwards pick up the key shown on the form.
            For Each column As DataColumn In dataTable.PrimaryKey
                If Not column.AutoIncrement Then
                    value = values(Array.IndexOf(dataTable.PrimaryKey, column))
                    If value IsNot Nothing Then column.DefaultValue = value
                End If
            Next
        End Sub
#End Region

#Region " Data Table "
        ''' <summary>
        ''' Get the table of the datasource and data member
        ''' </summary>
        Public Overloads Shared Function GetDataTableBind(ByVal dataSource As Object, ByVal dataMember As String) As DataTable
            Dim members() As String
            Dim dataSet As DataSet
            Dim table As DataTable
            Dim dataView As DataView
            Dim manager As DataViewManager
            Dim tableName As String

            ' For dataMember "Orders.CustomerID" the split gives {"Orders", "CustomerID"}, and
            ' only "Orders" is used. dataMember must not be Nothing.
            members = dataMember.Split(Type.Delimiter)
            tableName = members(0)
            table = Nothing

            ' A DataTable or DataView source gives its table whatever the data member says. A
            ' DataSet or DataViewManager source needs a table with that name, otherwise Nothing is
            ' returned, as it is for any other source type.
            If TypeOf dataSource Is DataTable Then
                table = CType(dataSource, DataTable)
            ElseIf TypeOf dataSource Is DataSet Then
                dataSet = CType(dataSource, DataSet)
                If dataSet.Tables.IndexOf(tableName) <> -1 Then table = dataSet.Tables(tableName)
            ElseIf TypeOf dataSource Is DataView Then
                dataView = CType(dataSource, DataView)
                table = dataView.Table
            ElseIf TypeOf dataSource Is DataViewManager Then
                manager = CType(dataSource, DataViewManager)
                If manager.DataSet.Tables.IndexOf(tableName) <> -1 Then table = manager.DataSet.Tables(tableName)
            End If

            Return table
        End Function

        ''' <summary>
        ''' Get the table of the binding
        ''' </summary>
        Public Overloads Shared Function GetDataTableBind(ByVal binding As Binding) As DataTable
            ' BindingPath is the member text before the last dot. A relation path such as
            ' "Customers.CustOrders" is therefore looked up here as a plain table name and gives
            ' Nothing unless a table has that name. GetDataColumnBind resolves such paths through
            ' GetPathTable instead. A DataSet with an empty path falls through to Nothing.
            If TypeOf binding.DataSource Is DataSet AndAlso binding.BindingMemberInfo.BindingPath <> String.Empty Then
                Return CType(binding.DataSource, DataSet).Tables(binding.BindingMemberInfo.BindingPath)
            ElseIf TypeOf binding.DataSource Is DataTable Then
                Return CType(binding.DataSource, DataTable)
            ElseIf TypeOf binding.DataSource Is DataView Then
                Return CType(binding.DataSource, DataView).Table
            Else
                Return Nothing
            End If
        End Function
#End Region

#Region " Data Column "
        ''' <summary>
        ''' Get the column of the binding
        ''' </summary>
        Public Shared Function GetDataColumnBind(ByVal binding As Binding) As DataColumn
            ' A DataSet source needs both a path and a field. An unknown field gives Nothing from
            ' the Columns indexer rather than an error.
            If TypeOf binding.DataSource Is DataSet AndAlso (binding.BindingMemberInfo.BindingPath <> String.Empty AndAlso binding.BindingMemberInfo.BindingField <> String.Empty) Then
                Dim pathTable As DataTable = GetPathTable(CType(binding.DataSource, DataSet), binding.BindingMemberInfo.BindingPath)
                If pathTable IsNot Nothing Then Return pathTable.Columns(binding.BindingMemberInfo.BindingField)
                Return Nothing
            ElseIf TypeOf binding.DataSource Is DataTable AndAlso binding.BindingMemberInfo.BindingField <> String.Empty Then
                Return CType(binding.DataSource, DataTable).Columns(binding.BindingMemberInfo.BindingField)
            ElseIf TypeOf binding.DataSource Is DataView AndAlso binding.BindingMemberInfo.BindingField <> String.Empty Then
                Return CType(binding.DataSource, DataView).Table.Columns(binding.BindingMemberInfo.BindingField)
            Else
                Return Nothing
            End If
        End Function

        ''' <summary>
        ''' The whole path is tried first as a table name, so table names that contain dots still
        ''' resolve. Otherwise the first part is a table and each later part is a child relation
        ''' name. Example: "Customers.CustOrders" starts at table Customers and follows relation
        ''' CustOrders to its child table. Any unknown table or relation returns Nothing.
        ''' </summary>
        Private Shared Function GetPathTable(ByVal dataSet As DataSet, ByVal path As String) As DataTable
            If dataSet.Tables.IndexOf(path) <> -1 Then Return dataSet.Tables(path)
            Dim members() As String = path.Split(Type.Delimiter)
            If dataSet.Tables.IndexOf(members(0)) = -1 Then Return Nothing
            Dim table As DataTable = dataSet.Tables(members(0))
            For i As Integer = 1 To members.Length - 1
                If table.ChildRelations.IndexOf(members(i)) = -1 Then Return Nothing
                table = table.ChildRelations(members(i)).ChildTable
            Next
            Return table
        End Function
#End Region

    End Class
End Namespace
