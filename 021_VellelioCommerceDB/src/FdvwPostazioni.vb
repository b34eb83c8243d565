Imports Vellelio.Data

''' <summary>
''' Typed FdView over FdDataset.vwPostazioniDataTable (view vwPostazioni of the commerce database).
''' </summary>
Public Class FdvwPostazioni
    Inherits FdView

    ''' <summary>
    ''' Leaves table and database to the FdView base, so Table is assigned later through the typed
    ''' setter.
    ''' </summary>
    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal Table As FdDataset.vwPostazioniDataTable)
        MyBase.New(Table)
    End Sub

    ''' <summary>
    ''' Passes the database and typed table unchanged to the FdView base constructor.
    ''' </summary>
    Public Sub New(ByVal dataBase As FdDatabase, ByVal Table As FdDataset.vwPostazioniDataTable)
        MyBase.New(dataBase, Table)
    End Sub

    ''' <summary>
    ''' Shadows the base Table, so a caller holding an FdView reference reaches the untyped member.
    ''' The getter's CType throws InvalidCastException if the base holds another table type.
    ''' </summary>
    Public Overridable Shadows Property Table() As FdDataset.vwPostazioniDataTable
        Get
            Return CType(MyBase.Table, FdDataset.vwPostazioniDataTable)
        End Get
        Set(ByVal value As FdDataset.vwPostazioniDataTable)
            MyBase.Table = value
        End Set
    End Property

    ''' <summary>
    ''' Column accessors read through Table on each call, so they need a table set first and fail on
    ''' the Nothing reference otherwise.
    ''' </summary>
    Public ReadOnly Property PostazioneColumn() As DataColumn
        Get
            Return Table.PostazioneColumn
        End Get
    End Property

    Public ReadOnly Property DepositoColumn() As DataColumn
        Get
            Return Table.DepositoColumn
        End Get
    End Property

    Public ReadOnly Property SequenzaColumn() As DataColumn
        Get
            Return Table.SequenzaColumn
        End Get
    End Property

    ''' <summary>
    ''' Nothing when no row is current in the base.
    ''' </summary>
    Public Shadows ReadOnly Property Row() As FdDataset.vwPostazioniRow
        Get
            Return CType(MyBase.Row, FdDataset.vwPostazioniRow)
        End Get
    End Property

End Class
