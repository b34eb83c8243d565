' Adapts FdView to the vwContabilitaContiJoinMastri view so its current table and row come back as
' the view's typed dataset classes through casts.
Imports Vellelio.Data

''' <summary>
''' Typed FdView over FdDataset.vwContabilitaContiJoinMastriDataTable (view vwContabilitaContiJoinMastri of the commerce database).
''' </summary>
Public Class FdvwContabilitaContiJoinMastri
    Inherits FdView

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal Table As FdDataset.vwContabilitaContiJoinMastriDataTable)
        MyBase.New(Table)
    End Sub

    Public Sub New(ByVal dataBase As FdDatabase, ByVal Table As FdDataset.vwContabilitaContiJoinMastriDataTable)
        MyBase.New(dataBase, Table)
    End Sub

    Public Overridable Shadows Property Table() As FdDataset.vwContabilitaContiJoinMastriDataTable
        Get
            Return CType(MyBase.Table, FdDataset.vwContabilitaContiJoinMastriDataTable)
        End Get
        Set(ByVal value As FdDataset.vwContabilitaContiJoinMastriDataTable)
            ' Only a vwContabilitaContiJoinMastriDataTable compiles here, but since the property
            ' shadows rather than overrides, an FdView reference reaches the base setter and skips
            ' that restriction.
            MyBase.Table = value
        End Set
    End Property

    Public Shadows ReadOnly Property Row() As FdDataset.vwContabilitaContiJoinMastriRow
        Get
            Return CType(MyBase.Row, FdDataset.vwContabilitaContiJoinMastriRow)
        End Get
    End Property

End Class
