' Gives typed access through FdView to a vwiButtonDataTable: the table, its row and six columns,
' each with a string helper. The constructors pass the table, and optionally an FdDataBase, to the
' base. Table casts and writes MyBase.Table, so one table is shared. The columns and helpers read
' through Table, and the helpers format through the inherited GetInString.
Imports Vellelio.Data

Public Class FdvwiButton
    Inherits FdView

#Region "Costruttori"

    Public Sub New()

        MyBase.New()

    End Sub

    Public Sub New(ByVal Table As FdDataset.vwiButtonDataTable)

        MyBase.New(Table)

    End Sub

    Public Sub New(ByVal dataBase As FdDataBase, _
                   ByVal Table As FdDataset.vwiButtonDataTable)

        MyBase.New(dataBase, Table)

    End Sub

#End Region

#Region "Proprietà ereditate dalla classe base"

    ''' <summary>
    ''' The getter's CType throws InvalidCastException for a table of another type; the setter
    ''' stores into the base property.
    ''' </summary>
    Public Overridable Overloads Property Table() As FdDataset.vwiButtonDataTable
        Get

            Return CType(MyBase.Table, FdDataset.vwiButtonDataTable)

        End Get
        Set(ByVal Value As FdDataset.vwiButtonDataTable)

            MyBase.Table = Value

        End Set
    End Property

#End Region

#Region "Proprietà specifiche"

    ''' <summary>
    ''' This view has only CodiceIButton and Individuo besides the creation and modification
    ''' columns; the join view adds the individual's details.
    ''' </summary>
    Public ReadOnly Property CodiceIButtonColumn() As DataColumn
        Get

            Return Table.CodiceIButtonColumn

        End Get
    End Property
    Public ReadOnly Property IndividuoColumn() As DataColumn
        Get

            Return Table.IndividuoColumn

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
    ''' Casts the base row to vwiButtonRow, throwing InvalidCastException for rows of other tables
    ''' and giving Nothing when there is no row.
    ''' </summary>
    Public ReadOnly Property Row() As FdDataset.vwiButtonRow
        Get

            Return CType(MyBase.Row, FdDataset.vwiButtonRow)

        End Get
    End Property

#End Region

#Region "Funzioni di utilità"

    ''' <summary>
    ''' The helpers read their column from Table, so with no table they raise
    ''' NullReferenceException.
    ''' </summary>
    Public Function GetCodiceIButtonInString() As String

        Return GetInString(Table.CodiceIButtonColumn)

    End Function
    Public Function GetIndividuoInString() As String

        Return GetInString(Table.IndividuoColumn)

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
