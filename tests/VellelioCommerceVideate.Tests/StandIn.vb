Imports System.Data.SqlClient

''' <summary>
''' The commerce database VellelioCommerce on the SQL Server stand-in that .ci/test starts
''' (VELLELIO_SQL_DATASOURCE, VELLELIO_SQL_USER, VELLELIO_SQL_PASSWORD). The tests share it: each writes
''' rows with keys of its own.
''' </summary>
Friend Module StandIn

    Function Setting(ByVal name As String) As String
        Dim value = Environment.GetEnvironmentVariable(name)
        If String.IsNullOrEmpty(value) Then Throw New InvalidOperationException(name & " is not set: run the tests with bash .ci/test, which starts the SQL Server stand-in.")
        Return value
    End Function

    ''' <summary>The commerce database as 004 gives it for a SQL login.</summary>
    Function CommerceDatabase() As Vellelio.Data.FdDatabase
        Return New Vellelio.Data.FdDatabase("Provider=SQLOLEDB.1;User ID=" & Setting("VELLELIO_SQL_USER") & ";Password=" & Setting("VELLELIO_SQL_PASSWORD") &
                                           ";Persist Security Info=True;Initial Catalog=VellelioCommerce;Data Source=" & Setting("VELLELIO_SQL_DATASOURCE"))
    End Function

    ''' <summary>Runs one statement on the commerce database, its values as parameters @0, @1...</summary>
    Sub Execute(ByVal statement As String, ParamArray values() As Object)
        Using connection As New SqlConnection("Data Source=" & Setting("VELLELIO_SQL_DATASOURCE") & ";Initial Catalog=VellelioCommerce;User ID=" & Setting("VELLELIO_SQL_USER") & ";Password=" & Setting("VELLELIO_SQL_PASSWORD"))
            connection.Open()
            Using command As New SqlCommand(statement, connection)
                For i As Integer = 0 To values.Length - 1
                    command.Parameters.AddWithValue("@" & i, values(i))
                Next
                command.ExecuteNonQuery()
            End Using
        End Using
    End Sub

    ''' <summary>A key no other test run has used.</summary>
    Function NewKey() As String
        Return (DateTime.UtcNow.Ticks Mod 900000000L + 100000000L).ToString
    End Function

End Module
