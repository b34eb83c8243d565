Imports System.Security.Principal

Namespace Security
''' <summary>
''' Impersonates a user
''' </summary>
Public Class FdWindowsImpersonation
    ''' <summary>
    ''' The ordinals here differ from the native LOGON32 values, so Logon maps each member
    ''' explicitly instead of casting.
    ''' </summary>
    Public Enum LogonTypes
        NewCredentials 'Use this logon type with explicit credentials to change the security context of the user without requiring the calling thread to log off and then log back on. The new logon session has the same local identifier, but uses different credentials for other network connections.
        Interactive 'Has access you would expect for an interactive user. Systems administers typically use it to do maintenance tasks. This is intended for users who will be interactively using the machine, such as a person who is connecting to a terminal server.
        Network 'Designed for high performance servers to authenticate clear text passwords. LogonUser does not cache credentials for this logon type.
        NetworkCleartext ' Allows the caller to pass a clear text password, Windows NT uses the logon process's credential map to obtain credentials from an authentication package to create an access token. This enables a single access token to represent both the client name and credentials passed for authentication through the use of a network logon.
        Batch ' Intended for batch servers. Processes executing on this account can be given extra privileges such as ‘log on as a batch job’. The last parameter is an out parameter that receives the handle to the primary token that represents the specified user. You can use the primary token to create a user process; however, the process will not be able to create a user interface unless a valid windowstation/desktop pair is also associated with the process. If you do not specify a windowstation/desktop pair in the in parameter lpStartupInfo when calling the CreateProcessWithToken function, the new process does not receive a windowstation/desktop pair, and as a result will be unable to create a user interface unless it creates and associates a windowstation and desktop with itself.
        Service 'Designed for services. Processes executing under this account can be given extra privileges such as ‘log on as a service.’ You can use the token received through the lpToken out parameter to create a user process; however, the process will be unable to create a user interface unless a valid windowstation/desktop pair is also associated with the process. Just as with the ‘Batch’ logon type, if you do not specify a windowstation/desktop pair in the in parameter lpStartupInfo when calling CreateProcessWithToken, the new process does not receive a windowstation/desktop pair, and as a result will be unable to create a user interface unless it creates and associates a windowstation and desktop with itself.
        Unlock 'Has the same level of access as a user logging on interactively.
    End Enum
    '
    Private token As IntPtr = IntPtr.Zero
    ''' <summary>
    ''' The token handle belongs to this instance and is released only by Logoff.
    ''' </summary>
    Private identity As WindowsIdentity
    Private context As WindowsImpersonationContext
    '
    Public Sub New()
        MyBase.New()
    End Sub
    ''' <summary>
    ''' Logon (windows)
    ''' </summary>
    ''' <param name="domain">Dominio (0=local machine)</param>
    ''' <param name="user">Username</param>
    ''' <param name="password">Password</param>
    ''' <param name="type">Tipo di logon</param>
    ''' <remarks></remarks>
    Public Sub Logon(ByVal domain As String, ByVal user As String, ByVal password As String, ByVal type As LogonTypes)
        ' Ends any impersonation and closes any previous token first, so repeated Logon calls
        ' don't pile up open handles.
        Logoff()
        '
        Dim _LogonProvider As FdWin32.LogonProviders = FdWin32.LogonProviders.LOGON32_PROVIDER_WINNT50
        '
        Dim _LogonType As FdWin32.LogonTypes
        Select Case type
            Case LogonTypes.NewCredentials
                _LogonType = FdWin32.LogonTypes.LOGON32_LOGON_NEW_CREDENTIALS
            Case LogonTypes.Interactive
                _LogonType = FdWin32.LogonTypes.LOGON32_LOGON_INTERACTIVE
            Case LogonTypes.Network
                _LogonType = FdWin32.LogonTypes.LOGON32_LOGON_NETWORK
            Case LogonTypes.NetworkCleartext
                _LogonType = FdWin32.LogonTypes.LOGON32_LOGON_NETWORK_CLEARTEXT
            Case LogonTypes.Batch
                _LogonType = FdWin32.LogonTypes.LOGON32_LOGON_BATCH
            Case LogonTypes.Service
                _LogonType = FdWin32.LogonTypes.LOGON32_LOGON_SERVICE
            Case LogonTypes.Unlock
                _LogonType = FdWin32.LogonTypes.LOGON32_LOGON_UNLOCK
        End Select
        '
        If Not FdWin32.LogonUser(user, domain, password, _LogonType, _LogonProvider, token) Then
            Throw New System.ComponentModel.Win32Exception
        End If
        '
        identity = New WindowsIdentity(token)
    End Sub

    ''' <summary>
    ''' Inizia impersonificazione
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub Impersonate()
        ' A previous impersonation is ended first, so there is only ever one context to undo.
        Undo()
        ' Requires a successful Logon. The context is kept so Undo can restore the original
        ' identity.
        context = WindowsIdentity.Impersonate(token)
    End Sub
    ''' <summary>
    ''' Annulla impersonificazione
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub Undo()
        ' Calling Undo without an active impersonation does nothing.
        If context Is Nothing Then Exit Sub
        '
        context.Undo()
        context = Nothing
    End Sub
    ''' <summary>
    ''' Termina impersonificazione e disconnette utente
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub Logoff()
        ' Impersonation must end before the token handle is closed.
        Undo()
        If Not (identity Is Nothing) Then
            identity.Dispose()
            identity = Nothing
        End If
        If token <> IntPtr.Zero Then
            FdWin32.CloseHandle(token)
            ' Zeroing the field makes a second Logoff skip CloseHandle.
            token = IntPtr.Zero
        End If
    End Sub
End Class
End Namespace
