Imports System.Management

Namespace Management
''' <summary>
''' Processore (Win32_Processor).
''' </summary>
Public Class FdProcessor
    Inherits FdManagementObject

    ''' <summary>
    ''' Built only by FdProcessorCollection.Create, which gets one ManagementObject per
    ''' Win32_Processor row. This wrapper disposes it in Dispose.
    ''' </summary>
    Friend Sub New(ByVal managementObject As ManagementObject)
        MyBase.New(managementObject)
    End Sub

    Public ReadOnly Property Name() As String
        Get
            ' Text as WMI stores it, with no trimming; empty when NULL.
            Return GetString("Name")
        End Get
    End Property

    Public ReadOnly Property Manufacturer() As String
        Get
            Return GetString("Manufacturer")
        End Get
    End Property

    Public ReadOnly Property Description() As String
        Get
            Return GetString("Description")
        End Get
    End Property

    Public ReadOnly Property OtherFamilyDescription() As String
        Get
            Return GetString("OtherFamilyDescription")
        End Get
    End Property

    Public ReadOnly Property Revision() As UShort
        Get
            ' Convert.ChangeType to UShort; a NULL value reads as 0.
            Return GetValue(Of UShort)("Revision")
        End Get
    End Property

    Public ReadOnly Property UniqueId() As String
        Get
            Return GetString("UniqueId")
        End Get
    End Property

    Public ReadOnly Property CurrentClockSpeed() As UInteger
        Get
            ' Current speed at the time the collection was built, not a live reading.
            Return GetValue(Of UInteger)("CurrentClockSpeed")
        End Get
    End Property

    Public ReadOnly Property SocketDesignation() As String
        Get
            Return GetString("SocketDesignation")
        End Get
    End Property

    Public ReadOnly Property AddressWidth() As UShort
        Get
            ' UShort from WMI. It is 0 when NULL, so 0 means unknown rather than a real width.
            Return GetValue(Of UShort)("AddressWidth")
        End Get
    End Property

    Public ReadOnly Property DataWidth() As UShort
        Get
            Return GetValue(Of UShort)("DataWidth")
        End Get
    End Property

    Public ReadOnly Property ExtClock() As UInteger
        Get
            ' UInteger through Convert.ChangeType; NULL gives 0.
            Return GetValue(Of UInteger)("ExtClock")
        End Get
    End Property

    Public ReadOnly Property L2CacheSize() As UInteger
        Get
            ' A 0 means either a NULL in WMI or a real zero; the code does not tell them apart.
            Return GetValue(Of UInteger)("L2CacheSize")
        End Get
    End Property

    Public ReadOnly Property L2CacheSpeed() As UInteger
        Get
            Return GetValue(Of UInteger)("L2CacheSpeed")
        End Get
    End Property

    Public ReadOnly Property Role() As String
        Get
            ' Read with GetString, so any WMI value becomes its ToString text and NULL becomes
            ' empty.
            Return GetString("Role")
        End Get
    End Property

End Class

''' <summary>
''' Tutti gli oggetti Win32_Processor del computer locale o di un computer remoto.
''' </summary>
Public Class FdProcessorCollection
    Inherits FdManagementObjectCollection(Of FdProcessor)

    Public Sub New()
        ' Local computer: GetScope receives a Nothing server and ignores the null credentials.
        Me.New(Nothing, Nothing, Nothing)
    End Sub

    Public Sub New(ByVal server As String, ByVal username As String, ByVal password As String)
        ' One FdProcessor per Win32_Processor instance, all created while this constructor runs.
        ' Indexing beyond Count throws from the inner List.
        MyBase.New("Win32_Processor", server, username, password, Nothing)
    End Sub

    Protected Overrides Function Create(ByVal managementObject As ManagementObject) As FdProcessor
        ' Runs inside the base constructor, so it must not depend on state set by this class.
        Return New FdProcessor(managementObject)
    End Function

End Class
End Namespace
