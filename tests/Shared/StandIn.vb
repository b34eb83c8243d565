Imports System.Data.SqlClient
Imports System.IO

''' <summary>
''' The SQL Server stand-in that .ci/test starts for a run (VELLELIO_SQL_DATASOURCE, VELLELIO_SQL_USER,
''' VELLELIO_SQL_PASSWORD) with the databases of the parts' schema scripts, and the settings of the other
''' hosts it starts. The tests share the databases: each writes rows with keys of its own. Linked by the
''' test projects (tests/Shared/Logins.vb adds the users of Env).
''' </summary>
Friend Module StandIn

    Function Setting(ByVal name As String) As String
        Dim value = Environment.GetEnvironmentVariable(name)
        If String.IsNullOrEmpty(value) Then Throw New InvalidOperationException(name & " is not set: run the tests with bash .ci/test, which starts the hosts.")
        Return value
    End Function

    ''' <summary>An OLE DB string of the programs for catalog, with the SQL login (FdDatabase opens it through SqlClient).</summary>
    Function ConnectionString(ByVal catalog As String) As String
        Return "Provider=SQLOLEDB.1;Persist Security Info=True;Initial Catalog=" & catalog & ";Data Source=" & Setting("VELLELIO_SQL_DATASOURCE") &
            ";User ID=" & Setting("VELLELIO_SQL_USER") & ";Password=" & Setting("VELLELIO_SQL_PASSWORD")
    End Function

    ''' <summary>The commerce database as 004 gives it for a SQL login (DatabaseClass.AlterConnectionStringIfSQLAuthentication).</summary>
    Function CommerceDatabase() As Vellelio.Data.FdDatabase
        Return New Vellelio.Data.FdDatabase(ConnectionString("VellelioCommerce"))
    End Function

    ''' <summary>Runs one batch on catalog, its values as parameters @0, @1...</summary>
    Sub Execute(ByVal catalog As String, ByVal statement As String, ParamArray values() As Object)
        Using command = NewCommand(catalog, statement, values), connection = command.Connection
            command.ExecuteNonQuery()
        End Using
    End Sub

    ''' <summary>As Execute; gives the first value read.</summary>
    Function Scalar(ByVal catalog As String, ByVal statement As String, ParamArray values() As Object) As Object
        Using command = NewCommand(catalog, statement, values), connection = command.Connection
            Return command.ExecuteScalar()
        End Using
    End Function

    ''' <summary>The rows of a query on catalog, its values as parameters @0, @1...</summary>
    Function Query(ByVal catalog As String, ByVal statement As String, ParamArray values() As Object) As DataTable
        Using command = NewCommand(catalog, statement, values), connection = command.Connection, adapter As New SqlDataAdapter(command)
            Dim table As New DataTable
            adapter.Fill(table)
            Return table
        End Using
    End Function

    Private Function NewCommand(ByVal catalog As String, ByVal statement As String, ByVal values() As Object) As SqlCommand
        Dim command As New SqlCommand(statement, New SqlConnection(ConnectionString(catalog).Replace("Provider=SQLOLEDB.1;", "")))
        For i As Integer = 0 To values.Length - 1
            command.Parameters.AddWithValue("@" & i, values(i))
        Next
        command.Connection.Open()
        Return command
    End Function

    ''' <summary>A key no other test or run has used: keys asked for one after the other differ too.</summary>
    Function NewKey() As Integer
        Threading.Thread.Sleep(2)
        Return CInt(DateTime.UtcNow.Ticks Mod 900000000L) + 100000000
    End Function

    ''' <summary>A name no other test run has used: the tests share the server.</summary>
    Function NewName(ByVal prefix As String) As String
        Return prefix & Guid.NewGuid.ToString("N").Substring(0, 12)
    End Function

    Function NewFolder(ByVal prefix As String) As String
        Dim folder = Path.Combine(Path.GetTempPath, prefix & "-" & Guid.NewGuid.ToString("N"))
        Directory.CreateDirectory(folder)
        Return folder
    End Function

End Module
