''' <summary>
''' Wraps the typed MenuDettaglio table of FdDataset in the Vellelio.Data.FdTable base, so callers
''' get the table, the current row, each column and new rows with their typed classes instead of the
''' general ones. All column properties and all string setters and getters dereference the shadowed
''' Table property, so a table must be attached before they are used. The key has two parts, Menu
''' and Progressivo, packed in that order into a two-slot object array for the base Exists, Read,
''' Find, Fill and Load. Its Menu key part shares its name with the single key of FdMenu, but
''' neither class references the other. FdMenuDettaglioSchema, below, returns the table and column
''' names as fixed strings.
''' </summary>
Public Class FdMenuDettaglio
	Inherits Vellelio.Data.FdTable
	
	'------------------------------------------------------------------------------------------------------------------------------
	Public Sub New
		' No table reaches the base here; if the base holds none, the Table setter must be used
		' before any column or string accessor, since each of them reads through Table.
		MyBase.New
	End Sub
	''' <summary>
	''' A MenuDettaglioDataTable passed here is what the Table getter later casts back to, so the
	''' cast holds as long as no other table is assigned through a base-typed reference.
	''' </summary>
	Public Sub New(ByVal Table As FdDataset.MenuDettaglioDataTable)
		MyBase.New(Table)
	End Sub
	''' <summary>
	''' The Vellelio.Data.FdDatabase is passed to the base only; this class has no field that keeps
	''' it.
	''' </summary>
	Public Sub New(ByVal dataBase As Vellelio.Data.FdDatabase, ByVal Table As FdDataset.MenuDettaglioDataTable)
		MyBase.New(dataBase, Table)
	End Sub
	
	
	'------------------------------------------------------------------------------------------------------------------------------
	Public Overridable Shadows Property Table() As FdDataset.MenuDettaglioDataTable
		Get
			' DirectCast throws InvalidCastException if the base holds a table other than
			' FdDataset.MenuDettaglioDataTable, and gives Nothing when none is attached. Shadows
			' means a Vellelio.Data.FdTable reference reaches the base property, not this one.
			Return DirectCast(MyBase.Table, FdDataset.MenuDettaglioDataTable)
		End Get
		Set
			' Accepts only MenuDettaglioDataTable, so assigning through this class cannot break
			' the getter's cast.
			MyBase.Table = value
		End Set
	End Property
	''' <summary>
	''' Like every column property below, this is looked up through Table on each call with nothing
	''' cached, and throws NullReferenceException when no table is attached.
	''' </summary>
	Public ReadOnly Property rowguidColumn() As DataColumn
		Get
			Return Table.rowguidColumn
		End Get
	End Property
	''' <summary>
	''' The first key part; together with ProgressivoColumn it forms the pair that the key-based
	''' methods below take.
	''' </summary>
	Public ReadOnly Property MenuColumn() As DataColumn
		Get
			Return Table.MenuColumn
		End Get
	End Property
	''' <summary>
	''' The second key part, taken as Int32 by the typed Exists, Read and Find overloads.
	''' </summary>
	Public ReadOnly Property ProgressivoColumn() As DataColumn
		Get
			Return Table.ProgressivoColumn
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
	Public ReadOnly Property ApplicazioneColumn() As DataColumn
		Get
			Return Table.ApplicazioneColumn
		End Get
	End Property
	Public ReadOnly Property ParametriColumn() As DataColumn
		Get
			Return Table.ParametriColumn
		End Get
	End Property
	Public ReadOnly Property VellelioColumn() As DataColumn
		Get
			Return Table.VellelioColumn
		End Get
	End Property
	''' <summary>
	''' The column properties from here down to __AutoNodoColumn follow the same one-line pattern,
	''' so a column added to the typed table needs a matching property, string pair and schema name
	''' added by hand.
	''' </summary>
	Public ReadOnly Property MultiInstanceColumn() As DataColumn
		Get
			Return Table.MultiInstanceColumn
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
	Public ReadOnly Property ForeColorColumn() As DataColumn
		Get
			Return Table.ForeColorColumn
		End Get
	End Property
	Public ReadOnly Property BackColorColumn() As DataColumn
		Get
			Return Table.BackColorColumn
		End Get
	End Property
	Public ReadOnly Property FontColumn() As DataColumn
		Get
			Return Table.FontColumn
		End Get
	End Property
	Public ReadOnly Property SizeColumn() As DataColumn
		Get
			Return Table.SizeColumn
		End Get
	End Property
	Public ReadOnly Property BoldColumn() As DataColumn
		Get
			Return Table.BoldColumn
		End Get
	End Property
	Public ReadOnly Property ItalicColumn() As DataColumn
		Get
			Return Table.ItalicColumn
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
	''' The double-underscore name is kept exactly as the typed table exposes it.
	''' </summary>
	Public ReadOnly Property __AutoNodoColumn() As DataColumn
		Get
			Return Table.__AutoNodoColumn
		End Get
	End Property
	
	'------------------------------------------------------------------------------------------------------------------------------
	Public Shadows ReadOnly Property Row() As FdDataset.MenuDettaglioRow
		Get
			' Comes from MyBase.Row, not from Table; with no current row the cast gives Nothing,
			' and a row that is not a MenuDettaglioRow throws InvalidCastException.
			Return DirectCast(MyBase.Row, FdDataset.MenuDettaglioRow)
		End Get
	End Property
	
	
	'------------------------------------------------------------------------------------------------------------------------------
	Public Sub SetrowguidByString(ByVal strValue As String)
		' Each Set...ByString and Get...InString pair only forwards its column to the base
		' SetByString or GetInString, so parsing of text for numeric, flag or colour columns is
		' done there, not here.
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
	Public Sub SetProgressivoByString(ByVal strValue As String)
		SetByString(Table.ProgressivoColumn, strValue)
	End Sub
	Public Function GetProgressivoInString() As String
		Return GetInString(Table.ProgressivoColumn)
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
	Public Sub SetUtilizzoByString(ByVal strValue As String)
		SetByString(Table.UtilizzoColumn, strValue)
	End Sub
	Public Function GetUtilizzoInString() As String
		Return GetInString(Table.UtilizzoColumn)
	End Function
	Public Sub SetPackageByString(ByVal strValue As String)
		SetByString(Table.PackageColumn, strValue)
	End Sub
	Public Function GetPackageInString() As String
		Return GetInString(Table.PackageColumn)
	End Function
	Public Sub SetApplicazioneByString(ByVal strValue As String)
		SetByString(Table.ApplicazioneColumn, strValue)
	End Sub
	Public Function GetApplicazioneInString() As String
		Return GetInString(Table.ApplicazioneColumn)
	End Function
	Public Sub SetParametriByString(ByVal strValue As String)
		SetByString(Table.ParametriColumn, strValue)
	End Sub
	Public Function GetParametriInString() As String
		Return GetInString(Table.ParametriColumn)
	End Function
	''' <summary>
	''' The pairs keep the column order of the properties above, ending with __AutoNodo.
	''' </summary>
	Public Sub SetVellelioByString(ByVal strValue As String)
		SetByString(Table.VellelioColumn, strValue)
	End Sub
	Public Function GetVellelioInString() As String
		Return GetInString(Table.VellelioColumn)
	End Function
	Public Sub SetMultiInstanceByString(ByVal strValue As String)
		SetByString(Table.MultiInstanceColumn, strValue)
	End Sub
	Public Function GetMultiInstanceInString() As String
		Return GetInString(Table.MultiInstanceColumn)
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
	Public Sub SetForeColorByString(ByVal strValue As String)
		SetByString(Table.ForeColorColumn, strValue)
	End Sub
	Public Function GetForeColorInString() As String
		Return GetInString(Table.ForeColorColumn)
	End Function
	Public Sub SetBackColorByString(ByVal strValue As String)
		SetByString(Table.BackColorColumn, strValue)
	End Sub
	Public Function GetBackColorInString() As String
		Return GetInString(Table.BackColorColumn)
	End Function
	Public Sub SetFontByString(ByVal strValue As String)
		SetByString(Table.FontColumn, strValue)
	End Sub
	Public Function GetFontInString() As String
		Return GetInString(Table.FontColumn)
	End Function
	Public Sub SetSizeByString(ByVal strValue As String)
		SetByString(Table.SizeColumn, strValue)
	End Sub
	Public Function GetSizeInString() As String
		Return GetInString(Table.SizeColumn)
	End Function
	Public Sub SetBoldByString(ByVal strValue As String)
		SetByString(Table.BoldColumn, strValue)
	End Sub
	Public Function GetBoldInString() As String
		Return GetInString(Table.BoldColumn)
	End Function
	Public Sub SetItalicByString(ByVal strValue As String)
		SetByString(Table.ItalicColumn, strValue)
	End Sub
	Public Function GetItalicInString() As String
		Return GetInString(Table.ItalicColumn)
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
	Public Shadows Function NewRow(Optional fillData as Boolean = False, Optional onlyNOTNULLColumns as Boolean = True) as FdDataset.MenuDettaglioRow
		' The flags are forwarded unchanged, fillData defaulting to False and onlyNOTNULLColumns
		' to True; the result is cast to MenuDettaglioRow and a row of any other type throws
		' InvalidCastException.
		return DirectCast(MyBase.NewRow(fillData, onlyNOTNULLColumns), FdDataset.MenuDettaglioRow)
	End Function
	
	'------------------------------------------------------------------------------------------------------------------------------
	Public Overloads Function Exists(Byval Menu As String , Byval Progressivo As Int32) As Boolean
		' Bound 1 declares two slots, 0 and 1; the key is positional, so Menu goes to 0 and
		' Progressivo to 1, e.g. ("MAIN", 2) becomes {"MAIN", 2}.
		Dim primaryKeyBuffer(1) As Object
		primaryKeyBuffer(0) = Menu
		' Progressivo is boxed from Int32 into the Object slot.
		primaryKeyBuffer(1) = Progressivo
		return MyBase.Exists(primaryKeyBuffer)
	End Function
	''' <summary>
	''' The Object overload stores both key parts without converting or checking them, so values
	''' read from another row can be passed as they are.
	''' </summary>
	Public Overloads Function Exists(Byval Menu As Object , Byval Progressivo As Object) As Boolean
		Dim primaryKeyBuffer(1) As Object
		primaryKeyBuffer(0) = Menu
		primaryKeyBuffer(1) = Progressivo
		return MyBase.Exists(primaryKeyBuffer)
	End Function
	
	'------------------------------------------------------------------------------------------------------------------------------
	Public Overloads Function Read(Byval Menu As String , Byval Progressivo As Int32) As Boolean
		' Read and Find exist only in the String and Int32 form; untyped keys must be converted
		' before calling them.
		Dim primaryKeyBuffer(1) As Object
		primaryKeyBuffer(0) = Menu
		primaryKeyBuffer(1) = Progressivo
		return MyBase.Read(primaryKeyBuffer)
	End Function
	''' <summary>
	''' Builds the same two-slot buffer as Read, handed to the base Find instead.
	''' </summary>
	Public Overloads Function Find(Byval Menu As String , Byval Progressivo As Int32) As Boolean
		Dim primaryKeyBuffer(1) As Object
		primaryKeyBuffer(0) = Menu
		primaryKeyBuffer(1) = Progressivo
		return MyBase.Find(primaryKeyBuffer)
	End Function
	''' <summary>
	''' Only the Object form exists; the Integer returned by the base Fill comes back unchanged.
	''' </summary>
	Public Overloads Function FillByPrimaryKeys(Byval Menu As Object , Byval Progressivo As Object) As Integer
		Dim primaryKeyBuffer(1) As Object
		primaryKeyBuffer(0) = Menu
		primaryKeyBuffer(1) = Progressivo
		Return MyBase.Fill(primaryKeyBuffer)
	End Function
	''' <summary>
	''' Same Menu, Progressivo buffer as FillByPrimaryKeys, sent to the base Load instead, with its
	''' Integer returned as is.
	''' </summary>
	Public Overloads Function LoadByPrimaryKeys(Byval Menu As Object , Byval Progressivo As Object) As Integer
		Dim primaryKeyBuffer(1) As Object
		primaryKeyBuffer(0) = Menu
		primaryKeyBuffer(1) = Progressivo
		Return MyBase.Load(primaryKeyBuffer)
	End Function
End Class
'======================================================================================================================================================
Public Class FdMenuDettaglioSchema
	''' <summary>
	''' Shared functions over literals: no instance or table is needed, and the strings do not
	''' follow renames in FdDataset.
	''' </summary>
	Public Shared Function GetTableName() As String
		Return "MenuDettaglio"
	End Function
	Public Shared Function GetrowguidColumnName() As String
		Return "rowguid"
	End Function
	''' <summary>
	''' Both this and ProgressivoColumnName return the same strings as the matching functions in the
	''' other schema classes, so a name alone does not say which table it belongs to.
	''' </summary>
	Public Shared Function GetMenuColumnName() As String
		Return "Menu"
	End Function
	Public Shared Function GetProgressivoColumnName() As String
		Return "Progressivo"
	End Function
	Public Shared Function GetSequenzaColumnName() As String
		Return "Sequenza"
	End Function
	Public Shared Function GetDescrizioneColumnName() As String
		Return "Descrizione"
	End Function
	Public Shared Function GetUtilizzoColumnName() As String
		Return "Utilizzo"
	End Function
	Public Shared Function GetPackageColumnName() As String
		Return "Package"
	End Function
	Public Shared Function GetApplicazioneColumnName() As String
		Return "Applicazione"
	End Function
	Public Shared Function GetParametriColumnName() As String
		Return "Parametri"
	End Function
	Public Shared Function GetVellelioColumnName() As String
		Return "Vellelio"
	End Function
	Public Shared Function GetMultiInstanceColumnName() As String
		Return "MultiInstance"
	End Function
	Public Shared Function GetPosizioneTopColumnName() As String
		Return "PosizioneTop"
	End Function
	Public Shared Function GetPosizioneLeftColumnName() As String
		Return "PosizioneLeft"
	End Function
	Public Shared Function GetLarghezzaColumnName() As String
		Return "Larghezza"
	End Function
	Public Shared Function GetAltezzaColumnName() As String
		Return "Altezza"
	End Function
	Public Shared Function GetForeColorColumnName() As String
		Return "ForeColor"
	End Function
	Public Shared Function GetBackColorColumnName() As String
		Return "BackColor"
	End Function
	Public Shared Function GetFontColumnName() As String
		Return "Font"
	End Function
	Public Shared Function GetSizeColumnName() As String
		Return "Size"
	End Function
	Public Shared Function GetBoldColumnName() As String
		Return "Bold"
	End Function
	Public Shared Function GetItalicColumnName() As String
		Return "Italic"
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
	''' Keeps both leading underscores, as the __AutoNodoColumn property above does.
	''' </summary>
	Public Shared Function Get__AutoNodoColumnName() As String
		Return "__AutoNodo"
	End Function
End Class
