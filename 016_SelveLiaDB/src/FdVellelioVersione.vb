Option Infer On

Imports Vellelio.Data
Imports Vellelio.Core

''' <summary>
''' Typed wrapper over the base FdTable for VellelioVersione. Its only lookup value is Chiave, typed
''' Int32 wherever an overload gives it a type.
''' </summary>
Public Class FdVellelioVersione
    Inherits Vellelio.Data.FdTable

#Region "constructors"

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal Table As FdDataset.VellelioVersioneDataTable)
        MyBase.New(Table)
    End Sub

    Public Sub New(ByVal dataBase As Vellelio.Data.FdDatabase, ByVal Table As FdDataset.VellelioVersioneDataTable)
        MyBase.New(dataBase, Table)
    End Sub

#End Region

#Region "Properties"

    ''' <summary>
    ''' The represented DataTable
    ''' </summary>
    Public Overridable Shadows Property Table() As FdDataset.VellelioVersioneDataTable
        Get
            ' This throws InvalidCastException if the base table is not a VellelioVersioneDataTable;
            ' a Nothing table is returned as Nothing.
            Return DirectCast(MyBase.Table, FdDataset.VellelioVersioneDataTable)
        End Get
        Set(ByVal Value As FdDataset.VellelioVersioneDataTable)
            ' Because this is Shadows, callers using an FdTable reference reach the base property,
            ' not this one.
            MyBase.Table = Value
        End Set
    End Property

    Public ReadOnly Property rowguidColumn() As System.Data.DataColumn
        Get
            Return Table.rowguidColumn
        End Get
    End Property

    Public ReadOnly Property ChiaveColumn() As System.Data.DataColumn
        Get
            ' The column is looked up on the table assigned at call time; this throws
            ' NullReferenceException when Table is Nothing.
            Return Table.ChiaveColumn
        End Get
    End Property

    Public ReadOnly Property VersioneColumn() As System.Data.DataColumn
        Get
            Return Table.VersioneColumn
        End Get
    End Property

    Public ReadOnly Property ModificatoColumn() As System.Data.DataColumn
        Get
            Return Table.ModificatoColumn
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
    Public Shadows ReadOnly Property Row() As FdDataset.VellelioVersioneRow
        Get
            ' Another row type throws InvalidCastException; Nothing stays Nothing.
            Return DirectCast(MyBase.Row, FdDataset.VellelioVersioneRow)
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
    ''' Sets Chiave field by a string value
    ''' </summary>
    Public Sub SetChiaveByString(ByVal strValue As String)
        ' Chiave is the lookup key. The text is handed to the base SetByString, which decides how
        ' it is stored.
        SetByString(Table.ChiaveColumn, strValue)
    End Sub

    ''' <summary>
    ''' Gets Chiave field in a string value
    ''' </summary>
    Public Function GetChiaveInString() As String
        Return Me.GetInString(Table.ChiaveColumn)
    End Function


    ''' <summary>
    ''' Sets Versione field by a string value
    ''' </summary>
    Public Sub SetVersioneByString(ByVal strValue As String)
        SetByString(Table.VersioneColumn, strValue)
    End Sub

    ''' <summary>
    ''' Gets Versione field in a string value
    ''' </summary>
    Public Function GetVersioneInString() As String
        Return Me.GetInString(Table.VersioneColumn)
    End Function


    ''' <summary>
    ''' Sets Modificato field by a string value
    ''' </summary>
    Public Sub SetModificatoByString(ByVal strValue As String)
        SetByString(Table.ModificatoColumn, strValue)
    End Sub

    ''' <summary>
    ''' Gets Modificato field in a string value
    ''' </summary>
    Public Function GetModificatoInString() As String
        Return Me.GetInString(Table.ModificatoColumn)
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
    Public Shadows Function NewRow(Optional ByVal fillData As Boolean = False, Optional ByVal onlyNOTNULLColumns As Boolean = True) As FdDataset.VellelioVersioneRow
        ' The defaults are fillData False and onlyNOTNULLColumns True. The cast throws
        ' InvalidCastException for a row of another type.
        Return DirectCast(MyBase.NewRow(fillData, onlyNOTNULLColumns), FdDataset.VellelioVersioneRow)
    End Function

    ''' <summary>
    ''' Check existence of row with provided key in the database
    ''' </summary>
    ''' <returns>True if the record exists</returns>
    Public Overloads Function Exists(ByVal Chiave As System.Int32) As Boolean
        Dim pars(0) As Object
        ' The Int32 is boxed into the Object array, so the base receives an Integer, not a String.
        pars(0) = Chiave
        Return MyBase.Exists(pars)
    End Function

    ''' <summary>
    ''' Check existence of row with provided key in the database
    ''' </summary>
    ''' <returns>True if the record exists</returns>
    Public Overloads Function Exists(ByVal Chiave As Object) As Boolean
        ' This overload is taken for Object arguments, including a Long or a String, since only
        ' Object is a widening match for them. The value goes into the array as given, with no
        ' conversion to Int32.
        Dim pars(0) As Object
        pars(0) = Chiave
        Return MyBase.Exists(pars)
    End Function

    ''' <summary>
    ''' Search record from database by key.
    ''' </summary>
    ''' <returns>True if found</returns>
    Public Overloads Function Read(ByVal Chiave As System.Int32) As Boolean
        ' Read and Find take only Int32. Converting a Long of 2147483648 to call them throws
        ' OverflowException, since Int32 ends at 2147483647.
        Dim pars(0) As Object
        pars(0) = Chiave
        Return MyBase.Read(pars)
    End Function

    ''' <summary>
    ''' Search record by key.
    ''' </summary>
    ''' <returns>True if found</returns>
    Public Overloads Function Find(ByVal Chiave As System.Int32) As Boolean
        Dim pars(0) As Object
        pars(0) = Chiave
        Return MyBase.Find(pars)
    End Function

    ''' <summary>
    ''' Fills the current DataTable with data into the database.
    ''' </summary>
    ''' <returns>Count of returned rows.</returns>
    Public Overloads Function FillByPrimaryKeys(ByVal Chiave As Object) As Integer
        ' FillByPrimaryKeys and LoadByPrimaryKeys take an Object key, so it reaches the base Fill
        ' or Load as given. The count is the base's, unchanged.
        Dim pars(0) As Object
        pars(0) = Chiave
        Return MyBase.Fill(pars)
    End Function

    ''' <summary>
    ''' Load the current DataTable with data into the database.
    ''' </summary>
    ''' <returns>Count of returned rows.</returns>
    Public Overloads Function LoadByPrimaryKeys(ByVal Chiave As Object) As Integer
        Dim pars(0) As Object
        pars(0) = Chiave
        Return MyBase.Load(pars)
    End Function


End Class

''' <summary>
''' Literal names, not read from the DataTable, so a database rename needs a matching change here.
''' </summary>
Public Class FdVellelioVersioneSchema

    Public Shared Function GetTableName() As String
        Return "VellelioVersione"
    End Function

    Public Shared Function GetrowguidColumnName() As String
        Return "rowguid"
    End Function

    Public Shared Function GetChiaveColumnName() As String
        Return "Chiave"
    End Function

    Public Shared Function GetVersioneColumnName() As String
        Return "Versione"
    End Function

    Public Shared Function GetModificatoColumnName() As String
        Return "Modificato"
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
        ' The double underscore belongs to the name.
        Return "__AutoNodo"
    End Function

End Class
