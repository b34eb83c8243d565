Imports System.Management

Namespace Management
''' <summary>
''' Computer (Win32_ComputerSystem) del computer locale o di un computer remoto.
''' </summary>
Public Class FdComputerSystem
    Inherits FdManagementObject

    ''' <summary>
    ''' Wraps the first Win32_ComputerSystem instance of the local computer. All properties read
    ''' from that one object, and after Dispose they fall back to their empty defaults.
    ''' </summary>
    Public Sub New()
        MyBase.New(FdManagementObject.GetFirst("Win32_ComputerSystem", Nothing, Nothing, Nothing))
    End Sub

    Public Sub New(ByVal server As String, ByVal username As String, ByVal password As String)
        ' Remote form: server, username and password go into the ManagementScope only when server
        ' is not Nothing or empty.
        MyBase.New(FdManagementObject.GetFirst("Win32_ComputerSystem", server, username, password))
    End Sub

    Public ReadOnly Property Description() As String
        Get
            Return GetString("Description")
        End Get
    End Property

    Public ReadOnly Property Manufacturer() As String
        Get
            Return GetString("Manufacturer")
        End Get
    End Property

    Public ReadOnly Property Model() As String
        Get
            Return GetString("Model")
        End Get
    End Property

    Public ReadOnly Property SystemType() As String
        Get
            Return GetString("SystemType")
        End Get
    End Property

    Public ReadOnly Property TotalPhysicalMemory() As ULong
        Get
            ' NULL gives 0, so a zero here cannot tell a missing value from a real one.
            Return GetValue(Of ULong)("TotalPhysicalMemory")
        End Get
    End Property

    Public ReadOnly Property NumberOfProcessors() As UInteger
        Get
            Return GetValue(Of UInteger)("NumberOfProcessors")
        End Get
    End Property

    Public ReadOnly Property OEMStringArray() As String()
        Get
            ' The WMI string array is cast directly to String(). NULL gives an empty array, never
            ' Nothing, so callers can loop over it without a check.
            Return GetStrings("OEMStringArray")
        End Get
    End Property

    Public ReadOnly Property Name() As String
        Get
            Return GetString("Name")
        End Get
    End Property

    Public ReadOnly Property Domain() As String
        Get
            Return GetString("Domain")
        End Get
    End Property

    Public ReadOnly Property DomainRole() As UShort
        Get
            ' Returned as the raw WMI number, with no mapping to names; a NULL also reads as 0.
            Return GetValue(Of UShort)("DomainRole")
        End Get
    End Property

    Public ReadOnly Property UserName() As String
        Get
            Return GetString("UserName")
        End Get
    End Property

    Public ReadOnly Property SupportContactDescription() As String()
        Get
            Return GetStrings("SupportContactDescription")
        End Get
    End Property

End Class
End Namespace
