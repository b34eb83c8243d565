' Declares the named settings for three parameter categories, DistinteEffettiRIBA, Ditta and
' eCommerce, as nested classes of the partial Parameters class. Each nested class holds string
' constants whose text is the parameter key, and a GetCategoryName that takes the category string
' from the nested type's own name. DistinteEffettiRIBA and Ditta also have a GetParameterType that
' maps each of their keys to the ParameterTypes value it must hold. A caller pairs a category name
' with one of the constants to address a setting and asks GetParameterType which type to expect.
' Names a category does not list are passed to ErrorMessage.Errore.
Imports Vellelio.Utilities

Partial Public Class Parameters
    Inherits Vellelio.Utilities.Parameters

    ''' <summary>
    ''' Six keys covering grouping of effects by due date, the identifier used on detail customers,
    ''' handling of small effects under an amount limit, the bank suggestion and custom bank
    ''' handling on documents; GetParameterType gives the two identifier keys String, the limit
    ''' Decimal and the other three Boolean.
    ''' </summary>
    Public Class DistinteEffettiRIBA

        ''' <summary>
        ''' The constant's text is the key itself, and GetParameterType matches on exactly these
        ''' strings, so editing a value changes the only spelling that lookup accepts; code
        ''' elsewhere that spells the name out by hand would no longer match.
        ''' </summary>
        Public Const RaggruppamentoEffettiPerScadenzaParameterName As String = "Raggruppa per scadenza"
        Public Const RaggruppamentoEffettiPerScadenzaPerClienteDescrizioneParameterName As String = "Identificativo su clienti dettaglio per raggruppamento"
        Public Const RaggruppamentoEffettiGestionePiccoliEffettiParameterName As String = "Gestione piccoli effetti"
        ''' <summary>
        ''' Typed Decimal in GetParameterType, so the limit can hold a fractional amount such as
        ''' 10.50, which an Integer key could not.
        ''' </summary>
        Public Const RaggruppamentoEffettiImportoLimitePiccoliEffettiParameterName As String = "Importo limite per piccoli effetti"
        Public Const SuggerimentoBancaClientiDettaglioParameterName As String = "Identificativo su clienti dettaglio per suggerimento banca"
        Public Const GestionePersonalizzataBancheSuDocumentiParameterName As String = "Gestione personalizzata banche su documenti"


        ''' <summary>
        ''' Type.Name of a nested type omits the enclosing class, so this returns
        ''' "DistinteEffettiRIBA", not "Parameters.DistinteEffettiRIBA"; renaming the class changes
        ''' the category string with it.
        ''' </summary>
        Public Shared Function GetCategoryName() As String
            Return GetType(Parameters.DistinteEffettiRIBA).Name
        End Function


        ''' <summary>
        ''' Select Case compares parameterName against the six constants above, in order, under the
        ''' project's Option Compare setting. For example, passing
        ''' RaggruppamentoEffettiImportoLimitePiccoliEffettiParameterName reaches the fourth Case
        ''' and returns ParameterTypes.Decimal, while any string not among the six goes to Case
        ''' Else.
        ''' </summary>
        Public Shared Function GetParameterType(ByVal parameterName As String) As Parameters.ParameterTypes
            Select Case parameterName
                Case RaggruppamentoEffettiPerScadenzaParameterName : Return ParameterTypes.Boolean
                Case RaggruppamentoEffettiPerScadenzaPerClienteDescrizioneParameterName : Return ParameterTypes.String
                Case RaggruppamentoEffettiGestionePiccoliEffettiParameterName : Return ParameterTypes.Boolean
                Case RaggruppamentoEffettiImportoLimitePiccoliEffettiParameterName : Return ParameterTypes.Decimal
                Case SuggerimentoBancaClientiDettaglioParameterName : Return ParameterTypes.String
                Case GestionePersonalizzataBancheSuDocumentiParameterName : Return ParameterTypes.Boolean
                Case Else
                    ' The unmatched name is handed to ErrorMessage.Errore as its argument; this
                    ' branch has no Return of its own.
                    ErrorMessage.Errore(parameterName)
            End Select

        End Function

    End Class

    ''' <summary>
    ''' Keys for the Ditta category: registry details, ledger master and account codes, fax and mail
    ''' sending, the holiday closure sentence and its dates, search-component and cancel-warning
    ''' switches, the A4 logo file, derived configuration flags, startup warnings, the cutoff date
    ''' and a few display and update switches.
    ''' </summary>
    Public Class Ditta

        Public Const AttivitaParameterName As String = "Descrizione attivita"
        Public Const RagioneSocialeParameterName As String = "Ragione sociale"
        Public Const RagioneSocialeAbbreviataParameterName As String = "Ragione sociale abbreviata"
        Public Const IndirizzoParameterName As String = "Indirizzo"
        Public Const CapParameterName As String = "CAP"
        Public Const CittaParameterName As String = "Citta"
        Public Const ProvinciaParameterName As String = "Provincia"
        Public Const RegistroImpreseParameterName As String = "Registro imprese"
        Public Const REAParameterName As String = "Repertorio economico amministrativo (REA)"
        Public Const PartitaIvaParameterName As String = "Partita iva"
        Public Const CodiceFiscaleParameterName As String = "Codice fiscale"
        Public Const CapitaleSocialeParameterName As String = "Capitale sociale"
        Public Const CodiceDittaParameterName As String = "Codice Ditta"
        ''' <summary>
        ''' The three Mastro keys and the three Conto keys that follow come in matching pairs (IVA
        ''' vendite, IVA acquisti, portafoglio effetti) and all six are typed Integer in
        ''' GetParameterType, so they hold numeric codes rather than text.
        ''' </summary>
        Public Const MastroIvaVenditeParameterName As String = "Mastro IVA vendite"
        Public Const MastroIvaAcquistiParameterName As String = "Mastro IVA acquisti"
        Public Const MastroPortafoglioEffettiParameterName As String = "Mastro portafoglio effetti"
        Public Const ContoIvaVenditeParameterName As String = "Conto IVA vendite"
        Public Const ContoIvaAcquistiParameterName As String = "Conto IVA acquisti"
        Public Const ContoPortafoglioEffettiParameterName As String = "Conto portafoglio effetti"
        Public Const ProduttoreDefaultParameterName As String = "Produttore di default"
        Public Const DescrizionePiePaginaDefaultParameterName As String = "Descrizione piè pagina"
        Public Const InvioFaxSpoolServerParameterName As String = "Invio fax spool server"
        Public Const InvioFaxMittenteParameterName As String = "Invio fax mittente"
        Public Const InvioFaxNumeroParameterName As String = "Invio fax numero"
        Public Const InvioFaxNomeServerParameterName As String = "Invio fax nome server"
        Public Const InvioMailSpoolServerParameterName As String = "Invio mail spool server"
        Public Const InvioMailSmtpMittenteParameterName As String = "Invio mail Smtp mittente"
        Public Const InvioMailSmtpServerParameterName As String = "Invio mail Smtp server"
        ''' <summary>
        ''' Typed String in GetParameterType, not Boolean, so callers read this setting as text even
        ''' though its name suggests an on/off choice.
        ''' </summary>
        Public Const InvioMailSmtpAutenticazioneParameterName As String = "Invio mail Smtp autenticazione"
        Public Const InvioMailSmtpUserNameParameterName As String = "Invio mail Smtp user name"
        Public Const InvioMailSmtpPasswordParameterName As String = "Invio mail Smtp password"
        Public Const InvioMailSmtpFirmaParameterName As String = "Invio mail Smtp firma"
        Public Const InvioMailAllegatoUtilizzaOutlookInteropParameterName As String = "Invio mail allegato - Utilizza sempre Outlook"
        Public Const InvioMailAllegatoUtilizzaOutlookNomeFirmaParameterName As String = "Invio mail allegato - Nome firma di Outlook"
        Public Const ChiusuraPerFerieParameterName As String = "Frase chiusura per ferie"
        ''' <summary>
        ''' The DAL and AL keys are both DateTime, while the sentence under
        ''' ChiusuraPerFerieParameterName is a String; these are three separate settings, each read
        ''' with its own type.
        ''' </summary>
        Public Const ChiusuraPerFerieDalParameterName As String = "Stampa frase chiusura per ferie DAL"
        Public Const ChiusuraPerFerieAlParameterName As String = "Stampa frase chiusura per ferie AL"
        Public Const NascondiPulsanteEsportaInComponenteSearchParameterName As String = "Nascondi pulsante esporta in componente search"
        Public Const NascondiPulsanteConfiguraInComponenteSearchParameterName As String = "Nascondi pulsante configura in componente search"
        Public Const DisattivaAvvertimentoSuAnnullaInNuovoRecordParameterName As String = "Disattiva avvertimento su annulla in creazione nuovo record"
        Public Const DisattivaAvvertimentoSuAnnullaInModificaRecordParameterName As String = "Disattiva avvertimento su annulla in modifica record"
        Public Const LogoTopA4ParameterName As String = "Nome del file di logo su carta A4 (proporzione 1:9.10)"
        Public Const ConfiguratoSpoolInvioMailParameterName As String = "E' stato configurato il sistema di invio MAIL"
        Public Const ConfiguratoSpoolInvioFaxParameterName As String = "E' stato configurato il sistema di invio FAX"
        Public Const ConfiguratoSpoolArchiviaSuSharepointParameterName As String = "E' stato configurato il sistema di archiviazione Sharepoint"
        Public Const ConfiguratoSpoolStampaInDifferitaParameterName As String = "E' stato configurato il sistema di stampa in differita"
        Public Const AvvisaSeWorkdateNonAutomaticaParameterName As String = "Quando avvia il programma avvisa se Workdate in manuale"
        Public Const AvvisaSeInAmbienteDiTestParameterName As String = "Quando avvia il programma avvisa se si è posizionati su TEST"
        Public Const AvvisaConSplashAllAvvioDiOgniProgrammaParameterName As String = "Quando avvia ogni programma visualizza la Splash screen"
        ''' <summary>
        ''' Typed DateTime in GetParameterType; its key text states that entries are enabled only on
        ''' dates after it.
        ''' </summary>
        Public Const CutoffDataParameterName As String = "Data Cutoff (Inserimenti abilitati solo in date posteriori)"
        Public Const ConsentiStampaSuA3ParameterName As String = "Consenti stampa su A3"
        Public Const TaskBarAnteponiAmbienteDiEsecuzioneParameterName As String = "In TaskBar anteponi l'ambiente di esecuzione"
        ''' <summary>
        ''' An Integer companion to the Boolean TaskBarAnteponiAmbienteDiEsecuzioneParameterName
        ''' key, holding a count of characters.
        ''' </summary>
        Public Const TaskBarAnteponiAmbienteDiEsecuzioneNumeroCaratteriParameterName As String = "In TaskBar anteponi l'ambiente di esecuzione (n. caratteri)"
        Public Const VellelioComandiSQLAbilitatoInGestioneArchiviParameterName As String = "VellelioComandiSQL abilitato in gestione archivi"
        Public Const AttivaControlloPresenzaNETFramework40ParameterName As String = "Attiva controllo presenza .NET Framework 4.0"
        Public Const AttivaUpdateAVersione2015ParameterName As String = "Attiva update a versione 2015"


        ''' <summary>
        ''' Returns "Ditta", the nested type's simple name, so the category string follows the class
        ''' name.
        ''' </summary>
        Public Shared Function GetCategoryName() As String
            Return GetType(Parameters.Ditta).Name
        End Function


        ''' <summary>
        ''' Every constant declared above has its own Case here, 56 in all, so a newly added
        ''' constant also needs a Case or its name falls to Case Else. Select Case takes the first
        ''' matching Case, so order would matter only if two constants shared the same text; at
        ''' present each key reaches exactly one branch. Example: ChiusuraPerFerieDalParameterName
        ''' returns DateTime, while ChiusuraPerFerieParameterName returns String.
        ''' </summary>
        Public Shared Function GetParameterType(ByVal parameterName As String) As Parameters.ParameterTypes
            Select Case parameterName
                'Ditta
                Case RagioneSocialeParameterName : Return ParameterTypes.String
                Case RagioneSocialeAbbreviataParameterName : Return ParameterTypes.String
                Case IndirizzoParameterName : Return ParameterTypes.String
                Case CapParameterName : Return ParameterTypes.String
                Case CittaParameterName : Return ParameterTypes.String
                Case ProvinciaParameterName : Return ParameterTypes.String
                Case RegistroImpreseParameterName : Return ParameterTypes.String
                Case REAParameterName : Return ParameterTypes.String
                Case PartitaIvaParameterName : Return ParameterTypes.String
                Case CodiceFiscaleParameterName : Return ParameterTypes.String
                Case CapitaleSocialeParameterName : Return ParameterTypes.String
                Case CodiceDittaParameterName : Return ParameterTypes.String
                Case MastroIvaVenditeParameterName : Return ParameterTypes.Integer
                Case MastroIvaAcquistiParameterName : Return ParameterTypes.Integer
                Case MastroPortafoglioEffettiParameterName : Return ParameterTypes.Integer
                Case ContoIvaVenditeParameterName : Return ParameterTypes.Integer
                Case ContoIvaAcquistiParameterName : Return ParameterTypes.Integer
                Case ContoPortafoglioEffettiParameterName : Return ParameterTypes.Integer
                Case ProduttoreDefaultParameterName : Return ParameterTypes.String
                Case AttivitaParameterName : Return ParameterTypes.String
                Case DescrizionePiePaginaDefaultParameterName : Return ParameterTypes.String
                    '	Ditta - Invio Fax
                Case InvioFaxSpoolServerParameterName : Return ParameterTypes.String
                Case InvioFaxMittenteParameterName : Return ParameterTypes.String
                Case InvioFaxNumeroParameterName : Return ParameterTypes.String
                Case InvioFaxNomeServerParameterName : Return ParameterTypes.String
                    '	Ditta - Invio Email
                Case InvioMailSpoolServerParameterName : Return ParameterTypes.String
                Case InvioMailSmtpMittenteParameterName : Return ParameterTypes.String
                Case InvioMailSmtpServerParameterName : Return ParameterTypes.String
                Case InvioMailSmtpAutenticazioneParameterName : Return ParameterTypes.String
                Case InvioMailSmtpUserNameParameterName : Return ParameterTypes.String
                Case InvioMailSmtpPasswordParameterName : Return ParameterTypes.String
                Case InvioMailSmtpFirmaParameterName : Return ParameterTypes.String
                Case InvioMailAllegatoUtilizzaOutlookInteropParameterName : Return ParameterTypes.Boolean
                Case InvioMailAllegatoUtilizzaOutlookNomeFirmaParameterName : Return ParameterTypes.String
                    '   Ditta - Chiusura vacanze
                Case ChiusuraPerFerieParameterName : Return ParameterTypes.String
                ' Both closure bounds share DateTime, so callers convert the stored value the same
                ' way for DAL and AL.
                Case ChiusuraPerFerieDalParameterName : Return ParameterTypes.DateTime
                Case ChiusuraPerFerieAlParameterName : Return ParameterTypes.DateTime
                    '   Maschere
                Case NascondiPulsanteEsportaInComponenteSearchParameterName : Return ParameterTypes.Boolean
                Case NascondiPulsanteConfiguraInComponenteSearchParameterName : Return ParameterTypes.Boolean
                    'Gestione annulla
                Case DisattivaAvvertimentoSuAnnullaInNuovoRecordParameterName : Return ParameterTypes.Boolean
                Case DisattivaAvvertimentoSuAnnullaInModificaRecordParameterName : Return ParameterTypes.Boolean
                    'Gestione stampa
                Case LogoTopA4ParameterName : Return ParameterTypes.String
                    '  Dati derivati
                Case ConfiguratoSpoolInvioMailParameterName : Return ParameterTypes.Boolean
                Case ConfiguratoSpoolInvioFaxParameterName : Return ParameterTypes.Boolean
                Case ConfiguratoSpoolArchiviaSuSharepointParameterName : Return ParameterTypes.Boolean
                Case ConfiguratoSpoolStampaInDifferitaParameterName : Return ParameterTypes.Boolean
                Case AvvisaSeWorkdateNonAutomaticaParameterName : Return ParameterTypes.Boolean
                Case AvvisaSeInAmbienteDiTestParameterName : Return ParameterTypes.Boolean
                Case AvvisaConSplashAllAvvioDiOgniProgrammaParameterName : Return ParameterTypes.Boolean
                Case CutoffDataParameterName : Return ParameterTypes.DateTime
                    '   Parameter not moved into database
                Case ConsentiStampaSuA3ParameterName : Return ParameterTypes.Boolean
                Case TaskBarAnteponiAmbienteDiEsecuzioneParameterName : Return ParameterTypes.Boolean
                ' The only Integer outside the Mastro and Conto group, used for the TaskBar
                ' character count.
                Case TaskBarAnteponiAmbienteDiEsecuzioneNumeroCaratteriParameterName : Return ParameterTypes.Integer
                Case VellelioComandiSQLAbilitatoInGestioneArchiviParameterName : Return ParameterTypes.Boolean
                    '  Attiva avvertimento per pc a 32bit che non hanno ancora adottato .NET Framework 4.0
                Case AttivaControlloPresenzaNETFramework40ParameterName : Return ParameterTypes.Boolean
                    '   Propone COLLEGA DITTE > AVVIA PROCESSO DI AGGIORNAMENTO A VERSIONE 2015 anche quando non c'è il "blocco"
                Case AttivaUpdateAVersione2015ParameterName : Return ParameterTypes.Boolean
                Case Else
                    ' A key from another category, such as an eCommerce name, also lands here,
                    ' because each class checks only its own constants.
                    ErrorMessage.Errore(parameterName)
            End Select
        End Function

    End Class

    Partial Public Class eCommerce

        ''' <summary>
        ''' Keys for the eCommerce category; for each of Banca 1, 2 and 3 there is a mastro and
        ''' conto pair plus a Transitorio mastro and conto pair, twelve bank keys in all.
        ''' </summary>
        Public Const AbilitatoParameterName As String = "Abilitato"
        Public Const Banca1MastroParameterName As String = "Banca 1 mastro"
        Public Const Banca2MastroParameterName As String = "Banca 2 mastro"
        Public Const Banca3MastroParameterName As String = "Banca 3 mastro"
        Public Const Banca1ContoParameterName As String = "Banca 1 conto"
        Public Const Banca2ContoParameterName As String = "Banca 2 conto"
        Public Const Banca3ContoParameterName As String = "Banca 3 conto"
        Public Const Banca1MastroTransitorioParameterName As String = "Banca 1 mastro (Transitorio)"
        Public Const Banca2MastroTransitorioParameterName As String = "Banca 2 mastro (Transitorio)"
        Public Const Banca3MastroTransitorioParameterName As String = "Banca 3 mastro (Transitorio)"
        Public Const Banca1ContoTransitorioParameterName As String = "Banca 1 conto (Transitorio)"
        Public Const Banca2ContoTransitorioParameterName As String = "Banca 2 conto (Transitorio)"
        Public Const Banca3ContoTransitorioParameterName As String = "Banca 3 conto (Transitorio)"
        Public Const PathForzaturaAllineamentoParameterName As String = "Path forzatura allineamento"
        Public Const DestinatarioComunicazioniParameterName As String = "Destinatario comunicazioni"

        ''' <summary>
        ''' Two length settings, one for the article code and one for the barcode, grouped under the
        ''' Articoli prefix like the price list keys below.
        ''' </summary>
        Public Const ArticoliLunghezzaMassimaArticoloParameterName As String = "Articoli - Lunghezza massima Articolo"
        Public Const ArticoliLunghezzaMassimaBarCodeParameterName As String = "Articoli - Lunghezza massima BarCode"

        ''' <summary>
        ''' This key text ends with a trailing space, as does the text of
        ''' OrdiniSalvataggioInPDFPathParameterName; any code that builds or compares these names by
        ''' hand must keep that space to match the constant.
        ''' </summary>
        Public Const ArticoliListinoSito1PrezzoNettoIVAEsclusaParameterName As String = "Articoli - Sito 1 Listino prezzo netto IVA esclusa "
        Public Const ArticoliListinoSito1PrezzoListinoIVAInclusaParameterName As String = "Articoli - Sito 1 Listino prezzo listino IVA esclusa"
        Public Const ArticoliListinoSito1PrezzoAlPubblicoIVAInclusaParameterName As String = "Articoli - Sito 1 Listino prezzo al pubblico IVA inclusa"
        Public Const ArticoliListinoSito2PrezzoNettoIVAEsclusaParameterName As String = "Articoli - Sito 2 Listino prezzo netto IVA esclusa"
        Public Const ArticoliListinoAcquistoParameterName As String = "Articoli - Listino acquisto"
        Public Const ArticoliIDCategoriaDiDefaultAlbevia24ParameterName As String = "Articoli - ID categoria di default Albevia24"
        Public Const ArticoliIDCategoriaDiDefaultWeldeviaParameterName As String = "Articoli - ID categoria di default Weldevia"

        Public Const ClientiIDCategoriaDiDefaultParameterName As String = "Clienti - ID categoria di default"

        ''' <summary>
        ''' The Ordini keys pair a switch with its target: Stampa abilitata with Stampante, and
        ''' Salvataggio in PDF abilitato with the save path key.
        ''' </summary>
        Public Const OrdiniStampaAbilitataParameterName As String = "Ordini - Stampa abilitata"
        Public Const OrdiniStampanteParameterName As String = "Ordini - Stampante"
        Public Const OrdiniSalvataggioInPDFAbilitatoParameterName As String = "Ordini - Salvataggio in PDF abilitato"
        Public Const OrdiniSalvataggioInPDFPathParameterName As String = "Ordini - Salvataggio path "

        ''' <summary>
        ''' Returns "eCommerce", the nested type's simple name without the Parameters prefix,
        ''' matching how the other two categories derive theirs.
        ''' </summary>
        Public Shared Function GetCategoryName() As String
            Return GetType(Parameters.eCommerce).Name
        End Function

    End Class

End Class
