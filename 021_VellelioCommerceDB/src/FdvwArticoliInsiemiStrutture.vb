' Presents the vwArticoliInsiemiStrutture view as an FdView with typed Table and Row, obtained by
' casting the inherited properties to the view's dataset classes.
Imports Vellelio.Data

''' <summary>
''' Typed FdView over FdDataset.vwArticoliInsiemiStruttureDataTable (view vwArticoliInsiemiStrutture of the commerce database).
''' </summary>
Public Class FdvwArticoliInsiemiStrutture
    Inherits FdView

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal Table As FdDataset.vwArticoliInsiemiStruttureDataTable)
        MyBase.New(Table)
    End Sub

    Public Sub New(ByVal dataBase As FdDatabase, ByVal Table As FdDataset.vwArticoliInsiemiStruttureDataTable)
        MyBase.New(dataBase, Table)
    End Sub

    Public Overridable Shadows Property Table() As FdDataset.vwArticoliInsiemiStruttureDataTable
        Get
            Return CType(MyBase.Table, FdDataset.vwArticoliInsiemiStruttureDataTable)
        End Get
        Set(ByVal value As FdDataset.vwArticoliInsiemiStruttureDataTable)
            MyBase.Table = value
        End Set
    End Property

    Public Shadows ReadOnly Property Row() As FdDataset.vwArticoliInsiemiStruttureRow
        Get
            ' Casting keeps Nothing as Nothing, so a Nothing base row means Nothing here; a row of
            ' a different class throws InvalidCastException instead of converting.
            Return CType(MyBase.Row, FdDataset.vwArticoliInsiemiStruttureRow)
        End Get
    End Property

End Class
