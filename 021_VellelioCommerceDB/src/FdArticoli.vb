' Exposes the Articoli table through FdTable with typed Table and Row accessors that cast the base
' values to ArticoliDataTable and ArticoliRow, so callers need no casts of their own.
Imports Vellelio.Data

''' <summary>
''' Typed FdTable over FdDataset.ArticoliDataTable (table Articoli of the commerce database).
''' </summary>
Public Class FdArticoli
    Inherits FdTable

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal Table As FdDataset.ArticoliDataTable)
        MyBase.New(Table)
    End Sub

    Public Sub New(ByVal dataBase As FdDatabase, ByVal Table As FdDataset.ArticoliDataTable)
        MyBase.New(dataBase, Table)
    End Sub

    Public Overridable Shadows Property Table() As FdDataset.ArticoliDataTable
        Get
            ' A Nothing base table comes back as Nothing, but a base table of any other type makes
            ' CType throw InvalidCastException.
            Return CType(MyBase.Table, FdDataset.ArticoliDataTable)
        End Get
        Set(ByVal value As FdDataset.ArticoliDataTable)
            MyBase.Table = value
        End Set
    End Property

    Public Shadows ReadOnly Property Row() As FdDataset.ArticoliRow
        Get
            Return CType(MyBase.Row, FdDataset.ArticoliRow)
        End Get
    End Property

End Class
