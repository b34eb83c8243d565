''' <summary>
''' What identifies one database connection: server, database and the login to use. With
''' IsConnectionTrust the Windows account is used and User and Password are ignored.
''' </summary>
Public Class ConnectionArgs

    Public Property ServerName As String = ""
    Public Property DatabaseName As String = ""
    Public Property IsConnectionTrust As Boolean
    Public Property User As String = ""
    Public Property Password As String = ""

End Class
