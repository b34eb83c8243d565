' Runs the login dialog: reads the enterprise configuration, loads each registered user name and
' password into the form, and after OK attempts the login, turning a rejected login into Abort.
Imports System.Windows.Forms
Imports Vellelio.UI

Namespace UI.Util
Public Class FdLogin

#Region "ShowDialog "

  Public Enum Results
    OK = Windows.Forms.DialogResult.OK
    Cancel = Windows.Forms.DialogResult.Cancel
    Abort = Windows.Forms.DialogResult.Abort
  End Enum

  Public Overloads Shared Function ShowDialog() As Results
    Dim oFrm As New FdLoginForm

    ' Li leggo per trovare gli account utente registrati.
    Env.FdEnterpriseConfiguration.Read()

    ' Aggiungo quelli trovati, nella finestra.
    Dim oRow As Global.Vellelio.Env.Common.FdEnterpriseSchema.UsersRow
    For Each oRow In Env.FdEnterpriseConfiguration.DataSet.Users.Rows
      Dim Password As String
      ' A null password becomes an empty string, so users without one are still added.
      If oRow.IsUserPasswordNull Then
        Password = String.Empty
      Else
        Password = oRow.UserPassword
      End If
      oFrm.FdAccounts.Add(oRow.Name, Password)
    Next oRow

    ' The cast relies on the enum values equalling the matching DialogResult values.
    Dim Result As Results = CType(oFrm.ShowDialog(), Results)

    ' Solo se il risultato è positivo ottengo l'accesso.
    If Result = Results.OK Then
      Try
        Env.FdEnterprise.Login(oFrm.txtUtente.Text, oFrm.txtPassword.Text)
      Catch Ex As Env.FdEnvEnterpriseLoginException
        FdMsgBox.Exclamation(Ex.Message)
        ' Abort lets callers tell a rejected login from a cancel.
        Result = Results.Abort
      End Try
    End If

    oFrm.Dispose()
    oFrm = Nothing

    Return Result
  End Function

#End Region

End Class
End Namespace
