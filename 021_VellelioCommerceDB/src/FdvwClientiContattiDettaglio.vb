' Typed FdView over the vwClientiContattiDettaglio view whose Table and Row properties recast what
' the base class stores to the view's typed dataset classes.
Imports Vellelio.Data

''' <summary>
''' Typed FdView over FdDataset.vwClientiContattiDettaglioDataTable (view vwClientiContattiDettaglio of the commerce database).
''' </summary>
Public Class FdvwClientiContattiDettaglio
    Inherits FdView

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal Table As FdDataset.vwClientiContattiDettaglioDataTable)
        MyBase.New(Table)
    End Sub

    ''' <summary>
    ''' Passes the database and typed table straight to the FdView constructor; the parameter type
    ''' means only a vwClientiContattiDettaglioDataTable can be bound through this overload.
    ''' </summary>
    Public Sub New(ByVal dataBase As FdDatabase, ByVal Table As FdDataset.vwClientiContattiDettaglioDataTable)
        MyBase.New(dataBase, Table)
    End Sub

    Public Overridable Shadows Property Table() As FdDataset.vwClientiContattiDettaglioDataTable
        Get
            Return CType(MyBase.Table, FdDataset.vwClientiContattiDettaglioDataTable)
        End Get
        Set(ByVal value As FdDataset.vwClientiContattiDettaglioDataTable)
            MyBase.Table = value
        End Set
    End Property

    Public Shadows ReadOnly Property Row() As FdDataset.vwClientiContattiDettaglioRow
        Get
            Return CType(MyBase.Row, FdDataset.vwClientiContattiDettaglioRow)
        End Get
    End Property

End Class
