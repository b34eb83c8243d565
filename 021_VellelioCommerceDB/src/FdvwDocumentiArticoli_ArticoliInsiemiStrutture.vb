Imports Vellelio.Data

''' <summary>
''' Typed FdView over FdDataset.vwDocumentiArticoli_ArticoliInsiemiStruttureDataTable (view vwDocumentiArticoli_ArticoliInsiemiStrutture of the commerce database).
''' </summary>
Public Class FdvwDocumentiArticoli_ArticoliInsiemiStrutture
    Inherits FdView

    ''' <summary>
    ''' Only forwards to FdView. Without a table, IDColumn below dereferences Nothing.
    ''' </summary>
    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal Table As FdDataset.vwDocumentiArticoli_ArticoliInsiemiStruttureDataTable)
        MyBase.New(Table)
    End Sub

    ''' <summary>
    ''' The FdDatabase and the typed table both pass to the base unchanged.
    ''' </summary>
    Public Sub New(ByVal dataBase As FdDatabase, ByVal Table As FdDataset.vwDocumentiArticoli_ArticoliInsiemiStruttureDataTable)
        MyBase.New(dataBase, Table)
    End Sub

    Public Overridable Shadows Property Table() As FdDataset.vwDocumentiArticoli_ArticoliInsiemiStruttureDataTable
        Get
            ' An empty base gives Nothing. A mismatched DataTable type throws
            ' InvalidCastException.
            Return CType(MyBase.Table, FdDataset.vwDocumentiArticoli_ArticoliInsiemiStruttureDataTable)
        End Get
        Set(ByVal value As FdDataset.vwDocumentiArticoli_ArticoliInsiemiStruttureDataTable)
            ' Accepts only the typed table, so a value set here always casts back in the getter.
            MyBase.Table = value
        End Set
    End Property

    ''' <summary>
    ''' IDColumn is the only column this view exposes as a property. It reads through Table and
    ''' throws NullReferenceException if no table is set.
    ''' </summary>
    Public ReadOnly Property IDColumn() As DataColumn
        Get
            Return Table.IDColumn
        End Get
    End Property

    ''' <summary>
    ''' Nothing when no row is current in the base.
    ''' </summary>
    Public Shadows ReadOnly Property Row() As FdDataset.vwDocumentiArticoli_ArticoliInsiemiStruttureRow
        Get
            ' Returns Nothing with no current row, and throws InvalidCastException if the row has
            ' a different type.
            Return CType(MyBase.Row, FdDataset.vwDocumentiArticoli_ArticoliInsiemiStruttureRow)
        End Get
    End Property

End Class
