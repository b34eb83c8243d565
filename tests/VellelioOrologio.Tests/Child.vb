Imports System.Collections.Concurrent
Imports System.IO

''' <summary>StartProgram run as a child process: its output lines as they come, its exit code.</summary>
Friend Class Child
    Implements IDisposable

    Private ReadOnly _process As Process
    Private ReadOnly _lines As New BlockingCollection(Of String)
    Public ReadOnly Output As New List(Of String)

    Public Sub New(ByVal workingFolder As String, ParamArray args() As String)
        Dim info As New ProcessStartInfo("mono", """" & GetType(StartProgram).Assembly.Location & """ " & String.Join(" ", args.Select(Function(a) """" & a & """"))) With {
            .UseShellExecute = False, .RedirectStandardOutput = True, .WorkingDirectory = workingFolder}
        _process = Process.Start(info)
        AddHandler _process.OutputDataReceived, Sub(sender, e) If e.Data IsNot Nothing Then _lines.Add(e.Data)
        _process.BeginOutputReadLine()
    End Sub

    ''' <summary>Waits for an output line that starts with prefix; gives the rest of it, Nothing after seconds.</summary>
    Public Function WaitFor(ByVal prefix As String, ByVal seconds As Double) As String
        Dim limit = DateTime.UtcNow.AddSeconds(seconds)
        Dim line As String = Nothing
        Do While _lines.TryTake(line, CInt(Math.Max(0, (limit - DateTime.UtcNow).TotalMilliseconds)))
            Output.Add(line)
            If line.StartsWith(prefix) Then Return line.Substring(prefix.Length)
        Loop
        Return Nothing
    End Function

    ''' <summary>Waits for an output line equal to text; False after seconds.</summary>
    Public Function WaitForLine(ByVal text As String, ByVal seconds As Double) As Boolean
        Dim limit = DateTime.UtcNow.AddSeconds(seconds)
        Dim line As String = Nothing
        Do While _lines.TryTake(line, CInt(Math.Max(0, (limit - DateTime.UtcNow).TotalMilliseconds)))
            Output.Add(line)
            If line = text Then Return True
        Loop
        Return False
    End Function

    ''' <summary>Waits for the end (killed after seconds); gives the exit code.</summary>
    Public Function ExitCode(ByVal seconds As Integer) As Integer
        If Not _process.WaitForExit(seconds * 1000) Then _process.Kill() : _process.WaitForExit()
        _process.WaitForExit()
        Dim line As String = Nothing
        Do While _lines.TryTake(line)
            Output.Add(line)
        Loop
        Return _process.ExitCode
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        If Not _process.HasExited Then _process.Kill()
        _process.Dispose()
    End Sub
End Class
