''' <summary>
''' Where the tests find the SQL Server stand-in that .ci/test starts with the schema of
''' 021_VellelioCommerceDB/sql/VellelioCommerce.sql loaded.
''' </summary>
Friend Module StandIn

    Friend Function ConnectionString() As String
        Dim server As String = Environment.GetEnvironmentVariable("VELLELIO_SQL_DATASOURCE")
        If String.IsNullOrEmpty(server) Then Throw New InvalidOperationException("VELLELIO_SQL_DATASOURCE is not set: run the tests with bash .ci/test, which starts the SQL Server stand-in.")
        Return "Provider=SQLOLEDB.1;Persist Security Info=False;Initial Catalog=VellelioCommerce;Data Source=" & server &
            ";User ID=" & Environment.GetEnvironmentVariable("VELLELIO_SQL_USER") & ";Password=" & Environment.GetEnvironmentVariable("VELLELIO_SQL_PASSWORD")
    End Function

    ''' <summary>A key no other test run has used: the tests share the database.</summary>
    Friend Function NewKey() As Integer
        Return CInt(DateTime.UtcNow.Ticks Mod 900000000L) + 100000000
    End Function

End Module
