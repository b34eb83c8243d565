Imports Vellelio.Utilities

Partial Public Class Parameters
  Inherits Vellelio.Utilities.Parameters

#Region "eCommerce"

  Partial Public Class eCommerce

    ''' <summary>
    ''' Ritorna il tipo di parametro di una data voce di parametro
    ''' </summary>
    ''' <param name="parameterName">Nome del parametro (es. Percorso file di errore)</param>
    ''' <returns>Tipo di valore per tale parametro (Digit, Boolean, Stringa, Percorso, ecc.)</returns>
    Public Shared Function GetParameterType(ByVal parameterName As String) As Parameters.ParameterTypes

      Select Case parameterName

        ' Matching is string equality on the constant values, and the first matching Case wins. A
        ' name listed under two Cases would always get the earlier type.
        Case eCommerce.AbilitatoParameterName 'parametro di tipo booleano
          Return Parameters.ParameterTypes.Boolean

        ' All twelve bank settings are Digit: three banks, each with a ledger and an account, in
        ' both regular and transitory form.
        Case eCommerce.Banca1MastroParameterName,
            eCommerce.Banca2MastroParameterName,
            eCommerce.Banca3MastroParameterName,
            eCommerce.Banca1ContoParameterName,
            eCommerce.Banca2ContoParameterName,
            eCommerce.Banca3ContoParameterName,
            eCommerce.Banca1MastroTransitorioParameterName,
            eCommerce.Banca2MastroTransitorioParameterName,
            eCommerce.Banca3MastroTransitorioParameterName,
            eCommerce.Banca1ContoTransitorioParameterName,
            eCommerce.Banca2ContoTransitorioParameterName,
            eCommerce.Banca3ContoTransitorioParameterName
          Return Parameters.ParameterTypes.Integer

        Case eCommerce.PathForzaturaAllineamentoParameterName,
            eCommerce.DestinatarioComunicazioniParameterName
          Return Parameters.ParameterTypes.String

        Case eCommerce.ArticoliLunghezzaMassimaArticoloParameterName,
            eCommerce.ArticoliLunghezzaMassimaBarCodeParameterName,
            eCommerce.ArticoliListinoSito1PrezzoNettoIVAEsclusaParameterName,
            eCommerce.ArticoliListinoSito1PrezzoListinoIVAInclusaParameterName,
            eCommerce.ArticoliListinoSito1PrezzoAlPubblicoIVAInclusaParameterName,
            eCommerce.ArticoliListinoSito2PrezzoNettoIVAEsclusaParameterName,
            eCommerce.ArticoliListinoAcquistoParameterName,
            eCommerce.ArticoliIDCategoriaDiDefaultAlbevia24ParameterName,
            eCommerce.ArticoliIDCategoriaDiDefaultWeldeviaParameterName,
            eCommerce.ClientiIDCategoriaDiDefaultParameterName
          Return Parameters.ParameterTypes.Integer

        ' Order output settings alternate between a switch and its target. The enable flags are
        ' Boolean, while the printer name and the PDF folder are Stringa.
        Case eCommerce.OrdiniStampaAbilitataParameterName
          Return Parameters.ParameterTypes.Boolean

        Case eCommerce.OrdiniStampanteParameterName
          Return Parameters.ParameterTypes.String

        Case eCommerce.OrdiniSalvataggioInPDFAbilitatoParameterName
          Return Parameters.ParameterTypes.Boolean

        Case eCommerce.OrdiniSalvataggioInPDFPathParameterName
          Return Parameters.ParameterTypes.String

        Case Else

          ' If Errore returns instead of throwing, control leaves the Select and the function ends
          ' with no Return. Visual Basic then returns the default value of ParameterTypes, not any
          ' of the types listed above.
          Parameters.ErrorMessage.Errore(parameterName)

      End Select

    End Function

    ''' <summary>
    ''' Ritorna il valore ammesso per una data voce di parametro
    ''' </summary>
    ''' <param name="parameterName">Nome del parametro </param>
    ''' <returns>Parametro contenente dettagli spcifici (lista, tabella, percorso, ecc.)</returns>
    Public Shared Function GetParameterAdmittedValues(ByVal parameterName As String) As ParameterAdmittedValuesStruct
      ' Only the three names below get a descriptor. Any other name, including every Boolean and
      ' Digit setting, reaches End Function with no Return and yields the default value of
      ' ParameterAdmittedValuesStruct, not an error.
      Select Case parameterName

        Case eCommerce.OrdiniStampanteParameterName
          ' Printers is True and Path is False, so this setting is picked from printers.
          ' GetParameterType stores it as Stringa. The table fields are empty strings rather than
          ' Nothing.
          Return New ParameterAdmittedValuesStruct With {.Customizable = True, .List = Nothing, .Printers = True, .TableColumnName = "", .TableName = "", .TableOrderBy = "", .TableWhere = "", .Path = False}

        Case eCommerce.PathForzaturaAllineamentoParameterName
          ' A path setting pairs the Stringa type with Path = True. List stays Nothing and
          ' Printers stays False, so a folder setting never offers a printer choice.
          Return New ParameterAdmittedValuesStruct With {.Customizable = True, .List = Nothing, .Printers = False, .TableColumnName = "", .TableName = "", .TableOrderBy = "", .TableWhere = "", .Path = True}

        Case eCommerce.OrdiniSalvataggioInPDFPathParameterName
          Return New ParameterAdmittedValuesStruct With {.Customizable = True, .List = Nothing, .Printers = False, .TableColumnName = "", .TableName = "", .TableOrderBy = "", .TableWhere = "", .Path = True}

      End Select
    End Function

  End Class

#End Region

#Region "EDI"
  ''' <summary>
  ''' EDI settings are all text except the Boolean that puts order data on the invoice line.
  ''' </summary>
  Public Class EDI

#Region "Costanti"

    ''' <summary>
    ''' GetParameterType matches on the string value, not the constant's name. Changing the text
    ''' changes which name the lookup recognises.
    ''' </summary>
    Public Const DirectoryFilesParameterName As String = "Directory files"

    Public Const IdentificativoEDISuClienteParameterName As String = "Identificativo EDI su cliente"

    Public Const IdentificativoEDISuClienteContattoParameterName As String = "Identificativo EDI su cliente contatto"

    Public Const IdentificativoEDISuClienteFatturazioneParameterName As String = "Identificativo EDI su cliente fatturazione"

    Public Const IdentificativoGLNDittaParameterName As String = "Identificativo GLN ditta"

    Public Const PersonalizzazioneGDOSuClienteParameterName As String = "Personalizzazione GDO su cliente"

    Public Const DatiOrdineSullaRigaFatturaParameterName As String = "Dati ordine sulla riga di fattura"

    Public Const PrefissoCodiceArticoloClienteParameterName As String = "Prefisso codice articolo cliente"

#End Region

#Region "Public Methods"

    ''' <summary>
    ''' Ritorna il nome della categoria
    ''' </summary>
    ''' <returns>Nome della categoria</returns>
    Public Shared Function GetCategoryName() As String
      ' GetType(...).Name gives the bare class name, "EDI" here, so renaming the class changes the
      ' category string returned.
      Return GetType(EDI).Name
    End Function

    ''' <summary>
    ''' Ritorna il tipo di parametro di una data voce di parametro
    ''' </summary>
    ''' <param name="parameterName">Nome del parametro (es. Percorso file di errore)</param>
    ''' <returns>Tipo di valore per tale parametro (Digit, Boolean, Stringa, Percorso, ecc.)</returns>
    Public Shared Function GetParameterType(ByVal parameterName As String) As Parameters.ParameterTypes

      Select Case parameterName

        Case EDI.DirectoryFilesParameterName,
            EDI.IdentificativoEDISuClienteParameterName,
            EDI.IdentificativoEDISuClienteContattoParameterName,
            EDI.IdentificativoEDISuClienteFatturazioneParameterName,
            EDI.IdentificativoGLNDittaParameterName,
            EDI.PersonalizzazioneGDOSuClienteParameterName
          Return Parameters.ParameterTypes.String

        Case EDI.DatiOrdineSullaRigaFatturaParameterName
          Return Parameters.ParameterTypes.Boolean

        Case EDI.PrefissoCodiceArticoloClienteParameterName
          Return Parameters.ParameterTypes.String

        Case Else

          ' Same fall-through as the other lookups: an unknown name calls Errore, and if that
          ' returns, the enum's default value comes back.
          Parameters.ErrorMessage.Errore(parameterName)

      End Select

    End Function

#End Region

  End Class
#End Region

#Region "ELAManager"

  Public Class ELAManager

#Region "Costanti"

    Public Const PathParameterName As String = "Path"

    Public Const UtilizzaELAManagerParameterName As String = "Utilizza ELAManager"

#End Region

#Region "Public Methods"

    ''' <summary>
    ''' Ritorna il nome della categoria
    ''' </summary>
    ''' <returns>Nome della categoria</returns>
    Public Shared Function GetCategoryName() As String
      Return GetType(ELAManager).Name
    End Function

    ''' <summary>
    ''' Ritorna il tipo di parametro di una data voce di parametro
    ''' </summary>
    ''' <param name="parameterName">Nome del parametro (es. Percorso file di errore)</param>
    ''' <returns>Tipo di valore per tale parametro (Digit, Boolean, Stringa, Percorso, ecc.)</returns>
    Public Shared Function GetParameterType(ByVal parameterName As String) As Parameters.ParameterTypes

      Select Case parameterName

        Case ELAManager.PathParameterName
          Return Parameters.ParameterTypes.String

        Case ELAManager.UtilizzaELAManagerParameterName
          Return Parameters.ParameterTypes.Boolean

        Case Else

          Parameters.ErrorMessage.Errore(parameterName)

      End Select

    End Function

    ''' <summary>
    ''' Ritorna il valore ammesso per una data voce di parametro
    ''' </summary>
    ''' <param name="parameterName">Nome del parametro </param>
    ''' <returns>Parametro contenente dettagli spcifici (lista, tabella, percorso, ecc.)</returns>
    Public Shared Function GetParameterAdmittedValues(ByVal parameterName As String) As ParameterAdmittedValuesStruct

      Select Case parameterName

        ' Only Path gets a descriptor. UtilizzaELAManager is Boolean and falls out of the Select
        ' with the default value.
        Case ELAManager.PathParameterName
          Return New ParameterAdmittedValuesStruct With {.Customizable = True, .List = Nothing, .Printers = False, .TableColumnName = "", .TableName = "", .TableOrderBy = "", .TableWhere = "", .Path = True}

      End Select

    End Function

#End Region

  End Class

#End Region

#Region "Estratto conto clienti"

  ''' <summary>
  ''' Five text settings, each holding an identifier in 'ClientiDettaglio': one for mail, one for
  ''' fax and three extra slots. All five are Stringa.
  ''' </summary>
  Public Class EstrattiContoClienti

#Region "Costanti"

    ''' <summary>Identificativo in 'ClientiDettaglio' per invio via MAIL</summary>
    Public Const IdentificativoClientiDettaglioTipoRecordMailParameterName As String = "Identificativo in 'ClientiDettaglio' per invio via MAIL"

    ''' <summary>Identificativo in 'ClientiDettaglio' per invio via FAX</summary>
    Public Const IdentificativoClientiDettaglioTipoRecordFaxParameterName As String = "Identificativo in 'ClientiDettaglio' per invio via FAX"

    ''' <summary>Identificativo in 'ClientiDettaglio' da aggiungere 1</summary>
    Public Const IdentificativoClientiDettaglioTipoRecordDaAggiungere1ParameterName As String = "Identificativo in 'ClientiDettaglio' da aggiungere 1"

    ''' <summary>Identificativo in 'ClientiDettaglio' da aggiungere 2</summary>
    Public Const IdentificativoClientiDettaglioTipoRecordDaAggiungere2ParameterName As String = "Identificativo in 'ClientiDettaglio' da aggiungere 2"

    ''' <summary>Identificativo in 'ClientiDettaglio' da aggiungere 3</summary>
    Public Const IdentificativoClientiDettaglioTipoRecordDaAggiungere3ParameterName As String = "Identificativo in 'ClientiDettaglio' da aggiungere 3"

#End Region

#Region "Public Methods"

    ''' <summary>
    ''' Ritorna il nome della categoria
    ''' </summary>
    ''' <returns>Nome della categoria</returns>
    Public Shared Function GetCategoryName() As String
      Return GetType(EstrattiContoClienti).Name
    End Function

    ''' <summary>
    ''' Ritorna il tipo di parametro di una data voce di parametro
    ''' </summary>
    ''' <param name="parameterName">Nome del parametro (es. Percorso file di errore)</param>
    ''' <returns>Tipo di valore per tale parametro (Digit, Boolean, Stringa, Percorso, ecc.)</returns>
    Public Shared Function GetParameterType(ByVal parameterName As String) As Parameters.ParameterTypes

      Select Case parameterName

        Case EstrattiContoClienti.IdentificativoClientiDettaglioTipoRecordMailParameterName,
            EstrattiContoClienti.IdentificativoClientiDettaglioTipoRecordFaxParameterName,
            EstrattiContoClienti.IdentificativoClientiDettaglioTipoRecordDaAggiungere1ParameterName,
            EstrattiContoClienti.IdentificativoClientiDettaglioTipoRecordDaAggiungere2ParameterName,
            EstrattiContoClienti.IdentificativoClientiDettaglioTipoRecordDaAggiungere3ParameterName
          Return Parameters.ParameterTypes.String

        Case Else

          Parameters.ErrorMessage.Errore(parameterName)

      End Select

    End Function

#End Region

  End Class

#End Region

#Region "Estratto conto fornitori"

  ''' <summary>
  ''' Same five-slot layout as EstrattiContoClienti, with 'FornitoriDettaglio' in place of
  ''' 'ClientiDettaglio'.
  ''' </summary>
  Public Class EstrattiContoFornitori

#Region "Costanti"

    ''' <summary>Identificativo in 'FornitoriDettaglio' per invio via MAIL</summary>
    Public Const IdentificativoFornitoriDettaglioTipoRecordMailParameterName As String = "Identificativo in 'FornitoriDettaglio' per invio via MAIL"

    ''' <summary>Identificativo in 'FornitoriDettaglio' per invio via FAX</summary>
    Public Const IdentificativoFornitoriDettaglioTipoRecordFaxParameterName As String = "Identificativo in 'FornitoriDettaglio' per invio via FAX"

    ''' <summary>Identificativo in 'FornitoriDettaglio' da aggiungere 1</summary>
    Public Const IdentificativoFornitoriDettaglioTipoRecordDaAggiungere1ParameterName As String = "Identificativo in 'FornitoriDettaglio' da aggiungere 1"

    ''' <summary>Identificativo in 'FornitoriDettaglio' da aggiungere 2</summary>
    Public Const IdentificativoFornitoriDettaglioTipoRecordDaAggiungere2ParameterName As String = "Identificativo in 'FornitoriDettaglio' da aggiungere 2"

    ''' <summary>Identificativo in 'FornitoriDettaglio' da aggiungere 3</summary>
    Public Const IdentificativoFornitoriDettaglioTipoRecordDaAggiungere3ParameterName As String = "Identificativo in 'FornitoriDettaglio' da aggiungere 3"

#End Region

#Region "Public Methods"

    ''' <summary>
    ''' Ritorna il nome della categoria
    ''' </summary>
    ''' <returns>Nome della categoria</returns>
    Public Shared Function GetCategoryName() As String
      Return GetType(EstrattiContoFornitori).Name
    End Function

    ''' <summary>
    ''' Ritorna il tipo di parametro di una data voce di parametro
    ''' </summary>
    ''' <param name="parameterName">Nome del parametro (es. Percorso file di errore)</param>
    ''' <returns>Tipo di valore per tale parametro (Digit, Boolean, Stringa, Percorso, ecc.)</returns>
    Public Shared Function GetParameterType(ByVal parameterName As String) As Parameters.ParameterTypes

      Select Case parameterName

        Case EstrattiContoFornitori.IdentificativoFornitoriDettaglioTipoRecordMailParameterName,
            EstrattiContoFornitori.IdentificativoFornitoriDettaglioTipoRecordFaxParameterName,
            EstrattiContoFornitori.IdentificativoFornitoriDettaglioTipoRecordDaAggiungere1ParameterName,
            EstrattiContoFornitori.IdentificativoFornitoriDettaglioTipoRecordDaAggiungere2ParameterName,
            EstrattiContoFornitori.IdentificativoFornitoriDettaglioTipoRecordDaAggiungere3ParameterName
          Return Parameters.ParameterTypes.String

        Case Else

          Parameters.ErrorMessage.Errore(parameterName)

      End Select

    End Function

#End Region

  End Class

#End Region

#Region "Fornitori"

  Public Class Fornitori

#Region "Costanti"

    ''' <summary>
    ''' The stored name is "PathFoto", which differs from the constant's name. Lookups match on this
    ''' value.
    ''' </summary>
    Public Const PathImmagineParameterName As String = "PathFoto"

    Public Const PathFileParameterName As String = "PathFile"

    Public Const UnitaDiMisuraParameterName As String = "Unità di misura"

    ''' <summary>
    ''' The value must be reproduced exactly as written, "Mastro di contabilita", for
    ''' GetParameterType to recognise it as Digit.
    ''' </summary>
    Public Const MastroParameterName As String = "Mastro di contabilita"

    Public Const NomeArchivioPerComponenteDiRicercaConGruppiParameterName As String = "Nome archivio per componente di ricerca con gruppi"

    Public Const ForzaResponsabileAcquistiSuContattiParameterName As String = "Forza impostazione responsabile acquisti su contatti"

    Public Const ConsentiModificaPartiteParameterName As String = "Consenti modifica partite"

    ''' <summary>
    ''' Both drop-down settings are Digit: the minimum number of characters typed before the list
    ''' opens, and the list height in pixels.
    ''' </summary>
    Public Const DropDownNumeroCaratteriParameterName As String = "Elenco a discesa. Minimo numero caratteri per apertura"

    Public Const DropDownMaxHeightParameterName As String = "Elenco a discesa. Altezza in pixel"

#End Region

#Region "Public Methods"

    ''' <summary>
    ''' Ritorna il nome della categoria
    ''' </summary>
    ''' <returns>Nome della categoria</returns>
    Public Shared Function GetCategoryName() As String
      Return GetType(Fornitori).Name
    End Function

    ''' <summary>
    ''' Ritorna il tipo di parametro di una data voce di parametro
    ''' </summary>
    ''' <param name="parameterName">Nome del parametro (es. Percorso file di errore)</param>
    ''' <returns>Tipo di valore per tale parametro (Digit, Boolean, Stringa, Percorso, ecc.)</returns>
    Public Shared Function GetParameterType(ByVal parameterName As String) As Parameters.ParameterTypes

      Select Case parameterName

        Case Fornitori.PathImmagineParameterName,
            Fornitori.PathFileParameterName,
            Fornitori.UnitaDiMisuraParameterName
          Return Parameters.ParameterTypes.String

        Case Fornitori.MastroParameterName
          Return Parameters.ParameterTypes.Integer

        Case Fornitori.NomeArchivioPerComponenteDiRicercaConGruppiParameterName
          Return Parameters.ParameterTypes.String

        Case Fornitori.ForzaResponsabileAcquistiSuContattiParameterName,
            Fornitori.ConsentiModificaPartiteParameterName
          Return Parameters.ParameterTypes.Boolean

        Case Fornitori.DropDownNumeroCaratteriParameterName,
            Fornitori.DropDownMaxHeightParameterName
          Return Parameters.ParameterTypes.Integer

        ' This constant and ClientiFornitoriMaxCodiceInComuneParameterName are declared near the
        ' end of the class. Visual Basic resolves class members regardless of declaration order.
        Case Fornitori.SEPADescrizioneFissaTipoRecordParameterName
          Return Parameters.ParameterTypes.String

        Case Fornitori.ClientiFornitoriMaxCodiceInComuneParameterName
          Return Parameters.ParameterTypes.Boolean

        Case Else

          ' Unknown names go to Errore. If it returns, the function yields the default
          ' ParameterTypes value.
          Parameters.ErrorMessage.Errore(parameterName)

      End Select

    End Function

    ''' <summary>
    ''' Ritorna il valore ammesso per una data voce di parametro
    ''' </summary>
    ''' <param name="parameterName">Nome del parametro </param>
    ''' <returns>Parametro contenente dettagli spcifici (lista, tabella, percorso, ecc.)</returns>
    Public Shared Function GetParameterAdmittedValues(ByVal parameterName As String) As ParameterAdmittedValuesStruct
      Select Case parameterName

        ' Only the two path settings get a descriptor. UnitaDiMisura is also Stringa but gets no
        ' Path flag and falls out with the default value.
        Case Fornitori.PathImmagineParameterName,
            Fornitori.PathFileParameterName
          Return New ParameterAdmittedValuesStruct With {.Customizable = True, .List = Nothing, .Printers = False, .TableColumnName = "", .TableName = "", .TableOrderBy = "", .TableWhere = "", .Path = True}

      End Select
    End Function

#End Region

#Region "SEPA"

    ''' <summary>
    ''' The text in parentheses is part of the stored name, so it must match exactly.
    ''' </summary>
    Public Const SEPADescrizioneFissaTipoRecordParameterName As String = "SEPA Descrizione fissa tipo record (Informazioni fornitore)"

#End Region

    Public Const ClientiFornitoriMaxCodiceInComuneParameterName As String = "Nuovo codice Clienti/Fornitori in comune"

  End Class

#End Region

#Region "Importazione articoli"

  Public Class ImportazioneArticoli

#Region "Costanti"

    Public Const DirectoryXLSParameterName As String = "Path dove risiedono le cartelle dei produttori"

    Public Const ImportazioniDaExcelPathParameterName As String = "Path importazioni da Excel"

    ''' <summary>
    ''' The default VAT code is Digit, while the other three settings in this group are folder paths
    ''' typed Stringa.
    ''' </summary>
    Public Const ImportazioneDaExcelCodiceIvaDefaultParameterName As String = "Codice Iva default"

    Public Const ImportazioniCampagnePathParameterName As String = "Path importazioni campagne"

#End Region

#Region "Public Methods"

    ''' <summary>
    ''' Ritorna il nome della categoria
    ''' </summary>
    ''' <returns>Nome della categoria</returns>
    Public Shared Function GetCategoryName() As String
      ' Returns "ImportazioneArticoli", the class name, not the region label above it.
      Return GetType(ImportazioneArticoli).Name
    End Function

    ''' <summary>
    ''' Ritorna il tipo di parametro di una data voce di parametro
    ''' </summary>
    ''' <param name="parameterName">Nome del parametro (es. Percorso file di errore)</param>
    ''' <returns>Tipo di valore per tale parametro (Digit, Boolean, Stringa, Percorso, ecc.)</returns>
    Public Shared Function GetParameterType(ByVal parameterName As String) As Parameters.ParameterTypes

      Select Case parameterName

        Case ImportazioneArticoli.DirectoryXLSParameterName,
            ImportazioneArticoli.ImportazioniDaExcelPathParameterName
          Return Parameters.ParameterTypes.String

        Case ImportazioneArticoli.ImportazioneDaExcelCodiceIvaDefaultParameterName
          Return Parameters.ParameterTypes.Integer

        Case ImportazioneArticoli.ImportazioniCampagnePathParameterName
          Return Parameters.ParameterTypes.String

        Case Else

          Parameters.ErrorMessage.Errore(parameterName)

      End Select

    End Function

    ''' <summary>
    ''' Ritorna il valore ammesso per una data voce di parametro
    ''' </summary>
    ''' <param name="parameterName">Nome del parametro </param>
    ''' <returns>Parametro contenente dettagli spcifici (lista, tabella, percorso, ecc.)</returns>
    Public Shared Function GetParameterAdmittedValues(ByVal parameterName As String) As ParameterAdmittedValuesStruct

      Select Case parameterName

        ' All three folder settings share one descriptor with Path = True. The Digit VAT code gets
        ' none.
        Case ImportazioneArticoli.DirectoryXLSParameterName,
            ImportazioneArticoli.ImportazioniDaExcelPathParameterName,
            ImportazioneArticoli.ImportazioniCampagnePathParameterName
          Return New ParameterAdmittedValuesStruct With {.Customizable = True, .List = Nothing, .Printers = False, .TableColumnName = "", .TableName = "", .TableOrderBy = "", .TableWhere = "", .Path = True}

      End Select

    End Function

#End Region

  End Class

#End Region

#Region "Insoluti"

  Partial Public Class Insoluti

#Region "Costanti"

    Public Const LuogoEmissioneParameterName As String = "Luogo emissione"

    ''' <summary>
    ''' Reminder (Sollecito) and communication (Comunicazione) settings come in pairs. Only the
    ''' suffix distinguishes their stored names, so a pair's values must stay distinct.
    ''' </summary>
    Public Const SollecitoOggettoParameterName As String = "Oggetto sollecito"
    Public Const ComunicazioneInsolutiOggettoParameterName As String = "Oggetto comunicazione insoluti"

    Public Const SollecitoUfficioAmministrativoFirmaParameterName As String = "Firma ufficio amministrativo (Sollecito)"
    Public Const ComunicazioneUfficioAmministrativoFirmaParameterName As String = "Firma ufficio amministrativo (Comunicazione)"

    Public Const SollecitoBancaEstremiParameterName As String = "Banca estremi (Sollecito)"
    Public Const ComunicazioneBancaEstremiParameterName As String = "Banca estremi (Comunicazione)"

    ''' <summary>
    ''' The reminder footer's constant name ends in "FraseEstremi" while its sibling's ends in
    ''' "Frase". The stored values differ only by "(Sollecito)" and "(Comunicazione)".
    ''' </summary>
    Public Const SollecitoFraseEstremiParameterName As String = "Frase di piede (Sollecito)"
    Public Const ComunicazioneFraseParameterName As String = "Frase di piede (Comunicazione)"

    Public Const SpesePerEffettoParameterName As String = "Spese per effetto"

    Public Const PagamentoSuggeritoParameterName As String = "Pagamento suggerito"

    Public Const NumeroOriginaleSuECEScadenziarioParameterName As String = "Numero originale su EC e Scadenziario"

#End Region

#Region "Public Methods"

    ''' <summary>
    ''' Ritorna il nome della categoria
    ''' </summary>
    ''' <returns>Nome della categoria</returns>
    Public Shared Function GetCategoryName() As String
      ' Returns the bare class name "Insoluti", so renaming the class changes the category string.
      Return GetType(Insoluti).Name
    End Function

#End Region

  End Class

#End Region

End Class
