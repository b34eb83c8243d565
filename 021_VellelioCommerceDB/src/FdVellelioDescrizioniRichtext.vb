Imports Vellelio.Data

''' <summary>
''' Typed FdTable over FdDataset.VellelioDescrizioniRichtextDataTable (table VellelioDescrizioniRichtext of the commerce database).
''' </summary>
Public Class FdVellelioDescrizioniRichtext
    Inherits FdTable

    ''' <summary>
    ''' The constructors add no logic and forward to FdTable; the typed overloads only narrow the
    ''' accepted table to VellelioDescrizioniRichtextDataTable.
    ''' </summary>
    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal Table As FdDataset.VellelioDescrizioniRichtextDataTable)
        MyBase.New(Table)
    End Sub

    Public Sub New(ByVal dataBase As FdDatabase, ByVal Table As FdDataset.VellelioDescrizioniRichtextDataTable)
        MyBase.New(dataBase, Table)
    End Sub

    ''' <summary>
    ''' The getter casts whatever table the base holds, so a table of another type set through the
    ''' base reference throws InvalidCastException.
    ''' </summary>
    Public Overridable Shadows Property Table() As FdDataset.VellelioDescrizioniRichtextDataTable
        Get
            Return CType(MyBase.Table, FdDataset.VellelioDescrizioniRichtextDataTable)
        End Get
        Set(ByVal value As FdDataset.VellelioDescrizioniRichtextDataTable)
            MyBase.Table = value
        End Set
    End Property

    ''' <summary>
    ''' Reads through the shadowed typed Table, so if the base holds no table the cast gives Nothing
    ''' and the member access throws NullReferenceException.
    ''' </summary>
    Public ReadOnly Property DescrizioneColumn() As DataColumn
        Get
            Return Table.DescrizioneColumn
        End Get
    End Property

    ''' <summary>
    ''' Nothing when no row is current in the base.
    ''' </summary>
    Public Shadows ReadOnly Property Row() As FdDataset.VellelioDescrizioniRichtextRow
        Get
            ' CType of Nothing yields Nothing, so the no-current-row case passes through quietly;
            ' a current row of another row type throws instead.
            Return CType(MyBase.Row, FdDataset.VellelioDescrizioniRichtextRow)
        End Get
    End Property

#Region " Clausola Where : Categoria, Nome, Deposito, Postazione "

    ''' <summary>
    ''' Packs the four key parts in the order Categoria, Nome, Deposito, Postazione, with Deposito
    ''' boxed as Integer; reordering the parameters changes which value lands in which slot of the
    ''' array the base receives.
    ''' </summary>
    Public Function Exists(ByVal Categoria As String, ByVal Nome As String, ByVal Deposito As Integer, ByVal Postazione As String) As Boolean
        Return MyBase.Exists(New Object() {Categoria, Nome, Deposito, Postazione})
    End Function

#End Region

End Class
