Namespace Security
''' <summary>
''' Functions for the Windows Credential Management API.
''' </summary>
Public Class FdCredentials

    ''' <summary>
    ''' Types of stored credentials.
    ''' </summary>
    Public Enum CredentialTypes
        ''' <summary>
        ''' Stored domain credentials.
        ''' </summary>
        Domain
        ''' <summary>
        ''' Stored generic (user-defined) credentials.
        ''' </summary>
        Generic
        ''' <summary>
        ''' Credentials entered for the start of a process.
        ''' </summary>
        RunAs
    End Enum

#Region " Constructors "

    ''' <summary>
    ''' Creates a new instance of Credentials.
    ''' </summary>
    ''' <param name="target">The name of the target (target server or network resource) for the credentials.</param>
    ''' <exception cref="ArgumentNullException">Thrown if target null.</exception>
    ''' <exception cref="ArgumentException">Thrown if target is too long.</exception>
    ''' <exception cref="PlatformNotSupportedException">Thrown if the operating system is prior to Windows XP or Windows Server 2003 (Credential Management API not available).</exception>
    Public Sub New(ByVal target As String)
        Me.New(target, CredentialTypes.Domain)
    End Sub

    ''' <summary>
    ''' Creates a new instance of Credentials.
    ''' </summary>
    ''' <param name="target">The name of the target (target server or network resource) for the credentials.</param>
    ''' <param name="credentialType">The type of credentials.</param>
    ''' <exception cref="ArgumentNullException">Thrown if target null.</exception>
    ''' <exception cref="ArgumentException">Thrown if target is too long.</exception>
    ''' <exception cref="PlatformNotSupportedException">Thrown if the operating system is prior to Windows XP or Windows Server 2003 (Credential Management API not available).</exception>
    Public Sub New(ByVal target As String, ByVal credentialType As CredentialTypes)
        Const MinMajorVersion As Integer = 5
        Const MinMinorVersion As Integer = 1

        If Environment.OSVersion.Platform <> PlatformID.Win32NT OrElse _
                Environment.OSVersion.Version < New Version(MinMajorVersion, MinMinorVersion) Then _
            Throw New PlatformNotSupportedException("The Credential Management API requires Windows XP / Windows Server 2003 or later.")

        ' This check runs after the platform check, so on an unsupported system that exception
        ' wins even for a null target.
        If target Is Nothing Then Throw New ArgumentNullException()
        ' The limit applies to every credential type: 100 characters are accepted, 101 are
        ' rejected.
        If target.Length > FdWin32.MAX_GENERIC_TARGET_LENGTH Then Throw New ArgumentException( _
            String.Format("The target has a maximum length of {0} characters.", FdWin32.MAX_GENERIC_TARGET_LENGTH))

        Me.targetValue = target
        ' Defaults derived from the target, e.g. target "srv01" gives caption "Connect to srv01"
        ' and message "Connection to srv01". Both can be replaced through their properties.
        Me.captionValue = "Connect to " & target
        Me.messageValue = "Connection to " & target
        Me.credentialTypeValue = credentialType
    End Sub

#End Region

#Region " Properties "

    Private targetValue As String = String.Empty
    ''' <summary>
    ''' The name of the target (target server or network resource) for the credentials.
    ''' </summary>
    Public ReadOnly Property Target() As String
        Get
            Return targetValue
        End Get
    End Property

    Private captionValue As String = String.Empty
    ''' <summary>
    ''' The text of the prompt's title bar. On Windows XP / Windows Server 2003 this property is ignored and the caption is always the name of the caller's EXE file.
    ''' </summary>
    ''' <exception cref="ArgumentException">Thrown if caption too long.</exception>
    Public Property Caption() As String
        Get
            Return captionValue
        End Get
        Set(ByVal value As String)
            ' Nothing is accepted; only the length is limited.
            If Not value Is Nothing AndAlso value.Length > FdWin32.MAX_CAPTION_LENGTH Then Throw New ArgumentException( _
                String.Format("The caption has a maximum length of {0} characters.", FdWin32.MAX_CAPTION_LENGTH))
            captionValue = value
        End Set
    End Property

    Private messageValue As String = String.Empty
    ''' <summary>
    ''' The text of the prompt's message area. On Windows XP / Windows Server 2003 this property is ignored and the message is always the name of the computer.
    ''' </summary>
    ''' <exception cref="ArgumentException">Thrown if message too long.</exception>
    Public Property Message() As String
        Get
            Return messageValue
        End Get
        Set(ByVal value As String)
            If Not value Is Nothing AndAlso value.Length > FdWin32.MAX_MESSAGE_LENGTH Then Throw New ArgumentException( _
                String.Format("The message has a maximum length of {0} characters.", FdWin32.MAX_MESSAGE_LENGTH))
            messageValue = value
        End Set
    End Property

    Private bannerValue As Drawing.Bitmap = Nothing
    Private Const ValidBannerHeight As Integer = 60
    Private Const ValidBannerWidth As Integer = 320
    ''' <summary>
    ''' The banner image of the prompt. On Windows XP / Windows Server 2003 this property is ignored and the banner is always the Windows GUI logo.
    ''' </summary>
    ''' <exception cref="ArgumentException">Thrown if banner not 320 x 60 pixels.</exception>
    Public Property Banner() As Drawing.Bitmap
        Get
            Return bannerValue
        End Get
        Set(ByVal value As Drawing.Bitmap)
            If Not value Is Nothing Then
                ' The size must be exactly 320 x 60. Nothing clears the banner.
                If (value.Width <> ValidBannerWidth) Then Throw New ArgumentException(String.Format("The banner image width must be {0} pixels.", ValidBannerWidth))
                If (value.Height <> ValidBannerHeight) Then Throw New ArgumentException(String.Format("The banner image height must be {0} pixels.", ValidBannerHeight))
            End If
            bannerValue = value
        End Set
    End Property

    ''' <summary>
    ''' This StringBuilder is the native in/out buffer. Its content prefills the dialog and CredUI
    ''' writes the entered name back into it. The capacity matches the length passed to the API.
    ''' </summary>
    Private userNameValue As New Text.StringBuilder(String.Empty, FdWin32.MAX_USERNAME_LENGTH)
    ''' <summary>
    ''' The user name to be used for the credentials. On Windows XP / Windows Server 2003 this propery is ignored and the default user name is always the user name of the calling thread.
    ''' </summary>
    ''' <exception cref="ArgumentException">Thrown if user name too long.</exception>
    Public Property UserName() As String
        Get
            Return userNameValue.ToString()
        End Get
        Set(ByVal value As String)
            If Not value Is Nothing AndAlso value.Length > FdWin32.MAX_USERNAME_LENGTH Then Throw New ArgumentException( _
                String.Format("The name has a maximum length of {0} characters.", FdWin32.MAX_USERNAME_LENGTH))
            ' A new buffer replaces the old one instead of editing it; Nothing gives an empty
            ' buffer.
            userNameValue = New Text.StringBuilder(value, FdWin32.MAX_USERNAME_LENGTH)
        End Set
    End Property

    ''' <summary>
    ''' Same in/out buffer role as the user name, with MAX_PASSWORD_LENGTH as both capacity and the
    ''' length passed to CredUI.
    ''' </summary>
    Private passwordValue As New Text.StringBuilder(String.Empty, FdWin32.MAX_PASSWORD_LENGTH)
    ''' <summary>
    ''' The password to be used for the credentials.
    ''' </summary>
    ''' <exception cref="ArgumentException">Thrown if password too long.</exception>
    Public Property Password() As String
        Get
            Return passwordValue.ToString()
        End Get
        Set(ByVal value As String)
            If Not value Is Nothing AndAlso value.Length > FdWin32.MAX_PASSWORD_LENGTH Then Throw New ArgumentException( _
                String.Format("The password has a maximum length of {0} characters.", FdWin32.MAX_PASSWORD_LENGTH))
            passwordValue = New Text.StringBuilder(value, FdWin32.MAX_PASSWORD_LENGTH)
        End Set
    End Property

    ''' <summary>
    ''' Filled only by ParseUserName after Prompt or Read; it has no setter.
    ''' </summary>
    Private domainValue As New Text.StringBuilder(String.Empty, FdWin32.MAX_USERNAME_LENGTH)
    ''' <summary>
    ''' The domain to which the credentials apply.
    ''' </summary>
    Public ReadOnly Property Domain() As String
        Get
            Return domainValue.ToString()
        End Get
    End Property

    Private credentialTypeValue As CredentialTypes = CredentialTypes.Domain
    ''' <summary>
    ''' The type of credentials.
    ''' </summary>
    Public ReadOnly Property CredentialType() As CredentialTypes
        Get
            Return credentialTypeValue
        End Get
    End Property

    Private alwaysDisplayValue As Boolean = False
    ''' <summary>
    ''' Indicates if the UI should appear even if default credentials are available.
    ''' </summary>
    ''' <exception cref="ArgumentException">Thrown on attempt to set True on type other than Generic.</exception>
    Public Property AlwaysDisplay() As Boolean
        Get
            Return alwaysDisplayValue
        End Get
        Set(ByVal value As Boolean)
            ' Checked against the type fixed in the constructor. For Domain or RunAs, even setting
            ' False throws.
            If credentialTypeValue <> CredentialTypes.Generic Then Throw New ArgumentException("AlwaysDisplay is permitted only if Type is Generic.")
            alwaysDisplayValue = value
        End Set
    End Property

    Private excludeCertificatesValue As Boolean = True
    ''' <summary>
    ''' Indicates if connected certificates should be excluded from the credential dialog.
    ''' </summary>
    Public Property ExcludeCertificates() As Boolean
        Get
            Return excludeCertificatesValue
        End Get
        Set(ByVal value As Boolean)
            excludeCertificatesValue = value
        End Set
    End Property

    Private userNameReadOnlyValue As Boolean = False
    ''' <summary>
    ''' Indicates if the user name is read-only.
    ''' </summary>
    Public Property UserNameReadOnly() As Boolean
        Get
            Return userNameReadOnlyValue
        End Get
        Set(ByVal value As Boolean)
            userNameReadOnlyValue = value
        End Set
    End Property

    Private validateUsernameValue As Boolean = True
    ''' <summary>
    ''' Indicates if user name validation should be performed. On Windows XP / Windows Server 2003 this property is ignored and user name validation is always performed.
    ''' </summary>
    Public Property ValidateUsername() As Boolean
        Get
            Return validateUsernameValue
        End Get
        Set(ByVal value As Boolean)
            validateUsernameValue = value
        End Set
    End Property

    Private completeUsernameValue As Boolean = True
    ''' <summary>
    ''' Indicates if user name completion should be performed if the user name lacks the DOMAIN\ or DOMAIN/ prefix. On Windows XP / Windows Server 2003 this property is ignored and user name completion is always on.
    ''' </summary>
    Public Property CompleteUsername() As Boolean
        Get
            Return completeUsernameValue
        End Get
        Set(ByVal value As Boolean)
            completeUsernameValue = value
        End Set
    End Property

    ''' <summary>
    ''' True shows the save check box and asks for confirmation. False adds DO_NOT_PERSIST.
    ''' </summary>
    Private persistValue As Boolean = False
    ''' <summary>
    ''' Indicates if the credentials are to be saved from session to session. If this member is false, the consumer can control persistence by the use of the Save property.
    ''' </summary>
    Public Property Persist() As Boolean
        Get
            Return persistValue
        End Get
        Set(ByVal value As Boolean)
            persistValue = value
        End Set
    End Property

    ''' <summary>
    ''' Passed by reference to the prompt, so after Prompt returns it holds the user's choice.
    ''' Confirm requires it to be True.
    ''' </summary>
    Private saveCheckedValue As Boolean = False
    ''' <summary>
    ''' Gets or sets the check state of the save check box.
    ''' </summary>
    ''' <remarks>
    ''' Setting this member to false before calling Prompt causes SaveChecked to be set to true when Prompt returns true if the user chose to save their credentials.
    ''' <para></para>
    ''' On Windows XP / Windows Server 2003 if you read this member after calling Prompt it returns a read-only copy of the user's save check box selection.
    ''' </remarks>
    Public Property SaveChecked() As Boolean
        Get
            Return saveCheckedValue
        End Get
        Set(ByVal value As Boolean)
            saveCheckedValue = value
        End Set
    End Property

#End Region

#Region " Prompt "

    ''' <summary>
    ''' Displays a dialog box that fills a Credentials object with the user's information.
    ''' </summary>
    ''' <returns>
    ''' True if the user clicked OK, or false if the user clicked Cancel.
    ''' </returns>
    Public Function Prompt() As Boolean
        Return Prompt(Nothing)
    End Function

    ''' <summary>
    ''' Displays a dialog box that fills a Credentials object with the user's information.
    ''' </summary>
    ''' <param name="owner">Any object that implements Win32.IWin32Window that represents the top-level window that will own the dialog box.</param>
    ''' <returns>
    ''' True if the user clicked OK, or false if the user clicked Cancel.
    ''' </returns>
    Public Function Prompt(ByVal owner As Windows.Forms.IWin32Window) As Boolean
        Dim flags As FdWin32.CREDUI_FLAGS

        Dim i As New FdWin32.CREDUI_INFO
        i.pszCaptionText = Caption
        i.pszMessageText = Message

        ' Without an owner the handle stays zero and the dialog has no parent window.
        If Not owner Is Nothing Then i.hwndParent = owner.Handle
        ' GetHbitmap creates a GDI bitmap handle for the native dialog.
        If Not bannerValue Is Nothing Then i.hbmBanner = bannerValue.GetHbitmap()
        ' Must be set before the call, to the marshaled size of CREDUI_INFO.
        i.cbSize = System.Runtime.InteropServices.Marshal.SizeOf(i)

        flags = FdWin32.CREDUI_FLAGS.INCORRECT_PASSWORD
        If validateUsernameValue Then flags = flags Or FdWin32.CREDUI_FLAGS.VALIDATE_USERNAME
        If completeUsernameValue Then flags = flags Or FdWin32.CREDUI_FLAGS.COMPLETE_USERNAME

        ' Generic and RunAs add their own type flag; Domain adds none.
        If credentialTypeValue = CredentialTypes.Generic Then
            flags = flags Or FdWin32.CREDUI_FLAGS.GENERIC_CREDENTIALS
        ElseIf credentialTypeValue = CredentialTypes.RunAs Then
            flags = flags Or FdWin32.CREDUI_FLAGS.USERNAME_TARGET_CREDENTIALS
        End If

        If alwaysDisplayValue Then flags = flags Or FdWin32.CREDUI_FLAGS.ALWAYS_SHOW_UI
        If excludeCertificatesValue Then flags = flags Or FdWin32.CREDUI_FLAGS.EXCLUDE_CERTIFICATES

        If persistValue Then
            flags = flags Or FdWin32.CREDUI_FLAGS.SHOW_SAVE_CHECK_BOX
            ' With EXPECT_CONFIRMATION, a credential the user chose to save waits for a call to
            ' Confirm.
            flags = flags Or FdWin32.CREDUI_FLAGS.EXPECT_CONFIRMATION
        Else
            flags = flags Or FdWin32.CREDUI_FLAGS.DO_NOT_PERSIST
        End If

        ' KEEP_USERNAME makes the prefilled user name read-only in the dialog.
        If userNameReadOnlyValue Then flags = flags Or FdWin32.CREDUI_FLAGS.KEEP_USERNAME

        ' Reserved is zero and no previous auth error is passed. userNameValue, passwordValue and
        ' saveCheckedValue are updated in place by this call.
        Dim returnCode As FdWin32.CredUIPromptForCredentialsReturnCodes = FdWin32.CredUIPromptForCredentials( _
                i, _
                targetValue, _
                IntPtr.Zero, _
                0, _
                userNameValue, FdWin32.MAX_USERNAME_LENGTH, _
                passwordValue, FdWin32.MAX_PASSWORD_LENGTH, _
                saveCheckedValue, _
                flags)

        ' Cancel and every error return False without an exception, and the user name is left
        ' unparsed.
        If returnCode <> FdWin32.CredUIPromptForCredentialsReturnCodes.NO_ERROR Then Return False

        ParseUserName(userNameValue.ToString())
        Return True
    End Function

#End Region

#Region " Confirm "

    ''' <summary>
    ''' Saves a DOMAIN_PASSWORD credential when the CredUIPromptForCredentials function returns CRED_PACK_GENERIC_CREDENTIALS in its pfSave parameter.
    ''' </summary>
    ''' <param name="valid">
    ''' True if the credentials are valid, or false if the credentials are not valid.
    ''' Caller can call this member before trying to log on using the credentials and might decide not to call it again depending on the logon result.
    ''' <para></para>
    ''' If this parameter is TRUE, the credentials will be added to or updated in user's credential set.
    ''' <para></para>
    ''' If this parameter is false and the credentials existed in the default credential set, the credentials will be deleted.
    ''' </param>
    ''' <returns>
    ''' True if the function succeeded, else false.
    ''' </returns>
    Public Function Confirm(ByVal valid As Boolean) As Boolean
        ' Valid only after a prompt with Persist True in which the user ticked the save box;
        ' otherwise InvalidOperationException is thrown.
        If persistValue <> True OrElse saveCheckedValue <> True Then Throw New InvalidOperationException("Confirm non possible." & vbCrLf & "Persit must set True, SaveDisplay must be True.")

        Dim returnCode As FdWin32.CredUIConfirmCredentialsReturnCodes = FdWin32.CredUIConfirmCredentials(targetValue, valid)
        ' Failure throws using the last Win32 error, so when this method returns, the result is
        ' True.
        If returnCode <> FdWin32.CredUIConfirmCredentialsReturnCodes.NO_ERROR Then Throw New System.ComponentModel.Win32Exception()

        Return (returnCode = FdWin32.CredUIConfirmCredentialsReturnCodes.NO_ERROR)
    End Function

#End Region

#Region " Delete "

    ''' <summary>
    ''' Deletes the targe credentials.
    ''' </summary>
    ''' <exception cref="Win32Exception">Thrown to indicate the credentials were not found or there was an error.</exception>
    Public Sub Delete()
        ' The type goes through GetCRED_TYPE, so RunAs deletes a DOMAIN_PASSWORD entry. A missing
        ' entry throws.
        If Not FdWin32.CredDelete(Target, GetCRED_TYPE(), 0) Then Throw New System.ComponentModel.Win32Exception()
    End Sub

#End Region

#Region " Read "

    ''' <summary>
    ''' Reads the target credentials.
    ''' </summary>
    ''' <returns>True if the target was found.</returns>
    ''' <exception cref="Win32Exception">Thrown to indicate there was an error.</exception>
    ''' <remarks>Any previous values in the Credentials object are overwritten.</remarks>
    Public Function Read() As Boolean
        Dim p As IntPtr
        ' Declare statements record the last Win32 error, which GetLastWin32Error and the
        ' parameterless Win32Exception read. A missing entry returns False; any other failure
        ' throws.
        If Not FdWin32.CredRead(targetValue, GetCRED_TYPE(), 0, p) Then
            If System.Runtime.InteropServices.Marshal.GetLastWin32Error() = FdWin32.CredReadReturnCodes.ERROR_NOT_FOUND Then Return False
            Throw New System.ComponentModel.Win32Exception()
        End If

        Dim c As New FdWin32.CREDENTIAL
        ' The structure, including its strings, is copied into managed fields before CredFree
        ' releases the native block, so c is still usable after the free.
        c = CType(System.Runtime.InteropServices.Marshal.PtrToStructure(p, GetType(FdWin32.CREDENTIAL)), FdWin32.CREDENTIAL)
        FdWin32.CredFree(p)

        ' Only the user name and domain are refreshed. CredentialBlob is not read, so Password
        ' keeps its previous value.
        ParseUserName(c.UserName)
        c = Nothing

        Return True
    End Function

#End Region

#Region " Private "

    Private Sub ParseUserName(ByVal userName As String)
        ' Both output buffers use MAX_USERNAME_LENGTH as capacity and as the character count.
        Dim r As FdWin32.CredUIParseUserNameReturnCodes = FdWin32.CredUIParseUserName(userName, userNameValue, FdWin32.MAX_USERNAME_LENGTH, domainValue, FdWin32.MAX_USERNAME_LENGTH)
        ' ERROR_INVALID_ACCOUNT_NAME is tolerated, so a name CredUI cannot split does not fail
        ' Prompt or Read. Any other error code throws.
        If r <> FdWin32.CredUIParseUserNameReturnCodes.NO_ERROR AndAlso r <> FdWin32.CredUIParseUserNameReturnCodes.ERROR_INVALID_ACCOUNT_NAME Then Throw New System.ComponentModel.Win32Exception()
    End Sub

    Private Function GetCRED_TYPE() As FdWin32.CRED_TYPE
        ' Generic maps to GENERIC; Domain and RunAs both map to DOMAIN_PASSWORD.
        Select Case credentialTypeValue
            Case CredentialTypes.Generic
                Return FdWin32.CRED_TYPE.GENERIC
            Case Else
                Return FdWin32.CRED_TYPE.DOMAIN_PASSWORD
        End Select
    End Function

#End Region

End Class

''' <summary>
''' Native declarations for CredUI, Credential Manager and LogonUser. Enum values and structure
''' field order must match the Win32 definitions exactly.
''' </summary>
Class FdWin32

#Region " Structures "

    ''' <summary>
    ''' Field order mirrors the native CREDUI_INFO, and the strings are passed as wide-character
    ''' pointers.
    ''' </summary>
    Friend Structure CREDUI_INFO
        Public cbSize As Integer
        Public hwndParent As IntPtr
        <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.LPWStr)> _
        Public pszMessageText As String
        <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.LPWStr)> _
        Public pszCaptionText As String
        Public hbmBanner As IntPtr
    End Structure

    ''' <summary>
    ''' Unicode layout, so the LPTStr fields are read as wide strings, matching the wide API that
    ''' Declare Auto picks on NT. Field order must stay as in the native CREDENTIAL.
    ''' </summary>
    <System.Runtime.InteropServices.StructLayout(System.Runtime.InteropServices.LayoutKind.Sequential, CharSet:=System.Runtime.InteropServices.CharSet.Unicode)> _
    Friend Structure CREDENTIAL

        Public Flags As CRED_FLAGS
        Public Type As CRED_TYPE
        <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.LPTStr)> _
        Public TargetName As String
        <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.LPTStr)> _
        Public Comment As String
        Public LastWritten As System.Runtime.InteropServices.ComTypes.FILETIME
        Public CredentialBlobSize As UInt32
        Public CredentialBlob As IntPtr
        Public Persist As CRED_PERSIST
        Public AttributeCount As Int32
        Public Attributes As IntPtr
        <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.LPTStr)> _
        Public TargetAlias As String
        <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.LPTStr)> _
        Public UserName As String

    End Structure

#End Region

#Region " Enumerations "

    Friend Enum CredReadReturnCodes As Integer
        NO_ERROR = 0
        ERROR_NO_SUCH_LOGON_SESSION = 1312
        ERROR_NOT_FOUND = 1168
        ERROR_INVALID_FLAGS = 1004
    End Enum

    <Flags()> Friend Enum CREDUI_FLAGS As Integer
        INCORRECT_PASSWORD = &H1
        DO_NOT_PERSIST = &H2
        REQUEST_ADMINISTRATOR = &H4
        EXCLUDE_CERTIFICATES = &H8
        REQUIRE_CERTIFICATE = &H10
        SHOW_SAVE_CHECK_BOX = &H40
        ALWAYS_SHOW_UI = &H80
        REQUIRE_SMARTCARD = &H100
        PASSWORD_ONLY_OK = &H200
        VALIDATE_USERNAME = &H400
        COMPLETE_USERNAME = &H800
        PERSIST = &H1000
        SERVER_CREDENTIAL = &H4000
        EXPECT_CONFIRMATION = &H20000
        GENERIC_CREDENTIALS = &H40000
        USERNAME_TARGET_CREDENTIALS = &H80000
        KEEP_USERNAME = &H100000
    End Enum

    Friend Enum CredUIParseUserNameReturnCodes As Integer
        NO_ERROR = 0
        ERROR_INVALID_ACCOUNT_NAME = 1315
        ERROR_INSUFFICIENT_BUFFER = 122
        ERROR_INVALID_PARAMETER = 87
    End Enum

    Friend Enum CredUIPromptForCredentialsReturnCodes As Integer
        NO_ERROR = 0
        ERROR_CANCELLED = 1223
        ERROR_NO_SUCH_LOGON_SESSION = 1312
        ERROR_NOT_FOUND = 1168
        ERROR_INVALID_ACCOUNT_NAME = 1315
        ERROR_INSUFFICIENT_BUFFER = 122
        ERROR_INVALID_PARAMETER = 87
        ERROR_INVALID_FLAGS = 1004
    End Enum

    Public Enum CredUIConfirmCredentialsReturnCodes As Integer
        NO_ERROR = 0
        ERROR_NOT_FOUND = 1168
        ERROR_INVALID_PARAMETER = 87
    End Enum

    Friend Enum CRED_PERSIST As Integer
        CRED_PERSIST_SESSION = 1
        CRED_PERSIST_LOCAL_MACHINE = 2
        CRED_PERSIST_ENTERPRISE = 3
    End Enum

    <Flags()> Friend Enum CRED_FLAGS As Integer
        PROMPT_NOW = &H2
        USERNAME_TARGET = &H4
    End Enum

    Friend Enum CRED_TYPE As Integer
        GENERIC = 1
        DOMAIN_PASSWORD = 2
        DOMAIN_CERTIFICATE = 3
        DOMAIN_VISIBLE_PASSWORD = 4
        MAXIMUM = 5
    End Enum

    ''' <summary>
    ''' The values are the native LOGON32 numbers, not ordinals, so declaration order is irrelevant.
    ''' </summary>
    Friend Enum LogonTypes As Integer
        LOGON32_LOGON_INTERACTIVE = 2
        LOGON32_LOGON_NETWORK = 3
        LOGON32_LOGON_BATCH = 4
        LOGON32_LOGON_SERVICE = 5
        LOGON32_LOGON_NETWORK_CLEARTEXT = 8
        LOGON32_LOGON_NEW_CREDENTIALS = 9
        LOGON32_LOGON_UNLOCK = 7
    End Enum

    Friend Enum LogonProviders As Integer
        LOGON32_PROVIDER_DEFAULT = 0
        LOGON32_PROVIDER_WINNT50 = 3
        LOGON32_PROVIDER_WINNT40 = 2
        LOGON32_PROVIDER_WINNT35 = 1
    End Enum

#End Region

#Region " Constants "

    ''' <summary>
    ''' Character limits used both to validate properties and as buffer sizes passed to the native
    ''' calls.
    ''' </summary>
    Friend Const CRED_MAX_STRING_LENGTH As Integer = 256
    Friend Const CRED_MAX_CREDENTIAL_BLOB_SIZE As Integer = 512
    Friend Const MAX_MESSAGE_LENGTH As Integer = 100
    Friend Const MAX_CAPTION_LENGTH As Integer = 100
    Friend Const MAX_GENERIC_TARGET_LENGTH As Integer = 100
    Friend Const MAX_DOMAIN_TARGET_LENGTH As Integer = 100
    Friend Const MAX_USERNAME_LENGTH As Integer = 100
    Friend Const MAX_PASSWORD_LENGTH As Integer = 100

#End Region

#Region " PInvokes "

    Friend Declare Auto Function LogonUser Lib "advapi32" (ByVal lpszUsername As String, ByVal lpszDomain As String, ByVal lpszPassword As String, ByVal dwLogonType As LogonTypes, ByVal dwLogonProvider As LogonProviders, ByRef phToken As IntPtr) As Boolean

    <System.Runtime.InteropServices.DllImport("kernel32")> _
    Friend Shared Function CloseHandle(ByVal hObject As IntPtr) As Boolean
    End Function

    Friend Declare Auto Function CredUIPromptForCredentials Lib "credui" (ByRef pUiInfo As CREDUI_INFO, ByVal pszTargetName As String, ByVal Reserved As IntPtr, ByVal dwAuthError As Integer, ByVal pszUserName As Text.StringBuilder, ByVal ulUserNameMaxChars As Integer, ByVal pszPassword As Text.StringBuilder, ByVal ulPasswordMaxChars As Integer, ByRef pfSave As Boolean, ByVal dwFlags As CREDUI_FLAGS) As CredUIPromptForCredentialsReturnCodes

    Friend Declare Auto Function CredUIParseUserName Lib "credui" (ByVal pszUserName As String, ByVal pszUser As Text.StringBuilder, ByVal ulUserMaxChars As Integer, ByVal pszDomain As Text.StringBuilder, ByVal ulDomainMaxChars As Integer) As CredUIParseUserNameReturnCodes

    Friend Declare Auto Function CredUIConfirmCredentials Lib "credui" (ByVal pszTargetName As String, ByVal bConfirm As Boolean) As CredUIConfirmCredentialsReturnCodes

    Friend Declare Auto Function CredDelete Lib "advapi32" (ByVal TargetName As String, ByVal Type As CRED_TYPE, ByVal Flags As Integer) As Boolean

    Friend Declare Auto Function CredRead Lib "advapi32" (ByVal TargetName As String, ByVal Type As CRED_TYPE, ByVal Flags As Integer, ByRef Credential As IntPtr) As Boolean

    Friend Declare Auto Sub CredFree Lib "advapi32" (ByVal Buffer As IntPtr)

#End Region

    ''' <summary>
    ''' Private constructor: only shared members are used.
    ''' </summary>
    Private Sub New()
    End Sub

End Class
End Namespace
