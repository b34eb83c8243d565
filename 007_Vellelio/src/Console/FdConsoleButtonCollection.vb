Namespace Console
'''<summary><c>Vellelio Framework</c>. Pulsanti della console con la riga di FdConsoleSchema.Buttons
'''da cui sono stati creati; enumera i pulsanti nell'ordine di inserimento.</summary>
Public Class FdConsoleButtonCollection
  Implements IEnumerable

  Private _Buttons As New List(Of Button)
  Private _Rows As New Dictionary(Of Button, FdConsoleSchema.ButtonsRow)

  '''<summary>Aggiunge il pulsante con la sua riga.</summary>
  Public Sub Add(ByVal button As Button, ByVal dataRow As FdConsoleSchema.ButtonsRow)
    _Buttons.Add(button)
    _Rows(button) = dataRow
  End Sub

  '''<summary>Riga del pulsante; Nothing per un pulsante non della collezione.</summary>
  Public Function Row(ByVal button As Button) As FdConsoleSchema.ButtonsRow
    Dim result As FdConsoleSchema.ButtonsRow = Nothing
    _Rows.TryGetValue(button, result)
    Return result
  End Function

  Public ReadOnly Property Count() As Integer
    Get
      Return _Buttons.Count
    End Get
  End Property

  Public Sub Clear()
    _Buttons.Clear()
    _Rows.Clear()
  End Sub

  Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
    Return _Buttons.GetEnumerator()
  End Function

End Class
End Namespace
