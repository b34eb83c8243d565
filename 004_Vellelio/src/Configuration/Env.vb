Imports System.Reflection
Imports System.IO
Imports System.Windows.Forms
Imports SelveLia
Imports System.Security.Cryptography
Imports SelveLia.DB
Imports System.Management


Namespace Configuration


    ''' <summary>
    ''' Holds the process-wide configuration state as shared members. The private Initialize
    ''' resolves the user, execution environment, configuration database and application database,
    ''' then checks licence, permission, dataset version and package version. The rest of the
    ''' program reads the results through the shared properties. Process counting and
    ''' single-instance helpers query WMI, and a DES routine decrypts the licence file.
    ''' </summary>
    Public Class Env

        ' Booleano utilizzato per sapere se e' gia' stata chiamata il metodo Initialize() 
        Friend Shared _isInitialized As Boolean = False

        ''' <summary>
        ''' Full path of the encrypted SQL password file under the roaming ApplicationData folder,
        ''' built once at type load from the same folder and file names that
        ''' PasswordCriptataSottocartella and PasswordCriptataNomeFile hold separately.
        ''' </summary>
        Public Shared PasswordCriptataPathEFile As String = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\Vellelio\Cookies\UserPasswordSQL_Criptata.txt"

        ''' <summary>
        ''' Relative fragment written with a Windows backslash. Initialize matches it against the
        ''' executable path to tell whether the program runs from the package cache, and only in
        ''' that case runs the package version check.
        ''' </summary>
        Public Const DirectoryPackageCache As String = "Vellelio\PackageCache"

        Public Const FileVellelioPackageXML As String = "VellelioPackage.xml"

        ''' <summary>
        ''' Unlike the other folder constants, this one carries a leading and a trailing backslash,
        ''' so it is meant to be concatenated between two path pieces rather than passed to
        ''' Path.Combine.
        ''' </summary>
        Public Const DirectoryInstallationFiles As String = "\Vellelio\Installazione\"

        Public Const DirectoryVellelioProgramFiles As String = "Vellelio"

        ''' <summary>
        ''' Marker string kept for menu entries.
        ''' </summary>
        Public Const PrefixMenuUI As String = "$#$"

        ''' <summary>
        ''' Value of the DettaglioTipoRecord column that Initialize filters on to find the user
        ''' whose search configuration is copied; the match is on this exact text.
        ''' </summary>
        Public Const DettaglioTipoRecordUtenteDaCuiCopiarePerSearchConfiguration As String = "Utente default search XML"

        ''' <summary>
        ''' Record type name that Initialize ensures exists in UtentiDettaglioTipoRecord before
        ''' reading the per-user flag stored under it.
        ''' </summary>
        Public Const DettaglioTipoRecordMessaggioCompletamentoAutomaticoDataVisualizzato As String = "Messaggio data visualizzato"

        ''' <summary>
        ''' Base name of the settings XML file. Initialize also lists every file in the settings
        ''' folder whose name starts with it, including the "#suffix" variants.
        ''' </summary>
        Public Const FileVellelio310SystemXmlBase As String = "Vellelio310System.xml"

        Public Const PasswordCriptataNomeFile As String = "UserPasswordSQL_Criptata.txt"

        Public Const PasswordCriptataSottocartella As String = "Cookies"

        ''' <summary>
        ''' Only the build runtime decides the member: a v1.1 build gives VS2003, and any other
        ''' build gives VS2015.
        ''' </summary>
        Public Enum ProductReleaseEnum
            VS2003 = 310
            VS2015 = 15
        End Enum

        ''' <summary>
        ''' The numeric values only order the members; both runtime properties compare them by exact
        ''' version string, never by number.
        ''' </summary>
        Public Enum NETRuntimeVersionEnum
            Runtime1_1_4322 = 0
            Runtime2_0_50727 = 1
            Runtime4_0_30319 = 2
        End Enum

        ''' <summary>
        ''' Two-state value named for the automatic completion date message. The per-user Boolean
        ''' that Initialize reads into the user object is tracked separately from it.
        ''' </summary>
        Public Enum MessageAutomaticCompletionDataStatusEnum
            Showed = 0
            NeverShowed = 1
        End Enum

        ''' <summary>
        ''' Filled near the end of Initialize from the entry assembly name plus ".exe", or set to a
        ''' placeholder text if reflection fails. The package check searches the package tables by
        ''' this name.
        ''' </summary>
        Public Shared ApplicazioneNome As String

        ''' <summary>
        ''' Full path of the entry assembly. The package cache check and ReadVellelioPackagexml both
        ''' depend on it, so it must be set before the package block runs.
        ''' </summary>
        Public Shared ApplicazionePathENome As String

        ''' <summary>
        ''' Build time read from the PE header by GetCurrentProgramCompilationDatetime. If reading
        ''' fails it gets a fixed fallback date.
        ''' </summary>
        Public Shared ApplicazioneDataCompilazione As Date

        ''' <summary>
        ''' Set by Initialize(CmdArgs) from a trailing "##suffix##" argument. When it is not empty,
        ''' the default settings path gets "#" plus this suffix, which selects a variant
        ''' configuration file.
        ''' </summary>
        Public Shared suffissoSelveLiaXMLDaUtilizzare As String = ""

        ''' <summary>
        ''' When True, every Initialize call shows the splash screen first, even a call that returns
        ''' at once because initialization is already done.
        ''' </summary>
        Public Shared SplashScreenVisualizzaAllAvvioDiOgniProgramma As Boolean = False

        ''' <summary>
        ''' When not empty, Initialize requires a licence file of this name, looked up in the
        ''' current directory first and then under LicenzaObbligatoriaPathBinApplications.
        ''' </summary>
        Public Shared LicenzaObbligatoriaNomeFile As String = ""

        ''' <summary>
        ''' Fallback folder for the licence file. It is consulted only when the current directory
        ''' ends in "\BIN" and the file is missing there.
        ''' </summary>
        Public Shared LicenzaObbligatoriaPathBinApplications As String = ""

        ''' <summary>
        ''' Becomes True the first time the environment selection form is shown and is never reset.
        ''' Later, a refused alias login loops back to the form instead of ending the process.
        ''' </summary>
        Private Shared visualizzataVideataDiSceltaAmbiente As Boolean = False

        ''' <summary>
        ''' Set when the user switches identity in the selection form: the DeployMnemonicoDatabase
        ''' column of the chosen row, or "SelveLia" when that column is null.
        ''' </summary>
        Private Shared _deployMnemonicoDatabase As String = ""

        ''' <summary>
        ''' Used as the DES key when Initialize decrypts the licence file. Decrypt uses only its
        ''' first eight characters.
        ''' </summary>
        Public Shared VersioneFramework As String = ""

        ''' <summary>
        ''' Cache backing NETRuntimeVersionBuild. It keeps the last recognised value when the entry
        ''' assembly reports a runtime string that matches none of the three known versions.
        ''' </summary>
        Public Shared _NETRuntimeVersionBuild As NETRuntimeVersionEnum = NETRuntimeVersionEnum.Runtime1_1_4322

        ''' <summary>
        ''' Cache backing NETRuntimeVersionCurrent, with the same rule: an unknown runtime string
        ''' leaves the previous value in place.
        ''' </summary>
        Public Shared _NETRuntimeVersionCurrent As NETRuntimeVersionEnum = NETRuntimeVersionEnum.Runtime1_1_4322

        ''' <summary>
        ''' Set only by the Initialize(Boolean, Boolean) overload. Together with
        ''' _chiediAmbienteDiEsecuzione it decides whether a single active environment still brings
        ''' up the selection form.
        ''' </summary>
        Private Shared _arrivoDaMenuVellelio As Boolean = False

        ''' <summary>
        ''' Defaults to True. The environment is asked for only when this and _arrivoDaMenuVellelio
        ''' are both True; when _arrivoDaMenuVellelio is True and this is False, the environment
        ''' already in use is taken without asking.
        ''' </summary>
        Private Shared _chiediAmbienteDiEsecuzione As Boolean = True

        Public Shared _nomeModulo As String = "Provvisorio"

        ''' <summary>
        ''' Name that overrides the settings user at the start of each Initialize pass. A trailing
        ''' "&amp;" means "this prefix followed by the current user name". After one pass the
        ''' resolved value is stored back here.
        ''' </summary>
        Friend Shared _utenteForzatoAProgramma As String = ""

        ''' <summary>
        ''' Empty until a caller sets SettingsPath or Initialize builds the default. The special
        ''' value "NO" (any case) stops the folder scan for alternative configuration files.
        ''' </summary>
        Private Shared _settingsPath As String = ""

        Public Shared XML_Senza_ServerName As String

        Public Shared XML_Senza_ConfigurationDatabaseName As String

        Public Shared XML_Senza_AliasUser As String

        Public Shared XML_Senza_AuthenticationType As Enums.AuthenticationTypeEnum = Enums.AuthenticationTypeEnum.WindowsAuthentication

        Public Shared XML_Senza_SQLUser As String = ""

        Public Shared XML_Senza_SQLPassword As String = ""

        Public Shared InvioMailAllegatoUtilizzaOutlookInterop As Boolean = False

        Public Shared InvioMailAllegatoUtilizzaOutlookNomeFirma As String = ""

        ''' <summary>
        ''' Process id of the current process as a string, saved by every ContaProcessi call.
        ''' TutteLeProprietaDiUnProcesso uses it to mark the current process's entries with a
        ''' negative id.
        ''' </summary>
        Private Shared _mioProcesso As String

        ''' <summary>
        ''' Session id of the current process, saved by ContaProcessi. It is empty if WMI did not
        ''' report the current process.
        ''' </summary>
        Private Shared _miaSessione As String

        ''' <summary>
        ''' MOF text of each process matching the name, filled by ContaProcessi only when its
        ''' proprieta flag is True, then cleaned in place by TutteLeProprietaDiUnProcesso.
        ''' </summary>
        Private Shared _tutteLeProprieta As String()

        ''' <summary>
        ''' Parameter strings of the other processes with the same name: each command line with the
        ''' executable path and a following "" pair plus space removed. It is rebuilt on every
        ''' ContaProcessi call and compared by the IstanzaSingola methods.
        ''' </summary>
        Private Shared _parametri As String()

        Private Shared _enterpriseName As String = String.Empty

        ''' <summary>
        ''' Working date. It is meaningful only while _workdateManual is True; otherwise the
        ''' Workdate getter replaces it with today's date on every read.
        ''' </summary>
        Private Shared _workdate As Date

        ''' <summary>
        ''' True when the working date was chosen by hand. It is loaded from the database row in
        ''' Initialize and changed by WorkdateChange, which stores the negation of its automatic
        ''' argument.
        ''' </summary>
        Private Shared _workdateManual As Boolean

        Private Shared _workdateShow As Boolean = True

        Private Shared _workdateAllowChange As Boolean = True

        Private Shared _configurationEnvironmentShowInTaskBar As Boolean = False

        Private Shared _configurationEnvironmentShowInTaskBarLength As Integer = 3

        Private Shared _statusBarVisible As Boolean = True

        Private Shared _executionEnvironmentShow As Boolean

        Private Shared _owner As String = String.Empty

        Private Shared _serverUnit As String = String.Empty

        Private Shared _operatingSystemUnit As String = String.Empty

        Private Shared _applicationDatabaseUse As String = String.Empty

        Private Shared _checkApplicationDatasetVersion As Boolean = True

        Private Shared _applicationDatasetVersion As String

        Private Shared _languageUsed As String = "IT"

        Private Shared _languageShow As Boolean = True

        Private Shared _languageAllowChange As Boolean = True

        ''' <summary>
        ''' Format string used by all SQL date helpers. Initialize replaces the default with the
        ''' user format of the database row, falling back to the database format; if both are null
        ''' or empty the previous value is kept.
        ''' </summary>
        Private Shared _SQLDateFormat As String = "dd/MM/yyyy"

        Private Shared _nascondiPulsanteEsporta As Boolean = False

        Private Shared _nascondiPulsanteConfigura As Boolean = False

        ''' <summary>
        ''' Cache of the last administrator role check. isRunAsAdministrator recomputes it on every
        ''' read.
        ''' </summary>
        Friend Shared _isElevated As Boolean = False

        ''' <summary>
        ''' Connection to the configuration database, created lazily by ConfigurationDatabase. It is
        ''' cleared by Reset and by an identity switch, so the next access rebuilds it from the
        ''' current user's settings.
        ''' </summary>
        Private Shared _ConfigurationDatabase As Vellelio.Data.FdDatabase

        ''' <summary>
        ''' Typed dataset shared by every table helper Initialize creates on the configuration
        ''' database. It is created once and never cleared by Reset.
        ''' </summary>
        Private Shared _ConfigurationDataset As SelveLia.DB.FdDataset

        ''' <summary>
        ''' Lazily created user object. Reset and an identity switch set it to Nothing, and the next
        ''' User access builds a fresh UserClass, which drops any state the old one held.
        ''' </summary>
        Private Shared _user As UserClass

        Private Shared _machine As MachineClass

        Private Shared _database As DatabaseClass

        ''' <summary>
        ''' Raised by WorkdateChange after the new date is stored and, when possible, written to the
        ''' database. The event arguments are always Nothing.
        ''' </summary>
        Public Shared Event WorkdateChanged(sender As Object, e As EventArgs)

        ''' <summary>
        ''' Recomputed on every read: the runtime string written into the entry assembly's image is
        ''' compared with three exact literals. For example, an assembly built against "v4.0.30319"
        ''' gives Runtime4_0_30319. Any other string keeps the cached value, which starts as
        ''' Runtime1_1_4322.
        ''' </summary>
        Public Shared ReadOnly Property NETRuntimeVersionBuild() As NETRuntimeVersionEnum
            Get

                Dim runtimeVersion As String = System.Reflection.Assembly.GetEntryAssembly.ImageRuntimeVersion


                If runtimeVersion = "v1.1.4322" Then
                    _NETRuntimeVersionBuild = NETRuntimeVersionEnum.Runtime1_1_4322
                ElseIf runtimeVersion = "v2.0.50727" Then
                    _NETRuntimeVersionBuild = NETRuntimeVersionEnum.Runtime2_0_50727
                ElseIf runtimeVersion = "v4.0.30319" Then
                    _NETRuntimeVersionBuild = NETRuntimeVersionEnum.Runtime4_0_30319
                End If

                Return _NETRuntimeVersionBuild

            End Get
        End Property

        ''' <summary>
        ''' Builds "vMajor.Minor.Build" from Environment.Version and ignores the revision, so a
        ''' runtime reporting 4.0.30319 with any revision becomes "v4.0.30319" and maps to
        ''' Runtime4_0_30319. Versions not listed keep the cached value.
        ''' </summary>
        Public Shared ReadOnly Property NETRuntimeVersionCurrent() As NETRuntimeVersionEnum
            Get

                Dim runtimeVersion As String = "v" & System.Environment.Version.Major.ToString & "." & System.Environment.Version.Minor.ToString & "." & System.Environment.Version.Build.ToString


                If runtimeVersion = "v1.1.4322" Then
                    _NETRuntimeVersionCurrent = NETRuntimeVersionEnum.Runtime1_1_4322
                ElseIf runtimeVersion = "v2.0.50727" Then
                    _NETRuntimeVersionCurrent = NETRuntimeVersionEnum.Runtime2_0_50727
                ElseIf runtimeVersion = "v4.0.30319" Then
                    _NETRuntimeVersionCurrent = NETRuntimeVersionEnum.Runtime4_0_30319
                End If

                Return _NETRuntimeVersionCurrent

            End Get
        End Property


        Public Shared WriteOnly Property NomeModulo() As String
            Set(ByVal value As String)
                _nomeModulo = value
            End Set
        End Property

        Public Shared Property UtenteForzatoAProgramma() As String
            Get
                Return _utenteForzatoAProgramma
            End Get

            Set(ByVal value As String)
                _utenteForzatoAProgramma = value
            End Set
        End Property

#Region " Object & Datasource "

        ''' <summary>
        ''' Read by Initialize only when it is not empty. Setting it before Initialize replaces the
        ''' default ApplicationData path entirely, including any "#suffix".
        ''' </summary>
        Public Shared Property SettingsPath() As String
            Get
                Return _settingsPath
            End Get
            Set(ByVal value As String)
                _settingsPath = value
            End Set
        End Property

        Public Shared ReadOnly Property IsInitialized() As Boolean
            Get
                Return _isInitialized
            End Get
        End Property

#End Region

#Region " Options "

        Public Shared ReadOnly Property EnterpriseName() As String
            Get
                Return _enterpriseName
            End Get
        End Property

        ''' <summary>
        ''' Without a manual date, every read compares the stored date with Today and replaces it. A
        ''' process left running past midnight therefore switches to the new day on its next read. A
        ''' manual date is returned unchanged.
        ''' </summary>
        Public Shared ReadOnly Property Workdate() As Date
            Get
                If Not _workdateManual AndAlso _workdate <> Today Then
                    _workdate = Today
                End If
                Return _workdate
            End Get
        End Property

        Public Shared ReadOnly Property WorkdateManual() As Boolean
            Get
                Return _workdateManual
            End Get
        End Property

        Public Shared Property WorkdateShow() As Boolean
            Get
                Return _workdateShow
            End Get
            Set(ByVal value As Boolean)
                _workdateShow = value
            End Set
        End Property

        Public Shared Property WorkdateAllowChange() As Boolean
            Get
                Return _workdateAllowChange
            End Get
            Set(ByVal value As Boolean)
                _workdateAllowChange = value
            End Set
        End Property

        Public Shared Property ConfigurationEnvironmentShowInTaskBar() As Boolean
            Get
                Return _configurationEnvironmentShowInTaskBar
            End Get
            Set(ByVal value As Boolean)
                _configurationEnvironmentShowInTaskBar = value
            End Set
        End Property

        Public Shared Property ConfigurationEnvironmentShowInTaskBarLength() As Integer
            Get
                Return _configurationEnvironmentShowInTaskBarLength
            End Get
            Set(ByVal value As Integer)
                _configurationEnvironmentShowInTaskBarLength = value
            End Set
        End Property

        Public Shared Property StatusBarVisible() As Boolean
            Get
                Return _statusBarVisible
            End Get
            Set(ByVal value As Boolean)
                _statusBarVisible = value
            End Set
        End Property

        Public Shared Property ExecutionEnvironmentShow() As Boolean
            Get
                Return _executionEnvironmentShow
            End Get
            Set(ByVal value As Boolean)
                _executionEnvironmentShow = value
            End Set
        End Property

#End Region

#Region " Application "

        Public Shared ReadOnly Property Owner() As String
            Get
                Return _owner
            End Get
        End Property

        Public Shared ReadOnly Property ServerUnit() As String
            Get
                Return _serverUnit
            End Get
        End Property

        Public Shared ReadOnly Property OperatingSystemUnit() As String
            Get
                Return _operatingSystemUnit
            End Get
        End Property

        Public Shared Property ApplicationDatabaseUse() As String
            Get
                Return _applicationDatabaseUse
            End Get
            Set(ByVal value As String)
                _applicationDatabaseUse = value
            End Set
        End Property

        Public Shared Property CheckApplicationDatasetVersion() As Boolean
            Get
                Return _checkApplicationDatasetVersion
            End Get
            Set(ByVal value As Boolean)
                _checkApplicationDatasetVersion = value
            End Set
        End Property

        Public Shared Property ApplicationDatasetVersion() As String
            Get
                Return _applicationDatasetVersion
            End Get
            Set(ByVal value As String)
                _applicationDatasetVersion = value
            End Set
        End Property

#End Region

#Region " Language "

        Public Shared Property LanguageUsed() As String
            Get
                Return _languageUsed
            End Get
            Set(ByVal value As String)
                _languageUsed = value
            End Set
        End Property

        Public Shared Property LanguageShow() As Boolean
            Get
                Return _languageShow
            End Get
            Set(ByVal value As Boolean)
                _languageShow = value
            End Set
        End Property

        Public Shared Property LanguageAllowChange() As Boolean
            Get
                Return _languageAllowChange
            End Get
            Set(ByVal value As Boolean)
                _languageAllowChange = value
            End Set
        End Property

        ''' <summary>
        ''' Reflects the format chosen from the database row during Initialize. Before Initialize it
        ''' is the default day/month/year pattern.
        ''' </summary>
        Public Shared ReadOnly Property SQLDateFormat() As String
            Get
                Return _SQLDateFormat
            End Get
        End Property

        ''' <summary>
        ''' Formats only the date part with the current format. The result is not quoted; use
        ''' SQLDateToStringTraApici when the text goes straight into a SQL literal.
        ''' </summary>
        Public Shared ReadOnly Property SQLDateToString(ByVal data As DateTime) As String
            Get
                Return data.ToString(_SQLDateFormat)
            End Get
        End Property

        ''' <summary>
        ''' Same as SQLDateToString but wrapped in single quotes, ready to be concatenated into a
        ''' SQL statement.
        ''' </summary>
        Public Shared ReadOnly Property SQLDateToStringTraApici(ByVal data As DateTime) As String
            Get
                Return "'" & data.ToString(_SQLDateFormat) & "'"
            End Get
        End Property

        ''' <summary>
        ''' Adds " HH:mm:ss" to the date format and then turns every "." into ":". In a culture
        ''' whose time separator is "." this yields colons, but dots used as date separators in the
        ''' format become colons too.
        ''' </summary>
        Public Shared ReadOnly Property SQLDateTimeToString(ByVal data As DateTime) As String
            Get
                Return data.ToString(_SQLDateFormat + " HH:mm:ss").Replace(".", ":")
            End Get
        End Property

        ''' <summary>
        ''' Quoted form of SQLDateTimeToString. Initialize uses it to write the creation timestamp
        ''' in the INSERT it builds.
        ''' </summary>
        Public Shared ReadOnly Property SQLDateTimeToStringTraApici(ByVal data As DateTime) As String
            Get
                Return "'" & data.ToString(_SQLDateFormat + " HH:mm:ss").Replace(".", ":") & "'"
            End Get
        End Property

#End Region

#Region " Programmazione "

        ''' <summary>
        ''' Built on first use from the user's settings: an OLE DB string with integrated security
        ''' and a SERVER_NAME placeholder. Under SQL Server authentication the integrated security
        ''' part is replaced by the password and user id, the user id being Settings.SQLUser or,
        ''' when that is empty, User.Name.
        ''' </summary>
        Public Shared ReadOnly Property ConfigurationDatabase() As Vellelio.Data.FdDatabase
            Get

                If _ConfigurationDatabase Is Nothing Then

                    Try
                        Dim configurationDB As String = "Provider=SQLOLEDB.1;Integrated Security=SSPI;Persist Security Info=False;Initial Catalog=" & User.Settings.ConfigurationDatabaseName & ";Data Source=SERVER_NAME"
                        If User.Settings.AuthenticationType = Enums.AuthenticationTypeEnum.SQLServerAuthentication Then
                            Dim SQLUtente As String = User.Name
                            If User.Settings.SQLUser <> "" Then
                                SQLUtente = User.Settings.SQLUser
                            End If
                            configurationDB = configurationDB.Replace("Integrated Security=SSPI;", "Password=" & User.Settings.SQLPassword & ";User ID=" & SQLUtente & ";")
                            configurationDB = configurationDB.Replace("Persist Security Info=False;", "Persist Security Info=True;")
                        End If
                        ' The server name is substituted last, after the authentication edits, so
                        ' the placeholder text is still present whichever branch ran.
                        configurationDB = configurationDB.Replace("SERVER_NAME", User.Settings.ServerName)
                        _ConfigurationDatabase = New Vellelio.Data.FdDatabase(configurationDB)
                    Catch ex As Exception
                        ' Any failure while building the string or opening the FdDatabase leaves
                        ' the cache at Nothing. The next access tries again, and Initialize ends
                        ' the process with code -2 when it sees Nothing.
                        _ConfigurationDatabase = Nothing
                    End Try

                End If

                Return _ConfigurationDatabase

            End Get
        End Property

        ''' <summary>
        ''' Created once and reused for every typed table. Unlike the connection, Reset does not
        ''' clear it.
        ''' </summary>
        Public Shared ReadOnly Property ConfigurationDataset() As SelveLia.DB.FdDataset
            Get
                If _ConfigurationDataset Is Nothing Then
                    _ConfigurationDataset = New SelveLia.DB.FdDataset()
                End If
                Return _ConfigurationDataset
            End Get
        End Property

        ''' <summary>
        ''' Lazy accessor. Because Reset and an identity switch clear _user, code must read User
        ''' again after those calls rather than keep an old reference.
        ''' </summary>
        Public Shared ReadOnly Property User() As UserClass
            Get
                If _user Is Nothing Then
                    _user = New UserClass
                End If
                Return _user
            End Get
        End Property

        Public Shared ReadOnly Property Machine() As MachineClass
            Get
                If _machine Is Nothing Then
                    _machine = New MachineClass
                End If
                Return _machine
            End Get
        End Property

        Public Shared ReadOnly Property Database() As DatabaseClass
            Get
                If _database Is Nothing Then
                    _database = New DatabaseClass
                End If
                Return _database
            End Get
        End Property

        ''' <summary>
        ''' Depends only on the build runtime: a v1.1 build gives VS2003, and every other value,
        ''' including the initial cached one once a newer runtime has been recognised, gives VS2015.
        ''' </summary>
        Public Shared ReadOnly Property ProductRelease() As ProductReleaseEnum
            Get
                If NETRuntimeVersionBuild = NETRuntimeVersionEnum.Runtime1_1_4322 Then
                    Return ProductReleaseEnum.VS2003
                Else
                    Return ProductReleaseEnum.VS2015
                End If
            End Get
        End Property

        Public Shared Property NascondiPulsanteEsporta() As Boolean
            Get
                Return _nascondiPulsanteEsporta
            End Get
            Set(ByVal value As Boolean)
                _nascondiPulsanteEsporta = value
            End Set
        End Property

        Public Shared Property NascondiPulsanteConfigura() As Boolean
            Get
                Return _nascondiPulsanteConfigura
            End Get
            Set(ByVal value As Boolean)
                _nascondiPulsanteConfigura = value
            End Set
        End Property

        ''' <summary>
        ''' Checks the current Windows identity against the built-in Administrators role each time
        ''' it is read and stores the answer in _isElevated.
        ''' </summary>
        Public Shared ReadOnly Property isRunAsAdministrator() As Boolean
            Get
                Dim identita As System.Security.Principal.WindowsIdentity = System.Security.Principal.WindowsIdentity.GetCurrent()
                Dim principal As New System.Security.Principal.WindowsPrincipal(identita)
                _isElevated = principal.IsInRole(System.Security.Principal.WindowsBuiltInRole.Administrator)
                Return _isElevated
            End Get
        End Property

        Public Sub New()

        End Sub

#End Region

#Region " InitializeApplication "

        ''' <summary>
        ''' Entry point with no command line. It forwards an empty argument array, so the returned
        ''' array is empty unless a later stage returns something else.
        ''' </summary>
        Public Shared Function Initialize(Optional ByVal ForceExecutionEnvironment As String = "", Optional ByVal exitOnNoActiveExecutionEnvironments As Boolean = False) As String()

            ' Imposto il booleano a uso interno a FALSE in modo che se passo da queste linee più di una volta
            ' trovo acora settato il metodo Initialize() dicendo che okkio che c'è un problema
            _isInitialized = False

            ' A zero-length array, declared with upper bound -1. The private overload returns this
            ' same array.
            Dim CmdArgs(-1) As String

            Return Initialize(ForceExecutionEnvironment, exitOnNoActiveExecutionEnvironments, CmdArgs)

        End Function

        ''' <summary>
        ''' Parses up to two trailing markers, the configuration suffix first and then the forced
        ''' environment, so the accepted shape is "... #env# ##suffix##". Each recognised marker is
        ''' removed, and the arguments that remain are returned to the caller.
        ''' </summary>
        Public Shared Function Initialize(ByVal CmdArgs As String()) As String()

            ' Imposto il booleano a uso interno a FALSE in modo che se passo da queste linee più di una volta
            ' trovo acora settato il metodo Initialize() dicendo che okkio che c'è un problema
            _isInitialized = False

            ' Nuova gestione di Vellelio: in CmdArgs arrivano eventuali parametri di forzatura

            Dim ForceExecutionEnvironment As String = ""

            ' Vedo se l'ultimo parametro (ha piu' senso utilizzare un parametro posizionale come ultimo e non il primo. Infatti i parametri NON posizionali vengono messi per primi
            'in modo che i parametri posizionali rimangano posizionali) è il suffisso del file di configurazione
            If Not (CmdArgs.Length = 0) Then

                ' Index of the last argument. The suffix marker must be last, because only that
                ' position is examined.
                Dim index As Integer = CmdArgs.Length - 1

                If CmdArgs(index) = Nothing OrElse CmdArgs(index) = "" Then
                    MsgBox_Fatto.Stop(Nothing, TraApici("SelveLia.Initialize", "'", "'", True) & CrLf() & Traduci("L'ultimo parametro della chiamata non è attualizzato"), True)
                End If
                ' "##name##" sets the settings file suffix. For "##test##" (length 8),
                ' Substring(2, 4) gives "test". ReDim Preserve to index-1 then drops that
                ' argument; with a single argument the bound becomes -1 and the array ends up
                ' empty.
                If CmdArgs(index).StartsWith("##") And CmdArgs(index).EndsWith("##") Then
                    suffissoSelveLiaXMLDaUtilizzare = CmdArgs(index).Substring(2, CmdArgs(index).Length - 4)
                    ReDim Preserve CmdArgs(index - 1)
                End If
            End If

            ' Runs after the suffix marker has been removed, so the forced environment marker is
            ' examined in what is now the last position. A "##x##" argument would also match
            ' "#...#", which is why the suffix check has to come first.
            If Not (CmdArgs.Length = 0) Then

                Dim index As Integer = CmdArgs.Length - 1

                If CmdArgs(index) = Nothing OrElse CmdArgs(index) = "" Then
                    MsgBox_Fatto.Stop(Nothing, TraApici("SelveLia.Initialize", "'", "'", True) & CrLf() & Traduci("L'ultimo parametro della chiamata non è attualizzato"), True)
                End If
                ' "#name#" forces the execution environment. For "#PROD#", Substring(1, length-2)
                ' gives "PROD", and the argument is removed from the array that is returned.
                If CmdArgs(index).StartsWith("#") And CmdArgs(index).EndsWith("#") Then
                    ForceExecutionEnvironment = CmdArgs(index).Substring(1, CmdArgs(index).Length - 2)
                    ReDim Preserve CmdArgs(index - 1)
                End If
            End If

            Return Initialize(ForceExecutionEnvironment, False, CmdArgs)

        End Function

        ''' <summary>
        ''' Records where the call comes from and whether the environment must be asked for, in
        ''' shared fields that keep their values for later calls. It then runs the parameterless
        ''' overload, which passes no command line arguments.
        ''' </summary>
        Public Shared Function Initialize(ByVal arrivoDaMenuVellelio As Boolean, ByVal chiediAmbienteDiEsecuzione As Boolean) As String()

            _arrivoDaMenuVellelio = arrivoDaMenuVellelio

            _chiediAmbienteDiEsecuzione = chiediAmbienteDiEsecuzione

            ' Imposto il booleano a uso interno a FALSE in modo che se passo da queste linee più di una volta
            ' trovo acora settato il metodo Initialize() dicendo che okkio che c'è un problema
            _isInitialized = False

            Return Initialize()

        End Function

        ''' <summary>
        ''' Runs the whole start-up sequence and returns CmdArgs unchanged on success. Each fatal
        ''' configuration problem ends the process through Environment.Exit with its own code.
        ''' _isInitialized is set only at the very end, so an early return leaves the process
        ''' uninitialized.
        ''' </summary>
        Private Shared Function Initialize(ByVal ForceExecutionEnvironment As String, ByVal exitOnNoActiveExecutionEnvironments As Boolean, ByVal CmdArgs As String()) As String()

            If SplashScreenVisualizzaAllAvvioDiOgniProgramma Then
                Vellelio.UI.FdSplashScreen.Show()
            End If

            ' A second call after a successful initialization returns at once. The public
            ' overloads clear the flag before calling, so this shortcut applies only when the flag
            ' was set by an earlier complete run.
            If _isInitialized Then
                Return CmdArgs
            End If


            ' Under the current user's MUICache key, the value named after this executable's full
            ' path is deleted when it differs from the assembly title. Any failure is ignored,
            ' including a registry error or an assembly without a title attribute.
            Try

                Dim subKeyREAD As String = "Software\Microsoft\Windows\ShellNoRoam\MUICache"
                Dim mod_RV As String = System.Diagnostics.Process.GetCurrentProcess.MainModule.FileName
                Dim reg As New RegistroDiSistema
                Dim debugNameAttuale As Object = Nothing
                reg.ReadValue(reg.HKeyCurrentUser, subKeyREAD, mod_RV, debugNameAttuale)
                Dim EsecutoreDiCodice As System.Reflection.Assembly = System.Reflection.Assembly.GetEntryAssembly()
                Dim at As AssemblyTitleAttribute = CType(EsecutoreDiCodice.GetCustomAttributes(GetType(AssemblyTitleAttribute), False)(0), AssemblyTitleAttribute)

                If debugNameAttuale IsNot Nothing AndAlso debugNameAttuale.ToString <> at.Title Then
                    reg.DeleteValue(reg.HKeyCurrentUser, subKeyREAD, mod_RV, "")
                End If


            Catch ex As Exception

            End Try

            ' Default settings file: ApplicationData\Vellelio\Vellelio310System.xml, with
            ' "#suffix" appended when a suffix was given on the command line. For example, suffix
            ' "test" gives "...\Vellelio310System.xml#test".
            If _settingsPath = String.Empty Then

                _settingsPath = Path.Combine(System.Environment.GetFolderPath(System.Environment.SpecialFolder.ApplicationData), Env.DirectoryVellelioProgramFiles)
                _settingsPath = Path.Combine(_settingsPath, Env.FileVellelio310SystemXmlBase)
                If Not (suffissoSelveLiaXMLDaUtilizzare = "") Then
                    _settingsPath = _settingsPath & "#" & suffissoSelveLiaXMLDaUtilizzare
                End If

            End If

            ' Each pass reloads the settings and resolves user and environment again. Continue Do
            ' restarts the pass after the configuration file, the settings or the identity change.
            ' Exit Do is reached only once an environment is set and the alias check passes.
            Do

                '
                ' UserClass.vb .... 
                '
                User.LoadUserSettings(_settingsPath)

                ' The settings are loaded just before this check, so a missing or unreadable
                ' settings file ends the process with exit code -1.
                If User.Settings Is Nothing Then
                    MessageBox.Show("Ci sono stati dei problemi durante il reperimento delle informazioni dal file di impostazioni '" & User.SettingsFileName & "'.", "Errore ( VellelioConfiguration - Initialize )", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Environment.Exit(-1)
                End If

                ' Example of the "&" form: with a forced value of "pre&" and a current name of
                ' "u1" (the alias replaces it when one is set), the forced value becomes "preu1".
                ' That value is stored back, so later passes use it as a plain name.
                If _utenteForzatoAProgramma <> "" Then
                    If _utenteForzatoAProgramma.EndsWith("&") Then
                        If User.Settings.AliasUser <> "" Then
                            User.Name = User.Settings.AliasUser
                        End If
                        _utenteForzatoAProgramma = _utenteForzatoAProgramma.Substring(0, _utenteForzatoAProgramma.Length - 1) & User.Name
                    End If
                    User.Name = _utenteForzatoAProgramma
                Else
                    ' Gestione classica che ho usato per molto tempo  + 29.12.2014
                    If (User.Settings.AliasUser <> "") Then
                        User.Name = User.Settings.AliasUser
                    End If
                End If

                ' This branch has an empty body, so the XP video style setting changes nothing
                ' here.
                If User.Settings.VideoFormsStyle = Enums.VideoFormsStyleEnum.XP Then

                End If
                ' Cleared on every pass before the login decision.
                User.RichiestiUserPasswordSQLManualmente = False
                ' The login form appears only under SQL Server authentication with an empty stored
                ' password; whatever is typed there replaces the SQL user and password in the
                ' settings. A stored password of "-1" is not empty, so it skips the form.
                If User.Settings.AuthenticationType = Enums.AuthenticationTypeEnum.SQLServerAuthentication AndAlso
                    User.Settings.SQLPassword = String.Empty AndAlso User.Settings.SQLPassword <> "-1" Then
                    Dim loginForm As New SQLLoginForm
                    loginForm.txtUtente.Text = User.Settings.SQLUser
                    loginForm.ShowDialog()
                    User.Settings.SQLUser = loginForm.txtUtente.Text
                    User.Settings.SQLPassword = loginForm.txtPassword.Text ' Fare attenzione nei parent-child perchè questo txtPassword lo sto chiudendo
                    loginForm.Dispose()
                    loginForm = Nothing
                End If
                ' After the prompt check, "-1" is turned into an empty password, so the connection
                ' is built without one rather than with the literal "-1".
                If User.Settings.SQLPassword = "-1" Then

                    User.Settings.SQLPassword = ""

                End If

                ' A configuration database name containing "." ends the process with exit code 0
                ' after the message.
                If User.Settings.ConfigurationDatabaseName.IndexOf(".") <> -1 Then
                    FdMsgBox.Exclamation("Il nome del database di configurazione" & TraApici(User.Settings.ConfigurationDatabaseName, "'", "'", True) & "non è valido." & CrLfDoppio() & "Per essere utilizzato dai sistemi 'Vellelio' il nome database non deve contenere il carattere '.' ")
                    Environment.Exit(0)

                End If

                ' Ho valorizzato solo l'IP del server sul file xml
                ' Devo valorizzare IP del server, utente e password (se quest'ultimo è autenticazione mista).
                If ConfigurationDatabase Is Nothing Then

                    ' Reading ConfigurationDatabase here is what first builds the connection.
                    ' Nothing means the connection could not be created, and the process ends with
                    ' exit code -2.
                    MessageBox.Show("Impossibile trovare il database '" & User.Settings.ConfigurationDatabaseName & "'.", "Errore ( VellelioConfiguration - Initialize )", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Environment.Exit(-2)
                End If

                ' The alternative configuration files found next to the settings file. More than
                ' one entry forces the environment selection form and lets its "change
                ' configuration" choice offer a list of files.
                Dim elencoFileXML(-1) As String

                ' With SettingsPath set to "NO", the folder is not scanned and the array is given
                ' one empty slot, so it counts as a single file.
                If Not (SettingsPath.ToUpper = "NO") Then
                    elencoFileXML = Directory.GetFiles(Path.GetDirectoryName(User.SettingsFileName), "Vellelio310System.xml*")
                Else
                    ' Questo è il caso in cui arriva da Executor da cui si lancia un nuovo modulo e 
                    ' viene usato il file XML con le autenticazioni di Executor
                    ReDim Preserve elencoFileXML(0)
                End If

                ' With no active environment for the user, the caller decides:
                ' exitOnNoActiveExecutionEnvironments returns at once without initializing;
                ' otherwise the message is shown (unless loading the user data failed), the
                ' settings editor opens and the loop restarts.
                If User.ActiveExecutionEnvironments.Length = 0 Then
                    If exitOnNoActiveExecutionEnvironments Then
                        ' In questo caso esco e restituisco i parametri non modificati 
                        Return CmdArgs
                    Else
                        If Not User.LoadUserDataError Then
                            Dim messaggio As String = ""
                            messaggio = "Non ci sono ambienti di esecuzione attivi e/o configurati per l'utente '" & User.Name & "'." & CrLfDoppio()
                            If User.Settings.AliasUser <> "" Then
                                messaggio = messaggio & "!!! Attenzione !!!." & CrLf()
                                messaggio = messaggio & "Nel file di configurazione è dichiarato l'uso di un Alias." & CrLf()
                                messaggio = messaggio & "L'utente loggato è: " & TraApici(Environment.UserName(), "'", "'", True)
                            End If
                            MsgBox_Fatto.Error(Nothing, messaggio, Traduci("Errore") & "  ( VellelioConfiguration - Initialize )", False)
                        End If
                        ' Effettuo un giro a vuoto solo per capire se riesco ad ottenere l'ambiente di esecuzione.
                        ' queste istruzioni di popolamento sono ridondanti in quanto vengono fatte in seguito,
                        ' tuttavia bisogna fare due giri a vuoto perche' NON visualizzo, nel giro a vuoto
                        ' la maschera di richiesta della password che viene invece visualizzata al secondo 
                        ' giro.
                        SettingsClass.Edit()
                        ' Reset drops the user object and connection, so the next pass reloads the
                        ' settings that the editor may have changed.
                        Env.Reset()
                    End If
                Else


                    ' Holds the result of the environment selection form. It is only read in the
                    ' branch that shows the form.
                    Dim risSelezione As DialogResult

                    ' Mi devo fermare in due casi in qourea fare sbrodolare la maschera
                    '1) l'utente ha più di un ambiente di esecuzione

                    '2) l'utente ha un solo ambiente di esecuzione e:
                    '  è arrivato effettivamente da un menuVellelio 
                    '      MA 
                    '  deve essere obbligato a selezionare l'ambiente 
                    '      e NON
                    '  ha l'ambiente in uso

                    Dim fermatiAChiedereAmbiente As Boolean = False

                    ' The form is required when there is more than one active environment or more
                    ' than one configuration file, or when the call came from the menu with asking
                    ' enabled and there is exactly one environment.
                    If User.ActiveExecutionEnvironments.Length > 1 OrElse elencoFileXML.Length > 1 Then
                        fermatiAChiedereAmbiente = True
                    Else
                        If _arrivoDaMenuVellelio = True And
                            _chiediAmbienteDiEsecuzione = True And
                            User.ActiveExecutionEnvironments.Length = 1 Then
                            fermatiAChiedereAmbiente = True
                        End If
                    End If

                    ' Inside the prompting case there are three outcomes. A menu-only user outside
                    ' the menu, or a menu call that must not ask, takes the environment already in
                    ' use. With no forced environment the form is shown. A forced environment is
                    ' looked up by name.
                    If fermatiAChiedereAmbiente Then

                        Dim trovatoAmbienteInUso As Boolean = False

                        ' Questo caso si ha quando viene lanciato Vellelio.exe e NON ci sono
                        ' parametri di forzatura.
                        ' In questo caso se non è abilitato a cambiare ambiente, devo 
                        ' cercare se ne ha in uso e quindi continuare normalmente senza fermarmi
                        ' a chiedere l'ambiente di esecuzione

                        ' In questo caso se non è obbligato a selezionare l'ambiente e
                        ' non ha l'ambiente in uso, lo chiede normalmente e quindi si ferma 
                        ' e non cerca, ovviamente l'ambiente in uso, ma si fermerà sulla
                        ' maschera di richiesta dell'ambiente

                        If (Not _arrivoDaMenuVellelio AndAlso User.Settings.MenuSelectionOnly) Or
                            (_arrivoDaMenuVellelio And Not _chiediAmbienteDiEsecuzione) Then

                            ' The first environment flagged InUse is made current. If none is
                            ' flagged, the process ends with exit code -5.
                            For Each executionEnviroment As UserSchema.UserExecutionEnvironmentsRow In User.ActiveExecutionEnvironments

                                If executionEnviroment.InUse Then
                                    User.SetCurrentExecutionEnvironment(executionEnviroment.Name)
                                    trovatoAmbienteInUso = True
                                    Exit For
                                End If

                            Next

                            If Not trovatoAmbienteInUso Then
                                MessageBox.Show("L'utente ha il diritto di scegliere l'ambiente di esecuzione solo da 'Menu Vellelio' ma in questo momento non è definito l'ambiente di esecuzione attivo", "Errore ( VellelioConfiguration - Initialize )", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                Environment.Exit(-5)
                            End If

                        Else

                            ' An empty forced environment means the selection form decides. Its
                            ' result chooses between changing the configuration file (Yes),
                            ' accepting the environment (OK) and editing the settings (Retry).
                            If ForceExecutionEnvironment = "" Then

                                ' Arrivo normalmente da menuVellelio o visualizzavo proprio poco tempo fa il menuVellelio e
                                ' quindi visualizzo la maschera che mi consente di cambiare l'ambiente
                                ' oltre che la maschera che mi consente di cambiare il file di configurazione
                                Dim selectExecutionEnvironmentForm As New SelectExecutionEnvironmentForm
                                ' The form opens on the current environment.
                                ' FdSelectedExecutionEnvironment and FdSelectedIdentity are read
                                ' back after it closes.
                                selectExecutionEnvironmentForm.FdSelectedExecutionEnvironment = User.CurrentExecutionEnvironment.Name
                                selectExecutionEnvironmentForm.TopLevel = True
                                visualizzataVideataDiSceltaAmbiente = True
                                risSelezione = selectExecutionEnvironmentForm.ShowDialog()

                                If risSelezione = DialogResult.Yes Then

                                    ' With several configuration files, a list of alternatives is
                                    ' offered. With only one, the Yes answer falls back to the
                                    ' settings editor.
                                    If elencoFileXML.Length > 1 Then

                                        ' The list shows only names containing
                                        ' "Vellelio310System.xml#", so the plain base file is
                                        ' never offered. Each row has file name, server,
                                        ' configuration database and alias; the full path goes in
                                        ' Tag.
                                        Dim chooseServerAndConfigurationDB As New ChooseServerAndConfigurationDBForm

                                        chooseServerAndConfigurationDB.lsvScelta.BeginUpdate()

                                        chooseServerAndConfigurationDB.lsvScelta.Items.Clear()

                                        Dim impostazione As New SettingsForm
                                        Dim lvi As ListViewItem
                                        For Each f As String In elencoFileXML

                                            ' Vellelio310System.xml
                                            ' Vellelio310System.xml#

                                            If Not (Path.GetFileName(f).IndexOf("Vellelio310System.xml#") = -1) Then
                                                ' A file that SettingsClass.Read cannot turn into
                                                ' settings returns Nothing and is skipped, so only
                                                ' readable alternatives appear in the list.
                                                impostazione.FdSettings = SettingsClass.Read(f)
                                                If impostazione.FdSettings Is Nothing Then Continue For
                                                impostazione.Name = Path.GetFileName(f)

                                                lvi = New ListViewItem(Path.GetFileName(f))
                                                lvi.Tag = f
                                                lvi.SubItems.Add(impostazione.FdSettings.ServerName)
                                                lvi.SubItems.Add(impostazione.FdSettings.ConfigurationDatabaseName)
                                                lvi.SubItems.Add(impostazione.FdSettings.AliasUser)
                                                chooseServerAndConfigurationDB.lsvScelta.Items.Add(lvi)
                                            End If
                                        Next f

                                        chooseServerAndConfigurationDB.lsvScelta.EndUpdate()
                                        impostazione.Dispose()
                                        ' Only an OK answer that picks a different file changes
                                        ' anything. Cancelling, or choosing the file already in
                                        ' use, leaves the settings file untouched.
                                        If chooseServerAndConfigurationDB.ShowDialog = DialogResult.OK Then

                                            If Not (chooseServerAndConfigurationDB.newFileConfiguration = Path.GetFileName(User.SettingsFileName)) Then
                                                ' The chosen alternative is copied over the active
                                                ' settings file: the active file is deleted, then
                                                ' the variant from the same folder is copied to the
                                                ' active name. A failed copy leaves no active file.
                                                File.Delete(User.SettingsFileName)

                                                ' Come file XML devo prendere DirectoryAttuale + "\" + newFileConfiguration
                                                Dim fileXMLNuovo As String = Path.GetDirectoryName(User.SettingsFileName)
                                                fileXMLNuovo = fileXMLNuovo & "\" & chooseServerAndConfigurationDB.newFileConfiguration

                                                'devo copiare
                                                File.Copy(fileXMLNuovo, User.SettingsFileName)

                                                ' Reset makes the next pass rebuild the user and
                                                ' connection from the copied file.
                                                Env.Reset()

                                            End If

                                        End If
                                        chooseServerAndConfigurationDB.Dispose()
                                    Else

                                        ' Cambio il file di configurazione (SettingsForm) e lo modifico
                                        SettingsClass.Edit()
                                        Env.Reset()
                                    End If
                                    selectExecutionEnvironmentForm.Dispose()
                                    ' Every Yes path restarts the loop, so the new configuration
                                    ' goes through every check again from the top.
                                    Continue Do
                                ElseIf risSelezione = DialogResult.OK Then
                                    ' OK keeps the selection. Clearing this flag makes
                                    ' DatabaseClass reload its databases for the chosen
                                    ' environment instead of reusing those already loaded.
                                    DatabaseClass.databasesForExecutionEnvironmentInUse_Loaded = False
                                ElseIf risSelezione = DialogResult.Retry Then
                                    ' devo riselezionare il file di configurazione
                                    SettingsClass.Edit()
                                    ' Retry edits the current settings and restarts the pass in
                                    ' the same way as the no-environment case.
                                    Env.Reset()
                                    selectExecutionEnvironmentForm.Dispose()
                                    Continue Do
                                End If

                                ' The identity comparison ignores case. A different identity must
                                ' exist as a user and environment pair in
                                ' CfgNomiUtenti_AmbientiDiEsecuzione, otherwise the process ends
                                ' with exit code -5.
                                If selectExecutionEnvironmentForm.FdSelectedIdentity.ToUpper <> User.Name.ToUpper Then
                                    'devo andare a cercare tra gli utenti del database 'SelveLia' per controllare quelli che
                                    'possono cambiare identita'
                                    Dim userDetailRow As New FdCfgNomiUtenti_AmbientiDiEsecuzione(Env.ConfigurationDatabase, Env.ConfigurationDataset.CfgNomiUtenti_AmbientiDiEsecuzione)
                                    If Not userDetailRow.Read(selectExecutionEnvironmentForm.FdSelectedIdentity, selectExecutionEnvironmentForm.FdSelectedExecutionEnvironment) Then
                                        MessageBox.Show("Impossibile trovare la coppia Nome utente/Ambiente di esecuzione ()", "Errore(VellelioConfiguration - Initialize()", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                        Environment.Exit(-5)
                                    End If

                                    ' Dropping the user object and connection makes the next pass
                                    ' rebuild both; the new name is set on the fresh UserClass
                                    ' that the User accessor creates.
                                    _user = Nothing

                                    '14.11.2013 
                                    _ConfigurationDatabase = Nothing

                                    ' A null DeployMnemonicoDatabase falls back to "SelveLia".
                                    If Not userDetailRow.Row.IsDeployMnemonicoDatabaseNull Then
                                        _deployMnemonicoDatabase = userDetailRow.Row.DeployMnemonicoDatabase
                                    Else
                                        _deployMnemonicoDatabase = "SelveLia"
                                    End If

                                    ' In questo modo evito che venga settata la maschera dei parametri di configurazione 
                                    ' principali cmq, almeno fino ad ora, mi sembra che sia giusto 29.12.2014
                                    User.Name = selectExecutionEnvironmentForm.FdSelectedIdentity
                                    selectExecutionEnvironmentForm.Dispose()
                                    Continue Do

                                Else
                                    ' Same identity: the chosen environment is applied directly,
                                    ' with no extra pass.
                                    User.SetCurrentExecutionEnvironment(selectExecutionEnvironmentForm.FdSelectedExecutionEnvironment)
                                    selectExecutionEnvironmentForm.Dispose()
                                End If

                            Else

                                ' Forced environment path: the name from "#env#" must match an
                                ' active environment exactly, otherwise the process ends with exit
                                ' code -4.
                                trovatoAmbienteInUso = False
                                ' Arrivo dall'ambiente di esecuzione forzato
                                For Each executionEnviroment As UserSchema.UserExecutionEnvironmentsRow In User.ActiveExecutionEnvironments

                                    If executionEnviroment.Name = ForceExecutionEnvironment Then
                                        User.SetCurrentExecutionEnvironment(ForceExecutionEnvironment)
                                        trovatoAmbienteInUso = True
                                        Exit For
                                    End If

                                Next

                                If Not trovatoAmbienteInUso Then
                                    MessageBox.Show("L'applicazione cerca di forzare l'ambiente di esecuzione '" & ForceExecutionEnvironment & "'" & vbNewLine & "ma questo non è valido per l'utente '" & User.Name & "'", "Errore ( VellelioConfiguration - Initialize )", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                    Environment.Exit(-4)
                                End If

                            End If

                        End If

                    Else

                        ' In questo caso arrivo dal Menu Vellelio e ho solo un ambiente di esecuzione
                        ' posso selezionarlo senza rompere l'anima

                        'Autoseleziono l'unico ambiente di esecuzione
                        User.SetCurrentExecutionEnvironment(User.ActiveExecutionEnvironments(0).Name)

                    End If

                    ' At this point an environment is set, either by one of the branches above or
                    ' by the automatic choice of the single active environment when no prompt was
                    ' needed. The user's row for it is read to check for a shadow identity.
                    Dim detailCfgUser As New FdCfgNomiUtenti_AmbientiDiEsecuzione(Env.ConfigurationDatabase, Env.ConfigurationDataset.CfgNomiUtenti_AmbientiDiEsecuzione)

                    If detailCfgUser.Read(User.Name, User.CurrentExecutionEnvironment.Name) Then

                        ' When identity change is allowed and the row names a user in use, that
                        ' user becomes User.Name for the rest of the run and User.ShadowUser is
                        ' set.
                        If detailCfgUser.Row.CambioDiIdentitaAmmesso Then

                            If detailCfgUser.GetNomeUtenteInUsoInString() <> "" Then

                                Dim ambienteDiEsecuzioneCorrente As String = User.CurrentExecutionEnvironment.Name
                                User.Name = detailCfgUser.Row.NomeUtenteInUso

                                ' The shadow user must have its own row for the same environment,
                                ' and that row must be flagged active; each failure is reported
                                ' through MsgBox_Fatto.Stop.
                                If Not detailCfgUser.Read(User.Name, ambienteDiEsecuzioneCorrente) Then
                                    MsgBox_Fatto.Stop(Nothing, Traduci("L'utente shadow") & TraApici(User.Name, "'", "'", True) & CrLf() & Traduci("Per l'ambiente di esecuzione") & TraApici(ambienteDiEsecuzioneCorrente, "'", "'", True) & CrLfDoppio() & Traduci("Non esiste nell'archivio 'CfgNomiUtenti_AmbientiDiEsecuzione' sul database 'SelveLia'"), Traduci("Errore") & "  ( VellelioConfiguration - Initialize )", True)
                                End If

                                If Not detailCfgUser.Row.AmbienteDiEsecuzioneInUso Then
                                    MsgBox_Fatto.Stop(Nothing, Traduci("L'utente shadow") & TraApici(User.Name, "'", "'", True) & CrLf() & Traduci("Per l'ambiente di esecuzione") & TraApici(ambienteDiEsecuzioneCorrente, "'", "'", True) & CrLfDoppio() & Traduci("Non è attualmente attivo"), Traduci("Errore") & "  ( VellelioConfiguration - Initialize )", True)
                                End If

                                User.ShadowUser = True

                            End If

                        End If

                    End If

                    ' Fresh helper on the shared dataset table. Clearing it first removes rows
                    ' left by earlier reads, so Row belongs to this lookup.
                    Dim detailCfgLoggedUser As New FdCfgNomiUtenti_AmbientiDiEsecuzione(Env.ConfigurationDatabase, Env.ConfigurationDataset.CfgNomiUtenti_AmbientiDiEsecuzione)

                    detailCfgLoggedUser.Table.Clear()
                    If detailCfgLoggedUser.Read(User.Name, User.CurrentExecutionEnvironment.Name) Then
                        ' The alias check applies only without a forced user and with an alias in
                        ' the settings. A row with LoginAliasAmmesso False refuses that login.
                        If _utenteForzatoAProgramma = "" Then
                            If Not (User.Settings.AliasUser = "") Then
                                If detailCfgLoggedUser.Row.LoginAliasAmmesso = False Then
                                    MessageBox.Show("L'accesso con l'utente alias (" & User.Name & ") non è ammesso", "Errore ( VellelioConfiguration - Initialize )")
                                    ' If the selection form has been shown in this process, the
                                    ' loop restarts so another identity or environment can be
                                    ' picked; otherwise the process ends with exit code 0.
                                    If visualizzataVideataDiSceltaAmbiente Then
                                        Continue Do
                                    Else
                                        'Il caso accadeva da AnagraficaAziende 9/10/2014
                                        Environment.Exit(0)
                                    End If
                                End If
                            End If
                        End If
                    End If

                    ' Only exit from the loop: an environment is set and every identity check has
                    ' passed.
                    Exit Do


                End If

            Loop

            ' Both helpers share the configuration dataset. The database use set by the program
            ' through ApplicationDatabaseUse must exist, otherwise the process ends with exit code
            ' -4.
            Dim cfgUtilizziDatabase As New FdCfgUtilizziDatabases(Env.ConfigurationDatabase, Env.ConfigurationDataset.CfgUtilizziDatabases)
            Dim ownerDaCfgUtilizziDataBase As New FdCfgOwner(Env.ConfigurationDatabase, Env.ConfigurationDataset.CfgOwner)

            If Not cfgUtilizziDatabase.Read(ApplicationDatabaseUse) Then
                MessageBox.Show("Impossibile trovare l'uso del database indicato a programma '" & ApplicationDatabaseUse & "'", "Errore ( VellelioConfiguration - Initialize )", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Environment.Exit(-4)
            End If

            ' Cleared here so that an empty value after the loop below proves that no matching
            ' database row was found.
            _enterpriseName = String.Empty

            ' The Select filter already restricts rows to this database use. The equality test
            ' inside repeats it, and Exit For stops at the first match, so only one row drives
            ' owner, licence, date format, working date and language.
            For Each databaseRow As DatabaseSchema.DatabasesRow In DatabaseClass.Select("DatabaseUse = " & TraApici(cfgUtilizziDatabase.Row.UtilizzoDatabase, "'", "'", True))

                If databaseRow.DatabaseUse = cfgUtilizziDatabase.Row.UtilizzoDatabase Then

                    ' The row's owner must exist in CfgOwner. Its Descrizione becomes
                    ' EnterpriseName and its Owner code becomes Owner, and the licence check
                    ' compares both.
                    If Not ownerDaCfgUtilizziDataBase.Read(databaseRow.Owner) Then
                        MessageBox.Show("Impossibile trovare l'Owner '" & databaseRow.Owner & "'", "Errore ( VellelioConfiguration - Initialize )", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Environment.Exit(-4)
                    End If

                    _enterpriseName = ownerDaCfgUtilizziDataBase.Row.Descrizione
                    _owner = ownerDaCfgUtilizziDataBase.Row.Owner

                    ' 23/09/2014
                    ' Il file della licenza si trova con la seguente logica:
                    ' A) Nella directory corrente ---> si prende da li (e' lo standard per le applicazioni installate sui computer)
                    ' B) utilizzando il percorso contenuto in LicenzaObbligatoriaPathBinApplications ---> si prende a questo percorso
                    '     B1) ESE: e' il caso tipico in cui si apre una applicazione perara direttamente in Debug (ESE: AnagraficaAziende.exe) 
                    ' Se non lo trovo in entrambi i percorsi lancio l'errore e chiudo il programma
                    ' 
                    If Not LicenzaObbligatoriaNomeFile = "" Then
                        ' The licence file is first looked for in the current directory. Only when
                        ' it is missing there and the directory ends in "\BIN" (any case) is the
                        ' fallback folder tried; otherwise the missing file is reported at once.
                        Dim posizioneLicenzaObbligatoriaFile As String = Path.Combine(Directory.GetCurrentDirectory, Env.LicenzaObbligatoriaNomeFile)
                        If Not File.Exists(posizioneLicenzaObbligatoriaFile) Then
                            If Directory.GetCurrentDirectory.ToUpper.EndsWith("\BIN") Then
                                posizioneLicenzaObbligatoriaFile = Path.Combine(Env.LicenzaObbligatoriaPathBinApplications, Env.LicenzaObbligatoriaNomeFile)
                                If Not File.Exists(posizioneLicenzaObbligatoriaFile) Then
                                    ' devo lanciare l'errore
                                    MsgBox_Fatto.Stop(Nothing, "Manca il file criptato:" & Shortcut.TraApici(posizioneLicenzaObbligatoriaFile, "'", "'", True) & CrLfDoppio() & "L'applicazione non può essere eseguita", True)
                                End If
                            Else
                                ' devo lanciare l'errore
                                MsgBox_Fatto.Stop(Nothing, "Manca il file criptato:" & Shortcut.TraApici(posizioneLicenzaObbligatoriaFile, "'", "'", True) & CrLfDoppio() & "L'applicazione non può essere eseguita", True)
                            End If
                        End If

                        ' Holds the raw licence file text; it stays empty if the read fails.
                        Dim ddd As String = ""
                        Dim sr As StreamReader
                        Try
                            sr = New StreamReader(posizioneLicenzaObbligatoriaFile)
                            ddd = sr.ReadToEnd()
                            sr.Close()
                        Catch ex As Exception
                            MsgBox.Stop(Nothing, Traduci("Si è verificato il seguente errore durante la lettura del file") & TraApici(posizioneLicenzaObbligatoriaFile, "'", "'", True) & " :" & CrLfDoppio() & ex.Message, True)
                        End Try

                        ' VersioneFramework is the key. When decryption fails for any reason,
                        ' Decrypt returns "-1", which then yields a single line and is treated as
                        ' a damaged licence.
                        Dim decriptatoLic As String = Decrypt(ddd, VersioneFramework)

                        ' Line breaks are turned into "§" and then split on, so each licence line
                        ' becomes one element; a "§" inside the text would split there too.
                        Dim decriptatoLicArray As String() = decriptatoLic.Replace(Shortcut.CrLf(), "§").Split("§"c)

                        ' Controllo la struttura della licenza
                        ' Si ha il caso in cui il file non puo' essere decriptato correttamente ed i controlli sulla lunghezza o 
                        ' su informazioni non previste 
                        Dim fileLicenzaRovinato As Boolean = False

                        ' The licence must have exactly two lines: the first starting with
                        ' "INTESTATARIO=" (13 characters), the second with "MNEMONICO=" (10
                        ' characters), both case-insensitive. Anything else is treated as damaged.
                        If Not decriptatoLicArray.Length = 2 Then
                            fileLicenzaRovinato = True
                        Else
                            If Not decriptatoLicArray(0).ToUpper.StartsWith("INTESTATARIO=") Then
                                fileLicenzaRovinato = True
                            Else
                                If Not decriptatoLicArray(1).ToUpper.StartsWith("MNEMONICO=") Then
                                    fileLicenzaRovinato = True
                                End If
                            End If
                        End If

                        If fileLicenzaRovinato Then
                            MsgBox.Stop(Nothing, Shortcut.Traduci("Il file della licenza è rovinato o illeggibile o manomesso" + Shortcut.CrLfDoppio() + "L'applicazione non può essere eseguita"), True)
                        End If

                        ' Confronto Owner e nome dal file di licenza e dal file di configurazione
                        If Not (_owner = decriptatoLicArray(0).Substring(13)) Or
                                Not (_enterpriseName = decriptatoLicArray(1).Substring(10)) Then
                            ' After the prefixes are removed with Substring(13) and Substring(10),
                            ' the first line must equal the owner code and the second the owner
                            ' description read from CfgOwner, compared case-sensitively.
                            MsgBox.Stop(Nothing, Shortcut.Traduci("Il file della licenza non coincide con l'accesso impostato sul database" + Shortcut.CrLfDoppio() + "L'applicazione non può essere eseguita"), True)
                        End If
                    End If

                    ' ServerUnit comes straight from the owner row. The operating system unit is
                    ' the root of the system directory; for example "C:\Windows\system32\" gives
                    ' "C:\".
                    _serverUnit = ownerDaCfgUtilizziDataBase.Row.ServerUnit

                    ' Mono has no system directory (empty string): with the separator after it the root is "/".
                    _operatingSystemUnit = Path.GetPathRoot(Environment.SystemDirectory & Path.DirectorySeparatorChar)

                    ' The user date format has priority over the database date format. When both
                    ' are null or empty, _SQLDateFormat keeps its earlier value, which is the
                    ' default on a first run.
                    If databaseRow.IsFormatoDataUtenteNull = False AndAlso databaseRow.FormatoDataUtente <> String.Empty Then
                        _SQLDateFormat = databaseRow.FormatoDataUtente
                    ElseIf databaseRow.IsFormatoDataDataBaseNull = False AndAlso databaseRow.FormatoDataDataBase <> String.Empty Then
                        _SQLDateFormat = databaseRow.FormatoDataDataBase
                    End If

                    ' The stored date is used only when it was set by hand; otherwise the working
                    ' date starts as today.
                    _workdate = databaseRow.Workdate
                    _workdateManual = databaseRow.WorkdateManual
                    If Not (_workdateManual) Then
                        _workdate = Today
                    End If
                    ' The language from the database row replaces the default and is applied at
                    ' once through Language.Change.
                    _languageUsed = databaseRow.Lingua
                    Language.Change(_languageUsed, False)

                    _executionEnvironmentShow = databaseRow.ExecutionEnvironmentShow

                    Exit For

                End If

            Next databaseRow


            ' Empty means that no row for this database use was found, or that the owner's
            ' description is empty; in both cases the process ends with exit code -4.
            If EnterpriseName = String.Empty Then
                MessageBox.Show("Per l'utente" & TraApici(User.Name, "'", "'", True) & CrLfDoppio() & "Non è stato trovato alcun database per l'utilizzo database '" & ApplicationDatabaseUse & "'", "Errore ( VellelioConfiguration - Initialize )", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Environment.Exit(-4)
            End If

            ' Verifico se a livello di programma ho il permesso di esecuzione o meno di questo programma

            Dim permessoDiAccessoAlProgramma As Boolean = True

            ' Permission rows are keyed by application name and user, with "All" as the default
            ' row. If an All row allows, a user row can deny. If an All row denies, a user row can
            ' allow. Without an All row only a user row that denies blocks the program.
            Dim permessiProgramma As FdPackagesPermessiProgrammi = New FdPackagesPermessiProgrammi(Env.ConfigurationDatabase, Env.ConfigurationDataset.PackagesPermessiProgrammi)

            If permessiProgramma.Read(Vellelio.Env.FdEnv.ApplicationName, "All") Then
                ' Se non c'e' devo controllare il permesso per tutti gli utenti
                If permessiProgramma.Row.Permetti Then
                    ' In questo caso so che c'e' il permesso a tutti gli utenti di eseguire questo programmma
                    ' posso fermarmi qua
                    ' Posso anche avere la situazione in cui ho disabilitato, in negativo, quell'utente.
                    ' Allora devo capire se c'e' o meno il controllo anche solo su quel determinato utente in 
                    ' che caso devo controllare il settaggio su quell'utente
                    If permessiProgramma.Read(Vellelio.Env.FdEnv.ApplicationName, User.Name) Then
                        If Not permessiProgramma.Row.Permetti Then
                            permessoDiAccessoAlProgramma = False
                        End If
                    End If
                Else
                    permessoDiAccessoAlProgramma = False
                    ' In questo caso il default e' negativo (non permesso) devo controllare
                    ' se c'e' qualche eccezione, cioe' se c'e' lo stesso programma e stesso utente con Permetti = True
                    If permessiProgramma.Read(Vellelio.Env.FdEnv.ApplicationName, User.Name) Then
                        If permessiProgramma.Row.Permetti Then
                            permessoDiAccessoAlProgramma = True
                        End If
                    End If
                End If
            Else
                ' Non c'e' permesso per tutti in generale, devo solo controllare se c'e' specificatamente
                ' il controllo sullo specifico utente
                If permessiProgramma.Read(Vellelio.Env.FdEnv.ApplicationName, User.Name) Then
                    If Not permessiProgramma.Row.Permetti Then
                        permessoDiAccessoAlProgramma = False
                    End If
                End If
            End If

            ' A denied program ends with exit code 0 after the message.
            If Not permessoDiAccessoAlProgramma Then
                FdMsgBox.Exclamation("Non è ammesso l'accesso all'esecuzione di questo programma")
                Environment.Exit(0)
            End If

            '<!--Inizio Check Dataset Version-->

            If _checkApplicationDatasetVersion Then
                ' With the check enabled, the program must have set ApplicationDatasetVersion;
                ' Nothing is reported as a programming error.
                If ApplicationDatasetVersion Is Nothing Then
                    FdMsgBox.ErrorProgram("A programma non è stata specificata la versione del dataset, neppure a FALSE la variabile per non controllarla.", True)
                End If
                ' The application database is found by mnemonic for the current environment and
                ' database use. Its connection string gets the same SQL authentication treatment
                ' through AlterConnectionStringIfSQLAuthentication.
                Dim subApplicationDatabase As String = DatabaseClass.GetDBName(User.CurrentExecutionEnvironment.Name, ApplicationDatabaseUse, True)

                Dim dbApplication As Vellelio.Data.FdDatabase = New Vellelio.Data.FdDatabase(DatabaseClass.AlterConnectionStringIfSQLAuthentication(DatabaseClass.GetConnectionString(subApplicationDatabase)))

                ' 30 is passed as the query timeout. The row with Chiave = 1 of VellelioVersione
                ' holds the version and the modified flag.
                Dim applicationQuery As New Vellelio.Data.FdQuery(dbApplication, 30)
                Try
                    applicationQuery.CommandText = "SELECT Versione, Modificato "
                    applicationQuery.CommandText &= " FROM VellelioVersione "
                    applicationQuery.CommandText &= " WHERE Chiave = 1 "
                    ' A failed SELECT is reported with the statement and the connection string.
                    Try
                        applicationQuery.Execute()
                    Catch ex As System.Exception
                        MsgBox_Fatto.Stop(Nothing, Traduci("Errore nella select:") & Shortcut.CrLf() & applicationQuery.CommandText & CrLfDoppio() & Traduci("Controllare le stringhe di connessione!") & CrLfDoppio() & applicationQuery.Database.ConnectionString, True)
                    End Try
                    ' Exactly one row must come back. An empty version or a version that differs
                    ' from ApplicationDatasetVersion ends the process with exit code 0.
                    If applicationQuery.Count = 1 Then
                        applicationQuery.MoveAt(0)
                        If IsDBNull(applicationQuery.Row("Versione")) OrElse applicationQuery.Row("Versione").ToString() = String.Empty Then
                            MsgBox_Fatto.Information(Nothing, Traduci("Nella tabella 'VellelioVersione' non è stata specificata la versione."))
                            Environment.Exit(0)
                        End If
                        If applicationQuery.Row("Versione").ToString() <> ApplicationDatasetVersion Then
                            MsgBox_Fatto.Information(Nothing, Traduci("La versione del database") & " (" & applicationQuery.Row("Versione").ToString & ") " & Traduci("non coincide con quella del dataset") & " (" & ApplicationDatasetVersion & ").")
                            Environment.Exit(0)
                        End If
                    Else
                        FdMsgBox.Exclamation("Non è stato trovato il record con chiave 1 nella tabella 'VellelioVersione'.")
                        Environment.Exit(0)
                    End If
                Catch e As Exception
                    ' Any exception in the block is reported as a missing VellelioVersione table
                    ' and ends the process with exit code 0.
                    FdMsgBox.Exclamation("Sul database '" & subApplicationDatabase & "' manca la tabella 'VellelioVersione'." & vbCrLf & vbCrLf & e.Message)
                    Environment.Exit(0)
                End Try
                ' Read after the try block from the row loaded above. A True Modificato only shows
                ' an information message and does not stop the program.
                If CBool(applicationQuery.Row("Modificato")) = True Then
                    FdMsgBox.Information("Attenzione! La struttura del database è stata modificata")
                End If
            End If

            '<!--Fine Check Dataset Version-->


            Dim mnemonicoDatabase As String = DatabaseClass.GetDBName(User.CurrentExecutionEnvironment.Name, ApplicationDatabaseUse, True)
            ' The real database name on the server is checked too: a name containing "." ends the
            ' process with exit code 0.
            Dim dbName As String = DatabaseClass.GetDBNameRealOnServer(mnemonicoDatabase)

            If dbName.IndexOf(".") <> -1 Then
                FdMsgBox.Exclamation("Il nome database '" & dbName & "' non è valido." & CrLfDoppio() & "Per essere utilizzato dai sistemi Vellelio il nome database non deve contenere il carattere '.' ")
                Environment.Exit(0)
            End If

            ' On_Demand is resolved now into Enabled or Disabled by asking the user, so later code
            ' sees only those two values.
            If User.Settings.TouchScreenMode = Enums.TouchScreenModeEnum.On_Demand Then
                If MsgBox_Fatto.Question(Nothing, Traduci("Abilitare la modalità TouchScreen?")) = System.Windows.Forms.DialogResult.Yes Then
                    User.Settings.TouchScreenMode = Enums.TouchScreenModeEnum.Enabled
                Else
                    User.Settings.TouchScreenMode = Enums.TouchScreenModeEnum.Disabled
                End If
            End If


            ' The three application identity fields get placeholder values when reflection or
            ' header reading fails, so they are never left unset after Initialize.
            Try
                ApplicazioneNome = System.Reflection.Assembly.GetEntryAssembly.GetName.Name & ".exe"
            Catch ex As Exception
                ApplicazioneNome = "*** Non trovato file .Exe ***"
            End Try
            Try
                ApplicazionePathENome = System.Reflection.Assembly.GetEntryAssembly.Location
            Catch ex As Exception
                ApplicazionePathENome = "*** Non trovato 'GetEntryAssembly.Location' ***"
            End Try
            Try
                ' Reading the PE header can fail, for example if the file cannot be opened; the
                ' fallback date is then stored.
                ApplicazioneDataCompilazione = GetCurrentProgramCompilationDatetime()
            Catch ex As Exception
                ApplicazioneDataCompilazione = New Date(1900, 1, 1)
            End Try

            ' Utilizzato per visualizzare un messaggio 
            Dim statement As String

            ' Reads the per-user flag for the automatic date message. Any exception in this block
            ' sets the flag to True.
            Try

                ' The record type must exist before the user detail can be read; if Load finds no
                ' row, one is inserted.
                Dim utenzaTipoRecord As FdUtentiDettaglioTipoRecord = New FdUtentiDettaglioTipoRecord(Env.ConfigurationDatabase, Env.ConfigurationDataset.UtentiDettaglioTipoRecord)

                Dim letturaOk As Boolean = False

                ' The filter text is built by quoting the constant with TraApici.
                statement = "DettaglioTipoRecord = " & TraApici(DettaglioTipoRecordMessaggioCompletamentoAutomaticoDataVisualizzato, "'", "'", True)

                If utenzaTipoRecord.Load(statement) = 0 Then

                    ' Creo il record alla carlona
                    Dim deleteQuery As New Vellelio.Data.FdNonQuery(Env.ConfigurationDatabase, 30)

                    ' The INSERT is built as text, with sequence 0, the current time formatted by
                    ' SQLDateTimeToStringTraApici and the current user as creator. Only an insert
                    ' affecting exactly one row lets the read go on.
                    deleteQuery.CommandText = CrLf()
                    deleteQuery.CommandText &= " INSERT INTO " & ConfigurationDataset.UtentiDettaglioTipoRecord.TableName & CrLf()
                    deleteQuery.CommandText &= "   (DettaglioTipoRecord, Sequenza, DataCreazione, UtenteCreazione)" & CrLf()
                    deleteQuery.CommandText &= " VALUES (" & TraApici(DettaglioTipoRecordMessaggioCompletamentoAutomaticoDataVisualizzato, "'", "'", True) & ", 0 , " & Env.SQLDateTimeToStringTraApici(Now) & ", " & TraApici(User.Name, "'", "'", True) & " )" & CrLf()

                    deleteQuery.Execute()

                    If deleteQuery.RowsAffected = 1 Then
                        letturaOk = True
                    End If

                Else

                    letturaOk = True

                End If

                ' The user's active detail rows of this type are read in Sequenza order, and only
                ' the first is used.
                If letturaOk Then

                    Dim utenza As FdUtentiDettaglio = New FdUtentiDettaglio(Env.ConfigurationDatabase, Env.ConfigurationDataset.UtentiDettaglio)

                    statement = "Utente = " & TraApici(User.Name, "'", "'", True)
                    statement &= " AND DettaglioTipoRecord = " & TraApici(DettaglioTipoRecordMessaggioCompletamentoAutomaticoDataVisualizzato, "'", "'", True)
                    statement &= " AND Status = 'Attivo' "
                    statement &= " ORDER BY Sequenza "

                    If utenza.Load(statement) > 0 Then
                        utenza.MoveAt(0)
                        Try
                            ' _user is used directly; it already exists because User was read
                            ' earlier in this method. If Dato cannot be converted to Boolean, the
                            ' flag becomes False, and with no row it is also False.
                            _user._messageDateShowed = CBool(utenza.Row.Dato)
                        Catch ex As Exception
                            _user._messageDateShowed = False
                        End Try
                    Else
                        _user._messageDateShowed = False
                    End If

                End If

            Catch ex As Exception

                _user._messageDateShowed = True

            End Try


            ' Lettura utente principale dal quale 'prendere' le impostazioni di Search Configuration (default)
            ' Sulle tabelle UtentiDatatabase e UtentiAree
            Dim utenzaDettaglio As FdUtentiDettaglio = New FdUtentiDettaglio(Env.ConfigurationDatabase, Env.ConfigurationDataset.UtentiDettaglio)

            ' Same pattern for the search configuration: the first active row, by Sequenza, for
            ' this user and record type gives the source user name. With no row, the field keeps
            ' its earlier value.
            statement = "Utente = " & TraApici(User.Name, "'", "'", True)
            statement &= " AND DettaglioTipoRecord = " & TraApici(DettaglioTipoRecordUtenteDaCuiCopiarePerSearchConfiguration, "'", "'", True)
            statement &= " AND Status = 'Attivo' "
            statement &= " ORDER BY Sequenza "

            If utenzaDettaglio.Load(statement) > 0 Then
                utenzaDettaglio.MoveAt(0)
                _user._searchConfigurationSourceUser = utenzaDettaglio.GetDatoInString()
            End If

            ' DirectoryPackageCache is written with Windows' separator: the path is compared in that form.
            If ApplicazionePathENome.Replace(Path.DirectorySeparatorChar, "\"c).IndexOf(Env.DirectoryPackageCache) <> -1 Then
                ' Runs only for executables started from the package cache. Each binary detail row
                ' named after this executable gives a use and a package, and only the package
                ' whose name matches PackageName in the VellelioPackage.xml next to the executable
                ' is checked.
                Dim vellelioPackagesBinary As FdVellelioPackagesBinary = New FdVellelioPackagesBinary(Env.ConfigurationDatabase, Env.ConfigurationDataset.VellelioPackagesBinary)
                Dim vellelioPackagesBinaryDettaglio As FdVellelioPackagesBinaryDettaglio = New FdVellelioPackagesBinaryDettaglio(Env.ConfigurationDatabase, Env.ConfigurationDataset.VellelioPackagesBinaryDettaglio)
                Dim packagesDeploy As New FdPackagesDeploy(Env.ConfigurationDatabase, Env.ConfigurationDataset.PackagesDeploy)

                ' The column name comes from the schema helper and the value is the quoted
                ' ApplicazioneNome, so the executable's file name is what links it to its package
                ' rows.
                Dim statement2 As String = FdVellelioPackagesBinaryDettaglioSchema.GetNomeColumnName() & " = " & TraApici(ApplicazioneNome, "'", "'", True)

                vellelioPackagesBinaryDettaglio.Load(statement2)

                Dim nomeProgramma As String
                Dim nomePackage As String
                Dim versione As String

                For n As Integer = 0 To vellelioPackagesBinaryDettaglio.Table.Count - 1

                    vellelioPackagesBinaryDettaglio.MoveAt(n)
                    nomeProgramma = vellelioPackagesBinaryDettaglio.Row.Utilizzo
                    nomePackage = vellelioPackagesBinaryDettaglio.Row.Package

                    ' Vedo se l'utilizzo presente nel diplopackagesbinaryDettaglio è quello stesso che ho specificato
                    ' nel file VellelioPackage.xml di questo modulo

                    If nomePackage = ReadVellelioPackagexml(Path.GetDirectoryName(ApplicazionePathENome), "PackageName") Then
                        ' The use and package pair must exist in PackagesDeploy and in
                        ' VellelioPackagesBinary; each miss is reported through MsgBox_Fatto.Stop.
                        If Not packagesDeploy.Read(nomeProgramma, nomePackage) Then
                            MsgBox_Fatto.Stop(Nothing, Traduci("Il package") & TraApici(nomePackage, "'", "'", True) & CrLf() & Traduci("per l'utilizzo") & TraApici(nomeProgramma, "'", "'", True) & CrLf() & Traduci("non è stato trovato sul database di sistema") & CrLf() & Traduci("nella tabella") & TraApici("PackagesDeploy", "'", "'", True), False)
                        End If
                        versione = ReadVellelioPackagexml(Path.GetDirectoryName(ApplicazionePathENome), "Version")
                        If Not (vellelioPackagesBinary.Read(nomeProgramma, nomePackage)) Then
                            MsgBox_Fatto.Stop(Nothing, Traduci("Il package") & TraApici(nomePackage, "'", "'", True) & Traduci("per l'utilizzo") & TraApici(nomeProgramma, "'", "'", True) & Traduci("non è stato trovato nella tabella") & TraApici("VellelioPackagesBinary", "'", "'", True), True)
                        End If

                        ' A local XML version that differs from the version stored in the database
                        ' gives the update message and ends the process with exit code 0.
                        If vellelioPackagesBinary.GetVersioneInString <> versione Then
                            MsgBox_Fatto.Warning(Nothing, Traduci("E' disponibile una nuova versione del programma") & ": " & CrLf() & "- " & Traduci("versione corrente") & ": " & versione & CrLf() &
                                                    "- " & Traduci("ultima versione disponibile") & ": " & vellelioPackagesBinary.GetVersioneInString() & CrLfDoppio() & Traduci("Per eseguire l'aggiornamento") & ": " & CrLf() &
                                                    "1 - " & Traduci("chiudere tutti i programmi Vellelio") & CrLf() & "2 - " & Traduci("chiudere il MenuVellelio") & CrLf() & "3 - " & Traduci("riavviare il MenuVellelio."), False)
                            Environment.Exit(0)
                        End If
                    End If

                Next

            End If

            ' Set only here, after every check has passed. Every early return or exit above leaves
            ' it False.
            _isInitialized = True

            ' The splash screen is closed here only when FdClosedBySelveLia says this class is in
            ' charge of closing it.
            If Vellelio.UI.FdSplashScreen.FdClosedBySelveLia Then
                Vellelio.UI.FdSplashScreen.Close()
            End If

            ' The arguments left after the markers were removed, returned to the caller.
            Return CmdArgs

        End Function

        ''' <summary>
        ''' Discards the cached user object and configuration connection, so the next access to User
        ''' or ConfigurationDatabase rebuilds them from the current settings file. The dataset and
        ''' the option fields are kept.
        ''' </summary>
        Public Shared Sub Reset()

            ' Uso questa funzione quando viene ri-referenziato il cambio di configurazione anche a 'posteriori'
            ' Dato che se cambio file XML e cambio identita' rimangono in piedi gli oggetti precedenti avrebbero dovuto rileggere le stesse
            ' informazioni in quanto invece servirebbe il riferimento alle informazioni NON aggiornate e invece le informazioni 
            ' che sono gestite localmente dagli oggetti sono quelle 'nuove'

            _user = Nothing
            ' PreviousName is set on the new UserClass that the User accessor creates right after
            ' _user was cleared.
            _ConfigurationDatabase = Nothing

            ' Devo ri-settare il nome del mio utente precedente 
            User.PreviousName = "***"

        End Sub

#End Region

#Region " IstanzaSingola "

        ''' <summary>
        ''' Terminates the other running copies of this executable that have the same parameters,
        ''' optionally only in the current session. Returns True when the scan completed and False
        ''' on any exception; stopConErrore then also ends the process with exit code 99.
        ''' </summary>
        Public Shared Function KillAltreIstanzeProcessoCorrente(ByVal soloNellaSessione As Boolean, ByVal chiediConferma As Boolean, ByVal silenzionsoConErrore As Boolean, ByVal stopConErrore As Boolean) As Boolean
            Dim sessioneCorrente As Integer
            Dim nomeEseguibileCorrente As String = ""
            Dim esito As Boolean

            Try
                ' Both WMI scans compare against this process id to find the current process's own
                ' command line and to avoid killing it.
                Dim idProcessoCorrente As Integer = Process.GetCurrentProcess.Id
                Dim parametriCorrenti As String = ""
                nomeEseguibileCorrente = System.Reflection.Assembly.GetEntryAssembly.GetName.Name & ".exe"
                Dim processi As ManagementClass = New ManagementClass("Win32_Process")

                For Each p As ManagementObject In processi.GetInstances()
                    Dim idTrovato As Integer = CInt(p.GetPropertyValue("ProcessID").ToString())
                    If idProcessoCorrente = idTrovato Then
                        Dim pathEseguibile As String = p.GetPropertyValue("ExecutablePath").ToString()
                        Dim linea As String = p.GetPropertyValue("CommandLine").ToString()
                        ' Parameters are the command line without the executable path and without
                        ' the leftover "" pair plus space. For example, "\"C:\p\app.exe\" -x"
                        ' becomes "\"\" -x" and then "-x".
                        parametriCorrenti = linea.Replace(pathEseguibile, "").Replace("""""" & " ", "")
                        sessioneCorrente = CInt(p.GetPropertyValue("SessionID").ToString())
                        Exit For
                    End If
                Next p

                ' Records the user's first Yes, so with chiediConferma the question appears only
                ' once, before the first kill.
                Dim confermato As Boolean = False

                For Each p As ManagementObject In processi.GetInstances()
                    Dim nomeTrovato As String = p.GetPropertyValue("Name").ToString()
                    Dim sessioneTrovata As Integer = CInt(p.GetPropertyValue("SessionID").ToString())
                    ' With soloNellaSessione False every session qualifies; otherwise only
                    ' processes in the current session are considered.
                    If Not soloNellaSessione Or (soloNellaSessione And sessioneCorrente = sessioneTrovata) Then
                        If nomeEseguibileCorrente = nomeTrovato Then
                            Dim pathEseguibile As String = p.GetPropertyValue("ExecutablePath").ToString()
                            Dim linea As String = p.GetPropertyValue("CommandLine").ToString()
                            Dim parametriTrovati As String = linea.Replace(pathEseguibile, "").Replace("""""" & " ", "")
                            ' A process is killed only if name and parameter string both match and
                            ' its id is not the current one.
                            If parametriCorrenti = parametriTrovati Then
                                Dim idTrovato As Integer = CInt(p.GetPropertyValue("ProcessID").ToString())
                                If idProcessoCorrente <> idTrovato Then
                                    ' A No answer leaves the loop at once, so nothing is killed
                                    ' after it, while processes already killed stay killed.
                                    If chiediConferma Then
                                        If Not confermato AndAlso MsgBox_Fatto.Question(Nothing, Traduci("Vuoi interrompere tutte le istanze già avviate del programma") & CrLf() & nomeEseguibileCorrente) = DialogResult.No Then
                                            Exit For
                                        End If
                                        confermato = True
                                    End If
                                    Dim processo As Process = Process.GetProcessById(idTrovato)
                                    processo.Kill()
                                End If
                            End If
                        End If
                    End If
                Next p

                ' Reached only when both scans finished. A property that WMI returns as Nothing
                ' makes ToString throw, which sends the method to the catch block with False.
                esito = True
            Catch ex As Exception
                If Not silenzionsoConErrore Then
                    MsgBox_Fatto.Error(Nothing, Traduci("Impossibile terminare tutte le istanze del programma") & CrLf() & nomeEseguibileCorrente & CrLfDoppio() & ex.Message, False)
                End If
                esito = False
            End Try

            If Not esito And stopConErrore Then
                Environment.Exit(99)
            End If

            Return esito
        End Function

        ''' <summary>
        ''' Prevents a second copy of this executable in the current session. ContaProcessi counts
        ''' the other same-named processes in the session and fills _parametri, which the parameter
        ''' comparison below needs, so it must run first.
        ''' </summary>
        Public Shared Sub IstanzaSingolaNellaSessione(ByVal silent As Boolean, Optional ByVal cmdArgs As String() = Nothing)
            Dim nomeEseguibileCorrente As String = System.Reflection.Assembly.GetEntryAssembly.GetName.Name & ".exe"
            Dim parametriDiversi As Boolean = True
            Dim numero As Integer = ContaProcessi(nomeEseguibileCorrente, True, False, False)

            ' Without cmdArgs, any other copy in the session counts as a duplicate. With cmdArgs,
            ' only a copy whose parameters equal them does.
            If Not (cmdArgs Is Nothing) Then
                parametriDiversi = False
                Dim stringaParam As String = ""
                For index As Integer = 0 To cmdArgs.Length - 1
                    ' The arguments are joined with a space after each; the trailing space and all
                    ' double quotes are removed before comparing. For example, {"a","b"} becomes
                    ' "a b", which matches another copy started with "\"C:\app.exe\" a b".
                    stringaParam &= cmdArgs(index) & " "
                Next
                For contatore As Integer = 0 To _parametri.Length - 1
                    'Il controllo viene fatto togliendo gli apici ed altri eventuali caratteri che
                    'ho comunque visto potere variare in maniera casuale
                    If _parametri(contatore).Replace("""", "").Trim() = stringaParam.Replace("""", "").Trim Then
                        parametriDiversi = True
                        Exit For
                    End If
                Next
            End If

            ' A duplicate triggers MsgBox_Fatto.Stop when silent is False, or a direct exit with
            ' code 99 when silent is True.
            If parametriDiversi Then

                If numero > 0 Then
                    If silent = False Then
                        MsgBox_Fatto.Stop(Nothing, Traduci("L'applicazione") & TraApici(nomeEseguibileCorrente, "'", "'", True) & Traduci("è già in esecuzione"), True)
                    Else
                        System.Environment.Exit(99)
                    End If
                End If
            End If
        End Sub

        ''' <summary>
        ''' Same rule as IstanzaSingolaNellaSessione, but the count covers every session, so copies
        ''' run by other users also count as duplicates.
        ''' </summary>
        Public Shared Sub IstanzaSingolaInTuttoIlSistema(ByVal silent As Boolean, Optional ByVal cmdArgs As String() = Nothing)
            Dim nomeEseguibileCorrente As String = System.Reflection.Assembly.GetEntryAssembly.GetName.Name & ".exe"
            Dim numero As Integer = ContaProcessi(nomeEseguibileCorrente, False, False, False)
            Dim parametriDiversi As Boolean = True

            If Not (cmdArgs Is Nothing) Then
                parametriDiversi = False
                Dim stringaParam As String = ""
                For index As Integer = 0 To cmdArgs.Length - 1
                    stringaParam &= cmdArgs(index) & " "
                Next
                For contatore As Integer = 0 To _parametri.Length - 1
                    'Il controllo viene fatto togliendo gli apici ed altri eventuali caratteri che
                    'ho comunque visto potere variare in maniera casuale
                    If _parametri(contatore).Replace("""", "").Trim() = stringaParam.Replace("""", "").Trim Then
                        parametriDiversi = True
                        Exit For
                    End If
                Next
            End If

            If parametriDiversi Then
                If numero > 0 Then
                    If silent = False Then
                        MsgBox_Fatto.Stop(Nothing, Traduci("L'applicazione") & TraApici(nomeEseguibileCorrente, "'", "'", True) & Traduci("è già in esecuzione"), True)
                    Else
                        System.Environment.Exit(99)
                    End If
                End If
            End If
        End Sub

#End Region

#Region " ContaProcessi "

        ''' <summary>
        ''' Stores the new working date in memory first, then, when a configuration connection
        ''' exists, writes it with the manual flag to the user's row for the current environment. A
        ''' missing row skips the write without an error.
        ''' </summary>
        Public Shared Sub WorkdateChange(ByVal data As DateTime, ByVal automatic As Boolean, ByVal sender As Object)

            _workdate = data
            ' An automatic date is not manual, so Workdate will go back to following today's date.
            _workdateManual = Not automatic

            If Not ConfigurationDatabase Is Nothing Then
                Dim utenzaDettaglio As FdCfgNomiUtenti_AmbientiDiEsecuzione = New FdCfgNomiUtenti_AmbientiDiEsecuzione(Env.ConfigurationDatabase, Env.ConfigurationDataset.CfgNomiUtenti_AmbientiDiEsecuzione)
                If utenzaDettaglio.Read(User.Name, User.CurrentExecutionEnvironment.Name) Then
                    utenzaDettaglio.Row.WorkDate = data
                    utenzaDettaglio.Row.WorkDateManual = Not automatic
                    utenzaDettaglio.Commit()
                End If
            End If
            ' Raised whether or not the database write happened.
            RaiseEvent WorkdateChanged(sender, Nothing)

        End Sub

        ''' <summary>
        ''' Reads one value from the VellelioPackage.xml in the given folder. A missing file returns
        ''' the fixed text "Non esiste ancora" instead of raising an error.
        ''' </summary>
        Public Shared Function ReadVellelioPackagexml(ByVal pathPackageXML As String, ByVal tagName As String) As String

            pathPackageXML = Path.Combine(pathPackageXML, FileVellelioPackageXML)

            Dim ds As New DataSet
            If File.Exists(pathPackageXML) Then
                ds.ReadXml(pathPackageXML)
                ' The first table must hold exactly one row; otherwise the error is reported
                ' through FdMsgBox.ErrorProgram.
                If Not ds.Tables.Item(0).Rows.Count = 1 Then
                    FdMsgBox.ErrorProgram("Nel file" & Shortcut.TraApici(pathPackageXML, "'", "'", True) & ", relativo alla versione del package esiste più di un record", True)
                End If
                ' The tag name is a column of the first table. An unknown name makes the column
                ' lookup throw to the caller.
                Return ds.Tables.Item(0).Rows(0).Item(tagName).ToString
            Else
                Return "Non esiste ancora"
            End If

        End Function

        ''' <summary>
        ''' Returns the build time written into the entry assembly's PE header. It reads only the
        ''' first 2048 bytes of the file, so the header pointer found at offset 60 must land within
        ''' that block.
        ''' </summary>
        Public Shared Function GetCurrentProgramCompilationDatetime() As Date
            ' Il file AssemblyInfo.vb contiene:
            ' <Assembly: AssemblyVersion("1.0.*")>
            ' Utilizzando tale syntax viene autonumerato ad ogni compilazione.
            ' Usato solo qua

            Dim percorsoEseguibile As String = System.Reflection.Assembly.GetEntryAssembly.Location
            ' 2048 bytes cover the DOS header and the PE header of an ordinary executable.
            Dim Buffer As Byte() = New Byte(2047) {}

            Dim flusso As Stream = Nothing

            Try

                flusso = New FileStream(percorsoEseguibile, FileMode.Open, FileAccess.Read)
                ' A single Read call is assumed to fill the buffer. The Finally block closes the
                ' stream even if the read throws.
                flusso.Read(Buffer, 0, 2048)

            Finally

                If Not (flusso Is Nothing) Then
                    flusso.Close()
                End If

            End Try

            ' PE_HEADER + 8 is our date
            ' 60 0x3c = pointer offset to PE_HEADER (Because of the ms-dos stub)
            '  8 - Jump across PE\0\0 and the WORD for Machine type
            ' DWORD = 4 bytes
            ' WORD  = 2 bytes
            ' PE_HEADER->Machine (WORD) = 2 bytes
            ' PE_HEADER->NumberOfSections (WORD) = 2 bytes
            ' PE_HEADER->TimeDateStamp (DWORD) = 4 bytes      <---*****
            Dim PE_HEADER As Integer = BitConverter.ToInt32(Buffer, 60)
            ' The value read is a signed 32-bit count of seconds from 1970 UTC.
            Dim SecondsSince1970 As Integer = BitConverter.ToInt32(Buffer, PE_HEADER + 8)

            ' The Unix epoch. Adding the seconds gives the build moment in UTC.
            Dim BuildDatetime As New Date(1970, 1, 1, 0, 0, 0)

            BuildDatetime = BuildDatetime.AddSeconds(SecondsSince1970)
            ' Only the whole hours of the local offset are added, so an offset such as +5:30 moves
            ' the time by 5 hours.
            BuildDatetime = BuildDatetime.AddHours(System.TimeZone.CurrentTimeZone.GetUtcOffset(BuildDatetime).Hours)
            Return BuildDatetime

        End Function

#Region " CONTA PROCESSI "

        ''' <summary>
        ''' Counts the other running processes with the given name in the current session; an empty
        ''' name stands for this executable.
        ''' </summary>
        Public Shared Function ContaProcessiNellaSessione(ByVal nomeProcesso_StringEmptyPerProcessoCorrente As String) As Integer
            Return ContaProcessi(nomeProcesso_StringEmptyPerProcessoCorrente, True, False, False)
        End Function

        ''' <summary>
        ''' Counts the other running processes with the given name across all sessions.
        ''' </summary>
        Public Shared Function ContaProcessiInTuttoIlSistema(ByVal nomeProcesso_StringEmptyPerProcessoCorrente As String) As Integer
            Return ContaProcessi(nomeProcesso_StringEmptyPerProcessoCorrente, False, False, False)
        End Function

        ''' <summary>
        ''' Turns the WMI record of each process with the given name into rows of the form "session;
        ''' process; property; value; ". The current process's session and process ids are shown as
        ''' negative numbers to mark them.
        ''' </summary>
        Public Shared Function TutteLeProprietaDiUnProcesso(ByVal nomeProcesso_StringEmptyPerProcessoCorrente As String) As String()
            ' Called only to fill _tutteLeProprieta with the MOF text of every matching process,
            ' the current one included. The count it returns is ignored.
            ContaProcessi(nomeProcesso_StringEmptyPerProcessoCorrente, False, True, False)

            Dim risultato As String() = New String(-1) {}
            Dim indiceRisultato As Integer = 0
            Dim sessione As String
            Dim processo As String
            Dim proprieta As String()
            Dim coppia As String()
            Dim posizione As Integer

            For indice As Integer = 0 To _tutteLeProprieta.Length - 1
                _tutteLeProprieta(indice) = _tutteLeProprieta(indice).Replace(CrLf(), "")
                _tutteLeProprieta(indice) = _tutteLeProprieta(indice).Replace(vbCr, "")
                _tutteLeProprieta(indice) = _tutteLeProprieta(indice).Replace(vbLf, "")
                _tutteLeProprieta(indice) = _tutteLeProprieta(indice).Replace(vbTab, "")
                ' Every space is removed, including the spaces inside values such as paths or
                ' command lines.
                _tutteLeProprieta(indice) = _tutteLeProprieta(indice).Replace(" ", "")

                ' Keeps only the text between the braces. Cutting one character before "}" also
                ' drops the ";" that ends the last property, so the split below has no empty
                ' trailing piece.
                posizione = _tutteLeProprieta(indice).IndexOf("{")
                If posizione > 0 Then
                    _tutteLeProprieta(indice) = _tutteLeProprieta(indice).Substring(posizione + 1)
                End If
                posizione = _tutteLeProprieta(indice).IndexOf("}")
                If posizione > 0 Then
                    _tutteLeProprieta(indice) = _tutteLeProprieta(indice).Substring(0, posizione - 1)
                End If

                ' Each piece is expected to be one Name=Value pair; the array grows by the number
                ' of pairs of this process.
                proprieta = _tutteLeProprieta(indice).Split(";"c)
                ReDim Preserve risultato(indiceRisultato + proprieta.Length - 1)

                sessione = ""
                processo = ""
                For k As Integer = 0 To proprieta.Length - 1
                    coppia = proprieta(k).Split("="c)
                    If coppia(0).ToLower = "sessionid" Then
                        sessione = coppia(1).Trim(""""c)
                    End If
                    If coppia(0).ToLower = "processid" Then
                        processo = coppia(1).Trim(""""c)
                    End If
                Next

                ' Negation marks the current process's session and process ids; for example
                ' process 4321 appears as "-4321". Other processes keep positive ids.
                If sessione = _miaSessione Then
                    sessione = (CInt(sessione) * -1).ToString()
                End If
                If processo = _mioProcesso Then
                    processo = (CInt(processo) * -1).ToString()
                End If

                ' Every property of the process gets its own row, prefixed with that process's
                ' session and id.
                For l As Integer = 0 To proprieta.Length - 1
                    coppia = proprieta(l).Split("="c)
                    risultato(indiceRisultato) = sessione & "; "
                    risultato(indiceRisultato) &= processo & "; "
                    risultato(indiceRisultato) &= coppia(0) & "; "
                    risultato(indiceRisultato) &= coppia(1).Trim(""""c) & "; "
                    indiceRisultato += 1
                Next
            Next

            Return risultato
        End Function

        ''' <summary>
        ''' Runs ContaProcessi for the given name across all sessions and returns the parameter
        ''' strings it left in _parametri, with the current process's own parameters never included.
        ''' </summary>
        Public Shared Function ParametriDiUnProcesso(ByVal nomeProcesso_StringEmptyPerProcessoCorrente As String, ByVal escludiParametriProcessoCorrente As Boolean) As String()
            ContaProcessi(nomeProcesso_StringEmptyPerProcessoCorrente, False, escludiParametriProcessoCorrente, False)
            Return _parametri
        End Function

        ''' <summary>
        ''' Conta tutti i processi <b>escluso</b> quello in <b>corso</b>
        ''' </summary>
        ''' <param name="nomeProcesso_StringEmptyPerProcessoCorrente"></param>
        ''' <param name="soloNellaSessione"></param>
        ''' <param name="proprieta"></param>
        ''' <param name="escludiParametriProcessoCorrente"></param>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Private Shared Function ContaProcessi(ByVal nomeProcesso_StringEmptyPerProcessoCorrente As String, ByVal soloNellaSessione As Boolean, Optional ByVal proprieta As Boolean = False, Optional ByVal escludiParametriProcessoCorrente As Boolean = False) As Integer

            ' Names are compared in lower case; WMI's Name property of each process is lowered
            ' too.
            nomeProcesso_StringEmptyPerProcessoCorrente = nomeProcesso_StringEmptyPerProcessoCorrente.ToLower()

            Dim linea As String
            Dim pathEseguibile As String

            ' An empty name means this executable: the entry assembly name plus ".exe".
            If nomeProcesso_StringEmptyPerProcessoCorrente = "" Then
                nomeProcesso_StringEmptyPerProcessoCorrente = System.Reflection.Assembly.GetEntryAssembly.GetName.Name.ToLower() & ".exe"
            End If
            Dim numeroTrovatiInTutto As Integer = 0
            Dim numeroTrovatiNellaSessioneCorrente As Integer = 0
            ' The current process id is compared as a string, since the WMI values are read as
            ' strings as well.
            Dim appoId As Integer = Process.GetCurrentProcess.Id
            Dim idProcessoCorrente As String = appoId.ToString()

            Dim nomeEseguibileCorrente As String = System.Reflection.Assembly.GetEntryAssembly.GetName.Name & ".exe"
            Dim sessionID As String = ""
            Dim idDelTrovato As String
            Dim sessioneDelTrovato As String
            Dim nomeDelTrovato As String

            Dim processoCorrente As ManagementClass = New ManagementClass("Win32_Process")

            ' Both shared arrays are rebuilt on every call, so they reflect only the latest scan.
            _tutteLeProprieta = New String(-1) {}
            _parametri = New String(-1) {}

            ' First scan: only the current process's session id, used by the session count. If the
            ' current process is not found, sessionID stays empty.
            For Each p As ManagementObject In processoCorrente.GetInstances()

                ' A process whose properties cannot be read is skipped rather than stopping the
                ' scan.
                Try
                    idDelTrovato = p.GetPropertyValue("ProcessID").ToString()

                    If idProcessoCorrente = idDelTrovato Then
                        sessionID = p.GetPropertyValue("SessionID").ToString()
                        Exit For
                    End If
                Catch ex As Exception

                End Try

            Next p

            ' Second scan over every process. Matching names are counted when they are not the
            ' current process, and their MOF text and parameters are collected according to the
            ' flags.
            For Each p As ManagementObject In processoCorrente.GetInstances()

                Try
                    nomeDelTrovato = p.GetPropertyValue("Name").ToString.ToLower
                    idDelTrovato = p.GetPropertyValue("ProcessID").ToString()
                    sessioneDelTrovato = p.GetPropertyValue("SessionID").ToString()
                    ' _____________________________________________________________
                    If nomeDelTrovato = nomeProcesso_StringEmptyPerProcessoCorrente Then
                        If idDelTrovato <> idProcessoCorrente Then
                            ' The per-session count is a subset of the overall count; both exclude
                            ' the current process.
                            If sessioneDelTrovato = sessionID Then
                                numeroTrovatiNellaSessioneCorrente += 1
                            End If
                            numeroTrovatiInTutto += 1
                        End If
                        ' MOF text is collected for the current process too, which lets
                        ' TutteLeProprietaDiUnProcesso mark it with negative ids.
                        If proprieta Then
                            ReDim Preserve _tutteLeProprieta(_tutteLeProprieta.Length)
                            _tutteLeProprieta(_tutteLeProprieta.Length - 1) = p.GetText(TextFormat.Mof)
                        End If
                        ' Parameters are collected only for other processes. The string shape
                        ' matches the one KillAltreIstanzeProcessoCorrente builds, so both methods
                        ' compare the same text.
                        If Not escludiParametriProcessoCorrente AndAlso idDelTrovato <> idProcessoCorrente Then
                            pathEseguibile = p.GetPropertyValue("ExecutablePath").ToString()
                            linea = p.GetPropertyValue("CommandLine").ToString()
                            ReDim Preserve _parametri(_parametri.Length)
                            _parametri(_parametri.Length - 1) = linea.Replace(pathEseguibile, "").Replace("""""" & " ", "")
                        End If
                    End If
                Catch ex As Exception

                End Try

            Next p

            ' Saved for TutteLeProprietaDiUnProcesso, which runs after this call and compares
            ' against them.
            _miaSessione = sessionID
            _mioProcesso = idProcessoCorrente

            ' The flag chooses which of the two counts is returned; neither count includes the
            ' current process.
            If soloNellaSessione Then
                Return numeroTrovatiNellaSessioneCorrente
            Else
                Return numeroTrovatiInTutto
            End If

        End Function

#End Region

#End Region

#Region " ESPORTAZIONI "

        ''' <summary>
        ''' DES decryption of a Base64 text with an eight-byte key taken from the start of
        ''' sEncryptionKey and a fixed IV. Every failure returns "-1" instead of raising an error,
        ''' and Initialize treats that as a damaged licence.
        ''' </summary>
        Public Shared Function Decrypt(ByVal stringToDecrypt As String, ByVal sEncryptionKey As String) As String
            Dim key() As Byte = {}
            Dim IV() As Byte = {&H12, &H34, &H56, &H78, &H90, &HAB, &HCD, &HEF}
            ' This first allocation is replaced by the decoded Base64 bytes before it is used.
            Dim inputByteArray(stringToDecrypt.Length) As Byte
            Try
                ' Only the first eight characters are used. DES needs exactly eight key bytes, so
                ' a key whose first characters do not encode to eight UTF-8 bytes makes
                ' CreateDecryptor throw and the method returns "-1".
                key = System.Text.Encoding.UTF8.GetBytes(Left(sEncryptionKey, 8))
                Dim des As New DESCryptoServiceProvider()
                ' Text that is not valid Base64 throws here and also returns "-1".
                inputByteArray = Convert.FromBase64String(stringToDecrypt)
                Dim ms As New MemoryStream()
                ' Decrypted bytes are written through the CryptoStream into the MemoryStream; the
                ' IV must be the same eight bytes used for encryption.
                Dim cs As New CryptoStream(ms, des.CreateDecryptor(key, IV), CryptoStreamMode.Write)
                cs.Write(inputByteArray, 0, inputByteArray.Length)
                ' Flushing the final block checks and strips the padding; bad padding throws,
                ' which again returns "-1".
                cs.FlushFinalBlock()
                Dim encoding As System.Text.Encoding = System.Text.Encoding.UTF8
                ' The plaintext is decoded as UTF-8, so the licence lines arrive with their
                ' original line breaks.
                Return encoding.GetString(ms.ToArray)
            Catch e As Exception
                Return "-1"
            End Try

        End Function

#End Region


    End Class

End Namespace
