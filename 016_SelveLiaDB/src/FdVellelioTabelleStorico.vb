Option Infer On

Imports Vellelio.Data
Imports Vellelio.Core

''' <summary>
''' Typed wrapper over the base FdTable for VellelioTabelleStorico. Its single lookup value is Tabella,
''' not NomeTabellaOVista as in the other table classes.
''' </summary>
Public Class FdVellelioTabelleStorico
    Inherits Vellelio.Data.FdTable

#Region "constructors"

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal Table As FdDataset.VellelioTabelleStoricoDataTable)
        MyBase.New(Table)
    End Sub

    Public Sub New(ByVal dataBase As Vellelio.Data.FdDatabase, ByVal Table As FdDataset.VellelioTabelleStoricoDataTable)
        MyBase.New(dataBase, Table)
    End Sub

#End Region

#Region "Properties"

    ''' <summary>
    ''' The represented DataTable
    ''' </summary>
    Public Overridable Shadows Property Table() As FdDataset.VellelioTabelleStoricoDataTable
        Get
            ' DirectCast throws InvalidCastException when the base holds another table type and
            ' returns Nothing for a Nothing table.
            Return DirectCast(MyBase.Table, FdDataset.VellelioTabelleStoricoDataTable)
        End Get
        Set(ByVal Value As FdDataset.VellelioTabelleStoricoDataTable)
            ' Because this is Shadows, code that holds the object as an FdTable skips this setter.
            MyBase.Table = Value
        End Set
    End Property

    Public ReadOnly Property rowguidColumn() As System.Data.DataColumn
        Get
            Return Table.rowguidColumn
        End Get
    End Property

    Public ReadOnly Property TabellaColumn() As System.Data.DataColumn
        Get
            ' The column is taken from the table assigned at call time; this throws
            ' NullReferenceException when Table is Nothing.
            Return Table.TabellaColumn
        End Get
    End Property

    Public ReadOnly Property ImpostaAutonodoAMenoUnoColumn() As System.Data.DataColumn
        Get
            Return Table.ImpostaAutonodoAMenoUnoColumn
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
    Public Shadows ReadOnly Property Row() As FdDataset.VellelioTabelleStoricoRow
        Get
            ' The base current row is cast here: another row type throws InvalidCastException, and
            ' Nothing stays Nothing.
            Return DirectCast(MyBase.Row, FdDataset.VellelioTabelleStoricoRow)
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
    ''' Sets Tabella field by a string value
    ''' </summary>
    Public Sub SetTabellaByString(ByVal strValue As String)
        ' Tabella is the lookup key, so changing it on the current row changes the key the row
        ' carries. The base does the parsing of the text.
        SetByString(Table.TabellaColumn, strValue)
    End Sub

    ''' <summary>
    ''' Gets Tabella field in a string value
    ''' </summary>
    Public Function GetTabellaInString() As String
        Return Me.GetInString(Table.TabellaColumn)
    End Function


    ''' <summary>
    ''' Sets ImpostaAutonodoAMenoUno field by a string value
    ''' </summary>
    Public Sub SetImpostaAutonodoAMenoUnoByString(ByVal strValue As String)
        ' The text is passed unchanged to the base SetByString for this column.
        SetByString(Table.ImpostaAutonodoAMenoUnoColumn, strValue)
    End Sub

    ''' <summary>
    ''' Gets ImpostaAutonodoAMenoUno field in a string value
    ''' </summary>
    Public Function GetImpostaAutonodoAMenoUnoInString() As String
        Return Me.GetInString(Table.ImpostaAutonodoAMenoUnoColumn)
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
    Public Shadows Function NewRow(Optional ByVal fillData As Boolean = False, Optional ByVal onlyNOTNULLColumns As Boolean = True) As FdDataset.VellelioTabelleStoricoRow
        ' The defaults ask for fillData False and onlyNOTNULLColumns True. The result is cast, so
        ' a row of another type throws InvalidCastException.
        Return DirectCast(MyBase.NewRow(fillData, onlyNOTNULLColumns), FdDataset.VellelioTabelleStoricoRow)
    End Function

    ''' <summary>
    ''' Check existence of row with provided key in the database
    ''' </summary>
    ''' <returns>True if the record exists</returns>
    Public Overloads Function Exists(ByVal Tabella As System.String) As Boolean
        ' This is a one-element array, because pars(0) sets the upper bound to 0.
        Dim pars(0) As Object
        pars(0) = Tabella
        Return MyBase.Exists(pars)
    End Function

    ''' <summary>
    ''' Check existence of row with provided key in the database
    ''' </summary>
    ''' <returns>True if the record exists</returns>
    Public Overloads Function Exists(ByVal Tabella As Object) As Boolean
        ' This overload is used for Object arguments; a String binds to the overload above. Both
        ' pass the same array.
        Dim pars(0) As Object
        pars(0) = Tabella
        Return MyBase.Exists(pars)
    End Function

    ''' <summary>
    ''' Search record from database by key.
    ''' </summary>
    ''' <returns>True if found</returns>
    Public Overloads Function Read(ByVal Tabella As System.String) As Boolean
        ' Read and Find accept only a String Tabella.
        Dim pars(0) As Object
        pars(0) = Tabella
        Return MyBase.Read(pars)
    End Function

    ''' <summary>
    ''' Search record by key.
    ''' </summary>
    ''' <returns>True if found</returns>
    Public Overloads Function Find(ByVal Tabella As System.String) As Boolean
        Dim pars(0) As Object
        pars(0) = Tabella
        Return MyBase.Find(pars)
    End Function

    ''' <summary>
    ''' Fills the current DataTable with data into the database.
    ''' </summary>
    ''' <returns>Count of returned rows.</returns>
    Public Overloads Function FillByPrimaryKeys(ByVal Tabella As Object) As Integer
        Dim pars(0) As Object
        pars(0) = Tabella
        ' The same array goes to the base Fill here, and to the base Load in LoadByPrimaryKeys.
        ' The count is returned unchanged.
        Return MyBase.Fill(pars)
    End Function

    ''' <summary>
    ''' Load the current DataTable with data into the database.
    ''' </summary>
    ''' <returns>Count of returned rows.</returns>
    Public Overloads Function LoadByPrimaryKeys(ByVal Tabella As Object) As Integer
        Dim pars(0) As Object
        pars(0) = Tabella
        Return MyBase.Load(pars)
    End Function


End Class

''' <summary>
''' Literal names, not read from the DataTable, so a database rename needs a matching change here.
''' The key column is Tabella.
''' </summary>
Public Class FdVellelioTabelleStoricoSchema

    Public Shared Function GetTableName() As String
        Return "VellelioTabelleStorico"
    End Function

    Public Shared Function GetrowguidColumnName() As String
        Return "rowguid"
    End Function

    Public Shared Function GetTabellaColumnName() As String
        Return "Tabella"
    End Function

    Public Shared Function GetImpostaAutonodoAMenoUnoColumnName() As String
        Return "ImpostaAutonodoAMenoUno"
    End Function

    Public Shared Function GetUtenteCreazioneColumnName() As String
        Return "UtenteCreazione"
    End Function

    Public Shared Function GetDataCreazioneColumnName() As String
        Return "DataCreazione"
    End Function

    Public Shared Function GetUtenteModificaColumnName() As String
        Return "UtenteModifica"
    End Function

    Public Shared Function GetDataModificaColumnName() As String
        Return "DataModifica"
    End Function

    Public Shared Function Get__AutoNodoColumnName() As String
        ' The leading double underscore is part of the name.
        Return "__AutoNodo"
    End Function

End Class
