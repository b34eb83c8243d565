Imports System.Data.Common
Imports Vellelio.Utilities

Partial Public Class Parameters
    Inherits Vellelio.Utilities.Parameters

#Region " MODELLI VENDITA "

    ''' <summary>
    ''' Names, types and admitted values of the settings for sales document templates. Each
    ''' constant's string is the key that GetParameterType and GetParameterAdmittedValues switch on.
    ''' </summary>
    Public Class ModelliVendita

        '*** Magazzini
        Public Const DepositoEvasioneParameterName = "Deposito evasione"
        Public Const DepositoAcquisizioneParameterName = "Deposito acquisizione"

        '*** Operazione
        Public Const OperazioneParameterName = "Codice Operazione"

        '*** Cambiamenti nella riga del documento
        Public Const UniMisRigaModificabileParameterName = "U.M. riga modificabile"
        Public Const DescrizioneRigaModificabileParameterName = "Descrizione articolo riga modificabile"

        '*** Inserimento riga articolo tramite "pannelli gestionali"
        Public Const UsaPannelliArticoliParameterName = "Usa videate articoli"
        Public Const PannelliArticoliUtilizzoParameterName = "Utilizzo videate articoli"
        ''' <summary>
        ''' Both the usage and the starting screen are typed StringaDaScegliere. "Usa videate
        ''' articoli" is the Booleano that goes with them.
        ''' </summary>
        Public Const PannelliArticoliVideataInizialeParameterName = "Videata iniziale in videate articoli"

        '*** Vendita per confezione
        Public Const VenditaPerConfezioneParameterName = "Vendita per confezione"
        Public Const VenditaPerConfezioneFocusLottoParameterName = "Vendita per confezione - Focus su Lotto"
        ''' <summary>
        ''' Typed StringaDaScegliere in its own Case, apart from the two Booleano sales-by-package
        ''' flags above.
        ''' </summary>
        Public Const GruppoArticoliPezziPerConfezioneParameterName = "Radice gruppo articoli 'Pezzi per confezione'"

        '*** Gestione stampa
        Public Const StampanteParameterName = "Stampante"
        ''' <summary>
        ''' GetParameterType types this as Stringa, not a number. The copy count is held as text and
        ''' must be converted by whoever reads it.
        ''' </summary>
        Public Const NumeroCopieParameterName = "Numero copie in stampa"

        '*** Gestione numerazione
        Public Const InfoNumeroAssegnatoParameterName = "Visualizza numero assegnato dopo creazione"
        ''' <summary>
        ''' Typed StringaDaScegliere. Its choices come from the FdSerie query in
        ''' GetParameterAdmittedValues.
        ''' </summary>
        Public Const SerieDefaultParameterName = "Serie di Default"

        '*** Codice IVA per storno merce a titolo di sconto
        Public Const CodiceIvaPerMerceATitoloDiScontoParameterName = "Codice IVA per storno merce a titolo di sconto"

        '*** importazione righe con criterio prezzo storico
        Public Const GiorniSuggerimentoPrezzoStoricoParameterName = "Giorni per suggerimento prezzo storico"

        '*** Visualizzazione codice a barre presente nell'articolo
        Public Const ShowBarCodeParameterName = "Visualizza codice a barre"
        '*** Visualizzazione elementi grafici all'inserimento riga articolo
        Public Const ShowRighelloTGCParameterName = "Visualizza righello TGC"

        '*** Focus sul campo codice a barre in inserimento della riga articolo
        Public Const FocusOnBarCodeParameterName = "Attiva cursore su codice a barre"

        '*** Focus sul campo articolo in inserimento della riga articolo
        Public Const FocusOnArticoloParameterName = "Attiva cursore su articolo"

        '*** Trasporto a mezzo
        Public Const TrasportoAMezzoParameterName = "Trasporto a mezzo"

        '*** Servizio nuovo in tab "Servizio" (prima "Varie")
        Public Const FocusSuDescrizioneSeDescrizioneArticoloTerminaConSpazioParameterName = "Focus su descrizione se articolo termina con spazio"
        ''' <summary>
        ''' Typed StringaDaScegliere, but GetParameterAdmittedValues has no Case for it.
        ''' </summary>
        Public Const ImportazioneRigheContestoSuggeritoParameterName = "Importazione righe contesto suggerito"

        '*** Causale
        Public Const NonBloccareSeCodOpeIncoerenteConSegnoParameterName = "Non bloccare se codice operazione incoerente con segno"
        ''' <summary>
        ''' Kept apart from the "Non bloccare" flag: both are booleans, one for blocking and one for
        ''' warning, and each is set on its own.
        ''' </summary>
        Public Const NonAvvisareSeCodOpeIncoerenteConSegnoParameterName = "Non avvisare se codice operazione incoerente con segno"

        '*** Invio mail
        Public Const InvioMailIdentificativoIndirizzoMailParameterName = "Invio mail - Identificativo indirizzo mail"
        Public Const InvioMailIdentificativoIndirizzoMailPECSoloPerInvioDaPecParameterName = "Invio mail - Identificativo ind. PEC (solo per invio da PEC)"
        ''' <summary>
        ''' All five mail settings are typed StringaDaScegliere, and none of them has a Case in
        ''' GetParameterAdmittedValues.
        ''' </summary>
        Public Const InvioMailIndirizzoMittenteParameterName = "Invio mail - Indirizzo mittente"
        Public Const InvioMailIndirizzoCCParameterName = "Invio mail - Indirizzo CC"
        Public Const InvioMailIndirizzoBCCParameterName = "Invio mail - Indirizzo BCC"

        '*** Focus su stampa in chiusura documento
        Public Const FocusSuStampaInChiusuraParameterName = "Focus su stampa in chiusura documento"

        '*** Attivazione blocco tastiera su inserimento codice articolo
        Public Const AttivaBloccoTastieraSuCodArtParameterName = "Attiva blocco tastiera su codice articolo"

        '*** Mantengo righe dettaglio su tasto Indietro
        Public Const MantieniRigheDettaglioParameterName = "Mantieni righe dettaglio su 'Indietro'"

        '*** Attivazione in modalità caricamento se documento senza righe
        Public Const EntraInCaricamentoSeDocumentoSenzaRigheParameterName = "Entra in caricamento se documento senza righe"

#Region " Archiviazione documento "

        ''' <summary>
        ''' The two "Archivia su" entries are Booleano. The two directories and the file-name
        ''' setting are StringaDaScegliere.
        ''' </summary>
        Public Const ArchiviazioneArchiviaSuCartellaEsploraRisorseParameterName = "Archiviazione - Archivia su cartella (Esplora risorse)"
        Public Const ArchiviazioneArchiviaSuSharePointParameterName = "Archiviazione - Archivia su Sharepoint"
        Public Const ArchiviazioneDirectoryScansioneParameterName = "Archiviazione - Directory scansione"
        Public Const ArchiviazioneDirectoryArchiviazioneParameterName = "Archiviazione - Directory archiviazione"
        ''' <summary>
        ''' The "#C#R#S#N#D#A" suffix is part of the name string itself. Changing it changes the key
        ''' this setting is known by.
        ''' </summary>
        Public Const ArchiviazioneCostruzioneNomeFileParameterName = "Archiviazione - Costruzione nome file #C#R#S#N#D#A"

#End Region

        '''' <summary>
        '''''' Ritorna il nome della sezione dei parametri
        '''' </summary>
        Public Shared Function GetCategoryName() As String
            ' The category is the class name, "ModelliVendita". Renaming the class changes the
            ' category under which these settings are grouped.
            Return GetType(ModelliVendita).Name
        End Function

        ''' <summary>
        ''' Maps each name constant to its editor type. Every constant declared in ModelliVendita
        ''' has exactly one Case here, so a new constant needs a Case too. Otherwise it reaches Case
        ''' Else, which passes the name to ErrorMessage.Errore. If that call returns, the function
        ''' ends with no Return and the caller gets the default value of ParameterTypes.
        ''' </summary>
        Public Shared Function GetParameterType(ByVal parameterName As String) As Vellelio.Utilities.Parameters.ParameterTypes

            Select Case parameterName
                Case DepositoEvasioneParameterName, DepositoAcquisizioneParameterName, OperazioneParameterName
                    Return ParameterTypes.String

                Case UniMisRigaModificabileParameterName, DescrizioneRigaModificabileParameterName, UsaPannelliArticoliParameterName
                    Return ParameterTypes.Boolean

                Case PannelliArticoliUtilizzoParameterName, PannelliArticoliVideataInizialeParameterName
                    Return ParameterTypes.String

                Case GruppoArticoliPezziPerConfezioneParameterName
                    Return ParameterTypes.String

                Case VenditaPerConfezioneParameterName, VenditaPerConfezioneFocusLottoParameterName
                    Return ParameterTypes.Boolean

                Case StampanteParameterName
                    Return ParameterTypes.String

                Case NumeroCopieParameterName
                    Return ParameterTypes.String

                Case InfoNumeroAssegnatoParameterName
                    Return ParameterTypes.Boolean

                Case SerieDefaultParameterName
                    Return ParameterTypes.String

                Case CodiceIvaPerMerceATitoloDiScontoParameterName
                    Return ParameterTypes.String

                Case GiorniSuggerimentoPrezzoStoricoParameterName
                    Return ParameterTypes.String

                Case ShowBarCodeParameterName, ShowRighelloTGCParameterName, FocusOnBarCodeParameterName, FocusOnArticoloParameterName, FocusSuStampaInChiusuraParameterName
                    Return ParameterTypes.Boolean

                Case AttivaBloccoTastieraSuCodArtParameterName, MantieniRigheDettaglioParameterName, EntraInCaricamentoSeDocumentoSenzaRigheParameterName
                    Return ParameterTypes.Boolean

                Case TrasportoAMezzoParameterName
                    Return ParameterTypes.String

                Case FocusSuDescrizioneSeDescrizioneArticoloTerminaConSpazioParameterName
                    Return ParameterTypes.Boolean

                Case ImportazioneRigheContestoSuggeritoParameterName
                    Return ParameterTypes.String

                Case ArchiviazioneArchiviaSuCartellaEsploraRisorseParameterName, ArchiviazioneArchiviaSuSharePointParameterName
                    Return ParameterTypes.Boolean

                Case ArchiviazioneDirectoryScansioneParameterName, ArchiviazioneDirectoryArchiviazioneParameterName, ArchiviazioneCostruzioneNomeFileParameterName
                    Return ParameterTypes.String

                Case NonBloccareSeCodOpeIncoerenteConSegnoParameterName, NonAvvisareSeCodOpeIncoerenteConSegnoParameterName
                    Return ParameterTypes.Boolean

                Case InvioMailIdentificativoIndirizzoMailParameterName, InvioMailIdentificativoIndirizzoMailPECSoloPerInvioDaPecParameterName, InvioMailIndirizzoMittenteParameterName, InvioMailIndirizzoCCParameterName, InvioMailIndirizzoBCCParameterName
                    Return ParameterTypes.String

                ' Matching is on the string value, not the constant's name. Editing the text of a
                ' constant changes which Case it hits and which key it stands for.
                Case Else
                    ErrorMessage.Errore(parameterName)
            End Select

        End Function

        ''' <summary>
        ''' Only the printer, default-series and two directory names get a description of admitted
        ''' values. Any other name leaves the Select with no Return, so the caller gets the default
        ''' value of ParameterAdmittedValuesStruct.
        ''' </summary>
        Public Shared Function GetParameterAdmittedValues(ByVal parameterName As String) As ParameterAdmittedValuesStruct

            Select Case parameterName

                ' Printers = True makes the list come from the installed printers. The table
                ' fields stay as empty strings because no table is read. Customizable = True is
                ' set as in the other two cases.
                Case StampanteParameterName
                    Return New ParameterAdmittedValuesStruct With {.Customizable = True, .List = Nothing, .Printers = True, _
                                                                   .TableColumnName = "", .TableName = "", .TableOrderBy = "", .TableWhere = "", .Path = False}

                ' Offers the series column of the FdSerie table, sorted by that same column. The
                ' rows are limited to those whose usage column equals the literal "Modelli
                ' vendita", passed through Shortcut.TraApici with single quotes. Series set up for
                ' another usage are never listed.
                Case SerieDefaultParameterName
                    Return New ParameterAdmittedValuesStruct With {.Customizable = True, .List = Nothing, .Printers = False, _
                                                                   .TableColumnName = VellelioCommerce.DB.FdSerieSchema.GetSerieColumnName(), _
                                                                   .TableName = VellelioCommerce.DB.FdSerieSchema.GetTableName(), _
                                                                   .TableOrderBy = VellelioCommerce.DB.FdSerieSchema.GetSerieColumnName(), _
                                                                   .TableWhere = VellelioCommerce.DB.FdSerieSchema.GetUtilizzoColumnName() & " = " & Shortcut.TraApici("Modelli vendita", "'", "'", True), _
                                                                   .Path = False}

                ' Both the scan folder and the archive folder are described by Path = True with no
                ' list and no table, so the value is a folder path.
                Case ArchiviazioneDirectoryScansioneParameterName, ArchiviazioneDirectoryArchiviazioneParameterName
                    Return New ParameterAdmittedValuesStruct With {.Customizable = True, .List = Nothing, .Printers = False, _
                                                                   .TableColumnName = "", .TableName = "", .TableOrderBy = "", .TableWhere = "", .Path = True}

            End Select

        End Function

    End Class

#End Region

    Partial Public Class OrdiniVendita

        '*** Magazzini

        '*** Operazione

        '*** Cambiamenti nella riga del documento

        '*** Inserimento riga articolo tramite "pannelli gestionali"

        '*** Vendita per confezione

        '*** Gestione stampa

        '*** Gestione numerazione

        '*** importazione righe con criterio prezzo storico

        '*** Visualizzazione codice a barre presente nell'articolo
        '*** Visualizzazione elementi grafici all'inserimento riga articolo

        '*** Focus sul campo codice a barre in inserimento della riga articolo

        '*** Focus sul campo articolo in inserimento della riga articolo

        '*** Trasporto a mezzo

        '*** Servizio nuovo in tab "Servizio" (prima "Varie")

        '*** Causale

        '*** Invio mail

        '*** Focus su stampa in chiusura documento

        '*** Attivazione blocco tastiera su inserimento codice articolo

        '*** Mantengo righe dettaglio su tasto Indietro

        '*** Attivazione in modalità caricamento se documento senza righe

#Region " Archiviazione documento "

#End Region

        '''' <summary>
        '''''' Ritorna il nome della sezione dei parametri
        '''' </summary>
        Public Shared Function GetCategoryName() As String
            ' The category is "OrdiniVendita". Many name strings here are identical to those in
            ' ModelliVendita, so this category name is what keeps the two sets apart.
            Return GetType(OrdiniVendita).Name
        End Function

    End Class

End Class
