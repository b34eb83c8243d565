Imports Vellelio.Data

''' <summary>
''' Typed FdTable over FdDataset.ClientiDettaglioTipoRecordDataTable (table ClientiDettaglioTipoRecord of the commerce database).
''' </summary>
Public Class FdClientiDettaglioTipoRecord
    Inherits FdTable

    ''' <summary>
    ''' The constructors add no logic and forward to FdTable; the typed overloads only narrow the
    ''' accepted table to ClientiDettaglioTipoRecordDataTable.
    ''' </summary>
    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal Table As FdDataset.ClientiDettaglioTipoRecordDataTable)
        MyBase.New(Table)
    End Sub

    Public Sub New(ByVal dataBase As FdDatabase, ByVal Table As FdDataset.ClientiDettaglioTipoRecordDataTable)
        MyBase.New(dataBase, Table)
    End Sub

    ''' <summary>
    ''' The getter casts whatever table the base holds, so a table of another type set through the
    ''' base reference makes CType throw InvalidCastException.
    ''' </summary>
    Public Overridable Shadows Property Table() As FdDataset.ClientiDettaglioTipoRecordDataTable
        Get
            Return CType(MyBase.Table, FdDataset.ClientiDettaglioTipoRecordDataTable)
        End Get
        Set(ByVal value As FdDataset.ClientiDettaglioTipoRecordDataTable)
            MyBase.Table = value
        End Set
    End Property

    ''' <summary>
    ''' Nothing when no row is current in the base.
    ''' </summary>
    Public Shadows ReadOnly Property Row() As FdDataset.ClientiDettaglioTipoRecordRow
        Get
            Return CType(MyBase.Row, FdDataset.ClientiDettaglioTipoRecordRow)
        End Get
    End Property

#Region " Clausola Where : DettaglioTipoRecord "

    ''' <summary>
    ''' Wraps the single DettaglioTipoRecord value in a one-element object array, the form the base
    ''' Exists takes; a Nothing argument is passed on as a Nothing element.
    ''' </summary>
    Public Function Exists(ByVal DettaglioTipoRecord As String) As Boolean
        Return MyBase.Exists(New Object() {DettaglioTipoRecord})
    End Function

#End Region

End Class
