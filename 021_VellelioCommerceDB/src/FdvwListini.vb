' Typed FdView over the vwListini view that also offers one helper reading the Descrizione column
' through the base GetInString.
Imports Vellelio.Data

''' <summary>
''' Typed FdView over FdDataset.vwListiniDataTable (view vwListini of the commerce database).
''' </summary>
Public Class FdvwListini
    Inherits FdView

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal Table As FdDataset.vwListiniDataTable)
        MyBase.New(Table)
    End Sub

    Public Sub New(ByVal dataBase As FdDatabase, ByVal Table As FdDataset.vwListiniDataTable)
        MyBase.New(dataBase, Table)
    End Sub

    Public Overridable Shadows Property Table() As FdDataset.vwListiniDataTable
        Get
            Return CType(MyBase.Table, FdDataset.vwListiniDataTable)
        End Get
        Set(ByVal value As FdDataset.vwListiniDataTable)
            MyBase.Table = value
        End Set
    End Property

    Public Shadows ReadOnly Property Row() As FdDataset.vwListiniRow
        Get
            Return CType(MyBase.Row, FdDataset.vwListiniRow)
        End Get
    End Property

    Public Function GetDescrizioneInString() As String
        ' Table here is the shadowed typed property, so DescrizioneColumn comes from
        ' vwListiniDataTable; if the base table is Nothing, Table returns Nothing and this line
        ' throws NullReferenceException.
        Return Me.GetInString(Table.DescrizioneColumn)
    End Function

End Class
