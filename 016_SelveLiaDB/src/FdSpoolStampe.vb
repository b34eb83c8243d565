' Wraps the SpoolStampe typed DataTable in an FdTable subclass whose key operations take a single
' ID instead of the composite keys used by the other spool tables. Column properties, the typed
' Row and the string accessors reach the base FdTable through the Table property, which holds all
' state. Each key method puts the ID into a one-element Object array for the base Exists, Read,
' Find, Fill or Load. Exists, Read and Find accept a Decimal, while Fill and Load take Object.
' FdSpoolStampeSchema returns the table and column names as fixed strings.
Imports System.Data.Common
Imports System.Xml.Serialization
Imports Vellelio.Data

''' <summary>
''' Holds no fields of its own; everything below forwards to FdTable and casts between the base
''' types and the SpoolStampe typed table and row.
''' </summary>
Public Class FdSpoolStampe
	Inherits FdTable

#Region " Constructor "

	''' <summary>
	''' Runs only the implicit parameterless FdTable constructor, so the typed table has to be
	''' supplied later through the Table setter.
	''' </summary>
	Public Sub New()
	End Sub

	''' <summary>
	''' Passes the typed table to the base constructor without a database.
	''' </summary>
	Public Sub New(ByVal Table As FdDataset.SpoolStampeDataTable)
		MyBase.New(Table)
	End Sub

	''' <summary>
	''' Passes both the database and the typed table to the base, tying this wrapper to that
	''' FdDatabase from the start.
	''' </summary>
	Public Sub New(ByVal dataBase As FdDatabase, ByVal Table As FdDataset.SpoolStampeDataTable)
		MyBase.New(dataBase, Table)
	End Sub

#End Region

	''' <summary>
	''' Shadows the base Table with the SpoolStampeDataTable type. A caller using an FdTable
	''' reference reaches the base property and receives the untyped table, while Overridable lets a
	''' subclass supply its own typed view.
	''' </summary>
	Public Overridable Shadows Property Table() As FdDataset.SpoolStampeDataTable
		Get
			' CType throws InvalidCastException if the base table was set to any other DataTable
			' type, for example through an FdTable-typed reference.
			Return CType(MyBase.Table, FdDataset.SpoolStampeDataTable)
		End Get
		Set(ByVal value As FdDataset.SpoolStampeDataTable)
			' Writes straight to the base property, so both views always refer to the same table
			' object.
			MyBase.Table = value
		End Set
	End Property

	''' <summary>
	''' Each column property reads Table afresh on every call, so its result follows any later Table
	''' assignment.
	''' </summary>
	Public ReadOnly Property rowguidColumn() As DataColumn
		Get
			Return Table.rowguidColumn
		End Get
	End Property

	''' <summary>
	''' Returns the column that the key overloads below address by ID, through a one-element key
	''' array.
	''' </summary>
	Public ReadOnly Property IDColumn() As DataColumn
		Get
			Return Table.IDColumn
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

	Public ReadOnly Property EseguiILAlleColumn() As DataColumn
		Get
			Return Table.EseguiILAlleColumn
		End Get
	End Property

	Public ReadOnly Property EseguitoILAlleColumn() As DataColumn
		Get
			Return Table.EseguitoILAlleColumn
		End Get
	End Property

	Public ReadOnly Property PopupNotificatoColumn() As DataColumn
		Get
			Return Table.PopupNotificatoColumn
		End Get
	End Property

	Public ReadOnly Property PopupColoreColumn() As DataColumn
		Get
			Return Table.PopupColoreColumn
		End Get
	End Property

	Public ReadOnly Property PopupTitoloColumn() As DataColumn
		Get
			Return Table.PopupTitoloColumn
		End Get
	End Property

	Public ReadOnly Property PopupIntestazioneColumn() As DataColumn
		Get
			Return Table.PopupIntestazioneColumn
		End Get
	End Property

	Public ReadOnly Property PopupDescrizioneColumn() As DataColumn
		Get
			Return Table.PopupDescrizioneColumn
		End Get
	End Property

	Public ReadOnly Property CopieNumeroColumn() As DataColumn
		Get
			Return Table.CopieNumeroColumn
		End Get
	End Property

	Public ReadOnly Property OrientamentoColumn() As DataColumn
		Get
			Return Table.OrientamentoColumn
		End Get
	End Property

	Public ReadOnly Property FronteRetroColumn() As DataColumn
		Get
			Return Table.FronteRetroColumn
		End Get
	End Property

	Public ReadOnly Property DescrizioneColumn() As DataColumn
		Get
			Return Table.DescrizioneColumn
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
	''' Casts the base current row to SpoolStampeRow; Nothing stays Nothing, and a row of another
	''' type throws InvalidCastException.
	''' </summary>
	Public Shadows ReadOnly Property Row() As FdDataset.SpoolStampeRow
		Get
			Return CType(MyBase.Row, FdDataset.SpoolStampeRow)
		End Get
	End Property


	''' <summary>
	''' Every Set...ByString and Get...InString pair delegates to the base SetByString and
	''' GetInString for its column. Conversion between text and the column type, and handling of
	''' empty or invalid strings, is left to those base methods.
	''' </summary>
	Public Sub SetrowguidByString(ByVal strValue As String)
		SetByString(Table.rowguidColumn, strValue)
	End Sub

	Public Function GetrowguidInString() As String
		Return Me.GetInString(Table.rowguidColumn)
	End Function


	''' <summary>
	''' Sets the ID column through the same string path as the other columns; no Decimal parsing
	''' happens in this wrapper.
	''' </summary>
	Public Sub SetIDByString(ByVal strValue As String)
		SetByString(Table.IDColumn, strValue)
	End Sub

	Public Function GetIDInString() As String
		Return Me.GetInString(Table.IDColumn)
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


	Public Sub SetEseguiILAlleByString(ByVal strValue As String)
		SetByString(Table.EseguiILAlleColumn, strValue)
	End Sub

	Public Function GetEseguiILAlleInString() As String
		Return Me.GetInString(Table.EseguiILAlleColumn)
	End Function


	Public Sub SetEseguitoILAlleByString(ByVal strValue As String)
		SetByString(Table.EseguitoILAlleColumn, strValue)
	End Sub

	Public Function GetEseguitoILAlleInString() As String
		Return Me.GetInString(Table.EseguitoILAlleColumn)
	End Function


	Public Sub SetPopupNotificatoByString(ByVal strValue As String)
		SetByString(Table.PopupNotificatoColumn, strValue)
	End Sub

	Public Function GetPopupNotificatoInString() As String
		Return Me.GetInString(Table.PopupNotificatoColumn)
	End Function


	Public Sub SetPopupColoreByString(ByVal strValue As String)
		SetByString(Table.PopupColoreColumn, strValue)
	End Sub

	Public Function GetPopupColoreInString() As String
		Return Me.GetInString(Table.PopupColoreColumn)
	End Function


	Public Sub SetPopupTitoloByString(ByVal strValue As String)
		SetByString(Table.PopupTitoloColumn, strValue)
	End Sub

	Public Function GetPopupTitoloInString() As String
		Return Me.GetInString(Table.PopupTitoloColumn)
	End Function


	Public Sub SetPopupIntestazioneByString(ByVal strValue As String)
		SetByString(Table.PopupIntestazioneColumn, strValue)
	End Sub

	Public Function GetPopupIntestazioneInString() As String
		Return Me.GetInString(Table.PopupIntestazioneColumn)
	End Function


	Public Sub SetPopupDescrizioneByString(ByVal strValue As String)
		SetByString(Table.PopupDescrizioneColumn, strValue)
	End Sub

	Public Function GetPopupDescrizioneInString() As String
		Return Me.GetInString(Table.PopupDescrizioneColumn)
	End Function


	Public Sub SetCopieNumeroByString(ByVal strValue As String)
		SetByString(Table.CopieNumeroColumn, strValue)
	End Sub

	Public Function GetCopieNumeroInString() As String
		Return Me.GetInString(Table.CopieNumeroColumn)
	End Function


	Public Sub SetOrientamentoByString(ByVal strValue As String)
		SetByString(Table.OrientamentoColumn, strValue)
	End Sub

	Public Function GetOrientamentoInString() As String
		Return Me.GetInString(Table.OrientamentoColumn)
	End Function


	Public Sub SetFronteRetroByString(ByVal strValue As String)
		SetByString(Table.FronteRetroColumn, strValue)
	End Sub

	Public Function GetFronteRetroInString() As String
		Return Me.GetInString(Table.FronteRetroColumn)
	End Function


	Public Sub SetDescrizioneByString(ByVal strValue As String)
		SetByString(Table.DescrizioneColumn, strValue)
	End Sub

	Public Function GetDescrizioneInString() As String
		Return Me.GetInString(Table.DescrizioneColumn)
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
	''' Forwards the defaults fillData False and onlyNOTNULLColumns True and casts the result, so a
	''' base row of another type would throw.
	''' </summary>
	Public Overloads Function NewRow(Optional ByVal fillData As Boolean = False, Optional ByVal onlyNOTNULLColumns As Boolean = True) As FdDataset.SpoolStampeRow
		Return CType(MyBase.NewRow(fillData, onlyNOTNULLColumns), FdDataset.SpoolStampeRow)
	End Function
	''' <summary>
	''' Wraps the ID in a one-element array. For example, Exists(42D) forwards {42D}, boxed as
	''' Decimal.
	''' </summary>
	Public Overloads Function Exists(ByVal ID As Decimal) As Boolean
		Return MyBase.Exists(New Object() {ID})
	End Function
	''' <summary>
	''' Keeps whatever type the caller boxed. CObj(42) stays an Integer inside the array, whereas
	''' the Decimal overload would widen it to 42D first.
	''' </summary>
	Public Overloads Function Exists(ByVal ID As Object) As Boolean
		Return MyBase.Exists(New Object() {ID})
	End Function

	''' <summary>
	''' Read takes only a Decimal, so an Object ID must be converted before the call.
	''' </summary>
	Public Overloads Function Read(ByVal ID As Decimal) As Boolean
		Return MyBase.Read(New Object() {ID})
	End Function

	''' <summary>
	''' Same one-element Decimal array as Read, passed to the base Find instead.
	''' </summary>
	Public Overloads Function Find(ByVal ID As Decimal) As Boolean
		Return MyBase.Find(New Object() {ID})
	End Function

	''' <summary>
	''' Accepts Object and forwards it unconverted, so the boxed type reaches the base as given; the
	''' base Fill count is returned unchanged.
	''' </summary>
	Public Overloads Function FillByPrimaryKeys(ByVal ID As Object) As Integer
		Return MyBase.Fill(New Object() {ID})
	End Function

	''' <summary>
	''' Same packing as FillByPrimaryKeys but routed to the base Load, whose Integer result is
	''' returned as is.
	''' </summary>
	Public Overloads Function LoadByPrimaryKeys(ByVal ID As Object) As Integer
		Return MyBase.Load(New Object() {ID})
	End Function

End Class

''' <summary>
''' Shared functions that return string literals independent of the DataTable; renaming a column in
''' the dataset does not change these, so they have to be edited by hand.
''' </summary>
Public Class FdSpoolStampeSchema

	Public Shared Function GetTableName() As String
		Return "SpoolStampe"
	End Function

	Public Shared Function GetrowguidColumnName() As String
		Return "rowguid"
	End Function

	Public Shared Function GetIDColumnName() As String
		Return "ID"
	End Function

	Public Shared Function GetServerColumnName() As String
		Return "Server"
	End Function

	Public Shared Function GetStampanteColumnName() As String
		Return "Stampante"
	End Function

	Public Shared Function GetEseguiILAlleColumnName() As String
		Return "EseguiILAlle"
	End Function

	Public Shared Function GetEseguitoILAlleColumnName() As String
		Return "EseguitoILAlle"
	End Function

	Public Shared Function GetPopupNotificatoColumnName() As String
		Return "PopupNotificato"
	End Function

	Public Shared Function GetPopupColoreColumnName() As String
		Return "PopupColore"
	End Function

	Public Shared Function GetPopupTitoloColumnName() As String
		Return "PopupTitolo"
	End Function

	Public Shared Function GetPopupIntestazioneColumnName() As String
		Return "PopupIntestazione"
	End Function

	Public Shared Function GetPopupDescrizioneColumnName() As String
		Return "PopupDescrizione"
	End Function

	Public Shared Function GetCopieNumeroColumnName() As String
		Return "CopieNumero"
	End Function

	Public Shared Function GetOrientamentoColumnName() As String
		Return "Orientamento"
	End Function

	Public Shared Function GetFronteRetroColumnName() As String
		Return "FronteRetro"
	End Function

	Public Shared Function GetDescrizioneColumnName() As String
		Return "Descrizione"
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
