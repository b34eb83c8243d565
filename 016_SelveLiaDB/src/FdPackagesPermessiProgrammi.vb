Imports Vellelio
Imports Vellelio.Data
Imports Vellelio.Data.DataManager
Imports Vellelio.BusinessLogic

''' <summary>
''' Classe per la gestione della tabella PackagesPermessiProgrammi
''' </summary>
Public Class FdPackagesPermessiProgrammi
	Inherits FdTable
	''' <summary>
	''' Typed wrapper over FdTable for the PackagesPermessiProgrammi table. The constructors
	''' forward their arguments unchanged.
	''' </summary>
	Public Sub New()
		MyBase.New()
	End Sub

	''' <summary>
	''' Only a PackagesPermessiProgrammiDataTable is accepted. Tables set this way keep the
	''' casts in Table and Row valid.
	''' </summary>
	Public Sub New(ByVal Table As FdDataset.PackagesPermessiProgrammiDataTable)
		MyBase.New(Table)
	End Sub

	Public Sub New(ByVal dataBase As FdDatabase, ByVal Table As FdDataset.PackagesPermessiProgrammiDataTable)
		MyBase.New(dataBase, Table)
	End Sub

	''' <summary>
	''' Tabella associata (FdDataset.PackagesPermessiProgrammiDataTable)
	''' </summary>
	Overridable Public Shadows Property Table As FdDataset.PackagesPermessiProgrammiDataTable
		Get
			' MyBase avoids recursion into this getter. The cast throws InvalidCastException
			' if the base table has another type, and gives Nothing when no table is set.
			Return CType(MyBase.Table, FdDataset.PackagesPermessiProgrammiDataTable)
		End Get
		Set(ByVal value As FdDataset.PackagesPermessiProgrammiDataTable)
			' The property is Shadows, so callers that hold the object as an FdTable reach the
			' base Table instead.
			MyBase.Table = value
		End Set
	End Property

	''' <summary>
	''' Associata alla colonna "rowguid"
	''' </summary>
	Public ReadOnly Property rowguidColumn As DataColumn
		Get
			' Column accessors go through Table and need one assigned. The DataColumn returned
			' does not follow a later change of Table.
			Return Table.rowguidColumn
		End Get
	End Property

	''' <summary> 
	''' Indica l'Applicazione per le quali devono essere riportati gli accessi e i permessi.
	''' Associata alla colonna "Applicazione"
	''' </summary>
	Public ReadOnly Property ApplicazioneColumn As DataColumn
		Get
			Return Table.ApplicazioneColumn
		End Get
	End Property

	''' <summary> 
	''' Indica l'Utente per il quale devono essere individuati i permessi o gli accessi.
	''' Associata alla colonna "Utente"
	''' </summary>
	Public ReadOnly Property UtenteColumn As DataColumn
		Get
			Return Table.UtenteColumn
		End Get
	End Property

	''' <summary> 
	''' Indica i permessi che devono o meno essere attribuiti all'Utente.
	''' Associata alla colonna "Permetti"
	''' </summary>
	Public ReadOnly Property PermettiColumn As DataColumn
		Get
			Return Table.PermettiColumn
		End Get
	End Property

	''' <summary> 
	''' Indica l'utente che ha creato il record.
	''' Associata alla colonna "UtenteCreazione"
	''' </summary>
	Public ReadOnly Property UtenteCreazioneColumn As DataColumn
		Get
			Return Table.UtenteCreazioneColumn
		End Get
	End Property

	''' <summary> 
	''' Indica la data di creazione del record.
	''' Associata alla colonna "DataCreazione"
	''' </summary>
	Public ReadOnly Property DataCreazioneColumn As DataColumn
		Get
			Return Table.DataCreazioneColumn
		End Get
	End Property

	''' <summary> 
	''' Indica l'utente che ha modificato l'ultima volta il record.
	''' Associata alla colonna "UtenteModifica"
	''' </summary>
	Public ReadOnly Property UtenteModificaColumn As DataColumn
		Get
			Return Table.UtenteModificaColumn
		End Get
	End Property

	''' <summary> 
	''' Indica la data dell'ultima modifica del record.
	''' Associata alla colonna "DataModifica"
	''' </summary>
	Public ReadOnly Property DataModificaColumn As DataColumn
		Get
			Return Table.DataModificaColumn
		End Get
	End Property

	''' <summary> 
	''' Colonna hidden utilizzata per il salvataggio di nodi in Hierarchy
	''' Associata alla colonna "__AutoNodo"
	''' </summary>
	Public ReadOnly Property __AutoNodoColumn As DataColumn
		Get
			Return Table.__AutoNodoColumn
		End Get
	End Property

	''' <summary>
	''' Record corrente, fortemente tipizzato
	''' </summary>
	Public Shadows ReadOnly Property Row As FdDataset.PackagesPermessiProgrammiRow
		Get
			' Gives Nothing with no current row. Throws InvalidCastException if the current
			' row is not a PackagesPermessiProgrammiRow.
			Return CType(MyBase.Row, FdDataset.PackagesPermessiProgrammiRow)
		End Get
	End Property

	''' <summary>
	''' Valorizza da stringa la proprietà rowguid del record corrente
	''' </summary>
	Public Sub SetrowguidByString(ByVal strValue As String)
		' The string is passed on unchanged, and any conversion is left to the base
		' SetByString.
		SetByString(Table.rowguidColumn, strValue)
	End Sub

	''' <summary>
	''' Restituisce il valore della colonna rowguid in formato stringa del record corrente
	''' </summary>
	Public Function GetrowguidInString() As String
		Return Me.GetInString(Table.rowguidColumn)
	End Function

	''' <summary>
	''' Valorizza da stringa la proprietà Applicazione del record corrente
	''' </summary>
	Public Sub SetApplicazioneByString(ByVal strValue As String)
		' Applicazione is the first key column. Changing it on a loaded row changes the key
		' the record carries.
		SetByString(Table.ApplicazioneColumn, strValue)
	End Sub

	''' <summary>
	''' Restituisce il valore della colonna Applicazione in formato stringa del record corrente
	''' </summary>
	Public Function GetApplicazioneInString() As String
		Return Me.GetInString(Table.ApplicazioneColumn)
	End Function

	''' <summary>
	''' Valorizza da stringa la proprietà Utente del record corrente
	''' </summary>
	Public Sub SetUtenteByString(ByVal strValue As String)
		' Utente is the second key column, so the same applies as for Applicazione.
		SetByString(Table.UtenteColumn, strValue)
	End Sub

	''' <summary>
	''' Restituisce il valore della colonna Utente in formato stringa del record corrente
	''' </summary>
	Public Function GetUtenteInString() As String
		Return Me.GetInString(Table.UtenteColumn)
	End Function

	''' <summary>
	''' Valorizza da stringa la proprietà Permetti del record corrente
	''' </summary>
	Public Sub SetPermettiByString(ByVal strValue As String)
		' Permetti is not part of the key. Any conversion from the string to the column type
		' happens in SetByString.
		SetByString(Table.PermettiColumn, strValue)
	End Sub

	''' <summary>
	''' Restituisce il valore della colonna Permetti in formato stringa del record corrente
	''' </summary>
	Public Function GetPermettiInString() As String
		Return Me.GetInString(Table.PermettiColumn)
	End Function

	''' <summary>
	''' Valorizza da stringa la proprietà UtenteCreazione del record corrente
	''' </summary>
	Public Sub SetUtenteCreazioneByString(ByVal strValue As String)
		SetByString(Table.UtenteCreazioneColumn, strValue)
	End Sub

	''' <summary>
	''' Restituisce il valore della colonna UtenteCreazione in formato stringa del record corrente
	''' </summary>
	Public Function GetUtenteCreazioneInString() As String
		Return Me.GetInString(Table.UtenteCreazioneColumn)
	End Function

	''' <summary>
	''' Valorizza da stringa la proprietà DataCreazione del record corrente
	''' </summary>
	Public Sub SetDataCreazioneByString(ByVal strValue As String)
		SetByString(Table.DataCreazioneColumn, strValue)
	End Sub

	''' <summary>
	''' Restituisce il valore della colonna DataCreazione in formato stringa del record corrente
	''' </summary>
	Public Function GetDataCreazioneInString() As String
		Return Me.GetInString(Table.DataCreazioneColumn)
	End Function

	''' <summary>
	''' Valorizza da stringa la proprietà UtenteModifica del record corrente
	''' </summary>
	Public Sub SetUtenteModificaByString(ByVal strValue As String)
		SetByString(Table.UtenteModificaColumn, strValue)
	End Sub

	''' <summary>
	''' Restituisce il valore della colonna UtenteModifica in formato stringa del record corrente
	''' </summary>
	Public Function GetUtenteModificaInString() As String
		Return Me.GetInString(Table.UtenteModificaColumn)
	End Function

	''' <summary>
	''' Valorizza da stringa la proprietà DataModifica del record corrente
	''' </summary>
	Public Sub SetDataModificaByString(ByVal strValue As String)
		SetByString(Table.DataModificaColumn, strValue)
	End Sub

	''' <summary>
	''' Restituisce il valore della colonna DataModifica in formato stringa del record corrente
	''' </summary>
	Public Function GetDataModificaInString() As String
		Return Me.GetInString(Table.DataModificaColumn)
	End Function

	''' <summary>
	''' Valorizza da stringa la proprietà __AutoNodo del record corrente
	''' </summary>
	Public Sub Set__AutoNodoByString(ByVal strValue As String)
		SetByString(Table.__AutoNodoColumn, strValue)
	End Sub

	''' <summary>
	''' Restituisce il valore della colonna __AutoNodo in formato stringa del record corrente
	''' </summary>
	Public Function Get__AutoNodoInString() As String
		Return Me.GetInString(Table.__AutoNodoColumn)
	End Function

	''' <summary>
	''' Crea e restituisce un nuovo record
	''' Attenzione : il metodo aggiunge automaticamente il record alla tabella. 
	''' </summary>
	''' <param name="fillData">se valorizzato a true valorizza di default ai campi del nuovo record in funzione della colonna, impostando,ad esempio, 0 per i campi numerici. (default=false)</param>  
	''' <param name="onlyNOTNULLColumns">se valorizzato a true aggiunge valori di default solo alle colonne obbligatorie (in cui vale AllowDBNull = false) - (default=true)</param>  
	Public Shadows Function NewRow(Optional ByVal fillData As Boolean = False, Optional ByVal onlyNOTNULLColumns As Boolean = True) As FdDataset.PackagesPermessiProgrammiRow
		' MyBase is required because the Shadows NewRow hides the base one by name. An
		' unqualified call would recurse into this method.
		Return CType(MyBase.NewRow(fillData, onlyNOTNULLColumns), FdDataset.PackagesPermessiProgrammiRow)
	End Function

	''' <summary> Verifica se esiste un record a partire dalla chiave primaria </summary>
	Public Shadows Function Exists(Applicazione As String, Utente As String) As Boolean
		' Dim primaryKeys(1) gives two slots, at indexes 0 and 1. The order is Applicazione,
		' then Utente, as in every lookup here. Swapping them looks up a different record.
		Dim primaryKeys(1) As Object
		primaryKeys(0) = Applicazione
		primaryKeys(1) = Utente
		' MyBase is needed because the Shadows Exists hides all base Exists overloads by name.
		Return MyBase.Exists(primaryKeys)
	End Function

	''' <summary> Verifica se esiste un record a partire dalla chiave primaria </summary>
	Public Shadows Function Exists(Applicazione As Object, Utente As Object) As Boolean
		' The Object overload lets callers pass keys not typed as String, such as
		' DBNull.Value.
		Dim primaryKeys(1) As Object
		primaryKeys(0) = Applicazione
		primaryKeys(1) = Utente
		Return MyBase.Exists(primaryKeys)
	End Function

	''' <summary> Effettua la lettura soltanto se il record esiste attualmente a database ed ha un lock </summary>
	Public Shadows Function Read(Applicazione As String, Utente As String) As Boolean
		' Read and Find exist only with String keys.
		Dim primaryKeys(1) As Object
		primaryKeys(0) = Applicazione
		primaryKeys(1) = Utente
		Return MyBase.Read(primaryKeys)
	End Function

	''' <summary> Verifica se esiste un record a partire dalla chiave primaria e se esiste fa il caricamento </summary>
	Public Shadows Function Find(Applicazione As String, Utente As String) As Boolean
		Dim primaryKeys(1) As Object
		primaryKeys(0) = Applicazione
		primaryKeys(1) = Utente
		Return MyBase.Find(primaryKeys)
	End Function

	''' <summary> Effettua Il caricamento a partire da chiave primaria </summary>
	Public Shadows Function FillByPrimaryKeys(Applicazione As Object, Utente As Object) As Integer
		Dim primaryKeys(1) As Object
		primaryKeys(0) = Applicazione
		primaryKeys(1) = Utente
		' Fill is not shadowed here, so the unqualified call reaches the inherited method.
		Return Fill(primaryKeys)
	End Function

	''' <summary> Effettua Il caricamento a partire da chiave primaria </summary>
	Public Shadows Function LoadByPrimaryKeys(Applicazione As Object, Utente As Object) As Integer
		Dim primaryKeys(1) As Object
		primaryKeys(0) = Applicazione
		primaryKeys(1) = Utente
		' Load is inherited too, and the key order matches Exists.
		Return Load(primaryKeys)
	End Function

End Class
