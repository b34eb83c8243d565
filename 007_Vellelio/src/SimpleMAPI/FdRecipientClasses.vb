' Recipient class values: MAPI_ORIG 0, MAPI_TO 1, MAPI_CC 2, MAPI_BCC 3.
Namespace SimpleMAPI

#Region " Enumerations "

    Public Enum FdRecipientClasses
        MAPI_ORIG = 0
        MAPI_TO = 1
        MAPI_CC = 2
        MAPI_BCC = 3
    End Enum

#End Region

End Namespace
