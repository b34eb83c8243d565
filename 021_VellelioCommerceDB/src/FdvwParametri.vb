' Wraps the vwParametri view in FdView and recasts the inherited Table and Row to
' vwParametriDataTable and vwParametriRow, leaving all other behaviour to the base class.
Imports Vellelio.Data

''' <summary>
''' Typed FdView over FdDataset.vwParametriDataTable (view vwParametri of the commerce database).
''' </summary>
Public Class FdvwParametri
    Inherits FdView

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal Table As FdDataset.vwParametriDataTable)
        MyBase.New(Table)
    End Sub

    Public Sub New(ByVal dataBase As FdDatabase, ByVal Table As FdDataset.vwParametriDataTable)
        MyBase.New(dataBase, Table)
    End Sub

    Public Overridable Shadows Property Table() As FdDataset.vwParametriDataTable
        Get
            Return CType(MyBase.Table, FdDataset.vwParametriDataTable)
        End Get
        Set(ByVal value As FdDataset.vwParametriDataTable)
            MyBase.Table = value
        End Set
    End Property

    Public Shadows ReadOnly Property Row() As FdDataset.vwParametriRow
        Get
            ' Only references typed as FdvwParametri reach this cast; through an FdView reference
            ' the shadowed base Row is returned untyped.
            Return CType(MyBase.Row, FdDataset.vwParametriRow)
        End Get
    End Property

End Class
