' Typed FdView over the vwArticoliDettaglioTipoRecord view: the three constructors forward to
' FdView and the shadowed Table and Row cast base values to the view's dataset classes.
Imports Vellelio.Data

''' <summary>
''' Typed FdView over FdDataset.vwArticoliDettaglioTipoRecordDataTable (view vwArticoliDettaglioTipoRecord of the commerce database).
''' </summary>
Public Class FdvwArticoliDettaglioTipoRecord
    Inherits FdView

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal Table As FdDataset.vwArticoliDettaglioTipoRecordDataTable)
        MyBase.New(Table)
    End Sub

    Public Sub New(ByVal dataBase As FdDatabase, ByVal Table As FdDataset.vwArticoliDettaglioTipoRecordDataTable)
        MyBase.New(dataBase, Table)
    End Sub

    Public Overridable Shadows Property Table() As FdDataset.vwArticoliDettaglioTipoRecordDataTable
        Get
            Return CType(MyBase.Table, FdDataset.vwArticoliDettaglioTipoRecordDataTable)
        End Get
        Set(ByVal value As FdDataset.vwArticoliDettaglioTipoRecordDataTable)
            ' Setting through this property is type-checked at compile time, but the shadowed base
            ' setter, reached through an FdView reference, bypasses that check.
            MyBase.Table = value
        End Set
    End Property

    Public Shadows ReadOnly Property Row() As FdDataset.vwArticoliDettaglioTipoRecordRow
        Get
            Return CType(MyBase.Row, FdDataset.vwArticoliDettaglioTipoRecordRow)
        End Get
    End Property

End Class
