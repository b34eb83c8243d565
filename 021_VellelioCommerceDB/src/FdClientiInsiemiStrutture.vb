' Gives FdTable access to the ClientiInsiemiStrutture table, narrowing the inherited Table and Row
' properties to their typed dataset classes by casting.
Imports Vellelio.Data

''' <summary>
''' Typed FdTable over FdDataset.ClientiInsiemiStruttureDataTable (table ClientiInsiemiStrutture of the commerce database).
''' </summary>
Public Class FdClientiInsiemiStrutture
    Inherits FdTable

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal Table As FdDataset.ClientiInsiemiStruttureDataTable)
        MyBase.New(Table)
    End Sub

    Public Sub New(ByVal dataBase As FdDatabase, ByVal Table As FdDataset.ClientiInsiemiStruttureDataTable)
        MyBase.New(dataBase, Table)
    End Sub

    Public Overridable Shadows Property Table() As FdDataset.ClientiInsiemiStruttureDataTable
        Get
            Return CType(MyBase.Table, FdDataset.ClientiInsiemiStruttureDataTable)
        End Get
        Set(ByVal value As FdDataset.ClientiInsiemiStruttureDataTable)
            ' The typed parameter limits what this setter accepts, but because the property
            ' shadows rather than overrides, assignments made through an FdTable reference reach
            ' the base property without that restriction.
            MyBase.Table = value
        End Set
    End Property

    Public Shadows ReadOnly Property Row() As FdDataset.ClientiInsiemiStruttureRow
        Get
            Return CType(MyBase.Row, FdDataset.ClientiInsiemiStruttureRow)
        End Get
    End Property

End Class
