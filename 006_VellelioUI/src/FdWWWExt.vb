Imports System.Windows.Forms

Public Class FdWWWExt

  ''' <summary>
  ''' Returns True once the shell open call completes without throwing, otherwise False; the
  ''' translated warning appears only when showErrors is True.
  ''' </summary>
  Public Shared Function OpenPage(ByVal pagina As String, Optional ByVal showErrors As Boolean = True) As Boolean
    Dim pagAvvio As String
    If pagina.ToUpper.StartsWith("FTP") Or pagina.ToUpper.StartsWith("HTT") Then
      pagAvvio = pagina
    Else
      pagAvvio = "http://" & pagina
    End If
    Try
      Common.Base.FdShellOpen(pagAvvio)
      Return True
    Catch ex As Exception
      If showErrors Then MsgBox_Fatto.Warning(Nothing, Shortcut.Traduci("Non è possibile avviare l'applicazione associata all'esplorazione di internet"), False)
    End Try
    Return False
  End Function

End Class
