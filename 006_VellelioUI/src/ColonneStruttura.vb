' Holds a column's modified name and its name, and ConvertiInStringa returns only the modified
' name, so ColonneComparer sorts on that name alone.
Imports System
Public Class ColonneStruttura
    Public colonnaNomeModificato As String
    Public colonnaNome As String

    Public Sub New(ByVal colonna_NomeModificato As String, ByVal colonna_Nome As String)
        colonnaNomeModificato = colonna_NomeModificato
        colonnaNome = colonna_Nome
    End Sub

    Public Function ConvertiInStringa() As String
        Return colonnaNomeModificato
    End Function
End Class
