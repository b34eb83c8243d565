Imports Vellelio.Data

''' <summary>
''' Typed FdView over FdDataset.vwClientiEContattiDataTable (view vwClientiEContatti of the commerce database).
''' </summary>
Public Class FdvwClientiEContatti
    Inherits FdView

    ''' <summary>
    ''' Passes no table to FdView, so Table, both column properties and Row depend on one being set
    ''' later.
    ''' </summary>
    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal Table As FdDataset.vwClientiEContattiDataTable)
        MyBase.New(Table)
    End Sub

    Public Sub New(ByVal dataBase As FdDatabase, ByVal Table As FdDataset.vwClientiEContattiDataTable)
        MyBase.New(dataBase, Table)
    End Sub

    Public Overridable Shadows Property Table() As FdDataset.vwClientiEContattiDataTable
        Get
            ' An empty base gives Nothing. A base table of another type throws
            ' InvalidCastException.
            Return CType(MyBase.Table, FdDataset.vwClientiEContattiDataTable)
        End Get
        Set(ByVal value As FdDataset.vwClientiEContattiDataTable)
            MyBase.Table = value
        End Set
    End Property

    ''' <summary>
    ''' Reads through Table, so with no table in the base it throws NullReferenceException instead
    ''' of returning Nothing.
    ''' </summary>
    Public ReadOnly Property ContoColumn() As DataColumn
        Get
            Return Table.ContoColumn
        End Get
    End Property

    ''' <summary>
    ''' Conto and Contatto are also the column names that FdvwClientiSchema returns.
    ''' </summary>
    Public ReadOnly Property ContattoColumn() As DataColumn
        Get
            Return Table.ContattoColumn
        End Get
    End Property

    ''' <summary>
    ''' Nothing when no row is current in the base.
    ''' </summary>
    Public Shadows ReadOnly Property Row() As FdDataset.vwClientiEContattiRow
        Get
            ' A missing current row comes back as Nothing. A row of another type throws
            ' InvalidCastException.
            Return CType(MyBase.Row, FdDataset.vwClientiEContattiRow)
        End Get
    End Property

End Class
