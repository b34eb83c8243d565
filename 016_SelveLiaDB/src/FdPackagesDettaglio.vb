Imports Vellelio
Imports Vellelio.Data
Imports Vellelio.Data.DataManager
Imports Vellelio.BusinessLogic

''' <summary>
''' Classe per la gestione della tabella PackagesDettaglio
''' </summary>
Public Class FdPackagesDettaglio
	Inherits FdTable
	''' <summary>
	''' Typed wrapper over FdTable for the PackagesDettaglio table. The constructors only
	''' forward their arguments to the base class.
	''' </summary>
	Public Sub New()
		MyBase.New()
	End Sub

	''' <summary>
	''' Only a PackagesDettaglioDataTable is accepted. Tables set this way cannot make the casts
	''' in Table and Row fail.
	''' </summary>
	Public Sub New(ByVal Table As FdDataset.PackagesDettaglioDataTable)
		MyBase.New(Table)
	End Sub

	Public Sub New(ByVal dataBase As FdDatabase, ByVal Table As FdDataset.PackagesDettaglioDataTable)
		MyBase.New(dataBase, Table)
	End Sub

	''' <summary>
	''' Tabella associata (FdDataset.PackagesDettaglioDataTable)
	''' </summary>
	Overridable Public Shadows Property Table As FdDataset.PackagesDettaglioDataTable
		Get
			' MyBase avoids recursion into this same getter. The cast throws
			' InvalidCastException if the base table has another type, and gives Nothing when
			' no table is set.
			Return CType(MyBase.Table, FdDataset.PackagesDettaglioDataTable)
		End Get
		Set(ByVal value As FdDataset.PackagesDettaglioDataTable)
			' The property is Shadows, so callers that hold the object as an FdTable use the
			' base Table property instead.
			MyBase.Table = value
		End Set
	End Property

	''' <summary>
	''' Associata alla colonna "rowguid"
	''' </summary>
	Public ReadOnly Property rowguidColumn As DataColumn
		Get
			' Column accessors need a table assigned. The DataColumn returned is the one of
			' the table current at call time and does not track a later change of Table.
			Return Table.rowguidColumn
		End Get
	End Property

	''' <summary> 
	''' Definisce il tipo di Database e gli utilizzi in cui viene effettivamente utilizzato (DBMaster, CFGMaster, GestionaleFW, GestionaleWEB, IntranetFW, IntranetWEB, WizardWEB, ecc.) .
	''' Associata alla colonna "UtilizzoDatabase"
	''' </summary>
	Public ReadOnly Property UtilizzoDatabaseColumn As DataColumn
		Get
			Return Table.UtilizzoDatabaseColumn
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
	''' Indica il numero progressivo uscito da VellelioWEB e che viene utilizzato in Omnis. 
	''' Associata alla colonna "Progressivo"
	''' </summary>
	Public ReadOnly Property ProgressivoColumn As DataColumn
		Get
			Return Table.ProgressivoColumn
		End Get
	End Property

	''' <summary> 
	''' Indica l'eventuale lavorazione dell'utilizzo passato. 
	''' Associata alla colonna "Sequenza"
	''' </summary>
	Public ReadOnly Property SequenzaColumn As DataColumn
		Get
			Return Table.SequenzaColumn
		End Get
	End Property

	''' <summary> 
	''' Non valorizzato da VellelioWEB in occasione della generazione del PackagesDeploy 
	''' quando in questo campo viene caricato un valore "standard" significa che è stata definita la "Solution di provenienza" . Ad esempio "Diplòsystem\GestionaleFW". 
	''' In questo caso il metodo ReplaceWithSolution() sostituisce "standard" con il path della solution.
	''' Associata alla colonna "Path"
	''' </summary>
	Public ReadOnly Property PathColumn As DataColumn
		Get
			Return Table.PathColumn
		End Get
	End Property

	''' <summary> 
	''' Prodotto di appartenenza (DsyWMS, DsySQL, VellelioFW, XFramework, Omnis,VellelioIntranetFW)
	''' Associata alla colonna "Solution"
	''' </summary>
	Public ReadOnly Property SolutionColumn As DataColumn
		Get
			Return Table.SolutionColumn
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
	Public Shadows ReadOnly Property Row As FdDataset.PackagesDettaglioRow
		Get
			' Gives Nothing with no current row. Throws InvalidCastException if the current
			' row is not a PackagesDettaglioRow.
			Return CType(MyBase.Row, FdDataset.PackagesDettaglioRow)
		End Get
	End Property

	''' <summary>
	''' Valorizza da stringa la proprietà rowguid del record corrente
	''' </summary>
	Public Sub SetrowguidByString(ByVal strValue As String)
		' The string goes to the base SetByString unchanged, and any conversion is done there.
		SetByString(Table.rowguidColumn, strValue)
	End Sub

	''' <summary>
	''' Restituisce il valore della colonna rowguid in formato stringa del record corrente
	''' </summary>
	Public Function GetrowguidInString() As String
		Return Me.GetInString(Table.rowguidColumn)
	End Function

	''' <summary>
	''' Valorizza da stringa la proprietà UtilizzoDatabase del record corrente
	''' </summary>
	Public Sub SetUtilizzoDatabaseByString(ByVal strValue As String)
		' UtilizzoDatabase is the first key column. Changing it on a loaded row changes the
		' key the record carries.
		SetByString(Table.UtilizzoDatabaseColumn, strValue)
	End Sub

	''' <summary>
	''' Restituisce il valore della colonna UtilizzoDatabase in formato stringa del record corrente
	''' </summary>
	Public Function GetUtilizzoDatabaseInString() As String
		Return Me.GetInString(Table.UtilizzoDatabaseColumn)
	End Function

	''' <summary>
	''' Valorizza da stringa la proprietà Package del record corrente
	''' </summary>
	Public Sub SetPackageByString(ByVal strValue As String)
		SetByString(Table.PackageColumn, strValue)
	End Sub

	''' <summary>
	''' Restituisce il valore della colonna Package in formato stringa del record corrente
	''' </summary>
	Public Function GetPackageInString() As String
		Return Me.GetInString(Table.PackageColumn)
	End Function

	''' <summary>
	''' Valorizza da stringa la proprietà Progressivo del record corrente
	''' </summary>
	Public Sub SetProgressivoByString(ByVal strValue As String)
		' Progressivo is the Integer part of the key. The value arrives as a string, and
		' turning it into a number is left to SetByString.
		SetByString(Table.ProgressivoColumn, strValue)
	End Sub

	''' <summary>
	''' Restituisce il valore della colonna Progressivo in formato stringa del record corrente
	''' </summary>
	Public Function GetProgressivoInString() As String
		Return Me.GetInString(Table.ProgressivoColumn)
	End Function

	''' <summary>
	''' Valorizza da stringa la proprietà Sequenza del record corrente
	''' </summary>
	Public Sub SetSequenzaByString(ByVal strValue As String)
		SetByString(Table.SequenzaColumn, strValue)
	End Sub

	''' <summary>
	''' Restituisce il valore della colonna Sequenza in formato stringa del record corrente
	''' </summary>
	Public Function GetSequenzaInString() As String
		Return Me.GetInString(Table.SequenzaColumn)
	End Function

	''' <summary>
	''' Valorizza da stringa la proprietà Path del record corrente
	''' </summary>
	Public Sub SetPathByString(ByVal strValue As String)
		' Per the PathColumn summary, the value standard is the one ReplaceWithSolution()
		' substitutes with the solution path.
		SetByString(Table.PathColumn, strValue)
	End Sub

	''' <summary>
	''' Restituisce il valore della colonna Path in formato stringa del record corrente
	''' </summary>
	Public Function GetPathInString() As String
		Return Me.GetInString(Table.PathColumn)
	End Function

	''' <summary>
	''' Valorizza da stringa la proprietà Solution del record corrente
	''' </summary>
	Public Sub SetSolutionByString(ByVal strValue As String)
		SetByString(Table.SolutionColumn, strValue)
	End Sub

	''' <summary>
	''' Restituisce il valore della colonna Solution in formato stringa del record corrente
	''' </summary>
	Public Function GetSolutionInString() As String
		Return Me.GetInString(Table.SolutionColumn)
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
	Public Shadows Function NewRow(Optional ByVal fillData As Boolean = False, Optional ByVal onlyNOTNULLColumns As Boolean = True) As FdDataset.PackagesDettaglioRow
		' MyBase is required because the Shadows NewRow hides the base one by name. An
		' unqualified call would recurse into this method.
		Return CType(MyBase.NewRow(fillData, onlyNOTNULLColumns), FdDataset.PackagesDettaglioRow)
	End Function

	''' <summary> Verifica se esiste un record a partire dalla chiave primaria </summary>
	Public Shadows Function Exists(UtilizzoDatabase As String, Package As String, Progressivo As Integer) As Boolean
		' Dim primaryKeys(2) sets upper bound 2, so the array has three slots at indexes 0 to
		' 2. The order UtilizzoDatabase, Package, Progressivo is the key order used by every
		' lookup in this class.
		Dim primaryKeys(2) As Object
		primaryKeys(0) = UtilizzoDatabase
		primaryKeys(1) = Package
		' Progressivo goes into the Object array as a boxed Integer. A Nothing passed to this
		' Integer parameter arrives as 0.
		primaryKeys(2) = Progressivo
		' MyBase is needed because the Shadows Exists hides all base Exists overloads by name.
		Return MyBase.Exists(primaryKeys)
	End Function

	''' <summary> Verifica se esiste un record a partire dalla chiave primaria </summary>
	Public Shadows Function Exists(UtilizzoDatabase As Object, Package As Object, Progressivo As Object) As Boolean
		' The Object overload passes whatever type the caller supplies for Progressivo. The
		' two Exists overloads can therefore send different value types for the same key.
		Dim primaryKeys(2) As Object
		primaryKeys(0) = UtilizzoDatabase
		primaryKeys(1) = Package
		primaryKeys(2) = Progressivo
		Return MyBase.Exists(primaryKeys)
	End Function

	''' <summary> Effettua la lettura soltanto se il record esiste attualmente a database ed ha un lock </summary>
	Public Shadows Function Read(UtilizzoDatabase As String, Package As String, Progressivo As Integer) As Boolean
		' Read and Find exist only in the typed form, so Progressivo must be an Integer here.
		Dim primaryKeys(2) As Object
		primaryKeys(0) = UtilizzoDatabase
		primaryKeys(1) = Package
		primaryKeys(2) = Progressivo
		Return MyBase.Read(primaryKeys)
	End Function

	''' <summary> Verifica se esiste un record a partire dalla chiave primaria e se esiste fa il caricamento </summary>
	Public Shadows Function Find(UtilizzoDatabase As String, Package As String, Progressivo As Integer) As Boolean
		Dim primaryKeys(2) As Object
		primaryKeys(0) = UtilizzoDatabase
		primaryKeys(1) = Package
		primaryKeys(2) = Progressivo
		Return MyBase.Find(primaryKeys)
	End Function

	''' <summary> Effettua Il caricamento a partire da chiave primaria </summary>
	Public Shadows Function FillByPrimaryKeys(UtilizzoDatabase As Object, Package As Object, Progressivo As Object) As Integer
		Dim primaryKeys(2) As Object
		primaryKeys(0) = UtilizzoDatabase
		primaryKeys(1) = Package
		primaryKeys(2) = Progressivo
		' Fill is not shadowed in this class, so the unqualified call binds to the inherited
		' Fill.
		Return Fill(primaryKeys)
	End Function

	''' <summary> Effettua Il caricamento a partire da chiave primaria </summary>
	Public Shadows Function LoadByPrimaryKeys(UtilizzoDatabase As Object, Package As Object, Progressivo As Object) As Integer
		Dim primaryKeys(2) As Object
		primaryKeys(0) = UtilizzoDatabase
		primaryKeys(1) = Package
		primaryKeys(2) = Progressivo
		' Load is likewise inherited. The key order matches Exists.
		Return Load(primaryKeys)
	End Function

End Class
