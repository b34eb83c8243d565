' Declares the purchase-invoice category of application settings as a class nested in the partial
' Parameters class. It holds the display names of the settings as string constants, plus two
' lookups keyed by those names. GetParameterType gives the value type of each setting.
' GetParameterAdmittedValues describes where the admitted values come from, for the few settings
' that have a picker. GetCategoryName supplies the category label for the whole group. The lookups
' compare the literal text of the constants, so a new setting needs a constant, a case in
' GetParameterType and, if it uses a picker, a case in GetParameterAdmittedValues.
Imports Vellelio.Configuration
Imports Vellelio.Utilities
Imports VellelioCommerce.DB
Imports SelveLia.DB

Partial Public Class Parameters
    Inherits Vellelio.Utilities.Parameters

    ''' <summary>
    ''' Has only constants and Shared functions, so callers use it without creating an instance.
    ''' Inside its members, Parameters.FattureAcquisto refers to this nested class.
    ''' </summary>
    Public Class FattureAcquisto


        ''' <summary>
        ''' The string values, not the constant names, are what both Select Case lookups match
        ''' against. Changing a literal changes the key a setting is looked up by. Two constants
        ''' with the same text would both match, and Select Case would take whichever case comes
        ''' first.
        ''' </summary>
        Public Const OperazioneParameterName As String = "Codice Operazione"
        Public Const UniMisRigaModificabileParameterName As String = "U.M. Riga modificabile"
        Public Const DescrizioneRigaModificabileParameterName As String = "Descrizione articolo riga modificabile"
        Public Const UsaPannelliArticoliParameterName As String = "Usa videate articoli"
        Public Const PannelliArticoliUtilizzoParameterName As String = "Utilizzo videate articoli"
        Public Const PannelliArticoliVideataInizialeParameterName As String = "Videata iniziale in videate articoli"
        Public Const AcquistoPerConfezioneParameterName As String = "Acquisto per confezione"
        Public Const AcquistoPerConfezioneFocusLottoParameterName As String = "Acquisto per confezione - Focus su Lotto"
        Public Const GruppoArticoliPezziPerConfezioneParameterName As String = "Radice gruppo articoli 'Pezzi per confezione'"
        ''' <summary>
        ''' The next eight constants form four Mastro/Conto pairs: invoices and credit notes, each
        ''' for the "da ricevere" and "risconti attivi" sets. GetParameterType maps all eight to
        ''' Integer.
        ''' </summary>
        Public Const MastroFattureDaRicevereParameterName As String = "Mastro fatture da ricevere"
        Public Const ContoFattureDaRicevereParameterName As String = "Conto fatture da ricevere"
        Public Const MastroNoteCreditoDaRicevereParameterName As String = "Mastro note credito da ricevere"
        Public Const ContoNoteCreditoDaRicevereParameterName As String = "Conto note credito da ricevere"
        Public Const MastroFattureRiscontiAttiviParameterName As String = "Mastro fatture risconti attivi"
        Public Const ContoFattureRiscontiAttiviParameterName As String = "Conto fatture risconti attivi"
        Public Const MastroNoteCreditoRiscontiAttiviParameterName As String = "Mastro note credito risconti attivi"
        Public Const ContoNoteCreditoRiscontiAttiviParameterName As String = "Conto note credito risconti attivi"
        Public Const StampanteParameterName As String = "Stampante"
        Public Const NumeroCopieParameterName As String = "Numero copie in stampa"
        Public Const InfoNumeroAssegnatoParameterName As String = "Visualizza numero assegnato dopo creazione"
        Public Const SerieDefaultParameterName As String = "Serie di Default"
        Public Const GiorniSuggerimentoPrezzoStoricoParameterName As String = "Giorni per suggerimento prezzo storico"
        Public Const ShowBarCodeParameterName As String = "Visualizza codice a barre"
        Public Const ShowRighelloTGCParameterName As String = "Visualizza righello TGC"
        Public Const FocusOnBarCodeParameterName As String = "Attiva cursore su codice a barre"
        Public Const FocusOnArticoloParameterName As String = "Attiva cursore su articolo"
        Public Const FocusSuDescrizioneSeDescrizioneArticoloTerminaConSpazioParameterName As String = "Focus su descrizione se articolo termina con spazio"
        Public Const ImportazioneRigheContestoSuggeritoParameterName As String = "Importazione righe contesto suggerito"
        Public Const NonBloccareSeCodOpeIncoerenteConSegnoParameterName As String = "Non bloccare se codice operazione incoerente con segno"
        Public Const NonAvvisareSeCodOpeIncoerenteConSegnoParameterName As String = "Non avvisare se codice operazione incoerente con segno"
        ''' <summary>
        ''' The five mail-identifier settings are all typed String in GetParameterType. This class
        ''' only declares them and does not check or split their contents.
        ''' </summary>
        Public Const InvioMailIdentificativoIndirizzoMailParameterName As String = "Invio mail - Identificativo indirizzo mail"
        Public Const InvioMailIdentificativoIndirizzoMailPECSoloPerInvioDaPecParameterName As String = "Invio mail - Identificativo ind. PEC (solo per invio da PEC)"
        Public Const InvioMailIdentificativoIndirizzoMailSenzaNotificaParameterName As String = "Invio mail - Identificativo indirizzo mail Senza Notifica"
        Public Const InvioMailIdentificativoIndirizzoMailDaConsiderareSPAMParameterName As String = "Invio mail-Identificativo indirizzo mail da considerare SPAM"
        Public Const InvioMailIdentificativoIndirizzoMailSPAMDaInoltrareParameterName As String = "Invio mail-Identificativo indirizzo SPAM da inoltrare"
        Public Const FocusSuStampaInChiusuraParameterName As String = "Focus su stampa in chiusura documento"
        Public Const MantieniRigheDettaglioParameterName As String = "Mantieni righe dettaglio su 'Indietro'"
        Public Const EntraInCaricamentoSeDocumentoSenzaRigheParameterName As String = "Entra in caricamento se documento senza righe"
        Public Const RaggruppaContropartiteParameterName As String = "Raggruppa contropartite"
        ''' <summary>
        ''' These two constants have no As clause and no ParameterName suffix, but they are used as
        ''' keys in GetParameterType like the others.
        ''' </summary>
        Public Const FattureDaMailDestinatarioInoltroEmailNonAutorizzate = "Fatture da mail - Destinatario inoltro email non autorizzate"
        Public Const FattureDaMailUtentePopupRicezioneEmailAutorizzate = "Fatture da mail - Utente popup ricezione email autorizzate"
        Public Const ArchiviazioneArchiviaSuCartellaEsploraRisorseParameterName As String = "Archiviazione - Archivia su cartella (Esplora risorse)"
        Public Const ArchiviazioneArchiviaSuSharePointParameterName As String = "Archiviazione - Archivia su Sharepoint"
        Public Const ArchiviazioneDirectoryScansioneParameterName As String = "Archiviazione - Directory scansione"
        Public Const ArchiviazioneDirectoryArchiviazioneParameterName As String = "Archiviazione - Directory archiviazione"
        Public Const ArchiviazioneStampanteEtichetteParameterName As String = "Archiviazione - Stampante etichette"
        ''' <summary>
        ''' The value is stored as a plain String. This class does not interpret the placeholder
        ''' sequence in the name, so any building of the file name happens in the code that reads
        ''' the setting.
        ''' </summary>
        Public Const ArchiviazioneCostruzioneNomeFileParameterName As String = "Archiviazione - Costruzione nome file #C#R#S#N#D#A"
        Public Const ArchiviazioneFatturaDaMailAbilitataParameterName As String = "Archiviazione - Fattura da Mail abilitata"
        Public Const ArchiviazioneFatturaInBackgroundEtichettaBarcodeParameterName As String = "Archiviazione - Fattura in background (Etichetta barcode)"
        ''' <summary>
        ''' The pro-rata group mixes types: the percentage maps to Decimal so it can hold fractional
        ''' values, while its ledger Mastro and Conto map to Integer like the other account pairs.
        ''' </summary>
        Public Const ProrataPercentualeParameterName As String = "Percentuale pro-rata"
        Public Const ProrataMastroParameterName As String = "Pro-rata mastro di contabilità"
        Public Const ProrataContoParameterName As String = "Pro-rata conto di contabilità"
        Public Const AttivaBloccoTastieraSuCodArtParameterName As String = "Attiva blocco tastiera su codice articolo"
        Public Const EsportatoreAbitualeParameterName As String = "Esportatore abituale"
        Public Const EsportatoreAbitualeCodiciIVAParameterName As String = "Esportatore abituale codici IVA"
        Public Const EsportatoreAbitualeSerieAmmesseParameterName As String = "Esportatore abituale serie ammesse"
        ''' <summary>
        ''' Although the name says the value is a space-separated list of VAT codes, it is typed
        ''' String, and nothing here splits or validates the list.
        ''' </summary>
        Public Const ReverseElencoCodiciIvaParameterName As String = "Reverse elenco codici iva separati da spazio"

        ''' <summary>
        ''' GetType(...).Name returns the simple name of the nested type, "FattureAcquisto", without
        ''' the outer Parameters prefix. Renaming the class therefore changes the category label
        ''' seen by any caller that groups or stores settings by it.
        ''' </summary>
        Public Shared Function GetCategoryName() As String

            Return GetType(Parameters.FattureAcquisto).Name

        End Function


        ''' <summary>
        ''' Maps a setting name to the ParameterTypes member for its value. Integer covers codes,
        ''' accounts, copy counts and day counts; Boolean covers on/off switches; String covers free
        ''' text, paths, printers and lists; Decimal is used only for the pro-rata percentage. For
        ''' example, passing NumeroCopieParameterName yields ParameterTypes.Integer.
        ''' </summary>
        Public Shared Function GetParameterType(ByVal parameterName As String) As Parameters.ParameterTypes

            ' Matching follows the file's Option Compare setting. Under the default binary
            ' comparison, a name that differs from a constant only in letter case does not match
            ' any case and falls through to Case Else.
            Select Case parameterName
                Case OperazioneParameterName
                    Return ParameterTypes.Integer
                Case UniMisRigaModificabileParameterName
                    Return ParameterTypes.Boolean
                Case DescrizioneRigaModificabileParameterName
                    Return ParameterTypes.Boolean
                Case UsaPannelliArticoliParameterName
                    Return ParameterTypes.Boolean
                Case PannelliArticoliUtilizzoParameterName
                    Return ParameterTypes.String
                Case PannelliArticoliVideataInizialeParameterName
                    Return ParameterTypes.String
                Case AcquistoPerConfezioneParameterName
                    Return ParameterTypes.Boolean
                Case AcquistoPerConfezioneFocusLottoParameterName
                    Return ParameterTypes.Boolean
                Case GruppoArticoliPezziPerConfezioneParameterName
                    Return ParameterTypes.String
                ' All eight Mastro/Conto account settings return Integer.
                Case MastroFattureDaRicevereParameterName
                    Return ParameterTypes.Integer
                Case ContoFattureDaRicevereParameterName
                    Return ParameterTypes.Integer
                Case MastroNoteCreditoDaRicevereParameterName
                    Return ParameterTypes.Integer
                Case ContoNoteCreditoDaRicevereParameterName
                    Return ParameterTypes.Integer
                Case MastroFattureRiscontiAttiviParameterName
                    Return ParameterTypes.Integer
                Case ContoFattureRiscontiAttiviParameterName
                    Return ParameterTypes.Integer
                Case MastroNoteCreditoRiscontiAttiviParameterName
                    Return ParameterTypes.Integer
                Case ContoNoteCreditoRiscontiAttiviParameterName
                    Return ParameterTypes.Integer
                Case StampanteParameterName
                    Return ParameterTypes.String
                Case NumeroCopieParameterName
                    Return ParameterTypes.Integer
                Case InfoNumeroAssegnatoParameterName
                    Return ParameterTypes.Boolean
                Case SerieDefaultParameterName
                    Return ParameterTypes.String
                Case GiorniSuggerimentoPrezzoStoricoParameterName
                    Return ParameterTypes.Integer
                Case ShowBarCodeParameterName
                    Return ParameterTypes.Boolean
                Case ShowRighelloTGCParameterName
                    Return ParameterTypes.Boolean
                Case FocusOnBarCodeParameterName
                    Return ParameterTypes.Boolean
                Case FocusOnArticoloParameterName
                    Return ParameterTypes.Boolean
                ' The case order here differs from the order the constants are declared in. Select
                ' Case checks each case in turn, so the order matters only if two constants share
                ' the same text.
                Case RaggruppaContropartiteParameterName
                    Return ParameterTypes.Boolean
                Case FattureDaMailDestinatarioInoltroEmailNonAutorizzate
                    Return ParameterTypes.String
                Case FattureDaMailUtentePopupRicezioneEmailAutorizzate
                    Return ParameterTypes.String
                Case ArchiviazioneArchiviaSuCartellaEsploraRisorseParameterName
                    Return ParameterTypes.Boolean
                Case ArchiviazioneFatturaInBackgroundEtichettaBarcodeParameterName
                    Return ParameterTypes.Boolean
                Case ArchiviazioneArchiviaSuSharePointParameterName
                    Return ParameterTypes.Boolean
                Case ArchiviazioneDirectoryScansioneParameterName
                    Return ParameterTypes.String
                Case ArchiviazioneDirectoryArchiviazioneParameterName
                    Return ParameterTypes.String
                Case ArchiviazioneStampanteEtichetteParameterName
                    Return ParameterTypes.String
                Case ArchiviazioneCostruzioneNomeFileParameterName
                    Return ParameterTypes.String
                Case ArchiviazioneFatturaDaMailAbilitataParameterName
                    Return ParameterTypes.Boolean
                Case FocusSuDescrizioneSeDescrizioneArticoloTerminaConSpazioParameterName
                    Return ParameterTypes.Boolean
                Case ImportazioneRigheContestoSuggeritoParameterName
                    Return ParameterTypes.String
                ' This is the only setting in the category typed Decimal. A value such as 37.5
                ' keeps its fraction, where an Integer setting would not.
                Case ProrataPercentualeParameterName
                    Return ParameterTypes.Decimal
                Case ProrataMastroParameterName
                    Return ParameterTypes.Integer
                Case ProrataContoParameterName
                    Return ParameterTypes.Integer
                Case NonBloccareSeCodOpeIncoerenteConSegnoParameterName
                    Return ParameterTypes.Boolean
                Case NonAvvisareSeCodOpeIncoerenteConSegnoParameterName
                    Return ParameterTypes.Boolean
                Case InvioMailIdentificativoIndirizzoMailParameterName
                    Return ParameterTypes.String
                Case InvioMailIdentificativoIndirizzoMailPECSoloPerInvioDaPecParameterName
                    Return ParameterTypes.String
                Case InvioMailIdentificativoIndirizzoMailSenzaNotificaParameterName
                    Return ParameterTypes.String
                Case InvioMailIdentificativoIndirizzoMailDaConsiderareSPAMParameterName
                    Return ParameterTypes.String
                Case InvioMailIdentificativoIndirizzoMailSPAMDaInoltrareParameterName
                    Return ParameterTypes.String
                Case FocusSuStampaInChiusuraParameterName
                    Return ParameterTypes.Boolean
                Case AttivaBloccoTastieraSuCodArtParameterName
                    Return ParameterTypes.Boolean
                Case MantieniRigheDettaglioParameterName
                    Return ParameterTypes.Boolean
                Case EntraInCaricamentoSeDocumentoSenzaRigheParameterName
                    Return ParameterTypes.Boolean
                Case EsportatoreAbitualeParameterName
                    Return ParameterTypes.Boolean
                Case EsportatoreAbitualeCodiciIVAParameterName
                    Return ParameterTypes.String
                Case EsportatoreAbitualeSerieAmmesseParameterName
                    Return ParameterTypes.String
                Case ReverseElencoCodiciIvaParameterName
                    Return ParameterTypes.String
                ' An unknown name is passed to ErrorMessage.Errore. No Return follows, so if that
                ' call comes back, control reaches End Function and the function yields the
                ' default value of ParameterTypes.
                Case Else
                    ErrorMessage.Errore(parameterName)
            End Select

        End Function


        ''' <summary>
        ''' Returns a descriptor of where a setting's admitted values come from. Printers requests
        ''' the installed printers, Path requests a folder, and TableName with TableWhere,
        ''' TableColumnName and TableOrderBy request values read from a database table. Customizable
        ''' is True in each of the four descriptors built here. Names without a case reach End
        ''' Function and get the default value of the return type.
        ''' </summary>
        Public Shared Function GetParameterAdmittedValues(ByVal parameterName As String) As ParameterAdmittedValuesStruct

            ' Only four names have a case: the document printer, the default series and the two
            ' archiving directories. The label printer and the other String settings get no
            ' descriptor from this function.
            Select Case parameterName
                Case StampanteParameterName
                    ' For the printer setting, only Printers is True; the table fields are empty
                    ' strings and Path is False, so the descriptor relies on the printer list
                    ' alone.
                    Return New ParameterAdmittedValuesStruct With {.Customizable = True, .List = Nothing, .Printers = True, .TableName = "", .TableWhere = "", .TableColumnName = "", .TableOrderBy = "", .Path = False}
                Case SerieDefaultParameterName
                    ' For the default series, the values come from the FdSerie table. The Serie
                    ' column is used both as the displayed value and as the sort order. The filter
                    ' compares the Utilizzo column with the literal "Fatture acquisto", which
                    ' Shortcut.TraApici receives together with single-quote delimiters. As a
                    ' result, only series marked for purchase invoices are offered.
                    Return New ParameterAdmittedValuesStruct With {.Customizable = True, .List = Nothing, .Printers = False, .TableName = FdSerieSchema.GetTableName, .TableWhere = FdSerieSchema.GetUtilizzoColumnName & " = " & Shortcut.TraApici("Fatture acquisto", "'", "'", True), .TableColumnName = FdSerieSchema.GetSerieColumnName, .TableOrderBy = FdSerieSchema.GetSerieColumnName, .Path = False}
                ' The scan directory is described only as a path (Path = True), with no table or
                ' printer source.
                Case ArchiviazioneDirectoryScansioneParameterName
                    Return New ParameterAdmittedValuesStruct With {.Customizable = True, .List = Nothing, .Printers = False, .TableName = "", .TableWhere = "", .TableColumnName = "", .TableOrderBy = "", .Path = True}
                ' The archive directory gets the same path-only descriptor as the scan directory.
                ' Changing one does not change the other, because each case builds its own
                ' instance.
                Case ArchiviazioneDirectoryArchiviazioneParameterName
                    Return New ParameterAdmittedValuesStruct With {.Customizable = True, .List = Nothing, .Printers = False, .TableName = "", .TableWhere = "", .TableColumnName = "", .TableOrderBy = "", .Path = True}
            End Select

        End Function

    End Class

End Class
