' Wraps the vwArticoliDettaglio view in an FdView whose Table and Row are recast to
' vwArticoliDettaglioDataTable and vwArticoliDettaglioRow.
Imports Vellelio.Data

''' <summary>
''' Typed FdView over FdDataset.vwArticoliDettaglioDataTable (view vwArticoliDettaglio of the commerce database).
''' </summary>
Public Class FdvwArticoliDettaglio
    Inherits FdView

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal Table As FdDataset.vwArticoliDettaglioDataTable)
        MyBase.New(Table)
    End Sub

    Public Sub New(ByVal dataBase As FdDatabase, ByVal Table As FdDataset.vwArticoliDettaglioDataTable)
        MyBase.New(dataBase, Table)
    End Sub

    Public Overridable Shadows Property Table() As FdDataset.vwArticoliDettaglioDataTable
        Get
            ' A Nothing base table yields Nothing here, so callers reading typed columns should
            ' check before dereferencing; a table of another type throws InvalidCastException.
            Return CType(MyBase.Table, FdDataset.vwArticoliDettaglioDataTable)
        End Get
        Set(ByVal value As FdDataset.vwArticoliDettaglioDataTable)
            MyBase.Table = value
        End Set
    End Property

    Public Shadows ReadOnly Property Row() As FdDataset.vwArticoliDettaglioRow
        Get
            Return CType(MyBase.Row, FdDataset.vwArticoliDettaglioRow)
        End Get
    End Property

End Class
