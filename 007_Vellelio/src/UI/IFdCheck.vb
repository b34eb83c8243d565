Namespace UI

#Region " Interfaces "

    ''' <summary>
    ''' Interfaccia comune a quelle classi che devono attuare un'operazione di controllo prima di effettuare un'operazione precisata nella classe il quale verrebbe attuata.
    ''' </summary>
    Public Interface IFdCheck

        ''' <summary>
        ''' Effettua dei controlli. Restituendo <c>True</c> l'evento dell'oggetto che lo richiama potrà proseguire, restituendo <c>False</c> bloccherà l'azione.
        ''' </summary>
        Function FdCheck(ByVal sender As Object) As Boolean

    End Interface

#End Region

End Namespace
