Imports Vellelio.Data

''' <summary>
''' Typed FdTable over FdDataset.Clienti_ClientiInsiemiStruttureDataTable (table Clienti_ClientiInsiemiStrutture of the commerce database).
''' </summary>
Public Class FdClienti_ClientiInsiemiStrutture
    Inherits FdTable

    ''' <summary>
    ''' The constructors add no logic and forward to FdTable; the typed overloads only let a
    ''' Clienti_ClientiInsiemiStruttureDataTable through.
    ''' </summary>
    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal Table As FdDataset.Clienti_ClientiInsiemiStruttureDataTable)
        MyBase.New(Table)
    End Sub

    Public Sub New(ByVal dataBase As FdDatabase, ByVal Table As FdDataset.Clienti_ClientiInsiemiStruttureDataTable)
        MyBase.New(dataBase, Table)
    End Sub

    ''' <summary>
    ''' The getter casts the base table, so a table of another type set through the base reference
    ''' throws InvalidCastException here.
    ''' </summary>
    Public Overridable Shadows Property Table() As FdDataset.Clienti_ClientiInsiemiStruttureDataTable
        Get
            Return CType(MyBase.Table, FdDataset.Clienti_ClientiInsiemiStruttureDataTable)
        End Get
        Set(ByVal value As FdDataset.Clienti_ClientiInsiemiStruttureDataTable)
            MyBase.Table = value
        End Set
    End Property

    ''' <summary>
    ''' Nothing when no row is current in the base.
    ''' </summary>
    Public Shadows ReadOnly Property Row() As FdDataset.Clienti_ClientiInsiemiStruttureRow
        Get
            ' CType of Nothing yields Nothing, so the no-current-row case passes through quietly;
            ' a current row of another row type throws instead.
            Return CType(MyBase.Row, FdDataset.Clienti_ClientiInsiemiStruttureRow)
        End Get
    End Property

End Class
