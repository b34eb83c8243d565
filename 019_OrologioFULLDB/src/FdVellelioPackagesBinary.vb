' Exposes the VellelioPackagesBinary data table through Vellelio.Data.FdTable with typed members,
' so the table, its columns, the current row and new rows come back as the generated FdDataset
' types. The per-column string accessors and the keyed lookups add no logic of their own: each one
' packs its arguments and hands them to the matching FdTable member. Every lookup builds a
' two-slot Object array in key order and passes it on, so that order must match the table key.
' Column and accessor members read Table on every call, so they follow whichever table was last
' assigned.
Imports Vellelio.Data
Imports System.Data.SqlClient
Imports System.Data
Imports Vellelio.Strutture
Imports Vellelio.WebServices

''' <summary>
''' Typed wrapper over VellelioPackagesBinary. Every keyed call passes Utilizzo and then Package,
''' matching FillByPrimaryKeys.
''' </summary>
Public Class FdVellelioPackagesBinary
  Inherits Vellelio.Data.FdTable

  Public Sub New()
    MyBase.New()
  End Sub

  ''' <summary>
  ''' Hands the typed table to FdTable, and the Table getter below later reads it back as this same
  ''' generated type.
  ''' </summary>
  Public Sub New(ByVal Table As FdDataset.VellelioPackagesBinaryDataTable)
    MyBase.New(Table)
  End Sub

  Public Sub New(ByVal dataBase As Vellelio.Data.FdDatabase, ByVal Table As FdDataset.VellelioPackagesBinaryDataTable)
    MyBase.New(dataBase, Table)
  End Sub

  ''' <summary>
  ''' Declared Overloads over the base Table, so code typed as this class gets the generated table
  ''' type. The setter writes straight into the base, which leaves one shared table behind both
  ''' views, and the getter narrows the base value to VellelioPackagesBinaryDataTable.
  ''' </summary>
  Public Overridable Overloads Property Table() As FdDataset.VellelioPackagesBinaryDataTable
    Get
      Return MyBase.Table
    End Get
    Set(ByVal Value As FdDataset.VellelioPackagesBinaryDataTable)
      MyBase.Table = Value
    End Set
  End Property

#Region "Columns"
  ''' <summary>
  ''' Each column property reads Table again on every call, so after Table is reassigned it returns
  ''' the new table's column. If no table is held, the member access raises NullReferenceException.
  ''' </summary>
  Public ReadOnly Property rowguidColumn() As DataColumn
    Get
      Return Table.rowguidColumn
    End Get
  End Property
  Public ReadOnly Property UtilizzoColumn() As DataColumn
    Get
      Return Table.UtilizzoColumn
    End Get
  End Property
  Public ReadOnly Property PackageColumn() As DataColumn
    Get
      Return Table.PackageColumn
    End Get
  End Property
  Public ReadOnly Property VersioneColumn() As DataColumn
    Get
      Return Table.VersioneColumn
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
#End Region


#Region "Rows"
  ''' <summary>
  ''' Declared without Overloads or Shadows, so by language rule it shadows the base Row for
  ''' references typed as this class. It returns the base row as a VellelioPackagesBinaryRow.
  ''' </summary>
  Public ReadOnly Property Row() As FdDataset.VellelioPackagesBinaryRow
    Get
      Return MyBase.Row
    End Get
  End Property

#End Region


#Region "GetByString"
  ''' <summary>
  ''' Every setter and getter in this region takes its column from Table at call time and passes it,
  ''' with the raw string, to the FdTable helper, which decides the conversion. The pairs differ
  ''' only in the column they use.
  ''' </summary>
  Public Sub SetrowguidByString(ByVal strValue As String)
    SetByString(Table.rowguidColumn, strValue)
  End Sub
  Public Function GetrowguidInString() As String
    Return Me.GetInString(Table.rowguidColumn)
  End Function

  Public Sub SetUtilizzoByString(ByVal strValue As String)
    SetByString(Table.UtilizzoColumn, strValue)
  End Sub
  Public Function GetUtilizzoInString() As String
    Return Me.GetInString(Table.UtilizzoColumn)
  End Function

  Public Sub SetPackageByString(ByVal strValue As String)
    SetByString(Table.PackageColumn, strValue)
  End Sub
  Public Function GetPackageInString() As String
    Return Me.GetInString(Table.PackageColumn)
  End Function

  Public Sub SetVersioneByString(ByVal strValue As String)
    SetByString(Table.VersioneColumn, strValue)
  End Sub
  Public Function GetVersioneInString() As String
    Return Me.GetInString(Table.VersioneColumn)
  End Function

  Public Sub SetUtenteCreazioneByString(ByVal strValue As String)
    SetByString(Table.UtenteCreazioneColumn, strValue)
  End Sub
  Public Function GetUtenteCreazioneInString() As String
    Return Me.GetInString(Table.UtenteCreazioneColumn)
  End Function

  Public Sub SetDataCreazioneByString(ByVal strValue As String)
    SetByString(Table.DataCreazioneColumn, strValue)
  End Sub
  Public Function GetDataCreazioneInString() As String
    Return Me.GetInString(Table.DataCreazioneColumn)
  End Function

  Public Sub SetUtenteModificaByString(ByVal strValue As String)
    SetByString(Table.UtenteModificaColumn, strValue)
  End Sub
  Public Function GetUtenteModificaInString() As String
    Return Me.GetInString(Table.UtenteModificaColumn)
  End Function

  Public Sub SetDataModificaByString(ByVal strValue As String)
    SetByString(Table.DataModificaColumn, strValue)
  End Sub
  Public Function GetDataModificaInString() As String
    Return Me.GetInString(Table.DataModificaColumn)
  End Function

  Public Sub Set__AutoNodoByString(ByVal strValue As String)
    SetByString(Table.__AutoNodoColumn, strValue)
  End Sub
  Public Function Get__AutoNodoInString() As String
    Return Me.GetInString(Table.__AutoNodoColumn)
  End Function

#End Region


  ' <summary>
  '   NewRow method.
  ' </summary>
#Region "NewRow"
  ''' <summary>
  ''' Both optional flags go to the base unchanged. The defaults (fillData False, onlyNOTNULLColumns
  ''' True) apply only when the method is called through this class.
  ''' </summary>
  Public Overloads Function NewRow(Optional ByVal fillData As Boolean = False, Optional ByVal onlyNOTNULLColumns As Boolean = True) As FdDataset.VellelioPackagesBinaryRow
    Return MyBase.NewRow(fillData, onlyNOTNULLColumns)
  End Function

#End Region


  ' <summary>
  '   Exists method.
  ' </summary>
#Region "Exists"
  Public Overloads Function Exists(ByVal Utilizzo As String, ByVal Package As String) As Boolean
    ' values(1) declares upper bound 1, so the array has exactly two slots, with Utilizzo at index
    ' 0 and Package at index 1. Swapping them would send each value to the other key column.
    Dim values(1) As Object
    values(0) = Utilizzo
    values(1) = Package

    Return MyBase.Exists(values)
  End Function

  ''' <summary>
  ''' Object overload for keys that are not typed String, such as DBNull.Value. Two String arguments
  ''' bind to the overload above instead, and both overloads build the same array.
  ''' </summary>
  Public Overloads Function Exists(ByVal Utilizzo As Object, ByVal Package As Object) As Boolean
    Dim values(1) As Object
    values(0) = Utilizzo
    values(1) = Package

    Return MyBase.Exists(values)
  End Function

#End Region


  ' <summary>
  '   Read method.
  ' </summary>
#Region "Read"
  Public Overloads Function Read(ByVal Utilizzo As String, ByVal Package As String) As Boolean
    Dim values(1) As Object
    values(0) = Utilizzo
    values(1) = Package

    Return MyBase.Read(values)
  End Function

#End Region


  ' <summary>
  '   Find method.
  ' </summary>
#Region "Find"
  Public Overloads Function Find(ByVal Utilizzo As String, ByVal Package As String) As Boolean
    Dim values(1) As Object
    values(0) = Utilizzo
    values(1) = Package

    Return MyBase.Find(values)
  End Function

#End Region


  ' <summary>
  '   Fill method.
  ' </summary>
#Region "Fill"
  ''' <summary>
  ''' Takes Object keys like the second Exists, packs them in Utilizzo, Package order and returns
  ''' the base Fill's Integer unchanged. LoadByPrimaryKeys below differs only in calling Load.
  ''' </summary>
  Public Overloads Function FillByPrimaryKeys( _
      ByVal Utilizzo As Object, ByVal Package As Object) As Integer
    Dim values(1) As Object
    values(0) = Utilizzo
    values(1) = Package

    Return MyBase.Fill(values)
  End Function
#End Region


  ' <summary>
  '   Load method.
  ' </summary>
#Region "Load"
  Public Overloads Function LoadByPrimaryKeys( _
      ByVal Utilizzo As Object, ByVal Package As Object) As Integer
    Dim values(1) As Object
    values(0) = Utilizzo
    values(1) = Package

    Return MyBase.Load(values)
  End Function

#End Region


End Class
