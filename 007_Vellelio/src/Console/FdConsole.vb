Imports System.IO
Imports Vellelio.Env

Namespace Console
'''<summary><c>Vellelio Framework</c>. Definizione della console corrente: i pulsanti
'''(FdConsoleSchema, letti da un file XML) e la cartella locale in cui FdConsoleButtons copia i
'''programmi da avviare in cache.</summary>
Public Class FdConsole

  Private Shared _Console As New FdConsoleSchema
  Private Shared _CachePath As String = FdEnv.MachineUserPath & Path.DirectorySeparatorChar & "Cache"

  '''<summary>Definizione corrente della console.</summary>
  Public Shared ReadOnly Property Console() As FdConsoleSchema
    Get
      Return _Console
    End Get
  End Property

  '''<summary>Cartella della cache locale dei programmi.</summary>
  Public Shared Property CachePath() As String
    Get
      Return _CachePath
    End Get
    Set(ByVal value As String)
      _CachePath = value
    End Set
  End Property

  '''<summary>Legge la definizione della console dal file; False se il file non esiste.</summary>
  Public Shared Function Read(ByVal filePath As String) As Boolean
    _Console.Clear()
    If Not File.Exists(filePath) Then Return False
    _Console.ReadXml(filePath)
    _Console.AcceptChanges()
    Return True
  End Function

End Class
End Namespace
