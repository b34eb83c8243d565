''' <summary>
''' Cancels the dialog when the embedded search control asks to cancel or the user presses Escape,
''' since both go through one overridable handler.
''' </summary>
Public Class FdExtensionBaseSearch2PanelsForm
    Sub New()
        InitializeComponent()
    End Sub

    Protected Overridable Sub cntSearch_FdCancelRequested(sender As Object, e As EventArgs) Handles cntSearch.FdCancelRequested
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.FdClose(True)
    End Sub

    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        If keyData = Keys.Escape Then
            cntSearch_FdCancelRequested(Me.cntSearch, New EventArgs)
            ' Returning True marks Escape as handled, so the base form never processes it.
            Return True
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

End Class
