''' <summary>
''' Answers the message boxes (004 FdMessageBoxForm_Fatto/FdMessageBoxForm) that open during a test
''' with their first button, as a user would, and keeps their texts for the test to check.
''' </summary>
Friend Class MessageBoxes
    Implements IDisposable

    Public ReadOnly Texts As New List(Of String)
    Private ReadOnly _timer As New Timer With {.Interval = 100}

    Public Sub New()
        AddHandler _timer.Tick, AddressOf Answer
        _timer.Start()
    End Sub

    Private Sub Answer(ByVal sender As Object, ByVal e As EventArgs)
        For Each form As Form In Application.OpenForms.Cast(Of Form).ToArray
            If Not form.Visible Then Continue For
            If form.GetType.Name <> "FdMessageBoxForm_Fatto" AndAlso form.GetType.Name <> "FdMessageBoxForm" Then Continue For
            Texts.Add(form.Controls.Find("lblMessage", True)(0).Text)
            form.Controls.Find("pnlButtons", True)(0).Controls.OfType(Of Button).First.PerformClick()
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        _timer.Dispose()
    End Sub

End Class
