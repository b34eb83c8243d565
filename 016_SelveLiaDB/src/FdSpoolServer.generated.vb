' Gives code typed access to rows of the SpoolServer table, built on Vellelio.Data.FdTable and on
' the dataset types FdDataset.SpoolServerDataTable and FdDataset.SpoolServerRow. FdSpoolServer
' exposes every column in two ways: as a DataColumn property, and as a pair of methods that set
' and get the value as a string. It also wraps a single Server value into the one-element key
' array that the base Exists, Read, Find, Fill and Load methods take. Every column member goes
' through Me.Table, so a table must be in place, through a constructor or the Table setter, before
' any of them is used. FdSpoolServerSchema needs no instance and returns the table and column
' names as literal strings, separate from the dataset types.
Imports System.Data.SqlTypes

''' <summary>
''' Typed wrapper over Vellelio.Data.FdTable for the SpoolServer table, whose key is the single
''' column Server. It holds no state of its own: every member either casts a base result or forwards
''' to a base method. Behavior on a missing row, null values or failed conversions is therefore that
''' of the base class.
''' </summary>
Public Class FdSpoolServer
   Inherits Vellelio.Data.FdTable

#Region "Costruttori"
   ''' <summary>
   ''' Istanzia una tabella su cui appoggiarsi per tutti gli accessi sul DB, senza specificare un dataset
   ''' </summary>
   Public Sub New()
   End Sub

   ''' <summary>
   ''' Istanzia una tabella su cui appoggiarsi per tutti gli accessi sul DB, con un dataset definito 
   ''' </summary>
   Public Sub New(ByVal Table As FdDataset.SpoolServerDataTable)
      ' Accepting only the typed SpoolServerDataTable keeps tables of any other type out of this
      ' route into the base class. The Table getter below casts whatever the base class holds back
      ' to this type.
      MyBase.New(Table)
   End Sub

   ''' <summary>
   ''' Istanzia una tabella su cui appoggiarsi per tutti gli accessi sul DB, specificando il dataset e il database su cui eseguire le query
   ''' </summary>
   Public Sub New(ByVal dataBase As Vellelio.Data.FdDatabase, ByVal Table As FdDataset.SpoolServerDataTable)
      ' Works like the previous constructor and also passes the FdDatabase the base class uses for
      ' its queries. The database comes first and the table second, in the order of the base
      ' constructor's parameters.
      MyBase.New(dataBase, Table)
   End Sub
#End Region

#Region "Properties"
   ''' <summary>
   ''' Overloads with the same empty parameter list hides the base Table by signature. Code that
   ''' holds this object as an Vellelio.Data.FdTable reaches the base member, with the base
   ''' declaration's type. Both accessors here read and write MyBase.Table, so the typed and base
   ''' views always share one table. Because it is Overridable, a derived class that overrides it
   ''' changes the table used by every accessor below, since they all call Me.Table.
   ''' </summary>
   Public Overridable Overloads Property Table() As FdDataset.SpoolServerDataTable
      Get
         ' CType passes Nothing through unchanged, so with no table this returns Nothing and each
         ' column property below fails with a NullReferenceException. If the base holds an object
         ' of another type, the cast throws InvalidCastException instead.
         Return CType(MyBase.Table, FdDataset.SpoolServerDataTable)
      End Get
      Set(ByVal value As FdDataset.SpoolServerDataTable)
         ' Assigning here replaces the base class's table. Any DataColumn a caller got earlier
         ' from the column properties still belongs to the old table, so such references must be
         ' fetched again after a change.
         MyBase.Table = value
      End Set
   End Property

   ''' <summary>
   ''' Each column property reads the typed column from Me.Table on every call and keeps no copy, so
   ''' after the Table setter runs it returns the column of the new table.
   ''' </summary>
   Public ReadOnly Property rowguidColumn() As System.Data.DataColumn
      Get
         Return Me.Table.rowguidColumn
      End Get
   End Property
   ''' <summary>
   ''' Server is the column whose value the Exists, Read, Find, FillByPrimaryKeys and
   ''' LoadByPrimaryKeys methods below put into their one-element key array.
   ''' </summary>
   Public ReadOnly Property ServerColumn() As System.Data.DataColumn
      Get
         Return Me.Table.ServerColumn
      End Get
   End Property
   ''' <summary>
   ''' The property returns the DataColumn object itself, not a copy of its value. A caller can pass
   ''' it to a SpoolServerRow's indexer, and changing the column's own properties through it changes
   ''' the live table.
   ''' </summary>
   Public ReadOnly Property SequenzaColumn() As System.Data.DataColumn
      Get
         Return Me.Table.SequenzaColumn
      End Get
   End Property
   Public ReadOnly Property OperativitaTipoColumn() As System.Data.DataColumn
      Get
         Return Me.Table.OperativitaTipoColumn
      End Get
   End Property
   Public ReadOnly Property PulsazioniIntervalloMillisecondiColumn() As System.Data.DataColumn
      Get
         Return Me.Table.PulsazioniIntervalloMillisecondiColumn
      End Get
   End Property
   Public ReadOnly Property AdobeReaderPathColumn() As System.Data.DataColumn
      Get
         Return Me.Table.AdobeReaderPathColumn
      End Get
   End Property
   Public ReadOnly Property PopUpPulsazioniColumn() As System.Data.DataColumn
      Get
         Return Me.Table.PopUpPulsazioniColumn
      End Get
   End Property
   Public ReadOnly Property PopUpGestoreNomeColumn() As System.Data.DataColumn
      Get
         Return Me.Table.PopUpGestoreNomeColumn
      End Get
   End Property
   Public ReadOnly Property PopUpMovimentoMillisecondiColumn() As System.Data.DataColumn
      Get
         Return Me.Table.PopUpMovimentoMillisecondiColumn
      End Get
   End Property
   Public ReadOnly Property PopUpPausaMillisecondiColumn() As System.Data.DataColumn
      Get
         Return Me.Table.PopUpPausaMillisecondiColumn
      End Get
   End Property
   ''' <summary>
   ''' The Mail columns from here on are exposed exactly like the earlier ones. The Mail, Fax and
   ''' Stampa prefixes group them by name only, and the code handles every column alike.
   ''' </summary>
   Public ReadOnly Property MailInvioPulsazioniColumn() As System.Data.DataColumn
      Get
         Return Me.Table.MailInvioPulsazioniColumn
      End Get
   End Property
   Public ReadOnly Property MailInviatiCheckPulsazioniColumn() As System.Data.DataColumn
      Get
         Return Me.Table.MailInviatiCheckPulsazioniColumn
      End Get
   End Property
   Public ReadOnly Property MailRisposteCheckPulsazioniColumn() As System.Data.DataColumn
      Get
         Return Me.Table.MailRisposteCheckPulsazioniColumn
      End Get
   End Property
   Public ReadOnly Property MailServerTipoColumn() As System.Data.DataColumn
      Get
         Return Me.Table.MailServerTipoColumn
      End Get
   End Property
   Public ReadOnly Property MailServerNomePop3Column() As System.Data.DataColumn
      Get
         Return Me.Table.MailServerNomePop3Column
      End Get
   End Property
   Public ReadOnly Property MailServerPortaPop3Column() As System.Data.DataColumn
      Get
         Return Me.Table.MailServerPortaPop3Column
      End Get
   End Property
   Public ReadOnly Property MailServerNomeSmtpColumn() As System.Data.DataColumn
      Get
         Return Me.Table.MailServerNomeSmtpColumn
      End Get
   End Property
   Public ReadOnly Property MailServerPortaSmtpColumn() As System.Data.DataColumn
      Get
         Return Me.Table.MailServerPortaSmtpColumn
      End Get
   End Property
   Public ReadOnly Property MailAutenticazioneTipoColumn() As System.Data.DataColumn
      Get
         Return Me.Table.MailAutenticazioneTipoColumn
      End Get
   End Property
   Public ReadOnly Property MailServerIndirizzoColumn() As System.Data.DataColumn
      Get
         Return Me.Table.MailServerIndirizzoColumn
      End Get
   End Property
   Public ReadOnly Property MailServerDatabaseColumn() As System.Data.DataColumn
      Get
         Return Me.Table.MailServerDatabaseColumn
      End Get
   End Property
   Public ReadOnly Property MailBoxColumn() As System.Data.DataColumn
      Get
         Return Me.Table.MailBoxColumn
      End Get
   End Property
   Public ReadOnly Property MailUtenteColumn() As System.Data.DataColumn
      Get
         Return Me.Table.MailUtenteColumn
      End Get
   End Property
   Public ReadOnly Property MailPasswordColumn() As System.Data.DataColumn
      Get
         Return Me.Table.MailPasswordColumn
      End Get
   End Property
   Public ReadOnly Property MailMittenteColumn() As System.Data.DataColumn
      Get
         Return Me.Table.MailMittenteColumn
      End Get
   End Property
   Public ReadOnly Property MailOggettoColumn() As System.Data.DataColumn
      Get
         Return Me.Table.MailOggettoColumn
      End Get
   End Property
   Public ReadOnly Property MailTestoColumn() As System.Data.DataColumn
      Get
         Return Me.Table.MailTestoColumn
      End Get
   End Property
   Public ReadOnly Property MailInvioUltimaEsecuzioneDataOraColumn() As System.Data.DataColumn
      Get
         Return Me.Table.MailInvioUltimaEsecuzioneDataOraColumn
      End Get
   End Property
   Public ReadOnly Property MailRispostaUltimaEsecuzioneDataOraColumn() As System.Data.DataColumn
      Get
         Return Me.Table.MailRispostaUltimaEsecuzioneDataOraColumn
      End Get
   End Property
   ''' <summary>
   ''' If a column is removed from the typed table, the matching property here no longer compiles,
   ''' which keeps this list and the dataset in step.
   ''' </summary>
   Public ReadOnly Property FaxServerTipoColumn() As System.Data.DataColumn
      Get
         Return Me.Table.FaxServerTipoColumn
      End Get
   End Property
   Public ReadOnly Property FaxServerNomeColumn() As System.Data.DataColumn
      Get
         Return Me.Table.FaxServerNomeColumn
      End Get
   End Property
   Public ReadOnly Property FaxCopertinaColumn() As System.Data.DataColumn
      Get
         Return Me.Table.FaxCopertinaColumn
      End Get
   End Property
   Public ReadOnly Property FaxMittenteNomeColumn() As System.Data.DataColumn
      Get
         Return Me.Table.FaxMittenteNomeColumn
      End Get
   End Property
   Public ReadOnly Property FaxMittenteNumeroFaxColumn() As System.Data.DataColumn
      Get
         Return Me.Table.FaxMittenteNumeroFaxColumn
      End Get
   End Property
   Public ReadOnly Property FaxMittenteSocietaColumn() As System.Data.DataColumn
      Get
         Return Me.Table.FaxMittenteSocietaColumn
      End Get
   End Property
   Public ReadOnly Property FaxMittenteIndirizzoColumn() As System.Data.DataColumn
      Get
         Return Me.Table.FaxMittenteIndirizzoColumn
      End Get
   End Property
   Public ReadOnly Property FaxMittenteTitoloColumn() As System.Data.DataColumn
      Get
         Return Me.Table.FaxMittenteTitoloColumn
      End Get
   End Property
   Public ReadOnly Property FaxMittenteRepartoColumn() As System.Data.DataColumn
      Get
         Return Me.Table.FaxMittenteRepartoColumn
      End Get
   End Property
   Public ReadOnly Property FaxMittenteUfficioColumn() As System.Data.DataColumn
      Get
         Return Me.Table.FaxMittenteUfficioColumn
      End Get
   End Property
   Public ReadOnly Property FaxMittenteTelefonoAbitazioneColumn() As System.Data.DataColumn
      Get
         Return Me.Table.FaxMittenteTelefonoAbitazioneColumn
      End Get
   End Property
   Public ReadOnly Property FaxMittenteTelefonoUfficioColumn() As System.Data.DataColumn
      Get
         Return Me.Table.FaxMittenteTelefonoUfficioColumn
      End Get
   End Property
   Public ReadOnly Property FaxMittenteEMailColumn() As System.Data.DataColumn
      Get
         Return Me.Table.FaxMittenteEMailColumn
      End Get
   End Property
   Public ReadOnly Property FaxMessaggioNotaColumn() As System.Data.DataColumn
      Get
         Return Me.Table.FaxMessaggioNotaColumn
      End Get
   End Property
   Public ReadOnly Property FaxMessaggioOggettoColumn() As System.Data.DataColumn
      Get
         Return Me.Table.FaxMessaggioOggettoColumn
      End Get
   End Property
   Public ReadOnly Property FaxInvioPulsazioniColumn() As System.Data.DataColumn
      Get
         Return Me.Table.FaxInvioPulsazioniColumn
      End Get
   End Property
   Public ReadOnly Property FaxInviatiCheckPulsazioniColumn() As System.Data.DataColumn
      Get
         Return Me.Table.FaxInviatiCheckPulsazioniColumn
      End Get
   End Property
   Public ReadOnly Property FaxProcessiDaChiudereColumn() As System.Data.DataColumn
      Get
         Return Me.Table.FaxProcessiDaChiudereColumn
      End Get
   End Property
   Public ReadOnly Property FaxInattivitaProcessKillPulsazioniColumn() As System.Data.DataColumn
      Get
         Return Me.Table.FaxInattivitaProcessKillPulsazioniColumn
      End Get
   End Property
   Public ReadOnly Property FaxInvioUltimaEsecuzioneDataOraColumn() As System.Data.DataColumn
      Get
         Return Me.Table.FaxInvioUltimaEsecuzioneDataOraColumn
      End Get
   End Property
   Public ReadOnly Property StampaServerTipoColumn() As System.Data.DataColumn
      Get
         Return Me.Table.StampaServerTipoColumn
      End Get
   End Property
   Public ReadOnly Property StampaServerNomeColumn() As System.Data.DataColumn
      Get
         Return Me.Table.StampaServerNomeColumn
      End Get
   End Property
   Public ReadOnly Property StampaInvioPulsazioniColumn() As System.Data.DataColumn
      Get
         Return Me.Table.StampaInvioPulsazioniColumn
      End Get
   End Property
   Public ReadOnly Property StampaInvioUltimaEsecuzioneDataOraColumn() As System.Data.DataColumn
      Get
         Return Me.Table.StampaInvioUltimaEsecuzioneDataOraColumn
      End Get
   End Property
   ''' <summary>
   ''' Attivo and the audit columns that follow are plain forwards like the others. Nothing in this
   ''' class fills UtenteCreazione, DataCreazione, UtenteModifica or DataModifica by itself.
   ''' </summary>
   Public ReadOnly Property AttivoColumn() As System.Data.DataColumn
      Get
         Return Me.Table.AttivoColumn
      End Get
   End Property
   Public ReadOnly Property UtenteCreazioneColumn() As System.Data.DataColumn
      Get
         Return Me.Table.UtenteCreazioneColumn
      End Get
   End Property
   Public ReadOnly Property DataCreazioneColumn() As System.Data.DataColumn
      Get
         Return Me.Table.DataCreazioneColumn
      End Get
   End Property
   Public ReadOnly Property UtenteModificaColumn() As System.Data.DataColumn
      Get
         Return Me.Table.UtenteModificaColumn
      End Get
   End Property
   Public ReadOnly Property DataModificaColumn() As System.Data.DataColumn
      Get
         Return Me.Table.DataModificaColumn
      End Get
   End Property
   ''' <summary>
   ''' The name keeps the double leading underscore of the dataset member it forwards to, so the
   ''' property matches the typed column member exactly.
   ''' </summary>
   Public ReadOnly Property __AutoNodoColumn() As System.Data.DataColumn
      Get
         Return Me.Table.__AutoNodoColumn
      End Get
   End Property

   ''' <summary>
   ''' Shadows hides every base member named Row, not just one signature, so a caller holding an
   ''' FdTable reference still gets the base Row. DirectCast returns Nothing when the base returns
   ''' Nothing, and throws InvalidCastException if the base row is not a SpoolServerRow.
   ''' </summary>
   Public Shadows ReadOnly Property Row() As FdDataset.SpoolServerRow
      Get
         Return DirectCast(MyBase.Row, FdDataset.SpoolServerRow)
      End Get
   End Property
#End Region

#Region "Write"
   ''' <summary>
   ''' Each Set...ByString and Get...InString pair passes a column from Me.Table to the base methods
   ''' SetByString and GetInString. Those base methods decide parsing, formatting, null handling and
   ''' which row is touched; these wrappers only choose the column.
   ''' </summary>
   Public Sub SetrowguidByString(ByVal strValue As String)
      SetByString(Me.Table.rowguidColumn, strValue)
   End Sub
   ''' <summary>
   ''' The getter works on the same column as the setter above it. A value written with
   ''' SetrowguidByString and read back here goes through the base class's string conversion in both
   ''' directions, so the text may not come back in the same form.
   ''' </summary>
   Public Function GetrowguidInString() As String
      Return Me.GetInString(Me.Table.rowguidColumn)
   End Function
   Public Sub SetServerByString(ByVal strValue As String)
      ' Writing Server changes only the in-memory value, through SetByString. The key that Read,
      ' Find and Exists search for is the argument passed to them, not this column's current
      ' value.
      SetByString(Me.Table.ServerColumn, strValue)
   End Sub
   Public Function GetServerInString() As String
      Return Me.GetInString(Me.Table.ServerColumn)
   End Function
   Public Sub SetSequenzaByString(ByVal strValue As String)
      SetByString(Me.Table.SequenzaColumn, strValue)
   End Sub
   Public Function GetSequenzaInString() As String
      Return Me.GetInString(Me.Table.SequenzaColumn)
   End Function
   ''' <summary>
   ''' The setter's name says nothing about the column's data type, since every value enters as
   ''' text. Whatever happens to text that the base class cannot convert for this column happens
   ''' inside SetByString, not in this wrapper.
   ''' </summary>
   Public Sub SetOperativitaTipoByString(ByVal strValue As String)
      SetByString(Me.Table.OperativitaTipoColumn, strValue)
   End Sub
   Public Function GetOperativitaTipoInString() As String
      Return Me.GetInString(Me.Table.OperativitaTipoColumn)
   End Function
   Public Sub SetPulsazioniIntervalloMillisecondiByString(ByVal strValue As String)
      SetByString(Me.Table.PulsazioniIntervalloMillisecondiColumn, strValue)
   End Sub
   Public Function GetPulsazioniIntervalloMillisecondiInString() As String
      Return Me.GetInString(Me.Table.PulsazioniIntervalloMillisecondiColumn)
   End Function
   Public Sub SetAdobeReaderPathByString(ByVal strValue As String)
      SetByString(Me.Table.AdobeReaderPathColumn, strValue)
   End Sub
   Public Function GetAdobeReaderPathInString() As String
      Return Me.GetInString(Me.Table.AdobeReaderPathColumn)
   End Function
   Public Sub SetPopUpPulsazioniByString(ByVal strValue As String)
      SetByString(Me.Table.PopUpPulsazioniColumn, strValue)
   End Sub
   Public Function GetPopUpPulsazioniInString() As String
      Return Me.GetInString(Me.Table.PopUpPulsazioniColumn)
   End Function
   Public Sub SetPopUpGestoreNomeByString(ByVal strValue As String)
      SetByString(Me.Table.PopUpGestoreNomeColumn, strValue)
   End Sub
   Public Function GetPopUpGestoreNomeInString() As String
      Return Me.GetInString(Me.Table.PopUpGestoreNomeColumn)
   End Function
   Public Sub SetPopUpMovimentoMillisecondiByString(ByVal strValue As String)
      SetByString(Me.Table.PopUpMovimentoMillisecondiColumn, strValue)
   End Sub
   Public Function GetPopUpMovimentoMillisecondiInString() As String
      Return Me.GetInString(Me.Table.PopUpMovimentoMillisecondiColumn)
   End Function
   Public Sub SetPopUpPausaMillisecondiByString(ByVal strValue As String)
      SetByString(Me.Table.PopUpPausaMillisecondiColumn, strValue)
   End Sub
   Public Function GetPopUpPausaMillisecondiInString() As String
      Return Me.GetInString(Me.Table.PopUpPausaMillisecondiColumn)
   End Function
   ''' <summary>
   ''' Like all the pairs, this one reaches the column through Me.Table at call time, so an override
   ''' of the Table property in a derived class also changes which table these methods write to.
   ''' </summary>
   Public Sub SetMailInvioPulsazioniByString(ByVal strValue As String)
      SetByString(Me.Table.MailInvioPulsazioniColumn, strValue)
   End Sub
   Public Function GetMailInvioPulsazioniInString() As String
      Return Me.GetInString(Me.Table.MailInvioPulsazioniColumn)
   End Function
   Public Sub SetMailInviatiCheckPulsazioniByString(ByVal strValue As String)
      SetByString(Me.Table.MailInviatiCheckPulsazioniColumn, strValue)
   End Sub
   Public Function GetMailInviatiCheckPulsazioniInString() As String
      Return Me.GetInString(Me.Table.MailInviatiCheckPulsazioniColumn)
   End Function
   Public Sub SetMailRisposteCheckPulsazioniByString(ByVal strValue As String)
      SetByString(Me.Table.MailRisposteCheckPulsazioniColumn, strValue)
   End Sub
   Public Function GetMailRisposteCheckPulsazioniInString() As String
      Return Me.GetInString(Me.Table.MailRisposteCheckPulsazioniColumn)
   End Function
   Public Sub SetMailServerTipoByString(ByVal strValue As String)
      SetByString(Me.Table.MailServerTipoColumn, strValue)
   End Sub
   Public Function GetMailServerTipoInString() As String
      Return Me.GetInString(Me.Table.MailServerTipoColumn)
   End Function
   Public Sub SetMailServerNomePop3ByString(ByVal strValue As String)
      SetByString(Me.Table.MailServerNomePop3Column, strValue)
   End Sub
   Public Function GetMailServerNomePop3InString() As String
      Return Me.GetInString(Me.Table.MailServerNomePop3Column)
   End Function
   ''' <summary>
   ''' The string is forwarded unchanged, and no range check on the value happens here. Any limits
   ''' come from the base conversion or from the column's definition in the dataset.
   ''' </summary>
   Public Sub SetMailServerPortaPop3ByString(ByVal strValue As String)
      SetByString(Me.Table.MailServerPortaPop3Column, strValue)
   End Sub
   Public Function GetMailServerPortaPop3InString() As String
      Return Me.GetInString(Me.Table.MailServerPortaPop3Column)
   End Function
   Public Sub SetMailServerNomeSmtpByString(ByVal strValue As String)
      SetByString(Me.Table.MailServerNomeSmtpColumn, strValue)
   End Sub
   Public Function GetMailServerNomeSmtpInString() As String
      Return Me.GetInString(Me.Table.MailServerNomeSmtpColumn)
   End Function
   Public Sub SetMailServerPortaSmtpByString(ByVal strValue As String)
      SetByString(Me.Table.MailServerPortaSmtpColumn, strValue)
   End Sub
   Public Function GetMailServerPortaSmtpInString() As String
      Return Me.GetInString(Me.Table.MailServerPortaSmtpColumn)
   End Function
   Public Sub SetMailAutenticazioneTipoByString(ByVal strValue As String)
      SetByString(Me.Table.MailAutenticazioneTipoColumn, strValue)
   End Sub
   Public Function GetMailAutenticazioneTipoInString() As String
      Return Me.GetInString(Me.Table.MailAutenticazioneTipoColumn)
   End Function
   Public Sub SetMailServerIndirizzoByString(ByVal strValue As String)
      SetByString(Me.Table.MailServerIndirizzoColumn, strValue)
   End Sub
   Public Function GetMailServerIndirizzoInString() As String
      Return Me.GetInString(Me.Table.MailServerIndirizzoColumn)
   End Function
   Public Sub SetMailServerDatabaseByString(ByVal strValue As String)
      SetByString(Me.Table.MailServerDatabaseColumn, strValue)
   End Sub
   Public Function GetMailServerDatabaseInString() As String
      Return Me.GetInString(Me.Table.MailServerDatabaseColumn)
   End Function
   Public Sub SetMailBoxByString(ByVal strValue As String)
      SetByString(Me.Table.MailBoxColumn, strValue)
   End Sub
   Public Function GetMailBoxInString() As String
      Return Me.GetInString(Me.Table.MailBoxColumn)
   End Function
   Public Sub SetMailUtenteByString(ByVal strValue As String)
      SetByString(Me.Table.MailUtenteColumn, strValue)
   End Sub
   Public Function GetMailUtenteInString() As String
      Return Me.GetInString(Me.Table.MailUtenteColumn)
   End Function
   Public Sub SetMailPasswordByString(ByVal strValue As String)
      SetByString(Me.Table.MailPasswordColumn, strValue)
   End Sub
   Public Function GetMailPasswordInString() As String
      Return Me.GetInString(Me.Table.MailPasswordColumn)
   End Function
   Public Sub SetMailMittenteByString(ByVal strValue As String)
      SetByString(Me.Table.MailMittenteColumn, strValue)
   End Sub
   Public Function GetMailMittenteInString() As String
      Return Me.GetInString(Me.Table.MailMittenteColumn)
   End Function
   Public Sub SetMailOggettoByString(ByVal strValue As String)
      SetByString(Me.Table.MailOggettoColumn, strValue)
   End Sub
   Public Function GetMailOggettoInString() As String
      Return Me.GetInString(Me.Table.MailOggettoColumn)
   End Function
   Public Sub SetMailTestoByString(ByVal strValue As String)
      SetByString(Me.Table.MailTestoColumn, strValue)
   End Sub
   Public Function GetMailTestoInString() As String
      Return Me.GetInString(Me.Table.MailTestoColumn)
   End Function
   ''' <summary>
   ''' Columns whose names end in DataOra take the same string path. Which text forms are accepted
   ''' depends on the base SetByString, because the wrapper parses nothing.
   ''' </summary>
   Public Sub SetMailInvioUltimaEsecuzioneDataOraByString(ByVal strValue As String)
      SetByString(Me.Table.MailInvioUltimaEsecuzioneDataOraColumn, strValue)
   End Sub
   Public Function GetMailInvioUltimaEsecuzioneDataOraInString() As String
      Return Me.GetInString(Me.Table.MailInvioUltimaEsecuzioneDataOraColumn)
   End Function
   Public Sub SetMailRispostaUltimaEsecuzioneDataOraByString(ByVal strValue As String)
      SetByString(Me.Table.MailRispostaUltimaEsecuzioneDataOraColumn, strValue)
   End Sub
   Public Function GetMailRispostaUltimaEsecuzioneDataOraInString() As String
      Return Me.GetInString(Me.Table.MailRispostaUltimaEsecuzioneDataOraColumn)
   End Function
   ''' <summary>
   ''' Each Fax wrapper names its column twice, once in the method name and once through Me.Table.
   ''' Only the Me.Table reference decides which field is read or written.
   ''' </summary>
   Public Sub SetFaxServerTipoByString(ByVal strValue As String)
      SetByString(Me.Table.FaxServerTipoColumn, strValue)
   End Sub
   Public Function GetFaxServerTipoInString() As String
      Return Me.GetInString(Me.Table.FaxServerTipoColumn)
   End Function
   Public Sub SetFaxServerNomeByString(ByVal strValue As String)
      SetByString(Me.Table.FaxServerNomeColumn, strValue)
   End Sub
   Public Function GetFaxServerNomeInString() As String
      Return Me.GetInString(Me.Table.FaxServerNomeColumn)
   End Function
   Public Sub SetFaxCopertinaByString(ByVal strValue As String)
      SetByString(Me.Table.FaxCopertinaColumn, strValue)
   End Sub
   Public Function GetFaxCopertinaInString() As String
      Return Me.GetInString(Me.Table.FaxCopertinaColumn)
   End Function
   Public Sub SetFaxMittenteNomeByString(ByVal strValue As String)
      SetByString(Me.Table.FaxMittenteNomeColumn, strValue)
   End Sub
   Public Function GetFaxMittenteNomeInString() As String
      Return Me.GetInString(Me.Table.FaxMittenteNomeColumn)
   End Function
   Public Sub SetFaxMittenteNumeroFaxByString(ByVal strValue As String)
      SetByString(Me.Table.FaxMittenteNumeroFaxColumn, strValue)
   End Sub
   Public Function GetFaxMittenteNumeroFaxInString() As String
      Return Me.GetInString(Me.Table.FaxMittenteNumeroFaxColumn)
   End Function
   Public Sub SetFaxMittenteSocietaByString(ByVal strValue As String)
      SetByString(Me.Table.FaxMittenteSocietaColumn, strValue)
   End Sub
   Public Function GetFaxMittenteSocietaInString() As String
      Return Me.GetInString(Me.Table.FaxMittenteSocietaColumn)
   End Function
   Public Sub SetFaxMittenteIndirizzoByString(ByVal strValue As String)
      SetByString(Me.Table.FaxMittenteIndirizzoColumn, strValue)
   End Sub
   Public Function GetFaxMittenteIndirizzoInString() As String
      Return Me.GetInString(Me.Table.FaxMittenteIndirizzoColumn)
   End Function
   Public Sub SetFaxMittenteTitoloByString(ByVal strValue As String)
      SetByString(Me.Table.FaxMittenteTitoloColumn, strValue)
   End Sub
   Public Function GetFaxMittenteTitoloInString() As String
      Return Me.GetInString(Me.Table.FaxMittenteTitoloColumn)
   End Function
   Public Sub SetFaxMittenteRepartoByString(ByVal strValue As String)
      SetByString(Me.Table.FaxMittenteRepartoColumn, strValue)
   End Sub
   Public Function GetFaxMittenteRepartoInString() As String
      Return Me.GetInString(Me.Table.FaxMittenteRepartoColumn)
   End Function
   Public Sub SetFaxMittenteUfficioByString(ByVal strValue As String)
      SetByString(Me.Table.FaxMittenteUfficioColumn, strValue)
   End Sub
   Public Function GetFaxMittenteUfficioInString() As String
      Return Me.GetInString(Me.Table.FaxMittenteUfficioColumn)
   End Function
   Public Sub SetFaxMittenteTelefonoAbitazioneByString(ByVal strValue As String)
      SetByString(Me.Table.FaxMittenteTelefonoAbitazioneColumn, strValue)
   End Sub
   Public Function GetFaxMittenteTelefonoAbitazioneInString() As String
      Return Me.GetInString(Me.Table.FaxMittenteTelefonoAbitazioneColumn)
   End Function
   Public Sub SetFaxMittenteTelefonoUfficioByString(ByVal strValue As String)
      SetByString(Me.Table.FaxMittenteTelefonoUfficioColumn, strValue)
   End Sub
   Public Function GetFaxMittenteTelefonoUfficioInString() As String
      Return Me.GetInString(Me.Table.FaxMittenteTelefonoUfficioColumn)
   End Function
   Public Sub SetFaxMittenteEMailByString(ByVal strValue As String)
      SetByString(Me.Table.FaxMittenteEMailColumn, strValue)
   End Sub
   Public Function GetFaxMittenteEMailInString() As String
      Return Me.GetInString(Me.Table.FaxMittenteEMailColumn)
   End Function
   Public Sub SetFaxMessaggioNotaByString(ByVal strValue As String)
      SetByString(Me.Table.FaxMessaggioNotaColumn, strValue)
   End Sub
   Public Function GetFaxMessaggioNotaInString() As String
      Return Me.GetInString(Me.Table.FaxMessaggioNotaColumn)
   End Function
   Public Sub SetFaxMessaggioOggettoByString(ByVal strValue As String)
      SetByString(Me.Table.FaxMessaggioOggettoColumn, strValue)
   End Sub
   Public Function GetFaxMessaggioOggettoInString() As String
      Return Me.GetInString(Me.Table.FaxMessaggioOggettoColumn)
   End Function
   Public Sub SetFaxInvioPulsazioniByString(ByVal strValue As String)
      SetByString(Me.Table.FaxInvioPulsazioniColumn, strValue)
   End Sub
   Public Function GetFaxInvioPulsazioniInString() As String
      Return Me.GetInString(Me.Table.FaxInvioPulsazioniColumn)
   End Function
   Public Sub SetFaxInviatiCheckPulsazioniByString(ByVal strValue As String)
      SetByString(Me.Table.FaxInviatiCheckPulsazioniColumn, strValue)
   End Sub
   Public Function GetFaxInviatiCheckPulsazioniInString() As String
      Return Me.GetInString(Me.Table.FaxInviatiCheckPulsazioniColumn)
   End Function
   Public Sub SetFaxProcessiDaChiudereByString(ByVal strValue As String)
      SetByString(Me.Table.FaxProcessiDaChiudereColumn, strValue)
   End Sub
   Public Function GetFaxProcessiDaChiudereInString() As String
      Return Me.GetInString(Me.Table.FaxProcessiDaChiudereColumn)
   End Function
   Public Sub SetFaxInattivitaProcessKillPulsazioniByString(ByVal strValue As String)
      SetByString(Me.Table.FaxInattivitaProcessKillPulsazioniColumn, strValue)
   End Sub
   Public Function GetFaxInattivitaProcessKillPulsazioniInString() As String
      Return Me.GetInString(Me.Table.FaxInattivitaProcessKillPulsazioniColumn)
   End Function
   Public Sub SetFaxInvioUltimaEsecuzioneDataOraByString(ByVal strValue As String)
      SetByString(Me.Table.FaxInvioUltimaEsecuzioneDataOraColumn, strValue)
   End Sub
   Public Function GetFaxInvioUltimaEsecuzioneDataOraInString() As String
      Return Me.GetInString(Me.Table.FaxInvioUltimaEsecuzioneDataOraColumn)
   End Function
   ''' <summary>
   ''' The string passes untouched to SetByString, and the result of GetInString is returned as it
   ''' is, including whatever the base returns for a null field.
   ''' </summary>
   Public Sub SetStampaServerTipoByString(ByVal strValue As String)
      SetByString(Me.Table.StampaServerTipoColumn, strValue)
   End Sub
   Public Function GetStampaServerTipoInString() As String
      Return Me.GetInString(Me.Table.StampaServerTipoColumn)
   End Function
   Public Sub SetStampaServerNomeByString(ByVal strValue As String)
      SetByString(Me.Table.StampaServerNomeColumn, strValue)
   End Sub
   Public Function GetStampaServerNomeInString() As String
      Return Me.GetInString(Me.Table.StampaServerNomeColumn)
   End Function
   Public Sub SetStampaInvioPulsazioniByString(ByVal strValue As String)
      SetByString(Me.Table.StampaInvioPulsazioniColumn, strValue)
   End Sub
   Public Function GetStampaInvioPulsazioniInString() As String
      Return Me.GetInString(Me.Table.StampaInvioPulsazioniColumn)
   End Function
   Public Sub SetStampaInvioUltimaEsecuzioneDataOraByString(ByVal strValue As String)
      SetByString(Me.Table.StampaInvioUltimaEsecuzioneDataOraColumn, strValue)
   End Sub
   Public Function GetStampaInvioUltimaEsecuzioneDataOraInString() As String
      Return Me.GetInString(Me.Table.StampaInvioUltimaEsecuzioneDataOraColumn)
   End Function
   Public Sub SetAttivoByString(ByVal strValue As String)
      SetByString(Me.Table.AttivoColumn, strValue)
   End Sub
   Public Function GetAttivoInString() As String
      Return Me.GetInString(Me.Table.AttivoColumn)
   End Function
   ''' <summary>
   ''' Audit fields are written only when a caller calls these setters. No Read, Fill or Load method
   ''' in this class sets them.
   ''' </summary>
   Public Sub SetUtenteCreazioneByString(ByVal strValue As String)
      SetByString(Me.Table.UtenteCreazioneColumn, strValue)
   End Sub
   Public Function GetUtenteCreazioneInString() As String
      Return Me.GetInString(Me.Table.UtenteCreazioneColumn)
   End Function
   Public Sub SetDataCreazioneByString(ByVal strValue As String)
      SetByString(Me.Table.DataCreazioneColumn, strValue)
   End Sub
   Public Function GetDataCreazioneInString() As String
      Return Me.GetInString(Me.Table.DataCreazioneColumn)
   End Function
   Public Sub SetUtenteModificaByString(ByVal strValue As String)
      SetByString(Me.Table.UtenteModificaColumn, strValue)
   End Sub
   Public Function GetUtenteModificaInString() As String
      Return Me.GetInString(Me.Table.UtenteModificaColumn)
   End Function
   Public Sub SetDataModificaByString(ByVal strValue As String)
      SetByString(Me.Table.DataModificaColumn, strValue)
   End Sub
   Public Function GetDataModificaInString() As String
      Return Me.GetInString(Me.Table.DataModificaColumn)
   End Function
   ''' <summary>
   ''' The double underscore matches __AutoNodoColumn. Like the other pairs, this one only forwards
   ''' to the base methods.
   ''' </summary>
   Public Sub Set__AutoNodoByString(ByVal strValue As String)
      SetByString(Me.Table.__AutoNodoColumn, strValue)
   End Sub
   Public Function Get__AutoNodoInString() As String
      Return Me.GetInString(Me.Table.__AutoNodoColumn)
   End Function
#End Region

#Region "Read"
   ''' <summary>
   ''' Shadows hides every base NewRow for callers that use this type. A caller holding an FdTable
   ''' reference gets the base method and an untyped result.
   ''' </summary>
   Public Shadows Function NewRow(Optional ByVal fillData As Boolean = False, Optional ByVal onlyNOTNULLColumns As Boolean = True) As FdDataset.SpoolServerRow
      ' Both optional arguments are forwarded as given. For example, NewRow() becomes
      ' MyBase.NewRow(False, True), and the result is cast to SpoolServerRow. What the two flags
      ' do to the new row is decided by MyBase.NewRow.
      Return DirectCast(MyBase.NewRow(fillData, onlyNOTNULLColumns), FdDataset.SpoolServerRow)
   End Function

  ''' <summary>
  ''' Leggo nel DB la riga della tabella cercando per chiave primaria
  ''' </summary>
  ''' <returns>restituisce False se non ci sono records che soddisfano</returns>
  Public Overloads Function Exists(ByVal Server As String) As Boolean
    ' keys(0) declares an array whose upper bound is 0, which means it has one element, because
    ' the key has a single column. For example, Exists("A") calls MyBase.Exists with the array
    ' {"A"}.
    Dim keys(0) As Object
    keys(0) = Server
    ' The True or False result comes straight from the base Exists, which does the whole lookup.
    Return MyBase.Exists(keys)
  End Function

  ''' <summary>
  ''' Leggo nel DB la riga della tabella cercando per chiave primaria
  ''' </summary>
  ''' <returns>restituisce False se non ci sono records che soddisfano</returns>
  Public Overloads Function Exists(ByVal Server As Object) As Boolean
    ' Builds the same one-element array as the String overload. A key typed as Object, such as a
    ' value read from a DataRow, binds here without a cast, while an argument typed as String
    ' binds to the overload above.
    Dim keys(0) As Object
    keys(0) = Server
    Return MyBase.Exists(keys)
  End Function
#End Region

#Region "Read for Update"
  ''' <summary>
  ''' Unlike Exists, Read has only a String overload. It receives the same one-element key array as
  ''' Find below, and the two differ only in which base method they call, so the base class decides
  ''' what each does with the row.
  ''' </summary>
  Public Overloads Function Read(ByVal Server As String) As Boolean
    Dim keys(0) As Object
    keys(0) = Server
    ' Success or failure is reported only through the Boolean returned by MyBase.Read, which this
    ' method returns unchecked.
    Return MyBase.Read(keys)
  End Function
  ''' <summary>
  ''' Find forwards to MyBase.Find with the same key shape as Read and returns the base result
  ''' unchanged.
  ''' </summary>
  Public Overloads Function Find(ByVal Server As String) As Boolean
    Dim keys(0) As Object
    keys(0) = Server
    Return MyBase.Find(keys)
  End Function
#End Region

#Region "Fill / Load"
  ''' <summary>
  ''' Riempie la tabella in memoria con i campi trovati per chiave primaria
  ''' </summary>
  ''' <returns>Numero di righe aggiunte alla tabella in memoria</returns>
  Public Function FillByPrimaryKeys(ByVal Server As Object) As Integer
    ' The key is taken only as Object. A String argument widens to Object, so this method accepts
    ' the same values as the String methods above.
    Dim keys(0) As Object
    keys(0) = Server
    ' Assigning to the function name sets the return value, so the row count from MyBase.Fill is
    ' returned unchanged.
    FillByPrimaryKeys = MyBase.Fill(keys)
  End Function

  ''' <summary>
  ''' Riempie la tabella in memoria con i campi trovati per chiave primaria
  ''' </summary>
  ''' <returns>Numero di righe aggiunte alla tabella in memoria</returns>
  Public Function LoadByPrimaryKeys(ByVal Server As Object) As Integer
    ' Builds the same one-element key array as FillByPrimaryKeys but calls MyBase.Load. The base
    ' class decides how Load differs from Fill.
    Dim keys(0) As Object
    keys(0) = Server
    LoadByPrimaryKeys = MyBase.Load(keys)
  End Function


#End Region
End Class

''' <summary>
''' Holds only Shared functions that return string literals, so callers use it without an instance.
''' The literals are not linked to the FdDataset column names, so renaming a column in one place
''' leaves the other unchanged.
''' </summary>
Public Class FdSpoolServerSchema
   Public Shared Function GetTableName() As String
      ' Returns the table name as a fixed literal. Nothing here reads it from FdDataset, so it has
      ' to be kept in step with the table by hand.
      Return "SpoolServer"
   End Function
   ''' <summary>
   ''' rowguid is returned in lower case, the same spelling as the rowguidColumn property of
   ''' FdSpoolServer.
   ''' </summary>
   Public Shared Function GetrowguidColumnName() As String
      Return "rowguid"
   End Function
   ''' <summary>
   ''' Returns the name of the key column, matching by name the column whose value FdSpoolServer
   ''' puts into its one-element key arrays.
   ''' </summary>
   Public Shared Function GetServerColumnName() As String
      Return "Server"
   End Function
   ''' <summary>
   ''' Each column-name function returns the bare name, with no table prefix and no quoting, so
   ''' callers who use it in SQL text or DataRow lookups must add any of these themselves.
   ''' </summary>
   Public Shared Function GetSequenzaColumnName() As String
      Return "Sequenza"
   End Function
   Public Shared Function GetOperativitaTipoColumnName() As String
      Return "OperativitaTipo"
   End Function
   Public Shared Function GetPulsazioniIntervalloMillisecondiColumnName() As String
      Return "PulsazioniIntervalloMillisecondi"
   End Function
   Public Shared Function GetAdobeReaderPathColumnName() As String
      Return "AdobeReaderPath"
   End Function
   Public Shared Function GetPopUpPulsazioniColumnName() As String
      Return "PopUpPulsazioni"
   End Function
   Public Shared Function GetPopUpGestoreNomeColumnName() As String
      Return "PopUpGestoreNome"
   End Function
   Public Shared Function GetPopUpMovimentoMillisecondiColumnName() As String
      Return "PopUpMovimentoMillisecondi"
   End Function
   Public Shared Function GetPopUpPausaMillisecondiColumnName() As String
      Return "PopUpPausaMillisecondi"
   End Function
   ''' <summary>
   ''' The names for the Mail, Fax and Stampa groups follow the same one-literal-per-function
   ''' pattern as the rest, with no shared list behind them.
   ''' </summary>
   Public Shared Function GetMailInvioPulsazioniColumnName() As String
      Return "MailInvioPulsazioni"
   End Function
   Public Shared Function GetMailInviatiCheckPulsazioniColumnName() As String
      Return "MailInviatiCheckPulsazioni"
   End Function
   Public Shared Function GetMailRisposteCheckPulsazioniColumnName() As String
      Return "MailRisposteCheckPulsazioni"
   End Function
   Public Shared Function GetMailServerTipoColumnName() As String
      Return "MailServerTipo"
   End Function
   Public Shared Function GetMailServerNomePop3ColumnName() As String
      Return "MailServerNomePop3"
   End Function
   Public Shared Function GetMailServerPortaPop3ColumnName() As String
      Return "MailServerPortaPop3"
   End Function
   Public Shared Function GetMailServerNomeSmtpColumnName() As String
      Return "MailServerNomeSmtp"
   End Function
   Public Shared Function GetMailServerPortaSmtpColumnName() As String
      Return "MailServerPortaSmtp"
   End Function
   Public Shared Function GetMailAutenticazioneTipoColumnName() As String
      Return "MailAutenticazioneTipo"
   End Function
   Public Shared Function GetMailServerIndirizzoColumnName() As String
      Return "MailServerIndirizzo"
   End Function
   Public Shared Function GetMailServerDatabaseColumnName() As String
      Return "MailServerDatabase"
   End Function
   Public Shared Function GetMailBoxColumnName() As String
      Return "MailBox"
   End Function
   Public Shared Function GetMailUtenteColumnName() As String
      Return "MailUtente"
   End Function
   Public Shared Function GetMailPasswordColumnName() As String
      Return "MailPassword"
   End Function
   Public Shared Function GetMailMittenteColumnName() As String
      Return "MailMittente"
   End Function
   Public Shared Function GetMailOggettoColumnName() As String
      Return "MailOggetto"
   End Function
   Public Shared Function GetMailTestoColumnName() As String
      Return "MailTesto"
   End Function
   Public Shared Function GetMailInvioUltimaEsecuzioneDataOraColumnName() As String
      Return "MailInvioUltimaEsecuzioneDataOra"
   End Function
   Public Shared Function GetMailRispostaUltimaEsecuzioneDataOraColumnName() As String
      Return "MailRispostaUltimaEsecuzioneDataOra"
   End Function
   Public Shared Function GetFaxServerTipoColumnName() As String
      Return "FaxServerTipo"
   End Function
   Public Shared Function GetFaxServerNomeColumnName() As String
      Return "FaxServerNome"
   End Function
   Public Shared Function GetFaxCopertinaColumnName() As String
      Return "FaxCopertina"
   End Function
   Public Shared Function GetFaxMittenteNomeColumnName() As String
      Return "FaxMittenteNome"
   End Function
   Public Shared Function GetFaxMittenteNumeroFaxColumnName() As String
      Return "FaxMittenteNumeroFax"
   End Function
   Public Shared Function GetFaxMittenteSocietaColumnName() As String
      Return "FaxMittenteSocieta"
   End Function
   Public Shared Function GetFaxMittenteIndirizzoColumnName() As String
      Return "FaxMittenteIndirizzo"
   End Function
   Public Shared Function GetFaxMittenteTitoloColumnName() As String
      Return "FaxMittenteTitolo"
   End Function
   Public Shared Function GetFaxMittenteRepartoColumnName() As String
      Return "FaxMittenteReparto"
   End Function
   Public Shared Function GetFaxMittenteUfficioColumnName() As String
      Return "FaxMittenteUfficio"
   End Function
   Public Shared Function GetFaxMittenteTelefonoAbitazioneColumnName() As String
      Return "FaxMittenteTelefonoAbitazione"
   End Function
   Public Shared Function GetFaxMittenteTelefonoUfficioColumnName() As String
      Return "FaxMittenteTelefonoUfficio"
   End Function
   Public Shared Function GetFaxMittenteEMailColumnName() As String
      Return "FaxMittenteEMail"
   End Function
   Public Shared Function GetFaxMessaggioNotaColumnName() As String
      Return "FaxMessaggioNota"
   End Function
   Public Shared Function GetFaxMessaggioOggettoColumnName() As String
      Return "FaxMessaggioOggetto"
   End Function
   Public Shared Function GetFaxInvioPulsazioniColumnName() As String
      Return "FaxInvioPulsazioni"
   End Function
   Public Shared Function GetFaxInviatiCheckPulsazioniColumnName() As String
      Return "FaxInviatiCheckPulsazioni"
   End Function
   Public Shared Function GetFaxProcessiDaChiudereColumnName() As String
      Return "FaxProcessiDaChiudere"
   End Function
   Public Shared Function GetFaxInattivitaProcessKillPulsazioniColumnName() As String
      Return "FaxInattivitaProcessKillPulsazioni"
   End Function
   Public Shared Function GetFaxInvioUltimaEsecuzioneDataOraColumnName() As String
      Return "FaxInvioUltimaEsecuzioneDataOra"
   End Function
   Public Shared Function GetStampaServerTipoColumnName() As String
      Return "StampaServerTipo"
   End Function
   Public Shared Function GetStampaServerNomeColumnName() As String
      Return "StampaServerNome"
   End Function
   Public Shared Function GetStampaInvioPulsazioniColumnName() As String
      Return "StampaInvioPulsazioni"
   End Function
   Public Shared Function GetStampaInvioUltimaEsecuzioneDataOraColumnName() As String
      Return "StampaInvioUltimaEsecuzioneDataOra"
   End Function
   Public Shared Function GetAttivoColumnName() As String
      Return "Attivo"
   End Function
   ''' <summary>
   ''' There is no collection or loop over the names, so code that needs every column name must call
   ''' each function.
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
   Public Shared Function Get__AutoNodoColumnName() As String
      ' The literal keeps the double leading underscore, the same as the FdSpoolServer property
      ' and methods for this column.
      Return "__AutoNodo"
   End Function
End Class
