' Finds running processes by executable name and raises the main window of one of them. A console
' session matches by name without the extension through the Process class. A terminal session runs
' a WMI query on Win32_Process, limited to the current session id from FdSession, then turns each
' ProcessId into a Process. The index overloads pick one match.
Imports System.Runtime.InteropServices
Imports System.Management

Namespace Diagnostics

Public Class FdProcess
    Public Shared Function SetForeground(executableName As String) As Boolean
        Return SetForeground(executableName, 0)
    End Function

    Public Shared Function SetForeground(executableName As String, processIndex As Integer) As Boolean
        Return SetForeground(GetProcessByExecutableName(executableName, processIndex))
    End Function

    Public Shared Function SetForeground(process As Process) As Boolean
        ' A zero MainWindowHandle means there is no main window to raise, so False is returned.
        If (process Is Nothing) OrElse process.MainWindowHandle.Equals(IntPtr.Zero) Then Return False

        ' The native call returns nonzero on success, which Convert.ToBoolean maps to True.
        Return Convert.ToBoolean(Api.FdWindows.SetForegroundWindow(process.MainWindowHandle))
    End Function    

    Public Shared Function GetProcessesByExecutableName(executableName As String, sessionId As Integer) As Process()
        Dim objAttributes() As String = {"ProcessId"}
        Dim escapedName As String = executableName
        ' Backslashes and single quotes are escaped because the name goes inside a quoted WQL
        ' string literal, so a'b.exe becomes a\'b.exe.
        If escapedName IsNot Nothing Then escapedName = escapedName.Replace("\", "\\").Replace("'", "\'")
        Dim objQuery As New SelectQuery("Win32_Process", "SessionId=" & sessionId & " AND Name='" & escapedName & "'", objAttributes)
        Dim objSearcher As New ManagementObjectSearcher(objQuery)        'Esegue la query WQL
        'Lista degli oggetti che soddisfano la query
        Dim objCollection As ManagementObjectCollection = objSearcher.Get()

        Dim processes() As Process = New Process() {}
        Try

        For Each objProcess As ManagementObject In objCollection
            ' The array grows by one element per result, so after the loop its length equals the
            ' number of matching processes.
            If processes.Length = 0 Then
                ReDim processes(0)
            Else
                ReDim Preserve processes(processes.Length)
            End If

            processes(processes.Length - 1) = Process.GetProcessById(Convert.ToInt32(objProcess.GetPropertyValue(objAttributes(0))))
        Next
        Finally
        Erase objAttributes
        objQuery = Nothing
        objSearcher.Dispose()
        objSearcher = Nothing
        objCollection.Dispose()
        objCollection = Nothing
        End Try

        Return processes
    End Function

    Public Shared Function GetProcessByExecutableName(executableName As String) As Process
        Return GetProcessByExecutableName(executableName, 0)
    End Function

    Public Shared Function GetProcessByExecutableName(executableName As String, processIndex As Integer) As Process
        Dim processes() As Process = New Process() {}

        If FdSession.Type = FdSession.SessionTypes.Console Then
            processes = Process.GetProcessesByName(IO.Path.GetFileNameWithoutExtension(executableName))
        ElseIf FdSession.Type = FdSession.SessionTypes.Terminal Then
            processes = GetProcessesByExecutableName(executableName, FdSession.Id)
        End If

        ' An index past the last match returns Nothing instead of throwing; with two matches,
        ' index 2 returns Nothing.
        If (processes.Length = 0) OrElse (processes.Length - 1 < processIndex) Then Return Nothing

        Return processes(processIndex)
    End Function

End Class

End Namespace
