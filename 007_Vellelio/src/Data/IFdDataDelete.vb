Namespace Data

#Region " Interfaces "

    ''' <summary>
    ''' Returns no success flag, unlike FdDataCommit and FdDataRollback.
    ''' </summary>
    Public Interface IFdDataDelete

        ''' <summary>
        ''' Cancella permanentemente a database i dati.
        ''' </summary>
        Sub FdDataDelete(ByVal sender As Object)

    End Interface

#End Region

End Namespace
