' Wraps a ListView item for event handlers and exposes the DataRow kept in its Tag.
Imports System.Data
Imports System.Windows.Forms
Public Class FdListViewItemEventArgs
    Inherits EventArgs

    Private _item As ListViewItem

    Public ReadOnly Property Item() As ListViewItem
        Get
            Return _item
        End Get
    End Property
    Public ReadOnly Property Row() As DataRow
        Get
            ' An item with no Tag yields Nothing; a Tag of any other type makes the cast throw.
            If _item.Tag Is Nothing Then
                Return Nothing
            Else
                Return CType(_item.Tag, DataRow)
            End If
        End Get
    End Property

    Public Sub New(ByVal item As ListViewItem)
        Me._item = item
    End Sub
End Class
