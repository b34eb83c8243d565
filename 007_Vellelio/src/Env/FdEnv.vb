Imports System
Imports System.IO
Imports System.Environment
Imports System.Runtime
Imports System.Reflection
Imports Vellelio.Data
Imports Vellelio.Env.Common

Namespace Env
    ''' <summary>
    ''' Modulo che contiene funziontà di sistema inerenti lo sviluppo di software con la piattaforma Vellelio.
    ''' </summary>
    Public Module FdEnv

        ''' <summary>
        ''' Produttore/Company: Vellelio
        ''' </summary>
        Public Const Company As String = "Vellelio"

        ''' <summary>
        ''' Prodotto: Vellelio Framework
        ''' </summary>
        Public Const Product As String = "Vellelio Framework"

        ''' <summary>
        ''' ID Prodotto: 8000
        ''' </summary>
        Public Const ProductID As Integer = 8000

        ''' <summary>
        ''' Release del prodotto
        ''' </summary>
        Public Const ProductRelease As String = "2003"

        ''' <summary>
        ''' Copyright: Vellelio S.r.l.
        ''' </summary>
        Public Const Copyright As String = "Copyright © 2010 Vellelio S.r.l.  All rights reserved.  "

        ''' <summary>
        ''' Copyright dell'applicazione da utilizzare in modifica quella proveniente dall'assembly
        ''' </summary>
        Public ApplicationModifiedCopyright As String = Copyright

        ''' <summary>
        ''' Titolo dell'applicazione da utilizzare in modifica quella proveniente dall'assembly
        ''' </summary>
        Public ApplicationModifiedTitle As String = "VellelioFramework .net Application"

        ''' <summary>
        ''' Descrizione dell'applicazione da utilizzare in modifica quella proveniente dall'assembly
        ''' </summary>
        Public ApplicationModifiedDescription As String = "Loading application... please wait."

        ''' <summary>
        ''' Versione dell'applicazione da utilizzare in modifica quella proveniente dall'assembly
        ''' </summary>
        Public ApplicationModifiedVersion As String = "15.1.1"

        ''' <summary>
        ''' Marchio: Vellelio.net
        ''' </summary>
        Public Const Trademark As String = "Vellelio.net"

#Region "Application"

        ''' <summary>
        ''' Assemblamento dell'applicazione.
        ''' </summary>
        Public ReadOnly Property ApplicationAssemby() As System.Reflection.Assembly
            Get
                ' GetEntryAssembly is Nothing when the entry point is not a managed executable.
                ' The Application properties then use their modified values.
                Return System.Reflection.Assembly.GetEntryAssembly
            End Get
        End Property

        ''' <summary>
        ''' Copyright dell'applicazione utilizzando quella proveniente dall'assembly o quella modificata.
        ''' </summary>
        Public ReadOnly Property ApplicationCopyright() As String
            Get
                Dim copyrightText As String = ""
                If ApplicationAssemby IsNot Nothing Then
                    Dim copyrightAttribute As AssemblyCopyrightAttribute = CType(AssemblyCopyrightAttribute.GetCustomAttribute(ApplicationAssemby, GetType(AssemblyCopyrightAttribute)), AssemblyCopyrightAttribute)
                    If copyrightAttribute IsNot Nothing Then copyrightText = copyrightAttribute.Copyright
                End If
                If copyrightText = "" Then
                    Return ApplicationModifiedCopyright.Replace("2010", "2010-" & Now.Year.ToString)
                Else
                    Return copyrightText
                End If
            End Get
        End Property

        ''' <summary>
        ''' Titolo dell'applicazione utilizzando quella proveniente dall'assembly o quella modificata.
        ''' </summary>
        Public ReadOnly Property ApplicationTitle() As String
            Get
                Dim titleText As String = ""
                If ApplicationAssemby IsNot Nothing Then
                    Dim title As AssemblyTitleAttribute = CType(AssemblyTitleAttribute.GetCustomAttribute(ApplicationAssemby, GetType(AssemblyTitleAttribute)), AssemblyTitleAttribute)
                    If title IsNot Nothing Then titleText = title.Title
                End If
                If titleText = "" Then
                    Return ApplicationModifiedTitle
                Else
                    Return titleText
                End If
            End Get
        End Property

        ''' <summary>
        ''' Descrizione dell'applicazione utilizzando quella proveniente dall'assembly o quella modificata.
        ''' </summary>
        Public ReadOnly Property ApplicationDescription() As String
            Get
                Dim descriptionText As String = ""
                If ApplicationAssemby IsNot Nothing Then
                    Dim description As AssemblyDescriptionAttribute = CType(AssemblyDescriptionAttribute.GetCustomAttribute(ApplicationAssemby, GetType(AssemblyDescriptionAttribute)), AssemblyDescriptionAttribute)
                    If description IsNot Nothing Then descriptionText = description.Description
                End If
                If descriptionText = "" Then
                    Return ApplicationModifiedDescription
                Else
                    Return descriptionText
                End If
            End Get
        End Property

        ''' <summary>
        ''' Versione dell'applicazione utilizzando quella proveniente dall'assembly o quella modificata.
        ''' </summary>
        Public ReadOnly Property ApplicationVersion() As String
            Get
                Dim versionText As String = ""
                If versionText = "" Then
                    Return ApplicationModifiedVersion
                Else
                    Return versionText
                End If
            End Get
        End Property

        ''' <summary>
        ''' Nome del eseguibile senza estensione 
        ''' (Corrisponde al titolo dell'applicazione se il titolo non è stato modificato)
        ''' </summary>
        Public ReadOnly Property ApplicationName() As String
            Get
                ' FriendlyName is normally the executable file name. For example, "Gestione.exe"
                ' gives "Gestione", which also names the per-application data folder.
                Return System.IO.Path.GetFileNameWithoutExtension(System.AppDomain.CurrentDomain.FriendlyName.Replace("|", "."))
            End Get
        End Property

#End Region

#Region "Machine & User"

        ''' <summary>
        ''' Il nome del computer locale
        ''' </summary>
        Public ReadOnly Property MachineName() As String
            Get
                Return Environment.MachineName
            End Get
        End Property

        ''' <summary>
        ''' Il nome dell'utente corrente che ha sessione attiva sulla macchina
        ''' </summary>
        Public ReadOnly Property MachineUserName() As String
            Get
                Return Environment.UserName
            End Get
        End Property

#End Region

#Region "Directories"

        ''' <summary>
        ''' Percorso di default utilizzato in fase di installazione.
        ''' </summary>
        Public ReadOnly Property MachineInstallationDefaultPath() As String
            Get
                ' Uses the root of the system drive plus the Company constant. For example,
                ' "C:\Windows\system32" gives "C:\" followed by Company.
                Return Directory.GetDirectoryRoot(Environment.SystemDirectory) & FdEnv.Company
            End Get
        End Property

        ''' <summary>
        ''' Percorso negli files dell'utente dove viene salvato
        ''' </summary>
        Public ReadOnly Property MachineUserPath() As String
            Get
                ' Per-user roaming folder, separate from the per-application folder used by
                ' FdApplicationData.
                Return System.Environment.GetFolderPath(System.Environment.SpecialFolder.ApplicationData) & Path.DirectorySeparatorChar & FdEnv.Company
            End Get
        End Property

        ''' <summary>
        ''' Direcotry di sistema
        ''' </summary>
        Public Enum Directories As Integer
            ''' <summary>
            ''' Member names are used literally as folder names by FdEnterprise.GetDirectoryPath, so
            ''' renaming a member changes the folder looked for on disk.
            ''' </summary>
            Bin
            Applications
            Configuration
            DataSources
            Helps
            Library
            Resources
            ScriptsSql
            Setups
        End Enum

        ''' <summary>
        ''' Direcotry di di Resources di sistema
        ''' </summary>
        Public Enum ResourcesDirectories As Integer
            ''' <summary>
            ''' Member names are used literally as folder names under Resources.
            ''' </summary>
            Documentation
            Icons
            Images
            Library
            Samples
            Templates
        End Enum

#End Region

#Region "Lettura/Inizializzazione della configurazione"

        ''' <summary>
        ''' Profili di lettura
        ''' </summary>
        Public Enum ReadTypes As Integer
            ''' <summary>
            ''' Legge solo la configurazione locale
            ''' </summary>
            LocalConfiguration
            ''' <summary>
            ''' Legge la configurazione dei utenze e database, e crea una connessioen utente allo workstation
            ''' </summary>
            Authentication
            ''' <summary>
            ''' Legge l'intera configurazione, crea la connessione utente allo workstation, e apre la connessione a al database utilizzato
            ''' </summary>
            EntireConfiguration
        End Enum

#Region "Database Default"

        Private _databaseDefault As FdDatabase
        ''' <summary>
        ''' Database di default nel caso d'uso di un database solo
        ''' </summary>
        Public Property DatabaseDefault() As FdDatabase
            Get
                Return _databaseDefault
            End Get
            Set(ByVal value As FdDatabase)
                _databaseDefault = value
            End Set
        End Property

        ''' <summary>
        ''' DataSet di default caricato
        ''' </summary>
        Public Property DataSetDefault() As DataSet
            Get
                Return _datasetDefault
            End Get
            Set(ByVal value As DataSet)
                _datasetDefault = value
            End Set
        End Property
        Private _datasetDefault As DataSet

        ''' <summary>
        ''' This holds the table of the shared configuration data set. It stays the same instance
        ''' because FdEnterpriseConfiguration.Read clears and refills it.
        ''' </summary>
        Private WithEvents _EnterpriseDatabases As FdEnterpriseSchema.DatabasesDataTable = FdEnterpriseConfiguration.DataSet.Databases

        ''' <summary>
        ''' Riga del database di default configurato nell utenza
        ''' </summary>
        Public ReadOnly Property EnterpriseDatabaseDefault() As FdEnterpriseSchema.DatabasesRow
            Get
                If FdEnterprise.IsDatabaseDefaultConfigured Then
                    ' Returns Nothing when the user's default database name is not among the
                    ' configured databases.
                    Return FdEnterpriseConfiguration.DataSet.Databases.FindByName(FdEnterprise.User.DatabaseDefaultName)
                Else
                    Return Nothing
                End If
            End Get
        End Property

        ''' <summary>
        ''' Restituisce la riga del database specificato
        ''' </summary>
        ''' <param name="databaseName">nome del database</param>
        Public Function GetEnterpriseDatabase(ByVal databaseName As String) As FdEnterpriseSchema.DatabasesRow
            GetEnterpriseDatabase = FdEnterpriseConfiguration.DataSet.Databases.FindByName(databaseName)
            ' Throws instead of returning Nothing, so callers never receive an empty row.
            If GetEnterpriseDatabase Is Nothing Then Throw New ApplicationException(String.Format("Il database {0} non è stato configuato.", databaseName))
        End Function

#End Region

        ''' <summary>
        ''' Legge le parti di configurazione specificate
        ''' </summary>
        Public Sub Read()
            Read(ReadTypes.EntireConfiguration)
        End Sub

        ''' <summary>
        ''' Legge le parti di configurazione specificate
        ''' </summary>
        Public Sub Read(ByVal readType As ReadTypes)

            ' Lettura impostazioni locali
            FdMachineUserSettings.Read()
            ' Local settings are read first because FdEnterprise.Path and WorkStationName depend
            ' on them.
            FdMachineUserConfiguration.Read()

            ' The enterprise settings file is required in every read mode, including
            ' LocalConfiguration.
            If Not FdEnterpriseSettings.Read() Then Throw New FdEnvEnterpriseSettingsFileMissingException

            If readType = ReadTypes.Authentication Or readType = ReadTypes.EntireConfiguration Then
                'Lettura configurazione enterprise
                If Not FdEnterpriseConfiguration.Read() Then Throw New FdEnvEnterpriseConfigurationDatabaseMissingException

                ' Controllo esistenza WorkStation configurata
                If FdEnterprise.WorkStation Is Nothing Then Throw New FdEnvEnterpriseWorkstationMissingException

                ' Login utente default sulla workstation
                If Not FdEnterprise.IsLogged Then
                    ' With Windows authentication, the Windows user name logs in with an empty
                    ' password. The user must exist and have no password or a null password.
                    If FdEnterprise.WorkStation.WindowsAuthentication Then
                        ' A failed login throws FdEnvEnterpriseLoginException, which Initialize
                        ' shows like the other FdEnvException errors.
                        FdEnterprise.Login(MachineUserName, String.Empty)
                    Else
                        Throw New FdEnvEnterpriseWorkstationConnectException
                    End If
                Else
                    ' An already linked user only has the workstation and machine name refreshed.
                    FdEnterprise.LoginUpdate(FdEnterprise.User)
                End If

                ' Apertura database default se configurato
                If readType = ReadTypes.EntireConfiguration Then
                    ' EntireConfiguration requires a default database. Authentication stops after
                    ' the login.
                    If Not FdEnterprise.IsDatabaseDefaultConfigured Then Throw New FdEnvEnterpriseDatabaseDefaultException
                    ' EnterpriseDatabaseDefault is Nothing when the configured name matches no
                    ' database row.
                    _databaseDefault = New FdDatabase(EnterpriseDatabaseDefault)
                End If

            End If

        End Sub

        ''' <summary>
        ''' Inizializza la configurazione utilizzando il profilo di lettura specificato
        ''' </summary>
        ''' <param name="showSpashScreen">visualizza la splash screen durante la lettura</param>
        ''' <remarks>Se ci sono errori, visualizza un Message Box con il messaggio di errore</remarks>
        Public Sub Initialize(Optional ByVal showSpashScreen As Boolean = False)
            Initialize(ReadTypes.EntireConfiguration, showSpashScreen)
        End Sub

        ''' <summary>
        ''' Inizializza la configurazione utilizzando il profilo di lettura specificato
        ''' </summary>
        ''' <param name="readType">tipo di profilo da utilizzare</param>
        ''' <param name="showSpashScreen">visualizza la splash screen durante la lettura</param>
        ''' <remarks>Se ci sono errori, visualizza un Message Box con il messaggio di errore</remarks>
        Public Sub Initialize(ByVal readType As ReadTypes, Optional ByVal showSpashScreen As Boolean = False)
            ' Only FdEnvException is caught and shown. Other exceptions propagate after Finally
            ' has closed the splash screen.
            Try
                If showSpashScreen Then UI.FdSplashScreen.Show()
                Read(readType)
            Catch ex As FdEnvException
                ' After the message, Initialize returns normally, so the caller cannot tell from
                ' the call whether reading succeeded.
                FdMsgBox.ErrorWarning(ex.Message, True)
            Finally
                If showSpashScreen Then UI.FdSplashScreen.Close()
            End Try
        End Sub

        ''' <summary>
        ''' Termina l'applicazione
        ''' </summary>
        Public Sub Quit()
            Quit(0)
        End Sub

        ''' <summary>
        ''' Termina l'applicazione restituendo il codice di uscita specificato
        ''' </summary>
        ''' <param name="exitCode">codice di uscita</param>
        Public Sub Quit(ByVal exitCode As Integer)
            ' Ends the process at once. Finally blocks around the calling code do not run.
            Environment.Exit(exitCode)
        End Sub

#End Region

#Region "VellelioFramework"

        ''' <summary>
        ''' Versione della Base VellelioFramework
        ''' </summary>
        ''' <value>Version</value>
        Public ReadOnly Property Version() As Version
            Get
                Return Util.FdAssembly.GetAssemblyVersion(FdFramework.VellelioDllFileName)
            End Get
        End Property

#End Region

#Region "Microsoft"

        ''' <summary>
        ''' Versione del Data Access Component installato sulla macchina
        ''' </summary>
        Public ReadOnly Property MDACVersion() As Version
            Get
                Dim dataAccessKey As Microsoft.Win32.RegistryKey
                dataAccessKey = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("Software\Microsoft\DataAccess")
                ' A missing registry key or value surfaces as NullReferenceException.
                Try
                    Return New Version(dataAccessKey.GetValue("FullInstallVer").ToString)
                Finally
                    If dataAccessKey IsNot Nothing Then dataAccessKey.Close()
                End Try
            End Get
        End Property

        ''' <summary>
        ''' Percosro di installazione del Microsoft .NET Framework
        ''' </summary>
        Public ReadOnly Property NETFrameworkInstallRoot() As String
            Get
                Dim NETFrameworkKey As Microsoft.Win32.RegistryKey
                NETFrameworkKey = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("Software\Microsoft\.NETFramework")
                Try
                    Return NETFrameworkKey.GetValue("InstallRoot").ToString
                Finally
                    If NETFrameworkKey IsNot Nothing Then NETFrameworkKey.Close()
                End Try
            End Get
        End Property

        ''' <summary>
        ''' Percorso di installazione del Microsoft .NET Framework SDK
        ''' </summary>
        ''' <exception cref="System.ApplicationException">.NET Framework SDK 1.1 non installato</exception>
        Public ReadOnly Property NETFrameworkSDKInstallRoot() As String
            Get
                Dim NETFrameworkKey As Microsoft.Win32.RegistryKey
                NETFrameworkKey = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("Software\Microsoft\.NETFramework")
                Try
                    ' A missing key or value is reported as ApplicationException instead of
                    ' NullReferenceException.
                    Return NETFrameworkKey.GetValue("sdkInstallRootv1.1").ToString
                Catch ex As NullReferenceException
                    Throw New ApplicationException("Il Microsoft .NET Framework SDK 1.1 non è stato installato.")
                Finally
                    If NETFrameworkKey IsNot Nothing Then NETFrameworkKey.Close()
                End Try
            End Get
        End Property

        ''' <summary>
        ''' Percorso di installazione del Microsoft .NET Framework Runtime Library 
        ''' </summary>
        Public ReadOnly Property NETFrameworkRuntimeDirectory() As String
            Get
                Return System.Runtime.InteropServices.RuntimeEnvironment.GetRuntimeDirectory()
            End Get
        End Property

        ''' <summary>
        ''' Versione di Microsoft Internet Explorer installato
        ''' </summary>
        Public ReadOnly Property IEVersion() As Version
            Get
                Dim IEKey As Microsoft.Win32.RegistryKey
                IEKey = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("Software\Microsoft\Internet Explorer")
                Try
                    Return New Version(IEKey.GetValue("Version").ToString)
                Finally
                    If IEKey IsNot Nothing Then IEKey.Close()
                End Try
            End Get
        End Property

#End Region

        ''' <summary>
        ''' Visualizza la finenestra relativa alla versione dell'applicazione
        ''' </summary>
        ''' <remarks>Reference to UI.AboutForm</remarks>
        Public Sub ShowAboutDialog()
            ShowAboutDialog(Nothing)
        End Sub

        ''' <summary>
        ''' Visualizza la finenestra relativa alla versione dell'applicazione
        ''' </summary>
        ''' <param name="owner">form che funge da owner della nuova form</param>
        Public Sub ShowAboutDialog(ByVal owner As System.Windows.Forms.IWin32Window)
            Dim aboutForm As New UI.FdAboutForm()
            aboutForm.ShowDialog(owner)
            ' ShowDialog does not dispose the form, so it is disposed here after the dialog
            ' closes.
            aboutForm.Dispose()
            aboutForm = Nothing
        End Sub

    End Module

    ''' <summary>
    ''' Errore di accesso all'ambiente Enterprise.
    ''' </summary>
    Public MustInherit Class FdEnvException : Inherits ApplicationException
        ''' <summary>
        ''' Base for the errors that Initialize catches and shows in a message box.
        ''' </summary>
        Public Sub New(ByVal message As String)
            MyBase.New(message)
        End Sub
    End Class

    Public Class FdEnvEnterpriseSettingsFileMissingException : Inherits FdEnvException
        Public Sub New()
            ' The message uses FilePath as it is when the exception is created, which is the path
            ' of the last Read.
            MyBase.New("File configurazione Enterprise non trovato in " & FdEnterpriseSettings.FilePath)
        End Sub
    End Class

    Public Class FdEnvEnterpriseConfigurationDatabaseMissingException : Inherits FdEnvException
        Public Sub New()
            MyBase.New("Database Enterprise non trovato in " & FdEnterprise.GetDirectoryPath(FdEnv.Directories.Configuration))
        End Sub
    End Class

    Public Class FdEnvEnterpriseWorkstationMissingException : Inherits FdEnvException
        Public Sub New()
            MyBase.New("La WorkStation " & FdEnterprise.WorkStationName & " non è stata trovata.")
        End Sub
    End Class

    Public Class FdEnvEnterpriseLoginException : Inherits FdEnvException
        Public Sub New(ByVal prompt As String)
            ' Every login error starts with the same first line, followed by the specific reason.
            MyBase.New("Login fallito." & vbNewLine & prompt)
        End Sub
    End Class

End Namespace
