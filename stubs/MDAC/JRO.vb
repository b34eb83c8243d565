' Stand-in for the JRO COM type library (Jet and Replication Objects): only what 007
' DAC.FdAccess calls. Compacting a Jet database needs the Jet engine, not on Linux.
Namespace JRO

    Public Class JetEngine

        Public Sub CompactDatabase(ByVal sourceConnection As String, ByVal destconnection As String)
            Throw New PlatformNotSupportedException("JRO.JetEngine.CompactDatabase: il motore Jet non è disponibile su questa piattaforma.")
        End Sub

    End Class

End Namespace
