' Gives callers the table and current row of view vwUISceltaArticoliClassi as their typed
' FdDataset classes; the constructors pass their arguments straight to FdView, and the typed
' members cast what the base holds.
Imports Vellelio.Data

''' <summary>
''' Typed FdView over FdDataset.vwUISceltaArticoliClassiDataTable (view vwUISceltaArticoliClassi of the commerce database).
''' </summary>
Public Class FdvwUISceltaArticoliClassi
    Inherits FdView

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal Table As FdDataset.vwUISceltaArticoliClassiDataTable)
        MyBase.New(Table)
    End Sub

    Public Sub New(ByVal dataBase As FdDatabase, ByVal Table As FdDataset.vwUISceltaArticoliClassiDataTable)
        MyBase.New(dataBase, Table)
    End Sub

    ''' <summary>
    ''' Shadows hides rather than overrides, so code holding this object as an FdView still gets the
    ''' untyped base Table.
    ''' </summary>
    Public Overridable Shadows Property Table() As FdDataset.vwUISceltaArticoliClassiDataTable
        Get
            ' CType throws InvalidCastException if the base holds another table type.
            Return CType(MyBase.Table, FdDataset.vwUISceltaArticoliClassiDataTable)
        End Get
        Set(ByVal value As FdDataset.vwUISceltaArticoliClassiDataTable)
            MyBase.Table = value
        End Set
    End Property

    Public Shadows ReadOnly Property Row() As FdDataset.vwUISceltaArticoliClassiRow
        Get
            Return CType(MyBase.Row, FdDataset.vwUISceltaArticoliClassiRow)
        End Get
    End Property

End Class
