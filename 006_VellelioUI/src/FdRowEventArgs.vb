' Carries a DataRow and its position to event handlers; both are fixed at construction.
Imports System.Data

Public Class FdRowEventArgs
    Inherits EventArgs
    Private _row As DataRow
    Private _rowPosition As Integer
    Public ReadOnly Property Row() As DataRow
        Get
            Return _row
        End Get
    End Property
    Public ReadOnly Property RowPosition() As Integer
        Get
            Return _rowPosition
        End Get
    End Property
    ''' <summary>
    ''' The position defaults to -1 when the caller does not supply one.
    ''' </summary>
    Public Sub New(ByVal row As DataRow, Optional ByVal position As Integer = -1)
        Me._row = row
        Me._rowPosition = position
    End Sub
End Class
