Imports Vellelio.Data
Imports Vellelio.Core

''' <summary>
''' Typed wrapper over the base FdTable for VellelioTabelleDettaglio. Lookups take two key values,
''' NomeTabellaOVista then NomeColonna, always in that order.
''' </summary>
Public Class FdVellelioTabelleDettaglio
    Inherits Vellelio.Data.FdTable

#Region "constructors"

    ''' <summary>
    ''' The base table has to be a VellelioTabelleDettaglioDataTable; otherwise the Table getter throws
    ''' InvalidCastException on first use.
    ''' </summary>
    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal Table As FdDataset.VellelioTabelleDettaglioDataTable)
        MyBase.New(Table)
    End Sub

    Public Sub New(ByVal dataBase As Vellelio.Data.FdDatabase, ByVal Table As FdDataset.VellelioTabelleDettaglioDataTable)
        MyBase.New(dataBase, Table)
    End Sub

#End Region

#Region "Properties"

    ''' <summary>
    ''' The represented DataTable
    ''' </summary>
    Public Overridable Shadows Property Table() As FdDataset.VellelioTabelleDettaglioDataTable
        Get
            ' DirectCast throws InvalidCastException for another table type and passes Nothing
            ' through. Every column and string accessor depends on this getter.
            Return DirectCast(MyBase.Table, FdDataset.VellelioTabelleDettaglioDataTable)
        End Get
        Set(ByVal Value As FdDataset.VellelioTabelleDettaglioDataTable)
            ' Shadows hides the base property only for callers that see this type. Through an
            ' FdTable reference, the base Table is used instead.
            MyBase.Table = Value
        End Set
    End Property

    Public ReadOnly Property rowguidColumn() As System.Data.DataColumn
        Get
            Return Table.rowguidColumn
        End Get
    End Property

    Public ReadOnly Property NomeTabellaOVistaColumn() As System.Data.DataColumn
        Get
            ' The column is read on each call from the table assigned at that moment. A Nothing
            ' table gives NullReferenceException.
            Return Table.NomeTabellaOVistaColumn
        End Get
    End Property

    Public ReadOnly Property NomeColonnaColumn() As System.Data.DataColumn
        Get
            Return Table.NomeColonnaColumn
        End Get
    End Property

    Public ReadOnly Property TestoColumn() As System.Data.DataColumn
        Get
            Return Table.TestoColumn
        End Get
    End Property

    Public ReadOnly Property UtilizzataColumn() As System.Data.DataColumn
        Get
            Return Table.UtilizzataColumn
        End Get
    End Property

    Public ReadOnly Property VisualizzataStandardColumn() As System.Data.DataColumn
        Get
            Return Table.VisualizzataStandardColumn
        End Get
    End Property

    Public ReadOnly Property VisualizzataLunghezzaColumn() As System.Data.DataColumn
        Get
            Return Table.VisualizzataLunghezzaColumn
        End Get
    End Property

    Public ReadOnly Property VisualizzataSequenzaColumn() As System.Data.DataColumn
        Get
            Return Table.VisualizzataSequenzaColumn
        End Get
    End Property

    Public ReadOnly Property RicercaStandardColumn() As System.Data.DataColumn
        Get
            Return Table.RicercaStandardColumn
        End Get
    End Property

    Public ReadOnly Property RicercaSequenzaColumn() As System.Data.DataColumn
        Get
            Return Table.RicercaSequenzaColumn
        End Get
    End Property

    Public ReadOnly Property UtenteCreazioneColumn() As System.Data.DataColumn
        Get
            Return Table.UtenteCreazioneColumn
        End Get
    End Property

    Public ReadOnly Property DataCreazioneColumn() As System.Data.DataColumn
        Get
            Return Table.DataCreazioneColumn
        End Get
    End Property

    Public ReadOnly Property UtenteModificaColumn() As System.Data.DataColumn
        Get
            Return Table.UtenteModificaColumn
        End Get
    End Property

    Public ReadOnly Property DataModificaColumn() As System.Data.DataColumn
        Get
            Return Table.DataModificaColumn
        End Get
    End Property

    Public ReadOnly Property __AutoNodoColumn() As System.Data.DataColumn
        Get
            Return Table.__AutoNodoColumn
        End Get
    End Property

    ''' <summary>
    ''' The current row
    ''' </summary>
    Public Shadows ReadOnly Property Row() As FdDataset.VellelioTabelleDettaglioRow
        Get
            ' A current row of another row type throws InvalidCastException; a Nothing row is
            ' returned as Nothing.
            Return DirectCast(MyBase.Row, FdDataset.VellelioTabelleDettaglioRow)
        End Get
    End Property

#End Region

    ''' <summary>
    ''' Sets rowguid field by a string value
    ''' </summary>
    Public Sub SetrowguidByString(ByVal strValue As String)
        SetByString(Table.rowguidColumn, strValue)
    End Sub

    ''' <summary>
    ''' Gets rowguid field in a string value
    ''' </summary>
    Public Function GetrowguidInString() As String
        Return Me.GetInString(Table.rowguidColumn)
    End Function


    ''' <summary>
    ''' Sets NomeTabellaOVista field by a string value
    ''' </summary>
    Public Sub SetNomeTabellaOVistaByString(ByVal strValue As String)
        ' Text handling is left to the base SetByString. NomeTabellaOVista is the first of the two
        ' lookup values, so editing it gives the row a different key pair.
        SetByString(Table.NomeTabellaOVistaColumn, strValue)
    End Sub

    ''' <summary>
    ''' Gets NomeTabellaOVista field in a string value
    ''' </summary>
    Public Function GetNomeTabellaOVistaInString() As String
        Return Me.GetInString(Table.NomeTabellaOVistaColumn)
    End Function


    ''' <summary>
    ''' Sets NomeColonna field by a string value
    ''' </summary>
    Public Sub SetNomeColonnaByString(ByVal strValue As String)
        ' NomeColonna is the second lookup value. Together with NomeTabellaOVista, it forms the
        ' pair passed to Exists, Read and Find.
        SetByString(Table.NomeColonnaColumn, strValue)
    End Sub

    ''' <summary>
    ''' Gets NomeColonna field in a string value
    ''' </summary>
    Public Function GetNomeColonnaInString() As String
        Return Me.GetInString(Table.NomeColonnaColumn)
    End Function


    ''' <summary>
    ''' Sets Testo field by a string value
    ''' </summary>
    Public Sub SetTestoByString(ByVal strValue As String)
        SetByString(Table.TestoColumn, strValue)
    End Sub

    ''' <summary>
    ''' Gets Testo field in a string value
    ''' </summary>
    Public Function GetTestoInString() As String
        Return Me.GetInString(Table.TestoColumn)
    End Function


    ''' <summary>
    ''' Sets Utilizzata field by a string value
    ''' </summary>
    Public Sub SetUtilizzataByString(ByVal strValue As String)
        ' Utilizzata and the Visualizzata and Ricerca fields below are set the same way: the text
        ' is handed to the base with no check here.
        SetByString(Table.UtilizzataColumn, strValue)
    End Sub

    ''' <summary>
    ''' Gets Utilizzata field in a string value
    ''' </summary>
    Public Function GetUtilizzataInString() As String
        Return Me.GetInString(Table.UtilizzataColumn)
    End Function


    ''' <summary>
    ''' Sets VisualizzataStandard field by a string value
    ''' </summary>
    Public Sub SetVisualizzataStandardByString(ByVal strValue As String)
        SetByString(Table.VisualizzataStandardColumn, strValue)
    End Sub

    ''' <summary>
    ''' Gets VisualizzataStandard field in a string value
    ''' </summary>
    Public Function GetVisualizzataStandardInString() As String
        Return Me.GetInString(Table.VisualizzataStandardColumn)
    End Function


    ''' <summary>
    ''' Sets VisualizzataLunghezza field by a string value
    ''' </summary>
    Public Sub SetVisualizzataLunghezzaByString(ByVal strValue As String)
        SetByString(Table.VisualizzataLunghezzaColumn, strValue)
    End Sub

    ''' <summary>
    ''' Gets VisualizzataLunghezza field in a string value
    ''' </summary>
    Public Function GetVisualizzataLunghezzaInString() As String
        Return Me.GetInString(Table.VisualizzataLunghezzaColumn)
    End Function


    ''' <summary>
    ''' Sets VisualizzataSequenza field by a string value
    ''' </summary>
    Public Sub SetVisualizzataSequenzaByString(ByVal strValue As String)
        SetByString(Table.VisualizzataSequenzaColumn, strValue)
    End Sub

    ''' <summary>
    ''' Gets VisualizzataSequenza field in a string value
    ''' </summary>
    Public Function GetVisualizzataSequenzaInString() As String
        Return Me.GetInString(Table.VisualizzataSequenzaColumn)
    End Function


    ''' <summary>
    ''' Sets RicercaStandard field by a string value
    ''' </summary>
    Public Sub SetRicercaStandardByString(ByVal strValue As String)
        SetByString(Table.RicercaStandardColumn, strValue)
    End Sub

    ''' <summary>
    ''' Gets RicercaStandard field in a string value
    ''' </summary>
    Public Function GetRicercaStandardInString() As String
        Return Me.GetInString(Table.RicercaStandardColumn)
    End Function


    ''' <summary>
    ''' Sets RicercaSequenza field by a string value
    ''' </summary>
    Public Sub SetRicercaSequenzaByString(ByVal strValue As String)
        SetByString(Table.RicercaSequenzaColumn, strValue)
    End Sub

    ''' <summary>
    ''' Gets RicercaSequenza field in a string value
    ''' </summary>
    Public Function GetRicercaSequenzaInString() As String
        Return Me.GetInString(Table.RicercaSequenzaColumn)
    End Function


    ''' <summary>
    ''' Sets UtenteCreazione field by a string value
    ''' </summary>
    Public Sub SetUtenteCreazioneByString(ByVal strValue As String)
        SetByString(Table.UtenteCreazioneColumn, strValue)
    End Sub

    ''' <summary>
    ''' Gets UtenteCreazione field in a string value
    ''' </summary>
    Public Function GetUtenteCreazioneInString() As String
        Return Me.GetInString(Table.UtenteCreazioneColumn)
    End Function


    ''' <summary>
    ''' Sets DataCreazione field by a string value
    ''' </summary>
    Public Sub SetDataCreazioneByString(ByVal strValue As String)
        SetByString(Table.DataCreazioneColumn, strValue)
    End Sub

    ''' <summary>
    ''' Gets DataCreazione field in a string value
    ''' </summary>
    Public Function GetDataCreazioneInString() As String
        Return Me.GetInString(Table.DataCreazioneColumn)
    End Function


    ''' <summary>
    ''' Sets UtenteModifica field by a string value
    ''' </summary>
    Public Sub SetUtenteModificaByString(ByVal strValue As String)
        SetByString(Table.UtenteModificaColumn, strValue)
    End Sub

    ''' <summary>
    ''' Gets UtenteModifica field in a string value
    ''' </summary>
    Public Function GetUtenteModificaInString() As String
        Return Me.GetInString(Table.UtenteModificaColumn)
    End Function


    ''' <summary>
    ''' Sets DataModifica field by a string value
    ''' </summary>
    Public Sub SetDataModificaByString(ByVal strValue As String)
        SetByString(Table.DataModificaColumn, strValue)
    End Sub

    ''' <summary>
    ''' Gets DataModifica field in a string value
    ''' </summary>
    Public Function GetDataModificaInString() As String
        Return Me.GetInString(Table.DataModificaColumn)
    End Function


    ''' <summary>
    ''' Sets __AutoNodo field by a string value
    ''' </summary>
    Public Sub Set__AutoNodoByString(ByVal strValue As String)
        SetByString(Table.__AutoNodoColumn, strValue)
    End Sub

    ''' <summary>
    ''' Gets __AutoNodo field in a string value
    ''' </summary>
    Public Function Get__AutoNodoInString() As String
        Return Me.GetInString(Table.__AutoNodoColumn)
    End Function


    ''' <summary>
    ''' Creates a new row
    ''' </summary>
    Public Shadows Function NewRow(Optional ByVal fillData As Boolean = False, Optional ByVal onlyNOTNULLColumns As Boolean = True) As FdDataset.VellelioTabelleDettaglioRow
        ' With no arguments this means fillData False and onlyNOTNULLColumns True. The base row is
        ' cast, so a row of another type throws InvalidCastException.
        Return DirectCast(MyBase.NewRow(fillData, onlyNOTNULLColumns), FdDataset.VellelioTabelleDettaglioRow)
    End Function

    ''' <summary>
    ''' Check existence of row with provided key in the database
    ''' </summary>
    ''' <returns>True if the record exists</returns>
    Public Overloads Function Exists(ByVal NomeTabellaOVista As System.String, ByVal NomeColonna As System.String) As Boolean
        ' Dim pars(1) holds two elements, at indexes 0 and 1, because the bound is the upper
        ' index, not the count.
        Dim pars(1) As Object
        ' The array carries no names, so the base can only tell the values apart by position: the
        ' table or view name at 0 and the column name at 1. Swapping them looks up the reversed
        ' pair.
        pars(0) = NomeTabellaOVista
        pars(1) = NomeColonna
        Return MyBase.Exists(pars)
    End Function

    ''' <summary>
    ''' Check existence of row with provided key in the database
    ''' </summary>
    ''' <returns>True if the record exists</returns>
    Public Overloads Function Exists(ByVal NomeTabellaOVista As Object, ByVal NomeColonna As Object) As Boolean
        ' This overload is chosen when an argument is typed Object; two String arguments bind to
        ' the overload above. Both build the same two-element array.
        Dim pars(1) As Object
        pars(0) = NomeTabellaOVista
        pars(1) = NomeColonna
        Return MyBase.Exists(pars)
    End Function

    ''' <summary>
    ''' Search record from database by key.
    ''' </summary>
    ''' <returns>True if found</returns>
    Public Overloads Function Read(ByVal NomeTabellaOVista As System.String, ByVal NomeColonna As System.String) As Boolean
        ' Read and Find take only Strings for both parts of the key. The Object forms exist only
        ' for Exists, FillByPrimaryKeys and LoadByPrimaryKeys.
        Dim pars(1) As Object
        pars(0) = NomeTabellaOVista
        pars(1) = NomeColonna
        Return MyBase.Read(pars)
    End Function

    ''' <summary>
    ''' Search record by key.
    ''' </summary>
    ''' <returns>True if found</returns>
    Public Overloads Function Find(ByVal NomeTabellaOVista As System.String, ByVal NomeColonna As System.String) As Boolean
        ' Same order as in Exists and Read.
        Dim pars(1) As Object
        pars(0) = NomeTabellaOVista
        pars(1) = NomeColonna
        Return MyBase.Find(pars)
    End Function

    ''' <summary>
    ''' Fills the current DataTable with data into the database.
    ''' </summary>
    ''' <returns>Count of returned rows.</returns>
    Public Overloads Function FillByPrimaryKeys(ByVal NomeTabellaOVista As Object, ByVal NomeColonna As Object) As Integer
        ' The array goes to the base Fill here, and to the base Load in LoadByPrimaryKeys. The row
        ' count is returned as the base gives it.
        Dim pars(1) As Object
        pars(0) = NomeTabellaOVista
        pars(1) = NomeColonna
        Return MyBase.Fill(pars)
    End Function

    ''' <summary>
    ''' Load the current DataTable with data into the database.
    ''' </summary>
    ''' <returns>Count of returned rows.</returns>
    Public Overloads Function LoadByPrimaryKeys(ByVal NomeTabellaOVista As Object, ByVal NomeColonna As Object) As Integer
        ' Keep the order used in the other lookups: table or view name first, then column name.
        Dim pars(1) As Object
        pars(0) = NomeTabellaOVista
        pars(1) = NomeColonna
        Return MyBase.Load(pars)
    End Function


End Class
