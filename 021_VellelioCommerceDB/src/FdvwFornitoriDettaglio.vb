' Presents the vwFornitoriDettaglio view as an FdView with typed Table and Row properties that
' cast the inherited values to vwFornitoriDettaglioDataTable and vwFornitoriDettaglioRow.
Imports Vellelio.Data

''' <summary>
''' Typed FdView over FdDataset.vwFornitoriDettaglioDataTable (view vwFornitoriDettaglio of the commerce database).
''' </summary>
Public Class FdvwFornitoriDettaglio
    Inherits FdView

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal Table As FdDataset.vwFornitoriDettaglioDataTable)
        MyBase.New(Table)
    End Sub

    Public Sub New(ByVal dataBase As FdDatabase, ByVal Table As FdDataset.vwFornitoriDettaglioDataTable)
        MyBase.New(dataBase, Table)
    End Sub

    Public Overridable Shadows Property Table() As FdDataset.vwFornitoriDettaglioDataTable
        Get
            Return CType(MyBase.Table, FdDataset.vwFornitoriDettaglioDataTable)
        End Get
        Set(ByVal value As FdDataset.vwFornitoriDettaglioDataTable)
            MyBase.Table = value
        End Set
    End Property

    Public Shadows ReadOnly Property Row() As FdDataset.vwFornitoriDettaglioRow
        Get
            ' Shadows binds by declared type, so code holding this object as FdView gets the base
            ' Row without this cast; here a Nothing row stays Nothing.
            Return CType(MyBase.Row, FdDataset.vwFornitoriDettaglioRow)
        End Get
    End Property

End Class
