' Stand-in for SQL-DMO (see README.md, "Stand-ins"): the server object, its databases, logins and
' processes, and the application object that lists servers.
Imports System.Globalization

Public Interface _SQLServer2
    Sub DisConnect()
End Interface

Public Class SQLServer2
    Implements _SQLServer2

    Private _connected As Boolean
    Private _databases As Databases

    Public Property Name As String = ""
    Public Property LoginSecure As Boolean
    Public Property Login As String = ""
    Public Property Password As String = ""

    ''' <summary>Checks the login on the server. Connecting again re-checks with the current settings.</summary>
    Public Sub Connect(Optional ServerName As Object = Nothing, Optional Login As Object = Nothing, Optional Password As Object = Nothing)
        If TypeOf ServerName Is String Then Me.Name = CStr(ServerName)
        If TypeOf Login Is String Then Me.Login = CStr(Login)
        If TypeOf Password Is String Then Me.Password = CStr(Password)
        _connected = False
        _databases = Nothing
        Run(Me, "", "SELECT 1")
        _connected = True
    End Sub

    Public Sub DisConnect() Implements _SQLServer2.DisConnect
        _connected = False
        _databases = Nothing
    End Sub

    Friend Sub CheckConnected()
        If Not _connected Then Throw Fail("The server object is not connected.")
    End Sub

    ''' <summary>Nothing until connected.</summary>
    Public ReadOnly Property ApplicationName As String
        Get
            Return If(_connected, "SQLDMO", Nothing)
        End Get
    End Property

    Public ReadOnly Property Databases As Databases
        Get
            CheckConnected()
            If _databases Is Nothing Then _databases = New Databases(Me)
            Return _databases
        End Get
    End Property

    Public ReadOnly Property TrueLogin As String
        Get
            Return Scalar("SELECT SUSER_SNAME()")
        End Get
    End Property

    Public ReadOnly Property TrueName As String
        Get
            Return Scalar("SELECT @@SERVERNAME")
        End Get
    End Property

    Public ReadOnly Property Issysadmin As Boolean
        Get
            Return Scalar("SELECT IS_SRVROLEMEMBER('sysadmin')") = "1"
        End Get
    End Property

    Public ReadOnly Property Logins As Logins
        Get
            CheckConnected()
            Return New Logins(Me)
        End Get
    End Property

    ''' <summary>The server's sessions: spid, loginname, dbname.</summary>
    Public Function EnumProcesses(Optional Login As Object = Nothing) As QueryResults
        CheckConnected()
        Return New QueryResults(Run(Me, "", "SELECT spid, loginame AS loginname, DB_NAME(dbid) AS dbname FROM sys.sysprocesses ORDER BY spid"))
    End Function

    Public Sub KillProcess(ProcessID As Integer)
        CheckConnected()
        ' KILL takes no parameters; the id is an integer.
        Run(Me, "", "KILL " & ProcessID.ToString(CultureInfo.InvariantCulture))
    End Sub

    Private Function Scalar(sql As String) As String
        CheckConnected()
        Dim r = Run(Me, "", sql)
        If r.Rows.Count = 0 Then Return Nothing
        Return Convert.ToString(r.Rows(0)(0), CultureInfo.InvariantCulture)
    End Function
End Class

Public Class SQLServer2Class
    Inherits SQLServer2
End Class

Public Class Databases
    Inherits DmoCollection(Of Database2)

    Private ReadOnly _server As SQLServer2

    Friend Sub New(server As SQLServer2)
        _server = server
    End Sub

    Friend Overrides Function Load() As List(Of Database2)
        Dim r = Run(_server, "", "SELECT name FROM sys.databases ORDER BY name")
        Dim list As New List(Of Database2)
        For i = 0 To r.Rows.Count - 1
            list.Add(New Database2 With {.Name = r.Text(i, "name"), .Server = _server})
        Next
        Return list
    End Function

    Friend Overrides Function ItemName(item As Database2) As String
        Return item.Name
    End Function

    ''' <summary>CREATE DATABASE with the files set on the object.</summary>
    Public Sub Add(DatabaseObject As Database2)
        Run(_server, "", DatabaseObject.CreateScript())
        Refresh()
    End Sub
End Class

Public Class Logins
    Private ReadOnly _server As SQLServer2

    Friend Sub New(server As SQLServer2)
        _server = server
    End Sub

    Default Public ReadOnly Property Item(index As Object) As Login
        Get
            Return New Login(_server, CStr(index))
        End Get
    End Property
End Class

Public Class Login
    Private ReadOnly _server As SQLServer2

    Friend Sub New(server As SQLServer2, name As String)
        _server = server
        Me.Name = name
    End Sub

    Public ReadOnly Property Name As String

    ''' <summary>LoginName, DBName, UserName, AliasName: the databases the login can use. Only the
    ''' connected login is known to the server session.</summary>
    Public Function EnumDatabaseMappings() As QueryResults
        If Not String.Equals(Name, _server.Login, StringComparison.OrdinalIgnoreCase) AndAlso
           Not String.Equals(Name, _server.TrueLogin, StringComparison.OrdinalIgnoreCase) Then
            Throw Fail("The login '" & Name & "' is not the connected login.")
        End If
        Return New QueryResults(Run(_server, "",
            "SELECT @p0 AS LoginName, name AS DBName, @p0 AS UserName, CAST(NULL AS varchar(128)) AS AliasName " &
            "FROM sys.databases WHERE HAS_DBACCESS(name) = 1 ORDER BY name", Name))
    End Function
End Class

''' <summary>The SQL Servers this machine knows of: the names in the environment variable
''' SQLDMO_SERVERS (separated by semicolons, as a name may hold host,port), the setting that points the programs at the server here.</summary>
Public Class ApplicationClass
    Public Function ListAvailableSQLServers() As NameList
        Dim list As New NameList()
        For Each s In If(Environment.GetEnvironmentVariable("SQLDMO_SERVERS"), "").Split(";"c)
            If s.Trim() <> "" Then list.Add(s.Trim())
        Next
        Return list
    End Function
End Class
