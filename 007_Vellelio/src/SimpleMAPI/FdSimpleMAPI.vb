' Wraps the Simple MAPI mail functions in one static API that keeps a single session handle, a
' current message ID and a current message in shared fields. The public methods fill in default
' flags and these fields, then call private Wrapper functions. Each wrapper converts FdMessage or
' FdRecipientDescriptor values to native MAPI structures, marshals them, calls the native
' function, frees the native memory and casts the Int32 result to a per-call enum. Call Logon
' first to obtain _Session. Use FindFirst or FindNext to set _MessageID before Read or Delete. Use
' NewMessage or a successful read to set _Message before the Add overloads that take no message,
' Save or Send_NONUSARE_NonFunziona.
#Region " Namespaces "

Imports System.Text
Imports Vellelio.SimpleMAPI.FdApi

#End Region

Namespace SimpleMAPI

    ''' <summary>
    ''' Every member is Shared, so all callers in the process work with one session and one current
    ''' message.
    ''' </summary>
    Public MustInherit Class FdSimpleMAPI

#Region " Fields "

        ''' <summary>
        ''' Holds the session handle that WrapperMAPILogon writes through its ByRef argument. It
        ''' stays 0 until Logon runs, and every session-based public method passes it on.
        ''' </summary>
        Private Shared _Session As Int32

        ''' <summary>
        ''' Acts as the cursor for FindFirst and FindNext and as the target ID for Read, Delete and
        ''' Save. NewMessage resets it to an empty string.
        ''' </summary>
        Private Shared _MessageID As String

        ''' <summary>
        ''' Set by NewMessage and by a ReadMessage call that succeeds. Save,
        ''' Send_NONUSARE_NonFunziona and the Add overloads without a message argument read it, so
        ''' they need it set first.
        ''' </summary>
        Private Shared _Message As FdMessage

        ''' <summary>
        ''' SendDocuments joins the paths and names with a literal "*" but passes this constant as
        ''' the delimiter, so the two must stay equal.
        ''' </summary>
        Public Const SendDocumentsDelimiterChar As Char = "*"c

#End Region

#Region " Properties "

        Public Shared ReadOnly Property Session() As Int32
            Get
                Return _Session
            End Get
        End Property

        Public Shared ReadOnly Property MessageID() As String
            Get
                Return _MessageID
            End Get
        End Property

        Public Shared ReadOnly Property Message() As FdMessage
            Get
                Return _Message
            End Get
        End Property

#End Region

#Region " MAPI Return Value Enumerations "

        ''' <summary>
        ''' The return enums hold the numeric Simple MAPI result codes that each native call can
        ''' report. DirectCast keeps any other code as its bare number instead of failing.
        ''' </summary>
        Public Enum DetailsReturnFlags As Int32
            SUCCESS_SUCCESS = 0
            MAPI_E_FAILURE = 2
            MAPI_E_LOGIN_FAILURE = 3
            MAPI_E_USER_ABORT = 1
            MAPI_E_INSUFFICIENT_MEMORY = 5
            MAPI_E_AMBIGUOUS_RECIPIENT = 21
            MAPI_E_INVALID_RECIPS = 25
            MAPI_E_NOT_SUPPORTED = 26
        End Enum

        Public Enum SendDocumentsReturnValues As Int32
            SUCCESS_SUCCESS = 0
            MAPI_E_USER_ABORT = 1
            MAPI_E_FAILURE = 2
            MAPI_E_INSUFFICIENT_MEMORY = 5
            MAPI_E_LOGIN_FAILURE = 3
            MAPI_E_ATTACHMENT_WRITE_FAILURE = 13
            MAPI_E_ATTACHMENT_OPEN_FAILURE = 12
        End Enum

        Public Enum FindNextReturnValues As Int32
            SUCCESS_SUCCESS = 0
            MAPI_E_INSUFFICIENT_MEMORY = 5
            MAPI_E_INVALID_MESSAGE = 17
            MAPI_E_INVALID_SESSION = 19
            MAPI_E_NO_MESSAGES = 16
        End Enum

        Public Enum SaveReturnValue As Int32
            SUCCESS_SUCCESS = 0
            MAPI_E_INVALID_SESSION = 19
            MAPI_E_USER_ABORT = 1
            MAPI_E_FAILURE = 2
            MAPI_E_LOGIN_FAILURE = 3
            MAPI_E_BAD_RECIPTYPE = 15
            MAPI_E_INSUFFICIENT_MEMORY = 5
            MAPI_E_NOT_SUPPORTED = 26
            MAPI_E_INVALID_MESSAGE = 17
            MAPI_E_ATTACHMENT_NOT_FOUND = 11
            MAPI_E_INVALID_RECIPS = 25
        End Enum

        Public Enum SendReturnValues As Int32
            SUCCESS_SUCCESS = 0
            MAPI_E_USER_ABORT = 1
            MAPI_E_FAILURE = 2
            MAPI_E_LOGIN_FAILURE = 3
            MAPI_E_INSUFFICIENT_MEMORY = 5
            MAPI_E_ATTACHMENT_NOT_FOUND = 11
            MAPI_E_ATTACHMENT_OPEN_FAILURE = 12
            MAPI_E_BAD_RECIPTYPE = 15
            MAPI_E_UNKNOWN_RECIPIENT = 14
            MAPI_E_TOO_MANY_FILES = 9
            MAPI_E_TOO_MANY_RECIPIENTS = 10
            MAPI_E_TEXT_TOO_LARGE = 18
            MAPI_E_INVALID_RECIPS = 25
            MAPI_E_AMBIGUOUS_RECIPIENT = 21
        End Enum


        Public Enum ReadReturnValues As Int32
            SUCCESS_SUCCESS = 0
            MAPI_E_FAILURE = 2
            MAPI_E_DISK_FULL = 4
            MAPI_E_INSUFFICIENT_MEMORY = 5
            MAPI_E_TOO_MANY_FILES = 9
            MAPI_E_TOO_MANY_RECIPIENTS = 10
            MAPI_E_ATTACHMENT_WRITE_FAILURE = 13
            MAPI_E_INVALID_MESSAGE = 17
            MAPI_E_INVALID_SESSION = 19
        End Enum

        Public Enum LogonReturnValues As Int32
            SUCCESS_SUCCESS = 0
            MAPI_E_USER_ABORT = 1
            MAPI_E_FAILURE = 2
            MAPI_E_LOGIN_FAILURE = 3
            MAPI_E_INSUFFICIENT_MEMORY = 5
            MAPI_E_TOO_MANY_SESSIONS = 8
        End Enum

        Public Enum LogoffReturnValues As Int32
            SUCCESS_SUCCESS = 0
            MAPI_E_FAILURE = 2
            MAPI_E_INSUFFICIENT_MEMORY = 5
            MAPI_E_INVALID_SESSION = 19
        End Enum

        Public Enum ResolveNameReturnValues As Int32
            SUCCESS_SUCCESS = 0
            MAPI_E_UNKNOWN_RECIPIENT = 14
            MAPI_E_FAILURE = 2
            MAPI_E_INSUFFICIENT_MEMORY = 5
            MAPI_E_LOGIN_FAILURE = 3
            MAPI_E_USER_ABORT = 1
            MAPI_E_AMBIGUOUS_RECIPIENT = 21
            MAPI_E_NOT_SUPPORTED = 26
        End Enum

        Public Enum AddressReturnValues As Int32
            SUCCESS_SUCCESS = 0
            MAPI_E_USER_ABORT = 1
            MAPI_E_FAILURE = 2
            MAPI_E_INSUFFICIENT_MEMORY = 5
            MAPI_E_INVALID_SESSION = 19
            MAPI_E_LOGIN_FAILURE = 3
            MAPI_E_INVALID_EDITFIELDS = 24
            MAPI_E_INVALID_RECIPS = 25
            MAPI_E_NOT_SUPPORTED = 26
        End Enum

        Public Enum DeleteReturnValues As Int32
            SUCCESS_SUCCESS = 0
            MAPI_E_FAILURE = 2
            MAPI_E_INSUFFICIENT_MEMORY = 5
            MAPI_E_INVALID_SESSION = 19
            MAPI_E_INVALID_MESSAGE = 17
        End Enum

#End Region

#Region " MAPI MethodsEnumerations "

        ''' <summary>
        ''' The flag enums are bit masks that can be combined with Or. None (0) asks for the native
        ''' default behaviour.
        ''' </summary>
        Public Enum SendFlags As Int32

            '// 0x00000000 // Default 

            MAPI_NEW_SESSION = &H2  '// Do not use the shared session

            MAPI_LOGON_UI = &H1  '// Show Logon UI
            MAPI_DIALOG = &H8  '// Show Send Note UI

            None = 0

        End Enum

        Public Enum SaveFlags As Int32

            '// 0x00000000  // Default

            MAPI_LOGON_UI = &H1 '// Show logon UI
            MAPI_NEW_SESSION = &H2 '// Don't use the shared session

            ''' <summary>
            ''' SaveMessage passes this flag by default, so the ID written back is the long form.
            ''' </summary>
            MAPI_LONG_MSGID = &H4000    '// Return the long form of the messageID

            None = 0

        End Enum

        ''' <summary>
        ''' ReadMessage with one argument uses MAPI_PEEK (&amp;H80), so a plain Read leaves the
        ''' message's read state alone.
        ''' </summary>
        Public Enum ReadFlags As Int32

            '// 0x00000000  // Default
            MAPI_PEEK = &H80  '// Do not mark the message as read
            MAPI_SUPPRESS_ATTACH = &H800  '// Do not process file attachments
            MAPI_ENVELOPE_ONLY = &H40      '// Origin, subject and date only
            MAPI_BODY_AS_FILE = &H200     '// Write the note  text to a file

            None = 0

        End Enum

        Public Enum AddressFlags As Int32

            None = 0
            MAPI_LOGON_UI = &H1
            MAPI_NEW_SESSION = &H2

        End Enum

        Public Enum DetailsFlags As Int32

            None = 0
            MAPI_AB_NOMODIFY = &H400
            MAPI_LOGON_UI = &H1
            MAPI_NEW_SESSION = &H2

        End Enum

        Public Enum FindNextFlags As Int32

            None = 0
            MAPI_GUARANTEE_FIFO = &H100
            MAPI_LONG_MSGID = &H4000
            MAPI_UNREAD_ONLY = &H20

        End Enum

        Public Enum LogonFlags As Int32

            None = 0
            MAPI_FORCE_DOWNLOAD = &H1000
            MAPI_NEW_SESSION = &H2
            MAPI_LOGON_UI = &H1
            MAPI_PASSWORD_UI = &H20000

        End Enum

        Public Enum ResolveNameFlags As Int32

            None = 0
            MAPI_AB_NOMODIFY = &H400
            MAPI_DIALOG = &H8
            MAPI_LOGON_UI = &H1
            MAPI_NEW_SESSION = &H2

        End Enum


#End Region

#Region "  MAPI Method Wrappers "

        ''' <summary>
        ''' The first zero is the parent window handle and the second is the reserved argument.
        ''' MAPILogon writes the new handle into session, which Logon passes as _Session.
        ''' </summary>
        Private Shared Function WrapperMAPILogon(ByVal profileName As String, ByVal password As String, ByVal flags As LogonFlags, ByRef session As Int32) As LogonReturnValues

            Dim ret As Int32 = MAPILogon(0, profileName, password, flags, 0, session)

            Return DirectCast(ret, LogonReturnValues)

        End Function

        ''' <summary>
        ''' Passes zero for the window handle, the flags and the reserved argument. Nothing here
        ''' clears the session handle afterwards.
        ''' </summary>
        Private Shared Function WrapperMAPILogoff(ByVal session As Int32) As LogoffReturnValues

            Dim ret As Int32 = MAPILogoff(session, 0, 0, 0)

            Return DirectCast(ret, LogoffReturnValues)

        End Function

        ''' <summary>
        ''' The 512-character StringBuilder gives the native call a buffer to write the found ID
        ''' into.
        ''' </summary>
        Private Shared Function WrapperMAPIFindNext(ByVal session As Int32, ByVal messageType As String, ByVal seedMessageID As String, ByVal flag As FindNextFlags, ByRef messageID As String) As FindNextReturnValues

            Dim newMessageId As New StringBuilder(512)

            Dim ret As Int32 = MAPIFindNext(session, 0, messageType, seedMessageID, flag, 0, newMessageId)

            ' messageID is assigned only on success. Because of this, FindNext can pass _MessageID
            ' as both seed and output and keep the old value when no further message exists.
            If ret = 0 Then

                messageID = newMessageId.ToString

            End If

            Return DirectCast(ret, FindNextReturnValues)

        End Function

        ''' <summary>
        ''' On success the result code becomes MAPIFreeBuffer's result. A read that succeeds but
        ''' fails to free its buffer therefore reports the free call's code, and message is still
        ''' replaced.
        ''' </summary>
        Private Shared Function WrapperMAPIReadMail(ByVal session As Int32, ByVal messageID As String, ByVal flags As ReadFlags, ByRef message As FdMessage) As ReadReturnValues

            Dim msgPtr As IntPtr = IntPtr.Zero
            Dim mapiMessage As MAPIMessage
            Dim ret As Int32

            ret = MAPIReadMail(session, 0, messageID, flags, 0, msgPtr)

            If ret = 0 Then

                ' The native message has to be unmarshalled and converted before MAPIFreeBuffer
                ' releases the buffer that msgPtr points to.
                mapiMessage = UnMarshalMAPIMessage(msgPtr)

                message = FdMessage.FromMAPIMessage(mapiMessage)

                ret = MAPIFreeBuffer(msgPtr)

            End If

            Return DirectCast(ret, ReadReturnValues)

        End Function

        ''' <summary>
        ''' The two trailing zeros are the window handle and the flags, then the reserved argument.
        ''' </summary>
        Private Shared Function WrapperMAPIDeleteMail(ByVal session As Int32, ByVal messageID As String) As DeleteReturnValues

            Dim ret As Int32

            ret = MAPIDeleteMail(session, 0, messageID, 0, 0)

            Return DirectCast(ret, DeleteReturnValues)

        End Function

        ''' <summary>
        ''' Public like WrapperMAPISendMail, so callers can save with any session handle, not just
        ''' _Session.
        ''' </summary>
        Public Shared Function WrapperMAPISaveMail(ByVal session As Int32, ByVal message As FdMessage, ByVal flags As SaveFlags, ByRef messageID As String) As SaveReturnValue

            Dim ret As Int32
            Dim msgPtr As IntPtr
            Dim mapiMessage As MAPIMessage
            Dim newMessageID As New StringBuilder(512)

            ' The managed message is converted and marshalled into native memory. FreeMAPIMessage
            ' releases it right after the call, before the result is checked, so the memory is
            ' freed whether the save succeeds or fails.
            mapiMessage = FdMessage.ToMAPIMessage(message)
            msgPtr = MarshalMAPIMessage(mapiMessage)
            ret = MAPISaveMail(session, 0, msgPtr, flags, 0, newMessageID)
            FreeMAPIMessage(mapiMessage, msgPtr)

            ' messageID is only written on success, so a failed save leaves the caller's
            ' variable untouched. Save relies on this when it passes _MessageID.
            If ret = 0 Then

                messageID = newMessageID.ToString

            End If

            Return DirectCast(ret, SaveReturnValue)
        End Function

        ''' <summary>
        ''' Follows the same convert, marshal, call and free sequence as WrapperMAPISaveMail. No ID
        ''' comes back, only the result code.
        ''' </summary>
        Public Shared Function WrapperMAPISendMail(ByVal session As Int32, ByVal message As FdMessage, ByVal flags As SendFlags) As SendReturnValues

            Dim ret As Int32
            Dim msgPtr As IntPtr
            Dim mapiMessage As MAPIMessage

            mapiMessage = FdMessage.ToMAPIMessage(message)
            msgPtr = MarshalMAPIMessage(mapiMessage)
            ' Chiamata diretta tramite libreria
            ret = MAPISendMail(session, 0, msgPtr, flags, 0)
            FreeMAPIMessage(mapiMessage, msgPtr)

            Return DirectCast(ret, SendReturnValues)
        End Function

        ''' <summary>
        ''' The recipient is marshalled into one native descriptor, shown through MAPIDetails, and
        ''' then released in two steps.
        ''' </summary>
        Private Shared Function WrapperMAPIDetails(ByVal session As Int32, ByVal recipient As FdRecipientDescriptor, ByVal flags As DetailsFlags) As DetailsReturnFlags

            Dim ret As Int32 = 0

            Dim mapiRecipient As MAPIRecipientDescriptor = FdRecipientDescriptor.ToMAPIRecipient(recipient)

            Dim txtPtr As IntPtr = MarshalMAPIRecipient(mapiRecipient)

            ret = MAPIDetails(session, 0, txtPtr, flags, 0)

            ' The entry ID buffer inside the descriptor is freed separately from the descriptor
            ' block itself.
            FreeMAPIRecipientEntryID(mapiRecipient)

            ' Releasing with FreeCoTaskMem means MarshalMAPIRecipient has to allocate txtPtr from
            ' the COM task allocator.
            Runtime.InteropServices.Marshal.FreeCoTaskMem(txtPtr)

            Return DirectCast(ret, DetailsReturnFlags)
        End Function

        ''' <summary>
        ''' No session argument is taken, so this call does not depend on Logon.
        ''' </summary>
        Private Shared Function WrapperSendDocuments(ByVal delimiterString As Char, ByVal filePaths As String, ByVal fileNames As String) As SendDocumentsReturnValues

            ' CStr turns the delimiter character into a one-character string. The zeros are the
            ' window handle and the reserved argument.
            Dim ret As Int32 = MAPISendDocuments(0, CStr(delimiterString), filePaths, fileNames, 0)

            Return DirectCast(ret, SendDocumentsReturnValues)

        End Function

        ''' <summary>
        ''' Passes the input recipients to the address book dialog and always assigns newRecipients
        ''' from whatever count and buffer MAPIAddress returns, whatever the result code is.
        ''' </summary>
        Private Shared Function WrapperMAPIAddress(ByVal session As Int32, ByVal caption As String, ByVal editFields As Int32, ByVal label As String, ByVal recipients As FdRecipientDescriptor(), ByVal flags As AddressFlags, ByRef newRecipients As FdRecipientDescriptor()) As AddressReturnValues

            Dim retValue As Int32
            Dim recipientCount As Int32
            Dim newRecipientCount As Int32

            Dim nativeNewRecipients As IntPtr = IntPtr.Zero
            Dim newMAPIRecipients As MAPIRecipientDescriptor()

            ' A Nothing recipients array converts and marshals as passed in. The count below then
            ' stays 0.
            Dim mapiRecipients As MAPIRecipientDescriptor() = FdRecipientDescriptor.ToMAPIRecipients(recipients)
            Dim mapiRecipientsPTR As IntPtr = MarshalMAPIRecipients(mapiRecipients)

            ' recipientCount defaults to 0. For example, Address(5, Nothing, ...) sends a count of
            ' 0 with the marshalled pointer.
            If Not recipients Is Nothing Then recipientCount = recipients.Length

            retValue = MAPIAddress(session, _
            0, _
            caption, _
            editFields, _
            label, _
            recipientCount, _
            mapiRecipientsPTR, _
            flags, _
            0, _
            newRecipientCount, _
            nativeNewRecipients)

            ' The native input block and its entry IDs are released only when a converted array
            ' exists.
            If Not mapiRecipients Is Nothing Then

                FreeMAPIRecipientsEntryID(mapiRecipients)

                Runtime.InteropServices.Marshal.FreeCoTaskMem(mapiRecipientsPTR)

            End If

            ' Runs whatever retValue is, using newRecipientCount as the number of descriptors to
            ' read from nativeNewRecipients.
            newMAPIRecipients = UnMarshalMAPIRecipients(newRecipientCount, nativeNewRecipients)

            newRecipients = FdRecipientDescriptor.FromMAPIRecipients(newMAPIRecipients)

            ' The returned array belongs to MAPI, so it is released with MAPIFreeBuffer after it
            ' has been converted to managed descriptors.
            MAPIFreeBuffer(nativeNewRecipients)

            Return DirectCast(retValue, AddressReturnValues)

        End Function

        ''' <summary>
        ''' On success the resolved descriptor is copied out before its MAPI buffer is freed. The
        ''' result code then becomes MAPIFreeBuffer's result, just as in WrapperMAPIReadMail.
        ''' </summary>
        Private Shared Function WrapperMAPIResolveName(ByVal session As Int32, ByVal name As String, ByVal flags As ResolveNameFlags, ByRef recipient As FdRecipientDescriptor) As ResolveNameReturnValues

            Dim ptr As IntPtr = IntPtr.Zero

            Dim ret As Int32 = MAPIResolveName(session, 0, name, flags, 0, ptr)

            If ret = 0 Then

                Dim mapiRecipient As MAPIRecipientDescriptor = UnMarshalMAPIRecipient(ptr)

                recipient = FdRecipientDescriptor.FromMAPIRecipient(mapiRecipient)

                ' recipient keeps its earlier value if resolution fails, because it is assigned
                ' only inside this branch.
                ret = MAPIFreeBuffer(ptr)

            End If

            Return DirectCast(ret, ResolveNameReturnValues)

        End Function


#End Region

#Region " MAPI Direct Methods / Logon "

        ''' <summary>
        ''' Uses an empty profile name and password with no flags, and ends in the four-argument
        ''' overload.
        ''' </summary>
        Public Shared Function Logon() As LogonReturnValues

            Return Logon(String.Empty, String.Empty)

        End Function

        Public Shared Function Logon(ByVal flags As LogonFlags) As LogonReturnValues

            Return Logon(String.Empty, String.Empty, flags)

        End Function

        Public Shared Function Logon(ByVal profileName As String, ByVal password As String) As LogonReturnValues

            Return Logon(profileName, password, LogonFlags.None)

        End Function

        ''' <summary>
        ''' The only place in this class where _Session is assigned. It happens through the ByRef
        ''' argument of WrapperMAPILogon.
        ''' </summary>
        Public Shared Function Logon(ByVal profileName As String, ByVal password As String, ByVal flags As LogonFlags) As LogonReturnValues

            Return WrapperMAPILogon(profileName, password, flags, _Session)

        End Function


        ''' <summary>
        ''' Logs off whatever handle _Session currently holds.
        ''' </summary>
        Public Shared Function Logoff() As LogoffReturnValues

            Return WrapperMAPILogoff(_Session)

        End Function

#End Region

#Region " MAPI Direct Methods / Read Messages "

        ''' <summary>
        ''' The default flags are MAPI_LONG_MSGID Or MAPI_GUARANTEE_FIFO, which is &amp;H4000 Or
        ''' &amp;H100 = &amp;H4100.
        ''' </summary>
        Public Shared Function FindNextMessage(ByRef messageId As String, ByVal seedMessageID As String) As FindNextReturnValues

            Return FindNextMessage(messageId, seedMessageID, FindNextFlags.MAPI_LONG_MSGID Or FindNextFlags.MAPI_GUARANTEE_FIFO)

        End Function

        ''' <summary>
        ''' An empty message type is passed to the native search. The result is written to messageId
        ''' only when the search succeeds.
        ''' </summary>
        Public Shared Function FindNextMessage(ByRef messageId As String, ByVal seedMessageID As String, ByVal flags As FindNextFlags) As FindNextReturnValues

            Return WrapperMAPIFindNext(_Session, String.Empty, seedMessageID, flags, messageId)

        End Function

        ''' <summary>
        ''' Both arguments are _MessageID. The seed is passed ByVal, so its current value goes in
        ''' before the wrapper can overwrite the ByRef output, and the search moves forward from the
        ''' current message.
        ''' </summary>
        Public Shared Function FindNext() As FindNextReturnValues

            Return FindNextMessage(_MessageID, _MessageID)

        End Function

        Public Shared Function FindNext(ByVal flags As FindNextFlags) As FindNextReturnValues

            Return FindNextMessage(_MessageID, _MessageID, flags)

        End Function

        ''' <summary>
        ''' Searches from the given seed but stores the result in _MessageID, so a later Read or
        ''' Delete acts on the message found.
        ''' </summary>
        Public Shared Function FindNext(ByVal seedMessageID As String) As FindNextReturnValues

            Return FindNextMessage(_MessageID, seedMessageID)

        End Function

        Public Shared Function FindNext(ByVal seedMessageID As String, ByVal flags As FindNextFlags) As FindNextReturnValues

            Return FindNextMessage(_MessageID, seedMessageID, flags)

        End Function

        ''' <summary>
        ''' An empty seed asks MAPIFindNext for the first message rather than the one after a given
        ''' ID.
        ''' </summary>
        Public Shared Function FindFirstMessage(ByRef messageId As String) As FindNextReturnValues

            Return FindNextMessage(messageId, String.Empty)

        End Function

        Public Shared Function FindFirstMessage(ByRef messageId As String, ByVal flags As FindNextFlags) As FindNextReturnValues

            Return FindNextMessage(messageId, String.Empty, flags)

        End Function

        ''' <summary>
        ''' Resets the cursor to the first message. On failure _MessageID keeps its earlier value.
        ''' </summary>
        Public Shared Function FindFirst() As FindNextReturnValues

            Return FindNextMessage(_MessageID, String.Empty)

        End Function

        Public Shared Function FindFirst(ByVal flags As FindNextFlags) As FindNextReturnValues

            Return FindNextMessage(_MessageID, String.Empty, flags)

        End Function

        ''' <summary>
        ''' Defaults to MAPI_PEEK. Pass ReadFlags.None to use the native default instead.
        ''' </summary>
        Public Shared Function ReadMessage(ByVal messageID As String) As ReadReturnValues

            Return ReadMessage(messageID, ReadFlags.MAPI_PEEK)

        End Function
        ''' <summary>
        ''' A fresh FdMessage is passed ByRef and replaced on success. _Message is updated only when
        ''' the read succeeds, so a failed read leaves the current message unchanged.
        ''' </summary>
        Public Shared Function ReadMessage(ByVal messageID As String, ByVal flags As ReadFlags) As ReadReturnValues
            Dim msg As FdMessage
            msg = New FdMessage
            Dim ret As ReadReturnValues = WrapperMAPIReadMail(_Session, _
                messageID, flags, msg)
            If ret = ReadReturnValues.SUCCESS_SUCCESS Then
                _Message = msg
            End If

            Return ret

        End Function

        ''' <summary>
        ''' Reads the message under the cursor that FindFirst or FindNext left in _MessageID.
        ''' </summary>
        Public Shared Function Read() As ReadReturnValues

            Return ReadMessage(_MessageID)

        End Function

        Public Shared Function Read(ByVal flags As ReadFlags) As ReadReturnValues

            Return ReadMessage(_MessageID, flags)

        End Function

        ''' <summary>
        ''' Reaches _Session through the Session property. The cursor is not cleared afterwards, so
        ''' _MessageID still holds the deleted ID.
        ''' </summary>
        Public Shared Function DeleteMessage(ByVal messageID As String) As DeleteReturnValues

            Return WrapperMAPIDeleteMail(FdSimpleMAPI.Session, messageID)

        End Function

        Public Shared Function Delete() As DeleteReturnValues

            Return DeleteMessage(_MessageID)

        End Function
#End Region

#Region " MAPI Direct Methods / Save Messages "

        ''' <summary>
        ''' Defaults to MAPI_LONG_MSGID (&amp;H4000).
        ''' </summary>
        Public Shared Function SaveMessage(ByVal message As FdMessage, ByRef messageID As String) As SaveReturnValue

            Return SaveMessage(message, messageID, SaveFlags.MAPI_LONG_MSGID)

        End Function

        Public Shared Function SaveMessage(ByVal message As FdMessage, ByRef messageID As String, ByVal flags As SaveFlags) As SaveReturnValue

            Return WrapperMAPISaveMail(_Session, message, flags, messageID)

        End Function

        ''' <summary>
        ''' Saves the current message under the current ID. After NewMessage, that ID is an empty
        ''' string.
        ''' </summary>
        Public Shared Function Save() As SaveReturnValue

            Return SaveMessage(_Message, _MessageID)

        End Function
        Public Shared Function Save(ByVal flags As SaveFlags) As SaveReturnValue

            Return SaveMessage(_Message, _MessageID, flags)

        End Function

#End Region

#Region " MAPI Direct Methods / Send Messages "
        ''' <summary>
        ''' Defaults to MAPI_NEW_SESSION (&amp;H2) while still passing _Session to the wrapper.
        ''' </summary>
        Public Shared Function SendMessage_NONUSARE_NonFunziona(ByVal message As FdMessage) As SendReturnValues

            Return SendMessage_NONUSARE_NonFunziona(message, SendFlags.MAPI_NEW_SESSION)

        End Function

        Public Shared Function SendMessage_NONUSARE_NonFunziona(ByVal message As FdMessage, ByVal flags As SendFlags) As SendReturnValues

            Return WrapperMAPISendMail(_Session, message, flags)

        End Function

        ''' <summary>
        ''' Sends the current message built by NewMessage or loaded by ReadMessage.
        ''' </summary>
        Public Shared Function Send_NONUSARE_NonFunziona() As SendReturnValues

            Return SendMessage_NONUSARE_NonFunziona(_Message)

        End Function

        Public Shared Function Send_NONUSARE_NonFunziona(ByVal flags As SendFlags) As SendReturnValues

            Return SendMessage_NONUSARE_NonFunziona(_Message, flags)

        End Function

#End Region

#Region " MAPI Direct Methods / Send Documents "

        ''' <summary>
        ''' Joins the full paths and the bare file names into two parallel "*"-separated strings.
        ''' For example, {"C:\a\x.txt", "D:\y.doc"} becomes "C:\a\x.txt*D:\y.doc" and "x.txt*y.doc".
        ''' An empty array gives two empty strings, and a Nothing array throws at filePaths.Length.
        ''' </summary>
        Public Shared Function SendDocuments(ByVal filePaths As String()) As SendDocumentsReturnValues

            Dim originalPath As String = String.Empty
            Dim paths As String = String.Empty
            Dim names As String = String.Empty
            Dim i As Int32

            For i = 0 To filePaths.Length - 1

                ' Testing originalPath decides whether both strings get a delimiter. An empty
                ' first path therefore adds none to either string, and the two lists stay aligned.
                If originalPath <> String.Empty Then

                    originalPath = originalPath & "*"
                    names = names & "*"


                End If

                originalPath = originalPath & filePaths(i)
                ' GetFileName keeps only the text after the last directory separator, so
                ' "C:\a\x.txt" gives "x.txt".
                names = names & System.IO.Path.GetFileName(filePaths(i))

            Next

            ' If ONLY fileNames is used in the MAPIFileDesc struct, then the MAPI code makes a copy to the temp directory
            ' This is quite effective at preserving file timestamps but should be rarely used due to 
            ' the limitations of the temp directory (eg very low space, unless cleaned up).
            ' If ONLY pathName is used in the MAPIFileDesc struct, then the original file has to remain available for
            ' as long as outlook is open. Depending on your application, this may be a major issue.
            ' So the usage of both pathName and fileName is recommended and also the one that causes the least problems.

            Return WrapperSendDocuments(FdSimpleMAPI.SendDocumentsDelimiterChar, originalPath, names)

        End Function

#End Region

#Region " MAPI Direct Methods  / Details "

        ''' <summary>
        ''' Shows the recipient with no flags. The overload below takes explicit DetailsFlags.
        ''' </summary>
        Public Shared Function Details(ByVal recipient As FdRecipientDescriptor) As DetailsReturnFlags

            Return Details(recipient, DetailsFlags.None)

        End Function

        Public Shared Function Details(ByVal recipient As FdRecipientDescriptor, ByVal flags As DetailsFlags) As DetailsReturnFlags

            Return WrapperMAPIDetails(_Session, recipient, flags)

        End Function

#End Region

#Region " MAPI Direct Methods / Address Book "

        ''' <summary>
        ''' Opens the address book with editFields 1 and no starting recipients.
        ''' </summary>
        Public Shared Function Address(ByRef newRecipients As FdRecipientDescriptor()) As AddressReturnValues

            Return Address(1, Nothing, AddressFlags.None, newRecipients)

        End Function

        Public Shared Function Address(ByVal editFields As Int32, ByRef newRecipients As FdRecipientDescriptor()) As AddressReturnValues

            Return Address(editFields, Nothing, AddressFlags.None, newRecipients)

        End Function

        Public Shared Function Address(ByVal editFields As Int32, ByVal flags As AddressFlags, ByRef newRecipients As FdRecipientDescriptor()) As AddressReturnValues

            Return Address(editFields, Nothing, flags, newRecipients)

        End Function

        ''' <summary>
        ''' Uses editFields 0 and passes the given recipients as the starting list.
        ''' </summary>
        Public Shared Function Address(ByVal recipients As FdRecipientDescriptor(), ByRef newRecipients As FdRecipientDescriptor()) As AddressReturnValues

            Return Address(0, recipients, AddressFlags.None, newRecipients)

        End Function

        Public Shared Function Address(ByVal editFields As Int32, ByVal recipients As FdRecipientDescriptor(), ByRef newRecipients As FdRecipientDescriptor()) As AddressReturnValues

            Return Address(editFields, recipients, AddressFlags.None, newRecipients)

        End Function

        ''' <summary>
        ''' The caption and label are always empty strings. All overloads end here with _Session.
        ''' </summary>
        Public Shared Function Address(ByVal editFields As Int32, ByVal recipients As FdRecipientDescriptor(), ByVal flags As AddressFlags, ByRef newRecipients As FdRecipientDescriptor()) As AddressReturnValues

            Return WrapperMAPIAddress(_Session, String.Empty, editFields, String.Empty, recipients, flags, newRecipients)

        End Function

#End Region

#Region " MAPI Direct Methods / Resolve Name "

        Public Shared Function ResolveName(ByVal name As String, ByRef recipient As FdRecipientDescriptor) As ResolveNameReturnValues

            Return ResolveName(name, ResolveNameFlags.None, recipient)

        End Function

        Public Shared Function ResolveName(ByVal name As String, ByVal flags As ResolveNameFlags, ByRef recipient As FdRecipientDescriptor) As ResolveNameReturnValues

            Return WrapperMAPIResolveName(_Session, name, flags, recipient)

        End Function

#End Region

#Region " MAPI Direct Methods / Helpers "

        ''' <summary>
        ''' Uses the address as the display name too, and adds it as a single MAPI_TO recipient.
        ''' </summary>
        Public Shared Function CreateMessage(ByVal address As String, ByVal subject As String, ByVal body As String) As FdMessage

            Return CreateMessage(address, address, subject, body, FdMessageFlags.None)

        End Function

        ''' <summary>
        ''' Builds a standalone message without touching the shared fields. Reserved is set to 0
        ''' before the first recipient is appended.
        ''' </summary>
        Public Shared Function CreateMessage(ByVal address As String, ByVal name As String, ByVal subject As String, ByVal body As String, ByVal flags As FdMessageFlags) As FdMessage

            Dim m As New FdMessage

            m.Flags = flags
            m.NoteText = body
            m.Subject = subject
            m.Reserved = 0

            ' Goes through the ByRef overload, which grows m.Recipients by one.
            AddMessageRecipient(m, address)

            Return m

        End Function

        Public Shared Sub NewMessage(ByVal address As String, ByVal subject As String, ByVal body As String)

            NewMessage(address, address, subject, body, FdMessageFlags.None)

        End Sub

        ''' <summary>
        ''' Replaces the current message and empties _MessageID, so a later Save passes an empty ID
        ''' and does not reuse the ID of an earlier read message.
        ''' </summary>
        Public Shared Sub NewMessage(ByVal address As String, ByVal name As String, ByVal subject As String, ByVal body As String, ByVal flags As FdMessageFlags)

            _MessageID = String.Empty

            _Message = CreateMessage(address, name, subject, body, flags)

        End Sub

        ''' <summary>
        ''' These three overloads act on _Message, so NewMessage or a successful ReadMessage has to
        ''' come first.
        ''' </summary>
        Public Shared Sub AddMessageRecipient(ByVal address As String)

            AddMessageRecipient(_Message, address, address, FdRecipientClasses.MAPI_TO)

        End Sub

        Public Shared Sub AddMessageRecipient(ByVal address As String, ByVal [class] As FdRecipientClasses)

            AddMessageRecipient(_Message, address, address, [class])

        End Sub

        Public Shared Sub AddMessageRecipient(ByVal address As String, ByVal name As String, ByVal [class] As FdRecipientClasses)

            AddMessageRecipient(_Message, address, name, [class])

        End Sub

        Public Shared Sub AddMessageRecipient(ByRef message As FdMessage, ByVal address As String)

            AddMessageRecipient(message, address, address, FdRecipientClasses.MAPI_TO)

        End Sub

        Public Shared Sub AddMessageRecipient(ByRef message As FdMessage, ByVal address As String, ByVal [class] As FdRecipientClasses)

            AddMessageRecipient(message, address, address, [class])

        End Sub

        ''' <summary>
        ''' Relies on RecipientCount equalling the array length. The new entry goes at index
        ''' RecipientCount, and the count is then raised by one.
        ''' </summary>
        Public Shared Sub AddMessageRecipient(ByRef message As FdMessage, ByVal address As String, ByVal name As String, ByVal [class] As FdRecipientClasses)

            Dim index As Int32 = message.RecipientCount

            ' The upper bound is the old count, so the length becomes count + 1. For example, a
            ' count of 2 gives indices 0 to 2, the new recipient goes at index 2, and the count
            ' becomes 3.
            ReDim Preserve message.Recipients(message.RecipientCount)

            message.RecipientCount = message.RecipientCount + 1

            With message.Recipients(index)
                .Reserved = 0
                .RecipientClass = [class]
                .Name = name
                .Address = address
                .EntryID = Nothing
                .EIDSize = 0
            End With

        End Sub

        ''' <summary>
        ''' Attaches to _Message with no file flags, so the current message must already exist.
        ''' </summary>
        Public Shared Sub AddMessageFile(ByVal filePath As String)

            AddMessageFile(_Message, filePath, FdFileDescriptorFlags.None)

        End Sub

        Public Shared Sub AddMessageFile(ByVal filePath As String, ByVal flags As FdFileDescriptorFlags)

            AddMessageFile(_Message, filePath, flags)

        End Sub

        Public Shared Sub AddMessageFile(ByRef message As FdMessage, ByVal filePath As String)

            AddMessageFile(message, filePath, FdFileDescriptorFlags.None)

        End Sub

        ''' <summary>
        ''' Grows Files by one in the same way AddMessageRecipient grows Recipients, and relies on
        ''' FileCount matching the array length.
        ''' </summary>
        Public Shared Sub AddMessageFile(ByRef message As FdMessage, ByVal filePath As String, ByVal flags As FdFileDescriptorFlags)

            Dim index As Int32 = message.FileCount

            ReDim Preserve message.Files(message.FileCount)

            message.FileCount = message.FileCount + 1

            With message.Files(index)
                .Reserved = 0
                .Flags = flags
                .PathName = filePath
                .FileName = System.IO.Path.GetFileName(filePath)
                ' -1 leaves the attachment's position in the note text unspecified. FileName holds
                ' only the name part of filePath.
                .Position = -1
                .FileType = Nothing
            End With

        End Sub

#End Region

#Region " MAPI Direct Methods / Count "

        ''' <summary>
        ''' The result builds up in the implicit Count variable, which starts at 0. It uses its own
        ''' nextID, so _MessageID is not moved.
        ''' </summary>
        Public Shared Function Count(ByVal unreadOnly As Boolean) As Int32

            Dim flags As FindNextFlags = FindNextFlags.MAPI_LONG_MSGID
            Dim nextID As String

            ' With unreadOnly the flags become &H4000 Or &H20 = &H4020. Unlike FindNextMessage's
            ' default, MAPI_GUARANTEE_FIFO is not set here.
            If unreadOnly Then flags = flags Or FindNextFlags.MAPI_UNREAD_ONLY

            nextID = String.Empty

            ' If no first message is found, Count returns 0.
            If FindFirstMessage(nextID, flags) = FindNextReturnValues.SUCCESS_SUCCESS Then

                Count += 1

                ' nextID is both seed and output, and it advances only on success. With three
                ' messages, the first call counts 1, two more succeed to give 3, and the fourth
                ' call fails and ends the loop.
                While FindNextMessage(nextID, nextID, flags) = FindNextReturnValues.SUCCESS_SUCCESS

                    Count += 1

                End While

            End If

        End Function

#End Region

    End Class

End Namespace
