' Gives typed access to a vwIndividuiJoinNegoziDataTable through FdView: the nine columns of the
' individuals view followed by GruppoDiNegozi, Descrizione and GruppoDescrizione, each with a
' string helper. The constructors pass the table, and optionally an FdDataBase, to the base. The
' Table property casts and writes MyBase.Table, so one table is shared by both levels. Every
' column property and helper reads through Table, so they need a table to be set, and the helpers
' format through the inherited GetInString.
Imports Vellelio.Data

Public Class FdvwIndividuiJoinNegozi
    Inherits FdView

#Region "Costruttori"

    Public Sub New()

        MyBase.New()

    End Sub

    Public Sub New(ByVal Table As FdDataset.vwIndividuiJoinNegoziDataTable)

        MyBase.New(Table)

    End Sub

    ''' <summary>
    ''' Passes both the FdDataBase and the typed table to the base constructor; nothing is stored in
    ''' this class.
    ''' </summary>
    Public Sub New(ByVal dataBase As FdDataBase, _
                   ByVal Table As FdDataset.vwIndividuiJoinNegoziDataTable)

        MyBase.New(dataBase, Table)

    End Sub

#End Region

#Region "Proprietà ereditate dalla classe base"

    ''' <summary>
    ''' The getter is a CType of MyBase.Table, so a table of another type raises
    ''' InvalidCastException; setting writes the same base property that the getter reads.
    ''' </summary>
    Public Overridable Overloads Property Table() As FdDataset.vwIndividuiJoinNegoziDataTable
        Get

            Return CType(MyBase.Table, FdDataset.vwIndividuiJoinNegoziDataTable)

        End Get
        Set(ByVal Value As FdDataset.vwIndividuiJoinNegoziDataTable)

            MyBase.Table = Value

        End Set
    End Property

#End Region

#Region "Proprietà specifiche"

    ''' <summary>
    ''' The columns up to DataModifica match FdvwIndividui's in name and order. Any column here
    ''' raises NullReferenceException when Table is Nothing.
    ''' </summary>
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
    ''' <summary>
    ''' These three columns exist only in the join view. GruppoDiNegozi and Descrizione also appear
    ''' in FdvwGruppiDiNegozi, while GruppoDescrizione appears only in this view and its schema.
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
    Public ReadOnly Property GruppoDescrizioneColumn() As DataColumn
        Get

            Return Table.GruppoDescrizioneColumn

        End Get
    End Property

#End Region

#Region "Indexer"

    ''' <summary>
    ''' Casts the base row to the join row type; a row of another type fails with
    ''' InvalidCastException.
    ''' </summary>
    Public ReadOnly Property Row() As FdDataset.vwIndividuiJoinNegoziRow
        Get

            Return CType(MyBase.Row, FdDataset.vwIndividuiJoinNegoziRow)

        End Get
    End Property

#End Region

#Region "Funzioni di utilità"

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
    ''' <summary>
    ''' The three join-only helpers work like the rest: they take the column from Table and the
    ''' string from GetInString.
    ''' </summary>
    Public Function GetGruppoDiNegoziInString() As String

        Return GetInString(Table.GruppoDiNegoziColumn)

    End Function
    Public Function GetDescrizioneInString() As String

        Return GetInString(Table.DescrizioneColumn)

    End Function
    Public Function GetGruppoDescrizioneInString() As String

        Return GetInString(Table.GruppoDescrizioneColumn)

    End Function

#End Region

End Class
