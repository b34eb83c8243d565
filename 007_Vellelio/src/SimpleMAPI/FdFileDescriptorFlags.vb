' File descriptor flag values: None 0, MAPI_OLE 1, MAPI_OLE_STATIC 2.
Namespace SimpleMAPI

#Region " Enumerations "

    Public Enum FdFileDescriptorFlags
        None = 0
        MAPI_OLE = 1
        MAPI_OLE_STATIC = 2
    End Enum

#End Region

End Namespace
