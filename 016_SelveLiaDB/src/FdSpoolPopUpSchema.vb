''' <summary>
''' Returns, through shared functions, the literal names of the SpoolPopUp table and its twenty-one
''' columns, so code can look up a table or column by name without an FdSpoolPopUp instance or a
''' loaded table. These strings are kept in step with FdSpoolPopUp's column properties by hand,
''' because nothing here checks them against the typed table.
''' </summary>
Public Class FdSpoolPopUpSchema
   Public Shared Function GetTableName() As String
      Return "SpoolPopUp"
   End Function
   ''' <summary>
   ''' Lowercase, matching the rowguidColumn spelling in FdSpoolPopUp.
   ''' </summary>
   Public Shared Function GetrowguidColumnName() As String
      Return "rowguid"
   End Function
   ''' <summary>
   ''' ID is the single key column used by the one-value key methods in FdSpoolPopUp.
   ''' </summary>
   Public Shared Function GetIDColumnName() As String
      Return "ID"
   End Function
   Public Shared Function GetDestinatarioColumnName() As String
      Return "Destinatario"
   End Function
   Public Shared Function GetMittenteColumnName() As String
      Return "Mittente"
   End Function
   Public Shared Function GetTitoloColumnName() As String
      Return "Titolo"
   End Function
   Public Shared Function GetOggettoColumnName() As String
      Return "Oggetto"
   End Function
   Public Shared Function GetTestoColumnName() As String
      Return "Testo"
   End Function
   Public Shared Function GetColoreColumnName() As String
      Return "Colore"
   End Function
   Public Shared Function GetInviatoColumnName() As String
      Return "Inviato"
   End Function
   Public Shared Function GetRispostaAbilitataColumnName() As String
      Return "RispostaAbilitata"
   End Function
   Public Shared Function GetChiusuraManualeColumnName() As String
      Return "ChiusuraManuale"
   End Function
   Public Shared Function GetProcessoPrecedenteKillColumnName() As String
      Return "ProcessoPrecedenteKill"
   End Function
   Public Shared Function GetMovimentoMillisecondiColumnName() As String
      Return "MovimentoMillisecondi"
   End Function
   Public Shared Function GetPausaMillisecondiColumnName() As String
      Return "PausaMillisecondi"
   End Function
   Public Shared Function GetRicevutoColumnName() As String
      Return "Ricevuto"
   End Function
   Public Shared Function GetChiusoManualmenteColumnName() As String
      Return "ChiusoManualmente"
   End Function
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
   ''' The double underscore is part of the name and must stay as written to match __AutoNodoColumn.
   ''' </summary>
   Public Shared Function Get__AutoNodoColumnName() As String
      Return "__AutoNodo"
   End Function
End Class
