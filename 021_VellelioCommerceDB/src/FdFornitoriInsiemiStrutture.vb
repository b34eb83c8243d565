' Wraps the FornitoriInsiemiStrutture table in an FdTable and recasts the inherited Table and Row
' to the matching typed dataset classes, so callers read typed columns directly.
Imports Vellelio.Data

''' <summary>
''' Typed FdTable over FdDataset.FornitoriInsiemiStruttureDataTable (table FornitoriInsiemiStrutture of the commerce database).
''' </summary>
Public Class FdFornitoriInsiemiStrutture
    Inherits FdTable

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal Table As FdDataset.FornitoriInsiemiStruttureDataTable)
        MyBase.New(Table)
    End Sub

    Public Sub New(ByVal dataBase As FdDatabase, ByVal Table As FdDataset.FornitoriInsiemiStruttureDataTable)
        MyBase.New(dataBase, Table)
    End Sub

    Public Overridable Shadows Property Table() As FdDataset.FornitoriInsiemiStruttureDataTable
        Get
            Return CType(MyBase.Table, FdDataset.FornitoriInsiemiStruttureDataTable)
        End Get
        Set(ByVal value As FdDataset.FornitoriInsiemiStruttureDataTable)
            MyBase.Table = value
        End Set
    End Property

    Public Shadows ReadOnly Property Row() As FdDataset.FornitoriInsiemiStruttureRow
        Get
            ' If the base Row is Nothing this returns Nothing; a row of another type throws
            ' InvalidCastException rather than being converted.
            Return CType(MyBase.Row, FdDataset.FornitoriInsiemiStruttureRow)
        End Get
    End Property

End Class
