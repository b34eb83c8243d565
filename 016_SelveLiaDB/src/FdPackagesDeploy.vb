Imports Vellelio
Imports Vellelio.Data
Imports Vellelio.Data.DataManager
Imports Vellelio.BusinessLogic

''' <summary>
''' Classe per la gestione della tabella PackagesDeploy
''' </summary>
Public Class FdPackagesDeploy
	Inherits FdTable
	''' <summary>
	''' Typed wrapper over FdTable for the PackagesDeploy table. The three constructors pass
	''' their arguments straight to the base class and add nothing of their own.
	''' </summary>
	Public Sub New()
		MyBase.New()
	End Sub

	''' <summary>
	''' The parameter type admits only a PackagesDeployDataTable. Tables set through here
	''' therefore never make the casts in Table and Row fail.
	''' </summary>
	Public Sub New(ByVal Table As FdDataset.PackagesDeployDataTable)
		MyBase.New(Table)
	End Sub

	Public Sub New(ByVal dataBase As FdDatabase, ByVal Table As FdDataset.PackagesDeployDataTable)
		MyBase.New(dataBase, Table)
	End Sub

	''' <summary>
	''' Tabella associata (FdDataset.PackagesDeployDataTable)
	''' </summary>
	Overridable Public Shadows Property Table As FdDataset.PackagesDeployDataTable
		Get
			' MyBase is needed here, because an unqualified Table would call this getter again
			' and recurse. The cast throws InvalidCastException if the base table was set to
			' another table type through an FdTable reference. It yields Nothing when no table
			' is set.
			Return CType(MyBase.Table, FdDataset.PackagesDeployDataTable)
		End Get
		Set(ByVal value As FdDataset.PackagesDeployDataTable)
			' The property is Shadows, not Overrides. Code that holds this object as an
			' FdTable reaches the base Table and never this setter.
			MyBase.Table = value
		End Set
	End Property

	''' <summary>
	''' Associata alla colonna "rowguid"
	''' </summary>
	Public ReadOnly Property rowguidColumn As DataColumn
		Get
			' Every column accessor goes through Table, so a table must already be assigned.
			' The DataColumn returned belongs to the table set at the time of the call. It
			' does not follow a later replacement of Table.
			Return Table.rowguidColumn
		End Get
	End Property

	''' <summary> 
	''' Definisce il tipo l'utilizzo dell'XFramework (GestionaleFW, GestionaleWEB, IntranetFW)
	''' Associata alla colonna "Utilizzo"
	''' </summary>
	Public ReadOnly Property UtilizzoColumn As DataColumn
		Get
			Return Table.UtilizzoColumn
		End Get
	End Property

	''' <summary> 
	''' Indica il nome del package che viene caricato in XFramework.
	''' Associata alla colonna "Package"
	''' </summary>
	Public ReadOnly Property PackageColumn As DataColumn
		Get
			Return Table.PackageColumn
		End Get
	End Property

	''' <summary> 
	''' Identifica il percorso nel quale è presente il package che verrà utilizzato da XFramework.
	''' Associata alla colonna "ProvenienzaPath"
	''' </summary>
	Public ReadOnly Property ProvenienzaPathColumn As DataColumn
		Get
			Return Table.ProvenienzaPathColumn
		End Get
	End Property

	''' <summary> 
	''' Identifica il percorso di Cache (per gli utilizzi Gestionali e WEB) nella WorkArea per l'utente dell'XFramework.
	''' Associata alla colonna "PathCache"
	''' </summary>
	Public ReadOnly Property PathCacheColumn As DataColumn
		Get
			Return Table.PathCacheColumn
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
	Public Shadows ReadOnly Property Row As FdDataset.PackagesDeployRow
		Get
			' Gives Nothing when the base has no current row. Throws InvalidCastException if
			' the current row is not a PackagesDeployRow.
			Return CType(MyBase.Row, FdDataset.PackagesDeployRow)
		End Get
	End Property

	''' <summary>
	''' Valorizza da stringa la proprietà rowguid del record corrente
	''' </summary>
	Public Sub SetrowguidByString(ByVal strValue As String)
		' The string is passed on unchanged. Any conversion to the column type, and the
		' handling of empty input, is left to the base SetByString.
		SetByString(Table.rowguidColumn, strValue)
	End Sub

	''' <summary>
	''' Restituisce il valore della colonna rowguid in formato stringa del record corrente
	''' </summary>
	Public Function GetrowguidInString() As String
		Return Me.GetInString(Table.rowguidColumn)
	End Function

	''' <summary>
	''' Valorizza da stringa la proprietà Utilizzo del record corrente
	''' </summary>
	Public Sub SetUtilizzoByString(ByVal strValue As String)
		' Utilizzo is the first primary key column. Changing it on a loaded row changes which
		' key the record carries.
		SetByString(Table.UtilizzoColumn, strValue)
	End Sub

	''' <summary>
	''' Restituisce il valore della colonna Utilizzo in formato stringa del record corrente
	''' </summary>
	Public Function GetUtilizzoInString() As String
		Return Me.GetInString(Table.UtilizzoColumn)
	End Function

	''' <summary>
	''' Valorizza da stringa la proprietà Package del record corrente
	''' </summary>
	Public Sub SetPackageByString(ByVal strValue As String)
		' Package is the second primary key column, so the same applies as for Utilizzo.
		SetByString(Table.PackageColumn, strValue)
	End Sub

	''' <summary>
	''' Restituisce il valore della colonna Package in formato stringa del record corrente
	''' </summary>
	Public Function GetPackageInString() As String
		Return Me.GetInString(Table.PackageColumn)
	End Function

	''' <summary>
	''' Valorizza da stringa la proprietà ProvenienzaPath del record corrente
	''' </summary>
	Public Sub SetProvenienzaPathByString(ByVal strValue As String)
		SetByString(Table.ProvenienzaPathColumn, strValue)
	End Sub

	''' <summary>
	''' Restituisce il valore della colonna ProvenienzaPath in formato stringa del record corrente
	''' </summary>
	Public Function GetProvenienzaPathInString() As String
		Return Me.GetInString(Table.ProvenienzaPathColumn)
	End Function

	''' <summary>
	''' Valorizza da stringa la proprietà PathCache del record corrente
	''' </summary>
	Public Sub SetPathCacheByString(ByVal strValue As String)
		SetByString(Table.PathCacheColumn, strValue)
	End Sub

	''' <summary>
	''' Restituisce il valore della colonna PathCache in formato stringa del record corrente
	''' </summary>
	Public Function GetPathCacheInString() As String
		Return Me.GetInString(Table.PathCacheColumn)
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
	Public Shadows Function NewRow(Optional ByVal fillData As Boolean = False, Optional ByVal onlyNOTNULLColumns As Boolean = True) As FdDataset.PackagesDeployRow
		' MyBase is required because Shadows hides the base NewRow by name. An unqualified
		' call would bind to this method and recurse without end.
		Return CType(MyBase.NewRow(fillData, onlyNOTNULLColumns), FdDataset.PackagesDeployRow)
	End Function

	''' <summary> Verifica se esiste un record a partire dalla chiave primaria </summary>
	Public Shadows Function Exists(Utilizzo As String, Package As String) As Boolean
		' Dim primaryKeys(1) gives the upper bound, so the array holds two values at indexes 0
		' and 1. Their order, Utilizzo then Package, is the key order every lookup in this
		' class uses. Swapping them looks up a different record.
		Dim primaryKeys(1) As Object
		primaryKeys(0) = Utilizzo
		primaryKeys(1) = Package
		' MyBase is needed because the Shadows Exists here hides every base Exists overload.
		' An unqualified call with a single array argument would not find the base method.
		Return MyBase.Exists(primaryKeys)
	End Function

	''' <summary> Verifica se esiste un record a partire dalla chiave primaria </summary>
	Public Shadows Function Exists(Utilizzo As Object, Package As Object) As Boolean
		' Same lookup as the String overload. The Object parameters let callers pass values
		' not typed as String, such as DBNull.Value.
		Dim primaryKeys(1) As Object
		primaryKeys(0) = Utilizzo
		primaryKeys(1) = Package
		Return MyBase.Exists(primaryKeys)
	End Function

	''' <summary> Effettua la lettura soltanto se il record esiste attualmente a database ed ha un lock </summary>
	Public Shadows Function Read(Utilizzo As String, Package As String) As Boolean
		' Read and Find have only the String overload. Callers holding Object keys must
		' convert them before calling.
		Dim primaryKeys(1) As Object
		primaryKeys(0) = Utilizzo
		primaryKeys(1) = Package
		Return MyBase.Read(primaryKeys)
	End Function

	''' <summary> Verifica se esiste un record a partire dalla chiave primaria e se esiste fa il caricamento </summary>
	Public Shadows Function Find(Utilizzo As String, Package As String) As Boolean
		Dim primaryKeys(1) As Object
		primaryKeys(0) = Utilizzo
		primaryKeys(1) = Package
		Return MyBase.Find(primaryKeys)
	End Function

	''' <summary> Effettua Il caricamento a partire da chiave primaria </summary>
	Public Shadows Function FillByPrimaryKeys(Utilizzo As Object, Package As Object) As Integer
		Dim primaryKeys(1) As Object
		primaryKeys(0) = Utilizzo
		primaryKeys(1) = Package
		' Fill is not shadowed in this class, so the unqualified call reaches the inherited
		' method.
		Return Fill(primaryKeys)
	End Function

	''' <summary> Effettua Il caricamento a partire da chiave primaria </summary>
	Public Shadows Function LoadByPrimaryKeys(Utilizzo As Object, Package As Object) As Integer
		Dim primaryKeys(1) As Object
		primaryKeys(0) = Utilizzo
		primaryKeys(1) = Package
		' Load is not shadowed here either. The key array is built in the same order as in
		' Exists.
		Return Load(primaryKeys)
	End Function

End Class
