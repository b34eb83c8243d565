Imports System.Management

Namespace Management
''' <summary>
''' Sistema operativo (Win32_OperatingSystem) del computer locale o di un computer remoto.
''' </summary>
Public Class FdOperatingSystem
    Inherits FdManagementObject

    ''' <summary>
    ''' Reads the first Win32_OperatingSystem instance of the local computer once. Properties that
    ''' change over time, such as FreePhysicalMemory, keep the value of that read, so a fresh
    ''' reading needs a new instance.
    ''' </summary>
    Public Sub New()
        MyBase.New(FdManagementObject.GetFirst("Win32_OperatingSystem", Nothing, Nothing, Nothing))
    End Sub

    Public Sub New(ByVal server As String, ByVal username As String, ByVal password As String)
        ' Remote form. A Nothing or empty server means the local computer, and the credentials go
        ' unused.
        MyBase.New(FdManagementObject.GetFirst("Win32_OperatingSystem", server, username, password))
    End Sub

    Public ReadOnly Property Caption() As String
        Get
            Return GetString("Caption")
        End Get
    End Property

    Public ReadOnly Property CSDVersion() As String
        Get
            Return GetString("CSDVersion")
        End Get
    End Property

    Public ReadOnly Property Manufacturer() As String
        Get
            Return GetString("Manufacturer")
        End Get
    End Property

    Public ReadOnly Property InstallDate() As Date
        Get
            ' DMTF text converted by ManagementDateTimeConverter. Empty or NULL gives
            ' Date.MinValue rather than an exception.
            Return GetDate("InstallDate")
        End Get
    End Property

    Public ReadOnly Property RegisteredUser() As String
        Get
            Return GetString("RegisteredUser")
        End Get
    End Property

    Public ReadOnly Property Organization() As String
        Get
            Return GetString("Organization")
        End Get
    End Property

    Public ReadOnly Property SerialNumber() As String
        Get
            Return GetString("SerialNumber")
        End Get
    End Property

    Public ReadOnly Property Primary() As Boolean
        Get
            ' Convert.ChangeType turns the WMI Boolean into Boolean. NULL or a missing instance
            ' reads as False.
            Return GetValue(Of Boolean)("Primary")
        End Get
    End Property

    Public ReadOnly Property NumberOfUsers() As UInteger
        Get
            ' NULL gives 0, which cannot be told apart from a real count of zero.
            Return GetValue(Of UInteger)("NumberOfUsers")
        End Get
    End Property

    Public ReadOnly Property WindowsDirectory() As String
        Get
            Return GetString("WindowsDirectory")
        End Get
    End Property

    Public ReadOnly Property SystemDirectory() As String
        Get
            Return GetString("SystemDirectory")
        End Get
    End Property

    Public ReadOnly Property BootDevice() As String
        Get
            Return GetString("BootDevice")
        End Get
    End Property

    Public ReadOnly Property SystemDevice() As String
        Get
            Return GetString("SystemDevice")
        End Get
    End Property

    Public ReadOnly Property TotalVisibleMemorySize() As ULong
        Get
            ' Raw WMI number with no unit conversion; NULL gives 0.
            Return GetValue(Of ULong)("TotalVisibleMemorySize")
        End Get
    End Property

    Public ReadOnly Property FreePhysicalMemory() As ULong
        Get
            ' Snapshot taken when the constructor ran, not a live reading.
            Return GetValue(Of ULong)("FreePhysicalMemory")
        End Get
    End Property

    Public ReadOnly Property SizeStoredInPagingFiles() As ULong
        Get
            Return GetValue(Of ULong)("SizeStoredInPagingFiles")
        End Get
    End Property

    Public ReadOnly Property FreeSpaceInPagingFiles() As ULong
        Get
            ' Like the other memory figures, a raw ULong with NULL read as 0.
            Return GetValue(Of ULong)("FreeSpaceInPagingFiles")
        End Get
    End Property

    Public ReadOnly Property TotalVirtualMemorySize() As ULong
        Get
            Return GetValue(Of ULong)("TotalVirtualMemorySize")
        End Get
    End Property

    Public ReadOnly Property FreeVirtualMemory() As ULong
        Get
            ' Snapshot of the constructor's query. Compare it with TotalVirtualMemorySize from the
            ' same instance to get a consistent pair.
            Return GetValue(Of ULong)("FreeVirtualMemory")
        End Get
    End Property

    Public ReadOnly Property LastBootUpTime() As Date
        Get
            ' Date.MinValue when WMI leaves it NULL; otherwise the DMTF text converted to a Date.
            Return GetDate("LastBootUpTime")
        End Get
    End Property

End Class
End Namespace
