' Passes header rows to handlers, which may write one detail filter back through Filter.
Imports System.Data
Public Class FdSearchHeaderDetailSetDetailFilterOnHeaderSelectionChangedOnMultiselectEventArgs
    Inherits EventArgs

    Private _filter As String
    Private _headerRows() As DataRow = New DataRow() {}

    Public Property Filter() As String
        Get
            Return _filter
        End Get
        Set(ByVal value As String)
            _filter = value
        End Set
    End Property
    Public ReadOnly Property HeaderRows() As DataRow()
        Get
            Return _headerRows
        End Get
    End Property
    Public Sub New(ByVal rows() As DataRow)
        ' Unlike the single-row variant, Filter is left Nothing until a handler assigns it.
        Me._headerRows = rows
    End Sub
End Class
