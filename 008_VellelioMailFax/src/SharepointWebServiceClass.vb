' Wraps the SharePoint Lists, Views, UserGroup and Dws SOAP services, plus plain HTTP PUT and GET,
' so the program can create libraries, folders and columns and archive documents with their
' metadata. An initializer fills the Shared _dbSystem from a connection string, reads a user's
' stored credentials through it, and builds the four service proxies, the two host paths and
' netCredential; many later methods rely on those shared fields. Column definitions come from
' database rows ordered by sequence, and the first three positions are fixed file-name fields.
' Archiving checks the folder and name, uploads, writes properties and checks in, deleting the
' upload if the properties fail.
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Net
Imports System.Xml
Imports System.IO
Imports System.Text
Imports System.Security.Cryptography
Imports System.Security.Principal
Imports Vellelio.Framework
Imports Vellelio.Configuration
Imports Vellelio.Utilities
Imports DB = SelveLia.DB


Public Class SharepointWebServiceClass
    ''' <summary>
    ''' Shared database object read by every method that needs configuration rows.
    ''' InitializeDatabase creates it lazily. A failed spool lookup sets it back to Nothing, so the
    ''' next initialization builds a new one instead of reusing it.
    ''' </summary>
    Private Shared _dbSystem As DB.AdDBSelveLia
    ''' <summary>
    ''' These proxies are rebuilt by SetSiteCredentialAccess on each initialization. Some code uses
    ''' the shared proxies directly rather than a passed argument: CheckIn, CheckOut, GetGroups,
    ''' GetUsers, ShowViewDocumentsForm, the overwrite lookup in LibraryAddItems and
    ''' AddAttachmentCustom. For that reason an initialization call has to run before any of them.
    ''' </summary>
    Public Shared listService As Vellelio.MailFax.ListsWebService.Lists
    Public Shared viewService As Vellelio.MailFax.ViewsWebService.Views
    Public Shared userGroupService As Vellelio.MailFax.UserGroupWebService.UserGroup
    Public Shared dwsService As Vellelio.MailFax.DwsWebService.Dws
    Public Shared hostPathHTTP As String
    Public Shared hostPathEXPLORER As String
    ''' <summary>
    ''' Holds the credential chosen by the most recent SetListsWebServiceAccessCredential call.
    ''' LibraryUploadItems and LibraryDownloadItems give it to WebClient, so plain HTTP transfers
    ''' authenticate the same way as the Lists proxy.
    ''' </summary>
    Public Shared netCredential As NetworkCredential

    Public Const ListsWebServicePage As String = "_vti_bin/lists.asmx"
    Public Const ViewsWebServicePage As String = "_vti_bin/views.asmx"
    Public Const UserGroupWebServicePage As String = "_vti_bin/Usergroup.asmx"
    Public Const DwsWebServicePage As String = "_vti_bin/dws.asmx"

    Public Const LibraryTemplateID As Integer = 101
    ''' <summary>
    ''' Key passed with each stored password to Encryption64.Decrypt in ReadSharePointCredential.
    ''' </summary>
    Public Const EncryptionKey As String = "ENCRYPTION_KEY_PLACEHOLDER"

    ''' <summary>
    ''' Names of the three columns every library definition must begin with. LibraryAddFields and
    ''' SetFieldProperties compare the definition row found at each fixed position against these
    ''' names and show a stop message on a mismatch.
    ''' </summary>
    Public Const StandardFieldPathOrigineFileNome As String = "PathOrigineFile"
    Public Const StandardFieldNomeFileSuSharePointNome As String = "NomeFileSuSharePoint"
    Public Const StandardFieldNomeFilePadreNome As String = "NomeFilePadre"

    ''' <summary>
    ''' Zero-based positions of the standard fields, used both for definition rows (ordered by
    ''' Sequenza) and for every data vector. Position 0 holds the local source path, 1 the file name
    ''' on the server and 2 the parent file name. StandardFieldsNumber marks where library-specific
    ''' fields begin, and AddAttachmentCustom copies from there on.
    ''' </summary>
    Public Const StandardFieldPathOrigineFilePosition As Integer = 0
    Public Const StandardFieldNomeFileSuSharePointPosition As Integer = 1
    Public Const StandardFieldNomeFilePadrePosition As Integer = 2
    Public Const StandardFieldsNumber As Integer = 3

    ''' <summary>
    ''' Dws error IDs tested in FolderCreate: 10 makes it create the missing parent folder first,
    ''' and 13 means the folder is already there. The value 10 also serves as the substring length
    ''' when Lists result codes are read, matching the ten characters of "0x00000000".
    ''' </summary>
    Public Const ErrorCodeFolderNotExist As Integer = 10
    Public Const ErrorCodeFolderAlreadyExist As Integer = 13

#Region " Initialize Methods "
    ' *******************************************************************************
    ' Define the procedure that is needed to initialize the Sharepoint web service
    '
    ' Parameter:
    '   -dbSystemConnectionString: the connection string for the system database
    '   -sito: the Sharepoint site
    '   -usaUtenteAutomatico: True to use the automatic user credentials
    '   -utenteSharepoint: the Sharepoint user whose credentials are read
    ' *******************************************************************************
    Public Shared Sub SharePointInitialize(ByVal dbSystemConnectionString As String, _
                                           ByVal sito As String, _
                                           ByVal usaUtenteAutomatico As Boolean, _
                                           ByVal utenteSharepoint As String)

        ' The database must be ready first, because SetSiteCredentialAccess reads the user's
        ' stored credentials through _dbSystem.
        InitializeDatabase(dbSystemConnectionString)
        SetSiteCredentialAccess(sito, usaUtenteAutomatico, utenteSharepoint)
    End Sub
    ''' <summary>
    ''' Looks up the SpoolSharePoint record by its three keys and initializes the services with that
    ''' record's site and user name. When no record exists it fills message, shows a warning unless
    ''' silentMode is set, clears _dbSystem and returns False. The services are then left as they
    ''' were before the call.
    ''' </summary>
    Public Shared Function SharePointInitializeFromSpoolServer(ByVal dbSystemConnectionString As String, _
                                                               ByVal SpoolSharepointKeys As SpoolSharepointKeysStructure, _
                                                               ByVal usaUtenteAutomatico As Boolean, _
                                                               ByVal silentMode As Boolean, _
                                                               ByRef message As String) As Boolean

        ' Each empty key produces its own stop message before the database is touched.
        SpoolSharepointKeys.AllKeysExistControl()
        InitializeDatabase(dbSystemConnectionString)

        ' Read returns False when no record matches the triple. The message then quotes all three
        ' keys so the missing combination can be recognized.
        If Not _dbSystem.SpoolSharePoint.Read(SpoolSharepointKeys.AmbienteDiEsecuzione, SpoolSharepointKeys.Tabella, SpoolSharepointKeys.Cartella) Then
            message = "Sulla tabella 'SpoolSharePoint' non esiste il record" & TraApici(SpoolSharepointKeys.AmbienteDiEsecuzione, "'", "'") & TraApici(SpoolSharepointKeys.Tabella, "'", "'") & TraApici(SpoolSharepointKeys.Cartella, "'", "'")
            If Not silentMode Then MsgBox.Warning(Nothing, message)
            ' Clearing the shared object makes the next InitializeDatabase build a fresh one
            ' instead of keeping this instance.
            _dbSystem = Nothing
            Return False
        End If

        ' The successful Read leaves Row on the matched record, so Sito and NomeUtente come from
        ' the spool configuration and not from any caller argument.
        SetSiteCredentialAccess(_dbSystem.SpoolSharePoint.Row.Sito, usaUtenteAutomatico, _dbSystem.SpoolSharePoint.Row.NomeUtente)

        Return True
    End Function
    ''' <summary>
    ''' Convenience overload that packs the three key strings into a SpoolSharepointKeysStructure
    ''' and delegates to the structure-based version, returning its result and message.
    ''' </summary>
    Public Shared Function SharePointInitializeFromSpoolServer(ByVal dbSystemConnectionString As String, _
                                                               ByVal AmbienteDiEsecuzione As String, _
                                                               ByVal Tabella As String, _
                                                               ByVal Cartella As String, _
                                                               ByVal usaUtenteAutomatico As Boolean, _
                                                               ByVal silentMode As Boolean, _
                                                               ByRef message As String) As Boolean

        Dim SpoolSharepointKeys As SpoolSharepointKeysStructure

        SpoolSharepointKeys.AmbienteDiEsecuzione = AmbienteDiEsecuzione
        SpoolSharepointKeys.Tabella = Tabella
        SpoolSharepointKeys.Cartella = Cartella

        Return SharePointInitializeFromSpoolServer(dbSystemConnectionString, SpoolSharepointKeys, usaUtenteAutomatico, silentMode, message)
    End Function
    ''' <summary>
    ''' Creates _dbSystem only when it does not exist yet or has lost its Database. A later call
    ''' with a different connection string therefore keeps the first database. An empty string shows
    ''' a stop message and leaves the current object untouched.
    ''' </summary>
    Public Shared Sub InitializeDatabase(ByVal dbSystemConnectionString As String)

        ' ***********************************************
        ' Check if the connection string is correct
        ' ***********************************************
        If dbSystemConnectionString <> "" Then
            ' ***********************************************
            ' Check if the Data base has already been initialized
            ' ***********************************************
            If _dbSystem Is Nothing OrElse _dbSystem.Database Is Nothing Then
                ' Reached on first use and whenever an existing object has no Database. OrElse
                ' keeps the Database property from being read when _dbSystem is Nothing.
                _dbSystem = New DB.AdDBSelveLia
                _dbSystem.InitializeWithConnectionString(dbSystemConnectionString)
            End If
        Else
            ' ***********************************************
            ' Give an error message if the connection string is incorrect
            ' ***********************************************
            MsgBox.Stop(Nothing, "Errore nell'inizializzazione del database:" + CrLf() + _
                          "non è stata indicata la stringa di connessione al database di tipo 'SelveLia'.", True)
        End If
    End Sub
#End Region

#Region " Forms Methods "
    ''' <summary>
    ''' Names the two document dialogs, adding a document and viewing documents.
    ''' </summary>
    Public Enum FormDaVisualizzareEnum
        AddDocument
        ViewDocuments
    End Enum
    ''' <summary>
    ''' Opens the spool selection dialog modally, handing it the shared database, the keys, the
    ''' search flag and an optional source file. Only the database is initialized here; the web
    ''' services are not built by this method.
    ''' </summary>
    Public Shared Sub ShowSelectSpoolForm(ByVal dbSystemConnectionString As String, _
                                          ByVal searchSpoolSharePointAbilitato As Boolean, _
                                          ByVal SpoolSharepointKeys As SpoolSharepointKeysStructure, _
                                          Optional ByVal pathSourceFile As String = "")

        Dim SharepointSelectSpool As SharepointSelectSpoolForm

        InitializeDatabase(dbSystemConnectionString)

        SharepointSelectSpool = New SharepointSelectSpoolForm
        SharepointSelectSpool.DBSystem = _dbSystem
        SharepointSelectSpool.SearchSpoolSharePointAbilitato = searchSpoolSharePointAbilitato
        SharepointSelectSpool.SpoolSharepointKeys = SpoolSharepointKeys
        SharepointSelectSpool.PathSourceFile = pathSourceFile
        ' Designed Minimized, maximized by its Load: Mono maps it iconified (twm keeps it so, leaving only its icon).
        SharepointSelectSpool.WindowState = FormWindowState.Normal

        SharepointSelectSpool.ShowDialog()
        ' ShowDialog does not dispose a form when it closes, so the dialog is released explicitly
        ' once it returns.
        SharepointSelectSpool.Dispose()
    End Sub
    ''' <summary>
    ''' Overload that takes the three spool keys as separate strings, fills a key structure and
    ''' forwards everything, including the optional source path.
    ''' </summary>
    Public Shared Sub ShowSelectSpoolForm(ByVal dbSystemConnectionString As String, _
                                          ByVal searchSpoolSharePointAbilitato As Boolean, _
                                          ByVal AmbienteDiEsecuzione As String, _
                                          ByVal Tabella As String, _
                                          ByVal Cartella As String, _
                                          Optional ByVal pathSourceFile As String = "")
        Dim spoolSharepointKeys As SharepointWebServiceClass.SpoolSharepointKeysStructure

        spoolSharepointKeys.AmbienteDiEsecuzione = AmbienteDiEsecuzione
        spoolSharepointKeys.Tabella = Tabella
        spoolSharepointKeys.Cartella = Cartella

        ShowSelectSpoolForm(dbSystemConnectionString, searchSpoolSharePointAbilitato, spoolSharepointKeys, pathSourceFile)
    End Sub
    ''' <summary>
    ''' Initializes the database and all services for the given site and user, then opens the
    ''' add-document dialog in Create state. The dialog receives a three-entry data array laid out
    ''' like the standard field positions, plus the shared database and the target library and
    ''' folder.
    ''' </summary>
    Public Shared Sub ShowAddDocumentForm(ByVal dbSystemConnectionString As String, _
                                          ByVal sito As String, _
                                          ByVal usaUtenteAutomatico As Boolean, _
                                          ByVal utenteManuale As String, _
                                          ByVal listName As String, _
                                          ByVal folderPath As String, _
                                          Optional ByVal pathSourceFile As String = "", _
                                          Optional ByVal parentForm As Form = Nothing)

        Dim sharepointAddDocumentForm As SharepointAddDocumentForm
        Dim data() As String

        ' Inizializzazione servizio web di SharePoint
        SharePointInitialize(dbSystemConnectionString, sito, usaUtenteAutomatico, utenteManuale)

        sharepointAddDocumentForm = New SharepointAddDocumentForm
        sharepointAddDocumentForm.ShowInTaskbar = False

        ' Fill the data to export with Sharepoint
        ReDim data(2)
        ' The array has indexes 0 to 2: the source path, the file name taken from it, and an empty
        ' parent name. For "C:\in\fax.pdf" the entries are "C:\in\fax.pdf", "fax.pdf" and "".
        data(0) = pathSourceFile
        data(1) = Path.GetFileName(pathSourceFile)
        data(2) = ""

        ' Data, DBSystem, ListName, FolderPath and State are all assigned before ShowDialog, so
        ' the dialog already has them when it opens.
        sharepointAddDocumentForm.Data = data
        sharepointAddDocumentForm.DBSystem = _dbSystem
        sharepointAddDocumentForm.ListName = listName
        sharepointAddDocumentForm.FolderPath = folderPath
        sharepointAddDocumentForm.State = StateEnum.Create
        sharepointAddDocumentForm.ShowInTaskbar = False
        ' parentForm, Nothing by default, becomes the owner of the modal dialog.
        sharepointAddDocumentForm.ShowDialog(parentForm)

    End Sub
    ''' <summary>
    ''' Initializes the services for the site and user, then hands the shared Lists proxy and the
    ''' target library, folder and context to the view form. The form's Initialize result decides
    ''' whether the dialog opens at all. A False result skips both showing and disposing.
    ''' </summary>
    Public Shared Sub ShowViewDocumentsForm(ByVal dbSystemConnectionString As String, _
                                            ByVal sito As String, _
                                            ByVal usaUtenteAutomatico As Boolean, _
                                            ByVal utenteManuale As String, _
                                            ByVal listName As String, _
                                            ByVal folderPath As String, _
                                            ByVal context As String)

        Dim sharepointViewDocumentsForm As SharepointViewDocumentsForm

        ' Inizializzazione servizio web di SharePoint
        SharePointInitialize(dbSystemConnectionString, sito, usaUtenteAutomatico, utenteManuale)

        sharepointViewDocumentsForm = New SharepointViewDocumentsForm
        sharepointViewDocumentsForm.DBSystem = _dbSystem
        sharepointViewDocumentsForm.ShowInTaskbar = False
        sharepointViewDocumentsForm.ListService = listService
        sharepointViewDocumentsForm.ListName = listName
        sharepointViewDocumentsForm.FolderPath = folderPath
        sharepointViewDocumentsForm.Context = context

        If sharepointViewDocumentsForm.Initialize Then
            sharepointViewDocumentsForm.ShowDialog()
            If Not sharepointViewDocumentsForm Is Nothing Then
                sharepointViewDocumentsForm.Dispose()
                sharepointViewDocumentsForm = Nothing
            End If
        End If

    End Sub
#End Region

#Region " Set Webservice Acces Credential Methods "
    ''' <summary>
    ''' Builds both host paths from sito, reads the stored credential record for utenteSharepoint,
    ''' and creates all four proxies with either the automatic or the manual user, password and
    ''' domain triple. An empty site or an empty user each trigger a stop message.
    ''' </summary>
    Public Shared Sub SetSiteCredentialAccess(ByVal sito As String, _
                                              ByVal usaUtenteAutomatico As Boolean, _
                                              ByVal utenteSharepoint As String)

        Dim credential As CredentialStructure

        ' ***********************************************
        ' Check the site value
        ' ***********************************************
        If sito = String.Empty Then
            MsgBox.Stop(Nothing, "Errore nella configurazione delle credenziali di accesso a Sharepoint" + CrLf() + _
                          "non è stato indicato il Sito a cui accedere.", True)
        End If

        ' ***********************************************
        ' Check the user value
        ' ***********************************************
        If utenteSharepoint = String.Empty Then
            MsgBox.Stop(Nothing, "Errore nella configurazione delle credenziali di accesso a Sharepoint" + CrLf() + _
              "non è stato indicato l'utente con cui accedere.", True)
        End If

        ' ***********************************************
        ' Set the host paths
        ' ***********************************************
        hostPathHTTP = "http://" & sito & "/"
        ' Forward slashes become backslashes for the UNC form, so "srv/sites/a" gives
        ' "\\srv\sites\a\". hostPathHTTP is set before the proxy builders below, because they read
        ' it to look up default credentials.
        hostPathEXPLORER = "\\" & sito.Replace("/", "\") & "\"

        ' ***********************************************
        ' inizialize the web services to read
        ' ***********************************************
        If usaUtenteAutomatico Then
            ' Both branches read the same record and differ only in which triple of columns they
            ' pass on. A user with no record yields a structure of Nothing strings. Nothing
            ' compares equal to String.Empty in VB, so every proxy then falls back to the process
            ' default credentials.
            credential = ReadSharePointCredential(_dbSystem, utenteSharepoint)
            listService = SetListsWebServiceAccessCredential(hostPathHTTP, credential.AutomaticUser, credential.AutomaticPassword, credential.AutomaticDomain)
            viewService = SetViewsWebServiceAccessCredential(hostPathHTTP, credential.AutomaticUser, credential.AutomaticPassword, credential.AutomaticDomain)
            userGroupService = SetUserGroupWebServiceAccessCredential(hostPathHTTP, credential.AutomaticUser, credential.AutomaticPassword, credential.AutomaticDomain)
            dwsService = SetDWSWebServiceAccessCredential(hostPathHTTP, credential.AutomaticUser, credential.AutomaticPassword, credential.AutomaticDomain)
        Else
            credential = ReadSharePointCredential(_dbSystem, utenteSharepoint)
            listService = SetListsWebServiceAccessCredential(hostPathHTTP, credential.ManualUser, credential.ManualPassword, credential.ManualDomain)
            viewService = SetViewsWebServiceAccessCredential(hostPathHTTP, credential.ManualUser, credential.ManualPassword, credential.ManualDomain)
            userGroupService = SetUserGroupWebServiceAccessCredential(hostPathHTTP, credential.ManualUser, credential.ManualPassword, credential.ManualDomain)
            dwsService = SetDWSWebServiceAccessCredential(hostPathHTTP, credential.ManualUser, credential.ManualPassword, credential.ManualDomain)
        End If
    End Sub
    ''' <summary>
    ''' Creates a Dws proxy at hostAddres plus dws.asmx. An empty user or password selects the
    ''' default credentials looked up for hostPathHTTP with the "Basic" scheme. Otherwise an
    ''' explicit NetworkCredential carrying user, password and domain is used. The credential stays
    ''' local to this proxy.
    ''' </summary>
    Private Shared Function SetDWSWebServiceAccessCredential(ByVal hostAddres As String, _
                                                             ByVal user As String, _
                                                             ByVal password As String, _
                                                             ByVal domain As String) As Vellelio.MailFax.DwsWebService.Dws

        Dim newDWSWebService As Vellelio.MailFax.DwsWebService.Dws
        Dim defaultCredential As NetworkCredential

        newDWSWebService = New Vellelio.MailFax.DwsWebService.Dws
        newDWSWebService.Url = hostAddres & DwsWebServicePage

        If (user = String.Empty OrElse password = String.Empty) OrElse password = String.Empty Then
            defaultCredential = System.Net.CredentialCache.DefaultCredentials.GetCredential(New System.Uri(hostPathHTTP), "Basic")
        Else
            defaultCredential = New NetworkCredential(user, password, domain)
        End If

        newDWSWebService.Credentials = defaultCredential

        Return newDWSWebService

    End Function
    ''' <summary>
    ''' Same construction as the Dws proxy, but the chosen credential is stored in the shared
    ''' netCredential instead of a local variable. Later WebClient uploads and downloads reuse it,
    ''' so they authenticate exactly like the Lists proxy.
    ''' </summary>
    Private Shared Function SetListsWebServiceAccessCredential(ByVal hostAddres As String, _
                                                               ByVal user As String, _
                                                               ByVal password As String, _
                                                               ByVal domain As String) As Vellelio.MailFax.ListsWebService.Lists

        Dim newListsWebService As Vellelio.MailFax.ListsWebService.Lists

        newListsWebService = New Vellelio.MailFax.ListsWebService.Lists
        newListsWebService.Url = hostAddres & ListsWebServicePage

        If (user = String.Empty OrElse password = String.Empty) OrElse password = String.Empty Then
            netCredential = System.Net.CredentialCache.DefaultCredentials.GetCredential(New System.Uri(hostPathHTTP), "Basic")
        Else
            netCredential = New NetworkCredential(user, password, domain)
        End If

        newListsWebService.Credentials = netCredential

        Return newListsWebService

    End Function
    ''' <summary>
    ''' Views proxy at hostAddres plus views.asmx, using the same rule: default credentials when
    ''' user or password is empty, explicit ones otherwise. The credential is not shared.
    ''' </summary>
    Private Shared Function SetViewsWebServiceAccessCredential(ByVal hostAddres As String, _
                                                               ByVal user As String, _
                                                               ByVal password As String, _
                                                               ByVal domain As String) As Vellelio.MailFax.ViewsWebService.Views

        Dim newViewsWebService As Vellelio.MailFax.ViewsWebService.Views
        Dim defaultCredential As NetworkCredential

        newViewsWebService = New Vellelio.MailFax.ViewsWebService.Views
        newViewsWebService.Url = hostAddres & ViewsWebServicePage

        If (user = String.Empty OrElse password = String.Empty) OrElse password = String.Empty Then
            defaultCredential = System.Net.CredentialCache.DefaultCredentials.GetCredential(New System.Uri(hostPathHTTP), "Basic")
        Else
            defaultCredential = New NetworkCredential(user, password, domain)
        End If

        newViewsWebService.Credentials = defaultCredential

        Return newViewsWebService

    End Function
    ''' <summary>
    ''' UserGroup proxy at hostAddres plus Usergroup.asmx, with the same credential choice as the
    ''' other proxies. GetGroups and GetUsers later call it through the shared userGroupService
    ''' field.
    ''' </summary>
    Private Shared Function SetUserGroupWebServiceAccessCredential(ByVal hostAddres As String, _
                                                                   ByVal user As String, _
                                                                   ByVal password As String, _
                                                                   ByVal domain As String) As Vellelio.MailFax.UserGroupWebService.UserGroup

        Dim newUserGroupWebService As Vellelio.MailFax.UserGroupWebService.UserGroup
        Dim defaultCredential As NetworkCredential

        newUserGroupWebService = New Vellelio.MailFax.UserGroupWebService.UserGroup
        newUserGroupWebService.Url = hostAddres & UserGroupWebServicePage

        If (user = String.Empty OrElse password = String.Empty) OrElse password = String.Empty Then
            defaultCredential = System.Net.CredentialCache.DefaultCredentials.GetCredential(New System.Uri(hostPathHTTP), "Basic")
        Else
            defaultCredential = New NetworkCredential(user, password, domain)
        End If

        newUserGroupWebService.Credentials = defaultCredential

        Return newUserGroupWebService

    End Function

    ''' <summary>
    ''' Holds both credential triples of one SharePointUtenti record, with passwords already
    ''' decrypted. The usaUtenteAutomatico flag passed at initialization decides which triple is
    ''' used.
    ''' </summary>
    Public Structure CredentialStructure
        Dim AutomaticUser As String
        Dim AutomaticPassword As String
        Dim AutomaticDomain As String
        Dim ManualUser As String
        Dim ManualPassword As String
        Dim ManualDomain As String
    End Structure
    ''' <summary>
    ''' Fills the structure from the SharePointUtenti row for UserName. Null columns become "", and
    ''' a password is decrypted only when it is neither null nor empty, so Decrypt is never handed
    ''' an empty value. If no record exists, the Read fails and every field stays Nothing.
    ''' </summary>
    Private Shared Function ReadSharePointCredential(ByVal DB As DB.AdDBSelveLia, _
                                                     ByVal UserName As String) As CredentialStructure

        Dim newCredential As CredentialStructure

        ' Read positions SharePointUtenti on the user's record, and every column read below comes
        ' from that Row.
        If DB.SharePointUtenti.Read(UserName) Then

            ' **********************************************
            ' Read the automatic user
            ' **********************************************
            If DB.SharePointUtenti.Row.IsAutomaticoUtenteNull Then
                newCredential.AutomaticUser = ""
            Else
                newCredential.AutomaticUser = DB.SharePointUtenti.Row.AutomaticoUtente
            End If

            ' **********************************************
            ' Read the automatic password
            ' **********************************************
            If DB.SharePointUtenti.Row.IsAutomaticoPasswordNull Then
                newCredential.AutomaticPassword = ""
            ElseIf DB.SharePointUtenti.Row.AutomaticoPassword = "" Then
                newCredential.AutomaticPassword = ""
            Else
                newCredential.AutomaticPassword = Encryption64.Decrypt(DB.SharePointUtenti.Row.AutomaticoPassword, EncryptionKey)
            End If

            ' **********************************************
            ' Read the automatic domain
            ' **********************************************
            If DB.SharePointUtenti.Row.IsAutomaticoDominioNull Then
                newCredential.AutomaticDomain = ""
            Else
                newCredential.AutomaticDomain = DB.SharePointUtenti.Row.AutomaticoDominio
            End If

            ' **********************************************
            ' Read the manual user
            ' **********************************************
            If DB.SharePointUtenti.Row.IsManualeUtenteNull Then
                newCredential.ManualUser = ""
            Else
                newCredential.ManualUser = DB.SharePointUtenti.Row.ManualeUtente
            End If

            ' **********************************************
            ' Read the manual password
            ' **********************************************
            If DB.SharePointUtenti.Row.IsManualePasswordNull Then
                newCredential.ManualPassword = ""
            ElseIf DB.SharePointUtenti.Row.ManualePassword = "" Then
                newCredential.ManualPassword = ""
            Else
                newCredential.ManualPassword = Encryption64.Decrypt(DB.SharePointUtenti.Row.ManualePassword, EncryptionKey)
            End If

            ' **********************************************
            ' Read the manual domain
            ' **********************************************
            If DB.SharePointUtenti.Row.IsManualeDominioNull Then
                newCredential.ManualDomain = ""
            Else
                newCredential.ManualDomain = DB.SharePointUtenti.Row.ManualeDominio
            End If

        End If

        ' The structure is returned by value. A failed Read gives the caller the default structure
        ' rather than an error, and SetSiteCredentialAccess then falls back to default
        ' credentials.
        Return newCredential

    End Function
#End Region

#Region " Libraries Methods "
    ' *******************************************************************************
    ' Define the funciton that is needed to create a library
    '
    ' Parameter:
    '   -listService: the web service for on the Sharepoint server to be used
    '   -listName: the library name
    '   -description: the library description
    '   -templateID: the library template ID
    '
    ' Return value:
    '   True if the library is created correctly
    ' *******************************************************************************
    Public Shared Function LibraryCreate(ByVal listService As Vellelio.MailFax.ListsWebService.Lists, _
                                         ByVal listName As String, _
                                         ByVal description As String, _
                                         ByVal templateID As Integer, _
                                         ByVal silentMode As Boolean) As Boolean

        ' created stays False on every path except a successful AddList. That includes the case
        ' where the library already exists, which leaves through Exit Try.
        Dim created As Boolean = False
        Dim newList As Xml.XmlNode
        Dim existMessage As String

        Try
            ' **********************************************
            ' Check if the library already exist
            ' **********************************************
            existMessage = LibraryExist(listService, listName)
            ' LibraryExist returns an empty string when it finds the library, so an empty result
            ' here means the name is already taken.
            If existMessage = String.Empty Then
                MsgBox.Error(Nothing, "La libreria" & TraApici(listName, "'", "'") & "esiste già.")
                Exit Try
            End If

            ' **********************************************
            ' Create the library 
            ' **********************************************
            newList = listService.AddList(listName, description, templateID)
            ' The node returned by AddList is not inspected. Reaching this line without an
            ' exception counts as success.
            created = True

            If Not silentMode Then MsgBox.Information(Nothing, "Libreria" & TraApici(listName, "'", "'") & "creata con successo")

        Catch ex As Exception

            ' Any exception, whether from the existence check or from AddList, is shown with its
            ' message and leaves created False.
            MsgBox.Error(Nothing, "Errore nella creazione della libreria" + TraApici(listName, "'", "'") + CrLfDoppio() + ex.Message)

        End Try

        Return created

    End Function

    ' *******************************************************************************
    ' Define the funciton that is needed to modify a library
    '
    ' Parameter:
    '   -listService: the web service for on the Sharepoint server to be used
    '   -listName: the library name
    '   -silentMode: set this value to true to visualize no information message box
    '
    ' Return value:
    '   True if the library is modified correctly
    ' *******************************************************************************
    Public Shared Function LibraryModify(ByVal listService As Vellelio.MailFax.ListsWebService.Lists, _
                                         ByVal listName As String, _
                                         ByVal silentMode As Boolean) As Boolean

        ' Loads the SharePointTabelle row for listName before any service call. Its
        ' VersioniGestione, Descrizione and VisualizzaInQuickLaunch values become the new list
        ' properties below.
        _dbSystem.SharePointTabelle.Read(listName)

        Try
            Dim existMessage As String = LibraryExist(listService, listName)

            ' Changes are sent only when LibraryExist returned "", meaning the library was found.
            If existMessage = String.Empty Then
                Dim newListRef As Xml.XmlNode
                ' GetList returns the list's schema node. Only its ID and Version attributes are
                ' read here.
                newListRef = listService.GetList(listName)
                Dim listID As String = newListRef.Attributes.GetNamedItem("ID").Value
                ' Drops the first and last character of the ID before it is passed to UpdateList,
                ' so a value wrapped in braces loses them.
                listID = listID.Substring(1, listID.Length - 2)
                ' The list's current Version is passed back to UpdateList unchanged together with
                ' the new properties.
                Dim version As Xml.XmlAttribute = newListRef.Attributes.GetNamedItem("Version")

                Dim newDoc As New Xml.XmlDocument
                ' The List element and its attributes are created in a fresh XmlDocument.
                ' UpdateList receives the element as its list-properties argument.
                Dim newParent As Xml.XmlNode = newDoc.CreateNode(Xml.XmlNodeType.Element, "List", "")

                Dim versioningEnabled As Xml.XmlAttribute = newDoc.CreateNode(Xml.XmlNodeType.Attribute, "EnableVersioning", "")
                Dim minorVersionsEnabled As Xml.XmlAttribute = newDoc.CreateNode(Xml.XmlNodeType.Attribute, "EnableMinorVersion", "")
                Dim description As Xml.XmlAttribute = newDoc.CreateNode(Xml.XmlNodeType.Attribute, "Description", "")
                Dim visible As Xml.XmlAttribute = newDoc.CreateNode(Xml.XmlNodeType.Attribute, "OnQuickLaunch", "")

                versioningEnabled.Value = _dbSystem.SharePointTabelle.Row.VersioniGestione.ToString
                ' Both versioning attributes take the same database flag, so minor versions are
                ' switched on exactly when versioning is.
                minorVersionsEnabled.Value = _dbSystem.SharePointTabelle.Row.VersioniGestione.ToString
                description.Value = _dbSystem.SharePointTabelle.Row.Descrizione.ToString
                ' Boolean ToString gives "True" or "False", and ToUpper turns the quick-launch
                ' flag into "TRUE" or "FALSE".
                visible.Value = _dbSystem.SharePointTabelle.Row.VisualizzaInQuickLaunch.ToString.ToUpper

                newParent.Attributes.Append(versioningEnabled)
                newParent.Attributes.Append(minorVersionsEnabled)
                newParent.Attributes.Append(description)
                newParent.Attributes.Append(visible)

                ' Only the list-properties argument is filled. The new, updated and deleted field
                ' arguments are Nothing, so no columns change.
                Dim newlistRetRes As Xml.XmlNode = listService.UpdateList(listID, newParent, Nothing, Nothing, Nothing, version.Value)

                If Not silentMode Then MsgBox.Information(Nothing, "Libreria" & TraApici(listName, "'", "'") & "modificata con successo")

                Return True
            Else
                ' existMessage carries LibraryExist's reason, missing or inaccessible, followed by
                ' a note that nothing was changed.
                MsgBox.Error(Nothing, existMessage + CrLf() + "Modifiche non eseguite.")
                Return False
            End If
        Catch ex As Exception
            MsgBox.Error(Nothing, "Errore nella modifica della libreria" + TraApici(listName, "'", "'") + CrLfDoppio() + ex.Message)
            Return False
        End Try


    End Function

    ' *******************************************************************************
    ' Define the funciton that is needed to delete a library
    '
    ' Parameter:
    '   -listService: the web service for on the Sharepoint server to be used
    '   -listName: the library name
    '
    ' Return value:
    '   True if the library is deleted correctly
    ' *******************************************************************************
    Public Shared Function LibraryDelete(ByVal listService As Vellelio.MailFax.ListsWebService.Lists, _
                                         ByVal listName As String, _
                                         ByVal silentMode As Boolean) As Boolean

        Dim existMessage As String

        Try

            ' **********************************************
            ' Check if the library already exist
            ' **********************************************
            existMessage = LibraryExist(listService, listName)
            ' The library is deleted only after LibraryExist confirms its name. Otherwise
            ' LibraryExist's reason is shown as a warning and False is returned without calling
            ' DeleteList.
            If existMessage = String.Empty Then

                ' **********************************************
                ' Delete the library 
                ' **********************************************
                listService.DeleteList(listName)

                If Not silentMode Then MsgBox.Information(Nothing, "Libreria" & TraApici(listName, "'", "'") & "cancellata con successo")
                Return True
            Else
                MsgBox.Warning(Nothing, existMessage + CrLf() + "Cancellazione non eseguita.")
                Return False
            End If

        Catch ex As Exception

            MsgBox.Error(Nothing, "Errore nella cancellazione della libreria" + TraApici(listName, "'", "'") + CrLfDoppio() + ex.Message)
            Return False

        End Try

    End Function

    ' *******************************************************************************
    ' Define the funciton that is needed to check if a library exist
    '
    ' Parameter:
    '   -listService: the web service for on the Sharepoint server to be used
    '   -listName: the library name
    '
    ' Return value:
    '   an empty string if the library exists, otherwise the error message
    ' *******************************************************************************
    Public Shared Function LibraryExist(ByVal listService As Vellelio.MailFax.ListsWebService.Lists, _
                                        ByVal listName As String) As String

        ' Starts from the not-found message. It is cleared only when an entry's Title equals
        ' listName exactly, using case-sensitive String.Equals. Any exception, such as an
        ' unreachable service or an entry without a Title attribute, replaces it with an
        ' inaccessible message that includes the exception text.
        Dim returnValue As String = "La libreria" & TraApici(listName, "'", "'") & "non esiste."
        Dim listCollection As Xml.XmlNode
        Dim aList As Xml.XmlNode

        Try
            ' **********************************************
            ' Get the list collection
            ' **********************************************
            listCollection = listService.GetListCollection()

            ' **********************************************
            ' Check all the item of the collectin to find the right list
            ' **********************************************
            For Each aList In listCollection.ChildNodes
                ' The loop does not stop at the first match. Further entries cannot undo the
                ' cleared result, so duplicate titles still give "".
                If aList.Attributes("Title").Value.Equals(listName) Then
                    returnValue = String.Empty
                End If
            Next

        Catch ex As Exception
            returnValue = "La libreria" + TraApici(listName, "'", "'") + "non esiste o non è accessibile." + CrLfDoppio() + ex.Message
        End Try

        Return returnValue
    End Function

    ' *******************************************************************************
    ' Define the funcion that is needed to get the ID of the last modified item of a list
    '
    ' Parameter:
    '   -listService: the web service for on the Sharepoint server to be used
    '   -listName: the name of the list
    '
    ' Return value:
    '   the ID of the item
    ' *******************************************************************************
    Private Shared Function GetLibraryID(ByVal listService As Vellelio.MailFax.ListsWebService.Lists, _
                                        ByVal listName As String) As String

        ' Asks for the items ordered by Modified, newest first, with a row limit of "1". It then
        ' reads ows_ID from the second child of the response's second child. Any failure shows a
        ' stop message and returns "".
        Dim returnValue As String = ""

        Dim XmlDocument As New Xml.XmlDocument
        Dim Query As Xml.XmlNode = XmlDocument.CreateNode(Xml.XmlNodeType.Element, "Query", "")

        Query.InnerXml = "<OrderBy><FieldRef Name='Modified'  Ascending='False'></FieldRef></OrderBy>" & """"

        Try
            ' **********************************************
            ' Get the document ID
            ' **********************************************
            returnValue = listService.GetListItems(listName, Nothing, Query, Nothing, "1", Nothing, Nothing).ChildNodes.Item(1).ChildNodes(1).Attributes("ows_ID").Value

        Catch ex As Exception

            MsgBox.Stop(Nothing, ex.Message, True)

        End Try

        Return returnValue
    End Function

    ' *******************************************************************************
    ' Define the funcion that is needed to get the view id based on its name
    '
    ' Parameter:
    '   -viewService: the web service for on the Sharepoint server to be used
    '   -listName: the name of the list to get the ID
    '   -viewName: the name of the view to get the ID
    '
    ' Return value:
    '   the ID of the view
    ' *******************************************************************************
    Private Shared Function GetViewID(ByVal viewService As Vellelio.MailFax.ViewsWebService.Views, _
                                      ByVal listName As String, _
                                      ByVal ViewName As String) As String

        ' Finds a view of listName by DisplayName using XPath with the "wss" prefix bound to the
        ' SharePoint SOAP namespace. The GetViewCollection call sits outside the Try, so its
        ' exceptions reach the caller.
        Dim results As String
        Dim returnValue As String = ""
        Dim xmlNodeList As Xml.XmlNode
        Dim xmlNameSpaceMgr As Xml.XmlNamespaceManager

        xmlNodeList = viewService.GetViewCollection(listName)
        xmlNameSpaceMgr = New Xml.XmlNamespaceManager(New Xml.NameTable)
        xmlNameSpaceMgr.AddNamespace("wss", "http://schemas.microsoft.com/sharepoint/soap/")

        Try
            ' ViewName is placed directly inside the quoted XPath predicate. A name containing an
            ' apostrophe makes the expression invalid, which lands in the Catch and leaves the
            ' result "".
            Dim xmlNode As Xml.XmlNode = xmlNodeList.SelectSingleNode(String.Format("wss:View[@DisplayName='" & ViewName & "']"), xmlNameSpaceMgr)
            If Not xmlNode Is Nothing Then
                ' The view's Name attribute, with its first and last character dropped as for list
                ' IDs, is what FieldToXML writes into AddToView.
                results = xmlNode.Attributes.GetNamedItem("Name").Value
                returnValue = results.Substring(1, results.Length - 2)
            Else
                returnValue = String.Empty
            End If
        Catch ex As Exception
            MsgBox.Stop(Nothing, ex.Message, True)

        End Try

        Return returnValue
    End Function
#End Region

#Region " Folder Methods "
    ' *******************************************************************************
    ' Define the funciton that is needed to create a folder
    '
    ' Parameter:
    '   -dwsService: the web service for on the Sharepoint server to be used
    '   -listName: the Sharepoint library name
    '   -folderName: the folder name
    '
    ' Return value:
    '   True if the folder is created correctly
    ' *******************************************************************************
    Public Shared Function FolderCreate(ByVal dwsService As Vellelio.MailFax.DwsWebService.Dws, _
                                        ByVal listName As String, _
                                        ByVal folderName As String, _
                                        ByVal silentMode As Boolean) As Boolean

        ' created is False unless CreateFolder succeeds here or in the recursive retry.
        Dim created As Boolean = False
        Dim newFolder As String
        Dim errorID As Integer
        Dim errorMsg As String
        Dim returnValue As Boolean

        ' Joins library and folder and normalizes the result, so "Docs" and "Anno 1\Fax" give
        ' "Docs/Anno%201/Fax".
        Dim newFolderPath As String = FormatPath(listName & "/" & folderName)

        Try

            ' **********************************************
            ' Create the folder 
            ' **********************************************
            newFolder = dwsService.CreateFolder(newFolderPath)

            ' Dws returns either a result fragment or an Error element. Only the Error form is
            ' parsed for its ID and text.
            If IsDwsErrorResult(newFolder) Then
                errorMsg = ""
                ParseDwsErrorResult(newFolder, errorID, errorMsg)
                ' ID 10 means a parent folder is missing. The method first creates
                ' Path.GetDirectoryName(folderName) and then retries the original name. For
                ' "A\B\C" with only A present, creating "A\B\C" fails with 10, "A\B" is created,
                ' and the retry creates "A\B\C". Each level recurses the same way, so missing
                ' parents are built top-down. Every success shows its own message unless
                ' silentMode is set.
                If errorID = ErrorCodeFolderNotExist Then

                    returnValue = FolderCreate(dwsService, listName, Path.GetDirectoryName(folderName), silentMode)
                    If returnValue Then
                        created = FolderCreate(dwsService, listName, folderName, silentMode)
                    End If
                ElseIf errorID = ErrorCodeFolderAlreadyExist Then
                    ' An existing folder produces a warning, and created stays False.
                    MsgBox.Warning(Nothing, "La cartella" & TraApici(folderName, "'", "'") & "esiste già.")
                Else
                    ' Any other error ID is shown with its number and text, and the method returns
                    ' False.
                    MsgBox.Error(Nothing, "Errore nella creazione della cartella" & _
                                    TraApici(newFolderPath, "'", "'") & CrLfDoppio() & _
                                    "Errore " & errorID.ToString & CrLf() & errorMsg)
                    created = False
                End If
            Else
                ' A result that is not an Error element counts as success. The fragment is not
                ' read any further.
                If Not silentMode Then MsgBox.Information(Nothing, "Cartella" & TraApici(newFolderPath, "'", "'") & "creata con successo")
                created = True
            End If

        Catch ex As Exception
            ' Exceptions from the service call and from parsing the error fragment are both
            ' reported here, and the method returns False.
            MsgBox.Error(Nothing, "Errore nella creazione della cartella" + TraApici(newFolderPath, "'", "'") + CrLfDoppio() + ex.Message)
        End Try

        Return created
    End Function

    ' *******************************************************************************
    ' Define the funciton that is needed to delete a folder
    '
    ' Parameter:
    '   -dwsService: the web service for on the Sharepoint server to be used
    '   -listName: the Sharepoint library
    '   -folderName: the folder name
    '
    ' Return value:
    '   True if the folder is deleted correctly
    ' *******************************************************************************
    Public Shared Function FolderDelete(ByVal dwsService As Vellelio.MailFax.DwsWebService.Dws, _
                                        ByVal listName As String, _
                                        ByVal folderName As String, _
                                        ByVal silentMode As Boolean) As Boolean

        ' The confirmation question is asked whatever silentMode is. Any answer other than Yes
        ' returns False without calling the service.
        Dim deleted As Boolean = False
        Dim newFolder As String
        Dim errorID As Integer
        Dim errorMsg As String
        Dim deleteFolderPath As String = FormatPath(listName & "/" & folderName)

        If MsgBox.Question(Nothing, "Vuoi cancellare la cartella" + TraApici(deleteFolderPath, "'", "'") + "e tutto il suo contenuto?") = Windows.Forms.DialogResult.Yes Then

            Try

                ' **********************************************
                ' Delete the folder 
                ' **********************************************
                newFolder = dwsService.DeleteFolder(deleteFolderPath)

                ' A Dws Error result is shown with its ID and text and counts as failure. Any
                ' other result counts as deleted.
                If IsDwsErrorResult(newFolder) Then
                    errorMsg = ""
                    ParseDwsErrorResult(newFolder, errorID, errorMsg)
                    MsgBox.Error(Nothing, "Errore nella cancellazione della cartella" + TraApici(deleteFolderPath, "'", "'") + CrLfDoppio() + _
                                  "Errore " + errorID.ToString + CrLf() + errorMsg)
                    deleted = False
                Else
                    If Not silentMode Then MsgBox.Information(Nothing, "Cartella" & TraApici(deleteFolderPath, "'", "'") & "cancellata con successo")
                    deleted = True
                End If

            Catch ex As Exception

                MsgBox.Error(Nothing, "Errore nella cancellazione della cartella" + TraApici(deleteFolderPath, "'", "'") + CrLfDoppio() + ex.Message)

            End Try

        Else
            deleted = False
        End If

        Return deleted
    End Function

    ' *******************************************************************************
    ' Define the funciton that is needed to check if a folder exist on a library
    '
    ' Parameter:
    '   -ListService: the web service for on the Sharepoint server to be used
    '   -listName: the Sharepoint library
    '   -folderName: the folder to check
    '
    ' Return value:
    '   True if the folder exist
    ' *******************************************************************************
    Public Shared Function FolderExist(ByVal listService As Vellelio.MailFax.ListsWebService.Lists, _
                                       ByVal listName As String, _
                                       ByVal folderName As String) As Boolean

        ' Returns True when the library holds a folder with the given name. It asks GetListItems
        ' for items whose FileLeafRef equals the name and whose FSObjType is 1, which restricts
        ' the match to folders. Only SoapException is caught; other exceptions propagate to the
        ' caller.
        Dim Results As Xml.XmlNode
        Dim FoundFlag As Boolean = False

        Dim XmlDocument As New Xml.XmlDocument
        Dim Query As Xml.XmlNode = XmlDocument.CreateNode(Xml.XmlNodeType.Element, "Query", "")
        ' QueryOptions stays empty for a name without separators, so that search runs at the
        ' library root.
        Dim QueryOptions As Xml.XmlNode = XmlDocument.CreateNode(Xml.XmlNodeType.Element, "QueryOptions", "")

        ' A nested path is split so the query looks for the last segment inside its parent. For
        ' "A\B\C" the Folder option becomes listName/A\B and the searched name becomes "C".
        If folderName.IndexOf("/"c) <> -1 OrElse folderName.IndexOf("\"c) <> -1 Then

            ' Check to see if folder exists in a subfolder.
            Dim collection As String = Path.GetFileName(folderName)
            Dim queryString As String = Path.GetDirectoryName(folderName)

            ' Specify the Folder element in the QueryOptions tag.
            QueryOptions.InnerXml = "<IncludeMandatoryColumns>FALSE</IncludeMandatoryColumns>"
            QueryOptions.InnerXml += "<Folder>" & listName & "/" & queryString & "</Folder>"

            ' The folder name we are searching.
            folderName = collection

        End If

        Query.InnerXml = "<Where><And><Eq><FieldRef Name='FileLeafRef'/><Value Type='Text'>" & folderName & "</Value></Eq><Eq><FieldRef Name='FSObjType'/><Value Type='Text'>1</Value></Eq></And></Where>"

        Try
            Results = listService.GetListItems(listName, "", Query, Nothing, Nothing, QueryOptions, Nothing)
            ' ItemCount is read from the response's second child node. The attribute text converts
            ' implicitly to Integer, and any count above zero means the folder was found.
            Dim itemCount As Integer = Results.ChildNodes(1).Attributes("ItemCount").Value
            If itemCount = 0 Then
                FoundFlag = False
            Else
                FoundFlag = True
            End If

            Return FoundFlag

        Catch ex As SoapException
            ' The SOAP fault detail text is shown along with the message and stack trace, and the
            ' method returns False.
            MsgBox.Stop(Nothing, "Message:" & vbLf & ex.Message & vbLf & "Detail:" & vbLf & ex.Detail.InnerText & vbLf & "StackTrace:" & vbLf & ex.StackTrace, True)
            Return FoundFlag

        End Try
    End Function

    ' *******************************************************************************
    ' Define the funcion that is needed to get all documents on a Sharepoint folder
    '
    ' Parameter:
    '   -listService: the web service for on the Sharepoint server to be used
    '   -listName: the Sharepoint library
    '   -folderName: the folder to check
    '   -table: the database table to fill with the items
    '   -CAMLFilter: the item's filter
    '
    ' Return value:
    '   the database table
    ' *******************************************************************************
    Public Shared Function FolderGetItems(ByVal listService As Vellelio.MailFax.ListsWebService.Lists, _
                                          ByVal listName As String, _
                                          ByVal folderName As String, _
                                          ByVal table As DataTable, _
                                          ByVal CAMLFilter As CAMLFilterStructure) As DataTable

        ' Fills table with the items of one folder. Each column name becomes a ViewFields
        ' FieldRef, the filter becomes a one-condition CAML Where clause, and each returned row's
        ' "ows_" plus column-name attributes are copied into a new DataRow. The same table
        ' instance is cleared first and returned, including after a SoapException.
        Dim results As Xml.XmlNode
        Dim Itemcount As Integer
        Dim value As String
        Dim Query As Xml.XmlNode
        Dim fields As Xml.XmlNode
        Dim queryOptions As Xml.XmlNode
        Dim newRow As DataRow
        Dim addRow As Boolean
        Dim type As String
        Dim XmlDocument As New Xml.XmlDocument

        ' Clearing first means a failed query returns an empty table rather than rows left over
        ' from a previous call.
        table.Clear()
        Query = XmlDocument.CreateNode(Xml.XmlNodeType.Element, "Query", "")
        fields = XmlDocument.CreateNode(Xml.XmlNodeType.Element, "ViewFields", "")
        queryOptions = XmlDocument.CreateNode(Xml.XmlNodeType.Element, "QueryOptions", "")

        ' IncludeMandatoryColumns FALSE keeps the returned attributes to the requested ViewFields.
        ' The Folder element scopes the query to listName/folderName.
        queryOptions.InnerXml = "<IncludeMandatoryColumns>FALSE</IncludeMandatoryColumns>"
        queryOptions.InnerXml += "<Folder>" & listName & "/" & folderName & "</Folder>"
        fields.InnerXml = TableToCAMLFields(table)
        Query.InnerXml = SQLFilterToCAMLQuery(CAMLFilter)

        Try
            results = listService.GetListItems(listName, Nothing, Query, fields, Nothing, queryOptions, Nothing)
            Itemcount = results.ChildNodes(1).Attributes("ItemCount").Value
            ' Rows are read at odd child positions only, so with ItemCount 3 the loop visits 1, 3
            ' and 5. An ItemCount of 0 gives an upper bound of -1, and the loop does not run.
            For i As Integer = 1 To (Itemcount * 2) - 1 Step 2
                newRow = table.NewRow
                addRow = False

                For j As Integer = 0 To table.Columns.Count - 1
                    ' A missing attribute leaves that column at its default. A row is added only
                    ' if at least one of its column attributes was present.
                    If Not results.ChildNodes(1).ChildNodes(i).Attributes("ows_" & table.Columns(j).ColumnName) Is Nothing Then
                        addRow = True
                        value = results.ChildNodes(1).ChildNodes(i).Attributes("ows_" & table.Columns(j).ColumnName).Value

                        type = table.Columns(j).DataType.ToString
                        ' Conversion depends on the column's .NET type name. For Decimal, "." is
                        ' replaced by "," before assignment, so "12.5" is assigned as "12,5". An
                        ' empty String becomes a single space, Boolean is True only for "1", and
                        ' DateTime text is assigned unchanged. Columns of any other type are
                        ' skipped.
                        If type = "System.Decimal" Then
                            newRow(table.Columns(j).ColumnName) = value.Replace(".", ",")
                        ElseIf type = "System.String" Then
                            If value = String.Empty Then
                                newRow(table.Columns(j).ColumnName) = " "
                            Else
                                newRow(table.Columns(j).ColumnName) = value
                            End If
                        ElseIf type = "System.Boolean" Then
                            If value = "1" Then
                                newRow(table.Columns(j).ColumnName) = True
                            Else
                                newRow(table.Columns(j).ColumnName) = False
                            End If
                        ElseIf type = "System.DateTime" Then
                            newRow(table.Columns(j).ColumnName) = value
                        End If
                    End If
                Next
                If addRow Then table.Rows.Add(newRow)
            Next

            Return table

        Catch ex As SoapException
            MsgBox.Stop(Nothing, "Message:" & vbLf & ex.Message & vbLf & "Detail:" & vbLf & ex.Detail.InnerText & vbLf & "StackTrace:" & vbLf & ex.StackTrace, True)
            Return table

        End Try

    End Function
    ''' <summary>
    ''' Looks in one folder for the item whose NomeFileSuSharePoint equals the given name and
    ''' returns its ows_ID. It returns "" when nothing matches or when a SoapException occurs.
    ''' </summary>
    Public Shared Function FolderGetItemID(ByVal listService As Vellelio.MailFax.ListsWebService.Lists, _
                                           ByVal listName As String, _
                                           ByVal folderName As String, _
                                           ByVal nomeFileSuSharePoint As String) As String

        Dim results As Xml.XmlNode
        Dim Itemcount As Integer
        Dim Query As Xml.XmlNode
        Dim fields As Xml.XmlNode
        Dim queryOptions As Xml.XmlNode
        Dim XmlDocument As New Xml.XmlDocument
        Dim returnValue As String = String.Empty

        Query = XmlDocument.CreateNode(Xml.XmlNodeType.Element, "Query", "")
        fields = XmlDocument.CreateNode(Xml.XmlNodeType.Element, "ViewFields", "")
        queryOptions = XmlDocument.CreateNode(Xml.XmlNodeType.Element, "QueryOptions", "")

        ' ID is requested explicitly in ViewFields, so ows_ID is present on the matched row.
        queryOptions.InnerXml = "<IncludeMandatoryColumns>TRUE</IncludeMandatoryColumns>"
        queryOptions.InnerXml += "<Folder>" & listName & "/" & folderName & "</Folder>"
        fields.InnerXml = "<FieldRef Name='NomeFileSuSharePoint'/><FieldRef Name='ID' />"

        ' The name goes into the Value element as plain text. CheckFileName, which runs before
        ' archiving, already rejects <, > and & in server file names.
        Query.InnerXml = "<Where><Eq><FieldRef Name='NomeFileSuSharePoint'/><Value Type=""Text"">" & _
                         nomeFileSuSharePoint & _
                         "</Value></Eq></Where>"
        Try
            results = listService.GetListItems(listName, "", Query, fields, Nothing, queryOptions, Nothing)
            Itemcount = results.ChildNodes(1).Attributes("ItemCount").Value
            If Itemcount = 0 Then
                returnValue = String.Empty
            Else
                ' Only the first matching row is read. ows_ID is the item's list number, returned
                ' as text.
                returnValue = results.ChildNodes(1).ChildNodes(1).Attributes("ows_ID").Value
            End If

            Return returnValue

        Catch ex As SoapException
            MsgBox.Stop(Nothing, "Message:" & vbLf & ex.Message & vbLf & "Detail:" & vbLf & ex.Detail.InnerText & vbLf & "StackTrace:" & vbLf & ex.StackTrace, True)
            Return returnValue

        End Try

    End Function

    ''' <summary>
    ''' Brings a path into URL form: backslashes become slashes, spaces become %20 and trailing
    ''' slashes are removed. "Docs\My Folder\" becomes "Docs/My%20Folder". Only spaces are encoded;
    ''' every other character passes through unchanged.
    ''' </summary>
    Public Shared Function FormatPath(ByVal path As String) As String

        path = path.Replace("\", "/")
        path = path.Replace(" ", "%20")
        path = path.TrimEnd(New Char() {"/"c})
        Return path

    End Function
#End Region

#Region "Dws Return Value Methods"

    ''' <summary>
    ''' Reads only the first node of the returned fragment and reports whether that node is named
    ''' Error. Text after the first node is never examined.
    ''' </summary>
    Private Shared Function IsDwsErrorResult(ByVal ResultFragment As String) As Boolean

        Dim strReader As New StringReader(ResultFragment)
        Dim xmlReader As New XmlTextReader(strReader)
        xmlReader.Read()

        If xmlReader.Name = "Error" Then
            Return True
        Else
            Return False
        End If

    End Function
    ' *******************************************************************************
    ' Define the procedure that is needed to parse the error
    '
    ' Parameter:
    '   -ErrorFragment: the error
    '   -ErrorID: the error ID
    '   -ErrorMsg: the error meaasge
    '
    ' *******************************************************************************
    Private Shared Sub ParseDwsErrorResult(ByVal ErrorFragment As String, ByRef ErrorID As Integer, ByRef ErrorMsg As String)

        ' Reads the ID attribute of the first element as an Integer, then takes the text returned
        ' by ReadString as the message. A non-numeric ID makes CInt throw, and the Try blocks in
        ' FolderCreate and FolderDelete catch it.
        Dim strReader As New StringReader(ErrorFragment)
        Dim xmlReader As New XmlTextReader(strReader)
        xmlReader.Read()

        xmlReader.MoveToAttribute("ID")
        xmlReader.ReadAttributeValue()
        ErrorID = CInt(xmlReader.Value)
        ErrorMsg = xmlReader.ReadString()

    End Sub
#End Region

#Region " Fields Methods "
    ''' <summary>
    ''' Adds the columns defined in SharePointTabelleDettaglio for listName to the library in one
    ''' UpdateList call, putting the rows marked InDefaultView into the view whose display name is
    ''' viewName. Rows are read in Sequenza order, and the first three must be the standard fields.
    ''' Each row becomes one Method, and the response is checked method by method in the same order.
    ''' A library with no definition rows returns True.
    ''' </summary>
    Public Shared Function LibraryAddFields(ByVal listService As Vellelio.MailFax.ListsWebService.Lists, _
                                            ByVal viewService As Vellelio.MailFax.ViewsWebService.Views, _
                                            ByVal viewName As String, _
                                            ByVal listName As String, _
                                            ByVal silentMode As Boolean) As Boolean

        Dim tableFilter As String
        Dim id As Integer
        Dim listID As String
        Dim erroriPresenti As Boolean
        Dim index As Integer
        Dim errorMessage As String
        Dim viewID As String
        Dim version As Xml.XmlAttribute
        Dim risultatiUpdateList As Xml.XmlNode
        Dim fields As Xml.XmlNode

        Try
            ' Apostrophes in listName are doubled for the filter, so "L'Archivio" is compared as
            ' 'L''Archivio'. The rows come back ordered by Sequenza, the order the fixed positions
            ' depend on.
            tableFilter = _dbSystem.SharePointTabelleDettaglio.TabellaColumn.ColumnName & " =" & TraApici(listName.Replace("'", "''"), "'", "'") & " ORDER BY Sequenza"

            ' ***********************************************
            ' Load the table 
            ' ***********************************************
            _dbSystem.SharePointTabelleDettaglio.Load(tableFilter)

            ' Rows.Count is used as a Boolean, so any non-zero count counts as True.
            If _dbSystem.SharePointTabelleDettaglio.Table.Rows.Count Then

                ' ***********************************************
                ' get the list ID
                ' ***********************************************
                Dim newListRef As Xml.XmlNode
                ' GetList supplies the list ID, with its first and last character dropped, and the
                ' current Version that UpdateList needs.
                newListRef = listService.GetList(listName)
                listID = newListRef.Attributes.GetNamedItem("ID").Value
                listID = listID.Substring(1, listID.Length - 2)
                version = newListRef.Attributes.GetNamedItem("Version")

                ' An unknown viewName gives "", and that empty value is what FieldToXML writes
                ' into AddToView for rows in the default view.
                viewID = GetViewID(viewService, listName, viewName)

                ' ***********************************************
                ' add the fields 
                ' ***********************************************
                Dim newDoc As New Xml.XmlDocument
                ' Every Method is appended as text to the InnerXml of one Fields element, which
                ' UpdateList receives as its new-fields argument.
                fields = newDoc.CreateNode(Xml.XmlNodeType.Element, "Fields", "")


                For index = 0 To _dbSystem.SharePointTabelleDettaglio.Table.Rows.Count - 1
                    ' MoveAt positions Row on the index-th loaded row, so FieldToXML and the name
                    ' checks below read that row. Method IDs are index plus one.
                    _dbSystem.SharePointTabelleDettaglio.MoveAt(index)
                    ' A name containing a space is not added to the batch; a stop message is shown
                    ' instead.
                    If _dbSystem.SharePointTabelleDettaglio.Row.Nome.IndexOf(" ") = -1 Then
                        fields.InnerXml += FieldToXML(index, viewID, _dbSystem.SharePointTabelleDettaglio.Row)
                    Else
                        MsgBox.Stop(Nothing, "Errore nel nome del campo" & _dbSystem.SharePointTabelleDettaglio.Row.Nome & CrLf() & _
                                      "Non sono ammessi spazi.", True)
                    End If
                    ' Position checks: row 2 must be NomeFilePadre, row 1 NomeFileSuSharePoint and
                    ' row 0 PathOrigineFile. The rest of the class reads those slots by fixed
                    ' index.
                    If index = StandardFieldNomeFilePadrePosition And _
                       _dbSystem.SharePointTabelleDettaglio.Row.Nome <> StandardFieldNomeFilePadreNome Then ' Check of the standard fields
                        MsgBox.Stop(Nothing, "Errore nella definizione della tabella" + _
                                      TraApici(_dbSystem.SharePointTabelleDettaglio.Table.TableName, "'", "'") + _
                                      "sul database" + TraApici(DatabaseClass.GetDBName(Env.ApplicationDatabaseUse), "'", "'") + CrLf() + _
                                      "Non esiste la colonna obbligatoria:" + TraApici(StandardFieldNomeFilePadreNome, "'", "'") + _
                                      "con sequenza " & StandardFieldNomeFilePadrePosition, True)
                    End If

                    If index = StandardFieldNomeFileSuSharePointPosition And _
                        _dbSystem.SharePointTabelleDettaglio.Row.Nome <> StandardFieldNomeFileSuSharePointNome Then ' Check of the standard fields
                            MsgBox.Stop(Nothing, "Errore nella definizione della tabella" + _
                                          TraApici(_dbSystem.SharePointTabelleDettaglio.Table.TableName, "'", "'") + _
                                          "sul database" + TraApici(DatabaseClass.GetDBName(Env.ApplicationDatabaseUse), "'", "'") + CrLf() + _
                                          "Non esiste la colonna obbligatoria:" + TraApici(StandardFieldNomeFileSuSharePointNome, "'", "'") + _
                                          "con sequenza " & StandardFieldNomeFileSuSharePointPosition, True)
                    End If

                    If index = StandardFieldPathOrigineFilePosition And _
                     _dbSystem.SharePointTabelleDettaglio.Row.Nome <> StandardFieldPathOrigineFileNome Then ' Check of the standard fields

                        MsgBox.Stop(Nothing, "Errore nella definizione della tabella" + _
                                      TraApici(_dbSystem.SharePointTabelleDettaglio.Table.TableName, "'", "'") + _
                                      "sul database" + TraApici(DatabaseClass.GetDBName(Env.ApplicationDatabaseUse), "'", "'") + CrLf() + _
                                      "Non esiste la colonna obbligatoria:" + TraApici(StandardFieldPathOrigineFileNome, "'", "'") + _
                                      "con sequenza " & StandardFieldPathOrigineFilePosition, True)
                    End If
                Next

                ' ***********************************************
                ' update the library
                ' ***********************************************
                risultatiUpdateList = listService.UpdateList(listID, Nothing, fields, Nothing, Nothing, version.Value)

                ' ***********************************************
                ' Check the results
                ' ***********************************************
                erroriPresenti = False
                errorMessage = ""
                id = 0
                ' The response's first child holds one result per method, in batch order. The
                ' first ten characters of each result's text are its error code, and "0x00000000"
                ' means success. A failing code is shown with a line break inserted after those
                ' ten characters. id counts the columns created, for the final message.
                For index = 0 To _dbSystem.SharePointTabelleDettaglio.Table.Rows.Count - 1
                    _dbSystem.SharePointTabelleDettaglio.MoveAt(index)
                    If risultatiUpdateList.ChildNodes(0).ChildNodes(index).InnerText.Substring(0, ErrorCodeFolderNotExist) <> "0x00000000" Then
                        erroriPresenti = True
                        errorMessage += "Il campo: " & TraApici(_dbSystem.SharePointTabelleDettaglio.Row.Nome, "'", "'") & "non è stato creato" + CrLfDoppio() + _
                                        "Codice di errore: " & risultatiUpdateList.ChildNodes(0).ChildNodes(index).InnerText.Insert(ErrorCodeFolderNotExist, CrLf)
                    Else
                        id += 1
                    End If
                Next

                ' ***********************************************
                ' return the results
                ' ***********************************************
                If Not erroriPresenti Then
                    If Not silentMode Then MsgBox.Information(Nothing, "Sono stati creati con successo " & id.ToString & " campi della libreria" & TraApici(listName, "'", "'"))
                    Return True
                Else
                    MsgBox.Error(Nothing, errorMessage)
                    Return False
                End If
            Else
                ' With no definition rows the library keeps its columns unchanged. The method
                ' reports this unless silentMode is set and still returns True.
                If Not silentMode Then MsgBox.Information(Nothing, "Nella tabella" & TraApici(_dbSystem.SharePointTabelleDettaglio.Table.TableName, "'", "'") & "non è definito nessun campo per la libreria" & TraApici(listName, "'", "'"))
                Return True
            End If
        Catch ex As Exception
            MsgBox.Error(Nothing, "Errore nella creazione dei campi della libreria" + TraApici(listName, "'", "'") + CrLfDoppio() + ex.Message)
            Return False

        End Try

    End Function

    ' *******************************************************************************
    ' Define the funciton that is needed to convert the field information to xml
    '
    ' Parameter:
    '   -index: the index of the field to convert into xml
    '   -viewID: the view id
    '   -fieldsRow: the fields row with the information of the fields
    '
    ' Return value:
    '   the xml string
    ' *******************************************************************************
    Private Shared Function FieldToXML(ByVal index As Integer, _
                                       ByVal viewID As String, _
                                       ByVal fieldsRow As DB.FdDataset.SharePointTabelleDettaglioRow) As String


        ' Builds one UpdateList Method element for a definition row. The Method ID is index plus
        ' one, and AddToView is added when InDefaultView is True. The Field carries the name, the
        ' escaped description, Required in upper case and fixed visibility flags, then
        ' type-specific attributes and a Default child. For a Text row with a length of 50, the
        ' text ends with MaxLength='50' ><Default>…</Default></Field></Method>.
        Dim returnValue As String
        Dim defaultDateTime As String

        returnValue = "<Method ID='" + (index + 1).ToString + "' "
        If fieldsRow.InDefaultView = True Then
            returnValue += " AddToView='" + viewID + "' >"
        Else
            returnValue += " >"
        End If
        returnValue += "<Field "
        ' Description and text defaults go through SecurityElement.Escape because they sit inside
        ' XML. Nome is inserted as is; LibraryAddFields keeps names containing spaces out of the
        ' batch.
        returnValue += "Name='" + fieldsRow.Nome + _
                       "' DisplayName='" + fieldsRow.Nome + _
                       "' Description='" + System.Security.SecurityElement.Escape(fieldsRow.Descrizione) + _
                       "' Required='" + fieldsRow.Richiesto.ToString.ToUpper + _
                       "' AllowDeletion='TRUE' " + _
                       "ShowInDisplayForm='TRUE' " + _
                       "ShowInEditForm='TRUE' " + _
                       "ShowInFileDlg='TRUE' " + _
                       "ShowInListSettings='TRUE' " + _
                       "ShowInNewForm='TRUE' " + _
                       "ShowInVersionHistory='TRUE' " + _
                       "ShowInViewForms='TRUE' " + _
                       "Type='" + fieldsRow.Tipo + "' "

        ' gestione dei campi in base al tipo

        Select Case fieldsRow.Tipo
            ' Min, Max, Decimals and the default are formatted with en-US culture, so the decimal
            ' separator is a dot whatever the machine's culture. A value that an Italian culture
            ' shows as 1,5 is written as "1.5".
            Case FieldTypeEnum.Number.ToString
                returnValue += "Commas='FALSE' " & _
                               "Min='" & fieldsRow.NumberValoreMinimo.ToString(System.Globalization.CultureInfo.CreateSpecificCulture("en-US")) & "' " & _
                               "Max='" & fieldsRow.NumberValoreMassimo.ToString(System.Globalization.CultureInfo.CreateSpecificCulture("en-US")) & "' " & _
                               "Decimals='" & fieldsRow.NumberDecimaliNumero.ToString(System.Globalization.CultureInfo.CreateSpecificCulture("en-US")) & "' " & _
                               "><Default>" & fieldsRow.NumberDefault.ToString(System.Globalization.CultureInfo.CreateSpecificCulture("en-US")) & "</Default>"

            ' Text fields get MaxLength from the row. The default value is escaped because it sits
            ' in element text.
            Case FieldTypeEnum.Text.ToString
                returnValue += "MaxLength='" & fieldsRow.TextLunghezzaMassima & "' " & _
                               "><Default>" & System.Security.SecurityElement.Escape(fieldsRow.TextDefault) & "</Default>"

            Case FieldTypeEnum.DateTime.ToString
                ' The DateTime default is written as "yyyy-MM-dd HH:mm:ss" with en-US culture, so
                ' the text does not depend on the machine's settings.
                defaultDateTime = fieldsRow.DateTimeDefault.ToString("yyyy-MM-dd HH:mm:ss", System.Globalization.CultureInfo.CreateSpecificCulture("en-US"))
                returnValue += "DateOnly='" & fieldsRow.DateTimeSoloData.ToString.ToUpper & "' " & _
                                "><Default>" & defaultDateTime & "</Default>"

            ' Boolean defaults become "TRUE" or "FALSE".
            Case FieldTypeEnum.Boolean.ToString
                returnValue += "><Default>" & fieldsRow.BooleanDefault.ToString.ToUpper & "</Default>"
            ' An unsupported Tipo shows a stop message listing the four accepted type names.
            Case Else
                MsgBox.Stop(Nothing, "Tipo di campo" + TraApici(fieldsRow.Tipo, "'", "'") + "non gestito." + CrLfDoppio() + _
                                   "Tipi di campi ammessi: 'Text', 'Number' 'DataTime' e 'Boolean'", True)
        End Select

        returnValue += "</Field></Method>"

        Return returnValue
    End Function
#End Region

#Region " Document Methods "
    ''' <summary>
    ''' Same lookup as FolderGetItemID, but without a Folder query option. Returns the ows_ID of the
    ''' first item whose NomeFileSuSharePoint equals the name, or "" when nothing matches or a
    ''' SoapException occurs.
    ''' </summary>
    Public Shared Function LibraryGetItemID(ByVal listService As Vellelio.MailFax.ListsWebService.Lists, _
                                            ByVal listName As String, _
                                            ByVal nomeFileSuSharePoint As String) As String

        Dim results As Xml.XmlNode
        Dim Itemcount As Integer
        Dim Query As Xml.XmlNode
        Dim fields As Xml.XmlNode
        Dim queryOptions As Xml.XmlNode
        Dim XmlDocument As New Xml.XmlDocument
        Dim returnValue As String = String.Empty

        Query = XmlDocument.CreateNode(Xml.XmlNodeType.Element, "Query", "")
        fields = XmlDocument.CreateNode(Xml.XmlNodeType.Element, "ViewFields", "")
        queryOptions = XmlDocument.CreateNode(Xml.XmlNodeType.Element, "QueryOptions", "")

        queryOptions.InnerXml = "<IncludeMandatoryColumns>TRUE</IncludeMandatoryColumns>"
        fields.InnerXml = "<FieldRef Name='NomeFileSuSharePoint'/><FieldRef Name='ID' />"

        Query.InnerXml = "<Where><Eq><FieldRef Name='NomeFileSuSharePoint'/><Value Type=""Text"">" & _
                         nomeFileSuSharePoint & _
                         "</Value></Eq></Where>"

        Try
            results = listService.GetListItems(listName, "", Query, fields, Nothing, queryOptions, Nothing)
            Itemcount = results.ChildNodes(1).Attributes("ItemCount").Value
            If Itemcount = 0 Then
                returnValue = String.Empty
            Else
                returnValue = results.ChildNodes(1).ChildNodes(1).Attributes("ows_ID").Value
            End If

            Return returnValue

        Catch ex As SoapException
            MsgBox.Stop(Nothing, "Message:" & vbLf & ex.Message & vbLf & "Detail:" & vbLf & ex.Detail.InnerText & vbLf & "StackTrace:" & vbLf & ex.StackTrace, True)
            Return returnValue

        End Try
    End Function
    ''' <summary>
    ''' Library-wide counterpart of FolderGetItems. It uses the same ViewFields, the same filter
    ''' conversion, the same odd-position row loop and the same type conversions, but sets no Folder
    ''' option. The table is cleared first and returned even after a SoapException.
    ''' </summary>
    Public Shared Function LibraryGetItems(ByVal listService As Vellelio.MailFax.ListsWebService.Lists, _
                                           ByVal listName As String, _
                                           ByVal table As DataTable, _
                                           ByVal CAMLFilter As CAMLFilterStructure) As DataTable

        Dim results As Xml.XmlNode
        Dim Itemcount As Integer
        Dim value As String
        Dim Query As Xml.XmlNode
        Dim Fields As Xml.XmlNode
        Dim queryOptions As Xml.XmlNode
        Dim newRow As DataRow
        Dim addRow As Boolean
        Dim type As String
        Dim XmlDocument As New Xml.XmlDocument

        table.Clear()
        Query = XmlDocument.CreateNode(Xml.XmlNodeType.Element, "Query", "")
        Fields = XmlDocument.CreateNode(Xml.XmlNodeType.Element, "ViewFields", "")
        queryOptions = XmlDocument.CreateNode(Xml.XmlNodeType.Element, "QueryOptions", "")

        queryOptions.InnerXml = "<IncludeMandatoryColumns>FALSE</IncludeMandatoryColumns>"
        Fields.InnerXml = TableToCAMLFields(table)
        Query.InnerXml = SQLFilterToCAMLQuery(CAMLFilter)
        Try
            results = listService.GetListItems(listName, Nothing, Query, Fields, Nothing, queryOptions, Nothing)
            Itemcount = results.ChildNodes(1).Attributes("ItemCount").Value
            For i As Integer = 1 To (Itemcount * 2) - 1 Step 2
                newRow = table.NewRow
                addRow = False

                For j As Integer = 0 To table.Columns.Count - 1
                    If Not results.ChildNodes(1).ChildNodes(i).Attributes("ows_" & table.Columns(j).ColumnName) Is Nothing Then
                        addRow = True
                        value = results.ChildNodes(1).ChildNodes(i).Attributes("ows_" & table.Columns(j).ColumnName).Value

                        type = table.Columns(j).DataType.ToString
                        If type = "System.Decimal" Then
                            newRow(table.Columns(j).ColumnName) = value.Replace(".", ",")
                        ElseIf type = "System.String" Then
                            If value = String.Empty Then
                                newRow(table.Columns(j).ColumnName) = " "
                            Else
                                newRow(table.Columns(j).ColumnName) = value
                            End If
                        ElseIf type = "System.Boolean" Then
                            If value = "1" Then
                                newRow(table.Columns(j).ColumnName) = True
                            Else
                                newRow(table.Columns(j).ColumnName) = False
                            End If
                        ElseIf type = "System.DateTime" Then
                            newRow(table.Columns(j).ColumnName) = value
                        End If
                    End If
                Next j

                If addRow Then table.Rows.Add(newRow)
            Next i

            Return table

        Catch ex As SoapException
            MsgBox.Stop(Nothing, "Message:" & vbLf & ex.Message & vbLf & "Detail:" & vbLf & ex.Detail.InnerText & vbLf & "StackTrace:" & vbLf & ex.StackTrace, True)
            Return table

        End Try
    End Function
    ''' <summary>
    ''' Archives one file with its metadata into listAndFolderPath, written as library\folder. It
    ''' checks that the folder exists, that required fields are filled and that the server file name
    ''' is valid. It then uploads the bytes with HTTP PUT, writes the properties and checks the file
    ''' in. If the properties fail, the uploaded file is deleted again. Returns True only when both
    ''' the upload and the properties succeed.
    ''' </summary>
    Public Shared Function LibraryAddItems(ByVal listService As Vellelio.MailFax.ListsWebService.Lists, _
                                           ByVal listName As String, _
                                           ByVal listAndFolderPath As String, _
                                           ByVal sharePointDataVector() As SharepointWebServiceClass.SharePointDataStructure, _
                                           ByVal overWrite As Boolean, _
                                           ByVal silentMode As Boolean, _
                                           ByRef message As String) As Boolean

        Dim checkInResult As Boolean = True
        ' For "Docs\Fax\In", localFolderPath is hostPathEXPLORER plus that string and is used only
        ' in the error message. sharepointFolderPath is "Fax\In", the part after the library name.
        Dim localFolderPath As String = hostPathEXPLORER & listAndFolderPath
        Dim sharepointFolderPath As String = ExtractFolderPath(listAndFolderPath)
        Dim index As Integer
        Dim remoteFileURL As String
        Dim nomeFileSuSharepoint As String

        Try
            ' ***********************************************
            ' check if the folder path exist
            ' ***********************************************
            If Not FolderExist(listService, listName, sharepointFolderPath) Then
                message = "Errore nell'archiviazione del file" + TraApici(sharePointDataVector(0).Data, "'", "'") + CrLf() + _
                          "La directory" + TraApici(localFolderPath, "'", "'") + "non esiste o non è accessibile." + CrLf() + _
                          "Controllare l'esistenza della cartella o le credenziali di accesso." + CrLf() + _
                          "Archiviazione del file non eseguita."
                If Not silentMode Then MsgBox.Error(Nothing, message)
                Return False
            End If

            checkInResult = True
            ' ***********************************************
            ' check if the required filed is empty
            ' ***********************************************
            For index = 0 To sharePointDataVector.Length - 1
                If sharePointDataVector(index).Required And sharePointDataVector(index).Data = String.Empty Then
                    message = "Errore nell'archiviazione del file" + TraApici(sharePointDataVector(0).Data, "'", "'") + CrLf() + _
                              "Il campo obbligatorio" + TraApici(sharePointDataVector(index).FieldName, "'", "'") + "è vuoto." + CrLf() + _
                              "Archiviazione del file non eseguita."
                    If Not silentMode Then MsgBox.Error(Nothing, message)
                    checkInResult = False
                End If
            Next

            ' ***********************************************
            ' check if the file extension is correct
            ' ***********************************************
            If checkInResult Then
                ' Validation applies to slot 1, the name the file will have on the server, not to
                ' the local file name.
                checkInResult = CheckFileName(sharePointDataVector(StandardFieldNomeFileSuSharePointPosition).Data, message)
                If Not silentMode And Not checkInResult Then MsgBox.Error(Nothing, message)
            End If

            ' ***********************************************
            ' Archive the document if it has no error
            ' ***********************************************
            If checkInResult Then

                nomeFileSuSharepoint = sharePointDataVector(StandardFieldNomeFileSuSharePointPosition).Data
                ' ***********************************************
                ' Get the file url
                ' ***********************************************
                remoteFileURL = GetSharePointFileURL(listService, listName, sharepointFolderPath, nomeFileSuSharepoint)

                ' ***********************************************
                ' Check if the file already axist
                ' ***********************************************
                If Not overWrite Then
                    If FolderGetItemID(SharepointWebServiceClass.listService, listName, sharepointFolderPath, nomeFileSuSharepoint) <> "" Then
                        If MsgBox.Question(Nothing, "Il file" & TraApici(nomeFileSuSharepoint, "'", "'") & CrLf() & _
                                           "è gia presente nella libreria" & TraApici(listAndFolderPath, "'", "'") & CrLf() & _
                                           "del sito" & TraApici(listService.Url.Replace(ListsWebServicePage, ""), "'", "'") + CrLfDoppio() + _
                                           "Sovrascrivere?") = Windows.Forms.DialogResult.Yes Then
                            ' CheckOut the file
                            CheckOut(remoteFileURL)
                            ' CheckOut's return value is not tested; after a Yes the upload goes
                            ' ahead regardless.
                            checkInResult = True
                        Else
                            checkInResult = False
                        End If
                    End If
                Else
                    checkInResult = True
                End If

                ' The upload comes first and the properties second, because the property update
                ' identifies the item by the URL the upload has just written.
                If checkInResult Then
                    ' ***********************************************
                    ' Archive the file
                    ' ***********************************************
                    If LibraryUploadItems(sharePointDataVector(StandardFieldPathOrigineFilePosition).Data, _
                                          remoteFileURL, silentMode, message) Then

                        ' ***********************************************
                        ' Add the properties information
                        ' ***********************************************
                        If Not LibraryModifyItems(listService, listName, listAndFolderPath, sharePointDataVector, True, True, message) Then
                            ' Properties are written with checkInFile True and silentMode True. On
                            ' failure the uploaded file is removed by a Delete batch whose own
                            ' result is not checked.
                            LibraryDeleteItems(listService, listName, sharepointFolderPath, nomeFileSuSharepoint, True, message)
                            checkInResult = False
                        Else
                            message = "Archiviazione del documento eseguita correttamente"
                            If Not silentMode Then MsgBox.Information(Nothing, message)
                        End If
                    Else
                        ' message already holds LibraryUploadItems' error text, and it is prefixed
                        ' here.
                        message = "Archiviazione del documento" + TraApici(nomeFileSuSharepoint, "'", "'") + "non eseguita." + CrLfDoppio() + message
                        If Not silentMode Then MsgBox.Warning(Nothing, message)
                        checkInResult = False
                    End If
                Else
                    ' Reached when the user declined to overwrite. message then still holds the ""
                    ' set by CheckFileName on success.
                    message = "Archiviazione del documento" + TraApici(nomeFileSuSharepoint, "'", "'") + "non eseguita." + CrLfDoppio() + message
                    If Not silentMode Then MsgBox.Warning(Nothing, message)
                End If
            End If
        Catch ex As Exception
            ' Any exception, for example from reading a missing local file, ends here with message
            ' set and a False result.
            message = "Archiviazione del documento non eseguita." + CrLfDoppio() + ex.Message
            If Not silentMode Then MsgBox.Error(Nothing, message)
            checkInResult = False
        End Try

        Return checkInResult
    End Function
    ''' <summary>
    ''' Reads the whole local file into memory and sends it with a WebClient PUT to remoteFileURL
    ''' using netCredential. FileShare.ReadWrite allows reading a file that another process has open
    ''' for writing. An empty response body counts as success, while a non-empty one is decoded as
    ''' ASCII into message. Files longer than Int32.MaxValue bytes overflow CInt and end in the
    ''' Catch.
    ''' </summary>
    Public Shared Function LibraryUploadItems(ByVal localPathEFile As String, _
                                              ByVal remoteFileURL As String, _
                                              ByVal silentMode As Boolean, _
                                              ByRef message As String) As Boolean


        Dim returnValue() As Byte
        Dim fileData() As Byte
        Dim reader As BinaryReader
        Dim proxy As System.Net.WebClient
        Dim stream As System.IO.FileStream

        Try

            stream = New System.IO.FileStream(localPathEFile, IO.FileMode.Open, IO.FileAccess.Read, System.IO.FileShare.ReadWrite)
            reader = New System.IO.BinaryReader(stream)

            fileData = reader.ReadBytes(CInt(stream.Length))
            reader.Close()
            stream.Close()

            proxy = New WebClient()
            proxy.Credentials = netCredential
            returnValue = proxy.UploadData(remoteFileURL, "PUT", fileData)

            If returnValue.Length = 0 Then
                Return True
            Else
                message = "Errore nell'archiviazione del file" & TraApici(localPathEFile, "'", "'") & "nella cartella" & TraApici(remoteFileURL.Replace(Path.GetFileName(localPathEFile), ""), "'", "'") & CrLfDoppio() & Encoding.ASCII.GetString(returnValue)
                If Not silentMode Then MsgBox.Error(Nothing, message)
                Return False
            End If

        Catch ex As Exception
            message = "Errore nell'archiviazione del file" & TraApici(localPathEFile, "'", "'") & "nella cartella" & TraApici(remoteFileURL.Replace(Path.GetFileName(localPathEFile), ""), "'", "'") & CrLfDoppio() & ex.Message
            If Not silentMode Then MsgBox.Error(Nothing, message)
            Return False

        End Try

    End Function
    ''' <summary>
    ''' Saves remoteFileURL to localPathEFile using WebClient and netCredential; WebClient replaces
    ''' any existing file at that path. Any failure shows an error naming the target directory and
    ''' returns False.
    ''' </summary>
    Public Shared Function LibraryDownloadItems(ByVal localPathEFile As String, _
                                                ByVal remoteFileURL As String) As Boolean

        Try
            Dim proxy As New WebClient

            proxy.Credentials = netCredential
            proxy.DownloadFile(remoteFileURL, localPathEFile)

            Return True

        Catch ex As Exception
            MsgBox.Error(Nothing, "Errore nel download del file" & TraApici(remoteFileURL, "'", "'") & "nella cartella" & TraApici(Path.GetDirectoryName(localPathEFile), "'", "'") & CrLfDoppio() & ex.Message)
            Return False

        End Try

    End Function
    ''' <summary>
    ''' Writes the metadata in sharePointDataVector onto the file through one UpdateListItems Update
    ''' batch that identifies the item by FileRef and sends an empty ID. Success is judged by the
    ''' first ten characters of the first result. When checkInFile is True the file is then checked
    ''' in as a major version. A missing folder, or any exception, returns False with message set.
    ''' </summary>
    Public Shared Function LibraryModifyItems(ByVal listService As Vellelio.MailFax.ListsWebService.Lists, _
                                              ByVal listName As String, _
                                              ByVal listAndFolderPath As String, _
                                              ByVal sharePointDataVector() As SharepointWebServiceClass.SharePointDataStructure, _
                                              ByVal checkInFile As Boolean, _
                                              ByVal silentMode As Boolean, _
                                              ByRef message As String) As Boolean

        Dim filePath As String
        Dim remoteFileURL As String
        Dim localFolderPath As String
        Dim NomeFileSuSharePoint As String
        Dim fileID As String
        Dim elementToUpdate As Xml.XmlElement
        Dim returnValue As Xml.XmlNode
        Dim xmlDocument As Xml.XmlDocument

        Try
            ' Slot 1 gives the server file name. The folder part of listAndFolderPath must pass
            ' FolderExist before the batch is built.
            NomeFileSuSharePoint = sharePointDataVector(StandardFieldNomeFileSuSharePointPosition).Data
            localFolderPath = ExtractFolderPath(listAndFolderPath)
            filePath = hostPathEXPLORER & listAndFolderPath
            If FolderExist(listService, listName, localFolderPath) Then
                xmlDocument = New Xml.XmlDocument
                elementToUpdate = xmlDocument.CreateElement("Batch")

                remoteFileURL = GetSharePointFileURL(listService, listName, localFolderPath, NomeFileSuSharePoint)

                fileID = ""

                ' FileRef carries the full URL from GetSharePointFileURL. BatchField appends one
                ' Field element per vector entry, standard fields included, in vector order.
                elementToUpdate.InnerXml = "<Method ID='1' Cmd='Update'><Field Name = 'ID'>" & fileID & "</Field><Field Name = 'FileRef'>" & remoteFileURL & "</Field>" + BatchField(sharePointDataVector) + "</Method>"
                returnValue = listService.UpdateListItems(listName, elementToUpdate)
                If returnValue.ChildNodes(0).InnerText.Substring(0, ErrorCodeFolderNotExist) = "0x00000000" Then
                    If checkInFile Then
                        ' The check-in comment is fixed text, and CheckIn sends MajorCheckIn as
                        ' "1".
                        If CheckIn(remoteFileURL, "Archiviazione automatica Vellelio", CheckInTypeEnum.MajorCheckIn) Then
                            If Not silentMode Then MsgBox.Information(Nothing, "Modifica delle proprietà eseguita correttamente.")

                        End If
                    Else
                        message = "Inserimento delle proprietà eseguita correttamente."
                        If Not silentMode Then MsgBox.Information(Nothing, message)

                    End If

                Else

                    ' On failure the code text gets a line break after its first ten characters
                    ' for display.
                    message = "Inserimento delle proprietà non eseguito correttamente." + CrLfDoppio() + "Codice di errore: " + returnValue.ChildNodes(0).InnerText.Insert(ErrorCodeFolderNotExist, CrLf)
                    If Not silentMode Then MsgBox.Error(Nothing, message)

                    Return False
                End If

                Return True
            Else

                message = "Inserimento delle proprietà non eseguito correttamente." + CrLfDoppio() + _
                          "La libreria" + TraApici(listName, "'", "'") + "non esiste."
                If Not silentMode Then MsgBox.Error(Nothing, message)

                Return False
            End If
        Catch ex As Exception

            ' message receives only the exception text, for example a FormatException raised while
            ' BatchField formats a DateTime field.
            message = ex.Message
            If Not silentMode Then MsgBox.Error(Nothing, message)

            Return False
        End Try
    End Function

    ' *******************************************************************************
    ' Define the funciton that is needed to cancel a document to a sharepoint library
    '
    ' Parameter:
    '   -listService: the web service for on the Sharepoint server to be used
    '   -listName: the Sharepoint library name
    '   -folderPath: the folder path
    '   -sharePointFileName: The file name on the Sharepoint server
    '   -silentMode: True to visualize no information message
    '   -message: the error message
    '
    ' Return value:
    '   True if the library items is deleted correctly
    ' *******************************************************************************
    Public Shared Function LibraryDeleteItems(ByVal listService As Vellelio.MailFax.ListsWebService.Lists, _
                                              ByVal listName As String, _
                                              ByVal folderPath As String, _
                                              ByVal sharePointFileName As String, _
                                              ByVal silentMode As Boolean, _
                                              ByRef message As String) As Boolean
        Dim listAndFolderPath As String = listName & "\" & folderPath
        Dim localFolderPath As String = hostPathEXPLORER & listAndFolderPath
        Dim remoteFileURL As String
        Dim fileID As String
        Dim elementToUpdate As System.Xml.XmlElement
        Dim returnValue As System.Xml.XmlNode
        Dim xmlDocument As System.Xml.XmlDocument

        Try

            ' ***********************************************
            ' Check if the library exist
            ' ***********************************************
            If FolderExist(listService, listName, folderPath) Then

                ' ***********************************************
                ' Delete the file
                ' ***********************************************

                xmlDocument = New System.Xml.XmlDocument
                elementToUpdate = xmlDocument.CreateElement("Batch")

                remoteFileURL = FormatPath(listAndFolderPath)
                ' The nested trims only remove spaces around the file name; inner spaces stay
                ' unencoded.
                remoteFileURL = hostPathHTTP & _
                                remoteFileURL & "/" & _
                                Trim(LTrim(RTrim(sharePointFileName)))

                ' ***********************************************
                ' Get the file id 
                ' ***********************************************
                fileID = ""

                ' ***********************************************
                ' Update the folder
                ' ***********************************************
                elementToUpdate.InnerXml = "<Method ID='1' Cmd='Delete'><Field Name = 'ID'>" & fileID & "</Field><Field Name='FileRef'>" & remoteFileURL & "</Field></Method>"
                ' ID is sent empty, so the item is matched by FileRef alone. The first result's
                ' ten-character code decides success, as in LibraryModifyItems.
                returnValue = listService.UpdateListItems(listName, elementToUpdate)

                ' ***********************************************
                ' send the result information
                ' ***********************************************
                If returnValue.ChildNodes(0).InnerText.Substring(0, ErrorCodeFolderNotExist) = "0x00000000" Then

                    If Not silentMode Then MsgBox.Information(Nothing, "Cancellazione del file" + TraApici(sharePointFileName, "'", "'") + "eseguita correttamente")
                    Return True
                Else
                    message = "Cancellazione del file" + TraApici(sharePointFileName, "'", "'") + "non eseguita" + CrLfDoppio() + "Codice di errore: " + returnValue.ChildNodes(0).InnerText.Insert(ErrorCodeFolderNotExist, CrLf)
                    If Not silentMode Then MsgBox.Error(Nothing, message)
                    Return False

                End If

            Else
                message = "Cancellazione del file" + TraApici(sharePointFileName, "'", "'") + "non eseguita" + CrLfDoppio() + "La libreria " + listAndFolderPath + " non esiste."
                If Not silentMode Then MsgBox.Error(Nothing, message)
                Return False

            End If

        Catch ex As Exception
            message = ex.Message
            If Not silentMode Then MsgBox.Error(Nothing, message)
            Return False

        End Try

    End Function

    ''' <summary>
    ''' Concatenates one Field element per vector entry, in vector order. Names are encoded by
    ''' ConvertFieldNameToSharePointSintax, and values are escaped or date-formatted by
    ''' ConvertDataToSharePointSintax according to each entry's FieldType.
    ''' </summary>
    Private Shared Function BatchField(ByVal sharePointDataVector() As SharePointDataStructure) As String

        Dim batchString As String = ""
        Dim folderData As String
        Dim folderFieldName As String
        Dim index As Integer

        For index = 0 To sharePointDataVector.Length - 1

            folderFieldName = ConvertFieldNameToSharePointSintax(sharePointDataVector(index).FieldName)
            folderData = ConvertDataToSharePointSintax(sharePointDataVector(index).Data, sharePointDataVector(index).FieldType)

            batchString += "<Field Name =" + TraApici(folderFieldName, "'", "'") + ">" + folderData + "</Field>"

        Next

        Return batchString
    End Function
    ''' <summary>
    ''' Converts a display-style name to its encoded internal form by replacing spaces with _x0020_
    ''' and dots with _x002e_. "Data doc." becomes "Data_x0020_doc_x002e_". All other characters are
    ''' left unchanged.
    ''' </summary>
    Private Shared Function ConvertFieldNameToSharePointSintax(ByVal stringToConvert As String) As String

        stringToConvert = stringToConvert.Replace(" ", "_x0020_")
        stringToConvert = stringToConvert.Replace(".", "_x002e_")
        Return stringToConvert

    End Function
    ''' <summary>
    ''' Replaces spaces with %20 and leaves every other character unchanged.
    ''' </summary>
    Private Shared Function ConvertFileNameToSharePointSintax(ByVal stringToConvert As String) As String

        stringToConvert = stringToConvert.Replace(" ", "%20")
        Return stringToConvert

    End Function
    ''' <summary>
    ''' Empty data is returned unchanged. DateTime values are parsed with the current culture and
    ''' rewritten as "yyyy-MM-dd HH:mm:ss", so unparseable text throws a FormatException into the
    ''' caller's Try. All other types get XML entity escaping.
    ''' </summary>
    Private Shared Function ConvertDataToSharePointSintax(ByVal dataToConvert As String, ByVal fieldType As String) As String

        If dataToConvert <> "" Then
            If fieldType = "DateTime" Then
                dataToConvert = DateTime.Parse(dataToConvert).ToString("yyyy-MM-dd HH:mm:ss", System.Globalization.CultureInfo.CreateSpecificCulture("en-US"))
            Else
                ' The ampersand is escaped first; doing it after the other replacements would turn
                ' "&lt;" into "&amp;lt;". For example, "A<B & C" becomes "A&lt;B &amp; C".
                dataToConvert = dataToConvert.Replace("&", "&amp;")
                dataToConvert = dataToConvert.Replace("""", "&quot;")
                dataToConvert = dataToConvert.Replace("<", "&lt;")
                dataToConvert = dataToConvert.Replace(">", "&gt;")
            End If
        End If

        Return dataToConvert
    End Function
    ''' <summary>
    ''' Rejects names containing any listed character, and names whose part before the extension
    ''' ends with a dot. "report..pdf" fails because its name without the extension is "report.". On
    ''' success message is set to "".
    ''' </summary>
    Public Shared Function CheckFileName(ByVal fileName As String, ByRef message As String) As Boolean

        Dim invalidChars() As Char
        Dim invalidCharsString As String = "\/:*?""<>|#{}%~&"

        invalidChars = invalidCharsString.ToCharArray

        If fileName.IndexOfAny(invalidChars) = -1 Then
            message = ""
            If Path.GetFileNameWithoutExtension(fileName).EndsWith(".") Then
                message = "Nome del file non valido." & CrLf() & "Un nome di file non può terminare con '.'"
                Return False
            Else
                Return True
            End If
        Else
            message = "Nome del file non valido." & CrLf() & _
                      "I caratteri: \ / : * ? "" < > | # { } % && ~" & CrLf() & _
                      "non sono ammessi"
            Return False
        End If

    End Function
    ''' <summary>
    ''' Turns each column name into a FieldRef, in column order. Columns Title and ID give
    ''' "&lt;FieldRef Name='Title'/&gt;&lt;FieldRef Name='ID'/&gt;".
    ''' </summary>
    Private Shared Function TableToCAMLFields(ByVal table As DataTable) As String

        Dim fieldsString As String = String.Empty
        Dim index As Integer

        For index = 0 To table.Columns.Count - 1
            fieldsString = fieldsString & "<FieldRef Name='" & table.Columns(index).ColumnName & "'/>"
        Next

        Return fieldsString
    End Function
    ''' <summary>
    ''' Builds a one-condition Where clause whose element name is the operator's enum name, always
    ''' with Value Type 'Text'. Operand1 "Stato", Eq and Operand2 "Chiuso" give
    ''' "&lt;Where&gt;&lt;Eq&gt;&lt;FieldRef Name='Stato'/&gt;&lt;Value
    ''' Type='Text'&gt;Chiuso&lt;/Value&gt;&lt;/Eq&gt;&lt;/Where&gt;". CheckField runs first.
    ''' </summary>
    Private Shared Function SQLFilterToCAMLQuery(ByVal SQLFilter As CAMLFilterStructure) As String

        SQLFilter.CheckField()

        Dim query As String = ""

        query = "<Where>"
        query = query & "<" & SQLFilter.Operator.ToString & "><FieldRef Name='" & SQLFilter.Operand1 & "'/><Value Type='Text'>" & _
                SQLFilter.Operand2 & "</Value></" & SQLFilter.Operator.ToString & ">"
        query += "</Where>"

        Return query
    End Function
    ''' <summary>
    ''' Converts the SharePointTabelleDettaglio row that the table currently points at into a
    ''' SharePointDataStructure. i is that row's position and is used only to check the three
    ''' standard names. Messages print the position plus one, so slot 0 appears as sequence 1. Data
    ''' is not filled here.
    ''' </summary>
    Public Shared Function SetFieldProperties(ByVal i As Integer) As SharePointDataStructure

        Dim fieldProperties As SharePointDataStructure

        ' The name check reads the shared Row, which the caller must already have moved to
        ' position i.
        If _dbSystem.SharePointTabelleDettaglio.Row.Nome.IndexOf(" ") = -1 Then
            fieldProperties.FieldName = _dbSystem.SharePointTabelleDettaglio.Row.Nome
        Else
            MsgBox.Stop(Nothing, "Errore nella definizione della tabella" & _
                          TraApici(_dbSystem.SharePointTabelleDettaglio.Table.TableName, "'", "'") & _
                          "sul database" & TraApici(DatabaseClass.GetDBName(Env.ApplicationDatabaseUse), "'", "'") & CrLf() & _
                          "Nel nome del campo" & TraApici(_dbSystem.SharePointTabelleDettaglio.Row.Nome, "'", "'") & _
                          "non sono ammessi spazi.", True)
        End If

        If i = StandardFieldNomeFilePadrePosition And _
           _dbSystem.SharePointTabelleDettaglio.Row.Nome <> StandardFieldNomeFilePadreNome Then
            MsgBox.Stop(Nothing, "Errore nella definizione della tabella" & _
                          TraApici(_dbSystem.SharePointTabelleDettaglio.Table.TableName, "'", "'") & _
                          "sul databasesul database" & TraApici(DatabaseClass.GetDBName(Env.ApplicationDatabaseUse), "'", "'") & CrLf() & _
                          "Non esiste la colonna obbligatoria:" & TraApici(StandardFieldNomeFilePadreNome, "'", "'") & _
                          "con sequenza " & (StandardFieldNomeFilePadrePosition + 1), True)
        End If

        If i = StandardFieldNomeFileSuSharePointPosition And _
           _dbSystem.SharePointTabelleDettaglio.Row.Nome <> StandardFieldNomeFileSuSharePointNome Then
            MsgBox.Stop(Nothing, "Errore nella definizione della tabella" & _
                          TraApici(_dbSystem.SharePointTabelleDettaglio.Table.TableName, "'", "'") & _
                          "sul databasesul database" & TraApici(DatabaseClass.GetDBName(Env.ApplicationDatabaseUse), "'", "'") & CrLf() & _
                          "Non esiste la colonna obbligatoria:" & TraApici(StandardFieldNomeFileSuSharePointNome, "'", "'") & _
                          "con sequenza " & (StandardFieldNomeFileSuSharePointPosition + 1), True)
        End If

        If i = StandardFieldPathOrigineFilePosition And _
           _dbSystem.SharePointTabelleDettaglio.Row.Nome <> StandardFieldPathOrigineFileNome Then
            MsgBox.Stop(Nothing, "Errore nella definizione della tabella" & _
                          TraApici(_dbSystem.SharePointTabelleDettaglio.Table.TableName, "'", "'") & _
                          "sul databasesul database" & TraApici(DatabaseClass.GetDBName(Env.ApplicationDatabaseUse), "'", "'") & CrLf() & _
                          "Non esiste la colonna obbligatoria:" & TraApici(StandardFieldPathOrigineFileNome, "'", "'") & _
                          "con sequenza " & (StandardFieldPathOrigineFilePosition + 1), True)
        End If

        ' FieldType keeps the Tipo text, which the Select below and ConvertDataToSharePointSintax
        ' compare against type names.
        fieldProperties.FieldType = _dbSystem.SharePointTabelleDettaglio.Row.Tipo
        fieldProperties.Required = _dbSystem.SharePointTabelleDettaglio.Row.Richiesto

        ' Only the default and limits of the matching type are copied. The remaining members keep
        ' their zero or Nothing values.
        Select Case fieldProperties.FieldType
            Case FieldTypeEnum.Text.ToString
                fieldProperties.DefaultValue = _dbSystem.SharePointTabelleDettaglio.Row.TextDefault.ToString
                fieldProperties.TextMaxLength = _dbSystem.SharePointTabelleDettaglio.Row.TextLunghezzaMassima
            Case FieldTypeEnum.Number.ToString
                fieldProperties.DefaultValue = _dbSystem.SharePointTabelleDettaglio.Row.NumberDefault.ToString
                fieldProperties.NumberDecimalNumber = _dbSystem.SharePointTabelleDettaglio.Row.NumberDecimaliNumero
                fieldProperties.NumberMinValue = _dbSystem.SharePointTabelleDettaglio.Row.NumberValoreMinimo
                fieldProperties.NumberMaxValue = _dbSystem.SharePointTabelleDettaglio.Row.NumberValoreMassimo
            Case FieldTypeEnum.DateTime.ToString
                fieldProperties.DefaultValue = _dbSystem.SharePointTabelleDettaglio.Row.DateTimeDefault.ToString
                fieldProperties.DateTimeSoloData = _dbSystem.SharePointTabelleDettaglio.Row.DateTimeSoloData
            Case FieldTypeEnum.Boolean.ToString
                fieldProperties.DefaultValue = _dbSystem.SharePointTabelleDettaglio.Row.BooleanDefault.ToString
        End Select

        ' The decimal count is copied for every type, not only for Number.
        fieldProperties.NumberDecimalNumber = _dbSystem.SharePointTabelleDettaglio.Row.NumberDecimaliNumero

        Return fieldProperties
    End Function
    Public Shared Function GetSharePointFileURL(ByVal listService As Vellelio.MailFax.ListsWebService.Lists, _
                                                ByVal listName As String, _
                                                ByVal folderPath As String, _
                                                ByVal sharePointFileName As String) As String

        Dim fileURL As String

        If folderPath <> "" Then
            fileURL = listService.Url.Replace(ListsWebServicePage, "") & listName & "/" & folderPath & "/" & Trim(LTrim(RTrim(sharePointFileName)))
        Else
            fileURL = listService.Url.Replace(ListsWebServicePage, "") & listName & "/" & Trim(LTrim(RTrim(sharePointFileName)))
        End If

        fileURL = Replace(fileURL, "\", "/")

        Return fileURL
    End Function
    Public Shared Function GetSharePointFilePath(ByVal listService As Vellelio.MailFax.ListsWebService.Lists, _
                                                 ByVal listName As String, _
                                                 ByVal folderPath As String, _
                                                 ByVal sharePointFileName As String) As String

        Dim filePath As String

        If folderPath <> "" Then
            filePath = listService.Url.Replace(ListsWebServicePage, "") & listName & "/" & folderPath & "/" & Trim(LTrim(RTrim(sharePointFileName)))
        Else
            filePath = listService.Url.Replace(ListsWebServicePage, "") & listName & "/" & Trim(LTrim(RTrim(sharePointFileName)))
        End If

        filePath = filePath.Replace("http://", "\\")
        filePath = Replace(filePath, "/", "\")

        Return filePath
    End Function
    ''' <summary>
    ''' Archives a local file as an attachment of an existing parent document. It checks the local
    ''' file, the parent and the attachment name, builds the attachment's data vector from the
    ''' parent's vector, and then adds or updates the item. The function name serves as the result
    ''' variable. The local file is deleted only after success when deleteOriginalFile is True.
    ''' </summary>
    Public Shared Function AddAttachmentCustom(ByVal listService As Vellelio.MailFax.ListsWebService.Lists, _
                                               ByVal listName As String, _
                                               ByVal folderPath As String, _
                                               ByVal attachmentNomeFileSuSharepoint As String, _
                                               ByVal attachmentPath As String, _
                                               ByVal parentParametersVector() As String, _
                                               ByVal deleteOriginalFile As Boolean, _
                                               ByVal silentMode As Boolean, _
                                               ByRef message As String) As Boolean

        ' Slot 1 of the parent's vector is its name on the server. It is used for the existence
        ' test and becomes the attachment's parent name.
        Dim fileName As String = parentParametersVector(StandardFieldNomeFileSuSharePointPosition)
        Dim dataVector() As String
        Dim sharepointDataVector() As Vellelio.MailFax.SharepointWebServiceClass.SharePointDataStructure
        Dim listAndFileName As String
        Dim index As Integer

        ' ***********************************************
        ' Check if the attachment file not exist
        ' ***********************************************
        If Not System.IO.File.Exists(attachmentPath) Then
            ' A missing local file stops the method before any service call.
            message = "Il file" & CrLf() & _
                      TraApici(attachmentPath, "'", "'") & CrLf() & _
                      "non esiste"
            If Not silentMode Then MsgBox.Error(Nothing, message)
            Return False
        End If

        ' ***********************************************
        ' Check if the parent file not exist
        ' ***********************************************
        If SharepointWebServiceClass.LibraryGetItemID(SharepointWebServiceClass.listService, listName, fileName) = String.Empty AndAlso _
            SharepointWebServiceClass.FolderGetItemID(SharepointWebServiceClass.listService, listName, folderPath, fileName) = String.Empty Then
            ' The parent counts as present if either the library-level lookup or the folder-scoped
            ' lookup finds it. Only when both return "" does the method fail.
            message = "Il file padre" & TraApici(fileName, "'", "'") & "non esiste."
            If Not silentMode Then MsgBox.Warning(Nothing, message)
            Return False
        End If


        ' ***********************************************
        ' Check the attachment file name
        ' ***********************************************
        If Not CheckFileName(attachmentNomeFileSuSharepoint, message) Then
            If Not silentMode Then MsgBox.Warning(Nothing, message)
            Return False
        End If


        ' ***********************************************
        ' Fill the data vector
        ' ***********************************************
        listAndFileName = System.IO.Path.Combine(listName, folderPath)
        ' The new vector has the parent's length. Slot 2 takes the parent's server name, slot 1
        ' the attachment name and slot 0 the attachment path, while slots 3 onward copy the
        ' parent's values. Parent ["C:\a.pdf","a.pdf","",v] with attachment "b.pdf" at "C:\b.pdf"
        ' becomes ["C:\b.pdf","b.pdf","a.pdf",v]. Path.Combine gives "Docs\A", the library\folder
        ' form that LibraryAddItems expects.
        ReDim dataVector(parentParametersVector.Length - 1)
        dataVector(StandardFieldNomeFilePadrePosition) = parentParametersVector(StandardFieldNomeFileSuSharePointPosition)
        dataVector(StandardFieldNomeFileSuSharePointPosition) = attachmentNomeFileSuSharepoint
        dataVector(StandardFieldPathOrigineFilePosition) = attachmentPath

        For index = StandardFieldsNumber To dataVector.Length - 1
            dataVector(index) = parentParametersVector(index)
        Next

        ' ***********************************************
        ' Fill the data vector with specific knowledge's
        ' ***********************************************
        sharepointDataVector = SharepointWebServiceClass.FillSharePointDataVector(listName, dataVector)

        ' ***********************************************
        ' Add the SharePoint document 
        ' ***********************************************
        If SharepointWebServiceClass.LibraryGetItemID(SharepointWebServiceClass.listService, listName, attachmentNomeFileSuSharepoint) = String.Empty Then
            ' A name not yet found in the library is added with overWrite False. Otherwise only
            ' its properties are updated in place, with no new upload and no check-in.
            AddAttachmentCustom = SharepointWebServiceClass.LibraryAddItems(SharepointWebServiceClass.listService, listName, listAndFileName, sharepointDataVector, False, silentMode, message)
        Else
            AddAttachmentCustom = SharepointWebServiceClass.LibraryModifyItems(SharepointWebServiceClass.listService, listName, listAndFileName, sharepointDataVector, False, silentMode, message)
        End If


        ' ***********************************************
        ' Check if the attachment has to be deleted
        ' ***********************************************
        If deleteOriginalFile AndAlso AddAttachmentCustom Then
            ' Errors while deleting the local file, such as the file being in use, are ignored,
            ' and the result stays True.
            Try
                System.IO.File.Delete(attachmentPath)
            Catch ex As Exception
            End Try
        End If

        ' ***********************************************
        ' Show the result message
        ' ***********************************************
        If Not silentMode Then
            ' The message shown is whatever the add or modify call left in message.
            If AddAttachmentCustom Then
                MsgBox.Information(Nothing, message)
            Else
                MsgBox.Error(Nothing, message)
            End If

        End If

    End Function

    ''' <summary>
    ''' The values are 0, 1 and 2 in declaration order. CheckIn sends that number as text.
    ''' </summary>
    Public Enum CheckInTypeEnum
        MinorCheckIn
        MajorCheckIn
        OverwriteCheckIn
    End Enum
    ''' <summary>
    ''' Checks in the file at the given URL through the shared listService with the given comment,
    ''' converting the enum to its number as text, so MajorCheckIn is sent as "1".
    ''' </summary>
    Private Shared Function CheckIn(ByVal fileCheckin As String, _
                                     ByVal comment As String, _
                                     ByVal checkInType As CheckInTypeEnum) As Boolean

        Return listService.CheckInFile(fileCheckin, comment, CInt(checkInType).ToString)

    End Function
    ''' <summary>
    ''' Checks out the file through the shared listService, passing "false" as the second argument
    ''' and an empty third argument.
    ''' </summary>
    Private Shared Function CheckOut(ByVal fileCheckout As String) As Boolean

        Return listService.CheckOutFile(fileCheckout, "false", "")

    End Function
    ''' <summary>
    ''' Attaches a local file to the list item whose NomeFileSuSharePoint matches the parent name,
    ''' using the Lists AddAttachment call. A missing file throws ArgumentException. A SoapException
    ''' is shown, and other exceptions propagate to the caller.
    ''' </summary>
    Private Shared Sub AddAttachmentBuiltInSharepoint(ByVal listService As Vellelio.MailFax.ListsWebService.Lists, _
                                                      ByVal listName As String, _
                                                      ByVal nomeFileSuSharePointParent As String, _
                                                      ByVal attachmentURL As String)

        ' ***********************************************
        ' Check if the file exist
        ' ***********************************************
        If Not File.Exists(attachmentURL) Then
            Throw New ArgumentException(String.Format("{0} does not exist", attachmentURL), "srcUrl")
        End If

        ' ***********************************************
        ' Open the attachment file for read
        ' ***********************************************
        Dim stream As FileStream = File.OpenRead(attachmentURL)
        Dim filename As String = Path.GetFileName(stream.Name)
        Dim fileContents(CInt((stream.Length))) As Byte
        stream.Read(fileContents, 0, CInt((stream.Length)))
        stream.Close()

        ' ***********************************************
        ' Add the attachment to a specifinc row of a list
        ' ***********************************************
        Try
            Dim resultUrl As String = listService.AddAttachment(listName, LibraryGetItemID(listService, listName, nomeFileSuSharePointParent), filename, fileContents)
        Catch ex As SoapException
            MsgBox.Error(Nothing, ex.Message)
        End Try

    End Sub
#End Region

#Region " User and Group Methods "
    ' *******************************************************************************
    ' Define the funciton that is needed to add an user to the Sharepoint web site
    '
    ' Parameter:
    '   -userGroupService: the web service for on the Sharepoint server to be used
    '   -groupName: the Sharepoint group name in the site in wich add the user
    '   -userName: the user name (first name, last name, login name, etc)
    '   -userLoginName: the user login name to be add the site with the user name
    '   -userEmail: the user email 
    '   -userNotes: the user notes
    '   -silentMode: set this value to true to visualize no information message box
    '
    ' Return value:
    '   True if the user is added correctly
    ' *******************************************************************************
    Public Shared Function AddUser(ByVal userGroupService As Vellelio.MailFax.UserGroupWebService.UserGroup, _
                                   ByVal groupName As String, _
                                   ByVal userName As String, _
                                   ByVal userLoginName As String, _
                                   ByVal userEmail As String, _
                                   ByVal userNotes As String, _
                                   ByVal silentMode As Boolean) As Boolean

        ' An empty group, user name or login name each show a warning and return False before any
        ' service call. Failures of AddUserToGroup are shown as errors.
        Try

            ' **********************************************
            ' Control the passed parameter
            ' **********************************************
            If groupName = "" Then
                MsgBox.Warning(Nothing, "Non è stato indicato il gruppo di appartenenza")
                Return False
            End If

            If userName = "" Then
                MsgBox.Warning(Nothing, "Non è stato indicato il nome dell'utente")
                Return False
            End If

            If userLoginName = "" Then
                MsgBox.Warning(Nothing, "Non è stato indicato l'utente di login")
                Return False
            End If

            ' **********************************************
            ' Add the user
            ' **********************************************
            userGroupService.AddUserToGroup(groupName, userName, userLoginName, userEmail, userNotes)

            If Not silentMode Then MsgBox.Information(Nothing, "L'utente" & TraApici(userName, "'", "'") & "è stato creato correttamente e inserito nel gruppo" & TraApici(groupName, "'", "'"))

        Catch ex As Exception
            MsgBox.Error(Nothing, "Errore nella creazione dell'utente" + TraApici(userName, "'", "'") + CrLfDoppio() + ex.Message)
        End Try

        Return True
    End Function

    ' *******************************************************************************
    ' Define the funciton that is needed to get the groups of the current Sharepoint web site
    '
    ' Return value:
    '   the groups of the current Sharepoint web site
    ' *******************************************************************************
    Public Shared Function GetGroups() As String()

        ' Returns the Attributes(1) value of every child of the response's first node, in server
        ' order. The attribute is picked by position, not by name. On any exception the result is
        ' a one-element array holding "".
        Dim userGroupsNode As Xml.XmlNode
        Dim groupsVector() As String
        Dim index As Integer

        Try
            ' ***********************************************
            ' Get the groups collection
            ' ***********************************************
            userGroupsNode = userGroupService.GetGroupCollectionFromWeb()

            ' ***********************************************
            ' Defin the groups names vector
            ' ***********************************************
            ReDim groupsVector(userGroupsNode.ChildNodes(0).ChildNodes.Count - 1)

            ' ***********************************************
            ' Fill the vector with the group names
            ' ***********************************************
            For index = 0 To userGroupsNode.ChildNodes(0).ChildNodes.Count - 1
                groupsVector(index) = userGroupsNode.ChildNodes(0).ChildNodes(index).Attributes(1).Value
            Next

            ' ***********************************************
            ' Return the correct value
            ' ***********************************************
            Return groupsVector

        Catch ex As Exception
            Dim errorResultVector(0) As String
            errorResultVector(0) = ""
            ' Assigning to the function name sets the return value, which is returned when
            ' execution reaches End Function.
            GetGroups = errorResultVector
            MsgBox.Error(Nothing, "Errore nell'elencazione dei gruppi del sito di Sharepoint." + CrLfDoppio() + ex.Message)
        End Try


    End Function

    ' *******************************************************************************
    ' Define the funciton that is needed to get all users of the current Sharepoint site
    '
    ' Return value:
    '   all users of the current site
    ' *******************************************************************************
    Public Shared Function GetUsers() As String()

        ' Collects the Attributes(3) value of each site user, skipping the two built-in accounts
        ' by exact text. The array starts at full size and loses one slot per skipped user while
        ' listIndex stays in place. With users [X, SHAREPOINT\system, Y] it shrinks from 3 to 2
        ' slots and ends as [X, Y]. Errors give a one-element array holding "".
        Dim userNode As Xml.XmlNode
        Dim usersVector() As String
        Dim index As Integer
        Dim listIndex As Integer

        Try
            ' ***********************************************
            ' Get the users list
            ' ***********************************************
            userNode = userGroupService.GetUserCollectionFromSite()

            ' ***********************************************
            ' Define the users name vector
            ' ***********************************************
            ReDim usersVector(userNode.ChildNodes(0).ChildNodes.Count - 1)

            ' ***********************************************
            ' fill the vector with the users names
            ' ***********************************************
            listIndex = 0
            For index = 0 To userNode.ChildNodes(0).ChildNodes.Count - 1
                If userNode.ChildNodes(0).ChildNodes(index).Attributes(3).Value = "NT AUTHORITY\LOCAL SERVICE" OrElse _
                   userNode.ChildNodes(0).ChildNodes(index).Attributes(3).Value = "SHAREPOINT\system" Then
                    ' Length - 2 is the new upper bound, so the array loses exactly one slot. The
                    ' decrement cancels the increment below, so the next user fills the same
                    ' position.
                    ReDim Preserve usersVector(usersVector.Length - 2)
                    listIndex -= 1
                Else
                    usersVector(listIndex) = userNode.ChildNodes(0).ChildNodes(index).Attributes(3).Value
                End If

                listIndex += 1
            Next

            ' ***********************************************
            ' Return the correct value
            ' ***********************************************
            Return usersVector

        Catch ex As Exception
            Dim errorResultVector(0) As String
            errorResultVector(0) = ""
            GetUsers = errorResultVector
            MsgBox.Error(Nothing, "Errore nell'elencazione dei gruppi del sito di Sharepoint." + CrLfDoppio() + ex.Message)
        End Try

    End Function
#End Region

#Region " Component Methods "
    ''' <summary>
    ''' Loads the column definitions for listName, ordered by Sequenza, and returns one
    ''' SharePointDataStructure per row built by SetFieldProperties. Data is taken from FillData at
    ''' the same position. Returns Nothing when the library has no definition rows. Callers passing
    ''' data must lay it out with the standard positions first, followed by the library's own
    ''' fields.
    ''' </summary>
    Public Shared Function FillSharePointDataVector(ByVal listName As String, Optional ByVal FillData() As String = Nothing) As SharePointDataStructure()

        Dim tableFilter As String

        ' **********************************************
        ' Load the table 
        ' **********************************************
        tableFilter = _dbSystem.SharePointTabelleDettaglio.TabellaColumn.ColumnName & " =" & TraApici(listName.Replace("'", "''"), "'", "'") & " ORDER BY Sequenza"
        ' Uses the same filter as LibraryAddFields, so both see the definition rows in the same
        ' order and the positions match.
        _dbSystem.SharePointTabelleDettaglio.Load(tableFilter)

        If _dbSystem.SharePointTabelleDettaglio.Table.Rows.Count Then
            Dim index As Integer
            Dim sharePointDataVector() As SharePointDataStructure

            ' ***********************************************
            ' Define the sharepointdatavector
            ' ***********************************************
            ReDim sharePointDataVector(_dbSystem.SharePointTabelleDettaglio.Table.Rows.Count - 1)

            ' ***********************************************
            ' fill the vector with the table data 
            ' ***********************************************
            ReDim Preserve FillData(_dbSystem.SharePointTabelleDettaglio.Table.Rows.Count - 1)
            ' After the ReDim Preserve above, FillData has one entry per definition row: shorter
            ' input is padded with Nothing and longer input is cut.
            If Not FillData Is Nothing Then
                ReDim Preserve FillData(_dbSystem.SharePointTabelleDettaglio.Table.Rows.Count - 1)
            End If

            For index = 0 To _dbSystem.SharePointTabelleDettaglio.Table.Rows.Count - 1
                ' MoveAt repositions the shared Row before SetFieldProperties reads it, and index
                ' is passed so the standard-name checks know the position.
                _dbSystem.SharePointTabelleDettaglio.MoveAt(index)

                sharePointDataVector(index) = SetFieldProperties(index)

                If Not FillData Is Nothing Then sharePointDataVector(index).Data = FillData(index)
            Next

            Return sharePointDataVector
        Else
            Return Nothing
        End If
    End Function
    ' *******************************************************************************
    ' Define the funciton that is needed to read the spool record of the document
    ' that has to be sent to the Sharepoint server
    '
    ' Parameter:
    '   -ambienteDiEsecuzione: the enterprise where the application is working
    '   -tabella: the Sharepoint table
    '   -cartella: the Sharepoint folder
    '
    ' Return value:
    '   the spool sharepoint row, Nothing if it does not exist
    ' *******************************************************************************
    Public Shared Function ReadSpoolSharepointData(ByVal ambienteDiEsecuzione As String, _
                                                   ByVal tabella As String, _
                                                   ByVal cartella As String) As DB.FdDataset.SpoolSharePointRow

        ' Returns the matched spool row, or Nothing when the three keys find no record. _dbSystem
        ' must already be initialized.
        If _dbSystem.SpoolSharePoint.Read(ambienteDiEsecuzione, tabella, cartella) Then
            Return _dbSystem.SpoolSharePoint.Row
        Else
            Return Nothing
        End If

    End Function


    ''' <summary>
    ''' Drops the first backslash-separated segment, the library name. "Docs\Fax\In" gives "Fax\In"
    ''' and "Docs" gives "". Only backslashes split, so "Docs/Fax" counts as a single segment and
    ''' also gives "".
    ''' </summary>
    Public Shared Function ExtractFolderPath(ByVal listAndFolderPath As String) As String
        Dim array() As String = listAndFolderPath.Split("\"c)

        Dim newPath As String = ""
        If array.Length = 1 Then
            newPath = ""
        Else
            For index As Integer = 1 To array.Length - 1
                newPath += array(index) & "\"
            Next
            newPath = newPath.TrimEnd("\"c)
        End If

        Return newPath
    End Function

    ''' <summary>
    ''' Opens an existing file through FdShellOpen. silentMode, True by default, hides only the
    ''' file-not-found message; a failure to open the file is always shown.
    ''' </summary>
    Public Shared Function OpenDocument(ByVal pathDocument As String, _
                                         Optional ByVal silentMode As Boolean = True) As Boolean
        Dim message As String

        If Not File.Exists(pathDocument) Then
            If Not silentMode Then
                message = "Il file" & CrLf() & _
                                    TraApici(pathDocument, "'", "'") & CrLf() & _
                                    "non esiste."
                MsgBox.Error(Nothing, message)
            End If

            Return False
        Else
            Try
                Vellelio.UI.Common.Base.FdShellOpen(pathDocument)
                Return True
            Catch ex As Exception
                message = "Impossibile aprire il documento" & CrLf() & TraApici(pathDocument, "'", "'") & CrLfDoppio()
                message &= ex.Message
                MsgBox.Error(Nothing, message)
                Return False
            End Try
        End If

    End Function

    ''' <summary>
    ''' The three keys of a SpoolSharePoint record: execution environment, table and folder.
    ''' </summary>
    Public Structure SpoolSharepointKeysStructure
        Public AmbienteDiEsecuzione As String
        Public Tabella As String
        Public Cartella As String

        ''' <summary>
        ''' Each empty key shows its own stop message, checked in field order.
        ''' </summary>
        Public Sub AllKeysExistControl()

            If AmbienteDiEsecuzione = String.Empty Then MsgBox.Stop(Nothing, "Errore nell'accesso alla tabella 'SpoolSharepoint':" + CrLf() + _
                                          "non è stato indicato il campo 'Ambiente di esecuzione' ", True)
            If Tabella = String.Empty Then MsgBox.Stop(Nothing, "Errore nell'accesso alla tabella 'SpoolSharepoint':" + CrLf() + _
                                          "non è stato indicato il campo 'Tabella' ", True)
            If Cartella = String.Empty Then MsgBox.Stop(Nothing, "Errore nell'accesso alla tabella 'SpoolSharepoint':" + CrLf() + _
                                          "non è stato indicato il campo 'Cartella' ", True)

        End Sub
        ''' <summary>
        ''' Accepts either all three keys empty or all three set. Any mix, such as only Tabella
        ''' filled, shows a stop message.
        ''' </summary>
        Public Sub KeysCoerenceControl()
            If (AmbienteDiEsecuzione = String.Empty And _
                Cartella = String.Empty And _
                Tabella = String.Empty) Or _
                (AmbienteDiEsecuzione <> String.Empty And _
                Cartella <> String.Empty And _
                Tabella <> String.Empty) Then Exit Sub

            MsgBox.Stop(Nothing, "Non sono stati indicati tutti i campi chiave ('Ambiente di esecuzione', 'Tabella', 'Cartella') della tabella 'SpoolSharepoint'.", True)
        End Sub
    End Structure

    ''' <summary>
    ''' One comparison for SQLFilterToCAMLQuery: Operand1 is the field name and Operand2 the value
    ''' text.
    ''' </summary>
    Public Structure CAMLFilterStructure
        Public Operand1 As String
        Public [Operator] As CAMLOperatorsEnum
        Public Operand2 As String
        ''' <summary>
        ''' Operand2 is not checked, so an empty value is allowed. Operator None, which is what an
        ''' unset structure holds, is rejected.
        ''' </summary>
        Public Sub CheckField()
            If Operand1 = String.Empty Then MsgBox.Stop(Nothing, "Non è stato indicato il primo operando", True)
            If [Operator] = CAMLOperatorsEnum.None Then MsgBox.Stop(Nothing, "Non è stato indicato l'operatore", True)
        End Sub
    End Structure

    ''' <summary>
    ''' The enum names are written verbatim as CAML element names through ToString. The brackets
    ''' only let AND and OR be used as identifiers; ToString still gives "AND" and "OR".
    ''' </summary>
    Public Enum CAMLOperatorsEnum
        None
        [AND]
        [OR]
        Eq
        Leq
        Geq
        Lt
        Gt
        Neq
    End Enum

#End Region

#Region " Costanti "

    ' **********************************************
    ' Enumerated Field Type
    ' **********************************************
    Public Enum FieldTypeEnum
        ''' <summary>
        ''' Tipo values are compared with these names through ToString, so the stored text must be
        ''' exactly "Text", "Number", "Boolean" or "DateTime".
        ''' </summary>
        Text
        Number
        [Boolean]
        DateTime
    End Enum

    ' **********************************************
    ' Enumerated Form State
    ' **********************************************
    Public Enum StateEnum
        ''' <summary>
        ''' Values for the forms' State property; ShowAddDocumentForm sets Create.
        ''' </summary>
        Modify
        Create
        CreateFather
        CreateChild
    End Enum

    ''' <summary>
    ''' One field of a document: its name, value text and type name, plus the definition's required
    ''' flag, default value and type-specific limits, which SetFieldProperties copies from the
    ''' definition row.
    ''' </summary>
    Public Structure SharePointDataStructure
        Public FieldName As String
        Public Data As String
        Public FieldType As String
        Public Required As Boolean
        Public DefaultValue As String
        Public DateTimeSoloData As Boolean
        Public NumberDecimalNumber As Integer
        Public NumberMinValue As Decimal
        Public NumberMaxValue As Decimal
        Public TextMaxLength As Integer
    End Structure


#End Region

End Class
