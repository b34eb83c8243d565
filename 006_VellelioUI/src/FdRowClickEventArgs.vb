' Extends the row event data with the clicked column's position and name, plus a Cancel flag that
' handlers can set; row and column details are fixed at construction.
Imports System.Data
Imports System.Windows.Forms
Public Class FdRowClickEventArgs
    Inherits FdRowEventArgs

    Private _columnPosition As Integer
    Private _columnName As String
    Private _cancel As Boolean = False

    Public ReadOnly Property ColumnPosition() As Integer
        Get
            Return _columnPosition
        End Get
    End Property
    Public ReadOnly Property ColumnName() As String
        Get
            Return _columnName
        End Get
    End Property

    Public Property Cancel As Boolean
        Get
            Return _cancel
        End Get
        Set(value As Boolean)
            _cancel = value
        End Set
    End Property

    Public Sub New(ByVal row As DataRow, ByVal columnPosition As Integer, ByVal columnName As String)
        ' When no row position is given, -1 is passed on, which is the same default FdRowEventArgs
        ' uses.
        Me.New(row, -1, columnPosition, columnName)
    End Sub
    Public Sub New(ByVal row As DataRow, ByVal rowPosition As Integer, ByVal columnPosition As Integer, ByVal columnName As String)
        MyBase.New(row, rowPosition)
        Me._columnPosition = columnPosition
        Me._columnName = columnName
    End Sub
End Class
