''' <summary>
''' Lets an IComparer-based sort order ColonneStruttura objects by comparing their ConvertiInStringa
''' strings with culture-sensitive String.Compare; arguments of any other type fail in CType.
''' </summary>
Public Class ColonneComparer
    Implements IComparer
    Public Function Compare(ByVal nome1 As Object, ByVal nome2 As Object) As Integer _
        Implements System.Collections.IComparer.Compare
        Dim uno As ColonneStruttura
        Dim due As ColonneStruttura

        uno = CType(nome1, ColonneStruttura)
        due = CType(nome2, ColonneStruttura)

        Return String.Compare(uno.ConvertiInStringa, due.ConvertiInStringa)
    End Function
End Class
