Imports Vellelio
Imports Vellelio.Data
Imports Vellelio.Data.DataManager
Imports Vellelio.BusinessLogic

''' <summary>
''' Classe per la gestione della tabella PackagesDeployDettaglio
''' </summary>
Public Class FdPackagesDeployDettaglio
	Inherits FdTable
	''' <summary>
	''' Typed wrapper over FdTable for the PackagesDeployDettaglio table. The constructors pass
	''' their arguments to the base class unchanged.
	''' </summary>
	Public Sub New()
		MyBase.New()
	End Sub

	''' <summary>
	''' Only a PackagesDeployDettaglioDataTable is accepted. Tables set through here keep the
	''' casts in Table and Row valid.
	''' </summary>
	Public Sub New(ByVal Table As FdDataset.PackagesDeployDettaglioDataTable)
		MyBase.New(Table)
	End Sub

	Public Sub New(ByVal dataBase As FdDatabase, ByVal Table As FdDataset.PackagesDeployDettaglioDataTable)
		MyBase.New(dataBase, Table)
	End Sub

	''' <summary>
	''' Tabella associata (FdDataset.PackagesDeployDettaglioDataTable)
	''' </summary>
	Overridable Public Shadows Property Table As FdDataset.PackagesDeployDettaglioDataTable
		Get
			' MyBase avoids recursion into this getter. The cast throws if the base table is
			' of another type, and yields Nothing when no table is set.
			Return CType(MyBase.Table, FdDataset.PackagesDeployDettaglioDataTable)
		End Get
		Set(ByVal value As FdDataset.PackagesDeployDettaglioDataTable)
			' The property is Shadows, so a reference typed as FdTable sets the base Table and
			' bypasses this setter.
			MyBase.Table = value
		End Set
	End Property

	''' <summary>
	''' Associata alla colonna "rowguid"
	''' </summary>
	Public ReadOnly Property rowguidColumn As DataColumn
		Get
			' Column accessors go through Table and need one assigned. The DataColumn returned
			' stays with the table current at call time.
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
	''' Definisce il nome del Package da caricare in XFramework.
	''' Associata alla colonna "Package"
	''' </summary>
	Public ReadOnly Property PackageColumn As DataColumn
		Get
			Return Table.PackageColumn
		End Get
	End Property

	''' <summary> 
	''' Definisce il Database per il relativo Utilizzo. 
	''' Associata alla colonna "MnemonicoDatabase"
	''' </summary>
	Public ReadOnly Property MnemonicoDatabaseColumn As DataColumn
		Get
			Return Table.MnemonicoDatabaseColumn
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
	Public Shadows ReadOnly Property Row As FdDataset.PackagesDeployDettaglioRow
		Get
			' Gives Nothing with no current row. Throws InvalidCastException if the current
			' row is another row type.
			Return CType(MyBase.Row, FdDataset.PackagesDeployDettaglioRow)
		End Get
	End Property

	''' <summary>
	''' Valorizza da stringa la proprietà rowguid del record corrente
	''' </summary>
	Public Sub SetrowguidByString(ByVal strValue As String)
		' The string is passed unchanged, and conversion is left to the base SetByString.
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
		SetByString(Table.PackageColumn, strValue)
	End Sub

	''' <summary>
	''' Restituisce il valore della colonna Package in formato stringa del record corrente
	''' </summary>
	Public Function GetPackageInString() As String
		Return Me.GetInString(Table.PackageColumn)
	End Function

	''' <summary>
	''' Valorizza da stringa la proprietà MnemonicoDatabase del record corrente
	''' </summary>
	Public Sub SetMnemonicoDatabaseByString(ByVal strValue As String)
		' MnemonicoDatabase is the third key column. Changing it on a loaded row changes the
		' key the record carries.
		SetByString(Table.MnemonicoDatabaseColumn, strValue)
	End Sub

	''' <summary>
	''' Restituisce il valore della colonna MnemonicoDatabase in formato stringa del record corrente
	''' </summary>
	Public Function GetMnemonicoDatabaseInString() As String
		Return Me.GetInString(Table.MnemonicoDatabaseColumn)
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
	Public Shadows Function NewRow(Optional ByVal fillData As Boolean = False, Optional ByVal onlyNOTNULLColumns As Boolean = True) As FdDataset.PackagesDeployDettaglioRow
		' MyBase is required because Shadows hides the base NewRow by name. An unqualified
		' call would recurse here.
		Return CType(MyBase.NewRow(fillData, onlyNOTNULLColumns), FdDataset.PackagesDeployDettaglioRow)
	End Function

	''' <summary> Verifica se esiste un record a partire dalla chiave primaria </summary>
	Public Shadows Function Exists(Utilizzo As String, Package As String, MnemonicoDatabase As String) As Boolean
		' Dim primaryKeys(2) gives three slots, at indexes 0 to 2. The order Utilizzo,
		' Package, MnemonicoDatabase is the key order every lookup here uses. rowguid is not
		' part of the key.
		Dim primaryKeys(2) As Object
		primaryKeys(0) = Utilizzo
		primaryKeys(1) = Package
		primaryKeys(2) = MnemonicoDatabase
		' MyBase is needed because the Shadows Exists hides every base Exists overload by
		' name.
		Return MyBase.Exists(primaryKeys)
	End Function

	''' <summary> Verifica se esiste un record a partire dalla chiave primaria </summary>
	Public Shadows Function Exists(Utilizzo As Object, Package As Object, MnemonicoDatabase As Object) As Boolean
		' The Object overload lets callers pass values not typed as String, such as
		' DBNull.Value.
		Dim primaryKeys(2) As Object
		primaryKeys(0) = Utilizzo
		primaryKeys(1) = Package
		primaryKeys(2) = MnemonicoDatabase
		Return MyBase.Exists(primaryKeys)
	End Function

	''' <summary> Effettua la lettura soltanto se il record esiste attualmente a database ed ha un lock </summary>
	Public Shadows Function Read(Utilizzo As String, Package As String, MnemonicoDatabase As String) As Boolean
		' Read and Find accept only String keys.
		Dim primaryKeys(2) As Object
		primaryKeys(0) = Utilizzo
		primaryKeys(1) = Package
		primaryKeys(2) = MnemonicoDatabase
		Return MyBase.Read(primaryKeys)
	End Function

	''' <summary> Verifica se esiste un record a partire dalla chiave primaria e se esiste fa il caricamento </summary>
	Public Shadows Function Find(Utilizzo As String, Package As String, MnemonicoDatabase As String) As Boolean
		Dim primaryKeys(2) As Object
		primaryKeys(0) = Utilizzo
		primaryKeys(1) = Package
		primaryKeys(2) = MnemonicoDatabase
		Return MyBase.Find(primaryKeys)
	End Function

	''' <summary> Effettua Il caricamento a partire da chiave primaria </summary>
	Public Shadows Function FillByPrimaryKeys(Utilizzo As Object, Package As Object, MnemonicoDatabase As Object) As Integer
		Dim primaryKeys(2) As Object
		primaryKeys(0) = Utilizzo
		primaryKeys(1) = Package
		primaryKeys(2) = MnemonicoDatabase
		' Fill is not shadowed in this class, so the unqualified call reaches the inherited
		' method.
		Return Fill(primaryKeys)
	End Function

	''' <summary> Effettua Il caricamento a partire da chiave primaria </summary>
	Public Shadows Function LoadByPrimaryKeys(Utilizzo As Object, Package As Object, MnemonicoDatabase As Object) As Integer
		Dim primaryKeys(2) As Object
		primaryKeys(0) = Utilizzo
		primaryKeys(1) = Package
		primaryKeys(2) = MnemonicoDatabase
		' Load is inherited as well, and the key order matches Exists.
		Return Load(primaryKeys)
	End Function

End Class
