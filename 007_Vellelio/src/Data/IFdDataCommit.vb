Namespace Data

#Region " Interfaces "

    ''' <summary>
    ''' Callers must check the returned value, since a failed save is reported as False.
    ''' </summary>
    Public Interface IFdDataCommit

        ''' <summary>
        ''' Salva in modo permanente i dati.
        ''' </summary>
        ''' <remarks>
        ''' Ritorna un valore di <c>True</c> se va a buon fine, altrimenti <c>False.</c>
        ''' </remarks>
        Function FdDataCommit(ByVal sender As Object) As Boolean

    End Interface

#End Region

End Namespace
