''' <summary>
''' Carries the name of a clicked column header and whether the requested sort is descending; both
''' values are fixed by the constructor and exposed read-only.
''' </summary>
Public Class FdColumnHeaderClickEventArgs
    Inherits EventArgs
    Private _columnName As String
    Private _descendingOrder As Boolean
    Public ReadOnly Property ColumnName() As String
        Get
            Return _columnName
        End Get
    End Property
    Public ReadOnly Property DescendingOrder() As Boolean
        Get
            Return _descendingOrder
        End Get
    End Property
    Public Sub New(ByVal columnName As String, ByVal descendingOrder As Boolean)
        Me._columnName = columnName
        Me._descendingOrder = descendingOrder
    End Sub
End Class
