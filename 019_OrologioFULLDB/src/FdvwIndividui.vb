' Gives typed access to a vwIndividuiDataTable through the FdView base: the table, the row and
' nine columns, each with a string helper. The constructors pass the table, and optionally an
' FdDataBase, to the base. The Table property only casts and stores through MyBase.Table, so the
' base class and this class share one table. The column properties and the helpers all read
' through Table and so need one to be set; the helpers leave formatting to the inherited
' GetInString.
Imports Vellelio.Data

Public Class FdvwIndividui
    Inherits FdView

#Region "Costruttori"

    Public Sub New()

        MyBase.New()

    End Sub

    Public Sub New(ByVal Table As FdDataset.vwIndividuiDataTable)

        MyBase.New(Table)

    End Sub

    ''' <summary>
    ''' In this database-aware form, the FdDataBase and the table go to the base constructor in that
    ''' order and are not kept in this class.
    ''' </summary>
    Public Sub New(ByVal dataBase As FdDataBase, _
                   ByVal Table As FdDataset.vwIndividuiDataTable)

        MyBase.New(dataBase, Table)

    End Sub

#End Region

#Region "Proprietà ereditate dalla classe base"

    ''' <summary>
    ''' The getter casts MyBase.Table with CType, which throws InvalidCastException for any other
    ''' table type and returns Nothing when no table is held; the setter writes the value back
    ''' unchanged.
    ''' </summary>
    Public Overridable Overloads Property Table() As FdDataset.vwIndividuiDataTable
        Get

            Return CType(MyBase.Table, FdDataset.vwIndividuiDataTable)

        End Get
        Set(ByVal Value As FdDataset.vwIndividuiDataTable)

            MyBase.Table = Value

        End Set
    End Property

#End Region

#Region "Proprietà specifiche"

    Public ReadOnly Property IndividuoColumn() As DataColumn
        Get

            Return Table.IndividuoColumn

        End Get
    End Property
    Public ReadOnly Property NomeColumn() As DataColumn
        Get

            Return Table.NomeColumn

        End Get
    End Property
    Public ReadOnly Property CognomeColumn() As DataColumn
        Get

            Return Table.CognomeColumn

        End Get
    End Property
    Public ReadOnly Property CartellinoColumn() As DataColumn
        Get

            Return Table.CartellinoColumn

        End Get
    End Property
    ''' <summary>
    ''' FdvwIndividuiJoinNegozi repeats all nine of these columns and adds three more after them.
    ''' </summary>
    Public ReadOnly Property NegozioAbitualeColumn() As DataColumn
        Get

            Return Table.NegozioAbitualeColumn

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
    ''' Casts the base row to vwIndividuiRow, throwing InvalidCastException if the row belongs to
    ''' another table type.
    ''' </summary>
    Public ReadOnly Property Row() As FdDataset.vwIndividuiRow
        Get

            Return CType(MyBase.Row, FdDataset.vwIndividuiRow)

        End Get
    End Property

#End Region

#Region "Funzioni di utilità"

    ''' <summary>
    ''' Each helper reads its column from Table and returns GetInString's result for that column
    ''' unchanged.
    ''' </summary>
    Public Function GetIndividuoInString() As String

        Return GetInString(Table.IndividuoColumn)

    End Function
    Public Function GetNomeInString() As String

        Return GetInString(Table.NomeColumn)

    End Function
    Public Function GetCognomeInString() As String

        Return GetInString(Table.CognomeColumn)

    End Function
    Public Function GetCartellinoInString() As String

        Return GetInString(Table.CartellinoColumn)

    End Function
    Public Function GetNegozioAbitualeInString() As String

        Return GetInString(Table.NegozioAbitualeColumn)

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
