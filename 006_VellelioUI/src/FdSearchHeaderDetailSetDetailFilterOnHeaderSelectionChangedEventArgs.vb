' Passes a header row to handlers and lets them write back a detail filter string through Filter;
' the row itself is read-only.
Imports System.Data
Public Class FdSearchHeaderDetailSetDetailFilterOnHeaderSelectionChangedEventArgs
    Inherits EventArgs

    Private _filter As String
    Private _headerRow As DataRow

    Public Property Filter() As String
        Get
            Return _filter
        End Get
        Set(ByVal value As String)
            _filter = value
        End Set
    End Property
    Public ReadOnly Property HeaderRow() As DataRow
        Get
            Return _headerRow
        End Get
    End Property
    Public Sub New(ByVal row As DataRow)
        Me._headerRow = row
        ' Filter begins as an empty string rather than Nothing.
        Me._filter = String.Empty
    End Sub
End Class
