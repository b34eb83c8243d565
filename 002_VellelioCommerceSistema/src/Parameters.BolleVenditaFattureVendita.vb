' Describes configuration parameters for sale delivery notes and sale invoices by extending the
' shared Parameters base class with nested partial classes. For delivery notes, GetParameterType
' maps each parameter name to the kind of value it stores. GetParameterAdmittedValues tells, for a
' few of those names, where permitted values come from: installed printers, rows of the series
' table, or a filesystem path. For invoices, the nested class holds the parameter names as string
' constants, plus a category name taken from its own type. The name strings act as keys: both
' lookups select on them, so a name not listed in a Select Case falls into its error or Nothing
' branch.
Imports Vellelio.Configuration
Imports Vellelio.Utilities.Moduli

Partial Public Class Parameters
  Inherits Vellelio.Utilities.Parameters

#Region "Bolle di vendita"

  Partial Public Class BolleVendita

    ''' <summary>
    ''' Resolves a parameter name to its value type through a Select Case over the name constants.
    ''' Select Case takes the first matching Case, so if two constants ever held the same text, the
    ''' earlier branch would decide the type. Names grouped on one Case share a type; for example,
    ''' the bar-code, TGC ruler and two focus flags all come back as Boolean.
    ''' </summary>
    Public Shared Function GetParameterType(ByVal parameterName As String) As ParameterTypes
      Select Case parameterName
        Case DepositoEvasioneParameterName,
             DepositoAcquisizioneParameterName
          Return ParameterTypes.Integer
        Case UniMisRigaModificabileParameterName,
             DescrizioneRigaModificabileParameterName
          Return ParameterTypes.Boolean
        Case OperazioneParameterName
          Return ParameterTypes.Integer
        Case UsaPannelliArticoliParameterName
          Return ParameterTypes.Boolean
        ' Panel usage and the initial panel are stored as text, while whether panels are used at
        ' all is the separate Boolean flag above.
        Case PannelliArticoliUtilizzoParameterName
          Return ParameterTypes.String
        Case PannelliArticoliVideataInizialeParameterName
          Return ParameterTypes.String
        Case GruppoArticoliPezziPerConfezioneParameterName
          Return ParameterTypes.String
        Case VenditaPerConfezioneParameterName,
             VenditaPerConfezioneFocusLottoParameterName
          Return ParameterTypes.Boolean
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
        Case ShowBarCodeParameterName,
             ShowRighelloTGCParameterName,
             FocusOnBarCodeParameterName,
             FocusOnArticoloParameterName
          Return ParameterTypes.Boolean
        Case TrasportoAMezzoParameterName
          Return ParameterTypes.String
        Case SerieRicevutaFiscaleParameterName
          Return ParameterTypes.String
        Case FocusSuDescrizioneSeDescrizioneArticoloTerminaConSpazioParameterName
          Return ParameterTypes.Boolean
        Case ImportazioneRigheContestoSuggeritoParameterName
          Return ParameterTypes.String
        Case NonBloccareSeCodOpeIncoerenteConSegnoParameterName,
             NonAvvisareSeCodOpeIncoerenteConSegnoParameterName
          Return ParameterTypes.Boolean
        Case InvioMailIdentificativoIndirizzoMailParameterName
          Return ParameterTypes.String
        Case InvioMailIdentificativoIndirizzoMailPECSoloPerInvioDaPecParameterName,
             InvioMailIndirizzoMittenteParameterName,
             InvioMailIndirizzoCCParameterName,
             InvioMailIndirizzoBCCParameterName
          Return ParameterTypes.String
        Case FocusSuStampaInChiusuraParameterName
          Return ParameterTypes.Boolean
        Case AttivaBloccoTastieraSuCodArtParameterName
          Return ParameterTypes.Boolean
        Case MantieniRigheDettaglioParameterName
          Return ParameterTypes.Boolean
        Case EntraInCaricamentoSeDocumentoSenzaRigheParameterName
          Return ParameterTypes.Boolean
        ' These two series-list names keep their names as they stand, without the ParameterName
        ' suffix; both are stored as String.
        Case SerieItaliaDaConvertireInFattureElenco
          Return ParameterTypes.String
        Case SerieEsteroDaConvertireInFattureElenco
          Return ParameterTypes.String

        ' For archiving, the two destination switches are Boolean, while the two directories are
        ' String values that GetParameterAdmittedValues also marks as paths.
        Case ArchiviazioneArchiviaSuCartellaEsploraRisorseParameterName, ArchiviazioneArchiviaSuSharePointParameterName
          Return ParameterTypes.Boolean
        Case ArchiviazioneDirectoryScansioneParameterName, ArchiviazioneDirectoryArchiviazioneParameterName
          Return ParameterTypes.String
        Case ArchiviazioneCostruzioneNomeFileParameterName
          Return ParameterTypes.String

        Case Else
          ' Any name not listed above is reported through ErrorMessage.Errore with the offending
          ' name, so a new parameter constant needs its own Case here.
          ErrorMessage.Errore(parameterName)
      End Select
    End Function

    ''' <summary>
    ''' Describes where allowed values for a parameter come from, filling one struct per case.
    ''' Printers selects a printer list, the Table fields select values from a database column with
    ''' an order and a filter, and Path selects a folder. All three cases shown leave List empty and
    ''' mark the value Customizable.
    ''' </summary>
    Public Shared Function GetParameterAdmittedValues(ByVal parameterName As String) As ParameterAdmittedValuesStruct
      Select Case parameterName
        Case StampanteParameterName
          Return New ParameterAdmittedValuesStruct() With {
              .Customizable = True,
              .List = Nothing,
              .Printers = True,
              .TableColumnName = "",
              .TableName = "",
              .TableOrderBy = "",
              .TableWhere = "",
              .Path = False
            }
        ' The default series is picked from the series column of the series table, sorted by that
        ' same column. It is filtered so that the usage column equals the literal Bolle vendita,
        ' quoted by Shortcut.TraApici with single-quote delimiters. Table and column names come
        ' from FdSerieSchema rather than literals, so they stay in step with that schema class.
        Case SerieDefaultParameterName
          Return New ParameterAdmittedValuesStruct() With {
              .Customizable = True,
              .List = Nothing,
              .Printers = False,
              .TableColumnName = VellelioCommerce.DB.FdSerieSchema.GetSerieColumnName(),
              .TableName = VellelioCommerce.DB.FdSerieSchema.GetTableName(),
              .TableOrderBy = VellelioCommerce.DB.FdSerieSchema.GetSerieColumnName(),
              .TableWhere = VellelioCommerce.DB.FdSerieSchema.GetUtilizzoColumnName() & " = " & Shortcut.TraApici("Bolle vendita", "'", "'", True),
              .Path = False
            }
        ' Only the two archiving directories are path-valued; the destination switches and the
        ' file-name pattern have no admitted-values description.
        Case ArchiviazioneDirectoryScansioneParameterName, ArchiviazioneDirectoryArchiviazioneParameterName
          Return New ParameterAdmittedValuesStruct() With {
              .Customizable = True,
              .List = Nothing,
              .Printers = False,
              .TableColumnName = "",
              .TableName = "",
              .TableOrderBy = "",
              .TableWhere = "",
              .Path = True
            }

        ' Names with no restricted value source, including every Boolean and Integer parameter
        ' typed above, yield Nothing.
        Case Else
          Return Nothing
      End Select
    End Function

  End Class

#End Region

  Partial Public Class FattureVendita

    ''' <summary>
    ''' These are the parameter names for sale invoices. Each constant's text is the name string
    ''' itself, so editing the text changes which name a lookup matches, not just a label.
    ''' </summary>
    Public Const DepositoEvasioneParameterName As String = "Deposito evasione"
    Public Const DepositoAcquisizioneParameterName As String = "Deposito acquisizione"
    Public Const OperazioneParameterName As String = "Codice operazione"
    Public Const UniMisRigaModificabileParameterName As String = "U.M. riga modificabile"
    Public Const DescrizioneRigaModificabileParameterName As String = "Descrizione articolo riga modificabile"
    Public Const UsaPannelliArticoliParameterName As String = "Usa videate articoli"
    Public Const PannelliArticoliUtilizzoParameterName As String = "Utilizzo videate articoli"
    Public Const PannelliArticoliVideataInizialeParameterName As String = "Videata iniziale in videate articoli"
    ''' <summary>
    ''' Names for invoices and credit notes to be issued, and for the withholding tax, come in
    ''' Mastro/Conto pairs, one pair per purpose.
    ''' </summary>
    Public Const MastroFattureDaEmettereParameterName As String = "Mastro fatture da emettere"
    Public Const ContoFattureDaEmettereParameterName As String = "Conto fatture da emettere"
    Public Const MastroNoteCreditoDaEmettereParameterName As String = "Mastro note credito da emettere"
    Public Const ContoNoteCreditoDaEmettereParameterName As String = "Conto note credito da emettere"
    Public Const MastroRitenutaDAccontoParameterName As String = "Mastro ritenuta d'acconto"
    Public Const ContoRitenutaDAccontoParameterName As String = "Conto ritenuta d'acconto"
    Public Const VenditaPerConfezioneParameterName As String = "Vendita per confezione"
    Public Const VenditaPerConfezioneFocusLottoParameterName As String = "Vendita per confezione - Focus su Lotto"
    Public Const GruppoArticoliPezziPerConfezioneParameterName As String = "Radice gruppo articoli 'Pezzi per confezione'"
    Public Const StampanteParameterName As String = "Stampante"
    Public Const NumeroCopieParameterName As String = "Numero copie in stampa"
    Public Const InfoNumeroAssegnatoParameterName As String = "Visualizza numero assegnato dopo creazione"
    Public Const SerieDefaultParameterName As String = "Serie di Default"
    ''' <summary>
    ''' The two discount-goods settings pair a VAT code name with a description name.
    ''' </summary>
    Public Const CodiceIvaPerMerceATitoloDiScontoParameterName As String = "Storno merce a titolo di sconto codice IVA"
    Public Const DescrizionePerMerceATitoloDiScontoParameterName As String = "Storno merce a titolo di sconto descrizione"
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
    ''' Mail-sending names share the Invio mail prefix. The PEC identifier, sender, CC and BCC
    ''' entries sit beside the main address identifier.
    ''' </summary>
    Public Const InvioMailIdentificativoIndirizzoMailParameterName As String = "Invio mail - Identificativo indirizzo mail"
    Public Const InvioMailIdentificativoIndirizzoMailPECSoloPerInvioDaPecParameterName As String = "Invio mail - Identificativo ind. PEC (solo per invio da PEC)"
    Public Const InvioMailIndirizzoMittenteParameterName As String = "Invio mail - Indirizzo mittente"
    Public Const InvioMailIndirizzoCCParameterName As String = "Invio mail - Indirizzo CC"
    Public Const InvioMailIndirizzoBCCParameterName As String = "Invio mail - Indirizzo BCC"
    Public Const FocusSuStampaInChiusuraParameterName As String = "Focus su stampa in chiusura documento"
    Public Const AttivaBloccoTastieraSuCodArtParameterName As String = "Attiva blocco tastiera su codice articolo"
    ''' <summary>
    ''' Billing-charge settings share the Addebito spese di fatturazione prefix: the bare name plus
    ''' six suffixed variants for limit, amount, producer, article, customer info and maximum VAT.
    ''' </summary>
    Public Const AddebitoSpeseFatturazioneParameterName As String = "Addebito spese di fatturazione"
    Public Const AddebitoSpeseFatturazioneLimiteParameterName As String = "Addebito spese di fatturazione - Limite"
    Public Const AddebitoSpeseFatturazioneImportoParameterName As String = "Addebito spese di fatturazione - Importo"
    Public Const AddebitoSpeseFatturazioneProduttoreParameterName As String = "Addebito spese di fatturazione - Produttore"
    Public Const AddebitoSpeseFatturazioneArticoloParameterName As String = "Addebito spese di fatturazione - Articolo"
    Public Const AddebitoSpeseFatturazioneInfoClienteParameterName As String = "Addebito spese di fatturazione - InfoCliente"
    Public Const AddebitoSpeseFatturazioneIvaMassimaParameterName As String = "Addebito spese di fatturazione - Iva massima"
    Public Const MantieniRigheDettaglioParameterName As String = "Mantieni righe dettaglio su 'Indietro'"
    Public Const EntraInCaricamentoSeDocumentoSenzaRigheParameterName As String = "Entra in caricamento se documento senza righe"
    Public Const RaggruppaContropartiteParameterName As String = "Raggruppa contropartite"

    Public Const ArchiviazioneArchiviaSuCartellaEsploraRisorseParameterName As String = "Archiviazione - Archivia su cartella (Esplora risorse)"
    Public Const ArchiviazioneArchiviaSuSharePointParameterName As String = "Archiviazione - Archivia su Sharepoint"
    Public Const ArchiviazioneDirectoryScansioneParameterName As String = "Archiviazione - Directory scansione"
    Public Const ArchiviazioneDirectoryArchiviazioneParameterName As String = "Archiviazione - Directory archiviazione"
    ''' <summary>
    ''' The text after the dash, including #C#R#S#N#D#A, is part of the name, so lookups must use
    ''' this constant rather than a shortened spelling.
    ''' </summary>
    Public Const ArchiviazioneCostruzioneNomeFileParameterName As String = "Archiviazione - Costruzione nome file #C#R#S#N#D#A"

    ''' <summary>
    ''' Returns the simple type name through GetType, for example FattureVendita, so renaming the
    ''' class changes the category string returned.
    ''' </summary>
    Public Shared Function GetCategoryName() As String
      Return GetType(FattureVendita).Name
    End Function

  End Class

End Class
