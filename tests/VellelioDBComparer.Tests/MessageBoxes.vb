Imports System.Reflection

''' <summary>
''' Answers the message boxes a job shows (FdMsgBox over MessageBox.Show), keeping their texts, so a
''' test on the UI thread goes on: a WinForms timer, which ticks inside the box's modal loop, closes
''' each box with the given answer.
''' </summary>
Public Class MessageBoxes
    Implements IDisposable

    Public ReadOnly Texts As New List(Of String)
    Public Property Answer As DialogResult = DialogResult.OK
    Private WithEvents _timer As New Timer With {.Interval = 50}

    Public Sub New()
        _timer.Start()
    End Sub

    Private Sub Tick(ByVal sender As Object, ByVal e As EventArgs) Handles _timer.Tick
        For Each box In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.GetType().Name.Contains("MessageBox")).ToList()
            Dim field = box.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic)
            Texts.Add(If(field IsNot Nothing, CStr(field.GetValue(box)), box.Text))
            box.DialogResult = Answer
            box.Close()
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        _timer.Dispose()
    End Sub
End Class
