' Compares two ListViewItems by the text of one column, for use as a list view's sorter.
' Descending order is obtained by swapping the two items.
Imports System.Windows.Forms
Imports System.Collections


Namespace Common
Public Class ListViewSortClass
    Implements IComparer
    Private sortColonna As Integer
    Private sortAscendente As Boolean

    Public Sub New(ByVal colonna As Integer, Optional ByVal ordinamentoAscendente As Boolean = True)
        sortAscendente = ordinamentoAscendente
        sortColonna = colonna
    End Sub

    Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements System.Collections.IComparer.Compare
        If sortAscendente = True Then
            Return Confronto(CType(x, ListViewItem).SubItems(sortColonna).Text, CType(y, ListViewItem).SubItems(sortColonna).Text)
        Else
            Return Confronto(CType(y, ListViewItem).SubItems(sortColonna).Text, CType(x, ListViewItem).SubItems(sortColonna).Text)
        End If
    End Function

    ''' <summary>
    ''' Two numeric texts compare as numbers, so 9 sorts before 10. Otherwise two dates compare as
    ''' dates. Anything else, such as a number against a word, compares as strings.
    ''' </summary>
    Private Function Confronto(ByVal x As String, ByVal y As String) As Integer
        ' verifico se si tratta di numeri oppure date; in caso contrario è lecito effettuare un confronto su stringa
        If IsNumeric(x) And IsNumeric(y) Then
            Dim xVal As Double = CDbl(x)
            Return xVal.CompareTo(CDbl(y))
        ElseIf IsDate(x) And IsDate(y) Then
            Dim xTime As DateTime = DateTime.Parse(x)
            Return xTime.CompareTo(DateTime.Parse(y))
        Else
            Return String.Compare(x, y)
        End If
    End Function

End Class
End Namespace
