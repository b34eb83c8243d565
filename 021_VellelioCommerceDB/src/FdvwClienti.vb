' Wraps the vwClienti view in FdView and narrows the inherited Table and Row to vwClientiDataTable
' and vwClientiRow by casting.
Imports Vellelio.Data

''' <summary>
''' Typed FdView over FdDataset.vwClientiDataTable (view vwClienti of the commerce database).
''' </summary>
Public Class FdvwClienti
    Inherits FdView

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal Table As FdDataset.vwClientiDataTable)
        MyBase.New(Table)
    End Sub

    Public Sub New(ByVal dataBase As FdDatabase, ByVal Table As FdDataset.vwClientiDataTable)
        MyBase.New(dataBase, Table)
    End Sub

    Public Overridable Shadows Property Table() As FdDataset.vwClientiDataTable
        Get
            ' Shadows binds by declared type, so an FdView-typed reference to this object returns
            ' the untyped base table and skips this cast.
            Return CType(MyBase.Table, FdDataset.vwClientiDataTable)
        End Get
        Set(ByVal value As FdDataset.vwClientiDataTable)
            MyBase.Table = value
        End Set
    End Property

    Public Shadows ReadOnly Property Row() As FdDataset.vwClientiRow
        Get
            Return CType(MyBase.Row, FdDataset.vwClientiRow)
        End Get
    End Property

End Class
