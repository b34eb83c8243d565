Namespace Data.OleDb
    ''' <summary>
    ''' MustInherit with only shared members, so it is never instantiated.
    ''' </summary>
    Public MustInherit Class FdAccessConnection
        Public Const Provider As String = "Microsoft.Jet.OLEDB.4.0"

        ''' <summary>
        ''' Restituisce una stringa di connessione al database
        ''' </summary>
        ''' <param name="fileDatabase">Percorso al file che contiene il database</param>
        Public Overloads Shared Function GetConnectionString(ByVal fileDatabase As String) As String
            ' Admin with an empty password is the default Jet user for databases without
            ' user-level security.
            Return GetConnectionString(fileDatabase, "Admin", String.Empty)
        End Function

        ''' <summary>
        ''' Restituisce una stringa di connessione al database
        ''' </summary>
        ''' <param name="fileDatabase">Percorso al file che contiene il database</param>
        ''' <param name="userId">User ID</param>
        ''' <param name="password">Password</param>
        Public Overloads Shared Function GetConnectionString(ByVal fileDatabase As String, _
                                                   ByVal userId As String, _
                                                   ByVal password As String) As String
            Dim connectionString As String

            ' Values are joined without quoting, so a semicolon inside any of them would split the
            ' string. For example, ("db.mdb", "Admin", "") gives
            ' Provider=Microsoft.Jet.OLEDB.4.0;Data Source=db.mdb;User ID=Admin;Password=;
            connectionString = "Provider=" & Provider & ";" & _
                               "Data Source=" & fileDatabase & ";" & _
                               "User ID=" & userId & ";" & _
                               "Password=" & password & ";"

            Return connectionString
        End Function

    End Class

End Namespace
