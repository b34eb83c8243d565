Imports System.Management

Namespace Management
''' <summary>
''' Banco di memoria (Win32_PhysicalMemory).
''' </summary>
Public Class FdPhysicalMemory
    Inherits FdManagementObject

    ''' <summary>
    ''' Friend: only FdPhysicalMemoryCollection.Create makes these, one per Win32_PhysicalMemory
    ''' row. Disposing the wrapper disposes that ManagementObject.
    ''' </summary>
    Friend Sub New(ByVal managementObject As ManagementObject)
        MyBase.New(managementObject)
    End Sub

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

    Public ReadOnly Property Version() As String
        Get
            Return GetString("Version")
        End Get
    End Property

    Public ReadOnly Property SerialNumber() As String
        Get
            Return GetString("SerialNumber")
        End Get
    End Property

    Public ReadOnly Property OtherIdentifyingInfo() As String
        Get
            Return GetString("OtherIdentifyingInfo")
        End Get
    End Property

    Public ReadOnly Property Capacity() As ULong
        Get
            ' Raw ULong from WMI. A NULL reads as 0, so summing Capacity over the collection
            ' counts such modules as empty.
            Return GetValue(Of ULong)("Capacity")
        End Get
    End Property

    Public ReadOnly Property Speed() As UInteger
        Get
            ' Convert.ChangeType to UInteger; NULL gives 0.
            Return GetValue(Of UInteger)("Speed")
        End Get
    End Property

    Public ReadOnly Property DataWidth() As UShort
        Get
            ' UShort like TotalWidth. Both read 0 when WMI gives NULL, so comparing them needs a
            ' check for zero first.
            Return GetValue(Of UShort)("DataWidth")
        End Get
    End Property

    Public ReadOnly Property TotalWidth() As UShort
        Get
            Return GetValue(Of UShort)("TotalWidth")
        End Get
    End Property

    Public ReadOnly Property BankLabel() As String
        Get
            Return GetString("BankLabel")
        End Get
    End Property

    Public ReadOnly Property DeviceLocator() As String
        Get
            Return GetString("DeviceLocator")
        End Get
    End Property

End Class

''' <summary>
''' Tutti gli oggetti Win32_PhysicalMemory del computer locale o di un computer remoto.
''' </summary>
Public Class FdPhysicalMemoryCollection
    Inherits FdManagementObjectCollection(Of FdPhysicalMemory)

    Public Sub New()
        ' Local computer: three Nothing values reach GetScope, which then leaves the scope
        ' untouched.
        Me.New(Nothing, Nothing, Nothing)
    End Sub

    Public Sub New(ByVal server As String, ByVal username As String, ByVal password As String)
        ' Every Win32_PhysicalMemory instance, with no WHERE condition, is queried and wrapped
        ' while this constructor runs. Count is 0 when the query returns none.
        MyBase.New("Win32_PhysicalMemory", server, username, password, Nothing)
    End Sub

    Protected Overrides Function Create(ByVal managementObject As ManagementObject) As FdPhysicalMemory
        ' Called by the base constructor for each result, before this class's initialisation, so
        ' it uses only its argument.
        Return New FdPhysicalMemory(managementObject)
    End Function

End Class
End Namespace
