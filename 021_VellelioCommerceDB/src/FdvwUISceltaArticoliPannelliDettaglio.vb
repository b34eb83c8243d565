Imports Vellelio.Data

''' <summary>
''' Typed FdView over FdDataset.vwUISceltaArticoliPannelliDettaglioDataTable (view vwUISceltaArticoliPannelliDettaglio of the commerce database).
''' </summary>
Public Class FdvwUISceltaArticoliPannelliDettaglio
    Inherits FdView

    ''' <summary>
    ''' Leaves table and database to the FdView base, so Table is assigned afterwards.
    ''' </summary>
    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal Table As FdDataset.vwUISceltaArticoliPannelliDettaglioDataTable)
        MyBase.New(Table)
    End Sub

    Public Sub New(ByVal dataBase As FdDatabase, ByVal Table As FdDataset.vwUISceltaArticoliPannelliDettaglioDataTable)
        MyBase.New(dataBase, Table)
    End Sub

    ''' <summary>
    ''' Shadows the untyped base Table, so code using an FdView reference gets the base member. This
    ''' getter casts: it returns Nothing when no table is set and throws InvalidCastException if the
    ''' base holds a different table type.
    ''' </summary>
    Public Overridable Shadows Property Table() As FdDataset.vwUISceltaArticoliPannelliDettaglioDataTable
        Get
            Return CType(MyBase.Table, FdDataset.vwUISceltaArticoliPannelliDettaglioDataTable)
        End Get
        Set(ByVal value As FdDataset.vwUISceltaArticoliPannelliDettaglioDataTable)
            MyBase.Table = value
        End Set
    End Property

    ''' <summary>
    ''' Nothing when no row is current in the base.
    ''' </summary>
    Public Shadows ReadOnly Property Row() As FdDataset.vwUISceltaArticoliPannelliDettaglioRow
        Get
            ' CType passes Nothing through, so only a current row of another type raises
            ' InvalidCastException.
            Return CType(MyBase.Row, FdDataset.vwUISceltaArticoliPannelliDettaglioRow)
        End Get
    End Property

End Class
