Imports System.IO
Imports Vellelio.Configuration

''' <summary>
''' Reads values from INI files ("[SECTION]" lines followed by "KEY=value" lines). Section and key
''' names are matched without regard to case, values are trimmed, lines starting with ';' are
''' comments.
''' </summary>
Public Class INIWrapperClass

    ''' <summary>
    ''' The value of key in section, "" when the file, the section or the key is missing. A
    ''' required key that is missing stops the program with a message that names it.
    ''' </summary>
    Public Shared Function GetINIValue(ByVal pathFileINI As String, ByVal section As String, ByVal key As String, ByVal required As Boolean) As String
        Dim values() As String = ReadValues(pathFileINI, section, key)
        If values.Length > 0 Then Return values(0)
        If required Then
            MsgBox.Stop(Nothing, "Nel file" & Shortcut.TraApici(pathFileINI, "'", "'", True) & "manca la chiave" & Shortcut.TraApici(key, "'", "'", True) & _
                        "della sezione" & Shortcut.TraApici(section, "'", "'", True) & "." & Shortcut.CrLfDoppio() & "Esecuzione terminata", True)
        End If
        Return ""
    End Function

    ''' <summary>
    ''' The values of every line of section whose key is key, in file order ("SERIE=A", "SERIE=B"
    ''' give {"A", "B"}). Empty values and values equal to valueEquivalentToNothing are left out,
    ''' so a section that only holds "SERIE=..." gives an empty array.
    ''' </summary>
    Public Shared Function GetArrayINIValuesArray(ByVal pathFileINI As String, ByVal section As String, ByVal key As String, ByVal valueEquivalentToNothing As String) As String()
        Dim result As New List(Of String)
        For Each value As String In ReadValues(pathFileINI, section, key)
            If value <> "" AndAlso value <> valueEquivalentToNothing Then result.Add(value)
        Next
        Return result.ToArray()
    End Function

    Private Shared Function ReadValues(ByVal pathFileINI As String, ByVal section As String, ByVal key As String) As String()
        Dim result As New List(Of String)
        If Not File.Exists(pathFileINI) Then Return result.ToArray()
        Dim inSection As Boolean = False
        For Each rawLine As String In File.ReadAllLines(pathFileINI)
            Dim line As String = rawLine.Trim()
            If line = "" OrElse line.StartsWith(";") Then Continue For
            If line.StartsWith("[") AndAlso line.EndsWith("]") Then
                inSection = String.Equals(line.Substring(1, line.Length - 2).Trim(), section, StringComparison.OrdinalIgnoreCase)
            ElseIf inSection Then
                Dim equal As Integer = line.IndexOf("="c)
                If equal > 0 AndAlso String.Equals(line.Substring(0, equal).Trim(), key, StringComparison.OrdinalIgnoreCase) Then
                    result.Add(line.Substring(equal + 1).Trim())
                End If
            End If
        Next
        Return result.ToArray()
    End Function

End Class
