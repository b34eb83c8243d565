' Gives the SpoolStampanti typed DataTable an FdTable wrapper whose key operations take two
' values, Server and Stampante, always in that order. Column properties, the typed Row and the
' string accessors all reach the base FdTable through the Table property, and the base holds the
' only state. The key methods wrap their two arguments in an Object array for the base Exists,
' Read, Find, Fill or Load. FdSpoolStampantiSchema lists the same table and column names as fixed
' strings.
Imports System.Data.Common
Imports System.Xml.Serialization
Imports Vellelio.Data

''' <summary>
''' Declares no fields; every member forwards to FdTable, casting between the base types and the
''' SpoolStampanti typed table and row.
''' </summary>
Public Class FdSpoolStampanti
	Inherits FdTable

#Region " Constructor "

	''' <summary>
	''' Relies on the implicit parameterless base constructor; assign the typed table through Table
	''' afterwards.
	''' </summary>
	Public Sub New()
	End Sub

	Public Sub New(ByVal Table As FdDataset.SpoolStampantiDataTable)
		MyBase.New(Table)
	End Sub

	''' <summary>
	''' Hands both the database and the table to the base constructor, binding this wrapper to that
	''' FdDatabase.
	''' </summary>
	Public Sub New(ByVal dataBase As FdDatabase, ByVal Table As FdDataset.SpoolStampantiDataTable)
		MyBase.New(dataBase, Table)
	End Sub

#End Region

	''' <summary>
	''' Shadows the untyped base Table; through an FdTable reference the base property is used
	''' instead, and a subclass may override this typed one.
	''' </summary>
	Public Overridable Shadows Property Table() As FdDataset.SpoolStampantiDataTable
		Get
			' Throws InvalidCastException when the base holds a table that is not a
			' SpoolStampantiDataTable.
			Return CType(MyBase.Table, FdDataset.SpoolStampantiDataTable)
		End Get
		Set(ByVal value As FdDataset.SpoolStampantiDataTable)
			MyBase.Table = value
		End Set
	End Property

	''' <summary>
	''' Each column property re-reads Table on every call, so a reassigned table is reflected at
	''' once and a missing table surfaces here.
	''' </summary>
	Public ReadOnly Property rowguidColumn() As DataColumn
		Get
			Return Table.rowguidColumn
		End Get
	End Property

	Public ReadOnly Property ServerColumn() As DataColumn
		Get
			Return Table.ServerColumn
		End Get
	End Property

	Public ReadOnly Property StampanteColumn() As DataColumn
		Get
			Return Table.StampanteColumn
		End Get
	End Property

	Public ReadOnly Property TipoColumn() As DataColumn
		Get
			Return Table.TipoColumn
		End Get
	End Property

	Public ReadOnly Property DescrizioneColumn() As DataColumn
		Get
			Return Table.DescrizioneColumn
		End Get
	End Property

	Public ReadOnly Property AttivaColumn() As DataColumn
		Get
			Return Table.AttivaColumn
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
	''' Nothing casts to Nothing; a base row of another type throws InvalidCastException.
	''' </summary>
	Public Shadows ReadOnly Property Row() As FdDataset.SpoolStampantiRow
		Get
			Return CType(MyBase.Row, FdDataset.SpoolStampantiRow)
		End Get
	End Property


	''' <summary>
	''' The string accessors pass one column each to SetByString or GetInString in the base and add
	''' no conversion or validation of their own.
	''' </summary>
	Public Sub SetrowguidByString(ByVal strValue As String)
		SetByString(Table.rowguidColumn, strValue)
	End Sub

	Public Function GetrowguidInString() As String
		Return Me.GetInString(Table.rowguidColumn)
	End Function


	Public Sub SetServerByString(ByVal strValue As String)
		SetByString(Table.ServerColumn, strValue)
	End Sub

	Public Function GetServerInString() As String
		Return Me.GetInString(Table.ServerColumn)
	End Function


	Public Sub SetStampanteByString(ByVal strValue As String)
		SetByString(Table.StampanteColumn, strValue)
	End Sub

	Public Function GetStampanteInString() As String
		Return Me.GetInString(Table.StampanteColumn)
	End Function


	Public Sub SetTipoByString(ByVal strValue As String)
		SetByString(Table.TipoColumn, strValue)
	End Sub

	Public Function GetTipoInString() As String
		Return Me.GetInString(Table.TipoColumn)
	End Function


	Public Sub SetDescrizioneByString(ByVal strValue As String)
		SetByString(Table.DescrizioneColumn, strValue)
	End Sub

	Public Function GetDescrizioneInString() As String
		Return Me.GetInString(Table.DescrizioneColumn)
	End Function


	Public Sub SetAttivaByString(ByVal strValue As String)
		SetByString(Table.AttivaColumn, strValue)
	End Sub

	Public Function GetAttivaInString() As String
		Return Me.GetInString(Table.AttivaColumn)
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
	''' Forwards the defaults fillData False and onlyNOTNULLColumns True and casts the new row to
	''' SpoolStampantiRow.
	''' </summary>
	Public Overloads Function NewRow(Optional ByVal fillData As Boolean = False, Optional ByVal onlyNOTNULLColumns As Boolean = True) As FdDataset.SpoolStampantiRow
		Return CType(MyBase.NewRow(fillData, onlyNOTNULLColumns), FdDataset.SpoolStampantiRow)
	End Function
	''' <summary>
	''' Key array order is Server then Stampante; for example, Exists("S1", "P1") forwards {"S1",
	''' "P1"}, and reversing the arguments checks a different pair.
	''' </summary>
	Public Overloads Function Exists(ByVal Server As String, ByVal Stampante As String) As Boolean
		Return MyBase.Exists(New Object() {Server, Stampante})
	End Function
	''' <summary>
	''' Builds the identical two-element array for callers holding untyped values such as
	''' DBNull.Value.
	''' </summary>
	Public Overloads Function Exists(ByVal Server As Object, ByVal Stampante As Object) As Boolean
		Return MyBase.Exists(New Object() {Server, Stampante})
	End Function

	''' <summary>
	''' Read and Find have only the String form, so Object values need converting first.
	''' </summary>
	Public Overloads Function Read(ByVal Server As String, ByVal Stampante As String) As Boolean
		Return MyBase.Read(New Object() {Server, Stampante})
	End Function

	Public Overloads Function Find(ByVal Server As String, ByVal Stampante As String) As Boolean
		Return MyBase.Find(New Object() {Server, Stampante})
	End Function

	''' <summary>
	''' Returns the base Fill count unchanged.
	''' </summary>
	Public Overloads Function FillByPrimaryKeys(ByVal Server As Object, ByVal Stampante As Object) As Integer
		Return MyBase.Fill(New Object() {Server, Stampante})
	End Function

	''' <summary>
	''' Same two-value packing as FillByPrimaryKeys, routed to the base Load.
	''' </summary>
	Public Overloads Function LoadByPrimaryKeys(ByVal Server As Object, ByVal Stampante As Object) As Integer
		Return MyBase.Load(New Object() {Server, Stampante})
	End Function

End Class

''' <summary>
''' Shared literals independent of the DataTable; a renamed column must be updated here by hand.
''' </summary>
Public Class FdSpoolStampantiSchema

	Public Shared Function GetTableName() As String
		Return "SpoolStampanti"
	End Function

	Public Shared Function GetrowguidColumnName() As String
		Return "rowguid"
	End Function

	Public Shared Function GetServerColumnName() As String
		Return "Server"
	End Function

	Public Shared Function GetStampanteColumnName() As String
		Return "Stampante"
	End Function

	Public Shared Function GetTipoColumnName() As String
		Return "Tipo"
	End Function

	Public Shared Function GetDescrizioneColumnName() As String
		Return "Descrizione"
	End Function

	Public Shared Function GetAttivaColumnName() As String
		Return "Attiva"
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
