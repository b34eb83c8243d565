Imports Vellelio.Data

''' <summary>
''' Typed FdView over FdDataset.vwFornitoriDettaglioTipoRecordDataTable (view vwFornitoriDettaglioTipoRecord of the commerce database).
''' </summary>
Public Class FdvwFornitoriDettaglioTipoRecord
    Inherits FdView

    ''' <summary>
    ''' Forwards to FdView without a table, so Table and Row return Nothing until one is present.
    ''' </summary>
    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal Table As FdDataset.vwFornitoriDettaglioTipoRecordDataTable)
        MyBase.New(Table)
    End Sub

    ''' <summary>
    ''' Passes both the FdDatabase and the typed table to FdView unchanged.
    ''' </summary>
    Public Sub New(ByVal dataBase As FdDatabase, ByVal Table As FdDataset.vwFornitoriDettaglioTipoRecordDataTable)
        MyBase.New(dataBase, Table)
    End Sub

    Public Overridable Shadows Property Table() As FdDataset.vwFornitoriDettaglioTipoRecordDataTable
        Get
            ' The cast turns an empty base into Nothing. It throws InvalidCastException for any
            ' other DataTable type.
            Return CType(MyBase.Table, FdDataset.vwFornitoriDettaglioTipoRecordDataTable)
        End Get
        Set(ByVal value As FdDataset.vwFornitoriDettaglioTipoRecordDataTable)
            ' The typed parameter keeps what the base holds castable by the getter.
            MyBase.Table = value
        End Set
    End Property

    ''' <summary>
    ''' Nothing when no row is current in the base.
    ''' </summary>
    Public Shadows ReadOnly Property Row() As FdDataset.vwFornitoriDettaglioTipoRecordRow
        Get
            ' Gives Nothing when no row is current, and throws InvalidCastException for a row of
            ' another type.
            Return CType(MyBase.Row, FdDataset.vwFornitoriDettaglioTipoRecordRow)
        End Get
    End Property

End Class
