Namespace UI

#Region " Event arguments "

    ''' <summary>
    ''' Arguments of FdButtonSearchSearchedEventHandler; the event passes no data.
    ''' </summary>
    Public Class FdButtonSearchSearchedEventArgs
        Inherits EventArgs
    End Class

    ''' <summary>
    ''' A click on a cell of an FdDataGrid. Cancel keeps the click from the grid.
    ''' </summary>
    Public Class FdDataGridCellClickEventArgs
        Inherits System.ComponentModel.CancelEventArgs

        Private _FdDataGrid As FdDataGrid
        Private _FdRow As Integer
        Private _FdColumn As Integer

        Public Sub New(ByVal dataGrid As FdDataGrid, ByVal row As Integer, ByVal column As Integer)
            _FdDataGrid = dataGrid
            _FdRow = row
            _FdColumn = column
        End Sub

        Public ReadOnly Property FdDataGrid() As FdDataGrid
            Get
                Return _FdDataGrid
            End Get
        End Property

        Public ReadOnly Property FdRow() As Integer
            Get
                Return _FdRow
            End Get
        End Property

        Public ReadOnly Property FdColumn() As Integer
            Get
                Return _FdColumn
            End Get
        End Property

    End Class

    ''' <summary>
    ''' A click on a column header of an FdDataGrid. Cancel keeps the click (and the sort) from
    ''' the grid.
    ''' </summary>
    Public Class FdDataGridColumnHeaderClickEventArgs
        Inherits System.ComponentModel.CancelEventArgs

        Private _FdDataGrid As FdDataGrid
        Private _FdColumn As Integer

        Public Sub New(ByVal dataGrid As FdDataGrid, ByVal column As Integer)
            _FdDataGrid = dataGrid
            _FdColumn = column
        End Sub

        Public ReadOnly Property FdDataGrid() As FdDataGrid
            Get
                Return _FdDataGrid
            End Get
        End Property

        Public ReadOnly Property FdColumn() As Integer
            Get
                Return _FdColumn
            End Get
        End Property

    End Class

    ''' <summary>
    ''' A click on a row header of an FdDataGrid. Cancel keeps the click from the grid.
    ''' </summary>
    Public Class FdDataGridRowHeaderClickEventArgs
        Inherits System.ComponentModel.CancelEventArgs

        Private _FdRow As Integer

        Public Sub New(ByVal row As Integer)
            _FdRow = row
        End Sub

        Public ReadOnly Property FdRow() As Integer
            Get
                Return _FdRow
            End Get
        End Property

    End Class

    ''' <summary>
    ''' An item that FdListView.FdFill has just made from a row; handlers may change the item.
    ''' </summary>
    Public Class FdListViewItemFilledEventArgs
        Inherits EventArgs

        Private _FdItem As ListViewItem
        Private _FdRow As DataRow

        Public Sub New(ByVal item As ListViewItem, ByVal row As DataRow)
            _FdItem = item
            _FdRow = row
        End Sub

        Public ReadOnly Property FdItem() As ListViewItem
            Get
                Return _FdItem
            End Get
        End Property

        Public ReadOnly Property FdRow() As DataRow
            Get
                Return _FdRow
            End Get
        End Property

    End Class

#End Region

End Namespace
