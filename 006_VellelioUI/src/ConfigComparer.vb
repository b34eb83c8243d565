''' <summary>
''' Sorts ConfigStruttura items by comparing their key strings, so the checkbox-derived prefix
''' decides the order first and the name breaks ties.
''' </summary>
Public Class ConfigComparer
    Implements IComparer


    Function Compare(ByVal nome1 As Object, ByVal nome2 As Object) As Integer Implements IComparer.Compare
        Dim conf1 As ConfigStruttura = DirectCast(nome1, ConfigStruttura)
        Dim conf2 As ConfigStruttura = DirectCast(nome2, ConfigStruttura)
        Return (String.Compare(conf1.ConvertiInStringa, conf2.ConvertiInStringa))

    End Function
End Class
