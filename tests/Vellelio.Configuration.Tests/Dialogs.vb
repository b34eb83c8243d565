Imports System.Windows.Forms

''' <summary>
''' Answers, as a user would, the dialogs that open while a job runs on this thread: each form once,
''' by its type name. A fresh timer takes over before each answer, so dialogs opened from inside an
''' answer (a message box of a button) are answered too.
''' </summary>
Friend Class Dialogs
    Implements IDisposable

    Private ReadOnly _answers As Dictionary(Of String, Action(Of Form))
    Private ReadOnly _answered As New HashSet(Of Form)
    Private ReadOnly _timers As New List(Of Timer)
    Public ReadOnly Met As New List(Of String)

    Sub New(ByVal answers As Dictionary(Of String, Action(Of Form)))
        _answers = answers
        Arm()
    End Sub

    Private Sub Arm()
        Dim timer As New Timer With {.Interval = 150}
        _timers.Add(timer)
        AddHandler timer.Tick,
            Sub()
                For Each form As Form In Application.OpenForms.Cast(Of Form).ToArray
                    If form.Visible AndAlso Not _answered.Contains(form) AndAlso _answers.ContainsKey(form.GetType.Name) Then
                        _answered.Add(form)
                        Met.Add(form.GetType.Name)
                        timer.Stop()
                        Arm()
                        _answers(form.GetType.Name)(form)
                        Exit For
                    End If
                Next
            End Sub
        timer.Start()
    End Sub

    Shared Function Find(Of T As Control)(ByVal form As Form, ByVal name As String) As T
        Return CType(form.Controls.Find(name, True)(0), T)
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each timer In _timers
            timer.Dispose()
        Next
    End Sub

End Class
