''' <summary>
''' Returns, from shared functions, the literal table and column names for
''' SpoolMailRicevuteGenericheAllegati, so a name can be had without an instance or a loaded table.
''' These strings have to be kept matching the column properties of
''' FdSpoolMailRicevuteGenericheAllegati by hand, because nothing here links them.
''' </summary>
Public Class FdSpoolMailRicevuteGenericheAllegatiSchema
   Public Shared Function GetTableName() As String
      Return "SpoolMailRicevuteGenericheAllegati"
   End Function
   ''' <summary>
   ''' The lowercase rowguid matches the rowguidColumn and SetrowguidByString spellings in the table
   ''' wrapper.
   ''' </summary>
   Public Shared Function GetrowguidColumnName() As String
      Return "rowguid"
   End Function
   Public Shared Function GetIDColumnName() As String
      Return "ID"
   End Function
   Public Shared Function GetProgressivoColumnName() As String
      Return "Progressivo"
   End Function
   Public Shared Function GetNomeOriginaleColumnName() As String
      Return "NomeOriginale"
   End Function
   Public Shared Function GetAllegatoInBytesColumnName() As String
      Return "AllegatoInBytes"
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
   Public Shared Function Get__AutoNodoColumnName() As String
      Return "__AutoNodo"
   End Function
End Class
