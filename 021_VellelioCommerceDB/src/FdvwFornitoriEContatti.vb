' Typed FdView over the vwFornitoriEContatti view, narrowing the inherited Table and Row to
' vwFornitoriEContattiDataTable and vwFornitoriEContattiRow by casting, so callers get typed
' columns without casting themselves.
Imports Vellelio.Data

''' <summary>
''' Typed FdView over FdDataset.vwFornitoriEContattiDataTable (view vwFornitoriEContatti of the commerce database).
''' </summary>
Public Class FdvwFornitoriEContatti
    Inherits FdView

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal Table As FdDataset.vwFornitoriEContattiDataTable)
        MyBase.New(Table)
    End Sub

    Public Sub New(ByVal dataBase As FdDatabase, ByVal Table As FdDataset.vwFornitoriEContattiDataTable)
        MyBase.New(dataBase, Table)
    End Sub

    Public Overridable Shadows Property Table() As FdDataset.vwFornitoriEContattiDataTable
        Get
            Return CType(MyBase.Table, FdDataset.vwFornitoriEContattiDataTable)
        End Get
        Set(ByVal value As FdDataset.vwFornitoriEContattiDataTable)
            ' The typed parameter is the only check on assignment; the value is stored in the base
            ' property, which the getter then casts back.
            MyBase.Table = value
        End Set
    End Property

    Public Shadows ReadOnly Property Row() As FdDataset.vwFornitoriEContattiRow
        Get
            Return CType(MyBase.Row, FdDataset.vwFornitoriEContattiRow)
        End Get
    End Property

End Class
