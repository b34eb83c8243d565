' Loads the execution environments assigned to the current user name from the configuration
' database into an in-memory table, and gives filtered views of that table. LoadUserData caches
' per name: every property calls it first, and it queries only on an explicit reload or a name
' change. Switching environment moves the in-use flag in the database, commits, reloads, and then
' resets the global Env state so it can reinitialize. LoadUserSettings resolves connection
' settings from a file, from Env fallbacks, from saved copies or from a dialog, and ends the
' process if the user cancels.
Imports SelveLia
Imports SelveLia.DB
Imports System.IO
Imports System.Xml.Serialization
Imports Vellelio.Data
Imports Vellelio.Configuration
Imports Vellelio.Windows
Imports System.Windows.Forms
Imports System.Xml

Namespace Configuration
Public Class UserClass

    ''' <summary>
    ''' Holds the UserExecutionEnvironments table that LoadUserData fills and every environment
    ''' property reads.
    ''' </summary>
    Private _dstUser As UserSchema
    ''' <summary>
    ''' Supplies the table that SetCurrentExecutionEnvironment edits and commits through its row
    ''' wrapper.
    ''' </summary>
    Private _dstMain As SelveLia.DB.FdDataset
    ''' <summary>
    ''' Becomes True only when the query returned at least one row, and is cleared again on failure
    ''' or by an environment change.
    ''' </summary>
    Private _userDataLoaded As Boolean
    ''' <summary>
    ''' Name the cached data was last loaded for; "***" is stored after an empty result so that the
    ''' next call sees a different name and queries again.
    ''' </summary>
    Private _previousName As String = ""
    Public Property PreviousName() As String
        Get
            Return _previousName
        End Get
        Set(ByVal value As String)
            _previousName = value
        End Set
    End Property
    ''' <summary>
    ''' Defaults to the Windows logon name of the process.
    ''' </summary>
    Private _name As String = Environment.UserName
    Public Property Name() As String
        Get
            Return _name
        End Get
        Set(ByVal value As String)
            _name = value
        End Set
    End Property
    Private _shadowUser As Boolean = False
    Public Property ShadowUser() As Boolean
        Get
            Return _shadowUser
        End Get
        Set(ByVal value As Boolean)
            _shadowUser = value
        End Set
    End Property
    Private _settingsFileName As String
    Public Property SettingsFileName() As String
        Get
            Return _settingsFileName
        End Get
        Set(ByVal value As String)
            _settingsFileName = value
        End Set
    End Property


    Private _settings As SettingsClass = Nothing
    Public ReadOnly Property Settings() As SettingsClass
        Get
            Return _settings
        End Get
    End Property

    ''' <summary>
    ''' Fills _dstUser for the current Name; reload forces a query even when cached data exists.
    ''' </summary>
    Private Sub LoadUserData(Optional ByVal reload As Boolean = False)

        ' Each call starts with the error flag clear, so LoadUserDataError reflects only the
        ' latest attempt.
        _loadUserDataError = False

        ' Cached case: data for this very name is already loaded, so nothing is queried.
        If reload = False AndAlso _userDataLoaded AndAlso Name = _previousName Then
            Exit Sub
        End If


        ' When this is False the method does nothing at all; after a failed query _previousName
        ' already equals Name and _userDataLoaded is False, so later calls skip until reload is
        ' passed or Name changes.
        If reload = True OrElse Name <> _previousName Then
            _previousName = Name
            Dim q As New FdQuery(Env.ConfigurationDatabase, 30)
            Try
                q.CommandText = "SELECT  CfgAmbientiDiEsecuzione.AmbienteDiEsecuzione AS Name "
                q.CommandText &= " , CfgAmbientiDiEsecuzione.Descrizione AS Description "
                q.CommandText &= " , CfgNomiUtenti_AmbientiDiEsecuzione.Attivo AS IsActive "
                q.CommandText &= " , CfgNomiUtenti_AmbientiDiEsecuzione.AmbienteDiEsecuzioneInUso AS InUse "
                q.CommandText &= " , CfgNomiUtenti_AmbientiDiEsecuzione.CambioDiIdentitaAmmesso AS IdentityChangeAllowed "
                q.CommandText &= " , CfgNomiUtenti_AmbientiDiEsecuzione.NomeUtenteInUso AS LastIdentity "
                q.CommandText &= " , CfgNomiUtenti_AmbientiDiEsecuzione.DeployMnemonicoDatabase AS DeployMnemonicoDatabase"
                q.CommandText &= " , CfgNomiUtenti_AmbientiDiEsecuzione.Personalita AS Personalita "

                q.CommandText &= " FROM  CfgNomiUtenti_AmbientiDiEsecuzione INNER JOIN"
                q.CommandText &= "       CfgAmbientiDiEsecuzione ON CfgNomiUtenti_AmbientiDiEsecuzione.AmbienteDiEsecuzione = CfgAmbientiDiEsecuzione.AmbienteDiEsecuzione"
                ' Quotes in the name are doubled so it stays inside the SQL literal, e.g. a'b
                ' becomes 'a''b'.
                q.CommandText &= " WHERE CfgNomiUtenti_AmbientiDiEsecuzione.NomeUtente = '" & Replace(Name, "'", "''") & "'"

                q.Execute()
                If q.Count = 0 Then
                    _previousName = "***"
                Else
                    _userDataLoaded = True
                End If
                ' The table is cleared before the export, so it holds only this query's rows, and
                ' an empty result leaves it empty.
                Me._dstUser.UserExecutionEnvironments.Clear()
                q.Export(Me._dstUser.UserExecutionEnvironments)

                Exit Sub
            Catch ex As Exception

                ' Any failure empties the cached rows and marks the data as not loaded before a
                ' message is built.
                Dim mex As String = ""
                Me._dstUser.UserExecutionEnvironments.Clear()
                _userDataLoaded = False
                Dim dir As String = System.IO.Path.Combine(System.Environment.GetFolderPath(System.Environment.SpecialFolder.ApplicationData), "Vellelio")
                ' The pattern matches the settings file together with any saved copies whose names
                ' extend it.
                Dim files() As String = System.IO.Directory.GetFiles(dir, "Vellelio310System.xml*.*")
                Dim fileFin As String = System.IO.Path.Combine(dir, "Vellelio310System.xml")
                ' With automatic credentials, the settings file is deleted only when saved copies
                ' also exist; with manually entered credentials, the stored password file is
                ' deleted instead.
                If Env.User.RichiestiUserPasswordSQLManualmente = False Then
                    If files.Length > 1 Then
                        mex = "La configurazione del file" & TraApici("Vellelio310System.xml") & "non specifica correttamente l'accesso al database di configurazione 'SelveLia'" & CrLf() & "Tale file verrà eliminato." & _
                                              CrLfDoppio() & "Riavviare il programma e configurare, o selezionare tra quelli già esistenti, un nuovo file '.XML' nella videata iniziale" & CrLfDoppio()
                        System.IO.File.Delete(fileFin)
                    Else
                        mex = "Il collegamento al server, in questo momento, non è attivo." & CrLfDoppio() & "OPPURE" & CrLfDoppio() & "La configurazione del file" & TraApici("Vellelio310System.xml") & "non specifica correttamente l'accesso al database di configurazione 'SelveLia'" & CrLfDoppio()
                    End If
                    mex += ex.Message

                Else
                    mex = "L'utente e la password specificati manualmente o da file salvato precedentemente non permettono l'accesso al Database." & CrLfDoppio()
                    mex += "L'eventuale file di memorizzazione di utente e password verrà cancellato." & CrLfDoppio()
                    mex += "Riavviare il programma ed inserire un utente ed una password validi" & CrLfDoppio()
                    If File.Exists(Env.PasswordCriptataPathEFile) Then File.Delete(Env.PasswordCriptataPathEFile)
                End If
                ' The flag is set before the message box is shown, so callers can read
                ' LoadUserDataError once the message returns.
                _loadUserDataError = True
                FdMsgBox.ErrorProgram(mex, True)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Returns False when the name is not among the loaded rows or the commit fails; on success the
    ''' in-use flag moves from the current environment to the requested one and the cache is
    ''' reloaded.
    ''' </summary>
    Friend Function SetCurrentExecutionEnvironment(ByVal executionEnvironment As String) As Boolean
        If Me._dstUser.UserExecutionEnvironments.FindByName(executionEnvironment) Is Nothing Then
            Return False
        End If
        Dim row As New FdCfgNomiUtenti_AmbientiDiEsecuzione(Env.ConfigurationDatabase, Me._dstMain.CfgNomiUtenti_AmbientiDiEsecuzione)
        row.LoadByPrimaryKeys(Name, Nothing)
        ' The old row is cleared before the new one is set, so choosing the environment already in
        ' use leaves it marked in use.
        If CurrentExecutionEnvironment IsNot Nothing AndAlso row.Find(Name, CurrentExecutionEnvironment.Name) Then
            row.Row.AmbienteDiEsecuzioneInUso = False
        End If
        If row.Find(Name, executionEnvironment) Then
            row.Row.AmbienteDiEsecuzioneInUso = True
        End If
        Try
            row.Commit()
            ' Reload is forced because Name is unchanged and the cached rows still carry the old
            ' InUse values.
            LoadUserData(True)
        Catch ex As Exception
            Return False
        End Try
        Return True
    End Function

    ''' <summary>
    ''' Order matters: the database change comes first, then the Env flag, the shared Env.User cache
    ''' and the database-loaded flag are cleared, so that Env.Initialize rebuilds from the new
    ''' environment instead of reusing cached state.
    ''' </summary>
    Public Function CurrentExecutionEnvironmentChange(ByVal executionEnvironment As String) As Boolean

        If Not SetCurrentExecutionEnvironment(executionEnvironment) Then Return False
        Env._isInitialized = False
        Env.User._userDataLoaded = False
        Env.User._previousName = ""
        DatabaseClass.databasesForExecutionEnvironmentInUse_Loaded = False
        Env.Initialize(executionEnvironment, False)
        Return True
    End Function
    ''' <summary>
    ''' Returns Nothing when no loaded row has that name.
    ''' </summary>
    Public Function FindEnvironment(ByVal executionEnvironment As String) As UserSchema.UserExecutionEnvironmentsRow
        LoadUserData()
        Return Me._dstUser.UserExecutionEnvironments.FindByName(executionEnvironment)
    End Function
    Public ReadOnly Property ActiveExecutionEnvironments() As UserSchema.UserExecutionEnvironmentsRow()
        Get
            LoadUserData()
            Return Me._dstUser.UserExecutionEnvironments.Select("IsActive = 1")
        End Get
    End Property
    ''' <summary>
    ''' Falls back in stages: the first active row marked in use, otherwise the first active row,
    ''' otherwise Nothing.
    ''' </summary>
    Public ReadOnly Property CurrentExecutionEnvironment() As UserSchema.UserExecutionEnvironmentsRow
        Get
            LoadUserData()
            Dim col() As System.Data.DataRow
            col = Me._dstUser.UserExecutionEnvironments.Select("IsActive = 1 AND InUse = 1")
            If col.Length > 0 Then
                Return col(0)
            End If
            If Me.ActiveExecutionEnvironments.Length > 0 Then
                Return Me.ActiveExecutionEnvironments(0)
            End If
            Return Nothing
        End Get
    End Property

    ''' <summary>
    ''' Unlike CurrentExecutionEnvironment, this has no fallback: zero or several active in-use rows
    ''' give Nothing.
    ''' </summary>
    Public ReadOnly Property Personalita() As String
        Get
            LoadUserData()
            Dim col() As System.Data.DataRow
            col = Me._dstUser.UserExecutionEnvironments.Select("IsActive = 1 AND InUse = 1")
            If col.Length = 1 Then
                Return DirectCast(col(0), UserSchema.UserExecutionEnvironmentsRow).Personalita
            End If
            Return Nothing
        End Get
    End Property

    ''' <summary>
    ''' Friend lets code in the same assembly write the value, while callers outside it only read
    ''' it.
    ''' </summary>
    Friend _searchConfigurationSourceUser As String = ""
    Public ReadOnly Property SearchConfigurationSourceUser() As String
        Get
            Return Me._searchConfigurationSourceUser
        End Get
    End Property

    Friend _messageDateShowed As Boolean

    Public Property MessageDateShowed() As Boolean
        Get
            Return _messageDateShowed
        End Get
        Set(ByVal value As Boolean)
            _messageDateShowed = value
        End Set
    End Property

    ''' <summary>
    ''' Exactly one active, in-use row is required. A null column gives "SelveLia", and zero or
    ''' several matching rows give an empty string.
    ''' </summary>
    Public ReadOnly Property DeployMnemonicoDatabase() As String
        Get
            LoadUserData()
            Dim eu As UserSchema.UserExecutionEnvironmentsRow
            Dim col() As System.Data.DataRow
            col = Me._dstUser.UserExecutionEnvironments.Select("IsActive = 1 AND InUse = 1")
            If col.Length = 1 Then
                eu = col(0)
                If Not eu.IsDeployMnemonicoDatabaseNull Then Return eu.DeployMnemonicoDatabase
                Return "SelveLia"
            End If
            Return String.Empty
        End Get
    End Property


    ''' <summary>
    ''' Written by LoadUserData, which sets it False at the start of each call and True when the
    ''' query throws.
    ''' </summary>
    Friend _loadUserDataError As Boolean = False
    Public ReadOnly Property LoadUserDataError() As Boolean
        Get
            Return _loadUserDataError
        End Get
    End Property


    Friend _richiestiUserPasswordSQLManualmente As Boolean = False

    Public Property RichiestiUserPasswordSQLManualmente() As Boolean
        Get
            Return _richiestiUserPasswordSQLManualmente
        End Get
        Set(ByVal value As Boolean)
            _richiestiUserPasswordSQLManualmente = value
        End Set
    End Property

    ''' <summary>
    ''' Reads _settings only on the first call; later calls keep the existing object but still run
    ''' the recovery steps when the server name is blank.
    ''' </summary>
    Public Sub LoadUserSettings(ByVal settingsFileName As String)
        Me._settingsFileName = settingsFileName
        If _settings Is Nothing Then
            ' The comparison ignores case, so "no" and "No" also select the Env fallback values
            ' instead of reading a file.
            If Env.SettingsPath.ToUpper <> "NO" Then
                _settings = SettingsClass.Read(settingsFileName)
            Else
                _settings = New SettingsClass
                _settings.ServerName = Env.XML_Senza_ServerName
                _settings.ConfigurationDatabaseName = Env.XML_Senza_ConfigurationDatabaseName
                _settings.AuthenticationType = Env.XML_Senza_AuthenticationType
                _settings.SQLUser = Env.XML_Senza_SQLUser
                _settings.SQLPassword = Env.XML_Senza_SQLPassword
                _settings.AliasUser = Env.XML_Senza_AliasUser
            End If
        End If

        Dim files() As String
        Dim fileFind As Boolean
        Dim dir As String
        ' Recovery runs when no settings were obtained or the server name is empty.
        If _settings Is Nothing OrElse _settings.ServerName = String.Empty Then

            dir = IO.Path.GetDirectoryName(settingsFileName)
            ' Saved copies sit beside the settings file, named "Vellelio310System.xml#" plus a
            ' suffix.
            files = IO.Directory.GetFiles(dir, "Vellelio310System.xml#*")

            fileFind = False
            ' Zero copies open the settings form; one copy is restored without asking; several
            ' copies are offered in a selection dialog.
            Select Case files.Length
                Case 0 'nessun ricupero
                    fileFind = True
                Case 1 'un modo per ricuperare la configurazione, nessuna richiesta scelta
                    Dim dir2 As String = IO.Path.GetDirectoryName(files(0))
                    Dim settingsFileName2 As String = IO.Path.Combine(dir2, "Vellelio310System.xml")
                    ' The copy overwrites the main settings file before that file is read.
                    IO.File.Copy(files(0), settingsFileName2, True)
                    _settings = SettingsClass.Read(settingsFileName2)
                Case Is > 1 'più modi per ricuperare la configurzione, aprire finestra di richiesta scelta
                    Dim risp As DialogResult = SettingsClass.ChangeServer(files, True)
                    Select Case risp
                        ' Retry falls through to the settings form; OK or Yes reads the file
                        ' chosen in the dialog; any other result ends the process.
                        Case DialogResult.Retry
                            fileFind = True
                        Case DialogResult.OK, DialogResult.Yes
                            _settings = SettingsClass.Read(SettingsClass.CurrentFileConfiguration)
                        Case Else
                            Environment.Exit(0)
                    End Select
            End Select
            If fileFind Then
                'Forzatura della apertura della finestra di impostazione
                Dim settingsForm As New SettingsForm
                Dim esito As DialogResult = settingsForm.ShowDialog()
                ' OK saves the form's settings to the original file name; Yes reads that file
                ' again; any other result ends the process.
                If esito = DialogResult.OK Then
                    _settings = settingsForm.FdSettings
                    _settings.Save(settingsFileName)
                ElseIf esito = DialogResult.Yes Then
                    _settings = SettingsClass.Read(settingsFileName)
                Else
                    Environment.Exit(0)
                End If
                ' The form is disposed only on the OK and Yes paths, because the other path has
                ' already exited.
                settingsForm.Dispose()
            End If
        End If
        ' Missing settings end the process, while a blank server name only shows an error and lets
        ' execution continue.
        If _settings Is Nothing Then
            FdMsgBox.ErrorProgram("Non è stata caricata nessuna configurazione valida.", True)
            Environment.Exit(0)
        ElseIf _settings.ServerName = String.Empty Then
            FdMsgBox.ErrorProgram("Non è stato indicato il nome del server di database.", True)
        End If
    End Sub

    ''' <summary>
    ''' Both datasets start empty; the first environment property read triggers the database query.
    ''' </summary>
    Sub New()
        _dstUser = New UserSchema
        _dstMain = New SelveLia.DB.FdDataset
        Me._userDataLoaded = False
    End Sub

End Class
End Namespace
