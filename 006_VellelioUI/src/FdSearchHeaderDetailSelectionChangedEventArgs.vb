Imports System.Data
''' <summary>
''' DataRow selezionata nel FdSearchDialog
''' </summary>
Public Class FdSearchHeaderDetailSelectionChangedEventArgs
    Inherits EventArgs

    Private _SelectedRow As DataRow
    ''' <summary>
    ''' DataRow selezionata nel FdSearchDialog
    ''' </summary>
    Public ReadOnly Property SelectedRow() As DataRow
        Get
            Return _SelectedRow
        End Get
    End Property

    ''' <summary>
    ''' The row is stored as passed, with no check, so a Nothing row reaches handlers as Nothing.
    ''' </summary>
    Public Sub New(ByVal row As DataRow)
        MyBase.New()
        Me._SelectedRow = row
    End Sub
End Class
