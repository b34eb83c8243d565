' Creates and compacts Jet (Access) database files through the ADOX and JRO COM libraries, adding
' the Jet engine type to each connection string. Compacting writes a copy with the "cmp" extension
' next to the original, deletes the original, then renames the copy into its place.
Imports System.IO

Namespace DAC

    Public MustInherit Class FdAccess
        Const EngineTypeParameter As String = "Jet OLEDB:Engine Type=5" '4-> Access 97, 5-> Access 2000

        Public Shared Sub CreateDatabase(ByVal connectionString As String)

            Dim catalog As New ADOX.Catalog
            Dim connection As Object = catalog.Create(connectionString & ";" & EngineTypeParameter)
            CallByName(connection, "Close", CallType.Method)
            catalog = Nothing

        End Sub

        Public Shared Sub CompactDatabase(ByVal fileDatabase As String, ByVal connectionString As String)

            Dim engine As New JRO.JetEngine
            Dim sourceConnectionString As String = EngineTypeParameter & ";" & connectionString

            Dim fileDatabaseCompact As String = System.IO.Path.ChangeExtension(fileDatabase, "cmp")

            If File.Exists(fileDatabaseCompact) Then File.Delete(fileDatabaseCompact)

            ' The destination only differs from the source when fileDatabase appears verbatim
            ' inside connectionString; otherwise both strings are the same.
            Dim destConnectionString As String = sourceConnectionString.Replace(fileDatabase, fileDatabaseCompact)

            engine.CompactDatabase(sourceConnectionString, destConnectionString)

            engine = Nothing

            System.IO.File.Delete(fileDatabase)
            System.IO.File.Move(fileDatabaseCompact, fileDatabase)

        End Sub

    End Class

End Namespace
