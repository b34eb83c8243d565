Imports Vellelio.Data

''' <summary>
''' Typed FdView over FdDataset.vwVellelioDescrizioniRichTextDataTable (view vwVellelioDescrizioniRichText of the commerce database).
''' </summary>
Public Class FdvwVellelioDescrizioniRichText
    Inherits FdView

    ''' <summary>
    ''' Leaves the table unset, so the column accessors below can't be read until Table is assigned.
    ''' </summary>
    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal Table As FdDataset.vwVellelioDescrizioniRichTextDataTable)
        MyBase.New(Table)
    End Sub

    ''' <summary>
    ''' Hands the database and typed table unchanged to the FdView base constructor.
    ''' </summary>
    Public Sub New(ByVal dataBase As FdDatabase, ByVal Table As FdDataset.vwVellelioDescrizioniRichTextDataTable)
        MyBase.New(dataBase, Table)
    End Sub

    ''' <summary>
    ''' Shadows the base Table, so callers through an FdView reference get the untyped member. The
    ''' getter's CType throws InvalidCastException when the base holds another DataTable type.
    ''' </summary>
    Public Overridable Shadows Property Table() As FdDataset.vwVellelioDescrizioniRichTextDataTable
        Get
            Return CType(MyBase.Table, FdDataset.vwVellelioDescrizioniRichTextDataTable)
        End Get
        Set(ByVal value As FdDataset.vwVellelioDescrizioniRichTextDataTable)
            ' Only the typed table is accepted here, so the getter's cast holds for any table set
            ' through this property.
            MyBase.Table = value
        End Set
    End Property

    ''' <summary>
    ''' Each column accessor reads the current Table on every call. It follows a later table swap
    ''' and fails with NullReferenceException while no table is set.
    ''' </summary>
    Public ReadOnly Property CategoriaColumn() As DataColumn
        Get
            Return Table.CategoriaColumn
        End Get
    End Property

    Public ReadOnly Property NomeColumn() As DataColumn
        Get
            Return Table.NomeColumn
        End Get
    End Property

    Public ReadOnly Property DepositoColumn() As DataColumn
        Get
            Return Table.DepositoColumn
        End Get
    End Property

    Public ReadOnly Property PostazioneColumn() As DataColumn
        Get
            Return Table.PostazioneColumn
        End Get
    End Property

    Public ReadOnly Property SequenzaColumn() As DataColumn
        Get
            Return Table.SequenzaColumn
        End Get
    End Property

    Public ReadOnly Property DescrizioneColumn() As DataColumn
        Get
            Return Table.DescrizioneColumn
        End Get
    End Property

    ''' <summary>
    ''' Nothing when no row is current in the base.
    ''' </summary>
    Public Shadows ReadOnly Property Row() As FdDataset.vwVellelioDescrizioniRichTextRow
        Get
            ' Nothing passes through unchanged, while a current row of a different type makes
            ' CType throw.
            Return CType(MyBase.Row, FdDataset.vwVellelioDescrizioniRichTextRow)
        End Get
    End Property

End Class
