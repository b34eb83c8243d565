' Declares the text keys of a set of configuration entries and tells callers what kind of value
' each key holds, and for some keys where the admitted values come from. Each GetParameterType
' matches the key string in a Select Case and returns a ParameterTypes member. Any key it does not
' list is passed to Parameters.ErrorMessage.Errore. ModelliAcquisto also offers
' GetParameterAdmittedValues, which describes the value source for four keys: the printer list, a
' filtered table of series, or a filesystem path. GetCategoryName returns the bare class name;
' ModelliAcquisto and OrdiniAcquisto declare identical texts for their common keys, so that name
' is what differs between them. Nothing here holds state: every member is a constant or a Shared
' function.
Imports VellelioCommerce.DB

Imports Vellelio.Configuration

Partial Public Class Parameters
    Inherits Vellelio.Utilities.Parameters

    Partial Public Class Documenti

        ''' <summary>
        ''' Resolves a Documenti key to its value type, using the key constants of this partial
        ''' class. The comparison is on the string value, so a caller may pass either the constant
        ''' or an equal literal.
        ''' </summary>
        Public Shared Function GetParameterType(ByVal parameterName As String) As Vellelio.Utilities.Parameters.ParameterTypes
            ' The cases are only Boolean, Integer and String. For example, the day-count keys of
            ' the purchase and sales history both resolve to Integer, while their
            ' detail-description keys resolve to String.
            Select Case parameterName
                Case SalvataggioAutomaticoParameterName
                    Return ParameterTypes.Boolean
                Case IntervalloDiSalvataggioAutomaticoParameterName
                    Return ParameterTypes.Integer
                Case DocumentoPredefinitoParameterName
                    Return ParameterTypes.Integer
                Case TabelleSeparatePerGestioneParameterName
                    Return ParameterTypes.Boolean
                Case ProvvigioneSuArticoliParameterName
                    Return ParameterTypes.Boolean
                Case ProvvigioneSuValoreNettoParameterName
                    Return ParameterTypes.Boolean
                Case DisattivaMerceATitoloDiScontoParameterName
                    Return ParameterTypes.Boolean
                Case ArticoliPreferitiStoricoAcquistiDettaglioDescrizioneParameterName
                    Return ParameterTypes.String
                Case ArticoliPreferitiStoricoAcquistiGiorniParameterName
                    Return ParameterTypes.Integer
                Case ArticoliPreferitiStoricoAcquistiPercentualeAltezzaSearchParameterName
                    Return ParameterTypes.Integer
                Case ArticoliPreferitiStoricoVenditeDettaglioDescrizioneParameterName
                    Return ParameterTypes.String
                Case ArticoliPreferitiStoricoVenditeGiorniParameterName
                    Return ParameterTypes.Integer
                Case ArticoliPreferitiStoricoVenditePercentualeAltezzaSearchParameterName
                    Return ParameterTypes.Integer
                Case Else
                    ' Reached by any text not matched above, including Nothing or a key that
                    ' belongs to another category. The key is handed to the shared error routine,
                    ' and this branch returns no value of its own.
                    Parameters.ErrorMessage.Errore(parameterName)
            End Select
        End Function
    End Class

    ''' <summary>
    ''' Groups the keys of this category together with the lookups that describe their type and
    ''' admitted values. Every member is Shared, so no instance is needed.
    ''' </summary>
    Public Class ModelliAcquisto

        ''' <summary>
        ''' Each constant is the exact text compared in GetParameterType. Within this class all
        ''' texts are distinct, which keeps each Case reachable; two equal texts would make the
        ''' later Case dead.
        ''' </summary>
        Public Const OperazioneParameterName As String = "Codice operazione"
        Public Const UniMisRigaModificabileParameterName As String = "U.M. riga modificabile"
        Public Const DescrizioneRigaModificabileParameterName As String = "Descrizione articolo riga modificabile"
        Public Const UsaPannelliArticoliParameterName As String = "Usa videate articoli"
        Public Const PannelliArticoliUtilizzoParameterName As String = "Utilizzo videate articoli"
        Public Const PannelliArticoliVideataInizialeParameterName As String = "Videata iniziale in videate articoli"
        Public Const AcquistoPerConfezioneParameterName As String = "Acquisto per confezione"
        Public Const AcquistoPerConfezioneFocusLottoParameterName As String = "Acquisto per confezione - Focus su Lotto"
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
        Public Const FocusSuDescrizioneSeDescrizioneArticoloTerminaConSpazioParameterName As String = "Focus su descrizione se articolo termina con spazio"
        Public Const ImportazioneRigheContestoSuggeritoParameterName As String = "Importazione righe contesto suggerito"
        Public Const NonBloccareSeCodOpeIncoerenteConSegnoParameterName As String = "Non bloccare se codice operazione incoerente con segno"
        Public Const NonAvvisareSeCodOpeIncoerenteConSegnoParameterName As String = "Non avvisare se codice operazione incoerente con segno"
        Public Const FocusSuStampaInChiusuraParameterName As String = "Focus su stampa in chiusura documento"
        Public Const AttivaBloccoTastieraSuCodArtParameterName As String = "Attiva blocco tastiera su codice articolo"
        Public Const MantieniRigheDettaglioParameterName As String = "Mantieni righe dettaglio su 'Indietro'"
        Public Const EntraInCaricamentoSeDocumentoSenzaRigheParameterName As String = "Entra in caricamento se documento senza righe"

        ''' <summary>
        ''' The archiving keys share the "Archiviazione - " prefix. Two are Boolean switches, and
        ''' three are Strings, covering two directories and a file-name pattern.
        ''' </summary>
        Public Const ArchiviazioneArchiviaSuCartellaEsploraRisorseParameterName As String = "Archiviazione - Archivia su cartella (Esplora risorse)"
        Public Const ArchiviazioneArchiviaSuSharePointParameterName As String = "Archiviazione - Archivia su Sharepoint"
        Public Const ArchiviazioneDirectoryScansioneParameterName As String = "Archiviazione - Directory scansione"
        Public Const ArchiviazioneDirectoryArchiviazioneParameterName As String = "Archiviazione - Directory archiviazione"
        ''' <summary>
        ''' The marker sequence is part of the key text itself, so editing it changes the key that
        ''' GetParameterType and any stored entry must match.
        ''' </summary>
        Public Const ArchiviazioneCostruzioneNomeFileParameterName As String = "Archiviazione - Costruzione nome file #C#R#S#N#D#A"

        ''' <summary>
        ''' Type.Name gives the simple name of the nested type, without namespace or enclosing
        ''' class, so this returns "ModelliAcquisto". Renaming the class changes the returned
        ''' category.
        ''' </summary>
        Public Shared Function GetCategoryName() As String
            Return GetType(ModelliAcquisto).Name
        End Function

        ''' <summary>
        ''' Covers every key constant declared in this class, 31 in all: 21 Boolean, 7 String and 3
        ''' Integer. A new constant needs a matching Case here, or it falls to the error branch.
        ''' </summary>
        Public Shared Function GetParameterType(ByVal parameterName As String) As Vellelio.Utilities.Parameters.ParameterTypes
            Select Case parameterName
                ' The order of the cases does not follow the order of the declarations. Since the
                ' texts are distinct, only the match matters, not the position.
                Case UniMisRigaModificabileParameterName
                    Return ParameterTypes.Boolean
                Case DescrizioneRigaModificabileParameterName
                    Return ParameterTypes.Boolean
                Case OperazioneParameterName
                    Return ParameterTypes.Integer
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
                Case FocusSuDescrizioneSeDescrizioneArticoloTerminaConSpazioParameterName
                    Return ParameterTypes.Boolean
                Case ImportazioneRigheContestoSuggeritoParameterName
                    Return ParameterTypes.String
                Case NonBloccareSeCodOpeIncoerenteConSegnoParameterName
                    Return ParameterTypes.Boolean
                Case NonAvvisareSeCodOpeIncoerenteConSegnoParameterName
                    Return ParameterTypes.Boolean
                Case FocusSuStampaInChiusuraParameterName
                    Return ParameterTypes.Boolean
                Case AttivaBloccoTastieraSuCodArtParameterName
                    Return ParameterTypes.Boolean
                Case ArchiviazioneArchiviaSuCartellaEsploraRisorseParameterName
                    Return ParameterTypes.Boolean
                Case ArchiviazioneArchiviaSuSharePointParameterName
                    Return ParameterTypes.Boolean
                Case ArchiviazioneDirectoryScansioneParameterName
                    Return ParameterTypes.String
                Case ArchiviazioneDirectoryArchiviazioneParameterName
                    Return ParameterTypes.String
                Case ArchiviazioneCostruzioneNomeFileParameterName
                    Return ParameterTypes.String
                Case MantieniRigheDettaglioParameterName
                    Return ParameterTypes.Boolean
                Case EntraInCaricamentoSeDocumentoSenzaRigheParameterName
                    Return ParameterTypes.Boolean
                Case Else
                    ' Unknown texts, Nothing included, go to the shared error routine, as in
                    ' Documenti.GetParameterType.
                    Parameters.ErrorMessage.Errore(parameterName)
            End Select
        End Function

        ''' <summary>
        ''' Describes where a picker may take values for a key. Only the printer, default-series and
        ''' the two archiving-directory keys are listed. Any other key leaves the Select without a
        ''' Return, so the function yields the default value of ParameterAdmittedValuesStruct.
        ''' </summary>
        Public Shared Function GetParameterAdmittedValues(ByVal parameterName As String) As ParameterAdmittedValuesStruct
            Select Case parameterName
                ' Printers is the only source flag set. List is Nothing and the table fields are
                ' empty strings, so no table query or fixed list applies to this key.
                Case StampanteParameterName
                    Return New ParameterAdmittedValuesStruct With {
                        .Customizable = True,
                        .List = Nothing,
                        .Printers = True,
                        .TableColumnName = "",
                        .TableName = "",
                        .TableOrderBy = "",
                        .TableWhere = "",
                        .Path = False
                    }
                ' Table-backed source: the names of the table and column come from FdSerieSchema,
                ' and the rows are sorted by the same series column. TableWhere is built as the
                ' usage column name, then " = ", then the literal text "Modelli acquisto" passed
                ' through TraApici with single-quote delimiters. As a result, only series whose
                ' usage matches that literal are offered.
                Case SerieDefaultParameterName
                    Return New ParameterAdmittedValuesStruct With {
                        .Customizable = True,
                        .List = Nothing,
                        .Printers = False,
                        .TableColumnName = FdSerieSchema.GetSerieColumnName,
                        .TableName = FdSerieSchema.GetTableName,
                        .TableOrderBy = FdSerieSchema.GetSerieColumnName,
                        .TableWhere = FdSerieSchema.GetUtilizzoColumnName & " = " & "Modelli acquisto".TraApici("'", "'", True),
                        .Path = False
                    }
                ' Path is the only source flag set, so the value is a filesystem location rather
                ' than a list, printer or table entry.
                Case ArchiviazioneDirectoryScansioneParameterName
                    Return New ParameterAdmittedValuesStruct With {
                        .Customizable = True,
                        .List = Nothing,
                        .Printers = False,
                        .TableColumnName = "",
                        .TableName = "",
                        .TableOrderBy = "",
                        .TableWhere = "",
                        .Path = True
                    }
                ' Built the same way as the scan-directory entry, with Path set and no table or
                ' list. Both archiving directories are therefore chosen as paths.
                Case ArchiviazioneDirectoryArchiviazioneParameterName
                    Return New ParameterAdmittedValuesStruct With {
                        .Customizable = True,
                        .List = Nothing,
                        .Printers = False,
                        .TableColumnName = "",
                        .TableName = "",
                        .TableOrderBy = "",
                        .TableWhere = "",
                        .Path = True
                    }
            End Select
        End Function
    End Class

    Partial Public Class OrdiniAcquisto
        ''' <summary>
        ''' The common keys repeat the ModelliAcquisto texts character for character. Keeping them
        ''' identical means a key text selects the same setting name in both categories, while
        ''' GetCategoryName tells them apart.
        ''' </summary>
        Public Const OperazioneParameterName As String = "Codice operazione"
        Public Const UniMisRigaModificabileParameterName As String = "U.M. riga modificabile"
        Public Const DescrizioneRigaModificabileParameterName As String = "Descrizione articolo riga modificabile"
        Public Const UsaPannelliArticoliParameterName As String = "Usa videate articoli"
        Public Const PannelliArticoliUtilizzoParameterName As String = "Utilizzo videate articoli"
        Public Const PannelliArticoliVideataInizialeParameterName As String = "Videata iniziale in videate articoli"
        Public Const AcquistoPerConfezioneParameterName As String = "Acquisto per confezione"
        Public Const AcquistoPerConfezioneFocusLottoParameterName As String = "Acquisto per confezione - Focus su Lotto"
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
        Public Const FocusSuDescrizioneSeDescrizioneArticoloTerminaConSpazioParameterName As String = "Focus su descrizione se articolo termina con spazio"
        Public Const ImportazioneRigheContestoSuggeritoParameterName As String = "Importazione righe contesto suggerito"
        Public Const NonBloccareSeCodOpeIncoerenteConSegnoParameterName As String = "Non bloccare se codice operazione incoerente con segno"
        Public Const NonAvvisareSeCodOpeIncoerenteConSegnoParameterName As String = "Non avvisare se codice operazione incoerente con segno"
        Public Const FocusSuStampaInChiusuraParameterName As String = "Focus su stampa in chiusura documento"
        Public Const AttivaBloccoTastieraSuCodArtParameterName As String = "Attiva blocco tastiera su codice articolo"
        Public Const MantieniRigheDettaglioParameterName As String = "Mantieni righe dettaglio su 'Indietro'"
        Public Const EntraInCaricamentoSeDocumentoSenzaRigheParameterName As String = "Entra in caricamento se documento senza righe"

        Public Const ArchiviazioneArchiviaSuCartellaEsploraRisorseParameterName As String = "Archiviazione - Archivia su cartella (Esplora risorse)"
        Public Const ArchiviazioneArchiviaSuSharePointParameterName As String = "Archiviazione - Archivia su Sharepoint"
        Public Const ArchiviazioneDirectoryScansioneParameterName As String = "Archiviazione - Directory scansione"
        Public Const ArchiviazioneDirectoryArchiviazioneParameterName As String = "Archiviazione - Directory archiviazione"
        Public Const ArchiviazioneCostruzioneNomeFileParameterName As String = "Archiviazione - Costruzione nome file #C#R#S#N#D#A"

        '#10307 TFS
        Public Const PreordiniSerieDefaultParameterName As String = "Preordini-Serie di Default"
        ''' <summary>
        ''' Every key of this group starts with "Preordini-", which keeps it distinct from the
        ''' common keys above, such as "Serie di Default" compared with "Preordini-Serie di
        ''' Default".
        ''' </summary>
        Public Const PreordiniIdentificativoDettaglioTipoRecordGestioneAbilitataParameterName As String = "Preordini-Identif. dettaglio tipo record gestione abilitata"
        Public Const PreordiniDepositoAcquisizioneParameterName As String = "Preordini-Deposito acquisizione"
        ''' <summary>
        ''' The key text states the value layout: several deposit types in one string, separated by
        ''' commas.
        ''' </summary>
        Public Const PreordiniTipologieDepositoScortaMinimaSeparateDaVirgolaParameterName As String = "Preordini-Tipologie deposito scorta min. separate da virgola"
        ''' <summary>
        ''' Number of days used when computing quantities from the previous year's sales, as the key
        ''' text states.
        ''' </summary>
        Public Const PreordiniGiorniCalcoloQuantitaSuVendutoAnnoPrecedenteParameterName As String = "Preordini-Giorni calcolo quantità su venduto anno precedente"

        ''' <summary>
        ''' Returns "OrdiniAcquisto", the simple name of this nested type. That name is what sets
        ''' these keys apart from the identically worded ModelliAcquisto keys.
        ''' </summary>
        Public Shared Function GetCategoryName() As String
            Return GetType(OrdiniAcquisto).Name
        End Function

    End Class

End Class
