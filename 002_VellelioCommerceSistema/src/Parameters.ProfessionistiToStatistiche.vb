' Groups application settings into categories, one nested class per category, under a Parameters
' class that inherits Vellelio.Utilities.Parameters. Each category holds its parameter names as
' string constants and returns its own type name as the category key. Most categories also map
' each parameter name to a ParameterTypes value with a Select Case, and hand any name that matches
' no case to ErrorMessage.Errore. RegistriIVA also supplies help text and admitted-value
' descriptors for its Comunicazioni periodiche settings. The constant text is both the label a
' user sees and the key these lookups compare against, so editing the wording changes which names
' are accepted.
Partial Public Class Parameters
    Inherits Vellelio.Utilities.Parameters

    Partial Public Class OrdiniDaStorico

        ''' <summary>
        ''' Type.Name gives the bare name "OrdiniDaStorico" without the enclosing Parameters class,
        ''' so renaming the class changes the category key returned here.
        ''' </summary>
        Public Shared Function GetCategoryName() As String
            Return (GetType(OrdiniDaStorico)).Name
        End Function

        ''' <summary>
        ''' The name is compared with the two parameter-name constants of this category.
        ''' GiorniStorico reads as Integer and ElencoCodiciOperazione reads as String.
        ''' </summary>
        Public Shared Function GetParameterType(ByVal parameterName As String) As Parameters.ParameterTypes
            Select Case parameterName
                Case GiorniStoricoParameterName : Return ParameterTypes.Integer
                Case ElencoCodiciOperazioneParameterName : Return ParameterTypes.String
            End Select
            ' Reached only when the name matched no Case, for example a misspelt or reworded name.
            ' The unrecognised name is passed to ErrorMessage.Errore.
            ErrorMessage.Errore(parameterName)
        End Function

    End Class

    Public Class Professionisti

        ''' <summary>
        ''' The quoted text is both the display label and the value GetParameterType matches.
        ''' Changing even one letter makes the stored name fall through to ErrorMessage.Errore.
        ''' </summary>
        Public Const UfficioAmministrativoFirmaParameterName As String = "Firma ufficio amministrativo"
        Public Const GirocontoRitenuteDurantePrimaNotaParameterName As String = "Giroconta le ritente IRPEF durante la prima nota"

        ''' <summary>
        ''' Returns "Professionisti", the simple type name, as the category key.
        ''' </summary>
        Public Shared Function GetCategoryName() As String
            Return (GetType(Professionisti)).Name
        End Function

        ''' <summary>
        ''' The signature text is typed String and the IVA-withholding transfer flag is typed
        ''' Boolean. No other name is accepted.
        ''' </summary>
        Public Shared Function GetParameterType(ByVal parameterName As String) As Parameters.ParameterTypes
            Select Case parameterName
                Case UfficioAmministrativoFirmaParameterName : Return ParameterTypes.String
                Case GirocontoRitenuteDurantePrimaNotaParameterName : Return ParameterTypes.Boolean
            End Select
            ErrorMessage.Errore(parameterName)
        End Function

    End Class

    ''' <summary>
    ''' Besides the type mapping, this category has GetParameterHelp and GetParameterAdmittedValues.
    ''' Both add detail only for the Comunicazioni periodiche entries.
    ''' </summary>
    Public Class RegistriIVA

        Public Const NonStamparePartitaIvaSuRegistroVenditaParameterName As String = "Non stampare partita Iva su registro vendita"
        Public Const NonStamparePartitaIvaSuRegistroAcquistoParameterName As String = "Non stampare partita Iva su registro acquisto"
        ''' <summary>
        ''' The four numbering flags come in purchase and sales pairs, one for putting the year
        ''' before the number and one for putting the series after it. All four are typed Boolean.
        ''' </summary>
        Public Const SuNumeroRegistroAcquistoAnteponiAnnoParameterName As String = "Anteponi l'anno al numero su registro acquisto"
        Public Const SuNumeroRegistroVenditaAnteponiAnnoParameterName As String = "Anteponi l'anno al numero su registro vendita"
        Public Const SuNumeroRegistroAcquistoPosponiSerieParameterName As String = "Posponi la serie al numero su registro acquisto"
        Public Const SuNumeroRegistroVenditaPosponiSerieParameterName As String = "Posponi la serie al numero su registro vendita"
        Public Const IvaDifferitaGestioneParameterName As String = "Gestione dell'IVA differita"
        ''' <summary>
        ''' This is the only Decimal-typed parameter in this category.
        ''' </summary>
        Public Const ImportoMassimoIvaDebitoDaNonVersareParameterName As String = "Importo massimo Iva a debito da non versare"

        ''' <summary>
        ''' The Comunicazioni periodiche settings come in two groups, the declarant and the
        ''' appointed sender. Their two numeric codes are typed Integer, but the values offered for
        ''' them come as strings from GetParameterAdmittedValues.
        ''' </summary>
        Public Const ComunicazioniPeriodicheDichiaranteCodiceFiscaleParameterName As String = "Comunicazioni periodiche - Dichiarante C.F."
        Public Const ComunicazioniPeriodicheDichiaranteCodiceCaricaParameterName As String = "Comunicazioni periodiche - Dichiarante Codice Carica"
        Public Const ComunicazioniPeriodicheDichiaranteCodiceFiscaleSocietaParameterName As String = "Comunicazioni periodiche - Dichiarante C.F. Società"
        Public Const ComunicazioniPeriodichePathSalvataggioFileXMLParameterName As String = "Comunicazioni periodiche - Path salvataggio file XML"
        Public Const ComunicazioniPeriodicheSoggettoIncaricatoCodiceFiscaleParameterName As String = "Comunicazioni periodiche - Soggetto incaricato C.F."
        Public Const ComunicazioniPeriodicheSoggettoIncaricatoImpegnoPresentazioneParameterName As String = "Comunicazioni periodiche - Soggetto incaricato impegno"
        Public Const ComunicazioniPeriodicheSoggettoIncaricatoParameterName As String = "Comunicazioni periodiche - Soggetto incaricato"

        Public Shared Function GetCategoryName() As String
            Return (GetType(RegistriIVA)).Name
        End Function

        ''' <summary>
        ''' The six printing and numbering flags, the deferred-IVA flag and SoggettoIncaricato are
        ''' Boolean. The threshold amount is Decimal. The fiscal codes and the XML folder are
        ''' String. The carica and impegno codes are Integer.
        ''' </summary>
        Public Shared Function GetParameterType(ByVal parameterName As String) As Parameters.ParameterTypes
            Select Case parameterName
                Case NonStamparePartitaIvaSuRegistroVenditaParameterName : Return ParameterTypes.Boolean
                Case NonStamparePartitaIvaSuRegistroAcquistoParameterName : Return ParameterTypes.Boolean
                Case SuNumeroRegistroAcquistoAnteponiAnnoParameterName : Return ParameterTypes.Boolean
                Case SuNumeroRegistroVenditaAnteponiAnnoParameterName : Return ParameterTypes.Boolean
                Case SuNumeroRegistroAcquistoPosponiSerieParameterName : Return ParameterTypes.Boolean
                Case SuNumeroRegistroVenditaPosponiSerieParameterName : Return ParameterTypes.Boolean
                Case IvaDifferitaGestioneParameterName : Return ParameterTypes.Boolean
                Case ImportoMassimoIvaDebitoDaNonVersareParameterName : Return ParameterTypes.Decimal
                Case ComunicazioniPeriodicheDichiaranteCodiceFiscaleParameterName : Return ParameterTypes.String
                ' The type is Integer, yet GetParameterAdmittedValues lists the choices as the
                ' strings "1" to "7". Both must cover the same codes.
                Case ComunicazioniPeriodicheDichiaranteCodiceCaricaParameterName : Return ParameterTypes.Integer
                Case ComunicazioniPeriodicheDichiaranteCodiceFiscaleSocietaParameterName : Return ParameterTypes.String
                Case ComunicazioniPeriodichePathSalvataggioFileXMLParameterName : Return ParameterTypes.String
                Case ComunicazioniPeriodicheSoggettoIncaricatoCodiceFiscaleParameterName : Return ParameterTypes.String
                Case ComunicazioniPeriodicheSoggettoIncaricatoParameterName : Return ParameterTypes.Boolean
                Case ComunicazioniPeriodicheSoggettoIncaricatoImpegnoPresentazioneParameterName : Return ParameterTypes.Integer
            End Select
            ErrorMessage.Errore(parameterName)
        End Function

        ''' <summary>
        ''' Seven Comunicazioni periodiche names get help text, with lines joined by CrLf(). Every
        ''' other name, including this category's flags and the IVA threshold, gets an empty string.
        ''' </summary>
        Public Shared Function GetParameterHelp(ByVal parameterName As String) As String
            Select Case parameterName
                Case ComunicazioniPeriodicheDichiaranteCodiceFiscaleParameterName
                    Return "Impostare il Codice Fiscale del dichiarante" & CrLf() & _
                     "(solitamente il titolare della ditta)"
                ' The seven numbered lines here match, one for one, the List {"1".."7"} built in
                ' GetParameterAdmittedValues. Adding or removing a carica code means changing both
                ' places.
                Case ComunicazioniPeriodicheDichiaranteCodiceCaricaParameterName
                    Return "Impostare il valore intero relativo alla carica del dichiarante:" & CrLf() & _
                        "1 - Rappresentante legale, negoziale o di fatto, socio amministratore" & CrLf() & _
                        "2 - Rappresentante di minore, inabilitato o interdetto, ovvero curatore eredità, amministratore dell'eredità" & CrLf() & _
                        "3 - Curatore fallimentare" & CrLf() & _
                        "4 - Commissario liquidatore" & CrLf() & _
                        "5 - Commissario giudiziale" & CrLf() & _
                        "6 - Rappresentante fiscale di soggetto non residente" & CrLf() & _
                        "7 - Erede"

                ' The 11-character length is given only as advice to the user. Nothing in this
                ' method checks it.
                Case ComunicazioniPeriodicheDichiaranteCodiceFiscaleSocietaParameterName
                    Return "Non obbligatorio, deve essere di 11 caratteri"

                ' This text goes with the Path flag that GetParameterAdmittedValues sets for the
                ' same parameter.
                Case ComunicazioniPeriodichePathSalvataggioFileXMLParameterName
                    Return "Impostare la cartella in cui verrà salvato il file xml della comunicazione" & CrLf() & _
                       "da firmare e inviare all'Agenzia delle Entrate"

                Case ComunicazioniPeriodicheSoggettoIncaricatoCodiceFiscaleParameterName
                    Return "Impostare il Codice Fiscale del soggetto incaricato all'invio della comunicazione all'Agenzia delle Entrate" & CrLf() & _
                     "(solitamente il commercialista)"
                Case ComunicazioniPeriodicheSoggettoIncaricatoParameterName
                    Return "Selezionare se la comunicazione viene inviata all'Agenzia delle Entrate da un soggetto incaricato" & CrLf() & _
                     "(solitamente il commercialista)"
                ' Options 1 and 2 here match the two-entry List that GetParameterAdmittedValues
                ' returns for this parameter.
                Case ComunicazioniPeriodicheSoggettoIncaricatoImpegnoPresentazioneParameterName
                    Return "Impostare il valore intero relativo al soggetto che predispone la dichiarazione:" & CrLf() & _
                    "1 - La dichiarazione è stata predisposta dal contribuente" & CrLf() & _
                    "2 - La dichiarazione è stata predisposta da chi effettua l'invio"

                ' Unknown names get an empty string rather than Nothing, so a caller can show the
                ' result directly.
                Case Else
                    Return ""

            End Select
        End Function



        ''' <summary>
        ''' Builds a value descriptor for three parameters. The two coded ones get a fixed List with
        ''' Customizable False. The XML folder gets no List, with Customizable and Path set True. In
        ''' all three, Printers stays False and every Table field stays empty.
        ''' </summary>
        Public Shared Function GetParameterAdmittedValues(ByVal parameterName As String) As ParameterAdmittedValuesStruct
            Select Case parameterName
                Case ComunicazioniPeriodicheDichiaranteCodiceCaricaParameterName
                    ' A new descriptor is created for each call, so callers never share the same
                    ' List array.
                    Dim ris As New ParameterAdmittedValuesStruct
                    ris.Customizable = False
                    ' Seven codes kept as strings, each matching a numbered line of the help text.
                    ' For example, "3" corresponds to the "Curatore fallimentare" line.
                    ris.List = New String() {"1", "2", "3", "4", "5", "6", "7"}
                    ris.Printers = False
                    ris.TableColumnName = ""
                    ris.TableName = ""
                    ris.TableOrderBy = ""
                    ris.TableWhere = ""
                    ris.Path = False
                    Return ris
                Case ComunicazioniPeriodicheSoggettoIncaricatoImpegnoPresentazioneParameterName
                    Dim ris As New ParameterAdmittedValuesStruct
                    ris.Customizable = False
                    ' Only two choices, matching the two options in the help text for this
                    ' parameter.
                    ris.List = New String() {"1", "2"}
                    ris.Printers = False
                    ris.TableColumnName = ""
                    ris.TableName = ""
                    ris.TableOrderBy = ""
                    ris.TableWhere = ""
                    ris.Path = False
                    Return ris
                Case ComunicazioniPeriodichePathSalvataggioFileXMLParameterName
                    Dim ris As New ParameterAdmittedValuesStruct
                    ' No fixed List here. Path is True, in line with the help text that asks for
                    ' the save folder of the XML file.
                    ris.Customizable = True
                    ris.List = Nothing
                    ris.Printers = False
                    ris.TableColumnName = ""
                    ris.TableName = ""
                    ris.TableOrderBy = ""
                    ris.TableWhere = ""
                    ris.Path = True
                    Return ris
                ' Any other name, including every parameter typed Boolean or Decimal above, gets a
                ' newly constructed descriptor with none of its fields assigned here.
                Case Else
                    Return New ParameterAdmittedValuesStruct
            End Select
        End Function

    End Class

    ''' <summary>
    ''' Holds save locations, each one a String. GenericoName has no ParameterName suffix but is
    ''' matched and typed just like the other entries.
    ''' </summary>
    Public Class SalvaSuFile

        Public Const GenericoName As String = "Generico"

        ''' <summary>
        ''' The six entries cover bank distinte, EDI documents, fax and e-mail attachments and
        ''' SharePoint archiving. Each text is also its lookup key.
        ''' </summary>
        Public Const DistinteRibaParameterName As String = "Distinte Riba"
        Public Const DistinteBonificiParameterName As String = "Distinte Bonifici"
        Public Const DocumentiEDIParameterName As String = "Documenti EDI"
        Public Const InvioFaxAllegatiParameterName As String = "Allegati Fax"
        Public Const InvioEmailAllegatiParameterName As String = "Allegati Email"
        Public Const ArchiviazioneSuSharePointParameterName As String = "Archiviazione su SharePoint"

        Public Shared Function GetCategoryName() As String
            Return GetType(SalvaSuFile).Name
        End Function


        ''' <summary>
        ''' All seven names map to String, for example "Allegati Email" to ParameterTypes.String.
        ''' Any other name goes to ErrorMessage.Errore.
        ''' </summary>
        Public Shared Function GetParameterType(ByVal parameterName As String) As Parameters.ParameterTypes
            Select Case parameterName
                Case GenericoName : Return ParameterTypes.String
                Case DistinteRibaParameterName : Return ParameterTypes.String
                Case DistinteBonificiParameterName : Return ParameterTypes.String
                Case DocumentiEDIParameterName : Return ParameterTypes.String
                Case InvioFaxAllegatiParameterName : Return ParameterTypes.String
                Case InvioEmailAllegatiParameterName : Return ParameterTypes.String
                Case ArchiviazioneSuSharePointParameterName : Return ParameterTypes.String
            End Select
            ErrorMessage.Errore(parameterName)
        End Function
    End Class

    ''' <summary>
    ''' Settings for the payment schedule and the letters chasing unpaid items. The display flags
    ''' come in customer and supplier pairs.
    ''' </summary>
    Public Class Scadenziario

        Public Const TestoVariabileInsolutiParameterName As String = "Testo variabile su sollecito insoluti"
        Public Const FirmatarioParameterName As String = "Firmatario"
        Public Const ClientiEsponiTotaleDocumentoParameterName As String = "Clienti esponi totale documento"
        Public Const ClientiEliminaAnnoDocumentoParameterName As String = "Clienti elimina anno documento"
        Public Const FornitoriEsponiTotaleDocumentoParameterName As String = "Fornitori esponi totale documento"
        Public Const FornitoriEliminaAnnoDocumentoParameterName As String = "Fornitori elimina anno documento"
        Public Const AnnotazioneClienteSuScadenziarioParameterName As String = "Annotazione cliente su scadenziario"
        Public Const AnnotazioneFornitoreSuScadenziarioParameterName As String = "Annotazione fornitore su scadenziario"

        Public Shared Function GetCategoryName() As String
            Return (GetType(Scadenziario)).Name
        End Function

        ''' <summary>
        ''' The variable text, signatory and the two annotation entries are String. The four
        ''' customer and supplier flags, for showing the document total and removing the document
        ''' year, are Boolean.
        ''' </summary>
        Public Shared Function GetParameterType(ByVal parameterName As String) As Parameters.ParameterTypes
            Select Case parameterName
                Case TestoVariabileInsolutiParameterName : Return ParameterTypes.String
                Case FirmatarioParameterName : Return ParameterTypes.String
                Case ClientiEsponiTotaleDocumentoParameterName : Return ParameterTypes.Boolean
                Case ClientiEliminaAnnoDocumentoParameterName : Return ParameterTypes.Boolean
                Case FornitoriEsponiTotaleDocumentoParameterName : Return ParameterTypes.Boolean
                Case FornitoriEliminaAnnoDocumentoParameterName : Return ParameterTypes.Boolean
                Case AnnotazioneClienteSuScadenziarioParameterName : Return ParameterTypes.String
                Case AnnotazioneFornitoreSuScadenziarioParameterName : Return ParameterTypes.String
            End Select
            ErrorMessage.Errore(parameterName)
        End Function

    End Class

    ''' <summary>
    ''' Only two entries, Prefisso and Serie, both typed String.
    ''' </summary>
    Public Class SSCC

        Public Const PrefissoParameterName As String = "Prefisso"
        Public Const SerieParameterName As String = "Serie"

        Public Shared Function GetCategoryName() As String
            Return (GetType(SSCC)).Name
        End Function

        ''' <summary>
        ''' Both names map to String. Any other name, including a differently capitalised one, goes
        ''' to ErrorMessage.Errore under the comparison mode in force.
        ''' </summary>
        Public Shared Function GetParameterType(ByVal parameterName As String) As Parameters.ParameterTypes
            Select Case parameterName
                Case PrefissoParameterName : Return ParameterTypes.String
                Case SerieParameterName : Return ParameterTypes.String
            End Select
            ErrorMessage.Errore(parameterName)
        End Function

    End Class

    Public Class Spesometro

        ''' <summary>
        ''' The space-separated format is stated only in the parameter name. The value is a single
        ''' String, and nothing here splits it into items.
        ''' </summary>
        Public Const SerieVenditaDaIncludereElencoParameterName As String = "Elenco serie vendita da includere (separate da spazio)"
        Public Const SerieAcquistoDaIncludereElencoParameterName As String = "Elenco serie acquisto da includere (separate da spazio)"
        ''' <summary>
        ''' These names use the abbreviations "vend." and "acq.". Lookups compare the exact
        ''' abbreviated text, not the full words used in the two entries above.
        ''' </summary>
        Public Const SerieVenditaAggiunteInTotaliElencoParameterName As String = "Elenco serie vend. aggiunte in totali (separate da spazio)"
        Public Const SerieAcquistoAggiunteInTotaliElencoParameterName As String = "Elenco serie acq. aggiunte in totali (separate da spazio)"
        Public Const CodiciIVADaEscludereElencoParameterName As String = "Elenco codici IVA da escludere (separati da spazio)"

        Public Shared Function GetCategoryName() As String
            Return (GetType(Spesometro)).Name
        End Function


        ''' <summary>
        ''' All five list parameters map to String, so each whole list is stored and returned as one
        ''' value.
        ''' </summary>
        Public Shared Function GetParameterType(ByVal parameterName As String) As Parameters.ParameterTypes
            Select Case parameterName
                Case SerieVenditaDaIncludereElencoParameterName : Return ParameterTypes.String
                Case SerieAcquistoDaIncludereElencoParameterName : Return ParameterTypes.String
                Case SerieVenditaAggiunteInTotaliElencoParameterName : Return ParameterTypes.String
                Case SerieAcquistoAggiunteInTotaliElencoParameterName : Return ParameterTypes.String
                Case CodiciIVADaEscludereElencoParameterName : Return ParameterTypes.String
            End Select
            ErrorMessage.Errore(parameterName)
        End Function

    End Class

    Public Class SplitPayment

        ''' <summary>
        ''' Mastro and Conto are typed Integer, so they hold numeric account identifiers. The IVA
        ''' code list beside them is a single space-separated String.
        ''' </summary>
        Public Const MastroIvaSplitPaymentParameterName As String = "Mastro IVA Split Payment"
        Public Const ContoIvaSplitPaymentParameterName As String = "Conto IVA Split Payment"
        Public Const CodiciIvaSplitPaymentParameterName As String = "Elenco codici IVA Split Payment (separati da spazio)"

        Public Shared Function GetCategoryName() As String
            Return (GetType(SplitPayment)).Name
        End Function

        ''' <summary>
        ''' Two Integer entries and one String entry. Any other name goes to ErrorMessage.Errore.
        ''' </summary>
        Public Shared Function GetParameterType(ByVal parameterName As String) As Parameters.ParameterTypes
            Select Case parameterName
                Case MastroIvaSplitPaymentParameterName : Return ParameterTypes.Integer
                Case ContoIvaSplitPaymentParameterName : Return ParameterTypes.Integer
                Case CodiciIvaSplitPaymentParameterName : Return ParameterTypes.String
            End Select
            ErrorMessage.Errore(parameterName)
        End Function

    End Class

    Public Class Statistiche

        ''' <summary>
        ''' Four list-valued settings. The first three hold IVA codes for exclusion or year-end
        ''' bonuses, and the fourth holds series to leave out of suggestions.
        ''' </summary>
        Public Const ElencoCodiciIvaDaEscludereParameterName As String = "Elenco Codici Iva da escludere nel calcolo delle statistiche"
        Public Const ElencoCodiciIvaDaEscludereInIndagineDocumentiParameterName As String = "Elenco Codici Iva da escludere nell'indagine dei documenti"
        Public Const ElencoCodiciIvaPremiDiFineAnnoParameterName As String = "Elenco Codici Iva dei premi di fine anno"
        Public Const ElencoSerieDaNonSuggerireParameterName As String = "Elenco Serie da non suggerire"
        Public Shared Function GetCategoryName() As String
            Return (GetType(Statistiche)).Name
        End Function


        ''' <summary>
        ''' Every Statistiche entry is String, whatever separator the user puts in the list.
        ''' </summary>
        Public Shared Function GetParameterType(ByVal parameterName As String) As Parameters.ParameterTypes
            Select Case parameterName
                Case ElencoCodiciIvaDaEscludereParameterName : Return ParameterTypes.String
                Case ElencoCodiciIvaDaEscludereInIndagineDocumentiParameterName : Return ParameterTypes.String
                Case ElencoCodiciIvaPremiDiFineAnnoParameterName : Return ParameterTypes.String
                Case ElencoSerieDaNonSuggerireParameterName : Return ParameterTypes.String
            End Select
            ErrorMessage.Errore(parameterName)
        End Function

    End Class


    Partial Public Class Documenti


        ''' <summary>
        ''' Document editor settings, such as autosave, the default document, per-management tables,
        ''' commission rules and the preferred-item history views.
        ''' </summary>
        Public Const SalvataggioAutomaticoParameterName As String = "Salvataggio automatico"
        ''' <summary>
        ''' Per its own label, the interval is measured in seconds.
        ''' </summary>
        Public Const IntervalloDiSalvataggioAutomaticoParameterName As String = "Intervallo di salvataggio automatico (secondi)"
        Public Const DocumentoPredefinitoParameterName As String = "Documento predefinito"
        Public Const TabelleSeparatePerGestioneParameterName As String = "Usa tabelle separate per ogni gestione"
        Public Const ProvvigioneSuArticoliParameterName As String = "Provvigione su articoli"
        Public Const ProvvigioneSuValoreNettoParameterName As String = "Calcolo provvigione sul valore netto di riga"
        Public Const DisattivaMerceATitoloDiScontoParameterName As String = "Disattiva merce a titolo di sconto"
        Public Const ArticoliPreferitiStoricoAcquistiDettaglioDescrizioneParameterName As String = "Articoli preferiti acquisti descrizione dettaglio"
        ''' <summary>
        ''' The purchase and sales history views each have a detail-description setting, a number of
        ''' days of history to include, and a percentage of height for the search area.
        ''' </summary>
        Public Const ArticoliPreferitiStoricoAcquistiGiorniParameterName As String = "Articoli preferiti/storico acquisti giorni storico"
        Public Const ArticoliPreferitiStoricoAcquistiPercentualeAltezzaSearchParameterName As String = "Articoli preferiti/storico acquisti % altezza search"
        Public Const ArticoliPreferitiStoricoVenditeDettaglioDescrizioneParameterName As String = "Articoli preferiti vendite descrizione dettaglio"
        Public Const ArticoliPreferitiStoricoVenditeGiorniParameterName As String = "Articoli preferiti/storico vendite giorni storico"
        Public Const ArticoliPreferitiStoricoVenditePercentualeAltezzaSearchParameterName As String = "Articoli preferiti/storico vendite % altezza search"

        ''' <summary>
        ''' Returns "Documenti", the simple type name, as the category key for the constants above.
        ''' </summary>
        Public Shared Function GetCategoryName() As String
            Return (GetType(Documenti)).Name
        End Function

    End Class


End Class
