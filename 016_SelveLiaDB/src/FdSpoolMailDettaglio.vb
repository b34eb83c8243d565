Imports Vellelio.Data
Imports System.Data
Imports System.Data.OleDb

''' <summary>
''' Typed wrapper over FdTable for SpoolMailDettaglio. Its key has two parts, ID and Progressivo,
''' and every key method packs them into one Object array in that order before calling the base
''' class.
''' </summary>
Public Class FdSpoolMailDettaglio
    Inherits Vellelio.Data.FdTable

    ''' <summary>
    ''' The column and string accessors below all dereference Me.Table. They need a non-Nothing
    ''' table, set either through one of the other constructors or later through the Table property.
    ''' </summary>
    Public Sub New()
        MyBase.New()
    End Sub
    ''' <summary>
    ''' Takes only the typed table. The overload below also passes an FdDatabase to the base class.
    ''' </summary>
    Public Sub New(ByVal Table As FdDataset.SpoolMailDettaglioDataTable)
        MyBase.New(Table)
    End Sub
    Public Sub New(ByVal dataBase As Vellelio.Data.FdDatabase, ByVal Table As FdDataset.SpoolMailDettaglioDataTable)
        MyBase.New(dataBase, Table)
    End Sub

    ''' <summary>
    ''' La Tabella di Dati
    ''' </summary>
    Public Overridable Shadows Property Table() As FdDataset.SpoolMailDettaglioDataTable
        Get
            ' Shadows hides the base Table only for references typed as this class. Through an
            ' FdTable reference the base member is reached instead, and both views stay on one
            ' object because the getter and setter go straight to MyBase.Table.
            Return MyBase.Table
        End Get
        Set(ByVal Value As FdDataset.SpoolMailDettaglioDataTable)
            ' The setter accepts only SpoolMailDettaglioDataTable, so a table of another type
            ' cannot be assigned through this class.
            MyBase.Table = Value
        End Set
    End Property
    ''' <summary>
    ''' Each column property reads Me.Table on every call and caches nothing. After the Table setter
    ''' runs, they return the new table's columns.
    ''' </summary>
    Public ReadOnly Property rowguidColumn() As DataColumn
        Get
            Return Me.Table.rowguidColumn
        End Get
    End Property
    Public ReadOnly Property IDColumn() As DataColumn
        Get
            Return Me.Table.IDColumn
        End Get
    End Property
    Public ReadOnly Property ProgressivoColumn() As DataColumn
        Get
            Return Me.Table.ProgressivoColumn
        End Get
    End Property
    Public ReadOnly Property PathENomeOriginaleColumn() As DataColumn
        Get
            Return Me.Table.PathENomeOriginaleColumn
        End Get
    End Property
    Public ReadOnly Property DatiColumn() As DataColumn
        Get
            Return Me.Table.DatiColumn
        End Get
    End Property
    Public ReadOnly Property UtenteCreazioneColumn() As DataColumn
        Get
            Return Me.Table.UtenteCreazioneColumn
        End Get
    End Property
    Public ReadOnly Property DataCreazioneColumn() As DataColumn
        Get
            Return Me.Table.DataCreazioneColumn
        End Get
    End Property
    Public ReadOnly Property UtenteModificaColumn() As DataColumn
        Get
            Return Me.Table.UtenteModificaColumn
        End Get
    End Property
    Public ReadOnly Property DataModificaColumn() As DataColumn
        Get
            Return Me.Table.DataModificaColumn
        End Get
    End Property
    Public ReadOnly Property __AutoNodoColumn() As DataColumn
        Get
            Return Me.Table.__AutoNodoColumn
        End Get
    End Property

    ''' <summary>
    ''' La Riga di Dati Corrente (NON controlla se EOF o BOF)
    ''' </summary>
    Public Shadows ReadOnly Property Row() As FdDataset.SpoolMailDettaglioRow
        Get
            ' Narrows the base Row to the typed row. Since it is Shadows, callers holding an
            ' FdTable reference still get the base member.
            Return MyBase.Row
        End Get
    End Property

    ''' <summary>
    ''' Each Set/Get pair hands the column object of the current Table, not its name, to the base
    ''' string conversion. The same pattern repeats for every column below.
    ''' </summary>
    Public Sub SetrowguidByString(ByVal strValue As String)
        Me.SetByString(Me.Table.rowguidColumn, strValue)
    End Sub
    Public Function GetrowguidInString() As String
        Return Me.GetInString(Me.Table.rowguidColumn)
    End Function
    Public Sub SetIDByString(ByVal strValue As String)
        Me.SetByString(Me.Table.IDColumn, strValue)
    End Sub
    Public Function GetIDInString() As String
        Return Me.GetInString(Me.Table.IDColumn)
    End Function
    Public Sub SetProgressivoByString(ByVal strValue As String)
        Me.SetByString(Me.Table.ProgressivoColumn, strValue)
    End Sub
    Public Function GetProgressivoInString() As String
        Return Me.GetInString(Me.Table.ProgressivoColumn)
    End Function
    Public Sub SetPathENomeOriginaleByString(ByVal strValue As String)
        Me.SetByString(Me.Table.PathENomeOriginaleColumn, strValue)
    End Sub
    Public Function GetPathENomeOriginaleInString() As String
        Return Me.GetInString(Me.Table.PathENomeOriginaleColumn)
    End Function
    Public Sub SetDatiByString(ByVal strValue As String)
        Me.SetByString(Me.Table.DatiColumn, strValue)
    End Sub
    Public Function GetDatiInString() As String
        Return Me.GetInString(Me.Table.DatiColumn)
    End Function
    Public Sub SetUtenteCreazioneByString(ByVal strValue As String)
        Me.SetByString(Me.Table.UtenteCreazioneColumn, strValue)
    End Sub
    Public Function GetUtenteCreazioneInString() As String
        Return Me.GetInString(Me.Table.UtenteCreazioneColumn)
    End Function
    Public Sub SetDataCreazioneByString(ByVal strValue As String)
        Me.SetByString(Me.Table.DataCreazioneColumn, strValue)
    End Sub
    Public Function GetDataCreazioneInString() As String
        Return Me.GetInString(Me.Table.DataCreazioneColumn)
    End Function
    Public Sub SetUtenteModificaByString(ByVal strValue As String)
        Me.SetByString(Me.Table.UtenteModificaColumn, strValue)
    End Sub
    Public Function GetUtenteModificaInString() As String
        Return Me.GetInString(Me.Table.UtenteModificaColumn)
    End Function
    Public Sub SetDataModificaByString(ByVal strValue As String)
        Me.SetByString(Me.Table.DataModificaColumn, strValue)
    End Sub
    Public Function GetDataModificaInString() As String
        Return Me.GetInString(Me.Table.DataModificaColumn)
    End Function
    Public Sub Set__AutoNodoByString(ByVal strValue As String)
        Me.SetByString(Me.Table.__AutoNodoColumn, strValue)
    End Sub
    Public Function Get__AutoNodoInString() As String
        Return Me.GetInString(Me.Table.__AutoNodoColumn)
    End Function

    ''' <summary>
    ''' Crea un nuovo record Memorizza una nuova riga di dati 
    ''' attraverso i valori odierni dell'istanza sottostanti il DataTable.
    ''' N.B. Il nuovo inserimento Non verrà informato del comportamento
    ''' del Database nei confronti delle colonne calcolate in fase di insert
    ''' (valore generato dal db, valore di default del db, AutoIncrement del db ecc).
    ''' </summary>
    ''' <param name="fillData">default: False. 
    ''' Se True: riempie i valori dell'istanza Table con valori di prova </param>
    ''' <param name="onlyNOTNULLColumns">default: True. 
    ''' Se True: riempie solo le colonne che non ammettono dato nullo (SAFE)</param>
    ''' <remarks>La buona prassi è passare sempre il parametro, specialmente in modalità di Test, 
    ''' perchè quando si aggiunge una colonna NOT NULL vecchio codice che non la gestisce va in errore
    ''' mentre cosi non avviene e il nuovo campo va in valore NULL, violando eventuali colonne NOT NULL
    ''' </remarks>
    Public Overloads Function NewRow(Optional ByVal fillData As Boolean = False, Optional ByVal onlyNOTNULLColumns As Boolean = True) As FdDataset.SpoolMailDettaglioRow
        ' Only narrows the return type. In VB the Optional defaults False and True are taken from
        ' this signature at the call site, so callers of this overload get them whatever the base
        ' defaults are.
        Return MyBase.NewRow(fillData, onlyNOTNULLColumns)
    End Function

    ''' <summary>
    ''' Cerca nel DB e Ritorna True se esiste
    ''' Nota: In generale bisogna preferire GIA_ESISTENTE al riverirsi a questa funzione di verifica.
    '''       Si vada su GIA_ESISTENTE per maggiori informazioni su come è strutturata l'elaborazione
    '''       dei record da impottare e le logiche da adottare di conseguenza.
    '''       Utilizzando Exists quando necessario leggere, ottenendo i dati, la riga, ecc, si consiglia 
    '''       di utilizzare Read e Find, che portano lo elaborazione a leggere il DB una sola volta.
    '''       NO = Exists ; IF Exists Then Read    '' leggo 2 volte, con Read si legge 1 volta
    '''       NO = Exists ; IF Exists Then Find    '' leggo 2 volte, con Find si legge 1 volta
    ''' </summary>
    ''' <param name="ID">ID</param>
    ''' <param name="Progressivo">Progressivo</param>
    Public Overloads Function Exists( _
            ByVal ID As Decimal, _
            ByVal Progressivo As Int32 _
            ) As Boolean
        ' In VB, Dim vect(1) gives two slots, 0 and 1. Slot 0 is ID and slot 1 is Progressivo, the
        ' layout every key method in this class uses.
        Dim vect(1) As Object
        vect(0) = ID
        vect(1) = Progressivo
        Return MyBase.Exists(vect)
    End Function

    ''' <summary>
    ''' Cerca nel DB e Ritorna True se esiste
    ''' Nota: In generale bisogna preferire GIA_ESISTENTE al riverirsi a questa funzione di verifica.
    '''       Si vada su GIA_ESISTENTE per maggiori informazioni su come è strutturata l'elaborazione
    '''       dei record da impottare e le logiche da adottare di conseguenza.
    '''       Utilizzando Exists quando necessario leggere, ottenendo i dati, la riga, ecc, si consiglia 
    '''       di utilizzare Read e Find, che portano lo elaborazione a leggere il DB una sola volta.
    '''       NO = Exists ; IF Exists Then Read    '' leggo 2 volte, con Read si legge 1 volta
    '''       NO = Exists ; IF Exists Then Find    '' leggo 2 volte, con Find si legge 1 volta
    ''' </summary>
    ''' <param name="ID">ID</param>
    ''' <param name="Progressivo">Progressivo</param>
    Public Overloads Function Exists( _
            ByVal ID As Object, _
            ByVal Progressivo As Object _
            ) As Boolean
        ' The Object form takes keys held untyped, for example values taken from another row.
        ' Arguments already typed Decimal and Int32 bind to the overload above instead.
        Dim vect(1) As Object
        vect(0) = ID
        vect(1) = Progressivo
        Return MyBase.Exists(vect)
    End Function


    ''' <summary>
    ''' Carica la riga da DB sulla chiave primaria
    ''' Esempi di utilizzo:
    '''         Il metodo Read è il miglior modo per leggere da DB poichè attraverso la chiave primaria 
    '''         restituisce al più una riga che viene memorizzata e mantenuta in cache fino al prossimo Read.
    '''         In pratica Read offre al programmatore tutte le funzionalità che si potrebbero cercare in altre funzioni 
    '''         in modo molto più performance e coerente del database.
    '''         Quindi in generale tutte le operazioni di LETTURA dovrebbero poter essere gestite esclusivamente 
    '''         da un Read seguito da imput e output di valori sullo schema dei campi, che gestiscono in automatico
    '''         la distribuzione del dato alla riga in cache e alla colonna presente in essa in cache.
    '''         Tale metodo di programmazione basato sul read permette inoltre di avere sempre a disposizione tutti i campi
    '''         permetterendo una selezione degli stessi per business a colpo d'occhio, alleggerendo l'analisi dei
    '''         records e aiutando a tenere sotto controllo sviluppo e applicazioni sopratutto le performance.
    '''     - Utilizzando come cache il dataset locale ad ogni classe si offre in modo intelligente ed automatico un crivello
    '''       per piccole modifiche dell'utente, che si possono prevedere ed eseguire in grande quantità senza compromettere
    '''       in pratica il database con troppe connessioni e salvataggi. Si consideri ad esempio un utente che aggiorna lo 
    '''       stato di 10 ordini su 10 progressivi. Il programma di gestione a quantità, potrebbe caricare in cache per 10 
    '''       volte gli ordini indicati leggendoli da database prima dell'aggiornamento. Il risultato è che dati gli accessi 
    '''       sul database potremmo rallentarlo giusto all'ora di maggior carico che è l'inizio del lavoro. Da qui il carico
    '''       sui database aumenterebbe di molto la lentezza dell'intero ambiente. In presenza di Read la gestione è analoga
    '''       al precedente ma a livello locale e mantenendo gia in cache tutti i dati aggiuntivi dell'ordine evitandone la rilettura.
    '''     - In pratica in questo modo si attua una riduzione drastica degli accessi al database poichè la tecnica viene 
    '''       spalmata su tutto l'esecutivo e non solo nella classe di gestione ordine. Le letture vengono fatte sempre solo 
    '''       ed esclusivamente ad inizio elaborazione ed ogni dato è presente in cache in locale, fatto che come nel codice mio
    '''       originale incrociava più tipi di ordine potendo avere in locale tutti i dati, senza su database continue stratificazioni.
    '''       Inoltre sarà evidente da ora in poi che buona precauzione sarà in casi di azzeramenti totali in particolare di ambienti
    '''       da definire anche una attivita di ScarocaDataset su ogni DataBase di questo tipo sopratutto nel cambio profondo
    '''       di schema dati.
    ''' </summary>
    ''' <param name="ID">ID</param>
    ''' <param name="Progressivo">Progressivo</param>
    Public Overloads Function Read( _
                                ByVal ID As Decimal, _
                                ByVal Progressivo As Int32 _
                                ) As Boolean
        ' Read has only the typed form. A key held as Object has to be converted to Decimal and
        ' Int32 by the caller first.
        Dim vect(1) As Object
        vect(0) = ID
        vect(1) = Progressivo
        Return MyBase.Read(vect)
    End Function

    ''' <summary>
    ''' cerca nel DB e riempie il datatable se trova la riga, 
    ''' quindi la carica nella Data Table
    ''' Nota: Non legge nulla se i campi chiave sono mancanti 
    ''' (altrimenti richiederebbe tutto il file)
    ''' </summary>
    ''' <param name="ID">ID</param>
    ''' <param name="Progressivo">Progressivo</param>
    Public Overloads Function Find( _
            ByVal ID As Decimal, _
            ByVal Progressivo As Int32 _
            ) As Boolean
        ' Same two-slot array as Read. Only the base method called differs.
        Dim vect(1) As Object
        vect(0) = ID
        vect(1) = Progressivo
        Return MyBase.Find(vect)
    End Function

    ''' <summary>
    ''' Ricarica I Dati in MEMORIA sulla base della CHIAVE PRIMARIA
    ''' Persiste in locale i dati precedenti alla lettura dal DB.
    ''' </summary>
    ''' <param name="ID">ID</param>
    ''' <param name="Progressivo">Progressivo</param>
    Public Overloads Function FillByPrimaryKeys( _
                ByVal ID As Object, _
                ByVal Progressivo As Object _
                ) As Integer
        ' Returns the Integer from the base Fill, not a Boolean like Read and Find. The keys go in
        ' as Object, in the same ID, Progressivo order.
        Dim vect(1) As Object
        vect(0) = ID
        vect(1) = Progressivo
        Return MyBase.Fill(vect)
    End Function

    ''' <summary>
    ''' Ricarica I Dati in MEMORIA sulla base della CHIAVE PRIMARIA
    ''' Cancella la carica precedente e ricarica 
    ''' i dati dal db.
    ''' </summary>
    ''' <param name="ID">ID</param>
    ''' <param name="Progressivo">Progressivo</param>
    Public Overloads Function LoadByPrimaryKeys( _
                ByVal ID As Object, _
                ByVal Progressivo As Object _
                ) As Integer
        ' Same key layout as FillByPrimaryKeys, so the only difference between the two methods is
        ' the base method called, Load instead of Fill.
        Dim vect(1) As Object
        vect(0) = ID
        vect(1) = Progressivo
        Return MyBase.Load(vect)
    End Function
End Class
