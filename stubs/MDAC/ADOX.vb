' Stand-in for the ADOX COM type library (Microsoft ADO Ext. for DDL and Security): only what
' 007 DAC.FdAccess calls. Creating a Jet database needs the Jet OLE DB engine, not on Linux.
Namespace ADOX

    Public Class Catalog

        ''' <summary>
        ''' Creates the database named by the connection string (Jet engine: not available).
        ''' </summary>
        Public Function Create(ByVal connectString As String) As Object
            Throw New PlatformNotSupportedException("ADOX.Catalog.Create: il motore Jet OLE DB non è disponibile su questa piattaforma.")
        End Function

    End Class

End Namespace
