' Exposes Parametri through FdTable, adding only typed views of the inherited Table and Row via
' casts to ParametriDataTable and ParametriRow.
Imports Vellelio.Data

''' <summary>
''' Typed FdTable over FdDataset.ParametriDataTable (table Parametri of the commerce database).
''' </summary>
Public Class FdParametri
    Inherits FdTable

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal Table As FdDataset.ParametriDataTable)
        MyBase.New(Table)
    End Sub

    Public Sub New(ByVal dataBase As FdDatabase, ByVal Table As FdDataset.ParametriDataTable)
        MyBase.New(dataBase, Table)
    End Sub

    Public Overridable Shadows Property Table() As FdDataset.ParametriDataTable
        Get
            Return CType(MyBase.Table, FdDataset.ParametriDataTable)
        End Get
        Set(ByVal value As FdDataset.ParametriDataTable)
            MyBase.Table = value
        End Set
    End Property

    Public Shadows ReadOnly Property Row() As FdDataset.ParametriRow
        Get
            ' Nothing passes through the cast unchanged, so a missing base row surfaces here as
            ' Nothing, while a row of another type throws InvalidCastException.
            Return CType(MyBase.Row, FdDataset.ParametriRow)
        End Get
    End Property

End Class
