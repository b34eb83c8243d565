''' <summary>
''' Answers the message boxes (004 FdMessageBoxForm_Fatto/FdMessageBoxForm) that open during a test
''' with their first button, as a user would, and keeps their texts for the test to check; the offer of
''' another context's list settings (006 FdLeggiSalvaImpostazioniForm, shown when a list has none saved)
''' is declined.
''' </summary>
Friend Class MessageBoxes
    Implements IDisposable

    Public ReadOnly Texts As New List(Of String)
    ''' <summary>The text of the button to click instead of the first, where the box has it.</summary>
    Public Reply As String
    Private ReadOnly _timer As New Timer With {.Interval = 100}

    Public Sub New()
        AddHandler _timer.Tick, AddressOf Answer
        _timer.Start()
    End Sub

    Private Sub Answer(ByVal sender As Object, ByVal e As EventArgs)
        For Each form As Form In Application.OpenForms.Cast(Of Form).ToArray
            If Not form.Visible Then Continue For
            If form.GetType.Name = "FdLeggiSalvaImpostazioniForm" Then
                form.DialogResult = DialogResult.Cancel
                Continue For
            End If
            If form.GetType.Name <> "FdMessageBoxForm_Fatto" AndAlso form.GetType.Name <> "FdMessageBoxForm" Then Continue For
            Texts.Add(form.Controls.Find("lblMessage", True)(0).Text)
            Dim buttons = form.Controls.Find("pnlButtons", True)(0).Controls.OfType(Of Button)
            Dim clicked As Button = If(buttons.FirstOrDefault(Function(b) b.Text = Reply), buttons.First)
            clicked.PerformClick()
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        _timer.Dispose()
    End Sub

End Class
