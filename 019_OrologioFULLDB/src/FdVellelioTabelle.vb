Imports Vellelio.Data
Imports Vellelio.Core

''' <summary>
''' Typed wrapper over the base FdTable for the VellelioTabelle table. Every lookup below passes a
''' single key value, NomeTabellaOVista.
''' </summary>
Public Class FdVellelioTabelle
    Inherits Vellelio.Data.FdTable

#Region "constructors"

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal Table As FdDataset.VellelioTabelleDataTable)
        MyBase.New(Table)
    End Sub

    Public Sub New(ByVal dataBase As Vellelio.Data.FdDatabase, ByVal Table As FdDataset.VellelioTabelleDataTable)
        MyBase.New(dataBase, Table)
    End Sub

#End Region

#Region "Properties"

    ''' <summary>
    ''' The represented DataTable
    ''' </summary>
    Public Overridable Shadows Property Table() As FdDataset.VellelioTabelleDataTable
        Get
            ' DirectCast throws InvalidCastException for a table of another type and returns
            ' Nothing for a Nothing table. Every column property and string accessor goes through
            ' this getter, so they share both outcomes.
            Return DirectCast(MyBase.Table, FdDataset.VellelioTabelleDataTable)
        End Get
        Set(ByVal Value As FdDataset.VellelioTabelleDataTable)
            ' This is Shadows, not Overrides. Code that holds this object as an FdTable uses the
            ' base Table property and never reaches this typed getter or setter.
            MyBase.Table = Value
        End Set
    End Property

    Public ReadOnly Property rowguidColumn() As System.Data.DataColumn
        Get
            ' The column comes from whatever table is assigned at call time, so replacing Table
            ' changes what this returns. With Table set to Nothing, this throws
            ' NullReferenceException.
            Return Table.rowguidColumn
        End Get
    End Property

    Public ReadOnly Property NomeTabellaOVistaColumn() As System.Data.DataColumn
        Get
            Return Table.NomeTabellaOVistaColumn
        End Get
    End Property

    Public ReadOnly Property StandardColumn() As System.Data.DataColumn
        Get
            Return Table.StandardColumn
        End Get
    End Property

    Public ReadOnly Property TraduzioneColumn() As System.Data.DataColumn
        Get
            Return Table.TraduzioneColumn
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
    Public Shadows ReadOnly Property Row() As FdDataset.VellelioTabelleRow
        Get
            ' Same cast rule as Table: a current row of another row type throws
            ' InvalidCastException, and a Nothing row stays Nothing.
            Return DirectCast(MyBase.Row, FdDataset.VellelioTabelleRow)
        End Get
    End Property

#End Region

    ''' <summary>
    ''' Sets rowguid field by a string value
    ''' </summary>
    Public Sub SetrowguidByString(ByVal strValue As String)
        ' Parsing and storing the text is left to the base SetByString. This only picks the
        ' column, taken from the current Table.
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
        ' NomeTabellaOVista is also the lookup key, so changing it on the current row changes the
        ' key the row carries.
        SetByString(Table.NomeTabellaOVistaColumn, strValue)
    End Sub

    ''' <summary>
    ''' Gets NomeTabellaOVista field in a string value
    ''' </summary>
    Public Function GetNomeTabellaOVistaInString() As String
        Return Me.GetInString(Table.NomeTabellaOVistaColumn)
    End Function


    ''' <summary>
    ''' Sets Standard field by a string value
    ''' </summary>
    Public Sub SetStandardByString(ByVal strValue As String)
        SetByString(Table.StandardColumn, strValue)
    End Sub

    ''' <summary>
    ''' Gets Standard field in a string value
    ''' </summary>
    Public Function GetStandardInString() As String
        Return Me.GetInString(Table.StandardColumn)
    End Function


    ''' <summary>
    ''' Sets Traduzione field by a string value
    ''' </summary>
    Public Sub SetTraduzioneByString(ByVal strValue As String)
        SetByString(Table.TraduzioneColumn, strValue)
    End Sub

    ''' <summary>
    ''' Gets Traduzione field in a string value
    ''' </summary>
    Public Function GetTraduzioneInString() As String
        Return Me.GetInString(Table.TraduzioneColumn)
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
    Public Shadows Function NewRow(Optional ByVal fillData As Boolean = False, Optional ByVal onlyNOTNULLColumns As Boolean = True) As FdDataset.VellelioTabelleRow
        ' Called with no arguments, this passes fillData False and onlyNOTNULLColumns True. The
        ' base result is cast to the typed row, so a row of another type throws
        ' InvalidCastException.
        Return DirectCast(MyBase.NewRow(fillData, onlyNOTNULLColumns), FdDataset.VellelioTabelleRow)
    End Function

    ''' <summary>
    ''' Check existence of row with provided key in the database
    ''' </summary>
    ''' <returns>True if the record exists</returns>
    Public Overloads Function Exists(ByVal NomeTabellaOVista As System.String) As Boolean
        ' Dim pars(0) gives an array with one element at index 0, because VB takes the upper
        ' bound, not the count.
        Dim pars(0) As Object
        pars(0) = NomeTabellaOVista
        Return MyBase.Exists(pars)
    End Function

    ''' <summary>
    ''' Check existence of row with provided key in the database
    ''' </summary>
    ''' <returns>True if the record exists</returns>
    Public Overloads Function Exists(ByVal NomeTabellaOVista As Object) As Boolean
        ' This overload is taken when the argument is typed Object; a String argument binds to the
        ' overload above. Both send the same one-element array to the base.
        Dim pars(0) As Object
        pars(0) = NomeTabellaOVista
        Return MyBase.Exists(pars)
    End Function

    ''' <summary>
    ''' Search record from database by key.
    ''' </summary>
    ''' <returns>True if found</returns>
    Public Overloads Function Read(ByVal NomeTabellaOVista As System.String) As Boolean
        ' Read and Find exist only with a String key, unlike Exists, FillByPrimaryKeys and
        ' LoadByPrimaryKeys.
        Dim pars(0) As Object
        pars(0) = NomeTabellaOVista
        Return MyBase.Read(pars)
    End Function

    ''' <summary>
    ''' Search record by key.
    ''' </summary>
    ''' <returns>True if found</returns>
    Public Overloads Function Find(ByVal NomeTabellaOVista As System.String) As Boolean
        Dim pars(0) As Object
        pars(0) = NomeTabellaOVista
        Return MyBase.Find(pars)
    End Function

    ''' <summary>
    ''' Fills the current DataTable with data into the database.
    ''' </summary>
    ''' <returns>Count of returned rows.</returns>
    Public Overloads Function FillByPrimaryKeys(ByVal NomeTabellaOVista As Object) As Integer
        Dim pars(0) As Object
        pars(0) = NomeTabellaOVista
        ' FillByPrimaryKeys goes to the base Fill and LoadByPrimaryKeys to the base Load, both
        ' with the same key array. The count is returned as the base gives it.
        Return MyBase.Fill(pars)
    End Function

    ''' <summary>
    ''' Load the current DataTable with data into the database.
    ''' </summary>
    ''' <returns>Count of returned rows.</returns>
    Public Overloads Function LoadByPrimaryKeys(ByVal NomeTabellaOVista As Object) As Integer
        Dim pars(0) As Object
        pars(0) = NomeTabellaOVista
        Return MyBase.Load(pars)
    End Function


End Class
