' Exposes a vwGruppiDiNegoziDataTable through the FdView base, with a typed table, row and
' columns. The constructors pass the table, and optionally an FdDataBase, to the base. The Table
' property reads and writes MyBase.Table, so both levels share one table. The column properties
' and the GetXInString helpers read their column from Table, and the helpers format through the
' inherited GetInString.
Imports Vellelio.Data

Public Class FdvwGruppiDiNegozi
    Inherits FdView

#Region "Costruttori"

    Public Sub New()

        MyBase.New()

    End Sub

    Public Sub New(ByVal Table As FdDataset.vwGruppiDiNegoziDataTable)

        MyBase.New(Table)

    End Sub

    Public Sub New(ByVal dataBase As FdDataBase, _
                   ByVal Table As FdDataset.vwGruppiDiNegoziDataTable)

        MyBase.New(dataBase, Table)

    End Sub

#End Region

#Region "Proprietà ereditate dalla classe base"

    ''' <summary>
    ''' Nothing is stored here: the getter casts MyBase.Table and the setter writes to it. If a
    ''' table of another type is set through the base, the getter throws InvalidCastException, and
    ''' when no table is held it returns Nothing.
    ''' </summary>
    Public Overridable Overloads Property Table() As FdDataset.vwGruppiDiNegoziDataTable
        Get

            Return CType(MyBase.Table, FdDataset.vwGruppiDiNegoziDataTable)

        End Get
        Set(ByVal Value As FdDataset.vwGruppiDiNegoziDataTable)

            MyBase.Table = Value

        End Set
    End Property

#End Region

#Region "Proprietà specifiche"

    ''' <summary>
    ''' Every column accessor below dereferences Table, so with no table set they raise
    ''' NullReferenceException.
    ''' </summary>
    Public ReadOnly Property GruppoDiNegoziColumn() As DataColumn
        Get

            Return Table.GruppoDiNegoziColumn

        End Get
    End Property
    Public ReadOnly Property DescrizioneColumn() As DataColumn
        Get

            Return Table.DescrizioneColumn

        End Get
    End Property
    Public ReadOnly Property UtenteCreazioneColumn() As DataColumn
        Get

            Return Table.UtenteCreazioneColumn

        End Get
    End Property
    Public ReadOnly Property DataCreazioneColumn() As DataColumn
        Get

            Return Table.DataCreazioneColumn

        End Get
    End Property
    Public ReadOnly Property UtenteModificaColumn() As DataColumn
        Get

            Return Table.UtenteModificaColumn

        End Get
    End Property
    Public ReadOnly Property DataModificaColumn() As DataColumn
        Get

            Return Table.DataModificaColumn

        End Get
    End Property

#End Region

#Region "Indexer"

    ''' <summary>
    ''' Gives a typed view of the base row; a row of a different table type fails the CType with
    ''' InvalidCastException.
    ''' </summary>
    Public ReadOnly Property Row() As FdDataset.vwGruppiDiNegoziRow
        Get

            Return CType(MyBase.Row, FdDataset.vwGruppiDiNegoziRow)

        End Get
    End Property

#End Region

#Region "Funzioni di utilità"

    ''' <summary>
    ''' Each helper hands its column to GetInString and returns the result as it is, so it depends
    ''' on Table in the same way as the column properties.
    ''' </summary>
    Public Function GetGruppoDiNegoziInString() As String

        Return GetInString(Table.GruppoDiNegoziColumn)

    End Function
    Public Function GetDescrizioneInString() As String

        Return GetInString(Table.DescrizioneColumn)

    End Function
    Public Function GetUtenteCreazioneInString() As String

        Return GetInString(Table.UtenteCreazioneColumn)

    End Function
    Public Function GetDataCreazioneInString() As String

        Return GetInString(Table.DataCreazioneColumn)

    End Function
    Public Function GetUtenteModificaInString() As String

        Return GetInString(Table.UtenteModificaColumn)

    End Function
    Public Function GetDataModificaInString() As String

        Return GetInString(Table.DataModificaColumn)

    End Function

#End Region

End Class
