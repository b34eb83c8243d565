Namespace Data

#Region " Interfaces "

    ''' <summary>
    ''' Interfaccia comune a quelle classi che hanno la necessità di effettuare una nuova riga nel database.
    ''' </summary>
    Public Interface IFdDataNewRow

#Region " Methods "

        ''' <summary>
        ''' Takes the calling object as sender and returns no result, like FdDataLoad.
        ''' </summary>
        Sub FdDataNewRow(ByVal sender As Object)

#End Region

    End Interface

#End Region

End Namespace
