' Stand-in for Microsoft SQL Server (see README, "Stand-ins"): a TDS server on 127.0.0.1 that hands the
' work to a PostgreSQL server, one PostgreSQL database per SQL Server database.
'
'   SQLSTANDIN_PG="Host=127.0.0.1;Port=5432;Username=sa;Password=..." \
'   dotnet SqlServerStandIn.dll [--port 1433] [--port-file FILE] [--scripts REPO_ROOT]
'
' SQLSTANDIN_PG names the PostgreSQL server and a superuser role (it prepares the databases and loads
' the schema scripts). Clients log in with a PostgreSQL role's name and password as SQL login.
' --port 0 takes a free port; --port-file receives the port once the server listens.
' --scripts loads NNN_Part/sql/<Database>[.<anything>].sql (SQL Server dialect, GO separators) into
' databases that do not exist yet, in path order, each database in one transaction.
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Text
Imports Npgsql

Friend Class ServerConfig
    Public Name As String = Environment.MachineName
    Public Admin As NpgsqlConnectionStringBuilder

    Public Function ConnectionString(database As String, user As String, password As String, application As String) As String
        ' DateStyle ISO,DMY makes PostgreSQL read an ambiguous numeric date string day first,
        ' while SQL Server under its default us_english language reads such a string month first
        ' (mdy).
        Dim b As New NpgsqlConnectionStringBuilder With {
            .Host = Admin.Host, .Port = Admin.Port, .Database = database, .Username = user, .Password = password,
            .SearchPath = "dbo,sys", .Options = "-c DateStyle=ISO,DMY", .Pooling = False, .Enlist = False,
            .ApplicationName = If(String.IsNullOrEmpty(application), "SqlServerStandIn", Left(application, 60))}
        Return b.ConnectionString
    End Function

    Public Function AdminConnectionString(database As String) As String
        Return ConnectionString(database, Admin.Username, Admin.Password, "SqlServerStandIn")
    End Function

    ''' <summary>The PostgreSQL name of a database named without regard to case; Nothing if none.</summary>
    Public Function FindDatabase(name As String) As String
        Using c As New NpgsqlConnection(AdminConnectionString("postgres"))
            c.Open()
            Using cmd As New NpgsqlCommand("SELECT datname FROM pg_database WHERE lower(datname) = lower($1) AND datallowconn AND NOT datistemplate ORDER BY datname = $1 DESC LIMIT 1", c)
                cmd.Parameters.Add(New NpgsqlParameter With {.Value = name, .NpgsqlDbType = NpgsqlTypes.NpgsqlDbType.Text})
                Return TryCast(cmd.ExecuteScalar(), String)
            End Using
        End Using
    End Function
End Class

Friend Module Program

    Function Main(args As String()) As Integer
        Encoding.RegisterProvider(CodePagesEncodingProvider.Instance)
        Dim port = 1433
        Dim portFile As String = Nothing
        Dim scripts As String = Nothing
        For i = 0 To args.Length - 2
            Select Case args(i)
                Case "--port" : port = Integer.Parse(args(i + 1))
                Case "--port-file" : portFile = args(i + 1)
                Case "--scripts" : scripts = args(i + 1)
            End Select
        Next
        Dim pg = Environment.GetEnvironmentVariable("SQLSTANDIN_PG")
        If String.IsNullOrEmpty(pg) Then
            Console.Error.WriteLine("SQLSTANDIN_PG (PostgreSQL connection string with a superuser) is not set.")
            Return 2
        End If
        Dim config As New ServerConfig With {.Admin = New NpgsqlConnectionStringBuilder(pg)}

        PrepareDatabases(config)
        If scripts IsNot Nothing AndAlso Not LoadScripts(config, scripts) Then Return 1

        ' The listener binds only the loopback address, whereas SQL Server's TCP listener by
        ' default accepts connections on all of the machine's IP addresses.
        Dim listener As New TcpListener(IPAddress.Loopback, port)
        listener.Start()
        Dim actual = CType(listener.LocalEndpoint, IPEndPoint).Port
        If portFile IsNot Nothing Then
            File.WriteAllText(portFile & ".tmp", actual.ToString())
            File.Move(portFile & ".tmp", portFile, True)
        End If
        Console.WriteLine("SQL Server stand-in listening on 127.0.0.1," & actual)
        Do
            Dim client = listener.AcceptTcpClient()
            Dim t As New Threading.Thread(Sub() Call New Session(config).Run(client)) With {.IsBackground = True}
            t.Start()
        Loop
    End Function

    ''' <summary>The compatibility objects in template1 (so new databases get them) and in every database;
    ''' the database master.</summary>
    Private Sub PrepareDatabases(config As ServerConfig)
        Dim compat = File.ReadAllText(Path.Combine(AppContext.BaseDirectory, "Compat.pg.sql"))
        Dim databases As New List(Of String) From {"template1"}
        Using c As New NpgsqlConnection(config.AdminConnectionString("postgres"))
            c.Open()
            Using cmd As New NpgsqlCommand("SELECT datname FROM pg_database WHERE datallowconn AND datname NOT IN ('template1', 'postgres')", c)
                Using r = cmd.ExecuteReader()
                    While r.Read()
                        databases.Add(r.GetString(0))
                    End While
                End Using
            End Using
        End Using
        For Each db In databases
            Using c As New NpgsqlConnection(config.AdminConnectionString(db))
                c.Open()
                Using cmd As New NpgsqlCommand(compat, c)
                    cmd.ExecuteNonQuery()
                End Using
            End Using
        Next
        ' master here is an ordinary PostgreSQL database that holds only the compatibility objects
        ' copied from template1, not SQL Server's system database with its server-wide catalog.
        If config.FindDatabase("master") Is Nothing Then
            Using c As New NpgsqlConnection(config.AdminConnectionString("postgres"))
                c.Open()
                Using cmd As New NpgsqlCommand("CREATE DATABASE master", c)
                    cmd.ExecuteNonQuery()
                End Using
            End Using
        End If
    End Sub

    ''' <summary>Loads NNN_Part/sql/&lt;Database&gt;[.x].sql into databases that do not exist yet.</summary>
    Private Function LoadScripts(config As ServerConfig, root As String) As Boolean
        Dim files = Directory.GetDirectories(root).
            Select(Function(d) Path.Combine(d, "sql")).Where(AddressOf Directory.Exists).
            SelectMany(Function(d) Directory.GetFiles(d, "*.sql")).
            OrderBy(Function(f) f, StringComparer.Ordinal).ToList()
        Dim byDatabase = files.GroupBy(Function(f) Path.GetFileName(f).Split("."c)(0), StringComparer.OrdinalIgnoreCase)
        For Each group In byDatabase
            If config.FindDatabase(group.Key) IsNot Nothing Then
                Console.WriteLine("database " & group.Key & " exists: its scripts are not loaded again")
                Continue For
            End If
            Using c As New NpgsqlConnection(config.AdminConnectionString("postgres"))
                c.Open()
                Using cmd As New NpgsqlCommand("CREATE DATABASE " & TSqlTranslator.Quote(group.Key), c)
                    cmd.ExecuteNonQuery()
                End Using
            End Using
            Dim session As New Session(config)
            session.OpenForScript(group.Key, config.Admin.Username, config.Admin.Password)
            Dim failure As String = Nothing
            session.ExecuteBatch("BEGIN TRANSACTION")
            For Each f In group
                Dim number = 0
                For Each batch In TSqlLexer.SplitGo(File.ReadAllText(f))
                    number += 1
                    Dim ex = session.ExecuteBatch(batch)
                    session.DiscardOutput()
                    If ex IsNot Nothing Then
                        failure = f & ", batch " & number & ": " & ex.Message
                        Exit For
                    End If
                Next
                If failure IsNot Nothing Then Exit For
            Next
            session.ExecuteBatch(If(failure Is Nothing, "COMMIT", "ROLLBACK"))
            session.CloseScript()
            If failure IsNot Nothing Then
                Console.Error.WriteLine("schema script failed: " & failure)
                Using c As New NpgsqlConnection(config.AdminConnectionString("postgres"))
                    c.Open()
                    Using cmd As New NpgsqlCommand("DROP DATABASE " & TSqlTranslator.Quote(group.Key) & " WITH (FORCE)", c)
                        cmd.ExecuteNonQuery()
                    End Using
                End Using
                Return False
            End If
            Console.WriteLine("database " & group.Key & " loaded from " & group.Count() & " script(s)")
        Next
        Return True
    End Function
End Module
