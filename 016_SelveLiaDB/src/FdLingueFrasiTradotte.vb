''' <summary>
''' Wraps the typed LingueFrasiTradotte table of FdDataset in the Vellelio.Data.FdTable base, giving
''' callers typed access to the table, its current row, its columns and newly created rows. Every
''' column property, string setter and string getter goes through the shadowed Table property, so a
''' table must be attached, through a constructor or the Table setter, before any of them is used.
''' Key-based calls pack Lingua and Progressivo into a two-slot object array, in that order, and
''' hand it to the matching base method, which does the actual work. FdLingueFrasiTradotteSchema,
''' below, supplies the table and column names as plain string literals that need no instance.
''' </summary>
Public Class FdLingueFrasiTradotte
	Inherits Vellelio.Data.FdTable
	
	'------------------------------------------------------------------------------------------------------------------------------
	Public Sub New
		' No table is passed here, so if the base holds none, one must be attached through the
		' Table setter before the column properties or string accessors are used, because each of
		' them dereferences Table.
		MyBase.New
	End Sub
	''' <summary>
	''' Passing the typed table here keeps the DirectCast in the Table getter from failing, as long
	''' as nothing later assigns a different table through a Vellelio.Data.FdTable reference.
	''' </summary>
	Public Sub New(ByVal Table As FdDataset.LingueFrasiTradotteDataTable)
		MyBase.New(Table)
	End Sub
	''' <summary>
	''' Also passes the Vellelio.Data.FdDatabase on to the base; this class keeps no field of its
	''' own for it.
	''' </summary>
	Public Sub New(ByVal dataBase As Vellelio.Data.FdDatabase, ByVal Table As FdDataset.LingueFrasiTradotteDataTable)
		MyBase.New(dataBase, Table)
	End Sub
	
	
	'------------------------------------------------------------------------------------------------------------------------------
	Public Overridable Shadows Property Table() As FdDataset.LingueFrasiTradotteDataTable
		Get
			' Shadows hides the base property only for callers that hold this type; through a
			' Vellelio.Data.FdTable reference the base member is reached instead. DirectCast throws
			' InvalidCastException if the base holds a table of another type, and gives Nothing
			' when no table is attached.
			Return DirectCast(MyBase.Table, FdDataset.LingueFrasiTradotteDataTable)
		End Get
		Set
			' The value is typed as the LingueFrasiTradotte table, so through this class only that
			' type can be attached, which is what lets the getter's DirectCast succeed.
			MyBase.Table = value
		End Set
	End Property
	''' <summary>
	''' Each column property reads through the shadowed Table getter on every call and caches
	''' nothing, so a newly attached table is seen at once; with no table attached the access throws
	''' NullReferenceException.
	''' </summary>
	Public ReadOnly Property rowguidColumn() As DataColumn
		Get
			Return Table.rowguidColumn
		End Get
	End Property
	Public ReadOnly Property LinguaColumn() As DataColumn
		Get
			Return Table.LinguaColumn
		End Get
	End Property
	Public ReadOnly Property ProgressivoColumn() As DataColumn
		Get
			Return Table.ProgressivoColumn
		End Get
	End Property
	Public ReadOnly Property FraseColumn() As DataColumn
		Get
			Return Table.FraseColumn
		End Get
	End Property
	Public ReadOnly Property TraduzioneColumn() As DataColumn
		Get
			Return Table.TraduzioneColumn
		End Get
	End Property
	Public ReadOnly Property AutomaticoColumn() As DataColumn
		Get
			Return Table.AutomaticoColumn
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
	''' The double-underscore name is used exactly as the typed table exposes it; its accessors and
	''' schema name follow the same pattern as the other columns.
	''' </summary>
	Public ReadOnly Property __AutoNodoColumn() As DataColumn
		Get
			Return Table.__AutoNodoColumn
		End Get
	End Property
	
	'------------------------------------------------------------------------------------------------------------------------------
	Public Shadows ReadOnly Property Row() As FdDataset.LingueFrasiTradotteRow
		Get
			' Unlike the column properties this reads MyBase.Row, not Table; DirectCast gives
			' Nothing when the base has no current row and throws InvalidCastException if that row
			' is not a LingueFrasiTradotteRow.
			Return DirectCast(MyBase.Row, FdDataset.LingueFrasiTradotteRow)
		End Get
	End Property
	
	
	'------------------------------------------------------------------------------------------------------------------------------
	Public Sub SetrowguidByString(ByVal strValue As String)
		' Each Set...ByString and Get...InString pair passes the typed table's column to the base
		' SetByString or GetInString, so how text is parsed, stored and formatted is decided there
		' and not in this class.
		SetByString(Table.rowguidColumn, strValue)
	End Sub
	Public Function GetrowguidInString() As String
		Return GetInString(Table.rowguidColumn)
	End Function
	Public Sub SetLinguaByString(ByVal strValue As String)
		SetByString(Table.LinguaColumn, strValue)
	End Sub
	Public Function GetLinguaInString() As String
		Return GetInString(Table.LinguaColumn)
	End Function
	Public Sub SetProgressivoByString(ByVal strValue As String)
		SetByString(Table.ProgressivoColumn, strValue)
	End Sub
	Public Function GetProgressivoInString() As String
		Return GetInString(Table.ProgressivoColumn)
	End Function
	Public Sub SetFraseByString(ByVal strValue As String)
		SetByString(Table.FraseColumn, strValue)
	End Sub
	Public Function GetFraseInString() As String
		Return GetInString(Table.FraseColumn)
	End Function
	Public Sub SetTraduzioneByString(ByVal strValue As String)
		SetByString(Table.TraduzioneColumn, strValue)
	End Sub
	Public Function GetTraduzioneInString() As String
		Return GetInString(Table.TraduzioneColumn)
	End Function
	Public Sub SetAutomaticoByString(ByVal strValue As String)
		SetByString(Table.AutomaticoColumn, strValue)
	End Sub
	Public Function GetAutomaticoInString() As String
		Return GetInString(Table.AutomaticoColumn)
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
	Public Shadows Function NewRow(Optional fillData as Boolean = False, Optional onlyNOTNULLColumns as Boolean = True) as FdDataset.LingueFrasiTradotteRow
		' The two flags reach the base unchanged, with defaults fillData False and
		' onlyNOTNULLColumns True; only the returned row is cast, and a row of another type throws
		' InvalidCastException.
		return DirectCast(MyBase.NewRow(fillData, onlyNOTNULLColumns), FdDataset.LingueFrasiTradotteRow)
	End Function
	
	'------------------------------------------------------------------------------------------------------------------------------
	Public Overloads Function Exists(Byval Lingua As String , Byval Progressivo As Int32) As Boolean
		' In VB the bound 1 declares two slots, indexes 0 and 1; the key is positional, so Lingua
		' must stay at 0 and Progressivo at 1, e.g. ("EN", 3) becomes {"EN", 3}.
		Dim primaryKeyBuffer(1) As Object
		primaryKeyBuffer(0) = Lingua
		' The Int32 is boxed into the Object slot here.
		primaryKeyBuffer(1) = Progressivo
		return MyBase.Exists(primaryKeyBuffer)
	End Function
	''' <summary>
	''' The Object overload takes key values of any type, such as values read straight from another
	''' row, and stores them unconverted and unchecked.
	''' </summary>
	Public Overloads Function Exists(Byval Lingua As Object , Byval Progressivo As Object) As Boolean
		Dim primaryKeyBuffer(1) As Object
		primaryKeyBuffer(0) = Lingua
		primaryKeyBuffer(1) = Progressivo
		return MyBase.Exists(primaryKeyBuffer)
	End Function
	
	'------------------------------------------------------------------------------------------------------------------------------
	Public Overloads Function Read(Byval Lingua As String , Byval Progressivo As Int32) As Boolean
		' Read and Find exist only in the String and Int32 form, so a caller holding untyped key
		' values must convert them first; both build the same buffer as Exists.
		Dim primaryKeyBuffer(1) As Object
		primaryKeyBuffer(0) = Lingua
		primaryKeyBuffer(1) = Progressivo
		return MyBase.Read(primaryKeyBuffer)
	End Function
	Public Overloads Function Find(Byval Lingua As String , Byval Progressivo As Int32) As Boolean
		Dim primaryKeyBuffer(1) As Object
		primaryKeyBuffer(0) = Lingua
		primaryKeyBuffer(1) = Progressivo
		return MyBase.Find(primaryKeyBuffer)
	End Function
	''' <summary>
	''' FillByPrimaryKeys and LoadByPrimaryKeys exist only in the Object form and return whatever
	''' Integer the base Fill or Load returns, without inspecting it.
	''' </summary>
	Public Overloads Function FillByPrimaryKeys(Byval Lingua As Object , Byval Progressivo As Object) As Integer
		Dim primaryKeyBuffer(1) As Object
		primaryKeyBuffer(0) = Lingua
		primaryKeyBuffer(1) = Progressivo
		Return MyBase.Fill(primaryKeyBuffer)
	End Function
	''' <summary>
	''' Differs from FillByPrimaryKeys only in calling the base Load instead of Fill with the same
	''' Lingua, Progressivo buffer.
	''' </summary>
	Public Overloads Function LoadByPrimaryKeys(Byval Lingua As Object , Byval Progressivo As Object) As Integer
		Dim primaryKeyBuffer(1) As Object
		primaryKeyBuffer(0) = Lingua
		primaryKeyBuffer(1) = Progressivo
		Return MyBase.Load(primaryKeyBuffer)
	End Function
End Class
'======================================================================================================================================================
Public Class FdLingueFrasiTradotteSchema
	''' <summary>
	''' Every member here is Shared and returns a literal, so no instance or table is needed; the
	''' literals do not come from FdDataset, so renaming a column there leaves these returning the
	''' old name.
	''' </summary>
	Public Shared Function GetTableName() As String
		Return "LingueFrasiTradotte"
	End Function
	Public Shared Function GetrowguidColumnName() As String
		Return "rowguid"
	End Function
	Public Shared Function GetLinguaColumnName() As String
		Return "Lingua"
	End Function
	Public Shared Function GetProgressivoColumnName() As String
		Return "Progressivo"
	End Function
	Public Shared Function GetFraseColumnName() As String
		Return "Frase"
	End Function
	Public Shared Function GetTraduzioneColumnName() As String
		Return "Traduzione"
	End Function
	Public Shared Function GetAutomaticoColumnName() As String
		Return "Automatico"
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
	''' The name keeps both leading underscores, as the __AutoNodoColumn property above does.
	''' </summary>
	Public Shared Function Get__AutoNodoColumnName() As String
		Return "__AutoNodo"
	End Function
End Class
