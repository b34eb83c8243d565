''' <summary>
''' Holds one shared, publicly writable string value.
''' </summary>
Public Class Globale
    Public Shared ArchiviataDaMail As String = "Archiviata da mail"
End Class
