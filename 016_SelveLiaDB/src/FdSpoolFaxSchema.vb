Option Explicit On

''' <summary>
'''  Classe contenente i nomi delle tabelle e delle colonne del DB, così da avere un modo omogeneo per i campi.
'''  NOTA: è preferibile l'utilizzo del namespace SelveLia.DB al posto che SelveLia (che rimane al momento per compatibilità).
'''  Al momento è solo per il database SqlServer
''' </summary>
Public Class FdSpoolFaxSchema

#Region " Metodi per il recupero dei nomi delle tabelle"

    ''' <summary>
    ''' Nome della tabella
    ''' </summary>
    Public Shared Function GetTableName() As String
        ' Every getter in this class returns a fixed literal with no side effects, so renaming a
        ' database column means changing the literal in its getter.
        Return "SpoolFax"
    End Function
#End Region

#Region " Metodi per il recupero dei nomi dei campi"

    ''' <summary>
    '''  Nome colonna dei dati 'rowguid'
    ''' </summary>
    Public Shared Function GetrowguidColumnName() As String
        ' This is the only name in the class that starts with a lower-case letter. Its getter
        ' keeps that casing as GetrowguidColumnName.
        Return "rowguid"
    End Function
    ''' <summary>
    '''  Nome colonna dei dati 'ID'
    ''' </summary>
    Public Shared Function GetIDColumnName() As String
        ' The same "ID" text is also returned by FdSpoolFaxDettaglioSchema for its own table. The
        ' two getters are separate literals, so editing one does not change the other.
        Return "ID"
    End Function
    ''' <summary>
    '''  Nome colonna dei dati 'ServerSpool'
    ''' </summary>
    Public Shared Function GetServerSpoolColumnName() As String
        Return "ServerSpool"
    End Function
    ''' <summary>
    '''  Nome colonna dei dati 'Utente'
    ''' </summary>
    Public Shared Function GetUtenteColumnName() As String
        ' Utente is a different column from UtenteCreazione and UtenteModifica further down. Each
        ' has its own getter.
        Return "Utente"
    End Function
    ''' <summary>
    '''  Nome colonna dei dati 'DataOraEseguiIlAlle'
    ''' </summary>
    Public Shared Function GetDataOraEseguiIlAlleColumnName() As String
        ' The three DataOra names differ only in their middle word (EseguiIl, AccodatoIl,
        ' InviatoIl). Check the exact getter before using one, because picking the wrong one still
        ' compiles.
        Return "DataOraEseguiIlAlle"
    End Function
    ''' <summary>
    '''  Nome colonna dei dati 'DataOraAccodatoIlAlle'
    ''' </summary>
    Public Shared Function GetDataOraAccodatoIlAlleColumnName() As String
        Return "DataOraAccodatoIlAlle"
    End Function
    ''' <summary>
    '''  Nome colonna dei dati 'DataOraInviatoIlAlle'
    ''' </summary>
    Public Shared Function GetDataOraInviatoIlAlleColumnName() As String
        Return "DataOraInviatoIlAlle"
    End Function
    ''' <summary>
    '''  Nome colonna dei dati 'Popup'
    ''' </summary>
    Public Shared Function GetPopupColumnName() As String
        ' The Popup names run from Popup to PopupChiusuraManuale. Each is a separate column with
        ' its own getter, and none is derived from the others.
        Return "Popup"
    End Function
    ''' <summary>
    '''  Nome colonna dei dati 'PopupNotificatoAlle'
    ''' </summary>
    Public Shared Function GetPopupNotificatoAlleColumnName() As String
        Return "PopupNotificatoAlle"
    End Function
    ''' <summary>
    '''  Nome colonna dei dati 'PopupColore'
    ''' </summary>
    Public Shared Function GetPopupColoreColumnName() As String
        Return "PopupColore"
    End Function
    ''' <summary>
    '''  Nome colonna dei dati 'PopupTitolo'
    ''' </summary>
    Public Shared Function GetPopupTitoloColumnName() As String
        Return "PopupTitolo"
    End Function
    ''' <summary>
    '''  Nome colonna dei dati 'PopupOggetto'
    ''' </summary>
    Public Shared Function GetPopupOggettoColumnName() As String
        Return "PopupOggetto"
    End Function
    ''' <summary>
    '''  Nome colonna dei dati 'PopupTesto'
    ''' </summary>
    Public Shared Function GetPopupTestoColumnName() As String
        Return "PopupTesto"
    End Function
    ''' <summary>
    '''  Nome colonna dei dati 'PopupChiusuraManuale'
    ''' </summary>
    Public Shared Function GetPopupChiusuraManualeColumnName() As String
        Return "PopupChiusuraManuale"
    End Function
    ''' <summary>
    '''  Nome colonna dei dati 'FaxServerNome'
    ''' </summary>
    Public Shared Function GetFaxServerNomeColumnName() As String
        ' All names from here to FaxInvioEsito share the Fax prefix. The Mittente names repeat the
        ' sender fields one column each, with no combined column.
        Return "FaxServerNome"
    End Function
    ''' <summary>
    '''  Nome colonna dei dati 'FaxCopertina'
    ''' </summary>
    Public Shared Function GetFaxCopertinaColumnName() As String
        Return "FaxCopertina"
    End Function
    ''' <summary>
    '''  Nome colonna dei dati 'FaxNomeDocumento'
    ''' </summary>
    Public Shared Function GetFaxNomeDocumentoColumnName() As String
        Return "FaxNomeDocumento"
    End Function
    ''' <summary>
    '''  Nome colonna dei dati 'FaxDestinatarioNome'
    ''' </summary>
    Public Shared Function GetFaxDestinatarioNomeColumnName() As String
        Return "FaxDestinatarioNome"
    End Function
    ''' <summary>
    '''  Nome colonna dei dati 'FaxDestinatarioNumeroFax'
    ''' </summary>
    Public Shared Function GetFaxDestinatarioNumeroFaxColumnName() As String
        Return "FaxDestinatarioNumeroFax"
    End Function
    ''' <summary>
    '''  Nome colonna dei dati 'FaxMittenteNome'
    ''' </summary>
    Public Shared Function GetFaxMittenteNomeColumnName() As String
        Return "FaxMittenteNome"
    End Function
    ''' <summary>
    '''  Nome colonna dei dati 'FaxMittenteNumeroFax'
    ''' </summary>
    Public Shared Function GetFaxMittenteNumeroFaxColumnName() As String
        Return "FaxMittenteNumeroFax"
    End Function
    ''' <summary>
    '''  Nome colonna dei dati 'FaxMittenteSocieta'
    ''' </summary>
    Public Shared Function GetFaxMittenteSocietaColumnName() As String
        Return "FaxMittenteSocieta"
    End Function
    ''' <summary>
    '''  Nome colonna dei dati 'FaxMittenteIndirizzo'
    ''' </summary>
    Public Shared Function GetFaxMittenteIndirizzoColumnName() As String
        Return "FaxMittenteIndirizzo"
    End Function
    ''' <summary>
    '''  Nome colonna dei dati 'FaxMittenteTitolo'
    ''' </summary>
    Public Shared Function GetFaxMittenteTitoloColumnName() As String
        Return "FaxMittenteTitolo"
    End Function
    ''' <summary>
    '''  Nome colonna dei dati 'FaxMittenteReparto'
    ''' </summary>
    Public Shared Function GetFaxMittenteRepartoColumnName() As String
        Return "FaxMittenteReparto"
    End Function
    ''' <summary>
    '''  Nome colonna dei dati 'FaxMittenteUfficio'
    ''' </summary>
    Public Shared Function GetFaxMittenteUfficioColumnName() As String
        Return "FaxMittenteUfficio"
    End Function
    ''' <summary>
    '''  Nome colonna dei dati 'FaxMittenteTelefonoAbitazione'
    ''' </summary>
    Public Shared Function GetFaxMittenteTelefonoAbitazioneColumnName() As String
        Return "FaxMittenteTelefonoAbitazione"
    End Function
    ''' <summary>
    '''  Nome colonna dei dati 'FaxMittenteTelefonoUfficio'
    ''' </summary>
    Public Shared Function GetFaxMittenteTelefonoUfficioColumnName() As String
        Return "FaxMittenteTelefonoUfficio"
    End Function
    ''' <summary>
    '''  Nome colonna dei dati 'FaxMittenteEMail'
    ''' </summary>
    Public Shared Function GetFaxMittenteEMailColumnName() As String
        Return "FaxMittenteEMail"
    End Function
    ''' <summary>
    '''  Nome colonna dei dati 'FaxMessaggioNota'
    ''' </summary>
    Public Shared Function GetFaxMessaggioNotaColumnName() As String
        Return "FaxMessaggioNota"
    End Function
    ''' <summary>
    '''  Nome colonna dei dati 'FaxMessaggioOggetto'
    ''' </summary>
    Public Shared Function GetFaxMessaggioOggettoColumnName() As String
        Return "FaxMessaggioOggetto"
    End Function
    ''' <summary>
    '''  Nome colonna dei dati 'FaxInvioEsito'
    ''' </summary>
    Public Shared Function GetFaxInvioEsitoColumnName() As String
        Return "FaxInvioEsito"
    End Function
    ''' <summary>
    '''  Nome colonna dei dati 'RispostaAmbiente'
    ''' </summary>
    Public Shared Function GetRispostaAmbienteColumnName() As String
        Return "RispostaAmbiente"
    End Function
    ''' <summary>
    '''  Nome colonna dei dati 'RispostaUtilizzo'
    ''' </summary>
    Public Shared Function GetRispostaUtilizzoColumnName() As String
        Return "RispostaUtilizzo"
    End Function
    ''' <summary>
    '''  Nome colonna dei dati 'RispostaNomeTabella'
    ''' </summary>
    Public Shared Function GetRispostaNomeTabellaColumnName() As String
        Return "RispostaNomeTabella"
    End Function
    ''' <summary>
    '''  Nome colonna dei dati 'RispostaNomeCampoChiave1'
    ''' </summary>
    Public Shared Function GetRispostaNomeCampoChiave1ColumnName() As String
        ' The RispostaNomeCampoChiave names are numbered 1 to 8. Each one has a
        ' RispostaValoreCampoChiave getter with the same number further down.
        Return "RispostaNomeCampoChiave1"
    End Function
    ''' <summary>
    '''  Nome colonna dei dati 'RispostaNomeCampoChiave2'
    ''' </summary>
    Public Shared Function GetRispostaNomeCampoChiave2ColumnName() As String
        Return "RispostaNomeCampoChiave2"
    End Function
    ''' <summary>
    '''  Nome colonna dei dati 'RispostaNomeCampoChiave3'
    ''' </summary>
    Public Shared Function GetRispostaNomeCampoChiave3ColumnName() As String
        Return "RispostaNomeCampoChiave3"
    End Function
    ''' <summary>
    '''  Nome colonna dei dati 'RispostaNomeCampoChiave4'
    ''' </summary>
    Public Shared Function GetRispostaNomeCampoChiave4ColumnName() As String
        Return "RispostaNomeCampoChiave4"
    End Function
    ''' <summary>
    '''  Nome colonna dei dati 'RispostaNomeCampoChiave5'
    ''' </summary>
    Public Shared Function GetRispostaNomeCampoChiave5ColumnName() As String
        Return "RispostaNomeCampoChiave5"
    End Function
    ''' <summary>
    '''  Nome colonna dei dati 'RispostaNomeCampoChiave6'
    ''' </summary>
    Public Shared Function GetRispostaNomeCampoChiave6ColumnName() As String
        Return "RispostaNomeCampoChiave6"
    End Function
    ''' <summary>
    '''  Nome colonna dei dati 'RispostaNomeCampoChiave7'
    ''' </summary>
    Public Shared Function GetRispostaNomeCampoChiave7ColumnName() As String
        Return "RispostaNomeCampoChiave7"
    End Function
    ''' <summary>
    '''  Nome colonna dei dati 'RispostaNomeCampoChiave8'
    ''' </summary>
    Public Shared Function GetRispostaNomeCampoChiave8ColumnName() As String
        Return "RispostaNomeCampoChiave8"
    End Function
    ''' <summary>
    '''  Nome colonna dei dati 'RispostaValoreCampoChiave1'
    ''' </summary>
    Public Shared Function GetRispostaValoreCampoChiave1ColumnName() As String
        ' This name pairs with RispostaNomeCampoChiave1. The same number links the Nome and Valore
        ' getters for keys 1 to 8.
        Return "RispostaValoreCampoChiave1"
    End Function
    ''' <summary>
    '''  Nome colonna dei dati 'RispostaValoreCampoChiave2'
    ''' </summary>
    Public Shared Function GetRispostaValoreCampoChiave2ColumnName() As String
        Return "RispostaValoreCampoChiave2"
    End Function
    ''' <summary>
    '''  Nome colonna dei dati 'RispostaValoreCampoChiave3'
    ''' </summary>
    Public Shared Function GetRispostaValoreCampoChiave3ColumnName() As String
        Return "RispostaValoreCampoChiave3"
    End Function
    ''' <summary>
    '''  Nome colonna dei dati 'RispostaValoreCampoChiave4'
    ''' </summary>
    Public Shared Function GetRispostaValoreCampoChiave4ColumnName() As String
        Return "RispostaValoreCampoChiave4"
    End Function
    ''' <summary>
    '''  Nome colonna dei dati 'RispostaValoreCampoChiave5'
    ''' </summary>
    Public Shared Function GetRispostaValoreCampoChiave5ColumnName() As String
        Return "RispostaValoreCampoChiave5"
    End Function
    ''' <summary>
    '''  Nome colonna dei dati 'RispostaValoreCampoChiave6'
    ''' </summary>
    Public Shared Function GetRispostaValoreCampoChiave6ColumnName() As String
        Return "RispostaValoreCampoChiave6"
    End Function
    ''' <summary>
    '''  Nome colonna dei dati 'RispostaValoreCampoChiave7'
    ''' </summary>
    Public Shared Function GetRispostaValoreCampoChiave7ColumnName() As String
        Return "RispostaValoreCampoChiave7"
    End Function
    ''' <summary>
    '''  Nome colonna dei dati 'RispostaValoreCampoChiave8'
    ''' </summary>
    Public Shared Function GetRispostaValoreCampoChiave8ColumnName() As String
        Return "RispostaValoreCampoChiave8"
    End Function
    ''' <summary>
    '''  Nome colonna dei dati 'RispostaNomeCampoStringa'
    ''' </summary>
    Public Shared Function GetRispostaNomeCampoStringaColumnName() As String
        ' Six Nome names follow, with the suffixes Stringa, Decimale, Intero, Data, Booleano and
        ' Note. Each has a matching RispostaValoreCampo getter with the same suffix.
        Return "RispostaNomeCampoStringa"
    End Function
    ''' <summary>
    '''  Nome colonna dei dati 'RispostaNomeCampoDecimale'
    ''' </summary>
    Public Shared Function GetRispostaNomeCampoDecimaleColumnName() As String
        Return "RispostaNomeCampoDecimale"
    End Function
    ''' <summary>
    '''  Nome colonna dei dati 'RispostaNomeCampoIntero'
    ''' </summary>
    Public Shared Function GetRispostaNomeCampoInteroColumnName() As String
        Return "RispostaNomeCampoIntero"
    End Function
    ''' <summary>
    '''  Nome colonna dei dati 'RispostaNomeCampoData'
    ''' </summary>
    Public Shared Function GetRispostaNomeCampoDataColumnName() As String
        Return "RispostaNomeCampoData"
    End Function
    ''' <summary>
    '''  Nome colonna dei dati 'RispostaNomeCampoBooleano'
    ''' </summary>
    Public Shared Function GetRispostaNomeCampoBooleanoColumnName() As String
        Return "RispostaNomeCampoBooleano"
    End Function
    ''' <summary>
    '''  Nome colonna dei dati 'RispostaNomeCampoNote'
    ''' </summary>
    Public Shared Function GetRispostaNomeCampoNoteColumnName() As String
        Return "RispostaNomeCampoNote"
    End Function
    ''' <summary>
    '''  Nome colonna dei dati 'RispostaValoreCampoStringa'
    ''' </summary>
    Public Shared Function GetRispostaValoreCampoStringaColumnName() As String
        ' This is the value counterpart of RispostaNomeCampoStringa. The following Valore getters
        ' keep the same suffix order as the Nome getters above.
        Return "RispostaValoreCampoStringa"
    End Function
    ''' <summary>
    '''  Nome colonna dei dati 'RispostaValoreCampoDecimale'
    ''' </summary>
    Public Shared Function GetRispostaValoreCampoDecimaleColumnName() As String
        Return "RispostaValoreCampoDecimale"
    End Function
    ''' <summary>
    '''  Nome colonna dei dati 'RispostaValoreCampoIntero'
    ''' </summary>
    Public Shared Function GetRispostaValoreCampoInteroColumnName() As String
        Return "RispostaValoreCampoIntero"
    End Function
    ''' <summary>
    '''  Nome colonna dei dati 'RispostaValoreCampoData'
    ''' </summary>
    Public Shared Function GetRispostaValoreCampoDataColumnName() As String
        Return "RispostaValoreCampoData"
    End Function
    ''' <summary>
    '''  Nome colonna dei dati 'RispostaValoreCampoBooleano'
    ''' </summary>
    Public Shared Function GetRispostaValoreCampoBooleanoColumnName() As String
        Return "RispostaValoreCampoBooleano"
    End Function
    ''' <summary>
    '''  Nome colonna dei dati 'RispostaValoreCampoNote'
    ''' </summary>
    Public Shared Function GetRispostaValoreCampoNoteColumnName() As String
        Return "RispostaValoreCampoNote"
    End Function
    ''' <summary>
    '''  Nome colonna dei dati 'RispostaNomeCampoRispostaAvvenutaDataOra'
    ''' </summary>
    Public Shared Function GetRispostaNomeCampoRispostaAvvenutaDataOraColumnName() As String
        ' RispostaNomeCampoRispostaAvvenutaDataOra and RispostaNomeCampoAvvenutaDataOra, defined a
        ' few getters below, are distinct columns. Their names differ only by the inner word
        ' Risposta.
        Return "RispostaNomeCampoRispostaAvvenutaDataOra"
    End Function
    ''' <summary>
    '''  Nome colonna dei dati 'RispostaNomeCampoRispostaElaborataDataOra'
    ''' </summary>
    Public Shared Function GetRispostaNomeCampoRispostaElaborataDataOraColumnName() As String
        Return "RispostaNomeCampoRispostaElaborataDataOra"
    End Function
    ''' <summary>
    '''  Nome colonna dei dati 'RispostaNomeCampoRispostaUtente'
    ''' </summary>
    Public Shared Function GetRispostaNomeCampoRispostaUtenteColumnName() As String
        Return "RispostaNomeCampoRispostaUtente"
    End Function
    ''' <summary>
    '''  Nome colonna dei dati 'RispostaNomeCampoAvvenutaDataOra'
    ''' </summary>
    Public Shared Function GetRispostaNomeCampoAvvenutaDataOraColumnName() As String
        ' This name lacks the inner Risposta of the similar getter above, and each returns its own
        ' literal. The same applies to the ElaboratadataOra pair.
        Return "RispostaNomeCampoAvvenutaDataOra"
    End Function
    ''' <summary>
    '''  Nome colonna dei dati 'RispostaNomeCampoElaborataDataOra'
    ''' </summary>
    Public Shared Function GetRispostaNomeCampoElaborataDataOraColumnName() As String
        Return "RispostaNomeCampoElaborataDataOra"
    End Function
    ''' <summary>
    '''  Nome colonna dei dati 'RispostaAvvenutaDataOra'
    ''' </summary>
    Public Shared Function GetRispostaAvvenutaDataOraColumnName() As String
        ' RispostaAvvenutaDataOra, without NomeCampo, is yet another column. It is separate from
        ' both NomeCampo variants above.
        Return "RispostaAvvenutaDataOra"
    End Function
    ''' <summary>
    '''  Nome colonna dei dati 'RispostaElaborataDataOra'
    ''' </summary>
    Public Shared Function GetRispostaElaborataDataOraColumnName() As String
        Return "RispostaElaborataDataOra"
    End Function
    ''' <summary>
    '''  Nome colonna dei dati 'RispostaAggiornamentoEsito'
    ''' </summary>
    Public Shared Function GetRispostaAggiornamentoEsitoColumnName() As String
        Return "RispostaAggiornamentoEsito"
    End Function
    ''' <summary>
    '''  Nome colonna dei dati 'UtenteCreazione'
    ''' </summary>
    Public Shared Function GetUtenteCreazioneColumnName() As String
        ' The four audit names are repeated as separate literals in every schema class here.
        ' Renaming one in the database means editing each class.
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
        ' The name begins with two underscores and is returned exactly as written. The getter name
        ' keeps both underscores.
        Return "__AutoNodo"
    End Function
#End Region

End Class
