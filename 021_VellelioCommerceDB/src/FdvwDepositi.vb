Imports Vellelio.Data

''' <summary>
''' Typed FdView over FdDataset.vwDepositiDataTable (view vwDepositi of the commerce database).
''' </summary>
Public Class FdvwDepositi
    Inherits FdView

    ''' <summary>
    ''' Forwards with no table, so the three column properties throw until the base has one.
    ''' </summary>
    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal Table As FdDataset.vwDepositiDataTable)
        MyBase.New(Table)
    End Sub

    ''' <summary>
    ''' Passes the FdDatabase and the typed table to FdView unchanged.
    ''' </summary>
    Public Sub New(ByVal dataBase As FdDatabase, ByVal Table As FdDataset.vwDepositiDataTable)
        MyBase.New(dataBase, Table)
    End Sub

    Public Overridable Shadows Property Table() As FdDataset.vwDepositiDataTable
        Get
            ' Nothing casts to Nothing. A base table of another type throws InvalidCastException.
            Return CType(MyBase.Table, FdDataset.vwDepositiDataTable)
        End Get
        Set(ByVal value As FdDataset.vwDepositiDataTable)
            MyBase.Table = value
        End Set
    End Property

    ''' <summary>
    ''' Each column property reads through the typed Table getter, so none of them works on an empty
    ''' base.
    ''' </summary>
    Public ReadOnly Property DepositoColumn() As DataColumn
        Get
            Return Table.DepositoColumn
        End Get
    End Property

    ''' <summary>
    ''' Returns the PseudonimoColumn object of the typed table that the base holds at the time of
    ''' the call.
    ''' </summary>
    Public ReadOnly Property PseudonimoColumn() As DataColumn
        Get
            Return Table.PseudonimoColumn
        End Get
    End Property

    ''' <summary>
    ''' Sequenza gives the third typed column handle, read the same way.
    ''' </summary>
    Public ReadOnly Property SequenzaColumn() As DataColumn
        Get
            Return Table.SequenzaColumn
        End Get
    End Property

    ''' <summary>
    ''' Nothing when no row is current in the base.
    ''' </summary>
    Public Shadows ReadOnly Property Row() As FdDataset.vwDepositiRow
        Get
            ' Returns Nothing when the base has no current row.
            Return CType(MyBase.Row, FdDataset.vwDepositiRow)
        End Get
    End Property

End Class
