Imports System.Management

Namespace Management
''' <summary>
''' Base of the WMI wrappers: one instance of a Win32_* class, read from the local computer
''' (server Nothing or empty) or from a remote one with the given credentials. A property that
''' WMI leaves NULL reads as "" (text), 0, False, Date.MinValue or an empty array.
''' </summary>
Public MustInherit Class FdManagementObject
    Implements IDisposable

    Private _ManagementObject As ManagementObject

    Protected Sub New(ByVal managementObject As ManagementObject)
        _ManagementObject = managementObject
    End Sub

    ''' <summary>
    ''' Scope of the local computer, or of server with username and password.
    ''' </summary>
    Friend Shared Function GetScope(ByVal server As String, ByVal username As String, ByVal password As String) As ManagementScope
        Dim scope As New ManagementScope
        If Not String.IsNullOrEmpty(server) Then
            scope.Path.Server = server
            scope.Options.Username = username
            scope.Options.Password = password
        End If
        Return scope
    End Function

    Friend Shared Function Query(ByVal className As String, ByVal server As String, ByVal username As String, ByVal password As String, ByVal condition As String) As ManagementObjectCollection
        Dim wql As String = "SELECT * FROM " & className
        If Not String.IsNullOrEmpty(condition) Then wql &= " WHERE " & condition
        Using searcher As New ManagementObjectSearcher(GetScope(server, username, password), New ObjectQuery(wql))
            Return searcher.Get()
        End Using
    End Function

    ''' <summary>
    ''' The first instance of the class (Nothing when there is none).
    ''' </summary>
    Friend Shared Function GetFirst(ByVal className As String, ByVal server As String, ByVal username As String, ByVal password As String) As ManagementObject
        For Each item As ManagementObject In Query(className, server, username, password, Nothing)
            Return item
        Next
        Return Nothing
    End Function

    Private Function GetProperty(ByVal name As String) As Object
        If _ManagementObject Is Nothing Then Return Nothing
        Return _ManagementObject(name)
    End Function

    Protected Function GetString(ByVal name As String) As String
        Dim value As Object = GetProperty(name)
        If value Is Nothing Then Return String.Empty
        Return value.ToString
    End Function

    Protected Function GetStrings(ByVal name As String) As String()
        Dim value As Object = GetProperty(name)
        If value Is Nothing Then Return New String() {}
        Return CType(value, String())
    End Function

    Protected Function GetValue(Of T)(ByVal name As String) As T
        Dim value As Object = GetProperty(name)
        If value Is Nothing Then Return Nothing
        Return CType(Convert.ChangeType(value, GetType(T)), T)
    End Function

    ''' <summary>
    ''' WMI dates are DMTF text (yyyymmddHHMMSS.mmmmmmsUUU).
    ''' </summary>
    Protected Function GetDate(ByVal name As String) As Date
        Dim value As String = GetString(name)
        If value = String.Empty Then Return Date.MinValue
        Return ManagementDateTimeConverter.ToDateTime(value)
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        If _ManagementObject IsNot Nothing Then
            _ManagementObject.Dispose()
            _ManagementObject = Nothing
        End If
        GC.SuppressFinalize(Me)
    End Sub

End Class

''' <summary>
''' Base of the WMI wrapper collections: every instance of a Win32_* class, optionally filtered
''' by a WQL condition, each wrapped in T.
''' </summary>
Public MustInherit Class FdManagementObjectCollection(Of T As FdManagementObject)
    Implements IDisposable

    Private _Items As New List(Of T)

    Protected Sub New(ByVal className As String, ByVal server As String, ByVal username As String, ByVal password As String, ByVal condition As String)
        For Each item As ManagementObject In FdManagementObject.Query(className, server, username, password, condition)
            _Items.Add(Create(item))
        Next
    End Sub

    Protected MustOverride Function Create(ByVal managementObject As ManagementObject) As T

    Public ReadOnly Property Count() As Integer
        Get
            Return _Items.Count
        End Get
    End Property

    Default Public ReadOnly Property Item(ByVal index As Integer) As T
        Get
            Return _Items(index)
        End Get
    End Property

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each item As T In _Items
            item.Dispose()
        Next
        _Items.Clear()
        GC.SuppressFinalize(Me)
    End Sub

End Class
End Namespace
