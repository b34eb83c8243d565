Imports System.Management

Namespace Management
''' <summary>
''' Scheda madre (Win32_BaseBoard) del computer locale o di un computer remoto.
''' </summary>
Public Class FdBaseBoard
    Inherits FdManagementObject

    ''' <summary>
    ''' Reads the first Win32_BaseBoard instance of the local computer through GetFirst. When the
    ''' query yields none, the wrapped object is Nothing and every property below reads as an empty
    ''' string instead of failing.
    ''' </summary>
    Public Sub New()
        MyBase.New(FdManagementObject.GetFirst("Win32_BaseBoard", Nothing, Nothing, Nothing))
    End Sub

    ''' <summary>
    ''' A Nothing or empty server queries the local computer, and username and password are then
    ''' ignored. Otherwise the query runs on server with these credentials, and connection or access
    ''' failures surface from the WMI query here, not later on property reads.
    ''' </summary>
    Public Sub New(ByVal server As String, ByVal username As String, ByVal password As String)
        MyBase.New(FdManagementObject.GetFirst("Win32_BaseBoard", server, username, password))
    End Sub

    Public ReadOnly Property Product() As String
        Get
            Return GetString("Product")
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

    Public ReadOnly Property Model() As String
        Get
            Return GetString("Model")
        End Get
    End Property

    Public ReadOnly Property Version() As String
        Get
            Return GetString("Version")
        End Get
    End Property

    Public ReadOnly Property PartNumber() As String
        Get
            Return GetString("PartNumber")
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

End Class
End Namespace
