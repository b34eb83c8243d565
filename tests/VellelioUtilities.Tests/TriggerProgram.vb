Imports Vellelio.Data
Imports Vellelio.Utilities

''' <summary>
''' The program that CommitDatabaseTests runs as a child process: switches the triggers of a table in
''' silent mode ("enable" or "disable", the connection string, the table); exit code 1 when the call returns.
''' </summary>
Public Module TriggerProgram

    Public Function Main(ByVal args As String()) As Integer
        If args(0) = "enable" Then
            DatabaseFunctions.TriggersEnable(New FdDatabase(args(1)), args(2), True)
        Else
            DatabaseFunctions.TriggersDisable(New FdDatabase(args(1)), args(2), True)
        End If
        Return 1
    End Function

End Module
