Imports System.Management

Namespace Management
''' <summary>
''' BIOS (Win32_BIOS) del computer locale o di un computer remoto.
''' </summary>
Public Class FdBios
    Inherits FdManagementObject

    ''' <summary>
    ''' Takes the first Win32_BIOS instance of the local computer. A missing instance leaves every
    ''' property at its default instead of throwing.
    ''' </summary>
    Public Sub New()
        MyBase.New(FdManagementObject.GetFirst("Win32_BIOS", Nothing, Nothing, Nothing))
    End Sub

    ''' <summary>
    ''' Same query against server with username and password. With server Nothing or empty, the
    ''' credentials are not used.
    ''' </summary>
    Public Sub New(ByVal server As String, ByVal username As String, ByVal password As String)
        MyBase.New(FdManagementObject.GetFirst("Win32_BIOS", server, username, password))
    End Sub

    Public ReadOnly Property Manufacturer() As String
        Get
            Return GetString("Manufacturer")
        End Get
    End Property

    Public ReadOnly Property Version() As String
        Get
            Return GetString("Version")
        End Get
    End Property

    Public ReadOnly Property SMBIOSPresent() As Boolean
        Get
            ' GetValue converts the WMI value with Convert.ChangeType, so a NULL or a missing
            ' instance reads as False rather than as an unknown state.
            Return GetValue(Of Boolean)("SMBIOSPresent")
        End Get
    End Property

    Public ReadOnly Property SMBIOSBIOSVersion() As String
        Get
            Return GetString("SMBIOSBIOSVersion")
        End Get
    End Property

    Public ReadOnly Property SerialNumber() As String
        Get
            Return GetString("SerialNumber")
        End Get
    End Property

    Public ReadOnly Property IdentificationCode() As String
        Get
            Return GetString("IdentificationCode")
        End Get
    End Property

    Public ReadOnly Property ReleaseDate() As Date
        Get
            ' The DMTF text is converted by ManagementDateTimeConverter. An empty or NULL value
            ' returns Date.MinValue, which callers must treat as unknown.
            Return GetDate("ReleaseDate")
        End Get
    End Property

    Public ReadOnly Property PrimaryBIOS() As Boolean
        Get
            Return GetValue(Of Boolean)("PrimaryBIOS")
        End Get
    End Property

End Class
End Namespace
