' Shows the change-password form modally and keeps the typed new password in a shared property
' only when the form closes with OK.
Namespace UI.Util
Public Class FdChangePassword

#Region " ShowDialog "

  Public Enum Results
    OK = Windows.Forms.DialogResult.OK
    Cancel = Windows.Forms.DialogResult.Cancel
  End Enum

  Private Shared _FdNewPassword As String
  Public Shared ReadOnly Property FdNewPassword() As String
    Get
      Return _FdNewPassword
    End Get
  End Property

  Public Shared Function ShowDialog() As Results
    Return ShowDialog(Nothing)
  End Function

  Public Shared Function ShowDialog(ByVal owner As System.Windows.Forms.IWin32Window) As Results
    Dim oFrm As New FdChangePasswordForm
    ' Resetting before showing means a cancelled dialog leaves an empty string instead of the
    ' previous password.
    _FdNewPassword = String.Empty

    Dim Result As Results = CType(oFrm.ShowDialog(owner), Results)
    If Result = Results.OK Then
      _FdNewPassword = oFrm.txtNewPassword.Text
    End If

    oFrm.Dispose()
    oFrm = Nothing

    Return Result
  End Function

#End Region

End Class
End Namespace
