Imports Vellelio.Data

Namespace Data

#Region " Interfaces "

    ''' <summary>
    ''' Interfaccia comune a quelle classi che hanno la necessità di effettuare un caricamento o inizializzazione dei dati.
    ''' </summary>
    Public Interface IFdDataLoad

#Region " Methods "

        ''' <summary>
        ''' Effettua un caricamento o inizializzazione dei dati.
        ''' </summary>
        Sub FdDataLoad(ByVal sender As Object)

#End Region

    End Interface

#End Region

End Namespace
