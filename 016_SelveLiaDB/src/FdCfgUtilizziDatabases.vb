' Wraps the CfgUtilizziDatabases table in a typed layer over FdTable. Table and Row are narrowed
' to the dataset's CfgUtilizziDatabases types, and the remaining members forward to the base.
' Column properties and string accessors read their column from the current Table, while Exists,
' Read, Find, Fill and Load pack the single UtilizzoDatabase key value into an Object array first.
' The class keeps no state beyond what FdTable holds. FdCfgUtilizziDatabasesSchema supplies the
' same names as literal strings and shares nothing with the wrapper at runtime.
Imports Vellelio
Imports Vellelio.DB
Imports Vellelio.Data
Imports SelveLia.DB.FdDataset

''' <summary>
''' Table, Row, Find and NewRow hide the FdTable members of the same name, so a reference declared
''' as FdTable calls the base versions and receives untyped results.
''' </summary>
Public Class FdCfgUtilizziDatabases
    Inherits FdTable


    '''<exclude/>
    Public Sub New()
        MyBase.New()
    End Sub

    '''<exclude/>
    Public Sub New(ByVal Table As FdDataset.CfgUtilizziDatabasesDataTable)
        ' Passes only the table; the constructor after this one is the only form shown that also
        ' hands FdTable a database.
        MyBase.New(Table)
    End Sub

    '''<exclude/>
    Public Sub New(ByVal dataBase As Data.FdDatabase, ByVal Table As FdDataset.CfgUtilizziDatabasesDataTable)
        MyBase.New(dataBase, Table)
    End Sub


    ''' <summary>
    ''' The getter converts the base table to CfgUtilizziDatabasesDataTable on every read, so the
    ''' base must hold that exact type. A subclass that overrides this property changes the table
    ''' that every column member below uses.
    ''' </summary>
    Public Overridable Shadows Property Table() As FdDataset.CfgUtilizziDatabasesDataTable
        Get
            Return MyBase.Table
        End Get
        Set(ByVal value As FdDataset.CfgUtilizziDatabasesDataTable)
            MyBase.Table = value
        End Set
    End Property


    ''' <summary>
    ''' Each column property looks its column up on the current Table at call time, so no stale
    ''' column survives a table swap. With Table unset, the lookup throws a NullReferenceException.
    ''' </summary>
    Public ReadOnly Property rowguidColumn() As DataColumn
        Get
            Return Table.rowguidColumn
        End Get
    End Property


    Public ReadOnly Property UtilizzoDatabaseColumn() As DataColumn
        Get
            Return Table.UtilizzoDatabaseColumn
        End Get
    End Property


    Public ReadOnly Property DescrizioneColumn() As DataColumn
        Get
            Return Table.DescrizioneColumn
        End Get
    End Property


    Public ReadOnly Property PathColumn() As DataColumn
        Get
            Return Table.PathColumn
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


    Public ReadOnly Property __AutoNodoColumn() As DataColumn
        Get
            Return Table.__AutoNodoColumn
        End Get
    End Property


    ''' <summary>
    ''' Retypes whatever row the base exposes, so the base row must be a CfgUtilizziDatabasesRow.
    ''' </summary>
    Public Shadows ReadOnly Property Row() As FdDataset.CfgUtilizziDatabasesRow
        Get
            Return MyBase.Row
        End Get
    End Property


    ''' <summary>
    ''' All the string accessors share one shape: they choose a column and let SetByString or
    ''' GetInString do the conversion. Adding a column means adding another pair like these.
    ''' </summary>
    Public Sub SetrowguidByString(ByVal strValue As String)
        Me.SetByString(Table.rowguidColumn, strValue)
    End Sub

    Public Function GetrowguidInString() As String
        Return Me.GetInString(Table.rowguidColumn)
    End Function


    Public Sub SetUtilizzoDatabaseByString(ByVal strValue As String)
        Me.SetByString(Table.UtilizzoDatabaseColumn, strValue)
    End Sub

    Public Function GetUtilizzoDatabaseInString() As String
        Return Me.GetInString(Table.UtilizzoDatabaseColumn)
    End Function


    Public Sub SetDescrizioneByString(ByVal strValue As String)
        Me.SetByString(Table.DescrizioneColumn, strValue)
    End Sub

    Public Function GetDescrizioneInString() As String
        Return Me.GetInString(Table.DescrizioneColumn)
    End Function


    ''' <summary>
    ''' Path gets no special handling here; any checks on the value belong to FdTable.SetByString.
    ''' </summary>
    Public Sub SetPathByString(ByVal strValue As String)
        Me.SetByString(Table.PathColumn, strValue)
    End Sub

    Public Function GetPathInString() As String
        Return Me.GetInString(Table.PathColumn)
    End Function


    Public Sub SetUtenteCreazioneByString(ByVal strValue As String)
        Me.SetByString(Table.UtenteCreazioneColumn, strValue)
    End Sub

    Public Function GetUtenteCreazioneInString() As String
        Return Me.GetInString(Table.UtenteCreazioneColumn)
    End Function


    Public Sub SetDataCreazioneByString(ByVal strValue As String)
        Me.SetByString(Table.DataCreazioneColumn, strValue)
    End Sub

    Public Function GetDataCreazioneInString() As String
        Return Me.GetInString(Table.DataCreazioneColumn)
    End Function


    Public Sub SetUtenteModificaByString(ByVal strValue As String)
        Me.SetByString(Table.UtenteModificaColumn, strValue)
    End Sub

    Public Function GetUtenteModificaInString() As String
        Return Me.GetInString(Table.UtenteModificaColumn)
    End Function


    Public Sub SetDataModificaByString(ByVal strValue As String)
        Me.SetByString(Table.DataModificaColumn, strValue)
    End Sub

    Public Function GetDataModificaInString() As String
        Return Me.GetInString(Table.DataModificaColumn)
    End Function


    Public Sub Set__AutoNodoByString(ByVal strValue As String)
        Me.SetByString(Table.__AutoNodoColumn, strValue)
    End Sub

    Public Function Get__AutoNodoInString() As String
        Return Me.GetInString(Table.__AutoNodoColumn)
    End Function


    ''' <summary>
    ''' Declared without Overloads or Shadows, so it hides the base NewRow by name. Both flags go
    ''' through unchanged.
    ''' </summary>
    Public Function NewRow(Optional ByVal fillData As Boolean = False, Optional ByVal onlyNOTNULLColumns As Boolean = True) As FdDataset.CfgUtilizziDatabasesRow
        Return MyBase.NewRow(fillData, onlyNOTNULLColumns)
    End Function


    '''<include file='FdDatasetDoc.xml' path='doc/funcExists_2/*'/>
    Public Overloads Function Exists(ByVal UtilizzoDatabase As String) As Boolean
        ' The key has one part, so UtilizzoDatabase alone fills the array: Exists("U1") sends
        ' {"U1"} to the base.
        Return MyBase.Exists(New Object() {UtilizzoDatabase})
    End Function

    '''<include file='FdDatasetDoc.xml' path='doc/funcExists_2/*'/>
    Public Overloads Function Exists(ByVal UtilizzoDatabase As Object) As Boolean
        ' Chosen when the argument is not statically a String; the array is built the same way.
        Return MyBase.Exists(New Object() {UtilizzoDatabase})
    End Function


    '''<include file='FdDatasetDoc.xml' path='doc/funcRead_2/*'/>
    Public Overloads Function Read(ByVal UtilizzoDatabase As String) As Boolean
        ' Unlike Exists, Read has only a String form here, so a non-String key must go to the base
        ' Read directly.
        Return MyBase.Read(New Object() {UtilizzoDatabase})
    End Function

    '''<include file='FdDatasetDoc.xml' path='doc/funcFind_2/*'/>
    Public Shadows Function Find(ByVal UtilizzoDatabase As String) As Boolean
        ' Shadows hides all base Find overloads from callers typed as this class, so only the
        ' one-key form below is visible through it.
        Return MyBase.Find(New Object() {UtilizzoDatabase})
    End Function


    '''<include file='FdDatasetDoc.xml' path='doc/funcFillByPrimaryKeys/*'/>
    Public Overloads Function FillByPrimaryKeys(ByVal UtilizzoDatabase As Object) As Integer
        ' Forwards to the base Fill, so the name FillByPrimaryKeys exists only in this wrapper.
        ' The Integer is returned as the base produces it.
        Return MyBase.Fill(New Object() {UtilizzoDatabase})
    End Function

    '''<include file='FdDatasetDoc.xml' path='doc/funcLoadByPrimaryKeys/*'/>
    Public Overloads Function LoadByPrimaryKeys(ByVal UtilizzoDatabase As Object) As Integer
        ' Forwards to the base Load in the same way, with the key as the array's only element.
        Return MyBase.Load(New Object() {UtilizzoDatabase})
    End Function


End Class


''' <summary>
''' Gives the table and column names as constant strings for code that needs names rather than
''' column objects. Nothing here checks them against FdDataset.
''' </summary>
Public Class FdCfgUtilizziDatabasesSchema
    '''<exclude/>
    Public Shared Function GetTableName() As String
        Return "CfgUtilizziDatabases"
    End Function


    '''<exclude/>
    Public Shared Function GetrowguidColumnName() As String
        Return "rowguid"
    End Function


    '''<exclude/>
    Public Shared Function GetUtilizzoDatabaseColumnName() As String
        Return "UtilizzoDatabase"
    End Function


    '''<exclude/>
    Public Shared Function GetDescrizioneColumnName() As String
        Return "Descrizione"
    End Function


    '''<exclude/>
    Public Shared Function GetPathColumnName() As String
        Return "Path"
    End Function


    '''<exclude/>
    Public Shared Function GetUtenteCreazioneColumnName() As String
        Return "UtenteCreazione"
    End Function


    '''<exclude/>
    Public Shared Function GetDataCreazioneColumnName() As String
        Return "DataCreazione"
    End Function


    '''<exclude/>
    Public Shared Function GetUtenteModificaColumnName() As String
        Return "UtenteModifica"
    End Function


    '''<exclude/>
    Public Shared Function GetDataModificaColumnName() As String
        Return "DataModifica"
    End Function


    '''<exclude/>
    Public Shared Function Get__AutoNodoColumnName() As String
        Return "__AutoNodo"
    End Function


End Class
