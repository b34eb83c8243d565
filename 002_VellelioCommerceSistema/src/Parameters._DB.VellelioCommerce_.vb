' Names the application's configuration parameters and describes each one to the generic
' Vellelio.Utilities.Parameters base class. Each nested class is one category: public constants
' hold the parameter names, and shared functions look at a name and give back its category, value
' type, help text or admitted-values descriptor. A caller takes a name constant from a category
' class and passes it back to that same class's functions. Every function compares the text of the
' name, not the constant's identifier, so the strings are the real keys. No state is shared, and
' the functions can be called in any order.
Imports Vellelio.Utilities.DBTools
Imports Vellelio.Utilities

Partial Public Class Parameters
  Inherits Vellelio.Utilities.Parameters

  ''' <summary>
  ''' Because this is a Const, its value is compiled into any assembly that references it, so
  ''' changing the text means rebuilding those assemblies too.
  ''' </summary>
  Public Const TableName As String = "vwParametri"

  ''' <summary>
  ''' Agenzia Entrate category, with three parameters: the declarant's tax code, the declarant's
  ''' role code and the folder for the XML file. It is the one class here that provides type, help
  ''' text and admitted values for its names.
  ''' </summary>
  Public Class AgenziaEntrate

    ''' <summary>
    ''' Each function below matches this string value, so renaming the constant is harmless but
    ''' editing the text changes the key. Two constants with the same text would make the later Case
    ''' unreachable.
    ''' </summary>
    Public Const DatiFattureDichiaranteCodiceFiscaleParameterName As String = "Dati Fatture - Dichiarante C.F."
    Public Const DatiFattureDichiaranteCodiceCaricaParameterName As String = "Dati Fatture - Dichiarante Codice Carica"
    Public Const DatiFatturePathSalvataggioFileXMLParameterName As String = "Dati Fatture - Path salvataggio file XML"

    ''' <summary>
    ''' The category name comes from the nested type itself, so renaming the class also renames the
    ''' category string that callers receive.
    ''' </summary>
    Public Shared Function GetCategoryName() As String
      ' Type.Name leaves out the declaring type, so this gives "AgenziaEntrate" and not
      ' "Parameters+AgenziaEntrate".
      Return GetType(AgenziaEntrate).Name
    End Function

    ''' <summary>
    ''' Maps a name to its value type. The role code is Integer, while the tax code and the folder
    ''' path are String.
    ''' </summary>
    Public Shared Function GetParameterType(ByVal parameterName As String) As Vellelio.Utilities.Parameters.ParameterTypes
      Select Case parameterName
        Case DatiFattureDichiaranteCodiceFiscaleParameterName
          Return Vellelio.Utilities.Parameters.ParameterTypes.String
        Case DatiFattureDichiaranteCodiceCaricaParameterName
          ' The type is Integer, yet the admitted list for this same name holds the strings "1" to
          ' "15", so the numbers are offered as text.
          Return Vellelio.Utilities.Parameters.ParameterTypes.Integer
        Case DatiFatturePathSalvataggioFileXMLParameterName
          Return Vellelio.Utilities.Parameters.ParameterTypes.String
        Case Else
          ' An unknown name goes to ErrorMessage.Errore. If that call returns, the function
          ' reaches End Function with no Return and yields the enum's zero value.
          ErrorMessage.Errore(parameterName)
      End Select
    End Function

    ''' <summary>
    ''' Builds multi-line help by joining fragments with Shortcut.CrLf(). Unlike GetParameterType,
    ''' an unknown name here gives an empty string and raises no error.
    ''' </summary>
    Public Shared Function GetParameterHelp(ByVal parameterName As String) As String
      Select Case parameterName
        Case DatiFattureDichiaranteCodiceFiscaleParameterName
          Return "Impostare il Codice Fiscale del dichiarante" & Shortcut.CrLf() & _
                 "(solitamente il titolare della ditta)"
        Case DatiFattureDichiaranteCodiceCaricaParameterName
          ' The fifteen numbered lines of this text match the fifteen entries of
          ' admittedValues.List below, so adding or removing a role means editing both places.
          Return "Impostare il valore intero relativo alla carica del dichiarante:" & Shortcut.CrLf() & _
                 "1 - Rappresentante legale, negoziale o di fatto, socio amministratore" & Shortcut.CrLf() & _
                 "2 - Rappresentante di minore, inabilitato o interdetto, ovvero curatore eredità, amministratore dell'eredità" & Shortcut.CrLf() & _
                 "3 - Curatore fallimentare" & Shortcut.CrLf() & _
                 "4 - Commissario liquidatore" & Shortcut.CrLf() & _
                 "5 - Commissario giudiziale" & Shortcut.CrLf() & _
                 "6 - Rappresentante fiscale di soggetto non residente" & Shortcut.CrLf() & _
                 "7 - Erede" & Shortcut.CrLf() & _
                 "8 - Liquidatore (liquidazione volontaria)" & Shortcut.CrLf() & _
                 "9 -  Soggetto tenuto a presentare la dichiarazione ai fini IVA per conto del soggetto estinto a seguito di operazioni straordinarie o altre trasformazioni sostanziali soggettive" & Shortcut.CrLf() & _
                 "10 - Rappresentante fiscale di soggetto non residente con le limitazioni di cui all’art. 44, comma 3, del d.l. n. 331/1993" & Shortcut.CrLf() & _
                 "11 - Soggetto esercente l’attività tutoria del minore o interdetto in relazione alla funzione istituzionale rivestita" & Shortcut.CrLf() & _
                 "12 - Liquidatore (liquidazione volontaria di ditta individuale - periodo ante messa in liquidazione)" & Shortcut.CrLf() & _
                 "13 - Amministratore di condominio" & Shortcut.CrLf() & _
                 "14 - Soggetto che sottoscrive la dichiarazione per conto di una pubblica amministrazione" & Shortcut.CrLf() & _
                 "15 - Commissario liquidatore di una pubblica amministrazione"
        ' Describes the folder that receives the XML file. GetParameterAdmittedValues gives this
        ' same name Path = True.
        Case DatiFatturePathSalvataggioFileXMLParameterName
          Return "Impostare la cartella in cui verrà salvato il file xml della comunicazione" & Shortcut.CrLf() & _
                 "da firmare e inviare all'Agenzia delle Entrate"
        Case Else
          Return ""
      End Select
    End Function

    ''' <summary>
    ''' Gives one of three shapes: a fixed list with Customizable False for the role code, a path
    ''' descriptor with Customizable True and List Nothing for the folder, or a New structure for
    ''' any other name, including the tax code.
    ''' </summary>
    Public Shared Function GetParameterAdmittedValues(ByVal parameterName As String) As Vellelio.Utilities.Parameters.ParameterAdmittedValuesStruct
      Select Case parameterName
        Case DatiFattureDichiaranteCodiceCaricaParameterName
          ' Filled field by field instead of with an object initializer. The outcome is the same,
          ' and every member is still set on purpose.
          Dim admittedValues As New Vellelio.Utilities.Parameters.ParameterAdmittedValuesStruct
          ' False here, paired with a fixed List. The path cases below set True and leave List as
          ' Nothing.
          admittedValues.Customizable = False
          ' Fifteen entries, "1" to "15", in the same order as the help text.
          admittedValues.List = New String() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15"}
          admittedValues.Printers = False
          ' The four table fields are set to empty strings, not left at their structure default.
          admittedValues.TableColumnName = ""
          admittedValues.TableName = ""
          admittedValues.TableOrderBy = ""
          admittedValues.TableWhere = ""
          ' Path is False because this value is a role code, not a folder.
          admittedValues.Path = False
          Return admittedValues
        Case DatiFatturePathSalvataggioFileXMLParameterName
          ' Same fields as the block above, but with List Nothing and Customizable and Path True,
          ' which marks the parameter as a folder.
          Return New Vellelio.Utilities.Parameters.ParameterAdmittedValuesStruct With {.Customizable = True, .List = Nothing, .Printers = False, .TableColumnName = "", .TableName = "", .TableOrderBy = "", .TableWhere = "", .Path = True}
        Case Else
          ' Non posso ritornare "Nothing" perchè questa
          ' funzione deve ritornare esplicitamente un tipo strutturato
          ' A New structure leaves its strings as Nothing and its flags as False, not the empty
          ' strings the explicit cases set.
          Return New Vellelio.Utilities.Parameters.ParameterAdmittedValuesStruct
      End Select
    End Function

  End Class

  ''' <summary>
  ''' Analitica category. It provides only the category name and the type mapping; it has no help or
  ''' admitted-values function.
  ''' </summary>
  Public Class Analitica

    Public Const AbilitaInContabilitaGeneraleParameterName As String = "Abilita gestione in contabilità generale"
    ''' <summary>
    ''' A date: GetParameterType maps this name to DateTime.
    ''' </summary>
    Public Const ContabilitaAnaliticaRipresaIlParameterName As String = "Contabilità analitica ripresa il"
    Public Const MovimentiAnaliticaAmmessaModificaParameterName As String = "Accesso alla gestione archivi 'Movimenti analitica'"
    ''' <summary>
    ''' Four flags that differ only in the dimension number 1 to 4; each maps to Boolean below.
    ''' </summary>
    Public Const InContabilitaAvvertiSeMancaLaDimensione1ParameterName As String = "In contabilità generale avverti se manca la dimensione 1"
    Public Const InContabilitaAvvertiSeMancaLaDimensione2ParameterName As String = "In contabilità generale avverti se manca la dimensione 2"
    Public Const InContabilitaAvvertiSeMancaLaDimensione3ParameterName As String = "In contabilità generale avverti se manca la dimensione 3"
    Public Const InContabilitaAvvertiSeMancaLaDimensione4ParameterName As String = "In contabilità generale avverti se manca la dimensione 4"

    Public Shared Function GetCategoryName() As String
      Return GetType(Analitica).Name
    End Function

    ''' <summary>
    ''' Every name in this category is Boolean except the date; an unknown name goes to
    ''' ErrorMessage.Errore as in AgenziaEntrate.
    ''' </summary>
    Public Shared Function GetParameterType(ByVal parameterName As String) As Vellelio.Utilities.Parameters.ParameterTypes
      Select Case parameterName
        Case AbilitaInContabilitaGeneraleParameterName
          Return Vellelio.Utilities.Parameters.ParameterTypes.Boolean
        Case ContabilitaAnaliticaRipresaIlParameterName
          Return Vellelio.Utilities.Parameters.ParameterTypes.DateTime
        Case MovimentiAnaliticaAmmessaModificaParameterName
          Return Vellelio.Utilities.Parameters.ParameterTypes.Boolean
        Case InContabilitaAvvertiSeMancaLaDimensione1ParameterName
          Return Vellelio.Utilities.Parameters.ParameterTypes.Boolean
        Case InContabilitaAvvertiSeMancaLaDimensione2ParameterName
          Return Vellelio.Utilities.Parameters.ParameterTypes.Boolean
        Case InContabilitaAvvertiSeMancaLaDimensione3ParameterName
          Return Vellelio.Utilities.Parameters.ParameterTypes.Boolean
        Case InContabilitaAvvertiSeMancaLaDimensione4ParameterName
          Return Vellelio.Utilities.Parameters.ParameterTypes.Boolean
        Case Else
          ' If ErrorMessage.Errore returns, there is no Return after it, so the enum's zero value
          ' comes back.
          ErrorMessage.Errore(parameterName)
      End Select
    End Function
  End Class

  ''' <summary>
  ''' Groups parameters by the prefix in their text (Stampa, ELAManager, Invio mail, Invio fax,
  ''' cycle hours and VellelioUpdate). The Select Case below keeps the same grouping, separated by
  ''' blank lines.
  ''' </summary>
  Public Class ApplicazioniInBackground

    Public Const StampaDestinatarioPopupParameterName As String = "Stampa - Utente Vellelio destinatario dei Popup"
    Public Const StampaStampanteNomeParameterName As String = "Stampa - Nome stampante"
    Public Const StampaCartellaLogParameterName As String = "Stampa - Cartella file di log"
    ''' <summary>
    ''' Typed Integer, so the largest interval is 2,147,483,647 milliseconds, about 24.8 days.
    ''' </summary>
    Public Const StampaPulsazioniIntervalloMillisecondiParameterName As String = "Stampa - Intervallo pulsazioni in millisecondi"

    Public Const ELAManagerCartellaLogParameterName As String = "ELAManager - Cartella file di log"
    Public Const ELAManagerPulsazioniIntervalloMillisecondiParameterName As String = "ELAManager - Intervallo pulsazioni in millisecondi"
    Public Const ELAManagerPathInterscambioFileParameterName As String = "ELAManager - Path interscambio file"
    Public Const ELAManagerIntervalloPuliziaDisplayMillisecondiParameterName As String = "ELAManager - Intervallo pulizia display in millisecondi"

    Public Const InvioMailServerDaUtilizzareParameterName As String = "Invio mail - Server da utilizzare"
    ''' <summary>
    ''' Despite the "Avvia" in its identifier, the text names a path, and GetParameterAdmittedValues
    ''' treats it as a path.
    ''' </summary>
    Public Const InvioMailAvviaSpoolDispatcherInBackgroundParameterName As String = "Invio mail - Path SpoolDispatcherInBackground"
    Public Const InvioMailAvviaSpoolDispatcherInBackgroundParametriParameterName As String = "Invio mail - Parametri SpoolDispatcherInBackground"
    Public Const InvioMailPathArchiviazioneParameterName As String = "Invio mail - Path suggerito per archiviazione"
    ''' <summary>
    ''' Typed Integer: the pause is a whole number of seconds.
    ''' </summary>
    Public Const InvioMailSecondiDiPausaTraMailParameterName As String = "Invio mail - Secondi di pausa tra mail"
    ''' <summary>
    ''' The four retention settings for mail and attachments, with and without reply, are separate
    ''' Integer parameters, so each can hold a different number of days.
    ''' </summary>
    Public Const InvioMailSenzaRispostaGiorniCancellazioneMailParameterName As String = "Invio mail senza risposta - Giorni cancellazione mail"
    Public Const InvioMailSenzaRispostaGiorniCancellazioneAllegatiParameterName As String = "Invio mail senza risposta - Giorni cancellazione allegati"
    Public Const InvioMailConRispostaGiorniCancellazioneMailParameterName As String = "Invio mail con risposta - Giorni cancellazione mail"
    Public Const InvioMailConRispostaGiorniCancellazioneAllegatiParameterName As String = "Invio mail con risposta - Giorni cancellazione allegati"
    Public Const InvioMailDestinatarioEmailNotificaParameterName As String = "Invio mail - Destinatario email notifica"
    Public Const InvioMailIncludiContattiNellaRicercaParameterName As String = "Invio mail - Includi i contatti nella ricerca"
    Public Const InvioMailElaboraECancellaMailRicevuteSenzaIDParameterName As String = "Invio mail - Elabora e cancella mail ricevute senza ID"

    Public Const InvioFaxGiorniCancellazioneFaxParameterName As String = "Invio fax - Giorni cancellazione fax"
    Public Const InvioFaxGiorniCancellazioneAllegatiParameterName As String = "Invio fax - Giorni cancellazione allegati"

    ''' <summary>
    ''' Typed String, not DateTime. A value such as "07:30" is kept as text, and nothing in this
    ''' file checks the HH:mm format.
    ''' </summary>
    Public Const OraAvvioEsecuzioneCicloParameterName As String = "Ora avvio esecuzione ciclo (HH:mm)"
    Public Const OraArrestoEsecuzioneCicloParameterName As String = "Ora arresto esecuzione ciclo (HH:mm)"

    ''' <summary>
    ''' This constant has no ParameterName suffix, but it is used the same way, as the key at the
    ''' last named Case.
    ''' </summary>
    Public Const VellelioUpdateDestinatarioPopupNotifica As String = "VellelioUpdate - Destinatario Popup notifica"

    Public Shared Function GetCategoryName() As String
      Return GetType(ApplicazioniInBackground).Name
    End Function

    ''' <summary>
    ''' Maps each background-application name to String, Integer or Boolean; names not listed go to
    ''' ErrorMessage.Errore.
    ''' </summary>
    Public Shared Function GetParameterType(ByVal parameterName As String) As Vellelio.Utilities.Parameters.ParameterTypes
      Select Case parameterName

        Case StampaDestinatarioPopupParameterName
          Return Vellelio.Utilities.Parameters.ParameterTypes.String
        Case StampaStampanteNomeParameterName
          Return Vellelio.Utilities.Parameters.ParameterTypes.String
        Case StampaCartellaLogParameterName
          Return Vellelio.Utilities.Parameters.ParameterTypes.String
        Case StampaPulsazioniIntervalloMillisecondiParameterName
          Return Vellelio.Utilities.Parameters.ParameterTypes.Integer

        Case ELAManagerCartellaLogParameterName
          Return Vellelio.Utilities.Parameters.ParameterTypes.String
        Case ELAManagerPulsazioniIntervalloMillisecondiParameterName
          Return Vellelio.Utilities.Parameters.ParameterTypes.Integer
        Case ELAManagerPathInterscambioFileParameterName
          Return Vellelio.Utilities.Parameters.ParameterTypes.String
        Case ELAManagerIntervalloPuliziaDisplayMillisecondiParameterName
          Return Vellelio.Utilities.Parameters.ParameterTypes.Integer

        Case InvioMailServerDaUtilizzareParameterName
          Return Vellelio.Utilities.Parameters.ParameterTypes.String
        Case InvioMailAvviaSpoolDispatcherInBackgroundParameterName
          Return Vellelio.Utilities.Parameters.ParameterTypes.String
        Case InvioMailAvviaSpoolDispatcherInBackgroundParametriParameterName
          Return Vellelio.Utilities.Parameters.ParameterTypes.String
        Case InvioMailPathArchiviazioneParameterName
          Return Vellelio.Utilities.Parameters.ParameterTypes.String
        Case InvioMailSecondiDiPausaTraMailParameterName
          Return Vellelio.Utilities.Parameters.ParameterTypes.Integer
        Case InvioMailSenzaRispostaGiorniCancellazioneMailParameterName
          Return Vellelio.Utilities.Parameters.ParameterTypes.Integer
        Case InvioMailSenzaRispostaGiorniCancellazioneAllegatiParameterName
          Return Vellelio.Utilities.Parameters.ParameterTypes.Integer
        Case InvioMailConRispostaGiorniCancellazioneMailParameterName
          Return Vellelio.Utilities.Parameters.ParameterTypes.Integer
        Case InvioMailConRispostaGiorniCancellazioneAllegatiParameterName
          Return Vellelio.Utilities.Parameters.ParameterTypes.Integer
        Case InvioMailDestinatarioEmailNotificaParameterName
          Return Vellelio.Utilities.Parameters.ParameterTypes.String
        Case InvioMailIncludiContattiNellaRicercaParameterName
          Return Vellelio.Utilities.Parameters.ParameterTypes.Boolean
        Case InvioMailElaboraECancellaMailRicevuteSenzaIDParameterName
          Return Vellelio.Utilities.Parameters.ParameterTypes.Boolean

        Case InvioFaxGiorniCancellazioneFaxParameterName
          Return Vellelio.Utilities.Parameters.ParameterTypes.Integer
        Case InvioFaxGiorniCancellazioneAllegatiParameterName
          Return Vellelio.Utilities.Parameters.ParameterTypes.Integer

        ' Both cycle-hour settings are String, which follows from the HH:mm text format of their
        ' names.
        Case OraAvvioEsecuzioneCicloParameterName
          Return Vellelio.Utilities.Parameters.ParameterTypes.String
        Case OraArrestoEsecuzioneCicloParameterName
          Return Vellelio.Utilities.Parameters.ParameterTypes.String

        Case VellelioUpdateDestinatarioPopupNotifica
          Return Vellelio.Utilities.Parameters.ParameterTypes.String

        ' As in the other categories, if ErrorMessage.Errore returns, the function falls through
        ' to End Function and yields the enum's zero value.
        Case Else
          ErrorMessage.Errore(parameterName)
      End Select
    End Function

    ''' <summary>
    ''' Only three names get a path descriptor. Every other name in this category, including the log
    ''' folders, gets the Case Else structure.
    ''' </summary>
    Public Shared Function GetParameterAdmittedValues(ByVal parameterName As String) As Vellelio.Utilities.Parameters.ParameterAdmittedValuesStruct
      Select Case parameterName
        ' The three path cases are identical. Giving another folder parameter the same behaviour
        ' means adding its name here with the same initializer.
        Case ELAManagerPathInterscambioFileParameterName
          Return New Vellelio.Utilities.Parameters.ParameterAdmittedValuesStruct With {.Customizable = True, .List = Nothing, .Printers = False, .TableColumnName = "", .TableName = "", .TableOrderBy = "", .TableWhere = "", .Path = True}
        Case InvioMailPathArchiviazioneParameterName
          Return New Vellelio.Utilities.Parameters.ParameterAdmittedValuesStruct With {.Customizable = True, .List = Nothing, .Printers = False, .TableColumnName = "", .TableName = "", .TableOrderBy = "", .TableWhere = "", .Path = True}
        ' This name's text refers to the dispatcher's path, so it gets Path = True, while its
        ' companion parameter for command parameters falls to Case Else.
        Case InvioMailAvviaSpoolDispatcherInBackgroundParameterName
          Return New Vellelio.Utilities.Parameters.ParameterAdmittedValuesStruct With {.Customizable = True, .List = Nothing, .Printers = False, .TableColumnName = "", .TableName = "", .TableOrderBy = "", .TableWhere = "", .Path = True}
        Case Else
          ' Non posso ritornare "Nothing" perchè questa
          ' funzione deve ritornare esplicitamente un tipo strutturato
          ' As above, the strings of this structure are Nothing and its flags False.
          Return New Vellelio.Utilities.Parameters.ParameterAdmittedValuesStruct
      End Select
    End Function

  End Class

  Partial Public Class Archiviazione

    ''' <summary>
    ''' First member of the Archiviazione category, which is declared Partial. Here it provides only
    ''' name constants and GetCategoryName, with no type, help or admitted-values mapping.
    ''' </summary>
    Public Const ArchiviazioneVisualizzaSempreFormAllegatiParameterName As String = "Form allegati sempre visibile (anche se solo padre)"

    ''' <summary>
    ''' The COM port is stored both as a number and as a name, in two separate parameters.
    ''' </summary>
    Public Const ArchiviazioneDaScannerNumeroPortaSerialeParameterName As String = "Scanner - Numero della porta COM del lettore barcode"
    Public Const ArchiviazioneDaScannerNomePortaSerialeParameterName As String = "Scanner - Nome della porta COM del lettore barcode"
    Public Const ArchiviazioneDaScannerPathDestinazioneScansioniParameterName As String = "Scanner - Path destinazione scansioni"
    Public Const ArchiviazioneDaScannerNomeStampanteEtichetteParameterName As String = "Scanner - Nome della stampante delle etichette"
    Public Const ArchiviazioneDaScannerPathArchiviazioneFattureAcquistoParameterName As String = "Scanner - Path archiviazione fatture acquisto"
    ''' <summary>
    ''' The #C#R#S#N#D#A tokens are part of the key text itself, so any change to them changes the
    ''' parameter name.
    ''' </summary>
    Public Const ArchiviazioneDaScannerCostruzioneNomeFileParameterName As String = "Scanner - Identificativi costruzione nome file #C#R#S#N#D#A"
    Public Const ArchiviazioneDaScannerTipoLettoreBarcodeParameterName As String = "Scanner - Tipo del lettore barcode"
    Public Const ArchiviazioneDaScannerNumeroDaPronunciareParameterName As String = "Scanner - Numero da pronunciare Orig. o Prot. O o P"
    Public Const ArchiviazioneDaScannerNumeroDaPronunciareIgnoraIPrimiCaratteriParameterName As String = "Scanner - Numero da pronunciare, ignora i primi caratteri"

    ''' <summary>
    ''' The sostitutiva parameters come in matching pairs for sales and purchase invoices (directory
    ''' and start date), followed by shared settings.
    ''' </summary>
    Public Const ArchiviazioneAmbienteDiEsecuzioneUfficialeParameterName As String = "Ambiente di esecuzione ufficiale"
    Public Const ArchiviazioneSostitutivaFattureVenditaDirectoryParameterName As String = "Archiviazione sostitutiva: Directory fatture di vendita"
    Public Const ArchiviazioneSostitutivaFattureAcquistoDirectoryParameterName As String = "Archiviazione sostitutiva: Directory fatture di acquisto"
    Public Const ArchiviazioneSostitutivaFattureVenditaDataInizioParameterName As String = "Archiviazione sostitutiva: Data inizio fatture di vendita"
    Public Const ArchiviazioneSostitutivaFattureAcquistoDataInizioParameterName As String = "Archiviazione sostitutiva: Data inizio fatture di acquisto"
    Public Const ArchiviazioneSostitutivaPINFirmaEMarcaParameterName As String = "Archiviazione sostitutiva: PIN Firma e Marca"
    Public Const ArchiviazioneSostitutivaPathInLocaleParameterName As String = "Archiviazione sostitutiva: Path in locale"
    Public Const ArchiviazioneSostitutivaPathProgrammaPdfMergeParameterName As String = "Archiviazione sostitutiva: Path programma Pdf Merge"

    ''' <summary>
    ''' The giornale group has its own local path, archive path and enabled setting, separate from
    ''' the invoice settings above.
    ''' </summary>
    Public Const ArchiviazioneSostitutivaGiornalePathInLocaleParameterName As String = "Archiviazione sostitutiva giornale: path in locale"
    Public Const ArchiviazioneSostitutivaGiornalePathArchiviazioneParameterName As String = "Archiviazione sostitutiva giornale: path archiviazione"
    Public Const ArchiviazioneSostitutivaGiornaleAbilitataParameterName As String = "Archiviazione sostitutiva giornale: abilitata"

    ''' <summary>
    ''' Returns "Archiviazione", the class name, in the same way as the other categories.
    ''' </summary>
    Public Shared Function GetCategoryName() As String
      Return GetType(Archiviazione).Name
    End Function

  End Class

End Class
