' Exposes the vwSerieDettaglio view through FdView with typed Table and Row obtained by casting
' what the base class holds.
Imports Vellelio.Data

''' <summary>
''' Typed FdView over FdDataset.vwSerieDettaglioDataTable (view vwSerieDettaglio of the commerce database).
''' </summary>
Public Class FdvwSerieDettaglio
    Inherits FdView

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal Table As FdDataset.vwSerieDettaglioDataTable)
        MyBase.New(Table)
    End Sub

    Public Sub New(ByVal dataBase As FdDatabase, ByVal Table As FdDataset.vwSerieDettaglioDataTable)
        MyBase.New(dataBase, Table)
    End Sub

    Public Overridable Shadows Property Table() As FdDataset.vwSerieDettaglioDataTable
        Get
            ' A Nothing base table returns Nothing, while a table of another type, possibly stored
            ' through an FdView reference, throws InvalidCastException.
            Return CType(MyBase.Table, FdDataset.vwSerieDettaglioDataTable)
        End Get
        Set(ByVal value As FdDataset.vwSerieDettaglioDataTable)
            MyBase.Table = value
        End Set
    End Property

    Public Shadows ReadOnly Property Row() As FdDataset.vwSerieDettaglioRow
        Get
            Return CType(MyBase.Row, FdDataset.vwSerieDettaglioRow)
        End Get
    End Property

End Class
