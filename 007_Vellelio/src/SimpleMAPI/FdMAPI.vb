' Converts mail messages, recipients and attachment descriptors between these managed structures
' and the FdApi MAPI interop structures, in both directions. Reading a message starts with
' FromMAPIMessage, which has FdApi unmarshal the file and recipient pointers into arrays and then
' hands each array to the matching From method on FdFileDescriptor or FdRecipientDescriptor.
' Writing goes the other way: ToMAPIMessage builds MAPI arrays with the To methods, has FdApi
' marshal each array into a pointer, and stores those pointers in the returned MAPIMessage. The To
' methods allocate COM task memory for entry IDs and file types, and nothing here frees it.
Imports Vellelio.SimpleMAPI

Namespace SimpleMAPI

    Public Structure FdMessage

#Region " Fields "

        Public Reserved As Integer
        Public Subject As String
        Public NoteText As String
        Public MessageType As String
        Public DateReceived As Date
        Public ConversationID As String
        Public Flags As FdMessageFlags
        Public Originator As FdRecipientDescriptor
        ''' <summary>
        ''' Not derived from Recipients; ToMAPIMessage sends it as given, so it has to match the
        ''' array's length.
        ''' </summary>
        Public RecipientCount As Integer
        Public Recipients() As FdRecipientDescriptor
        ''' <summary>
        ''' Kept separately from Files, and sent unchanged by ToMAPIMessage, so it must match the
        ''' array's length.
        ''' </summary>
        Public FileCount As Integer
        Public Files() As FdFileDescriptor

#End Region

#Region " Methods "

        ''' <summary>
        ''' Every pointer in mapiMessage must still refer to live unmanaged data, because FdApi
        ''' reads through it here. The result holds only managed copies of that data.
        ''' </summary>
        Public Shared Function FromMAPIMessage(ByVal mapiMessage As FdApi.MAPIMessage) As FdMessage

            Dim mapiFiles() As FdApi.MAPIFileDescriptor
            Dim mapiOriginator As FdApi.MAPIRecipientDescriptor
            Dim mapiRecipients() As FdApi.MAPIRecipientDescriptor

            Dim Message As New FdMessage

            ' we need to use the unamanged message object pulled from mem

            With Message

                ' The raw numeric flags are cast straight to the enum, so bits with no named
                ' member are kept rather than dropped.
                .Flags = CType(mapiMessage.Flags, FdMessageFlags)
                .FileCount = mapiMessage.FileCount
                ' The count from the unmanaged message decides how many descriptors FdApi reads
                ' from the Files pointer. A Nothing array is passed on as Nothing.
                mapiFiles = FdApi.UnMarshalMAPIFiles(mapiMessage.FileCount, mapiMessage.Files)
                .Files = FdFileDescriptor.FromMAPIFiles(mapiFiles)

                mapiOriginator = FdApi.UnMarshalMAPIRecipient(mapiMessage.Originator)
                .Originator = FdRecipientDescriptor.FromMAPIRecipient(mapiOriginator)

                .RecipientCount = mapiMessage.RecipientCount
                mapiRecipients = FdApi.UnMarshalMAPIRecipients(mapiMessage.RecipientCount, mapiMessage.Recipients)
                .Recipients = FdRecipientDescriptor.FromMAPIRecipients(mapiRecipients)

                .ConversationID = mapiMessage.ConversationID
                ' A null or empty string gives Date.MinValue. A non-empty string that cannot be parsed
                ' throws.
                If String.IsNullOrEmpty(mapiMessage.DateReceived) Then
                    .DateReceived = Date.MinValue
                Else
                    .DateReceived = Convert.ToDateTime(mapiMessage.DateReceived)
                End If
                .MessageType = mapiMessage.MessageType
                .NoteText = mapiMessage.NoteText
                .Subject = mapiMessage.Subject
                .Reserved = mapiMessage.Reserved

            End With

            Return Message

        End Function

        ''' <summary>
        ''' The pointers placed in the result refer to memory that FdApi and the To methods
        ''' allocate. The caller must keep that memory alive for as long as the result is in use.
        ''' </summary>
        Public Shared Function ToMAPIMessage(ByVal message As FdMessage) As FdApi.MAPIMessage

            Dim mapiFiles() As FdApi.MAPIFileDescriptor
            Dim lpFilesDescriptor As IntPtr
            Dim mapiOriginator As FdApi.MAPIRecipientDescriptor
            Dim lpOriginatorDescriptor As IntPtr
            Dim mapiRecipients() As FdApi.MAPIRecipientDescriptor
            Dim lpRecipientDescriptor As IntPtr
            Dim mapiMessage As FdApi.MAPIMessage

            ' Recipients, originator and files are each turned into MAPI structures and marshalled
            ' to pointers before the result is filled, so every pointer field is ready when the
            ' With block runs.
            mapiRecipients = FdRecipientDescriptor.ToMAPIRecipients(message.Recipients)
            lpRecipientDescriptor = FdApi.MarshalMAPIRecipients(mapiRecipients)

            mapiOriginator = FdRecipientDescriptor.ToMAPIRecipient(message.Originator)
            lpOriginatorDescriptor = FdApi.MarshalMAPIRecipient(mapiOriginator)

            mapiFiles = FdFileDescriptor.ToMAPIFiles(message.Files)
            lpFilesDescriptor = FdApi.MarshalMAPIFiles(mapiFiles)

            With mapiMessage
                .Flags = message.Flags
                .FileCount = message.FileCount
                .Files = lpFilesDescriptor
                .Originator = lpOriginatorDescriptor
                .RecipientCount = message.RecipientCount
                .Recipients = lpRecipientDescriptor
                .ConversationID = message.ConversationID
                ' The quoted separators keep the slash and colon fixed under any culture. The
                ' pattern is a four-digit year, month, day and 24-hour hours and minutes, so
                ' seconds are dropped.
                .DateReceived = message.DateReceived.ToString("yyyy'/'MM'/'dd HH':'mm")
                .MessageType = message.MessageType
                .NoteText = message.NoteText
                .Subject = message.Subject
                .Reserved = message.Reserved
            End With

            Return mapiMessage

        End Function

#End Region

    End Structure

    Public Structure FdRecipientDescriptor

#Region " Fields "

        Public Reserved As Integer
        Public RecipientClass As FdRecipientClasses
        Public Name As String
        Public Address As String
        Public EIDSize As Integer
        ''' <summary>
        ''' Holds EIDSize bytes when filled from MAPI, and Nothing when EIDSize is zero.
        ''' </summary>
        Public EntryID() As Byte

#End Region

#Region " Methods "

        ''' <summary>
        ''' A Nothing array gives Nothing. An empty array gives an empty array, because ReDim to -1
        ''' makes zero elements and the loop never runs.
        ''' </summary>
        Public Shared Function FromMAPIRecipients(ByVal mapiRecipients() As FdApi.MAPIRecipientDescriptor) As FdRecipientDescriptor()

            If mapiRecipients Is Nothing Then Return Nothing

            Dim x As Integer
            Dim recipCount As Integer
            Dim recipients() As FdRecipientDescriptor

            recipCount = mapiRecipients.Length

            ReDim recipients(recipCount - 1)
            For x = 0 To recipCount - 1
                recipients(x) = FromMAPIRecipient(mapiRecipients(x))
            Next

            Return recipients

        End Function

        Public Shared Function FromMAPIRecipient(ByVal mapiRecipient As FdApi.MAPIRecipientDescriptor) As FdRecipientDescriptor

            Dim Recipient As New FdRecipientDescriptor

            ' we need to use the unamanged message object pulled from mem
            With Recipient
                .EIDSize = mapiRecipient.EIDSize
                .RecipientClass = CType(mapiRecipient.RecipClass, FdRecipientClasses)
                .Reserved = mapiRecipient.Reserved
                .Address = mapiRecipient.Address
                .Name = mapiRecipient.Name
                ' Copies EIDSize bytes from the unmanaged EntryID pointer. For example, an EIDSize
                ' of 16 gives ReDim to 15, which makes 16 elements, and the copy fills all of
                ' them.
                If mapiRecipient.EIDSize <> 0 Then
                    ReDim .EntryID(mapiRecipient.EIDSize - 1)
                    System.Runtime.InteropServices.Marshal.Copy(mapiRecipient.EntryID, .EntryID, 0, mapiRecipient.EIDSize)
                Else
                    .EntryID = Nothing
                End If
            End With

            Return Recipient

        End Function

        ''' <summary>
        ''' Like FromMAPIRecipients: Nothing gives Nothing and an empty array gives an empty array.
        ''' Each element goes through ToMAPIRecipient, so each may allocate its own entry ID block.
        ''' </summary>
        Public Shared Function ToMAPIRecipients(ByVal recipients() As FdRecipientDescriptor) As FdApi.MAPIRecipientDescriptor()

            If recipients Is Nothing Then Return Nothing

            Dim x As Integer
            Dim recipCount As Integer
            Dim mapiRecipients() As FdApi.MAPIRecipientDescriptor

            recipCount = recipients.Length

            ReDim mapiRecipients(recipCount - 1)
            For x = 0 To recipCount - 1
                mapiRecipients(x) = ToMAPIRecipient(recipients(x))
            Next

            Return mapiRecipients

        End Function

        Public Shared Function ToMAPIRecipient(ByVal recipient As FdRecipientDescriptor) As FdApi.MAPIRecipientDescriptor

            Dim mapiRecip As FdApi.MAPIRecipientDescriptor

            With mapiRecip
                .EIDSize = recipient.EIDSize
                .RecipClass = recipient.RecipientClass
                .Reserved = recipient.Reserved
                .Address = recipient.Address
                .Name = recipient.Name
                ' EntryID must hold at least EIDSize bytes, or Marshal.Copy throws after the block
                ' has already been allocated. The block belongs to whoever holds the returned
                ' descriptor.
                If recipient.EIDSize > 0 Then
                    .EntryID = System.Runtime.InteropServices.Marshal.AllocCoTaskMem(recipient.EIDSize)
                    Runtime.InteropServices.Marshal.Copy(recipient.EntryID, 0, .EntryID, recipient.EIDSize)
                Else
                    ' A zero or negative size sends a null pointer, so no memory is allocated and
                    ' the EntryID array is ignored.
                    .EntryID = IntPtr.Zero
                End If
            End With

            Return mapiRecip

        End Function

#End Region

    End Structure

    Public Structure FdFileDescriptor

#Region " Fields "

        Public Reserved As Integer
        Public Flags As FdFileDescriptorFlags
        Public Position As Integer
        Public PathName As String
        Public FileName As String
        ''' <summary>
        ''' Filled from MAPI it has exactly one element or is Nothing. When sending, only element 0
        ''' is used.
        ''' </summary>
        Public FileType() As FdFileTagExt

#End Region

#Region " Methods "

        ''' <summary>
        ''' Copies the scalar and string fields directly. The FileType pointer is the one field that
        ''' needs reading through unmanaged memory.
        ''' </summary>
        Public Shared Function FromMAPIFiles(ByVal mapiFiles() As FdApi.MAPIFileDescriptor) As FdFileDescriptor()

            If mapiFiles Is Nothing Then Return Nothing

            Dim i As Integer
            Dim numFiles As Integer
            Dim files() As FdFileDescriptor

            numFiles = mapiFiles.Length

            ReDim files(numFiles - 1)
            For i = 0 To numFiles - 1

                files(i).Flags = mapiFiles(i).Flags
                files(i).Position = mapiFiles(i).Position
                files(i).Reserved = mapiFiles(i).Reserved
                files(i).FileName = mapiFiles(i).FileName
                files(i).PathName = mapiFiles(i).PathName

                ' A non-null pointer is read as a single FdFileTagExt, and the result becomes a
                ' one-element array. ReDim to 0 gives that one slot.
                If Not mapiFiles(i).FileType.Equals(IntPtr.Zero) Then
                    ReDim files(i).FileType(0)
                    files(i).FileType(0) = DirectCast(Runtime.InteropServices.Marshal.PtrToStructure(mapiFiles(i).FileType, GetType(FdFileTagExt)), FdFileTagExt)
                Else
                    files(i).FileType = Nothing
                End If

            Next

            Return files

        End Function

        ''' <summary>
        ''' Nothing gives Nothing and an empty array gives an empty array. Each file with a FileType
        ''' gets its own newly allocated block.
        ''' </summary>
        Public Shared Function ToMAPIFiles(ByVal files() As FdFileDescriptor) As FdApi.MAPIFileDescriptor()

            If files Is Nothing Then Return Nothing

            Dim i As Integer
            Dim numFiles As Integer
            Dim mapiFiles() As FdApi.MAPIFileDescriptor

            numFiles = files.Length

            ReDim mapiFiles(numFiles - 1)
            For i = 0 To numFiles - 1

                mapiFiles(i).Flags = files(i).Flags
                mapiFiles(i).Position = files(i).Position
                mapiFiles(i).Reserved = files(i).Reserved
                mapiFiles(i).FileName = files(i).FileName
                mapiFiles(i).PathName = files(i).PathName

                ' A non-Nothing FileType must contain at least one element, because element 0 is
                ' read to size and fill the block. Any further elements are not sent.
                If Not files(i).FileType Is Nothing Then
                    mapiFiles(i).FileType = System.Runtime.InteropServices.Marshal.AllocCoTaskMem(System.Runtime.InteropServices.Marshal.SizeOf(files(i).FileType(0)))
                    ' False tells StructureToPtr not to free old contents first. The block was
                    ' just allocated and holds no earlier structure.
                    Runtime.InteropServices.Marshal.StructureToPtr(files(i).FileType(0), mapiFiles(i).FileType, False)
                Else
                    mapiFiles(i).FileType = IntPtr.Zero
                End If

            Next

            Return mapiFiles

        End Function

#End Region

    End Structure

End Namespace
