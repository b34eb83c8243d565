' Exposes view vwUISceltaArticoliPannelli through FdView with typed access: the constructors
' forward their arguments to the base class, and Table and Row cast the base's untyped values to
' the FdDataset classes of this view.
Imports Vellelio.Data

''' <summary>
''' Typed FdView over FdDataset.vwUISceltaArticoliPannelliDataTable (view vwUISceltaArticoliPannelli of the commerce database).
''' </summary>
Public Class FdvwUISceltaArticoliPannelli
    Inherits FdView

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal Table As FdDataset.vwUISceltaArticoliPannelliDataTable)
        MyBase.New(Table)
    End Sub

    Public Sub New(ByVal dataBase As FdDatabase, ByVal Table As FdDataset.vwUISceltaArticoliPannelliDataTable)
        MyBase.New(dataBase, Table)
    End Sub

    Public Overridable Shadows Property Table() As FdDataset.vwUISceltaArticoliPannelliDataTable
        Get
            Return CType(MyBase.Table, FdDataset.vwUISceltaArticoliPannelliDataTable)
        End Get
        Set(ByVal value As FdDataset.vwUISceltaArticoliPannelliDataTable)
            MyBase.Table = value
        End Set
    End Property

    ''' <summary>
    ''' Row is whatever FdView currently holds as its row; this property only casts it, so a row of
    ''' another type fails with InvalidCastException.
    ''' </summary>
    Public Shadows ReadOnly Property Row() As FdDataset.vwUISceltaArticoliPannelliRow
        Get
            Return CType(MyBase.Row, FdDataset.vwUISceltaArticoliPannelliRow)
        End Get
    End Property

End Class
