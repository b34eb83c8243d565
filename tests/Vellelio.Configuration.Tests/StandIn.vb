Imports System.Data.SqlClient
Imports System.IO

''' <summary>
''' The configuration database SelveLia on the SQL Server stand-in that .ci/test starts
''' (VELLELIO_SQL_DATASOURCE, VELLELIO_SQL_USER, VELLELIO_SQL_PASSWORD), with the rows of 016's script.
''' </summary>
Friend Module StandIn

    Function Setting(ByVal name As String) As String
        Dim value = Environment.GetEnvironmentVariable(name)
        If String.IsNullOrEmpty(value) Then Throw New InvalidOperationException(name & " is not set: run the tests with bash .ci/test, which starts the SQL Server stand-in.")
        Return value
    End Function

    ''' <summary>A settings file that reaches SelveLia on the stand-in with its SQL login.</summary>
    Function NewSettings(ByVal aliasUser As String, ByVal withPassword As Boolean) As SettingsClass
        Return New SettingsClass With {
            .ServerName = Setting("VELLELIO_SQL_DATASOURCE"),
            .ConfigurationDatabaseName = "SelveLia",
            .AuthenticationType = Enums.AuthenticationTypeEnum.SQLServerAuthentication,
            .SQLUser = Setting("VELLELIO_SQL_USER"),
            .SQLPassword = If(withPassword, Setting("VELLELIO_SQL_PASSWORD"), ""),
            .AliasUser = aliasUser,
            .MenuSelectionOnly = False}
    End Function

    ''' <summary>Runs one statement on SelveLia, its values as parameters @0, @1...</summary>
    Sub Execute(ByVal statement As String, ParamArray values() As Object)
        Using connection As New SqlConnection("Data Source=" & Setting("VELLELIO_SQL_DATASOURCE") & ";Initial Catalog=SelveLia;User ID=" & Setting("VELLELIO_SQL_USER") & ";Password=" & Setting("VELLELIO_SQL_PASSWORD"))
            connection.Open()
            Using command As New SqlCommand(statement, connection)
                For i As Integer = 0 To values.Length - 1
                    command.Parameters.AddWithValue("@" & i, values(i))
                Next
                command.ExecuteNonQuery()
            End Using
        End Using
    End Sub

    Function NewFolder(ByVal prefix As String) As String
        Dim folder = Path.Combine(Path.GetTempPath, prefix & "-" & Guid.NewGuid.ToString("N"))
        Directory.CreateDirectory(folder)
        Return folder
    End Function

End Module
