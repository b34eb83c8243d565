' Loads an agent machine's installation settings from one INI file in the user's roaming
' application data folder into public shared fields that other code reads directly. The section
' and key names are public constants, so other code can address the same entries. ReadFileIni can
' first check the file with IOFileClass as a Base64 file, then reads each value by file path
' through INIWrapperClass.GetINIValue, one section at a time. The agent and server sections must
' be read before the PATH section, because the server paths are built from the server IP and the
' agent path suffix. Until ReadFileIni runs, every shared field is Nothing.
Imports System.IO
Imports System.Security.AccessControl
Imports System.Windows.Forms
Imports Vellelio.Configuration
Imports Vellelio.IOFile
Imports System.Data.SqlClient

Public Class AllineamentoConfigurazioniClass

#Region "Declarations"
    ''' <summary>
    ''' File name only; ReadFileIni joins it to directoryFileINI to get the full path it reads.
    ''' </summary>
    Public Const NomeFileINI As String = "Allineamenti_Configurazioni.ini"
    Public Const ValueNotUsed As String = "NOT USED"

    ''' <summary>
    ''' Shared and writable, so a caller can assign another folder before calling ReadFileIni. The
    ''' trailing backslash does no harm, because Path.Combine does not add a second separator.
    ''' </summary>
    Public Shared directoryFileINI As String = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\Vellelio\Installazione\"

    ''' <summary>
    ''' Each key constant below is paired with the shared field of the same suffix that ReadFileIni
    ''' fills from this section.
    ''' </summary>
    Public Const Section_DatiAgente As String = "DATIAGENTE"
    Public Const Key_DatiAgente_Codice As String = "AGENTE_CODICE"
    Public Const Key_DatiAgente_FornitoreCodice As String = "AGENTE_FORNITORECODICE"

    Public Const Key_DatiAgente_OrdiniNumerazione As String = "AGENTE_ORDININUMERAZIONE"

    Public Const Key_DatiAgente_PathDesinenza As String = "AGENTE_PATHDESINENZA"

    Public Const Key_DatiAgente_SQLIstanza As String = "AGENTE_SQLISTANZA"
    Public Const Key_DatiAgente_SQLDatabaseCommerceName As String = "AGENTE_SQLCOMMERCEDATABASENAME"
    Public Const Key_DatiAgente_SQLDatabaseSystemName As String = "AGENTE_SQLSYSTEMDATABASENAME"
    Public Const Key_DatiAgente_SQLConnectionType As String = "AGENTE_SQLCONNECTIONTYPE"
    Public Const Key_DatiAgente_SQLUser As String = "AGENTE_SQLUSER"
    Public Const Key_DatiAgente_SQLPassword As String = "AGENTE_SQLPASSWORD"

    Public Const Key_DatiAgente_VPNNome As String = "AGENTE_VPNNOME"

    ''' <summary>
    ''' Keys of the server section; the IP read here also becomes the host part of every server path
    ''' in the PATH section.
    ''' </summary>
    Public Const Section_DatiServer As String = "DATISERVER"
    Public Const Key_DatiServer_IP As String = "SERVER_IP"
    Public Const Key_DatiServer_AccessEncrypted As String = "SERVER_ACCESSENCRYPTED"
    Public Const Key_DatiServer_User As String = "SERVER_USER"
    Public Const Key_DatiServer_Password As String = "SERVER_PASSWORD"
    Public Const Key_DatiServer_SQLConnectionType As String = "SERVER_SQLCONNECTIONTYPE"
    Public Const Key_DatiServer_SQLUser As String = "SERVER_SQLUSER"
    Public Const Key_DatiServer_SQLPassword As String = "SERVER_SQLPASSWORD"
    Public Const Key_DatiServer_SQLIstanza As String = "SERVER_SQLISTANZA"
    Public Const Key_DatiServer_SQLCommerceDatabaseName As String = "SERVER_SQLCOMMERCEDATABASENAME"
    Public Const Key_DatiServer_SQLSystemDatabaseName As String = "SERVER_SQLSYSTEMDATABASENAME"
    Public Const Key_DatiServer_SQLCommerceDatabaseNameTemp As String = "SERVER_SQLCOMMERCEDATABASENAME_TEMP"
    Public Const Key_DatiServer_SQLSystemDatabaseNameTemp As String = "SERVER_SQLSYSTEMDATABASENAME_TEMP"

    ''' <summary>
    ''' Keys of the transferred-orders section; the two RiferimentoServer keys are read with False
    ''' as the last GetINIValue argument, unlike the two Status keys.
    ''' </summary>
    Public Const Section_OrdiniTrasferiti As String = "ORDINITRASFERITI"
    Public Const Key_OrdiniTrasferiti_StatusServer As String = "STATUS_SERVER"
    Public Const Key_OrdiniTrasferiti_StatusAgente As String = "STATUS_AGENTE"
    Public Const Key_OrdiniTrasferiti_RiferimentoServerAggiungi As String = "RIFERIMENTO_SERVER_AGGIUNGI"
    Public Const Key_OrdiniTrasferiti_RiferimentoServerSostituisci As String = "RIFERIMENTO_SERVER_SOSTITUISCI"

    Public Const Section_ScortaMinima As String = "SCORTAMINIMA"
    Public Const Key_ScortaMinima_ImportazioneSerieMagazzino As String = "IMPORTAZIONE_SERIEMAGAZZINO"

    ''' <summary>
    ''' Keys of the PATH section; three of the server values get the agent path suffix appended
    ''' after reading, while ServerComunicazioni and the local paths do not.
    ''' </summary>
    Public Const Section_Path As String = "PATH"
    Public Const Key_Path_ServerMaster As String = "SERVERMASTER"
    Public Const Key_Path_ServerOrdini As String = "SERVERORDINI"
    Public Const Key_Path_ServerComunicazioni As String = "SERVERCOMUNICAZIONI"
    Public Const Key_Path_ServerAggiornamento As String = "SERVERAGGIORNAMENTO"
    Public Const Key_Path_LocaleMaster As String = "LOCALEMASTER"
    Public Const Key_Path_LocaleOrdini As String = "LOCALEORDINI"
    Public Const Key_Path_LocaleComunicazioni As String = "LOCALECOMUNICAZIONI"

    ''' <summary>
    ''' Values are kept exactly as the INI returns them, as strings, with no parsing or range check
    ''' here; any conversion is left to the code that reads them.
    ''' </summary>
    Public Shared datiAgente_Codice As String
    Public Shared datiAgente_FornitoreCodice As String

    Public Shared datiAgente_OrdiniNumerazione As String

    Public Shared datiAgente_PathDesinenza As String

    Public Shared datiAgente_SQLIstanza As String
    Public Shared datiAgente_SQLDatabaseCommerceName As String
    Public Shared datiAgente_SQLDatabaseSystemName As String
    Public Shared datiAgente_SQLConnectionType As String
    Public Shared datiAgente_SQLUser As String
    Public Shared datiAgente_SQLPassword As String

    Public Shared datiAgente_VPNNome As String

    Public Shared datiServer_IP As String
    Public Shared datiServer_AccessEncrypted As String
    Public Shared datiServer_User As String
    Public Shared datiServer_Password As String
    Public Shared datiServer_SQLConnectionType As String
    Public Shared datiServer_SQLUser As String
    Public Shared datiServer_SQLPassword As String
    Public Shared datiServer_SQLIstanza As String
    Public Shared datiServer_SQLDatabaseCommerceName As String
    Public Shared datiServer_SQLDatabaseSystemName As String
    Public Shared datiServer_SQLDatabaseCommerceNameTemp As String
    Public Shared datiServer_SQLDatabaseSystemNameTemp As String

    Public Shared ordiniTrasferiti_StatusServer As String
    Public Shared ordiniTrasferiti_StatusAgente As String
    Public Shared ordiniTrasferiti_RiferimentoServerAggiungi As String
    Public Shared ordiniTrasferiti_RiferimentoServerSostituisci As String

    Public Shared scortaMinima_ImportazioneSerieMagazzino As String

    ''' <summary>
    ''' After ReadFileIni, the server fields hold full UNC paths built from datiServer_IP, while the
    ''' local fields hold the raw INI text.
    ''' </summary>
    Public Shared path_ServerMaster As String
    Public Shared path_ServerOrdini As String
    Public Shared path_ServerAggiornamento As String
    Public Shared path_ServerComunicazioni As String
    Public Shared path_LocaleMaster As String
    Public Shared path_LocaleOrdini As String
    Public Shared path_LocaleComunicazioni As String

    ''' <summary>
    ''' Subfolder name joined to the update share root, before the agent suffix is added.
    ''' </summary>
    Public Const ZipDirectory As String = "7Zip"
    ''' <summary>
    ''' Built from the update path without the agent suffix, so every agent resolves to the same
    ''' 7Zip folder.
    ''' </summary>
    Public Shared path_ServerAggiornamento_7Zip As String

#End Region

    ''' <summary>
    ''' Fills every shared field from the INI file, and each call overwrites all of them with the
    ''' file's current contents. EncryptionControl defaults to True; passing False skips the Base64
    ''' check and goes straight to reading the keys.
    ''' </summary>
    Public Shared Sub ReadFileIni(Optional EncryptionControl As Boolean = True)

        ' For example, with the default folder the result is the roaming AppData path followed by
        ' \Vellelio\Installazione\Allineamenti_Configurazioni.ini.
        Dim pNomeFileCompleto As String = Path.Combine(directoryFileINI, NomeFileINI)

        If EncryptionControl Then

            Dim tFileIni As New IOFileClass

            ' LeggiFile is asked to read the file as TipoFileEnum.FileBase64. When it returns
            ' False, MsgBox.Stop is called with a message that names the file in quotes, followed
            ' by a doubled line break and the text that execution ends. The values below are then
            ' read by path from the same file through INIWrapperClass.
            If Not tFileIni.LeggiFile(pNomeFileCompleto, IOFileClass.TipoFileEnum.FileBase64) Then
                MsgBox.Stop(Nothing, "Errore nella decodifica del file" + Shortcut.TraApici(pNomeFileCompleto, "'", "'", True) + "." + Shortcut.CrLfDoppio() + "Esecuzione terminata", True)
            End If

        End If

        ' tSectionName and tKeyName are reused for every read. Each block sets tSectionName once,
        ' then sets tKeyName before each GetINIValue call.
        Dim tSectionName As String = Section_DatiAgente
        Dim tKeyName As String

        tKeyName = Key_DatiAgente_Codice
        datiAgente_Codice = INIWrapperClass.GetINIValue(pNomeFileCompleto, tSectionName, tKeyName, True)
        tKeyName = Key_DatiAgente_FornitoreCodice
        datiAgente_FornitoreCodice = INIWrapperClass.GetINIValue(pNomeFileCompleto, tSectionName, tKeyName, True)

        tKeyName = Key_DatiAgente_OrdiniNumerazione
        datiAgente_OrdiniNumerazione = INIWrapperClass.GetINIValue(pNomeFileCompleto, tSectionName, tKeyName, True)

        tKeyName = Key_DatiAgente_PathDesinenza
        datiAgente_PathDesinenza = INIWrapperClass.GetINIValue(pNomeFileCompleto, tSectionName, tKeyName, True)

        tKeyName = Key_DatiAgente_SQLIstanza
        datiAgente_SQLIstanza = INIWrapperClass.GetINIValue(pNomeFileCompleto, tSectionName, tKeyName, True)
        tKeyName = Key_DatiAgente_SQLDatabaseCommerceName
        datiAgente_SQLDatabaseCommerceName = INIWrapperClass.GetINIValue(pNomeFileCompleto, tSectionName, tKeyName, True)
        tKeyName = Key_DatiAgente_SQLDatabaseSystemName
        datiAgente_SQLDatabaseSystemName = INIWrapperClass.GetINIValue(pNomeFileCompleto, tSectionName, tKeyName, True)
        tKeyName = Key_DatiAgente_SQLConnectionType
        datiAgente_SQLConnectionType = INIWrapperClass.GetINIValue(pNomeFileCompleto, tSectionName, tKeyName, True)
        tKeyName = Key_DatiAgente_SQLUser
        datiAgente_SQLUser = INIWrapperClass.GetINIValue(pNomeFileCompleto, tSectionName, tKeyName, True)
        tKeyName = Key_DatiAgente_SQLPassword
        datiAgente_SQLPassword = INIWrapperClass.GetINIValue(pNomeFileCompleto, tSectionName, tKeyName, True)

        tKeyName = Key_DatiAgente_VPNNome
        datiAgente_VPNNome = INIWrapperClass.GetINIValue(pNomeFileCompleto, tSectionName, tKeyName, True)

        tSectionName = Section_DatiServer

        tKeyName = Key_DatiServer_IP
        datiServer_IP = INIWrapperClass.GetINIValue(pNomeFileCompleto, tSectionName, tKeyName, True)
        tKeyName = Key_DatiServer_AccessEncrypted
        datiServer_AccessEncrypted = INIWrapperClass.GetINIValue(pNomeFileCompleto, tSectionName, tKeyName, True)
        tKeyName = Key_DatiServer_User
        datiServer_User = INIWrapperClass.GetINIValue(pNomeFileCompleto, tSectionName, tKeyName, True)
        tKeyName = Key_DatiServer_Password
        datiServer_Password = INIWrapperClass.GetINIValue(pNomeFileCompleto, tSectionName, tKeyName, True)
        tKeyName = Key_DatiServer_SQLConnectionType
        datiServer_SQLConnectionType = INIWrapperClass.GetINIValue(pNomeFileCompleto, tSectionName, tKeyName, True)
        tKeyName = Key_DatiServer_SQLUser
        datiServer_SQLUser = INIWrapperClass.GetINIValue(pNomeFileCompleto, tSectionName, tKeyName, True)
        tKeyName = Key_DatiServer_SQLPassword
        datiServer_SQLPassword = INIWrapperClass.GetINIValue(pNomeFileCompleto, tSectionName, tKeyName, True)
        tKeyName = Key_DatiServer_SQLIstanza
        datiServer_SQLIstanza = INIWrapperClass.GetINIValue(pNomeFileCompleto, tSectionName, tKeyName, True)
        tKeyName = Key_DatiServer_SQLCommerceDatabaseName
        datiServer_SQLDatabaseCommerceName = INIWrapperClass.GetINIValue(pNomeFileCompleto, tSectionName, tKeyName, True)
        tKeyName = Key_DatiServer_SQLSystemDatabaseName
        datiServer_SQLDatabaseSystemName = INIWrapperClass.GetINIValue(pNomeFileCompleto, tSectionName, tKeyName, True)
        tKeyName = Key_DatiServer_SQLCommerceDatabaseNameTemp
        ' The two Temp database names are read with False as the last argument, while the other
        ' server keys pass True.
        datiServer_SQLDatabaseCommerceNameTemp = INIWrapperClass.GetINIValue(pNomeFileCompleto, tSectionName, tKeyName, False)
        tKeyName = Key_DatiServer_SQLSystemDatabaseNameTemp
        datiServer_SQLDatabaseSystemNameTemp = INIWrapperClass.GetINIValue(pNomeFileCompleto, tSectionName, tKeyName, False)

        tSectionName = Section_OrdiniTrasferiti
        tKeyName = Key_OrdiniTrasferiti_StatusServer
        ordiniTrasferiti_StatusServer = INIWrapperClass.GetINIValue(pNomeFileCompleto, tSectionName, tKeyName, True)
        tKeyName = Key_OrdiniTrasferiti_StatusAgente
        ordiniTrasferiti_StatusAgente = INIWrapperClass.GetINIValue(pNomeFileCompleto, tSectionName, tKeyName, True)
        tKeyName = Key_OrdiniTrasferiti_RiferimentoServerAggiungi
        ordiniTrasferiti_RiferimentoServerAggiungi = INIWrapperClass.GetINIValue(pNomeFileCompleto, tSectionName, tKeyName, False)
        tKeyName = Key_OrdiniTrasferiti_RiferimentoServerSostituisci
        ordiniTrasferiti_RiferimentoServerSostituisci = INIWrapperClass.GetINIValue(pNomeFileCompleto, tSectionName, tKeyName, False)

        tSectionName = Section_ScortaMinima
        tKeyName = Key_ScortaMinima_ImportazioneSerieMagazzino
        scortaMinima_ImportazioneSerieMagazzino = INIWrapperClass.GetINIValue(pNomeFileCompleto, tSectionName, tKeyName, True)

        ' This section depends on datiServer_IP and datiAgente_PathDesinenza, which are already
        ' read above. Moving it earlier would build paths from Nothing values.
        tSectionName = Section_Path
        tKeyName = Key_Path_ServerMaster
        path_ServerMaster = INIWrapperClass.GetINIValue(pNomeFileCompleto, tSectionName, tKeyName, True)
        path_ServerMaster = Path.Combine("\\" + datiServer_IP, path_ServerMaster)
        path_ServerMaster = Path.Combine(path_ServerMaster, datiAgente_PathDesinenza)
        tKeyName = Key_Path_ServerOrdini
        path_ServerOrdini = INIWrapperClass.GetINIValue(pNomeFileCompleto, tSectionName, tKeyName, True)
        path_ServerOrdini = Path.Combine("\\" + datiServer_IP, path_ServerOrdini)
        ' An empty suffix leaves the path unchanged, because Path.Combine returns the first part
        ' when the second is empty.
        path_ServerOrdini = Path.Combine(path_ServerOrdini, datiAgente_PathDesinenza)
        tKeyName = Key_Path_ServerAggiornamento
        path_ServerAggiornamento = INIWrapperClass.GetINIValue(pNomeFileCompleto, tSectionName, tKeyName, True)
        path_ServerAggiornamento = Path.Combine("\\" + datiServer_IP, path_ServerAggiornamento)
        path_ServerAggiornamento_7Zip = Path.Combine(path_ServerAggiornamento, ZipDirectory)
        path_ServerAggiornamento = Path.Combine(path_ServerAggiornamento, datiAgente_PathDesinenza)
        tKeyName = Key_Path_ServerComunicazioni
        path_ServerComunicazioni = INIWrapperClass.GetINIValue(pNomeFileCompleto, tSectionName, tKeyName, True)
        ' Unlike the master, order and update paths, the communications path gets only the server
        ' prefix and no agent suffix.
        path_ServerComunicazioni = Path.Combine("\\" + datiServer_IP, path_ServerComunicazioni)
        tKeyName = Key_Path_LocaleMaster
        ' The local paths are stored as read, with no server prefix and no suffix, so they must
        ' already be complete paths in the INI file.
        path_LocaleMaster = INIWrapperClass.GetINIValue(pNomeFileCompleto, tSectionName, tKeyName, True)
        tKeyName = Key_Path_LocaleOrdini
        path_LocaleOrdini = INIWrapperClass.GetINIValue(pNomeFileCompleto, tSectionName, tKeyName, True)
        tKeyName = Key_Path_LocaleComunicazioni
        path_LocaleComunicazioni = INIWrapperClass.GetINIValue(pNomeFileCompleto, tSectionName, tKeyName, True)

    End Sub

End Class
