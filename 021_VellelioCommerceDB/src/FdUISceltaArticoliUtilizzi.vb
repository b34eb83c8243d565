' Binds UISceltaArticoliUtilizzi to FdTable and shadows Table and Row with versions that return
' its typed data table and row by casting the base values.
Imports Vellelio.Data

''' <summary>
''' Typed FdTable over FdDataset.UISceltaArticoliUtilizziDataTable (table UISceltaArticoliUtilizzi of the commerce database).
''' </summary>
Public Class FdUISceltaArticoliUtilizzi
    Inherits FdTable

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal Table As FdDataset.UISceltaArticoliUtilizziDataTable)
        MyBase.New(Table)
    End Sub

    Public Sub New(ByVal dataBase As FdDatabase, ByVal Table As FdDataset.UISceltaArticoliUtilizziDataTable)
        MyBase.New(dataBase, Table)
    End Sub

    Public Overridable Shadows Property Table() As FdDataset.UISceltaArticoliUtilizziDataTable
        Get
            Return CType(MyBase.Table, FdDataset.UISceltaArticoliUtilizziDataTable)
        End Get
        Set(ByVal value As FdDataset.UISceltaArticoliUtilizziDataTable)
            MyBase.Table = value
        End Set
    End Property

    ''' <summary>
    ''' Because Row shadows rather than overrides, only references typed as
    ''' FdUISceltaArticoliUtilizzi get the typed row; an FdTable reference returns the base row.
    ''' </summary>
    Public Shadows ReadOnly Property Row() As FdDataset.UISceltaArticoliUtilizziRow
        Get
            Return CType(MyBase.Row, FdDataset.UISceltaArticoliUtilizziRow)
        End Get
    End Property

End Class
