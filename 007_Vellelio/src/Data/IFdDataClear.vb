Namespace Data

#Region " Interfaces "

    ''' <summary>
    ''' Returns nothing, so unlike commit and read no success flag reaches the caller.
    ''' </summary>
    Public Interface IFdDataClear

        ''' <summary>
        ''' Effettua il ripulisti nell'oggetto.
        ''' </summary>
        ''' <remarks>
        ''' Variare la sorgente dati o filtri non scatena questo evento.
        ''' </remarks>
        Sub FdDataClear(ByVal sender As Object)

    End Interface

#End Region

End Namespace
