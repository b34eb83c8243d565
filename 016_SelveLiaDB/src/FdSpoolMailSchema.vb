' Holds the SpoolMail table name and each of its column names as literal strings returned by
' shared functions that keep no state and need no instance. The columns fall into groups by
' prefix: three DataOra timestamps, Popup fields, Mail fields and Risposta fields. Within the
' Risposta group, nearly every Nome column pairs with the Valore column that has the same suffix.
' The class ends with the same audit columns and __AutoNodo found in the other schema classes, so
' code written against those names works on every table.
Imports Vellelio.Data
Imports System.Data.OleDb

''' <summary>
''' Classe che definisce lo schema della tabella (nomi e lunghezza colonne).
''' C'è un unico metodo per la tabella e uno per ogni colonna.
''' </summary>
Public Class FdSpoolMailSchema

    ''' <summary>
    ''' Each method returns a fixed literal equal to its name without Get and ColumnName. Keep that
    ''' pairing when adding a column so that a name can be found from the column alone.
    ''' </summary>
    Public Shared Function GetTableName() As String
        Return "SpoolMail"
    End Function
    Public Shared Function GetrowguidColumnName() As String
        Return "rowguid"
    End Function
    Public Shared Function GetIDColumnName() As String
        Return "ID"
    End Function
    ''' <summary>
    ''' ServerSpool and the later MailServerNome are two separate columns and must not be swapped.
    ''' </summary>
    Public Shared Function GetServerSpoolColumnName() As String
        Return "ServerSpool"
    End Function
    Public Shared Function GetUtenteColumnName() As String
        Return "Utente"
    End Function
    ''' <summary>
    ''' The three DataOra columns share the prefix and the IlAlle ending and differ only by the
    ''' middle word, so check the full literal when picking one.
    ''' </summary>
    Public Shared Function GetDataOraEseguiIlAlleColumnName() As String
        Return "DataOraEseguiIlAlle"
    End Function
    Public Shared Function GetDataOraAccodatoIlAlleColumnName() As String
        Return "DataOraAccodatoIlAlle"
    End Function
    Public Shared Function GetDataOraInviatoIlAlleColumnName() As String
        Return "DataOraInviatoIlAlle"
    End Function
    ''' <summary>
    ''' Popup starts a run of seven columns sharing this prefix, from Popup through
    ''' PopupChiusuraManuale.
    ''' </summary>
    Public Shared Function GetPopupColumnName() As String
        Return "Popup"
    End Function
    Public Shared Function GetPopupNotificatoAlleColumnName() As String
        Return "PopupNotificatoAlle"
    End Function
    Public Shared Function GetPopupColoreColumnName() As String
        Return "PopupColore"
    End Function
    Public Shared Function GetPopupTitoloColumnName() As String
        Return "PopupTitolo"
    End Function
    Public Shared Function GetPopupOggettoColumnName() As String
        Return "PopupOggetto"
    End Function
    Public Shared Function GetPopupTestoColumnName() As String
        Return "PopupTesto"
    End Function
    Public Shared Function GetPopupChiusuraManualeColumnName() As String
        Return "PopupChiusuraManuale"
    End Function
    ''' <summary>
    ''' The Mail prefix covers twelve consecutive columns, from MailServerNome to MailInvioEsito.
    ''' </summary>
    Public Shared Function GetMailServerNomeColumnName() As String
        Return "MailServerNome"
    End Function
    Public Shared Function GetMailAutenticazioneTipoColumnName() As String
        Return "MailAutenticazioneTipo"
    End Function
    Public Shared Function GetMailUtenteColumnName() As String
        Return "MailUtente"
    End Function
    Public Shared Function GetMailPasswordColumnName() As String
        Return "MailPassword"
    End Function
    Public Shared Function GetMailBoxColumnName() As String
        Return "MailBox"
    End Function
    Public Shared Function GetMailMittenteColumnName() As String
        Return "MailMittente"
    End Function
    Public Shared Function GetMailDestinatarioColumnName() As String
        Return "MailDestinatario"
    End Function
    Public Shared Function GetMailCCColumnName() As String
        Return "MailCC"
    End Function
    Public Shared Function GetMailBCCColumnName() As String
        Return "MailBCC"
    End Function
    Public Shared Function GetMailOggettoColumnName() As String
        Return "MailOggetto"
    End Function
    Public Shared Function GetMailTestoColumnName() As String
        Return "MailTesto"
    End Function
    Public Shared Function GetMailInvioEsitoColumnName() As String
        Return "MailInvioEsito"
    End Function
    ''' <summary>
    ''' The Risposta columns run from here to RispostaAggiornamentoEsito. RispostaAmbiente,
    ''' RispostaUtilizzo, RispostaNomeTabella and the last three columns stand alone, and every
    ''' other Risposta column is a Nome column or the Valore column with the same suffix.
    ''' </summary>
    Public Shared Function GetRispostaAmbienteColumnName() As String
        Return "RispostaAmbiente"
    End Function
    Public Shared Function GetRispostaUtilizzoColumnName() As String
        Return "RispostaUtilizzo"
    End Function
    Public Shared Function GetRispostaNomeTabellaColumnName() As String
        Return "RispostaNomeTabella"
    End Function
    ''' <summary>
    ''' Key slots are numbered 1 to 8 in both the Nome block and the Valore block, giving sixteen
    ''' columns. Slot n of RispostaNomeCampoChiave pairs with slot n of RispostaValoreCampoChiave,
    ''' so Chiave3 goes with Chiave3.
    ''' </summary>
    Public Shared Function GetRispostaNomeCampoChiave1ColumnName() As String
        Return "RispostaNomeCampoChiave1"
    End Function
    Public Shared Function GetRispostaNomeCampoChiave2ColumnName() As String
        Return "RispostaNomeCampoChiave2"
    End Function
    Public Shared Function GetRispostaNomeCampoChiave3ColumnName() As String
        Return "RispostaNomeCampoChiave3"
    End Function
    Public Shared Function GetRispostaNomeCampoChiave4ColumnName() As String
        Return "RispostaNomeCampoChiave4"
    End Function
    Public Shared Function GetRispostaNomeCampoChiave5ColumnName() As String
        Return "RispostaNomeCampoChiave5"
    End Function
    Public Shared Function GetRispostaNomeCampoChiave6ColumnName() As String
        Return "RispostaNomeCampoChiave6"
    End Function
    Public Shared Function GetRispostaNomeCampoChiave7ColumnName() As String
        Return "RispostaNomeCampoChiave7"
    End Function
    Public Shared Function GetRispostaNomeCampoChiave8ColumnName() As String
        Return "RispostaNomeCampoChiave8"
    End Function
    ''' <summary>
    ''' The Valore key block repeats the numbering of the Nome block. Adding a ninth slot means
    ''' adding both RispostaNomeCampoChiave9 and RispostaValoreCampoChiave9 so the pairs stay
    ''' aligned.
    ''' </summary>
    Public Shared Function GetRispostaValoreCampoChiave1ColumnName() As String
        Return "RispostaValoreCampoChiave1"
    End Function
    Public Shared Function GetRispostaValoreCampoChiave2ColumnName() As String
        Return "RispostaValoreCampoChiave2"
    End Function
    Public Shared Function GetRispostaValoreCampoChiave3ColumnName() As String
        Return "RispostaValoreCampoChiave3"
    End Function
    Public Shared Function GetRispostaValoreCampoChiave4ColumnName() As String
        Return "RispostaValoreCampoChiave4"
    End Function
    Public Shared Function GetRispostaValoreCampoChiave5ColumnName() As String
        Return "RispostaValoreCampoChiave5"
    End Function
    Public Shared Function GetRispostaValoreCampoChiave6ColumnName() As String
        Return "RispostaValoreCampoChiave6"
    End Function
    Public Shared Function GetRispostaValoreCampoChiave7ColumnName() As String
        Return "RispostaValoreCampoChiave7"
    End Function
    Public Shared Function GetRispostaValoreCampoChiave8ColumnName() As String
        Return "RispostaValoreCampoChiave8"
    End Function
    ''' <summary>
    ''' Six typed slots follow, Stringa, Decimale, Intero, Data, Booleano and Note. They appear in
    ''' the same order in this Nome block and in the Valore block that starts at
    ''' RispostaValoreCampoStringa.
    ''' </summary>
    Public Shared Function GetRispostaNomeCampoStringaColumnName() As String
        Return "RispostaNomeCampoStringa"
    End Function
    Public Shared Function GetRispostaNomeCampoDecimaleColumnName() As String
        Return "RispostaNomeCampoDecimale"
    End Function
    Public Shared Function GetRispostaNomeCampoInteroColumnName() As String
        Return "RispostaNomeCampoIntero"
    End Function
    Public Shared Function GetRispostaNomeCampoDataColumnName() As String
        Return "RispostaNomeCampoData"
    End Function
    Public Shared Function GetRispostaNomeCampoBooleanoColumnName() As String
        Return "RispostaNomeCampoBooleano"
    End Function
    Public Shared Function GetRispostaNomeCampoNoteColumnName() As String
        Return "RispostaNomeCampoNote"
    End Function
    ''' <summary>
    ''' The Valore counterparts of the six typed slots appear in the same order as their Nome
    ''' columns above.
    ''' </summary>
    Public Shared Function GetRispostaValoreCampoStringaColumnName() As String
        Return "RispostaValoreCampoStringa"
    End Function
    Public Shared Function GetRispostaValoreCampoDecimaleColumnName() As String
        Return "RispostaValoreCampoDecimale"
    End Function
    Public Shared Function GetRispostaValoreCampoInteroColumnName() As String
        Return "RispostaValoreCampoIntero"
    End Function
    Public Shared Function GetRispostaValoreCampoDataColumnName() As String
        Return "RispostaValoreCampoData"
    End Function
    Public Shared Function GetRispostaValoreCampoBooleanoColumnName() As String
        Return "RispostaValoreCampoBooleano"
    End Function
    Public Shared Function GetRispostaValoreCampoNoteColumnName() As String
        Return "RispostaValoreCampoNote"
    End Function
    ''' <summary>
    ''' Three Nome columns end in RispostaAvvenutaDataOra, RispostaElaborataDataOra and
    ''' RispostaUtente, and each pairs by suffix with one of the three Valore columns that follow.
    ''' </summary>
    Public Shared Function GetRispostaNomeCampoRispostaAvvenutaDataOraColumnName() As String
        Return "RispostaNomeCampoRispostaAvvenutaDataOra"
    End Function
    Public Shared Function GetRispostaNomeCampoRispostaElaborataDataOraColumnName() As String
        Return "RispostaNomeCampoRispostaElaborataDataOra"
    End Function
    Public Shared Function GetRispostaNomeCampoRispostaUtenteColumnName() As String
        Return "RispostaNomeCampoRispostaUtente"
    End Function
    Public Shared Function GetRispostaValoreCampoRispostaAvvenutaDataOraColumnName() As String
        Return "RispostaValoreCampoRispostaAvvenutaDataOra"
    End Function
    Public Shared Function GetRispostaValoreCampoRispostaElaborataDataOraColumnName() As String
        Return "RispostaValoreCampoRispostaElaborataDataOra"
    End Function
    Public Shared Function GetRispostaValoreCampoRispostaUtenteColumnName() As String
        Return "RispostaValoreCampoRispostaUtente"
    End Function
    ''' <summary>
    ''' RispostaAvvenutaDataOra and RispostaElaborataDataOra have no Nome, Valore or Campo part.
    ''' Keep them apart from the RispostaNomeCampoRisposta and RispostaValoreCampoRisposta columns
    ''' that end with the same words.
    ''' </summary>
    Public Shared Function GetRispostaAvvenutaDataOraColumnName() As String
        Return "RispostaAvvenutaDataOra"
    End Function
    Public Shared Function GetRispostaElaborataDataOraColumnName() As String
        Return "RispostaElaborataDataOra"
    End Function
    Public Shared Function GetRispostaAggiornamentoEsitoColumnName() As String
        Return "RispostaAggiornamentoEsito"
    End Function
    ''' <summary>
    ''' The audit columns begin here with the same literals used by the other schema classes.
    ''' </summary>
    Public Shared Function GetUtenteCreazioneColumnName() As String
        Return "UtenteCreazione"
    End Function
    Public Shared Function GetDataCreazioneColumnName() As String
        Return "DataCreazione"
    End Function
    Public Shared Function GetUtenteModificaColumnName() As String
        Return "UtenteModifica"
    End Function
    Public Shared Function GetDataModificaColumnName() As String
        Return "DataModifica"
    End Function
    ''' <summary>
    ''' __AutoNodo is the last column of every schema class here, and its literal keeps both leading
    ''' underscores.
    ''' </summary>
    Public Shared Function Get__AutoNodoColumnName() As String
        Return "__AutoNodo"
    End Function
End Class
