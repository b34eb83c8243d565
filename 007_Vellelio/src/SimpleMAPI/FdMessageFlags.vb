' Message bit flags: MAPI_UNREAD 1, MAPI_RECEIPT_REQUESTED 2, MAPI_SENT 4.
Namespace SimpleMAPI

#Region " Enumerations "

    Public Enum FdMessageFlags
        None = 0
        MAPI_RECEIPT_REQUESTED = 2
        MAPI_SENT = 4
        MAPI_UNREAD = 1
    End Enum

#End Region

End Namespace
