Option Explicit On
Option Strict On

''' <summary>
''' Classe tipizzata per la tabella SpoolFaxDettaglio mediante l'ausilio della relativa sorgente dati FdDataset
''' </summary>
Partial Public Class FdSpoolFaxDettaglio
    Inherits Vellelio.Data.FdTable

#Region "Constructor"


    ''' <summary>
    ''' Inizializza una nuova istanza di SpoolFaxDettaglio. 
    ''' </summary>
    ''' <remarks>il databaset è quello di default passato nella inizializzazione </remarks>
    Public Sub New()
        'chiama il costruttore base
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Inizializza una nuova istanza di SpoolFaxDettaglio con una tabella già prelevata. 
    ''' </summary>
    ''' <remarks>il databaset è quello di default passato nella inizializzazione </remarks>
    Public Sub New(ByVal Table As FdDataset.SpoolFaxDettaglioDataTable)

        ' CType widens the typed table to System.Data.DataTable so this call binds to the base
        ' constructor taking a plain DataTable. A Nothing argument is passed on as Nothing. No
        ' FdDatabase is passed here, so the database choice is left to the base constructor.
        MyBase.New(CType(Table, System.Data.DataTable))

    End Sub


    ''' <summary>
    ''' Inizializza una nuova istanza di SpoolFaxDettaglio. 
    ''' </summary>
    ''' <remarks>il databaset è quello passato nel parametro</remarks>
    Public Sub New(ByVal dataBase As Vellelio.Data.FdDatabase, ByVal Table As FdDataset.SpoolFaxDettaglioDataTable)

        'chiama il costruttore base
        MyBase.New(dataBase, Table)


    End Sub


#End Region

#Region "Proprietà"

    ''' <summary>
    ''' La collezione di righe contenute nella tabella
    ''' </summary>
    Public Overridable Shadows Property Table() As FdDataset.SpoolFaxDettaglioDataTable
        Get
            ' Under Option Strict the cast must be explicit. If the base Table holds a table
            ' of another type, this read throws InvalidCastException; a Nothing table is
            ' returned as Nothing. Because the property Shadows the base one, code holding
            ' this object as FdTable reads the base property and gets the untyped table.
            Return CType(MyBase.Table, FdDataset.SpoolFaxDettaglioDataTable)
        End Get
        Set(value As FdDataset.SpoolFaxDettaglioDataTable)
            ' The setter accepts only SpoolFaxDettaglioDataTable, so assignments made through
            ' this property keep the getter's cast valid. An assignment through the base Table
            ' property does not get this check.
            MyBase.Table = value
        End Set
    End Property

    ''' <summary>
    ''' Ottiene la colonna "rowguid".
    ''' </summary>
    ''' <returns>La colonna "rowguyd"</returns>
    Public ReadOnly Property rowguidColumn() As System.Data.DataColumn
        Get
            ' Each column getter reads through Table on every call. After Table is replaced,
            ' the getters return the new table's columns, and if Table is Nothing they throw
            ' NullReferenceException.
            Return Table.rowguidColumn
        End Get
    End Property

    ''' <summary>
    ''' Ottiene la colonna "ID".
    ''' </summary>
    ''' <returns>La colonna "ID"</returns>
    Public ReadOnly Property IDColumn() As System.Data.DataColumn
        Get
            ' ID and Progressivo together form the key taken by Exists, Read, Find,
            ' FillByPrimaryKeys and LoadByPrimaryKeys. The values array is always filled in
            ' the order ID then Progressivo.
            Return Table.IDColumn
        End Get
    End Property

    ''' <summary>
    ''' Ottiene la colonna "Progressivo".
    ''' </summary>
    ''' <returns>La colonna "Progressivo"</returns>
    Public ReadOnly Property ProgressivoColumn() As System.Data.DataColumn
        Get
            ' In the typed overloads ID is Decimal and Progressivo is Integer. The Object
            ' overloads accept either order without a compile error, so the argument order
            ' must follow the key order.
            Return Table.ProgressivoColumn
        End Get
    End Property

    ''' <summary>
    ''' Ottiene la colonna "Copertina".
    ''' </summary>
    ''' <returns>La colonna "Copertina"</returns>
    Public ReadOnly Property CopertinaColumn() As System.Data.DataColumn
        Get
            Return Table.CopertinaColumn
        End Get
    End Property

    ''' <summary>
    ''' Ottiene la colonna "PathENomeOriginale".
    ''' </summary>
    ''' <returns>La colonna "PathENomeOriginale"</returns>
    Public ReadOnly Property PathENomeOriginaleColumn() As System.Data.DataColumn
        Get
            Return Table.PathENomeOriginaleColumn
        End Get
    End Property

    ''' <summary>
    ''' Ottiene la colonna "Dati".
    ''' </summary>
    ''' <returns>La colonna "Dati"</returns>
    Public ReadOnly Property DatiColumn() As System.Data.DataColumn
        Get
            ' The Dati value can also be read and written as text through GetDatiInString and
            ' SetDatiByString. Both pass straight to the base GetInString and SetByString with
            ' this column.
            Return Table.DatiColumn
        End Get
    End Property

    ''' <summary>
    ''' Ottiene la colonna "UtenteCreazione".
    ''' </summary>
    ''' <returns>La colonna "UtenteCreazione"</returns>
    Public ReadOnly Property UtenteCreazioneColumn() As System.Data.DataColumn
        Get
            ' The four audit columns keep the same names as in the other spool tables. The
            ' column objects, however, belong to this table only.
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
            ' The column name starts with two underscores, and the property name keeps them.
            Return Table.__AutoNodoColumn
        End Get
    End Property

    ''' <summary>
    ''' Ottiene l'indice corrente o passato nel costruttore e rappresenta l'indice della riga corrente all'interno della collezione di righe. 
    ''' </summary>
    ''' <returns>La riga corrente</returns>
    Public ReadOnly Property Row() As FdDataset.SpoolFaxDettaglioRow
        Get
            ' The base row is cast to the typed row. It is Nothing when no row is current and
            ' throws InvalidCastException if the base holds a row of another type.
            Return CType(MyBase.Row, FdDataset.SpoolFaxDettaglioRow)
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
    ''' Imposta la colonna "ID" della riga corrente tramite una stinga
    ''' </summary>
    ''' <param name="strValue">Il nuovo valore per la colonna "ID" sotto forma di stringa</param>
    Public Sub SetIDByString(ByVal strValue As String)
        'chiama il metodo della classe madre
        SetByString(Table.IDColumn, strValue)
    End Sub

    ''' <summary>
    ''' Effettua il recupero della colonna "ID" della riga corrente tramite una stinga
    ''' </summary>
    ''' <returns>Il valore della colonna "ID" della riga corrente sotto forma di stringa</returns>
    Public Function GetIDInString() As String
        'chiama il metodo della classe madre
        Return GetInString(Table.IDColumn)
    End Function

    ''' <summary>
    ''' Imposta la colonna "Progressivo" della riga corrente tramite una stinga
    ''' </summary>
    ''' <param name="strValue">Il nuovo valore per la colonna "Progressivo" sotto forma di stringa</param>
    Public Sub SetProgressivoByString(ByVal strValue As String)
        'chiama il metodo della classe madre
        SetByString(Table.ProgressivoColumn, strValue)
    End Sub

    ''' <summary>
    ''' Effettua il recupero della colonna "Progressivo" della riga corrente tramite una stinga
    ''' </summary>
    ''' <returns>Il valore della colonna "Progressivo" della riga corrente sotto forma di stringa</returns>
    Public Function GetProgressivoInString() As String
        'chiama il metodo della classe madre
        Return GetInString(Table.ProgressivoColumn)
    End Function

    ''' <summary>
    ''' Imposta la colonna "Copertina" della riga corrente tramite una stinga
    ''' </summary>
    ''' <param name="strValue">Il nuovo valore per la colonna "Copertina" sotto forma di stringa</param>
    Public Sub SetCopertinaByString(ByVal strValue As String)
        'chiama il metodo della classe madre
        SetByString(Table.CopertinaColumn, strValue)
    End Sub

    ''' <summary>
    ''' Effettua il recupero della colonna "Copertina" della riga corrente tramite una stinga
    ''' </summary>
    ''' <returns>Il valore della colonna "Copertina" della riga corrente sotto forma di stringa</returns>
    Public Function GetCopertinaInString() As String
        'chiama il metodo della classe madre
        Return GetInString(Table.CopertinaColumn)
    End Function

    ''' <summary>
    ''' Imposta la colonna "PathENomeOriginale" della riga corrente tramite una stinga
    ''' </summary>
    ''' <param name="strValue">Il nuovo valore per la colonna "PathENomeOriginale" sotto forma di stringa</param>
    Public Sub SetPathENomeOriginaleByString(ByVal strValue As String)
        'chiama il metodo della classe madre
        SetByString(Table.PathENomeOriginaleColumn, strValue)
    End Sub

    ''' <summary>
    ''' Effettua il recupero della colonna "PathENomeOriginale" della riga corrente tramite una stinga
    ''' </summary>
    ''' <returns>Il valore della colonna "PathENomeOriginale" della riga corrente sotto forma di stringa</returns>
    Public Function GetPathENomeOriginaleInString() As String
        'chiama il metodo della classe madre
        Return GetInString(Table.PathENomeOriginaleColumn)
    End Function

    ''' <summary>
    ''' Imposta la colonna "Dati" della riga corrente tramite una stinga
    ''' </summary>
    ''' <param name="strValue">Il nuovo valore per la colonna "Dati" sotto forma di stringa</param>
    Public Sub SetDatiByString(ByVal strValue As String)
        'chiama il metodo della classe madre
        SetByString(Table.DatiColumn, strValue)
    End Sub

    ''' <summary>
    ''' Effettua il recupero della colonna "Dati" della riga corrente tramite una stinga
    ''' </summary>
    ''' <returns>Il valore della colonna "Dati" della riga corrente sotto forma di stringa</returns>
    Public Function GetDatiInString() As String
        'chiama il metodo della classe madre
        Return GetInString(Table.DatiColumn)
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
    ''' Crea un nuova FdSpoolFaxDettaglioRow riga e vi carica i dati secondo lo schema della tabella, ritornando il riferimento 
    ''' </summary>
    ''' <param name="fillData">Se vera la nuova riga viene inserita anche nella contorllata</param>
    ''' <param name="onlyNOTNULLColumns">Se esplicitato, inserisce tutti i valori default nelle colonne obbligatorie, non nulle e senza valore di default (sconsigliato)</param>
    Public Overloads Function NewRow(Optional ByVal fillData As Boolean = False, Optional ByVal onlyNOTNULLColumns As Boolean = True) As FdDataset.SpoolFaxDettaglioRow
        'chiama il metodo della classe amdre e fa il cast al tipo
        Return CType(MyBase.NewRow(fillData, onlyNOTNULLColumns), FdDataset.SpoolFaxDettaglioRow)
    End Function
#End Region

#Region "Read, Find, Exists e Fill/Load per chiave primaria"
    ''' <summary>
    '''  ritorna il risultato della verifica della riga esistente tramite i valori passati come "chiave primaria"
    ''' </summary>
    Public Overloads Function Exists(ByVal ID As Decimal, ByVal Progressivo As Integer) As Boolean
        'inizializza l'array dei valori
        Dim Values(1) As Object

        'imposta l'array dei valori 
        Values(0) = ID
        'imposta l'array dei valori 
        Values(1) = Progressivo


        'chiama il metodo della classe madre
        Return MyBase.Exists(Values)
    End Function

    ''' <summary>
    '''  ritorna il risultato della verifica della riga esistente tramite i valori passati come "chiave primaria"
    ''' </summary>
    Public Overloads Function Exists(ByVal ID As Object, ByVal Progressivo As Object) As Boolean
        'inizializza l'array dei valori
        Dim Values(1) As Object

        'imposta l'array dei valori 
        Values(0) = ID
        'imposta l'array dei valori 
        Values(1) = Progressivo


        'chiama il metodo della classe madre
        Return MyBase.Exists(Values)
    End Function
    ''' <summary>
    '''  carica la riga in base alla chiave primaria (ritorna il risultato del caricamento)
    ''' </summary>
    Public Overloads Function Read(ByVal ID As Decimal, ByVal Progressivo As Integer) As Boolean
        'inizializza l'array dei valori
        Dim Values(1) As Object

        'imposta l'array dei valori 
        Values(0) = ID
        'imposta l'array dei valori 
        Values(1) = Progressivo


        'chiama il metodo della classe madre
        Return MyBase.Read(Values)
    End Function
    ''' <summary>
    '''  Trova la riga tramite i valori delle colonne chiave primaria
    ''' </summary>
    Public Overloads Function Find(ByVal ID As Decimal, ByVal Progressivo As Integer) As Boolean
        'inizializza l'array dei valori
        Dim Values(1) As Object

        'imposta l'array dei valori 
        Values(0) = ID
        'imposta l'array dei valori 
        Values(1) = Progressivo


        'chiama il metodo della classe madre
        Return MyBase.Find(Values)
    End Function

    ''' <summary>
    ''' Effettua la chiamata al metodo Fill (riempimento del dataset) tramite i valori delle colonne chiave
    ''' </summary>
    Public Overloads Function FillByPrimaryKeys(ByVal ID As Object, ByVal Progressivo As Object) As Integer
        'inizializza l'array dei valori
        Dim Values(1) As Object

        'imposta l'array dei valori 
        Values(0) = ID
        'imposta l'array dei valori 
        Values(1) = Progressivo


        'chiama il metodo della classe madre
        Return MyBase.Fill(Values)
    End Function

    ''' <summary>
    ''' Effettua la chiamata al metodo Load tramite i valori delle colonne chiave
    ''' </summary>
    Public Overloads Function LoadByPrimaryKeys(ByVal ID As Object, ByVal Progressivo As Object) As Integer
        'inizializza l'array dei valori
        Dim Values(1) As Object

        'imposta l'array dei valori 
        Values(0) = ID
        'imposta l'array dei valori 
        Values(1) = Progressivo


        'chiama il metodo della classe madre
        Return MyBase.Load(Values)
    End Function


#End Region

End Class
