Imports System.Runtime.InteropServices
Imports System.Text

Namespace SimpleMAPI

    ''' <summary>
    ''' Simple MAPI entry points of MAPI32.DLL (the user's default mail client), their structures
    ''' and the helpers that copy the structures to and from unmanaged memory. Blocks made by the
    ''' Marshal helpers are CoTaskMem and are released by the Free helpers; blocks returned by
    ''' MAPI are released with MAPIFreeBuffer.
    ''' </summary>
    Public Class FdApi

#Region " Structures "

        ''' <summary>
        ''' Laid out in the Simple MAPI MapiMessage field order. CharSet.Ansi makes each String
        ''' field an ANSI string pointer, allocated by StructureToPtr and released by
        ''' DestroyStructure in FreeArray.
        ''' </summary>
        <StructLayout(LayoutKind.Sequential, CharSet:=CharSet.Ansi)> _
        Public Structure MAPIMessage
            Public Reserved As Integer
            Public Subject As String
            Public NoteText As String
            Public MessageType As String
            Public DateReceived As String
            Public ConversationID As String
            Public Flags As Integer
            ''' <summary>
            ''' Points at one MAPIRecipientDescriptor, or is IntPtr.Zero for none. FreeMAPIMessage
            ''' frees it as a one-element array.
            ''' </summary>
            Public Originator As IntPtr
            Public RecipientCount As Integer
            ''' <summary>
            ''' Points at RecipientCount descriptors placed back to back, as MarshalMAPIRecipients
            ''' builds them. The count must match the block, or FreeMAPIMessage reads and destroys
            ''' the wrong memory.
            ''' </summary>
            Public Recipients As IntPtr
            Public FileCount As Integer
            ''' <summary>
            ''' Same pairing as Recipients: FileCount descriptors in one block, or IntPtr.Zero.
            ''' </summary>
            Public Files As IntPtr
        End Structure

        <StructLayout(LayoutKind.Sequential, CharSet:=CharSet.Ansi)> _
        Public Structure MAPIRecipientDescriptor
            Public Reserved As Integer
            Public RecipClass As Integer
            Public Name As String
            Public Address As String
            Public EIDSize As Integer
            ''' <summary>
            ''' Pointer to EIDSize bytes. FreeMAPIRecipientEntryID releases it with FreeCoTaskMem,
            ''' so it must be CoTaskMem when the program fills it.
            ''' </summary>
            Public EntryID As IntPtr
        End Structure

        <StructLayout(LayoutKind.Sequential, CharSet:=CharSet.Ansi)> _
        Public Structure MAPIFileDescriptor
            Public Reserved As Integer
            Public Flags As Integer
            Public Position As Integer
            Public PathName As String
            Public FileName As String
            ''' <summary>
            ''' An IntPtr, so DestroyStructure does not release it. FreeMAPIMessage frees it with
            ''' FreeCoTaskMem when it is not zero.
            ''' </summary>
            Public FileType As IntPtr
        End Structure

#End Region

#Region " MAPI32.DLL "

        ''' <summary>
        ''' session receives the handle that the other calls take as their first argument;
        ''' MAPILogoff ends it.
        ''' </summary>
        Public Declare Ansi Function MAPILogon Lib "MAPI32.DLL" (ByVal uiParam As Integer, ByVal profileName As String, ByVal password As String, ByVal flags As Integer, ByVal reserved As Integer, ByRef session As Integer) As Integer
        Public Declare Ansi Function MAPILogoff Lib "MAPI32.DLL" (ByVal session As Integer, ByVal uiParam As Integer, ByVal flags As Integer, ByVal reserved As Integer) As Integer
        ''' <summary>
        ''' messageID is written into the StringBuilder, which the caller must create with enough
        ''' capacity for the ID.
        ''' </summary>
        Public Declare Ansi Function MAPIFindNext Lib "MAPI32.DLL" (ByVal session As Integer, ByVal uiParam As Integer, ByVal messageType As String, ByVal seedMessageID As String, ByVal flags As Integer, ByVal reserved As Integer, ByVal messageID As StringBuilder) As Integer
        ''' <summary>
        ''' message receives a block allocated by MAPI. Read it with UnMarshalMAPIMessage and
        ''' release it with MAPIFreeBuffer, not with FreeMAPIMessage.
        ''' </summary>
        Public Declare Ansi Function MAPIReadMail Lib "MAPI32.DLL" (ByVal session As Integer, ByVal uiParam As Integer, ByVal messageID As String, ByVal flags As Integer, ByVal reserved As Integer, ByRef message As IntPtr) As Integer
        Public Declare Ansi Function MAPISaveMail Lib "MAPI32.DLL" (ByVal session As Integer, ByVal uiParam As Integer, ByVal message As IntPtr, ByVal flags As Integer, ByVal reserved As Integer, ByVal messageID As StringBuilder) As Integer
        Public Declare Ansi Function MAPISendMail Lib "MAPI32.DLL" (ByVal session As Integer, ByVal uiParam As Integer, ByVal message As IntPtr, ByVal flags As Integer, ByVal reserved As Integer) As Integer
        Public Declare Ansi Function MAPIDeleteMail Lib "MAPI32.DLL" (ByVal session As Integer, ByVal uiParam As Integer, ByVal messageID As String, ByVal flags As Integer, ByVal reserved As Integer) As Integer
        Public Declare Ansi Function MAPISendDocuments Lib "MAPI32.DLL" (ByVal uiParam As Integer, ByVal delimiterChar As String, ByVal filePaths As String, ByVal fileNames As String, ByVal reserved As Integer) As Integer
        ''' <summary>
        ''' newRecipients receives a MAPI block of newRecipientCount descriptors, read with
        ''' UnMarshalMAPIRecipients and released with MAPIFreeBuffer.
        ''' </summary>
        Public Declare Ansi Function MAPIAddress Lib "MAPI32.DLL" (ByVal session As Integer, ByVal uiParam As Integer, ByVal caption As String, ByVal editFields As Integer, ByVal labels As String, ByVal recipientCount As Integer, ByVal recipients As IntPtr, ByVal flags As Integer, ByVal reserved As Integer, ByRef newRecipientCount As Integer, ByRef newRecipients As IntPtr) As Integer
        Public Declare Ansi Function MAPIDetails Lib "MAPI32.DLL" (ByVal session As Integer, ByVal uiParam As Integer, ByVal recipient As IntPtr, ByVal flags As Integer, ByVal reserved As Integer) As Integer
        Public Declare Ansi Function MAPIResolveName Lib "MAPI32.DLL" (ByVal session As Integer, ByVal uiParam As Integer, ByVal name As String, ByVal flags As Integer, ByVal reserved As Integer, ByRef recipient As IntPtr) As Integer
        Public Declare Ansi Function MAPIFreeBuffer Lib "MAPI32.DLL" (ByVal buffer As IntPtr) As Integer

#End Region

#Region " Marshalling "

        ''' <summary>
        ''' StructureToPtr uses fDeleteOld False because the block is fresh. The string copies it
        ''' makes belong to the block until FreeMAPIMessage destroys it.
        ''' </summary>
        Public Shared Function MarshalMAPIMessage(ByVal message As MAPIMessage) As IntPtr
            Dim ptr As IntPtr = Marshal.AllocCoTaskMem(Marshal.SizeOf(GetType(MAPIMessage)))
            Marshal.StructureToPtr(message, ptr, False)
            Return ptr
        End Function

        ''' <summary>
        ''' Copies the fields into a managed structure. Pointer fields still refer to unmanaged
        ''' memory, and nothing is freed here.
        ''' </summary>
        Public Shared Function UnMarshalMAPIMessage(ByVal ptr As IntPtr) As MAPIMessage
            Return CType(Marshal.PtrToStructure(ptr, GetType(MAPIMessage)), MAPIMessage)
        End Function

        ''' <summary>
        ''' Releases a message made by FdMessage.ToMAPIMessage and MarshalMAPIMessage, with the
        ''' recipient, originator and file blocks it points at.
        ''' </summary>
        Public Shared Sub FreeMAPIMessage(ByVal message As MAPIMessage, ByVal ptr As IntPtr)
            ' Entry IDs are read from the recipient block before FreeArray releases it, since the
            ' block can't be read afterwards. A zero pointer gives an empty array and frees
            ' nothing.
            FreeMAPIRecipientsEntryID(UnMarshalMAPIRecipients(message.RecipientCount, message.Recipients))
            FreeArray(message.Recipients, GetType(MAPIRecipientDescriptor), message.RecipientCount)
            If message.Originator <> IntPtr.Zero Then
                ' Originator was built as a one-element block, so it is freed with a count of 1.
                FreeMAPIRecipientEntryID(UnMarshalMAPIRecipient(message.Originator))
                FreeArray(message.Originator, GetType(MAPIRecipientDescriptor), 1)
            End If
            ' FileType pointers are freed before the file block, while it is still readable.
            For Each file As MAPIFileDescriptor In UnMarshalMAPIFiles(message.FileCount, message.Files)
                If file.FileType <> IntPtr.Zero Then Marshal.FreeCoTaskMem(file.FileType)
            Next
            FreeArray(message.Files, GetType(MAPIFileDescriptor), message.FileCount)
            ' The message block itself goes last, destroying its Subject and other string fields.
            FreeArray(ptr, GetType(MAPIMessage), 1)
        End Sub

        Public Shared Function MarshalMAPIRecipient(ByVal recipient As MAPIRecipientDescriptor) As IntPtr
            ' Wrapped in a one-element array so the same block layout, and FreeArray with count 1,
            ' apply.
            Return MarshalArray(New MAPIRecipientDescriptor() {recipient}, GetType(MAPIRecipientDescriptor))
        End Function

        Public Shared Function UnMarshalMAPIRecipient(ByVal ptr As IntPtr) As MAPIRecipientDescriptor
            Return CType(Marshal.PtrToStructure(ptr, GetType(MAPIRecipientDescriptor)), MAPIRecipientDescriptor)
        End Function

        Public Shared Function MarshalMAPIRecipients(ByVal recipients() As MAPIRecipientDescriptor) As IntPtr
            Return MarshalArray(recipients, GetType(MAPIRecipientDescriptor))
        End Function

        Public Shared Function UnMarshalMAPIRecipients(ByVal count As Integer, ByVal ptr As IntPtr) As MAPIRecipientDescriptor()
            ' Size is 0 for a zero pointer, and Math.Max clamps a negative count to 0; Dim
            ' result(-1) then gives an empty array. Example: count 3 and a valid ptr give
            ' result(2), three elements.
            Dim result(Math.Max(If(ptr = IntPtr.Zero, 0, count), 0) - 1) As MAPIRecipientDescriptor
            Dim size As Integer = Marshal.SizeOf(GetType(MAPIRecipientDescriptor))
            For i As Integer = 0 To result.Length - 1
                ' Element i sits at ptr plus i times the structure size: with size s, element 2 is
                ' read at ptr + 2s.
                result(i) = CType(Marshal.PtrToStructure(New IntPtr(ptr.ToInt64 + i * size), GetType(MAPIRecipientDescriptor)), MAPIRecipientDescriptor)
            Next
            Return result
        End Function

        Public Shared Function MarshalMAPIFiles(ByVal files() As MAPIFileDescriptor) As IntPtr
            Return MarshalArray(files, GetType(MAPIFileDescriptor))
        End Function

        Public Shared Function UnMarshalMAPIFiles(ByVal count As Integer, ByVal ptr As IntPtr) As MAPIFileDescriptor()
            ' Same sizing as UnMarshalMAPIRecipients: a zero pointer or a negative count gives an
            ' empty array.
            Dim result(Math.Max(If(ptr = IntPtr.Zero, 0, count), 0) - 1) As MAPIFileDescriptor
            Dim size As Integer = Marshal.SizeOf(GetType(MAPIFileDescriptor))
            For i As Integer = 0 To result.Length - 1
                result(i) = CType(Marshal.PtrToStructure(New IntPtr(ptr.ToInt64 + i * size), GetType(MAPIFileDescriptor)), MAPIFileDescriptor)
            Next
            Return result
        End Function

        Public Shared Sub FreeMAPIRecipientEntryID(ByVal recipient As MAPIRecipientDescriptor)
            ' Only for entry IDs allocated with CoTaskMem; a zero pointer is skipped.
            If recipient.EntryID <> IntPtr.Zero Then Marshal.FreeCoTaskMem(recipient.EntryID)
        End Sub

        Public Shared Sub FreeMAPIRecipientsEntryID(ByVal recipients() As MAPIRecipientDescriptor)
            ' A Nothing array is allowed and frees nothing.
            If recipients Is Nothing Then Exit Sub
            For Each recipient As MAPIRecipientDescriptor In recipients
                FreeMAPIRecipientEntryID(recipient)
            Next
        End Sub

        ''' <summary>
        ''' Copies the structures one after the other into one CoTaskMem block; Nothing gives a
        ''' null pointer.
        ''' </summary>
        Private Shared Function MarshalArray(ByVal items As Array, ByVal type As Type) As IntPtr
            ' An empty array also gives IntPtr.Zero, so callers pair it with a count of 0, and
            ' FreeArray later skips it.
            If items Is Nothing OrElse items.Length = 0 Then Return IntPtr.Zero
            Dim size As Integer = Marshal.SizeOf(type)
            ' One block for all items: three items of size s take 3s bytes, with item i starting
            ' at ptr + i*s.
            Dim ptr As IntPtr = Marshal.AllocCoTaskMem(size * items.Length)
            For i As Integer = 0 To items.Length - 1
                ' fDeleteOld is False because the fresh block holds no strings to release yet.
                Marshal.StructureToPtr(items.GetValue(i), New IntPtr(ptr.ToInt64 + i * size), False)
            Next
            Return ptr
        End Function

        Private Shared Sub FreeArray(ByVal ptr As IntPtr, ByVal type As Type, ByVal count As Integer)
            If ptr = IntPtr.Zero Then Exit Sub
            Dim size As Integer = Marshal.SizeOf(type)
            For i As Integer = 0 To count - 1
                ' DestroyStructure frees the string fields of each element but not IntPtr fields,
                ' which is why EntryID and FileType are freed separately. count must equal the
                ' number of elements written.
                Marshal.DestroyStructure(New IntPtr(ptr.ToInt64 + i * size), type)
            Next
            ' Freed with FreeCoTaskMem, so ptr must come from MarshalArray or MarshalMAPIMessage,
            ' never from MAPI.
            Marshal.FreeCoTaskMem(ptr)
        End Sub

#End Region

    End Class

End Namespace
