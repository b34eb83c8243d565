Imports Vellelio.Data

''' <summary>
''' Typed FdTable over FdDataset.Fornitori_FornitoriInsiemiStruttureDataTable (table Fornitori_FornitoriInsiemiStrutture of the commerce database).
''' </summary>
Public Class FdFornitori_FornitoriInsiemiStrutture
    Inherits FdTable

    ''' <summary>
    ''' The constructors add no logic and forward to FdTable; the typed overloads only let a
    ''' Fornitori_FornitoriInsiemiStruttureDataTable through.
    ''' </summary>
    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal Table As FdDataset.Fornitori_FornitoriInsiemiStruttureDataTable)
        MyBase.New(Table)
    End Sub

    Public Sub New(ByVal dataBase As FdDatabase, ByVal Table As FdDataset.Fornitori_FornitoriInsiemiStruttureDataTable)
        MyBase.New(dataBase, Table)
    End Sub

    ''' <summary>
    ''' The getter casts the base table, so a table of another type set through the base reference
    ''' throws InvalidCastException on read.
    ''' </summary>
    Public Overridable Shadows Property Table() As FdDataset.Fornitori_FornitoriInsiemiStruttureDataTable
        Get
            Return CType(MyBase.Table, FdDataset.Fornitori_FornitoriInsiemiStruttureDataTable)
        End Get
        Set(ByVal value As FdDataset.Fornitori_FornitoriInsiemiStruttureDataTable)
            MyBase.Table = value
        End Set
    End Property

    ''' <summary>
    ''' Nothing when no row is current in the base.
    ''' </summary>
    Public Shadows ReadOnly Property Row() As FdDataset.Fornitori_FornitoriInsiemiStruttureRow
        Get
            ' CType of Nothing yields Nothing, so the no-current-row case passes through quietly;
            ' a current row of another row type throws InvalidCastException instead.
            Return CType(MyBase.Row, FdDataset.Fornitori_FornitoriInsiemiStruttureRow)
        End Get
    End Property

End Class
