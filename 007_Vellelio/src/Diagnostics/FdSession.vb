' Reports the Windows session this process runs in: its name from the SESSIONNAME environment
' variable, whether it is a console or a terminal session, and its numeric id, read through WMI
' and cached in shared fields.
Imports System.Management

Namespace Diagnostics

Public MustInherit Class FdSession
    Private Shared _Id As Integer
    Private Shared _IdInitialized As Boolean = False

    Public Enum SessionTypes
        Console
        Terminal
    End Enum

    Public Shared ReadOnly Property Name As String
        Get
            Return Environment.GetEnvironmentVariable("SESSIONNAME")
        End Get
    End Property

    Public Shared ReadOnly Property Type As SessionTypes
        Get
            ' A missing SESSIONNAME counts as a console session, and any name other than Console
            ' counts as a terminal session.
            If Name Is Nothing Then
                Return SessionTypes.Console
            ElseIf Name = SessionTypes.Console.ToString Then
                Return SessionTypes.Console
            Else
                Return SessionTypes.Terminal
            End If
        End Get
    End Property

    Public Shared ReadOnly Property Id As Integer
        Get
            ' The id is queried once. If WMI returns no row, the flag stays False and 0 is
            ' returned, so the next read queries again.
            If _IdInitialized Then Return _Id

            Dim objAttributes() As String = {"SessionId"}
            Dim objQuery As New SelectQuery("Win32_Process", "ProcessId=" & Process.GetCurrentProcess.Id, objAttributes)
            Dim objSearcher As New ManagementObjectSearcher(objQuery)        'Esegue la query WQL

            For Each objProcess As ManagementObject In objSearcher.Get()
                _Id = Convert.ToInt32(objProcess.GetPropertyValue(objAttributes(0)))
                _IdInitialized = True
                Exit For
            Next
            Erase objAttributes
            objQuery = Nothing
            objSearcher.Dispose()
            objSearcher = Nothing

            Return _Id
        End Get
    End Property

End Class

End Namespace
