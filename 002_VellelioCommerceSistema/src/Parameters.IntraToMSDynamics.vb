' Defines the names of configuration parameters as string constants, grouped into category classes
' nested in Parameters, and maps each name to the ParameterTypes value its setting should have. In
' each category, a shared GetParameterType switches on the exact text of a name and returns its
' type. Most categories also have GetCategoryName, which takes the category string from the nested
' class's own type name. LettereRichText can also describe the admitted values for its
' attachment-directory names. A name that a category does not list is passed to
' ErrorMessage.Errore instead of being given a type.
Imports Vellelio.Commerce.Sistema.Utilities
Imports VellelioCommerce.DB
Imports Vellelio.Utilities

Partial Public Class Parameters
    Inherits Vellelio.Utilities.Parameters

#Region "Parameters"

    Partial Public Class Insoluti

        ''' <summary>
        ''' Matching is by the text of the constants and follows the Option Compare setting, which
        ''' is exact under the default binary mode. A name that differs only in letter case or
        ''' spacing therefore falls to Case Else.
        ''' </summary>
        Public Shared Function GetParameterType(parameterName As String) As ParameterTypes
            Select Case parameterName

                ' Every text-valued setting shares this one case, so a new string parameter only
                ' needs its constant appended here.
                Case LuogoEmissioneParameterName, SollecitoOggettoParameterName, ComunicazioneInsolutiOggettoParameterName, SollecitoUfficioAmministrativoFirmaParameterName, ComunicazioneUfficioAmministrativoFirmaParameterName, SollecitoBancaEstremiParameterName, ComunicazioneBancaEstremiParameterName, SollecitoFraseEstremiParameterName, ComunicazioneFraseParameterName
                    Return ParameterTypes.String

                ' This is the only Decimal here, so an amount such as 1.50 keeps its fractional
                ' part instead of being rounded like an Integer.
                Case SpesePerEffettoParameterName
                    Return ParameterTypes.Decimal

                ' The suggested payment is typed as a whole number.
                Case PagamentoSuggeritoParameterName

                    Return ParameterTypes.Integer

                ' This is the single on/off setting of this category.
                Case NumeroOriginaleSuECEScadenziarioParameterName
                    Return ParameterTypes.Boolean

                ' An unknown name is passed to ErrorMessage.Errore with that name as its argument,
                ' and no case here picks a type for it.
                Case Else
                    ErrorMessage.Errore(parameterName)
            End Select
        End Function

    End Class

    ''' <summary>
    ''' Holds a customs section code, a quarterly flag, and settings that come in purchase/sale
    ''' pairs (acquisti and vendite). Both members of each pair always get the same type.
    ''' </summary>
    Public Class Intra

        ''' <summary>
        ''' Typed as Integer in GetParameterType, so it is compared and stored as a number, not as
        ''' free text.
        ''' </summary>
        Public Const CodiceSezioneDoganaleDiAppartenenzaParameterName As String = "Codice sezione doganale di appartenenza"
        Public Const ArticoliAccessoriAcquistiDaRipartireInProporzioneParameterName As String = "Articoli accessori acquisti da ripartire in proporzione"
        Public Const ArticoliAccessoriVenditeDaRipartireInProporzioneParameterName As String = "Articoli accessori vendite da ripartire in proporzione"
        ''' <summary>
        ''' This is the only Boolean among the Intra settings.
        ''' </summary>
        Public Const TrasmissioneTrimestraleParameterName As String = "Trasmissione trimestrale"
        ''' <summary>
        ''' The name text says the values are separated by spaces, but the type is plain String, so
        ''' whoever reads the value must split the list.
        ''' </summary>
        Public Const SerieAmmesseAcquistiParameterName As String = "Elenco serie ammesse per acquisti (separate da spazi)"
        Public Const SerieAmmesseVenditeParameterName As String = "Elenco serie ammesse per vendite (separate da spazi)"
        ''' <summary>
        ''' These are plain String lists of codes, with separate lists for purchases and sales.
        ''' </summary>
        Public Const OperazioniDiRettificaAcquistiParameterName As String = "Elenco codici operazione di rettifica acquisti"
        Public Const OperazioniDiRettificaVenditeParameterName As String = "Elenco codici operazione di rettifica vendite"
        ''' <summary>
        ''' Purchases and sales have separate path parameters, so the two output files can be placed
        ''' independently.
        ''' </summary>
        Public Const PercorsoFileOutputAcquistiParameterName As String = "Percorso file scambi.cee per acquisti"
        Public Const PercorsoFileOutputVenditeParameterName As String = "Percorso file scambi.cee per vendite"

        ''' <summary>
        ''' Returns the simple name of the nested type, "Intra", not "Parameters". Renaming this
        ''' class changes the category string that callers receive.
        ''' </summary>
        Public Shared Function GetCategoryName() As String
            Return GetType(Intra).Name
        End Function

        ''' <summary>
        ''' All ten names declared in Intra have a case: one Integer, one Boolean, and eight Strings
        ''' spread over two cases.
        ''' </summary>
        Public Shared Function GetParameterType(parameterName As String) As ParameterTypes
            Select Case parameterName

                Case CodiceSezioneDoganaleDiAppartenenzaParameterName
                    Return ParameterTypes.Integer

                ' This String case and the one below return the same value, so moving a name from
                ' one to the other does not change the result.
                Case ArticoliAccessoriAcquistiDaRipartireInProporzioneParameterName, ArticoliAccessoriVenditeDaRipartireInProporzioneParameterName
                    Return ParameterTypes.String

                Case TrasmissioneTrimestraleParameterName
                    Return ParameterTypes.Boolean

                Case SerieAmmesseAcquistiParameterName, SerieAmmesseVenditeParameterName, OperazioniDiRettificaAcquistiParameterName, OperazioniDiRettificaVenditeParameterName, PercorsoFileOutputAcquistiParameterName, PercorsoFileOutputVenditeParameterName
                    Return ParameterTypes.String

                Case Else
                    ErrorMessage.Errore(parameterName)
            End Select
        End Function

    End Class

    ''' <summary>
    ''' Settings for three kinds of letter, with the kind as a prefix in each name. The two insoluto
    ''' kinds have nine names each. The compensation letter has five, with no agent identifier,
    ''' expense description, spool server or charge amount.
    ''' </summary>
    Public Class LettereRichText

        Public Const LetteraInsolutoMailNomeAllegatoParameterName As String = "Lettera insoluto - Nome allegato"
        Public Const LetteraInsolutoMailDirectoryAllegatoParameterName As String = "Lettera insoluto - Directory allegato"
        Public Const LetteraInsolutoMailOggettoParameterName As String = "Lettera insoluto - Oggetto mail"
        Public Const LetteraInsolutoMailTestoParameterName As String = "Lettera insoluto - Testo mail"
        Public Const LetteraInsolutoMailIdentificativoClienteParameterName As String = "Lettera insoluto - Identificativo mail cliente"
        Public Const LetteraInsolutoMailIdentificativoAgenteParameterName As String = "Lettera insoluto - Identificativo mail agente"
        Public Const LetteraInsolutoDescrizioneSpeseParameterName As String = "Lettera insoluto - Descrizione spese"
        Public Const LetteraInsolutoSpoolServerDaUtilizzareParameterName As String = "Lettera insoluto - Spool server da utilizzare"
        ''' <summary>
        ''' The charge-per-effect settings, here and for the sollecito, are the only Decimal
        ''' parameters in this class.
        ''' </summary>
        Public Const LetteraInsolutoSpesePerEffettoParameterName As String = "Lettera insoluto - Spese per effetto"
        Public Const SollecitoInsolutoMailNomeAllegatoParameterName As String = "Sollecito insoluto - Nome allegato"
        Public Const SollecitoInsolutoMailDirectoryAllegatoParameterName As String = "Sollecito insoluto - Directory allegato"
        Public Const SollecitoInsolutoMailOggettoParameterName As String = "Sollecito insoluto - Oggetto mail"
        Public Const SollecitoInsolutoMailTestoParameterName As String = "Sollecito insoluto - Testo mail"
        Public Const SollecitoInsolutoMailIdentificativoClienteParameterName As String = "Sollecito insoluto - Identificativo mail cliente"
        Public Const SollecitoInsolutoMailIdentificativoAgenteParameterName As String = "Sollecito insoluto - Identificativo mail agente"
        Public Const SollecitoInsolutoDescrizioneSpeseParameterName As String = "Sollecito insoluto - Descrizione spese"
        Public Const SollecitoInsolutoSpoolServerDaUtilizzareParameterName As String = "Sollecito insoluto - Spool server da utilizzare"
        Public Const SollecitoInsolutoSpesePerEffettoParameterName As String = "Sollecito insoluto - Spese per effetto"

        Public Const LetteraDiCompensazioneMailNomeAllegatoParameterName As String = "Lettera di Compensazione - Nome allegato"
        Public Const LetteraDiCompensazioneMailDirectoryAllegatoParameterName As String = "Lettera di Compensazione - Directory allegato"
        Public Const LetteraDiCompensazioneMailIdentificativoClienteParameterName As String = "Lettera di Compensazione - Identificativo mail cliente"
        Public Const LetteraDiCompensazioneMailOggettoParameterName As String = "Lettera di Compensazione - Oggetto mail"
        Public Const LetteraDiCompensazioneMailTestoParameterName As String = "Lettera di Compensazione - Testo mail"

        ''' <summary>
        ''' Returns "LettereRichText", taken from the type name, so renaming the class changes the
        ''' category string.
        ''' </summary>
        Public Shared Function GetCategoryName() As String
            Return GetType(LettereRichText).Name
        End Function

        ''' <summary>
        ''' Covers all 23 names of this class. Twenty-one of them fall into the String case, and the
        ''' two per-effect charges fall into the Decimal case.
        ''' </summary>
        Public Shared Function GetParameterType(parameterName As String) As ParameterTypes
            Select Case parameterName

                Case LetteraDiCompensazioneMailNomeAllegatoParameterName, LetteraDiCompensazioneMailDirectoryAllegatoParameterName, LetteraDiCompensazioneMailOggettoParameterName, LetteraDiCompensazioneMailTestoParameterName, LetteraDiCompensazioneMailIdentificativoClienteParameterName, LetteraInsolutoMailNomeAllegatoParameterName, LetteraInsolutoMailDirectoryAllegatoParameterName, LetteraInsolutoMailOggettoParameterName, LetteraInsolutoMailTestoParameterName, LetteraInsolutoMailIdentificativoClienteParameterName, LetteraInsolutoDescrizioneSpeseParameterName, LetteraInsolutoMailIdentificativoAgenteParameterName, LetteraInsolutoSpoolServerDaUtilizzareParameterName, SollecitoInsolutoMailNomeAllegatoParameterName, SollecitoInsolutoMailDirectoryAllegatoParameterName, SollecitoInsolutoMailOggettoParameterName, SollecitoInsolutoMailTestoParameterName, SollecitoInsolutoMailIdentificativoClienteParameterName, SollecitoInsolutoDescrizioneSpeseParameterName, SollecitoInsolutoMailIdentificativoAgenteParameterName, SollecitoInsolutoSpoolServerDaUtilizzareParameterName
                    Return ParameterTypes.String

                Case LetteraInsolutoSpesePerEffettoParameterName, SollecitoInsolutoSpesePerEffettoParameterName
                    Return ParameterTypes.Decimal

                Case Else
                    ErrorMessage.Errore(parameterName)
            End Select
        End Function

        ''' <summary>
        ''' Only the three attachment-directory names produce a described structure. Any other name
        ''' leaves the Select without a Return, so the caller receives the default value of the
        ''' return type.
        ''' </summary>
        Public Shared Function GetParameterAdmittedValues(parameterName As String) As ParameterAdmittedValuesStruct
            Select Case parameterName

                Case LetteraInsolutoMailDirectoryAllegatoParameterName, SollecitoInsolutoMailDirectoryAllegatoParameterName, LetteraDiCompensazioneMailDirectoryAllegatoParameterName
                    ' Marks the value as a customisable path. There is no value List, Printers is
                    ' off, and the table lookup fields are left empty.
                    Return New ParameterAdmittedValuesStruct With {.Customizable = True, .List = Nothing, .Printers = False, .TableColumnName = "", .TableName = "", .TableOrderBy = "", .TableWhere = "", .Path = True}

            End Select
        End Function

    End Class

    ''' <summary>
    ''' Price-list settings. Four of them identify lists by number, and the rest are descriptions,
    ''' display toggles and lists of lists, all used in the article inquiry.
    ''' </summary>
    Public Class Listini

        Public Const VenditaStandardParameterName As String = "Standard di vendita"
        Public Const ListinoAcquistoParameterName As String = "Listino d'acquisto"
        Public Const ListinoPubblicoParameterName As String = "Listino al pubblico"
        Public Const ListinoVenditaParameterName As String = "Listino di vendita"
        ''' <summary>
        ''' Despite holding several lists, this is one String; its name says it is meant for an "in"
        ''' clause.
        ''' </summary>
        Public Const ListiniStandardParameterName As String = "Elenco per 'clausola in' dei listini non personalizzati"
        Public Const ListinoAcquistoDescrizioneIndagineArticoliParameterName As String = "Descrizione listino d'acquisto in indagine articoli"
        Public Const ListinoPubblicoDescrizioneIndagineArticoliParameterName As String = "Descrizione listino al pubblico in indagine articoli"
        Public Const ListinoVenditaDescrizioneIndagineArticoliParameterName As String = "Descrizione listino di vendita in indagine articoli"
        Public Const ListinoPubblicoVisualizzatoIndagineArticoliParameterName As String = "Visualizza listino al pubblico in indagine articoli"
        Public Const ListinoAcquistoVisualizzatoIndagineArticoliParameterName As String = "Visualizza listino d'acquisto in indagine articoli"
        Public Const ListinoVenditaVisualizzatoIndagineArticoliParameterName As String = "Visualizza listino di vendita in indagine articoli"
        Public Const ListinoPersonalizzatoVisualizzatoIndagineArticoliParameterName As String = "Visualizza listino personalizzato in indagine articoli"
        Public Const ListinoDeselezionaTuttiAdOgniSearchIndagineArticoliParameterName As String = "Deseleziona listini ad ogni ricerca in indagine articoli"
        ''' <summary>
        ''' A comma-separated list kept as a single String, so parsing it is left to the reader of
        ''' the value.
        ''' </summary>
        Public Const ListiniProtettiDaPasswordParameterName As String = "Elenco listini protetti da password separati da virgola"

        Public Shared Function GetCategoryName() As String
            Return GetType(Listini).Name
        End Function

        ''' <summary>
        ''' All 14 names are covered: 4 Integers, 5 Booleans, and 5 Strings spread over two cases.
        ''' </summary>
        Public Shared Function GetParameterType(parameterName As String) As ParameterTypes
            Select Case parameterName

                Case VenditaStandardParameterName, ListinoAcquistoParameterName, ListinoPubblicoParameterName, ListinoVenditaParameterName
                    Return ParameterTypes.Integer

                Case ListiniStandardParameterName, ListinoAcquistoDescrizioneIndagineArticoliParameterName, ListinoPubblicoDescrizioneIndagineArticoliParameterName, ListinoVenditaDescrizioneIndagineArticoliParameterName
                    Return ParameterTypes.String

                Case ListinoPubblicoVisualizzatoIndagineArticoliParameterName, ListinoAcquistoVisualizzatoIndagineArticoliParameterName, ListinoVenditaVisualizzatoIndagineArticoliParameterName, ListinoPersonalizzatoVisualizzatoIndagineArticoliParameterName, ListinoDeselezionaTuttiAdOgniSearchIndagineArticoliParameterName
                    Return ParameterTypes.Boolean

                Case ListiniProtettiDaPasswordParameterName
                    Return ParameterTypes.String

                Case Else
                    ErrorMessage.Errore(parameterName)
            End Select
        End Function

    End Class

    ''' <summary>
    ''' Warehouse settings: a starting date, a price list for FIFO valuation, field-hiding flags and
    ''' prima nota options.
    ''' </summary>
    Public Class Magazzino

        ''' <summary>
        ''' The only DateTime parameter in this file.
        ''' </summary>
        Public Const MovimentiDalParameterName As String = "Movimenti dal"
        Public Const ListinoPerValorizzazioneFifoParameterName As String = "Listino per valorizzazione FIFO"
        Public Const NascondiProduttoreDalControlloArticoloParameterName As String = "Nascondi produttore dal controllo articolo"
        Public Const NascondiBarcodeDalControlloArticoloParameterName As String = "Nascondi barcode dal controllo articolo"
        Public Const NascondiRighelloTGCDalControlloArticoloParameterName As String = "Nascondi righello TGC dal controllo articolo"
        Public Const GruppiFormDiDefaultParameterName As String = "Apri videate con indagine sui Gruppi"
        Public Const VisualizzaAnaliticaInPrimaNotaParameterName As String = "Visualizza analitica in prima nota"
        ''' <summary>
        ''' Kept as a String, unlike the numeric price-list settings elsewhere in this file.
        ''' </summary>
        Public Const PrezzoDaSuggerireInPrimaNotaParameterName As String = "Prezzo da suggerire in prima nota"

        Public Shared Function GetCategoryName() As String
            Return GetType(Magazzino).Name
        End Function

        ''' <summary>
        ''' All 8 names of Magazzino are covered: 1 DateTime, 1 Integer, 5 Booleans and 1 String.
        ''' </summary>
        Public Shared Function GetParameterType(parameterName As String) As ParameterTypes
            Select Case parameterName

                Case MovimentiDalParameterName
                    Return ParameterTypes.DateTime

                Case ListinoPerValorizzazioneFifoParameterName
                    Return ParameterTypes.Integer

                Case NascondiProduttoreDalControlloArticoloParameterName, NascondiBarcodeDalControlloArticoloParameterName, NascondiRighelloTGCDalControlloArticoloParameterName, GruppiFormDiDefaultParameterName, VisualizzaAnaliticaInPrimaNotaParameterName
                    Return ParameterTypes.Boolean

                Case PrezzoDaSuggerireInPrimaNotaParameterName
                    Return ParameterTypes.String

                Case Else
                    ErrorMessage.Errore(parameterName)
            End Select
        End Function

    End Class

    ''' <summary>
    ''' Two operation codes, one for loading and one for unloading stock. Both are typed as Integer.
    ''' </summary>
    Public Class MagazzinoSchedeProduzione

        Public Const OperazioneCaricoParameterName As String = "Codice operazione carico"
        Public Const OperazioneScaricoParameterName As String = "Codice operazione scarico"

        Public Shared Function GetCategoryName() As String
            Return GetType(MagazzinoSchedeProduzione).Name
        End Function

        Public Shared Function GetParameterType(parameterName As String) As ParameterTypes
            Select Case parameterName

                Case OperazioneCaricoParameterName, OperazioneScaricoParameterName
                    Return ParameterTypes.Integer

                Case Else
                    ErrorMessage.Errore(parameterName)
            End Select
        End Function

    End Class

    ''' <summary>
    ''' Two text settings, a company name and a file location, both typed as String.
    ''' </summary>
    Public Class MSDynamics

        Public Const CompanyNameParameterName As String = "Nome società"
        Public Const UbicazioneFileABICABUnicreditParameterName As String = "Ubicazione file ABICAB Unicredit"

        Public Shared Function GetCategoryName() As String
            Return GetType(MSDynamics).Name
        End Function

        Public Shared Function GetParameterType(parameterName As String) As ParameterTypes
            Select Case parameterName

                Case CompanyNameParameterName, UbicazioneFileABICABUnicreditParameterName
                    Return ParameterTypes.String

                Case Else
                    ErrorMessage.Errore(parameterName)
            End Select
        End Function

    End Class

    Partial Public Class OrdiniDaStorico

        ''' <summary>
        ''' Only the parameter names are declared in this class body, and there is no
        ''' GetParameterType case for them here.
        ''' </summary>
        Public Const GiorniStoricoParameterName As String = "Giorni storico"
        ''' <summary>
        ''' The name text says the codes are separated by commas, so a reader of this value has to
        ''' split on ','.
        ''' </summary>
        Public Const ElencoCodiciOperazioneParameterName As String = "Elenco codici operazione (separati da ',')"

    End Class

#End Region

End Class
