Option Explicit On
Option Strict On
''' <summary>
''' Classe contenente i nomi delle tabelle e delle colonne del DB, così da avere un modo omogeneo per i campi.
''' NOTA: è preferibile l'utilizzo del namespace SelveLia.DB al posto che SelveLia (che rimane al momento per compatibilità).
''' </summary>
Public Class FdSpoolGruppiStampantiSchema

#Region "Metodi per il recupero dei nomi delle tabelle"

    ''' <summary>
    ''' Nome della tabella
    ''' </summary>
    Public Shared Function GetTableName() As String
        ' This literal names the table wrapped by FdSpoolGruppiStampanti. It must change
        ' together with that wrapper's dataset types.
        Return "SpoolGruppiStampanti"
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
        ' Gruppo is the single-column key of this table. The same name is also the first key
        ' column of SpoolGruppiStampantiDettaglio.
        Return "Gruppo"
    End Function
    ''' <summary>
    '''  Nome colonna dei dati 'Sequenza'
    ''' </summary>
    Public Shared Function GetSequenzaColumnName() As String
        ' Sequenza is returned here and again by FdSpoolGruppiStampantiDettaglioSchema as two
        ' separate literals.
        Return "Sequenza"
    End Function
    ''' <summary>
    '''  Nome colonna dei dati 'Descrizione'
    ''' </summary>
    Public Shared Function GetDescrizioneColumnName() As String
        Return "Descrizione"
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
