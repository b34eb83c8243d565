Option Explicit On  

Imports Microsoft.VisualBasic
Imports System.Data
Imports Vellelio.Data

''' <summary>Gestore della tabella  [CfgAmbientiDiEsecuzione_MnemoniciDatabases]</summary>
Public Class FdCfgAmbientiDiEsecuzione_MnemoniciDatabases
    Inherits FdTable
#Region "Instantiate"      
  ''' <summary> Costruttore</summary>
  ''' <remarks>
  ''' Non è settato il FdDatabase, ma solo lo schema di CfgAmbientiDiEsecuzione_MnemoniciDatabases; 
  ''' successivamente è necessario
  ''' settare Me.DataBase.
  ''' </remarks>
  Public Sub New()

  End Sub
  
  ''' <summary>Costruttore</summary>
  ''' <remarks>
  ''' Non è settato il FdDatabase, ma solo lo schema di CfgAmbientiDiEsecuzione_MnemoniciDatabases; 
  ''' successivamente è necessario
  ''' settare Me.DataBase.
  ''' </remarks>  
  Public Sub New(ByVal Table As FdDataset.CfgAmbientiDiEsecuzione_MnemoniciDatabasesDataTable)
    ' The typed table goes to the base unchanged. By the remarks, this constructor does not set
    ' the database.
    MyBase.New(Table)
  End Sub
  
  ''' <summary>Costruttore</summary>
  ''' <remarks>Se viene settato il Database, viene anche settata la Table (se la trova nello schema)</remarks>    
  Public Sub New(ByVal dataBase As FdDatabase, ByVal Table As FdDataset.CfgAmbientiDiEsecuzione_MnemoniciDatabasesDataTable)
    ' The database and the typed table go to the base together, in that order.
    MyBase.New(dataBase, Table)
  End Sub
#End Region
  
#Region "Columns"     
  ''' <summary>
  ''' This overload narrows the inherited Table to the typed DataTable of this table. Assigning
  ''' through this class accepts only that type, which keeps the cast in the getter valid. A table
  ''' assigned through a base-typed reference can still be of another type and would fail in the
  ''' getter.
  ''' </summary>
  Public Overridable Overloads Property Table() As FdDataset.CfgAmbientiDiEsecuzione_MnemoniciDatabasesDataTable
    Get
      ' DirectCast does not convert. Nothing passes through as Nothing, and a base table of any
      ' other DataTable type throws InvalidCastException. Every column property and string
      ' accessor below dereferences this result, so each one throws NullReferenceException while
      ' no table is set.
      Return DirectCast(MyBase.Table, FdDataset.CfgAmbientiDiEsecuzione_MnemoniciDatabasesDataTable)
    End Get
    Set(ByVal Value As FdDataset.CfgAmbientiDiEsecuzione_MnemoniciDatabasesDataTable)
      ' Only the typed table can reach the base through this setter. This is what the getter's
      ' DirectCast relies on.
      MyBase.Table = Value
    End Set
  End Property

  ''' <summary>Colonna [CfgAmbientiDiEsecuzione_MnemoniciDatabases].[rowguid] </summary>  
  Public ReadOnly Property rowguidColumn() As DataColumn
    Get
      ' The column comes from the current typed table on every call. A DataColumn kept by a caller
      ' keeps pointing at the old table after Table is replaced.
      Return Table.rowguidColumn
    End Get
  End Property  
  
  ''' <summary>Colonna [CfgAmbientiDiEsecuzione_MnemoniciDatabases].[AmbienteDiEsecuzione] Chiave Primaria</summary>  
  Public ReadOnly Property AmbienteDiEsecuzioneColumn() As DataColumn
    Get
      Return Table.AmbienteDiEsecuzioneColumn
    End Get
  End Property  
  
  ''' <summary>Colonna [CfgAmbientiDiEsecuzione_MnemoniciDatabases].[MnemonicoDatabase] Chiave Primaria</summary>  
  Public ReadOnly Property MnemonicoDatabaseColumn() As DataColumn
    Get
      Return Table.MnemonicoDatabaseColumn
    End Get
  End Property  
  
  ''' <summary>Colonna [CfgAmbientiDiEsecuzione_MnemoniciDatabases].[UtenteCreazione] </summary>  
  Public ReadOnly Property UtenteCreazioneColumn() As DataColumn
    Get
      Return Table.UtenteCreazioneColumn
    End Get
  End Property  
  
  ''' <summary>Colonna [CfgAmbientiDiEsecuzione_MnemoniciDatabases].[DataCreazione] </summary>  
  Public ReadOnly Property DataCreazioneColumn() As DataColumn
    Get
      Return Table.DataCreazioneColumn
    End Get
  End Property  
  
  ''' <summary>Colonna [CfgAmbientiDiEsecuzione_MnemoniciDatabases].[UtenteModifica] </summary>  
  Public ReadOnly Property UtenteModificaColumn() As DataColumn
    Get
      Return Table.UtenteModificaColumn
    End Get
  End Property  
  
  ''' <summary>Colonna [CfgAmbientiDiEsecuzione_MnemoniciDatabases].[DataModifica] </summary>  
  Public ReadOnly Property DataModificaColumn() As DataColumn
    Get
      Return Table.DataModificaColumn
    End Get
  End Property  
  
  ''' <summary>Colonna [CfgAmbientiDiEsecuzione_MnemoniciDatabases].[__AutoNodo] </summary>  
  Public ReadOnly Property __AutoNodoColumn() As DataColumn
    Get
      Return Table.__AutoNodoColumn
    End Get
  End Property
#End Region

#Region "Current Row"
  Public Overloads ReadOnly Property Row() As FdDataset.CfgAmbientiDiEsecuzione_MnemoniciDatabasesRow
    Get
      ' DirectCast returns Nothing unchanged when the base has no current row. A row of another
      ' type throws InvalidCastException rather than being converted. Callers must test for
      ' Nothing before reading typed fields.
      Return DirectCast(MyBase.Row, FdDataset.CfgAmbientiDiEsecuzione_MnemoniciDatabasesRow)
    End Get
  End Property
#End Region

#Region "String Setter"

  ''' <summary>Setta la colonna [CfgAmbientiDiEsecuzione_MnemoniciDatabases].[rowguid]; riceve il valore in formato stringa e lo converte nel tipo della colonna.</summary>  
  Public Sub SetrowguidByString(ByVal strValue As String)
    ' The setter addresses the column object, not a name string. It follows the current typed
    ' table and does not depend on the names returned by the schema class. Converting the text to
    ' the column type is left to SetByString.
    SetByString(Table.rowguidColumn, strValue)
  End Sub

  ''' <summary>Visualizza il valore della colonna [CfgAmbientiDiEsecuzione_MnemoniciDatabases].[rowguid] in formato stringa.</summary>  
  Public Function GetrowguidInString() As String
    ' This reads through the column object of the current table, so it needs Table to be set like
    ' the setter does.
    Return Me.GetInString(Table.rowguidColumn)
  End Function
  
  ''' <summary>Setta la colonna [CfgAmbientiDiEsecuzione_MnemoniciDatabases].[AmbienteDiEsecuzione] ; riceve il valore in formato stringa e lo converte nel tipo della colonna.</summary>  
  Public Sub SetAmbienteDiEsecuzioneByString(ByVal strValue As String)
    SetByString(Table.AmbienteDiEsecuzioneColumn, strValue)
  End Sub

  ''' <summary>Visualizza il valore della colonna [CfgAmbientiDiEsecuzione_MnemoniciDatabases].[AmbienteDiEsecuzione] in formato stringa.</summary>  
  Public Function GetAmbienteDiEsecuzioneInString() As String
    Return Me.GetInString(Table.AmbienteDiEsecuzioneColumn)
  End Function
  
  ''' <summary>Setta la colonna [CfgAmbientiDiEsecuzione_MnemoniciDatabases].[MnemonicoDatabase] ; riceve il valore in formato stringa e lo converte nel tipo della colonna.</summary>  
  Public Sub SetMnemonicoDatabaseByString(ByVal strValue As String)
    SetByString(Table.MnemonicoDatabaseColumn, strValue)
  End Sub

  ''' <summary>Visualizza il valore della colonna [CfgAmbientiDiEsecuzione_MnemoniciDatabases].[MnemonicoDatabase] in formato stringa.</summary>  
  Public Function GetMnemonicoDatabaseInString() As String
    Return Me.GetInString(Table.MnemonicoDatabaseColumn)
  End Function
  
  ''' <summary>Setta la colonna [CfgAmbientiDiEsecuzione_MnemoniciDatabases].[UtenteCreazione] ; riceve il valore in formato stringa e lo converte nel tipo della colonna.</summary>  
  Public Sub SetUtenteCreazioneByString(ByVal strValue As String)
    SetByString(Table.UtenteCreazioneColumn, strValue)
  End Sub

  ''' <summary>Visualizza il valore della colonna [CfgAmbientiDiEsecuzione_MnemoniciDatabases].[UtenteCreazione] in formato stringa.</summary>  
  Public Function GetUtenteCreazioneInString() As String
    Return Me.GetInString(Table.UtenteCreazioneColumn)
  End Function
  
  ''' <summary>Setta la colonna [CfgAmbientiDiEsecuzione_MnemoniciDatabases].[DataCreazione] ; riceve il valore in formato stringa e lo converte nel tipo della colonna.</summary>  
  Public Sub SetDataCreazioneByString(ByVal strValue As String)
    SetByString(Table.DataCreazioneColumn, strValue)
  End Sub

  ''' <summary>Visualizza il valore della colonna [CfgAmbientiDiEsecuzione_MnemoniciDatabases].[DataCreazione] in formato stringa.</summary>  
  Public Function GetDataCreazioneInString() As String
    Return Me.GetInString(Table.DataCreazioneColumn)
  End Function
  
  ''' <summary>Setta la colonna [CfgAmbientiDiEsecuzione_MnemoniciDatabases].[UtenteModifica] ; riceve il valore in formato stringa e lo converte nel tipo della colonna.</summary>  
  Public Sub SetUtenteModificaByString(ByVal strValue As String)
    SetByString(Table.UtenteModificaColumn, strValue)
  End Sub

  ''' <summary>Visualizza il valore della colonna [CfgAmbientiDiEsecuzione_MnemoniciDatabases].[UtenteModifica] in formato stringa.</summary>  
  Public Function GetUtenteModificaInString() As String
    Return Me.GetInString(Table.UtenteModificaColumn)
  End Function
  
  ''' <summary>Setta la colonna [CfgAmbientiDiEsecuzione_MnemoniciDatabases].[DataModifica] ; riceve il valore in formato stringa e lo converte nel tipo della colonna.</summary>  
  Public Sub SetDataModificaByString(ByVal strValue As String)
    SetByString(Table.DataModificaColumn, strValue)
  End Sub

  ''' <summary>Visualizza il valore della colonna [CfgAmbientiDiEsecuzione_MnemoniciDatabases].[DataModifica] in formato stringa.</summary>  
  Public Function GetDataModificaInString() As String
    Return Me.GetInString(Table.DataModificaColumn)
  End Function
  
  ''' <summary>Setta la colonna [CfgAmbientiDiEsecuzione_MnemoniciDatabases].[__AutoNodo] ; riceve il valore in formato stringa e lo converte nel tipo della colonna.</summary>  
  Public Sub Set__AutoNodoByString(ByVal strValue As String)
    SetByString(Table.__AutoNodoColumn, strValue)
  End Sub

  ''' <summary>Visualizza il valore della colonna [CfgAmbientiDiEsecuzione_MnemoniciDatabases].[__AutoNodo] in formato stringa.</summary>  
  Public Function Get__AutoNodoInString() As String
    Return Me.GetInString(Table.__AutoNodoColumn)
  End Function
  

#End Region

  
#Region "NewRow"
  ''' <summary>Crea una nuova riga; se fillData=True esegue per ogni colonna FillNewRowProperty</summary> 
  ''' <param name="fillData">Se False non esegue la FillNewRowProperty delle colonne</param> 
  ''' <param name="onlyNOTNULLColumns">Se True esegue la FillNewRowProperty solo per le colonne NOT NULL delle colonne</param>  
  Public Overloads Function NewRow(Optional ByVal fillData As Boolean = False, Optional ByVal onlyNOTNULLColumns As Boolean = True) As FdDataset.CfgAmbientiDiEsecuzione_MnemoniciDatabasesRow
    ' With the defaults, fillData is False and no column gets FillNewRowProperty.
    ' onlyNOTNULLColumns is still forwarded, but by the parameter description it matters only when
    ' fillData is True. The row returned by the base is cast to the typed row, so a row of another
    ' type throws InvalidCastException.
    Return DirectCast(MyBase.NewRow(fillData , onlyNOTNULLColumns), FdDataset.CfgAmbientiDiEsecuzione_MnemoniciDatabasesRow)
  End Function
#End Region

#Region "Exists"
  ''' <summary> Controlla se esiste una riga a partire dalle chiavi primarie</summary>
  Public Overloads Function Exists(ByVal AmbienteDiEsecuzione As String, ByVal MnemonicoDatabase As String) As Boolean
    ' Array bounds in Visual Basic are upper bounds, so values(1) has two slots, 0 and 1. The base
    ' receives only positions, not column names. Slot 0 must hold AmbienteDiEsecuzione and slot 1
    ' MnemonicoDatabase. Both parameters are String, so swapping the arguments at a call site
    ' compiles and checks a different pair.
    Dim values(1) As Object 
    values(0) = AmbienteDiEsecuzione
    values(1) = MnemonicoDatabase
    Return MyBase.Exists(values)
  End Function  
  
  ''' <summary> Controlla se esiste una riga a partire dalle chiavi primarie</summary>
  Public Overloads Function Exists(ByVal AmbienteDiEsecuzione As Object, ByVal MnemonicoDatabase As Object) As Boolean
    ' This builds the same array as the String overload. It lets callers pass key values that are
    ' not strings, such as DBNull.Value, without converting them first. If both arguments are
    ' String, or the literal Nothing, Visual Basic binds the String overload because String is
    ' narrower than Object. The two overloads fill the array identically, so the choice does not
    ' change the values handed to the base.
    Dim values(1) As Object 
    values(0) = AmbienteDiEsecuzione
    values(1) = MnemonicoDatabase
    Return MyBase.Exists(values)
  End Function  
  
#End Region

#Region "Read"
  ''' <summary> Legge i dati dal database ricercando le chiavi primarie; se le riga esiste aggiorna la tabella, differentemente crea una riga nuova; 
  '''<example> la lettura tramite Read: Me.CfgAmbientiDiEsecuzione_MnemoniciDatabases.Read(pkAmbienteDiEsecuzione, pkMnemonicoDatabase).
  '''</example>
  ''' </summary>
  Public Overloads Function Read(ByVal AmbienteDiEsecuzione As String, ByVal MnemonicoDatabase As String) As Boolean
    ' Read has only a String overload. A key held as Object must be converted to String first, or
    ' passed to FillByPrimaryKeys, which takes Object. The slot order is the same as in Exists.
    Dim values(1) As Object 
    values(0) = AmbienteDiEsecuzione
    values(1) = MnemonicoDatabase
    Return MyBase.Read(values)
  End Function
  
#End Region
  
#Region "Find"
  ''' <summary> Prima esegue il Read della tabella; <br></br>
  ''' se non trova il record e la tabella non è stata strutturata per la ricerca full scan, esegue la F_CfgAmbientiDiEsecuzione_MnemoniciDatabases Find passando ad essa tutti i parametri non nulli (PARAMETRI NON NULLI=!ISNULL(AmbienteDiEsecuzione)... AND !ISNULL(MnemonicoDatabase))
  ''' <br></br><br></br>
  '''<example> la lettura tramite Find: Me.CfgAmbientiDiEsecuzione_MnemoniciDatabases.Find(pkAmbienteDiEsecuzione, pkMnemonicoDatabase).
  '''</example>
  ''' </summary>
  Public Overloads Function Find(ByVal AmbienteDiEsecuzione As String, ByVal MnemonicoDatabase As String) As Boolean
    ' Find gets the same positional key as Read, so the same order rule applies. By the summary,
    ' null values are left out of the fallback search, so a Nothing key narrows it less.
    Dim values(1) As Object 
    values(0) = AmbienteDiEsecuzione
    values(1) = MnemonicoDatabase
    Return MyBase.Find(values)
  End Function
#End Region

#Region "FillByPrimaryKeys"
  
  ''' <summary> Legge i dati di CfgAmbientiDiEsecuzione_MnemoniciDatabases aggiorando la tabella ; è possibile specificare i PARAMETRI tramite le colonne primarie
  '''<example>Me.CfgAmbientiDiEsecuzione_MnemoniciDatabases.FillByPrimaryKeys (pkAmbienteDiEsecuzione, pkMnemonicoDatabase) 
  '''</example> 
  ''' </summary>
  Public Overloads Function FillByPrimaryKeys(ByVal AmbienteDiEsecuzione As Object, ByVal MnemonicoDatabase As Object) As Integer
    ' The Integer from the base is returned unchanged. The arguments are Object, so typed values
    ' and DBNull.Value reach the base as they are, in key order.
    Dim values(1) As Object 
    values(0) = AmbienteDiEsecuzione
    values(1) = MnemonicoDatabase
    Return MyBase.Fill(values)
  End Function

  ''' <summary> Legge i dati di CfgAmbientiDiEsecuzione_MnemoniciDatabases caricandoli inn SqlCache ; 
  '''<example> il metodo ritorna il numero delle righe caricate. 
  '''</example> 
  ''' </summary>
  Public Overloads Function LoadByPrimaryKeys( ByVal AmbienteDiEsecuzione As Object, ByVal MnemonicoDatabase As Object) As Integer
     ' This uses the same key order as FillByPrimaryKeys but calls the base Load instead of Fill.
     ' By the summary, the result is the number of rows loaded.
     Dim values(1) As Object 
    values(0) = AmbienteDiEsecuzione
    values(1) = MnemonicoDatabase
    Return MyBase.Load(values)
  End Function

#End Region

End Class

''' <summary>Schema della tabella [CfgAmbientiDiEsecuzione_MnemoniciDatabases]</summary>
Public Class FdCfgAmbientiDiEsecuzione_MnemoniciDatabasesSchema
''' <summary>Restituisce il Nome (fisico) della tabella</summary>
  Public Shared Function GetTableName() As String
    ' The schema names are plain string literals. They are not tied to the DataColumn objects, so
    ' renaming a column or table in the typed dataset does not update them. Each literal must
    ' match the physical name exactly.
    Return "CfgAmbientiDiEsecuzione_MnemoniciDatabases"
  End Function
  ''' <summary>Restituisce il Nome della colonna [rowguid]</summary>  
  Public Shared Function GetrowguidColumnName() As String
    ' rowguid, UtenteCreazione, DataCreazione, UtenteModifica, DataModifica and __AutoNodo are
    ' returned with the same text by all three schema classes. A column name alone does not tell
    ' which table it came from.
    Return "rowguid"
  End Function
  
  ''' <summary>Restituisce il Nome della colonna [AmbienteDiEsecuzione]</summary>  
  Public Shared Function GetAmbienteDiEsecuzioneColumnName() As String
    ' AmbienteDiEsecuzione is also a key column name in
    ' FdCfgNomiUtenti_AmbientiDiEsecuzioneSchema, and MnemonicoDatabase also in
    ' FdCfgMnemoniciDatabasesSchema. Renaming one of them means checking every schema class that
    ' returns the same text.
    Return "AmbienteDiEsecuzione"
  End Function
  
  ''' <summary>Restituisce il Nome della colonna [MnemonicoDatabase]</summary>  
  Public Shared Function GetMnemonicoDatabaseColumnName() As String
    ' This is the same text that FdCfgMnemoniciDatabasesSchema returns for its primary key column.
    Return "MnemonicoDatabase"
  End Function
  
  ''' <summary>Restituisce il Nome della colonna [UtenteCreazione]</summary>  
  Public Shared Function GetUtenteCreazioneColumnName() As String
    Return "UtenteCreazione"
  End Function
  
  ''' <summary>Restituisce il Nome della colonna [DataCreazione]</summary>  
  Public Shared Function GetDataCreazioneColumnName() As String
    Return "DataCreazione"
  End Function
  
  ''' <summary>Restituisce il Nome della colonna [UtenteModifica]</summary>  
  Public Shared Function GetUtenteModificaColumnName() As String
    Return "UtenteModifica"
  End Function
  
  ''' <summary>Restituisce il Nome della colonna [DataModifica]</summary>  
  Public Shared Function GetDataModificaColumnName() As String
    Return "DataModifica"
  End Function
  
  ''' <summary>Restituisce il Nome della colonna [__AutoNodo]</summary>  
  Public Shared Function Get__AutoNodoColumnName() As String
    ' The two leading underscores are part of the name and must be kept exactly. The same literal
    ' is returned by all three schema classes.
    Return "__AutoNodo"
  End Function
  
End Class

''' <summary>Gestore della tabella  [CfgMnemoniciDatabases]</summary>
Public Class FdCfgMnemoniciDatabases
    Inherits FdTable
#Region "Instantiate"      
  ''' <summary> Costruttore</summary>
  ''' <remarks>
  ''' Non è settato il FdDatabase, ma solo lo schema di CfgMnemoniciDatabases; 
  ''' successivamente è necessario
  ''' settare Me.DataBase.
  ''' </remarks>
  Public Sub New()

  End Sub
  
  ''' <summary>Costruttore</summary>
  ''' <remarks>
  ''' Non è settato il FdDatabase, ma solo lo schema di CfgMnemoniciDatabases; 
  ''' successivamente è necessario
  ''' settare Me.DataBase.
  ''' </remarks>  
  Public Sub New(ByVal Table As FdDataset.CfgMnemoniciDatabasesDataTable)
    ' This forwards the typed table alone. The database has to be assigned later, as stated in the
    ' remarks.
    MyBase.New(Table)
  End Sub
  
  ''' <summary>Costruttore</summary>
  ''' <remarks>Se viene settato il Database, viene anche settata la Table (se la trova nello schema)</remarks>    
  Public Sub New(ByVal dataBase As FdDatabase, ByVal Table As FdDataset.CfgMnemoniciDatabasesDataTable)
    ' This forwards both arguments to the base constructor unchanged.
    MyBase.New(dataBase, Table)
  End Sub
#End Region
  
#Region "Columns"     
  Public Overridable Overloads Property Table() As FdDataset.CfgMnemoniciDatabasesDataTable
    Get
      ' As in the other table classes, a missing table comes back as Nothing and a table of
      ' another type throws InvalidCastException. All column members of this class depend on it.
      Return DirectCast(MyBase.Table, FdDataset.CfgMnemoniciDatabasesDataTable)
    End Get
    Set(ByVal Value As FdDataset.CfgMnemoniciDatabasesDataTable)
      MyBase.Table = Value
    End Set
  End Property

  ''' <summary>Colonna [CfgMnemoniciDatabases].[rowguid] </summary>  
  Public ReadOnly Property rowguidColumn() As DataColumn
    Get
      ' This column is taken from whichever typed table is current when the property is read.
      ' References stored earlier do not follow a later change of Table.
      Return Table.rowguidColumn
    End Get
  End Property  
  
  ''' <summary>Colonna [CfgMnemoniciDatabases].[MnemonicoDatabase] Chiave Primaria</summary>  
  Public ReadOnly Property MnemonicoDatabaseColumn() As DataColumn
    Get
      Return Table.MnemonicoDatabaseColumn
    End Get
  End Property  
 
  ''' <summary>Colonna [CfgMnemoniciDatabases].[Descrizione] Se creata la colonna DESCRIZIONE viene utilizzata come sintomo per il default della colonna display.</summary>  
  Public ReadOnly Property DescrizioneColumn() As DataColumn
    Get
      Return Table.DescrizioneColumn
    End Get
  End Property 
  
  ''' <summary>Colonna [CfgMnemoniciDatabases].[TipoConnessione] </summary>  
  Public ReadOnly Property TipoConnessioneColumn() As DataColumn
    Get
      Return Table.TipoConnessioneColumn
    End Get
  End Property  
  
  ''' <summary>Colonna [CfgMnemoniciDatabases].[StringaDiConnessione] </summary>  
  Public ReadOnly Property StringaDiConnessioneColumn() As DataColumn
    Get
      Return Table.StringaDiConnessioneColumn
    End Get
  End Property  
  
  ''' <summary>Colonna [CfgMnemoniciDatabases].[UtilizzoDatabase] </summary>  
  Public ReadOnly Property UtilizzoDatabaseColumn() As DataColumn
    Get
      Return Table.UtilizzoDatabaseColumn
    End Get
  End Property  
  
  ''' <summary>Colonna [CfgMnemoniciDatabases].[Attivo] </summary>  
  Public ReadOnly Property AttivoColumn() As DataColumn
    Get
      Return Table.AttivoColumn
    End Get
  End Property  
  
  ''' <summary>Colonna [CfgMnemoniciDatabases].[Aggiornabile] </summary>  
  Public ReadOnly Property AggiornabileColumn() As DataColumn
    Get
      Return Table.AggiornabileColumn
    End Get
  End Property  
  
  ''' <summary>Colonna [CfgMnemoniciDatabases].[Owner] </summary>  
  Public ReadOnly Property OwnerColumn() As DataColumn
    Get
      Return Table.OwnerColumn
    End Get
  End Property  
  
  ''' <summary>Colonna [CfgMnemoniciDatabases].[FormatoData] </summary>  
  Public ReadOnly Property FormatoDataColumn() As DataColumn
    Get
      Return Table.FormatoDataColumn
    End Get
  End Property  
  
  ''' <summary>Colonna [CfgMnemoniciDatabases].[UtenteCreazione] </summary>  
  Public ReadOnly Property UtenteCreazioneColumn() As DataColumn
    Get
      Return Table.UtenteCreazioneColumn
    End Get
  End Property  
  
  ''' <summary>Colonna [CfgMnemoniciDatabases].[DataCreazione] </summary>  
  Public ReadOnly Property DataCreazioneColumn() As DataColumn
    Get
      Return Table.DataCreazioneColumn
    End Get
  End Property  
  
  ''' <summary>Colonna [CfgMnemoniciDatabases].[UtenteModifica] </summary>  
  Public ReadOnly Property UtenteModificaColumn() As DataColumn
    Get
      Return Table.UtenteModificaColumn
    End Get
  End Property  
  
  ''' <summary>Colonna [CfgMnemoniciDatabases].[DataModifica] </summary>  
  Public ReadOnly Property DataModificaColumn() As DataColumn
    Get
      Return Table.DataModificaColumn
    End Get
  End Property  
  
  ''' <summary>Colonna [CfgMnemoniciDatabases].[__AutoNodo] </summary>  
  Public ReadOnly Property __AutoNodoColumn() As DataColumn
    Get
      Return Table.__AutoNodoColumn
    End Get
  End Property
#End Region

#Region "Current Row"
  Public Overloads ReadOnly Property Row() As FdDataset.CfgMnemoniciDatabasesRow
    Get
      ' The typed current row is Nothing when the base holds none. A row from another table type
      ' raises InvalidCastException.
      Return DirectCast(MyBase.Row, FdDataset.CfgMnemoniciDatabasesRow)
    End Get
  End Property
#End Region

#Region "String Setter"

  ''' <summary>Setta la colonna [CfgMnemoniciDatabases].[rowguid]; riceve il valore in formato stringa e lo converte nel tipo della colonna.</summary>  
  Public Sub SetrowguidByString(ByVal strValue As String)
    ' Like every setter in this region, this writes by column object. Renaming a schema string
    ' does not affect it, but replacing Table does.
    SetByString(Table.rowguidColumn, strValue)
  End Sub

  ''' <summary>Visualizza il valore della colonna [CfgMnemoniciDatabases].[rowguid] in formato stringa.</summary>  
  Public Function GetrowguidInString() As String
    Return Me.GetInString(Table.rowguidColumn)
  End Function
  
  ''' <summary>Setta la colonna [CfgMnemoniciDatabases].[MnemonicoDatabase] ; riceve il valore in formato stringa e lo converte nel tipo della colonna.</summary>  
  Public Sub SetMnemonicoDatabaseByString(ByVal strValue As String)
    SetByString(Table.MnemonicoDatabaseColumn, strValue)
  End Sub

  ''' <summary>Visualizza il valore della colonna [CfgMnemoniciDatabases].[MnemonicoDatabase] in formato stringa.</summary>  
  Public Function GetMnemonicoDatabaseInString() As String
    Return Me.GetInString(Table.MnemonicoDatabaseColumn)
  End Function
  
  ''' <summary>Setta la colonna [CfgMnemoniciDatabases].[Descrizione] ; riceve il valore in formato stringa e lo converte nel tipo della colonna.</summary>  
  Public Sub SetDescrizioneByString(ByVal strValue As String)
    SetByString(Table.DescrizioneColumn, strValue)
  End Sub

  ''' <summary>Visualizza il valore della colonna [CfgMnemoniciDatabases].[Descrizione] in formato stringa.</summary>  
  Public Function GetDescrizioneInString() As String
    Return Me.GetInString(Table.DescrizioneColumn)
  End Function
  
  ''' <summary>Setta la colonna [CfgMnemoniciDatabases].[TipoConnessione] ; riceve il valore in formato stringa e lo converte nel tipo della colonna.</summary>  
  Public Sub SetTipoConnessioneByString(ByVal strValue As String)
    SetByString(Table.TipoConnessioneColumn, strValue)
  End Sub

  ''' <summary>Visualizza il valore della colonna [CfgMnemoniciDatabases].[TipoConnessione] in formato stringa.</summary>  
  Public Function GetTipoConnessioneInString() As String
    Return Me.GetInString(Table.TipoConnessioneColumn)
  End Function
  
  ''' <summary>Setta la colonna [CfgMnemoniciDatabases].[StringaDiConnessione] ; riceve il valore in formato stringa e lo converte nel tipo della colonna.</summary>  
  Public Sub SetStringaDiConnessioneByString(ByVal strValue As String)
    SetByString(Table.StringaDiConnessioneColumn, strValue)
  End Sub

  ''' <summary>Visualizza il valore della colonna [CfgMnemoniciDatabases].[StringaDiConnessione] in formato stringa.</summary>  
  Public Function GetStringaDiConnessioneInString() As String
    Return Me.GetInString(Table.StringaDiConnessioneColumn)
  End Function
  
  ''' <summary>Setta la colonna [CfgMnemoniciDatabases].[UtilizzoDatabase] ; riceve il valore in formato stringa e lo converte nel tipo della colonna.</summary>  
  Public Sub SetUtilizzoDatabaseByString(ByVal strValue As String)
    SetByString(Table.UtilizzoDatabaseColumn, strValue)
  End Sub

  ''' <summary>Visualizza il valore della colonna [CfgMnemoniciDatabases].[UtilizzoDatabase] in formato stringa.</summary>  
  Public Function GetUtilizzoDatabaseInString() As String
    Return Me.GetInString(Table.UtilizzoDatabaseColumn)
  End Function
  
  ''' <summary>Setta la colonna [CfgMnemoniciDatabases].[Attivo] ; riceve il valore in formato stringa e lo converte nel tipo della colonna.</summary>  
  Public Sub SetAttivoByString(ByVal strValue As String)
    SetByString(Table.AttivoColumn, strValue)
  End Sub

  ''' <summary>Visualizza il valore della colonna [CfgMnemoniciDatabases].[Attivo] in formato stringa.</summary>  
  Public Function GetAttivoInString() As String
    Return Me.GetInString(Table.AttivoColumn)
  End Function
  
  ''' <summary>Setta la colonna [CfgMnemoniciDatabases].[Aggiornabile] ; riceve il valore in formato stringa e lo converte nel tipo della colonna.</summary>  
  Public Sub SetAggiornabileByString(ByVal strValue As String)
    SetByString(Table.AggiornabileColumn, strValue)
  End Sub

  ''' <summary>Visualizza il valore della colonna [CfgMnemoniciDatabases].[Aggiornabile] in formato stringa.</summary>  
  Public Function GetAggiornabileInString() As String
    Return Me.GetInString(Table.AggiornabileColumn)
  End Function
  
  ''' <summary>Setta la colonna [CfgMnemoniciDatabases].[Owner] ; riceve il valore in formato stringa e lo converte nel tipo della colonna.</summary>  
  Public Sub SetOwnerByString(ByVal strValue As String)
    SetByString(Table.OwnerColumn, strValue)
  End Sub

  ''' <summary>Visualizza il valore della colonna [CfgMnemoniciDatabases].[Owner] in formato stringa.</summary>  
  Public Function GetOwnerInString() As String
    Return Me.GetInString(Table.OwnerColumn)
  End Function
  
  ''' <summary>Setta la colonna [CfgMnemoniciDatabases].[FormatoData] ; riceve il valore in formato stringa e lo converte nel tipo della colonna.</summary>  
  Public Sub SetFormatoDataByString(ByVal strValue As String)
    SetByString(Table.FormatoDataColumn, strValue)
  End Sub

  ''' <summary>Visualizza il valore della colonna [CfgMnemoniciDatabases].[FormatoData] in formato stringa.</summary>  
  Public Function GetFormatoDataInString() As String
    Return Me.GetInString(Table.FormatoDataColumn)
  End Function
  
  ''' <summary>Setta la colonna [CfgMnemoniciDatabases].[UtenteCreazione] ; riceve il valore in formato stringa e lo converte nel tipo della colonna.</summary>  
  Public Sub SetUtenteCreazioneByString(ByVal strValue As String)
    SetByString(Table.UtenteCreazioneColumn, strValue)
  End Sub

  ''' <summary>Visualizza il valore della colonna [CfgMnemoniciDatabases].[UtenteCreazione] in formato stringa.</summary>  
  Public Function GetUtenteCreazioneInString() As String
    Return Me.GetInString(Table.UtenteCreazioneColumn)
  End Function
  
  ''' <summary>Setta la colonna [CfgMnemoniciDatabases].[DataCreazione] ; riceve il valore in formato stringa e lo converte nel tipo della colonna.</summary>  
  Public Sub SetDataCreazioneByString(ByVal strValue As String)
    SetByString(Table.DataCreazioneColumn, strValue)
  End Sub

  ''' <summary>Visualizza il valore della colonna [CfgMnemoniciDatabases].[DataCreazione] in formato stringa.</summary>  
  Public Function GetDataCreazioneInString() As String
    Return Me.GetInString(Table.DataCreazioneColumn)
  End Function
  
  ''' <summary>Setta la colonna [CfgMnemoniciDatabases].[UtenteModifica] ; riceve il valore in formato stringa e lo converte nel tipo della colonna.</summary>  
  Public Sub SetUtenteModificaByString(ByVal strValue As String)
    SetByString(Table.UtenteModificaColumn, strValue)
  End Sub

  ''' <summary>Visualizza il valore della colonna [CfgMnemoniciDatabases].[UtenteModifica] in formato stringa.</summary>  
  Public Function GetUtenteModificaInString() As String
    Return Me.GetInString(Table.UtenteModificaColumn)
  End Function
  
  ''' <summary>Setta la colonna [CfgMnemoniciDatabases].[DataModifica] ; riceve il valore in formato stringa e lo converte nel tipo della colonna.</summary>  
  Public Sub SetDataModificaByString(ByVal strValue As String)
    SetByString(Table.DataModificaColumn, strValue)
  End Sub

  ''' <summary>Visualizza il valore della colonna [CfgMnemoniciDatabases].[DataModifica] in formato stringa.</summary>  
  Public Function GetDataModificaInString() As String
    Return Me.GetInString(Table.DataModificaColumn)
  End Function
  
  ''' <summary>Setta la colonna [CfgMnemoniciDatabases].[__AutoNodo] ; riceve il valore in formato stringa e lo converte nel tipo della colonna.</summary>  
  Public Sub Set__AutoNodoByString(ByVal strValue As String)
    SetByString(Table.__AutoNodoColumn, strValue)
  End Sub

  ''' <summary>Visualizza il valore della colonna [CfgMnemoniciDatabases].[__AutoNodo] in formato stringa.</summary>  
  Public Function Get__AutoNodoInString() As String
    Return Me.GetInString(Table.__AutoNodoColumn)
  End Function
  

#End Region

  
#Region "NewRow"
  ''' <summary>Crea una nuova riga; se fillData=True esegue per ogni colonna FillNewRowProperty</summary> 
  ''' <param name="fillData">Se False non esegue la FillNewRowProperty delle colonne</param> 
  ''' <param name="onlyNOTNULLColumns">Se True esegue la FillNewRowProperty solo per le colonne NOT NULL delle colonne</param>  
  Public Overloads Function NewRow(Optional ByVal fillData As Boolean = False, Optional ByVal onlyNOTNULLColumns As Boolean = True) As FdDataset.CfgMnemoniciDatabasesRow
    ' Both flags are forwarded as received. With the defaults, the new row is created without
    ' FillNewRowProperty on any column.
    Return DirectCast(MyBase.NewRow(fillData , onlyNOTNULLColumns), FdDataset.CfgMnemoniciDatabasesRow)
  End Function
#End Region

#Region "Exists"
  ''' <summary> Controlla se esiste una riga a partire dalle chiavi primarie</summary>
  Public Overloads Function Exists(ByVal MnemonicoDatabase As String) As Boolean
    ' Dim values(0) creates a one-element array, not an empty one. Its single slot holds
    ' MnemonicoDatabase, the only primary key column of this table. Passing an empty array would
    ' not describe this key.
    Dim values(0) As Object 
    values(0) = MnemonicoDatabase
    Return MyBase.Exists(values)
  End Function  
  
  ''' <summary> Controlla se esiste una riga a partire dalle chiavi primarie</summary>
  Public Overloads Function Exists(ByVal MnemonicoDatabase As Object) As Boolean
    ' The Object overload puts the value in the only slot unchanged. A String argument binds to
    ' the String overload instead, and the resulting array is the same.
    Dim values(0) As Object 
    values(0) = MnemonicoDatabase
    Return MyBase.Exists(values)
  End Function  
  
#End Region

#Region "Read"
  ''' <summary> Legge i dati dal database ricercando le chiavi primarie; se le riga esiste aggiorna la tabella, differentemente crea una riga nuova; 
  '''<example> la lettura tramite Read: Me.CfgMnemoniciDatabases.Read(pkMnemonicoDatabase).
  '''</example>
  ''' </summary>
  Public Overloads Function Read(ByVal MnemonicoDatabase As String) As Boolean
    ' Only a String key is accepted here. The single-slot array matches the one-column primary
    ' key.
    Dim values(0) As Object 
    values(0) = MnemonicoDatabase
    Return MyBase.Read(values)
  End Function
  
#End Region
  
#Region "Find"
  ''' <summary> Prima esegue il Read della tabella; <br></br>
  ''' se non trova il record e la tabella non è stata strutturata per la ricerca full scan, esegue la F_CfgMnemoniciDatabases Find passando ad essa tutti i parametri non nulli (PARAMETRI NON NULLI=!ISNULL(MnemonicoDatabase))
  ''' <br></br><br></br>
  '''<example> la lettura tramite Find: Me.CfgMnemoniciDatabases.Find(pkMnemonicoDatabase).
  '''</example>
  ''' </summary>
  Public Overloads Function Find(ByVal MnemonicoDatabase As String) As Boolean
    ' The single key goes in slot 0. By the summary, a null MnemonicoDatabase is not passed to the
    ' fallback search.
    Dim values(0) As Object 
    values(0) = MnemonicoDatabase
    Return MyBase.Find(values)
  End Function
#End Region

#Region "FillByPrimaryKeys"
  
  ''' <summary> Legge i dati di CfgMnemoniciDatabases aggiorando la tabella ; è possibile specificare i PARAMETRI tramite le colonne primarie
  '''<example>Me.CfgMnemoniciDatabases.FillByPrimaryKeys (pkMnemonicoDatabase) 
  '''</example> 
  ''' </summary>
  Public Overloads Function FillByPrimaryKeys(ByVal MnemonicoDatabase As Object) As Integer
    ' The count comes straight from the base. This overload takes Object, unlike Read and Find,
    ' which take only String.
    Dim values(0) As Object 
    values(0) = MnemonicoDatabase
    Return MyBase.Fill(values)
  End Function

  ''' <summary> Legge i dati di CfgMnemoniciDatabases caricandoli inn SqlCache ; 
  '''<example> il metodo ritorna il numero delle righe caricate. 
  '''</example> 
  ''' </summary>
  Public Overloads Function LoadByPrimaryKeys( ByVal MnemonicoDatabase As Object) As Integer
     ' The single key is passed by position. The row count returned by the base is not altered
     ' here.
     Dim values(0) As Object 
    values(0) = MnemonicoDatabase
    Return MyBase.Load(values)
  End Function

#End Region

End Class

''' <summary>Schema della tabella [CfgMnemoniciDatabases]</summary>
Public Class FdCfgMnemoniciDatabasesSchema
''' <summary>Restituisce il Nome (fisico) della tabella</summary>
  Public Shared Function GetTableName() As String
    ' This returns the physical table name as a literal. It must be kept in step with the database
    ' by hand.
    Return "CfgMnemoniciDatabases"
  End Function
  ''' <summary>Restituisce il Nome della colonna [rowguid]</summary>  
  Public Shared Function GetrowguidColumnName() As String
    Return "rowguid"
  End Function
  
  ''' <summary>Restituisce il Nome della colonna [MnemonicoDatabase]</summary>  
  Public Shared Function GetMnemonicoDatabaseColumnName() As String
    ' This is the only primary key column of this table. The same name is the second key column of
    ' CfgAmbientiDiEsecuzione_MnemoniciDatabases.
    Return "MnemonicoDatabase"
  End Function
  
  ''' <summary>Restituisce il Nome della colonna [Descrizione]</summary>  
  Public Shared Function GetDescrizioneColumnName() As String
    Return "Descrizione"
  End Function
  
  ''' <summary>Restituisce il Nome della colonna [TipoConnessione]</summary>  
  Public Shared Function GetTipoConnessioneColumnName() As String
    Return "TipoConnessione"
  End Function
  
  ''' <summary>Restituisce il Nome della colonna [StringaDiConnessione]</summary>  
  Public Shared Function GetStringaDiConnessioneColumnName() As String
    Return "StringaDiConnessione"
  End Function
  
  ''' <summary>Restituisce il Nome della colonna [UtilizzoDatabase]</summary>  
  Public Shared Function GetUtilizzoDatabaseColumnName() As String
    Return "UtilizzoDatabase"
  End Function
  
  ''' <summary>Restituisce il Nome della colonna [Attivo]</summary>  
  Public Shared Function GetAttivoColumnName() As String
    Return "Attivo"
  End Function
  
  ''' <summary>Restituisce il Nome della colonna [Aggiornabile]</summary>  
  Public Shared Function GetAggiornabileColumnName() As String
    Return "Aggiornabile"
  End Function
  
  ''' <summary>Restituisce il Nome della colonna [Owner]</summary>  
  Public Shared Function GetOwnerColumnName() As String
    Return "Owner"
  End Function
  
  ''' <summary>Restituisce il Nome della colonna [FormatoData]</summary>  
  Public Shared Function GetFormatoDataColumnName() As String
    ' The FormatoData name is the same here and in CfgNomiUtenti_AmbientiDiEsecuzione, but each
    ' schema class returns it for its own table.
    Return "FormatoData"
  End Function
  
  ''' <summary>Restituisce il Nome della colonna [UtenteCreazione]</summary>  
  Public Shared Function GetUtenteCreazioneColumnName() As String
    Return "UtenteCreazione"
  End Function
  
  ''' <summary>Restituisce il Nome della colonna [DataCreazione]</summary>  
  Public Shared Function GetDataCreazioneColumnName() As String
    Return "DataCreazione"
  End Function
  
  ''' <summary>Restituisce il Nome della colonna [UtenteModifica]</summary>  
  Public Shared Function GetUtenteModificaColumnName() As String
    Return "UtenteModifica"
  End Function
  
  ''' <summary>Restituisce il Nome della colonna [DataModifica]</summary>  
  Public Shared Function GetDataModificaColumnName() As String
    Return "DataModifica"
  End Function
  
  ''' <summary>Restituisce il Nome della colonna [__AutoNodo]</summary>  
  Public Shared Function Get__AutoNodoColumnName() As String
    Return "__AutoNodo"
  End Function
  
End Class

''' <summary>Gestore della tabella  [CfgNomiUtenti_AmbientiDiEsecuzione]</summary>
Public Class FdCfgNomiUtenti_AmbientiDiEsecuzione
    Inherits FdTable
#Region "Instantiate"      
  ''' <summary> Costruttore</summary>
  ''' <remarks>
  ''' Non è settato il FdDatabase, ma solo lo schema di CfgNomiUtenti_AmbientiDiEsecuzione; 
  ''' successivamente è necessario
  ''' settare Me.DataBase.
  ''' </remarks>
  Public Sub New()

  End Sub
  
  ''' <summary>Costruttore</summary>
  ''' <remarks>
  ''' Non è settato il FdDatabase, ma solo lo schema di CfgNomiUtenti_AmbientiDiEsecuzione; 
  ''' successivamente è necessario
  ''' settare Me.DataBase.
  ''' </remarks>  
  Public Sub New(ByVal Table As FdDataset.CfgNomiUtenti_AmbientiDiEsecuzioneDataTable)
    ' Only the table reaches the base here. Me.DataBase remains to be set by the caller.
    MyBase.New(Table)
  End Sub
  
  ''' <summary>Costruttore</summary>
  ''' <remarks>Se viene settato il Database, viene anche settata la Table (se la trova nello schema)</remarks>    
  Public Sub New(ByVal dataBase As FdDatabase, ByVal Table As FdDataset.CfgNomiUtenti_AmbientiDiEsecuzioneDataTable)
    ' The database and typed table are forwarded together, as in the other table classes.
    MyBase.New(dataBase, Table)
  End Sub
#End Region
  
#Region "Columns"     
  Public Overridable Overloads Property Table() As FdDataset.CfgNomiUtenti_AmbientiDiEsecuzioneDataTable
    Get
      ' All column properties, string setters and getters of this class go through this cast. They
      ' all fail the same way when the base table is unset or of another type.
      Return DirectCast(MyBase.Table, FdDataset.CfgNomiUtenti_AmbientiDiEsecuzioneDataTable)
    End Get
    Set(ByVal Value As FdDataset.CfgNomiUtenti_AmbientiDiEsecuzioneDataTable)
      MyBase.Table = Value
    End Set
  End Property

  ''' <summary>Colonna [CfgNomiUtenti_AmbientiDiEsecuzione].[rowguid] </summary>  
  Public ReadOnly Property rowguidColumn() As DataColumn
    Get
      ' This is re-read on each access. After the table is swapped, previously fetched column
      ' objects belong to the old table.
      Return Table.rowguidColumn
    End Get
  End Property  
  
  ''' <summary>Colonna [CfgNomiUtenti_AmbientiDiEsecuzione].[NomeUtente] Chiave Primaria</summary>  
  Public ReadOnly Property NomeUtenteColumn() As DataColumn
    Get
      Return Table.NomeUtenteColumn
    End Get
  End Property  
  
  ''' <summary>Colonna [CfgNomiUtenti_AmbientiDiEsecuzione].[AmbienteDiEsecuzione] Chiave Primaria</summary>  
  Public ReadOnly Property AmbienteDiEsecuzioneColumn() As DataColumn
    Get
      Return Table.AmbienteDiEsecuzioneColumn
    End Get
  End Property  
  
  ''' <summary>Colonna [CfgNomiUtenti_AmbientiDiEsecuzione].[AmbienteDiEsecuzioneInUso] </summary>  
  Public ReadOnly Property AmbienteDiEsecuzioneInUsoColumn() As DataColumn
    Get
      Return Table.AmbienteDiEsecuzioneInUsoColumn
    End Get
  End Property  
  
  ''' <summary>Colonna [CfgNomiUtenti_AmbientiDiEsecuzione].[Attivo] </summary>  
  Public ReadOnly Property AttivoColumn() As DataColumn
    Get
      Return Table.AttivoColumn
    End Get
  End Property  
  
  ''' <summary>Colonna [CfgNomiUtenti_AmbientiDiEsecuzione].[SelezioneSoloDaMenu] </summary>  
  Public ReadOnly Property SelezioneSoloDaMenuColumn() As DataColumn
    Get
      Return Table.SelezioneSoloDaMenuColumn
    End Get
  End Property  
  
  ''' <summary>Colonna [CfgNomiUtenti_AmbientiDiEsecuzione].[LoginAliasAmmesso] </summary>  
  Public ReadOnly Property LoginAliasAmmessoColumn() As DataColumn
    Get
      Return Table.LoginAliasAmmessoColumn
    End Get
  End Property  
  
  ''' <summary>Colonna [CfgNomiUtenti_AmbientiDiEsecuzione].[CambioDiIdentitaAmmesso] </summary>  
  Public ReadOnly Property CambioDiIdentitaAmmessoColumn() As DataColumn
    Get
      Return Table.CambioDiIdentitaAmmessoColumn
    End Get
  End Property  
  
  ''' <summary>Colonna [CfgNomiUtenti_AmbientiDiEsecuzione].[DeployMnemonicoDatabase] </summary>  
  Public ReadOnly Property DeployMnemonicoDatabaseColumn() As DataColumn
    Get
      Return Table.DeployMnemonicoDatabaseColumn
    End Get
  End Property  
  
  ''' <summary>Colonna [CfgNomiUtenti_AmbientiDiEsecuzione].[NomeUtenteInUso] </summary>  
  Public ReadOnly Property NomeUtenteInUsoColumn() As DataColumn
    Get
      Return Table.NomeUtenteInUsoColumn
    End Get
  End Property  
  
  ''' <summary>Colonna [CfgNomiUtenti_AmbientiDiEsecuzione].[NomeMenu] </summary>  
  Public ReadOnly Property NomeMenuColumn() As DataColumn
    Get
      Return Table.NomeMenuColumn
    End Get
  End Property  
  
  ''' <summary>Colonna [CfgNomiUtenti_AmbientiDiEsecuzione].[WorkDate] </summary>  
  Public ReadOnly Property WorkDateColumn() As DataColumn
    Get
      Return Table.WorkDateColumn
    End Get
  End Property  
  
  ''' <summary>Colonna [CfgNomiUtenti_AmbientiDiEsecuzione].[WorkDateManual] </summary>  
  Public ReadOnly Property WorkDateManualColumn() As DataColumn
    Get
      Return Table.WorkDateManualColumn
    End Get
  End Property  
  
  ''' <summary>Colonna [CfgNomiUtenti_AmbientiDiEsecuzione].[Lingua] </summary>  
  Public ReadOnly Property LinguaColumn() As DataColumn
    Get
      Return Table.LinguaColumn
    End Get
  End Property  
  
  ''' <summary>Colonna [CfgNomiUtenti_AmbientiDiEsecuzione].[Personalita] </summary>  
  Public ReadOnly Property PersonalitaColumn() As DataColumn
    Get
      Return Table.PersonalitaColumn
    End Get
  End Property  
  
  ''' <summary>Colonna [CfgNomiUtenti_AmbientiDiEsecuzione].[FormatoData] </summary>  
  Public ReadOnly Property FormatoDataColumn() As DataColumn
    Get
      Return Table.FormatoDataColumn
    End Get
  End Property  
  
  ''' <summary>Colonna [CfgNomiUtenti_AmbientiDiEsecuzione].[UtenteCreazione] </summary>  
  Public ReadOnly Property UtenteCreazioneColumn() As DataColumn
    Get
      Return Table.UtenteCreazioneColumn
    End Get
  End Property  
  
  ''' <summary>Colonna [CfgNomiUtenti_AmbientiDiEsecuzione].[DataCreazione] </summary>  
  Public ReadOnly Property DataCreazioneColumn() As DataColumn
    Get
      Return Table.DataCreazioneColumn
    End Get
  End Property  
  
  ''' <summary>Colonna [CfgNomiUtenti_AmbientiDiEsecuzione].[UtenteModifica] </summary>  
  Public ReadOnly Property UtenteModificaColumn() As DataColumn
    Get
      Return Table.UtenteModificaColumn
    End Get
  End Property  
  
  ''' <summary>Colonna [CfgNomiUtenti_AmbientiDiEsecuzione].[DataModifica] </summary>  
  Public ReadOnly Property DataModificaColumn() As DataColumn
    Get
      Return Table.DataModificaColumn
    End Get
  End Property  
  
  ''' <summary>Colonna [CfgNomiUtenti_AmbientiDiEsecuzione].[__AutoNodo] </summary>  
  Public ReadOnly Property __AutoNodoColumn() As DataColumn
    Get
      Return Table.__AutoNodoColumn
    End Get
  End Property
#End Region

#Region "Current Row"
  Public Overloads ReadOnly Property Row() As FdDataset.CfgNomiUtenti_AmbientiDiEsecuzioneRow
    Get
      ' Here too the cast passes Nothing through and rejects rows of other types with
      ' InvalidCastException.
      Return DirectCast(MyBase.Row, FdDataset.CfgNomiUtenti_AmbientiDiEsecuzioneRow)
    End Get
  End Property
#End Region

#Region "String Setter"

  ''' <summary>Setta la colonna [CfgNomiUtenti_AmbientiDiEsecuzione].[rowguid]; riceve il valore in formato stringa e lo converte nel tipo della colonna.</summary>  
  Public Sub SetrowguidByString(ByVal strValue As String)
    ' String conversion happens in SetByString. This method only selects the column, by object and
    ' not by name.
    SetByString(Table.rowguidColumn, strValue)
  End Sub

  ''' <summary>Visualizza il valore della colonna [CfgNomiUtenti_AmbientiDiEsecuzione].[rowguid] in formato stringa.</summary>  
  Public Function GetrowguidInString() As String
    Return Me.GetInString(Table.rowguidColumn)
  End Function
  
  ''' <summary>Setta la colonna [CfgNomiUtenti_AmbientiDiEsecuzione].[NomeUtente] ; riceve il valore in formato stringa e lo converte nel tipo della colonna.</summary>  
  Public Sub SetNomeUtenteByString(ByVal strValue As String)
    SetByString(Table.NomeUtenteColumn, strValue)
  End Sub

  ''' <summary>Visualizza il valore della colonna [CfgNomiUtenti_AmbientiDiEsecuzione].[NomeUtente] in formato stringa.</summary>  
  Public Function GetNomeUtenteInString() As String
    Return Me.GetInString(Table.NomeUtenteColumn)
  End Function
  
  ''' <summary>Setta la colonna [CfgNomiUtenti_AmbientiDiEsecuzione].[AmbienteDiEsecuzione] ; riceve il valore in formato stringa e lo converte nel tipo della colonna.</summary>  
  Public Sub SetAmbienteDiEsecuzioneByString(ByVal strValue As String)
    SetByString(Table.AmbienteDiEsecuzioneColumn, strValue)
  End Sub

  ''' <summary>Visualizza il valore della colonna [CfgNomiUtenti_AmbientiDiEsecuzione].[AmbienteDiEsecuzione] in formato stringa.</summary>  
  Public Function GetAmbienteDiEsecuzioneInString() As String
    Return Me.GetInString(Table.AmbienteDiEsecuzioneColumn)
  End Function
  
  ''' <summary>Setta la colonna [CfgNomiUtenti_AmbientiDiEsecuzione].[AmbienteDiEsecuzioneInUso] ; riceve il valore in formato stringa e lo converte nel tipo della colonna.</summary>  
  Public Sub SetAmbienteDiEsecuzioneInUsoByString(ByVal strValue As String)
    SetByString(Table.AmbienteDiEsecuzioneInUsoColumn, strValue)
  End Sub

  ''' <summary>Visualizza il valore della colonna [CfgNomiUtenti_AmbientiDiEsecuzione].[AmbienteDiEsecuzioneInUso] in formato stringa.</summary>  
  Public Function GetAmbienteDiEsecuzioneInUsoInString() As String
    Return Me.GetInString(Table.AmbienteDiEsecuzioneInUsoColumn)
  End Function
  
  ''' <summary>Setta la colonna [CfgNomiUtenti_AmbientiDiEsecuzione].[Attivo] ; riceve il valore in formato stringa e lo converte nel tipo della colonna.</summary>  
  Public Sub SetAttivoByString(ByVal strValue As String)
    SetByString(Table.AttivoColumn, strValue)
  End Sub

  ''' <summary>Visualizza il valore della colonna [CfgNomiUtenti_AmbientiDiEsecuzione].[Attivo] in formato stringa.</summary>  
  Public Function GetAttivoInString() As String
    Return Me.GetInString(Table.AttivoColumn)
  End Function
  
  ''' <summary>Setta la colonna [CfgNomiUtenti_AmbientiDiEsecuzione].[SelezioneSoloDaMenu] ; riceve il valore in formato stringa e lo converte nel tipo della colonna.</summary>  
  Public Sub SetSelezioneSoloDaMenuByString(ByVal strValue As String)
    SetByString(Table.SelezioneSoloDaMenuColumn, strValue)
  End Sub

  ''' <summary>Visualizza il valore della colonna [CfgNomiUtenti_AmbientiDiEsecuzione].[SelezioneSoloDaMenu] in formato stringa.</summary>  
  Public Function GetSelezioneSoloDaMenuInString() As String
    Return Me.GetInString(Table.SelezioneSoloDaMenuColumn)
  End Function
  
  ''' <summary>Setta la colonna [CfgNomiUtenti_AmbientiDiEsecuzione].[LoginAliasAmmesso] ; riceve il valore in formato stringa e lo converte nel tipo della colonna.</summary>  
  Public Sub SetLoginAliasAmmessoByString(ByVal strValue As String)
    SetByString(Table.LoginAliasAmmessoColumn, strValue)
  End Sub

  ''' <summary>Visualizza il valore della colonna [CfgNomiUtenti_AmbientiDiEsecuzione].[LoginAliasAmmesso] in formato stringa.</summary>  
  Public Function GetLoginAliasAmmessoInString() As String
    Return Me.GetInString(Table.LoginAliasAmmessoColumn)
  End Function
  
  ''' <summary>Setta la colonna [CfgNomiUtenti_AmbientiDiEsecuzione].[CambioDiIdentitaAmmesso] ; riceve il valore in formato stringa e lo converte nel tipo della colonna.</summary>  
  Public Sub SetCambioDiIdentitaAmmessoByString(ByVal strValue As String)
    SetByString(Table.CambioDiIdentitaAmmessoColumn, strValue)
  End Sub

  ''' <summary>Visualizza il valore della colonna [CfgNomiUtenti_AmbientiDiEsecuzione].[CambioDiIdentitaAmmesso] in formato stringa.</summary>  
  Public Function GetCambioDiIdentitaAmmessoInString() As String
    Return Me.GetInString(Table.CambioDiIdentitaAmmessoColumn)
  End Function
  
  ''' <summary>Setta la colonna [CfgNomiUtenti_AmbientiDiEsecuzione].[DeployMnemonicoDatabase] ; riceve il valore in formato stringa e lo converte nel tipo della colonna.</summary>  
  Public Sub SetDeployMnemonicoDatabaseByString(ByVal strValue As String)
    SetByString(Table.DeployMnemonicoDatabaseColumn, strValue)
  End Sub

  ''' <summary>Visualizza il valore della colonna [CfgNomiUtenti_AmbientiDiEsecuzione].[DeployMnemonicoDatabase] in formato stringa.</summary>  
  Public Function GetDeployMnemonicoDatabaseInString() As String
    Return Me.GetInString(Table.DeployMnemonicoDatabaseColumn)
  End Function
  
  ''' <summary>Setta la colonna [CfgNomiUtenti_AmbientiDiEsecuzione].[NomeUtenteInUso] ; riceve il valore in formato stringa e lo converte nel tipo della colonna.</summary>  
  Public Sub SetNomeUtenteInUsoByString(ByVal strValue As String)
    SetByString(Table.NomeUtenteInUsoColumn, strValue)
  End Sub

  ''' <summary>Visualizza il valore della colonna [CfgNomiUtenti_AmbientiDiEsecuzione].[NomeUtenteInUso] in formato stringa.</summary>  
  Public Function GetNomeUtenteInUsoInString() As String
    Return Me.GetInString(Table.NomeUtenteInUsoColumn)
  End Function
  
  ''' <summary>Setta la colonna [CfgNomiUtenti_AmbientiDiEsecuzione].[NomeMenu] ; riceve il valore in formato stringa e lo converte nel tipo della colonna.</summary>  
  Public Sub SetNomeMenuByString(ByVal strValue As String)
    SetByString(Table.NomeMenuColumn, strValue)
  End Sub

  ''' <summary>Visualizza il valore della colonna [CfgNomiUtenti_AmbientiDiEsecuzione].[NomeMenu] in formato stringa.</summary>  
  Public Function GetNomeMenuInString() As String
    Return Me.GetInString(Table.NomeMenuColumn)
  End Function
  
  ''' <summary>Setta la colonna [CfgNomiUtenti_AmbientiDiEsecuzione].[WorkDate] ; riceve il valore in formato stringa e lo converte nel tipo della colonna.</summary>  
  Public Sub SetWorkDateByString(ByVal strValue As String)
    SetByString(Table.WorkDateColumn, strValue)
  End Sub

  ''' <summary>Visualizza il valore della colonna [CfgNomiUtenti_AmbientiDiEsecuzione].[WorkDate] in formato stringa.</summary>  
  Public Function GetWorkDateInString() As String
    Return Me.GetInString(Table.WorkDateColumn)
  End Function
  
  ''' <summary>Setta la colonna [CfgNomiUtenti_AmbientiDiEsecuzione].[WorkDateManual] ; riceve il valore in formato stringa e lo converte nel tipo della colonna.</summary>  
  Public Sub SetWorkDateManualByString(ByVal strValue As String)
    SetByString(Table.WorkDateManualColumn, strValue)
  End Sub

  ''' <summary>Visualizza il valore della colonna [CfgNomiUtenti_AmbientiDiEsecuzione].[WorkDateManual] in formato stringa.</summary>  
  Public Function GetWorkDateManualInString() As String
    Return Me.GetInString(Table.WorkDateManualColumn)
  End Function
  
  ''' <summary>Setta la colonna [CfgNomiUtenti_AmbientiDiEsecuzione].[Lingua] ; riceve il valore in formato stringa e lo converte nel tipo della colonna.</summary>  
  Public Sub SetLinguaByString(ByVal strValue As String)
    SetByString(Table.LinguaColumn, strValue)
  End Sub

  ''' <summary>Visualizza il valore della colonna [CfgNomiUtenti_AmbientiDiEsecuzione].[Lingua] in formato stringa.</summary>  
  Public Function GetLinguaInString() As String
    Return Me.GetInString(Table.LinguaColumn)
  End Function
  
  ''' <summary>Setta la colonna [CfgNomiUtenti_AmbientiDiEsecuzione].[Personalita] ; riceve il valore in formato stringa e lo converte nel tipo della colonna.</summary>  
  Public Sub SetPersonalitaByString(ByVal strValue As String)
    SetByString(Table.PersonalitaColumn, strValue)
  End Sub

  ''' <summary>Visualizza il valore della colonna [CfgNomiUtenti_AmbientiDiEsecuzione].[Personalita] in formato stringa.</summary>  
  Public Function GetPersonalitaInString() As String
    Return Me.GetInString(Table.PersonalitaColumn)
  End Function
  
  ''' <summary>Setta la colonna [CfgNomiUtenti_AmbientiDiEsecuzione].[FormatoData] ; riceve il valore in formato stringa e lo converte nel tipo della colonna.</summary>  
  Public Sub SetFormatoDataByString(ByVal strValue As String)
    SetByString(Table.FormatoDataColumn, strValue)
  End Sub

  ''' <summary>Visualizza il valore della colonna [CfgNomiUtenti_AmbientiDiEsecuzione].[FormatoData] in formato stringa.</summary>  
  Public Function GetFormatoDataInString() As String
    Return Me.GetInString(Table.FormatoDataColumn)
  End Function
  
  ''' <summary>Setta la colonna [CfgNomiUtenti_AmbientiDiEsecuzione].[UtenteCreazione] ; riceve il valore in formato stringa e lo converte nel tipo della colonna.</summary>  
  Public Sub SetUtenteCreazioneByString(ByVal strValue As String)
    SetByString(Table.UtenteCreazioneColumn, strValue)
  End Sub

  ''' <summary>Visualizza il valore della colonna [CfgNomiUtenti_AmbientiDiEsecuzione].[UtenteCreazione] in formato stringa.</summary>  
  Public Function GetUtenteCreazioneInString() As String
    Return Me.GetInString(Table.UtenteCreazioneColumn)
  End Function
  
  ''' <summary>Setta la colonna [CfgNomiUtenti_AmbientiDiEsecuzione].[DataCreazione] ; riceve il valore in formato stringa e lo converte nel tipo della colonna.</summary>  
  Public Sub SetDataCreazioneByString(ByVal strValue As String)
    SetByString(Table.DataCreazioneColumn, strValue)
  End Sub

  ''' <summary>Visualizza il valore della colonna [CfgNomiUtenti_AmbientiDiEsecuzione].[DataCreazione] in formato stringa.</summary>  
  Public Function GetDataCreazioneInString() As String
    Return Me.GetInString(Table.DataCreazioneColumn)
  End Function
  
  ''' <summary>Setta la colonna [CfgNomiUtenti_AmbientiDiEsecuzione].[UtenteModifica] ; riceve il valore in formato stringa e lo converte nel tipo della colonna.</summary>  
  Public Sub SetUtenteModificaByString(ByVal strValue As String)
    SetByString(Table.UtenteModificaColumn, strValue)
  End Sub

  ''' <summary>Visualizza il valore della colonna [CfgNomiUtenti_AmbientiDiEsecuzione].[UtenteModifica] in formato stringa.</summary>  
  Public Function GetUtenteModificaInString() As String
    Return Me.GetInString(Table.UtenteModificaColumn)
  End Function
  
  ''' <summary>Setta la colonna [CfgNomiUtenti_AmbientiDiEsecuzione].[DataModifica] ; riceve il valore in formato stringa e lo converte nel tipo della colonna.</summary>  
  Public Sub SetDataModificaByString(ByVal strValue As String)
    SetByString(Table.DataModificaColumn, strValue)
  End Sub

  ''' <summary>Visualizza il valore della colonna [CfgNomiUtenti_AmbientiDiEsecuzione].[DataModifica] in formato stringa.</summary>  
  Public Function GetDataModificaInString() As String
    Return Me.GetInString(Table.DataModificaColumn)
  End Function
  
  ''' <summary>Setta la colonna [CfgNomiUtenti_AmbientiDiEsecuzione].[__AutoNodo] ; riceve il valore in formato stringa e lo converte nel tipo della colonna.</summary>  
  Public Sub Set__AutoNodoByString(ByVal strValue As String)
    SetByString(Table.__AutoNodoColumn, strValue)
  End Sub

  ''' <summary>Visualizza il valore della colonna [CfgNomiUtenti_AmbientiDiEsecuzione].[__AutoNodo] in formato stringa.</summary>  
  Public Function Get__AutoNodoInString() As String
    Return Me.GetInString(Table.__AutoNodoColumn)
  End Function
  

#End Region

  
#Region "NewRow"
  ''' <summary>Crea una nuova riga; se fillData=True esegue per ogni colonna FillNewRowProperty</summary> 
  ''' <param name="fillData">Se False non esegue la FillNewRowProperty delle colonne</param> 
  ''' <param name="onlyNOTNULLColumns">Se True esegue la FillNewRowProperty solo per le colonne NOT NULL delle colonne</param>  
  Public Overloads Function NewRow(Optional ByVal fillData As Boolean = False, Optional ByVal onlyNOTNULLColumns As Boolean = True) As FdDataset.CfgNomiUtenti_AmbientiDiEsecuzioneRow
    ' The defaults create an empty row. Pass fillData True to run FillNewRowProperty, on NOT NULL
    ' columns only unless onlyNOTNULLColumns is False.
    Return DirectCast(MyBase.NewRow(fillData , onlyNOTNULLColumns), FdDataset.CfgNomiUtenti_AmbientiDiEsecuzioneRow)
  End Function
#End Region

#Region "Exists"
  ''' <summary> Controlla se esiste una riga a partire dalle chiavi primarie</summary>
  Public Overloads Function Exists(ByVal NomeUtente As String, ByVal AmbienteDiEsecuzione As String) As Boolean
    ' The key order here is NomeUtente first, then AmbienteDiEsecuzione. This is the reverse of
    ' FdCfgAmbientiDiEsecuzione_MnemoniciDatabases, where AmbienteDiEsecuzione comes first. Code
    ' that builds keys for both tables must not reuse one ordering for the other. Both arguments
    ' are strings, so a swap still compiles and silently looks up a different pair.
    Dim values(1) As Object 
    values(0) = NomeUtente
    values(1) = AmbienteDiEsecuzione
    Return MyBase.Exists(values)
  End Function  
  
  ''' <summary> Controlla se esiste una riga a partire dalle chiavi primarie</summary>
  Public Overloads Function Exists(ByVal NomeUtente As Object, ByVal AmbienteDiEsecuzione As Object) As Boolean
    ' This matches the String overload slot for slot: NomeUtente in 0, AmbienteDiEsecuzione in 1.
    ' Typed values and DBNull.Value are handed to the base unchanged.
    Dim values(1) As Object 
    values(0) = NomeUtente
    values(1) = AmbienteDiEsecuzione
    Return MyBase.Exists(values)
  End Function  
  
#End Region

#Region "Read"
  ''' <summary> Legge i dati dal database ricercando le chiavi primarie; se le riga esiste aggiorna la tabella, differentemente crea una riga nuova; 
  '''<example> la lettura tramite Read: Me.CfgNomiUtenti_AmbientiDiEsecuzione.Read(pkNomeUtente, pkAmbienteDiEsecuzione).
  '''</example>
  ''' </summary>
  Public Overloads Function Read(ByVal NomeUtente As String, ByVal AmbienteDiEsecuzione As String) As Boolean
    ' The slot order NomeUtente, AmbienteDiEsecuzione must stay the same as in Exists, Find,
    ' FillByPrimaryKeys and LoadByPrimaryKeys of this class.
    Dim values(1) As Object 
    values(0) = NomeUtente
    values(1) = AmbienteDiEsecuzione
    Return MyBase.Read(values)
  End Function
  
#End Region
  
#Region "Find"
  ''' <summary> Prima esegue il Read della tabella; <br></br>
  ''' se non trova il record e la tabella non è stata strutturata per la ricerca full scan, esegue la F_CfgNomiUtenti_AmbientiDiEsecuzione Find passando ad essa tutti i parametri non nulli (PARAMETRI NON NULLI=!ISNULL(NomeUtente)... AND !ISNULL(AmbienteDiEsecuzione))
  ''' <br></br><br></br>
  '''<example> la lettura tramite Find: Me.CfgNomiUtenti_AmbientiDiEsecuzione.Find(pkNomeUtente, pkAmbienteDiEsecuzione).
  '''</example>
  ''' </summary>
  Public Overloads Function Find(ByVal NomeUtente As String, ByVal AmbienteDiEsecuzione As String) As Boolean
    ' The order is the same as in Read. By the summary, the fallback search receives only the
    ' non-null arguments.
    Dim values(1) As Object 
    values(0) = NomeUtente
    values(1) = AmbienteDiEsecuzione
    Return MyBase.Find(values)
  End Function
#End Region

#Region "FillByPrimaryKeys"
  
  ''' <summary> Legge i dati di CfgNomiUtenti_AmbientiDiEsecuzione aggiorando la tabella ; è possibile specificare i PARAMETRI tramite le colonne primarie
  '''<example>Me.CfgNomiUtenti_AmbientiDiEsecuzione.FillByPrimaryKeys (pkNomeUtente, pkAmbienteDiEsecuzione) 
  '''</example> 
  ''' </summary>
  Public Overloads Function FillByPrimaryKeys(ByVal NomeUtente As Object, ByVal AmbienteDiEsecuzione As Object) As Integer
    ' Keep NomeUtente in slot 0 and AmbienteDiEsecuzione in slot 1. The count from the base is
    ' passed back unchanged.
    Dim values(1) As Object 
    values(0) = NomeUtente
    values(1) = AmbienteDiEsecuzione
    Return MyBase.Fill(values)
  End Function

  ''' <summary> Legge i dati di CfgNomiUtenti_AmbientiDiEsecuzione caricandoli inn SqlCache ; 
  '''<example> il metodo ritorna il numero delle righe caricate. 
  '''</example> 
  ''' </summary>
  Public Overloads Function LoadByPrimaryKeys( ByVal NomeUtente As Object, ByVal AmbienteDiEsecuzione As Object) As Integer
     ' The key order matches the other methods of this class. The returned count is the base
     ' result unchanged.
     Dim values(1) As Object 
    values(0) = NomeUtente
    values(1) = AmbienteDiEsecuzione
    Return MyBase.Load(values)
  End Function

#End Region

End Class

''' <summary>Schema della tabella [CfgNomiUtenti_AmbientiDiEsecuzione]</summary>
Public Class FdCfgNomiUtenti_AmbientiDiEsecuzioneSchema
''' <summary>Restituisce il Nome (fisico) della tabella</summary>
  Public Shared Function GetTableName() As String
    ' The physical name is a literal and is not derived from the typed DataTable.
    Return "CfgNomiUtenti_AmbientiDiEsecuzione"
  End Function
  ''' <summary>Restituisce il Nome della colonna [rowguid]</summary>  
  Public Shared Function GetrowguidColumnName() As String
    Return "rowguid"
  End Function
  
  ''' <summary>Restituisce il Nome della colonna [NomeUtente]</summary>  
  Public Shared Function GetNomeUtenteColumnName() As String
    ' NomeUtente is a key column. NomeUtenteInUso is a separate, non-key column with its own
    ' accessors and must not be used in its place when building keys.
    Return "NomeUtente"
  End Function
  
  ''' <summary>Restituisce il Nome della colonna [AmbienteDiEsecuzione]</summary>  
  Public Shared Function GetAmbienteDiEsecuzioneColumnName() As String
    ' This is the second key column here and the first key column of
    ' CfgAmbientiDiEsecuzione_MnemoniciDatabases.
    Return "AmbienteDiEsecuzione"
  End Function
  
  ''' <summary>Restituisce il Nome della colonna [AmbienteDiEsecuzioneInUso]</summary>  
  Public Shared Function GetAmbienteDiEsecuzioneInUsoColumnName() As String
    ' AmbienteDiEsecuzioneInUso is distinct from the key column AmbienteDiEsecuzione and does not
    ' take part in Exists, Read or Find.
    Return "AmbienteDiEsecuzioneInUso"
  End Function
  
  ''' <summary>Restituisce il Nome della colonna [Attivo]</summary>  
  Public Shared Function GetAttivoColumnName() As String
    ' Attivo also exists in CfgMnemoniciDatabases. Name-based lookups need the table as well.
    Return "Attivo"
  End Function
  
  ''' <summary>Restituisce il Nome della colonna [SelezioneSoloDaMenu]</summary>  
  Public Shared Function GetSelezioneSoloDaMenuColumnName() As String
    Return "SelezioneSoloDaMenu"
  End Function
  
  ''' <summary>Restituisce il Nome della colonna [LoginAliasAmmesso]</summary>  
  Public Shared Function GetLoginAliasAmmessoColumnName() As String
    Return "LoginAliasAmmesso"
  End Function
  
  ''' <summary>Restituisce il Nome della colonna [CambioDiIdentitaAmmesso]</summary>  
  Public Shared Function GetCambioDiIdentitaAmmessoColumnName() As String
    Return "CambioDiIdentitaAmmesso"
  End Function
  
  ''' <summary>Restituisce il Nome della colonna [DeployMnemonicoDatabase]</summary>  
  Public Shared Function GetDeployMnemonicoDatabaseColumnName() As String
    Return "DeployMnemonicoDatabase"
  End Function
  
  ''' <summary>Restituisce il Nome della colonna [NomeUtenteInUso]</summary>  
  Public Shared Function GetNomeUtenteInUsoColumnName() As String
    Return "NomeUtenteInUso"
  End Function
  
  ''' <summary>Restituisce il Nome della colonna [NomeMenu]</summary>  
  Public Shared Function GetNomeMenuColumnName() As String
    Return "NomeMenu"
  End Function
  
  ''' <summary>Restituisce il Nome della colonna [WorkDate]</summary>  
  Public Shared Function GetWorkDateColumnName() As String
    Return "WorkDate"
  End Function
  
  ''' <summary>Restituisce il Nome della colonna [WorkDateManual]</summary>  
  Public Shared Function GetWorkDateManualColumnName() As String
    ' WorkDateManual is a separate column from WorkDate, with its own name and accessors.
    Return "WorkDateManual"
  End Function
  
  ''' <summary>Restituisce il Nome della colonna [Lingua]</summary>  
  Public Shared Function GetLinguaColumnName() As String
    Return "Lingua"
  End Function
  
  ''' <summary>Restituisce il Nome della colonna [Personalita]</summary>  
  Public Shared Function GetPersonalitaColumnName() As String
    Return "Personalita"
  End Function
  
  ''' <summary>Restituisce il Nome della colonna [FormatoData]</summary>  
  Public Shared Function GetFormatoDataColumnName() As String
    ' This is the same column name as FormatoData in CfgMnemoniciDatabases, but it refers to this
    ' table's column.
    Return "FormatoData"
  End Function
  
  ''' <summary>Restituisce il Nome della colonna [UtenteCreazione]</summary>  
  Public Shared Function GetUtenteCreazioneColumnName() As String
    Return "UtenteCreazione"
  End Function
  
  ''' <summary>Restituisce il Nome della colonna [DataCreazione]</summary>  
  Public Shared Function GetDataCreazioneColumnName() As String
    Return "DataCreazione"
  End Function
  
  ''' <summary>Restituisce il Nome della colonna [UtenteModifica]</summary>  
  Public Shared Function GetUtenteModificaColumnName() As String
    Return "UtenteModifica"
  End Function
  
  ''' <summary>Restituisce il Nome della colonna [DataModifica]</summary>  
  Public Shared Function GetDataModificaColumnName() As String
    Return "DataModifica"
  End Function
  
  ''' <summary>Restituisce il Nome della colonna [__AutoNodo]</summary>  
  Public Shared Function Get__AutoNodoColumnName() As String
    Return "__AutoNodo"
  End Function
  
End Class
