Imports System.Management

Namespace Management
''' <summary>
''' Disco (Win32_DiskDrive).
''' </summary>
Public Class FdDiskDrive
    Inherits FdManagementObject

    ''' <summary>
    ''' Friend, so instances come only from FdDiskDriveCollection.Create, one per row of the query.
    ''' The wrapper takes over the ManagementObject and disposes it in Dispose.
    ''' </summary>
    Friend Sub New(ByVal managementObject As ManagementObject)
        MyBase.New(managementObject)
    End Sub

    Public ReadOnly Property Model() As String
        Get
            Return GetString("Model")
        End Get
    End Property

    Public ReadOnly Property Manufacturer() As String
        Get
            Return GetString("Manufacturer")
        End Get
    End Property

    Public ReadOnly Property MediaType() As String
        Get
            Return GetString("MediaType")
        End Get
    End Property

    Public ReadOnly Property InterfaceType() As String
        Get
            Return GetString("InterfaceType")
        End Get
    End Property

    Public ReadOnly Property Partitions() As UInteger
        Get
            Return GetValue(Of UInteger)("Partitions")
        End Get
    End Property

    Public ReadOnly Property Size() As ULong
        Get
            ' Read as ULong through Convert.ChangeType; a NULL gives 0.
            Return GetValue(Of ULong)("Size")
        End Get
    End Property

    Public ReadOnly Property PNPDeviceID() As String
        Get
            Return GetString("PNPDeviceID")
        End Get
    End Property

End Class

''' <summary>
''' Tutti gli oggetti Win32_DiskDrive del computer locale o di un computer remoto.
''' </summary>
Public Class FdDiskDriveCollection
    Inherits FdManagementObjectCollection(Of FdDiskDrive)

    Public Sub New()
        ' Delegates with three Nothing values, so the query runs on the local computer.
        Me.New(Nothing, Nothing, Nothing)
    End Sub

    Public Sub New(ByVal server As String, ByVal username As String, ByVal password As String)
        ' Queries with no WHERE condition. The base constructor wraps every returned
        ' Win32_DiskDrive, so the list is fixed once construction ends.
        MyBase.New("Win32_DiskDrive", server, username, password, Nothing)
    End Sub

    ''' <summary>
    ''' Called from the base constructor, before this class's own initialisation would run, so it
    ''' must rely on nothing but its argument.
    ''' </summary>
    Protected Overrides Function Create(ByVal managementObject As ManagementObject) As FdDiskDrive
        Return New FdDiskDrive(managementObject)
    End Function

End Class
End Namespace
