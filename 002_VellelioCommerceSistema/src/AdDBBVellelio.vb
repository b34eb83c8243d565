' Holds the application's shared globals: a lazily built commerce database object and application
' database, enums whose Description attributes carry the Italian display text, default constants,
' and two getters that read option flags from the parameter store. The DB property builds its
' object from ApplicationDatabase's connection string, so the application database must be
' resolvable before DB is first read. Once created, both lazy values stay cached in shared fields
' and are reused by every later caller. GlobalsDB initializes any object exposing
' InitializeWithConnectionString through late binding. SetupArchivi groups the string constants
' that TipoRecord fields take.
Imports System.ComponentModel
Imports Vellelio.Utilities.Expressions
Imports Vellelio.Data
Imports Vellelio.Configuration
Imports Vellelio.Etichette
Imports System.Drawing

''' <summary>
''' Only shared members are declared, so callers use the class directly without creating instances.
''' </summary>
Public Class Globals
    ''' <summary>
    ''' Cached commerce database object, filled on the first read of DB and returned unchanged
    ''' afterwards.
    ''' </summary>
    Private Shared _DB As VellelioCommerce.DB.AdDBVellelioCommerce

    ''' <summary>
    ''' Returns the single cached commerce database object, creating it on first access.
    ''' </summary>
    Public Shared ReadOnly Property DB() As VellelioCommerce.DB.AdDBVellelioCommerce
        Get
            ' The new object is assigned to _DB only after InitializeWithConnectionString returns,
            ' so an exception there leaves _DB as Nothing and the next read retries.
            If _DB Is Nothing Then
                Dim newDB As New VellelioCommerce.DB.AdDBVellelioCommerce
                ' Requires ApplicationDatabase to return a database here, since its
                ' ConnectionString is read directly.
                newDB.InitializeWithConnectionString(Globals.ApplicationDatabase.ConnectionString)
                _DB = newDB
            End If
            Return _DB
        End Get
    End Property

    ''' <summary>
    ''' Cached application database; it stays Nothing while no database name can be resolved.
    ''' </summary>
    Private Shared _applicationDatabase As FdDatabase

    ''' <summary>
    ''' Resolves the application database on demand from Env.ApplicationDatabaseUse and caches it
    ''' once a name is found.
    ''' </summary>
    Public Shared ReadOnly Property ApplicationDatabase As FdDatabase
        Get
            If _applicationDatabase Is Nothing Then
                ' Passes False as the second argument, while GlobalsDB.DataBaseCommerceOnFly
                ' passes True for the same lookup.
                Dim dbName As String = DatabaseClass.GetDBName(Env.ApplicationDatabaseUse, False)
                ' With an empty name nothing is cached and Nothing is returned, so every later
                ' read repeats the lookup until a name is available.
                If dbName <> String.Empty Then
                    _applicationDatabase = New FdDatabase(DatabaseClass.GetConnectionString(dbName))
                End If
            End If
            Return _applicationDatabase
        End Get
    End Property

    ''' <summary>
    ''' Each member has an explicit value, so reordering or inserting members does not change the
    ''' integer stored for existing ones; the Description text is the label shown for each value.
    ''' </summary>
    Public Enum TipoScadenza
        <Description("Inizio Pag.+G/M")> InizioPagamentoGM = 0
        <Description("Inizio Pag.+G/M FM")> InizioPagamentoGMFM = 1
        <Description("Inizio Pag.+G/M Gio.Fisso Condiz.")> InizioPagamentoGMGFCondizionato = 2
        <Description("Inizio Pag.+G/M Gio.Fisso Incond.")> InizioPagamentoGMGFIncondizionato = 3
        <Description("Fine mese + X giorni")> InizioPagamentoFMPiuXGiorni = 4
    End Enum

    ''' <summary>
    ''' Explicit values keep M, F and D fixed at 0, 1 and 2 regardless of declaration order.
    ''' </summary>
    Public Enum Sesso
        <Description("M")> M = 0
        <Description("F")> F = 1
        <Description("D")> D = 2
    End Enum

    ''' <summary>
    ''' Shared, writable flags that default to True; any code can change them for the rest of the
    ''' process.
    ''' </summary>
    Public Shared AdAlertOnCancelModifiedRecord As Boolean = True
    Public Shared AdAlertOnCancelNewRecord As Boolean = True

    ''' <summary>
    ''' Values 0 to 2 are fixed explicitly; the Description gives the visible label for each choice.
    ''' </summary>
    Public Enum SuggestedDate
        <Description("Nessuna data")> NoData = 0
        <Description("Data attuale")> WorkDate = 1
        <Description("Data ultimo documento")> LastDocument = 2
    End Enum

    ''' <summary>
    ''' The underlying type is declared as Integer; NonAssegnato = 0 is also the default value of an
    ''' uninitialized variable of this enum.
    ''' </summary>
    Public Enum TipoLiquidazione As Integer
        <Description("Non assegnato")> NonAssegnato = 0
        <Description("Mensile")> Mensile = 1
        <Description("Trimestrale")> Trimestrale = 2
        <Description("Semestrale")> Semestrale = 3
    End Enum

    ''' <summary>
    ''' Without explicit values the members take 0 and 1 by position, so inserting a member before
    ''' Mesi would change the integer for Mesi.
    ''' </summary>
    Public Enum PeriodoPagamento
        Giorni
        Mesi
    End Enum

    ''' <summary>
    ''' Implicit values follow declaration order: Dare 0, Avere 1, Entrambi 2.
    ''' </summary>
    Public Enum TipoMovimentoContabile
        Dare
        Avere
        Entrambi
    End Enum

    ''' <summary>
    ''' Values 0 to 6 are explicit; the three GiaPagataBanca members map in order to banks 1, 2 and
    ''' 3, values 4, 5 and 6.
    ''' </summary>
    Public Enum MovimentiChiusuraPartita
        <Description("Non generare nessun movimento")> NessunMovimento = 0
        <Description("Non Usato")> NonUsato = 1
        <Description("Genera movimenti a chiusura della fattura")> EnneMovimenti = 2
        <Description("Genera movimenti a chiusura distinta effetti")> SaldodaDistintaEffetti = 3
        <Description("Fattura già pagata su banca 1")> GiaPagataBanca1 = 4
        <Description("Fattura già pagata su banca 2")> GiaPagataBanca2 = 5
        <Description("Fattura già pagata su banca 3")> GiaPagataBanca3 = 6
    End Enum

#Region "Parametri"
    ''' <summary>
    ''' Empty table named "Parametri", created once and handed to every GetOptionalObject call in
    ''' this class.
    ''' </summary>
    Private Shared _tableParameter As DataTable

    ''' <summary>
    ''' Creates the table on first access and returns the same instance on every later call.
    ''' </summary>
    Private Shared ReadOnly Property TablePatameter() As DataTable
        Get
            If _tableParameter Is Nothing Then
                _tableParameter = New DataTable
                _tableParameter.TableName = "Parametri"
            End If
            Return _tableParameter
        End Get
    End Property
#End Region

    ''' <summary>
    ''' Operazione, Pagamento, Iva and Deposito defaults all share the value -1.
    ''' </summary>
    Public Const OperazioneNullValue As Integer = -1
    Public Const PagamentoNullValue As Integer = -1
    Public Const IvaNullValue As Integer = -1
    ''' <summary>
    ''' Same text as SetupArchivi.ClientiTipoRecord.Sede and FornitoriTipoRecord.Sede.
    ''' </summary>
    Public Const CliForTipoRecordDefaultValue As String = "Sede"
    Public Const DepositoDefaultValue As Integer = -1
    Public Const PostazioneDefaultValue As String = "Sistema"
    Public Const ProfessionistiProgressivoMovimentoContabileIrpefFattureAcquisto As Integer = 123450


    ''' <summary>
    ''' Holds the value from the most recent get or set call; it does not serve as a cache for the
    ''' getter.
    ''' </summary>
    Private Shared _nascondiListiniInComponeneteSearchArticolo As Boolean = False
    ''' <summary>
    ''' Reads the "Nascondi pulsante listini in componente search articolo" option from the Articoli
    ''' category for the current Env.Deposito and Env.Postazione, with False as the default, on each
    ''' call.
    ''' </summary>
    Public Shared Function get_NascondiListiniInComponeneteSearchArticolo(ByVal database As Data.FdDatabase) As Boolean
        _nascondiListiniInComponeneteSearchArticolo = False
        ' The lookup result is converted with CBool at once, so tmpValue holds a boxed Boolean.
        Dim tmpValue As Object = CBool(Vellelio.Utilities.Parameters.GetOptionalObject(database, TablePatameter, Parameters.Articoli.GetCategoryName(), _
                         "Nascondi pulsante listini in componente search articolo", Env.Deposito, Env.Postazione, _
                          Vellelio.Utilities.Parameters.ParameterTypes.Boolean, False))
        If Not tmpValue Is Nothing Then _nascondiListiniInComponeneteSearchArticolo = CBool(tmpValue)
        Return _nascondiListiniInComponeneteSearchArticolo
    End Function

    ''' <summary>
    ''' Only updates the shared field; nothing is written to the parameter store, and the next get
    ''' call overwrites the field with the stored value.
    ''' </summary>
    Public Shared Sub set_NascondiListiniInComponeneteSearchArticolo(ByVal database As Data.FdDatabase, ByVal Value As Boolean)
        _nascondiListiniInComponeneteSearchArticolo = Value
    End Sub

    Private Shared _nascondiInformazioniInComponeneteSearchArticolo As Boolean = False
    ''' <summary>
    ''' Same lookup as the listini getter, but for the "Nascondi pulsante informazioni in componente
    ''' search articolo" option, again scoped by Env.Deposito and Env.Postazione with default False.
    ''' </summary>
    Public Shared Function get_NascondiInformazioniInComponeneteSearchArticolo(ByVal database As Data.FdDatabase) As Boolean
        _nascondiInformazioniInComponeneteSearchArticolo = False
        Dim tmpValue As Object = CBool(Vellelio.Utilities.Parameters.GetOptionalObject(database, TablePatameter, Parameters.Articoli.GetCategoryName(), _
                         "Nascondi pulsante informazioni in componente search articolo", Env.Deposito, Env.Postazione, _
                          Vellelio.Utilities.Parameters.ParameterTypes.Boolean, False))
        If Not tmpValue Is Nothing Then _nascondiInformazioniInComponeneteSearchArticolo = CBool(tmpValue)
        Return _nascondiInformazioniInComponeneteSearchArticolo
    End Function

    ''' <summary>
    ''' Like the listini setter, this changes only the shared field, which the next get call
    ''' replaces.
    ''' </summary>
    Public Shared Sub set_NascondiInformazioniInComponeneteSearchArticolo(ByVal database As Data.FdDatabase, ByVal Value As Boolean)
        _nascondiInformazioniInComponeneteSearchArticolo = Value
    End Sub
End Class

''' <summary>
''' Commerce Database Global class
''' </summary>
''' <remarks>DEPRECATA</remarks>
Public Class GlobalsDB

    ''' <summary>
    ''' Because db is typed Object, InitializeWithConnectionString is resolved at run time; an
    ''' object without that method fails only when the call runs.
    ''' </summary>
    Public Shared Sub DataBaseCommerceOnFly(ByVal db As Object)
        ' ricavo la connessione prevista
        Dim dbName As String = DatabaseClass.GetDBName( _
                        Env.ApplicationDatabaseUse, True)
        ' No check for an empty name happens here, unlike Globals.ApplicationDatabase, so the
        ' resolved name goes straight into the connection string lookup.
        Dim dBConnectionString As String = DatabaseClass.GetConnectionString(dbName)
        db.InitializeWithConnectionString(dBConnectionString)
    End Sub

End Class

''' <summary>
''' Contiene la definizione delle costanti da assegnare agli enumerativi all'interno dei campi TipoRecord (applicativi)
''' </summary>
Public Class SetupArchivi
    ''' <summary>
    ''' The status values are plain strings, so the exact text, including the lack of spaces in
    ''' ParzialmenteEvaso, DaConvertire and NonConvertibile, is what gets assigned.
    ''' </summary>
    Public Class DocAllTipoStatus
        Public Const Annullato As String = "Annullato"
        Public Const Attivo As String = "Attivo"
        Public Const Errato As String = "Errato"
        Public Const Evaso As String = "Evaso"
        Public Const ParzialmenteEvaso As String = "ParzialmenteEvaso"
        Public Const Sospeso As String = "Sospeso"
        Public Const Convertito As String = "Convertito"
        Public Const DaConvertire As String = "DaConvertire"
        Public Const NonConvertibile As String = "NonConvertibile"
        Public Const Definitivo As String = "Definitivo"
        Public Const Trasferito As String = "Trasferito"
    End Class

    ''' <summary>
    ''' Client and supplier record types use identical texts, so a value alone does not tell which
    ''' archive it came from.
    ''' </summary>
    Public Class ClientiTipoRecord
        Public Const Sede As String = "Sede"
        Public Const Spedizione As String = "Spedizione"
    End Class

    Public Class FornitoriTipoRecord
        Public Const Sede As String = "Sede"
        Public Const Spedizione As String = "Spedizione"
    End Class

    ''' <summary>
    ''' Supplier print behaviours repeat these four texts exactly.
    ''' </summary>
    Public Class ClientiDettaglioTipoRecordComportamentoStampa
        Public Const Testata As String = "Testata"
        Public Const Piede As String = "Piede"
        Public Const TestataAComando As String = "Testata a comando"
        Public Const PiedeAComando As String = "Piede a comando"
    End Class

    ''' <summary>
    ''' The supplier and article video behaviour classes use the same four texts; the article class
    ''' spells one name AutomaticoNonmodificabile, but its value matches this class's
    ''' AutomaticoNonModificabile.
    ''' </summary>
    Public Class ClientiDettaglioTipoRecordComportamentoVideo
        Public Const AutomaticoModificabile As String = "Automatico modificabile"
        Public Const AutomaticoNonModificabile As String = "Automatico non modificabile"
        Public Const ManualeModificabile As String = "Manuale modificabile"
        Public Const ManualeNonModificabile As String = "Manuale non modificabile"
    End Class

    Public Class FornitoriDettaglioTipoRecordComportamentoStampa
        Public Const Testata As String = "Testata"
        Public Const Piede As String = "Piede"
        Public Const TestataAComando As String = "Testata a comando"
        Public Const PiedeAComando As String = "Piede a comando"
    End Class

    Public Class FornitoriDettaglioTipoRecordComportamentoVideo
        Public Const AutomaticoModificabile As String = "Automatico modificabile"
        Public Const AutomaticoNonModificabile As String = "Automatico non modificabile"
        Public Const ManualeModificabile As String = "Manuale modificabile"
        Public Const ManualeNonModificabile As String = "Manuale non modificabile"
    End Class

    Public Class FornitoriProfessionistiTributiTipo
        Public Const Enasarco As String = "Enasarco"
        Public Const Inail As String = "Inail"
        Public Const Inps As String = "Inps"
        Public Const Irpef As String = "Irpef"
    End Class

    ''' <summary>
    ''' Each text pairs a position, before or after, with a description placement.
    ''' </summary>
    Public Class ArticoliDettaglioTipoRecordComportamentoStampa
        Public Const Dopo_DescrizioneDopo As String = "Dopo descrizione dopo"
        Public Const Dopo_DescrizionePrima As String = "Dopo descrizione prima"
        Public Const Prima_DescrizioneDopo As String = "Prima descrizione dopo"
        Public Const Prima_DescrizionePrima As String = "Prima descrizione prima"
    End Class

    Public Class ArticoliDettaglioTipoRecordComportamentoVideo
        Public Const AutomaticoModificabile As String = "Automatico modificabile"
        Public Const AutomaticoNonmodificabile As String = "Automatico non modificabile"
        Public Const ManualeModificabile As String = "Manuale modificabile"
        Public Const ManualeNonModificabile As String = "Manuale non modificabile"
    End Class

    ''' <summary>
    ''' Bool stores "Si/no" and Data, DataOra and Ora store distinct texts, so detail types are told
    ''' apart by these exact strings.
    ''' </summary>
    Public Class TipoDettaglioTipoRecord
        Public Const Annotazione As String = "Annotazione"
        Public Const AnnotazioneDocumento As String = "Annotazione documento"
        Public Const Tel As String = "Numero telefono"
        Public Const Fax As String = "Numero fax"
        Public Const IndirizzoEmail As String = "Indirizzo email"
        Public Const IndirizzoWeb As String = "Indirizzo web"
        Public Const File As String = "File"
        Public Const Immagine As String = "Immagine"
        Public Const Intero As String = "Intero"
        Public Const Decimale As String = "Decimale"
        Public Const Percentuale As String = "Percentuale"
        Public Const Bool As String = "Si/no"
        Public Const Data As String = "Data"
        Public Const DataOra As String = "Data/ora"
        Public Const Ora As String = "Ora"
    End Class

    ''' <summary>
    ''' PrimaNotaBanche holds the same text as BancheContiCorrentiUtilizzi.PrimaNotaBanche.
    ''' </summary>
    Public Class SerieUtilizzi
        Public Const ModelliAcquisto As String = "Modelli acquisto"
        Public Const ModelliVendita As String = "Modelli vendita"
        Public Const OrdiniAcquisto As String = "Ordini acquisto"
        Public Const OrdiniVendita As String = "Ordini vendita"
        Public Const BolleAcquisto As String = "Bolle acquisto"
        Public Const BolleVendita As String = "Bolle vendita"
        Public Const FattureAcquisto As String = "Fatture acquisto"
        Public Const FattureVendita As String = "Fatture vendita"
        Public Const PartiteAcquistoAcconto As String = "Partite acquisto acconto"
        Public Const PartiteAcquistoFattura As String = "Partite acquisto fattura"
        Public Const PartiteAcquistoNotaCredito As String = "Partite acquisto nota credito"
        Public Const PartiteVenditaAcconto As String = "Partite vendita acconto"
        Public Const PartiteVenditaInsoluto As String = "Partite vendita insoluto"
        Public Const PartiteVenditaFattura As String = "Partite vendita fattura"
        Public Const PartiteVenditaNotaCredito As String = "Partite vendita nota credito"
        Public Const PartiteVenditaRiemissione As String = "Partite vendita riemissione"
        Public Const PrimaNotaContabilitaAnalitica As String = "Prima nota analitica"
        Public Const PrimaNotaBanche As String = "Prima nota banche"
        Public Const PrimaNotaContabile As String = "Prima nota contabilita"
        Public Const PrimaNotaMagazzino As String = "Prima nota magazzino"
        Public Const Cassa As String = "Cassa"
        Public Const CassaInCorso As String = "Cassa in corso"
        Public Const Cespiti As String = "Cespiti"
        Public Const DistinteBonificiFornitori As String = "Distinte bonifici a fornitori"
        Public Const DistinteBonificiAdHoc As String = "Distinte bonifici Ad Hoc"
        Public Const DistinteBonificiClienti As String = "Distinte bonifici a clienti"
        Public Const DistinteRicevuteBancarie As String = "Distinte ricevute bancarie"
        Public Const SchedeDiProduzione As String = "Schede di produzione"
        Public Const SSCC As String = "SSCC"
    End Class


    ''' <summary>
    ''' The three list uses are distinct single words.
    ''' </summary>
    Public Class ListiniUtilizzi
        Public Const Acquisto As String = "Acquisto"
        Public Const Banco As String = "Banco"
        Public Const Vendita As String = "Vendita"
    End Class

    ''' <summary>
    ''' Ordinario, Bonifici and the two RicevuteBancarie variants are separate texts;
    ''' RicevuteBancarieFornitori is not matched by RicevuteBancarie.
    ''' </summary>
    Public Class BancheContiCorrentiUtilizzi
        Public Const Bonifici As String = "Bonifici"
        Public Const Ordinario As String = "Ordinario"
        Public Const RicevuteBancarie As String = "Ricevute bancarie"
        Public Const RicevuteBancarieFornitori As String = "Ricevute bancarie fornitori"
        Public Const SalvoBuonFine As String = "Salvo buon fine"
        Public Const PrimaNotaBanche As String = "Prima nota banche"
        Public Const StampaSuFattureVendita As String = "Stampa su fatture vendita"
    End Class


    ''' <summary>
    ''' Bolla stores "Bolle Vendita" with a capital V, while SerieUtilizzi.BolleVendita stores
    ''' "Bolle vendita", so case-sensitive comparisons treat them as different texts.
    ''' </summary>
    Public Class PagamentiCassa
        Public Const Bolla As String = "Bolle Vendita"
        Public Const FattureAccompagnatoria As String = "Fattura accompagnatoria"
        Public Const Scontrino As String = "Scontrino"
    End Class

    ''' <summary>
    ''' RID is stored in upper case, while the other payment types use sentence case.
    ''' </summary>
    Public Class PagamentiTipo
        Public Const Bonifico As String = "Bonifico"
        Public Const Cambiale As String = "Cambiale"
        Public Const RicevutaBancaria As String = "Ricevuta bancaria"
        Public Const RimessaDiretta As String = "Rimessa diretta"
        Public Const RID As String = "RID"
    End Class


    ''' <summary>
    ''' Client and article sets both use the single text "Listino".
    ''' </summary>
    Public Class ClientiInsiemiUtilizzi
        Public Const Listino As String = "Listino"
    End Class

    Public Class ArticoliInsiemiUtilizzi
        Public Const Listino As String = "Listino"
    End Class
End Class
