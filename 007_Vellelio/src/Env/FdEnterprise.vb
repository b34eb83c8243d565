Imports System.IO
Imports Vellelio.Data
Imports Vellelio.Env.Common

Namespace Env
    ''' <summary>
    ''' Accesso a informazioni, risorse e funzionalità inerenti la configurazione Enterprise del profilo impresa
    ''' </summary>
    Public Class FdEnterprise

        ''' <summary>
        ''' Percorso di sistema di rete della Enterprise utilizzata
        ''' </summary>
        Public Shared ReadOnly Property Path() As String
            Get
                ' Falls back to the installation default path when the machine settings are
                ' missing or do not hold an enterprise path.
                If FdMachineUserSettings.IsConfigured AndAlso Not FdMachineUserSettings.DataRow.IsEnterprisePathNull Then
                    Return FdMachineUserSettings.DataRow.EnterprisePath
                Else
                    Return FdEnv.MachineInstallationDefaultPath
                End If
            End Get
        End Property

#Region "Directories"

        ''' <summary>
        ''' Percorso di un directory di sistema specifico
        ''' </summary>
        ''' <param name="directory">directory di sistema</param>
        Public Shared Function GetDirectoryPath(ByVal directory As FdEnv.Directories) As String
            Return GetDirectoryPath(Path, directory)
        End Function

        ''' <summary>
        ''' Percorso di un directory di sistema specifico
        ''' </summary>
        ''' <param name="enterprisePath">percorso di sistema della Enterprise</param>
        ''' <param name="directory">directory di sistema</param>
        Public Shared Function GetDirectoryPath(ByVal enterprisePath As String, ByVal directory As FdEnv.Directories) As String
            ' The enum member name is used as the folder name. For example, "C:\X" with
            ' Configuration gives "C:\X\Configuration".
            Return enterprisePath & System.IO.Path.DirectorySeparatorChar & directory.ToString()
        End Function

        ''' <summary>
        ''' Percorso di un directory di sistema data risorse specifico
        ''' </summary>
        ''' <param name="directory">directory di sistema</param>
        Public Shared Function GetResourcesDirectoryPath(ByVal directory As FdEnv.ResourcesDirectories) As String
            Return GetResourcesDirectoryPath(Path, directory)
        End Function

        ''' <summary>
        ''' Percorso di un directory di sistema data risorse specifico
        ''' </summary>
        ''' <param name="enterprisePath">percorso di sistema della Enterprise</param>
        ''' <param name="directory">directory di sistema</param>
        Public Shared Function GetResourcesDirectoryPath(ByVal enterprisePath As String, ByVal directory As FdEnv.ResourcesDirectories) As String
            ' Resource folders sit one level under Resources. For example, "C:\X" with Icons gives
            ' "C:\X\Resources\Icons".
            Return GetDirectoryPath(enterprisePath, FdEnv.Directories.Resources) & System.IO.Path.DirectorySeparatorChar & directory.ToString
        End Function

#End Region

#Region "Users"

        ''' <summary>
        ''' Nome della WorkStation corrente
        ''' </summary>
        Public Shared ReadOnly Property WorkStationName() As String
            Get
                ' The name comes from the local machine configuration if present, else the Windows
                ' computer name. Every workstation and user lookup below depends on this value.
                Return If(FdMachineUserConfiguration.IsConfigured, FdMachineUserConfiguration.DataRow.Name, FdEnv.MachineName)
            End Get
        End Property

        ''' <summary>
        ''' La WorkStation corrente
        ''' </summary>
        Public Shared ReadOnly Property WorkStation() As FdEnterpriseSchema.WorkStationsRow
            Get
                ' Returns Nothing until FdEnterpriseConfiguration.Read has filled WorkStations, or
                ' when no row has this name.
                Return FdEnterpriseConfiguration.DataSet.WorkStations.FindByName(WorkStationName)
            End Get
        End Property

        ''' <summary>
        ''' Determina se la WorkStation corrente è stata configurata nella Enterprise
        ''' </summary>
        Public Shared ReadOnly Property IsWorkStationConfigured() As Boolean
            Get
                Return (WorkStation IsNot Nothing)
            End Get
        End Property

        ''' <summary>
        ''' Utente corrente della Enterprise
        ''' </summary>
        Public Shared ReadOnly Property User() As FdEnterpriseSchema.UsersRow
            Get
                ' Resolves only when exactly one user row is linked to this workstation name. No
                ' match or several matches give Nothing.
                Return FdEnterpriseConfiguration.FindUserByWorkstationName(WorkStationName)
            End Get
        End Property

        ''' <summary>
        ''' Determina se un utente è stato collegato nella Enterprise
        ''' </summary>
        Public Shared ReadOnly Property IsLogged() As Boolean
            Get
                Return (User IsNot Nothing)
            End Get
        End Property

        ''' <summary>
        ''' Collega la workstation ad un utente della Enterprise se le credenziali fornite sono valide
        ''' </summary>
        ''' <param name="userName">nome utente</param>
        ''' <param name="userPassword">nome password</param>
        Public Shared Sub Login(ByVal userName As String, ByVal userPassword As String)

            ' Re-reads the shared configuration database so the check against other workstations
            ' uses the current links.
            FdEnterpriseConfiguration.Read()

            Dim prompt As String

            Dim userRow As FdEnterpriseSchema.UsersRow = FdEnterpriseConfiguration.DataSet.Users.FindByName(userName)

            If userRow Is Nothing Then
                prompt = "L'Utente " & userName & " non è stato trovato."
                Throw New FdEnvEnterpriseLoginException(prompt)
            End If

            ' Rejects a user already linked to a different workstation. A link to this same
            ' workstation, compared case-insensitively, is accepted as a re-login.
            If FdEnterpriseConfiguration.IsUserLogin(userRow) And Not FdEnterpriseConfiguration.IsUserLogin(userRow, WorkStationName) Then
                prompt = "L'Utente " & userName & " è attualmente connesso alla Workstation " & userRow.WorkstationName
                If userRow.WorkStationsRow.IsMachineNameNull Then
                    prompt &= "."
                Else
                    prompt &= " sul Computer " & userRow.WorkStationsRow.MachineName & "."
                End If
                Throw New FdEnvEnterpriseLoginException(prompt)
            End If

            Dim workStationUserPassword As String
            ' A null stored password counts as empty, so an empty password matches a user without
            ' one.
            If userRow.IsUserPasswordNull() Then
                workStationUserPassword = String.Empty
            Else
                workStationUserPassword = userRow.UserPassword
            End If

            If workStationUserPassword <> userPassword Then Throw New FdEnvEnterpriseLoginException("La password dell'utente " & userName & " non è corretta.")

            ' The links are written only after the name, workstation and password checks have all
            ' passed.
            LoginUpdate(userRow)

        End Sub

        ''' <summary>
        ''' Aggiorna le informazioni della Enterprise riguardanti l'utente e la workstation corrente
        ''' </summary>
        Public Shared Sub LoginUpdate(ByVal user As FdEnterpriseSchema.UsersRow)

            Dim flagCommit As Boolean = False

            ' Writes to the database only when the workstation link or machine name actually
            ' changed, so a repeated login with identical data causes no write.
            If user.IsWorkstationNameNull OrElse user.WorkstationName <> WorkStationName Then
                user.WorkstationName = WorkStationName
                flagCommit = True
            End If

            ' WorkStationsRow is the parent row through the data set relation, so a workstation
            ' row with this name must exist.
            If user.WorkStationsRow.IsMachineNameNull OrElse user.WorkStationsRow.MachineName <> FdEnv.MachineName Then
                user.WorkStationsRow.MachineName = FdEnv.MachineName
                flagCommit = True
            End If

            If flagCommit Then FdEnterpriseConfiguration.Write()

        End Sub

        ''' <summary>
        ''' Scollega la workstation corrente da un utente della Enterprise
        ''' </summary>
        ''' <remarks>
        ''' Qualunque utente sulla workstation sarà scollegato.
        ''' </remarks>
        Public Shared Sub Logout()
            ' Needs both a configured current workstation and a logged-in user. If either is
            ' missing, the property is Nothing and this call throws.
            WorkStation.SetMachineNameNull()
            User.SetWorkstationNameNull()
            FdEnterpriseConfiguration.Write()
        End Sub

#End Region

        ''' <summary>
        ''' Determina se il database di default è stato configurato per poter essere utilizzato da un utente della Enterprise
        ''' </summary>
        ''' <remarks>
        ''' Specializzazione del metodo FaEnterprise.User.IsDatabaseDefault
        ''' </remarks>
        Public Shared Function IsDatabaseDefaultConfigured() As Boolean
            ' The short-circuit keeps User from being dereferenced when nobody is logged in.
            Return IsLogged AndAlso Not User.IsDatabaseDefaultNameNull()
        End Function

    End Class
End Namespace
