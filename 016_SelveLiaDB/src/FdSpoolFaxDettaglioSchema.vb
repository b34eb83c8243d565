Option Explicit On
Option Strict On
''' <summary>
''' Classe contenente i nomi delle tabelle e delle colonne del DB, così da avere un modo omogeneo per i campi.
''' NOTA: è preferibile l'utilizzo del namespace SelveLia.DB al posto che SelveLia (che rimane al momento per compatibilità).
''' </summary>
Public Class FdSpoolFaxDettaglioSchema

#Region "Metodi per il recupero dei nomi delle tabelle"

    ''' <summary>
    ''' Nome della tabella
    ''' </summary>
    Public Shared Function GetTableName() As String
        ' This literal matches the table type wrapped by FdSpoolFaxDettaglio. Renaming the
        ' table means changing both this literal and that wrapper's dataset types.
        Return "SpoolFaxDettaglio"
    End Function
#End Region

#Region "Metodi per il recupero dei nomi dei campi"

    ''' <summary>
    '''  Nome colonna dei dati 'rowguid'
    ''' </summary>
    Public Shared Function GetrowguidColumnName() As String
        ' This is lower-case like the other rowguid getters, and it is a separate literal from
        ' them.
        Return "rowguid"
    End Function
    ''' <summary>
    '''  Nome colonna dei dati 'ID'
    ''' </summary>
    Public Shared Function GetIDColumnName() As String
        ' Together with Progressivo, this column forms the two-part key used by the
        ' FdSpoolFaxDettaglio lookups.
        Return "ID"
    End Function
    ''' <summary>
    '''  Nome colonna dei dati 'Progressivo'
    ''' </summary>
    Public Shared Function GetProgressivoColumnName() As String
        Return "Progressivo"
    End Function
    ''' <summary>
    '''  Nome colonna dei dati 'Copertina'
    ''' </summary>
    Public Shared Function GetCopertinaColumnName() As String
        Return "Copertina"
    End Function
    ''' <summary>
    '''  Nome colonna dei dati 'PathENomeOriginale'
    ''' </summary>
    Public Shared Function GetPathENomeOriginaleColumnName() As String
        Return "PathENomeOriginale"
    End Function
    ''' <summary>
    '''  Nome colonna dei dati 'Dati'
    ''' </summary>
    Public Shared Function GetDatiColumnName() As String
        Return "Dati"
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
        ' The name begins with two underscores. It is repeated as a separate literal in each
        ' schema class.
        Return "__AutoNodo"
    End Function
#End Region

End Class
