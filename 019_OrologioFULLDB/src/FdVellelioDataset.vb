' Exposes the VellelioDataset table through FdTable with typed Table, Row and NewRow members, each
' returning the base value converted to the VellelioDataset types. Column properties and string
' accessors fetch their DataColumn from the current Table on each call, so Table must be set
' first, and a new Table takes effect immediately. The key lookups wrap the single DataSet value
' in a one-element Object array and forward it to the base Exists, Read, Find, Fill or Load.
Imports Vellelio
Imports Vellelio.DB
Imports Vellelio.Data
Imports OrologioFULL.DB.FdDataset

''' <summary>
''' Typed wrapper for the VellelioDataset table. Its one-part primary key is the DataSet column,
''' and every call forwards to FdTable.
''' </summary>
Public Class FdVellelioDataset
    Inherits FdTable


    '''<exclude/>
    Public Sub New()
        ' Passes no table to the base, so Table has to be assigned before the members below are
        ' called.
        MyBase.New()
    End Sub

    '''<exclude/>
    Public Sub New(ByVal Table As FdDataset.VellelioDatasetDataTable)
        MyBase.New(Table)
    End Sub

    '''<exclude/>
    Public Sub New(ByVal dataBase As Data.FdDatabase, ByVal Table As FdDataset.VellelioDatasetDataTable)
        MyBase.New(dataBase, Table)
    End Sub


    ''' <summary>
    ''' Hides the base Table by name. The getter's implicit conversion throws InvalidCastException
    ''' if the base holds a table of another type, and the setter writes through to the base
    ''' property.
    ''' </summary>
    Public Overridable Shadows Property Table() As FdDataset.VellelioDatasetDataTable
        Get
            Return MyBase.Table
        End Get
        Set(ByVal value As FdDataset.VellelioDatasetDataTable)
            MyBase.Table = value
        End Set
    End Property


    ''' <summary>
    ''' Reads Table on every call, so it throws NullReferenceException while Table is still Nothing.
    ''' </summary>
    Public ReadOnly Property rowguidColumn() As DataColumn
        Get
            Return Table.rowguidColumn
        End Get
    End Property


    ''' <summary>
    ''' DataSet here is the key column named in the summary, not a System.Data.DataSet.
    ''' </summary>
    Public ReadOnly Property DataSetColumn() As DataColumn
        Get
            Return Table.DataSetColumn
        End Get
    End Property


    Public ReadOnly Property ProgettoNomeColumn() As DataColumn
        Get
            Return Table.ProgettoNomeColumn
        End Get
    End Property


    Public ReadOnly Property ProgettoPathColumn() As DataColumn
        Get
            Return Table.ProgettoPathColumn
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
    ''' Shadows the untyped Row. A current row of another type fails the implicit conversion, while
    ''' Nothing passes through.
    ''' </summary>
    Public Shadows ReadOnly Property Row() As FdDataset.VellelioDatasetRow
        Get
            Return MyBase.Row
        End Get
    End Property


    Public Sub SetrowguidByString(ByVal strValue As String)
        Me.SetByString(Table.rowguidColumn, strValue)
    End Sub

    Public Function GetrowguidInString() As String
        Return Me.GetInString(Table.rowguidColumn)
    End Function


    Public Sub SetDataSetByString(ByVal strValue As String)
        Me.SetByString(Table.DataSetColumn, strValue)
    End Sub

    Public Function GetDataSetInString() As String
        Return Me.GetInString(Table.DataSetColumn)
    End Function


    Public Sub SetProgettoNomeByString(ByVal strValue As String)
        Me.SetByString(Table.ProgettoNomeColumn, strValue)
    End Sub

    Public Function GetProgettoNomeInString() As String
        Return Me.GetInString(Table.ProgettoNomeColumn)
    End Function


    Public Sub SetProgettoPathByString(ByVal strValue As String)
        Me.SetByString(Table.ProgettoPathColumn, strValue)
    End Sub

    Public Function GetProgettoPathInString() As String
        Return Me.GetInString(Table.ProgettoPathColumn)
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
    ''' Both flags pass through unchanged, and the base row is converted implicitly to
    ''' VellelioDatasetRow.
    ''' </summary>
    Public Function NewRow(Optional ByVal fillData As Boolean = False, Optional ByVal onlyNOTNULLColumns As Boolean = True) As FdDataset.VellelioDatasetRow
        Return MyBase.NewRow(fillData, onlyNOTNULLColumns)
    End Function


    '''<include file='FdDatasetDoc.xml' path='doc/funcExists_2/*'/>
    Public Overloads Function Exists(ByVal DataSet As String) As Boolean
        ' Wraps the one key value in a one-element array; for example, Exists("Ore") passes
        ' {"Ore"} to the base.
        Return MyBase.Exists(New Object() {DataSet})
    End Function

    '''<include file='FdDatasetDoc.xml' path='doc/funcExists_2/*'/>
    Public Overloads Function Exists(ByVal DataSet As Object) As Boolean
        ' Takes any Object, such as DBNull.Value, which the String overload cannot accept, and the
        ' value reaches the base unchecked.
        Return MyBase.Exists(New Object() {DataSet})
    End Function


    '''<include file='FdDatasetDoc.xml' path='doc/funcRead_2/*'/>
    Public Overloads Function Read(ByVal DataSet As String) As Boolean
        ' Read and Find have only a String overload, so the caller must convert non-string keys.
        Return MyBase.Read(New Object() {DataSet})
    End Function

    '''<include file='FdDatasetDoc.xml' path='doc/funcFind_2/*'/>
    Public Shadows Function Find(ByVal DataSet As String) As Boolean
        ' Shadows hides every base Find by name, leaving this one-key form as the only Find
        ' visible on the typed class.
        Return MyBase.Find(New Object() {DataSet})
    End Function


    '''<include file='FdDatasetDoc.xml' path='doc/funcFillByPrimaryKeys/*'/>
    Public Overloads Function FillByPrimaryKeys(ByVal DataSet As Object) As Integer
        ' Returns the base Fill result as it is. A distinct name keeps the base Fill callable as
        ' well.
        Return MyBase.Fill(New Object() {DataSet})
    End Function

    '''<include file='FdDatasetDoc.xml' path='doc/funcLoadByPrimaryKeys/*'/>
    Public Overloads Function LoadByPrimaryKeys(ByVal DataSet As Object) As Integer
        ' Uses the same one-element array as FillByPrimaryKeys, sent to the base Load instead.
        Return MyBase.Load(New Object() {DataSet})
    End Function


End Class
