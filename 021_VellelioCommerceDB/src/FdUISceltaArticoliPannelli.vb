' Typed FdTable wrapper for UISceltaArticoliPannelli whose Table and Row properties cast what the
' base class holds to UISceltaArticoliPannelliDataTable and UISceltaArticoliPannelliRow.
Imports Vellelio.Data

''' <summary>
''' Typed FdTable over FdDataset.UISceltaArticoliPannelliDataTable (table UISceltaArticoliPannelli of the commerce database).
''' </summary>
Public Class FdUISceltaArticoliPannelli
    Inherits FdTable

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal Table As FdDataset.UISceltaArticoliPannelliDataTable)
        MyBase.New(Table)
    End Sub

    Public Sub New(ByVal dataBase As FdDatabase, ByVal Table As FdDataset.UISceltaArticoliPannelliDataTable)
        MyBase.New(dataBase, Table)
    End Sub

    Public Overridable Shadows Property Table() As FdDataset.UISceltaArticoliPannelliDataTable
        Get
            ' The getter assumes the base table is of this type; one of a different type, assigned
            ' through an FdTable reference, makes this CType throw InvalidCastException.
            Return CType(MyBase.Table, FdDataset.UISceltaArticoliPannelliDataTable)
        End Get
        Set(ByVal value As FdDataset.UISceltaArticoliPannelliDataTable)
            MyBase.Table = value
        End Set
    End Property

    Public Shadows ReadOnly Property Row() As FdDataset.UISceltaArticoliPannelliRow
        Get
            Return CType(MyBase.Row, FdDataset.UISceltaArticoliPannelliRow)
        End Get
    End Property

End Class
