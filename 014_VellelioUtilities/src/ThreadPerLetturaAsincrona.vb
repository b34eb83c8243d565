Imports Vellelio.Configuration
Public Class ThreadPerLetturaAsincrona
    Friend rs232 As New Rs232
    Friend caratteriDaLeggerePerVolta As Integer = 59
    ''' <summary>
    ''' Serve y leggere caratteriDaLeggerePerVolta di caratteri da rs232
    '''     e invia evento LettaRiga
    ''' </summary>
    ''' <remarks></remarks>
    Friend Sub LeggiSeriale()
        ' No exit condition; the loop ends only when the owning class aborts this thread.
        While (1)
            rs232.Read(caratteriDaLeggerePerVolta)
            RaiseEvent LettaRiga(rs232.InputStreamString)
            System.Threading.Thread.Sleep(10)
        End While

    End Sub

    ''' <summary>
    ''' Shared, so there is one handler list for all instances.
    ''' </summary>
    Friend Shared Event LettaRiga(ByVal inputString As String)
End Class
