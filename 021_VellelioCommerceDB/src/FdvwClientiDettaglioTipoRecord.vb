' Exposes the vwClientiDettaglioTipoRecord view through FdView, with the shadowed Table and Row
' casting base values to vwClientiDettaglioTipoRecordDataTable and
' vwClientiDettaglioTipoRecordRow.
Imports Vellelio.Data

''' <summary>
''' Typed FdView over FdDataset.vwClientiDettaglioTipoRecordDataTable (view vwClientiDettaglioTipoRecord of the commerce database).
''' </summary>
Public Class FdvwClientiDettaglioTipoRecord
    Inherits FdView

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal Table As FdDataset.vwClientiDettaglioTipoRecordDataTable)
        MyBase.New(Table)
    End Sub

    Public Sub New(ByVal dataBase As FdDatabase, ByVal Table As FdDataset.vwClientiDettaglioTipoRecordDataTable)
        MyBase.New(dataBase, Table)
    End Sub

    Public Overridable Shadows Property Table() As FdDataset.vwClientiDettaglioTipoRecordDataTable
        Get
            ' Any table stored through a base reference that is not a
            ' vwClientiDettaglioTipoRecordDataTable makes this getter throw InvalidCastException;
            ' a Nothing table returns Nothing.
            Return CType(MyBase.Table, FdDataset.vwClientiDettaglioTipoRecordDataTable)
        End Get
        Set(ByVal value As FdDataset.vwClientiDettaglioTipoRecordDataTable)
            MyBase.Table = value
        End Set
    End Property

    Public Shadows ReadOnly Property Row() As FdDataset.vwClientiDettaglioTipoRecordRow
        Get
            ' The same cast rule holds for the current row: Nothing passes through, a row of
            ' another type throws.
            Return CType(MyBase.Row, FdDataset.vwClientiDettaglioTipoRecordRow)
        End Get
    End Property

End Class
