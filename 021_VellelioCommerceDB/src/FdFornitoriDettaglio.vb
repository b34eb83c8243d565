Imports Vellelio.Data

''' <summary>
''' Typed FdTable over FdDataset.FornitoriDettaglioDataTable (table FornitoriDettaglio of the commerce database).
''' </summary>
Public Class FdFornitoriDettaglio
    Inherits FdTable

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal Table As FdDataset.FornitoriDettaglioDataTable)
        MyBase.New(Table)
    End Sub

    Public Sub New(ByVal dataBase As FdDatabase, ByVal Table As FdDataset.FornitoriDettaglioDataTable)
        MyBase.New(dataBase, Table)
    End Sub

    Public Overridable Shadows Property Table() As FdDataset.FornitoriDettaglioDataTable
        Get
            Return CType(MyBase.Table, FdDataset.FornitoriDettaglioDataTable)
        End Get
        Set(ByVal value As FdDataset.FornitoriDettaglioDataTable)
            MyBase.Table = value
        End Set
    End Property

    ''' <summary>
    ''' Nothing when no row is current in the base.
    ''' </summary>
    Public Shadows ReadOnly Property Row() As FdDataset.FornitoriDettaglioRow
        Get
            Return CType(MyBase.Row, FdDataset.FornitoriDettaglioRow)
        End Get
    End Property

    ''' <summary>
    ''' Passes both arguments to the base NewRow and casts the result to the typed row.
    ''' </summary>
    Public Shadows Function NewRow(Optional ByVal fillData As Boolean = False, Optional ByVal onlyNOTNULLColumns As Boolean = True) As FdDataset.FornitoriDettaglioRow
        Return CType(MyBase.NewRow(fillData, onlyNOTNULLColumns), FdDataset.FornitoriDettaglioRow)
    End Function

End Class
