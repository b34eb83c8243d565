Namespace UI

    ''' <summary>
    ''' ListViewItemSorter that orders the items by the text of one column (0 = the item's own
    ''' text), ascending or descending; SortOrder.None keeps the insertion order.
    ''' </summary>
    Public Class FdListViewColumnSorter
        Implements IComparer

        Private _FdColumnIndex As Integer
        Private _FdSortOrder As SortOrder

        Public Sub New(ByVal columnIndex As Integer, ByVal sortOrder As SortOrder)
            _FdColumnIndex = columnIndex
            _FdSortOrder = sortOrder
        End Sub

        Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements IComparer.Compare
            If _FdSortOrder = SortOrder.None Then Return 0
            Dim result As Integer = String.Compare(ColumnText(CType(x, ListViewItem)), ColumnText(CType(y, ListViewItem)), StringComparison.CurrentCultureIgnoreCase)
            If _FdSortOrder = SortOrder.Descending Then result = -result
            Return result
        End Function

        Private Function ColumnText(ByVal item As ListViewItem) As String
            If _FdColumnIndex < item.SubItems.Count Then Return item.SubItems(_FdColumnIndex).Text
            Return String.Empty
        End Function

    End Class

End Namespace
