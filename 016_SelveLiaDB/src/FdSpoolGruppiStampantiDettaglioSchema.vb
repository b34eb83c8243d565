Option Explicit On
Option Strict On
''' <summary>
''' Classe contenente i nomi delle tabelle e delle colonne del DB, così da avere un modo omogeneo per i campi.
''' NOTA: è preferibile l'utilizzo del namespace SelveLia.DB al posto che SelveLia (che rimane al momento per compatibilità).
''' </summary>
Public Class FdSpoolGruppiStampantiDettaglioSchema

#Region "Metodi per il recupero dei nomi delle tabelle"

    ''' <summary>
    ''' Nome della tabella
    ''' </summary>
    Public Shared Function GetTableName() As String
        ' This literal names the table wrapped by FdSpoolGruppiStampantiDettaglio. Renaming
        ' the table means updating that wrapper's dataset types as well.
        Return "SpoolGruppiStampantiDettaglio"
    End Function
#End Region

#Region "Metodi per il recupero dei nomi dei campi"

    ''' <summary>
    '''  Nome colonna dei dati 'rowguid'
    ''' </summary>
    Public Shared Function GetrowguidColumnName() As String
        Return "rowguid"
    End Function
    ''' <summary>
    '''  Nome colonna dei dati 'Gruppo'
    ''' </summary>
    Public Shared Function GetGruppoColumnName() As String
        ' Gruppo, Server and Stampante, returned by the next two getters, are the three key
        ' columns in the order the detail wrapper uses them.
        Return "Gruppo"
    End Function
    ''' <summary>
    '''  Nome colonna dei dati 'Server'
    ''' </summary>
    Public Shared Function GetServerColumnName() As String
        Return "Server"
    End Function
    ''' <summary>
    '''  Nome colonna dei dati 'Stampante'
    ''' </summary>
    Public Shared Function GetStampanteColumnName() As String
        Return "Stampante"
    End Function
    ''' <summary>
    '''  Nome colonna dei dati 'Sequenza'
    ''' </summary>
    Public Shared Function GetSequenzaColumnName() As String
        ' Sequenza and Attivo are repeated as separate literals in
        ' FdSpoolGruppiStampantiSchema.
        Return "Sequenza"
    End Function
    ''' <summary>
    '''  Nome colonna dei dati 'Attivo'
    ''' </summary>
    Public Shared Function GetAttivoColumnName() As String
        Return "Attivo"
    End Function
    ''' <summary>
    '''  Nome colonna dei dati 'UtenteCreazione'
    ''' </summary>
    Public Shared Function GetUtenteCreazioneColumnName() As String
        Return "UtenteCreazione"
    End Function
    ''' <summary>
    '''  Nome colonna dei dati 'DataCreazione'
    ''' </summary>
    Public Shared Function GetDataCreazioneColumnName() As String
        Return "DataCreazione"
    End Function
    ''' <summary>
    '''  Nome colonna dei dati 'UtenteModifica'
    ''' </summary>
    Public Shared Function GetUtenteModificaColumnName() As String
        Return "UtenteModifica"
    End Function
    ''' <summary>
    '''  Nome colonna dei dati 'DataModifica'
    ''' </summary>
    Public Shared Function GetDataModificaColumnName() As String
        Return "DataModifica"
    End Function
    ''' <summary>
    '''  Nome colonna dei dati '__AutoNodo'
    ''' </summary>
    Public Shared Function Get__AutoNodoColumnName() As String
        ' The name begins with two underscores and is repeated literally in each schema class.
        Return "__AutoNodo"
    End Function
#End Region

End Class
