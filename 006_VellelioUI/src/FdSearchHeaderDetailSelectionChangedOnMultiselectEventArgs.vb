' Carries the array of selected rows to handlers; the constructor stores the caller's array in
' place of the empty default.
Imports System.Data
Public Class FdSearchHeaderDetailSelectionChangedOnMultiselectEventArgs
    Inherits EventArgs

    Private _selectedRows() As DataRow = New DataRow() {}
    Public ReadOnly Property SelectedRows() As DataRow()
        Get
            Return _selectedRows
        End Get
    End Property

    Public Sub New(ByVal rows() As DataRow)
        Me._selectedRows = rows
    End Sub
End Class
