' Holds shared build settings: the configuration enum and naming constants for prefixes, suffixes
' and folders.
Namespace Solution
Public Module FdSolution

    ''' <summary>
    ''' The member name from ToString is matched against the Name attribute of the project's Config
    ''' entries.
    ''' </summary>
    Public Enum ConfigurationTypes As Integer
        Debug = 0
        Release = 1
    End Enum

    'Prefissi suffissi
    Public Const FrameworkVellelioPrefix As String = "Fd"
    Public Const FrameworkEnterprisePrefix As String = "Fe"
    Public Const ApplicationVellelioPrefix As String = "Ad"
    Public Const ApplicationEnterprisePrefix As String = "Ae"
    Public Const DataSetName As String = "FdDataset"
    Public Const SchemaFolder As String = "Schemas"
    Public Const ClassFolder As String = "ClassVb"
    Public Const DatabaseSuffix As String = "DB"
    Public Const DataSetSuffix As String = "DS"

End Module '.FdSolution
End Namespace
