Namespace Data

#Region " Interfaces "

    ''' <summary>
    ''' Counterpart of FdDataCommit, with the same sender argument and Boolean success result.
    ''' </summary>
    Public Interface IFdDataRollback

        ''' <summary>
        ''' Annulla tutte le operazioni a database.
        ''' </summary>
        ''' <remarks>
        ''' Ritorna un valore di <c>True</c> se va a buon fine, altrimenti <c>False.</c>
        ''' </remarks>
        Function FdDataRollback(ByVal sender As Object) As Boolean

    End Interface

#End Region

End Namespace
