' Typed FdView over vwDocAllStatus: constructors forward to FdView, while Table and Row only cast
' the base values to vwDocAllStatusDataTable and vwDocAllStatusRow.
Imports Vellelio.Data

''' <summary>
''' Typed FdView over FdDataset.vwDocAllStatusDataTable (view vwDocAllStatus of the commerce database).
''' </summary>
Public Class FdvwDocAllStatus
    Inherits FdView

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal Table As FdDataset.vwDocAllStatusDataTable)
        MyBase.New(Table)
    End Sub

    Public Sub New(ByVal dataBase As FdDatabase, ByVal Table As FdDataset.vwDocAllStatusDataTable)
        MyBase.New(dataBase, Table)
    End Sub

    Public Overridable Shadows Property Table() As FdDataset.vwDocAllStatusDataTable
        Get
            Return CType(MyBase.Table, FdDataset.vwDocAllStatusDataTable)
        End Get
        Set(ByVal value As FdDataset.vwDocAllStatusDataTable)
            MyBase.Table = value
        End Set
    End Property

    Public Shadows ReadOnly Property Row() As FdDataset.vwDocAllStatusRow
        Get
            ' A Nothing base row stays Nothing through the cast and a row of a different type
            ' throws InvalidCastException, so callers must check for Nothing before reading typed
            ' columns.
            Return CType(MyBase.Row, FdDataset.vwDocAllStatusRow)
        End Get
    End Property

End Class
