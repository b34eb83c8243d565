' Gives typed access through FdView to a vwIndividuiTimbratureDataTable: the table, its row and
' twelve columns, each with a string helper. The constructors pass the table, and optionally an
' FdDataBase, to the base class. The Table property casts and writes MyBase.Table, so the base
' class and this class share one table. All column properties and helpers read through Table, so a
' table must be set before they are used, and the helpers leave formatting to the inherited
' GetInString.
Imports Vellelio.Data

Public Class FdvwIndividuiTimbrature
    Inherits FdView

#Region "Costruttori"

    Public Sub New()

        MyBase.New()

    End Sub

    Public Sub New(ByVal Table As FdDataset.vwIndividuiTimbratureDataTable)

        MyBase.New(Table)

    End Sub

    ''' <summary>
    ''' Hands the database object and the typed table to the base constructor in that order; no
    ''' fields are added here.
    ''' </summary>
    Public Sub New(ByVal dataBase As FdDataBase, _
                   ByVal Table As FdDataset.vwIndividuiTimbratureDataTable)

        MyBase.New(dataBase, Table)

    End Sub

#End Region

#Region "Proprietà ereditate dalla classe base"

    ''' <summary>
    ''' CType in the getter throws InvalidCastException when the base holds another table type and
    ''' gives Nothing when it holds none; the setter writes the base property directly.
    ''' </summary>
    Public Overridable Overloads Property Table() As FdDataset.vwIndividuiTimbratureDataTable
        Get

            Return CType(MyBase.Table, FdDataset.vwIndividuiTimbratureDataTable)

        End Get
        Set(ByVal Value As FdDataset.vwIndividuiTimbratureDataTable)

            MyBase.Table = Value

        End Set
    End Property

#End Region

#Region "Proprietà specifiche"

    ''' <summary>
    ''' Individuo, CodiceIButton and Negozio are names that also appear in other views in this set.
    ''' </summary>
    Public ReadOnly Property IndividuoColumn() As DataColumn
        Get

            Return Table.IndividuoColumn

        End Get
    End Property
    ''' <summary>
    ''' Tick and DataOra are separate columns; this class exposes both and converts neither into the
    ''' other.
    ''' </summary>
    Public ReadOnly Property TickColumn() As DataColumn
        Get

            Return Table.TickColumn

        End Get
    End Property
    Public ReadOnly Property DataOraColumn() As DataColumn
        Get

            Return Table.DataOraColumn

        End Get
    End Property
    Public ReadOnly Property CodiceLettoreColumn() As DataColumn
        Get

            Return Table.CodiceLettoreColumn

        End Get
    End Property
    Public ReadOnly Property CodiceIButtonColumn() As DataColumn
        Get

            Return Table.CodiceIButtonColumn

        End Get
    End Property
    Public ReadOnly Property NegozioColumn() As DataColumn
        Get

            Return Table.NegozioColumn

        End Get
    End Property
    ''' <summary>
    ''' EntrataUscita and Estratta are exposed like any other column, and no values are checked
    ''' here.
    ''' </summary>
    Public ReadOnly Property EntrataUscitaColumn() As DataColumn
        Get

            Return Table.EntrataUscitaColumn

        End Get
    End Property
    Public ReadOnly Property EstrattaColumn() As DataColumn
        Get

            Return Table.EstrattaColumn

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
    ''' Returns the base row cast to vwIndividuiTimbratureRow; a row of another type throws
    ''' InvalidCastException.
    ''' </summary>
    Public ReadOnly Property Row() As FdDataset.vwIndividuiTimbratureRow
        Get

            Return CType(MyBase.Row, FdDataset.vwIndividuiTimbratureRow)

        End Get
    End Property

#End Region

#Region "Funzioni di utilità"

    Public Function GetIndividuoInString() As String

        Return GetInString(Table.IndividuoColumn)

    End Function
    ''' <summary>
    ''' GetTickInString and GetDataOraInString each return GetInString's text for their own column,
    ''' with no conversion between the two.
    ''' </summary>
    Public Function GetTickInString() As String

        Return GetInString(Table.TickColumn)

    End Function
    Public Function GetDataOraInString() As String

        Return GetInString(Table.DataOraColumn)

    End Function
    Public Function GetCodiceLettoreInString() As String

        Return GetInString(Table.CodiceLettoreColumn)

    End Function
    Public Function GetCodiceIButtonInString() As String

        Return GetInString(Table.CodiceIButtonColumn)

    End Function
    Public Function GetNegozioInString() As String

        Return GetInString(Table.NegozioColumn)

    End Function
    Public Function GetEntrataUscitaInString() As String

        Return GetInString(Table.EntrataUscitaColumn)

    End Function
    Public Function GetEstrattaInString() As String

        Return GetInString(Table.EstrattaColumn)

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
