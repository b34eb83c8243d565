' Wraps the SpoolSharePoint typed DataTable from FdDataset in an FdTable subclass, so callers get
' typed columns, a typed current row and key operations that take AmbienteDiEsecuzione, Tabella
' and Cartella as three separate arguments. Every member forwards to FdTable. Column properties
' read through the Table property. The string accessors hand one column to SetByString or
' GetInString. The key methods pack their arguments into an Object array for the matching base
' method. FdSpoolSharePointSchema separately returns the table and column names as fixed strings
' and needs no instance.
Imports System.Data.Common
Imports System.Xml.Serialization
Imports Vellelio.Data

''' <summary>
''' Declares no fields, so all data and state live in the base FdTable; this class only re-exposes
''' its Table and Row under typed signatures.
''' </summary>
Public Class FdSpoolSharePoint
	Inherits FdTable

#Region " Constructor "

	''' <summary>
	''' Runs only the implicit parameterless FdTable constructor; the typed table can be supplied
	''' afterwards through the Table setter.
	''' </summary>
	Public Sub New()
	End Sub

	Public Sub New(ByVal Table As FdDataset.SpoolSharePointDataTable)
		MyBase.New(Table)
	End Sub

	''' <summary>
	''' Passes both the database and the typed table to the base, so the instance is tied to that
	''' FdDatabase from construction.
	''' </summary>
	Public Sub New(ByVal dataBase As FdDatabase, ByVal Table As FdDataset.SpoolSharePointDataTable)
		MyBase.New(dataBase, Table)
	End Sub

#End Region

	''' <summary>
	''' Shadows the base Table so callers see SpoolSharePointDataTable. Code holding an FdTable
	''' reference still reaches the base property and gets the untyped table, and Overridable lets a
	''' subclass replace this typed view again.
	''' </summary>
	Public Overridable Shadows Property Table() As FdDataset.SpoolSharePointDataTable
		Get
			' CType throws InvalidCastException if the base table holds another DataTable type,
			' for instance one assigned through a base-typed reference.
			Return CType(MyBase.Table, FdDataset.SpoolSharePointDataTable)
		End Get
		Set(ByVal value As FdDataset.SpoolSharePointDataTable)
			' Writes into the base property, so the typed and untyped views share one table.
			MyBase.Table = value
		End Set
	End Property

	''' <summary>
	''' The column properties read Table on every call instead of caching, so after Table is
	''' reassigned they return the columns of the new table.
	''' </summary>
	Public ReadOnly Property rowguidColumn() As DataColumn
		Get
			Return Table.rowguidColumn
		End Get
	End Property

	Public ReadOnly Property AmbienteDiEsecuzioneColumn() As DataColumn
		Get
			Return Table.AmbienteDiEsecuzioneColumn
		End Get
	End Property

	Public ReadOnly Property TabellaColumn() As DataColumn
		Get
			Return Table.TabellaColumn
		End Get
	End Property

	Public ReadOnly Property CartellaColumn() As DataColumn
		Get
			Return Table.CartellaColumn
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

	Public ReadOnly Property SitoColumn() As DataColumn
		Get
			Return Table.SitoColumn
		End Get
	End Property

	Public ReadOnly Property NomeUtenteColumn() As DataColumn
		Get
			Return Table.NomeUtenteColumn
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
	''' Casts the base current row. Nothing passes through unchanged, while a row of another type
	''' throws InvalidCastException.
	''' </summary>
	Public Shadows ReadOnly Property Row() As FdDataset.SpoolSharePointRow
		Get
			Return CType(MyBase.Row, FdDataset.SpoolSharePointRow)
		End Get
	End Property


	''' <summary>
	''' Each Set...ByString and Get...InString pair hands its column to the base SetByString or
	''' GetInString and leaves any conversion between text and the column value to them. These
	''' wrappers add no parsing or checks of their own.
	''' </summary>
	Public Sub SetrowguidByString(ByVal strValue As String)
		SetByString(Table.rowguidColumn, strValue)
	End Sub

	Public Function GetrowguidInString() As String
		Return Me.GetInString(Table.rowguidColumn)
	End Function


	Public Sub SetAmbienteDiEsecuzioneByString(ByVal strValue As String)
		SetByString(Table.AmbienteDiEsecuzioneColumn, strValue)
	End Sub

	Public Function GetAmbienteDiEsecuzioneInString() As String
		Return Me.GetInString(Table.AmbienteDiEsecuzioneColumn)
	End Function


	Public Sub SetTabellaByString(ByVal strValue As String)
		SetByString(Table.TabellaColumn, strValue)
	End Sub

	Public Function GetTabellaInString() As String
		Return Me.GetInString(Table.TabellaColumn)
	End Function


	Public Sub SetCartellaByString(ByVal strValue As String)
		SetByString(Table.CartellaColumn, strValue)
	End Sub

	Public Function GetCartellaInString() As String
		Return Me.GetInString(Table.CartellaColumn)
	End Function


	Public Sub SetSequenzaByString(ByVal strValue As String)
		SetByString(Table.SequenzaColumn, strValue)
	End Sub

	Public Function GetSequenzaInString() As String
		Return Me.GetInString(Table.SequenzaColumn)
	End Function


	Public Sub SetDescrizioneByString(ByVal strValue As String)
		SetByString(Table.DescrizioneColumn, strValue)
	End Sub

	Public Function GetDescrizioneInString() As String
		Return Me.GetInString(Table.DescrizioneColumn)
	End Function


	Public Sub SetSitoByString(ByVal strValue As String)
		SetByString(Table.SitoColumn, strValue)
	End Sub

	Public Function GetSitoInString() As String
		Return Me.GetInString(Table.SitoColumn)
	End Function


	Public Sub SetNomeUtenteByString(ByVal strValue As String)
		SetByString(Table.NomeUtenteColumn, strValue)
	End Sub

	Public Function GetNomeUtenteInString() As String
		Return Me.GetInString(Table.NomeUtenteColumn)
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


	''' <summary>
	''' Defaults fillData to False and onlyNOTNULLColumns to True before forwarding; the result is
	''' cast to the typed row, so a base row of another type would throw.
	''' </summary>
	Public Overloads Function NewRow(Optional ByVal fillData As Boolean = False, Optional ByVal onlyNOTNULLColumns As Boolean = True) As FdDataset.SpoolSharePointRow
		Return CType(MyBase.NewRow(fillData, onlyNOTNULLColumns), FdDataset.SpoolSharePointRow)
	End Function
	''' <summary>
	''' Builds the key array in the order AmbienteDiEsecuzione, Tabella, Cartella, and every key
	''' overload here uses that same order, so swapped arguments look up different values.
	''' </summary>
	Public Overloads Function Exists(ByVal AmbienteDiEsecuzione As String, ByVal Tabella As String, ByVal Cartella As String) As Boolean
		Return MyBase.Exists(New Object() {AmbienteDiEsecuzione, Tabella, Cartella})
	End Function
	''' <summary>
	''' Produces the same array as the String overload, but accepts values that are not strings,
	''' such as DBNull.Value or a field read untyped from another row.
	''' </summary>
	Public Overloads Function Exists(ByVal AmbienteDiEsecuzione As Object, ByVal Tabella As Object, ByVal Cartella As Object) As Boolean
		Return MyBase.Exists(New Object() {AmbienteDiEsecuzione, Tabella, Cartella})
	End Function

	''' <summary>
	''' Read and Find take strings only; callers holding Object values must convert them first or
	''' use the Object-based Exists, Fill or Load overloads.
	''' </summary>
	Public Overloads Function Read(ByVal AmbienteDiEsecuzione As String, ByVal Tabella As String, ByVal Cartella As String) As Boolean
		Return MyBase.Read(New Object() {AmbienteDiEsecuzione, Tabella, Cartella})
	End Function

	Public Overloads Function Find(ByVal AmbienteDiEsecuzione As String, ByVal Tabella As String, ByVal Cartella As String) As Boolean
		Return MyBase.Find(New Object() {AmbienteDiEsecuzione, Tabella, Cartella})
	End Function

	''' <summary>
	''' Returns the base Fill count unchanged. For example, FillByPrimaryKeys("A", "B", "C")
	''' forwards the array {"A", "B", "C"}.
	''' </summary>
	Public Overloads Function FillByPrimaryKeys(ByVal AmbienteDiEsecuzione As Object, ByVal Tabella As Object, ByVal Cartella As Object) As Integer
		Return MyBase.Fill(New Object() {AmbienteDiEsecuzione, Tabella, Cartella})
	End Function

	''' <summary>
	''' Same packing as FillByPrimaryKeys, but goes to the base Load and returns its Integer result
	''' as is.
	''' </summary>
	Public Overloads Function LoadByPrimaryKeys(ByVal AmbienteDiEsecuzione As Object, ByVal Tabella As Object, ByVal Cartella As Object) As Integer
		Return MyBase.Load(New Object() {AmbienteDiEsecuzione, Tabella, Cartella})
	End Function

End Class

''' <summary>
''' Returns names as string literals that are independent of the DataTable, so renaming a column
''' means changing its literal here by hand.
''' </summary>
Public Class FdSpoolSharePointSchema

	Public Shared Function GetTableName() As String
		Return "SpoolSharePoint"
	End Function

	Public Shared Function GetrowguidColumnName() As String
		Return "rowguid"
	End Function

	Public Shared Function GetAmbienteDiEsecuzioneColumnName() As String
		Return "AmbienteDiEsecuzione"
	End Function

	Public Shared Function GetTabellaColumnName() As String
		Return "Tabella"
	End Function

	Public Shared Function GetCartellaColumnName() As String
		Return "Cartella"
	End Function

	Public Shared Function GetSequenzaColumnName() As String
		Return "Sequenza"
	End Function

	Public Shared Function GetDescrizioneColumnName() As String
		Return "Descrizione"
	End Function

	Public Shared Function GetSitoColumnName() As String
		Return "Sito"
	End Function

	Public Shared Function GetNomeUtenteColumnName() As String
		Return "NomeUtente"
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
