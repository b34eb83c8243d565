' Adapts FdTable to the UISceltaArticoliClassi table so that the current table and row come back
' as typed dataset classes instead of their base types.
Imports Vellelio.Data

''' <summary>
''' Typed FdTable over FdDataset.UISceltaArticoliClassiDataTable (table UISceltaArticoliClassi of the commerce database).
''' </summary>
Public Class FdUISceltaArticoliClassi
    Inherits FdTable

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal Table As FdDataset.UISceltaArticoliClassiDataTable)
        MyBase.New(Table)
    End Sub

    Public Sub New(ByVal dataBase As FdDatabase, ByVal Table As FdDataset.UISceltaArticoliClassiDataTable)
        ' Passes both arguments to the FdTable constructor unchanged; the typed parameter lets
        ' only a UISceltaArticoliClassiDataTable be bound through this overload.
        MyBase.New(dataBase, Table)
    End Sub

    Public Overridable Shadows Property Table() As FdDataset.UISceltaArticoliClassiDataTable
        Get
            Return CType(MyBase.Table, FdDataset.UISceltaArticoliClassiDataTable)
        End Get
        Set(ByVal value As FdDataset.UISceltaArticoliClassiDataTable)
            MyBase.Table = value
        End Set
    End Property

    Public Shadows ReadOnly Property Row() As FdDataset.UISceltaArticoliClassiRow
        Get
            Return CType(MyBase.Row, FdDataset.UISceltaArticoliClassiRow)
        End Get
    End Property

End Class
