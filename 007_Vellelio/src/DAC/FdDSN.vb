' Shows FdFormDSN modally. On OK it stores the form's file DSN path in File and returns True; any
' other result returns False and leaves File as it was.
Namespace DAC
    Public Class FdDSN

        Public ReadOnly Property File() As String

        Public Overloads Function ShowDialog() As Boolean
            ' Nothing shows the dialog without an owner window.
            Return ShowDialog(Nothing)
        End Function

        Public Overloads Function ShowDialog(ByVal owner As System.Windows.Forms.IWin32Window) As Boolean

            Dim form As New FdFormDSN
            Dim result As Boolean = False

            If form.ShowDialog(owner) = Windows.Forms.DialogResult.OK Then
                _File = form.FdFileDSN
                result = True
            End If

            form.Dispose()
            Return result

        End Function

    End Class

End Namespace
