' Gives typed access through FdView to a vwiButtonJoinIndividuiDataTable: the six columns of the
' vwiButton view followed by Nome, Cognome, Cartellino, NegozioAbituale and
' NegozioAbitualeDescrizione, each with a string helper. The constructors pass the table, and
' optionally an FdDataBase, to the base class. The Table property casts and writes MyBase.Table,
' so one table backs both levels. Every column property and helper reads through Table, so a table
' must be set, and the helpers format with the inherited GetInString.
Imports Vellelio.Data

Public Class FdvwiButtonJoinIndividui
    Inherits FdView

#Region "Costruttori"

    Public Sub New()

        MyBase.New()

    End Sub

    Public Sub New(ByVal Table As FdDataset.vwiButtonJoinIndividuiDataTable)

        MyBase.New(Table)

    End Sub

    ''' <summary>
    ''' Passes the FdDataBase and the typed table to the base constructor; this class keeps nothing
    ''' itself.
    ''' </summary>
    Public Sub New(ByVal dataBase As FdDataBase, _
                   ByVal Table As FdDataset.vwiButtonJoinIndividuiDataTable)

        MyBase.New(dataBase, Table)

    End Sub

#End Region

#Region "Proprietà ereditate dalla classe base"

    ''' <summary>
    ''' The getter is a CType over MyBase.Table, raising InvalidCastException for any other table
    ''' type; the setter writes the same base property.
    ''' </summary>
    Public Overridable Overloads Property Table() As FdDataset.vwiButtonJoinIndividuiDataTable
        Get

            Return CType(MyBase.Table, FdDataset.vwiButtonJoinIndividuiDataTable)

        End Get
        Set(ByVal Value As FdDataset.vwiButtonJoinIndividuiDataTable)

            MyBase.Table = Value

        End Set
    End Property

#End Region

#Region "Proprietà specifiche"

    ''' <summary>
    ''' The first six columns match FdvwiButton's in name and order.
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
    ''' <summary>
    ''' From here on, the columns come from the individuals side; all of them except
    ''' NegozioAbitualeDescrizione also appear in FdvwIndividui.
    ''' </summary>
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
    Public ReadOnly Property NegozioAbitualeColumn() As DataColumn
        Get

            Return Table.NegozioAbitualeColumn

        End Get
    End Property
    ''' <summary>
    ''' Only this view exposes NegozioAbitualeDescrizione.
    ''' </summary>
    Public ReadOnly Property NegozioAbitualeDescrizioneColumn() As DataColumn
        Get

            Return Table.NegozioAbitualeDescrizioneColumn

        End Get
    End Property

#End Region

#Region "Indexer"

    ''' <summary>
    ''' Casts the base row to the join row type, throwing InvalidCastException for any other row
    ''' type.
    ''' </summary>
    Public ReadOnly Property Row() As FdDataset.vwiButtonJoinIndividuiRow
        Get

            Return CType(MyBase.Row, FdDataset.vwiButtonJoinIndividuiRow)

        End Get
    End Property

#End Region

#Region "Funzioni di utilità"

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
    ''' <summary>
    ''' The individual-side helpers follow the same pattern: the column comes from Table and the
    ''' text from GetInString.
    ''' </summary>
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
    Public Function GetNegozioAbitualeDescrizioneInString() As String

        Return GetInString(Table.NegozioAbitualeDescrizioneColumn)

    End Function

#End Region

End Class
