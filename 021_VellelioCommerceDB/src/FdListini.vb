' Typed FdTable over Listini: constructors forward to FdTable, and Table and Row only recast base
' values to ListiniDataTable and ListiniRow.
Imports Vellelio.Data

''' <summary>
''' Typed FdTable over FdDataset.ListiniDataTable (table Listini of the commerce database).
''' </summary>
Public Class FdListini
    Inherits FdTable

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal Table As FdDataset.ListiniDataTable)
        MyBase.New(Table)
    End Sub

    Public Sub New(ByVal dataBase As FdDatabase, ByVal Table As FdDataset.ListiniDataTable)
        MyBase.New(dataBase, Table)
    End Sub

    Public Overridable Shadows Property Table() As FdDataset.ListiniDataTable
        Get
            ' Shadows binds by declared type, so code holding this object as FdTable bypasses this
            ' cast and sees the untyped base table.
            Return CType(MyBase.Table, FdDataset.ListiniDataTable)
        End Get
        Set(ByVal value As FdDataset.ListiniDataTable)
            MyBase.Table = value
        End Set
    End Property

    Public Shadows ReadOnly Property Row() As FdDataset.ListiniRow
        Get
            Return CType(MyBase.Row, FdDataset.ListiniRow)
        End Get
    End Property

End Class
