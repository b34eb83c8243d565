' Typed access to three tables: three FdTable subclasses wrap the VellelioPackagesBinary,
' VellelioPackagesBinaryDettaglio and VellelioParametri typed data tables, and four shared-only
' classes return table and column names as literal strings. Each wrapper reaches every column, its
' current row and every key value through its Table property, so a table has to be in place before
' any column property, string helper or keyed call is used. Keyed calls copy their arguments into
' an Object array in primary-key order and return whatever the matching FdTable method returns for
' that array. Option Strict Off lets the typed Table, Row and NewRow members return base-class
' values without explicit casts, so any narrowing is checked only at run time.
Option Strict Off
Option Explicit On

Imports Vellelio.Data
Imports System.Data.SqlClient
Imports System.Data
Imports Vellelio.Strutture
Imports Vellelio.WebServices


''' <summary>
''' Shared name lookups for VellelioNodoGeograficoLocale. Unlike the other schema classes in this
''' file, it has no rowguid, audit or __AutoNodo names, only Chiave, NodoLocaleCodice and Replica.
''' </summary>
Public Class FdVellelioNodoGeograficoLocaleSchema


  ''' <summary>
  ''' Each call returns the same literal, so changing it changes the table name for every caller
  ''' that looks the table up through this method.
  ''' </summary>
  Public Shared Function GetTableName() As String
    Return "VellelioNodoGeograficoLocale"
  End Function
  Public Shared Function GetChiaveColumnName() As String
    Return "Chiave"
  End Function
  Public Shared Function GetNodoLocaleCodiceColumnName() As String
    Return "NodoLocaleCodice"
  End Function
  Public Shared Function GetReplicaColumnName() As String
    Return "Replica"
  End Function

End Class

''' <summary>
''' Typed wrapper over VellelioPackagesBinary. Every keyed call passes Utilizzo and then Package,
''' matching FillByPrimaryKeys.
''' </summary>
Public Class FdVellelioPackagesBinary
  Inherits Vellelio.Data.FdTable

  ''' <summary>
  ''' Each constructor forwards its arguments unchanged to FdTable. Whatever table and database the
  ''' base holds afterwards is what Table and every keyed call below work with.
  ''' </summary>
  Public Sub New()
    MyBase.New()
  End Sub

  Public Sub New(ByVal Table As FdDataset.VellelioPackagesBinaryDataTable)
    MyBase.New(Table)
  End Sub

  ''' <summary>
  ''' dataBase goes to the base together with the table. The keyed Fill and Load calls below take no
  ''' connection of their own, so they work with whatever the base was given here.
  ''' </summary>
  Public Sub New(ByVal dataBase As Vellelio.Data.FdDatabase, ByVal Table As FdDataset.VellelioPackagesBinaryDataTable)
    MyBase.New(dataBase, Table)
  End Sub

  ''' <summary>
  ''' Shadows the base Table with the typed data table. The getter narrows MyBase.Table implicitly,
  ''' so if the base holds a table of another type, the cast fails here at run time with
  ''' InvalidCastException. Because the property is Overridable, a subclass override also changes
  ''' which table every column property and string helper in this class reads, since they all go
  ''' through Table.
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
  ''' Each column property reads Table at the moment it is called, so the DataColumn belongs to
  ''' whichever table is current. If Table is Nothing, the member access throws
  ''' NullReferenceException.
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
  ''' <summary>
  ''' __AutoNodo keeps both leading underscores in this property, in the typed table member it reads
  ''' and in the schema name. All three have to stay spelled alike.
  ''' </summary>
  Public ReadOnly Property __AutoNodoColumn() As DataColumn
    Get
      Return Table.__AutoNodoColumn
    End Get
  End Property
#End Region


#Region "Rows"
  ''' <summary>
  ''' Narrows the base Row to VellelioPackagesBinaryRow. There is no setter, so which row is current
  ''' is decided inside FdTable, not here.
  ''' </summary>
  Public ReadOnly Property Row() As FdDataset.VellelioPackagesBinaryRow
    Get
      Return MyBase.Row
    End Get
  End Property

#End Region


#Region "GetByString"
  ''' <summary>
  ''' Each Set/Get pair passes its column, taken from Table, to the inherited SetByString or
  ''' GetInString. Parsing and formatting for each column type therefore live in FdTable. For
  ''' example, SetDataCreazioneByString hands its text unchanged to SetByString together with
  ''' DataCreazioneColumn.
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
  ''' With no arguments, this forwards fillData False and onlyNOTNULLColumns True. All this overload
  ''' adds is the typed return value.
  ''' </summary>
  Public Overloads Function NewRow(Optional ByVal fillData As Boolean = False, Optional ByVal onlyNOTNULLColumns As Boolean = True) As FdDataset.VellelioPackagesBinaryRow
    Return MyBase.NewRow(fillData, onlyNOTNULLColumns)
  End Function

#End Region


  ' <summary>
  '   Exists method.
  ' </summary>
#Region "Exists"
  ''' <summary>
  ''' Dim values(1) declares upper bound 1, so the array has two slots: index 0 holds Utilizzo and
  ''' index 1 holds Package. Only position ties a value to its key column, so calling
  ''' Exists("P","U") sends {"P","U"} and looks up a different key from Exists("U","P").
  ''' </summary>
  Public Overloads Function Exists(ByVal Utilizzo As String, ByVal Package As String) As Boolean
    Dim values(1) As Object
    values(0) = Utilizzo
    values(1) = Package

    Return MyBase.Exists(values)
  End Function

  ''' <summary>
  ''' Builds the same array as the String overload but keeps each argument as given, so Nothing,
  ''' DBNull.Value or non-string values reach the base unchanged. VB picks the String overload when
  ''' both arguments are statically String, and this one when either is typed otherwise.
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
  ''' <summary>
  ''' Read has only a String overload, so under Option Strict Off an Object argument is converted to
  ''' String on the way in. DBNull.Value then throws InvalidCastException before the base is
  ''' reached, although the Object overload of Exists accepts it.
  ''' </summary>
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
  ''' <summary>
  ''' Builds the same two-slot key array as Read but hands it to FdTable.Find. Any difference
  ''' between the two comes from the base methods, not from this class.
  ''' </summary>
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
  ''' The parameters are Object, so Nothing or DBNull.Value can be passed for either key part
  ''' without the String conversion that Read and Find apply. The Integer is whatever FdTable.Fill
  ''' returns for the array.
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
  ''' <summary>
  ''' Uses the same two-slot key array as FillByPrimaryKeys but passes it to FdTable.Load instead of
  ''' Fill.
  ''' </summary>
  Public Overloads Function LoadByPrimaryKeys( _
      ByVal Utilizzo As Object, ByVal Package As Object) As Integer
    Dim values(1) As Object
    values(0) = Utilizzo
    values(1) = Package

    Return MyBase.Load(values)
  End Function

#End Region


End Class

''' <summary>
''' Names for VellelioPackagesBinary, returned as written. Keep them identical to the columns of the
''' typed table, including the lowercase rowguid and the leading underscores of __AutoNodo.
''' </summary>
Public Class FdVellelioPackagesBinarySchema
  ' <summary>
  '   Represents the name of the DataTable.
  ' </summary>
#Region "Table Name"
  ''' <summary>
  ''' A literal that has to match the table name the typed data table and the wrapper work with.
  ''' </summary>
  Public Shared Function GetTableName() As String
    Return "VellelioPackagesBinary"
  End Function
#End Region

#Region "Column Names"
  ''' <summary>
  ''' Each name is a literal. Editing one here does not rename the typed column or the wrapper
  ''' property that reads it, so the two can drift apart silently.
  ''' </summary>
  Public Shared Function GetrowguidColumnName() As String
    Return "rowguid"
  End Function
  Public Shared Function GetUtilizzoColumnName() As String
    Return "Utilizzo"
  End Function
  Public Shared Function GetPackageColumnName() As String
    Return "Package"
  End Function
  Public Shared Function GetVersioneColumnName() As String
    Return "Versione"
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
    Return "__AutoNodo"
  End Function
#End Region

End Class

''' <summary>
''' Typed wrapper over VellelioPackagesBinaryDettaglio. Its keyed calls pass Utilizzo, Package and
''' Nome, so rows that share one Utilizzo and Package are told apart only by Nome.
''' </summary>
Public Class FdVellelioPackagesBinaryDettaglio
  Inherits Vellelio.Data.FdTable

  ''' <summary>
  ''' Same forwarding constructors as the parent-table wrapper, restricted to the Dettaglio data
  ''' table type.
  ''' </summary>
  Public Sub New()
    MyBase.New()
  End Sub

  Public Sub New(ByVal Table As FdDataset.VellelioPackagesBinaryDettaglioDataTable)
    MyBase.New(Table)
  End Sub

  Public Sub New(ByVal dataBase As Vellelio.Data.FdDatabase, ByVal Table As FdDataset.VellelioPackagesBinaryDettaglioDataTable)
    MyBase.New(dataBase, Table)
  End Sub

  ''' <summary>
  ''' Shadows the base Table with the Dettaglio data table, narrowed implicitly as in the parent
  ''' wrapper. An override in a subclass redirects every column property and string helper below.
  ''' </summary>
  Public Overridable Overloads Property Table() As FdDataset.VellelioPackagesBinaryDettaglioDataTable
    Get
      Return MyBase.Table
    End Get
    Set(ByVal Value As FdDataset.VellelioPackagesBinaryDettaglioDataTable)
      MyBase.Table = Value
    End Set
  End Property

#Region "Columns"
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
  ''' <summary>
  ''' Nome is the third key part. In Exists, Read, Find, Fill and Load it is placed at index 2,
  ''' after Utilizzo and Package.
  ''' </summary>
  Public ReadOnly Property NomeColumn() As DataColumn
    Get
      Return Table.NomeColumn
    End Get
  End Property
  ''' <summary>
  ''' Dati is not part of any key array in this class, so it is only reached through the current row
  ''' or the string helpers.
  ''' </summary>
  Public ReadOnly Property DatiColumn() As DataColumn
    Get
      Return Table.DatiColumn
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
  ''' Narrows the base Row to VellelioPackagesBinaryDettaglioRow. There is no setter, so the current
  ''' row is chosen by FdTable.
  ''' </summary>
  Public ReadOnly Property Row() As FdDataset.VellelioPackagesBinaryDettaglioRow
    Get
      Return MyBase.Row
    End Get
  End Property

#End Region


#Region "GetByString"
  ''' <summary>
  ''' These pairs work like those of the parent wrapper: the column comes from Table at call time
  ''' and the conversion is done by SetByString and GetInString.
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

  ''' <summary>
  ''' Nome is a key part, so setting it on the current row changes the value that identifies that
  ''' row among rows with the same Utilizzo and Package.
  ''' </summary>
  Public Sub SetNomeByString(ByVal strValue As String)
    SetByString(Table.NomeColumn, strValue)
  End Sub
  Public Function GetNomeInString() As String
    Return Me.GetInString(Table.NomeColumn)
  End Function

  ''' <summary>
  ''' SetByString and GetInString decide what text form Dati accepts and returns. This method adds
  ''' no conversion of its own.
  ''' </summary>
  Public Sub SetDatiByString(ByVal strValue As String)
    SetByString(Table.DatiColumn, strValue)
  End Sub
  Public Function GetDatiInString() As String
    Return Me.GetInString(Table.DatiColumn)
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
  ''' With no arguments, this forwards fillData False and onlyNOTNULLColumns True and returns the
  ''' result typed as a Dettaglio row.
  ''' </summary>
  Public Overloads Function NewRow(Optional ByVal fillData As Boolean = False, Optional ByVal onlyNOTNULLColumns As Boolean = True) As FdDataset.VellelioPackagesBinaryDettaglioRow
    Return MyBase.NewRow(fillData, onlyNOTNULLColumns)
  End Function

#End Region


  ' <summary>
  '   Exists method.
  ' </summary>
#Region "Exists"
  ''' <summary>
  ''' Dim values(2) gives three slots, 0 to 2. Exists("U","P","N") sends {"U","P","N"}, so a
  ''' Utilizzo and Package pair alone cannot be checked through this overload.
  ''' </summary>
  Public Overloads Function Exists(ByVal Utilizzo As String, ByVal Package As String, ByVal Nome As String) As Boolean
    Dim values(2) As Object
    values(0) = Utilizzo
    values(1) = Package
    values(2) = Nome

    Return MyBase.Exists(values)
  End Function

  ''' <summary>
  ''' Same three-slot array, with arguments kept as Object so Nothing or DBNull.Value pass through.
  ''' VB chooses this overload when any argument is not statically String.
  ''' </summary>
  Public Overloads Function Exists(ByVal Utilizzo As Object, ByVal Package As Object, ByVal Nome As Object) As Boolean
    Dim values(2) As Object
    values(0) = Utilizzo
    values(1) = Package
    values(2) = Nome

    Return MyBase.Exists(values)
  End Function

#End Region


  ' <summary>
  '   Read method.
  ' </summary>
#Region "Read"
  ''' <summary>
  ''' String parameters only, so Object arguments are converted under Option Strict Off. A
  ''' DBNull.Value argument throws InvalidCastException before FdTable.Read is called.
  ''' </summary>
  Public Overloads Function Read(ByVal Utilizzo As String, ByVal Package As String, ByVal Nome As String) As Boolean
    Dim values(2) As Object
    values(0) = Utilizzo
    values(1) = Package
    values(2) = Nome

    Return MyBase.Read(values)
  End Function

#End Region


  ' <summary>
  '   Find method.
  ' </summary>
#Region "Find"
  ''' <summary>
  ''' The same key array as Read, handed to FdTable.Find instead.
  ''' </summary>
  Public Overloads Function Find(ByVal Utilizzo As String, ByVal Package As String, ByVal Nome As String) As Boolean
    Dim values(2) As Object
    values(0) = Utilizzo
    values(1) = Package
    values(2) = Nome

    Return MyBase.Find(values)
  End Function

#End Region


  ' <summary>
  '   Fill method.
  ' </summary>
#Region "Fill"
  ''' <summary>
  ''' Object parameters, so no String conversion happens. The array {Utilizzo, Package, Nome} goes
  ''' to FdTable.Fill as given.
  ''' </summary>
  Public Overloads Function FillByPrimaryKeys( _
      ByVal Utilizzo As Object, ByVal Package As Object, ByVal Nome As Object) As Integer
    Dim values(2) As Object
    values(0) = Utilizzo
    values(1) = Package
    values(2) = Nome

    Return MyBase.Fill(values)
  End Function
#End Region


  ' <summary>
  '   Load method.
  ' </summary>
#Region "Load"
  ''' <summary>
  ''' The same three-slot array as FillByPrimaryKeys, passed to FdTable.Load.
  ''' </summary>
  Public Overloads Function LoadByPrimaryKeys( _
      ByVal Utilizzo As Object, ByVal Package As Object, ByVal Nome As Object) As Integer
    Dim values(2) As Object
    values(0) = Utilizzo
    values(1) = Package
    values(2) = Nome

    Return MyBase.Load(values)
  End Function

#End Region


End Class

''' <summary>
''' Names for VellelioPackagesBinaryDettaglio. The shared columns use the same strings as
''' VellelioPackagesBinary, and Nome and Dati are the two columns only this table adds.
''' </summary>
Public Class FdVellelioPackagesBinaryDettaglioSchema
  ' <summary>
  '   Represents the name of the DataTable.
  ' </summary>
#Region "Table Name"
  ''' <summary>
  ''' The name differs from the parent table's only by the Dettaglio suffix. Both are literals and
  ''' are not derived from each other.
  ''' </summary>
  Public Shared Function GetTableName() As String
    Return "VellelioPackagesBinaryDettaglio"
  End Function
#End Region

#Region "Column Names"
  Public Shared Function GetrowguidColumnName() As String
    Return "rowguid"
  End Function
  Public Shared Function GetUtilizzoColumnName() As String
    Return "Utilizzo"
  End Function
  Public Shared Function GetPackageColumnName() As String
    Return "Package"
  End Function
  ''' <summary>
  ''' Name of the third key column. It has to match NomeColumn in the typed table.
  ''' </summary>
  Public Shared Function GetNomeColumnName() As String
    Return "Nome"
  End Function
  ''' <summary>
  ''' Dati has no counterpart in VellelioPackagesBinary.
  ''' </summary>
  Public Shared Function GetDatiColumnName() As String
    Return "Dati"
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
    Return "__AutoNodo"
  End Function
#End Region

End Class

''' <summary>
''' Typed wrapper over VellelioParametri. A setting is keyed by Categoria, Parametro, Deposito and
''' Postazione, so the same Categoria and Parametro can hold a different row for each depot and
''' workstation pair. Each row has five value columns, and nothing in this class picks which one a
''' setting uses.
''' </summary>
Public Class FdVellelioParametri
  Inherits Vellelio.Data.FdTable

  ''' <summary>
  ''' The constructors forward unchanged to FdTable, restricted to the VellelioParametri data table
  ''' type.
  ''' </summary>
  Public Sub New()
    MyBase.New()
  End Sub

  Public Sub New(ByVal Table As FdDataset.VellelioParametriDataTable)
    MyBase.New(Table)
  End Sub

  Public Sub New(ByVal dataBase As Vellelio.Data.FdDatabase, ByVal Table As FdDataset.VellelioParametriDataTable)
    MyBase.New(dataBase, Table)
  End Sub

  ''' <summary>
  ''' Shadows the base Table with the Parametri data table, narrowed implicitly at run time. Every
  ''' column property and string helper below reads through it.
  ''' </summary>
  Public Overridable Overloads Property Table() As FdDataset.VellelioParametriDataTable
    Get
      Return MyBase.Table
    End Get
    Set(ByVal Value As FdDataset.VellelioParametriDataTable)
      MyBase.Table = Value
    End Set
  End Property

#Region "Columns"
  Public ReadOnly Property rowguidColumn() As DataColumn
    Get
      Return Table.rowguidColumn
    End Get
  End Property
  Public ReadOnly Property CategoriaColumn() As DataColumn
    Get
      Return Table.CategoriaColumn
    End Get
  End Property
  Public ReadOnly Property ParametroColumn() As DataColumn
    Get
      Return Table.ParametroColumn
    End Get
  End Property
  ''' <summary>
  ''' Deposito is the only key part that the String-based overloads take as Integer. The Object
  ''' overloads and the Fill and Load calls accept any type for it.
  ''' </summary>
  Public ReadOnly Property DepositoColumn() As DataColumn
    Get
      Return Table.DepositoColumn
    End Get
  End Property
  Public ReadOnly Property PostazioneColumn() As DataColumn
    Get
      Return Table.PostazioneColumn
    End Get
  End Property
  ''' <summary>
  ''' The five Valore columns start here: integer, string, date, decimal and boolean. None of them
  ''' is part of the key.
  ''' </summary>
  Public ReadOnly Property ValoreInteroColumn() As DataColumn
    Get
      Return Table.ValoreInteroColumn
    End Get
  End Property
  Public ReadOnly Property ValoreStringaColumn() As DataColumn
    Get
      Return Table.ValoreStringaColumn
    End Get
  End Property
  Public ReadOnly Property ValoreDataColumn() As DataColumn
    Get
      Return Table.ValoreDataColumn
    End Get
  End Property
  Public ReadOnly Property ValoreDecimaleColumn() As DataColumn
    Get
      Return Table.ValoreDecimaleColumn
    End Get
  End Property
  Public ReadOnly Property ValoreBooleanoColumn() As DataColumn
    Get
      Return Table.ValoreBooleanoColumn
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
  ''' Narrows the base Row to VellelioParametriRow. There is no setter, so the current row is chosen
  ''' inside FdTable.
  ''' </summary>
  Public ReadOnly Property Row() As FdDataset.VellelioParametriRow
    Get
      Return MyBase.Row
    End Get
  End Property

#End Region


#Region "GetByString"
  ''' <summary>
  ''' Each pair passes its column, taken from Table, to SetByString or GetInString. Conversion of
  ''' text to an integer, date, decimal or boolean value is left to FdTable.
  ''' </summary>
  Public Sub SetrowguidByString(ByVal strValue As String)
    SetByString(Table.rowguidColumn, strValue)
  End Sub
  Public Function GetrowguidInString() As String
    Return Me.GetInString(Table.rowguidColumn)
  End Function

  Public Sub SetCategoriaByString(ByVal strValue As String)
    SetByString(Table.CategoriaColumn, strValue)
  End Sub
  Public Function GetCategoriaInString() As String
    Return Me.GetInString(Table.CategoriaColumn)
  End Function

  Public Sub SetParametroByString(ByVal strValue As String)
    SetByString(Table.ParametroColumn, strValue)
  End Sub
  Public Function GetParametroInString() As String
    Return Me.GetInString(Table.ParametroColumn)
  End Function

  ''' <summary>
  ''' Deposito travels here as text, so SetDepositoByString("2") relies on SetByString to turn "2"
  ''' into the column's type.
  ''' </summary>
  Public Sub SetDepositoByString(ByVal strValue As String)
    SetByString(Table.DepositoColumn, strValue)
  End Sub
  Public Function GetDepositoInString() As String
    Return Me.GetInString(Table.DepositoColumn)
  End Function

  Public Sub SetPostazioneByString(ByVal strValue As String)
    SetByString(Table.PostazioneColumn, strValue)
  End Sub
  Public Function GetPostazioneInString() As String
    Return Me.GetInString(Table.PostazioneColumn)
  End Function

  ''' <summary>
  ''' These five pairs let a setting's value be written and read as text whichever typed column
  ''' holds it. Choosing the column is left to the caller.
  ''' </summary>
  Public Sub SetValoreInteroByString(ByVal strValue As String)
    SetByString(Table.ValoreInteroColumn, strValue)
  End Sub
  Public Function GetValoreInteroInString() As String
    Return Me.GetInString(Table.ValoreInteroColumn)
  End Function

  Public Sub SetValoreStringaByString(ByVal strValue As String)
    SetByString(Table.ValoreStringaColumn, strValue)
  End Sub
  Public Function GetValoreStringaInString() As String
    Return Me.GetInString(Table.ValoreStringaColumn)
  End Function

  Public Sub SetValoreDataByString(ByVal strValue As String)
    SetByString(Table.ValoreDataColumn, strValue)
  End Sub
  Public Function GetValoreDataInString() As String
    Return Me.GetInString(Table.ValoreDataColumn)
  End Function

  Public Sub SetValoreDecimaleByString(ByVal strValue As String)
    SetByString(Table.ValoreDecimaleColumn, strValue)
  End Sub
  Public Function GetValoreDecimaleInString() As String
    Return Me.GetInString(Table.ValoreDecimaleColumn)
  End Function

  Public Sub SetValoreBooleanoByString(ByVal strValue As String)
    SetByString(Table.ValoreBooleanoColumn, strValue)
  End Sub
  Public Function GetValoreBooleanoInString() As String
    Return Me.GetInString(Table.ValoreBooleanoColumn)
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
  ''' With no arguments, this forwards fillData False and onlyNOTNULLColumns True and returns the
  ''' result typed as a Parametri row.
  ''' </summary>
  Public Overloads Function NewRow(Optional ByVal fillData As Boolean = False, Optional ByVal onlyNOTNULLColumns As Boolean = True) As FdDataset.VellelioParametriRow
    Return MyBase.NewRow(fillData, onlyNOTNULLColumns)
  End Function

#End Region


  ' <summary>
  '   Exists method.
  ' </summary>
#Region "Exists"
  ''' <summary>
  ''' Dim values(3) gives four slots, 0 to 3. Exists("Stampa","Copie",2,"PC1") sends
  ''' {"Stampa","Copie",2,"PC1"}, with 2 boxed as an Integer rather than a string.
  ''' </summary>
  Public Overloads Function Exists(ByVal Categoria As String, ByVal Parametro As String, ByVal Deposito As Integer, ByVal Postazione As String) As Boolean
    Dim values(3) As Object
    values(0) = Categoria
    values(1) = Parametro
    values(2) = Deposito
    values(3) = Postazione

    Return MyBase.Exists(values)
  End Function

  ''' <summary>
  ''' Object parameters let Deposito arrive as any type, such as the string "2". It goes to the base
  ''' as a String, with no conversion to Integer here, whereas the typed overload would box an
  ''' Integer.
  ''' </summary>
  Public Overloads Function Exists(ByVal Categoria As Object, ByVal Parametro As Object, ByVal Deposito As Object, ByVal Postazione As Object) As Boolean
    Dim values(3) As Object
    values(0) = Categoria
    values(1) = Parametro
    values(2) = Deposito
    values(3) = Postazione

    Return MyBase.Exists(values)
  End Function

#End Region


  ' <summary>
  '   Read method.
  ' </summary>
#Region "Read"
  ''' <summary>
  ''' Deposito is Integer, so under Option Strict Off the string "2" is converted to 2 before the
  ''' call, "x" throws InvalidCastException, and Nothing becomes 0. Whether 0 matches a stored row
  ''' depends on the data.
  ''' </summary>
  Public Overloads Function Read(ByVal Categoria As String, ByVal Parametro As String, ByVal Deposito As Integer, ByVal Postazione As String) As Boolean
    Dim values(3) As Object
    values(0) = Categoria
    values(1) = Parametro
    values(2) = Deposito
    values(3) = Postazione

    Return MyBase.Read(values)
  End Function

#End Region


  ' <summary>
  '   Find method.
  ' </summary>
#Region "Find"
  ''' <summary>
  ''' The same conversions as Read apply to all four arguments. The resulting array then goes to
  ''' FdTable.Find.
  ''' </summary>
  Public Overloads Function Find(ByVal Categoria As String, ByVal Parametro As String, ByVal Deposito As Integer, ByVal Postazione As String) As Boolean
    Dim values(3) As Object
    values(0) = Categoria
    values(1) = Parametro
    values(2) = Deposito
    values(3) = Postazione

    Return MyBase.Find(values)
  End Function

#End Region


  ' <summary>
  '   Fill method.
  ' </summary>
#Region "Fill"
  ''' <summary>
  ''' Unlike Read and Find, Deposito is Object here, so no Integer conversion takes place. Nothing
  ''' stays Nothing instead of becoming 0.
  ''' </summary>
  Public Overloads Function FillByPrimaryKeys( _
      ByVal Categoria As Object, ByVal Parametro As Object, ByVal Deposito As Object, ByVal Postazione As Object) As Integer
    Dim values(3) As Object
    values(0) = Categoria
    values(1) = Parametro
    values(2) = Deposito
    values(3) = Postazione

    Return MyBase.Fill(values)
  End Function
#End Region


  ' <summary>
  '   Load method.
  ' </summary>
#Region "Load"
  ''' <summary>
  ''' The same four-slot array as FillByPrimaryKeys, passed to FdTable.Load. Key order is Categoria,
  ''' Parametro, Deposito, Postazione.
  ''' </summary>
  Public Overloads Function LoadByPrimaryKeys( _
      ByVal Categoria As Object, ByVal Parametro As Object, ByVal Deposito As Object, ByVal Postazione As Object) As Integer
    Dim values(3) As Object
    values(0) = Categoria
    values(1) = Parametro
    values(2) = Deposito
    values(3) = Postazione

    Return MyBase.Load(values)
  End Function

#End Region


End Class

''' <summary>
''' Names for VellelioParametri, returned as written. The four key columns come first, in the key order
''' used by FdVellelioParametri.
''' </summary>
Public Class FdVellelioParametriSchema
  ' <summary>
  '   Represents the name of the DataTable.
  ' </summary>
#Region "Table Name"
  ''' <summary>
  ''' A literal that has to match the table the typed VellelioParametri data table represents.
  ''' </summary>
  Public Shared Function GetTableName() As String
    Return "VellelioParametri"
  End Function
#End Region

#Region "Column Names"
  Public Shared Function GetrowguidColumnName() As String
    Return "rowguid"
  End Function
  Public Shared Function GetCategoriaColumnName() As String
    Return "Categoria"
  End Function
  Public Shared Function GetParametroColumnName() As String
    Return "Parametro"
  End Function
  ''' <summary>
  ''' Deposito is the key column the typed overloads treat as Integer. Its name here is plain text
  ''' like the others.
  ''' </summary>
  Public Shared Function GetDepositoColumnName() As String
    Return "Deposito"
  End Function
  Public Shared Function GetPostazioneColumnName() As String
    Return "Postazione"
  End Function
  ''' <summary>
  ''' The five value-column names are separate literals. A caller choosing a value column by name
  ''' has to use these exact strings.
  ''' </summary>
  Public Shared Function GetValoreInteroColumnName() As String
    Return "ValoreIntero"
  End Function
  Public Shared Function GetValoreStringaColumnName() As String
    Return "ValoreStringa"
  End Function
  Public Shared Function GetValoreDataColumnName() As String
    Return "ValoreData"
  End Function
  Public Shared Function GetValoreDecimaleColumnName() As String
    Return "ValoreDecimale"
  End Function
  Public Shared Function GetValoreBooleanoColumnName() As String
    Return "ValoreBooleano"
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
  ''' <summary>
  ''' Keeps both leading underscores, matching the __AutoNodoColumn property of the wrapper.
  ''' </summary>
  Public Shared Function Get__AutoNodoColumnName() As String
    Return "__AutoNodo"
  End Function
#End Region

End Class
