Imports Vellelio.Data

''' <summary>
''' Typed FdTable over FdDataset.ClientiDettaglioDataTable (table ClientiDettaglio of the commerce database).
''' </summary>
Public Class FdClientiDettaglio
    Inherits FdTable

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal Table As FdDataset.ClientiDettaglioDataTable)
        MyBase.New(Table)
    End Sub

    Public Sub New(ByVal dataBase As FdDatabase, ByVal Table As FdDataset.ClientiDettaglioDataTable)
        MyBase.New(dataBase, Table)
    End Sub

    Public Overridable Shadows Property Table() As FdDataset.ClientiDettaglioDataTable
        Get
            Return CType(MyBase.Table, FdDataset.ClientiDettaglioDataTable)
        End Get
        Set(ByVal value As FdDataset.ClientiDettaglioDataTable)
            MyBase.Table = value
        End Set
    End Property

    ''' <summary>
    ''' Nothing when no row is current in the base.
    ''' </summary>
    Public Shadows ReadOnly Property Row() As FdDataset.ClientiDettaglioRow
        Get
            Return CType(MyBase.Row, FdDataset.ClientiDettaglioRow)
        End Get
    End Property

    ''' <summary>
    ''' Passes both arguments to the base NewRow and casts the result to the typed row.
    ''' </summary>
    Public Shadows Function NewRow(Optional ByVal fillData As Boolean = False, Optional ByVal onlyNOTNULLColumns As Boolean = True) As FdDataset.ClientiDettaglioRow
        Return CType(MyBase.NewRow(fillData, onlyNOTNULLColumns), FdDataset.ClientiDettaglioRow)
    End Function

End Class
