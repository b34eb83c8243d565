' Wraps the vwFornitoriContattiDettaglio view in an FdView whose Table and Row are recast to the
' view's typed data table and row classes.
Imports Vellelio.Data

''' <summary>
''' Typed FdView over FdDataset.vwFornitoriContattiDettaglioDataTable (view vwFornitoriContattiDettaglio of the commerce database).
''' </summary>
Public Class FdvwFornitoriContattiDettaglio
    Inherits FdView

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal Table As FdDataset.vwFornitoriContattiDettaglioDataTable)
        MyBase.New(Table)
    End Sub

    Public Sub New(ByVal dataBase As FdDatabase, ByVal Table As FdDataset.vwFornitoriContattiDettaglioDataTable)
        MyBase.New(dataBase, Table)
    End Sub

    Public Overridable Shadows Property Table() As FdDataset.vwFornitoriContattiDettaglioDataTable
        Get
            ' The cast assumes the base table was stored as this type; a Nothing table comes back
            ' as Nothing, any other type throws InvalidCastException.
            Return CType(MyBase.Table, FdDataset.vwFornitoriContattiDettaglioDataTable)
        End Get
        Set(ByVal value As FdDataset.vwFornitoriContattiDettaglioDataTable)
            MyBase.Table = value
        End Set
    End Property

    Public Shadows ReadOnly Property Row() As FdDataset.vwFornitoriContattiDettaglioRow
        Get
            ' Shadowing means this typed row is only returned through references declared as
            ' FdvwFornitoriContattiDettaglio.
            Return CType(MyBase.Row, FdDataset.vwFornitoriContattiDettaglioRow)
        End Get
    End Property

End Class
