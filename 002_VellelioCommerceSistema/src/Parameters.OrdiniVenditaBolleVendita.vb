' Declares the parameter names used by the sales-order, order-fulfilment and delivery-note
' screens, and tells a caller what value type and what value source each one has. Each nested
' class keeps its own set of string constants. The GetParameterType functions map a name to a
' Parameters.ParameterTypes member through a Select Case on those same constants.
' GetParameterAdmittedValues adds, for four names only, how the allowed values are offered:
' printers, rows of the series table, or filesystem paths. GetCategoryName returns the nested
' class's own type name.
Imports VellelioCommerce.DB
Imports VellelioCommerce.DB.FdSerieSchema
Imports Vellelio.Utilities

Partial Public Class Parameters
    Inherits Vellelio.Utilities.Parameters

#Region "Ordini Vendita"
    Partial Public Class OrdiniVendita

        ''' <summary>
        ''' The text of each constant is the key that the Select Case blocks below compare against.
        ''' Editing a string changes what every lookup here expects. Editing the constant alone,
        ''' without the matching Case, makes that name fall into the error branch.
        ''' </summary>
        Public Const DepositoEvasioneParameterName As String = "Deposito evasione"
        Public Const DepositoAcquisizioneParameterName As String = "Deposito acquisizione"
        Public Const OperazioneParameterName As String = "Codice Operazione"
        Public Const UniMisRigaModificabileParameterName As String = "U.M. riga modificabile"
        Public Const DescrizioneRigaModificabileParameterName As String = "Descrizione articolo riga modificabile"
        Public Const UsaPannelliArticoliParameterName As String = "Usa videate articoli"
        Public Const PannelliArticoliUtilizzoParameterName As String = "Utilizzo videate articoli"
        Public Const PannelliArticoliVideataInizialeParameterName As String = "Videata iniziale in videate articoli"
        Public Const VenditaPerConfezioneParameterName As String = "Vendita per confezione"
        Public Const VenditaPerConfezioneFocusLottoParameterName As String = "Vendita per confezione - Focus su Lotto"
        ''' <summary>
        ''' The single quotes around 'Pezzi per confezione' are part of the key. Any caller must
        ''' pass them exactly for the Case to match.
        ''' </summary>
        Public Const GruppoArticoliPezziPerConfezioneParameterName As String = "Radice gruppo articoli 'Pezzi per confezione'"
        Public Const StampanteParameterName As String = "Stampante"
        Public Const NumeroCopieParameterName As String = "Numero copie in stampa"
        Public Const InfoNumeroAssegnatoParameterName As String = "Visualizza numero assegnato dopo creazione"
        Public Const SerieDefaultParameterName As String = "Serie di Default"
        ''' <summary>
        ''' This is typed as Integer in GetParameterType, so the value is a whole count of days.
        ''' </summary>
        Public Const GiorniSuggerimentoPrezzoStoricoParameterName As String = "Giorni per suggerimento prezzo storico"
        Public Const ShowBarCodeParameterName As String = "Visualizza codice a barre"
        Public Const ShowRighelloTGCParameterName As String = "Visualizza righello TGC"
        Public Const FocusOnBarCodeParameterName As String = "Attiva cursore su codice a barre"
        Public Const FocusOnArticoloParameterName As String = "Attiva cursore su articolo"
        Public Const TrasportoAMezzoParameterName As String = "Trasporto a mezzo"
        Public Const FocusSuDescrizioneSeDescrizioneArticoloTerminaConSpazioParameterName As String = "Focus su descrizione se articolo termina con spazio"
        Public Const ImportazioneRigheContestoSuggeritoParameterName As String = "Importazione righe contesto suggerito"
        Public Const NonBloccareSeCodOpeIncoerenteConSegnoParameterName As String = "Non bloccare se codice operazione incoerente con segno"
        Public Const NonAvvisareSeCodOpeIncoerenteConSegnoParameterName As String = "Non avvisare se codice operazione incoerente con segno"
        ''' <summary>
        ''' The five "Invio mail" names below are all typed as String. The prefix is only part of
        ''' the key text; nothing here groups them.
        ''' </summary>
        Public Const InvioMailIdentificativoIndirizzoMailParameterName As String = "Invio mail - Identificativo indirizzo mail"
        Public Const InvioMailIdentificativoIndirizzoMailPECSoloPerInvioDaPecParameterName As String = "Invio mail - Identificativo ind. PEC (solo per invio da PEC)"
        Public Const InvioMailIndirizzoMittenteParameterName As String = "Invio mail - Indirizzo mittente"
        Public Const InvioMailIndirizzoCCParameterName As String = "Invio mail - Indirizzo CC"
        Public Const InvioMailIndirizzoBCCParameterName As String = "Invio mail - Indirizzo BCC"
        Public Const FocusSuStampaInChiusuraParameterName As String = "Focus su stampa in chiusura documento"
        Public Const AttivaBloccoTastieraSuCodArtParameterName As String = "Attiva blocco tastiera su codice articolo"
        Public Const MantieniRigheDettaglioParameterName As String = "Mantieni righe dettaglio su 'Indietro'"
        Public Const EntraInCaricamentoSeDocumentoSenzaRigheParameterName As String = "Entra in caricamento se documento senza righe"
        ''' <summary>
        ''' The five "Archiviazione" names below split into two Boolean switches and three String
        ''' values. The two directory names also get Path = True in GetParameterAdmittedValues.
        ''' </summary>
        Public Const ArchiviazioneArchiviaSuCartellaEsploraRisorseParameterName As String = "Archiviazione - Archivia su cartella (Esplora risorse)"
        Public Const ArchiviazioneArchiviaSuSharePointParameterName As String = "Archiviazione - Archivia su Sharepoint"
        Public Const ArchiviazioneDirectoryScansioneParameterName As String = "Archiviazione - Directory scansione"
        Public Const ArchiviazioneDirectoryArchiviazioneParameterName As String = "Archiviazione - Directory archiviazione"
        ''' <summary>
        ''' The #C#R#S#N#D#A sequence is literal text inside the parameter name. A lookup must
        ''' reproduce it character for character.
        ''' </summary>
        Public Const ArchiviazioneCostruzioneNomeFileParameterName As String = "Archiviazione - Costruzione nome file #C#R#S#N#D#A"

        ''' <summary>
        ''' Returns the declared value type for one parameter name of this class. Example:
        ''' NumeroCopieParameterName ("Numero copie in stampa") matches its Case and yields
        ''' ParameterTypes.Integer.
        ''' </summary>
        Public Shared Function GetParameterType(ByVal parameterName As String) As Parameters.ParameterTypes
            ' Every constant in this class has distinct text, so at most one Case can match. The
            ' order of the Cases therefore does not change the result. This is why the last two
            ' flags can sit after the Archiviazione group.
            Select Case parameterName
                ' Both deposito parameters and OperazioneParameterName are typed Integer. They
                ' hold numeric codes rather than free text.
                Case DepositoEvasioneParameterName
                    Return Parameters.ParameterTypes.Integer
                Case DepositoAcquisizioneParameterName
                    Return Parameters.ParameterTypes.Integer
                Case UniMisRigaModificabileParameterName
                    Return Parameters.ParameterTypes.Boolean
                Case DescrizioneRigaModificabileParameterName
                    Return Parameters.ParameterTypes.Boolean
                Case OperazioneParameterName
                    Return Parameters.ParameterTypes.Integer
                Case UsaPannelliArticoliParameterName
                    Return Parameters.ParameterTypes.Boolean
                ' The two videate settings are strings, unlike UsaPannelliArticoli just above,
                ' which is the Boolean switch.
                Case PannelliArticoliUtilizzoParameterName
                    Return Parameters.ParameterTypes.String
                Case PannelliArticoliVideataInizialeParameterName
                    Return Parameters.ParameterTypes.String
                Case VenditaPerConfezioneParameterName
                    Return Parameters.ParameterTypes.Boolean
                Case VenditaPerConfezioneFocusLottoParameterName
                    Return Parameters.ParameterTypes.Boolean
                Case GruppoArticoliPezziPerConfezioneParameterName
                    Return Parameters.ParameterTypes.String
                Case StampanteParameterName
                    Return Parameters.ParameterTypes.String
                Case NumeroCopieParameterName
                    Return Parameters.ParameterTypes.Integer
                Case InfoNumeroAssegnatoParameterName
                    Return Parameters.ParameterTypes.Boolean
                Case SerieDefaultParameterName
                    Return Parameters.ParameterTypes.String
                Case GiorniSuggerimentoPrezzoStoricoParameterName
                    Return Parameters.ParameterTypes.Integer
                Case ShowBarCodeParameterName
                    Return Parameters.ParameterTypes.Boolean
                Case ShowRighelloTGCParameterName
                    Return Parameters.ParameterTypes.Boolean
                Case FocusOnBarCodeParameterName
                    Return Parameters.ParameterTypes.Boolean
                Case FocusOnArticoloParameterName
                    Return Parameters.ParameterTypes.Boolean
                ' "Trasporto a mezzo" is the only transport-related name and is kept as a String.
                Case TrasportoAMezzoParameterName
                    Return Parameters.ParameterTypes.String
                Case FocusSuDescrizioneSeDescrizioneArticoloTerminaConSpazioParameterName
                    Return Parameters.ParameterTypes.Boolean
                Case ImportazioneRigheContestoSuggeritoParameterName
                    Return Parameters.ParameterTypes.String
                Case NonBloccareSeCodOpeIncoerenteConSegnoParameterName
                    Return Parameters.ParameterTypes.Boolean
                Case NonAvvisareSeCodOpeIncoerenteConSegnoParameterName
                    Return Parameters.ParameterTypes.Boolean
                Case InvioMailIdentificativoIndirizzoMailParameterName
                    Return Parameters.ParameterTypes.String
                Case InvioMailIdentificativoIndirizzoMailPECSoloPerInvioDaPecParameterName
                    Return Parameters.ParameterTypes.String
                Case InvioMailIndirizzoMittenteParameterName
                    Return Parameters.ParameterTypes.String
                Case InvioMailIndirizzoCCParameterName
                    Return Parameters.ParameterTypes.String
                Case InvioMailIndirizzoBCCParameterName
                    Return Parameters.ParameterTypes.String
                Case FocusSuStampaInChiusuraParameterName
                    Return Parameters.ParameterTypes.Boolean
                Case AttivaBloccoTastieraSuCodArtParameterName
                    Return Parameters.ParameterTypes.Boolean
                Case ArchiviazioneArchiviaSuCartellaEsploraRisorseParameterName
                    Return Parameters.ParameterTypes.Boolean
                Case ArchiviazioneArchiviaSuSharePointParameterName
                    Return Parameters.ParameterTypes.Boolean
                Case ArchiviazioneDirectoryScansioneParameterName
                    Return Parameters.ParameterTypes.String
                Case ArchiviazioneDirectoryArchiviazioneParameterName
                    Return Parameters.ParameterTypes.String
                Case ArchiviazioneCostruzioneNomeFileParameterName
                    Return Parameters.ParameterTypes.String
                ' These two Boolean flags are declared before the Archiviazione constants but
                ' checked after them. Given the distinct keys, this has no effect on matching.
                Case MantieniRigheDettaglioParameterName
                    Return Parameters.ParameterTypes.Boolean
                Case EntraInCaricamentoSeDocumentoSenzaRigheParameterName
                    Return Parameters.ParameterTypes.Boolean
                Case Else
                    ' A name that matches none of the constants is passed to ErrorMessage.Errore,
                    ' with the name itself as the argument, so the message identifies which key
                    ' was unknown.
                    ErrorMessage.Errore(parameterName)
            End Select
        End Function

        ''' <summary>
        ''' Describes where the user may pick a value from for a given parameter. Each of the four
        ''' handled names builds a new struct with every field set explicitly. The empty strings and
        ''' False values mark the sources that are not used.
        ''' </summary>
        Public Shared Function GetParameterAdmittedValues(ByVal parameterName As String) As Parameters.ParameterAdmittedValuesStruct
            Select Case parameterName
                Case StampanteParameterName
                    ' Printer selection: only Printers is True. No table or list is attached, and
                    ' Customizable stays True, as in every case here.
                    Return New Parameters.ParameterAdmittedValuesStruct With {.Customizable = True, .List = Nothing, .Printers = True, .TableColumnName = "", .TableName = "", .TableOrderBy = "", .TableWhere = "", .Path = False}
                Case SerieDefaultParameterName
                    ' Values come from the series table: the series column is both the displayed
                    ' value and the sort key. TableWhere is the usage column name, then " = ",
                    ' then "Ordini vendita" passed through Shortcut.TraApici with a single quote
                    ' on each side. This restricts the choice to series rows for sales orders.
                    Return New Parameters.ParameterAdmittedValuesStruct With {.Customizable = True, .List = Nothing, .Printers = False, .TableColumnName = FdSerieSchema.GetSerieColumnName(), .TableName = FdSerieSchema.GetTableName(), .TableOrderBy = FdSerieSchema.GetSerieColumnName(), .TableWhere = FdSerieSchema.GetUtilizzoColumnName() & " = " & Shortcut.TraApici("Ordini vendita", "'", "'", True), .Path = False}
                Case ArchiviazioneDirectoryScansioneParameterName
                    ' The scan and archive directory parameters produce identical structs. Path =
                    ' True is the only source set, so these are chosen as folder paths.
                    Return New Parameters.ParameterAdmittedValuesStruct With {.Customizable = True, .List = Nothing, .Printers = False, .TableColumnName = "", .TableName = "", .TableOrderBy = "", .TableWhere = "", .Path = True}
                Case ArchiviazioneDirectoryArchiviazioneParameterName
                    Return New Parameters.ParameterAdmittedValuesStruct With {.Customizable = True, .List = Nothing, .Printers = False, .TableColumnName = "", .TableName = "", .TableOrderBy = "", .TableWhere = "", .Path = True}
                Case Else
                    ' Every other name, including all the Boolean and Integer ones, gets Nothing,
                    ' so no value source is described for it.
                    Return Nothing
            End Select
        End Function
    End Class

    ''' <summary>
    ''' A separate, non-partial class for the fulfilment step: which order series are read or left
    ''' as remainder, which invoice and delivery-note series are generated, and the EPAL pallet
    ''' code.
    ''' </summary>
    Public Class OrdiniVenditaEvasione

        ''' <summary>
        ''' All five names here are typed String by GetParameterType below. The series parameters
        ''' hold series identifiers as text.
        ''' </summary>
        Public Const OrdiniSerieRimanenzaParameterName As String = "Ordini serie di rimanenza"
        Public Const OrdiniSerieParameterName As String = "Ordini serie"
        Public Const FattureSerieDaGenerareParameterName As String = "Fatture serie da generare"
        Public Const BolleSerieDaGenerareParameterName As String = "Bolle serie da generare"
        Public Const CodicePedaneEpalParameterName As String = "Codice pedane EPAL"

        Public Shared Function GetCategoryName() As String
            ' Uses GetType(...).Name, so the result is the class name "OrdiniVenditaEvasione"
            ' itself. Renaming the class changes this value everywhere it is used.
            Return GetType(Parameters.OrdiniVenditaEvasione).Name
        End Function

        ''' <summary>
        ''' Same pattern as OrdiniVendita.GetParameterType, but every known name here maps to
        ''' String. Example: "Codice pedane EPAL" returns ParameterTypes.String.
        ''' </summary>
        Public Shared Function GetParameterType(ByVal parameterName As String) As Parameters.ParameterTypes
            Select Case parameterName
                Case OrdiniSerieRimanenzaParameterName
                    Return Parameters.ParameterTypes.String
                Case OrdiniSerieParameterName
                    Return Parameters.ParameterTypes.String
                Case FattureSerieDaGenerareParameterName
                    Return Parameters.ParameterTypes.String
                Case BolleSerieDaGenerareParameterName
                    Return Parameters.ParameterTypes.String
                Case CodicePedaneEpalParameterName
                    Return Parameters.ParameterTypes.String
                Case Else
                    ' An unrecognised name is reported through ErrorMessage.Errore with the
                    ' offending name, as in the other lookup.
                    ErrorMessage.Errore(parameterName)
            End Select
        End Function
    End Class
#End Region

#Region "Bolle Vendita"
    Partial Public Class BolleVendita

        ''' <summary>
        ''' Most constants in this class carry exactly the same text as their OrdiniVendita
        ''' counterparts. They are separate members, so a change to one class's string does not
        ''' carry over to the other.
        ''' </summary>
        Public Const DepositoEvasioneParameterName As String = "Deposito evasione"
        Public Const DepositoAcquisizioneParameterName As String = "Deposito acquisizione"
        Public Const OperazioneParameterName As String = "Codice Operazione"
        Public Const UniMisRigaModificabileParameterName As String = "U.M. riga modificabile"
        Public Const DescrizioneRigaModificabileParameterName As String = "Descrizione articolo riga modificabile"
        Public Const UsaPannelliArticoliParameterName As String = "Usa videate articoli"
        Public Const PannelliArticoliUtilizzoParameterName As String = "Utilizzo videate articoli"
        Public Const PannelliArticoliVideataInizialeParameterName As String = "Videata iniziale in videate articoli"
        Public Const VenditaPerConfezioneParameterName As String = "Vendita per confezione"
        Public Const VenditaPerConfezioneFocusLottoParameterName As String = "Vendita per confezione - Focus su Lotto"
        Public Const GruppoArticoliPezziPerConfezioneParameterName As String = "Radice gruppo articoli 'Pezzi per confezione'"
        Public Const StampanteParameterName As String = "Stampante"
        Public Const NumeroCopieParameterName As String = "Numero copie in stampa"
        Public Const InfoNumeroAssegnatoParameterName As String = "Visualizza numero assegnato dopo creazione"
        Public Const SerieDefaultParameterName As String = "Serie di Default"
        Public Const GiorniSuggerimentoPrezzoStoricoParameterName As String = "Giorni per suggerimento prezzo storico"
        Public Const ShowBarCodeParameterName As String = "Visualizza codice a barre"
        Public Const ShowRighelloTGCParameterName As String = "Visualizza righello TGC"
        Public Const FocusOnBarCodeParameterName As String = "Attiva cursore su codice a barre"
        Public Const FocusOnArticoloParameterName As String = "Attiva cursore su articolo"
        Public Const TrasportoAMezzoParameterName As String = "Trasporto a mezzo"
        ''' <summary>
        ''' This name, and the two series lists further down, appear only in BolleVendita and have
        ''' no counterpart in OrdiniVendita.
        ''' </summary>
        Public Const SerieRicevutaFiscaleParameterName As String = "Serie ricevuta fiscale"
        Public Const FocusSuDescrizioneSeDescrizioneArticoloTerminaConSpazioParameterName As String = "Focus su descrizione se articolo termina con spazio"
        Public Const ImportazioneRigheContestoSuggeritoParameterName As String = "Importazione righe contesto suggerito"
        Public Const NonBloccareSeCodOpeIncoerenteConSegnoParameterName As String = "Non bloccare se codice operazione incoerente con segno"
        Public Const NonAvvisareSeCodOpeIncoerenteConSegnoParameterName As String = "Non avvisare se codice operazione incoerente con segno"
        Public Const InvioMailIdentificativoIndirizzoMailParameterName As String = "Invio mail - Identificativo indirizzo mail"
        Public Const InvioMailIdentificativoIndirizzoMailPECSoloPerInvioDaPecParameterName As String = "Invio mail - Identificativo ind. PEC (solo per invio da PEC)"
        Public Const InvioMailIndirizzoMittenteParameterName As String = "Invio mail - Indirizzo mittente"
        Public Const InvioMailIndirizzoCCParameterName As String = "Invio mail - Indirizzo CC"
        Public Const InvioMailIndirizzoBCCParameterName As String = "Invio mail - Indirizzo BCC"
        Public Const FocusSuStampaInChiusuraParameterName As String = "Focus su stampa in chiusura documento"
        Public Const AttivaBloccoTastieraSuCodArtParameterName As String = "Attiva blocco tastiera su codice articolo"
        Public Const MantieniRigheDettaglioParameterName As String = "Mantieni righe dettaglio su 'Indietro'"
        Public Const EntraInCaricamentoSeDocumentoSenzaRigheParameterName As String = "Entra in caricamento se documento senza righe"
        ''' <summary>
        ''' These two constants lack the ParameterName suffix used by the rest, but they are
        ''' ordinary string keys like the others.
        ''' </summary>
        Public Const SerieItaliaDaConvertireInFattureElenco As String = "Elenco serie Italia da convertire in fatture"
        Public Const SerieEsteroDaConvertireInFattureElenco As String = "Elenco serie Estero da convertire in fatture"
        Public Const ArchiviazioneArchiviaSuCartellaEsploraRisorseParameterName As String = "Archiviazione - Archivia su cartella (Esplora risorse)"
        Public Const ArchiviazioneArchiviaSuSharePointParameterName As String = "Archiviazione - Archivia su Sharepoint"
        Public Const ArchiviazioneDirectoryScansioneParameterName As String = "Archiviazione - Directory scansione"
        Public Const ArchiviazioneDirectoryArchiviazioneParameterName As String = "Archiviazione - Directory archiviazione"
        ''' <summary>
        ''' Same literal #-sequence as the OrdiniVendita constant. It must match exactly wherever it
        ''' is looked up.
        ''' </summary>
        Public Const ArchiviazioneCostruzioneNomeFileParameterName As String = "Archiviazione - Costruzione nome file #C#R#S#N#D#A"

        Public Shared Function GetCategoryName() As String
            ' Returns "BolleVendita", taken from the type name through reflection. It differs from
            ' the value OrdiniVenditaEvasione.GetCategoryName returns even where the two classes
            ' share parameter text.
            Return GetType(Parameters.BolleVendita).Name
        End Function
    End Class
#End Region

End Class
