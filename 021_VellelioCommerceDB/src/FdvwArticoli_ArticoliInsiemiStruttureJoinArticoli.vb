Imports Vellelio.Data

''' <summary>
''' Typed FdView over FdDataset.vwArticoli_ArticoliInsiemiStruttureJoinArticoliDataTable (view vwArticoli_ArticoliInsiemiStruttureJoinArticoli of the commerce database).
''' </summary>
Public Class FdvwArticoli_ArticoliInsiemiStruttureJoinArticoli
    Inherits FdView

    ''' <summary>
    ''' Every constructor only forwards to FdView. This one supplies no table, so Table and Row
    ''' return Nothing until the base has one.
    ''' </summary>
    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal Table As FdDataset.vwArticoli_ArticoliInsiemiStruttureJoinArticoliDataTable)
        MyBase.New(Table)
    End Sub

    ''' <summary>
    ''' Hands both the FdDatabase and the typed table to FdView unchanged.
    ''' </summary>
    Public Sub New(ByVal dataBase As FdDatabase, ByVal Table As FdDataset.vwArticoli_ArticoliInsiemiStruttureJoinArticoliDataTable)
        MyBase.New(dataBase, Table)
    End Sub

    Public Overridable Shadows Property Table() As FdDataset.vwArticoli_ArticoliInsiemiStruttureJoinArticoliDataTable
        Get
            ' If the base holds no table, CType yields Nothing. If it holds a different DataTable
            ' type, the cast throws InvalidCastException.
            Return CType(MyBase.Table, FdDataset.vwArticoli_ArticoliInsiemiStruttureJoinArticoliDataTable)
        End Get
        Set(ByVal value As FdDataset.vwArticoli_ArticoliInsiemiStruttureJoinArticoliDataTable)
            ' The typed setter parameter means a table assigned here always casts back in the
            ' getter.
            MyBase.Table = value
        End Set
    End Property

    ''' <summary>
    ''' Nothing when no row is current in the base.
    ''' </summary>
    Public Shadows ReadOnly Property Row() As FdDataset.vwArticoli_ArticoliInsiemiStruttureJoinArticoliRow
        Get
            ' Nothing passes through the cast as Nothing. A row of another type throws
            ' InvalidCastException.
            Return CType(MyBase.Row, FdDataset.vwArticoli_ArticoliInsiemiStruttureJoinArticoliRow)
        End Get
    End Property

End Class
