Option Explicit On
Option Strict On

''' <summary>
''' Classe tipizzata per la tabella SpoolGruppiStampantiDettaglio mediante l'ausilio della relativa sorgente dati FdDataset
''' </summary>
Partial Public Class FdSpoolGruppiStampantiDettaglio
    Inherits Vellelio.Data.FdTable

#Region "Constructor"


    ''' <summary>
    ''' Inizializza una nuova istanza di SpoolGruppiStampantiDettaglio. 
    ''' </summary>
    ''' <remarks>il databaset è quello di default passato nella inizializzazione </remarks>
    Public Sub New()
        'chiama il costruttore base
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Inizializza una nuova istanza di SpoolGruppiStampantiDettaglio con una tabella già prelevata. 
    ''' </summary>
    ''' <remarks>il databaset è quello di default passato nella inizializzazione </remarks>
    Public Sub New(ByVal Table As FdDataset.SpoolGruppiStampantiDettaglioDataTable)

        ' CType widens the typed table to System.Data.DataTable so the base constructor for a
        ' plain DataTable is called. Nothing is passed on as Nothing. Without an FdDatabase
        ' argument, the base constructor picks the database.
        MyBase.New(CType(Table, System.Data.DataTable))

    End Sub


    ''' <summary>
    ''' Inizializza una nuova istanza di SpoolGruppiStampantiDettaglio. 
    ''' </summary>
    ''' <remarks>il databaset è quello passato nel parametro</remarks>
    Public Sub New(ByVal dataBase As Vellelio.Data.FdDatabase, ByVal Table As FdDataset.SpoolGruppiStampantiDettaglioDataTable)

        'chiama il costruttore base
        MyBase.New(dataBase, Table)


    End Sub


#End Region

#Region "Proprietà"

    ''' <summary>
    ''' La collezione di righe contenute nella tabella
    ''' </summary>
    Public Overridable Shadows Property Table() As FdDataset.SpoolGruppiStampantiDettaglioDataTable
        Get
            ' Option Strict needs this explicit cast. A base table of another type throws
            ' InvalidCastException, and Nothing is returned as Nothing. The property Shadows
            ' the base one, so code typed as FdTable gets the untyped base table instead.
            Return CType(MyBase.Table, FdDataset.SpoolGruppiStampantiDettaglioDataTable)
        End Get
        Set(value As FdDataset.SpoolGruppiStampantiDettaglioDataTable)
            ' The setter takes only SpoolGruppiStampantiDettaglioDataTable, so the getter's
            ' cast holds after any assignment made here. Assignments through the base Table
            ' property are not checked this way.
            MyBase.Table = value
        End Set
    End Property

    ''' <summary>
    ''' Ottiene la colonna "rowguid".
    ''' </summary>
    ''' <returns>La colonna "rowguyd"</returns>
    Public ReadOnly Property rowguidColumn() As System.Data.DataColumn
        Get
            ' Each column getter reads through Table at call time. It returns the current
            ' table's column and throws NullReferenceException while Table is Nothing.
            Return Table.rowguidColumn
        End Get
    End Property

    ''' <summary>
    ''' Ottiene la colonna "Gruppo".
    ''' </summary>
    ''' <returns>La colonna "Gruppo"</returns>
    Public ReadOnly Property GruppoColumn() As System.Data.DataColumn
        Get
            ' Gruppo, Server and Stampante together form the key. Every lookup overload fills
            ' its values array in exactly that order.
            Return Table.GruppoColumn
        End Get
    End Property

    ''' <summary>
    ''' Ottiene la colonna "Server".
    ''' </summary>
    ''' <returns>La colonna "Server"</returns>
    Public ReadOnly Property ServerColumn() As System.Data.DataColumn
        Get
            ' All three key parts are String in the typed overloads. Passing Server and
            ' Stampante swapped still compiles, so only the argument order keeps the key
            ' correct.
            Return Table.ServerColumn
        End Get
    End Property

    ''' <summary>
    ''' Ottiene la colonna "Stampante".
    ''' </summary>
    ''' <returns>La colonna "Stampante"</returns>
    Public ReadOnly Property StampanteColumn() As System.Data.DataColumn
        Get
            ' Stampante is the last of the three key values, at position 2 in the values
            ' array.
            Return Table.StampanteColumn
        End Get
    End Property

    ''' <summary>
    ''' Ottiene la colonna "Sequenza".
    ''' </summary>
    ''' <returns>La colonna "Sequenza"</returns>
    Public ReadOnly Property SequenzaColumn() As System.Data.DataColumn
        Get
            ' This Sequenza is a separate column from the one in SpoolGruppiStampanti.
            Return Table.SequenzaColumn
        End Get
    End Property

    ''' <summary>
    ''' Ottiene la colonna "Attivo".
    ''' </summary>
    ''' <returns>La colonna "Attivo"</returns>
    Public ReadOnly Property AttivoColumn() As System.Data.DataColumn
        Get
            ' Attivo here belongs to each printer row and is separate from the group's own
            ' Attivo column.
            Return Table.AttivoColumn
        End Get
    End Property

    ''' <summary>
    ''' Ottiene la colonna "UtenteCreazione".
    ''' </summary>
    ''' <returns>La colonna "UtenteCreazione"</returns>
    Public ReadOnly Property UtenteCreazioneColumn() As System.Data.DataColumn
        Get
            ' The audit column names repeat across the spool tables. The column returned here
            ' belongs to this table.
            Return Table.UtenteCreazioneColumn
        End Get
    End Property

    ''' <summary>
    ''' Ottiene la colonna "DataCreazione".
    ''' </summary>
    ''' <returns>La colonna "DataCreazione"</returns>
    Public ReadOnly Property DataCreazioneColumn() As System.Data.DataColumn
        Get
            Return Table.DataCreazioneColumn
        End Get
    End Property

    ''' <summary>
    ''' Ottiene la colonna "UtenteModifica".
    ''' </summary>
    ''' <returns>La colonna "UtenteModifica"</returns>
    Public ReadOnly Property UtenteModificaColumn() As System.Data.DataColumn
        Get
            Return Table.UtenteModificaColumn
        End Get
    End Property

    ''' <summary>
    ''' Ottiene la colonna "DataModifica".
    ''' </summary>
    ''' <returns>La colonna "DataModifica"</returns>
    Public ReadOnly Property DataModificaColumn() As System.Data.DataColumn
        Get
            Return Table.DataModificaColumn
        End Get
    End Property

    ''' <summary>
    ''' Ottiene la colonna "__AutoNodo".
    ''' </summary>
    ''' <returns>La colonna "__AutoNodo"</returns>
    Public ReadOnly Property __AutoNodoColumn() As System.Data.DataColumn
        Get
            ' The column name begins with two underscores, and the property keeps them.
            Return Table.__AutoNodoColumn
        End Get
    End Property

    ''' <summary>
    ''' Ottiene l'indice corrente o passato nel costruttore e rappresenta l'indice della riga corrente all'interno della collezione di righe. 
    ''' </summary>
    ''' <returns>La riga corrente</returns>
    Public ReadOnly Property Row() As FdDataset.SpoolGruppiStampantiDettaglioRow
        Get
            ' The base row is cast to SpoolGruppiStampantiDettaglioRow. The result is Nothing
            ' with no current row, and a row of another type throws InvalidCastException.
            Return CType(MyBase.Row, FdDataset.SpoolGruppiStampantiDettaglioRow)
        End Get
    End Property

#End Region

#Region "BackPort"

    ''' <summary>
    ''' Imposta la colonna "rowguid" della riga corrente tramite una stinga
    ''' </summary>
    ''' <param name="strValue">Il nuovo valore per la colonna "rowguid" sotto forma di stringa</param>
    Public Sub SetrowguidByString(ByVal strValue As String)
        'chiama il metodo della classe madre
        SetByString(Table.rowguidColumn, strValue)
    End Sub

    ''' <summary>
    ''' Effettua il recupero della colonna "rowguid" della riga corrente tramite una stinga
    ''' </summary>
    ''' <returns>Il valore della colonna "rowguid" della riga corrente sotto forma di stringa</returns>
    Public Function GetrowguidInString() As String
        'chiama il metodo della classe madre
        Return GetInString(Table.rowguidColumn)
    End Function

    ''' <summary>
    ''' Imposta la colonna "Gruppo" della riga corrente tramite una stinga
    ''' </summary>
    ''' <param name="strValue">Il nuovo valore per la colonna "Gruppo" sotto forma di stringa</param>
    Public Sub SetGruppoByString(ByVal strValue As String)
        'chiama il metodo della classe madre
        SetByString(Table.GruppoColumn, strValue)
    End Sub

    ''' <summary>
    ''' Effettua il recupero della colonna "Gruppo" della riga corrente tramite una stinga
    ''' </summary>
    ''' <returns>Il valore della colonna "Gruppo" della riga corrente sotto forma di stringa</returns>
    Public Function GetGruppoInString() As String
        'chiama il metodo della classe madre
        Return GetInString(Table.GruppoColumn)
    End Function

    ''' <summary>
    ''' Imposta la colonna "Server" della riga corrente tramite una stinga
    ''' </summary>
    ''' <param name="strValue">Il nuovo valore per la colonna "Server" sotto forma di stringa</param>
    Public Sub SetServerByString(ByVal strValue As String)
        'chiama il metodo della classe madre
        SetByString(Table.ServerColumn, strValue)
    End Sub

    ''' <summary>
    ''' Effettua il recupero della colonna "Server" della riga corrente tramite una stinga
    ''' </summary>
    ''' <returns>Il valore della colonna "Server" della riga corrente sotto forma di stringa</returns>
    Public Function GetServerInString() As String
        'chiama il metodo della classe madre
        Return GetInString(Table.ServerColumn)
    End Function

    ''' <summary>
    ''' Imposta la colonna "Stampante" della riga corrente tramite una stinga
    ''' </summary>
    ''' <param name="strValue">Il nuovo valore per la colonna "Stampante" sotto forma di stringa</param>
    Public Sub SetStampanteByString(ByVal strValue As String)
        'chiama il metodo della classe madre
        SetByString(Table.StampanteColumn, strValue)
    End Sub

    ''' <summary>
    ''' Effettua il recupero della colonna "Stampante" della riga corrente tramite una stinga
    ''' </summary>
    ''' <returns>Il valore della colonna "Stampante" della riga corrente sotto forma di stringa</returns>
    Public Function GetStampanteInString() As String
        'chiama il metodo della classe madre
        Return GetInString(Table.StampanteColumn)
    End Function

    ''' <summary>
    ''' Imposta la colonna "Sequenza" della riga corrente tramite una stinga
    ''' </summary>
    ''' <param name="strValue">Il nuovo valore per la colonna "Sequenza" sotto forma di stringa</param>
    Public Sub SetSequenzaByString(ByVal strValue As String)
        'chiama il metodo della classe madre
        SetByString(Table.SequenzaColumn, strValue)
    End Sub

    ''' <summary>
    ''' Effettua il recupero della colonna "Sequenza" della riga corrente tramite una stinga
    ''' </summary>
    ''' <returns>Il valore della colonna "Sequenza" della riga corrente sotto forma di stringa</returns>
    Public Function GetSequenzaInString() As String
        'chiama il metodo della classe madre
        Return GetInString(Table.SequenzaColumn)
    End Function

    ''' <summary>
    ''' Imposta la colonna "Attivo" della riga corrente tramite una stinga
    ''' </summary>
    ''' <param name="strValue">Il nuovo valore per la colonna "Attivo" sotto forma di stringa</param>
    Public Sub SetAttivoByString(ByVal strValue As String)
        'chiama il metodo della classe madre
        SetByString(Table.AttivoColumn, strValue)
    End Sub

    ''' <summary>
    ''' Effettua il recupero della colonna "Attivo" della riga corrente tramite una stinga
    ''' </summary>
    ''' <returns>Il valore della colonna "Attivo" della riga corrente sotto forma di stringa</returns>
    Public Function GetAttivoInString() As String
        'chiama il metodo della classe madre
        Return GetInString(Table.AttivoColumn)
    End Function

    ''' <summary>
    ''' Imposta la colonna "UtenteCreazione" della riga corrente tramite una stinga
    ''' </summary>
    ''' <param name="strValue">Il nuovo valore per la colonna "UtenteCreazione" sotto forma di stringa</param>
    Public Sub SetUtenteCreazioneByString(ByVal strValue As String)
        'chiama il metodo della classe madre
        SetByString(Table.UtenteCreazioneColumn, strValue)
    End Sub

    ''' <summary>
    ''' Effettua il recupero della colonna "UtenteCreazione" della riga corrente tramite una stinga
    ''' </summary>
    ''' <returns>Il valore della colonna "UtenteCreazione" della riga corrente sotto forma di stringa</returns>
    Public Function GetUtenteCreazioneInString() As String
        'chiama il metodo della classe madre
        Return GetInString(Table.UtenteCreazioneColumn)
    End Function

    ''' <summary>
    ''' Imposta la colonna "DataCreazione" della riga corrente tramite una stinga
    ''' </summary>
    ''' <param name="strValue">Il nuovo valore per la colonna "DataCreazione" sotto forma di stringa</param>
    Public Sub SetDataCreazioneByString(ByVal strValue As String)
        'chiama il metodo della classe madre
        SetByString(Table.DataCreazioneColumn, strValue)
    End Sub

    ''' <summary>
    ''' Effettua il recupero della colonna "DataCreazione" della riga corrente tramite una stinga
    ''' </summary>
    ''' <returns>Il valore della colonna "DataCreazione" della riga corrente sotto forma di stringa</returns>
    Public Function GetDataCreazioneInString() As String
        'chiama il metodo della classe madre
        Return GetInString(Table.DataCreazioneColumn)
    End Function

    ''' <summary>
    ''' Imposta la colonna "UtenteModifica" della riga corrente tramite una stinga
    ''' </summary>
    ''' <param name="strValue">Il nuovo valore per la colonna "UtenteModifica" sotto forma di stringa</param>
    Public Sub SetUtenteModificaByString(ByVal strValue As String)
        'chiama il metodo della classe madre
        SetByString(Table.UtenteModificaColumn, strValue)
    End Sub

    ''' <summary>
    ''' Effettua il recupero della colonna "UtenteModifica" della riga corrente tramite una stinga
    ''' </summary>
    ''' <returns>Il valore della colonna "UtenteModifica" della riga corrente sotto forma di stringa</returns>
    Public Function GetUtenteModificaInString() As String
        'chiama il metodo della classe madre
        Return GetInString(Table.UtenteModificaColumn)
    End Function

    ''' <summary>
    ''' Imposta la colonna "DataModifica" della riga corrente tramite una stinga
    ''' </summary>
    ''' <param name="strValue">Il nuovo valore per la colonna "DataModifica" sotto forma di stringa</param>
    Public Sub SetDataModificaByString(ByVal strValue As String)
        'chiama il metodo della classe madre
        SetByString(Table.DataModificaColumn, strValue)
    End Sub

    ''' <summary>
    ''' Effettua il recupero della colonna "DataModifica" della riga corrente tramite una stinga
    ''' </summary>
    ''' <returns>Il valore della colonna "DataModifica" della riga corrente sotto forma di stringa</returns>
    Public Function GetDataModificaInString() As String
        'chiama il metodo della classe madre
        Return GetInString(Table.DataModificaColumn)
    End Function

    ''' <summary>
    ''' Imposta la colonna "__AutoNodo" della riga corrente tramite una stinga
    ''' </summary>
    ''' <param name="strValue">Il nuovo valore per la colonna "__AutoNodo" sotto forma di stringa</param>
    Public Sub Set__AutoNodoByString(ByVal strValue As String)
        'chiama il metodo della classe madre
        SetByString(Table.__AutoNodoColumn, strValue)
    End Sub

    ''' <summary>
    ''' Effettua il recupero della colonna "__AutoNodo" della riga corrente tramite una stinga
    ''' </summary>
    ''' <returns>Il valore della colonna "__AutoNodo" della riga corrente sotto forma di stringa</returns>
    Public Function Get__AutoNodoInString() As String
        'chiama il metodo della classe madre
        Return GetInString(Table.__AutoNodoColumn)
    End Function

    ''' <summary>
    ''' Crea un nuova FdSpoolGruppiStampantiDettaglioRow riga e vi carica i dati secondo lo schema della tabella, ritornando il riferimento 
    ''' </summary>
    ''' <param name="fillData">Se vera la nuova riga viene inserita anche nella contorllata</param>
    ''' <param name="onlyNOTNULLColumns">Se esplicitato, inserisce tutti i valori default nelle colonne obbligatorie, non nulle e senza valore di default (sconsigliato)</param>
    Public Overloads Function NewRow(Optional ByVal fillData As Boolean = False, Optional ByVal onlyNOTNULLColumns As Boolean = True) As FdDataset.SpoolGruppiStampantiDettaglioRow
        'chiama il metodo della classe amdre e fa il cast al tipo
        Return CType(MyBase.NewRow(fillData, onlyNOTNULLColumns), FdDataset.SpoolGruppiStampantiDettaglioRow)
    End Function
#End Region

#Region "Read, Find, Exists e Fill/Load per chiave primaria"
    ''' <summary>
    '''  ritorna il risultato della verifica della riga esistente tramite i valori passati come "chiave primaria"
    ''' </summary>
    Public Overloads Function Exists(ByVal Gruppo As String, ByVal Server As String, ByVal Stampante As String) As Boolean
        'inizializza l'array dei valori
        Dim Values(2) As Object

        'imposta l'array dei valori 
        Values(0) = Gruppo
        'imposta l'array dei valori 
        Values(1) = Server
        'imposta l'array dei valori 
        Values(2) = Stampante


        'chiama il metodo della classe madre
        Return MyBase.Exists(Values)
    End Function

    ''' <summary>
    '''  ritorna il risultato della verifica della riga esistente tramite i valori passati come "chiave primaria"
    ''' </summary>
    Public Overloads Function Exists(ByVal Gruppo As Object, ByVal Server As Object, ByVal Stampante As Object) As Boolean
        'inizializza l'array dei valori
        Dim Values(2) As Object

        'imposta l'array dei valori 
        Values(0) = Gruppo
        'imposta l'array dei valori 
        Values(1) = Server
        'imposta l'array dei valori 
        Values(2) = Stampante


        'chiama il metodo della classe madre
        Return MyBase.Exists(Values)
    End Function
    ''' <summary>
    '''  carica la riga in base alla chiave primaria (ritorna il risultato del caricamento)
    ''' </summary>
    Public Overloads Function Read(ByVal Gruppo As String, ByVal Server As String, ByVal Stampante As String) As Boolean
        'inizializza l'array dei valori
        Dim Values(2) As Object

        'imposta l'array dei valori 
        Values(0) = Gruppo
        'imposta l'array dei valori 
        Values(1) = Server
        'imposta l'array dei valori 
        Values(2) = Stampante


        'chiama il metodo della classe madre
        Return MyBase.Read(Values)
    End Function
    ''' <summary>
    '''  Trova la riga tramite i valori delle colonne chiave primaria
    ''' </summary>
    Public Overloads Function Find(ByVal Gruppo As String, ByVal Server As String, ByVal Stampante As String) As Boolean
        'inizializza l'array dei valori
        Dim Values(2) As Object

        'imposta l'array dei valori 
        Values(0) = Gruppo
        'imposta l'array dei valori 
        Values(1) = Server
        'imposta l'array dei valori 
        Values(2) = Stampante


        'chiama il metodo della classe madre
        Return MyBase.Find(Values)
    End Function

    ''' <summary>
    ''' Effettua la chiamata al metodo Fill (riempimento del dataset) tramite i valori delle colonne chiave
    ''' </summary>
    Public Overloads Function FillByPrimaryKeys(ByVal Gruppo As Object, ByVal Server As Object, ByVal Stampante As Object) As Integer
        'inizializza l'array dei valori
        Dim Values(2) As Object

        'imposta l'array dei valori 
        Values(0) = Gruppo
        'imposta l'array dei valori 
        Values(1) = Server
        'imposta l'array dei valori 
        Values(2) = Stampante


        'chiama il metodo della classe madre
        Return MyBase.Fill(Values)
    End Function

    ''' <summary>
    ''' Effettua la chiamata al metodo Load tramite i valori delle colonne chiave
    ''' </summary>
    Public Overloads Function LoadByPrimaryKeys(ByVal Gruppo As Object, ByVal Server As Object, ByVal Stampante As Object) As Integer
        'inizializza l'array dei valori
        Dim Values(2) As Object

        'imposta l'array dei valori 
        Values(0) = Gruppo
        'imposta l'array dei valori 
        Values(1) = Server
        'imposta l'array dei valori 
        Values(2) = Stampante


        'chiama il metodo della classe madre
        Return MyBase.Load(Values)
    End Function


#End Region

End Class
