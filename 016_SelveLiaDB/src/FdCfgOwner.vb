' Gives typed access to the CfgOwner table on top of FdTable. FdCfgOwner narrows the base Table
' and Row to the dataset's CfgOwner types and exposes each column object, a string get/set pair
' per column, and key lookups whose single key value is Owner. Every member forwards to the base
' class, passing either a column taken from the current Table or a one-element key array, and the
' class declares no fields of its own. FdCfgOwnerSchema stands apart and returns the table and
' column names as fixed strings without consulting the dataset.
Imports Vellelio
Imports Vellelio.DB
Imports Vellelio.Data
Imports SelveLia.DB.FdDataset

''' <summary>
''' Table, Row and Find hide their FdTable counterparts through Shadows, and NewRow hides its
''' counterpart by default. Which version runs therefore depends on the declared type of the
''' reference, so code holding this object as FdTable reaches the base members, not the typed ones
''' here.
''' </summary>
Public Class FdCfgOwner
    Inherits FdTable


    '''<exclude/>
    Public Sub New()
        ' Calls only the base constructor and passes no table, so the column and accessor members
        ' rely on FdTable's own setup or a later assignment to Table.
        MyBase.New()
    End Sub

    '''<exclude/>
    Public Sub New(ByVal Table As FdDataset.CfgOwnerDataTable)
        MyBase.New(Table)
    End Sub

    '''<exclude/>
    Public Sub New(ByVal dataBase As Data.FdDatabase, ByVal Table As FdDataset.CfgOwnerDataTable)
        MyBase.New(dataBase, Table)
    End Sub


    ''' <summary>
    ''' Being Overridable, this property is what every column property and string accessor below
    ''' reads, so a subclass that overrides it redirects them all. The getter returns the base value
    ''' as a CfgOwnerDataTable and relies on the base holding that type.
    ''' </summary>
    Public Overridable Shadows Property Table() As FdDataset.CfgOwnerDataTable
        Get
            Return MyBase.Table
        End Get
        Set(ByVal value As FdDataset.CfgOwnerDataTable)
            MyBase.Table = value
        End Set
    End Property


    ''' <summary>
    ''' Column properties fetch the column from Table on each call instead of caching it, so they
    ''' follow a replaced table. With no table set, they throw a NullReferenceException.
    ''' </summary>
    Public ReadOnly Property rowguidColumn() As DataColumn
        Get
            Return Table.rowguidColumn
        End Get
    End Property


    Public ReadOnly Property OwnerColumn() As DataColumn
        Get
            Return Table.OwnerColumn
        End Get
    End Property


    Public ReadOnly Property DescrizioneColumn() As DataColumn
        Get
            Return Table.DescrizioneColumn
        End Get
    End Property


    Public ReadOnly Property ServerUnitColumn() As DataColumn
        Get
            Return Table.ServerUnitColumn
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
    ''' The base row is handed back typed as CfgOwnerRow, with the same reliance on its actual type
    ''' as the Table getter.
    ''' </summary>
    Public Shadows ReadOnly Property Row() As FdDataset.CfgOwnerRow
        Get
            Return MyBase.Row
        End Get
    End Property


    ''' <summary>
    ''' Each Set/Get pair passes a column object, never a name, to SetByString or GetInString, so
    ''' the conversion between text and the column's type happens entirely in FdTable.
    ''' </summary>
    Public Sub SetrowguidByString(ByVal strValue As String)
        Me.SetByString(Table.rowguidColumn, strValue)
    End Sub

    Public Function GetrowguidInString() As String
        Return Me.GetInString(Table.rowguidColumn)
    End Function


    Public Sub SetOwnerByString(ByVal strValue As String)
        Me.SetByString(Table.OwnerColumn, strValue)
    End Sub

    Public Function GetOwnerInString() As String
        Return Me.GetInString(Table.OwnerColumn)
    End Function


    Public Sub SetDescrizioneByString(ByVal strValue As String)
        Me.SetByString(Table.DescrizioneColumn, strValue)
    End Sub

    Public Function GetDescrizioneInString() As String
        Return Me.GetInString(Table.DescrizioneColumn)
    End Function


    Public Sub SetServerUnitByString(ByVal strValue As String)
        Me.SetByString(Table.ServerUnitColumn, strValue)
    End Sub

    Public Function GetServerUnitInString() As String
        Return Me.GetInString(Table.ServerUnitColumn)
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
    ''' The defaults, fillData False and onlyNOTNULLColumns True, are passed straight on, and the
    ''' base result is only retyped.
    ''' </summary>
    Public Function NewRow(Optional ByVal fillData As Boolean = False, Optional ByVal onlyNOTNULLColumns As Boolean = True) As FdDataset.CfgOwnerRow
        Return MyBase.NewRow(fillData, onlyNOTNULLColumns)
    End Function


    '''<include file='FdDatasetDoc.xml' path='doc/funcExists_2/*'/>
    Public Overloads Function Exists(ByVal Owner As String) As Boolean
        ' Owner is the whole key, so it travels alone: Exists("X") calls the base with {"X"}.
        Return MyBase.Exists(New Object() {Owner})
    End Function

    '''<include file='FdDatasetDoc.xml' path='doc/funcExists_2/*'/>
    Public Overloads Function Exists(ByVal Owner As Object) As Boolean
        ' A String argument binds to the overload above. Values of any other type reach the base
        ' through this overload in the same one-element array.
        Return MyBase.Exists(New Object() {Owner})
    End Function


    '''<include file='FdDatasetDoc.xml' path='doc/funcRead_2/*'/>
    Public Overloads Function Read(ByVal Owner As String) As Boolean
        Return MyBase.Read(New Object() {Owner})
    End Function

    '''<include file='FdDatasetDoc.xml' path='doc/funcFind_2/*'/>
    Public Shadows Function Find(ByVal Owner As String) As Boolean
        ' Shadows, unlike the Overloads used on Exists and Read, hides every base Find overload
        ' from callers typed as FdCfgOwner, leaving only this one-key form visible.
        Return MyBase.Find(New Object() {Owner})
    End Function


    '''<include file='FdDatasetDoc.xml' path='doc/funcFillByPrimaryKeys/*'/>
    Public Overloads Function FillByPrimaryKeys(ByVal Owner As Object) As Integer
        ' Calls the base Fill, not a base FillByPrimaryKeys, and returns its Integer unchanged.
        ' LoadByPrimaryKeys below does the same with Load.
        Return MyBase.Fill(New Object() {Owner})
    End Function

    '''<include file='FdDatasetDoc.xml' path='doc/funcLoadByPrimaryKeys/*'/>
    Public Overloads Function LoadByPrimaryKeys(ByVal Owner As Object) As Integer
        Return MyBase.Load(New Object() {Owner})
    End Function


End Class


''' <summary>
''' Holds only shared functions that return literal names. Because they never read FdDataset, they
''' match the typed table only as long as each string is kept equal to the real name.
''' </summary>
Public Class FdCfgOwnerSchema
    '''<exclude/>
    Public Shared Function GetTableName() As String
        Return "CfgOwner"
    End Function


    '''<exclude/>
    Public Shared Function GetrowguidColumnName() As String
        Return "rowguid"
    End Function


    '''<exclude/>
    Public Shared Function GetOwnerColumnName() As String
        Return "Owner"
    End Function


    '''<exclude/>
    Public Shared Function GetDescrizioneColumnName() As String
        Return "Descrizione"
    End Function


    '''<exclude/>
    Public Shared Function GetServerUnitColumnName() As String
        Return "ServerUnit"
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
