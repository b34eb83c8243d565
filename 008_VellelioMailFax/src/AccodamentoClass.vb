' Holds the shared types of the spool queueing code: enums for spool operations and server kinds,
' structures that carry an email or fax request, its attachments and an optional answer record,
' and an Inizializza function that opens the dbSpool database connection. Callers fill a request
' structure and pass it to a queueing class such as AccodamentoEmailClass. That class's own
' Inizializza calls the one here before it touches dbSpool. The connection is kept in dbSpool from
' the first successful setup on, so later calls find it set and return True without reconnecting.
Imports Vellelio.UI

Public Class AccodamentoClass

    ' Enumerazioni pubbliche
    Public Enum SpoolServerOperativitaTipoEnum
        InvioAutomaticoDocumenti
        FattureAcquisto
        AllineamentoDatiTabelle
        eCommerce
        PopUp
        ''' <summary>A station with no spool operation set (013 InviaPopupForm warns that it gets no pop-ups).</summary>
        NonDefinito
    End Enum

    Public Enum StampaServerTipoEnum
        Windows
        Domino
    End Enum

    Public Enum FaxServerTipoEnum
        Windows
    End Enum

    ''' <summary>
    ''' Accoda in AccodamentoEmailClass refuses a spool server whose MailServerTipo column is not a
    ''' value of this enum.
    ''' </summary>
    Public Enum MailServerTipoEnum
        Windows
        Domino
    End Enum

    Public Enum MailAutenticazioneTipoEnum
        Nessuna
        InChiaro
        SecurePasswordAuthentication
        SSL
    End Enum

    ' Strutture
    Public Structure RispostaStruttura
        ''' <summary>
        ''' Describes a row in some table that is updated when the queued request gets its answer.
        ''' AccodamentoEmailClass copies these fields into its Risposta columns only when ambiente
        ''' is not Nothing. It skips any date whose year is 1000 or less, so a Date left at its
        ''' default (year 1) counts as unset.
        ''' </summary>
        Public selveLiaDatabase As SelveLia.DB.AdDBSelveLia
        Public ambiente As String
        Public utilizzo As String
        Public nomeTabella As String
        Public nomeCampoChiave1 As String
        Public nomeCampoChiave2 As String
        Public nomeCampoChiave3 As String
        Public nomeCampoChiave4 As String
        Public nomeCampoChiave5 As String
        Public nomeCampoChiave6 As String
        Public nomeCampoChiave7 As String
        Public nomeCampoChiave8 As String
        Public valoreCampoChiave1 As String
        Public valoreCampoChiave2 As String
        Public valoreCampoChiave3 As String
        Public valoreCampoChiave4 As String
        Public valoreCampoChiave5 As String
        Public valoreCampoChiave6 As String
        Public valoreCampoChiave7 As String
        Public valoreCampoChiave8 As String
        Public nomeCampoStringa As String
        Public nomeCampoDecimale As String
        Public nomeCampoIntero As String
        Public nomeCampoData As String
        Public nomeCampoBooleano As String
        Public nomeCampoNote As String
        Public valoreCampoStringa As String
        Public valoreCampoDecimale As Decimal
        Public valoreCampoIntero As Integer
        Public valoreCampoData As Date
        Public valoreCampoBooleano As Boolean
        Public valoreCampoNote As String
        Public nomeCampoRispostaAvvenutaDataOra As String
        Public nomeCampoRispostaElaborataDataOra As String
        Public nomeCampoRispostaUtente As String
        Public valoreCampoRispostaAvvenutaDataOra As Date
        Public valoreCampoRispostaElaborataDataOra As Date
        Public valoreCampoRispostaUtente As String
    End Structure

    ''' <summary>
    ''' Holds an email request in one value; the Accoda overload that takes it passes each field on
    ''' to the parameter of the same name, and an empty ServerSpool makes Accoda fall back to the
    ''' default mail server.
    ''' </summary>
    Public Structure AccodamentoEmailStruttura
        Public ServerSpool As String
        Public Utente As String
        Public DataOraEseguiIlAlle As Date
        Public Popup As Boolean
        Public PopupColore As String
        Public PopupTitolo As String
        Public PopupOggetto As String
        Public PopupTesto As String
        Public PopupChiusuraManuale As Boolean
        Public MailServerNome As String
        Public MailAutenticazioneTipo As String
        Public MailPassword As String
        Public MailUtente As String
        Public MailBox As String
        Public MailMittente As String
        Public MailDestinatario As String
        Public MailCC As String
        Public MailBCC As String
        Public MailOggetto As String
        Public MailTesto As String
        Public Allegati As AllegatiStruttura()
    End Structure

    ''' <summary>
    ''' Fax request; unlike the email one, it carries a single attachment rather than an array.
    ''' </summary>
    Public Structure AccodamentoFaxStruttura
        Public ServerSpool As String
        Public Utente As String
        Public DataOraEseguiIlAlle As Date
        Public Popup As Boolean
        Public PopupColore As String
        Public PopupTitolo As String
        Public PopupOggetto As String
        Public PopupTesto As String
        Public PopupChiusuraManuale As Boolean
        Public FaxServerNome As String
        Public FaxCopertina As String
        Public FaxNomeDocumento As String
        Public FaxDestinatarioNome As String
        Public FaxDestinatarioNumeroFax As String
        Public FaxMessaggioOggetto As String
        Public FaxMessaggioNota As String
        Public FaxMittenteNome As String
        Public FaxMittenteNumeroFax As String
        Public FaxMittenteSocieta As String
        Public FaxMittenteIndirizzo As String
        Public FaxMittenteTitolo As String
        Public FaxMittenteReparto As String
        Public FaxMittenteUfficio As String
        Public FaxMittenteTelefonoAbitazione As String
        Public FaxMittenteTelefonoUfficio As String
        Public FaxMittenteEMail As String
        Public Allegato As AllegatiStruttura
    End Structure

    ''' <summary>
    ''' One attachment: entries with an empty PathENomeOriginale are skipped, and CancellaOriginale
    ''' makes Accoda delete the file once its bytes are committed to the spool.
    ''' </summary>
    Public Structure AllegatiStruttura
        Public PathENomeOriginale As String
        Public CancellaOriginale As Boolean
    End Structure

    ' Funzioni
    Friend Shared Function Inizializza(Optional ByVal silentMode As Boolean = False, Optional ByRef message As String = "") As Boolean

        ' Variabili
        Dim connectionString As String
        Dim dbNameSelveLia As String
        Dim ex As Exception

        ' Si accerta che lo spool sia inizializzato
        If dbSpool Is Nothing Then
            ' The database name comes from the configuration entry for SelveLia and is turned into
            ' a connection string; the object is assigned to dbSpool before it is initialized, so
            ' a failure at any step has to undo that assignment.
            Try
                dbSpool = New SelveLia.DB.AdDBSelveLia
                dbNameSelveLia = Configuration.DatabaseClass.GetDBName("SelveLia", True)
                connectionString = Configuration.DatabaseClass.GetConnectionString(dbNameSelveLia)
                dbSpool.InitializeWithConnectionString(connectionString)
            Catch ex
                ' Resetting dbSpool to Nothing keeps Nothing as the sign of an unready connection,
                ' so the next call runs the whole setup again.
                dbSpool = Nothing
                message = "Errore durante l'inizializzazione dello spool Vellelio" & Shortcut.CrLfDoppio() & ex.Message
                ' In silent mode the failure is reported only through message and a False result.
                If Not silentMode Then
                    MsgBox.Stop(Nothing, message, True)
                Else
                    Return False
                End If
            End Try
        End If

        ' Ok
        Inizializza = True

    End Function

End Class
