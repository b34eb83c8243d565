Namespace Data

#Region " Interfaces "

    ''' <summary>
    ''' Reads into memory only; saving changes back is the separate FdDataCommit contract.
    ''' </summary>
    Public Interface IFdDataRead

        ''' <summary>
        ''' Legge i dati e copia in memoria.
        ''' </summary>
        ''' <remarks>
        ''' Ritorna un valore di <c>True</c> se va a buon fine, altrimenti <c>False.</c>
        ''' </remarks>
        Function FdDataRead(ByVal sender As Object) As Boolean

    End Interface

#End Region

End Namespace
