Imports System.Management

Namespace Management
''' <summary>
''' Scheda di rete (Win32_NetworkAdapter).
''' </summary>
Public Class FdNetworkAdapter
    Inherits FdManagementObject

    ''' <summary>
    ''' Only FdNetworkAdapterCollection.Create builds these, one per WMI row. The wrapper owns the
    ''' ManagementObject and releases it on Dispose.
    ''' </summary>
    Friend Sub New(ByVal managementObject As ManagementObject)
        MyBase.New(managementObject)
    End Sub

    Public ReadOnly Property ProductName() As String
        Get
            Return GetString("ProductName")
        End Get
    End Property

    Public ReadOnly Property Manufacturer() As String
        Get
            Return GetString("Manufacturer")
        End Get
    End Property

    Public ReadOnly Property AdapterType() As String
        Get
            Return GetString("AdapterType")
        End Get
    End Property

    Public ReadOnly Property MACAddress() As String
        Get
            ' Text exactly as WMI returns it. An adapter without a MAC address reads as an empty
            ' string.
            Return GetString("MACAddress")
        End Get
    End Property

    Public ReadOnly Property ServiceName() As String
        Get
            Return GetString("ServiceName")
        End Get
    End Property

    Public ReadOnly Property PNPDeviceID() As String
        Get
            Return GetString("PNPDeviceID")
        End Get
    End Property

End Class

''' <summary>
''' Tutti gli oggetti Win32_NetworkAdapter del computer locale o di un computer remoto.
''' </summary>
Public Class FdNetworkAdapterCollection
    Inherits FdManagementObjectCollection(Of FdNetworkAdapter)

    Public Sub New()
        ' Local computer, every adapter, with no filter.
        Me.New(Nothing, Nothing, Nothing)
    End Sub

    Public Sub New(ByVal server As String, ByVal username As String, ByVal password As String)
        ' No WHERE condition, so adapters whose MACAddress is NULL are included too.
        MyBase.New("Win32_NetworkAdapter", server, username, password, Nothing)
    End Sub

    ''' <param name="onlyWithMACAddress">True: solo le schede con indirizzo MAC.</param>
    Public Sub New(ByVal onlyWithMACAddress As Boolean)
        ' Local computer with the optional filter, via the four-argument constructor.
        Me.New(Nothing, Nothing, Nothing, onlyWithMACAddress)
    End Sub

    Public Sub New(ByVal server As String, ByVal username As String, ByVal password As String, ByVal onlyWithMACAddress As Boolean)
        ' True adds the WQL condition MACAddress IS NOT NULL to the query, so the filtering is
        ' done by WMI. False passes Nothing and gives the same unfiltered query as the
        ' three-argument form.
        MyBase.New("Win32_NetworkAdapter", server, username, password, If(onlyWithMACAddress, "MACAddress IS NOT NULL", Nothing))
    End Sub

    Protected Overrides Function Create(ByVal managementObject As ManagementObject) As FdNetworkAdapter
        ' Runs inside the base constructor, so it uses only its argument.
        Return New FdNetworkAdapter(managementObject)
    End Function

End Class
End Namespace
