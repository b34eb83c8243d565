''' <summary>
''' Wraps the typed Menu table of FdDataset in the Vellelio.Data.FdTable base, exposing its table,
''' current row, columns and new rows with their typed classes. The column properties and the string
''' setters and getters all reach the columns through the shadowed Table property, so a table has to
''' be attached first. Key-based calls use a single key value, Menu, placed alone in a one-slot
''' object array and handed to the base Exists, Read, Find, Fill or Load. FdMenuSchema, below,
''' returns the table and column names as fixed strings without needing an instance.
''' </summary>
Public Class FdMenu
	Inherits Vellelio.Data.FdTable
	
	'------------------------------------------------------------------------------------------------------------------------------
	Public Sub New
		' Nothing is handed to the base here; until a table is attached through the Table setter,
		' any column property or string accessor dereferences a Nothing table if the base holds
		' none.
		MyBase.New
	End Sub
	''' <summary>
	''' Only a MenuDataTable is accepted, which is what lets the Table getter cast the base table
	''' back without failing.
	''' </summary>
	Public Sub New(ByVal Table As FdDataset.MenuDataTable)
		MyBase.New(Table)
	End Sub
	''' <summary>
	''' The Vellelio.Data.FdDatabase goes straight to the base; no field of this class keeps it.
	''' </summary>
	Public Sub New(ByVal dataBase As Vellelio.Data.FdDatabase, ByVal Table As FdDataset.MenuDataTable)
		MyBase.New(dataBase, Table)
	End Sub
	
	
	'------------------------------------------------------------------------------------------------------------------------------
	Public Overridable Shadows Property Table() As FdDataset.MenuDataTable
		Get
			' DirectCast throws InvalidCastException if the base holds a table other than
			' FdDataset.MenuDataTable. Callers going through a Vellelio.Data.FdTable reference bypass
			' this shadowed property.
			Return DirectCast(MyBase.Table, FdDataset.MenuDataTable)
		End Get
		Set
			' Typed as MenuDataTable, so through this class no other table type can be attached.
			MyBase.Table = value
		End Set
	End Property
	''' <summary>
	''' None of these column properties is cached: each call goes through Table, so it follows
	''' whatever table is attached at that moment and throws NullReferenceException when none is.
	''' </summary>
	Public ReadOnly Property rowguidColumn() As DataColumn
		Get
			Return Table.rowguidColumn
		End Get
	End Property
	Public ReadOnly Property MenuColumn() As DataColumn
		Get
			Return Table.MenuColumn
		End Get
	End Property
	Public ReadOnly Property SequenzaColumn() As DataColumn
		Get
			Return Table.SequenzaColumn
		End Get
	End Property
	Public ReadOnly Property DescrizioneColumn() As DataColumn
		Get
			Return Table.DescrizioneColumn
		End Get
	End Property
	Public ReadOnly Property LarghezzaColumn() As DataColumn
		Get
			Return Table.LarghezzaColumn
		End Get
	End Property
	Public ReadOnly Property AltezzaColumn() As DataColumn
		Get
			Return Table.AltezzaColumn
		End Get
	End Property
	Public ReadOnly Property PosizioneTopColumn() As DataColumn
		Get
			Return Table.PosizioneTopColumn
		End Get
	End Property
	Public ReadOnly Property PosizioneLeftColumn() As DataColumn
		Get
			Return Table.PosizioneLeftColumn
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
	
	'------------------------------------------------------------------------------------------------------------------------------
	Public Shadows ReadOnly Property Row() As FdDataset.MenuRow
		Get
			' Reads the base row, not the table; a base with no current row gives Nothing, and a
			' row of another type throws InvalidCastException.
			Return DirectCast(MyBase.Row, FdDataset.MenuRow)
		End Get
	End Property
	
	
	'------------------------------------------------------------------------------------------------------------------------------
	Public Sub SetrowguidByString(ByVal strValue As String)
		' Every Set...ByString and Get...InString method here hands its column to the base
		' SetByString or GetInString; the text conversion, including what an empty string does,
		' happens there.
		SetByString(Table.rowguidColumn, strValue)
	End Sub
	Public Function GetrowguidInString() As String
		Return GetInString(Table.rowguidColumn)
	End Function
	Public Sub SetMenuByString(ByVal strValue As String)
		SetByString(Table.MenuColumn, strValue)
	End Sub
	Public Function GetMenuInString() As String
		Return GetInString(Table.MenuColumn)
	End Function
	Public Sub SetSequenzaByString(ByVal strValue As String)
		SetByString(Table.SequenzaColumn, strValue)
	End Sub
	Public Function GetSequenzaInString() As String
		Return GetInString(Table.SequenzaColumn)
	End Function
	Public Sub SetDescrizioneByString(ByVal strValue As String)
		SetByString(Table.DescrizioneColumn, strValue)
	End Sub
	Public Function GetDescrizioneInString() As String
		Return GetInString(Table.DescrizioneColumn)
	End Function
	Public Sub SetLarghezzaByString(ByVal strValue As String)
		SetByString(Table.LarghezzaColumn, strValue)
	End Sub
	Public Function GetLarghezzaInString() As String
		Return GetInString(Table.LarghezzaColumn)
	End Function
	Public Sub SetAltezzaByString(ByVal strValue As String)
		SetByString(Table.AltezzaColumn, strValue)
	End Sub
	Public Function GetAltezzaInString() As String
		Return GetInString(Table.AltezzaColumn)
	End Function
	Public Sub SetPosizioneTopByString(ByVal strValue As String)
		SetByString(Table.PosizioneTopColumn, strValue)
	End Sub
	Public Function GetPosizioneTopInString() As String
		Return GetInString(Table.PosizioneTopColumn)
	End Function
	Public Sub SetPosizioneLeftByString(ByVal strValue As String)
		SetByString(Table.PosizioneLeftColumn, strValue)
	End Sub
	Public Function GetPosizioneLeftInString() As String
		Return GetInString(Table.PosizioneLeftColumn)
	End Function
	Public Sub SetUtenteCreazioneByString(ByVal strValue As String)
		SetByString(Table.UtenteCreazioneColumn, strValue)
	End Sub
	Public Function GetUtenteCreazioneInString() As String
		Return GetInString(Table.UtenteCreazioneColumn)
	End Function
	Public Sub SetDataCreazioneByString(ByVal strValue As String)
		SetByString(Table.DataCreazioneColumn, strValue)
	End Sub
	Public Function GetDataCreazioneInString() As String
		Return GetInString(Table.DataCreazioneColumn)
	End Function
	Public Sub SetUtenteModificaByString(ByVal strValue As String)
		SetByString(Table.UtenteModificaColumn, strValue)
	End Sub
	Public Function GetUtenteModificaInString() As String
		Return GetInString(Table.UtenteModificaColumn)
	End Function
	Public Sub SetDataModificaByString(ByVal strValue As String)
		SetByString(Table.DataModificaColumn, strValue)
	End Sub
	Public Function GetDataModificaInString() As String
		Return GetInString(Table.DataModificaColumn)
	End Function
	Public Sub Set__AutoNodoByString(ByVal strValue As String)
		SetByString(Table.__AutoNodoColumn, strValue)
	End Sub
	Public Function Get__AutoNodoInString() As String
		Return GetInString(Table.__AutoNodoColumn)
	End Function
	
	'------------------------------------------------------------------------------------------------------------------------------
	Public Shadows Function NewRow(Optional fillData as Boolean = False, Optional onlyNOTNULLColumns as Boolean = True) as FdDataset.MenuRow
		' fillData defaults to False and onlyNOTNULLColumns to True, and both go to the base as
		' given; the returned row is cast to MenuRow, throwing InvalidCastException for any other
		' row type.
		return DirectCast(MyBase.NewRow(fillData, onlyNOTNULLColumns), FdDataset.MenuRow)
	End Function
	
	'------------------------------------------------------------------------------------------------------------------------------
	Public Overloads Function Exists(Byval Menu As String ) As Boolean
		' The key has one part: bound 0 declares a single slot, so the array is {Menu}, e.g.
		' {"MAIN"} for Exists("MAIN").
		Dim primaryKeyBuffer(0) As Object
		primaryKeyBuffer(0) = Menu
		return MyBase.Exists(primaryKeyBuffer)
	End Function
	''' <summary>
	''' Takes the key as Object and stores it unconverted, so a value pulled from another row can be
	''' passed without a cast.
	''' </summary>
	Public Overloads Function Exists(Byval Menu As Object ) As Boolean
		Dim primaryKeyBuffer(0) As Object
		primaryKeyBuffer(0) = Menu
		return MyBase.Exists(primaryKeyBuffer)
	End Function
	
	'------------------------------------------------------------------------------------------------------------------------------
	Public Overloads Function Read(Byval Menu As String ) As Boolean
		' Read and Find have only the String form; a caller with an Object key has to convert it
		' before using them.
		Dim primaryKeyBuffer(0) As Object
		primaryKeyBuffer(0) = Menu
		return MyBase.Read(primaryKeyBuffer)
	End Function
	''' <summary>
	''' Same one-slot buffer as Read, sent to the base Find instead.
	''' </summary>
	Public Overloads Function Find(Byval Menu As String ) As Boolean
		Dim primaryKeyBuffer(0) As Object
		primaryKeyBuffer(0) = Menu
		return MyBase.Find(primaryKeyBuffer)
	End Function
	''' <summary>
	''' Only an Object form exists here; the Integer the base Fill returns is passed back untouched.
	''' </summary>
	Public Overloads Function FillByPrimaryKeys(Byval Menu As Object) As Integer
		Dim primaryKeyBuffer(0) As Object
		primaryKeyBuffer(0) = Menu
		Return MyBase.Fill(primaryKeyBuffer)
	End Function
	''' <summary>
	''' Same buffer as FillByPrimaryKeys, sent to the base Load instead of Fill, with its Integer
	''' returned as is.
	''' </summary>
	Public Overloads Function LoadByPrimaryKeys(Byval Menu As Object) As Integer
		Dim primaryKeyBuffer(0) As Object
		primaryKeyBuffer(0) = Menu
		Return MyBase.Load(primaryKeyBuffer)
	End Function
End Class
'======================================================================================================================================================
Public Class FdMenuSchema
	''' <summary>
	''' Shared functions returning literals, independent of FdDataset; editing a column name in the
	''' dataset does not change what they return.
	''' </summary>
	Public Shared Function GetTableName() As String
		Return "Menu"
	End Function
	Public Shared Function GetrowguidColumnName() As String
		Return "rowguid"
	End Function
	Public Shared Function GetMenuColumnName() As String
		' The column name "Menu" is the same string as the table name returned by GetTableName, so
		' code that builds names from these must not take one for the other.
		Return "Menu"
	End Function
	Public Shared Function GetSequenzaColumnName() As String
		Return "Sequenza"
	End Function
	Public Shared Function GetDescrizioneColumnName() As String
		Return "Descrizione"
	End Function
	Public Shared Function GetLarghezzaColumnName() As String
		Return "Larghezza"
	End Function
	Public Shared Function GetAltezzaColumnName() As String
		Return "Altezza"
	End Function
	Public Shared Function GetPosizioneTopColumnName() As String
		Return "PosizioneTop"
	End Function
	Public Shared Function GetPosizioneLeftColumnName() As String
		Return "PosizioneLeft"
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
End Class
